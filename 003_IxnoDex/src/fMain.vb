' Main MDI window of an insurance quoting tool. At load it reads the saved language, applies the
' matching culture and date format, fills the product combo and sets the screen text. Explorer bar
' clicks open the advisor and client child forms. The calculation button checks the advisor, the
' client and the product's age range, then shows that product's form. Child forms are reached
' through TelreNix, and hideForms keeps only the requested one visible. The flags m_Fin_Load and
' m_b_Loading stop the language handler from acting while the form is still loading, and changing
' the language calls INIT_Langue on every child form.
Option Compare Text
Option Explicit On

Imports System.ComponentModel
Imports System.Configuration
Imports System.Globalization
Imports System.Resources
Imports System.Threading

Imports System.IO
Imports System.Data
Imports Infragistics.Win
Imports System.Windows.Forms

Public Class fMain
  Private Const cMOD_NAME As String = "Forme  Main()"
  ''' <summary>
  ''' When True, opt_Langue_ValueChanged returns at once and ignores the language change.
  ''' </summary>
  Dim m_b_Posting As Boolean
  ''' <summary>
  ''' True only while fMain_Load runs. Setting opt_Langue.CheckedIndex there raises ValueChanged,
  ''' and this flag keeps the handler from saving settings or refreshing forms at that point.
  ''' </summary>
  Private m_b_Loading As Boolean
  ''' <summary>
  ''' Stays False until the product combo has been loaded. The language handler does nothing before
  ''' then, because INIT_Langue needs the combo's Desc_Fra and Desc_Ang columns to exist.
  ''' </summary>
  Private m_Fin_Load As Boolean = False
  ''' <summary>
  ''' Replaced by the client form's current client on each premium calculation. That object is then
  ''' passed to the chosen product form's INIT_CLIENT.
  ''' </summary>
  Public m_c_LeClient As New c_Client

  ''' <summary>
  ''' Product codes. They must match the Code column of the combo rows, since m_cd_ProdChoisi is
  ''' compared against them. The combo lists only the AssDette, VieTmp and MgTmp codes.
  ''' </summary>
  Private m_cd_Paire As String = "Cd_Paire"
  Private m_cd_Page As String = "Cd_Page"
  Private m_cd_AssDette As String = "Cd_AssDette"
  Private m_cd_T10T20 As String = "Cd_T10T20"
  Private m_cd_MgTmp As String = "Cd_MgTmp"
  Private m_cd_VieTmp As String = "Cd_VieTmp"
  ''' <summary>
  ''' Currently chosen product code. It starts as the Page code and is replaced whenever a non-empty
  ''' combo row is selected.
  ''' </summary>
  Private m_cd_ProdChoisi As String = "Cd_Page"

  ''' <summary>
  ''' Age ranges per product. VALIDER_ProduitChoisi checks the same bounds as literal numbers and
  ''' repeats them in its messages, so a change to a limit must be made there too.
  ''' </summary>
  Private Const m_cAgeMin_PAIRE As Short = 18
  Private Const m_cAgeMax_PAIRE As Short = 60
  Private Const m_cAgeMin_PAGE As Short = 0
  Private Const m_cAgeMax_PAGE As Short = 100
  Private Const m_cAgeMin_ASSDET As Short = 18
  Private Const m_cAgeMax_ASSDET As Short = 65

  ''' <summary>
  ''' Set False when the user settings could not be read at load. The language handler then leaves
  ''' sLangCd alone.
  ''' </summary>
  Private mGoodConfigFile As Boolean = True

  ''' <summary>
  ''' Writes the text into the first panel of the status bar.
  ''' </summary>
  Friend Sub SET_StatusBar(ByVal s_Text As String)
    sbar_Main.Panels(0).Text = s_Text
  End Sub

  ''' <summary>
  ''' The order matters. First language and culture are set, then the combo is filled, then
  ''' m_Fin_Load is raised, and then the screen text is applied. Finally restores the cursor and
  ''' clears m_b_Loading, even after an error.
  ''' </summary>
  Public Sub fMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    Dim PatchRapp As String = ""
    Dim Lang As String

    Try
      '---------------------------------------------------------------------------
      m_b_Loading = True
      ' DoEvents lets the wait cursor paint before the slower setup work starts.
      Me.Cursor = Cursors.WaitCursor
      Application.DoEvents()
      '---------------------------------------------------------------------------
      PatchRapp = TelreNix.GET_PATH_RAP()
      ' Returns "EN" or "FR". It returns an empty string if the settings could not be read, and
      ' that case falls to French below.
      Lang = VerifySettingFile()
      '---------------------------------------------------------------------------
      'FRANCAIS PAR DEFAUT
      Select Case Lang
        ' "A" is accepted as well as "EN". Any other value, including an empty one, gives French.
        Case "A", "EN"
          TelreNix.g_s_Lang = "A"
          ' This raises opt_Langue.ValueChanged. The handler returns early because m_Fin_Load is
          ' still False.
          opt_Langue.CheckedIndex = 1 'Put English as the default value 
          sbar_Main.Panels(1).DateTimeFormat = "MM-dd-yyyy" 'en-US
          sbar_Main.Panels(1).ToolTipText = "mm-dd-yyyy"
          TelreNix.g_TitreMsgBox = "Velretro Assurance - Illustration"
          ' Passing False for useUserOverride ignores the user's regional overrides, so dates and
          ' numbers follow the plain en-US rules.
          Threading.Thread.CurrentThread.CurrentCulture = New CultureInfo("en-US", False)
        Case Else
          TelreNix.g_s_Lang = "F"
          opt_Langue.CheckedIndex = 0
          sbar_Main.Panels(1).DateTimeFormat = "dd-MM-yyyy"
          sbar_Main.Panels(1).ToolTipText = "jj-mm-aaaa"
          TelreNix.g_TitreMsgBox = "Velretro Assurance - Soumission"
          Threading.Thread.CurrentThread.CurrentCulture = New CultureInfo("fr-CA", False)
      End Select
      '---------------------------------------------------------------
      LOAD_CBO_U_Produits()

      ' Set only after the combo exists, so the language handler may now refresh the combo
      ' columns.
      m_Fin_Load = True

      INIT_Langue()
      Application.DoEvents()
      ' Calculation and client deletion stay disabled until the client item is clicked in the
      ' explorer bar.
      UltraDockManager1.NavigatorSettings.Enabled = False
      btn_CalcPrime.Enabled = False
      cmd_Client_Delete.Enabled = False

      TelreNix.g_UserName = Environment.UserName

      ' Makes debt insurance the product first selected in the combo.
      cbo_U_Produit.Value = m_cd_AssDette


    Catch Ex As Exception
      MsgBox("Forme  Main()" & vbCrLf & " Sub  fMain_Load()" & vbCrLf & " Etape =  sEtape " & vbCrLf & Ex.Message, MsgBoxStyle.Exclamation)
    Finally
      Me.Cursor = Cursors.Default
      m_b_Loading = False
    End Try
  End Sub

  ''' <summary>
  ''' Normalizes the saved language code. Any value containing EN after upper-casing becomes "EN"
  ''' and everything else becomes "FR", and the result is written back. For example "en-us" gives
  ''' "EN" and "" gives "FR". The value is only saved later, by the language handler.
  ''' </summary>
  Private Function VerifySettingFile() As String
    Dim Lang As String = ""
    Try
      Lang = My.MySettings.Default.sLangCd.ToUpper
      If InStr(Lang, "EN") > 0 Then
        Lang = "EN"
        My.MySettings.Default.sLangCd = "EN"
      Else
        Lang = "FR"
        My.MySettings.Default.sLangCd = "FR"
      End If
      mGoodConfigFile = True
    Catch ex As Exception
      ' Later language changes read this flag, so a failed read also means the language is not
      ' written back to the settings.
      mGoodConfigFile = False
      Try
        ' A corrupt user settings file surfaces as a ConfigurationException wrapped in
        ' InnerException (raised directly, with no InnerException, under Mono), and that exception
        ' carries the file name. Deleting the file and calling Reload brings back the default
        ' settings. If it is of another type, this step throws, and the failure is only logged.
        Dim eConfigEx As ConfigurationException = CType(If(ex.InnerException, ex), ConfigurationException)
        Dim fileName As String = eConfigEx.Filename
        File.Delete(fileName)
        My.MySettings.Default.Reload()
        ' The local Lang keeps its empty value, so the caller falls back to French.
        TelreNix.WriteErrLog("Forme  Main() :  Function VerifySettingFile() ", " Bad config file has been deleted! ")
      Catch fEx As Exception
        TelreNix.WriteErrLog("Forme  Main() :  Function VerifySettingFile() ", fEx.Message)
      End Try
    End Try
    Return Lang
  End Function

  ''' <summary>
  ''' Temporary products go straight to the multi form. For any other product it validates the
  ''' advisor, then the client, then the ages, then the product limits, and only then shows the
  ''' product form. A failed check shows a message and returns early.
  ''' </summary>
  Public Sub btn_CalcPrime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_CalcPrime.Click
    ' Static counters last across clicks. Each product form is created on its first click and
    ' reused afterwards.
    Static iPageCnt As Integer = 0
    Static iPaireCnt As Integer = 0
    Static iAssDetteCnt As Integer = 0
    Static iT10T20Cnt As Integer = 0

    'Variables Initialisation
    Dim Age_DA As Integer = 0
    Dim Age_PPA As Integer = 0
    Dim EtapeNo As String = ""
    '---------------------------------------------------------

    Dim k_i_rep As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
    Dim k_IeBar As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs

    Dim k_i_client As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
    Dim k_iClientBar As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs

    Try
      '---------------------------------------------------------------------------
      If CBool(m_cd_ProdChoisi = m_cd_MgTmp Or m_cd_ProdChoisi = m_cd_VieTmp) Then  '-- Assurance Temporaire
        showMultiForm()
        Exit Sub

      End If
      '---------------------------------------------------------------------------

      '----------------------------------------------------------------------
      Me.Cursor = Cursors.WaitCursor
      '----------------------------------------------------------------------
      Dim sMsgBoxLangClient As String = ""
      Dim sMsgBoxLangRep As String = ""

      ' EtapeNo records the current step so the error message can name where the failure happened.
      EtapeNo = "Case Langue"
      Select Case TelreNix.g_s_Lang
        Case "F"
          sMsgBoxLangClient = " L'information client est invalide "
          sMsgBoxLangRep = " L'information représentant est invalide "
        Case "A"
          sMsgBoxLangClient = " Client information is invalid "
          sMsgBoxLangRep = " Advisors information is invalid "
      End Select

      ' An invalid advisor fakes an explorer click with key k_i_rep_invalid. That opens the
      ' advisor form and clicks its modify button so the user can correct it.
      With TelreNix.frmRep
        EtapeNo = "Valider représentant"
        If .ValiderRepresentant = False Then
          MsgBox(sMsgBoxLangRep, MsgBoxStyle.Exclamation, TelreNix.g_TitreMsgBox)
          k_i_rep = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem("k_i_rep_invalid")
          k_IeBar = New Infragistics.Win.UltraWinExplorerBar.ItemEventArgs(k_i_rep)
          U_ExplorerBar_ItemClick(sender, k_IeBar)
          Exit Sub
        End If
      End With

      ' An invalid client fakes a click on k_i_client, which brings the client form forward.
      With TelreNix.frmCli
        EtapeNo = "With frmCli"
        If .ValiderClient = False Then
          MsgBox(sMsgBoxLangClient, MsgBoxStyle.Exclamation, TelreNix.g_TitreMsgBox)
          k_i_client = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem("k_i_client")
          k_iClientBar = New Infragistics.Win.UltraWinExplorerBar.ItemEventArgs(k_i_client)
          U_ExplorerBar_ItemClick(sender, k_iClientBar)
          Exit Sub
        End If
        m_c_LeClient = .GET_ClientActuel
        Age_DA = m_c_LeClient.Age_DA
        Age_PPA = m_c_LeClient.Age_PPA
      End With

      ' Rejects a negative age or a birth date after today, using the client message.
      Dim bValiderOK As Boolean = True
      If Age_DA < 0 Or Age_DA < 0 Then
        bValiderOK = False
      End If
      If m_c_LeClient.DtNais > Date.Today Then
        bValiderOK = False
      End If
      If bValiderOK = False Then
        MsgBox(sMsgBoxLangClient, MsgBoxStyle.Exclamation, TelreNix.g_TitreMsgBox)
        Exit Sub
      End If

      EtapeNo = "Valider Produit"
      '---------------------------------------------------------------------------
      If VALIDER_ProduitChoisi(Age_DA, Age_PPA) = False Then Exit Sub
      '---------------------------------------------------------------------------
      EtapeNo = "Langue Focus"
      ' Moves focus off the current input and lets pending events run before the product form is
      ' shown.
      opt_Langue.Focus()
      Application.DoEvents()

      Select Case m_cd_ProdChoisi

        Case m_cd_Paire
          EtapeNo = "Select Case ProdChoisi - PAIRE"
          iPaireCnt += 1
          ' Only the first Paire click creates F_Paire. Later clicks reuse the same form and just
          ' give it the new client.
          If iPaireCnt = 1 Then
            frmPaire = New F_Paire
          End If
          EtapeNo = "frmPaire.Show"
          frmPaire.MdiParent = Me
          frmPaire.Show()
          frmPaire.BringToFront()

          hideForms(ShowForms.Paire)

          EtapeNo = "Call frmPaire.InitClient"

          frmPaire.INIT_CLIENT(m_c_LeClient)

        Case m_cd_Page
          EtapeNo = "Select Case ProdChoisi - PAGE"
          iPageCnt += 1
          If iPageCnt = 1 Then
            ' LOAD_DataTables runs once, before the first F_PAGE is created.
            LOAD_DataTables()
          End If

          If iPageCnt = 1 Then
            frmPage = New F_PAGE
          End If


          EtapeNo = "frmPage.Show"

          frmPage.MdiParent = Me
          frmPage.Show()

          frmPage.BringToFront()

          hideForms(ShowForms.Page)

          EtapeNo = "Call frmPage.InitClient"

          frmPage.INIT_CLIENT(m_c_LeClient)

        Case m_cd_AssDette
          EtapeNo = "Select Case ProdChoisi - ASSUR-DETTE"
          iAssDetteCnt += 1
          If iAssDetteCnt = 1 Then
            frmAssDette = New F_AssDette
          End If


          EtapeNo = "frmAssDette.Show"

          frmAssDette.MdiParent = Me

          frmAssDette.Show()
          frmAssDette.BringToFront()

          hideForms(ShowForms.AssurDette)

          EtapeNo = "Call frmAssDette.InitClient"

          ' When mReloadAssureDebt equals the current client number, the form is initialized with
          ' True. It is reset to -1 right after, so only this one calculation sees it.
          If Me.mReloadAssureDebt = m_c_LeClient.No_Client Then
            frmAssDette.INIT_CLIENT(m_c_LeClient, True)
          Else
            frmAssDette.INIT_CLIENT(m_c_LeClient, False)
          End If
          Me.mReloadAssureDebt = -1

        Case m_cd_T10T20
          EtapeNo = "Select Case ProdChoisi - T10T20"
          iT10T20Cnt += 1
          If iT10T20Cnt = 1 Then
            frmT10T20 = New F_T10T20
          End If
          EtapeNo = "Call frmT10T20.InitClient"

          ' Unlike the other products, this form gets its client before it is attached and shown.
          frmT10T20.INIT_CLIENT(m_c_LeClient)

          frmT10T20.MdiParent = Me
          frmT10T20.Show()
          frmT10T20.BringToFront()

          hideForms(ShowForms.T10T20)


      End Select
      Application.DoEvents()
      EtapeNo = "U_ExplorerBar.Groups"
      With U_ExplorerBar.Groups
        ' Marks the client item active in the explorer bar once a product form is shown.
        .Item("k_grp_client").Items("k_i_client").Active = True
      End With
    Catch Ex As Exception
      MsgBox("Forme  Main()" & vbCrLf & " Sub  btn_CalcPrime_Click()" & vbCrLf & " Etape = " & EtapeNo & vbCrLf & " - Message : " & Ex.Message & " - Source : " & Ex.Source & vbCrLf & " - Stack Trace : " & Ex.StackTrace, MsgBoxStyle.Exclamation)
    Finally
      Me.Cursor = Cursors.Default
    End Try
  End Sub

  ''' <summary>
  ''' Shows the version in the status bar and drops the minor number when it is zero. For example,
  ''' 3.0 gives " Version 3 -- " plus the folder, and 3.2 gives " Version 3.2 -- " plus the folder.
  ''' The folder is passed through TelreNix.AddBackslash.
  ''' </summary>
  Public Sub sbar_Main_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles sbar_Main.DoubleClick
    Dim MyAppInfo As Microsoft.VisualBasic.ApplicationServices.AssemblyInfo = My.Application.Info
    Dim sHelpString As String
    If MyAppInfo.Version.Minor > 0 Then
      sHelpString = " Version " + _
                 MyAppInfo.Version.Major.ToString + _
                 "." + _
                 MyAppInfo.Version.Minor.ToString + _
                 " -- " + _
                 TelreNix.AddBackslash(MyAppInfo.DirectoryPath, "\")
    Else
      sHelpString = " Version " + _
      MyAppInfo.Version.Major.ToString + _
      " -- " + _
      TelreNix.AddBackslash(MyAppInfo.DirectoryPath, "\")

    End If
    sbar_Main.Panels(0).Text = sHelpString
    MyAppInfo = Nothing
  End Sub

  ''' <summary>
  ''' Lets other forms switch the premium calculation button on or off.
  ''' </summary>
  Friend Sub ENABLE_Calculs(ByVal bEnable As Boolean)

    btn_CalcPrime.Enabled = bEnable
  End Sub

  ''' <summary>
  ''' Puts the window in delete mode. This locks navigation, shows the client form in its delete
  ''' state and hides the advisor, Paire and Page forms.
  ''' </summary>
  Public Sub cmd_Client_Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_Client_Delete.Click
    Try
      '---------------------------------------------------------------------------------------------
      Me.Cursor = Cursors.WaitCursor
      '---------------------------------------------------------------------------------------------
      CLIENT_DELETE_EnCours(True)

      With TelreNix.frmCli
        .Show()
        .BringToFront()

        .INIT_CLIENT_DELETE()
        ' An error while hiding these forms is ignored, so delete mode still opens.
        Try
          TelreNix.frmRep.Hide()
          TelreNix.frmPaire.Hide()
          TelreNix.frmPage.Hide()
        Catch ex As Exception
        End Try

      End With
    Catch Ex As Exception
      MsgBox("Forme  Main()" & vbCrLf & " Sub cmd_Client_Delete_Click()" & vbCrLf & " Etape =  sEtape " & vbCrLf & Ex.Message, MsgBoxStyle.Exclamation)

    Finally
      '---------------------------------------------------------------------------------------------
      Me.Cursor = Cursors.Default
      '---------------------------------------------------------------------------------------------
    End Try

  End Sub

  ''' <summary>
  ''' Applies the language picked in opt_Langue. It sets the global language, the message box title,
  ''' the culture and the date format, saves the setting, then refreshes every form's text.
  ''' </summary>
  Public Sub opt_Langue_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles opt_Langue.ValueChanged
    Dim FlagClientLDisplayed As String = ""

    Try
      '---------------------------------------------------------------------------
      If m_Fin_Load = False Then Exit Sub
      If m_b_Loading = True Then Exit Sub
      If m_b_Posting Then Exit Sub
      '---------------------------------------------------------------------------
      Me.Cursor = Cursors.WaitCursor
      '---------------------------------------------------------------------------

      Select Case Trim(opt_Langue.CheckedItem.DataValue.ToString())
        Case "FRA"
          TelreNix.g_s_Lang = "F"
          TelreNix.g_TitreMsgBox = "Velretro Assurance - Soumission"
          Threading.Thread.CurrentThread.CurrentCulture = New CultureInfo("fr-CA", False)
          'VersionOnMySetting: Add a line to save/manage which language to select as default
          If mGoodConfigFile Then
            My.MySettings.Default.sLangCd = "FR"
          End If

          sbar_Main.Panels(1).DateTimeFormat = "dd-MM-yyyy"
          sbar_Main.Panels(1).ToolTipText = "jj-mm-aaaa"
        Case "ENG"
          TelreNix.g_s_Lang = "A"
          TelreNix.g_TitreMsgBox = "Velretro Assurance - Illustration"
          Threading.Thread.CurrentThread.CurrentCulture = New CultureInfo("en-US", False)
          'VersionOnMySetting: Add a line to save/manage which language to select as default
          If mGoodConfigFile Then
            My.MySettings.Default.sLangCd = "EN"
          End If

          sbar_Main.Panels(1).DateTimeFormat = "MM-dd-yyyy"
          sbar_Main.Panels(1).ToolTipText = "mm-dd-yyyy"
      End Select
      ' Saving makes the chosen language the one VerifySettingFile reads at the next start.
      My.MySettings.Default.Save()
      '
      Try
        ' These three calls share one Try, so a failure in the main form's refresh skips the
        ' client and advisor forms. Each later form has its own Try, so one failing form doesn't
        ' stop the rest.
        INIT_Langue()
        frmCli.INIT_Langue()
        TelreNix.frmRep.INIT_Langue()

      Catch ex1 As Exception
      End Try

      Try
        TelreNix.frmPaire.INIT_Langue()
      Catch ex12 As Exception
      End Try

      Try

        frmPage.INIT_Langue()
      Catch ex12 As Exception
      End Try

      Try
        TelreNix.frmAssDette.INIT_Langue()
      Catch ex12 As Exception
      End Try

      Try
        TelreNix.frmT10T20.INIT_Langue()
      Catch ex12 As Exception
      End Try

      Try
        TelreNix.frmMulti.InitializeLanguage()

      Catch exMulti As Exception
      End Try

    Catch Ex As Exception
      MsgBox("Forme  Main()" & vbCrLf & " Sub  opt_Langue_ValueChanged()" & vbCrLf & " Etape =  sEtape " & vbCrLf & Ex.Message, MsgBoxStyle.Exclamation)
    Finally
      '---------------------------------------------------------------------------
      m_b_Loading = False
      m_Fin_Load = True
      Me.Cursor = Cursors.Default
      '---------------------------------------------------------------------------
    End Try
  End Sub

  ''' <summary>
  ''' Sets the text of the main window according to TelreNix.g_s_Lang. Only "F" and "A" are handled;
  ''' any other value leaves the text unchanged.
  ''' </summary>
  Friend Sub INIT_Langue()
    ' Cette procedure met toutes les proprietes .Text et .ToolTipText au dictionnaire de langue app.

    Try
      ' Layout is suspended during the text changes and resumed in Finally, so it resumes even
      ' after an error.
      SuspendLayout()
      Select Case TelreNix.g_s_Lang

        Case "F"

          Me.Text = "Velretro Assurance - Soumission"
          UltraDockManager1.DockAreas(0).Panes(0).Text = "Explorateur"

          With U_ExplorerBar
            .Groups("k_grp_rep").Items("k_i_rep").Text = "Représentants"
            .Groups("k_grp_rep").Items("k_i_rep").ToolTipText = "Créer, choisir ou modifier un représentant"

            .Groups("k_grp_client").Items("k_i_client").Text = "Clients"
            .Groups("k_grp_client").Items("k_i_client").ToolTipText = "Créer, choisir ou modifier un client"

            .Groups("k_grp_produit").Text = "Produits"
            .Groups("k_grp_divers").Text = "Divers"
          End With

          lblChoisirProd.Text = "Choisir un produit"

          With cbo_U_Produit
            ' DisplayMember and the Hidden flags switch the combo between the French and English
            ' description columns. The Code column stays hidden.
            .DisplayMember = "Desc_Fra"
            .DisplayLayout.Bands(0).Columns("Desc_Ang").Hidden = True
            .DisplayLayout.Bands(0).Columns("Desc_Fra").Hidden = False
          End With

          btn_CalcPrime.Text = "Calcul des primes"
          cmd_Client_Delete.Text = "Détruire clients ..."
          btn_Multi.Text = "Soumission multiple" & vbCrLf & vbCrLf & "Assurances temporaires"

        Case "A"


          Me.Text = "Velretro Assurance - Illustration"
          UltraDockManager1.DockAreas(0).Panes(0).Text = "Explorer"

          With U_ExplorerBar
            .Groups("k_grp_rep").Items("k_i_rep").Text = "Advisors"
            .Groups("k_grp_rep").Items("k_i_rep").ToolTipText = "Create, choose or modify an advisor"

            .Groups("k_grp_client").Items("k_i_client").Text = "Clients"
            .Groups("k_grp_client").Items("k_i_client").ToolTipText = "Create, choose or modify a client"

            .Groups("k_grp_produit").Text = "Products"
            .Groups("k_grp_divers").Text = "Miscellaneous"
          End With

          lblChoisirProd.Text = "Select a product"

          With cbo_U_Produit
            .DisplayMember = "Desc_Ang"
            .DisplayLayout.Bands(0).Columns("Desc_Ang").Hidden = False
            .DisplayLayout.Bands(0).Columns("Desc_Fra").Hidden = True
          End With

          btn_CalcPrime.Text = "Premium calculations"
          cmd_Client_Delete.Text = "Delete clients ..."
          btn_Multi.Text = "Multiple quotes" & vbCrLf & vbCrLf & "Temporary insurances"
      End Select
    Catch Ex As Exception
      MsgBox("Forme  Main()" & vbCrLf & "Sub INIT_Langue()" & vbCrLf & " Etape =  sEtape " & vbCrLf & Ex.Message, MsgBoxStyle.Exclamation, TelreNix.g_TitreMsgBox)
    Finally
      ResumeLayout()
    End Try
  End Sub

  ''' <summary>
  ''' True disables the calculation, multi and delete buttons and the advisor and client items.
  ''' False turns the delete, multi and explorer items back on and activates the client item. False
  ''' does not touch btn_CalcPrime.
  ''' </summary>
  Friend Sub CLIENT_DELETE_EnCours(ByVal EnCours As Boolean)
    Dim bTRUE As Boolean = True
    Try
      If EnCours = False Then
        cmd_Client_Delete.Enabled = True
        btn_Multi.Enabled = True

        With U_ExplorerBar
          .Groups("k_grp_rep").Items("k_i_rep").Settings.Enabled = DefaultableBoolean.True
          .Groups("k_grp_client").Items("k_i_client").Settings.Enabled = DefaultableBoolean.True
          .Groups("k_grp_client").Items("k_i_client").Active = True

        End With


      ElseIf EnCours = bTRUE Then

        btn_CalcPrime.Enabled = False
        btn_Multi.Enabled = False
        cmd_Client_Delete.Enabled = False

        With U_ExplorerBar
          .Groups("k_grp_rep").Items("k_i_rep").Settings.Enabled = DefaultableBoolean.False
          .Groups("k_grp_client").Items("k_i_client").Settings.Enabled = DefaultableBoolean.False
        End With
      End If

    Catch Ex As Exception
      MsgBox("Forme  Main()" & vbCrLf & " Sub  CLIENT_DELETE_EnCours()" & vbCrLf & Ex.Message, MsgBoxStyle.Exclamation)
    End Try
  End Sub

  ''' <summary>
  ''' Builds a three-column table (Desc_Fra, Code, Desc_Ang) and binds it to the combo, with Code as
  ''' the value. It holds three rows, in this order: debt insurance, temporary life and temporary
  ''' CI.
  ''' </summary>
  Public Sub LOAD_CBO_U_Produits()
    Dim Links As String = "PAIRE / PAIE"
    Dim Linkp As String = "P.A.G.E"
    Dim Linkf As String = "ASSUR-DETTE"

    Dim Lnk2f As String = "T10-T20"
    Dim Linkt As String = "MG temporaire"
    Dim LinksV As String = "VIE temporaire"
    Dim LinkfD As String = "PAIRE / PAIE"
    Dim LinkpD As String = "P.A.G.E."
    Dim LinkeD As String = "ASSURE-DEBT"
    Dim LinkSD As String = "T10-T20"
    Dim LinkTD As String = "TERM CI"
    Dim LinkVD As String = "TERM LIFE"

    Try

      Dim DataTable As New System.Data.DataTable
      With DataTable
        .Columns.Add("Desc_Fra", GetType(String))
        .Columns.Add("Code", GetType(String))
        .Columns.Add("Desc_Ang", GetType(String))
        .Rows.Add(Linkf, m_cd_AssDette, LinkeD)
        .Rows.Add(LinksV, m_cd_VieTmp, LinkVD)
        .Rows.Add(Linkt, m_cd_MgTmp, LinkTD)
      End With


      With cbo_U_Produit
        .DataSource = DataTable
        .ValueMember = "Code"
        ' Both description columns are as wide as the combo, so whichever one INIT_Langue leaves
        ' visible fills the dropdown.
        .DisplayLayout.Bands(0).Columns("Desc_Fra").Width = CInt(.Width)
        .DisplayLayout.Bands(0).Columns("Desc_Ang").Width = CInt(.Width)

        ' Headers and the Code column are hidden, so the dropdown shows one description per row.
        .DisplayLayout.Bands(0).ColHeadersVisible = False
        .DisplayLayout.Bands(0).Columns("Code").Hidden = True

      End With
    Catch Ex As Exception
      MsgBox("Forme  Main()" & vbCrLf & " Sub LOAD_CBO_U_Produits()" & vbCrLf & " Etape =   " & vbCrLf & Ex.Message, MsgBoxStyle.Exclamation, TelreNix.g_TitreMsgBox)
    End Try
  End Sub

  ''' <summary>
  ''' Records the code of the selected row. The two temporary products open the multi-quote form at
  ''' once. Other products wait for the calculation button.
  ''' </summary>
  Public Sub cbo_U_Produit_RowSelected(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) Handles cbo_U_Produit.RowSelected
    Try
      '---------------------------------------------------------------------------------------------

      With cbo_U_Produit
        '---------------------------------------------------------------------------

        If Not .ActiveRow.IsEmptyRow Then
          m_cd_ProdChoisi = .ActiveRow.Cells("Code").Value.ToString()
        End If
        '---------------------------------------------------------------------------

        Select Case m_cd_ProdChoisi 'VB1.2.0: Select ne pouvait être sur Null object
          Case m_cd_VieTmp 'VieTmp
            showMultiForm()
          Case m_cd_MgTmp 'MgTmp  
            showMultiForm()

          Case Else
        End Select

      End With
      '---------------------------------------------------------------------------------------------
    Catch Ex As Exception
      MsgBox("Forme  Main()" & vbCrLf & " Sub cbo_U_Produit_RowSelected()" & vbCrLf & " Etape =  sEtape " & vbCrLf & Ex.Message, MsgBoxStyle.Exclamation)
    End Try
  End Sub

  ''' <summary>
  ''' Returns True for the Page and T10T20 codes without an age check. Paire needs an age from 18 to
  ''' 60 and debt insurance 18 to 65, bounds included; any other code gives False. For example, at
  ''' age 62 debt insurance passes and Paire fails with a message.
  ''' </summary>
  Public Function VALIDER_ProduitChoisi(ByVal iAge_DA As Integer, ByVal iAge_PPA As Integer) As Boolean
    Dim ValiderProdChoisi As Boolean = False
    Dim sM_paire As String = ""
    Dim sM_AssDette As String = ""
    Dim sM As String = ""
    Try
      '------------------------------------------------
      Select Case TelreNix.g_s_Lang
        Case "F"
          sM_paire = "PAIRE - L'âge requis est de 18 à 60 ans "
          sM_AssDette = "ASSUR-DETTE - L'âge requis est de 18 à 65 ans "
        Case "A"
          sM_paire = "PAIRE - Age required from 18 to 60 years "
          sM_AssDette = "ASSURE-DEBT - Age required from 18 to 65 years "
      End Select
      '------------------------------------------------

      Select Case m_cd_ProdChoisi

        Case m_cd_Page
          ValiderProdChoisi = True

        Case m_cd_T10T20
          ValiderProdChoisi = True

        Case m_cd_Paire

          ' Exit Function still runs Finally, which assigns the False result as the return value.
          If iAge_DA < 18 Or iAge_DA > 60 Then
            MsgBox(sM_paire, MsgBoxStyle.Exclamation, TelreNix.g_TitreMsgBox)
            ValiderProdChoisi = False
            Exit Function
          End If

          ValiderProdChoisi = True

        Case m_cd_AssDette

          If iAge_DA < 18 Or iAge_DA > 65 Then
            MsgBox(sM_AssDette, MsgBoxStyle.Exclamation, TelreNix.g_TitreMsgBox)
            ValiderProdChoisi = False
          Else
            ValiderProdChoisi = True
          End If

      End Select
    Catch Ex As Exception
      MsgBox("Forme  Main()" & vbCrLf & " Sub  VALIDER_ProduitChoisi()" & vbCrLf & " Etape =  sEtape " & vbCrLf & Ex.Message, MsgBoxStyle.Exclamation, TelreNix.g_TitreMsgBox)
    Finally
      ' Assigning the result in Finally returns False on both an error and an early exit.
      VALIDER_ProduitChoisi = ValiderProdChoisi
    End Try
  End Function

  ''' <summary>
  ''' The splash shows before InitializeComponent. loadForms then creates the multi-quote forms. The
  ''' Idle handler closes the splash once the message queue first empties after startup.
  ''' </summary>
  Sub New()
    MyBase.New()
    '---------------------------------------------------------------------------
    'Splash Screen
    LS_Splash.Show()
    Application.DoEvents()
    '---------------------------------------------------------------------------
    'This call is required by the Windows Form Designer.
    InitializeComponent()
    '---------------------------------------------------------------------------
    loadForms()
    Application.DoEvents()
    '---------------------------------------------------------------------------
    'Add any initialization after the InitializeComponent() call
    AddHandler Application.Idle, AddressOf On_FinLoad
  End Sub

  ''' <summary>
  ''' Removes itself right after closing the splash, so later idle events don't try to close it
  ''' again.
  ''' </summary>
  Protected Overridable Sub On_FinLoad(ByVal sender As Object, ByVal args As EventArgs)
    LS_Splash.Close()    'ferme le splash screen'
    RemoveHandler Application.Idle, AddressOf On_FinLoad
  End Sub

  Public Sub U_ExplorerBar_GroupCollapsed(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.GroupEventArgs) Handles U_ExplorerBar.GroupCollapsed

  End Sub

  Public Sub U_ExplorerBar_GroupCollapsing(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.CancelableGroupEventArgs) Handles U_ExplorerBar.GroupCollapsing

  End Sub
  ''' <summary>
  ''' Client number whose debt-insurance form should be initialized with True on the next
  ''' calculation. -1 means none.
  ''' </summary>
  Friend mReloadAssureDebt As Integer = -1
  ''' <summary>
  ''' Handles both real explorer clicks and the fake ones from btn_CalcPrime_Click. It shows the
  ''' parameters dialog, the advisor form or the client form, and hides the other child forms.
  ''' </summary>
  Public Sub U_ExplorerBar_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles U_ExplorerBar.ItemClick
    ' Static counters make sure each child form's MdiParent is set and its initialization runs
    ' only once.
    Static iClientCnt As Integer = 0
    Static iRepCnt As Integer = 0
    Try
      '------------------------------------------------------------------------
      If e.Item.SettingsResolved.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Hidden Then
        Exit Sub
      End If

      Me.Cursor = Cursors.WaitCursor

      '---------------------------------------------------------------------------
      Select Case e.Item.Key.ToLower()
        Case "k_i_parametres"
          Try
            ' After the parameters dialog closes, if it reports changes, it pushes the T10T20
            ' summary choice and three capital amounts into each product form that exists. It also
            ' clears the complete-report checkboxes and resets the capital fields before the new
            ' values are set.
            Dim frmParam As F_Parametres = New F_Parametres
            frmParam.ShowDialog()
            If frmParam.isNeedToBeSaved Then
              If TelreNix.frmAssDette IsNot Nothing Then
                TelreNix.frmAssDette.chk_T10T20_Abregee.Checked = frmParam.isSommaireT10T20Checked
                TelreNix.frmAssDette.chk_T10T20_Complete.Checked = False
                TelreNix.frmAssDette.txt_CapAss1.Reset()
                TelreNix.frmAssDette.txt_CapAss2.Reset()
                TelreNix.frmAssDette.txt_CapAss3.Reset()
                ' The focus moves to the summary checkbox only when the print tab is active and
                ' the life sub-section is expanded.
                If TelreNix.frmAssDette.tab_Prod_AssDet.Tabs("k_p_a_impression").Active And TelreNix.frmAssDette.SousAssVie.Expanded Then
                  TelreNix.frmAssDette.chk_T10T20_Abregee.Focus()
                End If
                TelreNix.frmAssDette.txt_CapAss1.Value = frmParam.dCapAss1T10T20
                TelreNix.frmAssDette.txt_CapAss2.Value = frmParam.dCapAss2T10T20
                TelreNix.frmAssDette.txt_CapAss3.Value = frmParam.dCapAss3T10T20
              End If
              If TelreNix.frmPaire IsNot Nothing Then
                TelreNix.frmPaire.chk_T10T20_Abregee_PairA.Checked = frmParam.isSommaireT10T20Checked
                TelreNix.frmPaire.chk_T10T20_Complete_PairA.Checked = False
                TelreNix.frmPaire.chk_T10T20_Abregee_PairC.Checked = frmParam.isSommaireT10T20Checked
                TelreNix.frmPaire.chk_T10T20_Complete_PairC.Checked = False
                TelreNix.frmPaire.txt_CapAss1_PairA.Reset()
                TelreNix.frmPaire.txt_CapAss2_PairA.Reset()
                TelreNix.frmPaire.txt_CapAss3_PairA.Reset()
                TelreNix.frmPaire.txt_CapAss1_PairC.Reset()
                TelreNix.frmPaire.txt_CapAss2_PairC.Reset()
                TelreNix.frmPaire.txt_CapAss3_PairC.Reset()
                If TelreNix.frmPaire.tab_A_Paire.Tabs("k_p_a_impression").Active And TelreNix.frmPaire.SousAssVie_PairA.Expanded Then
                  TelreNix.frmPaire.chk_T10T20_Abregee_PairA.Focus()
                End If
                If TelreNix.frmPaire.tab_C_Frais.Tabs("k_p_c_impression").Active And TelreNix.frmPaire.SousAssVie_PairC.Expanded Then
                  TelreNix.frmPaire.chk_T10T20_Abregee_PairC.Focus()
                End If
                TelreNix.frmPaire.txt_CapAss1_PairA.Value = frmParam.dCapAss1T10T20
                TelreNix.frmPaire.txt_CapAss2_PairA.Value = frmParam.dCapAss2T10T20
                TelreNix.frmPaire.txt_CapAss3_PairA.Value = frmParam.dCapAss3T10T20
                TelreNix.frmPaire.txt_CapAss1_PairC.Value = frmParam.dCapAss1T10T20
                TelreNix.frmPaire.txt_CapAss2_PairC.Value = frmParam.dCapAss2T10T20
                TelreNix.frmPaire.txt_CapAss3_PairC.Value = frmParam.dCapAss3T10T20
              End If
              If TelreNix.frmPage IsNot Nothing Then
                TelreNix.frmPage.chk_T10T20_Abregee.Checked = frmParam.isSommaireT10T20Checked
                TelreNix.frmPage.chk_T10T20_Complete.Checked = False
                TelreNix.frmPage.txt_CapAss1.Reset()
                TelreNix.frmPage.txt_CapAss2.Reset()
                TelreNix.frmPage.txt_CapAss3.Reset()
                If TelreNix.frmPage.tab_PAGE.Tabs("K_Impression").Active And TelreNix.frmPage.SousAssVie.Expanded Then
                  TelreNix.frmPage.chk_T10T20_Abregee.Focus()
                End If
                TelreNix.frmPage.txt_CapAss1.Value = frmParam.dCapAss1T10T20
                TelreNix.frmPage.txt_CapAss2.Value = frmParam.dCapAss2T10T20
                TelreNix.frmPage.txt_CapAss3.Value = frmParam.dCapAss3T10T20
              End If
            End If
            ' The dialog is disposed only on the normal path. An exception skips this line.
            frmParam.Dispose()
          Catch ex As Exception
            MsgBox("Forme  Main()" & vbCrLf & " Sub   U_ExplorerBar_ItemClick()" & vbCrLf & " Etape = Afficher la fenetre de parametres" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
          End Try
        Case "k_i_rep", "k_i_rep_invalid"
          Me.Cursor = Cursors.WaitCursor
          ' The advisor form is attached to this window on the first click only. Each click calls
          ' INIT_REPRESENTANT again.
          iRepCnt += 1
          If iRepCnt = 1 Then
            TelreNix.frmRep.MdiParent = Me
          End If
          TelreNix.frmRep.Show()

          TelreNix.frmRep.BringToFront()
          Application.DoEvents()
          TelreNix.frmRep.INIT_REPRESENTANT()
          hideForms(ShowForms.Rep)
          Me.Cursor = Cursors.Default
          ' An invalid advisor opens straight into edit mode by clicking the form's modify button.
          If CStr(e.Item.Key.ToLower()) = "k_i_rep_invalid" Then
            TelreNix.frmRep.tbarBtnModifer.PerformClick()
          End If

        Case "k_i_client"
          '---------------------------------------------------------------------------
          If iRepCnt = 0 Then
            iRepCnt = 1
            With TelreNix.frmRep
              .MdiParent = Me

              .Show()
              .INIT_REPRESENTANT()
              .Hide()
            End With
          End If

          iClientCnt += 1

          ' The client form is attached to this window before it is first shown, and initialized only on the first click.
          If iClientCnt = 1 Then TelreNix.frmCli.MdiParent = Me
          TelreNix.frmCli.Show()

          If iClientCnt = 1 Then
            TelreNix.frmCli.INIT_FORME_Client()
          End If

          TelreNix.frmCli.BringToFront()

          hideForms(ShowForms.Client)

          ' Calculation and deletion are enabled only after the client form has been shown.
          btn_CalcPrime.Enabled = True
          cmd_Client_Delete.Enabled = True

      End Select
    Catch Ex As Exception
      MsgBox("Forme  Main()" & vbCrLf & " Sub   U_ExplorerBar_ItemClick()" & vbCrLf & " Etape =  sEtape " & vbCrLf & Ex.Message, MsgBoxStyle.Exclamation)
    Finally
      Me.Cursor = Cursors.Default
    End Try
  End Sub

  Private Sub btn_Multi_Click(sender As System.Object, e As System.EventArgs) Handles btn_Multi.Click
    showMultiForm()
  End Sub

  ''' <summary>
  ''' Attaches and shows the multi-quote form and hides every other child form. Layout is suspended
  ''' during the switch and the cursor is reset in Finally.
  ''' </summary>
  Private Sub showMultiForm()
    Dim Etape As String = ""
    Try
      SuspendLayout()
      Etape = "Show Soumission multiple "
      frmMulti.MdiParent = Me
      frmMulti.Show()
      frmMulti.BringToFront()
      hideForms(ShowForms.Multi)
    Catch ex As Exception
      MsgBox("Forme  Main()" & vbCrLf & " showMultiForm()" & vbCrLf & " Etape = " & Etape & vbCrLf & " - Message : " & ex.Message & " - Source : " & ex.Source & vbCrLf & " - Stack Trace : " & ex.StackTrace, MsgBoxStyle.Exclamation)
    Finally
      Me.Cursor = Cursors.Default
      ResumeLayout()
    End Try
  End Sub

  ''' <summary>
  ''' Hides every child form except the one named by showThisForm. The product and multi forms are
  ''' checked for Nothing first; the advisor and client forms are hidden directly. Etape and
  ''' formDisplayed serve only the error message.
  ''' </summary>
  Private Sub hideForms(showThisForm As Short)
    Dim Etape As String = ""
    Dim formDisplayed As String = ""
    Try
      Select Case showThisForm
        Case ShowForms.Rep
          formDisplayed = " Advisors "
        Case ShowForms.Client
          formDisplayed = " Clients "
        Case ShowForms.AssurDette
          formDisplayed = " Assur-Dette "
        Case ShowForms.Page
          formDisplayed = " P.A.G.E "
        Case ShowForms.Paire
          formDisplayed = " PAIRE "
        Case ShowForms.T10T20
          formDisplayed = " T10T20 "
        Case ShowForms.Multi
          formDisplayed = " Multi "
      End Select
      If (Not showThisForm = ShowForms.Rep) Then
        Etape = "Selected form - " + formDisplayed + "- frmRep.Hide()"
        TelreNix.frmRep.Hide()
      End If
      If (Not showThisForm = ShowForms.Client) Then
        Etape = "Selected form - " + formDisplayed + "- frmCli.Hide()"
        TelreNix.frmCli.Hide()
      End If
      If (Not showThisForm = ShowForms.AssurDette) Then
        Etape = "Selected form - " + formDisplayed + "- frmAssDette.Hide()"
        If TelreNix.frmAssDette IsNot Nothing Then
          TelreNix.frmAssDette.Hide()
        End If
      End If
      If (Not showThisForm = ShowForms.Page) Then
        Etape = "Selected form - " + formDisplayed + "- frmPage.Hide()"
        If TelreNix.frmPage IsNot Nothing Then
          TelreNix.frmPage.Hide()
        End If
      End If
      If (Not showThisForm = ShowForms.Paire) Then
        Etape = "Selected form - " + formDisplayed + "- frmPaire.Hide()"
        If TelreNix.frmPaire IsNot Nothing Then
          TelreNix.frmPaire.Hide()
        End If
      End If
      If (Not showThisForm = ShowForms.T10T20) Then
        Etape = "Selected form - " + formDisplayed + "- frmT10T20.Hide()"
        If TelreNix.frmT10T20 IsNot Nothing Then
          TelreNix.frmT10T20.Hide()
        End If
      End If
      If (Not showThisForm = ShowForms.Multi) Then
        Etape = "Selected form - " + formDisplayed + "- frmMulti.Hide()"
        If TelreNix.frmMulti IsNot Nothing Then
          TelreNix.frmMulti.Hide()
        End If
      End If
    Catch ex As Exception
      MsgBox("Forme  Main()" & vbCrLf & " Sub hideForms() " & vbCrLf & " Etape = " & Etape & vbCrLf & " - Message : " & ex.Message & " - Source : " & ex.Source & vbCrLf & " - Stack Trace : " & ex.StackTrace, MsgBoxStyle.Exclamation)
    End Try
  End Sub

  ''' <summary>
  ''' Creates the multi-quote form and a separate F_AssDette flagged CallFromMulti, each only if it
  ''' doesn't exist yet.
  ''' </summary>
  Private Sub loadForms()
    If (TelreNix.frmMulti Is Nothing) Then
      TelreNix.frmMulti = New F_Multi
    End If
    If (TelreNix.frmMultiAssDette Is Nothing) Then
      TelreNix.frmMultiAssDette = New F_AssDette()
      TelreNix.frmMultiAssDette.CallFromMulti = True
    End If
  End Sub

  ''' <summary>
  ''' Values passed as Short to hideForms to say which child form stays visible.
  ''' </summary>
  Friend Enum ShowForms As Short
    Rep = 0
    Client = 1
    AssurDette = 2
    Page = 3
    Paire = 4
    T10T20 = 5
    Multi = 6
  End Enum

End Class
