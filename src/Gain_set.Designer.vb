<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Gain_set
    Inherits System.Windows.Forms.Form

    'Form は Dispose をオーバーライドしてコンポーネントの一覧をクリーンアップします。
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
        Me.gainRadioButton1 = New System.Windows.Forms.RadioButton()
        Me.gainRadioButton2 = New System.Windows.Forms.RadioButton()
        Me.gainRadioButton3 = New System.Windows.Forms.RadioButton()
        Me.gainRadioButton4 = New System.Windows.Forms.RadioButton()
        Me.gainRadioButton5 = New System.Windows.Forms.RadioButton()
        Me.gainRadioButton6 = New System.Windows.Forms.RadioButton()
        Me.gainRadioButton7 = New System.Windows.Forms.RadioButton()
        Me.gainRadioButton8 = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'gainRadioButton1
        '
        Me.gainRadioButton1.AutoSize = True
        Me.gainRadioButton1.Location = New System.Drawing.Point(20, 16)
        Me.gainRadioButton1.Name = "gainRadioButton1"
        Me.gainRadioButton1.Size = New System.Drawing.Size(70, 16)
        Me.gainRadioButton1.TabIndex = 0
        Me.gainRadioButton1.TabStop = True
        Me.gainRadioButton1.Text = "Position1"
        Me.gainRadioButton1.UseVisualStyleBackColor = True
        '
        'gainRadioButton2
        '
        Me.gainRadioButton2.AutoSize = True
        Me.gainRadioButton2.Location = New System.Drawing.Point(20, 38)
        Me.gainRadioButton2.Name = "gainRadioButton2"
        Me.gainRadioButton2.Size = New System.Drawing.Size(70, 16)
        Me.gainRadioButton2.TabIndex = 1
        Me.gainRadioButton2.TabStop = True
        Me.gainRadioButton2.Text = "Position2"
        Me.gainRadioButton2.UseVisualStyleBackColor = True
        '
        'gainRadioButton3
        '
        Me.gainRadioButton3.AutoSize = True
        Me.gainRadioButton3.Location = New System.Drawing.Point(20, 60)
        Me.gainRadioButton3.Name = "gainRadioButton3"
        Me.gainRadioButton3.Size = New System.Drawing.Size(70, 16)
        Me.gainRadioButton3.TabIndex = 2
        Me.gainRadioButton3.TabStop = True
        Me.gainRadioButton3.Text = "Position3"
        Me.gainRadioButton3.UseVisualStyleBackColor = True
        '
        'gainRadioButton4
        '
        Me.gainRadioButton4.AutoSize = True
        Me.gainRadioButton4.Location = New System.Drawing.Point(20, 82)
        Me.gainRadioButton4.Name = "gainRadioButton4"
        Me.gainRadioButton4.Size = New System.Drawing.Size(70, 16)
        Me.gainRadioButton4.TabIndex = 3
        Me.gainRadioButton4.TabStop = True
        Me.gainRadioButton4.Text = "Position4"
        Me.gainRadioButton4.UseVisualStyleBackColor = True
        '
        'gainRadioButton5
        '
        Me.gainRadioButton5.AutoSize = True
        Me.gainRadioButton5.Location = New System.Drawing.Point(20, 104)
        Me.gainRadioButton5.Name = "gainRadioButton5"
        Me.gainRadioButton5.Size = New System.Drawing.Size(70, 16)
        Me.gainRadioButton5.TabIndex = 4
        Me.gainRadioButton5.TabStop = True
        Me.gainRadioButton5.Text = "Position5"
        Me.gainRadioButton5.UseVisualStyleBackColor = True
        '
        'gainRadioButton6
        '
        Me.gainRadioButton6.AutoSize = True
        Me.gainRadioButton6.Location = New System.Drawing.Point(20, 126)
        Me.gainRadioButton6.Name = "gainRadioButton6"
        Me.gainRadioButton6.Size = New System.Drawing.Size(70, 16)
        Me.gainRadioButton6.TabIndex = 5
        Me.gainRadioButton6.TabStop = True
        Me.gainRadioButton6.Text = "Position6"
        Me.gainRadioButton6.UseVisualStyleBackColor = True
        '
        'gainRadioButton7
        '
        Me.gainRadioButton7.AutoSize = True
        Me.gainRadioButton7.Location = New System.Drawing.Point(20, 148)
        Me.gainRadioButton7.Name = "gainRadioButton7"
        Me.gainRadioButton7.Size = New System.Drawing.Size(70, 16)
        Me.gainRadioButton7.TabIndex = 6
        Me.gainRadioButton7.TabStop = True
        Me.gainRadioButton7.Text = "Position7"
        Me.gainRadioButton7.UseVisualStyleBackColor = True
        '
        'gainRadioButton8
        '
        Me.gainRadioButton8.AutoSize = True
        Me.gainRadioButton8.Location = New System.Drawing.Point(20, 170)
        Me.gainRadioButton8.Name = "gainRadioButton8"
        Me.gainRadioButton8.Size = New System.Drawing.Size(70, 16)
        Me.gainRadioButton8.TabIndex = 7
        Me.gainRadioButton8.TabStop = True
        Me.gainRadioButton8.Text = "Position8"
        Me.gainRadioButton8.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.gainRadioButton8)
        Me.GroupBox1.Controls.Add(Me.gainRadioButton7)
        Me.GroupBox1.Controls.Add(Me.gainRadioButton6)
        Me.GroupBox1.Controls.Add(Me.gainRadioButton5)
        Me.GroupBox1.Controls.Add(Me.gainRadioButton4)
        Me.GroupBox1.Controls.Add(Me.gainRadioButton3)
        Me.GroupBox1.Controls.Add(Me.gainRadioButton2)
        Me.GroupBox1.Controls.Add(Me.gainRadioButton1)
        Me.GroupBox1.Location = New System.Drawing.Point(41, 13)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(108, 202)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Gain_Position"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(50, 221)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(90, 23)
        Me.Button1.TabIndex = 9
        Me.Button1.Text = "OK"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Gain_set
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(185, 262)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Gain_set"
        Me.Text = "Gain_set"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gainRadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents gainRadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents gainRadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents gainRadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents gainRadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents gainRadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents gainRadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents gainRadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
