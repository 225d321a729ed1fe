' Manages the T10/T20 part of the P.A.G.E form: it checks the T10, T20 and DMA amounts, runs the
' summary dialog or the complete submission, and saves or reloads the section's choices through
' C_T10T20Connexe. The client (m_cClient_EC), the file (m_cpi) and the form's own checkboxes and
' money boxes are the state all these routines share. initT10T20 clears the controls through
' emptyT10T20 before filling them from a saved record or from the C_CdRomConfig defaults, and
' SaveT10T20 writes the same controls back. Errors are appended to an application log by
' WriteErrLog and also shown in a message box. Option Compare Text makes string equality ignore
' case, which the Sexe and Fumeur tests below rely on.
Option Compare Text

Imports LS_dotNetControls
Imports PdfSharp.Pdf
Imports PdfSharp.Pdf.IO
Imports IxnoDex.enumEtProprietes.cPropriete
Imports IxnoDex.enumEtProprietes
Imports IxnoDex.LSC.Communs.gCom.LSI_Util

Partial Public Class F_PAGE
    Inherits System.Windows.Forms.Form

#Region " - Declarations - "

#End Region

    ''' <summary>
    ''' Builds and shows the summary dialog from the three tranche boxes and the current client.
    ''' Exoneration and DMA are forced off and CapAssDMA to zero whatever the form's checkboxes say.
    ''' </summary>
    Private Sub FaireT10T20Abregee()
        Const sProcName As String = "FaireT10T20Abregee"
        Dim oSoumT10_20_A As F_SOM_T10T20
        Try
            oSoumT10_20_A = New F_SOM_T10T20
            ' The Tab keystroke is queued and DoEvents lets it be processed, so focus leaves the
            ' current control before its values are read below.
            SendKeys.Send("{TAB}")
            Application.DoEvents()
            With oSoumT10_20_A
                .Exoneration = False
                .DMA = False
                .CapAssDMA = 0
                .CapAss1 = txt_CapAss1.Value
                .CapAss2 = txt_CapAss2.Value
                .CapAss3 = txt_CapAss3.Value
                .Prenom = m_cClient_EC.Prenom.Trim
                .Nom = m_cClient_EC.Nom.Trim
                .DateNaiss = m_cClient_EC.DtNais
                .AgeDA = m_cClient_EC.Age_DA
                ' Any value other than "F" or "f", an empty one included, maps to Homme.
                If m_cClient_EC.Sexe = "F" Then
                    .Sexe = eSexe.Femme
                Else
                    .Sexe = eSexe.Homme
                End If
                ' Under Option Compare Text this equality ignores case, so "OUI", "oui" and "Oui"
                ' all set Fumeur to True.
                If UCase(m_cClient_EC.Fumeur) = "Oui" Then
                    .Fumeur = True
                Else
                    .Fumeur = False
                End If
                ' INIT_SCREEN must run after every property above is set and before ShowDialog.
                ' The dialog is disposed only after the modal call returns.
                .INIT_SCREEN()
                .ShowDialog()
                .Dispose()
            End With
        Catch ex As Exception
            WriteErrLog(sProcName, ex.Message)
            MsgBox("Forme P.A.G.E" & vbCrLf & _
                    sProcName & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Does nothing unless one of the two MAL checkboxes is ticked, and the config is loaded only
    ''' in that case. The summary runs when its box is ticked or when the config forces it, and the
    ''' complete submission may run as well. The return value is False only when FaireT10T20Complete
    ''' returns False; otherwise it is True.
    ''' </summary>
    Private Function ManageT10T20() As Boolean
        Dim bFaireT10T20 As Boolean
        Dim oDefSession As C_CdRomConfig
        Dim bRetour As Boolean = True
        oDefSession = New C_CdRomConfig
        If chk_MAL_4_Mal.Checked Or chk_MAL_25_Mal.Checked Then
            oDefSession.LoadConfig()
            If chk_T10T20_Abregee.Checked Or oDefSession.ForceSommaireT10T20 Then
                bFaireT10T20 = True
                FaireT10T20Abregee()
            End If
            If chk_T10T20_Complete.Checked Then
                bFaireT10T20 = True
                bRetour = FaireT10T20Complete()
            End If
        End If
        Return bRetour
    End Function

    ''' <summary>
    ''' Copies every page of the first PDF, then every page of the second, into a new document saved
    ''' in the temp folder, and returns that new path.
    ''' </summary>
    Private Function MergeRapports(ByVal psPriPathAndFileName As String, ByVal psSecPathAndFileName As String) As String
        Dim lFileCount As Int32
        Dim lPageCount As Int32
        Dim oPdfInputPri As PdfDocument
        Dim oPdfInputSec As PdfDocument
        Dim opage As PdfSharp.Pdf.PdfPage
        Dim opdfout As PdfSharp.Pdf.PdfDocument
        Dim sName As String
        Dim sPath As String
        Dim sNewFileNameAndPath As String = ""
        sPath = System.IO.Path.GetTempPath
        sName = psPriPathAndFileName
        Dim sName2 As String = psSecPathAndFileName
        ' Both inputs are opened in Import mode because PdfSharp only lets AddPage copy pages from
        ' documents opened that way.
        oPdfInputPri = PdfSharp.Pdf.IO.PdfReader.Open(sName, PdfDocumentOpenMode.Import)
        oPdfInputSec = PdfSharp.Pdf.IO.PdfReader.Open(sName2, PdfDocumentOpenMode.Import)
        opdfout = New PdfDocument

        ' The name comes from the current time down to the second. Two merges in the same second
        ' therefore produce the same path.
        sNewFileNameAndPath = sPath & DateTime.Now.ToString("SOU_dd_M_yyyy_HH_mm_ss") & ".pdf"
        opdfout.PageLayout = PdfPageLayout.OneColumn
        'Now, let’s just get the current page to the new document.

        For lFileCount = 0 To oPdfInputPri.PageCount - 1
            opage = oPdfInputPri.Pages.Item(lFileCount)
            opage = opdfout.AddPage(opage)
        Next
        For lFileCount = 0 To oPdfInputSec.PageCount - 1
            opage = oPdfInputSec.Pages.Item(lFileCount)
            opage = opdfout.AddPage(opage)
        Next

        opdfout.Save(sNewFileNameAndPath)
        Return sNewFileNameAndPath
    End Function

    ''' <summary>
    ''' Appends each problem as a line to the caller's psMessage and returns False if any check
    ''' fails. Text already in psMessage is kept.
    ''' </summary>
    Public Function FormulaireT10T20Valide(ByRef psMessage As String) As Boolean
        Dim sMess As String = ""
        Dim bRetour As Boolean = True
        Const sProcName As String = "F_PAGE.FormulaireT10T20Valide"

        Try
            'Verifie T10 et T20, au moins 1 doit etre coche
            If Not chk_T10.Checked And Not chk_T20.Checked Then
                psMessage &= coT10T20_Labels.Vous_devez_choisir_au_moins_un_type_assurance_temporaire & vbCrLf
                bRetour = False
            End If

            If txt_CapAssT10.OnError Then
                bRetour = False
                psMessage &= GetMoneyTextboxErrMessage(txt_CapAssT10, "T10") & vbCrLf
            End If
            If txt_CapAssT20.OnError Then
                bRetour = False
                psMessage &= GetMoneyTextboxErrMessage(txt_CapAssT20, "T20") & vbCrLf
            End If
            If txt_DMA_CapAss.OnError Then
                bRetour = False
                psMessage &= GetMoneyTextboxErrMessage(txt_DMA_CapAss, "DMA") & vbCrLf
            End If

            ' The cross-field checks run only when all three boxes passed their own validation, so
            ' Value is known to be usable.
            If Not txt_CapAssT10.OnError And Not txt_CapAssT20.OnError And Not txt_DMA_CapAss.OnError Then
                Dim bValiderAssTempMontants As Boolean = False
                'Le montant DMA doit etre plus petit ou egal a la somme des montants T10 + T20
                If txt_DMA_CapAss.Value > txt_CapAssT10.Value + txt_CapAssT20.Value Then
                    Err_Provider.SetError(txt_DMA_CapAss, coT10T20_Labels.MontantDMASuperieur)
                    txt_DMA_CapAss.OnGroupError = True
                    Err_Provider.SetError(txt_CapAssT10, coT10T20_Labels.MontantDMASuperieur)
                    txt_CapAssT10.OnGroupError = True
                    Err_Provider.SetError(txt_CapAssT20, coT10T20_Labels.MontantDMASuperieur)
                    txt_CapAssT20.OnGroupError = True
                    bValiderAssTempMontants = True
                    bRetour = False
                    psMessage &= coT10T20_Labels.MontantDMASuperieur & vbCrLf
                End If

                'Les sommes des montants T10 + T20 est plus petite ou egale a 2 millions
                If txt_CapAssT10.Value + txt_CapAssT20.Value > 2000000 Then
                    Err_Provider.SetError(txt_CapAssT10, coT10T20_Labels.LimitePolice)
                    txt_CapAssT10.OnGroupError = True
                    Err_Provider.SetError(txt_CapAssT20, coT10T20_Labels.LimitePolice)
                    txt_CapAssT20.OnGroupError = True
                    bValiderAssTempMontants = True
                    bRetour = False
                    psMessage &= coT10T20_Labels.LimitePolice & vbCrLf
                End If

                'Pas d'erreur c'est ben beau, on efface tout pour s'assurer qu'il n'en reste pas.
                If bValiderAssTempMontants = False Then
                    Err_Provider.SetError(txt_DMA_CapAss, "")
                    Err_Provider.SetError(txt_CapAssT10, "")
                    Err_Provider.SetError(txt_CapAssT20, "")
                End If
            End If


        Catch ex As Exception
            WriteErrLog(sProcName, ex.Message)
            MsgBox("Forme P.A.G.E" & _
                vbCrLf & sProcName & _
                vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try

        Return bRetour
    End Function

    ''' <summary>
    ''' Builds the label, the display name and the cause text, ending with vbCrLf. The caller adds a
    ''' second line break after it.
    ''' </summary>
    Private Function GetMoneyTextboxErrMessage(ByVal poMoneyTextBox As MoneyTextBox, ByVal psControlDisplayName As String) As String
        Dim sMess As String = ""
        Const sProcName As String = "F_T10T20.GetMoneyTextboxErrMessage"
        Try

            ' Any other cause gives an empty string, and the range shown comes from the box
            ' passed in.
            Select Case poMoneyTextBox.ValidationFailureCause
                Case MoneyTextBox.eValidationFailureCause.FormatIncorrect
                    sMess &= coT10T20_Labels.Le_montant_de_capital_assure & " " & psControlDisplayName & " " & coT10T20_Labels.Saisie_est_invalide & vbCrLf
                Case MoneyTextBox.eValidationFailureCause.Vide
                    sMess &= coT10T20_Labels.Le_montant_de_capital_assure & " " & psControlDisplayName & " " & coT10T20_Labels.Est_obligatoire & vbCrLf
                Case MoneyTextBox.eValidationFailureCause.MontantHorsLimites
                    ' Both bounds are formatted as whole dollars by FORMATER_Dollar_PasCenne.
                    ' Example: with MinRange 1000 and MaxRange 500000, the message gives those two
                    ' amounts as its range.
                    sMess &= coT10T20_Labels.Le_montant_de_capital_assure & " " & psControlDisplayName & " " & coT10T20_Labels.Doit_etre_compris_entre & " " & FORMATER_Dollar_PasCenne(poMoneyTextBox.MinRange) & " " & coT10T20_Labels.Et & " " & FORMATER_Dollar_PasCenne(poMoneyTextBox.MaxRange) & vbCrLf
            End Select

        Catch ex As Exception
            WriteErrLog(sProcName, ex.Message)
            MsgBox("Forme P.A.G.E" & _
                    vbCrLf & sProcName & _
                    vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try

        Return sMess
    End Function

    ''' <summary>
    ''' The message is produced entirely by the label function from the display name, followed by a
    ''' line break.
    ''' </summary>
    Private Function GetMoneyTextboxErrMessageWhenBlank(ByVal poMoneyTextBox As MoneyTextBox, ByVal psControlDisplayName As String) As String
        Dim sMess As String = ""
        sMess = coT10T20_Labels.Lorsque_la_boite_cocher(psControlDisplayName) & vbCrLf

        Return sMess
    End Function

    ''' <summary>
    ''' Appends one line, "date - procedure - message", to zAD_Error.log in the application folder.
    ''' The file is opened Shared so other writers are not blocked.
    ''' </summary>
    Friend Sub WriteErrLog(ByVal sProcName As String, ByVal sErrMess As String)
        Dim lFileNum As Integer = FreeFile()
        Dim sNom As String, sPath As String
        Dim sDate As String
        ' AddBackslash is called so the folder path ends with a separator before the file name is
        ' joined to it.
        sPath = AddBackslash(My.Application.Info.DirectoryPath.ToString, "\")
        Const sNomDuFichier As String = "zAD_Error.log"
        sDate = Now.ToString
        Try
            FileOpen(lFileNum, sPath & sNomDuFichier, OpenMode.Append, OpenAccess.Write, OpenShare.Shared)
            PrintLine(lFileNum, sDate & " - " & sProcName & " - " & sErrMess)
            FileClose(lFileNum)
        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Writes the current control values under the Page parent type. Amounts are stored even when
    ''' their checkbox is unticked.
    ''' </summary>
    Private Sub SaveT10T20()
        Dim oT10T20 As C_T10T20Connexe

        oT10T20 = New C_T10T20Connexe
        oT10T20.T10T20_ConnexeParentType = C_T10T20Connexe.eConnexeParentType.Page
        oT10T20.T10T20_NoClient = m_cClient_EC.No_Client
        ' If both type boxes are ticked, Sommaire takes precedence over Complete. If neither is
        ' ticked, the type stored is Undefined.
        If chk_T10T20_Abregee.Checked Then
            oT10T20.T10T20_TypeSoumission = C_T10T20Connexe.eTypeSoumission.Sommaire
        ElseIf chk_T10T20_Complete.Checked Then
            oT10T20.T10T20_TypeSoumission = C_T10T20Connexe.eTypeSoumission.Complete
        Else
            oT10T20.T10T20_TypeSoumission = C_T10T20Connexe.eTypeSoumission.Undefined
        End If
        oT10T20.T10T20_TitulaireNom = m_cpi.Cli_Titulaire
        oT10T20.T10T20_Age = m_cClient_EC.Age_DA
        oT10T20.T10T20_Sexe = m_cClient_EC.Sexe
        oT10T20.T10T20_Fumeur = m_cClient_EC.Fumeur
        oT10T20.T10T20_T10 = chk_T10.Checked
        oT10T20.T10T20_T10_CapAss = txt_CapAssT10.Value
        oT10T20.T10T20_T20 = chk_T20.Checked
        oT10T20.T10T20_T20_CapAss = txt_CapAssT20.Value
        oT10T20.T10T20_ExoPrimes = chk_exo_primes.Checked
        oT10T20.T10T20_DMA = chk_DMA.Checked
        oT10T20.T10T20_DMA_CapAss = txt_DMA_CapAss.Value
        oT10T20.T10T20_CapAss1 = txt_CapAss1.Value
        oT10T20.T10T20_CapAss2 = txt_CapAss2.Value
        oT10T20.T10T20_CapAss3 = txt_CapAss3.Value
        oT10T20.Save()
    End Sub

    ''' <summary>
    ''' Resets the section and then fills it either from the saved record for this client or from
    ''' the config defaults.
    ''' </summary>
    Private Sub initT10T20()
        Dim bExisteT10T20 As Boolean = False
        Dim oT10T20 As C_T10T20Connexe

        ' emptyT10T20 runs first so values from a previous client do not remain when nothing is
        ' loaded.
        oT10T20 = New C_T10T20Connexe

        'Init des controles de T10T20
        emptyT10T20()

        'Configuration du type de formule de T10T20 pour la page
        oT10T20.T10T20_ConnexeParentType = C_T10T20Connexe.eConnexeParentType.Page
        oT10T20.T10T20_NoClient = m_cpi.Cli_NoClient
        ' Load reports whether a saved record exists for this parent type and client number.
        bExisteT10T20 = oT10T20.Load()
        If bExisteT10T20 Then

            'Remplissage des informations de T10T20
            Select Case oT10T20.T10T20_TypeSoumission
                Case C_T10T20Connexe.eTypeSoumission.Complete : chk_T10T20_Complete.Checked = True
                Case C_T10T20Connexe.eTypeSoumission.Sommaire : chk_T10T20_Abregee.Checked = True
            End Select
            chk_T10.Checked = oT10T20.T10T20_T10
            txt_CapAssT10.Value = oT10T20.T10T20_T10_CapAss
            chk_T20.Checked = oT10T20.T10T20_T20
            txt_CapAssT20.Value = oT10T20.T10T20_T20_CapAss
            chk_exo_primes.Checked = oT10T20.T10T20_ExoPrimes
            chk_DMA.Checked = oT10T20.T10T20_DMA
            txt_DMA_CapAss.Value = oT10T20.T10T20_DMA_CapAss
            txt_CapAss1.Value = oT10T20.T10T20_CapAss1
            txt_CapAss2.Value = oT10T20.T10T20_CapAss2
            txt_CapAss3.Value = oT10T20.T10T20_CapAss3

        Else
            'on initialise les montants des tranches a partir du cdromconfig
            Dim oDefSession As New C_CdRomConfig
            oDefSession.LoadConfig()
            chk_T10T20_Abregee.Checked = oDefSession.ForceSommaireT10T20
            txt_CapAss1.Value = oDefSession.T10T20_CAPASS1
            txt_CapAss2.Value = oDefSession.T10T20_CAPASS2
            txt_CapAss3.Value = oDefSession.T10T20_CAPASS3
        End If
    End Sub

    ''' <summary>
    ''' Each money box gets both Value 0 and an empty Text, so both its number and its display are
    ''' cleared.
    ''' </summary>
    Private Sub emptyT10T20()
        chk_T10T20_Abregee.Checked = False
        chk_T10T20_Complete.Checked = False
        txt_CapAss1.Value = 0
        txt_CapAss1.Text = ""
        txt_CapAss2.Value = 0
        txt_CapAss2.Text = ""
        txt_CapAss3.Value = 0
        txt_CapAss3.Text = ""
        chk_T10.Checked = False
        txt_CapAssT10.Text = ""
        txt_CapAssT10.Value = 0
        chk_T20.Checked = False
        txt_CapAssT20.Text = ""
        txt_CapAssT20.Value = 0
        chk_exo_primes.Checked = False
        chk_DMA.Checked = False
        txt_DMA_CapAss.Value = 0
        txt_DMA_CapAss.Text = ""

    End Sub

    ''' <summary>
    ''' Stacks three group boxes at X = 17 below cmd_Print, with 10 pixels between each, using each
    ''' box's expanded height even if it is collapsed. Example: cmd_Print at Y 40 with height 25
    ''' puts GBox_Titulaire at Y 75.
    ''' </summary>
    Private Sub showHideT10T20()
        Dim p As New Point(1, 1)

        p.X = 17
        p.Y = cmd_Print.Location.Y + cmd_Print.Size.Height + 10
        GBox_Titulaire.Location = p

        p.X = 17
        p.Y = GBox_Titulaire.Location.Y + GBox_Titulaire.ExpandedSize.Height + 10
        GBox_Surprime.Location = p

        p.X = 17
        p.Y = GBox_Surprime.Location.Y + GBox_Surprime.ExpandedSize.Height + 10
        SousAssVie.Location = p
        ' SousAssVie gets its position but is always hidden here.
        SousAssVie.Visible = False

    End Sub

    ''' <summary>
    ''' Checking the age-65 premium-return option disables and unchecks the other return option,
    ''' then recalculates. Unchecking clears the return data. The screen and the save and print
    ''' state are refreshed in both cases.
    ''' </summary>
    Private Sub chk_RET_RetPrime65_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_RET_RetPrime65.CheckedChanged
        ' Changes made while the form is loading or posting are ignored, so setting the checkbox
        ' from code does not trigger a recalculation.
        If (m_b_Loading = True) Or (m_b_Posting = True) Then Exit Sub
        Try
            If chk_RET_RetPrime65.Checked Then
                chk_RET_RetPrime.Enabled = False
                chk_RET_RetPrime.Checked = False
                m_cpi.AUT_N__GAR_Ret_Prime = True
                m_cpi.AUT_N_Ret_Prime_Option = "a_65A"
                CALC_AUT_N_PRIME_RDP()
            Else
                ' The plain option is re-enabled only for Age_PPA from 15 to 50, and only when the
                ' INV integ flag is set.
                If m_cClient_EC.Age_PPA > 14 And m_cClient_EC.Age_PPA < 51 And m_cpi.INV_B__GAR_Acc_N_Integ_ON Then
                    chk_RET_RetPrime.Enabled = True
                End If
                m_cpi.AUT_N__GAR_Ret_Prime = False
                CLEAR_RDP_Retour_Primes()
            End If
            AFFICHER_RTB()
            SET_SAVE_PRINT_SELON_ERR()
        Catch ex As Exception
            MsgBox("Forme P.A.G.E" & vbCrLf & " Sub   chk_RET_RetPrime65_CheckedChanged ()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, TelreNix.g_TitreMsgBox)
        End Try
    End Sub

    ''' <summary>
    ''' Aucune starts at 1, so the default zero value of this type matches no member.
    ''' </summary>
    Private Enum ceT10T20Checked As Integer
        Aucune = 1
        Abregee = 2
        Complete = 3
        T10 = 4
        T20 = 5
        ExoPrime = 5
    End Enum

End Class
