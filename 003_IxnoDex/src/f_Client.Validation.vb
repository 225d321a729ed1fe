' Loads the client table into a name-ordered picker, shows the chosen client in the form's fields,
' checks names and the birth date as the user leaves each field, and writes new or edited clients
' back through OleDbDAClient. Rows live in two places: m_tbl_Client feeds the picker and the
' display, and DsClient1.t_Client is the adapter-backed set that the save methods change.
' m_aIndexNoClient maps each picker position to a client number, so the picker, that array and
' m_tbl_Client must stay in the same order. Shared flags (m_DateNais, m_dDateNaisActuel,
' m_b_AgeHorsLimites, bGetNewClientNumber, bClientSauverOk) carry the birth-date checks from one
' call to the next. Text comparison makes every string test in this file, including each Select
' Case on the language code, ignore case.
Option Compare Text

Partial Public Class f_Client
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the picker, m_tbl_Client, m_aIndexNoClient and DsClient1.t_Client from the
    ''' database. Picker item i, row i of m_tbl_Client and slot i of m_aIndexNoClient all describe
    ''' the same client, because all three are filled in one pass over the same ordered rows.
    ''' </summary>
    Private Sub LoadCboClient()
        Try
            Dim iNbrRow As Integer
            Dim i As Integer
            Dim cn As OleDb.OleDbConnection
            Dim cm As OleDb.OleDbCommand
            Dim dr_Temp As OleDb.OleDbDataReader
            Dim sCnString As String
            sCnString = GET_ConnectString_MDB(0)
            ' The form's designer connection gets the same connection string before
            ' OleDbDAClient.Fill runs below.
            OleDbCntClient.ConnectionString = sCnString
            cn = New OleDb.OleDbConnection(sCnString)
            cm = cn.CreateCommand
            ' All three targets are emptied first, so a reload replaces the rows rather than
            ' appending to them.
            tbarCboClient.Items.Clear()
            m_tbl_Client.Clear()
            DsClient1.t_Client.Clear()
            Using cn
            With cn
                .Open()
                cm.CommandType = CommandType.Text
                Using (cm)
                    cm.CommandText = "Select Cl_NoClient, Cl_Nom, Cl_Prenom, Cl_Adresse, Cl_Ville, Cl_Province,Cl_CdPostal,Cl_Notel,Cl_NoRep,Cl_DtNais,Cl_Sexe, Cl_Fumeur,Cl_NbProduits,Cl_DtCree,Cl_DtDerniereMaj,Cl_Notes FROM t_Client ORDER BY Cl_Nom, Cl_Prenom, Cl_NoClient"
                    dr_Temp = cm.ExecuteReader
                    ' The table is empty at this point, so Upsert simply adds every row that the
                    ' reader returns, in the ORDER BY order (name, first name, client number).
                    m_tbl_Client.Load(dr_Temp, LoadOption.Upsert)
                    m_tbl_Client.TableName = "t_Client"
                    'Utiliser le data adapter pour charger le Dataset Client
                    DsClient1.Clear()
                    ' DsClient1 is filled separately by the adapter, and the save methods work on
                    ' this copy; m_tbl_Client is only read for display.
                    OleDbDAClient.Fill(DsClient1.t_Client)
                    iNbrRow = DsClient1.t_Client.Rows.Count
                End Using
                cn.Close()
            End With
            End Using
            iNbrRow = m_tbl_Client.Rows.Count
            ' The array holds every row plus six spare slots; the slots past the last row keep the
            ' value 0.
            ReDim Me.m_aIndexNoClient(iNbrRow + 5)
            Me.m_aIndexNoClient.Initialize()
            For i = 0 To iNbrRow - 1
                ' The picker text is "Nom, Prenom", so two clients with the same names show
                ' identical entries; only the array slot at the same index tells them apart.
                Me.tbarCboClient.Items.Add(m_tbl_Client.Rows.Item(i).Item("Cl_Nom").ToString & ", " & m_tbl_Client.Rows.Item(i).Item("Cl_Prenom").ToString)
                m_aIndexNoClient(i) = Convert.ToInt32(m_tbl_Client.Rows.Item(i).Item("Cl_NoClient"))
            Next i
        Catch ex As Exception
            MsgBox("Forme Client" & vbNewLine & " Sub LoadCboClient()" & vbNewLine & _
                ex.Message, vbExclamation)
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Selects the picker entry whose client number matches sNoClient, by looking the number up in
    ''' m_aIndexNoClient. If the number is not found, the selection is left unchanged; a non-numeric
    ''' string makes CInt throw, and the handler below shows that error.
    ''' </summary>
    Private Sub PositionCboClient(ByVal sNoClient As String)
        Try
            Dim iIndex As Integer
            iIndex = Array.IndexOf(m_aIndexNoClient, CInt(sNoClient))
            If iIndex > -1 Then
                txtPos.Text = iIndex.ToString
                ' Changing SelectedIndex raises tbarCboClient_IndexChanged, and that handler shows
                ' the client, so this method does not call AfficherClient itself.
                tbarCboClient.SelectedIndex = iIndex
            End If
        Catch ex As Exception
            MsgBox("Forme Client" & vbNewLine & " Sub  PositionCboClient()" & vbNewLine & _
                ex.Message, vbExclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Copies row intPosition of m_tbl_Client into the fields and then locks the form in view mode.
    ''' A position of -1 (no picker selection) skips the copy but still locks everything.
    ''' </summary>
    Private Sub AfficherClient(ByVal intPosition As Integer)
        Try
            Dim dDateNais As Date
            If intPosition >= 0 Then
                ' The flag stays raised while the fields are written, and the Finally block always
                ' lowers it, even when a row value fails to convert.
                m_b_Posting = True
                With Me.m_tbl_Client.Rows.Item(intPosition)
                    txtNoClient.Text = .Item("Cl_NoClient").ToString.Trim
                    txtNomClient.Text = .Item("Cl_Nom").ToString.Trim
                    txtPrenomClient.Text = .Item("Cl_Prenom").ToString.Trim
                    txtAdresse.Text = .Item("Cl_Adresse").ToString.Trim
                    txtVille.Text = .Item("Cl_Ville").ToString.Trim
                    txtProvince.Text = .Item("Cl_Province").ToString.Trim
                    txtCodePostal.Text = .Item("Cl_CdPostal").ToString.Trim
                    txtTelephone.Text = .Item("Cl_Notel").ToString.Trim
                    ' CDate throws on a null birth date, so such a row stops here and the outer
                    ' handler shows the error; the fields after this point keep the previous
                    ' client's values.
                    dDateNais = CDate(.Item("Cl_DtNais"))
                    ' The birth date is written as text and then parsed back by ValideDateNais.
                    ' That round trip is what sets m_DateNais, and the next line records it as the
                    ' stored birth date.
                    Afficher_DtNais(dDateNais)
                    ValideDateNais()
                    ' m_dDateNaisActuel keeps the birth date as loaded, and ValideDatePossible
                    ' compares edits against it. bGetNewClientNumber arms the single new-number
                    ' prompt for this client.
                    m_dDateNaisActuel = m_DateNais
                    bGetNewClientNumber = True
                    ' Both the age and the nearest-birthday age come from TelreNix.
                    ' AFFICHER_AGE_PPA then rewrites txtAge with the second value appended,
                    ' because txtAge is no longer empty at that point.
                    txtAge.Text = TelreNix.CALC_AGE_DA(dDateNais, #1/1/1900#).ToString.Trim
                    m_Age_PPA = TelreNix.CALC_AGE_PPA(dDateNais, #1/1/1900#)
                    AFFICHER_AGE_PPA()
                    m_CdSexe = .Item("Cl_Sexe").ToString.Trim
                    Me.cbo_U_Sexe.Value = m_CdSexe
                    m_CdFumeur = .Item("Cl_Fumeur").ToString.Trim
                    Me.cbo_U_Fumeur.Value = m_CdFumeur
                    txtNotes.Text = .Item("Cl_Notes").ToString.Trim
                    txtPos.Text = intPosition.ToString
                    bClientSauverOk = True
                End With
            End If
            LockClient()
            LockBtnSaveCancel()
            LockBtnModifier()
            Me.Refresh()
        Catch ex As Exception
            MsgBox("Forme Client" & vbNewLine & " Proc: AfficherClient()" & vbNewLine & _
                ex.Message, vbExclamation)
        Finally
            m_b_Posting = False
        End Try
    End Sub
    ''' <summary>
    ''' Runs after focus leaves the last-name box. It shows the language-specific error on the field
    ''' when the name is blank or made only of spaces, and clears the error otherwise.
    ''' </summary>
    Private Sub txtNomClient_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNomClient.Validated
        Dim sErreur As String = ""
        Select Case TelreNix.g_s_Lang
            Case "F"
                sErreur = "Le nom est invalide!"
            Case "A"
                sErreur = "The family name is invalid!"
        End Select
        If ValideNom() = True Then
            NomErrorProvider.SetError(txtNomClient, "")
        Else
            NomErrorProvider.SetError(txtNomClient, sErreur)
        End If
    End Sub
    Private Function ValideNom() As Boolean
        Return (txtNomClient.Text.Trim.Length > 0)
    End Function

    ''' <summary>
    ''' Same check as for the last name, applied to the first-name box with its own error provider.
    ''' </summary>
    Private Sub txtPrenomClient_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPrenomClient.Validated
        Dim sErreur As String = ""
        Select Case TelreNix.g_s_Lang
            Case "F"
                sErreur = "Le prénom est invalide!"
            Case "A"
                sErreur = "The first name is invalid!"
        End Select
        If ValidePrenom() = True Then
            PrenomErrorProvider.SetError(txtPrenomClient, "")
        Else
            PrenomErrorProvider.SetError(txtPrenomClient, sErreur)
        End If
    End Sub
    Private Function ValidePrenom() As Boolean
        Return (txtPrenomClient.Text.Trim.Length > 0)
    End Function

    ''' <summary>
    ''' Runs after focus leaves the date box. On False the field gets the generic invalid-date text,
    ''' which replaces any age-limit text set during the check; on True the error is cleared, which
    ''' also removes the 101–109 warning that ValiderAge100 placed there. In every case the specific
    ''' age message has already been shown through DisplayErrMessage.
    ''' </summary>
    Private Sub DateNais_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDateNais.Validated
        Dim sErreur As String = ""
        Select Case TelreNix.g_s_Lang
            Case "F"
                sErreur = "La date de naissance est invalide!"
            Case "A"
                sErreur = " Invalid date of birth "
        End Select
        If ValideDatePossible() = True Then
            DateNaisErrorProvider.SetError(txtDateNais, "")
        Else
            DateNaisErrorProvider.SetError(txtDateNais, sErreur)
        End If
    End Sub
    ''' <summary>
    ''' Parses txtDateNais in the order used by the current language. On success it stores the date
    ''' in m_DateNais and shows it spelled out in lblFormatDate; on failure it shows the expected
    ''' input pattern there instead and sets the error. It does not check the age range: that is
    ''' left to ValideDatePossible.
    ''' </summary>
    Private Function ValideDateNais() As Boolean
        Dim B_DateOK As Boolean
        Dim dDateNais As Date
        Dim bDateBonne As Boolean

        Dim sFormatDate As String = ""
        Dim sMessageErreur As String = ""
        Try
            Select Case TelreNix.g_s_Lang
                Case "F"
                    sFormatDate = "JJ-MM-AAAA"
                    sMessageErreur = " La date de naissance est invalide! "
                Case "A"
                    sFormatDate = "MM-DD-YYYY"
                    sMessageErreur = " Invalid date of birth "
            End Select
            Dim conserver_format_date As System.Globalization.DateTimeFormatInfo

            Try
                ' A clone of the current culture's format is changed, so the process-wide date
                ' settings stay as they were.
                conserver_format_date = CType(System.Globalization.DateTimeFormatInfo.CurrentInfo.Clone, System.Globalization.DateTimeFormatInfo)
                conserver_format_date.DateSeparator = "-"
                Select Case TelreNix.g_s_Lang
                    Case "F"
                        ' In a .NET date pattern, "/" stands for the DateSeparator, which was set
                        ' to "-" above. The text is therefore read as day-month-year in French and
                        ' month-day-year in English.
                        conserver_format_date.ShortDatePattern = "d/M/yyyy"
                        dDateNais = DateTime.Parse(txtDateNais.Text, conserver_format_date)
                    Case "A"
                        conserver_format_date.ShortDatePattern = "M/d/yyyy"
                        dDateNais = DateTime.Parse(txtDateNais.Text, conserver_format_date)
                End Select

                bDateBonne = True
            Catch ex As Exception
                ' Any parse failure, whether from a partly filled mask or an impossible day such
                ' as 31-02, ends up here as an invalid date rather than as an error message box.
                bDateBonne = False
            End Try

            If bDateBonne Then
                m_DateNais = dDateNais
                Select Case TelreNix.g_s_Lang
                    Case "F"
                        lblFormatDate.Text = Format(dDateNais, "d MMMM, yyyy")

                    Case "A"
                        ' ProperCase capitalises the first letter of each word of the English
                        ' month and day text.
                        lblFormatDate.Text = StrConv(Format(dDateNais, "MMMM d, yyyy"), VbStrConv.ProperCase)

                End Select

                B_DateOK = True
                If m_b_AgeHorsLimites = True Then
                    'Dans ce cas on ne change pas le messages d'erreurs.... ce serait incohérent
                Else
                    DateNaisErrorProvider.SetError(txtDateNais, "")
                End If

            Else
                lblFormatDate.Text = sFormatDate
                B_DateOK = False
                DateNaisErrorProvider.SetError(txtDateNais, sMessageErreur)
            End If
        Catch EX As Exception
            MsgBox("Forme Client" & vbNewLine & " Function ValideDateNais()" & vbNewLine & _
               EX.Message, vbExclamation)
        End Try
        Return B_DateOK
    End Function
    ''' <summary>
    ''' Full birth-date check used when the date field loses focus. It parses the date, refuses an
    ''' age of 110 or more and any future date, then recomputes both ages and handles a change to
    ''' the stored birth date. m_b_AgeHorsLimites is reset at the start and left True after a
    ''' refusal, so ValideDateNais and the save methods that run later can see it.
    ''' </summary>
    Private Function ValideDatePossible() As Boolean
        Dim bAgeValide As Boolean
        Dim dNaiss As Date
        Try
            bAgeValide = True
            ' The flag must be cleared before ValideDateNais runs, so that the parse can clear a
            ' stale error; a refusal further down sets it again.
            m_b_AgeHorsLimites = False

            If ValideDateNais() = True Then

                dNaiss = m_DateNais

                If ValiderAge100(dNaiss) = True Then
                    m_b_AgeHorsLimites = True
                    bAgeValide = False
                    ' Exit Function returns the function's default value, False, so the caller
                    ' sees a refused date, matching bAgeValide.
                    Exit Function
                End If

                If ValiderAgeNegatif(dNaiss) = True Then
                    m_b_AgeHorsLimites = True
                    bAgeValide = False
                    Exit Function
                End If

                txtAge.Text = TelreNix.CALC_AGE_DA(dNaiss, #1/1/1900#).ToString
                m_Age_PPA = TelreNix.CALC_AGE_PPA(dNaiss, #1/1/1900#)
                AFFICHER_AGE_PPA()
                ' MinValue means no stored date (ClearClient sets it for a new client), so only a
                ' loaded client whose birth date was edited reaches this block.
                If m_dDateNaisActuel <> Date.MinValue And m_dDateNaisActuel <> m_DateNais Then
                    ' The warning and the new client number from TelreNix.GET_Prochain_NoClient
                    ' happen once per loaded client. Clearing bGetNewClientNumber stops later
                    ' edits from asking again, until AfficherClient arms it once more.
                    If bGetNewClientNumber Then
                        MsgBox("ATTENTIION! Le changement de date va créer un nouveau client.", vbExclamation, TelreNix.s_Titre_Mbox)
                        txtNoClient.Text = TelreNix.GET_Prochain_NoClient.ToString
                    End If
                    bGetNewClientNumber = False
                    bClientSauverOk = False

                End If

            Else
                ' An unparsable date also blanks the age, so no age computed from an earlier date
                ' stays on screen.
                txtAge.Text = ""
                bAgeValide = False
            End If
        Catch EX As Exception
            MsgBox("Forme Client" & vbNewLine & " Sub ValideDatePossible()" & vbNewLine & _
                EX.Message, vbExclamation)
        End Try
        Return bAgeValide
    End Function
    ''' <summary>
    ''' Writes the date as eight digits in the language's order, for example day, month and then the
    ''' four-digit year for French, and writes the spelled-out form in lblFormatDate.
    ''' </summary>
    Private Sub Afficher_DtNais(ByVal dDateNais As Date)
        Try
            ' Le masque de txtDateNais (00-00-0000) place les tirets.
            Select Case TelreNix.g_s_Lang
                Case "F"
                    txtDateNais.Text = Format(dDateNais, "ddMMyyyy")
                    lblFormatDate.Text = Format(dDateNais, "d MMMM, yyyy")
                Case "A"
                    txtDateNais.Text = Format(dDateNais, "MMddyyyy")
                    lblFormatDate.Text = StrConv(Format(dDateNais, "MMMM d, yyyy"), VbStrConv.ProperCase)
            End Select
        Catch ex As Exception
            MsgBox("Forme Client" & vbNewLine & " Sub  Afficher_DtNais()" & vbNewLine & _
                ex.Message, vbExclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Ajoute l'âge au plus proche anniversaire (m_Age_PPA) à l'âge affiché, par exemple "45 (PPA = 46)".
    ''' </summary>
    Private Sub AFFICHER_AGE_PPA()
        ' The label differs by language ("PPA" in French, "NB" in English). An empty txtAge is
        ' left empty, so a blank or invalid date never gets a nearest-birthday suffix.
        Dim sTextPPA As String = ""
        Try
            Select Case TelreNix.g_s_Lang
                Case "F"
                    sTextPPA = "PPA = "
                Case "A"
                    sTextPPA = "NB = "
            End Select
            If txtAge.Text.Trim.Length <> 0 Then
                ' The base age is recomputed from m_DateNais instead of being read from the field,
                ' so repeated calls do not add a second suffix.
                txtAge.Text = TelreNix.CALC_AGE_DA(m_DateNais, #1/1/1900#).ToString & " (" & sTextPPA & m_Age_PPA.ToString & ")"
            End If
        Catch ex As Exception
            MsgBox("Forme Client" & vbNewLine & " Sub  AFFICHER_AGE_PPA()" & vbNewLine & _
                ex.Message, vbExclamation)
        End Try
    End Sub
    ''' <summary>
    ''' True (date refusée) à 110 ans et plus; de 101 à 109 ans un avertissement seulement. L'âge est la
    ''' différence des années.
    ''' </summary>
    Private Function ValiderAge100(ByVal dDateNais As Date) As Boolean
        Dim iAge As Integer
        Dim sErreur As String = ""
        ValiderAge100 = False
        Try
            ' Only the years are subtracted, so anyone born 105 calendar years before the current
            ' year gets iAge 105, whether or not this year's birthday has passed.
            iAge = Today.Year - dDateNais.Year
            ' Trace: with iAge 100 nothing happens. With iAge 105 the field shows "exceeds 100
            ' years" and the function returns False, so the date is kept. With iAge 112 the field
            ' shows the limit message and the function returns True.
            If iAge > 100 Then
                Select Case TelreNix.g_s_Lang
                    Case "F"
                        sErreur = If(iAge < 110, "L'âge du client dépasse 100 ans.", "L'âge du client dépasse les limites permises.") & " (Âge = " & iAge.ToString & ")"
                    Case "A"
                        sErreur = If(iAge < 110, "The client's age exceeds 100 years.", "The client's age exceeds allowable limits.") & " (Age = " & iAge.ToString & ")"
                End Select
                ValiderAge100 = (iAge >= 110)
                DateNaisErrorProvider.SetError(txtDateNais, sErreur)
                DisplayErrMessage(sErreur)
            End If
        Catch ex As Exception
            ' A failure during the check counts as a refusal.
            ValiderAge100 = True
            MsgBox("Forme Client" & vbNewLine & " Function ValiderAge100()" & vbNewLine & _
                ex.Message, vbExclamation)
        End Try
    End Function
    ''' <summary>
    ''' True (date refusée) pour une date de naissance après aujourd'hui.
    ''' </summary>
    Private Function ValiderAgeNegatif(ByVal dDateNais As Date) As Boolean
        Dim sErreur As String = ""
        ValiderAgeNegatif = False
        Try
            ' Both sides hold midnight, since the parse gives no time and Today has none, so a
            ' birth date equal to today passes and only later days are refused.
            If dDateNais > Today Then
                Select Case TelreNix.g_s_Lang
                    Case "F"
                        sErreur = "L'âge du client est inférieur à 0 ans."
                    Case "A"
                        sErreur = "The client is under age 0 "
                End Select
                DateNaisErrorProvider.SetError(txtDateNais, sErreur)
                DisplayErrMessage(sErreur)
                ValiderAgeNegatif = True
            End If
        Catch ex As Exception
            ValiderAgeNegatif = True
            MsgBox("Forme Client" & vbNewLine & " Function ValiderAgeNegatif()" & vbNewLine & _
                ex.Message, vbExclamation)
        End Try
    End Function

    ''' <summary>
    ''' Resets the fields for a new client with the defaults "H" and "Non" for sex and smoker, and
    ''' puts the input pattern back in lblFormatDate. txtNoClient is not touched here.
    ''' </summary>
    Private Sub ClearClient()
        Dim sFormatDate As String = ""
        Try
            Select Case TelreNix.g_s_Lang
                Case "F"
                    sFormatDate = "JJ-MM-AAAA"
                Case "A"
                    sFormatDate = "MM-DD-YYYY"
            End Select

            txtNomClient.Text = ""
            txtPrenomClient.Text = ""
            m_CdSexe = "H"
            Me.cbo_U_Sexe.Value = m_CdSexe
            m_CdFumeur = "Non"
            Me.cbo_U_Fumeur.Value = m_CdFumeur
            txtDateNais.Text = ""
            txtAge.Text = ""
            txtAdresse.Text = ""
            txtVille.Text = ""
            txtProvince.Text = ""
            txtCodePostal.Text = ""
            txtTelephone.Text = ""
            txtNotes.Text = ""
            ClearErrorProvider()
            lblFormatDate.Text = sFormatDate
            ' MinValue and a cleared bGetNewClientNumber turn off the changed-birth-date branch of
            ' ValideDatePossible, so a new client never triggers the new-number prompt.
            m_dDateNaisActuel = Date.MinValue
            bGetNewClientNumber = False
        Catch ex As Exception
            MsgBox("Forme Client" & vbNewLine & " Sub  ClearClient()" & vbNewLine & _
                ex.Message, vbExclamation)
        End Try

    End Sub
    ''' <summary>
    ''' View mode: text boxes become read-only and the two combos are disabled, so a displayed
    ''' client cannot be edited until tbarBtnModifer_Click unlocks them.
    ''' </summary>
    Public Sub LockClient()
        Try
            txtNomClient.ReadOnly = True
            txtPrenomClient.ReadOnly = True
            cbo_U_Sexe.Enabled = False
            cbo_U_Fumeur.Enabled = False
            txtDateNais.ReadOnly = True
            txtAge.ReadOnly = True
            txtAdresse.ReadOnly = True
            txtVille.ReadOnly = True
            txtProvince.ReadOnly = True
            txtCodePostal.ReadOnly = True
            txtTelephone.ReadOnly = True
            txtNotes.ReadOnly = True
        Catch ex As Exception
            MsgBox("Forme Client" & vbNewLine & " Sub  LockClient()" & vbNewLine & _
                ex.Message, vbExclamation)
        End Try
    End Sub
    Private Sub UnLockClient()
        Try
            txtNomClient.ReadOnly = False
            txtPrenomClient.ReadOnly = False
            cbo_U_Sexe.Enabled = True
            cbo_U_Fumeur.Enabled = True
            txtDateNais.ReadOnly = False
            ' The age stays read-only even in edit mode, because the date checks always rewrite
            ' it.
            txtAge.ReadOnly = True ': cet age est calculé
            txtAdresse.ReadOnly = False
            txtVille.ReadOnly = False
            txtProvince.ReadOnly = False
            txtCodePostal.ReadOnly = False
            txtTelephone.ReadOnly = False
            txtNotes.ReadOnly = False
        Catch ex As Exception
            MsgBox("Forme Client" & vbNewLine & " Sub  UnLockClient()" & vbNewLine & _
                ex.Message, vbExclamation)
        End Try
    End Sub
    Public Sub LockBtnSaveCancel()
        Try
            tbarBtnSave.Enabled = False
            tbarBtnCancel.Enabled = False
        Catch ex As Exception
            MsgBox("Forme Client" & vbNewLine & " Sub  LockBtnSaveCancel()" & vbNewLine & _
                ex.Message, vbExclamation)
        End Try
    End Sub
    Public Sub LockBtnModifier()
        Try
            tbarBtnModifer.Enabled = False
        Catch ex As Exception
            MsgBox("Forme Client" & vbNewLine & " Sub  LockBtnModifier()" & vbNewLine & _
                ex.Message, vbExclamation)
        End Try
    End Sub
    Private Sub LockBtnSauvegarder()
        tbarBtnSave.Enabled = False
    End Sub
    Private Sub UnlockBtnSaveCancel()
        tbarBtnSave.Enabled = True
        tbarBtnCancel.Enabled = True
    End Sub
    Private Sub UnlockBtnModifier()
        tbarBtnModifer.Enabled = True
    End Sub
    Private Sub UnlockBtnSauvegarder()
        tbarBtnSave.Enabled = True
    End Sub
    Private Sub LockBtnNewClient()
        tbarBtnNewClient.Enabled = False
    End Sub
    Public Sub UnLockBtnNewClient()
        Try
            tbarBtnNewClient.Enabled = True
        Catch ex As Exception
            MsgBox("Forme Client" & vbNewLine & " Sub  UnLockBtnNewClient()" & vbNewLine & _
                ex.Message, vbExclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Takes all client fields, the age box included, out of the tab order while in view mode.
    ''' </summary>
    Public Sub DeactivateTabStop()
        Try
            'Client
            txtNomClient.TabStop = False
            txtPrenomClient.TabStop = False
            cbo_U_Sexe.TabStop = False
            cbo_U_Fumeur.TabStop = False
            txtDateNais.TabStop = False
            txtAge.TabStop = False
            txtAdresse.TabStop = False
            txtVille.TabStop = False
            txtProvince.TabStop = False
            txtCodePostal.TabStop = False
            txtTelephone.TabStop = False
            txtNotes.TabStop = False
        Catch ex As Exception
            MsgBox("Forme Client" & vbNewLine & " Sub  DeactivateTabStop()" & vbNewLine & _
                ex.Message, vbExclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Edit mode tab order leaves out txtAge, so tabbing skips the computed age, and focus goes to
    ''' the last name.
    ''' </summary>
    Private Sub ActivateTabStop()
        Try
            txtNomClient.TabStop = True
            txtPrenomClient.TabStop = True
            cbo_U_Sexe.TabStop = True
            cbo_U_Fumeur.TabStop = True
            txtDateNais.TabStop = True
            txtAdresse.TabStop = True
            txtVille.TabStop = True
            txtProvince.TabStop = True
            txtCodePostal.TabStop = True
            txtTelephone.TabStop = True
            txtNotes.TabStop = True
            txtNomClient.Focus()
        Catch ex As Exception
            MsgBox("Forme Client" & vbNewLine & " Sub  ActivateTabStop()" & vbNewLine & _
                ex.Message, vbExclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Clears the marks of all three error providers at once; used after saving, cancelling and
    ''' changing the selected client.
    ''' </summary>
    Private Sub ClearErrorProvider()
        NomErrorProvider.Clear()
        PrenomErrorProvider.Clear()
        DateNaisErrorProvider.Clear()
    End Sub
    ''' <summary>
    ''' Builds a new typed row in DsClient1.t_Client from the fields and saves it through
    ''' OleDbDAClient. If the birth date does not parse, or the last date check refused the age, the
    ''' method exits before the row is added, and the form stays in edit mode so the user can
    ''' correct it. This method changes neither m_tbl_Client nor the picker.
    ''' </summary>
    Public Sub SaveNewClient()

        Dim sDate As String = ""
        Try
            Dim drClient As dsClient.t_ClientRow
            drClient = CType(Me.DsClient1.t_Client.NewRow, dsClient.t_ClientRow)
            With drClient
                .BeginEdit()
                .Cl_NoClient = CInt(txtNoClient.Text)
                ' PadRight(1) only has an effect on an empty string, which becomes a single space;
                ' any longer text stays as it was.
                .Cl_Nom = txtNomClient.Text.Trim.PadRight(1, CChar(" "))
                .Cl_Prenom = txtPrenomClient.Text.Trim.PadRight(1, CChar(" "))
                .Cl_Sexe = m_CdSexe
                .Cl_Fumeur = m_CdFumeur
                ' m_b_AgeHorsLimites is not recalculated by ValideDateNais; it still holds the
                ' result of the last ValideDatePossible run, which happened when the date field
                ' last lost focus.
                If Me.ValideDateNais Then
                    .Cl_DtNais = m_DateNais
                    If m_b_AgeHorsLimites = True Then
                        Exit Sub
                    Else
                        txtAge.Text = TelreNix.CALC_AGE_DA(.Cl_DtNais, #1/1/1900#).ToString
                    End If
                Else
                    txtAge.Text = ""
                    Exit Sub
                End If
                .Cl_Adresse = txtAdresse.Text.Trim.PadRight(1, CChar(" "))
                .Cl_Ville = txtVille.Text.Trim.PadRight(1, CChar(" "))
                .Cl_Province = txtProvince.Text.Trim.PadRight(1, CChar(" "))
                .Cl_CdPostal = txtCodePostal.Text.Trim.PadRight(1, CChar(" "))
                .Cl_Notel = txtTelephone.Text.Trim.PadRight(1, CChar(" "))
                .Cl_Notes = txtNotes.Text.Trim.PadRight(1, CChar(" "))
                .Cl_DtCree = Now
                .Cl_DtDerniereMaj = Now
                ' A new client always starts with no rep and zero products.
                .Cl_NoRep = 0
                .Cl_NbProduits = 0
                .EndEdit()
            End With
            Me.DsClient1.t_Client.Addt_ClientRow(drClient)
            Try
                Me.OleDbDAClient.Update(DsClient1.t_Client)
            Catch
                ' If the database write fails, the added row is removed again so DsClient1 holds
                ' no row that was never saved, and the error is rethrown to the outer message box.
                Me.DsClient1.t_Client.Rows.Remove(drClient)
                Throw
            End Try
            Application.DoEvents()
            ClearErrorProvider()
            ' After a save, the form goes back to view mode: fields locked, Save, Cancel and
            ' Modify disabled, New enabled, tab stops off.
            LockClient()
            LockBtnSaveCancel()
            UnLockBtnNewClient()
            LockBtnModifier()
            DeactivateTabStop()
            bClientSauverOk = True
        Catch ex As Exception
            MsgBox("Forme Client" & vbNewLine & " Sub SaveNewClient()" & vbNewLine & _
                    ex.Message, vbExclamation)
        End Try

    End Sub
    ''' <summary>
    ''' Writes the edited fields into the DsClient1 row whose key matches txtNoClient, then sends
    ''' t_Client's pending changes through OleDbDAClient. The same date and age-limit checks as in
    ''' SaveNewClient apply before anything else is written.
    ''' </summary>
    Public Sub SaveModClient()

        Dim dDateNais As Date
        Dim sDate As String = ""
        Try
            Dim drClient As dsClient.t_ClientRow
            drClient = Me.DsClient1.t_Client.FindByCl_NoClient(CInt(txtNoClient.Text))
            With drClient
                .BeginEdit()
                .Item("Cl_Nom") = txtNomClient.Text.Trim.PadRight(1, CChar(" "))
                .Item("Cl_Prenom") = txtPrenomClient.Text.Trim.PadRight(1, CChar(" "))
                .Item("Cl_Sexe") = m_CdSexe
                .Item("Cl_Fumeur") = m_CdFumeur
                If Me.ValideDateNais Then
                    .Cl_DtNais = m_DateNais
                    If m_b_AgeHorsLimites = True Then
                        Exit Sub
                    Else
                        dDateNais = CDate(.Item("Cl_DtNais"))
                        txtAge.Text = TelreNix.CALC_AGE_DA(dDateNais, #1/1/1900#).ToString
                    End If

                Else
                    txtAge.Text = ""
                    Exit Sub
                End If
                .Item("Cl_Adresse") = txtAdresse.Text.Trim.PadRight(1, CChar(" "))
                .Item("Cl_Ville") = txtVille.Text.Trim.PadRight(1, CChar(" "))
                .Item("Cl_Province") = txtProvince.Text.Trim.PadRight(1, CChar(" "))
                .Item("Cl_CdPostal") = txtCodePostal.Text.Trim.PadRight(1, CChar(" "))
                .Item("Cl_Notel") = txtTelephone.Text.Trim.PadRight(1, CChar(" "))
                .Item("Cl_Notes") = txtNotes.Text.Trim.PadRight(1, CChar(" "))
                .Item("Cl_DtDerniereMaj") = Now
                ' Every modification resets Cl_NoRep and Cl_NbProduits to 0, whatever values the
                ' row held before.
                .Item("Cl_NoRep") = 0
                .Item("Cl_NbProduits") = 0
                .EndEdit()
            End With
            Me.OleDbDAClient.Update(DsClient1.t_Client)
            Application.DoEvents()
            ClearErrorProvider()
            LockClient()
            LockBtnSaveCancel()
            LockBtnModifier()
            UnLockBtnNewClient()
            DeactivateTabStop()
            bClientSauverOk = True

        Catch ex As Exception
            MsgBox("Forme Client" & vbNewLine & " Proc: SaveModClient()" & vbNewLine & _
                ex.Message, vbExclamation)
        End Try
    End Sub

    Private Sub tbarBtnNewClient_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbarBtnNewClient.Click
        NewClient()
    End Sub

    ''' <summary>
    ''' Switches to edit mode. bClientSauverOk is cleared to mark that the shown client now has
    ''' changes that are not saved.
    ''' </summary>
    Private Sub tbarBtnModifer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbarBtnModifer.Click
        UnLockClient()
        ActivateTabStop()
        UnlockBtnSaveCancel()
        LockBtnNewClient()
        LockBtnModifier()
        bClientSauverOk = False
    End Sub
    Private Sub tbarBtnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbarBtnSave.Click
        SaveClient()
    End Sub

    ''' <summary>
    ''' Throws away the typed changes by showing the selected row of m_tbl_Client again.
    ''' AfficherClient disables Modify, so Modify is re-enabled after that call, and bClientSauverOk
    ''' is cleared after the True that AfficherClient sets.
    ''' </summary>
    Private Sub tbarBtnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbarBtnCancel.Click
        AfficherClient(tbarCboClient.SelectedIndex)
        LockClient()
        DeactivateTabStop()
        LockBtnSaveCancel()
        UnLockBtnNewClient()
        UnlockBtnModifier()
        ClearErrorProvider()
        bClientSauverOk = False
    End Sub

    ''' <summary>
    ''' Shows the newly selected client in view mode. AfficherClient disables Modify, so it is
    ''' enabled again afterwards, together with New.
    ''' </summary>
    Private Sub tbarCboClient_IndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbarCboClient.SelectedIndexChanged
        Try
            AfficherClient(tbarCboClient.SelectedIndex)
            UnlockBtnModifier()
            UnLockBtnNewClient()
            ClearErrorProvider()
        Catch ex As Exception
            MsgBox("Forme Client" & vbNewLine & " Sub  tbarCboClient_IndexChanged()" & vbNewLine & _
                ex.Message, vbExclamation)
        End Try
    End Sub

End Class
