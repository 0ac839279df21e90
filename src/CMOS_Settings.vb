''' <summary>
''' A Windows Forms dialog that reads and changes camera settings by passing command strings to
''' send_com, with replies read from READ_DATA. On load it fixes the border style and the offset
''' scrollbar ranges. For a "TLC-4K7ACL" camera it mirrors SPEED_STATE and SCAN_DIR_STATE into radio
''' buttons; for other cameras it queries "antb". Most radio handlers send their command as soon as
''' CheckedChanged fires. The TLC handlers only record choices in tlc_output, tlc_clock and
''' SCAN_DIR_STATE, and Button1 sends those, merging output and clock into one speed code, before it
''' closes the form.
''' </summary>
Public Class CMOS_Settings
    Dim c_camera As String = 0
    ''' <summary>
    ''' Holds the clock choice as the units digit "1", "2" or "3", written by the TLC clock
    ''' handlers; the numeric assignment is stored as a string and Button1 converts it back with
    ''' CInt.
    ''' </summary>
    Dim tlc_clock As String = 0
    ''' <summary>
    ''' Holds the output choice as the tens digit "10", "20", "30" or "40", written by the TLC
    ''' output handlers; it starts at "0" until one of those handlers fires.
    ''' </summary>
    Dim tlc_output As String = 0
    ''' <summary>
    ''' Queries line_offset, ch1offset and ch2offset in turn and reflects the replies in the line
    ''' buttons, the scrollbars and the labels. Each Checked change here raises the matching
    ''' CheckedChanged handler, which sends its own line_offset command back to the camera.
    ''' </summary>
    Private Sub line_to_line()
        Call send_com("line_offset", READ_DATA)
        Dim str As String = Mid(READ_DATA, 1, 2)

        ' The two-character reply is compared numerically, so "0" selects line_on and disables
        ' both offsets, and any other number selects line_off; a non-numeric reply cannot be
        ' converted and throws.
        If str = 0 Then
            line_on_Button.Checked = True
            line_off_Button.Checked = False
            ch1offset_ScrollBar.Enabled = False
            ch2offset_ScrollBar.Enabled = False
        Else
            line_on_Button.Checked = False
            line_off_Button.Checked = True
            ch1offset_ScrollBar.Enabled = True
            ch2offset_ScrollBar.Enabled = True
        End If

        Call send_com("ch1offset", READ_DATA)
        ' Three characters are taken because offsets run from 0 to 255. Assigning the string to
        ' Value converts it to an integer, and a value outside the scrollbar's Minimum to Maximum
        ' range throws.
        str = Mid(READ_DATA, 1, 3)
        ch1offset_ScrollBar.Value = str
        ch1offset_Label.Text = str
        Call send_com("ch2offset", READ_DATA)
        str = Mid(READ_DATA, 1, 3)
        ' An "NG" reply marks channel 2 as unavailable, so its scrollbar stays disabled and the
        ' label shows non_use instead of a number. This test uses three characters, whereas
        ' line_off_Button_CheckedChanged tests only the first two.
        If str = "NG" Then
            ch2offset_ScrollBar.Enabled = False
            ch2offset_Label.Text = "non_use"
        Else
            ch2offset_ScrollBar.Value = str
            ch2offset_Label.Text = str
        End If


    End Sub

    Private Sub CMOS_Settings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle

        ' A user can scroll only as far as Maximum - LargeChange + 1, so Maximum is raised to make
        ' 255 reachable; for example, with LargeChange 10, Maximum becomes 264 and the top user
        ' value is 255.
        ch1offset_ScrollBar.Maximum = 255 + ch1offset_ScrollBar.LargeChange - 1
        ch2offset_ScrollBar.Maximum = 255 + ch2offset_ScrollBar.LargeChange - 1

        line_to_line_GroupBox.Enabled = False

        Dim str As String


        ' TLC cameras take their settings from the shared state variables rather than from the
        ' camera. Changing Checked here raises the TLC handlers, which write tlc_clock, tlc_output
        ' and SCAN_DIR_STATE.
        If CAMERA_NAME = "TLC-4K7ACL" Then 'TLC_SERISE
            ' Each speed code stands for one clock and output pair, and these are the same codes
            ' Button1 sends back. For example, 41 is 85M with Base (10 + 1 = 11), and 159 is 80M
            ' with Medium (20 + 2 = 22). A code not listed here leaves every TLC button unchanged.
            Select Case SPEED_STATE
                Case 41
                    TLC85M_RadioButton.Checked = True
                    TLC80M_RadioButton.Checked = False
                    TLC50M_RadioButton.Checked = False
                    TLCBase_RadioButton.Checked = True
                    TLCMedium_RadioButton.Checked = False
                    TLCFull_RadioButton.Checked = False
                    TLCRGB_RadioButton.Checked = False
                Case 42
                    TLC85M_RadioButton.Checked = False
                    TLC80M_RadioButton.Checked = True
                    TLC50M_RadioButton.Checked = False
                    TLCBase_RadioButton.Checked = True
                    TLCMedium_RadioButton.Checked = False
                    TLCFull_RadioButton.Checked = False
                    TLCRGB_RadioButton.Checked = False
                Case 43
                    TLC85M_RadioButton.Checked = False
                    TLC80M_RadioButton.Checked = False
                    TLC50M_RadioButton.Checked = True
                    TLCBase_RadioButton.Checked = True
                    TLCMedium_RadioButton.Checked = False
                    TLCFull_RadioButton.Checked = False
                    TLCRGB_RadioButton.Checked = False
                Case 158
                    TLC85M_RadioButton.Checked = True
                    TLC80M_RadioButton.Checked = False
                    TLC50M_RadioButton.Checked = False
                    TLCBase_RadioButton.Checked = False
                    TLCMedium_RadioButton.Checked = True
                    TLCFull_RadioButton.Checked = False
                    TLCRGB_RadioButton.Checked = False
                Case 159
                    TLC85M_RadioButton.Checked = False
                    TLC80M_RadioButton.Checked = True
                    TLC50M_RadioButton.Checked = False
                    TLCBase_RadioButton.Checked = False
                    TLCMedium_RadioButton.Checked = True
                    TLCFull_RadioButton.Checked = False
                    TLCRGB_RadioButton.Checked = False
                Case 160
                    TLC85M_RadioButton.Checked = False
                    TLC80M_RadioButton.Checked = False
                    TLC50M_RadioButton.Checked = True
                    TLCBase_RadioButton.Checked = False
                    TLCMedium_RadioButton.Checked = True
                    TLCFull_RadioButton.Checked = False
                    TLCRGB_RadioButton.Checked = False
                Case 155
                    TLC85M_RadioButton.Checked = True
                    TLC80M_RadioButton.Checked = False
                    TLC50M_RadioButton.Checked = False
                    TLCBase_RadioButton.Checked = False
                    TLCMedium_RadioButton.Checked = False
                    TLCFull_RadioButton.Checked = True
                    TLCRGB_RadioButton.Checked = False
                Case 156
                    TLC85M_RadioButton.Checked = False
                    TLC80M_RadioButton.Checked = True
                    TLC50M_RadioButton.Checked = False
                    TLCBase_RadioButton.Checked = False
                    TLCMedium_RadioButton.Checked = False
                    TLCFull_RadioButton.Checked = True
                    TLCRGB_RadioButton.Checked = False
                Case 157
                    TLC85M_RadioButton.Checked = False
                    TLC80M_RadioButton.Checked = False
                    TLC50M_RadioButton.Checked = True
                    TLCBase_RadioButton.Checked = False
                    TLCMedium_RadioButton.Checked = False
                    TLCFull_RadioButton.Checked = True
                    TLCRGB_RadioButton.Checked = False
                Case 2
                    TLC85M_RadioButton.Checked = True
                    TLC80M_RadioButton.Checked = False
                    TLC50M_RadioButton.Checked = False
                    TLCBase_RadioButton.Checked = False
                    TLCMedium_RadioButton.Checked = False
                    TLCFull_RadioButton.Checked = False
                    TLCRGB_RadioButton.Checked = True

                Case 9
                    TLC85M_RadioButton.Checked = False
                    TLC80M_RadioButton.Checked = True
                    TLC50M_RadioButton.Checked = False
                    TLCBase_RadioButton.Checked = False
                    TLCMedium_RadioButton.Checked = False
                    TLCFull_RadioButton.Checked = False
                    TLCRGB_RadioButton.Checked = True
                Case 3
                    TLC85M_RadioButton.Checked = False
                    TLC80M_RadioButton.Checked = False
                    TLC50M_RadioButton.Checked = True
                    TLCBase_RadioButton.Checked = False
                    TLCMedium_RadioButton.Checked = False
                    TLCFull_RadioButton.Checked = False
                    TLCRGB_RadioButton.Checked = True

            End Select
            ' Values 0 to 3 select one of the four colour-order buttons, and the handlers of those
            ' buttons write the same value back as a string.
            Select Case SCAN_DIR_STATE
                Case 0
                    RGGB_RadioButton.Checked = True
                    BGGR_RadioButton.Checked = False
                    GBRG_RadioButton.Checked = False
                    RGBG_RadioButton.Checked = False
                Case 1
                    RGGB_RadioButton.Checked = False
                    BGGR_RadioButton.Checked = True
                    GBRG_RadioButton.Checked = False
                    RGBG_RadioButton.Checked = False
                Case 2
                    RGGB_RadioButton.Checked = False
                    BGGR_RadioButton.Checked = False
                    GBRG_RadioButton.Checked = True
                    RGBG_RadioButton.Checked = False
                Case 3
                    RGGB_RadioButton.Checked = False
                    BGGR_RadioButton.Checked = False
                    GBRG_RadioButton.Checked = False
                    RGBG_RadioButton.Checked = True
            End Select

        Else
            ' Non-TLC cameras query antb. A numeric 0 checks the off button and any other number
            ' checks the on button, and each Checked change sends antb=0 or antb=1 through the
            ' handlers below.
            Call send_com("antb", READ_DATA)
            str = Mid(READ_DATA, 1, 2)

            If str = 0 Then
                antb_on_Button.Checked = False
                antb_off_Button.Checked = True

            Else
                antb_on_Button.Checked = True
                antb_off_Button.Checked = False

            End If
        End If

    End Sub

    ''' <summary>
    ''' Scroll fires repeatedly while the thumb is dragged, so a command goes out for each
    ''' intermediate value; the Integer Value becomes text, so a value of 128 sends "ch1offset=128".
    ''' </summary>
    Private Sub ch1offset_ScrollBar_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles ch1offset_ScrollBar.Scroll

        Dim str As String
        str = ch1offset_ScrollBar.Value
        Call send_com("ch1offset=" & str, READ_DATA)
        ch1offset_Label.Text = str

    End Sub

    ''' <summary>
    ''' Works like the channel 1 handler but sends ch2offset; it can only run while the scrollbar is
    ''' enabled, which line_to_line and line_off prevent when channel 2 replies "NG".
    ''' </summary>
    Private Sub ch2offset_ScrollBar_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles ch2offset_ScrollBar.Scroll
        Dim str As String
        str = ch2offset_ScrollBar.Value
        Call send_com("ch2offset=" & str, READ_DATA)
        ch2offset_Label.Text = str
    End Sub

    ''' <summary>
    ''' CheckedChanged also fires when this button loses its check, and the handler does not test
    ''' Checked, so line_offset=0 is sent whenever the selection moves in either direction.
    ''' </summary>
    Private Sub line_on_Button_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles line_on_Button.CheckedChanged
        Call send_com("line_offset=0", READ_DATA)
        ch1offset_ScrollBar.Enabled = False
        ch2offset_ScrollBar.Enabled = False

    End Sub

    Private Sub line_off_Button_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles line_off_Button.CheckedChanged
        Call send_com("line_offset=1", READ_DATA)
        ch1offset_ScrollBar.Enabled = True
        ch2offset_ScrollBar.Enabled = True
        ' After enabling both offsets, channel 2 is queried again so it stays disabled when the
        ' camera replies with a string starting "NG".
        Call send_com("ch2offset", READ_DATA)
        Dim str As String = Mid(READ_DATA, 1, 2)

        If str = "NG" Then
            ch2offset_ScrollBar.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' The speed code for this button depends on the camera: 1 for "TL-8500CL" and 255 for any
    ''' other camera. SPEED_STATE is updated so that later loads of this form see the new code.
    ''' </summary>
    Private Sub s80_RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles s80_RadioButton.CheckedChanged
        If CAMERA_NAME = "TL-8500CL" Then
            Call send_com("speed=1", READ_DATA)
            SPEED_STATE = 1

        Else
            Call send_com("speed=255", READ_DATA)
            SPEED_STATE = 255
        End If


    End Sub

    ''' <summary>
    ''' Cameras numbered 38 or 76 take speed code 2 for this button, and all other cameras take 1.
    ''' </summary>
    Private Sub s85_RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles s85_RadioButton.CheckedChanged
        If CAMERA_NO = 38 Or CAMERA_NO = 76 Then
            Call send_com("speed=2", READ_DATA)
            SPEED_STATE = 2
        Else
            Call send_com("speed=1", READ_DATA)
            SPEED_STATE = 1
        End If

    End Sub

    ''' <summary>
    ''' Speed code 0 is the same for every camera.
    ''' </summary>
    Private Sub s40_RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles s40_RadioButton.CheckedChanged
        Call send_com("speed=0", READ_DATA)
        SPEED_STATE = 0
    End Sub

    Private Sub antb_on_Button_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles antb_on_Button.CheckedChanged
        Call send_com("antb=1", READ_DATA)
    End Sub

    Private Sub antb_off_Button_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles antb_off_Button.CheckedChanged
        Call send_com("antb=0", READ_DATA)
    End Sub

    ''' <summary>
    ''' Camera number 75 uses scan_dir=2 for Base, and every other camera uses 0; SCAN_DIR_STATE
    ''' tracks whichever value is sent.
    ''' </summary>
    Private Sub Base_Button_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Base_Button.CheckedChanged
        If CAMERA_NO = 75 Then
            Call send_com("scan_dir=2", READ_DATA)
            SCAN_DIR_STATE = 2

        Else
            Call send_com("scan_dir=0", READ_DATA)
            SCAN_DIR_STATE = 0
        End If

    End Sub

    Private Sub Full_Button_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Full_Button.CheckedChanged
        Call send_com("scan_dir=1", READ_DATA)
        SCAN_DIR_STATE = 1
    End Sub

    ''' <summary>
    ''' scan_dir=1 is sent first and then followed by a second command, so the camera ends at 0 for
    ''' "TL-8K7ACL" and at 1 otherwise, with SCAN_DIR_STATE matching that final value.
    ''' </summary>
    Private Sub Medium_Button_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Medium_Button.CheckedChanged
        Call send_com("scan_dir=1", READ_DATA)
        SCAN_DIR_STATE = 1
        If CAMERA_NAME = "TL-8K7ACL" Then
            Call send_com("scan_dir=0", READ_DATA)
            SCAN_DIR_STATE = 0

        Else
            Call send_com("scan_dir=1", READ_DATA)
            SCAN_DIR_STATE = 1

        End If

    End Sub

    ''' <summary>
    ''' The two cmp buttons send 0 or 1, and each fires again when it is unchecked.
    ''' </summary>
    Private Sub cmpOFF_Button_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmpOFF_Button.CheckedChanged
        Call send_com("cmp=0", READ_DATA)
    End Sub

    Private Sub cmpON_Button_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmpON_Button.CheckedChanged
        Call send_com("cmp=1", READ_DATA)
    End Sub

    ''' <summary>
    ''' Each binning button sends its own digit from 0 to 6 as soon as its check state changes.
    ''' </summary>
    Private Sub binningButton0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles binningButton0.CheckedChanged
        Call send_com("binning=0", READ_DATA)
    End Sub

    Private Sub binningButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles binningButton1.CheckedChanged
        Call send_com("binning=1", READ_DATA)
    End Sub

    Private Sub binningButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles binningButton2.CheckedChanged
        Call send_com("binning=2", READ_DATA)
    End Sub

    Private Sub binningButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles binningButton3.CheckedChanged
        Call send_com("binning=3", READ_DATA)
    End Sub

    Private Sub binningButton4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles binningButton4.CheckedChanged
        Call send_com("binning=4", READ_DATA)
    End Sub

    Private Sub binningButton5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles binningButton5.CheckedChanged
        Call send_com("binning=5", READ_DATA)
    End Sub

    Private Sub binningButton6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles binningButton6.CheckedChanged
        Call send_com("binning=6", READ_DATA)
    End Sub

    ''' <summary>
    ''' Output handlers send nothing; they store the tens digit that Button1 adds to tlc_clock to
    ''' pick a speed code.
    ''' </summary>
    Private Sub TLCBase_RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TLCBase_RadioButton.CheckedChanged

        tlc_output = 10

    End Sub
    Private Sub TLCMedium_RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TLCMedium_RadioButton.CheckedChanged
        tlc_output = 20


    End Sub
    Private Sub TLCFull_RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TLCFull_RadioButton.CheckedChanged
        tlc_output = 30
    End Sub
    Private Sub TLCRGB_RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TLCRGB_RadioButton.CheckedChanged
        tlc_output = 40

    End Sub

    ''' <summary>
    ''' Clock handlers store the units digit that Button1 adds to tlc_output.
    ''' </summary>
    Private Sub TLC85M_RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TLC85M_RadioButton.CheckedChanged
        tlc_clock = 1

    End Sub

    Private Sub TLC80M_RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TLC80M_RadioButton.CheckedChanged
        tlc_clock = 2

    End Sub

    Private Sub TLC50M_RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TLC50M_RadioButton.CheckedChanged
        tlc_clock = 3

    End Sub

    ''' <summary>
    ''' The colour-order handlers store string values, which Button1's Select Case converts back to
    ''' the integers 0 to 3; they send nothing themselves.
    ''' </summary>
    Private Sub RGGB_RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RGGB_RadioButton.CheckedChanged
        SCAN_DIR_STATE = "0"

    End Sub

    Private Sub BGGR_RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BGGR_RadioButton.CheckedChanged
        SCAN_DIR_STATE = "1"

    End Sub

    Private Sub GBRG_RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GBRG_RadioButton.CheckedChanged
        SCAN_DIR_STATE = "2"

    End Sub

    Private Sub RGBG_RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RGBG_RadioButton.CheckedChanged
        SCAN_DIR_STATE = "3"

    End Sub

    ''' <summary>
    ''' Sends sync=2 before any TLC commands are issued, then restores sync=1 and the exposure
    ''' setting afterwards, but only if SYNC_STATE was "1"; the form closes in every case.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Call send_com("sync=2", READ_DATA)

        If CAMERA_NAME = "TLC-4K7ACL" Then
            ' Sends the stored colour order as scan_dir; a SCAN_DIR_STATE outside 0 to 3 sends
            ' nothing.
            Select Case SCAN_DIR_STATE
                Case 0
                    Call send_com("scan_dir=0", READ_DATA)
                Case 1
                    Call send_com("scan_dir=1", READ_DATA)
                Case 2
                    Call send_com("scan_dir=2", READ_DATA)
                Case 3
                    Call send_com("scan_dir=3", READ_DATA)
            End Select

            ' The tens digit (output) plus the units digit (clock) gives a key from 11 to 43. For
            ' example, Full (30) plus 50M (3) is 33, which sends speed=157. If either field is
            ' still "0", the sum, such as 0 + 1 = 1, matches no case and no speed command is sent.
            ' Speed goes through send_com_wait instead of send_com.
            Select Case CInt(tlc_output) + CInt(tlc_clock)
                Case 11
                    Call send_com_wait("speed=41")
                Case 12
                    Call send_com_wait("speed=42")
                Case 13
                    Call send_com_wait("speed=43")
                Case 21
                    Call send_com_wait("speed=158")
                Case 22
                    Call send_com_wait("speed=159")
                Case 23
                    Call send_com_wait("speed=160")
                Case 31
                    Call send_com_wait("speed=155")
                Case 32
                    Call send_com_wait("speed=156")
                Case 33
                    Call send_com_wait("speed=157")
                Case 41
                    Call send_com_wait("speed=2")
                Case 42
                    Call send_com_wait("speed=9")
                Case 43
                    Call send_com_wait("speed=3")

            End Select
        End If
        ' Sync mode 1 is restored along with the EXPC_STATE exposure value, because sync=2 was
        ' sent at the start of this handler.
        If SYNC_STATE = "1" Then
            Call send_com("sync=1", READ_DATA)
            Call send_com("expc=" & EXPC_STATE, READ_DATA)
        End If
        Me.Close()
    End Sub

    Private Sub CMOS_SET_TabControl_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CMOS_SET_TabControl.SelectedIndexChanged

    End Sub
End Class
