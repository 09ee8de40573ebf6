''' <summary>
''' Checks how the server list is read from the site and how the Upload form adds a server. Its
''' address goes to a ServIP_&lt;name&gt;.dat file and its name to the end of ServerList.txt.
''' </summary>
Public Class ServerListTests
    <Fact>
    Public Sub RefreshShowsANewlyListedServer()
        Run(Sub()
                Dim main As Renegade_Connector.FrmMain = Start()
                ' The new name goes on its own line after a line feed, so the list gains a third
                ' entry.
                IO.File.AppendAllText(Site & "RCServers/ServerList.txt", vbLf & "Canyon")
                main.Button1.PerformClick()
                Assert.Equal({"Island Base", "Field", "Canyon"}, main.ServIP.Items.Cast(Of String).ToArray())
            End Sub)
    End Sub

    <Fact>
    Public Sub AddServerUploadsItsAddressAndListsIt()
        Run(Sub()
                Dim main As Renegade_Connector.FrmMain = Start()
                ' Removing any earlier file makes the assertion below see this upload's address,
                ' not a leftover one.
                IO.File.Delete(Site & "RCServers/ServIP_Canyon Rim.dat")
                main.AddServerToolStripMenuItem.PerformClick()
                MyProject.Forms.Upload.name0.Text = "Canyon Rim"
                MyProject.Forms.Upload.ip.Text = "127.0.0.1"
                MyProject.Forms.Upload.port.Text = "4853"
                ' These stale local files must be overwritten, not uploaded as they are: the site
                ' ends up with port 4853, and the list still ends with the new name.
                IO.File.WriteAllText("ServIP_Canyon Rim.dat", "127.0.0.1:4800") 'as a failed upload leaves them
                IO.File.WriteAllText("ServerList.txt", "Gone Server")
                MyProject.Forms.Upload.OK_Button.PerformClick()
                Assert.Equal({"Complete"}, Messages)
                Assert.Equal("127.0.0.1:4853", IO.File.ReadAllText(Site & "RCServers/ServIP_Canyon Rim.dat"))
                Assert.Equal("Canyon Rim", IO.File.ReadAllLines(Site & "RCServers/ServerList.txt").Last())
                Assert.Equal("Canyon Rim", main.ServIP.Items.Cast(Of String).Last())
            End Sub)
    End Sub

    <Fact>
    Public Sub AServerNameThatIsNoFileNameIsRefused()
        Run(Sub()
                Dim main As Renegade_Connector.FrmMain = Start()
                main.AddServerToolStripMenuItem.PerformClick()
                MyProject.Forms.Upload.name0.Text = "Canyon/Rim"
                MyProject.Forms.Upload.OK_Button.PerformClick()
                ' A slash cannot appear in the ServIP file name, so the form refuses the name
                ' before changing the site list.
                Assert.Contains("cannot be used in a file name", Messages.Single())
                Assert.Equal("ERROR", main.Status.Text)
                Assert.Equal(IO.File.ReadAllText(Root & "/stubs/site/RCServers/ServerList.txt"), IO.File.ReadAllText(Site & "RCServers/ServerList.txt"))
            End Sub)
    End Sub

    <Fact>
    Public Sub CancelDoesNotSubmit()
        Run(Sub()
                Dim main As Renegade_Connector.FrmMain = Start()
                main.AddServerToolStripMenuItem.PerformClick()
                MyProject.Forms.Upload.Cancel_Button.PerformClick()
                Assert.Equal("Submit Canceled", main.Status.Text)
            End Sub)
    End Sub
End Class
