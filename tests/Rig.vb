Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading
Imports Loader = SlideLoaderDemo.frmLoader

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's main form, as the program makes it, on one UI thread for every test, and
''' answers its dialogs from a WinForms timer. A dialog with no answer queued, or whose answer
''' fails, is closed with OK and fails the test; a test body that does not end in time fails too.
''' </summary>
Friend Module Rig
    Public ReadOnly SlidesFile As String = Path.Combine(Path.GetTempPath(), "slideloader-tests-slides.txt")
    Public ReadOnly SetupFile As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "prior", "LOADER_DATA.INI")
    Public ReadOnly Messages As New List(Of String)
    Private ReadOnly Answers As New Queue(Of Action(Of Form))
    Private ReadOnly Answering As New List(Of Form)
    Private ReadOnly Output As New StringWriter()
    Private Failures As Integer
    Private host As Form

    Public ReadOnly Property Main As Loader
        Get
            Return Global.SlideLoaderDemo.My.MyProject.Forms.frmLoader
        End Get
    End Property

    ''' <summary>What the stand-in logged during this test, one command a line.</summary>
    Public ReadOnly Property Log As String
        Get
            Return Output.ToString()
        End Get
    End Property

    Public Sub Run(ByVal body As Action)
        If host Is Nothing Then StartUi()
        Dim failure As Exception = Nothing
        Dim done = host.BeginInvoke(Sub()
                                        Messages.Clear()
                                        Answers.Clear()
                                        Output.GetStringBuilder().Clear()
                                        Failures = 0
                                        Try
                                            body()
                                            Assert.True(Failures = 0, String.Join(" / ", Messages))
                                            Assert.Empty(Answers)
                                        Catch ex As Exception
                                            failure = ex
                                        End Try
                                    End Sub)
        If Not done.AsyncWaitHandle.WaitOne(TimeSpan.FromSeconds(90)) Then Throw New TimeoutException("the test did not end; dialogs: " & String.Join(" / ", Messages))
        If failure IsNot Nothing Then ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    Private Sub StartUi()
        Dim ready As New ManualResetEvent(False)
        Dim ui As New Thread(Sub()
                                 Console.SetOut(Output)
                                 host = New Form()
                                 Dim handle = host.Handle
                                 Dim pump As New System.Windows.Forms.Timer With {.Interval = 50}
                                 AddHandler pump.Tick, AddressOf AnswerDialogs
                                 pump.Start()
                                 If File.Exists(SetupFile) Then File.Copy(SetupFile, SetupFile & ".saved", True)
                                 AddHandler AppDomain.CurrentDomain.ProcessExit, AddressOf RestoreSetup
                                 Main.Show()
                                 ready.Set()
                                 Application.Run()
                             End Sub)
        ui.SetApartmentState(ApartmentState.STA)
        ui.IsBackground = True
        ui.Start()
        ready.WaitOne()
    End Sub

    Private Sub RestoreSetup(ByVal sender As Object, ByVal e As EventArgs)
        If File.Exists(SetupFile & ".saved") Then File.Copy(SetupFile & ".saved", SetupFile, True)
    End Sub

    Private Sub AnswerDialogs(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not f.Modal OrElse Not f.Visible OrElse Answering.Contains(f) Then Continue For
            Answering.Add(f)
            AddHandler f.VisibleChanged, AddressOf Answered
            Messages.Add(Describe(f))
            Try
                Answers.Dequeue()(f)
            Catch ex As Exception
                Failures += 1
                Messages.Add("FAILED: " & ex.Message)
                f.DialogResult = DialogResult.OK
            End Try
            Exit For
        Next
    End Sub

    Private Sub Answered(ByVal sender As Object, ByVal e As EventArgs)
        Dim f = CType(sender, Form)
        If f.Visible Then Return
        Answering.Remove(f)
        RemoveHandler f.VisibleChanged, AddressOf Answered
    End Sub

    ''' <summary>A dialog's title and text: a message box's text, or the labels it holds.</summary>
    Private Function Describe(ByVal f As Form) As String
        Dim text = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        If text IsNot Nothing Then Return f.Text & ": " & CStr(text.GetValue(f))
        Return f.Text & ": " & String.Join(" ", f.Controls.OfType(Of Label)().Select(Function(l) l.Text))
    End Function

    ''' <summary>Queues the answers to the next dialogs, in the order they will appear.</summary>
    Public Sub Expect(ByVal ParamArray steps() As Action(Of Form))
        For Each s In steps
            Answers.Enqueue(s)
        Next
    End Sub

    Public Function Pressed(ByVal result As DialogResult) As Action(Of Form)
        Return Sub(f) f.DialogResult = result
    End Function

    Public ReadOnly Ok As Action(Of Form) = Pressed(DialogResult.OK)

    Public Function Typed(ByVal text As String) As Action(Of Form)
        Return Sub(f)
                   f.Controls.OfType(Of TextBox)().Single().Text = text
                   f.DialogResult = DialogResult.OK
               End Sub
    End Function

    ''' <summary>Clicks the named buttons of the mover, each once the loader is idle, then Close.</summary>
    Public Function Mover(ByVal ParamArray buttons() As String) As Action(Of Form)
        Return Sub(f)
                   For Each name In buttons
                       CType(f.Controls.Find(name, True).Single(), Button).PerformClick()
                       WaitFor(Function() (mySL.Status And 16) = 0, name)
                   Next
                   CType(f, frmMover).btnClose.PerformClick()
               End Sub
    End Function

    ''' <summary>Pumps the UI until the condition holds, or fails after 20 seconds.</summary>
    Public Sub WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal what As String = "a condition")
        Dim clock = Stopwatch.StartNew()
        Do Until condition()
            If clock.Elapsed.TotalSeconds > 20 Then Throw New TimeoutException("waited in vain for " & what)
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
    End Sub

    ''' <summary>Lets the status and slide timers catch up with the loader.</summary>
    Public Sub Settle()
        Dim clock = Stopwatch.StartNew()
        WaitFor(Function() clock.ElapsedMilliseconds > 700)
    End Sub

    Public Function State() As Integer
        Return (mySL.Status >> 20) And 15
    End Function

    Public Function Idle() As Boolean
        Return State() = 4 AndAlso (mySL.Status And 16) = 0
    End Function

    ''' <summary>
    ''' Connects as a user does through the Connect menu: ports 4 and 1, the warning answered and the
    ''' safe-position mover closed, then the answers given. The slides file holds the lines given.
    ''' </summary>
    Public Sub Connect(ByVal slides() As String, ByVal ParamArray answers() As Action(Of Form))
        Disconnect()
        File.WriteAllLines(SlidesFile, slides)
        Environment.SetEnvironmentVariable("PRIORLIB_SLIDES", SlidesFile)
        Expect(Typed("4"), Typed("1"), Ok, Mover())
        Expect(answers)
        Main.mnuConnect.PerformClick()
        WaitFor(AddressOf Idle, "the loader to be idle")
        Settle()
    End Sub

    Public Sub Disconnect()
        If Main.mnuConnect.Text = "DisConnect" Then Main.mnuConnect.PerformClick()
        Settle()
    End Sub

    ''' <summary>A setup file as a hand edit leaves it: a blank line between sections, a value with no spaces.</summary>
    Public Sub WriteSetup()
        Directory.CreateDirectory(Path.GetDirectoryName(SetupFile))
        File.WriteAllLines(SetupFile, {"[STAGE]", "X = 11", "Y = 12", "Z = 13", "", "[C1]", "X=21", "Y = 22", "Z = 23"})
    End Sub

    Public Sub ScanCassette(ByVal button As Button)
        button.PerformClick()
        WaitFor(AddressOf Idle, "the scan")
        Settle()
    End Sub

    ''' <summary>Raises a protected event of a control, as the user's mouse does.</summary>
    Public Sub Raise(ByVal target As Control, ByVal handler As String, ByVal args As EventArgs)
        GetType(Control).GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {args})
    End Sub

    Public Sub ClickSlide(ByVal index As Integer, Optional ByVal button As MouseButtons = MouseButtons.Left)
        Raise(lblSlide(index), "OnMouseDown", New MouseEventArgs(button, 1, 5, 3, 0))
    End Sub
End Module
