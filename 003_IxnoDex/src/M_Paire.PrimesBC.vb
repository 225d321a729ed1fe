' Computes premium amounts and a per-class maximum benefit for the PAIRE calculations by reading
' rate rows from database tables over the shared connection cnn. Each function converts or takes
' its lookup key, compares it with Static locals that remember the previous call, and either
' reuses the remembered value or runs a parameterised OleDb query. A query result is used only
' when exactly one row matches; zero or several matching rows give a value of 0. The three premium
' functions multiply the coverage amount by the rate and pass the product to
' ArondirMtDecimal_2decimales, while the maximum-benefit function returns the table amount as it
' is. Option Compare Text makes every string comparison below, including the cache-key checks,
' ignore case.
Option Compare Text
Option Strict Off
Option Explicit On 
Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports System.Object
Imports C1.C1Report
Imports System.Data
Imports System.Data.OleDb

Partial Module M_Paire

    '************************************************** CALCUL OBJ_ID =  "A"
    '************************************************** CALCUL OBJ_ID =  "A"
    '************************************************** CALCUL OBJ_ID =  "A"
    '************************************************** CALCUL OBJ_ID =  "A"

    '' OBJ_ID = "A"    '-----------------CALCUL TAUX DE BASE OBJ_ID = "A"


    Function PAIRE_CALC_A_Prime_GAR_DMA(ByVal MtCouv As Decimal, ByVal Age As Integer, ByVal Sexe As String, ByVal Fumeur As String, ByRef Taux_trace As Decimal) As Decimal

        Dim Bool_OK_Prime As Boolean
        Dim Taux_F As Decimal
        Dim bTauxDejaLa As Boolean = True
        ' These Static locals keep their values between calls for the whole process. They hold the
        ' age, sex and smoker codes of the last row read, plus its rate, so a repeated call with
        ' the same key skips the query.
        Static AgeTaux_a As Integer = 0
        Static CdFumeurTaux_a As String = ""
        Static CdSexeTaux_a As String = ""
        Static TauxTrouve_a As Decimal
        Dim sEtape As String = Nothing
        Dim OldTauxPatronTrouve As String = Nothing
        Dim sProc As String = ""

        Dim cmd As OleDbCommand
        Dim dr As OleDbDataReader

        Dim dMtPrime_M_A_p_ As Decimal
        Dim dTaux_A_p_ As Decimal
        Dim nb_compte As Integer = 0
        Dim Sexe_Recherche As String = ""
        Dim Fumeur_Recherche As String = ""

        Fumeur_Recherche = ""
        Sexe_Recherche = ""

        ' The converted codes, not the raw arguments, serve both as the cache key and as the query
        ' parameters.
        Fumeur_Recherche = GET_CAPS_CdFumeur(Fumeur)
        Sexe_Recherche = GET_CAPS_CdSexe(Sexe)


        ' Any one of the three key parts differing from the remembered row forces a fresh query.
        If CdFumeurTaux_a <> Fumeur_Recherche Then
            bTauxDejaLa = False
        End If
        If CdSexeTaux_a <> Sexe_Recherche Then
            bTauxDejaLa = False
        End If
        If AgeTaux_a <> Age Then
            bTauxDejaLa = False
        End If

        Select Case bTauxDejaLa
            Case True
                Taux_F = TauxTrouve_a

            Case False

                cmd = cnn.CreateCommand
                Try
                    If cnn.State <> ConnectionState.Open Then
                        cnn.Open()
                    End If

                    cmd.CommandType = CommandType.Text
                    sEtape = " PAIRE - Lire TAUX - A   GAR  DMA "

                    ' OleDb binds the ? markers by position, so the parameter names below are
                    ' ignored and only the order in which they are added counts.
                    cmd.CommandText = " SELECT DMA_Age, DMA_CdSexe, DMA_CdFumeur, DMA_PrimeBase" & _
                                       " FROM t_Pair_A_DMA " & _
                                       " WHERE (((DMA_Age)=?) AND ((DMA_CdSexe)=?) AND ((DMA_CdFumeur)=?));"

                    With cmd

                        ' The order here is age, sex, smoker, which matches the order of the ?
                        ' markers in the WHERE clause.
                        .Parameters.Add("parm_NbAge", OleDbType.Integer, 4, "DMA_Age")
                        .Parameters.Add("parm_CdSexe", OleDbType.Char, 1, "DMA_CdSexe")
                        .Parameters.Add("parm_CdFumeur", OleDbType.Char, 1, "DMA_CdFumeur")
                        .Parameters("parm_NbAge").Value = Age
                        .Parameters("parm_CdSexe").Value = Sexe_Recherche
                        .Parameters("parm_CdFumeur").Value = Fumeur_Recherche

                    End With

                    dr = cmd.ExecuteReader()

                    nb_compte = 0
                    If dr.HasRows Then

                        ' Reading stops after three rows. Three is enough to tell one match from
                        ' several. Because And does not short-circuit, dr.Read is called on every
                        ' test, even the one that ends the loop.
                        Do While dr.Read And nb_compte < 3

                            nb_compte = nb_compte + 1
                            Taux_F = dr.Item("DMA_PrimeBase")
                            ' The key statics are taken from the row, so the next call with the
                            ' same age, sex and smoker reuses TauxTrouve_a.
                            AgeTaux_a = dr.Item("DMA_Age")
                            CdSexeTaux_a = dr.Item("DMA_CdSexe").ToString
                            CdFumeurTaux_a = dr.Item("DMA_CdFumeur").ToString
                            TauxTrouve_a = Taux_F

                        Loop

                        ' With several matching rows the rate becomes 0. The key statics keep the
                        ' last row's values and TauxTrouve_a is 0, so a repeat call with that key
                        ' returns 0 without querying again.
                        If nb_compte = 1 Then
                            Bool_OK_Prime = True
                        Else
                            Bool_OK_Prime = False
                            Taux_F = 0
                            TauxTrouve_a = 0
                        End If

                    Else
                        ' With no rows the statics are left untouched, so a repeat call with the
                        ' same key queries again.
                        Bool_OK_Prime = False
                        Taux_F = 0

                    End If ' dr.HasRows = True
                    dr.Close()
                    cmd.Dispose()

                Catch Exp As Exception

                    ' After the message box the function still runs to the end and computes the
                    ' premium from Taux_F as it stood when the error occurred.
                    MsgBox("Module PAIRE" & vbCrLf & " Function   " & _
                        "PAIRE_CALC_A_Prime_GAR_DMA()" & vbCrLf & " Etape = " & sEtape & _
                        vbCrLf & Exp.Message, MsgBoxStyle.Exclamation)

                Finally
                    ' Closes the reader only when an exception skipped the Close above. The
                    ' Nothing test covers a failure that happens before ExecuteReader assigns dr.
                    If dr IsNot Nothing AndAlso Not dr.IsClosed Then dr.Close()
                    cmd.Dispose()
                End Try

        End Select 'True , False


        ' Builds a trace text from the remembered key, the cache flag and the rate.
        ' OldTauxPatronTrouve is never assigned, so it adds nothing.
        sProc = " TEST CALC/ A_Prime_ GAR DMA    TAUX   / Fum " & CdFumeurTaux_a.ToString() & " / Sexe " & CdSexeTaux_a.ToString() & _
                " / Age  " & AgeTaux_a.ToString() & vbCrLf & " / bTauxDejaLa = " & bTauxDejaLa.ToString() & _
                                " /Taux du 1 000 = " & Taux_F.ToString() & " /Duree = " & OldTauxPatronTrouve

        If Not bTauxDejaLa Then sProc = sProc & " /PrimeTrouvé = " & Bool_OK_Prime.ToString()

        ' The table rate is read per thousand for the premium but divided by 100 for the trace.
        ' For example, MtCouv 50000 with rate 2.5 gives a premium of 125 and Taux_trace 0.025.
        Taux_trace = Taux_F / 100
        dMtPrime_M_A_p_ = MtCouv * (Taux_F / 1000)   '1000 Trouver par table taux

        PAIRE_CALC_A_Prime_GAR_DMA = ArondirMtDecimal_2decimales(dMtPrime_M_A_p_)

    End Function
    '********************************************************************************************************************
    Function PAIRE_CALC_B_Prime_Base(ByVal MtCouv As Decimal, ByVal Fumeur As String, ByVal Sexe As String, _
                ByVal NbPeriode As Integer, ByVal CdCarence As String, ByVal CdClasse As String, ByVal Age As Integer, ByRef Taux_trace As Decimal) As Decimal

        Dim lbTauxDejaLa As Boolean = True
        ' CdPlanTaux_B takes no part in the key comparison. The plan is fixed to IAN in the SQL
        ' text.
        Static CdPlanTaux_B As String = "IAN"
        Static CdFumeurTaux_B As String = ""
        Static CdSexeTaux_B As String = ""
        Static CdPeriodeTaux_B As Integer = 0
        Static CdCarenceTaux_B As String = ""
        Static CdClasseTaux_B As String = ""
        Static AgeTaux_B As Integer = 0
        Static TauxTrouve_B As Decimal

        Dim ssSexe_Recherche As String = ""
        Dim ssFumeur_Recherche As String = ""

        Dim nb_compte As Integer = 0
        Dim cmd As OleDbCommand
        Dim dr As OleDbDataReader

        Dim mtPrimeM_B_p_ As Decimal
        Dim Taux_Ans_B As Decimal
        Dim Bool_OK_Prime As Boolean

        Dim sEtape As String = Nothing
        Dim OldTauxPatronTrouve As String = Nothing
        Dim sProc As String = ""

        ' sProc is overwritten by each later assignment, so only the most recent trace text
        ' remains.
        sProc = "  IN: MtCouv= " & MtCouv.ToString() & _
            " /Fumeur=" & Fumeur & " /Sexe= " & Sexe & _
            " /NbPeriode= " & NbPeriode.ToString() & _
            " /Carence= " & CdCarence & " /Classe= " & CdClasse & _
            " /Age= " & Age.ToString()

        sProc = " Static en Entrant/   Cd_Plan= " & CdPlanTaux_B.ToString() & _
                " / Fum " & CdFumeurTaux_B.ToString() & _
                " / Sexe " & CdSexeTaux_B.ToString() & " / Per  " & CdPeriodeTaux_B.ToString() & _
                " / Car  " & CdCarenceTaux_B.ToString() & " / Clas " & CdClasseTaux_B.ToString() & _
                " / Age  " & AgeTaux_B.ToString() & " /Taux_Stat = " & TauxTrouve_B.ToString()

        ssFumeur_Recherche = GET_CAPS_CdFumeur(Fumeur)
        ssSexe_Recherche = GET_CAPS_CdSexe(Sexe)

        sProc = " PARAMETERS/   / MtCouv " & (MtCouv) & _
                " / CAPS_Fume " & ssFumeur_Recherche & _
                " / CAPS_Sexe " & ssSexe_Recherche & _
                " / Per  " & NbPeriode.ToString() & _
                " / Car  " & CdCarence & " / Clas " & CdClasse & _
                " / Age  " & Age.ToString()


        ' The cache key has six parts. These key statics are only read in this function and never
        ' assigned, so the query runs on every call whose arguments differ from their initial
        ' values.
        If CdFumeurTaux_B <> ssFumeur_Recherche Then
            lbTauxDejaLa = False
        End If
        If CdSexeTaux_B <> ssSexe_Recherche Then
            lbTauxDejaLa = False
        End If
        If CdPeriodeTaux_B <> NbPeriode Then
            lbTauxDejaLa = False
        End If

        If CdCarenceTaux_B <> CdCarence Then
            lbTauxDejaLa = False
        End If
        If CdClasseTaux_B <> CdClasse Then
            lbTauxDejaLa = False
        End If
        If AgeTaux_B <> Age Then
            lbTauxDejaLa = False
        End If

        Select Case lbTauxDejaLa
            Case True
                Taux_Ans_B = TauxTrouve_B
            Case False

                cmd = cnn.CreateCommand

                Try
                    If cnn.State <> ConnectionState.Open Then
                        cnn.Open()
                    End If

                    cmd.CommandType = CommandType.Text
                    sEtape = " PAIRE - Lire TAUX - A Base_AccMal "

                    ' The plan value IAN is written into the SQL as a literal rather than bound.
                    ' The other six ? markers are bound in the order age, sex, smoker, period,
                    ' carence, class.
                    cmd.CommandText = "SELECT t_Pair_B_Base_Acc.ACC_PrimeBase" & _
                                        " FROM t_Pair_B_Base_Acc" & _
                                        " WHERE (ACC_Age = ?) and (ACC_CdSexe = ?) and (ACC_CdFumeur = ?)" & _
                                        "  and (ACC_CdPlan = ""IAN"") " & _
                                        " and (ACC_Periode_stb1 = ?) and (ACC_Carence_stb2 = ?) and (ACC_Classe_stb3 = ?)"

                    With cmd
                        .Parameters.Add("parm_NbAge", OleDbType.Integer, 4, "ACC_Age")
                        .Parameters.Add("parm_CdSexe", OleDbType.VarWChar, 255, "ACC_CdSexe")
                        .Parameters.Add("parm_CdFumeur", OleDbType.VarWChar, 255, "ACC_CdFumeur")
                        .Parameters.Add("parm_Periode", OleDbType.Integer, 4, "ACC_Periode_stb1")
                        .Parameters.Add("parm_CdCarence", OleDbType.VarWChar, 255, "ACC_Carence_stb2")
                        .Parameters.Add("parm_CdClasse", OleDbType.VarWChar, 255, "ACC_Classe_stb3")
                        .Parameters("parm_NbAge").Value = Age
                        ' If(x, "") replaces Nothing with an empty string, so every positional
                        ' parameter carries a value.
                        .Parameters("parm_CdSexe").Value = If(ssSexe_Recherche, "")
                        .Parameters("parm_CdFumeur").Value = If(ssFumeur_Recherche, "")
                        .Parameters("parm_Periode").Value = NbPeriode
                        .Parameters("parm_CdCarence").Value = If(CdCarence, "")
                        .Parameters("parm_CdClasse").Value = If(CdClasse, "")
                    End With

                    dr = cmd.ExecuteReader()

                    nb_compte = 0
                    If dr.HasRows Then

                        Do While dr.Read And nb_compte < 3

                            nb_compte = nb_compte + 1
                            ' Only the rate is remembered from the row. No key columns are
                            ' selected or stored.
                            Taux_Ans_B = dr.Item("ACC_PrimeBase")
                            TauxTrouve_B = Taux_Ans_B


                        Loop

                        ' With several matches the returned rate is 0, but TauxTrouve_B still
                        ' holds the last row's rate.
                        If nb_compte = 1 Then
                            Bool_OK_Prime = True
                        Else
                            Bool_OK_Prime = False
                            Taux_Ans_B = 0
                        End If

                    Else : Bool_OK_Prime = False
                        Taux_Ans_B = 0

                    End If ' dr.HasRows = True
                    dr.Close()
                    cmd.Dispose()

                Catch Exp As Exception

                    MsgBox("Module PAIRE" & vbCrLf & " Function   " & _
                        "PAIRE_CALC_B_Prime_Base()" & vbCrLf & " Etape = " & sEtape & _
                        vbCrLf & Exp.Message, MsgBoxStyle.Exclamation)

                Finally
                    If dr IsNot Nothing AndAlso Not dr.IsClosed Then dr.Close()
                    cmd.Dispose()
                End Try
        End Select ' True , False

        sProc = " TEST CALC/ A_PRIME_Base (Inval)  Cd_Plan= " & CdPlanTaux_B.ToString() & _
                " / Fum " & CdFumeurTaux_B.ToString() & _
                " / Sexe " & CdSexeTaux_B.ToString() & " / Per  " & CdPeriodeTaux_B.ToString() & _
                " / Car  " & CdCarenceTaux_B.ToString() & " / Clas " & CdClasseTaux_B.ToString() & _
                " / Age  " & AgeTaux_B.ToString() & _
                vbCrLf & " / bTauxDejaLa = " & lbTauxDejaLa.ToString() & " /Taux = " & Taux_Ans_B.ToString() & " /Duree = " & OldTauxPatronTrouve

        If Not lbTauxDejaLa Then sProc = sProc & " /PrimeTrouvé = " & Bool_OK_Prime.ToString()

        ' Here the rate is a percentage. For example, MtCouv 2000 with rate 3.5 gives a premium of
        ' 70 and Taux_trace 0.035.
        Taux_trace = (Taux_Ans_B / 100)
        mtPrimeM_B_p_ = (MtCouv * (Taux_Ans_B / 100))
        PAIRE_CALC_B_Prime_Base = ArondirMtDecimal_2decimales(mtPrimeM_B_p_)

    End Function
    '********************************************************************************************************************
    Function PAIRE_CALC_C_PrestMax_Classe(ByVal Age As Integer, ByVal Classe As String) As Decimal

        Dim bPrestMaxClasseDejaLa As Boolean = True

        ' This cache is keyed on age and class and remembers the last maximum benefit amount
        ' found.
        Static AgePrestMax_C As Integer = 0
        Static CdAgePrestMax_C As String = ""
        Static PrestMaxTrouve_C As Decimal

        Dim Bool_Prime_Trouvee As Boolean

        Dim cmd As OleDbCommand
        Dim dr As OleDbDataReader

        Dim PrestMaxClasse As Decimal = 0.0
        Dim nb_compte As Integer = 0

        Dim sEtape As String = Nothing
        Dim sCaption As String = Nothing
        Dim sProc As String = ""

        If AgePrestMax_C <> Age Then
            bPrestMaxClasseDejaLa = False
        End If

        If CdAgePrestMax_C <> Classe Then
            bPrestMaxClasseDejaLa = False
        End If
        ' A remembered amount of 0 is never reused, so a lookup that failed is always retried on
        ' the next call.
        If PrestMaxTrouve_C = 0 Then
            bPrestMaxClasseDejaLa = False
        End If

        Select Case bPrestMaxClasseDejaLa

            Case True
                PrestMaxClasse = PrestMaxTrouve_C

            Case False

                cmd = cnn.CreateCommand
                Try
                    If cnn.State <> ConnectionState.Open Then
                        cnn.Open()
                    End If

                    cmd.CommandType = CommandType.Text
                    sEtape = " PAIRE - SELECT ...Lire Table   "
                    ' A row matches when its class equals Classe and Age falls inside the
                    ' inclusive range from CPM_NbAgeMin to CPM_NbAgeMax. For example, Age 45
                    ' matches a row whose range is 18 to 45.
                    cmd.CommandText = "SELECT CPM_CdClasse, CPM_NbAgeMin, CPM_NbAgeMax, CPM_MtPrestMaxClasse " & _
                                       " FROM t_Pair_C_Max_Classe " & _
                                       " WHERE (((CPM_CdClasse)=?) AND ((CPM_NbAgeMin)<=?) AND ((CPM_NbAgeMax)>=?)); "
                    With cmd
                       
                        .Parameters.Add("parm_CdClasse", OleDbType.Char, 2, "CPM_CdClasse")
                        .Parameters.Add("parm_NbAgeMin", OleDbType.Integer, 4, "CPM_NbAgeMin")
                        .Parameters.Add("parm_NbAgeMax", OleDbType.Integer, 4, "CPM_NbAgeMax")
                        .Parameters("parm_CdClasse").Value = Classe
                        ' The same Age value fills both range markers, in the order minimum then
                        ' maximum.
                        .Parameters("parm_NbAgeMin").Value = Age
                        .Parameters("parm_NbAgeMax").Value = Age

                    End With

                    dr = cmd.ExecuteReader()

                    nb_compte = 0
                    If dr.HasRows Then

                        Do While dr.Read And nb_compte < 3

                            nb_compte = nb_compte + 1
                            PrestMaxClasse = dr.Item("CPM_MtPrestMaxClasse")
                            CdAgePrestMax_C = dr.Item("CPM_CdClasse").ToString
                            ' The remembered age is the argument, not a column, because a row
                            ' describes a range rather than a single age.
                            AgePrestMax_C = Age

                        Loop

                        If nb_compte = 1 Then
                            Bool_Prime_Trouvee = True
                        Else
                            Bool_Prime_Trouvee = False
                            PrestMaxClasse = 0.0
                        End If

                    Else
                        Bool_Prime_Trouvee = False
                        PrestMaxClasse = 0.0


                    End If ' dr.HasRows = True
                    dr.Close()
                    cmd.Dispose()


                Catch Exp As Exception

                    MsgBox("Module PAIRE" & vbCrLf & " Function   " & _
                        "PAIRE_CALC_C_PrestMax_Classe()" & vbCrLf & " Etape = " & sEtape & _
                        vbCrLf & Exp.Message, MsgBoxStyle.Exclamation)

                Finally
                    If dr IsNot Nothing AndAlso Not dr.IsClosed Then dr.Close()
                    cmd.Dispose()
                End Try

        End Select


        ' The static is overwritten on every path, including the cached one and an exception. The
        ' result is returned without rounding.
        PrestMaxTrouve_C = PrestMaxClasse
        PAIRE_CALC_C_PrestMax_Classe = PrestMaxClasse

    End Function
    '////////////////////////////////////////////////////////////////////////////////////////
    'PAIRE  _CALC_C_Prime_FGE   calcul à partir du taux de la table t_Pair_C_FraisGeneraux
    Function PAIRE_CALC_C_Prime_FGE(ByVal MtCouv As Decimal, ByVal CdStructPrim As String, ByVal Fumeur As String, ByVal Sexe As String, ByVal CdCarence As String, ByVal CdClasse As String, ByVal Age As Integer, ByVal PeriodeIndemn As Integer, ByRef Taux_trace As Decimal) As Decimal
        '*******************************************************************************************************************************
        '*** CALCUL DES FRAIS GENERUX   TRAITEMENT
        '********************************************************************************************************************************
        ' *** Recherche de la prime finale
        ' ***********************************************************************
        ' *** Déclarations
        ' ***********************************************************************

        Dim bTauxDejaLa As Boolean = True
        ' Seven Static key parts plus the last rate found. Unlike the other premium functions, all
        ' seven key parts are refreshed from the row read.
        Static CdPlanTaux_C As String = ""
        Static CdFumeurTaux_C As String = ""
        Static CdSexeTaux_C As String = ""
        Static CdCarenceTaux_C As String = ""
        Static CdClasseTaux_C As String = ""
        Static AgeTaux_C As Integer = 0
        Static PeriodeIndemn_C As Integer = 0
        Static TauxTrouve_C As Decimal
        '
        Dim CdStructPrimMaj As String
        Dim ssCdPlanOk As String
        Dim ssSexe_Recherche As String = ""
        Dim ssFumeur_Recherche As String = ""
        '
        Dim cmd As OleDbCommand
        Dim dr As OleDbDataReader
        '
        Dim MtCotisBenefCollec_C_p_ As Decimal
        Dim TauxBaseMensuel_C As Decimal
        Dim Bool_OK_Prime As Boolean
        '
        Dim nb_compte As Integer = 0
        Dim sEtape As String = Nothing
        Dim sCaption As String = Nothing
        Dim PbErreur As Boolean
        Dim sProc As String = ""

        ' The command is created before the cache decision, so the cached branch disposes of it
        ' right away.
        cmd = cnn.CreateCommand
        ssFumeur_Recherche = GET_CAPS_CdFumeur(Fumeur)
        ssSexe_Recherche = GET_CAPS_CdSexe(Sexe)
        '
        If CdStructPrim.ToUpper = g_c_StructPrime_A65 Then ' A > 65 ans
            ssCdPlanOk = "FG65"
        Else
            ssCdPlanOk = "FG10"
        End If
        ' The plan code chosen above is part of the key, so switching structure forces a new query
        ' even when every other input is the same.
        If CdPlanTaux_C <> ssCdPlanOk Then
            bTauxDejaLa = False
        End If
        If CdFumeurTaux_C <> ssFumeur_Recherche Then
            bTauxDejaLa = False
        End If
        If CdSexeTaux_C <> ssSexe_Recherche Then
            bTauxDejaLa = False
        End If
        If CdCarenceTaux_C <> CdCarence Then
            bTauxDejaLa = False
        End If
        If CdClasseTaux_C <> CdClasse Then
            bTauxDejaLa = False
        End If
        If AgeTaux_C <> Age Then
            bTauxDejaLa = False
        End If
        If PeriodeIndemn_C <> PeriodeIndemn Then
            bTauxDejaLa = False
        End If
        Select Case bTauxDejaLa
            Case True
                TauxBaseMensuel_C = TauxTrouve_C
                cmd.Dispose()
            Case False
                Try
                    If cnn.State <> ConnectionState.Open Then
                        cnn.Open()
                    End If
                    cmd.CommandType = CommandType.Text
                    sEtape = " PAIRE - Lire TAUX - C  Frais Généraux "

                    cmd.CommandText = "SELECT CFG_CdPlan, CFG_Age, CFG_CdSexe, CFG_CdFumeur, CFG_Classe_stb3, CFG_Carence_stb2, CFG_PrimeBase, CFG_Periode_stb1" & _
                       " FROM t_Pair_C_FraisGeneraux" & _
                       " WHERE ((CFG_CdPlan = ?) AND (CFG_CdFumeur = ?) AND (CFG_CdSexe = ?)" & _
                       "    AND (CFG_Carence_stb2 = ?) AND (CFG_Classe_stb3 = ?)" & _
                       "    AND (CFG_Age = ?) AND (CFG_Periode_stb1 = ?));"
                    With cmd
                        ' The parameters are added in the same order as the ? markers: plan,
                        ' smoker, sex, carence, class, age, period.
                        .Parameters.Add("parm_CdPlan", OleDbType.Char, 5, "CFG_CdPlan")
                        .Parameters.Add("parm_CdFumeur", OleDbType.Char, 1, "CFG_CdFumeur")
                        .Parameters.Add("parm_CdSexe", OleDbType.Char, 1, "CFG_CdSexe")
                        .Parameters.Add("parm_CdCarence", OleDbType.Char, 3, "CFG_Carence_stb2")
                        .Parameters.Add("parm_CdClasse", OleDbType.Char, 2, "CFG_Classe_stb3")
                        .Parameters.Add("parm_NbAge", OleDbType.Integer, 4, "CFG_Age")
                        .Parameters.Add("parm_Periode", OleDbType.Integer, 4, "CFG_Periode_stb1")
                        .Parameters("parm_CdPlan").Value = ssCdPlanOk
                        .Parameters("parm_CdFumeur").Value = ssFumeur_Recherche
                        .Parameters("parm_CdSexe").Value = ssSexe_Recherche
                        .Parameters("parm_CdCarence").Value = CdCarence
                        .Parameters("parm_CdClasse").Value = CdClasse
                        .Parameters("parm_NbAge").Value = Age
                        .Parameters("parm_Periode").Value = PeriodeIndemn
                    End With
                    dr = cmd.ExecuteReader()
                    nb_compte = 0
                    If dr.HasRows Then
                        Do While dr.Read And nb_compte < 3
                            nb_compte = nb_compte + 1
                            TauxBaseMensuel_C = dr.Item("CFG_PrimeBase")
                            CdPlanTaux_C = dr.Item("CFG_CdPlan").ToString
                            CdFumeurTaux_C = dr.Item("CFG_CdFumeur").ToString
                            CdSexeTaux_C = dr.Item("CFG_CdSexe").ToString
                            CdCarenceTaux_C = dr.Item("CFG_Carence_stb2").ToString
                            ' Only the class is trimmed, so that the remembered value can equal a
                            ' CdClasse argument that has no surrounding spaces.
                            CdClasseTaux_C = Trim(dr.Item("CFG_Classe_stb3").ToString)
                            AgeTaux_C = dr.Item("CFG_Age")
                            PeriodeIndemn_C = dr.Item("CFG_Periode_stb1")
                            TauxTrouve_C = TauxBaseMensuel_C
                        Loop
                        ' With several matches both the rate and TauxTrouve_C become 0, while the
                        ' keys keep the last row's values, so a repeat call returns 0 from the
                        ' cache.
                        If nb_compte <> 1 Then
                            TauxBaseMensuel_C = 0
                            TauxTrouve_C = 0
                        End If
                    Else
                        ' With no rows the statics are left unchanged, so the next call with the
                        ' same key queries again.
                        TauxBaseMensuel_C = 0
                    End If
                    dr.Close()
                    cmd.Dispose()
                Catch Exp As Exception
                    MsgBox("Module PAIRE" & vbCrLf & " Function   " & _
                        "PAIRE_CALC_C_Prime_FGE()" & vbCrLf & " Etape = " & sEtape & vbCrLf & Exp.Message, MsgBoxStyle.Exclamation)
                Finally
                    If dr IsNot Nothing AndAlso Not dr.IsClosed Then dr.Close()
                    cmd.Dispose()
                End Try
        End Select ' True , False
        ' The rate is a percentage. For example, MtCouv 1500 with rate 1.2 gives 18 before
        ' rounding and Taux_trace 0.012.
        Taux_trace = TauxBaseMensuel_C / 100
        MtCotisBenefCollec_C_p_ = MtCouv * (TauxBaseMensuel_C / 100)
        PAIRE_CALC_C_Prime_FGE = ArondirMtDecimal_2decimales(MtCotisBenefCollec_C_p_)
    End Function
End Module
