' Each ASSDETTE_CALC_PRIME_* function turns a coverage amount into a premium: it finds one rate
' row in its own table and applies that rate per 100 of coverage. Every function follows the same
' path. GET_CAPS_CdFumeurd and GET_CAPS_CdSexed map the smoker and sex inputs to one-letter codes,
' a plan code is chosen from the structure, block or duration arguments, and the full key is
' compared with the key of the last row that function read, which is kept in Static locals. Only
' when the key differs does the function open cnn_AD if needed and run a parameterised query;
' exactly one matching row gives a rate, while none or several give 0. The connection is shared by
' all functions and stays open between calls until CloseCnn_AD runs. Option Compare Text makes
' every = and <> between strings in this module ignore case.
Option Compare Text
Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Imports System.Math
Imports VB = Microsoft.VisualBasic

Module M_AssDette

    ''' <summary>
    ''' Shown as the first line of every error message box raised by the lookups below, so the user
    ''' can tell which module failed.
    ''' </summary>
    Private Const cMOD_NAME As String = "Module AssDette"
    ''' <summary>
    ''' One-letter codes matched against the sex and smoker columns of every rate table. They are
    ''' produced only by GET_CAPS_CdSexed and GET_CAPS_CdFumeurd, so any caller value is reduced to
    ''' exactly one of these four codes before it reaches a query.
    ''' </summary>
    Private Const m_CAPS_HOMME As String = "M"
    Private Const m_CAPS_FEMME As String = "F"
    Private Const m_CAPS_FUMENon As String = "N"
    Private Const m_CAPS_FUMEOui As String = "S"

    ''' <summary>
    ''' Structure codes compared with CdStructPrim.ToUpper. In most functions A65 picks the plan
    ''' code ending in 65 and any other value, C10 included, picks the one ending in 10.
    ''' ASSDETTE_CALC_PRIME_GAR_Inval_Partiel instead requires an exact A65 or C10.
    ''' </summary>
    Friend Const g_c_StructPrime_C10d As String = "C10"
    Friend Const g_c_StructPrime_A65d As String = "A65"

    Friend Const g_c_Carence_030d As String = "030"
    Friend Const g_c_Carence_060d As String = "060"
    Friend Const g_c_Carence_090d As String = "090"

    Friend Const g_c_Periode_02d As String = "02"
    Friend Const g_c_Periode_05d As String = "05"
    Friend Const g_c_Periode_65d As String = "65"

    Friend Const g_c_Prof_Hab_05d As String = "05"
    Friend Const g_c_Prof_Hab_65d As String = "65"

    ''' <summary>
    ''' Duration codes that ASSDETTE_CALC_PRIME_GAR_Inval_Partiel pairs with the structure code to
    ''' pick one of its four plan codes. Because of Option Compare Text, a cdDuree written in
    ''' another case still matches.
    ''' </summary>
    Friend Const g_c_InvalPartiel_6md As String = "06M"
    Friend Const g_c_InvalPartiel_2and As String = "02A"

    ''' <summary>
    ''' Read once, when the module is first initialised. cnn_AD is built from the value this field
    ''' has at that moment.
    ''' </summary>
    Friend s_Connect_AD As String = GET_ConnectString_MDB(1)
    ''' <summary>
    ''' The single connection used by every lookup, by OpenCnn_AD and by CloseCnn_AD. It is created
    ''' closed. Each lookup opens it only if it is not Open and leaves it open afterwards, so later
    ''' lookups reuse it without reconnecting.
    ''' </summary>
    Friend cnn_AD As OleDbConnection = New OleDbConnection(s_Connect_AD)


    ''' <summary>
    ''' Only "Oui" gives the smoker code, and under Option Compare Text "OUI" or "oui" do too. Every
    ''' other value, including "", Nothing and "Non", gives the non-smoker code, so an unexpected
    ''' input is priced on the non-smoker rows.
    ''' </summary>
    Public Function GET_CAPS_CdFumeurd(ByVal CdFumeur As String) As String
        Dim sCAPS_CdFumeur As String = ""
        If CdFumeur = "Oui" Then
            sCAPS_CdFumeur = m_CAPS_FUMEOui
        Else
            sCAPS_CdFumeur = m_CAPS_FUMENon
        End If
        Return sCAPS_CdFumeur
    End Function

    ''' <summary>
    ''' "H" in either case gives the M code. Anything else, including an empty or unexpected value,
    ''' falls through to the F code, so a bad sex value is priced on the F rows rather than
    ''' rejected.
    ''' </summary>
    Public Function GET_CAPS_CdSexed(ByVal CdSexe As String) As String
        Dim sCAPS_CdSexe As String = ""
        If CdSexe = "H" Then
            sCAPS_CdSexe = m_CAPS_HOMME
        Else
            sCAPS_CdSexe = m_CAPS_FEMME
        End If
        Return sCAPS_CdSexe
    End Function

    ''' <summary>
    ''' Returns the premium for the coverage of block iBloc, using a rate from t_AssDet_InvTotRen
    ''' keyed by plan, smoker, sex, period, carence, classe and age. Until the last line, the
    ''' function's own name holds the rate read from the row, and only then is it replaced by the
    ''' amount. Taux_trace receives the rate divided by 100, so the caller can see the factor that
    ''' was applied.
    ''' </summary>
    Friend Function ASSDETTE_CALC_PRIME_Base(ByVal MtCouv As Decimal, _
            ByVal iBloc As Short, _
            ByVal CdStructPrim As String, _
            ByVal Fumeur As String, _
            ByVal Sexe As String, _
            ByVal NbPeriode As Integer, _
            ByVal CdCarence As String, _
            ByVal CdClasse As String, _
            ByVal Age As Integer, _
            ByRef Taux_trace As Decimal) As Decimal

        ASSDETTE_CALC_PRIME_Base = 0
        Dim TauxDejaLa As String = ""
        ' These Static locals hold the key of the last row this function read, plus its rate. They
        ' keep their values between calls for the life of the process and are private to this
        ' function; the same names in ASSDETTE_CALC_PRIME_GAR_ProlongInv are separate variables.
        Static Dim TElmeliaPlan_Cd_Plan As String = ""
        Static Dim TElmeliaPlan_Cd_Fumeur As String = ""
        Static Dim TElmeliaPlan_cd_sexe As String = ""

        Static Dim TElmeliaPlan_Periode As Integer = 0

        Static Dim t_Cd_Carence As String = ""
        Static Dim TElmeliaPlan_Classe As String = ""
        Static Dim TElmeliaPlan_age As Integer = 0
        ' The cached rate. It is returned without a query whenever the whole key of a new call
        ' equals the cached key.
        Static Dim dbl_Taux_Recup As Decimal = New Decimal()
        ' Starts True; any single key field that differs from the cache sets it to False and
        ' forces a query.
        Dim bTauxDejaLa As Boolean = True
        Dim bTarifTrouve As Boolean
        Dim nbTauxTrouve As Integer = 0

        Dim cdTableTaux As String = ""

        Dim Cd_Plan_Taux As String = ""
        Dim Fumeur_Taux As String = ""
        Dim Sexe_Taux As String = ""

        Dim strSQL As String = Nothing

        Cd_Plan_Taux = ""
        Fumeur_Taux = ""
        Sexe_Taux = ""

        ' The mapped codes, not the caller's raw values, are both the query parameters and the
        ' values compared with the cache.
        Fumeur_Taux = GET_CAPS_CdFumeurd(Fumeur)
        Sexe_Taux = GET_CAPS_CdSexed(Sexe)

        ' Block 1 gives DIA65 when the structure is A65 and DIA10 otherwise; block 2 gives DIA75.
        ' Block 3, or any other value, leaves the plan code as "". That empty code is still sent
        ' to the query, so the rate is 0 unless the table holds a row with an empty plan.
        Select Case iBloc
            Case 1
                If CdStructPrim.ToUpper = g_c_StructPrime_A65d Then
                    Cd_Plan_Taux = "DIA65"
                Else
                    Cd_Plan_Taux = "DIA10"
                End If
            Case 2
                Cd_Plan_Taux = "DIA75"
            Case 3
                '
                ' Rien pour le bloc 3
                '
        End Select

        ' The mapped smoker and sex codes are never empty, while the Static fields start as "". So
        ' the first call always goes to the database even when every other field happens to match
        ' the initial values of 0 and "".
        If TElmeliaPlan_Cd_Plan <> Cd_Plan_Taux Then
            bTauxDejaLa = False
        End If
        If TElmeliaPlan_Cd_Fumeur <> Fumeur_Taux Then
            bTauxDejaLa = False
        End If
        If TElmeliaPlan_cd_sexe <> Sexe_Taux Then
            bTauxDejaLa = False
        End If
        If TElmeliaPlan_Periode <> NbPeriode Then
            bTauxDejaLa = False
        End If
        If t_Cd_Carence <> CdCarence Then
            bTauxDejaLa = False
        End If
        ' The cached classe was trimmed when it was read. A CdClasse passed with leading or
        ' trailing spaces therefore never matches and causes a query on every call.
        If Not TElmeliaPlan_Classe = CdClasse Then
            bTauxDejaLa = False
        End If
        If TElmeliaPlan_age <> Age Then
            bTauxDejaLa = False
        End If

        ' On a cache hit the stored rate is reused with no database access. That stored rate may
        ' be 0 after an ambiguous lookup, so repeating the same key keeps giving 0 without asking
        ' the table again.
        Select Case bTauxDejaLa
            Case True
                ASSDETTE_CALC_PRIME_Base = dbl_Taux_Recup
            Case False

                ' A fresh command is made for each lookup and disposed in Finally. The reader
                ' stays Nothing if the failure happens before ExecuteReader.
                Dim cmdDBx As OleDbCommand = cnn_AD.CreateCommand()
                Dim reader As OleDbDataReader = Nothing

                Try
                    ' Opens the shared connection on demand, so callers need not call OpenCnn_AD
                    ' first. It is not closed at the end, which lets the next lookup reuse it.
                    If cnn_AD.State <> ConnectionState.Open Then
                        cnn_AD.Open()
                    End If

                    With cmdDBx

                        .CommandType = CommandType.Text
                        TauxDejaLa = " ASSUR-DETTE - Lire TAUX - InvTotRen "
                        ' Seven "?" placeholders: plan, smoker, sex, period, carence, classe and
                        ' age, in that order. ChrW(61) is "=" and ChrW(59) is ";".
                        strSQL = "SELECT ITR_CdPlan, ITR_CdFumeur, ITR_CdSexe, " & _
                        "ITR_Periode_stb1, ITR_Carence_stb2,  ITR_Classe_stb3, ITR_Age, " & _
                        "ITR_Duree,  ITR_PrimeBase" & _
                        "	FROM t_AssDet_InvTotRen WHERE (((ITR_CdPlan)      " & VB.ChrW(61) & "?) AND ((ITR_CdFumeur)" & VB.ChrW(61) & "?) AND ((ITR_CdSexe)" & VB.ChrW(61) & "?)" & _
                       "    AND ((ITR_Periode_stb1)" & VB.ChrW(61) & "?) AND ((ITR_Carence_stb2)" & VB.ChrW(61) & "?) AND ((ITR_Classe_stb3)" & VB.ChrW(61) & "?)" & _
                        "    AND ((ITR_Age)" & VB.ChrW(61) & "?) )" & VB.ChrW(59)
                        .CommandText = strSQL

                        With .Parameters
                            ' OleDb fills "?" placeholders in the order parameters were added, not
                            ' by their names. These Add calls must therefore follow the
                            ' placeholder order of the SQL above. The names only serve the .Item
                            ' lookups that follow. The sizes are 5 characters for the plan, 1 for
                            ' sex and smoker, 3 for carence and 2 for classe.
                            .Add("parm_CdPlan", OleDbType.Char, 5, "ITR_CdPlan")
                            .Add("parm_CdFumeur", OleDbType.Char, 1, "ITR_CdFumeur")
                            .Add("parm_CdSexe", OleDbType.Char, 1, "ITR_CdSexe")
                            .Add("parm_NbPeriode", OleDbType.Integer, 4, "ITR_Periode_stb1")
                            .Add("parm_CdCarence", OleDbType.Char, 3, "ITR_Carence_stb2")
                            .Add("parm_CdClasse", OleDbType.Char, 2, "ITR_Classe_stb3")
                            .Add("parm_NbAge", OleDbType.Integer, 4, "ITR_Age")

                            ' Values are set by parameter name after all parameters exist.
                            ' Changing the order of these lines has no effect on binding; only the
                            ' Add order matters.
                            .Item("parm_CdPlan").Value = Cd_Plan_Taux
                            .Item("parm_CdFumeur").Value = Fumeur_Taux
                            .Item("parm_CdSexe").Value = Sexe_Taux
                            .Item("parm_NbPeriode").Value = NbPeriode
                            .Item("parm_CdCarence").Value = CdCarence
                            .Item("parm_CdClasse").Value = CdClasse
                            .Item("parm_NbAge").Value = Age
                        End With

                        reader = .ExecuteReader()
                        nbTauxTrouve = 0 'Default
                        If reader.HasRows Then
                            ' Reads at most three rows. Anything above one already marks the key
                            ' as ambiguous, so there is no need to read further. Every row read
                            ' overwrites both the rate and the cached key, so after two rows the
                            ' cache holds the second row's key.
                            While (reader.Read) And (nbTauxTrouve < 3)
                                nbTauxTrouve += 1
                                ' Option Strict Off converts the column value to Decimal
                                ' implicitly. A DBNull or non-numeric value throws, which is
                                ' handled by the Catch below.
                                ASSDETTE_CALC_PRIME_Base = reader.Item("ITR_PrimeBase")

                                TElmeliaPlan_Cd_Plan = reader.Item("ITR_CdPlan").ToString
                                TElmeliaPlan_Cd_Fumeur = reader.Item("ITR_CdFumeur").ToString
                                TElmeliaPlan_cd_sexe = reader.Item("ITR_CdSexe").ToString
                                TElmeliaPlan_Periode = reader.Item("ITR_Periode_stb1")
                                t_Cd_Carence = reader.Item("ITR_Carence_stb2").ToString
                                ' Trimmed before caching, so a classe stored with padding in the
                                ' table compares equal to an unpadded CdClasse on later calls.
                                TElmeliaPlan_Classe = Trim(reader.Item("ITR_Classe_stb3").ToString)
                                TElmeliaPlan_age = reader.Item("ITR_Age")
                                dbl_Taux_Recup = ASSDETTE_CALC_PRIME_Base
                            End While

                            ' Exactly one row means the rate is kept. Two or three rows zero both
                            ' the returned rate and the cached rate but leave the cached key in
                            ' place. Example: two rows for the same plan, sex, smoker and age 40
                            ' give a premium of 0, and so does every repeat of that key, served
                            ' from the cache.
                            If nbTauxTrouve = 1 Then
                                bTarifTrouve = True
                            Else
                                bTarifTrouve = False
                                ASSDETTE_CALC_PRIME_Base = 0
                                dbl_Taux_Recup = 0
                            End If
                        Else
                            bTarifTrouve = False
                            ASSDETTE_CALC_PRIME_Base = 0
                        End If
                    End With
                Catch ex As Exception
                    F_AssDette.WriteErrLog(" Function   ASSDETTE_CALC_PRIME_Base()", ex.Message)
                    MsgBox(cMOD_NAME & VB.vbNewLine & " Function   ASSDETTE_CALC_PRIME_Base()" & VB.vbNewLine & " Etape =  sEtape " & VB.vbNewLine & ex.Message, MsgBoxStyle.Exclamation)
                Finally
                    ' Only the reader and command are released here; cnn_AD stays open for the
                    ' next lookup.
                    If reader IsNot Nothing Then reader.Close()
                    cmdDBx.Dispose()

                End Try

        End Select

        ' The rate is per 100 of coverage. Example: a rate of 0.35 on MtCouv 200000 gives
        ' Taux_trace 0.0035 and y = 700.
        Taux_trace = (ASSDETTE_CALC_PRIME_Base / 100)
        Dim y As Decimal = MtCouv * (ASSDETTE_CALC_PRIME_Base / 100)

        ' The product passes through ArondirMtDecimal_2decimales before being returned as the
        ' premium.
        ASSDETTE_CALC_PRIME_Base = ArondirMtDecimal_2decimales(y)


    End Function


    ''' <summary>
    ''' Premium for the life coverage of block iBloc, read from t_AssDet_AssVie and keyed only by
    ''' plan, age, sex, smoker and period; there are no carence or classe arguments. Unlike
    ''' ASSDETTE_CALC_PRIME_Base, the rate is kept in AV_Tx, and the function name only receives the
    ''' final amount.
    ''' </summary>
    Friend Function ASSDETTE_CALC_PRIME_ASS_VIE(ByVal MtCouv As Decimal, _
             ByVal iBloc As Short, _
             ByVal Age As Integer, _
             ByVal Sexe As String, _
             ByVal Fumeur As String, _
             ByVal NbPeriode As Integer, _
             ByRef Taux_trace As Decimal) As Decimal

        ASSDETTE_CALC_PRIME_ASS_VIE = 0

        Dim bTauxDejaLa As Boolean = True
        Dim bTarifTrouve As Boolean = False

        ' The cache of the last row read: five key fields and the rate. It persists across calls
        ' and belongs to this function alone.
        Static Dim AV_TElmeliaPlan_Cd_Plan As String = ""
        Static Dim AV_NbAge As Integer = 0
        Static Dim AV_TElmeliaPlan_Cd_Sexe As String = ""
        Static Dim AV_TElmeliaPlan_Cd_Fumeur As String = ""
        Static Dim AV_TElmeliaPlan_Periode As Integer = 0
        Static Dim AV_dbl_Taux_Recup As Decimal = New Decimal()
        Dim AV_nbTauxTrouve As Integer = 0

        Dim AV_Cd_Plan_Taux As String = ""
        Dim AV_Fumeur_Taux As String = ""
        Dim AV_Sexe_Taux As String = ""
        Dim AV_Tx As Decimal
        Dim AV_strSQL As String = Nothing
        Dim TauxDejaLa As String = Nothing
        Dim fixDuree As String = Nothing
        Dim s_SQL As String = ""

        AV_Cd_Plan_Taux = ""
        AV_Fumeur_Taux = ""
        AV_Sexe_Taux = ""

        AV_Fumeur_Taux = GET_CAPS_CdFumeurd(Fumeur)
        AV_Sexe_Taux = GET_CAPS_CdSexed(Sexe)

        ' Block 1 gives DVIE and block 2 gives DVI75. Any other block leaves "" as the plan code,
        ' which is still queried.
        Select Case iBloc
            Case 1
                AV_Cd_Plan_Taux = "DVIE"
            Case 2
                AV_Cd_Plan_Taux = "DVI75"
            Case 3
                '
                ' Rien pour le bloc 3
                '
        End Select

        ' All five key fields must equal the cached row for the stored rate to be reused. Because
        ' the smoker code is never empty, the first call always queries.
        If AV_TElmeliaPlan_Cd_Fumeur <> AV_Fumeur_Taux Then
            bTauxDejaLa = False
        End If
        If AV_TElmeliaPlan_Cd_Sexe <> AV_Sexe_Taux Then
            bTauxDejaLa = False
        End If
        If AV_TElmeliaPlan_Periode <> NbPeriode Then
            bTauxDejaLa = False
        End If
        If AV_NbAge <> Age Then
            bTauxDejaLa = False
        End If
        If AV_TElmeliaPlan_Cd_Plan <> AV_Cd_Plan_Taux Then
            bTauxDejaLa = False
        End If

        Select Case bTauxDejaLa
            Case True
                AV_Tx = AV_dbl_Taux_Recup
            Case False

                Dim cmdDBx As OleDbCommand = cnn_AD.CreateCommand()
                Dim reader As OleDbDataReader = Nothing

                Try
                    If cnn_AD.State <> ConnectionState.Open Then
                        cnn_AD.Open()
                    End If

                    With cmdDBx

                        .CommandType = CommandType.Text

                        TauxDejaLa = " ASSUR-DETTE - Lire TAUX - Assurance Vie "
                        ' Five placeholders in the order plan, age, sex, smoker, period.
                        AV_strSQL = " SELECT AV_CdPlan, AV_Age, AV_CdSexe, AV_CdFumeur, " & _
                        "AV_Periode_stb1, AV_PrimeBase " & _
                        "FROM t_AssDet_AssVie  WHERE (((AV_CdPlan)" & VB.ChrW(61) & "?) " & _
                        "AND ((AV_Age)" & VB.ChrW(61) & "?) AND ((AV_CdSexe)" & VB.ChrW(61) & "?) AND ((AV_CdFumeur)" & VB.ChrW(61) & "?) " & _
                        "AND ((AV_Periode_stb1)" & VB.ChrW(61) & "?))" & VB.ChrW(59)
                        .CommandText = AV_strSQL
                        With .Parameters

                            ' Added in the same order as the placeholders above, since OleDb binds
                            ' by position.
                            .Add("parm_CdPlan", OleDbType.Char, 5, "AV_CdPlan")
                            .Add("parm_NbAge", OleDbType.Integer, 4, "AV_Age")
                            .Add("parm_CdSexe", OleDbType.Char, 1, "AV_CdSexe")
                            .Add("parm_CdFumeur", OleDbType.Char, 1, "AV_CdFumeur")
                            .Add("parm_NbPeriode", OleDbType.Integer, 4, "AV_Periode_stb1")

                            .Item("parm_CdPlan").Value = AV_Cd_Plan_Taux
                            .Item("parm_NbAge").Value = Age
                            .Item("parm_CdSexe").Value = AV_Sexe_Taux
                            .Item("parm_CdFumeur").Value = AV_Fumeur_Taux
                            .Item("parm_NbPeriode").Value = NbPeriode
                        End With

                        reader = .ExecuteReader()
                        AV_nbTauxTrouve = 0 'Default
                        If reader.HasRows Then
                            ' Stops after three rows. Each row read replaces the rate and the
                            ' cached key.
                            While (reader.Read) And (AV_nbTauxTrouve < 3)
                                AV_nbTauxTrouve += 1
                                AV_Tx = reader.Item("AV_PrimeBase")

                                AV_TElmeliaPlan_Cd_Plan = reader.Item("AV_CdPlan").ToString
                                ' The age is turned into text and, under Option Strict Off, back
                                ' into an Integer on assignment. A value that is not numeric
                                ' throws and goes to the Catch.
                                AV_NbAge = reader.Item("AV_Age").ToString
                                AV_TElmeliaPlan_Cd_Sexe = reader.Item("AV_CdSexe").ToString
                                AV_TElmeliaPlan_Cd_Fumeur = reader.Item("AV_CdFumeur").ToString
                                AV_TElmeliaPlan_Periode = reader.Item("AV_Periode_stb1")
                                AV_dbl_Taux_Recup = AV_Tx
                            End While

                            ' A single row confirms the rate. Several rows zero both the current
                            ' and the cached rate, and the cached key is kept, so the same inputs
                            ' keep returning 0 from the cache.
                            If AV_nbTauxTrouve = 1 Then
                                bTarifTrouve = True
                            Else
                                bTarifTrouve = False
                                AV_Tx = 0
                                AV_dbl_Taux_Recup = 0
                            End If
                        Else
                            bTarifTrouve = False
                            AV_Tx = 0
                        End If
                    End With
                Catch ex As Exception
                    F_AssDette.WriteErrLog(" Function   ASSDETTE_CALC_PRIME_ASS_VIE()", ex.Message)
                    MsgBox(cMOD_NAME & VB.vbNewLine & " Function   ASSDETTE_CALC_PRIME_ASS_VIE()" & VB.vbNewLine & " Etape =  sEtape " & VB.vbNewLine & ex.Message, MsgBoxStyle.Exclamation)
                Finally
                    If reader IsNot Nothing Then reader.Close()
                    cmdDBx.Dispose()

                End Try

        End Select

        s_SQL = " TEST CALC / Prime_ASS_VIE   / Fum " & AV_TElmeliaPlan_Cd_Fumeur.ToString & _
        " / Sexe " & AV_TElmeliaPlan_Cd_Sexe.ToString & _
        " / Per  " & AV_TElmeliaPlan_Periode.ToString & _
        " / Age  " & AV_NbAge.ToString & VB.vbNewLine & _
        " / bTauxDejaLa = " & bTauxDejaLa.ToString & _
        " /Taux = " & AV_Tx.ToString & _
        " /Duree = " & fixDuree

        If bTauxDejaLa = False Then
            s_SQL = s_SQL & " /PrimeTrouvé = " & bTarifTrouve.ToString
        End If

        ' Example: a rate of 0.12 on MtCouv 150000 gives Taux_trace 0.0012 and a product of 180
        ' before it passes through ArondirMtDecimal_2decimales.
        Taux_trace = (AV_Tx / 100)

        Dim y As Decimal = MtCouv * (AV_Tx / 100)

        ASSDETTE_CALC_PRIME_ASS_VIE = ArondirMtDecimal_2decimales(y)

    End Function

   ''' <summary>
   ''' Premium for the GA coverage, looked up in t_AssDet_GarAssurabil with seven key fields: plan,
   ''' age, sex, smoker, classe, carence and period. There is no block argument; the plan code
   ''' depends only on the structure.
   ''' </summary>
   Friend Function ASSDETTE_CALC_PRIME_GAR_GA(ByVal MtCouv As Decimal, _
    ByVal CdStructPrim As String, _
    ByVal Age As Integer, _
    ByVal Sexe As String, _
    ByVal Fumeur As String, _
    ByVal CdClasse As String, _
    ByVal CdCarence As String, _
    ByVal NbPeriode As Integer, _
    ByRef Taux_trace As Decimal) As Decimal

        ASSDETTE_CALC_PRIME_GAR_GA = 0

        Dim bTauxDejaLa As Boolean = True
        Dim bTarifTrouve As Boolean = False
        ' Static cache of the last row read, private to this function and kept between calls.
        Static Dim GA_TElmeliaPlan_Cd_Plan As String = ""
        Static Dim GA_nbAge As Integer = 0
        Static Dim GA_TElmeliaPlan_Cd_Sexe As String = ""
        Static Dim GA_TElmeliaPlan_Cd_Fumeur As String = ""
        Static Dim GA_TElmeliaPlan_Periode As Integer = 0
        Static Dim GA_TElmeliaPlan_Carence As String = ""
        Static Dim GA_TElmeliaPlan_Classe As String = ""
        Static Dim GA_dbl_Taux_Recup As Decimal = New Decimal()
        Dim GA_nbTauxTrouve As Integer = 0

        Dim GA_Cd_Plan_Taux As String = ""
        Dim GA_Fumeur_Taux As String = ""
        Dim GA_Sexe_Taux As String = ""

        Dim GA_Tx As Decimal
        Dim GA_strSQL As String = Nothing
        Dim GA_TauxDejaLa As String = Nothing
        Dim GA_fixDuree As String = Nothing
        Dim GA_s_SQL As String = ""

        GA_Cd_Plan_Taux = ""
        GA_Fumeur_Taux = ""
        GA_Sexe_Taux = ""

        GA_Fumeur_Taux = GET_CAPS_CdFumeurd(Fumeur)
        GA_Sexe_Taux = GET_CAPS_CdSexed(Sexe)

        ' A65 in any case gives DGA65. Anything else, including C10, "" or an unknown code, gives
        ' DGA10.
        If CdStructPrim.ToUpper = g_c_StructPrime_A65d Then
            GA_Cd_Plan_Taux = "DGA65"
        Else
            GA_Cd_Plan_Taux = "DGA10"
        End If

        bTauxDejaLa = True

        ' Every one of the seven fields must match the cached row for the query to be skipped.
        If GA_TElmeliaPlan_Cd_Plan <> GA_Cd_Plan_Taux Then
            bTauxDejaLa = False
        End If
        If GA_nbAge <> Age Then
            bTauxDejaLa = False
        End If
        If GA_TElmeliaPlan_Cd_Sexe <> GA_Sexe_Taux Then
            bTauxDejaLa = False
        End If
        If GA_TElmeliaPlan_Cd_Fumeur <> GA_Fumeur_Taux Then
            bTauxDejaLa = False
        End If
        If GA_TElmeliaPlan_Classe <> CdClasse Then
            bTauxDejaLa = False
        End If
        If GA_TElmeliaPlan_Carence <> CdCarence Then
            bTauxDejaLa = False
        End If
        If GA_TElmeliaPlan_Periode <> NbPeriode Then
            bTauxDejaLa = False
        End If

        Select Case bTauxDejaLa
            Case True
                GA_Tx = GA_dbl_Taux_Recup
            Case False

                Dim cmdDBx As OleDbCommand = cnn_AD.CreateCommand()
                Dim reader As OleDbDataReader = Nothing

                Try
                    If cnn_AD.State <> ConnectionState.Open Then
                        cnn_AD.Open()
                    End If

                    With cmdDBx

                        .CommandType = CommandType.Text
                        GA_TauxDejaLa = " PAIRE - Lire TAUX - A  Gar GA "
                        ' Seven placeholders in the order plan, age, sex, smoker, classe, carence,
                        ' period. The space in "= ?" does not affect binding.
                        GA_strSQL = " SELECT GA_CdPlan, GA_Age, GA_CdSexe, GA_CdFumeur, " & _
                        " GA_Classe_stb3,  GA_Carence_stb2, " & _
                        "GA_Periode_stb1, GA_PrimeBase " & _
                        "FROM t_AssDet_GarAssurabil " & _
                        " WHERE (((GA_CdPlan)" & VB.ChrW(61) & "?) AND ((GA_Age)" & VB.ChrW(61) & "?) " & _
                        "AND ((GA_CdSexe)" & VB.ChrW(61) & " ?) AND ((GA_CdFumeur)" & VB.ChrW(61) & "?) " & _
                        "    AND ((GA_Classe_stb3)" & VB.ChrW(61) & "?) AND ((GA_Carence_stb2)" & VB.ChrW(61) & _
                        "?) AND ((GA_Periode_stb1)" & VB.ChrW(61) & "?)); "
                        .CommandText = GA_strSQL
                        With .Parameters

                            ' Positional binding: this Add order must stay identical to the
                            ' placeholder order of the SQL.
                            .Add("parm_CdPlan", OleDbType.Char, 5, "GA_CdPlan")
                            .Add("parm_NbAge", OleDbType.Integer, 4, "GA_Age")
                            .Add("parm_CdSexe", OleDbType.Char, 1, "GA_CdSexe")
                            .Add("parm_CdFumeur", OleDbType.Char, 1, "GA_CdFumeur")
                            .Add("parm_CdClasse", OleDbType.Char, 2, "GA_Classe_stb3")
                            .Add("parm_CdCarence", OleDbType.Char, 3, "GA_Carence_stb2")
                            .Add("parm_NbPeriode", OleDbType.Integer, 4, "GA_Periode_stb1")

                            .Item("parm_CdPlan").Value = GA_Cd_Plan_Taux
                            .Item("parm_NbAge").Value = Age
                            .Item("parm_CdSexe").Value = GA_Sexe_Taux
                            .Item("parm_CdFumeur").Value = GA_Fumeur_Taux
                            .Item("parm_CdClasse").Value = CdClasse
                            .Item("parm_CdCarence").Value = CdCarence
                            .Item("parm_NbPeriode").Value = NbPeriode

                        End With

                        reader = .ExecuteReader()
                        GA_nbTauxTrouve = 0 'Default
                        If reader.HasRows Then
                            ' Reads up to three rows. The rate and all cached key fields follow
                            ' the latest row read.
                            While (reader.Read) And (GA_nbTauxTrouve < 3)
                                GA_nbTauxTrouve += 1
                                GA_Tx = reader.Item("GA_PrimeBase")
                                ' The plan and classe are trimmed before caching; sex, smoker and
                                ' carence are cached as read.
                                GA_TElmeliaPlan_Cd_Plan = Trim(reader.Item("GA_CdPlan").ToString)
                                GA_nbAge = reader.Item("GA_Age")
                                GA_TElmeliaPlan_Cd_Sexe = reader.Item("GA_CdSexe").ToString
                                GA_TElmeliaPlan_Cd_Fumeur = reader.Item("GA_CdFumeur").ToString
                                GA_TElmeliaPlan_Classe = Trim(reader.Item("GA_Classe_stb3").ToString)
                                GA_TElmeliaPlan_Carence = reader.Item("GA_Carence_stb2").ToString
                                GA_TElmeliaPlan_Periode = reader.Item("GA_Periode_stb1")

                                GA_dbl_Taux_Recup = GA_Tx
                            End While

                            ' Only a single row counts as found. Duplicates zero the rate and the
                            ' cached rate while keeping the cached key.
                            If GA_nbTauxTrouve = 1 Then
                                bTarifTrouve = True
                            Else
                                bTarifTrouve = False
                                GA_Tx = 0
                                GA_dbl_Taux_Recup = 0
                            End If
                        Else
                            bTarifTrouve = False
                            GA_Tx = 0
                        End If
                    End With
                Catch ex As Exception
                    F_AssDette.WriteErrLog(" Function   ASSDETTE_CALC_PRIME_GAR_GA()", ex.Message)
                    MsgBox(cMOD_NAME & VB.vbNewLine & " Function   ASSDETTE_CALC_PRIME_GAR_GA()" & VB.vbNewLine & " Etape =  sEtape " & VB.vbNewLine & ex.Message, MsgBoxStyle.Exclamation)
                Finally
                    If reader IsNot Nothing Then reader.Close()
                    cmdDBx.Dispose()

                End Try
        End Select

        GA_s_SQL = " TEST CALC / Prime_GAR_GA   Cd_Plan= " & GA_TElmeliaPlan_Cd_Plan.ToString & _
        " / Fum " & GA_TElmeliaPlan_Cd_Fumeur.ToString & _
        " / Sexe " & GA_TElmeliaPlan_Cd_Sexe.ToString & _
        " / Per  " & GA_TElmeliaPlan_Periode.ToString & _
        " / Car  " & GA_TElmeliaPlan_Carence.ToString & VB.vbNewLine & _
        " / Clas " & GA_TElmeliaPlan_Classe.ToString & _
        " / Age  " & GA_nbAge.ToString & _
        " / bTauxDejaLa = " & bTauxDejaLa.ToString & _
        " /Taux = " & GA_Tx.ToString & _
        " /Duree = " & GA_fixDuree

        If bTauxDejaLa = False Then
            GA_s_SQL = GA_s_SQL & " /PrimeTrouvé = " & bTarifTrouve.ToString
        End If

        ' Rate per 100: 0.20 on MtCouv 50000 gives Taux_trace 0.002 and x = 100.
        Taux_trace = (GA_Tx / 100)

        Dim x As Decimal = MtCouv * (GA_Tx / 100)

        ASSDETTE_CALC_PRIME_GAR_GA = ArondirMtDecimal_2decimales(x)

    End Function


    ''' <summary>
    ''' Premium for the Prof_Hab coverage, read from t_AssDet_ProfHabituel with the same seven-field
    ''' key and the same caching rules as ASSDETTE_CALC_PRIME_GAR_GA.
    ''' </summary>
    Friend Function ASSDETTE_CALC_PRIME_GAR_Prof_Hab(ByVal MtCouv As Decimal, _
            ByVal CdStructPrim As String, _
            ByVal Age As Integer, _
            ByVal Sexe As String, _
            ByVal Fumeur As String, _
            ByVal CdClasse As String, _
            ByVal CdCarence As String, _
            ByVal NbPeriode As Integer, _
            ByRef Taux_trace As Decimal) As Decimal

        ASSDETTE_CALC_PRIME_GAR_Prof_Hab = 0

        Dim bTauxDejaLa As Boolean = True
        Dim bTarifTrouve As Boolean = False
        ' Static cache: key fields and rate of the last row this function read.
        Static Dim PH_TElmeliaPlan_Cd_Plan As String = ""

        Static Dim PH_nbAge As Integer = 0
        Static Dim PH_TElmeliaPlan_Cd_Sexe As String = ""
        Static Dim PH_TElmeliaPlan_Cd_Fumeur As String = ""
        Static Dim PH_TElmeliaPlan_Classe As String = ""
        Static Dim PH_TElmeliaPlan_Carence As String = ""
        Static Dim PH_TElmeliaPlan_Periode As Integer = 0

        Static Dim PH_dbl_Taux_Recup As Decimal = New Decimal()
        Dim PH_nbTauxTrouve As Integer = 0

        Dim PH_Cd_Plan_Taux As String = ""
        Dim PH_Fumeur_Taux As String = ""
        Dim PH_Sexe_Taux As String = ""

        Dim PH_Tx As Decimal
        Dim PH_strSQL As String = Nothing
        Dim PH_TauxDejaLa As String = Nothing
        Dim PH_fixDuree As String = Nothing
        Dim PH_s_SQL As String = ""

        PH_Cd_Plan_Taux = ""
        PH_Fumeur_Taux = ""
        PH_Sexe_Taux = ""

        PH_Fumeur_Taux = GET_CAPS_CdFumeurd(Fumeur)
        PH_Sexe_Taux = GET_CAPS_CdSexed(Sexe)

        ' A65 gives DPH65; every other structure value gives DPH10.
        If CdStructPrim.ToUpper = g_c_StructPrime_A65d Then
            PH_Cd_Plan_Taux = "DPH65"
        Else
            PH_Cd_Plan_Taux = "DPH10"
        End If

        bTauxDejaLa = True

        ' Any difference in plan, age, sex, smoker, classe, carence or period forces a new query.
        If PH_TElmeliaPlan_Cd_Plan <> PH_Cd_Plan_Taux Then
            bTauxDejaLa = False
        End If
        If PH_nbAge <> Age Then
            bTauxDejaLa = False
        End If
        If PH_TElmeliaPlan_Cd_Sexe <> PH_Sexe_Taux Then
            bTauxDejaLa = False
        End If
        If PH_TElmeliaPlan_Cd_Fumeur <> PH_Fumeur_Taux Then
            bTauxDejaLa = False
        End If
        If PH_TElmeliaPlan_Classe <> CdClasse Then
            bTauxDejaLa = False
        End If
        If PH_TElmeliaPlan_Carence <> CdCarence Then
            bTauxDejaLa = False
        End If
        If PH_TElmeliaPlan_Periode <> NbPeriode Then
            bTauxDejaLa = False
        End If

        Select Case bTauxDejaLa
            Case True
                PH_Tx = PH_dbl_Taux_Recup
            Case False

                Dim cmdDBx As OleDbCommand = cnn_AD.CreateCommand()
                Dim reader As OleDbDataReader = Nothing

                Try
                    If cnn_AD.State <> ConnectionState.Open Then
                        cnn_AD.Open()
                    End If

                    With cmdDBx

                        .CommandType = CommandType.Text
                        PH_TauxDejaLa = " ASSUR-DETTE - Lire TAUX - A Prof. Habituelle "

                        ' Placeholders run plan, age, sex, smoker, classe, carence, period.
                        PH_strSQL = " SELECT PH_CdPlan, PH_Age, PH_CdSexe, PH_CdFumeur, PH_Classe_stb3, " & _
                        "PH_Carence_stb2, PH_Periode_stb1, PH_PrimeBase " & _
                        " FROM t_AssDet_ProfHabituel WHERE (((PH_CdPlan)" & VB.ChrW(61) & "?) AND ((PH_Age)" & _
                        VB.ChrW(61) & "?) AND ((PH_CdSexe)" & VB.ChrW(61) & "?) " & _
                        " AND ((PH_CdFumeur)" & VB.ChrW(61) & "?) AND ((PH_Classe_stb3)" & VB.ChrW(61) & "?) AND ((PH_Carence_stb2)" & _
                        VB.ChrW(61) & "?) AND ((PH_Periode_stb1)" & VB.ChrW(61) & "?));"
                        .CommandText = PH_strSQL
                        With .Parameters
                            ' Must be added in exactly the placeholder order, because OleDb
                            ' ignores the parameter names when binding.
                            .Add("parm_CdPlan", OleDbType.Char, 5, "PH_CdPlan")
                            .Add("parm_NbAge", OleDbType.Integer, 4, "PH_Age")
                            .Add("parm_CdSexe", OleDbType.Char, 1, "PH_CdSexe")
                            .Add("parm_CdFumeur", OleDbType.Char, 1, "PH_CdFumeur")
                            .Add("parm_CdClasse", OleDbType.Char, 2, "PH_Classe_stb3")
                            .Add("parm_CdCarence", OleDbType.Char, 3, "PH_Carence_stb2")
                            .Add("parm_NbPeriode", OleDbType.Integer, 4, "PH_Periode_stb1")

                            .Item("parm_CdPlan").Value = PH_Cd_Plan_Taux
                            .Item("parm_NbAge").Value = Age
                            .Item("parm_CdSexe").Value = PH_Sexe_Taux
                            .Item("parm_CdFumeur").Value = PH_Fumeur_Taux
                            .Item("parm_CdClasse").Value = CdClasse
                            .Item("parm_CdCarence").Value = CdCarence
                            .Item("parm_NbPeriode").Value = NbPeriode

                        End With

                        reader = .ExecuteReader()
                        PH_nbTauxTrouve = 0 'Default
                        If reader.HasRows Then
                            ' At most three rows are read; each one overwrites the rate and the
                            ' cached key.
                            While (reader.Read) And (PH_nbTauxTrouve < 3)
                                PH_nbTauxTrouve += 1
                                PH_Tx = reader.Item("PH_PrimeBase")
                                PH_TElmeliaPlan_Cd_Plan = Trim(reader.Item("PH_CdPlan").ToString)
                                PH_nbAge = reader.Item("PH_Age")
                                PH_TElmeliaPlan_Cd_Sexe = reader.Item("PH_CdSexe").ToString
                                PH_TElmeliaPlan_Cd_Fumeur = reader.Item("PH_CdFumeur").ToString
                                PH_TElmeliaPlan_Classe = Trim(reader.Item("PH_Classe_stb3").ToString)
                                PH_TElmeliaPlan_Carence = reader.Item("PH_Carence_stb2").ToString
                                PH_TElmeliaPlan_Periode = reader.Item("PH_Periode_stb1")

                                PH_dbl_Taux_Recup = PH_Tx
                            End While

                            ' Exactly one row keeps the rate. With two or three rows the rate and
                            ' cached rate become 0 and later identical calls get 0 from the cache.
                            If PH_nbTauxTrouve = 1 Then
                                bTarifTrouve = True
                            Else
                                bTarifTrouve = False
                                PH_Tx = 0
                                PH_dbl_Taux_Recup = 0
                            End If
                        Else
                            bTarifTrouve = False
                            PH_Tx = 0
                        End If
                    End With
                Catch ex As Exception
                    F_AssDette.WriteErrLog(" Function   ASSDETTE_CALC_PRIME_GAR_Prof_Hab()", ex.Message)
                    MsgBox(cMOD_NAME & VB.vbNewLine & " Function   ASSDETTE_CALC_PRIME_GAR_Prof_Hab()" & VB.vbNewLine & " Etape =  sEtape " & VB.vbNewLine & ex.Message, MsgBoxStyle.Exclamation)
                Finally
                    If reader IsNot Nothing Then reader.Close()
                    cmdDBx.Dispose()

                End Try
        End Select

        PH_s_SQL = "TEST CALC / Prime_GAR_Prof_Hab   Cd_Plan= " & PH_TElmeliaPlan_Cd_Plan.ToString & _
        " / Age  " & PH_nbAge.ToString & _
        " / Sexe " & PH_TElmeliaPlan_Cd_Sexe.ToString & _
        " / Fum " & PH_TElmeliaPlan_Cd_Fumeur.ToString & _
        " / Clas " & PH_TElmeliaPlan_Classe.ToString & VB.vbNewLine & _
        " / Car  " & PH_TElmeliaPlan_Carence.ToString & _
        " / Per  " & PH_TElmeliaPlan_Periode.ToString & _
        " / Taux = " & PH_Tx.ToString & _
        " / bTauxDejaLa = " & bTauxDejaLa.ToString

        If bTauxDejaLa = False Then
            PH_s_SQL = PH_s_SQL & " /PrimeTrouvé = " & bTarifTrouve.ToString
        End If

        ' Taux_trace is the rate over 100, and the premium is MtCouv times that factor, passed
        ' through ArondirMtDecimal_2decimales.
        Taux_trace = (PH_Tx / 100)

        Dim x As Decimal = MtCouv * (PH_Tx / 100)

        ASSDETTE_CALC_PRIME_GAR_Prof_Hab = ArondirMtDecimal_2decimales(x)

    End Function

    ''' <summary>
    ''' Premium for the Inval_Partiel coverage, read from t_AssDet_InvalPartiel. The plan code
    ''' depends on both the structure and cdDuree. Unlike the other functions, the rate is applied
    ''' per 200 of coverage instead of per 100.
    ''' </summary>
    Friend Function ASSDETTE_CALC_PRIME_GAR_Inval_Partiel(ByVal MtCouv As Decimal, _
        ByVal cdDuree As String, _
        ByVal CdStructPrim As String, _
        ByVal Age As Integer, _
        ByVal Sexe As String, _
        ByVal Fumeur As String, _
        ByVal CdClasse As String, _
        ByVal CdCarence As String, _
        ByVal NbPeriode As Integer, _
        ByRef Taux_trace As Decimal) As Decimal

        ASSDETTE_CALC_PRIME_GAR_Inval_Partiel = 0

        Dim bTauxDejaLa As Boolean = True
        Dim bTarifTrouve As Boolean
        ' Static cache of the last row read, keyed on seven fields, kept between calls.
        Static Dim INP_TElmeliaPlan_Cd_Plan As String = ""

        Static Dim INP_nbAge As Integer = 0
        Static Dim INP_TElmeliaPlan_Cd_Sexe As String = ""
        Static Dim INP_TElmeliaPlan_Cd_Fumeur As String = ""
        Static Dim INP_TElmeliaPlan_Classe As String = ""
        Static Dim INP_TElmeliaPlan_Carence As String = ""
        Static Dim INP_TElmeliaPlan_Periode As Integer = 0

        Static Dim INP_dbl_Taux_Recup As Decimal = New Decimal()
        Dim INP_nbTauxTrouve As Integer = 0

        Dim INP_Cd_Plan_Taux As String = ""
        Dim INP_Fumeur_Taux As String = ""
        Dim INP_Sexe_Taux As String = ""

        Dim INP_Tx As Decimal
        Dim INP_strSQL As String = Nothing
        Dim INP_TauxDejaLa As String = Nothing
        Dim INP_fixDuree As String = Nothing
        Dim INP_s_SQL As String = ""

        INP_Cd_Plan_Taux = ""
        INP_Fumeur_Taux = ""
        INP_Sexe_Taux = ""

        INP_Fumeur_Taux = GET_CAPS_CdFumeurd(Fumeur)
        INP_Sexe_Taux = GET_CAPS_CdSexed(Sexe)

        ' The four checks are independent and need an exact structure, A65 or C10 after ToUpper,
        ' together with an exact duration, 06M or 02A. Example: "c10" with "02A" gives DP210. Any
        ' other pair, such as an empty structure, leaves the plan code "", and that empty code is
        ' still queried; there is no default to a 10 plan here.
        If CdStructPrim.ToUpper = g_c_StructPrime_A65d And cdDuree = g_c_InvalPartiel_6md Then
            INP_Cd_Plan_Taux = "DP665"
        End If

        If CdStructPrim.ToUpper = g_c_StructPrime_A65d And cdDuree = g_c_InvalPartiel_2and Then
            INP_Cd_Plan_Taux = "DP265"
        End If

        If CdStructPrim.ToUpper = g_c_StructPrime_C10d And cdDuree = g_c_InvalPartiel_6md Then
            INP_Cd_Plan_Taux = "DP610"
        End If

        If CdStructPrim.ToUpper = g_c_StructPrime_C10d And cdDuree = g_c_InvalPartiel_2and Then
            INP_Cd_Plan_Taux = "DP210"
        End If

        bTauxDejaLa = True

        ' All seven fields, including the derived plan code, must equal the cache for the stored
        ' rate to be reused.
        If INP_TElmeliaPlan_Cd_Plan <> INP_Cd_Plan_Taux Then
            bTauxDejaLa = False
        End If
        If INP_nbAge <> Age Then
            bTauxDejaLa = False
        End If
        If INP_TElmeliaPlan_Cd_Sexe <> INP_Sexe_Taux Then
            bTauxDejaLa = False
        End If
        If INP_TElmeliaPlan_Cd_Fumeur <> INP_Fumeur_Taux Then
            bTauxDejaLa = False
        End If
        If INP_TElmeliaPlan_Classe <> CdClasse Then
            bTauxDejaLa = False
        End If
        If INP_TElmeliaPlan_Carence <> CdCarence Then
            bTauxDejaLa = False
        End If
        If INP_TElmeliaPlan_Periode <> NbPeriode Then
            bTauxDejaLa = False
        End If

        Select Case bTauxDejaLa
            Case True
                INP_Tx = INP_dbl_Taux_Recup
            Case False

                Dim cmdDBx As OleDbCommand = cnn_AD.CreateCommand()
                Dim reader As OleDbDataReader = Nothing

                Try
                    If cnn_AD.State <> ConnectionState.Open Then
                        cnn_AD.Open()
                    End If

                    With cmdDBx

                        .CommandType = CommandType.Text
                        INP_TauxDejaLa = " ASSUR-DETTE - Lire TAUX - Inval Partielle "

                        ' Placeholders in the order plan, age, sex, smoker, classe, carence,
                        ' period.
                        INP_strSQL = " SELECT INP_CdPlan, INP_Age, INP_CdSexe, INP_CdFumeur, INP_Classe_stb3, " & _
                        "INP_Carence_stb2, INP_Periode_stb1, INP_PrimeBase " & _
                        " FROM t_AssDet_InvalPartiel WHERE (((INP_CdPlan)" & VB.ChrW(61) & "?) AND ((INP_Age)" & _
                        VB.ChrW(61) & "?) AND ((INP_CdSexe)" & VB.ChrW(61) & "?) " & _
                        " AND ((INP_CdFumeur)" & VB.ChrW(61) & "?) AND ((INP_Classe_stb3)" & VB.ChrW(61) & "?) AND ((INP_Carence_stb2)" & _
                        VB.ChrW(61) & "?) AND ((INP_Periode_stb1)" & VB.ChrW(61) & "?));"
                        .CommandText = INP_strSQL
                        With .Parameters
                            ' The Add order follows the placeholders one for one; OleDb binds
                            ' positionally.
                            .Add("parm_CdPlan", OleDbType.Char, 5, "INP_CdPlan")
                            .Add("parm_NbAge", OleDbType.Integer, 4, "INP_Age")
                            .Add("parm_CdSexe", OleDbType.Char, 1, "INP_CdSexe")
                            .Add("parm_CdFumeur", OleDbType.Char, 1, "INP_CdFumeur")
                            .Add("parm_CdClasse", OleDbType.Char, 2, "INP_Classe_stb3")
                            .Add("parm_CdCarence", OleDbType.Char, 3, "INP_Carence_stb2")
                            .Add("parm_NbPeriode", OleDbType.Integer, 4, "INP_Periode_stb1")

                            .Item("parm_CdPlan").Value = INP_Cd_Plan_Taux
                            .Item("parm_NbAge").Value = Age
                            .Item("parm_CdSexe").Value = INP_Sexe_Taux
                            .Item("parm_CdFumeur").Value = INP_Fumeur_Taux
                            .Item("parm_CdClasse").Value = CdClasse
                            .Item("parm_CdCarence").Value = CdCarence
                            .Item("parm_NbPeriode").Value = NbPeriode

                        End With

                        reader = .ExecuteReader()
                        INP_nbTauxTrouve = 0 'Default
                        If reader.HasRows Then
                            ' Up to three rows are read; the cache follows the last row read.
                            While (reader.Read) And (INP_nbTauxTrouve < 3)
                                INP_nbTauxTrouve += 1
                                INP_Tx = reader.Item("INP_PrimeBase")
                                INP_TElmeliaPlan_Cd_Plan = Trim(reader.Item("INP_CdPlan").ToString)
                                INP_nbAge = reader.Item("INP_Age")
                                INP_TElmeliaPlan_Cd_Sexe = reader.Item("INP_CdSexe").ToString
                                INP_TElmeliaPlan_Cd_Fumeur = reader.Item("INP_CdFumeur").ToString
                                INP_TElmeliaPlan_Classe = Trim(reader.Item("INP_Classe_stb3").ToString)
                                INP_TElmeliaPlan_Carence = reader.Item("INP_Carence_stb2").ToString
                                INP_TElmeliaPlan_Periode = reader.Item("INP_Periode_stb1")

                                INP_dbl_Taux_Recup = INP_Tx
                            End While

                            ' A unique row gives the rate. Duplicates set both the rate and the
                            ' cached rate to 0.
                            If INP_nbTauxTrouve = 1 Then
                                bTarifTrouve = True
                            Else
                                bTarifTrouve = False
                                INP_Tx = 0
                                INP_dbl_Taux_Recup = 0
                            End If
                        Else
                            bTarifTrouve = False
                            INP_Tx = 0
                        End If
                    End With
                Catch ex As Exception
                    F_AssDette.WriteErrLog(" Function   ASSDETTE_CALC_PRIME_GAR_Inval_Partiel()", ex.Message)
                    MsgBox(cMOD_NAME & VB.vbNewLine & " Function   ASSDETTE_CALC_PRIME_GAR_Inval_Partiel()" & VB.vbNewLine & " Etape =  sEtape " & VB.vbNewLine & ex.Message, MsgBoxStyle.Exclamation)
                Finally
                    If reader IsNot Nothing Then reader.Close()
                    cmdDBx.Dispose()

        End Try
        End Select

        ' The divisor is 200 here. Example: a rate of 0.5 on MtCouv 100000 gives Taux_trace 0.0025
        ' and y = 250, half of what the same rate gives in the functions that divide by 100.
        Taux_trace = (INP_Tx / 200)
        Dim y As Decimal = MtCouv * (INP_Tx / 200)

        ASSDETTE_CALC_PRIME_GAR_Inval_Partiel = ArondirMtDecimal_2decimales(y)
    End Function


    ''' <summary>
    ''' Premium for the Remb_15 coverage, read from t_AssDet_RembPrime_15_Ans. There are no
    ''' structure or period arguments. rdpChosen picks both the plan code and how many key fields
    ''' the query filters on.
    ''' </summary>
    Friend Function ASSDETTE_CALC_PRIME_GAR_Remb_15(ByVal MtCouv As Decimal, _
        ByVal rdpChosen As String, _
        ByVal Age As Integer, _
        ByVal Sexe As String, _
        ByVal Fumeur As String, _
        ByVal CdClasse As String, _
        ByVal CdCarence As String, _
                  ByRef Taux_trace As Decimal) As Decimal

        ASSDETTE_CALC_PRIME_GAR_Remb_15 = 0

        Dim bTauxDejaLa As Boolean = True
        Dim bTarifTrouve As Boolean = False
        ' Static cache of six key fields and a rate; there is no period field.
        Static Dim RP_TElmeliaPlan_Cd_Plan As String = ""
        Static Dim RP_nbAge As Integer = 0
        Static Dim RP_TElmeliaPlan_Cd_Sexe As String = ""
        Static Dim RP_TElmeliaPlan_Cd_Fumeur As String = ""
        Static Dim RP_TElmeliaPlan_Classe As String = ""
        Static Dim RP_TElmeliaPlan_Carence As String = ""

        Static Dim RP_dbl_Taux_Recup As Decimal = New Decimal()
        Dim RP_nbTauxTrouve As Integer = 0

        Dim RP_Cd_Plan_Taux As String = ""
        Dim RP_Fumeur_Taux As String = ""
        Dim RP_Sexe_Taux As String = ""

        Dim RP_Tx As Decimal
        Dim RP_strSQL As String = Nothing
        Dim RP_TauxDejaLa As String = Nothing
        Dim RP_fixDuree As String = Nothing
        Dim RP_s_SQL As String = ""

        RP_Cd_Plan_Taux = ""
        RP_Fumeur_Taux = ""
        RP_Sexe_Taux = ""

        RP_Fumeur_Taux = GET_CAPS_CdFumeurd(Fumeur)
        RP_Sexe_Taux = GET_CAPS_CdSexed(Sexe)

        ' R15 gives D15RP and R65 gives DRP6P, in any case. Any other value leaves the plan code
        ' "" and uses the shorter four-field query below.
        If rdpChosen.ToUpper = "R15" Then
            RP_Cd_Plan_Taux = "D15RP"
        ElseIf rdpChosen.ToUpper = "R65" Then
            RP_Cd_Plan_Taux = "DRP6P"
        End If

        bTauxDejaLa = True

        ' Classe and carence are compared even for R65, whose query does not filter on them.
        ' Because the cached values come from the row that was read, an R65 cache hit needs the
        ' caller's classe and carence to equal that row's values; otherwise the query runs again.
        If RP_TElmeliaPlan_Cd_Plan <> RP_Cd_Plan_Taux Then
            bTauxDejaLa = False
        End If
        If RP_nbAge <> Age Then
            bTauxDejaLa = False
        End If
        If RP_TElmeliaPlan_Cd_Sexe <> RP_Sexe_Taux Then
            bTauxDejaLa = False
        End If
        If RP_TElmeliaPlan_Cd_Fumeur <> RP_Fumeur_Taux Then
            bTauxDejaLa = False
        End If
        If RP_TElmeliaPlan_Classe <> CdClasse Then
            bTauxDejaLa = False
        End If
        If RP_TElmeliaPlan_Carence <> CdCarence Then
            bTauxDejaLa = False
        End If

        Select Case bTauxDejaLa
            Case True
                RP_Tx = RP_dbl_Taux_Recup
            Case False

                Dim cmdDBx As OleDbCommand = cnn_AD.CreateCommand()
                Dim reader As OleDbDataReader = Nothing

                Try
                    If cnn_AD.State <> ConnectionState.Open Then
                        cnn_AD.Open()
                    End If

                    With cmdDBx

                        .CommandType = CommandType.Text
                        RP_TauxDejaLa = " ASSUR-DETTE - Lire TAUX - RembPrimes 15 Ans  "

                        ' Both branches read the same table. R15 filters on six fields (plan, age,
                        ' sex, smoker, classe, carence), while every other choice filters only on
                        ' plan, age, sex and smoker.
                        If rdpChosen.ToUpper = "R15" Then

                            RP_strSQL = " SELECT RP_CdPlan, RP_Age, RP_CdSexe, RP_CdFumeur, RP_Carence_stb2, RP_Classe_stb3, " & _
                            "RP_PrimeBase " & _
                            " FROM t_AssDet_RembPrime_15_Ans WHERE (((RP_CdPlan)" & VB.ChrW(61) & "?) AND ((RP_Age)" & _
                            VB.ChrW(61) & "?) AND ((RP_CdSexe)" & VB.ChrW(61) & "?) " & _
                            "  AND ((RP_CdFumeur)" & VB.ChrW(61) & "?) AND ((RP_Classe_stb3)" & VB.ChrW(61) & _
                            "?) AND ((RP_Carence_stb2)" & VB.ChrW(61) & "?)); "
                        Else
                            RP_strSQL = " SELECT RP_CdPlan, RP_Age, RP_CdSexe, RP_CdFumeur, RP_Carence_stb2, RP_Classe_stb3, " & _
                              "RP_PrimeBase " & _
                              " FROM t_AssDet_RembPrime_15_Ans WHERE (((RP_CdPlan)" & VB.ChrW(61) & "?) AND ((RP_Age)" & _
                              VB.ChrW(61) & "?) AND ((RP_CdSexe)" & VB.ChrW(61) & "?) " & _
                              "  AND ((RP_CdFumeur)" & VB.ChrW(61) & "?)); "
                        End If

                        .CommandText = RP_strSQL

                        With .Parameters
                            ' The first four parameters match the placeholders shared by both
                            ' queries. The classe and carence parameters are added only for R15,
                            ' so the parameter count and order always match the SQL chosen above.
                            .Add("parm_CdPlan", OleDbType.Char, 5, "RP_CdPlan")
                            .Add("parm_NbAge", OleDbType.Integer, 4, "RP_Age")
                            .Add("parm_CdSexe", OleDbType.Char, 1, "RP_CdSexe")
                            .Add("parm_CdFumeur", OleDbType.Char, 1, "RP_CdFumeur")
                            If rdpChosen.ToUpper = "R15" Then
                                .Add("parm_CdClasse", OleDbType.Char, 2, "RP_Classe_stb3")
                                .Add("parm_CdCarence", OleDbType.Char, 3, "RP_Carence_stb2")
                            End If

                            .Item("parm_CdPlan").Value = RP_Cd_Plan_Taux
                            .Item("parm_NbAge").Value = Age
                            .Item("parm_CdSexe").Value = RP_Sexe_Taux
                            .Item("parm_CdFumeur").Value = RP_Fumeur_Taux
                            If rdpChosen.ToUpper = "R15" Then
                                .Item("parm_CdClasse").Value = CdClasse
                                .Item("parm_CdCarence").Value = CdCarence
                            End If
                        End With

                        reader = .ExecuteReader()
                        RP_nbTauxTrouve = 0 'Default
                        If reader.HasRows Then
                            ' For the four-field query, rows that differ only in classe or carence
                            ' all match. More than one of them gives a count above one and a rate
                            ' of 0.
                            While (reader.Read) And (RP_nbTauxTrouve < 3)
                                RP_nbTauxTrouve += 1
                                RP_Tx = reader.Item("RP_PrimeBase")
                                RP_TElmeliaPlan_Cd_Plan = Trim(reader.Item("RP_CdPlan").ToString)
                                RP_nbAge = reader.Item("RP_Age")
                                RP_TElmeliaPlan_Cd_Sexe = reader.Item("RP_CdSexe").ToString
                                RP_TElmeliaPlan_Cd_Fumeur = reader.Item("RP_CdFumeur").ToString
                                RP_TElmeliaPlan_Classe = Trim(reader.Item("RP_Classe_stb3").ToString)
                                RP_TElmeliaPlan_Carence = reader.Item("RP_Carence_stb2").ToString

                                RP_dbl_Taux_Recup = RP_Tx
                            End While

                            ' One row confirms the rate. Two or three rows zero the rate and the
                            ' cached rate while leaving the cached key.
                            If RP_nbTauxTrouve = 1 Then
                                bTarifTrouve = True
                            Else
                                bTarifTrouve = False
                                RP_Tx = 0
                                RP_dbl_Taux_Recup = 0
                            End If
                        Else
                            bTarifTrouve = False
                            RP_Tx = 0
                        End If
                    End With
                Catch ex As Exception
                    F_AssDette.WriteErrLog(" Function   ASSDETTE_CALC_PRIME_GAR_Remb_15()", ex.Message)
                    MsgBox(cMOD_NAME & VB.vbNewLine & " Function   ASSDETTE_CALC_PRIME_GAR_Remb_15()" & VB.vbNewLine & " Etape =  sEtape " & VB.vbNewLine & ex.Message, MsgBoxStyle.Exclamation)
                Finally
                    If reader IsNot Nothing Then reader.Close()
                    cmdDBx.Dispose()

        End Try
        End Select

        RP_s_SQL = "TEST CALC / PRIME_GAR_Remb_15   Cd_Plan= " & RP_TElmeliaPlan_Cd_Plan.ToString & _
        " / Age  " & RP_nbAge.ToString & _
        " / Sexe " & RP_TElmeliaPlan_Cd_Sexe.ToString & _
        " / Fum " & RP_TElmeliaPlan_Cd_Fumeur.ToString & VB.vbNewLine & _
        " / Car  " & RP_TElmeliaPlan_Carence.ToString & _
        " / Taux = " & RP_Tx.ToString & _
        " / bTauxDejaLa = " & bTauxDejaLa.ToString

        If bTauxDejaLa = False Then
            RP_s_SQL = RP_s_SQL & " /PrimeTrouvé = " & bTarifTrouve.ToString
        End If

        ' Rate per 100: 0.8 on MtCouv 25000 gives Taux_trace 0.008 and x = 200.
        Taux_trace = (RP_Tx / 100)

        Dim x As Decimal = MtCouv * (RP_Tx / 100)

        ASSDETTE_CALC_PRIME_GAR_Remb_15 = ArondirMtDecimal_2decimales(x)

    End Function

    ''' <summary>
    ''' Premium for the Indem_Retro coverage, read from t_AssDet_IndemRetro with the usual
    ''' seven-field key and caching.
    ''' </summary>
    Friend Function ASSDETTE_CALC_PRIME_GAR_Indem_Retro(ByVal MtCouv As Decimal, _
    ByVal CdStructPrim As String, _
    ByVal Age As Integer, _
    ByVal Sexe As String, _
    ByVal Fumeur As String, _
    ByVal CdClasse As String, _
    ByVal CdCarence As String, _
    ByVal NbPeriode As Integer, _
                  ByRef Taux_trace As Decimal) As Decimal

        ASSDETTE_CALC_PRIME_GAR_Indem_Retro = 0

        Dim bTauxDejaLa As Boolean = True
        Dim bTarifTrouve As Boolean = False
        ' Static cache of the last row's key and rate, private to this function.
        Static Dim IR_TElmeliaPlan_Cd_Plan As String = ""
        Static Dim IR_nbAge As Integer = 0
        Static Dim IR_TElmeliaPlan_Cd_Sexe As String = ""
        Static Dim IR_TElmeliaPlan_Cd_Fumeur As String = ""
        Static Dim IR_TElmeliaPlan_Classe As String = ""
        Static Dim IR_TElmeliaPlan_Carence As String = ""
        Static Dim IR_TElmeliaPlan_Periode As Integer = 0

        Static Dim IR_dbl_Taux_Recup As Decimal = New Decimal()
        Dim IR_nbTauxTrouve As Integer = 0

        Dim IR_Cd_Plan_Taux As String = ""
        Dim IR_Fumeur_Taux As String = ""
        Dim IR_Sexe_Taux As String = ""

        Dim IR_Tx As Decimal
        Dim IR_strSQL As String = Nothing
        Dim IR_TauxDejaLa As String = Nothing
        Dim IR_fixDuree As String = Nothing
        Dim IR_s_SQL As String = ""

        IR_Cd_Plan_Taux = ""
        IR_Fumeur_Taux = ""
        IR_Sexe_Taux = ""

        IR_Fumeur_Taux = GET_CAPS_CdFumeurd(Fumeur)
        IR_Sexe_Taux = GET_CAPS_CdSexed(Sexe)

        ' A65 gives DPR65; every other structure gives DPR10.
        If CdStructPrim.ToUpper = g_c_StructPrime_A65d Then
            IR_Cd_Plan_Taux = "DPR65"
        Else
            IR_Cd_Plan_Taux = "DPR10"
        End If

        bTauxDejaLa = True

        ' A mismatch in any of the seven fields forces a database lookup.
        If IR_TElmeliaPlan_Cd_Plan <> IR_Cd_Plan_Taux Then
            bTauxDejaLa = False
        End If
        If IR_nbAge <> Age Then
            bTauxDejaLa = False
        End If
        If IR_TElmeliaPlan_Cd_Sexe <> IR_Sexe_Taux Then
            bTauxDejaLa = False
        End If
        If IR_TElmeliaPlan_Cd_Fumeur <> IR_Fumeur_Taux Then
            bTauxDejaLa = False
        End If
        If IR_TElmeliaPlan_Classe <> CdClasse Then
            bTauxDejaLa = False
        End If
        If IR_TElmeliaPlan_Carence <> CdCarence Then
            bTauxDejaLa = False
        End If
        If IR_TElmeliaPlan_Periode <> NbPeriode Then
            bTauxDejaLa = False
        End If

        Select Case bTauxDejaLa
            Case True
                IR_Tx = IR_dbl_Taux_Recup
            Case False

                Dim cmdDBx As OleDbCommand = cnn_AD.CreateCommand()
                Dim reader As OleDbDataReader = Nothing

                Try
                    If cnn_AD.State <> ConnectionState.Open Then
                        cnn_AD.Open()
                    End If

                    With cmdDBx

                        .CommandType = CommandType.Text
                        IR_TauxDejaLa = " ASSUR-DETTE - Lire TAUX - Gar Indem Rétro "

                        ' Placeholders in the order plan, age, sex, smoker, classe, carence,
                        ' period.
                        IR_strSQL = " SELECT IR_CdPlan, IR_Age, IR_CdSexe, IR_CdFumeur, IR_Classe_stb3, " & _
                        "IR_Carence_stb2, IR_Periode_stb1, IR_PrimeBase " & _
                        " FROM t_AssDet_IndemRetro WHERE (((IR_CdPlan)" & VB.ChrW(61) & "?) AND ((IR_Age)" & _
                        VB.ChrW(61) & "?) AND ((IR_CdSexe)" & VB.ChrW(61) & "?) " & _
                        " AND ((IR_CdFumeur)" & VB.ChrW(61) & "?) AND ((IR_Classe_stb3)" & VB.ChrW(61) & "?) AND ((IR_Carence_stb2)" & _
                        VB.ChrW(61) & "?) AND ((IR_Periode_stb1)" & VB.ChrW(61) & "?)); "
                        .CommandText = IR_strSQL
                        With .Parameters
                            ' This order must match the placeholders, because parameters are bound
                            ' by position.
                            .Add("parm_CdPlan", OleDbType.Char, 5, "IR_CdPlan")
                            .Add("parm_NbAge", OleDbType.Integer, 4, "IR_Age")
                            .Add("parm_CdSexe", OleDbType.Char, 1, "IR_CdSexe")
                            .Add("parm_CdFumeur", OleDbType.Char, 1, "IR_CdFumeur")
                            .Add("parm_CdClasse", OleDbType.Char, 2, "IR_Classe_stb3")
                            .Add("parm_CdCarence", OleDbType.Char, 3, "IR_Carence_stb2")
                            .Add("parm_NbPeriode", OleDbType.Integer, 4, "IR_Periode_stb1")

                            .Item("parm_CdPlan").Value = IR_Cd_Plan_Taux
                            .Item("parm_NbAge").Value = Age
                            .Item("parm_CdSexe").Value = IR_Sexe_Taux
                            .Item("parm_CdFumeur").Value = IR_Fumeur_Taux
                            .Item("parm_CdClasse").Value = CdClasse
                            .Item("parm_CdCarence").Value = CdCarence
                            .Item("parm_NbPeriode").Value = NbPeriode

                        End With

                        reader = .ExecuteReader()
                        IR_nbTauxTrouve = 0 'Default
                        If reader.HasRows Then
                            ' No more than three rows are read. The last row read sets both the
                            ' rate and the cached key.
                            While (reader.Read) And (IR_nbTauxTrouve < 3)
                                IR_nbTauxTrouve += 1
                                IR_Tx = reader.Item("IR_PrimeBase")
                                IR_TElmeliaPlan_Cd_Plan = Trim(reader.Item("IR_CdPlan").ToString)
                                IR_nbAge = reader.Item("IR_Age")
                                IR_TElmeliaPlan_Cd_Sexe = reader.Item("IR_CdSexe").ToString
                                IR_TElmeliaPlan_Cd_Fumeur = reader.Item("IR_CdFumeur").ToString
                                IR_TElmeliaPlan_Classe = Trim(reader.Item("IR_Classe_stb3").ToString)
                                IR_TElmeliaPlan_Carence = reader.Item("IR_Carence_stb2").ToString
                                IR_TElmeliaPlan_Periode = reader.Item("IR_Periode_stb1")

                                IR_dbl_Taux_Recup = IR_Tx
                            End While

                            ' Exactly one row is required. Otherwise the rate is 0, and for
                            ' duplicates the cached rate is 0 as well.
                            If IR_nbTauxTrouve = 1 Then
                                bTarifTrouve = True
                            Else
                                bTarifTrouve = False
                                IR_Tx = 0
                                IR_dbl_Taux_Recup = 0
                            End If
                        Else
                            bTarifTrouve = False
                            IR_Tx = 0
                        End If
                    End With
                Catch ex As Exception
                    F_AssDette.WriteErrLog(" Function   ASSDETTE_CALC_PRIME_GAR_Indem_Retro()", ex.Message)
                    MsgBox(cMOD_NAME & VB.vbNewLine & " Function   ASSDETTE_CALC_PRIME_GAR_Indem_Retro()" & VB.vbNewLine & " Etape =  sEtape " & VB.vbNewLine & ex.Message, MsgBoxStyle.Exclamation)
                Finally
                    If reader IsNot Nothing Then reader.Close()
                    cmdDBx.Dispose()

        End Try
        End Select

        IR_s_SQL = "TEST CALC / PRIME_GAR_Indem Rétro   Cd_Plan= " & IR_TElmeliaPlan_Cd_Plan.ToString & _
        " / Age  " & IR_nbAge.ToString & _
        " / Sexe " & IR_TElmeliaPlan_Cd_Sexe.ToString & _
        " / Fum " & IR_TElmeliaPlan_Cd_Fumeur.ToString & VB.vbNewLine & _
        " / Clas " & IR_TElmeliaPlan_Classe.ToString & _
        " / Car  " & IR_TElmeliaPlan_Carence.ToString & _
        " / Per  " & IR_TElmeliaPlan_Periode.ToString & _
        " / Taux = " & IR_Tx.ToString & _
        " / bTauxDejaLa = " & bTauxDejaLa.ToString

        If bTauxDejaLa = False Then
            IR_s_SQL = IR_s_SQL & " /PrimeTrouvé = " & bTarifTrouve.ToString
        End If

        ' Taux_trace is IR_Tx / 100, and the premium is MtCouv times that factor.
        Taux_trace = (IR_Tx / 100)

        Dim x As Decimal = MtCouv * (IR_Tx / 100)

        ASSDETTE_CALC_PRIME_GAR_Indem_Retro = ArondirMtDecimal_2decimales(x)

    End Function

    ''' <summary>
    ''' Premium for the VIH_Prof coverage, read from t_AssDet_VIH_Prof with the same seven-field
    ''' key, caching and single-row rule as the other coverage functions.
    ''' </summary>
    Friend Function ASSDETTE_CALC_PRIME_GAR_VIH_Prof(ByVal MtCouv As Decimal, _
            ByVal CdStructPrim As String, _
            ByVal Age As Integer, _
            ByVal Sexe As String, _
            ByVal Fumeur As String, _
            ByVal CdClasse As String, _
            ByVal CdCarence As String, _
            ByVal NbPeriode As Integer, _
                  ByRef Taux_trace As Decimal) As Decimal

        ASSDETTE_CALC_PRIME_GAR_VIH_Prof = 0

        Dim bTauxDejaLa As Boolean = True
        Dim bTarifTrouve As Boolean = False
        ' Static cache of the last row read, kept between calls.
        Static Dim VIH_TElmeliaPlan_Cd_Plan As String = ""
        Static Dim VIH_nbAge As Integer = 0
        Static Dim VIH_TElmeliaPlan_Cd_Sexe As String = ""
        Static Dim VIH_TElmeliaPlan_Cd_Fumeur As String = ""
        Static Dim VIH_TElmeliaPlan_Classe As String = ""
        Static Dim VIH_TElmeliaPlan_Carence As String = ""
        Static Dim VIH_TElmeliaPlan_Periode As Integer = 0

        Static Dim VIH_dbl_Taux_Recup As Decimal = New Decimal()
        Dim VIH_nbTauxTrouve As Integer = 0

        Dim VIH_Cd_Plan_Taux As String = ""
        Dim VIH_Fumeur_Taux As String = ""
        Dim VIH_Sexe_Taux As String = ""

        Dim VIH_Tx As Decimal
        Dim VIH_strSQL As String = Nothing
        Dim VIH_TauxDejaLa As String = Nothing
        Dim VIH_fixDuree As String = Nothing
        Dim VIH_s_SQL As String = ""

        VIH_Cd_Plan_Taux = ""
        VIH_Fumeur_Taux = ""
        VIH_Sexe_Taux = ""

        VIH_Fumeur_Taux = GET_CAPS_CdFumeurd(Fumeur)
        VIH_Sexe_Taux = GET_CAPS_CdSexed(Sexe)

        ' A65 gives DVH65; any other structure gives DVH10.
        If CdStructPrim.ToUpper = g_c_StructPrime_A65d Then
            VIH_Cd_Plan_Taux = "DVH65"
        Else
            VIH_Cd_Plan_Taux = "DVH10"
        End If

        bTauxDejaLa = True

        ' All seven key fields must match the cached row for the query to be skipped.
        If VIH_TElmeliaPlan_Cd_Plan <> VIH_Cd_Plan_Taux Then
            bTauxDejaLa = False
        End If
        If VIH_nbAge <> Age Then
            bTauxDejaLa = False
        End If
        If VIH_TElmeliaPlan_Cd_Sexe <> VIH_Sexe_Taux Then
            bTauxDejaLa = False
        End If
        If VIH_TElmeliaPlan_Cd_Fumeur <> VIH_Fumeur_Taux Then
            bTauxDejaLa = False
        End If
        If VIH_TElmeliaPlan_Classe <> CdClasse Then
            bTauxDejaLa = False
        End If
        If VIH_TElmeliaPlan_Carence <> CdCarence Then
            bTauxDejaLa = False
        End If
        If VIH_TElmeliaPlan_Periode <> NbPeriode Then
            bTauxDejaLa = False
        End If

        Select Case bTauxDejaLa
            Case True
                VIH_Tx = VIH_dbl_Taux_Recup
            Case False

                Dim cmdDBx As OleDbCommand = cnn_AD.CreateCommand()
                Dim reader As OleDbDataReader = Nothing

                Try
                    If cnn_AD.State <> ConnectionState.Open Then
                        cnn_AD.Open()
                    End If

                    With cmdDBx

                        .CommandType = CommandType.Text
                        VIH_TauxDejaLa = " ASSUR-DETTE - Lire TAUX - A  Gar VIH Prof. "

                        ' Placeholders in the order plan, age, sex, smoker, classe, carence,
                        ' period.
                        VIH_strSQL = " SELECT VIH_CdPlan, VIH_Age, VIH_CdSexe, VIH_CdFumeur, VIH_Classe_stb3, " & _
                        "VIH_Carence_stb2, VIH_Periode_stb1, VIH_PrimeBase " & _
                        " FROM t_AssDet_VIH_Prof WHERE (((VIH_CdPlan)" & VB.ChrW(61) & "?) AND ((VIH_Age)" & _
                        VB.ChrW(61) & "?) AND ((VIH_CdSexe)" & VB.ChrW(61) & "?) " & _
                        "  AND ((VIH_CdFumeur)" & VB.ChrW(61) & "?) AND ((VIH_Classe_stb3)" & VB.ChrW(61) & "?) AND ((VIH_Carence_stb2)" & _
                        VB.ChrW(61) & "?) AND ((VIH_Periode_stb1)" & VB.ChrW(61) & "?));  "

                        .CommandText = VIH_strSQL
                        With .Parameters
                            ' Added in placeholder order; the names matter only for the .Item
                            ' assignments below.
                            .Add("parm_CdPlan", OleDbType.Char, 5, "VIH_CdPlan")
                            .Add("parm_NbAge", OleDbType.Integer, 4, "VIH_Age")
                            .Add("parm_CdSexe", OleDbType.Char, 1, "VIH_CdSexe")
                            .Add("parm_CdFumeur", OleDbType.Char, 1, "VIH_CdFumeur")
                            .Add("parm_CdClasse", OleDbType.Char, 2, "VIH_Classe_stb3")
                            .Add("parm_CdCarence", OleDbType.Char, 3, "VIH_Carence_stb2")
                            .Add("parm_NbPeriode", OleDbType.Integer, 4, "VIH_Periode_stb1")

                            .Item("parm_CdPlan").Value = VIH_Cd_Plan_Taux
                            .Item("parm_NbAge").Value = Age
                            .Item("parm_CdSexe").Value = VIH_Sexe_Taux
                            .Item("parm_CdFumeur").Value = VIH_Fumeur_Taux
                            .Item("parm_CdClasse").Value = CdClasse
                            .Item("parm_CdCarence").Value = CdCarence
                            .Item("parm_NbPeriode").Value = NbPeriode

                        End With

                        reader = .ExecuteReader()
                        VIH_nbTauxTrouve = 0 'Default
                        If reader.HasRows Then
                            ' Up to three rows are read, each overwriting the rate and the cached
                            ' key.
                            While (reader.Read) And (VIH_nbTauxTrouve < 3)
                                VIH_nbTauxTrouve += 1
                                VIH_Tx = reader.Item("VIH_PrimeBase")
                                VIH_TElmeliaPlan_Cd_Plan = Trim(reader.Item("VIH_CdPlan").ToString)
                                VIH_nbAge = reader.Item("VIH_Age")
                                VIH_TElmeliaPlan_Cd_Sexe = reader.Item("VIH_CdSexe").ToString
                                VIH_TElmeliaPlan_Cd_Fumeur = reader.Item("VIH_CdFumeur").ToString
                                VIH_TElmeliaPlan_Classe = Trim(reader.Item("VIH_Classe_stb3").ToString)
                                VIH_TElmeliaPlan_Carence = reader.Item("VIH_Carence_stb2").ToString
                                VIH_TElmeliaPlan_Periode = reader.Item("VIH_Periode_stb1")

                                VIH_dbl_Taux_Recup = VIH_Tx
                            End While

                            ' A single row gives the rate. Two or three give 0 now and, through
                            ' the zeroed cache, on every repeat of that key.
                            If VIH_nbTauxTrouve = 1 Then
                                bTarifTrouve = True
                            Else
                                bTarifTrouve = False
                                VIH_Tx = 0
                                VIH_dbl_Taux_Recup = 0
                            End If
                        Else
                            bTarifTrouve = False
                            VIH_Tx = 0
                        End If
                    End With
                Catch ex As Exception
                    F_AssDette.WriteErrLog(" Function   ASSDETTE_CALC_PRIME_GAR_VIH_Prof()", ex.Message)
                    MsgBox(cMOD_NAME & VB.vbNewLine & " Function   ASSDETTE_CALC_PRIME_GAR_VIH_Prof()" & VB.vbNewLine & " Etape =  sEtape " & VB.vbNewLine & ex.Message, MsgBoxStyle.Exclamation)
                Finally
                    If reader IsNot Nothing Then reader.Close()
                    cmdDBx.Dispose()

        End Try
        End Select

        VIH_s_SQL = "TEST CALC / PRIME_GAR_VIH Prof.   Cd_Plan= " & VIH_TElmeliaPlan_Cd_Plan.ToString & _
        " / Age  " & VIH_nbAge.ToString & _
        " / Sexe " & VIH_TElmeliaPlan_Cd_Sexe.ToString & _
        " / Fum " & VIH_TElmeliaPlan_Cd_Fumeur.ToString & _
        " / Clas " & VIH_TElmeliaPlan_Classe.ToString & VB.vbNewLine & _
        " / Car  " & VIH_TElmeliaPlan_Carence.ToString & _
        " / Per  " & VIH_TElmeliaPlan_Periode.ToString & _
        " / Taux = " & VIH_Tx.ToString & _
        " / bTauxDejaLa = " & bTauxDejaLa.ToString

        If bTauxDejaLa = False Then
            VIH_s_SQL = VIH_s_SQL & " /PrimeTrouvé = " & bTarifTrouve.ToString
        End If

        ' Rate per 100: 0.05 on MtCouv 300000 gives Taux_trace 0.0005 and x = 150.
        Taux_trace = (VIH_Tx / 100)

        Dim x As Decimal = MtCouv * (VIH_Tx / 100)

        ASSDETTE_CALC_PRIME_GAR_VIH_Prof = ArondirMtDecimal_2decimales(x)

    End Function

    ''' <summary>
    ''' Premium for the ProlongInv coverage, read from t_AssDet_ProlongInv. Here the query and its
    ''' parameters start with age, not plan. The caching and single-row rules are the same as in the
    ''' other functions.
    ''' </summary>
    Friend Function ASSDETTE_CALC_PRIME_GAR_ProlongInv(ByVal MtCouv As Decimal, _
        ByVal CdStructPrim As String, _
        ByVal Age As Integer, _
        ByVal Sexe As String, _
        ByVal Fumeur As String, _
        ByVal CdClasse As String, _
        ByVal CdCarence As String, _
        ByVal NbPeriode As Integer, _
                  ByRef Taux_trace As Decimal) As Decimal

        ASSDETTE_CALC_PRIME_GAR_ProlongInv = 0
        Dim bTauxDejaLa As Boolean = True
        Dim bTarifTrouve As Boolean = False
        ' These Static locals share their names with those in ASSDETTE_CALC_PRIME_Base, but each
        ' procedure has its own copies, so the two caches never interfere.
        Static Dim TElmeliaPlan_Cd_Plan As String = ""
        Static Dim TElmeliaPlan_Cd_Fumeur As String = ""
        Static Dim TElmeliaPlan_cd_sexe As String = ""
        Static Dim TElmeliaPlan_age As Integer = 0
        Static Dim TElmeliaPlan_Carence As String = ""
        Static Dim TElmeliaPlan_Periode As Integer = 0
        Static Dim TElmeliaPlan_Classe As String = ""
        Static Dim dbl_Taux_Recup As Decimal = New Decimal()
        Dim nbTauxTrouve As Integer = 0

        Dim Cd_Plan_Taux As String = ""
        Dim Fumeur_Taux As String = ""
        Dim Sexe_Taux As String = ""
        Dim Tx As Decimal
        Dim strSQL As String = Nothing
        Dim TauxDejaLa As String = Nothing
        Dim fixDuree As String = Nothing

        Dim s_SQL As String = ""

        Cd_Plan_Taux = ""
        Fumeur_Taux = ""
        Sexe_Taux = ""

        Fumeur_Taux = GET_CAPS_CdFumeurd(Fumeur)
        Sexe_Taux = GET_CAPS_CdSexed(Sexe)

        ' A65 gives DDT65; any other structure gives DDT10.
        If CdStructPrim.ToUpper = g_c_StructPrime_A65d Then
            Cd_Plan_Taux = "DDT65"
        Else
            Cd_Plan_Taux = "DDT10"
        End If

        ' The fields are compared in a different order than the SQL, which does not matter: any
        ' single mismatch forces the query.
        If TElmeliaPlan_Cd_Fumeur <> Fumeur_Taux Then
            bTauxDejaLa = False
        End If
        If TElmeliaPlan_cd_sexe <> Sexe_Taux Then
            bTauxDejaLa = False
        End If
        If TElmeliaPlan_Cd_Plan <> Cd_Plan_Taux Then
            bTauxDejaLa = False
        End If
        If TElmeliaPlan_Carence <> CdCarence Then
            bTauxDejaLa = False
        End If
        If TElmeliaPlan_Periode <> NbPeriode Then
            bTauxDejaLa = False
        End If
        If TElmeliaPlan_Classe <> CdClasse Then
            bTauxDejaLa = False
        End If
        If TElmeliaPlan_age <> Age Then
            bTauxDejaLa = False
        End If

        Select Case bTauxDejaLa
            Case True
                Tx = dbl_Taux_Recup
            Case False

                Dim cmdDBx As OleDbCommand = cnn_AD.CreateCommand()
                Dim reader As OleDbDataReader = Nothing

                Try
                    If cnn_AD.State <> ConnectionState.Open Then
                        cnn_AD.Open()
                    End If

                    With cmdDBx

                        .CommandType = CommandType.Text
                        TauxDejaLa = " ASSUR-DETTE - Lire TAUX - GAR  PROLONG - INV"

                        ' Placeholders in the order age, sex, smoker, plan, classe, carence,
                        ' period.
                        strSQL = " SELECT PIN_Age, PIN_CdSexe, PIN_CdFumeur, PIN_PrimeBase, " & _
                        "PIN_CdPlan, PIN_Classe_stb3, PIN_Carence_stb2, PIN_Periode_stb1 " & _
                        "FROM t_AssDet_ProlongInv " & _
                        "WHERE (((PIN_Age)" & VB.ChrW(61) & "?) AND ((PIN_CdSexe)" & VB.ChrW(61) & _
                        "?) AND ((PIN_CdFumeur)" & VB.ChrW(61) & "?) AND ((PIN_CdPlan)" & VB.ChrW(61) & _
                        "?) AND ((PIN_Classe_stb3)" & VB.ChrW(61) & "?) AND ((PIN_Carence_stb2)" & _
                        VB.ChrW(61) & "?) AND ((PIN_Periode_stb1)" & VB.ChrW(61) & "?)); "
                        .CommandText = strSQL
                        With .Parameters
                            ' Age comes first here to match the SQL. Putting plan first, as in the
                            ' other functions, would bind the values to the wrong columns.
                            .Add("parm_NbAge", OleDbType.Integer, 4, "PIN_Age")
                            .Add("parm_CdSexe", OleDbType.Char, 1, "PIN_CdSexe")
                            .Add("parm_CdFumeur", OleDbType.Char, 1, "PIN_CdFumeur")
                            .Add("parm_CdPlan", OleDbType.Char, 5, "PIN_CdPlan")
                            .Add("parm_Classe", OleDbType.Char, 2, "PIN_Classe_stb3")
                            .Add("parm_Carence", OleDbType.Char, 3, "PIN_Carence_stb2")
                            .Add("parm_Periode", OleDbType.Integer, 4, "PIN_Periode_stb1")

                            .Item("parm_NbAge").Value = Age
                            .Item("parm_CdSexe").Value = Sexe_Taux
                            .Item("parm_CdFumeur").Value = Fumeur_Taux
                            .Item("parm_CdPlan").Value = Cd_Plan_Taux
                            .Item("parm_Classe").Value = CdClasse
                            .Item("parm_Carence").Value = CdCarence
                            .Item("parm_Periode").Value = NbPeriode

                        End With

                        reader = .ExecuteReader()
                        nbTauxTrouve = 0 'Default
                        If reader.HasRows Then
                            ' At most three rows are read; the last one read fills the cache.
                            While (reader.Read) And (nbTauxTrouve < 3)
                                nbTauxTrouve += 1
                                Tx = reader.Item("PIN_PrimeBase")

                                TElmeliaPlan_age = reader.Item("PIN_Age")
                                TElmeliaPlan_cd_sexe = reader.Item("PIN_CdSexe").ToString
                                TElmeliaPlan_Cd_Fumeur = reader.Item("PIN_CdFumeur").ToString
                                TElmeliaPlan_Cd_Plan = Trim(reader.Item("PIN_CdPlan").ToString)
                                ' Carence is trimmed here as well as plan and classe, so padded
                                ' carence values in this table still match on later calls.
                                TElmeliaPlan_Carence = Trim(reader.Item("PIN_Carence_stb2").ToString)
                                TElmeliaPlan_Periode = reader.Item("PIN_Periode_stb1")
                                TElmeliaPlan_Classe = Trim(reader.Item("PIN_Classe_stb3").ToString)
                                dbl_Taux_Recup = Tx
                            End While

                            ' Only a unique row gives the rate. Duplicates zero the rate and the
                            ' cached rate.
                            If nbTauxTrouve = 1 Then
                                bTarifTrouve = True
                            Else
                                bTarifTrouve = False
                                Tx = 0
                                dbl_Taux_Recup = 0
                            End If
                        Else
                            bTarifTrouve = False
                            Tx = 0
                        End If
                    End With
                Catch ex As Exception
                    F_AssDette.WriteErrLog(" Function   ASSDETTE_CALC_PRIME_GAR_ProlongInv()", ex.Message)
                    MsgBox(cMOD_NAME & VB.vbNewLine & " Function   ASSDETTE_CALC_PRIME_GAR_ProlongInv()" & VB.vbNewLine & " Etape =  sEtape " & VB.vbNewLine & ex.Message, MsgBoxStyle.Exclamation)
                Finally
                    If reader IsNot Nothing Then reader.Close()
                    cmdDBx.Dispose()

        End Try
        End Select

        s_SQL = " TEST CALC / Prime_GAR ProlongInv    TAUX   Cd_Plan= " & TElmeliaPlan_Cd_Plan.ToString & _
        " / Fum " & TElmeliaPlan_Cd_Fumeur.ToString & _
        " / Sexe " & TElmeliaPlan_cd_sexe.ToString & _
        " / Age  " & TElmeliaPlan_age.ToString & VB.vbNewLine & _
        " / Car  " & TElmeliaPlan_Carence.ToString & _
        " / bTauxDejaLa = " & bTauxDejaLa.ToString & _
        " /Taux du 100 = " & Tx.ToString & _
        " /Duree = " & CStr(TElmeliaPlan_Periode)


        If bTauxDejaLa = False Then
            s_SQL = s_SQL & " /PrimeTrouvé = " & bTarifTrouve.ToString
        End If

        ' Rate per 100: 0.3 on MtCouv 120000 gives Taux_trace 0.003 and y = 360.
        Taux_trace = (Tx / 100)

        Dim y As Decimal = MtCouv * (Tx / 100)

        ASSDETTE_CALC_PRIME_GAR_ProlongInv = ArondirMtDecimal_2decimales(y)

    End Function

    ''' <summary>
    ''' Opens cnn_AD if it is not already open. A failure is only logged: no message box and no
    ''' rethrow. Each lookup also opens the connection itself when needed, so calling this first is
    ''' optional.
    ''' </summary>
    Friend Sub OpenCnn_AD()
        Try
            If cnn_AD.State <> ConnectionState.Open Then
                cnn_AD.Open()
            End If
        Catch ex As Exception
            F_AssDette.WriteErrLog("OpenCnn_AD", ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Closes the shared connection; any error is only logged. The next lookup that misses its
    ''' cache reopens it. The cached rates in the Static locals are not cleared, so cache hits still
    ''' work while the connection is closed.
    ''' </summary>
    Friend Sub CloseCnn_AD()
        Try
            cnn_AD.Close()
        Catch ex As Exception
            F_AssDette.WriteErrLog("CloseCnn_AD", ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Premium for the CreanceConjointe coverage, read from t_AssDet_CreanceConj. Like
    ''' ASSDETTE_CALC_PRIME_GAR_ProlongInv, its query and parameters start with age. It has its own
    ''' Static cache of the last row read.
    ''' </summary>
    Friend Function ASSDETTE_CALC_PRIME_GAR_CreanceConjointe(ByVal MtCouv As Decimal, _
    ByVal CdStructPrim As String, _
    ByVal Age As Integer, _
    ByVal Sexe As String, _
    ByVal Fumeur As String, _
    ByVal CdClasse As String, _
    ByVal CdCarence As String, _
    ByVal NbPeriode As Integer, _
            ByRef Taux_trace As Decimal) As Decimal

        ASSDETTE_CALC_PRIME_GAR_CreanceConjointe = 0
        Dim bTauxDejaLa As Boolean = True
        Dim bTarifTrouve As Boolean = False
        ' Separate Static copies owned by this function, even though the names match those in
        ' other procedures.
        Static Dim TElmeliaPlan_Cd_Plan As String = ""
        Static Dim TElmeliaPlan_Cd_Fumeur As String = ""
        Static Dim TElmeliaPlan_cd_sexe As String = ""
        Static Dim TElmeliaPlan_age As Integer = 0
        Static Dim TElmeliaPlan_Carence As String = ""
        Static Dim TElmeliaPlan_Periode As Integer = 0
        Static Dim TElmeliaPlan_Classe As String = ""
        Static Dim dbl_Taux_Recup As Decimal = New Decimal()
        Dim nbTauxTrouve As Integer = 0

        Dim Cd_Plan_Taux As String = ""
        Dim Fumeur_Taux As String = ""
        Dim Sexe_Taux As String = ""
        Dim Tx As Decimal
        Dim strSQL As String = Nothing
        Dim TauxDejaLa As String = Nothing
        Dim fixDuree As String = Nothing

        Dim s_SQL As String = ""

        Fumeur_Taux = GET_CAPS_CdFumeurd(Fumeur)
        Sexe_Taux = GET_CAPS_CdSexed(Sexe)

        ' A65 gives DIE65; any other structure gives DIE10.
        If CdStructPrim.ToUpper = g_c_StructPrime_A65d Then
            Cd_Plan_Taux = "DIE65"
        Else
            Cd_Plan_Taux = "DIE10"
        End If

        ' Any of the seven fields differing from the cached row sends the call to the database.
        If TElmeliaPlan_Cd_Fumeur <> Fumeur_Taux Then
            bTauxDejaLa = False
        End If
        If TElmeliaPlan_cd_sexe <> Sexe_Taux Then
            bTauxDejaLa = False
        End If
        If TElmeliaPlan_Cd_Plan <> Cd_Plan_Taux Then
            bTauxDejaLa = False
        End If
        If TElmeliaPlan_Carence <> CdCarence Then
            bTauxDejaLa = False
        End If
        If TElmeliaPlan_Periode <> NbPeriode Then
            bTauxDejaLa = False
        End If
        If TElmeliaPlan_Classe <> CdClasse Then
            bTauxDejaLa = False
        End If
        If TElmeliaPlan_age <> Age Then
            bTauxDejaLa = False
        End If

        Select Case bTauxDejaLa
            Case True
                Tx = dbl_Taux_Recup
            Case False

                Dim cmdDBx As OleDbCommand = cnn_AD.CreateCommand()
                Dim reader As OleDbDataReader = Nothing

                Try
                    If cnn_AD.State <> ConnectionState.Open Then
                        cnn_AD.Open()
                    End If

                    With cmdDBx

                        .CommandType = CommandType.Text
                        TauxDejaLa = " ASSUR-DETTE - Lire TAUX - GAR  CREANCE CONJOINTE"

                        ' Placeholders in the order age, sex, smoker, plan, classe, carence,
                        ' period.
                        strSQL = " SELECT CRC_Age, CRC_CdSexe, CRC_CdFumeur, CRC_PrimeBase, " & _
                        "CRC_CdPlan, CRC_Classe_stb3, CRC_Carence_stb2, CRC_Periode_stb1 " & _
                        "FROM t_AssDet_CreanceConj " & _
                        "WHERE (((CRC_Age)" & VB.ChrW(61) & "?) AND ((CRC_CdSexe)" & VB.ChrW(61) & _
                        "?) AND ((CRC_CdFumeur)" & VB.ChrW(61) & "?) AND ((CRC_CdPlan)" & VB.ChrW(61) & _
                        "?) AND ((CRC_Classe_stb3)" & VB.ChrW(61) & "?) AND ((CRC_Carence_stb2)" & _
                        VB.ChrW(61) & "?) AND ((CRC_Periode_stb1)" & VB.ChrW(61) & "?)); "
                        .CommandText = strSQL
                        With .Parameters
                            ' Age is added first to match the first placeholder; the rest follow
                            ' the SQL order exactly.
                            .Add("parm_NbAge", OleDbType.Integer, 4, "CRC_Age")
                            .Add("parm_CdSexe", OleDbType.Char, 1, "CRC_CdSexe")
                            .Add("parm_CdFumeur", OleDbType.Char, 1, "CRC_CdFumeur")
                            .Add("parm_CdPlan", OleDbType.Char, 5, "CRC_CdPlan")
                            .Add("parm_Classe", OleDbType.Char, 2, "CRC_Classe_stb3")
                            .Add("parm_Carence", OleDbType.Char, 3, "CRC_Carence_stb2")
                            .Add("parm_Periode", OleDbType.Integer, 4, "CRC_Periode_stb1")

                            .Item("parm_NbAge").Value = Age
                            .Item("parm_CdSexe").Value = Sexe_Taux
                            .Item("parm_CdFumeur").Value = Fumeur_Taux
                            .Item("parm_CdPlan").Value = Cd_Plan_Taux
                            .Item("parm_Classe").Value = CdClasse
                            .Item("parm_Carence").Value = CdCarence
                            .Item("parm_Periode").Value = NbPeriode

                        End With

                        reader = .ExecuteReader()
                        nbTauxTrouve = 0 'Default
                        If reader.HasRows Then
                            ' Reads up to three rows. Plan, carence and classe are trimmed before
                            ' caching.
                            While (reader.Read) And (nbTauxTrouve < 3)
                                nbTauxTrouve += 1
                                Tx = reader.Item("CRC_PrimeBase")

                                TElmeliaPlan_age = reader.Item("CRC_Age")
                                TElmeliaPlan_cd_sexe = reader.Item("CRC_CdSexe").ToString
                                TElmeliaPlan_Cd_Fumeur = reader.Item("CRC_CdFumeur").ToString
                                TElmeliaPlan_Cd_Plan = Trim(reader.Item("CRC_CdPlan").ToString)
                                TElmeliaPlan_Carence = Trim(reader.Item("CRC_Carence_stb2").ToString)
                                TElmeliaPlan_Periode = reader.Item("CRC_Periode_stb1")
                                TElmeliaPlan_Classe = Trim(reader.Item("CRC_Classe_stb3").ToString)
                                dbl_Taux_Recup = Tx
                            End While

                            ' A single row confirms the rate. Two or three rows zero it, and the
                            ' zeroed cache rate is reused on identical calls.
                            If nbTauxTrouve = 1 Then
                                bTarifTrouve = True
                            Else
                                bTarifTrouve = False
                                Tx = 0
                                dbl_Taux_Recup = 0
                            End If
                        Else
                            bTarifTrouve = False
                            Tx = 0
                        End If
                    End With
                Catch ex As Exception
                    F_AssDette.WriteErrLog(" Function   ASSDETTE_CALC_PRIME_GAR_CreanceConjointe()", ex.Message)
                    MsgBox(cMOD_NAME & VB.vbNewLine & " Function   ASSDETTE_CALC_PRIME_GAR_CreanceConjointe()" & VB.vbNewLine & " Etape =  sEtape " & VB.vbNewLine & ex.Message, MsgBoxStyle.Exclamation)
                Finally
                    If reader IsNot Nothing Then reader.Close()
                    cmdDBx.Dispose()

        End Try
        End Select

        s_SQL = " TEST CALC / Prime_GAR CreanceCoinj    TAUX   Cd_Plan= " & TElmeliaPlan_Cd_Plan.ToString & _
        " / Fum " & TElmeliaPlan_Cd_Fumeur.ToString & _
        " / Sexe " & TElmeliaPlan_cd_sexe.ToString & _
        " / Age  " & TElmeliaPlan_age.ToString & VB.vbNewLine & _
        " / Car  " & TElmeliaPlan_Carence.ToString & _
        " / bTauxDejaLa = " & bTauxDejaLa.ToString & _
        " /Taux du 100 = " & Tx.ToString & _
        " /Duree = " & CStr(TElmeliaPlan_Periode)


        If bTauxDejaLa = False Then
            s_SQL = s_SQL & " /PrimeTrouvé = " & bTarifTrouve.ToString
        End If

        ' Rate per 100: 0.15 on MtCouv 80000 gives Taux_trace 0.0015 and y = 120, which passes
        ' through ArondirMtDecimal_2decimales.
        Taux_trace = (Tx / 100)

        Dim y As Decimal = MtCouv * (Tx / 100)
        ASSDETTE_CALC_PRIME_GAR_CreanceConjointe = ArondirMtDecimal_2decimales(y)

    End Function


End Module
