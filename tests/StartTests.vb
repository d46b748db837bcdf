''' <summary>
''' Runs the built diggSaver.exe under mono with screensaver arguments and checks whether it exits
''' at once or keeps running.
''' </summary>
Public Class StartTests

    Private Function Start(ByVal argument As String) As Process
        Dim exe As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "diggSaver.exe")
        Return Process.Start(New ProcessStartInfo("mono", """" & exe & """ " & argument) With {.UseShellExecute = False})
    End Function

    <Fact>
    Public Sub PreviewAndSettingsStartsExitAtOnce()
        ' Both arguments begin with /p or /c once lowercased; /C:1234 also covers the uppercase
        ' form with a colon.
        For Each argument As String In {"/p 1234", "/C:1234"}
            Dim proc As Process = Start(argument)
            Assert.True(proc.WaitForExit(30000), argument)
            Assert.Equal(0, proc.ExitCode)
        Next
    End Sub

    <Fact>
    Public Sub ScreensaverStartShowsForm1()
        Dim proc As Process = Start("/s")
        ' Still running after five seconds counts as showing the form, so the process is killed.
        Assert.False(proc.WaitForExit(5000))
        proc.Kill()
    End Sub
End Class
