''' <summary>
''' Values start at 1, so a default 0 matches no member.
''' </summary>
Public Enum CapitalType
    Capital1 = 1
    Capital1Rdp = 2
    Capital2 = 3
    Capital2Rdp = 4
End Enum
