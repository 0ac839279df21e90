''' <summary>
''' Shows a device's configuration text in TextBox1 and lets the user send typed commands and read
''' their replies. Load, Button2 and sendButton each pass a command to readcfg_com, then read the
''' shared READ_DATA and turn every character whose code is 25 or below into a line break before
''' display. Load also queries "logrl" through send_com when CMOS_CAMERA is 1. Button1 stores
''' "CANCEL" in the shared OK_CANCEL before closing.
''' </summary>
Public Class Config

    '---------------
    ' INIT
    '---------------
    Private Sub Config_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load

        Dim VAL1, VAL2, VAL3 As String
        Dim Len_Data As Integer

        Me.FormBorderStyle = FormBorderStyle.FixedSingle
        Me.AcceptButton = sendButton

        ' read config return READ_DATA
        readcfg_com("cfg", READ_DATA) '=====================> GATHER CFG

        VAL2 = ""

        ' Each control character becomes its own vbCrLf, so "A" & vbCrLf & "B" displays as A, two
        ' line breaks, then B.
        Len_Data = Len(READ_DATA)
        For i As Integer = 1 To Len_Data
            VAL3 = Mid(READ_DATA, i, 1)
            If Asc(VAL3) > 25 Then
                VAL2 += VAL3
            Else
                VAL2 += vbCrLf
            End If
        Next

        TextBox1.Text = VAL2

        If CMOS_CAMERA = 1 Then
            send_com("logrl", READ_DATA)

            ' Only the first three reply characters are kept, so a reply "123xyz" appends
            ' "logrl=123" directly after the config text.
            VAL1 = Mid(READ_DATA, 1, 3)
            TextBox1.AppendText("logrl=" & VAL1)
        End If

    End Sub

    '---------------
    ' stop 
    '---------------
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        OK_CANCEL = "CANCEL"
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click


        ' Replaces the whole display with a fresh "cfg" reading instead of appending.
        readcfg_com("cfg", READ_DATA)

        Dim VAL2, VAL3 As String
        Dim Len_Data As Integer
        VAL2 = ""

        Len_Data = Len(READ_DATA)
        For i As Integer = 1 To Len_Data
            VAL3 = Mid(READ_DATA, i, 1)
            If Asc(VAL3) > 25 Then
                VAL2 += VAL3
            Else
                VAL2 += vbCrLf
            End If
        Next

        TextBox1.Text = VAL2

    End Sub

    Private Sub sendButton_Click(sender As System.Object, e As System.EventArgs) Handles sendButton.Click
        Dim cmd As String
        cmd = TextBox2.Text
        ' The command is echoed first, and its reply follows on a new line.
        TextBox1.AppendText(cmd)
        readcfg_com(cmd, READ_DATA)
        Dim VAL2, VAL3 As String
        Dim Len_Data As Integer
        VAL2 = ""

        Len_Data = Len(READ_DATA)
        For i As Integer = 1 To Len_Data
            VAL3 = Mid(READ_DATA, i, 1)
            If Asc(VAL3) > 25 Then
                VAL2 += VAL3
            Else
                VAL2 += vbCrLf
            End If
        Next

        TextBox1.AppendText(vbCrLf & VAL2)
        TextBox2.Clear()
    End Sub

    Private Sub ClearButton_Click(sender As System.Object, e As System.EventArgs) Handles ClearButton.Click
        TextBox1.Clear()
    End Sub

    Private Sub TextBox2_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox2.TextChanged

    End Sub
End Class
