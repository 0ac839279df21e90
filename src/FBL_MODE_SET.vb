''' <summary>
''' Lets the user read and change a camera's scan mode, speed, TDI, line-delay direction, line delay
''' and X reversal, all through send_com with READ_DATA as the reply. On load it queries each
''' setting, and the first characters of each reply choose which control to check or what value to
''' show. Each control's handler then writes the matching "name=value" command. The scan and speed
''' handlers also store the code they send in SCAN_DIR_STATE and SPEED_STATE. TDI, line-delay
''' direction and line delay are queried only when CAMERA_NAME is one exact string, while reversal
''' is queried for every camera.
''' </summary>
Public Class FBL_MODE_SET

    ''' <summary>
    ''' CheckedChanged runs both when a button gains its check and when it loses it. None of these
    ''' handlers look at Checked, so moving the selection from one button to another sends both
    ''' buttons' commands and sets SCAN_DIR_STATE twice.
    ''' </summary>
    Private Sub Base2Tap_RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Base2Tap_RadioButton.CheckedChanged
        SCAN_DIR_STATE = "1"
        send_com("scan_dir=1", READ_DATA)
    End Sub

    Private Sub Base_3Tap_RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Base_3Tap_RadioButton.CheckedChanged
        SCAN_DIR_STATE = "8"
        send_com("scan_dir=8", READ_DATA)
    End Sub

    Private Sub Medium_4Tap_RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Medium_4Tap_RadioButton.CheckedChanged
        SCAN_DIR_STATE = "3"
        send_com("scan_dir=3", READ_DATA)
    End Sub

    Private Sub Medium_6Tap_RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Medium_6Tap_RadioButton.CheckedChanged
        SCAN_DIR_STATE = "9"
        send_com("scan_dir=9", READ_DATA)
    End Sub

    Private Sub Full_8Tap_RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Full_8Tap_RadioButton.CheckedChanged
        SCAN_DIR_STATE = "5"
        send_com("scan_dir=5", READ_DATA)
    End Sub

    ''' <summary>
    ''' Speed codes go from "0" on CL40MHz up to "5" on CL85MHz, the same mapping the load handler
    ''' uses to pick a button from the camera's reply.
    ''' </summary>
    Private Sub CL85MHz_RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CL85MHz_RadioButton.CheckedChanged
        SPEED_STATE = "5"
        send_com("speed=5", READ_DATA)
    End Sub

    Private Sub CL80MHz_RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CL80MHz_RadioButton.CheckedChanged
        SPEED_STATE = "4"
        send_com("speed=4", READ_DATA)
    End Sub

    Private Sub CL71MHz_RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CL71MHz_RadioButton.CheckedChanged
        SPEED_STATE = "3"
        send_com("speed=3", READ_DATA)
    End Sub

    Private Sub CL59MHz_RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CL59MHz_RadioButton.CheckedChanged
        SPEED_STATE = "2"
        send_com("speed=2", READ_DATA)
    End Sub

    Private Sub CL50MHz_RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CL50MHz_RadioButton.CheckedChanged
        SPEED_STATE = "1"
        send_com("speed=1", READ_DATA)
    End Sub

    Private Sub CL40MHz_RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CL40MHz_RadioButton.CheckedChanged
        SPEED_STATE = "0"
        send_com("speed=0", READ_DATA)
    End Sub

    Private Sub FBL_MODE_SET_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim SCAN_HSET As String
        Dim LDELAY_HSET As String

        'サイズ固定
        Me.FormBorderStyle = FormBorderStyle.FixedSingle

        'ラインディレイダウン
        ldelay_HScrollBar.Maximum = (0 + (5 + (ldelay_HScrollBar.LargeChange - 1)))

        'スキャンディレクション
        send_com("scan_dir", READ_DATA)
        ' Only the first character of the reply is used. Checking a button here raises its
        ' CheckedChanged handler, so the value just read is written straight back: a reply
        ' starting "3" checks Medium_4Tap and sends "scan_dir=3". A first character not listed
        ' leaves every scan button unchecked.
        SCAN_DIR_STATE = Mid(READ_DATA, 1, 1)
        Select Case SCAN_DIR_STATE
            Case "1"
                Base2Tap_RadioButton.Checked = True
                Exit Select
            Case "3"
                Medium_4Tap_RadioButton.Checked = True
                Exit Select
            Case "5"
                Full_8Tap_RadioButton.Checked = True
                Exit Select
            Case "8"
                Base_3Tap_RadioButton.Checked = True
                Exit Select
            Case "9"
                Medium_6Tap_RadioButton.Checked = True
        End Select

        'スピードダウン
        send_com("speed", READ_DATA)
        ' Speed works the same way: a first character from "0" to "5" checks one button and
        ' resends it, and any other character leaves all speed buttons unchecked.
        SPEED_STATE = Mid(READ_DATA, 1, 1)
        Select Case SPEED_STATE
            Case "0"
                CL40MHz_RadioButton.Checked = True
                Exit Select
            Case "1"
                CL50MHz_RadioButton.Checked = True
                Exit Select
            Case "2"
                CL59MHz_RadioButton.Checked = True
                Exit Select
            Case "3"
                CL71MHz_RadioButton.Checked = True
                Exit Select
            Case "4"
                CL80MHz_RadioButton.Checked = True
                Exit Select
            Case "5"
                CL85MHz_RadioButton.Checked = True
                Exit Select
        End Select

        If (CAMERA_NAME = "CALTADEX-16K5CL") Then
          'TL16のみコマンドが追加されました。
          'TDI, Y-Line DirectionとLine Delayの設定を引き込んできます。

          'TDI
          send_com("tdi", READ_DATA)
          SCAN_HSET = Mid(READ_DATA, 1, 1)
          ' SCAN_HSET is text compared with the number 0, so VB converts it to a number. "0"
          ' checks TDI off, any other digit checks TDI on, and a non-numeric character raises a
          ' conversion exception.
          If SCAN_HSET = 0 Then
            TDI_OFF_RadioButton.Checked = True
          Else
            TDI_ON_RadioButton.Checked = True
          End If

          'Y-Line Direction
          send_com("ldelay_dir", READ_DATA)
          SCAN_HSET = Mid(READ_DATA, 1, 1)
          If SCAN_HSET = 0 Then
            Y12_RadioButton.Checked = True
          Else
            Y21_RadioButton.Checked = True
          End If

          'Line Delay
          send_com("ldelay", READ_DATA)
          ' Two characters are kept so that a two-digit delay such as "12" is not cut to "1".
          LDELAY_HSET = Mid(READ_DATA, 1, 2)
          ldelay_TextBox.Text = LDELAY_HSET
          ' A scroll bar can only be dragged to Maximum minus LargeChange plus 1, so the Maximum
          ' set earlier lets the user reach exactly 5; with LargeChange 10, Maximum is 14.
          ' Assigning the text converts it to an integer, and a value outside Minimum..Maximum
          ' raises an exception.
          ldelay_HScrollBar.Value = (LDELAY_HSET)

        End If

        'Reverse
        send_com("reversex", READ_DATA)
        ' Any reply that converts to a nonzero number checks RevX.
        SCAN_HSET = Mid(READ_DATA, 1, 2)
        If SCAN_HSET = 0 Then
          RevN_RadioButton.Checked = True
        Else
          RevX_RadioButton.Checked = True
        End If

    End Sub

    ''' <summary>
    ''' TDI and ldelay_on are always switched together, both to 1 here and both to 0 in the OFF
    ''' handler.
    ''' </summary>
    Private Sub TDI_ON_RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TDI_ON_RadioButton.CheckedChanged
        send_com("tdi=1", READ_DATA)
        send_com("ldelay_on=1", READ_DATA)
    End Sub

    Private Sub TDI_OFF_RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TDI_OFF_RadioButton.CheckedChanged
        send_com("tdi=0", READ_DATA)
        send_com("ldelay_on=0", READ_DATA)
    End Sub

    ''' <summary>
    ''' Y12 sends 0 and Y21 sends 1, the same mapping the load handler uses when it reads
    ''' ldelay_dir.
    ''' </summary>
    Private Sub Y12_RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Y12_RadioButton.CheckedChanged
        send_com("ldelay_dir=0", READ_DATA)
    End Sub

    Private Sub Y21_RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Y21_RadioButton.CheckedChanged
        send_com("ldelay_dir=1", READ_DATA)
    End Sub

    Private Sub ldelay_HScrollBar_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles ldelay_HScrollBar.Scroll

        ' This writes the bar's value, then reads the delay back from the camera and puts the bar
        ' and text at that value. The bar always shows the camera's setting.
        send_com("ldelay=" & ldelay_HScrollBar.Value, READ_DATA)
        ' Scroll fires for each step of a drag and once more when the drag ends, so each firing
        ' costs one write and one read.
        send_com("ldelay", READ_DATA)
        Dim LDELAY_HSET As String = Mid(READ_DATA, 1, 2)
        ldelay_TextBox.Text = LDELAY_HSET
        ' Setting Value from code does not raise Scroll, so this line does not run the handler
        ' again.
        ldelay_HScrollBar.Value = (LDELAY_HSET)
    End Sub

    Private Sub RevN_RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RevN_RadioButton.CheckedChanged
        send_com("reversex=0", READ_DATA)
    End Sub

    Private Sub RevX_RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RevX_RadioButton.CheckedChanged
        send_com("reversex=1", READ_DATA)
    End Sub

    ''' <summary>
    ''' Settings are sent as each control changes, so closing the form sends nothing more.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub


End Class
