' Converts applicant answers into the single-letter codes the rate tables use, manages the shared
' OLE DB connection cnn, and reads three lookup tables: base premium rates, maximum benefit by
' class and age band, and maximum benefit by salary band. Each lookup function keeps its last key
' and result in Static locals, so a repeat call with the same key returns the remembered value
' without touching the database. The lookups open cnn on demand but never close it; closing is
' left to CloseCnn. Option Compare Text makes every string =, <> and Select Case in this file
' case-insensitive, which governs both the code mapping and the cache matching.
Option Compare Text

Imports System.Data.OleDb


Partial Module M_Paire

#Region "GET_CAPS"
    ''' <summary>
    ''' Maps the smoker answer to the table code: exactly "Oui", in any case because of Option
    ''' Compare Text, gives "S"; every other value, including an empty string or Nothing, gives "N".
    ''' </summary>
    Public Function GET_CAPS_CdFumeur(ByVal CdFumeur As String) As String
        Dim sRetour As String = ""
        If CdFumeur = "Oui" Then
            sRetour = "S"
        Else
            sRetour = "N"
        End If
        Return sRetour
    End Function

    ''' <summary>
    ''' Maps the sex code to the table code: "H" or "h" gives "M", and anything else, including
    ''' empty input, falls through to "F".
    ''' </summary>
    Public Function GET_CAPS_CdSexe(ByVal CdSexe As String) As String
        Dim sRetour As String = ""
        If CdSexe = "H" Then
            sRetour = "M"
        Else
            sRetour = "F"
        End If
        Return sRetour
    End Function
#End Region

#Region "Connexion"
    ''' <summary>
    ''' Opens the shared connection only when it is not already open; any exception from Open is
    ''' swallowed, so callers see no error and cnn may still be closed afterwards.
    ''' </summary>
    Friend Sub OpenCnn()
        Try
            If cnn.State <> ConnectionState.Open Then
                cnn.Open()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Closes the shared connection and discards any exception, so it can be called whether or not
    ''' the connection is open.
    ''' </summary>
    Friend Sub CloseCnn()
        Try
            cnn.Close()
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "PAIRE_CALC_A_Prime_Base"
    ''' <summary>
    ''' Looks up the base rate, a percentage, for the plan, smoker, sex, period, carence, class and
    ''' age key, and returns MtCouv times rate/100 after passing it through
    ''' ArondirMtDecimal_2decimales; Taux_trace receives rate/100. The plan code is derived from
    ''' bIntegre and CdStructPrim, and the smoker and sex answers go through the GET_CAPS mappers
    ''' first, so callers pass raw answers. A missing or duplicated row yields a rate of 0 and
    ''' therefore a premium of 0, not an error.
    ''' </summary>
    Friend Function PAIRE_CALC_A_Prime_Base(ByVal MtCouv As Decimal, _
                                              ByVal bIntegre As Boolean, _
                                              ByVal CdStructPrim As String, _
                                              ByVal Fumeur As String, _
                                              ByVal Sexe As String, _
                                              ByVal NbPeriode As Integer, _
                                              ByVal CdCarence As String, _
                                              ByVal CdClasse As String, _
                                              ByVal Age As Integer, _
                                              ByRef Taux_trace As Decimal) As Decimal

        '----------------------------------------
        'Trouve le taux dans la table pour l'age fournit
        'Ce taux doit correspondre à l'age à la dernière date d'anniversaire
        'Prime = MtCouv * (Taux/100)
        '----------------------------------------

        '1- Définition des variables

        Static s_Cd_Plan As String = ""
        ' Together with s_Cd_Plan, these Static locals survive between calls and hold the key of
        ' the last row read plus its rate, forming a one-entry cache shared by every caller of
        ' this function.
        Static s_Fumeur As String = ""
        Static s_Sexe As String = ""
        Static s_NbPeriode As Integer = 0
        Static s_CdCarence As String = ""
        Static s_CdClasse As String = ""
        Static s_NbAge As Integer = 0
        Static s_Taux_Lu As Decimal = 0

        Dim bTrouve As Boolean
        Dim bTauxDejaLa As Boolean = True

        Dim PAIRE_CalcPrime_A_Prime_Base As Decimal
        Dim sCdPlan As String
        Dim sCdFumeur As String
        Dim sCdSexe As String
        Dim bFirst As Integer = 0
        Dim PrimeBase As Decimal
        Dim PrimeTrouve As Decimal
        Dim sEntree As String = Nothing
        Dim sSortie As String = Nothing
        Dim sEtape As String = ""
        Dim sTest As String

        sCdPlan = ""
        sCdFumeur = ""
        sCdSexe = ""

        '---------------------------------------------------------------------

        sEntree = "  IN: MtCouv= " & MtCouv.ToString & " /bIntegre= " & bIntegre.ToString & " /StruPrim = " & CdStructPrim & " /Fumeur=" & Fumeur & " /Sexe= " & Sexe & _
                " /NbPeriode= " & NbPeriode.ToString & " /Carence= " & CdCarence & " /Classe= " & CdClasse & " /Age= " & Age.ToString


        sTest = " Static en Entrant/   Cd_Plan= " & s_Cd_Plan.ToString & " / Fum " & s_Fumeur.ToString & " / Sexe " & s_Sexe.ToString & " / Per  " & s_NbPeriode.ToString & _
                " / Car  " & s_CdCarence.ToString & " / Clas " & s_CdClasse.ToString & " / Age  " & s_NbAge.ToString & " /Taux_Stat = " & s_Taux_Lu.ToString

        '----------------------------------------------
        '2- Calcul du taux pour l'âge en cours

        sCdFumeur = GET_CAPS_CdFumeur(Fumeur)
        sCdSexe = GET_CAPS_CdSexe(Sexe)

        ' Four plan codes: not integrated gives IA65N or IA10N, integrated gives IA65I or IA10I,
        ' with the 65 variant chosen only when the upper-cased CdStructPrim matches
        ' g_c_StructPrime_A65; any other structure code falls back to the 10 variant.
        If bIntegre = False Then
            If CdStructPrim.ToUpper = g_c_StructPrime_A65 Then
                sCdPlan = "IA65N"
            Else
                sCdPlan = "IA10N"
            End If
        ElseIf bIntegre = True Then
            If CdStructPrim.ToUpper = g_c_StructPrime_A65 Then
                sCdPlan = "IA65I"
            Else
                sCdPlan = "IA10I"
            End If
        End If

        sTest = " PARAMETERS/   Cd_Plan= " & sCdPlan & " / CAPS_Fume " & sCdFumeur & " / CAPS_Sexe " & sCdSexe & " / Per  " & NbPeriode.ToString & _
                " / Car  " & CdCarence & " / Clas " & CdClasse & " / Age  " & Age.ToString

        '---------------------------------
        '2- Définition si le Taux possède la clé que l'on cherche (STATIC)

        If s_Cd_Plan <> sCdPlan Then bTauxDejaLa = False
        ' Every key part must match the cached one for a hit; a single difference forces a
        ' database read. The first call always reads, since sCdPlan is never empty while s_Cd_Plan
        ' starts as an empty string.
        If s_Fumeur <> sCdFumeur Then bTauxDejaLa = False
        If s_Sexe <> sCdSexe Then bTauxDejaLa = False

        If s_NbPeriode <> NbPeriode Then bTauxDejaLa = False
        If s_CdCarence <> CdCarence Then bTauxDejaLa = False
        If s_CdClasse <> CdClasse Then bTauxDejaLa = False
        If s_NbAge <> Age Then bTauxDejaLa = False

        '---------------------------------
        '------------------------------------

        Select Case bTauxDejaLa
            Case True
                ' Cache hit: the remembered percentage is reused and no query runs, so a change in
                ' the table is not seen until the key changes.
                PAIRE_CalcPrime_A_Prime_Base = s_Taux_Lu

            Case False
                Dim CMD_Lecture_t_PAIRE As OleDbCommand
                CMD_Lecture_t_PAIRE = cnn.CreateCommand
                Dim READER_t_PAIRE As OleDbDataReader = Nothing

                Try
                    ' The connection is opened here if needed and left open afterwards for the
                    ' next lookup.
                    If cnn.State <> ConnectionState.Open Then
                        cnn.Open()
                    End If

                    CMD_Lecture_t_PAIRE.CommandType = CommandType.Text
                    sEtape = " PAIRE - Lire TAUX - A Base_AccMal "

                    ' The vbTab after ACM_PrimeBase is the only separator before FROM; removing it
                    ' would join the column name and the keyword.
                    CMD_Lecture_t_PAIRE.CommandText = "SELECT ACM_CdPlan, ACM_CdFumeur, ACM_CdSexe, ACM_Periode_stb1, ACM_Carence_stb2, " & _
                                                        " ACM_Classe_stb3, ACM_Age, ACM_Duree, " & _
                                                        " ACM_PrimeBase" & vbTab & _
                                                        "FROM t_Pair_A_Base_AccM WHERE (((ACM_CdPlan)      =?) AND ((ACM_Age)=?) ) AND ((ACM_CdSexe)=?)" & _
                                                        "    AND ((ACM_CdFumeur)=?) AND ((ACM_Classe_stb3)=?) AND ((ACM_Carence_stb2)=?)" & _
                                                        "    AND ((ACM_Periode_stb1)=?);"

                    With CMD_Lecture_t_PAIRE
                        ' OLE DB binds ? placeholders by position, not by name, so these Add calls
                        ' must stay in the same order as the WHERE clause: plan, age, sex, smoker,
                        ' class, carence, period.
                        .Parameters.Add("parm_CdPlan", OleDbType.Char, 5, "ACM_CdPlan")
                        .Parameters.Add("parm_NbAge", OleDbType.Integer, 4, "ACM_Age")
                        .Parameters.Add("parm_CdSexe", OleDbType.Char, 1, "ACM_CdSexe")
                        .Parameters.Add("parm_CdFumeur", OleDbType.Char, 1, "ACM_CdFumeur")
                        .Parameters.Add("parm_CdClasse", OleDbType.Char, 2, "ACM_Classe_stb3")
                        .Parameters.Add("parm_CdCarence", OleDbType.Char, 3, "ACM_Carence_stb2")
                        .Parameters.Add("parm_NbPeriode", OleDbType.Integer, 4, "ACM_Periode_stb1")


                        .Parameters("parm_CdPlan").Value = sCdPlan
                        .Parameters("parm_NbAge").Value = Age
                        .Parameters("parm_CdSexe").Value = sCdSexe
                        .Parameters("parm_CdFumeur").Value = sCdFumeur
                        .Parameters("parm_CdClasse").Value = CdClasse
                        .Parameters("parm_CdCarence").Value = CdCarence
                        .Parameters("parm_NbPeriode").Value = NbPeriode

                    End With

                    READER_t_PAIRE = CMD_Lecture_t_PAIRE.ExecuteReader

                    Dim Nb_RecordTrouve As Integer = 0
                    If READER_t_PAIRE.HasRows = True Then
                        ' At most three rows are read, which is enough to tell one match from
                        ' several; each row read overwrites both the result and the cached key.
                        Do While READER_t_PAIRE.Read = True And Nb_RecordTrouve < 3
                            Nb_RecordTrouve += 1
                            PAIRE_CalcPrime_A_Prime_Base = READER_t_PAIRE.Item("ACM_PrimeBase")

                            ' The cached key is taken from the row rather than the arguments, and
                            ' only the class is trimmed, so the other stored values must compare
                            ' equal to the next call's inputs for the cache to hit.
                            s_Cd_Plan = READER_t_PAIRE.Item("ACM_CdPlan").ToString
                            s_Fumeur = READER_t_PAIRE.Item("ACM_CdFumeur").ToString
                            s_Sexe = READER_t_PAIRE.Item("ACM_CdSexe").ToString
                            s_NbPeriode = READER_t_PAIRE.Item("ACM_Periode_stb1")
                            s_CdCarence = READER_t_PAIRE.Item("ACM_Carence_stb2").ToString
                            s_CdClasse = Trim(READER_t_PAIRE.Item("ACM_Classe_stb3").ToString)
                            s_NbAge = READER_t_PAIRE.Item("ACM_Age").ToString
                            s_Taux_Lu = PAIRE_CalcPrime_A_Prime_Base
                        Loop
                        ' Only a single matching row is accepted. With duplicates the rate and
                        ' s_Taux_Lu drop to 0 while the key statics keep the last row's values, so
                        ' a repeat call with the same key hits the cache and returns 0 without
                        ' querying again.
                        If Nb_RecordTrouve = 1 Then
                            bTrouve = True
                        Else
                            bTrouve = False
                            PAIRE_CalcPrime_A_Prime_Base = 0
                            s_Taux_Lu = 0
                        End If
                    Else
                        ' No row: the premium becomes 0, but the statics still hold the previous
                        ' key and rate, so the next identical call misses the cache and queries
                        ' again.
                        bTrouve = False
                        PAIRE_CalcPrime_A_Prime_Base = 0
                    End If
                    READER_t_PAIRE.Close()
                    CMD_Lecture_t_PAIRE.Dispose()

                Catch ex As Exception
                    ' Any database error is shown in a message box with the step text and then
                    ' swallowed; the function carries on and computes the premium from whatever
                    ' rate was assigned, 0 when no row had been read.
                    MsgBox("Module PAIRE" & vbCrLf & _
                        " Function   PAIRE_CALC_A_Prime_Base()" & vbCrLf & _
                        " Etape = " & sEtape & vbCrLf & _
                        ex.Message, MsgBoxStyle.Exclamation)
                Finally
                    ' Runs on both paths; on success the reader and command were already closed
                    ' and disposed above, so this mainly releases them after an exception.
                    If READER_t_PAIRE IsNot Nothing Then READER_t_PAIRE.Close()
                    CMD_Lecture_t_PAIRE.Dispose()
                End Try

        End Select

        sTest = " TEST CALC/ A_PRIME_Base (Inval)  Cd_Plan= " & s_Cd_Plan.ToString & " / Fum " & s_Fumeur.ToString & " / Sexe " & s_Sexe.ToString & " / Per  " & s_NbPeriode.ToString & _
                " / Car  " & s_CdCarence.ToString & " / Clas " & s_CdClasse.ToString & " / Age  " & s_NbAge.ToString & _
                vbCrLf & " / bTauxDejaLa = " & bTauxDejaLa.ToString & " /Taux = " & PAIRE_CalcPrime_A_Prime_Base.ToString & _
                " /Duree = " & sSortie

        If bTauxDejaLa = False Then
            sTest = sTest & " /PrimeTrouvé = " & bTrouve.ToString
        End If

        ' Example: MtCouv 150000 and a table rate of 0.42 give Taux_trace 0.0042 and a premium of
        ' 150000 × 0.0042 = 630, which is then passed to ArondirMtDecimal_2decimales.
        Taux_trace = PAIRE_CalcPrime_A_Prime_Base / 100
        PrimeBase = MtCouv * (PAIRE_CalcPrime_A_Prime_Base / 100)
        PrimeTrouve = ArondirMtDecimal_2decimales(PrimeBase)


        Return PrimeTrouve

    End Function

#End Region

#Region "PAIRE_CALC_PrestMax_Classe"
    ''' <summary>
    ''' Returns the maximum base benefit for a class whose age band from APM_NbAgeMin to
    ''' APM_NbAgeMax contains Age, or 0 when no single row matches. The last age, class and amount
    ''' are kept in Static locals, and a hit needs the same age, the same class and a non-zero
    ''' remembered amount.
    ''' </summary>
    Friend Function PAIRE_CALC_PrestMax_Classe(ByVal Age As Integer, _
                                               ByVal Classe As String) As Decimal

        '----------------------------------------
        'Trouve le Montant de Prestation maximum de base, pour la classe 
        '----------------------------------------

        '1- Définition des variables
        Static s_Age As Integer = 0
        Static s_Classe As String = ""
        Static s_PrestMaxClasse As Decimal = 0
        Dim bTrouve As Boolean

        Dim bAge_Deja_La As Boolean = True
        Dim g_cInval_PrestMaxClasse As Decimal = 0

        Dim iNbAge As Integer = 0
        Dim sCdClasse As String = Nothing
        Dim sCdClasse_Lu As String = Nothing
        Dim sEtape As String = ""

        '----------------------------------------------
        '2- Calcul

        '---------------------------------
        '2- Définition si le Taux possède la clé que l'on cherche (STATIC)

        If s_Age <> Age Then bAge_Deja_La = False
        If s_Classe <> Classe Then bAge_Deja_La = False
        ' A zero amount never counts as cached, so an unmatched lookup is retried on every call
        ' instead of being remembered. The cache is keyed on the exact age: ages 40 and then 41 in
        ' the same band each cost a query.
        If s_PrestMaxClasse = 0 Then bAge_Deja_La = False

        Select Case bAge_Deja_La
            Case True
                g_cInval_PrestMaxClasse = s_PrestMaxClasse

            Case False
                Dim CmdOLE_Lire_t_PAIRE As OleDbCommand
                CmdOLE_Lire_t_PAIRE = cnn.CreateCommand
                Dim READER_Lire_t_PAIRE As OleDbDataReader = Nothing
                Try

                    If cnn.State <> ConnectionState.Open Then
                        cnn.Open()
                    End If

                    CmdOLE_Lire_t_PAIRE.CommandType = CommandType.Text
                    sEtape = " PAIRE - SELECT ...Lire Table   "

                    CmdOLE_Lire_t_PAIRE.CommandText = "SELECT APM_CdClasse, APM_NbAgeMin, APM_NbAgeMax, " & _
                                                      "APM_MtPrestMaxClasse " & _
                                                      " FROM t_Pair_Prest_Max_Classe " & _
                                                      " WHERE (((APM_CdClasse) =?) AND ((APM_NbAgeMin)<=?) AND ((APM_NbAgeMax)>=?)); "

                    With CmdOLE_Lire_t_PAIRE
                        ' Positional binding: class first, then Age twice, once for each bound of
                        ' the band, matching the three placeholders in order.
                        .Parameters.Add("parm_CdClasse", OleDbType.Char, 2, "APM_CdClasse")
                        .Parameters.Add("parm_NbAgeMin", OleDbType.Integer, 4, "APM_NbAgeMin")
                        .Parameters.Add("parm_NbAgeMax", OleDbType.Integer, 4, "APM_NbAgeMax")

                        .Parameters("parm_CdClasse").Value = Classe
                        .Parameters("parm_NbAgeMin").Value = Age
                        .Parameters("parm_NbAgeMax").Value = Age

                    End With

                    READER_Lire_t_PAIRE = CmdOLE_Lire_t_PAIRE.ExecuteReader

                    Dim Nb_RecordTrouve As Integer = 0
                    If READER_Lire_t_PAIRE.HasRows = True Then
                        Do While READER_Lire_t_PAIRE.Read = True And Nb_RecordTrouve < 3
                            Nb_RecordTrouve += 1
                            g_cInval_PrestMaxClasse = READER_Lire_t_PAIRE.Item("APM_MtPrestMaxClasse")

                            ' s_Classe comes from the row as returned while s_Age is the argument,
                            ' so a hit also depends on the stored class comparing equal to the
                            ' next Classe.
                            s_Classe = READER_Lire_t_PAIRE.Item("APM_CdClasse").ToString
                            s_Age = Age
                        Loop
                        ' Two or three matching rows, such as overlapping age bands, are treated
                        ' like no match and give 0.
                        If Nb_RecordTrouve = 1 Then
                            bTrouve = True
                        Else
                            bTrouve = False
                            g_cInval_PrestMaxClasse = 0
                        End If
                    Else
                        bTrouve = False
                        g_cInval_PrestMaxClasse = 0
                    End If
                    READER_Lire_t_PAIRE.Close()
                    CmdOLE_Lire_t_PAIRE.Dispose()

                Catch ex As Exception
                    MsgBox("Module PAIRE" & vbCrLf & _
                        " Function   PAIRE_CALC_PrestMax_Classe()" & vbCrLf & _
                        " Etape = " & sEtape & vbCrLf & _
                        ex.Message, MsgBoxStyle.Exclamation)
                Finally
                    If READER_Lire_t_PAIRE IsNot Nothing Then READER_Lire_t_PAIRE.Close()
                    CmdOLE_Lire_t_PAIRE.Dispose()
                End Try

        End Select

        ' The result is remembered on every path, including a cache hit and a 0; storing 0 is what
        ' forces the next call to query again.
        s_PrestMaxClasse = g_cInval_PrestMaxClasse
        Return g_cInval_PrestMaxClasse

    End Function


#End Region


#Region "PAIRE_CALC_PrestMax_Salaire"
    ''' <summary>
    ''' Returns the maximum benefit for an annual salary, a class and the taxable flag. One row of
    ''' t_Pair_Prest_MAX_Salaire covers a salary band and holds ten amounts, an _O and an _N one for
    ''' each of B, 1A, 2A, 3A and 4A; all ten are cached in Static locals keyed only on the salary,
    ''' so Classe and PrestImposable can change between calls without another query.
    ''' </summary>
    Friend Function PAIRE_CALC_PrestMax_Salaire(ByVal SalaireAnn As Integer, _
                                                ByVal Classe As String, _
                                                ByVal PrestImposable As Boolean) As Decimal
        Dim RETOURNE_PrestMax_Salaire As Decimal = 0


        '----------------------------------------
        'Trouve le Montant de Prestation maximum de base, pour le salaire
        '----------------------------------------


        '1- Définition des variables
        Dim bTrouve As Boolean

        Dim bSalaire_Deja_La As Boolean = True

        Dim iNbAge As Integer = 0
        Dim cCdClasse As String = Nothing
        Dim sCdClasse_Lu As String = Nothing
        Dim sEtape As String = ""

        ' Salaries above 10,000,000 are capped to that value before lookup and caching, so
        ' 12,000,000 gets the amounts of the band containing 10,000,000, or 0 if no band does;
        ' negative values are not adjusted.
        Dim ioPoint_limite_SalMax As Integer = 10000000

        Dim iSalaire As Integer = 0

        Static INx_Sal As Integer = 0
        Static INx_B_MtMax_Imp_N As Decimal = 0
        Static INx_B_MtMax_Imp_O As Decimal = 0
        Static INx_A1_MtMax_Imp_N As Decimal = 0
        Static INx_A1_MtMax_Imp_O As Decimal = 0
        Static INx_A2_MtMax_Imp_N As Decimal = 0
        Static INx_A2_MtMax_Imp_O As Decimal = 0
        Static INx_A3_MtMax_Imp_N As Decimal = 0
        Static INx_A3_MtMax_Imp_O As Decimal = 0
        Static INx_A4_MtMax_Imp_N As Decimal = 0
        Static INx_A4_MtMax_Imp_O As Decimal = 0

        Static INx_SalMin As Decimal = 0
        Static INx_SalMax As Decimal = 0


        '-------------------------------------------

        If SalaireAnn > ioPoint_limite_SalMax Then
            iSalaire = ioPoint_limite_SalMax
        Else
            iSalaire = SalaireAnn
        End If

        '-----------------------------

        If INx_Sal <> iSalaire Then bSalaire_Deja_La = False

        ' A salary of 0 is never a cache hit, because 0 is also the marker for nothing cached; it
        ' is looked up every time.
        If INx_Sal = 0 Then bSalaire_Deja_La = False


        ' Cache hit: nothing to do, because the ten amounts from the earlier read are still in the
        ' statics.
        Select Case bSalaire_Deja_La
            Case True

            Case False
                Dim CmdOLE_Lire_t_Pair As OleDbCommand
                CmdOLE_Lire_t_Pair = cnn.CreateCommand
                Dim READER_Lire_t_Pair As OleDbDataReader = Nothing
                Try

                    If cnn.State <> ConnectionState.Open Then
                        cnn.Open()
                    End If

                    CmdOLE_Lire_t_Pair.CommandType = CommandType.Text
                    sEtape = " PAIRE - SELECT ...Lire Table   "


                    CmdOLE_Lire_t_Pair.CommandText = "SELECT PMS_NoRec, PMS_SalMin, PMS_SalMax, PMS_B_MtMax_Imp_N, PMS_B_MtMax_Imp_O, " & _
                                                     "PMS_1A_MtMax_Imp_N,  PMS_1A_MtMax_Imp_O,  PMS_2A_MtMax_Imp_N, PMS_2A_MtMax_Imp_O, " & _
                                                     " PMS_3A_MtMax_Imp_N, PMS_3A_MtMax_Imp_O, PMS_4A_MtMax_Imp_N, PMS_4A_MtMax_Imp_O " & _
                                                     " FROM t_Pair_Prest_MAX_Salaire" & _
                                                    " WHERE ( (PMS_SalMin <=?) AND (PMS_SalMax >=?)  ); "

                    With CmdOLE_Lire_t_Pair
                        ' Both placeholders receive the capped salary as Decimal, in order: the
                        ' lower-bound test first, then the upper-bound test.
                        .Parameters.Add("parm_SalMin", OleDbType.Decimal, 6, "PMS_SalMin")
                        .Parameters.Add("parm_SalMax", OleDbType.Decimal, 6, "PMS_SalMax")

                        .Parameters("parm_SalMin").Value = CDec(iSalaire)
                        .Parameters("parm_SalMax").Value = CDec(iSalaire)

                    End With

                    READER_Lire_t_Pair = CmdOLE_Lire_t_Pair.ExecuteReader

                    Dim Nb_RecordTrouve As Integer = 0
                    If READER_Lire_t_Pair.HasRows = True Then
                        Do While READER_Lire_t_Pair.Read = True And Nb_RecordTrouve < 3

                            Nb_RecordTrouve += 1
                            ' Each row read overwrites INx_Sal and all ten amounts, so after the
                            ' loop they hold the last row.
                            INx_Sal = iSalaire
                            INx_B_MtMax_Imp_N = READER_Lire_t_Pair.Item("PMS_B_MtMax_Imp_N")
                            INx_B_MtMax_Imp_O = READER_Lire_t_Pair.Item("PMS_B_MtMax_Imp_O")
                            INx_A1_MtMax_Imp_N = READER_Lire_t_Pair.Item("PMS_1A_MtMax_Imp_N")
                            INx_A1_MtMax_Imp_O = READER_Lire_t_Pair.Item("PMS_1A_MtMax_Imp_O")
                            INx_A2_MtMax_Imp_N = READER_Lire_t_Pair.Item("PMS_2A_MtMax_Imp_N")
                            INx_A2_MtMax_Imp_O = READER_Lire_t_Pair.Item("PMS_2A_MtMax_Imp_O")

                            INx_A3_MtMax_Imp_N = READER_Lire_t_Pair.Item("PMS_3A_MtMax_Imp_N")
                            INx_A3_MtMax_Imp_O = READER_Lire_t_Pair.Item("PMS_3A_MtMax_Imp_O")

                            INx_A4_MtMax_Imp_N = READER_Lire_t_Pair.Item("PMS_4A_MtMax_Imp_N")
                            INx_A4_MtMax_Imp_O = READER_Lire_t_Pair.Item("PMS_4A_MtMax_Imp_O")

                            INx_SalMin = READER_Lire_t_Pair.Item("PMS_SalMin")
                            INx_SalMax = READER_Lire_t_Pair.Item("PMS_SalMax")

                        Loop
                        If Nb_RecordTrouve = 1 Then
                            bTrouve = True
                        Else
                            bTrouve = False
                            ' With two or three overlapping bands, the amounts stay loaded from
                            ' the last row but INx_Sal is reset to 0, so the next call queries
                            ' again; the guard at the end still makes this call return 0.
                            INx_Sal = 0
                        End If

                    Else
                        ' No band: the statics keep the previous salary and amounts, and the
                        ' return guard below makes the result 0.
                        bTrouve = False
                    End If
                    READER_Lire_t_Pair.Close()
                    CmdOLE_Lire_t_Pair.Dispose()

                Catch ex As Exception
                    MsgBox("Module PAIRE" & vbCrLf & _
                        " Function   PAIRE_CALC_PrestMax_Salaire()" & vbCrLf & _
                        " Etape = " & sEtape & vbCrLf & _
                        ex.Message, MsgBoxStyle.Exclamation)
                Finally
                    If READER_Lire_t_Pair IsNot Nothing Then READER_Lire_t_Pair.Close()
                    CmdOLE_Lire_t_Pair.Dispose()
                End Try

        End Select


        RETOURNE_PrestMax_Salaire = 0
        '-------------------------------------------

        Select Case Trim(Classe)
            ' Classes B and C share the B columns; in every case PrestImposable True picks the _O
            ' column and False the _N column. The class is trimmed and compared
            ' case-insensitively, so " 2a" selects 2A, and any class not listed leaves the result
            ' at 0.
            Case "B", "C"
                If PrestImposable = True Then
                    RETOURNE_PrestMax_Salaire = INx_B_MtMax_Imp_O
                Else
                    RETOURNE_PrestMax_Salaire = INx_B_MtMax_Imp_N
                End If
            Case "1A"
                If PrestImposable = True Then
                    RETOURNE_PrestMax_Salaire = INx_A1_MtMax_Imp_O
                Else
                    RETOURNE_PrestMax_Salaire = INx_A1_MtMax_Imp_N
                End If
            Case "2A"
                If PrestImposable = True Then
                    RETOURNE_PrestMax_Salaire = INx_A2_MtMax_Imp_O

                Else
                    RETOURNE_PrestMax_Salaire = INx_A2_MtMax_Imp_N

                End If
            Case "3A"
                If PrestImposable = True Then
                    RETOURNE_PrestMax_Salaire = INx_A3_MtMax_Imp_O

                Else
                    RETOURNE_PrestMax_Salaire = INx_A3_MtMax_Imp_N

                End If

            Case "4A"

                If PrestImposable = True Then
                    RETOURNE_PrestMax_Salaire = INx_A4_MtMax_Imp_O

                Else
                    RETOURNE_PrestMax_Salaire = INx_A4_MtMax_Imp_N

                End If

        End Select


        ' For a fresh read, only a single-row match is trusted: no row, duplicates or a caught
        ' exception all leave bTrouve False and return 0. On a cache hit bTrouve is never set, so
        ' this test must also check bSalaire_Deja_La.
        If bSalaire_Deja_La = False And bTrouve = False Then
            RETOURNE_PrestMax_Salaire = 0
        End If

        Return RETOURNE_PrestMax_Salaire

    End Function

#End Region


End Module
