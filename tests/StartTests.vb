''' <summary>
''' Starts the built program under mono as a separate process and passes only if it is still running
''' after five seconds; the Finally block kills it so it does not outlive the test.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub ProgramStartsAndKeepsRunning()
        Dim exe As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DataGridViewMasterDetalhes.exe")
        Using program As Process = Process.Start(New ProcessStartInfo("mono", """" & exe & """") With {.UseShellExecute = False})
            Try
                Assert.False(program.WaitForExit(5000), "the program ended on its start")
            Finally
                If Not program.HasExited Then program.Kill()
            End Try
        End Using
    End Sub
End Class
