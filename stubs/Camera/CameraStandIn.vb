' A stand-in for the camera's serial side, not the camera: a pseudo-terminal whose slave is linked
' at a serial port path, answering TL-Tool's text commands from a table of registers.
'   name=value      stores value under name, replies OK
'   cfg             every register as name=value lines
'   check and the bare actions (save, load, init, pwb_set, shd_*)   reply OK; save keeps a copy
'                   of the registers, load puts it back, init clears them. A check register, set
'                   by a preset such as check=NG, stands for a camera that fails its check.
'   any other name  its stored value, or 0 when it was never written
' Each reply ends with CR LF and is written at once.
Imports System.Collections.Concurrent
Imports System.Runtime.InteropServices
Imports System.Text
Imports System.Threading

Public Class CameraStandIn
    Implements IDisposable

    Private Const O_RDWR As Integer = 2
    Private Const O_NOCTTY As Integer = &H100
    Private Const POLLIN As Short = 1

    <StructLayout(LayoutKind.Sequential)>
    Private Structure PollFd
        Public Fd As Integer
        Public Events As Short
        Public Revents As Short
    End Structure

    Private Declare Function posix_openpt Lib "libc.so.6" (flags As Integer) As Integer
    Private Declare Function grantpt Lib "libc.so.6" (fd As Integer) As Integer
    Private Declare Function unlockpt Lib "libc.so.6" (fd As Integer) As Integer
    Private Declare Function ptsname Lib "libc.so.6" (fd As Integer) As IntPtr
    Private Declare Function open Lib "libc.so.6" (path As String, flags As Integer) As Integer
    Private Declare Function close Lib "libc.so.6" (fd As Integer) As Integer
    Private Declare Function read Lib "libc.so.6" (fd As Integer, buf As Byte(), count As IntPtr) As IntPtr
    Private Declare Function write Lib "libc.so.6" (fd As Integer, buf As Byte(), count As IntPtr) As IntPtr
    Private Declare Function poll Lib "libc.so.6" (ByRef fds As PollFd, nfds As UInteger, timeout As Integer) As Integer
    Private Declare Function tcgetattr Lib "libc.so.6" (fd As Integer, termios As Byte()) As Integer
    Private Declare Function tcsetattr Lib "libc.so.6" (fd As Integer, actions As Integer, termios As Byte()) As Integer
    Private Declare Sub cfmakeraw Lib "libc.so.6" (termios As Byte())
    Private Declare Function symlink Lib "libc.so.6" (target As String, linkpath As String) As Integer
    Private Declare Function unlink Lib "libc.so.6" (path As String) As Integer
    Private Declare Function readlink Lib "libc.so.6" (path As String, buf As Byte(), size As IntPtr) As IntPtr

    Private Shared ReadOnly Sjis As Encoding = Encoding.GetEncoding("shift-jis")
    Private Shared ReadOnly Actions As String() = {"check", "save", "load", "init", "pwb_set", "shd_set", "shd_clg",
        "shd_epcl", "shd_epsv", "shd_epsv2", "shd_epld", "shd_epld2"}

    ''' <summary>The camera's registers, by command name.</summary>
    Public ReadOnly Registers As New ConcurrentDictionary(Of String, String)
    ''' <summary>Every command answered, in order.</summary>
    Public ReadOnly Received As New ConcurrentQueue(Of String)
    Public ReadOnly PortPath As String
    Private saved As New Dictionary(Of String, String)
    Private master As Integer = -1
    Private slave As Integer = -1
    Private stopping As Boolean
    Private linked As Boolean
    Private worker As Thread

    Public Sub New(portPath As String)
        Me.PortPath = portPath
    End Sub

    ''' <summary>
    ''' Makes the pseudo-terminal and links its slave at PortPath. A link there into /dev/pts (one
    ''' this stand-in made) is replaced; anything else there is left alone.
    ''' </summary>
    Public Sub Open()
        master = posix_openpt(O_RDWR Or O_NOCTTY)
        If master < 0 OrElse grantpt(master) <> 0 OrElse unlockpt(master) <> 0 Then
            Throw New InvalidOperationException("no pseudo-terminal")
        End If
        Dim slaveName = Marshal.PtrToStringAnsi(ptsname(master))
        ' Our own handle on the slave keeps the master readable while the program closes its port.
        slave = open(slaveName, O_RDWR Or O_NOCTTY)
        Dim termios(255) As Byte
        tcgetattr(slave, termios)
        cfmakeraw(termios)
        tcsetattr(slave, 0, termios)

        Dim target(255) As Byte
        Dim n = readlink(PortPath, target, New IntPtr(target.Length)).ToInt32()
        If n > 0 AndAlso Encoding.ASCII.GetString(target, 0, n).StartsWith("/dev/pts/") Then
            unlink(PortPath)
        End If
        If symlink(slaveName, PortPath) <> 0 Then
            Throw New InvalidOperationException(PortPath & " exists and is not a stand-in's link")
        End If
        linked = True
    End Sub

    ''' <summary>Answers commands on a background thread until Dispose.</summary>
    Public Sub Start()
        worker = New Thread(AddressOf Run) With {.IsBackground = True}
        worker.Start()
    End Sub

    ''' <summary>Answers commands until Dispose.</summary>
    Public Sub Run()
        Dim line As New List(Of Byte)
        Dim buf(4095) As Byte
        Do Until stopping
            Dim fds As New PollFd With {.Fd = master, .Events = POLLIN}
            If poll(fds, 1, 100) <= 0 Then Continue Do
            Dim n = read(master, buf, New IntPtr(buf.Length)).ToInt32()
            For i = 0 To n - 1
                If buf(i) = 13 Then
                    Dim command = Sjis.GetString(line.ToArray()).Trim()
                    Received.Enqueue(command)
                    Dim reply = Sjis.GetBytes(Answer(command) & vbCrLf)
                    write(master, reply, New IntPtr(reply.Length))
                    line.Clear()
                ElseIf buf(i) <> 10 Then
                    line.Add(buf(i))
                End If
            Next
        Loop
    End Sub

    ''' <summary>Stores a name=value pair in the registers, as the command of that form does.</summary>
    Public Sub Preset(nameValue As String)
        Dim eq = nameValue.IndexOf("="c)
        Registers(nameValue.Substring(0, eq)) = nameValue.Substring(eq + 1)
    End Sub

    Private Function Answer(command As String) As String
        If command.Contains("="c) Then
            Preset(command)
            Return "OK"
        End If
        If command = "cfg" Then
            Return String.Join(vbCrLf, Registers.OrderBy(Function(r) r.Key, StringComparer.Ordinal).
                               Select(Function(r) r.Key & "=" & r.Value))
        End If
        Dim value As String = Nothing
        If command = "check" AndAlso Registers.TryGetValue(command, value) Then Return value
        If Actions.Contains(command) Then
            Select Case command
                Case "save"
                    saved = Registers.ToDictionary(Function(r) r.Key, Function(r) r.Value)
                Case "load"
                    Registers.Clear()
                    For Each r In saved
                        Registers(r.Key) = r.Value
                    Next
                Case "init"
                    Registers.Clear()
            End Select
            Return "OK"
        End If
        Return If(Registers.TryGetValue(command, value), value, "0")
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        stopping = True
        If worker IsNot Nothing Then worker.Join()
        If linked Then unlink(PortPath)
        close(slave)
        close(master)
    End Sub
End Class
