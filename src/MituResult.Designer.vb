<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MituResult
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
        Me.Mitu_Result_Gi = New System.Windows.Forms.CheckBox
        Me.Mitu_Result_Go = New System.Windows.Forms.CheckBox
        Me.Mitu_Result_Syk = New System.Windows.Forms.CheckBox
        Me.Mitu_Result_Btn = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Mitu_Result_Gi
        '
        Me.Mitu_Result_Gi.AutoSize = True
        Me.Mitu_Result_Gi.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Mitu_Result_Gi.ForeColor = System.Drawing.Color.Red
        Me.Mitu_Result_Gi.Location = New System.Drawing.Point(26, 26)
        Me.Mitu_Result_Gi.Name = "Mitu_Result_Gi"
        Me.Mitu_Result_Gi.Size = New System.Drawing.Size(44, 20)
        Me.Mitu_Result_Gi.TabIndex = 0
        Me.Mitu_Result_Gi.Text = "魏"
        Me.Mitu_Result_Gi.UseVisualStyleBackColor = True
        '
        'Mitu_Result_Go
        '
        Me.Mitu_Result_Go.AutoSize = True
        Me.Mitu_Result_Go.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Mitu_Result_Go.ForeColor = System.Drawing.Color.Blue
        Me.Mitu_Result_Go.Location = New System.Drawing.Point(110, 27)
        Me.Mitu_Result_Go.Name = "Mitu_Result_Go"
        Me.Mitu_Result_Go.Size = New System.Drawing.Size(44, 20)
        Me.Mitu_Result_Go.TabIndex = 1
        Me.Mitu_Result_Go.Text = "呉"
        Me.Mitu_Result_Go.UseVisualStyleBackColor = True
        '
        'Mitu_Result_Syk
        '
        Me.Mitu_Result_Syk.AutoSize = True
        Me.Mitu_Result_Syk.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Mitu_Result_Syk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Mitu_Result_Syk.Location = New System.Drawing.Point(198, 27)
        Me.Mitu_Result_Syk.Name = "Mitu_Result_Syk"
        Me.Mitu_Result_Syk.Size = New System.Drawing.Size(44, 20)
        Me.Mitu_Result_Syk.TabIndex = 2
        Me.Mitu_Result_Syk.Text = "蜀"
        Me.Mitu_Result_Syk.UseVisualStyleBackColor = True
        '
        'Mitu_Result_Btn
        '
        Me.Mitu_Result_Btn.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Mitu_Result_Btn.Location = New System.Drawing.Point(76, 69)
        Me.Mitu_Result_Btn.Name = "Mitu_Result_Btn"
        Me.Mitu_Result_Btn.Size = New System.Drawing.Size(108, 26)
        Me.Mitu_Result_Btn.TabIndex = 3
        Me.Mitu_Result_Btn.Text = "決定"
        Me.Mitu_Result_Btn.UseVisualStyleBackColor = True
        '
        'MituResult
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(280, 111)
        Me.Controls.Add(Me.Mitu_Result_Btn)
        Me.Controls.Add(Me.Mitu_Result_Syk)
        Me.Controls.Add(Me.Mitu_Result_Go)
        Me.Controls.Add(Me.Mitu_Result_Gi)
        Me.Name = "MituResult"
        Me.Text = "三つ巴の結果判定"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Mitu_Result_Gi As System.Windows.Forms.CheckBox
    Friend WithEvents Mitu_Result_Go As System.Windows.Forms.CheckBox
    Friend WithEvents Mitu_Result_Syk As System.Windows.Forms.CheckBox
    Friend WithEvents Mitu_Result_Btn As System.Windows.Forms.Button
End Class
