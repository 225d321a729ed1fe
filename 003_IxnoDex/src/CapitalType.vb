''' <summary>
''' Aucun (0) is the value of no capital chosen; the capitals start at 1.
''' </summary>
Public Enum CapitalType
    Aucun = 0
    Capital1 = 1
    Capital1Rdp = 2
    Capital2 = 3
    Capital2Rdp = 4
End Enum
