Namespace My
    Partial Friend Class MyApplication
        'screensaver starts: /s runs it, /p <window> is the settings preview, /c or /c:<window> the settings
        Public sentBy As String

        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            If e.CommandLine.Count > 0 Then
                Dim arg As String = LCase(Left(e.CommandLine(0), 2))
                If arg = "/p" Or arg = "/c" Then sentBy = "noShow"
            End If
        End Sub
    End Class
End Namespace
