<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Color_Gap
    Inherits System.Windows.Forms.Form

    'Form はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
        Me.CGC_offButton = New System.Windows.Forms.RadioButton()
        Me.CGC_onButton = New System.Windows.Forms.RadioButton()
        Me.RGB_Button = New System.Windows.Forms.RadioButton()
        Me.BGR_Button = New System.Windows.Forms.RadioButton()
        Me.R_Button = New System.Windows.Forms.RadioButton()
        Me.G_Button = New System.Windows.Forms.RadioButton()
        Me.B_Button = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.gap_deiayGroupBox = New System.Windows.Forms.GroupBox()
        Me.gap_line2 = New System.Windows.Forms.Label()
        Me.gap_line1 = New System.Windows.Forms.Label()
        Me.line3_Label = New System.Windows.Forms.Label()
        Me.line2_Label = New System.Windows.Forms.Label()
        Me.line2_ScrollBar = New System.Windows.Forms.HScrollBar()
        Me.line1_ScrollBar = New System.Windows.Forms.HScrollBar()
        Me.TLC_Rev_GroupBox = New System.Windows.Forms.GroupBox()
        Me.RevN_RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RevR_RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.gap_deiayGroupBox.SuspendLayout()
        Me.TLC_Rev_GroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'CGC_offButton
        '
        Me.CGC_offButton.AutoSize = True
        Me.CGC_offButton.Location = New System.Drawing.Point(19, 20)
        Me.CGC_offButton.Name = "CGC_offButton"
        Me.CGC_offButton.Size = New System.Drawing.Size(53, 16)
        Me.CGC_offButton.TabIndex = 0
        Me.CGC_offButton.TabStop = True
        Me.CGC_offButton.Text = "0:OFF"
        Me.CGC_offButton.UseVisualStyleBackColor = True
        '
        'CGC_onButton
        '
        Me.CGC_onButton.AutoSize = True
        Me.CGC_onButton.Location = New System.Drawing.Point(138, 20)
        Me.CGC_onButton.Name = "CGC_onButton"
        Me.CGC_onButton.Size = New System.Drawing.Size(47, 16)
        Me.CGC_onButton.TabIndex = 1
        Me.CGC_onButton.TabStop = True
        Me.CGC_onButton.Text = "1:ON"
        Me.CGC_onButton.UseVisualStyleBackColor = True
        '
        'RGB_Button
        '
        Me.RGB_Button.AutoSize = True
        Me.RGB_Button.Location = New System.Drawing.Point(19, 18)
        Me.RGB_Button.Name = "RGB_Button"
        Me.RGB_Button.Size = New System.Drawing.Size(55, 16)
        Me.RGB_Button.TabIndex = 2
        Me.RGB_Button.TabStop = True
        Me.RGB_Button.Text = "0:RGB"
        Me.RGB_Button.UseVisualStyleBackColor = True
        '
        'BGR_Button
        '
        Me.BGR_Button.AutoSize = True
        Me.BGR_Button.Location = New System.Drawing.Point(138, 18)
        Me.BGR_Button.Name = "BGR_Button"
        Me.BGR_Button.Size = New System.Drawing.Size(55, 16)
        Me.BGR_Button.TabIndex = 3
        Me.BGR_Button.TabStop = True
        Me.BGR_Button.Text = "1:BGR"
        Me.BGR_Button.UseVisualStyleBackColor = True
        '
        'R_Button
        '
        Me.R_Button.AutoSize = True
        Me.R_Button.Location = New System.Drawing.Point(10, 20)
        Me.R_Button.Name = "R_Button"
        Me.R_Button.Size = New System.Drawing.Size(51, 16)
        Me.R_Button.TabIndex = 4
        Me.R_Button.TabStop = True
        Me.R_Button.Text = "0:Red"
        Me.R_Button.UseVisualStyleBackColor = True
        '
        'G_Button
        '
        Me.G_Button.AutoSize = True
        Me.G_Button.Location = New System.Drawing.Point(81, 20)
        Me.G_Button.Name = "G_Button"
        Me.G_Button.Size = New System.Drawing.Size(61, 16)
        Me.G_Button.TabIndex = 5
        Me.G_Button.TabStop = True
        Me.G_Button.Text = "1:Green"
        Me.G_Button.UseVisualStyleBackColor = True
        '
        'B_Button
        '
        Me.B_Button.AutoSize = True
        Me.B_Button.Location = New System.Drawing.Point(162, 20)
        Me.B_Button.Name = "B_Button"
        Me.B_Button.Size = New System.Drawing.Size(54, 16)
        Me.B_Button.TabIndex = 6
        Me.B_Button.TabStop = True
        Me.B_Button.Text = "2:Blue"
        Me.B_Button.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CGC_onButton)
        Me.GroupBox1.Controls.Add(Me.CGC_offButton)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(225, 50)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Color Gap Control"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.BGR_Button)
        Me.GroupBox2.Controls.Add(Me.RGB_Button)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 78)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(225, 47)
        Me.GroupBox2.TabIndex = 8
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Color Gap Direction"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.B_Button)
        Me.GroupBox3.Controls.Add(Me.G_Button)
        Me.GroupBox3.Controls.Add(Me.R_Button)
        Me.GroupBox3.Enabled = False
        Me.GroupBox3.Location = New System.Drawing.Point(12, 141)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(225, 52)
        Me.GroupBox3.TabIndex = 9
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Color Gap Control Channel"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(75, 375)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(79, 29)
        Me.Button1.TabIndex = 10
        Me.Button1.Text = "OK"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'gap_deiayGroupBox
        '
        Me.gap_deiayGroupBox.Controls.Add(Me.gap_line2)
        Me.gap_deiayGroupBox.Controls.Add(Me.gap_line1)
        Me.gap_deiayGroupBox.Controls.Add(Me.line3_Label)
        Me.gap_deiayGroupBox.Controls.Add(Me.line2_Label)
        Me.gap_deiayGroupBox.Controls.Add(Me.line2_ScrollBar)
        Me.gap_deiayGroupBox.Controls.Add(Me.line1_ScrollBar)
        Me.gap_deiayGroupBox.Location = New System.Drawing.Point(15, 210)
        Me.gap_deiayGroupBox.Name = "gap_deiayGroupBox"
        Me.gap_deiayGroupBox.Size = New System.Drawing.Size(221, 91)
        Me.gap_deiayGroupBox.TabIndex = 11
        Me.gap_deiayGroupBox.TabStop = False
        Me.gap_deiayGroupBox.Text = "Color Gap Delay Control"
        '
        'gap_line2
        '
        Me.gap_line2.AutoSize = True
        Me.gap_line2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.gap_line2.Location = New System.Drawing.Point(158, 62)
        Me.gap_line2.Name = "gap_line2"
        Me.gap_line2.Size = New System.Drawing.Size(53, 14)
        Me.gap_line2.TabIndex = 4
        Me.gap_line2.Text = "gap_line2"
        '
        'gap_line1
        '
        Me.gap_line1.AutoSize = True
        Me.gap_line1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.gap_line1.Location = New System.Drawing.Point(158, 35)
        Me.gap_line1.Name = "gap_line1"
        Me.gap_line1.Size = New System.Drawing.Size(53, 14)
        Me.gap_line1.TabIndex = 3
        Me.gap_line1.Text = "gap_line1"
        '
        'line3_Label
        '
        Me.line3_Label.AutoSize = True
        Me.line3_Label.Location = New System.Drawing.Point(10, 62)
        Me.line3_Label.Name = "line3_Label"
        Me.line3_Label.Size = New System.Drawing.Size(32, 12)
        Me.line3_Label.TabIndex = 2
        Me.line3_Label.Text = "3Line"
        '
        'line2_Label
        '
        Me.line2_Label.AutoSize = True
        Me.line2_Label.Location = New System.Drawing.Point(10, 35)
        Me.line2_Label.Name = "line2_Label"
        Me.line2_Label.Size = New System.Drawing.Size(32, 12)
        Me.line2_Label.TabIndex = 2
        Me.line2_Label.Text = "2Line"
        '
        'line2_ScrollBar
        '
        Me.line2_ScrollBar.Location = New System.Drawing.Point(46, 54)
        Me.line2_ScrollBar.Name = "line2_ScrollBar"
        Me.line2_ScrollBar.Size = New System.Drawing.Size(109, 20)
        Me.line2_ScrollBar.TabIndex = 1
        '
        'line1_ScrollBar
        '
        Me.line1_ScrollBar.Location = New System.Drawing.Point(45, 27)
        Me.line1_ScrollBar.Name = "line1_ScrollBar"
        Me.line1_ScrollBar.Size = New System.Drawing.Size(110, 20)
        Me.line1_ScrollBar.TabIndex = 0
        '
        'TLC_Rev_GroupBox
        '
        Me.TLC_Rev_GroupBox.Controls.Add(Me.RevR_RadioButton1)
        Me.TLC_Rev_GroupBox.Controls.Add(Me.RevN_RadioButton1)
        Me.TLC_Rev_GroupBox.Enabled = False
        Me.TLC_Rev_GroupBox.Location = New System.Drawing.Point(16, 307)
        Me.TLC_Rev_GroupBox.Name = "TLC_Rev_GroupBox"
        Me.TLC_Rev_GroupBox.Size = New System.Drawing.Size(219, 48)
        Me.TLC_Rev_GroupBox.TabIndex = 12
        Me.TLC_Rev_GroupBox.TabStop = False
        Me.TLC_Rev_GroupBox.Text = "TLC_ReverseX"
        '
        'RevN_RadioButton1
        '
        Me.RevN_RadioButton1.AutoSize = True
        Me.RevN_RadioButton1.Location = New System.Drawing.Point(15, 18)
        Me.RevN_RadioButton1.Name = "RevN_RadioButton1"
        Me.RevN_RadioButton1.Size = New System.Drawing.Size(59, 16)
        Me.RevN_RadioButton1.TabIndex = 0
        Me.RevN_RadioButton1.TabStop = True
        Me.RevN_RadioButton1.Text = "Normal"
        Me.RevN_RadioButton1.UseVisualStyleBackColor = True
        '
        'RevR_RadioButton1
        '
        Me.RevR_RadioButton1.AutoSize = True
        Me.RevR_RadioButton1.Location = New System.Drawing.Point(134, 18)
        Me.RevR_RadioButton1.Name = "RevR_RadioButton1"
        Me.RevR_RadioButton1.Size = New System.Drawing.Size(65, 16)
        Me.RevR_RadioButton1.TabIndex = 1
        Me.RevR_RadioButton1.TabStop = True
        Me.RevR_RadioButton1.Text = "Reverse"
        Me.RevR_RadioButton1.UseVisualStyleBackColor = True
        '
        'Color_Gap
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(255, 416)
        Me.Controls.Add(Me.TLC_Rev_GroupBox)
        Me.Controls.Add(Me.gap_deiayGroupBox)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Color_Gap"
        Me.Text = "Color_Gap"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.gap_deiayGroupBox.ResumeLayout(False)
        Me.gap_deiayGroupBox.PerformLayout()
        Me.TLC_Rev_GroupBox.ResumeLayout(False)
        Me.TLC_Rev_GroupBox.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CGC_offButton As System.Windows.Forms.RadioButton
    Friend WithEvents CGC_onButton As System.Windows.Forms.RadioButton
    Friend WithEvents RGB_Button As System.Windows.Forms.RadioButton
    Friend WithEvents BGR_Button As System.Windows.Forms.RadioButton
    Friend WithEvents R_Button As System.Windows.Forms.RadioButton
    Friend WithEvents G_Button As System.Windows.Forms.RadioButton
    Friend WithEvents B_Button As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents gap_deiayGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents line3_Label As System.Windows.Forms.Label
    Friend WithEvents line2_Label As System.Windows.Forms.Label
    Friend WithEvents line2_ScrollBar As System.Windows.Forms.HScrollBar
    Friend WithEvents line1_ScrollBar As System.Windows.Forms.HScrollBar
    Friend WithEvents gap_line2 As System.Windows.Forms.Label
    Friend WithEvents gap_line1 As System.Windows.Forms.Label
    Friend WithEvents TLC_Rev_GroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents RevR_RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RevN_RadioButton1 As System.Windows.Forms.RadioButton
End Class
