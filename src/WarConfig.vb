Option Strict Off
Option Explicit On
Imports System.Windows.Forms
Public Class WarConfig

    '野外戦の場所を入力
    Private FieldWar_tab() As String = {"祁山の戦い", "五丈原の戦い", "天水の戦い", "安定の戦い", "乗山の戦い", _
                            "弘農の戦い", "官都の戦い", "平原の戦い", "宛の戦い", "寿春の戦い", _
                            "小沛の戦い", "新野の戦い", "漢中の戦い", "江州の戦い", "夷陵の戦い", _
                            "長坂の戦い", "赤壁の戦い", "建寧の戦い", "零陵の戦い", "武陵の戦い", _
                            "交趾の戦い", "長沙の戦い", "呉の戦い", "石亭の戦い", "徐州の戦い"}


    ''' <summary>
    ''' The steps run in this order: check the selections, check that each text box has text, parse
    ''' the numbers, check the place, and only then write to KeisokuMain and close.
    ''' </summary>
    Private Sub ConfigSet_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConfigSet_Btn.Click

        Dim hyouka_ko, hyouka_otu As Integer
        Dim hyouka_var As Integer
        Dim att_total, att_king, def_total, def_king As Integer


        '入力チェック
        If AttCountry_ListBox.SelectedIndex = -1 Then
            MsgBox("侵攻側の国が設定されていません！")
            Exit Sub
        End If
        If DefCountry_ListBox.SelectedIndex = -1 Then
            MsgBox("防衛側の国が設定されていません！")
            Exit Sub
        End If
        ' An attack by a country on itself is refused by comparing the two selected items.
        If AttCountry_ListBox.SelectedItem = DefCountry_ListBox.SelectedItem Then
            MsgBox("侵攻側と防衛側の国が同じです!")
            Exit Sub
        End If
        ' In VB an empty string equals Nothing, so a cleared text box is caught here as well as an
        ' unset one.
        If AttTotal_TextBox.Text = Nothing Then
            MsgBox("侵攻側の戦力数が設定されていません！")
            Exit Sub
        End If
        If AttHyourou_TextBox.Text = Nothing Then
            MsgBox("侵攻側の兵糧数が設定されていません！")
            Exit Sub
        End If
        If DefTotal_TextBox.Text = Nothing Then
            MsgBox("防衛側の戦力数が設定されていません！")
            Exit Sub
        End If
        If DefHyourou_TextBox.Text = Nothing Then
            MsgBox("防衛側の兵糧数が設定されていません！")
            Exit Sub
        End If
        If AttKing_TextBox.Text = Nothing Then
            MsgBox("攻撃側の大将数が設定されていません！")
            Exit Sub
        End If
        If DefKing_TextBox.Text = Nothing Then
            MsgBox("防衛側の大将数が設定されていません！")
            Exit Sub
        End If

        ' The KeyPress handlers let only digits and backspace through. Pasted text or a digit
        ' string beyond the Integer range shows the error, and the dialog stays.
        Try
            att_total = Integer.Parse(AttTotal_TextBox.Text)
            hyouka_ko = Integer.Parse(AttHyourou_TextBox.Text)
            def_total = Integer.Parse(DefTotal_TextBox.Text)
            hyouka_otu = Integer.Parse(DefHyourou_TextBox.Text)
            att_king = Integer.Parse(AttKing_TextBox.Text)
            def_king = Integer.Parse(DefKing_TextBox.Text)
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try

        ' A missing place exits before anything is written to KeisokuMain.
        If CityWarCheck.Checked Then
            '入力チェック
            If CityWar_ListBox.SelectedIndex = -1 Then
                MsgBox("市街戦の設定がされていません！")
                Exit Sub
            End If
            KeisokuMain.war_type.Text = "市街戦"
            KeisokuMain.war_place.Text = CityWar_ListBox.SelectedItem
        Else
            If FieldWar_ListBox.SelectedIndex = -1 Then
                MsgBox("野戦の設定がされていません！")
                Exit Sub
            End If
            KeisokuMain.war_type.Text = "野戦"
            KeisokuMain.war_place.Text = FieldWar_tab(FieldWar_ListBox.SelectedIndex) & "　戦地：" & FieldWar_ListBox.SelectedIndex + 1
        End If

        '構造体と表示メイン画面にセット
        '侵攻側
        KeisokuMain.Att_dat.set_f_count(att_total)
        KeisokuMain.Att_dat.set_h_count(hyouka_ko)
        KeisokuMain.att_hyo_btn.Text = "兵糧 - " & hyouka_ko

        '防衛側
        KeisokuMain.Def_dat.set_f_count(def_total)
        KeisokuMain.Def_dat.set_h_count(hyouka_otu)
        KeisokuMain.def_hyo_btn.Text = "兵糧 - " & hyouka_otu

        ' The battle time depends only on the gap between the two total strengths. For example, 12
        ' against 7 gives 5, which is over 4, so 15 minutes. 10 against 6 gives 4, so 20 minutes.
        ' war_time is kept as the string "15" or "20".
        hyouka_var = Math.Abs(att_total - def_total)
        If hyouka_var > 4 Then
            KeisokuMain.war_time = "15"
            KeisokuMain.WarTime_Label.Text = "15分"

        Else
            KeisokuMain.war_time = "20"
            KeisokuMain.WarTime_Label.Text = "20分"
        End If

        '侵攻側大将数
        KeisokuMain.Att_dat.set_t_count(att_king)

        KeisokuMain.att_boss_btn.Text = "大将 - " & att_king

        '防衛側大将数
        KeisokuMain.Def_dat.set_t_count(def_king)

        KeisokuMain.def_boss_btn.Text = "大将 - " & def_king


        KeisokuMain.Att_dat.set_name(AttCountry_ListBox.SelectedItem)

        KeisokuMain.Def_dat.set_name(DefCountry_ListBox.SelectedItem)

        ' These labels use the raw box text, not the parsed number, so "007" is shown as typed
        ' while the stored count is 7.
        KeisokuMain.AttGroupe.Text = AttCountry_ListBox.SelectedItem & "－" & AttTotal_TextBox.Text
        KeisokuMain.DefGroupe.Text = DefCountry_ListBox.SelectedItem & "－" & DefTotal_TextBox.Text

        '国名の色付け
        KeisokuMain.Set_WarBtn(AttCountry_ListBox.SelectedItem, "侵攻")
        ' Set_WarBtn is called once for each side, with that side's country and role label.
        KeisokuMain.Set_WarBtn(DefCountry_ListBox.SelectedItem, "防衛")


        '画面
        Me.Close()

    End Sub

    ''' <summary>
    ''' Fills the form from KeisokuMain's current state. Option Strict Off lets the Integer counts
    ''' go straight into the Text properties.
    ''' </summary>
    Private Sub WarConfig_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '設定済みの情報設定
        AttTotal_TextBox.Text = WindowsApplication1.KeisokuMain.Att_dat.get_f_count()
        AttHyourou_TextBox.Text = WindowsApplication1.KeisokuMain.Att_dat.get_h_count()
        DefTotal_TextBox.Text = WindowsApplication1.KeisokuMain.Def_dat.get_f_count()
        DefHyourou_TextBox.Text = WindowsApplication1.KeisokuMain.Def_dat.get_h_count()

        '国名
        If Not (WindowsApplication1.KeisokuMain.Att_dat.get_name() = "未定義") Then
            AttCountry_ListBox.Text = WindowsApplication1.KeisokuMain.Att_dat.get_name()
        Else
            AttCountry_ListBox.Text = "魏"
        End If

        If Not (WindowsApplication1.KeisokuMain.Def_dat.get_name() = "未定義") Then
            DefCountry_ListBox.Text = WindowsApplication1.KeisokuMain.Def_dat.get_name()
        Else
            DefCountry_ListBox.Text = "呉"
        End If

        ' "戦闘場所" is the main screen's text while no place has been set. In that case the form
        ' opens in city mode with a prompt in the list box.
        If Not (WindowsApplication1.KeisokuMain.war_place.Text = "戦闘場所") Then


            If WindowsApplication1.KeisokuMain.war_type.Text = "市街戦" Then
                Call ConfigCityWar()
                CityWar_ListBox.Text = WindowsApplication1.KeisokuMain.war_place.Text
            Else
                Call ConfigFieldWar()
                Dim tab() As Object
                Dim war_num As Object
                tab = Split(WindowsApplication1.KeisokuMain.war_place.Text, "：")

                war_num = Integer.Parse(tab(1))
                FieldWar_TexBox.Text = FieldWar_tab(war_num - 1)
                ' Selecting by text raises SelectedValueChanged, which fills the name box again
                ' from the same table.
                FieldWar_ListBox.Text = war_num

            End If
        Else
            Call ConfigCityWar()
            CityWar_ListBox.Text = "戦闘場所を設定下さい"

        End If

    End Sub
    ''' <summary>
    ''' The two check boxes are set in code so that they act as one pair: city mode enables the city
    ''' list and the attack/defence pair, and disables the field inputs. ConfigFieldWar does the
    ''' reverse.
    ''' </summary>
    Private Sub ConfigCityWar()

        CityWarCheck.Checked = True
        CityWar_ListBox.Enabled = True
        WarAtt_Check.Enabled = True
        WarDef_Check.Enabled = True

        FieldWarCheck.Checked = False
        FieldWar_ListBox.Enabled = False
        FieldWar_TexBox.Enabled = False

    End Sub
    Private Sub CityWarCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CityWarCheck.Click

        Call ConfigCityWar()

    End Sub
    Private Sub ConfigFieldWar()

        CityWarCheck.Checked = False
        CityWar_ListBox.Enabled = False
        WarAtt_Check.Enabled = False
        WarDef_Check.Enabled = False

        FieldWarCheck.Checked = True
        FieldWar_ListBox.Enabled = True
        FieldWar_TexBox.Enabled = True

    End Sub
    Private Sub FieldWarCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FieldWarCheck.Click

        Call ConfigFieldWar()

    End Sub

    '###########################################################################################'
    ' 名称        ： 　AttTotal_TextBox_KeyPress                                                 '
    ' 機能        ：  攻撃側 数字のみの入力をチェック                                            '
    '###########################################################################################'
    Private Sub AttTotal_TextBox_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles AttTotal_TextBox.KeyPress, AttKing_TextBox.KeyPress, DefKing_TextBox.KeyPress
        ' Any character outside "0" to "9" is discarded, except backspace, which stays so the user
        ' can edit. This one handler covers three boxes, and the handlers below repeat the same
        ' test for the other three.
        If ((e.KeyChar < "0"c Or "9"c < e.KeyChar) And e.KeyChar <> vbBack) Then
            e.Handled = True
        End If
    End Sub

    Private Sub AttHyourou_TextBox_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles AttHyourou_TextBox.KeyPress
        If ((e.KeyChar < "0"c Or "9"c < e.KeyChar) And e.KeyChar <> vbBack) Then
            e.Handled = True
        End If
    End Sub

    Private Sub DefHyourou_TextBox_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DefHyourou_TextBox.KeyPress
        If ((e.KeyChar < "0"c Or "9"c < e.KeyChar) And e.KeyChar <> vbBack) Then
            e.Handled = True
        End If
    End Sub


    Private Sub DefTotal_TextBox_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DefTotal_TextBox.KeyPress

        If ((e.KeyChar < "0"c Or "9"c < e.KeyChar) And e.KeyChar <> vbBack) Then
            e.Handled = True
        End If
    End Sub


    ''' <summary>
    ''' Clicking either box checks it and unchecks the other, so exactly one stays checked after a
    ''' click.
    ''' </summary>
    Private Sub WarAtt_Check_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles WarAtt_Check.Click
        WarDef_Check.Checked = False
        WarAtt_Check.Checked = True
    End Sub

    Private Sub WarDef_Check_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles WarDef_Check.Click
        WarDef_Check.Checked = True
        WarAtt_Check.Checked = False
    End Sub

    Private Sub FieldWar_ListBox_SelectedIndexChanged_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles FieldWar_ListBox.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Keeps the name box in step with the chosen field number, using the same index-to-name
    ''' mapping as the click handler.
    ''' </summary>
    Private Sub FieldWar_ListBox_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FieldWar_ListBox.SelectedValueChanged
        FieldWar_TexBox.Text = FieldWar_tab(FieldWar_ListBox.SelectedIndex)
    End Sub


    Private Sub AttTotal_TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AttTotal_TextBox.TextChanged

    End Sub
End Class
