' Computes a base premium by looking up a percentage rate in one of three rate tables and applying
' it to a coverage amount. Each function normalises the sex and smoker codes, builds its lookup
' key, and compares it with the key of the last row it read, which it keeps in Static locals. It
' queries the shared OleDb connection cnn only when the two keys differ. A rate counts only when
' exactly one row matches; otherwise it is 0. The rounded premium is returned and the raw fraction
' is passed back through Taux_trace. Option Compare Text makes every string = comparison below
' case-insensitive, including the cache checks and the plan selection.
Option Compare Text

Imports System.Data.OleDb


Partial Module M_Paire


    ''' <summary>
    ''' Looks up the rate by age, sex, smoker code and period only; no plan filter is applied even
    ''' though AV_CdPlan is selected. It returns MtCouv times the rate as a percentage, rounded to
    ''' two decimals. The Static cache means the result can depend on the previous call when the
    ''' inputs repeat.
    ''' </summary>
    Friend Function PAIRE_CALC_A_Prime_ASS_VIE(ByVal MtCouv As Decimal,
                        ByVal Age As Integer,
                        ByVal Sexe As String,
                        ByVal Fumeur As String,
                        ByVal NbPeriode As Integer,
                        ByRef Taux_trace As Decimal) As Decimal

        '  Function A_Prime_ASS_VIE  03/05/2007
        ' 01/02/2011 Ajustement gestion du reader
        '------------------------------------------------
        Static Age_Stat As Integer = 0
        ' With Age_Stat just above, these statics hold the key and rate of the last row read. They
        ' persist across calls for the life of the process and are shared by every caller of this
        ' function. They are filled from the database row rather than from the arguments, so a
        ' cache hit depends on the stored values comparing equal to the next call's inputs.
        Static Sexe_Stat As String = ""
        Static Fumeur_Stat As String = ""
        Static Periode_Stat As Integer = 0
        Static Primebase_Stat As Decimal = 0
        Dim bTauxDejaLa As Boolean = True
        Dim bTauxTrouve_ok As Boolean
        '-----------------------------------------------
        Dim s_Fum As String = ""
        Dim s_Sexe As String = ""
        Dim rdr As OleDbDataReader = Nothing
        Dim sEtape As String = ""
        Dim Cpt_Lect As Integer = 0
        Dim Taux_PrimeBase As Decimal
        Dim PrimeBase As Decimal
        '
        Dim sMsgErr As String = Nothing
        Dim sMsgTest As String = Nothing
        Const bTraceON As Boolean = True
        '
        Dim sDuree As String = Nothing
        '---------------------------------------------
        Dim MtPrimaireBase As Decimal
        Dim MtPrimaireBase_arrondi As Decimal

        PAIRE_CALC_A_Prime_ASS_VIE = 0


        ' The sex and smoker codes are normalised before both the cache comparison and the query,
        ' so that both use the same form as the stored codes.
        s_Fum = GET_CAPS_CdFumeur(Fumeur)
        s_Sexe = GET_CAPS_CdSexe(Sexe)

        ' Each empty Then branch keeps bTauxDejaLa True, and any single mismatch sets it False and
        ' forces a database read. A repeated call with the same four values skips the query
        ' entirely and reuses Primebase_Stat.
        If s_Fum = Fumeur_Stat Then Else bTauxDejaLa = False
        If s_Sexe = Sexe_Stat Then Else bTauxDejaLa = False
        If NbPeriode = Periode_Stat Then Else bTauxDejaLa = False
        If Age = Age_Stat Then Else bTauxDejaLa = False

        Select Case bTauxDejaLa
            Case True
                Taux_PrimeBase = Primebase_Stat
            Case False
                ' The command comes from the module's shared connection. The connection is opened
                ' on demand and is not closed here, so it stays open for the next lookup.
                Dim ocmd As OleDbCommand = cnn.CreateCommand
                Try
                    If cnn.State <> ConnectionState.Open Then cnn.Open()

                    ocmd.CommandType = CommandType.Text

                    sEtape = " PAIRE - Lire TAUX - A Assurance Vie "
                    ' The ? placeholders are positional. OleDb binds them in the order the
                    ' parameters are added, not by name.
                    ocmd.CommandText = " SELECT AV_CdPlan, AV_Age, AV_CdSexe, AV_CdFumeur, " &
                             "AV_Periode_stb1, AV_PrimeBase " &
                             "FROM t_Pair_A_AssVie  " &
                             "WHERE (((AV_Age)=?) " &
                             "AND ((AV_CdSexe)=?) " &
                             "AND ((AV_CdFumeur)=?) " &
                             "AND ((AV_Periode_stb1)=?));"

                    With ocmd
                        ' The Add calls must follow the order of the ? marks in the WHERE clause:
                        ' age, sex, smoker, period. The parameter names serve only to look the
                        ' parameters up when their values are set.
                        .Parameters.Add("parm_NbAge", OleDbType.Integer, 4, "AV_Age")
                        .Parameters.Add("parm_CdSexe", OleDbType.Char, 1, "AV_CdSexe")
                        .Parameters.Add("parm_CdFumeur", OleDbType.Char, 1, "AV_CdFumeur")
                        .Parameters.Add("parm_NbPeriode", OleDbType.Integer, 4, "AV_Periode_stb1")

                        .Parameters("parm_NbAge").Value = Age
                        .Parameters("parm_CdSexe").Value = s_Sexe
                        .Parameters("parm_CdFumeur").Value = s_Fum
                        .Parameters("parm_NbPeriode").Value = NbPeriode
                    End With

                    ' The reader is closed and the command disposed in Finally, so an error
                    ' does not leave them open.
                    rdr = ocmd.ExecuteReader()
                    Cpt_Lect = 0
                    If rdr.HasRows Then
                        ' The counter caps the loop at three counted rows. VB's And does not
                        ' short-circuit, so Read is still called once more when the count reaches
                        ' 3. Each row overwrites the rate and all statics, so after several rows
                        ' they hold the last one.
                        Do While rdr.Read And Cpt_Lect < 3
                            Cpt_Lect = Cpt_Lect + 1
                            Taux_PrimeBase = rdr("AV_PrimeBase")
                            '
                            Age_Stat = rdr("AV_Age")
                            Sexe_Stat = rdr("AV_CdSexe").ToString
                            Fumeur_Stat = rdr("AV_CdFumeur").ToString

                            Periode_Stat = rdr("AV_Periode_stb1")
                            Primebase_Stat = Taux_PrimeBase
                        Loop
                        ' Only a single matching row yields a rate. For example, if two rows match
                        ' age 40, Cpt_Lect is 2 and the rate is 0. The statics still hold that
                        ' key, with Primebase_Stat set to 0, so an identical next call returns 0
                        ' from the cache without querying.
                        If Cpt_Lect = 1 Then bTauxTrouve_ok = True
                        If Cpt_Lect <> 1 Then
                            bTauxTrouve_ok = False
                            Taux_PrimeBase = 0
                            Primebase_Stat = 0
                        End If
                    Else
                        ' With no row, only the local rate is cleared. The statics keep the
                        ' previous key, so the same inputs will be queried again next time.
                        bTauxTrouve_ok = False
                        Taux_PrimeBase = 0
                    End If
                    rdr.Close()
                    ocmd.Dispose()
                Catch ex As Exception
                    ' After the message box, execution continues to the premium calculation with
                    ' whatever rate was set before the error. That rate is 0 if no row had been
                    ' read.
                    MsgBox("Module PAIRE" & vbNewLine &
                            " Function   PAIRE_CALC_A_Prime_ASS_VIE()" & vbNewLine &
                            " Etape = " & sEtape & vbNewLine &
                            ex.Message, MsgBoxStyle.Exclamation)
                Finally
                    If rdr IsNot Nothing Then rdr.Close()
                    ocmd.Dispose()
                End Try
        End Select
        If bTraceON = True Then
            sMsgTest = " TEST CALC/ A_Prime_ASS_VIE   / Fum " & Fumeur_Stat.ToString
            sMsgTest = sMsgTest & " / Sexe " & Sexe_Stat.ToString
            sMsgTest = sMsgTest & " / Per  " & Periode_Stat.ToString
            sMsgTest = sMsgTest & " / Age  " & Age_Stat.ToString
            sMsgTest = sMsgTest & vbNewLine & " / bTauxDejaLa = " & bTauxDejaLa.ToString
            sMsgTest = sMsgTest & " /Taux = " & Taux_PrimeBase.ToString
            sMsgTest = sMsgTest & " /Duree = " & sDuree
            If bTauxDejaLa = False Then
                sMsgTest = sMsgTest & " /PrimeTrouvé = " & bTauxTrouve_ok.ToString
            End If

        End If
        '--------------------------------------------

        Taux_trace = Taux_PrimeBase / 100
        ' The table stores a percentage. For example, with MtCouv 250000 and a rate of 0.85,
        ' Taux_trace becomes 0.0085 and the premium is 2125.00.
        MtPrimaireBase = MtCouv * (Taux_PrimeBase / 100)
        ' Rounding to two decimals is done by a helper in the same module. For example, a raw
        ' premium of 1234.5 is returned as 1234.50.
        MtPrimaireBase_arrondi = ArondirMtDecimal_2decimales(MtPrimaireBase)

        Return MtPrimaireBase_arrondi

    End Function

    ''' <summary>
    ''' Follows the same cache-then-query pattern as the life rate. The key adds a plan code, a
    ''' class code and a waiting-period code, for seven fields in all, read from
    ''' t_Pair_A_GarAssurabil.
    ''' </summary>
    Friend Function PAIRE_CALC_A_Prime_GAR_GA(ByVal MtCouv As Decimal,
                       ByVal CdStructPrim As String,
                       ByVal Age As Integer,
                       ByVal Sexe As String,
                       ByVal Fumeur As String,
                       ByVal CdClasse As String,
                       ByVal CdCarence As String,
                       ByVal NbPeriode As Integer,
                       ByRef Taux_trace As Decimal) As Decimal

        ' Function   A_Prime_GAR_GA  18/04/2007
        ' 01/02/2011 Ajustement gestion du reader 
        '------------------------------------------------
        Static CdPlan_Stat As String = ""
        ' With CdPlan_Stat just above, these statics hold the seven-field key and rate of the last
        ' row read. They live across calls and are distinct from the statics of the other two
        ' functions.
        Static Age_Stat As Integer = 0
        Static Sexe_Stat As String = ""
        Static Fumeur_Stat As String = ""
        Static Classe_Stat As String = ""
        Static Carence_Stat As String = ""
        Static Periode_Stat As Integer = 0
        Static Primebase_Stat As Decimal = 0
        Dim bTauxDejaLa As Boolean = True
        Dim CdPlan As String = ""
        Dim bTauxTrouve_ok As Boolean
        '-----------------------------------------------
        Dim s_Fum As String = ""
        Dim s_Sexe As String = ""
        Dim rdr As OleDbDataReader = Nothing
        Dim sEtape As String = ""
        Dim Cpt_Lect As Integer = 0
        Dim Taux_PrimeBase As Decimal
        Dim PrimeBase As Decimal
        '
        Dim sMsgErr As String = Nothing
        Dim sMsgTest As String = Nothing
        Const bTraceON As Boolean = True
        '
        Dim sDuree As String = Nothing
        '
        Dim MtPrimaireBase As Decimal
        Dim MtPrimaireBase_arrondi As Decimal


        PAIRE_CALC_A_Prime_GAR_GA = 0

        s_Fum = GET_CAPS_CdFumeur(Fumeur)
        s_Sexe = GET_CAPS_CdSexe(Sexe)

        ' The plan code is derived from the premium structure. It is GA65 when the structure
        ' equals g_c_StructPrime_A65 and GA10 for any other value. The ToUpper call is redundant
        ' under Option Compare Text but does no harm.
        If CdStructPrim.ToUpper = g_c_StructPrime_A65 Then
            CdPlan = "GA65"
        Else
            CdPlan = "GA10"
        End If

        bTauxDejaLa = True
        ' All seven fields must match the last row read to reuse its rate. A change in any one of
        ' them, such as the class code, triggers a new query.
        If CdPlan_Stat = CdPlan Then Else bTauxDejaLa = False
        If Age_Stat = Age Then Else bTauxDejaLa = False
        If Sexe_Stat = s_Sexe Then Else bTauxDejaLa = False
        If Fumeur_Stat = s_Fum Then Else bTauxDejaLa = False
        If Classe_Stat = CdClasse Then Else bTauxDejaLa = False
        If Carence_Stat = CdCarence Then Else bTauxDejaLa = False
        If NbPeriode = Periode_Stat Then Else bTauxDejaLa = False

        Select Case bTauxDejaLa
            Case True
                Taux_PrimeBase = Primebase_Stat
            Case False
                Dim ocmd As OleDbCommand = cnn.CreateCommand
                Try
                    If cnn.State <> ConnectionState.Open Then cnn.Open()
                    ocmd.CommandType = CommandType.Text
                    sEtape = " PAIRE - Lire TAUX - A  Gar GA "
                    ' The WHERE clause has seven positional ? marks. The order plan, age, sex,
                    ' smoker, class, waiting period, period must match the Add calls below.
                    ocmd.CommandText = " SELECT GA_CdPlan, GA_Age, GA_CdSexe, GA_CdFumeur, " &
                                 " GA_Classe_stb3, " &
                                 " GA_Carence_stb2, GA_Periode_stb1, GA_PrimeBase " &
                                 "FROM t_Pair_A_GarAssurabil  " &
                                 "WHERE      (((GA_CdPlan)=?)      AND     ((GA_Age)=?) AND ((GA_CdSexe)=      ?)" &
                                 " AND ((GA_CdFumeur)=?)     AND ((GA_Classe_stb3)=?)" &
                                 " AND ((GA_Carence_stb2)=?)" &
                                 " AND ((GA_Periode_stb1)=?)); "

                    With ocmd
                        ' The character sizes are 5 for the plan, 2 for the class and 3 for the
                        ' waiting period. They declare the parameter widths sent to the provider.
                        .Parameters.Add("parm_CdPlan", OleDbType.Char, 5, "GA_CdPlan")

                        .Parameters.Add("parm_NbAge", OleDbType.Integer, 4, "GA_Age")
                        .Parameters.Add("parm_CdSexe", OleDbType.Char, 1, "GA_CdSexe")
                        .Parameters.Add("parm_CdFumeur", OleDbType.Char, 1, "GA_CdFumeur")
                        .Parameters.Add("parm_CdClasse", OleDbType.Char, 2, "GA_Classe_stb3")
                        .Parameters.Add("parm_CdCarence", OleDbType.Char, 3, "GA_Carence_stb2")
                        .Parameters.Add("parm_NbPeriode", OleDbType.Integer, 4, "GA_Periode_stb1")

                        .Parameters("parm_CdPlan").Value = CdPlan
                        .Parameters("parm_NbAge").Value = Age
                        .Parameters("parm_CdSexe").Value = s_Sexe
                        .Parameters("parm_CdFumeur").Value = s_Fum
                        .Parameters("parm_CdClasse").Value = CdClasse
                        .Parameters("parm_CdCarence").Value = CdCarence
                        .Parameters("parm_NbPeriode").Value = NbPeriode
                    End With

                    rdr = ocmd.ExecuteReader()
                    Cpt_Lect = 0
                    If rdr.HasRows Then
                        ' This loop has the same three-row cap as the life lookup. Each row read
                        ' overwrites the seven statics and the cached rate.
                        Do While rdr.Read And Cpt_Lect < 3
                            Cpt_Lect = Cpt_Lect + 1
                            Taux_PrimeBase = rdr("GA_PrimeBase")

                            ' The plan and class codes are trimmed so that fixed-width padding in
                            ' the table does not cause a cache miss against the untrimmed
                            ' arguments. The sex, smoker and waiting-period codes are stored as
                            ' read.
                            CdPlan_Stat = Trim(rdr("GA_CdPlan").ToString)
                            '
                            Age_Stat = rdr("GA_Age")
                            Sexe_Stat = rdr("GA_CdSexe").ToString
                            '
                            Fumeur_Stat = rdr("GA_CdFumeur").ToString
                            Classe_Stat = Trim(rdr("GA_Classe_stb3").ToString)
                            Carence_Stat = rdr("GA_Carence_stb2").ToString
                            Periode_Stat = rdr("GA_Periode_stb1")
                            Primebase_Stat = Taux_PrimeBase
                        Loop
                        ' As in the life lookup, a rate counts only when exactly one row matches.
                        ' Several matches leave the key cached with a rate of 0.
                        If Cpt_Lect = 1 Then bTauxTrouve_ok = True
                        If Cpt_Lect <> 1 Then
                            bTauxTrouve_ok = False
                            Taux_PrimeBase = 0
                            Primebase_Stat = 0
                        End If
                    Else
                        ' When no row matches, the previous key and rate stay in the statics and
                        ' the premium for this call is 0.
                        bTauxTrouve_ok = False
                        Taux_PrimeBase = 0
                    End If
                    rdr.Close()
                    ocmd.Dispose()
                Catch ex As Exception
                    MsgBox("Module PAIRE" & vbNewLine &
                            " Function   PAIRE_CALC_A_Prime_GAR_GA()" & vbNewLine &
                            " Etape = " & sEtape & vbNewLine &
                            ex.Message, MsgBoxStyle.Exclamation)
                Finally
                    If rdr IsNot Nothing Then rdr.Close()
                    ocmd.Dispose()
                End Try
        End Select
        If bTraceON = True Then
            sMsgTest = " TEST CALC/A_Prime_GAR_GA   Cd_Plan= " & CdPlan_Stat.ToString
            sMsgTest = sMsgTest & " / Fum " & Fumeur_Stat.ToString
            sMsgTest = sMsgTest & " / Sexe " & Sexe_Stat.ToString
            sMsgTest = sMsgTest & " / Per  " & Periode_Stat.ToString
            sMsgTest = sMsgTest & " / Car  " & Carence_Stat.ToString
            sMsgTest = sMsgTest & " / Clas " & Classe_Stat.ToString
            sMsgTest = sMsgTest & " / Age  " & Age_Stat.ToString
            sMsgTest = sMsgTest & vbNewLine & " / bTauxDejaLa = " & bTauxDejaLa.ToString
            sMsgTest = sMsgTest & " /Taux = " & Taux_PrimeBase.ToString
            sMsgTest = sMsgTest & " /Duree = " & sDuree
            If bTauxDejaLa = False Then
                sMsgTest = sMsgTest & " /PrimeTrouvé = " & bTauxTrouve_ok.ToString
            End If
        End If
        '--------------------------------------------

        Taux_trace = Taux_PrimeBase / 100
        ' The premium is the coverage times the percentage rate. For example, 100000 at a rate of
        ' 1.2345 gives 1234.5, returned as 1234.50.
        MtPrimaireBase = MtCouv * (Taux_PrimeBase / 100)
        MtPrimaireBase_arrondi = ArondirMtDecimal_2decimales(MtPrimaireBase)

        Return MtPrimaireBase_arrondi

    End Function

    ''' <summary>
    ''' Uses the same seven-field lookup as the GA guarantee, against t_Pair_A_ProfHabituel. The
    ''' plan code also depends on bIntegre, which gives four possible plans.
    ''' </summary>
    Friend Function PAIRE_CALC_A_Prime_GAR_Prof_Hab(ByVal MtCouv As Decimal,
                       ByVal CdStructPrim As String,
                       ByVal bIntegre As Boolean,
                       ByVal Age As Integer,
                       ByVal Sexe As String,
                       ByVal Fumeur As String,
                       ByVal CdClasse As String,
                       ByVal CdCarence As String,
                       ByVal NbPeriode As Integer,
                       ByRef Taux_trace As Decimal) As Decimal

        ' Function   A_Prime_GAR_Prof_Hab     11/01/2011
        ' 02/02/2011 Ajustement gestion du reader 
        '------------------------------------------------
        Static CdPlan_Stat As String = ""
        Static Age_Stat As Integer = 0
        Static Sexe_Stat As String = ""
        Static Fumeur_Stat As String = ""
        Static Classe_Stat As String = ""
        Static Carence_Stat As String = ""
        Static Periode_Stat As Integer = 0
        Static Primebase_Stat As Decimal = 0
        Dim bTauxDejaLa As Boolean = True
        Dim CdPlan As String = ""
        Dim bTauxTrouve_ok As Boolean
        '-----------------------------------------------
        Dim s_Fum As String = ""
        Dim s_Sexe As String = ""
        Dim rdr As OleDbDataReader = Nothing
        Dim sEtape As String = ""
        Dim Cpt_Lect As Integer = 0
        Dim Taux_PrimeBase As Decimal
        Dim PrimeBase As Decimal
        '
        Dim sMsgErr As String = Nothing
        Dim sMsgTest As String = Nothing
        Const bTraceON As Boolean = True
        '
        Dim MtPrimaireBase As Decimal
        Dim MtPrimaireBase_arrondi As Decimal


        PAIRE_CALC_A_Prime_GAR_Prof_Hab = 0

        s_Fum = GET_CAPS_CdFumeur(Fumeur)
        s_Sexe = GET_CAPS_CdSexe(Sexe)

        If bIntegre = False Then
            If CdStructPrim.ToUpper = g_c_StructPrime_A65 Then
                CdPlan = "PH65N"
            Else
                CdPlan = "PH10N"
            End If

        ElseIf bIntegre = True Then
            If CdStructPrim.ToUpper = g_c_StructPrime_A65 Then
                CdPlan = "PH65I"
            Else
                CdPlan = "PH10I"
            End If
        End If

        bTauxDejaLa = True
        ' Switching bIntegre alone changes CdPlan, so the cache misses and the rate is read again.
        If CdPlan_Stat = CdPlan Then Else bTauxDejaLa = False
        If Age_Stat = Age Then Else bTauxDejaLa = False
        If Sexe_Stat = s_Sexe Then Else bTauxDejaLa = False
        If Fumeur_Stat = s_Fum Then Else bTauxDejaLa = False
        If Classe_Stat = CdClasse Then Else bTauxDejaLa = False
        If Carence_Stat = CdCarence Then Else bTauxDejaLa = False
        If NbPeriode = Periode_Stat Then Else bTauxDejaLa = False

        Select Case bTauxDejaLa
            Case True
                Taux_PrimeBase = Primebase_Stat
            Case False
                Dim ocmd As OleDbCommand = cnn.CreateCommand
                Try
                    If cnn.State <> ConnectionState.Open Then cnn.Open()
                    ocmd.CommandType = CommandType.Text
                    sEtape = " PAIRE - Lire TAUX - A Prof. Habituelle "
                    ocmd.CommandText = " SELECT PH_CdPlan, PH_Age, PH_CdSexe, PH_CdFumeur, " &
                                 "PH_Classe_stb3, " &
                                 "PH_Carence_stb2, PH_Periode_stb1, PH_PrimeBase  " &
                                 "FROM t_Pair_A_ProfHabituel WHERE " &
                                 "(((PH_CdPlan)=?) " &
                                 "AND ((PH_Age)=?) AND ((PH_CdSexe)=?)  " &
                                 "AND ((PH_CdFumeur)=?) " &
                                 "AND ((PH_Classe_stb3)=?) " &
                                 "AND ((PH_Carence_stb2)=?) " &
                                 "AND ((PH_Periode_stb1)=?));"

                    With ocmd
                        ' These parameters follow the same positional order as the GA lookup, and
                        ' the plan code's five characters fit the Char 5 parameter.
                        .Parameters.Add("parm_CdPlan", OleDbType.Char, 5, "PH_CdPlan")

                        .Parameters.Add("parm_NbAge", OleDbType.Integer, 4, "PH_Age")
                        .Parameters.Add("parm_CdSexe", OleDbType.Char, 1, "PH_CdSexe")
                        .Parameters.Add("parm_CdFumeur", OleDbType.Char, 1, "PH_CdFumeur")
                        .Parameters.Add("parm_CdClasse", OleDbType.Char, 2, "PH_Classe_stb3")
                        .Parameters.Add("parm_CdCarence", OleDbType.Char, 3, "PH_Carence_stb2")
                        .Parameters.Add("parm_NbPeriode", OleDbType.Integer, 4, "PH_Periode_stb1")

                        .Parameters("parm_CdPlan").Value = CdPlan
                        .Parameters("parm_NbAge").Value = Age
                        .Parameters("parm_CdSexe").Value = s_Sexe
                        .Parameters("parm_CdFumeur").Value = s_Fum
                        .Parameters("parm_CdClasse").Value = CdClasse
                        .Parameters("parm_CdCarence").Value = CdCarence
                        .Parameters("parm_NbPeriode").Value = NbPeriode
                    End With

                    rdr = ocmd.ExecuteReader()
                    Cpt_Lect = 0
                    If rdr.HasRows Then
                        ' This loop reads at most three counted rows, and the last row read sets
                        ' every static.
                        Do While rdr.Read And Cpt_Lect < 3
                            Cpt_Lect = Cpt_Lect + 1
                            Taux_PrimeBase = rdr("PH_PrimeBase")

                            CdPlan_Stat = Trim(rdr("PH_CdPlan").ToString)
                            Age_Stat = rdr("PH_Age")
                            Sexe_Stat = rdr("PH_CdSexe").ToString
                            Fumeur_Stat = rdr("PH_CdFumeur").ToString
                            Classe_Stat = Trim(rdr("PH_Classe_stb3").ToString)
                            Carence_Stat = rdr("PH_Carence_stb2").ToString
                            Periode_Stat = rdr("PH_Periode_stb1")
                            Primebase_Stat = Taux_PrimeBase
                        Loop
                        ' Exactly one row is required. With two or three matching rows the rate is
                        ' 0 and the cached rate becomes 0 for that key.
                        If Cpt_Lect = 1 Then bTauxTrouve_ok = True
                        If Cpt_Lect <> 1 Then
                            bTauxTrouve_ok = False
                            Taux_PrimeBase = 0
                            Primebase_Stat = 0
                        End If
                    Else
                        ' When nothing matches, the statics are left unchanged, so the next
                        ' identical call queries again.
                        bTauxTrouve_ok = False
                        Taux_PrimeBase = 0
                    End If
                    rdr.Close()
                    ocmd.Dispose()
                Catch ex As Exception
                    MsgBox("Module PAIRE" & vbNewLine &
                            " Function   PAIRE_CALC_A_Prime_GAR_Prof_Hab()" & vbNewLine &
                            " Etape = " & sEtape & vbNewLine &
                            ex.Message, MsgBoxStyle.Exclamation)
                Finally
                    If rdr IsNot Nothing Then rdr.Close()
                    ocmd.Dispose()
                End Try
        End Select

        If bTraceON = True Then
            sMsgTest = "CALC A_Prime_GAR_Prof_Hab   Cd_Plan= " & CdPlan_Stat.ToString
            sMsgTest = sMsgTest & " / Age  " & Age_Stat.ToString
            sMsgTest = sMsgTest & " / Sexe " & Sexe_Stat.ToString
            sMsgTest = sMsgTest & " / Fum " & Fumeur_Stat.ToString
            sMsgTest = sMsgTest & " / Clas " & Classe_Stat.ToString
            sMsgTest = sMsgTest & vbNewLine & " / Car  " & Carence_Stat.ToString
            sMsgTest = sMsgTest & " / Per  " & Periode_Stat.ToString
            sMsgTest = sMsgTest & " / Taux = " & Taux_PrimeBase.ToString
            sMsgTest = sMsgTest & " / bTauxDejaLa = " & bTauxDejaLa.ToString

            If bTauxDejaLa = False Then
                sMsgTest = sMsgTest & " /PrimeTrouvé = " & bTauxTrouve_ok.ToString
            End If
        End If
        '--------------------------------------------

        Taux_trace = Taux_PrimeBase / 100
        ' The rate is applied as a percentage and rounded to two decimals. For example, 50000 at a
        ' rate of 2.5 gives 1250.00, and Taux_trace is 0.025.
        MtPrimaireBase = MtCouv * (Taux_PrimeBase / 100)
        MtPrimaireBase_arrondi = ArondirMtDecimal_2decimales(MtPrimaireBase)

        Return MtPrimaireBase_arrondi

    End Function

End Module
