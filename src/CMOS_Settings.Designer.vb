<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CMOS_Settings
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
        Me.line_to_line_GroupBox = New System.Windows.Forms.GroupBox()
        Me.line_off_Button = New System.Windows.Forms.RadioButton()
        Me.line_on_Button = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ch2offset_Label = New System.Windows.Forms.Label()
        Me.ch1offset_Label = New System.Windows.Forms.Label()
        Me.ch2offset_ScrollBar = New System.Windows.Forms.HScrollBar()
        Me.ch1offset_ScrollBar = New System.Windows.Forms.HScrollBar()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Clock_Group = New System.Windows.Forms.GroupBox()
        Me.s85_RadioButton = New System.Windows.Forms.RadioButton()
        Me.s40_RadioButton = New System.Windows.Forms.RadioButton()
        Me.s80_RadioButton = New System.Windows.Forms.RadioButton()
        Me.Scan_Group = New System.Windows.Forms.GroupBox()
        Me.Medium_Button = New System.Windows.Forms.RadioButton()
        Me.Full_Button = New System.Windows.Forms.RadioButton()
        Me.Base_Button = New System.Windows.Forms.RadioButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.antb_off_Button = New System.Windows.Forms.RadioButton()
        Me.antb_on_Button = New System.Windows.Forms.RadioButton()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SP_GroupBox = New System.Windows.Forms.GroupBox()
        Me.cmpOFF_Button = New System.Windows.Forms.RadioButton()
        Me.cmpON_Button = New System.Windows.Forms.RadioButton()
        Me.binning_GroupBox = New System.Windows.Forms.GroupBox()
        Me.binningButton6 = New System.Windows.Forms.RadioButton()
        Me.binningButton5 = New System.Windows.Forms.RadioButton()
        Me.binningButton4 = New System.Windows.Forms.RadioButton()
        Me.binningButton3 = New System.Windows.Forms.RadioButton()
        Me.binningButton2 = New System.Windows.Forms.RadioButton()
        Me.binningButton1 = New System.Windows.Forms.RadioButton()
        Me.binningButton0 = New System.Windows.Forms.RadioButton()
        Me.CMOS_SET_TabControl = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GRBG_GroupBox = New System.Windows.Forms.GroupBox()
        Me.RGBG_RadioButton = New System.Windows.Forms.RadioButton()
        Me.GBRG_RadioButton = New System.Windows.Forms.RadioButton()
        Me.BGGR_RadioButton = New System.Windows.Forms.RadioButton()
        Me.RGGB_RadioButton = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TLC85M_RadioButton = New System.Windows.Forms.RadioButton()
        Me.TLC80M_RadioButton = New System.Windows.Forms.RadioButton()
        Me.TLC50M_RadioButton = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TLCRGB_RadioButton = New System.Windows.Forms.RadioButton()
        Me.TLCFull_RadioButton = New System.Windows.Forms.RadioButton()
        Me.TLCMedium_RadioButton = New System.Windows.Forms.RadioButton()
        Me.TLCBase_RadioButton = New System.Windows.Forms.RadioButton()
        Me.line_to_line_GroupBox.SuspendLayout()
        Me.Clock_Group.SuspendLayout()
        Me.Scan_Group.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SP_GroupBox.SuspendLayout()
        Me.binning_GroupBox.SuspendLayout()
        Me.CMOS_SET_TabControl.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GRBG_GroupBox.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'line_to_line_GroupBox
        '
        Me.line_to_line_GroupBox.Controls.Add(Me.line_off_Button)
        Me.line_to_line_GroupBox.Controls.Add(Me.line_on_Button)
        Me.line_to_line_GroupBox.Controls.Add(Me.Label3)
        Me.line_to_line_GroupBox.Controls.Add(Me.ch2offset_Label)
        Me.line_to_line_GroupBox.Controls.Add(Me.ch1offset_Label)
        Me.line_to_line_GroupBox.Controls.Add(Me.ch2offset_ScrollBar)
        Me.line_to_line_GroupBox.Controls.Add(Me.ch1offset_ScrollBar)
        Me.line_to_line_GroupBox.Controls.Add(Me.Label2)
        Me.line_to_line_GroupBox.Controls.Add(Me.Label1)
        Me.line_to_line_GroupBox.Location = New System.Drawing.Point(6, 17)
        Me.line_to_line_GroupBox.Name = "line_to_line_GroupBox"
        Me.line_to_line_GroupBox.Size = New System.Drawing.Size(223, 136)
        Me.line_to_line_GroupBox.TabIndex = 0
        Me.line_to_line_GroupBox.TabStop = False
        Me.line_to_line_GroupBox.Text = "CMOS Offset Control"
        '
        'line_off_Button
        '
        Me.line_off_Button.AutoSize = True
        Me.line_off_Button.Location = New System.Drawing.Point(92, 45)
        Me.line_off_Button.Name = "line_off_Button"
        Me.line_off_Button.Size = New System.Drawing.Size(120, 16)
        Me.line_off_Button.TabIndex = 8
        Me.line_off_Button.TabStop = True
        Me.line_off_Button.Text = "line to line desable"
        Me.line_off_Button.UseVisualStyleBackColor = True
        '
        'line_on_Button
        '
        Me.line_on_Button.AutoSize = True
        Me.line_on_Button.Location = New System.Drawing.Point(92, 23)
        Me.line_on_Button.Name = "line_on_Button"
        Me.line_on_Button.Size = New System.Drawing.Size(114, 16)
        Me.line_on_Button.TabIndex = 7
        Me.line_on_Button.TabStop = True
        Me.line_on_Button.Text = "line to line enable"
        Me.line_on_Button.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(9, 36)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 12)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Line_offset"
        '
        'ch2offset_Label
        '
        Me.ch2offset_Label.AutoSize = True
        Me.ch2offset_Label.Location = New System.Drawing.Point(173, 110)
        Me.ch2offset_Label.Name = "ch2offset_Label"
        Me.ch2offset_Label.Size = New System.Drawing.Size(38, 12)
        Me.ch2offset_Label.TabIndex = 5
        Me.ch2offset_Label.Text = "Label4"
        '
        'ch1offset_Label
        '
        Me.ch1offset_Label.AutoSize = True
        Me.ch1offset_Label.Location = New System.Drawing.Point(173, 78)
        Me.ch1offset_Label.Name = "ch1offset_Label"
        Me.ch1offset_Label.Size = New System.Drawing.Size(38, 12)
        Me.ch1offset_Label.TabIndex = 4
        Me.ch1offset_Label.Text = "Label3"
        '
        'ch2offset_ScrollBar
        '
        Me.ch2offset_ScrollBar.Location = New System.Drawing.Point(71, 104)
        Me.ch2offset_ScrollBar.Name = "ch2offset_ScrollBar"
        Me.ch2offset_ScrollBar.Size = New System.Drawing.Size(96, 18)
        Me.ch2offset_ScrollBar.TabIndex = 3
        '
        'ch1offset_ScrollBar
        '
        Me.ch1offset_ScrollBar.Location = New System.Drawing.Point(71, 72)
        Me.ch1offset_ScrollBar.Name = "ch1offset_ScrollBar"
        Me.ch1offset_ScrollBar.Size = New System.Drawing.Size(96, 18)
        Me.ch1offset_ScrollBar.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(9, 110)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(63, 12)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "CH2_Offset"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 78)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(63, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "CH1_Offset"
        '
        'Clock_Group
        '
        Me.Clock_Group.Controls.Add(Me.s85_RadioButton)
        Me.Clock_Group.Controls.Add(Me.s40_RadioButton)
        Me.Clock_Group.Controls.Add(Me.s80_RadioButton)
        Me.Clock_Group.Location = New System.Drawing.Point(9, 167)
        Me.Clock_Group.Name = "Clock_Group"
        Me.Clock_Group.Size = New System.Drawing.Size(93, 78)
        Me.Clock_Group.TabIndex = 1
        Me.Clock_Group.TabStop = False
        Me.Clock_Group.Text = "Clock Control"
        '
        's85_RadioButton
        '
        Me.s85_RadioButton.AutoSize = True
        Me.s85_RadioButton.Location = New System.Drawing.Point(14, 18)
        Me.s85_RadioButton.Name = "s85_RadioButton"
        Me.s85_RadioButton.Size = New System.Drawing.Size(57, 16)
        Me.s85_RadioButton.TabIndex = 2
        Me.s85_RadioButton.TabStop = True
        Me.s85_RadioButton.Text = "85MHz"
        Me.s85_RadioButton.UseVisualStyleBackColor = True
        '
        's40_RadioButton
        '
        Me.s40_RadioButton.AutoSize = True
        Me.s40_RadioButton.Location = New System.Drawing.Point(14, 53)
        Me.s40_RadioButton.Name = "s40_RadioButton"
        Me.s40_RadioButton.Size = New System.Drawing.Size(57, 16)
        Me.s40_RadioButton.TabIndex = 1
        Me.s40_RadioButton.TabStop = True
        Me.s40_RadioButton.Text = "40MHz"
        Me.s40_RadioButton.UseVisualStyleBackColor = True
        '
        's80_RadioButton
        '
        Me.s80_RadioButton.AutoSize = True
        Me.s80_RadioButton.Location = New System.Drawing.Point(14, 36)
        Me.s80_RadioButton.Name = "s80_RadioButton"
        Me.s80_RadioButton.Size = New System.Drawing.Size(57, 16)
        Me.s80_RadioButton.TabIndex = 0
        Me.s80_RadioButton.TabStop = True
        Me.s80_RadioButton.Text = "80MHz"
        Me.s80_RadioButton.UseVisualStyleBackColor = True
        '
        'Scan_Group
        '
        Me.Scan_Group.Controls.Add(Me.Medium_Button)
        Me.Scan_Group.Controls.Add(Me.Full_Button)
        Me.Scan_Group.Controls.Add(Me.Base_Button)
        Me.Scan_Group.Location = New System.Drawing.Point(105, 167)
        Me.Scan_Group.Name = "Scan_Group"
        Me.Scan_Group.Size = New System.Drawing.Size(124, 78)
        Me.Scan_Group.TabIndex = 6
        Me.Scan_Group.TabStop = False
        Me.Scan_Group.Text = "OutPut_Control"
        '
        'Medium_Button
        '
        Me.Medium_Button.AutoSize = True
        Me.Medium_Button.Location = New System.Drawing.Point(11, 36)
        Me.Medium_Button.Name = "Medium_Button"
        Me.Medium_Button.Size = New System.Drawing.Size(99, 16)
        Me.Medium_Button.TabIndex = 6
        Me.Medium_Button.TabStop = True
        Me.Medium_Button.Text = "Medium_Config"
        Me.Medium_Button.UseVisualStyleBackColor = True
        '
        'Full_Button
        '
        Me.Full_Button.AutoSize = True
        Me.Full_Button.Location = New System.Drawing.Point(11, 53)
        Me.Full_Button.Name = "Full_Button"
        Me.Full_Button.Size = New System.Drawing.Size(79, 16)
        Me.Full_Button.TabIndex = 5
        Me.Full_Button.TabStop = True
        Me.Full_Button.Text = "Full_Config"
        Me.Full_Button.UseVisualStyleBackColor = True
        '
        'Base_Button
        '
        Me.Base_Button.AutoSize = True
        Me.Base_Button.Location = New System.Drawing.Point(11, 19)
        Me.Base_Button.Name = "Base_Button"
        Me.Base_Button.Size = New System.Drawing.Size(86, 16)
        Me.Base_Button.TabIndex = 4
        Me.Base_Button.TabStop = True
        Me.Base_Button.Text = "Base_Config"
        Me.Base_Button.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.antb_off_Button)
        Me.GroupBox3.Controls.Add(Me.antb_on_Button)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 290)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(223, 65)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Anti Blooming Control"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 31)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(77, 12)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Anti Blooming"
        '
        'antb_off_Button
        '
        Me.antb_off_Button.AutoSize = True
        Me.antb_off_Button.Location = New System.Drawing.Point(89, 40)
        Me.antb_off_Button.Name = "antb_off_Button"
        Me.antb_off_Button.Size = New System.Drawing.Size(45, 16)
        Me.antb_off_Button.TabIndex = 1
        Me.antb_off_Button.TabStop = True
        Me.antb_off_Button.Text = "OFF"
        Me.antb_off_Button.UseVisualStyleBackColor = True
        '
        'antb_on_Button
        '
        Me.antb_on_Button.AutoSize = True
        Me.antb_on_Button.Location = New System.Drawing.Point(89, 18)
        Me.antb_on_Button.Name = "antb_on_Button"
        Me.antb_on_Button.Size = New System.Drawing.Size(39, 16)
        Me.antb_on_Button.TabIndex = 0
        Me.antb_on_Button.TabStop = True
        Me.antb_on_Button.Text = "ON"
        Me.antb_on_Button.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(78, 409)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(77, 25)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "OK"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'SP_GroupBox
        '
        Me.SP_GroupBox.Controls.Add(Me.cmpOFF_Button)
        Me.SP_GroupBox.Controls.Add(Me.cmpON_Button)
        Me.SP_GroupBox.Location = New System.Drawing.Point(9, 251)
        Me.SP_GroupBox.Name = "SP_GroupBox"
        Me.SP_GroupBox.Size = New System.Drawing.Size(220, 33)
        Me.SP_GroupBox.TabIndex = 7
        Me.SP_GroupBox.TabStop = False
        Me.SP_GroupBox.Text = "SP Function"
        '
        'cmpOFF_Button
        '
        Me.cmpOFF_Button.AutoSize = True
        Me.cmpOFF_Button.Location = New System.Drawing.Point(110, 11)
        Me.cmpOFF_Button.Name = "cmpOFF_Button"
        Me.cmpOFF_Button.Size = New System.Drawing.Size(104, 16)
        Me.cmpOFF_Button.TabIndex = 1
        Me.cmpOFF_Button.TabStop = True
        Me.cmpOFF_Button.Text = "CMP Mode OFF"
        Me.cmpOFF_Button.UseVisualStyleBackColor = True
        '
        'cmpON_Button
        '
        Me.cmpON_Button.AutoSize = True
        Me.cmpON_Button.Location = New System.Drawing.Point(12, 11)
        Me.cmpON_Button.Name = "cmpON_Button"
        Me.cmpON_Button.Size = New System.Drawing.Size(98, 16)
        Me.cmpON_Button.TabIndex = 0
        Me.cmpON_Button.TabStop = True
        Me.cmpON_Button.Text = "CMP Mode ON"
        Me.cmpON_Button.UseVisualStyleBackColor = True
        '
        'binning_GroupBox
        '
        Me.binning_GroupBox.Controls.Add(Me.binningButton6)
        Me.binning_GroupBox.Controls.Add(Me.binningButton5)
        Me.binning_GroupBox.Controls.Add(Me.binningButton4)
        Me.binning_GroupBox.Controls.Add(Me.binningButton3)
        Me.binning_GroupBox.Controls.Add(Me.binningButton2)
        Me.binning_GroupBox.Controls.Add(Me.binningButton1)
        Me.binning_GroupBox.Controls.Add(Me.binningButton0)
        Me.binning_GroupBox.Location = New System.Drawing.Point(6, 6)
        Me.binning_GroupBox.Name = "binning_GroupBox"
        Me.binning_GroupBox.Size = New System.Drawing.Size(222, 155)
        Me.binning_GroupBox.TabIndex = 8
        Me.binning_GroupBox.TabStop = False
        Me.binning_GroupBox.Text = "Binning Control"
        '
        'binningButton6
        '
        Me.binningButton6.AutoSize = True
        Me.binningButton6.Location = New System.Drawing.Point(17, 125)
        Me.binningButton6.Name = "binningButton6"
        Me.binningButton6.Size = New System.Drawing.Size(192, 28)
        Me.binningButton6.TabIndex = 6
        Me.binningButton6.TabStop = True
        Me.binningButton6.Text = "Binning6 Horizontal and Vertical " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "              averange"
        Me.binningButton6.UseVisualStyleBackColor = True
        '
        'binningButton5
        '
        Me.binningButton5.AutoSize = True
        Me.binningButton5.Location = New System.Drawing.Point(17, 105)
        Me.binningButton5.Name = "binningButton5"
        Me.binningButton5.Size = New System.Drawing.Size(165, 16)
        Me.binningButton5.TabIndex = 5
        Me.binningButton5.TabStop = True
        Me.binningButton5.Text = "Binning5 Vartical  averange"
        Me.binningButton5.UseVisualStyleBackColor = True
        '
        'binningButton4
        '
        Me.binningButton4.AutoSize = True
        Me.binningButton4.Location = New System.Drawing.Point(17, 87)
        Me.binningButton4.Name = "binningButton4"
        Me.binningButton4.Size = New System.Drawing.Size(176, 16)
        Me.binningButton4.TabIndex = 4
        Me.binningButton4.TabStop = True
        Me.binningButton4.Text = "Binning4 Horizontal  averange"
        Me.binningButton4.UseVisualStyleBackColor = True
        '
        'binningButton3
        '
        Me.binningButton3.AutoSize = True
        Me.binningButton3.Location = New System.Drawing.Point(17, 70)
        Me.binningButton3.Name = "binningButton3"
        Me.binningButton3.Size = New System.Drawing.Size(188, 16)
        Me.binningButton3.TabIndex = 3
        Me.binningButton3.TabStop = True
        Me.binningButton3.Text = "Binning3 Horizontal and Vertical"
        Me.binningButton3.UseVisualStyleBackColor = True
        '
        'binningButton2
        '
        Me.binningButton2.AutoSize = True
        Me.binningButton2.Location = New System.Drawing.Point(17, 51)
        Me.binningButton2.Name = "binningButton2"
        Me.binningButton2.Size = New System.Drawing.Size(111, 16)
        Me.binningButton2.TabIndex = 2
        Me.binningButton2.TabStop = True
        Me.binningButton2.Text = "Binning2 Vertical"
        Me.binningButton2.UseVisualStyleBackColor = True
        '
        'binningButton1
        '
        Me.binningButton1.AutoSize = True
        Me.binningButton1.Location = New System.Drawing.Point(17, 33)
        Me.binningButton1.Name = "binningButton1"
        Me.binningButton1.Size = New System.Drawing.Size(126, 16)
        Me.binningButton1.TabIndex = 1
        Me.binningButton1.TabStop = True
        Me.binningButton1.Text = "Binning1 Horizontal "
        Me.binningButton1.UseVisualStyleBackColor = True
        '
        'binningButton0
        '
        Me.binningButton0.AutoSize = True
        Me.binningButton0.Location = New System.Drawing.Point(17, 11)
        Me.binningButton0.Name = "binningButton0"
        Me.binningButton0.Size = New System.Drawing.Size(85, 16)
        Me.binningButton0.TabIndex = 0
        Me.binningButton0.TabStop = True
        Me.binningButton0.Text = "Binning0 off"
        Me.binningButton0.UseVisualStyleBackColor = True
        '
        'CMOS_SET_TabControl
        '
        Me.CMOS_SET_TabControl.Controls.Add(Me.TabPage1)
        Me.CMOS_SET_TabControl.Controls.Add(Me.TabPage2)
        Me.CMOS_SET_TabControl.Location = New System.Drawing.Point(12, 12)
        Me.CMOS_SET_TabControl.Name = "CMOS_SET_TabControl"
        Me.CMOS_SET_TabControl.SelectedIndex = 0
        Me.CMOS_SET_TabControl.Size = New System.Drawing.Size(249, 386)
        Me.CMOS_SET_TabControl.TabIndex = 9
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.binning_GroupBox)
        Me.TabPage1.Controls.Add(Me.line_to_line_GroupBox)
        Me.TabPage1.Controls.Add(Me.SP_GroupBox)
        Me.TabPage1.Controls.Add(Me.Clock_Group)
        Me.TabPage1.Controls.Add(Me.Scan_Group)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(241, 360)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GRBG_GroupBox)
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(241, 360)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GRBG_GroupBox
        '
        Me.GRBG_GroupBox.Controls.Add(Me.RGBG_RadioButton)
        Me.GRBG_GroupBox.Controls.Add(Me.GBRG_RadioButton)
        Me.GRBG_GroupBox.Controls.Add(Me.BGGR_RadioButton)
        Me.GRBG_GroupBox.Controls.Add(Me.RGGB_RadioButton)
        Me.GRBG_GroupBox.Location = New System.Drawing.Point(6, 175)
        Me.GRBG_GroupBox.Name = "GRBG_GroupBox"
        Me.GRBG_GroupBox.Size = New System.Drawing.Size(227, 105)
        Me.GRBG_GroupBox.TabIndex = 12
        Me.GRBG_GroupBox.TabStop = False
        Me.GRBG_GroupBox.Text = "Scan_Direction"
        '
        'RGBG_RadioButton
        '
        Me.RGBG_RadioButton.AutoSize = True
        Me.RGBG_RadioButton.Location = New System.Drawing.Point(99, 66)
        Me.RGBG_RadioButton.Name = "RGBG_RadioButton"
        Me.RGBG_RadioButton.Size = New System.Drawing.Size(67, 28)
        Me.RGBG_RadioButton.TabIndex = 3
        Me.RGBG_RadioButton.TabStop = True
        Me.RGBG_RadioButton.Text = "GR--GR" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "BG--BG"
        Me.RGBG_RadioButton.UseVisualStyleBackColor = True
        '
        'GBRG_RadioButton
        '
        Me.GBRG_RadioButton.AutoSize = True
        Me.GBRG_RadioButton.Location = New System.Drawing.Point(15, 66)
        Me.GBRG_RadioButton.Name = "GBRG_RadioButton"
        Me.GBRG_RadioButton.Size = New System.Drawing.Size(67, 28)
        Me.GBRG_RadioButton.TabIndex = 2
        Me.GBRG_RadioButton.TabStop = True
        Me.GBRG_RadioButton.Text = "GB--GB" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "RG--RG"
        Me.GBRG_RadioButton.UseVisualStyleBackColor = True
        '
        'BGGR_RadioButton
        '
        Me.BGGR_RadioButton.AutoSize = True
        Me.BGGR_RadioButton.Location = New System.Drawing.Point(99, 20)
        Me.BGGR_RadioButton.Name = "BGGR_RadioButton"
        Me.BGGR_RadioButton.Size = New System.Drawing.Size(67, 28)
        Me.BGGR_RadioButton.TabIndex = 1
        Me.BGGR_RadioButton.TabStop = True
        Me.BGGR_RadioButton.Text = "BG--BG" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "GR--GR" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.BGGR_RadioButton.UseVisualStyleBackColor = True
        '
        'RGGB_RadioButton
        '
        Me.RGGB_RadioButton.AutoSize = True
        Me.RGGB_RadioButton.Location = New System.Drawing.Point(15, 20)
        Me.RGGB_RadioButton.Name = "RGGB_RadioButton"
        Me.RGGB_RadioButton.Size = New System.Drawing.Size(67, 28)
        Me.RGGB_RadioButton.TabIndex = 0
        Me.RGGB_RadioButton.TabStop = True
        Me.RGGB_RadioButton.Text = "RG--RG" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "GB--GB"
        Me.RGGB_RadioButton.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TLC85M_RadioButton)
        Me.GroupBox2.Controls.Add(Me.TLC80M_RadioButton)
        Me.GroupBox2.Controls.Add(Me.TLC50M_RadioButton)
        Me.GroupBox2.Location = New System.Drawing.Point(3, 43)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(90, 112)
        Me.GroupBox2.TabIndex = 11
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Clock Control"
        '
        'TLC85M_RadioButton
        '
        Me.TLC85M_RadioButton.AutoSize = True
        Me.TLC85M_RadioButton.Location = New System.Drawing.Point(18, 28)
        Me.TLC85M_RadioButton.Name = "TLC85M_RadioButton"
        Me.TLC85M_RadioButton.Size = New System.Drawing.Size(57, 16)
        Me.TLC85M_RadioButton.TabIndex = 2
        Me.TLC85M_RadioButton.TabStop = True
        Me.TLC85M_RadioButton.Text = "85MHz"
        Me.TLC85M_RadioButton.UseVisualStyleBackColor = True
        '
        'TLC80M_RadioButton
        '
        Me.TLC80M_RadioButton.AutoSize = True
        Me.TLC80M_RadioButton.Location = New System.Drawing.Point(18, 56)
        Me.TLC80M_RadioButton.Name = "TLC80M_RadioButton"
        Me.TLC80M_RadioButton.Size = New System.Drawing.Size(57, 16)
        Me.TLC80M_RadioButton.TabIndex = 1
        Me.TLC80M_RadioButton.TabStop = True
        Me.TLC80M_RadioButton.Text = "80MHz"
        Me.TLC80M_RadioButton.UseVisualStyleBackColor = True
        '
        'TLC50M_RadioButton
        '
        Me.TLC50M_RadioButton.AutoSize = True
        Me.TLC50M_RadioButton.Location = New System.Drawing.Point(18, 83)
        Me.TLC50M_RadioButton.Name = "TLC50M_RadioButton"
        Me.TLC50M_RadioButton.Size = New System.Drawing.Size(57, 16)
        Me.TLC50M_RadioButton.TabIndex = 0
        Me.TLC50M_RadioButton.TabStop = True
        Me.TLC50M_RadioButton.Text = "50MHz"
        Me.TLC50M_RadioButton.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TLCRGB_RadioButton)
        Me.GroupBox1.Controls.Add(Me.TLCFull_RadioButton)
        Me.GroupBox1.Controls.Add(Me.TLCMedium_RadioButton)
        Me.GroupBox1.Controls.Add(Me.TLCBase_RadioButton)
        Me.GroupBox1.Location = New System.Drawing.Point(99, 43)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(134, 112)
        Me.GroupBox1.TabIndex = 10
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "OutPut_Control"
        '
        'TLCRGB_RadioButton
        '
        Me.TLCRGB_RadioButton.AutoSize = True
        Me.TLCRGB_RadioButton.Location = New System.Drawing.Point(6, 85)
        Me.TLCRGB_RadioButton.Name = "TLCRGB_RadioButton"
        Me.TLCRGB_RadioButton.Size = New System.Drawing.Size(118, 16)
        Me.TLCRGB_RadioButton.TabIndex = 3
        Me.TLCRGB_RadioButton.TabStop = True
        Me.TLCRGB_RadioButton.Text = "Base_Config(RGB)"
        Me.TLCRGB_RadioButton.UseVisualStyleBackColor = True
        '
        'TLCFull_RadioButton
        '
        Me.TLCFull_RadioButton.AutoSize = True
        Me.TLCFull_RadioButton.Location = New System.Drawing.Point(6, 63)
        Me.TLCFull_RadioButton.Name = "TLCFull_RadioButton"
        Me.TLCFull_RadioButton.Size = New System.Drawing.Size(79, 16)
        Me.TLCFull_RadioButton.TabIndex = 2
        Me.TLCFull_RadioButton.TabStop = True
        Me.TLCFull_RadioButton.Text = "Full_Config"
        Me.TLCFull_RadioButton.UseVisualStyleBackColor = True
        '
        'TLCMedium_RadioButton
        '
        Me.TLCMedium_RadioButton.AutoSize = True
        Me.TLCMedium_RadioButton.Location = New System.Drawing.Point(6, 41)
        Me.TLCMedium_RadioButton.Name = "TLCMedium_RadioButton"
        Me.TLCMedium_RadioButton.Size = New System.Drawing.Size(99, 16)
        Me.TLCMedium_RadioButton.TabIndex = 1
        Me.TLCMedium_RadioButton.TabStop = True
        Me.TLCMedium_RadioButton.Text = "Medium_Config"
        Me.TLCMedium_RadioButton.UseVisualStyleBackColor = True
        '
        'TLCBase_RadioButton
        '
        Me.TLCBase_RadioButton.AutoSize = True
        Me.TLCBase_RadioButton.Location = New System.Drawing.Point(6, 19)
        Me.TLCBase_RadioButton.Name = "TLCBase_RadioButton"
        Me.TLCBase_RadioButton.Size = New System.Drawing.Size(86, 16)
        Me.TLCBase_RadioButton.TabIndex = 0
        Me.TLCBase_RadioButton.TabStop = True
        Me.TLCBase_RadioButton.Text = "Base_Config"
        Me.TLCBase_RadioButton.UseVisualStyleBackColor = True
        '
        'CMOS_Settings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(270, 458)
        Me.Controls.Add(Me.CMOS_SET_TabControl)
        Me.Controls.Add(Me.Button1)
        Me.Name = "CMOS_Settings"
        Me.Text = "CMOS_Settings"
        Me.line_to_line_GroupBox.ResumeLayout(False)
        Me.line_to_line_GroupBox.PerformLayout()
        Me.Clock_Group.ResumeLayout(False)
        Me.Clock_Group.PerformLayout()
        Me.Scan_Group.ResumeLayout(False)
        Me.Scan_Group.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.SP_GroupBox.ResumeLayout(False)
        Me.SP_GroupBox.PerformLayout()
        Me.binning_GroupBox.ResumeLayout(False)
        Me.binning_GroupBox.PerformLayout()
        Me.CMOS_SET_TabControl.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.GRBG_GroupBox.ResumeLayout(False)
        Me.GRBG_GroupBox.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents line_to_line_GroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents Clock_Group As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents s40_RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents s80_RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents antb_off_Button As System.Windows.Forms.RadioButton
    Friend WithEvents antb_on_Button As System.Windows.Forms.RadioButton
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ch2offset_Label As System.Windows.Forms.Label
    Friend WithEvents ch1offset_Label As System.Windows.Forms.Label
    Friend WithEvents ch2offset_ScrollBar As System.Windows.Forms.HScrollBar
    Friend WithEvents ch1offset_ScrollBar As System.Windows.Forms.HScrollBar
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents line_on_Button As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents line_off_Button As System.Windows.Forms.RadioButton
    Friend WithEvents Base_Button As System.Windows.Forms.RadioButton
    Friend WithEvents Full_Button As System.Windows.Forms.RadioButton
    Friend WithEvents Scan_Group As System.Windows.Forms.GroupBox
    Friend WithEvents Medium_Button As System.Windows.Forms.RadioButton
    Friend WithEvents SP_GroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents cmpON_Button As System.Windows.Forms.RadioButton
    Friend WithEvents cmpOFF_Button As System.Windows.Forms.RadioButton
    Friend WithEvents binning_GroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents binningButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents binningButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents binningButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents binningButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents binningButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents binningButton0 As System.Windows.Forms.RadioButton
    Friend WithEvents binningButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents s85_RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents CMOS_SET_TabControl As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TLCFull_RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents TLCMedium_RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents TLCBase_RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents TLCRGB_RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TLC85M_RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents TLC80M_RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents TLC50M_RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents GRBG_GroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents RGBG_RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents GBRG_RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents BGGR_RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents RGGB_RadioButton As System.Windows.Forms.RadioButton
End Class
