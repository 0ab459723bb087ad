''' <summary>
''' Starts the built program under mono and passes only if it is still running after five seconds,
''' when it is killed.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub ProgramStartsAndKeepsRunning()
        Dim exePath As String = GetType(FormMain).Assembly.Location
        Using proc As Process = Process.Start(New ProcessStartInfo("mono", """" & exePath & """") With {.UseShellExecute = False})
            Dim exited As Boolean = proc.WaitForExit(5000)
            If Not exited Then proc.Kill()
            ' If the program ends early, the message carries its exit code.
            Assert.False(exited, "ended with exit code " & If(exited, proc.ExitCode.ToString(), ""))
        End Using
    End Sub

End Class
