' STAND-IN for the slide loader hardware library: not the real one. This module is the one
' simulated machine (loader, arm, stage and stage controller) that Scan, Stage and SlideLoader
' share. An operation takes one phase of 500 ms, measured on a Stopwatch and advanced whenever a
' member is called; each command is written to standard output as one line.
Imports System.IO

Friend Class Slide
    Public BarCode As String
    Public Used As Boolean
End Class

''' <summary>
''' One operation of the loader or the stage: it runs for one phase, then its Finish action runs.
''' Held marks a phase that is over but waits for SingleStepDebug.
''' </summary>
Friend Class Operation
    Public Finish As Action
    Public Held As Boolean
    Private ReadOnly Clock As New Stopwatch()

    Public ReadOnly Property Running As Boolean
        Get
            Return Finish IsNot Nothing
        End Get
    End Property

    Public Sub Start(ByVal whenDone As Action)
        Finish = whenDone
        Held = False
        Clock.Restart()
    End Sub

    Public Sub Advance(ByVal singleStep As Boolean)
        If Finish Is Nothing OrElse Held OrElse Clock.ElapsedMilliseconds < PhaseMs() Then Return
        If singleStep Then Held = True Else Complete()
    End Sub

    Public Sub Complete()
        Dim whenDone As Action = Finish
        Finish = Nothing
        whenDone()
    End Sub
End Class

Friend Module Machine
    Public Const STATE_UNKNOWN As Integer = 0, STATE_SETUP As Integer = 1, STATE_INITIALISE As Integer = 2,
        STATE_STOP As Integer = 3, STATE_IDLE As Integer = 4, STATE_TXF_TOSTAGE As Integer = 5,
        STATE_TXF_FROMSTAGE As Integer = 6, STATE_SCANCASSETTE As Integer = 8, STATE_SCANBARCODE As Integer = 9
    ' In-motion bits 31, 30 and 29 of Status, for the X, Y and Z axes together.
    Public Const ALL_AXES As Integer = &HE0000000

    Public ReadOnly SetupFile As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "prior", "LOADER_DATA.INI")

    Public LoaderConnected As Boolean
    Public ControllerConnected As Boolean
    Public Initialised As Boolean
    Public SetupKnown As Boolean
    Public State As Integer
    Public LastError As Integer
    ' Bits 32, 64 and 1024 of Status, left by the last command that named a slot.
    Public Flags As Integer
    Public Fitted(4) As Boolean
    Public Scanned(4) As Boolean
    ' Slots(c, s) for cassettes 1 to 4 and slots 1 to 50; Slots(0, 0) is the stage.
    Public Slots(4, 50) As Slide
    Public Arm As Slide
    ' Where the slide on the arm came from, or is going to: Initialise puts it back there.
    Public ArmHome() As Integer = {0, 0}
    Public Position(3) As Integer
    Public StageAtLoad As Boolean = True
    Public SingleStepMode As Integer
    Public Speed As Integer = 100
    Public PollInMotion As Integer
    Public Moving As Integer
    Public ReadOnly Loader As New Operation()
    Public ReadOnly StageMove As New Operation()

    Public Function PhaseMs() As Long
        Return 500 * 100 \ Speed
    End Function

    Public Sub Log(ByVal command As String, ByVal ParamArray args() As Object)
        Console.WriteLine((command & " " & String.Join(" ", args)).TrimEnd())
        Advance()
    End Sub

    Public Sub Advance()
        Loader.Advance(SingleStepMode = 1)
        StageMove.Advance(False)
    End Sub

    ''' <summary>Starts a loader operation of one phase in the given state.</summary>
    Public Sub Begin(ByVal newState As Integer, ByVal axes As Integer, ByVal whenDone As Action)
        Dim before As Integer = State
        State = newState
        Moving = axes
        Loader.Start(Sub()
                         Moving = 0
                         State = before
                         whenDone()
                     End Sub)
    End Sub

    ''' <summary>Sets LastError to a refusal's code, with its flag; True when the command is refused.</summary>
    Public Function Refused(ByVal code As Integer) As Boolean
        If code = 0 Then Return False
        LastError = code
        If code = -5 Then Flags = Flags Or 32
        If code = -4 Then Flags = Flags Or 64
        Return True
    End Function

    ''' <summary>The refusal shared by the commands that work on a cassette, or 0; it first clears flags 32 and 64 of the last command.</summary>
    Public Function CassetteRefusal(ByVal cassette As Integer) As Integer
        Flags = Flags And 1024
        If Not Initialised Then Return -1
        If Not SetupKnown Then Return -2
        If cassette < 1 OrElse cassette > 4 OrElse Not Fitted(cassette) Then Return -4
        If Loader.Running Then Return -9
        Return 0
    End Function

    ''' <summary>Whether the loader knows what is at (c, s): the stage (0, 0), the arm (-1, -1) or a scanned slot.</summary>
    Public Function Known(ByVal cassette As Integer, ByVal slot As Integer) As Boolean
        If Not LoaderConnected Then Return False
        If (cassette = 0 AndAlso slot = 0) OrElse (cassette = -1 AndAlso slot = -1) Then Return True
        Return cassette >= 1 AndAlso cassette <= 4 AndAlso slot >= 1 AndAlso slot <= 50 AndAlso Scanned(cassette)
    End Function

    Public Function SlideAt(ByVal cassette As Integer, ByVal slot As Integer) As Slide
        If Not Known(cassette, slot) Then Return Nothing
        If cassette = -1 Then Return Arm
        Return Slots(cassette, slot)
    End Function

    ''' <summary>
    ''' A new connection: the cassettes and slides are read from the file named by PRIORLIB_SLIDES,
    ''' a line "cassette slot [barcode]" for a slide, a cassette number alone for an empty cassette.
    ''' </summary>
    Public Sub PowerUp()
        Loader.Finish = Nothing
        Initialised = False
        State = STATE_UNKNOWN
        LastError = 0
        Flags = 0
        Arm = Nothing
        Array.Clear(Fitted, 0, Fitted.Length)
        Array.Clear(Scanned, 0, Scanned.Length)
        Array.Clear(Slots, 0, Slots.Length)
        Dim slidesFile As String = Environment.GetEnvironmentVariable("PRIORLIB_SLIDES")
        If Not String.IsNullOrEmpty(slidesFile) AndAlso File.Exists(slidesFile) Then
            For Each line As String In File.ReadAllLines(slidesFile)
                Dim parts() As String = line.Split({" "c, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)
                If parts.Length = 0 OrElse parts(0).StartsWith("#") Then Continue For
                Fitted(CInt(parts(0))) = True
                If parts.Length > 1 Then
                    Slots(CInt(parts(0)), CInt(parts(1))) = New Slide With {.BarCode = If(parts.Length > 2, parts(2), "")}
                End If
            Next
        End If
        ReadSetup()
    End Sub

    ''' <summary>The setup is known once LOADER_DATA.INI holds both [STAGE] and [C1].</summary>
    Public Sub ReadSetup()
        Dim lines() As String = If(File.Exists(SetupFile), File.ReadAllLines(SetupFile), New String() {})
        SetupKnown = Array.IndexOf(lines, "[STAGE]") >= 0 AndAlso Array.IndexOf(lines, "[C1]") >= 0
        If SetupKnown AndAlso State = STATE_SETUP Then State = STATE_IDLE
    End Sub

    ''' <summary>Writes the loader's position into a section of LOADER_DATA.INI as "X = n" lines.</summary>
    Public Sub StorePosition(ByVal section As String)
        Dim lines As New List(Of String)
        If File.Exists(SetupFile) Then lines.AddRange(File.ReadAllLines(SetupFile))
        Dim at As Integer = lines.IndexOf("[" & section & "]")
        If at < 0 Then
            lines.Add("[" & section & "]")
            at = lines.Count - 1
        Else
            lines.RemoveRange(at + 1, Math.Min(3, lines.Count - at - 1))
        End If
        lines.InsertRange(at + 1, {"X = " & Position(1), "Y = " & Position(2), "Z = " & Position(3)})
        Directory.CreateDirectory(Path.GetDirectoryName(SetupFile))
        File.WriteAllLines(SetupFile, lines)
        ReadSetup()
    End Sub
End Module
