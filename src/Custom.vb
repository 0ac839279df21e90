''' <summary>
''' Reads and sets four byte-sized device values through send_com, which sends a command and leaves
''' the reply in READ_DATA. On load each value is queried and copied to its scroll bar and label;
''' after that, each scroll sends the bar's value back as name=value. Two text boxes and one button
''' send further commands.
''' </summary>
Public Class Custom
    Dim wlc0_dat, line_dat As String
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Sends a fixed command; the reply left in READ_DATA is not examined here.
        send_com("development=215", READ_DATA)
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        wlc0_dat = wlc0_TextBox.Text
        ' The text box contents go out as typed, with no validation.
        send_com("wlc0=" & wlc0_dat, READ_DATA)
    End Sub

    Private Sub Custom_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '最大値の設定（ProgrammingGuide）
        da1h_ScrollBar.Maximum = 255 + da1h_ScrollBar.LargeChange - 1
        ' A scroll bar's Value can reach only Maximum - LargeChange + 1, so this keeps the top
        ' value at 255; with LargeChange 10, Maximum becomes 264 and Value still stops at 255.
        da1l_ScrollBar.Maximum = 255 + da1l_ScrollBar.LargeChange - 1
        da2h_ScrollBar.Maximum = 255 + da2h_ScrollBar.LargeChange - 1
        da2l_ScrollBar.Maximum = 255 + da2l_ScrollBar.LargeChange - 1
        'スクロールバーの値の更新（PCS_Controlに応答もらって設定）
        send_com("da_m1h", READ_DATA)
        ' Only the first three characters of the reply are used. A reply that is no number, such
        ' as an error code, leaves the bar where it is; a number outside the bar's range throws.
        Dim getstr_value As String = Mid(READ_DATA, 1, 3)
        If IsNumeric(getstr_value) Then da1h_ScrollBar.Value = getstr_value
        ' The label shows the three characters even when they are not numeric, so it can disagree
        ' with the bar.
        da1h_Label.Text = getstr_value

        send_com("da_m1l", READ_DATA)
        getstr_value = Mid(READ_DATA, 1, 3)
        If IsNumeric(getstr_value) Then da1l_ScrollBar.Value = getstr_value
        da1l_Label.Text = getstr_value

        send_com("da_m2h", READ_DATA)
        getstr_value = Mid(READ_DATA, 1, 3)
        If IsNumeric(getstr_value) Then da2h_ScrollBar.Value = getstr_value
        da2h_Label.Text = getstr_value

        send_com("da_m2l", READ_DATA)
        getstr_value = Mid(READ_DATA, 1, 3)
        If IsNumeric(getstr_value) Then da2l_ScrollBar.Value = getstr_value
        da2l_Label.Text = getstr_value


    End Sub

    Private Sub line_Button_Click(sender As Object, e As EventArgs) Handles line_Button.Click
        line_dat = line_TextBox.Text
        send_com("line_offset=" & line_dat, READ_DATA)
    End Sub

    Private Sub da1h_ScrollBar_Scroll(sender As Object, e As ScrollEventArgs) Handles da1h_ScrollBar.Scroll
        Dim daval_str As String
        daval_str = da1h_ScrollBar.Value
        ' Scroll fires repeatedly while the thumb is dragged, so one command goes out per event.
        send_com("da_m1h=" & daval_str, READ_DATA)
        da1h_Label.Text = daval_str
    End Sub

    Private Sub da1l_ScrollBar_Scroll(sender As Object, e As ScrollEventArgs) Handles da1l_ScrollBar.Scroll
        Dim daval_str As String
        daval_str = da1l_ScrollBar.Value
        send_com("da_m1l=" & daval_str, READ_DATA)
        da1l_Label.Text = daval_str
    End Sub

    Private Sub da2h_ScrollBar_Scroll(sender As Object, e As ScrollEventArgs) Handles da2h_ScrollBar.Scroll
        Dim daval_str As String
        daval_str = da2h_ScrollBar.Value
        send_com("da_m2h=" & daval_str, READ_DATA)
        da2h_Label.Text = daval_str
    End Sub

    Private Sub da2l_ScrollBar_Scroll(sender As Object, e As ScrollEventArgs) Handles da2l_ScrollBar.Scroll
        Dim daval_str As String
        daval_str = da2l_ScrollBar.Value
        send_com("da_m2l=" & daval_str, READ_DATA)
        da2l_Label.Text = daval_str
    End Sub
End Class
