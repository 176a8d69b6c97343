<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WarConfig
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.AttConfigBox = New System.Windows.Forms.GroupBox
        Me.AttCountry_ListBox = New System.Windows.Forms.ComboBox
        Me.att_hyourou_label = New System.Windows.Forms.Label
        Me.AttHyourou_TextBox = New System.Windows.Forms.TextBox
        Me.AttTotal_TextBox = New System.Windows.Forms.TextBox
        Me.att_total_label = New System.Windows.Forms.Label
        Me.att_country_label = New System.Windows.Forms.Label
        Me.DefConfigBox = New System.Windows.Forms.GroupBox
        Me.DefCountry_ListBox = New System.Windows.Forms.ComboBox
        Me.def_hyourou_label = New System.Windows.Forms.Label
        Me.DefHyourou_TextBox = New System.Windows.Forms.TextBox
        Me.def_total_label = New System.Windows.Forms.Label
        Me.DefTotal_TextBox = New System.Windows.Forms.TextBox
        Me.def_country_label = New System.Windows.Forms.Label
        Me.CityWarCheck = New System.Windows.Forms.RadioButton
        Me.FieldWarCheck = New System.Windows.Forms.RadioButton
        Me.ConfigSet_Btn = New System.Windows.Forms.Button
        Me.FieldWar_TexBox = New System.Windows.Forms.TextBox
        Me.WarDef_Check = New System.Windows.Forms.CheckBox
        Me.WarAtt_Check = New System.Windows.Forms.CheckBox
        Me.CityWar_ListBox = New System.Windows.Forms.ComboBox
        Me.FieldWar_ListBox = New System.Windows.Forms.ComboBox
        Me.AttKing_TextBox = New System.Windows.Forms.TextBox
        Me.DefKing_TextBox = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.AttConfigBox.SuspendLayout()
        Me.DefConfigBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'AttConfigBox
        '
        Me.AttConfigBox.Controls.Add(Me.Label1)
        Me.AttConfigBox.Controls.Add(Me.AttKing_TextBox)
        Me.AttConfigBox.Controls.Add(Me.AttCountry_ListBox)
        Me.AttConfigBox.Controls.Add(Me.att_hyourou_label)
        Me.AttConfigBox.Controls.Add(Me.AttHyourou_TextBox)
        Me.AttConfigBox.Controls.Add(Me.AttTotal_TextBox)
        Me.AttConfigBox.Controls.Add(Me.att_total_label)
        Me.AttConfigBox.Controls.Add(Me.att_country_label)
        Me.AttConfigBox.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.AttConfigBox.Location = New System.Drawing.Point(10, 20)
        Me.AttConfigBox.Name = "AttConfigBox"
        Me.AttConfigBox.Size = New System.Drawing.Size(140, 153)
        Me.AttConfigBox.TabIndex = 0
        Me.AttConfigBox.TabStop = False
        Me.AttConfigBox.Text = "侵攻側"
        '
        'AttCountry_ListBox
        '
        Me.AttCountry_ListBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.AttCountry_ListBox.FormattingEnabled = True
        Me.AttCountry_ListBox.Items.AddRange(New Object() {"魏", "呉", "蜀"})
        Me.AttCountry_ListBox.Location = New System.Drawing.Point(57, 23)
        Me.AttCountry_ListBox.Name = "AttCountry_ListBox"
        Me.AttCountry_ListBox.Size = New System.Drawing.Size(63, 24)
        Me.AttCountry_ListBox.TabIndex = 6
        '
        'att_hyourou_label
        '
        Me.att_hyourou_label.AutoSize = True
        Me.att_hyourou_label.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.att_hyourou_label.Location = New System.Drawing.Point(12, 119)
        Me.att_hyourou_label.Name = "att_hyourou_label"
        Me.att_hyourou_label.Size = New System.Drawing.Size(31, 12)
        Me.att_hyourou_label.TabIndex = 5
        Me.att_hyourou_label.Text = "兵糧"
        '
        'AttHyourou_TextBox
        '
        Me.AttHyourou_TextBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.AttHyourou_TextBox.Location = New System.Drawing.Point(58, 114)
        Me.AttHyourou_TextBox.Name = "AttHyourou_TextBox"
        Me.AttHyourou_TextBox.Size = New System.Drawing.Size(63, 23)
        Me.AttHyourou_TextBox.TabIndex = 4
        '
        'AttTotal_TextBox
        '
        Me.AttTotal_TextBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.AttTotal_TextBox.Location = New System.Drawing.Point(57, 56)
        Me.AttTotal_TextBox.Name = "AttTotal_TextBox"
        Me.AttTotal_TextBox.Size = New System.Drawing.Size(63, 23)
        Me.AttTotal_TextBox.TabIndex = 3
        '
        'att_total_label
        '
        Me.att_total_label.AutoSize = True
        Me.att_total_label.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.att_total_label.Location = New System.Drawing.Point(11, 61)
        Me.att_total_label.Name = "att_total_label"
        Me.att_total_label.Size = New System.Drawing.Size(31, 12)
        Me.att_total_label.TabIndex = 2
        Me.att_total_label.Text = "戦力"
        '
        'att_country_label
        '
        Me.att_country_label.AutoSize = True
        Me.att_country_label.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.att_country_label.Location = New System.Drawing.Point(12, 28)
        Me.att_country_label.Name = "att_country_label"
        Me.att_country_label.Size = New System.Drawing.Size(31, 12)
        Me.att_country_label.TabIndex = 1
        Me.att_country_label.Text = "国名"
        '
        'DefConfigBox
        '
        Me.DefConfigBox.Controls.Add(Me.Label2)
        Me.DefConfigBox.Controls.Add(Me.DefKing_TextBox)
        Me.DefConfigBox.Controls.Add(Me.DefCountry_ListBox)
        Me.DefConfigBox.Controls.Add(Me.def_hyourou_label)
        Me.DefConfigBox.Controls.Add(Me.DefHyourou_TextBox)
        Me.DefConfigBox.Controls.Add(Me.def_total_label)
        Me.DefConfigBox.Controls.Add(Me.DefTotal_TextBox)
        Me.DefConfigBox.Controls.Add(Me.def_country_label)
        Me.DefConfigBox.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DefConfigBox.Location = New System.Drawing.Point(157, 18)
        Me.DefConfigBox.Name = "DefConfigBox"
        Me.DefConfigBox.Size = New System.Drawing.Size(140, 155)
        Me.DefConfigBox.TabIndex = 1
        Me.DefConfigBox.TabStop = False
        Me.DefConfigBox.Text = "防衛側"
        '
        'DefCountry_ListBox
        '
        Me.DefCountry_ListBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DefCountry_ListBox.FormattingEnabled = True
        Me.DefCountry_ListBox.Items.AddRange(New Object() {"魏", "呉", "蜀"})
        Me.DefCountry_ListBox.Location = New System.Drawing.Point(58, 22)
        Me.DefCountry_ListBox.Name = "DefCountry_ListBox"
        Me.DefCountry_ListBox.Size = New System.Drawing.Size(62, 24)
        Me.DefCountry_ListBox.TabIndex = 8
        '
        'def_hyourou_label
        '
        Me.def_hyourou_label.AutoSize = True
        Me.def_hyourou_label.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.def_hyourou_label.Location = New System.Drawing.Point(16, 123)
        Me.def_hyourou_label.Name = "def_hyourou_label"
        Me.def_hyourou_label.Size = New System.Drawing.Size(31, 12)
        Me.def_hyourou_label.TabIndex = 7
        Me.def_hyourou_label.Text = "兵糧"
        '
        'DefHyourou_TextBox
        '
        Me.DefHyourou_TextBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DefHyourou_TextBox.Location = New System.Drawing.Point(58, 116)
        Me.DefHyourou_TextBox.Name = "DefHyourou_TextBox"
        Me.DefHyourou_TextBox.Size = New System.Drawing.Size(63, 23)
        Me.DefHyourou_TextBox.TabIndex = 6
        '
        'def_total_label
        '
        Me.def_total_label.AutoSize = True
        Me.def_total_label.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.def_total_label.Location = New System.Drawing.Point(15, 65)
        Me.def_total_label.Name = "def_total_label"
        Me.def_total_label.Size = New System.Drawing.Size(31, 12)
        Me.def_total_label.TabIndex = 5
        Me.def_total_label.Text = "戦力"
        '
        'DefTotal_TextBox
        '
        Me.DefTotal_TextBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DefTotal_TextBox.Location = New System.Drawing.Point(57, 58)
        Me.DefTotal_TextBox.Name = "DefTotal_TextBox"
        Me.DefTotal_TextBox.Size = New System.Drawing.Size(63, 23)
        Me.DefTotal_TextBox.TabIndex = 4
        '
        'def_country_label
        '
        Me.def_country_label.AutoSize = True
        Me.def_country_label.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.def_country_label.Location = New System.Drawing.Point(15, 28)
        Me.def_country_label.Name = "def_country_label"
        Me.def_country_label.Size = New System.Drawing.Size(31, 12)
        Me.def_country_label.TabIndex = 2
        Me.def_country_label.Text = "国名"
        '
        'CityWarCheck
        '
        Me.CityWarCheck.AutoSize = True
        Me.CityWarCheck.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CityWarCheck.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.CityWarCheck.Location = New System.Drawing.Point(12, 183)
        Me.CityWarCheck.Name = "CityWarCheck"
        Me.CityWarCheck.Size = New System.Drawing.Size(62, 16)
        Me.CityWarCheck.TabIndex = 2
        Me.CityWarCheck.TabStop = True
        Me.CityWarCheck.Text = "市街戦"
        Me.CityWarCheck.UseVisualStyleBackColor = True
        '
        'FieldWarCheck
        '
        Me.FieldWarCheck.AutoSize = True
        Me.FieldWarCheck.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FieldWarCheck.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.FieldWarCheck.Location = New System.Drawing.Point(12, 230)
        Me.FieldWarCheck.Name = "FieldWarCheck"
        Me.FieldWarCheck.Size = New System.Drawing.Size(62, 16)
        Me.FieldWarCheck.TabIndex = 3
        Me.FieldWarCheck.TabStop = True
        Me.FieldWarCheck.Text = "野外戦"
        Me.FieldWarCheck.UseVisualStyleBackColor = True
        '
        'ConfigSet_Btn
        '
        Me.ConfigSet_Btn.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ConfigSet_Btn.Location = New System.Drawing.Point(67, 255)
        Me.ConfigSet_Btn.Name = "ConfigSet_Btn"
        Me.ConfigSet_Btn.Size = New System.Drawing.Size(177, 29)
        Me.ConfigSet_Btn.TabIndex = 5
        Me.ConfigSet_Btn.Text = "決　定"
        Me.ConfigSet_Btn.UseVisualStyleBackColor = True
        '
        'FieldWar_TexBox
        '
        Me.FieldWar_TexBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FieldWar_TexBox.Location = New System.Drawing.Point(139, 222)
        Me.FieldWar_TexBox.Name = "FieldWar_TexBox"
        Me.FieldWar_TexBox.Size = New System.Drawing.Size(158, 23)
        Me.FieldWar_TexBox.TabIndex = 7
        '
        'WarDef_Check
        '
        Me.WarDef_Check.AutoSize = True
        Me.WarDef_Check.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.WarDef_Check.Location = New System.Drawing.Point(153, 209)
        Me.WarDef_Check.Name = "WarDef_Check"
        Me.WarDef_Check.Size = New System.Drawing.Size(50, 16)
        Me.WarDef_Check.TabIndex = 8
        Me.WarDef_Check.Text = "防衛"
        Me.WarDef_Check.UseVisualStyleBackColor = True
        Me.WarDef_Check.Visible = False
        '
        'WarAtt_Check
        '
        Me.WarAtt_Check.AutoSize = True
        Me.WarAtt_Check.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.WarAtt_Check.Location = New System.Drawing.Point(215, 209)
        Me.WarAtt_Check.Name = "WarAtt_Check"
        Me.WarAtt_Check.Size = New System.Drawing.Size(50, 16)
        Me.WarAtt_Check.TabIndex = 9
        Me.WarAtt_Check.Text = "侵攻"
        Me.WarAtt_Check.UseVisualStyleBackColor = True
        Me.WarAtt_Check.Visible = False
        '
        'CityWar_ListBox
        '
        Me.CityWar_ListBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CityWar_ListBox.FormattingEnabled = True
        Me.CityWar_ListBox.Items.AddRange(New Object() {"成都（SkaraBrae)", "永安（Spirituality）", "雲南（Jhelom）", "江陵（Trinsic）", "桂陽（Valor）", "襄陽（三つ子島）", "江夏（Ocllo）", "会稽（Humility）", "柴桑（Magincia）", "建業（Moonglow）", "合肥（Papua）", "長安（Britain）", "擁州（Yew）", "大原（Justice）", "洛陽（Cove）", "[業β]（Minoc）", "許都（Vesper）", "下[丕β]（Sacrifice）"})
        Me.CityWar_ListBox.Location = New System.Drawing.Point(87, 179)
        Me.CityWar_ListBox.Name = "CityWar_ListBox"
        Me.CityWar_ListBox.Size = New System.Drawing.Size(200, 24)
        Me.CityWar_ListBox.TabIndex = 10
        '
        'FieldWar_ListBox
        '
        Me.FieldWar_ListBox.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FieldWar_ListBox.FormattingEnabled = True
        Me.FieldWar_ListBox.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25"})
        Me.FieldWar_ListBox.Location = New System.Drawing.Point(87, 223)
        Me.FieldWar_ListBox.Name = "FieldWar_ListBox"
        Me.FieldWar_ListBox.Size = New System.Drawing.Size(44, 23)
        Me.FieldWar_ListBox.TabIndex = 11
        '
        'AttKing_TextBox
        '
        Me.AttKing_TextBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.AttKing_TextBox.Location = New System.Drawing.Point(58, 85)
        Me.AttKing_TextBox.Name = "AttKing_TextBox"
        Me.AttKing_TextBox.Size = New System.Drawing.Size(63, 23)
        Me.AttKing_TextBox.TabIndex = 7
        Me.AttKing_TextBox.Text = "2"
        '
        'DefKing_TextBox
        '
        Me.DefKing_TextBox.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DefKing_TextBox.Location = New System.Drawing.Point(58, 87)
        Me.DefKing_TextBox.Name = "DefKing_TextBox"
        Me.DefKing_TextBox.Size = New System.Drawing.Size(63, 23)
        Me.DefKing_TextBox.TabIndex = 8
        Me.DefKing_TextBox.Text = "2"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 92)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(31, 12)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "大将"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(16, 94)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(31, 12)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "大将"
        '
        'WarConfig
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(307, 294)
        Me.Controls.Add(Me.FieldWar_ListBox)
        Me.Controls.Add(Me.CityWar_ListBox)
        Me.Controls.Add(Me.WarAtt_Check)
        Me.Controls.Add(Me.WarDef_Check)
        Me.Controls.Add(Me.FieldWar_TexBox)
        Me.Controls.Add(Me.ConfigSet_Btn)
        Me.Controls.Add(Me.FieldWarCheck)
        Me.Controls.Add(Me.CityWarCheck)
        Me.Controls.Add(Me.DefConfigBox)
        Me.Controls.Add(Me.AttConfigBox)
        Me.Name = "WarConfig"
        Me.Text = "戦闘設定"
        Me.AttConfigBox.ResumeLayout(False)
        Me.AttConfigBox.PerformLayout()
        Me.DefConfigBox.ResumeLayout(False)
        Me.DefConfigBox.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents AttConfigBox As System.Windows.Forms.GroupBox
    Friend WithEvents att_total_label As System.Windows.Forms.Label
    Friend WithEvents att_country_label As System.Windows.Forms.Label
    Friend WithEvents DefConfigBox As System.Windows.Forms.GroupBox
    Friend WithEvents def_country_label As System.Windows.Forms.Label
    Friend WithEvents att_hyourou_label As System.Windows.Forms.Label
    Friend WithEvents AttHyourou_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents AttTotal_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents def_hyourou_label As System.Windows.Forms.Label
    Friend WithEvents DefHyourou_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents def_total_label As System.Windows.Forms.Label
    Friend WithEvents DefTotal_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents CityWarCheck As System.Windows.Forms.RadioButton
    Friend WithEvents FieldWarCheck As System.Windows.Forms.RadioButton
    Friend WithEvents ConfigSet_Btn As System.Windows.Forms.Button
    Friend WithEvents FieldWar_TexBox As System.Windows.Forms.TextBox
    Friend WithEvents WarDef_Check As System.Windows.Forms.CheckBox
    Friend WithEvents WarAtt_Check As System.Windows.Forms.CheckBox
    Friend WithEvents AttCountry_ListBox As System.Windows.Forms.ComboBox
    Friend WithEvents DefCountry_ListBox As System.Windows.Forms.ComboBox
    Friend WithEvents CityWar_ListBox As System.Windows.Forms.ComboBox
    Friend WithEvents FieldWar_ListBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents AttKing_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DefKing_TextBox As System.Windows.Forms.TextBox
End Class
