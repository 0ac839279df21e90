''' <summary>The rules the menus and dialogs rest on.</summary>
Public Class DialogRuleTests

    ''' <summary>
    ''' Each case starts from the same presets, sync=0 and expc=2, and clicks internal sync. Only
    ''' the 16K5 model is expected to keep the fixed-exposure radio enabled. The expc value left in
    ''' the camera follows from that: "0" on the 7400 and "1" on the 16K5. The pulse-width radio is
    ''' expected disabled on both models.
    ''' </summary>
    <Theory>
    <InlineData("TL-7400UCL", False, "0")>
    <InlineData("TLC-16K5CL", True, "1")>
    Sub Sync_Set_internal_sync_allows_fixed_exposure_only_on_16K5(model As String, fixedAllowed As Boolean, expc As String)
        Ui.Run(Sub()
                   Ui.Connect(model, "sync=0", "expc=2")
                   Dim fixedEnabled As Boolean, pulseEnabled As Boolean
                   ' The enabled states are captured inside the handler and asserted only after
                   ' the menu click returns, so they record the dialog as it stood right after
                   ' internal sync was chosen. Button1 is clicked last, so every choice is made
                   ' before it.
                   Ui.WhenShown(Of Sync_Set)(Sub(f)
                                                 f.i_syncButton.PerformClick()
                                                 fixedEnabled = f.FE_RadioButton.Enabled
                                                 pulseEnabled = f.PW_RadioButton.Enabled
                                                 f.Button1.PerformClick()
                                             End Sub)
                   Forms.Form1.SyncSetToolStripMenuItem.PerformClick()
                   Assert.Equal(fixedAllowed, fixedEnabled)
                   Assert.False(pulseEnabled)
                   ' Whatever the model, internal sync leaves sync at "2". The preset expc=2 never
                   ' survives; it is replaced by the model's value from the inline data.
                   Assert.Equal({"2", expc}, {Ui.Camera.Registers("sync"), Ui.Camera.Registers("expc")})
                   ' Both models are expected to end with the main window's exposure group enabled
                   ' after the dialog.
                   Assert.True(Forms.Form1.ExposureGroup.Enabled)
               End Sub)
    End Sub

    ''' <summary>
    ''' Each case pairs one output-mode radio with one clock radio on TLC-4K7ACL. The expected speed
    ''' register values are taken as given here, not computed by the test.
    ''' </summary>
    <Theory>
    <InlineData("TLCBase_RadioButton", "TLC85M_RadioButton", "41")>
    <InlineData("TLCMedium_RadioButton", "TLC80M_RadioButton", "159")>
    <InlineData("TLCFull_RadioButton", "TLC50M_RadioButton", "157")>
    <InlineData("TLCRGB_RadioButton", "TLC80M_RadioButton", "9")>
    Sub CMOS_Settings_TLC_output_and_clock_give_the_speed_code(output As String, clock As String, speed As String)
        Ui.Run(Sub()
                   Ui.Connect("TLC-4K7ACL")
                   Ui.WhenShown(Of CMOS_Settings)(Sub(f)
                                                      For Each name In {output, clock}
                                                          ' Controls.Find with searchAllChildren True also
                                                          ' reaches radios nested in tab pages and group
                                                          ' boxes. Indexing (0) throws
                                                          ' IndexOutOfRangeException if no control has that
                                                          ' name.
                                                          Dim radio = DirectCast(f.Controls.Find(name, True)(0), RadioButton)
                                                          Dim page = radio.Parent
                                                          ' The walk climbs parents until it reaches a
                                                          ' TabPage. If the radio sits on no tab page, page
                                                          ' becomes Nothing and the next page.Parent throws.
                                                          ' Selecting the tab first is needed because
                                                          ' RadioButton.PerformClick does nothing when the
                                                          ' control cannot be selected, as on a hidden tab.
                                                          Do Until TypeOf page Is TabPage
                                                              page = page.Parent
                                                          Loop
                                                          f.CMOS_SET_TabControl.SelectedTab = DirectCast(page, TabPage)
                                                          radio.PerformClick()
                                                      Next
                                                      ' Button1 is clicked only after both radios, so the
                                                      ' output and clock choices are applied together.
                                                      f.Button1.PerformClick()
                                                  End Sub)
                   Forms.Form1.TLC4K7ACLToolStripMenuItem.PerformClick()
                   ' Besides the speed code, each case expects sync to read "2" after the CMOS
                   ' dialog, although it was never preset.
                   Assert.Equal({"2", speed}, {Ui.Camera.Registers("sync"), Ui.Camera.Registers("speed")})
               End Sub)
    End Sub

    <Fact>
    Sub FBL_MODE_SET_sends_tap_clock_tdi_yline_and_line_delay_codes()
        Ui.Run(Sub()
                   ' The presets are what the shown flag checks against: scan_dir=1, speed=0 and
                   ' reversex=1 are expected to open the dialog with 2-tap base, 40 MHz and
                   ' reverse-X checked.
                   Ui.Connect("TLC-16K5FBL", "scan_dir=1", "speed=0", "reversex=1", "ldelay=3")
                   Dim r = Ui.Camera.Registers
                   ' sent collects one register value after each click. The order of the radios in
                   ' the two arrays therefore fixes the order of the expected list below.
                   Dim sent As New List(Of String)
                   Dim shown As Boolean
                   Ui.WhenShown(Of FBL_MODE_SET)(Sub(f)
                                                     ' And, not AndAlso, so all three Checked states are
                                                     ' read even when one is False.
                                                     shown = f.Base2Tap_RadioButton.Checked And f.CL40MHz_RadioButton.Checked And f.RevX_RadioButton.Checked
                                                     For Each radio In {f.Base_3Tap_RadioButton, f.Medium_4Tap_RadioButton, f.Medium_6Tap_RadioButton, f.Full_8Tap_RadioButton}
                                                         radio.PerformClick()
                                                         sent.Add(r("scan_dir"))
                                                     Next
                                                     For Each radio In {f.CL50MHz_RadioButton, f.CL59MHz_RadioButton, f.CL71MHz_RadioButton, f.CL80MHz_RadioButton, f.CL85MHz_RadioButton}
                                                         radio.PerformClick()
                                                         sent.Add(r("speed"))
                                                     Next
                                                     ' TDI on and the 21-line choice are clicked before
                                                     ' the delay drag; only tdi among these is asserted
                                                     ' afterwards.
                                                     f.TDI_ON_RadioButton.PerformClick()
                                                     f.Y21_RadioButton.PerformClick()
                                                     ' Dragging the line-delay bar to 4 is expected to
                                                     ' write ldelay=4 and to set ldelay_on and ldelay_dir
                                                     ' to 1. The text box read next holds the camera's
                                                     ' reply, not the bar value.
                                                     Ui.Drag(f.ldelay_HScrollBar, 4)
                                                     sent.Add(f.ldelay_TextBox.Text)
                                                     f.Button1.PerformClick()
                                                 End Sub)
                   Forms.Form1.TL16K5CLTLC16K5CLToolStripMenuItem.PerformClick()
                   Assert.True(shown)
                   ' The delay box shows the first two characters of the camera's reply.
                   Assert.Equal({"8", "3", "9", "5", "1", "2", "3", "4", "5", "4" & vbCr}, sent)
                   ' These values are read after the dialog closes, so they are the camera's final
                   ' state, not per-click samples.
                   Assert.Equal({"1", "1", "1", "4"}, {r("tdi"), r("ldelay_on"), r("ldelay_dir"), r("ldelay")})
                   ' The application's SCAN_DIR_STATE and SPEED_STATE globals hold the last tap
                   ' and clock clicked. Full_8Tap left scan_dir at 5 and 85 MHz left speed at 5,
                   ' the last entries in sent before the delay.
                   Assert.Equal({"5", "5"}, {SCAN_DIR_STATE, SPEED_STATE})
               End Sub)
    End Sub

    <Fact>
    Sub Dark_calibration_on_TLC7500CLD_sends_the_target_then_shade_6_alone()
        Ui.Run(Sub()
                   ' The 7500CLD dark sequence is shorter than the 7400 one in MenuTests: there,
                   ' shd_go=1 and shd_dat=0 are also written.
                   Ui.Connect("TLC-7500CLD")
                   Forms.Form1.TargetControlToolStripMenuItem.PerformClick()
                   Dim shade = Forms.shade_cntrol
                   shade.dark_TextBox.Text = "25"
                   Ui.AnswerBox()
                   shade.Button1.PerformClick()
                   Dim r = Ui.Camera.Registers
                   Assert.Equal({"25", "6"}, {r("shd_to"), r("shade")})
                   ' shd_go is checked by absence, so any write of it on this model fails the test
                   ' even with the value 0.
                   Assert.False(r.ContainsKey("shd_go"))
                   ' The shade dialog is expected to hide itself once the dark step has been sent.
                   Assert.False(shade.Visible)
               End Sub)
    End Sub

    <Fact>
    Sub Dark_calibration_on_16K5_masks_then_polls_busy_until_done()
        Ui.Run(Sub()
                   ' The busy=0 preset means the first busy poll already reports the camera as
                   ' done.
                   Ui.Connect("TLC-16K5CL", "busy=0")
                   Forms.Form1.TargetControlToolStripMenuItem.PerformClick()
                   Dim shade = Forms.shade_cntrol
                   ' Opening the shade dialog on the 16K5 writes shd_mask=0 before anything is
                   ' clicked. Choosing R0 changes it to 6.
                   Assert.Equal("0", Ui.Camera.Registers("shd_mask"))
                   shade.R0_RadioButton.PerformClick()
                   Assert.Equal("6", Ui.Camera.Registers("shd_mask"))
                   Ui.AnswerBox()
                   shade.Button1.PerformClick()
                   ' Straight after Button1 the camera holds shade=6. It only turns to 1 after the
                   ' timer's poll, which is why the wait below is needed before the final checks.
                   Assert.Equal("6", Ui.Camera.Registers("shade"))
                   ' FFC_Timer asks busy every 4 s; busy=0 ends the wait with shade=1.
                   Ui.PumpUntil(Function() Ui.Camera.Registers("shade") = "1")
                   Assert.Equal({"1", "OK"}, {Ui.Camera.Registers("shade"), shade.shd_wait_Label.Text})
               End Sub)
    End Sub

    <Fact>
    Sub Gray_calibration_on_CMOS_scales_the_target_by_the_gain_then_puts_it_back()
        Ui.Run(Sub()
                   ' The preset ch1gain1=8 is the gain code the shade dialog shows in
                   ' gainpos_Label. The gray target is scaled by that code.
                   Dim main = Ui.Start("TL-16KACL", "ch1gain1=8")
                   main.TargetControlToolStripMenuItem.PerformClick()
                   Dim shade = Forms.shade_cntrol
                   Assert.Equal("8", shade.gainpos_Label.Text)
                   shade.gray_TextBox.Text = "200"
                   Dim targetAtBox As String = Nothing
                   ' The callback captures shd_tg at the moment the prompt is answered. That is
                   ' between sending the scaled target and putting the typed one back.
                   Ui.AnswerBox(0, Sub() targetAtBox = Ui.Camera.Registers("shd_tg"))
                   shade.Button2.PerformClick()
                   ' Gain code 8 is 1 + 8 * 0.125 = 2 times, so the camera aims at 200 / 2.
                   Assert.Equal("100", targetAtBox)
                   ' After the prompt, shd_tg is back at the typed 200 and shade has become 1.
                   Assert.Equal({"200", "1"}, {Ui.Camera.Registers("shd_tg"), Ui.Camera.Registers("shade")})
               End Sub)
    End Sub

    <Theory>
    <InlineData("TL-7400UCL")>
    <InlineData("TLC-7500CLD")>
    Sub Gray_calibration_on_CCD_sends_the_target_as_typed_then_shade_5_once(model As String)
        ' On both CCD models the target goes out unscaled and the only prompt is the lens-cap one.
        Ui.Run(Sub()
                   Ui.Connect(model)
                   Forms.Form1.TargetControlToolStripMenuItem.PerformClick()
                   Forms.shade_cntrol.gray_TextBox.Text = "200"
                   Dim targetAtBox As String = Nothing
                   Ui.AnswerBox(0, Sub() targetAtBox = Ui.Camera.Registers("shd_tg"))
                   Forms.shade_cntrol.Button2.PerformClick()
                   Assert.Equal({"Remove the lens cap."}, Ui.Boxes)
                   Assert.Equal({"200", "5"}, {targetAtBox, Ui.Camera.Registers("shade")})
                   ' Received is searched for the exact text "shade=5". Assert.Single fails both
                   ' when it is missing and when it was sent twice.
                   Assert.Single(Ui.Camera.Received.Where(Function(c) c = "shade=5"))
               End Sub)
    End Sub

    <Fact>
    Sub FFC_bank_save_and_load_select_the_bank_only_when_confirmed()
        Ui.Run(Sub()
                   Ui.Connect("TL-7400UCL")
                   Dim r = Ui.Camera.Registers
                   Ui.AnswerBox()
                   Forms.Form1.Bank3SvaeToolStripMenuItem.PerformClick()
                   ' Saving to bank 3 writes shade=1 and shd_bank=3, and the FFC_BANK global
                   ' follows the bank.
                   Assert.Equal({"1", "3", "3"}, {r("shade"), r("shd_bank"), FFC_BANK})
                   ' The bank-5 load is tried twice. After AnswerBox(1) nothing changes and bank 3
                   ' stays. After AnswerBox() both the register and FFC_BANK become 5.
                   Ui.AnswerBox(1)
                   Forms.Form1.Bank5LoadToolStripMenuItem.PerformClick()
                   Assert.Equal({"3", "3"}, {r("shd_bank"), FFC_BANK})
                   Ui.AnswerBox()
                   Forms.Form1.Bank5LoadToolStripMenuItem.PerformClick()
                   Assert.Equal({"5", "5"}, {r("shd_bank"), FFC_BANK})
               End Sub)
    End Sub

    <Fact>
    Sub DCF_checker_gives_resolution_scan_rate_and_exposure_split()
        Ui.Run(Sub()
                   Dim dcf = Forms.DCF_checker
                   dcf.Show()
                   ' TLC-4K7ACL is chosen for the output calculation; the expected resolution is
                   ' worked out in the comment below.
                   dcf.Camera_ComboBox.SelectedItem = "TLC-4K7ACL"
                   dcf.Field_TextBox.Text = "2048"
                   dcf.Transport_TextBox.Text = "10000"
                   dcf.OP_OK_Button.PerformClick()
                   ' A 2048 field over 4096 pixels; two pixels a clock halve the line rate.
                   Assert.Equal({"0.5", "10000", "100"}, {dcf.resolution_Label.Text, dcf.OP_Scan_rate_Label.Text, dcf.OP_usec_Label.Text})
                   dcf.Camera_ComboBox.SelectedItem = "TLC-7300UCL"
                   ' The 100 usec line carries over from the output step above even though the
                   ' model is switched, so the two steps must run in this order.
                   dcf.Expo_TextBox.Text = "41.25"
                   dcf.Expc2_Button.PerformClick()
                   ' A 100 usec line is 6000 clocks at 60 MHz: 41.25 usec exposed, 58.75 not.
                   Assert.Equal({"2475", "3525"}, {dcf.Ac_clk_TextBox2.Text, dcf.Inac_clk_TextBox2.Text})
                   dcf.Close()
               End Sub)
    End Sub
End Class
