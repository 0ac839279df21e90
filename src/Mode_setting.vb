Public Class Mode_setting

    Private Sub ok_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ok_Button.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' CheckedChanged fires on uncheck too; only the button being checked sends its pair.
    ''' </summary>
    Private Sub base_RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles base_RadioButton.CheckedChanged
        If Not base_RadioButton.Checked Then Exit Sub

        send_com("scan_dir=2", READ_DATA)
        send_com("speed=1", READ_DATA)

    End Sub


    Private Sub medium_RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles medium_RadioButton.CheckedChanged
        If Not medium_RadioButton.Checked Then Exit Sub
        send_com("scan_dir=0", READ_DATA)
        send_com("speed=0", READ_DATA)
    End Sub

    Private Sub Mode_setting_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim mode_data As String
        FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        'デフォルト設定
        send_com("scan_dir", READ_DATA)
        ' The first character is compared as text with "2" and "0"; other replies check neither
        ' button.
        mode_data = Mid(READ_DATA, 1, 1)
        Select Case mode_data
            Case &H2
                base_RadioButton.Checked = True
                medium_RadioButton.Checked = False
            Case &H0
                base_RadioButton.Checked = False
                medium_RadioButton.Checked = True

        End Select
    End Sub
End Class
