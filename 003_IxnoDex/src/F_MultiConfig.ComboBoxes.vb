' Builds the lookup lists for this form's combo boxes and fills them: fixed lists for occupational
' class, coverage type, waiting period and benefit period, age-filtered return-of-premium lists,
' and the client list read from the t_Client table. The client list keeps a parallel array,
' mIndexNoClient, that maps each combo position to a client number; PositionCboClient reads that
' array to select a client by number. The file also opens help, formats the birth date, validates
' the last name and opens the riders and address dialogs. Option Compare Text makes string
' comparisons such as g_s_Lang = "F" or productName = "AD" case-insensitive.
Option Compare Text

#Region "Imports"

#End Region

Partial Public Class F_MultiConfig
    Inherits System.Windows.Forms.Form

#Region "Constants"
#End Region

#Region "Enumeration"

#End Region

#Region "Structures"

#End Region

#Region "Member Variables"

#End Region

#Region "Controls"
#End Region

#Region "Help"
    ''' <summary>
    ''' Builds the help file path from the application folder, the language and the product code,
    ''' then opens the topic by its id. If the language is not F or A, or the product is not AD or
    ''' MG, no file name is appended and the bare folder path is passed on.
    ''' </summary>
    Private Sub ShowHelp(ByVal productName As String, ByVal sTopic As String)
        ' The result is used as a folder prefix, and the help file name is appended to it
        ' directly.
        Dim appPath As String = TelreNix.AddBackslash(My.Application.Info.DirectoryPath.ToString, "\")
        Dim s_aide_chm As String = appPath

        Try
            Select Case g_s_Lang
                Case "F"
                    If productName = "AD" Then s_aide_chm = s_aide_chm & "LS_Aide_AssDet_f.chm"
                    If productName = "MG" Then s_aide_chm = s_aide_chm & "LS_Aide_PAGE_f.chm"
                Case "A"
                    If productName = "AD" Then s_aide_chm = s_aide_chm & "LS_Aide_AssDet_a.chm"
                    If productName = "MG" Then s_aide_chm = s_aide_chm & "LS_Aide_PAGE_a.chm"
            End Select
            ' frmAide is the parent of the help window, and sTopic is read as a topic id, not as a
            ' keyword.
            Help.ShowHelp(frmAide, s_aide_chm, HelpNavigator.TopicId, sTopic)

        Catch ex As System.Exception
            ' Any failure is written to the error log and shown to the user with the application's
            ' message box title, so the form stays open.
            Call TelreNix.WriteErrLog("Multi configuration form Sub ShowHelp() ", ex.Message)
            MsgBox(("Multi configuration form" & ControlChars.CrLf & " Sub ShowHelp() " & ControlChars.CrLf & ControlChars.CrLf & ex.Message), MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub
#End Region

#Region "Load"

    ''' <summary>
    ''' Each Load method writes the current step into etape before each phase. These methods catch
    ''' nothing, so if an exception escapes, the caller's etape names the phase that failed.
    ''' </summary>
    Private Sub LoadCboOccupationalClass(ByRef etape As String)
        'Occupational class
        Dim dt_cbo_Class As New DataTable
        etape = " Load DataTable for occupational class "
        With dt_cbo_Class
            .Columns.Add("Code", GetType(String))

            ' "B " and "C " are stored with a trailing space, so every code is two characters
            ' wide.
            .Rows.Add(New Object() {"1A"})
            .Rows.Add(New Object() {"2A"})
            .Rows.Add(New Object() {"3A"})
            .Rows.Add(New Object() {"4A"})
            .Rows.Add(New Object() {"B "})
            .Rows.Add(New Object() {"C "})
        End With

        etape = " Load comboBox 'cbo_Classe' for occupational class "
        With cbo_Classe
            .DataSource = dt_cbo_Class
            .DisplayLayout.Bands(0).ColHeadersVisible = False 'Put as false value to ColHeadersVisible property of the band 0 so no name will be display for each columns
            ' The only column is widened to the combo's width, so the code fills the drop-down.
            .DisplayLayout.Bands(0).Columns(0).Width = .Width
        End With
    End Sub

    ''' <summary>
    ''' Offers three coverage types, each with a French and an English label. The display always
    ''' uses Desc_Fra, whatever the language. The Code and Desc_Ang columns are hidden.
    ''' </summary>
    Private Sub LoadCboCoverageType(ByRef etape As String)

        Dim dt_cbo_CoverageType As New DataTable
        etape = " Load DataTable for coverage type "
        With dt_cbo_CoverageType
            .Columns.Add("Desc_Fra", GetType(String))
            .Columns.Add("Code", GetType(String))
            .Columns.Add("Desc_Ang", GetType(String))

            .Rows.Add(New Object() {mCriticalFrench, "MG", mCriticalEnglish})
            .Rows.Add(New Object() {mCriticalLifeFrench, "MGV", mCriticalLifeEnglish})
            .Rows.Add(New Object() {mCriticalRdpFrench, "MGRDP", mCriticalRdpEnglish})
        End With

        etape = " Load comboBox 'cbo_CoverageType' for coverage type "
        With cbo_CoverageType
            .DataSource = dt_cbo_CoverageType
            .DisplayMember = "Desc_Fra"
            .ValueMember = "Code"
            .DisplayLayout.Bands(0).Columns("Desc_Fra").Width = .Width
            .DisplayLayout.Bands(0).Columns("Desc_Ang").Width = .Width
            .DisplayLayout.Bands(0).ColHeadersVisible = False 'Put as false value to ColHeadersVisible property of the band 0 so no name will be display for each columns
            .DisplayLayout.Bands(0).Columns("Code").Hidden = True
            .DisplayLayout.Bands(0).Columns("Desc_Ang").Hidden = True
            ' This must come after DataSource and ValueMember are set, because it selects the row
            ' whose Code is "MG".
            .Value = "MG" 'By default is the code listed in Value member
        End With
    End Sub
    ''' <summary>
    ''' Builds one DataTable and binds it to both the L1 and L2 waiting-period combos, so the two
    ''' combos share the same rows.
    ''' </summary>
    Private Sub LoadCboWaitingPeriod(ByRef etape As String)
        Dim dt_cbo_Carence As New DataTable
        ' The labels start with two spaces. Each code is the day count padded to three digits, and
        ' Rang (4, 6, 8) sits in a hidden column.
        Dim d30 As String = "  30/30"
        Dim d60 As String = "  60/60"
        Dim d90 As String = "  90/90"
        etape = " Load DataTable for waiting period "
        With dt_cbo_Carence
            .Columns.Add("Description", GetType(String))
            .Columns.Add("Code", GetType(String))
            .Columns.Add("Rang", GetType(System.Int16))

            .Rows.Add(New Object() {d30, "030", 4})
            .Rows.Add(New Object() {d60, "060", 6})
            .Rows.Add(New Object() {d90, "090", 8})
        End With

        etape = " Load comboBox 'cbo_L1_Carence' for waiting period "
        With cbo_L1_Carence

            .DataSource = dt_cbo_Carence
            .DisplayMember = "Description"
            .ValueMember = "Code"
            .DisplayLayout.Bands(0).Columns(0).Width = .Width
            .DisplayLayout.Bands(0).ColHeadersVisible = False 'Put as false value to ColHeadersVisible property of the band 0 so no name will be display for each columns
            ' Columns 1 and 2 are Code and Rang, following the order of Columns.Add above; only
            ' Description stays visible.
            .DisplayLayout.Bands(0).Columns(1).Hidden = True
            .DisplayLayout.Bands(0).Columns(2).Hidden = True
        End With

        etape = " Load comboBox 'cbo_L2_Carence' for waiting period "
        With cbo_L2_Carence
            .DataSource = dt_cbo_Carence
            .DisplayMember = "Description"
            .ValueMember = "Code"
            .DisplayLayout.Bands(0).Columns(0).Width = .Width
            .DisplayLayout.Bands(0).ColHeadersVisible = False 'Put as false value to ColHeadersVisible property of the band 0 so no name will be display for each columns
            .DisplayLayout.Bands(0).Columns(1).Hidden = True
            .DisplayLayout.Bands(0).Columns(2).Hidden = True
        End With
    End Sub
    ''' <summary>
    ''' Three benefit periods with Rang 1 to 3. One code is "02" and the other two come from the
    ''' DefaultAssurDetteBenefit constants. Like the waiting period, one table feeds both the L1 and
    ''' L2 combos.
    ''' </summary>
    Private Sub LoadCboBenefitPeriod(ByRef etape As String)
        Dim dt_cbo_AssuranceDette As New DataTable
        etape = " Load DataTable for benefit period "
        With dt_cbo_AssuranceDette
            .Columns.Add("Desc_Fra", GetType(String))
            .Columns.Add("Code", GetType(String))
            .Columns.Add("Rang", GetType(System.Int16))
            .Columns.Add("Desc_Ang", GetType(String))

            .Rows.Add(New Object() {mPeriod02french, "02", 1, mPeriod02English})
            .Rows.Add(New Object() {mPeriod05French, DefaultAssurDetteBenefit2, 2, mPeriod05English})
            .Rows.Add(New Object() {mPeriod65French, DefaultAssurDetteBenefit1, 3, mPeriod65English})
        End With

        etape = " Load comboBox 'cbo_L1_Periode' for benefit period "
        With cbo_L1_Periode
            .DataSource = dt_cbo_AssuranceDette
            .DisplayMember = "Desc_Fra"
            .ValueMember = "Code"
            .DisplayLayout.Bands(0).Columns("Desc_Fra").Width = .Width
            .DisplayLayout.Bands(0).Columns("Desc_Ang").Width = .Width
            .DisplayLayout.Bands(0).ColHeadersVisible = False 'Put as false value to ColHeadersVisible property of the band 0 so no name will be display for each columns
            .DisplayLayout.Bands(0).Columns("Code").Hidden = True
            .DisplayLayout.Bands(0).Columns("Rang").Hidden = True
            .DisplayLayout.Bands(0).Columns("Desc_Ang").Hidden = True
        End With

        etape = " Load comboBox 'cbo_L2_Periode' for benefit period "
        With cbo_L2_Periode
            .DataSource = dt_cbo_AssuranceDette
            .DisplayMember = "Desc_Fra"
            .ValueMember = "Code"
            .DisplayLayout.Bands(0).Columns("Desc_Fra").Width = .Width
            .DisplayLayout.Bands(0).Columns("Desc_Ang").Width = .Width
            .DisplayLayout.Bands(0).ColHeadersVisible = False 'Put as false value to ColHeadersVisible property of the band 0 so no name will be display for each columns
            .DisplayLayout.Bands(0).Columns("Code").Hidden = True
            .DisplayLayout.Bands(0).Columns("Rang").Hidden = True
            .DisplayLayout.Bands(0).Columns("Desc_Ang").Hidden = True
        End With
    End Sub
    ''' <summary>
    ''' Builds two return-of-premium lists whose options depend on the client's age. Each list
    ''' starts with a blank row. For example, at age 45 both lists offer both options. At 55,
    ''' neither offers the 65 option (limit 50); the MG list offers the 15 option (limit 60), and
    ''' the Vie list offers it only if 55 &lt;= mMaladieGraveMaximumAge. At 61, the MG list holds
    ''' only the blank row.
    ''' </summary>
    Private Sub LoadCboReturnOfPremium(ByRef etape As String)
        Dim AgeClient As Integer
        Dim dt_cboRdpMg As New DataTable
        Dim dt_cboRdpVie As New DataTable

        ' The computed age is what the row filters below are tested against.
        AgeClient = CALC_AGE_DA(mDateNaisssance, #1/1/1900#)

        etape = " Load DataTable for return of premium Vie "
        With dt_cboRdpVie
            .Columns.Add("Desc_Fra", GetType(String))
            .Columns.Add("Code", GetType(String))
            .Columns.Add("Desc_Ang", GetType(String))

            ' The blank row, with an empty Code, is the choice for no return of premium.
            .Rows.Add(New Object() {"", "", ""}) 'Write a blank line at the beginning of the list

            If AgeClient <= mMaladieGraveMaximumAge Then .Rows.Add(New Object() {mReturnOfPremium15French, "15", mReturnOfPremium15English})
            ' DefaultAssurDetteBenefit1 is also the code of the matching benefit-period row, so
            ' both lists use the same value for this option.
            If AgeClient <= 50 Then .Rows.Add(New Object() {mReturnOfPremium65French, DefaultAssurDetteBenefit1, mReturnOfPremium65English})
        End With

        etape = " Load DataTable for return of premium Maladies Graves "
        With dt_cboRdpMg
            .Columns.Add("Desc_Fra", GetType(String))
            .Columns.Add("Code", GetType(String))
            .Columns.Add("Desc_Ang", GetType(String))

            .Rows.Add(New Object() {"", "", ""}) 'Write a blank line at the beginning of the list

            If AgeClient <= 60 Then .Rows.Add(New Object() {mReturnOfPremium15French, "15", mReturnOfPremium15English})
            If AgeClient <= 50 Then .Rows.Add(New Object() {mReturnOfPremium65French, DefaultAssurDetteBenefit1, mReturnOfPremium65English})
        End With

        etape = " Load comboBox 'cboReturnOfPremiumVie' for return of premium "
        ' The display column is chosen by language below. If g_s_Lang is neither F nor A,
        ' DisplayMember stays unset, and both description columns stay visible because only Code
        ' was hidden.
        With cboRdpVie
            .DataSource = dt_cboRdpVie
            .ValueMember = "Code"
            .DisplayLayout.Bands(0).Columns("Desc_Fra").Width = .Width
            .DisplayLayout.Bands(0).Columns("Desc_Ang").Width = .Width
            .DisplayLayout.Bands(0).ColHeadersVisible = False 'Put as false value to ColHeadersVisible property of the band 0 so no name will be display for each columns
            .DisplayLayout.Bands(0).Columns("Code").Hidden = True

            'Set to the selected language 
            Select Case g_s_Lang
                Case "F"
                    .DisplayMember = "Desc_Fra"
                    .DisplayLayout.Bands(0).Columns("Desc_Ang").Hidden = True
                    .DisplayLayout.Bands(0).Columns("Desc_Fra").Hidden = False
                Case "A"
                    .DisplayMember = "Desc_Ang" 'In English 
                    .DisplayLayout.Bands(0).Columns("Desc_Ang").Hidden = False
                    .DisplayLayout.Bands(0).Columns("Desc_Fra").Hidden = True
            End Select
        End With

        etape = " Load comboBox 'cboReturnOfPremiumMG' for return of premium "
        With cboRdpMg
            .DataSource = dt_cboRdpMg
            .ValueMember = "Code"
            .DisplayLayout.Bands(0).Columns("Desc_Fra").Width = .Width
            .DisplayLayout.Bands(0).Columns("Desc_Ang").Width = .Width
            .DisplayLayout.Bands(0).ColHeadersVisible = False 'Put as false value to ColHeadersVisible property of the band 0 so no name will be display for each columns
            .DisplayLayout.Bands(0).Columns("Code").Hidden = True
            ' Unlike cboRdpVie, Desc_Ang is hidden before the language switch, so for an unknown
            ' language only Desc_Fra shows.
            .DisplayLayout.Bands(0).Columns("Desc_Ang").Hidden = True
            'Set to the selected language 
            Select Case g_s_Lang
                Case "F"
                    .DisplayMember = "Desc_Fra"
                    .DisplayLayout.Bands(0).Columns("Desc_Ang").Hidden = True
                    .DisplayLayout.Bands(0).Columns("Desc_Fra").Hidden = False
                Case "A"
                    .DisplayMember = "Desc_Ang" 'In English 
                    .DisplayLayout.Bands(0).Columns("Desc_Ang").Hidden = False
                    .DisplayLayout.Bands(0).Columns("Desc_Fra").Hidden = True
            End Select
        End With

    End Sub
    ''' <summary>
    ''' Reads every client, sorted by last name, first name and number, into mTableClient and fills
    ''' DsClient1 through OleDbDAClient. It then builds the combo items as "Nom, Prenom" with a
    ''' blank first item and records each client number at the same index in mIndexNoClient.
    ''' </summary>
    Private Sub LoadCboClient()
        Dim dsClient As OleDb.OleDbDataReader
        Dim OleDbCmdClient As OleDb.OleDbCommand
        Dim cntClient As OleDb.OleDbConnection = Nothing
        Dim RowCnt As Integer
        Dim j As Integer

        Try
            cntClient = New OleDb.OleDbConnection(TelreNix.GET_ConnectString_MDB(0))
            ' OleDbCntClient is a separate connection object from cntClient; it gets the same
            ' connection string.
            OleDbCntClient.ConnectionString = TelreNix.GET_ConnectString_MDB(0)

            OleDbCmdClient = cntClient.CreateCommand ' Récupère la connexion dans la commande

            'Begin Clear memory for insured
            cbo_Client.Items.Clear()
            ' Everything is cleared first so that reloading does not add duplicate rows or items.
            mTableClient.Clear()
            DsClient1.t_Client.Clear()

            'Query sql statement 
            With cntClient
                .Open()

                OleDbCmdClient.CommandType = CommandType.Text
                Using OleDbCmdClient
                    OleDbCmdClient.CommandText = "Select Cl_NoClient, Cl_Nom, Cl_Prenom, Cl_Adresse, Cl_Ville, Cl_Province,Cl_CdPostal,Cl_Notel,Cl_NoRep,Cl_DtNais,Cl_Sexe, Cl_Fumeur,Cl_NbProduits,Cl_DtCree,Cl_DtDerniereMaj,Cl_Notes FROM t_Client ORDER BY Cl_Nom, Cl_Prenom, Cl_NoClient"
                    dsClient = OleDbCmdClient.ExecuteReader() ' get the rows from the database
                    ' The table was just cleared, so Upsert adds the rows in the query's sort
                    ' order, which becomes the combo order.
                    mTableClient.Load(dsClient, LoadOption.Upsert)
                    mTableClient.TableName = "t_Client"

                    DsClient1.Clear()
                    OleDbDAClient.Fill(DsClient1.t_Client)

                    RowCnt = DsClient1.t_Client.Rows.Count
                End Using
            End With

            'End Clear memory for insured

            RowCnt = mTableClient.Rows.Count

            ' The array gets RowCnt + 6 elements because of the VB upper bound, and ReDim without
            ' Preserve sets them all to 0. For example, with 10 clients, slots 0 to 15 exist and
            ' slots 11 to 15 stay 0.
            ReDim mIndexNoClient(RowCnt + 5)  'Add the number of blank line to add to the beginning of the list
            mIndexNoClient.Initialize()

            'Place a blank line for a new client : used to create a new client
            cbo_Client.Items.Add(mInsertedRow) 'Add a blank line
            'Write a blank line at the beginning of the list
            mIndexNoClient(0) = 0

            For j = 0 To RowCnt - 1
                cbo_Client.Items.Add(mTableClient.Rows(j)("Cl_Nom").ToString & ", " & mTableClient.Rows(j)("Cl_Prenom").ToString)
                ' For example, the first client in sort order shows at combo index 1, and its
                ' number is stored in mIndexNoClient(1).
                mIndexNoClient(j + 1) = (Convert.ToInt32(mTableClient.Rows(j)("Cl_NoClient"))) 'Shifted by one due to the insert of a blank line at the beginning of the list
            Next

        Catch ex As System.Exception
            Call TelreNix.WriteErrLog("Multi configuration form Sub LoadCboClient() ", ex.Message)
            ' Errors such as a missing file, a bad connection string or denied access end up here.
            ' The Finally block then closes and disposes the connection whether or not loading
            ' succeeded.
            MsgBox(("Multi configuration form" & ControlChars.CrLf & " Sub LoadCboClient() " & ControlChars.CrLf & ex.Message), MsgBoxStyle.Exclamation, Nothing) ' This error treat file not found, error in the connexionstring, access denied
        Finally
            Try
                If cntClient IsNot Nothing Then
                    If cntClient.State = ConnectionState.Open Then
                        cntClient.Close()
                    End If
                    cntClient.Dispose()
                End If
            Catch ex As System.Exception
                Call TelreNix.WriteErrLog("Multi configuration form Sub LoadCboClient() ", ex.Message)
                MsgBox(("Multi configuration form" & ControlChars.CrLf & " Sub LoadCboClient() " & ControlChars.CrLf & " Connection variable is not assign " & ControlChars.CrLf & ex.Message), MsgBoxStyle.Exclamation, Nothing)
            End Try
        End Try
    End Sub
#End Region

#Region "Show"

    ''' <summary>
    ''' Selects the client whose number is noClient by finding it in mIndexNoClient. For example, if
    ''' "42" is stored at slot 3, item 3 is selected and txtPos shows "3". An empty string does
    ''' nothing, and a number not found leaves the selection as it is.
    ''' </summary>
    Private Sub PositionCboClient(ByVal noClient As String)
        Try
            If noClient = "" Then
            Else
                ' IndexOf returns the first match. Slot 0 and the unused trailing slots all hold
                ' 0, so "0" maps to the blank item. Text that is not numeric makes CType throw,
                ' and the Catch below handles it.
                Dim index As Integer = Array.IndexOf(mIndexNoClient, CType(noClient, Integer))

                If index > -1 Then
                    txtPos.Text = index.ToString

                    cbo_Client.SelectedIndex = index
                End If

            End If

        Catch ex As System.Exception
            Call TelreNix.WriteErrLog("Multi configuration form Sub PositionCboClient() ", ex.Message)
            MsgBox(("Multi configuration form" & ControlChars.CrLf & " Sub PositionCboClient() " & ControlChars.CrLf & ex.Message), MsgBoxStyle.Exclamation, Nothing)
        Finally
        End Try

    End Sub
    ''' <summary>
    ''' Shows the date in mDateFormat in the text box and in a long form in the label. Month names
    ''' come from the current culture, not from g_s_Lang. In English, ProperCase capitalizes each
    ''' word, so "march 5, 1970" becomes "March 5, 1970".
    ''' </summary>
    Private Sub ShowBirthday(ByRef dateNais As Date)
        Try
            '    show birth day of  insured
            txtDateNais.Text = Format(dateNais, mDateFormat)

            Select Case g_s_Lang
                Case "F"
                    lblFormatDate.Text = Format(dateNais, "d MMMM, yyyy")

                Case "A"
                    lblFormatDate.Text = StrConv(Format(dateNais, "MMMM d, yyyy"), VbStrConv.ProperCase)
            End Select

        Catch ex As System.Exception
            Call TelreNix.WriteErrLog("Multi configuration form Sub ShowBirthday() ", ex.Message)
            MsgBox(("Multi configuration form" & ControlChars.CrLf & " Sub ShowBirthday() " & ControlChars.CrLf & ControlChars.CrLf & ex.Message), MsgBoxStyle.Exclamation, Nothing)
        End Try
    End Sub

#End Region

#Region "Insert"

#End Region

#Region "Treatment"

    ''' <summary>
    ''' Picks the occupation list file and window title for the language and shows them in frmAide.
    ''' For any other language, both stay empty strings.
    ''' </summary>
    Private Sub SearchOccupationalClass()
        Dim s_FileName As String = ""
        Dim s_Title As String = ""

        Select Case g_s_Lang
            Case "F"
                s_FileName = "Liste_Occupations_fr.rtf"
                s_Title = " Catégorie d'emploi"
            Case "A"
                s_FileName = "Liste_Occupations_an.rtf"
                s_Title = " Occupational class"
        End Select

        With frmAide
            ' Setting Normal restores the window if it was minimized, and BringToFront lifts it
            ' above this form.
            .WindowState = FormWindowState.Normal
            .Show()
            .SET_Fichier_Aide(s_FileName, s_Title)
            .BringToFront()
        End With
    End Sub

    ''' <summary>
    ''' Returns True only when the text has at least one non-space character, so "   " counts as
    ''' empty.
    ''' </summary>
    Private Function ValideEmptyTextBox(ByRef textBox As TextBox) As Boolean
        Return (textBox.Text.Trim.Length > 0)
    End Function
#End Region

#Region "Validating"
    ''' <summary>
    ''' Validated runs after focus leaves the field. It clears the error icon when a last name is
    ''' entered and sets mErrorLastName when the name is blank.
    ''' </summary>
    Private Sub txtNomClient_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNomClient.Validated
        If ValideEmptyTextBox(txtNomClient) Then
            ErrorProvider.SetError(txtNomClient, "")
        Else
            ErrorProvider.SetError(txtNomClient, mErrorLastName)
        End If
    End Sub
#End Region

#Region "New windows"

    Private Sub cmd_Avenants_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_Avenants.Click
        ' Passes the name as "Nom, Prenom" for the dialog to show, then opens it modally.
        frmAdRiders.ClientName = txtNomClient.Text & ", " & txtPrenomClient.Text
        frmAdRiders.ShowDialog()
    End Sub

    Private Sub btnAddress_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddress.Click
        frmAddress.ClientName = txtNomClient.Text & ", " & txtPrenomClient.Text
        ' Reset before showing so that a True left over from an earlier opening cannot mark the
        ' client as changed. If the dialog sets the flag, mClientSauverOk is cleared, so the
        ' client counts as not saved.
        frmAddress.IsNeedToBeSaved = False
        frmAddress.ShowDialog()
        If frmAddress.IsNeedToBeSaved Then
            mClientSauverOk = False
        End If
    End Sub

#End Region

End Class
