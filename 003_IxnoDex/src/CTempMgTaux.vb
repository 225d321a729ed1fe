' Calculates the annual and monthly premiums for one temporary coverage quote from rate tables
' read through an OleDb connection. The caller sets the profile properties (sex, smoker, AgeDA,
' Duree, TempMG, NbMaladies, type flags, capitals and rider flags) and then calls CalcPrimes.
' CalcPrimes opens the shared connection and fetches the base premium, then the DMA, exoneration
' and RDP premiums, in that order; each query is built by a matching GetTaux…SQL function from the
' same properties. Exoneration and RDP are priced on cnAccumulatedPremiums, the running sum of the
' premiums found before them, so that order must hold. Read-only properties then derive monthly
' figures and totals from the stored amounts, and Option Compare Text makes the string comparisons
' on NbMaladies and RdpOption case-insensitive.
Option Compare Text
Option Explicit On 

''' <summary>
''' One instance holds one quote's inputs and results; Clear resets them all for the next quote but
''' keeps the same connection object.
''' </summary>
Public Class CTempMgTaux

#Region " Private fields "

    ''' <summary>
    ''' Fixed amount added to every exoneration premium after the rate product and before rounding;
    ''' it is not added when no rate row is found.
    ''' </summary>
    Private Const FeeExo As Double = 7.5
    ''' <summary>
    ''' Fixed amount added to every RDP premium after the rate product and before rounding; it is
    ''' not added when no rate row is found.
    ''' </summary>
    Private Const FeeRdp As Double = 75

    ''' <summary>
    ''' Drives both the plan code chosen in GetTauxMgSQL and the age cap applied to RDP with option
    ''' "15" in CalcPrimes.
    ''' </summary>
    Private ceTempMG As eTempMG
    Private ceSexe As eSexe
    Private cbFumeur As Boolean = False
    Private cdDateNaiss As Date
    Private ciAgeDA As Integer = 0
    Private ciDuree As Integer = 0
    Private cbDMA As Boolean = False
    Private cbExoneration As Boolean = False
    Private cnCapAss As Decimal = 0
    Private cnCapAssDMA As Decimal = 0
    Private cnFrais As Decimal = 0
    Private cbRdp As Boolean = False
    ''' <summary>
    ''' Only "15" and "65" lead to an RDP premium; any other value yields an empty plan code and
    ''' CalcPrimes skips RDP.
    ''' </summary>
    Private csRrdpOption As String = ""
    ''' <summary>
    ''' Only "04M" and "25M" select a plan family in GetTauxMgSQL; any other value leaves CD_PLAN
    ''' empty, so the base lookup is expected to find no row.
    ''' </summary>
    Private csNbMaladies As String = ""

    ''' <summary>
    ''' Exactly one of these three flags should be true: each true flag adds its own CD_PLAN
    ''' equality, so two together would require a row to carry two plan codes at once.
    ''' </summary>
    Private cbTypeRegular As Boolean = False
    Private cbTypeVie As Boolean = False
    Private cbTypeRdp As Boolean = False

    ''' <summary>
    ''' Annual premiums, written only by CalcPrimes and exposed through the read-only Prime…
    ''' properties.
    ''' </summary>
    Private cnPrimeMg As Decimal = 0
    Private cnPrimeExo As Decimal = 0
    Private cnPrimeDMA As Decimal = 0
    Private cnPrimeRdp As Decimal = 0

    ''' <summary>
    ''' Set to true by the TempMG setter and never cleared there; only Clear or the HasT… setters
    ''' reset them, and nothing in this class reads them.
    ''' </summary>
    Private cbHasT10 As Boolean = False
    Private cbHasT15 As Boolean = False
    Private cbHasT20 As Boolean = False
    Private cbHasT25 As Boolean = False
    Private cbHasT30 As Boolean = False
    Private cbHasT75 As Boolean = False

    ''' <summary>
    ''' Running base for the rider premiums: base, then plus DMA (read by GetPrimeExo), then plus
    ''' exoneration (read by GetPrimeRDP).
    ''' </summary>
    Private cnAccumulatedPremiums As Decimal = 0

    ''' <summary>
    ''' One connection per instance, created with the object; CalcPrimes opens and closes it, and
    ''' the private GetPrime… functions assume it is already open.
    ''' </summary>
    Private dbConnection As New System.Data.OleDb.OleDbConnection(TelreNix.GET_ConnectString_MDB(1))
#End Region

    ''' <summary>
    ''' Assigning Nothing to the enum and Date fields gives their default values (enum value 0 and
    ''' Date.MinValue), so the sex test then falls back to 'M'.
    ''' </summary>
    Public Sub Clear()
        ceTempMG = Nothing
        ceSexe = Nothing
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
        csNbMaladies = ""

        cbTypeRegular = False
        cbTypeVie = False
        cbTypeRdp = False

        cnPrimeMg = 0
        cnPrimeExo = 0
        cnPrimeDMA = 0
        cnPrimeRdp = 0

        cbHasT10 = False
        cbHasT15 = False
        cbHasT20 = False
        cbHasT25 = False
        cbHasT30 = False
        cbHasT75 = False

        cnAccumulatedPremiums = 0
    End Sub

#Region "Properties"

    Public Property TempMG() As eTempMG
        Get
            Return ceTempMG
        End Get
        Set(ByVal value As eTempMG)
            ' The previous HasT flag stays set when the term changes, so setting T10 and then T20
            ' leaves both HasT10 and HasT20 true.
            ceTempMG = value
            If value = eTempMG.T10 Then
                Me.HasT10 = True
            End If

            If value = eTempMG.T15 Then
                Me.HasT15 = True
            End If

            If value = eTempMG.T20 Then
                Me.HasT20 = True
            End If

            If value = eTempMG.T25 Then
                Me.HasT25 = True
            End If

            If value = eTempMG.T30 Then
                Me.HasT30 = True
            End If

            If value = eTempMG.T75 Then
                Me.HasT75 = True
            End If

        End Set
    End Property

    Public Property Sexe() As eSexe
        Get
            Return ceSexe
        End Get
        Set(ByVal value As eSexe)
            ceSexe = value
        End Set
    End Property

    Public Property Fumeur() As Boolean
        Get
            Return cbFumeur
        End Get
        Set(ByVal value As Boolean)
            cbFumeur = value
        End Set
    End Property

    Public Property DateNaiss() As Date
        Get
            Return cdDateNaiss
        End Get
        Set(ByVal value As Date)
            cdDateNaiss = value
        End Set
    End Property

    Public Property AgeDA() As Integer
        Get
            Return ciAgeDA
        End Get
        Set(ByVal value As Integer)
            ciAgeDA = value
        End Set
    End Property

    ''' <summary>
    ''' Computed from DateNaiss and today's date on each read; the premium queries use AgeDA, not
    ''' this value.
    ''' </summary>
    Public ReadOnly Property Age() As Integer
        Get
            Return YearsBetweenDates(Me.DateNaiss, System.DateTime.Now.Date)
        End Get
    End Property

    Public Property Duree() As Integer
        Get
            Return ciDuree
        End Get
        Set(ByVal value As Integer)
            ciDuree = value
        End Set
    End Property

    Public Property DMA() As Boolean
        Get
            Return cbDMA
        End Get
        Set(ByVal value As Boolean)
            cbDMA = value
        End Set
    End Property

    Public Property Exoneration() As Boolean
        Get
            Return cbExoneration
        End Get
        Set(ByVal value As Boolean)
            cbExoneration = value
        End Set
    End Property

    Public Property RDP() As Boolean
        Get
            Return cbRdp
        End Get
        Set(ByVal value As Boolean)
            cbRdp = value
            ' Turning RDP off also clears the option so a stale "15" or "65" cannot feed
            ' GetTauxRdpSQL; turning it on does not choose an option.
            If Not cbRdp Then
                csRrdpOption = ""
            End If
        End Set
    End Property

    Public Property RdpOption() As String
        Get
            Return csRrdpOption
        End Get
        Set(ByVal value As String)
            csRrdpOption = value
        End Set
    End Property

    Public Property NbMaladies() As String
        Get
            Return csNbMaladies
        End Get
        Set(ByVal value As String)
            csNbMaladies = value
        End Set
    End Property

    Public Property TypeRegular() As Boolean
        Get
            Return cbTypeRegular
        End Get
        Set(ByVal value As Boolean)
            cbTypeRegular = value
        End Set
    End Property

    Public Property TypeVie() As Boolean
        Get
            Return cbTypeVie
        End Get
        Set(ByVal value As Boolean)
            cbTypeVie = value
        End Set
    End Property

    Public Property TypeRDP() As Boolean
        Get
            Return cbTypeRdp
        End Get
        Set(ByVal value As Boolean)
            cbTypeRdp = value
        End Set
    End Property

    Public Property CapAss() As Decimal
        Get
            Return cnCapAss
        End Get
        Set(ByVal value As Decimal)
            cnCapAss = value
        End Set
    End Property

    Public Property CapAssDMA() As Decimal
        Get
            Return cnCapAssDMA
        End Get
        Set(ByVal value As Decimal)
            cnCapAssDMA = value
        End Set
    End Property

    Public Property Frais() As Decimal
        Get
            Return cnFrais
        End Get
        Set(ByVal value As Decimal)
            cnFrais = value
        End Set
    End Property

    Public ReadOnly Property FraisMens() As Decimal
        Get
            ' Monthly figure is the annual amount times 0.09, rounded to two decimals; e.g. Frais
            ' 120 gives 10.80.
            Return ArrondirMtDecimal_2decimalesT10T20(CDec(CDec(Frais) * CDec(0.09)))
        End Get
    End Property

    Public ReadOnly Property PrimeMg() As Decimal
        Get
            Return cnPrimeMg
        End Get
    End Property

    Public ReadOnly Property PrimeMgMens() As Decimal
        Get
            Return ArrondirMtDecimal_2decimalesT10T20(CDec(CDec(PrimeMg) * CDec(0.09)))
        End Get
    End Property

    Public ReadOnly Property PrimeExo() As Decimal
        Get
            Return cnPrimeExo
        End Get
    End Property

    Public ReadOnly Property PrimeExoMens() As Decimal
        Get
            Return ArrondirMtDecimal_2decimalesT10T20(CDec(CDec(PrimeExo) * CDec(0.09)))
        End Get
    End Property

    Public ReadOnly Property PrimeDMA() As Decimal
        Get
            ' Rounded again on read even though GetPrimeDMA already stores a rounded value.
            Return ArrondirMtDecimal_2decimalesT10T20(cnPrimeDMA)
        End Get
    End Property

    Public ReadOnly Property PrimeDMAMens() As Decimal
        Get
            Return ArrondirMtDecimal_2decimalesT10T20(CDec(CDec(PrimeDMA) * CDec(0.09)))
        End Get
    End Property

    Public ReadOnly Property PrimeRdp() As Decimal
        Get
            Return cnPrimeRdp
        End Get
    End Property

    Public ReadOnly Property PrimeRdpMens() As Decimal
        Get
            Return ArrondirMtDecimal_2decimalesT10T20(CDec(CDec(PrimeRdp) * CDec(0.09)))
        End Get
    End Property

    Public ReadOnly Property PrimeTotalAnnuel() As Decimal
        Get
            ' Adds the four annual premiums and Frais, then rounds once.
            Return ArrondirMtDecimal_2decimalesT10T20(CDec(cnPrimeMg + cnPrimeDMA + cnPrimeExo + cnPrimeRdp + cnFrais))
        End Get
    End Property

    Public ReadOnly Property PrimeTotalMens() As Decimal
        Get
            ' Sums monthly parts that are each already rounded, so the total can differ by cents
            ' from PrimeTotalAnnuel × 0.09; e.g. PrimeMg 100.05 and Frais 100.05 each give 9.0045
            ' → 9.00, totalling 18.00, while 200.10 × 0.09 = 18.009 → 18.01.
            Return (ArrondirMtDecimal_2decimalesT10T20(PrimeMgMens) + ArrondirMtDecimal_2decimalesT10T20(PrimeDMAMens) + ArrondirMtDecimal_2decimalesT10T20(PrimeExoMens) + ArrondirMtDecimal_2decimalesT10T20(PrimeRdpMens) + ArrondirMtDecimal_2decimalesT10T20(FraisMens))
        End Get
    End Property

    Public ReadOnly Property PrimeTotalMensSansFrais() As Decimal
        Get
            ' Same as PrimeTotalMens but without the monthly admin fees.
            Return (ArrondirMtDecimal_2decimalesT10T20(PrimeMgMens) + ArrondirMtDecimal_2decimalesT10T20(PrimeDMAMens) + ArrondirMtDecimal_2decimalesT10T20(PrimeExoMens) + ArrondirMtDecimal_2decimalesT10T20(PrimeRdpMens))
        End Get
    End Property

    Public ReadOnly Property PrimeVieAvecFraisAdminMens() As Decimal
        Get
            ' Both parts are already rounded monthly figures; the outer rounding keeps the sum at
            ' two decimals.
            Return ArrondirMtDecimal_2decimalesT10T20(CDec(Me.PrimeMgMens + Me.FraisMens))
        End Get
    End Property

    Public Property HasT10() As Boolean
        Get
            Return cbHasT10
        End Get
        Set(ByVal value As Boolean)
            cbHasT10 = value
        End Set
    End Property

    Public Property HasT15() As Boolean
        Get
            Return cbHasT15
        End Get
        Set(ByVal value As Boolean)
            cbHasT15 = value
        End Set
    End Property

    Public Property HasT20() As Boolean
        Get
            Return cbHasT20
        End Get
        Set(ByVal value As Boolean)
            cbHasT20 = value
        End Set
    End Property

    Public Property HasT25() As Boolean
        Get
            Return cbHasT25
        End Get
        Set(ByVal value As Boolean)
            cbHasT25 = value
        End Set
    End Property

    Public Property HasT30() As Boolean
        Get
            Return cbHasT30
        End Get
        Set(ByVal value As Boolean)
            cbHasT30 = value
        End Set
    End Property

    Public Property HasT75() As Boolean
        Get
            Return cbHasT75
        End Get
        Set(ByVal value As Boolean)
            cbHasT75 = value
        End Set
    End Property


#End Region

#Region "Methods"

    ''' <summary>
    ''' Returns True on success. On NonAssurableException it returns False, or rethrows when
    ''' exceptionIfNoPremium is set; any other error shows a message box and returns False. Premiums
    ''' computed before a failure keep their values, and the later ones stay at zero.
    ''' </summary>
    Public Function CalcPrimes(Optional ByVal exceptionIfNoPremium As Boolean = False) As Boolean
        Dim result As Boolean = True


        Try

            cnPrimeMg = 0
            cnPrimeDMA = 0
            cnPrimeExo = 0
            cnPrimeRdp = 0
            ' Age at the end of the term, used for every rider cap; e.g. AgeDA 40 and Duree 25
            ' give 65, which keeps DMA (< 71) but drops exoneration (< 65) and RDP on T20 (≤ 55).
            Dim AgeSequence As Integer = AgeDA + Duree

            ' Must come before any GetPrime… call; if Open fails, the general Catch reports the
            ' error and the method returns False.
            dbConnection.Open()
            'Prime de base ou suplémentaire
            cnPrimeMg = Me.GetPrimeMg(Duree = 0)
            ' Assigned here rather than reset at the top; the base premium is always the first
            ' term of the running sum.
            cnAccumulatedPremiums = cnPrimeMg

            ' DMA is priced only when it is requested and the end-of-term age is under 71;
            ' otherwise cnPrimeDMA stays at the zero set above.
            If cbDMA And AgeSequence < 71 Then
                cnPrimeDMA = Me.GetPrimeDMA()
            End If
            ' Added even when zero, so the sum is always base + DMA at this point, before
            ' exoneration reads it.
            cnAccumulatedPremiums = cnAccumulatedPremiums + cnPrimeDMA

            If cbExoneration And AgeSequence < 65 Then
                ' Runs only after DMA has been added to the running sum, because GetPrimeExo
                ' prices off cnAccumulatedPremiums.
                cnPrimeExo = Me.GetPrimeExo()
            End If

            'ajoute la prime d'exo au total de la prime accumulées pour le calcul de la 
            'prime d'exo
            cnAccumulatedPremiums = cnAccumulatedPremiums + cnPrimeExo
            ' With option "15" the end-of-term age cap depends on the term: none for T10, 60 for
            ' T15 and T75, 55 for T20, 50 for T25, 45 for T30; any other term gives zero.
            If cbRdp And (RdpOption = "15")

                Select Case TempMG

                    Case eTempMG.T10
                        cnPrimeRdp = 0
                    Case eTempMG.T15
                        If AgeSequence <= 60 Then
                            cnPrimeRdp = Me.GetPrimeRDP
                        End If
                    Case eTempMG.T20
                        If AgeSequence <= 55 Then
                            cnPrimeRdp = Me.GetPrimeRDP
                        End If

                    Case eTempMG.T25
                        If AgeSequence <= 50 Then
                            cnPrimeRdp = Me.GetPrimeRDP
                        End If

                    Case eTempMG.T30
                        If AgeSequence <= 45 Then
                            cnPrimeRdp = Me.GetPrimeRDP
                        End If
                    Case eTempMG.T75
                        If AgeSequence <= 60 Then
                            cnPrimeRdp = Me.GetPrimeRDP
                        End If
                    Case Else
                        cnPrimeRdp = 0
                End Select

            ElseIf cbRdp And (RdpOption = "65") Then
                ' With option "65" a single cap of 50 applies whatever the term.
                If AgeSequence <= 50 Then
                    cnPrimeRdp = Me.GetPrimeRDP
                End If
            End If

        Catch excNoPremium As NonAssurableException
            result = False
            ' Without the flag, a non-insurable profile is reported only through the False return
            ' value.
            If exceptionIfNoPremium Then
                Throw excNoPremium
            End If
        Catch ex As Exception
            ' Any error other than a missing base rate is shown to the user in a message box,
            ' which ties this method to an interactive session.
            MsgBox(ex.Message)
            result = False
        Finally
            ' Errors while closing are swallowed so they cannot replace the result or the
            ' exception already in flight.
            Try
                dbConnection.Close()
            Catch ex As Exception

            End Try
        End Try

        Return result
    End Function


    'Retourne la prime annuelle selon l'âge actuel en DA et la durée
    Private Function GetPrimeMg(ByVal pbA_Emission As Boolean) As Decimal
        ' Premium is CapAss per thousand times TAUX; e.g. CapAss 250000 and TAUX 1.2 give 250 ×
        ' 1.2 = 300.00. Throws NonAssurableException when no rate row matches.
        Dim cmdStm As New System.Data.OleDb.OleDbCommand
        Dim lbHasPrime As Boolean = False
        Dim lnPrimeMg As Decimal = 0
        Dim sql As String = Me.GetTauxMgSQL(pbA_Emission)

        cmdStm.Connection = dbConnection
        cmdStm.CommandText = sql

        Try
            Dim param As System.Data.OleDb.OleDbParameter

            ' OleDb binds parameters by position, so @AGE must be added before @DUREE to follow
            ' the placeholder order in GetTauxMgSQL.
            param = New System.Data.OleDb.OleDbParameter("@AGE", System.Data.OleDb.OleDbType.Integer)
            param.Value = AgeDA
            cmdStm.Parameters.Add(param)

            ' The at-issue query has no @DUREE placeholder, so the duration is bound only for the
            ' non-issue lookup.
            If Not pbA_Emission Then
                param = New System.Data.OleDb.OleDbParameter("@DUREE", System.Data.OleDb.OleDbType.Integer)
                param.Value = Duree
                cmdStm.Parameters.Add(param)
            End If

            Dim dbReader As System.Data.OleDb.OleDbDataReader
            dbReader = cmdStm.ExecuteReader()
            ' Each row overwrites the previous result, so if several rows match, the last one read
            ' sets the premium.
            While dbReader.Read
                lbHasPrime = True
                lnPrimeMg = CDec(CDec(CapAss) / 1000) * CDec(dbReader("TAUX"))
                'Reason: Arithmetic rounding of the amounts at two decimals (ROUND)
                lnPrimeMg = ArrondirMtDecimal_2decimalesT10T20(lnPrimeMg)

            End While
            dbReader.Close()

            ' An empty result is the only case treated as non-insurable; it is reported with sex,
            ' age and smoker status.
            If Not lbHasPrime Then
                Throw New NonAssurableException("Aucune prime trouvé pour ->Sexe: " & Sexe & " ->Age: " & AgeDA & " ->Fumeur: " & Fumeur)
            End If
        Catch exNoPremium As NonAssurableException
            ' Rethrown so CalcPrimes can tell a non-insurable profile from other failures. Any
            ' other error is passed on to CalcPrimes too.
            Throw exNoPremium
        Catch ex As Exception

            ' Plain Throw keeps the original stack trace for CalcPrimes.
            Throw

        End Try

        Return lnPrimeMg
    End Function

    'Retourne le texte SQL pour l'obtention du taux de mortalité
    Private Function GetTauxMgSQL(ByVal pbA_Emission As Boolean) As String
        ' Builds the base-rate query: age, duration (0 at issue), plan code, sex, smoker class and
        ' capital band. "WHERE 1=1" lets every condition start with AND.
        Dim sSQL As String = ""

        'Première partie de requete
        sSQL = "SELECT "
        sSQL = sSQL + "* "
        sSQL = sSQL + "FROM "
        sSQL = sSQL + " t_tmg "
        sSQL = sSQL + "WHERE 1=1 "

        sSQL = sSQL + "AND AGE =  @AGE "
        If pbA_Emission Then
            sSQL = sSQL + "AND DUREE = 0 "
        Else
            sSQL = sSQL + "AND DUREE = @DUREE "
        End If

        '3x3
        Select Case Me.NbMaladies
            'CD_PLAN=TnnMn : Temporaire 10 à 30 ans Réguliere 3x3
            'CD_PLAN=TnnVn : Temporaire 10 à 30 ans Vie 3x3
            'CD_PLAN=TnnRn : Temporaire 10 à 30 ans RDP 3x3
            Case "04M" '3x3

                ' Plan code comes from the NbMaladies family, the term and the single true type
                ' flag; each combination appends one CD_PLAN condition.
                Select Case TempMG

                    Case eTempMG.T10

                        If TypeRegular Then 'Réguliere
                            sSQL = sSQL + "AND CD_PLAN='T10M4' "
                        End If
                        If TypeVie Then 'Vie
                            sSQL = sSQL + "AND CD_PLAN='T10V4' "
                        End If
                        If TypeRDP Then 'RDP
                            sSQL = sSQL + "AND CD_PLAN='T10R4' "
                        End If

                    Case eTempMG.T15

                        If TypeRegular Then 'Réguliere
                            sSQL = sSQL + "AND CD_PLAN='T15M4' "
                        End If
                        If TypeVie Then 'Vie
                            sSQL = sSQL + "AND CD_PLAN='T15V4' "
                        End If
                        If TypeRDP Then 'RDP
                            sSQL = sSQL + "AND CD_PLAN='T15R4' "
                        End If

                    Case eTempMG.T20

                        If TypeRegular Then 'Réguliere
                            sSQL = sSQL + "AND CD_PLAN='T20M4' "
                        End If
                        If TypeVie Then 'Vie
                            sSQL = sSQL + "AND CD_PLAN='T20V4' "
                        End If
                        If TypeRDP Then 'RDP
                            sSQL = sSQL + "AND CD_PLAN='T20R4' "
                        End If

                    Case eTempMG.T25

                        If TypeRegular Then 'Réguliere
                            sSQL = sSQL + "AND CD_PLAN='T25M4' "
                        End If
                        If TypeVie Then 'Vie
                            sSQL = sSQL + "AND CD_PLAN='T25V4' "
                        End If
                        If TypeRDP Then 'RDP
                            sSQL = sSQL + "AND CD_PLAN='T25R4' "
                        End If

                    Case eTempMG.T30

                        If TypeRegular Then 'Réguliere
                            sSQL = sSQL + "AND CD_PLAN='T30M4' "
                        End If
                        If TypeVie Then 'Vie
                            sSQL = sSQL + "AND CD_PLAN='T30V4' "
                        End If
                        If TypeRDP Then 'RDP
                            sSQL = sSQL + "AND CD_PLAN='T30R4' "
                        End If

                    Case eTempMG.T75

                        If TypeRegular Then 'Réguliere
                            sSQL = sSQL + "AND CD_PLAN='T75M4' "
                        End If
                        If TypeVie Then 'Vie
                            sSQL = sSQL + "AND CD_PLAN='T75V4' "
                        End If
                        If TypeRDP Then 'RDP
                            sSQL = sSQL + "AND CD_PLAN='T75R4' "
                        End If

                End Select

                '2x5
            Case "25M" '2x5

                Select Case TempMG

                    Case eTempMG.T10

                        If TypeRegular Then 'Réguliere
                            sSQL = sSQL + "AND CD_PLAN='T10M5' "
                        End If
                        If TypeVie Then 'Vie
                            sSQL = sSQL + "AND CD_PLAN='T10V5' "
                        End If
                        If TypeRDP Then 'RDP
                            sSQL = sSQL + "AND CD_PLAN='T10R5' "
                        End If

                    Case eTempMG.T15

                        If TypeRegular Then 'Réguliere
                            sSQL = sSQL + "AND CD_PLAN='T15M5' "
                        End If
                        If TypeVie Then 'Vie
                            sSQL = sSQL + "AND CD_PLAN='T15V5' "
                        End If
                        If TypeRDP Then 'RDP
                            sSQL = sSQL + "AND CD_PLAN='T15R5' "
                        End If

                    Case eTempMG.T20

                        If TypeRegular Then 'Réguliere
                            sSQL = sSQL + "AND CD_PLAN='T20M5' "
                        End If
                        If TypeVie Then 'Vie
                            sSQL = sSQL + "AND CD_PLAN='T20V5' "
                        End If
                        If TypeRDP Then 'RDP
                            sSQL = sSQL + "AND CD_PLAN='T20R5' "
                        End If

                    Case eTempMG.T25

                        If TypeRegular Then 'Réguliere
                            sSQL = sSQL + "AND CD_PLAN='T25M5' "
                        End If
                        If TypeVie Then 'Vie
                            sSQL = sSQL + "AND CD_PLAN='T25V5' "
                        End If
                        If TypeRDP Then 'RDP
                            sSQL = sSQL + "AND CD_PLAN='T25R5' "
                        End If

                    Case eTempMG.T30

                        If TypeRegular Then 'Réguliere
                            sSQL = sSQL + "AND CD_PLAN='T30M5' "
                        End If
                        If TypeVie Then 'Vie
                            sSQL = sSQL + "AND CD_PLAN='T30V5' "
                        End If
                        If TypeRDP Then 'RDP
                            sSQL = sSQL + "AND CD_PLAN='T30R5' "
                        End If

                    Case eTempMG.T75

                        If TypeRegular Then 'Réguliere
                            sSQL = sSQL + "AND CD_PLAN='T75M5' "
                        End If
                        If TypeVie Then 'Vie
                            sSQL = sSQL + "AND CD_PLAN='T75V5' "
                        End If
                        If TypeRDP Then 'RDP
                            sSQL = sSQL + "AND CD_PLAN='T75R5' "
                        End If

                End Select

        End Select

        ' Covers an unlisted NbMaladies value, a term outside the listed ones or no type flag set;
        ' an explicit empty code keeps the query from matching every plan.
        If Not sSQL.Contains("CD_PLAN") Then
            'il ne doit pas avoir de réponse
            sSQL = sSQL + "AND CD_PLAN='' "
        End If

        ' Any value other than Femme, including the enum default, selects the 'M' rows.
        If Me.Sexe = eSexe.Femme Then
            sSQL = sSQL + "AND SEXE = 'F' "
        Else
            sSQL = sSQL + "AND SEXE = 'M' "
        End If

        ' Under 18 uses class 'C' whatever Fumeur says; the DMA, exoneration and RDP queries apply
        ' the same rule.
        If AgeDA < 18 Then
            sSQL = sSQL + "AND FUMEUR = 'C' "
        ElseIf Fumeur Then
            sSQL = sSQL + "AND FUMEUR = 'S' "
        Else
            sSQL = sSQL + "AND FUMEUR = 'N' "
        End If

        ' Capital band: below 25000 → ' ', 25000 to below 100000 → '01', 100000 to below 250000 →
        ' '02', 250000 and up → '03'; e.g. CapAss 100000 falls in '02'.
        If Me.CapAss < 25000 Then
            sSQL = sSQL + "AND STB1=' ' "
        ElseIf Me.CapAss >= 25000 And Me.CapAss < 100000 Then
            sSQL = sSQL + "AND STB1='01' "
        ElseIf Me.CapAss >= 100000 And Me.CapAss < 250000 Then
            sSQL = sSQL + "AND STB1='02' "
        Else
            sSQL = sSQL + "AND STB1='03' "
        End If

        Return sSQL
    End Function

    ''' <summary>
    ''' Premium is CapAssDMA per thousand times TAUX / 100; e.g. CapAssDMA 50000 and TAUX 40 give 50
    ''' × 0.40 = 20.00. Unlike the base lookup, no matching row returns 0 without an error.
    ''' </summary>
    Private Function GetPrimeDMA() As Decimal
        Dim cmdStm As New System.Data.OleDb.OleDbCommand
        Dim lnPrimeMg As Decimal = 0
        Dim sql As String = Me.GetTauxDmaSQL()


        cmdStm.Connection = dbConnection
        cmdStm.CommandText = sql

        Try
            Dim param As System.Data.OleDb.OleDbParameter

            ' Unnamed parameter bound to the single ? placeholder, which OleDb fills by position.
            param = New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.Integer)
            param.Value = AgeDA
            cmdStm.Parameters.Add(param)

            Dim dbReader As System.Data.OleDb.OleDbDataReader
            dbReader = cmdStm.ExecuteReader()
            While dbReader.Read

                lnPrimeMg = CDec((CDec(CapAssDMA) / 1000) * (CDec(dbReader("TAUX")) / 100))

                lnPrimeMg = ArrondirMtDecimal_2decimalesT10T20(lnPrimeMg)

            End While
            dbReader.Close()

        Catch ex As Exception

            Throw

        End Try

        Return lnPrimeMg
    End Function

    ''' <summary>
    ''' Filters on age, a fixed plan code, sex and smoker class only; neither duration nor capital
    ''' band takes part.
    ''' </summary>
    Private Function GetTauxDmaSQL() As String
        Dim sSQL As String = ""

        'Première partie de requete
        sSQL = "SELECT "
        sSQL = sSQL + "* "
        sSQL = sSQL + "FROM "
        sSQL = sSQL + " t_tmgdma "
        sSQL = sSQL + "WHERE 1=1 "
        sSQL = sSQL + "AND AGE =  ? "

        sSQL = sSQL + "AND CD_PLAN='TMDMA' "

        If Me.Sexe = eSexe.Femme Then
            sSQL = sSQL + "AND SEXE = 'F' "
        Else
            sSQL = sSQL + "AND SEXE = 'M' "
        End If

        If AgeDA < 18 Then
            sSQL = sSQL + "AND FUMEUR = 'C' "
        ElseIf Fumeur Then
            sSQL = sSQL + "AND FUMEUR = 'S' "
        Else
            sSQL = sSQL + "AND FUMEUR = 'N' "
        End If

        Return sSQL
    End Function

    ''' <summary>
    ''' Premium is the running sum times TAUX / 10000, plus FeeExo; e.g. a sum of 320 with TAUX 250
    ''' gives 320 × 0.025 + 7.50 = 15.50. No matching row returns 0.
    ''' </summary>
    Private Function GetPrimeExo() As Decimal
        Dim cmdStm As New System.Data.OleDb.OleDbCommand
        Dim lnPrime As Decimal = 0
        Dim sql As String = Me.GetTauxExoSQL()

        cmdStm.Connection = dbConnection
        cmdStm.CommandText = sql

        Try
            Dim param As System.Data.OleDb.OleDbParameter

            param = New System.Data.OleDb.OleDbParameter("@AGE", System.Data.OleDb.OleDbType.Integer)
            param.Value = AgeDA
            cmdStm.Parameters.Add(param)

            param = New System.Data.OleDb.OleDbParameter("@DUREE", System.Data.OleDb.OleDbType.Integer)
            param.Value = Duree
            cmdStm.Parameters.Add(param)

            Dim dbReader As System.Data.OleDb.OleDbDataReader
            dbReader = cmdStm.ExecuteReader()
            While dbReader.Read
                'Primeexo= Prime accumulée * Taux / 10000 + FeeExo 7.50
                lnPrime = CDec(cnAccumulatedPremiums * (CDec(dbReader("TAUX")) / 10000))
                lnPrime = lnPrime + Convert.ToDecimal(FeeExo)
                'Reason: Arithmetic rounding of the amounts at two decimals (ROUND)
                lnPrime = ArrondirMtDecimal_2decimalesT10T20(lnPrime)

            End While
            dbReader.Close()

        Catch ex As Exception

            Throw

        End Try

        Return lnPrime
    End Function

    ''' <summary>
    ''' Like the DMA query but on the exoneration table with its own fixed plan code, filtered by
    ''' age, sex and smoker class.
    ''' </summary>
    Private Function GetTauxExoSQL() As String
        Dim sSQL As String = ""

        'Première partie de requete
        sSQL = sSQL + "SELECT "
        sSQL = sSQL + "* "
        sSQL = sSQL + "FROM "
        sSQL = sSQL + " t_tmgexo "
        sSQL = sSQL + "WHERE 1=1 "
        sSQL = sSQL + "AND AGE = @AGE "
        sSQL = sSQL + "AND CD_PLAN='TMEPA' "

        If Me.Sexe = eSexe.Femme Then
            sSQL = sSQL + "AND SEXE = 'F' "
        Else
            sSQL = sSQL + "AND SEXE = 'M' "
        End If
        If AgeDA < 18 Then
            sSQL = sSQL + "AND FUMEUR = 'C' "
        ElseIf Fumeur Then
            sSQL = sSQL + "AND FUMEUR = 'S' "
        Else
            sSQL = sSQL + "AND FUMEUR = 'N' "
        End If

        Return sSQL
    End Function

    ''' <summary>
    ''' Premium is the running sum (base + DMA + exoneration) times TAUX / 100, plus FeeRdp; e.g.
    ''' 335.50 with TAUX 10 gives 33.55 + 75 = 108.55. No matching row returns 0.
    ''' </summary>
    Private Function GetPrimeRDP() As Decimal
        Dim cmdStm As New System.Data.OleDb.OleDbCommand
        Dim lnPrime As Decimal = 0
        Dim sql As String = Me.GetTauxRdpSQL()

        cmdStm.Connection = dbConnection
        cmdStm.CommandText = sql

        Try
            Dim param As System.Data.OleDb.OleDbParameter

            param = New System.Data.OleDb.OleDbParameter("", System.Data.OleDb.OleDbType.Integer)
            param.Value = AgeDA
            cmdStm.Parameters.Add(param)

            Dim dbReader As System.Data.OleDb.OleDbDataReader
            dbReader = cmdStm.ExecuteReader()
            While dbReader.Read
                'lnPrime= prime accumulée * TAUX / 100 + FeeRdp
                lnPrime = CDec(cnAccumulatedPremiums * (CDec(dbReader("TAUX")) / 100))
                lnPrime = lnPrime + Convert.ToDecimal(FeeRdp)
                'Reason: Arithmetic rounding of the amounts at two decimals (ROUND)
                lnPrime = ArrondirMtDecimal_2decimalesT10T20(lnPrime)

            End While
            dbReader.Close()

        Catch ex As Exception

            Throw

        End Try

        Return lnPrime
    End Function

    Private Function GetTauxRdpSQL() As String
        Dim sSQL As String = ""

        'Première partie de requete
        sSQL = "SELECT "
        sSQL = sSQL + "* "
        sSQL = sSQL + "FROM "
        sSQL = sSQL + " t_tmgrdp "
        sSQL = sSQL + "WHERE 1=1 "
        sSQL = sSQL + "AND AGE =  ? "

        ' Maps the option to its plan code; any other option yields an empty code, although
        ' CalcPrimes calls this only for "15" and "65".
        Select Case Me.RdpOption
            Case "15"
                sSQL = sSQL + "AND CD_PLAN='TMRP1' "
            Case "65"
                sSQL = sSQL + "AND CD_PLAN='TMRP6' "
            Case Else
                sSQL = sSQL + "AND CD_PLAN='' "
        End Select

        If Me.Sexe = eSexe.Femme Then
            sSQL = sSQL + "AND SEXE = 'F' "
        Else
            sSQL = sSQL + "AND SEXE = 'M' "
        End If

        If AgeDA < 18 Then
            sSQL = sSQL + "AND FUMEUR = 'C' "
        ElseIf Fumeur Then
            sSQL = sSQL + "AND FUMEUR = 'S' "
        Else
            sSQL = sSQL + "AND FUMEUR = 'N' "
        End If

        Return sSQL
    End Function

    ''' <summary>
    ''' Counts whole years, subtracting one when the anniversary in EndDate's year has not yet come.
    ''' And binds tighter than Or, so the test reads "earlier month, or same month and earlier day";
    ''' e.g. starting on day 15 of month 6 and ending on day 14 of month 6, 44 calendar years later,
    ''' gives 43.
    ''' </summary>
    Function YearsBetweenDates(ByVal StartDate As Date, ByVal EndDate As Date) As Integer
        ' This function returns the difference in number
        ' of years between two dates. E.g. in a database with
        ' employee records, the most commonly used
        ' difference between dates is the number of
        ' years between the employee's date of birth
        ' and today's date, giving his or her age.
        If Month(EndDate) < Month(StartDate) Or Month(EndDate) = Month(StartDate) And EndDate.Day < StartDate.Day Then
            Return Year(EndDate) - Year(StartDate) - 1
        Else
            Return Year(EndDate) - Year(StartDate)
        End If
    End Function
#End Region

End Class
