''' <summary>
''' Loads the device's white-balance target with the pwb_tg query, takes the reply from READ_DATA
''' and shows it in the text box. Set buttons write a target with pwb_tg=, then send pwb_set through
''' send_com_wait; cancel stores CANCEL in OK_CANCEL and closes.
''' </summary>
Public Class White_Balance
    Dim white_dat As String

    Private Sub White_Balance_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.FormBorderStyle = FormBorderStyle.FixedSingle


        send_com("pwb_tg", READ_DATA)
        white_dat = READ_DATA
        white_TextBox.Text = white_dat
    End Sub

    Private Sub mini_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mini_Button.Click

        ' The minimum button ignores the text box and always writes zero.
        send_com("pwb_tg=0", READ_DATA)

        send_com_wait("pwb_set")

    End Sub

    Private Sub Pwb_set_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pwb_set_Button.Click

        white_dat = white_TextBox.Text
        ' The text box contents go into the command exactly as typed.
        send_com("pwb_tg=" & white_dat, READ_DATA)

        send_com_wait("pwb_set")

    End Sub

    Private Sub data_set_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        white_dat = white_TextBox.Text
        ' Writes the target without following it with pwb_set.
        send_com("pwb_tg=" & white_dat, READ_DATA)

    End Sub


    Private Sub Cansel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cansel_Button.Click
        OK_CANCEL = "CANCEL"

        Me.Close()
    End Sub
End Class
