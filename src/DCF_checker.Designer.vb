<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DCF_checker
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
        Me.Camera_ComboBox = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Expc2_Button = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Expo_TextBox = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Inac_clk_TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Inac_sec_TextBox2 = New System.Windows.Forms.TextBox()
        Me.Ac_clk_TextBox2 = New System.Windows.Forms.TextBox()
        Me.Ac_sec_TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.DCF_clk_TextBox = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Inac_clk_TextBox = New System.Windows.Forms.TextBox()
        Me.Ac_clk_TextBox = New System.Windows.Forms.TextBox()
        Me.Inac_sec_TextBox = New System.Windows.Forms.TextBox()
        Me.Ac_sec_TextBox = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.usec_Label = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Scan_Rate_Button = New System.Windows.Forms.Button()
        Me.Scan_rate_TextBox = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.OP_usec_Label = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.OP_Scan_rate_Label = New System.Windows.Forms.Label()
        Me.OP_OK_Button = New System.Windows.Forms.Button()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Transport_TextBox = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.resolution_Label = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Field_TextBox = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Camera_ComboBox
        '
        Me.Camera_ComboBox.FormattingEnabled = True
        Me.Camera_ComboBox.Items.AddRange(New Object() {"CALTADEX-16KACL", "CALTADEX-8K7ACL", "CALTADEX-8K35ACL", "CALTADEX-4096ACL", "CALTADEX-2048ACL/C", "TLC-7300UCL", "TLC-4K7ACL"})
        Me.Camera_ComboBox.Location = New System.Drawing.Point(98, 12)
        Me.Camera_ComboBox.Name = "Camera_ComboBox"
        Me.Camera_ComboBox.Size = New System.Drawing.Size(142, 20)
        Me.Camera_ComboBox.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 12)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Camera_Select"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Expc2_Button)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Expo_TextBox)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.Inac_clk_TextBox2)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.Inac_sec_TextBox2)
        Me.GroupBox1.Controls.Add(Me.Ac_clk_TextBox2)
        Me.GroupBox1.Controls.Add(Me.Ac_sec_TextBox2)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.DCF_clk_TextBox)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Inac_clk_TextBox)
        Me.GroupBox1.Controls.Add(Me.Ac_clk_TextBox)
        Me.GroupBox1.Controls.Add(Me.Inac_sec_TextBox)
        Me.GroupBox1.Controls.Add(Me.Ac_sec_TextBox)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.usec_Label)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Scan_Rate_Button)
        Me.GroupBox1.Controls.Add(Me.Scan_rate_TextBox)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(9, 47)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(296, 270)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "DCF_Setting"
        '
        'Expc2_Button
        '
        Me.Expc2_Button.Location = New System.Drawing.Point(210, 170)
        Me.Expc2_Button.Name = "Expc2_Button"
        Me.Expc2_Button.Size = New System.Drawing.Size(54, 19)
        Me.Expc2_Button.TabIndex = 25
        Me.Expc2_Button.Text = "OK"
        Me.Expc2_Button.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(161, 175)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 12)
        Me.Label4.TabIndex = 24
        Me.Label4.Text = "usec"
        '
        'Expo_TextBox
        '
        Me.Expo_TextBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Expo_TextBox.Location = New System.Drawing.Point(97, 168)
        Me.Expo_TextBox.Name = "Expo_TextBox"
        Me.Expo_TextBox.Size = New System.Drawing.Size(58, 19)
        Me.Expo_TextBox.TabIndex = 23
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(72, 194)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(83, 12)
        Me.Label26.TabIndex = 22
        Me.Label26.Text = "Pulse1(sec|clk)"
        '
        'Inac_clk_TextBox2
        '
        Me.Inac_clk_TextBox2.Location = New System.Drawing.Point(129, 234)
        Me.Inac_clk_TextBox2.Name = "Inac_clk_TextBox2"
        Me.Inac_clk_TextBox2.Size = New System.Drawing.Size(67, 19)
        Me.Inac_clk_TextBox2.TabIndex = 21
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(16, 170)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(70, 12)
        Me.Label22.TabIndex = 13
        Me.Label22.Text = "パルス幅露光"
        '
        'Inac_sec_TextBox2
        '
        Me.Inac_sec_TextBox2.Location = New System.Drawing.Point(60, 234)
        Me.Inac_sec_TextBox2.Name = "Inac_sec_TextBox2"
        Me.Inac_sec_TextBox2.Size = New System.Drawing.Size(59, 19)
        Me.Inac_sec_TextBox2.TabIndex = 20
        '
        'Ac_clk_TextBox2
        '
        Me.Ac_clk_TextBox2.Location = New System.Drawing.Point(129, 209)
        Me.Ac_clk_TextBox2.Name = "Ac_clk_TextBox2"
        Me.Ac_clk_TextBox2.Size = New System.Drawing.Size(67, 19)
        Me.Ac_clk_TextBox2.TabIndex = 19
        '
        'Ac_sec_TextBox2
        '
        Me.Ac_sec_TextBox2.Location = New System.Drawing.Point(60, 209)
        Me.Ac_sec_TextBox2.Name = "Ac_sec_TextBox2"
        Me.Ac_sec_TextBox2.Size = New System.Drawing.Size(59, 19)
        Me.Ac_sec_TextBox2.TabIndex = 18
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(17, 237)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(45, 12)
        Me.Label25.TabIndex = 17
        Me.Label25.Text = "Inactive"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(17, 212)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(38, 12)
        Me.Label11.TabIndex = 16
        Me.Label11.Text = "Active"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(72, 81)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(83, 12)
        Me.Label10.TabIndex = 15
        Me.Label10.Text = "Pulse1(sec|clk)"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(258, 138)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(27, 12)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "MHz"
        '
        'DCF_clk_TextBox
        '
        Me.DCF_clk_TextBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DCF_clk_TextBox.Location = New System.Drawing.Point(201, 131)
        Me.DCF_clk_TextBox.Name = "DCF_clk_TextBox"
        Me.DCF_clk_TextBox.Size = New System.Drawing.Size(51, 19)
        Me.DCF_clk_TextBox.TabIndex = 13
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(202, 104)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(62, 24)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "Base clock" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "frequency"
        '
        'Inac_clk_TextBox
        '
        Me.Inac_clk_TextBox.Location = New System.Drawing.Point(132, 130)
        Me.Inac_clk_TextBox.Name = "Inac_clk_TextBox"
        Me.Inac_clk_TextBox.Size = New System.Drawing.Size(64, 19)
        Me.Inac_clk_TextBox.TabIndex = 11
        '
        'Ac_clk_TextBox
        '
        Me.Ac_clk_TextBox.Location = New System.Drawing.Point(129, 96)
        Me.Ac_clk_TextBox.Name = "Ac_clk_TextBox"
        Me.Ac_clk_TextBox.Size = New System.Drawing.Size(67, 19)
        Me.Ac_clk_TextBox.TabIndex = 10
        '
        'Inac_sec_TextBox
        '
        Me.Inac_sec_TextBox.Location = New System.Drawing.Point(60, 130)
        Me.Inac_sec_TextBox.Name = "Inac_sec_TextBox"
        Me.Inac_sec_TextBox.Size = New System.Drawing.Size(63, 19)
        Me.Inac_sec_TextBox.TabIndex = 9
        '
        'Ac_sec_TextBox
        '
        Me.Ac_sec_TextBox.Location = New System.Drawing.Point(60, 96)
        Me.Ac_sec_TextBox.Name = "Ac_sec_TextBox"
        Me.Ac_sec_TextBox.Size = New System.Drawing.Size(63, 19)
        Me.Ac_sec_TextBox.TabIndex = 8
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(16, 133)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(45, 12)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "Inactive"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(16, 96)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(38, 12)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Active"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(153, 50)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(29, 12)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "usec"
        '
        'usec_Label
        '
        Me.usec_Label.AutoSize = True
        Me.usec_Label.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.usec_Label.Location = New System.Drawing.Point(89, 50)
        Me.usec_Label.Name = "usec_Label"
        Me.usec_Label.Size = New System.Drawing.Size(40, 14)
        Me.usec_Label.TabIndex = 4
        Me.usec_Label.Text = "Label4"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(151, 26)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(18, 12)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Hz"
        '
        'Scan_Rate_Button
        '
        Me.Scan_Rate_Button.Location = New System.Drawing.Point(210, 20)
        Me.Scan_Rate_Button.Name = "Scan_Rate_Button"
        Me.Scan_Rate_Button.Size = New System.Drawing.Size(57, 19)
        Me.Scan_Rate_Button.TabIndex = 2
        Me.Scan_Rate_Button.Text = "OK"
        Me.Scan_Rate_Button.UseVisualStyleBackColor = True
        '
        'Scan_rate_TextBox
        '
        Me.Scan_rate_TextBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Scan_rate_TextBox.Location = New System.Drawing.Point(86, 23)
        Me.Scan_rate_TextBox.Name = "Scan_rate_TextBox"
        Me.Scan_rate_TextBox.Size = New System.Drawing.Size(59, 19)
        Me.Scan_rate_TextBox.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(16, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(58, 12)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Scan_Rate"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label24)
        Me.GroupBox3.Controls.Add(Me.OP_usec_Label)
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Controls.Add(Me.OP_Scan_rate_Label)
        Me.GroupBox3.Controls.Add(Me.OP_OK_Button)
        Me.GroupBox3.Controls.Add(Me.Label19)
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.GroupBox3.Controls.Add(Me.Transport_TextBox)
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.resolution_Label)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.Field_TextBox)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Location = New System.Drawing.Point(322, 47)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(186, 270)
        Me.GroupBox3.TabIndex = 4
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Option"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(120, 175)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(29, 12)
        Me.Label24.TabIndex = 15
        Me.Label24.Text = "usec"
        '
        'OP_usec_Label
        '
        Me.OP_usec_Label.AutoSize = True
        Me.OP_usec_Label.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.OP_usec_Label.Location = New System.Drawing.Point(65, 175)
        Me.OP_usec_Label.Name = "OP_usec_Label"
        Me.OP_usec_Label.Size = New System.Drawing.Size(46, 14)
        Me.OP_usec_Label.TabIndex = 14
        Me.OP_usec_Label.Text = "Label23"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(120, 146)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(18, 12)
        Me.Label21.TabIndex = 12
        Me.Label21.Text = "Hz"
        '
        'OP_Scan_rate_Label
        '
        Me.OP_Scan_rate_Label.AutoSize = True
        Me.OP_Scan_rate_Label.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.OP_Scan_rate_Label.Location = New System.Drawing.Point(65, 146)
        Me.OP_Scan_rate_Label.Name = "OP_Scan_rate_Label"
        Me.OP_Scan_rate_Label.Size = New System.Drawing.Size(46, 14)
        Me.OP_Scan_rate_Label.TabIndex = 11
        Me.OP_Scan_rate_Label.Text = "Label20"
        '
        'OP_OK_Button
        '
        Me.OP_OK_Button.Location = New System.Drawing.Point(57, 205)
        Me.OP_OK_Button.Name = "OP_OK_Button"
        Me.OP_OK_Button.Size = New System.Drawing.Size(54, 19)
        Me.OP_OK_Button.TabIndex = 1
        Me.OP_OK_Button.Text = "OK"
        Me.OP_OK_Button.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(6, 146)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(58, 12)
        Me.Label19.TabIndex = 10
        Me.Label19.Text = "Scan_Rate"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(122, 108)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(47, 12)
        Me.Label18.TabIndex = 9
        Me.Label18.Text = "mm/sec"
        '
        'Transport_TextBox
        '
        Me.Transport_TextBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Transport_TextBox.Location = New System.Drawing.Point(57, 101)
        Me.Transport_TextBox.Name = "Transport_TextBox"
        Me.Transport_TextBox.Size = New System.Drawing.Size(63, 19)
        Me.Transport_TextBox.TabIndex = 8
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(6, 104)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(53, 12)
        Me.Label17.TabIndex = 7
        Me.Label17.Text = "搬送速度"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(120, 28)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(23, 12)
        Me.Label16.TabIndex = 6
        Me.Label16.Text = "mm"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(120, 54)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(23, 12)
        Me.Label15.TabIndex = 5
        Me.Label15.Text = "mm"
        '
        'resolution_Label
        '
        Me.resolution_Label.AutoSize = True
        Me.resolution_Label.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.resolution_Label.Location = New System.Drawing.Point(57, 54)
        Me.resolution_Label.Name = "resolution_Label"
        Me.resolution_Label.Size = New System.Drawing.Size(46, 14)
        Me.resolution_Label.TabIndex = 4
        Me.resolution_Label.Text = "Label14"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(6, 54)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(41, 12)
        Me.Label13.TabIndex = 3
        Me.Label13.Text = "分解能"
        '
        'Field_TextBox
        '
        Me.Field_TextBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Field_TextBox.Location = New System.Drawing.Point(57, 21)
        Me.Field_TextBox.Name = "Field_TextBox"
        Me.Field_TextBox.Size = New System.Drawing.Size(63, 19)
        Me.Field_TextBox.TabIndex = 2
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(6, 28)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(41, 12)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "視野幅"
        '
        'DCF_checker
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(524, 335)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Camera_ComboBox)
        Me.Name = "DCF_checker"
        Me.Text = "DCF_CAMERA"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Camera_ComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents usec_Label As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Scan_Rate_Button As System.Windows.Forms.Button
    Friend WithEvents Scan_rate_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Inac_clk_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Ac_clk_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Inac_sec_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Ac_sec_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents DCF_clk_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents resolution_Label As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Field_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents OP_OK_Button As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Transport_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents OP_usec_Label As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents OP_Scan_rate_Label As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Inac_clk_TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Inac_sec_TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Ac_clk_TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Ac_sec_TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Expc2_Button As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Expo_TextBox As System.Windows.Forms.TextBox
End Class
