' Event handlers for the main form that drive a camera through command strings: each handler
' either opens another form or sends a text command with send_com and reads the camera's reply
' back out of the shared READ_DATA field. The CMOS menu handler configures the CMOS_Settings
' dialog, optionally switches the sync mode, fills the dialog's controls from the camera's current
' speed, compression and binning, and shows it modally. The slider and button handlers write a
' setting and mirror the value in a text box, and in some cases read the setting back.
' Sync_and_Expc is called only after the CMOS dialog has closed.
Imports System.Threading.Thread
Imports Microsoft.VisualBasic

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose, not from the finalizer path, before
        ' the base form cleans up its own handles.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。

    Private Sub TL16KACLToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TL16KACLToolStripMenuItem.Click
        ' The dialog instance keeps its state between openings, so these enable and visibility
        ' flags are set on every open before any values are read from the camera.
        CMOS_Settings.Clock_Group.Visible = True
        CMOS_Settings.Scan_Group.Enabled = False
        CMOS_Settings.SP_GroupBox.Enabled = True
        CMOS_Settings.binning_GroupBox.Enabled = True

        ' Only binning options 0, 2 and 5 stay selectable, which matches the three values the
        ' binning query below can select.
        CMOS_Settings.binningButton1.Enabled = False
        CMOS_Settings.binningButton3.Enabled = False
        CMOS_Settings.binningButton4.Enabled = False
        CMOS_Settings.binningButton6.Enabled = False
        CMOS_Settings.s40_RadioButton.Text = "40MHz"

        ' When sync is in state "1" the camera is switched with sync=2 and expc=0 before it is
        ' queried; Sync_and_Expc at the end of the handler runs after the dialog closes.
        If SYNC_STATE = "1" Then
            send_com("sync=2", READ_DATA)
            send_com("expc=0", READ_DATA)
        End If

        If CMOS_CAMERA = 1 Then
            send_com("speed", READ_DATA)
            ' Only the first two characters of the reply are used, and they are compared as a
            ' number under late binding, so a reply starting with "01" counts as 1.
            Dim str1 = Mid(READ_DATA, 1, 2)
            ' A reply of 0 selects 40MHz, 1 selects 85MHz, and any other number falls through to
            ' 80MHz.
            If str1 = 0 Then
                CMOS_Settings.s40_RadioButton.Checked = True
            ElseIf str1 = 1 Then
                CMOS_Settings.s85_RadioButton.Checked = True
            Else : CMOS_Settings.s80_RadioButton.Checked = True
            End If
            '--- CMP check ---
            send_com("cmp", READ_DATA)
            str1 = Mid(READ_DATA, 1, 2)
            ' Compression is on only for 1; every other value selects off.
            If str1 = 1 Then
                CMOS_Settings.cmpON_Button.Checked = True
            Else : CMOS_Settings.cmpOFF_Button.Checked = True
            End If

            '--- binning check ---
            send_com("binning", READ_DATA)
            str1 = Mid(READ_DATA, 1, 2)
            ' Binning values other than 0, 2 or 5 check no button, so the dialog keeps whatever
            ' choice it had from its previous opening.
            If str1 = 0 Then
                CMOS_Settings.binningButton0.Checked = True
            ElseIf str1 = 2 Then
                CMOS_Settings.binningButton2.Checked = True
            ElseIf str1 = 5 Then
                CMOS_Settings.binningButton5.Checked = True
            End If
            ' ShowDialog blocks here, so Sync_and_Expc below runs only once the user closes the
            ' dialog, and it also runs when the other camera type shows the message instead.
            CMOS_Settings.ShowDialog()
        Else
            MsgBox("Do not use")
        End If


        Sync_and_Expc()

    End Sub

    Private Sub TLC4K7ACLToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TLC4K7ACLToolStripMenuItem.Click
        ' Opens the dialog with no setup, so it shows whatever control state the other menu
        ' handler last left in it.
        CMOS_Settings.ShowDialog()

    End Sub

    Private Sub CoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CoToolStripMenuItem.Click
        DCF_checker.Show()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub adcgainGroupBox_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles adcgainGroupBox.Enter

    End Sub

    Private Sub Batch_GroupBox_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub gainGroupBox2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gainGroupBox2.Enter

    End Sub

    Private Sub offsetGroupBox2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles offsetGroupBox2.Enter

    End Sub

    Private Sub offsetGroupBox_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles offsetGroupBox.Enter

    End Sub

    Private Sub gainGroupBox_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gainGroupBox.Enter

    End Sub

    Private Sub CustomToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomToolStripMenuItem.Click

        Custom.Show()
    End Sub

    Private Sub tl8500cl_save_MenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tl8500cl_save_MenuItem.Click

    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
        ' Sends pwb_set through send_com_wait, which is given no reply buffer.
        send_com_wait("pwb_set")
    End Sub

    Private Sub MenuStrip1_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles MenuStrip1.ItemClicked

    End Sub

    Private Sub gain12_text_KeyDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gain12_text.KeyDown

    End Sub

    Private Sub SyncToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SyncToolStripMenuItem.Click

    End Sub

    Private Sub gain_Label9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gain_Label9.Click

    End Sub

    Private Sub Again_HScrollBar_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles again_HScrollBar.Scroll
        Dim stText = CStr(again_HScrollBar.Value)
        ' The scrollbar position is sent unchanged as the analogue gain value, and the text box
        ' only echoes it.
        send_com("again=" & stText, READ_DATA)
        again_TextBox.Text = stText
    End Sub

    Private Sub Scan_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Scan_Button.Click
        Dim stText = Scan_TextBox.Text
        ' The cycle value is written and then queried again, so the text box ends up showing the
        ' camera's reply rather than what the user typed.
        send_com("cyctn=" & stText, READ_DATA)
        send_com("cyctn", READ_DATA)
        Scan_TextBox.Text = READ_DATA

        Dim aa = Scan_TextBox.Text
        aa = CStr(1 / aa)
    End Sub

    Private Sub Expo_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Expo_Button.Click
        Dim stText = EXpo_TextBox.Text
        ' Same write-then-read pattern as the scan button, so the box shows the exposure value the
        ' camera reports back.
        send_com("exptn=" & stText, READ_DATA)
        send_com("exptn", READ_DATA)
        EXpo_TextBox.Text = READ_DATA
    End Sub

    Private Sub TL16K5CLTLC16K5CLToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TL16K5CLTLC16K5CLToolStripMenuItem.Click
        FBL_MODE_SET.ShowDialog()
    End Sub

    Private Sub DCH1_gain_HScrollBar_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles DCH1_gain_HScrollBar.Scroll
        Dim stText = CStr(DCH1_gain_HScrollBar.Value)
        send_com("ch1gain1=" & stText, READ_DATA)
        DCH1_TextBox.Text = stText
        ' The displayed multiplier is 1 + 0.0156 × the raw value; for example, a slider value of
        ' 64 gives 1.9984 before ToRoundDown with 2 digits, while the camera receives 64.
        stText = CStr(1 + 0.0156 * CDbl(stText))
        stText = CStr(ToRoundDown(stText, 2))
        DCH1_Label.Text = stText & "倍"
    End Sub

    Private Sub DCH2_gain_HScrollBar_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles DCH2_gain_HScrollBar.Scroll
        Dim stText = CStr(DCH2_gain_HScrollBar.Value)
        ' Same raw-value send and multiplier display as channel 1, for channel 2.
        send_com("ch2gain1=" & stText, READ_DATA)
        DCH2_TextBox.Text = stText
        stText = CStr(1 + 0.0156 * CDbl(stText))
        stText = CStr(ToRoundDown(stText, 2))
        DCH2_Label.Text = stText & "倍"
    End Sub

    Private Sub DCH3_gain_HScrollBar_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles DCH3_gain_HScrollBar.Scroll
        Dim stText = CStr(DCH3_gain_HScrollBar.Value)
        ' Same raw-value send and multiplier display as channel 1, for channel 3.
        send_com("ch3gain1=" & stText, READ_DATA)
        DCH3_TextBox.Text = stText

        stText = CStr(1 + 0.0156 * CDbl(stText))
        stText = CStr(ToRoundDown(stText, 2))
        DCH3_Label.Text = stText & "倍"

    End Sub

    Private Sub DCH2_TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DCH2_TextBox.TextChanged

    End Sub

    Private Sub Bit12_RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bit12_RadioButton.CheckedChanged
        ' CheckedChanged fires on both checking and unchecking, so bit=12 is also sent when
        ' another option in the same group is selected.
        send_com("bit=12", READ_DATA)
    End Sub

    Private Sub Label17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label17.Click

    End Sub
End Class
