Option Compare Text

Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinGrid

Partial Public Class F_Paire
    Inherits System.Windows.Forms.Form

#Region "Private Enums and Const"
    ''' <summary>
    ''' The values start at 1, so a field of this type left at its default of 0 matches no member.
    ''' </summary>
    Private Enum ceT10T20Checked
        Aucune = 1
        Abregee = 2
        Complete = 3
        T10 = 4
        T20 = 5
        ExoPrime = 5
    End Enum

    Structure stMtPrimesMensCompStr
        Public sMt_SansAssVie As String
        Public sMt_AvecAssVie As String
    End Structure
#End Region

#Region "Load"
    ''' <summary>
    ''' Two separate Try blocks: the first sizes the splitter from the screen width and always
    ''' releases the device context, and the second fills the combos, the premium grid and the
    ''' language texts while m_b_Loading is up. A failure in the first block never stops the second
    ''' from running.
    ''' </summary>
    Public Sub F_Paire_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' sEtape names the step in progress, so the message box in each Catch tells which call
        ' failed.
        Dim sEtape As String = "Resize Windows"
        Dim desktop_bounds As System.Drawing.Rectangle
        Dim desktop_dc As Integer
        Dim desktop_win As Integer

        Try
            sEtape = "desktop_win"
            desktop_win = GetDesktopWindow()
            sEtape = "desktop_dc"
            desktop_dc = GetDC(desktop_win)
            sEtape = "desktop_bounds"
            ' Screen.GetBounds with a point returns the bounds of the display that contains that
            ' point.
            desktop_bounds = Screen.GetBounds(New System.Drawing.Point(1, 1))
            ' The left pane gets 56 % of the screen width, truncated by CInt; for example, a width
            ' of 1920 gives CInt(1075.2) = 1075 pixels.
            SplitCont_Paire.SplitterDistance = CInt(desktop_bounds.Width * 0.56)
        Catch ex As Exception
            ' Fixed fallback width used when the desktop handle or the screen bounds could not be
            ' read.
            SplitCont_Paire.SplitterDistance = 600
            MsgBox("Forme Paire" & vbCrLf & " Sub F_Paire_Load()" & vbCrLf & " Etape = " & sEtape & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        Finally
            ' Runs even after an error in the block above; the handle is released only when GetDC
            ' returned a non-zero value.
            If desktop_dc <> 0 Then ReleaseDC(desktop_win, desktop_dc)
        End Try

        Try
            ' While this flag is True, the LostFocus, RowSelected, CheckedChanged and tab handlers
            ' exit at once, so filling the controls does not start calculations; Finally clears it
            ' even after an error.
            m_b_Loading = True
            sEtape = "ClearClient()"
            m_cClient_EC.ClearClient()

            sEtape = "Get ConnectionString"
            OleDbCnn_CL_Paire.ConnectionString = GET_ConnectString_MDB(0)

            sEtape = "LOAD_CBO"
            ' Every combo is filled before the grid and the language texts, so later steps see
            ' controls that already have their lists.
            LOAD_CBO_Classe()
            LOAD_A_CBO_StructPrimes()
            LOAD_C_CBO_StructPrimes()
            RELOAD_A_CBO_Carence()
            LOAD_A_CBO_Prof_Hab()
            LOAD_A_CBO_DMA()
            LOAD_A_CBO_GAR_InvalPartiel()
            LOAD_A_CBO_RDP()
            LOAD_C_CBO_Carence()
            LOAD_C_CBO_PeriodeIndemn()
            LOAD_C_CBO_GAR_InvalPartiel()

            sEtape = "Grille des primes"
            ' INIT_Grd_Primes reaches these two columns by index 0 and 1, so they must be added
            ' before it runs. Adding them a second time to the same table would throw, so this
            ' step runs once for each form instance.
            With m_datPrimes
                .Columns.Add("Desc", GetType(String))
                .Columns.Add("Prime", GetType(String))
            End With
            ' The grid and the rich text box fill the same area; BringToFront makes the grid the
            ' one shown, and TStrip_Paire_DoubleClick later swaps them.
            rtb_CalcPrimes.Dock = DockStyle.Fill
            grd_Primes.Dock = DockStyle.Fill
            grd_Primes.BringToFront()
            INIT_Grd_Primes()

            ' Set before INIT_Langue and the clearing calls, while m_b_Loading is still True.
            m_b_Fin_Load = True
            INIT_Langue()

            ' The new quote is cleared first, and the rider panels of programs A and C are set up
            ' afterwards.
            CLEAR_CONTROLS_Init_NouvelleSoumis()
            SET_GAR_A_Disp()
            SET_GAR_C_Disp()

        Catch ex As Exception
            MsgBox("Forme Paire" & vbCrLf & " Sub F_Paire_Load()" & vbCrLf & " Etape = " & sEtape & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        Finally
            ' Always resets the loading flag, so the handlers react to the user again even when a
            ' load step failed.
            m_b_Loading = False
        End Try
    End Sub

    ''' <summary>
    ''' Builds an in-memory table of six class codes and binds it to the combo, with Code used for
    ''' both the text and the value; cbo_Classe_RowSelected reads that same "Code" cell back.
    ''' </summary>
    Public Sub LOAD_CBO_Classe()
        Dim dt As New DataTable
        Try
            With dt
                .Columns.Add("Code", GetType(String))
                .Rows.Add(New Object() {"1A"})
                .Rows.Add(New Object() {"2A"})
                .Rows.Add(New Object() {"3A"})
                .Rows.Add(New Object() {"4A"})
                .Rows.Add(New Object() {"B"})
                .Rows.Add(New Object() {"C"})
            End With
            With cbo_Classe
                .DataSource = dt
                .DisplayMember = "Code"
                .ValueMember = "Code"
                .DisplayLayout.Bands(0).ColHeadersVisible = False
                ' The single column is made as wide as the combo, and its header is hidden, so the
                ' drop-down reads as a plain list.
                .DisplayLayout.Bands(0).Columns(0).Width = .Width
            End With
        Catch ex As Exception
            MsgBox("Forme Paire" & vbCrLf & " Sub LOAD_CBO_Classe()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Binds m_datPrimes to a read-only, two-column grid with no headers, caption or row selectors;
    ''' column 0 holds the description, left-aligned, and column 1 holds the premium, right-aligned.
    ''' </summary>
    Public Sub INIT_Grd_Primes()
        Try
            Me.grd_Primes.DataSource = m_datPrimes
            With Me.grd_Primes.DisplayLayout.Override
                .CellAppearance.BorderColor = Color.White
                .RowAppearance.BorderColor = Color.White
                .RowSelectors = Infragistics.Win.DefaultableBoolean.False
            End With
            With Me.grd_Primes.DisplayLayout
                .Bands(0).ColHeadersVisible = False
                .CaptionVisible = Infragistics.Win.DefaultableBoolean.False
            End With
            With Me.grd_Primes.DisplayLayout.Bands(0).Override
                .AllowAddNew = AllowAddNew.No
                .AllowDelete = DefaultableBoolean.False
                .AllowUpdate = DefaultableBoolean.False
            End With
            With Me.grd_Primes.DisplayLayout.Bands(0)
                ' AutoFree sizing together with multiline cells lets each row grow to fit wrapped
                ' text instead of cutting it off.
                .Override.RowSizing = RowSizing.AutoFree
                .Columns(0).Width = 190
                .Columns(1).Width = 95
                .Columns(0).CellAppearance.TextHAlign = HAlign.Left
                .Columns(1).CellAppearance.TextHAlign = HAlign.Right
                .Columns(0).CellMultiLine = DefaultableBoolean.True
                .Columns(1).CellMultiLine = DefaultableBoolean.True
            End With
        Catch ex As Exception
            MsgBox("Forme Paire" & vbCrLf & " Sub INIT_Grd_Primes()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Gives the same tooltip to each of the sixteen help buttons, which are the same buttons that
    ''' cmdHlp_A_Toutes_Click handles. When g_s_Lang is neither "F" nor "A", the tooltip text stays
    ''' empty.
    ''' </summary>
    Public Sub INIT_A_ToolTips()
        Dim sAide As String = ""
        Try
            Select Case g_s_Lang
                Case "F" : sAide = " Aide "
                Case "A" : sAide = " Help "
            End Select
            For Each oBtn As UltraButton In New UltraButton() {cmdHlp_A_StrPrime, cmdHlp_A_Inval_N, cmdHlp_A_Inval_I, cmdHlp_A_AssVie, _
                                                               cmdHlp_A_GA, cmdHlp_A_ProfHab, cmdHlp_A_InvalPartielle, cmdHlp_A_InvalResid, _
                                                               cmdHlp_A_Remb10, cmdHlp_A_Index, cmdHlp_A_IndemRetro, cmdHlp_A_MalComp, _
                                                               cmdHlp_A_VIH, cmdHlp_A_DMA, cmdHlp_A_TravDomicil, cmdHlp_RIG}
                UltraToolTip_Mgr.GetUltraToolTip(oBtn).ToolTipText = sAide
            Next
        Catch ex As Exception
            MsgBox("Forme Paire" & vbCrLf & " Sub INIT_A_ToolTips()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub
#End Region

#Region "Barre d'outils"
    ''' <summary>
    ''' The Static flag survives between calls for this form instance. The first double-click brings
    ''' the grid to the front, which is its state after Load, and the second one sends it back so
    ''' the rich text box shows. The two states then keep alternating.
    ''' </summary>
    Public Sub TStrip_Paire_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TStrip_Paire.DoubleClick
        ' Set to True on every double-click, whichever control ends up in front.
        m_b_RTB_Actif = True
        Static bBoving As Boolean = True
        If bBoving = True Then
            grd_Primes.BringToFront()
        Else
            grd_Primes.SendToBack()
        End If
        bBoving = Not bBoving
    End Sub

    Public Sub tbarBtnHideForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbarBtnHideForm.Click
        ' The form is hidden, not closed, so its state stays available for the next INIT_CLIENT.
        Me.Hide()
        frmCli.Show()
        frmCli.BringToFront()
        fMain.ENABLE_Calculs(True)
    End Sub

    ''' <summary>
    ''' Save path: commit the pending entry, check the enabled flag, run the full validation, then
    ''' save the quote and the T10/T20 data while the progress bar shows. The Exit Sub statements
    ''' sit inside the Try, so Finally hides the bar on every path.
    ''' </summary>
    Public Sub tbarBtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbarBtnSave.Click
        Try
            ' FORCE LA SAISIE AU CONTROLE PERDANT LE FOCUS
            SendKeys.Send("{TAB}")
            ' DoEvents lets the Tab key be processed, so the LostFocus handler of the active box
            ' writes its value into m_cProg_A before the checks below read it.
            Application.DoEvents()

            ' m_bSaveEnabled holds the state from the last SET_SAVE_PRINT_SELON_ERR call;
            ' VALIDER_ABC_Save_Rap calls that method again and adds the class, salary and
            ' total-benefit checks.
            If Not m_bSaveEnabled Then Exit Sub
            If Not VALIDER_ABC_Save_Rap() Then Exit Sub

            tbarProgrBar.Visible = True
            tbarProgrBar.Value = 2
            Application.DoEvents()

            ' The quote is saved before the T10/T20 data, and both run only after validation
            ' succeeded.
            SAVE_SOUMISSION_Paire()
            SaveT10T20_PairA()

            Marcher_Prog_Bar()

        Catch ex As Exception
            MsgBox("Forme Paire" & vbCrLf & " Sub tbarBtnSave_Click()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        Finally
            tbarProgrBar.Visible = False
        End Try
    End Sub

    ''' <summary>
    ''' Putting the caret at the end makes SelectionFont apply to the text appended next. The plain
    ''' branch resets the font to the control's own font, so bold from an earlier line does not
    ''' carry over. Each line ends with a line feed only.
    ''' </summary>
    Public Sub RTB_AppendLine(ByVal sLigne As String, ByVal bGras As Boolean)
        With rtb_CalcPrimes
            .SelectionStart = .TextLength
            If bGras Then
                .SelectionFont = New Font(.Font, FontStyle.Bold)
            Else
                .SelectionFont = .Font
            End If
            .AppendText(sLigne & vbLf)
        End With
    End Sub

    ''' <summary>
    ''' Adds iPas to the print progress bar and stops at 100; for example, a value of 95 plus a step
    ''' of 10 gives 100, not 105. DoEvents repaints the bar while printing keeps the UI thread busy.
    ''' </summary>
    Public Sub AFFICHER_PROG_Bar_A(ByVal iPas As Integer)
        With Me.ProgBar_A_Print
            If .Value + iPas > 100 Then
                .Value = 100
            Else
                .Value = .Value + iPas
            End If
        End With
        Application.DoEvents()
    End Sub
#End Region

#Region "Onglets"
    ''' <summary>
    ''' Only the three program tabs are checked; any other key exits before validation.
    ''' Valider_Classe_et_Salaire returns True on an error and fills s_Err, and then e.Cancel keeps
    ''' the current tab. Otherwise the rich text box of the target program is refreshed before the
    ''' tab shows.
    ''' </summary>
    Public Sub tab_Paire_SelectedTabChanging(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangingEventArgs) Handles tab_Paire.SelectedTabChanging
        Dim b_Erreur As Boolean
        Dim sMsg As String = ""
        Dim s_Err As String = ""
        Dim sProg As String = ""

        If m_b_Loading Or m_b_Posting Then Exit Sub
        Try
            Select Case g_s_Lang
                Case "F"
                    sMsg = " ERREUR "
                    ' s_Titre_Mbox is shared by the form, so each handler sets it again for its
                    ' own message boxes.
                    s_Titre_Mbox = "Velretro Assurance - Soumission"
                Case "A"
                    sMsg = " ERROR "
                    s_Titre_Mbox = "Velretro Assurance - Illustration"
            End Select

            Select Case e.Tab.Key.ToLower
                Case "k_prog_a" : sProg = "A"
                Case "k_prog_b" : sProg = "B"
                Case "k_prog_c" : sProg = "C"
                Case Else : Exit Sub
            End Select

            b_Erreur = Valider_Classe_et_Salaire(s_Err)
            If b_Erreur Then
                e.Cancel = True
                MsgBox(sMsg & vbCrLf & s_Err, MsgBoxStyle.Exclamation, s_Titre_Mbox)
                Exit Sub
            End If

            Select Case sProg
                Case "A" : AFFICHER_A_RTB()
                Case "B" : AFFICHER_B_RTB()
                Case "C" : AFFICHER_C_RTB()
            End Select

        Catch ex As Exception
            MsgBox("Forme Paire" & vbCrLf & " Sub tab_Paire_SelectedTabChanging()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' The protection tab can always be reached. Any other sub-tab of program A is refused while
    ''' any of the four lines has a wrong amount or is incomplete. Opening the print tab
    ''' recalculates the totals first.
    ''' </summary>
    Public Sub tab_A_Paire_SelectedTabChanging(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangingEventArgs) Handles tab_A_Paire.SelectedTabChanging
        Dim sMsg_Err As String = ""

        If m_b_Loading Or m_b_Posting Then Exit Sub
        Try
            Select Case g_s_Lang
                Case "F"
                    sMsg_Err = " PAIRE - Veuillez corriger les erreurs "
                    s_Titre_Mbox = "Velretro Assurance - Soumission"
                Case "A"
                    sMsg_Err = " PAIRE - Please, correct the errors "
                    s_Titre_Mbox = "Velretro Assurance - Illustration"
            End Select

            If e.Tab.Key.ToLower = "k_p_a_protection" Then Exit Sub

            ' The riders and the print sections rest on complete lines.
            If m_b_ERR_A_L1_Mt_Inval Or m_b_ERR_A_L2_Mt_Inval Or m_b_ERR_A_L3_Mt_Inval Or m_b_ERR_A_L4_Mt_Inval Or _
               m_b_A_L1_Incomplet Or m_b_A_L2_Incomplet Or m_b_A_L3_Incomplet Or m_b_A_L4_Incomplet Then
                e.Cancel = True
                MsgBox(sMsg_Err, MsgBoxStyle.Exclamation, s_Titre_Mbox)
                Exit Sub
            End If

            If e.Tab.Key.ToLower = "k_p_a_impression" Then
                TOTAUX_Prog_A_Re_CALCULER_Avant_Print()
            End If

        Catch ex As Exception
            MsgBox("Forme Paire" & vbCrLf & " Sub tab_A_Paire_SelectedTabChanging()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Expanded is True only when the box is about to collapse, so this check guards collapsing
    ''' only; expanding is never blocked.
    ''' </summary>
    Public Sub Expand_GBox_Rabais_ExpandedStateChanging(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Expand_GBox_Rabais.ExpandedStateChanging
        Try
            ' A discount, an extra premium or the RIG in force stays in view.
            If Expand_GBox_Rabais.Expanded Then
                With m_cProg_A
                    If .Cli_RabaisPcent > 0 Or .Cli_SprimeInvalPcent > 0 Or .Cli_SprimeAssViePcent > 0 Or .Cli_RIG_ON Then
                        e.Cancel = True
                    End If
                End With
            End If
        Catch ex As Exception
            MsgBox("Forme Paire" & vbCrLf & " Sub Expand_GBox_Rabais_ExpandedStateChanging()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub
#End Region

#Region "Onglet client - titulaire"
    ''' <summary>
    ''' Stores the trimmed text only when focus leaves the box, not on each keystroke.
    ''' </summary>
    Public Sub txt_Titulaire_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Titulaire.LostFocus
        If m_b_Loading Or m_b_Posting Then Exit Sub
        m_cProg_A.Cli_Titulaire = Trim(txt_Titulaire.Text)
    End Sub

    ''' <summary>
    ''' When no class has been chosen yet, the list drops open on the first row, so one click or
    ''' Enter picks a class.
    ''' </summary>
    Public Sub cbo_Classe_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo_Classe.GotFocus
        If Trim(m_cProg_A.Cli_ClasseCd) = "" Then
            With cbo_Classe
                .PerformAction(UltraComboAction.Dropdown)
                .PerformAction(UltraComboAction.FirstRow)
            End With
        End If
    End Sub

    ''' <summary>
    ''' Copies the chosen code into m_cProg_A, clears the error mark and enables the salary box. It
    ''' then applies the class limits for programs A and C, recalculates A, B and C, and updates the
    ''' save and print buttons. The program A tabs here depend only on a salary above 0.
    ''' </summary>
    Public Sub cbo_Classe_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles cbo_Classe.RowSelected
        If m_b_Loading Or m_b_Posting Then Exit Sub
        Try
            With cbo_Classe
                ' No active row, or the empty row of the combo, leaves the stored class unchanged.
                If .ActiveRow Is Nothing Then Exit Sub
                If .ActiveRow.IsEmptyRow Then Exit Sub
                m_cProg_A.Cli_ClasseCd = .ActiveRow.Cells("Code").Value.ToString
            End With
            lbl_ClasseChoisie.Text = m_cProg_A.Cli_ClasseCd
            ErrProvider.SetError(cbo_Classe, "")
            txt_SalaireAnn.Enabled = True

            TRAITER_A_MAX_Classe_Salaire()
            TRAITER_C_MAX_Classe()
            tab_A_Paire.Enabled = (m_cProg_A.Cli_SalaireAnn > 0)

            CALC_A_TOUT()
            CALC_B_Inval()
            CALC_C_TOUT()
            SET_SAVE_PRINT_SELON_ERR()

        Catch ex As Exception
            MsgBox("Forme Paire" & vbCrLf & " Sub cbo_Classe_RowSelected()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Marks the combo with an error while the stored class is blank and clears the mark otherwise;
    ''' this only affects the display, since the save check comes from Valider_Classe_et_Salaire.
    ''' </summary>
    Public Sub cbo_Classe_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo_Classe.LostFocus
        Dim s_Err_ClasseBlanc As String = ""
        If m_b_Loading Or m_b_Posting Then Exit Sub
        Select Case g_s_Lang
            Case "F" : s_Err_ClasseBlanc = " La catégorie d'emploi est à blanc"
            Case "A" : s_Err_ClasseBlanc = " The occupational class is required"
        End Select
        If Trim(m_cProg_A.Cli_ClasseCd) = "" Then
            ErrProvider.SetError(cbo_Classe, s_Err_ClasseBlanc)
        Else
            ErrProvider.SetError(cbo_Classe, "")
        End If
    End Sub

    ''' <summary>
    ''' Shows the salary as a plain number without formatting, so it can be edited digit by digit;
    ''' for example, 52000 shows as "52000", and 0 shows as an empty box.
    ''' </summary>
    Public Sub txt_SalaireAnn_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_SalaireAnn.GotFocus
        If m_cProg_A.Cli_SalaireAnn = 0 Then txt_SalaireAnn.Text = "" Else txt_SalaireAnn.Text = m_cProg_A.Cli_SalaireAnn.ToString
    End Sub

    ''' <summary>
    ''' Enter moves focus to the home-worker box, which raises txt_SalaireAnn_LostFocus and commits
    ''' the salary.
    ''' </summary>
    Public Sub txt_SalaireAnn_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_SalaireAnn.KeyDown
        Select Case e.KeyValue
            Case Keys.Enter
                Me.chk_TravDomicil.Focus()
        End Select
    End Sub

    ''' <summary>
    ''' One handler shared by the salary, the three percentage boxes and the four line amounts of
    ''' program A.
    ''' </summary>
    Public Sub txt_Chiffres_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_SalaireAnn.KeyPress, _
                        txt_Rabais_PCent.KeyPress, txt_SurpAssInval_PCent.KeyPress, txt_SurpAssVie_PCent.KeyPress, _
                        txt_A_L1_Inval.KeyPress, txt_A_L2_Inval.KeyPress, txt_A_L3_Inval.KeyPress, txt_A_L4_Inval.KeyPress
        ' Only digits and control keys such as Backspace get through.
        If Char.IsControl(e.KeyChar) Then Return
        If Not Char.IsDigit(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Parses the salary, flags it when it is below 4 800, shows it formatted when it is valid,
    ''' then updates the program A tabs, the buttons and the program A calculation. An empty box
    ''' counts as 0, and so it fails the minimum.
    ''' </summary>
    Public Sub txt_SalaireAnn_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_SalaireAnn.LostFocus
        Dim sMt As String = Trim(txt_SalaireAnn.Text)
        Dim s_Err_SalMin As String = ""

        If m_b_Loading Or m_b_Posting Then Exit Sub
        Try
            Select Case g_s_Lang
                Case "F" : s_Err_SalMin = " Le salaire annuel minimal requis est de 4 800 $"
                Case "A" : s_Err_SalMin = " Annual salary - the minimum is $4,800"
            End Select

            If sMt.Length = 0 Then
                m_cProg_A.Cli_SalaireAnn = 0
            Else
                ' CDec followed by CInt; a value beyond the Integer range raises an error, which
                ' the Catch shows, and the stored salary then stays unchanged.
                m_cProg_A.Cli_SalaireAnn = CInt(CDec(sMt))
            End If

            ' For example, 4799 sets the error flag, while 4800 clears it and reformats the box.
            If m_cProg_A.Cli_SalaireAnn < 4800 Then
                m_b_ERR_Salaire = True
                ErrProvider.SetError(txt_SalaireAnn, s_Err_SalMin)
            Else
                m_b_ERR_Salaire = False
                ErrProvider.SetError(txt_SalaireAnn, "")
                txt_SalaireAnn.Text = FORMATER_Dollar_PasCenne(m_cProg_A.Cli_SalaireAnn)
            End If

            TRAITER_A_MAX_Classe_Salaire()
            ' Here the program A tabs need both a valid salary and a class that is not blank.
            tab_A_Paire.Enabled = (Not m_b_ERR_Salaire And Trim(m_cProg_A.Cli_ClasseCd) <> "")
            SET_SAVE_PRINT_SELON_ERR()
            CALC_A_TOUT()

        Catch ex As Exception
            MsgBox("Forme Paire" & vbCrLf & " Sub txt_SalaireAnn_LostFocus()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Stores the home-worker choice and reloads the partial-disability lists of A and C. Partial
    ''' riders that were checked are unchecked, with one message for each program. While the box is
    ''' checked, the residual rider of A is unchecked and locked.
    ''' </summary>
    Public Sub chk_TravDomicil_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_TravDomicil.CheckedChanged
        Dim s_Msg1 As String = ""
        Dim s_Msg2 As String = ""
        Dim s_Msg3 As String = ""
        Dim s_Msg4 As String = ""

        If m_b_Loading Or m_b_Posting Then Exit Sub
        Try
            Select Case g_s_Lang
                Case "F"
                    s_Msg1 = "Changement - Travailleur à domicile"
                    s_Msg2 = " SVP re-sélectionner la garantie Invalidité Partielle"
                    s_Msg3 = " Invalidité résiduelle non disponible "
                    s_Msg4 = " pour un travailleur à domicile "
                    s_Titre_Mbox = "Velretro Assurance - Soumission"
                Case "A"
                    s_Msg1 = "Modification - Home based worker "
                    s_Msg2 = " Please re-select the partial disability rider"
                    s_Msg3 = " Residual disability rider is not available "
                    s_Msg4 = " for a home based worker "
                    s_Titre_Mbox = "Velretro Assurance - Illustration"
            End Select

            m_cProg_A.Cli_TravDomicile = chk_TravDomicil.Checked
            ' The lists are reloaded before the riders are unchecked, so the next selection uses
            ' the list that matches the new home-worker status.
            LOAD_A_CBO_GAR_InvalPartiel()
            LOAD_C_CBO_GAR_InvalPartiel()

            If chk_A_Gar_InvalPart.Checked Then
                chk_A_Gar_InvalPart.Checked = False
                MsgBox(s_Msg1 & vbCrLf & s_Msg2, MsgBoxStyle.Exclamation, s_Titre_Mbox)
            End If
            If chk_C_Gar_InvalPart.Checked Then
                chk_C_Gar_InvalPart.Checked = False
                MsgBox(s_Msg1 & vbCrLf & s_Msg2, MsgBoxStyle.Exclamation, s_Titre_Mbox)
            End If

            If m_cProg_A.Cli_TravDomicile Then
                If chk_A_Gar_InvalResid.Checked Then
                    chk_A_Gar_InvalResid.Checked = False
                    MsgBox(s_Msg3 & vbCrLf & s_Msg4, MsgBoxStyle.Exclamation, s_Titre_Mbox)
                End If
                chk_A_Gar_InvalResid.Enabled = False
            Else
                chk_A_Gar_InvalResid.Enabled = True
            End If

        Catch ex As Exception
            MsgBox("Forme Paire" & vbCrLf & " Sub chk_TravDomicil_CheckedChanged()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Public Sub cmd_Surclasse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_Surclasse.Click
        ' Opens the class panel; its OK and Cancel buttons close it.
        Expand_GBox_Classe.Visible = True
        Expand_GBox_Classe.Expanded = Not Expand_GBox_Classe.Expanded
    End Sub

    Public Sub txt_Rabais_Groupe_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Rabais_Groupe.GotFocus
        txt_Rabais_Groupe.SelectAll()
    End Sub

    ''' <summary>
    ''' Stored only on LostFocus, like the policyholder name.
    ''' </summary>
    Public Sub txt_Rabais_Groupe_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Rabais_Groupe.LostFocus
        If m_b_Loading Or m_b_Posting Then Exit Sub
        m_cProg_A.Cli_RabaisGrp = Trim(txt_Rabais_Groupe.Text)
    End Sub

    ''' <summary>
    ''' Shared by the three percentage boxes; the sender is cast to TextBox, so each of them must be
    ''' a TextBox.
    ''' </summary>
    Public Sub txt_Pcent_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Rabais_PCent.GotFocus, _
                        txt_SurpAssInval_PCent.GotFocus, txt_SurpAssVie_PCent.GotFocus
        Dim txt As TextBox = CType(sender, TextBox)
        ' A zero percentage shows as an empty box.
        If Trim(txt.Text) = "0" Then txt.Text = ""
        txt.SelectAll()
    End Sub

    ''' <summary>
    ''' An empty box counts as 0. A value above 100, for example 150, sets the error flag, updates
    ''' the buttons and exits without storing it, so the previous discount stays in m_cProg_A. A
    ''' valid value, for example 15, is stored, A and B are recalculated, and both rich text boxes
    ''' are refreshed.
    ''' </summary>
    Public Sub txt_Rabais_PCent_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Rabais_PCent.LostFocus
        Dim sMsg As String = ""
        Dim iPcent As Integer = 0

        If m_b_Loading Or m_b_Posting Then Exit Sub
        Try
            Select Case g_s_Lang
                Case "F" : sMsg = " Le rabais doit être <= à 100 % "
                Case "A" : sMsg = " The discount must be <= 100% "
            End Select
            ' CInt of a very long string of digits overflows; the Catch shows the error.
            If Trim(txt_Rabais_PCent.Text).Length > 0 Then iPcent = CInt(Trim(txt_Rabais_PCent.Text))

            If iPcent > 100 Then
                m_b_ERR_Rabais_Groupe = True
                ErrProvider.SetError(txt_Rabais_PCent, sMsg)
                SET_SAVE_PRINT_SELON_ERR()
                Exit Sub
            End If
            m_b_ERR_Rabais_Groupe = False
            ErrProvider.SetError(txt_Rabais_PCent, "")
            m_cProg_A.Cli_RabaisPcent = iPcent
            txt_Rabais_PCent.Text = iPcent.ToString
            SET_SAVE_PRINT_SELON_ERR()

            CALC_A_TOUT()
            CALC_B_Inval()
            AFFICHER_B_RTB()
            AFFICHER_A_RTB()

        Catch ex As Exception
            MsgBox("Forme Paire" & vbCrLf & " Sub txt_Rabais_PCent_LostFocus()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Shared by both extra-premium boxes; the sender identity decides which field of m_cProg_A
    ''' receives the value. No upper limit is checked here, and an empty box becomes "0".
    ''' </summary>
    Public Sub txt_Surprime_PCent_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_SurpAssInval_PCent.LostFocus, _
                        txt_SurpAssVie_PCent.LostFocus
        Dim txt As TextBox = CType(sender, TextBox)
        Dim iPcent As Integer = 0

        If m_b_Loading Or m_b_Posting Then Exit Sub
        Try
            If Trim(txt.Text).Length > 0 Then iPcent = CInt(Trim(txt.Text))
            txt.Text = iPcent.ToString

            If txt Is txt_SurpAssInval_PCent Then
                m_cProg_A.Cli_SprimeInvalPcent = iPcent
            Else
                m_cProg_A.Cli_SprimeAssViePcent = iPcent
            End If

            ' An extra premium removes the insurability riders.
            SET_GAR_A_Disp()
            SET_GAR_C_Disp()

            ' A and C are recalculated after the riders are shown again, and only the rich text
            ' box of A is refreshed.
            CALC_A_TOUT()
            CALC_C_TOUT()
            AFFICHER_A_RTB()

        Catch ex As Exception
            MsgBox("Forme Paire" & vbCrLf & " Sub txt_Surprime_PCent_LostFocus()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub
#End Region

#Region "Aide"
    ''' <summary>
    ''' Maps the name of the clicked button to a help topic id; the two disability buttons share one
    ''' topic. A name that is not listed leaves the topic empty before the call.
    ''' </summary>
    Public Sub cmdHlp_A_Toutes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdHlp_A_StrPrime.Click, _
                        cmdHlp_A_Inval_N.Click, cmdHlp_A_Inval_I.Click, cmdHlp_A_AssVie.Click, cmdHlp_A_GA.Click, _
                        cmdHlp_A_ProfHab.Click, cmdHlp_A_InvalPartielle.Click, cmdHlp_A_InvalResid.Click, cmdHlp_A_Remb10.Click, _
                        cmdHlp_A_Index.Click, cmdHlp_A_IndemRetro.Click, cmdHlp_A_MalComp.Click, cmdHlp_A_VIH.Click, _
                        cmdHlp_A_DMA.Click, cmdHlp_A_TravDomicil.Click, cmdHlp_RIG.Click
        Dim cmd As UltraButton
        Dim s_Topic As String = ""
        Try
            cmd = CType(sender, UltraButton)
            Select Case cmd.Name
                Case "cmdHlp_A_StrPrime" : s_Topic = "200"
                Case "cmdHlp_A_Inval_N", "cmdHlp_A_Inval_I" : s_Topic = "300"
                Case "cmdHlp_A_GA" : s_Topic = "400"
                Case "cmdHlp_A_ProfHab" : s_Topic = "500"
                Case "cmdHlp_A_InvalPartielle" : s_Topic = "600"
                Case "cmdHlp_A_Remb10" : s_Topic = "700"
                Case "cmdHlp_A_IndemRetro" : s_Topic = "800"
                Case "cmdHlp_A_VIH" : s_Topic = "900"
                Case "cmdHlp_A_Index" : s_Topic = "1000"
                Case "cmdHlp_A_AssVie" : s_Topic = "1100"
                Case "cmdHlp_A_MalComp" : s_Topic = "1200"
                Case "cmdHlp_A_DMA" : s_Topic = "1300"
                Case "cmdHlp_A_InvalResid" : s_Topic = "1400"
                Case "cmdHlp_A_TravDomicil" : s_Topic = "1500"
                Case "cmdHlp_RIG" : s_Topic = "1600"
            End Select
            AFFICHER_HELP_PAGE(s_Topic)
        Catch ex As Exception
            MsgBox("Forme Paire" & vbCrLf & " Sub cmdHlp_A_Toutes_Click()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' The help file is picked by language and looked for in the application directory, then opened
    ''' at the topic id. When g_s_Lang is neither "F" nor "A", the file name stays empty.
    ''' </summary>
    Public Sub AFFICHER_HELP_PAGE(ByVal s_Topic As String)
        Dim s_NomF_Aide As String = ""
        Select Case g_s_Lang
            Case "F" : s_NomF_Aide = "LS_Aide_PAIRE_f.chm"
            Case "A" : s_NomF_Aide = "LS_Aide_PAIRE_a.chm"
        End Select
        Try
            ' The help window opens with frmAide as its parent.
            Help.ShowHelp(frmAide, AddBackslash(My.Application.Info.DirectoryPath.ToString, "\") & s_NomF_Aide, HelpNavigator.TopicId, s_Topic)
        Catch ex As Exception
            MsgBox("Forme Paire" & vbCrLf & " Sub AFFICHER_HELP_PAGE()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        End Try
    End Sub
#End Region

#Region "Erreurs et validation"
    ''' <summary>
    ''' Save needs all error flags clear. Each print button checks only the shared salary and
    ''' discount flags plus the flags of its own program. For example, when only m_b_ERR_C_Mt_FGE is
    ''' set, Save and Print C are disabled, while Print A and Print B stay enabled.
    ''' </summary>
    Public Sub SET_SAVE_PRINT_SELON_ERR()
        Dim b_ERR_A As Boolean
        Try
            b_ERR_A = m_b_ERR_A_L1_Mt_Inval Or m_b_ERR_A_L2_Mt_Inval Or m_b_ERR_A_L3_Mt_Inval Or m_b_ERR_A_L4_Mt_Inval Or _
                      m_b_A_L1_Incomplet Or m_b_A_L2_Incomplet Or m_b_A_L3_Incomplet Or m_b_A_L4_Incomplet

            m_bSaveEnabled = Not (m_b_ERR_Salaire Or m_b_ERR_Rabais_Groupe Or b_ERR_A Or m_b_ERR_B_L1_Mt_Inval Or m_b_ERR_C_Mt_FGE)

            tbarBtnSave.Enabled = m_bSaveEnabled
            cmd_Print_A.Enabled = Not (m_b_ERR_Salaire Or m_b_ERR_Rabais_Groupe Or b_ERR_A)
            cmd_Print_B.Enabled = Not (m_b_ERR_Salaire Or m_b_ERR_Rabais_Groupe Or m_b_ERR_B_L1_Mt_Inval)
            cmd_Print_C.Enabled = Not (m_b_ERR_Salaire Or m_b_ERR_Rabais_Groupe Or m_b_ERR_C_Mt_FGE)
        Catch ex As Exception
            MsgBox("Forme Paire" & vbCrLf & "Sub  SET_SAVE_PRINT_SELON_ERR() " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when the quote may be saved or printed; otherwise shows the first fault found.
    ''' </summary>
    Public Function VALIDER_ABC_Save_Rap() As Boolean
        Dim sMsg_Err As String = ""
        Dim sMsg_400 As String = ""
        Dim s_Err As String = ""
        Dim dTot As Decimal

        Try
            Select Case g_s_Lang
                Case "F"
                    sMsg_Err = " PAIRE - Veuillez corriger les erreurs "
                    sMsg_400 = " PAIRE - La somme des indemnités doit être >= à 400 $ "
                    s_Titre_Mbox = "Velretro Assurance - Soumission"
                Case "A"
                    sMsg_Err = " PAIRE - Please, correct the errors "
                    sMsg_400 = " PAIRE - The sum of disability benefits must be >= $400 "
                    s_Titre_Mbox = "Velretro Assurance - Illustration"
            End Select

            ' The flags are recomputed first, so the check does not rely on an earlier call.
            SET_SAVE_PRINT_SELON_ERR()
            If Not m_bSaveEnabled Then
                MsgBox(sMsg_Err, MsgBoxStyle.Exclamation, s_Titre_Mbox)
                Return False
            End If

            ' Valider_Classe_et_Salaire returns True when it finds an error, and its text comes
            ' back in s_Err.
            If Valider_Classe_et_Salaire(s_Err) Then
                MsgBox(s_Err, MsgBoxStyle.Exclamation, s_Titre_Mbox)
                Return False
            End If

            With m_cProg_A
                dTot = .A_L1_MtInval + .A_L2_MtInval + .A_L3_MtInval + .A_L4_MtInval
            End With
            ' A total of 0 passes, meaning no disability benefit is chosen; 350 is refused; 400 or
            ' more passes.
            If dTot > 0 And dTot < 400 Then
                MsgBox(sMsg_400, MsgBoxStyle.Exclamation, s_Titre_Mbox)
                Return False
            End If

            ' Runs only after every check above has passed, just before the method reports
            ' success.
            SET_GAR_A_Disp_Selon_Carencee()
            Return True

        Catch ex As Exception
            MsgBox("Forme Paire" & vbCrLf & " Function VALIDER_ABC_Save_Rap()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
        ' Reached only after an exception, which counts as a failed validation.
        Return False
    End Function
#End Region

End Class
