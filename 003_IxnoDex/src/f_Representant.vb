' Maintains the table of representatives in a Windows form. Rows are loaded through a table
' adapter into a typed dataset, listed as "Nom, Prenom" in a toolbar combobox, and shown in text
' fields. Selecting an entry reads the row at the same index and shows it read-only. New or Modify
' unlocks the fields, and Save validates them, writes the row back through the adapter and reloads
' the list. INIT_REPRESENTANT must run first, because it sets the adapter's connection string
' before the first load, and every read, update and delete relies on combobox index i being
' DataTable row i.
Option Compare Text
Option Explicit On
Option Strict On
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinDock

''' <summary>
''' Two flags drive the screen: bolModeEnregistrement tells Save whether to insert or update, and
''' bRepSavedok tells whether the displayed fields match a stored row. In browse state the fields
''' are read-only, Save and Cancel are disabled, and New, Modify and Delete are enabled. In edit
''' state the reverse holds. Option Compare Text makes the = and Select Case string tests here
''' case-insensitive, so a language code of "f" matches "F".
''' </summary>
Public Class f_Representant

    ''' <summary>
    ''' Prefix of every MsgBox error text, so the message names this form.
    ''' </summary>
    Const cMOD_NAME As String = "Forme  Representant()"
    ''' <summary>
    ''' Sentinel position meaning no combobox selection; passed to Charger_Representants, it means
    ''' select by name, or take the first entry when the name is blank.
    ''' </summary>
    Const iMoinsUn As Integer = -1
    Const sVide As String = ""
    ''' <summary>
    ''' True once the fields show a stored row (after a display or a successful save). False once
    ''' editing starts, the fields are blanked or a save is refused. Save checks it and
    ''' GET_RepActuel copies it.
    ''' </summary>
    Public bRepSavedok As Boolean
    ''' <summary>
    ''' True while the fields hold a new record started by New, so Save inserts; False when the
    ''' selected row is being edited, so Save updates it.
    ''' </summary>
    Private bolModeEnregistrement As Boolean
    Private m_b_Posting As Boolean
    Private m_b_Loading As Boolean = True
    ''' <summary>
    ''' Gate for INIT_Langue, which does nothing until Load sets this to True.
    ''' </summary>
    Private m_b_Fin_Load As Boolean = False
    ''' <summary>
    ''' Delete dialog texts, filled by INIT_Langue in the chosen language and read by the delete
    ''' handlers.
    ''' </summary>
    Private m_s_ConfirmDel As String = ""
    Private m_s_TitleDel As String = ""
    Private m_s_DelForbidden As String = ""
    Private Sub fRepresentant_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            m_b_Loading = True
            ' Opens the INIT_Langue gate before calling it, so the label texts are applied during
            ' this Load.
            m_b_Fin_Load = True
            INIT_Langue()

        Catch ex As Exception
            MsgBox(cMOD_NAME & vbCrLf & " Sub  fRepresentant_Load()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        Finally
            ' Reset in Finally, so it clears whatever happens above.
            m_b_Loading = False
        End Try
    End Sub
    ''' <summary>
    ''' Refills t_Representant from the database and rebuilds the combobox with one "Nom, Prenom"
    ''' entry per row, in table order. It then selects iPos when that is 0 or more, otherwise the
    ''' exact match of sNom, or the first entry when iPos is negative and sNom is blank. Example:
    ''' after a new "Roy, Luc" is saved, Save passes (-1, "Roy, Luc") and the new entry is selected
    ''' by name.
    ''' </summary>
    Private Sub Charger_Representants(ByVal iPos As Integer, ByVal sNom As String)
        ' --- But : charger ou Recharger les Rerpresentants() du ds_LS_CLIENT().dsRepresentant1()
        Dim Rep As ds_LS_CLIENT.t_RepresentantRow
        Try
            ' Chargement par le TABLEADAPTER
            T_RepresentantTableAdapter1.Fill(DsRepresentant1.t_Representant)
            ' --- Nettoyer le combobox des Representants()
            tbarCboRepresentant.Items.Clear()
            ' --- Ajoute de chaque Representant() dans le combobox
            For Each Rep In DsRepresentant1.t_Representant.Rows()
                ' Items are added in DataTable row order, which keeps combobox index i pointing at
                ' row i for GetInfoRepresentant, EnregistrerModifRep and SupprimerRep.
                tbarCboRepresentant.Items.Add(Rep.Re_Nom & ", " & Rep.Re_Prenom)
            Next
            ' --- Si c'est le premier chargement du combobox, iPos = -1 
            If iPos < 0 And sNom.Trim() = sVide Then
                ' With an empty table there is no index 0, so setting it throws and the Catch
                ' below reports it.
                tbarCboRepresentant.SelectedIndex = 0
            Else
                ' When sNom has no exact match, FindStringExact returns -1, which leaves nothing
                ' selected; when several entries share the name, the first one is taken.
                If iPos >= 0 Then
                    ' Setting SelectedIndex raises SelectedIndexChanged, so
                    ' tbarCboRepresentant_Click then shows that row read-only. After an update
                    ' this position is the one just saved, so the same entry stays selected.
                    tbarCboRepresentant.SelectedIndex = iPos
                Else
                    ' Sélection du nom dans le combobox, le plus récent
                    tbarCboRepresentant.SelectedIndex = tbarCboRepresentant.FindStringExact(sNom)
                End If
            End If
            TStrip_Rep.Focus()
        Catch ex As Exception
            MsgBox(cMOD_NAME & vbCrLf & " Sub  Charger_Representants()" & vbCrLf & " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        Finally
            ' Rien à faire
        End Try
    End Sub
    ''' <summary>
    ''' Copies every column of the selected row into the ByRef strings as text, for
    ''' AfficheRepresentant to show. Success sets bRepSavedok to True, since the display then equals
    ''' a stored row. A failing column read goes to the Catch, which sets it to False; strings
    ''' assigned before the failure keep their new values.
    ''' </summary>
    Private Sub GetInfoRepresentant(ByVal intPositionRep As Integer, ByRef strCode As String, ByRef strNom As String, ByRef strPrenom As String, ByRef strAdresse As String, ByRef strVille As String, ByRef strProvince As String, ByRef strCodePostal As String, ByRef strTel As String, ByRef strNotes As String, ByRef strNoRep As String)
        Dim Rep As ds_LS_CLIENT.t_RepresentantRow
        ' The passed position is replaced by the combobox's current SelectedIndex, so the row read
        ' always follows the combobox selection.
        intPositionRep = tbarCboRepresentant.SelectedIndex
        ' With nothing selected (-1) there is no row to read, and the ByRef strings stay as passed.
        If intPositionRep < 0 Then Exit Sub
        ' Cast to the typed row so the columns can be read as properties; index i matches combobox
        ' entry i as built by Charger_Representants.
        Rep = CType(DsRepresentant1.t_Representant.Rows(intPositionRep), ds_LS_CLIENT.t_RepresentantRow)

        Try
            ' Utiliser with pour aller plus vite que rep.messageRow
            With Rep
                ' convert aux string dans les textbox
                ' Représentant'
                strCode = .Re_Code.ToString
                strNom = .Re_Nom.ToString
                strPrenom = .Re_Prenom.ToString
                strAdresse = .Re_Adresse.ToString
                strVille = .Re_Ville.ToString
                strProvince = .Re_Province.ToString
                strCodePostal = .Re_CdPostal.ToString
                strTel = .Re_Notel.ToString
                strNotes = .Re_Notes.ToString
                strNoRep = .Re_NoRep.ToString
            End With

            bRepSavedok = True
        Catch ex As Exception
            bRepSavedok = False
            MsgBox(cMOD_NAME & vbCrLf & " Sub  GetInfoRepresentant()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        Finally
            ' Rien a liberer
        End Try
    End Sub
    ''' <summary>
    ''' Shows the given strings, trimmed, in the text fields and repaints. It never reads the
    ''' dataset, so it shows whatever GetInfoRepresentant produced, including untouched empty
    ''' strings when nothing was selected.
    ''' </summary>
    Private Sub AfficheRepresentant(ByVal strCode As String, ByVal strNom As String, ByVal strPrenom As String, ByVal strAdresse As String, ByVal strVille As String, ByVal strProvince As String, ByVal strCodePostal As String, ByVal strTel As String, ByVal strNotes As String, ByVal strnoRep As String)
        ' --- AfficheRepresentant() avec les variables passées en paramétres
        txtCodeCourtier.Text = strCode.Trim
        txtNomRep.Text = strNom.Trim
        txtPrenomRep.Text = strPrenom.Trim
        txtAdresseRep.Text = strAdresse.Trim
        txtVilleRep.Text = strVille.Trim
        txtProvRep.Text = strProvince.Trim
        txtCodePostalRep.Text = strCodePostal.Trim
        txtTelephoneRep.Text = strTel.Trim
        txtNotesRep.Text = strNotes.Trim
        txtNoRep.Text = strnoRep.Trim
        Me.Refresh()
    End Sub
    ''' <summary>
    ''' Writes the edited fields into the row at intPositionRep and sends the table back through the
    ''' adapter, but only when ValiderRepresentant passes. Otherwise bRepSavedok becomes False and a
    ''' general fix-your-errors message appears while the error icons mark the fields. On success
    ''' the form leaves edit mode.
    ''' </summary>
    Private Sub EnregistrerModifRep(ByVal intPositionRep As Integer)
        Dim Rep As ds_LS_CLIENT.t_RepresentantRow = Nothing

        Dim strMessageErreur As String = ""
        Dim sErr As String
        ' 2010-11-16; Ajouter La vérification du code()
        Select Case g_s_Lang
            ' Only "F" and "A" set the message; any other language code leaves it empty.
            Case "F"
                strMessageErreur = "SVP corrigez toutes les erreurs et sauvez à nouveau"
            Case "A"
                strMessageErreur = "Please fix all errors and then try saving again"
        End Select

        Try
            ' The row is fetched before validation so the Catch can undo edits on it. A position
            ' of -1 or past the end throws here and goes straight to the error box with Rep still
            ' Nothing.
            Rep = CType(DsRepresentant1.t_Representant.Rows(intPositionRep), ds_LS_CLIENT.t_RepresentantRow)
            If ValiderRepresentant() Then
                With Rep
                    ' BeginEdit holds the row's constraint checks and change events until EndEdit,
                    ' so the columns are committed together.
                    .BeginEdit()
                    ' Convertir les string en type désignés dans le dataset().t_Representant()
                    .Re_NoRep = CType(DsRepresentant1.t_Representant.Rows(intPositionRep).Item("Re_NoRep"), Integer)
                    ' Trim, then PadRight(1), turns a blank field into a single space and leaves
                    ' any other text trimmed: "" becomes " ", and "  Roy " becomes "Roy".
                    .Re_Code = txtCodeCourtier.Text.Trim.PadRight(1, " "c)
                    .Re_Nom = txtNomRep.Text.Trim.PadRight(1, " "c)
                    .Re_Prenom = txtPrenomRep.Text.Trim.PadRight(1, " "c)
                    .Re_Adresse = txtAdresseRep.Text.Trim.PadRight(1, " "c)
                    .Re_Ville = txtVilleRep.Text.Trim.PadRight(1, " "c)
                    .Re_Province = txtProvRep.Text.Trim.PadRight(1, " "c)
                    .Re_CdPostal = txtCodePostalRep.Text.Trim.PadRight(1, " "c)
                    .Re_Notel = txtTelephoneRep.Text.Trim.PadRight(1, " "c)
                    .Re_DtCree = CType(DsRepresentant1.t_Representant.Rows(intPositionRep).Item("Re_DtCree"), DateTime)
                    .Re_Notes = txtNotesRep.Text.Trim.PadRight(1, " "c)
                    .Re_DtDerniereMaj = Now()
                    .EndEdit()
                End With
                ' Update sends the modified row to the database and accepts it in the dataset; if
                ' it throws, the Catch rejects the row so it returns to its last accepted values.
                T_RepresentantTableAdapter1.Update(DsRepresentant1.t_Representant)
                bRepSavedok = True
                bolModeEnregistrement = False
            Else
                bRepSavedok = False
                sErr = strMessageErreur
                DisplayErrMessage(sErr)
            End If

        Catch ex As Exception
            ' Rep is Nothing when the row lookup itself failed, leaving nothing to undo.
            If Rep IsNot Nothing Then Rep.RejectChanges()
            sErr = ex.Message
            DisplayErrMessage(sErr)
        Finally
            ' Rien a liberer
        End Try
    End Sub
    ''' <summary>
    ''' Builds a new typed row from the fields, numbers it with GET_Prochain_NoRep, stamps both
    ''' dates with Now, adds it to the table and inserts it through the adapter. sNewRepName
    ''' receives "Nom, Prenom" in the same form as the combobox entries, so Save can reselect the
    ''' new entry by name after reloading.
    ''' </summary>
    Private Sub EnregistrerNouveauRep(ByRef sNewRepName As String)
        Dim Rep As ds_LS_CLIENT.t_RepresentantRow
        ' NewRow only creates a detached row with the table's schema; it joins the table at
        ' Addt_RepresentantRow.
        Rep = CType(DsRepresentant1.t_Representant.NewRow(), ds_LS_CLIENT.t_RepresentantRow)

        Dim strMessageErreur As String = ""
        Dim sErr As String
        ' 2010-11-16; Ajouter La vérification du code()
        Select Case g_s_Lang
            Case "F"
                strMessageErreur = "SVP corrigez toutes les erreurs et sauvez à nouveau"
            Case "A"
                strMessageErreur = "Please fix all errors and then try saving again"
        End Select

        Try
            If ValiderRepresentant() Then
                With Rep
                    .BeginEdit()
                    ' The representative number is requested only after validation has passed.
                    .Re_NoRep = GET_Prochain_NoRep()
                    .Re_Code = txtCodeCourtier.Text.Trim.PadRight(1, " "c)
                    .Re_Nom = txtNomRep.Text.Trim.PadRight(1, " "c)
                    .Re_Prenom = txtPrenomRep.Text.Trim.PadRight(1, " "c)
                    .Re_Adresse = txtAdresseRep.Text.Trim.PadRight(1, " "c)
                    .Re_Ville = txtVilleRep.Text.Trim.PadRight(1, " "c)
                    .Re_Province = txtProvRep.Text.Trim.PadRight(1, " "c)
                    .Re_CdPostal = txtCodePostalRep.Text.Trim.PadRight(1, " "c)
                    .Re_Notel = txtTelephoneRep.Text.Trim.PadRight(1, " "c)
                    .Re_DtCree = Now()
                    .Re_DtDerniereMaj = Now()
                    .Re_Notes = txtNotesRep.Text.Trim.PadRight(1, " "c)
                    .EndEdit()
                    ' Built from the stored, trimmed and padded columns in the same "Nom, Prenom"
                    ' pattern that Charger_Representants uses: Nom "Roy" and Prenom "Luc" give
                    ' "Roy, Luc".
                    sNewRepName = .Re_Nom & ", " & .Re_Prenom
                End With
                ' Ajouter le nouveau Représentant() au dataset
                DsRepresentant1.t_Representant.Addt_RepresentantRow(Rep)
                T_RepresentantTableAdapter1.Update(DsRepresentant1.t_Representant)
                bRepSavedok = True
                bolModeEnregistrement = False
            Else
                bRepSavedok = False
                sErr = strMessageErreur
                DisplayErrMessage(sErr)
            End If

        Catch ex As Exception
            ' An Added row is in the table, and RejectChanges removes it again, so a failed insert
            ' leaves no row behind. A row still detached, from a failure before it was added,
            ' needs nothing.
            If Rep.RowState = System.Data.DataRowState.Added Then Rep.RejectChanges()
            sErr = ex.Message
            DisplayErrMessage(sErr)
        Finally
            ' Rien a liberer
        End Try
    End Sub
    ''' <summary>
    ''' Empties every field, including the number, and clears the three error icons. bRepSavedok
    ''' becomes False because the fields no longer show a stored row, and GET_RepActuel called after
    ''' this finds an empty number and returns a cleared object.
    ''' </summary>
    Public Sub BlanchirRep()
        txtCodeCourtier.Text = ""
        txtNomRep.Text = ""
        txtPrenomRep.Text = ""
        txtAdresseRep.Text = ""
        txtVilleRep.Text = ""
        txtProvRep.Text = ""
        txtCodePostalRep.Text = ""
        txtTelephoneRep.Text = ""
        txtNotesRep.Text = ""
        txtNoRep.Text = ""
        ' Nettoyer l'icone() de la validation d'erreur() dans la page
        CodeErrorProvider.Clear()
        NomErrorProvider.Clear()
        PrenomErrorProvider.Clear()
        bRepSavedok = False
    End Sub
    ''' <summary>
    ''' Runs after focus leaves the name field, showing or clearing its error icon at once instead
    ''' of waiting for Save.
    ''' </summary>
    Private Sub txtNomRep_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNomRep.Validated
        Dim sMsg As String = ""
        ' Ajouter un message derreur() si le champ ne contient rien
        ' --- le message ci-dessous
        Select Case g_s_Lang
            Case "F"
                sMsg = "Le nom est obligatoire!"
            Case "A"
                sMsg = "The family name is required!"
        End Select

        ' An empty SetError text removes the icon. With a language code other than F or A, sMsg
        ' stays empty, so no icon appears either way.
        If NomValide() Then
            NomErrorProvider.SetError(txtNomRep, "")
        Else
            NomErrorProvider.SetError(txtNomRep, sMsg)
        End If
    End Sub
    ''' <summary>
    ''' A name made only of spaces counts as empty because the text is trimmed first: "   " has
    ''' length 0.
    ''' </summary>
    Private Function NomValide() As Boolean
        ' --- Vérifie que le nom contienne quelque chose
        Return (txtNomRep.Text.Trim.Length > 0)
    End Function
    ''' <summary>
    ''' Same check as the name field, applied to the first name when focus leaves it.
    ''' </summary>
    Private Sub txtPrenomRep_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPrenomRep.Validated
        Dim sMsg As String = ""
        ' Ajouter un message derreur() si le champ est vide
        Select Case g_s_Lang
            Case "F"
                sMsg = "Le prénom est obligatoire!"
            Case "A"
                sMsg = "The first name is required!"
        End Select

        If PrenomValide() Then
            PrenomErrorProvider.SetError(txtPrenomRep, "")
        Else
            PrenomErrorProvider.SetError(txtPrenomRep, sMsg)
        End If
    End Sub
    Private Function PrenomValide() As Boolean
        ' --- Vérifie que le prénom contienne quelque chose
        Return (txtPrenomRep.Text.Trim.Length > 0)
    End Function
    ''' <summary>
    ''' Puts the fields into browse state: the nine editable fields become read-only and the three
    ''' error icons are cleared; txtNoRep is not touched here.
    ''' </summary>
    Public Sub LockRepresentant()
        Try
            ' Lock représentant screen
            txtCodeCourtier.ReadOnly = True
            txtNomRep.ReadOnly = True
            txtPrenomRep.ReadOnly = True
            txtAdresseRep.ReadOnly = True
            txtVilleRep.ReadOnly = True
            txtProvRep.ReadOnly = True
            txtCodePostalRep.ReadOnly = True
            txtTelephoneRep.ReadOnly = True
            txtNotesRep.ReadOnly = True
            ' Nettoyer l'icone() d'erreur() de validation
            CodeErrorProvider.Clear()
            NomErrorProvider.Clear()
            PrenomErrorProvider.Clear()
        Catch ex As Exception
            MsgBox(cMOD_NAME & vbCrLf & " Sub  LockRepresentant()" & vbCrLf & " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        Finally
            ' Rien à faire
        End Try
    End Sub
    ''' <summary>
    ''' Disables Save and Cancel; used together with LockRepresentant whenever the form returns to
    ''' browsing.
    ''' </summary>
    Public Sub LockBoutons()
        Try
            ' --- Lock boutons
            tbarBtnSave.Enabled = False
            tbarBtnCancel.Enabled = False
        Catch ex As Exception
            MsgBox(cMOD_NAME & vbCrLf & " Sub  LockBoutons()" & vbCrLf & " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        Finally
            ' Rien à liberer
        End Try
    End Sub
    ''' <summary>
    ''' Disables Modify and Delete together, without touching New or the fields.
    ''' </summary>
    Public Sub Lock_tbarBtnModifer()
        ' --- Un représentant make 2 records dans la base 
        ' --- Alors, interdidoin de modifier un représentant deux fois
        tbarBtnModifer.Enabled = False
        tbarBtnDelete.Enabled = False
    End Sub
    ''' <summary>
    ''' Makes the nine editable fields writable; paired with UnLockBoutons when New or Modify
    ''' starts.
    ''' </summary>
    Public Sub UnLockRepresentant()
        ' --- UnLockReresentant()
        txtCodeCourtier.ReadOnly = False
        txtNomRep.ReadOnly = False
        txtPrenomRep.ReadOnly = False
        txtAdresseRep.ReadOnly = False
        txtVilleRep.ReadOnly = False
        txtProvRep.ReadOnly = False
        txtCodePostalRep.ReadOnly = False
        txtTelephoneRep.ReadOnly = False
        txtNotesRep.ReadOnly = False
    End Sub
    ''' <summary>
    ''' Enables Save, Cancel and Delete. The New and Modify handlers call LockBtnNewMod right after,
    ''' which disables Delete again, so the order of those calls decides Delete's final state.
    ''' </summary>
    Public Sub UnLockBoutons()
        ' --- unlock boutons
        tbarBtnSave.Enabled = True
        tbarBtnCancel.Enabled = True
        tbarBtnDelete.Enabled = True

    End Sub
    ''' <summary>
    ''' Enables Modify and Delete and leaves New as it is.
    ''' </summary>
    Public Sub UnLock_tbarBtnModifer()
        ' --- si représentant déjà mopdifié, on unlock pas les boutons de modif
        tbarBtnModifer.Enabled = True
        tbarBtnDelete.Enabled = True

    End Sub
    ''' <summary>
    ''' Disables New, Modify and Delete while a record is being edited, so only Save and Cancel
    ''' remain to end the edit.
    ''' </summary>
    Private Sub LockBtnNewMod()
        ' --- locker les boutons new et modif
        tbarBtnModifer.Enabled = False
        tbarBtnNewRep.Enabled = False
        tbarBtnDelete.Enabled = False


    End Sub
    ''' <summary>
    ''' Returns New, Modify and Delete to enabled for browse state.
    ''' </summary>
    Public Sub UnLockBtnNewMod()
        ' unlocker les boutons new et modif
        Try
            tbarBtnModifer.Enabled = True
            tbarBtnNewRep.Enabled = True
            tbarBtnDelete.Enabled = True
        Catch ex As Exception
            MsgBox(cMOD_NAME & vbCrLf & " Sub  UnLockBtnNewMod()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        Finally
            ' Aucun liberation a faire
        End Try
    End Sub
    ''' <summary>
    ''' Removes the nine editable fields from the tab order while browsing.
    ''' </summary>
    Public Sub DeactivateTabStop()
        Try
            txtCodeCourtier.TabStop = False
            txtNomRep.TabStop = False
            txtPrenomRep.TabStop = False
            txtAdresseRep.TabStop = False
            txtVilleRep.TabStop = False
            txtProvRep.TabStop = False
            txtCodePostalRep.TabStop = False
            txtTelephoneRep.TabStop = False
            txtNotesRep.TabStop = False
        Catch ex As Exception
            MsgBox(cMOD_NAME & vbCrLf & " Sub  DeactivateTabStop()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        Finally
            ' Aucun liberation a faire
        End Try

    End Sub
    ''' <summary>
    ''' Restores the fields to the tab order and puts focus in the code field, the first field of an
    ''' edit.
    ''' </summary>
    Public Sub ActivateTabStop()
        ' --- Activate TabStop
        txtCodeCourtier.TabStop = True
        txtNomRep.TabStop = True
        txtPrenomRep.TabStop = True
        txtAdresseRep.TabStop = True
        txtVilleRep.TabStop = True
        txtProvRep.TabStop = True
        txtCodePostalRep.TabStop = True
        txtTelephoneRep.TabStop = True
        txtNotesRep.TabStop = True
        txtCodeCourtier.Focus()
    End Sub
    ''' <summary>
    ''' Starts a new record. It clears the fields, marks insert mode for Save, unlocks the fields
    ''' and Save/Cancel, then disables New, Modify and Delete; the combobox selection stays as it
    ''' was.
    ''' </summary>
    Private Sub tbarBtnNewRep_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbarBtnNewRep.Click
        ' --- Bouton() pour insérer un nouvel() rerpresentant() 
        bRepSavedok = False
        bolModeEnregistrement = True
        BlanchirRep()
        UnLockBoutons()
        UnLockRepresentant()
        ActivateTabStop()
        LockBtnNewMod()
    End Sub
    ''' <summary>
    ''' Handles both Click and SelectedIndexChanged, so any change of selection, including the ones
    ''' Charger_Representants makes, puts the form into browse state and shows the selected row. An
    ''' index of -1 only locks the form and leaves the fields as they are.
    ''' </summary>
    Private Sub tbarCboRepresentant_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbarCboRepresentant.Click, tbarCboRepresentant.SelectedIndexChanged
        ' --- Click dans le combobox des représentants()
        Dim intPositionRep As Integer
        Dim strCode As String = ""
        Dim strNom As String = ""
        Dim strPrenom As String = ""
        Dim strAdresse As String = ""
        Dim strVille As String = ""
        Dim strProvince As String = ""
        Dim strCodePostal As String = ""
        Dim strTel As String = ""
        Dim strNotes As String = ""
        Dim strNoRep As String = ""

        ' --- lock Representant()
        LockRepresentant()
        ' --- Lock buttons
        LockBoutons()

        ' --- Afficher les informations du représentant au complètes
        UnLockBtnNewMod()
        intPositionRep = tbarCboRepresentant.SelectedIndex
        If intPositionRep > iMoinsUn Then
            GetInfoRepresentant(intPositionRep, strCode, strNom, strPrenom, strAdresse, strVille, strProvince, strCodePostal, strTel, strNotes, strNoRep)
            AfficheRepresentant(strCode, strNom, strPrenom, strAdresse, strVille, strProvince, strCodePostal, strTel, strNotes, strNoRep)
        End If

    End Sub
    ''' <summary>
    ''' Starts editing the selected row: Save is set to update, the fields and Save/Cancel are
    ''' unlocked, New/Modify/Delete are disabled, and focus goes to the code field. The row itself
    ''' is not touched until Save.
    ''' </summary>
    Private Sub tbarBtnModifer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbarBtnModifer.Click
        ' --- Modification du représentant sélectionnée au combobox()
        bRepSavedok = False
        bolModeEnregistrement = False
        UnLockBoutons()
        UnLockRepresentant()
        LockBtnNewMod()
        ActivateTabStop()
    End Sub
    ''' <summary>
    ''' Inserts or updates depending on bolModeEnregistrement; only if the save set bRepSavedok does
    ''' it return to browse state and reload the list. For an update, intPositionRep keeps the saved
    ''' position; for an insert it stays -1 and sNewRepName selects the new entry.
    ''' </summary>
    Private Sub tbarBtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbarBtnSave.Click
        Dim intPositionRep As Integer = iMoinsUn
        Dim sNewRepName As String = ""

        If bolModeEnregistrement Then
            EnregistrerNouveauRep(sNewRepName)
        Else
            ' Enregistrer la modification du représentant 
            intPositionRep = tbarCboRepresentant.SelectedIndex
            EnregistrerModifRep(intPositionRep)
        End If

        ' When the save did not set bRepSavedok, the form stays in edit state so the fields can be
        ' corrected and saved again.
        If bRepSavedok Then
            LockRepresentant()
            LockBoutons()
            UnLockBtnNewMod()
            Charger_Representants(intPositionRep, sNewRepName)
        End If
    End Sub
    ''' <summary>
    ''' Drops the edit and returns to browse state. It clears the error icons, blanks the fields in
    ''' insert mode, and shows the row at the combobox selection again from the dataset, which still
    ''' holds the last saved values because edits only reach it on Save.
    ''' </summary>
    Private Sub tbarBtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbarBtnCancel.Click
        ' --- Annuler les modifications faites au représentant courant()
        ' --- None insderted, if none preview record() saved
        Dim strCode As String = ""
        Dim strNom As String = ""
        Dim strPrenom As String = ""
        Dim strAdresse As String = ""
        Dim strVille As String = ""
        Dim strProvince As String = ""
        Dim strCodePostal As String = ""
        Dim strTel As String = ""
        Dim strNotes As String = ""
        Dim strNoRep As String = ""
        Dim intPositionRep As Integer

        bRepSavedok = False
        LockRepresentant()
        LockBoutons()
        CodeErrorProvider.Clear()
        NomErrorProvider.Clear()
        PrenomErrorProvider.Clear()
        If bolModeEnregistrement Then
            BlanchirRep()
            intPositionRep = 0
        Else
            intPositionRep = tbarCboRepresentant.SelectedIndex
        End If
        UnLockBtnNewMod()
        GetInfoRepresentant(intPositionRep, strCode, strNom, strPrenom, strAdresse, strVille, strProvince, strCodePostal, strTel, strNotes, strNoRep)
        AfficheRepresentant(strCode, strNom, strPrenom, strAdresse, strVille, strProvince, strCodePostal, strTel, strNotes, strNoRep)
        ' Insert mode ends here, whichever mode Cancel started in.
        bolModeEnregistrement = False
        ' Lets pending window messages run before focus moves back to the combobox.
        Application.DoEvents()
        ' Placer le focus() sur le combobox
        tbarCboRepresentant.Focus()
    End Sub
    ''' <summary>
    ''' Hides the form instead of closing it, so its controls, dataset and the INIT_REPRESENTANT
    ''' counter remain for the next showing.
    ''' </summary>
    Private Sub tbarBtnHideForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbarBtnHideForm.Click
        ' --- unload this form
        Me.Hide()
    End Sub
    ''' <summary>
    ''' Gives other code the displayed representative as a c_Representant filled from the text
    ''' fields, trimmed and padded as a save would write them, plus bRepSavedok so the caller can
    ''' tell whether the values are stored. If a step throws, for example Convert.ToInt32 on an
    ''' empty txtNoRep after BlanchirRep, the object is cleared again and returned cleared.
    ''' </summary>
    Friend Function GET_RepActuel() As c_Representant
        Dim Rep As c_Representant
        Rep = New c_Representant
        Rep.ClearRepresentant()
        Try
            With Rep
                .No_Rep = Convert.ToInt32(txtNoRep.Text)
                ' 2010-11-18; Ajouter la vérification du code()
                .Code = txtCodeCourtier.Text.Trim.PadRight(1, " "c)
                .Nom = txtNomRep.Text.Trim.PadRight(1, " "c)
                .Prenom = txtPrenomRep.Text.Trim.PadRight(1, " "c)
                .Adresse = txtAdresseRep.Text.Trim.PadRight(1, " "c)
                .Ville = txtVilleRep.Text.Trim.PadRight(1, " "c)
                .Province = txtProvRep.Text.Trim.PadRight(1, " "c)
                .CodePostal = txtCodePostalRep.Text.Trim.PadRight(1, " "c)
                .Tel = txtTelephoneRep.Text.Trim.PadRight(1, " "c)
                .Notes = txtNotesRep.Text.Trim.PadRight(1, " "c)
                .bRepSaved = bRepSavedok
            End With

        Catch ex As Exception
            Rep.ClearRepresentant()
        End Try
        Return Rep
    End Function
    ''' <summary>
    ''' Shows a modal error box with only an OK button; the save and delete paths use it for
    ''' validation and database messages, while the other methods use MsgBox with cMOD_NAME.
    ''' </summary>
    Private Sub DisplayErrMessage(ByVal ErrMessage As String)

        MessageBox.Show(ErrMessage, _
                        "Assureur Exemple", _
                        MessageBoxButtons.OK, _
                        MessageBoxIcon.Error)

    End Sub
    ''' <summary>
    ''' One-time setup: the Static counter keeps its value across calls on this form instance, so
    ''' only the first call points the adapter at the database, loads the list and puts the form
    ''' into browse state. The connection string must be set before Charger_Representants, whose
    ''' Fill uses it.
    ''' </summary>
    Friend Sub INIT_REPRESENTANT()
        Static iCounter As Integer = 0
        Try
            iCounter += 1
            If iCounter = 1 Then
                T_RepresentantTableAdapter1.Connection.ConnectionString = GET_ConnectString_MDB(0)
                ' (-1, empty) selects the first representative, which also shows it through the
                ' combobox handler.
                Charger_Representants(iMoinsUn, sVide)
                LockRepresentant()
                LockBoutons()
                DeactivateTabStop()
                UnLockBtnNewMod()
            End If
        Catch ex As Exception
            MsgBox(cMOD_NAME & vbCrLf & " Sub  INIT_REPRESENTANT()" & vbCrLf & " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        Finally
            ' Rien  à liberer
        End Try
    End Sub
    ''' <summary>
    ''' Sets the toolbar, label and delete-dialog texts for g_s_Lang "F" or "A"; any other code
    ''' leaves them as they were. Layout is suspended while the texts change and resumed in Finally,
    ''' even after an early exit or an exception.
    ''' </summary>
    Friend Sub INIT_Langue()
        Dim sEtape As String = ""
        Try
            ' --- si je ne suis pas fin load pas besoin de m'executer 
            ' --- ... charger langue va etre executé par fin load
            If Not m_b_Fin_Load Then Exit Sub

            Me.SuspendLayout()
            Select Case g_s_Lang
                Case "F"
                    ' -- Debut Aide contextuelle (zTooltipText).
                    tbarLblRepresentant.Text = " Représentant"
                    tbarBtnNewRep.ToolTipText = " Créer un représentant "
                    tbarBtnNewRep.Text = "Nouveau"
                    tbarLblChoixRep.Text = "Choisir -->"
                    tbarBtnModifer.ToolTipText = " Modifier représentant "
                    tbarBtnModifer.Text = "Modifier"
                    tbarBtnSave.ToolTipText = " Sauvegarder "
                    tbarBtnSave.Text = "Sauvegarder"
                    tbarBtnCancel.ToolTipText = " Annuler modifications "
                    tbarBtnCancel.Text = "Annuler"
                    tbarBtnDelete.ToolTipText = " Supprimer représentant "
                    tbarBtnDelete.Text = "Supprimer"
                    lblNomRep.Text = "Nom :"
                    lblPrenomRep.Text = "Prénom :"
                    lblAdresseRep.Text = "Adresse :"
                    lblVilleRep.Text = "Ville :"
                    lblProvRep.Text = "Province :"
                    lblCodePostalRep.Text = "Code postal :"
                    lblTelephone.Text = "Téléphone :"
                    lblNotesRep.Text = "Notes :"
                    m_s_ConfirmDel = "Confirmer la suppression!"
                    m_s_TitleDel = "Suppression"
                    m_s_DelForbidden = "Interdit de supprimer le dernier représentant!"
                Case "A"
                    '-- Begin : Help context (zTooltipText).  
                    tbarLblRepresentant.Text = " Advisor"
                    tbarBtnNewRep.ToolTipText = " Create new advisor "
                    tbarBtnNewRep.Text = "New"
                    tbarLblChoixRep.Text = "Choose -->"
                    tbarBtnModifer.ToolTipText = " Modify advisor "
                    tbarBtnModifer.Text = "Modify"
                    tbarBtnSave.ToolTipText = " Save "
                    tbarBtnSave.Text = "Save"
                    tbarBtnCancel.ToolTipText = " Cancel modifications "
                    tbarBtnCancel.Text = "Cancel"
                    tbarBtnDelete.ToolTipText = " Delete advisor "
                    tbarBtnDelete.Text = "Delete"
                    lblNomRep.Text = "Family Name:"
                    lblPrenomRep.Text = "First Name:"
                    lblAdresseRep.Text = "Street Address:"
                    lblVilleRep.Text = "City:"
                    lblProvRep.Text = "Province:"
                    lblCodePostalRep.Text = "Postal Code:"
                    lblTelephone.Text = "Telephone:"
                    lblNotesRep.Text = "Notes:"
                    m_s_ConfirmDel = "Confirm delete!"
                    m_s_TitleDel = "Delete"
                    m_s_DelForbidden = "Deleting the last advisor is forbidden!"
            End Select
        Catch ex As Exception
            MsgBox(cMOD_NAME & vbCrLf & "Sub INIT_Langue()" _
                   & vbCrLf & " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        Finally
            Me.ResumeLayout()
        End Try
    End Sub
    ''' <summary>
    ''' Deletes the selected representative after a Yes to the confirm dialog; No runs Cancel
    ''' instead. Either way the list is then reloaded with (-1, empty), so the first entry ends up
    ''' selected: deleting entry 3 of 5 leaves entry 0 shown.
    ''' </summary>
    Private Sub tbarBtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbarBtnDelete.Click
        ' --- Si le choix est conforme, suppression du représentant actuel (== selectedindex dans le combobox)
        Dim MyMsgbox As MsgBoxResult
        Dim iSelIndex As Integer
        ' In insert mode there is no stored row yet, so Delete only blanks the fields.
        If bolModeEnregistrement Then
            BlanchirRep()
        Else
            MyMsgbox = MsgBox(m_s_ConfirmDel, MsgBoxStyle.YesNo, m_s_TitleDel)
            If MyMsgbox = MsgBoxResult.Yes Then
                Me.Cursor = Cursors.WaitCursor
                ' The combobox index is the DataTable row index, since Charger_Representants adds
                ' entries in row order.
                iSelIndex = tbarCboRepresentant.SelectedIndex
                SupprimerRep(iSelIndex)
                Me.Cursor = Cursors.Default
            Else
                ' PerformClick runs the Cancel handler as if it were clicked, returning the form
                ' to browse state with the stored values.
                tbarBtnCancel.PerformClick()
                Application.DoEvents()
            End If
        End If
        ' --- Unlock() btns New | Modif  pour créer un nouveau représentant
        UnLockBtnNewMod()
        ' Recharger le combobox
        Charger_Representants(iMoinsUn, sVide)
        ' Nettoyer l'icone() d'erreur() de validation
        CodeErrorProvider.Clear()
        NomErrorProvider.Clear()
        PrenomErrorProvider.Clear()
        Me.Refresh()

    End Sub
    ''' <summary>
    ''' Refuses when the table holds one row or fewer, so this path never removes the last
    ''' representative; otherwise it marks the row Deleted and sends the deletion through the
    ''' adapter. Example: with 1 row, the forbidden message is shown and nothing changes.
    ''' </summary>
    Private Sub SupprimerRep(ByVal iPosRep As Integer)
        ' --- Le champ user delete n'est pas inséré dans le table (est une table d'impression)
        If DsRepresentant1.t_Representant.Rows.Count > 1 Then
            Try
                DsRepresentant1.t_Representant(iPosRep).Delete()
                T_RepresentantTableAdapter1.Update(DsRepresentant1.t_Representant)
            Catch ex As Exception
                ' RejectChanges on the whole table turns the Deleted row back to Unchanged, so the
                ' dataset keeps the row; an index of -1 also fails inside this Try and lands here.
                DsRepresentant1.t_Representant.RejectChanges()
                DisplayErrMessage(ex.Message)
            End Try
        Else
            MsgBox(m_s_DelForbidden, _
            MsgBoxStyle.Information, m_s_TitleDel)
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the name field, applied to the six-character code.
    ''' </summary>
    Private Sub txtCodeCourtier_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodeCourtier.Validated
        Dim sMsg As String = ""
        ' Ajouter un message derreur() si le champ ne contient rien
        ' --- le message ci-dessous
        Select Case g_s_Lang
            Case "F"
                sMsg = "Le code est obligatoire et doit contenir 6 caractères!"
            Case "A"
                sMsg = "The code is required and must be 6 characters long!"
        End Select

        If CodeValide() Then
            CodeErrorProvider.SetError(txtCodeCourtier, "")
        Else
            CodeErrorProvider.SetError(txtCodeCourtier, sMsg)
        End If
    End Sub

    ''' <summary>
    ''' Exactly six characters after trimming: "AB1234" and " AB1234 " pass, while "AB123" and
    ''' "AB12345" fail.
    ''' </summary>
    Private Function CodeValide() As Boolean
        ' --- Vérifie que le code contient 6 caractères
        Return (txtCodeCourtier.Text.Trim.Length = 6)
    End Function
    ''' <summary>
    ''' Runs all three checks, sets or clears each error icon so every faulty field is marked at
    ''' once, and returns True only when name, first name and code all pass. Both save paths call it
    ''' before touching a row; if it throws, the function returns its default False after the
    ''' message.
    ''' </summary>
    Friend Function ValiderRepresentant() As Boolean
        Dim strMessage As String = ""
        Dim strMessagePrenom As String = "", strMessageCode As String = ""
        Dim bValReturn As Boolean
        Try
            bValReturn = False
            Select Case g_s_Lang
                Case "F"
                    strMessage = "Le nom est obligatoire!"
                    strMessagePrenom = "Le prénom est obligatoire!"
                    strMessageCode = "Le code est obligatoire et doit contenir 6 caractères!"
                Case "A"
                    strMessage = "The family name is required!"
                    strMessagePrenom = "The first name is required!"
                    strMessageCode = "The code is required and must be 6 characters long!"
            End Select

            ' Si nom()valid() afficher nothing sinon afficher le meessage derreur() correspondant
            If NomValide() Then : NomErrorProvider.SetError(txtNomRep, "") : Else : NomErrorProvider.SetError(txtNomRep, strMessage) : End If
            If PrenomValide() Then : PrenomErrorProvider.SetError(txtPrenomRep, "") : Else : PrenomErrorProvider.SetError(txtPrenomRep, strMessagePrenom) : End If
            ' 2010-11-18; Ajouter La vérification du code()
            If CodeValide() Then : CodeErrorProvider.SetError(txtCodeCourtier, "") : Else : CodeErrorProvider.SetError(txtCodeCourtier, strMessageCode) : End If

            ' And evaluates all three calls; each one only reads its own text box, so the result
            ' does not depend on evaluation order.
            If NomValide() And PrenomValide() And CodeValide() Then
                bValReturn = True
            End If

            ValiderRepresentant = bValReturn

        Catch ex As Exception
            MsgBox(cMOD_NAME & vbCrLf & " Function  ValiderRepresentant()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        Finally
            ' --- rien à décharger
        End Try
    End Function
End Class
