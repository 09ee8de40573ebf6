''' <summary>
''' Mails a report over SMTP on port 25, with TextBox1 as the sender, TextBox3 as the subject and
''' TextBox2 as the body, then sets FrmMain's status and closes. An empty or malformed sender
''' address makes the MailAddress constructor throw, which lands in errhand.
''' </summary>
Public Class mailform
    'CODE FOR SENDING A REPORT
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        On Error GoTo errhand
        Dim report As New Net.Mail.MailMessage(New Net.Mail.MailAddress(TextBox1.Text), New Net.Mail.MailAddress("uploader@serverhost.example"))
        report.Subject = TextBox3.Text
        report.Body = TextBox2.Text
        Dim smtp As New Net.Mail.SmtpClient("serverhost.example", 25)
        smtp.Send(report)
        report.Dispose()
        FrmMain.Status.Text = "Report Sent"
        Me.Close()
        Exit Sub
errhand:
        MsgBox("A probem was detected and Direct Connector has stopped" & _
        vbNewLine & "Error Number" & vbNewLine & Err.Number & _
        vbNewLine & "Error Description:" & vbNewLine & Err.Description)
        ' The form stays open so the report can be corrected and sent again.
        FrmMain.Status.Text = "ERROR"
    End Sub
End Class
