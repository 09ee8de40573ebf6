''' <summary>
''' Checks tray and window behaviour, the About box, and that the chosen server, name and port
''' survive a restart.
''' </summary>
Public Class WindowTests
    <Fact>
    Public Sub MinimisingHidesAndTheTrayReconnects()
        Run(Sub()
                Dim main As Renegade_Connector.FrmMain = Start()
                main.ServIP.Text = "Island Base"
                main.WindowState = FormWindowState.Minimized
                ' Minimising hides the window shortly afterwards rather than at once, hence the
                ' wait.
                Assert.True(WaitFor(Function() Not main.Visible, 5))
                ' The tray's Show item also connects, starting the game with Island Base's
                ' address.
                main.ShowToolStripMenuItem.PerformClick()
                Assert.True(WaitFor(Function() GameRuns().Length = 1))
                Assert.Contains("+connect127.0.0.1:4848+netplayername", GameRuns()(0))
            End Sub)
    End Sub

    <Fact>
    Public Sub AboutTellsWhatThisIs()
        Run(Sub()
                Start().AboutToolStripMenuItem.PerformClick()
                Assert.Contains("Renegade Connector 2.5 RC1", Messages.Single())
            End Sub)
    End Sub

    <Fact>
    Public Sub ThePickedServerIsSavedWhenItChanges()
        Run(Sub()
                Start().ServIP.Text = "Field"
                Assert.Equal("Field", Saved("Server"))
                ' A second Start resets everything except the registry, so the saved server comes
                ' back into ServIP.
                Assert.Equal("Field", Start().ServIP.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub ClosingTheMainWindowSavesNameAndPort()
        Run(AddressOf Reset)
        Dim home As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        Dim program As New ProcessStartInfo("mono", "RenegadeConnector.exe") With {.UseShellExecute = False, .WorkingDirectory = AppDomain.CurrentDomain.BaseDirectory}
        program.EnvironmentVariables("HOME") = home 'a registry of its own, empty: the boxes start with their defaults
        Using connector As Process = Process.Start(program)
            ' The running program is asked to close its window up to 40 times, waiting half a
            ' second each time, about 20 seconds in all.
            For tries As Integer = 1 To 40
                Process.Start("wmctrl", "-c ""Renegade Direct Connector""").WaitForExit()
                If connector.WaitForExit(500) Then Exit For
            Next
            Assert.True(connector.HasExited)
        End Using
        Dim saved As String = IO.File.ReadAllText(home & "/.mono/registry/CurrentUser/software/cytafen/renegadelauncher/values.xml")
        ' Mono's registry stores each value in values.xml as a name, a line feed and a typed
        ' value, which these strings match.
        Assert.Contains("""Name""" & vbLf & "type=""string"">Name<", saved)
        Assert.Contains("""Port""" & vbLf & "type=""string"">1235<", saved)
    End Sub
End Class
