<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class KeisokuMain
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.MainTimer = New System.Windows.Forms.Timer(Me.components)
        Me.AttGroupe = New System.Windows.Forms.GroupBox()
        Me.att_ocu_btn = New System.Windows.Forms.Button()
        Me.att_ocu_time = New System.Windows.Forms.Label()
        Me.att_hyo_btn = New System.Windows.Forms.Button()
        Me.att_boss_btn = New System.Windows.Forms.Button()
        Me.DefGroupe = New System.Windows.Forms.GroupBox()
        Me.def_ocu_btn = New System.Windows.Forms.Button()
        Me.def_ocu_time = New System.Windows.Forms.Label()
        Me.def_hyo_btn = New System.Windows.Forms.Button()
        Me.def_boss_btn = New System.Windows.Forms.Button()
        Me.Start_btn = New System.Windows.Forms.Button()
        Me.MainTaime_Label = New System.Windows.Forms.Label()
        Me.war_place = New System.Windows.Forms.Label()
        Me.war_type = New System.Windows.Forms.Label()
        Me.att_timer = New System.Windows.Forms.Timer(Me.components)
        Me.def_timer = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.メニューToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.接続設定ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.切断ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.戦闘設定ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.反応文字設定ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.常に手前ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.デバッグ窓ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SndMsgBox = New System.Windows.Forms.TextBox()
        Me.msgSendBtn = New System.Windows.Forms.Button()
        Me.Shout1 = New System.Windows.Forms.Button()
        Me.Shout3 = New System.Windows.Forms.Button()
        Me.Shout2 = New System.Windows.Forms.Button()
        Me.Shout4 = New System.Windows.Forms.Button()
        Me.ircPingTimer = New System.Windows.Forms.Timer(Me.components)
        Me.ClrWarConfig_btn = New System.Windows.Forms.Button()
        Me.WarTime_Label = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.WarTab = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Def_Solo_MenberList = New System.Windows.Forms.ComboBox()
        Me.Att_Solo_MenberList = New System.Windows.Forms.ComboBox()
        Me.Def_Solo_KuniList = New System.Windows.Forms.ComboBox()
        Me.Att_Solo_KuniList = New System.Windows.Forms.ComboBox()
        Me.Solo_Start_Btn = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Syk_Stop_Btn = New System.Windows.Forms.Button()
        Me.Go_Stop_Btn = New System.Windows.Forms.Button()
        Me.Gi_Stop_Btn = New System.Windows.Forms.Button()
        Me.Mitu_Start_Btn = New System.Windows.Forms.Button()
        Me.Mitu_Syk_Group = New System.Windows.Forms.GroupBox()
        Me.Mitu_Syk_H = New System.Windows.Forms.TextBox()
        Me.Mitu_Syk_T = New System.Windows.Forms.TextBox()
        Me.Mitu_Hyourou_Label3 = New System.Windows.Forms.Label()
        Me.Mitu_Taisho_Label3 = New System.Windows.Forms.Label()
        Me.Mitu_Go_Group = New System.Windows.Forms.GroupBox()
        Me.Mitu_Go_H = New System.Windows.Forms.TextBox()
        Me.Mitu_Go_T = New System.Windows.Forms.TextBox()
        Me.Mitu_Hyourou_Label2 = New System.Windows.Forms.Label()
        Me.Mitu_Taisho_Label2 = New System.Windows.Forms.Label()
        Me.Mitu_Gi_Group = New System.Windows.Forms.GroupBox()
        Me.Mitu_Gi_H = New System.Windows.Forms.TextBox()
        Me.Mitu_Gi_T = New System.Windows.Forms.TextBox()
        Me.Mitu_Hyourou_Label1 = New System.Windows.Forms.Label()
        Me.Mitu_Taisho_Label1 = New System.Windows.Forms.Label()
        Me.Time_Label = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.AttGroupe.SuspendLayout()
        Me.DefGroupe.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.WarTab.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.Mitu_Syk_Group.SuspendLayout()
        Me.Mitu_Go_Group.SuspendLayout()
        Me.Mitu_Gi_Group.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainTimer
        '
        '
        'AttGroupe
        '
        Me.AttGroupe.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.AttGroupe.Controls.Add(Me.att_ocu_btn)
        Me.AttGroupe.Controls.Add(Me.att_ocu_time)
        Me.AttGroupe.Controls.Add(Me.att_hyo_btn)
        Me.AttGroupe.Controls.Add(Me.att_boss_btn)
        Me.AttGroupe.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.AttGroupe.Location = New System.Drawing.Point(0, 2)
        Me.AttGroupe.Name = "AttGroupe"
        Me.AttGroupe.Size = New System.Drawing.Size(88, 152)
        Me.AttGroupe.TabIndex = 1
        Me.AttGroupe.TabStop = False
        Me.AttGroupe.Text = "侵攻国"
        '
        'att_ocu_btn
        '
        Me.att_ocu_btn.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.att_ocu_btn.Location = New System.Drawing.Point(4, 113)
        Me.att_ocu_btn.Name = "att_ocu_btn"
        Me.att_ocu_btn.Size = New System.Drawing.Size(80, 30)
        Me.att_ocu_btn.TabIndex = 3
        Me.att_ocu_btn.Text = "占領開始"
        Me.att_ocu_btn.UseVisualStyleBackColor = False
        '
        'att_ocu_time
        '
        Me.att_ocu_time.AutoSize = True
        Me.att_ocu_time.Font = New System.Drawing.Font("HG丸ｺﾞｼｯｸM-PRO", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.att_ocu_time.Location = New System.Drawing.Point(14, 93)
        Me.att_ocu_time.Name = "att_ocu_time"
        Me.att_ocu_time.Size = New System.Drawing.Size(64, 16)
        Me.att_ocu_time.TabIndex = 2
        Me.att_ocu_time.Text = "00:00"
        '
        'att_hyo_btn
        '
        Me.att_hyo_btn.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.att_hyo_btn.Location = New System.Drawing.Point(4, 57)
        Me.att_hyo_btn.Name = "att_hyo_btn"
        Me.att_hyo_btn.Size = New System.Drawing.Size(80, 30)
        Me.att_hyo_btn.TabIndex = 1
        Me.att_hyo_btn.Text = "兵糧 - 0"
        Me.att_hyo_btn.UseVisualStyleBackColor = False
        '
        'att_boss_btn
        '
        Me.att_boss_btn.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.att_boss_btn.Location = New System.Drawing.Point(4, 23)
        Me.att_boss_btn.Name = "att_boss_btn"
        Me.att_boss_btn.Size = New System.Drawing.Size(80, 30)
        Me.att_boss_btn.TabIndex = 0
        Me.att_boss_btn.Text = "大将 - 0"
        Me.att_boss_btn.UseVisualStyleBackColor = False
        '
        'DefGroupe
        '
        Me.DefGroupe.Controls.Add(Me.def_ocu_btn)
        Me.DefGroupe.Controls.Add(Me.def_ocu_time)
        Me.DefGroupe.Controls.Add(Me.def_hyo_btn)
        Me.DefGroupe.Controls.Add(Me.def_boss_btn)
        Me.DefGroupe.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DefGroupe.Location = New System.Drawing.Point(183, 2)
        Me.DefGroupe.Name = "DefGroupe"
        Me.DefGroupe.Size = New System.Drawing.Size(88, 152)
        Me.DefGroupe.TabIndex = 2
        Me.DefGroupe.TabStop = False
        Me.DefGroupe.Text = "防衛国"
        '
        'def_ocu_btn
        '
        Me.def_ocu_btn.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.def_ocu_btn.Location = New System.Drawing.Point(4, 114)
        Me.def_ocu_btn.Name = "def_ocu_btn"
        Me.def_ocu_btn.Size = New System.Drawing.Size(80, 30)
        Me.def_ocu_btn.TabIndex = 3
        Me.def_ocu_btn.Text = "占領開始"
        Me.def_ocu_btn.UseVisualStyleBackColor = False
        '
        'def_ocu_time
        '
        Me.def_ocu_time.AutoSize = True
        Me.def_ocu_time.Font = New System.Drawing.Font("HG丸ｺﾞｼｯｸM-PRO", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.def_ocu_time.Location = New System.Drawing.Point(11, 94)
        Me.def_ocu_time.Name = "def_ocu_time"
        Me.def_ocu_time.Size = New System.Drawing.Size(64, 16)
        Me.def_ocu_time.TabIndex = 2
        Me.def_ocu_time.Text = "00:00"
        '
        'def_hyo_btn
        '
        Me.def_hyo_btn.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.def_hyo_btn.Location = New System.Drawing.Point(3, 57)
        Me.def_hyo_btn.Name = "def_hyo_btn"
        Me.def_hyo_btn.Size = New System.Drawing.Size(80, 30)
        Me.def_hyo_btn.TabIndex = 1
        Me.def_hyo_btn.Text = "兵糧 - 0"
        Me.def_hyo_btn.UseVisualStyleBackColor = False
        '
        'def_boss_btn
        '
        Me.def_boss_btn.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.def_boss_btn.Location = New System.Drawing.Point(3, 23)
        Me.def_boss_btn.Name = "def_boss_btn"
        Me.def_boss_btn.Size = New System.Drawing.Size(80, 30)
        Me.def_boss_btn.TabIndex = 0
        Me.def_boss_btn.Text = "大将 - 0"
        Me.def_boss_btn.UseVisualStyleBackColor = False
        '
        'Start_btn
        '
        Me.Start_btn.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Start_btn.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Start_btn.Location = New System.Drawing.Point(90, 6)
        Me.Start_btn.Name = "Start_btn"
        Me.Start_btn.Size = New System.Drawing.Size(91, 45)
        Me.Start_btn.TabIndex = 3
        Me.Start_btn.Text = "開　始"
        Me.Start_btn.UseVisualStyleBackColor = False
        '
        'MainTaime_Label
        '
        Me.MainTaime_Label.AutoSize = True
        Me.MainTaime_Label.Font = New System.Drawing.Font("HG丸ｺﾞｼｯｸM-PRO", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MainTaime_Label.ForeColor = System.Drawing.Color.Blue
        Me.MainTaime_Label.Location = New System.Drawing.Point(102, 53)
        Me.MainTaime_Label.Name = "MainTaime_Label"
        Me.MainTaime_Label.Size = New System.Drawing.Size(83, 21)
        Me.MainTaime_Label.TabIndex = 4
        Me.MainTaime_Label.Text = "00:00"
        '
        'war_place
        '
        Me.war_place.AutoSize = True
        Me.war_place.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.war_place.Location = New System.Drawing.Point(81, 33)
        Me.war_place.Name = "war_place"
        Me.war_place.Size = New System.Drawing.Size(71, 15)
        Me.war_place.TabIndex = 5
        Me.war_place.Text = "戦闘場所"
        '
        'war_type
        '
        Me.war_type.AutoSize = True
        Me.war_type.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.war_type.Location = New System.Drawing.Point(2, 33)
        Me.war_type.Name = "war_type"
        Me.war_type.Size = New System.Drawing.Size(42, 15)
        Me.war_type.TabIndex = 6
        Me.war_type.Text = "タイプ"
        '
        'att_timer
        '
        '
        'def_timer
        '
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.メニューToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(276, 24)
        Me.MenuStrip1.TabIndex = 7
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'メニューToolStripMenuItem
        '
        Me.メニューToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.接続設定ToolStripMenuItem, Me.切断ToolStripMenuItem, Me.戦闘設定ToolStripMenuItem, Me.反応文字設定ToolStripMenuItem, Me.常に手前ToolStripMenuItem, Me.デバッグ窓ToolStripMenuItem})
        Me.メニューToolStripMenuItem.Name = "メニューToolStripMenuItem"
        Me.メニューToolStripMenuItem.Size = New System.Drawing.Size(52, 20)
        Me.メニューToolStripMenuItem.Text = "メニュー"
        '
        '接続設定ToolStripMenuItem
        '
        Me.接続設定ToolStripMenuItem.Name = "接続設定ToolStripMenuItem"
        Me.接続設定ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.接続設定ToolStripMenuItem.Text = "接続設定"
        '
        '切断ToolStripMenuItem
        '
        Me.切断ToolStripMenuItem.Name = "切断ToolStripMenuItem"
        Me.切断ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.切断ToolStripMenuItem.Text = "切断"
        '
        '戦闘設定ToolStripMenuItem
        '
        Me.戦闘設定ToolStripMenuItem.Name = "戦闘設定ToolStripMenuItem"
        Me.戦闘設定ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.戦闘設定ToolStripMenuItem.Text = "戦闘設定"
        '
        '反応文字設定ToolStripMenuItem
        '
        Me.反応文字設定ToolStripMenuItem.Name = "反応文字設定ToolStripMenuItem"
        Me.反応文字設定ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.反応文字設定ToolStripMenuItem.Text = "反応文字設定"
        '
        '常に手前ToolStripMenuItem
        '
        Me.常に手前ToolStripMenuItem.Name = "常に手前ToolStripMenuItem"
        Me.常に手前ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.常に手前ToolStripMenuItem.Text = "常に手前"
        '
        'デバッグ窓ToolStripMenuItem
        '
        Me.デバッグ窓ToolStripMenuItem.Name = "デバッグ窓ToolStripMenuItem"
        Me.デバッグ窓ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.デバッグ窓ToolStripMenuItem.Text = "デバッグ窓"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(45, 20)
        Me.AboutToolStripMenuItem.Text = "about"
        '
        'SndMsgBox
        '
        Me.SndMsgBox.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SndMsgBox.Location = New System.Drawing.Point(1, 262)
        Me.SndMsgBox.Name = "SndMsgBox"
        Me.SndMsgBox.Size = New System.Drawing.Size(217, 22)
        Me.SndMsgBox.TabIndex = 8
        Me.SndMsgBox.Text = "未接続"
        '
        'msgSendBtn
        '
        Me.msgSendBtn.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msgSendBtn.Location = New System.Drawing.Point(220, 260)
        Me.msgSendBtn.Name = "msgSendBtn"
        Me.msgSendBtn.Size = New System.Drawing.Size(52, 24)
        Me.msgSendBtn.TabIndex = 9
        Me.msgSendBtn.Text = "送信"
        Me.msgSendBtn.UseVisualStyleBackColor = True
        '
        'Shout1
        '
        Me.Shout1.Location = New System.Drawing.Point(90, 52)
        Me.Shout1.Name = "Shout1"
        Me.Shout1.Size = New System.Drawing.Size(90, 20)
        Me.Shout1.TabIndex = 10
        Me.Shout1.Text = "人数報告"
        Me.Shout1.UseVisualStyleBackColor = True
        '
        'Shout3
        '
        Me.Shout3.Location = New System.Drawing.Point(90, 92)
        Me.Shout3.Name = "Shout3"
        Me.Shout3.Size = New System.Drawing.Size(90, 20)
        Me.Shout3.TabIndex = 11
        Me.Shout3.Text = "準備どう？"
        Me.Shout3.UseVisualStyleBackColor = True
        '
        'Shout2
        '
        Me.Shout2.Location = New System.Drawing.Point(90, 72)
        Me.Shout2.Name = "Shout2"
        Me.Shout2.Size = New System.Drawing.Size(90, 20)
        Me.Shout2.TabIndex = 12
        Me.Shout2.Text = "審判準備"
        Me.Shout2.UseVisualStyleBackColor = True
        '
        'Shout4
        '
        Me.Shout4.Location = New System.Drawing.Point(90, 112)
        Me.Shout4.Name = "Shout4"
        Me.Shout4.Size = New System.Drawing.Size(90, 20)
        Me.Shout4.TabIndex = 13
        Me.Shout4.Text = "終了です！"
        Me.Shout4.UseVisualStyleBackColor = True
        '
        'ircPingTimer
        '
        Me.ircPingTimer.Interval = 10000
        '
        'ClrWarConfig_btn
        '
        Me.ClrWarConfig_btn.Location = New System.Drawing.Point(90, 133)
        Me.ClrWarConfig_btn.Name = "ClrWarConfig_btn"
        Me.ClrWarConfig_btn.Size = New System.Drawing.Size(90, 20)
        Me.ClrWarConfig_btn.TabIndex = 15
        Me.ClrWarConfig_btn.Text = "設定クリア"
        Me.ClrWarConfig_btn.UseVisualStyleBackColor = True
        '
        'WarTime_Label
        '
        Me.WarTime_Label.AutoSize = True
        Me.WarTime_Label.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.WarTime_Label.Location = New System.Drawing.Point(217, 59)
        Me.WarTime_Label.Name = "WarTime_Label"
        Me.WarTime_Label.Size = New System.Drawing.Size(39, 15)
        Me.WarTime_Label.TabIndex = 16
        Me.WarTime_Label.Text = "時間"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(62, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(16, 15)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "："
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(196, 58)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(16, 15)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "/"
        '
        'WarTab
        '
        Me.WarTab.Controls.Add(Me.TabPage1)
        Me.WarTab.Controls.Add(Me.TabPage2)
        Me.WarTab.Controls.Add(Me.TabPage3)
        Me.WarTab.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.WarTab.ItemSize = New System.Drawing.Size(90, 17)
        Me.WarTab.Location = New System.Drawing.Point(0, 77)
        Me.WarTab.Name = "WarTab"
        Me.WarTab.SelectedIndex = 0
        Me.WarTab.Size = New System.Drawing.Size(276, 183)
        Me.WarTab.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.WarTab.TabIndex = 19
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.DefGroupe)
        Me.TabPage1.Controls.Add(Me.AttGroupe)
        Me.TabPage1.Controls.Add(Me.Start_btn)
        Me.TabPage1.Controls.Add(Me.Shout1)
        Me.TabPage1.Controls.Add(Me.ClrWarConfig_btn)
        Me.TabPage1.Controls.Add(Me.Shout3)
        Me.TabPage1.Controls.Add(Me.Shout4)
        Me.TabPage1.Controls.Add(Me.Shout2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 21)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(268, 158)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "集団戦"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Def_Solo_MenberList)
        Me.TabPage2.Controls.Add(Me.Att_Solo_MenberList)
        Me.TabPage2.Controls.Add(Me.Def_Solo_KuniList)
        Me.TabPage2.Controls.Add(Me.Att_Solo_KuniList)
        Me.TabPage2.Controls.Add(Me.Solo_Start_Btn)
        Me.TabPage2.Controls.Add(Me.Label3)
        Me.TabPage2.Location = New System.Drawing.Point(4, 21)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(268, 158)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "一騎打"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Def_Solo_MenberList
        '
        Me.Def_Solo_MenberList.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Def_Solo_MenberList.FormattingEnabled = True
        Me.Def_Solo_MenberList.Location = New System.Drawing.Point(151, 64)
        Me.Def_Solo_MenberList.Name = "Def_Solo_MenberList"
        Me.Def_Solo_MenberList.Size = New System.Drawing.Size(109, 24)
        Me.Def_Solo_MenberList.TabIndex = 9
        '
        'Att_Solo_MenberList
        '
        Me.Att_Solo_MenberList.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Att_Solo_MenberList.FormattingEnabled = True
        Me.Att_Solo_MenberList.Location = New System.Drawing.Point(9, 64)
        Me.Att_Solo_MenberList.Name = "Att_Solo_MenberList"
        Me.Att_Solo_MenberList.Size = New System.Drawing.Size(109, 24)
        Me.Att_Solo_MenberList.TabIndex = 8
        '
        'Def_Solo_KuniList
        '
        Me.Def_Solo_KuniList.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Def_Solo_KuniList.FormattingEnabled = True
        Me.Def_Solo_KuniList.Items.AddRange(New Object() {"魏", "呉", "蜀"})
        Me.Def_Solo_KuniList.Location = New System.Drawing.Point(167, 22)
        Me.Def_Solo_KuniList.Name = "Def_Solo_KuniList"
        Me.Def_Solo_KuniList.Size = New System.Drawing.Size(65, 24)
        Me.Def_Solo_KuniList.TabIndex = 7
        '
        'Att_Solo_KuniList
        '
        Me.Att_Solo_KuniList.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Att_Solo_KuniList.FormattingEnabled = True
        Me.Att_Solo_KuniList.Items.AddRange(New Object() {"魏", "呉", "蜀"})
        Me.Att_Solo_KuniList.Location = New System.Drawing.Point(29, 22)
        Me.Att_Solo_KuniList.Name = "Att_Solo_KuniList"
        Me.Att_Solo_KuniList.Size = New System.Drawing.Size(67, 24)
        Me.Att_Solo_KuniList.TabIndex = 6
        '
        'Solo_Start_Btn
        '
        Me.Solo_Start_Btn.Location = New System.Drawing.Point(79, 104)
        Me.Solo_Start_Btn.Name = "Solo_Start_Btn"
        Me.Solo_Start_Btn.Size = New System.Drawing.Size(114, 40)
        Me.Solo_Start_Btn.TabIndex = 5
        Me.Solo_Start_Btn.Text = "開　始"
        Me.Solo_Start_Btn.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(124, 71)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(22, 12)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "VS"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Syk_Stop_Btn)
        Me.TabPage3.Controls.Add(Me.Go_Stop_Btn)
        Me.TabPage3.Controls.Add(Me.Gi_Stop_Btn)
        Me.TabPage3.Controls.Add(Me.Mitu_Start_Btn)
        Me.TabPage3.Controls.Add(Me.Mitu_Syk_Group)
        Me.TabPage3.Controls.Add(Me.Mitu_Go_Group)
        Me.TabPage3.Controls.Add(Me.Mitu_Gi_Group)
        Me.TabPage3.Location = New System.Drawing.Point(4, 21)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(268, 158)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "三つ巴"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Syk_Stop_Btn
        '
        Me.Syk_Stop_Btn.Location = New System.Drawing.Point(186, 90)
        Me.Syk_Stop_Btn.Name = "Syk_Stop_Btn"
        Me.Syk_Stop_Btn.Size = New System.Drawing.Size(75, 22)
        Me.Syk_Stop_Btn.TabIndex = 5
        Me.Syk_Stop_Btn.Text = "蜀終了！"
        Me.Syk_Stop_Btn.UseVisualStyleBackColor = True
        '
        'Go_Stop_Btn
        '
        Me.Go_Stop_Btn.Location = New System.Drawing.Point(95, 90)
        Me.Go_Stop_Btn.Name = "Go_Stop_Btn"
        Me.Go_Stop_Btn.Size = New System.Drawing.Size(75, 22)
        Me.Go_Stop_Btn.TabIndex = 4
        Me.Go_Stop_Btn.Text = "呉終了！"
        Me.Go_Stop_Btn.UseVisualStyleBackColor = True
        '
        'Gi_Stop_Btn
        '
        Me.Gi_Stop_Btn.Location = New System.Drawing.Point(4, 90)
        Me.Gi_Stop_Btn.Name = "Gi_Stop_Btn"
        Me.Gi_Stop_Btn.Size = New System.Drawing.Size(75, 22)
        Me.Gi_Stop_Btn.TabIndex = 3
        Me.Gi_Stop_Btn.Text = "魏終了！"
        Me.Gi_Stop_Btn.UseVisualStyleBackColor = True
        '
        'Mitu_Start_Btn
        '
        Me.Mitu_Start_Btn.Location = New System.Drawing.Point(74, 116)
        Me.Mitu_Start_Btn.Name = "Mitu_Start_Btn"
        Me.Mitu_Start_Btn.Size = New System.Drawing.Size(117, 39)
        Me.Mitu_Start_Btn.TabIndex = 2
        Me.Mitu_Start_Btn.Text = "開始"
        Me.Mitu_Start_Btn.UseVisualStyleBackColor = True
        '
        'Mitu_Syk_Group
        '
        Me.Mitu_Syk_Group.Controls.Add(Me.Mitu_Syk_H)
        Me.Mitu_Syk_Group.Controls.Add(Me.Mitu_Syk_T)
        Me.Mitu_Syk_Group.Controls.Add(Me.Mitu_Hyourou_Label3)
        Me.Mitu_Syk_Group.Controls.Add(Me.Mitu_Taisho_Label3)
        Me.Mitu_Syk_Group.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Mitu_Syk_Group.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Mitu_Syk_Group.Location = New System.Drawing.Point(182, 7)
        Me.Mitu_Syk_Group.Name = "Mitu_Syk_Group"
        Me.Mitu_Syk_Group.Size = New System.Drawing.Size(85, 80)
        Me.Mitu_Syk_Group.TabIndex = 1
        Me.Mitu_Syk_Group.TabStop = False
        Me.Mitu_Syk_Group.Text = "蜀"
        '
        'Mitu_Syk_H
        '
        Me.Mitu_Syk_H.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Mitu_Syk_H.Location = New System.Drawing.Point(45, 50)
        Me.Mitu_Syk_H.Name = "Mitu_Syk_H"
        Me.Mitu_Syk_H.Size = New System.Drawing.Size(35, 22)
        Me.Mitu_Syk_H.TabIndex = 7
        Me.Mitu_Syk_H.Text = "3"
        '
        'Mitu_Syk_T
        '
        Me.Mitu_Syk_T.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Mitu_Syk_T.Location = New System.Drawing.Point(45, 23)
        Me.Mitu_Syk_T.Name = "Mitu_Syk_T"
        Me.Mitu_Syk_T.Size = New System.Drawing.Size(35, 22)
        Me.Mitu_Syk_T.TabIndex = 6
        Me.Mitu_Syk_T.Text = "2"
        '
        'Mitu_Hyourou_Label3
        '
        Me.Mitu_Hyourou_Label3.AutoSize = True
        Me.Mitu_Hyourou_Label3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Mitu_Hyourou_Label3.ForeColor = System.Drawing.Color.Black
        Me.Mitu_Hyourou_Label3.Location = New System.Drawing.Point(3, 55)
        Me.Mitu_Hyourou_Label3.Name = "Mitu_Hyourou_Label3"
        Me.Mitu_Hyourou_Label3.Size = New System.Drawing.Size(35, 13)
        Me.Mitu_Hyourou_Label3.TabIndex = 5
        Me.Mitu_Hyourou_Label3.Text = "兵糧"
        '
        'Mitu_Taisho_Label3
        '
        Me.Mitu_Taisho_Label3.AutoSize = True
        Me.Mitu_Taisho_Label3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Mitu_Taisho_Label3.ForeColor = System.Drawing.Color.Black
        Me.Mitu_Taisho_Label3.Location = New System.Drawing.Point(3, 28)
        Me.Mitu_Taisho_Label3.Name = "Mitu_Taisho_Label3"
        Me.Mitu_Taisho_Label3.Size = New System.Drawing.Size(35, 13)
        Me.Mitu_Taisho_Label3.TabIndex = 5
        Me.Mitu_Taisho_Label3.Text = "大将"
        '
        'Mitu_Go_Group
        '
        Me.Mitu_Go_Group.Controls.Add(Me.Mitu_Go_H)
        Me.Mitu_Go_Group.Controls.Add(Me.Mitu_Go_T)
        Me.Mitu_Go_Group.Controls.Add(Me.Mitu_Hyourou_Label2)
        Me.Mitu_Go_Group.Controls.Add(Me.Mitu_Taisho_Label2)
        Me.Mitu_Go_Group.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Mitu_Go_Group.ForeColor = System.Drawing.Color.Blue
        Me.Mitu_Go_Group.Location = New System.Drawing.Point(92, 7)
        Me.Mitu_Go_Group.Name = "Mitu_Go_Group"
        Me.Mitu_Go_Group.Size = New System.Drawing.Size(85, 80)
        Me.Mitu_Go_Group.TabIndex = 1
        Me.Mitu_Go_Group.TabStop = False
        Me.Mitu_Go_Group.Text = "呉"
        '
        'Mitu_Go_H
        '
        Me.Mitu_Go_H.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Mitu_Go_H.Location = New System.Drawing.Point(45, 50)
        Me.Mitu_Go_H.Name = "Mitu_Go_H"
        Me.Mitu_Go_H.Size = New System.Drawing.Size(35, 22)
        Me.Mitu_Go_H.TabIndex = 7
        Me.Mitu_Go_H.Text = "3"
        '
        'Mitu_Go_T
        '
        Me.Mitu_Go_T.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Mitu_Go_T.Location = New System.Drawing.Point(45, 23)
        Me.Mitu_Go_T.Name = "Mitu_Go_T"
        Me.Mitu_Go_T.Size = New System.Drawing.Size(35, 22)
        Me.Mitu_Go_T.TabIndex = 6
        Me.Mitu_Go_T.Text = "2"
        '
        'Mitu_Hyourou_Label2
        '
        Me.Mitu_Hyourou_Label2.AutoSize = True
        Me.Mitu_Hyourou_Label2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Mitu_Hyourou_Label2.ForeColor = System.Drawing.Color.Black
        Me.Mitu_Hyourou_Label2.Location = New System.Drawing.Point(3, 55)
        Me.Mitu_Hyourou_Label2.Name = "Mitu_Hyourou_Label2"
        Me.Mitu_Hyourou_Label2.Size = New System.Drawing.Size(35, 13)
        Me.Mitu_Hyourou_Label2.TabIndex = 5
        Me.Mitu_Hyourou_Label2.Text = "兵糧"
        '
        'Mitu_Taisho_Label2
        '
        Me.Mitu_Taisho_Label2.AutoSize = True
        Me.Mitu_Taisho_Label2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Mitu_Taisho_Label2.ForeColor = System.Drawing.Color.Black
        Me.Mitu_Taisho_Label2.Location = New System.Drawing.Point(3, 28)
        Me.Mitu_Taisho_Label2.Name = "Mitu_Taisho_Label2"
        Me.Mitu_Taisho_Label2.Size = New System.Drawing.Size(35, 13)
        Me.Mitu_Taisho_Label2.TabIndex = 4
        Me.Mitu_Taisho_Label2.Text = "大将"
        '
        'Mitu_Gi_Group
        '
        Me.Mitu_Gi_Group.Controls.Add(Me.Mitu_Gi_H)
        Me.Mitu_Gi_Group.Controls.Add(Me.Mitu_Gi_T)
        Me.Mitu_Gi_Group.Controls.Add(Me.Mitu_Hyourou_Label1)
        Me.Mitu_Gi_Group.Controls.Add(Me.Mitu_Taisho_Label1)
        Me.Mitu_Gi_Group.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Mitu_Gi_Group.ForeColor = System.Drawing.Color.Red
        Me.Mitu_Gi_Group.Location = New System.Drawing.Point(1, 7)
        Me.Mitu_Gi_Group.Name = "Mitu_Gi_Group"
        Me.Mitu_Gi_Group.Size = New System.Drawing.Size(85, 80)
        Me.Mitu_Gi_Group.TabIndex = 0
        Me.Mitu_Gi_Group.TabStop = False
        Me.Mitu_Gi_Group.Text = "魏"
        '
        'Mitu_Gi_H
        '
        Me.Mitu_Gi_H.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Mitu_Gi_H.Location = New System.Drawing.Point(44, 50)
        Me.Mitu_Gi_H.Name = "Mitu_Gi_H"
        Me.Mitu_Gi_H.Size = New System.Drawing.Size(35, 22)
        Me.Mitu_Gi_H.TabIndex = 6
        Me.Mitu_Gi_H.Text = "3"
        '
        'Mitu_Gi_T
        '
        Me.Mitu_Gi_T.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Mitu_Gi_T.Location = New System.Drawing.Point(44, 23)
        Me.Mitu_Gi_T.Name = "Mitu_Gi_T"
        Me.Mitu_Gi_T.Size = New System.Drawing.Size(35, 22)
        Me.Mitu_Gi_T.TabIndex = 5
        Me.Mitu_Gi_T.Text = "2"
        '
        'Mitu_Hyourou_Label1
        '
        Me.Mitu_Hyourou_Label1.AutoSize = True
        Me.Mitu_Hyourou_Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Mitu_Hyourou_Label1.ForeColor = System.Drawing.Color.Black
        Me.Mitu_Hyourou_Label1.Location = New System.Drawing.Point(1, 55)
        Me.Mitu_Hyourou_Label1.Name = "Mitu_Hyourou_Label1"
        Me.Mitu_Hyourou_Label1.Size = New System.Drawing.Size(35, 13)
        Me.Mitu_Hyourou_Label1.TabIndex = 4
        Me.Mitu_Hyourou_Label1.Text = "兵糧"
        '
        'Mitu_Taisho_Label1
        '
        Me.Mitu_Taisho_Label1.AutoSize = True
        Me.Mitu_Taisho_Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Mitu_Taisho_Label1.ForeColor = System.Drawing.Color.Black
        Me.Mitu_Taisho_Label1.Location = New System.Drawing.Point(3, 28)
        Me.Mitu_Taisho_Label1.Name = "Mitu_Taisho_Label1"
        Me.Mitu_Taisho_Label1.Size = New System.Drawing.Size(35, 13)
        Me.Mitu_Taisho_Label1.TabIndex = 3
        Me.Mitu_Taisho_Label1.Text = "大将"
        '
        'Time_Label
        '
        Me.Time_Label.AutoSize = True
        Me.Time_Label.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Time_Label.Location = New System.Drawing.Point(2, 55)
        Me.Time_Label.Name = "Time_Label"
        Me.Time_Label.Size = New System.Drawing.Size(76, 16)
        Me.Time_Label.TabIndex = 20
        Me.Time_Label.Text = "戦闘時間"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(81, 54)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(16, 15)
        Me.Label4.TabIndex = 21
        Me.Label4.Text = "："
        '
        'KeisokuMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ClientSize = New System.Drawing.Size(276, 286)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Time_Label)
        Me.Controls.Add(Me.WarTab)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.WarTime_Label)
        Me.Controls.Add(Me.msgSendBtn)
        Me.Controls.Add(Me.SndMsgBox)
        Me.Controls.Add(Me.war_type)
        Me.Controls.Add(Me.war_place)
        Me.Controls.Add(Me.MainTaime_Label)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "KeisokuMain"
        Me.Text = "KeisokuEX ver1.21"
        Me.AttGroupe.ResumeLayout(False)
        Me.AttGroupe.PerformLayout()
        Me.DefGroupe.ResumeLayout(False)
        Me.DefGroupe.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.WarTab.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.Mitu_Syk_Group.ResumeLayout(False)
        Me.Mitu_Syk_Group.PerformLayout()
        Me.Mitu_Go_Group.ResumeLayout(False)
        Me.Mitu_Go_Group.PerformLayout()
        Me.Mitu_Gi_Group.ResumeLayout(False)
        Me.Mitu_Gi_Group.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MainTimer As System.Windows.Forms.Timer
    Friend WithEvents AttGroupe As System.Windows.Forms.GroupBox
    Friend WithEvents DefGroupe As System.Windows.Forms.GroupBox
    Friend WithEvents Start_btn As System.Windows.Forms.Button
    Friend WithEvents MainTaime_Label As System.Windows.Forms.Label
    Friend WithEvents att_hyo_btn As System.Windows.Forms.Button
    Friend WithEvents att_boss_btn As System.Windows.Forms.Button
    Friend WithEvents war_place As System.Windows.Forms.Label
    Friend WithEvents def_boss_btn As System.Windows.Forms.Button
    Friend WithEvents war_type As System.Windows.Forms.Label
    Friend WithEvents def_hyo_btn As System.Windows.Forms.Button
    Friend WithEvents att_ocu_btn As System.Windows.Forms.Button
    Friend WithEvents att_ocu_time As System.Windows.Forms.Label
    Friend WithEvents def_ocu_btn As System.Windows.Forms.Button
    Friend WithEvents def_ocu_time As System.Windows.Forms.Label
    Friend WithEvents att_timer As System.Windows.Forms.Timer
    Friend WithEvents def_timer As System.Windows.Forms.Timer
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents メニューToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 接続設定ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 戦闘設定ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 常に手前ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SndMsgBox As System.Windows.Forms.TextBox
    Friend WithEvents msgSendBtn As System.Windows.Forms.Button
    Friend WithEvents Shout1 As System.Windows.Forms.Button
    Friend WithEvents Shout3 As System.Windows.Forms.Button
    Friend WithEvents Shout2 As System.Windows.Forms.Button
    Friend WithEvents Shout4 As System.Windows.Forms.Button
    Friend WithEvents ircPingTimer As System.Windows.Forms.Timer
    Friend WithEvents ClrWarConfig_btn As System.Windows.Forms.Button
    Friend WithEvents WarTime_Label As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents デバッグ窓ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WarTab As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Solo_Start_Btn As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Att_Solo_KuniList As System.Windows.Forms.ComboBox
    Friend WithEvents Def_Solo_KuniList As System.Windows.Forms.ComboBox
    Friend WithEvents Mitu_Syk_Group As System.Windows.Forms.GroupBox
    Friend WithEvents Mitu_Go_Group As System.Windows.Forms.GroupBox
    Friend WithEvents Mitu_Gi_Group As System.Windows.Forms.GroupBox
    Friend WithEvents Mitu_Start_Btn As System.Windows.Forms.Button
    Friend WithEvents Mitu_Taisho_Label3 As System.Windows.Forms.Label
    Friend WithEvents Mitu_Taisho_Label2 As System.Windows.Forms.Label
    Friend WithEvents Mitu_Taisho_Label1 As System.Windows.Forms.Label
    Friend WithEvents Mitu_Hyourou_Label3 As System.Windows.Forms.Label
    Friend WithEvents Mitu_Go_T As System.Windows.Forms.TextBox
    Friend WithEvents Mitu_Hyourou_Label2 As System.Windows.Forms.Label
    Friend WithEvents Mitu_Gi_T As System.Windows.Forms.TextBox
    Friend WithEvents Mitu_Hyourou_Label1 As System.Windows.Forms.Label
    Friend WithEvents Mitu_Syk_H As System.Windows.Forms.TextBox
    Friend WithEvents Mitu_Syk_T As System.Windows.Forms.TextBox
    Friend WithEvents Mitu_Go_H As System.Windows.Forms.TextBox
    Friend WithEvents Mitu_Gi_H As System.Windows.Forms.TextBox
    Friend WithEvents 反応文字設定ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Syk_Stop_Btn As System.Windows.Forms.Button
    Friend WithEvents Go_Stop_Btn As System.Windows.Forms.Button
    Friend WithEvents Gi_Stop_Btn As System.Windows.Forms.Button
    Friend WithEvents Time_Label As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Att_Solo_MenberList As System.Windows.Forms.ComboBox
    Friend WithEvents Def_Solo_MenberList As System.Windows.Forms.ComboBox
    Friend WithEvents 切断ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
