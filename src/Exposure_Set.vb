''' <summary>
''' Reads the exposure mode with expc and checks the matching option. On Button1 it sends the chosen
''' mode, enables Form1's ExposureGroup only for mode 1, stores the mode in EXPC_STATE and closes.
''' </summary>
Public Class Exposure_Set
    Dim expc_data As String
    Private Sub Exposure_Set_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.FormBorderStyle = FormBorderStyle.FixedSingle

        send_com("expc", READ_DATA)
        expc_data = READ_DATA

        ' Only the first character is used; any other reply leaves every option unchecked.
        Select Case Mid(expc_data, 1, 1)
            Case "0"
                lineButton.Checked = True
            Case "1"
                fixedButton.Checked = True
            Case "2"
                pulseButton.Checked = True
        End Select

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If lineButton.Checked Then
            expc_data = 0
            Form1.ExposureGroup.Enabled = False
        End If

        If fixedButton.Checked Then
            expc_data = 1
            Form1.ExposureGroup.Enabled = True
        End If

        If pulseButton.Checked Then
            expc_data = 2
            Form1.ExposureGroup.Enabled = False
        End If

        ' If no option is checked, the full reply read at load is sent back.
        send_com("expc=" & expc_data, READ_DATA)
        EXPC_STATE = expc_data
        Me.Close()
    End Sub
End Class
