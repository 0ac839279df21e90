''' <summary>
''' Dialog for a camera's colour-gap settings. On load it queries the camera through send_com for
''' each setting, reads the reply from READ_DATA and sets the matching radio buttons and scroll
''' bars. Line-delay scroll bars and reverse buttons send their values at once, while the on/off,
''' direction and channel choices are sent only when Button1 is clicked, which then closes the form.
''' The channel group and the reverse setting are read only when their controls or camera models
''' allow, and CAMERA_NAME decides whether one or two line delays are shown.
''' </summary>
Public Class Color_Gap
    ''' <summary>
    ''' These String fields are set from numbers, so 0 becomes "0". Load stores the whole reply
    ''' here, and Button1 replaces it with "0", "1" or "2". If no button in a group is checked, the
    ''' value Load stored is sent back.
    ''' </summary>
    Dim colr_gap_cnrl As String = 0
    Dim rgb_bgr_cnrl As String = 0
    Dim rgb_ch As String = 0
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        'Color_gap_onの送信
        If CGC_offButton.Checked = True Then
            colr_gap_cnrl = 0
            Form1.gap_Group.Enabled = False
        End If
        If CGC_onButton.Checked = True Then
            colr_gap_cnrl = 1
            Form1.gap_Group.Enabled = True
        End If
        ' Form1.gap_Group is enabled or disabled to follow the on/off choice before the value is
        ' sent.
        Call send_com("rgb_on=" & colr_gap_cnrl, READ_DATA)

        'Color_gap_dirの送信
        If RGB_Button.Checked = True Then
            rgb_bgr_cnrl = 0
        End If
        If BGR_Button.Checked = True Then
            rgb_bgr_cnrl = 1
        End If
        Call send_com("rgb_dir=" & rgb_bgr_cnrl, READ_DATA)


        'Color_gap_chの送信
        If GroupBox3.Enabled = True Then
            If R_Button.Checked = True Then
                rgb_ch = 0
            End If
            If G_Button.Checked = True Then
                rgb_ch = 1
            End If
            If B_Button.Checked = True Then
                rgb_ch = 2
            End If
            Call send_com("rgb_ch=" & rgb_ch, READ_DATA)
        End If

        Me.Close()
    End Sub

    Private Sub Color_Gap_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.FormBorderStyle = FormBorderStyle.FixedSingle
        'color_gap_cntrlの読み出し
        Call send_com("rgb_on", READ_DATA)
        colr_gap_cnrl = READ_DATA
        ' Only the first character of the reply is compared. Any value other than "0" or "1"
        ' leaves both buttons unchecked.
        Select Case Mid$(colr_gap_cnrl, 1, 1)   '0の状態に CGC_offを表示
            Case "0"
                CGC_offButton.Checked = True
            Case "1"
                CGC_onButton.Checked = True
        End Select

        'color_gap_dirの読み出し
        Call send_com("rgb_dir", READ_DATA)
        rgb_bgr_cnrl = READ_DATA
        Select Case Mid$(rgb_bgr_cnrl, 1, 1)   '0の状態に RGBを表示
            Case "0"
                RGB_Button.Checked = True
            Case "1"
                BGR_Button.Checked = True
        End Select

        'color_gap_chの読み出し
        If GroupBox3.Enabled = True Then
            Call send_com("rgb_ch", READ_DATA)
            rgb_ch = READ_DATA
            Select Case Mid$(rgb_ch, 1, 1)  '0の状態表示
                Case "0"
                    R_Button.Checked = True
                Case "1"
                    G_Button.Checked = True
                Case "2"
                    B_Button.Checked = True
            End Select
        End If


        'プルダウンメニュー上のColor_Gap選択時の処理
        If CAMERA_NAME = "TLC-7300UCL" Or CAMERA_NAME = "TLC-16K5CL" Or CAMERA_NAME = "TLC-16K5FBL" Then
            'TLC-7300UCL / TLC-16K5CL / TLC-16K5FBLの時
            '2LINE Delay
            Call send_com("rgb_ldelay", READ_DATA)
            Dim i As String
            ' Takes the first two characters: a reply of "05" gives "05" and CInt gives 5. A
            ' non-numeric reply, or a value outside the scroll bar's Minimum to Maximum, throws
            ' here.
            i = Mid$(READ_DATA, 1, 2)
            gap_line1.Text = i
            line1_ScrollBar.Value = CInt(i)

            '3LINE Delay
            Call send_com("rgb_ld2", READ_DATA)
            i = Mid$(READ_DATA, 1, 2)
            gap_line2.Text = i
            line2_ScrollBar.Value = CInt(i)
        Else
            ' Other models have a single delay, so the labels are renamed and the second scroll
            ' bar is disabled.
            line2_Label.Text = "Gap_Line"
            line3_Label.Text = "non"
            Call send_com("rgb_ldelay", READ_DATA)
            Dim i As String
            i = Mid$(READ_DATA, 1, 2)
            gap_line1.Text = i
            line1_ScrollBar.Value = CInt(i)
            line2_ScrollBar.Enabled = False
        End If

        'TLC_ReverseXの値の読み出し
        If CAMERA_NAME = "TLC-16K5CL" Or CAMERA_NAME = "TLC-16K5FBL" Then
            Call send_com("reversex", READ_DATA)
            Dim j As String
            j = Mid$(READ_DATA, 1, 2)
            ' The string is compared as a number, so "0" or "00" selects normal and any other
            ' number selects reversed. Setting either button raises its CheckedChanged handler.
            If j = 0 Then
                RevN_RadioButton1.Checked = True
            Else
                RevR_RadioButton1.Checked = True
            End If

        End If
    End Sub


    ''' <summary>
    ''' Sends on every Scroll event, so each step goes to the camera straight away without waiting
    ''' for Button1.
    ''' </summary>
    Private Sub line1_ScrollBar_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles line1_ScrollBar.Scroll
        Dim str As String
        str = line1_ScrollBar.Value
        Call send_com("rgb_ldelay=" & str, READ_DATA)
        gap_line1.Text = str
    End Sub

    ''' <summary>
    ''' Only reachable for the three models above, since the scroll bar is disabled otherwise.
    ''' </summary>
    Private Sub line2_ScrollBar_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles line2_ScrollBar.Scroll
        Dim str As String
        str = line2_ScrollBar.Value
        Call send_com("rgb_ld2=" & str, READ_DATA)
        gap_line2.Text = str
    End Sub

    ''' <summary>
    ''' Runs when the button is unchecked as well as checked, and also when Load sets it. Only the
    ''' checked button sends, so reading the value at load sends it straight back to the camera.
    ''' </summary>
    Private Sub RevR_RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RevR_RadioButton1.CheckedChanged
        If RevR_RadioButton1.Checked Then Call send_com("reversex=1", READ_DATA)
    End Sub

    ''' <summary>
    ''' Mirror of the reversed handler, sending reversex=0 only when this button becomes checked.
    ''' </summary>
    Private Sub RevN_RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RevN_RadioButton1.CheckedChanged
        If RevN_RadioButton1.Checked Then Call send_com("reversex=0", READ_DATA)
    End Sub
End Class
