' Menu and scroll-bar handlers on the main form that drive the camera through text commands sent
' with send_com or send_com_wait. Any reply is read from the shared READ_DATA field and then shown
' in a message box or loaded into a settings dialog. Handlers that change settings open a dialog
' and afterwards call Sync_and_Expc, gain_ini or Cam_ini, so the form refreshes only after the
' camera may have changed. EEPROM actions first ask for Yes/No confirmation, and bank actions
' select the bank with shd_bank before saving or loading. The CMOS handlers all follow one order:
' leave sync mode 1 if it is active, set which CMOS_Settings controls apply to the model, read
' current values into the dialog, show it, then call Sync_and_Expc.
Imports System.IO.Ports
Imports Microsoft.Win32
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '** スクロールバー　操作
    Private Sub ExposureScrollBar_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles exposureScrollBar.Scroll
        ' The integer scroll value is turned into text, so the command and the label carry the
        ' same digits, for example "expt=120" and "120". Sync_and_Expc runs after the command so
        ' that dependent state follows the new exposure.
        Dim val As String = exposureScrollBar.Value
        send_com("expt=" + val, READ_DATA)
        expt_Label.Text = val
        Sync_and_Expc()
    End Sub
    ''' <summary>
    ''' Same sequence as the exposure bar, but it sends the explt= command and updates the second
    ''' label.
    ''' </summary>
    Private Sub ExposureScrollBar2_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles exposureScrollBar2.Scroll
        Dim val2 As String = exposureScrollBar2.Value
        send_com("explt=" + val2, READ_DATA)
        explt_Label.Text = val2
        Sync_and_Expc()
    End Sub

    '** Camera Menu
    Private Sub Test2ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Test2ToolStripMenuItem.Click
        Dim read_dat As String
        Dim mode As String = " "
        ' Relies on send_com leaving the camera's reply in READ_DATA, which is then copied and
        ' decoded.
        send_com("shade", READ_DATA)
        read_dat = READ_DATA
        ' Only the first character of the reply is decoded. A reply outside 0–7 leaves mode as a
        ' single space, so the box reads "Shade Control Mode is  ".
        Select Case Mid(read_dat, 1, 1)
            Case "0"
                mode = "0:OFF"
            Case "1"
                mode = "1:ON"
            Case "2"
                mode = "2:Data out"
            Case "3"
                mode = "3:Data in"
            Case "4"
                mode = "4:Data all in"
            Case "5"
                mode = "5:Auto shade for gain"
            Case "6"
                mode = "6:Auto shade for offset"
            Case "7"
                mode = "7:ON(offset only)"
        End Select
        MsgBox("Shade Control Mode is " + mode, Title:="Shade Mode")

    End Sub
    Private Sub Tes1ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Tes1ToolStripMenuItem.Click
        ' Opened modally, so this handler waits until shade_set is closed.
        shade_set.ShowDialog()
    End Sub
    Private Sub TargetControlToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles TargetControlToolStripMenuItem.Click
        ' Show is modeless, so the main form stays usable while shade_cntrol is open.
        shade_cntrol.Show()
    End Sub
    Private Sub ColorGapSettingToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ColorGapSettingToolStripMenuItem.Click
        Color_Gap.ShowDialog()

    End Sub
    Private Sub WhiteBalanceSettingsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles WhiteBalanceSettingsToolStripMenuItem.Click
        ' gain_ini runs only after the modal White_Balance dialog closes, so it sees whatever that
        ' dialog changed.
        White_Balance.ShowDialog()
        gain_ini()
    End Sub
    Private Sub SynccheckToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SynccheckToolStripMenuItem.Click
        Dim read_dat As String
        Dim mode As String = " "
        send_com("sync", READ_DATA)
        ' Only the first character is kept. Unknown values leave mode as a single space, which
        ' then becomes the whole message text.
        read_dat = Mid(READ_DATA, 1, 1)
        Select Case read_dat
            Case "0"
                mode = "Sync Mode is 0:AUTO"
            Case "1"
                mode = "Sync Mode is 1:External Sync"
            Case "2"
                mode = "Sync Mode is 2:Internal Sync"
            Case "3"
                mode = "Sync Mode is 3:Exposure Mode"
        End Select
        MsgBox(mode, Title:="Camera Sync Mode Report")
    End Sub
    Private Sub SyncSetToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SyncSetToolStripMenuItem.Click
        ' Sync_and_Expc waits until the modal dialog has closed, so it picks up any sync change
        ' made there.
        Sync_Set.ShowDialog()
        Sync_and_Expc()
    End Sub
    Private Sub GainCheckToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles GainCheckToolStripMenuItem.Click
        send_com("gainpos", READ_DATA)
        ' Shows only the first character of the gainpos reply.
        Dim mode As String = Mid(READ_DATA, 1, 1)
        MsgBox("Gain Position is " + mode, Title:="Camera Gain Position Report")
    End Sub
    Private Sub ExposureModeToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ExposureModeToolStripMenuItem.Click
        ' Exposure mode and sync are refreshed together by Sync_and_Expc once the modal dialog
        ' closes.
        Exposure_Set.ShowDialog()
        Sync_and_Expc()
    End Sub
    Private Sub GainPositionSetToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles GainPositionSetToolStripMenuItem.Click
        ' As with white balance, gain_ini runs after the modal dialog returns.
        Gain_set.ShowDialog()
        gain_ini()
    End Sub

    Private Sub SavesystemToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SavesystemToolStripMenuItem.Click
        Dim response As DialogResult
        ' The DialogResult is compared with vbYes. This works because DialogResult.Yes and
        ' MsgBoxResult.Yes share the value 6.
        response = MessageBox.Show("Is the setting preserved in EEPROM?", "EEPROM Save Data", MessageBoxButtons.YesNo)
        If response = vbYes Then
            ' Every EEPROM save, load and init command in this file goes through send_com_wait
            ' instead of send_com.
            send_com_wait("save")
        End If
    End Sub
    Private Sub LoadsystemToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles LoadsystemToolStripMenuItem.Click
        Dim response As DialogResult
        response = MessageBox.Show("Is the setting read from EEPROM?", "Read from EEPROM", MessageBoxButtons.YesNo)
        If response = vbYes Then
            ' Cam_ini follows the load so the form picks up the settings just read from EEPROM. A
            ' "No" answer skips both calls.
            send_com_wait("load")
            Cam_ini()
        End If
    End Sub
    '     shading data save & Load
    Private Sub SaveshadedataToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SaveshadedataToolStripMenuItem.Click
        Dim response As DialogResult
        response = MessageBox.Show("Is the setting preserved in EEPROM?", "EEPROM Save Data", MessageBoxButtons.YesNo)
        If response = vbYes Then
            ' Shading is switched to mode 1 (reported as ON by the shade query) before the save
            ' command. FFC_save uses the same order.
            send_com("shade=1", READ_DATA)
            send_com_wait("shd_epsv")
        End If
    End Sub
    Private Sub Save2MenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Save2MenuItem.Click
        Dim response As DialogResult
        response = MessageBox.Show("Is the setting preserved in EEPROM?", "EEPROM Save Data", MessageBoxButtons.YesNo)
        If response = vbYes Then
            ' Same sequence as the first shading save, but the final command is shd_epsv2.
            send_com("shade=1", READ_DATA)
            send_com_wait("shd_epsv2")
        End If
    End Sub

    Private Sub LoadshadedataToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles LoadshadedataToolStripMenuItem.Click
        Dim response As DialogResult
        response = MessageBox.Show("Is the setting read from EEPROM?", "Read from EEPROM", MessageBoxButtons.YesNo)
        If response = vbYes Then
            ' Unlike the shading saves, the load sends no shade=1 first. It only reloads and then
            ' refreshes the form with Cam_ini.
            send_com_wait("shd_epld")
            Cam_ini()
        End If
    End Sub


    Private Sub Load2MenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Load2MenuItem.Click
        Dim response As DialogResult

        ' Load counterpart of Save2MenuItem. It pairs shd_epld2 with a Cam_ini refresh.
        response = MessageBox.Show("Is the setting read from EEPROM?", "Read from EEPROM", MessageBoxButtons.YesNo)
        If response = vbYes Then
            send_com_wait("shd_epld2")
            Cam_ini()
        End If
    End Sub
    '*** EEPROM SAVE &READ BANK MODE
    ' *** FFC_save
    '   Argument:FFC bank
    '   save FFC to EEPROM 

    Private Sub FFC_save(ByVal bank_dat As Long)
        ' Saves flat-field shading data to an EEPROM bank. Example: bank 3 sends "shade=1", then
        ' "shd_bank=3", stores 3 in FFC_BANK, and sends "shd_epsv". A bank outside 1–8 sends no
        ' shd_bank command but still stores the value in FFC_BANK and saves to whatever bank the
        ' camera already has selected.
        Dim response As DialogResult
        response = MessageBox.Show("Is the setting preserved in EEPROM?", "EEPROM Save Data", MessageBoxButtons.YesNo)
        If response = vbYes Then
            send_com("shade=1", READ_DATA)
            Select Case bank_dat
                Case 1
                    send_com("shd_bank=1", READ_DATA)
                Case 2
                    send_com("shd_bank=2", READ_DATA)
                Case 3
                    send_com("shd_bank=3", READ_DATA)
                Case 4
                    send_com("shd_bank=4", READ_DATA)
                Case 5
                    send_com("shd_bank=5", READ_DATA)
                Case 6
                    send_com("shd_bank=6", READ_DATA)
                Case 7
                    send_com("shd_bank=7", READ_DATA)
                Case 8
                    send_com("shd_bank=8", READ_DATA)
            End Select

            ' FFC_BANK is updated before the save command is sent, and only when the user answered
            ' Yes.
            FFC_BANK = bank_dat
            send_com_wait("shd_epsv")
        End If
    End Sub
    Private Sub FFC_load(ByVal bank_dat As Long)
        Dim response As DialogResult

        ' Mirror of FFC_save for loading. It skips the shade=1 step, and a bank outside 1–8
        ' likewise sends no shd_bank but still sets FFC_BANK before shd_epld.
        response = MessageBox.Show("Is the setting read from EEPROM?", "Read from EEPROM", MessageBoxButtons.YesNo)
        If response = vbYes Then
            Select Case bank_dat
                Case 1
                    send_com("shd_bank=1", READ_DATA)
                Case 2
                    send_com("shd_bank=2", READ_DATA)
                Case 3
                    send_com("shd_bank=3", READ_DATA)
                Case 4
                    send_com("shd_bank=4", READ_DATA)
                Case 5
                    send_com("shd_bank=5", READ_DATA)
                Case 6
                    send_com("shd_bank=6", READ_DATA)
                Case 7
                    send_com("shd_bank=7", READ_DATA)
                Case 8
                    send_com("shd_bank=8", READ_DATA)
            End Select
            ' The bank number is recorded before the load command, matching the order in FFC_save.
            FFC_BANK = bank_dat
            send_com_wait("shd_epld")
        End If
    End Sub
    Private Sub Bank1SvaeToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Bank1SvaeToolStripMenuItem.Click
        ' Each Bank N save item passes its own fixed number 1–8 to FFC_save, which handles the
        ' confirmation prompt.
        FFC_save(1)

    End Sub
    Private Sub Bank2SvaeToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Bank2SvaeToolStripMenuItem.Click
        FFC_save(2)

    End Sub
    Private Sub Bank3SvaeToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Bank3SvaeToolStripMenuItem.Click
        FFC_save(3)

    End Sub
    Private Sub Bank4SvaeToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Bank4SvaeToolStripMenuItem.Click
        FFC_save(4)

    End Sub
    Private Sub Bank5SvaeToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Bank5SvaeToolStripMenuItem.Click
        FFC_save(5)

    End Sub
    Private Sub Bank6SvaeToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Bank6SvaeToolStripMenuItem.Click
        FFC_save(6)

    End Sub
    Private Sub Bank7SvaeToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Bank7SvaeToolStripMenuItem.Click
        FFC_save(7)

    End Sub
    Private Sub Bank8SvaeToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Bank8SvaeToolStripMenuItem.Click
        FFC_save(8)

    End Sub
    Private Sub Bank1LoadToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Bank1LoadToolStripMenuItem.Click
        ' Each Bank N load item passes its own fixed number 1–8 to FFC_load.
        FFC_load(1)

    End Sub
    Private Sub Bank2LoadToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Bank2LoadToolStripMenuItem.Click
        FFC_load(2)

    End Sub
    Private Sub Bank3LoadToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Bank3LoadToolStripMenuItem.Click
        FFC_load(3)

    End Sub
    Private Sub Bank4LoadToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Bank4LoadToolStripMenuItem.Click
        FFC_load(4)

    End Sub
    Private Sub Bank5LoadToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Bank5LoadToolStripMenuItem.Click
        FFC_load(5)

    End Sub
    Private Sub Bank6LoadToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Bank6LoadToolStripMenuItem.Click
        FFC_load(6)

    End Sub
    Private Sub Bank7LoadToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Bank7LoadToolStripMenuItem.Click
        FFC_load(7)

    End Sub
    Private Sub Bank8LoadToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Bank8LoadToolStripMenuItem.Click
        FFC_load(8)
    End Sub
    Private Sub Shdepld2ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Shdepld2ToolStripMenuItem.Click
        Dim response As DialogResult
        response = MessageBox.Show("Is the setting read from EEPROM?", "Read from EEPROM", MessageBoxButtons.YesNo)
        If response = vbYes Then
            ' Same command as Load2MenuItem, but without the Cam_ini refresh afterwards, so the
            ' form keeps showing its previous values.
            send_com_wait("shd_epld2")
        End If
    End Sub

    '** Extra Setting
    Private Sub ConfigToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ConfigToolStripMenuItem.Click
        ' Modeless, like the shading target window.
        Config.Show()
    End Sub
    Private Sub CPUVersionToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CPUVersionToolStripMenuItem.Click
        Dim cpu_ver As String
        send_com("ver", READ_DATA)
        ' Shows the first five characters of the ver reply.
        cpu_ver = Mid(READ_DATA, 1, 5)
        MsgBox("CPU Version is " + cpu_ver, Title:="CPU Version Report")
    End Sub

    Private Sub FPGARevitionToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles FPGARevitionToolStripMenuItem.Click
        Dim fpga_ver As String
        send_com("rev", READ_DATA)
        ' Shows the first two characters of the rev reply.
        fpga_ver = Mid(READ_DATA, 1, 2)
        MsgBox("FPGA Version is " + fpga_ver, Title:="FPGA Version Report")
    End Sub

    ' Default  setting
    Private Sub IniToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles IniToolStripMenuItem.Click
        Dim response As DialogResult
        response = MessageBox.Show("Is the factory default setting read?", "Factory Default Setting", MessageBoxButtons.YesNo)
        If response = vbYes Then
            ' After the factory-default init, Cam_ini refreshes the form from the camera's new
            ' state.
            send_com_wait("init")
            Cam_ini()
        End If

    End Sub

    ' Extendstion Mode  Setting

    Private Sub SpeedToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)

        If CMOS_CAMERA = 1 Then
        End If
    End Sub

    Private Sub TLC7300UCLToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles TLC7300UCLToolStripMenuItem.Click
        ' The exact text of CAMERA_NAME must match. Any other name only shows the refusal message.
        If CAMERA_NAME = "TLC-7300UCL" Then
            Mode_setting.Show()
        Else
            MsgBox("Do not use")
        End If
    End Sub

    Private Sub TL16000CL8000CLToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles TL16000CL8000CLToolStripMenuItem.Click

        ' These controls are disabled on the shared CMOS_Settings instance before the CMOS_CAMERA
        ' check. The change therefore stays in place even when "Do not use" is shown.
        CMOS_Settings.binning_GroupBox.Enabled = False
        CMOS_Settings.s85_RadioButton.Enabled = False
        ' If sync mode is "1", the camera is switched to sync=2 with expc=0 before the dialog
        ' opens. Sync_and_Expc at the end runs in both branches.
        If SYNC_STATE = "1" Then
            send_com("sync=2", READ_DATA)
            send_com("expc=0", READ_DATA)
        End If
        If CMOS_CAMERA = 1 Then
            CMOS_Settings.Clock_Group.Visible = True
            CMOS_Settings.Scan_Group.Enabled = False
            CMOS_Settings.SP_GroupBox.Enabled = False
            send_com("speed", READ_DATA)
            ' The two-character speed reply is compared numerically. A value of 0 selects the 40
            ' button; any other value selects the 80 button.
            Dim speed As String = Mid(READ_DATA, 1, 2)
            If speed = 0 Then
                CMOS_Settings.s40_RadioButton.Checked = True
                CMOS_Settings.s80_RadioButton.Checked = False
            Else
                CMOS_Settings.s40_RadioButton.Checked = False
                CMOS_Settings.s80_RadioButton.Checked = True
            End If
            CMOS_Settings.ShowDialog()
        Else
            MsgBox("Do not use")
        End If
        Sync_and_Expc()

    End Sub

    Private Sub TL8500CLToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles TL8500CLToolStripMenuItem.Click

        CMOS_Settings.binning_GroupBox.Enabled = False
        CMOS_Settings.s85_RadioButton.Enabled = False

        If SYNC_STATE = "1" Then
            send_com("sync=2", READ_DATA)
            send_com("expc=0", READ_DATA)
        End If
        If CMOS_CAMERA = 1 Then
            ' This model hides the clock group and enables scan selection, but not the Medium
            ' choice. The 8.5 button disabled above is enabled again here.
            CMOS_Settings.Clock_Group.Visible = False
            CMOS_Settings.Scan_Group.Enabled = True
            CMOS_Settings.Medium_Button.Enabled = False
            CMOS_Settings.SP_GroupBox.Enabled = False
            CMOS_Settings.s85_RadioButton.Enabled = True
            ' The speed buttons are relabelled for this model. The s40 button reads "50MHz", and
            ' that text stays set for later openings of the dialog.
            CMOS_Settings.s80_RadioButton.Text = "80MHz"
            CMOS_Settings.s40_RadioButton.Text = "50MHz"
            CMOS_Settings.binning_GroupBox.Enabled = False
            send_com("scan_dir", READ_DATA)
            Dim scan_dir As String = Mid(READ_DATA, 1, 2)
            ' The raw scan_dir text is kept in SCAN_DIR_STATE as well as being shown in the
            ' dialog.
            SCAN_DIR_STATE = scan_dir
            ' 0 checks Base; any other reply checks Full.
            If scan_dir = 0 Then
                CMOS_Settings.Base_Button.Checked = True
                CMOS_Settings.Full_Button.Checked = False

            Else
                CMOS_Settings.Base_Button.Checked = False
                CMOS_Settings.Full_Button.Checked = True

            End If
            CMOS_Settings.ShowDialog()
        Else
            MsgBox("Do not use")
        End If
        Sync_and_Expc()
    End Sub


    Private Sub TL8K35ACLTL8K7ACLToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles TL8K35ACLTL8K7ACLToolStripMenuItem.Click

        ' Unlike the other CMOS handlers, this one enables every group, including speed and
        ' binning. It does so before checking CMOS_CAMERA.
        CMOS_Settings.Clock_Group.Visible = True
        CMOS_Settings.Scan_Group.Enabled = True
        CMOS_Settings.SP_GroupBox.Enabled = True
        CMOS_Settings.binning_GroupBox.Enabled = True
        If SYNC_STATE = "1" Then
            send_com("sync=2", READ_DATA)
            send_com("expc=0", READ_DATA)
        End If
        ' Models 16, 77 and 75 label the low-speed button "40MHz"; all others label it "50MHz".
        If CAMERA_NO = 16 Or CAMERA_NO = 77 Or CAMERA_NO = 75 Then
            CMOS_Settings.s40_RadioButton.Text = "40MHz"
        Else
            CMOS_Settings.s40_RadioButton.Text = "50MHz"
        End If
        If CMOS_CAMERA = 1 Then
            send_com("scan_dir", READ_DATA)
            Dim scan_dir As String = Mid(READ_DATA, 1, 2)
            ' Models 41 and 74 have three scan choices: 0 Base, 1 Medium, 2 Full. Any other reply
            ' leaves the buttons as they were.
            If CAMERA_NO = 41 Or CAMERA_NO = 74 Then
                If scan_dir = 0 Then
                    CMOS_Settings.Base_Button.Checked = True
                ElseIf scan_dir = 1 Then
                    CMOS_Settings.Medium_Button.Checked = True
                ElseIf scan_dir = 2 Then
                    CMOS_Settings.Full_Button.Checked = True
                Else
                End If
            ElseIf CAMERA_NO = 40 Or CAMERA_NO = 73 Then
                ' Models 40 and 73 disable Full and map 0 to Base and 1 to Medium.
                CMOS_Settings.Full_Button.Enabled = False
                If scan_dir = 0 Then
                    CMOS_Settings.Base_Button.Checked = True
                ElseIf scan_dir = 1 Then
                    CMOS_Settings.Medium_Button.Checked = True
                Else

                End If
            ElseIf CAMERA_NO = 38 Or CAMERA_NO = 76 Then

                ' Models 38 and 76 disable Medium, and the same codes shift: 0 is Base and 1 is
                ' Full.
                CMOS_Settings.Medium_Button.Enabled = False
                If scan_dir = 0 Then
                    CMOS_Settings.Base_Button.Checked = True
                ElseIf scan_dir = 1 Then
                    CMOS_Settings.Full_Button.Checked = True
                Else

                End If
            ElseIf CAMERA_NO = 75 Then
                ' Model 75 keeps Base enabled but reads 0 as Medium and 1 as Full, like the
                ' default branch below.
                CMOS_Settings.Base_Button.Enabled = True
                If scan_dir = 0 Then
                    CMOS_Settings.Medium_Button.Checked = True
                ElseIf scan_dir = 1 Then
                    CMOS_Settings.Full_Button.Checked = True
                Else

                End If
            Else
                ' All remaining models disable Base and map 0 to Medium and 1 to Full.
                CMOS_Settings.Base_Button.Enabled = False
                If scan_dir = 0 Then

                    CMOS_Settings.Medium_Button.Checked = True
                ElseIf scan_dir = 1 Then
                    CMOS_Settings.Full_Button.Checked = True
                Else

                End If
            End If

            send_com("speed", READ_DATA)
            ' The scan_dir variable is reused to hold the speed reply.
            scan_dir = Mid(READ_DATA, 1, 2)
            ' 0 always checks s40. For 1 and above, models 38 and 76 swap the other two buttons.
            ' Example: on model 38, reply 1 checks s80 and reply 2 checks s85; on other models,
            ' reply 1 checks s85 and reply 2 checks s80.
            If scan_dir = 0 Then
                CMOS_Settings.s40_RadioButton.Checked = True
            ElseIf scan_dir = 1 Then
                If CAMERA_NO = 38 Or CAMERA_NO = 76 Then
                    CMOS_Settings.s80_RadioButton.Checked = True
                Else
                    CMOS_Settings.s85_RadioButton.Checked = True
                End If

            Else
                If CAMERA_NO = 38 Or CAMERA_NO = 76 Then
                    CMOS_Settings.s85_RadioButton.Checked = True
                Else
                    CMOS_Settings.s80_RadioButton.Checked = True
                End If
            End If

            send_com("cmp", READ_DATA)
            ' The cmp reply is read into the same variable. 1 checks the ON button; anything else
            ' checks OFF.
            scan_dir = Mid(READ_DATA, 1, 2)
            If scan_dir = 1 Then
                CMOS_Settings.cmpON_Button.Checked = True
            Else
                CMOS_Settings.cmpOFF_Button.Checked = True
            End If

            'Binning 
            send_com("binning", READ_DATA)
            ' Binning replies 0–6 each check the matching button. Other values leave the binning
            ' buttons unchanged.
            scan_dir = Mid(READ_DATA, 1, 2)
            If scan_dir = 0 Then
                CMOS_Settings.binningButton0.Checked = True
            ElseIf scan_dir = 1 Then
                CMOS_Settings.binningButton1.Checked = True
            ElseIf scan_dir = 2 Then
                CMOS_Settings.binningButton2.Checked = True
            ElseIf scan_dir = 3 Then
                CMOS_Settings.binningButton3.Checked = True
            ElseIf scan_dir = 4 Then
                CMOS_Settings.binningButton4.Checked = True
            ElseIf scan_dir = 5 Then
                CMOS_Settings.binningButton5.Checked = True
            ElseIf scan_dir = 6 Then
                CMOS_Settings.binningButton6.Checked = True
            End If

            ' The dialog is modal, so the Sync_and_Expc call below runs only after it closes. That
            ' call also runs when "Do not use" was shown instead.
            CMOS_Settings.ShowDialog()
        Else
            MsgBox("Do not use")
        End If

        Sync_and_Expc()

    End Sub


End Class
