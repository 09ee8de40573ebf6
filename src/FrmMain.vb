''' <summary>
''' Drives a launcher window. On load it applies optional skin colours and images from files under
''' Data/Skins, downloads a news text and a server list into Data/ServerData, and restores the
''' player name, port and server from a per-user registry key. Launching builds a command line from
''' the executable path held on the Options form, using either the typed server and port or an
''' address file downloaded per server and checked by ReadLaunchAddress. A timer counts Label8 down
''' and, at zero, asks WMI whether a game.exe process exists, showing Warning once none is found.
''' Closing saves the name and port back to the registry and ends the process.
''' </summary>
Public Class FrmMain

    Private Sub FrmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' The second On Error statement replaces the GoTo handler, so from here a failed delete or
        ' registry write skips that statement instead of jumping to the message.
        On Error GoTo hell
        On Error Resume Next
        ' Removes the list downloaded at load, so the next start fetches a fresh copy.
        Kill("Data/ServerData/ServerList.txt")
        On Error Resume Next
        ' Saves the values under the same key FrmMain_Load reads them from, so they reappear on
        ' the next run.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CytaFen\RenegadeLauncher", "Port", ServPort.Text)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CytaFen\RenegadeLauncher", "Name", ServName.Text)

        ' End terminates the whole process right after Options closes.
        Options.Close()
        End

        Exit Sub
hell:
        MsgBox("A probem was detected and Direct Connector has stopped" & vbCrLf & "Error Number" & vbCrLf & Err.Number & vbCrLf & "Error Description:" & vbCrLf & Err.Description)
    End Sub

    Private Sub FrmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The port box stays disabled until CheckBox1 is ticked, and CheckBox1_CheckedChanged_1
        ' keeps the two in step.
        ServPort.Enabled = False

        If My.Computer.FileSystem.FileExists("IPlist.dat") Then
            Kill("IPlist.dat")
        End If

        ' Options is shown and hidden at once, so it is loaded but not visible when its RenPath
        ' box is filled in below.
        Options.Show()
        Options.Hide()

        ' Seeds the countdown GameExe_Tick decrements, so with 100 the process check runs on every
        ' hundredth tick.
        Label8.Text = "100"


        On Error GoTo Hell
        ' Resume Next holds for the rest of the method, so a missing colour file, skin image or
        ' failed download skips just that statement and loading continues.
        On Error Resume Next
        Dim skin As Boolean
        ' The presence of config.txt picks the skinned or plain layout, and its text is also the
        ' foreground colour name.
        skin = My.Computer.FileSystem.FileExists("Data/Skins/Config/config.txt")

        ' The file's text is taken as a known colour name: a file holding Black gives every
        ' control listed below a black background.
        Dim textcolor As String = My.Computer.FileSystem.ReadAllText("Data/Skins/Config/textboxcolor.txt")
        ServIP.BackColor = Color.FromName(textcolor)
        ServName.BackColor = Color.FromName(textcolor)
        ServNews.BackColor = Color.FromName(textcolor)
        ServPort.BackColor = Color.FromName(textcolor)
        ServIP.BackColor = Color.FromName(textcolor)
        Menu1.BackColor = Color.FromName(textcolor)
        StatusStrip.BackColor = Color.FromName(textcolor)


        If skin = True Then
            Dim fontcolor As String = My.Computer.FileSystem.ReadAllText("Data/Skins/Config/config.txt")
            Me.ForeColor = Color.FromName(fontcolor)
            StatusStrip.ForeColor = Color.FromName(fontcolor)
            Menu1.ForeColor = Color.FromName(fontcolor)
            ServIP.ForeColor = Color.FromName(fontcolor)
            ServName.ForeColor = Color.FromName(fontcolor)
            ServNews.ForeColor = Color.FromName(fontcolor)
            ServPort.ForeColor = Color.FromName(fontcolor)


            ' The second argument of Image.FromFile is the form's ScaleChildren flag, used as the
            ' embedded colour management switch.
            Me.BackgroundImage = System.Drawing.Image.FromFile("Data/Skins/background.bmp", ScaleChildren)
            BtnConnect.BackgroundImage = System.Drawing.Image.FromFile("Data/Skins/Directc.bmp", ScaleChildren)
            BtnConnect.BackColor = System.Drawing.Color.Transparent
            ' The tray icon is switched on and given TryMenu only on the skinned path.
            Tray.Visible = True
            Tray.ContextMenuStrip = TryMenu
        Else
            ' Without config.txt no skin images load and the connect button gets a text caption
            ' instead.
            MsgBox("Error 80: Cannot Load Skin File...", MsgBoxStyle.Critical)
            MsgBox("Loading SafeMode...", MsgBoxStyle.Information)
            BtnConnect.Text = "Launch"
        End If


        ShowInTaskbar = True


        ' The old copy is deleted first because this DownloadFile overload does not overwrite an
        ' existing file.
        If My.Computer.FileSystem.FileExists("Data/ServerData/News.txt") Then
            Kill("Data/ServerData/News.txt")
        End If

        My.Computer.Network.DownloadFile("http://cytafen.priretrolasley.example/News.txt", "Data/ServerData/News.txt")

        ' The news is shown in ServNews, then the local copy is deleted so only the displayed text
        ' remains.
        ServNews.Text = My.Computer.FileSystem.ReadAllText("Data/ServerData/News.txt")
        'start finding servers
        If My.Computer.FileSystem.FileExists("Data/ServerData/News.txt") Then
            Kill("Data/ServerData/News.txt")
        End If

        ' Arguments after the paths are an empty user name and password, no progress UI, a 100000
        ' ms timeout and overwrite on.
        My.Computer.Network.DownloadFile("http://cytafen.priretrolasley.example/RCServers/ServerList.txt", "Data/ServerData/ServerList.txt", "", "", False, 100000, True)
        Dim RenPath As String = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Westwood\Renegade", "InstallPath", "Default Value")
        Options.RenPath.Text = RenPath

        ' When nothing has been saved yet, the defaults are "Name", "1235" and "Server".
        Dim playerName As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CytaFen\RenegadeLauncher", "Name", "Name")
        ServName.Text = playerName

        Dim port As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CytaFen\RenegadeLauncher", "Port", "1235")
        ServPort.Text = port

        ' Assigning ServIP.Text raises ServIP_TextChanged, which writes the same value straight
        ' back to the registry.
        Dim serverip As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CytaFen\RenegadeLauncher", "Server", "Server")
        ServIP.Text = serverip

        ' Each line of the list becomes one drop-down entry, duplicates and blank lines included.
        If My.Computer.FileSystem.FileExists("Data/ServerData/ServerList.txt") Then
            Dim sr As New System.IO.StreamReader("Data/ServerData/ServerList.txt")
            While sr.EndOfStream = False
                ServIP.Items.Add(sr.ReadLine)
            End While
            sr.Close()
        Else
            MsgBox("Error 81: CANNOT LOAD NEWS FILE.", MsgBoxStyle.Critical)
            MsgBox("Loading Safe Mode....", MsgBoxStyle.Information)
        End If


        ' RenPath must name an existing file; if it does, the method returns, otherwise the user
        ' is told to set it in Options.
        If My.Computer.FileSystem.FileExists(RenPath) Then
            Exit Sub
        Else
            MsgBox("Error 83: Renegade Is Not Installed Or You're Using The First Deacde Please Goto Options and put your Renegade Install in the correct please.", MsgBoxStyle.OkOnly)
        End If


        Exit Sub
Hell:
        MsgBox("A probem was detected and Direct Connector has stopped" & vbCrLf & "Error Number" & vbCrLf & Err.Number & vbCrLf & "Error Description:" & vbCrLf & Err.Description)
    End Sub

    Private Sub BtnConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnConnect.Click
        On Error GoTo hell2
        Status.Text = "Pending Game Start..."
        ' Options.REV picks REVpath or RenPath as the executable; CheckBox1 then picks direct
        ' connect or a per-server address lookup.
        If Options.REV.Checked Then

            If CheckBox1.Checked Then
                Shell(Options.REVpath.Text & " +connect" & ServIP.Text & ":" & ServPort.Text & "+netplayername " & """" & ServName.Text.Replace("""", "") & """" & " /multi", AppWinStyle.MinimizedFocus)
            Else
                ' The chosen server entry names a remote file whose text supplies the address;
                ' launch.dat must not exist beforehand, since this overload does not overwrite.
                My.Computer.Network.DownloadFile("http://cytafen.priretrolasley.example/RCServers/ServIP_" & ServIP.Text & ".dat", "launch.dat")
                Shell(Options.REVpath.Text & " +connect" & ReadLaunchAddress("launch.dat") & "+netplayername " & """" & ServName.Text.Replace("""", "") & """" & " /multi", AppWinStyle.MinimizedFocus)
                ' Shell does not wait for the game, so launch.dat is removed as soon as the
                ' process starts.
                Kill("launch.dat")

            End If

        Else
            If CheckBox1.Checked Then
                Shell(Options.RenPath.Text & " +connect" & ServIP.Text & ":" & ServPort.Text & "+netplayername " & """" & ServName.Text.Replace("""", "") & """" & " /multi", AppWinStyle.MinimizedFocus)

            Else
                My.Computer.Network.DownloadFile("http://cytafen.priretrolasley.example/RCServers/ServIP_" & ServIP.Text & ".dat", "launch.dat")
                Shell(Options.RenPath.Text & " +connect" & ReadLaunchAddress("launch.dat") & "+netplayername " & """" & ServName.Text.Replace("""", "") & """" & " /multi", AppWinStyle.MinimizedFocus)
                Kill("launch.dat")

            End If
        End If
        Exit Sub
' Any failure in the download, the address check or Shell lands here.
hell2:
        MsgBox("A probem was detected and Direct Connector has stopped" & vbCrLf & "Error Number" & vbCrLf & Err.Number & vbCrLf & "Error Description:" & vbCrLf & Err.Description)
        Status.Text = "Game Launch Failed..."
        ' Resume Next keeps a missing launch.dat from raising again inside the handler.
        On Error Resume Next
        Kill("launch.dat")
        On Error Resume Next

    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error GoTo hell
        Exit Sub
hell:
        MsgBox("A probem was detected and Direct Connector has stopped" & vbCrLf & "Error Number" & vbCrLf & Err.Number & vbCrLf & "Error Description:" & vbCrLf & Err.Description)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Upload.Show()
    End Sub

    Private Sub ServIP_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ServIP.TextChanged
        ' Every edit or selection is saved at once, so the last server persists even if the form
        ' never closes normally.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CytaFen\RenegadeLauncher", "Server", ServIP.Text)

    End Sub

    Private Sub Tray_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Tray.MouseDoubleClick
        Me.Show()
        ' Setting and clearing TopMost brings the restored window to the front without leaving it
        ' pinned above others.
        Me.TopMost = True
        Me.TopMost = False

    End Sub

    Private Sub FrmMain_MaximumSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.MaximumSizeChanged
        Me.Hide()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Close()
    End Sub

    Private Sub ShowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowToolStripMenuItem.Click
        ' The tray menu's Show item launches the game rather than the window, and always uses
        ' RenPath whatever Options.REV holds.
        On Error GoTo hell
        Status.Text = "Pending Game Start..."
        If CheckBox1.Checked Then
            Shell(Options.RenPath.Text & " +connect" & ServIP.Text & ":" & ServPort.Text & "+netplayername " & """" & ServName.Text.Replace("""", "") & """" & " /multi", AppWinStyle.MinimizedFocus)

        Else
            My.Computer.Network.DownloadFile("http://cytafen.priretrolasley.example/RCServers/ServIP_" & ServIP.Text & ".dat", "launch.dat")
            Shell(Options.RenPath.Text & " +connect" & ReadLaunchAddress("launch.dat") & "+netplayername " & """" & ServName.Text.Replace("""", "") & """" & " /multi", AppWinStyle.MinimizedFocus)
            Kill("launch.dat")

        End If
        Exit Sub
hell:
        MsgBox("A probem was detected and Direct Connector has stopped" & vbCrLf & "Error Number" & vbCrLf & Err.Number & vbCrLf & "Error Description:" & vbCrLf & Err.Description)
        Status.Text = "Game Launch Failed..."
        On Error Resume Next
        Kill("launch.dat")
        On Error Resume Next
    End Sub

    Private Sub FrmMain_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Minimizing hides the form; Tray_MouseDoubleClick brings it back.
        If Me.WindowState = FormWindowState.Minimized Then
            Me.Hide()
        End If
    End Sub

    Private Sub GameExe_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GameExe.Tick
        On Error GoTo hell
        ' Label8 holds the count as text; the subtraction converts it to a number and back, so
        ' "100" becomes "99".
        Label8.Text = Label8.Text - 1
        Dim objWMIService As Object
        Dim objListofProcess As Object
        Dim objEachProcess As Object
        Dim booFound As Object
        Dim cleanProcessName As Object

        ' Starting from "100", the label reads "0" after 100 ticks; it is reset, and WMI
        ' enumerates every running process.
        If Label8.Text = "0" Then
            Label8.Text = "100"
            booFound = False
            objWMIService = GetObject("winmgmts:")
            objListofProcess = objWMIService.ExecQuery("select * from Win32_Process")

            For Each objEachProcess In objListofProcess

                ' Names are lower-cased first, so Game.EXE also matches.
                cleanProcessName = LCase(objEachProcess.Name)

                If cleanProcessName = "game.exe" Then
                    booFound = True

                    Exit For
                End If
            Next

            ' Stopping the timer after showing Warning means the warning appears only once.
            If Not booFound Then

                Warning.Show()
                GameExe.Enabled = False
            End If
        End If
        Exit Sub
' Any error in the check ends this tick silently, and the timer keeps running.
hell:
        Exit Sub

    End Sub

    Private Sub ReportBugToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        mailform.Show()
    End Sub

    Private Sub OptionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Options.Show()
    End Sub


    Private Sub PopoutChatToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Popout.Show()
        Status.Text = "PopOut Chat"
    End Sub




    Private Sub AddServerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddServerToolStripMenuItem.Click
        Upload.Show()

    End Sub

    Private Sub ExitToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem1.Click
        ' Disposes each helper form and then this one.
        mailform.Dispose()
        Options.Dispose()
        Popout.Dispose()
        Upload.Dispose()
        Warning.Dispose()
        Me.Dispose()

    End Sub

    Private Sub GuestBookToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Guest_Book.Show()

    End Sub


    Private Sub CheckBox1_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged

        ' The port matters only for direct connect, so its box follows the checkbox.
        If CheckBox1.Checked Then
            ServPort.Enabled = True

        Else
            ServPort.Enabled = False

        End If

    End Sub

    Private Sub ReportBugToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReportBugToolStripMenuItem.Click
        mailform.Show()
    End Sub

    Private Sub ReportBrokenServerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReportBrokenServerToolStripMenuItem.Click
        mailform.Show()
        ' Fixes the subject of the mail form and locks it against editing.
        mailform.TextBox3.Text = "Broken Server"
        mailform.TextBox3.Enabled = False
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        MsgBox("CytaFen Productions 2009" & vbNewLine & "Renegade Connector 2.5 RC1" & vbNewLine & "Made By: Priretro" & vbNewLine & "Http://www.PriretroValladex.example", MsgBoxStyle.Information)
    End Sub

    Private Sub PopoutChatToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PopoutChatToolStripMenuItem.Click
        Popout.Show()
    End Sub

    Private Sub OptionsToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionsToolStripMenuItem.Click
        Options.Show()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Resume Next covers the whole handler, so a failed delete or download leaves the list
        ' empty and falls through to the message.
        On Error Resume Next
        Kill("Data/ServerData/ServerList.txt")
        On Error Resume Next
        ServIP.Items.Clear()

        ' This overload does not overwrite, so it relies on the delete above having succeeded.
        My.Computer.Network.DownloadFile("http://cytafen.priretrolasley.example/RCServers/ServerList.txt", "Data/ServerData/ServerList.txt")

        If My.Computer.FileSystem.FileExists("Data/ServerData/ServerList.txt") Then
            Dim sr As New System.IO.StreamReader("Data/ServerData/ServerList.txt")
            While sr.EndOfStream = False
                ServIP.Items.Add(sr.ReadLine)
            End While
            sr.Close()
        Else
            MsgBox("Error 81: CANNOT LOAD NEWS FILE.", MsgBoxStyle.Critical)
            MsgBox("Loading Safe Mode....", MsgBoxStyle.Information)
        End If


    End Sub

    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

    End Sub

    ''' <summary>
    ''' Reads a downloaded address and rejects anything that could split or add arguments on the
    ''' game's command line.
    ''' </summary>
    Private Function ReadLaunchAddress(ByVal path As String) As String
        Dim address As String = My.Computer.FileSystem.ReadAllText(path).Trim()
        For Each c As Char In address
            If Char.IsWhiteSpace(c) OrElse Char.IsControl(c) OrElse c = """"c OrElse c = "+"c OrElse c = "/"c Then
                Throw New FormatException("The server address is not valid.")
            End If
        Next
        Return address
    End Function
End Class
