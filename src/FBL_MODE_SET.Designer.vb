<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FBL_MODE_SET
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Full_8Tap_RadioButton = New System.Windows.Forms.RadioButton()
        Me.Medium_6Tap_RadioButton = New System.Windows.Forms.RadioButton()
        Me.Medium_4Tap_RadioButton = New System.Windows.Forms.RadioButton()
        Me.Base_3Tap_RadioButton = New System.Windows.Forms.RadioButton()
        Me.Base2Tap_RadioButton = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.CL40MHz_RadioButton = New System.Windows.Forms.RadioButton()
        Me.CL50MHz_RadioButton = New System.Windows.Forms.RadioButton()
        Me.CL59MHz_RadioButton = New System.Windows.Forms.RadioButton()
        Me.CL71MHz_RadioButton = New System.Windows.Forms.RadioButton()
        Me.CL80MHz_RadioButton = New System.Windows.Forms.RadioButton()
        Me.CL85MHz_RadioButton = New System.Windows.Forms.RadioButton()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TDI_GroupBox = New System.Windows.Forms.GroupBox()
        Me.TDI_OFF_RadioButton = New System.Windows.Forms.RadioButton()
        Me.TDI_ON_RadioButton = New System.Windows.Forms.RadioButton()
        Me.YLine_GroupBox = New System.Windows.Forms.GroupBox()
        Me.Y21_RadioButton = New System.Windows.Forms.RadioButton()
        Me.Y12_RadioButton = New System.Windows.Forms.RadioButton()
        Me.ldelay_TextBox = New System.Windows.Forms.TextBox()
        Me.ldelay_HScrollBar = New System.Windows.Forms.HScrollBar()
        Me.Ldelay_GroupBox = New System.Windows.Forms.GroupBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.RevX_RadioButton = New System.Windows.Forms.RadioButton()
        Me.RevN_RadioButton = New System.Windows.Forms.RadioButton()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TDI_GroupBox.SuspendLayout()
        Me.YLine_GroupBox.SuspendLayout()
        Me.Ldelay_GroupBox.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Full_8Tap_RadioButton)
        Me.GroupBox1.Controls.Add(Me.Medium_6Tap_RadioButton)
        Me.GroupBox1.Controls.Add(Me.Medium_4Tap_RadioButton)
        Me.GroupBox1.Controls.Add(Me.Base_3Tap_RadioButton)
        Me.GroupBox1.Controls.Add(Me.Base2Tap_RadioButton)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 224)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(100, 156)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "OutPut_Control"
        '
        'Full_8Tap_RadioButton
        '
        Me.Full_8Tap_RadioButton.AutoSize = True
        Me.Full_8Tap_RadioButton.Location = New System.Drawing.Point(6, 106)
        Me.Full_8Tap_RadioButton.Name = "Full_8Tap_RadioButton"
        Me.Full_8Tap_RadioButton.Size = New System.Drawing.Size(71, 16)
        Me.Full_8Tap_RadioButton.TabIndex = 4
        Me.Full_8Tap_RadioButton.TabStop = True
        Me.Full_8Tap_RadioButton.Text = "Full_8Tap"
        Me.Full_8Tap_RadioButton.UseVisualStyleBackColor = True
        '
        'Medium_6Tap_RadioButton
        '
        Me.Medium_6Tap_RadioButton.AutoSize = True
        Me.Medium_6Tap_RadioButton.Location = New System.Drawing.Point(6, 84)
        Me.Medium_6Tap_RadioButton.Name = "Medium_6Tap_RadioButton"
        Me.Medium_6Tap_RadioButton.Size = New System.Drawing.Size(91, 16)
        Me.Medium_6Tap_RadioButton.TabIndex = 3
        Me.Medium_6Tap_RadioButton.TabStop = True
        Me.Medium_6Tap_RadioButton.Text = "Medium_6Tap"
        Me.Medium_6Tap_RadioButton.UseVisualStyleBackColor = True
        '
        'Medium_4Tap_RadioButton
        '
        Me.Medium_4Tap_RadioButton.AutoSize = True
        Me.Medium_4Tap_RadioButton.Location = New System.Drawing.Point(6, 62)
        Me.Medium_4Tap_RadioButton.Name = "Medium_4Tap_RadioButton"
        Me.Medium_4Tap_RadioButton.Size = New System.Drawing.Size(91, 16)
        Me.Medium_4Tap_RadioButton.TabIndex = 2
        Me.Medium_4Tap_RadioButton.TabStop = True
        Me.Medium_4Tap_RadioButton.Text = "Medium_4Tap"
        Me.Medium_4Tap_RadioButton.UseVisualStyleBackColor = True
        '
        'Base_3Tap_RadioButton
        '
        Me.Base_3Tap_RadioButton.AutoSize = True
        Me.Base_3Tap_RadioButton.Location = New System.Drawing.Point(6, 40)
        Me.Base_3Tap_RadioButton.Name = "Base_3Tap_RadioButton"
        Me.Base_3Tap_RadioButton.Size = New System.Drawing.Size(78, 16)
        Me.Base_3Tap_RadioButton.TabIndex = 1
        Me.Base_3Tap_RadioButton.TabStop = True
        Me.Base_3Tap_RadioButton.Text = "Base_3Tap"
        Me.Base_3Tap_RadioButton.UseVisualStyleBackColor = True
        '
        'Base2Tap_RadioButton
        '
        Me.Base2Tap_RadioButton.AutoSize = True
        Me.Base2Tap_RadioButton.Location = New System.Drawing.Point(6, 18)
        Me.Base2Tap_RadioButton.Name = "Base2Tap_RadioButton"
        Me.Base2Tap_RadioButton.Size = New System.Drawing.Size(75, 16)
        Me.Base2Tap_RadioButton.TabIndex = 0
        Me.Base2Tap_RadioButton.TabStop = True
        Me.Base2Tap_RadioButton.Text = "Base_2tap"
        Me.Base2Tap_RadioButton.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.CL40MHz_RadioButton)
        Me.GroupBox2.Controls.Add(Me.CL50MHz_RadioButton)
        Me.GroupBox2.Controls.Add(Me.CL59MHz_RadioButton)
        Me.GroupBox2.Controls.Add(Me.CL71MHz_RadioButton)
        Me.GroupBox2.Controls.Add(Me.CL80MHz_RadioButton)
        Me.GroupBox2.Controls.Add(Me.CL85MHz_RadioButton)
        Me.GroupBox2.Location = New System.Drawing.Point(118, 224)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(104, 156)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Clock Control"
        '
        'CL40MHz_RadioButton
        '
        Me.CL40MHz_RadioButton.AutoSize = True
        Me.CL40MHz_RadioButton.Location = New System.Drawing.Point(6, 128)
        Me.CL40MHz_RadioButton.Name = "CL40MHz_RadioButton"
        Me.CL40MHz_RadioButton.Size = New System.Drawing.Size(65, 16)
        Me.CL40MHz_RadioButton.TabIndex = 5
        Me.CL40MHz_RadioButton.TabStop = True
        Me.CL40MHz_RadioButton.Text = "40.0MHz"
        Me.CL40MHz_RadioButton.UseVisualStyleBackColor = True
        '
        'CL50MHz_RadioButton
        '
        Me.CL50MHz_RadioButton.AutoSize = True
        Me.CL50MHz_RadioButton.Location = New System.Drawing.Point(6, 106)
        Me.CL50MHz_RadioButton.Name = "CL50MHz_RadioButton"
        Me.CL50MHz_RadioButton.Size = New System.Drawing.Size(65, 16)
        Me.CL50MHz_RadioButton.TabIndex = 4
        Me.CL50MHz_RadioButton.TabStop = True
        Me.CL50MHz_RadioButton.Text = "50.4MHz"
        Me.CL50MHz_RadioButton.UseVisualStyleBackColor = True
        '
        'CL59MHz_RadioButton
        '
        Me.CL59MHz_RadioButton.AutoSize = True
        Me.CL59MHz_RadioButton.Location = New System.Drawing.Point(6, 84)
        Me.CL59MHz_RadioButton.Name = "CL59MHz_RadioButton"
        Me.CL59MHz_RadioButton.Size = New System.Drawing.Size(65, 16)
        Me.CL59MHz_RadioButton.TabIndex = 3
        Me.CL59MHz_RadioButton.TabStop = True
        Me.CL59MHz_RadioButton.Text = "59.1MHz"
        Me.CL59MHz_RadioButton.UseVisualStyleBackColor = True
        '
        'CL71MHz_RadioButton
        '
        Me.CL71MHz_RadioButton.AutoSize = True
        Me.CL71MHz_RadioButton.Location = New System.Drawing.Point(6, 62)
        Me.CL71MHz_RadioButton.Name = "CL71MHz_RadioButton"
        Me.CL71MHz_RadioButton.Size = New System.Drawing.Size(65, 16)
        Me.CL71MHz_RadioButton.TabIndex = 2
        Me.CL71MHz_RadioButton.TabStop = True
        Me.CL71MHz_RadioButton.Text = "71.6MHz"
        Me.CL71MHz_RadioButton.UseVisualStyleBackColor = True
        '
        'CL80MHz_RadioButton
        '
        Me.CL80MHz_RadioButton.AutoSize = True
        Me.CL80MHz_RadioButton.Location = New System.Drawing.Point(6, 40)
        Me.CL80MHz_RadioButton.Name = "CL80MHz_RadioButton"
        Me.CL80MHz_RadioButton.Size = New System.Drawing.Size(65, 16)
        Me.CL80MHz_RadioButton.TabIndex = 1
        Me.CL80MHz_RadioButton.TabStop = True
        Me.CL80MHz_RadioButton.Text = "80.0MHz"
        Me.CL80MHz_RadioButton.UseVisualStyleBackColor = True
        '
        'CL85MHz_RadioButton
        '
        Me.CL85MHz_RadioButton.AutoSize = True
        Me.CL85MHz_RadioButton.Location = New System.Drawing.Point(6, 18)
        Me.CL85MHz_RadioButton.Name = "CL85MHz_RadioButton"
        Me.CL85MHz_RadioButton.Size = New System.Drawing.Size(65, 16)
        Me.CL85MHz_RadioButton.TabIndex = 0
        Me.CL85MHz_RadioButton.TabStop = True
        Me.CL85MHz_RadioButton.Text = "85.0MHz"
        Me.CL85MHz_RadioButton.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(76, 386)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(81, 30)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "OK"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TDI_GroupBox
        '
        Me.TDI_GroupBox.Controls.Add(Me.TDI_OFF_RadioButton)
        Me.TDI_GroupBox.Controls.Add(Me.TDI_ON_RadioButton)
        Me.TDI_GroupBox.Location = New System.Drawing.Point(12, 12)
        Me.TDI_GroupBox.Name = "TDI_GroupBox"
        Me.TDI_GroupBox.Size = New System.Drawing.Size(209, 46)
        Me.TDI_GroupBox.TabIndex = 3
        Me.TDI_GroupBox.TabStop = False
        Me.TDI_GroupBox.Text = "TDI_Set"
        '
        'TDI_OFF_RadioButton
        '
        Me.TDI_OFF_RadioButton.AutoSize = True
        Me.TDI_OFF_RadioButton.Location = New System.Drawing.Point(111, 18)
        Me.TDI_OFF_RadioButton.Name = "TDI_OFF_RadioButton"
        Me.TDI_OFF_RadioButton.Size = New System.Drawing.Size(67, 16)
        Me.TDI_OFF_RadioButton.TabIndex = 1
        Me.TDI_OFF_RadioButton.TabStop = True
        Me.TDI_OFF_RadioButton.Text = "TDI_OFF"
        Me.TDI_OFF_RadioButton.UseVisualStyleBackColor = True
        '
        'TDI_ON_RadioButton
        '
        Me.TDI_ON_RadioButton.AutoSize = True
        Me.TDI_ON_RadioButton.Location = New System.Drawing.Point(16, 18)
        Me.TDI_ON_RadioButton.Name = "TDI_ON_RadioButton"
        Me.TDI_ON_RadioButton.Size = New System.Drawing.Size(61, 16)
        Me.TDI_ON_RadioButton.TabIndex = 0
        Me.TDI_ON_RadioButton.TabStop = True
        Me.TDI_ON_RadioButton.Text = "TDI_ON"
        Me.TDI_ON_RadioButton.UseVisualStyleBackColor = True
        '
        'YLine_GroupBox
        '
        Me.YLine_GroupBox.Controls.Add(Me.Y21_RadioButton)
        Me.YLine_GroupBox.Controls.Add(Me.Y12_RadioButton)
        Me.YLine_GroupBox.Location = New System.Drawing.Point(14, 60)
        Me.YLine_GroupBox.Name = "YLine_GroupBox"
        Me.YLine_GroupBox.Size = New System.Drawing.Size(207, 44)
        Me.YLine_GroupBox.TabIndex = 4
        Me.YLine_GroupBox.TabStop = False
        Me.YLine_GroupBox.Text = "YLine_Dir"
        '
        'Y21_RadioButton
        '
        Me.Y21_RadioButton.AutoSize = True
        Me.Y21_RadioButton.Location = New System.Drawing.Point(109, 18)
        Me.Y21_RadioButton.Name = "Y21_RadioButton"
        Me.Y21_RadioButton.Size = New System.Drawing.Size(62, 16)
        Me.Y21_RadioButton.TabIndex = 1
        Me.Y21_RadioButton.TabStop = True
        Me.Y21_RadioButton.Text = "2-1Line"
        Me.Y21_RadioButton.UseVisualStyleBackColor = True
        '
        'Y12_RadioButton
        '
        Me.Y12_RadioButton.AutoSize = True
        Me.Y12_RadioButton.Location = New System.Drawing.Point(14, 18)
        Me.Y12_RadioButton.Name = "Y12_RadioButton"
        Me.Y12_RadioButton.Size = New System.Drawing.Size(62, 16)
        Me.Y12_RadioButton.TabIndex = 0
        Me.Y12_RadioButton.TabStop = True
        Me.Y12_RadioButton.Text = "1-2Line"
        Me.Y12_RadioButton.UseVisualStyleBackColor = True
        '
        'ldelay_TextBox
        '
        Me.ldelay_TextBox.Location = New System.Drawing.Point(135, 26)
        Me.ldelay_TextBox.Name = "ldelay_TextBox"
        Me.ldelay_TextBox.Size = New System.Drawing.Size(46, 19)
        Me.ldelay_TextBox.TabIndex = 5
        '
        'ldelay_HScrollBar
        '
        Me.ldelay_HScrollBar.Location = New System.Drawing.Point(13, 21)
        Me.ldelay_HScrollBar.Name = "ldelay_HScrollBar"
        Me.ldelay_HScrollBar.Size = New System.Drawing.Size(104, 24)
        Me.ldelay_HScrollBar.TabIndex = 6
        '
        'Ldelay_GroupBox
        '
        Me.Ldelay_GroupBox.Controls.Add(Me.ldelay_HScrollBar)
        Me.Ldelay_GroupBox.Controls.Add(Me.ldelay_TextBox)
        Me.Ldelay_GroupBox.Location = New System.Drawing.Point(14, 157)
        Me.Ldelay_GroupBox.Name = "Ldelay_GroupBox"
        Me.Ldelay_GroupBox.Size = New System.Drawing.Size(207, 61)
        Me.Ldelay_GroupBox.TabIndex = 7
        Me.Ldelay_GroupBox.TabStop = False
        Me.Ldelay_GroupBox.Text = "Line_Delay"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.RevX_RadioButton)
        Me.GroupBox6.Controls.Add(Me.RevN_RadioButton)
        Me.GroupBox6.Enabled = False
        Me.GroupBox6.Location = New System.Drawing.Point(16, 108)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(204, 43)
        Me.GroupBox6.TabIndex = 8
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "ReverseX"
        '
        'RevX_RadioButton
        '
        Me.RevX_RadioButton.AutoSize = True
        Me.RevX_RadioButton.Location = New System.Drawing.Point(106, 18)
        Me.RevX_RadioButton.Name = "RevX_RadioButton"
        Me.RevX_RadioButton.Size = New System.Drawing.Size(65, 16)
        Me.RevX_RadioButton.TabIndex = 1
        Me.RevX_RadioButton.TabStop = True
        Me.RevX_RadioButton.Text = "Reverse"
        Me.RevX_RadioButton.UseVisualStyleBackColor = True
        '
        'RevN_RadioButton
        '
        Me.RevN_RadioButton.AutoSize = True
        Me.RevN_RadioButton.Location = New System.Drawing.Point(12, 18)
        Me.RevN_RadioButton.Name = "RevN_RadioButton"
        Me.RevN_RadioButton.Size = New System.Drawing.Size(59, 16)
        Me.RevN_RadioButton.TabIndex = 0
        Me.RevN_RadioButton.TabStop = True
        Me.RevN_RadioButton.Text = "Normal"
        Me.RevN_RadioButton.UseVisualStyleBackColor = True
        '
        'FBL_MODE_SET
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(236, 420)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.Ldelay_GroupBox)
        Me.Controls.Add(Me.YLine_GroupBox)
        Me.Controls.Add(Me.TDI_GroupBox)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "FBL_MODE_SET"
        Me.Text = "FBL_CMOS_SET"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TDI_GroupBox.ResumeLayout(False)
        Me.TDI_GroupBox.PerformLayout()
        Me.YLine_GroupBox.ResumeLayout(False)
        Me.YLine_GroupBox.PerformLayout()
        Me.Ldelay_GroupBox.ResumeLayout(False)
        Me.Ldelay_GroupBox.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Full_8Tap_RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents Medium_6Tap_RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents Medium_4Tap_RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents Base_3Tap_RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents Base2Tap_RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents CL40MHz_RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents CL50MHz_RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents CL59MHz_RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents CL71MHz_RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents CL80MHz_RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents CL85MHz_RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents TDI_GroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents YLine_GroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents TDI_OFF_RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents TDI_ON_RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents Y21_RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents Y12_RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents ldelay_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents ldelay_HScrollBar As System.Windows.Forms.HScrollBar
    Friend WithEvents Ldelay_GroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents RevX_RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents RevN_RadioButton As System.Windows.Forms.RadioButton
End Class
