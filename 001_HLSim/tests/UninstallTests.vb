''' <summary>
''' Runs the built program as a separate mono process with a single argument. A /u= switch must make
''' it exit within 30 seconds and print a /x line carrying the code. Any other argument leaves the
''' window open, so the process is still running after five seconds.
''' </summary>
Public Class UninstallTests

    Private Shared Function StartHLSim(ByVal argument As String) As Process
        Dim exe As String = GetType(Record).Assembly.Location
        ' Quotes keep the program path a single argument, and redirected output lets the test read
        ' what it printed.
        Return Process.Start(New ProcessStartInfo("mono", """" & exe & """ " & argument) With {
            .UseShellExecute = False, .RedirectStandardOutput = True})
    End Function

    <Fact>
    Public Sub UninstallSwitchHandsTheProductCodeToMsiexecAndOpensNoWindow()
        Using hlsim As Process = StartHLSim("/u={0F1E2D3C-TEST}")
            Assert.True(hlsim.WaitForExit(30000))
            Assert.Contains("/x {0F1E2D3C-TEST}", hlsim.StandardOutput.ReadToEnd())
        End Using
    End Sub

    <Fact>
    Public Sub AnyOtherArgumentOpensTheWindow()
        Using hlsim As Process = StartHLSim("/x=1")
            Assert.False(hlsim.WaitForExit(5000))
            ' Still running means a window opened, so the process is killed.
            Process.GetProcessById(hlsim.Id).Kill()
        End Using
    End Sub

End Class
