''' <summary>
''' This form reads the camera's current sync mode and exposure-control mode with send_com and shows
''' each as a checked radio button. On OK it sends the chosen codes back and stores them in
''' SYNC_STATE and EXPC_STATE. The load handler runs first so both query replies set the initial
''' checks. The CheckedChanged handlers then enable or disable the exposure-control choices as the
''' sync choice changes. OK also turns Form1.ExposureGroup on or off depending on the chosen
''' combination.
''' </summary>
Public Class Sync_Set

    ''' <summary>
    ''' Holds the reply text read at load, then the numeric code chosen on OK, which is stored as
    ''' its text (for example 2 becomes "2").
    ''' </summary>
    Dim sync_data As String
    Dim expc_data As String
#Region "                          Main Function                               "

#Region "フォームロード"

    Private Sub Sync_Set_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
        ' When CMOS_CAMERA is 1, the auto and exposure sync modes cannot be chosen.
        If CMOS_CAMERA = 1 Then
            Me.autoButton.Enabled = False
            Me.expoButton.Enabled = False
        End If
        send_com("sync", READ_DATA)

        ' Only the first character of the reply picks the button, so a reply starting with "2"
        ' checks i_syncButton. Any other first character leaves all four sync buttons as they
        ' were.
        sync_data = READ_DATA

        Select Case Mid(sync_data, 1, 1)
            Case "0"
                Me.autoButton.Checked = True
            Case "1"
                Me.e_syncButton.Checked = True
            Case "2"
                Me.i_syncButton.Checked = True
            Case "3"
                Me.expoButton.Checked = True

        End Select

        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
        send_com("expc", READ_DATA)

        expc_data = READ_DATA

        If SYNC_STATE = 2 Then
            Select Case Mid(expc_data, 1, 1)
                Case "0"
                    Me.LE_RadioButton.Checked = True
                Case "1"
                    Me.FE_RadioButton.Checked = True
                Case "2"
                    Me.PW_RadioButton.Checked = True
            End Select
        Else
            Select Case Mid(expc_data, 1, 1)
                Case "0"
                    Me.LE_RadioButton.Checked = True
                Case "1"
                    Me.FE_RadioButton.Checked = True
                Case "2"
                    Me.PW_RadioButton.Checked = True
            End Select
        End If
    End Sub

#End Region


#Region "OKボタン"

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' Each checked test overwrites sync_data, and if none is checked it keeps the reply read
        ' at load.
        If Me.autoButton.Checked = True Then

            sync_data = 0

        End If

        If Me.e_syncButton.Checked = True Then

            sync_data = 1

        End If

        If Me.i_syncButton.Checked = True Then

            sync_data = 2
            Form1.ExposureGroup.Enabled = True

        End If

        If Me.expoButton.Checked = True Then

            sync_data = 3

        End If

        ' Sends the mode as a command such as "sync=2".
        send_com("sync=" & sync_data, READ_DATA)
        ' SYNC_STATE is updated before the exposure checks so that the LE test below sees the
        ' newly chosen mode.
        SYNC_STATE = sync_data
        If Me.LE_RadioButton.Checked = True Then

            expc_data = 0
            ' Line exposure enables the exposure group only under internal sync, code 2.
            If SYNC_STATE = 2 Then
                Form1.ExposureGroup.Enabled = True

            Else
                Form1.ExposureGroup.Enabled = False
            End If
        End If

        If Me.FE_RadioButton.Checked = True Then

            expc_data = 1
            Form1.ExposureGroup.Enabled = True

        End If

        If Me.PW_RadioButton.Checked = True Then

            expc_data = 2
            Form1.ExposureGroup.Enabled = False

        End If


        ' Sends the exposure mode as a command such as "expc=1".
        send_com("expc=" & expc_data, READ_DATA)

        EXPC_STATE = expc_data
        Me.Close()

    End Sub

#End Region

#Region "内部同期"

    Private Sub i_syncButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles i_syncButton.CheckedChanged
        ' For these four camera names, internal sync allows LE and FE but not PW. Other cameras
        ' are limited to LE.
        If CAMERA_NAME = "TL-16K5CL" Or CAMERA_NAME = "TLC-16K5CL" Or CAMERA_NAME = "TLC-16K5FBL" Or CAMERA_NAME = "TL-16K5FBL" Then
            Me.LE_RadioButton.Checked = True
            Me.FE_RadioButton.Checked = True
            Me.FE_RadioButton.Enabled = True
            Me.PW_RadioButton.Checked = False
            Me.PW_RadioButton.Enabled = False

        Else
            Me.LE_RadioButton.Checked = True
            Me.FE_RadioButton.Checked = False
            Me.FE_RadioButton.Enabled = False
            Me.PW_RadioButton.Checked = False
            Me.PW_RadioButton.Enabled = False

        End If
    End Sub
#End Region

    ''' <summary>
    ''' The other sync modes re-enable FE and PW, which choosing internal sync may have disabled.
    ''' </summary>
    Private Sub e_syncButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles e_syncButton.CheckedChanged
        Me.FE_RadioButton.Enabled = True
        Me.PW_RadioButton.Enabled = True
    End Sub

    Private Sub autoButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles autoButton.CheckedChanged
        Me.FE_RadioButton.Enabled = True
        Me.PW_RadioButton.Enabled = True
    End Sub

    Private Sub expoButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles expoButton.CheckedChanged
        Me.FE_RadioButton.Enabled = True
        Me.PW_RadioButton.Enabled = True
    End Sub
#End Region
End Class
