''' <summary>
''' Adapts the shared windows (Form1, Color_Gap, CMOS_Settings, shade_cntrol, Gain_set, FBL_MODE_SET
''' and White_Balance) to one camera variant, with one public Sub per variant. Each Sub relabels
''' gain rows, hides or disables the controls that variant does not use, and switches menu items on
''' or off through the forms' default instances. The Subs keep no state of their own; they read
''' CAMERA_NO and READ_DATA and some set CMOS_CAMERA. Most Subs also remove one page from the CMOS
''' settings tab control, so running a second Sub on the same forms removes a further page.
''' TL16000CL_show and TL8K7ACL_show query the device with "rev" and parse the first two reply
''' characters as a revision number.
''' </summary>
Module Module2
    Public Sub TL7500CLD_show()
        Form1.adcgainGroupBox.Visible = False
        ' Setting Maximum to 20 + LargeChange - 1 caps the value a user can scroll to at 20,
        ' because a WinForms scroll bar stops at Maximum - LargeChange + 1. With LargeChange 10,
        ' Maximum becomes 29 and the top reachable value is 20.
        Color_Gap.line1_ScrollBar.Maximum = 20 + Color_Gap.line1_ScrollBar.LargeChange - 1
        ' The six gain rows are labelled by colour and odd/even pixel, in the order Blue, Green,
        ' Red, with ODD before EVEN.
        Form1.gain_Label1.Text = "Blue ODD"
        Form1.gain_Label2.Text = "Blue EVEN"
        Form1.gain_Label3.Text = "Green ODD"
        Form1.gain_Label4.Text = "Green EVEN"
        Form1.gain_Label5.Text = "Red ODD"
        Form1.gain_Label6.Text = "Red EVEN"
        ' Index 1 is the second page, and the later pages then shift down one index. A second call
        ' on the same control removes a different page, and it throws ArgumentOutOfRangeException
        ' if fewer than two pages remain.
        CMOS_Settings.CMOS_SET_TabControl.TabPages.RemoveAt(1)
        ' The shade mask is disabled here, while TL16K5CL_show and the two TLC16K5 Subs set it to
        ' enabled explicitly.
        shade_cntrol.Mask_GroupBox.Enabled = False
    End Sub

    Public Sub TL7400UCL_show()
        Form1.adcgainGroupBox.Visible = False
        ' Only rows 1 to 4 are used, labelled by channel with EVEN before ODD. Every control in
        ' rows 5 and 6 is hidden below (label, scroll bar, text, offset track bar and both offset
        ' labels), so none of them stays on screen.
        Form1.gain_Label1.Text = "Ch1 EVEN"
        Form1.gain_Label2.Text = "Ch1 ODD"
        Form1.gain_Label3.Text = "Ch2 EVEN"
        Form1.gain_Label4.Text = "Ch2 ODD"
        Form1.gain_Label5.Visible = False
        Form1.gain_Label6.Visible = False
        Form1.gain_ScrollBar5.Visible = False
        Form1.gain_ScrollBar6.Visible = False
        Form1.gain5_text.Visible = False
        Form1.gain6_text.Visible = False
        Form1.offset_TrackBar5.Visible = False
        Form1.offset_TrackBar6.Visible = False
        Form1.off_dat_Label5.Visible = False
        Form1.off_dat_Label6.Visible = False
        Form1.ofs_Label5.Visible = False
        Form1.ofs_Label6.Visible = False
        Form1.ColorMenuItem.Available = False
        ' CAMERA_NO 24 keeps the shade menu; every other value that reaches this Sub loses it.
        If CAMERA_NO <> 24 Then
            Form1.ShadeMenuItem.Available = False
        End If

        ' For CAMERA_NO 24 only, gain radio buttons 5 to 8 and the Dip combo box are also
        ' disabled; any other value leaves them as they were.
        If CAMERA_NO = 24 Then
            Gain_set.gainRadioButton5.Enabled = False
            Gain_set.gainRadioButton6.Enabled = False
            Gain_set.gainRadioButton7.Enabled = False
            Gain_set.gainRadioButton8.Enabled = False
            Form1.Dip_ComBox1.Enabled = False
        End If
        CMOS_Settings.CMOS_SET_TabControl.TabPages.RemoveAt(1)
    End Sub

    ''' <summary>
    ''' Same two-channel layout as TL7400UCL_show, except that the offset group is disabled and the
    ''' shade menu is removed whatever CAMERA_NO is. Gain_set and the Dip combo box are left
    ''' untouched.
    ''' </summary>
    Public Sub TL7400RCL_show()
        Form1.adcgainGroupBox.Visible = False
        Form1.gain_Label1.Text = "Ch1 EVEN"
        Form1.gain_Label2.Text = "Ch1 ODD"
        Form1.gain_Label3.Text = "Ch2 EVEN"
        Form1.gain_Label4.Text = "Ch2 ODD"
        Form1.gain_Label5.Visible = False
        Form1.gain_Label6.Visible = False
        Form1.gain_ScrollBar5.Visible = False
        Form1.gain_ScrollBar6.Visible = False
        Form1.gain5_text.Visible = False
        Form1.gain6_text.Visible = False
        Form1.offset_TrackBar5.Visible = False
        Form1.offset_TrackBar6.Visible = False
        Form1.off_dat_Label5.Visible = False
        Form1.off_dat_Label6.Visible = False
        Form1.ofs_Label5.Visible = False
        Form1.ofs_Label6.Visible = False
        Form1.offsetGroupBox.Enabled = False
        Form1.ColorMenuItem.Available = False
        Form1.ShadeMenuItem.Available = False
        CMOS_Settings.CMOS_SET_TabControl.TabPages.RemoveAt(1)
    End Sub

    ''' <summary>
    ''' Keeps only gain rows 1 and 2 and hides rows 3 to 6 with all their offset controls. Unlike
    ''' most Subs here it removes no CMOS settings tab page.
    ''' </summary>
    Public Sub TL5150UCL_show()
        Form1.adcgainGroupBox.Visible = False
        Form1.gain_Label1.Text = "Ch1 ODD"
        Form1.gain_Label2.Text = "Ch2 EVEN"
        Form1.gain_Label3.Visible = False
        Form1.gain_Label4.Visible = False
        Form1.gain_Label5.Visible = False
        Form1.gain_Label6.Visible = False
        Form1.gain_ScrollBar3.Visible = False
        Form1.gain_ScrollBar4.Visible = False
        Form1.gain_ScrollBar5.Visible = False
        Form1.gain_ScrollBar6.Visible = False
        Form1.gain3_text.Visible = False
        Form1.gain4_text.Visible = False
        Form1.gain5_text.Visible = False
        Form1.gain6_text.Visible = False
        Form1.offset_TrackBar3.Visible = False
        Form1.offset_TrackBar4.Visible = False
        Form1.offset_TrackBar5.Visible = False
        Form1.offset_TrackBar6.Visible = False
        Form1.off_dat_Label3.Visible = False
        Form1.off_dat_Label4.Visible = False
        Form1.off_dat_Label5.Visible = False
        Form1.off_dat_Label6.Visible = False
        Form1.ofs_Label3.Visible = False
        Form1.ofs_Label4.Visible = False
        Form1.ofs_Label5.Visible = False
        Form1.ofs_Label6.Visible = False
        Form1.ColorMenuItem.Available = False
        Form1.ShadeMenuItem.Available = False
    End Sub

    ''' <summary>
    ''' Three-colour layout on rows 1, 2 and 4, with Blue labelled on row 4 while every control of
    ''' row 3 is hidden with rows 5 and 6. No CMOS settings page is removed.
    ''' </summary>
    Public Sub TLC2098CLD_show()
        Form1.adcgainGroupBox.Visible = False
        shade_cntrol.Mask_GroupBox.Enabled = False
        ' Caps the line-gap scroll value at 20, as in TL7500CLD_show.
        Color_Gap.line1_ScrollBar.Maximum = 20 + Color_Gap.line1_ScrollBar.LargeChange - 1
        Form1.gain_Label1.Text = "Red"
        Form1.gain_Label2.Text = "Green"
        Form1.gain_Label4.Text = "Blue"
        Form1.gain_Label3.Visible = False
        Form1.gain_Label5.Visible = False
        Form1.gain_Label6.Visible = False
        Form1.gain_ScrollBar3.Visible = False
        Form1.gain_ScrollBar5.Visible = False
        Form1.gain_ScrollBar6.Visible = False
        Form1.gain3_text.Visible = False
        Form1.gain5_text.Visible = False
        Form1.gain6_text.Visible = False
        Form1.offset_TrackBar3.Visible = False
        Form1.offset_TrackBar5.Visible = False
        Form1.offset_TrackBar6.Visible = False
        Form1.off_dat_Label3.Visible = False
        Form1.off_dat_Label5.Visible = False
        Form1.off_dat_Label6.Visible = False
        Form1.ofs_Label3.Visible = False
        Form1.ofs_Label5.Visible = False
        Form1.ofs_Label6.Visible = False
    End Sub


    ''' <summary>
    ''' Swaps the per-channel gain group for the ADC gain group, then reads the device revision to
    ''' decide whether the second save/load menu pair is offered.
    ''' </summary>
    Public Sub TL16000CL_show()
        Dim R_V As Integer
        Dim B As String
        Form1.gainGroupBox.Visible = False
        Form1.adcgainGroupBox.Visible = True
        Form1.offsetGroupBox.Enabled = False
        ' READ_DATA is read straight after this call as the reply to the "rev" command.
        send_com("rev", READ_DATA)
        ' Only the first two characters are taken as the revision. Integer.Parse throws a
        ' FormatException if they are not a number, ending the Sub before any menu below is set.
        B = Mid(READ_DATA, 1, 2)
        R_V = Integer.Parse(B)
        ' Sets the shared flag CMOS_CAMERA to 1, as every Sub from here through TLC16K5FBL_show
        ' does; the earlier Subs and TLC7300UCL_show leave it unchanged.
        CMOS_CAMERA = 1
        Form1.ColorMenuItem.Available = False
        shade_cntrol.Mask_GroupBox.Enabled = False
        ' CAMERA_NO 77 uses the tl8500cl save/load items instead of the second pair, whatever the
        ' revision. For other numbers a revision above 10 offers the pair, so a reply starting
        ' "12" gives R_V 12 and turns it on, while "10" turns it off.
        If CAMERA_NO = 77 Then
            Form1.Save2MenuItem.Available = False
            Form1.Load2MenuItem.Available = False
            Form1.Save2MenuItem.Available = False
            Form1.Load2MenuItem.Available = False
            Form1.tl8500cl_save_MenuItem.Available = True
            Form1.tl8500cl_load_MenuItem.Available = True
        Else
            If R_V > 10 Then
                Form1.Save2MenuItem.Available = True
                Form1.Load2MenuItem.Available = True
            Else
                Form1.Save2MenuItem.Available = False
                Form1.Load2MenuItem.Available = False
            End If
        End If
        ' RadioButton4 is disabled for 16 and 77; for any other number it is left as it is.
        If CAMERA_NO = 16 Or CAMERA_NO = 77 Then
            Form1.RadioButton4.Enabled = False
        Else
        End If
        Form1.Dip_ComBox1.Enabled = False
        CMOS_Settings.CMOS_SET_TabControl.TabPages.RemoveAt(1)
    End Sub

    ''' <summary>
    ''' Follows TL16000CL_show, but the tl8500cl menu swap is tied to CAMERA_NO 75. Every other
    ''' number gets the second save/load pair, and RadioButton4 is enabled in every case.
    ''' </summary>
    Public Sub TL8K7ACL_show()
        Dim R_V As Integer
        Dim B As String
        Form1.gainGroupBox.Visible = False
        Form1.adcgainGroupBox.Visible = True
        Form1.offsetGroupBox.Enabled = False
        ' The revision reply is parsed here too, so a reply whose first two characters are not a
        ' number makes Integer.Parse throw before the menus are set.
        send_com("rev", READ_DATA)
        B = Mid(READ_DATA, 1, 2)
        R_V = Integer.Parse(B)
        CMOS_CAMERA = 1
        Form1.ColorMenuItem.Available = False
        shade_cntrol.Mask_GroupBox.Enabled = False
        If CAMERA_NO = 75 Then
            Form1.Save2MenuItem.Available = False
            Form1.Load2MenuItem.Available = False
            Form1.Save2MenuItem.Available = False
            Form1.Load2MenuItem.Available = False
            Form1.tl8500cl_save_MenuItem.Available = True
            Form1.tl8500cl_load_MenuItem.Available = True
        Else
            Form1.Save2MenuItem.Available = True
            Form1.Load2MenuItem.Available = True
        End If
        Form1.RadioButton4.Enabled = True
        Form1.Dip_ComBox1.Enabled = False
        CMOS_Settings.CMOS_SET_TabControl.TabPages.RemoveAt(1)
    End Sub

    ''' <summary>
    ''' Fixed layout with no device query. It shows the ADC gain group, removes the shade-data,
    ''' second save/load and gain control menus, offers the tl8500cl save/load items and drops the
    ''' second CMOS settings page.
    ''' </summary>
    Public Sub TL8500CL_show()
        Form1.gainGroupBox.Visible = False
        Form1.adcgainGroupBox.Visible = True
        Form1.offsetGroupBox.Enabled = False
        CMOS_CAMERA = 1
        Form1.ColorMenuItem.Available = False
        Form1.SaveshadedataToolStripMenuItem.Available = False
        Form1.LoadshadedataToolStripMenuItem.Available = False
        shade_cntrol.Mask_GroupBox.Enabled = False
        Form1.Save2MenuItem.Available = False
        Form1.Load2MenuItem.Available = False
        Form1.GainControlToolStripMenuItem.Available = False
        Form1.tl8500cl_save_MenuItem.Available = True
        Form1.tl8500cl_load_MenuItem.Available = True
        Form1.Dip_ComBox1.Enabled = False
        CMOS_Settings.CMOS_SET_TabControl.TabPages.RemoveAt(1)
    End Sub

    ''' <summary>
    ''' Same settings as TL8500CL_show, except that the first CMOS settings page is removed instead
    ''' of the second.
    ''' </summary>
    Public Sub TLC4K7ACL_show()
        Form1.gainGroupBox.Visible = False
        Form1.adcgainGroupBox.Visible = True
        Form1.offsetGroupBox.Enabled = False
        CMOS_CAMERA = 1
        Form1.ColorMenuItem.Available = False
        Form1.SaveshadedataToolStripMenuItem.Available = False
        Form1.LoadshadedataToolStripMenuItem.Available = False
        shade_cntrol.Mask_GroupBox.Enabled = False
        Form1.Save2MenuItem.Available = False
        Form1.Load2MenuItem.Available = False
        Form1.GainControlToolStripMenuItem.Available = False
        Form1.tl8500cl_save_MenuItem.Available = True
        Form1.tl8500cl_load_MenuItem.Available = True
        Form1.Dip_ComBox1.Enabled = False
        ' Index 0 removes the first page and every remaining page shifts down one index, unlike
        ' RemoveAt(1) in TL8500CL_show.
        CMOS_Settings.CMOS_SET_TabControl.TabPages.RemoveAt(0)
    End Sub


    ''' <summary>
    ''' Builds on the TLC4K7ACL_show layout and adds a line-gap cap of 5 and the digital-gain group.
    ''' The shade mask is enabled but its B option is disabled, and the Base 3-tap and Medium 6-tap
    ''' FBL modes are disabled.
    ''' </summary>
    Public Sub TL16K5CL_show()
        Form1.gainGroupBox.Visible = False
        Form1.adcgainGroupBox.Visible = True
        Form1.offsetGroupBox.Enabled = False
        CMOS_CAMERA = 1
        Form1.ColorMenuItem.Available = False

        ' Caps the reachable line-gap value at 5; with LargeChange 10, Maximum becomes 14.
        Color_Gap.line1_ScrollBar.Maximum = 5 + Color_Gap.line1_ScrollBar.LargeChange - 1
        Form1.SaveshadedataToolStripMenuItem.Available = False
        Form1.LoadshadedataToolStripMenuItem.Available = False
        Form1.Save2MenuItem.Available = False
        Form1.Load2MenuItem.Available = False
        Form1.GainControlToolStripMenuItem.Available = False
        Form1.tl8500cl_save_MenuItem.Available = True
        Form1.tl8500cl_load_MenuItem.Available = True
        Form1.Dip_ComBox1.Enabled = False
        Form1.again0_Button.Enabled = False
        Form1.again1_Button.Enabled = False
        shade_cntrol.Mask_GroupBox.Enabled = True
        shade_cntrol.B_RadioButton.Enabled = False
        FBL_MODE_SET.Base_3Tap_RadioButton.Enabled = False
        FBL_MODE_SET.Medium_6Tap_RadioButton.Enabled = False
        ' The digital-gain group is shown and enabled, but its third-channel scroll bar and text
        ' box and the first-position gain controls are disabled.
        Form1.FBLDgainGroupBox.Visible = True
        Form1.FBLDgainGroupBox.Enabled = True
        Form1.DCH3_gain_HScrollBar.Enabled = False
        Form1.DCH3_TextBox.Enabled = False
        Form1.ACL_Dgain_Label.Enabled = False
        Form1.gainpos1_TextBox.Enabled = False
        Form1.D1_gain_Button.Enabled = False
        Form1.ExposureGroup.Visible = False
        Form1.gap_Group.Visible = False
        ' Bit12_RadioButton and ScanGroupBox are made visible explicitly, so this layout does not
        ' depend on their default visibility.
        Form1.Bit12_RadioButton.Visible = True
        Form1.Bank7SvaeToolStripMenuItem.Visible = False
        Form1.Bank8SvaeToolStripMenuItem.Visible = False
        Form1.Bank7LoadToolStripMenuItem.Visible = False
        Form1.Bank8LoadToolStripMenuItem.Visible = False
        Form1.again_HScrollBar.Enabled = True
        Form1.ScanGroupBox.Visible = True
        Form1.again_TextBox.Enabled = True
        CMOS_Settings.CMOS_SET_TabControl.TabPages.RemoveAt(0)
    End Sub


    ''' <summary>
    ''' Colour counterpart of TL16K5CL_show: the colour menu is offered and both line-gap bars are
    ''' capped at 5. It also enables the TLC revision group and the third digital-gain channel, and
    ''' disables the Full 8-tap, Medium 4-tap and Base 2-tap modes, the TDI, Y-line and line-delay
    ''' groups, and the white-balance minimum controls.
    ''' </summary>
    Public Sub TLC16K5CL_show()
        Form1.gainGroupBox.Visible = False
        Form1.adcgainGroupBox.Visible = True
        Form1.offsetGroupBox.Enabled = False
        CMOS_CAMERA = 1
        Form1.ColorMenuItem.Available = True
        Color_Gap.line1_ScrollBar.Maximum = 5 + Color_Gap.line1_ScrollBar.LargeChange - 1
        Color_Gap.line2_ScrollBar.Maximum = 5 + Color_Gap.line2_ScrollBar.LargeChange - 1
        Form1.SaveshadedataToolStripMenuItem.Available = False
        Form1.LoadshadedataToolStripMenuItem.Available = False
        Form1.Save2MenuItem.Available = False
        Form1.Load2MenuItem.Available = False
        Form1.GainControlToolStripMenuItem.Available = False
        Form1.tl8500cl_save_MenuItem.Available = True
        Form1.tl8500cl_load_MenuItem.Available = True
        Form1.Dip_ComBox1.Enabled = False
        Form1.again0_Button.Enabled = False
        Form1.again1_Button.Enabled = False
        Color_Gap.TLC_Rev_GroupBox.Enabled = True
        shade_cntrol.Mask_GroupBox.Enabled = True
        FBL_MODE_SET.Full_8Tap_RadioButton.Enabled = False
        FBL_MODE_SET.Medium_4Tap_RadioButton.Enabled = False
        FBL_MODE_SET.Base2Tap_RadioButton.Enabled = False
        FBL_MODE_SET.TDI_GroupBox.Enabled = False
        FBL_MODE_SET.YLine_GroupBox.Enabled = False
        FBL_MODE_SET.Ldelay_GroupBox.Enabled = False
        White_Balance.mini_Button.Enabled = False
        White_Balance.white_TextBox.Enabled = False
        Form1.FBLDgainGroupBox.Visible = True
        Form1.FBLDgainGroupBox.Enabled = True
        Form1.DCH3_gain_HScrollBar.Enabled = True
        Form1.DCH3_TextBox.Enabled = True
        Form1.ACL_Dgain_Label.Enabled = False
        Form1.gainpos1_TextBox.Enabled = False
        Form1.D1_gain_Button.Enabled = False
        Form1.ExposureGroup.Visible = False
        Form1.gap_Group.Visible = False
        Form1.Bit12_RadioButton.Visible = True
        Form1.Bank7SvaeToolStripMenuItem.Visible = False
        Form1.Bank8SvaeToolStripMenuItem.Visible = False
        Form1.Bank7LoadToolStripMenuItem.Visible = False
        Form1.Bank8LoadToolStripMenuItem.Visible = False
        Form1.again_HScrollBar.Enabled = True
        Form1.ScanGroupBox.Visible = True
        Form1.again_TextBox.Enabled = True
        CMOS_Settings.CMOS_SET_TabControl.TabPages.RemoveAt(0)

    End Sub

    ''' <summary>
    ''' Applies exactly the same settings as TLC16K5CL_show, statement for statement, including
    ''' removal of the first CMOS settings page.
    ''' </summary>
    Public Sub TLC16K5FBL_show()
        Form1.gainGroupBox.Visible = False
        Form1.adcgainGroupBox.Visible = True
        Form1.offsetGroupBox.Enabled = False
        CMOS_CAMERA = 1
        Form1.ColorMenuItem.Available = True
        Color_Gap.line1_ScrollBar.Maximum = 5 + Color_Gap.line1_ScrollBar.LargeChange - 1
        Color_Gap.line2_ScrollBar.Maximum = 5 + Color_Gap.line2_ScrollBar.LargeChange - 1

        Form1.SaveshadedataToolStripMenuItem.Available = False
        Form1.LoadshadedataToolStripMenuItem.Available = False
        Form1.Save2MenuItem.Available = False
        Form1.Load2MenuItem.Available = False
        Form1.GainControlToolStripMenuItem.Available = False
        Form1.tl8500cl_save_MenuItem.Available = True
        Form1.tl8500cl_load_MenuItem.Available = True
        Form1.Dip_ComBox1.Enabled = False
        Form1.again0_Button.Enabled = False
        Form1.again1_Button.Enabled = False
        Color_Gap.TLC_Rev_GroupBox.Enabled = True
        shade_cntrol.Mask_GroupBox.Enabled = True
        FBL_MODE_SET.Full_8Tap_RadioButton.Enabled = False
        FBL_MODE_SET.Medium_4Tap_RadioButton.Enabled = False
        FBL_MODE_SET.Base2Tap_RadioButton.Enabled = False
        FBL_MODE_SET.TDI_GroupBox.Enabled = False
        FBL_MODE_SET.YLine_GroupBox.Enabled = False
        FBL_MODE_SET.Ldelay_GroupBox.Enabled = False
        White_Balance.mini_Button.Enabled = False
        White_Balance.white_TextBox.Enabled = False
        Form1.FBLDgainGroupBox.Visible = True
        Form1.FBLDgainGroupBox.Enabled = True
        Form1.DCH3_gain_HScrollBar.Enabled = True
        Form1.DCH3_TextBox.Enabled = True
        Form1.ACL_Dgain_Label.Enabled = False
        Form1.gainpos1_TextBox.Enabled = False
        Form1.D1_gain_Button.Enabled = False
        Form1.ExposureGroup.Visible = False
        Form1.gap_Group.Visible = False
        Form1.Bit12_RadioButton.Visible = True
        Form1.Bank7SvaeToolStripMenuItem.Visible = False
        Form1.Bank8SvaeToolStripMenuItem.Visible = False
        Form1.Bank7LoadToolStripMenuItem.Visible = False
        Form1.Bank8LoadToolStripMenuItem.Visible = False
        Form1.again_HScrollBar.Enabled = True
        Form1.ScanGroupBox.Visible = True
        Form1.again_TextBox.Enabled = True
        CMOS_Settings.CMOS_SET_TabControl.TabPages.RemoveAt(0)
    End Sub

    ''' <summary>
    ''' Uses the second gain group with twelve rows: Red on rows 1 to 4, Green on 5 to 8 and Blue on
    ''' 9 to 12, each split into two halves with ODD before EVEN. Gain radio buttons 3 to 8 are
    ''' disabled, leaving 1 and 2, and the Dip combo box, the bit group and the second CMOS settings
    ''' page are also turned off.
    ''' </summary>
    Public Sub TLC7300UCL_show()
        Form1.adcgainGroupBox.Visible = False
        Form1.gainGroupBox2.Visible = True
        Form1.offsetGroupBox2.Enabled = True
        Form1.Control_ModeGroupBox.Enabled = True
        shade_cntrol.Mask_GroupBox.Enabled = False
        Form1.gain_Label9.Text = "Blue1 ODD"
        Form1.gain_Label10.Text = "Blue1 EVEN"
        Form1.gain_Label11.Text = "Blue2 ODD"
        Form1.gain_Label12.Text = "Blue2 EVEN"

        Form1.gain_Label5.Text = "Green1 ODD"
        Form1.gain_Label6.Text = "Green1 EVEN"
        Form1.gain_Label7.Text = "Green2 ODD"
        Form1.gain_Label8.Text = "Green2 EVEN"
        Form1.gain_Label1.Text = "Red1 ODD"
        Form1.gain_Label2.Text = "Red1 EVEN"
        Form1.gain_Label3.Text = "Red2 ODD"
        Form1.gain_Label4.Text = "Red2 EVEN"
        Gain_set.gainRadioButton3.Enabled = False
        Gain_set.gainRadioButton4.Enabled = False
        Gain_set.gainRadioButton5.Enabled = False
        Gain_set.gainRadioButton6.Enabled = False
        Gain_set.gainRadioButton7.Enabled = False
        Gain_set.gainRadioButton8.Enabled = False
        Form1.Dip_ComBox1.Enabled = False
        Form1.bit_GroupBox.Enabled = False
        CMOS_Settings.CMOS_SET_TabControl.TabPages.RemoveAt(1)
    End Sub
End Module
