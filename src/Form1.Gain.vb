' Drives a camera through text commands sent with send_com, reading each reply back from the
' shared READ_DATA buffer. Cam_ini is the read path: after a connection check it queries mode, bit
' depth, gains, per-channel offsets, exposure and model-specific settings, and writes each answer
' into radio buttons, track bars, scroll bars and labels. The event handlers are the write path,
' turning a scroll, radio change, click or Enter key into a command such as "ch3gain1=120". Shared
' fields link the two paths: GAIN_POS sits inside per-channel gain commands, and SYNC_STATE and
' EXPC_STATE, captured by Button2_Click, decide whether some writes are wrapped in a temporary
' sync and expc change.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the camera's current settings into the form. The "check" reply must start with "OK",
    ''' or the routine stops after marking the form not connected and leaves every later control
    ''' untouched. Label2 becomes black "OK" text only after all queries below have run.
    ''' </summary>
    Private Sub Cam_ini()
        Dim cam_stat As String
        '----------check
        send_com("check", READ_DATA)
        ' Only the first two characters are compared, so "OK" followed by line-end characters
        ' still passes.
        cam_stat = Microsoft.VisualBasic.Mid$(READ_DATA, 1, 2)
        If (cam_stat = "OK") Then
            Me.Text = CAMERA_TITLE
        Else
            Me.Text = "Not Connect"
            Label2.Text = "Not Connect"
            Exit Sub
        End If
        '--------------------------------ctrl
        If (CAMERA_NAME = "CALTADEX-16000CL") Or _
        (CAMERA_NAME = "CALTADEX-8500CL") Or _
        (CAMERA_NAME = "CALTADEX-16KACL") Or _
        (CAMERA_NAME = "CALTADEX-8K7ACL") Then
            ' These four models have no selectable control mode, so both mode buttons are disabled
            ' and the whole "model" reply is stored in CAMERA_NO instead.
            RadioButton1.Enabled = False
            RadioButton2.Enabled = False
            send_com("model", READ_DATA)
            CAMERA_NO = READ_DATA
        Else
            send_com("ctrl", READ_DATA)
            ' The ctrl reply is cut to three characters and an exact "NG" is tested first, because
            ' the later comparisons with 0 and 1 convert the text to a number. For example "1"
            ' checks RadioButton2, and any other value clears both buttons.
            cam_stat = Microsoft.VisualBasic.Mid$(READ_DATA, 1, 3)
            If (cam_stat = "NG") Then
                RadioButton1.Checked = False
                RadioButton2.Checked = False
            ElseIf (cam_stat = 0) Then
                ' Setting Checked from code raises the CheckedChanged handlers below whenever the
                ' state actually changes, so restoring these buttons can also send ctrl=0 or
                ' ctrl=1 back to the camera.
                RadioButton1.Checked = True
                RadioButton2.Checked = False
            ElseIf (cam_stat = 1) Then
                RadioButton1.Checked = False
                RadioButton2.Checked = True
            Else
                RadioButton1.Checked = False
                RadioButton2.Checked = False
            End If
        End If
        '-------------------------------bit
        send_com("bit", READ_DATA)
        ' The bit reply is cut to two characters. After the "NG" test, a numeric 8 checks
        ' RadioButton3 and 10 checks RadioButton4, and both changes send bit commands through the
        ' handlers below.
        cam_stat = Microsoft.VisualBasic.Mid$(READ_DATA, 1, 2)
        If (cam_stat = "NG") Then
            RadioButton3.Checked = False
            RadioButton4.Checked = False
        ElseIf (cam_stat = 8) Then
            RadioButton3.Checked = True
            RadioButton4.Checked = False
        ElseIf (cam_stat = 10) Then
            RadioButton3.Checked = False
            RadioButton4.Checked = True
        Else
            RadioButton3.Checked = False
            RadioButton4.Checked = False
        End If

        Call gain_ini()

        ' Offsets are read only for non-CMOS cameras other than CALTADEX-7400RCL; the empty Then
        ' branch is the CMOS case.
        If CMOS_CAMERA = 1 Then
        Else
            If CAMERA_NAME <> "CALTADEX-7400RCL" Then

                '----------------------------offset
                send_com("ch1offset", READ_DATA)
                ' Each offset reply is cut to three characters and assigned straight to a track
                ' bar. It must convert to an integer inside that bar's Minimum to Maximum range,
                ' or the assignment raises an exception. The label shows the same text.
                cam_stat = Microsoft.VisualBasic.Mid$(READ_DATA, 1, 3)
                offset_TrackBar1.Value = cam_stat
                off_dat_Label1.Text = cam_stat

                send_com("ch2offset", READ_DATA)
                cam_stat = Microsoft.VisualBasic.Mid$(READ_DATA, 1, 3)
                offset_TrackBar2.Value = cam_stat
                off_dat_Label2.Text = cam_stat

                ' CAMERA_TAP selects how many channels are read. Up to 2 reads ch1 and ch2, 3 adds
                ' one more, 4 reads ch1 to ch4, 5 or 6 read ch1 to ch6, and 7 or more read ch1 to
                ' ch12. For example, CAMERA_TAP = 6 reads six offsets.
                If (CAMERA_TAP >= 3) Then
                    ' For TLC-2098CLD the third read goes to channel 4's controls instead of
                    ' channel 3's, so with CAMERA_TAP = 3 that model fills ch1, ch2 and ch4.
                    If (CAMERA_NAME = "TLC-2098CLD") Then
                        send_com("ch4offset", READ_DATA)
                        cam_stat = Microsoft.VisualBasic.Mid$(READ_DATA, 1, 3)
                        offset_TrackBar4.Value = cam_stat
                        off_dat_Label4.Text = cam_stat
                    Else
                        send_com("ch3offset", READ_DATA)
                        cam_stat = Microsoft.VisualBasic.Mid$(READ_DATA, 1, 3)
                        offset_TrackBar3.Value = cam_stat
                        off_dat_Label3.Text = cam_stat
                    End If
                    If (CAMERA_TAP >= 4) Then
                        send_com("ch4offset", READ_DATA)
                        cam_stat = Microsoft.VisualBasic.Mid$(READ_DATA, 1, 3)
                        offset_TrackBar4.Value = cam_stat
                        off_dat_Label4.Text = cam_stat
                        If (CAMERA_TAP >= 5) Then
                            send_com("ch5offset", READ_DATA)
                            cam_stat = Microsoft.VisualBasic.Mid$(READ_DATA, 1, 3)
                            offset_TrackBar5.Value = cam_stat
                            off_dat_Label5.Text = cam_stat

                            send_com("ch6offset", READ_DATA)
                            cam_stat = Microsoft.VisualBasic.Mid$(READ_DATA, 1, 3)
                            offset_TrackBar6.Value = cam_stat
                            off_dat_Label6.Text = cam_stat
                        End If
                        If (CAMERA_TAP >= 7) Then

                            send_com("ch7offset", READ_DATA)
                            cam_stat = Microsoft.VisualBasic.Mid$(READ_DATA, 1, 3)
                            offset_TrackBar7.Value = cam_stat
                            off_dat_Label7.Text = cam_stat
                            send_com("ch8offset", READ_DATA)
                            cam_stat = Microsoft.VisualBasic.Mid$(READ_DATA, 1, 3)
                            offset_TrackBar8.Value = cam_stat
                            off_dat_Label8.Text = cam_stat
                            send_com("ch9offset", READ_DATA)
                            cam_stat = Microsoft.VisualBasic.Mid$(READ_DATA, 1, 3)
                            offset_TrackBar9.Value = cam_stat
                            off_dat_Label9.Text = cam_stat
                            send_com("ch10offset", READ_DATA)
                            cam_stat = Microsoft.VisualBasic.Mid$(READ_DATA, 1, 3)
                            offset_TrackBar10.Value = cam_stat
                            off_dat_Label10.Text = cam_stat
                            send_com("ch11offset", READ_DATA)
                            cam_stat = Microsoft.VisualBasic.Mid$(READ_DATA, 1, 3)
                            offset_TrackBar11.Value = cam_stat
                            off_dat_Label11.Text = cam_stat
                            send_com("ch12offset", READ_DATA)
                            cam_stat = Microsoft.VisualBasic.Mid$(READ_DATA, 1, 3)
                            offset_TrackBar12.Value = cam_stat
                            off_dat_Label12.Text = cam_stat
                        End If
                    End If
                End If
            End If
        End If
        ' replace holds the digits-only form of a reply and is reused by the gap and exposure
        ' reads below.
        Dim replace As String
        If (CAMERA_NAME = "TLC-7500CLD") Then

            send_com("rgb_on", READ_DATA)
            ' The whole rgb_on reply is compared with 1 after numeric conversion. Only a match
            ' enables gap_Group; otherwise the group is left as it was.
            cam_stat = READ_DATA
            If (cam_stat = 1) Then
                gap_Group.Enabled = True
            End If

            send_com("rgb_ldelay", READ_DATA)
            ' Two characters of the delay reply, stripped of anything but digits, feed both the
            ' label and the scroll bar. For example, "7" followed by a carriage return becomes
            ' "7".
            cam_stat = Microsoft.VisualBasic.Mid$(READ_DATA, 1, 2)
            replace = System.Text.RegularExpressions.Regex.Replace(cam_stat, "[^0-9]", "")
            gap_Label.Text = replace
            gap_ScrollBar.Value = replace
        End If

        '-------------------------------expose
        send_com("expt", READ_DATA)
        ' Exposure replies keep three characters and then drop non-digits, so "45" plus a line end
        ' becomes "45", while a four-digit reply would be cut to its first three digits.
        cam_stat = Microsoft.VisualBasic.Mid$(READ_DATA, 1, 3)
        replace = System.Text.RegularExpressions.Regex.Replace(cam_stat, "[^0-9]", "")
        expt_Label.Text = replace
        exposureScrollBar.Value = replace

        ' Same trimming rule as expt, applied to the second exposure scroll bar.
        send_com("explt", READ_DATA)
        cam_stat = Microsoft.VisualBasic.Mid$(READ_DATA, 1, 3)
        replace = System.Text.RegularExpressions.Regex.Replace(cam_stat, "[^0-9]", "")
        explt_Label.Text = replace
        exposureScrollBar2.Value = replace

        If (CAMERA_NAME = "CALTADEX-16K5CL") Or _
           (CAMERA_NAME = "TLC-16K5CL") Or _
           (CAMERA_NAME = "TLC-16K5FBL") Then
            ' For the three 16K5 names, the cyctn and exptn replies are shown whole in the text
            ' boxes, without trimming.
            send_com("cyctn", READ_DATA)
            Scan_TextBox.Text = READ_DATA
            send_com("exptn", READ_DATA)
            EXpo_TextBox.Text = READ_DATA
        End If
        Call Sync_and_Expc()

        '--------------------------------------------CMOS
        If (CMOS_CAMERA = 1) Then
            ' CMOS cameras also store scan direction (first character) and speed (first three
            ' characters) in SCAN_DIR_STATE and SPEED_STATE; no control is updated here.
            send_com("scan_dir", READ_DATA)
            cam_stat = Microsoft.VisualBasic.Mid$(READ_DATA, 1, 1)
            SCAN_DIR_STATE = cam_stat
            send_com("speed", READ_DATA)
            cam_stat = Microsoft.VisualBasic.Mid$(READ_DATA, 1, 3)
            SPEED_STATE = cam_stat
        End If
        Label2.ForeColor = Color.Black
        Label2.Text = "OK"
    End Sub

    ''' <summary>
    ''' Probes the serial route without keeping it open. With API_COM = 1 it initialises through
    ''' clSerialInit and closes the returned handle at once; otherwise it opens SerialPort1 on
    ''' COM_NO and closes it again.
    ''' </summary>
    Private Sub Com_ini()
        Dim comport, comphandle As UInt32

        If (API_COM = 1) Then
            ' The init result stays in the shared COM_ERROR. Only 10005 is acted on, with a
            ' message, and every other code falls through silently.
            COM_ERROR = clSerialInit(comport, comphandle)
            clSerialClose(comphandle)
            Select Case COM_ERROR

                Case 10005
                    MsgBox("not valid")
                    Exit Sub

                Case Else
                    ' NG
            End Select
        Else
            Try '指定ポートを開く
                SerialPort1.PortName = COM_NO
                ' Closing first lets Open run even when the port was left open. An open failure,
                ' such as a busy or invalid port name, is reported in a message box instead of
                ' propagating.
                If SerialPort1.IsOpen Then
                    SerialPort1.Close()
                End If
                SerialPort1.Open()
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Error")
            End Try
            ' The port is closed whether or not the open succeeded, so nothing is left open when
            ' Com_ini returns.
            If SerialPort1.IsOpen Then
                SerialPort1.Close()
            End If

        End If


    End Sub
    ''' <summary>
    ''' Repeats only the connection check. On "OK" the title becomes CAMERA_NAME, whereas Cam_ini
    ''' uses CAMERA_TITLE; otherwise the title and Label2 show the failure text. No settings are
    ''' re-read.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim cam_stat As String
        send_com("check", READ_DATA)
        cam_stat = Microsoft.VisualBasic.Mid$(READ_DATA, 1, 2)
        If (cam_stat = "OK") Then
            Me.Text = CAMERA_NAME
        Else
            Me.Text = "Camera not conected"
            Label2.Text = "Camera not conected"
        End If

    End Sub
    ''' <summary>
    ''' Captures the camera's sync and expc states, one character each, into SYNC_STATE and
    ''' EXPC_STATE, then reruns Cam_ini. The ADC-gain and again handlers branch on these fields, so
    ''' they act on whatever was read most recently.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim cam_stat As String

        send_com("sync", READ_DATA)
        cam_stat = Microsoft.VisualBasic.Mid$(READ_DATA, 1, 1)
        ' expt_Label briefly shows each state, but a successful Cam_ini overwrites it with the
        ' exposure reading.
        expt_Label.Text = cam_stat
        SYNC_STATE = cam_stat
        send_com("expc", READ_DATA)
        cam_stat = Microsoft.VisualBasic.Mid$(READ_DATA, 1, 1)

        expt_Label.Text = cam_stat
        EXPC_STATE = cam_stat

        Call Cam_ini()
    End Sub
    ''' <summary>
    ''' CheckedChanged fires both when a button becomes checked and when it is cleared, so switching
    ''' between the two mode buttons runs both handlers and sends both ctrl=0 and ctrl=1. The reply
    ''' left in READ_DATA is not inspected.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        send_com("ctrl=0", READ_DATA)
    End Sub
    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        send_com("ctrl=1", READ_DATA)
    End Sub

    ''' <summary>
    ''' The bit-depth buttons follow the same rule and send bit=8 or bit=10 on every state change,
    ''' including changes made by Cam_ini.
    ''' </summary>
    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
        send_com("bit=8", READ_DATA)
    End Sub
    Private Sub RadioButton4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton4.CheckedChanged
        send_com("bit=10", READ_DATA)
    End Sub
    ''' <summary>
    ''' Individual mode refreshes the per-channel gains through gain_ini, re-enables both gain group
    ''' boxes and hides the batch panel.
    ''' </summary>
    Private Sub BreakUPButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BreakUPButton.CheckedChanged
        Call gain_ini()
        gainGroupBox.Enabled = True
        gainGroupBox2.Enabled = True
        BachGroupBox.Visible = False
    End Sub
    ''' <summary>
    ''' Batch mode loads values through get_gaindata, locks the per-channel gain boxes and shows
    ''' BachGroupBox, whose buttons call send_gaindata.
    ''' </summary>
    Private Sub BachRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BachRadioButton.CheckedChanged
        Call get_gaindata()
        gainGroupBox.Enabled = False
        gainGroupBox2.Enabled = False

        BachGroupBox.Visible = True
    End Sub
    ''' <summary>
    ''' Each channel scroll handler puts GAIN_POS between "chNgain" and the value; for example,
    ''' channel 1 with GAIN_POS "2" and value 120 gives "ch1gain2=120". The value is then mirrored
    ''' into the text box. Scroll is raised only by user movement, not when code sets Value, so the
    ''' Enter-key handlers below do not cause a second send.
    ''' </summary>
    Private Sub gain_ScrollBar1_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles gain_ScrollBar1.Scroll
        Dim gain_value As String
        gain_value = gain_ScrollBar1.Value
        send_com("ch1gain" & GAIN_POS & "=" & gain_value, READ_DATA)
        gain1_text.Text = gain_value
    End Sub
    Private Sub gain_ScrollBar2_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles gain_ScrollBar2.Scroll
        Dim gain_value As String
        gain_value = gain_ScrollBar2.Value
        send_com("ch2gain" & GAIN_POS & "=" & gain_value, READ_DATA)
        gain2_text.Text = gain_value
    End Sub
    Private Sub gain_ScrollBar3_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles gain_ScrollBar3.Scroll
        Dim gain_value As String
        gain_value = gain_ScrollBar3.Value
        send_com("ch3gain" & GAIN_POS & "=" & gain_value, READ_DATA)
        gain3_text.Text = gain_value
    End Sub
    Private Sub gain_ScrollBar4_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles gain_ScrollBar4.Scroll
        Dim gain_value As String
        gain_value = gain_ScrollBar4.Value
        send_com("ch4gain" & GAIN_POS & "=" & gain_value, READ_DATA)
        gain4_text.Text = gain_value
    End Sub
    Private Sub gain_ScrollBar5_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles gain_ScrollBar5.Scroll
        Dim gain_value As String
        gain_value = gain_ScrollBar5.Value
        send_com("ch5gain" & GAIN_POS & "=" & gain_value, READ_DATA)
        gain5_text.Text = gain_value
    End Sub
    Private Sub gain_ScrollBar6_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles gain_ScrollBar6.Scroll
        Dim gain_value As String
        gain_value = gain_ScrollBar6.Value
        send_com("ch6gain" & GAIN_POS & "=" & gain_value, READ_DATA)
        gain6_text.Text = gain_value
    End Sub
    Private Sub gain_ScrollBar7_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles gain_ScrollBar7.Scroll
        Dim gain_value As String
        gain_value = gain_ScrollBar7.Value
        send_com("ch7gain" & GAIN_POS & "=" & gain_value, READ_DATA)
        gain7_text.Text = gain_value
    End Sub
    Private Sub gain_ScrollBar8_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles gain_ScrollBar8.Scroll
        Dim gain_value As String
        gain_value = gain_ScrollBar8.Value
        send_com("ch8gain" & GAIN_POS & "=" & gain_value, READ_DATA)
        gain8_text.Text = gain_value
    End Sub
    Private Sub gain_ScrollBar9_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles gain_ScrollBar9.Scroll
        Dim gain_value As String
        gain_value = gain_ScrollBar9.Value
        send_com("ch9gain" & GAIN_POS & "=" & gain_value, READ_DATA)
        gain9_text.Text = gain_value
    End Sub
    Private Sub gain_ScrollBar10_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles gain_ScrollBar10.Scroll
        Dim gain_value As String
        gain_value = gain_ScrollBar10.Value
        send_com("ch10gain" & GAIN_POS & "=" & gain_value, READ_DATA)
        gain10_text.Text = gain_value
    End Sub
    Private Sub gain_ScrollBar11_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles gain_ScrollBar11.Scroll
        Dim gain_value As String
        gain_value = gain_ScrollBar11.Value
        send_com("ch11gain" & GAIN_POS & "=" & gain_value, READ_DATA)
        gain11_text.Text = gain_value
    End Sub
    ''' <summary>
    ''' Channel 12 is the last scroll handler. Channels 7 to 12 correspond to the offsets Cam_ini
    ''' reads when CAMERA_TAP is 7 or more.
    ''' </summary>
    Private Sub gain_ScrollBar12_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles gain_ScrollBar12.Scroll
        Dim gain_value As String
        gain_value = gain_ScrollBar12.Value
        send_com("ch12gain" & GAIN_POS & "=" & gain_value, READ_DATA)
        gain12_text.Text = gain_value
    End Sub
    ''' <summary>
    ''' ADC gain is sent as logrl=value. The four 16K5 names send it directly. For other cameras
    ''' with SYNC_STATE "1", the write is wrapped: sync=2 and expc=0 first, then logrl, then sync=1
    ''' and expc restored. With any other SYNC_STATE it is sent directly.
    ''' </summary>
    Private Sub adcgainScrollBar_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles adcgainScrollBar.Scroll
        Dim gain_value As String
        If (CAMERA_NAME = "CALTADEX-16K5CL") Or _
        (CAMERA_NAME = "TLC-16K5CL") Or _
        (CAMERA_NAME = "CALTADEX-16K5FBL") Or _
         (CAMERA_NAME = "TLC-16K5FBL") Then
            gain_value = adcgainScrollBar.Value
            send_com("logrl=" & gain_value, READ_DATA)
            adcgain_Text.Text = gain_value

        ElseIf (SYNC_STATE = "1") Then
            ' EXPC_STATE is sent back verbatim during the restore, so "1" yields expc=1. It must
            ' therefore already hold the state captured by Button2_Click.
            send_com("sync=2", READ_DATA)
            send_com("expc=0", READ_DATA)

            gain_value = adcgainScrollBar.Value
            send_com("logrl=" & gain_value, READ_DATA)
            adcgain_Text.Text = gain_value
            send_com("sync=1", READ_DATA)
            send_com("expc=" & EXPC_STATE, READ_DATA)
        Else
            gain_value = adcgainScrollBar.Value
            send_com("logrl=" & gain_value, READ_DATA)
            adcgain_Text.Text = gain_value

        End If

    End Sub
    ''' <summary>
    ''' Selects analog gain 0, using the same sync/expc wrap as the ADC gain handler when SYNC_STATE
    ''' is "1". The handler also runs when the button is cleared, so moving to again1 sends again=0
    ''' too.
    ''' </summary>
    Private Sub again0_Button_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles again0_Button.CheckedChanged
        If (SYNC_STATE = "1") Then
            send_com("sync=2", READ_DATA)
            send_com("expc=0", READ_DATA)
            send_com("again=0", READ_DATA)
            send_com("sync=1", READ_DATA)
            send_com("expc=" & EXPC_STATE, READ_DATA)
        Else
            send_com("again=0", READ_DATA)
        End If

    End Sub
    ''' <summary>
    ''' Mirror of the again0 handler for analog gain 1, with the same wrap and the same clear-time
    ''' firing.
    ''' </summary>
    Private Sub again1_Button_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles again1_Button.CheckedChanged
        If (SYNC_STATE = "1") Then
            send_com("sync=2", READ_DATA)
            send_com("expc=0", READ_DATA)
            send_com("again=1", READ_DATA)
            send_com("sync=1", READ_DATA)
            send_com("expc=" & EXPC_STATE, READ_DATA)
        Else
            send_com("again=1", READ_DATA)
        End If

    End Sub
    ''' <summary>
    ''' The batch buttons pass send_gaindata an operation code and a step. The codes are 0 plus, 1
    ''' minus, 2 and 3 red add and sub, 4 and 5 green add and sub, and 6 and 7 blue add and sub. The
    ''' step is 10 when step10_RadioButton is checked and 1 otherwise.
    ''' </summary>
    Private Sub plus_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles plus_Button.Click

        If (step10_RadioButton.Checked = True) Then
            send_gaindata(0, 10)
        Else
            send_gaindata(0, 1)
        End If
    End Sub
    Private Sub minus_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles minus_Button.Click
        If (step10_RadioButton.Checked = True) Then
            send_gaindata(1, 10)
        Else
            send_gaindata(1, 1)
        End If
    End Sub
    Private Sub Bule_sub_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bule_sub_Button.Click
        If (step10_RadioButton.Checked = True) Then
            send_gaindata(7, 10)
        Else
            send_gaindata(7, 1)
        End If
    End Sub
    Private Sub Bule_add_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bule_add_Button.Click
        If (step10_RadioButton.Checked = True) Then
            send_gaindata(6, 10)
        Else
            send_gaindata(6, 1)
        End If
    End Sub
    Private Sub Green_sub_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Green_sub_Button.Click
        If (step10_RadioButton.Checked = True) Then
            send_gaindata(5, 10)
        Else
            send_gaindata(5, 1)
        End If
    End Sub
    Private Sub Green_add_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Green_add_Button.Click
        If (step10_RadioButton.Checked = True) Then
            send_gaindata(4, 10)
        Else
            send_gaindata(4, 1)
        End If
    End Sub
    Private Sub Red_sub_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Red_sub_Button.Click
        If (step10_RadioButton.Checked = True) Then
            send_gaindata(3, 10)
        Else
            send_gaindata(3, 1)
        End If
    End Sub
    Private Sub Red_add_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Red_add_Button.Click
        If (step10_RadioButton.Checked = True) Then
            send_gaindata(2, 10)
        Else
            send_gaindata(2, 1)
        End If
    End Sub

    ''' <summary>
    ''' Applies the text in gainpos1_TextBox, cut to its first three characters (so "1234" becomes
    ''' "123"), then shows the resulting multiplier. CALTADEX-8500CL and every model other than
    ''' CALTADEX-16000CL send it as ch1gain1.
    ''' </summary>
    Private Sub D1_gain_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles D1_gain_Button.Click
        Dim gain_value As String
        Dim str_adc As String
        gain_value = gainpos1_TextBox.Text
        gain_value = Microsoft.VisualBasic.Mid$(gain_value, 1, 3)
        If (CAMERA_NAME = "CALTADEX-8500CL") Then
            send_com("ch1gain1=" & gain_value, READ_DATA)
        ElseIf (CAMERA_NAME = "CALTADEX-16000CL") Then
            ' For CALTADEX-16000CL the gain position is re-read first, one character into the
            ' shared GAIN_POS that the per-channel scroll and text handlers also use. The value is
            ' then written to channels one to eight with send_com_wait.
            send_com("gainpos", READ_DATA)
            GAIN_POS = Microsoft.VisualBasic.Mid$(READ_DATA, 1, 1)
            send_com_wait("ch1gain" & GAIN_POS & "=" & gain_value)
            send_com_wait("ch2gain" & GAIN_POS & "=" & gain_value)
            send_com_wait("ch3gain" & GAIN_POS & "=" & gain_value)
            send_com_wait("ch4gain" & GAIN_POS & "=" & gain_value)
            send_com_wait("ch5gain" & GAIN_POS & "=" & gain_value)
            send_com_wait("ch5gain" & GAIN_POS & "=" & gain_value)
            send_com_wait("ch6gain" & GAIN_POS & "=" & gain_value)
            send_com_wait("ch7gain" & GAIN_POS & "=" & gain_value)
            send_com_wait("ch8gain" & GAIN_POS & "=" & gain_value)
        Else
            send_com("ch1gain1=" & gain_value, READ_DATA)
        End If

        ' The displayed multiplier depends on the model. Gain 64 gives 1 + 0.0156 × 64 = 1.9984
        ' for the two 16K5CL names, 1 + 64 / 64 = 2 for TLC-4K7ACL, and 1 + 0.125 × 64 = 9 for all
        ' others. The arithmetic converts the text to a number, so non-numeric text raises an
        ' exception here.
        If (CAMERA_NAME = "CALTADEX-16K5CL") Or _
         (CAMERA_NAME = "TLC-16K5CL") Then
            str_adc = 1 + 0.0156 * gain_value
        ElseIf (CAMERA_NAME = "TLC-4K7ACL") Then
            str_adc = 1 + gain_value / 64
        Else
            str_adc = 1 + 0.125 * gain_value
        End If
        ' str_adc is a String, so the numeric result is turned into text and the suffix is
        ' concatenated onto it, for example "9" followed by the suffix.
        adc1_gain_mlc.Text = str_adc + "倍"
    End Sub

    ''' <summary>
    ''' On Enter, sends ch1gain1 with the full, untrimmed text. On every key it refreshes the
    ''' multiplier with the fixed 0.125 factor, whatever the model. KeyDown runs before the key
    ''' changes Text, so the preview reflects the text as it stood before this keystroke. IsNumeric
    ''' guards the arithmetic.
    ''' </summary>
    Private Sub gainpos1_TextBox_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gainpos1_TextBox.KeyDown
        Dim gain_value As String
        Dim str_adc As String
        gain_value = gainpos1_TextBox.Text
        If e.KeyCode = Windows.Forms.Keys.Return Then
            send_com("ch1gain1=" & gain_value, READ_DATA)
        End If
        If IsNumeric(gain_value) Then
            str_adc = 1 + 0.125 * gain_value
            adc1_gain_mlc.Text = str_adc + "倍"
        End If
    End Sub

    ''' <summary>
    ''' On Enter, moves the ADC scroll bar to the typed value and sends logrl directly, without the
    ''' model checks or sync/expc wrap used by adcgainScrollBar_Scroll. The text must convert to an
    ''' integer within the scroll bar's range, or setting Value raises an exception before anything
    ''' is sent.
    ''' </summary>
    Private Sub adcgain_Text_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles adcgain_Text.KeyDown
        Dim gain_value As String
        gain_value = adcgain_Text.Text
        If e.KeyCode = Windows.Forms.Keys.Return Then
            adcgainScrollBar.Value = adcgain_Text.Text
            send_com("logrl=" & gain_value, READ_DATA)
        End If
    End Sub

    ''' <summary>
    ''' On Enter, moves the channel's scroll bar to the typed text and sends the same chNgain
    ''' command as the scroll handler, with the current GAIN_POS. The range check on Value happens
    ''' first, so an out-of-range number sends nothing.
    ''' </summary>
    Private Sub gain1_text_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gain1_text.KeyDown
        Dim gain_value As String
        gain_value = gain1_text.Text
        If e.KeyCode = Windows.Forms.Keys.Return Then
            gain_ScrollBar1.Value = gain1_text.Text
            send_com("ch1gain" & GAIN_POS & "=" & gain_value, READ_DATA)
        End If
    End Sub
    Private Sub gain2_text_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gain2_text.KeyDown
        Dim gain_value As String
        gain_value = gain2_text.Text
        If e.KeyCode = Windows.Forms.Keys.Return Then
            gain_ScrollBar2.Value = gain2_text.Text
            send_com("ch2gain" & GAIN_POS & "=" & gain_value, READ_DATA)
        End If
    End Sub
    Private Sub gain3_text_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gain3_text.KeyDown
        Dim gain_value As String
        gain_value = gain3_text.Text
        If e.KeyCode = Windows.Forms.Keys.Return Then
            gain_ScrollBar3.Value = gain3_text.Text
            send_com("ch3gain" & GAIN_POS & "=" & gain_value, READ_DATA)
        End If
    End Sub
    Private Sub gain4_text_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gain4_text.KeyDown
        Dim gain_value As String
        gain_value = gain4_text.Text
        If e.KeyCode = Windows.Forms.Keys.Return Then
            gain_ScrollBar4.Value = gain4_text.Text
            send_com("ch4gain" & GAIN_POS & "=" & gain_value, READ_DATA)
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as the channel 1 text handler; only the channel number and controls differ.
    ''' </summary>
    Private Sub gain5_text_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gain5_text.KeyDown
        Dim gain_value As String
        gain_value = gain5_text.Text
        If e.KeyCode = Windows.Forms.Keys.Return Then
            gain_ScrollBar5.Value = gain5_text.Text
            send_com("ch5gain" & GAIN_POS & "=" & gain_value, READ_DATA)
        End If
    End Sub
    Private Sub gain6_text_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gain6_text.KeyDown
        Dim gain_value As String
        gain_value = gain6_text.Text
        If e.KeyCode = Windows.Forms.Keys.Return Then
            gain_ScrollBar6.Value = gain6_text.Text
            send_com("ch6gain" & GAIN_POS & "=" & gain_value, READ_DATA)
        End If
    End Sub

End Class
