''' <summary>
''' Checks the chat window against the site's chat log, which starts with one welcome line.
''' </summary>
Public Class ChatTests
    <Fact>
    Public Sub SentLinesFollowTheLogAfterTheUserName()
        Run(Sub()
                Dim main As Renegade_Connector.FrmMain = Start()
                main.ServName.Text = "Tester"
                main.PopoutChatToolStripMenuItem.PerformClick()
                Dim chat As Renegade_Connector.Popout = MyProject.Forms.Popout
                Assert.Contains("Admin: Welcome to the chat.", chat.TextBox1.Text)
                chat.TextBox2.Text = "hello"
                chat.Button1.PerformClick()
                chat.TextBox2.Text = "anyone here?"
                chat.Button1.PerformClick()
                Dim expected As String() = {"Admin: Welcome to the chat.", "Tester: hello", "Tester: anyone here?"}
                Assert.Equal(expected, IO.File.ReadAllLines(Site & "RCServers/Chat.txt"))
                ' Trailing carriage returns are trimmed because each sent line begins with
                ' vbNewLine (CR+LF), and a CR left over by the box's line split must not fail the
                ' comparison.
                Assert.Equal(expected, chat.TextBox1.Lines.Select(Function(l) l.TrimEnd(ChrW(13))).ToArray())
                Assert.Equal("", chat.TextBox2.Text)
                Assert.Empty(Messages)
            End Sub)
    End Sub

    <Fact>
    Public Sub AnEmptyMessageSendsNothing()
        Run(Sub()
                Start().PopoutChatToolStripMenuItem.PerformClick()
                MyProject.Forms.Popout.Button1.PerformClick()
                ' Button1 exits on empty text before downloading anything, so the log stays
                ' exactly the seed text, with no added newline.
                Assert.Equal("Admin: Welcome to the chat.", IO.File.ReadAllText(Site & "RCServers/Chat.txt"))
            End Sub)
    End Sub
End Class
