Imports System.Reflection
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinExplorerBar
Imports Xunit

''' <summary>
''' The main window as TelreNix.Main starts it (its default instance) and the forms it joins.
''' </summary>
Friend Module Principal

    ''' <summary>
    ''' Set after the first Demarrer so the DomainUnload handler is added once; without it each test
    ''' would add another Liberer call.
    ''' </summary>
    Private m_bLiberer As Boolean

    ''' <summary>fMain shown and loaded, in French, with the client form opened by its explorer item.</summary>
    Friend Function Demarrer() As fMain
        ' The default instance from My.Forms is the same fMain object for every test, so language,
        ' product and open child forms carry over between tests. That is why the lines below only
        ' show the form and reset the language when needed, instead of assuming a fresh form.
        Dim frmPrincipal As fMain = Global.IxnoDex.My.MyProject.Forms.fMain
        If Not m_bLiberer Then AddHandler AppDomain.CurrentDomain.DomainUnload, AddressOf Liberer
        m_bLiberer = True
        ' Showing the form goes through Boites.Repondre like the other UI actions here. It runs
        ' only when the form is hidden, so later tests reuse the window already open.
        If Not frmPrincipal.Visible Then Boites.Repondre(Sub() frmPrincipal.Show())
        ' Index 0 is French. The language test shows index 1 giving g_c_ANG and "EN", and index 0
        ' giving back the French labels and "FR". The index is set only when it differs, so the
        ' language change does not run again for nothing.
        If frmPrincipal.opt_Langue.CheckedIndex <> 0 Then Boites.Repondre(Sub() frmPrincipal.opt_Langue.CheckedIndex = 0)
        ' Opening the client item gives frmCli a value, which CreerClient, LireClient and Liberer
        ' all rely on.
        Cliquer(frmPrincipal, "k_grp_client", "k_i_client")
        Return frmPrincipal
    End Function

    ' The forms are disposed before the test domain unloads: under Mono the finalizer of an undisposed
    ' ToolStrip host (tbarCboClient ...) throws and the runner ends without its summary.
    Private Sub Liberer(ByVal sender As Object, ByVal e As EventArgs)
        ' The list holds fMain and the module-level form variables; forms a test never opened are
        ' Nothing and are skipped below.
        For Each frm As Form In New Form() {Global.IxnoDex.My.MyProject.Forms.fMain, frmCli, frmRep, frmAide, frmMulti, frmMultiAssDette, frmAssDette, frmPage, frmPaire, frmT10T20}
            If frm IsNot Nothing Then frm.Dispose()
        Next
    End Sub

    Friend Sub Cliquer(ByVal frmPrincipal As fMain, ByVal sGroupe As String, ByVal sItem As String)
        ' The item is looked up by group key, then item key; an unknown key fails here, before any
        ' click is raised.
        Dim oItem As UltraExplorerBarItem = frmPrincipal.U_ExplorerBar.Groups(sGroupe).Items(sItem)
        ' The click is simulated by calling fMain's ItemClick handler directly, with the same
        ' ItemEventArgs the explorer bar would pass.
        Boites.Repondre(Sub() frmPrincipal.U_ExplorerBar_ItemClick(frmPrincipal.U_ExplorerBar, New ItemEventArgs(oItem)))
    End Sub

    ''' <summary>A client made in f_Client as a person would (New, the fields, Save); returns its number.</summary>
    Friend Function CreerClient(ByVal sNom As String, ByVal sPrenom As String, ByVal dNais As Date, Optional ByVal sSexe As String = "H") As Integer
        With frmCli
            .tbarBtnNewClient.PerformClick()
            .txtNomClient.Text = sNom
            .txtPrenomClient.Text = sPrenom
            .cbo_U_Sexe.Value = sSexe
            ' The date is typed as digits without separators. The language test shows 15 March
            ' 1980 then reads "15-03-1980" in the box.
            .txtDateNais.Text = Format(dNais, "ddMMyyyy")
            Boites.Repondre(Sub() .tbarBtnSave.PerformClick())
            ' The number is read back from the form after Save. If the save was refused and the
            ' box is empty, CInt throws.
            Return CInt(.txtNoClient.Text)
        End With
    End Function

    ''' <summary>The t_Client row as stored, read through the client form's adapter (Nothing when absent).</summary>
    Friend Function LireClient(ByVal iNoClient As Integer) As dsClient.t_ClientRow
        ' A new dataset is filled each time, so the row reflects what is stored rather than the
        ' form's in-memory table.
        Dim ds As New dsClient
        frmCli.OleDbDAClient.Fill(ds.t_Client)
        ' FindBy returns Nothing when no row has that number.
        Return ds.t_Client.FindByCl_NoClient(iNoClient)
    End Function

    Friend Function NomUnique(ByVal sDebut As String) As String
        ' Ticks Mod 10000000 keeps the last seven digits (0 to 9 999 999) without zero-padding.
        ' For example, Ticks ending in 0001234 gives "Gagnon1234".
        Return sDebut & (Now.Ticks Mod 10000000).ToString
    End Function

End Module

Public Class MainTests

    ''' <summary>
    ''' Reads through its own table adapter on database 0, independent of frmRep's dataset. It
    ''' returns Nothing when no trimmed name matches, which the Assert.Null checks rely on.
    ''' </summary>
    Private Shared Function LireRep(ByVal sNom As String) As ds_LS_CLIENT.t_RepresentantRow
        Dim taRep As New ds_LS_CLIENTTableAdapters.t_RepresentantTableAdapter
        Dim tblRep As New ds_LS_CLIENT.t_RepresentantDataTable
        taRep.Connection.ConnectionString = GET_ConnectString_MDB(0)
        taRep.Fill(tblRep)
        Return tblRep.Cast(Of ds_LS_CLIENT.t_RepresentantRow).FirstOrDefault(Function(r) r.Re_Nom.Trim = sNom)
    End Function

    <Fact>
    Public Sub Representants_CodeInvalideRefuse_NouveauSauve_Detruit_DernierRefuse()
        Dim frmPrincipal As fMain = Demarrer()
        Cliquer(frmPrincipal, "k_grp_rep", "k_i_rep")
        Dim sNom As String = NomUnique("Gagnon")
        Dim lstTextes As List(Of String)
        With frmRep
            .tbarBtnNewRep.PerformClick()
            .txtCodeCourtier.Text = "AB12"
            .txtNomRep.Text = sNom
            .txtPrenomRep.Text = "Luc"
            ' The refusal must be the only message, and nothing may be stored for that name.
            lstTextes = Boites.Repondre(Sub() .tbarBtnSave.PerformClick())
            Assert.Equal({"SVP corrigez toutes les erreurs et sauvez à nouveau"}, lstTextes)
            Assert.Null(LireRep(sNom))

            ' With "AB12" refused, "ABC123" is accepted on the same unsaved entry.
            .txtCodeCourtier.Text = "ABC123"
            Boites.Repondre(Sub() .tbarBtnSave.PerformClick())
            Assert.Equal("ABC123", LireRep(sNom).Re_Code.Trim)
            ' The advisor combo shows the new entry as "Name, First name".
            Assert.Equal(sNom & ", Luc", .tbarCboRepresentant.Text)

            ' The delete confirmation is answered Yes.
            Boites.Repondre(Sub() .tbarBtnDelete.PerformClick(), DialogResult.Yes)
            Assert.Null(LireRep(sNom))

            ' The form's table down to one advisor (removed in memory only): deleting it is refused.
            Dim sPremier As String = .DsRepresentant1.t_Representant(0).Re_Nom.Trim
            ' Rows are removed only from the form's dataset and never saved. The database keeps
            ' every advisor, so LireRep still finds the first one after the refused delete.
            Do While .DsRepresentant1.t_Representant.Rows.Count > 1
                .DsRepresentant1.t_Representant.Rows.RemoveAt(1)
            Loop
            lstTextes = Boites.Repondre(Sub() .tbarBtnDelete.PerformClick(), DialogResult.Yes)
            Assert.Contains("Interdit de supprimer le dernier représentant!", lstTextes)
            Assert.NotNull(LireRep(sPremier))
        End With
    End Sub

    <Fact>
    Public Sub Langue_Anglais_ToutesLesFormesChangent_ChoixEnregistre()
        Dim frmPrincipal As fMain = Demarrer()
        ' The client is created before switching language so the date box can be checked as it
        ' converts, from 15-03-1980 to 03-15-1980.
        CreerClient(NomUnique("Langue"), "Eve", #3/15/1980#)
        Assert.Equal("15-03-1980", frmCli.txtDateNais.Text)
        Try
            Boites.Repondre(Sub() frmPrincipal.opt_Langue.CheckedIndex = 1)
            Assert.Equal(g_c_ANG, g_s_Lang)
            Assert.Equal("Premium calculations", frmPrincipal.btn_CalcPrime.Text)
            Assert.Equal("MM-dd-yyyy", frmPrincipal.sbar_Main.Panels(1).DateTimeFormat)
            Assert.Equal("Family Name:", frmRep.lblNomRep.Text)
            Assert.Equal("Family Name: ", frmCli.lblNom.Text)
            Assert.Equal("03-15-1980", frmCli.txtDateNais.Text)
            ' Reload rereads the stored settings, showing the choice was saved and not only held
            ' in memory.
            Global.IxnoDex.My.MySettings.Default.Reload()
            Assert.Equal("EN", Global.IxnoDex.My.MySettings.Default.sLangCd)
        Finally
            ' French is restored even when an assertion fails, so later tests sharing the default
            ' fMain start in French.
            Boites.Repondre(Sub() frmPrincipal.opt_Langue.CheckedIndex = 0)
        End Try
        Assert.Equal("Nom : ", frmCli.lblNom.Text)
        Global.IxnoDex.My.MySettings.Default.Reload()
        Assert.Equal("FR", Global.IxnoDex.My.MySettings.Default.sLangCd)
    End Sub

    <Fact>
    Public Sub CalculPrimes_RefuseSansClient_OuvreAssurDetteAvecLeClient()
        Dim frmPrincipal As fMain = Demarrer()
        frmPrincipal.cbo_U_Produit.Value = "Cd_AssDette"

        ' An empty new client is priced first to get the refusal; Cancel then clears the form
        ' before CreerClient.
        frmCli.tbarBtnNewClient.PerformClick()
        Dim lstTextes As List(Of String) = Boites.Repondre(Sub() frmPrincipal.btn_CalcPrime_Click(frmPrincipal.btn_CalcPrime, EventArgs.Empty))
        Assert.Contains(" L'information client est invalide ", lstTextes)
        frmCli.tbarBtnCancel.PerformClick()

        ' Born today minus 40 years, so Age_DA is expected to be exactly 40.
        CreerClient(NomUnique("Calcul"), "Marie", Today.AddYears(-40))
        lstTextes = Boites.Repondre(Sub() frmPrincipal.btn_CalcPrime_Click(frmPrincipal.btn_CalcPrime, EventArgs.Empty))
        Assert.DoesNotContain(lstTextes, Function(s) s.Contains("invalide") OrElse s.Contains("requis"))
        Assert.NotNull(frmAssDette)
        Assert.True(frmAssDette.Visible)
        Assert.Same(frmPrincipal, frmAssDette.MdiParent)
        Assert.Equal(40, frmPrincipal.m_c_LeClient.Age_DA)
        Assert.False(frmCli.Visible)
    End Sub

    <Fact>
    Public Sub ValiderProduit_AssurDette_De18a65Ans()
        Dim frmPrincipal As fMain = Demarrer()
        frmPrincipal.cbo_U_Produit.Value = "Cd_AssDette"
        Dim bValide As Boolean
        ' Both limits, 18 and 65, are accepted with no message. In the next loop, 17 and 66 each
        ' give exactly the one age message. The same age is passed as both arguments.
        For Each iAge As Integer In {18, 65}
            Assert.Empty(Boites.Repondre(Sub() bValide = frmPrincipal.VALIDER_ProduitChoisi(iAge, iAge)))
            Assert.True(bValide)
        Next
        For Each iAge As Integer In {17, 66}
            Assert.Equal({"ASSUR-DETTE - L'âge requis est de 18 à 65 ans "}, Boites.Repondre(Sub() bValide = frmPrincipal.VALIDER_ProduitChoisi(iAge, iAge)))
            Assert.False(bValide)
        Next
    End Sub

    <Fact>
    Public Sub Parametres_SauvegardesEtPoussesDansAssurDette()
        Dim frmPrincipal As fMain = Demarrer()
        CreerClient(NomUnique("Param"), "Luc", Today.AddYears(-40))
        frmPrincipal.cbo_U_Produit.Value = "Cd_AssDette"
        Boites.Repondre(Sub() frmPrincipal.btn_CalcPrime_Click(frmPrincipal.btn_CalcPrime, EventArgs.Empty))
        ' A snapshot of the configuration is taken first. The test writes the opposite flag, and
        ' the Finally puts both values back through the same dialog.
        Dim oAvant As New C_CdRomConfig
        oAvant.LoadConfig()
        Try
            Parametrer(frmPrincipal, Not oAvant.ForceSommaireT10T20, 150000D)
            Dim oApres As New C_CdRomConfig
            oApres.LoadConfig()
            Assert.Equal(Not oAvant.ForceSommaireT10T20, oApres.ForceSommaireT10T20)
            Assert.Equal(150000D, oApres.T10T20_CAPASS1)
            Assert.Equal(150000D, frmAssDette.txt_CapAss1.Value)
            Assert.Equal(Not oAvant.ForceSommaireT10T20, frmAssDette.chk_T10T20_Abregee.Checked)
        Finally
            Parametrer(frmPrincipal, oAvant.ForceSommaireT10T20, oAvant.T10T20_CAPASS1)
        End Try
    End Sub

    ' The hidden Parameters item: the dialog gets the values and is saved, as a person would do it.
    Private Shared Sub Parametrer(ByVal frmPrincipal As fMain, ByVal bSommaire As Boolean, ByVal dCapAss1 As Decimal)
        ' The dialog is opened by Cliquer, so the code that fills it must run while it is open.
        ' This Windows Forms timer polls Application.OpenForms every 200 ms. Using disposes the
        ' timer when Cliquer returns.
        Using t As New Timer With {.Interval = 200}
            AddHandler t.Tick, Sub()
                                   For Each frm As Form In Application.OpenForms
                                       If TypeOf frm Is F_Parametres Then
                                           ' Stopped before filling, so a later tick cannot click
                                           ' OK on the dialog a second time.
                                           t.Stop()
                                           With DirectCast(frm, F_Parametres)
                                               .chk_SommaireT10T20.Checked = bSommaire
                                               .txt_CapAss1.Value = dCapAss1
                                               .cmd_OK.PerformClick()
                                           End With
                                           Exit For
                                       End If
                                   Next
                               End Sub
            ' Started before the click, because Cliquer does not return while the dialog stays
            ' open.
            t.Start()
            Cliquer(frmPrincipal, "k_grp_options", "k_i_parametres")
        End Using
    End Sub

    <Fact>
    Public Sub Version_DoubleClicSurLaBarreEtat()
        Dim frmPrincipal As fMain = Demarrer()
        ' OnDoubleClick is protected, so reflection raises the status bar's DoubleClick as a
        ' user's double click would. Panel 0 must then start with " Version ".
        GetType(Control).GetMethod("OnDoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(frmPrincipal.sbar_Main, {EventArgs.Empty})
        Assert.StartsWith(" Version ", frmPrincipal.sbar_Main.Panels(0).Text)
    End Sub

End Class
