''' <summary>
''' Shows a shared chat log and lets the user add lines to it. ReadChat downloads the log over HTTP
''' into a local Chat.txt, copies it into TextBox1 and deletes the file. It runs once on load and
''' then on every Timer1 tick. Sending downloads the log again, appends one line, uploads the whole
''' file back by FTP and then reads the log afresh.
''' </summary>
Public Class Popout
    'CODE FOR READING THE CHAT
    Private Sub ReadChat()
        ' Any failure here stops Timer1, so polling ends after the first error until Popout_Load
        ' enables the timer again.
        On Error GoTo errhand
        My.Computer.Network.DownloadFile("http://lists.serverhost.example/RCServers/Chat.txt", "Chat.txt", "", "", False, 100000, True)
        TextBox1.Text = My.Computer.FileSystem.ReadAllText("Chat.txt")
        Kill("Chat.txt")
        Exit Sub
errhand:
        Timer1.Enabled = False
        MsgBox("A probem was detected and Direct Connector has stopped" & _
        vbNewLine & "Error Number" & vbNewLine & Err.Number & _
        vbNewLine & "Error Description:" & vbNewLine & Err.Description)
    End Sub

    Private Sub Popout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Reading once here fills the box without waiting for the first tick.
        ReadChat()
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ReadChat()
    End Sub

    'CODE FOR SENDING A LINE
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        On Error GoTo errhand
        ' An empty line returns before any download or upload happens.
        If TextBox2.Text = "" Then Exit Sub
        My.Computer.Network.DownloadFile("http://lists.serverhost.example/RCServers/Chat.txt", "Chat.txt", "", "", False, 100000, True)
        ' The True argument appends rather than overwrites. The leading newline puts the
        ' name-prefixed line, for example Tester: hello, on a line of its own.
        My.Computer.FileSystem.WriteAllText("Chat.txt", vbNewLine & FrmMain.ServName.Text & ": " & TextBox2.Text, True)
        Dim request As Net.FtpWebRequest = DirectCast _
        (Net.WebRequest.Create("ftp://serverhost.example/RCServers/Chat.txt"), Net.FtpWebRequest)
        request.Credentials = New Net.NetworkCredential( _
            "uploader@serverhost.example", "<FTP_PASSWORD>")
        request.Method = Net.WebRequestMethods.Ftp.UploadFile
        Dim fileContents As Byte() = IO.File.ReadAllBytes("Chat.txt")
        Dim requestStream As IO.Stream = request.GetRequestStream
        requestStream.Write(fileContents, 0, fileContents.Length)
        requestStream.Dispose()
        Kill("Chat.txt")
        TextBox2.Text = ""
        ReadChat()
        Exit Sub
errhand:
        MsgBox("A probem was detected and Direct Connector has stopped" & _
        vbNewLine & "Error Number" & vbNewLine & Err.Number & _
        vbNewLine & "Error Description:" & vbNewLine & Err.Description)
    End Sub
End Class
