Imports Xunit

''' <summary>
''' The rules of the two databases that the quotes rest on, through the program's own modules: the number
''' counters, and one rate (the seeded one) for every client the forms accept, the codes compared as Jet
''' compares them (class "B " of the Multi list with its blank, band STB1 ' ', smoker C under 18).
''' </summary>
Public Class DataTests

    <Fact>
    Public Sub NumerosSuivants_ClientEtRepresentant_AvancentDeUn()
        Dim iNoClient As Integer = GET_Prochain_NoClient()
        Assert.Equal(iNoClient + 1, GET_Prochain_NoClient())
        Dim iNoRep As Integer = GET_Prochain_NoRep()
        Assert.Equal(iNoRep + 1, GET_Prochain_NoRep())

        ' Another connection holds the database for writing: the counters can't move, so no number is handed out.
        Dim lstNumeros As New List(Of Integer)
        Dim lstTextes As List(Of String)
        Using cnx As Common.DbConnection = CType(Activator.CreateInstance(GetType(F_Multi).Assembly.GetType("System.Data.OleDb.OleDbConnection"), GET_ConnectString_MDB(MDB_Code.Client)), Common.DbConnection)
            cnx.Open()
            cnx.BeginTransaction()
            Using cmd As Common.DbCommand = cnx.CreateCommand()
                cmd.CommandText = "UPDATE t_PKClientRep SET DernierNo_Rep = DernierNo_Rep;"
                cmd.ExecuteNonQuery()
            End Using
            lstTextes = Boites.Repondre(Sub() lstNumeros.AddRange({GET_Prochain_NoClient(), GET_Prochain_NoRep()}))
        End Using
        Assert.Equal(2, lstTextes.Count)
        Assert.Equal({0, 0}, lstNumeros)
        Assert.Equal(iNoClient + 2, GET_Prochain_NoClient())
        Assert.Equal(iNoRep + 2, GET_Prochain_NoRep())
    End Sub

    ''' <summary>
    ''' ASSUR-DETTE, ages 18 to 65: each class of the lists (with their blanks), carence, period, structure
    ''' and block finds its disability and life rate. Man of 40, class "B ", 030, 5 years, A65: DIA65 at 23.9057
    ''' per 100, so 1 000 costs 239.06.
    ''' </summary>
    <Fact>
    Public Sub AssurDette_ToutClientAccepte_TrouveSonTaux()
        Dim dTaux As Decimal
        Dim sClasses() As String = {"1A", "2A", "3A", "4A", "B ", "C "}
        Dim sCarences() As String = {"030", "060", "090"}
        Dim iPeriodes() As Integer = {2, 5, 65}
        Dim lstManques As New List(Of String)
        Dim lstTextes As List(Of String) = Boites.Repondre(
            Sub()
                Assert.Equal(239.06D, ASSDETTE_CALC_PRIME_Base(1000D, 1, "A65", "Non", "H", 5, "030", "B ", 40, dTaux))
                Assert.Equal(0.239057D, dTaux)
                For iAge As Integer = 18 To 65
                    For i As Integer = 0 To sClasses.Length - 1
                        Dim sSexe As String = If(i Mod 2 = 0, "H", "F")
                        Dim sFumeur As String = If(iAge Mod 2 = 0, "Oui", "Non")
                        Dim iPeriode As Integer = iPeriodes((iAge + i) Mod 3)
                        Dim iBloc As Short = CShort(1 + (iAge + i) Mod 2)
                        If ASSDETTE_CALC_PRIME_Base(1000D, iBloc, If(i < 3, "A65", "C10"), sFumeur, sSexe, iPeriode, sCarences(iAge Mod 3),
                                                    sClasses(i), iAge, dTaux) = 0 OrElse
                           ASSDETTE_CALC_PRIME_ASS_VIE(100000D, iBloc, iAge, sSexe, sFumeur, iPeriode, dTaux) = 0 Then
                            lstManques.Add(iAge & " " & sClasses(i) & " " & iPeriode & " bloc " & iBloc)
                        End If
                    Next
                Next
            End Sub)
        Assert.Empty(lstTextes)
        Assert.Empty(lstManques)
    End Sub

    ''' <summary>
    ''' Term life (ages 0 to 70) and critical illness (0 to 65), each term, sex, smoker (C under 18), type and
    ''' amount band: the issue rate is found. Man of 44, non-smoker, T10: 4.35 per 1000 at 100 000, 5.18 in
    ''' the blank band (under 50 000).
    ''' </summary>
    <Fact>
    Public Sub TemporairesVieEtMaladieGrave_ToutClientAccepte_TrouveSonTaux()
        Dim oVie As New CT10T20Taux With {.AgeDA = 44, .Sexe = eSexe.Homme, .Fumeur = False, .T10T20 = eT10T20.T10, .CapAss = 100000}
        Dim oMg As New CTempMgTaux
        Dim dMontants() As Decimal = {20000, 60000, 150000, 400000}
        Dim lstManques As New List(Of String)
        Dim lstTextes As List(Of String) = Boites.Repondre(
            Sub()
                Assert.True(oVie.CalcPrimes(True))
                Assert.Equal(435D, oVie.PrimeVie)
                oVie.CapAss = 40000
                Assert.True(oVie.CalcPrimes(True))
                Assert.Equal(207.2D, oVie.PrimeVie)
                For iAge As Integer = 0 To 70
                    For Each eTerme As eT10T20 In [Enum].GetValues(GetType(eT10T20))
                        oVie = New CT10T20Taux With {.AgeDA = iAge, .Sexe = If(iAge Mod 2 = 0, eSexe.Homme, eSexe.Femme),
                            .Fumeur = (CInt(eTerme) Mod 2 = 0), .T10T20 = eTerme, .CapAss = dMontants((iAge + CInt(eTerme)) Mod 4)}
                        If Not oVie.CalcPrimes() OrElse oVie.PrimeVie = 0 Then lstManques.Add("Vie " & iAge & " " & eTerme.ToString)
                        If iAge > 65 Then Continue For
                        Dim iType As Integer = iAge Mod 3
                        oMg = New CTempMgTaux With {.AgeDA = iAge, .Sexe = If(iAge Mod 2 = 0, eSexe.Femme, eSexe.Homme),
                            .Fumeur = (CInt(eTerme) Mod 2 = 1), .TempMG = CType(eTerme, eTempMG), .NbMaladies = If(iAge Mod 2 = 0, "04M", "25M"),
                            .TypeRegular = (iType = 0), .TypeVie = (iType = 1), .TypeRDP = (iType = 2), .CapAss = dMontants((iAge + CInt(eTerme) + 1) Mod 4)}
                        If Not oMg.CalcPrimes() OrElse oMg.PrimeMg = 0 Then lstManques.Add("MG " & iAge & " " & oMg.TempMG.ToString)
                    Next
                Next
            End Sub)
        Assert.Empty(lstTextes)
        Assert.Empty(lstManques)
    End Sub

End Class
