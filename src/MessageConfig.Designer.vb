<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MessageConfig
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
        Me.Msg_T_Text = New System.Windows.Forms.TextBox
        Me.Msg_H_Text = New System.Windows.Forms.TextBox
        Me.Msg_T_Label = New System.Windows.Forms.Label
        Me.Msg_H_Label = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Msg_T_Text
        '
        Me.Msg_T_Text.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Msg_T_Text.Location = New System.Drawing.Point(160, 22)
        Me.Msg_T_Text.Name = "Msg_T_Text"
        Me.Msg_T_Text.Size = New System.Drawing.Size(85, 23)
        Me.Msg_T_Text.TabIndex = 0
        Me.Msg_T_Text.Text = "大将死"
        '
        'Msg_H_Text
        '
        Me.Msg_H_Text.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Msg_H_Text.Location = New System.Drawing.Point(161, 54)
        Me.Msg_H_Text.Name = "Msg_H_Text"
        Me.Msg_H_Text.Size = New System.Drawing.Size(84, 23)
        Me.Msg_H_Text.TabIndex = 1
        Me.Msg_H_Text.Text = "兵糧死"
        '
        'Msg_T_Label
        '
        Me.Msg_T_Label.AutoSize = True
        Me.Msg_T_Label.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Msg_T_Label.Location = New System.Drawing.Point(30, 26)
        Me.Msg_T_Label.Name = "Msg_T_Label"
        Me.Msg_T_Label.Size = New System.Drawing.Size(76, 16)
        Me.Msg_T_Label.TabIndex = 2
        Me.Msg_T_Label.Text = "大将報告"
        '
        'Msg_H_Label
        '
        Me.Msg_H_Label.AutoSize = True
        Me.Msg_H_Label.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Msg_H_Label.Location = New System.Drawing.Point(30, 56)
        Me.Msg_H_Label.Name = "Msg_H_Label"
        Me.Msg_H_Label.Size = New System.Drawing.Size(76, 16)
        Me.Msg_H_Label.TabIndex = 3
        Me.Msg_H_Label.Text = "兵糧報告"
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button1.Location = New System.Drawing.Point(84, 89)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(116, 25)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "決定"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(118, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(42, 16)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "国＠"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(117, 57)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(42, 16)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "国＠"
        '
        'MessageConfig
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 124)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Msg_H_Label)
        Me.Controls.Add(Me.Msg_T_Label)
        Me.Controls.Add(Me.Msg_H_Text)
        Me.Controls.Add(Me.Msg_T_Text)
        Me.Name = "MessageConfig"
        Me.Text = "計測君の反応文字設定"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Msg_T_Text As System.Windows.Forms.TextBox
    Friend WithEvents Msg_H_Text As System.Windows.Forms.TextBox
    Friend WithEvents Msg_T_Label As System.Windows.Forms.Label
    Friend WithEvents Msg_H_Label As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
