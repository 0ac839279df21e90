''' <summary>
''' Lets the user view and change a shade setting numbered 0 to 7 through eight radio buttons. On
''' load it queries the current value with send_com, checks the matching button and shows FFC_BANK
''' in a label. Each button's CheckedChanged handler writes its number into the shared shade_dat
''' field, and Button1 sends that field back as a "shade=" command before closing the form.
''' </summary>
Public Class shade_set
    Dim shade_dat As String
    Private Sub shade_set_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
        ' Sends the "shade" query, after which READ_DATA is taken as the reply; only its first
        ' character picks a button.
        send_com("shade", READ_DATA)
        shade_dat = READ_DATA
        ' A first character outside "0" to "7" checks no button, so shade_dat keeps the whole
        ' reply, and Button1 sends that back unless a button is chosen first.
        Select Case Mid$(shade_dat, 1, 1)
            Case "0"
                RadioButton1.Checked = True
            Case "1"
                RadioButton2.Checked = True
            Case "2"
                RadioButton3.Checked = True
            Case "3"
                RadioButton4.Checked = True
            Case "4"
                RadioButton5.Checked = True
            Case "5"
                RadioButton6.Checked = True
            Case "6"
                RadioButton7.Checked = True
            Case "7"
                RadioButton8.Checked = True
        End Select
        SHD_SET_Label.Text = FFC_BANK
    End Sub

    Private Sub RadioButton1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        ' The integer is stored as the text "0" through "7"; checking a button in the load handler
        ' also runs these handlers.
        shade_dat = 0
    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        shade_dat = 1
    End Sub

    Private Sub RadioButton3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
        shade_dat = 2
    End Sub

    Private Sub RadioButton4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton4.CheckedChanged
        shade_dat = 3
    End Sub

    Private Sub RadioButton5_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton5.CheckedChanged
        shade_dat = 4
    End Sub

    Private Sub RadioButton6_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton6.CheckedChanged
        shade_dat = 5
    End Sub

    Private Sub RadioButton7_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton7.CheckedChanged
        shade_dat = 6
    End Sub

    Private Sub RadioButton8_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton8.CheckedChanged
        shade_dat = 7
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Sends, for example, "shade=3" when RadioButton4 set shade_dat, then closes without
        ' checking the reply.
        send_com("shade=" & shade_dat, READ_DATA)
        Me.Close()
    End Sub

End Class
