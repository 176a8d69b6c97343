''' <summary>
''' Drives the main form's group battle against the loopback fake server and checks the channel
''' lines it sends. Each test connects, sets both sides through Configure, starts with the start
''' button, then reads lines through WaitFor. WaitFor discards every line before its match, so the
''' WaitFor calls must follow the order in which the program sends.
''' </summary>
Public Class BattleTests

    <Fact>
    Public Sub GroupBattleCountsDownAndStartAgainStops()
        Run(Sub()
                Dim main = Forms.KeisokuMain
                Dim srv = Connect()
                Configure({10, 3, 2}, {8, 3, 2})
                main.Start_btn.PerformClick()
                srv.WaitFor("＠成都（SkaraBrae)：魏VS呉")
                ' The countdown sends five channel messages, each ending in " :n" from 5 down to
                ' 1, before the start line.
                For Each n In {"5", "4", "3", "2", "1"}
                    Assert.EndsWith(" :" & n, srv.WaitFor("PRIVMSG"))
                Next
                srv.WaitFor("＠戦闘開始！")
                Assert.True(main.att_boss_btn.Enabled)
                main.Start_btn.PerformClick()
                srv.WaitFor("＠計測を中断しました")
                main.Start_btn.PerformClick()
                srv.WaitFor(" :5")
                main.Start_btn.PerformClick()
                srv.WaitFor("＠カウントダウンを中断しました")
                Assert.Equal("開　始", main.Start_btn.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub RationsAreAnnouncedAndTheLastCommanderLostEndsTheBattle()
        Run(Sub()
                Dim main = Forms.KeisokuMain
                Dim srv = Connect()
                ' The defender has 2 rations and 1 commander. So the first ration click reports
                ' one gone, the second reports rations exhausted, and one commander click ends the
                ' battle.
                Configure({10, 3, 2}, {8, 2, 1})
                StartBattle(srv, main.Start_btn)
                main.def_hyo_btn.PerformClick()
                srv.WaitFor("呉＠兵糧残り－1")
                main.def_hyo_btn.PerformClick()
                srv.WaitFor("呉の兵糧がいなくなりました＠")
                main.att_boss_btn.PerformClick()
                srv.WaitFor("魏＠大将残り－1")
                Assert.Equal("大将 - 1", main.att_boss_btn.Text)
                ' Losing the defender's only commander ends the battle with the attacker, 魏, as
                ' winner by taking the commander.
                main.def_boss_btn.PerformClick()
                srv.WaitFor("＠！！！戦闘終了！！！")
                Assert.EndsWith("勝利国　：　魏", srv.WaitFor("勝利国"))
                Assert.EndsWith("勝利要因：魏が大将討ち取り", srv.WaitFor("勝利要因"))
            End Sub)
    End Sub

    <Fact>
    Public Sub OccupationStartsAndIsReleased()
        Run(Sub()
                Dim main = Forms.KeisokuMain
                Dim srv = Connect()
                Configure({10, 3, 2}, {8, 2, 1})
                StartBattle(srv, main.Start_btn)
                main.att_ocu_btn.PerformClick()
                srv.WaitFor("魏＠敵陣地を占領開始")
                Assert.Equal("占領中", main.att_ocu_btn.Text)
                main.att_ocu_btn.PerformClick()
                srv.WaitFor("魏＠敵陣地の占領解除")
                Assert.Equal("占領開始", main.att_ocu_btn.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub TimeOutGoesToMoreRationsElseTheDefenderAndReadsTheClock()
        Run(Sub()
                Dim main = Forms.KeisokuMain
                Dim srv = Connect()
                ' Each case gives the attacker's rations, the battle length in minutes as text,
                ' and the expected cause. Against the defender's 2 rations, an attacker with 2 or
                ' 1 loses on time and one with 3 wins.
                For Each c In {New Object() {2, "00", "呉の防衛成功"}, New Object() {1, "00", "呉の防衛成功"}, New Object() {3, "01", "魏の侵攻成功"}}
                    Configure({10, c(0), 2}, {8, 2, 1})
                    main.war_time = c(1)
                    StartBattle(srv, main.Start_btn)
                    ' The 90-second wait leaves room for the "01" case, which runs its full minute
                    ' before the duration line.
                    Dim t = srv.WaitFor("戦闘時間：", 90)
                    Assert.EndsWith("勝利要因：" & c(2), srv.WaitFor("勝利要因"))
                    ' Only the one-minute case checks the reported duration, 01分00秒.
                    If c(1) = "01" Then Assert.EndsWith("戦闘時間：01分00秒", t)
                Next
            End Sub)
    End Sub
End Class
