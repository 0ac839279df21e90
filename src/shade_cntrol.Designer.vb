<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class shade_cntrol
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
        Me.components = New System.ComponentModel.Container()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.gray_TextBox = New System.Windows.Forms.TextBox()
        Me.dark_TextBox = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.gainpos_Label = New System.Windows.Forms.Label()
        Me.ch_gain_Label = New System.Windows.Forms.Label()
        Me.shd_wait_Label = New System.Windows.Forms.Label()
        Me.SHD_CN_Label = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.FFC_Timer = New System.Windows.Forms.Timer(Me.components)
        Me.ALL_RadioButton = New System.Windows.Forms.RadioButton()
        Me.R0_RadioButton = New System.Windows.Forms.RadioButton()
        Me.G1_RadioButton = New System.Windows.Forms.RadioButton()
        Me.B_RadioButton = New System.Windows.Forms.RadioButton()
        Me.Mask_GroupBox = New System.Windows.Forms.GroupBox()
        Me.Mask_GroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(30, 102)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Light Target"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(30, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(66, 12)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Dark Target"
        '
        'gray_TextBox
        '
        Me.gray_TextBox.Location = New System.Drawing.Point(111, 99)
        Me.gray_TextBox.Name = "gray_TextBox"
        Me.gray_TextBox.Size = New System.Drawing.Size(63, 19)
        Me.gray_TextBox.TabIndex = 2
        '
        'dark_TextBox
        '
        Me.dark_TextBox.Location = New System.Drawing.Point(111, 20)
        Me.dark_TextBox.Name = "dark_TextBox"
        Me.dark_TextBox.Size = New System.Drawing.Size(63, 19)
        Me.dark_TextBox.TabIndex = 3
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(188, 20)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(101, 23)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "D_Shade_Start"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(188, 99)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(101, 24)
        Me.Button2.TabIndex = 5
        Me.Button2.Text = "L_Shade_Start"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(111, 131)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(68, 28)
        Me.Button4.TabIndex = 7
        Me.Button4.Text = "OK"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(190, 58)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(99, 24)
        Me.Button3.TabIndex = 8
        Me.Button3.Text = "L_Level_Reset"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'gainpos_Label
        '
        Me.gainpos_Label.AutoSize = True
        Me.gainpos_Label.Location = New System.Drawing.Point(67, 139)
        Me.gainpos_Label.Name = "gainpos_Label"
        Me.gainpos_Label.Size = New System.Drawing.Size(38, 12)
        Me.gainpos_Label.TabIndex = 10
        Me.gainpos_Label.Text = "Label3"
        '
        'ch_gain_Label
        '
        Me.ch_gain_Label.AutoSize = True
        Me.ch_gain_Label.Location = New System.Drawing.Point(13, 139)
        Me.ch_gain_Label.Name = "ch_gain_Label"
        Me.ch_gain_Label.Size = New System.Drawing.Size(48, 12)
        Me.ch_gain_Label.TabIndex = 11
        Me.ch_gain_Label.Text = "ch_gain="
        '
        'shd_wait_Label
        '
        Me.shd_wait_Label.AutoSize = True
        Me.shd_wait_Label.Location = New System.Drawing.Point(197, 139)
        Me.shd_wait_Label.Name = "shd_wait_Label"
        Me.shd_wait_Label.Size = New System.Drawing.Size(0, 12)
        Me.shd_wait_Label.TabIndex = 12
        '
        'SHD_CN_Label
        '
        Me.SHD_CN_Label.AutoSize = True
        Me.SHD_CN_Label.Location = New System.Drawing.Point(67, 166)
        Me.SHD_CN_Label.Name = "SHD_CN_Label"
        Me.SHD_CN_Label.Size = New System.Drawing.Size(79, 12)
        Me.SHD_CN_Label.TabIndex = 13
        Me.SHD_CN_Label.Text = "SHD_CN_Label"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 166)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(57, 12)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "shd_bank="
        '
        'FFC_Timer
        '
        Me.FFC_Timer.Enabled = True
        Me.FFC_Timer.Interval = 4000
        '
        'ALL_RadioButton
        '
        Me.ALL_RadioButton.AutoSize = True
        Me.ALL_RadioButton.Location = New System.Drawing.Point(16, 18)
        Me.ALL_RadioButton.Name = "ALL_RadioButton"
        Me.ALL_RadioButton.Size = New System.Drawing.Size(43, 16)
        Me.ALL_RadioButton.TabIndex = 15
        Me.ALL_RadioButton.TabStop = True
        Me.ALL_RadioButton.Text = "ALL"
        Me.ALL_RadioButton.UseVisualStyleBackColor = True
        '
        'R0_RadioButton
        '
        Me.R0_RadioButton.AutoSize = True
        Me.R0_RadioButton.Location = New System.Drawing.Point(16, 38)
        Me.R0_RadioButton.Name = "R0_RadioButton"
        Me.R0_RadioButton.Size = New System.Drawing.Size(85, 16)
        Me.R0_RadioButton.TabIndex = 16
        Me.R0_RadioButton.TabStop = True
        Me.R0_RadioButton.Text = "Red   /0line"
        Me.R0_RadioButton.UseVisualStyleBackColor = True
        '
        'G1_RadioButton
        '
        Me.G1_RadioButton.AutoSize = True
        Me.G1_RadioButton.Location = New System.Drawing.Point(16, 57)
        Me.G1_RadioButton.Name = "G1_RadioButton"
        Me.G1_RadioButton.Size = New System.Drawing.Size(83, 16)
        Me.G1_RadioButton.TabIndex = 17
        Me.G1_RadioButton.TabStop = True
        Me.G1_RadioButton.Text = "Green/1line"
        Me.G1_RadioButton.UseVisualStyleBackColor = True
        '
        'B_RadioButton
        '
        Me.B_RadioButton.AutoSize = True
        Me.B_RadioButton.Location = New System.Drawing.Point(16, 79)
        Me.B_RadioButton.Name = "B_RadioButton"
        Me.B_RadioButton.Size = New System.Drawing.Size(46, 16)
        Me.B_RadioButton.TabIndex = 18
        Me.B_RadioButton.TabStop = True
        Me.B_RadioButton.Text = "Blue"
        Me.B_RadioButton.UseVisualStyleBackColor = True
        '
        'Mask_GroupBox
        '
        Me.Mask_GroupBox.Controls.Add(Me.ALL_RadioButton)
        Me.Mask_GroupBox.Controls.Add(Me.B_RadioButton)
        Me.Mask_GroupBox.Controls.Add(Me.R0_RadioButton)
        Me.Mask_GroupBox.Controls.Add(Me.G1_RadioButton)
        Me.Mask_GroupBox.Location = New System.Drawing.Point(300, 20)
        Me.Mask_GroupBox.Name = "Mask_GroupBox"
        Me.Mask_GroupBox.Size = New System.Drawing.Size(114, 103)
        Me.Mask_GroupBox.TabIndex = 19
        Me.Mask_GroupBox.TabStop = False
        Me.Mask_GroupBox.Text = "Mask_Setting"
        '
        'shade_cntrol
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(420, 186)
        Me.Controls.Add(Me.Mask_GroupBox)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.SHD_CN_Label)
        Me.Controls.Add(Me.shd_wait_Label)
        Me.Controls.Add(Me.ch_gain_Label)
        Me.Controls.Add(Me.gainpos_Label)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.dark_TextBox)
        Me.Controls.Add(Me.gray_TextBox)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Name = "shade_cntrol"
        Me.Text = "shade_cntrol"
        Me.Mask_GroupBox.ResumeLayout(False)
        Me.Mask_GroupBox.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents gray_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents dark_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents gainpos_Label As System.Windows.Forms.Label
    Friend WithEvents ch_gain_Label As System.Windows.Forms.Label
    Friend WithEvents shd_wait_Label As System.Windows.Forms.Label
    Friend WithEvents SHD_CN_Label As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents FFC_Timer As System.Windows.Forms.Timer
    Friend WithEvents ALL_RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents R0_RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents G1_RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents B_RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents Mask_GroupBox As System.Windows.Forms.GroupBox
End Class
