Partial Class Form1
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim SpeedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.TLC7300UCLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TL16000CL8000CLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TL8500CLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TL8K35ACLTL8K7ACLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TL16KACLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TLC4K7ACLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TL16K5CLTLC16K5CLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Label1 = New System.Windows.Forms.Label
        Me.Dip_ComBox1 = New System.Windows.Forms.GroupBox
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.bit_GroupBox = New System.Windows.Forms.GroupBox
        Me.Bit12_RadioButton = New System.Windows.Forms.RadioButton
        Me.Button2 = New System.Windows.Forms.Button
        Me.gain_ScrollBar1 = New System.Windows.Forms.HScrollBar
        Me.gain_ScrollBar2 = New System.Windows.Forms.HScrollBar
        Me.gain_ScrollBar3 = New System.Windows.Forms.HScrollBar
        Me.gain_ScrollBar4 = New System.Windows.Forms.HScrollBar
        Me.gain_ScrollBar5 = New System.Windows.Forms.HScrollBar
        Me.gain_ScrollBar6 = New System.Windows.Forms.HScrollBar
        Me.gain_Label1 = New System.Windows.Forms.Label
        Me.gain_Label2 = New System.Windows.Forms.Label
        Me.gain_Label3 = New System.Windows.Forms.Label
        Me.gain_Label4 = New System.Windows.Forms.Label
        Me.gain_Label5 = New System.Windows.Forms.Label
        Me.gain_Label6 = New System.Windows.Forms.Label
        Me.gain1_text = New System.Windows.Forms.TextBox
        Me.gain2_text = New System.Windows.Forms.TextBox
        Me.gain3_text = New System.Windows.Forms.TextBox
        Me.gain4_text = New System.Windows.Forms.TextBox
        Me.gain5_text = New System.Windows.Forms.TextBox
        Me.gain6_text = New System.Windows.Forms.TextBox
        Me.ofs_Label1 = New System.Windows.Forms.Label
        Me.ofs_Label2 = New System.Windows.Forms.Label
        Me.ofs_Label3 = New System.Windows.Forms.Label
        Me.ofs_Label4 = New System.Windows.Forms.Label
        Me.off_dat_Label1 = New System.Windows.Forms.Label
        Me.off_dat_Label2 = New System.Windows.Forms.Label
        Me.off_dat_Label3 = New System.Windows.Forms.Label
        Me.off_dat_Label4 = New System.Windows.Forms.Label
        Me.gainGroupBox = New System.Windows.Forms.GroupBox
        Me.adcgainGroupBox = New System.Windows.Forms.GroupBox
        Me.again_TextBox = New System.Windows.Forms.TextBox
        Me.again_HScrollBar = New System.Windows.Forms.HScrollBar
        Me.adc1_gain_mlc = New System.Windows.Forms.Label
        Me.f1_posdat_Label = New System.Windows.Forms.Label
        Me.f1_pos_Label = New System.Windows.Forms.Label
        Me.ACL_Dgain_Label = New System.Windows.Forms.Label
        Me.D1_gain_Button = New System.Windows.Forms.Button
        Me.gainpos1_TextBox = New System.Windows.Forms.TextBox
        Me.again1_Button = New System.Windows.Forms.RadioButton
        Me.again0_Button = New System.Windows.Forms.RadioButton
        Me.Label6 = New System.Windows.Forms.Label
        Me.adcgain_Text = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.adcgainScrollBar = New System.Windows.Forms.HScrollBar
        Me.BachGroupBox = New System.Windows.Forms.GroupBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Red_add_Button = New System.Windows.Forms.Button
        Me.Red_sub_Button = New System.Windows.Forms.Button
        Me.Green_add_Button = New System.Windows.Forms.Button
        Me.Green_sub_Button = New System.Windows.Forms.Button
        Me.Bule_add_Button = New System.Windows.Forms.Button
        Me.Bule_sub_Button = New System.Windows.Forms.Button
        Me.step10_RadioButton = New System.Windows.Forms.RadioButton
        Me.step1_RadioButton = New System.Windows.Forms.RadioButton
        Me.minus_Button = New System.Windows.Forms.Button
        Me.plus_Button = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.offsetGroupBox = New System.Windows.Forms.GroupBox
        Me.offset_TrackBar6 = New System.Windows.Forms.TrackBar
        Me.offset_TrackBar5 = New System.Windows.Forms.TrackBar
        Me.offset_TrackBar4 = New System.Windows.Forms.TrackBar
        Me.off_dat_Label6 = New System.Windows.Forms.Label
        Me.off_dat_Label5 = New System.Windows.Forms.Label
        Me.ofs_Label6 = New System.Windows.Forms.Label
        Me.ofs_Label5 = New System.Windows.Forms.Label
        Me.offset_TrackBar1 = New System.Windows.Forms.TrackBar
        Me.offset_TrackBar2 = New System.Windows.Forms.TrackBar
        Me.offset_TrackBar3 = New System.Windows.Forms.TrackBar
        Me.gap_Label = New System.Windows.Forms.Label
        Me.gap_Group = New System.Windows.Forms.GroupBox
        Me.gap_ScrollBar = New System.Windows.Forms.HScrollBar
        Me.ScanGroupBox = New System.Windows.Forms.GroupBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.EXpo_TextBox = New System.Windows.Forms.TextBox
        Me.Scan_TextBox = New System.Windows.Forms.TextBox
        Me.Expo_Button = New System.Windows.Forms.Button
        Me.Scan_Button = New System.Windows.Forms.Button
        Me.Label15 = New System.Windows.Forms.Label
        Me.Scan_rateLabel = New System.Windows.Forms.Label
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SyncToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SyncSetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SynccheckToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GainControlToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GainPositionSetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GainCheckToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ColorMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ColorGapSettingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.WhiteBalanceSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ShadeMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TargetControlToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Tes1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Test2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SavesystemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LoadsystemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.SaveshadedataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Save2MenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LoadshadedataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Load2MenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.tl8500cl_save_MenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Bank1SvaeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Bank2SvaeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Bank3SvaeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Bank4SvaeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Bank5SvaeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Bank6SvaeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Bank7SvaeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Bank8SvaeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.tl8500cl_load_MenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Bank1LoadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Bank2LoadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Bank3LoadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Bank4LoadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Bank5LoadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Bank6LoadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Bank7LoadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Bank8LoadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Shdepld2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SystemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CPUVersionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FPGARevitionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.IniToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ConfigToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExposureModeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CustomToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.exposureScrollBar = New System.Windows.Forms.HScrollBar
        Me.expt_Label = New System.Windows.Forms.Label
        Me.ExposureGroup = New System.Windows.Forms.GroupBox
        Me.time_Label = New System.Windows.Forms.Label
        Me.exposureScrollBar2 = New System.Windows.Forms.HScrollBar
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.explt_Label = New System.Windows.Forms.Label
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.gainGroupBox2 = New System.Windows.Forms.GroupBox
        Me.gain12_text = New System.Windows.Forms.TextBox
        Me.gain11_text = New System.Windows.Forms.TextBox
        Me.gain10_text = New System.Windows.Forms.TextBox
        Me.gain9_text = New System.Windows.Forms.TextBox
        Me.gain8_text = New System.Windows.Forms.TextBox
        Me.gain7_text = New System.Windows.Forms.TextBox
        Me.gain_Label12 = New System.Windows.Forms.Label
        Me.gain_Label11 = New System.Windows.Forms.Label
        Me.gain_Label10 = New System.Windows.Forms.Label
        Me.gain_Label9 = New System.Windows.Forms.Label
        Me.gain_Label8 = New System.Windows.Forms.Label
        Me.gain_Label7 = New System.Windows.Forms.Label
        Me.gain_ScrollBar12 = New System.Windows.Forms.HScrollBar
        Me.gain_ScrollBar11 = New System.Windows.Forms.HScrollBar
        Me.gain_ScrollBar10 = New System.Windows.Forms.HScrollBar
        Me.gain_ScrollBar9 = New System.Windows.Forms.HScrollBar
        Me.gain_ScrollBar8 = New System.Windows.Forms.HScrollBar
        Me.gain_ScrollBar7 = New System.Windows.Forms.HScrollBar
        Me.offsetGroupBox2 = New System.Windows.Forms.GroupBox
        Me.offset_TrackBar12 = New System.Windows.Forms.TrackBar
        Me.offset_TrackBar11 = New System.Windows.Forms.TrackBar
        Me.offset_TrackBar10 = New System.Windows.Forms.TrackBar
        Me.off_dat_Label12 = New System.Windows.Forms.Label
        Me.off_dat_Label11 = New System.Windows.Forms.Label
        Me.ofs_Label12 = New System.Windows.Forms.Label
        Me.ofs_Label11 = New System.Windows.Forms.Label
        Me.off_dat_Label9 = New System.Windows.Forms.Label
        Me.off_dat_Label8 = New System.Windows.Forms.Label
        Me.off_dat_Label7 = New System.Windows.Forms.Label
        Me.off_dat_Label10 = New System.Windows.Forms.Label
        Me.ofs_Label10 = New System.Windows.Forms.Label
        Me.ofs_Label9 = New System.Windows.Forms.Label
        Me.ofs_Label8 = New System.Windows.Forms.Label
        Me.ofs_Label7 = New System.Windows.Forms.Label
        Me.offset_TrackBar7 = New System.Windows.Forms.TrackBar
        Me.offset_TrackBar8 = New System.Windows.Forms.TrackBar
        Me.offset_TrackBar9 = New System.Windows.Forms.TrackBar
        Me.Control_ModeGroupBox = New System.Windows.Forms.GroupBox
        Me.BachRadioButton = New System.Windows.Forms.RadioButton
        Me.BreakUPButton = New System.Windows.Forms.RadioButton
        Me.FBLDgainGroupBox = New System.Windows.Forms.GroupBox
        Me.DCH3_Label = New System.Windows.Forms.Label
        Me.DCH2_Label = New System.Windows.Forms.Label
        Me.DCH1_Label = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.DCH3_TextBox = New System.Windows.Forms.TextBox
        Me.DCH2_TextBox = New System.Windows.Forms.TextBox
        Me.DCH1_TextBox = New System.Windows.Forms.TextBox
        Me.DCH3_gain_HScrollBar = New System.Windows.Forms.HScrollBar
        Me.DCH2_gain_HScrollBar = New System.Windows.Forms.HScrollBar
        Me.DCH1_gain_HScrollBar = New System.Windows.Forms.HScrollBar
        SpeedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Dip_ComBox1.SuspendLayout()
        Me.bit_GroupBox.SuspendLayout()
        Me.gainGroupBox.SuspendLayout()
        Me.adcgainGroupBox.SuspendLayout()
        Me.BachGroupBox.SuspendLayout()
        Me.offsetGroupBox.SuspendLayout()
        CType(Me.offset_TrackBar6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.offset_TrackBar5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.offset_TrackBar4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.offset_TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.offset_TrackBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.offset_TrackBar3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gap_Group.SuspendLayout()
        Me.ScanGroupBox.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.ExposureGroup.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.gainGroupBox2.SuspendLayout()
        Me.offsetGroupBox2.SuspendLayout()
        CType(Me.offset_TrackBar12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.offset_TrackBar11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.offset_TrackBar10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.offset_TrackBar7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.offset_TrackBar8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.offset_TrackBar9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Control_ModeGroupBox.SuspendLayout()
        Me.FBLDgainGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'SpeedToolStripMenuItem
        '
        SpeedToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TLC7300UCLToolStripMenuItem, Me.TL16000CL8000CLToolStripMenuItem, Me.TL8500CLToolStripMenuItem, Me.TL8K35ACLTL8K7ACLToolStripMenuItem, Me.TL16KACLToolStripMenuItem, Me.TLC4K7ACLToolStripMenuItem, Me.TL16K5CLTLC16K5CLToolStripMenuItem})
        SpeedToolStripMenuItem.Name = "SpeedToolStripMenuItem"
        SpeedToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        SpeedToolStripMenuItem.Text = "Mode_Set"
        AddHandler SpeedToolStripMenuItem.Click, AddressOf Me.SpeedToolStripMenuItem_Click
        '
        'TLC7300UCLToolStripMenuItem
        '
        Me.TLC7300UCLToolStripMenuItem.Name = "TLC7300UCLToolStripMenuItem"
        Me.TLC7300UCLToolStripMenuItem.Size = New System.Drawing.Size(402, 22)
        Me.TLC7300UCLToolStripMenuItem.Text = "TLC-7300UCL"
        '
        'TL16000CL8000CLToolStripMenuItem
        '
        Me.TL16000CL8000CLToolStripMenuItem.Name = "TL16000CL8000CLToolStripMenuItem"
        Me.TL16000CL8000CLToolStripMenuItem.Size = New System.Drawing.Size(402, 22)
        Me.TL16000CL8000CLToolStripMenuItem.Text = "TL-16000CL/TL-8000CL"
        '
        'TL8500CLToolStripMenuItem
        '
        Me.TL8500CLToolStripMenuItem.Name = "TL8500CLToolStripMenuItem"
        Me.TL8500CLToolStripMenuItem.Size = New System.Drawing.Size(402, 22)
        Me.TL8500CLToolStripMenuItem.Text = "TL-8500CL"
        '
        'TL8K35ACLTL8K7ACLToolStripMenuItem
        '
        Me.TL8K35ACLTL8K7ACLToolStripMenuItem.Name = "TL8K35ACLTL8K7ACLToolStripMenuItem"
        Me.TL8K35ACLTL8K7ACLToolStripMenuItem.Size = New System.Drawing.Size(402, 22)
        Me.TL8K35ACLTL8K7ACLToolStripMenuItem.Text = "TL8K35(N)ACL/TL-8K7(N)ACL/TL-4096NCL/TL-2048NCL"
        '
        'TL16KACLToolStripMenuItem
        '
        Me.TL16KACLToolStripMenuItem.Name = "TL16KACLToolStripMenuItem"
        Me.TL16KACLToolStripMenuItem.Size = New System.Drawing.Size(402, 22)
        Me.TL16KACLToolStripMenuItem.Text = "TL-16KACL/NCL"
        '
        'TLC4K7ACLToolStripMenuItem
        '
        Me.TLC4K7ACLToolStripMenuItem.Name = "TLC4K7ACLToolStripMenuItem"
        Me.TLC4K7ACLToolStripMenuItem.Size = New System.Drawing.Size(402, 22)
        Me.TLC4K7ACLToolStripMenuItem.Text = "TLC-4K7(N)ACL"
        '
        'TL16K5CLTLC16K5CLToolStripMenuItem
        '
        Me.TL16K5CLTLC16K5CLToolStripMenuItem.Name = "TL16K5CLTLC16K5CLToolStripMenuItem"
        Me.TL16K5CLTLC16K5CLToolStripMenuItem.Size = New System.Drawing.Size(402, 22)
        Me.TL16K5CLTLC16K5CLToolStripMenuItem.Text = "TL-16K5CL/TLC-16K5CL"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Location = New System.Drawing.Point(37, 390)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 14)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Label1"
        '
        'Dip_ComBox1
        '
        Me.Dip_ComBox1.Controls.Add(Me.RadioButton2)
        Me.Dip_ComBox1.Controls.Add(Me.RadioButton1)
        Me.Dip_ComBox1.Location = New System.Drawing.Point(25, 128)
        Me.Dip_ComBox1.Name = "Dip_ComBox1"
        Me.Dip_ComBox1.Size = New System.Drawing.Size(129, 62)
        Me.Dip_ComBox1.TabIndex = 5
        Me.Dip_ComBox1.TabStop = False
        Me.Dip_ComBox1.Text = "Camera Control"
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(53, 35)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(48, 16)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "COM"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(53, 13)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(60, 16)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Dip SW"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(12, 17)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(86, 19)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "COM_Check"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Location = New System.Drawing.Point(117, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(54, 14)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "com_data"
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(14, 14)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(46, 16)
        Me.RadioButton3.TabIndex = 6
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "8 bit"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(14, 36)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(52, 16)
        Me.RadioButton4.TabIndex = 7
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Text = "10 bit"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'bit_GroupBox
        '
        Me.bit_GroupBox.Controls.Add(Me.Bit12_RadioButton)
        Me.bit_GroupBox.Controls.Add(Me.RadioButton4)
        Me.bit_GroupBox.Controls.Add(Me.RadioButton3)
        Me.bit_GroupBox.Location = New System.Drawing.Point(27, 196)
        Me.bit_GroupBox.Name = "bit_GroupBox"
        Me.bit_GroupBox.Size = New System.Drawing.Size(127, 55)
        Me.bit_GroupBox.TabIndex = 8
        Me.bit_GroupBox.TabStop = False
        Me.bit_GroupBox.Text = "Bit Control"
        '
        'Bit12_RadioButton
        '
        Me.Bit12_RadioButton.AutoSize = True
        Me.Bit12_RadioButton.Location = New System.Drawing.Point(72, 36)
        Me.Bit12_RadioButton.Name = "Bit12_RadioButton"
        Me.Bit12_RadioButton.Size = New System.Drawing.Size(52, 16)
        Me.Bit12_RadioButton.TabIndex = 8
        Me.Bit12_RadioButton.TabStop = True
        Me.Bit12_RadioButton.Text = "12 bit"
        Me.Bit12_RadioButton.UseVisualStyleBackColor = True
        Me.Bit12_RadioButton.Visible = False
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(12, 50)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(83, 19)
        Me.Button2.TabIndex = 9
        Me.Button2.Text = "Data Reload"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'gain_ScrollBar1
        '
        Me.gain_ScrollBar1.Location = New System.Drawing.Point(88, 15)
        Me.gain_ScrollBar1.Name = "gain_ScrollBar1"
        Me.gain_ScrollBar1.Size = New System.Drawing.Size(112, 19)
        Me.gain_ScrollBar1.TabIndex = 15
        '
        'gain_ScrollBar2
        '
        Me.gain_ScrollBar2.Location = New System.Drawing.Point(88, 40)
        Me.gain_ScrollBar2.Name = "gain_ScrollBar2"
        Me.gain_ScrollBar2.Size = New System.Drawing.Size(112, 19)
        Me.gain_ScrollBar2.TabIndex = 16
        '
        'gain_ScrollBar3
        '
        Me.gain_ScrollBar3.Location = New System.Drawing.Point(88, 65)
        Me.gain_ScrollBar3.Name = "gain_ScrollBar3"
        Me.gain_ScrollBar3.Size = New System.Drawing.Size(112, 19)
        Me.gain_ScrollBar3.TabIndex = 17
        '
        'gain_ScrollBar4
        '
        Me.gain_ScrollBar4.Location = New System.Drawing.Point(88, 90)
        Me.gain_ScrollBar4.Name = "gain_ScrollBar4"
        Me.gain_ScrollBar4.Size = New System.Drawing.Size(112, 19)
        Me.gain_ScrollBar4.TabIndex = 18
        '
        'gain_ScrollBar5
        '
        Me.gain_ScrollBar5.Location = New System.Drawing.Point(88, 115)
        Me.gain_ScrollBar5.Name = "gain_ScrollBar5"
        Me.gain_ScrollBar5.Size = New System.Drawing.Size(112, 19)
        Me.gain_ScrollBar5.TabIndex = 19
        '
        'gain_ScrollBar6
        '
        Me.gain_ScrollBar6.Location = New System.Drawing.Point(88, 140)
        Me.gain_ScrollBar6.Name = "gain_ScrollBar6"
        Me.gain_ScrollBar6.Size = New System.Drawing.Size(112, 19)
        Me.gain_ScrollBar6.TabIndex = 20
        '
        'gain_Label1
        '
        Me.gain_Label1.AutoSize = True
        Me.gain_Label1.Location = New System.Drawing.Point(10, 25)
        Me.gain_Label1.Name = "gain_Label1"
        Me.gain_Label1.Size = New System.Drawing.Size(32, 12)
        Me.gain_Label1.TabIndex = 22
        Me.gain_Label1.Text = "gain1"
        '
        'gain_Label2
        '
        Me.gain_Label2.AutoSize = True
        Me.gain_Label2.Location = New System.Drawing.Point(10, 47)
        Me.gain_Label2.Name = "gain_Label2"
        Me.gain_Label2.Size = New System.Drawing.Size(32, 12)
        Me.gain_Label2.TabIndex = 23
        Me.gain_Label2.Text = "gain2"
        '
        'gain_Label3
        '
        Me.gain_Label3.AutoSize = True
        Me.gain_Label3.Location = New System.Drawing.Point(10, 72)
        Me.gain_Label3.Name = "gain_Label3"
        Me.gain_Label3.Size = New System.Drawing.Size(32, 12)
        Me.gain_Label3.TabIndex = 24
        Me.gain_Label3.Text = "gain3"
        '
        'gain_Label4
        '
        Me.gain_Label4.AutoSize = True
        Me.gain_Label4.Location = New System.Drawing.Point(10, 97)
        Me.gain_Label4.Name = "gain_Label4"
        Me.gain_Label4.Size = New System.Drawing.Size(32, 12)
        Me.gain_Label4.TabIndex = 25
        Me.gain_Label4.Text = "gain4"
        '
        'gain_Label5
        '
        Me.gain_Label5.AutoSize = True
        Me.gain_Label5.Location = New System.Drawing.Point(10, 122)
        Me.gain_Label5.Name = "gain_Label5"
        Me.gain_Label5.Size = New System.Drawing.Size(32, 12)
        Me.gain_Label5.TabIndex = 26
        Me.gain_Label5.Text = "gain5"
        '
        'gain_Label6
        '
        Me.gain_Label6.AutoSize = True
        Me.gain_Label6.Location = New System.Drawing.Point(10, 147)
        Me.gain_Label6.Name = "gain_Label6"
        Me.gain_Label6.Size = New System.Drawing.Size(32, 12)
        Me.gain_Label6.TabIndex = 27
        Me.gain_Label6.Text = "gain6"
        '
        'gain1_text
        '
        Me.gain1_text.Location = New System.Drawing.Point(217, 17)
        Me.gain1_text.Name = "gain1_text"
        Me.gain1_text.Size = New System.Drawing.Size(38, 19)
        Me.gain1_text.TabIndex = 28
        '
        'gain2_text
        '
        Me.gain2_text.Location = New System.Drawing.Point(217, 40)
        Me.gain2_text.Name = "gain2_text"
        Me.gain2_text.Size = New System.Drawing.Size(38, 19)
        Me.gain2_text.TabIndex = 29
        '
        'gain3_text
        '
        Me.gain3_text.Location = New System.Drawing.Point(217, 65)
        Me.gain3_text.Name = "gain3_text"
        Me.gain3_text.Size = New System.Drawing.Size(38, 19)
        Me.gain3_text.TabIndex = 30
        '
        'gain4_text
        '
        Me.gain4_text.Location = New System.Drawing.Point(217, 91)
        Me.gain4_text.Name = "gain4_text"
        Me.gain4_text.Size = New System.Drawing.Size(38, 19)
        Me.gain4_text.TabIndex = 31
        '
        'gain5_text
        '
        Me.gain5_text.Location = New System.Drawing.Point(217, 115)
        Me.gain5_text.Name = "gain5_text"
        Me.gain5_text.Size = New System.Drawing.Size(38, 19)
        Me.gain5_text.TabIndex = 32
        '
        'gain6_text
        '
        Me.gain6_text.Location = New System.Drawing.Point(217, 140)
        Me.gain6_text.Name = "gain6_text"
        Me.gain6_text.Size = New System.Drawing.Size(38, 19)
        Me.gain6_text.TabIndex = 33
        '
        'ofs_Label1
        '
        Me.ofs_Label1.AutoSize = True
        Me.ofs_Label1.Location = New System.Drawing.Point(6, 17)
        Me.ofs_Label1.Name = "ofs_Label1"
        Me.ofs_Label1.Size = New System.Drawing.Size(33, 12)
        Me.ofs_Label1.TabIndex = 37
        Me.ofs_Label1.Text = "CH-1"
        '
        'ofs_Label2
        '
        Me.ofs_Label2.AutoSize = True
        Me.ofs_Label2.Location = New System.Drawing.Point(49, 17)
        Me.ofs_Label2.Name = "ofs_Label2"
        Me.ofs_Label2.Size = New System.Drawing.Size(33, 12)
        Me.ofs_Label2.TabIndex = 38
        Me.ofs_Label2.Text = "CH-2"
        '
        'ofs_Label3
        '
        Me.ofs_Label3.AutoSize = True
        Me.ofs_Label3.Location = New System.Drawing.Point(94, 15)
        Me.ofs_Label3.Name = "ofs_Label3"
        Me.ofs_Label3.Size = New System.Drawing.Size(33, 12)
        Me.ofs_Label3.TabIndex = 39
        Me.ofs_Label3.Text = "CH-3"
        '
        'ofs_Label4
        '
        Me.ofs_Label4.AutoSize = True
        Me.ofs_Label4.Location = New System.Drawing.Point(136, 15)
        Me.ofs_Label4.Name = "ofs_Label4"
        Me.ofs_Label4.Size = New System.Drawing.Size(33, 12)
        Me.ofs_Label4.TabIndex = 40
        Me.ofs_Label4.Text = "CH-4"
        '
        'off_dat_Label1
        '
        Me.off_dat_Label1.AutoSize = True
        Me.off_dat_Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.off_dat_Label1.Location = New System.Drawing.Point(6, 29)
        Me.off_dat_Label1.Name = "off_dat_Label1"
        Me.off_dat_Label1.Size = New System.Drawing.Size(40, 14)
        Me.off_dat_Label1.TabIndex = 41
        Me.off_dat_Label1.Text = "Label3"
        '
        'off_dat_Label2
        '
        Me.off_dat_Label2.AutoSize = True
        Me.off_dat_Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.off_dat_Label2.Location = New System.Drawing.Point(50, 29)
        Me.off_dat_Label2.Name = "off_dat_Label2"
        Me.off_dat_Label2.Size = New System.Drawing.Size(40, 14)
        Me.off_dat_Label2.TabIndex = 42
        Me.off_dat_Label2.Text = "Label3"
        '
        'off_dat_Label3
        '
        Me.off_dat_Label3.AutoSize = True
        Me.off_dat_Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.off_dat_Label3.Location = New System.Drawing.Point(94, 29)
        Me.off_dat_Label3.Name = "off_dat_Label3"
        Me.off_dat_Label3.Size = New System.Drawing.Size(40, 14)
        Me.off_dat_Label3.TabIndex = 43
        Me.off_dat_Label3.Text = "Label3"
        '
        'off_dat_Label4
        '
        Me.off_dat_Label4.AutoSize = True
        Me.off_dat_Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.off_dat_Label4.Location = New System.Drawing.Point(136, 29)
        Me.off_dat_Label4.Name = "off_dat_Label4"
        Me.off_dat_Label4.Size = New System.Drawing.Size(40, 14)
        Me.off_dat_Label4.TabIndex = 44
        Me.off_dat_Label4.Text = "Label3"
        '
        'gainGroupBox
        '
        Me.gainGroupBox.Controls.Add(Me.gain6_text)
        Me.gainGroupBox.Controls.Add(Me.gain5_text)
        Me.gainGroupBox.Controls.Add(Me.gain4_text)
        Me.gainGroupBox.Controls.Add(Me.gain3_text)
        Me.gainGroupBox.Controls.Add(Me.gain2_text)
        Me.gainGroupBox.Controls.Add(Me.gain1_text)
        Me.gainGroupBox.Controls.Add(Me.gain_Label6)
        Me.gainGroupBox.Controls.Add(Me.gain_Label5)
        Me.gainGroupBox.Controls.Add(Me.gain_Label4)
        Me.gainGroupBox.Controls.Add(Me.gain_Label3)
        Me.gainGroupBox.Controls.Add(Me.gain_Label2)
        Me.gainGroupBox.Controls.Add(Me.gain_Label1)
        Me.gainGroupBox.Controls.Add(Me.gain_ScrollBar6)
        Me.gainGroupBox.Controls.Add(Me.gain_ScrollBar5)
        Me.gainGroupBox.Controls.Add(Me.gain_ScrollBar4)
        Me.gainGroupBox.Controls.Add(Me.gain_ScrollBar3)
        Me.gainGroupBox.Controls.Add(Me.gain_ScrollBar2)
        Me.gainGroupBox.Controls.Add(Me.gain_ScrollBar1)
        Me.gainGroupBox.Location = New System.Drawing.Point(285, 48)
        Me.gainGroupBox.Name = "gainGroupBox"
        Me.gainGroupBox.Size = New System.Drawing.Size(277, 178)
        Me.gainGroupBox.TabIndex = 45
        Me.gainGroupBox.TabStop = False
        Me.gainGroupBox.Text = "Gain Control"
        '
        'adcgainGroupBox
        '
        Me.adcgainGroupBox.Controls.Add(Me.again_TextBox)
        Me.adcgainGroupBox.Controls.Add(Me.again_HScrollBar)
        Me.adcgainGroupBox.Controls.Add(Me.adc1_gain_mlc)
        Me.adcgainGroupBox.Controls.Add(Me.f1_posdat_Label)
        Me.adcgainGroupBox.Controls.Add(Me.f1_pos_Label)
        Me.adcgainGroupBox.Controls.Add(Me.ACL_Dgain_Label)
        Me.adcgainGroupBox.Controls.Add(Me.D1_gain_Button)
        Me.adcgainGroupBox.Controls.Add(Me.gainpos1_TextBox)
        Me.adcgainGroupBox.Controls.Add(Me.again1_Button)
        Me.adcgainGroupBox.Controls.Add(Me.again0_Button)
        Me.adcgainGroupBox.Controls.Add(Me.Label6)
        Me.adcgainGroupBox.Controls.Add(Me.adcgain_Text)
        Me.adcgainGroupBox.Controls.Add(Me.Label5)
        Me.adcgainGroupBox.Controls.Add(Me.adcgainScrollBar)
        Me.adcgainGroupBox.Location = New System.Drawing.Point(288, 41)
        Me.adcgainGroupBox.Name = "adcgainGroupBox"
        Me.adcgainGroupBox.Size = New System.Drawing.Size(277, 210)
        Me.adcgainGroupBox.TabIndex = 55
        Me.adcgainGroupBox.TabStop = False
        Me.adcgainGroupBox.Text = "Gain Control"
        '
        'again_TextBox
        '
        Me.again_TextBox.Enabled = False
        Me.again_TextBox.Location = New System.Drawing.Point(219, 115)
        Me.again_TextBox.Name = "again_TextBox"
        Me.again_TextBox.ReadOnly = True
        Me.again_TextBox.Size = New System.Drawing.Size(39, 19)
        Me.again_TextBox.TabIndex = 13
        '
        'again_HScrollBar
        '
        Me.again_HScrollBar.Enabled = False
        Me.again_HScrollBar.Location = New System.Drawing.Point(91, 115)
        Me.again_HScrollBar.Name = "again_HScrollBar"
        Me.again_HScrollBar.Size = New System.Drawing.Size(112, 19)
        Me.again_HScrollBar.TabIndex = 12
        '
        'adc1_gain_mlc
        '
        Me.adc1_gain_mlc.AutoSize = True
        Me.adc1_gain_mlc.Location = New System.Drawing.Point(102, 183)
        Me.adc1_gain_mlc.Name = "adc1_gain_mlc"
        Me.adc1_gain_mlc.Size = New System.Drawing.Size(23, 12)
        Me.adc1_gain_mlc.TabIndex = 11
        Me.adc1_gain_mlc.Text = "000"
        '
        'f1_posdat_Label
        '
        Me.f1_posdat_Label.AutoSize = True
        Me.f1_posdat_Label.Location = New System.Drawing.Point(67, 180)
        Me.f1_posdat_Label.Name = "f1_posdat_Label"
        Me.f1_posdat_Label.Size = New System.Drawing.Size(11, 12)
        Me.f1_posdat_Label.TabIndex = 10
        Me.f1_posdat_Label.Text = "0"
        '
        'f1_pos_Label
        '
        Me.f1_pos_Label.AutoSize = True
        Me.f1_pos_Label.Location = New System.Drawing.Point(23, 179)
        Me.f1_pos_Label.Name = "f1_pos_Label"
        Me.f1_pos_Label.Size = New System.Drawing.Size(50, 12)
        Me.f1_pos_Label.TabIndex = 9
        Me.f1_pos_Label.Text = "gainpos="
        '
        'ACL_Dgain_Label
        '
        Me.ACL_Dgain_Label.AutoSize = True
        Me.ACL_Dgain_Label.Location = New System.Drawing.Point(18, 164)
        Me.ACL_Dgain_Label.Name = "ACL_Dgain_Label"
        Me.ACL_Dgain_Label.Size = New System.Drawing.Size(68, 12)
        Me.ACL_Dgain_Label.TabIndex = 8
        Me.ACL_Dgain_Label.Text = "Degital Gain"
        '
        'D1_gain_Button
        '
        Me.D1_gain_Button.Location = New System.Drawing.Point(192, 159)
        Me.D1_gain_Button.Name = "D1_gain_Button"
        Me.D1_gain_Button.Size = New System.Drawing.Size(67, 24)
        Me.D1_gain_Button.TabIndex = 7
        Me.D1_gain_Button.Text = "Send"
        Me.D1_gain_Button.UseVisualStyleBackColor = True
        '
        'gainpos1_TextBox
        '
        Me.gainpos1_TextBox.Location = New System.Drawing.Point(104, 161)
        Me.gainpos1_TextBox.Name = "gainpos1_TextBox"
        Me.gainpos1_TextBox.Size = New System.Drawing.Size(56, 19)
        Me.gainpos1_TextBox.TabIndex = 6
        '
        'again1_Button
        '
        Me.again1_Button.AutoSize = True
        Me.again1_Button.Location = New System.Drawing.Point(113, 93)
        Me.again1_Button.Name = "again1_Button"
        Me.again1_Button.Size = New System.Drawing.Size(103, 16)
        Me.again1_Button.TabIndex = 5
        Me.again1_Button.TabStop = True
        Me.again1_Button.Text = "Analog Gain 3.8"
        Me.again1_Button.UseVisualStyleBackColor = True
        '
        'again0_Button
        '
        Me.again0_Button.AutoSize = True
        Me.again0_Button.Location = New System.Drawing.Point(113, 71)
        Me.again0_Button.Name = "again0_Button"
        Me.again0_Button.Size = New System.Drawing.Size(99, 16)
        Me.again0_Button.TabIndex = 4
        Me.again0_Button.TabStop = True
        Me.again0_Button.Text = "Analog Gain 0 "
        Me.again0_Button.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(18, 90)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(67, 12)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "Analog Gain"
        '
        'adcgain_Text
        '
        Me.adcgain_Text.Location = New System.Drawing.Point(219, 27)
        Me.adcgain_Text.Name = "adcgain_Text"
        Me.adcgain_Text.ReadOnly = True
        Me.adcgain_Text.Size = New System.Drawing.Size(38, 19)
        Me.adcgain_Text.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(18, 29)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 12)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "ADC Gain"
        '
        'adcgainScrollBar
        '
        Me.adcgainScrollBar.Location = New System.Drawing.Point(91, 25)
        Me.adcgainScrollBar.Name = "adcgainScrollBar"
        Me.adcgainScrollBar.Size = New System.Drawing.Size(112, 19)
        Me.adcgainScrollBar.TabIndex = 0
        '
        'BachGroupBox
        '
        Me.BachGroupBox.Controls.Add(Me.Label11)
        Me.BachGroupBox.Controls.Add(Me.Label10)
        Me.BachGroupBox.Controls.Add(Me.Label9)
        Me.BachGroupBox.Controls.Add(Me.Red_add_Button)
        Me.BachGroupBox.Controls.Add(Me.Red_sub_Button)
        Me.BachGroupBox.Controls.Add(Me.Green_add_Button)
        Me.BachGroupBox.Controls.Add(Me.Green_sub_Button)
        Me.BachGroupBox.Controls.Add(Me.Bule_add_Button)
        Me.BachGroupBox.Controls.Add(Me.Bule_sub_Button)
        Me.BachGroupBox.Controls.Add(Me.step10_RadioButton)
        Me.BachGroupBox.Controls.Add(Me.step1_RadioButton)
        Me.BachGroupBox.Controls.Add(Me.minus_Button)
        Me.BachGroupBox.Controls.Add(Me.plus_Button)
        Me.BachGroupBox.Controls.Add(Me.Label3)
        Me.BachGroupBox.Location = New System.Drawing.Point(269, 91)
        Me.BachGroupBox.Name = "BachGroupBox"
        Me.BachGroupBox.Size = New System.Drawing.Size(296, 133)
        Me.BachGroupBox.TabIndex = 56
        Me.BachGroupBox.TabStop = False
        Me.BachGroupBox.Text = "Bach Gain Control"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(112, 50)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(52, 12)
        Me.Label11.TabIndex = 71
        Me.Label11.Text = "Red Gain"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(113, 79)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(62, 12)
        Me.Label10.TabIndex = 70
        Me.Label10.Text = "Green Gain"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(113, 103)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(55, 12)
        Me.Label9.TabIndex = 69
        Me.Label9.Text = "Blue Gain"
        '
        'Red_add_Button
        '
        Me.Red_add_Button.Location = New System.Drawing.Point(235, 45)
        Me.Red_add_Button.Name = "Red_add_Button"
        Me.Red_add_Button.Size = New System.Drawing.Size(42, 19)
        Me.Red_add_Button.TabIndex = 68
        Me.Red_add_Button.Text = "+"
        Me.Red_add_Button.UseVisualStyleBackColor = True
        '
        'Red_sub_Button
        '
        Me.Red_sub_Button.Location = New System.Drawing.Point(181, 44)
        Me.Red_sub_Button.Name = "Red_sub_Button"
        Me.Red_sub_Button.Size = New System.Drawing.Size(43, 20)
        Me.Red_sub_Button.TabIndex = 67
        Me.Red_sub_Button.Text = "-"
        Me.Red_sub_Button.UseVisualStyleBackColor = True
        '
        'Green_add_Button
        '
        Me.Green_add_Button.Location = New System.Drawing.Point(236, 71)
        Me.Green_add_Button.Name = "Green_add_Button"
        Me.Green_add_Button.Size = New System.Drawing.Size(42, 20)
        Me.Green_add_Button.TabIndex = 66
        Me.Green_add_Button.Text = "+"
        Me.Green_add_Button.UseVisualStyleBackColor = True
        '
        'Green_sub_Button
        '
        Me.Green_sub_Button.Location = New System.Drawing.Point(181, 71)
        Me.Green_sub_Button.Name = "Green_sub_Button"
        Me.Green_sub_Button.Size = New System.Drawing.Size(42, 20)
        Me.Green_sub_Button.TabIndex = 65
        Me.Green_sub_Button.Text = "-"
        Me.Green_sub_Button.UseVisualStyleBackColor = True
        '
        'Bule_add_Button
        '
        Me.Bule_add_Button.Location = New System.Drawing.Point(236, 100)
        Me.Bule_add_Button.Name = "Bule_add_Button"
        Me.Bule_add_Button.Size = New System.Drawing.Size(41, 19)
        Me.Bule_add_Button.TabIndex = 64
        Me.Bule_add_Button.Text = "+"
        Me.Bule_add_Button.UseVisualStyleBackColor = True
        '
        'Bule_sub_Button
        '
        Me.Bule_sub_Button.Location = New System.Drawing.Point(181, 99)
        Me.Bule_sub_Button.Name = "Bule_sub_Button"
        Me.Bule_sub_Button.Size = New System.Drawing.Size(42, 20)
        Me.Bule_sub_Button.TabIndex = 63
        Me.Bule_sub_Button.Text = "-"
        Me.Bule_sub_Button.UseVisualStyleBackColor = True
        '
        'step10_RadioButton
        '
        Me.step10_RadioButton.AutoSize = True
        Me.step10_RadioButton.Location = New System.Drawing.Point(24, 73)
        Me.step10_RadioButton.Name = "step10_RadioButton"
        Me.step10_RadioButton.Size = New System.Drawing.Size(57, 16)
        Me.step10_RadioButton.TabIndex = 62
        Me.step10_RadioButton.TabStop = True
        Me.step10_RadioButton.Text = "10step"
        Me.step10_RadioButton.UseVisualStyleBackColor = True
        '
        'step1_RadioButton
        '
        Me.step1_RadioButton.AutoSize = True
        Me.step1_RadioButton.Location = New System.Drawing.Point(25, 40)
        Me.step1_RadioButton.Name = "step1_RadioButton"
        Me.step1_RadioButton.Size = New System.Drawing.Size(51, 16)
        Me.step1_RadioButton.TabIndex = 61
        Me.step1_RadioButton.TabStop = True
        Me.step1_RadioButton.Text = "1step"
        Me.step1_RadioButton.UseVisualStyleBackColor = True
        '
        'minus_Button
        '
        Me.minus_Button.Location = New System.Drawing.Point(181, 18)
        Me.minus_Button.Name = "minus_Button"
        Me.minus_Button.Size = New System.Drawing.Size(42, 20)
        Me.minus_Button.TabIndex = 60
        Me.minus_Button.Text = "-"
        Me.minus_Button.UseVisualStyleBackColor = True
        '
        'plus_Button
        '
        Me.plus_Button.Location = New System.Drawing.Point(235, 18)
        Me.plus_Button.Name = "plus_Button"
        Me.plus_Button.Size = New System.Drawing.Size(42, 20)
        Me.plus_Button.TabIndex = 60
        Me.plus_Button.Text = "+"
        Me.plus_Button.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(113, 26)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 12)
        Me.Label3.TabIndex = 58
        Me.Label3.Text = "ALL Gain"
        '
        'offsetGroupBox
        '
        Me.offsetGroupBox.Controls.Add(Me.offset_TrackBar6)
        Me.offsetGroupBox.Controls.Add(Me.offset_TrackBar5)
        Me.offsetGroupBox.Controls.Add(Me.offset_TrackBar4)
        Me.offsetGroupBox.Controls.Add(Me.off_dat_Label6)
        Me.offsetGroupBox.Controls.Add(Me.off_dat_Label5)
        Me.offsetGroupBox.Controls.Add(Me.ofs_Label6)
        Me.offsetGroupBox.Controls.Add(Me.ofs_Label5)
        Me.offsetGroupBox.Controls.Add(Me.off_dat_Label3)
        Me.offsetGroupBox.Controls.Add(Me.off_dat_Label2)
        Me.offsetGroupBox.Controls.Add(Me.off_dat_Label1)
        Me.offsetGroupBox.Controls.Add(Me.off_dat_Label4)
        Me.offsetGroupBox.Controls.Add(Me.ofs_Label4)
        Me.offsetGroupBox.Controls.Add(Me.ofs_Label3)
        Me.offsetGroupBox.Controls.Add(Me.ofs_Label2)
        Me.offsetGroupBox.Controls.Add(Me.ofs_Label1)
        Me.offsetGroupBox.Controls.Add(Me.offset_TrackBar1)
        Me.offsetGroupBox.Controls.Add(Me.offset_TrackBar2)
        Me.offsetGroupBox.Controls.Add(Me.offset_TrackBar3)
        Me.offsetGroupBox.Location = New System.Drawing.Point(285, 266)
        Me.offsetGroupBox.Name = "offsetGroupBox"
        Me.offsetGroupBox.Size = New System.Drawing.Size(277, 145)
        Me.offsetGroupBox.TabIndex = 46
        Me.offsetGroupBox.TabStop = False
        Me.offsetGroupBox.Text = "Offset Control"
        '
        'offset_TrackBar6
        '
        Me.offset_TrackBar6.LargeChange = 1
        Me.offset_TrackBar6.Location = New System.Drawing.Point(219, 44)
        Me.offset_TrackBar6.Name = "offset_TrackBar6"
        Me.offset_TrackBar6.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.offset_TrackBar6.Size = New System.Drawing.Size(45, 89)
        Me.offset_TrackBar6.TabIndex = 50
        '
        'offset_TrackBar5
        '
        Me.offset_TrackBar5.LargeChange = 1
        Me.offset_TrackBar5.Location = New System.Drawing.Point(178, 44)
        Me.offset_TrackBar5.Name = "offset_TrackBar5"
        Me.offset_TrackBar5.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.offset_TrackBar5.Size = New System.Drawing.Size(45, 89)
        Me.offset_TrackBar5.TabIndex = 49
        '
        'offset_TrackBar4
        '
        Me.offset_TrackBar4.LargeChange = 1
        Me.offset_TrackBar4.Location = New System.Drawing.Point(136, 44)
        Me.offset_TrackBar4.Name = "offset_TrackBar4"
        Me.offset_TrackBar4.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.offset_TrackBar4.Size = New System.Drawing.Size(45, 89)
        Me.offset_TrackBar4.TabIndex = 48
        '
        'off_dat_Label6
        '
        Me.off_dat_Label6.AutoSize = True
        Me.off_dat_Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.off_dat_Label6.Location = New System.Drawing.Point(224, 29)
        Me.off_dat_Label6.Name = "off_dat_Label6"
        Me.off_dat_Label6.Size = New System.Drawing.Size(40, 14)
        Me.off_dat_Label6.TabIndex = 56
        Me.off_dat_Label6.Text = "Label3"
        '
        'off_dat_Label5
        '
        Me.off_dat_Label5.AutoSize = True
        Me.off_dat_Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.off_dat_Label5.Location = New System.Drawing.Point(180, 29)
        Me.off_dat_Label5.Name = "off_dat_Label5"
        Me.off_dat_Label5.Size = New System.Drawing.Size(40, 14)
        Me.off_dat_Label5.TabIndex = 55
        Me.off_dat_Label5.Text = "Label3"
        '
        'ofs_Label6
        '
        Me.ofs_Label6.AutoSize = True
        Me.ofs_Label6.Location = New System.Drawing.Point(222, 15)
        Me.ofs_Label6.Name = "ofs_Label6"
        Me.ofs_Label6.Size = New System.Drawing.Size(33, 12)
        Me.ofs_Label6.TabIndex = 52
        Me.ofs_Label6.Text = "CH-6"
        '
        'ofs_Label5
        '
        Me.ofs_Label5.AutoSize = True
        Me.ofs_Label5.Location = New System.Drawing.Point(179, 15)
        Me.ofs_Label5.Name = "ofs_Label5"
        Me.ofs_Label5.Size = New System.Drawing.Size(33, 12)
        Me.ofs_Label5.TabIndex = 51
        Me.ofs_Label5.Text = "CH-5"
        '
        'offset_TrackBar1
        '
        Me.offset_TrackBar1.LargeChange = 1
        Me.offset_TrackBar1.Location = New System.Drawing.Point(8, 44)
        Me.offset_TrackBar1.Name = "offset_TrackBar1"
        Me.offset_TrackBar1.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.offset_TrackBar1.Size = New System.Drawing.Size(45, 89)
        Me.offset_TrackBar1.TabIndex = 45
        '
        'offset_TrackBar2
        '
        Me.offset_TrackBar2.LargeChange = 1
        Me.offset_TrackBar2.Location = New System.Drawing.Point(51, 44)
        Me.offset_TrackBar2.Name = "offset_TrackBar2"
        Me.offset_TrackBar2.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.offset_TrackBar2.Size = New System.Drawing.Size(45, 89)
        Me.offset_TrackBar2.TabIndex = 46
        '
        'offset_TrackBar3
        '
        Me.offset_TrackBar3.LargeChange = 1
        Me.offset_TrackBar3.Location = New System.Drawing.Point(94, 44)
        Me.offset_TrackBar3.Name = "offset_TrackBar3"
        Me.offset_TrackBar3.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.offset_TrackBar3.Size = New System.Drawing.Size(45, 89)
        Me.offset_TrackBar3.TabIndex = 47
        '
        'gap_Label
        '
        Me.gap_Label.AutoSize = True
        Me.gap_Label.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.gap_Label.Location = New System.Drawing.Point(160, 17)
        Me.gap_Label.Name = "gap_Label"
        Me.gap_Label.Size = New System.Drawing.Size(47, 14)
        Me.gap_Label.TabIndex = 48
        Me.gap_Label.Text = "gap_line"
        '
        'gap_Group
        '
        Me.gap_Group.Controls.Add(Me.gap_ScrollBar)
        Me.gap_Group.Controls.Add(Me.gap_Label)
        Me.gap_Group.Enabled = False
        Me.gap_Group.Location = New System.Drawing.Point(27, 257)
        Me.gap_Group.Name = "gap_Group"
        Me.gap_Group.Size = New System.Drawing.Size(226, 44)
        Me.gap_Group.TabIndex = 49
        Me.gap_Group.TabStop = False
        Me.gap_Group.Text = "ColorGap Line"
        '
        'gap_ScrollBar
        '
        Me.gap_ScrollBar.Location = New System.Drawing.Point(10, 15)
        Me.gap_ScrollBar.Name = "gap_ScrollBar"
        Me.gap_ScrollBar.Size = New System.Drawing.Size(141, 21)
        Me.gap_ScrollBar.TabIndex = 51
        '
        'ScanGroupBox
        '
        Me.ScanGroupBox.Controls.Add(Me.Label13)
        Me.ScanGroupBox.Controls.Add(Me.Label12)
        Me.ScanGroupBox.Controls.Add(Me.EXpo_TextBox)
        Me.ScanGroupBox.Controls.Add(Me.Scan_TextBox)
        Me.ScanGroupBox.Controls.Add(Me.Expo_Button)
        Me.ScanGroupBox.Controls.Add(Me.Scan_Button)
        Me.ScanGroupBox.Controls.Add(Me.Label15)
        Me.ScanGroupBox.Controls.Add(Me.Scan_rateLabel)
        Me.ScanGroupBox.Location = New System.Drawing.Point(27, 259)
        Me.ScanGroupBox.Name = "ScanGroupBox"
        Me.ScanGroupBox.Size = New System.Drawing.Size(247, 129)
        Me.ScanGroupBox.TabIndex = 56
        Me.ScanGroupBox.TabStop = False
        Me.ScanGroupBox.Text = "Scan Control"
        Me.ScanGroupBox.Visible = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(92, 97)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(29, 12)
        Me.Label13.TabIndex = 12
        Me.Label13.Text = "nsec"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(92, 42)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(29, 12)
        Me.Label12.TabIndex = 11
        Me.Label12.Text = "nsec"
        '
        'EXpo_TextBox
        '
        Me.EXpo_TextBox.Location = New System.Drawing.Point(21, 94)
        Me.EXpo_TextBox.Name = "EXpo_TextBox"
        Me.EXpo_TextBox.Size = New System.Drawing.Size(64, 19)
        Me.EXpo_TextBox.TabIndex = 10
        '
        'Scan_TextBox
        '
        Me.Scan_TextBox.Location = New System.Drawing.Point(21, 35)
        Me.Scan_TextBox.Name = "Scan_TextBox"
        Me.Scan_TextBox.Size = New System.Drawing.Size(65, 19)
        Me.Scan_TextBox.TabIndex = 9
        '
        'Expo_Button
        '
        Me.Expo_Button.Location = New System.Drawing.Point(135, 92)
        Me.Expo_Button.Name = "Expo_Button"
        Me.Expo_Button.Size = New System.Drawing.Size(43, 22)
        Me.Expo_Button.TabIndex = 8
        Me.Expo_Button.Text = "send"
        Me.Expo_Button.UseVisualStyleBackColor = True
        '
        'Scan_Button
        '
        Me.Scan_Button.Location = New System.Drawing.Point(135, 33)
        Me.Scan_Button.Name = "Scan_Button"
        Me.Scan_Button.Size = New System.Drawing.Size(43, 22)
        Me.Scan_Button.TabIndex = 7
        Me.Scan_Button.Text = "send"
        Me.Scan_Button.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(13, 76)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(81, 12)
        Me.Label15.TabIndex = 5
        Me.Label15.Text = "Exposure Time"
        '
        'Scan_rateLabel
        '
        Me.Scan_rateLabel.AutoSize = True
        Me.Scan_rateLabel.Location = New System.Drawing.Point(18, 19)
        Me.Scan_rateLabel.Name = "Scan_rateLabel"
        Me.Scan_rateLabel.Size = New System.Drawing.Size(54, 12)
        Me.Scan_rateLabel.TabIndex = 4
        Me.Scan_rateLabel.Text = "Scan rate"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.SyncToolStripMenuItem, Me.GainControlToolStripMenuItem, Me.ColorMenuItem, Me.ShadeMenuItem, Me.SaveToolStripMenuItem, Me.SystemToolStripMenuItem, Me.ExToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1185, 26)
        Me.MenuStrip1.TabIndex = 50
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(40, 22)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(98, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'SyncToolStripMenuItem
        '
        Me.SyncToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SyncSetToolStripMenuItem, Me.SynccheckToolStripMenuItem})
        Me.SyncToolStripMenuItem.Name = "SyncToolStripMenuItem"
        Me.SyncToolStripMenuItem.Size = New System.Drawing.Size(101, 22)
        Me.SyncToolStripMenuItem.Text = "Sync&Exposure"
        '
        'SyncSetToolStripMenuItem
        '
        Me.SyncSetToolStripMenuItem.Name = "SyncSetToolStripMenuItem"
        Me.SyncSetToolStripMenuItem.Size = New System.Drawing.Size(198, 22)
        Me.SyncSetToolStripMenuItem.Text = "Sync_Set(sync,expc)"
        '
        'SynccheckToolStripMenuItem
        '
        Me.SynccheckToolStripMenuItem.Name = "SynccheckToolStripMenuItem"
        Me.SynccheckToolStripMenuItem.Size = New System.Drawing.Size(198, 22)
        Me.SynccheckToolStripMenuItem.Text = "Sync_Check"
        '
        'GainControlToolStripMenuItem
        '
        Me.GainControlToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GainPositionSetToolStripMenuItem, Me.GainCheckToolStripMenuItem})
        Me.GainControlToolStripMenuItem.Name = "GainControlToolStripMenuItem"
        Me.GainControlToolStripMenuItem.Size = New System.Drawing.Size(95, 22)
        Me.GainControlToolStripMenuItem.Text = "Gain_Control"
        '
        'GainPositionSetToolStripMenuItem
        '
        Me.GainPositionSetToolStripMenuItem.Name = "GainPositionSetToolStripMenuItem"
        Me.GainPositionSetToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.GainPositionSetToolStripMenuItem.Text = "Gain_Position_Set"
        '
        'GainCheckToolStripMenuItem
        '
        Me.GainCheckToolStripMenuItem.Name = "GainCheckToolStripMenuItem"
        Me.GainCheckToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.GainCheckToolStripMenuItem.Text = "Gain_Position_Check"
        '
        'ColorMenuItem
        '
        Me.ColorMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ColorGapSettingToolStripMenuItem, Me.WhiteBalanceSettingsToolStripMenuItem})
        Me.ColorMenuItem.Name = "ColorMenuItem"
        Me.ColorMenuItem.Size = New System.Drawing.Size(96, 22)
        Me.ColorMenuItem.Text = "Color Control"
        '
        'ColorGapSettingToolStripMenuItem
        '
        Me.ColorGapSettingToolStripMenuItem.Name = "ColorGapSettingToolStripMenuItem"
        Me.ColorGapSettingToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.ColorGapSettingToolStripMenuItem.Text = "Color_Gap_Set"
        '
        'WhiteBalanceSettingsToolStripMenuItem
        '
        Me.WhiteBalanceSettingsToolStripMenuItem.Name = "WhiteBalanceSettingsToolStripMenuItem"
        Me.WhiteBalanceSettingsToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.WhiteBalanceSettingsToolStripMenuItem.Text = "White_Balance_Set"
        '
        'ShadeMenuItem
        '
        Me.ShadeMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TargetControlToolStripMenuItem, Me.Tes1ToolStripMenuItem, Me.Test2ToolStripMenuItem})
        Me.ShadeMenuItem.Name = "ShadeMenuItem"
        Me.ShadeMenuItem.Size = New System.Drawing.Size(90, 22)
        Me.ShadeMenuItem.Text = "Auto_Shade"
        '
        'TargetControlToolStripMenuItem
        '
        Me.TargetControlToolStripMenuItem.Name = "TargetControlToolStripMenuItem"
        Me.TargetControlToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.TargetControlToolStripMenuItem.Text = "Shade_Control"
        '
        'Tes1ToolStripMenuItem
        '
        Me.Tes1ToolStripMenuItem.Name = "Tes1ToolStripMenuItem"
        Me.Tes1ToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.Tes1ToolStripMenuItem.Text = "Shade_Mode_Set"
        '
        'Test2ToolStripMenuItem
        '
        Me.Test2ToolStripMenuItem.Name = "Test2ToolStripMenuItem"
        Me.Test2ToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.Test2ToolStripMenuItem.Text = "Shade_Mode_Check"
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SavesystemToolStripMenuItem, Me.LoadsystemToolStripMenuItem, Me.ToolStripSeparator1, Me.SaveshadedataToolStripMenuItem, Me.Save2MenuItem, Me.LoadshadedataToolStripMenuItem, Me.Load2MenuItem, Me.tl8500cl_save_MenuItem, Me.tl8500cl_load_MenuItem})
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(49, 22)
        Me.SaveToolStripMenuItem.Text = "Save"
        '
        'SavesystemToolStripMenuItem
        '
        Me.SavesystemToolStripMenuItem.Name = "SavesystemToolStripMenuItem"
        Me.SavesystemToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.SavesystemToolStripMenuItem.Text = "Save(system)"
        '
        'LoadsystemToolStripMenuItem
        '
        Me.LoadsystemToolStripMenuItem.Name = "LoadsystemToolStripMenuItem"
        Me.LoadsystemToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.LoadsystemToolStripMenuItem.Text = "Load(system)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(172, 6)
        '
        'SaveshadedataToolStripMenuItem
        '
        Me.SaveshadedataToolStripMenuItem.Name = "SaveshadedataToolStripMenuItem"
        Me.SaveshadedataToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.SaveshadedataToolStripMenuItem.Text = "Save(FFC_only)"
        '
        'Save2MenuItem
        '
        Me.Save2MenuItem.Name = "Save2MenuItem"
        Me.Save2MenuItem.Size = New System.Drawing.Size(175, 22)
        Me.Save2MenuItem.Text = "Save2(FFC_only)"
        Me.Save2MenuItem.Visible = False
        '
        'LoadshadedataToolStripMenuItem
        '
        Me.LoadshadedataToolStripMenuItem.Name = "LoadshadedataToolStripMenuItem"
        Me.LoadshadedataToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.LoadshadedataToolStripMenuItem.Text = "Load(FFC_only)"
        '
        'Load2MenuItem
        '
        Me.Load2MenuItem.Name = "Load2MenuItem"
        Me.Load2MenuItem.Size = New System.Drawing.Size(175, 22)
        Me.Load2MenuItem.Text = "Load2(FFC_only)"
        Me.Load2MenuItem.Visible = False
        '
        'tl8500cl_save_MenuItem
        '
        Me.tl8500cl_save_MenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Bank1SvaeToolStripMenuItem, Me.Bank2SvaeToolStripMenuItem, Me.Bank3SvaeToolStripMenuItem, Me.Bank4SvaeToolStripMenuItem, Me.Bank5SvaeToolStripMenuItem, Me.Bank6SvaeToolStripMenuItem, Me.Bank7SvaeToolStripMenuItem, Me.Bank8SvaeToolStripMenuItem})
        Me.tl8500cl_save_MenuItem.Name = "tl8500cl_save_MenuItem"
        Me.tl8500cl_save_MenuItem.Size = New System.Drawing.Size(175, 22)
        Me.tl8500cl_save_MenuItem.Text = "Save(FFC)"
        '
        'Bank1SvaeToolStripMenuItem
        '
        Me.Bank1SvaeToolStripMenuItem.Name = "Bank1SvaeToolStripMenuItem"
        Me.Bank1SvaeToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.Bank1SvaeToolStripMenuItem.Text = "Bank1_Save"
        '
        'Bank2SvaeToolStripMenuItem
        '
        Me.Bank2SvaeToolStripMenuItem.Name = "Bank2SvaeToolStripMenuItem"
        Me.Bank2SvaeToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.Bank2SvaeToolStripMenuItem.Text = "Bank2_Save"
        '
        'Bank3SvaeToolStripMenuItem
        '
        Me.Bank3SvaeToolStripMenuItem.Name = "Bank3SvaeToolStripMenuItem"
        Me.Bank3SvaeToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.Bank3SvaeToolStripMenuItem.Text = "Bank3_Save"
        '
        'Bank4SvaeToolStripMenuItem
        '
        Me.Bank4SvaeToolStripMenuItem.Name = "Bank4SvaeToolStripMenuItem"
        Me.Bank4SvaeToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.Bank4SvaeToolStripMenuItem.Text = "Bank4_Save"
        '
        'Bank5SvaeToolStripMenuItem
        '
        Me.Bank5SvaeToolStripMenuItem.Name = "Bank5SvaeToolStripMenuItem"
        Me.Bank5SvaeToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.Bank5SvaeToolStripMenuItem.Text = "Bank5_Save"
        '
        'Bank6SvaeToolStripMenuItem
        '
        Me.Bank6SvaeToolStripMenuItem.Name = "Bank6SvaeToolStripMenuItem"
        Me.Bank6SvaeToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.Bank6SvaeToolStripMenuItem.Text = "Bank6_Save"
        '
        'Bank7SvaeToolStripMenuItem
        '
        Me.Bank7SvaeToolStripMenuItem.Name = "Bank7SvaeToolStripMenuItem"
        Me.Bank7SvaeToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.Bank7SvaeToolStripMenuItem.Text = "Bank7_Save"
        '
        'Bank8SvaeToolStripMenuItem
        '
        Me.Bank8SvaeToolStripMenuItem.Name = "Bank8SvaeToolStripMenuItem"
        Me.Bank8SvaeToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.Bank8SvaeToolStripMenuItem.Text = "Bank8_Save"
        '
        'tl8500cl_load_MenuItem
        '
        Me.tl8500cl_load_MenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Bank1LoadToolStripMenuItem, Me.Bank2LoadToolStripMenuItem, Me.Bank3LoadToolStripMenuItem, Me.Bank4LoadToolStripMenuItem, Me.Bank5LoadToolStripMenuItem, Me.Bank6LoadToolStripMenuItem, Me.Bank7LoadToolStripMenuItem, Me.Bank8LoadToolStripMenuItem, Me.Shdepld2ToolStripMenuItem})
        Me.tl8500cl_load_MenuItem.Name = "tl8500cl_load_MenuItem"
        Me.tl8500cl_load_MenuItem.Size = New System.Drawing.Size(175, 22)
        Me.tl8500cl_load_MenuItem.Text = "Load(FFC)"
        '
        'Bank1LoadToolStripMenuItem
        '
        Me.Bank1LoadToolStripMenuItem.Name = "Bank1LoadToolStripMenuItem"
        Me.Bank1LoadToolStripMenuItem.Size = New System.Drawing.Size(147, 22)
        Me.Bank1LoadToolStripMenuItem.Text = "Bank1_Load"
        '
        'Bank2LoadToolStripMenuItem
        '
        Me.Bank2LoadToolStripMenuItem.Name = "Bank2LoadToolStripMenuItem"
        Me.Bank2LoadToolStripMenuItem.Size = New System.Drawing.Size(147, 22)
        Me.Bank2LoadToolStripMenuItem.Text = "Bank2_Load"
        '
        'Bank3LoadToolStripMenuItem
        '
        Me.Bank3LoadToolStripMenuItem.Name = "Bank3LoadToolStripMenuItem"
        Me.Bank3LoadToolStripMenuItem.Size = New System.Drawing.Size(147, 22)
        Me.Bank3LoadToolStripMenuItem.Text = "Bank3_Load"
        '
        'Bank4LoadToolStripMenuItem
        '
        Me.Bank4LoadToolStripMenuItem.Name = "Bank4LoadToolStripMenuItem"
        Me.Bank4LoadToolStripMenuItem.Size = New System.Drawing.Size(147, 22)
        Me.Bank4LoadToolStripMenuItem.Text = "Bank4_Load"
        '
        'Bank5LoadToolStripMenuItem
        '
        Me.Bank5LoadToolStripMenuItem.Name = "Bank5LoadToolStripMenuItem"
        Me.Bank5LoadToolStripMenuItem.Size = New System.Drawing.Size(147, 22)
        Me.Bank5LoadToolStripMenuItem.Text = "Bank5_Load"
        '
        'Bank6LoadToolStripMenuItem
        '
        Me.Bank6LoadToolStripMenuItem.Name = "Bank6LoadToolStripMenuItem"
        Me.Bank6LoadToolStripMenuItem.Size = New System.Drawing.Size(147, 22)
        Me.Bank6LoadToolStripMenuItem.Text = "Bank6_Load"
        '
        'Bank7LoadToolStripMenuItem
        '
        Me.Bank7LoadToolStripMenuItem.Name = "Bank7LoadToolStripMenuItem"
        Me.Bank7LoadToolStripMenuItem.Size = New System.Drawing.Size(147, 22)
        Me.Bank7LoadToolStripMenuItem.Text = "Bank7_Load"
        '
        'Bank8LoadToolStripMenuItem
        '
        Me.Bank8LoadToolStripMenuItem.Name = "Bank8LoadToolStripMenuItem"
        Me.Bank8LoadToolStripMenuItem.Size = New System.Drawing.Size(147, 22)
        Me.Bank8LoadToolStripMenuItem.Text = "Bank8_Load"
        '
        'Shdepld2ToolStripMenuItem
        '
        Me.Shdepld2ToolStripMenuItem.Name = "Shdepld2ToolStripMenuItem"
        Me.Shdepld2ToolStripMenuItem.Size = New System.Drawing.Size(147, 22)
        Me.Shdepld2ToolStripMenuItem.Text = "shd_epld2"
        '
        'SystemToolStripMenuItem
        '
        Me.SystemToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CPUVersionToolStripMenuItem, Me.FPGARevitionToolStripMenuItem, Me.IniToolStripMenuItem, Me.ConfigToolStripMenuItem, SpeedToolStripMenuItem})
        Me.SystemToolStripMenuItem.Name = "SystemToolStripMenuItem"
        Me.SystemToolStripMenuItem.Size = New System.Drawing.Size(65, 22)
        Me.SystemToolStripMenuItem.Text = "System"
        '
        'CPUVersionToolStripMenuItem
        '
        Me.CPUVersionToolStripMenuItem.Name = "CPUVersionToolStripMenuItem"
        Me.CPUVersionToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.CPUVersionToolStripMenuItem.Text = "CPU_Version"
        '
        'FPGARevitionToolStripMenuItem
        '
        Me.FPGARevitionToolStripMenuItem.Name = "FPGARevitionToolStripMenuItem"
        Me.FPGARevitionToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.FPGARevitionToolStripMenuItem.Text = "FPGA_Revition"
        '
        'IniToolStripMenuItem
        '
        Me.IniToolStripMenuItem.Name = "IniToolStripMenuItem"
        Me.IniToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.IniToolStripMenuItem.Text = "Initialize"
        '
        'ConfigToolStripMenuItem
        '
        Me.ConfigToolStripMenuItem.Name = "ConfigToolStripMenuItem"
        Me.ConfigToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.ConfigToolStripMenuItem.Text = "Config"
        '
        'ExToolStripMenuItem
        '
        Me.ExToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExposureModeToolStripMenuItem, Me.CoToolStripMenuItem, Me.CustomToolStripMenuItem})
        Me.ExToolStripMenuItem.Name = "ExToolStripMenuItem"
        Me.ExToolStripMenuItem.Size = New System.Drawing.Size(27, 22)
        Me.ExToolStripMenuItem.Text = "_"
        '
        'ExposureModeToolStripMenuItem
        '
        Me.ExposureModeToolStripMenuItem.Name = "ExposureModeToolStripMenuItem"
        Me.ExposureModeToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.ExposureModeToolStripMenuItem.Text = "Exposure_Mode(expc)"
        '
        'CoToolStripMenuItem
        '
        Me.CoToolStripMenuItem.Name = "CoToolStripMenuItem"
        Me.CoToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.CoToolStripMenuItem.Text = "Confirmation"
        '
        'CustomToolStripMenuItem
        '
        Me.CustomToolStripMenuItem.Name = "CustomToolStripMenuItem"
        Me.CustomToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.CustomToolStripMenuItem.Text = "Custom"
        '
        'exposureScrollBar
        '
        Me.exposureScrollBar.Location = New System.Drawing.Point(6, 29)
        Me.exposureScrollBar.Maximum = 264
        Me.exposureScrollBar.Name = "exposureScrollBar"
        Me.exposureScrollBar.Size = New System.Drawing.Size(105, 22)
        Me.exposureScrollBar.TabIndex = 51
        '
        'expt_Label
        '
        Me.expt_Label.AutoSize = True
        Me.expt_Label.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.expt_Label.Location = New System.Drawing.Point(66, 15)
        Me.expt_Label.Name = "expt_Label"
        Me.expt_Label.Size = New System.Drawing.Size(29, 14)
        Me.expt_Label.TabIndex = 52
        Me.expt_Label.Text = "expt"
        '
        'ExposureGroup
        '
        Me.ExposureGroup.Controls.Add(Me.time_Label)
        Me.ExposureGroup.Controls.Add(Me.exposureScrollBar2)
        Me.ExposureGroup.Controls.Add(Me.Label8)
        Me.ExposureGroup.Controls.Add(Me.Label7)
        Me.ExposureGroup.Controls.Add(Me.explt_Label)
        Me.ExposureGroup.Controls.Add(Me.expt_Label)
        Me.ExposureGroup.Controls.Add(Me.exposureScrollBar)
        Me.ExposureGroup.Enabled = False
        Me.ExposureGroup.Location = New System.Drawing.Point(27, 307)
        Me.ExposureGroup.Name = "ExposureGroup"
        Me.ExposureGroup.Size = New System.Drawing.Size(246, 80)
        Me.ExposureGroup.TabIndex = 53
        Me.ExposureGroup.TabStop = False
        Me.ExposureGroup.Text = "Exposure Time"
        '
        'time_Label
        '
        Me.time_Label.AutoSize = True
        Me.time_Label.Location = New System.Drawing.Point(12, 56)
        Me.time_Label.Name = "time_Label"
        Me.time_Label.Size = New System.Drawing.Size(38, 12)
        Me.time_Label.TabIndex = 55
        Me.time_Label.Text = "Label9"
        '
        'exposureScrollBar2
        '
        Me.exposureScrollBar2.Location = New System.Drawing.Point(133, 29)
        Me.exposureScrollBar2.Maximum = 264
        Me.exposureScrollBar2.Name = "exposureScrollBar2"
        Me.exposureScrollBar2.Size = New System.Drawing.Size(105, 22)
        Me.exposureScrollBar2.TabIndex = 54
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(27, 15)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(33, 12)
        Me.Label8.TabIndex = 53
        Me.Label8.Text = "expt="
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(158, 15)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(36, 12)
        Me.Label7.TabIndex = 53
        Me.Label7.Text = "exlpt="
        '
        'explt_Label
        '
        Me.explt_Label.AutoSize = True
        Me.explt_Label.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.explt_Label.Location = New System.Drawing.Point(194, 15)
        Me.explt_Label.Name = "explt_Label"
        Me.explt_Label.Size = New System.Drawing.Size(32, 14)
        Me.explt_Label.TabIndex = 52
        Me.explt_Label.Text = "exlpt"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Button2)
        Me.GroupBox6.Controls.Add(Me.Label2)
        Me.GroupBox6.Controls.Add(Me.Button1)
        Me.GroupBox6.Location = New System.Drawing.Point(27, 41)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(246, 81)
        Me.GroupBox6.TabIndex = 54
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Initial Control"
        '
        'SerialPort1
        '
        Me.SerialPort1.ReadBufferSize = 2048
        Me.SerialPort1.ReadTimeout = 100000
        Me.SerialPort1.WriteBufferSize = 4096
        Me.SerialPort1.WriteTimeout = 10000
        '
        'gainGroupBox2
        '
        Me.gainGroupBox2.Controls.Add(Me.gain12_text)
        Me.gainGroupBox2.Controls.Add(Me.gain11_text)
        Me.gainGroupBox2.Controls.Add(Me.gain10_text)
        Me.gainGroupBox2.Controls.Add(Me.gain9_text)
        Me.gainGroupBox2.Controls.Add(Me.gain8_text)
        Me.gainGroupBox2.Controls.Add(Me.gain7_text)
        Me.gainGroupBox2.Controls.Add(Me.gain_Label12)
        Me.gainGroupBox2.Controls.Add(Me.gain_Label11)
        Me.gainGroupBox2.Controls.Add(Me.gain_Label10)
        Me.gainGroupBox2.Controls.Add(Me.gain_Label9)
        Me.gainGroupBox2.Controls.Add(Me.gain_Label8)
        Me.gainGroupBox2.Controls.Add(Me.gain_Label7)
        Me.gainGroupBox2.Controls.Add(Me.gain_ScrollBar12)
        Me.gainGroupBox2.Controls.Add(Me.gain_ScrollBar11)
        Me.gainGroupBox2.Controls.Add(Me.gain_ScrollBar10)
        Me.gainGroupBox2.Controls.Add(Me.gain_ScrollBar9)
        Me.gainGroupBox2.Controls.Add(Me.gain_ScrollBar8)
        Me.gainGroupBox2.Controls.Add(Me.gain_ScrollBar7)
        Me.gainGroupBox2.Location = New System.Drawing.Point(571, 48)
        Me.gainGroupBox2.Name = "gainGroupBox2"
        Me.gainGroupBox2.Size = New System.Drawing.Size(277, 178)
        Me.gainGroupBox2.TabIndex = 45
        Me.gainGroupBox2.TabStop = False
        Me.gainGroupBox2.Text = "Gain Control"
        '
        'gain12_text
        '
        Me.gain12_text.Location = New System.Drawing.Point(217, 140)
        Me.gain12_text.Name = "gain12_text"
        Me.gain12_text.Size = New System.Drawing.Size(38, 19)
        Me.gain12_text.TabIndex = 33
        '
        'gain11_text
        '
        Me.gain11_text.Location = New System.Drawing.Point(217, 115)
        Me.gain11_text.Name = "gain11_text"
        Me.gain11_text.Size = New System.Drawing.Size(38, 19)
        Me.gain11_text.TabIndex = 32
        '
        'gain10_text
        '
        Me.gain10_text.Location = New System.Drawing.Point(217, 91)
        Me.gain10_text.Name = "gain10_text"
        Me.gain10_text.Size = New System.Drawing.Size(38, 19)
        Me.gain10_text.TabIndex = 31
        '
        'gain9_text
        '
        Me.gain9_text.Location = New System.Drawing.Point(217, 65)
        Me.gain9_text.Name = "gain9_text"
        Me.gain9_text.Size = New System.Drawing.Size(38, 19)
        Me.gain9_text.TabIndex = 30
        '
        'gain8_text
        '
        Me.gain8_text.Location = New System.Drawing.Point(217, 40)
        Me.gain8_text.Name = "gain8_text"
        Me.gain8_text.Size = New System.Drawing.Size(38, 19)
        Me.gain8_text.TabIndex = 29
        '
        'gain7_text
        '
        Me.gain7_text.Location = New System.Drawing.Point(217, 17)
        Me.gain7_text.Name = "gain7_text"
        Me.gain7_text.Size = New System.Drawing.Size(38, 19)
        Me.gain7_text.TabIndex = 28
        '
        'gain_Label12
        '
        Me.gain_Label12.AutoSize = True
        Me.gain_Label12.Location = New System.Drawing.Point(10, 147)
        Me.gain_Label12.Name = "gain_Label12"
        Me.gain_Label12.Size = New System.Drawing.Size(38, 12)
        Me.gain_Label12.TabIndex = 27
        Me.gain_Label12.Text = "gain12"
        '
        'gain_Label11
        '
        Me.gain_Label11.AutoSize = True
        Me.gain_Label11.Location = New System.Drawing.Point(10, 122)
        Me.gain_Label11.Name = "gain_Label11"
        Me.gain_Label11.Size = New System.Drawing.Size(38, 12)
        Me.gain_Label11.TabIndex = 26
        Me.gain_Label11.Text = "gain11"
        '
        'gain_Label10
        '
        Me.gain_Label10.AutoSize = True
        Me.gain_Label10.Location = New System.Drawing.Point(10, 97)
        Me.gain_Label10.Name = "gain_Label10"
        Me.gain_Label10.Size = New System.Drawing.Size(38, 12)
        Me.gain_Label10.TabIndex = 25
        Me.gain_Label10.Text = "gain10"
        '
        'gain_Label9
        '
        Me.gain_Label9.AutoSize = True
        Me.gain_Label9.Location = New System.Drawing.Point(10, 72)
        Me.gain_Label9.Name = "gain_Label9"
        Me.gain_Label9.Size = New System.Drawing.Size(32, 12)
        Me.gain_Label9.TabIndex = 24
        Me.gain_Label9.Text = "gain9"
        '
        'gain_Label8
        '
        Me.gain_Label8.AutoSize = True
        Me.gain_Label8.Location = New System.Drawing.Point(10, 47)
        Me.gain_Label8.Name = "gain_Label8"
        Me.gain_Label8.Size = New System.Drawing.Size(32, 12)
        Me.gain_Label8.TabIndex = 23
        Me.gain_Label8.Text = "gain8"
        '
        'gain_Label7
        '
        Me.gain_Label7.AutoSize = True
        Me.gain_Label7.Location = New System.Drawing.Point(10, 25)
        Me.gain_Label7.Name = "gain_Label7"
        Me.gain_Label7.Size = New System.Drawing.Size(32, 12)
        Me.gain_Label7.TabIndex = 22
        Me.gain_Label7.Text = "gain7"
        '
        'gain_ScrollBar12
        '
        Me.gain_ScrollBar12.Location = New System.Drawing.Point(88, 140)
        Me.gain_ScrollBar12.Name = "gain_ScrollBar12"
        Me.gain_ScrollBar12.Size = New System.Drawing.Size(112, 19)
        Me.gain_ScrollBar12.TabIndex = 20
        '
        'gain_ScrollBar11
        '
        Me.gain_ScrollBar11.Location = New System.Drawing.Point(88, 115)
        Me.gain_ScrollBar11.Name = "gain_ScrollBar11"
        Me.gain_ScrollBar11.Size = New System.Drawing.Size(112, 19)
        Me.gain_ScrollBar11.TabIndex = 19
        '
        'gain_ScrollBar10
        '
        Me.gain_ScrollBar10.Location = New System.Drawing.Point(88, 90)
        Me.gain_ScrollBar10.Name = "gain_ScrollBar10"
        Me.gain_ScrollBar10.Size = New System.Drawing.Size(112, 19)
        Me.gain_ScrollBar10.TabIndex = 18
        '
        'gain_ScrollBar9
        '
        Me.gain_ScrollBar9.Location = New System.Drawing.Point(88, 65)
        Me.gain_ScrollBar9.Name = "gain_ScrollBar9"
        Me.gain_ScrollBar9.Size = New System.Drawing.Size(112, 19)
        Me.gain_ScrollBar9.TabIndex = 17
        '
        'gain_ScrollBar8
        '
        Me.gain_ScrollBar8.Location = New System.Drawing.Point(88, 40)
        Me.gain_ScrollBar8.Name = "gain_ScrollBar8"
        Me.gain_ScrollBar8.Size = New System.Drawing.Size(112, 19)
        Me.gain_ScrollBar8.TabIndex = 16
        '
        'gain_ScrollBar7
        '
        Me.gain_ScrollBar7.Location = New System.Drawing.Point(88, 15)
        Me.gain_ScrollBar7.Name = "gain_ScrollBar7"
        Me.gain_ScrollBar7.Size = New System.Drawing.Size(112, 19)
        Me.gain_ScrollBar7.TabIndex = 15
        '
        'offsetGroupBox2
        '
        Me.offsetGroupBox2.Controls.Add(Me.offset_TrackBar12)
        Me.offsetGroupBox2.Controls.Add(Me.offset_TrackBar11)
        Me.offsetGroupBox2.Controls.Add(Me.offset_TrackBar10)
        Me.offsetGroupBox2.Controls.Add(Me.off_dat_Label12)
        Me.offsetGroupBox2.Controls.Add(Me.off_dat_Label11)
        Me.offsetGroupBox2.Controls.Add(Me.ofs_Label12)
        Me.offsetGroupBox2.Controls.Add(Me.ofs_Label11)
        Me.offsetGroupBox2.Controls.Add(Me.off_dat_Label9)
        Me.offsetGroupBox2.Controls.Add(Me.off_dat_Label8)
        Me.offsetGroupBox2.Controls.Add(Me.off_dat_Label7)
        Me.offsetGroupBox2.Controls.Add(Me.off_dat_Label10)
        Me.offsetGroupBox2.Controls.Add(Me.ofs_Label10)
        Me.offsetGroupBox2.Controls.Add(Me.ofs_Label9)
        Me.offsetGroupBox2.Controls.Add(Me.ofs_Label8)
        Me.offsetGroupBox2.Controls.Add(Me.ofs_Label7)
        Me.offsetGroupBox2.Controls.Add(Me.offset_TrackBar7)
        Me.offsetGroupBox2.Controls.Add(Me.offset_TrackBar8)
        Me.offsetGroupBox2.Controls.Add(Me.offset_TrackBar9)
        Me.offsetGroupBox2.Location = New System.Drawing.Point(571, 266)
        Me.offsetGroupBox2.Name = "offsetGroupBox2"
        Me.offsetGroupBox2.Size = New System.Drawing.Size(277, 145)
        Me.offsetGroupBox2.TabIndex = 46
        Me.offsetGroupBox2.TabStop = False
        Me.offsetGroupBox2.Text = "Offset Control"
        '
        'offset_TrackBar12
        '
        Me.offset_TrackBar12.LargeChange = 1
        Me.offset_TrackBar12.Location = New System.Drawing.Point(219, 44)
        Me.offset_TrackBar12.Name = "offset_TrackBar12"
        Me.offset_TrackBar12.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.offset_TrackBar12.Size = New System.Drawing.Size(45, 89)
        Me.offset_TrackBar12.TabIndex = 50
        '
        'offset_TrackBar11
        '
        Me.offset_TrackBar11.LargeChange = 1
        Me.offset_TrackBar11.Location = New System.Drawing.Point(178, 44)
        Me.offset_TrackBar11.Name = "offset_TrackBar11"
        Me.offset_TrackBar11.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.offset_TrackBar11.Size = New System.Drawing.Size(45, 89)
        Me.offset_TrackBar11.TabIndex = 49
        '
        'offset_TrackBar10
        '
        Me.offset_TrackBar10.LargeChange = 1
        Me.offset_TrackBar10.Location = New System.Drawing.Point(136, 44)
        Me.offset_TrackBar10.Name = "offset_TrackBar10"
        Me.offset_TrackBar10.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.offset_TrackBar10.Size = New System.Drawing.Size(45, 89)
        Me.offset_TrackBar10.TabIndex = 48
        '
        'off_dat_Label12
        '
        Me.off_dat_Label12.AutoSize = True
        Me.off_dat_Label12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.off_dat_Label12.Location = New System.Drawing.Point(224, 29)
        Me.off_dat_Label12.Name = "off_dat_Label12"
        Me.off_dat_Label12.Size = New System.Drawing.Size(40, 14)
        Me.off_dat_Label12.TabIndex = 56
        Me.off_dat_Label12.Text = "Label3"
        '
        'off_dat_Label11
        '
        Me.off_dat_Label11.AutoSize = True
        Me.off_dat_Label11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.off_dat_Label11.Location = New System.Drawing.Point(180, 29)
        Me.off_dat_Label11.Name = "off_dat_Label11"
        Me.off_dat_Label11.Size = New System.Drawing.Size(40, 14)
        Me.off_dat_Label11.TabIndex = 55
        Me.off_dat_Label11.Text = "Label3"
        '
        'ofs_Label12
        '
        Me.ofs_Label12.AutoSize = True
        Me.ofs_Label12.Location = New System.Drawing.Point(222, 15)
        Me.ofs_Label12.Name = "ofs_Label12"
        Me.ofs_Label12.Size = New System.Drawing.Size(39, 12)
        Me.ofs_Label12.TabIndex = 52
        Me.ofs_Label12.Text = "CH-12"
        '
        'ofs_Label11
        '
        Me.ofs_Label11.AutoSize = True
        Me.ofs_Label11.Location = New System.Drawing.Point(179, 15)
        Me.ofs_Label11.Name = "ofs_Label11"
        Me.ofs_Label11.Size = New System.Drawing.Size(39, 12)
        Me.ofs_Label11.TabIndex = 51
        Me.ofs_Label11.Text = "CH-11"
        '
        'off_dat_Label9
        '
        Me.off_dat_Label9.AutoSize = True
        Me.off_dat_Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.off_dat_Label9.Location = New System.Drawing.Point(94, 29)
        Me.off_dat_Label9.Name = "off_dat_Label9"
        Me.off_dat_Label9.Size = New System.Drawing.Size(40, 14)
        Me.off_dat_Label9.TabIndex = 43
        Me.off_dat_Label9.Text = "Label3"
        '
        'off_dat_Label8
        '
        Me.off_dat_Label8.AutoSize = True
        Me.off_dat_Label8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.off_dat_Label8.Location = New System.Drawing.Point(50, 29)
        Me.off_dat_Label8.Name = "off_dat_Label8"
        Me.off_dat_Label8.Size = New System.Drawing.Size(40, 14)
        Me.off_dat_Label8.TabIndex = 42
        Me.off_dat_Label8.Text = "Label3"
        '
        'off_dat_Label7
        '
        Me.off_dat_Label7.AutoSize = True
        Me.off_dat_Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.off_dat_Label7.Location = New System.Drawing.Point(6, 29)
        Me.off_dat_Label7.Name = "off_dat_Label7"
        Me.off_dat_Label7.Size = New System.Drawing.Size(40, 14)
        Me.off_dat_Label7.TabIndex = 41
        Me.off_dat_Label7.Text = "Label3"
        '
        'off_dat_Label10
        '
        Me.off_dat_Label10.AutoSize = True
        Me.off_dat_Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.off_dat_Label10.Location = New System.Drawing.Point(136, 29)
        Me.off_dat_Label10.Name = "off_dat_Label10"
        Me.off_dat_Label10.Size = New System.Drawing.Size(40, 14)
        Me.off_dat_Label10.TabIndex = 44
        Me.off_dat_Label10.Text = "Label3"
        '
        'ofs_Label10
        '
        Me.ofs_Label10.AutoSize = True
        Me.ofs_Label10.Location = New System.Drawing.Point(136, 15)
        Me.ofs_Label10.Name = "ofs_Label10"
        Me.ofs_Label10.Size = New System.Drawing.Size(39, 12)
        Me.ofs_Label10.TabIndex = 40
        Me.ofs_Label10.Text = "CH-10"
        '
        'ofs_Label9
        '
        Me.ofs_Label9.AutoSize = True
        Me.ofs_Label9.Location = New System.Drawing.Point(94, 15)
        Me.ofs_Label9.Name = "ofs_Label9"
        Me.ofs_Label9.Size = New System.Drawing.Size(33, 12)
        Me.ofs_Label9.TabIndex = 39
        Me.ofs_Label9.Text = "CH-9"
        '
        'ofs_Label8
        '
        Me.ofs_Label8.AutoSize = True
        Me.ofs_Label8.Location = New System.Drawing.Point(49, 17)
        Me.ofs_Label8.Name = "ofs_Label8"
        Me.ofs_Label8.Size = New System.Drawing.Size(33, 12)
        Me.ofs_Label8.TabIndex = 38
        Me.ofs_Label8.Text = "CH-8"
        '
        'ofs_Label7
        '
        Me.ofs_Label7.AutoSize = True
        Me.ofs_Label7.Location = New System.Drawing.Point(6, 17)
        Me.ofs_Label7.Name = "ofs_Label7"
        Me.ofs_Label7.Size = New System.Drawing.Size(33, 12)
        Me.ofs_Label7.TabIndex = 37
        Me.ofs_Label7.Text = "CH-7"
        '
        'offset_TrackBar7
        '
        Me.offset_TrackBar7.LargeChange = 1
        Me.offset_TrackBar7.Location = New System.Drawing.Point(8, 44)
        Me.offset_TrackBar7.Name = "offset_TrackBar7"
        Me.offset_TrackBar7.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.offset_TrackBar7.Size = New System.Drawing.Size(45, 89)
        Me.offset_TrackBar7.TabIndex = 45
        '
        'offset_TrackBar8
        '
        Me.offset_TrackBar8.LargeChange = 1
        Me.offset_TrackBar8.Location = New System.Drawing.Point(51, 44)
        Me.offset_TrackBar8.Name = "offset_TrackBar8"
        Me.offset_TrackBar8.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.offset_TrackBar8.Size = New System.Drawing.Size(45, 89)
        Me.offset_TrackBar8.TabIndex = 46
        '
        'offset_TrackBar9
        '
        Me.offset_TrackBar9.LargeChange = 1
        Me.offset_TrackBar9.Location = New System.Drawing.Point(94, 44)
        Me.offset_TrackBar9.Name = "offset_TrackBar9"
        Me.offset_TrackBar9.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.offset_TrackBar9.Size = New System.Drawing.Size(45, 89)
        Me.offset_TrackBar9.TabIndex = 47
        '
        'Control_ModeGroupBox
        '
        Me.Control_ModeGroupBox.Controls.Add(Me.BachRadioButton)
        Me.Control_ModeGroupBox.Controls.Add(Me.BreakUPButton)
        Me.Control_ModeGroupBox.Location = New System.Drawing.Point(160, 128)
        Me.Control_ModeGroupBox.Name = "Control_ModeGroupBox"
        Me.Control_ModeGroupBox.Size = New System.Drawing.Size(113, 62)
        Me.Control_ModeGroupBox.TabIndex = 5
        Me.Control_ModeGroupBox.TabStop = False
        Me.Control_ModeGroupBox.Text = "Control Mode"
        '
        'BachRadioButton
        '
        Me.BachRadioButton.AutoSize = True
        Me.BachRadioButton.Location = New System.Drawing.Point(31, 35)
        Me.BachRadioButton.Name = "BachRadioButton"
        Me.BachRadioButton.Size = New System.Drawing.Size(70, 16)
        Me.BachRadioButton.TabIndex = 1
        Me.BachRadioButton.TabStop = True
        Me.BachRadioButton.Text = "ALL Gain"
        Me.BachRadioButton.UseVisualStyleBackColor = True
        '
        'BreakUPButton
        '
        Me.BreakUPButton.AutoSize = True
        Me.BreakUPButton.Location = New System.Drawing.Point(31, 13)
        Me.BreakUPButton.Name = "BreakUPButton"
        Me.BreakUPButton.Size = New System.Drawing.Size(71, 16)
        Me.BreakUPButton.TabIndex = 0
        Me.BreakUPButton.TabStop = True
        Me.BreakUPButton.Text = "1 to 12ch"
        Me.BreakUPButton.UseVisualStyleBackColor = True
        '
        'FBLDgainGroupBox
        '
        Me.FBLDgainGroupBox.Controls.Add(Me.DCH3_Label)
        Me.FBLDgainGroupBox.Controls.Add(Me.DCH2_Label)
        Me.FBLDgainGroupBox.Controls.Add(Me.DCH1_Label)
        Me.FBLDgainGroupBox.Controls.Add(Me.Label17)
        Me.FBLDgainGroupBox.Controls.Add(Me.Label16)
        Me.FBLDgainGroupBox.Controls.Add(Me.Label14)
        Me.FBLDgainGroupBox.Controls.Add(Me.Label4)
        Me.FBLDgainGroupBox.Controls.Add(Me.DCH3_TextBox)
        Me.FBLDgainGroupBox.Controls.Add(Me.DCH2_TextBox)
        Me.FBLDgainGroupBox.Controls.Add(Me.DCH1_TextBox)
        Me.FBLDgainGroupBox.Controls.Add(Me.DCH3_gain_HScrollBar)
        Me.FBLDgainGroupBox.Controls.Add(Me.DCH2_gain_HScrollBar)
        Me.FBLDgainGroupBox.Controls.Add(Me.DCH1_gain_HScrollBar)
        Me.FBLDgainGroupBox.Enabled = False
        Me.FBLDgainGroupBox.Location = New System.Drawing.Point(291, 258)
        Me.FBLDgainGroupBox.Name = "FBLDgainGroupBox"
        Me.FBLDgainGroupBox.Size = New System.Drawing.Size(274, 147)
        Me.FBLDgainGroupBox.TabIndex = 57
        Me.FBLDgainGroupBox.TabStop = False
        Me.FBLDgainGroupBox.Text = "Gain_Control"
        Me.FBLDgainGroupBox.Visible = False
        '
        'DCH3_Label
        '
        Me.DCH3_Label.AutoSize = True
        Me.DCH3_Label.Location = New System.Drawing.Point(224, 131)
        Me.DCH3_Label.Name = "DCH3_Label"
        Me.DCH3_Label.Size = New System.Drawing.Size(44, 12)
        Me.DCH3_Label.TabIndex = 12
        Me.DCH3_Label.Text = "Label20"
        '
        'DCH2_Label
        '
        Me.DCH2_Label.AutoSize = True
        Me.DCH2_Label.Location = New System.Drawing.Point(224, 86)
        Me.DCH2_Label.Name = "DCH2_Label"
        Me.DCH2_Label.Size = New System.Drawing.Size(44, 12)
        Me.DCH2_Label.TabIndex = 11
        Me.DCH2_Label.Text = "Label19"
        '
        'DCH1_Label
        '
        Me.DCH1_Label.AutoSize = True
        Me.DCH1_Label.Location = New System.Drawing.Point(220, 47)
        Me.DCH1_Label.Name = "DCH1_Label"
        Me.DCH1_Label.Size = New System.Drawing.Size(44, 12)
        Me.DCH1_Label.TabIndex = 10
        Me.DCH1_Label.Text = "Label18"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(8, 18)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(82, 12)
        Me.Label17.TabIndex = 9
        Me.Label17.Text = "MONO/COLOR"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(4, 120)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(76, 12)
        Me.Label16.TabIndex = 8
        Me.Label16.Text = "Unused /Blue"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(16, 77)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(68, 12)
        Me.Label14.TabIndex = 7
        Me.Label14.Text = "Line2/Green"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(17, 36)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(58, 12)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Line1/Red"
        '
        'DCH3_TextBox
        '
        Me.DCH3_TextBox.Location = New System.Drawing.Point(224, 105)
        Me.DCH3_TextBox.Name = "DCH3_TextBox"
        Me.DCH3_TextBox.ReadOnly = True
        Me.DCH3_TextBox.Size = New System.Drawing.Size(32, 19)
        Me.DCH3_TextBox.TabIndex = 5
        '
        'DCH2_TextBox
        '
        Me.DCH2_TextBox.Location = New System.Drawing.Point(223, 64)
        Me.DCH2_TextBox.Name = "DCH2_TextBox"
        Me.DCH2_TextBox.ReadOnly = True
        Me.DCH2_TextBox.Size = New System.Drawing.Size(33, 19)
        Me.DCH2_TextBox.TabIndex = 4
        '
        'DCH1_TextBox
        '
        Me.DCH1_TextBox.Location = New System.Drawing.Point(222, 25)
        Me.DCH1_TextBox.Name = "DCH1_TextBox"
        Me.DCH1_TextBox.ReadOnly = True
        Me.DCH1_TextBox.Size = New System.Drawing.Size(34, 19)
        Me.DCH1_TextBox.TabIndex = 3
        '
        'DCH3_gain_HScrollBar
        '
        Me.DCH3_gain_HScrollBar.Location = New System.Drawing.Point(90, 111)
        Me.DCH3_gain_HScrollBar.Name = "DCH3_gain_HScrollBar"
        Me.DCH3_gain_HScrollBar.Size = New System.Drawing.Size(119, 26)
        Me.DCH3_gain_HScrollBar.TabIndex = 2
        '
        'DCH2_gain_HScrollBar
        '
        Me.DCH2_gain_HScrollBar.Location = New System.Drawing.Point(91, 69)
        Me.DCH2_gain_HScrollBar.Name = "DCH2_gain_HScrollBar"
        Me.DCH2_gain_HScrollBar.Size = New System.Drawing.Size(118, 25)
        Me.DCH2_gain_HScrollBar.TabIndex = 1
        '
        'DCH1_gain_HScrollBar
        '
        Me.DCH1_gain_HScrollBar.Location = New System.Drawing.Point(90, 28)
        Me.DCH1_gain_HScrollBar.Name = "DCH1_gain_HScrollBar"
        Me.DCH1_gain_HScrollBar.Size = New System.Drawing.Size(119, 23)
        Me.DCH1_gain_HScrollBar.TabIndex = 0
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1185, 423)
        Me.Controls.Add(Me.BachGroupBox)
        Me.Controls.Add(Me.FBLDgainGroupBox)
        Me.Controls.Add(Me.ScanGroupBox)
        Me.Controls.Add(Me.adcgainGroupBox)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.ExposureGroup)
        Me.Controls.Add(Me.gap_Group)
        Me.Controls.Add(Me.offsetGroupBox2)
        Me.Controls.Add(Me.offsetGroupBox)
        Me.Controls.Add(Me.bit_GroupBox)
        Me.Controls.Add(Me.Control_ModeGroupBox)
        Me.Controls.Add(Me.Dip_ComBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.gainGroupBox)
        Me.Controls.Add(Me.gainGroupBox2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.Text = "Form1"
        Me.Dip_ComBox1.ResumeLayout(False)
        Me.Dip_ComBox1.PerformLayout()
        Me.bit_GroupBox.ResumeLayout(False)
        Me.bit_GroupBox.PerformLayout()
        Me.gainGroupBox.ResumeLayout(False)
        Me.gainGroupBox.PerformLayout()
        Me.adcgainGroupBox.ResumeLayout(False)
        Me.adcgainGroupBox.PerformLayout()
        Me.BachGroupBox.ResumeLayout(False)
        Me.BachGroupBox.PerformLayout()
        Me.offsetGroupBox.ResumeLayout(False)
        Me.offsetGroupBox.PerformLayout()
        CType(Me.offset_TrackBar6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.offset_TrackBar5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.offset_TrackBar4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.offset_TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.offset_TrackBar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.offset_TrackBar3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gap_Group.ResumeLayout(False)
        Me.gap_Group.PerformLayout()
        Me.ScanGroupBox.ResumeLayout(False)
        Me.ScanGroupBox.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ExposureGroup.ResumeLayout(False)
        Me.ExposureGroup.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.gainGroupBox2.ResumeLayout(False)
        Me.gainGroupBox2.PerformLayout()
        Me.offsetGroupBox2.ResumeLayout(False)
        Me.offsetGroupBox2.PerformLayout()
        CType(Me.offset_TrackBar12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.offset_TrackBar11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.offset_TrackBar10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.offset_TrackBar7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.offset_TrackBar8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.offset_TrackBar9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Control_ModeGroupBox.ResumeLayout(False)
        Me.Control_ModeGroupBox.PerformLayout()
        Me.FBLDgainGroupBox.ResumeLayout(False)
        Me.FBLDgainGroupBox.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
