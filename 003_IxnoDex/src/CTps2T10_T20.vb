' Computes term life insurance premiums from rate tables in an Access-style database read through
' OLE DB. CT10T20Cnap turns plan, sex, smoker status, age, duration and a capital band into one
' query on t_t10t20cnap and returns its CNAP value. CT10T20Taux is a stateful calculator: the
' caller sets plan, sex, smoker flag, AgeDA, Duree, capitals, fees and rider flags, then calls
' CalcPrimes. CalcPrimes opens the shared connection and computes the life premium, then the DMA,
' Exo and RDP riders in that order, because Exo and RDP are charged on the running total of the
' earlier premiums. The Prime properties then read the stored results, with monthly figures taken
' as 9% of the annual ones, and Option Compare Text makes every string = comparison here
' case-insensitive.
Option Compare Text

Imports System.Data.OleDb

''' <summary>
''' Looks up one CNAP value per call; each call opens and closes the connection it keeps for its
''' whole lifetime.
''' </summary>
Public Class CT10T20Cnap

    ''' <summary>
    ''' Created once in the constructor and opened only for the length of one GetCNAP call, so calls
    ''' on the same instance must not overlap, since opening an already open connection throws.
    ''' </summary>
    Private dbConnection As OleDbConnection

    Sub New()
        ' The connection string comes from GET_ConnectString_MDB(1), the same source CT10T20Taux
        ' uses.
        dbConnection = New OleDbConnection(GET_ConnectString_MDB(1))
    End Sub

    ''' <summary>
    ''' Returns 0 when no row matches or when the query fails, so a zero result cannot tell those
    ''' cases apart; if several rows match, the last one read wins.
    ''' </summary>
    Public Function GetCNAP(ByVal qT10T20 As eT10T20, _
                            ByVal qSexe As eSexe, _
                            ByVal qFumeur As Boolean, _
                            ByVal qAge As Integer, _
                            ByVal qDuree As Integer, _
                            ByVal qCapAss As Decimal) As Double
        Dim oRowData As OleDbDataReader
        Dim oCmdData As OleDbCommand = New OleDbCommand()

        ' Stays 0 unless the reader yields at least one row.
        GetCNAP = 0

        ' All criteria are written into the SQL text as literals; e.g. T20, Femme, smoker, age 40,
        ' duration 20 and capital 150000 give "... Cd_Plan = 'TV20R' AND Sexe = 'F' AND Fumeur =
        ' 'S' AND Age = 40 AND Duree = 20 AND Tranche = 2".
        Dim sSQL = Me.BldSqlGetCnap(qT10T20, qSexe, qFumeur, qAge, qDuree, qCapAss)

        'execute SQL to get data
        dbConnection.Open()

        oCmdData.Connection = dbConnection
        oCmdData.CommandText = sSQL

        ' The Open call sits before this Try, so a failure to open reaches the caller, while query
        ' and conversion errors are handled below.
        Try
            oRowData = oCmdData.ExecuteReader()
            While oRowData.Read()
                ' The value goes through Decimal before Double, so a value that cannot convert to
                ' Decimal raises here and lands in the Catch.
                GetCNAP = Convert.ToDouble(Convert.ToDecimal(oRowData.Item("CNAP")))
            End While
        Catch ex As Exception
            ' The error is shown to the user and swallowed; the caller still receives whatever
            ' GetCNAP held, normally 0.
            MsgBox(ex.Message)
        Finally
            ' Close errors are ignored so they cannot replace the outcome of the query.
            Try
                dbConnection.Close()
            Catch
            End Try

        End Try

    End Function

    ''' <summary>
    ''' String overload: "F" in any case gives Femme and anything else, including an empty string,
    ''' gives Homme; "Oui" in any case means smoker and any other text means non-smoker.
    ''' </summary>
    Public Function GetCNAP(ByVal qeT10T20 As eT10T20, _
                        ByVal qsSexe As String, _
                        ByVal qsFumeur As String, _
                        ByVal qiAge As Integer, _
                        ByVal qiDuree As Integer, _
                        ByVal qdCapAss As Decimal) As Double
        Dim bFumeur As Boolean
        Dim ceSexe As eSexe
        If UCase(qsSexe) = UCase("F") Then
            ceSexe = eSexe.Femme
        Else
            ceSexe = eSexe.Homme
        End If
        If UCase(qsFumeur) = UCase("Oui") Then
            bFumeur = True
        Else
            bFumeur = False
        End If
        Return GetCNAP(qeT10T20, ceSexe, bFumeur, qiAge, qiDuree, qdCapAss)
    End Function

    ''' <summary>
    ''' The WHERE 1=1 start lets each following criterion begin with AND.
    ''' </summary>
    Private Function BldSqlGetCnap(ByVal qT10T20 As eT10T20, _
                                  ByVal qSexe As eSexe, _
                                  ByVal qFumeur As Boolean, _
                                  ByVal qAge As Integer, _
                                  ByVal qDuree As Integer, _
                                  ByVal qCapAss As Decimal) As String
        BldSqlGetCnap = ""

        BldSqlGetCnap = "SELECT "
        BldSqlGetCnap &= "* "
        BldSqlGetCnap &= "FROM "
        BldSqlGetCnap &= " t_t10t20cnap "

        BldSqlGetCnap &= "WHERE 1=1 "
        ' A plan not handled by Plan2CdPlan puts an empty code into this criterion.
        BldSqlGetCnap &= "AND Cd_Plan = '" & Plan2CdPlan(qT10T20) & "' "

        If qSexe = eSexe.Femme Then
            BldSqlGetCnap &= "AND Sexe = 'F' "
        Else
            BldSqlGetCnap &= "AND Sexe = 'M' "
        End If

        ' Under 18 the 'C' rows are used whatever qFumeur says; from 18 up, qFumeur picks 'S' or
        ' 'N'.
        If qAge < 18 Then
            BldSqlGetCnap &= "AND Fumeur = 'C' "
        Else
            If qFumeur Then
                BldSqlGetCnap &= "AND Fumeur = 'S' "
            Else
                BldSqlGetCnap &= "AND Fumeur = 'N' "
            End If
        End If

        BldSqlGetCnap &= "AND Age = " & qAge.ToString & " "
        BldSqlGetCnap &= "AND Duree = " & qDuree.ToString & " "
        ' Tranche is written unquoted, as a number, unlike the quoted text criteria above.
        BldSqlGetCnap &= "AND Tranche = " & Cap2Tranche(qCapAss) & " "

    End Function

    ''' <summary>
    ''' Maps each known plan to its code; any other value returns an empty string.
    ''' </summary>
    Private Function Plan2CdPlan(ByVal qT10T20 As eT10T20) As String
        Select Case qT10T20
            Case eT10T20.T10
                Plan2CdPlan = "TV10R"
            Case eT10T20.T15
                Plan2CdPlan = "TV15R"
            Case eT10T20.T20
                Plan2CdPlan = "TV20R"
            Case eT10T20.T25
                Plan2CdPlan = "TV25R"
            Case eT10T20.T30
                Plan2CdPlan = "TV30R"
            Case eT10T20.T80
                Plan2CdPlan = "TV80N"
            Case Else
                Plan2CdPlan = ""
        End Select
    End Function

    ''' <summary>
    ''' Bands are half-open: 99999.99 gives "1", 100000 gives "2", 249999.99 gives "2" and 250000
    ''' gives "3"; GetTauxVieSQL instead places 250000 in its '02' band.
    ''' </summary>
    Private Function Cap2Tranche(ByVal qCapAss As Decimal) As String
        If qCapAss < 100000 Then
            Cap2Tranche = "1"
        ElseIf qCapAss < 250000 Then
            Cap2Tranche = "2"
        Else
            Cap2Tranche = "3"
        End If
    End Function

End Class

''' <summary>
''' Holds one quote's inputs and computed premiums; CalcPrimes must run after the inputs are set and
''' before the Prime properties are read.
''' </summary>
Public Class CT10T20Taux

    ''' <summary>
    ''' Flat amount added to each exoneration premium in GetPrimeExo, before rounding.
    ''' </summary>
    Const FeeExo = 7.5
    Const FeeRdp = 93.75

    Private ceT10T20 As eT10T20
    Private ceSexe As eSexe
    Private cbFumeur As Boolean = False
    ''' <summary>
    ''' Feeds only the Age property; rate lookups and the end-of-contract age checks use AgeDA
    ''' instead.
    ''' </summary>
    Private cdDateNaiss As Date
    ''' <summary>
    ''' Age at which rates are looked up; it selects the AGE row in every rate query and the 'C'
    ''' smoker row when under 18.
    ''' </summary>
    Private ciAgeDA As Integer = 0
    Private ciDuree As Integer = 0
    Private cbDMA As Boolean = False
    Private cbExoneration As Boolean = False
    Private cnCapAss As Decimal = 0
    ''' <summary>
    ''' Capital used only for the DMA rider, separate from CapAss.
    ''' </summary>
    Private cnCapAssDMA As Decimal = 0
    Private cnFrais As Decimal = 0
    Private cbRdp As Boolean = False
    ''' <summary>
    ''' CalcPrimes acts only on "15" or "65"; any other text leaves the RDP premium at 0.
    ''' </summary>
    Private csRrdpOption As String = ""
    ''' <summary>
    ''' The four premium fields below are written only by CalcPrimes, which resets them to 0 at its
    ''' start.
    ''' </summary>
    Private cnPrimeVie As Decimal = 0
    Private cnPrimeExo As Decimal = 0
    Private cnPrimeDMA As Decimal = 0
    Private cnPrimeRdp As Decimal = 0
    ''' <summary>
    ''' The plan flags are set by the T10T20 setter, which never clears them, so after a plan change
    ''' the earlier flag is still True until Clear runs.
    ''' </summary>
    Private cbHasT10 As Boolean = False
    Private cbHasT15 As Boolean = False
    Private cbHasT20 As Boolean = False
    Private cbHasT25 As Boolean = False
    Private cbHasT30 As Boolean = False
    Private cbHasT80 As Boolean = False

    'used to compute Exo and RDP primes
    Private cnAccumulatedPremiums As Decimal = 0

    Private dbConnection As OleDbConnection

    Sub New()
        dbConnection = New OleDbConnection(GET_ConnectString_MDB(1))
    End Sub

    ''' <summary>
    ''' Returns every input and result to its default so the instance can take a new quote; the
    ''' connection is kept.
    ''' </summary>
    Sub Clear()
        ceT10T20 = eT10T20.T10
        ceSexe = eSexe.Homme
        cbFumeur = False
        cdDateNaiss = Nothing
        ciAgeDA = 0
        ciDuree = 0
        cbDMA = False
        cbExoneration = False
        cnCapAss = 0
        cnCapAssDMA = 0
        cnFrais = 0
        cbRdp = False
        csRrdpOption = ""
        cnPrimeVie = 0
        cnPrimeExo = 0
        cnPrimeDMA = 0
        cnPrimeRdp = 0
        cbHasT10 = False
        cbHasT15 = False
        cbHasT20 = False
        cbHasT25 = False
        cbHasT30 = False
        cbHasT80 = False

        cnAccumulatedPremiums = 0

    End Sub

    Property T10T20() As eT10T20
        Get
            Return ceT10T20
        End Get
        Set(ByVal Value As eT10T20)
            ' Also raises the matching HasT flag; no flag is lowered here.
            ceT10T20 = Value
            If Value = eT10T20.T10 Then HasT10 = True
            If Value = eT10T20.T15 Then HasT15 = True
            If Value = eT10T20.T20 Then HasT20 = True
            If Value = eT10T20.T25 Then HasT25 = True
            If Value = eT10T20.T30 Then HasT30 = True
            If Value = eT10T20.T80 Then HasT80 = True
        End Set
    End Property
    Property Sexe() As eSexe
        Get
            Return ceSexe
        End Get
        Set(ByVal Value As eSexe)
            ceSexe = Value
        End Set
    End Property
    Property Fumeur() As Boolean
        Get
            Return cbFumeur
        End Get
        Set(ByVal Value As Boolean)
            cbFumeur = Value
        End Set
    End Property
    Property DateNaiss() As Date
        Get
            Return cdDateNaiss
        End Get
        Set(ByVal Value As Date)
            cdDateNaiss = Value
        End Set
    End Property

    Property AgeDA() As Integer
        Get
            Return ciAgeDA
        End Get
        Set(ByVal Value As Integer)
            ciAgeDA = Value
        End Set
    End Property

    ReadOnly Property Age() As Integer
        Get
            ' Recomputed on each read from DateNaiss and today's date, so it can change between
            ' reads and is independent of AgeDA.
            Dim qdAge As Integer = YearsBetweenDates(Me.DateNaiss, Now.Date)
            Return qdAge
        End Get
    End Property
    Property Duree() As Integer
        Get
            Return ciDuree
        End Get
        Set(ByVal Value As Integer)
            ciDuree = Value
        End Set
    End Property
    Property DMA() As Boolean
        Get
            Return cbDMA
        End Get
        Set(ByVal Value As Boolean)
            cbDMA = Value
        End Set
    End Property
    Property Exoneration() As Boolean
        Get
            Return cbExoneration
        End Get
        Set(ByVal Value As Boolean)
            cbExoneration = Value
        End Set
    End Property
    Property RDP() As Boolean
        Get
            Return cbRdp
        End Get
        Set(ByVal Value As Boolean)
            ' Turning RDP off also erases the option, so turning it on again needs RdpOption to be
            ' set again.
            cbRdp = Value
            If cbRdp = False Then
                Me.csRrdpOption = ""
            End If
        End Set
    End Property
    Property RdpOption() As String
        Get
            Return csRrdpOption
        End Get
        Set(ByVal Value As String)
            csRrdpOption = Value
        End Set
    End Property
    Property CapAss() As Decimal
        Get
            Return cnCapAss
        End Get
        Set(ByVal Value As Decimal)
            cnCapAss = Value
        End Set
    End Property
    Property CapAssDMA() As Decimal
        Get
            Return cnCapAssDMA
        End Get
        Set(ByVal Value As Decimal)
            cnCapAssDMA = Value
        End Set
    End Property
    Property Frais() As Decimal
        Get
            Return cnFrais
        End Get
        Set(ByVal Value As Decimal)
            cnFrais = Value
        End Set
    End Property

    ''' <summary>
    ''' Nine percent of the annual fees, e.g. Frais 100 gives 9.00, rounded by the same helper as
    ''' the other monthly amounts.
    ''' </summary>
    ReadOnly Property FraisMens() As Decimal
        Get
            'ici, il faut arrondir au 100
            Return ArrondirMtDecimal_2decimalesT10T20(Me.Frais * CDec(0.09))
        End Get
    End Property

    ReadOnly Property PrimeVie() As Decimal
        Get
            Return cnPrimeVie
        End Get
    End Property

    ReadOnly Property PrimeVieMens() As Decimal
        Get
            ' Monthly life premium, e.g. a PrimeVie of 250 gives 22.50 before rounding.
            Return ArrondirMtDecimal_2decimalesT10T20(PrimeVie * CDec(0.09))
        End Get
    End Property

    ReadOnly Property PrimeExo() As Decimal
        Get
            Return cnPrimeExo
        End Get
    End Property

    ReadOnly Property PrimeExoMens() As Decimal
        Get
            Return ArrondirMtDecimal_2decimalesT10T20(PrimeExo * CDec(0.09))
        End Get
    End Property

    ReadOnly Property PrimeDMA() As Decimal
        Get
            ' The stored DMA premium was already rounded in GetPrimeDMA and is passed through the
            ' rounding helper again on each read.
            Return ArrondirMtDecimal_2decimalesT10T20(cnPrimeDMA)
        End Get
    End Property

    ReadOnly Property PrimeDMAMens() As Decimal
        Get
            Return ArrondirMtDecimal_2decimalesT10T20(PrimeDMA * CDec(0.09))
        End Get
    End Property

    ReadOnly Property PrimeRdp() As Decimal
        Get
            Return cnPrimeRdp
        End Get
    End Property

    ReadOnly Property PrimeRdpMens() As Decimal
        Get
            Return ArrondirMtDecimal_2decimalesT10T20(PrimeRdp * CDec(0.09))
        End Get
    End Property

    ''' <summary>
    ''' Adds the raw stored fields, fees included, and rounds once; passing False leaves out the RDP
    ''' premium.
    ''' </summary>
    Readonly Property PrimeTotalAnnuel(Optional ByVal bIncludeRdp As Boolean = True) As Decimal
        Get
            If bIncludeRdp Then
                Return ArrondirMtDecimal_2decimalesT10T20(cnPrimeVie + cnPrimeDMA + cnPrimeExo + cnPrimeRdp + cnFrais)
            Else
                Return ArrondirMtDecimal_2decimalesT10T20(cnPrimeVie + cnPrimeDMA + cnPrimeExo + cnFrais)
            End If
        End Get
    End Property

    ''' <summary>
    ''' Membre par défaut : obj(True) est PrimeTotalAnnuel(True).
    ''' </summary>
    Default ReadOnly Property PrimeTotalAnnuelRdp(ByVal bIncludeRdp As Boolean) As Decimal
        Get
            ' Lets obj(False) give the annual total without RDP.
            Return PrimeTotalAnnuel(bIncludeRdp)
        End Get
    End Property

    ReadOnly Property PrimeTotalMens() As Decimal
        Get
            PrimeTotalMens = 0
            ' Sums monthly parts that are each rounded on their own, so the result can differ
            ' slightly from 9% of PrimeTotalAnnuel.
            PrimeTotalMens = ArrondirMtDecimal_2decimalesT10T20(CDec(PrimeVieMens)) + _
                        ArrondirMtDecimal_2decimalesT10T20(CDec(PrimeDMAMens)) + _
                        ArrondirMtDecimal_2decimalesT10T20(CDec(PrimeExoMens)) + _
                        ArrondirMtDecimal_2decimalesT10T20(CDec(PrimeRdpMens)) + _
                        ArrondirMtDecimal_2decimalesT10T20(CDec(FraisMens))

        End Get
    End Property

    ReadOnly Property PrimeTotalMensSansFrais() As Decimal
        Get
            PrimeTotalMensSansFrais = 0
            ' Same sum as PrimeTotalMens without the monthly fees.
            PrimeTotalMensSansFrais = ArrondirMtDecimal_2decimalesT10T20(CDec(PrimeVieMens)) + _
                        ArrondirMtDecimal_2decimalesT10T20(CDec(PrimeDMAMens)) + _
                        ArrondirMtDecimal_2decimalesT10T20(CDec(PrimeExoMens)) + _
                        ArrondirMtDecimal_2decimalesT10T20(CDec(PrimeRdpMens))
        End Get
    End Property

    ReadOnly Property PrimeVieAvecFraisAdminMens() As Decimal
        Get
            ' Adds two amounts that are already rounded, then rounds the sum again.
            Return ArrondirMtDecimal_2decimalesT10T20(PrimeVieMens + FraisMens)
        End Get
    End Property

    ''' <summary>
    ''' The HasT properties are plain storage; besides these setters, only the T10T20 setter and
    ''' Clear change them.
    ''' </summary>
    Property HasT10() As Boolean
        Get
            HasT10 = cbHasT10
        End Get
        Set(ByVal Value As Boolean)
            cbHasT10 = Value
        End Set
    End Property

    Property HasT15() As Boolean
        Get
            Return cbHasT15
        End Get
        Set(ByVal Value As Boolean)
            cbHasT15 = Value
        End Set
    End Property

    Property HasT20() As Boolean
        Get
            HasT20 = cbHasT20
        End Get
        Set(ByVal Value As Boolean)
            cbHasT20 = Value
        End Set
    End Property

    Property HasT25() As Boolean
        Get
            HasT25 = cbHasT25
        End Get
        Set(ByVal Value As Boolean)
            cbHasT25 = Value
        End Set
    End Property

    Property HasT30() As Boolean
        Get
            HasT30 = cbHasT30
        End Get
        Set(ByVal Value As Boolean)
            cbHasT30 = Value
        End Set
    End Property

    Property HasT80() As Boolean
        Get
            HasT80 = cbHasT80
        End Get
        Set(ByVal Value As Boolean)
            cbHasT80 = Value
        End Set
    End Property

    ''' <summary>
    ''' Returns True on success and False when no life rate exists or any other error occurs (the
    ''' latter shown in a message box); with exceptionIfNoPremium True the NonAssurableException is
    ''' rethrown instead, after the connection is closed.
    ''' </summary>
    Public Function CalcPrimes(Optional ByVal exceptionIfNoPremium As Boolean = False) As Boolean

        Dim bReturn As Boolean = True

        Try
            ' Riders that are not computed in this run must read as 0, both in the totals and in
            ' the running base below.
            cnPrimeVie = 0
            cnPrimeDMA = 0
            cnPrimeExo = 0
            cnPrimeRdp = 0

            ' Age at the end of the contract; e.g. AgeDA 45 and Duree 20 give 65, which still
            ' allows DMA (under 71) but excludes Exo (needs under 65) and RDP (needs 50 or less).
            Dim iAgeAssureVB_Fin_Contrat As Integer = AgeDA + Duree

            ' Opened inside the Try so the Finally always closes it; GetPrimeVie receives True
            ' when Duree is 0, which selects the duration-0 rate row.
            dbConnection.Open()

            'A la soumission pas de durée, donc durée=0
            Me.cnPrimeVie = GetPrimeVie(Duree = 0)

            ' The running base starts from the life premium; the additions below add 0 for any
            ' rider skipped this run.
            Me.cnAccumulatedPremiums = cnPrimeVie

            ' DMA applies only when selected and the end age is under 71, so 70 qualifies and 71
            ' does not.
            If Me.cbDMA And iAgeAssureVB_Fin_Contrat < 71 Then Me.cnPrimeDMA = GetPrimeDMA()
            Me.cnAccumulatedPremiums += cnPrimeDMA

            ' Computed after DMA so that the exoneration base already includes the DMA premium.
            If Me.cbExoneration And iAgeAssureVB_Fin_Contrat < 65 Then Me.cnPrimeExo = GetPrimeExo()
            Me.cnAccumulatedPremiums += cnPrimeExo

            ' RDP comes last and is charged on life plus DMA plus Exo; option "15" yields a
            ' premium only for T15 and T30, option "65" only for T80, and in both cases only when
            ' the end age is 50 or less.
            If cbRdp Then
                If Me.RdpOption = "15" Then

                    Select Case Me.T10T20
                        Case eT10T20.T10
                            Me.cnPrimeRdp = 0

                        Case eT10T20.T15
                            If iAgeAssureVB_Fin_Contrat <= 50 Then
                                Me.cnPrimeRdp = GetPrimeRDP()
                            End If

                        Case eT10T20.T20
                            Me.cnPrimeRdp = 0

                        Case eT10T20.T25
                            Me.cnPrimeRdp = 0

                        Case eT10T20.T30
                            If iAgeAssureVB_Fin_Contrat <= 50 Then
                                Me.cnPrimeRdp = GetPrimeRDP()
                            End If

                        Case eT10T20.T80
                            Me.cnPrimeRdp = 0

                        Case Else
                            Me.cnPrimeRdp = 0
                    End Select

                ElseIf Me.RdpOption = "65" Then

                    Select Case Me.T10T20
                        Case eT10T20.T10
                            Me.cnPrimeRdp = 0

                        Case eT10T20.T15
                            Me.cnPrimeRdp = 0

                        Case eT10T20.T20
                            Me.cnPrimeRdp = 0

                        Case eT10T20.T25
                            Me.cnPrimeRdp = 0

                        Case eT10T20.T30
                            Me.cnPrimeRdp = 0

                        Case eT10T20.T80
                            ' Leaving this branch empty keeps the 0 set at the start of the run.
                            If iAgeAssureVB_Fin_Contrat > 50 Then
                                '+ de 50ans RDP n'est pas offerte
                                'Pas de prime
                            Else
                                Me.cnPrimeRdp = GetPrimeRDP()
                            End If
                        Case Else
                            Me.cnPrimeRdp = 0
                    End Select

                End If

            End If

        Catch ex As NonAssurableException
            ' Premiums computed before the failure stay in their fields; the accumulator is
            ' rebuilt on the next run.
            bReturn = False
            If exceptionIfNoPremium Then
                Throw ex
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            ' Any other failure, including an error from a rider lookup, leaves the earlier
            ' premiums stored and returns False.
            bReturn = False
        Finally
            Try
                ' A failing Close is ignored so it cannot hide the result or the rethrown
                ' exception.
                dbConnection.Close()
            Catch
                ' do nothing 
            End Try
        End Try

        Return bReturn

    End Function

    ''' <summary>
    ''' Needs the connection already open by CalcPrimes; with pbA_Emission True it uses the
    ''' duration-0 rate row and binds only the age.
    ''' </summary>
    Private Function GetPrimeVie(ByVal pbA_Emission As Boolean) As Decimal
        Dim bHasValue As Boolean = False

        Dim oCmdTaux As OleDbCommand = New OleDbCommand()
        Dim oParamTaux As OleDbParameter
        Dim oRowTaux As OleDbDataReader

        GetPrimeVie = 0

        Dim sSQLTaux = GetTauxVieSQL(pbA_Emission)

        oCmdTaux.Connection = dbConnection
        oCmdTaux.CommandText = sSQLTaux

        ' associate parameters with command
        Try

            ' OLE DB binds parameters by position, so AGE is added before DUREE to follow their
            ' order in the SQL text.
            oParamTaux = New OleDbParameter("@AGE", OleDbType.Integer) : oParamTaux.Value = AgeDA   : oCmdTaux.Parameters.Add(oParamTaux)

            If pbA_Emission = False Then
                ' Bound only when the SQL contains the DUREE placeholder, i.e. when the duration-0
                ' row is not used.
                oParamTaux = New OleDbParameter("@DUREE", OleDbType.Integer) : oParamTaux.Value = Duree : oCmdTaux.Parameters.Add(oParamTaux)
            End If

            ' execute query to populate reader
            oRowTaux = oCmdTaux.ExecuteReader()

            ' retrieve values from data reader into simple variables
            While oRowTaux.Read()
                ' Records that at least one rate row matched; with several rows, the last one read
                ' sets the premium.
                bHasValue = True
                'On a taux par 1000, donc /1000 et on a prime par année pour 1000$, donc on multiplie par cap/1000, soit /1000*Cap
                'Ensuite, on a une première arrondie (au nickel) d'ou la fonction ArrondirMtDecimal  
                GetPrimeVie = (Me.CapAss / 1000D) * Convert.ToDecimal(oRowTaux.Item("TAUX"))
                ' E.g. CapAss 150000 and TAUX 2.4 give 150 * 2.4 = 360 before rounding.
                GetPrimeVie = ArrondirMtDecimal_2decimalesT10T20(GetPrimeVie)
            End While
            ' Closed before the next rider command runs on the same connection.
            oRowTaux.Close()

            ' Any other error in this method is passed on to CalcPrimes. Only "no row"
            ' reaches CalcPrimes as NonAssurableException.
            If bHasValue = False Then
                ' No life rate means the case cannot be insured; unlike the riders, this stops
                ' CalcPrimes.
                Throw New NonAssurableException("Aucune prime trouvé pour ->Sexe: " & Sexe & " ->Age: " & AgeDA & " ->Fumeur: " & Fumeur)
            End If

        Catch ex As NonAssurableException
            Throw ex
        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' Builds the life rate query for the current plan, sex, smoker status, capital band and,
    ''' unless at issue, duration.
    ''' </summary>
    Private Function GetTauxVieSQL(ByVal pbA_Emission As Boolean) As String
        GetTauxVieSQL = ""

        GetTauxVieSQL = "SELECT "
        GetTauxVieSQL &= "* "
        GetTauxVieSQL &= "FROM "
        GetTauxVieSQL &= " t_t10t20vie "

        GetTauxVieSQL &= "WHERE 1=1 "
        GetTauxVieSQL &= "AND AGE =  @AGE "

        If pbA_Emission Then
            'A la soumission, on prend le taux de durée=0
            GetTauxVieSQL &= "AND DUREE = 0 "
        Else
            GetTauxVieSQL &= "AND DUREE = @DUREE "
        End If

        Select Case Me.T10T20
            Case eT10T20.T10
                GetTauxVieSQL &= "AND CD_PLAN='TV10R' "
            Case eT10T20.T15
                GetTauxVieSQL &= "AND CD_PLAN='TV15R' "
            Case eT10T20.T20
                GetTauxVieSQL &= "AND CD_PLAN='TV20R' "
            Case eT10T20.T25
                GetTauxVieSQL &= "AND CD_PLAN='TV25R' "
            Case eT10T20.T30
                GetTauxVieSQL &= "AND CD_PLAN='TV30R' "
            Case eT10T20.T80
                GetTauxVieSQL &= "AND CD_PLAN='TV80N' "
            Case Else
                GetTauxVieSQL &= "AND CD_PLAN='' "
        End Select
        If Me.Sexe = eSexe.Femme Then
            GetTauxVieSQL &= "AND SEXE = 'F' "
        Else
            GetTauxVieSQL &= "AND SEXE = 'M' "
        End If

        ' Under 18 the 'C' rows are used whatever Fumeur is.
        If Me.AgeDA < 18 Then
            GetTauxVieSQL &= "AND FUMEUR = 'C' "
        Else
            If Me.Fumeur = True Then
                GetTauxVieSQL &= "AND FUMEUR = 'S' "
            Else
                GetTauxVieSQL &= "AND FUMEUR = 'N' "
            End If
        End If


        ' Capital bands: below 50000 a single space, 50000 up to 99999.99 '01', 100000 through
        ' 250000 inclusive '02', above that '03'; so 250000 gives '02' and 250000.01 gives '03'.
        If Me.CapAss < 50000 Then
            GetTauxVieSQL &= "AND STB1=' ' "
        ElseIf Me.CapAss >= 50000 And Me.CapAss < 100000 Then
            GetTauxVieSQL &= "AND STB1='01' "
        ElseIf Me.CapAss >= 100000 And Me.CapAss <= 250000 Then
            GetTauxVieSQL &= "AND STB1='02' "
        Else
            GetTauxVieSQL &= "AND STB1='03' "
        End If

    End Function

    ''' <summary>
    ''' Rate per 100 applied per 1000 of CapAssDMA; e.g. CapAssDMA 100000 and TAUX 150 give 100 *
    ''' 1.5 = 150; with no matching row it returns 0 without raising.
    ''' </summary>
    Private Function GetPrimeDMA() As Decimal
        Dim oCmdTaux As OleDbCommand = New OleDbCommand()
        Dim oParamTaux As OleDbParameter
        Dim oRowTaux As OleDbDataReader

        GetPrimeDMA = 0

        Dim sSQLTaux = GetTauxDmaSQL()

        oCmdTaux.Connection = dbConnection
        oCmdTaux.CommandText = sSQLTaux

        ' associate parameters with command
        Try

            ' The unnamed parameter fills the single ? placeholder in the DMA query.
            oParamTaux = New OleDbParameter("", OleDbType.Integer)
            oParamTaux.Value = AgeDA
            oCmdTaux.Parameters.Add(oParamTaux)

            ' execute query to populate reader
            oRowTaux = oCmdTaux.ExecuteReader()
            ' retrieve values from data reader into simple variables
            While oRowTaux.Read()
                'On a taux par 100, donc /100 et on a prime par année pour 1000$, donc on multiplie par cap/1000, soit /1000*Cap
                GetPrimeDMA = (Me.CapAssDMA / 1000D) * (Convert.ToDecimal(oRowTaux.Item("TAUX")) / 100D)
                'Ensuite, on a une première arrondie (au nickel) d'ou la fonction ArrondirMtDecimal  
                GetPrimeDMA = ArrondirMtDecimal_2decimalesT10T20(GetPrimeDMA)
            End While
            oRowTaux.Close()

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' The DMA query has one fixed plan code whatever T10T20 holds, and no duration criterion.
    ''' </summary>
    Private Function GetTauxDmaSQL() As String
        GetTauxDmaSQL = ""

        GetTauxDmaSQL = "SELECT "
        GetTauxDmaSQL &= "* "
        GetTauxDmaSQL &= "FROM "
        GetTauxDmaSQL &= " t_t10t20dma "

        GetTauxDmaSQL &= "WHERE 1=1 "
        GetTauxDmaSQL &= "AND AGE =  ? "
        GetTauxDmaSQL &= "AND CD_PLAN='TVDMA' "
        If Me.Sexe = eSexe.Femme Then
            GetTauxDmaSQL &= "AND SEXE = 'F' "
        Else
            GetTauxDmaSQL &= "AND SEXE = 'M' "
        End If
        If Me.AgeDA < 18 Then
            GetTauxDmaSQL &= "AND FUMEUR = 'C' "
        Else
            If Me.Fumeur = True Then
                GetTauxDmaSQL &= "AND FUMEUR = 'S' "
            Else
                GetTauxDmaSQL &= "AND FUMEUR = 'N' "
            End If
        End If

    End Function

    ''' <summary>
    ''' Charged on the running total at the time of the call, i.e. life plus DMA; e.g. a base of 500
    ''' and TAUX 300 give 500 * 0.03 = 15, plus FeeExo gives 22.50; with no row it returns 0 and no
    ''' fee is added.
    ''' </summary>
    Private Function GetPrimeExo() As Decimal
        Dim oCmdTaux As OleDbCommand = New OleDbCommand()
        Dim oParamTaux As OleDbParameter
        Dim oRowTaux As OleDbDataReader

        GetPrimeExo = 0

        Dim sSQLTaux = GetTauxExoSQL()

        oCmdTaux.Connection = dbConnection
        oCmdTaux.CommandText = sSQLTaux

        ' associate parameters with command
        Try
            oParamTaux = New OleDbParameter("@AGE", OleDbType.Integer) : oParamTaux.Value = AgeDA : oCmdTaux.Parameters.Add(oParamTaux)
            oParamTaux = New OleDbParameter("@DUREE", OleDbType.Integer) : oParamTaux.Value = Duree : oCmdTaux.Parameters.Add(oParamTaux)

            ' execute query to populate reader
            oRowTaux = oCmdTaux.ExecuteReader()
            ' retrieve values from data reader into simple variables
            While oRowTaux.Read()
                'ici, on a un taux par 10000, donc pour obtenir un %, il faut diviser par 100
                'donc  taux % = taux/10000*100
                GetPrimeExo = Me.cnAccumulatedPremiums * (Convert.ToDecimal(oRowTaux.Item("TAUX")) / 10000D)

                'on ajoute 7.50$ de frais
                GetPrimeExo += CDec(FeeExo)
                'Ensuite, on a une première arrondie (au nickel) d'ou la fonction ArrondirMtDecimal  
                GetPrimeExo = ArrondirMtDecimal_2decimalesT10T20(GetPrimeExo)
            End While
            oRowTaux.Close()

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' The exoneration query uses one fixed plan code and filters on age, sex and smoker status
    ''' only.
    ''' </summary>
    Private Function GetTauxExoSQL() As String
        GetTauxExoSQL = ""

        GetTauxExoSQL &= "SELECT "
        GetTauxExoSQL &= "* "
        GetTauxExoSQL &= "FROM "
        GetTauxExoSQL &= " t_t10t20exo "

        GetTauxExoSQL &= "WHERE 1=1 "
        GetTauxExoSQL &= "AND AGE = @AGE "
        GetTauxExoSQL &= "AND CD_PLAN='TVEPA' "
        If Me.Sexe = eSexe.Femme Then
            GetTauxExoSQL &= "AND SEXE = 'F' "
        Else
            GetTauxExoSQL &= "AND SEXE = 'M' "
        End If

        If Me.AgeDA < 18 Then
            GetTauxExoSQL &= "AND FUMEUR = 'C' "
        Else
            If Me.Fumeur = True Then
                GetTauxExoSQL &= "AND FUMEUR = 'S' "
            Else
                GetTauxExoSQL &= "AND FUMEUR = 'N' "
            End If
        End If
    End Function

    ''' <summary>
    ''' Charged on life plus DMA plus Exo; e.g. a base of 522.50 and TAUX 4 give 20.90 before
    ''' rounding; with no row it returns 0.
    ''' </summary>
    Private Function GetPrimeRDP() As Decimal
        Dim oCmdTaux As OleDbCommand = New OleDbCommand()
        Dim oParamTaux As OleDbParameter
        Dim oRowTaux As OleDbDataReader

        GetPrimeRDP = 0

        Dim sSQLTaux = GetTauxRdpSQL()

        oCmdTaux.Connection = dbConnection
        oCmdTaux.CommandText = sSQLTaux

        ' associate parameters with command
        Try
            oParamTaux = New OleDbParameter("", OleDbType.Integer)
            oParamTaux.Value = AgeDA
            oCmdTaux.Parameters.Add(oParamTaux)

            ' execute query to populate reader
            oRowTaux = oCmdTaux.ExecuteReader()
            ' retrieve values from data reader into simple variables
            While oRowTaux.Read()
                'ici, on a un taux en %, il faut donc diviser par 100
                GetPrimeRDP = Me.cnAccumulatedPremiums * (Convert.ToDecimal(oRowTaux.Item("TAUX")) / 100D)
                GetPrimeRDP = ArrondirMtDecimal_2decimalesT10T20(GetPrimeRDP)
            End While
            oRowTaux.Close()

        Catch ex As Exception
            Throw
        End Try

    End Function


    ''' <summary>
    ''' RdpOption picks the plan code; any other value writes an empty code, though CalcPrimes only
    ''' calls here for "15" or "65".
    ''' </summary>
    Private Function GetTauxRdpSQL() As String
        GetTauxRdpSQL = ""

        GetTauxRdpSQL = "SELECT "
        GetTauxRdpSQL &= "* "
        GetTauxRdpSQL &= "FROM "
        GetTauxRdpSQL &= " t_t10t20rdp "

        GetTauxRdpSQL &= "WHERE 1=1 "
        GetTauxRdpSQL &= "AND AGE =  ? "
        Select Case Me.RdpOption
            Case "15"
                GetTauxRdpSQL &= "AND CD_PLAN='TVRP1' "
            Case "65"
                GetTauxRdpSQL &= "AND CD_PLAN='TVRP6' "
            Case Else
                GetTauxRdpSQL &= "AND CD_PLAN='' "
        End Select
        If Me.Sexe = eSexe.Femme Then
            GetTauxRdpSQL &= "AND SEXE = 'F' "
        Else
            GetTauxRdpSQL &= "AND SEXE = 'M' "
        End If

        If Me.AgeDA < 18 Then
            GetTauxRdpSQL &= "AND FUMEUR = 'C' "
        Else
            If Me.Fumeur = True Then
                GetTauxRdpSQL &= "AND FUMEUR = 'S' "
            Else
                GetTauxRdpSQL &= "AND FUMEUR = 'N' "
            End If
        End If
    End Function

    ''' <summary>
    ''' Counts whole years, taking one off when the end date's month and day come before the
    ''' start's; e.g. start month 6 day 15 and end month 6 day 14 give the year difference minus 1,
    ''' while day 15 gives the full difference; a start on day 29 of month 2 only counts the year on
    ''' day 1 of month 3 in non-leap years.
    ''' </summary>
    Function YearsBetweenDates(ByVal StartDate As Date, ByVal EndDate As Date) As Integer

        'The way I see it, we really just need to work with either date
        ' so we'll use the end Year - start Year 

        If (Month(EndDate) < Month(StartDate)) Or ( _
            Month(EndDate) = Month(StartDate) And EndDate.Day < StartDate.Day) Then
            ' subtract 1 year cause the EndDate month/day is earlier in the year
            ' then the StartDate      
            Return (Year(EndDate) - Year(StartDate)) - 1
        Else
            ' the EndDate has already had its Month/Day this year 
            ' so we good!
            Return Year(EndDate) - Year(StartDate)
        End If

    End Function

End Class
