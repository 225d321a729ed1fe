' Stores the inputs and results of one T10T20 record as private fields behind plain get/set
' properties, with no computation or validation of its own. Each option T10, T15, T20, T25, T30
' and T80 pairs a Boolean flag with a Decimal CapAss amount, and ExoPrimes, RDP and DMA add their
' own flags and values. The premium fields come in parallel Annuel and Mens sets, followed by
' three alternative amounts, their T10 and T20 premiums and two totals. Nothing links a flag to
' its amount, its premiums or the totals, so callers must write each value they need. Clear
' restores every field to its initializer default.
Option Compare Text
Option Explicit On
Option Strict On
Public Class C_T10T20_Info

#Region "C_T10T20_Info"
    ''' <summary>
    ''' These are the backing fields for the inputs, each private and reached only through the
    ''' matching T10T20_ property below. Each initializer is the same value Clear writes back, so a
    ''' new instance and a cleared one start alike.
    ''' </summary>
    Private ciT10T20_NoClient As Int32 = 0
    Private csT10T20_TitulaireNom As String = ""
    ''' <summary>
    ''' Int32 fields start at 0, which Clear also restores. Nothing here rejects a negative or zero
    ''' age or client number, so callers must check ranges themselves.
    ''' </summary>
    Private ciT10T20_Age As Int32 = 0
    ''' <summary>
    ''' String fields start as empty strings rather than Nothing, so a fresh or cleared instance can
    ''' be read without a null check. This holds unless a caller assigns Nothing through a setter.
    ''' </summary>
    Private csT10T20_Sexe As String = ""
    Private csT10T20_Fumeur As String = ""
    ''' <summary>
    ''' Each option from T10 to T80 is a Boolean flag paired with the Decimal CapAss field after it.
    ''' The two are independent, so a flag can be False while its amount is nonzero, and any reader
    ''' must test the flag itself.
    ''' </summary>
    Private cbT10T20_T10 As Boolean = False
    Private cnT10T20_T10_CapAss As Decimal = 0
    Private cbT10T20_T15 As Boolean = False
    Private cnT10T20_T15_CapAss As Decimal = 0
    Private cbT10T20_T20 As Boolean = False
    Private cnT10T20_T20_CapAss As Decimal = 0
    Private cbT10T20_T25 As Boolean = False
    Private cnT10T20_T25_CapAss As Decimal = 0
    Private cbT10T20_T30 As Boolean = False
    Private cnT10T20_T30_CapAss As Decimal = 0
    Private cbT10T20_T80 As Boolean = False
    Private cnT10T20_T80_CapAss As Decimal = 0
    ''' <summary>
    ''' ExoPrimes is only a flag. RDP pairs with a text option and DMA with a CapAss amount, and
    ''' each is kept apart from its flag.
    ''' </summary>
    Private cbT10T20_ExoPrimes As Boolean = False
    Private cbT10T20_RDP As Boolean = False
    ''' <summary>
    ''' Despite its cb prefix this field is a String, read and written only through
    ''' T10T20_RDP_Option. Under Option Strict On, assigning a Boolean to it will not compile.
    ''' </summary>
    Private cbT10T20_RDP_Option As String = ""
    Private cbT10T20_DMA As Boolean = False
    Private cnT10T20_DMA_CapAss As Decimal = 0

    ''' <summary>
    ''' These are the Annuel premium fields: a PrimeVie and a PrimeExo value for each option, plus
    ''' RDP, DMA and FraisAdmin, mirrored one to one by the Mens set below. Decimal keeps base-ten
    ''' amounts exact, so 0.10 + 0.20 sums to exactly 0.30 rather than a binary approximation.
    ''' </summary>
    Private cnT10T20_PrimeVieT10Annuel As Decimal = 0
    Private cnT10T20_PrimeExoT10Annuel As Decimal = 0
    Private cnT10T20_PrimeVieT15Annuel As Decimal = 0
    Private cnT10T20_PrimeExoT15Annuel As Decimal = 0
    Private cnT10T20_PrimeVieT20Annuel As Decimal = 0
    Private cnT10T20_PrimeExoT20Annuel As Decimal = 0
    Private cnT10T20_PrimeVieT25Annuel As Decimal = 0
    Private cnT10T20_PrimeExoT25Annuel As Decimal = 0
    Private cnT10T20_PrimeVieT30Annuel As Decimal = 0
    Private cnT10T20_PrimeExoT30Annuel As Decimal = 0
    Private cnT10T20_PrimeVieT80Annuel As Decimal = 0
    Private cnT10T20_PrimeExoT80Annuel As Decimal = 0
    Private cnT10T20_PrimeRDPAnnuel As Decimal = 0
    Private cnT10T20_PrimeDMAAnnuel As Decimal = 0
    Private cnT10T20_FraisAdminAnnuel As Decimal = 0
    '
    Private cnT10T20_PrimeVieT10Mens As Decimal = 0
    ''' <summary>
    ''' The Mens set repeats the Annuel layout field for field. The class derives neither set from
    ''' the other, so both must be written by the caller, and they can disagree if only one is
    ''' updated.
    ''' </summary>
    Private cnT10T20_PrimeExoT10Mens As Decimal = 0
    Private cnT10T20_PrimeVieT15Mens As Decimal = 0
    Private cnT10T20_PrimeExoT15Mens As Decimal = 0
    Private cnT10T20_PrimeVieT20Mens As Decimal = 0
    Private cnT10T20_PrimeExoT20Mens As Decimal = 0
    Private cnT10T20_PrimeVieT25Mens As Decimal = 0
    Private cnT10T20_PrimeExoT25Mens As Decimal = 0
    Private cnT10T20_PrimeVieT30Mens As Decimal = 0
    Private cnT10T20_PrimeExoT30Mens As Decimal = 0
    Private cnT10T20_PrimeVieT80Mens As Decimal = 0
    Private cnT10T20_PrimeExoT80Mens As Decimal = 0
    Private cnT10T20_PrimeRDPMens As Decimal = 0
    Private cnT10T20_PrimeDMAMens As Decimal = 0
    Private cnT10T20_FraisAdminMens As Decimal = 0

    ''' <summary>
    ''' These are three alternative CapAss amounts, each with two matching premium fields below, for
    ''' T10 and T20 only. The numeral in a name ties a premium field to the alternative with the
    ''' same numeral.
    ''' </summary>
    Private cnCapAss1 As Decimal = 0
    Private cnCapAss2 As Decimal = 0
    Private cnCapAss3 As Decimal = 0

    ''' <summary>
    ''' Each name fixes both the alternative (1 to 3) and the option (T10 or T20), giving six
    ''' fields. No T15, T25, T30 or T80 counterpart exists here.
    ''' </summary>
    Private cnPrimeMensCapAss1T10AvecFraisAdmin As Decimal = 0
    Private cnPrimeMensCapAss2T10AvecFraisAdmin As Decimal = 0
    Private cnPrimeMensCapAss3T10AvecFraisAdmin As Decimal = 0
    Private cnPrimeMensCapAss1T20AvecFraisAdmin As Decimal = 0
    Private cnPrimeMensCapAss2T20AvecFraisAdmin As Decimal = 0
    Private cnPrimeMensCapAss3T20AvecFraisAdmin As Decimal = 0
    ''' <summary>
    ''' Totals are stored, not computed. Reading one returns whatever was last assigned, even if the
    ''' premiums above have changed since.
    ''' </summary>
    Private cnTotalSoumissionAnnuel As Decimal = 0
    Private cnTotalSoumissionMens As Decimal = 0


#End Region

#Region "Public Property T10T20"


    ''' <summary>
    ''' Every property in this region is a plain pass-through to one backing field with no checks or
    ''' side effects. Reading right after writing gives back the same value.
    ''' </summary>
    Public Property T10T20_NoClient() As Int32
        Get
            Return ciT10T20_NoClient
        End Get
        Set(ByVal value As Int32)
            ciT10T20_NoClient = value
        End Set
    End Property

    ''' <summary>
    ''' This property accepts Nothing as well as text. A stored Nothing is returned as is until
    ''' Clear resets it to an empty string.
    ''' </summary>
    Public Property T10T20_TitulaireNom() As String
        Get
            Return csT10T20_TitulaireNom
        End Get
        Set(ByVal Value As String)
            csT10T20_TitulaireNom = Value
        End Set
    End Property

    ''' <summary>
    ''' Age is not bounded or checked against anything here, so any Int32, including negatives, is
    ''' kept.
    ''' </summary>
    Public Property T10T20_Age() As Int32
        Get
            Return ciT10T20_Age
        End Get
        Set(ByVal Value As Int32)
            ciT10T20_Age = Value
        End Set
    End Property

    Public Property T10T20_Sexe() As String
        Get
            Return csT10T20_Sexe
        End Get
        Set(ByVal Value As String)
            csT10T20_Sexe = Value
        End Set
    End Property

    Public Property T10T20_Fumeur() As String
        Get
            Return csT10T20_Fumeur
        End Get
        Set(ByVal Value As String)
            csT10T20_Fumeur = Value
        End Set
    End Property
    '
    Public Property T10T20_T10() As Boolean
        Get
            Return cbT10T20_T10
        End Get
        Set(ByVal Value As Boolean)
            cbT10T20_T10 = Value
        End Set
    End Property

    ''' <summary>
    ''' Setting an amount does not turn on the T10 flag, and setting the flag to False does not zero
    ''' this amount. The two are always written separately.
    ''' </summary>
    Public Property T10T20_T10_CapAss() As Decimal
        Get
            Return cnT10T20_T10_CapAss
        End Get
        Set(ByVal Value As Decimal)
            cnT10T20_T10_CapAss = Value
        End Set
    End Property

    Public Property T10T20_T15() As Boolean
        Get
            Return cbT10T20_T15
        End Get
        Set(ByVal Value As Boolean)
            cbT10T20_T15 = Value
        End Set
    End Property

    Public Property T10T20_T15_CapAss() As Decimal
        Get
            Return cnT10T20_T15_CapAss
        End Get
        Set(ByVal Value As Decimal)
            cnT10T20_T15_CapAss = Value
        End Set
    End Property
    Public Property T10T20_T20() As Boolean
        Get
            Return cbT10T20_T20
        End Get
        Set(ByVal Value As Boolean)
            cbT10T20_T20 = Value
        End Set
    End Property

    Public Property T10T20_T20_CapAss() As Decimal
        Get
            Return cnT10T20_T20_CapAss
        End Get
        Set(ByVal Value As Decimal)
            cnT10T20_T20_CapAss = Value
        End Set
    End Property

    Public Property T10T20_T25() As Boolean
        Get
            Return cbT10T20_T25
        End Get
        Set(ByVal Value As Boolean)
            cbT10T20_T25 = Value
        End Set
    End Property

    Public Property T10T20_T25_CapAss() As Decimal
        Get
            Return cnT10T20_T25_CapAss
        End Get
        Set(ByVal Value As Decimal)
            cnT10T20_T25_CapAss = Value
        End Set
    End Property
    Public Property T10T20_T30() As Boolean
        Get
            Return cbT10T20_T30
        End Get
        Set(ByVal Value As Boolean)
            cbT10T20_T30 = Value
        End Set
    End Property

    Public Property T10T20_T30_CapAss() As Decimal
        Get
            Return cnT10T20_T30_CapAss
        End Get
        Set(ByVal Value As Decimal)
            cnT10T20_T30_CapAss = Value
        End Set
    End Property
    '
    Public Property T10T20_T80() As Boolean
        Get
            Return cbT10T20_T80
        End Get
        Set(ByVal Value As Boolean)
            cbT10T20_T80 = Value
        End Set
    End Property

    Public Property T10T20_T80_CapAss() As Decimal
        Get
            Return cnT10T20_T80_CapAss
        End Get
        Set(ByVal Value As Decimal)
            cnT10T20_T80_CapAss = Value
        End Set
    End Property
    ''' <summary>
    ''' This is only a flag: setting it changes no other field.
    ''' </summary>
    Public Property T10T20_ExoPrimes() As Boolean
        Get
            Return cbT10T20_ExoPrimes
        End Get
        Set(ByVal Value As Boolean)
            cbT10T20_ExoPrimes = Value
        End Set
    End Property
    '
    Public Property T10T20_RDP() As Boolean
        Get
            Return cbT10T20_RDP
        End Get
        Set(ByVal Value As Boolean)
            cbT10T20_RDP = Value
        End Set
    End Property

    ''' <summary>
    ''' Returns the String held in cbT10T20_RDP_Option, which is empty after Clear. Any text is
    ''' accepted, so no set of allowed option values is enforced.
    ''' </summary>
    Public Property T10T20_RDP_Option() As String
        Get
            Return cbT10T20_RDP_Option
        End Get
        Set(ByVal Value As String)
            cbT10T20_RDP_Option = Value
        End Set
    End Property
    Public Property T10T20_DMA() As Boolean
        Get
            Return cbT10T20_DMA
        End Get
        Set(ByVal Value As Boolean)
            cbT10T20_DMA = Value
        End Set
    End Property

    Public Property T10T20_DMA_CapAss() As Decimal
        Get
            Return cnT10T20_DMA_CapAss
        End Get
        Set(ByVal Value As Decimal)
            cnT10T20_DMA_CapAss = Value
        End Set
    End Property

    ''' <summary>
    ''' The Annuel PrimeVie properties follow the option order T10, T15, T20, T25, T30, T80. Each
    ''' stores a caller-supplied amount and reports no error for a negative value.
    ''' </summary>
    Public Property T10T20_PrimeVieT10Annuel() As Decimal
        Get
            Return cnT10T20_PrimeVieT10Annuel
        End Get
        Set(ByVal Value As Decimal)
            cnT10T20_PrimeVieT10Annuel = Value
        End Set
    End Property
    Public Property T10T20_PrimeVieT15Annuel() As Decimal
        Get
            Return cnT10T20_PrimeVieT15Annuel
        End Get
        Set(ByVal Value As Decimal)
            cnT10T20_PrimeVieT15Annuel = Value
        End Set
    End Property
    Public Property T10T20_PrimeVieT20Annuel() As Decimal
        Get
            Return cnT10T20_PrimeVieT20Annuel
        End Get
        Set(ByVal Value As Decimal)
            cnT10T20_PrimeVieT20Annuel = Value
        End Set
    End Property

    Public Property T10T20_PrimeVieT25Annuel() As Decimal
        Get
            Return cnT10T20_PrimeVieT25Annuel
        End Get
        Set(ByVal Value As Decimal)
            cnT10T20_PrimeVieT25Annuel = Value
        End Set
    End Property
    Public Property T10T20_PrimeVieT30Annuel() As Decimal
        Get
            Return cnT10T20_PrimeVieT30Annuel
        End Get
        Set(ByVal Value As Decimal)
            cnT10T20_PrimeVieT30Annuel = Value
        End Set
    End Property
    Public Property T10T20_PrimeVieT80Annuel() As Decimal
        Get
            Return cnT10T20_PrimeVieT80Annuel
        End Get
        Set(ByVal Value As Decimal)
            cnT10T20_PrimeVieT80Annuel = Value
        End Set
    End Property

    ''' <summary>
    ''' PrimeExo Annuel values are held apart from the PrimeVie ones. The class does not add them,
    ''' so any per-option sum must be formed by the caller.
    ''' </summary>
    Public Property T10T20_PrimeExoT10Annuel() As Decimal
        Get
            Return cnT10T20_PrimeExoT10Annuel
        End Get
        Set(ByVal Value As Decimal)
            cnT10T20_PrimeExoT10Annuel = Value
        End Set
    End Property
    Public Property T10T20_PrimeExoT15Annuel() As Decimal
        Get
            Return cnT10T20_PrimeExoT15Annuel
        End Get
        Set(ByVal Value As Decimal)
            cnT10T20_PrimeExoT15Annuel = Value
        End Set
    End Property
    Public Property T10T20_PrimeExoT20Annuel() As Decimal
        Get
            Return cnT10T20_PrimeExoT20Annuel
        End Get
        Set(ByVal Value As Decimal)
            cnT10T20_PrimeExoT20Annuel = Value
        End Set
    End Property
    Public Property T10T20_PrimeExoT25Annuel() As Decimal
        Get
            Return cnT10T20_PrimeExoT25Annuel
        End Get
        Set(ByVal Value As Decimal)
            cnT10T20_PrimeExoT25Annuel = Value
        End Set
    End Property
    Public Property T10T20_PrimeExoT30Annuel() As Decimal
        Get
            Return cnT10T20_PrimeExoT30Annuel
        End Get
        Set(ByVal Value As Decimal)
            cnT10T20_PrimeExoT30Annuel = Value
        End Set
    End Property
    Public Property T10T20_PrimeExoT80Annuel() As Decimal
        Get
            Return cnT10T20_PrimeExoT80Annuel
        End Get
        Set(ByVal Value As Decimal)
            cnT10T20_PrimeExoT80Annuel = Value
        End Set
    End Property

    Public Property T10T20_PrimeRDPAnnuel() As Decimal
        Get
            Return cnT10T20_PrimeRDPAnnuel
        End Get
        Set(ByVal Value As Decimal)
            cnT10T20_PrimeRDPAnnuel = Value
        End Set
    End Property

    Public Property T10T20_PrimeDMAAnnuel() As Decimal
        Get
            Return cnT10T20_PrimeDMAAnnuel
        End Get
        Set(ByVal Value As Decimal)
            cnT10T20_PrimeDMAAnnuel = Value
        End Set
    End Property
    ''' <summary>
    ''' FraisAdmin is kept as its own value in both sets rather than folded into any premium here.
    ''' </summary>
    Public Property T10T20_FraisAdminAnnuel() As Decimal
        Get
            Return cnT10T20_FraisAdminAnnuel
        End Get
        Set(ByVal Value As Decimal)
            cnT10T20_FraisAdminAnnuel = Value
        End Set
    End Property

    ''' <summary>
    ''' These are the Mens counterparts of the Annuel properties above, one for one. Writing an
    ''' Annuel value leaves the Mens value untouched.
    ''' </summary>
    Public Property T10T20_PrimeVieT10Mens() As Decimal
        Get
            Return cnT10T20_PrimeVieT10Mens
        End Get
        Set(ByVal Value As Decimal)
            cnT10T20_PrimeVieT10Mens = Value
        End Set
    End Property
    Public Property T10T20_PrimeVieT15Mens() As Decimal
        Get
            Return cnT10T20_PrimeVieT15Mens
        End Get
        Set(ByVal Value As Decimal)
            cnT10T20_PrimeVieT15Mens = Value
        End Set
    End Property
    Public Property T10T20_PrimeVieT20Mens() As Decimal
        Get
            Return cnT10T20_PrimeVieT20Mens
        End Get
        Set(ByVal Value As Decimal)
            cnT10T20_PrimeVieT20Mens = Value
        End Set
    End Property
    Public Property T10T20_PrimeVieT25Mens() As Decimal
        Get
            Return cnT10T20_PrimeVieT25Mens
        End Get
        Set(ByVal Value As Decimal)
            cnT10T20_PrimeVieT25Mens = Value
        End Set
    End Property
    Public Property T10T20_PrimeVieT30Mens() As Decimal
        Get
            Return cnT10T20_PrimeVieT30Mens
        End Get
        Set(ByVal Value As Decimal)
            cnT10T20_PrimeVieT30Mens = Value
        End Set
    End Property
    Public Property T10T20_PrimeVieT80Mens() As Decimal
        Get
            Return cnT10T20_PrimeVieT80Mens
        End Get
        Set(ByVal Value As Decimal)
            cnT10T20_PrimeVieT80Mens = Value
        End Set
    End Property
    Public Property T10T20_PrimeExoT10Mens() As Decimal
        Get
            Return cnT10T20_PrimeExoT10Mens
        End Get
        Set(ByVal Value As Decimal)
            cnT10T20_PrimeExoT10Mens = Value
        End Set
    End Property
    Public Property T10T20_PrimeExoT15Mens() As Decimal
        Get
            Return cnT10T20_PrimeExoT15Mens
        End Get
        Set(ByVal Value As Decimal)
            cnT10T20_PrimeExoT15Mens = Value
        End Set
    End Property
    Public Property T10T20_PrimeExoT20Mens() As Decimal
        Get
            Return cnT10T20_PrimeExoT20Mens
        End Get
        Set(ByVal Value As Decimal)
            cnT10T20_PrimeExoT20Mens = Value
        End Set
    End Property
    Public Property T10T20_PrimeExoT25Mens() As Decimal
        Get
            Return cnT10T20_PrimeExoT25Mens
        End Get
        Set(ByVal Value As Decimal)
            cnT10T20_PrimeExoT25Mens = Value
        End Set
    End Property
    Public Property T10T20_PrimeExoT30Mens() As Decimal
        Get
            Return cnT10T20_PrimeExoT30Mens
        End Get
        Set(ByVal Value As Decimal)
            cnT10T20_PrimeExoT30Mens = Value
        End Set
    End Property
    Public Property T10T20_PrimeExoT80Mens() As Decimal
        Get
            Return cnT10T20_PrimeExoT80Mens
        End Get
        Set(ByVal Value As Decimal)
            cnT10T20_PrimeExoT80Mens = Value
        End Set
    End Property
    Public Property T10T20_PrimeRDPMens() As Decimal
        Get
            Return cnT10T20_PrimeRDPMens
        End Get
        Set(ByVal Value As Decimal)
            cnT10T20_PrimeRDPMens = Value
        End Set
    End Property

    Public Property T10T20_PrimeDMAMens() As Decimal
        Get
            Return cnT10T20_PrimeDMAMens
        End Get
        Set(ByVal Value As Decimal)
            cnT10T20_PrimeDMAMens = Value
        End Set
    End Property
    ''' <summary>
    ''' This pairs with T10T20_FraisAdminAnnuel but is not derived from it.
    ''' </summary>
    Public Property T10T20_FraisAdminMens() As Decimal
        Get
            Return cnT10T20_FraisAdminMens
        End Get
        Set(ByVal Value As Decimal)
            cnT10T20_FraisAdminMens = Value
        End Set
    End Property

    ''' <summary>
    ''' The alternative amounts carry no link to the per-option CapAss values. For example, setting
    ''' AlternativesCapAss1 to 100000 leaves T10T20_T10_CapAss as it was.
    ''' </summary>
    Public Property AlternativesCapAss1() As Decimal
        Get
            Return cnCapAss1
        End Get
        Set(ByVal Value As Decimal)
            cnCapAss1 = Value
        End Set
    End Property
    '
    Public Property AlternativesCapAss2() As Decimal
        Get
            Return cnCapAss2
        End Get
        Set(ByVal Value As Decimal)
            cnCapAss2 = Value
        End Set
    End Property
    '

    Public Property AlternativesCapAss3() As Decimal
        Get
            Return cnCapAss3
        End Get
        Set(ByVal Value As Decimal)
            cnCapAss3 = Value
        End Set
    End Property
    '
    Public Property PrimeMensCapAss1T10AvecFraisAdmin() As Decimal
        Get
            ' Returns the stored premium for alternative 1 under T10. Since nothing recomputes it,
            ' changing AlternativesCapAss1 later leaves this value stale until the caller writes
            ' it again.
            Return cnPrimeMensCapAss1T10AvecFraisAdmin
        End Get
        Set(ByVal Value As Decimal)
            cnPrimeMensCapAss1T10AvecFraisAdmin = Value
        End Set
    End Property
    '

    Public Property PrimeMensCapAss2T10AvecFraisAdmin() As Decimal
        Get
            Return cnPrimeMensCapAss2T10AvecFraisAdmin
        End Get
        Set(ByVal Value As Decimal)
            cnPrimeMensCapAss2T10AvecFraisAdmin = Value
        End Set
    End Property
    '

    Public Property PrimeMensCapAss3T10AvecFraisAdmin() As Decimal
        Get
            Return cnPrimeMensCapAss3T10AvecFraisAdmin
        End Get
        Set(ByVal Value As Decimal)
            cnPrimeMensCapAss3T10AvecFraisAdmin = Value
        End Set
    End Property
    '
    Public Property PrimeMensCapAss1T20AvecFraisAdmin() As Decimal
        Get
            ' The T20 set mirrors the T10 set above, numbered 1 to 3 for the same three
            ' alternatives.
            Return cnPrimeMensCapAss1T20AvecFraisAdmin
        End Get
        Set(ByVal Value As Decimal)
            cnPrimeMensCapAss1T20AvecFraisAdmin = Value
        End Set
    End Property
    '

    Public Property PrimeMensCapAss2T20AvecFraisAdmin() As Decimal
        Get
            Return cnPrimeMensCapAss2T20AvecFraisAdmin
        End Get
        Set(ByVal Value As Decimal)
            cnPrimeMensCapAss2T20AvecFraisAdmin = Value
        End Set
    End Property
    '

    Public Property PrimeMensCapAss3T20AvecFraisAdmin() As Decimal
        Get
            Return cnPrimeMensCapAss3T20AvecFraisAdmin
        End Get
        Set(ByVal Value As Decimal)
            cnPrimeMensCapAss3T20AvecFraisAdmin = Value
        End Set
    End Property
    ''' <summary>
    ''' Returns only what was assigned. With a T10 premium of 20 and a T20 premium of 30 stored in
    ''' this object, it still reads 0 until set, because no property sums the parts.
    ''' </summary>
    Public Property TotalSoumissionAnnuel() As Decimal
        Get
            Return cnTotalSoumissionAnnuel
        End Get
        Set(ByVal Value As Decimal)
            cnTotalSoumissionAnnuel = Value
        End Set
    End Property
    Public Property TotalSoumissionMens() As Decimal
        Get
            Return cnTotalSoumissionMens
        End Get
        Set(ByVal Value As Decimal)
            cnTotalSoumissionMens = Value
        End Set
    End Property

#End Region

#Region "T10T20 public procedures"

    ''' <summary>
    ''' Resets every backing field in the class to its initializer default, so the instance matches
    ''' a newly constructed one. It assigns through the public properties rather than the fields, so
    ''' any check later added to a setter will also run here.
    ''' </summary>
    Public Sub Clear()

        ' Client data returns to 0 and empty strings, not Nothing, matching the field
        ' initializers.
        T10T20_NoClient = 0
        T10T20_TitulaireNom = ""
        T10T20_Age = 0
        T10T20_Sexe = ""
        T10T20_Fumeur = ""
        ' Each option flag is reset together with its CapAss amount, so no amount survives for a
        ' disabled option after Clear.
        T10T20_T10 = False
        T10T20_T10_CapAss = 0
        T10T20_T15 = False
        T10T20_T15_CapAss = 0
        T10T20_T20 = False
        T10T20_T20_CapAss = 0
        T10T20_T25 = False
        T10T20_T25_CapAss = 0
        T10T20_T30 = False
        T10T20_T30_CapAss = 0
        T10T20_T80 = False
        T10T20_T80_CapAss = 0
        ' These lines run in a different order from the declarations. Order is irrelevant here
        ' because each setter touches only its own field.
        T10T20_DMA = False
        T10T20_ExoPrimes = False
        T10T20_RDP = False
        T10T20_DMA_CapAss = 0
        T10T20_RDP_Option = ""
        ' Annuel premiums for every option, then the RDP, DMA and FraisAdmin values, all return to
        ' 0.
        T10T20_PrimeVieT10Annuel = 0
        T10T20_PrimeVieT15Annuel = 0
        T10T20_PrimeVieT20Annuel = 0
        T10T20_PrimeVieT25Annuel = 0
        T10T20_PrimeVieT30Annuel = 0
        T10T20_PrimeVieT80Annuel = 0
        T10T20_PrimeExoT10Annuel = 0
        T10T20_PrimeExoT15Annuel = 0
        T10T20_PrimeExoT20Annuel = 0
        T10T20_PrimeExoT25Annuel = 0
        T10T20_PrimeExoT30Annuel = 0
        T10T20_PrimeExoT80Annuel = 0
        T10T20_PrimeRDPAnnuel = 0
        T10T20_PrimeDMAAnnuel = 0
        T10T20_FraisAdminAnnuel = 0
        ' The Mens set is zeroed separately. Without these lines, old Mens premiums would remain
        ' while the Annuel ones read 0.
        T10T20_PrimeVieT10Mens = 0
        T10T20_PrimeVieT15Mens = 0
        T10T20_PrimeVieT20Mens = 0
        T10T20_PrimeVieT25Mens = 0
        T10T20_PrimeVieT30Mens = 0
        T10T20_PrimeVieT80Mens = 0
        T10T20_PrimeExoT10Mens = 0
        T10T20_PrimeExoT15Mens = 0
        T10T20_PrimeExoT20Mens = 0
        T10T20_PrimeExoT25Mens = 0
        T10T20_PrimeExoT30Mens = 0
        T10T20_PrimeExoT80Mens = 0
        T10T20_PrimeRDPMens = 0
        T10T20_PrimeDMAMens = 0
        T10T20_FraisAdminMens = 0
        ' The trailing empty parentheses are optional in Visual Basic for a parameterless property
        ' and make no difference to the assignment.
        AlternativesCapAss1() = 0
        AlternativesCapAss2() = 0
        AlternativesCapAss3() = 0
        ' Alternative premiums are zeroed along with the alternative amounts above, so none keeps
        ' a value from the previous contents.
        PrimeMensCapAss1T10AvecFraisAdmin() = 0
        PrimeMensCapAss2T10AvecFraisAdmin() = 0
        PrimeMensCapAss3T10AvecFraisAdmin() = 0
        PrimeMensCapAss1T20AvecFraisAdmin() = 0
        PrimeMensCapAss2T20AvecFraisAdmin() = 0
        PrimeMensCapAss3T20AvecFraisAdmin() = 0

        ' Totals are reset last, but since they are plain stored values, their order relative to
        ' the premiums has no effect.
        TotalSoumissionAnnuel() = 0
        TotalSoumissionMens() = 0
        '

    End Sub ' Clear

#End Region

End Class
