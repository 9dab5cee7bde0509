Imports System.Threading
Imports System.IO.Ports
Imports System.ComponentModel
Imports System.Math

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmLoader
    Inherits System.Windows.Forms.Form

#Region "Declarations"

    ''' <summary>
    ''' LastCassettesFitted, ThisCassettesFitted and LastMajorState all start at 0, the Integer
    ''' default. Until the first status reply is stored, any comparison is made against 0 rather
    ''' than a real reading.
    ''' </summary>
    Dim LastCassettesFitted As Integer              'Cassettes fitted from last efficiency status request
    Dim ThisCassettesFitted As Integer              'Latest cassette fitted status
    Dim LastMajorState As Integer                   'Last major state from Efficiency status

    ''' <summary>
    ''' Integer fields start at 0, and 0 is also the index of _frmCassette_0 and _btnScan_0. An
    ''' unset value cannot be told apart from "first cassette" without a separate flag.
    ''' </summary>
    Dim CassetteBeingScanned As Integer             'Which cassette is being scanned?

    'Timers for speed test
    Dim t1 As Integer
    ''' <summary>
    ''' t1 and t2 share the Integer width of timeGetTime's declared return type, so a reading can be
    ''' stored in them without conversion.
    ''' </summary>
    Dim t2 As Integer

    'Flags for system status too complex to display later in development
    Dim SystemStatusFlags As Integer

    ''' <summary>
    ''' EE holds Nothing until something assigns it. Passing it on as event arguments before then
    ''' hands the receiver Nothing rather than EventArgs.Empty.
    ''' </summary>
    Public EE As System.EventArgs

    'Stage drag
    Dim MouseIsDown As Boolean
    ''' <summary>
    ''' Both cursors stay Nothing until they are created. Assigning Nothing to a control's Cursor
    ''' property leaves the control without its drag cursor.
    ''' </summary>
    Dim openHand As Cursor
    Dim closedHand As Cursor

    ''' <summary>
    ''' This array is declared without bounds and stays Nothing until it is sized or assigned. Four
    ''' cassette group boxes exist, _frmCassette_0 to _frmCassette_3, so indices 0 to 3 cover them.
    ''' </summary>
    Dim frmCassetteList() As GroupBox
    ''' <summary>
    ''' The list stays Nothing until a New List is assigned; calling Add or indexing before then
    ''' fails. There are four scan buttons, _btnScan_0 to _btnScan_3, in step with the four
    ''' cassettes.
    ''' </summary>
    Dim btnScanArray As List(Of Button)

    ''' <summary>
    ''' timeGetTime returns milliseconds since the system started and wraps every 2^32 ms, about 49.7
    ''' days. As an Integer it turns negative once uptime passes 2^31 ms, about 24.8 days, so an
    ''' elapsed time taken from two readings can straddle that sign change.
    ''' </summary>
    Private Function timeGetTime() As Integer
        Return Environment.TickCount
    End Function

#End Region

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' ToolTip1 is declared without WithEvents, so no Handles clause can attach to its events. Any
    ''' handler for it has to be added with AddHandler.
    ''' </summary>
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents panel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents panel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents panel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents panel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents MechanicalSlideDetectToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PollInMotionStatusToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents panel5 As ToolStripStatusLabel
    Friend WithEvents mnuEditINI As ToolStripMenuItem
    Friend WithEvents mnuPark As ToolStripMenuItem
    Friend WithEvents WayPointToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents lblLastErr As Label
    Friend WithEvents StageToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents mnuToLoad As ToolStripMenuItem
    Friend WithEvents mnuToScan As ToolStripMenuItem
    Friend WithEvents mnuScanSoak As ToolStripMenuItem

End Class
