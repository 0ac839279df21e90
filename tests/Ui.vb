Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading
Imports Camera

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs test bodies on one long-lived STA thread, so every window the program's default
''' instances create lives on the same thread, as it does in the program; starts the program
''' against the camera stand-in and answers its modal windows as a user would.
''' </summary>
Friend Module Ui
    ''' <summary>The stand-in's port, where Com_Port's drop-down lists it.</summary>
    Public Const Port As String = "/dev/ttyUSB8"
    Public Camera As CameraStandIn
    ''' <summary>The text of each message box the test answered, in order.</summary>
    Public ReadOnly Boxes As New List(Of String)

    Private ReadOnly Work As New BlockingCollection(Of Action)
    Private ReadOnly Worker As Thread = StartWorker()
    Private ReadOnly Module1Fields As FieldInfo() = GetType(Form1).Assembly.GetType("TL_TooL.Module1").
        GetFields(BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic)
    Private ReadOnly Module1Start As Object() = Module1Fields.Select(Function(f) Copy(f.GetValue(Nothing))).ToArray()
    Private ReadOnly Answers As New List(Of KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form)))
    Private Ticker As Windows.Forms.Timer

    Private Function StartWorker() As Thread
        Dim t As New Thread(Sub()
                                For Each job In Work.GetConsumingEnumerable()
                                    job()
                                Next
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        Return t
    End Function

    Private Function Copy(value As Object) As Object
        Dim values = TryCast(value, Array)
        Return If(values Is Nothing, value, values.Clone())
    End Function

    Sub Run(body As Action)
        Dim failure As Exception = Nothing
        Dim done As New ManualResetEventSlim()
        Work.Add(Sub()
                     Try
                         body()
                     Catch ex As Exception
                         failure = ex
                     Finally
                         done.Set()
                     End Try
                 End Sub)
        done.Wait()
        If failure IsNot Nothing Then ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>
    ''' Drops every window and default instance, puts Module1 back as the program starts it, and
    ''' starts a new camera stand-in at Port with the given register presets (name=value).
    ''' </summary>
    Sub Fresh(ParamArray presets As String())
        Answers.Clear()
        Boxes.Clear()
        For Each p In GetType(TL_TooL.My.MyProject.MyForms).GetProperties()
            If GetType(Form).IsAssignableFrom(p.PropertyType) Then p.SetValue(TL_TooL.My.MyProject.Forms, Nothing)
        Next
        For i = 0 To Module1Fields.Length - 1
            If Not Module1Fields(i).IsInitOnly Then Module1Fields(i).SetValue(Nothing, Copy(Module1Start(i)))
        Next
        If Camera IsNot Nothing Then Camera.Dispose()
        Camera = New CameraStandIn(Port)
        For Each nameValue In presets
            Camera.Preset(nameValue)
        Next
        Camera.Open()
        Camera.Start()
    End Sub

    ''' <summary>
    ''' Starts the program as a user does: shows the default Form1, picks the stand-in's port in
    ''' Com_Port and the model in Camera_Select.
    ''' </summary>
    Function Open(model As String) As Form1
        WhenShown(Of Com_Port)(AddressOf ChoosePort)
        WhenShown(Of Camera_Select)(Sub(f) ChooseModel(f, model))
        Dim main = TL_TooL.My.MyProject.Forms.Form1
        main.Show()
        Return main
    End Function

    ''' <summary>
    ''' Fresh, then the port and the model picked in Com_Port and Camera_Select as at the start,
    ''' for a job that needs no main window on screen.
    ''' </summary>
    Sub Connect(model As String, ParamArray presets As String())
        Fresh(presets)
        Forms.Com_Port.Show()
        ChoosePort(Forms.Com_Port)
        Forms.Camera_Select.Show()
        ChooseModel(Forms.Camera_Select, model)
    End Sub

    Private Sub ChoosePort(f As Com_Port)
        f.ComboBox1.SelectedItem = Port
        f.Button1.PerformClick()
    End Sub

    Private Sub ChooseModel(f As Camera_Select, model As String)
        f.ComboBox1.SelectedItem = model
        f.Button1.PerformClick()
    End Sub

    ''' <summary>Moves a scroll bar as a user drags it: Value, then the Scroll event.</summary>
    Sub Drag(bar As ScrollBar, value As Integer)
        bar.Value = value
        GetType(ScrollBar).GetMethod("OnScroll", BindingFlags.Instance Or BindingFlags.NonPublic).
            Invoke(bar, {New ScrollEventArgs(ScrollEventType.ThumbPosition, value)})
    End Sub

    ''' <summary>Moves a track bar as a user drags it: Value, then the Scroll event.</summary>
    Sub Drag(bar As TrackBar, value As Integer)
        bar.Value = value
        GetType(TrackBar).GetMethod("OnScroll", BindingFlags.Instance Or BindingFlags.NonPublic).
            Invoke(bar, {EventArgs.Empty})
    End Sub

    ''' <summary>Lets the window's timers run until done holds, for at most ten seconds.</summary>
    Sub PumpUntil(done As Func(Of Boolean))
        Dim deadline = DateTime.Now.AddSeconds(10)
        Do Until done() OrElse DateTime.Now > deadline
            Application.DoEvents()
            Thread.Sleep(50)
        Loop
    End Sub

    ''' <summary>Calls a routine of the program that no control raises by itself.</summary>
    Function CallPrivate(target As Object, name As String, ParamArray args As Object()) As Object
        Dim t = If(TypeOf target Is Type, DirectCast(target, Type), target.GetType())
        Return t.GetMethod(name, BindingFlags.Instance Or BindingFlags.Static Or BindingFlags.NonPublic Or BindingFlags.Public).
            Invoke(If(TypeOf target Is Type, Nothing, target), args)
    End Function

    ''' <summary>Types text into a box and presses Enter.</summary>
    Sub TypeAndEnter(box As TextBox, text As String)
        box.Text = text
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).
            Invoke(box, {New KeyEventArgs(Keys.Enter)})
    End Sub

    ''' <summary>Fresh, then Open.</summary>
    Function Start(model As String, ParamArray presets As String()) As Form1
        Fresh(presets)
        Return Open(model)
    End Function

    ''' <summary>Acts on the next window of type T once it shows.</summary>
    Sub WhenShown(Of T As Form)(act As Action(Of T))
        Expect(Function(f) TypeOf f Is T, Sub(f) act(DirectCast(f, T)))
    End Sub

    ''' <summary>
    ''' Keeps the text of the next message box, runs whileShown, and clicks its button number
    ''' button (0 is OK or Yes, 1 is No).
    ''' </summary>
    Sub AnswerBox(Optional button As Integer = 0, Optional whileShown As Action = Nothing)
        Dim boxType = GetType(Form).Assembly.GetType("System.Windows.Forms.MessageBox+MessageBoxForm")
        Expect(Function(f) boxType.IsInstanceOfType(f),
               Sub(f)
                   Boxes.Add(CStr(boxType.GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f)))
                   If whileShown IsNot Nothing Then whileShown()
                   DirectCast(boxType.GetField("buttons", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f), Button())(button).PerformClick()
               End Sub)
    End Sub

    Private Sub Expect(match As Func(Of Form, Boolean), act As Action(Of Form))
        Answers.Add(New KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form))(match, act))
        If Ticker Is Nothing Then
            Ticker = New Windows.Forms.Timer With {.Interval = 100}
            AddHandler Ticker.Tick, AddressOf Tick
            Ticker.Start()
        End If
    End Sub

    Private Sub Tick(sender As Object, e As EventArgs)
        For Each f In Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Visible Then Continue For
            Dim i = Answers.FindIndex(Function(a) a.Key(f))
            If i < 0 Then Continue For
            Dim act = Answers(i).Value
            Answers.RemoveAt(i)
            act(f)
        Next
    End Sub
End Module
