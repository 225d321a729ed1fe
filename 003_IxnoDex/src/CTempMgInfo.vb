' Holds one client's quote data in private fields behind plain read/write properties, and Clear
' puts every field back to its starting value. The data falls into groups: identity (client
' number, name, age, sex, smoker); six T flags, each paired with a capital amount; the ExoPrimes,
' RDP and DMA options; three Type flags; annual and monthly premium amounts; and two totals. No
' member computes anything. Premiums, monthly amounts and totals are not derived from other
' fields, so whoever fills the object must set each value. An instance can be reused for another
' quote by calling Clear between uses. With Option Strict on, Clear's Integer literal 0 can still
' be assigned to the Decimal properties because Integer to Decimal is a widening conversion.
Option Strict On

''' <summary>
''' No constructor is declared, so the default parameterless one leaves every field at its
''' initializer, and a new instance already matches the state Clear restores, apart from the Decimal
''' scale noted in Clear.
''' </summary>
Public Class CTempMgInfo

    ''' <summary>
    ''' 0 is both the initial value and the value Clear writes back, so a stored 0 cannot be told
    ''' apart from "no client set".
    ''' </summary>
    Private ciNoClient As Integer = 0

    Private csTitulaireNom As String = ""

    ''' <summary>
    ''' No range check is made here, so a negative or zero age is stored unchanged.
    ''' </summary>
    Private ciAge As Integer = 0

    ''' <summary>
    ''' Sexe and Fumeur are kept as free text rather than as enums or Booleans, and an empty string
    ''' is their unset state.
    ''' </summary>
    Private csSexe As String = ""

    Private csFumeur As String = ""

    ''' <summary>
    ''' Each T flag is paired with a capital field, and nothing links the two. Turning a flag off
    ''' leaves its capital untouched, so T10 can be False while cnT10_CapAss still holds, say,
    ''' 50000.
    ''' </summary>
    Private cb_T10 As Boolean = False
    Private cnT10_CapAss As Decimal = 0.00D

    Private cb_T15 As Boolean = False
    Private cnT15_CapAss As Decimal = 0.00D

    Private cb_T20 As Boolean = False
    Private cnT20_CapAss As Decimal = 0.00D

    Private cb_T25 As Boolean = False
    Private cnT25_CapAss As Decimal = 0.00D

    Private cb_T30 As Boolean = False
    Private cnT30_CapAss As Decimal = 0.00D

    Private cb_T75 As Boolean = False
    Private cnT75_CapAss As Decimal = 0.00D

    ''' <summary>
    ''' This is one flag for the whole quote, while the Exo premium fields further down are kept per
    ''' T group. The class does not tie the flag to those amounts.
    ''' </summary>
    Private cb_ExoPrimes As Boolean = False

    Private cb_RDP As Boolean = False
    ''' <summary>
    ''' The RDP option is stored as free text with no list of allowed values. It keeps its value
    ''' even when cb_RDP is False.
    ''' </summary>
    Private cs_RDP_Option As String = ""

    Private cb_DMA As Boolean = False
    Private cn_DMA_CapAss As Decimal = 0.00D

    ''' <summary>
    ''' Kept as a String, not a number, so any count it carries must be parsed by the code that
    ''' reads it.
    ''' </summary>
    Private cs_NbMaladies As String = ""

    ''' <summary>
    ''' The three Type flags do not exclude one another. All three can be True at once, and all
    ''' three are False after Clear.
    ''' </summary>
    Private cb_TypeRegular As Boolean = False
    Private cb_TypeVie As Boolean = False
    Private cb_TypeRdp As Boolean = False

    ''' <summary>
    ''' There are fifteen annual amounts: an Mg and an Exo premium for each of the six T groups,
    ''' then RDP, DMA and administration fees. They are stored as given, and the class does no
    ''' rounding or arithmetic.
    ''' </summary>
    Private cn_PrimeMgT10Annuel As Decimal = 0.00D
    Private cn_PrimeExoT10Annuel As Decimal = 0.00D
    Private cn_PrimeMgT15Annuel As Decimal = 0.00D
    Private cn_PrimeExoT15Annuel As Decimal = 0.00D
    Private cn_PrimeMgT20Annuel As Decimal = 0.00D
    Private cn_PrimeExoT20Annuel As Decimal = 0.00D
    Private cn_PrimeMgT25Annuel As Decimal = 0.00D
    Private cn_PrimeExoT25Annuel As Decimal = 0.00D
    Private cn_PrimeMgT30Annuel As Decimal = 0.00D
    Private cn_PrimeExoT30Annuel As Decimal = 0.00D
    Private cn_PrimeMgT75Annuel As Decimal = 0.00D
    Private cn_PrimeExoT75Annuel As Decimal = 0.00D
    Private cn_PrimeRDPAnnuel As Decimal = 0.00D
    Private cn_PrimeDMAAnnuel As Decimal = 0.00D
    Private cn_FraisAdminAnnuel As Decimal = 0.00D

    ''' <summary>
    ''' The monthly block mirrors the annual block field for field, but the two are independent.
    ''' Setting PrimeMgT10Annuel to 1200 does not change PrimeMgT10Mens, so any 1200-to-100
    ''' conversion is done outside this class.
    ''' </summary>
    Private cn_PrimeMgT10Mens As Decimal = 0.00D
    Private cn_PrimeExoT10Mens As Decimal = 0.00D
    Private cn_PrimeMgT15Mens As Decimal = 0.00D
    Private cn_PrimeExoT15Mens As Decimal = 0.00D
    Private cn_PrimeMgT20Mens As Decimal = 0.00D
    Private cn_PrimeExoT20Mens As Decimal = 0.00D
    Private cn_PrimeMgT25Mens As Decimal = 0.00D
    Private cn_PrimeExoT25Mens As Decimal = 0.00D
    Private cn_PrimeMgT30Mens As Decimal = 0.00D
    Private cn_PrimeExoT30Mens As Decimal = 0.00D
    Private cn_PrimeMgT75Mens As Decimal = 0.00D
    Private cn_PrimeExoT75Mens As Decimal = 0.00D
    Private cn_PrimeRDPMens As Decimal = 0.00D
    Private cn_PrimeDMAMens As Decimal = 0.00D
    Private cn_FraisAdminMens As Decimal = 0.00D

    ''' <summary>
    ''' The totals are stored values, not sums. Changing any premium or fee above leaves both totals
    ''' as they were until they are set explicitly.
    ''' </summary>
    Private cnTotalSoumissionAnnuel As Decimal = 0.00D
    Private cnTotalSoumissionMens As Decimal = 0.00D

    ''' <summary>
    ''' Every property follows this pattern: a straight read and write of its backing field, with no
    ''' validation, no side effects and no change notification.
    ''' </summary>
    Public Property NoClient() As Integer
        Get
            Return Me.ciNoClient
        End Get
        Set(ByVal Value As Integer)
            ciNoClient = Value
        End Set
    End Property

    Public Property TitulaireNom() As String
        Get
            Return Me.csTitulaireNom
        End Get
        Set(ByVal Value As String)
            csTitulaireNom = Value
        End Set
    End Property

    Public Property Age() As Integer
        Get
            Return Me.ciAge
        End Get
        Set(ByVal Value As Integer)
            ciAge = Value
        End Set
    End Property

    Public Property Sexe() As String
        Get
            Return Me.csSexe
        End Get
        Set(ByVal Value As String)
            csSexe = Value
        End Set
    End Property

    Public Property Fumeur() As String
        Get
            Return Me.csFumeur
        End Get
        Set(ByVal Value As String)
            csFumeur = Value
        End Set
    End Property

    ''' <summary>
    ''' Setting T10 does not touch T10_CapAss. Callers that switch a T group off and want its
    ''' capital gone must zero the capital themselves.
    ''' </summary>
    Public Property T10() As Boolean
        Get
            Return Me.cb_T10
        End Get
        Set(ByVal Value As Boolean)
            cb_T10 = Value
        End Set
    End Property

    ''' <summary>
    ''' The Decimal keeps whatever scale it is given. A value of 25000.50D is returned exactly, and
    ''' the setter accepts negative amounts too.
    ''' </summary>
    Public Property T10_CapAss() As Decimal
        Get
            Return Me.cnT10_CapAss
        End Get
        Set(ByVal Value As Decimal)
            cnT10_CapAss = Value
        End Set
    End Property

    Public Property T15() As Boolean
        Get
            Return Me.cb_T15
        End Get
        Set(ByVal Value As Boolean)
            cb_T15 = Value
        End Set
    End Property

    Public Property T15_CapAss() As Decimal
        Get
            Return Me.cnT15_CapAss
        End Get
        Set(ByVal Value As Decimal)
            cnT15_CapAss = Value
        End Set
    End Property

    Public Property T20() As Boolean
        Get
            Return Me.cb_T20
        End Get
        Set(ByVal Value As Boolean)
            cb_T20 = Value
        End Set
    End Property

    Public Property T20_CapAss() As Decimal
        Get
            Return Me.cnT20_CapAss
        End Get
        Set(ByVal Value As Decimal)
            cnT20_CapAss = Value
        End Set
    End Property

    Public Property T25() As Boolean
        Get
            Return Me.cb_T25
        End Get
        Set(ByVal Value As Boolean)
            cb_T25 = Value
        End Set
    End Property

    Public Property T25_CapAss() As Decimal
        Get
            Return Me.cnT25_CapAss
        End Get
        Set(ByVal Value As Decimal)
            cnT25_CapAss = Value
        End Set
    End Property

    Public Property T30() As Boolean
        Get
            Return Me.cb_T30
        End Get
        Set(ByVal Value As Boolean)
            cb_T30 = Value
        End Set
    End Property

    Public Property T30_CapAss() As Decimal
        Get
            Return Me.cnT30_CapAss
        End Get
        Set(ByVal Value As Decimal)
            cnT30_CapAss = Value
        End Set
    End Property

    Public Property T75() As Boolean
        Get
            Return Me.cb_T75
        End Get
        Set(ByVal Value As Boolean)
            cb_T75 = Value
        End Set
    End Property

    Public Property T75_CapAss() As Decimal
        Get
            Return Me.cnT75_CapAss
        End Get
        Set(ByVal Value As Decimal)
            cnT75_CapAss = Value
        End Set
    End Property

    ''' <summary>
    ''' The flag alone does not change any PrimeExo value, and those amounts stay as set whatever
    ''' this flag holds.
    ''' </summary>
    Public Property ExoPrimes() As Boolean
        Get
            Return Me.cb_ExoPrimes
        End Get
        Set(ByVal Value As Boolean)
            cb_ExoPrimes = Value
        End Set
    End Property

    Public Property RDP() As Boolean
        Get
            Return Me.cb_RDP
        End Get
        Set(ByVal Value As Boolean)
            cb_RDP = Value
        End Set
    End Property

    ''' <summary>
    ''' The setter accepts Nothing. Clear later replaces it with an empty string, so Nothing and ""
    ''' are both possible states between resets.
    ''' </summary>
    Public Property RDP_Option() As String
        Get
            Return Me.cs_RDP_Option
        End Get
        Set(ByVal Value As String)
            cs_RDP_Option = Value
        End Set
    End Property

    Public Property DMA() As Boolean
        Get
            Return Me.cb_DMA
        End Get
        Set(ByVal Value As Boolean)
            cb_DMA = Value
        End Set
    End Property

    Public Property DMA_CapAss() As Decimal
        Get
            Return Me.cn_DMA_CapAss
        End Get
        Set(ByVal Value As Decimal)
            cn_DMA_CapAss = Value
        End Set
    End Property

    ''' <summary>
    ''' The text is not validated, so "3", "" and non-numeric input are all stored as given.
    ''' </summary>
    Public Property NbMaladies() As String
        Get
            Return Me.cs_NbMaladies
        End Get
        Set(ByVal Value As String)
            cs_NbMaladies = Value
        End Set
    End Property

    ''' <summary>
    ''' TypeRegular, TypeVie and TypeRDP each have their own field. Setting one does not clear the
    ''' others.
    ''' </summary>
    Public Property TypeRegular() As Boolean
        Get
            Return Me.cb_TypeRegular
        End Get
        Set(ByVal Value As Boolean)
            cb_TypeRegular = Value
        End Set
    End Property

    Public Property TypeVie() As Boolean
        Get
            Return Me.cb_TypeVie
        End Get
        Set(ByVal Value As Boolean)
            cb_TypeVie = Value
        End Set
    End Property

    Public Property TypeRDP() As Boolean
        Get
            Return Me.cb_TypeRdp
        End Get
        Set(ByVal Value As Boolean)
            cb_TypeRdp = Value
        End Set
    End Property

    ''' <summary>
    ''' The Mg annual properties are declared as a run for all six T groups, and the matching Exo
    ''' run follows them.
    ''' </summary>
    Public Property PrimeMgT10Annuel() As Decimal
        Get
            Return Me.cn_PrimeMgT10Annuel
        End Get
        Set(ByVal Value As Decimal)
            cn_PrimeMgT10Annuel = Value
        End Set
    End Property

    Public Property PrimeMgT15Annuel() As Decimal
        Get
            Return Me.cn_PrimeMgT15Annuel
        End Get
        Set(ByVal Value As Decimal)
            cn_PrimeMgT15Annuel = Value
        End Set
    End Property

    Public Property PrimeMgT20Annuel() As Decimal
        Get
            Return Me.cn_PrimeMgT20Annuel
        End Get
        Set(ByVal Value As Decimal)
            cn_PrimeMgT20Annuel = Value
        End Set
    End Property

    Public Property PrimeMgT25Annuel() As Decimal
        Get
            Return Me.cn_PrimeMgT25Annuel
        End Get
        Set(ByVal Value As Decimal)
            cn_PrimeMgT25Annuel = Value
        End Set
    End Property

    Public Property PrimeMgT30Annuel() As Decimal
        Get
            Return Me.cn_PrimeMgT30Annuel
        End Get
        Set(ByVal Value As Decimal)
            cn_PrimeMgT30Annuel = Value
        End Set
    End Property

    Public Property PrimeMgT75Annuel() As Decimal
        Get
            Return Me.cn_PrimeMgT75Annuel
        End Get
        Set(ByVal Value As Decimal)
            cn_PrimeMgT75Annuel = Value
        End Set
    End Property

    ''' <summary>
    ''' The Exo setters write through Me, while most other setters write the field directly. Both
    ''' forms assign the same field.
    ''' </summary>
    Public Property PrimeExoT10Annuel() As Decimal
        Get
            Return Me.cn_PrimeExoT10Annuel
        End Get
        Set(ByVal Value As Decimal)
            Me.cn_PrimeExoT10Annuel = Value
        End Set
    End Property

    Public Property PrimeExoT15Annuel() As Decimal
        Get
            Return Me.cn_PrimeExoT15Annuel
        End Get
        Set(ByVal Value As Decimal)
            Me.cn_PrimeExoT15Annuel = Value
        End Set
    End Property

    Public Property PrimeExoT20Annuel() As Decimal
        Get
            Return Me.cn_PrimeExoT20Annuel
        End Get
        Set(ByVal Value As Decimal)
            Me.cn_PrimeExoT20Annuel = Value
        End Set
    End Property

    Public Property PrimeExoT25Annuel() As Decimal
        Get
            Return Me.cn_PrimeExoT25Annuel
        End Get
        Set(ByVal Value As Decimal)
            Me.cn_PrimeExoT25Annuel = Value
        End Set
    End Property

    Public Property PrimeExoT30Annuel() As Decimal
        Get
            Return Me.cn_PrimeExoT30Annuel
        End Get
        Set(ByVal Value As Decimal)
            Me.cn_PrimeExoT30Annuel = Value
        End Set
    End Property

    Public Property PrimeExoT75Annuel() As Decimal
        Get
            Return Me.cn_PrimeExoT75Annuel
        End Get
        Set(ByVal Value As Decimal)
            Me.cn_PrimeExoT75Annuel = Value
        End Set
    End Property

    Public Property PrimeRDPAnnuel() As Decimal
        Get
            Return Me.cn_PrimeRDPAnnuel
        End Get
        Set(ByVal Value As Decimal)
            cn_PrimeRDPAnnuel = Value
        End Set
    End Property

    Public Property PrimeDMAAnnuel() As Decimal
        Get
            Return Me.cn_PrimeDMAAnnuel
        End Get
        Set(ByVal Value As Decimal)
            cn_PrimeDMAAnnuel = Value
        End Set
    End Property

    ''' <summary>
    ''' The administration fee has no T group. It is one annual amount and one monthly amount for
    ''' the whole quote.
    ''' </summary>
    Public Property FraisAdminAnnuel() As Decimal
        Get
            Return Me.cn_FraisAdminAnnuel
        End Get
        Set(ByVal Value As Decimal)
            cn_FraisAdminAnnuel = Value
        End Set
    End Property

    ''' <summary>
    ''' The monthly Mg properties repeat the annual layout. Reading a monthly value never falls back
    ''' to the annual one, so an unset monthly field reads 0.
    ''' </summary>
    Public Property PrimeMgT10Mens() As Decimal
        Get
            Return Me.cn_PrimeMgT10Mens
        End Get
        Set(ByVal Value As Decimal)
            cn_PrimeMgT10Mens = Value
        End Set
    End Property

    Public Property PrimeMgT15Mens() As Decimal
        Get
            Return Me.cn_PrimeMgT15Mens
        End Get
        Set(ByVal Value As Decimal)
            cn_PrimeMgT15Mens = Value
        End Set
    End Property

    Public Property PrimeMgT20Mens() As Decimal
        Get
            Return Me.cn_PrimeMgT20Mens
        End Get
        Set(ByVal Value As Decimal)
            cn_PrimeMgT20Mens = Value
        End Set
    End Property

    Public Property PrimeMgT25Mens() As Decimal
        Get
            Return Me.cn_PrimeMgT25Mens
        End Get
        Set(ByVal Value As Decimal)
            cn_PrimeMgT25Mens = Value
        End Set
    End Property

    Public Property PrimeMgT30Mens() As Decimal
        Get
            Return Me.cn_PrimeMgT30Mens
        End Get
        Set(ByVal Value As Decimal)
            cn_PrimeMgT30Mens = Value
        End Set
    End Property

    Public Property PrimeMgT75Mens() As Decimal
        Get
            Return Me.cn_PrimeMgT75Mens
        End Get
        Set(ByVal Value As Decimal)
            cn_PrimeMgT75Mens = Value
        End Set
    End Property

    Public Property PrimeExoT10Mens() As Decimal
        Get
            Return Me.cn_PrimeExoT10Mens
        End Get
        Set(ByVal Value As Decimal)
            Me.cn_PrimeExoT10Mens = Value
        End Set
    End Property

    Public Property PrimeExoT15Mens() As Decimal
        Get
            Return Me.cn_PrimeExoT15Mens
        End Get
        Set(ByVal Value As Decimal)
            Me.cn_PrimeExoT15Mens = Value
        End Set
    End Property

    Public Property PrimeExoT20Mens() As Decimal
        Get
            Return Me.cn_PrimeExoT20Mens
        End Get
        Set(ByVal Value As Decimal)
            Me.cn_PrimeExoT20Mens = Value
        End Set
    End Property

    Public Property PrimeExoT25Mens() As Decimal
        Get
            Return Me.cn_PrimeExoT25Mens
        End Get
        Set(ByVal Value As Decimal)
            Me.cn_PrimeExoT25Mens = Value
        End Set
    End Property

    Public Property PrimeExoT30Mens() As Decimal
        Get
            Return Me.cn_PrimeExoT30Mens
        End Get
        Set(ByVal Value As Decimal)
            Me.cn_PrimeExoT30Mens = Value
        End Set
    End Property

    Public Property PrimeExoT75Mens() As Decimal
        Get
            Return Me.cn_PrimeExoT75Mens
        End Get
        Set(ByVal Value As Decimal)
            Me.cn_PrimeExoT75Mens = Value
        End Set
    End Property

    Public Property PrimeRDPMens() As Decimal
        Get
            Return Me.cn_PrimeRDPMens
        End Get
        Set(ByVal Value As Decimal)
            cn_PrimeRDPMens = Value
        End Set
    End Property

    Public Property PrimeDMAMens() As Decimal
        Get
            Return Me.cn_PrimeDMAMens
        End Get
        Set(ByVal Value As Decimal)
            cn_PrimeDMAMens = Value
        End Set
    End Property

    Public Property FraisAdminMens() As Decimal
        Get
            Return Me.cn_FraisAdminMens
        End Get
        Set(ByVal Value As Decimal)
            cn_FraisAdminMens = Value
        End Set
    End Property

    ''' <summary>
    ''' This returns only what was last assigned, or 0 after Clear, even when the annual premium
    ''' fields hold nonzero amounts.
    ''' </summary>
    Public Property TotalSoumissionAnnuel() As Decimal
        Get
            Return Me.cnTotalSoumissionAnnuel
        End Get
        Set(ByVal Value As Decimal)
            cnTotalSoumissionAnnuel = Value
        End Set
    End Property

    ''' <summary>
    ''' The monthly total is likewise independent of TotalSoumissionAnnuel and of the monthly
    ''' premium fields.
    ''' </summary>
    Public Property TotalSoumissionMens() As Decimal
        Get
            Return Me.cnTotalSoumissionMens
        End Get
        Set(ByVal Value As Decimal)
            cnTotalSoumissionMens = Value
        End Set
    End Property

    ''' <summary>
    ''' Clear resets every field declared above to the value of its initializer, so one instance can
    ''' be refilled for another client without leftovers from the previous quote.
    ''' </summary>
    Public Sub Clear()

        ' The reset goes through the properties rather than the fields, so any logic later added
        ' to a setter also runs on Clear.
        Me.NoClient = 0
        Me.TitulaireNom = ""
        Me.Age = 0
        Me.Sexe = ""

        Me.Fumeur = ""
        Me.T10 = False
        ' Decimal keeps the scale of the value assigned. The Integer 0 widens to a Decimal 0 with
        ' scale 0, which formats as "0" instead of the "0.00" a fresh instance shows. The values
        ' still compare equal.
        Me.T10_CapAss = 0
        Me.T15 = False
        Me.T15_CapAss = 0
        Me.T20 = False
        Me.T20_CapAss = 0
        Me.T25 = False
        Me.T25_CapAss = 0
        Me.T30 = False
        Me.T30_CapAss = 0
        Me.T75 = False
        Me.T75_CapAss = 0
        Me.ExoPrimes = False
        Me.RDP = False
        Me.RDP_Option = ""

        Me.DMA = False
        Me.DMA_CapAss = 0
        Me.NbMaladies = ""

        Me.TypeRegular = False
        Me.TypeVie = False
        Me.TypeRDP = False

        ' The literal 0.0D has scale 1, so these premiums format as "0.0" after Clear, compared
        ' with "0.00" before the first reset. Comparisons with zero are unaffected.
        Me.PrimeMgT10Annuel = 0.0D
        Me.PrimeMgT15Annuel = 0.0D
        Me.PrimeMgT20Annuel = 0.0D
        Me.PrimeMgT25Annuel = 0.0D
        Me.PrimeMgT30Annuel = 0.0D
        Me.PrimeMgT75Annuel = 0.0D

        Me.PrimeExoT10Annuel = 0.0D
        Me.PrimeExoT15Annuel = 0.0D
        Me.PrimeExoT20Annuel = 0.0D
        Me.PrimeExoT25Annuel = 0.0D
        Me.PrimeExoT30Annuel = 0.0D
        Me.PrimeExoT75Annuel = 0.0D

        Me.PrimeRDPAnnuel = 0.0D
        Me.PrimeDMAAnnuel = 0.0D
        Me.FraisAdminAnnuel = 0.0D
        ' The annual total is reset inside the annual group and the monthly total at the very end.
        ' The order does not matter, because no setter reads any other field.
        Me.TotalSoumissionAnnuel = 0.0D

        Me.PrimeMgT10Mens = 0.0D
        Me.PrimeMgT15Mens = 0.0D
        Me.PrimeMgT20Mens = 0.0D
        Me.PrimeMgT25Mens = 0.0D
        Me.PrimeMgT30Mens = 0.0D
        Me.PrimeMgT75Mens = 0.0D

        Me.PrimeExoT10Mens = 0.0D
        Me.PrimeExoT15Mens = 0.0D
        Me.PrimeExoT20Mens = 0.0D
        Me.PrimeExoT25Mens = 0.0D
        Me.PrimeExoT30Mens = 0.0D
        Me.PrimeExoT75Mens = 0.0D

        Me.PrimeRDPMens = 0.0D
        Me.PrimeDMAMens = 0.0D
        Me.FraisAdminMens = 0.0D

        ' After this last assignment both totals are 0, consistent with the zeroed premiums. That
        ' is only because Clear sets them explicitly, not because they are summed.
        Me.TotalSoumissionMens = 0.0D

    End Sub
End Class
