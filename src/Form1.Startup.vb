' Prepares the main window at startup and fills its controls from the camera over the serial link.
' Form1_Load shows the COM-port and camera-selection dialogs, then calls Form_ini to size the form
' and set control ranges from CAMERA_NAME, and then reads sync and exposure. Every camera exchange
' goes through send_com, which leaves the reply in the shared READ_DATA. Form-wide globals such as
' CAMERA_NAME, CMOS_CAMERA, CAMERA_TAP and GAIN_POS decide which controls and channels are used.
' gain_ini turns fixed-width reply prefixes into scroll-bar values and text, so Form_ini has to
' set the ranges before it runs.
Imports System.Drawing.Drawing2D
Imports System.IO.Ports

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim label_data As String
        ' The same version string goes to both this form and the COM-port dialog, so both windows
        ' show the same text.
        label_data = "TL-Tool Ver.2.11_4N_ES11"
        Label1.Text = label_data

        Com_Port.COM_Ver_Label.Text = label_data
        ' ShowDialog is modal, so Com_ini and everything after it runs only once the port dialog
        ' has closed.
        Com_Port.ShowDialog()  ' Call the COM Port form      

        Com_ini()  ' COMポートの初期化
        ' Reset before the camera dialog. If the dialog closes without a choice, no case in
        ' Form_ini matches and the form keeps the narrow layout.
        CAMERA_NAME = "No Select"
        Camera_Select.ShowDialog()  ' Call the Camera select form      

        ' Form_ini has to run before any reading. It sets the control ranges, and assigning a
        ' Value above Maximum throws ArgumentOutOfRangeException.
        Form_ini()  'フォームの初期設定

        'Syncの読出し
        send_com("sync", READ_DATA)
        ' Only the first character of the reply is kept, so the sync state is compared below as a
        ' one-character string such as "1".
        label_data = Mid(READ_DATA, 1, 1)
        expt_Label.Text = label_data
        SYNC_STATE = label_data

        'Exposureの読み出し
        send_com("expc", READ_DATA)
        ' expt_Label is written again here, so after this line it shows the exposure character and
        ' no longer the sync character.
        label_data = Mid(READ_DATA, 1, 1)
        expt_Label.Text = label_data
        EXPC_STATE = label_data

        ' With external sync on ("1"), the camera is switched to no sync and 0% exposure while
        ' Cam_ini runs. Sync=1 and the saved EXPC_STATE are then written back, so the camera ends
        ' in its starting mode. In this case the exposure group is enabled only when that saved
        ' exposure state is "1".
        If (SYNC_STATE = "1") Then
            send_com("sync=2", READ_DATA) 'No Sync
            send_com("expc=0", READ_DATA) '0%
            Cam_ini()
            send_com("sync=1", READ_DATA) 'ext Sync
            send_com("expc=" + EXPC_STATE, READ_DATA)

            If (EXPC_STATE = "1") Then
                ExposureGroup.Enabled = True
            End If

        Else
            ' Without external sync, Cam_ini runs with the camera's current settings, and the
            ' exposure group is always enabled.
            Cam_ini()
            ExposureGroup.Enabled = True
        End If

        Sync_and_Expc() 'SYNCとExposureの組み合わせをチェック

    End Sub


    ''' <summary>
    ''' Sets the window size, which groups are visible, and every control range for the selected
    ''' model, then runs at most one model-specific routine. It changes only form controls and does
    ''' not talk to the camera.
    ''' </summary>
    Private Sub Form_ini()
        If (CAMERA_NAME = "TLC-7300UCL") Then
            ' Only TLC-7300UCL gets the 867-pixel width and the second gain and offset groups.
            ' Every other name, including "No Select", gets the 620-pixel layout.
            Size = New System.Drawing.Size(867, 435)    'フォームサイズ              
            gainGroupBox2.Visible = True
            offsetGroupBox2.Visible = True
            Control_ModeGroupBox.Enabled = True
            BachGroupBox.Visible = True
        Else
            Size = New System.Drawing.Size(620, 435)    'フォームサイズ              
            gainGroupBox2.Visible = False
            offsetGroupBox2.Visible = False
            Control_ModeGroupBox.Enabled = False
            BachGroupBox.Visible = False

        End If


        If (CAMERA_NAME = "TLC-7300UCL") Then
            ' A WinForms ScrollBar can only be moved by the user up to Maximum - LargeChange + 1.
            ' Adding LargeChange - 1 therefore makes 1023 the top reachable value. For example,
            ' with LargeChange 10, Maximum is 1032 and the thumb stops at 1023.
            gain_ScrollBar1.Maximum = 1023 + gain_ScrollBar1.LargeChange - 1
            gain_ScrollBar2.Maximum = 1023 + gain_ScrollBar2.LargeChange - 1
            gain_ScrollBar3.Maximum = 1023 + gain_ScrollBar3.LargeChange - 1
            gain_ScrollBar4.Maximum = 1023 + gain_ScrollBar4.LargeChange - 1
            gain_ScrollBar5.Maximum = 1023 + gain_ScrollBar5.LargeChange - 1
            gain_ScrollBar6.Maximum = 1023 + gain_ScrollBar6.LargeChange - 1

            ' Bars 7 to 12 take their LargeChange from bars 1 to 6. Their reachable top is 1023
            ' only while each pair's LargeChange values are equal.
            gain_ScrollBar7.Maximum = 1023 + gain_ScrollBar1.LargeChange - 1
            gain_ScrollBar8.Maximum = 1023 + gain_ScrollBar2.LargeChange - 1
            gain_ScrollBar9.Maximum = 1023 + gain_ScrollBar3.LargeChange - 1
            gain_ScrollBar10.Maximum = 1023 + gain_ScrollBar4.LargeChange - 1
            gain_ScrollBar11.Maximum = 1023 + gain_ScrollBar5.LargeChange - 1
            gain_ScrollBar12.Maximum = 1023 + gain_ScrollBar6.LargeChange - 1

            offset_TrackBar1.Maximum = 60
            offset_TrackBar2.Maximum = 60
            offset_TrackBar3.Maximum = 60
            offset_TrackBar4.Maximum = 60
            offset_TrackBar5.Maximum = 60
            offset_TrackBar6.Maximum = 60


            offset_TrackBar7.Maximum = 60
            offset_TrackBar8.Maximum = 60
            offset_TrackBar9.Maximum = 60
            offset_TrackBar10.Maximum = 60
            offset_TrackBar11.Maximum = 60
            offset_TrackBar12.Maximum = 60

            ' Four characters fit the largest 10-bit gain, 1023. The other branch allows three
            ' characters, which fits 255.
            gain1_text.MaxLength = 4
            gain2_text.MaxLength = 4
            gain3_text.MaxLength = 4
            gain4_text.MaxLength = 4
            gain5_text.MaxLength = 4
            gain6_text.MaxLength = 4

            gain7_text.MaxLength = 4
            gain8_text.MaxLength = 4
            gain9_text.MaxLength = 4
            gain10_text.MaxLength = 4
            gain11_text.MaxLength = 4
            gain12_text.MaxLength = 4

        Else

            gain_ScrollBar1.Maximum = 255 + gain_ScrollBar1.LargeChange - 1
            gain_ScrollBar2.Maximum = 255 + gain_ScrollBar2.LargeChange - 1
            gain_ScrollBar3.Maximum = 255 + gain_ScrollBar3.LargeChange - 1
            gain_ScrollBar4.Maximum = 255 + gain_ScrollBar4.LargeChange - 1
            gain_ScrollBar5.Maximum = 255 + gain_ScrollBar5.LargeChange - 1
            gain_ScrollBar6.Maximum = 255 + gain_ScrollBar6.LargeChange - 1

            ' The ADC gain and channel gain bars get a 0–255 range on every model except
            ' TLC-7300UCL. The 16K5 check below can then narrow the ADC gain range.
            adcgainScrollBar.Maximum = 255 + adcgainScrollBar.LargeChange - 1

            DCH1_gain_HScrollBar.Maximum = 255 + DCH1_gain_HScrollBar.LargeChange - 1
            DCH2_gain_HScrollBar.Maximum = 255 + DCH2_gain_HScrollBar.LargeChange - 1
            DCH3_gain_HScrollBar.Maximum = 255 + DCH3_gain_HScrollBar.LargeChange - 1

            offset_TrackBar1.Maximum = 60
            offset_TrackBar2.Maximum = 60
            offset_TrackBar3.Maximum = 60
            offset_TrackBar4.Maximum = 60
            offset_TrackBar5.Maximum = 60
            offset_TrackBar6.Maximum = 60

            gain1_text.MaxLength = 3
            gain2_text.MaxLength = 3
            gain3_text.MaxLength = 3
            gain4_text.MaxLength = 3
            gain5_text.MaxLength = 3
            gain6_text.MaxLength = 3

            gain7_text.MaxLength = 3
            gain8_text.MaxLength = 3
            gain9_text.MaxLength = 3
            gain10_text.MaxLength = 3
            gain11_text.MaxLength = 3
            gain12_text.MaxLength = 3
        End If

        gap_ScrollBar.Maximum = 20 + gap_ScrollBar.LargeChange - 1

        ' This check comes after the range settings above, so its narrower limits win. For these
        ' names, again reaches 7 and ADC gain reaches 56.
        If (CAMERA_NAME = "TL-16K5CL" Or CAMERA_NAME = "TLC-16K5CL" Or CAMERA_NAME = "TL-16K5FBL" Or CAMERA_NAME = "TLC-16K5FBL") Then
            again_HScrollBar.Maximum = 7 + again_HScrollBar.LargeChange - 1
            adcgainScrollBar.Maximum = 56 + adcgainScrollBar.LargeChange - 1
        End If

        ' Both 8500 menu items are hidden first on every call. Only the per-model routine chosen
        ' below runs afterwards.
        tl8500cl_save_MenuItem.Available = False
        tl8500cl_load_MenuItem.Available = False


        ' A name that matches no case, such as "No Select", runs no model-specific routine.
        ' "TL-16KACL" shares the TL-16000CL routine.
        Select Case CAMERA_NAME
            Case "TLC-7500CLD"
                TL7500CLD_show()
            Case "TL-7400UCL"
                TL7400UCL_show()
            Case "TL-7400RCL"
                TL7400RCL_show()
            Case "TL-5150UCL"
                TL5150UCL_show()
            Case "TLC-2098CLD"
                TLC2098CLD_show()
            Case "TL-16000CL"
                TL16000CL_show()
            Case "TL-16KACL"
                TL16000CL_show()
            Case "TL-8K7ACL"
                TL8K7ACL_show()
            Case "TLC-7300UCL"
                TLC7300UCL_show()
            Case "TL-8500CL"
                TL8500CL_show()
            Case "TLC-4K7ACL"
                TLC4K7ACL_show()
            Case "TL-16K5CL"
                TL16K5CL_show()
            Case "TLC-16K5CL"
                TLC16K5CL_show()
            Case "TLC-16K5FBL"
                TLC16K5FBL_show()
        End Select
    End Sub

    ''' <summary>
    ''' Reads the camera's gains into the controls. CMOS_CAMERA, CAMERA_NAME and CAMERA_TAP choose
    ''' the path, and each path uses its own reply widths and channel layout. Control ranges must
    ''' already be set by Form_ini.
    ''' </summary>
    Private Sub gain_ini()
        Dim label_data As String

        If (CMOS_CAMERA = 1) Then   'CMOS
            If (CAMERA_NAME = "TL-16K5CL" Or CAMERA_NAME = "TLC-16K5CL") Then  '2ch  

                'ADC-GAIN の読出し
                send_com("logrl", READ_DATA)

                ' The two-channel models reply with two characters here, the other CMOS models
                ' with three. The regex drops any non-digit character, so a one-digit value
                ' followed by another character still parses. If no digits are left, CInt gets an
                ' empty string and throws InvalidCastException.
                label_data = Mid(READ_DATA, 1, 2)
                label_data = System.Text.RegularExpressions.Regex.Replace(label_data, "[^0-9]", "")
                adcgainScrollBar.Value = CInt(label_data)
                adcgain_Text.Text = label_data

            Else   '1ch

                'ADC-GAIN の読出し
                send_com("logrl", READ_DATA)

                label_data = Mid(READ_DATA, 1, 3)
                label_data = System.Text.RegularExpressions.Regex.Replace(label_data, "[^0-9]", "")
                adcgainScrollBar.Value = CInt(label_data)
                adcgain_Text.Text = label_data
            End If

            ' For these models the gain position is read as two characters and appended to the
            ' command. A position of "3", for example, sends "ch1gain3". The raw three-character
            ' reply is shown without stripping non-digits.
            If (CAMERA_NAME = "TL-16000CL" Or CAMERA_NAME = "TL-16KACL" Or CAMERA_NAME = "TL-8K7ACL") Then
                'GAIN Posの読出し
                send_com("gainpos", READ_DATA)
                GAIN_POS = Mid(READ_DATA, 1, 2)
                f1_posdat_Label.Text = GAIN_POS


                'GAIN の読出し
                send_com("ch1gain" + GAIN_POS, READ_DATA)
                label_data = Mid(READ_DATA, 1, 3)
                gainpos1_TextBox.Text = label_data

            ElseIf (CAMERA_NAME = "TL-16K5CL") Then
                send_com("ch1gain1", READ_DATA)
                label_data = Mid(READ_DATA, 1, 3)
                label_data = System.Text.RegularExpressions.Regex.Replace(label_data, "[^0-9]", "")
                DCH1_TextBox.Text = label_data
                DCH1_gain_HScrollBar.Value = CInt(label_data)
                ' Turns the raw register value into a gain multiplier. Raw 64 gives 1 + 0.0156 ×
                ' 64 = 1.9984, which is then passed to ToRoundDown with 3. The Double is stored
                ' back into the String variable by implicit conversion.
                label_data = 1 + 0.0156 * CDbl(label_data)
                label_data = ToRoundDown(label_data, 3)
                DCH1_Label.Text = label_data & "倍"

                send_com("ch2gain1", READ_DATA)
                label_data = Mid(READ_DATA, 1, 3)
                label_data = System.Text.RegularExpressions.Regex.Replace(label_data, "[^0-9]", "")
                DCH2_TextBox.Text = label_data
                DCH2_gain_HScrollBar.Value = CInt(label_data)
                label_data = 1 + 0.0156 * CDbl(label_data)
                label_data = ToRoundDown(label_data, 3)
                DCH2_Label.Text = label_data & "倍"

                ' On the 16K5 paths the position label is fixed at "1", matching the "gain1"
                ' suffix used in the commands.
                f1_posdat_Label.Text = "1"

            ElseIf (CAMERA_NAME = "TLC-16K5CL" Or CAMERA_NAME = "TLC-16K5FBL") Then
                send_com("ch1gain1", READ_DATA)
                label_data = Mid(READ_DATA, 1, 3)
                label_data = System.Text.RegularExpressions.Regex.Replace(label_data, "[^0-9]", "")
                DCH1_TextBox.Text = label_data
                DCH1_gain_HScrollBar.Value = CInt(label_data)
                label_data = 1 + 0.0156 * CDbl(label_data)
                label_data = ToRoundDown(label_data, 3)
                DCH1_Label.Text = label_data & "倍"

                send_com("ch2gain1", READ_DATA)
                label_data = Mid(READ_DATA, 1, 3)
                label_data = System.Text.RegularExpressions.Regex.Replace(label_data, "[^0-9]", "")
                DCH2_TextBox.Text = label_data
                DCH2_gain_HScrollBar.Value = CInt(label_data)
                label_data = 1 + 0.0156 * CDbl(label_data)
                label_data = ToRoundDown(label_data, 3)
                DCH2_Label.Text = label_data & "倍"

                send_com("ch3gain1", READ_DATA)
                label_data = Mid(READ_DATA, 1, 3)
                label_data = System.Text.RegularExpressions.Regex.Replace(label_data, "[^0-9]", "")
                DCH3_TextBox.Text = label_data
                ' Unlike the first two channels, the scroll bar here is set before the position
                ' label. The multiplier is computed afterwards from the same stripped digits.
                DCH3_gain_HScrollBar.Value = CInt(label_data)

                f1_posdat_Label.Text = "1"
                label_data = 1 + 0.0156 * CDbl(label_data)
                label_data = ToRoundDown(label_data, 3)
                DCH3_Label.Text = label_data & "倍"


            Else
                ' The remaining CMOS models always read position 1 and never query gainpos.
                send_com("ch1gain1", READ_DATA)
                label_data = Mid(READ_DATA, 1, 3)
                gainpos1_TextBox.Text = label_data
                f1_posdat_Label.Text = "1"

            End If


            'Again の読出し
            send_com("again", READ_DATA)
            ' Two characters are kept so that the "NG" reply can be recognised on the radio-button
            ' path.
            label_data = Mid(READ_DATA, 1, 2)

            ' The 16K5 models show again as a numeric value (0–7 by Form_ini's range). The other
            ' models show it as a choice between two radio buttons.
            If (CAMERA_NAME = "TL-16K5CL" Or CAMERA_NAME = "TLC-16K5CL" Or CAMERA_NAME = "TLC-16K5FBL") Then
                label_data = System.Text.RegularExpressions.Regex.Replace(label_data, "[^0-9]", "")
                again_HScrollBar.Value = CInt(label_data)
                again_TextBox.Text = label_data

            Else
                ' "NG", or any numeric value other than 0 or 1, leaves both buttons unchecked. A
                ' reply that is neither "NG" nor numeric makes CDbl throw InvalidCastException.
                If (label_data = "NG") Then
                    again0_Button.Checked = False
                    again1_Button.Checked = False

                ElseIf (CDbl(label_data) = 0) Then
                    again0_Button.Checked = True
                    again1_Button.Checked = False

                ElseIf (CDbl(label_data) = 1) Then
                    again0_Button.Checked = False
                    again1_Button.Checked = True
                Else
                    again0_Button.Checked = False
                    again1_Button.Checked = False
                End If
            End If


        Else    'CCD
            ' Reply width follows the gain range Form_ini set: 4 digits for TLC-7300UCL (up to
            ' 1023), 3 for the others (up to 255).
            Dim gain_len As Integer

            If (CAMERA_NAME = "TLC-7300UCL") Then
                gain_len = 4
            Else
                gain_len = 3
            End If

            'GAIN Posの読出し
            send_com("gainpos", READ_DATA)
            ' On CCD models the gain position is a single character, while the CMOS TL-16000CL
            ' group reads two.
            GAIN_POS = Mid(READ_DATA, 1, 1)


            'GAIN1の読出し
            send_com("ch1gain" + GAIN_POS, READ_DATA)
            ' Here the reply is passed to CInt without stripping non-digits, so the first gain_len
            ' characters must all be numeric.
            label_data = Mid(READ_DATA, 1, gain_len)
            gain_ScrollBar1.Value = CInt(label_data)
            gain1_text.Text = label_data

            'GAIN2の読出し
            send_com("ch2gain" + GAIN_POS, READ_DATA)
            label_data = Mid(READ_DATA, 1, gain_len)
            gain_ScrollBar2.Value = CInt(label_data)
            gain2_text.Text = label_data

            ' CAMERA_TAP decides how many channels are read. Tap 2 reads channels 1–2, tap 3 reads
            ' 1–3, tap 4 reads 1–4, and tap 5 or 6 reads 1–6, because 5 and 6 are read as a pair.
            ' Tap 7 or more reads 1–12.
            If (CAMERA_TAP >= 3) Then

                'GAIN3の読出し
                If (CAMERA_NAME = "TLC-2098CLD") Then    '2タップ CLD
                    ' On TLC-2098CLD the third channel read is ch4, placed in the fourth slot, and
                    ' slot 3 is left untouched. If CAMERA_TAP is also at least 4, ch4 is read a
                    ' second time below.
                    send_com("ch4gain" + GAIN_POS, READ_DATA)
                    label_data = Mid(READ_DATA, 1, gain_len)
                    gain_ScrollBar4.Value = CInt(label_data)
                    gain4_text.Text = label_data

                Else    '3タップ
                    send_com("ch3gain" + GAIN_POS, READ_DATA)
                    label_data = Mid(READ_DATA, 1, gain_len)
                    gain_ScrollBar3.Value = CInt(label_data)
                    gain3_text.Text = label_data
                End If

                'GAIN4の読出し
                If (CAMERA_TAP >= 4) Then
                    send_com("ch4gain" + GAIN_POS, READ_DATA)
                    label_data = Mid(READ_DATA, 1, gain_len)
                    gain_ScrollBar4.Value = CInt(label_data)
                    gain4_text.Text = label_data

                    If (CAMERA_TAP >= 5) Then
                        'GAIN5の読出し
                        send_com("ch5gain" + GAIN_POS, READ_DATA)
                        label_data = Mid(READ_DATA, 1, gain_len)
                        gain_ScrollBar5.Value = CInt(label_data)
                        gain5_text.Text = label_data
                        'GAIN6の読出し
                        send_com("ch6gain" + GAIN_POS, READ_DATA)
                        label_data = Mid(READ_DATA, 1, gain_len)
                        gain_ScrollBar6.Value = CInt(label_data)
                        gain6_text.Text = label_data
                    End If

                    ' This check sits inside the tap-4 block, so channels 7–12 are read only when
                    ' CAMERA_TAP is at least 7. Those are the gain bars that only TLC-7300UCL
                    ' shows.
                    If (CAMERA_TAP >= 7) Then
                        'GAIN7の読出し
                        send_com("ch7gain" + GAIN_POS, READ_DATA)
                        label_data = Mid(READ_DATA, 1, gain_len)
                        gain_ScrollBar7.Value = CInt(label_data)
                        gain7_text.Text = label_data

                        'GAIN8の読出し
                        send_com("ch8gain" + GAIN_POS, READ_DATA)
                        label_data = Mid(READ_DATA, 1, gain_len)
                        gain_ScrollBar8.Value = CInt(label_data)
                        gain8_text.Text = label_data

                        'GAIN9の読出し
                        send_com("ch9gain" + GAIN_POS, READ_DATA)
                        label_data = Mid(READ_DATA, 1, gain_len)
                        gain_ScrollBar9.Value = CInt(label_data)
                        gain9_text.Text = label_data


                        'GAIN10の読出し
                        send_com("ch10gain" + GAIN_POS, READ_DATA)
                        label_data = Mid(READ_DATA, 1, gain_len)
                        gain_ScrollBar10.Value = CInt(label_data)
                        gain10_text.Text = label_data

                        'GAIN11の読出し
                        send_com("ch11gain" + GAIN_POS, READ_DATA)
                        label_data = Mid(READ_DATA, 1, gain_len)
                        gain_ScrollBar11.Value = CInt(label_data)
                        gain11_text.Text = label_data

                        'GAIN12の読出し
                        send_com("ch12gain" + GAIN_POS, READ_DATA)
                        label_data = Mid(READ_DATA, 1, gain_len)
                        gain_ScrollBar12.Value = CInt(label_data)
                        gain12_text.Text = label_data

                    End If

                End If
            End If
        End If

    End Sub

End Class
