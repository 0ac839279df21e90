''' <summary>
''' A Windows Forms dialog that works out timing for line-scan cameras. Each camera model in the
''' combo box sets a pixel count, a clock in MHz, a scan rate in Hz and a pixel-line count. From
''' these it splits the line period into an active part and a fixed 3 microsecond inactive part, and
''' turns both into clock counts. The Load handler, the combo handler and the scan-rate button write
''' the shared fields; the exposure button reads the period and clock period they last set. A
''' separate button turns field size and transport speed into a resolution and the scan rate that
''' speed needs.
''' </summary>
Public Class DCF_checker
    'DCFの条件設定
    Public DCF_CAM_NAME As String
    ''' <summary>
    ''' Clock in MHz. The period in nanoseconds is 1000 divided by this value, so 80 gives 12.5 ns.
    ''' </summary>
    Public DCF_CAM_CLK As Integer
    Public DCF_CLK_nSEC As Double
    Public DCF_SCAN_RATE As Integer
    ''' <summary>
    ''' Line period in microseconds, equal to 1e6 divided by the scan rate. Expc2_Button_Click
    ''' subtracts the exposure from this stored value, so it holds whatever rate was last applied.
    ''' </summary>
    Public DCF_SCAN_RATE_uSEC As Double
    Public DCF_AC_CLK As Integer
    Public DCF_AC_SEC As Double
    Public DCF_INAC_CLK As Integer
    Public DCF_INAC_SEC As Double
    Public DCF_PIXEL_SIZE As Integer
    ''' <summary>
    ''' Divisor of the required scan rate in OP_OK_Button_Click; TLC-4K7ACL uses 2, which halves the
    ''' rate it reports.
    ''' </summary>
    Public DCF_PIXEL_LINE As Integer
    'DCFのフレームレート設定
    Public DCF_FIELD_SIZE As Integer
    Public DCF_TRANSPORT As Integer

    '初期設定 CALTADEX-16KACL
    Private Sub DCF_checker_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Setting the index raises SelectedIndexChanged, which already loads the first camera and
        ' calls dcf_form_ini before the lines below run.
        Camera_ComboBox.SelectedIndex = 0
        ' These overwrite, with the CALTADEX-16KACL values, whatever the handler set for list item
        ' 0.
        DCF_PIXEL_SIZE = 16384
        DCF_CAM_CLK = 80
        DCF_SCAN_RATE = 35000
        DCF_clk_TextBox.Text = DCF_CAM_CLK
        Scan_rate_TextBox.Text = DCF_SCAN_RATE
        Dim usec As Double = (1 / DCF_SCAN_RATE) * 1000000.0
        usec_Label.Text = ToRoundDown(usec, 2)
        Field_TextBox.Text = 0
        Transport_TextBox.Text = 0
        Expo_TextBox.Text = 0
        DCF_PIXEL_LINE = 1

        ' Runs a second time so the period and clock boxes match the values just written.
        dcf_form_ini()
    End Sub
    'スキャンレートとbase clockを設定して周期・公比・CLK数とinactiveの関係を探る
    Private Sub dcf_form_ini()
        Scan_rate_TextBox.Text = DCF_SCAN_RATE
        Dim usec As Double = (1 / DCF_SCAN_RATE) * 1000000.0
        usec_Label.Text = ToRoundDown(usec, 2)
        DCF_SCAN_RATE_uSEC = usec
        DCF_clk_TextBox.Text = DCF_CAM_CLK
        usec = (1 / DCF_CAM_CLK) * 1000.0
        ' The counts use the whole clock period and times; only the boxes show three significant
        ' digits. At 35000 Hz the period is 28.571 us, so active time 25.571e-6 shows as 2.56E-005.
        DCF_CLK_nSEC = usec
        ' Active time is the period minus the fixed 3 us inactive time. Any rate above 333333 Hz
        ' has a period under 3 us and gives a negative active time.
        DCF_AC_SEC = (DCF_SCAN_RATE_uSEC - 3) / 1000000.0
        Ac_sec_TextBox.Text = DCF_AC_SEC.ToString("E2")
        DCF_INAC_SEC = 3.0 / 1000000.0
        Inac_sec_TextBox.Text = DCF_INAC_SEC.ToString("E2")
        ' Clock count is seconds divided by the clock period in seconds. At 80 MHz (12.5 ns),
        ' 25.571e-6 gives 2045 clocks and the fixed 3 us inactive gives 240.
        usec = DCF_AC_SEC / (DCF_CLK_nSEC / 1000000000.0)
        ' Truncation drops the fraction, so 2045.7 clocks shows as 2045.
        Ac_clk_TextBox.Text = ToRoundDown(usec, 0)
        usec = DCF_INAC_SEC / (DCF_CLK_nSEC / 1000000000.0)
        Inac_clk_TextBox.Text = ToRoundDown(usec, 0)
        DCF_clk_TextBox.Text = DCF_CAM_CLK
    End Sub

    '外部接続カメラが選定された時、各機種のCLK数とレートを設定
    Private Sub Camera_ComboBox_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles Camera_ComboBox.SelectedIndexChanged
        DCF_CAM_NAME = Camera_ComboBox.Text
        ' A name with no matching Case leaves every field as it was, and dcf_form_ini then
        ' recomputes from the previous camera.
        Select Case DCF_CAM_NAME
            Case "CALTADEX-16KACL"
                DCF_PIXEL_SIZE = 16384
                DCF_CAM_CLK = 80
                DCF_SCAN_RATE = 35000
                DCF_PIXEL_LINE = 1
            Case "CALTADEX-8K7ACL"
                DCF_PIXEL_SIZE = 8192
                DCF_CAM_CLK = 80
                DCF_SCAN_RATE = 35000
                DCF_PIXEL_LINE = 1
            Case "CALTADEX-8K35ACL"
                DCF_PIXEL_SIZE = 8192
                DCF_CAM_CLK = 85
                DCF_SCAN_RATE = 75000
                DCF_PIXEL_LINE = 1
            Case "CALTADEX-4096ACL"
                DCF_PIXEL_SIZE = 4096
                DCF_CAM_CLK = 85
                DCF_SCAN_RATE = 40000
                DCF_PIXEL_LINE = 1
            Case "CALTADEX-2048ACL/C"
                DCF_PIXEL_SIZE = 2048
                DCF_CAM_CLK = 85
                DCF_SCAN_RATE = 75000
                DCF_PIXEL_LINE = 1
            Case "TLC-7300UCL"
                DCF_PIXEL_SIZE = 7300
                DCF_CAM_CLK = 60
                DCF_SCAN_RATE = 10000
                DCF_PIXEL_LINE = 1
            Case "TLC-4K7ACL"
                DCF_PIXEL_SIZE = 4096
                DCF_CAM_CLK = 80
                DCF_SCAN_RATE = 19000
                DCF_PIXEL_LINE = 2
        End Select
        dcf_form_ini()
    End Sub

    Private Sub Scan_rate_TextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles Scan_rate_TextBox.TextChanged

    End Sub

    'テキストボックスに入力された条件でRateとクロック数と公比とinactive条件を使えるかのチェックソース
    Private Sub Scan_Rate_Button_Click(sender As System.Object, e As System.EventArgs) Handles Scan_Rate_Button.Click
        'スキャンレートが入力された時、入力値とスキャンレートからinactive数と公比を変更できるか確かめる
        DCF_SCAN_RATE = Scan_rate_TextBox.Text
        Dim usec As Double = (1 / DCF_SCAN_RATE) * 1000000.0
        usec_Label.Text = ToRoundDown(usec, 2)
        DCF_SCAN_RATE_uSEC = usec
        'クロック数を調整して、Active、Inactive数の設定が出来るか確認
        DCF_CAM_CLK = DCF_clk_TextBox.Text
        usec = (1 / DCF_CAM_CLK) * 1000.0
        DCF_CLK_nSEC = usec
        '周期からACTIVEとして必要な秒数を出し、inactiveは３ｕであると仮定してカメラ設定ができるか調べる
        DCF_AC_SEC = (DCF_SCAN_RATE_uSEC - 3) / 1000000.0
        Ac_sec_TextBox.Text = DCF_AC_SEC.ToString("E2")
        DCF_INAC_SEC = 3.0 / 1000000.0
        Inac_sec_TextBox.Text = DCF_INAC_SEC.ToString("E2")
        usec = DCF_AC_SEC / (DCF_CLK_nSEC / 1000000000.0)
        Ac_clk_TextBox.Text = ToRoundDown(usec, 0)
        usec = DCF_INAC_SEC / (DCF_CLK_nSEC / 1000000000.0)
        Inac_clk_TextBox.Text = ToRoundDown(usec, 0)
    End Sub

    'フレームレートの計算
    Private Sub OP_OK_Button_Click(sender As System.Object, e As System.EventArgs) Handles OP_OK_Button.Click
        '分解能計算
        DCF_FIELD_SIZE = Field_TextBox.Text
        DCF_TRANSPORT = Transport_TextBox.Text
        ' Size per pixel, for example a field of 163.84 over 16384 pixels gives 0.01. A transport
        ' of 350 in the same unit per second then needs 350 / 0.01 = 35000 lines per second.
        Dim resolution As Double = DCF_FIELD_SIZE / DCF_PIXEL_SIZE
        resolution_Label.Text = ToRoundDown(resolution, 6)
        'フレームレート算出
        Dim Scan_rate As Double = (DCF_TRANSPORT / resolution) / DCF_PIXEL_LINE
        OP_Scan_rate_Label.Text = ToRoundDown(Scan_rate, 0)
        ' Line period of the required rate, which becomes infinite when transport is zero.
        Dim usec As Double = (1 / Scan_rate) * 1000000.0
        OP_usec_Label.Text = ToRoundDown(usec, 2)
    End Sub

    Private Sub Expc2_Button_Click(sender As System.Object, e As System.EventArgs) Handles Expc2_Button.Click
        ' The exposure in microseconds is taken as the active time, and the rest of the line
        ' period becomes inactive. With a 28.571 us period, 20 us of exposure leaves 8.571 us,
        ' which is 685 clocks at 12.5 ns, next to about 1600 active clocks.
        Dim Exposure_value As Double = Expo_TextBox.Text
        Dim Inactive_value As Double = DCF_SCAN_RATE_uSEC - Exposure_value
        Dim Acsec As Double = Exposure_value / 1000000.0
        Ac_sec_TextBox2.Text = Acsec.ToString("E2")
        Dim Inacsec As Double = Inactive_value / 1000000.0
        Inac_sec_TextBox2.Text = Inacsec.ToString("E2")
        Dim usec As Double = Acsec / (DCF_CLK_nSEC / 1000000000.0)
        Ac_clk_TextBox2.Text = ToRoundDown(usec, 0)
        usec = Inacsec / (DCF_CLK_nSEC / 1000000000.0)
        Inac_clk_TextBox2.Text = ToRoundDown(usec, 0)
    End Sub

    ''' <summary>
    ''' Truncates toward zero at iDigits decimals. Positive values use Floor and zero or negative
    ''' values use Ceiling, so -1.27 with one digit gives -1.2.
    ''' </summary>
    Private Shared Function ToRoundDown(ByVal data_value As Double, ByVal iDigits As Integer)
        Dim siz As Double = System.Math.Pow(10, iDigits)
        If data_value > 0 Then
            Return Math.Floor(data_value * siz) / siz
        Else
            Return Math.Ceiling(data_value * siz) / siz
        End If
    End Function

    Private Sub GroupBox1_Enter(sender As System.Object, e As System.EventArgs) Handles GroupBox1.Enter

    End Sub
End Class
