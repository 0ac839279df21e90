''' <summary>The main window's work, each on a window started as a user starts it.</summary>
Public Class MainWindowTests

    <Fact>
    Sub Check_button_shows_the_model_or_that_the_camera_is_not_connected()
        Ui.Run(Sub()
                   Dim main = Ui.Start("TL-7400UCL")
                   Ui.Camera.Registers("check") = "NG"
                   ' With check=NG the Check button puts the not-connected text in the title.
                   ' Removing the register lets the next click show the model name.
                   main.Button1.PerformClick()
                   Assert.Equal("Camera not conected", main.Text)
                   Ui.Camera.Registers.TryRemove("check", Nothing)
                   main.Button1.PerformClick()
                   Assert.Equal("TL-7400UCL", main.Text)
                   ' A port that no longer opens: the error is shown and the camera counts as not connected.
                   IO.File.Delete(Ui.Port)
                   Ui.AnswerBox()
                   main.Button1.PerformClick()
                   Assert.Equal("Camera not conected", main.Text)
                   ' Exactly one box is expected, the port error. The not-connected title comes
                   ' without a second message.
                   Assert.Single(Ui.Boxes)
               End Sub)
    End Sub

    <Fact>
    Sub Read_button_reads_sync_expc_and_the_settings_again()
        Ui.Run(Sub()
                   Dim main = Ui.Start("TL-7400UCL")
                   Ui.Camera.Registers("sync") = "2"
                   Ui.Camera.Registers("expc") = "1"
                   Ui.Camera.Registers("expt") = "55"
                   ' Button2 copies sync and expc into the SYNC_STATE and EXPC_STATE globals. It
                   ' also moves the exposure bar to the expt value, 55.
                   main.Button2.PerformClick()
                   Assert.Equal("2", SYNC_STATE)
                   Assert.Equal("1", EXPC_STATE)
                   Assert.Equal(55, main.exposureScrollBar.Value)
               End Sub)
    End Sub

    <Fact>
    Sub Control_mode_radios_send_ctrl()
        Ui.Run(Sub()
                   ' The preset ctrl=1 is expected to start the window with RadioButton2 checked.
                   ' RadioButton1 then writes ctrl=0.
                   Dim main = Ui.Start("TL-7400UCL", "ctrl=1")
                   Assert.True(main.RadioButton2.Checked)
                   main.RadioButton1.PerformClick()
                   Assert.Equal("0", Ui.Camera.Registers("ctrl"))
               End Sub)
    End Sub

    <Fact>
    Sub Bit_radios_send_bit()
        Ui.Run(Sub()
                   ' bit=10 starts with RadioButton4 checked. Bit12 writes 12 and RadioButton3
                   ' writes 8.
                   Dim main = Ui.Start("TL-7400UCL", "bit=10")
                   Assert.True(main.RadioButton4.Checked)
                   main.Bit12_RadioButton.PerformClick()
                   Assert.Equal("12", Ui.Camera.Registers("bit"))
                   main.RadioButton3.PerformClick()
                   Assert.Equal("8", Ui.Camera.Registers("bit"))
               End Sub)
    End Sub

    <Fact>
    Sub Channel_gain_bars_and_boxes_send_the_gain_at_the_gain_position()
        Ui.Run(Sub()
                   ' With gainpos=2 each channel reads and writes its chNgain2 register, so
                   ' ch4gain2=40 fills bar 4 at start. Bar and box stay in step both ways: a drag
                   ' updates the text, and typing with Enter updates the bar.
                   Dim main = Ui.Start("TL-7400UCL", "gainpos=2", "ch4gain2=40")
                   Assert.Equal(40, main.gain_ScrollBar4.Value)
                   Ui.Drag(main.gain_ScrollBar2, 150)
                   Ui.TypeAndEnter(main.gain3_text, "99")
                   Assert.Equal("150", Ui.Camera.Registers("ch2gain2"))
                   Assert.Equal("150", main.gain2_text.Text)
                   Assert.Equal("99", Ui.Camera.Registers("ch3gain2"))
                   Assert.Equal(99, main.gain_ScrollBar3.Value)
               End Sub)
    End Sub

    <Fact>
    Sub Batch_red_add_with_step_10_raises_channels_1_to_4_only()
        Ui.Run(Sub()
                   ' All twelve channels start at gain1=500 with gainpos=1, so any channel the red
                   ' add touches moves off 500.
                   Dim presets = Enumerable.Range(1, 12).Select(Function(ch) "ch" & ch & "gain1=500").Concat({"gainpos=1"}).ToArray()
                   Dim main = Ui.Start("TLC-7300UCL", presets)
                   main.BachRadioButton.PerformClick()
                   Assert.True(main.BachGroupBox.Visible)
                   ' The batch group must lie wholly inside its parent's client area, not partly
                   ' clipped off.
                   Assert.True(main.BachGroupBox.Parent.ClientRectangle.Contains(main.BachGroupBox.Bounds))
                   ' Choosing batch mode disables the per-channel gain group.
                   Assert.False(main.gainGroupBox.Enabled)
                   main.step10_RadioButton.PerformClick()
                   main.Red_add_Button.PerformClick()
                   Dim r = Ui.Camera.Registers
                   ' With step 10, channels 1 to 4 go from 500 to 510. Channel 5 stays at 500,
                   ' showing that red stops at channel 4.
                   Assert.Equal({"510", "510", "510", "510", "500"}, {r("ch1gain1"), r("ch2gain1"), r("ch3gain1"), r("ch4gain1"), r("ch5gain1")})
               End Sub)
    End Sub

    <Fact>
    Sub Adc_gain_under_external_sync_sends_logrl_and_puts_sync_and_expc_back()
        Ui.Run(Sub()
                   ' Under sync=1 and expc=1 the ADC gain bar starts at logrl=30. After a change,
                   ' sync and expc are still 1.
                   Dim main = Ui.Start("TL-16KACL", "sync=1", "expc=1", "logrl=30")
                   Assert.Equal(30, main.adcgainScrollBar.Value)
                   Ui.Drag(main.adcgainScrollBar, 77)
                   Dim r = Ui.Camera.Registers
                   Assert.Equal({"77", "1", "1"}, {r("logrl"), r("sync"), r("expc")})
                   Assert.Equal("77", main.adcgain_Text.Text)
                   ' The text box path writes logrl as well: typing 66 with Enter replaces the 77
                   ' from the drag.
                   Ui.TypeAndEnter(main.adcgain_Text, "66")
                   Assert.Equal("66", r("logrl"))
               End Sub)
    End Sub

    <Fact>
    Sub Analog_gain_radios_send_again()
        Ui.Run(Sub()
                   ' The preset again=1 is expected to start with again1_Button checked; again0
                   ' then writes 0.
                   Dim main = Ui.Start("TL-16KACL", "again=1")
                   Assert.True(main.again1_Button.Checked)
                   main.again0_Button.PerformClick()
                   Assert.Equal("0", Ui.Camera.Registers("again"))
               End Sub)
    End Sub

    <Fact>
    Sub Digital_gain_D1_sends_ch1gain1_and_shows_the_model_multiplier()
        Ui.Run(Sub()
                   Dim main = Ui.Start("TLC-4K7ACL")
                   ' The D1 button sends the box value 64 as ch1gain1. On TLC-4K7ACL the label
                   ' shows 2倍 for that code, and Enter in the box sends again without the button.
                   main.gainpos1_TextBox.Text = "64"
                   main.D1_gain_Button.PerformClick()
                   Assert.Equal("64", Ui.Camera.Registers("ch1gain1"))
                   Assert.Equal("2倍", main.adc1_gain_mlc.Text)
                   Ui.TypeAndEnter(main.gainpos1_TextBox, "16")
                   Assert.Equal("16", Ui.Camera.Registers("ch1gain1"))
               End Sub)
    End Sub

    <Fact>
    Sub Sixteen_K5_bars_send_analog_and_digital_gains()
        Ui.Run(Sub()
                   Dim main = Ui.Start("TLC-16K5CL", "ch3gain1=20", "again=3")
                   Assert.Equal(20, main.DCH3_gain_HScrollBar.Value)
                   Assert.Equal(3, main.again_HScrollBar.Value)
                   ' On the 16K5 the analog and digital gains use scroll bars. Both are read from
                   ' the presets at start and written on drag.
                   Ui.Drag(main.again_HScrollBar, 6)
                   Ui.Drag(main.DCH2_gain_HScrollBar, 64)
                   Assert.Equal("6", Ui.Camera.Registers("again"))
                   Assert.Equal("64", Ui.Camera.Registers("ch2gain1"))
                   ' Code 64 shows 1.99倍 here, while the 4K7ACL shows 2倍 for the same code, so the
                   ' multiplier depends on the model.
                   Assert.Equal("1.99倍", main.DCH2_Label.Text)
               End Sub)
    End Sub

    <Fact>
    Sub Offset_track_bars_send_channel_offsets()
        Ui.Run(Sub()
                   ' Offsets use the chNoffset registers with no gain position. The track bar and
                   ' its label both follow a drag.
                   Dim main = Ui.Start("TL-7400UCL", "ch3offset=12")
                   Assert.Equal(12, main.offset_TrackBar3.Value)
                   Ui.Drag(main.offset_TrackBar4, 45)
                   Assert.Equal("45", Ui.Camera.Registers("ch4offset"))
                   Assert.Equal("45", main.off_dat_Label4.Text)
               End Sub)
    End Sub

    <Fact>
    Sub Colour_line_gap_bar_sends_rgb_ldelay()
        Ui.Run(Sub()
                   ' rgb_on=1 is what enables the gap group; rgb_ldelay=4 sets the bar's start.
                   Dim main = Ui.Start("TLC-7500CLD", "rgb_on=1", "rgb_ldelay=4")
                   Assert.True(main.gap_Group.Enabled)
                   Assert.Equal(4, main.gap_ScrollBar.Value)
                   Ui.Drag(main.gap_ScrollBar, 9)
                   Assert.Equal("9", Ui.Camera.Registers("rgb_ldelay"))
                   Assert.Equal("9", main.gap_Label.Text)
               End Sub)
    End Sub

    <Fact>
    Sub Exposure_bars_send_expt_and_explt_and_show_the_exposure_time()
        Ui.Run(Sub()
                   Dim main = Ui.Start("TL-7400UCL", "expc=1")
                   Ui.Drag(main.exposureScrollBar, 4)
                   ' The two bars write expt and explt separately; the label combines them as
                   ' shown in the next comment.
                   Ui.Drag(main.exposureScrollBar2, 16)
                   Assert.Equal({"4", "16"}, {Ui.Camera.Registers("expt"), Ui.Camera.Registers("explt")})
                   ' (4 * 256 + 16) counts of 0.04 usec, plus 80 usec.
                   Assert.Equal("121.6usec", main.time_Label.Text)
               End Sub)
    End Sub

    <Fact>
    Sub Scan_cycle_and_exposure_boxes_send_and_read_back_cyctn_and_exptn()
        Ui.Run(Sub()
                   Dim main = Ui.Start("TLC-16K5CL", "cyctn=100")
                   ' The boxes hold the camera's reply text, so a read-back keeps its trailing
                   ' vbCrLf. After Expo_Button the exposure box is refreshed from the camera as
                   ' "120" followed by vbCrLf.
                   Assert.Equal("100" & vbCrLf, main.Scan_TextBox.Text)
                   main.Scan_TextBox.Text = "250"
                   main.Scan_Button.PerformClick()
                   main.EXpo_TextBox.Text = "120"
                   main.Expo_Button.PerformClick()
                   Assert.Equal({"250", "120"}, {Ui.Camera.Registers("cyctn"), Ui.Camera.Registers("exptn")})
                   Assert.Equal("120" & vbCrLf, main.EXpo_TextBox.Text)
               End Sub)
    End Sub
End Class
