''' <summary>
''' Tests the one-on-one tab. Starting needs both countries chosen, choosing a country fills its
''' member list, and stopping opens the winner dialog whose ticked name is announced.
''' </summary>
Public Class SoloTests

    <Fact>
    Public Sub OneOnOneListsMembersAndAnnouncesThePickedWinner()
        Run(Sub()
                Dim main = Forms.KeisokuMain
                Dim srv = Connect()
                main.WarTab.SelectedIndex = 1
                AnswerMsgBox(DialogResult.OK)
                ' Starting with no attacking country chosen only shows a message.
                main.Solo_Start_Btn.PerformClick()
                Assert.Equal("侵攻側の国が設定されていません！", LastMsgBox)
                main.Att_Solo_KuniList.SelectedIndex = 0
                main.Def_Solo_KuniList.SelectedIndex = 1
                ' Country 0 lists 曹操, 夏侯惇 and 張遼, and country 1 comes up with 孫権 selected. The
                ' selected names form the opening line.
                Assert.Equal({"曹操", "夏侯惇", "張遼"}, main.Att_Solo_MenberList.Items.Cast(Of String))
                Assert.Equal("孫権", main.Def_Solo_MenberList.SelectedItem)
                main.Solo_Start_Btn.PerformClick()
                srv.WaitFor("＠曹操　VS　孫権")
                srv.WaitFor("＠戦闘開始！")
                ' The winner dialog's captions are the names selected on the main form, so ticking
                ' the attacker announces 曹操.
                WhenShown(GetType(setSoloResult_Wnd).Name, Sub(f)
                                                              Dim w = DirectCast(f, setSoloResult_Wnd)
                                                              w.Att_Menber.Checked = True
                                                              w.commit_SoloWin.PerformClick()
                                                          End Sub)
                main.Solo_Start_Btn.PerformClick()
                srv.WaitFor("＠勝負あり！")
                Assert.EndsWith("勝利者　：　曹操", srv.WaitFor("勝利者"))
            End Sub)
    End Sub

    <Fact>
    Public Sub WinnerDialogStaysOpenWithNobodyTicked()
        Run(Sub()
                Forms.KeisokuMain.Show()
                ' Confirming with neither box ticked shows a message and leaves the dialog open.
                Forms.setSoloResult_Wnd.Show()
                AnswerMsgBox(DialogResult.OK)
                Forms.setSoloResult_Wnd.commit_SoloWin.PerformClick()
                Assert.Equal("勝利者がチェックされていません！", LastMsgBox)
                Assert.True(Forms.setSoloResult_Wnd.Visible)
            End Sub)
    End Sub
End Class
