' Computes premiums for three extra benefits (retirement indemnity, supplementary health insurance
' and professional HIV) by looking up a base rate in an OleDb table through the shared connection
' cnn. Each function first normalizes the sex and smoker codes with GET_CAPS_CdSexe and
' GET_CAPS_CdFumeur, then builds its lookup key. If the key matches the one kept in its own Static
' variables, it reuses the cached rate; otherwise it queries the table and refreshes that cache.
' The rate becomes a premium rounded by ArondirMtDecimal_2decimales, and the rate is also handed
' back through Taux_trace. Option Compare Text makes the string comparisons of cache keys
' case-insensitive.
Option Compare Text
Option Strict Off
Option Explicit On

Imports System.Data.OleDb
Partial Module M_Paire

    ''' <summary>
    ''' Returns the retirement indemnity premium as a percentage of the coverage amount MtCouv. The
    ''' rate depends on plan, age, sex, smoker, class, waiting period and period count. Taux_trace
    ''' receives the rate divided by 100, or 0 when no single matching row exists.
    ''' </summary>
    Function PAIRE_CALC_A_Prime_GAR_Indem_Retro(ByVal MtCouv As Decimal, _
                                            ByVal CdStructPrim As String, _
                                            ByVal bIntegre As Boolean, _
                                            ByVal Age As Integer, ByVal Sexe As String, ByVal Fumeur As String, _
                                            ByVal CdClasse As String, ByVal CdCarence As String, ByVal NbPeriode As Integer, _
                                            ByRef Taux_trace As Decimal) As Decimal

        ' GAR Indemnité Retraite
        ' Adaptation code VB6 Mars 2009

        Dim sEtape As String
        Dim sEtape2 As String
        Dim cmd As OleDbCommand
        Dim rdr As OleDbDataReader = Nothing
        Dim nbr As Integer

        ' These Static locals persist between calls and belong to this function only. They hold
        ' the key and base rate of the last row read, so a repeat call with the same key skips the
        ' database.
        Static sCache_CdPlan As String = ""
        Static nCache_CdAge As Integer = 0
        Static sCache_CdSexe As String = ""
        Static sCache_CdFumeur As String = ""
        Static sCache_CdClasse As String = ""
        Static sCache_CdCarence As String = ""
        Static nCache_NbPeriode As Integer = 0
        Static nCache_PrimeBase As Decimal = 0


        Dim sSex As String
        Dim sSmok As String
        Dim sCdPlan As String
        Dim bTrouveTaux As Boolean
        Dim bTauxDejaLa As Boolean
        Dim bAns As Boolean
        Dim sMsg As String

        Dim sErrMsg As String
        Dim nPrimeBase As Decimal
        Dim MtPrime As Decimal
        Dim PrimeA As Decimal
        Dim ArrondirPrimeA As Decimal


        sCdPlan = ""
        nbr = 0
        nPrimeBase = 0
        bAns = False
        sErrMsg = ""
        sSex = ""
        sSmok = ""
        ' Sex and smoker are compared and queried in their normalized form, so the cache key and
        ' the SQL parameters use the same codes.
        sSmok = GET_CAPS_CdFumeur(Fumeur)
        sSex = GET_CAPS_CdSexe(Sexe)
        '
        If bIntegre = False Then
            If CdStructPrim.ToUpper = g_c_StructPrime_A65 Then sCdPlan = "PR65N" Else sCdPlan = "PR10N"
        Else
            If bIntegre = True Then
                If CdStructPrim.ToUpper = g_c_StructPrime_A65 Then sCdPlan = "PR65I" Else sCdPlan = "PR10I"
            End If
        End If
        '
        bTauxDejaLa = True
        ' Every key part must match the cached one for a cache hit; a single difference forces a
        ' new query.
        If sCache_CdPlan <> sCdPlan Then bTauxDejaLa = False
        If nCache_CdAge <> Age Then bTauxDejaLa = False
        If sCache_CdSexe <> sSex Then bTauxDejaLa = False
        If sCache_CdFumeur <> sSmok Then bTauxDejaLa = False
        If sCache_CdClasse <> CdClasse Then bTauxDejaLa = False
        If sCache_CdCarence <> CdCarence Then bTauxDejaLa = False
        If nCache_NbPeriode <> NbPeriode Then bTauxDejaLa = False

        ' On a hit, no query runs and bAns stays False, which matters only for the trace message.
        Select Case bTauxDejaLa
            Case True
                nPrimeBase = nCache_PrimeBase
            Case Else 'False
                cmd = cnn.CreateCommand
                Try
                    ' The shared connection is opened only when needed and left open for later
                    ' calls.
                    If cnn.State <> ConnectionState.Open Then
                        cnn.Open()
                    End If
                    cmd.CommandType = CommandType.Text
                    sEtape = " PAIRE - Lire TAUX - A  Gar Indem Rétro "

                    ' The OleDb provider binds the ? placeholders by position, so the parameters
                    ' below must be added in the same order as the WHERE conditions.
                    cmd.CommandText = " SELECT IR_CdPlan, IR_Age, IR_CdSexe, IR_CdFumeur, IR_Classe_stb3, IR_Carence_stb2, IR_Periode_stb1, IR_PrimeBase " & _
                    " FROM t_Pair_A_IndemRetro" & _
                    " WHERE (((IR_CdPlan)=?) AND ((IR_Age)=?) AND ((IR_CdSexe)=?)  " & _
                    " AND ((IR_CdFumeur)=?)  AND ((IR_Classe_stb3)=?) AND ((IR_Carence_stb2)=?) AND ((IR_Periode_stb1)=?)); "
                    With cmd
                        ' The sizes follow the expected code lengths: five characters for the
                        ' plan, two for the class and three for the waiting period.
                        .Parameters.Add("parm_CdPlan", OleDbType.Char, 5, "IR_CdPlan")
                        .Parameters.Add("parm_NbAge", OleDbType.Integer, 4, "IR_Age")
                        .Parameters.Add("parm_CdSexe", OleDbType.Char, 1, "IR_CdSexe")
                        .Parameters.Add("parm_CdFumeur", OleDbType.Char, 1, "IR_CdFumeur")
                        .Parameters.Add("parm_CdClasse", OleDbType.Char, 2, "IR_Classe_stb3")
                        .Parameters.Add("parm_CdCarence", OleDbType.Char, 3, "IR_Carence_stb2")
                        .Parameters.Add("parm_NbPeriode", OleDbType.Integer, 4, "IR_Periode_stb1")
                        .Parameters("parm_CdPlan").Value = sCdPlan
                        .Parameters("parm_NbAge").Value = Age
                        .Parameters("parm_CdSexe").Value = sSex
                        .Parameters("parm_CdFumeur").Value = sSmok
                        .Parameters("parm_CdClasse").Value = CdClasse
                        .Parameters("parm_CdCarence").Value = CdCarence
                        .Parameters("parm_NbPeriode").Value = NbPeriode
                    End With
                    ' Results are read in order and counted to detect an ambiguous rate table.
                    rdr = cmd.ExecuteReader
                    nbr = 0
                    If rdr.HasRows = True Then
                        ' And does not short-circuit, so Read is evaluated even once nbr has
                        ' reached 3. The loop reads at most three rows, which is enough to tell
                        ' one match from several.
                        Do While rdr.Read And nbr < 3
                            nbr = nbr + 1
                            ' Option Strict Off lets the field convert to Decimal implicitly. A
                            ' DBNull value here would raise an exception and land in the Catch.
                            nPrimeBase = rdr("IR_PrimeBase")
                            ' The cache key is taken from the row rather than from the arguments,
                            ' with plan and class trimmed. A hit on the next call therefore
                            ' depends on the stored values comparing equal to the arguments.
                            sCache_CdPlan = Trim(rdr("IR_CdPlan").ToString)
                            nCache_CdAge = CType(rdr("IR_Age"), Integer)
                            sCache_CdSexe = rdr("IR_CdSexe").ToString
                            sCache_CdFumeur = rdr("IR_CdFumeur").ToString
                            sCache_CdClasse = Trim(rdr("IR_Classe_stb3").ToString)
                            sCache_CdCarence = rdr("IR_Carence_stb2").ToString
                            nCache_NbPeriode = CType(rdr("IR_Periode_stb1"), Integer)
                            ' 2010_04 Indem Retraite 
                            nCache_PrimeBase = nPrimeBase
                        Loop
                        ' Only a unique match counts as found. With two or three rows, the rate
                        ' and cached rate are set to 0 while the cache key keeps the last row, so
                        ' an identical later call returns 0 from the cache.
                        If nbr = 1 Then
                            bAns = True
                        Else
                            bAns = False
                            nPrimeBase = 0
                            nCache_PrimeBase = 0
                        End If
                    Else
                        ' With no row, the cache is left untouched; its key still differs, so the
                        ' next identical call queries again.
                        bAns = False
                        nPrimeBase = 0
                    End If
                    rdr.Close()
                    cmd.Dispose()
                Catch ex As Exception
                    ' After an error, the function continues with whatever rate was set before the
                    ' failure, normally 0, and still returns a premium.
                    MsgBox("Module PAIRE" & vbCrLf & " Function   PAIRE_CALC_A_Prime_GAR_Indem_Retro()" & vbCrLf & " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
                Finally
                    ' Finally releases the reader and command on the error path too; on success
                    ' they are closed a second time.
                    If rdr IsNot Nothing Then rdr.Close()
                    cmd.Dispose()
                End Try
        End Select

        sMsg = "CALC    _CALC_A_Prime_GAR_ Indem Rétro   Cd_Plan= " & sCache_CdPlan.ToString & " / Age  " & nCache_CdAge.ToString & _
        " / Sexe " & sCache_CdSexe.ToString & " / Fum " & sCache_CdFumeur.ToString & _
        " / Clas " & sCache_CdClasse.ToString & vbCrLf & " / Car  " & sCache_CdCarence.ToString & _
        " / Per  " & nCache_NbPeriode.ToString & " / Taux = " & nPrimeBase.ToString & _
        " / bTauxDejaLa = " & bTauxDejaLa.ToString
        If bTauxDejaLa = False Then
            sMsg = sMsg & " /PrimeTrouvé = " & bAns.ToString
        End If


        ' IR_PrimeBase is a percentage; for example 1.25 gives Taux_trace 0.0125.
        Taux_trace = (nPrimeBase / 100)
        ' For example MtCouv 50000 with rate 1.25 gives 50000 × 0.0125 = 625.
        MtPrime = (MtCouv * (nPrimeBase / 100))
        ' The Decimal is passed as Double to the rounding helper, and its result is returned as
        ' the premium.
        PrimeA = ArondirMtDecimal_2decimales(CDbl(MtPrime))
        Return PrimeA

    End Function

    ''' <summary>
    ''' Returns the supplementary health premium, which depends only on age, sex and smoker. The
    ''' table value is itself the premium, with no coverage amount involved; Taux_trace receives
    ''' that same value.
    ''' </summary>
    Function PAIRE_CALC_A_Prime_GAR_AssMal_Comp(ByVal Age As Integer, ByVal Sexe As String, ByVal Fumeur As String, ByRef Taux_trace As Decimal) As Decimal
        ' Calcul prime A pour assurance de personne - Groupe - Assurance Maladie Complementaire

        Dim sEtape As String
        Dim sEtape2 As String
        Dim cmd As OleDbCommand
        Dim rdr As OleDbDataReader = Nothing
        Dim nbr As Integer

        ' The cache key here has three parts and is separate from the Static variables of the
        ' other two functions.
        Static nCache_CdAge As Integer = 0
        Static sCache_CdSexe As String = ""
        Static sCache_CdFumeur As String = ""
        Static nCache_PrimeBase As Decimal = 0

        Dim sSex As String
        Dim sSmok As String
        Dim sCdPlan As String
        Dim bTrouveTaux As Boolean
        Dim bTauxDejaLa As Boolean
        Dim bAns As Boolean
        Dim sMsg As String

        Dim sErrMsg As String
        Dim nPrimeBase As Decimal
        Dim MtPrime As Decimal
        Dim PrimeA As Decimal
        Dim ArrondirPrimeA As Decimal

        nbr = 0
        nPrimeBase = 0
        bAns = False
        sErrMsg = ""
        sSex = ""
        sSmok = ""
        sSmok = GET_CAPS_CdFumeur(Fumeur)
        sSex = GET_CAPS_CdSexe(Sexe)

        bTauxDejaLa = True
        ' Age, sex and smoker must all equal the last row read for the cached premium to be
        ' reused.
        If nCache_CdAge <> Age Then bTauxDejaLa = False
        If sCache_CdSexe <> sSex Then bTauxDejaLa = False
        If sCache_CdFumeur <> sSmok Then bTauxDejaLa = False

        Select Case bTauxDejaLa
            Case True
                nPrimeBase = nCache_PrimeBase
            Case Else 'False
                cmd = cnn.CreateCommand
                Try
                    If cnn.State <> ConnectionState.Open Then
                        cnn.Open()
                    End If
                    cmd.CommandType = CommandType.Text
                    sEtape = " PAIRE - Lire TAUX - A  Gar Indem Rétro "

                    ' Positional parameters again: age, then sex, then smoker, matching the WHERE
                    ' order.
                    cmd.CommandText = " SELECT AMC_Age, AMC_CdSexe, AMC_CdFumeur, AMC_PrimeBase " & _
                    " FROM t_Pair_A_AssMalComp" & _
                    " WHERE (((AMC_Age)=?) AND ((AMC_CdSexe)=?) " & _
                    " AND ((AMC_CdFumeur)=?)); "
                    With cmd
                        .Parameters.Add("parm_NbAge", OleDbType.Integer, 4, "AMC_Age")
                        .Parameters.Add("parm_CdSexe", OleDbType.Char, 1, "AMC_CdSexe")
                        .Parameters.Add("parm_CdFumeur", OleDbType.Char, 1, "AMC_CdFumeur")
                        .Parameters("parm_NbAge").Value = Age
                        .Parameters("parm_CdSexe").Value = sSex
                        .Parameters("parm_CdFumeur").Value = sSmok
                    End With
                    rdr = cmd.ExecuteReader
                    nbr = 0
                    If rdr.HasRows = True Then
                        ' Same bounded read as above: at most three rows, and only a single row
                        ' yields a non-zero premium.
                        Do While rdr.Read And nbr < 3
                            nbr = nbr + 1
                            nPrimeBase = rdr("AMC_PrimeBase")
                            nCache_CdAge = CType(rdr("AMC_Age"), Integer)
                            sCache_CdSexe = rdr("AMC_CdSexe").ToString
                            sCache_CdFumeur = rdr("AMC_CdFumeur").ToString
                            nCache_PrimeBase = nPrimeBase
                        Loop
                        ' Several matching rows set the cached premium to 0 under the last row's
                        ' key, so repeat calls with that key return 0 without querying.
                        If nbr = 1 Then
                            bAns = True
                        Else
                            bAns = False
                            nPrimeBase = 0
                            nCache_PrimeBase = 0
                        End If
                    Else
                        bAns = False
                        nPrimeBase = 0
                    End If
                    rdr.Close()
                    cmd.Dispose()
                Catch ex As Exception
                    MsgBox("Module PAIRE" & vbCrLf & " Function   PAIRE_CALC_A_Prime_GAR_AssMal_Comp()" & vbCrLf & " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
                Finally
                    If rdr IsNot Nothing Then rdr.Close()
                    cmd.Dispose()
                End Try
        End Select

        sMsg = "CALC    CALC_A_Prime_GAR_ Ass Maladie Complémentaire    / Age  " & nCache_CdAge.ToString & _
        " / Sexe " & sCache_CdSexe.ToString & " / Fum " & sCache_CdFumeur.ToString & _
        " / Taux = " & nPrimeBase.ToString & _
        " / bTauxDejaLa = " & bTauxDejaLa.ToString
        If bTauxDejaLa = False Then
            sMsg = sMsg & " /PrimeTrouvé = " & bAns.ToString
        End If

        ' Unlike the two other functions, the rate is not divided by 100 because it is already an
        ' amount.
        Taux_trace = nPrimeBase

        ' The base premium is used unchanged; for example a table value of 42.5 returns 42.5 after
        ' rounding.
        MtPrime = nPrimeBase
        PrimeA = MtPrime
        ' Rounding goes through Double like the other premiums, so the result follows
        ' ArondirMtDecimal_2decimales.
        ArrondirPrimeA = ArondirMtDecimal_2decimales(CDbl(PrimeA))

        Return ArrondirPrimeA

    End Function

    ''' <summary>
    ''' Returns the professional HIV premium as a percentage of MtCouv. It uses the same key
    ''' structure, cache logic and formula as the retirement indemnity premium, but a different
    ''' table and plan codes.
    ''' </summary>
    Function PAIRE_CALC_A_Prime_GAR_VIH_Prof(ByVal MtCouv As Decimal, ByVal CdStructPrim As String, _
                                            ByVal bIntegre As Boolean, _
                                            ByVal Age As Integer, ByVal Sexe As String, ByVal Fumeur As String, _
                                            ByVal CdClasse As String, ByVal CdCarence As String, ByVal NbPeriode As Integer, _
                                            ByRef Taux_trace As Decimal) As Decimal
        ' GAR VIH Prof.

        Dim sEtape As String
        Dim sEtape2 As String
        Dim cmd As OleDbCommand
        Dim rdr As OleDbDataReader = Nothing
        Dim nbr As Integer

        Static sCache_CdPlan As String = ""
        Static nCache_CdAge As Integer = 0
        Static sCache_CdSexe As String = ""
        Static sCache_CdFumeur As String = ""
        Static sCache_CdClasse As String = ""
        Static sCache_CdCarence As String = ""
        Static nCache_NbPeriode As Integer = 0
        Static nCache_PrimeBase As Decimal = 0


        Dim sSex As String
        Dim sSmok As String
        Dim sCdPlan As String
        Dim bTrouveTaux As Boolean
        Dim bTauxDejaLa As Boolean
        Dim bAns As Boolean
        Dim sMsg As String

        Dim sErrMsg As String
        Dim nPrimeBase As Decimal
        Dim MtPrime As Decimal
        Dim PrimeA As Decimal
        Dim ArrondirPrimeA As Decimal


        sCdPlan = ""
        nbr = 0
        nPrimeBase = 0
        bAns = False
        sErrMsg = ""
        sSex = ""
        sSmok = ""
        sSmok = GET_CAPS_CdFumeur(Fumeur)
        sSex = GET_CAPS_CdSexe(Sexe)
        '
        If bIntegre = False Then
            ' Plan codes are VIH6 or VIH1 with suffix N or I. Only g_c_StructPrime_A65 selects
            ' VIH6; every other structure uses VIH1.
            If CdStructPrim.ToUpper = g_c_StructPrime_A65 Then sCdPlan = "VIH6N" Else sCdPlan = "VIH1N"
        Else
            If bIntegre = True Then
                If CdStructPrim.ToUpper = g_c_StructPrime_A65 Then sCdPlan = "VIH6I" Else sCdPlan = "VIH1I"
            End If
        End If
        '
        bTauxDejaLa = True
        ' The seven-part key must match entirely; this cache is independent from the retirement
        ' indemnity one even when the arguments are the same.
        If sCache_CdPlan <> sCdPlan Then bTauxDejaLa = False
        If nCache_CdAge <> Age Then bTauxDejaLa = False
        If sCache_CdSexe <> sSex Then bTauxDejaLa = False
        If sCache_CdFumeur <> sSmok Then bTauxDejaLa = False
        If sCache_CdClasse <> CdClasse Then bTauxDejaLa = False
        If sCache_CdCarence <> CdCarence Then bTauxDejaLa = False
        If nCache_NbPeriode <> NbPeriode Then bTauxDejaLa = False

        Select Case bTauxDejaLa
            Case True
                nPrimeBase = nCache_PrimeBase
            Case Else 'False
                cmd = cnn.CreateCommand
                Try
                    If cnn.State <> ConnectionState.Open Then
                        cnn.Open()
                    End If
                    cmd.CommandType = CommandType.Text
                    sEtape = " PAIRE - Lire TAUX - A  Gar VIH Prof. "

                    ' The WHERE conditions are in the same order as the parameters added below, as
                    ' positional binding requires.
                    cmd.CommandText = " SELECT VIH_CdPlan, VIH_Age, VIH_CdSexe, VIH_CdFumeur, VIH_Classe_stb3, VIH_Carence_stb2, VIH_Periode_stb1, VIH_PrimeBase " & _
                    " FROM t_Pair_A_VIH_Prof" & _
                    " WHERE (((VIH_CdPlan)=?) AND ((VIH_Age)=?) AND ((VIH_CdSexe)=?)  " & _
                    " AND ((VIH_CdFumeur)=?) AND ((VIH_Classe_stb3)=?) AND ((VIH_Carence_stb2)=?) AND ((VIH_Periode_stb1)=?));  "
                    With cmd
                        .Parameters.Add("parm_CdPlan", OleDbType.Char, 5, "VIH_CdPlan")
                        .Parameters.Add("parm_NbAge", OleDbType.Integer, 4, "VIH_Age")
                        .Parameters.Add("parm_CdSexe", OleDbType.Char, 1, "VIH_CdSexe")
                        .Parameters.Add("parm_CdFumeur", OleDbType.Char, 1, "VIH_CdFumeur")
                        .Parameters.Add("parm_CdClasse", OleDbType.Char, 2, "VIH_Classe_stb3")
                        .Parameters.Add("parm_CdCarence", OleDbType.Char, 3, "VIH_Carence_stb2")
                        .Parameters.Add("parm_NbPeriode", OleDbType.Integer, 4, "VIH_Periode_stb1")
                        .Parameters("parm_CdPlan").Value = sCdPlan
                        .Parameters("parm_NbAge").Value = Age
                        .Parameters("parm_CdSexe").Value = sSex
                        .Parameters("parm_CdFumeur").Value = sSmok
                        .Parameters("parm_CdClasse").Value = CdClasse
                        .Parameters("parm_CdCarence").Value = CdCarence
                        .Parameters("parm_NbPeriode").Value = NbPeriode
                    End With
                    rdr = cmd.ExecuteReader
                    nbr = 0
                    If rdr.HasRows = True Then
                        ' Each row read overwrites the cache key and rate, so after the loop they
                        ' reflect the last row.
                        Do While rdr.Read And nbr < 3
                            nbr = nbr + 1
                            nPrimeBase = rdr("VIH_PrimeBase")
                            sCache_CdPlan = Trim(rdr("VIH_CdPlan").ToString)
                            nCache_CdAge = CType(rdr("VIH_Age"), Integer)
                            sCache_CdSexe = rdr("VIH_CdSexe").ToString
                            sCache_CdFumeur = rdr("VIH_CdFumeur").ToString
                            sCache_CdClasse = Trim(rdr("VIH_Classe_stb3").ToString)
                            sCache_CdCarence = rdr("VIH_Carence_stb2").ToString
                            nCache_NbPeriode = CType(rdr("VIH_Periode_stb1"), Integer)
                            nCache_PrimeBase = nPrimeBase
                        Loop
                        ' A unique row gives the rate; zero or several rows give 0, with the same
                        ' cache effects as the retirement indemnity function.
                        If nbr = 1 Then
                            bAns = True
                        Else
                            bAns = False
                            nPrimeBase = 0
                            nCache_PrimeBase = 0
                        End If
                    Else
                        bAns = False
                        nPrimeBase = 0
                    End If
                    rdr.Close()
                    cmd.Dispose()
                Catch ex As Exception
                    MsgBox("Module PAIRE" & vbCrLf & " Function   PAIRE_CALC_A_Prime_GAR_VIH_Prof()" & vbCrLf & " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
                Finally
                    If rdr IsNot Nothing Then rdr.Close()
                    cmd.Dispose()
                End Try
        End Select

        sMsg = "CALC    _CALC_A_Prime_GAR_  VIH Prof.   Cd_Plan= " & sCache_CdPlan.ToString & " / Age  " & nCache_CdAge.ToString & _
        " / Sexe " & sCache_CdSexe.ToString & " / Fum " & sCache_CdFumeur.ToString & _
        " / Clas " & sCache_CdClasse.ToString & vbCrLf & " / Car  " & sCache_CdCarence.ToString & _
        " / Per  " & nCache_NbPeriode.ToString & " / Taux = " & nPrimeBase.ToString & _
        " / bTauxDejaLa = " & bTauxDejaLa.ToString
        If bTauxDejaLa = False Then
            sMsg = sMsg & " /PrimeTrouvé = " & bAns.ToString
        End If


        ' For example MtCouv 20000 and VIH_PrimeBase 0.8 give Taux_trace 0.008 and a premium of
        ' 160 before rounding.
        Taux_trace = (nPrimeBase / 100)
        MtPrime = (MtCouv * (nPrimeBase / 100))
        PrimeA = ArondirMtDecimal_2decimales(CDbl(MtPrime))
        Return PrimeA

    End Function
End Module
