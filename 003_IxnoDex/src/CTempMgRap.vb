' Builds a bilingual quote report with the C1Report engine and writes it to a PDF in the temp
' folder. A caller assigns TempMg_C1RAP, Rap_Client, Rap_Rep and the b_Sec_* flags, then calls
' Traiter_Rap. Traiter_Rap hides and empties the subreports, loads the language texts, runs one
' builder per selected section, renders once to count pages, fills the footer, and exports.
' SommaireDetails resets TotalSoumissionMens and TotalSoumissionAnnuel and rebuilds them while
' adding summary rows, and RAP_Sec_RabaisPossibles reads the monthly total afterwards, so the
' summary must run first in the same pass. Option Compare Text makes every string comparison here
' case-insensitive, so language codes such as "F"/"f" and "Oui"/"oui" match either way.
Option Compare Text

Imports C1.C1Report
''' <summary>
''' Turns the quote data of its base (selected terms T10 to T75, insured capitals, computed
''' premiums, options) into report pages; one instance can produce a report only while TempMg_C1RAP
''' holds a loaded report definition.
''' </summary>
Public Class CTempMgRap
    Inherits IxnoDex.CTempMgInfo
#Region " CTempMgRap : Variables et Constantes de la Class "

#Region " CTempMgInfo : Code Produit "
    ''' <summary>
    ''' Prefixed to every error message box raised by this class so the user can tell which module
    ''' failed.
    ''' </summary>
    Private Const cMOD_NAME As String = " Classe Temporaire Maladies Graves Rapport "
    ''' <summary>
    ''' Passed with sENCODING_VERSION to the barcode encoder in RAP_Sec_Sommaire; these are the only
    ''' two values that identify the product inside the barcodes.
    ''' </summary>
    Private Const sPROD_ID As String = "11"
    Private Const sENCODING_VERSION As String = "1"
#End Region

    ''' <summary>
    ''' Must point to a report definition containing the subreport fields used below
    ''' (sub_PageCouverture, sub_Sommaire, sub_RabaisPossibles, sub_Taux_Renouvellement,
    ''' sub_Description_Complete) before Traiter_Rap runs; Traiter_Rap sets it to Nothing when it
    ''' finishes, so every new run needs a fresh assignment.
    ''' </summary>
    Public TempMg_C1RAP As C1.C1Report.C1Report
    ''' <summary>
    ''' Supplies the insured person's name, address, phone, sex, birth date, age and smoker status
    ''' to the cover, summary and renewal sections, and is handed to the barcode encoder.
    ''' </summary>
    Public Rap_Client As New c_Client
    ''' <summary>
    ''' Supplies the representative's identity and address for the summary page and the barcode
    ''' encoder.
    ''' </summary>
    Public Rap_Rep As New c_Representant
    ''' <summary>
    ''' False while Traiter_Rap is running and set to True in its Finally block, so it becomes True
    ''' whether the run succeeded or failed.
    ''' </summary>
    Public Rap_Terminee As Boolean = False
    ''' <summary>
    ''' Section switches read by Traiter_Rap; each true flag makes the matching builder run and show
    ''' its subreport.
    ''' </summary>
    Public b_Sec_Couv As Boolean = False
    Public b_Sec_Somaire As Boolean = False
    Public b_Sec_Resume As Boolean = False
    Public b_Sec_RabaisPossibles As Boolean = False
    Public b_Sec_DescComplete As Boolean = False
    ''' <summary>
    ''' Even when true, the renewal section is skipped if the T75 term is selected.
    ''' </summary>
    Public b_Sec_Taux_Renouvellement As Boolean = False

#Region "CTempMgRap : Datatables"
    ''' <summary>
    ''' Emptied and disposed by CleanDataTables at the end of every Traiter_Rap run.
    ''' </summary>
    Private m_dt_TempMg_SiegeSocial As New DataTable
#End Region

#Region "CTempMgRap : Déclaration du Module des Labels Temporaire MG"
    ''' <summary>
    ''' Created in the constructor for the requested language; provides coverage titles, row
    ''' captions and the "at issue" message used across the section builders.
    ''' </summary>
    Private oTempMg_Labels As C_T10T20_Labels
#End Region

#Region "CTempMgRap : Déclaration des variables Labels bilingue"
    ''' <summary>
    ''' These four codes stay empty until RAP_Init_Langue runs, so Get_SexeCd and Get_FumeurCd
    ''' return empty strings if called earlier.
    ''' </summary>
    Private m_sOui As String = ""
    Private m_sNon As String = ""
    Private m_sHomme As String = ""
    Private m_sFemme As String = ""
    ''' <summary>
    ''' Reset to True at the start of each run; RAP_Sec_Sommaire reads and clears it to remove its
    ''' own page break and top offset the first time it runs.
    ''' </summary>
    Private m_bPremiereSection As Boolean = True
#End Region

#Region "CTempMgRap : Déclaration des variables Labels bilingue de pied de page"
    ''' <summary>
    ''' RTF fragments that each end with a \par paragraph mark; Get_Definition_ExigencesSel
    ''' concatenates the ones that apply and RAP_Sec_Sommaire / RAP_Sec_Renouvellement wrap the
    ''' result in an {\rtf1 ...} group.
    ''' </summary>
    Private m_sECG As String = ""
    Private m_sRMT As String = ""
    Private m_sRMTp As String = ""
    Private m_sQF As String = ""
    Private m_sRX As String = ""
#End Region

#Region "CTempMgRap : Exigences de sélection "
    ''' <summary>
    ''' Fallback text returned by Get_Desc_ExigencesSel when the requirements query yields no
    ''' message.
    ''' </summary>
    Private m_sExigencesSelectionDefaut As String = ""

#End Region


#End Region

#Region " CTempMgRap : Constructeur "

    ''' <summary>
    ''' The label object follows peLanguage. The Yes/No, sex codes and requirement notes follow
    ''' TelreNix.g_s_Lang when the report is built, and the two are set independently.
    ''' </summary>
    Public Sub New(ByVal peLanguage As C_T10T20_Labels.eLanguage)
        ' Only the label object takes its language from the argument; the other bilingual texts
        ' are chosen later from TelreNix.g_s_Lang.
        oTempMg_Labels = New C_T10T20_Labels(peLanguage)
    End Sub

#End Region

#Region " CTempMgRap : Fonctions ""Public"" "

    ''' <summary>
    ''' Returns True only when every step through Clear completed; any exception is shown in a
    ''' message box and not rethrown, so callers learn of failure only through the False result and
    ''' an empty psPDFFileName.
    ''' </summary>
    Friend Function Traiter_Rap(ByRef psPDFFileName As String, ByVal pbLaunchReport As Boolean) As Boolean
        Dim bTraiter_Rap As Boolean = False
        Dim nNbPages As Integer = 0
        Dim sfichier_pdf As String = ""
        Dim sFilename As String
        ' GetTempPath returns the folder with a trailing separator, which is why the file name
        ' below is appended directly.
        Dim sTempDirectory As String = System.IO.Path.GetTempPath()
        sFilename = ""
        Try

            'Indicateur de debut de génération de section
            'au fins d'éviter le saute de page au début de la première sectioon seulement
            m_bPremiereSection = True
            Rap_Terminee = False
            ' Hides the cover, summary, renewal and description subreports and empties their data
            ' sources, so only sections switched on below become visible.
            Init_DataSources_SubRap()
            ' Must run before any section builder, since those read m_sOui, m_sHomme, the
            ' requirement notes and the default requirements text.
            RAP_Init_Langue()

            If Me.b_Sec_Couv Then
                RAP_Sec_Couv()
            End If

            ' The summary must come before the discounts section: SommaireDetails recomputes
            ' TotalSoumissionMens, which RAP_Sec_RabaisPossibles then reads.
            If Me.b_Sec_Somaire Then
                RAP_Sec_Sommaire()
            End If
            If Me.b_Sec_RabaisPossibles Then
                RAP_Sec_RabaisPossibles()
            End If
            ' And is not short-circuiting here, but both operands are plain Boolean reads, so the
            ' renewal table is built only when its flag is set and T75 is not selected.
            If b_Sec_Taux_Renouvellement And Not T75 Then
                RAP_Sec_Renouvellement()
            End If

            If Me.b_Sec_DescComplete Then
                RAP_Description_Complete()
            End If

            ' This first render is used to learn the total page count; the footer values set next
            ' are then picked up by RenderToFile, which produces the actual file.
            Me.TempMg_C1RAP.Render()
            nNbPages = Me.TempMg_C1RAP.GetPageCount

            ' The page count goes into PR_txt_Page2 so the footer can show "page N of total".
            Me.TempMg_C1RAP.Sections.PageFooter.Fields.Item("PR_txt_Date").Value = Get_Date_Formatee()
            Me.TempMg_C1RAP.Sections.PageFooter.Fields.Item("PR_txt_Page2").Value = nNbPages.ToString
            Me.TempMg_C1RAP.Sections.PageFooter.Fields.Item("PR_lbl_Version").Value = TelreNix.GetVersion()

            ' The name carries the current time to the second (day, month without leading zero,
            ' year, 24-hour time), so two runs within the same second produce the same path.
            sFilename = sTempDirectory & "TempMg_" & DateTime.Now.ToString("dd_M_yyyy_HH_mm_ss") & ".pdf"
            ' Exports the whole report, with the footer values just set, as a PDF at the chosen
            ' path.
            Me.TempMg_C1RAP.RenderToFile(sFilename, C1.C1Report.FileFormatEnum.PDF)

            sfichier_pdf = sFilename

            If pbLaunchReport Then
                ' Hands the file to the shell so the default PDF viewer opens it; the method does
                ' not wait for the viewer.
                System.Diagnostics.Process.Start(sFilename)
            End If

            ' Releases the rendered pages held by the report object before the reference is
            ' dropped in Finally.
            Me.TempMg_C1RAP.Clear()

            bTraiter_Rap = True

            TelreNix.zCollectGarbage()

        Catch ex As Exception
            ' Any failure in a section builder that does not catch its own errors ends up here,
            ' after which Finally still runs.
            MsgBox(cMOD_NAME & vbCrLf & "Function Traiter_Rap()" & vbCrLf & " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)

        Finally
            ' Runs on both success and failure: marks the run finished, fixes the return value,
            ' drops the report reference (so a new one must be assigned before the next call) and
            ' clears the data table.
            Rap_Terminee = True
            Traiter_Rap = bTraiter_Rap
            Me.TempMg_C1RAP = Nothing
            Me.CleanDataTables()
            TelreNix.zCollectGarbage()

        End Try
        ' Assigned after the Try block so the caller always receives a value: the PDF path on
        ' success, or an empty string if the run failed before the export finished.
        psPDFFileName = sfichier_pdf

    End Function

#End Region

#Region " CTempMgRap : Fonctions ""Privé"" "
    ''' <summary>
    ''' Chooses the Yes/No, sex codes, default requirements text and requirement notes from
    ''' TelreNix.g_s_Lang; "F" gives French and "A" English, any other value leaves them all empty.
    ''' </summary>
    Private Sub RAP_Init_Langue()
        Try
            '----------------------------------------------------------
            'Initialisation des labels ""Oui/Non"" selon la langue
            '----------------------------------------------------------
            Select Case TelreNix.g_s_Lang
                Case "F"
                    m_sOui = "Oui"
                    m_sNon = "Non"
                    m_sHomme = "H"
                    m_sFemme = "F"
                    m_sExigencesSelectionDefaut = "Communiquer avec le Siège Social"
                    '-----------------------------------------------------------------	
                    '   Page Couverture : Variables pour Pied de page en-bas à gauche
                    '		  - Définition des exigences selon langue et matrice
                    '-----------------------------------------------------------------
                    m_sECG = "ECG = Électrocardiogramme \par "
                    ' RMT gets two variants: this base definition, plus m_sRMTp, which
                    ' Get_Definition_ExigencesSel appends only when the age/capital rule in
                    ' Get_Desc_ExigencesSel sets b_RMTp.
                    m_sRMT = "RMT = Rapport de médecin traitant. \par "
                    m_sRMTp = "*Dans l'absence de médecin traitant, Exemplia se réserve le droit d'exiger un examen médical et un ECG d'effort. \par "
                    m_sQF = "QF = Questionnaire financier \par "
                    m_sRX = "R-X = Radiographie pulmonaire.\par **Obligatoire seulement pour les fumeurs et les ex-fumeurs ayant cessé depuis 2 ans ou moins. \par"
                Case "A"
                    m_sOui = "Yes"
                    m_sNon = "No"
                    m_sHomme = "M"
                    m_sFemme = "F"
                    m_sExigencesSelectionDefaut = "Contact the Head Office"

                    '-----------------------------------------------------------------	
                    '   Page Couverture : Variables pour Pied de page en-bas à gauche
                    '		  - Définition des exigences selon langue et matrice
                    '-----------------------------------------------------------------
                    m_sECG = "ECG = Electrocardiogram \par "
                    ' The English abbreviations differ from the French ones (APS, FQ), but they
                    ' occupy the same variables, so the selection logic stays identical for both
                    ' languages.
                    m_sRMT = "APS = Attending physician statement \par "
                    m_sRMTp = "*In the absence of an attending physician, Exemplia reserves the right to require a medical examination and an exercise ECG. \par "
                    m_sQF = "FQ = Financial questionnaire \par "
                    m_sRX = "R-X = Chest x-ray\par ** Mandatory only for smokers and ex-smokers who have been tobacco-free for 2 years or less. \par "
            End Select
        Catch ex As Exception
            MsgBox(cMOD_NAME & vbCrLf & "Sub RAP_Init_Langue()" & vbCrLf & " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try

    End Sub

    ''' <summary>
    ''' Shows exactly one of twelve description labels, picked by the disease count (04M or 25M),
    ''' the product type (regular, Vie or RDP) and whether the T75 term is selected, then toggles
    ''' the rider notes.
    ''' </summary>
    Private Sub RAP_Description_Complete()
        Dim sFieldNameStr As String = ""

        With Me.TempMg_C1RAP.Fields("sub_Description_Complete")
            '----------------------------------
            'DataSource will be set in Temp_RAP
            '----------------------------------
            .Subreport.DataSource.ConnectionString = ""
            .Subreport.DataSource.RecordSource = ""

            .Visible = True

            ' All twelve variants are hidden first so that at most one can end up visible,
            ' whatever the report definition had set.
            .Subreport.Fields.Item("lbl_Desc_4RegAllTerms").Visible = False
            .Subreport.Fields.Item("lbl_Desc_4RegTerm75").Visible = False

            .Subreport.Fields.Item("lbl_Desc_25RegAllTerms").Visible = False
            .Subreport.Fields.Item("lbl_Desc_25RegTerm75").Visible = False

            .Subreport.Fields.Item("lbl_Desc_4RpdAllTerms").Visible = False
            .Subreport.Fields.Item("lbl_Desc_4RpdTerm75").Visible = False

            .Subreport.Fields.Item("lbl_Desc_25RpdAllTerms").Visible = False
            .Subreport.Fields.Item("lbl_Desc_25RpdTerm75").Visible = False

            .Subreport.Fields.Item("lbl_Desc_4VieAllTerms").Visible = False
            .Subreport.Fields.Item("lbl_Desc_4VieTerm75").Visible = False

            .Subreport.Fields.Item("lbl_Desc_25VieAllTerms").Visible = False
            .Subreport.Fields.Item("lbl_Desc_25VieTerm75").Visible = False

            ' Example: NbMaladies "25M", TypeVie true, T75 false gives lbl_Desc_25VieAllTerms. If
            ' several type flags are true, the later If wins (RDP over Vie over Regular); any
            ' other NbMaladies value selects nothing.
            Select Case NbMaladies
                Case "04M"
                    If TypeRegular Then
                        ' IIf returns Object, hence ToString; both branch values are plain
                        ' literals, so evaluating both has no side effect.
                        sFieldNameStr = IIf(T75, "lbl_Desc_4RegTerm75", "lbl_Desc_4RegAllTerms").ToString
                    End If
                    If TypeVie Then
                        sFieldNameStr = IIf(T75, "lbl_Desc_4VieTerm75", "lbl_Desc_4VieAllTerms").ToString
                    End If
                    If TypeRDP Then
                        sFieldNameStr = IIf(T75, "lbl_Desc_4RpdTerm75", "lbl_Desc_4RpdAllTerms").ToString
                    End If

                Case "25M"
                    If TypeRegular Then
                        sFieldNameStr = IIf(T75, "lbl_Desc_25RegTerm75", "lbl_Desc_25RegAllTerms").ToString
                    End If

                    If TypeVie Then
                        sFieldNameStr = IIf(T75, "lbl_Desc_25VieTerm75", "lbl_Desc_25VieAllTerms").ToString
                    End If

                    If TypeRDP Then
                        sFieldNameStr = IIf(T75, "lbl_Desc_25RpdTerm75", "lbl_Desc_25RpdAllTerms").ToString
                    End If


            End Select
            ' Empty when no combination matched, in which case no description label is shown at
            ' all.
            If sFieldNameStr.Trim.Length > 0 Then
                .Subreport.Fields(sFieldNameStr).Visible = True
            End If

            ' Each rider note follows its option directly, so a false option hides a label the
            ' report may have shown by default.
            .Subreport.Fields("lbl_GarDMA").Visible = DMA

            .Subreport.Fields("lbl_GarExo").Visible = ExoPrimes

            ' The two return-of-premium notes are exclusive: RDP_Option is compared as text to
            ' "15" or "65", and any other value shows neither.
            .Subreport.Fields("lbl_Rdp15").Visible = RDP And RDP_Option = "15"

            .Subreport.Fields("lbl_Rdp65").Visible = RDP And RDP_Option = "65"

        End With

    End Sub


    ''' <summary>
    ''' Fills the discounts table: three columns each show the current monthly total, a fixed
    ''' deduction, and the total after that deduction. Example: TotalSoumissionMens 50.00 gives
    ''' deductions -6.75, -3.37, -6.75 and totals 43.25, 46.63, 43.25.
    ''' </summary>
    Private Sub RAP_Sec_RabaisPossibles()
        ':: Instantiation de labels de rabais
        Dim dRabaisFace_Mens As Decimal = 6.75D
        Dim dRabaisFace_Annuel As Decimal = 3.37D
        Dim dRabaisAutoCollDES_Mens As Decimal = 6.75D


        ' TotalSoumissionMens is only recomputed by SommaireDetails; if the summary section was
        ' not built earlier in the same run, this shows whatever total was left from before.
        Dim sRab0 As String = FORMATER_Dollar_AvecCenne(Me.TotalSoumissionMens)

        'Valeurs fixes pour version stand-alone
        Dim sRab1 As String = FORMATER_Dollar_AvecCenne(Me.TotalSoumissionMens)
        Dim sRab2 As String = FORMATER_Dollar_AvecCenne(Me.TotalSoumissionMens)
        '-------------------------------
        '--| Rabais De face --> Montant

        Dim sRab1_Prot1_FACE_Mens As String
        Dim sRab1_Prot2_FACE_Mens As String
        Dim sRab1_Prot3_FACE_Mens As String

        '-----------------------------------
        '--| Total Avec rabais de face --> Montant

        Dim sTotMens_Avec_RabaisProt1_FACE_Mens As String
        Dim sTotMens_Avec_RabaisProt2_FACE_Mens As String
        Dim sTotMens_Avec_RabaisProt3_FACE_Mens As String


        ' Negated so the deduction cells display as minus amounts.
        sRab1_Prot1_FACE_Mens = FORMATER_Dollar_AvecCenne(dRabaisFace_Mens * (-1))
        sRab1_Prot2_FACE_Mens = FORMATER_Dollar_AvecCenne(dRabaisFace_Annuel * (-1))
        sRab1_Prot3_FACE_Mens = FORMATER_Dollar_AvecCenne(dRabaisAutoCollDES_Mens * (-1))


        ' Subtracts from the unrounded monthly total, so these results can differ by a cent from
        ' subtracting the rounded amount printed in the summary.
        sTotMens_Avec_RabaisProt1_FACE_Mens = FORMATER_Dollar_AvecCenne(Me.TotalSoumissionMens - dRabaisFace_Mens)
        sTotMens_Avec_RabaisProt2_FACE_Mens = FORMATER_Dollar_AvecCenne(Me.TotalSoumissionMens - dRabaisFace_Annuel)
        sTotMens_Avec_RabaisProt3_FACE_Mens = FORMATER_Dollar_AvecCenne(Me.TotalSoumissionMens - dRabaisAutoCollDES_Mens)

        ' This subreport is made visible here unconditionally; the three rows of labels map to the
        ' three discount columns by their 1/2/3 suffix.
        With Me.TempMg_C1RAP.Fields("sub_RabaisPossibles")
            '----------------------------------
            'DataSource will be set in Temp_RAP
            '----------------------------------
            .Subreport.DataSource.ConnectionString = ""
            .Subreport.DataSource.RecordSource = ""

            .Visible = True

            '--| Total PAC --> Montant
            .Subreport.Fields("lbl_rp_prot_1").Text = sRab0
            .Subreport.Fields("lbl_rp_prot_2").Text = sRab1
            .Subreport.Fields("lbl_rp_prot_3").Text = sRab2

            '-------------------------------
            '--| Rabais De face --> Montant
            .Subreport.Fields("lbl_rp_rabais_1").Text = sRab1_Prot1_FACE_Mens
            .Subreport.Fields("lbl_rp_rabais_2").Text = sRab1_Prot2_FACE_Mens
            .Subreport.Fields("lbl_rp_rabais_3").Text = sRab1_Prot3_FACE_Mens

            ''-----------------------------------
            ''--| Total Avec rabais de face --> Montant
            .Subreport.Fields("lbl_rp_tot_1").Text = sTotMens_Avec_RabaisProt1_FACE_Mens
            .Subreport.Fields("lbl_rp_tot_2").Text = sTotMens_Avec_RabaisProt2_FACE_Mens
            .Subreport.Fields("lbl_rp_tot_3").Text = sTotMens_Avec_RabaisProt3_FACE_Mens

        End With

    End Sub


    ''' <summary>
    ''' Puts the report in a neutral state before any section builder runs: main header collapsed,
    ''' main and subreport data sources emptied, all listed subreports hidden, and the page-number
    ''' script installed on the footer.
    ''' </summary>
    Private Sub Init_DataSources_SubRap()
        Try
            '	Met la source de données du rapport principal à vide
            '	Il faut déclarer un source de données pour chaque sous-rapport dans 
            '		la base de données C1Report
            Dim rRapport As C1.C1Report.C1Report

            rRapport = Me.TempMg_C1RAP
            With rRapport
                ' The cover builder restores the header to visible with a height of 325; without
                ' it the header takes no space.
                .Sections.Header.Visible = False
                .Sections.Header.Height = 0.0#
                .DataSource.ConnectionString = ""
                .DataSource.RecordSource = ""
            End With
            rRapport = Nothing

            '----------------------------------
            'DataSource will be set in Temp_RAP
            '----------------------------------
            With Me.TempMg_C1RAP.Fields("sub_PageCouverture")
                .Subreport.DataSource.ConnectionString = ""
                .Subreport.DataSource.RecordSource = ""
                .Visible = False
            End With

            '----------------------------------
            'DataSource will be set in Temp_RAP
            '----------------------------------
            With Me.TempMg_C1RAP.Fields("sub_Sommaire")
                .Subreport.DataSource.ConnectionString = ""
                .Subreport.DataSource.RecordSource = ""
                .Visible = False
            End With

            '----------------------------------
            'DataSource will be set in Temp_RAP
            '----------------------------------
            With Me.TempMg_C1RAP.Fields("sub_Taux_Renouvellement")
                .Subreport.DataSource.ConnectionString = ""
                .Subreport.DataSource.RecordSource = ""
                .Visible = False
            End With

            With Me.TempMg_C1RAP.Fields("sub_Description_Complete")
                .Subreport.DataSource.ConnectionString = ""
                .Subreport.DataSource.RecordSource = ""
                .Visible = False
            End With

            ' The script runs on each page footer: while Page is within txtNbrPages nothing
            ' changes (the self-assignment is a no-op), and past that count both txtPage and
            ' txtNbrPages are set to an empty string (character 34 is the double quote), blanking
            ' the page numbering on those pages.
            With Me.TempMg_C1RAP.Sections.PageFooter
                'Formule pour extraire le nombre de pages Header from Footer
                .OnFormat = "If Page <= txtNbrPages Then" & ControlChars.CrLf & _
                                " txtNbrPages = txtNbrPages" & ControlChars.CrLf & _
                            "ELSE" & ControlChars.CrLf & _
                                " txtPage = " & Convert.ToChar(34) & Convert.ToChar(34) & ControlChars.CrLf & _
                                " txtNbrPages = " & Convert.ToChar(34) & Convert.ToChar(34) & ControlChars.CrLf & _
                            "End IF"

            End With

        Catch ex As Exception
            MsgBox(cMOD_NAME & vbCrLf & "Sub Init_DataSources_SubRap()" & vbCrLf & " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)

        End Try
    End Sub

    ''' <summary>
    ''' Shows the cover subreport with the insured's address block and forces a page break after it,
    ''' so the next section starts on a new page.
    ''' </summary>
    Private Sub RAP_Sec_Couv()
        Try
            'DataSource will be set in Temp_RAP
            Me.TempMg_C1RAP.Sections.Header.Visible = True
            ' Re-opens the report header that Init_DataSources_SubRap collapsed to zero height.
            Me.TempMg_C1RAP.Sections.Header.Height = 325.0#

            With Me.TempMg_C1RAP.Fields("sub_PageCouverture")
                .Subreport.DataSource.ConnectionString = ""
                .Subreport.DataSource.RecordSource = ""
                .Visible = True
                .ForcePageBreak = C1.C1Report.ForcePageBreakEnum.After
                With .Subreport
                    .Fields("lbl_AssNom").Text = Rap_Client.Nom & ", " & Rap_Client.Prenom
                    .Fields("lbl_AssRue").Text = Rap_Client.Adresse
                    .Fields("lbl_AssVille").Text = Rap_Client.Ville
                    .Fields("lbl_AssProvince").Text = Rap_Client.Province
                    ' Hyphens in the postal code are shown as spaces.
                    .Fields("lbl_AssCodePostal").Text = Rap_Client.CodePostal.Replace("-", " ")
                    ' Format_NoTel returns a single space for numbers with fewer than ten
                    ' characters once punctuation is removed, which leaves the field visually
                    ' blank.
                    .Fields("lbl_AssNoTel").Text = Format_NoTel(Rap_Client.Telephone)

                End With
            End With

        Catch ex As Exception
            MsgBox(cMOD_NAME & vbCrLf & "Sub RAP_Sec_Couv()" & vbCrLf & " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)

        End Try

    End Sub

    ''' <summary>
    ''' Fills the summary page: title with the selected term, insured and representative blocks, the
    ''' premium detail table and totals, barcodes, and the underwriting requirements text plus
    ''' notes.
    ''' </summary>
    Private Sub RAP_Sec_Sommaire()
        Dim sPrime_Base_Mens As String = ""
        Dim sPrime_Base_Avec_Sur_Mens As String = ""
        Dim sExigences_Texte As String = ""
        Dim sExigences_Mention As String = ""

        ' These flags start False and are filled through ByRef by Get_Desc_ExigencesSel, then read
        ' by Get_Definition_ExigencesSel, so those two calls must stay in that order.
        Dim bCoverageExig_ECG As Boolean = False
        Dim bCoverageExig_DA As Boolean = False
        Dim bCoverageExig_FQ As Boolean = False
        Dim bCoverageExig_RX As Boolean = False
        Dim bRMatTraitP As Boolean = False

        Try
            Dim sDbLang As String = TelreNix.g_s_Lang

            ' Only "F" and "A" set texts; any other language leaves the requirements caption
            ' empty.
            Select Case sDbLang
                Case "F" : sPrime_Base_Mens = "Prime totale : "
                    sPrime_Base_Avec_Sur_Mens = "Prime totale (avec surprime) : "
                    sExigences_Texte = "Exigences de sélection : "
                Case "A" : sPrime_Base_Mens = "Total premium: "
                    sPrime_Base_Avec_Sur_Mens = "Total premium (including extra premium):"
                    sExigences_Texte = "Underwriting requirements : "

            End Select

            With Me.TempMg_C1RAP.Fields("sub_Sommaire")
                '----------------------------------
                'DataSource will be set in Temp_RAP
                '----------------------------------
                .Subreport.DataSource.ConnectionString = ""
                .Subreport.DataSource.RecordSource = ""
                .Visible = True
                ' When the summary is the first section drawn in this run, its forced page break
                ' is removed and it moves to the top so the page does not start blank; later runs
                ' reset the flag in Traiter_Rap.
                If m_bPremiereSection Then
                    m_bPremiereSection = False
                    'Supression du saut de page entre "Couverture" et Sommaire
                    .ForcePageBreak = C1.C1Report.ForcePageBreakEnum.None
                    .Top = 0.0#
                End If

                With .Subreport
                    ' Each If overwrites the previous one, so if several terms were selected the
                    ' title shows the last of them (T75 over T30 and so on).
                    If T10 Then .Fields("Som_txt_Client_Nom2").Text = Rap_Client.Nom & ", " & Rap_Client.Prenom & ", " & oTempMg_Labels.Assurance_mg_temporaire_10_ans
                    If T15 Then .Fields("Som_txt_Client_Nom2").Text = Rap_Client.Nom & ", " & Rap_Client.Prenom & ", " & oTempMg_Labels.Assurance_mg_temporaire_15_ans
                    If T20 Then .Fields("Som_txt_Client_Nom2").Text = Rap_Client.Nom & ", " & Rap_Client.Prenom & ", " & oTempMg_Labels.Assurance_mg_temporaire_20_ans
                    If T25 Then .Fields("Som_txt_Client_Nom2").Text = Rap_Client.Nom & ", " & Rap_Client.Prenom & ", " & oTempMg_Labels.Assurance_mg_temporaire_25_ans
                    If T30 Then .Fields("Som_txt_Client_Nom2").Text = Rap_Client.Nom & ", " & Rap_Client.Prenom & ", " & oTempMg_Labels.Assurance_mg_temporaire_30_ans
                    If T75 Then .Fields("Som_txt_Client_Nom2").Text = Rap_Client.Nom & ", " & Rap_Client.Prenom & ", " & oTempMg_Labels.Assurance_mg_temporaire_75_ans

                    .Fields("Som_txt_Ass_Nom").Text = Rap_Client.Nom & ", " & Rap_Client.Prenom
                    .Fields("Som_txt_Ass_Rue").Text = Rap_Client.Adresse
                    .Fields("Som_txt_Ass_Ville").Text = Rap_Client.Ville
                    .Fields("Som_txt_Ass_Province").Text = Rap_Client.Province
                    .Fields("Som_txt_Ass_CodePostal").Text = Rap_Client.CodePostal.Replace("-", " ")
                    .Fields("Som_txt_Ass_NoTel").Text = Format_NoTel(Rap_Client.Telephone)

                    .Fields("Som_txt_Rep_Nom").Text = Rap_Rep.Nom & ", " & Rap_Rep.Prenom
                    .Fields("Som_txt_Rep_Rue").Text = Rap_Rep.Adresse
                    .Fields("Som_txt_Rep_Ville").Text = Rap_Rep.Ville
                    .Fields("Som_txt_Rep_Province").Text = Rap_Rep.Province
                    .Fields("Som_txt_Rep_CodePostal").Text = Rap_Rep.CodePostal.Replace("-", " ")
                    .Fields("Som_txt_Rep_NoTel").Text = Format_NoTel(Rap_Rep.Tel)

                    ' Maps "H"/"F" to the language's code; any other value prints an empty field.
                    .Fields("Som_txt_Ass_Sexe").Text = Get_SexeCd(Rap_Client.Sexe)

                    Dim sDate As String = ""
                    Select Case sDbLang
                        Case "F"
                            ' French uses day/month/year and English month/day/year; any other
                            ' language leaves the date empty.
                            sDate = Format(Rap_Client.DtNais, "dd/MM/yyyy")
                        Case "A"
                            sDate = Format(Rap_Client.DtNais, "MM/dd/yyyy")
                    End Select

                    .Fields("Som_txt_Ass_DateNais").Text = sDate

                    .Fields("Som_txt_Ass_Age").Text = Rap_Client.Age_DA.ToString

                    .Fields("Som_txt_Ass_Fumeur").Text = Get_FumeurCd(Rap_Client.Fumeur)

                    ' For insured persons under 18 both the smoker caption and its value are
                    ' hidden.
                    If Rap_Client.Age_DA < 18 Then
                        .Fields("Som_lbl_Fumeur").Visible = False
                        .Fields("Som_txt_Ass_Fumeur").Visible = False
                    End If

                    ' SommaireDetails resets and rebuilds TotalSoumissionMens and
                    ' TotalSoumissionAnnuel while producing the rows, so this line must precede
                    ' the two total fields below.
                    .DataSource.Recordset = Me.SommaireDetails()

                    .Fields("Som_txt_TotPrimeMens").Text = TelreNix.FORMATER_Dollar_AvecCenne(Me.TotalSoumissionMens)
                    .Fields("Som_txt_TotPrimeAn").Text = TelreNix.FORMATER_Dollar_AvecCenne(Me.TotalSoumissionAnnuel)

                    ' The encoder receives the client, the representative and this whole object,
                    ' then produces four images that are copied onto the report before Using
                    ' disposes the encoder.
                    Using oBarCode As New LS_Barcode()
                        oBarCode.Client = Rap_Client
                        oBarCode.Representant = Rap_Rep
                        oBarCode.TempMg = Me
                        oBarCode.EncodeBarcode(Me.sPROD_ID, Me.sENCODING_VERSION)
                        .Fields("rectCodeDoc").Picture = oBarCode.mimgBarcodeVDoc
                        .Fields("rectProd1").Picture = oBarCode.mimgBarcodeProd1
                        .Fields("rectProd2").Picture = oBarCode.mimgBarcodeProd2
                        .Fields("rectProd3").Picture = oBarCode.mimgBarcodeProd3
                    End Using

                    ' Passes the flags ByRef, so the query result decides which requirement
                    ' definitions are shown by the next call.
                    .Fields("txtExigenceTexte").Text = sExigences_Texte & Get_Desc_ExigencesSel(bCoverageExig_ECG, bCoverageExig_DA, bCoverageExig_FQ, bCoverageExig_RX, bRMatTraitP)

                    sExigences_Mention = Get_Definition_ExigencesSel(bCoverageExig_ECG, bCoverageExig_DA, bCoverageExig_FQ, bCoverageExig_RX, bRMatTraitP)

                    ' An empty result hides the notes field instead of showing an empty RTF block.
                    If sExigences_Mention.Length > 0 Then
                        .Fields("lblExigencesMention").Text = "{\rtf1\par " & sExigences_Mention & " \par}"
                        .Fields("lblExigencesMention").Visible = True
                    Else
                        .Fields("lblExigencesMention").Visible = False
                    End If
                End With
            End With

        Catch ex As Exception
            MsgBox(cMOD_NAME & vbCrLf & "Sub RAP_Sec_Sommaire()" & vbCrLf & " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try

    End Sub

    ''' <summary>
    ''' Appends renewal rows for one term to podt: one row per renewal age, starting at the current
    ''' age and stepping by the term length while the age stays under 75. Example: age 40 with T20
    ''' gives rows at 40 and 60; T75 gives a single row; age 75 or over gives none.
    ''' </summary>
    Private Sub BuiltRenewTable(ByVal peTempMg As eTempMG, ByRef podt As DataTable, ByVal pnFrais As Decimal)

        Dim nAge As Integer
        Dim nAgeAttint As Integer
        Dim nFrequenceMaladie As Integer = 0
        Dim oRow As DataRow

        nAge = 0
        nAgeAttint = 0

        Dim dtemp As CTempMgTaux
        dtemp = New CTempMgTaux
        dtemp.Frais = pnFrais
        ' "F" means female; any other value, including empty, is priced as male.
        If UCase(Me.Sexe) = UCase("F") Then
            dtemp.Sexe = eSexe.Femme
        Else
            dtemp.Sexe = eSexe.Homme
        End If
        ' Only "Oui" counts as smoker; any other value is priced as non-smoker.
        If UCase(Me.Fumeur) = UCase("Oui") Then
            dtemp.Fumeur = True
        Else
            dtemp.Fumeur = False
        End If
        ' The rate object receives every quote option once; inside the loop only Duree, TempMG and
        ' CapAss change before each CalcPrimes call.
        dtemp.HasT10 = Me.T10
        dtemp.HasT15 = Me.T15
        dtemp.HasT20 = Me.T20
        dtemp.HasT25 = Me.T25
        dtemp.HasT30 = Me.T30
        dtemp.HasT75 = Me.T75
        dtemp.Exoneration = Me.ExoPrimes
        dtemp.RDP = Me.RDP
        dtemp.RdpOption = Me.RDP_Option
        dtemp.DMA = Me.DMA
        dtemp.CapAssDMA = Me.DMA_CapAss
        dtemp.NbMaladies = Me.NbMaladies
        dtemp.TypeRegular = Me.TypeRegular
        dtemp.TypeVie = Me.TypeVie
        dtemp.TypeRDP = Me.TypeRDP

        ' Sets the step between renewal ages; it stays 0 for any other value, so only these six
        ' terms may be passed.
        Select Case peTempMg
            Case eTempMG.T10
                nFrequenceMaladie = 10

            Case eTempMG.T15
                nFrequenceMaladie = 15

            Case eTempMG.T20
                nFrequenceMaladie = 20

            Case eTempMG.T25
                nFrequenceMaladie = 25

            Case eTempMG.T30
                nFrequenceMaladie = 30

            Case eTempMG.T75
                nFrequenceMaladie = 75
        End Select

        nAge = Me.Age
        ' AgeDA stays at the issue age for every row, while Duree below carries the years elapsed
        ' since issue.
        dtemp.AgeDA = nAge

        nAgeAttint = nAge


        Do While nAgeAttint < 75

            ' Initialisation de la ligne
            oRow = podt.NewRow

            ' Example: issue age 40 with T20 gives Duree 0 on the first row and 20 on the second.
            dtemp.Duree = nAgeAttint - nAge

            Select Case peTempMg
                Case eTempMG.T10
                    dtemp.TempMG = eTempMG.T10
                    dtemp.CapAss = Me.T10_CapAss
                    dtemp.CalcPrimes(False)


                    oRow("Groupe_T10T20") = "T10"
                    oRow("T10_T20") = "10"

                    oRow("Montant_Assurance") = FORMATER_Dollar_PasCenne(Me.T10_CapAss)

                Case eTempMG.T15
                    dtemp.TempMG = eTempMG.T15
                    dtemp.CapAss = Me.T15_CapAss
                    dtemp.CalcPrimes(False)


                    oRow("Groupe_T10T20") = "T15"
                    oRow("T10_T20") = "15"

                    oRow("Montant_Assurance") = FORMATER_Dollar_PasCenne(Me.T15_CapAss)

                Case eTempMG.T20
                    dtemp.TempMG = eTempMG.T20
                    dtemp.CapAss = Me.T20_CapAss
                    dtemp.CalcPrimes(False)

                    oRow("Groupe_T10T20") = "T20"
                    oRow("T10_T20") = "20"

                    oRow("Montant_Assurance") = FORMATER_Dollar_PasCenne(Me.T20_CapAss)

                Case eTempMG.T25
                    dtemp.TempMG = eTempMG.T25
                    dtemp.CapAss = Me.T25_CapAss
                    dtemp.CalcPrimes(False)

                    oRow("Groupe_T10T20") = "T25"
                    oRow("T10_T20") = "25"

                    oRow("Montant_Assurance") = FORMATER_Dollar_PasCenne(Me.T25_CapAss)

                Case eTempMG.T30
                    dtemp.TempMG = eTempMG.T30
                    dtemp.CapAss = Me.T30_CapAss
                    dtemp.CalcPrimes(False)

                    oRow("Groupe_T10T20") = "T30"
                    oRow("T10_T20") = "30"

                    oRow("Montant_Assurance") = FORMATER_Dollar_PasCenne(Me.T30_CapAss)

                Case eTempMG.T75
                    dtemp.TempMG = eTempMG.T75
                    dtemp.CapAss = Me.T75_CapAss
                    dtemp.CalcPrimes(False)

                    oRow("Groupe_T10T20") = "T75"
                    oRow("T10_T20") = "75"

                    oRow("Montant_Assurance") = FORMATER_Dollar_PasCenne(Me.T75_CapAss)

            End Select

            oRow("Age_Atteint") = nAgeAttint

            If nAgeAttint = nAge Then
                ' Only the first row, at the issue age, carries the "at issue" message; later rows
                ' leave Message empty.
                oRow("Message") = oTempMg_Labels.A_Emission
            End If

            ' Uses the annual premium just computed for this row's Duree, rounded to two decimals
            ' and formatted with cents.
            oRow("Prime_Annuelle") = FORMATER_Dollar_AvecCenne(M_T10T20.ArrondirMtDecimal_2decimalesT10T20((dtemp.PrimeTotalAnnuel)))

            podt.Rows.Add(oRow)
            ' Advances by the term length; the loop ends as soon as the attained age reaches 75 or
            ' more.
            nAgeAttint = nAgeAttint + nFrequenceMaladie
        Loop

    End Sub

    ''' <summary>
    ''' Builds the renewal-rates subreport: loads the stand-alone admin fee from configuration,
    ''' fills a string table with the renewal rows of every selected term, then binds it and fills
    ''' the client header and requirements.
    ''' </summary>
    Private Sub RAP_Sec_Renouvellement()
        Dim cSUB_NAME As String = "Sub RAP_Sec_Renouvellement()"
        '------------------------
        '--| Déclaration des ás
        '-------------------------
        Dim sExigences_Texte As String = ""
        Dim sExigences_Mention As String = ""

        Dim oConfig As C_CdRomConfig
        Dim dtRenew As DataTable
        Dim dFraisAdmin As Decimal
        Dim sEtape As String = ""

        dtRenew = New DataTable
        oConfig = New C_CdRomConfig

        Dim bCoverageExig_ECG As Boolean = False
        Dim bCoverageExig_DA As Boolean = False
        Dim bCoverageExig_FQ As Boolean = False
        Dim bCoverageExig_RX As Boolean = False
        Dim bRMatTraitP As Boolean = False

        Try
            oConfig.LoadConfig()
            ' The same admin fee is passed to every BuiltRenewTable call so all terms are priced
            ' with it.
            dFraisAdmin = oConfig.FraisAdminStandAlone

            Select Case TelreNix.g_s_Lang
                Case "F" : sExigences_Texte = "Exigences de sélection : "
                Case "A" : sExigences_Texte = "Underwriting requirements : "

            End Select

            ' All six columns are strings because the values are already formatted for display;
            ' the column names must match the fields of the renewal subreport.
            With dtRenew
                .Clear()
                .Columns.Clear()
                .Columns.Add("Groupe_T10T20", Type.GetType("System.String"))
                .Columns.Add("T10_T20", Type.GetType("System.String"))
                .Columns.Add("Montant_Assurance", Type.GetType("System.String"))
                .Columns.Add("Age_Atteint", Type.GetType("System.String"))
                .Columns.Add("Message", Type.GetType("System.String"))
                .Columns.Add("Prime_Annuelle", Type.GetType("System.String"))

            End With

            ' Terms are appended in a fixed order, T10 through T75, so the table groups rows by
            ' term in that sequence.
            If Me.T10 Then BuiltRenewTable(eTempMG.T10, dtRenew, dFraisAdmin)
            If Me.T15 Then BuiltRenewTable(eTempMG.T15, dtRenew, dFraisAdmin)
            If Me.T20 Then BuiltRenewTable(eTempMG.T20, dtRenew, dFraisAdmin)
            If Me.T25 Then BuiltRenewTable(eTempMG.T25, dtRenew, dFraisAdmin)
            If Me.T30 Then BuiltRenewTable(eTempMG.T30, dtRenew, dFraisAdmin)
            If Me.T75 Then BuiltRenewTable(eTempMG.T75, dtRenew, dFraisAdmin)

        Catch ex As Exception
            ' On failure the rows built so far are kept and the subreport below is still filled
            ' with them.
            MsgBox(cMOD_NAME & vbCrLf & cSUB_NAME & vbCrLf & " Etape = " & sEtape & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)

        End Try

        '-----------------------------------------------
        '--| Chargement des données dans le rapport
        '-----------------------------------------------
        With Me.TempMg_C1RAP.Fields("sub_Taux_Renouvellement")
            With .Subreport
                ' This text is a report expression, not plain text: quoted literals around the
                ' [T10_T20] field, so each group title is evaluated per record and shows that
                ' row's term, for example the T20 rows give the title ending in "20" followed by
                ' the years label.
                .Fields("lblNomClient_TR").Text = """" & Rap_Client.Nom & " " & Rap_Client.Prenom & ", " & oTempMg_Labels.Assurance_mg_temporaire & " ""  & [T10_T20] & "" " & oTempMg_Labels.Ans & " """
                .Fields("lblSexeClient_TR").Text = Get_SexeCd(Rap_Client.Sexe)
                .Fields("lblNbrMaladie").Text = GetCoverageDescription()
                .Fields("lblSexeClient_TR").Text = Get_SexeCd(Rap_Client.Sexe)
                .Fields("lblAgeClient_TR").Text = Rap_Client.Age_DA.ToString
                .Fields("lblFumeurClient_TR").Text = Get_FumeurCd(Rap_Client.Fumeur)
                If Rap_Client.Age_DA < 18 Then
                    .Fields("lblFumeur").Visible = False
                    .Fields("lblFumeurClient_TR").Visible = False
                End If

                '----------------------------------
                'DataSource will be set in Temp_RAP
                '----------------------------------
                .DataSource.ConnectionString = ""
                .DataSource.RecordSource = ""
                ' The table built above becomes the subreport's rows; its connection string and
                ' record source are emptied first so the report does not try to query a database.
                .DataSource.Recordset = dtRenew
                .Fields("txtExigenceTexte").Text = sExigences_Texte & Get_Desc_ExigencesSel(bCoverageExig_ECG, bCoverageExig_DA, bCoverageExig_FQ, bCoverageExig_RX, bRMatTraitP)

                sExigences_Mention = Get_Definition_ExigencesSel(bCoverageExig_ECG, bCoverageExig_DA, bCoverageExig_FQ, bCoverageExig_RX, bRMatTraitP)

                If sExigences_Mention.Length > 0 Then
                    .Fields("lblExigencesMention").Text = "{\rtf1\par " & sExigences_Mention & " \par}"
                    .Fields("lblExigencesMention").Visible = True
                Else
                    .Fields("lblExigencesMention").Visible = False
                End If
            End With
            .Visible = True
        End With

    End Sub

    ''' <summary>
    ''' Resets the two totals, then builds the summary rows in a fixed order: base premiums by term,
    ''' accidental death, premium waivers, return of premium, admin fees. nLine goes ByRef through
    ''' every helper, so Sequence numbers rise 0, 1, 2 without gaps.
    ''' </summary>
    Private Function SommaireDetails() As DataTable
        Dim cSUB_NAME As String = "Function SommaireDetails()"

        Dim dt_temp_Details As New DataTable
        Dim nLine As Integer = 0

        Try

            ' Totals add the unrounded amounts while each cell shows the rounded one, so the
            ' printed total can differ by a cent from the sum of the printed cells.
            TotalSoumissionMens = 0D
            TotalSoumissionAnnuel = 0D

            With dt_temp_Details
                .Clear()
                .Columns.Clear()
                .Columns.Add("Sequence", Type.GetType("System.Int32"))
                .Columns.Add("Garantie", Type.GetType("System.String"))
                .Columns.Add("Montant", Type.GetType("System.String"))
                .Columns.Add("PrimeMensuelle", Type.GetType("System.String"))
                .Columns.Add("PrimeAnnuelle", Type.GetType("System.String"))
            End With

            '---------------------------------------------------
            '--| Nouveau style d'affichage de sommaire PrimeAnnuelleavec MgT10T20
            '---------------------------------------------------

            '-----------
            'PRIME BASE
            '-----------
            Me.AddPrimeBaseT10(dt_temp_Details, nLine)
            Me.AddPrimeBaseT15(dt_temp_Details, nLine)
            Me.AddPrimeBaseT20(dt_temp_Details, nLine)
            Me.AddPrimeBaseT25(dt_temp_Details, nLine)
            Me.AddPrimeBaseT30(dt_temp_Details, nLine)
            Me.AddPrimeBaseT75(dt_temp_Details, nLine)


            '-----------
            'DMA
            '-----------
            Me.AddDMA(dt_temp_Details, nLine)

            '-----------
            'EXO
            '-----------
            Me.AddExoT10(dt_temp_Details, nLine)
            Me.AddExoT15(dt_temp_Details, nLine)
            Me.AddExoT20(dt_temp_Details, nLine)
            Me.AddExoT25(dt_temp_Details, nLine)
            Me.AddExoT30(dt_temp_Details, nLine)
            Me.AddExoT75(dt_temp_Details, nLine)
            '-----------
            'RDP
            '-----------
            Me.AddRDP(dt_temp_Details, nLine)

            '------------------------
            'FRAIS ADMINISTRATIFS
            '------------------------
            Me.AddFraisFixes(dt_temp_Details, nLine)

        Catch ex As Exception
            ' On failure the rows added so far are still returned and the totals hold only their
            ' amounts.
            MsgBox(cMOD_NAME & vbCrLf & cSUB_NAME & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)

        End Try
        Return dt_temp_Details

    End Function

    ''' <summary>
    ''' Adds the T10 base premium row only when T10 is selected; the caption combines the
    ''' disease-count description with the term label, the capital is shown without cents, and both
    ''' totals grow by the unrounded premiums.
    ''' </summary>
    Private Sub AddPrimeBaseT10(ByRef odt As DataTable, ByRef sequence As Integer)
        Dim sTempName As String = ""

        If T10 Then
            '-----------
            'PRIME BASE
            '-----------
            Dim oRow_PrimeBase As DataRow = odt.NewRow
            oRow_PrimeBase("Sequence") = sequence
            oRow_PrimeBase("Garantie") = GetCoverageDescription() & " - " & oTempMg_Labels.Temporaire_10_ans
            oRow_PrimeBase("Montant") = FORMATER_Dollar_PasCenne(Me.T10_CapAss)
            oRow_PrimeBase("PrimeMensuelle") = TelreNix.FORMATER_Dollar_AvecCenne(M_T10T20.ArrondirMtDecimal_2decimalesT10T20(Me.PrimeMgT10Mens))
            oRow_PrimeBase("PrimeAnnuelle") = TelreNix.FORMATER_Dollar_AvecCenne(M_T10T20.ArrondirMtDecimal_2decimalesT10T20(Me.PrimeMgT10Annuel))

            odt.Rows.Add(oRow_PrimeBase)
            sequence = sequence + 1

            TotalSoumissionMens = TotalSoumissionMens + Me.PrimeMgT10Mens
            TotalSoumissionAnnuel = TotalSoumissionAnnuel + Me.PrimeMgT10Annuel
        End If

    End Sub

    ''' <summary>
    ''' Adds the T10 premium-waiver row only when both T10 and ExoPrimes are set; the capital cell
    ''' gets a space so it prints blank.
    ''' </summary>
    Private Sub AddExoT10(ByRef odt As DataTable, ByRef sequence As Integer)
        '----------
        'PRIME EXO
        '----------

        If T10 And ExoPrimes = True Then
            Dim oRow_ExoT10 As DataRow = odt.NewRow
            oRow_ExoT10("Sequence") = sequence
            oRow_ExoT10("Garantie") = oTempMg_Labels.ExoMgT10
            oRow_ExoT10("Montant") = " "
            oRow_ExoT10("PrimeMensuelle") = TelreNix.FORMATER_Dollar_AvecCenne(M_T10T20.ArrondirMtDecimal_2decimalesT10T20(Me.PrimeExoT10Mens))
            oRow_ExoT10("PrimeAnnuelle") = TelreNix.FORMATER_Dollar_AvecCenne(M_T10T20.ArrondirMtDecimal_2decimalesT10T20(Me.PrimeExoT10Annuel))
            odt.Rows.Add(oRow_ExoT10)
            sequence = sequence + 1
            TotalSoumissionMens = TotalSoumissionMens + Me.PrimeExoT10Mens
            TotalSoumissionAnnuel = TotalSoumissionAnnuel + Me.PrimeExoT10Annuel
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the T10 row, for the T15 term and its premiums.
    ''' </summary>
    Private Sub AddPrimeBaseT15(ByRef odt As DataTable, ByRef sequence As Integer)
        If T15 Then
            '-----------
            'PRIME BASE
            '-----------
            Dim oRow_PrimeBase As DataRow = odt.NewRow
            oRow_PrimeBase("Sequence") = sequence
            oRow_PrimeBase("Garantie") = GetCoverageDescription() & " - " & oTempMg_Labels.Temporaire_15_ans
            oRow_PrimeBase("Montant") = FORMATER_Dollar_PasCenne(Me.T15_CapAss)
            oRow_PrimeBase("PrimeMensuelle") = TelreNix.FORMATER_Dollar_AvecCenne(M_T10T20.ArrondirMtDecimal_2decimalesT10T20(Me.PrimeMgT15Mens))
            oRow_PrimeBase("PrimeAnnuelle") = TelreNix.FORMATER_Dollar_AvecCenne(M_T10T20.ArrondirMtDecimal_2decimalesT10T20(Me.PrimeMgT15Annuel))

            odt.Rows.Add(oRow_PrimeBase)
            sequence = sequence + 1

            TotalSoumissionMens = TotalSoumissionMens + Me.PrimeMgT15Mens
            TotalSoumissionAnnuel = TotalSoumissionAnnuel + Me.PrimeMgT15Annuel
        End If

    End Sub

    ''' <summary>
    ''' T15 waiver row, present only with both T15 and ExoPrimes.
    ''' </summary>
    Private Sub AddExoT15(ByRef odt As DataTable, ByRef sequence As Integer)
        '----------
        'PRIME EXO
        '----------

        If T15 And ExoPrimes = True Then
            Dim oRow_ExoT15 As DataRow = odt.NewRow
            oRow_ExoT15("Sequence") = sequence
            oRow_ExoT15("Garantie") = oTempMg_Labels.ExoMgT15
            oRow_ExoT15("Montant") = " "
            oRow_ExoT15("PrimeMensuelle") = TelreNix.FORMATER_Dollar_AvecCenne(M_T10T20.ArrondirMtDecimal_2decimalesT10T20(Me.PrimeExoT15Mens))
            oRow_ExoT15("PrimeAnnuelle") = TelreNix.FORMATER_Dollar_AvecCenne(M_T10T20.ArrondirMtDecimal_2decimalesT10T20(Me.PrimeExoT15Annuel))
            odt.Rows.Add(oRow_ExoT15)
            sequence = sequence + 1
            TotalSoumissionMens = TotalSoumissionMens + Me.PrimeExoT15Mens
            TotalSoumissionAnnuel = TotalSoumissionAnnuel + Me.PrimeExoT15Annuel
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the T10 row, for the T20 term and its premiums.
    ''' </summary>
    Private Sub AddPrimeBaseT20(ByRef odt As DataTable, ByRef sequence As Integer)
        If T20 Then
            '-----------
            'PRIME BASE
            '-----------
            Dim oRow_PrimeBase As DataRow = odt.NewRow
            oRow_PrimeBase("Sequence") = sequence
            oRow_PrimeBase("Garantie") = GetCoverageDescription() & " - " & oTempMg_Labels.Temporaire_20_ans
            oRow_PrimeBase("Montant") = FORMATER_Dollar_PasCenne(Me.T20_CapAss)
            oRow_PrimeBase("PrimeMensuelle") = TelreNix.FORMATER_Dollar_AvecCenne(M_T10T20.ArrondirMtDecimal_2decimalesT10T20(Me.PrimeMgT20Mens))
            oRow_PrimeBase("PrimeAnnuelle") = TelreNix.FORMATER_Dollar_AvecCenne(M_T10T20.ArrondirMtDecimal_2decimalesT10T20(Me.PrimeMgT20Annuel))

            odt.Rows.Add(oRow_PrimeBase)
            sequence = sequence + 1

            TotalSoumissionMens = TotalSoumissionMens + Me.PrimeMgT20Mens
            TotalSoumissionAnnuel = TotalSoumissionAnnuel + Me.PrimeMgT20Annuel
        End If

    End Sub


    ''' <summary>
    ''' T20 waiver row, present only with both T20 and ExoPrimes.
    ''' </summary>
    Private Sub AddExoT20(ByRef odt As DataTable, ByRef sequence As Integer)
        '----------
        'PRIME EXO
        '----------

        If T20 And ExoPrimes = True Then
            Dim oRow_ExoT20 As DataRow = odt.NewRow
            oRow_ExoT20("Sequence") = sequence
            oRow_ExoT20("Garantie") = oTempMg_Labels.ExoMgT20
            oRow_ExoT20("Montant") = " "
            oRow_ExoT20("PrimeMensuelle") = TelreNix.FORMATER_Dollar_AvecCenne(M_T10T20.ArrondirMtDecimal_2decimalesT10T20(Me.PrimeExoT20Mens))
            oRow_ExoT20("PrimeAnnuelle") = TelreNix.FORMATER_Dollar_AvecCenne(M_T10T20.ArrondirMtDecimal_2decimalesT10T20(Me.PrimeExoT20Annuel))
            odt.Rows.Add(oRow_ExoT20)
            sequence = sequence + 1
            TotalSoumissionMens = TotalSoumissionMens + Me.PrimeExoT20Mens
            TotalSoumissionAnnuel = TotalSoumissionAnnuel + Me.PrimeExoT20Annuel
        End If


    End Sub


    ''' <summary>
    ''' Same pattern as the T10 row, for the T25 term and its premiums.
    ''' </summary>
    Private Sub AddPrimeBaseT25(ByRef odt As DataTable, ByRef sequence As Integer)
        If T25 Then
            '-----------
            'PRIME BASE
            '-----------
            Dim oRow_PrimeBase As DataRow = odt.NewRow
            oRow_PrimeBase("Sequence") = sequence
            oRow_PrimeBase("Garantie") = GetCoverageDescription() & " - " & oTempMg_Labels.Temporaire_25_ans
            oRow_PrimeBase("Montant") = FORMATER_Dollar_PasCenne(Me.T25_CapAss)
            oRow_PrimeBase("PrimeMensuelle") = TelreNix.FORMATER_Dollar_AvecCenne(M_T10T20.ArrondirMtDecimal_2decimalesT10T20(Me.PrimeMgT25Mens))
            oRow_PrimeBase("PrimeAnnuelle") = TelreNix.FORMATER_Dollar_AvecCenne(M_T10T20.ArrondirMtDecimal_2decimalesT10T20(Me.PrimeMgT25Annuel))

            odt.Rows.Add(oRow_PrimeBase)
            sequence = sequence + 1

            TotalSoumissionMens = TotalSoumissionMens + Me.PrimeMgT25Mens
            TotalSoumissionAnnuel = TotalSoumissionAnnuel + Me.PrimeMgT25Annuel
        End If

    End Sub


    ''' <summary>
    ''' T25 waiver row, present only with both T25 and ExoPrimes.
    ''' </summary>
    Private Sub AddExoT25(ByRef odt As DataTable, ByRef sequence As Integer)
        '----------
        'PRIME EXO
        '----------

        If T25 And ExoPrimes = True Then
            Dim oRow_ExoT25 As DataRow = odt.NewRow
            oRow_ExoT25("Sequence") = sequence
            oRow_ExoT25("Garantie") = oTempMg_Labels.ExoMgT25
            oRow_ExoT25("Montant") = " "
            oRow_ExoT25("PrimeMensuelle") = TelreNix.FORMATER_Dollar_AvecCenne(M_T10T20.ArrondirMtDecimal_2decimalesT10T20(Me.PrimeExoT25Mens))
            oRow_ExoT25("PrimeAnnuelle") = TelreNix.FORMATER_Dollar_AvecCenne(M_T10T20.ArrondirMtDecimal_2decimalesT10T20(Me.PrimeExoT25Annuel))
            odt.Rows.Add(oRow_ExoT25)
            sequence = sequence + 1
            TotalSoumissionMens = TotalSoumissionMens + Me.PrimeExoT25Mens
            TotalSoumissionAnnuel = TotalSoumissionAnnuel + Me.PrimeExoT25Annuel
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the T10 row, for the T30 term and its premiums.
    ''' </summary>
    Private Sub AddPrimeBaseT30(ByRef odt As DataTable, ByRef sequence As Integer)
        If T30 Then
            '-----------
            'PRIME BASE
            '-----------
            Dim oRow_PrimeBase As DataRow = odt.NewRow
            oRow_PrimeBase("Sequence") = sequence
            oRow_PrimeBase("Garantie") = GetCoverageDescription() & " - " & oTempMg_Labels.Temporaire_30_ans
            oRow_PrimeBase("Montant") = FORMATER_Dollar_PasCenne(Me.T30_CapAss)
            oRow_PrimeBase("PrimeMensuelle") = TelreNix.FORMATER_Dollar_AvecCenne(M_T10T20.ArrondirMtDecimal_2decimalesT10T20(Me.PrimeMgT30Mens))
            oRow_PrimeBase("PrimeAnnuelle") = TelreNix.FORMATER_Dollar_AvecCenne(M_T10T20.ArrondirMtDecimal_2decimalesT10T20(Me.PrimeMgT30Annuel))

            odt.Rows.Add(oRow_PrimeBase)
            sequence = sequence + 1

            TotalSoumissionMens = TotalSoumissionMens + Me.PrimeMgT30Mens
            TotalSoumissionAnnuel = TotalSoumissionAnnuel + Me.PrimeMgT30Annuel
        End If

    End Sub


    ''' <summary>
    ''' T30 waiver row, present only with both T30 and ExoPrimes.
    ''' </summary>
    Private Sub AddExoT30(ByRef odt As DataTable, ByRef sequence As Integer)
        '----------
        'PRIME EXO
        '----------

        If T30 And ExoPrimes = True Then
            Dim oRow_ExoT30 As DataRow = odt.NewRow
            oRow_ExoT30("Sequence") = sequence
            oRow_ExoT30("Garantie") = oTempMg_Labels.ExoMgT30
            oRow_ExoT30("Montant") = " "
            oRow_ExoT30("PrimeMensuelle") = TelreNix.FORMATER_Dollar_AvecCenne(M_T10T20.ArrondirMtDecimal_2decimalesT10T20(Me.PrimeExoT30Mens))
            oRow_ExoT30("PrimeAnnuelle") = TelreNix.FORMATER_Dollar_AvecCenne(M_T10T20.ArrondirMtDecimal_2decimalesT10T20(Me.PrimeExoT30Annuel))
            odt.Rows.Add(oRow_ExoT30)
            sequence = sequence + 1
            TotalSoumissionMens = TotalSoumissionMens + Me.PrimeExoT30Mens
            TotalSoumissionAnnuel = TotalSoumissionAnnuel + Me.PrimeExoT30Annuel
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the T10 row, for the T75 term and its premiums.
    ''' </summary>
    Private Sub AddPrimeBaseT75(ByRef odt As DataTable, ByRef sequence As Integer)
        If T75 Then
            '-----------
            'PRIME BASE
            '-----------
            Dim oRow_PrimeBase As DataRow = odt.NewRow
            oRow_PrimeBase("Sequence") = sequence
            oRow_PrimeBase("Garantie") = GetCoverageDescription() & " - " & oTempMg_Labels.Temporaire_75_ans
            oRow_PrimeBase("Montant") = FORMATER_Dollar_PasCenne(Me.T75_CapAss)
            oRow_PrimeBase("PrimeMensuelle") = TelreNix.FORMATER_Dollar_AvecCenne(M_T10T20.ArrondirMtDecimal_2decimalesT10T20(Me.PrimeMgT75Mens))
            oRow_PrimeBase("PrimeAnnuelle") = TelreNix.FORMATER_Dollar_AvecCenne(M_T10T20.ArrondirMtDecimal_2decimalesT10T20(Me.PrimeMgT75Annuel))

            odt.Rows.Add(oRow_PrimeBase)
            sequence = sequence + 1

            TotalSoumissionMens = TotalSoumissionMens + Me.PrimeMgT75Mens
            TotalSoumissionAnnuel = TotalSoumissionAnnuel + Me.PrimeMgT75Annuel
        End If

    End Sub

    ''' <summary>
    ''' T75 waiver row, present only with both T75 and ExoPrimes.
    ''' </summary>
    Private Sub AddExoT75(ByRef odt As DataTable, ByRef sequence As Integer)
        '----------
        'PRIME EXO
        '----------

        If T75 And ExoPrimes = True Then
            Dim oRow_ExoT75 As DataRow = odt.NewRow
            oRow_ExoT75("Sequence") = sequence
            oRow_ExoT75("Garantie") = oTempMg_Labels.ExoMgT75
            oRow_ExoT75("Montant") = " "
            oRow_ExoT75("PrimeMensuelle") = TelreNix.FORMATER_Dollar_AvecCenne(M_T10T20.ArrondirMtDecimal_2decimalesT10T20(Me.PrimeExoT75Mens))
            oRow_ExoT75("PrimeAnnuelle") = TelreNix.FORMATER_Dollar_AvecCenne(M_T10T20.ArrondirMtDecimal_2decimalesT10T20(Me.PrimeExoT75Annuel))
            odt.Rows.Add(oRow_ExoT75)
            sequence = sequence + 1
            TotalSoumissionMens = TotalSoumissionMens + Me.PrimeExoT75Mens
            TotalSoumissionAnnuel = TotalSoumissionAnnuel + Me.PrimeExoT75Annuel
        End If
    End Sub

    ''' <summary>
    ''' The accidental death row is the only rider row that shows a capital, taken from DMA_CapAss.
    ''' </summary>
    Private Sub AddDMA(ByRef odt As DataTable, ByRef sequence As Integer)
        '----------
        'PRIME DMA
        '----------
        If DMA Then
            Dim oRow_PrimeDMA As DataRow = odt.NewRow
            oRow_PrimeDMA("Sequence") = sequence
            oRow_PrimeDMA("Garantie") = oTempMg_Labels.DMA_deces_mutilation_accidentel
            oRow_PrimeDMA("Montant") = FORMATER_Dollar_PasCenne(DMA_CapAss)
            oRow_PrimeDMA("PrimeMensuelle") = TelreNix.FORMATER_Dollar_AvecCenne(M_T10T20.ArrondirMtDecimal_2decimalesT10T20(Me.PrimeDMAMens))
            oRow_PrimeDMA("PrimeAnnuelle") = TelreNix.FORMATER_Dollar_AvecCenne(M_T10T20.ArrondirMtDecimal_2decimalesT10T20(Me.PrimeDMAAnnuel))
            odt.Rows.Add(oRow_PrimeDMA)
            sequence = sequence + 1
            TotalSoumissionMens = TotalSoumissionMens + Me.PrimeDMAMens
            TotalSoumissionAnnuel = TotalSoumissionAnnuel + Me.PrimeDMAAnnuel

        End If
    End Sub

    ''' <summary>
    ''' The return-of-premium caption depends on RDP_Option: "15" or "65" pick their label, and any
    ''' other value leaves Garantie unset (DBNull) while the amounts are still added.
    ''' </summary>
    Private Sub AddRDP(ByRef odt As DataTable, ByRef sequence As Integer)

        If RDP Then

            '------------------
            'PRIME A L EMISSION
            '------------------
            Dim oRow_PrimeEmission As DataRow = odt.NewRow
            oRow_PrimeEmission("Sequence") = sequence
            If Me.RDP_Option = "15" Then
                oRow_PrimeEmission("Garantie") = oTempMg_Labels.RDP_retour_de_primes_15
            ElseIf Me.RDP_Option = "65" Then
                oRow_PrimeEmission("Garantie") = oTempMg_Labels.RDP_retour_de_primes_65
            End If
            oRow_PrimeEmission("Montant") = " "
            oRow_PrimeEmission("PrimeMensuelle") = TelreNix.FORMATER_Dollar_AvecCenne(M_T10T20.ArrondirMtDecimal_2decimalesT10T20(Me.PrimeRDPMens))
            oRow_PrimeEmission("PrimeAnnuelle") = TelreNix.FORMATER_Dollar_AvecCenne(M_T10T20.ArrondirMtDecimal_2decimalesT10T20(Me.PrimeRDPAnnuel))
            odt.Rows.Add(oRow_PrimeEmission)
            sequence = sequence + 1
            TotalSoumissionMens = TotalSoumissionMens + Me.PrimeRDPMens
            TotalSoumissionAnnuel = TotalSoumissionAnnuel + Me.PrimeRDPAnnuel
        End If
    End Sub


    ''' <summary>
    ''' Added unconditionally, so the table always ends with the admin fee row and both totals
    ''' always include the fees.
    ''' </summary>
    Private Sub AddFraisFixes(ByRef odt As DataTable, ByRef sequence As Integer)
        Dim oRow_PrimeBase1 As DataRow = odt.NewRow

        oRow_PrimeBase1("Sequence") = sequence
        oRow_PrimeBase1("Garantie") = oTempMg_Labels.Frais_administratifs
        oRow_PrimeBase1("Montant") = " "
        oRow_PrimeBase1("PrimeMensuelle") = TelreNix.FORMATER_Dollar_AvecCenne(M_T10T20.ArrondirMtDecimal_2decimalesT10T20(Me.FraisAdminMens))
        oRow_PrimeBase1("PrimeAnnuelle") = TelreNix.FORMATER_Dollar_AvecCenne(M_T10T20.ArrondirMtDecimal_2decimalesT10T20(Me.FraisAdminAnnuel))

        odt.Rows.Add(oRow_PrimeBase1)
        sequence = sequence + 1
        TotalSoumissionMens = TotalSoumissionMens + Me.FraisAdminMens
        TotalSoumissionAnnuel = TotalSoumissionAnnuel + Me.FraisAdminAnnuel


    End Sub

    ''' <summary>
    ''' Strips punctuation and spaces only to count what remains; when ten or more characters are
    ''' left it returns the original with just the parentheses removed, otherwise a single space.
    ''' Example: "(123) 456-7890" becomes "123 456-7890", while "456-7890" gives " ". A Nothing
    ''' input raises inside the Try, is shown in a message box and yields "".
    ''' </summary>
    Private Function Format_NoTel(ByVal sNoTel As String) As String
        Dim s_NoTel_InputCeckTel As String = ""
        Dim s_NoTel_Done As String = ""
        Try
            s_NoTel_InputCeckTel = sNoTel
            s_NoTel_InputCeckTel = s_NoTel_InputCeckTel.Replace("-", "")
            s_NoTel_InputCeckTel = s_NoTel_InputCeckTel.Replace("(", "")
            s_NoTel_InputCeckTel = s_NoTel_InputCeckTel.Replace(")", "")
            s_NoTel_InputCeckTel = s_NoTel_InputCeckTel.Replace(" ", "")
            s_NoTel_InputCeckTel = s_NoTel_InputCeckTel.Trim

            If s_NoTel_InputCeckTel.Length >= 10 Then
                sNoTel = sNoTel.Replace("(", "")
                sNoTel = sNoTel.Replace(")", "")
                s_NoTel_Done = sNoTel
            Else : s_NoTel_Done = " "
            End If
        Catch ex As Exception
            MsgBox(cMOD_NAME & vbCrLf & "Fonction Format_NoTel()" & vbCrLf & " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
        Return s_NoTel_Done
    End Function

    ''' <summary>
    ''' "H" and "F" (either case under Option Compare Text) map to the current language's codes;
    ''' anything else returns "".
    ''' </summary>
    Private Function Get_SexeCd(ByVal sSexe As String) As String
        Dim s_SexeCd As String = ""
        Try
            Select Case sSexe
                Case "H" : s_SexeCd = Me.m_sHomme
                Case "F" : s_SexeCd = Me.m_sFemme
            End Select
        Catch ex As Exception
            MsgBox(cMOD_NAME & vbCrLf & "Fonction Get_SexeCd()" & vbCrLf & " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
        Return s_SexeCd

    End Function
    ''' <summary>
    ''' "Oui" and "Non" map to the current language's Yes/No; any other value returns "".
    ''' </summary>
    Private Function Get_FumeurCd(ByVal sFumeur As String) As String
        Dim s_FumeurCd As String = ""
        Try
            Select Case sFumeur
                Case "Oui" : s_FumeurCd = Me.m_sOui
                Case "Non" : s_FumeurCd = Me.m_sNon
            End Select
        Catch ex As Exception
            MsgBox(cMOD_NAME & vbCrLf & "Fonction Get_FumeurCd()" & vbCrLf & " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
        Return s_FumeurCd
    End Function

    ''' <summary>
    ''' Called from the Finally of Traiter_Rap, so it runs after every report attempt.
    ''' </summary>
    Private Sub CleanDataTables()
        Me.m_dt_TempMg_SiegeSocial.Clear()
        Me.m_dt_TempMg_SiegeSocial.Dispose()
    End Sub

    ''' <summary>
    ''' Looks up the underwriting requirements for the insured's age and the selected term's capital
    ''' in t_Page_Exigences, returns the message in the current language and sets the ByRef flags
    ''' that decide which definitions are shown. When no row matches, the flags keep their incoming
    ''' values and the default text is returned.
    ''' </summary>
    Private Function Get_Desc_ExigencesSel(ByRef b_Aff_ECG As Boolean, ByRef b_Aff_RMT As Boolean, ByRef b_Aff_QF As Boolean, ByRef b_Aff_RX As Boolean, ByRef b_RMTp As Boolean) As String
        Dim sConnectString As String
        Dim sDesc_Exigences As String = ""
        Dim oConnect As System.Data.OleDb.OleDbConnection
        Dim oCmd As System.Data.OleDb.OleDbCommand
        Dim reader As System.Data.OleDb.OleDbDataReader
        Dim nAge_Assuree As Integer = 0
        Dim dCapAss_T As Decimal = 0D

        sConnectString = GET_ConnectString_MDB(MDB_Code.Taux)
        oConnect = New System.Data.OleDb.OleDbConnection(sConnectString)
        oCmd = oConnect.CreateCommand()

        Try
            nAge_Assuree = Rap_Client.Age_DA

            '-- Capital assuré du tempo
            If T10 Then dCapAss_T = Me.T10_CapAss
            If T15 Then dCapAss_T = Me.T15_CapAss
            If T20 Then dCapAss_T = Me.T20_CapAss
            If T25 Then dCapAss_T = Me.T25_CapAss
            If T30 Then dCapAss_T = Me.T30_CapAss
            If T75 Then dCapAss_T = Me.T75_CapAss

            ' Example: age 55 with a capital of 750,000 sets b_RMTp, which adds the extra
            ' attending-physician note; age 61 or a capital of 1,000,001 does not.
            If nAge_Assuree >= 51 And nAge_Assuree <= 60 And dCapAss_T >= 500001 And dCapAss_T <= 1000000 Then
                b_RMTp = True
            Else
                b_RMTp = False
            End If

            ' OLE DB parameters are positional: the first ? receives the age and the second the
            ' amount, so the order of the two AddWithValue calls must match the order of the
            ' placeholders.
            oCmd.CommandText = "SELECT * FROM  t_Page_Exigences " & _
                                                "WHERE Garantie = 'MG'" & _
                                                " AND " & _
                                                "?" & _
                                                " Between Age_Min AND Age_Max " & _
                                                " AND " & _
                                                "?" & _
                                                " Between Montant_Min And Montant_Max"
            oCmd.Parameters.AddWithValue("@Age", nAge_Assuree)
            ' The capital is sent as Double to match the Between comparison against Montant_Min
            ' and Montant_Max.
            oCmd.Parameters.AddWithValue("@Montant", CDbl(dCapAss_T))

            oCmd.CommandType = CommandType.Text

            '-----------------------
            ' Ouverture du Reader
            '----------------------
            oConnect.Open()

            '------
            'Read
            '------
            reader = oCmd.ExecuteReader()


            ' If several rows match, each one overwrites the message and the flags, so the last
            ' row returned decides.
            While reader.Read()
                Select Case TelreNix.g_s_Lang
                    Case "F"
                        sDesc_Exigences = reader("Message_Fr").ToString
                    Case "A"
                        sDesc_Exigences = reader("Message_En").ToString
                End Select

                b_Aff_ECG = CBool(reader("Aff_Def_ECG"))
                b_Aff_RMT = CBool(reader("Aff_Def_RMT"))
                b_Aff_QF = CBool(reader("Aff_Def_QF"))
                b_Aff_RX = CBool(reader("Aff_Def_RX"))

            End While

        Catch ex As Exception
            MsgBox(cMOD_NAME & vbCrLf & "Fonction Get_Desc_ExigencesSel()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)

        Finally
            ' Closes the connection whether or not the query succeeded.
            oConnect.Close()
        End Try

        ' A blank message, including the no-row case or a failed query, is replaced by the
        ' language's default requirements text.
        If sDesc_Exigences.Trim.Length = 0 Then
            sDesc_Exigences = Me.m_sExigencesSelectionDefaut
        End If

        Return sDesc_Exigences

    End Function

    ''' <summary>
    ''' Concatenates the applicable RTF definitions in a fixed order: ECG, attending physician,
    ''' financial questionnaire, chest x-ray. Example: ECG and RMT flags true with b_RMTp true gives
    ''' m_sECG followed by m_sRMT and m_sRMTp; no flags gives "", which callers treat as "hide the
    ''' notes".
    ''' </summary>
    Private Function Get_Definition_ExigencesSel(ByVal b_Aff_ECG As Boolean, ByVal b_Aff_RMT As Boolean, ByVal b_Aff_QF As Boolean, ByVal b_Aff_RX As Boolean, ByVal b_RMTp As Boolean) As String
        Dim sDesc_Mention As String = ""
        If b_Aff_ECG Then sDesc_Mention = sDesc_Mention & Me.m_sECG
        ' Exactly one of this line and the next applies when b_Aff_RMT is true, so the base
        ' definition is never added twice.
        If b_Aff_RMT And b_RMTp Then sDesc_Mention = sDesc_Mention & Me.m_sRMT & Me.m_sRMTp
        If b_Aff_RMT And Not b_RMTp Then sDesc_Mention = sDesc_Mention & Me.m_sRMT
        If b_Aff_QF Then sDesc_Mention = sDesc_Mention & Me.m_sQF
        If b_Aff_RX Then sDesc_Mention = sDesc_Mention & Me.m_sRX

        Return sDesc_Mention
    End Function

    ''' <summary>
    ''' Returns the description label for the disease count and product type; Regular is checked
    ''' first, then Vie, then RDP, and the first true one decides. Any other NbMaladies value, or no
    ''' type flag set, gives "".
    ''' </summary>
    Private Function GetCoverageDescription() As String
        Select Case NbMaladies
            Case "04M"
                If TypeRegular Then Return oTempMg_Labels.Description4MG
                If TypeVie Then Return oTempMg_Labels.Description4MG_Av
                If TypeRDP Then Return oTempMg_Labels.Description4MG_Rpd
            Case "25M"
                If TypeRegular Then Return oTempMg_Labels.Description25MG
                If TypeVie Then Return oTempMg_Labels.Description25MG_Av
                If TypeRDP Then Return oTempMg_Labels.Description25MG_Rpd
        End Select
        Return ""
    End Function
#End Region

End Class
