Option Compare Text
Option Explicit On
Option Strict On

Imports System.Data.OleDb
Partial Module M_Paire


#Region "PAIRE Invalidité - GAR - Prime A  et Commission"


#Region "PAIRE Invalidité - GAR - Prime A  et Commission - Calcul de la Prime A pour INVAL Partielle"

    '===================================================================
    ' Routine    :  PAIRE_CALC_A_Prime_GAR_Inval_Partiel
    ' Date       :  19 décembre 2005
    ' Description:  Permet de calculer la Prime_A pour la Garantie Invalidité Partielle
    '               
    '               
    ' Entrées    :  - MtCouv  : Montant de Couverture         
    '               - cdDuree : Code de durée (06M, 02A)
    '               - CdStructPrim : Code de la Structure de primes (16-65,  16-10, etc)
    '               - bIntegre : True si Prime intégrée 
    '               - Age 
    '               - Sexe 
    '               - Fumeur
    '               - Classe
    '               - Carence
    '               - NbPeriode
    '
    ' Sortie     : MtPrimeA: Montant de la Prime de la Garantie (ex:  4e prime)
    '===================================================================

    ''' <summary>
    ''' Returns the partial disability premium rounded to cents. Taux_trace always receives the base
    ''' rate divided by 200, and both are 0 when no single rate row matches.
    ''' </summary>
    Friend Function PAIRE_CALC_A_Prime_GAR_Inval_Partiel(ByVal MtCouv As Decimal, _
                                                          ByVal cdDuree As String, _
                                                          ByVal CdStructPrim As String, _
                                                          ByVal bIntegre As Boolean, _
                                                          ByVal Age As Integer, _
                                                          ByVal Sexe As String, _
                                                          ByVal Fumeur As String, _
                                                          ByVal CdClasse As String, _
                                                          ByVal CdCarence As String, _
                                                          ByVal NbPeriode As Integer, _
                                                          ByRef Taux_trace As Decimal) As Decimal


        '--- Variables spécifiques à l'opération
        ' Variables pour garder les valeurs de la dernière condition rencontrées (utiliser ces valeurs ainsi que le dernier Taux trouvé  pour ne pas charger la base à chaque appel de cette routine. 
        '    Opération  DAILY   (Valeurs & Taux pour 1 seule personne (TT1)

        Static sSav_CdPlan06M As String = ""      ' Routine PAIRE_CALC_A_Prime_GAR_Inval_Partiel()
        ' Static values live for the whole process, so only the last key and its rate are kept.
        ' Alternating between two different sets of inputs rereads the table on every call.
        Static nSav_Age06M As Integer = 0          ' Routine PAIRE_CALC_A_Prime_GAR_Inval_Partiel()
        Static sSav_CdSexe06M As String = ""      ' Routine PAIRE_CALC_A_Prime_GAR_Inval_Partiel()
        Static sSav_CdFumeur06M As String = ""      ' Routine PAIRE_CALC_A_Prime_GAR_Inval_Partiel()
        Static sSav_CdClasse06M As String = ""      ' Routine PAIRE_CALC_A_Prime_GAR_Inval_Partiel()
        Static sSav_CdCarence06M As String = ""      ' Routine PAIRE_CALC_A_Prime_GAR_Inval_Partiel()
        Static nSav_NbPeriode06M As Integer = 0      ' Routine PAIRE_CALC_A_Prime_GAR_Inval_Partiel()
        Static dSav_TauxBase06M As Decimal = 0      ' Taux de la prime trouvé 
  
        Dim bTrouve As Boolean
        Dim i As Integer = 0

        Dim nPrimeBase As Decimal

        Dim sEtape As String
        Dim Msg As String = Nothing
        sEtape = ""

        Dim sErrPrompt As String = Nothing
        Dim bTauxDejaLa As Boolean     ' Permet de dire si on a déjà le bon  taux dans les variables statiques

        Dim sCdPlan As String = ""

        Dim sCdFumeur As String = ""
        Dim sCdSexe As String = ""

        '--- Conversion des Datas pour rechercher Taux
        sCdFumeur = GET_CAPS_CdFumeur(Fumeur)
        ' Sex and smoker are converted once, so the cache comparison and the query both use the
        ' same form of the codes.
        sCdSexe = GET_CAPS_CdSexe(Sexe)

        If bIntegre = False Then
            ' Sélection de la structure des prix pour 16-65
            If CdStructPrim.ToUpper = g_c_StructPrime_A65 And cdDuree = g_c_A_InvalPartiel_6m Then sCdPlan = "I665N"
            ' Under Option Compare Text these comparisons ignore case, so "06m" also matches the
            ' 06M constant.
            If CdStructPrim.ToUpper = g_c_StructPrime_A65 And cdDuree = g_c_A_InvalPartiel_2an Then sCdPlan = "I265N"
            If CdStructPrim.ToUpper = g_c_StructPrime_C10 And cdDuree = g_c_A_InvalPartiel_6m Then sCdPlan = "I610N" 'Sélection de la structure des prix pour 16-10
            If CdStructPrim.ToUpper = g_c_StructPrime_C10 And cdDuree = g_c_A_InvalPartiel_2an Then sCdPlan = "I210N" 'Sélection de la structure des prix pour 16-10
        ElseIf bIntegre = True Then
            If CdStructPrim.ToUpper = g_c_StructPrime_A65 And cdDuree = g_c_A_InvalPartiel_6m Then sCdPlan = "I665I"
            If CdStructPrim.ToUpper = g_c_StructPrime_A65 And cdDuree = g_c_A_InvalPartiel_2an Then sCdPlan = "I265I"
            If CdStructPrim.ToUpper = g_c_StructPrime_C10 And cdDuree = g_c_A_InvalPartiel_6m Then sCdPlan = "I610I" 'Sélection de la structure des prix pour 16-10
            If CdStructPrim.ToUpper = g_c_StructPrime_C10 And cdDuree = g_c_A_InvalPartiel_2an Then sCdPlan = "I210I" 'Sélection de la structure des prix pour 16-10
        End If

        '--- Vérfication si le taux des paramètres est le même que déjà sauvegardé
        bTauxDejaLa = True

        ' Any one difference forces a reread of the table. The stored key comes from the row
        ' returned, not from the inputs, so a later call reuses the rate only when its inputs
        ' equal the stored row values; with Option Compare Text, string keys compare without
        ' regard to case.
        If sSav_CdPlan06M <> sCdPlan Then bTauxDejaLa = False
        If nSav_Age06M <> Age Then bTauxDejaLa = False
        If sSav_CdSexe06M <> sCdSexe Then bTauxDejaLa = False

        If sSav_CdFumeur06M <> sCdFumeur Then bTauxDejaLa = False
        If sSav_CdClasse06M <> CdClasse Then bTauxDejaLa = False
        If sSav_CdCarence06M <> CdCarence Then bTauxDejaLa = False

        If nSav_NbPeriode06M <> NbPeriode Then bTauxDejaLa = False


        Select Case bTauxDejaLa
            Case True
                ' On a déjà en mémoire le bon taux
                nPrimeBase = dSav_TauxBase06M

            Case False
                ' On n`a pas le bon taux - Il faut aller le chercher
                ' Lire t_Pair_A_InvalPartiel
                Dim Cmd1 As OleDbCommand = cnn.CreateCommand
                Try
                    ' The database is reached only on a cache miss; a hit returns the stored rate
                    ' without touching the connection.
                    If cnn.State <> ConnectionState.Open Then cnn.Open()
                    Cmd1.CommandType = CommandType.Text

                    sEtape = " PAIRE - Lire TAUX - A Inval Partielle "
                    '-------------------------------------------------------------------
                    '--- Garantie 
                    Cmd1.CommandText = " SELECT INP_CdPlan, INP_Age, INP_CdSexe, INP_CdFumeur, INP_Classe_stb3, " & _
                                        "INP_Carence_stb2, INP_Periode_stb1, INP_PrimeBase  " & _
                                       "FROM t_Pair_A_InvalPartiel " & _
                                       "WHERE (((INP_CdPlan)=?) AND ((INP_Age)=?) AND ((INP_CdSexe)=?)  " & _
                                        "AND ((INP_CdFumeur)=?) AND ((INP_Classe_stb3)=?) " & _
                                        "AND ((INP_Carence_stb2)=?) AND ((INP_Periode_stb1)=?));"
                    ' OleDb binds ? placeholders by position, not by name, so these Add calls must
                    ' stay in the same order as the conditions in the WHERE clause.
                    With Cmd1
                        .Parameters.Add("parm_CdPlan", OleDbType.Char, 5, "INP_CdPlan")
                        .Parameters.Add("parm_NbAge", OleDbType.Integer, 4, "INP_Age")
                        .Parameters.Add("parm_CdSexe", OleDbType.Char, 1, "INP_CdSexe")

                        .Parameters.Add("parm_CdFumeur", OleDbType.Char, 1, "INP_CdFumeur")
                        .Parameters.Add("parm_CdClasse", OleDbType.Char, 2, "INP_Classe_stb3")
                        .Parameters.Add("parm_CdCarence", OleDbType.Char, 3, "INP_Carence_stb2")
                        .Parameters.Add("parm_NbPeriode", OleDbType.Integer, 4, "INP_Periode_stb1")

                        .Parameters("parm_CdPlan").Value = sCdPlan
                        .Parameters("parm_NbAge").Value = Age
                        .Parameters("parm_CdSexe").Value = sCdSexe

                        .Parameters("parm_CdFumeur").Value = sCdFumeur
                        .Parameters("parm_CdClasse").Value = CdClasse
                        .Parameters("parm_CdCarence").Value = CdCarence
                        .Parameters("parm_NbPeriode").Value = NbPeriode
                    End With

                    Dim Reader As OleDbDataReader = Cmd1.ExecuteReader
                    i = 0
                    If Reader.HasRows Then
                        ' On effectue la lecture des données - On vérifie s'il y en a plus d'une
                        Do While Reader.Read And i < 3
                            i = i + 1
                            nPrimeBase = CDec(Reader("INP_PrimeBase"))
                            '-------------------------------------------------------------------------
                            ' Sauvegarde des valeurs concernant la clé  (permet de ne pas trop se relire la DB)
                            sSav_CdPlan06M = Trim(Reader("INP_CdPlan").ToString)
                            nSav_Age06M = CInt(Reader("INP_Age"))
                            sSav_CdSexe06M = Reader("INP_CdSexe").ToString

                            sSav_CdFumeur06M = Reader("INP_CdFumeur").ToString
                            sSav_CdClasse06M = Trim(Reader("INP_Classe_stb3").ToString)
                            sSav_CdCarence06M = Reader("INP_Carence_stb2").ToString
                            nSav_NbPeriode06M = CInt(Reader("INP_Periode_stb1"))

                            '--- Sauvegarde du TAUX trouvé 
                            dSav_TauxBase06M = nPrimeBase
                        Loop

                        ' Exactly one matching row is required; zero or several rows give a rate
                        ' of 0 and therefore a premium of 0.
                        If i = 1 Then
                            '--- Tout est beau on a trouvé une occurence
                            bTrouve = True
                        Else
                            bTrouve = False
                            nPrimeBase = 0
                            dSav_TauxBase06M = 0
                        End If

                    Else
                        ' When no row is found the cached key is left unchanged, so the same
                        ' inputs query the table again on the next call.
                        bTrouve = False
                        nPrimeBase = 0 '  mettre à 0 si pas trouvé 
                    End If
                    Reader.Close()
                    Cmd1.Dispose()

                Catch ex As Exception
                    ' The error is shown to the user and not rethrown. The function then continues
                    ' with whatever rate was set, which is 0 if no row was read.
                    MsgBox("Module PAIRE" & vbCrLf & " Function   PAIRE_CALC_A_Prime_GAR_Inval_Partiel()" & vbCrLf & " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
                End Try

            Case Else
        End Select

        Msg = "CALC _A_Prime_GAR_Inval_Partiel   Cd_Plan= " & sSav_CdPlan06M.ToString & _
                        " / Age  " & nSav_Age06M.ToString & " / Sexe " & sSav_CdSexe06M.ToString & " / Fum " & sSav_CdFumeur06M.ToString & _
                        " / Clas " & sSav_CdClasse06M.ToString & vbCrLf & " / Car  " & sSav_CdCarence06M.ToString & " / Per  " & _
                        nSav_NbPeriode06M.ToString & " / Taux = " & nPrimeBase.ToString & " / bTauxDejaLa = " & bTauxDejaLa.ToString
        If bTauxDejaLa = False Then
            Msg = Msg & " /PrimeTrouvé = " & bTrouve.ToString
        End If

        '--- Sauvegarde taux trouvé pour Daily
        Taux_trace = nPrimeBase / 200

        Dim nTmp As Decimal
        Dim nMtAssIndicativeA As Decimal


        ' Multiplier le montant d'assurance par le taux 
        nTmp = (MtCouv * (nPrimeBase / 200))
        ' Only the final amount is rounded, not the rate. Example: MtCouv 50 000 and a base rate
        ' of 1.20 give 50 000 × 1.20 / 200 = 300.00, with Taux_trace 0.006.
        nMtAssIndicativeA = ArondirMtDecimal_2decimales(nTmp)

        Return (nMtAssIndicativeA)

    End Function

#End Region

#Region "PAIRE Invalidité - GAR - Prime A  et Commission - Calcul de la Prime A pour INVAL Résiduelle"

    '===================================================================
    ' Routine    :  PAIRE_CALC_A_Prime_GAR_Inval_Resid
    ' Date       :  21 décembre 2005
    ' Description:  Permet de calculer la Prime de la Garantie Résiduelle
    '               
    '               
    ' Entrées    :  - MtCouv  : Montant de Couverture         
    '               - CdStructPrim : Code de la Structure de primes (16-65,  16-10, etc)
    '               - bIntegre : True si Prime intégrée 
    '               - Age 
    '               - Sexe 
    '               - Fumeur
    '               - Classe
    '               - Carence
    '               - NbPeriode
    '
    ' Sortie     : MtPrimeA: Montant de la Prime de la Garantie (ex:  4e prime)
    '===================================================================
    Friend Function PAIRE_CALC_A_Prime_GAR_Inval_Resid(ByVal MtCouv As Decimal, _
                                                      ByVal CdStructPrim As String, _
                                                      ByVal bIntegre As Boolean, _
                                                      ByVal Age As Integer, _
                                                      ByVal Sexe As String, _
                                                      ByVal Fumeur As String, _
                                                      ByVal CdClasse As String, _
                                                      ByVal CdCarence As String, _
                                                      ByVal NbPeriode As Integer, _
                                                      ByRef Taux_trace As Decimal) As Decimal


        '--- Variables spécifiques à l'opération
        ' Variables pour garder les valeurs de la dernière condition rencontrées (utiliser ces valeurs ainsi que le dernier Taux trouvé  pour ne pas charger la base à chaque appel de cette routine. 
        '    Opération  DAILY   (Valeurs & Taux pour 1 seule personne (TT1)
        Static sSav_CdPlanR As String = ""      ' Routine PAIRE_CALC_A_Prime_GAR_Inval_Resid()
        ' This cache is separate from the partial function's cache but follows the same rules: one
        ' key and one rate per process, with the key taken from the row that was returned.
        Static nSav_AgeR As Integer = 0          ' Routine PAIRE_CALC_A_Prime_GAR_Inval_Resid()
        Static sSav_CdSexeR As String = ""      ' Routine PAIRE_CALC_A_Prime_GAR_Inval_Resid()
        Static sSav_CdFumeurR As String = ""      ' Routine PAIRE_CALC_A_Prime_GAR_Inval_Resid()
        Static sSav_CdClasseR As String = ""      ' Routine PAIRE_CALC_A_Prime_GAR_Inval_Resid()
        Static sSav_CdCarenceR As String = ""      ' Routine PAIRE_CALC_A_Prime_GAR_Inval_Resid()
        Static nSav_NbPeriodeR As Integer = 0      ' Routine PAIRE_CALC_A_Prime_GAR_Inval_Resid()
        Static dSav_TauxBaseR As Decimal = 0      ' Taux de la prime trouvé 


        Dim bTrouve As Boolean   ' True  = on a trouvé une occurence de la prime
        Dim i As Integer = 0

        Dim nPrimeBase As Decimal

        Dim sEtape As String
        Dim Msg As String = Nothing
        sEtape = ""

        Dim sErrPrompt As String = Nothing
        Dim bTauxDejaLa As Boolean     ' Permet de dire si on a déjà le bon  taux dans les variables statiques

        Dim sCdPlan As String = ""

        Dim sCdFumeur As String = ""
        Dim sCdSexe As String = ""

        '--- Conversion des Datas pour rechercher Taux
        sCdFumeur = GET_CAPS_CdFumeur(Fumeur)
        sCdSexe = GET_CAPS_CdSexe(Sexe)

        '   Structure de prime (C-10, A-65, etc
        If bIntegre = False Then
            ' Unlike the partial function, no duration is involved here, and any structure other
            ' than A65, including an unknown one, selects the 10 plan.
            If CdStructPrim.ToUpper = g_c_StructPrime_A65 Then
                sCdPlan = "IR65N"   'Sélection de la structure des prix pour 16-65
            Else
                sCdPlan = "IR10N"   'Sélection de la structure des prix pour 16-10
            End If
        ElseIf bIntegre = True Then
            If CdStructPrim.ToUpper = g_c_StructPrime_A65 Then
                sCdPlan = "IR65I"
            Else
                sCdPlan = "IR10I"
            End If
        End If

        '--- Vérfication si le taux des paramètres est le même que déjà sauvegardé
        bTauxDejaLa = True

        ' Any single difference forces a reread; a hit requires the inputs to equal the values
        ' stored from the last row read.
        If sSav_CdPlanR <> sCdPlan Then bTauxDejaLa = False
        If nSav_AgeR <> Age Then bTauxDejaLa = False
        If sSav_CdSexeR <> sCdSexe Then bTauxDejaLa = False

        If sSav_CdFumeurR <> sCdFumeur Then bTauxDejaLa = False
        If sSav_CdClasseR <> CdClasse Then bTauxDejaLa = False
        If sSav_CdCarenceR <> CdCarence Then bTauxDejaLa = False

        If nSav_NbPeriodeR <> NbPeriode Then bTauxDejaLa = False


        Select Case bTauxDejaLa
            Case True
                ' On a déjà en mémoire le bon taux
                nPrimeBase = dSav_TauxBaseR

            Case False
                ' On n`a pas le bon taux - Il faut aller le chercher
                ' Lire t_Pair_A_InvalResiduel
                Dim Cmd1 As OleDbCommand = cnn.CreateCommand
                Try
                    ' The database is reached only on a cache miss.
                    If cnn.State <> ConnectionState.Open Then cnn.Open()
                    Cmd1.CommandType = CommandType.Text

                    sEtape = " PAIRE - Lire TAUX - A  Inval Résid  "
                    '-------------------------------------------------------------------
                    '--- Garantie 
                    Cmd1.CommandText = " SELECT INR_CdPlan, INR_Age, INR_CdSexe, INR_CdFumeur, INR_Classe_stb3, " & _
                                        "INR_Carence_stb2, INR_Periode_stb1, INR_PrimeBase  " & _
                                       "FROM t_Pair_A_InvalResiduel " & _
                                       "WHERE (((INR_CdPlan)=?) AND ((INR_Age)=?) AND ((INR_CdSexe)=?)  " & _
                                        " AND ((INR_CdFumeur)=?) AND ((INR_Classe_stb3)=?) " & _
                                        "AND ((INR_Carence_stb2)=?) AND ((INR_Periode_stb1)=?)); "
                    ' Placeholders are bound by position, so the Add order must match the order of
                    ' the WHERE conditions.
                    With Cmd1
                        .Parameters.Add("parm_CdPlan", OleDbType.Char, 5, "INR_CdPlan")
                        .Parameters.Add("parm_NbAge", OleDbType.Integer, 4, "INR_Age")
                        .Parameters.Add("parm_CdSexe", OleDbType.Char, 1, "INR_CdSexe")

                        .Parameters.Add("parm_CdFumeur", OleDbType.Char, 1, "INR_CdFumeur")
                        .Parameters.Add("parm_CdClasse", OleDbType.Char, 2, "INR_Classe_stb3")
                        .Parameters.Add("parm_CdCarence", OleDbType.Char, 3, "INR_Carence_stb2")
                        .Parameters.Add("parm_NbPeriode", OleDbType.Integer, 4, "INR_Periode_stb1")

                        .Parameters("parm_CdPlan").Value = sCdPlan
                        .Parameters("parm_NbAge").Value = Age
                        .Parameters("parm_CdSexe").Value = sCdSexe

                        .Parameters("parm_CdFumeur").Value = sCdFumeur
                        .Parameters("parm_CdClasse").Value = CdClasse
                        .Parameters("parm_CdCarence").Value = CdCarence
                        .Parameters("parm_NbPeriode").Value = NbPeriode
                    End With


                    Dim Reader As OleDbDataReader = Cmd1.ExecuteReader
                    i = 0
                    If Reader.HasRows Then
                        ' Reading stops after three rows, enough to tell one match from several.
                        Do While Reader.Read And i < 3

                            i = i + 1
                            nPrimeBase = CDec(Reader("INR_PrimeBase"))
                            '-------------------------------------------------------------------------
                            ' Sauvegarde des valeurs concernant la clé  (permet de ne pas trop se relire la DB)
                            sSav_CdPlanR = Trim(Reader("INR_CdPlan").ToString)
                            nSav_AgeR = CInt(Reader("INR_Age"))
                            sSav_CdSexeR = Reader("INR_CdSexe").ToString

                            sSav_CdFumeurR = Reader("INR_CdFumeur").ToString
                            sSav_CdClasseR = Trim(Reader("INR_Classe_stb3").ToString)
                            sSav_CdCarenceR = Reader("INR_Carence_stb2").ToString
                            nSav_NbPeriodeR = CInt(Reader("INR_Periode_stb1"))

                            '--- Sauvegarde du TAUX trouvé pour Daily
                            dSav_TauxBaseR = nPrimeBase

                        Loop
                        ' Exactly one row is required; zero or several rows give a rate of 0 and a
                        ' premium of 0.
                        If i = 1 Then
                            '--- Tout est beau on a lu seulement une occurence
                            bTrouve = True
                        Else
                            bTrouve = False
                            nPrimeBase = 0
                            dSav_TauxBaseR = 0
                        End If

                    Else
                        ' The cached key stays unchanged, so the same inputs query the table again
                        ' on the next call.
                        bTrouve = False
                        nPrimeBase = 0 '  mettre à 0 si pas trouvé 
                    End If
                    Reader.Close()
                    Cmd1.Dispose()

                Catch ex As Exception
                    ' The error is shown but not rethrown, and the function returns the premium
                    ' computed from whatever rate was set.
                    MsgBox("Module PAIRE" & vbCrLf & " Function   PAIRE_CALC_A_Prime_GAR_Inval_Resid()" & vbCrLf & " Etape =  sEtape " & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
                End Try

            Case Else
        End Select

        Msg = "CALC _A_Prime_GAR_Inval_Resid   Cd_Plan= " & sSav_CdPlanR.ToString & _
                        " / Age  " & nSav_AgeR.ToString & " / Sexe " & sSav_CdSexeR.ToString & " / Fum " & sSav_CdFumeurR.ToString & _
                        " / Clas " & sSav_CdClasseR.ToString & vbCrLf & " / Car  " & sSav_CdCarenceR.ToString & " / Per  " & _
                        nSav_NbPeriodeR.ToString & " / Taux = " & nPrimeBase.ToString & " / bTauxDejaLa = " & bTauxDejaLa.ToString
        If bTauxDejaLa = False Then
            Msg = Msg & " /PrimeTrouvé = " & bTrouve.ToString
        End If

        '--- Sauvegarde taux trouvé Daily
        Taux_trace = nPrimeBase / 100

        Dim nTmp As Decimal
        Dim nMtAssIndicativeA As Decimal


        ' Multiplier le montant d'assurance par le taux
        nTmp = (MtCouv * (nPrimeBase / 100))
        ' This table's rate is divided by 100, not 200. Example: MtCouv 50 000 and a base rate of
        ' 1.20 give 50 000 × 1.20 / 100 = 600.00, with Taux_trace 0.012.
        nMtAssIndicativeA = ArondirMtDecimal_2decimales(nTmp)

        Return (nMtAssIndicativeA)

    End Function

#End Region

#End Region

End Module
