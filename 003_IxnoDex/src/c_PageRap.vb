' Fills a C1Report template with a bilingual insurance quote: a cover page, a summary with a
' guarantee table, barcodes and underwriting requirements, then renewal-rate, head-office code,
' protection-summary, full-description and alternative-amount sections. Traiter_Rap is the entry
' point. It hides and unbinds every subreport, then calls each RAP_Sec_ method whose b_Sec_ flag
' is set; each of these reveals its subreport, writes label texts from Rap_Client, Rap_Rep,
' Page_Info and Page_Calc, and binds one of the class's DataTables as the subreport recordset. The
' summary section loads the guarantee descriptions and then triggers the renewal-rate and
' head-office sections, which reuse those descriptions. The shared flag m_bPremiereSection lets
' only the first body section start at the top of the page, while later sections force a break
' before themselves. Option Compare Text makes every string comparison below case-insensitive,
' including each Select Case on g_s_Lang and on guarantee codes.
Option Compare Text
Option Strict Off
Option Explicit On

Imports System.Data.OleDb

Public Class c_PageRap
    ''' <summary>
    ''' Prefixed to every error message box so the user can tell which class raised it.
    ''' </summary>
    Private Const cMOD_NAME As String = " Classe PAGE Rapport "
    ''' <summary>
    ''' Both constants are passed unchanged to LS_Barcode.EncodeBarcode in RAP_Sec_Sommaire, which
    ''' is the only place they are used.
    ''' </summary>
    Private Const sPROD_ID As String = "3" ' page garantie
    Private Const sENCODING_VERSION As String = "1" ' page garantie

    ''' <summary>
    ''' Must hold a report containing the sub_ fields named below before Traiter_Rap runs.
    ''' Traiter_Rap hands it back through its ByRef argument and then sets this field to Nothing, so
    ''' one assignment serves one report.
    ''' </summary>
    Public Page_C1RAP As C1.C1Report.C1Report
    ''' <summary>
    ''' Source of every guarantee flag, amount, premium and surcharge read by the sections; it must
    ''' be filled before Traiter_Rap.
    ''' </summary>
    Public Page_Info As c_Page_Info
    ''' <summary>
    ''' Supplies computed totals and administrative fees (monthly and annual) for the summary,
    ''' head-office and alternative sections.
    ''' </summary>
    Public Page_Calc As c_Page_Calc
    ''' <summary>
    ''' Receives the formatted fixed critical-illness surcharge from the first row of each
    ''' renewal-rate block; later rows of that block read it back.
    ''' </summary>
    Public Rap_Info As c_PageRap_Info

    ''' <summary>
    ''' Created with the instance and filled by the caller; sections read name, address, phone, sex,
    ''' smoker status, birth date and Age_PPA from them.
    ''' </summary>
    Public Rap_Client As New c_Client
    Public Rap_Rep As New c_Representant

    ''' <summary>
    ''' Each table below is rebuilt by its _dt_Init method (rows and columns cleared) and then bound
    ''' as the recordset of one subreport. They live as long as the instance so the bound subreports
    ''' can still read them when the report renders.
    ''' </summary>
    Dim m_dt_PAGE_Sommaire As New DataTable
    Dim m_dt_PAGE_TauxRen As New DataTable
    Dim m_dt_PAGE_SoumAlter As New DataTable
    Dim m_dt_PAGE_SiegeSocial As New DataTable
    ''' <summary>
    ''' Not bound to the report: Get_Desc_ExigencesSel reloads it on every call and reads only its
    ''' single row.
    ''' </summary>
    Dim m_dt_PAGE_ExigencesSel As New DataTable

    ''' <summary>
    ''' Goes False at the start of Traiter_Rap and True in its Finally block whether or not the
    ''' report succeeded, so it marks completion, not success.
    ''' </summary>
    Public Rap_Terminee As Boolean = False

    ''' <summary>
    ''' Chooses which sections Traiter_Rap builds, so these flags must be set before that call. The
    ''' summary flag also brings in the renewal-rate section (when critical illness is chosen) and
    ''' the head-office section. The summary flag and the alternatives flag each lower the footer
    ''' page count by one.
    ''' </summary>
    Public b_Sec_Couv As Boolean = False
    Public b_Sec_Somaire As Boolean = False
    Public b_Sec_Resume As Boolean = False
    Public b_Sec_DescComplete As Boolean = False
    Public b_Sec_Alter_MG As Boolean = False


    Private m_Titre As String = ""

    ' *************************************************************************
    '           Variables de garanties
    ' *************************************************************************
    Dim sDesc_MG_Frais As String = ""
    Dim sDesc_MG_FraisReduit As String = ""

    ''' <summary>
    ''' Guarantee names filled in the current language by RAP_Init_Gar_Desc, which runs at the top
    ''' of RAP_Sec_Sommaire. RAP_SiegeSocial_dt_Fill reuses them; this works because it is only
    ''' reached from RAP_Sec_Sommaire after that call. The exemption, certificate and inclusion
    ''' texts are assigned later, inside RAP_SOMMAIRE_dt_Fill.
    ''' </summary>
    Dim sDesc_INV_AccNI_B As String = ""
    Dim sDesc_INV_AccNI_Part As String = ""
    Dim sDesc_INV_AccIN_C As String = ""
    Dim sDesc_INV_AccIN_Part As String = ""
    Dim sDesc_INV_Acc60_D As String = ""
    Dim sDesc_INV_MalNI_E As String = ""
    Dim sDesc_INV_MalNI_Part As String = ""
    Dim sDesc_INV_MalI_F As String = ""
    Dim sDesc_INV_MalI_Part As String = ""
    Dim sDesc_HOS_Hosp_Acc As String = ""
    Dim sDesc_HOS_Hosp_AccMal As String = ""
    Dim sDesc_HOS_Remb_Fr_Acc As String = ""
    Dim sDesc_HOS_Remb_Fr_AccMal As String = ""
    Dim sDesc_HOS_Deces_Mutil As String = ""
    Dim sDesc_HOS_Ass_Vie As String = ""
    Dim sDesc_HOS_Fracture As String = ""
    Dim sDesc_HOS_Ret_Prime10 As String = ""
    Dim sDesc_HOS_Ret_Prime65 As String = ""
    Dim sDesc_Exo_Prime As String = ""
    Dim sIncluse As String = ""
    Dim sDesc_Remb_CertMed As String = ""
    Dim sDesc_Frais_Admin As String = ""
    Dim sDesc_Frais_AdminRed As String = ""

    ''' <summary>
    ''' RTF fragments, each ending in \par, so that concatenating them in RAP_Sec_Sommaire puts each
    ''' definition on its own line inside the {\rtf1 ... } group.
    ''' </summary>
    Dim sECG As String = ""
    Dim sRMT As String = ""
    Dim sRMTp As String = ""
    Dim sQF As String = ""
    Dim sRX As String = ""

    ''' <summary>
    ''' Yes/no and sex abbreviations set by RAP_Init_Langue and read by Get_FumeurCd and Get_SexeCd.
    ''' Until RAP_Init_Langue runs they are empty, so those helpers return empty text.
    ''' </summary>
    Dim m_sOui As String = ""
    Dim m_sNon As String = ""
    Dim m_sHomme As String = ""
    Dim m_sFemme As String = ""
    ''' <summary>
    ''' True until the first body section is built. That section takes the top of the page with no
    ''' forced break, and each later section that checks the flag forces a break before itself.
    ''' Traiter_Rap resets it to True on every run.
    ''' </summary>
    Dim m_bPremiereSection As Boolean = True

    ''' <summary>
    ''' Only "F" and "A" are handled; any other g_s_Lang leaves the four strings at their previous
    ''' values. Traiter_Rap calls this before any section so that Get_SexeCd and Get_FumeurCd return
    ''' text in the right language.
    ''' </summary>
    Public Sub RAP_Init_Langue()
        Try
            Select Case g_s_Lang
                Case "F"
                    m_sOui = "Oui"
                    m_sNon = "Non"
                    m_sHomme = "H"
                    m_sFemme = "F"
                Case "A"
                    m_sOui = "Yes"
                    m_sNon = "No"
                    m_sHomme = "M"
                    m_sFemme = "F"
            End Select

        Catch ex As Exception
            MsgBox(cMOD_NAME & vbCrLf & " Sub  Init_Langue()" & vbCrLf &
                   " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, g_TitreMsgBox)
        End Try
    End Sub
    ''' <summary>
    ''' Sets the guarantee names and the RTF definition fragments for the current language. It is
    ''' called only from RAP_Sec_Sommaire, so the summary table, the head-office table and the
    ''' definitions box share the same wording. An unknown language leaves them all empty.
    ''' </summary>
    Public Sub RAP_Init_Gar_Desc()
        Try
            Select Case g_s_Lang
                Case "F"
                    sDesc_INV_AccNI_B = "Invalidité totale - accident (non intégrée)"
                    sDesc_INV_AccNI_Part = "Invalidité partielle - accident (non intégrée)"
                    sDesc_INV_AccIN_C = "Invalidité totale - accident (intégrée)"
                    sDesc_INV_AccIN_Part = "Invalidité partielle - accident (intégrée)"
                    sDesc_INV_Acc60_D = "Invalidité totale - accident 60 ans+ (non intégrée)"
                    sDesc_INV_MalNI_E = "Invalidité totale - maladie (non intégrée)"
                    sDesc_INV_MalNI_Part = "Invalidité partielle - maladie (non intégrée)"
                    sDesc_INV_MalI_F = "Invalidité totale - maladie (intégrée)"
                    sDesc_INV_MalI_Part = "Invalidité partielle - maladie (intégrée)"
                    sDesc_HOS_Hosp_Acc = "Hospitalisation - accident"
                    sDesc_HOS_Hosp_AccMal = "Hospitalisation - accident ou maladie"
                    sDesc_HOS_Remb_Fr_Acc = "Remboursement de frais - accident"
                    sDesc_HOS_Remb_Fr_AccMal = "Remboursement de frais - accident ou maladie"
                    sDesc_HOS_Deces_Mutil = "Décès, mutilation accidentel jusqu'à"
                    sDesc_HOS_Ass_Vie = "Assurance vie"
                    sDesc_HOS_Fracture = "Fracture accidentelle jusqu'à"
                    sECG = "ECG = Électrocardiogramme \par "
                    sRMT = "RMT = Rapport de médecin traitant. \par "
                    ' Appended after sRMT and only when Get_Desc_ExigencesSel sets its b_RMTp
                    ' flag; on its own it is never printed.
                    sRMTp = "*Dans l'absence de médecin traitant, Velretro Assurance se réserve le droit d'exiger un examen médical et un ECG d'effort. \par "
                    sQF = "QF = Questionnaire financier \par "
                    sRX = "R-X = Radiographie pulmonaire.\par **Obligatoire seulement pour les fumeurs et les ex-fumeurs ayant cessé depuis 2 ans ou moins. \par"

                Case "A"
                    sDesc_INV_AccNI_B = "Non-integrated total disability - accident"
                    sDesc_INV_AccNI_Part = "Non-integrated partial disability - accident"
                    sDesc_INV_AccIN_C = "Integrated supplemental total disability - accident"
                    sDesc_INV_AccIN_Part = "Integrated partial disability - accident"
                    sDesc_INV_Acc60_D = "Non-integrated total disability - accident (age 60 and over)"
                    sDesc_INV_MalNI_E = "Non-integrated total disability - sickness"
                    sDesc_INV_MalNI_Part = "Non-integrated partial disability - sickness"
                    sDesc_INV_MalI_F = "Integrated supplemental total disability - sickness"
                    sDesc_INV_MalI_Part = "Integrated partial disability - sickness"
                    sDesc_HOS_Hosp_Acc = "Hospitalization - accident"
                    sDesc_HOS_Hosp_AccMal = "Hospitalization - accident or sickness"
                    sDesc_HOS_Remb_Fr_Acc = "Reimbursement of expenses - accident"
                    sDesc_HOS_Remb_Fr_AccMal = "Reimbursement of expenses - accident or sickness"
                    sDesc_HOS_Deces_Mutil = "Accidental death, dismemberment or total loss of use"
                    sDesc_HOS_Ass_Vie = "Life insurance"
                    sDesc_HOS_Fracture = "Accidental fracture benefit up to"
                    sECG = "ECG = Electrocardiogram \par "
                    ' The English entry uses its own acronym; the definitions box prints whichever
                    ' text the current language sets.
                    sRMT = "APS = Attending physician statement \par "
                    sRMTp = "*In the absence of an attending physician, Velretro Assurance reserves the right to require a medical examination and an exercise ECG. \par "
                    sQF = "FQ = Financial questionnaire \par "
                    sRX = "R-X = Chest x-ray\par ** Mandatory only for smokers and ex-smokers who have been tobacco-free for 2 years or less. \par "
            End Select
        Catch ex As Exception
            MsgBox(cMOD_NAME & vbCrLf & " RAP_Init_Gar_Desc()" & vbCrLf &
                    " Etape =   " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub




    ''' <summary>
    ''' Empties and disposes all five DataTables through CleanDataTables, then calls
    ''' zCollectGarbage; the tables are not recreated here.
    ''' </summary>
    Public Sub FlushData()
        CleanDataTables()
        zCollectGarbage()
    End Sub

    ''' <summary>
    ''' Builds the report and returns True on success, handing the filled report back through
    ''' pPage_C1RAP. The order matters: subreports are hidden and unbound, language strings loaded,
    ''' the chosen sections filled in a fixed order, and only then is the report rendered so the
    ''' page count is known. Any exception shows a message box and returns False. In every case
    ''' Rap_Terminee is set and the field Page_C1RAP is cleared.
    ''' </summary>
    Friend Function Traiter_Rap(ByRef pPage_C1RAP As C1.C1Report.C1Report) As Boolean
        Dim bReturn As Boolean = False
        Dim sFichier As String = GET_PATH_RAP() & "LS_Page.Pdf"

        Dim iSectionCount As Integer = 0

        Try
            ' Reset on each run so the first section built in this call is again the one placed at
            ' the top of the page.
            m_bPremiereSection = True
            Rap_Terminee = False

            ' Must run before any section method. It hides all seven subreports and clears their
            ' data sources, so a section whose flag is off stays hidden even when the template
            ' shows it.
            Call Init_DataSources_SubRap()
            RAP_Init_Langue()

            ' The cover comes first. Because the summary itself adds the renewal-rate and
            ' head-office sections, those pages come before the protection summary and the full
            ' description.
            If b_Sec_Couv = True Then
                Call RAP_Sec_Couv()
            End If

            If b_Sec_Somaire = True Then
                Call RAP_Sec_Sommaire()
            End If

            If b_Sec_Resume = True Then
                Call RAP_Sec_Resume()
            End If

            If b_Sec_DescComplete = True Then
                Call RAP_Sec_DescComplete()
            End If

            If b_Sec_Alter_MG = True Then
                Call RAP_Sec_SoumisAlterMG()
            End If

            ' Rendering produces PageImages, whose count is the raw page total used below.
            Page_C1RAP.Render()

            ' Example: with the summary and alternative sections both on and 8 rendered pages, 8 -
            ' 1 - 1 = 6 goes into txtNbrPages. The footer script from Init_DataSources_SubRap then
            ' blanks the numbering on pages 7 and 8.
            iSectionCount = Page_C1RAP.PageImages.Count

            If b_Sec_Somaire = True Then
                iSectionCount -= 1
            End If
            If b_Sec_Alter_MG = True Then
                iSectionCount -= 1
            End If

            ' Written after Render because the page count only exists once the pages have been
            ' produced.
            Page_C1RAP.Sections.PageFooter.Fields("txtDate").Value = Get_Date_Formatee()
            Page_C1RAP.Sections.PageFooter.Fields("txtNbrPages").Value = iSectionCount.ToString
            Page_C1RAP.Sections.PageFooter.Fields("lblVersion").Value = GetVersion()


            ' The report goes back through the ByRef argument before the Finally block clears
            ' Page_C1RAP, so the caller keeps a reference while this instance drops its own.
            pPage_C1RAP = Page_C1RAP

            bReturn = True
            zCollectGarbage()

        Catch ex As Exception
            MsgBox(cMOD_NAME & vbCrLf & " Sub Traiter_Rap()" & vbCrLf &
                   " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, g_TitreMsgBox)
        Finally
            ' Runs on both success and failure; bReturn is still False if any step above threw.
            Rap_Terminee = True
            Traiter_Rap = bReturn
            Page_C1RAP = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Resets the report. The report header, which holds the cover, is hidden with zero height; the
    ''' main data source and every subreport data source are emptied; and each subreport field is
    ''' hidden. Sections later reveal only what they fill. It also installs the page-footer script
    ''' that compares the running page number with txtNbrPages.
    ''' </summary>
    Sub Init_DataSources_SubRap()
        Try
            With Page_C1RAP
                ' Setting Height to 0 as well as Visible to False keeps a hidden header from
                ' reserving space; RAP_Sec_Couv restores both.
                .Sections.Header.Visible = False
                .Sections.Header.Height = 0
                .DataSource.ConnectionString = ""
                .DataSource.RecordSource = ""
            End With

            With Page_C1RAP.Fields("sub_PageCouverture")
                .Subreport.DataSource.ConnectionString = ""
                .Subreport.DataSource.RecordSource = ""
                .Visible = False
            End With

            With Page_C1RAP.Fields("sub_Sommaire")
                .Subreport.DataSource.ConnectionString = ""
                .Subreport.DataSource.RecordSource = ""
                .Visible = False
            End With

            With Page_C1RAP.Fields("sub_MG_Taux_Renouv")
                .Subreport.DataSource.ConnectionString = ""
                .Subreport.DataSource.RecordSource = ""
                .Visible = False
            End With

            With Page_C1RAP.Fields("sub_Resume_Prot")
                .Subreport.DataSource.ConnectionString = ""
                .Subreport.DataSource.RecordSource = ""
                .Visible = False
            End With

            With Page_C1RAP.Fields("sub_Desc_Complete")
                .Subreport.DataSource.ConnectionString = ""
                .Subreport.DataSource.RecordSource = ""
                .Visible = False
            End With

            With Page_C1RAP.Fields("sub_Soum_Alter")
                .Subreport.DataSource.ConnectionString = ""
                .Subreport.DataSource.RecordSource = ""
                .Visible = False
            End With

            With Page_C1RAP.Fields("sub_Siege_Social")
                .Subreport.DataSource.ConnectionString = ""
                .Subreport.DataSource.RecordSource = ""
                .Visible = False
            End With

            With Page_C1RAP.Sections.PageFooter
                ' C1Report evaluates this script on each page. While Page is at or below
                ' txtNbrPages the fields stay as they are. Past that count, txtPage and
                ' txtNbrPages are set to "" (two Chr 34 characters), so trailing pages left out of
                ' the count show no numbering.
                .OnFormat = "If Page <= txtNbrPages Then" & vbCrLf &
                            " txtNbrPages = txtNbrPages" & vbCrLf &
                            "ELSE" & vbCrLf &
                            " txtPage = " & Convert.ToChar(34) & Convert.ToChar(34) & vbCrLf &
                            " txtNbrPages = " & Convert.ToChar(34) & Convert.ToChar(34) & vbCrLf &
                            "End IF"
            End With


        Catch ex As Exception
            MsgBox(cMOD_NAME & vbCrLf & " Sub Init_DataSources_SubRap" & vbCrLf &
                    " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, g_TitreMsgBox)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the cover by making the report header visible at height 325 and filling the cover
    ''' subreport with the insured's name and address. It leaves m_bPremiereSection alone, so the
    ''' first body section still counts as first.
    ''' </summary>
    Public Sub RAP_Sec_Couv()

        Try

            ' Affichage de la Sec  Couverture
            Page_C1RAP.Sections.Header.Visible = True
            Page_C1RAP.Sections.Header.Height = 325

            ' ForcePageBreak After on the cover makes the next section begin on a new page even
            ' though that section is placed with no break of its own.
            With Page_C1RAP.Fields("sub_PageCouverture")

                .Subreport.DataSource.ConnectionString = ""
                .Subreport.DataSource.RecordSource = ""
                .Visible = True

                ' Ajouter ceci pour forcer une page séparée
                .ForcePageBreak = C1.C1Report.ForcePageBreakEnum.After

                ' Postal codes show hyphens as spaces. Phones go through Format_NoTel, which
                ' returns a single space when fewer than ten characters remain once separators are
                ' stripped.
                With .Subreport
                    .Fields("lbl_AssureNom").Text = Me.Rap_Client.Nom & ", " & Me.Rap_Client.Prenom
                    .Fields("lbl_AssureRue").Text = Me.Rap_Client.Adresse
                    .Fields("lbl_AssureVille").Text = Me.Rap_Client.Ville
                    .Fields("lbl_AssureProv").Text = Me.Rap_Client.Province
                    .Fields("lbl_AssureCP").Text = Me.Rap_Client.CodePostal.Replace("-", " ")
                    .Fields("lbl_AssureNoTel").Text = Format_NoTel(Me.Rap_Client.Telephone)
                End With
            End With


        Catch ex As Exception
            MsgBox(cMOD_NAME & vbCrLf & " Sub RAP_Sec_Couv()" & vbCrLf &
                    " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, g_TitreMsgBox)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the summary subreport: client and representative blocks, insured details, salary and
    ''' tax withholding for some invalidity guarantees, premium totals, the guarantee table, the
    ''' underwriting-requirement text with its RTF definitions, and the barcode images. Afterwards
    ''' it adds the renewal-rate section when a critical-illness guarantee is chosen, and it always
    ''' adds the head-office section.
    ''' </summary>
    Public Sub RAP_Sec_Sommaire()

        Dim bExigenceECG As Boolean = False
        Dim bExigenceRMT As Boolean = False
        Dim bExigenceQF As Boolean = False
        Dim bExigenceRX As Boolean = False
        Dim bExigenceRMTp As Boolean = False

        Dim o_LS_Barcode As LS_Barcode

        Dim sDesc_DateNais As String = ""
        Dim sLbl_PrimeGlobal As String = ""
        Dim sLbl_PrimeGlobal_Sur As String = ""

        Dim sDefinitions As String = ""

        Try

            ' Loads the texts that the summary table, the head-office table and the definitions
            ' box depend on; without it those columns would be empty strings.
            RAP_Init_Gar_Desc()

            Select Case g_s_Lang
                Case "F"
                    sLbl_PrimeGlobal = "Prime totale : "
                    sLbl_PrimeGlobal_Sur = "Prime totale (avec surprime) : "
                Case "A"
                    sLbl_PrimeGlobal = "Total premium: "
                    sLbl_PrimeGlobal_Sur = "Total premium (including extra premium):"
            End Select

            ' Clearing the connection and record source before making the field visible keeps the
            ' subreport from querying a database; its data comes only from the Recordset bound at
            ' the end.
            With Page_C1RAP.Fields("sub_Sommaire")

                .Subreport.DataSource.ConnectionString = ""
                .Subreport.DataSource.RecordSource = ""
                .Visible = True

                ' Unlike the other sections, nothing is set when the summary is not first, so the
                ' subreport keeps whatever ForcePageBreak the template gives it.
                If m_bPremiereSection = True Then
                    m_bPremiereSection = False

                    ' Affichage garde section sur la première page
                    .ForcePageBreak = C1.C1Report.ForcePageBreakEnum.None


                    ' Déplacer la section vers le haut
                    .Top = 0 ' Position en haut de la page (note: en TWIPs)

                End If

                With .Subreport
                    .Fields("lblClientNom").Text = Me.Rap_Client.Nom & ", " & Me.Rap_Client.Prenom

                    .Fields("lblClientAdresse1").Text = Me.Rap_Client.Adresse
                    .Fields("lblClientVille").Text = Me.Rap_Client.Ville
                    .Fields("lblClientProv").Text = Me.Rap_Client.Province
                    .Fields("lblClientCodePost").Text = Me.Rap_Client.CodePostal.Replace("-", " ")
                    .Fields("lblClientTel").Text = Format_NoTel(Me.Rap_Client.Telephone)

                    ' The representative's phone comes from Tel, while the client's comes from
                    ' Telephone.
                    .Fields("lblRepNom").Text = Me.Rap_Rep.Nom & ", " & Me.Rap_Rep.Prenom
                    .Fields("lblRepAdresse1").Text = Me.Rap_Rep.Adresse
                    .Fields("lblRepVille").Text = Me.Rap_Rep.Ville
                    .Fields("lblRepProv").Text = Me.Rap_Rep.Province
                    .Fields("lblRepCodePost").Text = Me.Rap_Rep.CodePostal.Replace("-", " ")
                    .Fields("lblRepTel").Text = Format_NoTel(Me.Rap_Rep.Tel)

                    ' The insured-details block reuses the label text just filled, so both copies
                    ' of the name always agree.
                    .Fields("lblClientNom2").Text = .Fields("lblClientNom").Text
                    .Fields("lblClientSexe").Text = Get_SexeCd(Me.Rap_Client.Sexe)


                    Select Case g_s_Lang
                        Case "F"
                            ' French puts the day first and English the month first; any other
                            ' language leaves the field empty.
                            sDesc_DateNais = Format(Me.Rap_Client.DtNais, "dd/MM/yyyy")
                        Case "A"
                            sDesc_DateNais = Format(Me.Rap_Client.DtNais, "MM/dd/yyyy")
                    End Select
                    .Fields("lblClientNais").Text = sDesc_DateNais
                    .Fields("lblClientAge").Text = Me.Rap_Client.Age_PPA.ToString()
                    .Fields("lblClientFumeur").Text = Get_FumeurCd(Me.Rap_Client.Fumeur)

                    ' Under 18, the smoker caption and value are hidden even though the value has
                    ' already been written.
                    If Me.Rap_Client.Age_PPA < 18 Then
                        .Fields("lblFumeur").Visible = False
                        .Fields("lblClientFumeur").Visible = False
                    End If

                    ' All holder fields are hidden first. Only the caption and the name come back
                    ' when a holder name exists, so the holder's sex, smoker status, birth date
                    ' and age are never shown by this code.
                    .Fields("lblTitulaire").Visible = False
                    .Fields("lblTitulaireNom").Visible = False
                    .Fields("lblTitulaireSexe").Visible = False
                    .Fields("lblTitulaireFumeur").Visible = False
                    .Fields("lblTitulaireNais").Visible = False
                    .Fields("lblTitulaireAge").Visible = False

                    ' Because of Trim, a name made only of spaces counts as absent.
                    If Me.Page_Info.Cli_Titulaire.Trim.Length > 0 Then
                        .Fields("lblTitulaire").Visible = True
                        .Fields("lblTitulaireNom").Visible = True
                        .Fields("lblTitulaireNom").Text = Me.Page_Info.Cli_Titulaire.Trim
                    End If


                    ' Salary and tax withholding apply only when invalidity guarantee B or D is
                    ' on; otherwise the captions and values are hidden rather than blanked.
                    If Me.Page_Info.INV_B__GAR_Acc_N_Integ_ON = True Or Me.Page_Info.INV_D__GAR_Acc_60_P_ON = True Then
                        .Fields("lblSalaireAnn").Text = FORMATER_Dollar_PasCenne(Me.Page_Info.INV_SalaireMt)
                        ' The yes/no text comes from m_sOui and m_sNon, which RAP_Init_Langue set
                        ' for the current language.
                        If Me.Page_Info.INV_Emploi_Impot_Src = True Then
                            .Fields("lblRetenueImp").Text = m_sOui
                        Else
                            .Fields("lblRetenueImp").Text = m_sNon
                        End If
                    Else
                        .Fields("lblSalAnn").Visible = False
                        .Fields("lblSalaireAnn").Visible = False
                        .Fields("lblRetImp").Visible = False
                        .Fields("lblRetenueImp").Visible = False
                    End If

                    ' The caption switches to the surcharge wording when Verif_Surprime finds a
                    ' nonzero surcharge on any chosen guarantee group. The amounts are the same
                    ' Page_Calc totals in both cases.
                    If Verif_Surprime() = True Then
                        .Fields("lblPrimeTotal").Text = sLbl_PrimeGlobal_Sur
                    Else
                        .Fields("lblPrimeTotal").Text = sLbl_PrimeGlobal
                    End If

                    ' Totals come from Page_Calc, not from Page_Info.
                    .Fields("lblPrimeMensTot").Text = FORMATER_Dollar_AvecCenne(Page_Calc.Tot_Primes_Ms)
                    .Fields("lblPrimeAnnTotal").Text = FORMATER_Dollar_AvecCenne(Page_Calc.Tot_Primes_An)

                    ' Init comes before Fill: Init clears rows and schema and redefines the
                    ' columns, and Fill then appends rows in display order.
                    Call RAP_SOMMAIRE_dt_Init()
                    Call RAP_SOMMAIRE_dt_Fill()

                    'verif exigences
                    Dim sDesc_Exigence As String = Get_Desc_ExigencesSel(bExigenceECG,
                                                bExigenceRMT, bExigenceQF, bExigenceRX, bExigenceRMTp)
                    ' Get_Desc_ExigencesSel also sets the five ByRef flags used below. It returns
                    ' " " when no single requirement row matches, so the caption is then followed
                    ' by a blank.
                    .Fields("txtExigenceTexte").Text = If(g_s_Lang = "A", "Underwriting requirements : ", "Exigences de sélection : ") & sDesc_Exigence


                    'ICI Ajout Info définition des acrynymes

                    sDefinitions = "{\rtf1\par "

                    ' This code only ever turns lblDef on. With no flag set, its visibility comes
                    ' from the template and it receives the empty RTF "{\rtf1\par  \par}".
                    If bExigenceECG = True Then
                        .Fields("lblDef").Visible = True
                        sDefinitions = sDefinitions & sECG
                    End If
                    If bExigenceRMT = True Then
                        .Fields("lblDef").Visible = True
                        sDefinitions = sDefinitions & sRMT
                        ' The note about an absent attending physician is nested under RMT, so
                        ' b_RMTp alone adds nothing.
                        If bExigenceRMTp = True Then
                            sDefinitions = sDefinitions & sRMTp
                        End If
                    End If
                    If bExigenceQF = True Then
                        .Fields("lblDef").Visible = True
                        sDefinitions = sDefinitions & sQF
                    End If
                    If bExigenceRX = True Then
                        .Fields("lblDef").Visible = True
                        sDefinitions = sDefinitions & sRX
                    End If

                    ' The closing brace ends the RTF group opened by "{\rtf1"; each fragment added
                    ' above carries its own \par line break.
                    .Fields("lblDef").Text = sDefinitions & " \par}"


                    'Code barre vendeur produit document 
                    o_LS_Barcode = New LS_Barcode()
                    ' The Using block disposes the barcode object once its five images have been
                    ' copied into the picture fields.
                    Using o_LS_Barcode
                        o_LS_Barcode.Client = Me.Rap_Client
                        o_LS_Barcode.Representant = Me.Rap_Rep
                        ' Tot_Primes_An is copied into Page_Info before Page_Info is handed to the
                        ' barcode object, so the encoded data sees the calculated annual total.
                        Me.Page_Info.Tot_Primes_An = Page_Calc.Tot_Primes_An
                        o_LS_Barcode.Page = Me.Page_Info
                        o_LS_Barcode.EncodeBarcode(sPROD_ID, sENCODING_VERSION)

                        .Fields("rectCodeDoc").Picture = o_LS_Barcode.mimgBarcodeVDoc
                        .Fields("rectProd1").Picture = o_LS_Barcode.mimgBarcodeProd1
                        .Fields("rectProd2").Picture = o_LS_Barcode.mimgBarcodeProd2
                        .Fields("rectProd3").Picture = o_LS_Barcode.mimgBarcodeProd3
                        .Fields("rectProd4").Picture = o_LS_Barcode.mimgBarcodeProd4
                    End Using


                End With

                ' Binds the filled table as the subreport recordset; rows appear in the order
                ' RAP_SOMMAIRE_dt_Fill added them.
                .Subreport.DataSource.Recordset = m_dt_PAGE_Sommaire

            End With

            With Me.Page_Info
                ' Renewal rates exist only for critical-illness guarantees, so that section is
                ' skipped when none of the six MG flags is on. The head-office section is always
                ' built with the summary.
                If .MG_1__GAR_MG_Reg = True Or
                            .MG_1__GAR_MG_VIE = True Or
                            .MG_1__GAR_MG_RPD = True Or
                            .MG_2__GAR_MG_Reg = True Or
                            .MG_2__GAR_MG_VIE = True Or
                            .MG_2__GAR_MG_RPD = True Then
                    Call RAP_Sec_TauxRenouv()
                End If
                Call RAP_Sec_SiegeSocial()

            End With


        Catch ex As Exception
            MsgBox(cMOD_NAME & vbCrLf & " Sub RAP_Sec_Sommaire()" & vbCrLf &
                   " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, g_TitreMsgBox)
        End Try
    End Sub
    ''' <summary>
    ''' Resets the summary table: Clear removes the rows, Columns.Clear removes the schema, and
    ''' seven columns are defined. Sequence is Integer, so the string codes passed through
    ''' RAP_SOMMAIRE_dt_AddRec are converted when each row is added; the other columns hold display
    ''' strings.
    ''' </summary>
    Public Sub RAP_SOMMAIRE_dt_Init()
        Dim sSource As String = "m_dt_PAGE_Sommaire"

        Try
            With m_dt_PAGE_Sommaire

                .Clear()
                .Columns.Clear()

                .Columns.Add("Sequence", GetType(Integer))
                .Columns.Add("Garantie", GetType(String))
                .Columns.Add("Carence", GetType(String))
                .Columns.Add("Duree", GetType(String))
                .Columns.Add("Protection", GetType(String))
                .Columns.Add("PrimeMensuelle", GetType(String))
                .Columns.Add("PrimeAnnuelle", GetType(String))

            End With


        Catch ex As Exception
            MsgBox(cMOD_NAME & vbCrLf &
                "Sub RAP_SOMMAIRE_dt_Init" & vbCrLf &
                " Etape = " & sSource & vbCrLf &
                ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Appends one row per chosen guarantee in a fixed order: six critical-illness rows, total and
    ''' partial invalidity, hospital and reimbursement guarantees, premium refund, premium waiver,
    ''' the medical-certificate row and the administrative-fee row. The last two are added
    ''' unconditionally, so the table always has at least two rows. Columns that do not apply to a
    ''' guarantee are passed as a single space.
    ''' </summary>
    Public Sub RAP_SOMMAIRE_dt_Fill()
        Dim Nb_Garanties As Integer = 0
        Dim bMalGrave As Boolean = False
        Dim bInvalidite As Boolean = False
        Dim sGarantie As String = " "
        Dim sNoRec As String = " "
        Dim sCarence As String = " "
        Dim sDuree As String = " "
        Dim sProtection As String = " "
        Dim sPrimeMensuelle As String = " "
        Dim sPrimeAnnuelle As String = " "
        Dim sMontantMG1 As String = " "
        Dim sMontantMG2 As String = " "
        Dim sRDP As String = " "
        Dim sFraisAdmin As String = " "
        Try

            'MALADIES GRAVES
            With Page_Info

                ' An amount of zero or less leaves the column as a single space. The first amount
                ' feeds the three MG_1 rows and the second feeds the three MG_2 rows.
                If .MG_Montant_1 > 0 Then
                    sMontantMG1 = FORMATER_Dollar_PasCenne(.MG_Montant_1)
                End If

                If .MG_Montant_2 > 0 Then
                    sMontantMG2 = FORMATER_Dollar_PasCenne(.MG_Montant_2)
                End If

                If .MG_1__GAR_MG_Reg = True Then
                    bMalGrave = True
                    ' Get_MG_Desc joins the illness-count code, the variant and the term; for
                    ' example "04M", "REG", "T10" in French gives "4 maladies graves T10".
                    sGarantie = Get_MG_Desc(.MG_Cd_NbMaladie, "REG", .MG_1_T10_20_MG_Reg)
                    sPrimeMensuelle = FORMATER_Dollar_AvecCenne(.MG_1_Prime_Ms_MG_Reg)
                    sPrimeAnnuelle = FORMATER_Dollar_AvecCenne(.MG_1_Prime_An_MG_Reg)
                    RAP_SOMMAIRE_dt_AddRec("10", sGarantie, " ", " ", sMontantMG1, sPrimeMensuelle, sPrimeAnnuelle)
                    Nb_Garanties = Nb_Garanties + 1
                End If

                If .MG_1__GAR_MG_VIE = True Then
                    bMalGrave = True
                    sGarantie = Get_MG_Desc(.MG_Cd_NbMaladie, "VIE", .MG_1_T10_20_MG_VIE)
                    sPrimeMensuelle = FORMATER_Dollar_AvecCenne(.MG_1_Prime_Ms_MG_VIE)
                    sPrimeAnnuelle = FORMATER_Dollar_AvecCenne(.MG_1_Prime_An_MG_VIE)
                    RAP_SOMMAIRE_dt_AddRec("11", sGarantie, " ", " ", sMontantMG1, sPrimeMensuelle, sPrimeAnnuelle)
                    Nb_Garanties = Nb_Garanties + 1
                End If

                If .MG_1__GAR_MG_RPD = True Then
                    bMalGrave = True
                    sGarantie = Get_MG_Desc(.MG_Cd_NbMaladie, "RPD", .MG_1_T10_20_MG_RPD)
                    sPrimeMensuelle = FORMATER_Dollar_AvecCenne(.MG_1_Prime_Ms_MG_RPD)
                    sPrimeAnnuelle = FORMATER_Dollar_AvecCenne(.MG_1_Prime_An_MG_RPD)
                    RAP_SOMMAIRE_dt_AddRec("12", sGarantie, " ", " ", sMontantMG1, sPrimeMensuelle, sPrimeAnnuelle)
                    Nb_Garanties = Nb_Garanties + 1
                End If

                If .MG_2__GAR_MG_Reg = True Then
                    bMalGrave = True
                    sGarantie = Get_MG_Desc(.MG_Cd_NbMaladie, "REG", .MG_2_T10_20_MG_Reg)
                    sPrimeMensuelle = FORMATER_Dollar_AvecCenne(.MG_2_Prime_Ms_MG_Reg)
                    sPrimeAnnuelle = FORMATER_Dollar_AvecCenne(.MG_2_Prime_An_MG_Reg)
                    RAP_SOMMAIRE_dt_AddRec("13", sGarantie, " ", " ", sMontantMG2, sPrimeMensuelle, sPrimeAnnuelle)
                    Nb_Garanties = Nb_Garanties + 1
                End If

                If .MG_2__GAR_MG_VIE = True Then
                    bMalGrave = True
                    sGarantie = Get_MG_Desc(.MG_Cd_NbMaladie, "VIE", .MG_2_T10_20_MG_VIE)
                    sPrimeMensuelle = FORMATER_Dollar_AvecCenne(.MG_2_Prime_Ms_MG_VIE)
                    sPrimeAnnuelle = FORMATER_Dollar_AvecCenne(.MG_2_Prime_An_MG_VIE)
                    RAP_SOMMAIRE_dt_AddRec("14", sGarantie, " ", " ", sMontantMG2, sPrimeMensuelle, sPrimeAnnuelle)
                    Nb_Garanties = Nb_Garanties + 1
                End If

                If .MG_2__GAR_MG_RPD = True Then
                    bMalGrave = True
                    sGarantie = Get_MG_Desc(.MG_Cd_NbMaladie, "RPD", .MG_2_T10_20_MG_RPD)
                    sPrimeMensuelle = FORMATER_Dollar_AvecCenne(.MG_2_Prime_Ms_MG_RPD)
                    sPrimeAnnuelle = FORMATER_Dollar_AvecCenne(.MG_2_Prime_An_MG_RPD)
                    RAP_SOMMAIRE_dt_AddRec("15", sGarantie, " ", " ", sMontantMG2, sPrimeMensuelle, sPrimeAnnuelle)
                    Nb_Garanties = Nb_Garanties + 1
                End If

                'INVALIDITÉ TOTALE
                If .INV_B__GAR_Acc_N_Integ_ON = True Then
                    ' Records that at least one total-invalidity guarantee was listed; further
                    ' down this adds an included premium-waiver row.
                    bInvalidite = True
                    sNoRec = "20"
                    ' The waiting period is shown as the raw number. The duration code goes
                    ' through Get_INV_DescDuree, which returns empty text for codes other than 6,
                    ' 12, 24, 60 and 650.
                    sCarence = .INV_B_Carence_Acc_N_Integ.ToString
                    sDuree = Get_INV_DescDuree(.INV_B_Duree_Acc_N_Integ)
                    sProtection = Get_INV_DescProt(.INV_B_MtInval_Acc_N_Integ)
                    sPrimeMensuelle = FORMATER_Dollar_AvecCenne(.INV_B_Prime_Ms_Acc_N_Integ)
                    sPrimeAnnuelle = FORMATER_Dollar_AvecCenne(.INV_B_Prime_An_Acc_N_Integ)
                    RAP_SOMMAIRE_dt_AddRec(sNoRec, sDesc_INV_AccNI_B, sCarence, sDuree, sProtection, sPrimeMensuelle, sPrimeAnnuelle)
                    Nb_Garanties = Nb_Garanties + 1

                    ' The partial row appears only when the partial option is on and this
                    ' guarantee's partial annual premium is positive. Its benefit is half the
                    ' total: 3000 a month gives 1500, formatted by FORMATER_Dollar_PasCenne with "
                    ' / mois" added. The waiting period is fixed at "30", and duration code 6
                    ' becomes "6 mois" or "6 months".
                    If .INV_Inv_Part_GAR_ON And .INV_Inv_Part_B_Prime_An > 0 Then
                        sProtection = Get_INV_DescProt(.INV_B_MtInval_Acc_N_Integ / 2)
                        sNoRec = "21"
                        sCarence = "30"
                        sDuree = Get_INV_DescDuree(6)
                        sPrimeMensuelle = FORMATER_Dollar_AvecCenne(.INV_Inv_Part_B_Prime_Ms)
                        sPrimeAnnuelle = FORMATER_Dollar_AvecCenne(.INV_Inv_Part_B_Prime_An)
                        RAP_SOMMAIRE_dt_AddRec(sNoRec, sDesc_INV_AccNI_Part, sCarence, sDuree, sProtection, sPrimeMensuelle, sPrimeAnnuelle)
                        Nb_Garanties = Nb_Garanties + 1
                    End If

                End If

                If .INV_C__GAR_Acc_O_Integ_ON = True Then
                    bInvalidite = True
                    sNoRec = "22"
                    sCarence = .INV_C_Carence_Acc_O_Integ.ToString
                    sDuree = Get_INV_DescDuree(.INV_C_Duree_Acc_O_Integ)
                    sProtection = Get_INV_DescProt(.INV_C_MtInval_Acc_O_Integ)
                    sPrimeMensuelle = FORMATER_Dollar_AvecCenne(.INV_C_Prime_Ms_Acc_O_Integ)
                    sPrimeAnnuelle = FORMATER_Dollar_AvecCenne(.INV_C_Prime_An_Acc_O_Integ)
                    RAP_SOMMAIRE_dt_AddRec(sNoRec, sDesc_INV_AccIN_C, sCarence, sDuree, sProtection, sPrimeMensuelle, sPrimeAnnuelle)
                    Nb_Garanties = Nb_Garanties + 1

                    If .INV_Inv_Part_GAR_ON And .INV_Inv_Part_C_Prime_An > 0 Then
                        sProtection = Get_INV_DescProt(.INV_C_MtInval_Acc_O_Integ / 2)
                        sNoRec = "23"
                        sCarence = "30"
                        sDuree = Get_INV_DescDuree(6)
                        sPrimeMensuelle = FORMATER_Dollar_AvecCenne(.INV_Inv_Part_C_Prime_Ms)
                        sPrimeAnnuelle = FORMATER_Dollar_AvecCenne(.INV_Inv_Part_C_Prime_An)
                        RAP_SOMMAIRE_dt_AddRec(sNoRec, sDesc_INV_AccIN_Part, sCarence, sDuree, sProtection, sPrimeMensuelle, sPrimeAnnuelle)
                        Nb_Garanties = Nb_Garanties + 1
                    End If

                End If

                ' Guarantee D has no partial-invalidity row.
                If .INV_D__GAR_Acc_60_P_ON = True Then
                    bInvalidite = True
                    sNoRec = "24"
                    sCarence = .INV_D_Carence_Acc_60_P.ToString
                    sDuree = Get_INV_DescDuree(.INV_D_Duree_Acc_60_P)
                    sProtection = Get_INV_DescProt(.INV_D_MtInval_Acc_60_P)
                    sPrimeMensuelle = FORMATER_Dollar_AvecCenne(.INV_D_Prime_Ms_Acc_60_P)
                    sPrimeAnnuelle = FORMATER_Dollar_AvecCenne(.INV_D_Prime_An_Acc_60_P)
                    RAP_SOMMAIRE_dt_AddRec(sNoRec, sDesc_INV_Acc60_D, sCarence, sDuree, sProtection, sPrimeMensuelle, sPrimeAnnuelle)
                    Nb_Garanties = Nb_Garanties + 1
                End If

                If .INV_E__GAR_Mal_N_Integ_ON = True Then
                    bInvalidite = True
                    sNoRec = "25"
                    sCarence = .INV_E_Carence_Mal_N_Integ.ToString
                    sDuree = Get_INV_DescDuree(.INV_E_Duree_Mal_N_Integ)
                    sProtection = Get_INV_DescProt(.INV_E_MtInval_Mal_N_Integ)
                    sPrimeMensuelle = FORMATER_Dollar_AvecCenne(.INV_E_Prime_Ms_Mal_N_Integ)
                    sPrimeAnnuelle = FORMATER_Dollar_AvecCenne(.INV_E_Prime_An_Mal_N_Integ)
                    RAP_SOMMAIRE_dt_AddRec(sNoRec, sDesc_INV_MalNI_E, sCarence, sDuree, sProtection, sPrimeMensuelle, sPrimeAnnuelle)
                    Nb_Garanties = Nb_Garanties + 1

                    If .INV_Inv_Part_GAR_ON And .INV_Inv_Part_E_Prime_An > 0 Then
                        sProtection = Get_INV_DescProt(.INV_E_MtInval_Mal_N_Integ / 2)
                        sNoRec = "26"
                        sCarence = "30"
                        sDuree = Get_INV_DescDuree(6)
                        sPrimeMensuelle = FORMATER_Dollar_AvecCenne(.INV_Inv_Part_E_Prime_Ms)
                        sPrimeAnnuelle = FORMATER_Dollar_AvecCenne(.INV_Inv_Part_E_Prime_An)
                        RAP_SOMMAIRE_dt_AddRec(sNoRec, sDesc_INV_MalNI_Part, sCarence, sDuree, sProtection, sPrimeMensuelle, sPrimeAnnuelle)
                        Nb_Garanties = Nb_Garanties + 1
                    End If

                End If

                If .INV_F__GAR_Mal_O_Integ_ON = True Then
                    bInvalidite = True
                    sNoRec = "27"
                    sCarence = .INV_F_Carence_Mal_O_Integ.ToString
                    sDuree = Get_INV_DescDuree(.INV_F_Duree_Mal_O_Integ)
                    sProtection = Get_INV_DescProt(.INV_F_MtInval_Mal_O_Integ)
                    sPrimeMensuelle = FORMATER_Dollar_AvecCenne(.INV_F_Prime_Ms_Mal_O_Integ)
                    sPrimeAnnuelle = FORMATER_Dollar_AvecCenne(.INV_F_Prime_An_Mal_O_Integ)
                    RAP_SOMMAIRE_dt_AddRec(sNoRec, sDesc_INV_MalI_F, sCarence, sDuree, sProtection, sPrimeMensuelle, sPrimeAnnuelle)
                    Nb_Garanties = Nb_Garanties + 1

                    If .INV_Inv_Part_GAR_ON And .INV_Inv_Part_F_Prime_An > 0 Then
                        sProtection = Get_INV_DescProt(.INV_F_MtInval_Mal_O_Integ / 2)
                        sNoRec = "28"
                        sCarence = "30"
                        sDuree = Get_INV_DescDuree(6)
                        sPrimeMensuelle = FORMATER_Dollar_AvecCenne(.INV_Inv_Part_F_Prime_Ms)
                        sPrimeAnnuelle = FORMATER_Dollar_AvecCenne(.INV_Inv_Part_F_Prime_An)
                        RAP_SOMMAIRE_dt_AddRec(sNoRec, sDesc_INV_MalI_Part, sCarence, sDuree, sProtection, sPrimeMensuelle, sPrimeAnnuelle)
                        Nb_Garanties = Nb_Garanties + 1
                    End If

                End If

                'REMBOURSEMENTS DE FRAIS HOSPITALIER
                If .HOS_I__GAR_Hosp_Acc = True Then
                    sNoRec = "30"
                    sCarence = " "
                    sDuree = " "
                    ' The daily indemnity is formatted first, and Get_HOSP_DescDuree then appends
                    ' " / jour " or " / day ".
                    sProtection = FORMATER_Dollar_PasCenne(.HOS_I_Hosp_Indem_Jour)
                    'Changment pour l'ajour de LOA
                    sProtection = Get_HOSP_DescDuree(sProtection)
                    sPrimeMensuelle = FORMATER_Dollar_AvecCenne(.HOS_I_Prime_Ms_Hosp_Acc)
                    sPrimeAnnuelle = FORMATER_Dollar_AvecCenne(.HOS_I_Prime_An_Hosp_Acc)
                    RAP_SOMMAIRE_dt_AddRec(sNoRec, sDesc_HOS_Hosp_Acc, sCarence, sDuree, sProtection, sPrimeMensuelle, sPrimeAnnuelle)
                    Nb_Garanties = Nb_Garanties + 1
                End If

                If .HOS_J__GAR_Hosp_Acc_Mal = True Then
                    sNoRec = "31"
                    sCarence = " "
                    sDuree = " "
                    sProtection = FORMATER_Dollar_PasCenne(.HOS_J_Hosp_Indem_Jour)
                    'Changment pour l'ajour de LOA
                    sProtection = Get_HOSP_DescDuree(sProtection)

                    sPrimeMensuelle = FORMATER_Dollar_AvecCenne(.HOS_J_Prime_Ms_Hosp_Acc_M)
                    sPrimeAnnuelle = FORMATER_Dollar_AvecCenne(.HOS_J_Prime_An_Hosp_Acc_M)
                    RAP_SOMMAIRE_dt_AddRec(sNoRec, sDesc_HOS_Hosp_AccMal, sCarence, sDuree, sProtection, sPrimeMensuelle, sPrimeAnnuelle)
                    Nb_Garanties = Nb_Garanties + 1
                End If

                If .HOS_G__GAR_RembF_Acc = True Then
                    sNoRec = "32"
                    sCarence = " "
                    sDuree = " "
                    ' Protection here is a coverage-type letter translated by Get_HOS_DescIdem; an
                    ' unmapped letter gives an empty column.
                    sProtection = Get_HOS_DescIdem(.HOS_G_RembF_Protect)
                    sPrimeMensuelle = FORMATER_Dollar_AvecCenne(.HOS_G_Prime_Ms_RembF_Acc)
                    sPrimeAnnuelle = FORMATER_Dollar_AvecCenne(.HOS_G_Prime_An_RembF_Acc)
                    RAP_SOMMAIRE_dt_AddRec(sNoRec, sDesc_HOS_Remb_Fr_Acc, sCarence, sDuree, sProtection, sPrimeMensuelle, sPrimeAnnuelle)
                    Nb_Garanties = Nb_Garanties + 1
                End If

                If .HOS_H__GAR_RembF_Acc_Mal = True Then
                    sNoRec = "33"
                    sCarence = " "
                    sDuree = " "
                    sProtection = Get_HOS_DescIdem(.HOS_H_RembF_Protect)
                    sPrimeMensuelle = FORMATER_Dollar_AvecCenne(.HOS_H_Prime_Ms_RembF_Acc_M)
                    sPrimeAnnuelle = FORMATER_Dollar_AvecCenne(.HOS_H_Prime_An_RembF_Acc_M)
                    RAP_SOMMAIRE_dt_AddRec(sNoRec, sDesc_HOS_Remb_Fr_AccMal, sCarence, sDuree, sProtection, sPrimeMensuelle, sPrimeAnnuelle)
                    Nb_Garanties = Nb_Garanties + 1
                End If

                If .HOS_K__GAR_Deces_Mutil = True Then
                    sNoRec = "34"
                    sCarence = " "
                    sDuree = " "
                    ' Death and dismemberment show the two indemnities separated by " / ".
                    sProtection = FORMATER_Dollar_PasCenne(.HOS_K_Deces_Indem) & " / " & FORMATER_Dollar_PasCenne(.HOS_K_Mutil_Indem)
                    sPrimeMensuelle = FORMATER_Dollar_AvecCenne(.HOS_K_Prime_Ms_Deces_Mutil)
                    sPrimeAnnuelle = FORMATER_Dollar_AvecCenne(.HOS_K_Prime_An_Deces_Mutil)
                    RAP_SOMMAIRE_dt_AddRec(sNoRec, sDesc_HOS_Deces_Mutil, sCarence, sDuree, sProtection, sPrimeMensuelle, sPrimeAnnuelle)
                    Nb_Garanties = Nb_Garanties + 1
                End If

                If .HOS_L__GAR_Ass_Vie = True Then
                    sNoRec = "35"
                    sCarence = " "
                    sDuree = " "
                    sProtection = FORMATER_Dollar_PasCenne(.HOS_L_Ass_Vie_Indem)
                    sPrimeMensuelle = FORMATER_Dollar_AvecCenne(.HOS_L_Prime_Ms_Ass_Vie)
                    sPrimeAnnuelle = FORMATER_Dollar_AvecCenne(.HOS_L_Prime_An_Ass_Vie)
                    RAP_SOMMAIRE_dt_AddRec(sNoRec, sDesc_HOS_Ass_Vie, sCarence, sDuree, sProtection, sPrimeMensuelle, sPrimeAnnuelle)
                    Nb_Garanties = Nb_Garanties + 1
                End If

                If .HOS_M__GAR_Fracture = True Then
                    sNoRec = "36"
                    sCarence = " "
                    sDuree = " "
                    ' Both fracture values go through Get_HOS_DescIdem, so S and D produce the two
                    ' amount texts and a family-type letter produces its name.
                    sProtection = Get_HOS_DescIdem(.HOS_M_Fracture_CdIndem) & " / " & Get_HOS_DescIdem(.HOS_M_Fracture_Protect)
                    sPrimeMensuelle = FORMATER_Dollar_AvecCenne(.HOS_M_Prime_Ms_Fracture)
                    sPrimeAnnuelle = FORMATER_Dollar_AvecCenne(.HOS_M_Prime_An_Fracture)
                    RAP_SOMMAIRE_dt_AddRec(sNoRec, sDesc_HOS_Fracture, sCarence, sDuree, sProtection, sPrimeMensuelle, sPrimeAnnuelle)
                    Nb_Garanties = Nb_Garanties + 1
                End If


                'REMBOURSEMENT DES PRIMES
                Select Case g_s_Lang
                    ' If the option is neither "au_10A" nor "a_65A", sRDP keeps its initial single
                    ' space and the refund row shows a blank description.
                    Case "F"
                        If .AUT_N_Ret_Prime_Option = "au_10A" Then
                            sRDP = "Remboursement de primes aux 15 ans"
                        End If
                        If .AUT_N_Ret_Prime_Option = "a_65A" Then
                            sRDP = "Remboursement de primes à 65 ans"
                        End If
                    Case "A"
                        If .AUT_N_Ret_Prime_Option = "au_10A" Then
                            sRDP = "15-Year premium refund"
                        End If
                        If .AUT_N_Ret_Prime_Option = "a_65A" Then
                            sRDP = "Premium refund at age 65"
                        End If
                End Select

                If .AUT_N__GAR_Ret_Prime = True Then
                    sNoRec = "37"
                    sPrimeMensuelle = FORMATER_Dollar_AvecCenne(.AUT_N_Prime_Ms_Ret_Prime)
                    sPrimeAnnuelle = FORMATER_Dollar_AvecCenne(.AUT_N_Prime_An_Ret_Prime)
                    RAP_SOMMAIRE_dt_AddRec(sNoRec, sRDP, " ", " ", " ", sPrimeMensuelle, sPrimeAnnuelle)
                    Nb_Garanties = Nb_Garanties + 1
                End If

                'EXONERATION DES PRIMES
                Select Case g_s_Lang
                    Case "F"
                        sDesc_Exo_Prime = "Exonération des primes "
                        sIncluse = "Incluse"
                    Case "A"
                        sDesc_Exo_Prime = "Premium waiver "
                        sIncluse = "Included"
                End Select

                ' An included waiver row, with "Incluse" or "Included" in both premium columns, is
                ' added whenever a total-invalidity guarantee was listed. It shares sequence 38
                ' with the paid waiver row below, and both appear when both conditions hold.
                If bInvalidite = True Then
                    sNoRec = "38"
                    RAP_SOMMAIRE_dt_AddRec(sNoRec, sDesc_Exo_Prime, " ", " ", " ", sIncluse, sIncluse)
                    Nb_Garanties = Nb_Garanties + 1
                End If

                If .AUT_A__GAR_Exo_Prime = True Then
                    sNoRec = "38"
                    sPrimeMensuelle = FORMATER_Dollar_AvecCenne(.AUT_A_Prime_Ms_Exo_Prime)
                    sPrimeAnnuelle = FORMATER_Dollar_AvecCenne(.AUT_A_Prime_An_Exo_Prime)
                    RAP_SOMMAIRE_dt_AddRec(sNoRec, sDesc_Exo_Prime, " ", " ", " ", sPrimeMensuelle, sPrimeAnnuelle)
                    Nb_Garanties = Nb_Garanties + 1
                End If

                'REMBOURSEMENT DES CERT MEDICAL
                Select Case g_s_Lang
                    Case "F"
                        sDesc_Remb_CertMed = "Remboursement du certificat médical "
                        sIncluse = "Incluse"
                    Case "A"
                        sDesc_Remb_CertMed = "Medical certificate "
                        sIncluse = "Included"
                End Select
                ' Added unconditionally.
                sNoRec = "80"
                RAP_SOMMAIRE_dt_AddRec(sNoRec, sDesc_Remb_CertMed, " ", " ", " ", sIncluse, sIncluse)
                Nb_Garanties = Nb_Garanties + 1

                'FRAIS ADMINISTRATIFS
                Select Case g_s_Lang
                    Case "F"
                        ' Only the wording changes with the reduced-fee flag; the amounts always
                        ' come from Page_Calc.
                        If .MG__GAR_FraisPol_Reduit = True Then
                            sFraisAdmin = "Frais administratifs réduits"
                        Else
                            sFraisAdmin = "Frais administratifs"
                        End If
                    Case "A"
                        If .MG__GAR_FraisPol_Reduit = True Then
                            sFraisAdmin = "Reduced administrative fees"
                        Else
                            sFraisAdmin = "Administrative fees"
                        End If
                End Select
                sPrimeMensuelle = FORMATER_Dollar_AvecCenne(Page_Calc.Frais_Admin_Ms)
                sPrimeAnnuelle = FORMATER_Dollar_AvecCenne(Page_Calc.Frais_Admin_An)
                RAP_SOMMAIRE_dt_AddRec("90", sFraisAdmin, " ", " ", " ", sPrimeMensuelle, sPrimeAnnuelle)
                Nb_Garanties = Nb_Garanties + 1

            End With
        Catch ex As Exception
            MsgBox(cMOD_NAME & vbCrLf &
                    "Sub RAP_SOMMAIRE_dt_Fill" & vbCrLf &
                    " Etape = " & "sEtape" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Adds a row by position, so the argument order must match the seven columns of
    ''' RAP_SOMMAIRE_dt_Init. If a sequence string cannot convert to Integer, Rows.Add throws, a
    ''' message box appears and the row is skipped.
    ''' </summary>
    Public Sub RAP_SOMMAIRE_dt_AddRec(sNoRec As String, sGarantie As String, sCarence As String, sDuree As String, sProtection As String, sPrimeMensuelle As String, sPrimeAnnuelle As String)
        Try
            With m_dt_PAGE_Sommaire.Rows
                .Add(sNoRec, sGarantie, sCarence, sDuree, sProtection, sPrimeMensuelle, sPrimeAnnuelle)
            End With
        Catch ex As Exception
            MsgBox(cMOD_NAME & vbCrLf &
                    "Sub RAP_SOMMAIRE_dt_AddRec" & vbCrLf &
                     " Etape = " & "sEtape" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' 6, 12, 24, 60 and 650 map to the five labels of the current language, with 650 giving the
    ''' to-age-65 text. Any other code, or an unknown language, returns an empty string.
    ''' </summary>
    Public Function Get_INV_DescDuree(iCodeDuree As Integer) As String

        Dim sDesc1 As String = ""
        Dim sDesc2 As String = ""
        Dim sDesc3 As String = ""
        Dim sDesc4 As String = ""
        Dim sDesc5 As String = ""

        Get_INV_DescDuree = ""

        Try
            Select Case g_s_Lang
                Case "F"
                    sDesc1 = "6 mois"
                    sDesc2 = "12 mois"
                    sDesc3 = "24 mois"
                    sDesc4 = "5 ans"
                    sDesc5 = "jusqu'à 65 ans"
                Case "A"
                    sDesc1 = "6 months"
                    sDesc2 = "12 months"
                    sDesc3 = "24 months"
                    sDesc4 = "5 years"
                    sDesc5 = "to age 65"
            End Select

            Select Case iCodeDuree
                Case 6
                    Get_INV_DescDuree = sDesc1

                Case 12
                    Get_INV_DescDuree = sDesc2

                Case 24
                    Get_INV_DescDuree = sDesc3

                Case 60
                    Get_INV_DescDuree = sDesc4

                Case 650
                    Get_INV_DescDuree = sDesc5

                Case Else
                    Get_INV_DescDuree = ""
            End Select

        Catch ex As Exception
            MsgBox(cMOD_NAME & vbCrLf &
            "Function Get_DescDuree()" & vbCrLf &
             " Etape =  " & " " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Function

    ''' <summary>
    ''' Formats the amount with FORMATER_Dollar_PasCenne and adds " / mois" or " / month"; any
    ''' decimals, such as half of an odd amount, are left to that formatter. An unknown language
    ''' returns "".
    ''' </summary>
    Public Function Get_INV_DescProt(iProt As Decimal) As String

        Get_INV_DescProt = ""
        Try

            Select Case g_s_Lang
                Case "F"
                    Get_INV_DescProt = FORMATER_Dollar_PasCenne(iProt) & " / mois"
                Case "A"
                    Get_INV_DescProt = FORMATER_Dollar_PasCenne(iProt) & " / month"
            End Select

        Catch ex As Exception
            MsgBox(cMOD_NAME & vbCrLf &
            "Function Get_DescProtInv()" & vbCrLf &
             " Etape =  " & " " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Function

    ''' <summary>
    ''' The letters I, F, C and M give coverage types, and S and D give the two fixed amount texts.
    ''' Lower-case letters match too because of Option Compare Text. Any other code returns an empty
    ''' string.
    ''' </summary>
    Public Function Get_HOS_DescIdem(iCodeIndem As String) As String

        Dim sDesc1 As String = ""
        Dim sDesc2 As String = ""
        Dim sDesc3 As String = ""
        Dim sDesc4 As String = ""
        Dim sDesc5 As String = ""
        Dim sDesc6 As String = ""

        Get_HOS_DescIdem = ""

        Try
            Select Case g_s_Lang
                Case "F"
                    sDesc1 = "Individuelle"
                    sDesc2 = "Familiale"
                    sDesc3 = "Couple"
                    sDesc4 = "Monoparentale"
                    sDesc5 = " 5 000 $"
                    sDesc6 = "10 000 $"
                Case "A"
                    sDesc1 = "Individual"
                    sDesc2 = "Family"
                    sDesc3 = "Couple"
                    sDesc4 = "Single parent"
                    sDesc5 = " $5,000"
                    sDesc6 = "$10,000"
            End Select


            Select Case iCodeIndem
                Case "I"
                    Get_HOS_DescIdem = sDesc1
                Case "F"
                    Get_HOS_DescIdem = sDesc2
                Case "C"
                    Get_HOS_DescIdem = sDesc3
                Case "M"
                    Get_HOS_DescIdem = sDesc4
                Case "S"
                    Get_HOS_DescIdem = sDesc5
                Case "D"
                    Get_HOS_DescIdem = sDesc6
                Case Else
                    Get_HOS_DescIdem = ""
            End Select

        Catch ex As Exception
            MsgBox(cMOD_NAME & vbCrLf &
            "Function Get_HOS_DescIdem()" & vbCrLf &
             " Etape =  " & " " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Function

    ''' <summary>
    ''' Adds the per-day suffix to an already formatted amount. For an unknown language the input
    ''' comes back unchanged, because the result is preset to it.
    ''' </summary>
    Public Function Get_HOSP_DescDuree(sTempProt As String) As String

        Get_HOSP_DescDuree = sTempProt
        Try

            Select Case g_s_Lang
                Case "F"
                    Get_HOSP_DescDuree = sTempProt & " / jour "
                Case "A"
                    Get_HOSP_DescDuree = sTempProt & " / day "
            End Select

        Catch ex As Exception
            MsgBox(cMOD_NAME & vbCrLf &
            "Function Get_HOSP_DescDuree()" & vbCrLf &
             " Etape =  " & " " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Function
    ''' <summary>
    ''' Builds the critical-illness text from the illness count (04M or 25M) and the variant (REG,
    ''' VIE or RPD), then adds T10 or T20 when given. Unknown codes keep the preset single space, so
    ''' "XXX", "REG", "T20" returns " T20". The renewal table passes an empty term so that no suffix
    ''' is added.
    ''' </summary>
    Public Function Get_MG_Desc(Cd_NbMaladie As String, Cd_Gar As String, Optional Cd_T10_20 As String = "") As String

        Dim sDesc_04M_Reg As String = ""
        Dim sDesc_04M_Vie As String = ""
        Dim sDesc_04M_RPD As String = ""
        Dim sDesc_25M_Reg As String = ""
        Dim sDesc_25M_Vie As String = ""
        Dim sDesc_25M_RPD As String = ""
        Get_MG_Desc = " "

        Try
            Select Case g_s_Lang
                Case "F"
                    sDesc_04M_Reg = "4 maladies graves "
                    sDesc_04M_Vie = "4 maladies graves - assurance vie "
                    sDesc_04M_RPD = "4 maladies graves - retour de primes au décès "
                    sDesc_25M_Reg = "25 maladies graves "
                    sDesc_25M_Vie = "25 maladies graves - assurance vie "
                    sDesc_25M_RPD = "25 maladies graves - retour de primes au décès "
                Case "A"
                    sDesc_04M_Reg = "4 Critical illnesses "
                    sDesc_04M_Vie = "4 Critical illnesses - life insurance "
                    sDesc_04M_RPD = "4 Critical illnesses - refund of premium on death "
                    sDesc_25M_Reg = "25 Critical illnesses "
                    sDesc_25M_Vie = "25 Critical illnesses - life insurance "
                    sDesc_25M_RPD = "25 Critical illnesses - refund of premium on death "
            End Select

            Select Case Cd_NbMaladie

                Case "04M"

                    If Cd_Gar = "REG" Then
                        Get_MG_Desc = sDesc_04M_Reg
                    End If

                    If Cd_Gar = "VIE" Then
                        Get_MG_Desc = sDesc_04M_Vie
                    End If

                    If Cd_Gar = "RPD" Then
                        Get_MG_Desc = sDesc_04M_RPD
                    End If

                Case "25M"

                    If Cd_Gar = "REG" Then
                        Get_MG_Desc = sDesc_25M_Reg
                    End If

                    If Cd_Gar = "VIE" Then
                        Get_MG_Desc = sDesc_25M_Vie
                    End If

                    If Cd_Gar = "RPD" Then
                        Get_MG_Desc = sDesc_25M_RPD
                    End If

            End Select

            ' The suffix follows the description's trailing space directly: "25 Critical illnesses
            ' " plus "T20" gives "25 Critical illnesses T20".
            If Cd_T10_20 = "T10" Then
                Get_MG_Desc = Get_MG_Desc & "T10"

            End If

            If Cd_T10_20 = "T20" Then
                Get_MG_Desc = Get_MG_Desc & "T20"

            End If

        Catch ex As Exception
            MsgBox(cMOD_NAME & vbCrLf &
            "Fonction Get_MG_Desc()" & vbCrLf &
             " Etape =  " & " " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Function


    ''' <summary>
    ''' Picks one requirement class for the quote, looks up the row of t_Page_Exigences matching
    ''' that class, the age and the amount, and returns that row's message in the current language.
    ''' The four display flags are read from the row, while b_RMTp is computed here from age and the
    ''' critical-illness total. All flags start False, so a failed or ambiguous lookup returns " "
    ''' with every flag False.
    ''' </summary>
    Public Function Get_Desc_ExigencesSel(ByRef b_Aff_ECG As Boolean, ByRef b_Aff_RMT As Boolean,
                                     ByRef b_Aff_QF As Boolean, ByRef b_Aff_RX As Boolean,
                                     ByRef b_RMTp As Boolean) As String


        ' The connection opens only after the command is prepared. The Finally block closes the
        ' reader, command and connection on every path.
        Dim CNN_String As String = GET_ConnectString_MDB(1)
        Dim CNN As New OleDbConnection(CNN_String)
        Dim CMD As OleDbCommand = CNN.CreateCommand
        Dim sSql As String = ""
        Dim iAge As Integer = 0
        Dim iTemp_Nb_MG As Integer = 0
        Dim iTemp_Nb_MG2 As Integer = 0
        Dim dTemp_Total As Decimal = 0D
        Dim sTemp_Gar As String = ""
        Dim rDr As OleDbDataReader = Nothing
        Dim sMessageExig As String = " "

        Try

            b_Aff_ECG = False
            b_Aff_RMT = False
            b_Aff_QF = False
            b_Aff_RX = False
            b_RMTp = False

            ' obtenir garantie haint et age
            iAge = Rap_Client.Age_PPA

            ' Class priority: any MG_1 critical-illness guarantee gives "MG" with a summed amount;
            ' failing that, sickness-related guarantees give "IHV", then accident invalidity gives
            ' "INV", and anything else "AUT". Only MG carries a nonzero amount.
            With Page_Info
                If .MG_1__GAR_MG_Reg = True Or
            .MG_1__GAR_MG_VIE = True Or
            .MG_1__GAR_MG_RPD = True Then
                    If .MG_1__GAR_MG_Reg = True Then
                        iTemp_Nb_MG = iTemp_Nb_MG + 1
                    End If
                    If .MG_1__GAR_MG_VIE = True Then
                        iTemp_Nb_MG = iTemp_Nb_MG + 1
                    End If
                    If .MG_1__GAR_MG_RPD = True Then
                        iTemp_Nb_MG = iTemp_Nb_MG + 1
                    End If

                    ' MG_2 variants are counted only inside the MG_1 test, so a quote with only
                    ' MG_2 guarantees is not classed as MG here.
                    If .MG_2__GAR_MG_Reg = True Then
                        iTemp_Nb_MG2 = iTemp_Nb_MG2 + 1
                    End If
                    If .MG_2__GAR_MG_VIE = True Then
                        iTemp_Nb_MG2 = iTemp_Nb_MG2 + 1
                    End If
                    If .MG_2__GAR_MG_RPD = True Then
                        iTemp_Nb_MG2 = iTemp_Nb_MG2 + 1
                    End If

                    sTemp_Gar = "MG"
                    ' Each chosen variant insures its own amount. Example: MG_1 REG and VIE at
                    ' 300000 plus MG_2 REG at 250000 give 300000 × 2 + 250000 × 1 = 850000.
                    dTemp_Total = (.MG_Montant_1 * iTemp_Nb_MG) + (.MG_Montant_2 * iTemp_Nb_MG2)

                    ' With that total of 850000 and an age of 55, both ranges hold and b_RMTp
                    ' becomes True. At age 50 or 61, or with a total of 500000, it stays False.
                    If iAge >= 51 And iAge <= 60 And (dTemp_Total >= 500001 And dTemp_Total <= 1000000) Then
                        b_RMTp = True
                    End If

                End If

                ' Reached only when no MG_1 guarantee set the class, because each later test also
                ' requires sTemp_Gar to still be empty.
                If sTemp_Gar = "" And (.INV_E__GAR_Mal_N_Integ_ON = True Or
                    .HOS_H__GAR_RembF_Acc_Mal = True Or
                    .HOS_J__GAR_Hosp_Acc_Mal = True Or
                    .HOS_L__GAR_Ass_Vie = True) Then
                    sTemp_Gar = "IHV"
                    dTemp_Total = 0D
                End If

                ' Accident invalidity counts only when neither critical illness nor any sickness,
                ' reimbursement, hospital or life guarantee was found.
                If sTemp_Gar = "" And (.INV_B__GAR_Acc_N_Integ_ON = True Or
                    .INV_C__GAR_Acc_O_Integ_ON = True Or
                    .INV_D__GAR_Acc_60_P_ON = True) Then

                    sTemp_Gar = "INV"
                    dTemp_Total = 0D
                End If
                ' The fallback class makes sure the query always has a Garantie value.
                If sTemp_Gar = "" Then
                    sTemp_Gar = "AUT"
                    dTemp_Total = 0D
                End If

            End With

            ' Obtenir montant
            sSql = "SELECT * FROM  t_Page_Exigences WHERE Garantie = ? AND ? Between Age_Min AND Age_Max AND ? Between Montant_Min And Montant_Max"

            ' OleDb binds ? placeholders by position, so the parameters must be added in the order
            ' Garantie, age, amount; their names play no part in binding.
            CMD.CommandText = sSql
            CMD.CommandType = CommandType.Text
            ' Age travels as Integer and the amount as Currency, and each is compared against the
            ' row's minimum and maximum columns with BETWEEN.
            CMD.Parameters.Add("@Garantie", OleDbType.VarWChar).Value = sTemp_Gar
            CMD.Parameters.Add("@Age", OleDbType.Integer).Value = iAge
            CMD.Parameters.Add("@Montant", OleDbType.Currency).Value = dTemp_Total
            CNN.Open()


            'Chaque fois on écrase plutôt que de lire d'autre data reader
            m_dt_PAGE_ExigencesSel.Clear()

            rDr = CMD.ExecuteReader()
            ' Clear drops the previous rows so each call sees only this query's result, and Load
            ' brings in the columns the query returns.
            m_dt_PAGE_ExigencesSel.Load(rDr, LoadOption.Upsert)
            rDr.Close()

            ''Vérifie que la éponse est seulement une réponse
            If m_dt_PAGE_ExigencesSel.Rows.Count = 1 Then
                'vérif langue

                Select Case g_s_Lang
                    Case "F"
                        ' The result is used only when exactly one row matches. Zero or several
                        ' matches keep the message " " and leave the flags False.
                        sMessageExig = m_dt_PAGE_ExigencesSel.Rows(0).Item("Message_Fr").ToString
                    Case "A"
                        sMessageExig = m_dt_PAGE_ExigencesSel.Rows(0).Item("Message_En").ToString
                End Select

                ' CBool throws on a DBNull value. Such an error lands in the Catch block and
                ' leaves the flags as far as they had been set.
                b_Aff_ECG = CBool(m_dt_PAGE_ExigencesSel.Rows(0).Item("Aff_Def_ECG"))
                b_Aff_RMT = CBool(m_dt_PAGE_ExigencesSel.Rows(0).Item("Aff_Def_RMT"))
                b_Aff_QF = CBool(m_dt_PAGE_ExigencesSel.Rows(0).Item("Aff_Def_QF"))
                b_Aff_RX = CBool(m_dt_PAGE_ExigencesSel.Rows(0).Item("Aff_Def_RX"))

            End If

        Catch ex As Exception
            MsgBox(cMOD_NAME & vbCrLf &
            "Fonction Get_Desc_ExigencesSel()" & vbCrLf &
             " Etape =  " & " " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        Finally
            ' Also covers an exception thrown before the normal Close. Closing a reader that is
            ' already closed raises no error, so the second Close on the success path is harmless.
            If rDr IsNot Nothing Then rDr.Close()
            CMD.Dispose()
            CNN.Close()
            CNN.Dispose()
        End Try

        ' Returned after Finally, so an exception still yields the " " default or the message read
        ' before the error.
        Return sMessageExig
    End Function

    ''' <summary>
    ''' Builds the head-office section: client and representative blocks, insured details, an
    ''' optional face-value line, and the table of plan codes bound as the subreport recordset. It
    ''' is reached only through RAP_Sec_Sommaire. By then the summary has normally claimed the
    ''' first-section slot, so this section forces a break before itself.
    ''' </summary>
    Public Sub RAP_Sec_SiegeSocial()
        Dim sDesc_DateNais As String = ""
        Dim dMontantScd As Decimal = 0D

        Try
            ' Same unbinding as the other sections, so the subreport reads only the DataTable
            ' bound at the end.
            With Page_C1RAP.Fields("sub_Siege_Social")
                .Subreport.DataSource.ConnectionString = ""
                .Subreport.DataSource.RecordSource = ""
                .Visible = True

                If m_bPremiereSection = True Then
                    m_bPremiereSection = False
                    ' Affichage garde section sur la première page
                    .ForcePageBreak = C1.C1Report.ForcePageBreakEnum.None
                    ' Déplacer la section vers le haut
                    .Top = 0 ' Position en haut de la page (note: en TWIPs)
                Else
                    ' Ajouter ceci pour forcer une page séparée
                    .ForcePageBreak = C1.C1Report.ForcePageBreakEnum.Before
                End If


                With .Subreport
                    ' Suffixed label names (1, 2, 4) distinguish this subreport's fields from
                    ' those of the summary; the values are the same client and representative
                    ' data.
                    .Fields("lblClientNom1").Text = Me.Rap_Client.Nom & ", " & Me.Rap_Client.Prenom

                    .Fields("lblClientAdresse1").Text = Me.Rap_Client.Adresse
                    .Fields("lblClientVille1").Text = Me.Rap_Client.Ville
                    .Fields("lblClientProv1").Text = Me.Rap_Client.Province
                    .Fields("txtClientCodePost1").Text = Me.Rap_Client.CodePostal.Replace("-", " ")
                    .Fields("lblClientTel1").Text = Format_NoTel(Me.Rap_Client.Telephone)

                    .Fields("lblRepNom2").Text = Me.Rap_Rep.Nom & ", " & Me.Rap_Rep.Prenom
                    .Fields("lblRepAdresse2").Text = Me.Rap_Rep.Adresse
                    .Fields("lblRepVille2").Text = Me.Rap_Rep.Ville
                    .Fields("lblRepProv2").Text = Me.Rap_Rep.Province
                    .Fields("lblRepCodePostal2").Text = Me.Rap_Rep.CodePostal.Replace("-", " ")
                    .Fields("lblRepTel2").Text = Format_NoTel(Me.Rap_Rep.Tel)

                    '3.1 Section Client
                    .Fields("lblClientNom4").Text = .Fields("lblClientNom1").Text
                    .Fields("lblClientSexe4").Text = Get_SexeCd(Me.Rap_Client.Sexe)

                    Select Case g_s_Lang
                        Case "F"
                            sDesc_DateNais = Format(Me.Rap_Client.DtNais, "dd/MM/yyyy")
                        Case "A"
                            sDesc_DateNais = Format(Me.Rap_Client.DtNais, "MM/dd/yyyy")
                    End Select
                    .Fields("lblClientNais4").Text = sDesc_DateNais
                    .Fields("lblClientAge4").Text = Me.Rap_Client.Age_PPA.ToString
                    .Fields("lblClientFumeur4").Text = Get_FumeurCd(Me.Rap_Client.Fumeur)

                    If Me.Rap_Client.Age_PPA < 18 Then
                        .Fields("lblFumeur1").Visible = False
                        .Fields("lblClientFumeur4").Visible = False
                    End If

                    ' Same holder rule as the summary: everything is hidden, and only the caption
                    ' and name come back when a trimmed name exists.
                    .Fields("lblTitulaire2").Visible = False
                    .Fields("lblTitulaireNom2").Visible = False
                    .Fields("lblTitulaireSexe2").Visible = False
                    .Fields("lblTitulaireFumeur2").Visible = False
                    .Fields("lblTitulaireNais2").Visible = False
                    .Fields("lblTitulaireAge2").Visible = False

                    If Me.Page_Info.Cli_Titulaire.Trim.Length > 0 Then
                        .Fields("lblTitulaire2").Visible = True
                        .Fields("lblTitulaireNom2").Visible = True
                        .Fields("lblTitulaireNom2").Text = Me.Page_Info.Cli_Titulaire.Trim
                    End If

                    ' Garantie Hospi reste invisible !
                    .Fields("lblValNominale").Visible = False
                    .Fields("lblSommeNom").Visible = False

                    ' The face value appears only with premium refund or premium waiver. It is the
                    ' annual total without those two premiums, from frmPage, plus the annual admin
                    ' fee, which is added only when that total is positive: 1200.00 + 60.00 gives
                    ' 1260.00, while 0 stays 0.
                    If Page_Info.AUT_N__GAR_Ret_Prime Or Page_Info.AUT_A__GAR_Exo_Prime Then
                        .Fields("lblValNominale").Visible = True
                        .Fields("lblSommeNom").Visible = True

                        ' CALCUER LE MnT
                        dMontantScd = frmPage.CALC_SOMME_PRIMES_ANN_Sauf_Exo_P_et_RDP()

                        If dMontantScd > 0 Then
                            dMontantScd += Page_Calc.Frais_Admin_An
                        End If
                        .Fields("lblSommeNom").Text = FORMATER_Dollar_AvecCenne(dMontantScd)
                    End If

                    ' Init then Fill, the same pattern as the summary table.
                    Call RAP_SiegeSocial_dt_Init()
                    Call RAP_SiegeSocial_dt_Fill()

                End With
                .Subreport.DataSource.Recordset = m_dt_PAGE_SiegeSocial
            End With

        Catch ex As Exception
            MsgBox(cMOD_NAME & vbCrLf & " Sub RAP_Sec_SiegeSocial()" & vbCrLf &
                   " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, g_TitreMsgBox)
        End Try
    End Sub
    ''' <summary>
    ''' Three columns: Sequence (Integer), guarantee description and plan code.
    ''' </summary>
    Public Sub RAP_SiegeSocial_dt_Init()
        Dim sSource As String = "m_dt_PAGE_SiegeSocial"

        Try
            With m_dt_PAGE_SiegeSocial

                .Clear()
                .Columns.Clear()

                .Columns.Add("Sequence", GetType(Integer))
                .Columns.Add("Garantie", GetType(String))
                .Columns.Add("Code", GetType(String))

            End With


        Catch ex As Exception
            MsgBox(cMOD_NAME & vbCrLf &
                "Sub RAP_SiegeSocial_dt_Init" & vbCrLf &
                " Etape = " & sSource & vbCrLf &
                ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Lists each chosen guarantee with its head-office plan code, in a fixed order with sequence
    ''' numbers 1 to 26. Critical-illness codes come from M_Page.GET_CAPS_MAL_GRAVE_Cd_Plan and all
    ''' other codes from Get_CodeProtection. Descriptions are the fields set by RAP_Init_Gar_Desc.
    ''' The admin-fee row is always added.
    ''' </summary>
    Public Sub RAP_SiegeSocial_dt_Fill()
        Dim sMalGrave As String = ""
        Dim sRDP As String = ""
        Dim sCode As String = "CODE0"
        Dim sFraisAdmin As String = ""

        Try
            With Page_Info
                If .MG_1__GAR_MG_Reg = True Then
                    sMalGrave = Get_MG_Desc(.MG_Cd_NbMaladie, "REG", .MG_1_T10_20_MG_Reg)
                    sCode = M_Page.GET_CAPS_MAL_GRAVE_Cd_Plan(.MG_Cd_NbMaladie, .MG_1_T10_20_MG_Reg, "REG")
                    RAP_SiegeSocial_dt_AddRec("1", sMalGrave, sCode)
                End If

                If .MG_1__GAR_MG_VIE = True Then
                    sCode = M_Page.GET_CAPS_MAL_GRAVE_Cd_Plan(.MG_Cd_NbMaladie, .MG_1_T10_20_MG_VIE, "VIE")
                    sMalGrave = Get_MG_Desc(.MG_Cd_NbMaladie, "VIE", .MG_1_T10_20_MG_VIE)
                    RAP_SiegeSocial_dt_AddRec("2", sMalGrave, sCode)
                End If

                If .MG_1__GAR_MG_RPD = True Then
                    sCode = M_Page.GET_CAPS_MAL_GRAVE_Cd_Plan(.MG_Cd_NbMaladie, .MG_1_T10_20_MG_RPD, "RPD")
                    sMalGrave = Get_MG_Desc(.MG_Cd_NbMaladie, "RPD", .MG_1_T10_20_MG_RPD)
                    RAP_SiegeSocial_dt_AddRec("3", sMalGrave, sCode)
                End If

                If .MG_2__GAR_MG_Reg = True Then
                    sCode = M_Page.GET_CAPS_MAL_GRAVE_Cd_Plan(.MG_Cd_NbMaladie, .MG_2_T10_20_MG_Reg, "REG")
                    sMalGrave = Get_MG_Desc(.MG_Cd_NbMaladie, "REG", .MG_2_T10_20_MG_Reg)
                    RAP_SiegeSocial_dt_AddRec("4", sMalGrave, sCode)
                End If

                If .MG_2__GAR_MG_VIE = True Then
                    sCode = M_Page.GET_CAPS_MAL_GRAVE_Cd_Plan(.MG_Cd_NbMaladie, .MG_2_T10_20_MG_VIE, "VIE")
                    sMalGrave = Get_MG_Desc(.MG_Cd_NbMaladie, "VIE", .MG_2_T10_20_MG_VIE)
                    RAP_SiegeSocial_dt_AddRec("5", sMalGrave, sCode)
                End If

                If .MG_2__GAR_MG_RPD = True Then
                    sCode = M_Page.GET_CAPS_MAL_GRAVE_Cd_Plan(.MG_Cd_NbMaladie, .MG_2_T10_20_MG_RPD, "RPD")
                    sMalGrave = Get_MG_Desc(.MG_Cd_NbMaladie, "RPD", .MG_2_T10_20_MG_RPD)
                    RAP_SiegeSocial_dt_AddRec("6", sMalGrave, sCode)
                End If

                'INVALIDITÉ TOTALE
                sCode = "CODE0"
                ' Only B and E pass their duration to Get_CodeProtection. For B, durations 12 or
                ' 24 give one code, 60 or 650 another, and any other duration gives an empty code.
                If .INV_B__GAR_Acc_N_Integ_ON = True Then
                    sCode = Get_CodeProtection("INVB", .INV_B_Duree_Acc_N_Integ.ToString)
                    RAP_SiegeSocial_dt_AddRec("7", sDesc_INV_AccNI_B, sCode)
                    If .INV_Inv_Part_GAR_ON And .INV_Inv_Part_B_Prime_An > 0 Then
                        sCode = Get_CodeProtection("INVBP")
                        RAP_SiegeSocial_dt_AddRec("8", sDesc_INV_AccNI_Part, sCode)
                    End If
                End If

                If .INV_C__GAR_Acc_O_Integ_ON = True Then
                    sCode = Get_CodeProtection("INVC")
                    RAP_SiegeSocial_dt_AddRec("9", sDesc_INV_AccIN_C, sCode)
                    If .INV_Inv_Part_GAR_ON And .INV_Inv_Part_C_Prime_An > 0 Then
                        sCode = Get_CodeProtection("INVCP")
                        RAP_SiegeSocial_dt_AddRec("10", sDesc_INV_AccIN_Part, sCode)
                    End If
                End If

                If .INV_D__GAR_Acc_60_P_ON = True Then
                    sCode = Get_CodeProtection("INVD")
                    RAP_SiegeSocial_dt_AddRec("11", sDesc_INV_Acc60_D, sCode)
                End If

                If .INV_E__GAR_Mal_N_Integ_ON = True Then
                    sCode = Get_CodeProtection("INVE", .INV_E_Duree_Mal_N_Integ.ToString)
                    RAP_SiegeSocial_dt_AddRec("12", sDesc_INV_MalNI_E, sCode)
                    If .INV_Inv_Part_GAR_ON And .INV_Inv_Part_E_Prime_An > 0 Then
                        sCode = Get_CodeProtection("INVEP")
                        RAP_SiegeSocial_dt_AddRec("13", sDesc_INV_MalNI_Part, sCode)
                    End If
                End If

                If .INV_F__GAR_Mal_O_Integ_ON = True Then
                    sCode = Get_CodeProtection("INVF")
                    RAP_SiegeSocial_dt_AddRec("14", sDesc_INV_MalI_F, sCode)
                    If .INV_Inv_Part_GAR_ON And .INV_Inv_Part_F_Prime_An > 0 Then
                        sCode = Get_CodeProtection("INVFP")
                        RAP_SiegeSocial_dt_AddRec("15", sDesc_INV_MalI_Part, sCode)
                    End If
                End If

                'REMBOURSEMENTS DE FRAIS HOSPITALIER
                If .HOS_I__GAR_Hosp_Acc = True Then
                    sCode = Get_CodeProtection("HOSI")
                    RAP_SiegeSocial_dt_AddRec("16", sDesc_HOS_Hosp_Acc, sCode)
                End If

                If .HOS_J__GAR_Hosp_Acc_Mal = True Then
                    sCode = Get_CodeProtection("HOSJ")
                    RAP_SiegeSocial_dt_AddRec("17", sDesc_HOS_Hosp_AccMal, sCode)
                End If

                If .HOS_G__GAR_RembF_Acc = True Then
                    sCode = Get_CodeProtection("HOSG")
                    RAP_SiegeSocial_dt_AddRec("18", sDesc_HOS_Remb_Fr_Acc, sCode)
                End If

                If .HOS_H__GAR_RembF_Acc_Mal = True Then
                    sCode = Get_CodeProtection("HOSH")
                    RAP_SiegeSocial_dt_AddRec("19", sDesc_HOS_Remb_Fr_AccMal, sCode)
                End If

                If .HOS_K__GAR_Deces_Mutil = True Then
                    ' The mutilation indemnity is passed as text. Only text equal to "100000" or
                    ' "200000" yields a code; anything else leaves the code empty.
                    sCode = Get_CodeProtection("HOSK", .HOS_K_Mutil_Indem.ToString)
                    RAP_SiegeSocial_dt_AddRec("20", sDesc_HOS_Deces_Mutil, sCode)
                End If

                If .HOS_L__GAR_Ass_Vie = True Then
                    sCode = Get_CodeProtection("HOSL")
                    RAP_SiegeSocial_dt_AddRec("21", sDesc_HOS_Ass_Vie, sCode)
                End If

                If .HOS_M__GAR_Fracture = True Then
                    sCode = Get_CodeProtection("HOSM", .HOS_M_Fracture_CdIndem)
                    RAP_SiegeSocial_dt_AddRec("22", sDesc_HOS_Fracture, sCode)
                End If


                'REMBOURSEMENT DES PRIMES
                Select Case g_s_Lang
                    ' As in the summary, an unrecognised option leaves the description at its
                    ' initial empty string.
                    Case "F"
                        If .AUT_N_Ret_Prime_Option = "au_10A" Then
                            sRDP = "Remboursement de primes aux 15 ans"
                        End If
                        If .AUT_N_Ret_Prime_Option = "a_65A" Then
                            sRDP = "Remboursement de primes à 65 ans"
                        End If
                    Case "A"
                        If .AUT_N_Ret_Prime_Option = "au_10A" Then
                            sRDP = "15-Year premium refund"
                        End If
                        If .AUT_N_Ret_Prime_Option = "a_65A" Then
                            sRDP = "Premium refund at age 65"
                        End If

                End Select

                If .AUT_N__GAR_Ret_Prime = True Then
                    ' The option code alone selects the plan code: "au_10A" and "a_65A" each map
                    ' to their own code.
                    sCode = Get_CodeProtection("GRPD", .AUT_N_Ret_Prime_Option)
                    RAP_SiegeSocial_dt_AddRec("23", sRDP, sCode)
                End If
                'EXONERATION DES PRIMES
                Select Case g_s_Lang
                    Case "F"
                        sDesc_Exo_Prime = "Exonération des primes "
                    Case "A"
                        sDesc_Exo_Prime = "Premium waiver "
                End Select

                If .AUT_A__GAR_Exo_Prime = True Then
                    ' Chooses between the critical-illness-only waiver (sequence 24) and the
                    ' general one (sequence 25). The test needs an MG_1 guarantee and
                    ' Get_AutresGar_Choisies returning False; MG_2 flags play no part in it.
                    If (.MG_1__GAR_MG_Reg Or
                            .MG_1__GAR_MG_VIE Or
                            .MG_1__GAR_MG_RPD) And Get_AutresGar_Choisies() = False Then
                        sCode = Get_CodeProtection("EXOM")
                        RAP_SiegeSocial_dt_AddRec("24", sDesc_Exo_Prime, sCode)
                    Else
                        sCode = Get_CodeProtection("EXOI")
                        RAP_SiegeSocial_dt_AddRec("25", sDesc_Exo_Prime, sCode)
                    End If
                End If

                'FRAIS ADMINISTRATIFS
                Select Case g_s_Lang
                    Case "F"
                        sFraisAdmin = "Frais administratifs"
                    Case "A"
                        sFraisAdmin = "Administrative fees"
                End Select

                ' Same test as the waiver. Both branches use sequence 26; only the code differs.
                If (.MG_1__GAR_MG_Reg Or
                            .MG_1__GAR_MG_VIE Or
                            .MG_1__GAR_MG_RPD) And Get_AutresGar_Choisies() = False Then
                    sCode = Get_CodeProtection("FRMG")
                    RAP_SiegeSocial_dt_AddRec("26", sFraisAdmin, sCode)
                Else
                    sCode = Get_CodeProtection("FRAD")
                    RAP_SiegeSocial_dt_AddRec("26", sFraisAdmin, sCode)
                End If


            End With
        Catch ex As Exception
            MsgBox(cMOD_NAME & vbCrLf &
                    "Sub RAP_SiegeSocial_dt_Fill()" & vbCrLf &
                    ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Adds by position, matching the three columns of RAP_SiegeSocial_dt_Init; the sequence
    ''' strings are converted to Integer.
    ''' </summary>
    Public Sub RAP_SiegeSocial_dt_AddRec(sNoRec As String, sGarantie As String, sCodeGarantie As String)
        Try
            With m_dt_PAGE_SiegeSocial.Rows
                .Add(sNoRec, sGarantie, sCodeGarantie)
            End With
        Catch ex As Exception
            MsgBox(cMOD_NAME & vbCrLf &
                    "Sub RAP_SiegeSocial_dt_AddRec()" & vbCrLf &
                    ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the protection summary by toggling fixed text labels. All labels are hidden first,
    ''' the certificate and exclusions labels are always shown, and each chosen guarantee reveals
    ''' its own label. bTrancheDesc moves only the first revealed label to Top 240 so the text
    ''' starts near the top of the subreport; later labels keep their template positions.
    ''' </summary>
    Public Sub RAP_Sec_Resume()
        Dim bExiste_Montant As Boolean = False
        Dim bTrancheDesc As Boolean = True

        Try

            With Page_C1RAP.Fields("sub_Resume_Prot")
                .Subreport.DataSource.ConnectionString = ""
                .Subreport.DataSource.RecordSource = ""
                .Visible = True

                ' Same first-section rule as the other body sections: no break and Top 0 when
                ' first, otherwise a break before.
                If m_bPremiereSection = True Then
                    m_bPremiereSection = False
                    ' Affichage garde section sur la première page
                    .ForcePageBreak = C1.C1Report.ForcePageBreakEnum.None
                    ' Déplacer la section vers le haut
                    .Top = 0 ' Position en haut de la page (note: en TWIPs)
                Else
                    ' Ajouter ceci pour forcer une page séparée
                    .ForcePageBreak = C1.C1Report.ForcePageBreakEnum.Before
                End If

                With .Subreport

                    ' Hiding everything first means labels left visible by the template do not
                    ' leak into a quote that lacks the guarantee.
                    .Fields("lbl_Res_MG_4M").Visible = False
                    .Fields("lbl_Res_MG_4M_AV").Visible = False
                    .Fields("lbl_Res_MG_4M_RDP").Visible = False
                    .Fields("lbl_Res_MG_25M").Visible = False
                    .Fields("lbl_Res_MG_25M_AV").Visible = False
                    .Fields("lbl_Res_MG_25M_AV1").Visible = False
                    .Fields("lbl_Res_MG_25M_RDP").Visible = False
                    .Fields("lbl_Res_MG_25M_RDP1").Visible = False
                    .Fields("lbl_Res_Prog_Assist_MG").Visible = False
                    .Fields("lbl_Res_Gar_InvTot").Visible = False
                    .Fields("lbl_Res_Gar_InvTot_60").Visible = False
                    .Fields("lbl_Res_Gar_InvTotMal").Visible = False
                    .Fields("lbl_Res_Gar_InvPart").Visible = False
                    .Fields("lbl_Res_Gar_HospAcc").Visible = False
                    .Fields("lbl_Res_Gar_HospAccMal").Visible = False
                    .Fields("lbl_Res_Gar_RembFrAcc1").Visible = False
                    .Fields("lbl_Res_Gar_RembFrAccImg").Visible = False
                    .Fields("lbl_Res_Gar_RembFrAcc2").Visible = False
                    .Fields("lbl_Res_Gar_RembFrAccMal1").Visible = False
                    .Fields("lbl_Res_Gar_RembFrAccMal_Img").Visible = False
                    .Fields("lbl_Res_Gar_RembFrAccMal2").Visible = False
                    .Fields("lbl_Res_Gar_Deces_100").Visible = False
                    .Fields("lbl_Res_Gar_Deces_200").Visible = False
                    .Fields("lbl_Res_Gar_AssVie").Visible = False
                    .Fields("lbl_Res_Gar_Fract_5").Visible = False
                    .Fields("lbl_Res_Gar_Fract_10").Visible = False
                    .Fields("lbl_Res_Gar_RDP_65").Visible = False
                    .Fields("lbl_Res_Gar_RDP_10").Visible = False
                    .Fields("lbl_Res_Gar_Exo").Visible = False
                    .Fields("lbl_Res_Gar_Remb_Cert").Visible = True
                    .Fields("lbl_Res_Gar_Exclusions").Visible = True
                    'le code sert a savoir si je doit mettre la 4 maladies ou 25 maladies graves


                    Select Case Page_Info.MG_Cd_NbMaladie

                        ' The illness count picks the label family: 04M shows the 4-illness texts
                        ' and 25M the 25-illness texts, while any other code shows neither and
                        ' hides the assistance label. MG_1 and MG_2 of the same variant share one
                        ' label.
                        Case "04M"
                            If Page_Info.MG_1__GAR_MG_Reg = True Or Page_Info.MG_2__GAR_MG_Reg = True Then
                                If bTrancheDesc = True Then
                                    .Fields("lbl_Res_MG_4M").Top = 240
                                    bTrancheDesc = False
                                End If
                                .Fields("lbl_Res_MG_4M").Visible = True
                                .Fields("lbl_Res_Prog_Assist_MG").Visible = True
                            End If

                            If Page_Info.MG_1__GAR_MG_VIE = True Or Page_Info.MG_2__GAR_MG_VIE = True Then
                                If bTrancheDesc = True Then
                                    .Fields("lbl_Res_MG_4M_AV").Top = 240
                                    bTrancheDesc = False
                                End If
                                .Fields("lbl_Res_MG_4M_AV").Visible = True
                                .Fields("lbl_Res_Prog_Assist_MG").Visible = True
                            End If
                            ''Provisoire
                            If Page_Info.MG_1__GAR_MG_RPD = True Or Page_Info.MG_2__GAR_MG_RPD = True Then
                                If bTrancheDesc = True Then
                                    .Fields("lbl_Res_MG_4M_RDP").Top = 240
                                    bTrancheDesc = False
                                End If
                                .Fields("lbl_Res_MG_4M_RDP").Visible = True
                                .Fields("lbl_Res_Prog_Assist_MG").Visible = True
                            End If

                        Case "25M"
                            If Page_Info.MG_1__GAR_MG_Reg = True Or Page_Info.MG_2__GAR_MG_Reg = True Then
                                If bTrancheDesc = True Then
                                    .Fields("lbl_Res_MG_25M").Top = 240
                                    bTrancheDesc = False
                                End If
                                .Fields("lbl_Res_MG_25M").Visible = True
                                .Fields("lbl_Res_Prog_Assist_MG").Visible = True
                            End If
                            If Page_Info.MG_1__GAR_MG_VIE = True Or Page_Info.MG_2__GAR_MG_VIE = True Then
                                If bTrancheDesc = True Then
                                    .Fields("lbl_Res_MG_25M_AV").Top = 240
                                    bTrancheDesc = False
                                End If

                                .Fields("lbl_Res_MG_25M_AV").Visible = True
                                ' The second part of the 25-illness life label is shown only in
                                ' French.
                                If g_s_Lang = "F" Then
                                    .Fields("lbl_Res_MG_25M_AV1").Visible = True
                                End If
                                .Fields("lbl_Res_Prog_Assist_MG").Visible = True
                            End If
                            If Page_Info.MG_1__GAR_MG_RPD = True Or Page_Info.MG_2__GAR_MG_RPD = True Then
                                If bTrancheDesc = True Then
                                    .Fields("lbl_Res_MG_25M_RDP").Top = 240
                                    bTrancheDesc = False
                                End If
                                .Fields("lbl_Res_MG_25M_RDP").Visible = True
                                .Fields("lbl_Res_MG_25M_RDP1").Visible = True
                                .Fields("lbl_Res_Prog_Assist_MG").Visible = True
                            End If
                        Case Else
                            .Fields("lbl_Res_Prog_Assist_MG").Visible = False
                    End Select

                    ' Garanties hors MG
                    If Page_Info.INV_B__GAR_Acc_N_Integ_ON = True Or
                        Page_Info.INV_C__GAR_Acc_O_Integ_ON = True Then
                        If bTrancheDesc = True Then
                            .Fields("lbl_Res_Gar_InvTot").Top = 240
                            bTrancheDesc = False
                        End If
                        .Fields("lbl_Res_Gar_InvTot").Visible = True
                        bExiste_Montant = True
                    End If
                    If Page_Info.INV_D__GAR_Acc_60_P_ON = True Then
                        If bTrancheDesc = True Then
                            .Fields("lbl_Res_Gar_InvTot_60").Top = 240
                            bTrancheDesc = False
                        End If
                        .Fields("lbl_Res_Gar_InvTot_60").Visible = True
                        bExiste_Montant = True
                    End If
                    If Page_Info.INV_E__GAR_Mal_N_Integ_ON = True Or
                        Page_Info.INV_F__GAR_Mal_O_Integ_ON = True Then
                        If bTrancheDesc = True Then
                            .Fields("lbl_Res_Gar_InvTotMal").Top = 240
                            bTrancheDesc = False
                        End If
                        .Fields("lbl_Res_Gar_InvTotMal").Visible = True
                        bExiste_Montant = True
                    End If
                    ' The partial-invalidity label is never moved to the top. It shows whenever
                    ' the partial option is on, whichever total-invalidity guarantee carries it.
                    If Page_Info.INV_Inv_Part_GAR_ON = True Then
                        .Fields("lbl_Res_Gar_InvPart").Visible = True
                        bExiste_Montant = True
                    End If
                    If Page_Info.HOS_I__GAR_Hosp_Acc = True Then
                        If bTrancheDesc = True Then
                            .Fields("lbl_Res_Gar_HospAcc").Top = 240
                            bTrancheDesc = False
                        End If
                        .Fields("lbl_Res_Gar_HospAcc").Visible = True

                    End If
                    If Page_Info.HOS_J__GAR_Hosp_Acc_Mal = True Then
                        If bTrancheDesc = True Then
                            .Fields("lbl_Res_Gar_HospAccMal").Top = 240
                            bTrancheDesc = False
                        End If
                        .Fields("lbl_Res_Gar_HospAccMal").Visible = True
                    End If
                    ' The reimbursement text spans three fields. When it comes first, the image
                    ' and the continuation are moved as well (to 690 and 8300) so they stay under
                    ' the moved heading.
                    If Page_Info.HOS_G__GAR_RembF_Acc = True Then
                        If bTrancheDesc = True Then
                            .Fields("lbl_Res_Gar_RembFrAcc1").Top = 240
                            .Fields("lbl_Res_Gar_RembFrAccImg").Top = 690
                            .Fields("lbl_Res_Gar_RembFrAcc2").Top = 8300
                            bTrancheDesc = False
                        End If
                        .Fields("lbl_Res_Gar_RembFrAcc1").Visible = True
                        .Fields("lbl_Res_Gar_RembFrAccImg").Visible = True
                        .Fields("lbl_Res_Gar_RembFrAcc2").Visible = True
                    End If
                    If Page_Info.HOS_H__GAR_RembF_Acc_Mal = True Then
                        If bTrancheDesc = True Then
                            .Fields("lbl_Res_Gar_RembFrAccMal1").Top = 240
                            ' For the accident-or-sickness variant only the heading and the image
                            ' are moved; the second text keeps its template position.
                            .Fields("lbl_Res_Gar_RembFrAccMal_Img").Top = 780
                            bTrancheDesc = False
                        End If
                        .Fields("lbl_Res_Gar_RembFrAccMal1").Visible = True
                        .Fields("lbl_Res_Gar_RembFrAccMal_Img").Visible = True
                        .Fields("lbl_Res_Gar_RembFrAccMal2").Visible = True
                    End If
                    If Page_Info.HOS_K__GAR_Deces_Mutil = True Then
                        If bTrancheDesc = True Then
                            .Fields("lbl_Res_Gar_Deces_100").Top = 240
                            .Fields("lbl_Res_Gar_Deces_200").Top = 240
                            bTrancheDesc = False
                        End If

                        ' The two labels share one position, and the one matching the amount
                        ' (100000 or 200000) is shown; any other amount shows neither.
                        If Page_Info.HOS_K_Mutil_Indem = 100000 Then
                            .Fields("lbl_Res_Gar_Deces_100").Visible = True
                        End If
                        If Page_Info.HOS_K_Mutil_Indem = 200000 Then
                            .Fields("lbl_Res_Gar_Deces_200").Visible = True
                        End If

                    End If
                    If Page_Info.HOS_L__GAR_Ass_Vie = True Then
                        If bTrancheDesc = True Then
                            .Fields("lbl_Res_Gar_AssVie").Top = 240
                            bTrancheDesc = False
                        End If
                        .Fields("lbl_Res_Gar_AssVie").Visible = True
                    End If
                    If Page_Info.HOS_M__GAR_Fracture = True Then
                        If bTrancheDesc = True Then
                            .Fields("lbl_Res_Gar_Fract_5").Top = 240
                            .Fields("lbl_Res_Gar_Fract_10").Top = 240
                            bTrancheDesc = False
                        End If
                        ' S and D choose between the two fracture labels, the same letters
                        ' Get_HOS_DescIdem turns into the two amount texts.
                        If Page_Info.HOS_M_Fracture_CdIndem = "S" Then
                            .Fields("lbl_Res_Gar_Fract_5").Visible = True
                        End If
                        If Page_Info.HOS_M_Fracture_CdIndem = "D" Then
                            .Fields("lbl_Res_Gar_Fract_10").Visible = True
                        End If
                    End If
                    ' The refund labels are never moved to the top; the option code picks one of
                    ' the two.
                    If Page_Info.AUT_N__GAR_Ret_Prime = True Then
                        If Page_Info.AUT_N_Ret_Prime_Option = "au_10A" Then
                            .Fields("lbl_Res_Gar_RDP_10").Visible = True
                        End If
                        If Page_Info.AUT_N_Ret_Prime_Option = "a_65A" Then
                            .Fields("lbl_Res_Gar_RDP_65").Visible = True
                        End If
                    End If
                    If Page_Info.AUT_A__GAR_Exo_Prime = True Then
                        .Fields("lbl_Res_Gar_Exo").Visible = True
                    End If
                End With
            End With

        Catch ex As Exception
            MsgBox(cMOD_NAME & vbCrLf & " Sub RAP_Sec_Resume()" & vbCrLf &
                   " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, g_TitreMsgBox)
        End Try
    End Sub
    ''' <summary>
    ''' Same structure as RAP_Sec_Resume, applied to the full-description subreport, with extra
    ''' definition labels. The 4- or 25-illness definition appears with any matching
    ''' critical-illness variant. The partial-disposition label appears with accident invalidity B,
    ''' C or D.
    ''' </summary>
    Public Sub RAP_Sec_DescComplete()
        Dim bExiste_Montant As Boolean = False
        Dim bTrancheDesc As Boolean = True

        Try
            With Page_C1RAP.Fields("sub_Desc_Complete")
                .Subreport.DataSource.ConnectionString = ""
                .Subreport.DataSource.RecordSource = ""
                .Visible = True

                If m_bPremiereSection = True Then
                    m_bPremiereSection = False
                    ' Affichage garde section sur la première page
                    .ForcePageBreak = C1.C1Report.ForcePageBreakEnum.None
                    ' Déplacer la section vers le haut
                    .Top = 0 ' Position en haut de la page (note: en TWIPs)
                Else
                    ' Ajouter ceci pour forcer une page séparée
                    .ForcePageBreak = C1.C1Report.ForcePageBreakEnum.Before
                End If

                With .Subreport

                    ' As in the protection summary, every label is hidden before the chosen ones
                    ' are revealed.
                    .Fields("lbl_Desc_MG_4M").Visible = False
                    .Fields("lbl_Desc_MG_4M_AV").Visible = False
                    .Fields("lbl_Desc_MG_4M_RDP").Visible = False
                    .Fields("lbl_Def_4Maladies").Visible = False
                    .Fields("lbl_Desc_MG_25M").Visible = False
                    .Fields("lbl_Desc_MG_25M_AV").Visible = False
                    .Fields("lbl_Desc_MG_25M_RDP").Visible = False
                    .Fields("lbl_Def_25Maladies").Visible = False
                    .Fields("lbl_Des_Prog_Assist_MG").Visible = False
                    .Fields("lbl_Desc_Gar_InvTot").Visible = False
                    .Fields("lbl_Desc_Gar_InvTot_60").Visible = False
                    .Fields("lbl_Desc_Gar_InvTotMal").Visible = False
                    .Fields("lbl_Desc_Gar_InvPart").Visible = False
                    .Fields("lbl_Desc_Gar_DispPart").Visible = False
                    .Fields("lbl_Desc_Gar_HospAcc").Visible = False
                    .Fields("lbl_Desc_Gar_HospAccMal").Visible = False
                    .Fields("lbl_Desc_Gar_RembFrAcc1").Visible = False
                    .Fields("lbl_Desc_Gar_RembFrAccImg").Visible = False
                    .Fields("lbl_Desc_Gar_RembFrAcc2").Visible = False
                    .Fields("lbl_Desc_Gar_RembFrAcc3").Visible = False
                    .Fields("lbl_Desc_Gar_RembFrAccMal1").Visible = False
                    .Fields("lbl_Desc_Gar_RembFrAccMal_Img").Visible = False
                    .Fields("lbl_Desc_Gar_RembFrAccMal2").Visible = False
                    .Fields("lbl_Desc_Gar_Deces_100").Visible = False
                    .Fields("lbl_Desc_Gar_Deces_200").Visible = False
                    .Fields("lbl_Desc_Gar_AssVie").Visible = False
                    .Fields("lbl_Desc_Gar_Fract_5").Visible = False
                    .Fields("lbl_Desc_Gar_Fract_10").Visible = False
                    .Fields("lbl_Desc_Gar_RDP_65").Visible = False
                    .Fields("lbl_Desc_Gar_RDP_10").Visible = False
                    .Fields("lbl_Desc_Gar_Exo").Visible = False
                    .Fields("lbl_Desc_Gar_Remb_Cert").Visible = True
                    .Fields("lbl_Desc_Gar_Exclusions").Visible = True
                    'le code sert a savoir si je doit mettre la 4 maladies ou 25 maladies graves
                    Select Case Page_Info.MG_Cd_NbMaladie

                        Case "04M"
                            If Page_Info.MG_1__GAR_MG_Reg = True Or Page_Info.MG_2__GAR_MG_Reg = True Then
                                If bTrancheDesc = True Then
                                    .Fields("lbl_Desc_MG_4M").Top = 240
                                    bTrancheDesc = False
                                End If
                                .Fields("lbl_Desc_MG_4M").Visible = True
                                .Fields("lbl_Def_4Maladies").Visible = True
                                .Fields("lbl_Des_Prog_Assist_MG").Visible = True

                            End If
                            If Page_Info.MG_1__GAR_MG_VIE = True Or Page_Info.MG_2__GAR_MG_VIE = True Then
                                If bTrancheDesc = True Then
                                    .Fields("lbl_Desc_MG_4M_AV").Top = 240
                                    bTrancheDesc = False
                                End If
                                .Fields("lbl_Desc_MG_4M_AV").Visible = True
                                .Fields("lbl_Def_4Maladies").Visible = True
                                .Fields("lbl_Des_Prog_Assist_MG").Visible = True
                            End If
                            If Page_Info.MG_1__GAR_MG_RPD = True Or Page_Info.MG_2__GAR_MG_RPD = True Then
                                If bTrancheDesc = True Then
                                    .Fields("lbl_Desc_MG_4M_RDP").Top = 240
                                    bTrancheDesc = False
                                End If
                                .Fields("lbl_Desc_MG_4M_RDP").Visible = True
                                .Fields("lbl_Def_4Maladies").Visible = True
                                .Fields("lbl_Des_Prog_Assist_MG").Visible = True
                            End If

                        Case "25M"
                            If Page_Info.MG_1__GAR_MG_Reg = True Or Page_Info.MG_2__GAR_MG_Reg = True Then
                                If bTrancheDesc = True Then
                                    .Fields("lbl_Desc_MG_25M").Top = 240
                                    bTrancheDesc = False
                                End If
                                .Fields("lbl_Desc_MG_25M").Visible = True
                                .Fields("lbl_Def_25Maladies").Visible = True
                                .Fields("lbl_Des_Prog_Assist_MG").Visible = True
                            End If
                            If Page_Info.MG_1__GAR_MG_VIE = True Or Page_Info.MG_2__GAR_MG_VIE = True Then
                                If bTrancheDesc = True Then
                                    .Fields("lbl_Desc_MG_25M_AV").Top = 240
                                    bTrancheDesc = False
                                End If
                                .Fields("lbl_Desc_MG_25M_AV").Visible = True
                                .Fields("lbl_Def_25Maladies").Visible = True
                                .Fields("lbl_Des_Prog_Assist_MG").Visible = True
                            End If
                            If Page_Info.MG_1__GAR_MG_RPD = True Or Page_Info.MG_2__GAR_MG_RPD = True Then
                                If bTrancheDesc = True Then
                                    .Fields("lbl_Desc_MG_25M_RDP").Top = 240
                                    bTrancheDesc = False
                                End If
                                .Fields("lbl_Desc_MG_25M_RDP").Visible = True
                                .Fields("lbl_Def_25Maladies").Visible = True
                                .Fields("lbl_Des_Prog_Assist_MG").Visible = True
                            End If
                        ' An unknown illness code leaves every critical-illness label and
                        ' definition hidden.
                        Case Else
                            .Fields("lbl_Def_4Maladies").Visible = False
                            .Fields("lbl_Def_25Maladies").Visible = False
                            .Fields("lbl_Des_Prog_Assist_MG").Visible = False
                    End Select

                    ' Garanties hors MG
                    If Page_Info.INV_B__GAR_Acc_N_Integ_ON = True Or
                        Page_Info.INV_C__GAR_Acc_O_Integ_ON = True Then
                        If bTrancheDesc = True Then
                            .Fields("lbl_Desc_Gar_InvTot").Top = 240
                            bTrancheDesc = False
                        End If
                        .Fields("lbl_Desc_Gar_InvTot").Visible = True
                        ' This label is tied only to the accident guarantees; sickness invalidity
                        ' E or F does not show it.
                        .Fields("lbl_Desc_Gar_DispPart").Visible = True
                        bExiste_Montant = True
                    End If
                    If Page_Info.INV_D__GAR_Acc_60_P_ON = True Then
                        If bTrancheDesc = True Then
                            .Fields("lbl_Desc_Gar_InvTot_60").Top = 240
                            bTrancheDesc = False
                        End If
                        .Fields("lbl_Desc_Gar_InvTot_60").Visible = True
                        .Fields("lbl_Desc_Gar_DispPart").Visible = True
                        bExiste_Montant = True
                    End If
                    If Page_Info.INV_E__GAR_Mal_N_Integ_ON = True Or
                        Page_Info.INV_F__GAR_Mal_O_Integ_ON = True Then
                        If bTrancheDesc = True Then
                            .Fields("lbl_Desc_Gar_InvTotMal").Top = 240
                            bTrancheDesc = False
                        End If
                        .Fields("lbl_Desc_Gar_InvTotMal").Visible = True
                        bExiste_Montant = True
                    End If
                    If Page_Info.INV_Inv_Part_GAR_ON = True Then
                        .Fields("lbl_Desc_Gar_InvPart").Visible = True
                        bExiste_Montant = True
                    End If
                    If Page_Info.HOS_I__GAR_Hosp_Acc = True Then
                        If bTrancheDesc = True Then
                            .Fields("lbl_Desc_Gar_HospAcc").Top = 240
                            bTrancheDesc = False
                        End If
                        .Fields("lbl_Desc_Gar_HospAcc").Visible = True
                    End If
                    If Page_Info.HOS_J__GAR_Hosp_Acc_Mal = True Then
                        If bTrancheDesc = True Then
                            .Fields("lbl_Desc_Gar_HospAccMal").Top = 240
                            bTrancheDesc = False
                        End If
                        .Fields("lbl_Desc_Gar_HospAccMal").Visible = True
                    End If
                    If Page_Info.HOS_G__GAR_RembF_Acc = True Then
                        If bTrancheDesc = True Then
                            .Fields("lbl_Desc_Gar_RembFrAcc1").Top = 240
                            .Fields("lbl_Desc_Gar_RembFrAccImg").Top = 690
                            .Fields("lbl_Desc_Gar_RembFrAcc2").Top = 8300
                            bTrancheDesc = False
                        End If
                        .Fields("lbl_Desc_Gar_RembFrAcc1").Visible = True
                        .Fields("lbl_Desc_Gar_RembFrAccImg").Visible = True
                        .Fields("lbl_Desc_Gar_RembFrAcc2").Visible = True
                        ' The full description has a third reimbursement text, which is shown but
                        ' never repositioned.
                        .Fields("lbl_Desc_Gar_RembFrAcc3").Visible = True
                    End If
                    If Page_Info.HOS_H__GAR_RembF_Acc_Mal = True Then
                        If bTrancheDesc = True Then
                            .Fields("lbl_Desc_Gar_RembFrAccMal1").Top = 240
                            .Fields("lbl_Desc_Gar_RembFrAccMal_Img").Top = 780
                            bTrancheDesc = False
                        End If
                        .Fields("lbl_Desc_Gar_RembFrAccMal1").Visible = True
                        .Fields("lbl_Desc_Gar_RembFrAccMal_Img").Visible = True
                        .Fields("lbl_Desc_Gar_RembFrAccMal2").Visible = True
                    End If
                    If Page_Info.HOS_K__GAR_Deces_Mutil = True Then
                        If bTrancheDesc = True Then
                            .Fields("lbl_Desc_Gar_Deces_100").Top = 240
                            .Fields("lbl_Desc_Gar_Deces_200").Top = 240
                            bTrancheDesc = False
                        End If

                        If Page_Info.HOS_K_Mutil_Indem = 100000 Then
                            .Fields("lbl_Desc_Gar_Deces_100").Visible = True
                        End If
                        If Page_Info.HOS_K_Mutil_Indem = 200000 Then
                            .Fields("lbl_Desc_Gar_Deces_200").Visible = True
                        End If
                    End If
                    If Page_Info.HOS_L__GAR_Ass_Vie = True Then
                        If bTrancheDesc = True Then
                            .Fields("lbl_Desc_Gar_AssVie").Top = 240
                            bTrancheDesc = False
                        End If
                        .Fields("lbl_Desc_Gar_AssVie").Visible = True
                    End If
                    If Page_Info.HOS_M__GAR_Fracture = True Then
                        If bTrancheDesc = True Then
                            .Fields("lbl_Desc_Gar_Fract_5").Top = 240
                            .Fields("lbl_Desc_Gar_Fract_10").Top = 240
                            bTrancheDesc = False
                        End If
                        If Page_Info.HOS_M_Fracture_CdIndem = "S" Then
                            .Fields("lbl_Desc_Gar_Fract_5").Visible = True
                        End If
                        If Page_Info.HOS_M_Fracture_CdIndem = "D" Then
                            .Fields("lbl_Desc_Gar_Fract_10").Visible = True
                        End If
                    End If
                    If Page_Info.AUT_N__GAR_Ret_Prime = True Then

                        If Page_Info.AUT_N_Ret_Prime_Option = "au_10A" Then
                            .Fields("lbl_Desc_Gar_RDP_10").Visible = True
                        End If
                        If Page_Info.AUT_N_Ret_Prime_Option = "a_65A" Then
                            .Fields("lbl_Desc_Gar_RDP_65").Visible = True
                        End If
                    End If
                    If Page_Info.AUT_A__GAR_Exo_Prime = True Then
                        .Fields("lbl_Desc_Gar_Exo").Visible = True
                    End If

                End With
            End With
        Catch ex As Exception
            MsgBox(cMOD_NAME & vbCrLf & " Sub RAP_Sec_DescComplete()" & vbCrLf &
                   " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, g_TitreMsgBox)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the critical-illness renewal-rate section. Before the Try, it sums the percentage
    ''' surcharges of the chosen guarantee groups to pick the table title, and the fixed
    ''' critical-illness surcharge to decide whether the extra-premium line appears. The rows come
    ''' from RAP_MG_TABLEAU_REN_CALC_Tous, and each row's fixed surcharge travels in the
    ''' Surprime_AnnMG column.
    ''' </summary>
    Public Sub RAP_Sec_TauxRenouv()
        Dim bExiste_Montant As Boolean = False
        Dim iMontSprimeFIXE As Integer = 0
        Dim iMontSprime As Integer = 0
        Dim sP10 As String = ""
        Dim sP10pt2 As String = ""

        ' Vérification si une SP est présente

        With Page_Info

            ' Only the groups of chosen guarantees count. For example, MG with Sprime_M_G 25 plus
            ' waiver with Sprime_EXO 10 gives 35, so the title mentions the surcharge; when every
            ' sum is zero the plain title is kept.
            If .MG_1__GAR_MG_Reg = True Or
                    .MG_1__GAR_MG_VIE = True Or
                    .MG_1__GAR_MG_RPD = True Then

                iMontSprime = iMontSprime + .Sprime_M_G
                iMontSprimeFIXE = iMontSprimeFIXE + .Sprime_FIXE_M_G

            End If

            If .INV_B__GAR_Acc_N_Integ_ON = True Or
                    .INV_D__GAR_Acc_60_P_ON = True Then
                iMontSprime = iMontSprime + .Sprime_INVAL_Acc

            End If

            If .AUT_A__GAR_Exo_Prime = True Then
                iMontSprime = iMontSprime + .Sprime_EXO
            End If

            If .HOS_G__GAR_RembF_Acc = True Or
                    .HOS_H__GAR_RembF_Acc_Mal = True Or
                    .HOS_H__GAR_RembF_Acc_Mal = True Or
                    .HOS_I__GAR_Hosp_Acc = True Then
                iMontSprime = iMontSprime + .Sprime_HOSP_REMB
            End If


        End With

        ' This runs outside the Try, and an unknown language leaves both texts empty.
        Select Case g_s_Lang
            Case "F"
                If iMontSprime <= 0 Then
                    sP10 = "TAUX DE PRIME PAR 1 000 $ D'ASSURANCE"
                Else
                    sP10 = "TAUX DE PRIME INCLUANT LA SURPRIME PAR 1 000 $ D'ASSURANCE"
                End If
                sP10pt2 = "Cette garantie comporte aussi une surprime annuelle additionnelle de"
            Case "A"
                If iMontSprime <= 0 Then
                    sP10 = "PREMIUM RATE PER $1,000 OF INSURANCE"
                Else
                    sP10 = "PREMIUM RATE INCLUDING EXTRA PREMIUM RATE PER $1,000 OF INSURANCE"
                End If
                sP10pt2 = "In addition, there is an additionnal annual extra premium of"
        End Select

        Try

            ' Same unbinding and first-section handling as the other body sections; because the
            ' summary precedes it, this block normally forces a break before itself.
            With Page_C1RAP.Fields("sub_MG_Taux_Renouv")
                .Subreport.DataSource.ConnectionString = ""
                .Subreport.DataSource.RecordSource = ""
                .Visible = True

                If m_bPremiereSection = True Then
                    m_bPremiereSection = False
                    ' Affichage garde section sur la première page
                    .ForcePageBreak = C1.C1Report.ForcePageBreakEnum.None
                    ' Déplacer la section vers le haut
                    .Top = 0 ' Position en haut de la page (note: en TWIPs)
                Else
                    ' Ajouter ceci pour forcer une page séparée
                    .ForcePageBreak = C1.C1Report.ForcePageBreakEnum.Before
                End If


                With .Subreport
                    .Fields("lblTitre3").Text = sP10


                    ' With no fixed surcharge the amount label is also blanked, so no leftover
                    ' text remains.
                    If iMontSprimeFIXE <= 0 Then
                        .Fields("lblSurprimeFixe").Visible = False
                        .Fields("lblMtSurprimeFixe").Visible = False
                        .Fields("lblMtSurprimeFixe").Text = ""
                    Else
                        .Fields("lblSurprimeFixe").Visible = True
                        .Fields("lblMtSurprimeFixe").Visible = True
                        .Fields("lblSurprimeFixe").Text = sP10pt2
                    End If


                    .Fields("lblNomClient_TR").Text = Me.Rap_Client.Nom & ", " & Me.Rap_Client.Prenom

                    .Fields("lblSexeClient_TR").Text = Get_SexeCd(Me.Rap_Client.Sexe)
                    .Fields("lblAgeClient_TR").Text = Me.Rap_Client.Age_PPA.ToString
                    .Fields("lblFumeurClient_TR").Text = Get_FumeurCd(Me.Rap_Client.Fumeur)

                    ' Same under-18 rule as the other sections.
                    If Me.Rap_Client.Age_PPA < 18 Then
                        .Fields("lblFumeur").Visible = False
                        .Fields("lblFumeurClient_TR").Visible = False
                    End If

                End With

                ' The table is reset and filled before binding. RAP_MG_TABLEAU_REN_CALC_Tous opens
                ' and closes the rate connection itself.
                Call RAP_TauxRenouv_dt_Init()
                Call RAP_MG_TABLEAU_REN_CALC_Tous()

                .Subreport.DataSource.Recordset = m_dt_PAGE_TauxRen
            End With

        Catch ex As Exception
            MsgBox(cMOD_NAME & vbCrLf & " Sub RAP_Sec_TauxRenouv()" & vbCrLf &
                   " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, g_TitreMsgBox)
        End Try
    End Sub
    ''' <summary>
    ''' Reset drops columns, rows and constraints before the nine string columns are redefined, so
    ''' the Clear calls that follow find nothing left to remove.
    ''' </summary>
    Public Sub RAP_TauxRenouv_dt_Init()
        Dim sSource As String = "m_dt_PAGE_TauxRen"

        Try
            m_dt_PAGE_TauxRen.Reset()

            With m_dt_PAGE_TauxRen
                .Clear()
                .Columns.Clear()

                .Columns.Add("Groupe_MG", GetType(String))
                .Columns.Add("Nbr_Maladies", GetType(String))
                .Columns.Add("T10_T20", GetType(String))
                .Columns.Add("Montant_Assurance", GetType(String))
                .Columns.Add("Age_Atteint", GetType(String))
                .Columns.Add("Message", GetType(String))
                .Columns.Add("Taux_1000", GetType(String))
                .Columns.Add("Prime_Annuelle", GetType(String))
                .Columns.Add("Surprime_AnnMG", GetType(String))

            End With


        Catch ex As Exception
            MsgBox(cMOD_NAME & vbCrLf &
                "Sub RAP_TauxRenouv_dt_Init" & vbCrLf &
                " Etape = " & sSource & vbCrLf &
                ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Every "T" is removed from the term, so "T10" is stored as "10" and "T20" as "20", and an
    ''' empty code stays empty. Values go in by position, in the nine-column order of
    ''' RAP_TauxRenouv_dt_Init.
    ''' </summary>
    Public Sub RAP_TauxRenouv_dt_AddRec(sGroupeMG As String, sNbrMal As String, sT10_T20 As String,
                                        sMontant As String, Age As String, sMessage As String,
                                        sTaux1000 As String, sPrimeAnn As String, sSprimeAnMG As String)
        Try
            sT10_T20 = sT10_T20.Trim.Replace("T", "")

            With m_dt_PAGE_TauxRen.Rows
                .Add(sGroupeMG, sNbrMal, sT10_T20, sMontant, Age, sMessage, sTaux1000, sPrimeAnn, sSprimeAnMG)
            End With
        Catch ex As Exception
            MsgBox(cMOD_NAME & vbCrLf &
                    "Sub RAP_TauxRenouv_dt_AddRec" & vbCrLf &
                    ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Ajoute les lignes du tableau des taux de renouvellement pour une garantie maladies graves
    ''' </summary>
    ''' <param name="NoBloc"></param>
    ''' <param name="Mt_Couv"></param>
    ''' <param name="CD_GAR_RVR"></param>
    ''' <param name="CD_T10_20"></param>
    ''' <param name="b_err_Taux"></param>
    ''' <param name="Taux"></param>
    ''' <remarks></remarks>
    Public Sub RAP_MG_TABLEAU_REN_CALC_Un_Seul(ByVal NoBloc As String, ByVal Mt_Couv As Decimal, ByVal CD_GAR_RVR As String, ByVal CD_T10_20 As String, ByRef b_err_Taux As Boolean, ByRef Taux As Decimal)
        ' Adds one renewal row per term step, from the issue age until the age passes 74. Each row
        ' takes its premium and per-1000 rate from PAGE_CALC_MAL_Grave with iBoucle as the offset.
        ' Both are scaled by 1.05 when invalidity B is chosen and then by the percentage
        ' surcharge, and the rate is rounded to four decimals.
        Dim bErreur As Boolean = False

        Dim iAge As Integer = 0
        Dim iAgeCalc As Integer = 0
        Dim iBoucle As Integer = 0
        Dim iCalc As Short = 10

        Dim dSurprimeAnMG As Decimal
        Dim dPrimeCalc As Decimal
        Dim dPrimeAnn As Decimal
        Dim dTaux As Decimal
        Dim dIndividuel As Decimal

        Dim sAgeCalc As String = ""
        Dim sAge As String = " à l'émission"
        Dim sNbrMal As String = ""
        Dim sTaux1000 As String = ""
        Dim sPrimeAnn As String = ""
        Dim sSurprimMGF As String
        Dim sMessage As String = ""
        Dim sDesc_MalGrave As String = ""
        Dim sDesc_Garantie As String = ""

        Dim bTranchePaie As Boolean = False

        Select Case g_s_Lang
            Case "F"
                sAge = " à l'émission"
            Case "A"
                sAge = " at policy issue"
        End Select

        Try
            ' Selon l'age du client on va chercher les taux pour chacune des tranches 
            iAge = Me.Rap_Client.Age_PPA

            ' Follows invalidity guarantee B; when True, the premium, the rate and the fixed
            ' surcharge are multiplied by 1.05.
            bTranchePaie = Me.Page_Info.INV_B__GAR_Acc_N_Integ_ON
            Dim iTxSurprime2 As Integer = Me.Page_Info.Sprime_M_G
            Dim dSprime2 As Decimal = Me.Page_Info.Sprime_FIXE_M_G

            ' A term code other than T10 or T20 keeps the default step of 10.
            Select Case CD_T10_20
                Case "T10"
                    iCalc = 10
                Case "T20"
                    iCalc = 20
            End Select

            ' Example: age 45 with T10 gives rows at 45, 55 and 65 and stops at 75; with T20 it
            ' gives rows at 45 and 65 and stops at 85. An issue age above 74 adds no row.
            For iBoucle = 0 To 70 Step iCalc
                iAgeCalc = iAge + iBoucle
                ' Exit Sub ends the whole method, which has nothing after the loop.
                If iAgeCalc > 74 Then
                    Exit Sub
                End If

                ' Only the first row shows the issue-age caption; later rows show the age reached,
                ' with an empty message.
                If iBoucle = 0 Then
                    sAgeCalc = iAge.ToString
                    sMessage = sAge
                Else
                    sAgeCalc = iAgeCalc.ToString
                    sMessage = ""
                End If

                bErreur = False
                ' The issue age is passed unchanged, and iBoucle tells PAGE_CALC_MAL_Grave how
                ' many years later the rate applies. dTaux and bErreur come back by reference,
                ' which is why bErreur is reset just before.
                dPrimeCalc = PAGE_CALC_MAL_Grave(Mt_Couv, Me.Page_Info.MG_Cd_NbMaladie, CD_GAR_RVR, CD_T10_20,
                                                  Me.Rap_Client.Age_PPA, Me.Rap_Client.Fumeur, Me.Rap_Client.Sexe,
                                                  dTaux, bErreur, sDesc_MalGrave, iBoucle)
                dIndividuel = dTaux
                dPrimeAnn = dPrimeCalc

                'Verifier si la paiement est a l'assurance ou a la banque
                If bTranchePaie = True Then

                    ' Example: a premium of 200.00 and a rate of 2.0000 become 210.00 and 2.1000.
                    dPrimeAnn *= 1.05D
                    dIndividuel *= 1.05D


                End If
                'Verifier si il y a une Surprime (encourant)

                If iTxSurprime2 > 0 Then
                    ' VB's / gives a fractional result, so a surcharge of 25 gives a factor of
                    ' 1.25 and 210.00 becomes 262.50.
                    dPrimeAnn *= (1 + iTxSurprime2 / 100)
                    dIndividuel *= (1 + iTxSurprime2 / 100)
                End If
                dIndividuel = Arondir_4decimales(dIndividuel)

                If dSprime2 > 0D Then
                    ' The fixed surcharge is per 1000 insured: 100000 at 1.50 gives 150.00 a year,
                    ' or 157.50 after the 1.05 factor.
                    dSurprimeAnMG = Mt_Couv / 1000 * dSprime2
                    If bTranchePaie = True Then
                        dSurprimeAnMG *= 1.05D
                        dSprime2 *= 1.05D
                    End If
                    dSurprimeAnMG = ArondirMtDecimal_2decimales(dSurprimeAnMG)
                    dIndividuel = Arondir_4decimales(dIndividuel)
                End If
                ' The empty term keeps the T10/T20 suffix out of the heading, which is upper-cased
                ' for the table.
                sDesc_Garantie = Get_MG_Desc(Me.Page_Info.MG_Cd_NbMaladie, CD_GAR_RVR, "").ToUpper

                'Groupe_MG , Nbr_Maladies , T10_T20 , Montant_Assurance , Age_Atteint , Message , Taux_1000 , Prime_Annuelle , Surprime_AnnMG
                sNbrMal = FORMATER_Dollar_PasCenne(Mt_Couv)
                ' The rate is shown with four decimals and the annual premium with two.
                sTaux1000 = FORMATER_Dollar_Avec4Cennes(dIndividuel)
                sPrimeAnn = FORMATER_Dollar_AvecCenne(dPrimeAnn)
                'Verifier si il y a une message de surprime 
                If iBoucle = 0 Then
                    ' The fixed surcharge is formatted only on the first row and stored in
                    ' Rap_Info.MtSprime_Fixe_MG; later rows reuse that text. With no fixed
                    ' surcharge dSurprimeAnMG stays 0 and is still formatted, followed by a
                    ' period.
                    sSurprimMGF = FORMATER_Dollar_AvecCenne(dSurprimeAnMG).Trim & "."
                    Rap_Info.MtSprime_Fixe_MG = sSurprimMGF
                Else
                    sSurprimMGF = Rap_Info.MtSprime_Fixe_MG
                End If

                Call RAP_TauxRenouv_dt_AddRec(NoBloc, sDesc_Garantie, CD_T10_20, sNbrMal, sAgeCalc, sMessage, sTaux1000, sPrimeAnn, sSurprimMGF)

            Next

        Catch ex As Exception
            MsgBox(cMOD_NAME & vbCrLf & " Sub  RAP_MG_TABLEAU_REN_CALC_Un_Seul ()" & vbCrLf &
                   " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, g_TitreMsgBox)
        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Remplit le tableau des taux de renouvellement pour chaque garantie maladies graves choisie
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub RAP_MG_TABLEAU_REN_CALC_Tous()
        ' Opens the shared rate connection once, then calls RAP_MG_TABLEAU_REN_CALC_Un_Seul for
        ' each chosen critical-illness guarantee in a fixed order with block codes MG1 to MG6. MG1
        ' to MG3 use the first amount and MG4 to MG6 the second. The Finally block closes the
        ' connection even after an error.
        Dim bErreur As Boolean = False
        Dim sNoBloc As String = ""

        Dim dMalGrave1 As Decimal = 0D

        Try
            M_Page.OpenCnn_PG()

            With Page_Info
                If .MG_1__GAR_MG_Reg = True Then
                    sNoBloc = "MG1"
                    Call RAP_MG_TABLEAU_REN_CALC_Un_Seul(sNoBloc, .MG_Montant_1, "REG", .MG_1_T10_20_MG_Reg, bErreur, dMalGrave1)
                End If
                If .MG_1__GAR_MG_VIE = True Then
                    sNoBloc = "MG2"
                    Call RAP_MG_TABLEAU_REN_CALC_Un_Seul(sNoBloc, .MG_Montant_1, "VIE", .MG_1_T10_20_MG_VIE, bErreur, dMalGrave1)
                End If
                If .MG_1__GAR_MG_RPD = True Then
                    sNoBloc = "MG3"
                    Call RAP_MG_TABLEAU_REN_CALC_Un_Seul(sNoBloc, .MG_Montant_1, "RPD", .MG_1_T10_20_MG_RPD, bErreur, dMalGrave1)

                End If

                If .MG_2__GAR_MG_Reg = True Then
                    sNoBloc = "MG4"
                    Call RAP_MG_TABLEAU_REN_CALC_Un_Seul(sNoBloc, .MG_Montant_2, "REG", .MG_2_T10_20_MG_Reg, bErreur, dMalGrave1)

                End If
                If .MG_2__GAR_MG_VIE = True Then
                    sNoBloc = "MG5"
                    Call RAP_MG_TABLEAU_REN_CALC_Un_Seul(sNoBloc, .MG_Montant_2, "VIE", .MG_2_T10_20_MG_VIE, bErreur, dMalGrave1)
                End If
                If .MG_2__GAR_MG_RPD = True Then
                    sNoBloc = "MG6"
                    Call RAP_MG_TABLEAU_REN_CALC_Un_Seul(sNoBloc, .MG_Montant_2, "RPD", .MG_2_T10_20_MG_RPD, bErreur, dMalGrave1)
                End If
            End With

        Catch ex As Exception
            MsgBox(cMOD_NAME & vbCrLf & " Sub  RAP_MG_TABLEAU_REN_CALC_Tous ()" & vbCrLf &
                   " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, g_TitreMsgBox)
        Finally
            M_Page.CloseCnn_PG()
        End Try
    End Sub

    ''' <summary>
    ''' Maps a guarantee key, plus a second parameter for some keys, to a head-office plan code;
    ''' unknown keys or parameters return an empty string. The durations compared with sParam2 are
    ''' the strings "12", "24", "60" and "650", so callers must pass durations as their plain
    ''' ToString text.
    ''' </summary>
    Public Function Get_CodeProtection(ByVal sCodeProt As String, Optional ByVal sParam2 As String = "") As String
        Dim iCodeDAnnee As String = ""
        Dim iCodeDMois As String = ""
        Dim iCodeAMois As String = ""
        Dim iCodeAAnnee As String = ""

        Get_CodeProtection = ""

        ' Each duration is built as a Short and turned into text, so the Case tests below compare
        ' strings, not numbers.
        Dim TEMP_12 As Short = 12
        iCodeDAnnee = TEMP_12.ToString
        Dim TEMP_24 As Short = 24
        iCodeDMois = TEMP_24.ToString
        Dim TEMP_60 As Short = 60
        iCodeAMois = TEMP_60.ToString
        Dim TEMP_650 As Short = 650
        iCodeAAnnee = TEMP_650.ToString

        Try
            Select Case sCodeProt

                Case "INVB"
                    Select Case sParam2
                        ' A Case list matches when either value equals sParam2.
                        Case iCodeDAnnee, iCodeDMois
                            Get_CodeProtection = "PIAN2"
                        Case iCodeAMois, iCodeAAnnee
                            Get_CodeProtection = "PIAN5"
                        Case Else
                            Get_CodeProtection = ""
                    End Select
                Case "INVBP"
                    Get_CodeProtection = "PIPAN"

                Case "INVC"
                    Get_CodeProtection = "PIACI"

                Case "INVCP"
                    Get_CodeProtection = "PIPAI"

                Case "INVD"
                    Get_CodeProtection = "PIA60"

                ' For E only 12, 24 and 60 are mapped; 650 and any other value return an empty
                ' code.
                Case "INVE"
                    Select Case sParam2
                        Case iCodeDAnnee, iCodeDMois
                            Get_CodeProtection = "PIMN2"
                        Case iCodeAMois
                            Get_CodeProtection = "PIMN5"
                        Case Else
                            Get_CodeProtection = ""
                    End Select

                Case "INVEP"
                    Get_CodeProtection = "PIPMN"

                Case "INVF"
                    Get_CodeProtection = "PIMCI"

                Case "INVFP"
                    Get_CodeProtection = "PIPMI"

                Case "HOSG"
                    Get_CodeProtection = "PRFA"

                Case "HOSH"
                    Get_CodeProtection = "PRFAM"

                Case "HOSI"
                    Get_CodeProtection = "PHA"

                Case "HOSJ"
                    Get_CodeProtection = "PHAM"

                Case "HOSK"
                    Select Case sParam2
                        Case "100000"
                            Get_CodeProtection = "PDM10"
                        Case "200000"
                            Get_CodeProtection = "PDM20"
                        Case Else
                            Get_CodeProtection = ""
                    End Select

                Case "HOSL"
                    Get_CodeProtection = "PVIE"

                Case "HOSM"
                    Select Case sParam2
                        Case "S"
                            Get_CodeProtection = "PFRAS"
                        Case "D"
                            Get_CodeProtection = "PFRAD"
                        Case Else
                            Get_CodeProtection = ""
                    End Select

                Case "GRPD"
                    Select Case sParam2
                        Case "au_10A" 'Remboursement de Prime aux 10 ans
                            Get_CodeProtection = "PRP75"
                        Case "a_65A" 'Remb des Primes a 65 ans
                            Get_CodeProtection = "PRP65"
                        Case Else
                            Get_CodeProtection = ""
                    End Select

                Case "EXOI"
                    Get_CodeProtection = "PEXO"

                Case "EXOM"
                    Get_CodeProtection = "PEXOM"

                Case "FRMG"
                    Get_CodeProtection = "PFRMG"

                Case "FRAD"
                    Get_CodeProtection = "PFR00"

                ' An unknown key falls through to an empty code rather than raising.
                Case Else
                    Get_CodeProtection = ""
            End Select


        Catch ex As Exception
            ' On any exception the result is forced back to empty before the message box appears.
            Get_CodeProtection = ""
            MsgBox(cMOD_NAME & vbCrLf & " Fonction Get_CodeProtection()" & vbCrLf &
                   " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, g_TitreMsgBox)
        End Try
    End Function


    ''' <summary>
    ''' Returns True when accident invalidity B or D, any of the seven hospital-group guarantees, or
    ''' premium refund is chosen. Invalidity C, E and F and premium waiver are not checked, so a
    ''' quote with MG and E only still counts as critical-illness only in RAP_SiegeSocial_dt_Fill.
    ''' </summary>
    Public Function Get_AutresGar_Choisies() As Boolean
        Get_AutresGar_Choisies = False

        Try
            With Page_Info
                If .INV_B__GAR_Acc_N_Integ_ON = True Or
                        .INV_D__GAR_Acc_60_P_ON = True Then
                    Get_AutresGar_Choisies = True
                End If

                If .HOS_I__GAR_Hosp_Acc = True Or
                        .HOS_J__GAR_Hosp_Acc_Mal = True Or
                        .HOS_G__GAR_RembF_Acc = True Or
                        .HOS_H__GAR_RembF_Acc_Mal = True Or
                        .HOS_K__GAR_Deces_Mutil = True Or
                        .HOS_L__GAR_Ass_Vie = True Or
                        .HOS_M__GAR_Fracture = True Then
                    Get_AutresGar_Choisies = True
                End If

                If .AUT_N__GAR_Ret_Prime = True Then
                    Get_AutresGar_Choisies = True
                End If
            End With
        Catch ex As Exception
            MsgBox(cMOD_NAME & vbCrLf & " Fonction Get_CodeProtection()" & vbCrLf &
                   " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, g_TitreMsgBox)
        End Try
    End Function

    ''' <summary>
    ''' Formats a per-1000 rate with four decimals: French puts the symbol after the number and
    ''' English before it, using the current culture's separators. For example 2.1 gives " 2.1000 $"
    ''' in French and " $2.1000 " in English. An unknown language returns an empty string.
    ''' </summary>
    Friend Function FORMATER_Dollar_Avec4Cennes(Montant As Decimal) As String
        Dim sTemp As String = ""

        Try
            Select Case g_s_Lang
                Case "F"
                    sTemp = String.Format(" {0:##,###,##0.0000 $}", Montant)
                Case "A"
                    sTemp = String.Format(" {0:$##,####,##0.0000 }", Montant)
            End Select

        Catch ex As Exception
            MsgBox(cMOD_NAME & vbCrLf & "Function FORMATER_Dollar_Entier()" & vbCrLf &
            " Etape =   " & "" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        Finally

        End Try

        FORMATER_Dollar_Avec4Cennes = sTemp
    End Function
    ''' <summary>
    ''' Builds the alternative-amounts section: insured details, then a three-row table of
    ''' critical-illness premiums for the current amount and two alternative amounts. The
    ''' double-asterisk note is hidden first and shown only when the calculation marks a cell.
    ''' </summary>
    Friend Sub RAP_Sec_SoumisAlterMG()

        Dim bAff_Etoile As Boolean = False
        Dim sDateNais As String = ""

        Try
            ' Same unbinding and first-section handling as the other body sections.
            With Page_C1RAP.Fields("sub_Soum_Alter")
                .Subreport.DataSource.ConnectionString = ""
                .Subreport.DataSource.RecordSource = ""
                .Visible = True

                If m_bPremiereSection = True Then
                    m_bPremiereSection = False
                    ' Affichage garde section sur la première page
                    .ForcePageBreak = C1.C1Report.ForcePageBreakEnum.None
                    ' Déplacer la section vers le haut
                    .Top = 0 ' Position en haut de la page (note: en TWIPs)
                Else
                    ' Ajouter ceci pour forcer une page séparée
                    .ForcePageBreak = C1.C1Report.ForcePageBreakEnum.Before
                End If


                With .Subreport
                    .Fields("lblDeuxEtoile").Visible = False
                    ' Client details are written here; no representative block appears in this
                    ' subreport.
                    .Fields("lblClientNom5").Text = Me.Rap_Client.Nom & ", " & Me.Rap_Client.Prenom
                    .Fields("lblClientSexe5").Text = Get_SexeCd(Me.Rap_Client.Sexe)

                    Select Case g_s_Lang
                        Case "F"
                            sDateNais = Format(Me.Rap_Client.DtNais, "dd/MM/yyyy")
                        Case "A"
                            sDateNais = Format(Me.Rap_Client.DtNais, "MM/dd/yyyy")
                    End Select

                    .Fields("lblClientNais5").Text = sDateNais
                    .Fields("lblClientAge5").Text = Me.Rap_Client.Age_PPA.ToString
                    .Fields("lblClientFumeur5").Text = Get_FumeurCd(Me.Rap_Client.Fumeur)

                    If Me.Rap_Client.Age_PPA < 18 Then
                        .Fields("lblFumeur1").Visible = False
                        .Fields("lblClientFumeur5").Visible = False
                    End If

                End With
                ' Init must come before the calculation because the calculation appends rows.
                ' bAff_Etoile comes back by reference.
                Call RAP_SoumisAlterMG_dt_Init()
                Call RAP_MG_SoumAlter_CALC_Tous(bAff_Etoile)
                If bAff_Etoile = True Then
                    .Subreport.Fields("lblDeuxEtoile").Visible = True
                End If
                .Subreport.DataSource.Recordset = m_dt_PAGE_SoumAlter
            End With
        Catch ex As Exception
            ' Unlike the other sections, this one reports errors through MessageBox.Show rather
            ' than MsgBox.
            System.Windows.Forms.MessageBox.Show(ex.Message & vbCrLf &
                " Étape = " & "RAP_Sec_SoumisAlterMG()",
                "Erreur  -  F. Recherche  ", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Warning)
        End Try
    End Sub
    ''' <summary>
    ''' Eleven string columns: sequence, amount, eight premium cells (4 or 25 illnesses, regular or
    ''' life, T10 or T20) and the admin fee.
    ''' </summary>
    Public Sub RAP_SoumisAlterMG_dt_Init()
        Dim sSource As String = "m_dt_PAGE_SiegeSocial"

        Try
            With m_dt_PAGE_SoumAlter

                .Clear()
                .Columns.Clear()

                .Columns.Add("Sequence", GetType(String))
                .Columns.Add("Groupe_Mnt", GetType(String))
                .Columns.Add("T10_MG_4a", GetType(String))
                .Columns.Add("T10_MG_25a", GetType(String))
                .Columns.Add("T10_MG_AV_4a", GetType(String))
                .Columns.Add("T10_MG_AV_25a", GetType(String))
                .Columns.Add("T20_MG_4a", GetType(String))
                .Columns.Add("T20_MG_25a", GetType(String))
                .Columns.Add("T20_MG_AV_4a", GetType(String))
                .Columns.Add("T20_MG_AV_25a", GetType(String))
                .Columns.Add("Frais_Admin", GetType(String))

            End With


        Catch ex As Exception
            MsgBox(cMOD_NAME & vbCrLf &
                "Sub RAP_SoumisAlterMG_dt_Init" & vbCrLf &
                " Etape = " & sSource & vbCrLf &
                ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Adds by position, so the argument order must follow the eleven columns of
    ''' RAP_SoumisAlterMG_dt_Init.
    ''' </summary>
    Public Sub RAP_SoumisAlterMG_dt_AddRec(sSequence As String, sMontant As String,
                                           sT10_MG_4a As String, sT10_MG_25a As String,
                                           sT10_MG_AV_4a As String, sT10_MG_AV_25a As String,
                                           sT20_MG_4a As String, sT20_MG_25a As String,
                                           sT20_MG_AV_4a As String, sT20_MG_AV_25a As String,
                                           sFrAdmin As String)
        Try
            With m_dt_PAGE_SoumAlter.Rows
                .Add(sSequence, sMontant, sT10_MG_4a, sT10_MG_25a, sT10_MG_AV_4a, sT10_MG_AV_25a, sT20_MG_4a, sT20_MG_25a, sT20_MG_AV_4a, sT20_MG_AV_25a, sFrAdmin)
            End With
        Catch ex As Exception
            MsgBox(cMOD_NAME & vbCrLf &
                    "Sub RAP_SoumisAlterMG_dt_AddRec" & vbCrLf &
                    ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' A reflechir pour updater dans le future
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub RAP_MG_SoumAlter_CALC_Tous(ByRef bAff_Etoiles As Boolean)
        ' Column 1 uses the quote's first critical-illness amount, and columns 2 and 3 use the two
        ' alternative amounts. Each row gets eight premiums from RAP_CALC_MG_PRIMES_Indiv (04M/25M
        ' × REG/VIE × T10/T20) plus the same annual admin fee. The connection opens once before
        ' the loop and closes in Finally.
        Dim bErreur As Boolean = False
        Dim bTranchePaie As Boolean = False
        Dim bEtoiles As Boolean = False

        Dim iAge As Integer = 0
        Dim iMontantCol As Integer = 0

        Dim sAge As String = ""
        Dim sMontantCol As String = ""
        Dim sMontant As String = ""
        Dim sFrAdmin As String = ""
        Dim sSexe As String = ""
        Dim sFumeur As String = ""

        Dim dMontant As Decimal = 0D
        Dim dMontantIHV_4M_T10 As Decimal = 0D
        Dim dMontantIHV_25M_T10 As Decimal = 0D
        Dim dMontantIHV_4M_T20 As Decimal = 0D
        Dim dMontantIHV_25M_T20 As Decimal = 0D

        Dim dMontantIHV_4M_T10_V As Decimal = 0D
        Dim dMontantIHV_25M_T10_V As Decimal = 0D
        Dim dMontantIHV_4M_T20_V As Decimal = 0D
        Dim dMontantIHV_25M_T20_V As Decimal = 0D
        Dim dFraisAdmin_Alter_MG As Decimal = 0D

        Dim sMtPr4_T10 As String = ""
        Dim sMtPr25_T10 As String = ""
        Dim sMtPr4_T10_V As String = ""
        Dim sMtPr25_T10_V As String = ""
        Dim sMtPr4_T20 As String = ""
        Dim sMtPr25_T20 As String = ""
        Dim sMtPr4_T20_V As String = ""
        Dim sMtPr25_T20_V As String = ""

        Dim dTaux As Decimal = 0

        Try
            With Page_Info

                iAge = Me.Rap_Client.Age_PPA
                sSexe = Me.Rap_Client.Sexe
                sFumeur = Me.Rap_Client.Fumeur

                ' The admin fee is formatted once and repeated on all three rows.
                sFrAdmin = FORMATER_Dollar_AvecCenne(Me.Page_Calc.Frais_Admin_An)

                M_Page.OpenCnn_PG()

                For iMontantCol = 1 To 3

                    sMontantCol = iMontantCol.ToString

                    ' The displayed amount and the calculated amount come from the same field, so
                    ' the row label always matches its premiums.
                    Select Case iMontantCol

                        Case 1
                            dMontant = .MG_Montant_1
                            sMontant = FORMATER_Dollar_PasCenne(.MG_Montant_1)

                        Case 2
                            dMontant = .MG_Alter_Rap_Mt_1
                            sMontant = FORMATER_Dollar_PasCenne(.MG_Alter_Rap_Mt_1)

                        Case 3
                            dMontant = .MG_Alter_Rap_Mt_2
                            sMontant = FORMATER_Dollar_PasCenne(.MG_Alter_Rap_Mt_2)

                        Case Else
                            dMontant = 0D
                            sMontant = FORMATER_Dollar_PasCenne(0D)
                    End Select

                    ' dTaux is reset before each call because it is returned by reference.
                    dTaux = 0D
                    dMontantIHV_4M_T10 = RAP_CALC_MG_PRIMES_Indiv(dMontant, "04M", "REG", "T10", bErreur, dTaux)
                    sMtPr4_T10 = FORMATER_Dollar_AvecCenne(dMontantIHV_4M_T10)

                    dTaux = 0D
                    dMontantIHV_25M_T10 = RAP_CALC_MG_PRIMES_Indiv(dMontant, "25M", "REG", "T10", bErreur, dTaux)
                    sMtPr25_T10 = FORMATER_Dollar_AvecCenne(dMontantIHV_25M_T10)

                    dTaux = 0D
                    dMontantIHV_4M_T10_V = RAP_CALC_MG_PRIMES_Indiv(dMontant, "04M", "VIE", "T10", bErreur, dTaux)
                    sMtPr4_T10_V = FORMATER_Dollar_AvecCenne(dMontantIHV_4M_T10_V)

                    dTaux = 0D
                    dMontantIHV_25M_T10_V = RAP_CALC_MG_PRIMES_Indiv(dMontant, "25M", "VIE", "T10", bErreur, dTaux)
                    sMtPr25_T10_V = FORMATER_Dollar_AvecCenne(dMontantIHV_25M_T10_V)

                    ' A regular premium higher than the life premium for the same illness count
                    ' and term gets " **" appended and sets bEtoiles, which later shows the note.
                    ' For example, REG 31.50 against VIE 29.00 marks the REG cell.
                    If dMontantIHV_4M_T10 > dMontantIHV_4M_T10_V Then
                        bEtoiles = True
                        sMtPr4_T10 = sMtPr4_T10 & " **"
                    End If
                    If dMontantIHV_25M_T10 > dMontantIHV_25M_T10_V Then
                        bEtoiles = True
                        sMtPr25_T10 = sMtPr25_T10 & " **"
                    End If

                    ' The same four calculations and comparisons are repeated for the 20-year
                    ' term.
                    dTaux = 0D
                    dMontantIHV_4M_T20 = RAP_CALC_MG_PRIMES_Indiv(dMontant, "04M", "REG", "T20", bErreur, dTaux)
                    sMtPr4_T20 = FORMATER_Dollar_AvecCenne(dMontantIHV_4M_T20)

                    dTaux = 0D
                    dMontantIHV_25M_T20 = RAP_CALC_MG_PRIMES_Indiv(dMontant, "25M", "REG", "T20", bErreur, dTaux)
                    sMtPr25_T20 = FORMATER_Dollar_AvecCenne(dMontantIHV_25M_T20)

                    dTaux = 0D
                    dMontantIHV_4M_T20_V = RAP_CALC_MG_PRIMES_Indiv(dMontant, "04M", "VIE", "T20", bErreur, dTaux)
                    sMtPr4_T20_V = FORMATER_Dollar_AvecCenne(dMontantIHV_4M_T20_V)

                    dTaux = 0D
                    dMontantIHV_25M_T20_V = RAP_CALC_MG_PRIMES_Indiv(dMontant, "25M", "VIE", "T20", bErreur, dTaux)
                    sMtPr25_T20_V = FORMATER_Dollar_AvecCenne(dMontantIHV_25M_T20_V)

                    If dMontantIHV_4M_T20 > dMontantIHV_4M_T20_V Then
                        bEtoiles = True
                        sMtPr4_T20 = sMtPr4_T20 & " **"
                    End If
                    If dMontantIHV_25M_T20 > dMontantIHV_25M_T20_V Then
                        bEtoiles = True
                        sMtPr25_T20 = sMtPr25_T20 & " **"
                    End If
                    'Si rafu changer code et message la
                    If iAge < 18 Then
                        ' Under 18, the four 4-illness cells become N/D or N/A after the asterisk
                        ' test, so any marker on them is overwritten while bEtoiles may already be
                        ' True.
                        Call Get_Gar4MG_ND(sMtPr4_T10, sMtPr4_T10_V, sMtPr4_T20, sMtPr4_T20_V)
                    End If

                    ' One row per amount, with the sequence "1", "2" or "3".
                    Call RAP_SoumisAlterMG_dt_AddRec(sMontantCol, sMontant,
                                           sMtPr4_T10, sMtPr25_T10,
                                           sMtPr4_T10_V, sMtPr25_T10_V,
                                           sMtPr4_T20, sMtPr25_T20,
                                           sMtPr4_T20_V, sMtPr25_T20_V, sFrAdmin)

                Next
            End With
            ' Set only after the loop finishes; an exception leaves the caller's flag unchanged.
            bAff_Etoiles = bEtoiles

        Catch ex As Exception
            MsgBox(cMOD_NAME & vbCrLf & " Sub  RAP_MG_SoumAlter_CALC_Tous ()" & vbCrLf &
                   " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, g_TitreMsgBox)
        Finally
            M_Page.CloseCnn_PG()
        End Try
    End Sub

    ''' <summary>
    ''' Computes one cell of the alternatives table. The base premium comes from PAGE_CALC_MAL_Grave
    ''' at the issue age (offset 0). It is scaled by 1.05 when invalidity B is chosen and by the
    ''' percentage surcharge, rounded, and the fixed per-1000 surcharge is added. The Finally block
    ''' returns that total multiplied by 0.09 and rounded to two decimals, and it also sets the
    ''' error flag and the rate on every path.
    ''' </summary>
    Public Function RAP_CALC_MG_PRIMES_Indiv(Mt_Couv As Decimal, Nbr_Mal As String, CD_GAR_RVR As String,
                                             CD_T10_20 As String, ByRef b_err_Taux As Boolean, ByRef Taux As Decimal) As Decimal
        Dim bErreur As Boolean = False

        Dim dMontant As Decimal = 0D
        Dim dSprime1000 As Decimal = 0D

        Dim dSprime1000_Frais As Decimal = 0D
        Dim dTauxIndividuel As Decimal = 0D

        Dim sDesc_MalGrave As String = ""

        Dim iTx_SprimeMG As Integer = 0

        Dim dMontant_Sprime As Decimal = 0D
        Dim bTranchePaie As Boolean = False
        Dim dTotChaquemisA_1000 As Decimal = 0D

        Try

            bErreur = False
            dMontant = PAGE_CALC_MAL_Grave(Mt_Couv, Nbr_Mal, CD_GAR_RVR, CD_T10_20, Me.Rap_Client.Age_PPA,
                                          Me.Rap_Client.Fumeur, Me.Rap_Client.Sexe, dTauxIndividuel, bErreur, sDesc_MalGrave, 0)

            ' Follows invalidity guarantee B, as in the renewal table.
            bTranchePaie = Me.Page_Info.INV_B__GAR_Acc_N_Integ_ON

            iTx_SprimeMG = Me.Page_Info.Sprime_M_G
            dMontant_Sprime = Me.Page_Info.Sprime_FIXE_M_G

            dTotChaquemisA_1000 = dMontant

            'Verifier si la paiement est a l'assurance ou a la banque
            If bTranchePaie = True Then

                ' Example: 200.00 becomes 210.00 here and 262.50 with a surcharge of 25. A fixed
                ' 1.50 on 100000 then adds 157.50, giving 420.00, and the value returned is 420.00
                ' × 0.09 = 37.80.
                dTotChaquemisA_1000 *= 1.05D

            End If
            'Verifier si il y a une Surprime (encourant)

            If iTx_SprimeMG > 0 Then
                dTotChaquemisA_1000 *= (1 + iTx_SprimeMG / 100)
            End If

            ' Rounded before the fixed surcharge is added, so the sum is of two values that each
            ' have two decimals.
            dTotChaquemisA_1000 = ArondirMtDecimal_2decimales(dTotChaquemisA_1000)
            If dMontant_Sprime > 0D Then
                dSprime1000_Frais = Mt_Couv / 1000 * dMontant_Sprime

                'Verifier si la paiement est a l'assurance ou a la banque
                If bTranchePaie = True Then

                    dSprime1000_Frais *= 1.05D

                End If
                ' The fixed part is rounded on its own before it joins the total.
                dSprime1000_Frais = ArondirMtDecimal_2decimales(dSprime1000_Frais)
                dTotChaquemisA_1000 += dSprime1000_Frais
            End If

        Catch ex As Exception
            MsgBox(cMOD_NAME & vbCrLf & " Sub RAP_CALC_MG_PRIMES_Indiv ()" & vbCrLf &
                   " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, g_TitreMsgBox)
        Finally
            b_err_Taux = bErreur
            Taux = dTauxIndividuel
            dTotChaquemisA_1000 = ArondirMtDecimal_2decimales(dTotChaquemisA_1000)
            ' Runs on every path, so after an exception the partial total is still scaled and
            ' returned.
            dSprime1000 = ArondirMtDecimal_2decimales(dTotChaquemisA_1000 * 0.09)
            RAP_CALC_MG_PRIMES_Indiv = dSprime1000
        End Try
    End Function
    ''' <summary>
    ''' Replaces the four 4-illness cells of one alternatives row with the language's not-available
    ''' text; with an unknown language they become empty strings.
    ''' </summary>
    Public Sub Get_Gar4MG_ND(ByRef sMtPr4_T10 As String, ByRef sMtPr4_T10_V As String, ByRef sMtPr4_T20 As String, ByRef sMtPr4_T20_V As String)
        Dim sMntEtats As String = ""

        Try
            Select Case g_s_Lang
                Case "F"
                    sMntEtats = "N/D"
                Case "A"
                    sMntEtats = "N/A"
            End Select

            sMtPr4_T10 = sMntEtats
            sMtPr4_T10_V = sMntEtats
            sMtPr4_T20 = sMntEtats
            sMtPr4_T20_V = sMntEtats


        Catch ex As Exception
            MsgBox(cMOD_NAME & vbCrLf & " Sub Get_Gar4MG_ND()" & vbCrLf &
                   " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, g_TitreMsgBox)
        End Try
    End Sub

    ''' <summary>
    ''' Dashes, parentheses and spaces are stripped only to test the length. With ten or more
    ''' characters left, the original text is returned without its parentheses but with its dashes
    ''' and spaces: "(123) 456-7890" becomes "123 456-7890". Shorter input returns a single space,
    ''' and Nothing raises on Replace, which is caught and yields "".
    ''' </summary>
    Public Function Format_NoTel(sNoTel As String) As String
        Dim sTempNoTel As String = ""

        Format_NoTel = ""
        Try

            sTempNoTel = sNoTel

            sTempNoTel = sTempNoTel.Replace("-", "")
            sTempNoTel = sTempNoTel.Replace("(", "")
            sTempNoTel = sTempNoTel.Replace(")", "")
            sTempNoTel = sTempNoTel.Replace(" ", "")
            sTempNoTel = sTempNoTel.Trim

            ' The length test counts every remaining character, not only digits, so letters or
            ' dots count toward the ten.
            If sTempNoTel.Length >= 10 Then
                sNoTel = sNoTel.Replace("(", "")
                sNoTel = sNoTel.Replace(")", "")
                Format_NoTel = sNoTel
            Else
                Format_NoTel = " "
            End If


        Catch ex As Exception
            MsgBox(cMOD_NAME & vbCrLf &
             " Fonction Format_NoTel()" & vbCrLf &
             " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, g_TitreMsgBox)
        End Try
    End Function

    ''' <summary>
    ''' Returns True when any chosen guarantee group has a nonzero fixed or percentage surcharge.
    ''' For example, MG chosen with Sprime_M_G 0 and Sprime_FIXE_M_G 1.5 gives 1.5, which is above
    ''' 0. Surcharges of groups that are not chosen are ignored.
    ''' </summary>
    Public Function Verif_Surprime() As Boolean
        Dim dTemp_Prime As Decimal = 0
        Verif_Surprime = False

        Try
            With Page_Info
                If .MG_1__GAR_MG_Reg = True Or
                .MG_1__GAR_MG_VIE = True Or
                .MG_1__GAR_MG_RPD = True Then
                    dTemp_Prime = dTemp_Prime + .Sprime_FIXE_M_G + .Sprime_M_G
                End If

                If .HOS_L__GAR_Ass_Vie = True Then
                    dTemp_Prime = dTemp_Prime + .Sprime_FIXE_VIE + .Sprime_VIE
                End If

                If .INV_B__GAR_Acc_N_Integ_ON = True Or
                .INV_D__GAR_Acc_60_P_ON = True Then
                    dTemp_Prime = dTemp_Prime + .Sprime_INVAL_Acc
                End If

                If .INV_E__GAR_Mal_N_Integ_ON = True Then
                    dTemp_Prime = dTemp_Prime + .Sprime_INVAL_Mal
                End If

                If .AUT_A__GAR_Exo_Prime = True Then
                    dTemp_Prime = dTemp_Prime + .Sprime_EXO
                End If

                If .HOS_G__GAR_RembF_Acc = True Or
                .HOS_H__GAR_RembF_Acc_Mal = True Or
                .HOS_H__GAR_RembF_Acc_Mal = True Or
                .HOS_I__GAR_Hosp_Acc = True Then
                    dTemp_Prime = dTemp_Prime + .Sprime_HOSP_REMB
                End If
            End With

            ' Only a strictly positive sum counts, so a zero sum keeps the plain premium caption
            ' in the summary.
            If dTemp_Prime > 0D Then Verif_Surprime = True


        Catch ex As Exception
            MsgBox(cMOD_NAME & vbCrLf &
            " Fonction Verif_Surprime()" & vbCrLf &
             " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, g_TitreMsgBox)
        End Try
    End Function

    ''' <summary>
    ''' Maps "H" and "F", in either case, to the sex code RAP_Init_Langue set for the language; any
    ''' other value returns "".
    ''' </summary>
    Public Function Get_SexeCd(sSexe As String) As String
        Get_SexeCd = ""
        Try

            Select Case sSexe
                Case "H"
                    Get_SexeCd = m_sHomme
                Case "F"
                    Get_SexeCd = m_sFemme
            End Select
        Catch ex As Exception
            MsgBox(cMOD_NAME & vbCrLf &
             " Fonction Get_SexeCd()" & vbCrLf &
             " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, g_TitreMsgBox)
        End Try
    End Function

    ''' <summary>
    ''' The smoker value must be the French word "Oui" or "Non" whatever the report language; it is
    ''' translated through m_sOui and m_sNon, and any other value returns "".
    ''' </summary>
    Public Function Get_FumeurCd(sFumeur As String) As String
        Get_FumeurCd = ""
        Try

            Select Case sFumeur
                Case "Oui"
                    Get_FumeurCd = m_sOui
                Case "Non"
                    Get_FumeurCd = m_sNon
            End Select
        Catch ex As Exception
            MsgBox(cMOD_NAME & vbCrLf &
             " Fonction Get_FumeurCd()" & vbCrLf &
             " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, g_TitreMsgBox)
        End Try
    End Function
    ''' <summary>
    ''' Called by FlushData. It clears the rows of each of the five DataTables held by the instance,
    ''' then disposes it.
    ''' </summary>
    Public Sub CleanDataTables()
        m_dt_PAGE_Sommaire.Clear()
        m_dt_PAGE_Sommaire.Dispose()
        m_dt_PAGE_TauxRen.Clear()
        m_dt_PAGE_TauxRen.Dispose()
        m_dt_PAGE_SoumAlter.Clear()
        m_dt_PAGE_SoumAlter.Dispose()
        m_dt_PAGE_SiegeSocial.Clear()
        m_dt_PAGE_SiegeSocial.Dispose()
        m_dt_PAGE_ExigencesSel.Clear()
        m_dt_PAGE_ExigencesSel.Dispose()
    End Sub


End Class
