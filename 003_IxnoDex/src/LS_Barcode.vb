' Builds the QR code images for one product. It reads that product's active field layout from an
' OLE DB database, keyed by product, application version and encoding version. Each layout row is
' mapped to a field or property of one of the data objects the caller has filled, and the value is
' appended to a pipe-delimited string. That string is then cut into three or four pieces, each
' rendered as a QR image, plus one image for a fixed document code chosen by product and language.
' Callers set the data properties, call EncodeBarcode, then read the public image fields. Text
' comparison is in effect, so string equality and Select Case ignore letter case ("Date" matches
' "date", "f" matches "F").
Option Compare Text
Imports System.Reflection
Imports System.Data.OleDb
Imports Bytescout.BarCode

Public Class LS_Barcode
    Implements IDisposable

#Region "CONSTANTES"
    Private Const msMOD_NAME As String = "Class LS_Barcode"
    ''' <summary>
    ''' Delimiter put after every encoded value. The whole product string therefore has the form
    ''' "|v1|v2|...|".
    ''' </summary>
    Private Const msSPLIT_CHARACTER As String = "|"
    ''' <summary>
    ''' Text written into a QR piece in place of an empty one, so every piece still encodes
    ''' something.
    ''' </summary>
    Private Const msBARCODE_VIDE As String = "BARCODE_VIDE"
    ''' <summary>
    ''' Document codes, each wrapped in the same delimiter. EncodeBarcode picks one by product and
    ''' language. GenerateBarcode compares it against the list of codes that use the three-piece
    ''' split.
    ''' </summary>
    Private Const msCODE_ASSUR_DETTE_F As String = "|C4100-111|12|"
    Private Const msCODE_ASSUR_DETTE_A As String = "|C4100-106|12|"
    Private Const msCODE_ASSUR_DETTE_MED_F As String = "|C4100-046|11|"
    Private Const msCODE_ASSUR_DETTE_MED_A As String = "|C4100-047|11|"
    Private Const msCODE_PRODIGE_F As String = "|C4100-115|8|"
    Private Const msCODE_PRODIGE_A As String = "|C4100-112|8|"
    Private Const msCODE_DISTINCTION_F As String = "|C4100-113|6|"
    Private Const msCODE_PAGE_F As String = "|C4100-123|11|"
    Private Const msCODE_PAGE_A As String = "|C4100-124|11|"
    Private Const msCODE_PAIRE_A_F As String = "|C4100-010-A|12|"
    Private Const msCODE_PAIRE_B_F As String = "|C4100-010-B|11|"
    Private Const msCODE_PAIRE_C_F As String = "|C4100-010-C|11|"
    Private Const msCODE_PAIRE_A_A As String = "|C4100-016-A|12|"
    Private Const msCODE_PAIRE_B_A As String = "|C4100-016-B|11|"
    Private Const msCODE_PAIRE_C_A As String = "|C4100-016-C|11|"
    Private Const msCODE_SURVIE_2000_F As String = "|C4400-023|7|"
    Private Const msCODE_TVIE_F As String = "|C4100-054-A|11|"
    Private Const msCODE_TVIE_A As String = "|C4100-056-A|11|"
    Private Const msCODE_TMG_F As String = "|C4100-054-B|11|"
    Private Const msCODE_TMG_A As String = "|C4100-056-B|11|"

    ''' <summary>
    ''' Ordinals of the columns returned by the layout query. EncodeBarcode reads the reader by
    ''' these same positions, so changing the SELECT order breaks its GetString/GetInt32 calls.
    ''' </summary>
    Private Const miSEQUENCE As Integer = 0
    Private Const miNOM_CTRLVAR As Integer = 1
    Private Const miTYPE_CTRLVAR As Integer = 2
    Private Const miSUB_SEQUENCE As Integer = 3
    Private Const miSUB_NOM_CTRLVAR As Integer = 4
    Private Const miSUB_TYPE_CTRLVAR As Integer = 5
    Private Const miSUB_SEQUENCE_ID As Integer = 6
#End Region

#Region "WINDOWS DECLARATIONS"
#End Region

#Region "VARIABLES"
    ''' <summary>
    ''' Connection string fetched again on each EncodeBarcode call and used only for the layout
    ''' query.
    ''' </summary>
    Private msCntString As String

    ''' <summary>
    ''' Data sources read through reflection by the Encode* functions. These four are created empty,
    ''' so unset values encode as their defaults.
    ''' </summary>
    Private mcClient As New c_Client
    Private mcRepresentant As New c_Representant
    Private mcAssurDette As New c_AssDette
    Private mcPage As New c_Page_Info
    Private mcPaire As New cPaire_A
    ''' <summary>
    ''' Not created here. Callers must assign T10T20 or TempMg before encoding product 10 or 11, or
    ''' the reflection read throws and EncodeBarcode only logs the error.
    ''' </summary>
    Private mcT10T20 As C_T10T20_Info
    Private mcTempMg As CTempMgInfo

#End Region

#Region "EVENTS HANDLES"
#End Region

#Region "CONTROLS EVENTS"
#End Region

#Region "PROPERTIES"
    ''' <summary>
    ''' The setters replace the whole object, so the next EncodeBarcode reads the newly assigned
    ''' instance rather than the previous one.
    ''' </summary>
    Public Property Client() As c_Client
        Get
            Client = mcClient
        End Get
        Set(ByVal Value As c_Client)
            mcClient = Value
        End Set
    End Property
    Public Property Representant() As c_Representant
        Get
            Representant = mcRepresentant
        End Get
        Set(ByVal Value As c_Representant)
            mcRepresentant = Value
        End Set
    End Property
    Public Property AssurDette() As c_AssDette
        Get
            AssurDette = mcAssurDette
        End Get
        Set(ByVal Value As c_AssDette)
            mcAssurDette = Value
        End Set
    End Property
    Public Property Page() As c_Page_Info
        Get
            Page = mcPage
        End Get
        Set(ByVal Value As c_Page_Info)
            mcPage = Value
        End Set
    End Property
    Public Property Paire() As cPaire_A
        Get
            Paire = mcPaire
        End Get
        Set(ByVal Value As cPaire_A)
            mcPaire = Value
        End Set
    End Property
    Public Property T10T20() As C_T10T20_Info
        Get
            T10T20 = mcT10T20
        End Get
        Set(ByVal Value As C_T10T20_Info)
            mcT10T20 = Value
        End Set
    End Property
    Public Property TempMg() As CTempMgInfo
        Get
            TempMg = mcTempMg
        End Get
        Set(ByVal Value As CTempMgInfo)
            mcTempMg = Value
        End Set
    End Property

    ''' <summary>
    ''' Cached types used to look up members by the names stored in the layout tables. Client,
    ''' T10T20 and TempMg are read as properties; the others are read as public fields.
    ''' </summary>
    Private myClientType As Type = GetType(c_Client)
    Private myRepType As Type = GetType(c_Representant)
    Private myAssurDetteType As Type = GetType(c_AssDette)
    Private myPageType As Type = GetType(c_Page_Info)
    Private myPaireType As Type = GetType(cPaire_A)
    Private myT10T20Type As Type = GetType(C_T10T20_Info)
    Private myTempMgType As Type = GetType(CTempMgInfo)

#End Region

#Region "FUNCTIONS"
    '***************************************************************************
    '* Encoder le produit
    '***************************************************************************
    Public Sub EncodeBarcode(ByVal sProduct As String, ByVal sEncodingVersion As String)

        ' Stays empty for products 7, 8 and 9, which then pass an empty document code and file
        ' name to GenerateBarcode.
        Dim sCodeDoc As String = ""
        '---------------------------------------------------------------
        'Process reserver pour la gestion des erreur
        '---------------------------------------------------------------
        Const msPROC_NAME As String = " Public Sub EncodeBarcode "
        ' Holds the name of the field being encoded, so the error log can name the field that
        ' failed.
        Dim msFieldName As String = ""
        '---------------------------------------------------------------
        Dim sProductFileName As String = ""
        ' Collects the encoded values in query order. That order is the field order inside the QR
        ' codes.
        Dim sBarcodeString As New System.Text.StringBuilder
        ' Any failure (database, a missing member name, a wrong value type) is caught and logged.
        ' In that case no images are built, and if the failure comes before GenerateBarcode runs,
        ' the image fields keep the images from a previous call.
        Try
            Dim sVersion As String
            Dim sSQLString As String
            Dim oCmdW As OleDb.OleDbCommand
            Dim oDrW As OleDb.OleDbDataReader

            Dim seqItem As Integer
            Dim seqNomCtrlVar As String
            Dim seqTypeCtrlVar As String

            Dim subSeq As Integer
            Dim subNomCtrlVar As String
            Dim subTypeCtrlVar As String
            Dim subSeqID As Integer

            Dim myVersion As System.Version = My.Application.Info.Version
            ' Only three parts of the version are kept, e.g. 10.1.4, and this string must equal
            ' Enc_VersionProduit exactly for any row to match.
            sVersion = myVersion.Major.ToString + "." + myVersion.Minor.ToString + "." + myVersion.Build.ToString
            myVersion = Nothing

            'On récupère la définition de produit selon la version en cours (application)
            sSQLString = "Select " _
                         + "t_Enc_Definition.Enc_Sequence As Sequence, " _
                         + "t_Enc_Definition.Enc_NomCtrlVar as SequenceNomCtrlVar, " _
                         + "t_Enc_Definition.Enc_TypeCtrlVar as SequenceTypeCtrlVar, " _
                         + "sbqry.Enc_Sequence as SubSequence, " _
                         + "sbqry.Enc_NomCtrlVar as SubSequenceNomCtrlVar, " _
                         + "sbqry.Enc_TypeCtrlVar as SubSequenceTypeCtrlVar, " _
                         + "sbqry.Enc_SubDescDictId as  SubSequenceID " _
                         + "From t_Enc_Definition LEFT JOIN " _
                         + "(SELECT Enc_Sequence, Enc_NomCtrlVar, Enc_TypeCtrlVar, Enc_SubDefinitionId, Enc_SubDescDictId " _
                         + "FROM (t_Enc_SubDefinition)Where t_Enc_SubDefinition.Enc_Actif=True) As sbqry ON " _
                         + "sbqry.Enc_SubDefinitionId = t_Enc_Definition.Enc_SubDefinitionId " _
                         + "Where (t_Enc_Definition.Enc_Actif=True) and (Enc_IdProduit=?) and (Enc_VersionProduit=?) and (Enc_VersionEnc=?) " _
                         + "Order By t_Enc_Definition.Enc_Sequence asc, sbqry.Enc_Sequence asc"

            'On part avec un "|" (qui jouera le rôle du BARCODE_VIDE)
            sBarcodeString.Append("|")

            ' Argument 1 picks which database GET_ConnectString_MDB returns.
            msCntString = GET_ConnectString_MDB(1)

            'On récupère les champs du header (l'entête)
            Using oCnW As New OleDbConnection(msCntString)
                oCmdW = New OleDbCommand(sSQLString, oCnW)
                ' OLE DB binds "?" placeholders by position, so these three must stay in the order
                ' product, product version, encoding version. Val turns "10" into 10 and
                ' non-numeric text into 0, which matches no product.
                oCmdW.Parameters.AddWithValue("?", Val(sProduct))
                oCmdW.Parameters.AddWithValue("?", sVersion)
                oCmdW.Parameters.AddWithValue("?", Val(sEncodingVersion))
                oCnW.Open()
                oDrW = oCmdW.ExecuteReader()
                ' The LEFT JOIN yields one row per active sub-field, or a single row with null
                ' sub-columns for a definition without sub-fields. Rows come sorted by main then
                ' sub sequence.
                Do While oDrW.Read()
                    ' A non-null sub-definition id marks a shared block. Ids 1 to 4 go to the
                    ' header, client, representative or pair encoder. Any other id appends
                    ' nothing.
                    If oDrW.IsDBNull(6) = False Then
                        msFieldName = oDrW.GetString(4)
                        ' Header rows return "" for names they do not recognise. The field then
                        ' vanishes completely, delimiter included, rather than leaving an empty
                        ' slot.
                        Select Case oDrW.GetInt32(6)
                            Case 1
                                sBarcodeString.Append(EncodeHeader(oDrW.GetString(4), sProduct, sVersion, sEncodingVersion))
                            Case 2
                                sBarcodeString.Append(EncodeClient(oDrW.GetString(4), oDrW.GetString(5)))
                            Case 3
                                sBarcodeString.Append(EncodeRepresentant(oDrW.GetString(4), oDrW.GetString(5)))
                            Case 4
                                sBarcodeString.Append(EncodePaire(oDrW.GetString(4), oDrW.GetString(5)))
                        End Select
                    Else
                        ' Rows without a sub-definition are product-specific fields, named and
                        ' typed by columns 1 and 2, and encoded from that product's data object.
                        msFieldName = oDrW.GetString(1)
                        'Prochain switch case pour chaque product (pour Encoder les champs majeurs)
                        Select Case sProduct
                            Case "1"
                                sBarcodeString.Append(EncodeAssurDette(oDrW.GetString(1), oDrW.GetString(2)))
                            Case "3"
                                sBarcodeString.Append(EncodePage(oDrW.GetString(1), oDrW.GetString(2)))
                            Case "4", "5", "6"
                                sBarcodeString.Append(EncodePaire(oDrW.GetString(1), oDrW.GetString(2)))
                            ' Products 7, 8 and 9 append nothing for their own fields, so only
                            ' sub-definition rows reach their string.
                            Case "7"

                            Case "8"

                            Case "9"
                                'Prodige
                            Case "10"
                                sBarcodeString.Append(EncodeT10T20(oDrW.GetString(1), oDrW.GetString(2)))
                                'T20
                            Case "11"
                                sBarcodeString.Append(EncodeTempMg(oDrW.GetString(1), oDrW.GetString(2)))
                        End Select
                    End If

                Loop
                oCnW.Close()
            End Using

            '---------------------------------------------------------------
            '29-01-2018
            'v10.1.4
            '2.35 Mise à jour pour les PDF à croix (méd) #75


            sCodeDoc = ""
            ' Picks the document code for product and language. Any language other than "A" falls
            ' back to the F code. The file name chosen here is handed to GenerateBarcode.
            Select Case sProduct
                Case "1"
                    ' When AD_ProtectMedecin is set, the separate MED code and file name are used.
                    If (mcAssurDette.AD_ProtectMedecin = True) Then
                        sProductFileName = "BarCode_AssurDette_MED.txt"
                        If g_s_Lang = "F" Then
                            sCodeDoc = msCODE_ASSUR_DETTE_MED_F
                        ElseIf g_s_Lang = "A" Then
                            sCodeDoc = msCODE_ASSUR_DETTE_MED_A
                        Else
                            sCodeDoc = msCODE_ASSUR_DETTE_MED_F
                        End If
                    Else
                        sProductFileName = "BarCode_AssurDette.txt"
                        If g_s_Lang = "F" Then
                            sCodeDoc = msCODE_ASSUR_DETTE_F
                        ElseIf g_s_Lang = "A" Then
                            sCodeDoc = msCODE_ASSUR_DETTE_A
                        Else
                            sCodeDoc = msCODE_ASSUR_DETTE_F
                        End If
                    End If

                Case "3"
                    sProductFileName = "BarCode_PAGE.txt"
                    If g_s_Lang = "F" Then
                        sCodeDoc = msCODE_PAGE_F
                    ElseIf g_s_Lang = "A" Then
                        sCodeDoc = msCODE_PAGE_A
                    Else
                        sCodeDoc = msCODE_PAGE_F
                    End If
                Case "4"
                    sProductFileName = "BarCode_PAIRE_A.txt"
                    If g_s_Lang = "F" Then
                        sCodeDoc = msCODE_PAIRE_A_F
                    ElseIf g_s_Lang = "A" Then
                        sCodeDoc = msCODE_PAIRE_A_A
                    Else
                        sCodeDoc = msCODE_PAIRE_A_F
                    End If
                Case "5"
                    sProductFileName = "BarCode_PAIRE_B.txt"
                    If g_s_Lang = "F" Then
                        sCodeDoc = msCODE_PAIRE_B_F
                    ElseIf g_s_Lang = "A" Then
                        sCodeDoc = msCODE_PAIRE_B_A
                    Else
                        sCodeDoc = msCODE_PAIRE_B_F
                    End If
                Case "6"
                    sProductFileName = "BarCode_PAIRE_C.txt"
                    If g_s_Lang = "F" Then
                        sCodeDoc = msCODE_PAIRE_C_F
                    ElseIf g_s_Lang = "A" Then
                        sCodeDoc = msCODE_PAIRE_C_A
                    Else
                        sCodeDoc = msCODE_PAIRE_C_F
                    End If
                Case "7"
                Case "8"
                Case "9"
                Case "10"
                    sProductFileName = "BarCode_TempVie.txt"
                    If g_s_Lang = "F" Then
                        sCodeDoc = msCODE_TVIE_F
                    ElseIf g_s_Lang = "A" Then
                        sCodeDoc = msCODE_TVIE_A
                    Else
                        sCodeDoc = msCODE_TVIE_F
                    End If
                Case "11"
                    sProductFileName = "BarCode_TempMg.txt"
                    If g_s_Lang = "F" Then
                        sCodeDoc = msCODE_TMG_F
                    ElseIf g_s_Lang = "A" Then
                        sCodeDoc = msCODE_TMG_A
                    Else
                        sCodeDoc = msCODE_TMG_F
                    End If

            End Select
            ' The leading "|" appended earlier means the string has at least one character even if
            ' no rows matched.
            GenerateBarcode(sBarcodeString.ToString, sCodeDoc, sProductFileName)
        Catch myException As Exception
            Dim Msg As String
            ' The message names the product and the last field attempted, which is the field whose
            ' encoding raised the error when the failure comes from an encoder.
            Msg = "Error with this product : " + sProduct + ", and with this field : " + msFieldName + ". It generate this error : " + myException.Message
            F_AssDette.WriteErrLog(msPROC_NAME, Msg)
        Finally
            '---------------------------------------------------------------
        End Try

    End Sub
    '-----------------------------------------------------------------------
    'Encoder une valeur d'entête
    '-----------------------------------------------------------------------
    Private Function EncodeHeader(ByVal sFieldName As String, ByVal sProduct As String, ByVal sProductVersion As String, ByVal sEncodingVersion As String) As String
        ' Returns the value passed in rather than reading any data object, so header values always
        ' reflect this call's arguments.
        Dim sRetour As String = ""
        Select Case sFieldName.ToLower
            Case "produit"
                sRetour = sProduct + msSPLIT_CHARACTER
            Case "versionproduit"
                sRetour = sProductVersion + msSPLIT_CHARACTER
            Case "versionenc"
                sRetour = sEncodingVersion + msSPLIT_CHARACTER
        End Select
        Return sRetour
    End Function
    '-----------------------------------------------------------------------
    'Encoder un champ du représentant
    '-----------------------------------------------------------------------
    Private Function EncodeRepresentant(ByVal sSubNomCtrlVar As String, ByVal sSubTypeCtrlVar As String) As String
        Dim repField As FieldInfo
        ' Looked up by exact name. A name not found gives Nothing and a NullReferenceException on
        ' the next line, which EncodeBarcode logs.
        repField = myRepType.GetField(sSubNomCtrlVar)
        Dim sRetour As String

        ' The type column is ignored here: every representative field is written through ToString
        ' and trimmed, including dates and booleans.
        sRetour = repField.GetValue(mcRepresentant).ToString.Trim + msSPLIT_CHARACTER

        Return sRetour
    End Function
    '-----------------------------------------------------------------------
    'Encoder un champ du Client
    '-----------------------------------------------------------------------
    Private Function EncodeClient(ByVal sSubNomCtrlVar As String, ByVal sSubTypeCtrlVar As String) As String
        ' A property, not a field, so the layout names for client entries must match c_Client
        ' property names.
        Dim myClientField As PropertyInfo = myClientType.GetProperty(sSubNomCtrlVar)
        Dim sRetour As String = ""
        Select Case sSubTypeCtrlVar.ToLower()
            ' Dates become yyyyMMdd, e.g. 15 March 1980 gives "19800315|".
            Case "date"
                Dim myDate As Date = myClientField.GetValue(mcClient, Nothing)
                sRetour = myDate.ToString("yyyyMMdd") + msSPLIT_CHARACTER
            ' A boolean gives "1|" when true and "0|" when false.
            Case "boolean"
                Dim myBoolean As Boolean = myClientField.GetValue(mcClient, Nothing)
                If myBoolean = True Then
                    sRetour = "1" + msSPLIT_CHARACTER
                Else
                    sRetour = "0" + msSPLIT_CHARACTER
                End If
            Case Else
                ' Text values get special cleanup for three names. Any other name is written
                ' trimmed.
                Select Case sSubNomCtrlVar.ToLower()
                    Case "codepostal"
                        Dim s As String = myClientField.GetValue(mcClient, Nothing).ToString
                        ' Only the first hyphen is removed, e.g. "A1B-2C3" gives "A1B2C3|". A
                        ' blank value still yields the bare delimiter, so the slot is kept.
                        s = RemoveCharacter(s, "-")
                        If s.Trim.Length > 0 Then
                            sRetour = s.Trim + msSPLIT_CHARACTER
                        Else
                            sRetour = msSPLIT_CHARACTER
                        End If
                    Case "telephone"
                        Dim s As String = myClientField.GetValue(mcClient, Nothing).ToString
                        ' Every hyphen and space is removed, with the first "(" and ")": "(555) 123-4567"
                        ' and "555-123-4567" both become "5551234567".
                        s = s.Replace("-", "")
                        s = RemoveCharacter(s, "(")
                        s = RemoveCharacter(s, ")")
                        s = s.Replace(" ", "")

                        If s.Trim.Length > 0 Then
                            sRetour = s.Trim + msSPLIT_CHARACTER
                        Else
                            sRetour = msSPLIT_CHARACTER
                        End If
                    ' "Oui" gives "o|" and "non" gives "n|" after trimming and lowercasing.
                    ' Anything else, blank included, gives an empty slot "|".
                    Case "fumeur"
                        Dim s As String = myClientField.GetValue(mcClient, Nothing).ToString.Trim.ToLower()
                        If s = "non" Then
                            sRetour = "n" + msSPLIT_CHARACTER
                        ElseIf s = "oui" Then
                            sRetour = "o" + msSPLIT_CHARACTER
                        Else
                            sRetour = msSPLIT_CHARACTER
                        End If
                    Case Else
                        sRetour = myClientField.GetValue(mcClient, Nothing).ToString.Trim + msSPLIT_CHARACTER
                End Select

        End Select
        Return sRetour

    End Function
    '-----------------------------------------------------------------------
    'Encoder un champ de l'AssurDette
    '-----------------------------------------------------------------------
    Private Function EncodeAssurDette(ByVal sNomCtrlVar As String, ByVal sTypeCtrlVar As String) As String
        ' AssurDette, Page and Paire share the same rules: date as yyyyMMdd, boolean as 1 or 0,
        ' anything else trimmed text, each followed by the delimiter.
        Dim assDetteField As FieldInfo
        assDetteField = myAssurDetteType.GetField(sNomCtrlVar)
        Dim sRetour As String = ""
        ' Case-insensitive under the file's text comparison, so "Date" or "BOOLEAN" in the table
        ' match.
        Select Case sTypeCtrlVar
            Case "date"
                Dim myDate As New Date
                myDate = assDetteField.GetValue(mcAssurDette)
                sRetour = myDate.ToString("yyyyMMdd") + msSPLIT_CHARACTER
            Case "boolean"
                Dim myBoolean As Boolean = assDetteField.GetValue(mcAssurDette)
                If myBoolean = True Then
                    sRetour = "1" + msSPLIT_CHARACTER
                Else
                    sRetour = "0" + msSPLIT_CHARACTER
                End If
            Case Else
                sRetour = assDetteField.GetValue(mcAssurDette).ToString.Trim + msSPLIT_CHARACTER
        End Select
        Return sRetour
    End Function
    '-----------------------------------------------------------------------
    'Encoder un champ de la Page
    '-----------------------------------------------------------------------
    Private Function EncodePage(ByVal sNomCtrlVar As String, ByVal sTypeCtrlVar As String) As String
        ' Same encoding as EncodeAssurDette, read from mcPage fields. Used only for product 3.
        Dim pageField As FieldInfo
        pageField = myPageType.GetField(sNomCtrlVar)
        Dim sRetour As String = ""
        Select Case sTypeCtrlVar
            Case "date"
                Dim myDate As New Date
                myDate = pageField.GetValue(mcPage)
                sRetour = myDate.ToString("yyyyMMdd") + msSPLIT_CHARACTER
            Case "boolean"
                Dim myBoolean As Boolean = pageField.GetValue(mcPage)
                If myBoolean = True Then
                    sRetour = "1" + msSPLIT_CHARACTER
                Else
                    sRetour = "0" + msSPLIT_CHARACTER
                End If
            Case Else
                sRetour = pageField.GetValue(mcPage).ToString.Trim + msSPLIT_CHARACTER
        End Select
        Return sRetour
    End Function

    '-----------------------------------------------------------------------
    'Encoder un champ de la Paire
    '-----------------------------------------------------------------------
    Private Function EncodePaire(ByVal sNomCtrlVar As String, ByVal sTypeCtrlVar As String) As String
        ' Same encoding, read from mcPaire fields. Used by products 4 to 6 and by sub-definition
        ' id 4 for any product.
        Dim paireField As FieldInfo
        paireField = myPaireType.GetField(sNomCtrlVar)
        Dim sRetour As String = ""
        Select Case sTypeCtrlVar
            Case "date"
                Dim myDate As New Date
                myDate = paireField.GetValue(mcPaire)
                sRetour = myDate.ToString("yyyyMMdd") + msSPLIT_CHARACTER
            Case "boolean"
                Dim myBoolean As Boolean = paireField.GetValue(mcPaire)
                If myBoolean = True Then
                    sRetour = "1" + msSPLIT_CHARACTER
                Else
                    sRetour = "0" + msSPLIT_CHARACTER
                End If
            Case Else
                sRetour = paireField.GetValue(mcPaire).ToString.Trim + msSPLIT_CHARACTER
        End Select
        Return sRetour
    End Function
    '-----------------------------------------------------------------------
    'Encoder un champ de T10T20 
    '-----------------------------------------------------------------------
    Private Function EncodeT10T20(ByVal sNomCtrlVar As String, ByVal sTypeCtrlVar As String) As String
        Dim T10T20Field As PropertyInfo
        ' The stored name is trimmed first, so trailing spaces in the table still find the
        ' property. The client and field lookups do not trim.
        T10T20Field = myT10T20Type.GetProperty(Trim(sNomCtrlVar))
        Dim sRetour As String = ""
        Select Case sTypeCtrlVar
            Case "date"
                Dim myDate As New Date
                myDate = T10T20Field.GetValue(mcT10T20, Nothing)
                sRetour = myDate.ToString("yyyyMMdd") + msSPLIT_CHARACTER
            Case "boolean"
                Dim myBoolean As Boolean = T10T20Field.GetValue(mcT10T20, Nothing)
                If myBoolean = True Then
                    sRetour = "1" + msSPLIT_CHARACTER
                Else
                    sRetour = "0" + msSPLIT_CHARACTER
                End If
            Case Else
                sRetour = T10T20Field.GetValue(mcT10T20, Nothing).ToString.Trim + msSPLIT_CHARACTER
        End Select
        Return sRetour
    End Function
    '-----------------------------------------------------------------------
    'Encoder un champ de TempMg 
    '-----------------------------------------------------------------------
    Private Function EncodeTempMg(ByVal sNomCtrlVar As String, ByVal sTypeCtrlVar As String) As String
        ' Same encoding as EncodeT10T20, read from properties of mcTempMg. Used only for product
        ' 11.
        Dim TempMgField As PropertyInfo
        TempMgField = myTempMgType.GetProperty(Trim(sNomCtrlVar))
        Dim sRetour As String = ""
        Select Case sTypeCtrlVar
            Case "date"
                Dim myDate As New Date
                myDate = TempMgField.GetValue(mcTempMg, Nothing)
                sRetour = myDate.ToString("yyyyMMdd") + msSPLIT_CHARACTER
            Case "boolean"
                Dim myBoolean As Boolean = TempMgField.GetValue(mcTempMg, Nothing)
                If myBoolean = True Then
                    sRetour = "1" + msSPLIT_CHARACTER
                Else
                    sRetour = "0" + msSPLIT_CHARACTER
                End If
            Case Else
                sRetour = TempMgField.GetValue(mcTempMg, Nothing).ToString.Trim + msSPLIT_CHARACTER
        End Select
        Return sRetour
    End Function

    '---------------------------------------------------------------
    'Suppression d'un charactére
    '---------------------------------------------------------------
    Private Function RemoveCharacter(ByVal sSourceString As String, ByVal sStringToRemove As String) As String
        Dim s As String = sSourceString
        ' Only the first occurrence is removed, e.g. "(5)(6)" with "(" gives "5)(6)". If the text
        ' is absent, the source is returned unchanged.
        Dim i As Integer = sSourceString.IndexOf(sStringToRemove)
        If i > -1 Then
            s = sSourceString.Remove(i, sStringToRemove.Length)
        End If
        Return s
    End Function
    '----------------------------------------------------------------------------------------------
    'Generer les codes barres
    '----------------------------------------------------------------------------------------------
    Private Sub GenerateBarcode(ByVal sStringToEncode As String, ByVal sCodeDoc As String, ByVal sProductFileName As String)

        ' True for the AssurDette, TVIE and TMG codes. These products split their data into three
        ' pieces instead of four.
        Dim mbCodeDocWithQRCode4 As Boolean

        Dim sBarCodeString1 As String = ""
        Dim sBarCodeString2 As String = ""
        Dim sBarCodeString3 As String = ""
        Dim sBarCodeString4 As String = ""

        ' Reset first, so a failure later in this method leaves the fields empty rather than
        ' showing images from the last product.
        mimgBarcodeVDoc = Nothing
        mimgBarcodeProd1 = Nothing
        mimgBarcodeProd2 = Nothing
        mimgBarcodeProd3 = Nothing
        mimgBarcodeProd4 = Nothing

        If sCodeDoc = msCODE_ASSUR_DETTE_F Or
            sCodeDoc = msCODE_ASSUR_DETTE_A Or
            sCodeDoc = msCODE_ASSUR_DETTE_MED_F Or
            sCodeDoc = msCODE_ASSUR_DETTE_MED_A Or
            sCodeDoc = msCODE_TVIE_F Or
            sCodeDoc = msCODE_TVIE_A Or
            sCodeDoc = msCODE_TMG_F Or
            sCodeDoc = msCODE_TMG_A Then
            mbCodeDocWithQRCode4 = True
        End If


        Dim iBarCodePart As Integer
        If mbCodeDocWithQRCode4 Then
            ' "/" divides as floating point, and the result is rounded to even on assignment. With
            ' 3 pieces, length 10 gives 3, so the pieces are 3, 3 and 4 characters. With 4 pieces,
            ' length 10 gives 2.5 which rounds to 2, so the pieces are 2, 2, 2 and 4, while length
            ' 14 gives 3.5 which rounds to 4, so they are 4, 4, 4 and 2.
            iBarCodePart = sStringToEncode.Length / 3
        Else
            iBarCodePart = sStringToEncode.Length / 4
        End If

        ' Pieces are cut by character count, not at delimiters, so a value may be split across two
        ' QR codes. A reader must join the pieces in order before splitting on "|".
        sBarCodeString1 = sStringToEncode.Substring(0, iBarCodePart)
        sBarCodeString2 = sStringToEncode.Substring(iBarCodePart, iBarCodePart)

        ' The last piece takes all remaining characters, so rounding never drops any. In the
        ' three-piece case piece 4 stays empty and becomes the empty marker.
        If mbCodeDocWithQRCode4 Then
            sBarCodeString3 = sStringToEncode.Substring(iBarCodePart * 2)
        Else
            sBarCodeString3 = sStringToEncode.Substring(iBarCodePart * 2, iBarCodePart)
            sBarCodeString4 = sStringToEncode.Substring(iBarCodePart * 3)
        End If

        ' The document code is rendered with a fixed QR version, unlike the data pieces.
        mimgBarcodeVDoc = NewBarcode(sCodeDoc, True)


        ' Only pieces 2 to 4 get the empty marker. For a one-character string, the size rounds to
        ' 0 and piece 1 is passed as "".
        mimgBarcodeProd1 = NewBarcode(sBarCodeString1)

        If sBarCodeString2.Trim.Length = 0 Then
            sBarCodeString2 = msBARCODE_VIDE + msSPLIT_CHARACTER
        End If
        mimgBarcodeProd2 = NewBarcode(sBarCodeString2)

        If sBarCodeString3.Trim.Length = 0 Then
            sBarCodeString3 = msBARCODE_VIDE + msSPLIT_CHARACTER
        End If
        mimgBarcodeProd3 = NewBarcode(sBarCodeString3)

        If sBarCodeString4.Trim.Length = 0 Then
            sBarCodeString4 = msBARCODE_VIDE + msSPLIT_CHARACTER
        End If

        mimgBarcodeProd4 = NewBarcode(sBarCodeString4)

    End Sub

    '----------------------------------------------------------------------------------------------
    'Cette fonction crée un nouveau code barre à partir de la string fournie en arguement et 
    'retourne une image
    '----------------------------------------------------------------------------------------------
    Private Function NewBarcode(ByVal sStringToEncode As String, Optional ByVal isCodeDoc As Boolean = False) As Image

        ' Every call builds a new encoder and returns a new image. The settings make it a QR code
        ' with medium error correction, no caption and no quiet zone, fitted into 300 by 300
        ' pixels.
        Dim oBarcode As New Bytescout.BarCode.Barcode
        oBarcode.RegistrationKey = "YOUR-REGISTRATION-KEY"
        oBarcode.RegistrationName = "barcode.user@company.example"

        oBarcode.Symbology = SymbologyType.QRCode
        oBarcode.DrawCaption = False
        oBarcode.CaptionPosition = CaptionPosition.Below
        oBarcode.CaptionFont = New Font("Arial", 12, FontStyle.Regular)
        oBarcode.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.Default
        oBarcode.BackColor = System.Drawing.Color.White
        oBarcode.ForeColor = System.Drawing.Color.Black
        oBarcode.Angle = RotationAngle.Rotate0
        oBarcode.Margins = New Bytescout.BarCode.Margins(0, 0, 0, 0)
        oBarcode.BarHeight = 50
        oBarcode.NarrowBarWidth = 1
        oBarcode.WideToNarrowRatio = 3
        oBarcode.AddChecksum = False
        oBarcode.AddChecksumToCaption = False
        oBarcode.RenderingHint = System.Drawing.Text.TextRenderingHint.SystemDefault
        oBarcode.DrawQuietZones = False
        oBarcode.Options.QREncodeHint = QREncodeHint.QRCodeEncodingAutoSelect
        oBarcode.Options.QRErrorCorrectionLevel = QRErrorCorrectionLevel.M
        ' The document code always uses version 4. Data pieces set version 0 and are left to the
        ' library's own sizing, since their length varies.
        If isCodeDoc Then
            oBarcode.Options.QRVersion = 4
        Else
            oBarcode.Options.QRVersion = 0
        End If
        oBarcode.Value = sStringToEncode
        oBarcode.ResolutionX = 300
        oBarcode.ResolutionY = 300
        oBarcode.PreserveMinReadableSize = False
        ' Scales the symbol to the 300-pixel square after the value is set, so longer pieces get
        ' smaller modules instead of a larger image.
        oBarcode.FitInto(300, 300, UnitOfMeasure.Pixels)

        ' The caption font is released once the image is drawn.
        Using oCaptionFont As Font = oBarcode.CaptionFont
            Return oBarcode.GetImage()
        End Using

    End Function
    '----------------------------------------------------------------------------------------------
    'Cette fonction sert a diviser une chaine de charactéres en charactéres de grandeurs égales
    'si elle est plus grande que la grandeur spécifiée en argument
    '----------------------------------------------------------------------------------------------
    Private Function SplitStringBySize(ByVal sInput As String, ByVal iSize As Integer) As String()

        ' Short input comes back as a one-element array holding the input unchanged, empty input
        ' included.
        If sInput.Length <= iSize Then
            Dim retString1(0) As String
            retString1(0) = sInput
            Return retString1
        Else
            Dim iMsgLen As Integer = sInput.Length
            ' Number of full pieces. A remainder adds one more, e.g. length 7 with size 3 gives 2
            ' plus 1, i.e. "abc", "def", "g". iSize must be positive here, or integer division
            ' throws.
            Dim iCount As Integer = iMsgLen \ iSize
            Dim iInt As Double = iMsgLen Mod iSize
            Dim iStart As Integer
            Dim imsgIdx As Integer

            ' A non-zero remainder counts as True when used as a condition.
            If iInt Then iCount = iCount + 1
            Dim sReturn(iCount - 1) As String
            For iStart = 0 To UBound(sReturn) 'initialize array 
                sReturn(iStart) = String.Empty
            Next
            imsgIdx = 0
            ' Starts are 0, 3, 6... up to the length. Mid is one-based, hence the +1. When the
            ' length is an exact multiple, the final start equals the length and is skipped by the
            ' check below.
            For iStart = 0 To iMsgLen Step iSize
                If iStart < iMsgLen Then
                    sReturn(imsgIdx) = Mid(sInput, iStart + 1, iSize)
                    imsgIdx = imsgIdx + 1
                End If
            Next
            Return sReturn
        End If
    End Function
    '----------------------------------------------------------------------------------------------

#End Region

#Region "FORMS"
#End Region

#Region "MODULES"
#End Region

    ''' <summary>
    ''' Results of the last successful GenerateBarcode: the document-code image, then the data
    ''' pieces in order. Each is Nothing after a reset or before any encoding.
    ''' </summary>
    Public mimgBarcodeVDoc As System.Drawing.Image
    Public mimgBarcodeProd1 As System.Drawing.Image
    Public mimgBarcodeProd2 As System.Drawing.Image
    Public mimgBarcodeProd3 As System.Drawing.Image
    Public mimgBarcodeProd4 As System.Drawing.Image
    ' Flag: Has Dispose already been called? 
    Dim disposed As Boolean = False

    ' Public implementation of Dispose pattern callable by consumers.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Runs the shared cleanup with disposing set to true, then tells the garbage collector not
        ' to finalize this object.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    ' Protected implementation of Dispose pattern.
    Protected Overridable Sub Dispose(disposing As Boolean)
        ' The flag makes a second Dispose call return immediately.
        If disposed Then
            Return
        End If

        If disposing Then
            ' Free any other managed objects here. 
        End If


        ' Free your own state (unmanaged objects).
        ' Set large fields to null.
        disposed = True
    End Sub


End Class
