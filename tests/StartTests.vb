Public Class StartTests
    <Fact>
    Public Sub MainWindowShowsNewsServersAndSavedNameAndPort()
        Run(Sub()
                SetSaved("Name", "Tester")
                SetSaved("Port", "4321")
                Dim main As Renegade_Connector.FrmMain = Start()
                Assert.Contains("Welcome to the Renegade Connector!", main.ServNews.Text)
                Assert.Equal({"Island Base", "Field"}, main.ServIP.Items.Cast(Of String).ToArray())
                Assert.Equal("Tester", main.ServName.Text)
                Assert.Equal("4321", main.ServPort.Text)
                Assert.Empty(Messages)
            End Sub)
    End Sub
End Class
