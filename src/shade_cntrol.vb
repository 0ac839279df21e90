''' <summary>
''' Runs a camera's shading (flat-field) calibration from a form by sending text commands through
''' send_com and send_com_wait, and picks the command sequence by CAMERA_NAME and CMOS_CAMERA. On
''' load, the form reads the current dark target, the gray target and, on CMOS cameras, a gain value
''' into its controls. Button1 sends the dark target and runs the dark capture once the user
''' confirms the lens is capped. Button2 sends the gray target and runs the bright capture once the
''' cap is off. Both buttons set ffc_flg so that FFC_Timer polls "busy" until the capture is done.
''' Button3 clears gray data, the radio buttons choose a shd_mask value, and Button4 cancels.
''' </summary>
Public Class shade_cntrol
    Private s6_dat As String
    Private s5_dat As String
    Private ch_gain_dat As String
    Private ffc_flg As String
    Private mask_flg As String

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Setting the flag to 1 makes FFC_Timer_Tick poll the camera; while it is 0, a tick only
        ' clears it again.
        ffc_flg = 1
        ' For this model the form closes right after the capture command and the timer is never
        ' started.
        If CAMERA_NAME = "TLC-7500CLD" Then   ''' 7500CLD

            s6_dat = dark_TextBox.Text
            Call send_com("shd_to=" + s6_dat, READ_DATA)

            If MessageBox.Show("Then put a cap the lens.", "Check!!", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                Call send_com("shade=6", READ_DATA)
                Me.Close()
            End If


        Else
            s6_dat = dark_TextBox.Text
            Call send_com_wait("shd_to=" + s6_dat)
            ' The same four model names are tested in several handlers, and these models share one
            ' shading path.
            If CAMERA_NAME = "CALTADEX-16K5CL" Or CAMERA_NAME = "TLC-16K5CL" Or CAMERA_NAME = "CALTADEX-16K5FBL" Or CAMERA_NAME = "TLC-16K5FBL" Then  ''CALTADEX-16K5CL

                If MessageBox.Show("Then put a cap the lens.", "Check!!", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                    Call send_com("shade=1", READ_DATA)
                    Call send_com("shade=6", READ_DATA)
                End If
            Else

                If MessageBox.Show("Then put a cap the lens.", "Check!!", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                    ' Other models get this fixed sequence before the final "shade=6": shade 0,
                    ' then 4, shd_go 1, shd_dat 0, then shd_set.
                    Call send_com("shade=0", READ_DATA)

                    Call send_com("shade=4", READ_DATA)
                    Call send_com("shd_go=1", READ_DATA)
                    Call send_com("shd_dat=0", READ_DATA)
                    Call send_com("shd_set", READ_DATA)

                    Call send_com_wait("shade=6")

                End If
            End If
            ' The timer starts even if the user answered No above. Tick only polls for the four
            ' listed models.
            FFC_Timer.Enabled = True
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        Dim A As String
        Dim B As String
        Dim Temp_num As Byte

        Dim D As String

        ffc_flg = 1

        s5_dat = gray_TextBox.Text

        ' D keeps the gray value as typed, because s5_dat may be replaced by the gain-scaled value
        ' below.
        D = gray_TextBox.Text

        ' The empty Then branch means the four listed models send the gray target unscaled.
        If CAMERA_NAME = "CALTADEX-16K5CL" Or CAMERA_NAME = "TLC-16K5CL" Or CAMERA_NAME = "CALTADEX-16K5FBL" Or CAMERA_NAME = "TLC-16K5FBL" Then

        Else

            If CMOS_CAMERA = 1 Then

                ' gainpos_Label.Text holds the digits read from the ch1gain reply in Load and is
                ' converted to a number here.
                If gainpos_Label.Text > 0 Then
                    ' The gain factor is 1 plus one eighth per gain step. For example, a label of
                    ' 8 gives A = 2.
                    A = 1 + gainpos_Label.Text * 0.125

                    ' Storing the quotient in a Byte rounds it to a whole number in 0–255. For
                    ' example, 200 / 2 gives 100, and 150 / 1.5 gives 100.
                    Temp_num = s5_dat / A
                    s5_dat = Temp_num

                End If
            End If

        End If


        Call send_com_wait("shd_tg=" + s5_dat)

        If MessageBox.Show("Remove the lens cap.", "Check!!", MessageBoxButtons.YesNo) = DialogResult.Yes Then

            If CAMERA_NAME = "TLC-7500CLD" Then
                Call send_com("shade=5", READ_DATA)

            ElseIf CAMERA_NAME = "CALTADEX-16K5CL" Or CAMERA_NAME = "TLC-16K5CL" Or CAMERA_NAME = "CALTADEX-16K5FBL" Or CAMERA_NAME = "TLC-16K5FBL" Then
                Call send_com("shade=5", READ_DATA)
            Else

                Call send_com_wait("shade=5")

            End If
            ' Checks the first two characters of READ_DATA. "NG" closes the form, and "OK" turns
            ' shading back on with "shade=1".
            If CMOS_CAMERA = 1 Then

                A = Mid(READ_DATA, 1, 2)
                If A = "NG" Then
                    Me.Close()

                ElseIf A = "OK" Then

                    Call send_com_wait("shade=1")

                End If

            ElseIf CAMERA_NAME = "TLC-7300UCL" Then

                A = Mid(READ_DATA, 1, 2)
                If A = "NG" Then
                    Me.Close()

                ElseIf A = "OK" Then

                    Call send_com("shade=1", READ_DATA)

                End If

            ElseIf CAMERA_NAME = "CALTADEX-7400UCL" Then

                A = Mid(READ_DATA, 1, 2)
                If A = "NG" Then
                    Me.Close()

                ElseIf A = "OK" Then

                    Call send_com("shade=1", READ_DATA)

                End If

            End If
            If CAMERA_NAME = "TLC-7500CLD" Then  '' 7500CLD
                shd_wait_Label.Text = vbCrLf
            End If
        End If
        ' Restores the camera's gray target to the unscaled value the user typed, after the scaled
        ' value was used for the capture.
        If CMOS_CAMERA = 1 Then
            Call send_com("shd_tg=" + D, READ_DATA)
        End If


        If CAMERA_NAME = "CALTADEX-16K5CL" Or CAMERA_NAME = "TLC-16K5CL" Or CAMERA_NAME = "CALTADEX-16K5FBL" Or CAMERA_NAME = "TLC-16K5FBL" Then

            ' This runs whether or not the user confirmed the lens prompt.
            Call send_com("shade=1", READ_DATA)

        End If


        FFC_Timer.Enabled = True

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        ' OK_CANCEL is a shared global that other code can read. Stopping the timer first prevents
        ' a tick after close.
        OK_CANCEL = "CANCEL"
        FFC_Timer.Enabled = False

        Me.Close()

    End Sub

    Private Sub shade_cntrol_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Clearing the flag means an early timer tick does nothing until Button1 or Button2 sets
        ' it.
        ffc_flg = 0
        mask_flg = 0

        Me.FormBorderStyle = FormBorderStyle.FixedSingle
        ' A command with no "=value" is used as a query, and its reply in READ_DATA is shown in
        ' the text box.
        Call send_com("shd_to", READ_DATA)
        s6_dat = READ_DATA

        dark_TextBox.Text = s6_dat

        Call send_com("shd_tg", READ_DATA)
        s5_dat = READ_DATA

        gray_TextBox.Text = s5_dat

        If CMOS_CAMERA = 1 Then

            ' These three models read the active gain position first. Its first character selects
            ' which ch1gain value to show.
            If CAMERA_NAME = "CALTADEX-16000CL" Or CAMERA_NAME = "CALTADEX-16KACL" Or CAMERA_NAME = "CALTADEX-8K7ACL" Then
                Call send_com("gainpos", READ_DATA)

                GAIN_POS = Mid(READ_DATA, 1, 1)

                Call send_com("ch1gain" + GAIN_POS, READ_DATA)
                ch_gain_dat = Mid(READ_DATA, 1, 3)
                gainpos_Label.Text = ch_gain_dat
            Else

                Call send_com("ch1gain1", READ_DATA)
                Dim aStr As String = Mid(READ_DATA, 1, 3)
                ' Removes every non-digit from the first three reply characters, so only the
                ' numeric gain reaches the label.
                Dim rStr As String = System.Text.RegularExpressions.Regex.Replace(aStr, "[^0-9]", "")

                'gain数値表示

                ch_gain_dat = rStr
                gainpos_Label.Text = ch_gain_dat
            End If
        Else

            ' Non-CMOS cameras show no gain, so Button2 never scales the gray value for them.
            gainpos_Label.Text = ""
            ch_gain_Label.Text = ""
        End If
        shd_wait_Label.Text = ""
        ' FFC_BANK is a shared global, displayed as is.
        SHD_CN_Label.Text = FFC_BANK

        If CAMERA_NAME = "CALTADEX-16K5CL" Or CAMERA_NAME = "TLC-16K5CL" Or CAMERA_NAME = "CALTADEX-16K5FBL" Or CAMERA_NAME = "TLC-16K5FBL" Then

            ' Resets the mask to 0 so it matches the ALL radio button checked on the next line.
            Call send_com("shd_mask=0", READ_DATA)
            ALL_RadioButton.Checked = True

        End If

    End Sub

    Private Sub Button3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        Dim A As String

        If CAMERA_NAME = "TLC-7500CLD" Then   ''' 7500CLD


            ' Each fixed 2.5-second sleep runs on the UI thread, so the form does not respond
            ' during this sequence. The sequence first handles shd_go 1 for channels 0–2, then
            ' shd_go 2 for channels 0–2, and ends with shading back on.
            Call send_com_wait("shd_epcl")
            Threading.Thread.Sleep(2500)

            Call send_com_wait("shd_epld")
            Threading.Thread.Sleep(2500)

            Call send_com_wait("shade=0")
            Call send_com_wait("shade=4")

            Call send_com_wait("shd_go=1")
            Call send_com_wait("shd_dat=0")
            Threading.Thread.Sleep(2500)

            Call send_com_wait("shd_ch=0")

            Call send_com_wait("shd_set")
            Threading.Thread.Sleep(2500)

            Call send_com_wait("shd_ch=1")

            Call send_com_wait("shd_set")
            Threading.Thread.Sleep(2500)

            Call send_com_wait("shd_ch=2")

            Call send_com_wait("shd_set")
            Threading.Thread.Sleep(2500)


            Call send_com_wait("shd_go=2")
            Call send_com_wait("shd_dat=0")
            Threading.Thread.Sleep(2500)

            Call send_com_wait("shd_ch=0")

            Call send_com_wait("shd_set")
            Threading.Thread.Sleep(2500)

            Call send_com_wait("shd_ch=1")
            Call send_com_wait("shd_set")
            Threading.Thread.Sleep(2500)

            Call send_com_wait("shd_ch=2")
            Call send_com_wait("shd_set")
            Threading.Thread.Sleep(2500)


            Call send_com_wait("shade=1")

        Else
            ' This model clears gray data through the shd_go/shd_dat/shd_set sequence instead of
            ' "shd_clg".
            If CAMERA_NAME = "CALTADEX-16000CL" Then
                If MessageBox.Show("To clear the gray data to 0.", "Check!!", MessageBoxButtons.YesNo) = DialogResult.Yes Then

                    Call send_com_wait("shade=0")
                    Call send_com_wait("shade=4")
                    Call send_com_wait("shd_go=1")
                    Call send_com_wait("shd_dat=0")
                    Call send_com_wait("shd_set")

                    Call send_com_wait("shade=1")

                End If

            Else

                If MessageBox.Show("To clear the gray data to 0.", "Check!!", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                    ' Shading is turned off before the clear and back on afterwards, with
                    ' 2.5-second pauses for the camera.
                    Call send_com_wait("shade=0")

                    Call send_com_wait("shd_clg")

                    Threading.Thread.Sleep(2500)

                    Call send_com_wait("shade=1")

                    Threading.Thread.Sleep(2500)

                End If
            End If

        End If
    End Sub

    Private Sub FFC_Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FFC_Timer.Tick
        Dim aStr As String
        Dim rStr As String

        ' ffc_flg is a String, so it is compared with 1 after conversion.
        If ffc_flg = 1 Then


            If CAMERA_NAME = "CALTADEX-16K5CL" Or CAMERA_NAME = "TLC-16K5CL" Or CAMERA_NAME = "CALTADEX-16K5FBL" Or CAMERA_NAME = "TLC-16K5FBL" Then

                Call send_com("busy", READ_DATA)

                ' Keeps only the digits of the first two characters of the "busy" reply. A result
                ' of 0 means the capture has finished.
                aStr = Mid(READ_DATA, 1, 2)

                rStr = System.Text.RegularExpressions.Regex.Replace(aStr, "[^0-9]", "")

                If rStr = 0 Then
                    shd_wait_Label.Text = "OK"

                    ' Stopping the timer here ends polling, and shading is then turned back on.
                    FFC_Timer.Enabled = False

                    Call send_com("shade=1", READ_DATA)

                Else

                    shd_wait_Label.Text = "Please Wait"

                End If
            End If

        Else
            ' Clears the flag so that later ticks stay idle.
            ffc_flg = 0


        End If
    End Sub

    ''' <summary>
    ''' These handlers do not check Checked, so each one also runs when its button is cleared.
    ''' Switching buttons therefore sends both the old and the new mask value.
    ''' </summary>
    Private Sub ALL_RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ALL_RadioButton.CheckedChanged

        Call send_com("shd_mask=0", READ_DATA)

    End Sub

    Private Sub R0_RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles R0_RadioButton.CheckedChanged

        Call send_com("shd_mask=6", READ_DATA)

    End Sub

    Private Sub G1_RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles G1_RadioButton.CheckedChanged

        Call send_com("shd_mask=5", READ_DATA)

    End Sub

    Private Sub B_RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_RadioButton.CheckedChanged

        Call send_com("shd_mask=3", READ_DATA)

    End Sub
End Class
