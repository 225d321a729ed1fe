' Computes three premium amounts. Each one comes from a base rate looked up in its own table:
' partial disability, VIH Prof or GA. The lookup key is the plan, age, sex, smoker code, class,
' CdCarence and period. Each function derives a plan code from the premium structure code and
' checks the key against a one-entry cache held in its own Static locals. Only when the key
' differs does it read the table through the shared connection cnn. The rate found, or 0 when
' exactly one row does not match, is scaled into Taux_trace. It is then multiplied by the coverage
' amount and passed to ArondirMtDecimal_2decimales, whose result is returned. Option Compare Text
' makes every string = and <> in this file case-insensitive, including the cache comparisons.
Option Compare Text

Imports System.Data.OleDb
Imports IxnoDex.Ls_MessagesUtilisat_BD

Partial Module M_Paire


    ''' <summary>
    ''' Returns the partial-disability premium for MtCouv, using a base rate found by key either in
    ''' the Static cache or in t_Pair_C_InvalPartiel. Taux_trace receives the rate divided by 200.
    ''' CdStructPrim must not be Nothing, because ToUpper is called on it before any error handling.
    ''' </summary>
    Friend Function PAIRE_CALC_C_Prime_GAR_Inval_Partiel(ByVal MtCouv As Decimal, ByVal CdStructPrim As String,
                                                   ByVal Age As Integer, ByVal Sexe As String, ByVal Fumeur As String,
                                                   ByVal CdClasse As String,
                                                   ByVal CdCarence As String,
                                                   ByVal NbPeriode As Integer, ByRef Taux_trace As Decimal) As Decimal

        '================================================================================================
        '== PAIRE  Calcul de la prime  C'  GAR  GAR   === 
        '==                FACTEUR Invalidité Partiel ==   
        '================================================================================================
        Dim bTrouve As Boolean = False
        ' A Decimal local starts at 0, so PrimeRet is still 0 when the query fails before any row
        ' is read, and the premium then comes out from a zero rate.
        Dim PrimeRet As Decimal
        ' Starts True; any single field of the key that differs from the cached one below turns it
        ' False and forces a database read.
        Dim bTauxDejaLa As Boolean = True ' -- 20110621
        '-- Etape 1

        Static sCdPlanLu As String = ""
        ' These Static locals, together with sCdPlanLu, survive between calls and hold the key of
        ' the last row this function read. They belong to this function alone; the other two
        ' functions keep separate copies.
        Static iAgeLu As Integer = 0
        Static sSexeLu As String = ""
        Static sCdFumeurLu As String = ""
        Static sClasseLu As String = ""
        Static sCarenceLu As String = ""
        Static iPeriodeLu As Integer = 0
        ' Rate stored with the cached key; it is reset to 0 when two or three rows match, so the
        ' cache can hold a zero rate for a real key.
        Static PrimeLu_BAS As Decimal = 0.0


        Dim cmdPAIR_Lire_C_Prime_GAR_Inval_Partiel As OleDbCommand
        Dim r_PAIR_Lire_C_Prime_GAR_Inval_Partiel As OleDbDataReader = Nothing
        Dim nbTrouve As Integer = 0

        Dim e As Exception
        Dim CdPlan2Lire As String
        Dim sCdFumeur As String
        Dim sCdSexe As String

        Dim sTraceUsage As String = Nothing
        Dim sDureeAAAAMM As String = Nothing
        Dim sMsg As String = ""

        '-- Code PLAN
        CdPlan2Lire = ""
        sCdFumeur = ""
        sCdSexe = ""


        ' The normalised sex and smoker codes are used both for the cache comparison and as query
        ' parameters, so a cache hit and a fresh read see the same values. CdClasse and CdCarence,
        ' by contrast, are used exactly as passed.
        sCdFumeur = GET_CAPS_CdFumeur(Fumeur)
        sCdSexe = GET_CAPS_CdSexe(Sexe)

        '-- Test code STRUCT PRIME
        If CdStructPrim.ToUpper = g_c_StructPrime_A65 Then
            ' A65 gives FP65; any other structure code, including an empty one, gives FP10. With
            ' Option Compare Text the ToUpper call does not change the outcome of this comparison.
            CdPlan2Lire = "FP65"
        Else
            CdPlan2Lire = "FP10"
        End If
        ' CdPlan2Lire is never empty, while sCdPlanLu starts empty, so the very first call always
        ' misses the cache and reads the table.
        bTauxDejaLa = True
        '== Code PLAN
        If sCdPlanLu <> CdPlan2Lire Then
            bTauxDejaLa = False
        End If

        '= Age
        If iAgeLu <> Age Then
            bTauxDejaLa = False
        End If
        '= Sexe
        If sSexeLu <> sCdSexe Then
            bTauxDejaLa = False
        End If
        '= Fumeur
        If sCdFumeurLu <> sCdFumeur Then
            bTauxDejaLa = False
        End If
        '= Classe    '-- A partir du 20110601 c'est stb3 au lieu de Uw 
        If sClasseLu <> CdClasse Then
            bTauxDejaLa = False
        End If
        '= Carence
        If sCarenceLu <> CdCarence Then
            bTauxDejaLa = False
        End If
        '= Periode
        If iPeriodeLu <> NbPeriode Then
            bTauxDejaLa = False
        End If

        ' Select Case on a Boolean works as an If/Else: True reuses the cached rate, False queries
        ' the table.
        Select Case bTauxDejaLa
            Case True
                '-- On a deja le bon enreg en main
                PrimeRet = PrimeLu_BAS
            Case False

                '-- Aller chercher le Taux de C' Prime Gar Paie  pour ce cours !

                cmdPAIR_Lire_C_Prime_GAR_Inval_Partiel = cnn.CreateCommand
                Try
                    ' cnn is shared by the module and opened on demand; these functions never
                    ' close it, so it stays open for later calls.
                    If cnn.State <> ConnectionState.Open Then
                        cnn.Open()
                    End If

                    cmdPAIR_Lire_C_Prime_GAR_Inval_Partiel.CommandType = CommandType.Text
                    sMsg = " PAIRE - Lire TAUX - C - Inval Partielle "
                    ' The ? markers are positional. The seven parameters added below must follow
                    ' the WHERE order exactly: plan, age, sex, smoker, class, carence, period.
                    cmdPAIR_Lire_C_Prime_GAR_Inval_Partiel.CommandText = " SELECT CIP_CdPlan, CIP_Age, CIP_CdSexe, CIP_CdFumeur, " &
                         "CIP_Classe_stb3, CIP_Carence_stb2, CIP_Periode_stb1, CIP_PrimeBase " &
                         " FROM t_Pair_C_InvalPartiel " &
                         "WHERE (((CIP_CdPlan)=?) AND ((CIP_Age)=?) AND ((CIP_CdSexe)=?) " &
                         " AND ((CIP_CdFumeur)=?) AND ((CIP_Classe_stb3)=?)" &
                         " AND ((CIP_Carence_stb2)=?) AND ((CIP_Periode_stb1)=?));"
                    With cmdPAIR_Lire_C_Prime_GAR_Inval_Partiel
                        ' OleDb binds parameters by position, not by name, so the names and
                        ' source-column arguments here do not decide which ? each value fills. The
                        ' Char size of 5 fits both FP65 and FP10.
                        .Parameters.Add("parm_CdPlan", OleDbType.Char, 5, "CIP_CdPlan")
                        .Parameters.Add("parm_NbAge", OleDbType.Integer, 4, "CIP_Age")
                        .Parameters.Add("parm_CdSexe", OleDbType.Char, 1, "CIP_CdSexe")
                        .Parameters.Add("parm_CdFumeur", OleDbType.Char, 1, "CIP_CdFumeur")
                        .Parameters.Add("parm_CdClasse", OleDbType.Char, 2, "CIP_Classe_stb3")
                        .Parameters.Add("parm_CdCarence", OleDbType.Char, 3, "CIP_Carence_stb2")
                        .Parameters.Add("parm_NbPeriode", OleDbType.Integer, 4, "CIP_Periode_stb1")

                        .Parameters("parm_CdPlan").Value = CdPlan2Lire
                        .Parameters("parm_NbAge").Value = Age
                        .Parameters("parm_CdSexe").Value = sCdSexe
                        .Parameters("parm_CdFumeur").Value = sCdFumeur
                        .Parameters("parm_CdClasse").Value = CdClasse
                        .Parameters("parm_CdCarence").Value = CdCarence
                        .Parameters("parm_NbPeriode").Value = NbPeriode

                    End With

                    ' Opens a reader on the shared connection; it is closed both below and in
                    ' Finally before cnn can run another command.
                    r_PAIR_Lire_C_Prime_GAR_Inval_Partiel = cmdPAIR_Lire_C_Prime_GAR_Inval_Partiel.ExecuteReader()
                    nbTrouve = 0
                    If r_PAIR_Lire_C_Prime_GAR_Inval_Partiel.HasRows Then
                        ' VB And does not short-circuit, so Read is called before nbTrouve is
                        ' tested, and at most three rows are consumed. Each row read overwrites
                        ' PrimeRet and every cached key field, so after the loop the statics
                        ' describe the last row read.
                        Do While r_PAIR_Lire_C_Prime_GAR_Inval_Partiel.Read() And nbTrouve < 3
                            nbTrouve = nbTrouve + 1
                            PrimeRet = CDec(r_PAIR_Lire_C_Prime_GAR_Inval_Partiel.Item("CIP_PrimeBase"))

                            '-- 20110621 
                            sCdPlanLu = Trim(r_PAIR_Lire_C_Prime_GAR_Inval_Partiel.Item("CIP_CdPlan").ToString) '-- 20121207
                            iAgeLu = CInt(r_PAIR_Lire_C_Prime_GAR_Inval_Partiel.Item("CIP_Age"))
                            sSexeLu = r_PAIR_Lire_C_Prime_GAR_Inval_Partiel.Item("CIP_CdSexe").ToString
                            sCdFumeurLu = r_PAIR_Lire_C_Prime_GAR_Inval_Partiel.Item("CIP_CdFumeur").ToString
                            sClasseLu = Trim(r_PAIR_Lire_C_Prime_GAR_Inval_Partiel.Item("CIP_Classe_stb3").ToString)
                            sCarenceLu = r_PAIR_Lire_C_Prime_GAR_Inval_Partiel.Item("CIP_Carence_stb2").ToString
                            iPeriodeLu = CInt(r_PAIR_Lire_C_Prime_GAR_Inval_Partiel.Item("CIP_Periode_stb1"))
                            PrimeLu_BAS = PrimeRet

                        Loop
                        ' Only an exact single match is accepted. For example, two matching rows
                        ' give nbTrouve = 2, so PrimeRet and PrimeLu_BAS become 0. The cached key
                        ' still holds the last row, so a repeat call with that key hits the cache
                        ' and returns a zero premium without querying again.
                        If nbTrouve = 1 Then
                            bTrouve = True
                        Else
                            bTrouve = False
                            PrimeRet = 0
                            PrimeLu_BAS = 0
                        End If
                    Else
                        ' No row matched, so the cached statics are left untouched. They still
                        ' describe an earlier key, so calling again with this key misses the cache
                        ' and queries again.
                        bTrouve = False
                        PrimeRet = 0
                    End If
                    ' Normal-path cleanup; Finally repeats it so the reader and command are also
                    ' released when an exception skips these lines.
                    r_PAIR_Lire_C_Prime_GAR_Inval_Partiel.Close()
                    cmdPAIR_Lire_C_Prime_GAR_Inval_Partiel.Dispose()

                Catch ex As Exception
                    ' The error is only shown in a message box. Execution then continues to the
                    ' premium calculation with whatever PrimeRet holds, and the statics may
                    ' already be partly updated from a row read before the failure.
                    e = ex
                    MsgBox("Module PAIRE" & vbCrLf & " Function   PAIRE_CALC_C_Prime_GAR_Inval_Partiel()" & vbCrLf & " Etape =  sEtape " & vbCrLf & e.Message, MsgBoxStyle.Exclamation)

                Finally
                    ' The reader variable is Nothing if ExecuteReader was never reached, hence the
                    ' test; the command always exists at this point because it was created before
                    ' Try.
                    If r_PAIR_Lire_C_Prime_GAR_Inval_Partiel IsNot Nothing Then r_PAIR_Lire_C_Prime_GAR_Inval_Partiel.Close()
                    cmdPAIR_Lire_C_Prime_GAR_Inval_Partiel.Dispose()
                End Try       ' -- Try Lire la Table 
        End Select
        '-- Fin Lecture de la ligne Tous les cas Avec pas avec

        '******************************************************************
        '******************************************************************
        '******************************************************************
        sTraceUsage = "CALC _C _Prime_GAR_Inval_Partiel" & "   Cd_Plan= " & sCdPlanLu.ToString &
            " / Age  " & iAgeLu.ToString & " / Sexe " & sSexeLu.ToString & " / Fum " & sCdFumeurLu.ToString &
            " / Clas " & sClasseLu.ToString & vbCrLf &
            " / Car  " & sCarenceLu.ToString & " / Per  " & iPeriodeLu.ToString &
            " / Taux = " & PrimeRet.ToString &
            " / bTauxDejaLa = " & bTauxDejaLa.ToString

        If bTauxDejaLa = False Then
            sTraceUsage = sTraceUsage & " /PrimeTrouvé = " & bTrouve.ToString
        End If
        ' This rate is divided by 200, whereas the other two functions divide by 100. For example,
        ' a base rate of 2.40 gives Taux_trace = 0.012, and with MtCouv = 1500 the product is
        ' 18.00 before rounding.
        Taux_trace = (PrimeRet / 200)
        Dim PrimeCalc As Decimal = MtCouv * (PrimeRet / 200)
        ' The unrounded product goes to ArondirMtDecimal_2decimales, and its result is the
        ' function's return value.
        Dim PrimeCalcArondi As Decimal = ArondirMtDecimal_2decimales(PrimeCalc)
        Return PrimeCalcArondi
        '-- fin PAIRE_CALC_C_Prime_GAR_Inval_Partiel
    End Function

    ''' <summary>
    ''' Returns the VIH Prof premium for MtCouv, following the same cache-then-query path as the
    ''' partial-disability function. This version reads t_Pair_C_VIH_Prof, uses the plan codes
    ''' FVIH6/FVIH1, and takes its period from PeriodeIndemn.
    ''' </summary>
    Friend Function PAIRE_CALC_C_Prime_GAR_VIH_Prof(ByVal MtCouv As Decimal, ByVal CdStructPrim As String,
                                                ByVal Age As Integer, ByVal Sexe As String,
                                                ByVal Fumeur As String, ByVal CdClasse As String, ByVal CdCarence As String,
                                                   ByVal PeriodeIndemn As Integer,
                                                   ByRef Taux_trace As Decimal) As Decimal

        '================================================================================================
        '== PAIRE  Calcul de la prime C'     GAR     GAR  ==
        '                             + FACTEUR VIH Prof     ==   
        '================================================================================================
        Dim bTrouve As Boolean = False
        Dim PrimeRet As Decimal
        Dim bTauxDejaLa As Boolean = True ' -- 20110621
        '-- Etape 1

        Static sCdPlanLu As String = ""
        ' Static cache of the last key read by this function only. Like the other caches it starts
        ' empty and at 0, so the first call always reads the table.
        Static iAgeLu As Integer = 0
        Static sSexeLu As String = ""
        Static sCdFumeurLu As String = ""
        Static sClasseLu As String = ""
        Static sCarenceLu As String = ""
        Static iPeriodeLu As Integer = 0
        Static PrimeLu_BAS As Decimal = 0.0

        Dim cmdPAIR_Lire_C_Prime_GAR_VIH_Prof As OleDbCommand
        Dim r_PAIR_Lire_C_Prime_GAR_VIH_Prof As OleDbDataReader = Nothing
        Dim nbTrouve As Integer = 0

        Dim e As Exception
        Dim CdPlan2Lire As String
        Dim sCdFumeur As String
        Dim sCdSexe As String

        Dim sTraceUsage As String = Nothing
        Dim sDureeAAAAMM As String = Nothing
        Dim sMsg As String = ""

        '-- Code PLAN
        CdPlan2Lire = ""
        sCdFumeur = ""
        sCdSexe = ""


        ' Normalised sex and smoker codes serve both the cache comparison and the query
        ' parameters, keeping the two consistent.
        sCdFumeur = GET_CAPS_CdFumeur(Fumeur)
        sCdSexe = GET_CAPS_CdSexe(Sexe)

        '-- Test code STRUCT PRIME
        If CdStructPrim.ToUpper = g_c_StructPrime_A65 Then
            ' A65 selects FVIH6; any other structure code selects FVIH1. Both codes are five
            ' characters, exactly the Char size given to parm_CdPlan below.
            CdPlan2Lire = "FVIH6"
        Else
            CdPlan2Lire = "FVIH1"
        End If
        ' Reset to True before the key checks; each differing field, in any order, turns it False.
        bTauxDejaLa = True
        '== Code PLAN
        If sCdPlanLu <> CdPlan2Lire Then
            bTauxDejaLa = False
        End If

        '= Age
        If iAgeLu <> Age Then
            bTauxDejaLa = False
        End If
        '= Sexe
        If sSexeLu <> sCdSexe Then
            bTauxDejaLa = False
        End If
        '= Fumeur
        If sCdFumeurLu <> sCdFumeur Then
            bTauxDejaLa = False
        End If
        '= Classe    '-- A partir du 20110601 c'est stb3 au lieu de Uw 
        If sClasseLu <> CdClasse Then
            bTauxDejaLa = False
        End If
        '= Periode
        If iPeriodeLu <> PeriodeIndemn Then
            ' PeriodeIndemn is compared with the cached period and is sent as the last query
            ' parameter.
            bTauxDejaLa = False
        End If  '20120105
        '= Carence
        If sCarenceLu <> CdCarence Then
            bTauxDejaLa = False
        End If

        ' True reuses the stored rate with no database access; False goes to the table.
        Select Case bTauxDejaLa
            Case True
                '-- On a deja le bon enreg en main
                PrimeRet = PrimeLu_BAS

            Case False

                '-- Aller chercher le Taux de C'     Prime GAR  GAR  
                '-- + VIH_prof  pour ce cours !


                cmdPAIR_Lire_C_Prime_GAR_VIH_Prof = cnn.CreateCommand
                Try
                    If cnn.State <> ConnectionState.Open Then
                        cnn.Open()
                    End If

                    cmdPAIR_Lire_C_Prime_GAR_VIH_Prof.CommandType = CommandType.Text
                    sMsg = " PAIRE - Lire TAUX -  C  Gar VIH Prof. "
                    ' The selected columns come in a different order from the other tables, which
                    ' has no effect because every field is read by name through Item.
                    cmdPAIR_Lire_C_Prime_GAR_VIH_Prof.CommandText = " SELECT CVP_CdPlan," &
                         " CVP_Age, CVP_CdSexe, CVP_CdFumeur, CVP_Classe_stb3, CVP_Carence_stb2," &
                         " CVP_PrimeBase, CVP_Periode_stb1 " &
                         " FROM t_Pair_C_VIH_Prof" &
                        " WHERE (((CVP_CdPlan)=?) AND ((CVP_Age)=?) AND ((CVP_CdSexe)=?) " &
                        "  AND ((CVP_CdFumeur)=?) AND ((CVP_Classe_stb3)=?)" &
                        " AND ((CVP_Carence_stb2)=?) AND ((CVP_Periode_stb1)=?)) ;  "
                    With cmdPAIR_Lire_C_Prime_GAR_VIH_Prof
                        ' Binding follows the order of Add calls against the ? markers (plan, age,
                        ' sex, smoker, class, carence, period), not the parameter names.
                        .Parameters.Add("parm_CdPlan", OleDbType.Char, 5, "CVP_CdPlan")
                        .Parameters.Add("parm_NbAge", OleDbType.Integer, 4, "CVP_Age")
                        .Parameters.Add("parm_CdSexe", OleDbType.Char, 1, "CVP_CdSexe")
                        .Parameters.Add("parm_CdFumeur", OleDbType.Char, 1, "CVP_CdFumeur")
                        .Parameters.Add("parm_CdClasse", OleDbType.Char, 2, "CVP_Classe_stb3")
                        .Parameters.Add("parm_CdCarence", OleDbType.Char, 3, "CVP_Carence_stb2")
                        .Parameters.Add("parm_Periode", OleDbType.Integer, 4, "CVP_Periode_stb1")

                        .Parameters("parm_CdPlan").Value = CdPlan2Lire
                        .Parameters("parm_NbAge").Value = Age
                        .Parameters("parm_CdSexe").Value = sCdSexe
                        .Parameters("parm_CdFumeur").Value = sCdFumeur
                        .Parameters("parm_CdClasse").Value = CdClasse
                        .Parameters("parm_CdCarence").Value = CdCarence
                        .Parameters("parm_Periode").Value = PeriodeIndemn
                    End With

                    r_PAIR_Lire_C_Prime_GAR_VIH_Prof = cmdPAIR_Lire_C_Prime_GAR_VIH_Prof.ExecuteReader()
                    nbTrouve = 0
                    If r_PAIR_Lire_C_Prime_GAR_VIH_Prof.HasRows Then
                        ' At most three rows are read, because And evaluates Read before the count
                        ' test. Every row read replaces the cached key and rate.
                        Do While r_PAIR_Lire_C_Prime_GAR_VIH_Prof.Read() And nbTrouve < 3
                            nbTrouve = nbTrouve + 1
                            PrimeRet = CDec(r_PAIR_Lire_C_Prime_GAR_VIH_Prof.Item("CVP_PrimeBase"))

                            '-- 20110621 
                            sCdPlanLu = Trim(r_PAIR_Lire_C_Prime_GAR_VIH_Prof.Item("CVP_CdPlan").ToString) '-- 20121207
                            iAgeLu = CInt(r_PAIR_Lire_C_Prime_GAR_VIH_Prof.Item("CVP_Age"))
                            sSexeLu = r_PAIR_Lire_C_Prime_GAR_VIH_Prof.Item("CVP_CdSexe").ToString
                            sCdFumeurLu = r_PAIR_Lire_C_Prime_GAR_VIH_Prof.Item("CVP_CdFumeur").ToString
                            sClasseLu = Trim(r_PAIR_Lire_C_Prime_GAR_VIH_Prof.Item("CVP_Classe_stb3").ToString)
                            sCarenceLu = r_PAIR_Lire_C_Prime_GAR_VIH_Prof.Item("CVP_Carence_stb2").ToString
                            iPeriodeLu = CInt(r_PAIR_Lire_C_Prime_GAR_VIH_Prof.Item("CVP_Periode_stb1"))
                            PrimeLu_BAS = PrimeRet

                        Loop
                        ' Exactly one matching row is required. With two or three rows, the rate
                        ' and the cached rate are set to 0 while the cached key keeps the last
                        ' row, so repeat calls with that key return 0 from the cache.
                        If nbTrouve = 1 Then
                            bTrouve = True
                        Else
                            bTrouve = False
                            PrimeRet = 0
                            PrimeLu_BAS = 0
                        End If
                    Else
                        ' When nothing matches, PrimeRet is 0 and the cache is not updated, so the
                        ' same key will query again next time.
                        bTrouve = False
                        PrimeRet = 0
                    End If
                    r_PAIR_Lire_C_Prime_GAR_VIH_Prof.Close()
                    cmdPAIR_Lire_C_Prime_GAR_VIH_Prof.Dispose()

                Catch ex As Exception
                    ' The error is reported by message box only, and the function still returns a
                    ' premium computed from the current PrimeRet.
                    e = ex
                    MsgBox("Module PAIRE" & vbCrLf & " Function   PAIRE_CALC_C_Prime_GAR_VIH_Prof()" & vbCrLf & " Etape =  sEtape " & vbCrLf & e.Message, MsgBoxStyle.Exclamation)

                Finally
                    ' Repeats the cleanup so the reader and command are released even when the Try
                    ' block stopped early.
                    If r_PAIR_Lire_C_Prime_GAR_VIH_Prof IsNot Nothing Then r_PAIR_Lire_C_Prime_GAR_VIH_Prof.Close()
                    cmdPAIR_Lire_C_Prime_GAR_VIH_Prof.Dispose()
                End Try       ' -- Try Lire la Table 

        End Select
        '-- Fin Lecture de la ligne Tous les cas Avec pas avec

        '******************************************************************
        '******************************************************************
        '******************************************************************
        sTraceUsage = "CALC   C  _CALC_C_Prime_GAR_  VIH Prof.   Cd_Plan= " & sCdPlanLu.ToString &
            " / Age  " & iAgeLu.ToString & " / Sexe " & sSexeLu.ToString & " / Fum " & sCdFumeurLu.ToString &
            " / Clas " & sClasseLu.ToString & vbCrLf &
            " / Car  " & sCarenceLu.ToString &
            " / Taux = " & PrimeRet.ToString &
            " / bTauxDejaLa = " & bTauxDejaLa.ToString

        If bTauxDejaLa = False Then
            sTraceUsage = sTraceUsage & " /PrimeTrouvé = " & bTrouve.ToString
        End If

        ' Here the rate is a percentage. For example, a rate of 2.40 gives Taux_trace = 0.024, and
        ' MtCouv = 1500 yields 36.00 before rounding.
        Taux_trace = (PrimeRet / 100)
        Dim PrimeCalc As Decimal = MtCouv * (PrimeRet / 100)
        Dim PrimeCalcArondi As Decimal = ArondirMtDecimal_2decimales(PrimeCalc)
        Return PrimeCalcArondi
        '-- fin PAIRE_CALC_C_Prime_GAR_VIH_Prof
    End Function

    ''' <summary>
    ''' Returns the GA premium for MtCouv through the same cache-then-query steps, reading
    ''' t_Pair_C_GarAssurabil with the plan codes FGA65/FGA10 and dividing the rate by 100.
    ''' </summary>
    Friend Function PAIRE_CALC_C_Prime_GAR_GA(ByVal MtCouv As Decimal, ByVal CdStructPrim As String, ByVal Age As Integer,
                       ByVal Sexe As String, ByVal Fumeur As String,
                       ByVal CdClasse As String,
                       ByVal CdCarence As String,
                       ByVal PeriodeIndemn As Integer,
                       ByRef Taux_trace As Decimal) As Decimal
        '================================================================================================
        '== PAIRE  Calcul de la prime C'     GAR GA     ==
        '================================================================================================
        Dim bTrouve As Boolean = False
        Dim PrimeRet As Decimal
        Dim bTauxDejaLa As Boolean = True ' -- 20110621
        '-- Etape 1

        Static sCdPlanLu As String = ""
        ' One-entry Static cache private to this function; its key fields are overwritten by every
        ' row this function reads.
        Static iAgeLu As Integer = 0
        Static sSexeLu As String = ""
        Static sCdFumeurLu As String = ""
        Static sClasseLu As String = ""
        Static sCarenceLu As String = ""
        Static iPeriodeLu As Integer = 0
        Static PrimeLu_BAS As Decimal = 0.0


        Dim cmdPAIR_Lire_C_Prime_GAR_GA As OleDbCommand
        Dim r_PAIR_Lire_C_Prime_GAR_GA As OleDbDataReader = Nothing
        Dim nbTrouve As Integer = 0

        Dim e As Exception
        Dim CdPlan2Lire As String
        Dim sCdFumeur As String
        Dim sCdSexe As String

        Dim sTraceUsage As String = Nothing
        Dim sDureeAAAAMM As String = Nothing
        Dim sMsg As String = ""

        '-- Code PLAN
        CdPlan2Lire = ""
        sCdFumeur = ""
        sCdSexe = ""


        ' These normalised codes are what the cache compares and what the query sends.
        sCdFumeur = GET_CAPS_CdFumeur(Fumeur)
        sCdSexe = GET_CAPS_CdSexe(Sexe)

        '-- Test code STRUCT PRIME
        If CdStructPrim.ToUpper = g_c_StructPrime_A65 Then
            ' A65 selects FGA65; any other structure code, empty included, selects FGA10.
            CdPlan2Lire = "FGA65"
        Else
            CdPlan2Lire = "FGA10"                   '20130624
        End If
        ' Any key field that differs from the cache below clears this flag, and a cleared flag
        ' triggers the table read.
        bTauxDejaLa = True
        '== Code PLAN
        If sCdPlanLu <> CdPlan2Lire Then
            bTauxDejaLa = False
        End If

        '= Age
        If iAgeLu <> Age Then
            bTauxDejaLa = False
        End If
        '= Sexe
        If sSexeLu <> sCdSexe Then
            bTauxDejaLa = False
        End If
        '= Fumeur
        If sCdFumeurLu <> sCdFumeur Then
            bTauxDejaLa = False
        End If
        '= Classe    '-- A partir du 20110601 c'est stb3 au lieu de Uw 
        If sClasseLu <> CdClasse Then
            bTauxDejaLa = False
        End If
        '= Periode
        If iPeriodeLu <> PeriodeIndemn Then
            bTauxDejaLa = False
        End If  '20120105
        '= Carence
        If sCarenceLu <> CdCarence Then
            bTauxDejaLa = False
        End If

        Select Case bTauxDejaLa
            Case True
                '-- On a deja le bon enreg en main
                PrimeRet = PrimeLu_BAS
            Case False

                '-- Aller chercher le Taux de C'     Prime Gar  GA    pour ce cours !

                cmdPAIR_Lire_C_Prime_GAR_GA = cnn.CreateCommand
                Try
                    If cnn.State <> ConnectionState.Open Then
                        cnn.Open()
                    End If

                    cmdPAIR_Lire_C_Prime_GAR_GA.CommandType = CommandType.Text
                    sMsg = " PAIRE - Lire TAUX - C  Gar GA "
                    ' The seven ? markers are filled in the order of the Add calls below: plan,
                    ' age, sex, smoker, class, carence, period.
                    cmdPAIR_Lire_C_Prime_GAR_GA.CommandText = " SELECT CGA_CdPlan," &
                         " CGA_Age, CGA_CdSexe, CGA_CdFumeur, " &
                          " CGA_Classe_stb3, " &
                         " CGA_Carence_stb2, " &
                         " CGA_PrimeBase, CGA_Periode_stb1" &
                         " FROM t_Pair_C_GarAssurabil " &
                         " WHERE (((CGA_CdPlan)=?)" &
                     "      AND ((CGA_Age)=?) AND ((CGA_CdSexe)=      ?) AND ((CGA_CdFumeur)=?)" &
                    "     AND ((CGA_Classe_stb3)=?)" &
                         " AND ((CGA_Carence_stb2)=?) AND ((CGA_Periode_stb1)=?)) ; "

                    With cmdPAIR_Lire_C_Prime_GAR_GA
                        ' The sizes limit the values sent for each Char column; the five-character
                        ' plan codes fit exactly.
                        .Parameters.Add("parm_CdPlan", OleDbType.Char, 5, "CGA_CdPlan")
                        .Parameters.Add("parm_NbAge", OleDbType.Integer, 4, "CGA_Age")
                        .Parameters.Add("parm_CdSexe", OleDbType.Char, 1, "CGA_CdSexe")
                        .Parameters.Add("parm_CdFumeur", OleDbType.Char, 1, "CGA_CdFumeur")
                        .Parameters.Add("parm_CdClasse", OleDbType.Char, 2, "CGA_Classe_stb3")
                        .Parameters.Add("parm_CdCarence", OleDbType.Char, 3, "CGA_Carence_stb2")
                        .Parameters.Add("parm_Periode", OleDbType.Integer, 4, "CGA_Periode_stb1")

                        .Parameters("parm_CdPlan").Value = CdPlan2Lire
                        .Parameters("parm_NbAge").Value = Age
                        .Parameters("parm_CdSexe").Value = sCdSexe
                        .Parameters("parm_CdFumeur").Value = sCdFumeur
                        .Parameters("parm_CdClasse").Value = CdClasse
                        .Parameters("parm_CdCarence").Value = CdCarence
                        ' The period is the last positional parameter, matching the final ? in the
                        ' WHERE clause.
                        .Parameters("parm_Periode").Value = PeriodeIndemn '20120305
                    End With

                    r_PAIR_Lire_C_Prime_GAR_GA = cmdPAIR_Lire_C_Prime_GAR_GA.ExecuteReader()
                    nbTrouve = 0
                    If r_PAIR_Lire_C_Prime_GAR_GA.HasRows Then
                        ' Reads at most three rows, and each row updates PrimeRet and the cached
                        ' key and rate.
                        Do While r_PAIR_Lire_C_Prime_GAR_GA.Read() And nbTrouve < 3
                            nbTrouve = nbTrouve + 1
                            PrimeRet = CDec(r_PAIR_Lire_C_Prime_GAR_GA.Item("CGA_PrimeBase"))

                            '-- 20110621 
                            sCdPlanLu = Trim(r_PAIR_Lire_C_Prime_GAR_GA.Item("CGA_CdPlan").ToString) '-- 20121207
                            iAgeLu = CInt(r_PAIR_Lire_C_Prime_GAR_GA.Item("CGA_Age"))
                            sSexeLu = r_PAIR_Lire_C_Prime_GAR_GA.Item("CGA_CdSexe").ToString
                            sCdFumeurLu = r_PAIR_Lire_C_Prime_GAR_GA.Item("CGA_CdFumeur").ToString
                            sClasseLu = Trim(r_PAIR_Lire_C_Prime_GAR_GA.Item("CGA_Classe_stb3").ToString)
                            sCarenceLu = r_PAIR_Lire_C_Prime_GAR_GA.Item("CGA_Carence_stb2").ToString
                            iPeriodeLu = CInt(r_PAIR_Lire_C_Prime_GAR_GA.Item("CGA_Periode_stb1"))
                            PrimeLu_BAS = PrimeRet

                        Loop
                        ' Only a single matching row yields a rate. With more rows the result and
                        ' the cached rate become 0 while the cached key remains, so the same key
                        ' later returns 0 from the cache.
                        If nbTrouve = 1 Then
                            bTrouve = True
                        Else
                            bTrouve = False
                            PrimeRet = 0
                            PrimeLu_BAS = 0
                        End If
                    Else
                        ' When no row matches, the rate is 0 and the previous cache entry stays,
                        ' so this key is queried again on the next call.
                        bTrouve = False
                        PrimeRet = 0
                    End If
                    r_PAIR_Lire_C_Prime_GAR_GA.Close()
                    cmdPAIR_Lire_C_Prime_GAR_GA.Dispose()

                Catch ex As Exception
                    ' The failure is shown to the user, not rethrown, and the calculation below
                    ' still runs on PrimeRet.
                    e = ex
                    MsgBox("Module PAIRE" & vbCrLf & " Function   PAIRE_CALC_C_Prime_GAR_GA()" & vbCrLf & " Etape =  sEtape " & vbCrLf & e.Message, MsgBoxStyle.Exclamation)

                Finally
                    ' Releases the reader and command on every path, including after an exception.
                    If r_PAIR_Lire_C_Prime_GAR_GA IsNot Nothing Then r_PAIR_Lire_C_Prime_GAR_GA.Close()
                    cmdPAIR_Lire_C_Prime_GAR_GA.Dispose()
                End Try       ' -- Try Lire la Table 
        End Select
        '-- Fin Lecture de la ligne Tous les cas Avec pas avec

        '******************************************************************
        '******************************************************************
        '******************************************************************
        sTraceUsage = " TEST CALC/ C _Prime_GAR_GA   Cd_Plan= " & sCdPlanLu.ToString &
            " / Fum " & sCdFumeurLu.ToString & " / Sexe " & sSexeLu.ToString & " / Car  " & sCarenceLu.ToString & " / Clas " & sClasseLu.ToString &
            " / Age  " & iAgeLu.ToString & vbCrLf &
         " / bTauxDejaLa = " & bTauxDejaLa.ToString & " /Taux = " & PrimeRet.ToString & " /Duree = " & sDureeAAAAMM

        If bTauxDejaLa = False Then
            sTraceUsage = sTraceUsage & " /PrimeTrouvé = " & bTrouve.ToString
        End If

        ' For example, a rate of 1.80 gives Taux_trace = 0.018, and MtCouv = 2000 gives 36.00
        ' before ArondirMtDecimal_2decimales is applied.
        Taux_trace = (PrimeRet / 100)
        Dim PrimeCalc As Decimal = MtCouv * (PrimeRet / 100)
        Dim PrimeCalcArondi As Decimal = ArondirMtDecimal_2decimales(PrimeCalc)
        Return PrimeCalcArondi

        '-- fin PAIRE_CALC_C_Prime_GAR_GA
    End Function


End Module
