' Embeds two client configuration subforms and two summary subforms in the split-container panels
' of a tabbed window, and switches captions, culture, messages and report objects between French
' and English. On load, the subforms are embedded and shown first, then InitializeLanguage
' translates them and this form, then the configuration is loaded and the shared timer is wired.
' The shared flags mLoading and mProcessing make tab changes and saves return early while loading
' or another operation is in progress. Moving to the summary tab validates the input, builds both
' summaries from each client's current selections and disables the configuration panes until
' another tab is chosen.
Option Compare Text
Option Strict Off
Option Explicit On 

Imports System.Threading
Imports System.Globalization
Imports System.Windows.Forms
Imports System.Data.OleDb
Imports C1.C1Report

Partial Public Class F_Multi
    Inherits System.Windows.Forms.Form

#Region "Dimensions"

    ''' <summary>
    ''' Shared, so every F_Multi instance uses this one timer; each Load adds another Tick handler
    ''' to it and sets a 30 ms interval.
    ''' </summary>
    Private Shared mTimer As System.Windows.Forms.Timer = New System.Windows.Forms.Timer()

#End Region 'Dimensions

#Region "Sub and Functions"

    ''' <summary>
    ''' Translates the four subforms first, then this form by g_s_Lang: "F" selects French and "A"
    ''' selects English. Because of Option Compare Text the match ignores case. Any other value
    ''' leaves this form's texts, culture, messages and report objects as they were.
    ''' </summary>
    Friend Sub InitializeLanguage()

        Dim s_Err As String = ""
        ' stemp names the step in progress and is updated before each group of assignments, so the
        ' error box shows how far translation got before it failed.
        Dim stemp As String = ""

        Try
            frmConfiguration1.InitializeLanguage()
            frmConfiguration2.InitializeLanguage()
            frmSummary1.InitializeLanguage()
            frmSummary2.InitializeLanguage()

            Select Case g_s_Lang
                Case "F"
                    stemp = " Start load in french "
                    ' Passing False for useUserOverride keeps the user's regional settings from
                    ' changing number and date formats. Only the current thread's culture changes.
                    Thread.CurrentThread.CurrentCulture = New CultureInfo("fr-CA", False)

                    stemp = " Translate toolbar 'tbarBtnModifer' in french "
                    tbarLblMulti.Text = "Soumission multiple"
                    tbarBtnModifer.ToolTipText = " Modifier client "
                    tbarBtnModifer.Text = "Modifier"
                    tbarBtnSave.ToolTipText = " Sauvegarder "
                    tbarBtnSave.Text = "Sauvegarder"
                    tbarBtnHideForm.ToolTipText = " Fermer Soumission multiple "
                    tbarBtnHideForm.Text = "Fermer Soumission multiple"
                    tbarBtnCancel.ToolTipText = " Annuler modifications "
                    tbarBtnCancel.Text = "Annuler"
                    TStrip_ImpSummary.ToolTipText = "Visualiser le sommaire"
                    TStrip_ImpSummary.Text = "Visualiser le sommaire"
                    TStrip_ImpAll.ToolTipText = "Imprimer toutes les soumissions détaillées"
                    TStrip_ImpAll.Text = "Imprimer les soumissions détaillées"

                    stemp = " Translate labels in french "
                    Me.Text = "Borealis Mutual - Soumission multiple"
                    tab_Multi.Tabs(0).Text = "Client"
                    tab_Multi.Tabs(1).Text = "Sommaire / impression"
                    ' The report objects are rebuilt on every call, replacing the previous
                    ' instances, so they always match the language last chosen.
                    mVieReport = New C_T10T20Rap(C_T10T20_Labels.eLanguage.French)
                    mMgReport = New CTempMgRap(C_T10T20_Labels.eLanguage.French)

                    '--- get the scr title
                    s_Titre_Mbox = "Borealis Mutual - Soumission"

                    ' --------------------
                    stemp = " Translate errors message in french "
                    mNoSummary = "Aucun sommaire à imprimer"
                    mNoSelection = "Une sélection est requise pour le client #"
                    mContinue = "Voulez-vous continuer l'impression pour le client #"
                    mMinimalAmount = "La prime mensuelle totale doit être >= à 12 $ pour l'assurance ? du client #"
                    mSuccessfulUpdate = "Mise à jour complétée avec succès."
                    mLabels = New C_T10T20_Labels(C_T10T20_Labels.eLanguage.French)
                    mNotAvailable = "N/D"
                    mWithRDP15 = "RDP - 15 ans"
                    mWithRDP65 = "RDP - 65 ans"

                Case "A"
                    stemp = " Start load in english "
                    Thread.CurrentThread.CurrentCulture = New CultureInfo("en-US", False)

                    stemp = " Translate toolbar 'tbarBtnModifer' in english "
                    tbarLblMulti.Text = "Multiple quotes"
                    tbarBtnModifer.ToolTipText = " Modify client "
                    tbarBtnModifer.Text = "Modify"
                    tbarBtnSave.ToolTipText = " Save "
                    tbarBtnSave.Text = "Save"
                    tbarBtnHideForm.ToolTipText = " Close Multiple quotes "
                    tbarBtnHideForm.Text = "Close Multiple quotes"
                    tbarBtnCancel.ToolTipText = " Cancel modifications "
                    tbarBtnCancel.Text = "Cancel"
                    TStrip_ImpSummary.ToolTipText = "View the summary"
                    TStrip_ImpSummary.Text = "View the summary"
                    TStrip_ImpAll.ToolTipText = "Print all the detailed quotes"
                    TStrip_ImpAll.Text = "Print the detailed quotes"

                    stemp = " Translate labels in english "
                    Me.Text = "Borealis Mutual - Multiple quotes"
                    tab_Multi.Tabs(0).Text = "Client"
                    tab_Multi.Tabs(1).Text = "Summary / print"
                    mVieReport = New C_T10T20Rap(C_T10T20_Labels.eLanguage.English)
                    mMgReport = New CTempMgRap(C_T10T20_Labels.eLanguage.English)

                    '--- get the scr title
                    s_Titre_Mbox = "Borealis Mutual - Illustration"

                    ' --------------------
                    stemp = " Translate errors message in english "
                    mNoSummary = "no summary to print"
                    mNoSelection = "A selection is required for the client #"
                    mContinue = "Do you want to continue printing for the client #"
                    mMinimalAmount = "The total monthly premium must be >= $12 for insurance ? of the client #"
                    mSuccessfulUpdate = "Update completed successfully."
                    mLabels = New C_T10T20_Labels(C_T10T20_Labels.eLanguage.English)
                    mNotAvailable = "N/A"
                    mWithRDP15 = "15-year ROP"
                    mWithRDP65 = "ROP - age 65"

            End Select
        Catch ex As Exception

            ' The error is logged and shown but not rethrown, so a failed translation does not
            ' stop the Load handler from continuing.
            WriteErrLog("Multi main form Sub InitializeLanguage()", ex.Message)
            MsgBox("Multi main form " & vbCrLf & _
                    "Sub InitializeLanguage()" & vbCrLf & _
                    " Etape = " & stemp & vbCrLf & _
                    ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' mLoading stays True for the whole load, so a SelectedTabChanging event raised while the
    ''' controls are set up is ignored. SuspendLayout is paired with ResumeLayout in the Finally
    ''' block.
    ''' </summary>
    Private Sub F_Multi_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            mLoading = True
            Me.SuspendLayout()

            ' The subforms are embedded before InitializeLanguage runs, so their own
            ' InitializeLanguage calls act on forms that are already hosted and shown.
            LoadFormConfiguration1()
            LoadFormConfiguration2()
            LoadFormSummary1()
            LoadFormSummary2()
            InitializeLanguage()
            mCdRomConfiguration.LoadConfig()

            AddHandler mTimer.Tick, AddressOf TIMER_EventProcessor
            ' With a 30 ms interval, the processor runs about 33 times a second once the timer is
            ' enabled.
            mTimer.Interval = 30

        Catch ex As Exception
            WriteErrLog("Multi main form Sub F_Multi_Load()", ex.Message)
            MsgBox("Multi main form " & vbCrLf & _
                    "Sub F_Multi_Load()" & vbCrLf & _
                    ex.Message, MsgBoxStyle.Exclamation)
        Finally
            Me.ResumeLayout()
            ' Clearing mLoading in Finally matters: if it stayed True after a failed load, every
            ' later tab change would be skipped.
            mLoading = False

        End Try
    End Sub

    ''' <summary>
    ''' The hide button only hides this form, so the embedded forms and the print options form are
    ''' disposed here, when the form actually closes.
    ''' </summary>
    Private Sub F_Multi_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        frmConfiguration1.Dispose()
        frmConfiguration2.Dispose()
        frmSummary1.Dispose()
        frmSummary2.Dispose()
        frmPrintOptions.Dispose()
    End Sub

    ''' <summary>
    ''' TopLevel must be False before a Form can be added to another control's Controls collection;
    ''' WinForms rejects a top-level form as a child. The pane reuses the cancel button's image, and
    ''' its client number is set to "1" for the left panel.
    ''' </summary>
    Private Sub LoadFormConfiguration1()
        '--- set the other properties on the config form
        frmConfiguration1.TopLevel = False
        '--- set the properties for configuration
        frmConfiguration1.mButtonClearImage = tbarBtnCancel.Image
        frmConfiguration1.mClientNumber = "1"

        SplitCont_Config.Panel1.Controls.Add(frmConfiguration1)

        frmConfiguration1.Show()
    End Sub

    ''' <summary>
    ''' Same steps as the first pane, but the form goes into Panel2 with client number "2".
    ''' </summary>
    Private Sub LoadFormConfiguration2()
        '--- set the other properties on the config form
        frmConfiguration2.TopLevel = False
        '--- set the properties for configuration
        frmConfiguration2.mButtonClearImage = tbarBtnCancel.Image
        frmConfiguration2.mClientNumber = "2"

        SplitCont_Config.Panel2.Controls.Add(frmConfiguration2)

        frmConfiguration2.Show()
    End Sub

    ''' <summary>
    ''' Hosts the first summary form in the left panel of the summary split container. It takes no
    ''' client number; BuildSummary supplies its data later.
    ''' </summary>
    Private Sub LoadFormSummary1()
        frmSummary1.TopLevel = False

        SplitCont_Summary.Panel1.Controls.Add(frmSummary1)

        frmSummary1.Show()
    End Sub

    Private Sub LoadFormSummary2()
        frmSummary2.TopLevel = False

        SplitCont_Summary.Panel2.Controls.Add(frmSummary2)

        frmSummary2.Show()
    End Sub

    ''' <summary>
    ''' Hide keeps the form and its subforms alive, so their state is still there when the form is
    ''' shown again; FormClosed is not raised.
    ''' </summary>
    Private Sub tbarBtnHideForm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbarBtnHideForm.Click

        Me.Hide()
    End Sub

    ''' <summary>
    ''' The mProcessing check stops a second click from starting a save while one is running.
    ''' LockWindowUpdate freezes redrawing of the tab control until it is released with 0 in
    ''' Finally.
    ''' </summary>
    Private Sub tbarBtnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbarBtnSave.Click
        If mProcessing Then
            Exit Sub
        End If

        Try

            mProcessing = True
            LockWindowUpdate(tab_Multi.Handle)

            ' AndAlso short-circuits, so SaveSelectedAD runs only when SaveMulti returns True. The
            ' success message also needs at least one client combo to have text: if both saves
            ' return True but both combos are empty, nothing is shown.
            If SaveMulti() AndAlso _
               SaveSelectedAD() AndAlso _
                (frmConfiguration1.cbo_Client.Text <> "" Or frmConfiguration2.cbo_Client.Text <> "") Then
                MessageBox.Show(mSuccessfulUpdate, s_Titre_Mbox, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            WriteErrLog("Multi main form Sub tbarBtnSave_Click", ex.Message)
            MsgBox("Multi main form " & vbCrLf & _
                    "Sub tbarBtnSave_Click" & vbCrLf & _
                    ex.Message, MsgBoxStyle.Exclamation)
        Finally
            mProcessing = False
            LockWindowUpdate(0)
        End Try
    End Sub

    ''' <summary>
    ''' SelectedTabChanging fires before the switch, so setting e.Cancel keeps the user on the
    ''' current tab.
    ''' </summary>
    Private Sub tab_Multi_SelectedTabChanging(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangingEventArgs) Handles tab_Multi.SelectedTabChanging
        If mLoading Then
            Exit Sub
        End If
        If mProcessing Then
            Exit Sub
        End If

        Try
            Cursor = Cursors.WaitCursor
            mProcessing = True

            ' "K_sommaire" is the summary tab; going to any other tab re-enables the configuration
            ' panes.
            Select Case e.Tab.Key
                Case "K_sommaire"
                    If ValidateMulti() = True Then
                        EnablePrintSummaryButton()

                        tbarProgrBar.Visible = True
                        tbarProgrBar.Value = 0

                        BuildSummary()

                        ' The configuration is locked while the summary is displayed, so the
                        ' selections cannot drift from what the summary shows.
                        SplitCont_Config.Enabled = False

                    Else
                        e.Cancel = True
                    End If

                Case Else
                    SplitCont_Config.Enabled = True
            End Select

        Catch ex As Exception
            WriteErrLog("Multi main form Sub tab_Multi_SelectedTabChanging()", ex.Message)
            MsgBox("Multi main form " & vbCrLf & _
                    "Sub tab_Multi_SelectedTabChanging()" & vbCrLf & _
                    ex.Message, MsgBoxStyle.Exclamation)
            ' After an error the configuration panes are re-enabled, so the user is not left with
            ' a locked client tab.
            SplitCont_Config.Enabled = True
        Finally
            Cursor = Cursors.Default
            mProcessing = False
            ' The progress bar is hidden in Finally whatever the outcome, so it is visible only
            ' while BuildSummary runs.
            tbarProgrBar.Visible = False
        End Try

    End Sub

    ''' <summary>
    ''' Reads each pane's current client, then prepares the life, Mg and debt-insurance summaries
    ''' for both clients in turn. After that it copies each client's selected options to the
    ''' matching summary form and displays it. The progress bar rises by 1 just before each display,
    ''' reaching 2 when both summaries are shown.
    ''' </summary>
    Private Sub BuildSummary()
        Dim endTime As TimeSpan
        Dim startTime As DateTime = Now

        '--- retrieve the selected options
        mClient1 = frmConfiguration1.GetCurrentClient
        mClient2 = frmConfiguration2.GetCurrentClient

        '--- Call charge pour Sommaire
        PrepareSummaryVie(frmSummary1, mClient1, frmConfiguration1)
        PrepareSummaryVie(frmSummary2, mClient2, frmConfiguration2)
        PrepareSummaryMg(frmSummary1, mClient1, frmConfiguration1)
        PrepareSummaryMg(frmSummary2, mClient2, frmConfiguration2)
        PrepareSummaryAssurDette(frmSummary1, mClient1, frmConfiguration1)
        PrepareSummaryAssurDette(frmSummary2, mClient2, frmConfiguration2)

        ' The options must be assigned before DisplaySummary, because the display works from the
        ' selections copied here.
        frmSummary1.ClientSelectedOptions = frmConfiguration1.ClientSelectedOptions
        IncreaseProgressBar(1)

        '--- affiche le sommaire
        frmSummary1.DisplaySummary()

        frmSummary2.ClientSelectedOptions = frmConfiguration2.ClientSelectedOptions
        IncreaseProgressBar(1)

        '--- affiche le sommaire
        frmSummary2.DisplaySummary()

        endTime = (Now - startTime)
    End Sub

#End Region

End Class
