Imports System.Reflection

' Answers the program's message boxes during a test, as a person would, and keeps their texts.
Public Module Boites

    ''' <summary>Runs the action; each message box it shows gets the answer given, its text is kept.</summary>
    Public Function Repondre(ByVal oAction As Action, Optional ByVal eReponse As DialogResult = DialogResult.OK) As List(Of String)
        Dim lstTextes As New List(Of String)
        Dim t As New Timer With {.Interval = 150}
        AddHandler t.Tick, Sub()
                               For Each frm As Form In Application.OpenForms
                                   If frm.GetType().Name.Contains("MessageBox") Then
                                       lstTextes.Add(CStr(frm.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm)))
                                       frm.DialogResult = eReponse
                                       Exit For
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            oAction()
            Application.DoEvents()
        Finally
            t.Stop()
            t.Dispose()
        End Try
        Return lstTextes
    End Function

    ''' <summary>Runs the action, closing each modal window it opens; their names and texts go to the list given.</summary>
    Public Sub FermerModales(ByVal oAction As Action, Optional ByVal lstFermees As List(Of String) = Nothing)
        Using t As New Timer With {.Interval = 300}
            AddHandler t.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                                       If f.Modal Then
                                           Dim oTexte As FieldInfo = f.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                           If lstFermees IsNot Nothing Then lstFermees.Add(f.GetType.Name & If(oTexte Is Nothing, "", ": " & CStr(oTexte.GetValue(f))))
                                           f.Close()
                                       End If
                                   Next
                               End Sub
            t.Start()
            oAction()
            Application.DoEvents()
        End Using
    End Sub

End Module
