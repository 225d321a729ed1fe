''' <summary>
''' Exception whose message is the reason text given to its constructor.
''' </summary>
Public Class NonAssurableException
    Inherits ApplicationException
    Public Sub New(ByVal psDescRaison As String)
        MyBase.New(psDescRaison)
    End Sub
End Class
