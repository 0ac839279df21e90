' Forwards the user's gain, offset and gain-interval settings to the device as text commands
' through send_com, each sent with READ_DATA. Gain for channels 7 to 12 is typed into a text box
' and acts only on Enter: the typed number first moves the matching scroll bar, then goes out as
' chN gain followed by GAIN_POS and =value. Offsets for channels 1 to 12, and the gain measurement
' interval, are sent on every Scroll of their bar, and the matching label is then set to the same
' text. A shared helper truncates a Double to a given number of decimal places.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'イベントはオーバーライドではなくハンドルを使う

    'ゲイン
    Private Sub gain7_text_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gain7_text.KeyDown
        Dim tmp As String = gain7_text.Text
        ' Other keys are ignored, so typing alone sends nothing; only Enter commits the text,
        ' which was already read into tmp before this check.
        If e.KeyCode = Keys.Enter Then
            ' The command carries the same whole number as the bar, as from channel 9 on.
            gain_ScrollBar7.Value = gain7_text.Text
            send_com("ch7gain" & GAIN_POS & "=" & CInt(tmp), READ_DATA)
        End If
    End Sub
    Private Sub gain8_text_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gain8_text.KeyDown
        Dim tmp As String = gain8_text.Text
        If e.KeyCode = Keys.Enter Then
            ' As in channel 7, the bar's whole number is sent.
            gain_ScrollBar8.Value = gain8_text.Text
            send_com("ch8gain" & GAIN_POS & "=" & CInt(tmp), READ_DATA)
        End If
    End Sub
    Private Sub gain9_text_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gain9_text.KeyDown
        Dim tmp As Integer
        If e.KeyCode = Keys.Enter Then
            ' The text converts to Integer with half-to-even rounding, so "2.5" becomes 2 and
            ' "3.5" becomes 4; the next line uses the same conversion, so the bar and the command
            ' hold the same number.
            tmp = gain9_text.Text
            gain_ScrollBar9.Value = gain9_text.Text
            ' For example, with 40 typed, the command is ch9gain, then GAIN_POS, then =40.
            send_com("ch9gain" & GAIN_POS & "=" & tmp, READ_DATA)
        End If
    End Sub
    Private Sub gain10_text_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gain10_text.KeyDown
        Dim tmp As Integer
        If e.KeyCode = Keys.Enter Then
            tmp = gain10_text.Text
            gain_ScrollBar10.Value = gain10_text.Text
            send_com("ch10gain" & GAIN_POS & "=" & tmp, READ_DATA)
        End If
    End Sub
    Private Sub gain11_text_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gain11_text.KeyDown
        Dim tmp As Integer
        If e.KeyCode = Keys.Enter Then
            tmp = gain11_text.Text
            gain_ScrollBar11.Value = gain11_text.Text
            send_com("ch11gain" & GAIN_POS & "=" & tmp, READ_DATA)
        End If
    End Sub
    Private Sub gain12_text_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gain12_text.KeyDown
        Dim tmp As Integer
        If e.KeyCode = Keys.Enter Then
            tmp = gain12_text.Text
            gain_ScrollBar12.Value = gain12_text.Text
            send_com("ch12gain" & GAIN_POS & "=" & tmp, READ_DATA)
        End If
    End Sub

    'OFFSET
    Private Sub Offset_TrackBar1_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles offset_TrackBar1.Scroll
        ' Each offset bar acts on every Scroll, so dragging sends one command per move. The
        ' Integer Value becomes text once and serves both the command and the label; for example,
        ' 12 sends ch1offset=12 and shows 12.
        Dim tmp As String = offset_TrackBar1.Value
        send_com("ch1offset=" & tmp, READ_DATA)
        ' The label is set only after send_com returns, so if that call throws, the label keeps
        ' its previous value.
        off_dat_Label1.Text = tmp
    End Sub
    Private Sub Offset_TrackBar2_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles offset_TrackBar2.Scroll
        Dim tmp As String = offset_TrackBar2.Value
        send_com("ch2offset=" & tmp, READ_DATA)
        off_dat_Label2.Text = tmp
    End Sub
    Private Sub Offset_TrackBar3_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles offset_TrackBar3.Scroll
        Dim tmp As String = offset_TrackBar3.Value
        send_com("ch3offset=" & tmp, READ_DATA)
        off_dat_Label3.Text = tmp
    End Sub
    Private Sub Offset_TrackBar4_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles offset_TrackBar4.Scroll
        Dim tmp As String = offset_TrackBar4.Value
        send_com("ch4offset=" & tmp, READ_DATA)
        off_dat_Label4.Text = tmp
    End Sub
    Private Sub Offset_TrackBar5_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles offset_TrackBar5.Scroll
        Dim tmp As String = offset_TrackBar5.Value
        send_com("ch5offset=" & tmp, READ_DATA)
        off_dat_Label5.Text = tmp
    End Sub
    Private Sub Offset_TrackBar6_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles offset_TrackBar6.Scroll
        Dim tmp As String = offset_TrackBar6.Value
        send_com("ch6offset=" & tmp, READ_DATA)
        off_dat_Label6.Text = tmp
    End Sub
    Private Sub Offset_TrackBar7_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles offset_TrackBar7.Scroll
        Dim tmp As String = offset_TrackBar7.Value
        send_com("ch7offset=" & tmp, READ_DATA)
        off_dat_Label7.Text = tmp
    End Sub
    Private Sub Offset_TrackBar8_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles offset_TrackBar8.Scroll
        Dim tmp As String = offset_TrackBar8.Value
        send_com("ch8offset=" & tmp, READ_DATA)
        off_dat_Label8.Text = tmp
    End Sub
    Private Sub Offset_TrackBar9_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles offset_TrackBar9.Scroll
        Dim tmp As String = offset_TrackBar9.Value
        send_com("ch9offset=" & tmp, READ_DATA)
        off_dat_Label9.Text = tmp
    End Sub
    Private Sub Offset_TrackBar10_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles offset_TrackBar10.Scroll
        Dim tmp As String = offset_TrackBar10.Value
        send_com("ch10offset=" & tmp, READ_DATA)
        off_dat_Label10.Text = tmp
    End Sub
    Private Sub Offset_TrackBar11_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles offset_TrackBar11.Scroll
        Dim tmp As String = offset_TrackBar11.Value
        send_com("ch11offset=" & tmp, READ_DATA)
        off_dat_Label11.Text = tmp
    End Sub
    Private Sub Offset_TrackBar12_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles offset_TrackBar12.Scroll
        Dim tmp As String = offset_TrackBar12.Value
        send_com("ch12offset=" & tmp, READ_DATA)
        off_dat_Label12.Text = tmp
    End Sub

    'ゲインの測定間隔
    Private Sub gap_ScrollBar_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles gap_ScrollBar.Scroll
        ' Scroll fires for each step of a drag and again when scrolling ends, so the same interval
        ' may be sent more than once.
        Dim tmp As String = gap_ScrollBar.Value
        ' The interval goes out under the command name rgb_ldelay, with no channel number, and
        ' gap_Label echoes the sent text.
        send_com("rgb_ldelay=" & tmp, READ_DATA)
        gap_Label.Text = tmp
    End Sub

    ''' <summary>
    ''' Truncates toward zero to iDigits decimal places and returns the result boxed as Object. For
    ''' example, 3.14159 with 2 gives floor(314.159)/100 = 3.14, and -3.14159 gives
    ''' ceiling(-314.159)/100 = -3.14.
    ''' </summary>
    Private Shared Function ToRoundDown(ByVal data_value As Double, ByVal iDigits As Integer) As Object
        Dim dcm As Double = 10 ^ iDigits
        ' Floor for positive values and Ceiling for the rest both move toward zero; 0 takes the
        ' Else branch and stays 0.
        If data_value > 0 Then
            Return (Math.Floor(data_value * dcm) / dcm)
        Else
            Return (Math.Ceiling(data_value * dcm) / dcm)
        End If
    End Function

End Class
