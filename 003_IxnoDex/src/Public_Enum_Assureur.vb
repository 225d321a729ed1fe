''' <summary>
''' Members start at 1, so 0 names none.
''' </summary>
Public Enum eTempMG
    T10 = 1
    T15 = 2
    T20 = 3
    T25 = 4
    T30 = 5
    T75 = 6
End Enum

Public Enum eSexe
    Homme = 1
    Femme = 2
End Enum
Public Enum eT10T20
    T10 = 1
    T15 = 2
    T20 = 3
    T25 = 4
    T30 = 5
    ''' <summary>
    ''' 6 is T80 here but T75 in eTempMG.
    ''' </summary>
    T80 = 6
End Enum
