Imports System.Threading

''' <summary>
''' ESC is the character code that opens the ISO-2022-JP escape sequences recognised by
''' JISToSJISFunc and written by SJISToJISFunc.
''' </summary>
Public Class KeisokuMain

    Const ESC = 27
    ''' <summary>
    ''' War type codes stored in warType_fg and passed to Check_WarResult: 1 group battle, 2
    ''' one-on-one duel, 3 three-way battle; the 0 set at load means no run has been started yet.
    ''' </summary>
    Const WAR_SHUUDAN = 1
    Const WAR_IKKIUTI = 2
    Const WAR_MITUDOMOE = 3

    Public Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Long)
    ''' <summary>
    ''' Per-side flags for a three-way battle. Each is True while that side is still in. CheckRecMsg
    ''' clears a flag when the side's leader count runs out, and Get_MituWinCountry reads the flags
    ''' to name the survivor.
    ''' </summary>
    Public Structure Mitu_Active
        Dim Gi As Boolean
        Dim Go As Boolean
        Dim Syk As Boolean
    End Structure

    ''' <summary>
    ''' Default IRC port; doWork connects to strServerAdd on this port.
    ''' </summary>
    Public intPortNo As Integer = 6667
    Public objNetStream As System.Net.Sockets.NetworkStream
    Public objTcpClient As System.Net.Sockets.TcpClient
    ''' <summary>
    ''' Last batch of raw text received by doWork, kept here just before it is split on " :".
    ''' </summary>
    Public mRecvData As String
    Public workerThread As System.Threading.Thread
    Public strServerAdd As String
    Public ircChannelAdd As String
    ''' <summary>
    ''' Occupation target in the same "mm:ss" shape the occupation labels display; a side wins by
    ''' occupation when its label reads exactly this text.
    ''' </summary>
    Private Const OCCUPIDE_TIME As String = "05:00"

    ''' <summary>
    ''' Shared state of all three start buttons: "待機中" idle, "カウントダウン中" counting down, "計測中" timing.
    ''' Each start button's click handler branches on this one value.
    ''' </summary>
    Private Count_Status As String
    ''' <summary>
    ''' CounDown_cnt is the number announced to the channel (5 down to 1). CounDown_sub_cnt counts
    ''' MainTimer ticks within one step, and ten ticks make one step.
    ''' </summary>
    Private CounDown_cnt As Integer
    Private CounDown_sub_cnt As Integer
    ''' <summary>
    ''' Loop flag for doWork's receive loop, kept as text; the loop repeats while it equals 1, and
    ''' DisConnect_IRC sets it to "0" to end the loop.
    ''' </summary>
    Public RecThread_Stat As String

    ''' <summary>
    ''' counter times the battle itself; the other two time how long the attacking and the defending
    ''' side have held an occupation. Only Start_btn_Click creates the occupation stopwatches.
    ''' </summary>
    Private counter As System.Diagnostics.Stopwatch
    Private att_ocu_counter As System.Diagnostics.Stopwatch
    Private def_ocu_counter As System.Diagnostics.Stopwatch

    ''' <summary>
    ''' Group battles use the attacker and defender figures (name, f, h and t counts). Three-way
    ''' battles use the per-side leader and provisions counts for 魏, 呉 and 蜀.
    ''' </summary>
    Public Att_dat As CountryData = New CountryData
    Public Def_dat As CountryData = New CountryData
    Public Gi_Mitu_dat As MitudomoeClass = New MitudomoeClass
    Public Go_Mitu_dat As MitudomoeClass = New MitudomoeClass
    Public Syk_Mitu_dat As MitudomoeClass = New MitudomoeClass

    ''' <summary>
    ''' war_time is the limit in whole minutes as two-digit text ("10", "30"), compared with the
    ''' minute part of the elapsed time. war_end_time captures the "mm:ss" display at the moment a
    ''' result is decided.
    ''' </summary>
    Public war_time As String
    Public war_end_time As String
    ''' <summary>
    ''' Connection state kept as text: "0" after load or after a failed connect. It is compared with
    ''' 1 before disconnecting.
    ''' </summary>
    Public ConnectStatus As String
    Public strUserInfo As String
    Public strNickName As String
    Public strJoinChannel As String
    Public strNickNo As Integer

    ''' <summary>
    ''' Keywords that CheckRecMsg looks for after the "＠" in a channel message: the leader-killed
    ''' word and the provisions-killed word. KeisokuMain_Load sets their defaults.
    ''' </summary>
    Public Msg_T_RefText As String
    Public Msg_H_RefText As String
    Public warType_fg As Integer
    ''' <summary>
    ''' Number of sides still in a three-way battle. It starts at 3, and the battle is decided when
    ''' it falls to 1.
    ''' </summary>
    Public Mitu_res_cnt As Integer
    Public Mitu_Active_fg As Mitu_Active

    '-----------------------------------------------------------------
    '　勝敗関連の追加　1.20 '07/01/04以降
    Public WarResult_Text As String

    ''' <summary>
    ''' Asks for confirmation with No as the default button. Answering No cancels the close and
    ''' leaves everything running. Otherwise the IRC connection is dropped first if it is marked as
    ''' connected.
    ''' </summary>
    Private Sub KeisokuMain_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Dim Response As Integer

        Response = MsgBox("本当に終了しますか？", MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.Question)

        If Response = MsgBoxResult.No Then
            e.Cancel = True
        Else
            If ConnectStatus = 1 Then
                DisConnect_IRC()
            End If

        End If
    End Sub

    Private Sub KeisokuMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Sets the starting values that the countdown and three-way handlers rely on: idle state,
        ' a countdown from 5, no war type and the default reaction keywords. It then disables
        ' every button until the channel join is confirmed.
        ConnectConfig.ComboBox1.SelectedIndex = 0
        ConnectConfig.ComboBox2.SelectedIndex = 0

        WarResult_Text = ""

        Count_Status = "待機中"
        ConnectStatus = "0"
        RecThread_Stat = "0"
        CounDown_sub_cnt = 0
        CounDown_cnt = 5
        Msg_T_RefText = "大将死"
        Msg_H_RefText = "兵糧死"
        warType_fg = 0

        SetBtnMode(0)
        InitWarDat()

    End Sub

    ''' <summary>
    ''' Zeroes only the f and h counts of both sides. ClrWarConfig_btn_Click also clears the leader
    ''' counts and the names.
    ''' </summary>
    Private Sub InitWarDat()
        Att_dat.set_f_count(0)
        Att_dat.set_h_count(0)

        Def_dat.set_f_count(0)
        Def_dat.set_h_count(0)
    End Sub

    ''' <summary>
    ''' Mode 0 disables everything (before joining and after disconnecting). Mode 1 enables the
    ''' start, shout and message controls but keeps the battle buttons off (after joining and after
    ''' a result). Mode 2 enables everything (once a countdown reaches zero, or when a group timing
    ''' run is stopped). Any other value changes nothing.
    ''' </summary>
    Public Sub SetBtnMode(ByVal mode As Integer)

        Select Case mode
            'button disable
            Case 0
                Start_btn.Enabled = False
                Solo_Start_Btn.Enabled = False
                Mitu_Start_Btn.Enabled = False

                att_boss_btn.Enabled = False
                att_hyo_btn.Enabled = False
                att_ocu_btn.Enabled = False
                def_boss_btn.Enabled = False
                def_hyo_btn.Enabled = False
                def_ocu_btn.Enabled = False
                Gi_Stop_Btn.Enabled = False
                Go_Stop_Btn.Enabled = False
                Syk_Stop_Btn.Enabled = False
                Shout1.Enabled = False
                Shout2.Enabled = False
                Shout3.Enabled = False
                Shout4.Enabled = False
                msgSendBtn.Enabled = False
                SndMsgBox.Enabled = False
                ClrWarConfig_btn.Enabled = False

                'start button enable
            Case 1
                Start_btn.Enabled = True
                Start_btn.BackColor = Color.Aqua
                Solo_Start_Btn.Enabled = True
                Solo_Start_Btn.BackColor = Color.Aqua
                Mitu_Start_Btn.Enabled = True
                Mitu_Start_Btn.BackColor = Color.Aqua


                att_boss_btn.Enabled = False
                att_hyo_btn.Enabled = False
                att_ocu_btn.Enabled = False
                def_boss_btn.Enabled = False
                def_hyo_btn.Enabled = False
                def_ocu_btn.Enabled = False
                Gi_Stop_Btn.Enabled = False
                Go_Stop_Btn.Enabled = False
                Syk_Stop_Btn.Enabled = False
                Shout1.Enabled = True
                Shout2.Enabled = True
                Shout3.Enabled = True
                Shout4.Enabled = True
                msgSendBtn.Enabled = True
                SndMsgBox.Enabled = True
                ClrWarConfig_btn.Enabled = True

                'all button enable
            Case 2
                Start_btn.Enabled = True
                Solo_Start_Btn.Enabled = True
                Mitu_Start_Btn.Enabled = True


                att_boss_btn.Enabled = True
                att_hyo_btn.Enabled = True
                att_ocu_btn.Enabled = True
                def_boss_btn.Enabled = True
                def_hyo_btn.Enabled = True
                def_ocu_btn.Enabled = True
                Gi_Stop_Btn.Enabled = True
                Go_Stop_Btn.Enabled = True
                Syk_Stop_Btn.Enabled = True
                Shout1.Enabled = True
                Shout2.Enabled = True
                Shout3.Enabled = True
                Shout4.Enabled = True
                msgSendBtn.Enabled = True
                SndMsgBox.Enabled = True
                ClrWarConfig_btn.Enabled = True
        End Select

    End Sub

    ''' <summary>
    ''' Ends the current run through setFinish_WarData, sets buttons to mode 1, then posts a result
    ''' block to the channel. The time is built from the first two and last two characters of
    ''' war_end_time, so "07:42" is posted as 07分42秒.
    ''' </summary>
    Private Sub Check_WarResult(ByVal WarType As Integer, ByVal WinType As Integer, ByVal WinMsg As String)
        '型
        '戦闘タイプ－1：集団戦　2：一騎打　3：三つ巴
        '勝敗タイプ　－0：時間切れ　1：占領　2、兵力、 3：戦闘不能

        'セット：動作終了
        setFinish_WarData()

        'ボタンセット
        SetBtnMode(1)

        'ダメ連
        ircSendPrivMessage("＠！！！戦闘終了！！！")

        Dim tmp_str As String

        ' Duel: WinType 0 (time limit reached in MainTimer_Tick) is reported as a draw; any other
        ' WinType names WinMsg as the winner.
        If WarType = WAR_IKKIUTI Then
            If WinType = 0 Then
                ircSendPrivMessage("＠－－－戦闘結果－－－＠")
                ircSendPrivMessage("勝利者　：　引き分け")
                ircSendPrivMessage("戦闘時間：" & Microsoft.VisualBasic.Left(war_end_time, 2) & "分" & Microsoft.VisualBasic.Right(war_end_time, 2) & "秒")
                ircSendPrivMessage("勝利要因：　勝負つかず")
            Else
                ircSendPrivMessage("＠－－－戦闘結果－－－＠")
                ircSendPrivMessage("勝利者　：　" & WinMsg)
                ircSendPrivMessage("戦闘時間：" & Microsoft.VisualBasic.Left(war_end_time, 2) & "分" & Microsoft.VisualBasic.Right(war_end_time, 2) & "秒")
                ircSendPrivMessage("勝利要因：　討ち取り")
            End If
        ElseIf WarType = WAR_MITUDOMOE Then
            ' Three-way: on time-out the operator picks the winner in the MituResult dialog.
            ' WinType 1 names WinMsg, which is the side left after eliminations or the side chosen
            ' when the run was stopped. Other WinType values post nothing after the end notice.
            Select Case WinType
                Case 0
                    MituResult.ShowDialog(Me)
                    tmp_str = MituResult.Get_Result()
                    MituResult.Dispose()

                    ircSendPrivMessage("＠－－－戦闘結果－－－＠")
                    ircSendPrivMessage("勝利者　：　" & tmp_str)
                    ircSendPrivMessage("戦闘時間：" & Microsoft.VisualBasic.Left(war_end_time, 2) & "分" & Microsoft.VisualBasic.Right(war_end_time, 2) & "秒")
                    ircSendPrivMessage("勝利要因：　時間切れ")
                Case 1
                    ircSendPrivMessage("＠－－－戦闘結果－－－＠")
                    ircSendPrivMessage("勝利者　：　" & WinMsg)
                    ircSendPrivMessage("戦闘時間：" & Microsoft.VisualBasic.Left(war_end_time, 2) & "分" & Microsoft.VisualBasic.Right(war_end_time, 2) & "秒")
                    ircSendPrivMessage("勝利要因：　殲滅")
            End Select
        Else
            ' Group battle. WinType 0 is a time-out decided on h counts. The attacker wins only
            ' with strictly more, so a tie such as 3 vs 3, or fewer, goes to the defender. WinType
            ' 1 (occupation) and 2 (leader killed) take the winning country from the first
            ' character of WinMsg.
            Select Case WinType
                Case 0
                    ' Equal h counts fall to the defender, so this branch and the final Else post
                    ' the same text.
                    If Att_dat.get_h_count() = Def_dat.get_h_count() Then
                        '勝利国：防衛側
                        ircSendPrivMessage("＠－－－戦闘結果－－－＠")
                        ircSendPrivMessage("戦闘場所：" & war_place.Text)
                        ircSendPrivMessage("対戦国：" & WarResult_Text)
                        ircSendPrivMessage("勝利国　：　" & Microsoft.VisualBasic.Left(DefGroupe.Text, 1))
                        ircSendPrivMessage("戦闘時間：" & Microsoft.VisualBasic.Left(war_end_time, 2) & "分" & Microsoft.VisualBasic.Right(war_end_time, 2) & "秒")
                        ircSendPrivMessage("勝利要因：" & Microsoft.VisualBasic.Left(DefGroupe.Text, 1) & "の防衛成功")
                    ElseIf Att_dat.get_h_count() > Def_dat.get_h_count() Then
                        '勝利国：侵攻側
                        ircSendPrivMessage("＠－－－戦闘結果－－－＠")
                        ircSendPrivMessage("戦闘場所：" & war_place.Text)
                        ircSendPrivMessage("対戦国：" & WarResult_Text)
                        ircSendPrivMessage("勝利国　：　" & Microsoft.VisualBasic.Left(AttGroupe.Text, 1))
                        ircSendPrivMessage("戦闘時間：" & Microsoft.VisualBasic.Left(war_end_time, 2) & "分" & Microsoft.VisualBasic.Right(war_end_time, 2) & "秒")
                        ircSendPrivMessage("勝利要因：" & Microsoft.VisualBasic.Left(AttGroupe.Text, 1) & "の侵攻成功")
                    Else
                        '勝利国：防衛側
                        ircSendPrivMessage("＠－－－戦闘結果－－－＠")
                        ircSendPrivMessage("戦闘場所：" & war_place.Text)
                        ircSendPrivMessage("対戦国：" & WarResult_Text)
                        ircSendPrivMessage("勝利国　：　" & Microsoft.VisualBasic.Left(DefGroupe.Text, 1))
                        ircSendPrivMessage("戦闘時間：" & Microsoft.VisualBasic.Left(war_end_time, 2) & "分" & Microsoft.VisualBasic.Right(war_end_time, 2) & "秒")
                        ircSendPrivMessage("勝利要因：" & Microsoft.VisualBasic.Left(DefGroupe.Text, 1) & "の防衛成功")
                    End If

                Case 1
                    '勝利国：って言うより該当国で発生
                    ircSendPrivMessage("＠－－－戦闘結果－－－＠")
                    ircSendPrivMessage("戦闘場所：" & war_place.Text)
                    ircSendPrivMessage("対戦国：" & WarResult_Text)
                    ircSendPrivMessage("勝利国　：　" & Microsoft.VisualBasic.Left(WinMsg, 1))
                    ircSendPrivMessage("戦闘時間：" & Microsoft.VisualBasic.Left(war_end_time, 2) & "分" & Microsoft.VisualBasic.Right(war_end_time, 2) & "秒")
                    ircSendPrivMessage("勝利要因：" & WinMsg)
                Case 2
                    ircSendPrivMessage("＠－－－戦闘結果－－－＠")
                    ircSendPrivMessage("戦闘場所：" & war_place.Text)
                    ircSendPrivMessage("対戦国：" & WarResult_Text)
                    ircSendPrivMessage("勝利国　：　" & Microsoft.VisualBasic.Left(WinMsg, 1))
                    ircSendPrivMessage("戦闘時間：" & Microsoft.VisualBasic.Left(war_end_time, 2) & "分" & Microsoft.VisualBasic.Right(war_end_time, 2) & "秒")
                    ircSendPrivMessage("勝利要因：" & WinMsg)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Colors the three buttons of one side according to its country. An unlisted country leaves
    ''' mBtnColor at its default value. A type of "侵攻" selects the attacker's buttons; any other
    ''' text selects the defender's buttons.
    ''' </summary>
    Public Sub Set_WarBtn(ByVal country As String, ByVal type As String)
        Dim mBtnColor As Color

        Select Case country
            Case "魏"
                mBtnColor = Color.Tomato
            Case "呉"
                mBtnColor = Color.DodgerBlue
            Case "蜀"
                mBtnColor = Color.Aquamarine
        End Select

        If type = "侵攻" Then
            att_boss_btn.BackColor = mBtnColor
            att_hyo_btn.BackColor = mBtnColor
            att_ocu_btn.BackColor = mBtnColor
        Else
            def_boss_btn.BackColor = mBtnColor
            def_hyo_btn.BackColor = mBtnColor
            def_ocu_btn.BackColor = mBtnColor
        End If
    End Sub


    ''' <summary>
    ''' Group battle start button, driven by Count_Status. When idle it starts a five-step countdown
    ''' on MainTimer with fresh stopwatches. During the countdown it cancels. While timing it stops
    ''' the battle without a result. warType_fg is set before the state check, so pressing this
    ''' during another mode's run turns that run into a group battle.
    ''' </summary>
    Private Sub Start_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Start_btn.Click

        warType_fg = WAR_SHUUDAN

        Select Case Count_Status
            Case "待機中"
                WarResult_Text = Att_dat.get_name() & "(" & Att_dat.get_f_count() & "," & Att_dat.get_h_count() & ")" _
                                & "　VS　" & Def_dat.get_name() & "(" & Def_dat.get_f_count() & "," & Def_dat.get_h_count() & ")"
                '変数初期化
                CounDown_sub_cnt = 0
                CounDown_cnt = 5

                'タイマー実行　Main - att - def
                MainTimer.Enabled = True
                ircSendPrivMessage("＠" & war_place.Text & "：" & Microsoft.VisualBasic.Left(AttGroupe.Text, 1) & "VS" & Microsoft.VisualBasic.Left(DefGroupe.Text, 1))
                ircSendPrivMessage(CStr(CounDown_cnt))


                'タイマー生成
                counter = New System.Diagnostics.Stopwatch

                '侵攻国タイマー生成/起動
                att_timer.Enabled = True
                ' Occupation stopwatches are created but not started. att_timer and def_timer only
                ' refresh their labels once the occupation buttons start these stopwatches.
                att_ocu_counter = New System.Diagnostics.Stopwatch

                '防衛国タイマー生成/起動
                def_timer.Enabled = True
                def_ocu_counter = New System.Diagnostics.Stopwatch

                'ボタン設定　Text:カウントアップ
                Start_btn.BackColor = Color.DeepPink
                Start_btn.Text = "終　了"
                Count_Status = "カウントダウン中"

            ' Cancelling disables the three timers. counter was never started, so the next start
            ' simply builds a new one.
            Case "カウントダウン中"
                'タイマー停止
                MainTimer.Enabled = False
                att_timer.Enabled = False
                def_timer.Enabled = False

                ircSendPrivMessage("＠カウントダウンを中断しました")

                'ボタン設定　Text:開　始
                Count_Status = "待機中"
                Start_btn.Text = "開　始"
                Start_btn.BackColor = Color.Aqua

            ' Stopping while timing posts no result. Buttons go to mode 2, so the battle buttons
            ' stay usable, and setFinish_WarData has already put Count_Status back to idle.
            Case "計測中"
                ircSendPrivMessage("＠計測を中断しました")
                setFinish_WarData()
                SetBtnMode(2)

                'ボタン設定　Text:開　始
                Start_btn.Text = "開　始"
                Start_btn.BackColor = Color.Aqua
        End Select
    End Sub

    ''' <summary>
    ''' Works in two phases, chosen by whether counter is running. Before the start it counts down:
    ''' ten ticks per step, announcing 4, 3, 2, 1, then the start message at zero, so the battle
    ''' starts fifty ticks after the button press. After that it shows "mm:ss" and ends the battle
    ''' when the minute part equals war_time.
    ''' </summary>
    Private Sub MainTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MainTimer.Tick
        ' Static, so the last announced minute survives between ticks. It is reset to "00" at the
        ' start, so the first announcement comes when minute 01 begins.
        Static mintCheck As String

        If counter.IsRunning = True Then
            '計測時間表示

            MainTaime_Label.Text = Mid(counter.Elapsed.ToString, 4, 5)
            ' Elapsed.ToString has the form "hh:mm:ss.fffffff". Mid from position 4 for 5
            ' characters gives "mm:ss", e.g. "00:03:27.5000000" becomes "03:27", and its first two
            ' characters are the minutes. When war_time is Nothing, VB compares it as an empty
            ' string, so no minute matches it.
            Dim c_time As String = Microsoft.VisualBasic.Left(MainTaime_Label.Text, 2)
            If c_time = war_time Then
                war_end_time = MainTaime_Label.Text
                Check_WarResult(warType_fg, 0, "戦闘時間終了")
            Else
                If mintCheck <> c_time Then
                    mintCheck = c_time
                    ircSendPrivMessage("＠" & mintCheck & "分経過しました")
                End If
            End If
        Else
            'カウントダウン

            CounDown_sub_cnt += 1

            If CounDown_sub_cnt = 10 Then
                CounDown_cnt -= 1
                CounDown_sub_cnt = 0

                ' At zero the state becomes timing. CounDown_cnt is restored to 5 for the next
                ' run, and counter restarts from zero, which switches later ticks into the timing
                ' branch.
                If CounDown_cnt = 0 Then
                    'EnterKey占有禁止　計測中

                    ircSendPrivMessage("＠戦闘開始！")
                    mintCheck = "00"
                    CounDown_cnt = 5

                    SetBtnMode(2)

                    'タイマー処理
                    counter.Reset()
                    counter.Start()
                    Count_Status = "計測中"
                Else
                    ircSendPrivMessage(CStr(CounDown_cnt))
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Stops the battle clock and MainTimer, then resets the time label, all three start button
    ''' texts and Count_Status to idle. The occupation stopwatches are touched only in group mode,
    ''' because only Start_btn_Click creates them. att_timer and def_timer are left enabled.
    ''' </summary>
    Private Sub setFinish_WarData()
        '戦闘終了後のデータ初期化

        '戦闘時間一時停止
        counter.Stop()
        MainTimer.Enabled = False

        'ボタン設定　Text:開　始
        MainTaime_Label.Text = "00:00"

        Start_btn.Text = "開　始"
        Solo_Start_Btn.Text = "開　始"
        Mitu_Start_Btn.Text = "開　始"
        Count_Status = "待機中"

        '占領処理解除
        If warType_fg = WAR_SHUUDAN Then

            If att_ocu_counter.IsRunning = True Then
                att_ocu_counter.Stop()
                att_ocu_btn.Text = "占領開始"
                att_ocu_time.Text = "00:00"
            End If

            If def_ocu_counter.IsRunning = True Then
                def_ocu_counter.Stop()
                def_ocu_btn.Text = "占領開始"
                def_ocu_time.Text = "00:00"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Toggles on the button's own text. "占領開始" restarts the attacker's occupation stopwatch from
    ''' zero and announces it; any other text stops the stopwatch and clears its label.
    ''' att_timer_Tick watches the running stopwatch for completion.
    ''' </summary>
    Private Sub att_ocu_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles att_ocu_btn.Click
        If att_ocu_btn.Text = "占領開始" Then

            att_ocu_counter.Reset()
            att_ocu_counter.Start()
            ircSendPrivMessage(Microsoft.VisualBasic.Left(AttGroupe.Text, 1) & "＠敵陣地を占領開始")
            att_ocu_btn.Text = "占領中"
        Else

            att_ocu_counter.Stop()
            ircSendPrivMessage(Microsoft.VisualBasic.Left(AttGroupe.Text, 1) & "＠敵陣地の占領解除")
            att_ocu_btn.Text = "占領開始"
            att_ocu_time.Text = "00:00"
        End If
    End Sub

    ''' <summary>
    ''' Mirror of att_ocu_btn_Click for the defending side, feeding def_timer_Tick.
    ''' </summary>
    Private Sub def_ocu_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles def_ocu_btn.Click
        If def_ocu_btn.Text = "占領開始" Then

            def_ocu_counter.Reset()
            def_ocu_counter.Start()
            def_ocu_btn.Text = "占領中"
            ircSendPrivMessage(Microsoft.VisualBasic.Left(DefGroupe.Text, 1) & "＠敵陣地を占領開始")
        Else

            def_ocu_counter.Stop()
            ircSendPrivMessage(Microsoft.VisualBasic.Left(DefGroupe.Text, 1) & "＠敵陣地の占領解除")
            def_ocu_btn.Text = "占領開始"
            def_ocu_time.Text = "00:00"
        End If
    End Sub

    ''' <summary>
    ''' While the attacker's occupation stopwatch runs, shows it as "mm:ss" the same way
    ''' MainTimer_Tick does. When it reads "05:00" the attacker wins by occupation (WinType 1). The
    ''' exact match holds as long as a tick falls within that second. Check_WarResult then stops the
    ''' stopwatch through setFinish_WarData, so the result fires once.
    ''' </summary>
    Private Sub att_timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles att_timer.Tick

        If att_ocu_counter.IsRunning Then
            att_ocu_time.Text = Mid(att_ocu_counter.Elapsed.ToString, 4, 5)
            If att_ocu_time.Text = OCCUPIDE_TIME Then
                war_end_time = MainTaime_Label.Text
                ircSendPrivMessage(Microsoft.VisualBasic.Left(AttGroupe.Text, 1) & "が占領完了！＠")
                Check_WarResult(warType_fg, 1, Microsoft.VisualBasic.Left(AttGroupe.Text, 1) & "の占領勝ち")
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same check as att_timer_Tick for the defender's occupation stopwatch, naming the defending
    ''' country as winner.
    ''' </summary>
    Private Sub def_timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles def_timer.Tick

        If def_ocu_counter.IsRunning Then
            def_ocu_time.Text = Mid(def_ocu_counter.Elapsed.ToString, 4, 5)
            If def_ocu_time.Text = OCCUPIDE_TIME Then
                war_end_time = MainTaime_Label.Text
                ircSendPrivMessage(Microsoft.VisualBasic.Left(DefGroupe.Text, 1) & "が占領完了！＠")
                Check_WarResult(warType_fg, 1, Microsoft.VisualBasic.Left(DefGroupe.Text, 1) & "の占領勝ち")
            End If
        End If

    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        AboutDialog.Show()
    End Sub

    Private Sub 接続設定ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 接続設定ToolStripMenuItem.Click
        ConnectConfig.Show()
    End Sub

    Private Sub 戦闘設定ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 戦闘設定ToolStripMenuItem.Click
        WarConfig.Show()
    End Sub

    '------------------------------------------------------------------
    'delegate定義
    Delegate Sub WriteMessageDelegate(ByVal msg As String)
    ''' <summary>
    ''' Delegate types used with BeginInvoke so that work started on the receive thread runs on the
    ''' form's own thread.
    ''' </summary>
    Delegate Sub PingTimerStartDelegate()
    Delegate Sub SetBtnCtrlDelegate(ByVal mode As Integer)
    Delegate Sub SndMsgBoxDelegate(ByVal msg As String)
    Delegate Sub CheckRecMsgDelegate(ByVal msg As String)

    Delegate Sub OutPutMessageDelegate(ByVal msg As String)
    Delegate Sub WriteTextBoxDelegate(ByVal txt As Integer, ByVal num As Integer)

    ''' <summary>
    ''' Appends raw traffic to the debug window only while its menu item is checked; otherwise the
    ''' text is dropped.
    ''' </summary>
    Public Sub OutPutMessage(ByVal msg As String)
        'TCPデータが流れてくる
        If デバッグ窓ToolStripMenuItem.Checked = True Then
            DebugWind.DebugText.AppendText(msg)
        End If
    End Sub

    Public Sub WriteMsg_SndMsgBoxDelegate(ByVal msg As String)
        SndMsgBox.Text = msg
    End Sub

    ''' <summary>
    ''' Always queues the update through BeginInvoke, even when called on the UI thread, so the box
    ''' text changes after the caller returns.
    ''' </summary>
    Public Sub Delgate_SndMsgBox(ByVal msg As String)
        Dim d2 As New SndMsgBoxDelegate(AddressOf WriteMsg_SndMsgBoxDelegate)

        BeginInvoke(d2, New Object() {msg})
    End Sub

    ''' <summary>
    ''' Calls directly on the UI thread and through BeginInvoke otherwise. ircSendMessage relies on
    ''' this because both the receive loop and UI handlers call it.
    ''' </summary>
    Public Sub OutPutMsg(ByVal msg As String)
        '別スレッドだったら、delegate利用

        If Me.InvokeRequired = True Then
            Dim d As New OutPutMessageDelegate(AddressOf OutPutMessage)

            'delegateの呼び出し
            BeginInvoke(d, New Object() {msg})
        Else
            OutPutMessage(msg)
        End If

    End Sub

    ''' <summary>
    ''' num selects one of the six three-way boxes: 0/1 are 魏 leader/provisions, 2/3 are 呉, and 4/5
    ''' are 蜀. Other values are ignored. CheckRecMsg reaches this through BeginInvoke.
    ''' </summary>
    Public Sub WriteTextBox(ByVal txt As Integer, ByVal num As Integer)
        Select Case num
            Case 0
                Mitu_Gi_T.Text = txt.ToString
            Case 1
                Mitu_Gi_H.Text = txt.ToString
            Case 2
                Mitu_Go_T.Text = txt.ToString
            Case 3
                Mitu_Go_H.Text = txt.ToString
            Case 4
                Mitu_Syk_T.Text = txt.ToString
            Case 5
                Mitu_Syk_H.Text = txt.ToString
        End Select

    End Sub

    ''' <summary>
    ''' Returns the first side still active in the order 魏, 呉. If neither is active it returns 蜀
    ''' without checking its flag. CheckRecMsg calls this once only one side remains.
    ''' </summary>
    Public Function Get_MituWinCountry() As String

        Dim res As String = ""

        If Mitu_Active_fg.Gi = True Then
            res = "魏"
        ElseIf Mitu_Active_fg.Go = True Then
            res = "呉"
        Else
            res = "蜀"
        End If

        Return res
    End Function
    ''' <summary>
    ''' IRC client loop. It connects, registers and joins the channel, then polls the stream. UI
    ''' updates are marshalled through BeginInvoke so the loop can run on a thread other than the UI
    ''' thread.
    ''' </summary>
    Public Sub doWork()
        Dim b(4096) As Byte
        Dim snd(256) As Byte
        Dim ircMsg As String
        Dim tmpBuf() As String

        strNickNo = 0

        ' The nickname suffix starts at 0, giving KEISOKU_EX0. ServerReturn increments it on reply
        ' 433 and matches it when spotting the client's own JOIN.
        strNickName = "NICK KEISOKU_EX" & strNickNo & vbCr
        strUserInfo = "USER guest guest guest :guest" & vbCr
        strJoinChannel = "JOIN " & ircChannelAdd & vbCr

        objTcpClient = New System.Net.Sockets.TcpClient()
        Delgate_SndMsgBox("接続中・・・")

        '接続
        With objTcpClient
            Try
                'ircchatに接続
                objTcpClient.Connect(strServerAdd, intPortNo)
                objNetStream = .GetStream()

                ' Registration is sent in the order NICK, USER, JOIN, each encoded with the system
                ' default encoding and ended with CR only.
                With objNetStream
                    'ニックネーム送信
                    snd = System.Text.Encoding.Default.GetBytes(strNickName)
                    .Write(snd, 0, snd.Length)

                    'ユーザー情報送信
                    snd = System.Text.Encoding.Default.GetBytes(strUserInfo)
                    .Write(snd, 0, snd.Length)

                    'チャンネルに参加
                    snd = System.Text.Encoding.Default.GetBytes(strJoinChannel)
                    .Write(snd, 0, snd.Length)

                    ircMsg = ""

                    ' Polls instead of blocking. Reads are appended to ircMsg while data is
                    ' waiting, and a batch is considered complete whenever no data is waiting at
                    ' the poll.
                    Do
                        If .DataAvailable Then
                            Dim bufferSize As Integer
                            bufferSize = .Read(b, 0, b.Length)
                            ircMsg = ircMsg & System.Text.Encoding.Default.GetString(b, 0, bufferSize)
                        ElseIf Not ircMsg Is Nothing Then

                            ' ServerReturn handles PING, JOIN and 433 on the whole batch before
                            ' the text is split for display.
                            ServerReturn(ircMsg)

                            mRecvData = ircMsg
                            ' " :" separates an IRC line's prefix and parameters from its trailing
                            ' text. Each piece, including command parts, is converted from
                            ' ISO-2022-JP and then shown. Only non-empty results go further.
                            tmpBuf = Split(mRecvData, " :")

                            Dim i As Integer

                            For i = 0 To UBound(tmpBuf)
                                Dim mJISstr As String = JISToSJISFunc(tmpBuf(i))

                                If mJISstr <> vbNullString Then
                                    OutPutMsg(mJISstr)       '文字列を表示する
                                    ' CheckRecMsg runs on the UI thread because it reads and
                                    ' writes controls and may end the battle.
                                    If warType_fg = WAR_MITUDOMOE Then
                                        '三つ巴だったら、受信処理を行う
                                        BeginInvoke(New CheckRecMsgDelegate(AddressOf CheckRecMsg), New Object() {mJISstr})


                                    End If
                                End If
                            Next
                            ' vbNullString is Nothing, so the ElseIf stays false until new data
                            ' arrives. The first idle pass after connecting still sees the initial
                            ' "" and handles an empty batch.
                            ircMsg = vbNullString

                        End If

                        '受信スレッドでDoEventsを呼ぶとMonoのX11ドライバがUIスレッドと競合して固まるため待つだけにする
                        Thread.Sleep(10)

                    Loop While RecThread_Stat = 1

                End With

            Catch ex As Exception
                ' Any failure while connecting or receiving closes the client, marks the state
                ' "0", shows the message and ends the loop.
                objTcpClient.Close()
                ConnectStatus = "0"
                MsgBox(ex.Message)
                Exit Sub
            End Try

        End With


    End Sub

    'サーバー応答処理(受信スレッド)
    Private Sub ServerReturn(ByVal msg As String)
        ' Splits the batch on LF, strips CR and splits each line on spaces. Token 0 is the prefix
        ' or command, and token 1 is the command when a prefix is present. Replies go out through
        ' ircSendMessage.
        Dim tmpLine As String
        Dim tmpCmd() As String

        For Each tmpLine In Split(msg, vbLf)
            tmpCmd = Split(Replace(tmpLine, vbCr, ""), " ")
            ' Example: "PING :abc123" becomes "PONG :abc123" followed by CRLF. Mid from position 6
            ' skips the five characters "PING ".
            If tmpCmd(0) = "PING" Then
                ircSendMessage("PONG " & Mid(Replace(tmpLine, vbCr, ""), 6) & vbCrLf)
            ElseIf UBound(tmpCmd) > 0 Then
                Select Case tmpCmd(1)
                    ' Only the client's own JOIN, whose prefix starts with ":KEISOKU_EX<n>!",
                    ' starts the ping timer, enables the start buttons through SetBtnMode(1) and
                    ' clears the message box, all on the UI thread.
                    Case "JOIN"
                        'チャンネル参加完了
                        If tmpCmd(0).StartsWith(":KEISOKU_EX" & strNickNo & "!") Then
                            BeginInvoke(New PingTimerStartDelegate(AddressOf ircPingTimer.Start))
                            BeginInvoke(New SetBtnCtrlDelegate(AddressOf SetBtnMode), New Object() {1})
                            Delgate_SndMsgBox("")
                        End If
                    ' Nickname in use: the suffix goes up by one (KEISOKU_EX0 becomes KEISOKU_EX1,
                    ' then KEISOKU_EX2 on a further 433), and NICK and JOIN are sent again.
                    Case "433"
                        'ニックネーム使用中
                        strNickNo += 1
                        strNickName = "NICK KEISOKU_EX" & strNickNo & vbCr
                        ircSendMessage(strNickName)
                        ircSendMessage(strJoinChannel)
                End Select
            End If
        Next
    End Sub

    '三つ巴受信処理
    Private Sub CheckRecMsg(ByVal msg As String)
        ' Three-way referee input. A message such as "魏＠大将死" is split on "＠". The part before the
        ' mark must be exactly a country and the part after must contain a reaction keyword. The
        ' matching side's leader or provisions count goes down, the box and channel are updated,
        ' and a side whose leader count runs out is removed.
        Dim star_pos As Integer
        Dim res As Integer

        star_pos = msg.IndexOf("＠"c)
        If star_pos <> -1 Then
            Dim strArray() As String
            strArray = Split(msg, "＠")


            ' Exactly one "＠" is required. "魏＠大将死＠" splits into three parts and is ignored, as is
            ' a first part with any extra characters.
            If strArray.Length = 2 Then
                Select Case strArray(0)
                    Case "魏"
                        ' The leader keyword is checked first, so text containing both keywords
                        ' counts only as a leader kill.
                        If strArray(1).IndexOf(Msg_T_RefText) <> -1 Then
                            res = Gi_Mitu_dat.Del_T_Count()
                            Me.BeginInvoke(New WriteTextBoxDelegate(AddressOf WriteTextBox), New Object() {Gi_Mitu_dat.Get_T_Count(), 0})

                            ircSendPrivMessage("＠魏大将残り：" & Gi_Mitu_dat.Get_T_Count().ToString & "です")
                            ' A result of 2 from Del_T_Count marks the side as out: its flag is
                            ' cleared, it is told to withdraw and Mitu_res_cnt drops.
                            If res = 2 Then
                                ircSendPrivMessage("魏＠撤退願います！！")
                                Mitu_Active_fg.Gi = False
                                Mitu_res_cnt -= 1
                                ' Going from 3 to 2 remaining sides changes nothing; at 1 the
                                ' battle ends with WinType 1 and the surviving side as winner.
                                If Mitu_res_cnt = 1 Then
                                    war_end_time = MainTaime_Label.Text
                                    Check_WarResult(warType_fg, 1, Get_MituWinCountry())
                                End If
                            End If
                        ElseIf strArray(1).IndexOf(Msg_H_RefText) <> -1 Then
                            ' Provisions losses are only reported and never remove a side.
                            res = Gi_Mitu_dat.Del_H_Count()
                            Me.BeginInvoke(New WriteTextBoxDelegate(AddressOf WriteTextBox), New Object() {Gi_Mitu_dat.Get_H_Count(), 1})
                            ircSendPrivMessage("＠魏兵糧残り：" & Gi_Mitu_dat.Get_H_Count().ToString & "です")
                        End If
                    Case "呉"
                        If strArray(1).IndexOf(Msg_T_RefText) <> -1 Then
                            res = Go_Mitu_dat.Del_T_Count()
                            Me.BeginInvoke(New WriteTextBoxDelegate(AddressOf WriteTextBox), New Object() {Go_Mitu_dat.Get_T_Count(), 2})
                            ircSendPrivMessage("＠呉大将残り：" & Go_Mitu_dat.Get_T_Count().ToString & "です")
                            If res = 2 Then
                                Mitu_Active_fg.Go = False
                                ircSendPrivMessage("呉＠撤退願います！！")
                                Mitu_res_cnt -= 1
                                If Mitu_res_cnt = 1 Then
                                    war_end_time = MainTaime_Label.Text
                                    Check_WarResult(warType_fg, 1, Get_MituWinCountry())
                                End If
                            End If
                        ElseIf strArray(1).IndexOf(Msg_H_RefText) <> -1 Then
                            res = Go_Mitu_dat.Del_H_Count()
                            Me.BeginInvoke(New WriteTextBoxDelegate(AddressOf WriteTextBox), New Object() {Go_Mitu_dat.Get_H_Count(), 3})
                            ircSendPrivMessage("＠呉兵糧残り：" & Go_Mitu_dat.Get_H_Count().ToString & "です")
                        End If
                    Case "蜀"
                        If strArray(1).IndexOf(Msg_T_RefText) <> -1 Then
                            res = Syk_Mitu_dat.Del_T_Count()
                            Me.BeginInvoke(New WriteTextBoxDelegate(AddressOf WriteTextBox), New Object() {Syk_Mitu_dat.Get_T_Count(), 4})
                            ircSendPrivMessage("＠蜀大将残り：" & Syk_Mitu_dat.Get_T_Count().ToString & "です")
                            If res = 2 Then
                                Mitu_Active_fg.Syk = False
                                ircSendPrivMessage("蜀＠撤退願います！！")
                                Mitu_res_cnt -= 1
                                If Mitu_res_cnt = 1 Then
                                    war_end_time = MainTaime_Label.Text
                                    Check_WarResult(warType_fg, 1, Get_MituWinCountry())
                                End If
                            End If
                        ElseIf strArray(1).IndexOf(Msg_H_RefText) <> -1 Then
                            res = Syk_Mitu_dat.Del_H_Count()
                            Me.BeginInvoke(New WriteTextBoxDelegate(AddressOf WriteTextBox), New Object() {Syk_Mitu_dat.Get_H_Count(), 5})
                            ircSendPrivMessage("＠蜀兵糧残り：" & Syk_Mitu_dat.Get_H_Count().ToString & "です")
                        End If
                End Select
            End If
        End If
    End Sub


    ''' <summary>
    ''' Builds a PRIVMSG from the box text and sends it through ircSendMessage, so unlike
    ''' ircSendPrivMessage the line also appears in the debug window.
    ''' </summary>
    Private Sub msgSendBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles msgSendBtn.Click
        Dim sndMsg As String

        sndMsg = "PRIVMSG " & ircChannelAdd & ":" & SndMsgBox.Text & vbCrLf

        SndMsgBox.Text = ""
        ircSendMessage(sndMsg)

        SndMsgBox.Focus()
    End Sub

    ''' <summary>
    ''' Converts ISO-2022-JP text back to characters. ISO-2022-JP is 7-bit, so doWork's default
    ''' decoding keeps ESC and the code pairs as single characters, which this loop walks one
    ''' position at a time. An empty input returns Nothing, which doWork's vbNullString check skips.
    ''' </summary>
    Public Function JISToSJISFunc(ByVal strJISText As String) As String

        Dim hankaku_fg As Boolean
        Dim i As Long
        Dim Result_str As String
        Dim mSjisstr As String

        Dim k As Long = Len(strJISText)

        For i = 1 To k

            ' ESC $ B switches into two-byte mode and ESC ( B switches back; each sequence is
            ' skipped by moving i past it.
            If Asc(Mid(strJISText, i, 1)) = ESC AndAlso Asc(Mid(strJISText, i + 1, 1)) = &H24 AndAlso Asc(Mid(strJISText, i + 2, 1)) = &H42 Then
                i = i + 3
                hankaku_fg = True
            End If

            If Asc(Mid(strJISText, i, 1)) = ESC AndAlso Asc(Mid(strJISText, i + 1, 1)) = &H28 AndAlso Asc(Mid(strJISText, i + 2, 1)) = &H42 Then
                i = i + 3
                hankaku_fg = False
            End If

            ' In two-byte mode each character from 33 to 126 is taken with the next one as a pair
            ' and converted by JisToSjis. i then moves past the second character. Characters
            ' outside that range are dropped.
            If hankaku_fg = True Then
                If Asc(Mid(strJISText, i, 1)) >= 33 And Asc(Mid(strJISText, i, 1)) <= 126 Then
                    JisToSjis(Mid(strJISText, i, 2), mSjisstr)
                    Result_str = Result_str & mSjisstr
                    i += 1
                End If
            Else
                Result_str = Result_str & Mid(strJISText, i, 1)
            End If

            ' Once i+3 reaches the length, the up to three characters after i are copied unchanged
            ' and the loop stops. For a 10-character input, after position 7 the characters 8 to
            ' 10 are appended as they are.
            If i + 3 >= k Then
                Result_str = Result_str & Mid(strJISText, i + 1, 3)
                Exit For
            End If

        Next i

        Return Result_str

    End Function

    ''' <summary>
    ''' Reverse of JISToSJISFunc. Every run of characters that takes more than one byte in Shift-JIS
    ''' is wrapped in ESC $ B … ESC ( B, and single-byte characters pass through unchanged.
    ''' </summary>
    Public Function SJISToJISFunc(ByVal strSJISText As String) As String

        Dim hankaku_fg As Boolean
        Dim i As Long
        Dim Result_str As String
        Dim mJISstr As String

        Dim k As Long = Len(strSJISText)

        For i = 1 To k
            ' Shift-JIS byte count decides the mode: more than one byte means a two-byte character
            ' that needs converting.
            If System.Text.Encoding.GetEncoding("shift-jis").GetByteCount(Mid(strSJISText, i, 1)) > 1 Then

                If hankaku_fg = False Then
                    Result_str = Result_str & Chr(ESC) & "$" & "B"
                    hankaku_fg = True
                End If

                Call SjisToJis(Mid(strSJISText, i, 1), mJISstr)
                Result_str = Result_str & mJISstr

            Else

                If hankaku_fg = True Then
                    Result_str = Result_str & Chr(ESC) & "(" & "B"
                    hankaku_fg = False
                End If

                Result_str = Result_str & Mid(strSJISText, i, 1)

            End If
        Next i

        ' A string that ends inside a two-byte run still gets its closing ESC ( B.
        If hankaku_fg = True Then
            Result_str = Result_str & Chr(ESC) & "(" & "B"
        End If

        Return Result_str
    End Function
    '
    '　機能：　JIS(ESC)をシフトJIS(先頭ビット)に変換する
    '　注意：　第２引数(Kst)内で、漢字に直すとシフト数を返す
    '　備考：　JIS(ESC)を漢字シフトコードに変換
    '
    Public Function JisToSjis(ByVal Kst As String, ByRef Ost As String) As Long

        ' Converts each JIS pair in Kst to one Shift-JIS character, returning it in Ost and the
        ' pair count as the result. Example: 0x30 0x21 gives lead 47 (odd after step), trail
        ' 0x21+125=158, then 159; lead (47-33)/2+129=136, so 0x88 0x9F.
        Dim KstL As Long, LohL As Byte, RohL As Byte, cnt As Long

        JisToSjis = 0
        Ost = ""
        KstL = Len(Kst)
        cnt = 1
        Do
            LohL = Asc(Mid(Kst, cnt, 1))
            RohL = Asc(Mid(Kst, cnt + 1, 1))
            ' An even first byte uses the upper half of the Shift-JIS trail range, so the lead is
            ' made odd and the trail shifted by 125. An odd first byte shifts the trail by 31. A
            ' trail above 126 skips one code, which is why 1 is added.
            If (LohL Mod 2) = 0 Then
                LohL = LohL - 1
                RohL = RohL + 125
            Else
                RohL = RohL + 31
            End If
            If RohL > 126 Then RohL = RohL + 1
            LohL = (LohL - 33) / 2 + 129
            ' Lead values above 159 jump past the single-byte area by adding 64. The masks keep
            ' both values within a byte.
            If LohL > 159 Then LohL = LohL + 64
            LohL = LohL And &HFF
            RohL = RohL And &HFF
            ' The combined code 256*lead+trail is turned into a character by Chr, which maps
            ' values above 255 through the current ANSI code page.
            Ost = Ost & Chr(256 * LohL + RohL)
            JisToSjis = JisToSjis + 1
            cnt = cnt + 2
        Loop While cnt < KstL + 1
        Kst = Ost
    End Function

    '
    '　機能：　シフトコードをJIS(ESC)に変換する
    '　備考：　漢字シフトコードをJIS(ESC)に変換
    '
    Public Function SjisToJis(ByVal Kst As String, ByRef Ost As String) As Long

        ' Converts each Shift-JIS character in Kst to its JIS pair, copying characters below 0x80
        ' unchanged. The result is the number of characters converted. Example: 0x88 0x9F gives
        ' lead 0x88-0x71=0x17, times 2 plus 1 = 0x2F; trail 0x9F becomes 0x9E, which is not below
        ' 0x9E, so trail becomes 0x21 and lead 0x30.
        Dim strB1 As String, strB2 As String
        Dim strB3 As String
        Dim KstL As Long, LohL As Byte, RohL As Byte, cnt As Long

        SjisToJis = 0
        Ost = ""
        KstL = Len(Kst)
        cnt = 1
        Do
            strB1 = Mid(Kst, cnt, 1)
            ' Asc gives the character's code in the ANSI code page, and four hex digits split it
            ' into lead and trail bytes. A single-byte character gets lead 00, so it takes the
            ' copy branch.
            strB2 = Microsoft.VisualBasic.Right("0000" & Hex(Asc(strB1 & Chr(0))), 4)
            LohL = Val("&h" & Microsoft.VisualBasic.Left(strB2, 2))
            RohL = Val("&h" & Microsoft.VisualBasic.Right(strB2, 2))
            If LohL < &H80 Then
                Ost = Ost & strB1
            Else
                SjisToJis = SjisToJis + 1
                ' Leads from 0xA0 up subtract 0xB1 and lower ones subtract 0x71, undoing the gap
                ' JisToSjis adds above 159.
                If LohL > &H9F Then
                    LohL = LohL - &HB1
                Else
                    LohL = LohL - &H71
                End If
                LohL = LohL * 2 + 1
                If RohL > &H7F Then RohL = RohL - 1
                ' Trails below 0x9E belong to an odd JIS row; trails from 0x9E up belong to the
                ' next, even row, which is why the lead goes up by one there.
                If RohL < &H9E Then
                    RohL = RohL - &H1F
                Else
                    RohL = RohL - &H7D
                    LohL = LohL + 1
                End If
                Ost = Ost & Chr(LohL) & Chr(RohL)
            End If
            cnt = cnt + 1
        Loop While cnt < KstL + 1
        Kst = Ost
    End Function

    ''' <summary>
    ''' Sends an already formatted IRC line and echoes it to the debug window. It is called from
    ''' both the UI thread and the receive loop, which is why it logs through OutPutMsg.
    ''' </summary>
    Private Sub ircSendMessage(ByVal SndMessage As String)
        Dim snd(256) As Byte

        OutPutMsg(SndMessage)

        snd = System.Text.Encoding.Default.GetBytes(SndMessage)

        objNetStream.Write(snd, 0, snd.Length)

    End Sub

    ''' <summary>
    ''' Wraps the text as a PRIVMSG to ircChannelAdd ending in CRLF and writes it straight to the
    ''' stream without echoing it to the debug window. Every announcement in this form goes through
    ''' here.
    ''' </summary>
    Private Sub ircSendPrivMessage(ByVal SndMessage As String)
        Dim snd(256) As Byte

        SndMessage = "PRIVMSG " & ircChannelAdd & ":" & SndMessage & vbCrLf

        snd = System.Text.Encoding.Default.GetBytes(SndMessage)

        objNetStream.Write(snd, 0, snd.Length)

    End Sub

    ''' <summary>
    ''' Periodic keep-alive PING carrying the channel name as its token. The timer is started only
    ''' once ServerReturn sees the client's own JOIN, and it is stopped on disconnect.
    ''' </summary>
    Private Sub ircPingTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ircPingTimer.Tick
        Dim msg As String

        msg = "PING " & ircChannelAdd & vbCr
        ircSendMessage(msg)
    End Sub

    ''' <summary>
    ''' Toggles the menu check and keeps TopMost matching it.
    ''' </summary>
    Private Sub 常に手前ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 常に手前ToolStripMenuItem.Click
        If 常に手前ToolStripMenuItem.Checked = False Then
            常に手前ToolStripMenuItem.Checked = True
            Me.TopMost = True
        Else
            常に手前ToolStripMenuItem.Checked = False
            Me.TopMost = False
        End If
    End Sub

    ''' <summary>
    ''' Fixed channel announcements the operator can send with one click once connected.
    ''' </summary>
    Private Sub Shout1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Shout1.Click
        ircSendPrivMessage("＠人数報告お願いします！")
    End Sub

    Private Sub Shout2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Shout2.Click
        ircSendPrivMessage("＠審判準備良いですか？")
    End Sub

    Private Sub Shout3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Shout3.Click
        ircSendPrivMessage("＠各国準備どうですか？")
    End Sub

    Private Sub Shout4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Shout4.Click
        ircSendPrivMessage("＠戦闘終了です、解除下さい！")
    End Sub

    ''' <summary>
    ''' One attacker leader loss. When del_t_count reports 0, the time is captured and the defender
    ''' wins by leader kill (WinType 2). Otherwise the remaining count is shown and announced.
    ''' </summary>
    Private Sub att_boss_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles att_boss_btn.Click
        If Att_dat.del_t_count = 0 Then
            war_end_time = MainTaime_Label.Text
            att_boss_btn.Text = "大将 - " & Att_dat.get_t_count
            Check_WarResult(warType_fg, 2, Microsoft.VisualBasic.Left(DefGroupe.Text, 1) & "が大将討ち取り")
        Else
            att_boss_btn.Text = "大将 - " & Att_dat.get_t_count
            ircSendPrivMessage(Microsoft.VisualBasic.Left(AttGroupe.Text, 1) & "＠大将残り－" & Att_dat.get_t_count)
        End If
    End Sub

    ''' <summary>
    ''' Mirror of att_boss_btn_Click: when the defender's count reaches 0, the attacker wins.
    ''' </summary>
    Private Sub def_boss_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles def_boss_btn.Click
        If Def_dat.del_t_count = 0 Then
            war_end_time = MainTaime_Label.Text
            def_boss_btn.Text = "大将 - " & Def_dat.get_t_count
            Check_WarResult(warType_fg, 2, Microsoft.VisualBasic.Left(AttGroupe.Text, 1) & "が大将討ち取り")
        Else
            def_boss_btn.Text = "大将 - " & Def_dat.get_t_count
            ircSendPrivMessage(Microsoft.VisualBasic.Left(DefGroupe.Text, 1) & "＠大将残り－" & Def_dat.get_t_count)
        End If
    End Sub

    ''' <summary>
    ''' Provisions losses only update the label and the channel. They never end the battle, but
    ''' their h count decides a time-out in Check_WarResult.
    ''' </summary>
    Private Sub att_hyo_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles att_hyo_btn.Click
        If Att_dat.del_h_count = 0 Then
            att_hyo_btn.Text = "兵糧 - " & Att_dat.get_h_count
            ircSendPrivMessage(Microsoft.VisualBasic.Left(AttGroupe.Text, 1) & "の兵糧がいなくなりました＠")
        Else
            att_hyo_btn.Text = "兵糧 - " & Att_dat.get_h_count
            ircSendPrivMessage(Microsoft.VisualBasic.Left(AttGroupe.Text, 1) & "＠兵糧残り－" & Att_dat.get_h_count)
        End If
    End Sub

    Private Sub def_hyo_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles def_hyo_btn.Click
        If Def_dat.del_h_count = 0 Then
            def_hyo_btn.Text = "兵糧 - " & Def_dat.get_h_count
            ircSendPrivMessage(Microsoft.VisualBasic.Left(DefGroupe.Text, 1) & "の兵糧がいなくなりました＠")
        Else
            def_hyo_btn.Text = "兵糧 - " & Def_dat.get_h_count
            ircSendPrivMessage(Microsoft.VisualBasic.Left(DefGroupe.Text, 1) & "＠兵糧残り－" & Def_dat.get_h_count)
        End If
    End Sub

    ''' <summary>
    ''' Restores the battle settings and labels to their load-time state. war_time becomes Nothing,
    ''' so a group battle started afterwards is not ended by MainTimer_Tick's minute check.
    ''' </summary>
    Private Sub ClrWarConfig_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClrWarConfig_btn.Click
        '戦闘設定を起動時の状態に戻す
        InitWarDat()
        Att_dat.set_t_count(0)
        Def_dat.set_t_count(0)
        Att_dat.set_name("未定義")
        Def_dat.set_name("未定義")
        war_time = Nothing

        att_boss_btn.Text = "大将 - 0"
        att_hyo_btn.Text = "兵糧 - 0"
        def_boss_btn.Text = "大将 - 0"
        def_hyo_btn.Text = "兵糧 - 0"
        war_place.Text = "戦闘場所"
        war_type.Text = "タイプ"
        AttGroupe.Text = "侵攻国"
        DefGroupe.Text = "防衛国"
        WarTime_Label.Text = "時間"
    End Sub

    ''' <summary>
    ''' Enter sends the box text through ircSendPrivMessage, so unlike msgSendBtn it is not echoed
    ''' to the debug window.
    ''' </summary>
    Private Sub SndMsgBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles SndMsgBox.KeyDown
        If e.KeyCode = Keys.Enter Then

            ircSendPrivMessage(SndMsgBox.Text)

            SndMsgBox.Text = ""
            SndMsgBox.Focus()

        End If

    End Sub

    Private Sub デバッグ窓ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles デバッグ窓ToolStripMenuItem.Click
        If デバッグ窓ToolStripMenuItem.Checked = False Then
            デバッグ窓ToolStripMenuItem.Checked = True
            DebugWind.Show()
        Else
            デバッグ窓ToolStripMenuItem.Checked = False
            DebugWind.Hide()
        End If
    End Sub

    ''' <summary>
    ''' Duel start button. It first checks that both countries and fighters are chosen and that the
    ''' countries differ, then runs the same Count_Status cycle as the group button. The attacker's
    ''' country is compared before the defender's list is checked for a selection.
    ''' </summary>
    Private Sub Solo_Start_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Solo_Start_Btn.Click

        If Att_Solo_KuniList.SelectedIndex = -1 Then
            MsgBox("侵攻側の国が設定されていません！")
            Exit Sub
        End If

        If Att_Solo_MenberList.SelectedIndex = -1 Then
            MsgBox("侵攻側の対戦者が設定されていません！")
            Exit Sub
        End If

        If Att_Solo_KuniList.SelectedItem = Def_Solo_KuniList.SelectedItem Then
            MsgBox("侵攻側と防衛がの国が一緒です！")
            Exit Sub
        End If

        If Def_Solo_KuniList.SelectedIndex = -1 Then
            MsgBox("防衛側の国が設定されていません!")
            Exit Sub
        End If

        If Def_Solo_MenberList.SelectedIndex = -1 Then
            MsgBox("防衛側の対戦者が設定されていません!")
            Exit Sub
        End If

        ' Duels always run with a 10-minute limit, whatever war_time held before.
        war_time = "10"
        WarTime_Label.Text = "10分"

        warType_fg = WAR_IKKIUTI

        Dim tmp_str As String

        Select Case Count_Status
            Case "待機中"
                CounDown_sub_cnt = 0
                CounDown_cnt = 5

                'メインタイマー実行
                MainTimer.Enabled = True
                ircSendPrivMessage("＠" & Att_Solo_MenberList.SelectedItem & "　VS　" & Def_Solo_MenberList.SelectedItem)
                ircSendPrivMessage(CStr(CounDown_cnt))

                'タイマー生成
                counter = New System.Diagnostics.Stopwatch

                'ボタン設定　Text:カウントアップ
                Solo_Start_Btn.BackColor = Color.DeepPink
                Solo_Start_Btn.Text = "終　了"
                Count_Status = "カウントダウン中"

            Case "カウントダウン中"
                'タイマー停止
                MainTimer.Enabled = False

                ircSendPrivMessage("＠カウントダウンを中断しました")

                'ボタン設定　Text:開　始
                Count_Status = "待機中"
                Solo_Start_Btn.Text = "開　始"
                Solo_Start_Btn.BackColor = Color.Aqua

            ' Stopping while timing asks the operator for the winner in setSoloResult_Wnd and
            ' reports it as WinType 1, so Check_WarResult names a winner rather than a draw.
            Case "計測中"
                war_end_time = MainTaime_Label.Text

                ircSendPrivMessage("＠勝負あり！")


                setSoloResult_Wnd.ShowDialog(Me)
                tmp_str = setSoloResult_Wnd.Get_Result()
                setSoloResult_Wnd.Dispose()

                Check_WarResult(warType_fg, 1, tmp_str)

                'ボタン設定　Text:開　始
                Solo_Start_Btn.Text = "開　始"
                Solo_Start_Btn.BackColor = Color.Aqua
        End Select
    End Sub

    ''' <summary>
    ''' Loads the fighter list for the chosen country from a Shift-JIS text file in the startup
    ''' folder, one name per line. Any read error is shown and the list stays as far as it got.
    ''' </summary>
    Private Sub Att_Solo_KuniList_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Att_Solo_KuniList.SelectedValueChanged
        Dim curDir As String = System.Windows.Forms.Application.StartupPath
        Dim currentEnc As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift-JIS") 'エンコーディングを指定
        Dim listFile As String = ""

        Select Case Att_Solo_KuniList.SelectedItem
            Case "魏"
                listFile = curDir & "\gi_member_list.txt"
            Case "呉"
                listFile = curDir & "\go_member_list.txt"
            Case "蜀"
                listFile = curDir & "\syk_member_list.txt"
        End Select
        If listFile = "" Then
            Exit Sub
        End If

        Try

            Att_Solo_MenberList.Items.Clear()
            Dim SR As System.IO.StreamReader = New System.IO.StreamReader(listFile, currentEnc)

            Do While (SR.Peek <> -1)
                Att_Solo_MenberList.Items.Add(SR.ReadLine())
            Loop
            SR.Close()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' Preselects the first name so the duel checks pass without an explicit choice.
        If Att_Solo_MenberList.Items.Count > 0 Then Att_Solo_MenberList.SelectedIndex = 0
    End Sub

    Private Sub Def_Solo_KuniList_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Def_Solo_KuniList.SelectedValueChanged
        Dim curDir As String = System.Windows.Forms.Application.StartupPath
        Dim currentEnc As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift-JIS") 'エンコーディングを指定
        Dim listFile As String = ""

        Select Case Def_Solo_KuniList.SelectedItem
            Case "魏"
                listFile = curDir & "\gi_member_list.txt"
            Case "呉"
                listFile = curDir & "\go_member_list.txt"
            Case "蜀"
                listFile = curDir & "\syk_member_list.txt"
        End Select
        If listFile = "" Then
            Exit Sub
        End If

        ' Mirror of the attacker's list handler, except that the list is cleared before the Try.
        Def_Solo_MenberList.Items.Clear()
        Try

            Dim SR As System.IO.StreamReader = New System.IO.StreamReader(listFile, currentEnc)

            Do While (SR.Peek <> -1)
                Def_Solo_MenberList.Items.Add(SR.ReadLine())
            Loop
            SR.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        If Def_Solo_MenberList.Items.Count > 0 Then Def_Solo_MenberList.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Three-way start button with a 30-minute limit. When idle it loads the six counts from the
    ''' boxes. Any parse failure, such as an empty box, shows the message and stops before any state
    ''' changes.
    ''' </summary>
    Private Sub Mitu_Start_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mitu_Start_Btn.Click
        warType_fg = WAR_MITUDOMOE
        war_time = "30"
        WarTime_Label.Text = "30分"
        Dim tmp_str As String

        Select Case Count_Status
            Case "待機中"
                Try
                    Gi_Mitu_dat.Set_T_Count(Integer.Parse(Mitu_Gi_T.Text))
                    Gi_Mitu_dat.Set_H_Count(Integer.Parse(Mitu_Gi_H.Text))

                    Go_Mitu_dat.Set_T_Count(Integer.Parse(Mitu_Go_T.Text))
                    Go_Mitu_dat.Set_H_Count(Integer.Parse(Mitu_Go_H.Text))

                    Syk_Mitu_dat.Set_T_Count(Integer.Parse(Mitu_Syk_T.Text))
                    Syk_Mitu_dat.Set_H_Count(Integer.Parse(Mitu_Syk_H.Text))
                Catch ex As Exception
                    MsgBox(ex.Message)
                    Exit Sub
                End Try

                ' All three sides start active, and CheckRecMsg ends the battle when only one
                ' remains.
                Mitu_res_cnt = 3

                Mitu_Active_fg.Gi = True
                Mitu_Active_fg.Go = True
                Mitu_Active_fg.Syk = True

                CounDown_sub_cnt = 0
                CounDown_cnt = 5

                MainTimer.Enabled = True
                ircSendPrivMessage("＠三つ巴")
                ircSendPrivMessage(CStr(CounDown_cnt))

                'タイマー生成
                counter = New System.Diagnostics.Stopwatch

                'ボタン設定　Text:カウントアップ
                Mitu_Start_Btn.BackColor = Color.DeepPink
                Mitu_Start_Btn.Text = "終　了"
                Count_Status = "カウントダウン中"

            Case "カウントダウン中"
                'タイマー停止
                MainTimer.Enabled = False

                ircSendPrivMessage("＠カウントダウンを中断しました")

                'ボタン設定　Text:開　始
                Count_Status = "待機中"
                Mitu_Start_Btn.Text = "開　始"
                Mitu_Start_Btn.BackColor = Color.Aqua

            ' Stopping while timing lets the operator choose the winner in MituResult, reported as
            ' WinType 1.
            Case "計測中"
                war_end_time = MainTaime_Label.Text

                ircSendPrivMessage("＠勝負あり！")

                MituResult.ShowDialog(Me)
                tmp_str = MituResult.Get_Result()
                MituResult.Dispose()

                Check_WarResult(warType_fg, 1, tmp_str)

                'ボタン設定　Text:開　始
                Mitu_Start_Btn.Text = "開　始"
                Mitu_Start_Btn.BackColor = Color.Aqua
        End Select
    End Sub

    ''' <summary>
    ''' Only digits and Backspace can be typed into the count boxes, so Integer.Parse in
    ''' Mitu_Start_Btn_Click normally sees digits or an empty box.
    ''' </summary>
    Private Sub Mitu_Gi_T_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Mitu_Gi_T.KeyPress
        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And _
            e.KeyChar <> vbBack Then

            'イベントをキャンセルする
            e.Handled = True
        End If
    End Sub

    Private Sub Mitu_Gi_H_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Mitu_Gi_H.KeyPress
        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And _
            e.KeyChar <> vbBack Then


            e.Handled = True
        End If
    End Sub

    Private Sub Mitu_Go_T_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Mitu_Go_T.KeyPress
        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And _
            e.KeyChar <> vbBack Then


            e.Handled = True
        End If
    End Sub

    Private Sub Mitu_Go_H_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Mitu_Go_H.KeyPress
        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And _
            e.KeyChar <> vbBack Then


            e.Handled = True
        End If
    End Sub

    Private Sub Mitu_Syk_T_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Mitu_Syk_T.KeyPress
        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And _
            e.KeyChar <> vbBack Then


            e.Handled = True
        End If
    End Sub

    Private Sub Mitu_Syk_H_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Mitu_Syk_H.KeyPress
        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And _
            e.KeyChar <> vbBack Then


            e.Handled = True
        End If
    End Sub

    Private Sub 反応文字設定ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 反応文字設定ToolStripMenuItem.Click
        MessageConfig.Show()
    End Sub

    ''' <summary>
    ''' Announces that one side in a three-way battle must withdraw. This only sends a message and
    ''' does not change Mitu_Active_fg or Mitu_res_cnt.
    ''' </summary>
    Private Sub Gi_Stop_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Gi_Stop_Btn.Click
        ircSendPrivMessage("＠魏終了、撤退下さい！")
    End Sub

    Private Sub Go_Stop_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Go_Stop_Btn.Click
        ircSendPrivMessage("＠呉終了、撤退下さい！")
    End Sub

    Private Sub Syk_Stop_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Syk_Stop_Btn.Click
        ircSendPrivMessage("＠蜀終了、撤退下さい！")
    End Sub

    ''' <summary>
    ''' Manual disconnect, taken only when ConnectStatus compares equal to 1.
    ''' </summary>
    Private Sub 切断ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 切断ToolStripMenuItem.Click
        If ConnectStatus = 1 Then
            DisConnect_IRC()
        End If
    End Sub

    ''' <summary>
    ''' Runs only while the TCP client is connected. It disables buttons, whitens the battle
    ''' buttons, stops the keep-alive and closes the client. It then clears RecThread_Stat so
    ''' doWork's loop ends, and aborts workerThread. Errors are only shown.
    ''' </summary>
    Private Sub DisConnect_IRC()
        With objTcpClient
            Try
                If objTcpClient.Connected = True Then

                    SetBtnMode(0)

                    ConnectStatus = 0
                    SndMsgBox.Text = "未接続"

                    Start_btn.BackColor = Color.White
                    att_boss_btn.BackColor = Color.White
                    att_hyo_btn.BackColor = Color.White
                    att_ocu_btn.BackColor = Color.White
                    def_boss_btn.BackColor = Color.White
                    def_hyo_btn.BackColor = Color.White
                    def_ocu_btn.BackColor = Color.White

                    ircPingTimer.Stop()
                    objTcpClient.Close()
                    RecThread_Stat = "0"
                    workerThread.Abort()

                End If

            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End With
    End Sub
End Class
