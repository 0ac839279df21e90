''' <summary>The menus and dialogs, opened from the default Form1 as a user opens them.</summary>
Public Class MenuTests

    <Fact>
    Sub File_Exit_closes_the_main_window()
        Ui.Run(Sub()
                   Dim main = Ui.Start("TL-5150UCL")
                   ' Exit is expected to dispose the main form, not just hide it.
                   main.ExitToolStripMenuItem.PerformClick()
                   Assert.True(main.IsDisposed)
               End Sub)
    End Sub

    <Fact>
    Sub Sync_Set_writes_sync_and_expc_and_Sync_Check_reports_it()
        Ui.Run(Sub()
                   ' sync=0 and expc=1 open Sync_Set with auto and fixed exposure checked.
                   ' External sync with pulse width writes sync=1 and expc=2, and Sync Check then
                   ' reports mode 1.
                   Ui.Connect("TL-7400UCL", "sync=0", "expc=1")
                   Dim shownSync As Boolean, shownExpc As Boolean
                   Ui.WhenShown(Of Sync_Set)(Sub(f)
                                                 shownSync = f.autoButton.Checked
                                                 shownExpc = f.FE_RadioButton.Checked
                                                 f.e_syncButton.PerformClick()
                                                 f.PW_RadioButton.PerformClick()
                                                 f.Button1.PerformClick()
                                             End Sub)
                   Forms.Form1.SyncSetToolStripMenuItem.PerformClick()
                   Assert.True(shownSync And shownExpc)
                   Assert.Equal({"1", "2"}, {Ui.Camera.Registers("sync"), Ui.Camera.Registers("expc")})
                   Ui.AnswerBox()
                   Forms.Form1.SynccheckToolStripMenuItem.PerformClick()
                   Assert.Equal({"Sync Mode is 1:External Sync"}, Ui.Boxes)
               End Sub)
    End Sub

    <Fact>
    Sub Gain_Position_Set_writes_gainpos_and_Gain_Position_Check_reports_it()
        Ui.Run(Sub()
                   ' gainpos=2 opens the dialog with radio 2 checked. Radio 5 writes gainpos=5,
                   ' which the check menu reports back.
                   Ui.Connect("TL-7400UCL", "gainpos=2")
                   Dim shown As Boolean
                   Ui.WhenShown(Of Gain_set)(Sub(f)
                                                 shown = f.gainRadioButton2.Checked
                                                 f.gainRadioButton5.PerformClick()
                                                 f.Button1.PerformClick()
                                             End Sub)
                   Forms.Form1.GainPositionSetToolStripMenuItem.PerformClick()
                   Assert.True(shown)
                   Assert.Equal("5", Ui.Camera.Registers("gainpos"))
                   Ui.AnswerBox()
                   Forms.Form1.GainCheckToolStripMenuItem.PerformClick()
                   Assert.Equal({"Gain Position is 5"}, Ui.Boxes)
               End Sub)
    End Sub

    <Fact>
    Sub Color_Gap_Set_reads_and_writes_the_colour_gap_registers()
        Ui.Run(Sub()
                   ' The presets set each colour-gap control's starting state. reversex=0 is
                   ' expected to show the normal-direction radio.
                   Ui.Connect("TLC-16K5CL", "rgb_on=0", "rgb_dir=1", "rgb_ch=2", "rgb_ldelay=12", "rgb_ld2=7", "reversex=0")
                   Dim shown As Boolean
                   Ui.WhenShown(Of Color_Gap)(Sub(f)
                                                  ' And, not AndAlso, so every start state is read
                                                  ' before the drags change them.
                                                  shown = f.CGC_offButton.Checked And f.BGR_Button.Checked And
                                                      f.line1_ScrollBar.Value = 12 And f.line2_ScrollBar.Value = 7 And f.RevN_RadioButton1.Checked
                                                  Ui.Drag(f.line1_ScrollBar, 20)
                                                  Ui.Drag(f.line2_ScrollBar, 15)
                                                  f.RevR_RadioButton1.PerformClick()
                                                  f.CGC_onButton.PerformClick()
                                                  f.RGB_Button.PerformClick()
                                                  f.Button1.PerformClick()
                                              End Sub)
                   Forms.Form1.ColorGapSettingToolStripMenuItem.PerformClick()
                   Assert.True(shown)
                   Dim r = Ui.Camera.Registers
                   ' The channel group is off in the designer, so rgb_ch is neither read nor written.
                   Assert.Equal({"1", "0", "2", "20", "15", "1"}, {r("rgb_on"), r("rgb_dir"), r("rgb_ch"), r("rgb_ldelay"), r("rgb_ld2"), r("reversex")})
                   ' Turning colour-gap correction on also enables the main window's gap group.
                   Assert.True(Forms.Form1.gap_Group.Enabled)
               End Sub)
    End Sub

    <Fact>
    Sub White_Balance_Set_writes_the_target_and_runs_the_balance()
        Ui.Run(Sub()
                   ' pwb_tg=180 is read into the white box with its trailing vbCrLf. Setting 200
                   ' writes the target and the wait label reads OK while the dialog is still open.
                   Ui.Connect("TL-7400UCL", "pwb_tg=180")
                   Dim shown As String = Nothing, target As String = Nothing, waited As String = Nothing
                   Ui.WhenShown(Of White_Balance)(Sub(f)
                                                      shown = f.white_TextBox.Text
                                                      f.white_TextBox.Text = "200"
                                                      f.pwb_set_Button.PerformClick()
                                                      target = Ui.Camera.Registers("pwb_tg")
                                                      waited = f.w_wait_Label.Text
                                                      f.mini_Button.PerformClick()
                                                      f.Cansel_Button.PerformClick()
                                                  End Sub)
                   Forms.Form1.WhiteBalanceSettingsToolStripMenuItem.PerformClick()
                   Assert.Equal("180" & vbCrLf, shown)
                   Assert.Equal({"200", "OK"}, {target, waited})
                   ' After mini_Button and Cansel_Button, pwb_tg is expected at "0" rather than
                   ' the 200 just set.
                   Assert.Equal("0", Ui.Camera.Registers("pwb_tg"))
               End Sub)
    End Sub

    <Fact>
    Sub Shade_Control_dark_calibration_sets_the_dark_target_and_runs_the_ccd_sequence()
        Ui.Run(Sub()
                   ' The shade dialog reads shd_to and shd_tg into its boxes on opening, each with
                   ' a trailing vbCrLf.
                   Ui.Connect("TL-7400UCL", "shd_to=20", "shd_tg=200")
                   Forms.Form1.TargetControlToolStripMenuItem.PerformClick()
                   Dim shade = Forms.shade_cntrol
                   Assert.Equal({"20" & vbCrLf, "200" & vbCrLf}, {shade.dark_TextBox.Text, shade.gray_TextBox.Text})
                   shade.dark_TextBox.Text = "30"
                   Ui.AnswerBox()
                   shade.Button1.PerformClick()
                   Assert.Equal({"Then put a cap the lens."}, Ui.Boxes)
                   Dim r = Ui.Camera.Registers
                   ' The 7400 dark sequence writes shd_to=30, shd_go=1, shd_dat=0 and shade=6. The
                   ' 7500CLD test in DialogRuleTests expects only the first and last.
                   Assert.Equal({"30", "1", "0", "6"}, {r("shd_to"), r("shd_go"), r("shd_dat"), r("shade")})
               End Sub)
    End Sub

    <Fact>
    Sub Shade_Mode_Set_writes_shade_and_Shade_Mode_Check_reports_it()
        Ui.Run(Sub()
                   ' shade=3 shows RadioButton4 checked and RadioButton6 writes shade=5. Both
                   ' pairs fit radio N standing for shade N−1.
                   Ui.Connect("TL-7400UCL", "shade=3")
                   Dim shown As Boolean
                   Ui.WhenShown(Of shade_set)(Sub(f)
                                                  shown = f.RadioButton4.Checked
                                                  f.RadioButton6.PerformClick()
                                                  f.Button1.PerformClick()
                                              End Sub)
                   Forms.Form1.Tes1ToolStripMenuItem.PerformClick()
                   Assert.True(shown)
                   Assert.Equal("5", Ui.Camera.Registers("shade"))
                   Ui.AnswerBox()
                   Forms.Form1.Test2ToolStripMenuItem.PerformClick()
                   Assert.Equal({"Shade Control Mode is 5:Auto shade for gain"}, Ui.Boxes)
               End Sub)
    End Sub

    <Fact>
    Sub Save_and_Load_system_keep_and_bring_back_the_settings()
        Ui.Run(Sub()
                   Ui.Connect("TL-7400UCL", "expt=50")
                   Ui.AnswerBox()
                   ' Save system comes first so that the 50 is stored. expt is then changed to 9
                   ' behind the window's back, and Load system must bring back 50 to the camera
                   ' and the bar.
                   Forms.Form1.SavesystemToolStripMenuItem.PerformClick()
                   Ui.Camera.Registers("expt") = "9"
                   Ui.AnswerBox()
                   Forms.Form1.LoadsystemToolStripMenuItem.PerformClick()
                   Assert.Equal("50", Ui.Camera.Registers("expt"))
                   Assert.Equal(50, Forms.Form1.exposureScrollBar.Value)
                   Ui.AnswerBox()
                   Forms.Form1.SaveshadedataToolStripMenuItem.PerformClick()
                   Assert.Equal("1", Ui.Camera.Registers("shade"))
                   ' Three boxes are expected, one for each of the three menu items clicked.
                   Assert.Equal(3, Ui.Boxes.Count)
               End Sub)
    End Sub

    <Fact>
    Sub System_menu_reports_versions_and_Initialize_reads_the_cleared_camera()
        Ui.Run(Sub()
                   Ui.Connect("TL-7400UCL", "ver=1.23abc", "rev=124", "expt=50")
                   Ui.AnswerBox()
                   Forms.Form1.CPUVersionToolStripMenuItem.PerformClick()
                   Ui.AnswerBox()
                   Forms.Form1.FPGARevitionToolStripMenuItem.PerformClick()
                   ' The CPU box shows the first five characters of ver, 1.23a from 1.23abc. The
                   ' FPGA box shows the first two of rev, 12 from 124.
                   Assert.Equal({"CPU Version is 1.23a", "FPGA Version is 12"}, Ui.Boxes)
                   ' The bar is set to 50 first, so the 0 after Initialize shows a real read-back
                   ' from the cleared camera.
                   Forms.Form1.exposureScrollBar.Value = 50
                   Ui.AnswerBox()
                   Forms.Form1.IniToolStripMenuItem.PerformClick()
                   ' Initialize removes expt from the registers rather than zeroing it; the bar
                   ' still reads 0.
                   Assert.False(Ui.Camera.Registers.ContainsKey("expt"))
                   Assert.Equal(0, Forms.Form1.exposureScrollBar.Value)
               End Sub)
    End Sub

    <Fact>
    Sub Config_shows_the_cfg_dump_and_a_typed_command_with_its_reply()
        Ui.Run(Sub()
                   Ui.Connect("TL-7400UCL", "bit=10", "expt=12")
                   Forms.Form1.ConfigToolStripMenuItem.PerformClick()
                   Dim config = Forms.Config
                   ' Every character below code 26 (CR and LF alike) becomes a line break.
                   Dim cfg = "bit=10" & vbCrLf & vbCrLf & "expt=12" & vbCrLf & vbCrLf
                   ' xUnit's StartsWith takes the expected start first. Only the start of the dump
                   ' is compared.
                   Assert.StartsWith(cfg, config.TextBox1.Text)
                   config.TextBox2.Text = "expt"
                   config.sendButton.PerformClick()
                   ' A sent command is appended as the typed text, then the reply, each followed
                   ' by line breaks.
                   Assert.EndsWith("expt" & vbCrLf & "12" & vbCrLf & vbCrLf, config.TextBox1.Text)
                   config.ClearButton.PerformClick()
                   Assert.Equal("", config.TextBox1.Text)
                   ' After Clear empties the box, Button2 reloads the same cfg dump.
                   config.Button2.PerformClick()
                   Assert.StartsWith(cfg, config.TextBox1.Text)
               End Sub)
    End Sub

    <Fact>
    Sub Mode_Set_TLC7300UCL_switches_the_scan_mode_and_refuses_other_models()
        Ui.Run(Sub()
                   Ui.Connect("TLC-7300UCL", "scan_dir=2", "speed=1")
                   Forms.Form1.TLC7300UCLToolStripMenuItem.PerformClick()
                   ' scan_dir=2 with speed=1 opens on the base mode. Clicking medium writes
                   ' scan_dir and speed at once, before ok_Button.
                   Assert.True(Forms.Mode_setting.base_RadioButton.Checked)
                   Forms.Mode_setting.medium_RadioButton.PerformClick()
                   Assert.Equal({"0", "0"}, {Ui.Camera.Registers("scan_dir"), Ui.Camera.Registers("speed")})
                   Forms.Mode_setting.ok_Button.PerformClick()
                   ' Opened again, it shows the mode just set and leaves the camera in it.
                   Forms.Form1.TLC7300UCLToolStripMenuItem.PerformClick()
                   Assert.True(Forms.Mode_setting.medium_RadioButton.Checked)
                   Assert.Equal({"0", "0"}, {Ui.Camera.Registers("scan_dir"), Ui.Camera.Registers("speed")})
                   Forms.Mode_setting.ok_Button.PerformClick()
                   ' Only the CAMERA_NAME global changes, without reconnecting, so the refusal
                   ' comes from that name alone.
                   CAMERA_NAME = "TL-7400UCL"
                   Ui.AnswerBox()
                   Forms.Form1.TLC7300UCLToolStripMenuItem.PerformClick()
                   Assert.Equal({"Do not use"}, Ui.Boxes)
               End Sub)
    End Sub

    <Fact>
    Sub Mode_Set_TL16KACL_reads_and_writes_the_cmos_settings()
        Ui.Run(Sub()
                   ' speed=1, cmp=1, binning=2 and antb=0 set the starting radios. After the
                   ' changes, sync also reads "2" although it was never preset.
                   Dim main = Ui.Start("TL-16KACL", "speed=1", "cmp=1", "binning=2", "antb=0")
                   Dim shown As Boolean
                   Ui.WhenShown(Of CMOS_Settings)(Sub(f)
                                                      shown = f.s85_RadioButton.Checked And f.cmpON_Button.Checked And f.binningButton2.Checked And f.antb_off_Button.Checked
                                                      f.s40_RadioButton.PerformClick()
                                                      f.cmpOFF_Button.PerformClick()
                                                      f.binningButton5.PerformClick()
                                                      f.antb_on_Button.PerformClick()
                                                      f.Button1.PerformClick()
                                                  End Sub)
                   main.TL16KACLToolStripMenuItem.PerformClick()
                   Assert.True(shown)
                   Dim r = Ui.Camera.Registers
                   Assert.Equal({"0", "0", "5", "1", "2"}, {r("speed"), r("cmp"), r("binning"), r("antb"), r("sync")})
               End Sub)
    End Sub

    <Fact>
    Sub Custom_menu_opens_the_dialog_that_reads_and_writes_the_custom_registers()
        Ui.Run(Sub()
                   Ui.Connect("TL-7400UCL", "da_m1h=11", "da_m1l=22", "da_m2h=33", "da_m2l=44")
                   ' Opening the dialog loads the four DA bars from their registers.
                   Forms.Form1.CustomToolStripMenuItem.PerformClick()
                   Dim custom = Forms.Custom
                   Assert.Equal(New Integer() {11, 22, 33, 44},
                                {custom.da1h_ScrollBar.Value, custom.da1l_ScrollBar.Value, custom.da2h_ScrollBar.Value, custom.da2l_ScrollBar.Value})
                   Ui.Drag(custom.da1h_ScrollBar, 101)
                   Ui.Drag(custom.da1l_ScrollBar, 102)
                   Ui.Drag(custom.da2h_ScrollBar, 103)
                   Ui.Drag(custom.da2l_ScrollBar, 104)
                   custom.wlc0_TextBox.Text = "7"
                   ' Each value has its own button: Button2 writes wlc0, line_Button writes
                   ' line_offset, and Button1 is expected to leave development at 215.
                   custom.Button2.PerformClick()
                   custom.line_TextBox.Text = "5"
                   custom.line_Button.PerformClick()
                   custom.Button1.PerformClick()
                   Dim r = Ui.Camera.Registers
                   Assert.Equal({"101", "102", "103", "104", "7", "5", "215"},
                                {r("da_m1h"), r("da_m1l"), r("da_m2h"), r("da_m2l"), r("wlc0"), r("line_offset"), r("development")})
                   Assert.Equal("104", custom.da2l_Label.Text)
                   ' A register that answers an error code leaves its bar alone; the others still load.
                   custom.Close()
                   ' After Close the default instance is disposed, so the next Forms.Custom is a
                   ' new dialog. Its da1h bar stays at 0 on the error reply, while da1l still
                   ' loads 102.
                   r("da_m1h") = "NE"
                   Forms.Form1.CustomToolStripMenuItem.PerformClick()
                   Assert.Equal({0, 102}, {Forms.Custom.da1h_ScrollBar.Value, Forms.Custom.da1l_ScrollBar.Value})
               End Sub)
    End Sub

    <Fact>
    Sub Exposure_Mode_writes_expc_and_enables_the_exposure_bars_for_fixed_exposure()
        Ui.Run(Sub()
                   ' expc=0 opens with the line button checked. Fixed exposure writes expc=1, sets
                   ' the EXPC_STATE global and enables the main exposure group.
                   Ui.Connect("TL-7400UCL", "expc=0")
                   Dim shown As Boolean
                   Ui.WhenShown(Of Exposure_Set)(Sub(f)
                                                     shown = f.lineButton.Checked
                                                     f.fixedButton.PerformClick()
                                                     f.Button1.PerformClick()
                                                 End Sub)
                   Forms.Form1.ExposureModeToolStripMenuItem.PerformClick()
                   Assert.True(shown)
                   Assert.Equal("1", Ui.Camera.Registers("expc"))
                   Assert.Equal("1", EXPC_STATE)
                   Assert.True(Forms.Form1.ExposureGroup.Enabled)
               End Sub)
    End Sub
End Class
