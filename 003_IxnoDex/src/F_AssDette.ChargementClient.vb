' Loads a client into the debt insurance form and sets the form up once. INIT_CLIENT compares the
' arriving client with the one already loaded. For the same client, a change of sex, smoker status
' or age updates the form and triggers a recalculation. It then copies every client field,
' refreshes the client label, and either returns early or reloads the premium structures, the
' saved quote and the linked T10/T20 coverage. m_b_Posting and a disabled tab control cover that
' whole load and are reset in Finally. initializeAssurDette sizes the splitter from the screen
' width, fills the combos and grid, then sets m_b_Fin_Load so that Load does not run it again.
Option Compare Text
Option Explicit On
Option Strict Off

Imports System.Data.OleDb
Imports Infragistics.Win

Imports Infragistics.Win.Misc

Imports Infragistics.Shared
Imports Microsoft.VisualBasic
Partial Public Class F_AssDette
    Inherits System.Windows.Forms.Form

    Private Const c_Mt_FraisAdmin_An As Decimal = 75D                  'frais admin de 75$ par année
    Private Const c_Mt_FraisAdmin_Ms As Decimal = 6.75D                'frais admin de 6.75$ par mois pour formule paiement avec EPA
    Private Const c_Mt_MinParLigne As Decimal = 100D                  'Prime minimum par garantie

    ''' <summary>
    ''' reloadAd forces the full reload path even when the arriving client has the same number as
    ''' the current one.
    ''' </summary>
    Friend Sub INIT_CLIENT(ByVal Cli_arivant As c_Client, ByVal reloadAd As Boolean)
        Const sFx As String = "INIT_CLIENT()"
        Dim bChgDate As Boolean = True

        Try
            Dim s_msg As String = ""
            Select Case g_s_Lang
                Case "F"
                    s_msg = " ASSUR-DETTE - SVP Refaire la sélection de la structure de primes"
                    s_Titre_Mbox = "Velretro Assurance - Soumission"
                Case "A"
                    s_msg = " ASSURE-DEBT - Please re-select the premium structure"
                    s_Titre_Mbox = "Velretro Assurance - Illustration"
            End Select

            ' With nothing loaded yet (No_Client 0) and client 42 arriving, bNewCli is True and
            ' bChmt_DA is False, so the change check below is skipped and the full reload runs.
            Dim bNewCli As Boolean = (m_cClient_EC.No_Client <> Cli_arivant.No_Client)
            Dim bChmt_DA As Boolean = (m_cClient_EC.No_Client > 0)

            ' Disabling the tabs and pumping messages repaints the form as locked while it loads;
            ' Finally re-enables it on every exit, including the early Return and errors.
            tab_AssDette.Enabled = False
            Application.DoEvents()

            m_b_Posting = True

            ' Only when the same client is already loaded: each differing attribute is copied into
            ' the current client and flagged so the premiums are recalculated below.
            If bChmt_DA And Not bNewCli Then
                Dim bCancel As Boolean = False
                If m_cClient_EC.Sexe <> Cli_arivant.Sexe Then
                    bCancel = True
                    m_cClient_EC.Sexe = Cli_arivant.Sexe
                End If
                If m_cClient_EC.Fumeur <> Cli_arivant.Fumeur Then
                    bCancel = True
                    m_cClient_EC.Fumeur = Cli_arivant.Fumeur
                End If
                ' Age drives which advisor and medical options and which premium structures apply,
                ' so those are checked again and the structure list is reloaded; the user is told
                ' to choose again when a structure had already been picked.
                If m_cClient_EC.Age_DA <> Cli_arivant.Age_DA Then
                    bCancel = True
                    m_cClient_EC.Age_DA = Cli_arivant.Age_DA

                    Verif_Commercial_Disp()

                    Verif_Medecin_Disp()


                    LOAD_CBO_StructPrimes()
                    If m_cProg_A.AD_StructPrime <> "" Then
                        MsgBox(s_msg, MsgBoxStyle.Exclamation, s_Titre_Mbox)
                    End If

                    ' When premiums have already been computed, the structure code is read back
                    ' from the combo's active row into AD_StructPrime.
                    If m_cCALC.AD__Tot_Primes_An > 0 Then
                        cbo_StrPrime.PerformAction(Infragistics.Win.UltraWinGrid.UltraComboAction.SelectAll)

                        m_cProg_A.AD_StructPrime = cbo_StrPrime.ActiveRow.Cells("Code").Value.ToString
                    End If

                    SET_GAR_Disp()
                    bChgDate = True

                    If m_cProg_A.Cli_ClasseCd = "" Then
                        bChgDate = False
                    End If
                End If
                ' The form is shown and repainted before CALC_TOUT so the recalculation happens on
                ' a visible form.
                If bCancel Then
                    Me.Show()
                    Application.DoEvents()
                    CALC_TOUT()
                End If
            End If

            With m_cClient_EC

                ' The record is cleared and then fully overwritten, so no field of the previous
                ' client survives, even those copied above.
                .ClearClient()

                .No_Client = Cli_arivant.No_Client

                .Nom = Cli_arivant.Nom

                .Prenom = Cli_arivant.Prenom

                .DtNais = Cli_arivant.DtNais

                .Age_DA = Cli_arivant.Age_DA

                .Age_PPA = Cli_arivant.Age_PPA

                .Sexe = Cli_arivant.Sexe

                .Fumeur = Cli_arivant.Fumeur

                .Adresse = Cli_arivant.Adresse

                .Ville = Cli_arivant.Ville

                .Province = Cli_arivant.Province

                .CodePostal = Cli_arivant.CodePostal

                .Telephone = Cli_arivant.Telephone

                .Notes = Cli_arivant.Notes
            End With

            AFFICHER_Client_Label()

            ' Same client and no forced reload: only the label changes and the first tab is
            ' selected; Finally still runs after the Return.
            If Not bNewCli And Not reloadAd Then
                m_b_Posting = False

                Me.Show()
                Me.BringToFront()
                tab_AssDette.Tabs(0).Selected = True
                Return
            End If

            m_b_Posting = True

            LOAD_CBO_StructPrimes()

            ' Loaded before the branch on m_AEC_bSoumisExiste, which chooses between starting a
            ' fresh quote and displaying the saved one.
            GET_SOUMISSION_AssDette()
            ' The linked T10/T20 coverage for this client number is loaded into the checkboxes and
            ' capital text boxes passed here.
            CHARGER_T10T20_Connexe(C_T10T20Connexe.eConnexeParentType.AssurDette, m_cClient_EC.No_Client, chk_T10T20_Abregee, chk_T10T20_Complete, chk_T10, chk_T20, _
                                   chk_exo_primes, chk_DMA, txt_CapAssT10, txt_CapAssT20, txt_DMA_CapAss, txt_CapAss1, txt_CapAss2, txt_CapAss3)

            rtb_CalcPrimes.Clear()

            ' No saved quote: controls are reset, the available balance is computed and coverage
            ' availability is set. Saved quote: the waiting period combo is reloaded before the
            ' quote is displayed.
            Select Case m_AEC_bSoumisExiste
                Case False

                    CLEAR_CONTROLS_Init_NouvelleSoumis()

                    CALC_Solde_Disponible_Tot()

                    SET_GAR_Disp()

                Case True
                    RELOAD_CBO_Carence()

                    AFFICHER_SOUMISSION_Existante()

            End Select
            tab_Prod_AssDet.Tabs.Item("k_p_a_protection").Selected = True

            Me.Show()
            Me.BringToFront()
            ' Focus is attempted only when the control can take it; the returned flag is not used.
            If txt_Titulaire.CanFocus Then
                Dim b As Boolean = txt_Titulaire.Focus
            End If


        Catch ex As Exception
            ' Errors are written to the log and shown to the user; Finally still restores the
            ' cursor and the tabs.
            WriteErrLog(" Sub  INIT_CLIENT() ", ex.Message)
            MsgBox("Forme AssDette" & vbCrLf & " Sub  INIT_CLIENT() " & vbCrLf & " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        Finally
            m_b_Posting = False
            Me.Cursor = Cursors.Default
            tab_AssDette.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Builds the one-line client summary in the current language, for example " Client : First
    ''' Last,    âge = 35 ans,  Homme , Non-fumeur ". Under Option Compare Text the "H" and "Non"
    ''' tests ignore case. Any sex other than "H" shows as female, and any smoker value other than
    ''' "Non" shows as smoker. A language other than F or A leaves the words empty.
    ''' </summary>
    Public Sub AFFICHER_Client_Label()
        Dim S_A_M As String = ""
        Dim S_DA_PPA As String
        Dim S_Fumeur As String
        Dim S_Txt_Client As String = ""
        Dim S_ans1 As String
        Dim S_ans2 As String
        Dim S_an As String
        S_Fumeur = ""
        S_DA_PPA = ""
        S_ans1 = ""
        S_ans2 = ""
        S_an = ""

        Try
            Select Case g_s_Lang
                Case "F"
                    If m_cClient_EC.Sexe = "H" Then
                        S_A_M = " Homme "
                    Else            '"F"
                        S_A_M = " Femme "
                    End If
                    If m_cClient_EC.Fumeur = "Non" Then
                        S_Fumeur = ", Non-fumeur "
                    Else
                        S_Fumeur = ", Fumeur"
                    End If

                    S_DA_PPA = " Client : "
                    S_ans1 = "  âge = "
                    S_ans2 = " ans, "
                    S_an = " an, "
                Case "A"
                    If m_cClient_EC.Sexe = "H" Then
                        S_A_M = " Male "
                    Else            '"F"
                        S_A_M = " Female "
                    End If
                    If m_cClient_EC.Fumeur = "Non" Then
                        S_Fumeur = ", Non-smoker "
                    Else
                        S_Fumeur = ", Smoker"
                    End If

                    S_DA_PPA = " Client: "
                    S_ans1 = "  age = "
                    S_ans2 = " years, "
                    S_an = " year, "
            End Select

            If m_cClient_EC.Prenom.Length > 0 Then
                S_Txt_Client = m_cClient_EC.Prenom & " "
            End If
            S_Txt_Client &= m_cClient_EC.Nom & ",  "

            ' Ages above 1 take the plural: 35 gives "  âge = 35 ans, ", while 1 and 0 give "  âge
            ' = 1 an, " and "  âge = 0 an, ".
            If m_cClient_EC.Age_DA > 1 Then S_Txt_Client &= S_ans1 & CStr(m_cClient_EC.Age_DA) & S_ans2 Else S_Txt_Client &= S_ans1 & CStr(m_cClient_EC.Age_DA) & S_an
            S_Txt_Client &= S_A_M

            ' Smoker status is added only for clients aged 18 or over.
            If m_cClient_EC.Age_DA >= 18 Then S_Txt_Client &= S_Fumeur

            lbl_Client_InfoBase.Text = S_DA_PPA & S_Txt_Client

            '###############  GESTION DES MED CONSEIL PRODUIT ####################
            ' appel à la procédure de vérification de la disponibilité du commercial
            Verif_Commercial_Disp()

            ' =========== Médecin-Conseil =================
            ' appel à la procédure de vérification de la disponibilité du Médecin
            Verif_Medecin_Disp()
        Catch ex As Exception
            WriteErrLog(" Afficher_Client_Label()", ex.Message)
            MsgBox("Forme AssDette" & vbCrLf & " Afficher_Client_Label()" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' OK and Cancel both only collapse the class group box; neither applies or reverts a value
    ''' here.
    ''' </summary>
    Public Sub cmd_ClasseOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_ClasseOK.Click
        Expand_GBox_Classe.Expanded = False
    End Sub

    Public Sub cmd_ClasseCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_ClasseCancel.Click
        Expand_GBox_Classe.Expanded = False
    End Sub

    ''' <summary>
    ''' The form is initialized once. Load comes again when the window is made anew (shown again
    ''' after being hidden, or given its MDI parent); a second call would add the grid columns again,
    ''' and DataTable rejects duplicate column names.
    ''' </summary>
    Public Sub F_AssDette_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If m_b_Fin_Load Then Exit Sub
        initializeAssurDette()
    End Sub

    ''' <summary>
    ''' The first Try sizes the window and the second loads data. A failure in the first falls back
    ''' to a fixed splitter width and still lets the loading run.
    ''' </summary>
    Friend Sub initializeAssurDette()
        Const sFx As String = "initializeAssurDette()"
        Dim sEtape As String = "Resize Windows"
        Dim desktop_bounds As System.Drawing.Rectangle
        Dim desktop_dc As Integer
        Dim desktop_wid As Integer
        Dim desktop_hgt As Integer

        Dim desktop_win As Integer
        Dim desktop_pt As System.Drawing.Point
        Try
            sEtape = "desktop_win"
            ' A desktop device context is taken and then released in Finally. The width itself
            ' comes from Screen.GetBounds at point (1,1), the screen holding that point.
            desktop_win = GetDesktopWindow()
            sEtape = "desktop_dc"
            desktop_dc = GetDC(desktop_win)

            sEtape = "desktop_bounds"
            desktop_pt = New System.Drawing.Point(1, 1)
            desktop_bounds = Screen.GetBounds(desktop_pt)
            sEtape = "desktop_wid"
            desktop_wid = desktop_bounds.Width
            sEtape = "desktop_hgt"
            desktop_hgt = desktop_bounds.Height
            ' The left pane gets 56% of the screen width, so a 1920-pixel screen gives
            ' CInt(1075.2) = 1075.
            SplitCont_AssDette.SplitterDistance = CInt(desktop_wid * 0.56)

        Catch ex As Exception
            SplitCont_AssDette.SplitterDistance = 573
            MsgBox("Forme AssDette" & vbCrLf & " Sub initializeAssurDette()" & vbCrLf & " Etape = " & sEtape & vbCrLf & " - Message : " & ex.Message _
                                              & " - Source : " & ex.Source & vbCrLf & " - Stack Trace : " & ex.StackTrace, MsgBoxStyle.Exclamation)

        Finally
            ' The context is released only if GetDC returned a nonzero handle.
            If desktop_dc <> 0 Then
                ReleaseDC(desktop_win, desktop_dc)
            End If
        End Try

        Try
            ' m_b_Loading stays True through all the combo and grid setup and is cleared in
            ' Finally even if a step throws.
            m_b_Loading = True
            sEtape = "ClearClient()"
            m_cClient_EC.ClearClient()

            sEtape = "Get ConnectionString"
            OleDbCnn_CL_AssDette.ConnectionString = GET_ConnectString_MDB(0)

            sEtape = "LOAD_CBO"
            LOAD_CBO()

            LOAD_CBO_StructPrimes()

            LOAD_CBO_GAR_InvalPartiel()

            LOAD_CBO_GAR_Assurabil()

            LOAD_CBO_Prof_Hab()

            LOAD_A_CBO_RDP()

            INIT_ToolTips()

            ' Both columns are typed String; this is the table whose columns would be duplicated
            ' if initialization ran twice.
            With m_datPrimes
                .Columns.Add("Desc", GetType(String))
                .Columns.Add("Prime", GetType(String))
            End With

            rtb_CalcPrimes.Dock = DockStyle.Fill

            grd_Primes.Dock = DockStyle.Fill

            grd_Primes.BringToFront()

            INIT_Grd_Primes()

            ' The flag is set only after the grid is built. If an earlier step throws, it stays
            ' False and the next Load runs the whole initialization again.
            m_b_Fin_Load = True

            INIT_Langue()

            cmdHlp_AssVie.Enabled = True

            SousAssVie.Visible = False


            ' Joint debt coverage is on whenever it is allowed and cannot be changed by the user.
            chk_GarCreanceConjointe.Checked = True
            chk_GarCreanceConjointe.Enabled = False

        Catch ex As Exception
            MsgBox("Forme AssDette" & vbCrLf & " Sub initializeAssurDette()" & vbCrLf & " Etape = " & sEtape & vbCrLf & " - Message : " & ex.Message _
                        & " - Source : " & ex.Source & vbCrLf & " - Stack Trace : " & ex.StackTrace, MsgBoxStyle.Exclamation)
        Finally
            m_b_Loading = False
        End Try

    End Sub

End Class
