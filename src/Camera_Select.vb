Public Class Camera_Select


    Private Sub Camera_Select_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle

    End Sub

    ''' <summary>
    ''' Without a chosen model, OK closes the dialog like its close box, and CAMERA_NAME keeps
    ''' "No Select".
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        If ComboBox1.SelectedIndex >= 0 Then
            CAMERA_NAME = ComboBox1.SelectedItem
            CAMERA_TITLE = CAMERA_NAME

            ' The number of CCD channels gain_ini and Cam_ini read: the rows that the model's
            ' Module2 routine leaves visible. CMOS models read no channel by tap count.
            Select Case CAMERA_NAME
                Case "TL-5150UCL"
                    CAMERA_TAP = 2
                Case "TLC-2098CLD"
                    CAMERA_TAP = 3
                Case "TL-7400UCL", "TL-7400RCL"
                    CAMERA_TAP = 4
                Case "TLC-7500CLD"
                    CAMERA_TAP = 6
                Case "TLC-7300UCL"
                    CAMERA_TAP = 12
                Case Else
                    CAMERA_TAP = 1
            End Select

            ' Form_ini's model routines and Sync_and_Expc use the model number and revision.
            send_com("model", READ_DATA)
            CAMERA_NO = READ_DATA
            send_com("rev", READ_DATA)
            CAMERA_REV = READ_DATA
        End If
        Me.Close()
    End Sub

End Class
