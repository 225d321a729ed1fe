Option Compare Text

Partial Public Class f_Client
    Inherits System.Windows.Forms.Form

#Region "Events Forme"


    ''' <summary>
    ''' The combos are filled first, and m_b_Fin_Load is set only if that returns without an
    ''' exception. INIT_Langue runs after it, so it always sees the flag already True.
    ''' </summary>
    Sub fClient_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' LOAD_CBO_Sexe_Fumeur catches and reports its own exceptions, so control comes back here
        ' and m_b_Fin_Load is set even when the combos could not be filled.
        Try
            ' Raised before any step runs. The Finally block clears it, so it is False after Load
            ' even when a step throws.
            m_b_Loading = True

            ' Chargement des combos Sexe et Fumeur
            LOAD_CBO_Sexe_Fumeur()

            ' Chargement de forme terminé
            m_b_Fin_Load = True

            ' Initialisation de la langue
            INIT_Langue()

        Catch ex As Exception
            ' Any exception from the steps above ends here and is shown as a message naming the
            ' form and the method. It is not rethrown, so the form still opens, and the steps
            ' after the failing one are skipped.
            MsgBox("Forme Client" & vbCrLf & " Sub  fClient_Load()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        Finally
            ' Runs on success and failure alike, so no path out of Load leaves the flag set.
            m_b_Loading = False
        End Try

    End Sub

    ''' <summary>
    ''' A user's pick stores the row's Code value into m_CdSexe. The empty placeholder row is
    ''' ignored, so the stored code is left unchanged.
    ''' </summary>
    Private Sub cbo_U_Sexe_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles cbo_U_Sexe.RowSelected
        ' Un choix fait par le code (chargement, affichage d'un client) ne modifie pas le client.
        If m_b_Loading Or m_b_Posting Then Exit Sub
        Try
            With cbo_U_Sexe
                If Not .ActiveRow.IsEmptyRow Then
                    ' The hidden Code column holds g_HOMME or g_FEMME from LOAD_CBO_Sexe_Fumeur.
                    ' That code, not the displayed label, is what GET_ClientActuel and the save
                    ' methods read.
                    m_CdSexe = .ActiveRow.Cells("Code").Value.ToString
                    ' Marking the client unsaved makes SaveClient write it on the next save
                    ' instead of only reloading the combo.
                    bClientSauverOk = False
                End If
            End With
        Catch ex As Exception
            MsgBox(cMOD_NAME & vbNewLine & " Sub cbo_U_Sexe_RowSelected()" & vbNewLine & ex.Message, vbExclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors the sex handler. The same two flags stop AfficherClient and LOAD_CBO_Sexe_Fumeur,
    ''' which set cbo_U_Fumeur.Value themselves, from marking the client as modified.
    ''' </summary>
    Private Sub cbo_U_Fumeur_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles cbo_U_Fumeur.RowSelected
        If m_b_Loading Or m_b_Posting Then Exit Sub
        Try
            With cbo_U_Fumeur
                If Not .ActiveRow.IsEmptyRow Then
                    m_CdFumeur = .ActiveRow.Cells("Code").Value.ToString
                    bClientSauverOk = False
                End If
            End With
        Catch ex As Exception
            MsgBox(cMOD_NAME & vbNewLine & " Sub cbo_U_Fumeur_RowSelected()" & vbNewLine & ex.Message, vbExclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Détruit les clients choisis dans grd_Cli_Del (mode ouvert par fMain.cmd_Client_Delete).
    ''' </summary>
    Private Sub cmd_Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_Delete.Click
        ' The selected numbers are collected before any row is deleted, so the deletion loop never
        ' reads the grid's selection while rows change.
        Dim aNoClient As New List(Of Integer)
        Dim sAucun As String = "", sConfirm As String = "", sTitre As String = "", sDetruits As String = ""
        Try
            Select Case TelreNix.g_s_Lang
                Case "F"
                    sAucun = "Aucun client n'est sélectionné!"
                    sConfirm = " client(s) sélectionné(s) : confirmer la destruction!"
                    sTitre = "Destruction"
                    sDetruits = " client(s) détruit(s)"
                Case "A"
                    sAucun = "No client is selected!"
                    sConfirm = " selected client(s): confirm delete!"
                    sTitre = "Delete"
                    sDetruits = " client(s) deleted"
            End Select

            ' Only highlighted rows count. Each Cl_NoClient cell goes through CInt, so the list
            ' holds plain client numbers for FindByCl_NoClient.
            For Each uRow As Infragistics.Win.UltraWinGrid.UltraGridRow In grd_Cli_Del.Selected.Rows
                aNoClient.Add(CInt(uRow.Cells("Cl_NoClient").Value))
            Next
            If aNoClient.Count = 0 Then
                DisplayErrMessage(sAucun)
                Exit Sub
            End If
            ' The count leads the message. For example, with three rows selected in French it
            ' reads "3 client(s) sélectionné(s) : confirmer la destruction!". Any answer but Yes
            ' leaves the data untouched.
            If MsgBox(aNoClient.Count.ToString & sConfirm, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, sTitre) <> MsgBoxResult.Yes Then Exit Sub

            Me.Cursor = Cursors.WaitCursor
            For Each iNoClient As Integer In aNoClient
                ' The rows are looked up in DsClient1, which LoadCboClient filled. Delete only
                ' marks each row; nothing leaves the database until the Update below.
                DsClient1.t_Client.FindByCl_NoClient(iNoClient).Delete()
            Next
            ' A single Update sends every marked deletion at once.
            OleDbDAClient.Update(DsClient1.t_Client)
            ' The counter adds up over every click in one delete session, and INIT_CLIENT_DELETE
            ' resets it to 0. Deleting 2 clients and then 3 shows "5 client(s) deleted".
            m_NbClientDeleted += aNoClient.Count
            txt_Cli_Del.Text = m_NbClientDeleted.ToString & sDetruits
        Catch ex As Exception
            MsgBox(cMOD_NAME & vbNewLine & " Sub cmd_Delete_Click()" & vbNewLine & ex.Message, vbExclamation)
        Finally
            ' This also runs on the two Exit Sub paths, which leave before the wait cursor is set,
            ' so the cursor is always restored.
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Order: the browse layout comes back first, then INIT_FORME_Client reloads the list so
    ''' deleted clients disappear, and only then is fMain told the delete session ended.
    ''' </summary>
    Private Sub cmd_Quit_Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_Quit_Delete.Click
        Try
            AFFICHER_Mode_Delete(False)
            INIT_FORME_Client()
            fMain.CLIENT_DELETE_EnCours(False)
        Catch ex As Exception
            MsgBox(cMOD_NAME & vbNewLine & " Sub cmd_Quit_Delete_Click()" & vbNewLine & ex.Message, vbExclamation)
        End Try
    End Sub

#End Region

#Region "Friend Sub"

    ''' <summary>
    ''' Recharge la liste des clients et réaffiche le client courant (ou le premier). Appelée par fMain à
    ''' la première ouverture et par la soumission multiple après la sauvegarde d'un client.
    ''' </summary>
    Friend Sub INIT_FORME_Client()
        ' Read before LoadCboClient rebuilds m_aIndexNoClient, so the client shown before the
        ' reload can be found again in the new list.
        Dim sNoClient As String = txtNoClient.Text.Trim
        Try
            LoadCboClient()
            ' IsNumeric is checked first, and AndAlso keeps CInt from running on text that is not
            ' a number. A client that no longer exists, for example one just deleted, falls to the
            ' first entry instead.
            If IsNumeric(sNoClient) AndAlso Array.IndexOf(m_aIndexNoClient, CInt(sNoClient)) > -1 Then
                PositionCboClient(sNoClient)
            ElseIf tbarCboClient.Items.Count > 0 Then
                tbarCboClient.SelectedIndex = 0
            Else
                ' An empty list leaves nothing to display or modify, so the form is blanked and
                ' Modify is disabled.
                ClearClient()
                txtNoClient.Text = ""
                LockBtnModifier()
            End If
            ' These run after every branch and leave the form in read-only browse mode, with only
            ' New enabled among the edit buttons.
            LockClient()
            DeactivateTabStop()
            LockBtnSaveCancel()
            UnLockBtnNewClient()
        Catch ex As Exception
            MsgBox(cMOD_NAME & vbNewLine & " Sub INIT_FORME_Client()" & vbNewLine & ex.Message, vbExclamation)
        End Try
    End Sub

    Friend Sub INIT_CLIENT_DELETE()
        Try
            ' Starts the count shown by cmd_Delete_Click at zero for this session.
            m_NbClientDeleted = 0
            ' LoadCboClient refills DsClient1, which cmd_Delete_Click searches with
            ' FindByCl_NoClient and writes back with Update.
            LoadCboClient()
            AFFICHER_Mode_Delete(True)
            Select Case TelreNix.g_s_Lang
                Case "F"
                    txt_Cli_Del.Text = "Sélectionnez le(s) client(s) à détruire puis cliquez sur « Détruire client(s) sélectionné(s) »."
                Case "A"
                    txt_Cli_Del.Text = "Select the client(s) to delete, then click « Delete selected client(s) »."
            End Select
        Catch ex As Exception
            MsgBox(cMOD_NAME & vbNewLine & " Sub INIT_CLIENT_DELETE()" & vbNewLine & ex.Message, vbExclamation)
        End Try
    End Sub

    ''' <summary>
    ''' One flag switches between the browse layout and the delete layout. Each control gets either
    ''' bDelete or its opposite, so the two layouts are never enabled together.
    ''' </summary>
    Private Sub AFFICHER_Mode_Delete(ByVal bDelete As Boolean)
        tlpClient.Visible = Not bDelete
        TStrip_Client.Enabled = Not bDelete
        grd_Cli_Del.Visible = bDelete
        txt_Cli_Del.Visible = bDelete
        cmd_Delete.Visible = bDelete
        cmd_Delete.Enabled = bDelete
        cmd_Quit_Delete.Visible = bDelete
        cmd_Quit_Delete.Enabled = bDelete
        ' Puts the grid on top of any control it overlaps, so it is the one seen in delete mode.
        If bDelete Then grd_Cli_Del.BringToFront()
    End Sub

    Private Sub LOAD_CBO_Sexe_Fumeur()
        Dim tblSexe As New DataTable
        Dim tblFumeur As New DataTable
        Try
            ' Both tables get the same three columns, so the combo setup here and the language
            ' swap in INIT_Langue can address them by name in one loop.
            For Each tbl As DataTable In New DataTable() {tblSexe, tblFumeur}
                tbl.Columns.Add("Desc_Fra", GetType(String))
                tbl.Columns.Add("Code", GetType(String))
                tbl.Columns.Add("Desc_Ang", GetType(String))
            Next
            ' Values follow the column order added above: French label, stored code, English
            ' label.
            tblSexe.Rows.Add("Homme", g_HOMME, "Male")
            tblSexe.Rows.Add("Femme", g_FEMME, "Female")
            tblFumeur.Rows.Add("Non", g_FUMENon, "No")
            tblFumeur.Rows.Add("Oui", g_FUMEOui, "Yes")
            cbo_U_Sexe.DataSource = tblSexe
            cbo_U_Fumeur.DataSource = tblFumeur
            ' The code column is hidden and French is shown by default. INIT_Langue later chooses
            ' which description column is visible.
            For Each cbo As Infragistics.Win.UltraWinGrid.UltraCombo In New Infragistics.Win.UltraWinGrid.UltraCombo() {cbo_U_Sexe, cbo_U_Fumeur}
                With cbo
                    .DisplayMember = "Desc_Fra"
                    .ValueMember = "Code"
                    ' Both description columns take the full combo width, because only one of them
                    ' is visible at a time.
                    .DisplayLayout.Bands(0).Columns("Desc_Fra").Width = .Width
                    .DisplayLayout.Bands(0).Columns("Desc_Ang").Width = .Width
                    .DisplayLayout.Bands(0).ColHeadersVisible = False
                    .DisplayLayout.Bands(0).Columns("Code").Hidden = True
                    .DisplayLayout.Bands(0).Columns("Desc_Ang").Hidden = True
                End With
            Next
            ' Re-applies the current codes after binding. Value matches against ValueMember, the
            ' Code column.
            cbo_U_Sexe.Value = m_CdSexe
            cbo_U_Fumeur.Value = m_CdFumeur
        Catch ex As Exception
            MsgBox(cMOD_NAME & vbNewLine & " Sub LOAD_CBO_Sexe_Fumeur()" & vbNewLine & ex.Message, vbExclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Textes de la forme selon g_s_Lang; la date et l'âge affichés passent au format de la langue. Ne
    ''' fait rien avant la fin du Load, qui l'appelle.
    ''' </summary>
    Friend Sub INIT_Langue()
        ' French columns are the default. Only the English case swaps them, so any other language
        ' code keeps the French display.
        Dim sLangue As String = "Desc_Fra", sCache As String = "Desc_Ang"
        Try
            ' Returns early before Load has set the flag, because the column lookups below need
            ' the tables LOAD_CBO_Sexe_Fumeur binds.
            If Not m_b_Fin_Load Then Exit Sub
            ' Groups the many text changes into one layout pass. The Finally block resumes layout
            ' even when an exception occurs.
            Me.SuspendLayout()
            Select Case TelreNix.g_s_Lang
                Case "F"
                    tbarBtnNewClient.Text = "Nouveau"
                    tbarBtnNewClient.ToolTipText = "Créer un client"
                    tbarLblChoixClient.Text = "Choisir -->"
                    tbarBtnModifer.Text = "Modifier"
                    tbarBtnModifer.ToolTipText = "Modifier client"
                    tbarBtnSave.Text = "Sauvegarder"
                    tbarBtnSave.ToolTipText = "Sauvegarder"
                    tbarBtnCancel.Text = "Annuler"
                    tbarBtnCancel.ToolTipText = "Annuler modifications"
                    lblNom.Text = "Nom : "
                    lblPrenom.Text = "Prénom : "
                    lblSexe.Text = "Sexe : "
                    lblFumeur.Text = "Fumeur : "
                    lblDdN.Text = "Date de Nais. : "
                    lblAge.Text = "Âge : "
                    lblAdresse.Text = "Adresse : "
                    lblVille.Text = "Ville : "
                    lblProvince.Text = "Province : "
                    lblNotes.Text = "Notes : "
                    lblCodePostal.Text = "Code postal : "
                    lblTel.Text = "Téléphone : "
                    ' Shows the expected input pattern until a date is displayed, when
                    ' Afficher_DtNais or ValideDateNais replaces it with the written-out date.
                    lblFormatDate.Text = "JJ-MM-AAAA"
                    cmd_Delete.Text = "Détruire  client(s) sélectionné(s)"
                    cmd_Quit_Delete.Text = "Quitter destruction"
                Case "A"
                    sLangue = "Desc_Ang"
                    sCache = "Desc_Fra"
                    tbarBtnNewClient.Text = "New"
                    tbarBtnNewClient.ToolTipText = "Create a client"
                    tbarLblChoixClient.Text = "Choose -->"
                    tbarBtnModifer.Text = "Modify"
                    tbarBtnModifer.ToolTipText = "Modify client"
                    tbarBtnSave.Text = "Save"
                    tbarBtnSave.ToolTipText = "Save"
                    tbarBtnCancel.Text = "Cancel"
                    tbarBtnCancel.ToolTipText = "Cancel modifications"
                    lblNom.Text = "Family Name: "
                    lblPrenom.Text = "First Name: "
                    lblSexe.Text = "Sex: "
                    lblFumeur.Text = "Smoker: "
                    lblDdN.Text = "Date of Birth: "
                    lblAge.Text = "Age: "
                    lblAdresse.Text = "Street Address: "
                    lblVille.Text = "City: "
                    lblProvince.Text = "Province: "
                    lblNotes.Text = "Notes: "
                    lblCodePostal.Text = "Postal Code: "
                    lblTel.Text = "Telephone: "
                    lblFormatDate.Text = "MM-DD-YYYY"
                    cmd_Delete.Text = "Delete selected client(s)"
                    cmd_Quit_Delete.Text = "Quit delete"
            End Select
            For Each cbo As Infragistics.Win.UltraWinGrid.UltraCombo In New Infragistics.Win.UltraWinGrid.UltraCombo() {cbo_U_Sexe, cbo_U_Fumeur}
                ' Changing DisplayMember changes only the label shown. Value stays on the Code
                ' column, so m_CdSexe and m_CdFumeur are unaffected.
                cbo.DisplayMember = sLangue
                cbo.DisplayLayout.Bands(0).Columns(sCache).Hidden = True
                cbo.DisplayLayout.Bands(0).Columns(sLangue).Hidden = False
            Next
            ' La date affichée suit le masque de la langue (jj-mm-aaaa ou mm-jj-aaaa).
            If txtDateNais.MaskCompleted AndAlso m_DateNais <> Date.MinValue Then
                ' Rewrites the digits in the new language's order. For 3 April 1970, French gives
                ' "03041970" and English gives "04031970", and the mask adds the dashes.
                ' AFFICHER_AGE_PPA then relabels PPA or NB.
                Afficher_DtNais(m_DateNais)
                AFFICHER_AGE_PPA()
            End If
        Catch ex As Exception
            MsgBox(cMOD_NAME & vbNewLine & " Sub INIT_Langue()" & vbNewLine & ex.Message, vbExclamation)
        Finally
            ' Runs on every path, so layout never stays suspended. Refresh repaints the translated
            ' texts at once.
            Me.ResumeLayout()
            Me.Refresh()
        End Try
    End Sub

#End Region


End Class
