' Saves and validates the two client configuration panes of the multi-client form, and fills each
' summary pane's Vie and MG premium calculators from a client and its configuration pane.
' SaveMulti hands each summary pane's selected options to its configuration pane and saves pane 1
' before pane 2, reloading both clients only after both saves succeed. PrepareSummaryVie and
' PrepareSummaryMg each drive up to 24 calculator loads (two capitals, six terms, standard and
' RDP), and the progress bar advances by one per completed load or by 24 when a client is skipped.
' Option Compare Text makes the string equalities below, such as Sexe = "F" or the combo values,
' case-insensitive.
Option Compare Text

Imports System.Data.SqlClient
Imports LS_dotNetControls
Imports C1.C1Report
Imports PdfSharp
Imports PdfSharp.Pdf
Imports IxnoDex.C_Sante_tempo
Imports IxnoDex.C_Sante_MG
Imports IxnoDex.C_Sante_RDP
Imports IxnoDex.C_Sante_Vie
Imports IxnoDex.T_General_Configuration
Imports IxnoDex.C_Command

Partial Public Class F_Multi
    Inherits System.Windows.Forms.Form

#Region "Save and validate"
    ''' <summary>
    ''' Returns True only when both panes save; pane 2 is never saved if pane 1's Save is not True.
    ''' An exception is logged and shown, leaving False, and Finally hides the progress bar on every
    ''' path.
    ''' </summary>
    Private Function SaveMulti() As Boolean
        Dim Status As Boolean

        Try
            tbarProgrBar.Visible = True
            tbarProgrBar.Value = 0

            ' The summary's selected options must reach the configuration pane before Save so they
            ' are stored with that client.
            frmConfiguration1.ClientSelectedOptions = frmSummary1.ClientSelectedOptions

            tbarProgrBar.Value = 10
            If frmConfiguration1.Save = True Then
                tbarProgrBar.Value = 40
                frmConfiguration2.ClientSelectedOptions = frmSummary2.ClientSelectedOptions

                tbarProgrBar.Value = 50
                If frmConfiguration2.Save = True Then
                    tbarProgrBar.Value = 80
                    ' Reloads run only after both saves; if pane 2 fails, pane 1 stays saved but
                    ' is not reloaded.
                    frmConfiguration1.ReloadClient()
                    tbarProgrBar.Value = 90
                    frmConfiguration2.ReloadClient()
                    tbarProgrBar.Value = 100
                    Status = True
                End If

            End If

        Catch ex As Exception
            WriteErrLog("Multi main form Function SaveMulti()", ex.Message)
            MsgBox("Multi main form " & vbCrLf & _
            "Function SaveMulti()" & vbCrLf & ex.Message, _
            MsgBoxStyle.Exclamation)
        Finally
            tbarProgrBar.Visible = False
        End Try

        Return Status

    End Function

    ''' <summary>
    ''' True only when both panes are valid; AndAlso skips pane 2's check once pane 1 is invalid,
    ''' and an exception yields False after the message.
    ''' </summary>
    Private Function ValidateMulti() As Boolean
        Dim Status As Boolean

        Try
            If frmConfiguration1.IsValid = True AndAlso frmConfiguration2.IsValid = True Then
                Status = True
            End If

        Catch ex As Exception
            WriteErrLog("Multi main form Function ValidateMulti()", ex.Message)
            MsgBox("Multi main form " & vbCrLf & _
            "Function ValidateMulti()" & vbCrLf & ex.Message, _
            MsgBoxStyle.Exclamation)
        End Try

        Return Status

    End Function
#End Region

#Region "LoadSummaryData Vie"
    ''' <summary>
    ''' The summary is reset and given the client before any early exit, so a client with No_Client
    ''' 0 or an unchecked Vie box still leaves an initialized, empty Vie summary. Both exits add 24
    ''' to the progress bar, matching the 24 loads below.
    ''' </summary>
    Private Sub PrepareSummaryVie(ByRef frmSummary As F_MultiSummary, ByVal client As c_Client, ByVal frmConfiguration As F_MultiConfig)
        frmSummary.InitializeVie()
        frmSummary.Client = client

        If client.No_Client = 0 Then
            IncreaseProgressBar(24)
            Exit Sub
        End If

        If frmConfiguration.chk_Vie.Checked = False Then
            IncreaseProgressBar(24)
            Exit Sub
        End If

        ' Capital 1 loads come first, standard terms then RDP terms, then the same twelve for
        ' capital 2; each call fills the summary calculator named in its last argument.
        LoadSummaryVie("1", eT10T20.T10, client, frmConfiguration, False, frmSummary.VieCapital1T10)
        LoadSummaryVie("1", eT10T20.T15, client, frmConfiguration, False, frmSummary.VieCapital1T15)
        LoadSummaryVie("1", eT10T20.T20, client, frmConfiguration, False, frmSummary.VieCapital1T20)
        LoadSummaryVie("1", eT10T20.T25, client, frmConfiguration, False, frmSummary.VieCapital1T25)
        LoadSummaryVie("1", eT10T20.T30, client, frmConfiguration, False, frmSummary.VieCapital1T30)
        LoadSummaryVie("1", eT10T20.T80, client, frmConfiguration, False, frmSummary.VieCapital1T80)

        LoadSummaryVie("1", eT10T20.T10, client, frmConfiguration, True, frmSummary.VieCapital1RdpT10)
        LoadSummaryVie("1", eT10T20.T15, client, frmConfiguration, True, frmSummary.VieCapital1RdpT15)
        LoadSummaryVie("1", eT10T20.T20, client, frmConfiguration, True, frmSummary.VieCapital1RdpT20)
        LoadSummaryVie("1", eT10T20.T25, client, frmConfiguration, True, frmSummary.VieCapital1RdpT25)
        LoadSummaryVie("1", eT10T20.T30, client, frmConfiguration, True, frmSummary.VieCapital1RdpT30)
        LoadSummaryVie("1", eT10T20.T80, client, frmConfiguration, True, frmSummary.VieCapital1RdpT80)


        LoadSummaryVie("2", eT10T20.T10, client, frmConfiguration, False, frmSummary.VieCapital2T10)
        LoadSummaryVie("2", eT10T20.T15, client, frmConfiguration, False, frmSummary.VieCapital2T15)
        LoadSummaryVie("2", eT10T20.T20, client, frmConfiguration, False, frmSummary.VieCapital2T20)
        LoadSummaryVie("2", eT10T20.T25, client, frmConfiguration, False, frmSummary.VieCapital2T25)
        LoadSummaryVie("2", eT10T20.T30, client, frmConfiguration, False, frmSummary.VieCapital2T30)
        LoadSummaryVie("2", eT10T20.T80, client, frmConfiguration, False, frmSummary.VieCapital2T80)

        LoadSummaryVie("2", eT10T20.T10, client, frmConfiguration, True, frmSummary.VieCapital2RdpT10)
        LoadSummaryVie("2", eT10T20.T15, client, frmConfiguration, True, frmSummary.VieCapital2RdpT15)
        LoadSummaryVie("2", eT10T20.T20, client, frmConfiguration, True, frmSummary.VieCapital2RdpT20)
        LoadSummaryVie("2", eT10T20.T25, client, frmConfiguration, True, frmSummary.VieCapital2RdpT25)
        LoadSummaryVie("2", eT10T20.T30, client, frmConfiguration, True, frmSummary.VieCapital2RdpT30)
        LoadSummaryVie("2", eT10T20.T80, client, frmConfiguration, True, frmSummary.VieCapital2RdpT80)
    End Sub

    ''' <summary>
    ''' RDP state is cleared first so a calculator does not keep an option from an earlier load. For
    ''' an RDP load only combo values "15" and "65" go on; any other value exits with RDP False, no
    ''' calculation and no progress step.
    ''' </summary>
    Private Sub LoadSummaryVie(ByVal capital As String, ByVal primeType As eT10T20, ByVal client As c_Client, ByVal frmConfiguration As F_MultiConfig, ByVal buildRdp As Boolean, ByRef vieClient As CT10T20Taux)
        vieClient.RdpOption = ""
        vieClient.RDP = False

        If buildRdp = True Then

            If Convert.ToString(frmConfiguration.cboRdpVie.Value) = "15" Then
                vieClient.RdpOption = "15"
                vieClient.RDP = True

            ElseIf Convert.ToString(frmConfiguration.cboRdpVie.Value) = "65" Then
                vieClient.RdpOption = "65"
                vieClient.RDP = True
            Else
                Exit Sub
            End If
        End If

        ' Shared client data and the term are set before the pane's options so CalcPrimes sees a
        ' complete calculator.
        LoadCommonPropertiesVie(vieClient, primeType, client)

        vieClient.Exoneration = frmConfiguration.chk_ExoPrimes_Vie.Checked

        vieClient.DMA = frmConfiguration.chk_DMA_Vie.Checked

        ' CapAss is set only from a positive capital field; with capital "2" and txt_VieCapAss2 at
        ' 0, CapAss keeps whatever value the calculator already held.
        If capital = "1" And frmConfiguration.txt_VieCapAss1.Value > 0 Then
            vieClient.CapAss = frmConfiguration.txt_VieCapAss1.Value
        End If
        If capital = "2" And frmConfiguration.txt_VieCapAss2.Value > 0 Then

            vieClient.CapAss = frmConfiguration.txt_VieCapAss2.Value

        End If

        ' ---------------------------------------------------------------
        ' DMA n'exclue pas de facto des rabais avec PRC
        ' on fait donc égal au lieu de plus faible
        ' ---------------------------------------------------------------
        If vieClient.CapAss > 500000 Then
            ' The DMA capital is the insured capital capped at 500000: CapAss 750000 gives
            ' CapAssDMA 500000, and CapAss 300000 gives 300000.
            vieClient.CapAssDMA = 500000
        Else
            vieClient.CapAssDMA = vieClient.CapAss
        End If

        ' Premiums are computed only for a positive capital; a zero capital still advances the
        ' progress bar by one.
        If vieClient.CapAss > 0 Then
            vieClient.CalcPrimes(False)
        End If

        IncreaseProgressBar(1)

    End Sub

    ''' <summary>
    ''' Fills the fields common to every Vie load: standalone admin fees from mCdRomConfiguration,
    ''' birth date, age, sex, smoker flag and the term. Any Sexe other than "F", empty included,
    ''' becomes Homme, and Fumeur is True only when the text equals "Oui" ignoring case.
    ''' </summary>
    Private Sub LoadCommonPropertiesVie(ByRef vieClient As CT10T20Taux, ByVal primeType As eT10T20, ByVal client As c_Client)

        vieClient.Frais = mCdRomConfiguration.FraisAdminStandAlone
        vieClient.DateNaiss = client.DtNais
        vieClient.AgeDA = client.Age_DA

        If client.Sexe = "F" Then
            vieClient.Sexe = eSexe.Femme
        Else
            vieClient.Sexe = eSexe.Homme
        End If

        If UCase$(client.Fumeur) = UCase$("Oui") Then
            vieClient.Fumeur = True
        Else
            vieClient.Fumeur = False
        End If

        vieClient.T10T20 = primeType

    End Sub
#End Region

#Region "LoadSummaryData MG"
    ''' <summary>
    ''' Works like PrepareSummaryVie but is gated by chk_MaladieGrave and uses the T75 term where
    ''' Vie uses T80; skipped clients likewise add 24 to the progress bar.
    ''' </summary>
    Private Sub PrepareSummaryMg(ByRef frmSummary As F_MultiSummary, ByVal client As c_Client, ByVal frmConfiguration As F_MultiConfig)
        frmSummary.InitializeMg()
        frmSummary.Client = client

        If client.No_Client = 0 Then
            IncreaseProgressBar(24)
            Exit Sub
        End If

        If frmConfiguration.chk_MaladieGrave.Checked = False Then
            IncreaseProgressBar(24)
            Exit Sub
        End If

        LoadSummaryMg("1", eTempMG.T10, client, frmConfiguration, False, frmSummary.MgCapital1T10)
        LoadSummaryMg("1", eTempMG.T15, client, frmConfiguration, False, frmSummary.MgCapital1T15)
        LoadSummaryMg("1", eTempMG.T20, client, frmConfiguration, False, frmSummary.MgCapital1T20)
        LoadSummaryMg("1", eTempMG.T25, client, frmConfiguration, False, frmSummary.MgCapital1T25)
        LoadSummaryMg("1", eTempMG.T30, client, frmConfiguration, False, frmSummary.MgCapital1T30)
        LoadSummaryMg("1", eTempMG.T75, client, frmConfiguration, False, frmSummary.MgCapital1T75)

        LoadSummaryMg("1", eTempMG.T10, client, frmConfiguration, True, frmSummary.MgCapital1RdpT10)
        LoadSummaryMg("1", eTempMG.T15, client, frmConfiguration, True, frmSummary.MgCapital1RdpT15)
        LoadSummaryMg("1", eTempMG.T20, client, frmConfiguration, True, frmSummary.MgCapital1RdpT20)
        LoadSummaryMg("1", eTempMG.T25, client, frmConfiguration, True, frmSummary.MgCapital1RdpT25)
        LoadSummaryMg("1", eTempMG.T30, client, frmConfiguration, True, frmSummary.MgCapital1RdpT30)
        LoadSummaryMg("1", eTempMG.T75, client, frmConfiguration, True, frmSummary.MgCapital1RdpT75)


        LoadSummaryMg("2", eTempMG.T10, client, frmConfiguration, False, frmSummary.MgCapital2T10)
        LoadSummaryMg("2", eTempMG.T15, client, frmConfiguration, False, frmSummary.MgCapital2T15)
        LoadSummaryMg("2", eTempMG.T20, client, frmConfiguration, False, frmSummary.MgCapital2T20)
        LoadSummaryMg("2", eTempMG.T25, client, frmConfiguration, False, frmSummary.MgCapital2T25)
        LoadSummaryMg("2", eTempMG.T30, client, frmConfiguration, False, frmSummary.MgCapital2T30)
        LoadSummaryMg("2", eTempMG.T75, client, frmConfiguration, False, frmSummary.MgCapital2T75)

        LoadSummaryMg("2", eTempMG.T10, client, frmConfiguration, True, frmSummary.MgCapital2RdpT10)
        LoadSummaryMg("2", eTempMG.T15, client, frmConfiguration, True, frmSummary.MgCapital2RdpT15)
        LoadSummaryMg("2", eTempMG.T20, client, frmConfiguration, True, frmSummary.MgCapital2RdpT20)
        LoadSummaryMg("2", eTempMG.T25, client, frmConfiguration, True, frmSummary.MgCapital2RdpT25)
        LoadSummaryMg("2", eTempMG.T30, client, frmConfiguration, True, frmSummary.MgCapital2RdpT30)
        LoadSummaryMg("2", eTempMG.T75, client, frmConfiguration, True, frmSummary.MgCapital2RdpT75)
    End Sub

    ''' <summary>
    ''' Follows the same RDP, capital and DMA rules as LoadSummaryVie, using cboRdpMg and the MG
    ''' capital fields, and also sets the disease count and coverage type before calculating.
    ''' </summary>
    Private Sub LoadSummaryMg(ByVal capital As String, ByVal primeType As eTempMG, ByVal client As c_Client, ByVal frmConfiguration As F_MultiConfig, ByVal buildRdp As Boolean, ByRef mgClient As CTempMgTaux)

        mgClient.RdpOption = ""
        mgClient.RDP = False

        If buildRdp = True Then
            If Convert.ToString(frmConfiguration.cboRdpMg.Value) = "15" Then
                mgClient.RdpOption = "15"
                mgClient.RDP = True
            ElseIf Convert.ToString(frmConfiguration.cboRdpMg.Value) = "65" Then
                mgClient.RdpOption = "65"
                mgClient.RDP = True
            Else
                Exit Sub
            End If
        End If

        LoadCommonPropertiesMg(mgClient, primeType, client)

        ' Index 0 gives "04M" and index 1 gives "25M"; any other index leaves NbMaladies unchanged
        ' from the calculator's prior value.
        If frmConfiguration.opt_Conditions.CheckedIndex = 0 Then
            mgClient.NbMaladies = "04M"
        End If

        If frmConfiguration.opt_Conditions.CheckedIndex = 1 Then
            mgClient.NbMaladies = "25M"
        End If

        ' Each flag is recomputed from the coverage combo, so at most one is True; a value other
        ' than "MG", "MGV" or "MGRDP" leaves all three False.
        mgClient.TypeRegular = (Convert.ToString(frmConfiguration.cbo_CoverageType.Value) = "MG")
        mgClient.TypeVie = (Convert.ToString(frmConfiguration.cbo_CoverageType.Value) = "MGV")
        mgClient.TypeRDP = (Convert.ToString(frmConfiguration.cbo_CoverageType.Value) = "MGRDP")

        mgClient.Exoneration = frmConfiguration.chk_ExoPrimes_Mg.Checked

        mgClient.DMA = frmConfiguration.chk_DMA_Mg.Checked

        If capital = "1" And frmConfiguration.txt_MgCapAss1.Value > 0 Then
            mgClient.CapAss = frmConfiguration.txt_MgCapAss1.Value
        End If
        If capital = "2" And frmConfiguration.txt_MgCapAss2.Value > 0 Then
            mgClient.CapAss = frmConfiguration.txt_MgCapAss2.Value
        End If

        ' ---------------------------------------------------------------
        ' DMA n'exclue pas de facto des rabais avec PRC
        ' on fait donc égal au lieu de plus faible
        ' ---------------------------------------------------------------
        If mgClient.CapAss > 500000 Then
            ' Same cap as for Vie: CapAss 600000 gives CapAssDMA 500000.
            mgClient.CapAssDMA = 500000
        Else
            mgClient.CapAssDMA = mgClient.CapAss
        End If

        If mgClient.CapAss > 0 Then
            mgClient.CalcPrimes(False)
        End If

        IncreaseProgressBar(1)

    End Sub

    ''' <summary>
    ''' Mirrors LoadCommonPropertiesVie, with the same sex and smoker mapping, but stores the term
    ''' in TempMG.
    ''' </summary>
    Private Sub LoadCommonPropertiesMg(ByRef mgClient As CTempMgTaux, ByVal primeType As eTempMG, ByVal client As c_Client)
        mgClient.Frais = mCdRomConfiguration.FraisAdminStandAlone

        mgClient.DateNaiss = client.DtNais
        mgClient.AgeDA = client.Age_DA

        If client.Sexe = "F" Then
            mgClient.Sexe = eSexe.Femme
        Else
            mgClient.Sexe = eSexe.Homme
        End If

        If UCase$(client.Fumeur) = UCase$("Oui") Then
            mgClient.Fumeur = True
        Else
            mgClient.Fumeur = False
        End If

        mgClient.TempMG = primeType

    End Sub
#End Region

End Class
