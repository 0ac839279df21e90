''' <summary>
''' On load, queries "gainpos" through send_com, stores READ_DATA in a field and checks the radio
''' button matching the reply's first character. On click, the checked button's number replaces that
''' field, is sent back as "gainpos=&lt;n&gt;", and the form closes.
''' </summary>
Public Class Gain_set
    Private gainpos_data As String
    ' Form オブジェクトの Load イベント ハンドラ。
    Private Sub Gain_set_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        send_com("gainpos", READ_DATA)                      'デフォルト設定
        gainpos_data = READ_DATA
        ' Only the first character is compared, so any reply not starting with "1" to "8",
        ' including an empty one, leaves every button unchecked.
        Select Case Mid(gainpos_data, 1, 1)
            Case "1"
                gainRadioButton1.Checked = True
            Case "2"
                gainRadioButton2.Checked = True
            Case "3"
                gainRadioButton3.Checked = True
            Case "4"
                gainRadioButton4.Checked = True
            Case "5"
                gainRadioButton5.Checked = True
            Case "6"
                gainRadioButton6.Checked = True
            Case "7"
                gainRadioButton7.Checked = True
            Case "8"
                gainRadioButton8.Checked = True
        End Select

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Each number is stored as text, e.g. 5 becomes "5". If no button is checked, the field
        ' keeps the whole loaded reply and that is sent instead.
        If gainRadioButton1.Checked Then gainpos_data = 1
        If gainRadioButton2.Checked Then gainpos_data = 2
        If gainRadioButton3.Checked Then gainpos_data = 3
        If gainRadioButton4.Checked Then gainpos_data = 4
        If gainRadioButton5.Checked Then gainpos_data = 5
        If gainRadioButton6.Checked Then gainpos_data = 6
        If gainRadioButton7.Checked Then gainpos_data = 7
        If gainRadioButton8.Checked Then gainpos_data = 8
        send_com("gainpos=" + gainpos_data, READ_DATA)
        Me.Close()

    End Sub
End Class
