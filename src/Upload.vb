Imports System.Net

Public Class Upload
    'CODE FOR ADDING SERVER
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Any failure before the switch to Resume Next jumps to errhand, which shows Err.Number
        ' and Err.Description and sets the status to ERROR while leaving this form open.
        On Error GoTo errhand
        ' The server name becomes part of both the local and remote file names, so it is checked
        ' before any file or network work is done.
        If name0.Text.IndexOfAny(IO.Path.GetInvalidFileNameChars()) >= 0 Then
            MsgBox("The server name contains characters that cannot be used in a file name.", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
            FrmMain.Status.Text = "ERROR"
            Exit Sub
        End If
        FrmMain.Status.Text = "Uploading...."
        My.Computer.FileSystem.WriteAllText("ServIP_" & name0.Text & ".dat", ip.Text + ":" + port.Text, False)
        'Upload NewIP
        Dim request As FtpWebRequest = DirectCast _
        (WebRequest.Create("ftp://serverhost.example/RCServers/ServIP_" _
            & name0.Text & ".dat"), FtpWebRequest)
        ' Each FtpWebRequest is used for one upload only, so the second transfer below builds its
        ' own request and credentials.
        request.Credentials = New NetworkCredential( _
            "uploader@serverhost.example", "<FTP_PASSWORD>")
        request.Method = WebRequestMethods.Ftp.UploadFile


        ' The bytes are read back from the file just written, so the upload carries exactly the
        ' ip:port text.
        Dim fileContents As Byte() = _
            IO.File.ReadAllBytes("ServIP_" & name0.Text & ".dat")
        Dim requestStream As IO.Stream = request.GetRequestStream
        requestStream.Write(fileContents, 0, fileContents.Length)
        requestStream.Dispose()
        'Upload to main server list
        My.Computer.Network.DownloadFile _
    ("http://lists.serverhost.example/RCServers/ServerList.txt", "ServerList.txt", "", "", False, 100000, True)
        ' ServerList.txt was just downloaded with overwrite enabled. The new name is appended on a
        ' new line, and the whole file is then uploaded in place of the remote list.
        My.Computer.FileSystem.WriteAllText("ServerList.txt", vbNewLine & name0.Text, True)
        ' The per-server file is no longer needed once it has been sent.
        Kill("ServIP_" & name0.Text & ".dat")
        Dim request2 As FtpWebRequest = DirectCast _
        (WebRequest.Create("ftp://serverhost.example/RCServers/ServerList.txt"), FtpWebRequest)
        request2.Credentials = New NetworkCredential( _
            "uploader@serverhost.example", "<FTP_PASSWORD>")
        request2.Method = WebRequestMethods.Ftp.UploadFile
        Dim fileContents2 As Byte() = _
            IO.File.ReadAllBytes("ServerList.txt")

        Dim requestStream2 As IO.Stream = request2.GetRequestStream
        requestStream2.Write(fileContents2, 0, fileContents2.Length)
        requestStream2.Dispose()

        ' The main form's server list is rebuilt from a fresh download of the updated remote list.
        FrmMain.ServIP.Items.Clear()
        ' From here on, errors are ignored. A missing old file or a failed download falls through
        ' to the FileExists check instead of reaching errhand.
        On Error Resume Next
        Kill("Data/ServerData/ServerList.txt")
        On Error Resume Next
        My.Computer.Network.DownloadFile _
("http://lists.serverhost.example/RCServers/ServerList.txt", "Data/ServerData/ServerList.txt")
        Dim exists As Boolean = My.Computer.FileSystem.FileExists("Data/ServerData/ServerList.txt")
        'EXISTS CODE
        If exists = True Then
            ' Each line of the file becomes one item in the list.
            Dim f As New IO.StreamReader("Data/ServerData/ServerList.txt")
            Do Until f.EndOfStream
                FrmMain.ServIP.Items.Add(f.ReadLine)
            Loop
            f.Close()
            'Error code for if the file does not exist
        Else
            MsgBox("Error 81: CANNOT LOAD NEWS FILE.", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
            MsgBox("Loading Safe Mode....", MsgBoxStyle.OkOnly + MsgBoxStyle.Information)
        End If
        MsgBox("Complete")
        ' The temporary copy used for appending is removed only on this success path.
        Kill("ServerList.txt")
        Me.Close()
        Exit Sub
errhand:
        MsgBox("A probem was detected and Direct Connector has stopped" & _
        vbNewLine & "Error Number" & vbNewLine & Err.Number & _
        vbNewLine & "Error Description:" & vbNewLine & Err.Description)
        FrmMain.Status.Text = "ERROR"
    End Sub

    'CODE FOR CANCELING ADDING SERVER
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        FrmMain.Status.Text = "Submit Canceled"
        Me.Close()

    End Sub

    Private Sub Upload_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The file holds a color name as text, such as "White", and it is applied to all three
        ' input boxes.
        Dim color1 As String = My.Computer.FileSystem.ReadAllText("Data/Skins/Config/textboxcolor.txt")
        name0.BackColor = Color.FromName(color1)
        ip.BackColor = Color.FromName(color1)
        port.BackColor = Color.FromName(color1)
        FrmMain.Status.Text = "Submit Server Open"
        'Begin Skin Code
        Me.BackgroundImage = Image.FromFile("Data/Skins/background.bmp", Me.ScaleChildren)
        Dim skinColor As String = My.Computer.FileSystem.ReadAllText("Data/Skins/Config/config.txt")
        Me.ForeColor = Color.FromName(skinColor)
        ' Disposing the first image releases it before the background is loaded again without the
        ' second argument.
        Me.BackgroundImage.Dispose()
        Me.BackgroundImage = Image.FromFile("Data/Skins/background.bmp")
        OK_Button.BackgroundImage = Image.FromFile("Data/Skins/add.bmp")
        Cancel_Button.BackgroundImage = Image.FromFile("Data/Skins/cancel.bmp")

    End Sub
End Class
