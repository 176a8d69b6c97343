<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class setSoloResult_Wnd
    Inherits System.Windows.Forms.Form

    'Form は破棄前にクリーンアップ処理 (コンポーネントの一覧をクリーンアップする) をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Att_Menber = New System.Windows.Forms.CheckBox
        Me.Def_Menber = New System.Windows.Forms.CheckBox
        Me.SelWin_Group = New System.Windows.Forms.GroupBox
        Me.commit_SoloWin = New System.Windows.Forms.Button
        Me.SelWin_Group.SuspendLayout()
        Me.SuspendLayout()
        '
        'Att_Menber
        '
        Me.Att_Menber.AutoSize = True
        Me.Att_Menber.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Att_Menber.Location = New System.Drawing.Point(18, 30)
        Me.Att_Menber.Name = "Att_Menber"
        Me.Att_Menber.Size = New System.Drawing.Size(78, 20)
        Me.Att_Menber.TabIndex = 0
        Me.Att_Menber.Text = "侵攻側"
        Me.Att_Menber.UseVisualStyleBackColor = True
        '
        'Def_Menber
        '
        Me.Def_Menber.AutoSize = True
        Me.Def_Menber.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Def_Menber.Location = New System.Drawing.Point(18, 56)
        Me.Def_Menber.Name = "Def_Menber"
        Me.Def_Menber.Size = New System.Drawing.Size(78, 20)
        Me.Def_Menber.TabIndex = 1
        Me.Def_Menber.Text = "防衛側"
        Me.Def_Menber.UseVisualStyleBackColor = True
        '
        'SelWin_Group
        '
        Me.SelWin_Group.Controls.Add(Me.Att_Menber)
        Me.SelWin_Group.Controls.Add(Me.Def_Menber)
        Me.SelWin_Group.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SelWin_Group.Location = New System.Drawing.Point(12, 12)
        Me.SelWin_Group.Name = "SelWin_Group"
        Me.SelWin_Group.Size = New System.Drawing.Size(214, 88)
        Me.SelWin_Group.TabIndex = 2
        Me.SelWin_Group.TabStop = False
        Me.SelWin_Group.Text = "勝利者を選択してください"
        '
        'commit_SoloWin
        '
        Me.commit_SoloWin.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.commit_SoloWin.Location = New System.Drawing.Point(70, 106)
        Me.commit_SoloWin.Name = "commit_SoloWin"
        Me.commit_SoloWin.Size = New System.Drawing.Size(101, 25)
        Me.commit_SoloWin.TabIndex = 3
        Me.commit_SoloWin.Text = "決　定"
        Me.commit_SoloWin.UseVisualStyleBackColor = True
        '
        'setSoloResult_Wnd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(236, 139)
        Me.Controls.Add(Me.commit_SoloWin)
        Me.Controls.Add(Me.SelWin_Group)
        Me.Name = "setSoloResult_Wnd"
        Me.Text = "setSoloResul_Wndt"
        Me.SelWin_Group.ResumeLayout(False)
        Me.SelWin_Group.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Att_Menber As System.Windows.Forms.CheckBox
    Friend WithEvents Def_Menber As System.Windows.Forms.CheckBox
    Friend WithEvents SelWin_Group As System.Windows.Forms.GroupBox
    Friend WithEvents commit_SoloWin As System.Windows.Forms.Button
End Class
