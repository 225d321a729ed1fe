' Loads, validates and saves the form's maladie grave section and loads and saves its assurance
' dette section for the client number typed in txtNoClient, each backed by one table row
' (t_Multi_MG, t_Multi_AssDet) held in a typed dataset and moved through an OleDb data adapter.
' ShowMG and ShowAssurDette set the adapter's select command, fill the dataset, copy row 0 into
' the controls and mClientSelectedOptions, and set mMaladieGraveExist or mAssurDetteExist. The
' save functions read those flags to choose between delete, update of row 0 or insert of a new
' row, so a Show call for the same client must come first. ResetMg, run from the checkbox event,
' sets defaults and enabled states, and IsValidMG reports problems through ErrorProvider and one
' message box. Option Compare Text makes every string = and Select Case comparison here
' case-insensitive.
Option Compare Text

Imports System.Data.OleDb
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.Misc

Partial Public Class F_MultiConfig
    Inherits System.Windows.Forms.Form

#Region "Déclaration de variables"

#Region "Variables de validation Maladie grave"
#End Region

#End Region

#Region "Contrôles"
#End Region

#Region "Sub Maladie grave"

    ''' <summary>
    ''' Row count decides the exist flag: exactly one row loads the section, anything else leaves it
    ''' unchecked. An empty or blank client number exits before anything is cleared, and non-numeric
    ''' text makes CInt throw into the Catch below.
    ''' </summary>
    Private Sub ShowMG()
        'Afficher la maladie grave

        Dim mOleDbCommand As New OleDbCommand
        ' OleDb binds parameters by position, so this parameter fills the single @NoClient
        ' placeholder whatever its name.
        Dim mUGPar As New OleDbParameter("NoClient", OleDbType.Integer)
        Dim mCodeNbMaladie As String
        Dim mGarMgReg As Boolean
        Dim mGarMgVie As Boolean
        Dim mGarMgRpd As Boolean

        mCodeNbMaladie = ""

        If txtNoClient.Text.Trim.Length = 0 Then Exit Sub

        Try
            ' Clearing first keeps an earlier client's row from staying in the table, which would
            ' make the one-row test below fail.
            DSet_Cl_t_Multi_MG1.Clear()
            OleDbCntClient.ConnectionString = GET_ConnectString_MDB(0)
            mOleDbCommand.Connection = OleDbCntClient

            mOleDbCommand.CommandText = "SELECT * FROM t_Multi_MG WHERE NoClient = @NoClient"

            mUGPar.Value = CInt(txtNoClient.Text)
            mOleDbCommand.Parameters.Add(mUGPar)

            ' SaveMG and SaveAssurDette refill through the same adapters after writing, so the
            ' select command set here decides which client's row they read back.
            da_CL_t_Multi_MG.SelectCommand = mOleDbCommand

            da_CL_t_Multi_MG.Fill(DSet_Cl_t_Multi_MG1)

            If DSet_Cl_t_Multi_MG1.t_Multi_MG.Rows.Count = 1 Then

                ' When this changes the checked state, the CheckedChanged handler runs ResetMg and
                ' writes its defaults (25000, 50000, 25M, MGV); the stored values copied next
                ' overwrite them, so this order matters.
                chk_MaladieGrave.Checked = True

                With DSet_Cl_t_Multi_MG1.t_Multi_MG.Rows(0)
                    ' CDec on a DBNull column throws, which ends the load in the Catch with the
                    ' remaining fields and the exist flag left as they were.
                    txt_MgCapAss1.Value = CDec(.Item("CapAss1"))
                    txt_MgCapAss2.Value = CDec(.Item("CapAss2"))

                    ' A code other than 04M or 25M (compared case-insensitively) leaves
                    ' opt_Conditions at whatever it held, such as the index 1 default from
                    ' ResetMg.
                    mCodeNbMaladie = Convert.ToString(.Item("MG_Cd_NbMaladie"))
                    If mCodeNbMaladie = "04M" Then opt_Conditions.CheckedIndex = 0
                    If mCodeNbMaladie = "25M" Then opt_Conditions.CheckedIndex = 1

                    ' Only one flag is applied below, in the order Reg, VIE, RPD; if none is set
                    ' the combo keeps its current value.
                    mGarMgReg = CBool(.Item("MG_GAR_MG_Reg"))
                    mGarMgVie = CBool(.Item("MG_GAR_MG_VIE"))
                    mGarMgRpd = CBool(.Item("MG_GAR_MG_RPD"))

                    chk_DMA_Mg.Checked = CBool(.Item("DMA"))
                    chk_ExoPrimes_Mg.Checked = CBool(.Item("ExoPrimes"))
                    cboRdpMg.Value = .Item("RetourPrimesOption").ToString

                    ' SaveMGRow writes these back unchanged and also derives the T10 to T75 flags
                    ' from the column.
                    mClientSelectedOptions.MaladieGraveRow = Convert.ToInt32(.Item("SelectLigne"))
                    mClientSelectedOptions.MaladieGraveColumn = Convert.ToInt32(.Item("SelectColonne"))

                    ' Values outside 1 to 4 leave MgInsuredCapital at its previous value.
                    Select Case Convert.ToInt32(.Item("SelectCapAss"))
                        Case 1
                            mClientSelectedOptions.MgInsuredCapital = CapitalType.Capital1
                        Case 2
                            mClientSelectedOptions.MgInsuredCapital = CapitalType.Capital1Rdp
                        Case 3
                            mClientSelectedOptions.MgInsuredCapital = CapitalType.Capital2
                        Case 4
                            mClientSelectedOptions.MgInsuredCapital = CapitalType.Capital2Rdp
                    End Select
                End With

                If mGarMgReg Then
                    cbo_CoverageType.Value = "MG"
                ElseIf mGarMgVie Then
                    cbo_CoverageType.Value = "MGV"
                ElseIf mGarMgRpd Then
                    cbo_CoverageType.Value = "MGRDP"
                End If

                mMaladieGraveExist = True
            Else
                ' If the box was checked, this fires ResetMg, which clears the amounts, condition
                ' and coverage type.
                chk_MaladieGrave.Checked = False
                mMaladieGraveExist = False
            End If

        Catch ex As Exception
            ' The error is logged and shown; the dataset may then be partly filled and the exist
            ' flag keeps its previous value.
            WriteErrLog("Multi configuration form" & " Sub " & "ShowMG()" & " ", ex.Message)
            MsgBox("Multi configuration form" & vbNewLine & " Sub " & "ShowMG()" & " " & vbNewLine & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when nothing had to be done, the delete succeeded or the row was written. Falls
    ''' to the Boolean default False when validation fails, the delete fails or any exception
    ''' reaches the outer Catch.
    ''' </summary>
    Private Function SaveMG() As Boolean
        'Sauvegarde de la maladie grave
        Dim newRow As DataRow = Nothing

        Try
            'Valider si tout est correct
            If IsValidMG() Then

                'Si la maladie grave est UNCHECKED
                ' Si l'option existe            = Effacer de la DB
                ' Si l'option n'existe pas      = On ne fait rien
                If chk_MaladieGrave.Checked = False Then
                    ' Unchecked with no stored row skips this block and reaches Return True
                    ' without touching the database.
                    If mMaladieGraveExist = True Then
                        ' The flag is cleared only on success, so a failed delete is attempted
                        ' again on the next save.
                        If DeleteConfiguration("mg") = True Then    'Delete le client et met a jour les indicateurs
                            mMaladieGraveExist = False
                            Return True
                        Else
                            'Rien à faire
                            Return False
                        End If
                    End If
                    'Si la maladie grave est CHECKED
                    ' Si l'option existe            = Modifier le client
                    ' Si l'option n'existe pas      = Créer le client
                Else
                    ' Editing row 0 in place, the row ShowMG loaded, marks it Modified, so Update
                    ' sends it as a change rather than an insert.
                    If mMaladieGraveExist Then
                        SaveMGRow(DSet_Cl_t_Multi_MG1.t_Multi_MG.Rows(0), False)
                    Else
                        ' NewRow gives a detached row; SaveMGRow fills it with ajout True so
                        ' DtCree is set, and Rows.Add marks it Added so Update inserts it.
                        newRow = DSet_Cl_t_Multi_MG1.t_Multi_MG.NewRow
                        SaveMGRow(newRow, True)
                        DSet_Cl_t_Multi_MG1.t_Multi_MG.Rows.Add(newRow)
                    End If

                    Try
                        da_CL_t_Multi_MG.Update(DSet_Cl_t_Multi_MG1)
                    Catch
                        ' Only a new row is taken out again, so the next save can add it.
                        If newRow IsNot Nothing Then DSet_Cl_t_Multi_MG1.t_Multi_MG.Rows.Remove(newRow)
                        ' The outer Catch then logs, shows the message and returns False; an
                        ' edited existing row stays Modified and is sent again on the next save.
                        Throw
                    End Try
                    ' Marks every row Unchanged so nothing is pending before the refill and the
                    ' next save.
                    DSet_Cl_t_Multi_MG1.AcceptChanges()

                    ' Reloads the client's row through the select command set in ShowMG.
                    da_CL_t_Multi_MG.Fill(DSet_Cl_t_Multi_MG1)

                    ' From here on the next save edits row 0 instead of inserting.
                    mMaladieGraveExist = True
                End If

                Return True
            End If

        Catch ex As Exception
            WriteErrLog("Multi configuration form" & " Function " & "SaveMG()" & " ", ex.Message)
            MsgBox("Multi configuration form" & vbNewLine & " Function " & "SaveMG()" & " " & vbNewLine & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Function

    ''' <summary>
    ''' Nothing is checked when the section is unchecked. Otherwise the checks nest: an under-18
    ''' error with the first condition option stops all others, then an age above
    ''' mMaladieGraveMaximumAge stops the rest; only when both pass are amounts, condition and
    ''' coverage type checked, and the both-zero amount rule runs last, only if those gave no error.
    ''' Each control's ErrorProvider text is set or cleared, and all messages are joined into one
    ''' box. Example: age 16 with index 0 gives only the age error; age 16 with index 1 goes on to
    ''' the other checks.
    ''' </summary>
    Private Function IsValidMG() As Boolean
        'Validation de la maladie grave
        '---RÈGLES---
        'Afficher un message d'erreur à toutes les cases vides
        'Le age max 65 
        Dim mAge As Integer
        Dim mResult As Boolean = False
        Dim mErrorMessage As String = ""

        If chk_MaladieGrave.Checked = False Then Return True

        'Calcul de l'age pour les règles subséquentes
        mAge = TelreNix.CALC_AGE_DA(mDateNaisssance, #1/1/1900#)

        'Vérifier que l'age 18 ans minimum
        If mAge < 18 And opt_Conditions.CheckedIndex = 0 Then
            ' Index 0 is the option saved as 04M; a minor with the 25M option passes this test.
            ErrorProvider.SetError(opt_Conditions, mAge18ErrorMG)
            mErrorMessage &= BuildErrorMessage(mAge18ErrorMG, "")
        Else
            ' This clears the condition error, which the selection check below may set again.
            ErrorProvider.SetError(opt_Conditions, "")

            If mAge > mMaladieGraveMaximumAge Then
                ErrorProvider.SetError(chk_MaladieGrave, mAgeErrorMG)
                mErrorMessage &= BuildErrorMessage(mAgeErrorMG, "")
            Else
                ErrorProvider.SetError(chk_MaladieGrave, "")

                'Enlever le focus sur le champ 
                tlpClient.Focus()

                'Vérifier que les montants sont remplis
                If txt_MgCapAss1.OnError Then
                    ' OnError comes from the money text box; the suffix tells which amount (1- or
                    ' 2-) the message concerns, followed by the label text.
                    mErrorMessage &= BuildErrorMessage(ValidateMoneyTextBox(txt_MgCapAss1), " (1- " & lbl_MgCapAss.Text & ")")
                Else
                    'Il est possible qu'on garde une erreur si le curseur est resté longtemps dans la zone de texte
                    ErrorProvider.SetError(txt_MgCapAss1, "")
                End If

                If txt_MgCapAss2.OnError Then
                    mErrorMessage &= BuildErrorMessage(ValidateMoneyTextBox(txt_MgCapAss2), " (2- " & lbl_MgCapAss.Text & ")")
                Else
                    'Il est possible qu'on garde une erreur si le curseur est resté longtemps dans la zone de texte
                    ErrorProvider.SetError(txt_MgCapAss2, "")
                End If

                ' CheckedIndex -1 means no option is selected; ResetMg sets -1 when the section is
                ' unchecked.
                If opt_Conditions.CheckedIndex = -1 Then
                    ErrorProvider.SetError(opt_Conditions, mAtLeastOneConditionMG)
                    mErrorMessage &= BuildErrorMessage(mAtLeastOneConditionMG, "")
                Else
                    ErrorProvider.SetError(opt_Conditions, "")
                End If

                'Vérifier que qu'un type est sélectionné
                If cbo_CoverageType.Text = "" Then
                    ErrorProvider.SetError(cbo_CoverageType, mAtLeastOneTypeMG)
                    mErrorMessage &= BuildErrorMessage(mAtLeastOneTypeMG, "")
                Else
                    ErrorProvider.SetError(cbo_CoverageType, "")
                End If

                ' Runs only when every earlier check passed, so this message appears alone.
                ' Example: 0 and 0 marks both boxes; 0 and 50000 passes.
                If mErrorMessage.Length = 0 Then
                    If (txt_MgCapAss1.Value = 0 And txt_MgCapAss2.Value = 0) Then
                        ErrorProvider.SetError(txt_MgCapAss1, mAtLeastOneAmountMG)
                        ErrorProvider.SetError(txt_MgCapAss2, mAtLeastOneAmountMG)
                        mErrorMessage &= BuildErrorMessage(mAtLeastOneAmountMG, "")
                    Else
                        ErrorProvider.SetError(txt_MgCapAss1, "")
                        ErrorProvider.SetError(txt_MgCapAss2, "")
                    End If
                End If
            End If
        End If

        If mErrorMessage.Length = 0 Then
            mResult = True
        Else
            ' The box is titled with the client label and lists every collected error under the
            ' SoumissionIncomplete text.
            MsgBox(mLabels.SoumissionIncomplete & Vbcrlf & Vbcrlf & mErrorMessage, MsgBoxStyle.Critical, mLabels.ErreurUCASE & " : " & lblClient.Text)
        End If

        Return mResult
    End Function

    ''' <summary>
    ''' Copies the whole form state into the given row; ajout is True only for a new row, so DtCree
    ''' is written once while DtDerniereMaj changes on every save.
    ''' </summary>
    Private Sub SaveMGRow(ByRef row As DataRow, ByVal ajout As Boolean)
        'Ajout ou modification de la maladie grave
        Dim mDBName As String

        mDBName = ""

        With row

            .Item("NoClient") = CInt(txtNoClient.Text)
            ' PadRight(1, " ") turns an empty trimmed name into one space, so an empty last name
            ' with first name "Lu" gives "  Lu".
            .Item("TitulaireNom") = txtNomClient.Text.Trim.PadRight(1, " ") & " " & txtPrenomClient.Text.Trim.PadRight(1, " ")
            ' Same age computation and arguments as IsValidMG and ResetMg.
            .Item("Age") = TelreNix.CALC_AGE_DA(mDateNaisssance, #1/1/1900#)
            .Item("Sexe") = mSexe
            .Item("Fumeur") = mSmoker

            ' Index -1 would leave the column untouched, but SaveMG only calls this after
            ' IsValidMG, which rejects -1 for a checked section.
            If opt_Conditions.CheckedIndex = 0 Then
                .Item("MG_Cd_NbMaladie") = "04M"
            End If
            If opt_Conditions.CheckedIndex = 1 Then
                .Item("MG_Cd_NbMaladie") = "25M"
            End If

            ' The inverse of the mapping in ShowMG; an unmatched combo value writes all three
            ' flags False.
            .Item("MG_GAR_MG_Reg") = Convert.ToString(cbo_CoverageType.Value) = "MG"
            .Item("MG_GAR_MG_VIE") = Convert.ToString(cbo_CoverageType.Value) = "MGV"
            .Item("MG_GAR_MG_RPD") = Convert.ToString(cbo_CoverageType.Value) = "MGRDP"

            ' Exactly one flag is True for columns 1 to 6, e.g. column 3 sets only T20; column 0,
            ' as set by ClearMg, leaves all six False.
            .Item("T10") = (mClientSelectedOptions.MaladieGraveColumn = 1)
            .Item("T15") = (mClientSelectedOptions.MaladieGraveColumn = 2)
            .Item("T20") = (mClientSelectedOptions.MaladieGraveColumn = 3)
            .Item("T25") = (mClientSelectedOptions.MaladieGraveColumn = 4)
            .Item("T30") = (mClientSelectedOptions.MaladieGraveColumn = 5)
            .Item("T75") = (mClientSelectedOptions.MaladieGraveColumn = 6)

            .Item("CapAss1") = txt_MgCapAss1.Value
            .Item("CapAss2") = txt_MgCapAss2.Value

            .Item("ExoPrimes") = chk_ExoPrimes_Mg.Checked
            .Item("DMA") = chk_DMA_Mg.Checked
            .Item("DMA_CapAss") = 0

            ' RetourPrimes is True exactly when a code is selected; ShowMG reads back only
            ' RetourPrimesOption.
            .Item("RetourPrimes") = UltraComboGetString(cboRdpMg, "Code").Length > 0
            .Item("RetourPrimesOption") = UltraComboGetString(cboRdpMg, "Code")

            .Item("SelectLigne") = mClientSelectedOptions.MaladieGraveRow
            .Item("SelectColonne") = mClientSelectedOptions.MaladieGraveColumn
            .Item("SelectCapAss") = mClientSelectedOptions.MgInsuredCapital

            If ajout Then
                ' Only new rows get a creation date, so updates keep the original one.
                .Item("DtCree") = Now
            End If
            .Item("DtDerniereMaj") = Now

        End With
    End Sub

    ''' <summary>
    ''' Unchecking fires ResetMg only when the state actually changes, so ResetMg is also called
    ''' directly to reset an already unchecked section. The exist flag is cleared so a later checked
    ''' save inserts a row; the dataset itself is left untouched.
    ''' </summary>
    Private Sub ClearMg()
        Try
            chk_MaladieGrave.Checked = False
            mClientSelectedOptions.MaladieGraveColumn = 0
            mClientSelectedOptions.MaladieGraveRow = 0
            ResetMg()
            mMaladieGraveExist = False
        Catch ex As Exception
            WriteErrLog("Multi configuration form" & " Sub " & "ClearMg()" & " ", ex.Message)
            MsgBox("Multi configuration form" & vbNewLine & " Sub " & "ClearMg()" & " " & vbNewLine & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Enabled states follow the checkbox except for opt_Conditions and chk_ExoPrimes_Mg, which
    ''' also depend on age. Example: age 17 gets the 25M option with conditions disabled and
    ''' exemption unchecked and disabled; age 45 gets both enabled; age 62 gets conditions enabled
    ''' and exemption disabled.
    ''' </summary>
    Private Sub ResetMg()
        Dim mAge As Integer

        txt_MgCapAss1.Enabled = chk_MaladieGrave.Checked
        txt_MgCapAss2.Enabled = chk_MaladieGrave.Checked
        cbo_CoverageType.Enabled = chk_MaladieGrave.Checked
        chk_DMA_Mg.Enabled = chk_MaladieGrave.Checked
        cboRdpMg.Enabled = chk_MaladieGrave.Checked
        lbl_MgCapAss.Enabled = chk_MaladieGrave.Checked
        lbl_Conditions.Enabled = chk_MaladieGrave.Checked
        lbl_TypeCouvertures.Enabled = chk_MaladieGrave.Checked
        lbl_Rdp_Mg.Enabled = chk_MaladieGrave.Checked

        If chk_MaladieGrave.Checked Then
            txt_MgCapAss1.Value = 25000
            txt_MgCapAss2.Value = 50000
            opt_Conditions.CheckedIndex = 1

            mAge = TelreNix.CALC_AGE_DA(mDateNaisssance, #1/1/1900#)

            If mAge > 17 Then
                opt_Conditions.Enabled = True
            Else
                opt_Conditions.Enabled = False
            End If

            ' Ages 18 to 60 only re-enable the exemption box and keep its current checked state.
            If mAge < 18 Or mAge > 60 Then
                chk_ExoPrimes_Mg.Checked = False
                chk_ExoPrimes_Mg.Enabled = False
            Else
                chk_ExoPrimes_Mg.Enabled = True
            End If

            ' MGV is the default coverage, the value ShowMG sets for MG_GAR_MG_VIE.
            cbo_CoverageType.Value = "MGV"

            cboRdpMg.Value = ""

        Else
            txt_MgCapAss1.Clear()
            txt_MgCapAss2.Clear()

            opt_Conditions.CheckedIndex = -1
            opt_Conditions.Enabled = False

            cbo_CoverageType.Value = ""
            chk_DMA_Mg.Checked = False
            chk_ExoPrimes_Mg.Checked = False
            chk_ExoPrimes_Mg.Enabled = False
            cboRdpMg.Value = ""

        End If

        ' Both branches clear every error so no stale marker survives a toggle.
        ErrorProvider.SetError(chk_MaladieGrave, "")
        ErrorProvider.SetError(txt_MgCapAss1, "")
        ErrorProvider.SetError(txt_MgCapAss2, "")
        ErrorProvider.SetError(opt_Conditions, "")
        ErrorProvider.SetError(cbo_CoverageType, "")
    End Sub

#End Region

#Region "Evènements de la maladie grave"
    ''' <summary>
    ''' Also fires when ShowMG or ClearMg set Checked from code, which is why ShowMG sets the box
    ''' before copying the stored values.
    ''' </summary>
    Private Sub chk_MaladieGrave_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_MaladieGrave.CheckedChanged
        ResetMg()
    End Sub

    Private Sub txt_MgCapAss1_ValidatedOk() Handles txt_MgCapAss1.ValidatedOk
        ErrorProvider.SetError(txt_MgCapAss1, "")
    End Sub

    ''' <summary>
    ''' The failure cause is not used; ValidateMoneyTextBox is called only for its effect and its
    ''' returned message is dropped.
    ''' </summary>
    Private Sub txt_MgCapAss1_ValidationFailed(ByVal peValidationFailureCause As LS_dotNetControls.MoneyTextBox.eValidationFailureCause) Handles txt_MgCapAss1.ValidationFailed
        ValidateMoneyTextBox(txt_MgCapAss1)
    End Sub

    Private Sub txt_MgCapAss2_ValidatedOk() Handles txt_MgCapAss2.ValidatedOk
        ErrorProvider.SetError(txt_MgCapAss2, "")
    End Sub

    Private Sub txt_MgCapAss2_ValidationFailed(ByVal peValidationFailureCause As LS_dotNetControls.MoneyTextBox.eValidationFailureCause) Handles txt_MgCapAss2.ValidationFailed
        ValidateMoneyTextBox(txt_MgCapAss2)
    End Sub

    ''' <summary>
    ''' Any change of selection clears the condition error without revalidating.
    ''' </summary>
    Private Sub opt_Conditions_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles opt_Conditions.ValueChanged
        ErrorProvider.SetError(opt_Conditions, "")
    End Sub

    Private Sub cmdHlp_MG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHlp_MG.Click
        ShowHelp("MG", "200")
    End Sub

    Private Sub cmdHlp_MgExo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHlp_MgExo.Click
        ShowExoHelp(mTitleMg)
    End Sub

#End Region

#Region "Sub Assurance gestion Assurance dette"

    ''' <summary>
    ''' Same load pattern as ShowMG, for t_Multi_AssDet and mAssurDetteExist. StructPrime maps its
    ''' 1_ or 2_ prefix to row 0 or 1 and its C10 or a65 suffix to column 1 or 2; an unknown code
    ''' keeps the previous row and column.
    ''' </summary>
    Private Sub ShowAssurDette()

        Dim oCmd As New OleDbCommand
        Dim oPar As New OleDbParameter("NoClient", OleDbType.Integer)


        If txtNoClient.Text.Trim.Length = 0 Then Exit Sub

        Try
            DSet_Cl_t_Multi_AssDet1.Clear()
            OleDbCntClient.ConnectionString = GET_ConnectString_MDB(0)
            oCmd.Connection = OleDbCntClient

            oCmd.CommandText = "SELECT * FROM t_Multi_AssDet WHERE NoClient = @NoClient"
            oPar.Value = CInt(txtNoClient.Text)
            oCmd.Parameters.Add(oPar)

            da_CL_t_Multi_AssDet.SelectCommand = oCmd

            da_CL_t_Multi_AssDet.Fill(DSet_Cl_t_Multi_AssDet1)

            If DSet_Cl_t_Multi_AssDet1.t_Multi_AssDet.Rows.Count = 1 Then

                chk_AssurDette.Checked = True

                With DSet_Cl_t_Multi_AssDet1.t_Multi_AssDet.Rows(0)
                    cbo_Classe.Value = .Item("Classe").ToString
                    txt_SalaireAnn.Value = CDec(.Item("MtSalaireAnn"))
                    txt_L1_Inval.Value = CDec(.Item("L1_MtInval"))
                    txt_L2_Inval.Value = CDec(.Item("L2_MtInval"))

                    cbo_L1_Carence.Value = .Item("L1_Carence").ToString
                    cbo_L2_Carence.Value = .Item("L2_Carence").ToString

                    cbo_L1_Periode.Value = .Item("L1_Periode").ToString
                    cbo_L2_Periode.Value = .Item("L2_Periode").ToString

                    ' Select Case follows Option Compare Text, so "1_A65" also matches "1_a65".
                    Select Case .Item("StructPrime").ToString
                        Case "1_C10"
                            mClientSelectedOptions.AssurDetteRow = 0
                            mClientSelectedOptions.AssurDetteColumn = 1
                        Case "2_C10"
                            mClientSelectedOptions.AssurDetteRow = 1
                            mClientSelectedOptions.AssurDetteColumn = 1
                        Case "1_a65"
                            mClientSelectedOptions.AssurDetteRow = 0
                            mClientSelectedOptions.AssurDetteColumn = 2
                        Case "2_a65"
                            mClientSelectedOptions.AssurDetteRow = 1
                            mClientSelectedOptions.AssurDetteColumn = 2
                    End Select

                    ' Capital1 needs both a positive L1 amount and row 0; e.g. L1 5000 with
                    ' "2_a65" gives Capital2.
                    If txt_L1_Inval.Value > 0 And mClientSelectedOptions.AssurDetteRow = 0 Then
                        mClientSelectedOptions.AdInsuredCapital = CapitalType.Capital1
                    Else
                        mClientSelectedOptions.AdInsuredCapital = CapitalType.Capital2
                    End If

                End With

                mAssurDetteExist = True
            Else
                chk_AssurDette.Checked = False
                ' A missing row clears only the two amounts; the other controls keep their values.
                txt_L1_Inval.Clear()
                txt_L2_Inval.Clear()
                mAssurDetteExist = False
            End If

        Catch ex As Exception
            WriteErrLog("Multi configuration form" & " Sub " & "ShowAssurDette()" & " ", ex.Message)
            MsgBox("Multi configuration form" & vbNewLine & " Sub " & "ShowAssurDette()" & " " & vbNewLine & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Same decision flow and return values as SaveMG, using DeleteConfiguration("ad"),
    ''' SaveAssurDetteRow and mAssurDetteExist.
    ''' </summary>
    Private Function SaveAssurDette() As Boolean
        'Sauvegarde de l'assurance dette
        Dim newRow As DataRow = Nothing

        Try
            'Valider si tout est correct
            If IsValidAssurDette() Then

                'Si l'assurance dette est UNCHECKED
                ' Si l'option existe            = Effacer de la DB
                ' Si l'option n'existe pas      = On ne fait rien
                If chk_AssurDette.Checked = False Then
                    If mAssurDetteExist = True Then
                        If DeleteConfiguration("ad") = True Then    'Delete le client et met a jour les indicateurs
                            mAssurDetteExist = False
                            Return True
                        Else
                            'Rien à faire
                            Return False
                        End If
                    End If
                    'Si l'assurance dette est CHECKED
                    ' Si l'option existe            = Modifier le client
                    ' Si l'option n'existe pas      = Créer le client
                Else
                    If mAssurDetteExist Then
                        ' Row 0 exists only if ShowAssurDette loaded it for this client.
                        SaveAssurDetteRow(DSet_Cl_t_Multi_AssDet1.t_Multi_AssDet.Rows(0), False)
                    Else
                        newRow = DSet_Cl_t_Multi_AssDet1.t_Multi_AssDet.NewRow
                        SaveAssurDetteRow(newRow, True)
                        DSet_Cl_t_Multi_AssDet1.t_Multi_AssDet.Rows.Add(newRow)
                    End If

                    Try
                        ' On failure a new row is removed and the error rethrown to the outer
                        ' Catch, which returns False.
                        da_CL_t_Multi_AssDet.Update(DSet_Cl_t_Multi_AssDet1)
                    Catch
                        ' Only a new row is taken out again, so the next save can add it.
                        If newRow IsNot Nothing Then DSet_Cl_t_Multi_AssDet1.t_Multi_AssDet.Rows.Remove(newRow)
                        Throw
                    End Try
                    DSet_Cl_t_Multi_AssDet1.AcceptChanges()

                    ' Refill uses the select command set in ShowAssurDette.
                    da_CL_t_Multi_AssDet.Fill(DSet_Cl_t_Multi_AssDet1)

                    mAssurDetteExist = True
                End If

                Return True
            End If

        Catch ex As Exception
            WriteErrLog("Multi configuration form" & " Function " & "SaveAssurDette()" & " ", ex.Message)
            MsgBox("Multi configuration form" & vbNewLine & " Function " & "SaveAssurDette()" & " " & vbNewLine & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Function

#End Region

End Class
