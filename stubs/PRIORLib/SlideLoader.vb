' STAND-IN for the slide loader of the hardware library: not the real one. It drives the
' simulated machine in Machine.vb; commands to a loader that is not connected do nothing.
Imports System.Runtime.InteropServices

<ProgId("Prior.SlideLoader")>
Public Class SlideLoader
    Private mechanical, park, wayPoint As Integer

    Public Function Connect(ByVal port As Integer) As Integer
        Log("SlideLoader.Connect", port)
        If port < 1 Then Return -1
        If LoaderConnected Then Return -5
        LoaderConnected = True
        PowerUp()
        Return 0
    End Function

    Public Sub DisConnect()
        Log("SlideLoader.DisConnect")
        LoaderConnected = False
        Loader.Finish = Nothing
    End Sub

    ''' <summary>
    ''' 1 error, 2 not connected, 4 not initialised, 8 not set up, 16 busy, 32 bad slot, 64 bad
    ''' cassette, 128 slide on arm, 256 slide on stage, 512 stage away from load, 1024 no barcode,
    ''' 2048 cassette not scanned, bits 20 to 23 the state, bits 29 to 31 the axes in motion.
    ''' </summary>
    Public ReadOnly Property Status As Integer
        Get
            Advance()
            Dim s As Integer = If(LastError <> 0, 1, 0)
            If Not LoaderConnected Then Return s Or 2
            If Not Initialised Then s = s Or 4
            If Not SetupKnown Then s = s Or 8
            If Loader.Running Then s = s Or 16
            If Arm IsNot Nothing Then s = s Or 128
            If Slots(0, 0) IsNot Nothing Then s = s Or 256
            If Not StageAtLoad Then s = s Or 512
            For c As Integer = 1 To 4
                If Fitted(c) AndAlso Not Scanned(c) Then s = s Or 2048
            Next
            If PollInMotion = 1 Then s = s Or Moving
            Return s Or Flags Or (State << 20)
        End Get
    End Property

    Public Property LastError As Integer
        Get
            Return Machine.LastError
        End Get
        Set(ByVal value As Integer)
            Log("SlideLoader.LastError", value)
            Machine.LastError = value
        End Set
    End Property

    Public ReadOnly Property StalledAxis As Integer
        Get
            Return 0
        End Get
    End Property

    Public ReadOnly Property CassettesFitted As Integer
        Get
            Dim bits As Integer = 0
            For c As Integer = 1 To 4
                If LoaderConnected AndAlso Fitted(c) Then bits = bits Or (1 << (c - 1))
            Next
            Return bits
        End Get
    End Property

    Public Function SlideFitted(ByVal cassette As Integer, ByVal slot As Integer) As Boolean
        Return SlideAt(cassette, slot) IsNot Nothing
    End Function

    Public Function SlideUsed(ByVal cassette As Integer, ByVal slot As Integer) As Boolean
        Dim found As Slide = SlideAt(cassette, slot)
        Return found IsNot Nothing AndAlso found.Used
    End Function

    ''' <summary>The barcode of the slide at (c, s); "" for none.</summary>
    Default Public ReadOnly Property Item(ByVal cassette As Integer, ByVal slot As Integer) As String
        Get
            Dim found As Slide = SlideAt(cassette, slot)
            Return If(found Is Nothing, "", found.BarCode)
        End Get
    End Property

    Public Sub Initialise()
        Log("SlideLoader.Initialise")
        If Not LoaderConnected Then Return
        Loader.Finish = Nothing
        Begin(STATE_INITIALISE, ALL_AXES, Sub()
                                              If Arm IsNot Nothing Then Slots(ArmHome(0), ArmHome(1)) = Arm
                                              Arm = Nothing
                                              Initialised = True
                                              State = If(SetupKnown, STATE_IDLE, STATE_SETUP)
                                          End Sub)
    End Sub

    Public Sub ScanCassette(ByVal cassette As Integer)
        Log("SlideLoader.ScanCassette", cassette)
        If Not LoaderConnected OrElse Refused(CassetteRefusal(cassette)) Then Return
        Begin(STATE_SCANCASSETTE, ALL_AXES, Sub()
                                                Scanned(cassette) = True
                                                State = STATE_IDLE
                                            End Sub)
    End Sub

    Public Sub MoveToStage(ByVal cassette As Integer, ByVal slot As Integer)
        Log("SlideLoader.MoveToStage", cassette, slot)
        If Not LoaderConnected Then Return
        Dim code As Integer = CassetteRefusal(cassette)
        If code = 0 AndAlso SlideAt(cassette, slot) Is Nothing Then code = -5
        If code = 0 AndAlso Arm IsNot Nothing Then code = -7
        If code = 0 AndAlso Slots(0, 0) IsNot Nothing Then code = -17
        If Refused(code) Then Return
        Arm = Slots(cassette, slot)
        Slots(cassette, slot) = Nothing
        ArmHome = {cassette, slot}
        Begin(STATE_TXF_TOSTAGE, ALL_AXES, Sub()
                                               Slots(0, 0) = Arm
                                               Arm = Nothing
                                               State = STATE_IDLE
                                           End Sub)
    End Sub

    Public Sub MoveFromStage(ByVal cassette As Integer, ByVal slot As Integer)
        Log("SlideLoader.MoveFromStage", cassette, slot)
        If Not LoaderConnected Then Return
        Dim code As Integer = CassetteRefusal(cassette)
        If code = 0 AndAlso Slots(0, 0) Is Nothing Then code = -17
        If code = 0 AndAlso Arm IsNot Nothing Then code = -7
        If code = 0 AndAlso (Not Known(cassette, slot) OrElse Slots(cassette, slot) IsNot Nothing) Then code = -5
        If Refused(code) Then Return
        Arm = Slots(0, 0)
        Slots(0, 0) = Nothing
        ArmHome = {cassette, slot}
        Begin(STATE_TXF_FROMSTAGE, ALL_AXES, Sub()
                                                 Arm.Used = True
                                                 Slots(cassette, slot) = Arm
                                                 Arm = Nothing
                                                 State = STATE_IDLE
                                             End Sub)
    End Sub

    Public Sub ScanBarCode(ByVal cassette As Integer, ByVal slot As Integer)
        Log("SlideLoader.ScanBarCode", cassette, slot)
        If Not LoaderConnected Then Return
        Flags = 0
        If Refused(If(cassette < 1 OrElse cassette > 4 OrElse Not Fitted(cassette), -4, If(Loader.Running, -9, 0))) Then Return
        Begin(STATE_SCANBARCODE, ALL_AXES, Sub()
                                               Dim found As Slide = Slots(cassette, slot)
                                               If found Is Nothing OrElse found.BarCode = "" Then Flags = 1024
                                           End Sub)
    End Sub

    ''' <summary>Ends the running operation at once; a slide in transit stays on the arm.</summary>
    Public Sub [Stop]()
        Log("SlideLoader.Stop")
        If Not LoaderConnected Then Return
        Loader.Finish = Nothing
        Moving = 0
        State = STATE_STOP
    End Sub

    Public Property SingleStepDebugMode As Integer
        Get
            Return SingleStepMode
        End Get
        Set(ByVal value As Integer)
            Log("SlideLoader.SingleStepDebugMode", value)
            SingleStepMode = value
        End Set
    End Property

    Public Sub SingleStepDebug()
        Log("SlideLoader.SingleStepDebug")
        If Loader.Held Then Loader.Complete()
    End Sub

    Public Property SingleStepDebugModeSpeed As Integer
        Get
            Return Speed
        End Get
        Set(ByVal value As Integer)
            Log("SlideLoader.SingleStepDebugModeSpeed", value)
            Speed = Math.Max(1, Math.Min(100, value))
        End Set
    End Property

    ''' <summary>Jogs one axis (1 X, 2 Y, 3 Z) of the loader by a distance, kept within 0 to 9999.</summary>
    Public Sub MoveAxis(ByVal axis As Integer, ByVal distance As Integer)
        Log("SlideLoader.MoveAxis", axis, distance)
        If Not LoaderConnected OrElse Refused(If(Loader.Running, -9, 0)) Then Return
        Begin(State, 1 << (32 - axis), Sub() Position(axis) = Math.Max(0, Math.Min(9999, Position(axis) + distance)))
    End Sub

    Public Sub SetAsC1S1()
        Log("SlideLoader.SetAsC1S1")
        If LoaderConnected Then StorePosition("C1")
    End Sub

    Public Sub SetAsStage()
        Log("SlideLoader.SetAsStage")
        If LoaderConnected Then StorePosition("STAGE")
    End Sub

    Public Sub SetAsWayPoint()
        Log("SlideLoader.SetAsWayPoint")
        If LoaderConnected Then StorePosition("WAYPOINT")
    End Sub

    Public Sub ReloadSetup()
        Log("SlideLoader.ReloadSetup")
        If LoaderConnected Then ReadSetup()
    End Sub

    Public ReadOnly Property ControllerFirmwareVersion(ByVal axis As Integer) As String
        Get
            Return "stand-in axis " & axis & " 1.00"
        End Get
    End Property

    Public ReadOnly Property BarCodeReaderFitted As Integer
        Get
            Return 1
        End Get
    End Property

    Public Property MechanicalNotOpticalSlideScanning As Integer
        Get
            Return mechanical
        End Get
        Set(ByVal value As Integer)
            Log("SlideLoader.MechanicalNotOpticalSlideScanning", value)
            mechanical = value
        End Set
    End Property

    Public Property PollInMotionStatus As Integer
        Get
            Return PollInMotion
        End Get
        Set(ByVal value As Integer)
            Log("SlideLoader.PollInMotionStatus", value)
            PollInMotion = value
        End Set
    End Property

    Public Property ParkOption As Integer
        Get
            Return park
        End Get
        Set(ByVal value As Integer)
            Log("SlideLoader.ParkOption", value)
            park = value
        End Set
    End Property

    Public Property wayPointState As Integer
        Get
            Return wayPoint
        End Get
        Set(ByVal value As Integer)
            Log("SlideLoader.wayPointState", value)
            wayPoint = value
        End Set
    End Property
End Class
