''' <summary>
''' Checks what the main window shows on a fresh start: the news, the site's server list, and the
''' name and port saved in the registry, or one error message for each missing piece.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub MainWindowShowsNewsServersAndSavedNameAndPort()
        Run(Sub()
                SetSaved("Name", "Tester")
                SetSaved("Port", "4321")
                Reset()
                ' A local list left from an earlier run must not be shown; only the site's two
                ' servers appear.
                IO.File.WriteAllText("Data/ServerData/ServerList.txt", "Gone Server") 'as File > Exit leaves it
                Dim main As Renegade_Connector.FrmMain = MyProject.Forms.FrmMain
                main.Show()
                Assert.Contains("Welcome to the Renegade Connector!", main.ServNews.Text)
                Assert.Equal({"Island Base", "Field"}, main.ServIP.Items.Cast(Of String).ToArray())
                Assert.Equal("Tester", main.ServName.Text)
                Assert.Equal("4321", main.ServPort.Text)
                Assert.Empty(Messages)
            End Sub)
    End Sub

    <Fact>
    Public Sub WithoutSkinListOrGameTheStartSaysWhatIsMissing()
        Run(Sub()
                Reset()
                Dim game As String = CStr(Microsoft.Win32.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Westwood\Renegade", "InstallPath", Nothing))
                IO.File.Move("Data/Skins/Config/config.txt", "config.txt")
                IO.File.Delete(Site & "RCServers/ServerList.txt")
                Microsoft.Win32.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Westwood\Renegade", "InstallPath", "/nowhere/game.exe")
                Try
                    Dim main As Renegade_Connector.FrmMain = MyProject.Forms.FrmMain
                    main.Show()
                    Assert.Equal("Launch", main.BtnConnect.Text)
                    ' Only the first eight characters of each error message are compared, so the
                    ' numbers and their order must be 80, 81 and 83.
                    Assert.Equal({"Error 80", "Error 81", "Error 83"}, Messages.Where(Function(m) m.StartsWith("Error")).Select(Function(m) m.Substring(0, 8)).ToArray())
                Finally
                    ' Restoring in Finally keeps later tests working even when an assertion above
                    ' fails.
                    IO.File.Move("config.txt", "Data/Skins/Config/config.txt")
                    Microsoft.Win32.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Westwood\Renegade", "InstallPath", game)
                End Try
            End Sub)
    End Sub
End Class
