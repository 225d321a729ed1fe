Option Compare Text

Imports System.Data.OleDb
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTabControl

Partial Public Class F_MultiConfig
    Inherits Form

#Region " Client Functions"

#Region "Code Clientt"

    Private Function ValidateBirthday() As Boolean
        Dim _DateNais As DateTime
        Dim dateOK As Boolean
        Dim dtfi As System.Globalization.DateTimeFormatInfo

        Try
            ' Parse failures are caught here so bad input takes the error branch instead of the
            ' outer log and message box.
            Try
                ' controle de la date saisie par l agent
                dateOK = True
                ' CurrentInfo is read-only, so it is cloned to get a copy whose separator and
                ' pattern can be set.
                dtfi = System.Globalization.DateTimeFormatInfo.CurrentInfo.Clone
                ' regarder si l agent mets un slash ou un tiret
                dtfi.DateSeparator = "-"

                Select Case g_s_Lang
                    Case "F"
                        dtfi.ShortDatePattern = "d/M/yyyy" ' force le pattern de date courte
                        _DateNais = Date.Parse(txtDateNais.Text, dtfi)
                    Case "A"
                        dtfi.ShortDatePattern = "M/d/yyyy" ' force le pattern de date courte
                        _DateNais = Date.Parse(txtDateNais.Text, dtfi)
                End Select
            Catch ex As Exception
                ' Erreur de date saisie
                dateOK = False
            End Try

            If dateOK Then
                ' Format d'affichage
                mDateNaisssance = _DateNais

                Select Case g_s_Lang
                    Case "F"
                        lblFormatDate.Text = Format(_DateNais, "d MMMM, yyyy")
                    Case "A"
                        lblFormatDate.Text = StrConv(Format(_DateNais, "MMMM d, yyyy"), VbStrConv.ProperCase)
                End Select

                ValidateBirthday = True
                ' An age-limit error set by ValidateAge100 or ValidateNegativeAge must not be
                ' wiped when the date merely parses.
                If Not mAgeHorsLimites Then
                    ' vide erreur provider
                    ErrorProvider.SetError(txtDateNais, "")
                End If
            Else
                ' Met le masque dans le lbl d'affichage
                lblFormatDate.Text = mDateMask
                ' Met date incorrect
                ValidateBirthday = False
                ' affiche message erreur
                ErrorProvider.SetError(txtDateNais, mDateError)
            End If
        Catch ex As Exception
            ' After logging, the function returns its default False.
            WriteErrLog("Multi configuration form Function ValidateBirthday() ", ex.Message)
            MsgBox("Multi configuration form" & vbCrLf & " Function ValidateBirthday() " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Function


    Private Sub ShowAgePPA()
        Dim iAge As Short
        Try
            ' Runs only when a plain age is already in txtAge. The text is then replaced, for
            ' example age 45 with mAgePPA 46 gives "45 (" & mTextPPA & "46)".
            If Trim(txtAge.Text).Length <> 0 Then
                iAge = CALC_AGE_DA(mDateNaisssance, #1/1/1900#)
                txtAge.Text = iAge.ToString & " " & "(" & mTextPPA & mAgePPA.ToString & ")"
                ' Validation des RDP en fonction de l'âge
                ValidateRdpBasedOnAge()
                ' Validation des conditions en fonction de l'âge
                ValidateConditionsBasedOnAge()
                ' Validation des exonérations primes en fonction de l'âge
                ValidateExoBasedOnAge()
            End If
        Catch ex As Exception
            WriteErrLog("Multi configuration formSub ShowAgePPA() ", ex.Message)
            MsgBox("Multi configuration form" & vbCrLf & "Sub ShowAgePPA() " & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, s_Titre_Mbox)
        End Try
    End Sub

    Private Sub NewClient()
        Try
            ClearClient()
            ClearVie()
            ClearMg()
            ClearAssurDette()

            'get a new number for client otherwise can not go further
            txtNoClient.Text = GET_Prochain_NoClient().ToString
            SetParentFormTag()

            ' -1 marks a client with no row in mTableClient; loaded clients store their zero-based
            ' row index here.
            txtPos.Text = "-1"
            ' A new number has been issued but nothing is saved yet.
            mClientSauverOk = False
        Catch ex As Exception
            WriteErrLog("Multi configuration form Sub NewClient() ", ex.Message)
            MsgBox("Multi configuration form" & vbCrLf & " Sub NewClient() " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub ClearClient()
        Dim TmpDate As Date
        Try
            txtNoClient.Text = ""
            SetParentFormTag()
            txtPos.Text = ""
            txtNomClient.Text = ""
            txtPrenomClient.Text = ""
            mSexe = "H"
            cbo_U_Sexe.Value = mSexe 'U Masculin 
            mSmoker = "Non"
            cbo_U_Fumeur.Value = mSmoker 'U Non

            txtDateNais.Text = ""
            txtAge.Text = ""
            ' TmpDate is never assigned, so the birth date goes back to the default Date (1 Jan
            ' 0001).
            mDateNaisssance = TmpDate
            frmAddress.Adresse = " "
            frmAddress.Ville = " "
            frmAddress.Province = " "
            frmAddress.CodePostal = "-"
            frmAddress.Telephone = "(   )    -"
            ErrorProvider.Clear()
            lblFormatDate.Text = mDateMask

            ' Resetting to Nothing disables the birthday-change check in ValidateDatePossible for
            ' a new client.
            mDateNaissanceActuel = Nothing
            mGetNewClientNumber = False
        Catch ex As Exception
            WriteErrLog("Multi configuration form Sub ClearClient() ", ex.Message)
            MsgBox("Multi configuration form" & vbCrLf & " Sub ClearClient() " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub cbo_Client_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo_Client.SelectedIndexChanged
        ShowClient(cbo_Client.SelectedIndex)
    End Sub

#End Region

#Region "Validation Date de naissance Client"

    Private Sub txtDateNais_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDateNais.Validated
        ' Runs the full check, including parsing, age limits and the birthday-change handling,
        ' once focus leaves the date box.
        If ValidateDatePossible() Then
            ErrorProvider.SetError(txtDateNais, "")
        Else
            ErrorProvider.SetError(txtDateNais, mDateError)
        End If
    End Sub

    Private Sub ValidateRdpBasedOnAge()
        Dim clientAge As Integer
        Dim rdpVie, rdpMg As String
        Dim warningDisplayed As Boolean = False

        rdpVie = ""
        rdpMg = ""
        clientAge = CALC_AGE_DA(mDateNaisssance, #1/1/1900#)
        ' Codes are read before LoadCboReturnOfPremium and written back after it, so the reload
        ' does not leave the combos on a different value.
        rdpVie = UltraComboGetString(cboRdpVie, "Code")
        rdpMg = UltraComboGetString(cboRdpMg, "Code")
        ' The warning only tells the agent to reselect; the codes are still restored as they were.
        If clientAge > mMaladieGraveMaximumAge And rdpVie <> "" Then
            warningDisplayed = True
        ElseIf clientAge > 50 And rdpVie = DefaultAssurDetteBenefit1 Then
            warningDisplayed = True
        ElseIf clientAge > 60 And rdpMg <> "" Then
            warningDisplayed = True
        ElseIf clientAge > 50 And rdpMg = DefaultAssurDetteBenefit1 Then
            warningDisplayed = True
        End If

        LoadCboReturnOfPremium("")

        cboRdpVie.Value = rdpVie
        cboRdpVie.Refresh()
        cboRdpMg.Value = rdpMg
        cboRdpMg.Refresh()

        If warningDisplayed Then
            MsgBox(mWarningReselectRDP, MsgBoxStyle.Exclamation, lblClient.Text)
        End If
    End Sub

    Private Sub ValidateConditionsBasedOnAge()
        Dim clientAge As Integer
        Dim warningDisplayed As Boolean = False

        ' With critical illness unchecked, the enabled state of opt_Conditions is left as it was.
        If chk_MaladieGrave.Checked Then
            clientAge = CALC_AGE_DA(mDateNaisssance, #1/1/1900#)
            ' Under 18 the option is forced to index 1 and locked; a warning is shown only if it
            ' was on index 0.
            If clientAge < 18 Then
                warningDisplayed = (opt_Conditions.CheckedIndex = 0)
                opt_Conditions.CheckedIndex = 1
                opt_Conditions.Enabled = False
            Else
                opt_Conditions.Enabled = True
            End If

            If warningDisplayed Then
                MsgBox(mWarningReselectCond, MsgBoxStyle.Exclamation, lblClient.Text)
            End If
        End If
    End Sub

    Private Sub ValidateExoBasedOnAge()
        Dim clientAge As Integer
        Dim warningDisplayed As Boolean = False

        clientAge = CALC_AGE_DA(mDateNaisssance, #1/1/1900#)

        If chk_Vie.Checked Then
            ' Premium exoneration is allowed from 18 to 60 inclusive; outside that range the box
            ' is cleared and locked.
            If clientAge < 18 Or clientAge > 60 Then
                warningDisplayed = chk_ExoPrimes_Vie.Checked
                chk_ExoPrimes_Vie.Checked = False
                chk_ExoPrimes_Vie.Enabled = False
            Else
                chk_ExoPrimes_Vie.Enabled = True
            End If
        End If

        If chk_MaladieGrave.Checked Then
            If clientAge < 18 Or clientAge > 60 Then
                warningDisplayed = warningDisplayed Or chk_ExoPrimes_Mg.Checked
                chk_ExoPrimes_Mg.Checked = False
                chk_ExoPrimes_Mg.Enabled = False
            Else
                chk_ExoPrimes_Mg.Enabled = True
            End If
        End If

        If warningDisplayed Then
            MsgBox(mWarningExoMg, MsgBoxStyle.Exclamation, lblClient.Text)
        End If
    End Sub

    Private Function ValidateDatePossible() As Boolean
        Dim temporaryDateNais As DateTime

        Try
            ValidateDatePossible = True
            mAgeHorsLimites = False ' on reset la variable
            If ValidateBirthday() Then ' ok date formatee et tout
                temporaryDateNais = mDateNaisssance
                ' Only a year difference of 110 or more rejects the date; 101 to 109 shows a
                ' warning but the date is still accepted.
                If ValidateAge100(temporaryDateNais) Then
                    ' si retourne true alors age > 110 donc ...
                    mAgeHorsLimites = True
                    ValidateDatePossible = False
                Else
                    If ValidateNegativeAge(temporaryDateNais) Then
                        ' date de naissance plus grande que date du jour, etant dans le futur
                        mAgeHorsLimites = True
                        ValidateDatePossible = False

                    Else
                        ' sinon tout est ok : age positif et moins de 110 ans
                        ' Date valide et ok donc afficher l'age du client
                        txtAge.Text = CALC_AGE_DA(temporaryDateNais, #1/1/1900#).ToString()

                        mAgePPA = CALC_AGE_PPA(temporaryDateNais, #1/1/1900#)
                        ' plus afficher l'àge PPA selon l'age
                        ShowAgePPA()
                        ' Nothing is the default Date here, and ClearClient resets it, so this
                        ' block only runs for a client loaded by ShowClient whose birth date has
                        ' since been changed.
                        If mDateNaissanceActuel <> Nothing And mDateNaissanceActuel <> mDateNaisssance Then
                            ' A fresh client number is fetched only on the first change after
                            ' loading; the flag is cleared below, so later edits just mark the
                            ' client unsaved.
                            If mGetNewClientNumber Then
                                MsgBox(mErrorBirthdayChange, MsgBoxStyle.Exclamation, s_Titre_Mbox)
                                txtNoClient.Text = GET_Prochain_NoClient().ToString
                                SetParentFormTag()
                            End If
                            mGetNewClientNumber = False
                            mClientSauverOk = False
                        End If
                    End If
                End If
            Else
                ' pas ok le date y a des erreurs de formattage comme [/]en 19100 ou 31 fevrier 2005
                txtAge.Text = ""
                ValidateDatePossible = False
            End If
            ' Exits here so the return value set above is kept.
            Exit Function
        Catch ex As Exception
            WriteErrLog("Multi configuration form Sub ValidateDatePossible() ", ex.Message)
            MsgBox("Multi configuration form" & vbCrLf & " Sub ValidateDatePossible() " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try

    End Function

    Public Function ValidateAge100(ByVal temporaryDateNais As DateTime) As Boolean
        Dim temporaryYear As Integer = 0
        Dim currentYear As Integer = 0
        Dim calculatedAge As Integer = 0
        Dim errorMessage As String = ""

        ValidateAge100 = False

        Try
            temporaryYear = temporaryDateNais.Year
            currentYear = Today.Year
            ' Age here is the year difference only, ignoring month and day, so a client whose
            ' birthday has not come yet this year counts one year older.
            calculatedAge = currentYear - temporaryYear

            If (calculatedAge > 100) And (calculatedAge < 110) Then
                errorMessage = mAgeError100 & " (" & mAge & calculatedAge.ToString() & ")"
                ErrorProvider.SetError(txtDateNais, errorMessage)
                DisplayErrorMessage(errorMessage)
            ElseIf calculatedAge >= 110 Then
                ValidateAge100 = True 'age plus que 110 erreur
                errorMessage = mAgeError110 & " (" & mAge & calculatedAge.ToString() & ")"
                ErrorProvider.SetError(txtDateNais, errorMessage)
                DisplayErrorMessage(errorMessage)
            End If
        Catch ex As Exception
            ValidateAge100 = True
            WriteErrLog("Multi configuration form Sub ValidateAge100() ", ex.Message)
            MsgBox("Multi configuration form" & vbCrLf & " Sub ValidateAge100() " & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, s_Titre_Mbox)
        End Try
    End Function

    Public Function ValidateNegativeAge(ByVal temporaryDateNais As DateTime) As Boolean
        Dim temporaryYear As Integer = 0
        Dim currentYear As Integer = 0
        Dim calculatedAge As Integer = 0

        ValidateNegativeAge = False

        Try
            temporaryYear = temporaryDateNais.Year
            currentYear = Today.Year
            calculatedAge = currentYear - temporaryYear

            ' Today has no time part and a parsed date has none either, so a birth date equal to
            ' today is accepted and only a later date fails.
            If temporaryDateNais > Today Then
                'date de naissance plus que le jour = age negatif
                ErrorProvider.SetError(txtDateNais, mAgeErrorNeg)
                DisplayErrorMessage(mAgeErrorNeg)
                ValidateNegativeAge = True
            End If
        Catch ex As Exception
            ValidateNegativeAge = True
            WriteErrLog("Multi configuration form Sub ValidateNegativeAge() ", ex.Message)
            MsgBox("Multi configuration form" & vbCrLf & " Sub ValidateNegativeAge() " & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, s_Titre_Mbox)
        End Try
    End Function

    Private Sub DisplayErrorMessage(ByVal errorMessage As String)
        MessageBox.Show(errorMessage, s_Titre_Mbox, MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

#End Region

    Private Sub cbo_U_Sexe_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles cbo_U_Sexe.RowSelected
        ' Selections made in code while loading or posting must not mark the client as changed.
        If mLoading Or mPosting Then
            Exit Sub
        End If
        Try
            With cbo_U_Sexe
                ' ActiveRow can be Nothing; the exception is then caught and logged below.
                If Not .ActiveRow.IsEmptyRow Then
                    mSexe = .ActiveRow.Cells("Code").Value.ToString
                    ' Clearing mClientSauverOk marks the client as unsaved.
                    mClientSauverOk = False
                End If
            End With
        Catch ex As Exception
            WriteErrLog("Multi configuration form Sub cbo_U_Sexe_RowSelected() ", ex.Message)
            MsgBox("Multi configuration form" & vbCrLf & " Sub cbo_U_Sexe_RowSelected() " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub cbo_U_Fumeur_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles cbo_U_Fumeur.RowSelected
        If mLoading Or mPosting Then
            Exit Sub
        End If

        Try
            With cbo_U_Fumeur
                If Not .ActiveRow.IsEmptyRow Then
                    mSmoker = .ActiveRow.Cells("Code").Value.ToString
                    mClientSauverOk = False
                End If
            End With
        Catch ex As Exception
            WriteErrLog("Multi configuration form Sub cbo_U_Fumeur_RowSelected() ", ex.Message)
            MsgBox("Multi configuration form" & vbCrLf & " Sub cbo_U_Fumeur_RowSelected() " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)

        End Try
    End Sub

    Private Sub F_MultiClient_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' release objects to free up ressources
        frmAddress.Dispose()
        frmAdRiders.Dispose()
    End Sub

    Private Sub btnClearClient_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearClient.Click
        RefreshConfiguration()
    End Sub

    ''' <summary>
    ''' Refresh the form so all data are then reloaded and the form is reset
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub RefreshConfiguration()
        ' Nothing is reset until the initial load has finished.
        If mEndLoad Then
            ResetForm()
            ReloadClient()
        End If
    End Sub

    ''' <summary>
    ''' Reset the form to its initial state
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ResetForm()
        ' Setting SelectedIndex can raise SelectedIndexChanged, and ShowClient then enables the
        ' controls; SetControlsState(False) must stay last so they end up disabled.
        cbo_Client.Text = ""
        cbo_Client.SelectedIndex = -1
        ClearClient()
        ClearVie()
        ClearMg()
        ClearAssurDette()
        SetControlsState(False)
    End Sub

    ''' <summary>
    ''' Enable or disable the form controls
    ''' </summary>
    ''' <param name="enableState">If true, controls are enabled</param>
    ''' <remarks>the enableState parameter</remarks>
    Private Sub SetControlsState(ByVal enableState As Boolean)
        txtNomClient.Enabled = enableState
        txtPrenomClient.Enabled = enableState
        txtDateNais.Enabled = enableState
        cbo_U_Sexe.Enabled = enableState
        cbo_U_Fumeur.Enabled = enableState
        btnAddress.Enabled = enableState
        gbox_Vie.Enabled = enableState
        gbox_MaladieGrave.Enabled = enableState
        gbox_AssurDette.Enabled = enableState
    End Sub

    ''' <summary>
    ''' Validate the input of a MoneyTextBox
    ''' </summary>
    ''' <param name="moneyTextBos">the moneyTextBox to validate</param>
    ''' <returns>Return a string containing the error message in case of a validation failure or an empty string if there are no failure</returns>
    ''' <remarks>
    ''' Set an error message in the error provider
    ''' </remarks>
    Private Function ValidateMoneyTextBox(ByRef moneyTextBos As LS_dotNetControls.MoneyTextBox) As String
        Dim errorMessage As String

        errorMessage = ""
        ' The result is an empty string for any cause not listed, and for a precision failure when
        ' Precision is neither 100 nor 1000.
        Select Case moneyTextBos.ValidationFailureCause
            Case LS_dotNetControls.MoneyTextBox.eValidationFailureCause.NotAValidNumber
                errorMessage = mLabels.MontantInvalide
                ErrorProvider.SetError(moneyTextBos, errorMessage)
            Case LS_dotNetControls.MoneyTextBox.eValidationFailureCause.RequiredButEmpty
                errorMessage = mLabels.ChampsObligatoire
                ErrorProvider.SetError(moneyTextBos, errorMessage)
            Case LS_dotNetControls.MoneyTextBox.eValidationFailureCause.ValueOutsideInterval
                errorMessage = mLabels.GetMoneyTextBoxIntervalMessage(moneyTextBos)
                ErrorProvider.SetError(moneyTextBos, errorMessage)
            Case LS_dotNetControls.MoneyTextBox.eValidationFailureCause.NotAMultipleCustomPrecision
                If moneyTextBos.Precision = 100 Then
                    errorMessage = mLabels.MultipleDe100
                    ErrorProvider.SetError(moneyTextBos, errorMessage)
                ElseIf moneyTextBos.Precision = 1000 Then
                    errorMessage = mLabels.MultipleDe1000
                    ErrorProvider.SetError(moneyTextBos, errorMessage)
                End If
        End Select
        Return errorMessage
    End Function

    ''' <summary>
    ''' Return the active row information as a string from a ultraCombo based on the cell name provided
    ''' </summary>
    ''' <param name="ultraCombo">the UltraCombo from which data is retrieve</param>
    ''' <param name="cellName">the name of the cell to retrieve the information from</param>
    ''' <returns>a string value or an empty string if the activeRow is nothing</returns>
    ''' <remarks></remarks>
    Friend Function UltraComboGetString(ByVal ultraCombo As Infragistics.Win.UltraWinGrid.UltraCombo, ByVal cellName As String) As String
        If Not ultraCombo.ActiveRow Is Nothing Then
            ' A Nothing cell value throws here; a DBNull value yields an empty string.
            Return Trim(ultraCombo.ActiveRow.Cells(cellName).Value.ToString())
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Return the active row information as an integer from a ultraCombo based on the cell name provided
    ''' </summary>
    ''' <param name="ultraCombo">the UltraCombo from which data is retrieve</param>
    ''' <param name="cellName">the name of the cell to retrieve the information from</param>
    ''' <returns>an integer value or 0 if the activeRow is nothing</returns>
    ''' <remarks></remarks>
    Private Function UltraComboGetInteger(ByVal ultraCombo As Infragistics.Win.UltraWinGrid.UltraCombo, ByVal cellName As String) As Integer
        If Not ultraCombo.ActiveRow Is Nothing Then
            ' Convert.ToInt32 returns 0 for Nothing but throws for DBNull.
            UltraComboGetInteger = Convert.ToInt32(ultraCombo.ActiveRow.Cells(cellName).Value)
        Else
            Return 0
        End If
    End Function

    ''' <summary>
    ''' Set the tag to the mainForm parentform
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetParentFormTag()
        'change parent form tag
        If ParentForm.Tag Is Nothing = False Then
            ' When mClientNumber is neither "1" nor "2", the Tag is written back unchanged.
            mSelectedClient = CType(ParentForm.Tag, F_MultiConfig.SelectedClient)
        End If
        If mClientNumber = "1" Then
            mSelectedClient.ClientNumber1 = txtNoClient.Text
        End If
        If mClientNumber = "2" Then
            mSelectedClient.ClientNumber2 = txtNoClient.Text
        End If
        ' The updated value is stored back in the parent Tag so the other client form can compare
        ' against it in ValidateSameClient.
        ParentForm.Tag = mSelectedClient
    End Sub

    ''' <summary>
    ''' Make sure the client selected doesn't already exist as other
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function ValidateSameClient() As Boolean
        Dim otherClientNumber As String = ""
        Dim theSame As Boolean = False

        ' ne doit pas avoir meme client pour client 1 et client 2
        If ParentForm.Tag Is Nothing = False Then
            mSelectedClient = CType(ParentForm.Tag, F_MultiConfig.SelectedClient)
            If mClientNumber = "1" Then
                otherClientNumber = mSelectedClient.ClientNumber2
            End If
            If mClientNumber = "2" Then
                otherClientNumber = mSelectedClient.ClientNumber1
            End If
            ' check client number vs numbers of parent forms
            If txtNoClient.Text = otherClientNumber Then
                theSame = True
            End If
        End If

        ' The parent Tag is updated with this form's number even when the numbers match.
        SetParentFormTag()
        Return theSame
    End Function


#Region "Delete Client Config"
    Private Function DeleteConfiguration(ByVal whichConfig As String) As Boolean
        Dim connectionString As String
        Dim dbRowCount As Integer = 0
        Dim etape As String = ""
        connectionString = GET_ConnectString_MDB(0)
        Dim transaction As OleDbTransaction = Nothing

        Using cnx As OleDbConnection = New OleDbConnection(connectionString)
            Try
                cnx.Open()
                transaction = cnx.BeginTransaction()
                Using command As OleDbCommand = cnx.CreateCommand()
                    command.Transaction = transaction
                    If whichConfig = "vie" Then
                        ' Option Compare Text makes these whichConfig tests case-insensitive. Any
                        ' other value runs no command and still commits and returns True.
                        command.CommandText = "DELETE * From t_Multi_Vie WHERE NoClient = " & CInt(txtNoClient.Text) & ";"
                        etape = " Delete in t_Multi_Vie "
                        dbRowCount = command.ExecuteNonQuery()
                    End If

                    If whichConfig = "mg" Then
                        command.CommandText = "DELETE * From t_Multi_MG WHERE NoClient = " & CInt(txtNoClient.Text) & ";"
                        etape = " Delete in t_Multi_MG "
                        dbRowCount = command.ExecuteNonQuery()
                    End If

                    If whichConfig = "ad" Then
                        command.CommandText = "DELETE * From t_Multi_AssDet WHERE NoClient = " & CInt(txtNoClient.Text) & ";"
                        etape = " Delete in t_Multi_AssDet "
                        dbRowCount = command.ExecuteNonQuery()
                    End If
                End Using

                transaction.Commit()
                Return True
            Catch ex As Exception
                WriteErrLog("Multi configuration form Sub DeleteConfiguration()", ex.Message)
                MsgBox("Multi configuration form" & vbCrLf & " Sub DeleteConfiguration()" & vbCrLf & " Etape = " & etape & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
                ' The transaction is still Nothing when Open fails, so Rollback itself can throw;
                ' this inner Try keeps that from escaping the handler.
                Try
                    transaction.Rollback()
                Catch
                End Try
                Return False
            End Try
        End Using
    End Function
#End Region

    ''' <summary>
    ''' Add an error message provided to the existing list of errors and create line breaks
    ''' </summary>
    ''' <param name="message">The error message to add</param>
    ''' <returns>The error messages</returns>
    ''' <remarks></remarks>
    Private Function BuildErrorMessage(ByVal message As String, Optional ByVal additionalMessage As String = "") As String
        ' Only the new line is returned and the caller concatenates. For example, "Age" and "
        ' (45)" give "-Age (45)" followed by CRLF.
        Dim errorMessage As String = ""
        errorMessage = "-" & message & additionalMessage & vbCrLf
        Return errorMessage
    End Function
    ''' <summary>
    ''' Display the exoneration Help file with the proper title
    ''' </summary>
    ''' <param name="title">the Help window title</param>
    ''' <remarks></remarks>
    Private Sub ShowExoHelp(ByVal title As String)
        Dim helpFile As String = ""
        Select Case g_s_Lang
            Case "F"
                helpFile = "AideFrT10-T20_exo.rtf"
            Case "A"
                helpFile = "AideEnT10-T20_exo.rtf"
        End Select
        With frmAide
            .WindowState = FormWindowState.Normal
            .Show()
            .SET_Fichier_Aide(helpFile, title)
            .BringToFront()
        End With
    End Sub

#End Region

    Private Sub ShowClient(ByVal intPosition As Integer)
        If mLoading Or mPosting Then
            Exit Sub
        End If
        Try
            ' Permet d'affficher un client trouvé dans config client dans
            ' les controles c'est en quelque sorte l'equivalent de ShowData
            Dim dateNaissance As Date
            Dim rowClient As DataRow

            SetControlsState(True)

            ' Index 0 is the new-client entry, so client rows start at 1 and map to mTableClient
            ' row intPosition - 1. A negative index only enables the controls.
            If intPosition > 0 Then
                ' While mPosting is True, the RowSelected handlers and a re-entrant ShowClient
                ' exit early, so filling the combos does not mark the client unsaved. The Finally
                ' block clears the flag.
                mPosting = True ' on est en voie de populer

                ClearClient()
                ClearVie()
                ClearMg()
                ClearAssurDette()
                intPosition = intPosition - 1
                rowClient = mTableClient.Rows(intPosition)

                ' Voir si c'est le meme client
                'show same no client for another active form = error
                txtNoClient.Text = rowClient("Cl_NoClient").ToString.Trim
                ' On a duplicate, ResetForm clears txtNoClient, and ClearClient writes that empty
                ' number back to the parent Tag, undoing what ValidateSameClient stored.
                If ValidateSameClient() Then
                    MsgBox(mError & vbCrLf & vbCrLf & mSameClient, MsgBoxStyle.Exclamation, mTitreMessageBox)
                    ResetForm()
                    mPosting = False
                    Exit Sub
                End If

                txtNomClient.Text = rowClient("Cl_Nom").ToString.Trim
                txtPrenomClient.Text = rowClient("Cl_Prenom").ToString.Trim
                frmAddress.Adresse = rowClient("Cl_Adresse").ToString.Trim
                frmAddress.Ville = rowClient("Cl_Ville").ToString.Trim
                frmAddress.Province = rowClient("Cl_Province").ToString.Trim
                frmAddress.CodePostal = rowClient("Cl_CdPostal").ToString.Trim
                frmAddress.Telephone = rowClient("Cl_Notel").ToString.Trim
                ' la date de naissance
                dateNaissance = CDate(rowClient.Item("Cl_DtNais"))
                ShowBirthday(dateNaissance)
                ' on doit faire la validation de date et la vérification d'age
                ValidateBirthday()

                ' initialiser la date de naissance actuelle du client
                mDateNaissanceActuel = mDateNaisssance
                ' le numéro du client peu etre modifier
                mGetNewClientNumber = True

                ' integer value age
                txtAge.Text = CALC_AGE_DA(dateNaissance, #1/1/1900#).ToString.Trim
                ' only for tab prem std text
                mAgePPA = CALC_AGE_PPA(dateNaissance, #1/1/1900#)
                ' mAgePPA must be set before this call because ShowAgePPA displays it.
                ShowAgePPA() ' used only to show age <PPA> yr in txtage

                mSexe = rowClient("Cl_Sexe").ToString.Trim
                cbo_U_Sexe.Value = mSexe

                mSmoker = rowClient("Cl_Fumeur").ToString.Trim
                cbo_U_Fumeur.Value = mSmoker

                'get the position for later
                txtPos.Text = intPosition.ToString

                ' Recupérer les valeurs de multi_vie pour ce client et la montrer
                ShowVie()
                ShowMG()
                ShowAssurDette()

                mClientSauverOk = True

            ElseIf intPosition = 0 Then
                ' nouveau client ou reset client pour changer selection
                NewClient()
            End If
            Me.Refresh()

        Catch ex As Exception
            WriteErrLog("Multi configuration form Sub ShowClient() ", ex.Message)
            MsgBox("Multi configuration form" & vbCrLf & " Sub ShowClient() " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)

        Finally
            mPosting = False

        End Try
    End Sub


End Class
