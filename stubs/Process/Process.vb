' Stand-in for System.Diagnostics.Process as the programs call it (Process.Start of a program, of a PDF
' or of a web page; New, StartInfo, Start, Close). Under Debian's Mono 6.8, Process.Start of a document or of a
' web address throws ("Access denied", "Cannot find the specified file") instead of handing it to the
' desktop's opener as Windows does. Compiled into the programs that call it (a type in the project's own
' source takes precedence): documents and web addresses go to xdg-open, the system's opener (xdg-utils);
' programs are started by the framework's own Process, as before.
Imports System.Reflection

Namespace Global.System.Diagnostics

    Friend Class Process
        Implements IDisposable

        Private ReadOnly m_oStartInfo As New ProcessStartInfo

        Public ReadOnly Property StartInfo As ProcessStartInfo
            Get
                Return m_oStartInfo
            End Get
        End Property

        Public Shared Function Start(ByVal fileName As String) As Process
            Dim oInfo As New ProcessStartInfo(fileName)
            If Not fileName.EndsWith(".exe", StringComparison.OrdinalIgnoreCase) Then
                oInfo = New ProcessStartInfo("xdg-open", """" & fileName & """")
                oInfo.UseShellExecute = False
            End If
            Return Start(oInfo)
        End Function

        Public Shared Function Start(ByVal startInfo As ProcessStartInfo) As Process
            Dim oProcessType As Type = GetType(ProcessStartInfo).Assembly.GetType("System.Diagnostics.Process")
            Try
                Using oProcessus As IDisposable = CType(oProcessType.GetMethod("Start", New Type() {GetType(ProcessStartInfo)}).Invoke(Nothing, New Object() {startInfo}), IDisposable)
                End Using
            Catch ex As TargetInvocationException
                Throw ex.InnerException
            End Try
            Return Nothing
        End Function

        Public Function Start() As Boolean
            Start(m_oStartInfo)
            Return True
        End Function

        Public Sub Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

    End Class

End Namespace
