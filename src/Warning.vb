''' <summary>
''' Counts down a reconnect delay shown in Label2, one step per timer tick. At zero it launches the
''' game executable to rejoin the server chosen on the main form, unless Button1 stops the timer
''' first. Load applies the skin, beeps and starts the timer. The tick reads the executable path
''' from Options and the server name, port and player name from FrmMain.
''' </summary>
Public Class Warning

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Timer1.Enabled = False
        MsgBox("Renegade will no longer auto reconnect until you reset the settings in the options menu.")
        Me.Close()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Label2 holds a number as text that is converted implicitly. For example, "3" becomes
        ' "2", and the launch happens on the tick that makes it "0".
        Label2.Text = Label2.Text - 1
        If Label2.Text = "0" Then
            Timer1.Enabled = False
            If Options.CheckBox2.Checked = True Then
                FrmMain.GameExe.Enabled = True
            End If

            If FrmMain.ServIP.Text = "" Then
                MsgBox("Please Pick A Server")
            ElseIf FrmMain.ServIP.Text = "Melsaria's RolePlay2 Sandbox" Then
                ' Double quotes are removed from the player name so that it stays a single quoted
                ' argument. This one server name maps to a fixed address and port.
                Shell(Options.RenPath.Text + " +connect203.0.113.6:1235+netplayername " + Chr(34) + Replace(FrmMain.ServName.Text, Chr(34), "") + Chr(34) + " /multi", AppWinStyle.MinimizedFocus)
                Me.WindowState = FormWindowState.Minimized
                Me.Close()
            Else
                Dim ReconnectStart As String
                ' Builds the command as path, +connect with ip:port, +netplayername with the
                ' quoted name, and /multi.
                ReconnectStart = Options.RenPath.Text + " +connect" + FrmMain.ServIP.Text + ":" + FrmMain.ServPort.Text + "+netplayername " + Chr(34) + Replace(FrmMain.ServName.Text, Chr(34), "") + Chr(34) + " /multi"
                Shell(ReconnectStart, AppWinStyle.MinimizedFocus)
                Me.WindowState = FormWindowState.Minimized
                Me.Close()
            End If


        End If
    End Sub

    Private Sub Warning_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Begin Skin Code
        Dim skinColor As String = My.Computer.FileSystem.ReadAllText("Data/Skins/Config/config.txt")
        Me.ForeColor = Color.FromName(skinColor)
        Me.BackgroundImage = Image.FromFile("Data/Skins/background.bmp", Me.ScaleChildren)
        Beep()
        Beep()
        Beep()
        Timer1.Enabled = True

    End Sub
End Class
