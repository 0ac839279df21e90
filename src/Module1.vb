' Holds shared state and serial routines for a camera that speaks a text command protocol: each
' command goes out with a trailing CR, and the reply's first two characters (OK, NC, NE, NG)
' decide what Form1.Label2 shows. API_COM picks the transport: when it is 1 the clsersis.dll calls
' are used with a handle opened and closed per exchange, otherwise Form1.SerialPort1 is written in
' Shift-JIS and read until no more bytes are waiting. send_com is the basic request and reply call
' that get_gaindata and send_gaindata build on, sharing GAIN_POS, READ_DATA and GAIN_DATA, so
' get_gaindata must fill GAIN_DATA before send_gaindata adjusts it. readcfg_com waits a fixed
' three seconds for its reply, while send_com_wait keeps polling with UI updates until an answer
' arrives or OK_CANCEL reads "CANCEL".
Imports System.Text
Imports System.Threading

Module Module1

    Public CMOS_CAMERA As Integer = 0
    Public FFC_BANK As String = "unused"
    ''' <summary>
    ''' COM_NO is applied as the port name only by send_com, just before opening; readcfg_com and
    ''' send_com_wait open SerialPort1 under whatever name it already carries.
    ''' </summary>
    Public COM_NO As String
    Public COM_NO2 As String
    ''' <summary>
    ''' Twelve entries, index 0 to 11 for channels 1 to 12; get_gaindata fills them with reply text
    ''' and send_gaindata rewrites them as the text of the adjusted number.
    ''' </summary>
    Public GAIN_DATA(11) As String
    ''' <summary>
    ''' A value of 1 routes every send routine through the clsersis.dll calls; any other value uses
    ''' Form1.SerialPort1.
    ''' </summary>
    Public API_COM As Integer
    Public COM_ERROR As Integer
    Public CAMERA_NAME As String
    Public CAMERA_REV As String
    Public CAMERA_NO As String
    Public CAMERA_TAP As String
    ''' <summary>
    ''' Shared reply buffer: get_gaindata and send_gaindata pass it ByRef to send_com, and
    ''' send_com_wait stores its final reply here.
    ''' </summary>
    Public READ_DATA As String
    Public GAIN_POS As String
    Public SYNC_STATE As String
    Public EXPC_STATE As String
    Public SCAN_DIR_STATE As String
    Public SPEED_STATE As String
    ''' <summary>
    ''' Polled by send_com_wait, where the text "CANCEL" ends the wait; that sub clears it both when
    ''' waiting starts and when it ends.
    ''' </summary>
    Public OK_CANCEL As String
    Public CAMERA_TITLE As String

    ''' <summary>
    ''' These work on the handle from clSerialInit: write and read take a string, its length by
    ''' reference and a timeout, and clSerialClose releases the handle after each exchange.
    ''' </summary>
    Declare Function clSerialInit Lib "clsersis.dll" (ByVal seriallndex As UInteger, ByRef serialRefPtr As IntPtr) As Integer
    Declare Sub clSerialClose Lib "clsersis.dll" (ByVal serialRef As IntPtr)
    Declare Function clSerialWrite Lib "clsersis.dll" (ByVal serialRef As IntPtr, ByVal buffer As String, ByRef bufferSize As UInteger, ByVal SerialTimeout As UInteger) As Integer
    Declare Function clSerialRead Lib "clsersis.dll" (ByVal serialRef As IntPtr, ByVal r_buffer As String, ByRef bufferSize As UInteger, ByVal SerialTimeout As UInteger) As Integer

    ''' <summary>
    ''' One encoder turns every command written to SerialPort1 into Shift-JIS bytes; plain ASCII
    ''' command text comes out one byte per character.
    ''' </summary>
    Private encSjis As Encoding = Encoding.GetEncoding("shift-jis")

    ''' <summary>
    ''' Sends one CR-terminated command and returns the reply in r_data, also showing it in
    ''' Form1.Label2. A reply starting with NG comes back as "0", and in the SerialPort branch an
    ''' empty read also becomes "0".
    ''' </summary>
    Public Sub send_com(ByVal send_dat As String, ByRef r_data As String)
        Dim comport As UInteger
        Dim comphandle As UInteger
        Dim send_data, read_data As String
        Dim dtTemp As UInteger
        Dim ct As Integer = 0
        Dim ct1 As Integer = 0
        Dim dtTemp2 As String

        ' Unless the command contains "offset", nothing is sent while the left mouse button is
        ' down, and r_data keeps the caller's value because the return comes before it is cleared.
        If send_dat.IndexOf("offset") >= 0 Then
        Else
            If (Control.MouseButtons And MouseButtons.Left) = MouseButtons.Left Then
                Return
            End If
        End If

        ' Closing first means the SerialPort branch below always reopens, picking up the current
        ' COM_NO and discarding stale input before writing.
        Form1.SerialPort1.Close()
        ' read_data starts as one space, so each clSerialRead call is handed a one-character
        ' string with a length of 1.
        read_data = " "
        r_data = ""

        If (API_COM = 1) Then
            ' comport is never assigned, so serial index 0 is always opened. The handle comes back
            ' in comphandle and is closed after the reply.
            clSerialInit(comport, comphandle)
            ' The length counts the trailing CR, e.g. "gainpos" gives 8.
            send_data = send_dat & vbCr
            dtTemp = send_data.Length
            COM_ERROR = clSerialWrite(comphandle, send_data, dtTemp, 100)
            Thread.Sleep(2)

            '受信
            Do
                ' One character per read with a 2 ms pause; the loop stops on a CR or after 10000
                ' reads, about 20 seconds of pauses alone.
                Call clSerialRead(comphandle, read_data, 1, 1)
                Thread.Sleep(2)
                r_data = r_data & read_data
                ct = ct + 1
            Loop Until read_data = vbCr Or ct = 10000
            Form1.Label2.Text = r_data
            clSerialClose(comphandle)
            ' Only the first two characters classify the reply; any other text, such as a value,
            ' is kept as read. NE and NG leave the label's colour unchanged.
            dtTemp2 = Mid(r_data, 1, 2)
            If dtTemp2 = "OK" Then
                Form1.Label2.ForeColor = Color.Black
            ElseIf dtTemp2 = "NC" Then
                Form1.Label2.ForeColor = Color.Red
                Form1.Label2.Text = "Port_Open?"
            ElseIf dtTemp2 = "NE" Then
                Form1.Label2.Text = "over_data?"
            ElseIf dtTemp2 = "NG" Then
                Form1.Label2.Text = "comammd_miss?"
                r_data = "0"
            End If

        Else
            Dim r_send_data As String
            r_send_data = send_dat & vbCr

            Try
                ' 200 ms is allowed on each side of Open, and DiscardInBuffer drops bytes left
                ' from an earlier exchange so the following read sees only this reply.
                If Not (Form1.SerialPort1.IsOpen) Then
                    Form1.SerialPort1.PortName = COM_NO
                    Thread.Sleep(200)
                    Form1.SerialPort1.Open()
                    Thread.Sleep(200)
                    Form1.SerialPort1.DiscardInBuffer()
                End If
                Dim buf As Byte() = encSjis.GetBytes(r_send_data)
                Thread.Sleep(20)
                Form1.SerialPort1.Write(buf, 0, buf.Length)


            Catch ex As Exception
                ' An open or write failure reports Error101, closes Camera_Select and returns with
                ' r_data still empty.
                MessageBox.Show(ex.Message, "Error101")
                Camera_Select.Close()
                Exit Sub
            End Try
            ' This pause lets the reply start arriving, since ReadExisting returns only what is
            ' already buffered.
            Thread.Sleep(90)
' Control jumps back here while bytes remain after the loop. Each pass replaces r_data instead of
' appending, so a reply split across reads ends as its last piece only.
GO_RDEND:
            ' ct counts empty reads and is reset on each return here; ct1 is not, so once it is
            ' 100 any later pass runs a single time.
            ct = 0
            Do
                If Not (Form1.SerialPort1.IsOpen) Then
                    Form1.SerialPort1.PortName = COM_NO
                    Thread.Sleep(1500)
                    Form1.SerialPort1.Open()
                    Thread.Sleep(200)
                    Form1.SerialPort1.DiscardInBuffer()
                End If
                Try
                    r_data = Form1.SerialPort1.ReadExisting()
                Catch ex As Exception
                    MessageBox.Show(ex.Message, "Error102")
                    ' A failed read is not retried: Mono's ReadExisting fails only after ReadTimeout.
                    ct1 = 100
                End Try
                dtTemp2 = Mid(r_data, 1, 2)
                ' A recognised status code sets ct to 500, which ends the loop.
                If dtTemp2 = "OK" Then
                    Form1.Label2.ForeColor = Color.Black
                    ct = 500
                ElseIf dtTemp2 = "NC" Then
                    Form1.Label2.ForeColor = Color.Red
                    Form1.Label2.Text = "Port_Open?"
                    ct = 500
                ElseIf dtTemp2 = "NE" Then
                    Form1.Label2.Text = "over_data?"
                    ct = 500
                ElseIf dtTemp2 = "NG" Then
                    Form1.Label2.Text = "comammd_miss?"
                    ct = 500
                    r_data = "0"

                ElseIf dtTemp2 = "" Then 'For_XGA-2,3_unused_vf
                    ' An empty read sets r_data to "0" and adds one to ct with no pause between
                    ' passes, so 500 back-to-back empty polls end the wait.
                    r_data = "0"
                    ct = ct + 1
                Else
                    ' Any other text, e.g. a value reply such as "0512", ends the loop through ct1
                    ' and stays unchanged in r_data.
                    ct1 = 100
                End If
                ' The port must be open for the BytesToRead test that closes the loop; that test
                ' ends the loop as soon as more bytes wait, which then triggers the jump back
                ' below.
                If Not (Form1.SerialPort1.IsOpen) Then
                    Form1.SerialPort1.Open()
                    Thread.Sleep(200)
                End If

            Loop Until Form1.SerialPort1.BytesToRead > 0 Or ct1 = 100 Or ct = 500

            If Not (Form1.SerialPort1.IsOpen) Then
                Form1.SerialPort1.Open()
                Thread.Sleep(200)

            End If
            If Form1.SerialPort1.BytesToRead > 0 Then
                GoTo GO_RDEND
            End If

            ' ct is 500 both after a recognised code and after 500 empty reads; either way the
            ' label is overwritten with r_data at the end of the sub.
            If ct = 500 Then
                Form1.Label2.Text = "no_data?"
            End If
            ' The port is emptied and closed so every call starts from a closed port, followed by
            ' a 100 ms pause.
            If Form1.SerialPort1.IsOpen Then
                Form1.SerialPort1.DiscardInBuffer()
                Form1.SerialPort1.Close()
                Thread.Sleep(100)
            End If
            Form1.Label2.Text = r_data

        End If

    End Sub

    ''' <summary>
    ''' Sends a command and collects a reply that may run past a CR. Unlike send_com there is no
    ''' mouse-button check, SerialPort1 is not closed first, and NG is shown on the label without
    ''' replacing r_data.
    ''' </summary>
    Public Sub readcfg_com(ByVal send_dat As String, ByRef r_data As String)
        Dim comport As UInteger
        Dim comphandle As UInteger
        Dim send_data, read_data As String
        Dim dtTemp2 As String
        Dim dtTemp As UInteger
        Dim ct As Integer = 0
        Dim ct1 As Integer = 0

        read_data = " "
        r_data = ""

        If (API_COM = 1) Then
            Dim num_data As Integer
            clSerialInit(comport, comphandle)
            send_data = send_dat & vbCr
            dtTemp = send_data.Length
            COM_ERROR = clSerialWrite(comphandle, send_data, dtTemp, 100)
            Thread.Sleep(5)

            '受信.......
            Do
                ' Each read asks for one character with a timeout of 10, and num_data takes its
                ' character code.
                Call clSerialRead(comphandle, read_data, 1, 10)
                r_data = r_data & read_data
                num_data = Str(Asc(read_data))

                ' A space resets ct, and a CR or a zero code adds one; the loop stops at a zero
                ' code or when ct reaches 20, e.g. after 20 CRs read with no space between them.
                If read_data = " " Then
                    ct = 0
                    Thread.Sleep(5)
                ElseIf read_data = vbCr Then
                    Thread.Sleep(5)
                    ct = ct + 1
                ElseIf num_data = 0 Then
                    ct = ct + 1
                End If

            Loop Until num_data = 0 Or ct = 20
            clSerialClose(comphandle)

            ' There is no OK branch here, and this branch never writes r_data to Label2, so an OK
            ' reply leaves the label's text and colour as they were.
            dtTemp2 = Mid(r_data, 1, 2)

            If dtTemp2 = "NC" Then
                Form1.Label2.Text = "Port_Open?"
            ElseIf dtTemp2 = "NE" Then
                Form1.Label2.Text = "over_data?"
            ElseIf dtTemp2 = "NG" Then
                Form1.Label2.Text = "comammd_miss?"

            End If

        Else
            Dim r_send_data As String = send_dat & vbCr

            ' The port opens under whatever PortName it already has, and Open sits outside the
            ' Try, so a failure here propagates to the caller.
            If Not (Form1.SerialPort1.IsOpen) Then
                Form1.SerialPort1.Open()
                Thread.Sleep(200)
            End If

            Try
                Dim sd1 As Byte() = encSjis.GetBytes(r_send_data)
                Form1.SerialPort1.Write(sd1, 0, sd1.Length)

            Catch ex As Exception
                MessageBox.Show(ex.Message, "Error")

            End Try
            ' This fixed three seconds is the only wait: whatever is buffered then is read in one
            ' call, and bytes arriving later are not read here.
            Thread.Sleep(1000)
            Thread.Sleep(1000)
            Thread.Sleep(1000)

            Dim nSize = Form1.SerialPort1.BytesToRead
            ' With nothing buffered, nSize is 0 and r_bytes(-1) declares an empty array.
            Dim r_bytes(nSize - 1) As Byte
            Call Form1.SerialPort1.Read(r_bytes, 0, nSize)
            ' "Shift_JIS" names the same code page as encSjis, so sending and receiving use one
            ' encoding.
            r_data = System.Text.Encoding.GetEncoding("Shift_JIS").GetString(r_bytes)

            If Form1.SerialPort1.IsOpen Then
                Form1.SerialPort1.Close()
            End If
            Form1.Label2.Text = r_data

        End If

    End Sub

    ''' <summary>
    ''' Reads the current gain position, then queries channels 1 to 12 in order and stores the first
    ''' four characters of each reply in GAIN_DATA. For example, if "gainpos" answered "2" and
    ''' "ch1gain2" answered "0512" with CR LF, GAIN_DATA(0) becomes "0512".
    ''' </summary>
    Public Sub get_gaindata()
        Dim get_data As String
        Dim get_len As Integer
        get_len = 4 'gain_data with cr+Lf 

        ' While the left mouse button is held, send_com sends nothing and READ_DATA keeps the
        ' previous reply, whose text is then stored; an NG reply is stored as "0".
        send_com("gainpos", READ_DATA)
        GAIN_POS = Mid(READ_DATA, 1, 1)
        send_com("ch1gain" & GAIN_POS, READ_DATA)
        get_data = Mid(READ_DATA, 1, get_len)
        GAIN_DATA(0) = get_data
        send_com("ch2gain" & GAIN_POS, READ_DATA)
        get_data = Mid(READ_DATA, 1, get_len)
        GAIN_DATA(1) = get_data
        send_com("ch3gain" & GAIN_POS, READ_DATA)
        get_data = Mid(READ_DATA, 1, get_len)
        GAIN_DATA(2) = get_data
        send_com("ch4gain" & GAIN_POS, READ_DATA)
        get_data = Mid(READ_DATA, 1, get_len)
        GAIN_DATA(3) = get_data
        send_com("ch5gain" & GAIN_POS, READ_DATA)
        get_data = Mid(READ_DATA, 1, get_len)
        GAIN_DATA(4) = get_data
        send_com("ch6gain" & GAIN_POS, READ_DATA)
        get_data = Mid(READ_DATA, 1, get_len)
        GAIN_DATA(5) = get_data
        send_com("ch7gain" & GAIN_POS, READ_DATA)
        get_data = Mid(READ_DATA, 1, get_len)
        GAIN_DATA(6) = get_data
        send_com("ch8gain" & GAIN_POS, READ_DATA)
        get_data = Mid(READ_DATA, 1, get_len)
        GAIN_DATA(7) = get_data
        send_com("ch9gain" & GAIN_POS, READ_DATA)
        get_data = Mid(READ_DATA, 1, get_len)
        GAIN_DATA(8) = get_data
        send_com("ch10gain" & GAIN_POS, READ_DATA)
        get_data = Mid(READ_DATA, 1, get_len)
        GAIN_DATA(9) = get_data
        send_com("ch11gain" & GAIN_POS, READ_DATA)
        get_data = Mid(READ_DATA, 1, get_len)
        GAIN_DATA(10) = get_data
        send_com("ch12gain" & GAIN_POS, READ_DATA)
        get_data = Mid(READ_DATA, 1, get_len)
        GAIN_DATA(11) = get_data

    End Sub

    ''' <summary>
    ''' Adds or subtracts step_dat on a group of channels and writes the new values back. Even
    ''' p_m_dat adds and odd subtracts: 0 and 1 cover channels 1 to 12, 2 and 3 channels 1 to 4, 4
    ''' and 5 channels 5 to 8, 6 and 7 channels 9 to 12. Any other value changes and sends nothing,
    ''' though "gainpos" is still queried.
    ''' </summary>
    Public Sub send_gaindata(ByVal p_m_dat As String, ByVal step_dat As Integer)
        Dim get_data As String = ""
        Dim get_len As Integer
        get_len = 4 'gain_data with cr+Lf
        ' GAIN_POS is read again so the writes target the camera's current position even if it
        ' changed since get_gaindata.
        send_com("gainpos", READ_DATA)
        GAIN_POS = Mid(READ_DATA, 1, 1)

        ' Comparing the String p_m_dat with 0 converts it to a number, so text that is not numeric
        ' raises InvalidCastException here.
        If p_m_dat = 0 Then
            ' Each entry must already hold numeric text from get_gaindata, as CDbl throws on empty
            ' text. Example: "0512" with step_dat 8 becomes 520 and is stored as "520"; no range
            ' limit is applied.
            GAIN_DATA(0) = CDbl(GAIN_DATA(0)) + step_dat
            GAIN_DATA(1) = CDbl(GAIN_DATA(1)) + step_dat
            GAIN_DATA(2) = CDbl(GAIN_DATA(2)) + step_dat
            GAIN_DATA(3) = CDbl(GAIN_DATA(3)) + step_dat
            GAIN_DATA(4) = CDbl(GAIN_DATA(4)) + step_dat
            GAIN_DATA(5) = CDbl(GAIN_DATA(5)) + step_dat
            GAIN_DATA(6) = CDbl(GAIN_DATA(6)) + step_dat
            GAIN_DATA(7) = CDbl(GAIN_DATA(7)) + step_dat
            GAIN_DATA(8) = CDbl(GAIN_DATA(8)) + step_dat
            GAIN_DATA(9) = CDbl(GAIN_DATA(9)) + step_dat
            GAIN_DATA(10) = CDbl(GAIN_DATA(10)) + step_dat
            GAIN_DATA(11) = CDbl(GAIN_DATA(11)) + step_dat

        ElseIf p_m_dat = 1 Then
            GAIN_DATA(0) = CDbl(GAIN_DATA(0)) - step_dat
            GAIN_DATA(1) = CDbl(GAIN_DATA(1)) - step_dat
            GAIN_DATA(2) = CDbl(GAIN_DATA(2)) - step_dat
            GAIN_DATA(3) = CDbl(GAIN_DATA(3)) - step_dat
            GAIN_DATA(4) = CDbl(GAIN_DATA(4)) - step_dat
            GAIN_DATA(5) = CDbl(GAIN_DATA(5)) - step_dat
            GAIN_DATA(6) = CDbl(GAIN_DATA(6)) - step_dat
            GAIN_DATA(7) = CDbl(GAIN_DATA(7)) - step_dat
            GAIN_DATA(8) = CDbl(GAIN_DATA(8)) - step_dat
            GAIN_DATA(9) = CDbl(GAIN_DATA(9)) - step_dat
            GAIN_DATA(10) = CDbl(GAIN_DATA(10)) - step_dat
            GAIN_DATA(11) = CDbl(GAIN_DATA(11)) - step_dat

        ElseIf p_m_dat = 2 Then
            GAIN_DATA(0) = CDbl(GAIN_DATA(0)) + step_dat
            GAIN_DATA(1) = CDbl(GAIN_DATA(1)) + step_dat
            GAIN_DATA(2) = CDbl(GAIN_DATA(2)) + step_dat
            GAIN_DATA(3) = CDbl(GAIN_DATA(3)) + step_dat

        ElseIf p_m_dat = 3 Then
            GAIN_DATA(0) = CDbl(GAIN_DATA(0)) - step_dat
            GAIN_DATA(1) = CDbl(GAIN_DATA(1)) - step_dat
            GAIN_DATA(2) = CDbl(GAIN_DATA(2)) - step_dat
            GAIN_DATA(3) = CDbl(GAIN_DATA(3)) - step_dat

        ElseIf p_m_dat = 4 Then
            GAIN_DATA(4) = CDbl(GAIN_DATA(4)) + step_dat
            GAIN_DATA(5) = CDbl(GAIN_DATA(5)) + step_dat
            GAIN_DATA(6) = CDbl(GAIN_DATA(6)) + step_dat
            GAIN_DATA(7) = CDbl(GAIN_DATA(7)) + step_dat

        ElseIf p_m_dat = 5 Then
            GAIN_DATA(4) = CDbl(GAIN_DATA(4)) - step_dat
            GAIN_DATA(5) = CDbl(GAIN_DATA(5)) - step_dat
            GAIN_DATA(6) = CDbl(GAIN_DATA(6)) - step_dat
            GAIN_DATA(7) = CDbl(GAIN_DATA(7)) - step_dat

        ElseIf p_m_dat = 6 Then
            GAIN_DATA(8) = CDbl(GAIN_DATA(8)) + step_dat
            GAIN_DATA(9) = CDbl(GAIN_DATA(9)) + step_dat
            GAIN_DATA(10) = CDbl(GAIN_DATA(10)) + step_dat
            GAIN_DATA(11) = CDbl(GAIN_DATA(11)) + step_dat

        ElseIf p_m_dat = 7 Then
            GAIN_DATA(8) = CDbl(GAIN_DATA(8)) - step_dat
            GAIN_DATA(9) = CDbl(GAIN_DATA(9)) - step_dat
            GAIN_DATA(10) = CDbl(GAIN_DATA(10)) - step_dat
            GAIN_DATA(11) = CDbl(GAIN_DATA(11)) - step_dat
        End If

        If p_m_dat = 0 Or p_m_dat = 1 Then
            ' Each write has the form chNgain, GAIN_POS, "=", value, e.g. "ch1gain2=520"; the
            ' replies overwrite READ_DATA and are not checked here.
            send_com("ch1gain" & GAIN_POS & "=" & GAIN_DATA(0), READ_DATA)
            send_com("ch2gain" & GAIN_POS & "=" & GAIN_DATA(1), READ_DATA)
            send_com("ch3gain" & GAIN_POS & "=" & GAIN_DATA(2), READ_DATA)
            send_com("ch4gain" & GAIN_POS & "=" & GAIN_DATA(3), READ_DATA)
            send_com("ch5gain" & GAIN_POS & "=" & GAIN_DATA(4), READ_DATA)
            send_com("ch6gain" & GAIN_POS & "=" & GAIN_DATA(5), READ_DATA)
            send_com("ch7gain" & GAIN_POS & "=" & GAIN_DATA(6), READ_DATA)
            send_com("ch8gain" & GAIN_POS & "=" & GAIN_DATA(7), READ_DATA)
            send_com("ch9gain" & GAIN_POS & "=" & GAIN_DATA(8), READ_DATA)
            send_com("ch10gain" & GAIN_POS & "=" & GAIN_DATA(9), READ_DATA)
            send_com("ch11gain" & GAIN_POS & "=" & GAIN_DATA(10), READ_DATA)
            send_com("ch12gain" & GAIN_POS & "=" & GAIN_DATA(11), READ_DATA)

        ElseIf p_m_dat = 2 Or p_m_dat = 3 Then
            send_com("ch1gain" & GAIN_POS & "=" & GAIN_DATA(0), READ_DATA)
            send_com("ch2gain" & GAIN_POS & "=" & GAIN_DATA(1), READ_DATA)
            send_com("ch3gain" & GAIN_POS & "=" & GAIN_DATA(2), READ_DATA)
            send_com("ch4gain" & GAIN_POS & "=" & GAIN_DATA(3), READ_DATA)

        ElseIf p_m_dat = 4 Or p_m_dat = 5 Then
            send_com("ch5gain" & GAIN_POS & "=" & GAIN_DATA(4), READ_DATA)
            send_com("ch6gain" & GAIN_POS & "=" & GAIN_DATA(5), READ_DATA)
            send_com("ch7gain" & GAIN_POS & "=" & GAIN_DATA(6), READ_DATA)
            send_com("ch8gain" & GAIN_POS & "=" & GAIN_DATA(7), READ_DATA)

        ElseIf p_m_dat = 6 Or p_m_dat = 7 Then
            send_com("ch9gain" & GAIN_POS & "=" & GAIN_DATA(8), READ_DATA)
            send_com("ch10gain" & GAIN_POS & "=" & GAIN_DATA(9), READ_DATA)
            send_com("ch11gain" & GAIN_POS & "=" & GAIN_DATA(10), READ_DATA)
            send_com("ch12gain" & GAIN_POS & "=" & GAIN_DATA(11), READ_DATA)
        End If

    End Sub

    ''' <summary>
    ''' Sends a command and waits for the camera's answer, showing "please wait" on Form1,
    ''' White_Balance and shade_cntrol and calling DoEvents so OK_CANCEL can change during the wait.
    ''' Only the SerialPort branch stores the reply in READ_DATA, and there is no mouse-button
    ''' check.
    ''' </summary>
    Public Sub send_com_wait(ByVal send_dat)
        Dim comport As UInteger
        Dim comphandle As UInteger
        Dim send_data, read_data As String
        Dim dtTemp As UInteger
        Dim ct As Integer = 0
        Dim ct1 As Integer = 0
        Dim dtTemp2 As String

        Form1.SerialPort1.Close()
        read_data = " "
        Dim r_data As String = ""

        If (API_COM = 1) Then
            clSerialInit(comport, comphandle)
            send_data = send_dat & vbCr
            dtTemp = send_data.Length
            COM_ERROR = clSerialWrite(comphandle, send_data, dtTemp, 100)
            Thread.Sleep(2)

            '受信
            Do
                Call clSerialRead(comphandle, read_data, 1, 1)
                Thread.Sleep(2)
                r_data = r_data & read_data
                ct = ct + 1
            Loop Until read_data = vbCr Or ct = 10000
            Form1.Label2.Text = r_data
            clSerialClose(comphandle)
            dtTemp2 = Mid(r_data, 1, 2)
            If dtTemp2 = "OK" Then
                Form1.Label2.ForeColor = Color.Black
            ElseIf dtTemp2 = "NC" Then
                Form1.Label2.ForeColor = Color.Red
                Form1.Label2.Text = "Port_Open?"
            ElseIf dtTemp2 = "NE" Then
                Form1.Label2.Text = "over_data?"
            ElseIf dtTemp2 = "NG" Then
                Form1.Label2.Text = "comammd_miss?"
                r_data = "0"
            End If

        Else
            Dim r_send_data As String = send_dat + vbCr
            Try
                ' The port opens under its existing PortName; COM_NO is not applied here.
                If Not (Form1.SerialPort1.IsOpen) Then
                    Form1.SerialPort1.Open()
                    Thread.Sleep(200)
                End If

                Dim buf As Byte() = encSjis.GetBytes(r_send_data)
                Thread.Sleep(20)
                Form1.SerialPort1.Write(buf, 0, buf.Length)
            Catch ex As Exception
                ' A write failure closes both Form1 and Camera_Select before returning.
                MessageBox.Show(ex.Message, "Error101")
                Form1.Close()
                Camera_Select.Close()
                Exit Sub
            End Try
GO_RDEND:
            White_Balance.w_wait_Label.Text = ""
            shade_cntrol.shd_wait_Label.Text = ""
            Form1.Label2.Text = ""
            ' OK_CANCEL is cleared on every entry to GO_RDEND, so a cancel set before the wait
            ' begins has no effect.
            OK_CANCEL = ""
            ct = 0
            ' There is no pass limit: an empty read leaves ct1 at 0, so the loop polls about every
            ' 200 ms until text arrives or OK_CANCEL reads "CANCEL".
            Do
                If Not (Form1.SerialPort1.IsOpen) Then
                    Form1.SerialPort1.Open()
                    Thread.Sleep(200)
                End If
                ' ReadExisting is not inside a Try, so a read failure propagates to the caller.
                r_data = Form1.SerialPort1.ReadExisting()
                dtTemp2 = Mid(r_data, 1, 2)
                White_Balance.w_wait_Label.Text = "please wait"
                shade_cntrol.shd_wait_Label.Text = "please wait"
                Form1.Label2.Text = "please wait"

                Application.DoEvents()
                Thread.Sleep(200)
                ' An OK reply is shown on the three labels in turn, with 200 ms between each.
                If dtTemp2 = "OK" Then
                    Form1.Label2.ForeColor = Color.Black
                    White_Balance.w_wait_Label.Text = "OK"
                    Thread.Sleep(200)
                    shade_cntrol.shd_wait_Label.Text = "OK"
                    Thread.Sleep(200)
                    Form1.Label2.Text = "OK"
                    Thread.Sleep(200)
                    ct1 = 100
                ElseIf dtTemp2 = "NC" Then
                    Form1.Label2.ForeColor = Color.Red
                    Form1.Label2.Text = "Port_Open?"
                    ct1 = 100
                ElseIf dtTemp2 = "NE" Then
                    Form1.Label2.Text = "over_data?"
                    ct1 = 100
                ElseIf dtTemp2 = "NG" Then
                    Form1.Label2.Text = "comammd_miss?"
                    r_data = "0"
                    ct1 = 100
                ElseIf dtTemp2 = "" Then
                    r_data = "0"
                Else
                    ct1 = 100
                End If
                If OK_CANCEL = "CANCEL" Then
                    ct1 = 100
                End If
                If Not (Form1.SerialPort1.IsOpen) Then Form1.SerialPort1.Open()
            Loop Until Form1.SerialPort1.BytesToRead > 0 Or ct1 = 100 Or OK_CANCEL = "CANCEL"
            OK_CANCEL = ""

            If Not (Form1.SerialPort1.IsOpen) Then Form1.SerialPort1.Open()
            ' Bytes still waiting restart the wait from GO_RDEND, which clears the labels and
            ' OK_CANCEL again.
            If Form1.SerialPort1.BytesToRead > 0 Then
                GoTo GO_RDEND
            End If
            If Form1.SerialPort1.IsOpen Then
                Form1.SerialPort1.DiscardInBuffer()
                Form1.SerialPort1.Close()
            End If
            Form1.Label2.Text = r_data
            ' This sub has no output parameter, so the reply is handed back through READ_DATA,
            ' named with its module because the local read_data hides it.
            Module1.READ_DATA = r_data 'add_160215
        End If

    End Sub


End Module
