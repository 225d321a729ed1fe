' Computes premium amounts for a coverage amount by looking up a base rate in an OleDb table and
' applying it as a rate per 100 of coverage. Each function turns its arguments into a plan code
' plus converted sex and smoker codes. It then compares these with the keys of the last row it
' read, which it keeps in Static locals. It queries the shared connection cnn only when they
' differ, and accepts a rate only when exactly one row matches; otherwise the rate is zero. Option
' Compare Text makes every string = and <> here case-insensitive, including the cache comparisons.
Option Compare Text

Partial Module M_Paire


#Region "Calc_A_Construct  CALCULE Mt existant de façon brute"     ' D42
    ''' <summary>
    ''' Returns the rounded premium for the repayment rider and writes the rate, as a fraction of
    ''' coverage, to Taux_trace.
    ''' </summary>
    Friend Function PAIRE_CALC_A_Prime_GAR_Remb_10(ByVal MtCouv As Decimal, ByVal StructPrime As String, ByVal A_GAR_Rdp_Chosen As String, ByVal Age As Integer, ByVal Sexe As String, ByVal Fumeur As String, ByVal CdCarence As String, ByVal CdClasse As String, ByRef Taux_trace As Decimal) As Decimal

        Dim CS As OleDb.OleDbCommand
        Dim DrPrime As OleDb.OleDbDataReader
        Dim b_TauxTrouve As Boolean
        Dim bTauxDejaLa As Boolean = True
        ' Static locals survive between calls and are shared by every caller of this function.
        ' They hold the keys of the last row read and its rate, and they start empty, so the first
        ' call always queries.
        Static sLastCdPlan As String = ""
        Static nLastAge As Integer = 0
        Static sLastSexe As String = ""
        Static sLastFumeur As String = ""
        Static sLastClasse As String = ""
        Static sLastCarence As String = ""
        Static dlaPrime As Decimal = 0
        Dim nbRTrouves As Integer = 0
        Dim MtPrime As Decimal
        Dim MtPrime_arrondi_2dec As Decimal
        Dim SQLmessage As String = Nothing
        Dim sEtape As String = Nothing
        Dim sSqlString As String = ""
        Dim CdPlanCorrespondant As String = ""
        Dim CdSexeCorrespondant As String = ""
        Dim CdFumeurCorrespondant As String = ""

        ' The converted codes, not the raw Sexe and Fumeur arguments, serve both as query
        ' parameters and as cache keys.
        CdFumeurCorrespondant = GET_CAPS_CdFumeur(Fumeur)
        CdSexeCorrespondant = GET_CAPS_CdSexe(Sexe)

        ' These Statics are never reassigned in this function, so they act as the two plan codes.
        ' The later tests compare against them to tell whether the 10-year plan was chosen.
        Static sLastCdPlan_RDP10 As String = "RDP10"   ' Peut etre IN65N ou IN10R(index integ) 
        Static sLastCdPlan_RDP6 As String = "9RP6P"    '       9RP6P apres Sept 2021

        ' The rider choice selects the plan code. Under Option Compare Text the ToUpper has no
        ' effect on the result.
        If A_GAR_Rdp_Chosen.ToUpper = g_c_Rdp_15 Then
            CdPlanCorrespondant = sLastCdPlan_RDP10
        Else
            CdPlanCorrespondant = sLastCdPlan_RDP6
        End If

        ' The cache is reused only when every key matches the last row read. Class counts only for
        ' the RDP10 plan, because the other plan is always queried with a blank class. Example:
        ' two RDP10 calls that differ only in class "01" then "02" force a second query.
        bTauxDejaLa = True
        If sLastCdPlan <> CdPlanCorrespondant Then bTauxDejaLa = False
        If nLastAge <> Age Then bTauxDejaLa = False
        If sLastSexe <> CdSexeCorrespondant Then bTauxDejaLa = False
        If sLastFumeur <> CdFumeurCorrespondant Then bTauxDejaLa = False
        If CdPlanCorrespondant = sLastCdPlan_RDP10 And sLastClasse <> CdClasse Then bTauxDejaLa = False
        If sLastCarence <> CdCarence Then bTauxDejaLa = False

        Select Case bTauxDejaLa
            Case True
                ' Cache hit: the stored rate is reused without touching the database.
                MtPrime = dlaPrime
            Case False
                cs = cnn.CreateCommand
                Try
                    ' The connection is opened on demand and is not closed here, so later calls
                    ' find it open.
                    If cnn.State <> ConnectionState.Open Then cnn.Open()
                    cs.CommandType = CommandType.Text

                    sEtape = " PAIRE - Lire TAUX - A  RembPrimes 10 Ans  "
                    ' OleDb binds the ? placeholders by position, not by parameter name.
                    cs.CommandText = " SELECT RP_CdPlan, RP_Age, RP_CdSexe, RP_CdFumeur, RP_Carence_stb2, " _
                                    & "RP_PrimeBase, RP_PrimeBase_Apres1erDec2010, RP_Classe_stb3 " _
                                    & "FROM t_Pair_A_RembPrime_10_Ans " _
                                    & "WHERE (((RP_CdPlan)=?) AND ((RP_Age)=?) AND ((RP_CdSexe)=?)  " _
                                    & " AND ((RP_CdFumeur)=?) AND ((RP_Carence_stb2)=?) AND ((RP_Classe_stb3)=?)); "
                    With cs
                        ' The order of these Add calls must follow the WHERE clause: plan, age,
                        ' sex, smoker, carence, class. Reordering them would silently bind values
                        ' to the wrong columns.
                        .Parameters.Add("parm_CdPlan", OleDb.OleDbType.Char, 5, "RP_CdPlan")
                        .Parameters.Add("parm_NbAge", OleDb.OleDbType.Integer, 4, "RP_Age")
                        .Parameters.Add("parm_CdSexe", OleDb.OleDbType.Char, 1, "RP_CdSexe")
                        .Parameters.Add("parm_CdFumeur", OleDb.OleDbType.Char, 1, "RP_CdFumeur")
                        .Parameters.Add("parm_CdCarence", OleDb.OleDbType.Char, 3, "RP_Carence_stb2")
                        .Parameters.Add("parm_CdClasse", OleDb.OleDbType.Char, 2, "RP_Classe_stb3")
                        .Parameters("parm_CdPlan").Value = CdPlanCorrespondant
                        .Parameters("parm_NbAge").Value = Age
                        .Parameters("parm_CdSexe").Value = CdSexeCorrespondant
                        .Parameters("parm_CdFumeur").Value = CdFumeurCorrespondant
                        ' For the other plan, carence and class are sent blank, so only rows
                        ' stored with blank values in those columns can match.
                        If CdPlanCorrespondant = sLastCdPlan_RDP10 Then  '  10 ans
                            .Parameters("parm_CdCarence").Value = CdCarence
                            .Parameters("parm_CdClasse").Value = CdClasse
                        Else
                            .Parameters("parm_CdCarence").Value = ""
                            .Parameters("parm_CdClasse").Value = ""
                        End If
                    End With

                    drPrime = cs.ExecuteReader
                    nbRTrouves = 0

                    If drPrime.HasRows Then
                        ' JE LIS JUSQUE 3 LIGNES, il doit y en avoir 1 seule, 
                        '   si la carence est à point, ET si classe est 00 ( et  != 65 ou 10, auquel cas y en a 0, et donc taux = 0
                        While drPrime.Read And nbRTrouves < 3
                            nbRTrouves += 1
                            ' Check_1_Dec_2010 decides which of the two stored rate columns
                            ' applies.
                            If Check_1_Dec_2010() = False Then
                                MtPrime = CType(drPrime("RP_PrimeBase"), Decimal)
                            Else
                                MtPrime = drPrime("RP_PrimeBase_Apres1erDec2010")
                            End If
                            ' Plan and class are trimmed because padding on fixed-width Char
                            ' values would otherwise make the next call's cache test fail.
                            sLastCdPlan = Trim(drPrime("RP_CdPlan").ToString)
                            nLastAge = drPrime("RP_Age")
                            sLastSexe = drPrime("RP_CdSexe").ToString
                            sLastFumeur = drPrime("RP_CdFumeur").ToString
                            sLastClasse = drPrime("RP_Classe_stb3").ToString.Trim
                            sLastCarence = drPrime("RP_Carence_stb2").ToString
                            dlaPrime = MtPrime
                        End While
                        ' Fin While 3 lignes
                        If nbRTrouves = 1 Then
                            b_TauxTrouve = True
                        Else
                            b_TauxTrouve = False
                            MtPrime = 0
                            dlaPrime = 0
                        End If
                    Else  '   il ny a pas de ligne avec les coeff demandés
                        ' With no row, the cached keys and dlaPrime still describe the previous
                        ' successful lookup; only this call's rate is zero.
                        b_TauxTrouve = False
                        MtPrime = 0
                    End If
                    drPrime.Close()
                    cs.Dispose()

                Catch ExcError As Exception
                    ' After the message, execution continues to the premium calculation. MtPrime
                    ' is zero unless a row was read before the failure.
                    MsgBox("Module PAIRE" & vbCrLf _
                          & " Function   PAIRE_CALC_A_Prime_GAR_Remb_10()" & vbCrLf _
                          & " Etape = " & sEtape & vbCrLf _
                          & ExcError.Message, MsgBoxStyle.Exclamation)
                Finally
                    ' Runs on both paths, so the reader and the command are released even when the
                    ' query throws.
                    If drPrime IsNot Nothing Then drPrime.Close()
                    cs.Dispose()
                End Try

        End Select

        sSqlString = "PAIRE_CALC_A_Prime_GAR_Remb_10   Cd_Plan= " & sLastCdPlan.ToString _
                    & " / Age  " & nLastAge.ToString _
                    & " / Sexe " & sLastSexe.ToString _
                    & " / Fum " & sLastFumeur.ToString _
                    & vbCrLf & " / Car  " & sLastCarence.ToString _
                    & " / Taux = " & MtPrime.ToString _
                    & " / bTauxDejaLa = " & bTauxDejaLa.ToString
        If bTauxDejaLa = False Then
            sSqlString = sSqlString & " /PrimeTrouvé = " & b_TauxTrouve.ToString
        End If

        ' Taux_trace receives the rate per unit of coverage. Example: a stored rate of 0.25 gives
        ' 0.0025.
        Taux_trace = MtPrime / 100

        ' Example: coverage 200000 at rate 0.25 gives 200000 × 0.0025 = 500.
        MtPrime_arrondi_2dec = MtCouv * (MtPrime / 100)

        Dim MtPrimeArr As Decimal
        ' The product goes through ArondirMtDecimal_2decimales, and that result is what the caller
        ' receives.
        MtPrimeArr = ArondirMtDecimal_2decimales(MtPrime_arrondi_2dec)

        Return MtPrimeArr

    End Function
#End Region


#Region "Calc_A_Construct  CALCULE Mt existant de façon brute"     ' D42
    ''' <summary>
    ''' Returns the rounded premium for the indexation guarantee and writes the rate, as a fraction
    ''' of coverage, to Taux_trace. Unlike the previous function, it also keys the rate on a period
    ''' count.
    ''' </summary>
    Friend Function PAIRE_CALC_A_Prime_GAR_Index(ByVal MtCouv As Decimal, ByVal CdStructPrim As String _
                                      , ByVal bIntegre As Boolean, ByVal Age As Integer, ByVal Sexe As String _
                                      , ByVal Fumeur As String, ByVal CdClasse As String, ByVal CdCarence As String _
                                      , ByVal NbPeriode As Integer, ByRef Taux_trace As Decimal) As Decimal

        Dim CS As OleDb.OleDbCommand
        Dim DrPrime As OleDb.OleDbDataReader
        Dim b_TauxTrouve As Boolean
        Dim bTauxDejaLa As Boolean = True
        ' This cache is separate from the one in PAIRE_CALC_A_Prime_GAR_Remb_10 and adds the
        ' period to its keys.
        Static sLastCdPlan As String = ""
        Static nLastAge As Integer = 0
        Static sLastSexe As String = ""
        Static sLastFumeur As String = ""
        Static sLastClasse As String = ""
        Static sLastCarence As String = ""
        Static nLastPeriode As Integer = 0
        Static dlaPrime As Decimal = 0
        Dim nbRTrouves As Integer = 0
        Dim MtPrime As Decimal
        Dim MtPrime_arrondi_2dec As Decimal
        Dim SQLmessage As String = Nothing
        Dim sEtape As String = Nothing
        Dim sSqlString As String = ""
        Dim CdPlanCorrespondant As String = ""
        Dim CdSexeCorrespondant As String = ""
        Dim CdFumeurCorrespondant As String = ""

        CdFumeurCorrespondant = GET_CAPS_CdFumeur(Fumeur)
        CdSexeCorrespondant = GET_CAPS_CdSexe(Sexe)

        If bIntegre = False Then

            If CdStructPrim.ToUpper = g_c_StructPrime_A65 Then
                CdPlanCorrespondant = "IN65N"
            Else
                CdPlanCorrespondant = "IN10N"
            End If

        ElseIf bIntegre = True Then

            If CdStructPrim.ToUpper = g_c_StructPrime_A65 Then
                CdPlanCorrespondant = "IN65I"
            Else
                CdPlanCorrespondant = "IN10I"
            End If

        End If

        ' All seven keys must match the last row read, and class is compared whatever the plan.
        bTauxDejaLa = True
        If sLastCdPlan <> CdPlanCorrespondant Then bTauxDejaLa = False
        If nLastAge <> Age Then bTauxDejaLa = False
        If sLastSexe <> CdSexeCorrespondant Then bTauxDejaLa = False
        If sLastFumeur <> CdFumeurCorrespondant Then bTauxDejaLa = False
        If sLastClasse <> CdClasse Then bTauxDejaLa = False
        If sLastCarence <> CdCarence Then bTauxDejaLa = False
        If nLastPeriode <> NbPeriode Then bTauxDejaLa = False

        Select Case bTauxDejaLa
            Case True
                MtPrime = dlaPrime
            Case False
                cs = cnn.CreateCommand
                Try
                    If cnn.State <> ConnectionState.Open Then cnn.Open()
                    cs.CommandType = CommandType.Text

                    sEtape = " PAIRE - Lire TAUX - A  Gar Indexation "
                    ' The seven ? placeholders bind by position, in the order plan, age, sex,
                    ' smoker, class, carence, period.
                    cs.CommandText = " SELECT NDX_CdPlan, NDX_Age, NDX_CdSexe, NDX_CdFumeur," _
                                      & " NDX_Classe_stb3, NDX_Carence_stb2, NDX_Periode_stb1, NDX_PrimeBase " _
                                      & " FROM t_Pair_A_Indexation " _
                                      & "WHERE (((NDX_CdPlan)=?) AND ((NDX_Age)=?) AND ((NDX_CdSexe)=?)  " _
                                      & "  AND ((NDX_CdFumeur)=?) AND ((NDX_Classe_stb3)=?) AND ((NDX_Carence_stb2)=?)" _
                                      & " AND ((NDX_Periode_stb1)=? )); "
                    With cs
                        ' These Add calls follow the WHERE order. Class comes before carence here,
                        ' the reverse of the repayment query.
                        .Parameters.Add("parm_CdPlan", OleDb.OleDbType.Char, 5, "NDX_CdPlan")
                        .Parameters.Add("parm_NbAge", OleDb.OleDbType.Integer, 4, "NDX_Age")
                        .Parameters.Add("parm_CdSexe", OleDb.OleDbType.Char, 1, "NDX_CdSexe")
                        .Parameters.Add("parm_CdFumeur", OleDb.OleDbType.Char, 1, "NDX_CdFumeur")
                        .Parameters.Add("parm_CdClasse", OleDb.OleDbType.Char, 2, "NDX_Classe_stb3")
                        .Parameters.Add("parm_CdCarence", OleDb.OleDbType.Char, 3, "NDX_Carence_stb2")
                        .Parameters.Add("parm_NbPeriode", OleDb.OleDbType.Integer, 4, "NDX_Periode_stb1")

                        .Parameters("parm_CdPlan").Value = CdPlanCorrespondant
                        .Parameters("parm_NbAge").Value = Age
                        .Parameters("parm_CdSexe").Value = CdSexeCorrespondant
                        .Parameters("parm_CdFumeur").Value = CdFumeurCorrespondant
                        .Parameters("parm_CdClasse").Value = CdClasse
                        .Parameters("parm_CdCarence").Value = CdCarence
                        .Parameters("parm_NbPeriode").Value = NbPeriode

                    End With

                    drPrime = cs.ExecuteReader
                    nbRTrouves = 0

                    If drPrime.HasRows Then
                        ' JE LIS JUSQUE 3 LIGNES, il doit y en avoir 1 seule, 
                        '   si la carence est à point, et si classe et nb-période  sont à NOT 0 
                        '    et  != 65 ou 10, auquel cas y en a 0, et donc taux = 0
                        While drPrime.Read And nbRTrouves < 3
                            nbRTrouves += 1
                            ' Unlike the repayment lookup, there is a single rate column and no
                            ' date-based choice.
                            MtPrime = CType(drPrime("NDX_PrimeBase"), Decimal)
                            sLastCdPlan = Trim(drPrime("NDX_CdPlan").ToString)
                            nLastAge = drPrime("NDX_Age")
                            sLastSexe = drPrime("NDX_CdSexe").ToString
                            sLastFumeur = drPrime("NDX_CdFumeur").ToString
                            ' Class is trimmed, like the plan, so padded Char values still compare
                            ' equal to the caller's codes on the next call.
                            sLastClasse = Trim(drPrime("NDX_Classe_stb3").ToString)
                            sLastCarence = drPrime("NDX_Carence_stb2").ToString
                            nLastPeriode = CType(drPrime("NDX_Periode_stb1"), Integer)
                            dlaPrime = MtPrime
                        End While
                        ' Fin While 3 lignes
                        If nbRTrouves = 1 Then
                            b_TauxTrouve = True
                        Else
                            b_TauxTrouve = False
                            MtPrime = 0
                            dlaPrime = 0
                        End If
                    Else  '   il ny a pas de ligne avec les coeff demandés
                        ' When no row matches, the previous cache entry is kept untouched and only
                        ' this call's rate becomes zero.
                        b_TauxTrouve = False
                        MtPrime = 0
                    End If
                    drPrime.Close()
                    cs.Dispose()

                Catch ExcError As Exception

                    ' After the message, the premium is still computed from MtPrime, which is zero
                    ' unless a row was read before the failure.
                    MsgBox("Module PAIRE" & vbCrLf _
                          & " Function   PAIRE_CALC_A_Prime_GAR_Index()" & vbCrLf _
                          & " Etape = " & sEtape & vbCrLf _
                          & ExcError.Message, MsgBoxStyle.Exclamation)
                Finally
                    ' Releases the reader and the command on both the success and the failure
                    ' path.
                    If drPrime IsNot Nothing Then drPrime.Close()
                    cs.Dispose()
                End Try

        End Select

        sSqlString = "CALC    _CALC_A_Prime_GAR_Index   Cd_Plan= " & sLastCdPlan.ToString _
                    & " / Age  " & nLastAge.ToString _
                    & " / Sexe " & sLastSexe.ToString _
                    & " / Fum " & sLastFumeur.ToString _
                    & " / Clas " & sLastClasse.ToString _
                    & vbCrLf & " / Car  " & sLastCarence.ToString _
                    & " / Per  " & nLastPeriode.ToString _
                    & " / Taux = " & MtPrime.ToString _
                    & " / bTauxDejaLa = " & bTauxDejaLa.ToString
        If bTauxDejaLa = False Then
            sSqlString = sSqlString & " /PrimeTrouvé = " & b_TauxTrouve.ToString
        End If

        ' Example: a stored rate of 1.2 gives a Taux_trace of 0.012.
        Taux_trace = MtPrime / 100

        ' Example: coverage 50000 at rate 1.2 gives 50000 × 0.012 = 600.
        MtPrime_arrondi_2dec = MtCouv * (MtPrime / 100)

        Dim MtPrimeArr As Decimal
        ' The product goes through ArondirMtDecimal_2decimales, and that result is returned.
        MtPrimeArr = ArondirMtDecimal_2decimales(MtPrime_arrondi_2dec)

        Return MtPrimeArr

    End Function
#End Region


End Module
