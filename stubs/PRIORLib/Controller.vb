' STAND-IN for the stage controller classes of the hardware library: not the real ones. They
' drive the stage of the simulated machine in Machine.vb; while the controller is not connected
' its commands are logged and ignored.
Imports System.Runtime.InteropServices

<ProgId("Prior.Scan")>
Public Class Scan
    Public Function Connect(ByVal port As Integer) As Integer
        Log("Scan.Connect", port)
        If port < 1 Then Return -1
        If ControllerConnected Then Return -5
        ControllerConnected = True
        Return 0
    End Function

    Public Sub DisConnect()
        Log("Scan.DisConnect")
        ControllerConnected = False
    End Sub

    ''' <summary>Gives 1 in moving while the stage moves, else 0.</summary>
    Public Function IsMoving(ByRef moving As Integer) As Integer
        Advance()
        moving = If(StageMove.Running, 1, 0)
        Return 0
    End Function

    Public ReadOnly Property Version As Single
        Get
            Return 1.0!
        End Get
    End Property

    Public ReadOnly Property Revision As Integer
        Get
            Return 0
        End Get
    End Property

    Public ReadOnly Property SerialNumber As String
        Get
            Return "STAND-IN 0001"
        End Get
    End Property

    Public ReadOnly Property ControllerFirmwareVersion As String
        Get
            Return "stand-in 1.00"
        End Get
    End Property

    Public Function QuerySystem(ByRef controller As String, ByRef firmware As String, ByRef testDate As String,
                                ByRef velocity1 As String, ByRef velocity2 As String, ByRef velocity3 As String) As Integer
        Log("Scan.QuerySystem")
        controller = "Stand-in stage controller"
        firmware = ControllerFirmwareVersion
        testDate = "2026-01-01"
        velocity1 = "100"
        velocity2 = "100"
        velocity3 = "100"
        Return 0
    End Function
End Class

<ProgId("Prior.Stage")>
Public Class Stage
    Private joystick As Integer

    Public Property JoystickEnable As Integer
        Get
            Return joystick
        End Get
        Set(ByVal value As Integer)
            Log("Stage.JoystickEnable", value)
            If ControllerConnected Then joystick = value
        End Set
    End Property

    ''' <summary>Moves the stage for one phase; after it the stage is away from the load position.</summary>
    Public Sub MoveRight(ByVal distance As Integer)
        Log("Stage.MoveRight", distance)
        If ControllerConnected Then StageMove.Start(Sub() StageAtLoad = False)
    End Sub

    ''' <summary>Moves the stage for one phase: to the load position for vx &lt; 0, away from it for vx &gt; 0.</summary>
    Public Sub MoveAtVelocity(ByVal vx As Integer, ByVal vy As Integer)
        Log("Stage.MoveAtVelocity", vx, vy)
        If ControllerConnected Then StageMove.Start(Sub() StageAtLoad = If(vx = 0, StageAtLoad, vx < 0))
    End Sub

    Public Sub MoveRelative(ByVal dx As Integer, ByVal dy As Integer)
        Log("Stage.MoveRelative", dx, dy)
        If ControllerConnected Then StageMove.Start(Sub()
                                                    End Sub)
    End Sub
End Class

<ProgId("Prior.TTL")>
Public Class TTL
End Class
