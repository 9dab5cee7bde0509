' Drives a slide loader through late-bound COM objects, which is why Option Strict is off. Load
' creates the scan, stage, loader and TTL objects, fills lblSlide with 200 cassette slot labels
' plus a stage label and an arm label, and starts the timers. Every handler after that depends on
' those arrays. upDateSlides colours each label from the loader's fitted and used flags, and two
' clicks on labels turn into a move to or from the stage through slideDown and moveIt. Slot
' numbers map to cassette and position as (idx + 50) \ 50 and idx Mod 50 + 1. Closing the form
' stops the timers, disconnects and ends the process.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

Partial Friend Class frmLoader
    Inherits System.Windows.Forms.Form

    Public WithEvents _lblSlide_201 As System.Windows.Forms.Label
    Public WithEvents _lblSlide_200 As System.Windows.Forms.Label

    ''' <summary>
    ''' The button's position in btnScanArray is the zero-based cassette, and the loader counts
    ''' cassettes from 1. If bit 0 of Status is set after the request, CassetteBeingScanned keeps
    ''' its old value.
    ''' </summary>
    Private Sub btnScan_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _btnScan_3.Click, _btnScan_2.Click, _btnScan_1.Click, _btnScan_0.Click
        Dim Index As Short = btnScanArray.IndexOf(eventSender)
        mySL.ScanCassette(Index + 1)
        If (mySL.Status And 1) Then Exit Sub
        CassetteBeingScanned = Index
    End Sub

    Private Sub btnStep_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnStep.Click
        mySL.SingleStepDebug()

    End Sub

    ''' <summary>
    ''' Stops the loader, ends any soak and gives the joystick back, then offers to reinitialise
    ''' through the menu handler. Options is re-enabled at the end, since Load leaves it disabled.
    ''' </summary>
    Private Sub btnStop_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnStop.Click
        Dim res As Object

        mySL.Stop()

        If soakInProgress Then
            soakInProgress = False
            mnuSoak.Text = "Start Soak"
            myStage.JoystickEnable = -1

        End If
        res = MsgBox("It is recommended to re-initialise.", MsgBoxStyle.Information Or MsgBoxStyle.OkCancel)
        If res = MsgBoxResult.Ok Then
            Call mnuReinitialise_Click(mnuReinitialise, New System.EventArgs())
        End If

        mnuOptions.Enabled = True
    End Sub

    ''' <summary>
    ''' Recursively sets every descendant control's cursor, because child controls do not inherit
    ''' the form's cursor here. openHand must already exist, so this only works after Load builds
    ''' it.
    ''' </summary>
    Private Sub openhandcursor(ByVal cc As Control)
        Dim c As Control
        cc.Cursor = openHand
        For Each c In cc.Controls
            c.Cursor = openHand
            If c.HasChildren Then
                openhandcursor(c)
            End If
        Next c
    End Sub

    ''' <summary>
    ''' Mirror of openhandcursor for the closed hand, shown while a move is waiting for its target
    ''' click.
    ''' </summary>
    Private Sub closedhandcursor(ByVal cc As Control)
        Dim c As Control
        cc.Cursor = closedHand
        For Each c In cc.Controls
            c.Cursor = closedHand
            If c.HasChildren Then
                closedhandcursor(c)
            End If
        Next c
    End Sub

    Private Sub frmLoader_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim i As Short

        ' ReDim with upper bound 3 gives four elements, 0 to 3, one per cassette frame.
        ReDim frmCassetteList(3)
        frmCassetteList(0) = _frmCassette_0
        frmCassetteList(1) = _frmCassette_1
        frmCassetteList(2) = _frmCassette_2
        frmCassetteList(3) = _frmCassette_3

        ' Order matters: btnScan_Click treats the index in this list as the cassette number minus
        ' one.
        btnScanArray = New List(Of System.Windows.Forms.Button)
        btnScanArray.Add(_btnScan_0)
        btnScanArray.Add(_btnScan_1)
        btnScanArray.Add(_btnScan_2)
        btnScanArray.Add(_btnScan_3)

        ' Any failed CreateObject shows a message and End terminates the application, so all later
        ' code can assume all four objects exist.
        Try
            myScan = CreateObject("Prior.Scan")
        Catch ex As Exception
            MessageBox.Show("Could not create Prior.Scan Object")
            End
        End Try

        Try
            myStage = CreateObject("Prior.Stage")
        Catch ex As Exception
            MessageBox.Show("Could not create Prior.Stage Object")
            End
        End Try

        Try
            mySL = CreateObject("Prior.SlideLoader")
        Catch ex As Exception
            MessageBox.Show("Could not create Prior.SlideLoader Object")
            End
        End Try

        Try
            myTTL = CreateObject("Prior.TTL")
        Catch ex As Exception
            MessageBox.Show("Could not create Prior.TTL Object")
            End
        End Try


        mnuSoakTest.Enabled = False    'Disable Scan Soak Test
        mnuOptions.Enabled = False


        ' Cassette slots use 0 to 199, so the stage takes 200 and the arm 201, matching the
        ' _lblSlide_200 and _lblSlide_201 fields.
        STAGESLIDE = 200
        ARMSLIDE = STAGESLIDE + 1

        Dim ver As Single
        ver = myScan.Version

        movingSlide = False
        ' Both cursors are built from resource bytes and must exist before openhandcursor runs on
        ' the next line.
        Dim stream As New System.IO.MemoryStream(My.Resources.hwe)
        Dim stream2 As New System.IO.MemoryStream(My.Resources.hwe2)
        openHand = New Cursor(stream)
        closedHand = New Cursor(stream2)

        Call openhandcursor(Me)

        Try

            ' For each slot number, all four cassette frames are searched for the label named
            ' _lblSlide_ plus that number. Whichever frame holds it supplies lblSlide(i).
            For i = 0 To 199
                Dim ctrl As System.Windows.Forms.Control

                For Each ctrl In _frmCassette_0.Controls

                    If (ctrl.Name = "_lblSlide_" & i) Then
                        lblSlide(i) = CType(ctrl, Label)
                    End If

                Next
                For Each ctrl In _frmCassette_1.Controls

                    If (ctrl.Name = "_lblSlide_" & i) Then
                        lblSlide(i) = CType(ctrl, Label)
                    End If

                Next

                For Each ctrl In _frmCassette_2.Controls

                    If (ctrl.Name = "_lblSlide_" & i) Then
                        lblSlide(i) = CType(ctrl, Label)
                    End If

                Next
                For Each ctrl In _frmCassette_3.Controls

                    If (ctrl.Name = "_lblSlide_" & i) Then
                        lblSlide(i) = CType(ctrl, Label)
                    End If

                Next

            Next i

            ' The stage and arm labels are not inside the cassette frames, so they are assigned
            ' directly.
            lblSlide(STAGESLIDE) = _lblSlide_200
            lblSlide(ARMSLIDE) = _lblSlide_201

            ' The loop stops at STAGESLIDE inclusive, so the stage label gets click and hover
            ' handlers but the arm label does not.
            For i = 0 To STAGESLIDE
                lblSlide(i).BackColor = System.Drawing.SystemColors.Control
                AddHandler lblSlide(i).MouseDown, AddressOf slideDown
                AddHandler lblSlide(i).MouseHover, AddressOf slideEnter
            Next i

            For i = 0 To 3
                frmCassetteList(i).Text = "C-" & (i + 1)
            Next i

            initialiseDataStructures()

            LastCassettesFitted = 0
            ThisCassettesFitted = 0

            ' The timers start only after the labels and handlers are wired.
            PollStatusFlags.Enabled = True
            TransferState = 0
            lblError.Text = ""
            lblNotConnected.Text = ""
            lblNotInitialised.Text = ""
            lblNotInitialised.Text = ""
            lblNotSetup.Text = ""
            lblNotIdle.Text = ""
            lblInvalidSlide.Text = ""
            lblInvalidCassette.Text = ""
            lblSlideOnArm.Text = ""
            lblSlideOnStage.Text = ""
            lblNotAtLoad.Text = ""
            lblBarCodeError.Text = ""
            lblCassetteNotScanned.Text = ""
            MouseIsDown = False
            ScanSlidesTimer.Enabled = True
            Timer1.Enabled = True

        Catch e As Exception

            MsgBox("INIT FAILED")

        End Try

    End Sub

    ''' <summary>
    ''' Timers are disabled before disconnecting. On Error Resume Next lets a failing DisConnect
    ''' still reach End.
    ''' </summary>
    Private Sub frmLoader_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        PollStatusFlags.Enabled = False
        ScanSlidesTimer.Enabled = False
        Timer1.Enabled = False
        On Error Resume Next
        mySL.DisConnect()

        myScan.DisConnect()

        myScan = Nothing
        mySL = Nothing
        End

    End Sub

    ''' <summary>
    ''' Walks 4 cassettes by 50 positions. For example, i = 2 and j = 1 gives idx 50. Blue marks a
    ''' used slide, Lime a fitted unused one, and an empty slot goes back to initSlide. The default
    ''' property mySL(i, j) supplies the barcode.
    ''' </summary>
    Public Sub upDateSlides()

        Dim i As Integer
        Dim j As Integer
        Dim idx As Integer
        Try
            For i = 1 To 4
                For j = 1 To 50
                    idx = (i - 1) * 50 + j - 1
                    If mySL.SlideFitted(i, j) Then
                        If mySL.SlideUsed(i, j) Then
                            lblSlide(idx).BackColor = System.Drawing.Color.Blue
                        Else
                            lblSlide(idx).BackColor = System.Drawing.Color.Lime
                        End If
                        Slides(idx).fitted = True
                        Slides(idx).BarCode = mySL(i, j)
                    Else
                        Call initSlide(idx)
                    End If
                Next j
            Next i
            ' The loader addresses the stage as (0, 0) and the arm as (-1, -1).
            If mySL.SlideFitted(0, 0) Then
                If mySL.SlideUsed(0, 0) Then
                    lblSlide(STAGESLIDE).BackColor = System.Drawing.Color.Blue
                Else
                    lblSlide(STAGESLIDE).BackColor = System.Drawing.Color.Lime
                End If
                Slides(STAGESLIDE).fitted = True
                Slides(STAGESLIDE).BarCode = mySL(0, 0)
            Else
                Call initSlide(STAGESLIDE)
            End If
            ' The arm is shown Yellow whenever fitted, with no used check.
            If mySL.SlideFitted(-1, -1) Then
                lblSlide(ARMSLIDE).BackColor = System.Drawing.Color.Yellow
                Slides(ARMSLIDE).fitted = True
                Slides(ARMSLIDE).BarCode = mySL(-1, -1)
            Else
                Call initSlide(ARMSLIDE)
            End If
        Catch e As Exception
            MsgBox(e.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Called on the second click, with FromSlide set by slideDown. Clicking the source again or
    ''' clicking the arm issues no command. FromSlide and ToSlide are reset to -1 on every path.
    ''' </summary>
    Public Sub moveIt(ByVal Index As Long)
        Dim FromCasette As Long
        Dim FromPos As Long
        Dim ToCasette As Long
        Dim ToPos As Long
        If (FromSlide = Index) Then
        Else
            If (Index <> ARMSLIDE) Then
                ToSlide = Index

                ' Example: FromSlide 73 gives cassette (73 + 50) \ 50 = 2 and position 73 Mod 50 +
                ' 1 = 24.
                FromCasette = ((FromSlide + 50) \ 50)
                FromPos = (FromSlide Mod 50) + 1
                ToCasette = ((ToSlide + 50) \ 50)
                ToPos = (ToSlide Mod 50) + 1

                ' Only moves to or from the stage send a command. A cassette-to-cassette pair
                ' matches neither branch but still records t1.
                If (ToSlide = STAGESLIDE) Then
                    mySL.MoveToStage(CInt(FromCasette), CInt(FromPos))
                ElseIf (FromSlide = STAGESLIDE) Then
                    mySL.MoveFromStage(CInt(ToCasette), CInt(ToPos))
                End If

                t1 = timeGetTime
            End If
        End If
        FromSlide = -1
        ToSlide = -1

    End Sub

    ''' <summary>
    ''' Shows the barcode for the hovered slot as a tooltip.
    ''' </summary>
    Private Sub slideEnter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim barObj As Label
        Dim idx As Long
        Dim slideName As String
        Dim cassette As Long
        Dim position As Long

        Try
            barObj = CType(sender, Label)

            slideName = barObj.Name

            ' Mid from character 11 skips the ten characters of "_lblSlide_", so "_lblSlide_137"
            ' gives 137.
            idx = Val(Mid(slideName, 11))

            ' Cassette slots use the same index-to-cassette arithmetic as moveIt; the stage and
            ' arm use the loader's special addresses.
            If (idx < STAGESLIDE) Then
                cassette = ((idx + 50) \ 50)
                position = (idx Mod 50) + 1
                ToolTip1.SetToolTip(barObj, mySL(CInt(cassette), CInt(position)))
            ElseIf (idx = STAGESLIDE) Then
                ToolTip1.SetToolTip(barObj, mySL(0, 0))
            ElseIf (idx = ARMSLIDE) Then
                ToolTip1.SetToolTip(barObj, mySL(-1, -1))

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub slideDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim barObj As Label
        Dim idx As Long
        Dim cassette As Long
        Dim position As Long
        Dim slideName As String

        Try
            barObj = CType(sender, Label)
            slideName = barObj.Name

            idx = Val(Mid(slideName, 11))

            ' A move takes two clicks. The first left click on a fitted slide, with no soak running
            ' and the loader not busy, records the source slide, and the next click on any label
            ' hands the target to moveIt. A first click with any other button asks for a barcode
            ' read on that slot instead.
            If Not MouseIsDown Then
                If e.Button = Windows.Forms.MouseButtons.Left Then
                    ' A first click is ignored while a soak runs and NotFromSoak is set, or while
                    ' bit &H10 of Status is set.
                    If (soakInProgress <> 0 And NotFromSoak) Then Exit Sub
                    If (mySL.Status And &H10) Then Exit Sub
                    ' Empty slots cannot become a source, so MouseIsDown stays False and the next
                    ' click starts over.
                    If (Slides(idx).fitted) Then
                        FromSlide = idx

                        MouseIsDown = True
                        Call closedhandcursor(Me)

                    End If
                Else
                    cassette = ((idx + 50) \ 50)
                    position = (idx Mod 50) + 1

                    mySL.ScanBarCode(CInt(cassette), CInt(position))

                End If
            Else
                Call moveIt(idx)
                MouseIsDown = False
                Call openhandcursor(Me)
            End If



        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Public Sub mnuAbout_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuAbout.Click
        frmAbout.Show()
    End Sub

    ''' <summary>
    ''' Turns the negative codes this function knows into messages; any other value, including zero
    ''' or positive codes, gives "Unknown error".
    ''' </summary>
    Function getErr(ByRef errCode As Integer) As String

        Select Case errCode
            Case -8
                getErr = "Failed to find application data path"
            Case -5
                getErr = "Already connected"
            Case -3
                getErr = "Failed to find PCI card"
            Case -2
                getErr = "Failed to find controller"
            Case -1
                getErr = "Failed to open comm port"
            Case Else
                getErr = "Unknown error"
        End Select

    End Function
End Class
