''' <summary>
''' Checks the auto-reconnect watch, which CheckBox2 in Options turns on through FrmMain.GameExe.
''' With no game running, a Warning form appears and the game is later started. A running game, a
''' failing watch or Cancel leads to no warning or no start.
''' </summary>
Public Class ReconnectTests
    Private Shared Function WarningShown() As Boolean
        ' True when any open Warning form is visible.
        Return Application.OpenForms.OfType(Of Renegade_Connector.Warning).Any(Function(w) w.Visible)
    End Function

    <Fact>
    Public Sub WithoutTheGameAutoReconnectWarnsThenStartsItAgain()
        Run(Sub()
                Dim main As Renegade_Connector.FrmMain = Start()
                main.CheckBox1.Checked = True
                main.ServIP.Text = "127.0.0.1"
                main.ServPort.Text = "4852"
                MyProject.Forms.Options.CheckBox2.Checked = True
                Assert.True(WaitFor(AddressOf WarningShown, 15))
                ' For five seconds after the warning appears nothing starts; only later does
                ' exactly one run appear.
                Assert.False(WaitFor(Function() GameRuns().Length > 0, 5))
                Assert.True(WaitFor(Function() GameRuns().Length = 1, 30))
                Assert.Contains("+connect127.0.0.1:4852+netplayername", GameRuns()(0))
            End Sub)
    End Sub

    <Fact>
    Public Sub WhileTheGameRunsNoWarningComes()
        Run(Sub()
                Dim main As Renegade_Connector.FrmMain = Start()
                Process.Start(Root & "/stubs/game.exe")
                MyProject.Forms.Options.CheckBox2.Checked = True
                Assert.False(WaitFor(AddressOf WarningShown, 12))
                Assert.True(main.GameExe.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub AFailingGameWatchDoesNotHangTheWindow()
        Run(Sub()
                Dim main As Renegade_Connector.FrmMain = Start()
                ' An unusable Label8 value makes the watch fail. WaitFor with a condition that is
                ' never true just pumps events for two seconds, and Run's two-minute limit would
                ' catch a hang.
                main.Label8.Text = "x"
                MyProject.Forms.Options.CheckBox2.Checked = True
                WaitFor(Function() False, 2)
                Assert.False(WarningShown())
            End Sub)
    End Sub

    <Fact>
    Public Sub CancelStopsTheCountAndStartsNothing()
        Run(Sub()
                Dim main As Renegade_Connector.FrmMain = Start()
                main.ServIP.Text = "Field"
                MyProject.Forms.Warning.Show()
                MyProject.Forms.Warning.Label2.Text = "3"
                MyProject.Forms.Warning.Button1.PerformClick()
                Assert.True(WaitFor(Function() Messages.Count = 1))
                Assert.Contains("no longer auto reconnect", Messages(0))
                Assert.False(WaitFor(Function() GameRuns().Length > 0, 5))
            End Sub)
    End Sub

    <Fact>
    Public Sub ClosedOptionsKeepWhatWasSet()
        Run(Sub()
                Start()
                MyProject.Forms.Options.Show()
                MyProject.Forms.Options.REVpath.Text = "/opt/rev/game.exe"
                ' Close goes through Options_FormClosing, which hides the form instead, so the
                ' same instance and its text remain for FrmMain to read.
                MyProject.Forms.Options.Close()
                Assert.False(MyProject.Forms.Options.IsDisposed)
                Assert.Equal("/opt/rev/game.exe", MyProject.Forms.Options.REVpath.Text)
            End Sub)
    End Sub
End Class
