' Handles the debt-insurance (Assur-Dette) section of the multi-configuration form: validating it,
' resetting its controls and writing it to a data row. The checkbox drives everything:
' ResetAssurDette enables or disables every field from its state and loads defaults or blanks.
' IsValidAssurDette reads the same controls and the money boxes' OnError flags. It gathers every
' problem into one message box and marks each control on ErrorProvider. SaveAssurDetteRow copies
' the validated values, plus the code from StructPrimeChoisie, into the row. Option Compare Text
' makes every string comparison here case-insensitive, so "b" also matches "B".
Option Compare Text

Imports LS_dotNetControls

Partial Public Class F_MultiConfig
    Inherits System.Windows.Forms.Form

    Private Structure SelectedClient
        Dim ClientNumber1 As String
        Dim ClientNumber2 As String
    End Structure

    'Colonne choisie dans la grille Assur-Dette du sommaire (StructPrime C10 / A65)
    Private Enum eBenefitOptionColumn
        None = 0
        Targeted = 1
        Age65 = 2
    End Enum

    'Ligne choisie dans la grille Assur-Dette du sommaire (préfixe 1_ / 2_)
    Private Enum eBenefitOptionRow
        Primary = 0
        Secondary = 1
    End Enum

    ''' <summary>
    ''' Returns True when the section is unchecked or every check passes. Otherwise it shows one
    ''' combined error box and returns False.
    ''' </summary>
    Private Function IsValidAssurDette() As Boolean
        Dim lAge As Integer
        Dim lMessageErreur As String

        IsValidAssurDette = False

        lMessageErreur = ""
        If chk_AssurDette.Checked = False Then
            ' An unchecked section is valid at once, and any error icons already shown stay as
            ' they are.
            Return True
        End If

        lAge = CALC_AGE_DA(mDateNaisssance, CDate("1900-01-01"))
        ' An age outside 18 to mAssurDetteMaximumAge skips every field check below, so only the
        ' age error is reported.
        If lAge < 18 Or lAge > mAssurDetteMaximumAge Then
            Me.ErrorProvider.SetError(chk_AssurDette, mAgeErrorAD)
            lMessageErreur = lMessageErreur & BuildErrorMessage(mAgeErrorAD, "")
        Else
            Me.ErrorProvider.SetError(chk_AssurDette, "")
            ' Moving focus to the layout panel takes it from the control being edited, so WinForms
            ' runs that control's validation before the OnError flags below are read.
            Me.tlpClient.Focus()
            If txt_SalaireAnn.OnError Then
                lMessageErreur = lMessageErreur & BuildErrorMessage(ValidateMoneyTextBox(txt_SalaireAnn), "")
            Else
                Me.ErrorProvider.SetError(txt_SalaireAnn, "")
            End If
            If txt_L1_Inval.OnError Then
                lMessageErreur = lMessageErreur & BuildErrorMessage(ValidateMoneyTextBox(txt_L1_Inval), " (1- " & lbl_IndemInval_65.Text & ")")
            Else
                Me.ErrorProvider.SetError(txt_L1_Inval, "")
            End If
            If txt_L2_Inval.OnError Then
                lMessageErreur = lMessageErreur & BuildErrorMessage(ValidateMoneyTextBox(txt_L2_Inval), " (2- " & lbl_IndemInval_65.Text & ")")
            Else
                Me.ErrorProvider.SetError(txt_L2_Inval, "")
            End If

            ' is categorie d'emploi empty ?
            If Me.cbo_Classe.Text.Trim = "" Then
                Me.ErrorProvider.SetError(cbo_Classe, mLabels.ChampsObligatoire)
                lMessageErreur = lMessageErreur & BuildErrorMessage(mLabels.ChampsObligatoire, " (" & lbl_Classe.Text & ")")
            Else
                Me.ErrorProvider.SetError(cbo_Classe, "")
            End If

            ' is salaire annuel empty
            If Me.txt_SalaireAnn.Text.Trim = "" Then
                Me.ErrorProvider.SetError(txt_SalaireAnn, mLabels.ChampsObligatoire)
                lMessageErreur = lMessageErreur & BuildErrorMessage(mLabels.ChampsObligatoire, " (" & lbl_SalaireAnn.Text & ")")
            Else
                Me.ErrorProvider.SetError(txt_SalaireAnn, "")
            End If

            ' The at-least-one-amount rule runs only when the earlier checks found nothing. Both
            ' amounts at 0 flags both boxes with the same message.
            If lMessageErreur.Length = 0 Then
                If txt_L1_Inval.Value = 0 And txt_L2_Inval.Value = 0 Then
                    Me.ErrorProvider.SetError(txt_L1_Inval, mAtLeastOneAmountAD)
                    Me.ErrorProvider.SetError(txt_L2_Inval, mAtLeastOneAmountAD)
                    lMessageErreur = lMessageErreur & BuildErrorMessage(mAtLeastOneAmountAD, "")
                Else
                    Me.ErrorProvider.SetError(txt_L1_Inval, "")
                    Me.ErrorProvider.SetError(txt_L2_Inval, "")
                End If
            End If

            ' Waiting and benefit periods are required only for a line with an amount above 0.
            ' With L1 at 500 and a blank waiting period, the message becomes non-empty and the L2
            ' block below is skipped.
            If lMessageErreur.Length = 0 And txt_L1_Inval.Value > 0 Then
                If cbo_L1_Carence.Text = "" Then
                    Me.ErrorProvider.SetError(cbo_L1_Carence, mAtLeastOneWaitingPeriodAD)
                    lMessageErreur = lMessageErreur & BuildErrorMessage(mAtLeastOneWaitingPeriodAD, "")
                Else
                    Me.ErrorProvider.SetError(cbo_L1_Carence, "")
                End If
                If cbo_L1_Periode.Text = "" Then
                    Me.ErrorProvider.SetError(cbo_L1_Periode, mAtLeastOneBenefitPeriodAD)
                    lMessageErreur = lMessageErreur & BuildErrorMessage(mAtLeastOneBenefitPeriodAD, "")
                Else
                    Me.ErrorProvider.SetError(cbo_L1_Periode, "")
                End If
            End If

            ' This runs only if everything before it, including the L1 block, passed, so at most
            ' one line's period errors are reported per attempt.
            If lMessageErreur.Length = 0 And txt_L2_Inval.Value > 0 Then
                If Me.cbo_L2_Carence.Text = "" Then
                    Me.ErrorProvider.SetError(Me.cbo_L2_Carence, mAtLeastOneWaitingPeriodAD)
                    lMessageErreur = lMessageErreur & BuildErrorMessage(mAtLeastOneWaitingPeriodAD, "")
                Else
                    Me.ErrorProvider.SetError(Me.cbo_L2_Carence, "")
                End If
                If Me.cbo_L2_Periode.Text = "" Then
                    Me.ErrorProvider.SetError(Me.cbo_L2_Periode, mAtLeastOneBenefitPeriodAD)
                    lMessageErreur = lMessageErreur & BuildErrorMessage(mAtLeastOneBenefitPeriodAD, "")
                Else
                    Me.ErrorProvider.SetError(Me.cbo_L2_Periode, "")
                End If
            End If
        End If

        If lMessageErreur.Length = 0 Then
            IsValidAssurDette = True
        Else
            MsgBox(mLabels.SoumissionIncomplete & Constants.vbCrLf & Constants.vbCrLf & lMessageErreur, MsgBoxStyle.Critical, mLabels.ErreurUCASE & " : " & lblClient.Text)
            Exit Function
        End If

    End Function

    ''' <summary>
    ''' Builds the premium-structure code from the chosen grid cell. Targeted on Secondary gives
    ''' "2_C10" and Age65 on Primary gives "1_A65". A column of None gives "" whatever the row,
    ''' because the prefix is only added to a non-empty code.
    ''' </summary>
    Friend Shared Function StructPrimeChoisie(ByVal options As SelectedOptions) As String
        Dim vStruct As String = ""
        If options.AssurDetteColumn = eBenefitOptionColumn.Targeted Then
            vStruct = "C10"
        ElseIf options.AssurDetteColumn = eBenefitOptionColumn.Age65 Then
            vStruct = "A65"
        End If
        If vStruct.Length > 0 Then
            If options.AssurDetteRow = eBenefitOptionRow.Primary Then
                vStruct = "1_" & vStruct
            ElseIf options.AssurDetteRow = eBenefitOptionRow.Secondary Then
                vStruct = "2_" & vStruct
            End If
        End If
        Return vStruct
    End Function

    ''' <summary>
    ''' Fills every Assur-Dette column of the row from the form. Expects IsValidAssurDette to have
    ''' passed, since CInt needs txtNoClient to hold a number.
    ''' </summary>
    Private Sub SaveAssurDetteRow(ByRef row As DataRow, ByVal ajout As Boolean)
        With row
            .Item("NoClient") = CInt(txtNoClient.Text)
            ' PadRight(1) turns an empty name part into a single space, so the field never
            ' collapses. A surname "Roy" with no first name gives "Roy" & " " & " ".
            .Item("TitulaireNom") = txtNomClient.Text.Trim.PadRight(1, " "c) & " " & txtPrenomClient.Text.Trim.PadRight(1, " "c)
            ' The age is computed with the same call as in IsValidAssurDette, so the stored age
            ' matches the validated one.
            .Item("Age") = CALC_AGE_DA(mDateNaisssance, CDate("1900-01-01"))
            .Item("Sexe") = mSexe
            .Item("Fumeur") = mSmoker

            .Item("Classe") = UltraComboGetString(cbo_Classe, "Code")
            .Item("MtSalaireAnn") = txt_SalaireAnn.Value

            ' The code comes from the current grid choice in mClientSelectedOptions and may be ""
            ' when no column is chosen.
            .Item("StructPrime") = StructPrimeChoisie(mClientSelectedOptions)
            .Item("L1_MtInval") = txt_L1_Inval.Value
            .Item("L1_Carence") = UltraComboGetString(cbo_L1_Carence, "Code")
            .Item("L1_Car_Rang") = UltraComboGetInteger(cbo_L1_Carence, "Rang")
            .Item("L1_Periode") = UltraComboGetString(cbo_L1_Periode, "Code")
            .Item("L1_Per_Rang") = UltraComboGetInteger(cbo_L1_Periode, "Rang")
            .Item("L2_MtInval") = txt_L2_Inval.Value
            .Item("L2_Carence") = UltraComboGetString(cbo_L2_Carence, "Code")
            .Item("L2_Car_Rang") = UltraComboGetInteger(cbo_L2_Carence, "Rang")
            .Item("L2_Periode") = UltraComboGetString(cbo_L2_Periode, "Code")
            .Item("L2_Per_Rang") = UltraComboGetInteger(cbo_L2_Periode, "Rang")
            ' The creation date is set only when a new row is added. The last-update date below is
            ' stamped on every save.
            If ajout Then
                .Item("DtCree") = Now ' Date de creation du client
            End If
            .Item("DtDerniereMaj") = Now  'Date de derniere m-a-j
        End With
    End Sub


    ''' <summary>
    ''' Puts the section back to its unchecked, empty state and forgets any grid choice and any
    ''' existing record.
    ''' </summary>
    Private Sub ClearAssurDette()
        Try
            ' CheckedChanged fires only when the value actually changes, so ResetAssurDette is
            ' also called explicitly below to reset a box that was already unchecked.
            chk_AssurDette.Checked = False
            mClientSelectedOptions.AssurDetteColumn = eBenefitOptionColumn.None
            mClientSelectedOptions.AssurDetteRow = eBenefitOptionRow.Primary
            ResetAssurDette()
            mAssurDetteExist = False

        Catch ex As Exception
            ' Any exception is logged and then shown, so a failure here does not stop the caller.
            WriteErrLog("Multi configuration form Sub ClearAssurDette() ", ex.Message)
            MsgBox("Multi configuration form" & Constants.vbCrLf & " Sub ClearAssurDette() " & Constants.vbCrLf & ex.Message, MsgBoxStyle.Exclamation)

        End Try
    End Sub

    ''' <summary>
    ''' Applies the checkbox state to every field and label, then reloads values and removes all
    ''' error icons.
    ''' </summary>
    Private Sub ResetAssurDette()
        cbo_Classe.Enabled = Me.chk_AssurDette.Checked
        txt_SalaireAnn.Enabled = Me.chk_AssurDette.Checked
        txt_L1_Inval.Enabled = Me.chk_AssurDette.Checked
        cbo_L1_Carence.Enabled = Me.chk_AssurDette.Checked
        cbo_L1_Periode.Enabled = Me.chk_AssurDette.Checked
        txt_L2_Inval.Enabled = Me.chk_AssurDette.Checked
        cbo_L2_Carence.Enabled = Me.chk_AssurDette.Checked
        cbo_L2_Periode.Enabled = Me.chk_AssurDette.Checked
        lbl_Avenants_AD.Enabled = Me.chk_AssurDette.Checked
        lbl_Classe.Enabled = Me.chk_AssurDette.Checked
        lbl_SalaireAnn.Enabled = Me.chk_AssurDette.Checked
        lbl_IndemInval_65.Enabled = Me.chk_AssurDette.Checked
        lbl_Carence_65.Enabled = Me.chk_AssurDette.Checked
        lbl_Periode_65.Enabled = Me.chk_AssurDette.Checked
        ' Class and salary are cleared in both states, so ticking the box never keeps an old class
        ' or salary.
        cbo_Classe.Value = -1
        txt_SalaireAnn.Clear()
        ' When checked, both lines start at an amount of 500 with waiting period "090" and the
        ' default benefit periods. When unchecked, all amounts and combos are blanked.
        If chk_AssurDette.Checked Then
            txt_L1_Inval.Value = 500
            txt_L2_Inval.Value = 500
            cbo_L1_Carence.Value = "090"
            cbo_L2_Carence.Value = "090"
            cbo_L1_Periode.Value = DefaultAssurDetteBenefit1
            cbo_L2_Periode.Value = DefaultAssurDetteBenefit2
        Else
            txt_L1_Inval.Clear()
            txt_L2_Inval.Clear()
            cbo_L1_Carence.Value = ""
            cbo_L2_Carence.Value = ""
            cbo_L1_Periode.Value = ""
            cbo_L2_Periode.Value = ""
        End If
        Me.ErrorProvider.SetError(chk_AssurDette, "")
        Me.ErrorProvider.SetError(cbo_Classe, "")
        Me.ErrorProvider.SetError(txt_SalaireAnn, "")
        Me.ErrorProvider.SetError(txt_L1_Inval, "")
        Me.ErrorProvider.SetError(cbo_L1_Carence, "")
        Me.ErrorProvider.SetError(cbo_L1_Periode, "")
        Me.ErrorProvider.SetError(txt_L2_Inval, "")
        Me.ErrorProvider.SetError(cbo_L2_Carence, "")
        Me.ErrorProvider.SetError(cbo_L2_Periode, "")

    End Sub

    ''' <summary>
    ''' Every toggle of the box resets the section, so values typed before unticking are lost.
    ''' </summary>
    Private Sub chk_AssurDette_CheckedChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles chk_AssurDette.CheckedChanged
        ResetAssurDette()
    End Sub

    ''' <summary>
    ''' An amount of 0 blanks that line's waiting and benefit periods, matching IsValidAssurDette,
    ''' which requires periods only for lines with an amount.
    ''' </summary>
    Private Sub txt_L1_Inval_ValidatedOk() Handles txt_L1_Inval.ValidatedOk
        Me.ErrorProvider.SetError(txt_L1_Inval, "")
        If txt_L1_Inval.Value = 0 Then
            cbo_L1_Carence.Value = ""
            cbo_L1_Periode.Value = ""
        End If

    End Sub

    ''' <summary>
    ''' Hands the failed box to ValidateMoneyTextBox, the same routine IsValidAssurDette uses to
    ''' build its message for that box.
    ''' </summary>
    Private Sub txt_L1_Inval_ValidationFailed(ByVal peValidationFailureCause As LS_dotNetControls.MoneyTextBox.eValidationFailureCause) Handles txt_L1_Inval.ValidationFailed
        Me.ValidateMoneyTextBox(txt_L1_Inval)
    End Sub


    Private Sub txt_L2_Inval_ValidatedOk() Handles txt_L2_Inval.ValidatedOk
        Me.ErrorProvider.SetError(txt_L2_Inval, "")
        If txt_L2_Inval.Value = 0 Then
            cbo_L2_Carence.Value = ""
            cbo_L2_Periode.Value = ""
        End If


    End Sub

    Private Sub txt_L2_Inval_ValidationFailed(ByVal peValidationFailureCause As LS_dotNetControls.MoneyTextBox.eValidationFailureCause) Handles txt_L2_Inval.ValidationFailed
        Me.ValidateMoneyTextBox(Me.txt_L2_Inval)
    End Sub

    Private Sub cmdHlp_Salaire_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles cmdHlp_Salaire.Click
        ShowHelp("AD", "1200")
    End Sub

    Private Sub cmdHlp_Surclasse_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles cmdHlp_Surclasse.Click
        ShowHelp("AD", "1300")
    End Sub

    ''' <summary>
    ''' A valid salary removes any earlier mark, including the required-field mark set during
    ''' validation.
    ''' </summary>
    Private Sub txt_SalaireAnn_ValidatedOk() Handles txt_SalaireAnn.ValidatedOk
        Me.ErrorProvider.SetError(txt_SalaireAnn, "")
    End Sub

    Private Sub txt_SalaireAnn_ValidationFailed(ByVal peValidationFailureCause As MoneyTextBox.eValidationFailureCause) Handles txt_SalaireAnn.ValidationFailed
        Me.ValidateMoneyTextBox(txt_SalaireAnn)
    End Sub

    Private Sub cmd_CategEmploi_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles cmd_CategEmploi.Click
        SearchOccupationalClass()
    End Sub

    ''' <summary>
    ''' Warns the user when class B or C is picked, then closes the dropdown.
    ''' </summary>
    Private Sub ValidateOccupationalClass()
        Dim vClass As String = ""

        ' If the form is loading or saving, don't do anything
        If mLoading Or mPosting Then
            ' Skipped during form loading or saving, so a class set by code does not pop up
            ' message boxes.
            Exit Sub
        End If
        Try
            vClass = UltraComboGetString(cbo_Classe, "Code")
            If vClass = "B" Then
                MsgBox(mClasseB, MsgBoxStyle.Information, lblClient.Text)
            End If
            If vClass = "C" Then
                MsgBox(mClasseC, MsgBoxStyle.Information, lblClient.Text)
            End If
            ' The dropdown is closed after any warning, whatever class was picked.
            cbo_Classe.PerformAction(Infragistics.Win.UltraWinGrid.UltraComboAction.CloseDropdown)

        Catch ex As Exception
            WriteErrLog("Multi configuration form Sub ValidateOccupationalClass()", ex.Message)
            MsgBox("Multi configuration form" & Constants.vbCrLf & " Sub ValidateOccupationalClass()" & Constants.vbCrLf & ex.Message, MsgBoxStyle.Exclamation)

        End Try
    End Sub


    ''' <summary>
    ''' Each row selection in the class combo runs the class warning check.
    ''' </summary>
    Private Sub cbo_Classe_RowSelected(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles cbo_Classe.RowSelected
        Me.ValidateOccupationalClass()
    End Sub

    ''' <summary>
    ''' Leaving the class combo clears the required-field mark set by IsValidAssurDette. The mark
    ''' returns on the next validation if the class is still empty.
    ''' </summary>
    Private Sub cbo_Classe_Validated(ByVal sender As System.Object, ByVal e As EventArgs) Handles cbo_Classe.Validated
        Me.ErrorProvider.SetError(cbo_Classe, "")
    End Sub

End Class
