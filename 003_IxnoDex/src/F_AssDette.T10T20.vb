' Checks the T10, T20 and DMA insured amounts typed on the debt-insurance form, writing any error
' text into a caller-supplied message and onto the form's error provider, and saves the checkbox
' and amount state through a C_T10T20Connexe object. A report routine renders the sections chosen
' by the m_b_Sec_ flags into a timestamped file in the temp folder, and a separate helper joins
' two PDF files into a new temporary PDF with PdfSharp. The refund-option combo is filled
' according to client age and premium structure. Selecting a row writes its code back to m_cProg_A
' and triggers a premium recalculation, and a reset routine clears those same fields. Option
' Compare Text makes every string comparison here case-insensitive, including the "A65" test and
' the language Select Case.
Option Compare Text

Imports System.IO
Imports C1.C1Report
Imports System.Drawing.Drawing2D
Imports PdfSharp
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid


Partial Public Class F_AssDette
    Inherits System.Windows.Forms.Form

#Region "Private Enums and Const"
    Private Enum ceT10T20Checked
        Aucune = 1
        Abregee = 2
        Complete = 3
        T10 = 4
        T20 = 5
        ExoPrime = 5
    End Enum

    ''' <summary>
    ''' Two decimal amounts kept side by side, one for the SansAssVie case and one for the
    ''' AvecAssVie case.
    ''' </summary>
    Structure stMtPrimesMensComp
        Public dMt_SansAssVie As Decimal
        Public dMt_AvecAssVie As Decimal
    End Structure

    ''' <summary>
    ''' The same pair as stMtPrimesMensComp, but held as text.
    ''' </summary>
    Structure stMtPrimesMensCompStr
        Public sMt_SansAssVie As String
        Public sMt_AvecAssVie As String
    End Structure

#End Region

    'Infos Soumission/Mandat

    'CrossRef

    'Assurance Dette Choix
    Friend m_b_Sec_Couv, m_b_Sec_SomaireTaux, m_b_Sec_ResumeProtect, m_b_Sec_DescComplet, _
           m_b_Sec_TableauComp As Boolean

#Region "Méthodes permises de l'extérieur"
    ''' <summary>
    ''' Joins two PDF files into a new one in the user's temp folder and returns the new path. Every
    ''' page of the first file comes first, followed by every page of the second. For example, a
    ''' 3-page file and a 2-page file give a 5-page result. The two input files are only read.
    ''' </summary>
    Private Function MergeRapports(ByVal psPriPathAndFileName As String, ByVal psSecPathAndFileName As String) As String

        Dim SourceFileName As String
        Dim DestinationFileName As String
        Dim li, lf As Integer
        Dim ppage As PdfSharp.Pdf.PdfPage
        Dim reader1 As PdfSharp.Pdf.PdfDocument
        Dim reader2 As PdfSharp.Pdf.PdfDocument

        Dim MergeFilename As String = ""
        Dim MergePath As String = System.IO.Path.GetTempPath()

        SourceFileName = psPriPathAndFileName
        DestinationFileName = psSecPathAndFileName

        ' PdfSharp only lets pages be added to another document when the source was opened in
        ' Import mode, so both files are opened that way.
        reader1 = PdfSharp.Pdf.IO.PdfReader.Open(SourceFileName, PdfSharp.Pdf.IO.PdfDocumentOpenMode.Import)
        reader2 = PdfSharp.Pdf.IO.PdfReader.Open(DestinationFileName, PdfSharp.Pdf.IO.PdfDocumentOpenMode.Import)
        Dim outputDocument As PdfSharp.Pdf.PdfDocument = New PdfSharp.Pdf.PdfDocument

        ' The name is the "SOU_" prefix followed by day, month, year and time down to the second,
        ' in the temp folder.
        MergeFilename = MergePath & Date.Now.ToString("SOU_dd_M_yyyy_HH_mm_ss") & ".pdf"

        outputDocument.PageLayout = PdfSharp.Pdf.PdfPageLayout.OneColumn
        li = 0
        lf = reader1.PageCount
        ' Each page of the first document is added to the output in order. The second loop then
        ' appends the second document's pages after them.
        Do While li < lf
            ppage = reader1.Pages(li)
            ppage = outputDocument.AddPage(ppage)
            li = li + 1
        Loop

        li = 0
        lf = reader2.PageCount
        Do While li < lf
            ppage = reader2.Pages(li)
            ppage = outputDocument.AddPage(ppage)
            li = li + 1
        Loop

        ' Nothing is written to disk until this call. If an open or an add throws earlier, the
        ' exception reaches the caller, because this function has no Try.
        outputDocument.Save(MergeFilename)
        Return MergeFilename

    End Function

    ''' <summary>
    ''' Returns False when any check fails. Each failure appends its own line to psMessage, and
    ''' because psMessage is ByRef, text the caller already put there is kept and added to.
    ''' </summary>
    Private Function FormulaireT10T20Valide(ByRef psMessage As String) As Boolean
        'Valide le formulaire
        Dim bRet As Boolean = True
        Dim sThisFunctionName As String
        Dim bValue As Boolean
        sThisFunctionName = "F_AssDette.FormulaireT10T20Valide"

        Try
            'Si aucun choix coché alors ne pas continuer.
            If chk_T10.Checked = False And chk_T20.Checked = False Then
                psMessage = psMessage & coT10T20_Labels.Vous_devez_choisir_au_moins_un_type_assurance_temporaire & vbNewLine
                bRet = False
            End If

            ' Each amount box is checked on its own, whether or not its T10 or T20 checkbox is
            ' ticked. The reason text comes from GetMoneyTextboxErrMessage.
            If txt_CapAssT10.OnError Then
                bRet = False
                psMessage = psMessage & GetMoneyTextboxErrMessage(txt_CapAssT10, "T10") & vbNewLine
            End If

            If txt_CapAssT20.OnError Then
                bRet = False
                psMessage = psMessage & GetMoneyTextboxErrMessage(txt_CapAssT20, "T20") & vbNewLine
            End If

            If txt_DMA_CapAss.OnError Then
                bRet = False
                psMessage = psMessage & GetMoneyTextboxErrMessage(txt_DMA_CapAss, "DMA") & vbNewLine
            End If

            'Validations croisées
            If Not txt_CapAssT10.OnError And Not txt_CapAssT20.OnError And Not txt_DMA_CapAss.OnError Then
                ' The cross checks run only when all three boxes passed their own validation.
                ' bValue records whether either cross check flagged the boxes.
                bValue = False
                ' The DMA amount may not exceed T10 plus T20. For example, T10 500000 and T20
                ' 400000 give 900000, so a DMA of 1000000 marks all three boxes.
                If txt_DMA_CapAss.Value > (txt_CapAssT10.Value + txt_CapAssT20.Value) Then
                    ErrProvider.SetError(txt_DMA_CapAss, coT10T20_Labels.MontantDMASuperieur)
                    txt_DMA_CapAss.OnGroupError = True
                    ErrProvider.SetError(txt_CapAssT10, coT10T20_Labels.MontantDMASuperieur)
                    txt_CapAssT10.OnGroupError = True
                    ErrProvider.SetError(txt_CapAssT20, coT10T20_Labels.MontantDMASuperieur)
                    txt_CapAssT20.OnGroupError = True
                    bValue = True
                    bRet = False
                    psMessage = psMessage & coT10T20_Labels.MontantDMASuperieur & vbNewLine
                End If

                ' The combined T10 and T20 amount is capped at 2000000. For example, 1200000 plus
                ' 900000 gives 2100000, which marks both boxes with the policy-limit message.
                If (txt_CapAssT10.Value + txt_CapAssT20.Value) > 2000000 Then
                    ErrProvider.SetError(txt_CapAssT10, coT10T20_Labels.LimitePolice)
                    txt_CapAssT10.OnGroupError = True
                    ErrProvider.SetError(txt_CapAssT20, coT10T20_Labels.LimitePolice)
                    txt_CapAssT20.OnGroupError = True
                    bValue = True
                    bRet = False
                    psMessage = psMessage & coT10T20_Labels.LimitePolice & vbNewLine
                End If

                ' The provider errors on the three boxes are cleared only when neither cross check
                ' failed. Their OnGroupError flags are not touched here.
                If bValue = False Then
                    ErrProvider.SetError(txt_DMA_CapAss, "")
                    ErrProvider.SetError(txt_CapAssT10, "")
                    ErrProvider.SetError(txt_CapAssT20, "")
                End If

            End If

        Catch ex As Exception
            ' If an exception is caught, it is logged and shown, and the function returns whatever
            ' bRet held when the exception occurred.
            WriteErrLog(sThisFunctionName, ex.Message)
            MsgBox("Forme AssDette" & vbNewLine & sThisFunctionName & vbNewLine & ex.Message, MsgBoxStyle.Exclamation)
        End Try
        Return bRet

    End Function

    ''' <summary>
    ''' Builds one message line from the box's ValidationFailureCause, naming the box by
    ''' psControlDisplayName. The out-of-range case adds the box's MinRange and MaxRange, formatted
    ''' in dollars without cents.
    ''' </summary>
    Private Function GetMoneyTextboxErrMessage(ByVal poMoneyTextBox As LS_dotNetControls.MoneyTextBox, ByVal psControlDisplayName As String) As String
        Dim sRet As String = ""
        Dim sThisFunctionName As String = "F_T10T20.GetMoneyTextboxErrMessage"

        Try

            ' Any failure cause not listed below leaves the result as an empty string.
            Select Case poMoneyTextBox.ValidationFailureCause
                Case LS_dotNetControls.MoneyTextBox.eValidationFailureCause.FormatInvalide
                    sRet = sRet & coT10T20_Labels.Le_montant_de_capital_assure & " " & psControlDisplayName & " " & coT10T20_Labels.Saisie_est_invalide & vbNewLine
                Case LS_dotNetControls.MoneyTextBox.eValidationFailureCause.ValeurNulle
                    sRet = sRet & coT10T20_Labels.Le_montant_de_capital_assure & " " & psControlDisplayName & " " & coT10T20_Labels.Est_obligatoire & vbNewLine
                Case LS_dotNetControls.MoneyTextBox.eValidationFailureCause.MontantHorsLimite
                    sRet = sRet & coT10T20_Labels.Le_montant_de_capital_assure & " " & psControlDisplayName & " " & _
                        coT10T20_Labels.Doit_etre_compris_entre & " " & FORMATER_Dollar_PasCenne(CDec(poMoneyTextBox.MinRange)) & " " & _
                        coT10T20_Labels.Et & " " & FORMATER_Dollar_PasCenne(CDec(poMoneyTextBox.MaxRange)) & vbNewLine
            End Select
        Catch ex As Exception
            WriteErrLog(sThisFunctionName, ex.Message)
            MsgBox("Forme AssDette" & vbNewLine & sThisFunctionName & vbNewLine & ex.Message, MsgBoxStyle.Exclamation)
        End Try

        Return sRet

    End Function

    ''' <summary>
    ''' Builds the message from the label function given the display name, ending with a newline so
    ''' it can be appended like the other messages.
    ''' </summary>
    Private Function GetMoneyTextboxErrMessageWhenBlank(ByVal poMoneyTextBox As LS_dotNetControls.MoneyTextBox, ByVal psControlDisplayName As String) As String
        Dim sRet As String = ""
        sRet = coT10T20_Labels.Lorsque_la_boite_cocher(psControlDisplayName) & vbNewLine
        Return sRet

    End Function

    ''' <summary>
    ''' Copies the client data, the tick state of each checkbox and the insured amounts into a new
    ''' C_T10T20Connexe tied to the debt-insurance parent type, then saves it.
    ''' </summary>
    Private Sub SaveT10T20()
        'Save
        Dim oT10T20Connexe As New C_T10T20Connexe

        oT10T20Connexe.T10T20_ConnexeParentType = C_T10T20Connexe.eConnexeParentType.AssurDette
        oT10T20Connexe.T10T20_NoClient = m_cClient_EC.No_Client

        ' If both boxes are ticked, Abregee wins and the type is saved as Sommaire. If neither is
        ' ticked, the type is Undefined.
        If chk_T10T20_Abregee.Checked Then
            oT10T20Connexe.T10T20_TypeSoumission = C_T10T20Connexe.eTypeSoumission.Sommaire
        ElseIf chk_T10T20_Complete.Checked Then
            oT10T20Connexe.T10T20_TypeSoumission = C_T10T20Connexe.eTypeSoumission.Complete
        Else
            oT10T20Connexe.T10T20_TypeSoumission = C_T10T20Connexe.eTypeSoumission.Undefined
        End If

        oT10T20Connexe.T10T20_TitulaireNom = m_cProg_A.Cli_Titulaire
        oT10T20Connexe.T10T20_Age = m_cClient_EC.Age_DA
        oT10T20Connexe.T10T20_Sexe = m_cClient_EC.Sexe
        oT10T20Connexe.T10T20_Fumeur = m_cClient_EC.Fumeur
        oT10T20Connexe.T10T20_T10 = chk_T10.Checked
        ' Amounts are stored as they stand, even when the matching checkbox is cleared.
        oT10T20Connexe.T10T20_T10_CapAss = txt_CapAssT10.Value
        oT10T20Connexe.T10T20_T20 = chk_T20.Checked
        oT10T20Connexe.T10T20_T20_CapAss = txt_CapAssT20.Value
        oT10T20Connexe.T10T20_ExoPrimes = chk_exo_primes.Checked
        oT10T20Connexe.T10T20_DMA = chk_DMA.Checked
        oT10T20Connexe.T10T20_DMA_CapAss = txt_DMA_CapAss.Value
        oT10T20Connexe.T10T20_CapAss1 = txt_CapAss1.Value
        oT10T20Connexe.T10T20_CapAss2 = txt_CapAss2.Value
        oT10T20Connexe.T10T20_CapAss3 = txt_CapAss3.Value

        'On sauvegarde la connexe dans ProgA ProgB...
        oT10T20Connexe.Save()

    End Sub

    Public Property CallFromMulti() As Boolean
        Get
            Return m_b_CallFromMulti
        End Get
        Set(ByVal Value As Boolean)
            m_b_CallFromMulti = Value
        End Set
    End Property

    Public Property FraisAdmin() As Decimal
        Get
            Return m_FraisAdmin_An
        End Get
        Set(ByVal Value As Decimal)
            m_FraisAdmin_An = Value
        End Set
    End Property

    ''' <summary>
    ''' Renders the report sections chosen by the m_b_Sec_ flags into a file in the temp folder and
    ''' returns its path. It returns an empty string if a failure occurs before that path is built.
    ''' </summary>
    Friend Function RAP__Main_FromMulti() As String
        'Imprime la page principale
        Dim sPdfFile As String
        Dim Li_NbPages As Integer
        Dim MtTot_An, MtTot_Ms As String
        Dim s_ThisFunctionName As String
        Dim sPdfTempPath As String
        Dim fich_NameAss As String = ""

        s_ThisFunctionName = " Sub RAP__Main_FromMulti()"
        sPdfTempPath = System.IO.Path.GetTempPath()
        sPdfFile = GET_PATH_RAP() & "LS_AssDette.Pdf"

        MtTot_Ms = ""
        MtTot_An = ""
        Try
            ' The connection opened here is closed in the Finally block, whether the rendering
            ' succeeds or fails.
            OpenCnn_AD()

            'Init
            RAP__Main_Init()
            MtTot_Ms = FORMATER_Dollar_AvecCenne(m_cCALC.AD__Tot_Primes_Ms)
            MtTot_An = FORMATER_Dollar_AvecCenne(m_cCALC.AD__Tot_Primes_An)
            frmRep.INIT_REPRESENTANT()

            '--- Page couvertures ------------------------------------------------------------------
            bFirstSection = True
            ' This flag must be False before the cover section runs, because the header test right
            ' after reads it.
            b_PC_Impr = False 'Ce boolean sera = true si une page est imprimée

            If m_b_Sec_Couv Then
                RAP_Sec_Couv()
            End If

            ' --- On n'imprime pas le header dans la 1ere page --------------------------------------
            If b_PC_Impr = False Then
                ' When no cover page was printed, the header section is collapsed to zero height
                ' and hidden.
                C1R_AssDette.Sections.Header.Height = 0
                C1R_AssDette.Sections.Header.Visible = False
            End If

            ' Sections are added in a fixed order whatever order the flags were set in: summary of
            ' rates, protection summary, full description, then comparison table.
            If m_b_Sec_SomaireTaux Then RAP_Sec_SomaireTaux()
            If m_b_Sec_ResumeProtect Then RAP_Sec_ResumeProtect()
            If m_b_Sec_DescComplet Then RAP_Sec_DescComplet()

            '--- Tableau Comparatif ----------------------------------------------------------------
            If m_b_Sec_TableauComp Then RAP_Sec_TableauComp()

            C1R_AssDette.Render()

            ' The footer total leaves out one page for each of the summary-of-rates and
            ' comparison-table sections when they are selected. For example, 8 rendered pages with
            ' both selected show 6.
            Li_NbPages = C1R_AssDette.PageImages.Count
            If m_b_Sec_SomaireTaux Then
                Li_NbPages = Li_NbPages - 1
            End If
            If m_b_Sec_TableauComp Then
                Li_NbPages = Li_NbPages - 1
            End If
            ' The footer date and page total are filled in after Render, because the page count is
            ' only known once the report has been rendered.
            C1R_AssDette.Sections.PageFooter.Fields("PR_txt_Date").Value = Get_Date_Formatee()
            C1R_AssDette.Sections.PageFooter.Fields("PR_txt_Page2").Value = Li_NbPages.ToString

            ' The file is named with the "PRI_" prefix and a timestamp to the second. The report
            ' is then cleared so the next run starts empty.
            fich_NameAss = sPdfTempPath & Date.Now.ToString("PRI_dd_M_yyyy_HH_mm_ss") & ".pdf"
            C1R_AssDette.RenderToFile(fich_NameAss, CType(4, FileFormatEnum))
            C1R_AssDette.Clear()

        Catch ex As Exception
            WriteErrLog(s_ThisFunctionName, ex.Message)
            MsgBox("Forme AssDette" & vbNewLine & s_ThisFunctionName & vbNewLine & vbNewLine & ex.Message, MsgBoxStyle.Exclamation)
        Finally
            ' Cleanup and garbage collection run on both success and failure.
            CloseCnn_AD()
            RAP_Cleanup()
            zCollectGarbage()
        End Try

        Return fich_NameAss
    End Function

#End Region

#Region "Méthodes privées et ressources internes"
    Private Sub cbo_A_AD_Rdp_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbo_A_AD_Rdp.GotFocus

        ' When no refund option has been chosen yet, two UltraCombo actions are performed as the
        ' combo gets focus.
        If m_cProg_A.AD_GAR_Rdp_Chosen = "" Then
            With cbo_A_AD_Rdp
                .PerformAction(CType(1, UltraComboAction))
                .PerformAction(CType(6, UltraComboAction))
            End With
        End If

    End Sub

    Private Sub cbo_A_AD_Rdp_RowSelected(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles cbo_A_AD_Rdp.RowSelected

        ' The selection is ignored while the form is loading or posting, and when the combo text
        ' is empty, so filling the combo in code does not trigger a recalculation.
        If m_b_Loading = True Then
            Exit Sub
        End If
        If m_b_Posting = True Then
            Exit Sub
        End If
        If cbo_A_AD_Rdp.Text = "" Then
            Exit Sub
        End If

        Try
            'Charge les infos
            If Not cbo_A_AD_Rdp.ActiveRow.IsEmptyRow Then
                m_cProg_A.AD_GAR_Rdp_Chosen = cbo_A_AD_Rdp.ActiveRow.Cells("Code").Value.ToString()
            End If

            ' The premium is recalculated and the display refreshed even when the active row is
            ' the empty row. In that case the previously chosen code is kept.
            CALC_PRIME_GAR_Remb_15()
            AFFICHER_RTB()

        Catch ex As Exception
            ' Errors here are shown to the user but not written to the error log.
            MsgBox("Forme AssDette" & vbNewLine & " Sub cbo_A_AD_Rdp_RowSelected()" & vbNewLine & " Etape = select cbo rdp row " & vbNewLine & ex.Message, MsgBoxStyle.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds the refund-option combo from a new table of French text, code and English text,
    ''' whose rows depend on the client's age and premium structure.
    ''' </summary>
    Public Sub LOAD_A_CBO_RDP()
        '*** Load combo pour l'option Garantie de remboursement de prime
        Dim dt As DataTable

        Try
            dt = New DataTable
            With dt
                .Columns.Add("Desc_Fra", GetType(String))
                .Columns.Add("Code", GetType(String))
                .Columns.Add("Desc_Ang", GetType(String))

                ' R15 is offered only up to age 50, and only with the A65 structure; the
                ' comparison ignores case.
                If m_cClient_EC.Age_DA <= 50 AndAlso m_cProg_A.AD_StructPrime = "A65" Then
                    .Rows.Add(New Object() {c_s_cbo_Rdp15_fr, "R15", c_s_cbo_Rdp15_en})
                End If

                ' R65 is offered below age 55, or at exactly 55 when AD_L3_MtInval is zero or
                ' less. For example, age 50 with A65 gets both rows, age 55 gets at most R65, and
                ' age 56 gets none.
                If m_cClient_EC.Age_DA < 55 Then
                    .Rows.Add(New Object() {c_s_cbo_Rdp65_fr, "R65", c_s_cbo_Rdp65_en})
                ElseIf (m_cClient_EC.Age_DA = 55 And m_cProg_A.AD_L3_MtInval <= 0) Then
                    .Rows.Add(New Object() {c_s_cbo_Rdp65_fr, "R65", c_s_cbo_Rdp65_en})
                End If

            End With

            With cbo_A_AD_Rdp

                .DataSource = dt

                ' Only "F" and "A" choose a display column. Any other language leaves the display
                ' member and column visibility as they were.
                Select Case g_s_Lang
                    Case "F"
                        .DisplayMember = "Desc_Fra"
                        .DisplayLayout.Bands(0).Columns("Desc_Ang").Hidden = True
                        .DisplayLayout.Bands(0).Columns("Desc_Fra").Hidden = False
                    Case "A"
                        .DisplayMember = "Desc_Ang"
                        .DisplayLayout.Bands(0).Columns("Desc_Ang").Hidden = False
                        .DisplayLayout.Bands(0).Columns("Desc_Fra").Hidden = True
                End Select

                .ValueMember = "Code"

                .DisplayLayout.Bands(0).Columns("Desc_Fra").Width = .Width
                .DisplayLayout.Bands(0).Columns("Desc_Ang").Width = .Width
                .DisplayLayout.Bands(0).ColHeadersVisible = False
                .DisplayLayout.Bands(0).Columns("Code").Hidden = True

            End With
            ' Pending window messages are processed before the flag and the enabled state are set.
            System.Windows.Forms.Application.DoEvents()

            ' The refund guarantee counts as available when at least one row was added. Whether
            ' the combo is enabled follows the chk_Gar_Remb15 checkbox.
            m_b_Gar_Remb_Disp = (dt.Rows.Count <> 0)
            cbo_A_AD_Rdp.Enabled = chk_Gar_Remb15.Checked

        Catch ex As Exception
            MsgBox("Forme AssDette" & vbNewLine & " Sub LOAD_A_CBO_RDP()" & vbNewLine & " Etape = Remplir cbo rdp " & vbNewLine & ex.Message, MsgBoxStyle.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' Disables and empties the refund combo, and resets every refund field on m_cProg_A and
    ''' m_cCALC to empty text or zero.
    ''' </summary>
    Private Sub clearRDP()
        Me.cbo_A_AD_Rdp.Enabled = False
        Me.cbo_A_AD_Rdp.Value = ""

        With m_cProg_A
            .AD_GAR_Rdp_Chosen = ""
            .AD_GAR_Remb_15_ON = False
            .AD_GAR_Remb_15_Carence = ""
            .AD_GAR_Remb_15_Carence_Rang = 0
            .AD_GAR_Remb_15_Prime_An = 0
            .AD_GAR_Remb_15_Prime_Ms = 0
            .AD_GAR_Remb_15_Som_Primes = 0
        End With

        With m_cCALC
            .AD_GAR_Remb_15_Ligne_MIN_Car = ""
            .AD_GAR_Remb_15_Taux = 0
        End With
    End Sub

    ''' <summary>
    ''' Returns the trimmed text of the named cell in the active row, or an empty string when no row
    ''' is active.
    ''' </summary>
    Private Function UltraComboGetString(ByVal ultraCombo As Infragistics.Win.UltraWinGrid.UltraCombo, ByVal cellName As String) As String
        If Not ultraCombo.ActiveRow Is Nothing Then
            Return Trim(ultraCombo.ActiveRow.Cells(cellName).Value.ToString())
        End If
        Return ""
    End Function
#End Region

End Class
