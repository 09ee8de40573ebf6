''' <summary>
''' Checks the report form by looking at the files in run/mail/new, where each received message
''' lands as one file.
''' </summary>
Public Class ReportTests
    Private Shared Function Mails() As String()
        Return IO.Directory.GetFiles(Root & "/run/mail/new")
    End Function

    <Fact>
    Public Sub BrokenServerReportIsMailedWithItsFixedSubject()
        Run(Sub()
                Dim main As Renegade_Connector.FrmMain = Start()
                Dim before As String() = Mails()
                main.ReportBrokenServerToolStripMenuItem.PerformClick()
                Dim report As Renegade_Connector.mailform = MyProject.Forms.mailform
                ' The broken-server menu presets the subject and locks the subject box.
                Assert.Equal("Broken Server", report.TextBox3.Text)
                Assert.False(report.TextBox3.Enabled)
                report.TextBox1.Text = "player@example.org"
                report.TextBox2.Text = "Island Base does not answer."
                report.Button1.PerformClick()
                Assert.Equal("Report Sent", main.Status.Text)
                ' Exactly one mail file must be new since the test began.
                Dim mail As String = IO.File.ReadAllText(Mails().Except(before).Single())
                Assert.Contains("Subject: Broken Server", mail)
                Assert.Contains("Island Base does not answer.", mail)
            End Sub)
    End Sub

    <Fact>
    Public Sub ReportWithoutAnAddressFails()
        Run(Sub()
                Dim main As Renegade_Connector.FrmMain = Start()
                Dim before As Integer = Mails().Length
                ' TextBox1 stays empty, so building the sender address fails and the error path
                ' runs. The result is one message box, status ERROR and no mail.
                main.ReportBugToolStripMenuItem.PerformClick()
                MyProject.Forms.mailform.TextBox2.Text = "It crashed."
                MyProject.Forms.mailform.Button1.PerformClick()
                Assert.Equal("ERROR", main.Status.Text)
                Assert.Single(Messages)
                Assert.Equal(before, Mails().Length)
            End Sub)
    End Sub
End Class
