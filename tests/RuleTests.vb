''' <summary>The rules the main window rests on.</summary>
Public Class RuleTests

    ''' <summary>
    ''' Each row names a model with its number and revision, sets the expc, sync, scan-direction and
    ''' speed states, and gives the text time_Label must show afterwards. The last row expects
    ''' Label9 rather than a time or a rate.
    ''' </summary>
    <Theory>
    <InlineData("TL-16000CL", "0", "0", "1", "0", "0", "0", "49.8usec")>
    <InlineData("TL-16000CL", "0", "0", "0", "2", "0", "1", "18.55kHz")>
    <InlineData("TL-5150UCL", "77", "0", "1", "0", "0", "0", "49.8usec")>
    <InlineData("TL-8500CL", "40", "0", "0", "2", "0", "0", "4.36kHz")>
    <InlineData("TL-8500CL", "41", "0", "0", "2", "0", "1", "4.3kHz")>
    <InlineData("TL-8500CL", "76", "0", "0", "2", "0", "0", "4.53kHz")>
    <InlineData("TL-8500CL", "24", "124", "1", "0", "0", "0", "210usec")>
    <InlineData("TL-8500CL", "24", "100", "0", "2", "1", "0", "7.87kHz")>
    <InlineData("TL-7400UCL", "0", "0", "0", "2", "0", "0", "8.22kHz")>
    <InlineData("TL-16KACL", "0", "0", "1", "0", "0", "1", "23.44usec")>
    <InlineData("TL-8K7ACL", "0", "0", "1", "0", "0", "0", "10.168usec")>
    <InlineData("TLC-4K7ACL", "0", "0", "0", "2", "0", "5", "4.23kHz")>
    <InlineData("TL-5150UCL", "0", "0", "0", "2", "0", "0", "15.72kHz")>
    <InlineData("TL-7400UCL", "0", "0", "0", "1", "0", "0", "Label9")>
    Sub Sync_and_Expc_shows_exposure_or_line_rate_per_model(name As String, no As String, rev As String, expc As String,
                                                             sync As String, scanDir As String, speed As String, expected As String)
        ' Ui.Run runs the body on the shared STA worker thread and rethrows any failure on the
        ' test thread, so a failed assertion fails the row.
        Ui.Run(Sub()
                   ' Fresh comes first because it puts module state back to its start values,
                   ' which would wipe the assignments below.
                   Ui.Fresh()
                   CAMERA_NAME = name : CAMERA_NO = no : CAMERA_REV = rev
                   EXPC_STATE = expc : SYNC_STATE = sync : SCAN_DIR_STATE = scanDir : SPEED_STATE = speed
                   ' 4 * 256 + 16 = 1040 counts.
                   Forms.Form1.exposureScrollBar.Value = 4
                   Forms.Form1.exposureScrollBar2.Value = 16
                   ' Sync_and_Expc is private, so CallPrivate invokes it by reflection on the
                   ' default Form1. Fresh cleared that default, so this is a new window.
                   Ui.CallPrivate(Forms.Form1, "Sync_and_Expc")
                   Assert.Equal(expected, Forms.Form1.time_Label.Text)
               End Sub)
    End Sub

    <Fact>
    Sub ToRoundDown_rounds_toward_zero()
        ' CallPrivate receives a Type here, so it invokes ToRoundDown with no instance.
        Dim roundDown = Function(value As Double, digits As Integer) CDbl(Ui.CallPrivate(GetType(Form1), "ToRoundDown", value, digits))
        Assert.Equal(2.56, roundDown(2.567, 2))
        ' Rounding toward zero gives -2.56, not the -2.57 a floor would give.
        Assert.Equal(-2.56, roundDown(-2.567, 2))
        ' A digit count of -1 works on tens: 123 becomes 120.
        Assert.Equal(120, roundDown(123, -1))
        Assert.Equal(0, roundDown(0, 2))
    End Sub

    <Fact>
    Sub Send_com_turns_an_NG_reply_into_0()
        Ui.Run(Sub()
                   Ui.Connect("TL-7400UCL", "expt=NG")
                   ' reply starts as Nothing, so the assertion shows that send_com itself wrote
                   ' "0".
                   Dim reply As String = Nothing
                   send_com("expt", reply)
                   Assert.Equal("0", reply)
               End Sub)
    End Sub

    <Fact>
    Sub Send_com_turns_no_reply_into_0()
        Ui.Run(Sub()
                   Ui.Connect("TL-7400UCL")
                   ' A camera that holds the line but answers nothing.
                   Ui.Camera.Dispose()
                   Ui.Camera = New Camera.CameraStandIn(Ui.Port)
                   Ui.Camera.Open()
                   ' Mono waits the port's whole read timeout for a reply that never comes.
                   Forms.Form1.SerialPort1.ReadTimeout = 300
                   ' The no-reply case is expected to raise a message box. AnswerBox clicks its
                   ' first button when the ticker sees it, so the modal box does not hold the
                   ' worker thread forever.
                   Ui.AnswerBox()
                   Dim reply As String = Nothing
                   send_com("expt", reply)
                   Assert.Equal("0", reply)
               End Sub)
    End Sub

    <Fact>
    Sub Send_gaindata_changes_only_its_channel_group_by_the_step()
        Ui.Run(Sub()
                   Dim presets = Enumerable.Range(1, 12).Select(Function(ch) "ch" & ch & "gain2=100").Concat({"gainpos=2"}).ToArray()
                   Ui.Connect("TLC-7300UCL", presets)
                   Dim gains = Function() Enumerable.Range(1, 12).Select(Function(ch) CInt(Ui.Camera.Registers("ch" & ch & "gain2"))).ToArray()
                   ' get_gaindata loads the preset gains before any step is applied.
                   get_gaindata()
                   ' A first argument of 4 raises channels 5 to 8 from 100 to 110; 7 then lowers 9
                   ' to 12 to 99; 1 lowers all twelve by 10; 9 changes none.
                   send_gaindata(4, 10)
                   Assert.Equal({100, 100, 100, 100, 110, 110, 110, 110, 100, 100, 100, 100}, gains())
                   send_gaindata(7, 1)
                   Assert.Equal({100, 100, 100, 100, 110, 110, 110, 110, 99, 99, 99, 99}, gains())
                   send_gaindata(1, 10)
                   Assert.Equal({90, 90, 90, 90, 100, 100, 100, 100, 89, 89, 89, 89}, gains())
                   send_gaindata(9, 10)
                   Assert.Equal({90, 90, 90, 90, 100, 100, 100, 100, 89, 89, 89, 89}, gains())
               End Sub)
    End Sub

    <Theory>
    <InlineData("TLC-7300UCL", 867, 1023, 4)>
    <InlineData("TL-5150UCL", 620, 255, 3)>
    Sub Form_ini_sets_the_layout_and_gain_range_per_model(model As String, width As Integer, topGain As Integer, gainDigits As Integer)
        Ui.Run(Sub()
                   Ui.Connect(model)
                   Dim main = Forms.Form1
                   Ui.CallPrivate(main, "Form_ini")
                   Assert.Equal(width, main.Width)
                   ' A scroll bar's highest reachable Value is Maximum - LargeChange + 1, so this
                   ' reads the top gain a user can set.
                   Assert.Equal(topGain, main.gain_ScrollBar6.Maximum - main.gain_ScrollBar6.LargeChange + 1)
                   Assert.Equal(gainDigits, main.gain1_text.MaxLength)
                   ' Both models share the same offset range.
                   Assert.Equal(60, main.offset_TrackBar6.Maximum)
               End Sub)
    End Sub

    <Fact>
    Sub Form_ini_narrows_the_16K5_analog_and_adc_gain_ranges()
        Ui.Run(Sub()
                   Ui.Connect("TLC-16K5CL")
                   Dim main = Forms.Form1
                   Ui.CallPrivate(main, "Form_ini")
                   ' The same reachable-top formula gives 7 for the analog gain and 56 for the ADC
                   ' gain.
                   Assert.Equal(7, main.again_HScrollBar.Maximum - main.again_HScrollBar.LargeChange + 1)
                   Assert.Equal(56, main.adcgainScrollBar.Maximum - main.adcgainScrollBar.LargeChange + 1)
               End Sub)
    End Sub
End Class
