' Shared module for the quoting screens. It holds the shared form references and the language and
' title settings, and starts the main form. It also provides age calculations, currency and date
' text by language, rounding, file logging, and connection strings to two Access files in the
' program folder. Client and representative numbers come from a counter table in the client
' database; each call reads the counter and advances it. The T10-T20 routines fill a form from a
' saved rider or from configuration defaults, show the abridged summary, and price the complete
' rider into a report object. Because of Option Compare Text, every = and Select Case string test
' here ignores case, so "f" matches g_c_FRA and "OUI" matches "Oui".
Option Compare Text
Imports System.Data.OleDb


Module TelreNix
    Const cMOD_NAME As String = "Module TelreNix"

    ''' <summary>
    ''' Win32 call that stops a window from redrawing until it is called again with IntPtr.Zero.
    ''' Only one window can be locked at a time.
    ''' </summary>
    Public Declare Function LockWindowUpdate Lib "user32" _
    (ByVal hWnd As IntPtr) As Boolean
    ''' <summary>
    ''' Form references shared across the program. The forms declared with New are built when the
    ''' module is initialized; the others stay Nothing until code elsewhere assigns them.
    ''' </summary>
    Friend frmPaire As F_Paire
    Friend frmPage As F_PAGE
    Friend frmRep As New f_Representant
    Friend frmCli As New f_Client
    Friend frmAssDette As F_AssDette
    Friend frmT10T20 As F_T10T20
    Friend frmAide As New f_Aide
    Friend frmMulti As F_Multi
    Friend frmMultiAssDette As F_AssDette

    Friend g_UserName As String = " "

    Friend Const g_HOMME As String = "H"
    Friend Const g_FEMME As String = "F"

    Friend Const g_FUMENon As String = "Non"
    Friend Const g_FUMEOui As String = "Oui"

    ''' <summary>
    ''' Language code tested against g_c_FRA and g_c_ANG. It has no initial value, so until it is
    ''' set every language Select Case in this module matches nothing and the label and format
    ''' routines return "".
    ''' </summary>
    Friend g_s_Lang As String
    Friend Const g_c_FRA As String = "F"
    Friend Const g_c_ANG As String = "A"

    ''' <summary>
    ''' Chooses the database file that GET_ConnectString_MDB points to.
    ''' </summary>
    Friend Enum MDB_Code As Short
        Client = 0
        Taux = 1
    End Enum

    Friend Const gMaladieGraveRegulier As String = "MG"
    Friend Const gMaladieGraveVie As String = "MGV"
    Friend Const gMaladieGraveRetourDePrime As String = "MGRDP"
    Friend Const gReturnOfPremium15 As String = "15"
    Friend Const gReturnOfPremium65 As String = "65"

    Friend Const g_MinimumAmount As Integer = 12
    Friend Const g_MaxRdpCount As Integer = 2

    ''' <summary>
    ''' Sentinel meaning no date was given. The age functions use the same value as their optional
    ''' default and replace it with today's date.
    ''' </summary>
    Friend Const g_DtDefaut As Date = #1/1/1900#

    Friend s_Titre_Mbox As String = "Nordelis Vie - Soumission"
    Friend g_TitreMsgBox As String = "Nordelis Vie - Soumission"


    ''' <summary>
    ''' Period labels returned by getPeriodDesc, French in the _f fields and English in the _e
    ''' fields.
    ''' </summary>
    Private m_s_Period_02_f As String = "2 ans"
    Private m_s_Period_05_f As String = "5 ans"
    Private m_s_Period_65_f As String = "Jusqu'à 65 ans"
    Private m_s_Period_02_e As String = "2 years"
    Private m_s_Period_05_e As String = "5 years"
    Private m_s_Period_65_e As String = "to age 65"



    ''' <summary>
    ''' Visual styles and the text rendering default are set before Application.Run, because
    ''' SetCompatibleTextRenderingDefault throws once any window has been created.
    ''' </summary>
    Friend Sub Main()
        Application.EnableVisualStyles()
        Application.SetCompatibleTextRenderingDefault(False)
        ' Instance par défaut : F_PAGE rejoint la forme principale par fMain.ENABLE_Calculs.
        Application.Run(fMain)
    End Sub

    ''' <summary>
    ''' Age at the last birthday on DateRef, which is today when omitted or equal to g_DtDefaut. It
    ''' starts from the year difference and subtracts one while this year's birthday is still ahead.
    ''' On any exception it shows a message with the trace text and returns 0.
    ''' </summary>
    Friend Function CALC_AGE_DA(ByVal DateNais As Date,
                                     Optional ByVal DateRef As DateTime = #1/1/1900#) As Integer

        '-------------------------------------------
        'Détails-Déc-2007
        'Modifié le  29 janvier 2010
        '-------------------------------------------
        Const MOD_NAME As String = cMOD_NAME & vbCrLf &
        " Function   CALC_AGE_DA()" & vbCrLf & vbCrLf

        CALC_AGE_DA = Nothing

        Dim AgeRecu As Integer = Nothing

        Dim JourNais As Integer

        Dim DateNaisCalc As Date

        Dim sTrace As String = ""

        JourNais = DateNais.Day

        Try

            'Si Date ref = null  alors date ref = date du jour

            If DateRef = g_DtDefaut Then

                DateRef = Today
            End If

            '------------
            'Calc  Age DA
            '------------
            AgeRecu = DateRef.Year - DateNais.Year

            sTrace = "DateRef.Year = " & DateRef.Year.ToString & " DateNais.Month = " & DateNais.Month & " DateNais.Day = " & DateNais.Day & " " & vbCrLf

            'jour ds la date de naissance =29 et que l'année ref n'est pas bisextile
            If Not Date.IsLeapYear(DateRef.Year) AndAlso (DateNais.Month = 2 And JourNais = 29) Then
                ' New Date with day 29 of month 2 throws in a non-leap year. Moving the day to the
                ' 28th avoids that, so such a birthday counts as reached on the 28th.
                JourNais = 28
            End If

            DateNaisCalc = New Date(DateRef.Year, DateNais.Month, JourNais)

            ' The test is strict, so on the birthday itself the new year already counts. Example:
            ' a year gap of 24 and a birthday on month 3 day 15 gives 23 on month 3 day 10, and 24
            ' on day 15.
            If DateNaisCalc > DateRef Then
                AgeRecu -= 1
            End If

            ' A birth date later than DateRef would give a negative age, so it is clamped to 0.
            If AgeRecu < 0 Then
                AgeRecu = 0
            End If
            CALC_AGE_DA = AgeRecu

        Catch excError As Exception

            MsgBox(MOD_NAME &
                    sTrace &
                    excError.Message, vbExclamation + vbOKOnly)

        Finally

        End Try

    End Function

    ''' <summary>
    ''' Pricing age: the age at last birthday of someone born 183 days earlier than DateNais. The
    ''' age therefore steps up about six months before each real birthday: a birthday four months
    ''' away already counts the next year, while one seven months away does not. DateRef passes
    ''' through unchanged, so the today default is applied inside CALC_AGE_DA. Errors show a message
    ''' and return 0.
    ''' </summary>
    Friend Function CALC_AGE_PPA(ByVal DateNais As Date,
                             Optional ByVal DateRef As DateTime = #1/1/1900#) As Short

        '-------------------------------------------
        'Détails-Déc-2007
        '-------------------------------------------
        Dim Age As Short = 0
        Dim AGE_PPAPlusUn As Short = 0

        Dim dateNaisDA As Date = DateNais.AddDays(-183)

        CALC_AGE_PPA = Nothing

        Try

            Age = CALC_AGE_DA(DateNais, DateRef)
            AGE_PPAPlusUn = CALC_AGE_DA(dateNaisDA, DateRef)

            CALC_AGE_PPA = AGE_PPAPlusUn

            GoTo ExitHere

        Catch excError As Exception
            MsgBox("Module TelreNix" & vbCrLf & _
                    " Function   CALC_AGE_PPA()" & vbCrLf & _
                    excError.Message, vbExclamation + vbOKOnly)
        Finally

        End Try

ExitHere:
    End Function

    ''' <summary>
    ''' Age of a child in days, worked out only when the pricing age Age__PPA is 0 or 1. Example: a
    ''' birth 60 days before DateRef gives 60. Errors show a message and return 0.
    ''' </summary>
    Friend Function CALC_AGE_enJours_Enfant(ByVal DateNais As Date, _
                                    ByVal Age__PPA As Short, _
                               Optional ByVal DateRef As DateTime = #1/1/1900#) As Short

        '-------------------------------------------
        'Détails-Déc-2007
        '-------------------------------------------
        Dim uneDateNais As Date
        Dim uneDateDuJour As Date

        Const MOD_NAME As String = "Module TelreNix" & vbCrLf & _
        " Function  CALC_AGE_enJours_Enfant()" & vbCrLf

        CALC_AGE_enJours_Enfant = 0

        Dim nbJours As Short = 0
        Dim sTrace As String = ""

        Try
            '----------------------------------
            'Si l'âge du parent est > 1
            '-----------------------------------
            If Age__PPA > 1 Then

                ' Sentinel day count returned for any Age__PPA above 1, without looking at the
                ' dates.
                nbJours = 999
                CALC_AGE_enJours_Enfant = nbJours
                GoTo ExitHere

            End If

            '------------------------------------------
            'Si Date ref = null  alors date ref = date du jour
            '------------------------------------------
            If DateRef = g_DtDefaut Then
                DateRef = Today

            End If

            ' DateDiff by day counts calendar-day boundaries, so the time parts add no partial
            ' days. A birth after DateRef gives a negative count.
            uneDateNais = DateNais
            uneDateDuJour = DateRef

            '------------
            'Calc Age PPA
            '------------
            nbJours = CShort(DateDiff(DateInterval.Day, uneDateNais, uneDateDuJour))

            CALC_AGE_enJours_Enfant = nbJours

            GoTo ExitHere

        Catch excError As Exception

            MsgBox(MOD_NAME & _
                    excError.Message, vbExclamation + vbOKOnly)

        Finally

        End Try
ExitHere:
    End Function

    ''' <summary>
    ''' Builds a Jet 4.0 OLE DB connection string to one of two Access files in the program folder.
    ''' An unknown code leaves the result Nothing. The Finally block returns whatever was built,
    ''' even after an error.
    ''' </summary>
    Friend Function GET_ConnectString_MDB(ByVal Cd_Mdb As Short) As String

        GET_ConnectString_MDB = Nothing

        Dim s_Connect As String = Nothing
        Dim sDriveConnect As String

        const  MOD_NAME As String = cMOD_NAME & vbCrLf &
        " Function  GET_ConnectString_MDB()" & vbCrLf &
        " Etape =  sEtape " & vbCrLf

        Try
            ' The folder path gets its trailing backslash here, so appending a bare file name
            ' yields the full data source path.
            sDriveConnect = "Provider=Microsoft.Jet.OLEDB.4.0;Jet OLEDB:Database Password=<DB_PASSWORD>;Data Source=" & AddBackslash(My.Application.Info.DirectoryPath.ToString)
            Select Case Cd_Mdb

                Case MDB_Code.Client

                    s_Connect = sDriveConnect & "LS_CLIENT_2_0.mdb"

                Case MDB_Code.Taux

                    s_Connect = sDriveConnect & "LS_Taux_2_0.mdb"

            End Select

        Catch excError As Exception
            MsgBox(MOD_NAME & excError.Message, _
                    vbExclamation + vbOKOnly)
        Finally
            GET_ConnectString_MDB = s_Connect
        End Try

    End Function
    ''' <summary>
    ''' Appends ch, a backslash by default, unless path already ends with it: "App" becomes "App\",
    ''' and "App\" stays as it is. A Nothing path throws on EndsWith, shows a message and returns
    ''' "".
    ''' </summary>
    Friend Function AddBackslash(ByVal path As String, Optional ByVal ch As String = "\") As String

        AddBackslash = ""

        Try
            If Not path.EndsWith(ch) Then
                AddBackslash = path & ch

            Else

              AddBackslash = path

            End If

        Catch excError As Exception
            MsgBox("Module TelreNix" & vbCrLf & _
                    "Function AddBackslash()" & vbCrLf & _
                    " Etape =   " & vbCrLf & _
                    excError.Message, vbExclamation + vbOKOnly)
        End Try

        Return AddBackslash

    End Function

    ''' <summary>
    ''' Hands out the next representative number. It returns the value stored in DernierNo_Rep and
    ''' writes that value plus one back, so a stored 41 returns 41 and leaves 42. The connection is
    ''' opened here and closed in Finally on every path.
    ''' </summary>
    Friend Function GET_Prochain_NoRep() As Integer

        Dim OleConnect As OleDbConnection

        Dim ProchainNo_Client As Integer = Nothing
        Dim iNbRowsUPDTed As Integer = Nothing

        GET_Prochain_NoRep = Nothing

        Dim sUPDATELASTNOUSED As String

        Dim sConnect As String = GET_ConnectString_MDB(MDB_Code.Client)
        OleConnect = New OleDbConnection(sConnect)

        Try
            With OleConnect
                .Open()

                Using oleCmd As OleDbCommand = .CreateCommand

                    ' ExecuteScalar takes the first column of the first row. A DBNull value makes
                    ' CInt throw, which goes to the Catch and returns 0.
                    oleCmd.CommandText = "SELECT DernierNo_Rep FROM t_PKClientRep;"
                    GET_Prochain_NoRep = CInt(oleCmd.ExecuteScalar())

                    ProchainNo_Client = GET_Prochain_NoRep + 1

                    ' There is no WHERE clause, so the counter table is treated as a single row;
                    ' every row in it receives the new value.
                    sUPDATELASTNOUSED = "UPDATE t_PKClientRep" & _
                               " SET t_PKClientRep.DernierNo_Rep = ?;"

                    oleCmd.CommandText = sUPDATELASTNOUSED
                    ' OLE DB binds parameters to the ? markers by position, so the name is only a
                    ' label. The reused command had no parameters before this call.
                    oleCmd.Parameters.AddWithValue("@DernierNo_Rep", ProchainNo_Client)
                    ' If this update throws, the Catch returns 0 instead of the number read,
                    ' which the unchanged counter would hand out again.
                    iNbRowsUPDTed = oleCmd.ExecuteNonQuery()

                End Using

            End With

            ' Leaving the Try with GoTo still runs Finally, so the connection is closed before the
            ' function ends.
            GoTo ExitHere

        Catch excError As Exception

            MessageBox.Show(excError.Message & vbCrLf & _
                            " Étape =  GET_Prochain_NoRep() ", _
                            "Erreur  -  No Representant  ", _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Exclamation)
            GET_Prochain_NoRep = Nothing

        Finally
            OleConnect.Close()

        End Try

ExitHere:
    End Function

    ''' <summary>
    ''' Rounds half up to cents: it adds 0.005, scales by 100 and applies Int, which floors.
    ''' Example: 7.126 gives 713.1, floored to 713, returned as 7.13. Example: -1.234 gives -122.9,
    ''' floored to -123, returned as -1.23. A value too large for Long shows a message and returns
    ''' 0.
    ''' </summary>
    Friend Function ArondirMtDecimal_2decimales(ByVal Mt_Decimal As Double) As Decimal

        ArondirMtDecimal_2decimales = Nothing


        Dim iPlusGrandEntier As Long = 0
        Dim MtDecimal As Decimal = 0
        Dim MtArrondi As Decimal
        MtArrondi = 0D

        Try

            MtDecimal = CDec(0)

            iPlusGrandEntier = Int((Mt_Decimal + 0.005) * 100)

            MtArrondi = iPlusGrandEntier / 100

            MtDecimal = MtArrondi


            ArondirMtDecimal_2decimales = MtDecimal

            GoTo ExitHere

        Catch excError As Exception
            MessageBox.Show(excError.Message & vbCrLf & " ArondirMtDecimal_2decimales", " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

ExitHere:
    End Function


    ''' <summary>
    ''' Same half-up scheme at four places. Example: 1.23456 plus 0.00005 is 1.23461; times 10000 is
    ''' 12346.1, floored to 12346 and returned as 1.2346. A Long overflow shows a message and
    ''' returns 0.
    ''' </summary>
    Friend Function Arondir_4decimales(ByVal Mt_Decimal As Decimal) As Decimal

        Arondir_4decimales = Nothing

        Dim iPlusGrandEntier As Long = 0
        Dim MtDecimal As Decimal = 0
        Dim MtArrondi As Decimal
        MtArrondi = 0D

        Try

            MtDecimal = CDec(0)

            iPlusGrandEntier = Int((Mt_Decimal + 0.00005) * 10000)

            MtArrondi = iPlusGrandEntier / 10000

            MtDecimal = MtArrondi

            Arondir_4decimales = MtDecimal

            GoTo ExitHere

        Catch excError As Exception

            MessageBox.Show(excError.Message & vbCrLf & "  Arondir_4decimales", " ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try

ExitHere:


    End Function

    ''' <summary>
    ''' Shows a list with Desc_Fra and Desc_Ang columns in the current language.
    ''' </summary>
    Friend Sub AFFICHER_CBO_Langue(ByVal oCbo As Infragistics.Win.UltraWinGrid.UltraCombo)
        ' Until a data source is bound the band has no columns to show or hide, so the routine
        ' returns.
        With oCbo
            If .DataSource Is Nothing Then Exit Sub
            ' One description column is shown and used as display text, and the other is hidden.
            ' Any other language value leaves the combo unchanged.
            Select Case g_s_Lang
                Case g_c_FRA
                    .DisplayMember = "Desc_Fra"
                    .DisplayLayout.Bands(0).Columns("Desc_Ang").Hidden = True
                    .DisplayLayout.Bands(0).Columns("Desc_Fra").Hidden = False
                Case g_c_ANG
                    .DisplayMember = "Desc_Ang"
                    .DisplayLayout.Bands(0).Columns("Desc_Ang").Hidden = False
                    .DisplayLayout.Bands(0).Columns("Desc_Fra").Hidden = True
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Binds a list with Desc_Fra and Desc_Ang columns, showing the column of the current language,
    ''' its value column hidden and no column headers.
    ''' </summary>
    Friend Sub CHARGER_CBO_Fra_Ang(ByVal oCbo As Infragistics.Win.UltraWinGrid.UltraCombo, ByVal dt As DataTable, ByVal sValeur As String)
        With oCbo
            ' The table must contain Desc_Fra, Desc_Ang and the sValeur column. It is bound first
            ' so that AFFICHER_CBO_Langue and the column settings below find the band's columns.
            .DataSource = dt
            AFFICHER_CBO_Langue(oCbo)
            .ValueMember = sValeur
            ' Both description columns take the full combo width, since only one is visible at a
            ' time.
            .DisplayLayout.Bands(0).Columns("Desc_Fra").Width = .Width
            .DisplayLayout.Bands(0).Columns("Desc_Ang").Width = .Width
            .DisplayLayout.Bands(0).ColHeadersVisible = False
            .DisplayLayout.Bands(0).Columns(sValeur).Hidden = True
        End With
    End Sub

    ''' <summary>
    ''' Whole-dollar text by language: French puts the sign after the number and English before it.
    ''' Example: 1234567 gives "1,234,567 $" or "$1,234,567". The format rounds cents away, so
    ''' 1234.6 shows 1,235. The $ is literal text and the separators come from the current culture.
    ''' Any other language returns "".
    ''' </summary>
    Friend Function FORMATER_Dollar_PasCenne(ByVal Montant As Decimal) As String


        FORMATER_Dollar_PasCenne = ""
        Dim Mt As String = ""

        Dim Lang As String

        Try
            Lang = g_s_Lang

            '   g_s_Lang la langue choisie par utilisateur

            Select Case Lang

                Case g_c_FRA

                    Mt = String.Format("{0:##,###,##0 $}", Montant)

                Case g_c_ANG

                    Mt = String.Format("{0:$##,###,##0}", Montant)

            End Select

        Catch excError As Exception
            MsgBox("Module TelreNix" & vbCrLf & _
                  "Function FORMATER_Dollar_PasCenne()" & vbCrLf & _
                   " Etape =   " & vbCrLf & _
                      excError.Message, vbExclamation + vbOKOnly)
        End Try

        FORMATER_Dollar_PasCenne = Mt

    End Function

    ''' <summary>
    ''' Like FORMATER_Dollar_PasCenne but always with two decimals: 1234.5 gives "1,234.50 $" or
    ''' "$1,234.50". The commas in a pattern only switch grouping on, so the English pattern still
    ''' groups digits by the culture's group size.
    ''' </summary>
    Friend Function FORMATER_Dollar_AvecCenne(ByVal Montant As Decimal) As String


        FORMATER_Dollar_AvecCenne = ""
        Dim Mt As String = ""

        Dim Lang As String

        Try
            Lang = g_s_Lang

            '   g_s_Lang la langue choisie par utilisateur

            Select Case Lang

                Case g_c_FRA

                    Mt = String.Format("{0:##,###,##0.00 $}", Montant)

                Case g_c_ANG

                    Mt = String.Format("{0:$##,####,##0.00}", Montant)

            End Select

        Catch excError As Exception
            MsgBox("Module TelreNix" & vbCrLf &
                  "Function FORMATER_Dollar_AvecCenne()" & vbCrLf &
                   " Etape =   " & vbCrLf &
                      excError.Message, vbExclamation + vbOKOnly)
        End Try

        FORMATER_Dollar_AvecCenne = Mt

    End Function
    ''' <summary>
    ''' Two decimals with grouping and no dollar sign, the same in both languages. Example: 1234.5
    ''' gives "1,234.50" with the current culture's separators, and 0 gives "0.00" because of the 0
    ''' placeholders.
    ''' </summary>
    Friend Function FORMATER_Dollar_AvecCenneSansSigne(ByVal Montant As Decimal) As String


        FORMATER_Dollar_AvecCenneSansSigne = ""
        Dim Mt As String = ""

        Try

             Mt = String.Format("{0:##,###,##0.00}", Montant)

        Catch excError As Exception
            MsgBox("Module TelreNix" & vbCrLf &
                  "Function FORMATER_Dollar_AvecSenneSansSigne()" & vbCrLf &
                   " Etape =   " & vbCrLf &
                      excError.Message, vbExclamation + vbOKOnly)
        End Try

        FORMATER_Dollar_AvecCenneSansSigne = Mt

    End Function

    ''' <summary>
    ''' Whole number with grouping and no sign, regardless of g_s_Lang. Example: 999.5 rounds to
    ''' "1,000".
    ''' </summary>
    Friend Function FORMATER_Dollar_PasCenneSansSigne(ByVal Montant As Decimal) As String


        FORMATER_Dollar_PasCenneSansSigne = ""
        Dim Mt As String = ""

        Try

          Mt = String.Format("{0:##,###,##0}", Montant)


        Catch excError As Exception
            MsgBox("Module TelreNix" & vbCrLf &
                  "Function FORMATER_Dollar_PasCenneSansSigne()" & vbCrLf &
                   " Etape =   " & vbCrLf &
                      excError.Message, vbExclamation + vbOKOnly)
        End Try

        FORMATER_Dollar_PasCenneSansSigne = Mt

    End Function

    ''' <summary>
    ''' True when Montant is an exact multiple of nbModulo. Example: 25000 with 1000 leaves
    ''' remainder 0 and gives True; 25500 leaves 500 and gives False. A nbModulo of 0 raises a
    ''' division error, which is shown in a message, and the result stays False.
    ''' </summary>
    Friend Function VERIFIER_MODULO_x(ByVal Montant As Decimal, ByVal nbModulo As Integer) As Boolean

        '-----------------------------------------------
        'Valide si le montant recu est modulo x$(Ex:1000$)
        '-----------------------------------------------
        Const MOD_NAME As String = cMOD_NAME & vbCrLf &
        "Function  Verifier_Modulo_x()" & vbCrLf &
        " Etape =  sEtape " & vbCrLf

        VERIFIER_MODULO_x = Nothing

        Dim MontantModulo As Long

        Try
            VERIFIER_MODULO_x = False

            MontantModulo = CLng(Montant Mod nbModulo)

            If MontantModulo = 0 Then
                VERIFIER_MODULO_x = True

            End If


        Catch excError As Exception
            MsgBox(MOD_NAME & excError.Message, _
                    vbExclamation + vbOKOnly)

        Finally

        End Try
    End Function

    ''' <summary>
    ''' Client counterpart of GET_Prochain_NoRep: it advances DernierNo_Client in the same counter
    ''' table on its own connection, closed in Finally.
    ''' </summary>
    Friend Function GET_Prochain_NoClient() As Integer

        Dim OleConnect As OleDbConnection

        Dim ProchainNo_Client As Integer = Nothing
        Dim iNbRowsUPDTed As Integer = Nothing

        GET_Prochain_NoClient = Nothing

        Dim sUPDATELASTNOUSED As String

        Dim sConnect As String = GET_ConnectString_MDB(MDB_Code.Client)

        OleConnect = New OleDbConnection(sConnect)

        Try

            With OleConnect
                .Open()

                Using oleCmd As OleDbCommand = .CreateCommand

                    oleCmd.CommandText = "SELECT DernierNo_Client FROM t_PKClientRep;"

                    ' Same scheme as GET_Prochain_NoRep: returns the stored value and writes that
                    ' value plus one to DernierNo_Client, or returns 0 when the update fails.
                    GET_Prochain_NoClient = CInt(oleCmd.ExecuteScalar())

                    ProchainNo_Client = GET_Prochain_NoClient + 1

                    ' As in GET_Prochain_NoRep, there is no WHERE clause, so every row of the
                    ' table gets the new value.
                    sUPDATELASTNOUSED = "UPDATE t_PKClientRep" & _
                                        " SET t_PKClientRep.DernierNo_Client = ?;"

                    oleCmd.CommandText = sUPDATELASTNOUSED
                    oleCmd.Parameters.AddWithValue("@DernierNo_Client", ProchainNo_Client)
                    iNbRowsUPDTed = oleCmd.ExecuteNonQuery()

                End Using

            End With

            GoTo ExitHere

        Catch excError As Exception

            MessageBox.Show(excError.Message & vbCrLf & _
                            " Étape =  GET_Prochain_NoClient() ", _
                            "Erreur  -  F. Recherche  ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            GET_Prochain_NoClient = Nothing

        Finally
            OleConnect.Close()

        End Try

ExitHere:
    End Function

    ''' <summary>
    ''' Waits the given number of milliseconds while DoEvents pumps Windows messages. Forms keep
    ''' repainting during the wait, and their event handlers, clicks included, can run in the middle
    ''' of the pause. A value of 0 or less returns at once.
    ''' </summary>
    Friend Sub Pauser_Execution(ByVal longMilSecond As Long)

        Const MOD_NAME As String = cMOD_NAME & vbCrLf &
        "Function   Pauser_Execution()" & vbCrLf & _
        " Etape =   " & vbCrLf

        Try

            Dim Stop_watch As Stopwatch = Stopwatch.StartNew()

            Do While Stop_watch.ElapsedMilliseconds < longMilSecond
                Application.DoEvents()

            Loop

        Catch excError As Exception
            MsgBox(MOD_NAME & excError.Message, _
                    vbExclamation + vbOKOnly)
        End Try

    End Sub

    ''' <summary>
    ''' Program folder with a trailing backslash, or Nothing if the folder cannot be read.
    ''' </summary>
    Friend Function GET_PATH_RAP() As String

        Const MOD_NAME As String = cMOD_NAME & vbCrLf &
        " Function GET_PATH_RAP()" & vbCrLf &
        " Etape =  sEtape " & vbCrLf

        GET_PATH_RAP = Nothing

        Dim path As String = Nothing

        Dim sDirInstall As String

        Try
            sDirInstall = My.Application.Info.DirectoryPath.ToString

            path = AddBackslash(sDirInstall)

        Catch excError As Exception
            MsgBox(MOD_NAME & excError.Message, _
                    vbExclamation + vbOKOnly)
        Finally
            GET_PATH_RAP = path
        End Try

    End Function

    ''' <summary>
    ''' Same output as FORMATER_Dollar_AvecCenneSansSigne: grouped, two decimals and no sign, in
    ''' either language.
    ''' </summary>
    Friend Function FORMATER_A_2_Decimales(ByVal Montant As Decimal) As String


        FORMATER_A_2_Decimales = ""
        Dim Mt As String = ""

        Try

             Mt = String.Format("{0:##,###,##0.00}", Montant)

        Catch excError As Exception
            MsgBox("Module TelreNix" & vbCrLf & _
                  "Function FORMATER_A_2_Decimales()" & vbCrLf & _
                  " Etape =  " & vbCrLf & _
                   excError.Message, vbExclamation + vbOKOnly)
        End Try

        FORMATER_A_2_Decimales = Mt

    End Function

    ''' <summary>
    ''' Builds the "prepared on" line from today's date in the user's language. French puts the day
    ''' first; English puts the month first with a comma before the year. Example: day 5 of month 3
    ''' gives "Préparé le 5 mars" or "Prepared on March 5," each followed by the year. Any other
    ''' language gives "".
    ''' </summary>
    Friend Function Get_Date_Formatee() As String

        ' Thirteen slots, numbered 0 to 12, so Today.Month indexes the table directly and slot 0
        ' stays empty.
        Dim tMois(12) As String

        Dim MoisCourant As Integer

        Dim DateFormatee As String
        Dim sDay As String
        Dim sYear As String

        sDay = Today.Day.ToString
        MoisCourant = Today.Month
        sYear = Today.Year.ToString

        DateFormatee = ""

        Select Case g_s_Lang

            Case g_c_FRA

                tMois(0) = ""
                tMois(1) = "janvier"
                tMois(2) = "février"
                tMois(3) = "mars"
                tMois(4) = "avril"
                tMois(5) = "mai"
                tMois(6) = "juin"
                tMois(7) = "juillet"
                tMois(8) = "août"
                tMois(9) = "septembre"
                tMois(10) = "octobre"
                tMois(11) = "novembre"
                tMois(12) = "décembre"

                DateFormatee = "Préparé le " & sDay & " " & tMois(MoisCourant) & " " & sYear

            Case g_c_ANG

                tMois(0) = ""
                tMois(1) = "January"
                tMois(2) = "February"
                tMois(3) = "March"
                tMois(4) = "April"
                tMois(5) = "May"
                tMois(6) = "June"
                tMois(7) = "July"
                tMois(8) = "August"
                tMois(9) = "September"
                tMois(10) = "October"
                tMois(11) = "November"
                tMois(12) = "December"

                DateFormatee = "Prepared on " & tMois(MoisCourant) & " " & sDay & ", " & sYear

        End Select

        Get_Date_Formatee = DateFormatee

    End Function
    ''' <summary>
    ''' Forces a collection once for each generation number from 0 up to GC.MaxGeneration.
    ''' </summary>
    Friend Sub zCollectGarbage()


        Dim i As Integer

        For i = 0 To GC.MaxGeneration
            GC.Collect(i)
        Next
    End Sub

    ''' <summary>
    ''' True once today's date is on or after the cutoff. The cutoff is parsed from the string using
    ''' the current culture's date order.
    ''' </summary>
    Friend Function Check_1_Dec_2010() As Boolean

        Dim Dt As Date = Convert.ToDateTime("12/01/2010")
        Check_1_Dec_2010 = False

        Try
            If Today >= Dt Then
                Check_1_Dec_2010 = True
            End If

        Catch excError As Exception

            Check_1_Dec_2010 = False

        End Try


    End Function

    ''' <summary>
    ''' Version label from the assembly. Example: major 3 with minor 2 gives "Version 3.2", and
    ''' minor 0 gives "Version 3". Build and revision are never shown.
    ''' </summary>
    Friend Function GetVersion() As String
        Dim MIA As Version = My.Application.Info.Version


        If (MIA.Minor > 0) Then
            GetVersion = "Version " & MIA.Major.ToString & "." & MIA.Minor.ToString

        Else
            GetVersion = "Version " & MIA.Major.ToString

        End If
        MIA = Nothing

    End Function

    ''' <summary>
    ''' Appends a three-line entry to sFileName in the program folder. The first line holds the
    ''' timestamp, procedure name and document code; the second holds the encoded text; the third is
    ''' blank and separates entries. The file is opened in shared mode, and any I/O error is
    ''' swallowed without a message.
    ''' </summary>
    Friend Sub WriteBarCodeFile(ByVal sFileName As String, _
                                ByVal sProcName As String, _
                                ByVal sEncodedInfo As String, _
                                ByVal sCodeDoc As String)


        Dim iFileHandle As Integer = FreeFile()
        Dim sFileCourant As String = AddBackslash(My.Application.Info.DirectoryPath.ToString)
        Dim NowDate As String = Now.ToString

        Try
            FileOpen(iFileHandle, sFileCourant & sFileName, OpenMode.Append, OpenAccess.Write, OpenShare.Shared)

            PrintLine(iFileHandle, NowDate & " - " & sProcName & " - " & sCodeDoc)
            PrintLine(iFileHandle, sEncodedInfo)
            PrintLine(iFileHandle, " ")
            FileClose(iFileHandle)


        Catch excError As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Appends one timestamped line to Soumission.log in the program folder. Errors are swallowed,
    ''' so the Catch blocks of the T10-T20 routines can call it without raising a second exception.
    ''' </summary>
    Friend Sub WriteErrLog(ByVal sProcName As String, _
                          ByVal sErrMess As String)
        Dim iFileHandle As Integer = FreeFile()
        Dim sFileCourant As String = AddBackslash(My.Application.Info.DirectoryPath.ToString)
        Dim sFichierErrLog As String = "Soumission.log"
        Dim NowDate As String = Now.ToString
        Try
            FileOpen(iFileHandle, sFileCourant & sFichierErrLog, OpenMode.Append, OpenAccess.Write, OpenShare.Shared)

            PrintLine(iFileHandle, NowDate & " - " & sProcName & " - " & sErrMess)
            FileClose(iFileHandle)
        Catch excError As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Maps a three-digit code to its label: "030" to "30/30", "060" to "60/60" and "090" to
    ''' "90/90". Any other value, Nothing included, gives "".
    ''' </summary>
    Friend Function getCarenceDesc(carence As String) As String
        Dim s30 As String = "30/30"
        Dim s60 As String = "60/60"
        Dim s90 As String = "90/90"
        getCarenceDesc = ""
        If (carence = "030") Then
            getCarenceDesc = s30
        ElseIf (carence = "060") Then
            getCarenceDesc = s60
        ElseIf (carence = "090") Then
            getCarenceDesc = s90
        End If


    End Function

    ''' <summary>
    ''' Period label in the user's language for the codes "02", "05" and gReturnOfPremium65. Any
    ''' other code, such as gReturnOfPremium15, or an unset language gives "".
    ''' </summary>
    Friend Function getPeriodDesc(period As String) As String
        'Enfant
        'Ref Module Taux_Enfant.Chercher_Total_Enfant(Ok)
        getPeriodDesc = ""

        Select Case g_s_Lang

            Case g_c_FRA

                If (period = "02") Then
                    getPeriodDesc = m_s_Period_02_f

                ElseIf (period = "05") Then
                    getPeriodDesc = m_s_Period_05_f

                ElseIf (period = gReturnOfPremium65) Then
                    getPeriodDesc = m_s_Period_65_f

                End If

            Case g_c_ANG

                If (period = "02") Then
                    getPeriodDesc = m_s_Period_02_e

                ElseIf (period = "05") Then
                    getPeriodDesc = m_s_Period_05_e

                ElseIf (period = gReturnOfPremium65) Then
                    getPeriodDesc = m_s_Period_65_e

                End If

        End Select

    End Function

#Region "Avenant T10-T20 des soumissions ASSUR-DETTE, PAIRE A et P.A.G.E. (complète)"
    ''' <summary>
    ''' Remplit l'avenant T10-T20 d'ASSUR-DETTE ou de PAIRE A à l'arrivée du client : la ligne que SaveT10T20 a
    ''' écrite pour ce produit, sinon le sommaire abrégé selon la configuration et ses trois capitaux.
    ''' Sans ligne, les autres cases sont décochées et les autres montants vidés.
    ''' </summary>
    Friend Sub CHARGER_T10T20_Connexe(ByVal eParent As C_T10T20Connexe.eConnexeParentType, ByVal iNoClient As Integer, _
            ByVal chk_T10T20_Abregee As CheckBox, ByVal chk_T10T20_Complete As CheckBox, ByVal chk_T10 As CheckBox, ByVal chk_T20 As CheckBox, _
            ByVal chk_exo_primes As CheckBox, ByVal chk_DMA As CheckBox, ByVal txt_CapAssT10 As BelneLin.MoneyTextBox, ByVal txt_CapAssT20 As BelneLin.MoneyTextBox, _
            ByVal txt_DMA_CapAss As BelneLin.MoneyTextBox, ByVal txt_CapAss1 As BelneLin.MoneyTextBox, ByVal txt_CapAss2 As BelneLin.MoneyTextBox, _
            ByVal txt_CapAss3 As BelneLin.MoneyTextBox)
        Dim oT10T20 As New C_T10T20Connexe
        Dim oDefSession As New C_CdRomConfig

        oT10T20.T10T20_ConnexeParentType = eParent
        oT10T20.T10T20_NoClient = iNoClient
        ' Load finds the saved row from the parent product type and client number set just above.
        ' When it fails, only the type flag and the three capitals come from the configuration;
        ' the other fields stay as the new object holds them.
        If Not oT10T20.Load() Then
            'on initialise les montants des tranches a partir du cdromconfig
            oDefSession.LoadConfig()
            If oDefSession.ForceSommaireT10T20 Then oT10T20.T10T20_TypeSoumission = C_T10T20Connexe.eTypeSoumission.Sommaire
            oT10T20.T10T20_CapAss1 = oDefSession.T10T20_CAPASS1
            oT10T20.T10T20_CapAss2 = oDefSession.T10T20_CAPASS2
            oT10T20.T10T20_CapAss3 = oDefSession.T10T20_CAPASS3
        End If
        ' Both type boxes are derived from the same type value, so at most one of them is checked.
        chk_T10T20_Abregee.Checked = (oT10T20.T10T20_TypeSoumission = C_T10T20Connexe.eTypeSoumission.Sommaire)
        chk_T10T20_Complete.Checked = (oT10T20.T10T20_TypeSoumission = C_T10T20Connexe.eTypeSoumission.Complete)
        chk_T10.Checked = oT10T20.T10T20_T10
        txt_CapAssT10.Value = oT10T20.T10T20_T10_CapAss
        chk_T20.Checked = oT10T20.T10T20_T20
        txt_CapAssT20.Value = oT10T20.T10T20_T20_CapAss
        chk_exo_primes.Checked = oT10T20.T10T20_ExoPrimes
        chk_DMA.Checked = oT10T20.T10T20_DMA
        txt_DMA_CapAss.Value = oT10T20.T10T20_DMA_CapAss
        txt_CapAss1.Value = oT10T20.T10T20_CapAss1
        txt_CapAss2.Value = oT10T20.T10T20_CapAss2
        txt_CapAss3.Value = oT10T20.T10T20_CapAss3
    End Sub

    ''' <summary>
    ''' Le sommaire T10-T20 abrégé (F_SOM_T10T20, modal) des trois capitaux pour le client d'ASSUR-DETTE.
    ''' </summary>
    Friend Sub MONTRER_T10T20_Abregee(ByVal oClient As c_Client, ByVal dCapAss1 As Decimal, ByVal dCapAss2 As Decimal, ByVal dCapAss3 As Decimal)
        Const sProcName As String = "MONTRER_T10T20_Abregee"
        Dim oSoumT10_20_A As F_SOM_T10T20
        Try
            oSoumT10_20_A = New F_SOM_T10T20
            With oSoumT10_20_A
                ' The short summary always goes out without premium waiver or DMA coverage,
                ' whatever is checked on the calling form.
                .Exoneration = False
                .DMA = False
                .CapAssDMA = 0
                .CapAss1 = dCapAss1
                .CapAss2 = dCapAss2
                .CapAss3 = dCapAss3
                .Prenom = oClient.Prenom.Trim
                .Nom = oClient.Nom.Trim
                .DateNaiss = oClient.DtNais
                .AgeDA = oClient.Age_DA
                ' Any value other than F, empty included, is passed as male. The test ignores case
                ' here.
                If oClient.Sexe = "F" Then
                    .Sexe = eSexe.Femme
                Else
                    .Sexe = eSexe.Homme
                End If
                ' UCase turns "oui" into "OUI", which still equals "Oui" because string
                ' comparisons in this module ignore case.
                If UCase(oClient.Fumeur) = "Oui" Then
                    .Fumeur = True
                Else
                    .Fumeur = False
                End If
                .INIT_SCREEN()
                .ShowDialog()
                ' Dispose runs only after the modal dialog has closed.
                .Dispose()
            End With
        Catch ex As Exception
            WriteErrLog(sProcName, ex.Message)
            MsgBox(cMOD_NAME & vbCrLf & sProcName & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Calcule dans oRap les primes T10/T20 de la soumission complète d'ASSUR-DETTE ou de P.A.G.E., avec le frais
    ''' administratif du T10-T20 seul. Faux quand la configuration ne se lit pas ou qu'un calcul échoue.
    ''' </summary>
    Friend Function CALC_T10T20_Complete(ByVal oRap As C_T10T20Rap, ByVal oClient As c_Client, ByVal bT10 As Boolean, ByVal dCapAssT10 As Decimal, _
            ByVal bT20 As Boolean, ByVal dCapAssT20 As Decimal, ByVal bExo As Boolean, ByVal bDMA As Boolean, ByVal dCapAssDMA As Decimal) As Boolean
        Const sProcName As String = "CALC_T10T20_Complete"
        Dim oTaux As New CT10T20Taux
        Dim oDefSession As New C_CdRomConfig
        Dim dFrais As Decimal
        Dim bRetour As Boolean = True
        Try
            oDefSession.LoadConfig()
            ' The configuration is loaded before the zero-capital check, so if loading throws, the
            ' result is False even when no capital was entered.
            dFrais = oDefSession.FraisAdminStandAlone
            ' With both capitals at 0 nothing is priced, oRap is left untouched and the result is
            ' True.
            If dCapAssT10 = 0 And dCapAssT20 = 0 Then Return True

            With oTaux
                .DateNaiss = oClient.DtNais
                .AgeDA = oClient.Age_DA
                ' Sex and smoker follow the same rules as in MONTRER_T10T20_Abregee: anything but
                ' F counts as male, and the smoker test ignores case.
                If oClient.Sexe = "F" Then .Sexe = eSexe.Femme Else .Sexe = eSexe.Homme
                .Fumeur = (UCase(oClient.Fumeur) = "Oui")
                .HasT10 = bT10
                .HasT20 = bT20
                oRap.T10T20_Sexe = oClient.Sexe
                oRap.T10T20_Age = .AgeDA
                oRap.T10T20_Fumeur = oClient.Fumeur
                oRap.T10T20_T10 = bT10
                oRap.T10T20_T20 = bT20

                ' Le frais administratif est porté une seule fois, par T20 quand les deux durées sont calculées
                If bT10 And dCapAssT10 <> 0 Then
                    .T10T20 = eT10T20.T10
                    .CapAss = dCapAssT10
                    .Exoneration = bExo
                    .DMA = bDMA
                    .CapAssDMA = dCapAssDMA
                    ' Example: when T10 and T20 both have a capital, T10 is priced with a fee of 0
                    ' and T20 with dFrais. When T10 is priced alone, it carries dFrais itself.
                    .Frais = IIf(bT20 And dCapAssT20 <> 0, 0D, dFrais)
                    ' The same rate object serves both durations, so every input is reassigned
                    ' before each CalcPrimes call instead of being carried over from the T10 run.
                    .CalcPrimes(False)
                    oRap.T10T20_T10_CapAss = dCapAssT10
                    oRap.T10T20_PrimeVieT10Annuel = .PrimeVie
                    oRap.T10T20_PrimeVieT10Mens = .PrimeVieMens
                    oRap.T10T20_PrimeExoT10Annuel = .PrimeExo
                    oRap.T10T20_PrimeExoT10Mens = .PrimeExoMens
                End If
                If bT20 And dCapAssT20 <> 0 Then
                    .T10T20 = eT10T20.T20
                    .CapAss = dCapAssT20
                    .Exoneration = bExo
                    .DMA = bDMA
                    .CapAssDMA = dCapAssDMA
                    .Frais = dFrais
                    .CalcPrimes(False)
                    oRap.T10T20_T20_CapAss = dCapAssT20
                    oRap.T10T20_PrimeVieT20Annuel = .PrimeVie
                    oRap.T10T20_PrimeVieT20Mens = .PrimeVieMens
                    oRap.T10T20_PrimeExoT20Annuel = .PrimeExo
                    oRap.T10T20_PrimeExoT20Mens = .PrimeExoMens
                End If
                oRap.T10T20_ExoPrimes = bExo
                oRap.T10T20_DMA = bDMA
                oRap.T10T20_DMA_CapAss = dCapAssDMA
                ' The DMA premium and the fee are read after both runs, so they come from the last
                ' CalcPrimes call, which is the T20 run when both are priced. The fee fields hold
                ' dFrais whenever at least one duration is priced.
                oRap.T10T20_PrimeDMAMens = .PrimeDMAMens
                oRap.T10T20_PrimeDMAAnnuel = .PrimeDMA
                oRap.T10T20_FraisAdminAnnuel = .Frais
                oRap.T10T20_FraisAdminMens = .FraisMens
            End With

        Catch ex As Exception
            bRetour = False
            WriteErrLog(sProcName, ex.Message)
            MsgBox(cMOD_NAME & vbCrLf & sProcName & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
        Return bRetour
    End Function
#End Region

End Module
