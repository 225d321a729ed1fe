Option Compare Text

''' <summary>
''' Each grid row stores its CapitalType in its last column: index 7 in grdVie and grdMaladieGrave,
''' index 3 in grdAssurDette. The annual-amount lookups read that value back, because skipped rows
''' shift the row indexes and the position of a row alone cannot tell which rate objects it came
''' from.
''' </summary>
Public Class F_MultiSummary

#Region "********************************************** Constantes :"

    ''' <summary>
    ''' Prefixes the function names that WriteErrLog records, and heads the message boxes shown when
    ''' InitializeLanguage, DisplaySummary or CalculateSummary catches an exception.
    ''' </summary>
    Private Const ModuleName As String = "Multi summary form"

#End Region

#Region "********************************************** Variables Membres :"

    'Storage for the current selected options in the client module
    'We store only the datagrid's coordinate: cells index and products
    Private mClientSelectedOptions As SelectedOptions

    'Storage for annual and month client amount after processing
    Private mAnnualAmount As Decimal = 0
    ''' <summary>
    ''' Both totals are set to zero at the start of each CalculateSummary that passes its guards,
    ''' then increased by the Vie, Maladie Grave and Assur-Dette steps in turn. Between calculations
    ''' they hold the figures last written to lblMonthlyPrime and lblAnnualPrime.
    ''' </summary>
    Private mMonthlyAmount As Decimal = 0

    'Storage for current client's informations
    Private mClient As c_Client

    'Specific style for the cells
    Private mGridBoldStyle As New DataGridViewCellStyle
    ''' <summary>
    ''' The same two style instances are assigned to many cells. ClearBold puts the regular one on
    ''' every priced column, and the Calculate methods put the bold one on the cell being counted.
    ''' Their fonts are only assigned in F_MultiSummary_Load.
    ''' </summary>
    Private mGridRegularStyle As New DataGridViewCellStyle

    'Fonts for dadagrid and others controls
    Private mRegularFont As New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
    ''' <summary>
    ''' Both fonts are used only through the two grid styles above. Size 8 in regular and bold
    ''' weights keeps a bolded cell the same height as its neighbours.
    ''' </summary>
    Private mBoldFont As New Font("Microsoft Sans Serif", 8, FontStyle.Bold)

    'CTempVie objects stocking rates - Capital 1
    Private mVieCapital1T10 As New CT10T20Taux
    ''' <summary>
    ''' There are twenty-four CT10T20Taux objects for the Vie grid. The T10 to T80 suffix matches
    ''' grid columns 1 to 6, and the Capital1, Capital1Rdp, Capital2 and Capital2Rdp parts match the
    ''' four possible rows. In each row the T10 object also decides whether the row is shown and
    ''' supplies the text for column 0.
    ''' </summary>
    Private mVieCapital1T15 As New CT10T20Taux
    Private mVieCapital1T20 As New CT10T20Taux
    Private mVieCapital1T25 As New CT10T20Taux
    Private mVieCapital1T30 As New CT10T20Taux
    Private mVieCapital1T80 As New CT10T20Taux
    Private mVieCapital1RdpT10 As New CT10T20Taux
    Private mVieCapital1RdpT15 As New CT10T20Taux
    Private mVieCapital1RdpT20 As New CT10T20Taux
    Private mVieCapital1RdpT25 As New CT10T20Taux
    Private mVieCapital1RdpT30 As New CT10T20Taux
    Private mVieCapital1RdpT80 As New CT10T20Taux

    'CTempVie objects stocking rates - Capital 2
    Private mVieCapital2T10 As New CT10T20Taux
    Private mVieCapital2T15 As New CT10T20Taux
    Private mVieCapital2T20 As New CT10T20Taux
    Private mVieCapital2T25 As New CT10T20Taux
    Private mVieCapital2T30 As New CT10T20Taux
    Private mVieCapital2T80 As New CT10T20Taux
    Private mVieCapital2RdpT10 As New CT10T20Taux
    Private mVieCapital2RdpT15 As New CT10T20Taux
    Private mVieCapital2RdpT20 As New CT10T20Taux
    Private mVieCapital2RdpT25 As New CT10T20Taux
    Private mVieCapital2RdpT30 As New CT10T20Taux
    Private mVieCapital2RdpT80 As New CT10T20Taux

    'CTempMg objects stocking rates - Capital 1
    Private mMgCapital1T10 As New CTempMgTaux
    ''' <summary>
    ''' The Maladie Grave objects follow the same layout as the Vie ones, with T75 in column 6.
    ''' CalculateAnnualAmountMg reads PrimeTotalAnnuel from these objects, whereas the Vie lookup
    ''' uses the default member of CT10T20Taux.
    ''' </summary>
    Private mMgCapital1T15 As New CTempMgTaux
    Private mMgCapital1T20 As New CTempMgTaux
    Private mMgCapital1T25 As New CTempMgTaux
    Private mMgCapital1T30 As New CTempMgTaux
    Private mMgCapital1T75 As New CTempMgTaux
    Private mMgCapital1RdpT10 As New CTempMgTaux
    Private mMgCapital1RdpT15 As New CTempMgTaux
    Private mMgCapital1RdpT20 As New CTempMgTaux
    Private mMgCapital1RdpT25 As New CTempMgTaux
    Private mMgCapital1RdpT30 As New CTempMgTaux
    Private mMgCapital1RdpT75 As New CTempMgTaux

    'CTempMg objects stocking rates - Capital 2
    Private mMgCapital2T10 As New CTempMgTaux
    Private mMgCapital2T15 As New CTempMgTaux
    Private mMgCapital2T20 As New CTempMgTaux
    Private mMgCapital2T25 As New CTempMgTaux
    Private mMgCapital2T30 As New CTempMgTaux
    Private mMgCapital2T75 As New CTempMgTaux
    Private mMgCapital2RdpT10 As New CTempMgTaux
    Private mMgCapital2RdpT15 As New CTempMgTaux
    Private mMgCapital2RdpT20 As New CTempMgTaux
    Private mMgCapital2RdpT25 As New CTempMgTaux
    Private mMgCapital2RdpT30 As New CTempMgTaux
    Private mMgCapital2RdpT75 As New CTempMgTaux

    'Assur-Dette infos
    Private mAdCapital1Info10 As New c_AssDette
    ''' <summary>
    ''' Each capital has a c_AssDette/cCALC_AssDette pair for the "10 ans" column and another pair
    ''' for the "Nivelée" column. The Info objects supply the amount, carence, period, job class and
    ''' salary. The Calcul objects supply the monthly and annual totals shown and summed.
    ''' </summary>
    Private mAdCapital1Calcul10 As New cCALC_AssDette
    Private mAdCapital1InfoNiv As New c_AssDette
    Private mAdCapital1CalculNiv As New cCALC_AssDette
    Private mAdCapital2Info10 As New c_AssDette
    Private mAdCapital2Calcul10 As New cCALC_AssDette
    Private mAdCapital2InfoNiv As New c_AssDette
    Private mAdCapital2CalculNiv As New cCALC_AssDette
    Private mAssurDetteFees As Decimal

    'Various informations
    Private mDateFormat As String = ""
    Private mSexMale As String = "", mSexFemale As String = ""
    Private mNoSmoker As String = "", mSmoker As String = ""
    Private mOccupationalClass As String = "", mSalary As String = ""
    ''' <summary>
    ''' mNotAvailable is both the placeholder written into cells that cannot be priced and the value
    ''' the Calculate methods compare against to refuse a selection. Cells built under one language
    ''' must therefore be rebuilt by DisplaySummary after this text changes, which
    ''' InitializeLanguage does.
    ''' </summary>
    Private mNotAvailable As String = "", mNoExoneration As String = "", mWithExoneration As String = ""
    ''' <summary>
    ''' These pieces are concatenated by DisplayConfigVie and DisplayConfigMg, and the RDP texts
    ''' replace the capital amount in column 0 of RDP rows. The leading spaces in the DMA texts are
    ''' there because they are appended directly after the waiver text.
    ''' </summary>
    Private mNoDMA As String = "", mWithDMA As String = "", mWithRDP15 As String = "", mWithRDP65 As String = ""

    'Auxiliaires
    Private mLoading As Boolean = False
    ''' <summary>
    ''' mLoading blocks CalculateSummary and nested DisplaySummary calls while grids are rebuilt.
    ''' mCalculating blocks CalculateSummary from re-entering itself when its own deselections raise
    ''' SelectionChanged.
    ''' </summary>
    Private mCalculating As Boolean = False
    ''' <summary>
    ''' Set on CellMouseDown when the pressed cell is the one already selected in that grid. The
    ''' next SelectionChanged of the same grid consumes the flag and resets it, then passes it to
    ''' CalculateSummary as the force-clear argument for that grid only.
    ''' </summary>
    Private mThisVieButtonWasSelected As Boolean = False
    Private mThisMgButtonWasSelected As Boolean = False
    Private mThisAdButtonWasSelected As Boolean = False

#End Region

#Region "********************************************** Proprietés Membres :"

    ''' <summary>
    ''' SetSelectedOptions reads the stored coordinates to restore the previous selection, and every
    ''' CalculateSummary rewrites them. After a calculation this property reports the cell currently
    ''' priced in each grid, or zeros for a grid with nothing priced.
    ''' </summary>
    Friend Property ClientSelectedOptions() As SelectedOptions
        Get
            Return mClientSelectedOptions
        End Get
        Set(ByVal Value As SelectedOptions)
            mClientSelectedOptions = Value
        End Set
    End Property

    ''' <summary>
    ''' DisplaySummaryClient reads Prenom, Nom, Sexe, Fumeur, Age_DA and DtNais from this object.
    ''' When it is Nothing the client labels are left as they were.
    ''' </summary>
    Friend Property Client() As c_Client
        Get
            Return mClient
        End Get
        Set(ByVal Value As c_Client)
            mClient = Value
        End Set
    End Property

#Region "********************************************** Proprietés membres Vie :"

    ''' <summary>
    ''' The Vie properties only swap the references the form holds. A new object appears in grdVie
    ''' only after DisplaySummary rebuilds the rows, and a selected cell is priced from whichever
    ''' object the field holds when CalculateSummary runs.
    ''' </summary>
    Friend Property VieCapital1T10() As CT10T20Taux
        Get
            Return mVieCapital1T10
        End Get

        Set(ByVal Value As CT10T20Taux)
            mVieCapital1T10 = Value
        End Set
    End Property

    Friend Property VieCapital1RdpT10() As CT10T20Taux
        Get
            Return mVieCapital1RdpT10
        End Get

        Set(ByVal Value As CT10T20Taux)
            mVieCapital1RdpT10 = Value
        End Set
    End Property

    Friend Property VieCapital2T10() As CT10T20Taux
        Get
            Return mVieCapital2T10
        End Get

        Set(ByVal Value As CT10T20Taux)
            mVieCapital2T10 = Value
        End Set
    End Property

    Friend Property VieCapital2RdpT10() As CT10T20Taux
        Get
            Return mVieCapital2RdpT10
        End Get

        Set(ByVal Value As CT10T20Taux)
            mVieCapital2RdpT10 = Value
        End Set
    End Property

    Friend Property VieCapital1T15() As CT10T20Taux
        Get
            Return mVieCapital1T15
        End Get

        Set(ByVal Value As CT10T20Taux)
            mVieCapital1T15 = Value
        End Set

    End Property

    Friend Property VieCapital1RdpT15() As CT10T20Taux
        Get
            Return mVieCapital1RdpT15
        End Get

        Set(ByVal Value As CT10T20Taux)
            mVieCapital1RdpT15 = Value
        End Set
    End Property

    Friend Property VieCapital2T15() As CT10T20Taux
        Get
            Return mVieCapital2T15
        End Get

        Set(ByVal Value As CT10T20Taux)
            mVieCapital2T15 = Value
        End Set
    End Property

    Friend Property VieCapital2RdpT15() As CT10T20Taux
        Get
            Return mVieCapital2RdpT15
        End Get

        Set(ByVal Value As CT10T20Taux)
            mVieCapital2RdpT15 = Value
        End Set
    End Property

    Friend Property VieCapital1T20() As CT10T20Taux
        Get
            Return mVieCapital1T20
        End Get

        Set(ByVal Value As CT10T20Taux)
            mVieCapital1T20 = Value
        End Set
    End Property

    Friend Property VieCapital1RdpT20() As CT10T20Taux
        Get
            Return mVieCapital1RdpT20
        End Get

        Set(ByVal Value As CT10T20Taux)
            mVieCapital1RdpT20 = Value
        End Set
    End Property

    Friend Property VieCapital2T20() As CT10T20Taux
        Get
            Return mVieCapital2T20
        End Get

        Set(ByVal Value As CT10T20Taux)
            mVieCapital2T20 = Value
        End Set
    End Property

    Friend Property VieCapital2RdpT20() As CT10T20Taux
        Get
            Return mVieCapital2RdpT20
        End Get

        Set(ByVal Value As CT10T20Taux)
            mVieCapital2RdpT20 = Value
        End Set
    End Property

    Friend Property VieCapital1T25() As CT10T20Taux
        Get
            Return mVieCapital1T25
        End Get

        Set(ByVal Value As CT10T20Taux)
            mVieCapital1T25 = Value
        End Set
    End Property

    Friend Property VieCapital1RdpT25() As CT10T20Taux
        Get
            Return mVieCapital1RdpT25
        End Get

        Set(ByVal Value As CT10T20Taux)
            mVieCapital1RdpT25 = Value
        End Set
    End Property

    Friend Property VieCapital2T25() As CT10T20Taux
        Get
            Return mVieCapital2T25
        End Get

        Set(ByVal Value As CT10T20Taux)
            mVieCapital2T25 = Value
        End Set
    End Property

    Friend Property VieCapital2RdpT25() As CT10T20Taux
        Get
            Return mVieCapital2RdpT25
        End Get

        Set(ByVal Value As CT10T20Taux)
            mVieCapital2RdpT25 = Value
        End Set
    End Property

    Friend Property VieCapital1T30() As CT10T20Taux
        Get
            Return mVieCapital1T30
        End Get

        Set(ByVal Value As CT10T20Taux)
            mVieCapital1T30 = Value
        End Set
    End Property

    Friend Property VieCapital1RdpT30() As CT10T20Taux
        Get
            Return mVieCapital1RdpT30
        End Get

        Set(ByVal Value As CT10T20Taux)
            mVieCapital1RdpT30 = Value
        End Set
    End Property

    Friend Property VieCapital2T30() As CT10T20Taux
        Get
            Return mVieCapital2T30
        End Get

        Set(ByVal Value As CT10T20Taux)
            mVieCapital2T30 = Value
        End Set
    End Property

    Friend Property VieCapital2RdpT30() As CT10T20Taux
        Get
            Return mVieCapital2RdpT30
        End Get

        Set(ByVal Value As CT10T20Taux)
            mVieCapital2RdpT30 = Value
        End Set
    End Property

    Friend Property VieCapital1T80() As CT10T20Taux
        Get
            Return mVieCapital1T80
        End Get

        Set(ByVal Value As CT10T20Taux)
            mVieCapital1T80 = Value
        End Set
    End Property

    Friend Property VieCapital1RdpT80() As CT10T20Taux
        Get
            Return mVieCapital1RdpT80
        End Get

        Set(ByVal Value As CT10T20Taux)
            mVieCapital1RdpT80 = Value
        End Set
    End Property

    Friend Property VieCapital2T80() As CT10T20Taux
        Get
            Return mVieCapital2T80
        End Get

        Set(ByVal Value As CT10T20Taux)
            mVieCapital2T80 = Value
        End Set
    End Property

    Friend Property VieCapital2RdpT80() As CT10T20Taux
        Get
            Return mVieCapital2RdpT80
        End Get

        Set(ByVal Value As CT10T20Taux)
            mVieCapital2RdpT80 = Value
        End Set
    End Property

#End Region

#Region "********************************************** Proprietés membres Maladie Grave :"

    ''' <summary>
    ''' As with the Vie properties, assigning a new Maladie Grave object does not redraw
    ''' grdMaladieGrave or its header. DisplaySummary has to run for DisplayConfigMGHeader and the
    ''' rows to reflect it.
    ''' </summary>
    Friend Property MgCapital1T10() As CTempMgTaux
        Get
            Return mMgCapital1T10
        End Get
        Set(ByVal Value As CTempMgTaux)
            mMgCapital1T10 = Value
        End Set
    End Property

    Friend Property MgCapital1RdpT10() As CTempMgTaux
        Get
            Return mMgCapital1RdpT10
        End Get
        Set(ByVal Value As CTempMgTaux)
            mMgCapital1RdpT10 = Value
        End Set
    End Property

    Friend Property MgCapital2T10() As CTempMgTaux
        Get
            Return mMgCapital2T10
        End Get
        Set(ByVal Value As CTempMgTaux)
            mMgCapital2T10 = Value
        End Set
    End Property

    Friend Property MgCapital2RdpT10() As CTempMgTaux
        Get
            Return mMgCapital2RdpT10
        End Get
        Set(ByVal Value As CTempMgTaux)
            mMgCapital2RdpT10 = Value
        End Set
    End Property

    Friend Property MgCapital1T15() As CTempMgTaux
        Get
            Return mMgCapital1T15
        End Get
        Set(ByVal Value As CTempMgTaux)
            mMgCapital1T15 = Value
        End Set
    End Property

    Friend Property MgCapital1RdpT15() As CTempMgTaux
        Get
            Return mMgCapital1RdpT15
        End Get
        Set(ByVal Value As CTempMgTaux)
            mMgCapital1RdpT15 = Value
        End Set
    End Property

    Friend Property MgCapital2T15() As CTempMgTaux
        Get
            Return mMgCapital2T15
        End Get
        Set(ByVal Value As CTempMgTaux)
            mMgCapital2T15 = Value
        End Set
    End Property

    Friend Property MgCapital2RdpT15() As CTempMgTaux
        Get
            Return mMgCapital2RdpT15
        End Get
        Set(ByVal Value As CTempMgTaux)
            mMgCapital2RdpT15 = Value
        End Set
    End Property

    Friend Property MgCapital1T20() As CTempMgTaux
        Get
            Return mMgCapital1T20
        End Get
        Set(ByVal Value As CTempMgTaux)
            mMgCapital1T20 = Value
        End Set
    End Property

    Friend Property MgCapital1RdpT20() As CTempMgTaux
        Get
            Return mMgCapital1RdpT20
        End Get
        Set(ByVal Value As CTempMgTaux)
            mMgCapital1RdpT20 = Value
        End Set
    End Property

    Friend Property MgCapital2T20() As CTempMgTaux
        Get
            Return mMgCapital2T20
        End Get
        Set(ByVal Value As CTempMgTaux)
            mMgCapital2T20 = Value
        End Set
    End Property

    Friend Property MgCapital2RdpT20() As CTempMgTaux
        Get
            Return mMgCapital2RdpT20
        End Get
        Set(ByVal Value As CTempMgTaux)
            mMgCapital2RdpT20 = Value
        End Set
    End Property

    Friend Property MgCapital1T25() As CTempMgTaux
        Get
            Return mMgCapital1T25
        End Get
        Set(ByVal Value As CTempMgTaux)
            mMgCapital1T25 = Value
        End Set
    End Property

    Friend Property MgCapital1RdpT25() As CTempMgTaux
        Get
            Return mMgCapital1RdpT25
        End Get
        Set(ByVal Value As CTempMgTaux)
            mMgCapital1RdpT25 = Value
        End Set
    End Property

    Friend Property MgCapital2T25() As CTempMgTaux
        Get
            Return mMgCapital2T25
        End Get
        Set(ByVal Value As CTempMgTaux)
            mMgCapital2T25 = Value
        End Set
    End Property

    Friend Property MgCapital2RdpT25() As CTempMgTaux
        Get
            Return mMgCapital2RdpT25
        End Get
        Set(ByVal Value As CTempMgTaux)
            mMgCapital2RdpT25 = Value
        End Set
    End Property

    Friend Property MgCapital1T30() As CTempMgTaux
        Get
            Return mMgCapital1T30
        End Get
        Set(ByVal Value As CTempMgTaux)
            mMgCapital1T30 = Value
        End Set
    End Property

    Friend Property MgCapital1RdpT30() As CTempMgTaux
        Get
            Return mMgCapital1RdpT30
        End Get
        Set(ByVal Value As CTempMgTaux)
            mMgCapital1RdpT30 = Value
        End Set
    End Property

    Friend Property MgCapital2T30() As CTempMgTaux
        Get
            Return mMgCapital2T30
        End Get
        Set(ByVal Value As CTempMgTaux)
            mMgCapital2T30 = Value
        End Set
    End Property

    Friend Property MgCapital2RdpT30() As CTempMgTaux
        Get
            Return mMgCapital2RdpT30
        End Get
        Set(ByVal Value As CTempMgTaux)
            mMgCapital2RdpT30 = Value
        End Set
    End Property

    Friend Property MgCapital1T75() As CTempMgTaux
        Get
            Return mMgCapital1T75
        End Get
        Set(ByVal Value As CTempMgTaux)
            mMgCapital1T75 = Value
        End Set
    End Property

    Friend Property MgCapital1RdpT75() As CTempMgTaux
        Get
            Return mMgCapital1RdpT75
        End Get
        Set(ByVal Value As CTempMgTaux)
            mMgCapital1RdpT75 = Value
        End Set
    End Property

    Friend Property MgCapital2T75() As CTempMgTaux
        Get
            Return mMgCapital2T75
        End Get
        Set(ByVal Value As CTempMgTaux)
            mMgCapital2T75 = Value
        End Set
    End Property

    Friend Property MgCapital2RdpT75() As CTempMgTaux
        Get
            Return mMgCapital2RdpT75
        End Get
        Set(ByVal Value As CTempMgTaux)
            mMgCapital2RdpT75 = Value
        End Set
    End Property

#End Region

#Region "********************************************** Proprietés membres Assur-Dette :"

    ''' <summary>
    ''' The Info objects decide whether an Assur-Dette row exists, through AD_L1_MtInval &gt; 0. The
    ''' Calcul objects provide the monthly totals displayed and the annual totals added when a cell
    ''' is selected.
    ''' </summary>
    Friend Property AssurDetteCapital1Info10() As c_AssDette
        Get
            Return mAdCapital1Info10
        End Get
        Set(ByVal Value As c_AssDette)
            mAdCapital1Info10 = Value
        End Set
    End Property

    Friend Property AssurDetteCapital1Calcul10() As cCALC_AssDette
        Get
            Return mAdCapital1Calcul10
        End Get
        Set(ByVal Value As cCALC_AssDette)
            mAdCapital1Calcul10 = Value
        End Set
    End Property

    Friend Property AssurDetteCapital1InfoNiv() As c_AssDette
        Get
            Return mAdCapital1InfoNiv
        End Get
        Set(ByVal Value As c_AssDette)
            mAdCapital1InfoNiv = Value
        End Set
    End Property

    Friend Property AssurDetteCapital1CalculNiv() As cCALC_AssDette
        Get
            Return mAdCapital1CalculNiv
        End Get
        Set(ByVal Value As cCALC_AssDette)
            mAdCapital1CalculNiv = Value
        End Set
    End Property

    Friend Property AssurDetteCapital2Info10() As c_AssDette
        Get
            Return mAdCapital2Info10
        End Get
        Set(ByVal Value As c_AssDette)
            mAdCapital2Info10 = Value
        End Set
    End Property

    Friend Property AssurDetteCapital2Calcul10() As cCALC_AssDette
        Get
            Return mAdCapital2Calcul10
        End Get
        Set(ByVal Value As cCALC_AssDette)
            mAdCapital2Calcul10 = Value
        End Set
    End Property

    Friend Property AssurDetteCapital2InfoNiv() As c_AssDette
        Get
            Return mAdCapital2InfoNiv
        End Get
        Set(ByVal Value As c_AssDette)
            mAdCapital2InfoNiv = Value
        End Set
    End Property

    Friend Property AssurDetteCapital2CalculNiv() As cCALC_AssDette
        Get
            Return mAdCapital2CalculNiv
        End Get
        Set(ByVal Value As cCALC_AssDette)
            mAdCapital2CalculNiv = Value
        End Set
    End Property

    Friend Property AssurDetteFees() As Decimal
        Get
            Return mAssurDetteFees
        End Get
        Set(ByVal Value As Decimal)
            mAssurDetteFees = Value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Values written through AnnualAmount or MonthlyAmount last only until the next
    ''' CalculateSummary, which starts both totals from zero before summing the grids again.
    ''' </summary>
    Friend Property AnnualAmount() As Decimal
        Get
            Return mAnnualAmount
        End Get
        Set(ByVal Value As Decimal)
            mAnnualAmount = Value
        End Set
    End Property

    Friend Property MonthlyAmount() As Decimal
        Get
            Return mMonthlyAmount
        End Get
        Set(ByVal Value As Decimal)
            mMonthlyAmount = Value
        End Set
    End Property

#End Region

#Region "********************************************** Méthodes :"

#Region "********************************************** Sub and functions signatures"

#End Region

#Region "********************************************** OK -- Function :"

#End Region

#Region "********************************************** OK -- Sub and functions :"

#Region "********************************************** Languages :"

    '**
    'Summary  :
    '   -Initialize all captions according to the current language
    'Calls :
    '   -DisplaySummary()
    '   -DisplayConfigVie
    '   -DisplayConfigMg
    Friend Sub InitializeLanguage()
        ' qStep holds the name of the last step started, so the message box in the Catch can say
        ' which caption or culture change failed.
        Dim qFunctionName As String = ModuleName & " Sub InitializeLanguage() "
        Dim qStep As String = ""

        Try
            'We define the date and number of decimals according to the current language
            '------------------------------------------------------------------------------------
            Select Case g_s_Lang
                ' A g_s_Lang other than "F" or "A" (compared case-insensitively under Option
                ' Compare Text) matches no Case. The culture, headers and every text field then
                ' keep their previous values, and DisplaySummary runs with them.
                Case "F"
                    'Step
                    qStep = " Start load in french "
                    ' CDec in the Calculate methods parses the formatted cell text with this
                    ' thread culture, so cells built under one language are read back under the
                    ' same one. The False argument makes CultureInfo ignore the user's regional
                    ' overrides.
                    System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("fr-CA", False)

                    'Step
                    qStep = " Translate datagrid 'DataGridView_Vie' in french "
                    ' Only column 0 of grdVie gets a caption here. The column 0 header of
                    ' grdMaladieGrave is rebuilt separately by DisplayConfigMGHeader, because it
                    ' also lists the conditions and type of the chosen capital.
                    Me.grdVie.Columns(0).HeaderText = "Vie*"

                    'Step
                    qStep = " Translate datagrid 'DataGridView_AD' in french "
                    Me.grdAssurDette.Columns(0).HeaderText = "Assur-Dette"
                    Me.grdAssurDette.Columns(1).HeaderText = "10 ans"
                    Me.grdAssurDette.Columns(2).HeaderText = "Nivelée"

                    'Step
                    qStep = " Translate labels in french "
                    Me.lblMonthlyTotal.Text = "Prime mensuelle totale :"
                    Me.lblAnnualTotal.Text = "Prime annuelle totale :"

                    ' DisplaySummaryClient passes this pattern to Format for the birth date. For
                    ' example, a birth date of 7 March 1980 shows as 07/03/1980 under "F" and as
                    ' 03/07/1980 under "A".
                    mDateFormat = "dd/MM/yyyy"
                    mSexMale = "Homme"
                    mSexFemale = "Femme"
                    mNoSmoker = "Non-fumeur"
                    mSmoker = "Fumeur"
                    mOccupationalClass = "Catégorie d'emploi: "
                    mSalary = "Salaire: "
                    mNotAvailable = "N/D"
                    mNoExoneration = "Sans exonération des primes"
                    mWithExoneration = "Avec exonération des primes"

                    ' These are appended directly to the waiver text. A French Vie line with both
                    ' options set therefore reads "Avec exonération des primes et avec DMA (Max.
                    ' 500 000 $)" after the "* " prefix.
                    mNoDMA = " et sans DMA "
                    mWithDMA = " et avec DMA (Max. 500 000 $)"
                    ' In an RDP row, column 0 shows one of these texts when the T10 object's
                    ' RdpOption is "15" or "65". With any other option the column keeps
                    ' mNotAvailable.
                    mWithRDP15 = "RDP aux 15 ans"
                    mWithRDP65 = "RDP à 65 ans"

                Case "A"
                    'Step
                    qStep = " Start load in english "
                    System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("en-US", False)

                    'Step
                    qStep = " Translate datagrid 'DataGridView_Vie' in english "
                    Me.grdVie.Columns(0).HeaderText = "Life*"

                    'Step
                    qStep = " Translate datagrid 'DataGridView_AD' in english "
                    Me.grdAssurDette.Columns(0).HeaderText = "Assure-Debt"
                    Me.grdAssurDette.Columns(1).HeaderText = "10 year"
                    Me.grdAssurDette.Columns(2).HeaderText = "Level"

                    'Step
                    qStep = " Translate labels in french "
                    Me.lblMonthlyTotal.Text = "Total monthly premium :"
                    Me.lblAnnualTotal.Text = "Total annual premium :"

                    ' The English branch swaps day and month but otherwise mirrors the French one,
                    ' so every string used by the display methods gets a value in either language.
                    mDateFormat = "MM/dd/yyyy"
                    mSexMale = "Male"
                    mSexFemale = "Female"
                    mNoSmoker = "Non-smoker"
                    mSmoker = "Smoker"
                    mOccupationalClass = "Occupational class: "
                    mSalary = "Salary: "
                    mNotAvailable = "N/A"
                    mNoExoneration = "Without waiver of premiums"
                    mWithExoneration = "With waiver of premiums"

                    mNoDMA = " and without DMA "
                    mWithDMA = " and with DMA (Max. $500,000)"
                    mWithRDP15 = "15-year ROP"
                    mWithRDP65 = "ROP at age 65"

            End Select

            'Fill summary with dataset and captions
            DisplaySummary()

            'Show configuration of insurance product
            DisplayConfigVie()
            ' DisplaySummary already rewrites both configuration labels through its Vie and
            ' Maladie Grave steps. These calls rewrite them again, which still refreshes the
            ' captions when DisplaySummary returned at once because mLoading was set.
            DisplayConfigMg()

        Catch ex As Exception
            ' Errors are logged and shown but not rethrown, so a failing step leaves the form with
            ' whatever captions were set before it.
            WriteErrLog(qFunctionName, ex.Message)
            MsgBox(ModuleName & vbCrLf & " Sub InitializeLanguage() " & vbCrLf & _
                   " Etape = " & qStep & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

#End Region

#Region "********************************************** Initialization :"

#Region "Vie :"

    '**
    'Summary  :
    '   -Initialize all variable of 'Vie' products
    'Calls :
    '   -<none>
    Friend Sub InitializeVie()

        ' Clear is called on the existing objects in place, so the references handed out through
        ' the Vie properties remain the ones the form uses. grdVie keeps its old rows until
        ' DisplaySummary rebuilds them.
        mVieCapital1T10.Clear()
        mVieCapital1T15.Clear()
        mVieCapital1T20.Clear()
        mVieCapital1T25.Clear()
        mVieCapital1T30.Clear()
        mVieCapital1T80.Clear()
        mVieCapital1RdpT10.Clear()
        mVieCapital1RdpT15.Clear()
        mVieCapital1RdpT20.Clear()
        mVieCapital1RdpT25.Clear()
        mVieCapital1RdpT30.Clear()
        mVieCapital1RdpT80.Clear()

        mVieCapital2T10.Clear()
        mVieCapital2T15.Clear()
        mVieCapital2T20.Clear()
        mVieCapital2T25.Clear()
        mVieCapital2T30.Clear()
        mVieCapital2T80.Clear()
        mVieCapital2RdpT10.Clear()
        mVieCapital2RdpT15.Clear()
        mVieCapital2RdpT20.Clear()
        mVieCapital2RdpT25.Clear()
        mVieCapital2RdpT30.Clear()
        mVieCapital2RdpT80.Clear()

    End Sub

#End Region

#Region "Maladie Grave :"

    '**
    'Summary  :
    '   -Initialize all variable of 'Maladies Grave' products
    'Calls :
    '   -<none>
    Friend Sub InitializeMg()

        ' As with InitializeVie, only the twenty-four Maladie Grave objects are reset. Neither the
        ' grid nor its two-line header changes until DisplaySummary runs.
        mMgCapital1T10.Clear()
        mMgCapital1T15.Clear()
        mMgCapital1T20.Clear()
        mMgCapital1T25.Clear()
        mMgCapital1T30.Clear()
        mMgCapital1T75.Clear()
        mMgCapital1RdpT10.Clear()
        mMgCapital1RdpT15.Clear()
        mMgCapital1RdpT20.Clear()
        mMgCapital1RdpT25.Clear()
        mMgCapital1RdpT30.Clear()
        mMgCapital1RdpT75.Clear()

        mMgCapital2T10.Clear()
        mMgCapital2T15.Clear()
        mMgCapital2T20.Clear()
        mMgCapital2T25.Clear()
        mMgCapital2T30.Clear()
        mMgCapital2T75.Clear()
        mMgCapital2RdpT10.Clear()
        mMgCapital2RdpT15.Clear()
        mMgCapital2RdpT20.Clear()
        mMgCapital2RdpT25.Clear()
        mMgCapital2RdpT30.Clear()
        mMgCapital2RdpT75.Clear()

    End Sub

#End Region

#Region "Assur-Dette :"

    '**
    'Summary  :
    '   -Initialize all variable of 'Assur-Dette' product
    'Calls :
    '   -<none>
    Friend Sub InitializeAd()

        ' Both the Info and the Calcul objects of each capital are cleared, so an emptied
        ' AD_L1_MtInval keeps the row out of grdAssurDette at the next DisplaySummary.
        mAdCapital1Info10.Clear_AD()
        mAdCapital1Calcul10.Clear_AD()
        mAdCapital1InfoNiv.Clear_AD()
        mAdCapital1CalculNiv.Clear_AD()

        mAdCapital2Info10.Clear_AD()
        mAdCapital2Calcul10.Clear_AD()
        mAdCapital2InfoNiv.Clear_AD()
        mAdCapital2CalculNiv.Clear_AD()

    End Sub

#End Region

#End Region

#Region "********************************************** Display summary :"

    Friend Sub DisplaySummary()

        Dim qFunctionName As String = ModuleName & " Sub DisplaySummary() "
        Dim qStep As String = ""

        'Check if we're in loading stage
        '-----------------------------------------------------------------------------------------------------
        If mLoading Then Exit Sub

        Try
            ' While mLoading is set, the Rows.Clear, Rows.Add and CurrentCell changes below raise
            ' SelectionChanged events that reach CalculateSummary and return at once. A nested
            ' DisplaySummary call also returns at the guard above.
            mLoading = True

            'Step
            qStep = " Do--> DisplaySummaryClient "
            ' This step must come before DisplaySummaryAssurDette. It resets lblClientDetails,
            ' which the Assur-Dette step then extends with job class and salary; in the other
            ' order the extra text would be overwritten.
            Call DisplaySummaryClient()

            'Step
            qStep = " Do--> DisplaySummaryVie "
            Call DisplaySummaryVie()

            'Step
            qStep = " Do--> DisplaySummaryMg "
            Call DisplaySummaryMg()

            'Step
            qStep = " Do--> DisplaySummaryAssurDette "
            Call DisplaySummaryAssurDette()

            'Step
            qStep = " Do--> SetGridsStyle "
            ' Runs after the rows exist, because the left alignment is set cell by cell on column
            ' 0 of each row rather than on the column as a whole.
            Call SetGridsStyle()

            'Step
            qStep = " Do--> MakeGridsVisible "
            ' Placement depends on the row counts just produced. A product with no row loses its
            ' grid and label, and the grids below it move up.
            Call MakeGridsVisible()

            'Step
            qStep = " Do--> SetSelectedOptions "
            ' This must precede CalculateSummary. The Calculate methods reset the stored row and
            ' column to 0 before reading the new selection, so the coordinates from the previous
            ' screen would be gone by then.
            Call SetSelectedOptions()

            'Step
            qStep = " Do--> Show lblMonthlyPrime and lblAnnualPrime "
            ' Shows zero totals until the CalculateSummary below replaces them. If an exception
            ' stops the steps earlier, the labels keep their previous values instead.
            Me.lblMonthlyPrime.Text = FORMATER_Dollar_AvecCenne(0)
            Me.lblAnnualPrime.Text = FORMATER_Dollar_AvecCenne(0)
            ' Lowered before the calculation because CalculateSummary returns immediately while
            ' mLoading is set. The Finally lowers it again on the error path.
            mLoading = False

            'Step
            qStep = " Do--> CalculateSummary "
            ' None of the three force-clear flags is set, so the selection restored by
            ' SetSelectedOptions is kept and priced rather than wiped.
            Call CalculateSummary(False, False, False)
            Exit Try

        Catch ex As Exception
            WriteErrLog(qFunctionName, ex.Message)
            MsgBox(ModuleName & vbCrLf & " Sub DisplaySummary() " & vbCrLf & _
                   " Etape = " & qStep & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
        Finally
            mLoading = False
        End Try
    End Sub

#Region "********************************************** Vie :"

    Private Sub DisplaySummaryVie()

        ' Rows are added in the order Capital1, Capital1Rdp, Capital2, Capital2Rdp, but each is
        ' skipped when its T10 capital is not positive. A row index therefore does not identify
        ' the capital, which is why the CapitalType goes into the row itself.
        Me.grdVie.Rows.Clear()

        DisplaySummaryLineVie(CapitalType.Capital1, mVieCapital1T10, mVieCapital1T15, mVieCapital1T20, mVieCapital1T25, mVieCapital1T30, mVieCapital1T80)
        DisplaySummaryLineVie(CapitalType.Capital1Rdp, mVieCapital1RdpT10, mVieCapital1RdpT15, mVieCapital1RdpT20, mVieCapital1RdpT25, mVieCapital1RdpT30, mVieCapital1RdpT80)
        DisplaySummaryLineVie(CapitalType.Capital2, mVieCapital2T10, mVieCapital2T15, mVieCapital2T20, mVieCapital2T25, mVieCapital2T30, mVieCapital2T80)
        DisplaySummaryLineVie(CapitalType.Capital2Rdp, mVieCapital2RdpT10, mVieCapital2RdpT15, mVieCapital2RdpT20, mVieCapital2RdpT25, mVieCapital2RdpT30, mVieCapital2RdpT80)

        DisplayConfigVie()
    End Sub

    Private Sub DisplaySummaryLineVie(ByVal qCapitalType As CapitalType, ByVal vieCapitalT10 As CT10T20Taux, _
                                    ByVal vieCapitalT15 As CT10T20Taux, ByVal vieCapitalT20 As CT10T20Taux, _
                                    ByVal vieCapitalT25 As CT10T20Taux, ByVal vieCapitalT30 As CT10T20Taux, _
                                    ByVal vieCapitalT80 As CT10T20Taux)

        ' Every text starts as mNotAvailable, so a column that fails IsMinimumAmount shows the
        ' placeholder, and the Calculate methods refuse to select it.
        Dim qCapitalAssur As String = mNotAvailable
        Dim qMonthlyPrimeT10 As String = mNotAvailable
        Dim qMonthlyPrimeT15 As String = mNotAvailable
        Dim qMonthlyPrimeT20 As String = mNotAvailable
        Dim qMonthlyPrimeT25 As String = mNotAvailable
        Dim qMonthlyPrimeT30 As String = mNotAvailable
        Dim qMonthlyPrimeT80 As String = mNotAvailable

        ' If any of the six objects is Nothing the whole row is skipped, including columns whose
        ' own object is present.
        If vieCapitalT10 Is Nothing Or vieCapitalT15 Is Nothing Or vieCapitalT20 Is Nothing Or _
            vieCapitalT25 Is Nothing Or vieCapitalT30 Is Nothing Or vieCapitalT80 Is Nothing Then Exit Sub

        ' Only the T10 object's CapAss decides whether the row appears. The other five columns are
        ' judged by IsMinimumAmount alone, without a capital check of their own.
        If vieCapitalT10.CapAss > 0 Then

            If qCapitalType = CapitalType.Capital1Rdp Or qCapitalType = CapitalType.Capital2Rdp Then
                If vieCapitalT10.RdpOption = "15" Then qCapitalAssur = mWithRDP15
                If vieCapitalT10.RdpOption = "65" Then qCapitalAssur = mWithRDP65
            Else
                qCapitalAssur = FORMATER_Dollar_PasCenne(vieCapitalT10.CapAss)
            End If
            ' A column shows its PrimeTotalMens only when IsMinimumAmount accepts the object. For
            ' example, a monthly total of 11.50 stays "N/D" or "N/A", while 12.00 is displayed
            ' with cents.
            If IsMinimumAmount(vieCapitalT10) Then
                qMonthlyPrimeT10 = FORMATER_Dollar_AvecCenne(vieCapitalT10.PrimeTotalMens)
            End If
            If IsMinimumAmount(vieCapitalT15) Then
                qMonthlyPrimeT15 = FORMATER_Dollar_AvecCenne(vieCapitalT15.PrimeTotalMens)
            End If
            If IsMinimumAmount(vieCapitalT20) Then
                qMonthlyPrimeT20 = FORMATER_Dollar_AvecCenne(vieCapitalT20.PrimeTotalMens)
            End If
            If IsMinimumAmount(vieCapitalT25) Then
                qMonthlyPrimeT25 = FORMATER_Dollar_AvecCenne(vieCapitalT25.PrimeTotalMens)
            End If
            If IsMinimumAmount(vieCapitalT30) Then
                qMonthlyPrimeT30 = FORMATER_Dollar_AvecCenne(vieCapitalT30.PrimeTotalMens)
            End If
            If IsMinimumAmount(vieCapitalT80) Then
                qMonthlyPrimeT80 = FORMATER_Dollar_AvecCenne(vieCapitalT80.PrimeTotalMens)
            End If

            ' The row receives eight values: the capital text, six monthly texts, and the
            ' CapitalType, which CalculateAnnualAmountVie later reads back from cell index 7 with
            ' CInt.
            Me.grdVie.Rows.Add(qCapitalAssur, qMonthlyPrimeT10, qMonthlyPrimeT15, qMonthlyPrimeT20, qMonthlyPrimeT25, qMonthlyPrimeT30, qMonthlyPrimeT80, qCapitalType)
        End If


    End Sub

    Private Sub DisplayConfigVie()
        Dim qDMA As Boolean = False
        Dim qExoneration As Boolean = False
        Dim qConfig As String = ""

        If mVieCapital1T10 Is Nothing Or mVieCapital2T10 Is Nothing Then Exit Sub

        ' The label is rebuilt from the first T10 object with a positive CapAss, Capital1 before
        ' Capital2. When neither qualifies, both flags stay False and the text shows the "without"
        ' wording; MakeGridsVisible hides the label when grdVie has no rows.
        Me.lblConfigVie.Text = ""

        'We take infos for the first capital aviable - No need to get them all
        If mVieCapital1T10.CapAss > 0 Then
            qDMA = mVieCapital1T10.DMA
            qExoneration = mVieCapital1T10.Exoneration
        ElseIf mVieCapital2T10.CapAss > 0 Then
            qDMA = mVieCapital2T10.DMA
            qExoneration = mVieCapital2T10.Exoneration
        End If

        'Waiver of premium
        If qExoneration Then
            qConfig = mWithExoneration
        Else
            qConfig = mNoExoneration
        End If

        'DMA
        If qDMA Then
            qConfig = qConfig & mWithDMA
        Else
            qConfig = qConfig & mNoDMA
        End If

        ' The leading asterisk ties the line to the asterisk in the "Vie*" or "Life*" column
        ' header set by InitializeLanguage.
        Me.lblConfigVie.Text = "* " & qConfig

    End Sub

#End Region

#Region "********************************************** Maladie Grave :"

    Private Sub DisplaySummaryMg()

        Me.grdMaladieGrave.Rows.Clear()

        ' The same four-row pass as for Vie, but with CTempMgTaux objects. The sixth price column
        ' comes from the T75 objects.
        DisplaySummaryLineMg(CapitalType.Capital1, mMgCapital1T10, mMgCapital1T15, mMgCapital1T20, mMgCapital1T25, mMgCapital1T30, mMgCapital1T75)
        DisplaySummaryLineMg(CapitalType.Capital1Rdp, mMgCapital1RdpT10, mMgCapital1RdpT15, mMgCapital1RdpT20, mMgCapital1RdpT25, mMgCapital1RdpT30, mMgCapital1RdpT75)
        DisplaySummaryLineMg(CapitalType.Capital2, mMgCapital2T10, mMgCapital2T15, mMgCapital2T20, mMgCapital2T25, mMgCapital2T30, mMgCapital2T75)
        DisplaySummaryLineMg(CapitalType.Capital2Rdp, mMgCapital2RdpT10, mMgCapital2RdpT15, mMgCapital2RdpT20, mMgCapital2RdpT25, mMgCapital2RdpT30, mMgCapital2RdpT75)

        'We update the first cell's content of the 'grdMG' datagrid (Number of cond. + regular, life or rdp)
        DisplayConfigMGHeader()

        'We add the configuration of the disease(s)
        Call DisplayConfigMg()
    End Sub

    Private Sub DisplaySummaryLineMg(ByVal qCapitalType As CapitalType, ByVal mgCapitalT10 As CTempMgTaux, _
                                    ByVal mgCapitalT15 As CTempMgTaux, ByVal mgCapitalT20 As CTempMgTaux, _
                                    ByVal mgCapitalT25 As CTempMgTaux, ByVal mgCapitalT30 As CTempMgTaux, _
                                    ByVal mgCapitalT75 As CTempMgTaux)
        ' Follows DisplaySummaryLineVie step for step, so both grids share one column layout and
        ' both store the CapitalType at cell index 7 for CalculateAnnualAmountMg.
        Dim qCapitalAssur As String = mNotAvailable
        Dim qMonthlyPrimeT10 As String = mNotAvailable
        Dim qMonthlyPrimeT15 As String = mNotAvailable
        Dim qMonthlyPrimeT20 As String = mNotAvailable
        Dim qMonthlyPrimeT25 As String = mNotAvailable
        Dim qMonthlyPrimeT30 As String = mNotAvailable
        Dim qMonthlyPrimeT75 As String = mNotAvailable

        'Quit if one variable is a null object
        '-----------------------------------------------------------------------------------------------------

        If mgCapitalT10 Is Nothing Or mgCapitalT15 Is Nothing Or mgCapitalT20 Is Nothing Or _
            mgCapitalT25 Is Nothing Or mgCapitalT30 Is Nothing Or mgCapitalT75 Is Nothing Then Exit Sub

        'Fill each datagrid row if we have selected an insured capital amount in client's module
        '-----------------------------------------------------------------------------------------------------
        If mgCapitalT10.CapAss > 0 Then

            If qCapitalType = CapitalType.Capital1Rdp Or qCapitalType = CapitalType.Capital2Rdp Then
                If mgCapitalT10.RdpOption = "15" Then qCapitalAssur = mWithRDP15
                If mgCapitalT10.RdpOption = "65" Then qCapitalAssur = mWithRDP65
            Else
                qCapitalAssur = FORMATER_Dollar_PasCenne(mgCapitalT10.CapAss)
            End If
            If IsMinimumAmount(mgCapitalT10) Then
                qMonthlyPrimeT10 = FORMATER_Dollar_AvecCenne(mgCapitalT10.PrimeTotalMens)
            End If
            If IsMinimumAmount(mgCapitalT15) Then
                qMonthlyPrimeT15 = FORMATER_Dollar_AvecCenne(mgCapitalT15.PrimeTotalMens)
            End If
            If IsMinimumAmount(mgCapitalT20) Then
                qMonthlyPrimeT20 = FORMATER_Dollar_AvecCenne(mgCapitalT20.PrimeTotalMens)
            End If
            If IsMinimumAmount(mgCapitalT25) Then
                qMonthlyPrimeT25 = FORMATER_Dollar_AvecCenne(mgCapitalT25.PrimeTotalMens)
            End If
            If IsMinimumAmount(mgCapitalT30) Then
                qMonthlyPrimeT30 = FORMATER_Dollar_AvecCenne(mgCapitalT30.PrimeTotalMens)
            End If
            If IsMinimumAmount(mgCapitalT75) Then
                qMonthlyPrimeT75 = FORMATER_Dollar_AvecCenne(mgCapitalT75.PrimeTotalMens)
            End If

            Me.grdMaladieGrave.Rows.Add(qCapitalAssur, qMonthlyPrimeT10, qMonthlyPrimeT15, qMonthlyPrimeT20, qMonthlyPrimeT25, qMonthlyPrimeT30, qMonthlyPrimeT75, qCapitalType)
        End If
    End Sub

    Private Sub DisplayConfigMg()
        Dim qDMA As Boolean = False
        Dim qExoneration As Boolean = False
        Dim qConfig As String = ""

        ' Both T10 objects are read below, so the label is left untouched if either reference is
        ' Nothing.
        If mMgCapital1T10 Is Nothing Or mMgCapital2T10 Is Nothing Then Exit Sub

        ' As for Vie, the first T10 object with a positive CapAss (Capital1 before Capital2)
        ' provides DMA and Exoneration. When neither qualifies, both flags stay False.
        Me.lblConfigMg.Text = ""

        'We take infos for the first capital aviable - No need to get them all
        If mMgCapital1T10.CapAss > 0 Then
            qDMA = mMgCapital1T10.DMA
            qExoneration = mMgCapital1T10.Exoneration
        ElseIf mMgCapital2T10.CapAss > 0 Then
            qDMA = mMgCapital2T10.DMA
            qExoneration = mMgCapital2T10.Exoneration
        End If

        'Waiver of premium
        If qExoneration Then
            qConfig = mWithExoneration
        Else
            qConfig = mNoExoneration
        End If

        'DMA
        If qDMA Then
            qConfig = qConfig & mWithDMA
        Else
            qConfig = qConfig & mNoDMA
        End If

        ' The asterisk matches the one in the "Maladies graves*" or "Critical illness*" header
        ' built by DisplayConfigMGHeader.
        Me.lblConfigMg.Text = "* " & qConfig

    End Sub

#End Region

#Region "********************************************** Assur-dette :"
    Private Sub DisplaySummaryAssurDette()
        Dim qDisplayCapital1Done As Boolean = False
        Dim qDisplayCapital2Done As Boolean = False

        Me.grdAssurDette.Rows.Clear()

        ' Both functions always run, so the grid can hold up to two rows. Each returns True only
        ' when it added its row, and the label update below depends on that result.
        qDisplayCapital1Done = DisplaySummaryAssurDetteCapital1()
        qDisplayCapital2Done = DisplaySummaryAssurDetteCapital2()

        'We ajust the label infos depending of the capital displayed
        '------------------------------------------------------------------------------------
        If qDisplayCapital1Done Then
            ' Appends to the text set by DisplaySummaryClient. The class and salary come from
            ' Capital1 when its row was shown; Capital2 supplies them only when Capital1 has no
            ' row.
            Me.lblClientDetails.Text = Me.lblClientDetails.Text & ", " & mOccupationalClass & mAdCapital1Info10.Cli_ClasseCd & ", " & mSalary & FORMATER_Dollar_PasCenne(mAdCapital1Info10.Cli_SalaireAnn)
        ElseIf qDisplayCapital2Done Then
            Me.lblClientDetails.Text = Me.lblClientDetails.Text & ", " & mOccupationalClass & mAdCapital2Info10.Cli_ClasseCd & ", " & mSalary & FORMATER_Dollar_PasCenne(mAdCapital2Info10.Cli_SalaireAnn)
        End If
    End Sub
    ''' <summary>
    ''' Returns the Boolean default, False, when it exits early or when AD_L1_MtInval is not
    ''' positive; in those cases no row is added.
    ''' </summary>
    Private Function DisplaySummaryAssurDetteCapital1() As Boolean
        Dim qCapitalAssur As String = mNotAvailable
        Dim qMonthlyPrimeT10 As String = mNotAvailable
        Dim qMonthlyPrimeNiv As String = mNotAvailable

        'Quit if one variable is a null object
        '-----------------------------------------------------------------------------------------------------
        If mAdCapital1Info10 Is Nothing Or mAdCapital1InfoNiv Is Nothing Then Exit Function

        'Fill datagrid if client has selected an amount in the client module
        '-----------------------------------------------------------------------------------------------------
        If mAdCapital1Info10.AD_L1_MtInval > 0 Then
            ' The capital cell joins the amount without cents, the carence description and the
            ' period description with " - ". An example shape is "50 000 $ - <carence> -
            ' <period>".
            qCapitalAssur = FORMATER_Dollar_PasCenne(mAdCapital1Info10.AD_L1_MtInval)
            qCapitalAssur = qCapitalAssur & " - " & getCarenceDesc(mAdCapital1Info10.AD_L1_Carence) & " - " & getPeriodDesc(mAdCapital1Info10.AD_L1_Periode)
            ' Like IsMinimumAmount, a monthly total under 12 leaves the column as mNotAvailable,
            ' which also makes it unselectable in CalculateAssurDette.
            If mAdCapital1Calcul10.AD__Tot_Primes_Ms >= 12 Then qMonthlyPrimeT10 = FORMATER_Dollar_AvecCenne(mAdCapital1Calcul10.AD__Tot_Primes_Ms)
            If mAdCapital1CalculNiv.AD__Tot_Primes_Ms >= 12 Then qMonthlyPrimeNiv = FORMATER_Dollar_AvecCenne(mAdCapital1CalculNiv.AD__Tot_Primes_Ms)

            ' The fourth value, CapitalType.Capital1, lands in cell index 3, where
            ' CalculateAnnualAmountAD looks to pick the Capital1 Calcul objects.
            Me.grdAssurDette.Rows.Add(qCapitalAssur, qMonthlyPrimeT10, qMonthlyPrimeNiv, CapitalType.Capital1)
            Return True
        End If
    End Function
    Private Function DisplaySummaryAssurDetteCapital2() As Boolean
        Dim qCapitalAssur As String = mNotAvailable
        Dim qMonthlyPrimeT10 As String = mNotAvailable
        Dim qMonthlyPrimeNiv As String = mNotAvailable

        'Quit if one variable is a null object
        '-----------------------------------------------------------------------------------------------------
        If mAdCapital2Info10 Is Nothing Or mAdCapital2InfoNiv Is Nothing Then Exit Function

        'Fill datagrid if client has selected an amount in the client module
        '-----------------------------------------------------------------------------------------------------
        If mAdCapital2Info10.AD_L1_MtInval > 0 Then
            qCapitalAssur = FORMATER_Dollar_PasCenne(mAdCapital2Info10.AD_L1_MtInval)
            qCapitalAssur = qCapitalAssur & " - " & getCarenceDesc(mAdCapital2Info10.AD_L1_Carence) & " - " & getPeriodDesc(mAdCapital2Info10.AD_L1_Periode)
            If mAdCapital2Calcul10.AD__Tot_Primes_Ms >= 12 Then qMonthlyPrimeT10 = FORMATER_Dollar_AvecCenne(mAdCapital2Calcul10.AD__Tot_Primes_Ms)
            If mAdCapital2CalculNiv.AD__Tot_Primes_Ms >= 12 Then qMonthlyPrimeNiv = FORMATER_Dollar_AvecCenne(mAdCapital2CalculNiv.AD__Tot_Primes_Ms)

            ' Same as for Capital1, but the row carries CapitalType.Capital2 so the annual lookup
            ' uses the Capital2 Calcul objects.
            Me.grdAssurDette.Rows.Add(qCapitalAssur, qMonthlyPrimeT10, qMonthlyPrimeNiv, CapitalType.Capital2)
            Return True
        End If

    End Function
#End Region

#End Region

#Region "********************************************** Calculations : "

    Private Sub CalculateSummary(Optional ByVal forceClearVie As Boolean = False, Optional ByVal forceClearMg As Boolean = False, Optional ByVal forceClearAd As Boolean = False)
        Dim qFunctionName As String = ModuleName & " Sub CalculateSummary() "

        'Check if we're in loading and calculating stage
        '-----------------------------------------------------------------------------------------------------
        If mLoading Then Exit Sub
        ' Deselecting cells inside the Calculate methods raises SelectionChanged, which calls back
        ' into this method. This guard makes those nested calls return without disturbing the
        ' totals being built.
        If mCalculating Then Exit Sub

        'Init annual and monthly total
        '-----------------------------------------------------------------------------------------------------
        mAnnualAmount = 0
        ' The totals are zeroed even when a later step throws, so after an error the labels keep
        ' old figures while the fields may hold a partial sum.
        mMonthlyAmount = 0

        Try
            ' Each step first resets its part of ClientSelectedOptions and then adds its amounts.
            ' Vie, Maladie Grave and Assur-Dette run one after another, and the total is the sum
            ' of the three.
            mCalculating = True

            'Calculate the summary in a specific order to get the 'ClientSelectedOptions' datas correct
            '-----------------------------------------------------------------------------------------------------
            Call CalculateVie(forceClearVie)

            Call CalculateMaladieGrave(forceClearMg)

            Call CalculateAssurDette(forceClearAd)

            'Let's show the final calculated amount
            '-----------------------------------------------------------------------------------------------------
            Me.lblMonthlyPrime.Text = FORMATER_Dollar_AvecCenne(mMonthlyAmount)
            ' Both labels show the sum over the three grids. For example, a selected Vie cell of
            ' 30.00 and an Assur-Dette cell of 15.50 give a monthly total of 45.50; the annual
            ' total adds the two rate objects' annual figures.
            Me.lblAnnualPrime.Text = FORMATER_Dollar_AvecCenne(mAnnualAmount)
            Exit Try

        Catch ex As Exception
            WriteErrLog(qFunctionName, ex.Message)
            MsgBox(ModuleName & vbCrLf & " Sub CalculateSummary() " & vbCrLf & _
                   ex.Message, MsgBoxStyle.Exclamation)
        Finally
            ' The flag is released in Finally so that an exception in one grid does not block
            ' every later recalculation.
            mCalculating = False
        End Try
    End Sub

#Region "********************************************** All dictionary Products datagrids:"

#Region "********************************************** Vie "
    Private Sub CalculateVie(ByVal forceClearSelection As Boolean)
        Dim qCell As DataGridViewCell
        Dim qCurrentAnnual As Decimal = 0
        Dim qCurrentMonthly As Decimal = 0

        'We will store relevants datas according the current selected cell
        '-----------------------------------------------------------------------------------------------------
        Call ClearBold(grdVie)
        ' The stored selection is reset first, so a grid with nothing priceable selected reports
        ' row 0, column 0 and zero amounts after the pass.
        mClientSelectedOptions.VieRow = 0
        mClientSelectedOptions.VieColumn = 0
        mClientSelectedOptions.VieMonthlyAmount = 0
        mClientSelectedOptions.VieInsuredCapital = 0

        'Calculate all total on current datagrid
        '-----------------------------------------------------------------------------------------------------
        If forceClearSelection Then
            ' With force-clear set, every selected cell is deselected and nothing is priced, so
            ' this grid adds zero to both totals.
            For Each qCell In Me.grdVie.SelectedCells
                qCell.Selected = False
            Next
        Else
            ' Each qualifying cell overwrites qCurrentMonthly, qCurrentAnnual and the stored
            ' coordinates. With several cells selected, only the last one visited contributes to
            ' the totals, even though each is bolded.
            For Each qCell In Me.grdVie.SelectedCells
                ' Column 0 holds the capital text, and mNotAvailable marks a column that could not
                ' be priced. Both are deselected rather than priced, which keeps the CDec below
                ' from seeing non-numeric text.
                If qCell.ColumnIndex = 0 Or CStr(qCell.Value) = mNotAvailable Then
                    qCell.Selected = False
                ElseIf qCell.ColumnIndex > 0 Then
                    ' The monthly amount is parsed back from the displayed cell text under the
                    ' current thread culture, not read from the rate object as the annual amount
                    ' is.
                    qCurrentMonthly = CDec(qCell.Value)
                    mClientSelectedOptions.VieMonthlyAmount = qCurrentMonthly
                    ' Also records the cell's row, column and capital type in
                    ' ClientSelectedOptions as a side effect.
                    qCurrentAnnual = CalculateAnnualAmountVie(qCell.ColumnIndex, qCell.RowIndex)
                    qCell.Style = mGridBoldStyle
                End If
            Next
        End If

        'We add all total in the main summary variable
        '-----------------------------------------------------------------------------------------------------
        mAnnualAmount = mAnnualAmount + qCurrentAnnual
        ' This adds to, rather than replaces, the totals that CalculateSummary zeroed, so the
        ' Maladie Grave and Assur-Dette steps can add their own amounts after it.
        mMonthlyAmount = mMonthlyAmount + qCurrentMonthly
    End Sub

    Private Function CalculateAnnualAmountVie(ByVal columnIndex As Integer, ByVal rowIndex As Integer) As Decimal
        Dim qAnnualAmount As Decimal = 0

        mClientSelectedOptions.VieRow = rowIndex
        mClientSelectedOptions.VieColumn = columnIndex

        ' The value read from cell index 7 is the CapitalType stored by DisplaySummaryLineVie.
        ' Values 1 to 4 choose the group of rate objects, and the column index chooses the object
        ' inside the group.
        Select Case CInt(Me.grdVie.Rows(rowIndex).Cells.Item(7).Value)
            Case 1
                Select Case columnIndex
                    Case 1
                        ' Indexing a CT10T20Taux object with True goes through the class's default
                        ' member. Its result is taken as the annual amount for this cell.
                        qAnnualAmount = mVieCapital1T10(True)
                    Case 2
                        qAnnualAmount = mVieCapital1T15(True)
                    Case 3
                        qAnnualAmount = mVieCapital1T20(True)
                    Case 4
                        qAnnualAmount = mVieCapital1T25(True)
                    Case 5
                        qAnnualAmount = mVieCapital1T30(True)
                    Case 6
                        qAnnualAmount = mVieCapital1T80(True)
                End Select
                ' VieInsuredCapital is set for any matched row value, even when the column index
                ' matched no case and the amount stayed 0.
                mClientSelectedOptions.VieInsuredCapital = CapitalType.Capital1
            Case 2
                Select Case columnIndex
                    Case 1
                        qAnnualAmount = mVieCapital1RdpT10(True)
                    Case 2
                        qAnnualAmount = mVieCapital1RdpT15(True)
                    Case 3
                        qAnnualAmount = mVieCapital1RdpT20(True)
                    Case 4
                        qAnnualAmount = mVieCapital1RdpT25(True)
                    Case 5
                        qAnnualAmount = mVieCapital1RdpT30(True)
                    Case 6
                        qAnnualAmount = mVieCapital1RdpT80(True)
                End Select
                mClientSelectedOptions.VieInsuredCapital = CapitalType.Capital1Rdp
            Case 3
                Select Case columnIndex
                    Case 1
                        qAnnualAmount = mVieCapital2T10(True)
                    Case 2
                        qAnnualAmount = mVieCapital2T15(True)
                    Case 3
                        qAnnualAmount = mVieCapital2T20(True)
                    Case 4
                        qAnnualAmount = mVieCapital2T25(True)
                    Case 5
                        qAnnualAmount = mVieCapital2T30(True)
                    Case 6
                        qAnnualAmount = mVieCapital2T80(True)
                End Select
                mClientSelectedOptions.VieInsuredCapital = CapitalType.Capital2
            Case 4
                Select Case columnIndex
                    Case 1
                        qAnnualAmount = mVieCapital2RdpT10(True)
                    Case 2
                        qAnnualAmount = mVieCapital2RdpT15(True)
                    Case 3
                        qAnnualAmount = mVieCapital2RdpT20(True)
                    Case 4
                        qAnnualAmount = mVieCapital2RdpT25(True)
                    Case 5
                        qAnnualAmount = mVieCapital2RdpT30(True)
                    Case 6
                        qAnnualAmount = mVieCapital2RdpT80(True)
                End Select
                mClientSelectedOptions.VieInsuredCapital = CapitalType.Capital2Rdp
        End Select

        ' An unmatched row value leaves the amount at 0 and VieInsuredCapital at the 0 set by
        ' CalculateVie. Only VieRow and VieColumn then describe the selection.
        Return qAnnualAmount
    End Function
#End Region

#Region "********************************************** Maladie grave "
    ''' <summary>
    ''' Same steps as CalculateVie, but it works on grdMaladieGrave and writes the MaladieGraveRow,
    ''' MaladieGraveColumn, MgMonthlyAmount and MgInsuredCapital fields.
    ''' </summary>
    Private Sub CalculateMaladieGrave(ByVal forceClearSelection As Boolean)
        Dim qCell As DataGridViewCell
        Dim qCurrentAnnual As Decimal = 0
        Dim qCurrentMonthly As Decimal = 0

        'We will store relevants datas according the current selected cell
        '-----------------------------------------------------------------------------------------------------
        Call ClearBold(grdMaladieGrave)
        mClientSelectedOptions.MaladieGraveRow = 0
        mClientSelectedOptions.MaladieGraveColumn = 0
        mClientSelectedOptions.MgMonthlyAmount = 0
        mClientSelectedOptions.MgInsuredCapital = 0

        'Calculate all total on current datagrid
        '-----------------------------------------------------------------------------------------------------
        If forceClearSelection Then
            For Each qCell In Me.grdMaladieGrave.SelectedCells
                qCell.Selected = False
            Next
        Else
            For Each qCell In Me.grdMaladieGrave.SelectedCells
                ' As in the Vie grid, column 0 and placeholder cells are deselected. The
                ' deselection raises SelectionChanged, which the mCalculating guard turns into a
                ' no-op.
                If qCell.ColumnIndex = 0 Or CStr(qCell.Value) = mNotAvailable Then
                    qCell.Selected = False
                ElseIf qCell.ColumnIndex > 0 Then
                    qCurrentMonthly = CDec(qCell.Value)
                    mClientSelectedOptions.MgMonthlyAmount = qCurrentMonthly
                    qCurrentAnnual = CalculateAnnualAmountMg(qCell.ColumnIndex, qCell.RowIndex)
                    qCell.Style = mGridBoldStyle
                End If
            Next
        End If

        'We add all total in the main summary variable
        '-----------------------------------------------------------------------------------------------------
        mAnnualAmount = mAnnualAmount + qCurrentAnnual
        mMonthlyAmount = mMonthlyAmount + qCurrentMonthly
    End Sub

    Private Function CalculateAnnualAmountMg(ByVal columnIndex As Integer, ByVal rowIndex As Integer) As Decimal
        Dim qAnnualAmount As Decimal = 0

        mClientSelectedOptions.MaladieGraveRow = rowIndex
        mClientSelectedOptions.MaladieGraveColumn = columnIndex

        ' Cell index 7 holds the CapitalType stored by DisplaySummaryLineMg. Columns 1 to 6 map to
        ' the T10, T15, T20, T25, T30 and T75 objects of the matching row group.
        Select Case CInt(Me.grdMaladieGrave.Rows(rowIndex).Cells.Item(7).Value)
            Case 1
                Select Case columnIndex
                    Case 1
                        ' Maladie Grave annual amounts come straight from PrimeTotalAnnuel on the
                        ' rate object, without the indexed default-member call used for Vie.
                        qAnnualAmount = mMgCapital1T10.PrimeTotalAnnuel
                    Case 2
                        qAnnualAmount = mMgCapital1T15.PrimeTotalAnnuel
                    Case 3
                        qAnnualAmount = mMgCapital1T20.PrimeTotalAnnuel
                    Case 4
                        qAnnualAmount = mMgCapital1T25.PrimeTotalAnnuel
                    Case 5
                        qAnnualAmount = mMgCapital1T30.PrimeTotalAnnuel
                    Case 6
                        qAnnualAmount = mMgCapital1T75.PrimeTotalAnnuel
                End Select
                mClientSelectedOptions.MgInsuredCapital = CapitalType.Capital1
            Case 2
                Select Case columnIndex
                    Case 1
                        qAnnualAmount = mMgCapital1RdpT10.PrimeTotalAnnuel
                    Case 2
                        qAnnualAmount = mMgCapital1RdpT15.PrimeTotalAnnuel
                    Case 3
                        qAnnualAmount = mMgCapital1RdpT20.PrimeTotalAnnuel
                    Case 4
                        qAnnualAmount = mMgCapital1RdpT25.PrimeTotalAnnuel
                    Case 5
                        qAnnualAmount = mMgCapital1RdpT30.PrimeTotalAnnuel
                    Case 6
                        qAnnualAmount = mMgCapital1RdpT75.PrimeTotalAnnuel
                End Select
                mClientSelectedOptions.MgInsuredCapital = CapitalType.Capital1Rdp
            Case 3
                Select Case columnIndex
                    Case 1
                        qAnnualAmount = mMgCapital2T10.PrimeTotalAnnuel
                    Case 2
                        qAnnualAmount = mMgCapital2T15.PrimeTotalAnnuel
                    Case 3
                        qAnnualAmount = mMgCapital2T20.PrimeTotalAnnuel
                    Case 4
                        qAnnualAmount = mMgCapital2T25.PrimeTotalAnnuel
                    Case 5
                        qAnnualAmount = mMgCapital2T30.PrimeTotalAnnuel
                    Case 6
                        qAnnualAmount = mMgCapital2T75.PrimeTotalAnnuel
                End Select
                mClientSelectedOptions.MgInsuredCapital = CapitalType.Capital2
            Case 4
                Select Case columnIndex
                    Case 1
                        qAnnualAmount = mMgCapital2RdpT10.PrimeTotalAnnuel
                    Case 2
                        qAnnualAmount = mMgCapital2RdpT15.PrimeTotalAnnuel
                    Case 3
                        qAnnualAmount = mMgCapital2RdpT20.PrimeTotalAnnuel
                    Case 4
                        qAnnualAmount = mMgCapital2RdpT25.PrimeTotalAnnuel
                    Case 5
                        qAnnualAmount = mMgCapital2RdpT30.PrimeTotalAnnuel
                    Case 6
                        qAnnualAmount = mMgCapital2RdpT75.PrimeTotalAnnuel
                End Select
                mClientSelectedOptions.MgInsuredCapital = CapitalType.Capital2Rdp
        End Select

        Return qAnnualAmount

    End Function
#End Region

#Region "********************************************** Assur-dette "
    ''' <summary>
    ''' Same pattern again for grdAssurDette, which has only two priced columns: 1 is the "10 ans"
    ''' Calcul object and 2 is the "Nivelée" one.
    ''' </summary>
    Private Sub CalculateAssurDette(ByVal forceClearSelection As Boolean)
        Dim qCell As DataGridViewCell
        Dim qCurrentAnnual As Decimal = 0
        Dim qCurrentMonthly As Decimal = 0

        'We will store relevants datas according the current selected cell
        '-----------------------------------------------------------------------------------------------------
        Call ClearBold(grdAssurDette)
        mClientSelectedOptions.AssurDetteRow = 0
        mClientSelectedOptions.AssurDetteColumn = 0
        mClientSelectedOptions.AdMonthlyAmount = 0
        mClientSelectedOptions.AdInsuredCapital = 0

        'Calculate all total on current datagrid
        '-----------------------------------------------------------------------------------------------------
        If forceClearSelection Then
            For Each qCell In Me.grdAssurDette.SelectedCells
                qCell.Selected = False
            Next
        Else
            For Each qCell In Me.grdAssurDette.SelectedCells
                ' Column 0 here holds the amount, carence and period text, and a total under 12
                ' shows mNotAvailable. Both kinds of cell are deselected instead of priced.
                If qCell.ColumnIndex = 0 Or CStr(qCell.Value) = mNotAvailable Then
                    qCell.Selected = False
                ElseIf qCell.ColumnIndex > 0 Then
                    qCurrentMonthly = CDec(qCell.Value)
                    mClientSelectedOptions.AdMonthlyAmount = qCurrentMonthly
                    qCurrentAnnual = CalculateAnnualAmountAD(qCell.ColumnIndex, qCell.RowIndex)
                    qCell.Style = mGridBoldStyle
                End If
            Next
        End If

        'We add all total in the main summary variable
        '-----------------------------------------------------------------------------------------------------
        mAnnualAmount = mAnnualAmount + qCurrentAnnual
        mMonthlyAmount = mMonthlyAmount + qCurrentMonthly
    End Sub

    Private Function CalculateAnnualAmountAD(ByVal columnIndex As Integer, ByVal rowIndex As Integer) As Decimal
        Dim qAnnualAmount As Decimal = 0

        mClientSelectedOptions.AssurDetteRow = rowIndex
        mClientSelectedOptions.AssurDetteColumn = columnIndex

        ' The CapitalType for Assur-Dette rows sits at cell index 3, the fourth value passed to
        ' Rows.Add. Only the values 1 and 3 are matched.
        Select Case CInt(Me.grdAssurDette.Rows(rowIndex).Cells.Item(3).Value)
            ' Any other stored value, or a column other than 1 or 2, leaves the annual amount at
            ' 0. AdInsuredCapital then keeps the 0 set by CalculateAssurDette.
            Case 1
                Select Case columnIndex
                    Case 1
                        qAnnualAmount = mAdCapital1Calcul10.AD__Tot_Primes_An
                    Case 2
                        qAnnualAmount = mAdCapital1CalculNiv.AD__Tot_Primes_An
                End Select
                mClientSelectedOptions.AdInsuredCapital = CapitalType.Capital1
            Case 3
                Select Case columnIndex
                    Case 1
                        qAnnualAmount = mAdCapital2Calcul10.AD__Tot_Primes_An
                    Case 2
                        qAnnualAmount = mAdCapital2CalculNiv.AD__Tot_Primes_An
                End Select
                mClientSelectedOptions.AdInsuredCapital = CapitalType.Capital2
        End Select

        Return qAnnualAmount
    End Function
#End Region

#End Region

#End Region

#End Region

#Region "********************************************** Others controls :"

    Private Sub DisplaySummaryClient()
        Dim qSex As String = ""
        Dim qSmoker As String = ""
        Dim qDetails As String = ""

        ' With no client, neither label is reset, so DisplaySummaryAssurDette appends class and
        ' salary to whatever lblClientDetails already held.
        If mClient Is Nothing Then Exit Sub

        Me.lblClientName.Text = mClient.Prenom & " " & mClient.Nom
        ' Only "H" and "F" are recognised, case-insensitively. Any other code leaves qSex empty,
        ' and the details text then starts with ", ".
        If mClient.Sexe = "H" Then
            qSex = mSexMale
        ElseIf mClient.Sexe = "F" Then
            qSex = mSexFemale
        End If
        If mClient.Fumeur = "Non" Then
            qSmoker = mNoSmoker
        ElseIf mClient.Fumeur = "Oui" Then
            qSmoker = mSmoker
        End If
        ' When both names are blank, the label holds just the separating space, which trims to
        ' empty, and the details are cleared instead of showing sex and birth date.
        If Me.lblClientName.Text.Trim.Length = 0 Then
            Me.lblClientDetails.Text = ""
        ElseIf mClient.Age_DA > 17 Then
            ' The smoker status appears only for Age_DA above 17; age 18 shows it and 17 omits it.
            ' Replace turns any "-" date separator produced under the current culture into "/".
            Me.lblClientDetails.Text = qSex & ", " & Format(mClient.DtNais, mDateFormat).Replace("-", "/") & ", " & qSmoker
        Else
            Me.lblClientDetails.Text = qSex & ", " & Format(mClient.DtNais, mDateFormat).Replace("-", "/")
        End If
    End Sub

    Private Sub DisplayConfigMGHeader()
        Dim qHeaderText As New System.Text.StringBuilder("")

        ' Both T10 objects are read below, so the header keeps its previous text if either
        ' reference is Nothing.
        If mMgCapital1T10 Is Nothing Or mMgCapital2T10 Is Nothing Then Exit Sub

        Select Case g_s_Lang
            Case "F"

                ' The header is two lines: the product name, then the condition count and type
                ' tags of the first T10 object with a positive CapAss. When neither has one, the
                ' second line is empty.
                qHeaderText.Append("Maladies graves*" & System.Environment.NewLine)

                If mMgCapital1T10.CapAss > 0 Then

                    ' Only the codes "04M" and "25M" produce a count. Several type flags can be
                    ' set together, and each one appends its own " - " tag; for example, 25M with
                    ' TypeRegular and TypeRDP gives "25 cond. - Reg - RDP".
                    If mMgCapital1T10.NbMaladies = "04M" Then qHeaderText.Append("4 cond.")
                    If mMgCapital1T10.NbMaladies = "25M" Then qHeaderText.Append("25 cond.")
                    If mMgCapital1T10.TypeRegular Then qHeaderText.Append(" - Reg")
                    If mMgCapital1T10.TypeVie Then qHeaderText.Append(" - Vie")
                    If mMgCapital1T10.TypeRDP Then qHeaderText.Append(" - RDP")

                ElseIf mMgCapital2T10.CapAss > 0 Then

                    If mMgCapital2T10.NbMaladies = "04M" Then qHeaderText.Append("4 cond.")
                    If mMgCapital2T10.NbMaladies = "25M" Then qHeaderText.Append("25 cond.")
                    If mMgCapital2T10.TypeRegular Then qHeaderText.Append(" - Reg")
                    If mMgCapital2T10.TypeVie Then qHeaderText.Append(" - Vie")
                    If mMgCapital2T10.TypeRDP Then qHeaderText.Append(" - RDP")

                End If

            Case "A"

                qHeaderText.Append("Critical illness*" & System.Environment.NewLine)

                If mMgCapital1T10.CapAss > 0 Then

                    If mMgCapital1T10.NbMaladies = "04M" Then qHeaderText.Append("4 cond.")
                    If mMgCapital1T10.NbMaladies = "25M" Then qHeaderText.Append("25 cond.")
                    If mMgCapital1T10.TypeRegular Then qHeaderText.Append(" - Reg")
                    If mMgCapital1T10.TypeVie Then qHeaderText.Append(" - Life")
                    If mMgCapital1T10.TypeRDP Then qHeaderText.Append(" - RPD")

                ElseIf mMgCapital2T10.CapAss > 0 Then

                    If mMgCapital2T10.NbMaladies = "04M" Then qHeaderText.Append("4 cond.")
                    If mMgCapital2T10.NbMaladies = "25M" Then qHeaderText.Append("25 cond.")
                    If mMgCapital2T10.TypeRegular Then qHeaderText.Append(" - Reg")
                    If mMgCapital2T10.TypeVie Then qHeaderText.Append(" - Life")
                    If mMgCapital2T10.TypeRDP Then qHeaderText.Append(" - RPD")
                End If

        End Select
        ' MakeGridsVisible adds a fixed 34 pixels for this grid's header instead of
        ' ColumnHeadersHeight, to leave room for the two-line text.
        Me.grdMaladieGrave.Columns(0).HeaderText = qHeaderText.ToString

    End Sub

#Region "          ********************************* Events from datagrids : "
    ''' <summary>
    ''' A header click recalculates with grdVie's selected cells cleared, so the Vie amounts drop
    ''' out of the totals while the other two grids keep their selections.
    ''' </summary>
    Private Sub grdVie_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles grdVie.ColumnHeaderMouseClick
        'Calculate total
        '----------------------------------------------------------------------------------------------------------------
        CalculateSummary(True, False, False)
    End Sub

    Private Sub grdMaladieGrave_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles grdMaladieGrave.ColumnHeaderMouseClick
        'Calculate total
        '----------------------------------------------------------------------------------------------------------------
        CalculateSummary(False, True, False)
    End Sub

    Private Sub grdAssurDette_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles grdAssurDette.ColumnHeaderMouseClick
        'Calculate total
        '----------------------------------------------------------------------------------------------------------------
        CalculateSummary(False, False, True)
    End Sub

    Private Sub grdVie_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdVie.SelectionChanged
        ' The flag is copied and reset before the call, so a press on the already-selected cell
        ' forces a clear for one selection change only. The following change prices normally.
        Dim qForceClear As Boolean = mThisVieButtonWasSelected
        mThisVieButtonWasSelected = False
        CalculateSummary(qForceClear, False, False)
    End Sub

    Private Sub grdMaladieGrave_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdMaladieGrave.SelectionChanged
        Dim qForceClear As Boolean = mThisMgButtonWasSelected
        mThisMgButtonWasSelected = False
        CalculateSummary(False, qForceClear, False)
    End Sub

    Private Sub grdAssurDette_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdAssurDette.SelectionChanged
        Dim qForceClear As Boolean = mThisAdButtonWasSelected
        mThisAdButtonWasSelected = False
        CalculateSummary(False, False, qForceClear)
    End Sub
#End Region

#Region "          ********************************* Style changes :"

    Private Sub SetGridsStyle()
        Dim qRow As DataGridViewRow

        ' Apply alignment chages in the datagrid's header rows : col. 0 aligned left for all grids
        ' Apply alignment chages in the datagrid's cells : col. rows, col. 0 aligned left for all grids
        '------------------------------------------------------------------------------------------------------------------------------
        Me.grdVie.Columns.Item(0).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        ' The header cells of column 0 are left-aligned in all three grids. The per-row loops
        ' below do the same for the body cells of column 0, which hold the capital descriptions.
        Me.grdMaladieGrave.Columns.Item(0).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        Me.grdAssurDette.Columns.Item(0).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft

        For Each qRow In Me.grdVie.Rows
            qRow.Cells.Item(0).Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        Next

        For Each qRow In Me.grdMaladieGrave.Rows
            qRow.Cells.Item(0).Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        Next

        For Each qRow In Me.grdAssurDette.Rows
            qRow.Cells.Item(0).Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        Next

    End Sub

#End Region

#Region "          ********************************* Datagrids visibility & positions :"
    Private Sub MakeGridsVisible()
        Dim qLocation As Point
        Dim qPanelTotalGridsVisible As Boolean = False

        ' Layout starts at (12, 53) and moves down one shown grid at a time. Point is a structure,
        ' so each assignment of qLocation gives the control its own copy.
        qLocation.X = 12
        qLocation.Y = 53

        'grdVie
        '------------------------------------------------------------------------------------------------------------------------------
        If Me.grdVie.Rows.Count > 0 Then
            Me.grdVie.Location = qLocation
            ' The height is rows × first row height + header height + bottom margin. For example,
            ' 2 rows of 22 with a 40 header and margin 3 give 87; the label then goes at 53 + 87 +
            ' 3 = 143, and the next grid starts at 166.
            Me.grdVie.Height = Me.grdVie.Rows(0).Height * Me.grdVie.Rows.Count + Me.grdVie.ColumnHeadersHeight + Me.grdVie.Margin.Bottom

            qLocation.Y = Me.grdVie.Location.Y + Me.grdVie.Height + 3
            Me.lblConfigVie.Location = qLocation
            qLocation.Y = qLocation.Y + 23

            qPanelTotalGridsVisible = True

            Me.grdVie.Visible = True
            Me.lblConfigVie.Visible = True
        Else
            Me.grdVie.Visible = False
            Me.lblConfigVie.Visible = False
        End If

        'grdMaladieGrave
        '------------------------------------------------------------------------------------------------------------------------------
        If Me.grdMaladieGrave.Rows.Count > 0 Then
            Me.grdMaladieGrave.Location = qLocation
            ' This grid's header allowance is a fixed 34 pixels rather than ColumnHeadersHeight,
            ' matching the two-line header text.
            Me.grdMaladieGrave.Height = Me.grdMaladieGrave.Rows(0).Height * Me.grdMaladieGrave.Rows.Count + 34 + Me.grdMaladieGrave.Margin.Bottom

            qLocation.Y = Me.grdMaladieGrave.Location.Y + Me.grdMaladieGrave.Height + 3
            Me.lblConfigMg.Location = qLocation
            qLocation.Y = qLocation.Y + 23

            qPanelTotalGridsVisible = True

            Me.grdMaladieGrave.Visible = True
            Me.lblConfigMg.Visible = True
        Else
            Me.grdMaladieGrave.Visible = False
            Me.lblConfigMg.Visible = False
        End If

        'grdAssurDette
        '------------------------------------------------------------------------------------------------------------------------------
        If Me.grdAssurDette.Rows.Count > 0 Then
            Me.grdAssurDette.Location = qLocation
            Me.grdAssurDette.Height = Me.grdAssurDette.Rows(0).Height * Me.grdAssurDette.Rows.Count + Me.grdAssurDette.ColumnHeadersHeight + Me.grdAssurDette.Margin.Bottom

            ' No configuration label follows Assur-Dette, so the 26-pixel step goes straight to
            ' the total panel.
            qLocation.Y = Me.grdAssurDette.Location.Y + Me.grdAssurDette.Height + 26

            qPanelTotalGridsVisible = True

            Me.grdAssurDette.Visible = True
        Else
            Me.grdAssurDette.Visible = False
        End If

        'panelTotal
        '------------------------------------------------------------------------------------------------------------------------------
        Me.panelTotal.Location = qLocation
        ' The total panel is placed below the last shown grid and hidden when all three grids are
        ' empty.
        Me.panelTotal.Visible = qPanelTotalGridsVisible

    End Sub
#End Region

#Region "          ********************************* Reselect options from previous screen : "

    ''' <summary>
    ''' Restores each grid's current cell from the stored coordinates so the CalculateSummary run by
    ''' DisplaySummary prices the same options again. The reset value 0, 0 points at column 0, which
    ''' the Calculate methods deselect rather than price.
    ''' </summary>
    Private Sub SetSelectedOptions()
        'Set last position
        '------------------------------------------------------------------------------------------------------------------------------
        If ValidSelection(Me.grdVie, mClientSelectedOptions.VieColumn, mClientSelectedOptions.VieRow) Then Me.grdVie.CurrentCell = Me.grdVie.Item(mClientSelectedOptions.VieColumn, mClientSelectedOptions.VieRow)
        If ValidSelection(Me.grdMaladieGrave, mClientSelectedOptions.MaladieGraveColumn, mClientSelectedOptions.MaladieGraveRow) Then Me.grdMaladieGrave.CurrentCell = Me.grdMaladieGrave.Item(mClientSelectedOptions.MaladieGraveColumn, mClientSelectedOptions.MaladieGraveRow)
        If ValidSelection(Me.grdAssurDette, mClientSelectedOptions.AssurDetteColumn, mClientSelectedOptions.AssurDetteRow) Then Me.grdAssurDette.CurrentCell = Me.grdAssurDette.Item(mClientSelectedOptions.AssurDetteColumn, mClientSelectedOptions.AssurDetteRow)

    End Sub

    ''' <summary>
    ''' Accepts a cell only inside the grid's current bounds. For example, a grid with 2 rows and 8
    ''' columns accepts rows 0–1 and columns 0–7, and an empty grid rejects everything, so a row
    ''' that vanished since the last screen is not reselected.
    ''' </summary>
    Private Function ValidSelection(ByVal qDatagrid As DataGridView, ByVal columnIndex As Integer, ByVal rowIndex As Integer) As Boolean

        If (qDatagrid.Rows.Count > 0) AndAlso ((rowIndex >= 0) And (rowIndex < qDatagrid.Rows.Count)) AndAlso ((columnIndex >= 0) And (columnIndex < qDatagrid.Columns.Count)) Then
            Return True
        End If
        Return False
    End Function
#End Region

#Region "          ********************************* Identify if the current button was selected (doubleclick) : "
    Private Sub grdVie_CellMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles grdVie.CellMouseDown
        ' Records, before the selection changes, whether the pressed cell is already the selected
        ' one. grdVie_SelectionChanged reads the flag afterwards.
        Me.mThisVieButtonWasSelected = IsButtonWasSelected(Me.grdVie, e.RowIndex, e.ColumnIndex)
    End Sub
    Private Sub grdMaladieGrave_CellMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles grdMaladieGrave.CellMouseDown
        Me.mThisMgButtonWasSelected = IsButtonWasSelected(Me.grdMaladieGrave, e.RowIndex, e.ColumnIndex)
    End Sub
    Private Sub grdAssurDette_CellMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles grdAssurDette.CellMouseDown
        Me.mThisAdButtonWasSelected = IsButtonWasSelected(Me.grdAssurDette, e.RowIndex, e.ColumnIndex)
    End Sub
    ''' <summary>
    ''' Takes the last cell visited in SelectedCells and compares it with the pressed cell. With no
    ''' selection both indices stay 0, so a press on row 0, column 0 also returns True. A header
    ''' press has RowIndex -1 and returns False.
    ''' </summary>
    Private Function IsButtonWasSelected(ByVal qDatagrid As DataGridView, ByVal currentRowIndex As Integer, ByVal currentColumnIndex As Integer) As Boolean
        Dim qCell As DataGridViewCell
        Dim qSelectedRowIndex As Integer = 0
        Dim qSelectedColumnIndex As Integer = 0

        'Find the header button selected
        For Each qCell In qDatagrid.SelectedCells
            qSelectedRowIndex = qCell.RowIndex
            qSelectedColumnIndex = qCell.ColumnIndex
        Next

        'If it's the same value, the button was selected
        If (qSelectedRowIndex = currentRowIndex) And (qSelectedColumnIndex = currentColumnIndex) Then
            Return True
        Else
            Return False
        End If
    End Function
#End Region

#Region "          ********************************* Read from env var. -> Took for granted : "
    Private Sub F_MultiSummary_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The fonts are attached to the shared styles at load, so every cell that already uses, or
        ' later gets, these styles picks them up.
        mGridRegularStyle.Font = mRegularFont
        mGridBoldStyle.Font = mBoldFont
    End Sub
    ''' <summary>
    ''' Resets every cell except column 0 to the regular style before a grid is recalculated, so
    ''' only the cell priced in the current pass remains bold.
    ''' </summary>
    Private Sub ClearBold(ByRef qDatagrid As DataGridView)
        Dim qRow As DataGridViewRow
        Dim qCell As DataGridViewCell

        For Each qRow In qDatagrid.Rows
            For Each qCell In qRow.Cells
                If qCell.ColumnIndex > 0 Then qCell.Style = mGridRegularStyle
            Next
        Next
    End Sub
    ''' <summary>
    ''' Passes the fields of a Vie rate object to the shared check below. The CTempMgTaux overload
    ''' does the same for Maladie Grave objects.
    ''' </summary>
    Private Function IsMinimumAmount(ByVal qCT10T20Taux As CT10T20Taux) As Boolean
        Return IsMinimumAmount(qCT10T20Taux.PrimeTotalMensSansFrais, qCT10T20Taux.PrimeTotalMens, qCT10T20Taux.RDP, qCT10T20Taux.PrimeRdp)
    End Function
    Private Function IsMinimumAmount(ByVal qCTempMgTaux As CTempMgTaux) As Boolean
        Return IsMinimumAmount(qCTempMgTaux.PrimeTotalMensSansFrais, qCTempMgTaux.PrimeTotalMens, qCTempMgTaux.RDP, qCTempMgTaux.PrimeRdp)
    End Function
    ''' <summary>
    ''' Rejects a price when RDP is set with no positive PrimeRdp, when the total with fees is under
    ''' 12, or when the total without fees is not positive. For example, 12.00 with fees and 10.00
    ''' without is shown; 11.99 with fees is not.
    ''' </summary>
    Private Function IsMinimumAmount(ByVal withoutFees As Decimal, ByVal withFees As Decimal, ByVal qHasRdp As Boolean, ByVal primeRdp As Decimal) As Boolean
        If qHasRdp And primeRdp <= 0 Then Return False
        If withFees < 12 Or withoutFees <= 0 Then Return False
        Return True
    End Function

#End Region

#End Region

#Region "********************************************** Dialog boxes :"

#End Region

#End Region

End Class
