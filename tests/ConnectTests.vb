''' <summary>
''' Checks how BtnConnect starts the game. Each run is read back from the game log as its full
''' command line, and launch.dat must not be left behind.
''' </summary>
Public Class ConnectTests
    <Fact>
    Public Sub ConnectStartsTheGameWithTheListedServersAddressAndTheName()
        Run(Sub()
                Dim main As Renegade_Connector.FrmMain = Start()
                ' The quote in the name is dropped from the command line, which gives AcePilot.
                main.ServName.Text = "Ace""Pilot"
                main.ServIP.Text = "Island Base"
                main.BtnConnect.PerformClick()
                Assert.True(WaitFor(Function() GameRuns().Length = 1))
                Assert.EndsWith("game.exe +connect127.0.0.1:4848+netplayername AcePilot /multi", GameRuns()(0))
                Assert.False(IO.File.Exists("launch.dat"))
            End Sub)
    End Sub

    <Fact>
    Public Sub AnAddressThatCouldAddArgumentsIsRefused()
        Run(Sub()
                Dim main As Renegade_Connector.FrmMain = Start()
                ' The space in this listed address would let +quit reach the game as a separate
                ' argument.
                IO.File.WriteAllText(Site & "RCServers/ServIP_Bad.dat", "127.0.0.1:4848 +quit")
                main.ServIP.Text = "Bad"
                main.BtnConnect.PerformClick()
                WaitFor(Function() Messages.Count > 0)
                Assert.Contains("The server address is not valid.", Messages.Single())
                Assert.Equal("Game Launch Failed...", main.Status.Text)
                Assert.False(IO.File.Exists("launch.dat"))
                ' A short pause gives any late start time to show up in the log before the test
                ' asserts that none happened.
                Threading.Thread.Sleep(500)
                Assert.Empty(GameRuns())
            End Sub)
    End Sub

    <Fact>
    Public Sub ATypedAddressIsConnectedWithThePort()
        Run(Sub()
                Dim main As Renegade_Connector.FrmMain = Start()
                main.CheckBox1.Checked = True
                Assert.True(main.ServPort.Enabled)
                main.ServIP.Text = "127.0.0.1"
                main.ServPort.Text = "4850"
                main.BtnConnect.PerformClick()
                Assert.True(WaitFor(Function() GameRuns().Length = 1))
                Assert.Contains("+connect127.0.0.1:4850+netplayername", GameRuns()(0))
            End Sub)
    End Sub

    <Fact>
    Public Sub WithREVTickedTheREVProgramIsStarted()
        Run(Sub()
                Dim main As Renegade_Connector.FrmMain = Start()
                Dim rev As String = Root & "/run/rev.exe"
                IO.File.Delete(rev)
                ' A link to the test game named rev.exe makes the REV path launch a program that
                ' logs its command line.
                Process.Start("ln", "-s " & Root & "/stubs/game.exe " & rev).WaitForExit()
                MyProject.Forms.Options.REV.Checked = True
                MyProject.Forms.Options.REVpath.Text = rev
                main.ServIP.Text = "Field"
                main.BtnConnect.PerformClick()
                Assert.True(WaitFor(Function() GameRuns().Length = 1))
                ' The run starts with the REV path itself, and the listed server Field resolves to
                ' port 4849.
                Assert.StartsWith(rev & " +connect127.0.0.1:4849+netplayername", GameRuns()(0))
            End Sub)
    End Sub
End Class
