''' <summary>
''' Starts the built program as a user would, under the test run's display.
''' </summary>
Public Class StartTests

    <Fact()> _
    Public Sub MainShowsForm1()
        Dim exe As String = GetType(TopmostSample.Form1).Assembly.Location
        Using program As System.Diagnostics.Process = System.Diagnostics.Process.Start("mono", """" & exe & """")
            Try
                Using search As System.Diagnostics.Process = System.Diagnostics.Process.Start("timeout", "30 xdotool search --sync --onlyvisible --name ^Form1$")
                    search.WaitForExit()
                    Assert.Equal(0, search.ExitCode)
                End Using
            Finally
                If Not program.HasExited Then program.Kill()
            End Try
        End Using
    End Sub
End Class
