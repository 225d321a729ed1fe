Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' The client form as fMain opens it: new client saved with its ages, the delete mode, the client checks,
''' and the age rules of TelreNix they rest on.
''' </summary>
Public Class ClientTests

    <Fact>
    Public Sub NouveauClient_Sauve_AgesAffiches_PuisModifie()
        Demarrer()
        Dim sNom As String = NomUnique("Roy")
        ' Birthday in two months: 29 at the last birthday, 30 at the nearest.
        Dim dNais As Date = Today.AddYears(-30).AddMonths(2)
        Dim iNoClient As Integer = CreerClient(sNom, "Anne", dNais, "F")

        Dim oRow As dsClient.t_ClientRow = LireClient(iNoClient)
        Assert.Equal(sNom, oRow.Cl_Nom.Trim)
        Assert.Equal("F", oRow.Cl_Sexe)
        Assert.Equal(dNais, oRow.Cl_DtNais.Date)
        ' The expected text is the age at the last birthday, then the age at the nearest birthday
        ' after PPA.
        Assert.Equal("29 (PPA = 30)", frmCli.txtAge.Text)
        Assert.Equal(sNom & ", Anne", frmCli.tbarCboClient.Text)

        ' Modify must be clicked before the name can be edited, and the save runs inside
        ' Boites.Repondre so any message box it shows gets OK instead of blocking the test.
        frmCli.tbarBtnModifer.PerformClick()
        frmCli.txtNomClient.Text = sNom & "B"
        Boites.Repondre(Sub() frmCli.tbarBtnSave.PerformClick())
        Assert.Equal(sNom & "B", LireClient(iNoClient).Cl_Nom.Trim)
        ' The current client keeps the same number, so the edit changed the existing row rather
        ' than adding one.
        Assert.Equal(iNoClient, frmCli.GET_ClientActuel.No_Client)
    End Sub

    <Fact>
    Public Sub ModeDestruction_DetruitLeClientChoisi_PuisEnSort()
        Dim frmPrincipal As fMain = Demarrer()
        Dim iNoClient As Integer = CreerClient(NomUnique("Detruit"), "Paul", #5/5/1970#)

        ' The handler is called directly, and Repondre answers any box it shows; the mode then
        ' shows the delete grid and disables the main form's delete button.
        Boites.Repondre(Sub() frmPrincipal.cmd_Client_Delete_Click(frmPrincipal.cmd_Client_Delete, EventArgs.Empty))
        Assert.True(frmCli.grd_Cli_Del.Visible)
        Assert.False(frmPrincipal.cmd_Client_Delete.Enabled)
        ' Only the row of the client created above is selected, so exactly one client is deleted
        ' and the count text reads 1.
        For Each oRow In frmCli.grd_Cli_Del.Rows
            oRow.Selected = (CInt(oRow.Cells("Cl_NoClient").Value) = iNoClient)
        Next
        ' Yes answers the box the delete shows.
        Boites.Repondre(Sub() frmCli.cmd_Delete.PerformClick(), DialogResult.Yes)
        Assert.Null(LireClient(iNoClient))
        Assert.Equal("1 client(s) détruit(s)", frmCli.txt_Cli_Del.Text)

        ' Leaving the mode hides the grid, shows the client layout again and enables the main
        ' form's delete button again.
        Boites.Repondre(Sub() frmCli.cmd_Quit_Delete.PerformClick())
        Assert.False(frmCli.grd_Cli_Del.Visible)
        Assert.True(frmCli.tlpClient.Visible)
        Assert.True(frmPrincipal.cmd_Client_Delete.Enabled)
    End Sub

    <Fact>
    Public Sub Client_NomVide_PuisDateFuture_RefusesAvecLeMessageDeLaForme()
        Demarrer()
        With frmCli
            .tbarBtnNewClient.PerformClick()
            ' The new client's number is read before saving, so the test can check later that the
            ' refused saves wrote no row under it.
            Dim iNoClient As Integer = CInt(.txtNoClient.Text)
            .txtPrenomClient.Text = "Anne"
            .txtDateNais.Text = "01011980"
            ' With the name empty, the save shows exactly one box with this text and sets the
            ' error on the name field.
            Assert.Equal({"SVP corrigez toutes les erreurs et sauvez à nouveau"}, Boites.Repondre(Sub() .tbarBtnSave.PerformClick()))
            Assert.Equal("Le nom est invalide!", .NomErrorProvider.GetError(.txtNomClient))

            .txtNomClient.Text = "Futur"
            .txtDateNais.Text = Format(Today.AddYears(1), "ddMMyyyy")
            ' Contains is used here because this save may show more than one box.
            Dim lstTextes As List(Of String) = Boites.Repondre(Sub() .tbarBtnSave.PerformClick())
            Assert.Contains("L'âge du client est inférieur à 0 ans.", lstTextes)
            Assert.Equal("L'âge du client est inférieur à 0 ans.", .DateNaisErrorProvider.GetError(.txtDateNais))
            Assert.Null(LireClient(iNoClient))
            .tbarBtnCancel.PerformClick()
        End With
    End Sub

    <Fact>
    Public Sub Ages_AuDernierEtAuPlusProcheAnniversaire()
        ' The 1990 birthday has not come by 1 April 2014, so the age is 23; on 1 September 2014 it
        ' counts that day, giving 24.
        Assert.Equal(23, CALC_AGE_DA(#9/1/1990#, #4/1/2014#))
        Assert.Equal(24, CALC_AGE_DA(#9/1/1990#, #9/1/2014#))
        ' Born 29 February: the birthday counts on 28 February of a common year.
        Assert.Equal(21, CALC_AGE_DA(#2/29/2000#, #2/28/2021#))
        ' A birth date one day ahead gives 0, not a negative age.
        Assert.Equal(0, CALC_AGE_DA(Today.AddDays(1)))

        Dim dIlYa40Ans As Date = Today.AddYears(-40)
        Assert.Equal(39, CALC_AGE_DA(dIlYa40Ans.AddMonths(2)))
        ' A birthday two months ahead is nearer than the last one, so the nearest-birthday age is
        ' 40; seven months ahead, the last one is nearer, giving 39.
        Assert.Equal(40, CInt(CALC_AGE_PPA(dIlYa40Ans.AddMonths(2))))
        Assert.Equal(39, CInt(CALC_AGE_PPA(dIlYa40Ans.AddMonths(7))))
        ' On 1 April 2014 the birthday is five months away, so the nearest-birthday age is 24
        ' while the last-birthday age is 23.
        Assert.Equal(24, CInt(CALC_AGE_PPA(#9/1/1990#, #4/1/2014#)))
    End Sub

End Class
