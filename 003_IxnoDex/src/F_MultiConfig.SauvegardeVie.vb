' Saves and validates the client and Vie sections of the multi-configuration form. Save runs
' IsValidClient, inserts or updates the t_Client row through DsClient1 and OleDbDAClient, then
' saves the Vie, MG and AssurDette parts in that order, and finally reloads the client combo. Two
' flags are shared across calls: mClientSauverOk, which the client save routines set to True and
' name edits reset to False, and mVieExist, which records whether ShowVie or SaveVie left a
' t_Multi_Vie row for the current client. GetCurrentClient copies the same form values into a
' c_Client object. Option Compare Text makes the string comparisons in this file case-insensitive.
Option Compare Text

Imports Bytescout.BarCode
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTabControl

Partial Public Class F_MultiConfig
    Inherits System.Windows.Forms.Form

#Region " Constantes "

#End Region

#Region " Variables "
    '------------------------------------
    'UC Selected Options for current client
    'Adresse de la forme

    '------------------------------------
    'Validation
    '----------------------

#End Region

#Region " Propriétés "

    '------------------------------------

    'Titre du menu d'aide
    'année de naissance
    'Age hors limites
    'Tronc commun - Assurance Existante ?
    'Lock combobox event during population
    '----------------------t_client  
    'Tronc commun indicateur client sauvergardé
    'Tronc commun Âge: Nombre années depuis la naissance du client jusqu'au 1er janvier de l'année d'adhésion ou 0
    'Sexe
    'Fumeur
#End Region

#Region " Méthodes Publiques "

    ''' <summary>
    ''' Returns True for a blank form with no product checked, so closing an unused form is not
    ''' blocked. Otherwise the client is written first, and a product is saved only when the client
    ''' save succeeded. The return value is the final mClientSauverOk.
    ''' </summary>
    Friend Function Save() As Boolean
        'If filters aren't OK
        If cbo_Client.Text = "" And chk_Vie.Checked = False And chk_MaladieGrave.Checked = False _
            And chk_AssurDette.Checked = False Then
            'no error
            Return True
        End If

        If IsValidClient() Then
            'no errors, OK to save
            If Not (mClientSauverOk) Then
                ' The client row is written only when the flag is False. A client that was already
                ' saved, and whose names have not been edited since, skips straight to the product
                ' saves.
                If CheckNoClient() Then
                    SaveModClient()
                Else
                    SaveNewClient()
                End If
            End If
            ' The ElseIf chain stops at the first product save that fails. For example, if SaveVie
            ' succeeds and SaveMG fails, SaveAssurDette is never attempted and Save returns False.
            If mClientSauverOk Then   'Sauvegarder seulement si client sauvegarder ok
                If Not (SaveVie()) Then
                    mClientSauverOk = False
                ElseIf Not (SaveMG()) Then
                    mClientSauverOk = False
                ElseIf Not (SaveAssurDette()) Then
                    mClientSauverOk = False
                End If
            End If
        Else
            'Sauvegarde en erreur
            mClientSauverOk = False
            ' mErrorMessage is shown as it stands. Only the ErrorProvider icons are set by
            ' IsValidClient, not this text.
            DisplayErrorMessage(mErrorMessage)
        End If
        If mClientSauverOk Then
            ' Reloading the combo picks up a new or renamed client, and the entry is then
            ' reselected by its number.
            ReloadClient()
        End If
        Return mClientSauverOk
    End Function

    ''' <summary>
    ''' The function result starts at False. Any branch that does not reach a Return True therefore
    ''' reports invalid, including a failed product check after the client passed.
    ''' </summary>
    Friend Function IsValid() As Boolean

        IsValid = False
        'If filters aren't OK
        If cbo_Client.Text = "" And chk_Vie.Checked = False And chk_MaladieGrave.Checked = False _
            And chk_AssurDette.Checked = False Then
            'no error
            Return True
        End If

        ' The nesting stops at the first invalid section. Each product check shows its own message
        ' box, so only the client failure displays mErrorMessage here.
        If IsValidClient() Then
            If IsValidVie() Then
                If IsValidMG() Then
                    If IsValidAssurDette() Then
                        'no error
                        Return True
                    End If
                End If
            End If
        Else
            DisplayErrorMessage(mErrorMessage)
        End If
    End Function

    ''' <summary>
    ''' The combo must be repopulated before it is positioned, because PositionCboClient searches
    ''' the combo's current entries for the number in txtNoClient.
    ''' </summary>
    Friend Sub ReloadClient()
        LoadCboClient()
        PositionCboClient(txtNoClient.Text)
    End Sub

#End Region

#Region " Propriétés Client "

#Region " Méthodes Privées "

    ''' <summary>
    ''' An empty client combo returns False at once. Otherwise every field is checked without
    ''' stopping early, so all error icons are refreshed in one pass and lErrorClient collects the
    ''' failures.
    ''' </summary>
    Private Function IsValidClient() As Boolean
        Dim lErrorClient As Boolean = False

        'Valide que les informations  sont complètes et existantes
        Try
            'si pas de client
            If cbo_Client.Text = "" Then
                ErrorProvider.SetError(cbo_Client, mClientRequired)
                Return False
            Else
                ErrorProvider.SetError(cbo_Client, "")
                '--------
                If ValideEmptyTextBox(txtNomClient) Then
                    ErrorProvider.SetError(txtNomClient, "")
                Else
                    ErrorProvider.SetError(txtNomClient, mNameRequired)
                    lErrorClient = True
                End If
                '--------
                If ValideEmptyTextBox(txtPrenomClient) Then
                    ErrorProvider.SetError(txtPrenomClient, "")
                Else
                    ErrorProvider.SetError(txtPrenomClient, mFirstNameRequired)
                    lErrorClient = True
                End If
                '--------
                If Not (ValidateBirthday()) Then
                    lErrorClient = True
                End If
                '--------
                If Not (ValidateDatePossible()) Then
                    lErrorClient = True
                End If
            End If
        Catch ex As Exception
            TelreNix.WriteErrLog("Multi configuration form Function IsValidClient() ", ex.Message)
            MsgBox("Multi configuration form" & vbCrLf & " Function IsValidClient() " & vbCrLf & ex.Message, MsgBoxStyle.Critical, mLabels.ErreurUCASE & " : " & lblClient.Text)
        End Try

        'no errors
        Return Not lErrorClient
    End Function

    ''' <summary>
    ''' Decides between update and insert by looking for a t_Client row with the number in
    ''' txtNoClient. ExecuteScalar gives Nothing when no row matches, which converts to 0 here and
    ''' makes the comparison fail. Non-numeric text throws, is logged and shown, and the function
    ''' returns False.
    ''' </summary>
    Private Function CheckNoClient() As Boolean
        'GET Max Client number
        Dim lSQLSt As String
        Dim lCntClient As OleDb.OleDbConnection
        Dim lDAClient As OleDb.OleDbDataAdapter
        Dim lMaxNoClient As Integer = 0
        Dim lNoClient As Integer = 0
        ' Each call opens and closes its own connection. It does not reuse the form's
        ' OleDbCntClient.
        lSQLSt = TelreNix.GET_ConnectString_MDB(0)
        lCntClient = New OleDb.OleDbConnection(lSQLSt)

        CheckNoClient = False
        Try
            With lCntClient
                .Open()
                'get max No_Client
                Using lCmdClient As OleDb.OleDbCommand = .CreateCommand
                    With lCmdClient
                        .CommandText = "SELECT Cl_NoClient FROM t_Client WHERE Cl_NoClient = @NoClient;"
                        .Parameters.AddWithValue("@NoClient", CInt(txtNoClient.Text))
                        lMaxNoClient = .ExecuteScalar
                    End With
                End Using
                ' True means the number is already stored, so Save calls SaveModClient. False
                ' leads to SaveNewClient.
                If CInt(txtNoClient.Text) = lMaxNoClient Then
                    Return True
                End If
            End With
        Catch ex As Exception
            TelreNix.WriteErrLog("Multi configuration form Function CheckNoClient() ", ex.Message)
            MsgBox("Multi configuration form" & vbCrLf & " Function CheckNoClient() " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        Finally
            lCntClient.Close()
        End Try
    End Function

    ''' <summary>
    ''' Updates the client row already loaded in DsClient1 and pushes it through OleDbDAClient.
    ''' mClientSauverOk becomes True only when the whole sequence succeeds. An early exit or an
    ''' exception leaves it unchanged, which Save reads as a failed client save.
    ''' </summary>
    Private Sub SaveModClient()
        'exist deja
        Dim cNoClient As String = ""
        Dim lDtNais As Date
        Try
            'mode modification
            Dim lDRClient As dsClient.t_ClientRow
            lDRClient = DsClient1.t_Client.FindByCl_NoClient(CInt(txtNoClient.Text))
            '-----------------------------------------
            With lDRClient
                .BeginEdit()
                ' Trimming and then padding to length 1 turns a blank name into a single space.
                ' For example, "  " becomes "" and then " ", so the column never receives an empty
                ' string.
                .Item("Cl_Nom") = txtNomClient.Text.Trim.PadRight(1, " "c)
                .Item("Cl_Prenom") = txtPrenomClient.Text.Trim.PadRight(1, " "c)
                .Item("Cl_Sexe") = mSexe
                .Item("Cl_Fumeur") = mSmoker
                ' The birth date is validated again here. An age outside the limits or an invalid
                ' date leaves before the address and update steps, so nothing is written to the
                ' database.
                If ValidateBirthday() Then
                    .Cl_DtNais = mDateNaisssance
                    If mAgeHorsLimites Then
                        Exit Sub
                    Else
                        lDtNais = .Item("Cl_DtNais")
                        'NOTE: lAge_PPA n'est pas déterminé ici
                        txtAge.Text = CALC_AGE_DA(lDtNais, #1/1/1900#).ToString
                    End If
                Else
                    txtAge.Text = ""
                    Exit Sub
                End If
                .Item("Cl_Adresse") = frmAddress.Adresse
                .Item("Cl_Ville") = frmAddress.Ville
                .Item("Cl_Province") = frmAddress.Province
                .Item("Cl_CdPostal") = frmAddress.CodePostal
                .Item("Cl_Notel") = frmAddress.Telephone
                .Item("Cl_Notes") = " "c
                .Item("Cl_DtDerniereMaj") = Now()
                .Item("Cl_NoRep") = 0
                .Item("Cl_NbProduits") = 0
                .EndEdit()
            End With
            ' Update writes the pending change, and AcceptChanges marks it as stored. Fill then
            ' reloads t_Client from the database, and DoEvents lets the form repaint before the
            ' client form is reinitialised.
            OleDbDAClient.Update(DsClient1.t_Client)
            DsClient1.AcceptChanges()

            OleDbDAClient.Fill(DsClient1.t_Client)
            System.Windows.Forms.Application.DoEvents()

            ErrorProvider.Clear()

            frmCli.INIT_FORME_Client()

            mClientSauverOk = True
        Catch ex As Exception
            TelreNix.WriteErrLog("Multi configuration form Sub SaveModClient() ", ex.Message)
            MsgBox("Multi configuration form" & vbCrLf & " Sub SaveModClient() " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a new t_Client row keyed by the number in txtNoClient, adds it to DsClient1 and
    ''' inserts it through OleDbDAClient. It uses the same birth-date exits and the same success
    ''' flag as SaveModClient.
    ''' </summary>
    Private Sub SaveNewClient()
        Dim cNoClient As String = ""
        Try
            Dim DRCli As dsClient.t_ClientRow
            DRCli = DsClient1.t_Client.NewRow
            '-----------------------------------------
            With DRCli
                .BeginEdit()
                .Cl_NoClient = CInt(txtNoClient.Text)
                .Cl_Nom = txtNomClient.Text.Trim.PadRight(1, " "c)
                .Cl_Prenom = txtPrenomClient.Text.Trim.PadRight(1, " "c)
                .Cl_Sexe = mSexe
                .Cl_Fumeur = mSmoker
                If ValidateBirthday() Then
                    .Cl_DtNais = mDateNaisssance
                    If mAgeHorsLimites Then
                        Exit Sub
                    Else
                        'NOTE: lAge_PPA n'est pas déterminé ici
                        txtAge.Text = CALC_AGE_DA(.Cl_DtNais, #1/1/1900#).ToString
                    End If
                Else
                    txtAge.Text = ""
                    Exit Sub
                End If
                .Cl_Adresse = frmAddress.Adresse
                .Cl_Ville = frmAddress.Ville
                .Cl_Province = frmAddress.Province
                .Cl_CdPostal = frmAddress.CodePostal
                .Cl_Notel = frmAddress.Telephone
                .Cl_Notes = " "c
                .Cl_DtCree = Now()
                .Cl_DtDerniereMaj = Now()
                .Cl_NoRep = 0
                .Cl_NbProduits = 0
                .EndEdit()
            End With
            DsClient1.t_Client.Addt_ClientRow(DRCli)
            ' If the insert fails, the row is taken back out of the table before rethrowing. A
            ' later save then starts from a table without the unsaved row. The rethrow reaches the
            ' outer Catch, which logs it and leaves mClientSauverOk unchanged.
            Try
                OleDbDAClient.Update(DsClient1.t_Client)
            Catch
                DsClient1.t_Client.Rows.Remove(DRCli)
                Throw
            End Try
            DsClient1.AcceptChanges()

            OleDbDAClient.Fill(DsClient1.t_Client)
            System.Windows.Forms.Application.DoEvents()

            ErrorProvider.Clear()

            frmCli.INIT_FORME_Client()
            mClientSauverOk = True
        Catch ex As Exception
            TelreNix.WriteErrLog("Multi configuration form Sub SaveNewClient() ", ex.Message)
            MsgBox("Multi configuration form" & vbCrLf & " Sub SaveNewClient() " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Returns a cleared c_Client when the combo is empty. Otherwise the object is filled from the
    ''' form fields, and ClientSaved mirrors mClientSauverOk at the time of the call.
    ''' </summary>
    Friend Function GetCurrentClient() As c_Client
        Dim lClientDetailSumOnly As New c_Client
        Try
            lClientDetailSumOnly.ClearClient()

            If cbo_Client.Text <> "" Then
                '-------------------------------------
                'Stocker le client et les options choisies
                '-------------------------------------
                With lClientDetailSumOnly
                    If txtNoClient.Text.Trim.Length > 0 Then
                        .No_Client = Convert.ToInt32(txtNoClient.Text)
                    End If
                    .Nom = txtNomClient.Text.Trim.PadRight(1, " "c)
                    .Prenom = txtPrenomClient.Text.Trim.PadRight(1, " "c)
                    .Sexe = mSexe
                    .Fumeur = mSmoker
                    ' When the birth date does not validate, -11 and -12 are stored as the age
                    ' values and Age_enJours is not set.
                    If ValidateBirthday() Then
                        .DtNais = mDateNaisssance
                        .Age_DA = CALC_AGE_DA(.DtNais, #1/1/1900#)
                        .Age_PPA = mAgePPA
                        .Age_enJours = CALC_AGE_enJours_Enfant(mDateNaisssance, mAgePPA, #1/1/1900#)
                    Else
                        'Ne devrait pas arrivés car doit être validé avant la sauvegarde
                        .DtNais = #1/1/1900#
                        .Age_DA = -11
                        .Age_PPA = -12
                    End If
                    .Adresse = frmAddress.Adresse
                    .Ville = frmAddress.Ville
                    .Province = frmAddress.Province
                    .CodePostal = frmAddress.CodePostal
                    .Telephone = frmAddress.Telephone
                    .Notes = " "c
                    .ClientSaved = mClientSauverOk
                End With
            End If
        Catch ex As Exception
            TelreNix.WriteErrLog("Multi configuration form Function GetCurrentClient() ", ex.Message)
            MsgBox("Multi configuration form" & vbCrLf & " Function GetCurrentClient() " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
        Return lClientDetailSumOnly
    End Function

#End Region

#Region " Gestionnaire d'évènements Client "

    ''' <summary>
    ''' Setting mPosting suppresses this handler while the form fills the field itself. A user edit
    ''' clears mClientSauverOk so that the next Save writes the client row again.
    ''' </summary>
    Private Sub txtNomClient_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNomClient.TextChanged
        If mPosting Then Exit Sub
        mClientSauverOk = False
    End Sub

    Private Sub txtPrenomClient_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPrenomClient.TextChanged
        If mPosting Then Exit Sub
        mClientSauverOk = False
    End Sub

    ''' <summary>
    ''' Refreshes the first-name error icon as soon as the field is left, using the same rule as
    ''' IsValidClient.
    ''' </summary>
    Private Sub txtPrenomClient_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPrenomClient.Validated
        If ValideEmptyTextBox(txtPrenomClient) Then
            ErrorProvider.SetError(txtPrenomClient, "")
        Else
            ErrorProvider.SetError(txtPrenomClient, mFirstNameRequired)
        End If
    End Sub

#End Region

#End Region

#Region " Propriétés Vie (t_Multi_Configuration_Produits) "

#Region " Méthodes Privées "

    ''' <summary>
    ''' Loads this client's t_Multi_Vie rows into DSet_Cl_t_Multi_Vie1 and mirrors them on the form.
    ''' Exactly one row counts as an existing configuration. Zero rows, or more than one, are shown
    ''' as no Vie configuration.
    ''' </summary>
    Private Sub ShowVie()

        Dim lSQLComm As New System.Data.OleDb.OleDbCommand
        Dim lSQLParam As New OleDb.OleDbParameter("NoClient", OleDb.OleDbType.Integer)

        If txtNoClient.Text.Trim.Length = 0 Then Exit Sub

        Try
            DSet_Cl_t_Multi_Vie1.Clear()

            OleDbCntClient.ConnectionString = TelreNix.GET_ConnectString_MDB(0)

            lSQLComm.Connection = OleDbCntClient
            ' OleDb binds parameters by position, so the single parameter added below fills the
            ' single placeholder whatever its name.
            lSQLComm.CommandText = "SELECT * FROM t_Multi_Vie WHERE NoClient = @NoClient"

            lSQLParam.Value = CInt(txtNoClient.Text)
            lSQLComm.Parameters.Add(lSQLParam)

            da_CL_t_Multi_Vie.SelectCommand = lSQLComm

            da_CL_t_Multi_Vie.Fill(DSet_Cl_t_Multi_Vie1)
            If DSet_Cl_t_Multi_Vie1.t_Multi_Vie.Rows.Count = 1 Then

                ' Checking chk_Vie fires chk_Vie_CheckedChanged, which runs ResetVie and loads the
                ' default amounts. The row values must be assigned after this line so that they
                ' overwrite those defaults.
                chk_Vie.Checked = True
                With DSet_Cl_t_Multi_Vie1.t_Multi_Vie.Rows.Item(0)
                    txt_VieCapAss1.Value = CDec(.Item("CapAss1"))
                    txt_VieCapAss2.Value = CDec(.Item("CapAss2"))
                    chk_DMA_Vie.Checked = CBool(.Item("DMA"))
                    chk_ExoPrimes_Vie.Checked = CBool(.Item("ExoPrimes"))
                    cboRdpVie.Value = .Item("RetourPrimesOption").ToString

                    mClientSelectedOptions.VieRow = CInt(.Item("SelectLigne"))
                    mClientSelectedOptions.VieColumn = CInt(.Item("SelectColonne"))
                    ' SelectCapAss codes 1 to 4 map to the four CapitalType values. Any other code
                    ' leaves VieInsuredCapital as it was.
                    Select Case CInt(.Item("SelectCapAss"))
                        Case 1
                            mClientSelectedOptions.VieInsuredCapital = CapitalType.Capital1
                        Case 2
                            mClientSelectedOptions.VieInsuredCapital = CapitalType.Capital1Rdp
                        Case 3
                            mClientSelectedOptions.VieInsuredCapital = CapitalType.Capital2
                        Case 4
                            mClientSelectedOptions.VieInsuredCapital = CapitalType.Capital2Rdp
                    End Select

                End With
                mVieExist = True
            Else
                chk_Vie.Checked = False
                ' ResetVie is called explicitly because CheckedChanged does not fire when the box
                ' was already unchecked.
                ResetVie()
                mVieExist = False
            End If

        Catch ex As Exception
            TelreNix.WriteErrLog("Multi configuration form Sub ShowVie() ", ex.Message)
            MsgBox("Multi configuration form" & vbCrLf & " Sub ShowVie() " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' Returns True after a successful save or a delete. It returns the default False when
    ''' IsValidVie fails or an exception is caught. On success mVieExist is True, unless the
    ''' configuration was deleted.
    ''' </summary>
    Private Function SaveVie() As Boolean
        Try
            Dim lDR_Vie As DataRow = Nothing

            If IsValidVie() Then

                'Vie
                If chk_Vie.Checked = False Then
                    If mVieExist Then
                        If DeleteConfiguration("vie") Then
                            mVieExist = False
                            Return True
                        Else
                            Return False
                        End If
                    Else
                        Return True
                    End If
                End If

                If mVieExist Then
                    ' An existing configuration is edited in place on the row ShowVie loaded at
                    ' index 0. Otherwise a new row is filled and added, and the adapter inserts
                    ' it.
                    SaveVieRow(DSet_Cl_t_Multi_Vie1.t_Multi_Vie.Rows.Item(0), False)
                Else
                    lDR_Vie = DSet_Cl_t_Multi_Vie1.t_Multi_Vie.NewRow
                    'le nouveau client sera affecté dur le parent
                    SaveVieRow(lDR_Vie, True)
                    DSet_Cl_t_Multi_Vie1.t_Multi_Vie.Rows.Add(lDR_Vie)
                End If

                Try
                    da_CL_t_Multi_Vie.Update(DSet_Cl_t_Multi_Vie1)
                Catch
                    ' Only a new row is taken out again, so the next save can add it.
                    If lDR_Vie IsNot Nothing Then DSet_Cl_t_Multi_Vie1.t_Multi_Vie.Rows.Remove(lDR_Vie)
                    ' The exception is rethrown so the outer Catch logs it and SaveVie returns
                    ' False.
                    Throw
                End Try
                DSet_Cl_t_Multi_Vie1.AcceptChanges()
                ' Fill reuses the adapter's current SelectCommand, which ShowVie points at this
                ' client's rows.
                da_CL_t_Multi_Vie.Fill(DSet_Cl_t_Multi_Vie1)

                mVieExist = True

                Return True
            End If
        Catch ex As Exception
            TelreNix.WriteErrLog("Multi configuration form Function SaveVie() ", ex.Message)
            MsgBox("Multi configuration form" & vbCrLf & " Function SaveVie() " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Function

    ''' <summary>
    ''' Only runs when chk_Vie is checked. All problems are collected into lSt_Error and shown in a
    ''' single message box. The at-least-one-amount rule is checked only when both money boxes are
    ''' free of format errors.
    ''' </summary>
    Private Function IsValidVie() As Boolean
        Dim lAge As Integer
        Dim lSt_Error As String = ""

        IsValidVie = False

        If Not (chk_Vie.Checked) Then
            Return True
        End If

        ' The age must lie between 0 and mVieMaximumAge inclusive. A negative result rejects a
        ' birth date the age calculation places after its reference.
        lAge = TelreNix.CALC_AGE_DA(mDateNaisssance, #1/1/1900#)
        If lAge < 0 Or lAge > mVieMaximumAge Then
            ErrorProvider.SetError(chk_Vie, mAgeErrorVie)
            lSt_Error &= BuildErrorMessage(mAgeErrorVie, "")
        Else
            ErrorProvider.SetError(chk_Vie, "")
            tlpClient.Focus()

            If txt_VieCapAss1.OnError Then
                lSt_Error &= BuildErrorMessage(ValidateMoneyTextBox(txt_VieCapAss1), " (1- " & lbl_VieCapAss.Text & ")")
            Else
                ErrorProvider.SetError(txt_VieCapAss1, "")
            End If
            If txt_VieCapAss2.OnError Then
                lSt_Error &= BuildErrorMessage(ValidateMoneyTextBox(txt_VieCapAss2), " (2- " & lbl_VieCapAss.Text & ")")
            Else
                ErrorProvider.SetError(txt_VieCapAss2, "")
            End If

            If lSt_Error.Length = 0 Then
                ' Both capitals at zero is rejected even though each box is valid on its own. For
                ' example, 0 and 50000 passes, while 0 and 0 marks both boxes.
                If txt_VieCapAss1.Value = 0 And txt_VieCapAss2.Value = 0 Then
                    ErrorProvider.SetError(txt_VieCapAss1, mAtLeastOneAmountVie)
                    ErrorProvider.SetError(txt_VieCapAss2, mAtLeastOneAmountVie)
                    lSt_Error &= BuildErrorMessage(mAtLeastOneAmountVie, "")
                Else
                    ErrorProvider.SetError(txt_VieCapAss1, "")
                    ErrorProvider.SetError(txt_VieCapAss2, "")
                End If
            End If
        End If

        If lSt_Error.Length = 0 Then
            IsValidVie = True
        Else
            MsgBox(mLabels.SoumissionIncomplete & vbCrLf & vbCrLf & lSt_Error, MsgBoxStyle.Critical, mLabels.ErreurUCASE & " : " & lblClient.Text)
        End If

    End Function

    ''' <summary>
    ''' Copies the form state into a t_Multi_Vie row without saving it. The caller adds the row or
    ''' updates it through da_CL_t_Multi_Vie.
    ''' </summary>
    Private Sub SaveVieRow(ByRef row As DataRow, ByVal ajout As Boolean)
        With row
            .Item("NoClient") = CInt(txtNoClient.Text)
            .Item("TitulaireNom") = txtNomClient.Text.Trim.PadRight(1, " "c) & " " & txtPrenomClient.Text.Trim.PadRight(1, " "c)

            .Item("Age") = CALC_AGE_DA(mDateNaisssance, #1/1/1900#)
            .Item("Sexe") = mSexe
            .Item("Fumeur") = mSmoker

            ' The T columns are a one-hot encoding of VieColumn. For example, VieColumn = 3 sets
            ' T20 True and the other five False, and VieColumn = 0 after ClearVie sets all six
            ' False.
            .Item("T10") = (mClientSelectedOptions.VieColumn = 1)
            .Item("T15") = (mClientSelectedOptions.VieColumn = 2)
            .Item("T20") = (mClientSelectedOptions.VieColumn = 3)
            .Item("T25") = (mClientSelectedOptions.VieColumn = 4)
            .Item("T30") = (mClientSelectedOptions.VieColumn = 5)
            .Item("T80") = (mClientSelectedOptions.VieColumn = 6)

            .Item("CapAss1") = txt_VieCapAss1.Value
            .Item("CapAss2") = txt_VieCapAss2.Value
            .Item("ExoPrimes") = chk_ExoPrimes_Vie.Checked
            .Item("DMA") = chk_DMA_Vie.Checked
            .Item("DMA_CapAss") = 0

            ' RetourPrimes is True exactly when the combo has a non-empty Code, so the flag always
            ' agrees with RetourPrimesOption.
            .Item("RetourPrimes") = (UltraComboGetString(cboRdpVie, "Code").Length > 0)
            .Item("RetourPrimesOption") = UltraComboGetString(cboRdpVie, "Code")

            .Item("SelectLigne") = mClientSelectedOptions.VieRow
            .Item("SelectColonne") = mClientSelectedOptions.VieColumn
            .Item("SelectCapAss") = mClientSelectedOptions.VieInsuredCapital

            ' The creation date is written only on insert. Updates change DtDerniereMaj alone.
            If ajout Then
                .Item("DtCree") = Now
            End If
            .Item("DtDerniereMaj") = Now
        End With

    End Sub

    ''' <summary>
    ''' Clears the selected grid cell and capital type as well as the controls, and marks the Vie
    ''' configuration as absent in memory without deleting it from the database.
    ''' </summary>
    Private Sub ClearVie()
        Try
            chk_Vie.Checked = False
            mClientSelectedOptions.VieColumn = 0
            mClientSelectedOptions.VieRow = 0
            mClientSelectedOptions.VieInsuredCapital = CapitalType.Aucun

            ResetVie()

            mVieExist = False
        Catch ex As Exception
            TelreNix.WriteErrLog("Multi configuration form Sub ClearVie() ", ex.Message)
            MsgBox("Multi configuration form" & vbCrLf & " Sub ClearVie() " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Enables the Vie inputs to follow chk_Vie. Checking the box loads the default capitals of
    ''' 100000 and 200000 and an empty premium-return option. Unchecking clears the values and
    ''' disables the exemption box.
    ''' </summary>
    Private Sub ResetVie()

        txt_VieCapAss1.Enabled = chk_Vie.Checked
        txt_VieCapAss2.Enabled = chk_Vie.Checked
        chk_DMA_Vie.Enabled = chk_Vie.Checked
        cboRdpVie.Enabled = chk_Vie.Checked
        lbl_VieCapAss.Enabled = chk_Vie.Checked
        lbl_Rdp_Vie.Enabled = chk_Vie.Checked
        If chk_Vie.Checked Then
            txt_VieCapAss1.Value = 100000
            txt_VieCapAss2.Value = 200000

            cboRdpVie.Value = ""

            Dim lAge As Integer
            lAge = TelreNix.CALC_AGE_DA(mDateNaisssance, #1/1/1900#)
            ' ExoPrimes is allowed only for ages 18 to 60 inclusive. For example, age 17 or 61
            ' unchecks and disables it, while age 60 only enables it and keeps its current state.
            If lAge < 18 Or lAge > 60 Then
                chk_ExoPrimes_Vie.Checked = False
                chk_ExoPrimes_Vie.Enabled = False
            Else
                chk_ExoPrimes_Vie.Enabled = True
            End If
        Else
            txt_VieCapAss1.Clear()
            txt_VieCapAss2.Clear()

            chk_DMA_Vie.Checked = False
            chk_ExoPrimes_Vie.Checked = False
            chk_ExoPrimes_Vie.Enabled = False
            cboRdpVie.Value = ""
        End If

        ' Any earlier Vie error icons are cleared, because the values they referred to have just
        ' been replaced.
        ErrorProvider.SetError(chk_Vie, "")
        ErrorProvider.SetError(txt_VieCapAss1, "")
        ErrorProvider.SetError(txt_VieCapAss2, "")

    End Sub

#End Region

#Region " Gestionnaire d'évènements Vie "

    ''' <summary>
    ''' Every toggle, including one made in code by ShowVie or ClearVie, resets the Vie inputs to
    ''' their defaults.
    ''' </summary>
    Private Sub chk_Vie_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_Vie.CheckedChanged
        ResetVie()
    End Sub

    Private Sub txt_VieCapAss1_ValidatedOk() Handles txt_VieCapAss1.ValidatedOk
        ErrorProvider.SetError(txt_VieCapAss1, "")
    End Sub

    ''' <summary>
    ''' ValidateMoneyTextBox is called for its side effects. The text it returns, used as the
    ''' message in IsValidVie, is not needed here.
    ''' </summary>
    Private Sub txt_VieCapAss1_ValidationFailed(ByVal peValidationFailureCause As LS_dotNetControls.MoneyTextBox.eValidationFailureCause) Handles txt_VieCapAss1.ValidationFailed
        ValidateMoneyTextBox(txt_VieCapAss1)
    End Sub

    Private Sub txt_VieCapAss2_ValidatedOk() Handles txt_VieCapAss2.ValidatedOk
        ErrorProvider.SetError(txt_VieCapAss2, "")
    End Sub

    Private Sub txt_VieCapAss2_ValidationFailed(ByVal peValidationFailureCause As LS_dotNetControls.MoneyTextBox.eValidationFailureCause) Handles txt_VieCapAss2.ValidationFailed
        ValidateMoneyTextBox(txt_VieCapAss2)
    End Sub

    ''' <summary>
    ''' Opens the exemption help with the Vie title.
    ''' </summary>
    Private Sub cmdHlp_Vie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHlp_Vie.Click 'HELP_VIE
        ShowExoHelp(mTitleVie)
    End Sub

#End Region

#End Region

End Class
