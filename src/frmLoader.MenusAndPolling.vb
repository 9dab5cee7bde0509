' Drives the slide loader and the stage from this form's menus and timers: it connects both
' devices on ports the user picks, reinitialises and sets up the loader, switches debug and option
' flags, and runs soak tests. On each tick, PollStatusFlags_Tick reads the loader status word into
' SystemStatusFlags, shows its bits as labels, and decodes the state field in bits 20 to 23 (mask
' 15728640). It then calls doSoak, so a soak moves forward at most one step per tick. Timer1 and
' ScanSlidesTimer use the same status to flash the activity label and to refresh cassettes and
' slides. soakInProgress is shared state: 0 means no soak, 1 to 5 the slide soak, 100 and 101 the
' scan soak, and -1 an internal error.
Imports PRIORLib

Partial Friend Class frmLoader
	Inherits System.Windows.Forms.Form

	'boolean variables used in polling the state of the slide loader
	
	Sub Setup()

		'need to move loader to a safe position

		Dim BorderLeft As Integer

		' The form is parked at the left edge so that frmMover, placed one pixel past this form's
		' width, sits beside it. The old Left is restored only after the modal dialog closes.
		BorderLeft = Me.Left
		Me.Left = 0

		frmMover.Left = Me.Width + 1
		frmMover.Top = Me.Top
		' 488 is the taller mover layout used for setup; mnuReinitialise_Click uses 266 for its
		' safe-position step.
		frmMover.Height = 488
		frmMover.Text = "Setup Loader"
		frmMover.ShowDialog()

		Me.Left = BorderLeft

	End Sub
	
    Public Sub mnuConnect_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuConnect.Click

        Dim p As Integer
        Dim r As Integer
        Dim x As String


        ' The menu caption is the only connection state kept here, so the same item both connects
        ' and disconnects.
        If mnuConnect.Text = "DisConnect" Then
            'Disconnect Slide Loader
            mySL.DisConnect()
            'and also scanning stage
            myScan.DisConnect()
            ' Debug, soak and step controls are switched off because they need a live loader.
            mnuConnect.Text = "Connect"
            mnuSoakTest.Enabled = False
            mnuOptions.Enabled = False ' removes debuging
            btnStep.Visible = False
            btnStop.Enabled = False

            Exit Sub
        Else
            ' The prompt starts from the saved port, or 4 if none is saved. Any non-numeric reply,
            ' including an empty one from Cancel, closes the form. Otherwise the loop keeps asking
            ' until Connect returns 0.
            Do
                'Slide loader comm port
                p = Val(GetSetting(My.Application.Info.Title, "comms", "SLport", 4))
                x = InputBox("Enter port #", "Slide Loader Comm port", p)
                If Not IsNumeric(x) Then
                    Me.Close()
                    Exit Sub
                End If
                p = Val(x)

                ' Lets the closed input box repaint before Connect, which may block.
                Application.DoEvents()
                r = mySL.Connect(p)
                If r = 0 Then Exit Do
                MsgBox("Connection Failed: " & getErr(r), MsgBoxStyle.Critical)
            Loop
            ' The port is saved only after a successful connect, so a failed port never becomes
            ' the next default.
            SaveSetting(My.Application.Info.Title, "comms", "SLport", p)

            '*************************************************************************************
            Do
                'Stage
                p = Val(GetSetting(My.Application.Info.Title, "comms", "controllerport", 1))
                x = InputBox("Enter port #", "Stage Controller Comm port", p)
                If Not IsNumeric(x) Then
                    Me.Close()
                    Exit Sub
                End If
                p = Val(x)

                Application.DoEvents()
                r = myScan.Connect(p)
                If r = 0 Then Exit Do
                MsgBox("Connection Failed: " & getErr(r), MsgBoxStyle.Critical)
            Loop
            SaveSetting(My.Application.Info.Title, "comms", "controllerport", p)

            ' Reinitialise runs straight after connecting, so the movement warnings and the
            ' safe-position dialog come up as part of Connect.
            mnuConnect.Text = "DisConnect"
            btnStop.Enabled = True
            myStage.JoystickEnable = True ' Enable Stage Joystick
            mnuReinitialise_Click(mnuReinitialise, New System.EventArgs())

            'Check SL is not setup or connected
            If (mySL.Status And 15728640) = 0 Then Exit Sub

            'Setup if Loader has not been setup
            If (mySL.Status And 1048576) = 1048576 Then
                MsgBox("SETUP MUST BE DONE FIRST", MsgBoxStyle.Exclamation)
                Setup()
            End If

            mnuSoakTest.Enabled = True
            mnuOptions.Enabled = True
            ' The debug menu check is taken from the loader's own setting rather than from the
            ' form.
            mnuSingle.Checked = mySL.SingleStepDebugMode
        End If

    End Sub

    Public Sub mnuReinitialise_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuReinitialise.Click

        Dim d As Long

        ' The warning comes before any motion. The mover dialog then lets the user bring the
        ' loader to a safe position before the stage is driven right.
        MsgBox("WARNING! MACHINERY ABOUT TO MOVE!" & vbCr & vbCr & _
               "LOADER WILL MOVE UPWARDS" & vbCr & _
               "STAGE WILL MOVE RIGHT" & vbCr & vbCr & _
               "ENSURE LOADER IS IN SAFE POSITION", MsgBoxStyle.Exclamation)

        frmMover.Height = 266
        frmMover.Left = Me.Left
        frmMover.Text = "Move Loader To Safe Position"
        frmMover.ShowDialog()

        ' The stage moves right by a large relative distance, 100000, before the loader is
        ' initialised.
        myStage.MoveRight(100000)


        'Wait Till stage stops moving
        Do
            myScan.IsMoving(d)
            Application.DoEvents()
            System.Threading.Thread.Sleep(500)
        Loop While d

        ' Bit 256 is the slide-on-stage sensor, the same bit the poll shows as SLIDE ON STAGE.
        ' Answering No returns before Initialise is called.
        If (mySL.Status And 256) Then

            Dim res As MsgBoxResult = MsgBox("WARNING! Sensor suggests there may be slide on the stage." & vbCr & _
                   "Continuing may cause damage to a slide!" & vbCr & _
                   "Do you want to continue?", MsgBoxStyle.Exclamation Or vbQuestion Or vbYesNo Or vbCritical)
            If res = vbNo Then Return
        End If

        ' The mover height is restored to the setup layout for a later Setup call.
        frmMover.Height = 488

        mySL.Initialise()

        ' Waits while bit 21 is set, which the initialise state value 2097152 carries. The UI
        ' keeps pumping every 500 ms.
        Do
            Application.DoEvents()
            System.Threading.Thread.Sleep(500)
        Loop While (mySL.Status And 2097152) = 2097152

    End Sub
	
    Public Sub mnuSetup_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSetup.Click
        'first reinitialise then carry out setup

        If (mySL.Status And 2) <> 2 Then
            MsgBox("System will first re-initialise.", MsgBoxStyle.Information)
            mnuReinitialise_Click(mnuReinitialise, New System.EventArgs())
            Setup()
        End If

    End Sub
	
	''' <summary>
	''' Turns debug mode on in three places together: the menu check, the loader's single-step flag
	''' and the visible step button.
	''' </summary>
	Private Sub debugON()
		mnuSingle.Checked = True
        mySL.SingleStepDebugMode = 1
        btnStep.Visible = True

    End Sub

	''' <summary>
	''' Turns all three back off. startSoak and startScanSoak call this so a soak never runs in
	''' single-step mode.
	''' </summary>
	Private Sub debugOFF()
		mnuSingle.Checked = False
        mySL.SingleStepDebugMode = 0
        btnStep.Visible = False
	End Sub

    ''' <summary>
    ''' Toggles from the current check state rather than from a separate flag.
    ''' </summary>
    Sub mnuSingle_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSingle.Click
        If mnuSingle.Checked Then
            debugOFF()
        Else
            debugON()
        End If
	End Sub

	Sub mnuSpeed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSpeed.Click
		
		Dim x As String
		
        ' The current speed is offered as the default. A non-numeric or cancelled reply leaves the
        ' speed unchanged.
        x = InputBox("Enter Debug Mode Speed 1-100 %", "Speed", mySL.SingleStepDebugModeSpeed)
		If IsNumeric(x) Then mySL.SingleStepDebugModeSpeed = Val(x)
		
	End Sub

    ''' <summary>
    ''' Only the check mark changes here; doSoak reads it to decide whether each soaked slide gets
    ''' the raster moves on the stage.
    ''' </summary>
    Sub mnuStageRaster_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuStageRaster.Click
        If mnuStageRaster.Checked Then
            mnuStageRaster.Checked = False
        Else
            mnuStageRaster.Checked = True
        End If
	End Sub
	

    Private Sub PollStatusFlags_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PollStatusFlags.Tick

        ' The timer is stopped while the tick runs, because the message boxes below pump messages
        ' and would otherwise let further ticks re-enter. The Finally block restarts it even after
        ' an exception.
        PollStatusFlags.Enabled = 0

        Try
            SystemStatusFlags = mySL.Status

            ' Bit 1 is the global error flag. Text and tooltip are set only on the change from
            ' empty, so repeated ticks do not rewrite them.
            If SystemStatusFlags And 1 Then
                If lblError.Text = "" Then
                    lblError.Text = "ERROR"
                    lblError.BackColor = System.Drawing.Color.Red
                    ToolTip1.SetToolTip(lblError, "Global error indicator, see status below")
                End If
            Else
                lblError.Text = ""
                lblError.BackColor = System.Drawing.SystemColors.Control
                ToolTip1.SetToolTip(lblError, "")
            End If

            Dim istate As Integer

            ' While not connected, every other flag label is blanked because its bits are
            ' meaningless. panel5 and the other indicators below are left as they were.
            If SystemStatusFlags And 2 Then
                lblNotConnected.Text = "NOT CONNECTED"
                ToolTip1.SetToolTip(lblNotConnected, "Use Connect() method to establish connection")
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
                lblCommsError.Text = ""
                lblSlideSensorError.Text = ""
                lblHallEffectError.Text = ""
                lblStallError.Text = ""
            Else
                lblNotConnected.Text = ""
                ToolTip1.SetToolTip(lblNotConnected, "")
                If SystemStatusFlags And 4 Then
                    lblNotInitialised.Text = "NOT INITIALISED"
                Else
                    lblNotInitialised.Text = ""
                End If
                ' Several flags follow the same pattern: the text is written only when the label
                ' is empty, and cleared when the bit drops.
                If SystemStatusFlags And 8 Then
                    'stops the text flashing on and off
                    If lblNotSetup.Text = "" Then lblNotSetup.Text = "NOT SETUP"
                Else
                    lblNotSetup.Text = ""
                End If
                If SystemStatusFlags And 16 Then
                    lblNotIdle.Text = "ACTIVE"
                Else
                    lblNotIdle.Text = "IDLE"
                End If

                If SystemStatusFlags And 2048 Then
                    'stops the text flashing on and off
                    If lblCassetteNotScanned.Text = "" Then lblCassetteNotScanned.Text = "NOT SCANNED"
                Else
                    lblCassetteNotScanned.Text = ""
                End If
                If SystemStatusFlags And 32 Then
                    'stops the text flashing on and off
                    If lblInvalidSlide.Text = "" Then lblInvalidSlide.Text = "INVALID SLIDE"
                Else
                    lblInvalidSlide.Text = ""
                End If
                If SystemStatusFlags And 64 Then
                    'stops the text flashing on and off
                    If lblInvalidCassette.Text = "" Then lblInvalidCassette.Text = "INVALID CASSETTE"
                Else
                    lblInvalidCassette.Text = ""
                End If
                If SystemStatusFlags And 128 Then
                    lblSlideOnArm.Text = "SLIDE ON ARM"
                Else
                    lblSlideOnArm.Text = "NO SLIDE ON ARM"
                End If
                If SystemStatusFlags And 256 Then
                    lblSlideOnStage.Text = "SLIDE ON STAGE"
                Else
                    lblSlideOnStage.Text = "NO SLIDE ON STAGE"
                End If
                If SystemStatusFlags And 512 Then
                    lblNotAtLoad.Text = "NOT AT LOAD"
                Else
                    lblNotAtLoad.Text = "AT LOAD"
                End If

                If SystemStatusFlags And 1024 Then
                    'stops the text flashing on and off
                    If lblBarCodeError.Text = "" Then lblBarCodeError.Text = "BARCODE ERR"
                Else
                    lblBarCodeError.Text = ""
                End If
                If SystemStatusFlags And 4096 Then
                    'stops the text flashing on and off
                    If lblCommsError.Text = "" Then lblCommsError.Text = "COMMS ERR"
                Else
                    lblCommsError.Text = ""
                End If
                If SystemStatusFlags And 8192 Then
                    'stops the text flashing on and off
                    If lblSlideSensorError.Text = "" Then lblSlideSensorError.Text = "SLIDE SENSOR ERR"
                Else
                    lblSlideSensorError.Text = ""
                End If
                If SystemStatusFlags And 16384 Then
                    'stops the text flashing on and off
                    If lblHallEffectError.Text = "" Then lblHallEffectError.Text = "HALL EFFECT ERR"
                Else
                    lblHallEffectError.Text = ""
                End If
                ' The axis text is set only for StalledAxis 1 to 3. For any other value the label
                ' stays empty, and the next tick tries again.
                If SystemStatusFlags And 32768 Then
                    'stops the text flashing on and off
                    If lblStallError.Text = "" Then
                        If mySL.StalledAxis = 1 Then
                            lblStallError.Text = "X AXIS STALLED"
                        ElseIf mySL.StalledAxis = 2 Then
                            lblStallError.Text = "Y AXIS STALLED"
                        ElseIf mySL.StalledAxis = 3 Then
                            lblStallError.Text = "Z AXIS STALLED"
                        End If
                    End If
                Else
                    lblStallError.Text = ""
                End If

                ' Shows the top three status bits as a string, most significant first. For
                ' example, bits 31 and 29 set with 30 clear give "101". The &H80000000 literal is
                ' a negative Integer, but And still tests bit 31. When the menu item is unchecked,
                ' panel5 is cleared.
                Dim su As String = ""
                If PollInMotionStatusToolStripMenuItem.Checked Then
                    su = ""
                    If SystemStatusFlags And &H80000000 Then
                        su = "1"
                    Else
                        su = "0"
                    End If
                    If SystemStatusFlags And &H40000000 Then
                        su &= "1"
                    Else
                        su &= "0"
                    End If
                    If SystemStatusFlags And &H20000000 Then
                        su &= "1"
                    Else
                        su &= "0"
                    End If
                End If
                panel5.Text = su
            End If

            With lblLastErr
                ' Codes not listed here, including 0 after lblLastErr_Click resets it, leave the
                ' label text as it was.
                Select Case mySL.LastError
                    Case -1
                        .Text = "Last Err: NOT INITIALISED"
                    Case -2
                        .Text = "Last Err: NOT SETUP"
                    Case -4
                        .Text = "Last Err: INVALID CASSETTE"
                    Case -5
                        .Text = "Last Err: INVALID SLIDE"
                    Case -6
                        .Text = "Last Err: STAGE NOT AT LOAD POSITION"

                    Case -7
                        .Text = "Last Err: SLIDE IN GRIPPER"
                    Case -8
                        .Text = "Last Err: WRONG GRIPPER STATUS"
                    Case -9
                        .Text = "Last Err: INVALID STATE CHANGE"
                    Case -10
                        .Text = "Last Err: CASSETTE IN USE REMOVED"

                    Case -17
                        .Text = "Last Err: WRONG SLIDE ON STAGE STATUS"
                    Case -12
                        .Text = "Last Err: STAGE MOVED OFF LOAD POINT"
                    Case -13
                        .Text = "Last Err: COMMS ERROR - Disconnect/Connect"
                    Case -14
                        .Text = "Last Err: AXIS STALLED"
                    Case -15
                        .Text = "Last Err: SLIDE SENSOR OFFSET"

                    Case -16
                        .Text = "Last Err: NO HALL EFFECT"

                End Select
            End With

            'mask off the faultIndicator status flag
            'Update system state appropriately
            istate = SystemStatusFlags And 15728640

            If istate = 0 Then
                panel1.Text = "STATE_UNKNOWN"
            ElseIf istate = 1048576 Then
                panel1.Text = "STATE_SETUP"
            ElseIf istate = 2097152 Then
                panel1.Text = "STATE_INITIALISE"
            ElseIf istate = 3145728 Then
                panel1.Text = "STATE_STOP"
            ElseIf istate = 4194304 Then
                panel1.Text = "STATE_IDLE"
            ElseIf istate = 5242880 Then
                panel1.Text = "STATE_TXF_TOSTAGE"
            ElseIf istate = 6291456 Then
                panel1.Text = "STATE_TXF_FROMSTAGE"
            ElseIf istate = 7340032 Then
                panel1.Text = "STATE_TXF_FROMSLIDETOSLIDE"
            ElseIf istate = 8388608 Then
                panel1.Text = "STATE_SCANCASSETTE"
            ElseIf istate = 9437184 Then
                panel1.Text = "STATE_SCANBARCODE"
            End If

            ' A load time is shown when the loader returns to IDLE from one of the three transfer
            ' states. The difference is cut to whole tenths: 12345 gives 12345 \ 100 = 123, then
            ' 12.3s.
            If istate = 4194304 Then
                If LastMajorState = 5242880 Or LastMajorState = 6291456 Or LastMajorState = 7340032 Then
                    t2 = timeGetTime
                    panel4.Text = "Load time " & ((t2 - t1) \ 100) / 10 & "s"
                End If
            End If
            LastMajorState = istate

            ' doSoak advances the soak at most one step. A -1 from it means an exception or an
            ' unknown step, which is reported once and then cleared.
            doSoak()
            If soakInProgress = -1 Then
                MsgBox("Unexpected internal error - soak stopped", vbOKOnly)
                soakInProgress = 0
            End If

            ' A global error stops whichever soak is running. Values of 100 and up belong to the
            ' scan soak.
            If soakInProgress <> 0 And (SystemStatusFlags And 1) = 1 Then
                If soakInProgress >= 100 Then
                    Call stopScansoak()
                Else
                    Call stopSoak()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            PollStatusFlags.Enabled = True
        End Try

    End Sub

    ''' <summary>
    ''' Compares the fitted-cassette bits with the last reading and updates only the cassettes whose
    ''' bit changed.
    ''' </summary>
    Private Sub checkCassettesFitted()
        'check if the status of cassettes has changed
        Dim mask As Integer
        Dim changeshigh As Integer
        Dim changeslow As Integer
        Dim i As Integer

        Try
            ThisCassettesFitted = mySL.CassettesFitted
            If ThisCassettesFitted = LastCassettesFitted Then Exit Sub

            'what has changed - very funky way to detect those that have changed
            changeshigh = (ThisCassettesFitted Xor LastCassettesFitted) And (LastCassettesFitted Xor &H3FF)
            changeslow = (ThisCassettesFitted Xor LastCassettesFitted) And (LastCassettesFitted Xor &H0)
            LastCassettesFitted = ThisCassettesFitted

            'enable/disable functionality for the cassettes and the buttons to scan the cassette
            mask = 1
            ' Only the lowest four bits, cassettes 0 to 3, are acted on. Either direction of
            ' change marks the cassette unscanned.
            For i = 0 To 3
                If (mask And changeshigh) Then
                    Cassettes(i).fitted = True
                    Cassettes(i).Scanned = False
                    frmCassetteList(i).Enabled = True
                    btnScanArray(i).Enabled = True

                ElseIf (mask And changeslow) Then
                    Cassettes(i).fitted = False
                    Cassettes(i).Scanned = False
                    frmCassetteList(i).Enabled = False
                    btnScanArray(i).Enabled = False
                End If
                mask *= 2
            Next

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    Private Sub ScanSlidesTimer_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ScanSlidesTimer.Tick

        Try

			'Check that the Slide Loader is not in one of the following states
			'This is done to avoid the halting difficulties present in the SDK
            Dim state As Long = mySL.Status And 15728640
            ' checkCassettesFitted runs before upDateSlides so the slide refresh sees the current
            ' cassette flags.
            If state = 1048576 _
                Or state = 2097152 _
                Or state = 8388608 _
                Then Exit Sub

            checkCassettesFitted()
            upDateSlides()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
	
    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick

        Try
            'flashes the idle/active indicator
            If SystemStatusFlags And 16 Then

                ' The colours are compared by their OLE value rather than as Color objects, so a
                ' colour's name plays no part in the match. Each tick swaps yellow and the default
                ' colour while bit 16 (active) is set.
                If System.Drawing.ColorTranslator.ToOle(lblNotIdle.BackColor) = System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.Yellow) Then
                    lblNotIdle.BackColor = System.Drawing.SystemColors.Control
                Else
                    lblNotIdle.BackColor = System.Drawing.Color.Yellow
                End If
            Else
                lblNotIdle.BackColor = System.Drawing.SystemColors.Control
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Sub
	
	
    Private Sub MechanicalSlideDetectToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MechanicalSlideDetectToolStripMenuItem.Click
        ' The handlers below copy the menu item's Checked state into a loader setting as 1 or 0.
        If MechanicalSlideDetectToolStripMenuItem.Checked Then
            mySL.MechanicalNotOpticalSlideScanning = 1
        Else
            mySL.MechanicalNotOpticalSlideScanning = 0
        End If

    End Sub
	
    Private Sub PollInMotionStatusToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PollInMotionStatusToolStripMenuItem.Click

        If PollInMotionStatusToolStripMenuItem.Checked Then
            mySL.PollInMotionStatus = 1
        Else
            mySL.PollInMotionStatus = 0
        End If

    End Sub
	Private Sub mnuEditINI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEditINI.Click
		frmAdjust.ShowDialog()
    End Sub

    Private Sub mnuPark_Click(sender As Object, e As EventArgs) Handles mnuPark.Click
        If mnuPark.Checked Then
            mySL.ParkOption = 1
        Else
            mySL.ParkOption = 0
        End If
    End Sub

    Private Sub WayPointToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles WayPointToolStripMenuItem.Click
        wayPoint.ShowDialog()
    End Sub

    Private Sub mnuSoakTest_Click(sender As Object, e As EventArgs) Handles mnuSoakTest.Click


    End Sub

    Private Sub lblLastErr_Click(sender As Object, e As EventArgs) Handles lblLastErr.Click
        ' Clearing LastError to 0 keeps the next poll from writing the text back, since 0 matches
        ' no case there.
        mySL.LastError = 0
        lblLastErr.Text = ""
    End Sub


    Private Sub mnuToLoad_Click(sender As Object, e As EventArgs) Handles mnuToLoad.Click
        ' Both commands drive the stage at a constant velocity with the same Y sign. Only the sign
        ' of X differs between load and scan.
        myStage.MoveAtVelocity(-6000, -6000)
    End Sub

    Private Sub mnuToScan_Click(sender As Object, e As EventArgs) Handles mnuToScan.Click
        myStage.MoveAtVelocity(6000, -6000)
    End Sub

    ''' <summary>
    ''' The joystick is disabled for the whole soak so manual moves cannot interfere with the stage.
    ''' panel2 counts the completed cycles.
    ''' </summary>
    Public Sub startSoak()

        Call debugOFF()
        Me.mnuOptions.Enabled = False

        MsgBox("PLEASE ENSURE THERE IS NOTHING ON THE STAGE", MsgBoxStyle.Exclamation)

        soakInProgress = 1
        panel2.Text = "0"
        mnuSoak.Text = "Stop Soak"
        myStage.JoystickEnable = False
    End Sub

    ''' <summary>
    ''' Also called from the poll on error and from doSoak when no slides are fitted. It restores
    ''' the joystick and the options menu.
    ''' </summary>
    Public Sub stopSoak()
        soakInProgress = 0

        Me.mnuOptions.Enabled = True
        mnuSoak.Text = "Start Soak"
        myStage.JoystickEnable = True
    End Sub

    ''' <summary>
    ''' One step of a soak for each status poll, soakInProgress being the step: 1 to 5 cycle each
    ''' fitted slide to the stage and back, 100 and 101 rescan the fitted cassettes in turn. Each
    ''' step gives the loader one command and waits until it is idle again before the next.
    ''' </summary>
    Private Sub doSoak()
        Dim i As Integer
        Dim pass As Integer
        Dim d As Long

        Try
            ' Steps run only when the state is IDLE (4194304) and the active bit 16 is clear. Each
            ' step therefore issues one command, and the next step waits until the loader settles
            ' again.
            If soakInProgress = 0 Then Exit Sub
            If (SystemStatusFlags And 15728640) <> 4194304 Or (SystemStatusFlags And 16) = 16 Then Exit Sub

            Select Case soakInProgress
                Case 1
                    ' The lowest fitted slide not yet processed; once all are, the round starts again.
                    movingSlide = -1
                    ' The first pass looks for a fitted slide not yet processed, among slots 0 to
                    ' 199. If none is found, all processed flags are cleared and the second pass
                    ' starts a new round. Nothing found on that pass means no slides are fitted.
                    For pass = 1 To 2
                        For i = 0 To 199
                            If Slides(i).fitted And Not Slides(i).processed Then
                                movingSlide = i
                                Exit For
                            End If
                        Next
                        If movingSlide >= 0 Then Exit For
                        For i = 0 To 199
                            Slides(i).processed = False
                        Next
                    Next
                    If movingSlide < 0 Then
                        MsgBox("No slides fitted - soak stopped", MsgBoxStyle.Exclamation)
                        Call stopSoak()
                        Exit Sub
                    End If
                    FromSlide = movingSlide
                    Call moveIt(STAGESLIDE)
                    soakInProgress = 2
                Case 2
                    ' Waits for the slide-on-stage sensor before going on. TransferState is reset
                    ' here to count the raster moves.
                    If (SystemStatusFlags And 256) = 0 Then Exit Sub
                    TransferState = 0
                    If mnuStageRaster.Checked Then soakInProgress = 3 Else soakInProgress = 4
                Case 3
                    ' A small square on the stage, right, forward, left and back, one move at a time.
                    myScan.IsMoving(d)
                    ' Each tick makes one 1000-unit move once the stage is still. When
                    ' TransferState reaches 4, the square is done and the step becomes 4; the
                    ' increment after that has no further effect.
                    If d Then Exit Sub
                    Select Case TransferState
                        Case 0
                            myStage.MoveRelative(1000, 0)
                        Case 1
                            myStage.MoveRelative(0, 1000)
                        Case 2
                            myStage.MoveRelative(-1000, 0)
                        Case 3
                            myStage.MoveRelative(0, -1000)
                        Case Else
                            soakInProgress = 4
                    End Select
                    TransferState += 1
                Case 4
                    ' The slide goes back from the stage to the slot it came from.
                    FromSlide = STAGESLIDE
                    Call moveIt(movingSlide)
                    soakInProgress = 5
                Case 5
                    ' Marking the slide processed makes the next step-1 search pick the next
                    ' fitted slide.
                    Slides(movingSlide).processed = True
                    panel2.Text = Val(panel2.Text) + 1
                    soakInProgress = 1
                Case 100
                    ' The next fitted cassette after the one scanned last.
                    For i = 1 To 4
                        ' The search starts at the cassette after the last one scanned and wraps
                        ' around mod 4. With i = 4 it comes back to the same cassette, so a single
                        ' fitted cassette is scanned again each round. ScanCassette takes a number
                        ' from 1 to 4.
                        If Cassettes((CassetteBeingScanned + i) Mod 4).fitted Then
                            CassetteBeingScanned = (CassetteBeingScanned + i) Mod 4
                            mySL.ScanCassette(CassetteBeingScanned + 1)
                            soakInProgress = 101
                            Exit Sub
                        End If
                    Next
                    MsgBox("No cassettes fitted - scan soak stopped", MsgBoxStyle.Exclamation)
                    Call stopScansoak()
                Case 101
                    ' startScanSoak asks for slots 5, 10 ... 50 empty and every other slot fitted.
                    For i = 1 To 50
                        ' Slots divisible by 5 should be empty. A reading equal to "should be
                        ' empty" is therefore wrong: slot 10 fitted, or slot 3 empty, stops the
                        ' soak, while slot 3 fitted passes.
                        If mySL.SlideFitted(CassetteBeingScanned + 1, i) = (i Mod 5 = 0) Then
                            Call stopScansoak()
                            MsgBox("Scan soak stopped: cassette " & CassetteBeingScanned + 1 & " slot " & i & " is wrong", MsgBoxStyle.Exclamation)
                            Exit Sub
                        End If
                    Next
                    panel2.Text = Val(panel2.Text) + 1
                    soakInProgress = 100
                Case Else
                    ' An unknown step is reported and cleared by the poll, which does not stop the
                    ' soak menus.
                    soakInProgress = -1
            End Select
        Catch ex As Exception
            soakInProgress = -1
        End Try
    End Sub

    Sub mnuSoak_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSoak.Click

        ' A soak starts only while the IDLE bit 4194304 is set. Otherwise the click does nothing.
        ' A second click while any soak runs stops it.
        If soakInProgress = 0 Then
            If (mySL.Status And 4194304) = 4194304 Then Call startSoak()
        Else
            Call stopSoak()
        End If

    End Sub
    Public Sub startScanSoak()

        Call debugOFF()
        Me.mnuOptions.Enabled = False

        ' The slot pattern here is the one doSoak step 101 checks after each scan.
        MsgBox("Ensure ensure all slides fitted except 5,10,15,20,25,30,35,40,45 & 50", MsgBoxStyle.Exclamation)

        ' Unlike startSoak, the stage joystick is left enabled during a scan soak.
        soakInProgress = 100
        panel2.Text = "0"
        mnuScanSoak.Text = "Stop Scan Soak"
    End Sub

    Public Sub stopScansoak()
        soakInProgress = 0

        Me.mnuOptions.Enabled = True
        mnuScanSoak.Text = "Start Scan Soak"
    End Sub

    Private Sub mnuScanSoak_Click(sender As Object, e As EventArgs) Handles mnuScanSoak.Click

        ' Same start/stop rule as mnuSoak_Click, but it starts the scan soak.
        If soakInProgress = 0 Then
            If (mySL.Status And 4194304) = 4194304 Then Call startScanSoak()
        Else
            Call stopScansoak()
        End If

    End Sub
End Class
