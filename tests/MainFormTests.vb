''' <summary>
''' Covers the main form outside battles: its start state, the close confirmation, disconnecting,
''' chat, the debug window, the always-on-top toggle, the about box and the shout buttons. Most
''' tests connect to the fake server first so that sent lines can be read back. A message box is
''' answered by arming AnswerMsgBox before the action that raises it.
''' </summary>
Public Class MainFormTests

    <Fact>
    Public Sub StartsDisabledAndClosingAsksFirst()
        Run(Sub()
                Dim main = Forms.KeisokuMain
                main.Show()
                Assert.Equal("KeisokuEX ver1.21", main.Text)
                ' Before any connection, the start buttons of all three battle kinds and the chat
                ' controls are disabled.
                Assert.False(main.Start_btn.Enabled Or main.Solo_Start_Btn.Enabled Or main.Mitu_Start_Btn.Enabled)
                Assert.False(main.Shout1.Enabled Or main.SndMsgBox.Enabled Or main.msgSendBtn.Enabled)
                ' Answering No to the exit question keeps the form open, and Yes lets it close.
                AnswerMsgBox(DialogResult.No)
                main.Close()
                Assert.Equal("本当に終了しますか？", LastMsgBox)
                Assert.True(main.Visible)
                AnswerMsgBox(DialogResult.Yes)
                main.Close()
                Assert.True(main.IsDisposed Or Not main.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub DisconnectClosesAndDisables()
        Run(Sub()
                Dim main = Forms.KeisokuMain
                Connect()
                ' The box is armed in advance because disconnecting may raise one. The result of
                ' the wait below is not asserted, so the test holds either way.
                AnswerMsgBox(DialogResult.OK)
                main.切断ToolStripMenuItem.PerformClick()
                Pump(Function() LastMsgBox IsNot Nothing, 3) ' the aborted receive thread may report it in a box
                Assert.False(main.objTcpClient.Connected)
                Assert.False(main.Start_btn.Enabled Or main.SndMsgBox.Enabled)
                Assert.Equal("未接続", main.SndMsgBox.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub ChatSendsTheTextOnEnterAndOnSend()
        Run(Sub()
                Dim main = Forms.KeisokuMain
                Dim srv = Connect()
                main.SndMsgBox.Text = "よろしく お願いします"
                ' OnKeyDown is protected, so reflection raises Enter on the text box as a key
                ' press would. The text goes out as a channel PRIVMSG and the box is emptied.
                GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) _
                    .Invoke(main.SndMsgBox, New Object() {New KeyEventArgs(Keys.Enter)})
                Assert.Equal("PRIVMSG #sangoku@ymt :よろしく お願いします", srv.WaitFor("PRIVMSG"))
                Assert.Equal("", main.SndMsgBox.Text)
                main.SndMsgBox.Text = "了 解"
                ' The send button sends the text the same way, without Enter.
                main.msgSendBtn.PerformClick()
                Assert.Equal("PRIVMSG #sangoku@ymt :了 解", srv.WaitFor("PRIVMSG"))
            End Sub)
    End Sub

    <Fact>
    Public Sub DebugWindowShowsIso2022JpAsJapanese()
        Run(Sub()
                Dim main = Forms.KeisokuMain
                Dim srv = Connect()
                main.デバッグ窓ToolStripMenuItem.PerformClick()
                Assert.True(Forms.DebugWind.Visible)
                ' Forty message-of-the-day lines fill the debug text ahead of the channel lines it
                ' must still show.
                For i = 1 To 40
                    srv.Send(":irc.localhost 372 KEISOKU_EX0 :- line " & i)
                Next
                srv.Send(":player!p@localhost PRIVMSG #sangoku@ymt :a :b") ' a one-character piece between " :"
                ' This line is encoded in ISO-2022-JP instead of ASCII, and the debug window must
                ' show it decoded as Japanese.
                srv.Send(":player!p@localhost PRIVMSG #sangoku@ymt :魏の準備完了です", Text.Encoding.GetEncoding("iso-2022-jp"))
                Assert.True(Pump(Function() Forms.DebugWind.DebugText.Text.Contains("魏の準備完了です")), Forms.DebugWind.DebugText.Text)
                main.デバッグ窓ToolStripMenuItem.PerformClick()
                Assert.False(Forms.DebugWind.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub AlwaysOnTopToggles()
        Run(Sub()
                Dim main = Forms.KeisokuMain
                main.Show()
                ' Each click flips both TopMost and the menu check together.
                main.常に手前ToolStripMenuItem.PerformClick()
                Assert.True(main.TopMost And main.常に手前ToolStripMenuItem.Checked)
                main.常に手前ToolStripMenuItem.PerformClick()
                Assert.False(main.TopMost Or main.常に手前ToolStripMenuItem.Checked)
            End Sub)
    End Sub

    <Fact>
    Public Sub AboutShowsNameAndVersion()
        Run(Sub()
                Forms.KeisokuMain.Show()
                Forms.KeisokuMain.AboutToolStripMenuItem.PerformClick()
                Assert.True(Forms.AboutDialog.Visible)
                ' The about label carries the same name and version as the main form's caption.
                Assert.Equal("KeisokuEX ver1.21", Forms.AboutDialog.Label1.Text)
                Forms.AboutDialog.Button1.PerformClick()
                Assert.False(Forms.AboutDialog.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub ShoutsSendTheirOwnLines()
        Run(Sub()
                Dim main = Forms.KeisokuMain
                Dim srv = Connect()
                main.Shout1.PerformClick()
                main.Shout2.PerformClick()
                main.Shout3.PerformClick()
                main.Shout4.PerformClick()
                ' WaitFor discards earlier lines, so the four shouts must arrive in button order.
                srv.WaitFor("＠人数報告お願いします！")
                srv.WaitFor("＠審判準備良いですか？")
                srv.WaitFor("＠各国準備どうですか？")
                srv.WaitFor("＠戦闘終了です、解除下さい！")
            End Sub)
    End Sub
End Class
