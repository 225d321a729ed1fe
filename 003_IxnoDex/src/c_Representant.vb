' Holds a number, name and contact fields, notes and a saved flag as public fields with no
' validation. ClearRepresentant resets them all. The strings of a new instance stay Nothing, not
' empty, until it is called.
Option Compare Text
Public Class c_Representant

    '
#Region "c_Representant"
    '
    Public No_Rep As Integer


    Public Code As String
    Public Nom As String
    Public Prenom As String
    Public Adresse As String
    Public Ville As String
    Public Province As String
    Public CodePostal As String
    Public Tel As String
    Public Notes As String
    Public bRepSaved As Boolean
    '
#End Region
    '
#Region "Public procedures c_Representant"
    '
    '------------------------------------------------------------------------------
    Public Sub ClearRepresentant()
        '------------------------------------------------------------------------------
        '2020-08-27
        'Contrôl Rep
        No_Rep = Nothing
        Code = ""
        Nom = ""
        Prenom = ""
        Adresse = ""
        Ville = ""
        Province = ""
        CodePostal = ""
        Tel = ""
        Notes = ""
        ' Nothing gives False here, just as it gave 0 for No_Rep.
        bRepSaved = Nothing
    End Sub
    '
#End Region
    '
End Class
