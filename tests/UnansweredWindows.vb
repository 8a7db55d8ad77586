'Keeps a test from waiting forever for a window: after the test's own time (30 s) the modal windows
'still open are closed, every few seconds, and the test fails naming them.
<Assembly: UnansweredWindowsFail>

<AttributeUsage(AttributeTargets.Assembly)>
Public Class UnansweredWindowsFailAttribute
    Inherits Xunit.Sdk.BeforeAfterTestAttribute

    Private watchdog As Threading.Timer
    Private ReadOnly closed As New Collections.Concurrent.ConcurrentQueue(Of String)

    Public Overrides Sub Before(m As Reflection.MethodInfo)
        watchdog = New Threading.Timer(AddressOf CloseModalWindows, Nothing, 30000, 3000)
    End Sub

    Public Overrides Sub After(m As Reflection.MethodInfo)
        watchdog.Dispose()
        Dim left As New List(Of String)
        Dim title As String = Nothing
        While closed.TryDequeue(title)
            left.Add(title)
        End While
        If left.Count > 0 Then Throw New TimeoutException("Left unanswered: " & String.Join(", ", left.Distinct()))
    End Sub

    Private Sub CloseModalWindows(state As Object)
        Try
            For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal).ToArray()
                closed.Enqueue(f.GetType().Name & " """ & f.Text & """")
                f.BeginInvoke(New MethodInvoker(AddressOf f.Close))
            Next
        Catch ex As InvalidOperationException
            'The window list changed while it was read: the next round reads it again.
        End Try
    End Sub
End Class
