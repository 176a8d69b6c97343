''' <summary>
''' Tests the three-way battle. StartMitu connects, opens the third tab, gives every country the
''' same commander and ration count and starts the battle. Player sends a channel line from another
''' user in ISO-2022-JP. The program reacts to such lines by lowering counts and announcing them,
''' and to the stop buttons and the result dialog by announcing the outcome.
''' </summary>
Public Class MituTests

    Private Shared ReadOnly Jis As Text.Encoding = Text.Encoding.GetEncoding("iso-2022-jp")

    Private Shared Function StartMitu(ByVal count As String) As FakeIrc
        Dim main = Forms.KeisokuMain
        Dim srv = Connect()
        main.WarTab.SelectedIndex = 2
        For Each t In {main.Mitu_Gi_T, main.Mitu_Gi_H, main.Mitu_Go_T, main.Mitu_Go_H, main.Mitu_Syk_T, main.Mitu_Syk_H}
            t.Text = count
        Next
        main.Mitu_Start_Btn.PerformClick()
        srv.WaitFor("＠三つ巴")
        srv.WaitFor("＠戦闘開始！")
        Return srv
    End Function

    Private Shared Sub Player(ByVal srv As FakeIrc, ByVal text As String)
        srv.Send(":player!p@localhost PRIVMSG #sangoku@ymt :" & text, Jis)
    End Sub

    <Fact>
    Public Sub ChannelReportsLowerCountsAndTheLastCountryStandingWins()
        Run(Sub()
                Dim main = Forms.KeisokuMain
                Dim srv = StartMitu("1")
                ' Stopping 魏 and 蜀 by hand announces each country's withdrawal.
                main.Gi_Stop_Btn.PerformClick()
                srv.WaitFor("＠魏終了、撤退下さい！")
                main.Syk_Stop_Btn.PerformClick()
                srv.WaitFor("＠蜀終了、撤退下さい！")
                ' With 1 of each, one ration loss and one commander loss bring 魏 to 0. That
                ' triggers its withdrawal request and sets its commander box to 0.
                Player(srv, "魏＠兵糧死")
                srv.WaitFor("＠魏兵糧残り：0です")
                Player(srv, "魏＠大将死")
                srv.WaitFor("＠魏大将残り：0です")
                srv.WaitFor("魏＠撤退願います！！")
                Assert.True(Pump(Function() main.Mitu_Gi_T.Text = "0"))
                main.WarTab.SelectedIndex = 0 ' the result follows the running battle, not the tab in view
                ' Once 呉's only commander falls, 蜀 is the one country left, so it is announced
                ' winner by annihilation.
                Player(srv, "呉＠大将死")
                srv.WaitFor("呉＠撤退願います！！")
                Assert.EndsWith("勝利者　：　蜀", srv.WaitFor("勝利者"))
                Assert.EndsWith("勝利要因：　殲滅", srv.WaitFor("勝利要因"))
            End Sub)
    End Sub

    <Fact>
    Public Sub AnEmptyCountShowsAMessageAndDoesNotStart()
        Run(Sub()
                Dim main = Forms.KeisokuMain
                Dim srv = Connect()
                main.WarTab.SelectedIndex = 2
                ' A blank count box shows a message, and no battle announcement is sent.
                main.Mitu_Go_H.Text = ""
                AnswerMsgBox(DialogResult.OK)
                main.Mitu_Start_Btn.PerformClick()
                Assert.NotNull(LastMsgBox)
                Assert.DoesNotContain("＠三つ巴", srv.Drain())
            End Sub)
    End Sub

    <Fact>
    Public Sub ReactionWordsSetInTheDialogAreTheOnesMatched()
        Run(Sub()
                Dim main = Forms.KeisokuMain
                main.Show()
                ' The reaction-word dialog starts with 大将死 as the commander-loss word. After it is
                ' set to 討死, only the new word lowers the count from 2 to 1 and the old word is
                ' ignored.
                main.反応文字設定ToolStripMenuItem.PerformClick()
                Assert.Equal("大将死", Forms.MessageConfig.Msg_T_Text.Text)
                Forms.MessageConfig.Msg_T_Text.Text = "討死"
                Forms.MessageConfig.Button1.PerformClick()
                Dim srv = StartMitu("2")
                Player(srv, "魏＠討死")
                srv.WaitFor("＠魏大将残り：1です")
                Player(srv, "魏＠大将死")
                ' Drain waits a full second here because the check is for a line that must not
                ' arrive.
                Assert.DoesNotContain("大将残り", srv.Drain(1000))
                Assert.Equal(1, main.Gi_Mitu_dat.Get_T_Count())
            End Sub)
    End Sub

    <Fact>
    Public Sub StoppingAnnouncesTheCountryPickedInTheDialog()
        Run(Sub()
                Dim main = Forms.KeisokuMain
                Dim srv = StartMitu("2")
                ' The handler is armed before the click because the click is what opens the result
                ' dialog. It unticks 魏 and ticks 呉 before confirming.
                WhenShown(GetType(MituResult).Name, Sub(f)
                                                       Dim r = DirectCast(f, MituResult)
                                                       r.Mitu_Result_Gi.Checked = False
                                                       r.Mitu_Result_Go.Checked = True
                                                       r.Mitu_Result_Btn.PerformClick()
                                                   End Sub)
                main.Mitu_Start_Btn.PerformClick()
                srv.WaitFor("＠勝負あり！")
                Assert.EndsWith("勝利者　：　呉", srv.WaitFor("勝利者"))
            End Sub)
    End Sub
End Class
