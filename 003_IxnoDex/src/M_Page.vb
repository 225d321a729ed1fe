' Prices insurance covers from rate tables held in an OleDb database. LOAD_DataTables copies the
' disability tables (INV B to F) and the hospital and other-cover tables (HOS G to M) into
' module-level DataTables, and each PAGE_CALC_* function filters one of them with DataTable.Select
' for the single row matching its inputs. These functions must run after LOAD_DataTables; until
' then every table is empty and each lookup raises the rate-not-found box with bErr True. Each
' function keeps its last inputs and result in Static locals, so a repeat call with identical
' inputs skips the search, and that cache is not reset when the tables are reloaded. The waiver,
' premium-refund and serious-illness functions query the database directly instead, the last
' through the shared cnn_PG, and Option Compare Text makes every string =, <> and Select Case
' comparison here case-insensitive.
Option Compare Text

Module M_Page

    ''' <summary>
    ''' Put at the head of the body of the MsgBox errors raised in this module, so the user can tell
    ''' which module failed; the two direct database readers use MessageBox.Show without it.
    ''' </summary>
    Private Const cMOD_NAME As String = "Module P.A.G.E."

    ' Remplacement TAPE "Valeurs CAPS"

    Private Const m_CAPS_HOMME As String = "M"
    ''' <summary>
    ''' Sex codes as the serious-illness rate table stores them; GET_CAPS_CdSexe turns the screen
    ''' value "H" into "M" and anything else into "F", and the result is bound to MG_CdSexe.
    ''' </summary>
    Private Const m_CAPS_FEMME As String = "F"

    'Remplacement TAPE fumeur
    Private Const m_CAPS_FUMENon As String = "N"
    ''' <summary>
    ''' Smoker codes for the MG_CdFumeur parameter; GET_CAPS_CdFumeur yields "S" only for the input
    ''' "Oui", and "N" otherwise.
    ''' </summary>
    Private Const m_CAPS_FUMEOui As String = "S"
    ''' <summary>
    ''' Replaces the smoker code whenever Age is under 18, so a minor is always priced on the child
    ''' rows whatever smoker value was entered.
    ''' </summary>
    Private Const m_CAPS_FUME_Enfant As String = "C"

    ' --------------------  Valeurs PARAMETRES & constantes ----------------------
    ' M.G. Codes Durée, Permanance, Garantie, Capital, Bande
    Friend Const g_c_MG_04Mal As String = "04M"
    ''' <summary>
    ''' Together with the term and guarantee codes below, these are the three inputs that
    ''' GET_CAPS_MAL_GRAVE_Cd_Plan combines into a five-character plan code; a value outside this
    ''' set makes that function return an empty plan.
    ''' </summary>
    Friend Const g_c_MG_25Mal As String = "25M"
    Friend Const g_c_MG_T10 As String = "T10"
    Friend Const g_c_MG_T20 As String = "T20"
    Friend Const g_c_MG_GAR_REG As String = "REG"
    Friend Const g_c_MG_GAR_VIE As String = "VIE"
    Friend Const g_c_MG_GAR_RPD As String = "RPD"
    ' Hosp. Durées, Carence
    Friend Const g_i_PAG_Duree_12m As Short = 12
    Friend Const g_i_PAG_Duree_24m As Short = 24
    ''' <summary>
    ''' PAGE_GET_TAUX_INVAL_PARTIELLE prints this constant and g_i_PAG_Carence_30 in its message but
    ''' passes the literals 60 and 30 to the lookups, so the message and the search only agree while
    ''' these values stay 60 and 30.
    ''' </summary>
    Friend Const g_i_PAG_Duree_5a As Short = 60
    Friend Const g_i_PAG_Duree_65a As Short = 650
    Friend Const g_i_PAG_Carence_1 As Short = 1
    Friend Const g_i_PAG_Carence_7 As Short = 7
    Friend Const g_i_PAG_Carence_14 As Short = 14
    Friend Const g_i_PAG_Carence_30 As Short = 30
    Friend Const g_i_PAG_Carence_60 As Short = 60
    Friend Const g_i_PAG_Carence_90 As Short = 90
    Friend Const g_i_PAG_Carence_120 As Short = 120

    'Fracture Protection,
    Friend Const g_PAG_Fractur_Simple As String = "S"
    Friend Const g_PAG_Fractur_Double As String = "D"

    ''' <summary>
    ''' Protection codes pick the price column read in the G, H and M functions; because of Option
    ''' Compare Text a lower-case "i" selects the same column as "I".
    ''' </summary>
    Friend Const g_PAG_Protect_Individuelle As String = "I"
    Friend Const g_PAG_Protect_Familiale As String = "F"
    Friend Const g_PAG_Protect_Couple As String = "C"
    Friend Const g_PAG_Protect_Mono As String = "M"

    'RDP Options:   "au plus = 10 ans (1 ans premier Décembre) ou à 65 ans
    Friend Const g_PAG_RDP_a_65 As String = "a_65A"
    ''' <summary>
    ''' Compared against cd_Option in PAGE_CALC_REMB_Primes and GET_CAPS_RDP_No_Option; "au_10A"
    ''' maps to database option 1 and "a_65A" to option 2.
    ''' </summary>
    Friend Const g_PAG_RDP_au_10A As String = "au_10A"

    ''' <summary>
    ''' A percentage held as a fraction: 0.05 means five per cent.
    ''' </summary>
    Friend Const g_PAG_INV_Surprime_pc As Decimal = 0.05D

    ''' <summary>
    ''' Filled by LOAD_DataTables and only ever read through DataTable.Select by the INV calculation
    ''' functions; they start empty, so a calculation made before the load finds no row.
    ''' </summary>
    Private m_dt_INV_B As New DataTable
    Private m_dt_INV_C As New DataTable
    Private m_dt_INV_D As New DataTable
    Private m_dt_INV_E As New DataTable
    Private m_dt_INV_F As New DataTable

    Private m_dt_HospAouM As New DataTable
    Private m_dt_HospA As New DataTable
    Private m_dt_RembFrAouM As New DataTable
    Private m_dt_RembFrA As New DataTable
    Private m_dt_DecesMutil As New DataTable
    Private m_dt_AssVie As New DataTable
    Private m_dt_Fracture As New DataTable

    ''' <summary>
    ''' Evaluated once, when the module is first initialised, so a later change in what
    ''' GET_ConnectString_MDB(1) returns does not reach cnn_PG.
    ''' </summary>
    Friend s_Connect_PG As String = GET_ConnectString_MDB(1)

    ''' <summary>
    ''' Shared connection used by PAGE_CALC_MAL_Grave, OpenCnn_PG and CloseCnn_PG; it stays open
    ''' between calls until CloseCnn_PG closes it, unlike the private connections opened and
    ''' disposed by the other readers.
    ''' </summary>
    Friend cnn_PG As New OleDb.OleDbConnection(s_Connect_PG)

    ''' <summary>
    ''' Reloads all twelve rate tables over one private connection, one SELECT * per table, each
    ''' table cleared before its reader is loaded so a second call replaces rather than adds rows. A
    ''' failure stops the sequence: the table being loaded may be empty or partial, the tables after
    ''' it keep their previous contents, and the caller is not told beyond the message box.
    ''' </summary>
    Friend Sub LOAD_DataTables()

        Dim cmd As OleDb.OleDbCommand
        Dim cnt As OleDb.OleDbConnection

        Dim DataReader As OleDb.OleDbDataReader

        ' Set before each table so the catch message names the table whose load failed.
        Dim sEtape As String = ""
        Dim sConnect As String = GET_ConnectString_MDB(1)
        cnt = New OleDb.OleDbConnection(sConnect)
        cmd = cnt.CreateCommand
        Dim ErreurTypo As Short = 0

        Try
            cmd.CommandType = CommandType.Text

            cnt.Open()

            ' PAGE - INV - B
            sEtape = " PAGE - INV - B"
            m_dt_INV_B.Clear()
            ' ORDER BY only fixes row order in the DataTable; the calculation functions accept
            ' exactly one matching row, so the order never decides which rate is used.
            cmd.CommandText = "SELECT * FROM  t_Page_INV_B_Acc_N_Integ ORDER BY PageB_NbDuree, PageB_NbCarence"
            DataReader = cmd.ExecuteReader
            m_dt_INV_B.Load(DataReader, LoadOption.Upsert)
            ' Closed before the next ExecuteReader because an OleDb connection allows only one
            ' open data reader at a time.
            DataReader.Close()

            ' PAGE - INV - C
            sEtape = " PAGE - INV - C"
            m_dt_INV_C.Clear()
            cmd.CommandText = "SELECT * FROM  t_Page_INV_C_Acc_O_Integ ORDER BY PageC_NbDuree, PageC_NbCarence"
            DataReader = cmd.ExecuteReader
            m_dt_INV_C.Load(DataReader, LoadOption.Upsert)
            DataReader.Close()

            ' PAGE - INV - D
            sEtape = " PAGE - INV - D"
            m_dt_INV_D.Clear()
            cmd.CommandText = "SELECT * FROM  t_Page_INV_D_Acc_60ans ORDER BY PageD_NbDuree, PageD_NbCarence"
            DataReader = cmd.ExecuteReader
            m_dt_INV_D.Load(DataReader, LoadOption.Upsert)
            DataReader.Close()

            ' PAGE - INV - E
            sEtape = " PAGE - INV - E"
            m_dt_INV_E.Clear()
            cmd.CommandText = "SELECT * FROM  t_Page_INV_E_Mal_N_Integ ORDER BY PageE_nbAgeMin, PageE_nbAgeMax, PageE_NbDuree, PageE_NbCarence"
            DataReader = cmd.ExecuteReader
            m_dt_INV_E.Load(DataReader, LoadOption.Upsert)
            DataReader.Close()

            ' PAGE - INV - F
            sEtape = " PAGE - INV - F"
            m_dt_INV_F.Clear()
            cmd.CommandText = "SELECT * FROM  t_Page_INV_F_Mal_O_Integ ORDER BY PageF_nbAgeMin, PageF_nbAgeMax, PageF_NbDuree, PageF_NbCarence"
            DataReader = cmd.ExecuteReader
            m_dt_INV_F.Load(DataReader, LoadOption.Upsert)
            DataReader.Close()

            ' PAGE - HOSP - J
            sEtape = " PAGE - HOSP - J"
            m_dt_HospAouM.Clear()
            cmd.CommandText = "SELECT * FROM  t_Page_HOS_J_Hos_Acc_Mal ORDER BY PageJ_nbAgeMin, PageJ_nbAgeMax, PageJ_MtIndemniteParJour"
            DataReader = cmd.ExecuteReader
            m_dt_HospAouM.Load(DataReader, LoadOption.Upsert)
            DataReader.Close()

            ' PAGE - HOSP - I
            sEtape = " PAGE - HOSP - I"
            m_dt_HospA.Clear()
            cmd.CommandText = "SELECT * FROM  t_Page_HOS_I_Hos_Acc ORDER BY PageI_nbAgeMin, PageI_nbAgeMax, PageI_MtIndemniteParJour"
            DataReader = cmd.ExecuteReader
            m_dt_HospA.Load(DataReader, LoadOption.Upsert)
            DataReader.Close()

            ' PAGE - HOSP - H
            sEtape = " PAGE - HOSP - H"
            m_dt_RembFrAouM.Clear()
            cmd.CommandText = "SELECT * FROM  t_Page_HOS_H_RembF_Acc_Mal ORDER BY PageH_nbAgeMin, PageH_nbAgeMax"
            DataReader = cmd.ExecuteReader
            m_dt_RembFrAouM.Load(DataReader, LoadOption.Upsert)
            DataReader.Close()

            ' PAGE - HOSP - G
            sEtape = " PAGE - HOSP - G"
            m_dt_RembFrA.Clear()
            cmd.CommandText = "SELECT * FROM  t_Page_HOS_G_RembF_Acc ORDER BY PageG_nbAgeMin, PageG_nbAgeMax"
            DataReader = cmd.ExecuteReader
            m_dt_RembFrA.Load(DataReader, LoadOption.Upsert)
            DataReader.Close()

            ' PAGE - HOSP - K
            sEtape = " PAGE - HOSP - K"
            m_dt_DecesMutil.Clear()
            cmd.CommandText = "SELECT * FROM  t_Page_HOS_K_Aut_Deces ORDER BY PageK_nbAgeMin, PageK_nbAgeMax, PageK_MtIndemniteDeces, PageK_MtIndemniteMutilation"
            DataReader = cmd.ExecuteReader
            m_dt_DecesMutil.Load(DataReader, LoadOption.Upsert)
            DataReader.Close()

            ' PAGE - HOSP - L
            sEtape = " PAGE - HOSP - L"
            m_dt_AssVie.Clear()
            cmd.CommandText = "SELECT * FROM  t_Page_HOS_L_Aut_Ass_VIE ORDER BY PageL_nbAgeMin, PageL_nbAgeMax, PageL_Sexe, PageL_Fumeur, PageL_MtIndemnite"
            DataReader = cmd.ExecuteReader
            m_dt_AssVie.Load(DataReader, LoadOption.Upsert)
            DataReader.Close()

            ' PAGE - HOSP - M
            sEtape = " PAGE - HOSP - M"
            m_dt_Fracture.Clear()
            cmd.CommandText = "SELECT * FROM  t_Page_HOS_M_Aut_Fracture ORDER BY PageM_nbAgeMin, PageM_nbAgeMax, PageM_CdIndemnite"
            DataReader = cmd.ExecuteReader
            m_dt_Fracture.Load(DataReader, LoadOption.Upsert)
            DataReader.Close()

            ' Closing here and again in Finally is harmless; Close on a closed connection does
            ' nothing, and Finally is what closes it on the failure path.
            cmd.Dispose()
            cnt.Close()

        Catch excGrave As Exception
            ' The exception is absorbed after the message, so callers continue with whatever the
            ' tables now hold.
            MsgBox(cMOD_NAME & vbNewLine & " Sub   LOAD_DataTables()" & vbNewLine & " Etape = " & sEtape & vbNewLine & excGrave.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
        Finally
            cnt.Close()
            cnt.Dispose()
            zCollectGarbage()
        End Try

    End Sub

    Public Function GET_CAPS_CdFumeur(ByVal CdFumeur As String) As String
        Dim sCAPS_Fumeur As String = ""

        ' Only "Oui", in any letter case, gives the smoker code; "Non", an empty string or Nothing
        ' all fall to the non-smoker code.
        If CdFumeur = "Oui" Then
            sCAPS_Fumeur = m_CAPS_FUMEOui
        Else
            sCAPS_Fumeur = m_CAPS_FUMENon
        End If

        Return sCAPS_Fumeur
    End Function

    Public Function GET_CAPS_CdSexe(ByVal CdSexe As String) As String
        Dim sCAPS_Sexe As String = ""

        ' Only "H" or "h" gives the male code; every other value, including empty, is priced as
        ' female.
        If CdSexe = "H" Then
            sCAPS_Sexe = m_CAPS_HOMME
        Else
            sCAPS_Sexe = m_CAPS_FEMME
        End If

        Return sCAPS_Sexe
    End Function

    Public Function GET_CAPS_MAl_GRAVE_BANDE(ByVal Montant As Decimal) As String
        '*****************************************************************
        Dim Cd_Bande As String

        ' Three bands by coverage amount: below 99001 is "01", from 99001 up to just under 250000
        ' is "02", 250000 and above is "03"; for example 150000 gives "02" and 99000.50 gives
        ' "01".
        If Montant < 99001 Then
            Cd_Bande = "01"
        Else
            If Montant >= 250000 Then
                Cd_Bande = "03"
            Else
                Cd_Bande = "02"
            End If
        End If

        Return Cd_Bande
    End Function

    ''' <summary>
    ''' Returns 1 for "au_10A" and 2 for every other value, so an unknown option is treated as the
    ''' age-65 option.
    ''' </summary>
    Public Function GET_CAPS_RDP_No_Option(ByVal s_Option As String) As Integer
        Dim i_OptionRDP As Integer = 0

        If s_Option = g_PAG_RDP_au_10A Then
            i_OptionRDP = 1     '  no option = "au plus = 10 ans (1 ans premier Décembre)"
        Else
            i_OptionRDP = 2     ' no option = "à 65 ans"
        End If

        Return i_OptionRDP
    End Function

    '-------------------------------------------------------------------------------------
    ' Functions  CALCUL    
    '------------------------------------------------------------------------------------

    Friend Function PAGE_CALC_INV_B_Prime_Acc_N_Integ(ByVal MtCouv As Decimal, ByVal NbCarence As Integer, _
                                                     ByVal NbDuree As Integer, _
                                                     ByRef Taux_trace As Decimal, _
                                                     ByRef bErr As Boolean) As Decimal
        ' Returns the premium for the integer-cover disability table B: the row with exactly this
        ' duration and waiting period gives a percentage in PageB_MtPrime_Plus, and the premium is
        ' MtCouv times that percentage over 100. With MtCouv 1000 and a rate of 2.5 the value
        ' before ArondirMtDecimal_2decimales is 25 and Taux_trace is 0.025. bErr comes back True
        ' when no single row matches, and the result is then 0.
        Const Reload As Boolean = True
        Dim bMeme_Param As Boolean = True

        ' Cache kept across calls by every caller of this function. The defaults 0, 0 and 0 mean a
        ' first call with both Carence and Duree equal to 0 is taken as a repeat and returns 0
        ' with bErr False without searching.
        Static PreviousCarence As Integer = 0
        Static PreviousDuree As Integer = 0
        ' Holds the last rate found, as a percentage, so a repeat call can reuse it.
        Static Bande As Decimal

        Dim bResult As Boolean = True
        Dim PrimeCalc As Decimal = 0.0
        Dim decResult As Decimal = 0.0
        Dim sWhere As String = ""
        Dim Trace_msg As String = ""

        Dim row As DataRow()

        ' Initialiser message
        Select Case g_s_Lang
            ' Only "F" and "A" build a message; any other language leaves Trace_msg empty, and the
            ' not-found box then shows just the function name.
            Case "F"
                Trace_msg = "Taux introuvable, " & " Durée = " & NbDuree.ToString & " , Carence = " & NbCarence.ToString & vbNewLine

            Case "A"
                Trace_msg = "Rate not found, " & " Duration = " & NbDuree.ToString & " , Carence = " & NbCarence.ToString & vbNewLine


        End Select

        ' Any change in either input forces a fresh search; identical inputs reuse the cached
        ' rate.
        Try
            ' Find row for Payment 
            If PreviousCarence <> NbCarence Then
                bMeme_Param = False
            End If
            If PreviousDuree <> NbDuree Then
                bMeme_Param = False
            End If

            If Not bMeme_Param Then
                'RECHERCHE: Carence, Duree, 

                sWhere = ""
                ' The integers go into the filter unquoted because both columns are compared as
                ' numbers; with Duree 60 and Carence 30 the filter reads (PageB_NbDuree = 60) AND
                ' (PageB_NbCarence = 30).
                sWhere = "(PageB_NbDuree = " & NbDuree.ToString & ")" _
                & (" AND (PageB_NbCarence = " & NbCarence.ToString & ")")

                row = m_dt_INV_B.Select(sWhere)
                ' No match and several matches are both handled as not found, so duplicate rows in
                ' the table surface as an error rather than an arbitrary choice.
                If row.Length = 1 Then
                    ' TROUVÉ Prime special - Beneficiaire
                    PrimeCalc = CType(row(0).Item("PageB_MtPrime_Plus"), Decimal)
                    ' The cache is only updated on success, so the next call with these inputs
                    ' skips the search.
                    PreviousCarence = NbCarence
                    PreviousDuree = NbDuree
                    Bande = PrimeCalc
                    bResult = False
                Else
                    ' PAS TROUVE - ERREUR
                    PrimeCalc = 0
                    ' An exception while converting the column to Decimal, for example on a null
                    ' value, is thrown before bResult is cleared, so bErr still comes back True.
                    bResult = True
                    Bande = 0
                    ' Setting both remembered values to 999 makes the next call search again even
                    ' with the same inputs, unless those inputs are themselves 999.
                    PreviousCarence = 999
                    PreviousDuree = 999
                    MsgBox(cMOD_NAME & vbNewLine & " Function   PAGE_CALC_INV_B_Prime_Acc_N_Integ()" & vbNewLine & Trace_msg, MsgBoxStyle.Exclamation, g_TitreMsgBox)
                End If
            ElseIf bMeme_Param = Reload Then
                ' Reached on every call whose inputs equal the cached ones, which reuses the rate
                ' found earlier.
                PrimeCalc = Bande
                bResult = False
            End If

            ' Reported as a fraction, the table percentage divided by 100;
            ' PAGE_GET_TAUX_INVAL_PARTIELLE multiplies it by 100 to get the percentage back.
            Taux_trace = PrimeCalc / 100

            decResult = MtCouv * (PrimeCalc / 100)

            ' The Decimal is passed to ArondirMtDecimal_2decimales as a Double, and its result is
            ' the function's return value.
            Return ArondirMtDecimal_2decimales(CDbl(decResult))

        Catch excGrave As Exception

            ' After this message the function ends without a Return, so the caller receives 0.
            MsgBox(cMOD_NAME & vbNewLine & " Function   PAGE_CALC_INV_B_Prime_Acc_N_Integ()" & vbNewLine & " Etape =  sEtape " & vbNewLine & excGrave.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)

        Finally
            ' Runs on every path, so bErr is always written: True unless a row was found or the
            ' cached rate was reused.
            bErr = bResult

        End Try

    End Function
    ''' <summary>
    ''' Same search, cache and formula as the table B function, applied to table C and its
    ''' PageC_MtPrime_Plus percentage; the Static cache here is separate, so calls to B never
    ''' refresh it.
    ''' </summary>
    Friend Function PAGE_CALC_INV_C_Prime_Acc_O_Integ(ByVal MtCouv As Decimal, ByVal NbCarence As Integer, _
                                                     ByVal NbDuree As Integer, _
                                                     ByRef Taux_trace As Decimal, _
                                                     ByRef bErr As Boolean) As Decimal
        Const Reload As Boolean = True
        Dim bMeme_Param As Boolean = True

        Static PreviousCarence As Integer = 0
        Static PreviousDuree As Integer = 0
        Static Bande As Decimal

        Dim bResult As Boolean = True
        Dim PrimeCalc As Decimal = 0.0
        Dim decResult As Decimal = 0.0
        Dim sWhere As String = ""
        Dim Trace_msg As String = ""

        Dim row As DataRow()

        ' Initialiser message
        Select Case g_s_Lang
            Case "F"
                Trace_msg = "Taux introuvable, " & " Durée = " & NbDuree.ToString & " , Carence = " & NbCarence.ToString & vbNewLine

            Case "A"
                Trace_msg = "Rate not found, " & " Duration = " & NbDuree.ToString & " , Carence = " & NbCarence.ToString & vbNewLine

        End Select

        Try
            ' Find row for Payment 
            If PreviousCarence <> NbCarence Then
                bMeme_Param = False
            End If
            If PreviousDuree <> NbDuree Then
                bMeme_Param = False
            End If

            If Not bMeme_Param Then
                'RECHERCHE: Carence, Duree, 

                sWhere = ""
                sWhere = "(PageC_NbDuree = " & NbDuree.ToString & ")" _
                & (" AND (PageC_NbCarence = " & NbCarence.ToString & ")")

                ' Table C must hold exactly one row for each duration and waiting-period pair.
                row = m_dt_INV_C.Select(sWhere)
                If row.Length = 1 Then
                    ' TROUVÉ Prime special - Beneficiaire
                    PrimeCalc = CType(row(0).Item("PageC_MtPrime_Plus"), Decimal)
                    PreviousCarence = NbCarence
                    PreviousDuree = NbDuree
                    Bande = PrimeCalc
                    bResult = False
                Else
                    ' PAS TROUVE - ERREUR
                    PrimeCalc = 0
                    bResult = True
                    Bande = 0
                    PreviousCarence = 999
                    PreviousDuree = 999
                    MsgBox(cMOD_NAME & vbNewLine & " Function   PAGE_CALC_INV_C_Prime_Acc_O_Integ()" & vbNewLine & Trace_msg, MsgBoxStyle.Exclamation, g_TitreMsgBox)
                End If
            ElseIf bMeme_Param = Reload Then
                PrimeCalc = Bande
                bResult = False
            End If

            ' Example: a rate of 1.8 on MtCouv 2000 gives a Taux_trace of 0.018 and 36 before the
            ' result is passed to ArondirMtDecimal_2decimales.
            Taux_trace = PrimeCalc / 100
            decResult = MtCouv * (PrimeCalc / 100)

            Return ArondirMtDecimal_2decimales(CDbl(decResult))

        Catch excGrave As Exception

            MsgBox(cMOD_NAME & vbNewLine & " Function   PAGE_CALC_INV_C_Prime_Acc_O_Integ()" & vbNewLine & " Etape =  sEtape " & vbNewLine & excGrave.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)

        Finally
            bErr = bResult

        End Try

    End Function
    ''' <summary>
    ''' Same pattern on table D, but the percentage is read from PageD_MtPrime rather than a _Plus
    ''' column; the caller supplies the coverage, duration and waiting period, and no age enters the
    ''' search.
    ''' </summary>
    Friend Function PAGE_CALC_INV_D_Acc_60ans_P(ByVal MtCouv As Decimal, ByVal NbCarence As Integer, _
                                               ByVal NbDuree As Integer, _
                                               ByRef Taux_trace As Decimal, _
                                               ByRef bErr As Boolean) As Decimal
        Const Reload As Boolean = True
        Dim bMeme_Param As Boolean = True

        Static PreviousCarence As Integer = 0
        Static PreviousDuree As Integer = 0
        Static Bande As Decimal

        Dim bResult As Boolean = True
        Dim PrimeCalc As Decimal = 0.0
        Dim decResult As Decimal = 0.0
        Dim sWhere As String = ""
        Dim Trace_msg As String = ""

        Dim row As DataRow()

        ' Initialiser message
        Select Case g_s_Lang
            Case "F"
                Trace_msg = "Taux introuvable, " & " Durée = " & NbDuree.ToString & " , Carence = " & NbCarence.ToString & vbNewLine

            Case "A"
                Trace_msg = "Rate not found, " & " Duration = " & NbDuree.ToString & " , Carence = " & NbCarence.ToString & vbNewLine
        End Select

        Try
            ' Find row for Payment 
            If PreviousCarence <> NbCarence Then
                bMeme_Param = False
            End If
            If PreviousDuree <> NbDuree Then
                bMeme_Param = False
            End If

            If Not bMeme_Param Then
                'RECHERCHE: Carence, Duree, 

                sWhere = ""
                sWhere = "(PageD_NbDuree = " & NbDuree.ToString & ")" _
                & (" AND (PageD_NbCarence = " & NbCarence.ToString & ")")

                ' A missing or duplicated duration and waiting-period pair in table D gives 0 and
                ' bErr True.
                row = m_dt_INV_D.Select(sWhere)
                If row.Length = 1 Then
                    ' TROUVÉ Prime special - Beneficiaire
                    PrimeCalc = CType(row(0).Item("PageD_MtPrime"), Decimal)
                    PreviousCarence = NbCarence
                    PreviousDuree = NbDuree
                    Bande = PrimeCalc
                    bResult = False
                Else
                    ' PAS TROUVE - ERREUR
                    PrimeCalc = 0
                    bResult = True
                    Bande = 0
                    PreviousCarence = 999
                    PreviousDuree = 999
                    MsgBox(cMOD_NAME & vbNewLine & " Function   PAGE_CALC_INV_D_Acc_60ans_P()" & vbNewLine & Trace_msg, MsgBoxStyle.Exclamation, g_TitreMsgBox)
                End If
            ElseIf bMeme_Param = Reload Then
                PrimeCalc = Bande
                bResult = False
            End If

            Taux_trace = PrimeCalc / 100
            ' The premium scales linearly with MtCouv: doubling the coverage doubles the value
            ' before the call to ArondirMtDecimal_2decimales.
            decResult = MtCouv * (PrimeCalc / 100)

            Return ArondirMtDecimal_2decimales(CDbl(decResult))

        Catch excGrave As Exception

            MsgBox(cMOD_NAME & vbNewLine & " Function   PAGE_CALC_INV_D_Acc_60ans_P()" & vbNewLine & " Etape =  sEtape " & vbNewLine & excGrave.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)

        Finally
            bErr = bResult

        End Try

    End Function
    ''' <summary>
    ''' Adds the insured's age to the table B pattern: the row must cover Age within its inclusive
    ''' minimum and maximum and match duration and waiting period exactly, and the cache key
    ''' includes Age, so each new age triggers a search.
    ''' </summary>
    Friend Function PAGE_CALC_INV_E_Mal_N_Integ(ByVal MtCouv As Decimal, _
                                                ByVal NbCarence As Integer, _
                                                ByVal NbDuree As Integer, _
                                                ByVal Age As Integer, _
                                                ByRef Taux_trace As Decimal, _
                                                ByRef bErr As Boolean) As Decimal
        Const Reload As Boolean = True
        Dim bMeme_Param As Boolean = True

        Static PreviousCarence As Integer = 0
        Static PreviousDuree As Integer = 0
        Static PreviousAge As Integer = 0
        Static Bande As Decimal

        Dim bResult As Boolean = True
        Dim PrimeCalc As Decimal = 0.0
        Dim decResult As Decimal = 0.0
        Dim sWhere As String = ""
        Dim Trace_msg As String = ""

        Dim row As DataRow()

        ' Initialiser message
        Select Case g_s_Lang
            Case "F"
                Trace_msg = "Taux introuvable, " & " Durée = " & NbDuree.ToString & " , Carence = " & _
                NbCarence.ToString & " , Age = " & Age.ToString & vbNewLine

            Case "A"
                Trace_msg = "Rate not found, " & " Duration = " & NbDuree.ToString & " , Carence = " & _
                NbCarence.ToString & " , Age = " & Age.ToString & vbNewLine
        End Select


        Try
            ' Find row for Payment 
            If PreviousCarence <> NbCarence Then
                bMeme_Param = False
            End If
            If PreviousDuree <> NbDuree Then
                bMeme_Param = False
            End If
            If PreviousAge <> Age Then
                bMeme_Param = False
            End If

            If Not bMeme_Param Then
                'RECHERCHE: Carence, Duree, 

                sWhere = ""
                ' With Age 45 the filter keeps rows whose age range contains 45, for example 41 to
                ' 50; overlapping ranges would give two rows and therefore a not-found error.
                sWhere = "(" & Age.ToString & " >= PageE_NbAgeMin) AND " _
                & "(" & Age.ToString & " <= PageE_NbAgeMax) AND" _
                & (" (PageE_NbDuree = " & NbDuree.ToString & ")") _
                & (" AND (PageE_NbCarence = " & NbCarence.ToString & ")")

                row = m_dt_INV_E.Select(sWhere)
                If row.Length = 1 Then
                    ' TROUVÉ Prime special - Beneficiaire
                    PrimeCalc = CType(row(0).Item("PageE_MtPrime_Plus"), Decimal)
                    PreviousCarence = NbCarence
                    PreviousDuree = NbDuree
                    PreviousAge = Age
                    Bande = PrimeCalc
                    bResult = False
                Else
                    ' PAS TROUVE - ERREUR
                    PrimeCalc = 0
                    bResult = True
                    Bande = 0
                    ' All three remembered values go to 999, so the next call searches again
                    ' whatever its inputs, unless all three are 999.
                    PreviousAge = 999
                    PreviousCarence = 999
                    PreviousDuree = 999
                    MsgBox(cMOD_NAME & vbNewLine & " Function   PAGE_CALC_INV_E_Mal_N_Integ()" & vbNewLine & Trace_msg, MsgBoxStyle.Exclamation, g_TitreMsgBox)
                End If
            ElseIf bMeme_Param = Reload Then
                PrimeCalc = Bande
                bResult = False
            End If

            Taux_trace = PrimeCalc / 100
            decResult = MtCouv * (PrimeCalc / 100)

            ' The age only selects the row; the formula is the same coverage times percentage over
            ' 100 used by the other INV functions.
            Return ArondirMtDecimal_2decimales(CDbl(decResult))

        Catch excGrave As Exception
            MsgBox(cMOD_NAME & vbNewLine & " Function   PAGE_CALC_INV_E_Mal_N_Integ()" & vbNewLine & " Etape =  sEtape " & vbNewLine & excGrave.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)

        Finally
            bErr = bResult

        End Try

    End Function
    ''' <summary>
    ''' Identical to the table E function but reads table F and PageF_MtPrime_Plus; its own Static
    ''' cache is independent of the one in the table E function.
    ''' </summary>
    Friend Function PAGE_CALC_INV_F_Mal_O_Integ(ByVal MtCouv As Decimal, _
                                               ByVal NbCarence As Integer, _
                                               ByVal NbDuree As Integer, _
                                               ByVal Age As Integer, _
                                               ByRef Taux_trace As Decimal, _
                                                ByRef bErr As Boolean) As Decimal
        Const Reload As Boolean = True
        Dim bMeme_Param As Boolean = True

        Static PreviousCarence As Integer = 0
        Static PreviousDuree As Integer = 0
        Static PreviousAge As Integer = 0
        Static Bande As Decimal

        Dim bResult As Boolean = True
        Dim PrimeCalc As Decimal = 0.0
        Dim decResult As Decimal = 0.0
        Dim sWhere As String = ""
        Dim Trace_msg As String = ""

        Dim row As DataRow()

        ' Initialiser message
        Select Case g_s_Lang
            Case "F"
                Trace_msg = "Taux introuvable, " & " Durée = " & NbDuree.ToString & " , Carence = " & _
                NbCarence.ToString & " , Age = " & Age.ToString & vbNewLine

            Case "A"
                Trace_msg = "Rate not found, " & " Duration = " & NbDuree.ToString & " , Carence = " & _
                NbCarence.ToString & " , Age = " & Age.ToString & vbNewLine
        End Select

        Try
            ' Find row for Payment 
            If PreviousCarence <> NbCarence Then
                bMeme_Param = False
            End If
            If PreviousDuree <> NbDuree Then
                bMeme_Param = False
            End If
            If PreviousAge <> Age Then
                bMeme_Param = False
            End If

            If Not bMeme_Param Then
                'RECHERCHE: Carence, Duree, 

                sWhere = ""
                ' Age sits on the left of each comparison, so the bounds are inclusive at both
                ' ends: an age equal to PageF_NbAgeMax still matches that row.
                sWhere = "(" & Age.ToString & " >= PageF_NbAgeMin) AND " _
                & "(" & Age.ToString & " <= PageF_NbAgeMax) AND" _
                & (" (PageF_NbDuree = " & NbDuree.ToString & ")") _
                & (" AND (PageF_NbCarence = " & NbCarence.ToString & ")")

                row = m_dt_INV_F.Select(sWhere)
                If row.Length = 1 Then
                    ' TROUVÉ Prime special - Beneficiaire
                    PrimeCalc = CType(row(0).Item("PageF_MtPrime_Plus"), Decimal)
                    PreviousCarence = NbCarence
                    PreviousDuree = NbDuree
                    PreviousAge = Age
                    Bande = PrimeCalc
                    bResult = False
                Else
                    ' PAS TROUVE - ERREUR
                    PrimeCalc = 0
                    bResult = True
                    Bande = 0
                    PreviousAge = 999
                    PreviousCarence = 999
                    PreviousDuree = 999
                    MsgBox(cMOD_NAME & vbNewLine & " Function   PAGE_CALC_INV_F_Mal_O_Integ()" & vbNewLine & Trace_msg, MsgBoxStyle.Exclamation, g_TitreMsgBox)
                End If
            ElseIf bMeme_Param = Reload Then
                PrimeCalc = Bande
                bResult = False
            End If

            Taux_trace = PrimeCalc / 100
            decResult = MtCouv * (PrimeCalc / 100)

            Return ArondirMtDecimal_2decimales(CDbl(decResult))

        Catch excGrave As Exception
            MsgBox(cMOD_NAME & vbNewLine & " Function   PAGE_CALC_INV_F_Mal_O_Integ()" & vbNewLine & " Etape =  sEtape " & vbNewLine & excGrave.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)

        Finally
            bErr = bResult

        End Try

    End Function
    ''' <summary>
    ''' Collects four partial-disability percentages for a 60-month duration and a 30-day waiting
    ''' period by calling the B, C, E and F functions with a nominal coverage of 1000. The rates are
    ''' returned through the ByRef arguments; the function's own value is always 0. B and C do not
    ''' depend on age and are fetched on the first call only, while E and F are fetched again
    ''' whenever Age changes.
    ''' </summary>
    Friend Function PAGE_GET_TAUX_INVAL_PARTIELLE(ByVal Age As Integer, _
                                                 ByRef Taux_traceB As Decimal, _
                                                 ByRef Taux_traceC As Decimal, _
                                                 ByRef Taux_traceE As Decimal, _
                                                 ByRef Taux_traceF As Decimal, _
                                                 ByRef bErr As Boolean) As Decimal
        Dim bPas_Meme_Age As Boolean = True
        Dim bResult As Boolean = False
        Dim nb_errors As Integer = 0

        ' Statics keep the four rates between calls so later calls can return them without any
        ' lookup.
        Static PreviousAge As Integer = 0
        Static NbAppels As Integer = 0
        Static Taux_B As Decimal
        Static Taux_C As Decimal
        Static Taux_E As Decimal
        Static Taux_F As Decimal

        Dim decTaux_B As Decimal = 0.0
        Dim decTaux_C As Decimal = 0.0
        Dim decTaux_E As Decimal = 0.0
        Dim decTaux_F As Decimal = 0.0
        Dim decResult As Decimal = 0.0
        Dim sWhere As String = ""
        Dim Trace_msg As String = ""

        ' Initialiser message
        Select Case g_s_Lang
            Case "F"
                Trace_msg = "Taux introuvable, " & " Durée = " & g_i_PAG_Duree_5a.ToString & " , Carence = " & g_i_PAG_Carence_30.ToString & " , Age = " & Age.ToString & vbNewLine

            Case "A"
                Trace_msg = "Rate not found, " & " Duration = " & g_i_PAG_Duree_5a.ToString & " , Carence = " & g_i_PAG_Carence_30.ToString & " , Age = " & Age.ToString & vbNewLine
        End Select

        Try
            nb_errors = 0
            ' Counts calls; it goes back to 0 after any error, so the next call fetches B and C
            ' again.
            NbAppels += 1
            If NbAppels = 1 Then
                ' petite exception ici
                ' Charger la cache ----- INVALIDITé PARTIELLE ----
                decResult = PAGE_CALC_INV_B_Prime_Acc_N_Integ(1000, 30, 60, decTaux_B, bResult)
                If bResult Then
                    nb_errors += 1
                End If
                ' The callees report a fraction, so multiplying by 100 restores the table
                ' percentage: a stored 2.5 comes back as 0.025 and is kept as 2.5.
                Taux_B = decTaux_B * 100

                decResult = PAGE_CALC_INV_C_Prime_Acc_O_Integ(1000, 30, 60, decTaux_C, bResult)
                If bResult Then
                    nb_errors += 1
                End If
                Taux_C = decTaux_C * 100

                ' Forces the age test below to fetch E and F on the first call even when Age
                ' matches the initial PreviousAge of 0.
                PreviousAge = 999
            End If

            ' bPas_Meme_Age becomes False when the age differs, so the block below runs when the
            ' age has changed.
            If PreviousAge <> Age Then
                bPas_Meme_Age = False
            End If

            If Not bPas_Meme_Age Then
                decResult = PAGE_CALC_INV_E_Mal_N_Integ(1000, 30, 60, Age, decTaux_E, bResult)
                If bResult Then
                    nb_errors += 1
                End If
                Taux_E = decTaux_E * 100

                decResult = PAGE_CALC_INV_F_Mal_O_Integ(1000, 30, 60, Age, decTaux_F, bResult)
                If bResult Then
                    nb_errors += 1
                End If
                Taux_F = decTaux_F * 100
                PreviousAge = Age
            End If

            ' The result is returned only through the four ByRef rates; Nothing for a Decimal is
            ' 0.
            Return Nothing

        Catch excGrave As Exception
            MsgBox(cMOD_NAME & vbNewLine & " Function   PAGE_GET_TAUX_INVAL_PARTIELLE()" & vbNewLine & " Etape =  sEtape " & vbNewLine & excGrave.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)
            Return Nothing

        Finally
            ' bErr is only ever set to True here; when every lookup succeeds the caller's variable
            ' keeps the value it had before the call.
            If nb_errors > 0 Then
                bErr = True
                ' Clearing the counter and the age forces all four lookups again on the next call
                ' instead of serving zeroed cached rates.
                NbAppels = 0                'force reload
                PreviousAge = 999
                Taux_B = Nothing
                Taux_C = Nothing
                Taux_E = Nothing
                Taux_F = Nothing
            End If
            ' Written on every path, so after an error the caller receives four zeros.
            Taux_traceB = Taux_B
            Taux_traceC = Taux_C
            Taux_traceE = Taux_E
            Taux_traceF = Taux_F

        End Try
    End Function
    ''' <summary>
    ''' Returns a flat premium for accident expense refunds: the single row whose inclusive age
    ''' range contains Age is found, and Protection picks which of its four premium columns is used.
    ''' There is no multiplication, and Taux_trace receives the same amount as the result. The cache
    ''' key is Age and Protection, and bErr is True only when no single row covers the age.
    ''' </summary>
    Friend Function PAGE_CALC_HOS_G_Remb_Frais_Acc(ByVal Age As Integer, ByVal Protection As String, _
                                                             ByRef Taux_trace As Decimal, _
                                                             ByRef bErr As Boolean) As Decimal
        Static PreviousProtection As String = ""
        Static PreviousAge As Integer = 0
        Static Bande As Decimal

        Const Reload As Boolean = True

        Dim bErrCalc As Boolean = True
        Dim bMeme_Param As Boolean = True

        Dim PrimeCalc As Decimal = 0.0
        Dim decResult As Decimal = 0.0
        Dim sWhere As String = ""
        Dim Trace_msg As String = ""
        Dim row As DataRow()

        ' Initialiser message
        Select Case g_s_Lang
            Case "F"
                Trace_msg = "Taux introuvable, " & " Protection = " & Protection _
                & " , Age = " & Age.ToString & vbNewLine

            Case "A"
                Trace_msg = "Rate not found, " & " Protection = " & Protection.ToString _
                & " , Age = " & Age.ToString & vbNewLine
        End Select

        Try
            ' Because of Option Compare Text, "F" and "f" count as the same protection and share
            ' the cache entry.
            If PreviousProtection <> Protection Then
                bMeme_Param = False
            End If
            If PreviousAge <> Age Then
                bMeme_Param = False
            End If

            If Not bMeme_Param Then
                ' Find row for Payment 
                'RECHERCHE:  Age  

                sWhere = ""
                ' Only the age is filtered; the protection choice happens after the row is found,
                ' so one row per age band serves all four protection types.
                sWhere = "(" & Age.ToString & " >= PageG_NbAgeMin) AND " _
                & "(" & Age.ToString & " <= PageG_NbAgeMax)"

                row = m_dt_RembFrA.Select(sWhere)
                If row.Length = 1 Then
                    Select Case Protection
                        Case g_PAG_Protect_Individuelle
                            PrimeCalc = CType(row(0).Item("PageG_MtPrimeIndividuelle"), Decimal)
                        Case g_PAG_Protect_Familiale
                            PrimeCalc = CType(row(0).Item("PageG_MtPrimeFamiliale"), Decimal)

                        Case g_PAG_Protect_Couple
                            PrimeCalc = CType(row(0).Item("PageG_MtPrimeCouple"), Decimal)

                        Case g_PAG_Protect_Mono
                            PrimeCalc = CType(row(0).Item("PageG_MtPrimeMono"), Decimal)

                        ' A Protection outside the four codes leaves PrimeCalc at 0, and that 0 is
                        ' cached and reported with bErr False.
                        Case Else
                            'ne devrait pas passer ici
                    End Select
                    PreviousProtection = Protection
                    PreviousAge = Age
                    Bande = PrimeCalc
                    bErrCalc = False
                Else
                    ' PAS TROUVE - ERREUR
                    PrimeCalc = 0
                    Bande = 0
                    bErrCalc = True
                    ' The empty protection and age 999 make the next call search again.
                    PreviousProtection = ""
                    PreviousAge = 999                           'erreur provoquée, IMP. 999 <> 0
                    MsgBox(cMOD_NAME & vbNewLine & " Function  PAGE_CALC_HOS_G_Remb_Frais_Acc()" & vbNewLine & Trace_msg, MsgBoxStyle.Exclamation, g_TitreMsgBox)
                End If
            ElseIf bMeme_Param = Reload Then
                PrimeCalc = Bande
                bErrCalc = False
            End If

            ' Bande equals PrimeCalc on both branches above, so returning Bande gives the same
            ' value.
            decResult = ArondirMtDecimal_2decimales(CDbl(Bande))
            Return decResult

        Catch excGrave As Exception
            MsgBox(cMOD_NAME & vbNewLine & " Function  PAGE_CALC_HOS_G_Remb_Frais_Acc()" & vbNewLine & " Etape =  sEtape " & vbNewLine & excGrave.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)

        Finally
            ' On the exception path Bande may still hold the previous call's amount, and that
            ' amount is what reaches Taux_trace.
            Taux_trace = Bande
            bErr = bErrCalc

        End Try
    End Function
    ''' <summary>
    ''' Accident-or-illness expense refund premium: same age-band search as table G on table H, but
    ''' an individual cover is priced by sex, so Sexe joins Age and Protection in the cache key even
    ''' when another protection type is chosen.
    ''' </summary>
    Friend Function PAGE_CALC_HOS_H_Remb_Frais_Acc_Mal(ByVal Age As Integer,
                                                       ByVal Sexe As String,
                                                         ByVal Protection As String,
                                                         ByRef Taux_trace As Decimal,
                                                         ByRef bErr As Boolean) As Decimal
        Static PreviousProtection As String = ""
        Static PreviousAge As Integer = 0
        Static PreviousSexe As String = ""
        Static Bande As Decimal

        Const Reload As Boolean = True

        Dim bErrCalc As Boolean = True
        Dim bMeme_Param As Boolean = True


        Dim PrimeCalc As Decimal = 0.0
        Dim decResult As Decimal = 0.0
        Dim sWhere As String = ""
        Dim Trace_msg As String = ""
        Dim row As DataRow()

        ' Initialiser message
        Select Case g_s_Lang
            Case "F"
                Trace_msg = "Taux introuvable, " & " Protection = " & Protection _
                & " , Age = " & Age.ToString & vbNewLine

            Case "A"
                Trace_msg = "Rate not found, " & " Protection = " & Protection.ToString _
                & " , Age = " & Age.ToString & vbNewLine
        End Select

        Try
            If PreviousProtection <> Protection Then
                bMeme_Param = False
            End If
            If PreviousAge <> Age Then
                bMeme_Param = False
            End If
            ' Sexe is the screen value ("H" or "F"), not the converted code produced by
            ' GET_CAPS_CdSexe.
            If PreviousSexe <> Sexe Then
                bMeme_Param = False
            End If

            If Not bMeme_Param Then
                ' Find row for Payment 
                'RECHERCHE:  Age  

                sWhere = ""
                sWhere = "(" & Age.ToString & " >= PageH_NbAgeMin) AND " _
                & "(" & Age.ToString & " <= PageH_NbAgeMax)"

                row = m_dt_RembFrAouM.Select(sWhere)
                If row.Length = 1 Then
                    Select Case Protection
                        Case g_PAG_Protect_Individuelle
                            ' For an individual cover, any Sexe other than "H" or "F" leaves the
                            ' premium at 0 with bErr False.
                            If Sexe = "H" Then
                                PrimeCalc = CType(row(0).Item("PageH_MtPrimeIndiv_Homme"), Decimal)
                            End If
                            If Sexe = "F" Then
                                PrimeCalc = CType(row(0).Item("PageH_MtPrimeIndiv_Femme"), Decimal)
                            End If
                        Case g_PAG_Protect_Familiale
                            PrimeCalc = CType(row(0).Item("PageH_MtPrimeFamiliale"), Decimal)

                        Case g_PAG_Protect_Couple
                            PrimeCalc = CType(row(0).Item("PageH_MtPrimeCouple"), Decimal)

                        Case g_PAG_Protect_Mono
                            PrimeCalc = CType(row(0).Item("PageH_MtPrimeMono"), Decimal)

                        Case Else
                            'ne devrait pas passer ici
                    End Select
                    PreviousProtection = Protection
                    PreviousAge = Age
                    PreviousSexe = Sexe
                    Bande = PrimeCalc
                    bErrCalc = False
                Else
                    ' PAS TROUVE - ERREUR
                    PrimeCalc = 0
                    Bande = 0
                    bErrCalc = True
                    PreviousAge = 999                           'erreur provoquée, IMP. 999 <> 0
                    PreviousProtection = ""
                    PreviousSexe = ""
                    MsgBox(cMOD_NAME & vbNewLine & " Function   PAGE_CALC_HOS_H_Remb_Frais_Acc_Mal()" & vbNewLine & Trace_msg, MsgBoxStyle.Exclamation, g_TitreMsgBox)
                End If
            ElseIf bMeme_Param = Reload Then
                PrimeCalc = Bande
                bErrCalc = False
            End If

            decResult = ArondirMtDecimal_2decimales(CDbl(Bande))
            Return decResult


        Catch excGrave As Exception
            MsgBox(cMOD_NAME & vbNewLine & " Function   PAGE_CALC_HOS_H_Remb_Frais_Acc_Mal()" & vbNewLine & " Etape =  sEtape " & vbNewLine & excGrave.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)

        Finally
            Taux_trace = Bande
            bErr = bErrCalc

        End Try

    End Function
    ''' <summary>
    ''' Daily-allowance premium for accident hospitalisation: the row must cover Age within its
    ''' inclusive range and carry exactly MtIndem as its daily indemnity. The amount in
    ''' PageI_MtPrime is returned as is, and also through Taux_trace. An indemnity level missing
    ''' from the table for that age gives 0 and bErr True.
    ''' </summary>
    Friend Function PAGE_CALC_HOS_I_Hosp_Acc(ByVal MtIndem As Integer, ByVal Age As Integer, _
                                                  ByRef Taux_trace As Decimal, _
                                                  ByRef bErr As Boolean) As Decimal

        Static PreviousMtIndem As Integer = 0
        Static PreviousAge As Integer = 0
        Static Bande As Decimal

        Const Reload As Boolean = True

        Dim bErrCalc As Boolean = True
        Dim bMeme_Param As Boolean = True

        Dim PrimeCalc As Decimal = 0.0
        Dim decResult As Decimal = 0.0
        Dim sWhere As String = ""
        Dim Trace_msg As String = ""
        Dim row As DataRow()

        ' Initialiser message
        Select Case g_s_Lang
            Case "F"
                Trace_msg = "Taux introuvable, " & " Imdemnité = " & MtIndem.ToString _
                & " , Age = " & Age.ToString & vbNewLine

            Case "A"
                Trace_msg = "Rate not found, " & " Imdemnity = " & MtIndem.ToString _
                & " , Age = " & Age.ToString & vbNewLine
        End Select

        Try
            If PreviousMtIndem <> MtIndem Then
                bMeme_Param = False
            End If
            If PreviousAge <> Age Then
                bMeme_Param = False
            End If

            If Not bMeme_Param Then
                ' Find row for Payment 
                'RECHERCHE:  INDEMNITE, Age  

                sWhere = ""
                ' For Age 30 and MtIndem 50 the filter is (30 >= PageI_NbAgeMin) AND (30 <=
                ' PageI_NbAgeMax) AND (PageI_MtIndemniteParJour = 50).
                sWhere = "(" & Age.ToString & " >= PageI_NbAgeMin) AND " _
                         & "(" & Age.ToString & " <= PageI_NbAgeMax) AND" _
                         & (" (PageI_MtIndemniteParJour = " & MtIndem.ToString & ")")

                row = m_dt_HospA.Select(sWhere)
                If row.Length = 1 Then
                    PrimeCalc = CType(row(0).Item("PageI_MtPrime"), Decimal)
                    PreviousMtIndem = MtIndem
                    PreviousAge = Age
                    Bande = PrimeCalc
                    bErrCalc = False
                Else
                    ' PAS TROUVE - ERREUR
                    PrimeCalc = 0
                    Bande = 0
                    bErrCalc = True
                    PreviousAge = 999                           'erreur provoquée, IMP. 999 <> 0
                    ' With both remembered values at 999, the next call searches again unless its
                    ' age and indemnity are both 999.
                    PreviousMtIndem = 999                       'erreur provoquée, IMP. 999 <> 0

                    MsgBox(cMOD_NAME & vbNewLine & " Function   PAGE_CALC_HOS_I_Hosp_Acc()" & vbNewLine & Trace_msg, MsgBoxStyle.Exclamation, g_TitreMsgBox)
                End If
            ElseIf bMeme_Param = Reload Then
                PrimeCalc = Bande
                bErrCalc = False
            End If

            decResult = ArondirMtDecimal_2decimales(CDbl(Bande))
            Return decResult

        Catch excGrave As Exception
            MsgBox(cMOD_NAME & vbNewLine & " Function   PAGE_CALC_HOS_I_Hosp_Acc()" & vbNewLine & " Etape =  sEtape " & vbNewLine & excGrave.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)

        Finally
            Taux_trace = Bande
            bErr = bErrCalc

        End Try
    End Function
    ''' <summary>
    ''' Same as the accident daily-allowance function, but reads table J, which covers accident or
    ''' illness; its Static cache is separate, so it never reuses a premium found in table I.
    ''' </summary>
    Friend Function PAGE_CALC_HOS_J_Hosp_Acc_Mal(ByVal MtIndem As Integer, ByVal Age As Integer, _
                                                  ByRef Taux_trace As Decimal, _
                                                  ByRef bErr As Boolean) As Decimal

        Static PreviousMtIndem As Integer = 0
        Static PreviousAge As Integer = 0
        Static Bande As Decimal

        Const Reload As Boolean = True

        Dim bErrCalc As Boolean = True
        Dim bMeme_Param As Boolean = True

        Dim PrimeCalc As Decimal = 0.0
        Dim decResult As Decimal = 0.0
        Dim sWhere As String = ""
        Dim Trace_msg As String = ""
        Dim row As DataRow()

        ' Initialiser message
        Select Case g_s_Lang
            Case "F"
                Trace_msg = "Taux introuvable, " & " Imdemnité = " & MtIndem.ToString _
                & " , Age = " & Age.ToString & vbNewLine

            Case "A"
                Trace_msg = "Rate not found, " & " Imdemnity = " & MtIndem.ToString _
                & " , Age = " & Age.ToString & vbNewLine
        End Select

        Try
            If PreviousMtIndem <> MtIndem Then
                bMeme_Param = False
            End If
            If PreviousAge <> Age Then
                bMeme_Param = False
            End If

            If Not bMeme_Param Then
                ' Find row for Payment 
                'RECHERCHE:  INDEMNITE, Age  

                sWhere = ""
                sWhere = "(" & Age.ToString & " >= PageJ_NbAgeMin) AND " _
                         & "(" & Age.ToString & " <= PageJ_NbAgeMax) AND" _
                         & (" (PageJ_MtIndemniteParJour = " & MtIndem.ToString & ")")

                ' Table J needs exactly one row per age band and daily indemnity; a duplicated
                ' pair is reported as not found.
                row = m_dt_HospAouM.Select(sWhere)
                If row.Length = 1 Then
                    PrimeCalc = CType(row(0).Item("PageJ_MtPrime"), Decimal)
                    PreviousMtIndem = MtIndem
                    PreviousAge = Age
                    Bande = PrimeCalc
                    bErrCalc = False
                Else
                    ' PAS TROUVE - ERREUR
                    PrimeCalc = 0
                    Bande = 0
                    bErrCalc = True
                    PreviousAge = 999                           'erreur provoquée, IMP. 999 <> 0
                    PreviousMtIndem = 999                       'erreur provoquée, IMP. 999 <> 0

                    MsgBox(cMOD_NAME & vbNewLine & " Function   PAGE_CALC_HOS_J_Hosp_Acc_Mal()" & vbNewLine & Trace_msg, MsgBoxStyle.Exclamation, g_TitreMsgBox)
                End If
            ElseIf bMeme_Param = Reload Then
                PrimeCalc = Bande
                bErrCalc = False
            End If

            decResult = ArondirMtDecimal_2decimales(CDbl(Bande))
            Return decResult

        Catch excGrave As Exception
            MsgBox(cMOD_NAME & vbNewLine & " Function   PAGE_CALC_HOS_J_Hosp_Acc_Mal()" & vbNewLine & " Etape =  sEtape " & vbNewLine & excGrave.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)

        Finally
            Taux_trace = Bande
            bErr = bErrCalc

        End Try
    End Function
    ''' <summary>
    ''' Accidental death and mutilation premium: both indemnity amounts must match a row exactly,
    ''' and Age must fall within that row's inclusive range. The row's flat PageK_MtPrime is
    ''' returned and copied to Taux_trace; the cache key is all three inputs.
    ''' </summary>
    Friend Function PAGE_CALC_HOS_K_DecesMutil(ByVal Age As Integer, ByVal MtIndemDeces As Integer, ByVal MtIndemMutil As Integer, _
                                                     ByRef Taux_trace As Decimal, _
                                                     ByRef bErr As Boolean) As Decimal

        Static PreviousAge As Integer = 0
        Static PreviousMtDeces As Integer = 0
        Static PreviousMtMutil As Integer = 0
        Static Bande As Decimal

        Const Reload As Boolean = True

        Dim bErrCalc As Boolean = True
        Dim bMeme_Param As Boolean = True

        Dim PrimeCalc As Decimal = 0.0
        Dim decResult As Decimal = 0.0
        Dim sWhere As String = ""
        Dim Trace_msg As String = ""
        Dim row As DataRow()

        ' Initialiser message
        Select Case g_s_Lang
            Case "F"
                Trace_msg = "Taux introuvable, " & " Montant Deces = " & MtIndemDeces.ToString & " Montant Mutil = " & MtIndemMutil.ToString _
                & " , Age = " & Age.ToString & vbNewLine

            Case "A"
                Trace_msg = "Rate not found, " & " Death Amount = " & MtIndemDeces.ToString & " Mutil Amount= " & MtIndemMutil.ToString _
                   & " , Age = " & Age.ToString & vbNewLine
        End Select

        Try

            If PreviousMtDeces <> MtIndemDeces Then
                bMeme_Param = False
            End If
            If PreviousMtMutil <> MtIndemMutil Then
                bMeme_Param = False
            End If
            If PreviousAge <> Age Then
                bMeme_Param = False
            End If


            If Not bMeme_Param Then
                ' Find row for Payment 
                'RECHERCHE:  mtdeces, mtMutil, Age  

                sWhere = ""
                ' The amounts sit on the left of each equality; this reads the same as column =
                ' value, and the filter needs all four conditions to hold.
                sWhere = "(" & Age.ToString & " >= PageK_NbAgeMin) AND " _
                 & "(" & Age.ToString & " <= PageK_NbAgeMax) AND " _
                 & "(" & MtIndemDeces.ToString & " = PageK_MtIndemniteDeces) AND " _
                 & "(" & MtIndemMutil.ToString & " = PageK_MtIndemniteMutilation)"

                row = m_dt_DecesMutil.Select(sWhere)
                If row.Length = 1 Then
                    PrimeCalc = CType(row(0).Item("PageK_MtPrime"), Decimal)
                    PreviousAge = Age
                    PreviousMtDeces = MtIndemDeces
                    PreviousMtMutil = MtIndemMutil
                    Bande = PrimeCalc
                    bErrCalc = False
                Else
                    ' PAS TROUVE - ERREUR
                    PrimeCalc = 0
                    Bande = 0
                    bErrCalc = True
                    PreviousAge = 999                           'erreur provoquée, IMP. 999 <> 0
                    ' The amounts go back to 0 rather than 999, and Age to 999, so a retry with
                    ' any age other than 999 searches again.
                    PreviousMtDeces = 0
                    PreviousMtMutil = 0
                    MsgBox(cMOD_NAME & vbNewLine & " Function   PAGE_CALC_HOS_K_DecesMutil()" & vbNewLine & Trace_msg, MsgBoxStyle.Exclamation, g_TitreMsgBox)
                End If
            ElseIf bMeme_Param = Reload Then
                PrimeCalc = Bande
                bErrCalc = False
            End If

            decResult = ArondirMtDecimal_2decimales(CDbl(Bande))
            Return decResult

        Catch excGrave As Exception
            MsgBox(cMOD_NAME & vbNewLine & " Function   PAGE_CALC_HOS_K_DecesMutil()" & vbNewLine & " Etape =  sEtape " & vbNewLine & excGrave.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)

        Finally
            Taux_trace = Bande
            bErr = bErrCalc

        End Try
    End Function
    ''' <summary>
    ''' Life insurance premium looked up by age band, sex, smoker status and indemnity amount in
    ''' table L; the four values form the cache key, and the flat PageL_MtPrime amount is returned
    ''' and copied to Taux_trace.
    ''' </summary>
    Friend Function PAGE_CALC_HOS_L_AssVie(ByVal Age As Integer, ByVal Sexe As String, ByVal Fumeur As String, ByVal MtIndem As Integer, _
                                                   ByRef Taux_trace As Decimal, ByRef bErr As Boolean) As Decimal

        Static PreviousAge As Integer = 0
        Static PreviousSexe As String = ""
        Static PreviousFumeur As String = ""
        Static PreviousMtIndem As Integer = 0
        Static Bande As Decimal

        Const Reload As Boolean = True

        Dim bErrCalc As Boolean = True
        Dim bMeme_Param As Boolean = True

        Dim PrimeCalc As Decimal = 0.0
        Dim decResult As Decimal = 0.0
        Dim sWhere As String = ""
        Dim Trace_msg As String = ""
        Dim row As DataRow()

        ' Initialiser message
        Select Case g_s_Lang
            Case "F"
                Trace_msg = "Taux introuvable, " & " Sexe = " & Sexe & ", Fumeur = " & Fumeur _
                & " Indemnite = " & MtIndem.ToString & " , Age = " & Age.ToString & vbNewLine

            Case "A"
                Trace_msg = "Rate not found, " & " Sexe = " & Sexe & ", Smoker = " & Fumeur _
                & " Indemnity = " & MtIndem.ToString & " , Age = " & Age.ToString & vbNewLine
        End Select

        Try

            If PreviousAge <> Age Then
                bMeme_Param = False
            End If
            If PreviousSexe <> Sexe Then
                bMeme_Param = False
            End If
            If PreviousFumeur <> Fumeur Then
                bMeme_Param = False
            End If
            If PreviousMtIndem <> MtIndem Then
                bMeme_Param = False
            End If


            If Not bMeme_Param Then
                ' Find row for Payment 
                'RECHERCHE:  Age, Sexe, Fumeur, MtIndem
                sWhere = ""
                ' Sexe and Fumeur are placed between single quotes as string literals, so they
                ' must not contain a quote character, and they must be written the way table L
                ' stores them, because no conversion is applied here.
                sWhere = "(" & Age.ToString & " >= PageL_NbAgeMin) AND " _
                 & "(" & Age.ToString & " <= PageL_NbAgeMax) AND " _
                 & "('" & Sexe & "' = PageL_Sexe) AND " _
                 & "('" & Fumeur & "' = PageL_Fumeur) AND " _
                 & "(" & MtIndem.ToString & " = PageL_MtIndemnite)"

                row = m_dt_AssVie.Select(sWhere)
                If row.Length = 1 Then
                    PrimeCalc = CType(row(0).Item("PageL_MtPrime"), Decimal)
                    PreviousAge = Age
                    PreviousSexe = Sexe
                    PreviousFumeur = Fumeur
                    PreviousMtIndem = MtIndem
                    Bande = PrimeCalc
                    bErrCalc = False
                Else
                    ' PAS TROUVE - ERREUR
                    PrimeCalc = 0
                    Bande = 0
                    bErrCalc = True
                    PreviousAge = 999                           'erreur provoquée, IMP. 999 <> 0
                    PreviousSexe = ""
                    PreviousFumeur = ""
                    PreviousMtIndem = 0
                    MsgBox(cMOD_NAME & vbNewLine & " Function   PAGE_CALC_HOS_L_AssVie" & vbNewLine & Trace_msg, MsgBoxStyle.Exclamation, g_TitreMsgBox)
                End If
            ElseIf bMeme_Param = Reload Then
                PrimeCalc = Bande
                bErrCalc = False
            End If

            decResult = ArondirMtDecimal_2decimales(CDbl(Bande))
            Return decResult

        Catch excGrave As Exception
            MsgBox(cMOD_NAME & vbNewLine & " Function   PAGE_CALC_HOS_L_AssVie" & vbNewLine & " Etape =  sEtape " & vbNewLine & excGrave.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)

        Finally
            Taux_trace = Bande
            bErr = bErrCalc

        End Try
    End Function
    ''' <summary>
    ''' Fracture cover premium: the row is chosen by inclusive age band and CodeIndemnite, then
    ''' Protection picks one of four premium columns. The cache key is all three inputs, and the
    ''' amount is returned as is and through Taux_trace.
    ''' </summary>
    Friend Function PAGE_CALC_HOS_M_Fracture(ByVal Age As Integer, ByVal Protection As String, ByVal CodeIndemnite As String, _
                                                  ByRef Taux_trace As Decimal, _
                                                  ByRef bErr As Boolean) As Decimal

        Static PreviousProtection As String = ""
        Static PreviousAge As Integer = 0
        Static PreviousCodeIndemnite As String = ""
        Static Bande As Decimal

        Const Reload As Boolean = True

        Dim bErrCalc As Boolean = True
        Dim bMeme_Param As Boolean = True

        Dim PrimeCalc As Decimal = 0.0
        Dim decResult As Decimal = 0.0
        Dim sWhere As String = ""
        Dim Trace_msg As String = ""
        Dim row As DataRow()

        ' Initialiser message
        Select Case g_s_Lang
            Case "F"
                Trace_msg = "Taux introuvable, " & " Protection = " & Protection & " Indemnite = " & CodeIndemnite _
                & " , Age = " & Age.ToString & vbNewLine

            Case "A"
                Trace_msg = "Rate not found, " & " Protection = " & Protection & " Indemnity = " & CodeIndemnite _
                & " , Age = " & Age.ToString & vbNewLine
        End Select

        Try

            If PreviousProtection <> Protection Then
                bMeme_Param = False
            End If
            If PreviousCodeIndemnite <> CodeIndemnite Then
                bMeme_Param = False
            End If
            If PreviousAge <> Age Then
                bMeme_Param = False
            End If

            If Not bMeme_Param Then
                ' Find row for Payment 
                'RECHERCHE:  Age, Protection
                sWhere = ""
                ' Protection is not part of the filter, so table M must hold exactly one row per
                ' age band and indemnity code.
                sWhere = "(" & Age.ToString & " >= PageM_NbAgeMin) AND " _
                 & "(" & Age.ToString & " <= PageM_NbAgeMax) AND " _
                 & "('" & CodeIndemnite & "' = PageM_CdIndemnite)"

                row = m_dt_Fracture.Select(sWhere)
                If row.Length = 1 Then
                    ' There is no Case Else: an unknown protection code yields 0, which is cached
                    ' with bErr False.
                    Select Case Protection
                        Case g_PAG_Protect_Individuelle
                            PrimeCalc = CType(row(0).Item("PageM_MtPrimeIndiv"), Decimal)

                        Case g_PAG_Protect_Familiale
                            PrimeCalc = CType(row(0).Item("PageM_MtPrimeFamil"), Decimal)

                        Case g_PAG_Protect_Couple
                            PrimeCalc = CType(row(0).Item("PageM_MtPrimeCouple"), Decimal)

                        Case g_PAG_Protect_Mono
                            PrimeCalc = CType(row(0).Item("PageM_MtPrimeMono_P"), Decimal)

                    End Select

                    ' Cache updated only after a single row was found, whichever protection column
                    ' was read.
                    PreviousAge = Age
                    PreviousProtection = Protection
                    PreviousCodeIndemnite = CodeIndemnite
                    Bande = PrimeCalc
                    bErrCalc = False
                Else
                    ' PAS TROUVE - ERREUR
                    PrimeCalc = 0
                    Bande = 0
                    bErrCalc = True
                    PreviousAge = 999                           'erreur provoquée, IMP. 999 <> 0
                    PreviousProtection = ""
                    PreviousCodeIndemnite = ""
                    MsgBox(cMOD_NAME & vbNewLine & " Function   PAGE_CALC_HOS_M_Fracture()" & vbNewLine & Trace_msg, MsgBoxStyle.Exclamation, g_TitreMsgBox)
                End If
            ElseIf bMeme_Param = Reload Then
                PrimeCalc = Bande
                bErrCalc = False

            End If

            decResult = ArondirMtDecimal_2decimales(CDbl(Bande))
            Return decResult

        Catch excGrave As Exception
            MsgBox(cMOD_NAME & vbNewLine & " Function   PAGE_CALC_HOS_M_Fracture()" & vbNewLine & " Etape =  sEtape " & vbNewLine & excGrave.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)

        Finally
            Taux_trace = Bande
            bErr = bErrCalc

        End Try
    End Function
    ''' <summary>
    ''' Reads the waiver percentage from the single record numbered 1, over a private connection
    ''' that is always disposed. A query failure shows a message and returns 0; an empty result set
    ''' also gives 0, because ExecuteScalar then returns Nothing, which converts to 0.
    ''' </summary>
    Friend Function PAGE_GET_TAUX_Exo_Prime() As Decimal
        Dim sConnection As String
        Dim Cnct As OleDb.OleDbConnection

        Dim decResult As Decimal = 0.0

        sConnection = GET_ConnectString_MDB(1)
        Cnct = New OleDb.OleDbConnection(sConnection)

        Try
            With Cnct
                .Open()
                Using cmd As OleDb.OleDbCommand = .CreateCommand()
                    cmd.CommandText = "SELECT PageExon_Taux FROM t_Page_HOS_Exoneration WHERE (PageExon_NoRec=1);"
                    ' A null in PageExon_Taux makes this conversion throw; the catch below then
                    ' leaves the result at 0.
                    decResult = CType(cmd.ExecuteScalar, Decimal)
                End Using
            End With

        Catch excAccess As Exception
            ' The error is only shown; the 0 returned is what PAGE_CALC_Exo_Primes treats as rate
            ' not found.
            Dim sErrMess2 As String = excAccess.Message
            MessageBox.Show(sErrMess2 & vbNewLine & " Étape =  GET_Prochain_NoClient() ", "Erreur  -  F. Recherche  ", MessageBoxButtons.OK, MessageBoxIcon.Warning)

        Finally
            Cnct.Close()
            Cnct.Dispose()

        End Try

        Return decResult

    End Function
    ''' <summary>
    ''' Premium waiver amount: MtExo times the waiver percentage over 100, with no rounding here.
    ''' Example: a percentage of 3 on MtExo 500 gives 15 and Taux_trace 0.03. The percentage is read
    ''' from the database once per run.
    ''' </summary>
    Friend Function PAGE_CALC_Exo_Primes(ByVal MtExo As Decimal, ByRef Taux_trace As Decimal, ByRef bErr As Boolean) As Decimal
        Static bPremiereFois As Boolean = True
        Static Taux As Decimal
        Const Reload As Boolean = True
        Dim bErrCalc As Boolean = False

        Dim decResult As Decimal = 0.0
        Dim Trace_msg As String = ""

        ' Initialiser message
        Select Case g_s_Lang
            Case "F"
                Trace_msg = "Taux introuvable, "

            Case "A"
                Trace_msg = "Rate not found, "

        End Select

        Try
            ' The flag is cleared before the read, so a 0 returned by a failed first read is kept,
            ' and every later call shows the rate-not-found box again without retrying.
            If bPremiereFois = Reload Then
                bPremiereFois = False
                Taux = PAGE_GET_TAUX_Exo_Prime()

            End If

            ' A percentage of 0 is the only failure signal; the calculation still runs and returns
            ' 0.
            If Taux = 0 Then
                bErrCalc = True
                MsgBox(cMOD_NAME & vbNewLine & " Function   PAGE_CALC_Exo_Primes" & vbNewLine & Trace_msg, MsgBoxStyle.Exclamation, g_TitreMsgBox)
            End If
            ' The percentage is divided by 100 here; the value in the table is a plain percentage,
            ' not a fraction.
            decResult = MtExo * (Taux / 100)

            Return decResult

        Catch excGrave As Exception
            MsgBox(cMOD_NAME & vbNewLine & " Function   PAGE_CALC_Exo_Primes" & vbNewLine & " Etape =  sEtape " & vbNewLine & excGrave.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)

        Finally
            ' Written on every path, so Taux_trace is the fraction even after an exception.
            Taux_trace = Taux / 100
            bErr = bErrCalc

        End Try

        Return decResult

    End Function
    ''' <summary>
    ''' Serious-illness premium: the screen inputs are turned into the rate table's codes (plan,
    ''' sex, smoker or child, coverage band), then the single matching row of
    ''' t_Page_Mal_Grave_Obsolete gives a rate per 1000 of coverage. Example: MtCouv 150000 falls in
    ''' band "02", and a rate of 2.4 gives 150 times 2.4, or 360, before the result is passed to
    ''' ArondirMtDecimal_2decimales. No match or several matches give 0, bErr True and the full
    ''' trace in Msg_err.
    ''' </summary>
    Friend Function PAGE_CALC_MAL_Grave(ByVal MtCouv As Decimal, ByVal CD_NbMal As String, _
                                        ByVal Cd_Gar As String, ByVal Cd_T10_T20 As String, _
                                        ByVal Age As Integer, ByVal Fumeur As String, ByVal Sexe As String, _
                                       ByRef Taux_trace As Decimal, ByRef bErr As Boolean, ByRef Msg_err As String, Optional ByVal CAPS_DUREE As Integer = 0) As Decimal
        ' Trace sur le Taux retenu
        Dim Trace_msg As String = Nothing
        ' Label for the step being run; it is set but never shown in the error message.
        Dim trace_order As String = Nothing

        ' Calcul
        Dim mt_result As Decimal
        Dim mt_calc As Decimal
        Dim mt_prime As Decimal

        Dim row_cpt As Integer = 0
        Dim bErrLuPrime As Boolean

        ' Taux MAL GRAVE
        Dim cd_CGrav As String = Nothing
        Dim cd_CPers As String = Nothing
        Dim cd_CPlan As String = Nothing
        Dim cd_CBande As String = Nothing

        ' DB
        Dim myCmd As OleDb.OleDbCommand
        Dim reader As OleDb.OleDbDataReader = Nothing

        ' RESET VARIABLES LOCALES 
        cd_CPlan = ""
        cd_CBande = ""
        cd_CPers = ""
        cd_CGrav = ""

        'Conversion/Remplacement des codes/valeurs
        ' remplacement CapsCdSexe = CapsSexe(CdSexe)

        cd_CPers = GET_CAPS_CdSexe(Sexe)

        ' Below 18 the smoker input is ignored and the child code is bound instead.
        If Age < 18 Then
            cd_CGrav = m_CAPS_FUME_Enfant
        Else
            cd_CGrav = GET_CAPS_CdFumeur(Fumeur)
        End If

        cd_CBande = GET_CAPS_MAl_GRAVE_BANDE(MtCouv)
        ' An input combination outside the twelve known plans gives an empty plan code, which
        ' matches no row, so the call ends with bErr True.
        cd_CPlan = GET_CAPS_MAL_GRAVE_Cd_Plan(CD_NbMal, Cd_T10_T20, Cd_Gar)

        ' Uses the shared connection, so the command is created here and the connection is opened
        ' only when it is not already open.
        myCmd = cnn_PG.CreateCommand
        Try
            Msg_err = ""
            'Etape 2 - Obtenir un réservoir CALCUL ==> PRIME MAL 
            '   Verifier si connection ouverte
            If cnn_PG.State <> ConnectionState.Open Then
                ' The connection is left open after the call; closing it is the job of
                ' CloseCnn_PG.
                cnn_PG.Open()
            End If

            myCmd.CommandType = CommandType.Text
            trace_order = " PAGE - Lire TAUX - MAL GRAVE "
            ' The query selects only the rate needed plus the key columns; the six ? markers are
            ' bound by the parameters added below.
            myCmd.CommandText = " SELECT MG_CdPlan, MG_Age,   MG_CdSexe, MG_CdFumeur, MG_Bande_stb1,   MG_Duree,  MG_PrimeBase" _
            & " FROM t_Page_Mal_Grave_Obsolete " _
            & " WHERE ((MG_CdPlan=?)" _
            & " AND ((MG_Age)=?) AND ((MG_CdSexe)=?) AND ((MG_CdFumeur)=?)  " _
            & " AND ((MG_Bande_stb1)=?) AND ((MG_Duree)=?) );  "

            ' OleDb ignores parameter names and binds ? markers by position, so these Add calls
            ' must stay in the same order as the conditions in the WHERE clause.
            With myCmd
                .Parameters.Add("parm_CdPlan", OleDb.OleDbType.Char, 5, "MG_CdPlan")
                .Parameters.Add("parm_NbAge", OleDb.OleDbType.Integer, 4, "MG_Age")
                .Parameters.Add("parm_CdSexe", OleDb.OleDbType.Char, 1, "MG_CdSexe")
                .Parameters.Add("parm_CdFumeur", OleDb.OleDbType.Char, 1, "MG_CdFumeur")
                .Parameters.Add("parm_CdBande", OleDb.OleDbType.Char, 2, "MG_Bande_stb1")
                .Parameters.Add("parm_CdDuree", OleDb.OleDbType.Integer, 4, "MG_Duree")

                .Parameters("parm_CdPlan").Value = cd_CPlan

                .Parameters("parm_NbAge").Value = Age

                .Parameters("parm_CdSexe").Value = cd_CPers

                .Parameters("parm_CdFumeur").Value = cd_CGrav

                .Parameters("parm_CdBande").Value = cd_CBande

                ' CAPS_DUREE defaults to 0, so callers that omit it only match rows whose MG_Duree
                ' is 0.
                .Parameters("parm_CdDuree").Value = CAPS_DUREE
            End With

            ' The reader is also closed in Finally, so a failure while reading does not leave it
            ' open on the shared connection.
            reader = myCmd.ExecuteReader
            row_cpt = 0


            If reader.HasRows Then

                ' Counts at most three rows, which is enough to tell one row from several;
                ' mt_prime holds the last row read.
                Do While reader.Read And row_cpt < 3
                    row_cpt += 1
                    mt_prime = CType(reader.Item("MG_PrimeBase"), Decimal)
                Loop

                ' bErrLuPrime True means success, exactly one row read; the flag is inverted when
                ' copied to bErr.
                If row_cpt = 1 Then
                    bErrLuPrime = True
                Else
                    ' PROBLEME ERREUR ON A PLUSIEURS LIGNES ... JE DOIS EN AVOIR UNE SEULE 
                    bErrLuPrime = False
                    ' Several matching rows are treated like none, and the premium is forced to 0.
                    mt_prime = 0
                End If

            Else
                ' PROBLEME ERREUR IL FAUT UNE LIGNE ...
                bErrLuPrime = False
                ' With no matching row the rate stays 0, so the premium is 0.
                mt_prime = 0
            End If

            ' Closed before the arithmetic so that the shared connection is free for its next
            ' reader.
            reader.Close()

            ' CALCUL DE LA PRIME
            Taux_trace = mt_prime

            ' Rates are per 1000 of coverage: MtCouv 100000 at a rate of 1.75 gives 100 times
            ' 1.75, or 175.
            mt_calc = (MtCouv / 1000) * Taux_trace
            mt_result = ArondirMtDecimal_2decimales(CDbl(mt_calc))

            ' Lists every converted code so a missing row can be traced back to the exact key
            ' searched; it reaches the caller only through Msg_err on failure.
            Trace_msg = vbNewLine & "Module    PAGE_CALC_Mal_Grave   ------ Mt_Couv = " & MtCouv.ToString _
            & "  Nb MAL = " & CD_NbMal & " / Age = " & Age.ToString _
            & " / CAPS_Sexe = " & cd_CPers & " / CAPS_Fume = " & cd_CGrav & vbNewLine _
            & "  /  GAR = " & Cd_Gar & "    T__ = " & Cd_T10_T20 _
            & "  ** Cd_Plan = " & cd_CPlan & " ** BANDE = " & cd_CBande _
            & "   CAPS_DUREE = " & CAPS_DUREE.ToString _
            & " / ** (Taux par 1000)  = " & Taux_trace.ToString


            ' On success Msg_err stays empty, since it was cleared at the start of the Try.
            If Not bErrLuPrime Then
                Msg_err = Trace_msg

            End If

        Catch excGrave As Exception
            ' On an exception bErrLuPrime is still False, so bErr comes back True and the result
            ' is 0 unless the premium had already been computed.
            MsgBox(cMOD_NAME & vbNewLine & " Function   PAGE_CALC_MAL_Grave()" & vbNewLine & " Etape =  sEtape " & vbNewLine & excGrave.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)

        Finally
            ' Written on every path; True means the rate could not be read.
            bErr = Not bErrLuPrime
            ' The return value is set here rather than by a Return statement, so it holds on the
            ' exception path as well.
            PAGE_CALC_MAL_Grave = mt_result
            ' Guards the second close: the reader is Nothing if ExecuteReader failed, and already
            ' closed on the normal path.
            If reader IsNot Nothing AndAlso Not reader.IsClosed Then
                reader.Close()
            End If

        End Try

    End Function
    ''' <summary>
    ''' Builds the serious-illness plan code from three inputs: the illness-count code picks the 4
    ''' or 5 digit, T10 or T20 picks the trailing 1 or 2, and the guarantee picks the pattern PMG,
    ''' PM?V or PM?R. For example "04M", "T10", "REG" gives "PMG41", and "25M", "T20", "RPD" gives
    ''' "PM5R2". Any other combination returns an empty string.
    ''' </summary>
    Public Function GET_CAPS_MAL_GRAVE_Cd_Plan(ByVal Cd_NB_Mal_MG As String, ByVal CD_T10_20_MG As String, ByVal Cd_Gar_MG As String) As String
        Dim capsPlan As String = ""

        ' Option Compare Text makes these matches case-insensitive, so "t10" is accepted as "T10".
        Select Case Cd_NB_Mal_MG
            Case g_c_MG_04Mal       ' "04M"

                Select Case CD_T10_20_MG
                    Case g_c_MG_T10       ' "T10"

                        If Cd_Gar_MG = g_c_MG_GAR_REG Then
                            capsPlan = "PMG41"
                        End If

                        If Cd_Gar_MG = g_c_MG_GAR_VIE Then
                            capsPlan = "PM4V1"
                        End If

                        If Cd_Gar_MG = g_c_MG_GAR_RPD Then
                            capsPlan = "PM4R1"
                        End If

                    Case g_c_MG_T20       ' "T20"

                        If Cd_Gar_MG = g_c_MG_GAR_REG Then
                            capsPlan = "PMG42"
                        End If

                        If Cd_Gar_MG = g_c_MG_GAR_VIE Then
                            capsPlan = "PM4V2"
                        End If

                        If Cd_Gar_MG = g_c_MG_GAR_RPD Then
                            capsPlan = "PM4R2"
                        End If

                End Select

            Case g_c_MG_25Mal       ' "25M"

                Select Case CD_T10_20_MG
                    Case g_c_MG_T10       ' "T10"

                        If Cd_Gar_MG = g_c_MG_GAR_REG Then
                            capsPlan = "PMG51"
                        End If

                        If Cd_Gar_MG = g_c_MG_GAR_VIE Then
                            capsPlan = "PM5V1"
                        End If

                        If Cd_Gar_MG = g_c_MG_GAR_RPD Then
                            capsPlan = "PM5R1"
                        End If

                    Case g_c_MG_T20       ' "T20"

                        If Cd_Gar_MG = g_c_MG_GAR_REG Then
                            capsPlan = "PMG52"
                        End If

                        If Cd_Gar_MG = g_c_MG_GAR_VIE Then
                            capsPlan = "PM5V2"
                        End If

                        If Cd_Gar_MG = g_c_MG_GAR_RPD Then
                            capsPlan = "PM5R2"
                        End If
                End Select

        End Select

        ' Empty when no case matched; PAGE_CALC_MAL_Grave then finds no rate row.
        Return capsPlan


    End Function

    ''' <summary>
    ''' Reads the two premium-refund percentages, option 1 for the 10-year choice and option 2 for
    ''' the age-65 choice, from t_Page_RET_N_RetPrime. The column is chosen by the result of
    ''' Check_1_Dec_2010. The Boolean result is an error flag: False means both reads succeeded. On
    ''' failure the ByRef values hold whatever was read before the error, for example option 1
    ''' filled and option 2 at 0.
    ''' </summary>
    Public Function PAGE_GET_TAUX_RDP(ByRef Taux_10Ans As Decimal, ByRef Taux_65Ans As Decimal) As Boolean
        Dim sConnection As String
        Dim Cnct As OleDb.OleDbConnection

        Dim dec_Taux_10Ans As Decimal = 0.0
        Dim dec_Taux_65Ans As Decimal = 0.0

        Dim bErr As Boolean = True
        Dim sWhere As String = ""

        sConnection = GET_ConnectString_MDB(1)
        Cnct = New OleDb.OleDbConnection(sConnection)

        Try
            ' sWhere holds the SELECT part of the query, and both reads below reuse it, so the two
            ' options always come from the same column.
            If Not Check_1_Dec_2010() Then
                sWhere = "SELECT PageN_TauxPourCentSurPrimes"

            Else
                sWhere = "SELECT PageN_TauxAu1erDec2010"

            End If

            With Cnct
                .Open()
                Using cmd As OleDb.OleDbCommand = .CreateCommand()

                    ' An option row that does not exist gives 0 without raising an error, because
                    ' ExecuteScalar then returns Nothing.
                    cmd.CommandText = sWhere & " FROM t_Page_RET_N_RetPrime WHERE (PageN_NbOption=1);"
                    dec_Taux_10Ans = CType(cmd.ExecuteScalar, Decimal)

                    cmd.CommandText = sWhere & " FROM t_Page_RET_N_RetPrime WHERE (PageN_NbOption=2);"
                    dec_Taux_65Ans = CType(cmd.ExecuteScalar, Decimal)

                End Using
            End With

            ' Reached only when both reads succeed; any exception leaves the flag True.
            bErr = False


        Catch excAccess As Exception
            ' The exception is shown and absorbed; the caller learns of it only through the
            ' returned flag.
            Dim sErrMess2 As String = excAccess.Message()
            MessageBox.Show(sErrMess2 & vbNewLine & " Étape =  GET_Prochain_NoClient() ", "Erreur  -  F. Recherche  ", MessageBoxButtons.OK, MessageBoxIcon.Warning)

        Finally
            Cnct.Close()
            Cnct.Dispose()

            ' Copied in Finally so that both ByRef values are always written, even after an error.
            Taux_10Ans = dec_Taux_10Ans
            Taux_65Ans = dec_Taux_65Ans

            PAGE_GET_TAUX_RDP = bErr

        End Try


    End Function
    ''' <summary>
    ''' Premium refund amount: Mt_RDP times the percentage for the chosen option over 100,
    ''' unrounded. Example: Taux_10ans 8 and Mt_RDP 1200 with option "au_10A" give 96 and Taux_trace
    ''' 0.08. Both percentages are loaded together on the first call and kept in statics.
    ''' </summary>
    Friend Function PAGE_CALC_REMB_Primes(ByVal Mt_RDP As Decimal, ByVal cd_Option As String, ByRef Taux_trace As Decimal, ByRef bErr As Boolean) As Decimal
        Static bPremiereFois As Boolean = True
        Static Taux_10ans As Decimal
        Static Taux_65ans As Decimal
        Dim Taux_A_Retourner As Decimal
        Const Reload As Boolean = True
        Dim bErrCalc As Boolean = False

        Dim decResult As Decimal = 0.0
        Dim Trace_msg As String = ""

        ' Initialiser message
        Select Case g_s_Lang
            Case "F"
                Trace_msg = "Taux introuvable, "

            Case "A"
                Trace_msg = "Rate not found, "

        End Select

        Try
            ' Only the call that performs the load can report an error; later calls have bErrCalc
            ' False whatever the loaded values are.
            If bPremiereFois = Reload Then
                bPremiereFois = False
                ' PAGE_GET_TAUX_RDP returns True on failure, so bErrCalc takes its meaning
                ' directly.
                bErrCalc = PAGE_GET_TAUX_RDP(Taux_10ans, Taux_65ans)

            End If

            If bErrCalc Then
                ' Re-arming the flag makes the next call retry the database read instead of
                ' reusing zeros.
                bPremiereFois = Reload
                MsgBox(cMOD_NAME & vbNewLine & " Function   PAGE_CALC_REMB_Primes" & vbNewLine & Trace_msg, MsgBoxStyle.Exclamation, g_TitreMsgBox)

            End If

            ' An option that is neither code leaves the rate at 0, so the result is 0 without any
            ' error flag.
            Select Case cd_Option
                Case g_PAG_RDP_au_10A
                    Taux_A_Retourner = Taux_10ans / 100
                Case g_PAG_RDP_a_65
                    Taux_A_Retourner = Taux_65ans / 100
            End Select

            ' No rounding is applied here, unlike the table-based INV functions.
            decResult = Mt_RDP * Taux_A_Retourner

            Return decResult

        Catch excGrave As Exception
            MsgBox(cMOD_NAME & vbNewLine & " Function   PAGE_CALC_REMB_Primes" & vbNewLine & " Etape =  sEtape " & vbNewLine & excGrave.Message, MsgBoxStyle.Exclamation, g_TitreMsgBox)

        Finally
            ' Taux_trace is the fraction, the percentage divided by 100, for the option actually
            ' used.
            Taux_trace = Taux_A_Retourner
            bErr = bErrCalc

        End Try

        Return decResult

    End Function

    ' Function utilitaires 
    '_________________________________________________________________________________________________________________________________
    Friend Sub OpenCnn_PG()
        ' Opens the shared connection only when it is not already open; a failure is absorbed
        ' silently, so the caller must check cnn_PG.State when the connection is needed.
        Try
            If cnn_PG.State <> ConnectionState.Open Then
                cnn_PG.Open()
            End If
        Catch excAcces As Exception
            ' Rien à faire ici
        End Try
    End Sub

    ''' <summary>
    ''' Closes the shared connection used by PAGE_CALC_MAL_Grave; calling it when the connection is
    ''' already closed does nothing, and any error is absorbed.
    ''' </summary>
    Friend Sub CloseCnn_PG()
        Try
            cnn_PG.Close()
        Catch excAcces As Exception
            ' Rien à faire ici
        End Try
    End Sub

End Module
