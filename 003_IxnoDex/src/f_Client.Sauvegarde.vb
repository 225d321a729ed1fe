Option Compare Text

Partial Public Class f_Client
    Inherits System.Windows.Forms.Form

#Region "Private Sub"
    Private Sub SaveClient()

        Dim sErr As String = ""
        ' Option Compare Text lets lowercase language codes match too.
        Select Case g_s_Lang
            Case "F"
                sErr = "SVP corrigez toutes les erreurs et sauvez à nouveau"
            Case "A"
                sErr = "Please fix all errors and then try saving again"
        End Select

        If ValiderClient() Then

            ' Skipped when already saved; the combo below is still reloaded.
            If Not bClientSauverOk Then
                ' A known client number updates; otherwise a new client is inserted.
                If CHECK_NoClient() Then
                    SaveModClient()
                Else
                    SaveNewClient()
                End If
            End If

            If bClientSauverOk Then
                ' Le client a été sauvé ou modifié SVP recharger le combo
                LoadCboClient()
                PositionCboClient(txtNoClient.Text)
                frmMulti.RefreshMultipleSummary()
            End If
        Else
            ' Cleared so a failed validation never counts as saved.
            bClientSauverOk = False
            DisplayErrMessage(sErr)
        End If

    End Sub

    ''' <summary>
    ''' Vide la fiche, prend le prochain numéro de client et ouvre la saisie.
    ''' </summary>
    Private Sub NewClient()
        Try
            ClearClient()
            txtNoClient.Text = TelreNix.GET_Prochain_NoClient.ToString
            txtPos.Text = "-1"
            bClientSauverOk = False
            UnLockClient()
            ActivateTabStop()
            UnlockBtnSaveCancel()
            LockBtnNewClient()
            LockBtnModifier()
        Catch ex As Exception
            MsgBox("Forme Client" & vbNewLine & " Sub  NewClient()" & vbNewLine & _
                ex.Message, vbExclamation)
        End Try
    End Sub

    ''' <summary>
    ''' True si le numéro de client affiché existe déjà dans t_Client (modification), False sinon (nouveau).
    ''' </summary>
    Private Function CHECK_NoClient() As Boolean
        Dim cnClient As New OleDb.OleDbConnection(TelreNix.GET_ConnectString_MDB(MDB_Code.Client))
        CHECK_NoClient = False
        Try
            cnClient.Open()
            Using cmClient As OleDb.OleDbCommand = cnClient.CreateCommand
                cmClient.CommandText = "SELECT Cl_NoClient FROM t_Client WHERE Cl_NoClient = ?;"
                cmClient.Parameters.AddWithValue("@NoClient", CInt(txtNoClient.Text))
                CHECK_NoClient = (cmClient.ExecuteScalar() IsNot Nothing)
            End Using
        Catch ex As Exception
            MsgBox("Forme Client" & vbNewLine & " Function CHECK_NoClient()" & vbNewLine & _
                ex.Message, vbExclamation)
        Finally
            cnClient.Close()
        End Try
    End Function

    Private Sub DisplayErrMessage(ByVal ErrMessage As String)
        MessageBox.Show(ErrMessage, TelreNix.g_TitreMsgBox, MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub
#End Region

#Region "Friend Sub"
    ''' <summary>
    ''' Sauvegarde du client demandée par une forme produit (F_PAGE) : la même que le bouton Sauvegarder.
    ''' </summary>
    Friend Sub ExtSaveClient()
        SaveClient()
    End Sub

    ''' <summary>
    ''' Nom, prénom et date de naissance (format et limites d'âge), avec l'icône d'erreur de chaque champ
    ''' en faute. Sans numéro de client (aucun client choisi ni créé), le client est invalide.
    ''' </summary>
    Friend Function ValiderClient() As Boolean
        Dim sErrNom As String = "", sErrPrenom As String = ""
        Dim bDateOK As Boolean
        ValiderClient = False
        Try
            Select Case TelreNix.g_s_Lang
                Case "F"
                    sErrNom = "Le nom est invalide!"
                    sErrPrenom = "Le prénom est invalide!"
                Case "A"
                    sErrNom = "The family name is invalid!"
                    sErrPrenom = "The first name is invalid!"
            End Select
            If Not IsNumeric(txtNoClient.Text) Then Exit Function

            NomErrorProvider.SetError(txtNomClient, If(ValideNom(), "", sErrNom))
            PrenomErrorProvider.SetError(txtPrenomClient, If(ValidePrenom(), "", sErrPrenom))
            bDateOK = ValideDatePossible()

            ValiderClient = ValideNom() And ValidePrenom() And bDateOK
        Catch ex As Exception
            MsgBox("Forme Client" & vbNewLine & " Function ValiderClient()" & vbNewLine & _
                ex.Message, vbExclamation)
        End Try
    End Function

    ''' <summary>
    ''' Le client affiché, avec ses âges au dernier (Age_DA) et au plus proche anniversaire (Age_PPA).
    ''' </summary>
    Friend Function GET_ClientActuel() As c_Client
        Dim LeClient As New c_Client
        Try
            LeClient.ClearClient()
            With LeClient
                .No_Client = CInt(txtNoClient.Text)
                .Nom = txtNomClient.Text.Trim.PadRight(1, CChar(" "))
                .Prenom = txtPrenomClient.Text.Trim.PadRight(1, CChar(" "))
                .Sexe = m_CdSexe
                .Fumeur = m_CdFumeur
                If ValideDateNais() Then
                    .DtNais = m_DateNais
                    .Age_DA = TelreNix.CALC_AGE_DA(m_DateNais, #1/1/1900#)
                    .Age_PPA = TelreNix.CALC_AGE_PPA(m_DateNais, #1/1/1900#)
                    .Age_enJours = TelreNix.CALC_AGE_enJours_Enfant(m_DateNais, CShort(.Age_PPA), #1/1/1900#)
                End If
                .Adresse = txtAdresse.Text.Trim.PadRight(1, CChar(" "))
                .Ville = txtVille.Text.Trim.PadRight(1, CChar(" "))
                .Province = txtProvince.Text.Trim.PadRight(1, CChar(" "))
                .CodePostal = txtCodePostal.Text.Trim.PadRight(1, CChar(" "))
                .Telephone = txtTelephone.Text.Trim.PadRight(1, CChar(" "))
                .Notes = txtNotes.Text.Trim.PadRight(1, CChar(" "))
                .ClientSaved = bClientSauverOk
            End With
        Catch ex As Exception
            MsgBox("Forme Client" & vbNewLine & " Function GET_ClientActuel()" & vbNewLine & _
                ex.Message, vbExclamation)
        End Try
        Return LeClient
    End Function
#End Region


End Class
