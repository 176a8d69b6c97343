''' <summary>
''' Checks that the battle settings dialog fills the main screen and rejects a blank strength. Also
''' checks that clearing restores the start-up captions, the country data and the dialog defaults.
''' </summary>
Public Class SettingsTests

    <Fact>
    Public Sub SettingsReachTheMainScreenAndAMissingValueKeepsTheDialog()
        Run(Sub()
                Dim main = Forms.KeisokuMain
                main.Show()
                ' With 3 attacker rations the button reads 兵糧 - 3, and the defender's single
                ' commander reads 大将 - 1. The first city gives 市街戦 and a 15-minute battle.
                Configure({12, 3, 2}, {7, 2, 1})
                Assert.Equal("魏－12", main.AttGroupe.Text)
                Assert.Equal("呉－7", main.DefGroupe.Text)
                Assert.Equal("兵糧 - 3", main.att_hyo_btn.Text)
                Assert.Equal("大将 - 1", main.def_boss_btn.Text)
                Assert.Equal("市街戦", main.war_type.Text)
                Assert.Equal("成都（SkaraBrae)", main.war_place.Text)
                Assert.Equal("15分", main.WarTime_Label.Text)
                ' Changing only the strengths moves the length from 15 to 20 minutes, and war_time
                ' holds the minutes as text.
                Configure({10, 3, 2}, {6, 2, 1})
                Assert.Equal("20分", main.WarTime_Label.Text)
                Assert.Equal("20", main.war_time)

                main.戦闘設定ToolStripMenuItem.PerformClick()
                Assert.Equal("10", Forms.WarConfig.AttTotal_TextBox.Text)
                Assert.Equal("呉", Forms.WarConfig.DefCountry_ListBox.Text)
                ' A blank attacker strength shows a message and keeps the dialog open.
                Forms.WarConfig.AttTotal_TextBox.Text = ""
                AnswerMsgBox(DialogResult.OK)
                Forms.WarConfig.ConfigSet_Btn.PerformClick()
                Assert.Equal("侵攻側の戦力数が設定されていません！", LastMsgBox)
                Assert.True(Forms.WarConfig.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub ClearReturnsTheStartUpSettings()
        Run(Sub()
                Dim main = Forms.KeisokuMain
                Connect()
                Configure({12, 3, 2}, {7, 2, 1})
                ' Clearing resets both the main screen captions and the country data. The dialog
                ' then reopens with 0 and the place prompt.
                main.ClrWarConfig_btn.PerformClick()
                Assert.Equal("侵攻国", main.AttGroupe.Text)
                Assert.Equal("防衛国", main.DefGroupe.Text)
                Assert.Equal("大将 - 0", main.att_boss_btn.Text)
                Assert.Equal("兵糧 - 0", main.def_hyo_btn.Text)
                Assert.Equal("戦闘場所", main.war_place.Text)
                Assert.Equal("タイプ", main.war_type.Text)
                Assert.Equal("時間", main.WarTime_Label.Text)
                Assert.Equal("未定義", main.Att_dat.get_name())
                Assert.Equal(0, main.Def_dat.get_t_count())
                main.戦闘設定ToolStripMenuItem.PerformClick()
                Assert.Equal("0", Forms.WarConfig.AttTotal_TextBox.Text)
                Assert.Equal("戦闘場所を設定下さい", Forms.WarConfig.CityWar_ListBox.Text)
            End Sub)
    End Sub
End Class
