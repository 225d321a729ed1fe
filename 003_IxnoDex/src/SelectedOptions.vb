''' <summary>
''' Three coverage choices, each kept as row, column, monthly amount and insured capital.
''' </summary>
Public Structure SelectedOptions
    Public VieRow As Integer
    Public VieColumn As Integer
    Public VieMonthlyAmount As Decimal
    ''' <summary>
    ''' A new structure leaves this at Aucun (0), no capital chosen.
    ''' </summary>
    Public VieInsuredCapital As CapitalType
    Public MaladieGraveRow As Integer
    Public MaladieGraveColumn As Integer
    Public MgMonthlyAmount As Decimal
    Public MgInsuredCapital As CapitalType
    Public AssurDetteRow As Integer
    Public AssurDetteColumn As Integer
    Public AdMonthlyAmount As Decimal
    Public AdInsuredCapital As CapitalType

End Structure
