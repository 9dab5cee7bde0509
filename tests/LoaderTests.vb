Imports System.Drawing

''' <summary>
''' Tests the loader's main form end to end through the Rig module: each test writes a setup file,
''' connects with a given slides file, drives menus, buttons and slide labels, and then checks the
''' labels, status panels, the loader's properties and the logged commands. Dialogs raised along the
''' way are answered in order from the queue that Expect fills, so the number and order of Expect
''' entries must match the dialogs each action opens. Each slides line holds a cassette number, then
''' an optional slot and barcode: "1 3 B" puts a slide with barcode B in slot 3 of the first
''' cassette, and that slide is lblSlide(2).
''' </summary>
Public Class LoaderTests

    <Fact>
    Public Sub StartMakesTheHardwareObjectsAndShowsNotConnected()
        Run(Sub()
                ' Disconnects first, so the checks see the form as it is before any connection,
                ' even when an earlier test left it connected.
                Disconnect()
                Assert.IsType(Of PRIORLib.SlideLoader)(mySL)
                Assert.IsType(Of PRIORLib.Scan)(myScan)
                Assert.IsType(Of PRIORLib.Stage)(myStage)
                Assert.IsType(Of PRIORLib.TTL)(myTTL)
                ' The slide labels are counted by distinct Name, so two labels sharing a name
                ' would bring the count below 202.
                Assert.Equal(202, lblSlide.Where(Function(l) l IsNot Nothing).Select(Function(l) l.Name).Distinct().Count())
                Assert.True(Main.PollStatusFlags.Enabled And Main.ScanSlidesTimer.Enabled And Main.Timer1.Enabled)
                Assert.Equal("NOT CONNECTED", Main.lblNotConnected.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub ConnectRetriesARefusedPortEnablesTheMenusAndDisconnectReversesIt()
        Run(Sub()
                WriteSetup()
                Disconnect()
                ' These answers are queued before those that Connect adds. The first port prompt
                ' gets "0", and the resulting failure message gets OK. Connect's own "4", "1", OK
                ' and mover answers then serve the retry.
                Expect(Typed("0"), Ok)
                Connect({"1 1 A"})
                ' Messages holds every dialog's title and text as the timer found it, so this
                ' checks that the refused port was reported rather than silently skipped.
                Assert.Contains(Messages, Function(m) m.Contains("Connection Failed: Failed to open comm port"))
                Assert.Equal("DisConnect", Main.mnuConnect.Text)
                Assert.True(Main.mnuOptions.Enabled And Main.mnuSoakTest.Enabled And Main.btnStop.Enabled)
                Assert.Equal("STATE_IDLE", Main.panel1.Text)
                Assert.Equal("", Main.lblNotConnected.Text)
                Disconnect()
                Assert.Equal("Connect", Main.mnuConnect.Text)
                ' The three Booleans are combined with Or, so the assertion fails if any one of
                ' the items is still enabled after disconnecting.
                Assert.False(Main.mnuOptions.Enabled Or Main.mnuSoakTest.Enabled Or Main.btnStop.Enabled)
                Assert.Equal("NOT CONNECTED", Main.lblNotConnected.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub StatusDisplayFollowsAScanAndFlashesWhileActive()
        Run(Sub()
                WriteSetup()
                Connect({"1 1 A"})
                Assert.Equal("NOT SCANNED", Main.lblCassetteNotScanned.Text)
                Assert.Equal("NO SLIDE ON ARM", Main.lblSlideOnArm.Text)
                Main._btnScan_0.PerformClick()
                ' The state panel and the activity label are checked in the same condition,
                ' because both must show the scan before the test waits for the flash.
                WaitFor(Function() Main.panel1.Text = "STATE_SCANCASSETTE" AndAlso Main.lblNotIdle.Text = "ACTIVE")
                ' The label turns yellow only for part of each flash, so the test polls for it
                ' instead of reading it once.
                WaitFor(Function() Main.lblNotIdle.BackColor = Color.Yellow, "the flash")
                WaitFor(Function() Main.lblNotIdle.Text = "IDLE")
                Assert.Equal("STATE_IDLE", Main.panel1.Text)
                Assert.Equal("", Main.lblCassetteNotScanned.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub ScanEnablesFittedCassettesAndShowsTheirSlides()
        Run(Sub()
                WriteSetup()
                ' The lines "1 1 A" and "1 3 B" fill slots 1 and 3 of the first cassette, and "2"
                ' alone fits the second cassette with no slides, so the third cassette stays
                ' disabled.
                Connect({"1 1 A", "1 3 B", "2"})
                Assert.True(Main._frmCassette_0.Enabled And Main._frmCassette_1.Enabled)
                Assert.False(Main._frmCassette_2.Enabled Or Main._btnScan_2.Enabled)
                ScanCassette(Main._btnScan_0)
                Assert.Equal(Color.Lime, lblSlide(0).BackColor)
                ' Slot 2 has no line in the slides file, so after the scan its label keeps the
                ' default control colour.
                Assert.Equal(SystemColors.Control, lblSlide(1).BackColor)
                Assert.Equal(Color.Lime, lblSlide(2).BackColor)
                Assert.Equal("B", Slides(2).BarCode)
            End Sub)
    End Sub

    <Fact>
    Public Sub ASlideMovesToTheStageAndBackToItsSlotUsed()
        Run(Sub()
                WriteSetup()
                Connect({"1 1 A", "1 2 B"})
                ScanCassette(Main._btnScan_0)
                ' The first click picks slot 2 (label index 1) and the second targets the stage,
                ' which queues the move. The arm and load-time waits then follow the move as it
                ' happens.
                ClickSlide(1)
                ClickSlide(STAGESLIDE)
                WaitFor(Function() Main.lblSlideOnArm.Text = "SLIDE ON ARM")
                WaitFor(Function() Main.panel4.Text.StartsWith("Load time "), "the load time")
                ' Lets the timers refresh the stage label and the slide table before they are
                ' read.
                Settle()
                Assert.Equal("SLIDE ON STAGE", Main.lblSlideOnStage.Text)
                Assert.Equal("B", Slides(STAGESLIDE).BarCode)
                ' Once the slide has gone to the stage, its slot no longer counts as fitted.
                Assert.False(Slides(1).fitted)
                ClickSlide(STAGESLIDE)
                ClickSlide(1)
                ' The slot turns blue when the slide is put back, which marks it as used.
                WaitFor(Function() lblSlide(1).BackColor = Color.Blue, "the slide back, used")
                Assert.Contains("SlideLoader.MoveToStage 1 2", Log)
                Assert.Contains("SlideLoader.MoveFromStage 1 2", Log)
            End Sub)
    End Sub

    <Fact>
    Public Sub AnEmptySlotIsRefusedAndAClickClearsTheLastError()
        Run(Sub()
                WriteSetup()
                Connect({"1 1 A"})
                ScanCassette(Main._btnScan_0)
                ClickSlide(5)
                ClickSlide(STAGESLIDE)
                ' The scan found no slide in slot 6 (label index 5), so choosing it and then the
                ' stage must send no move command to the loader.
                Assert.DoesNotContain("MoveToStage", Log)
                ' A slot of a cassette that is not fitted is refused by the loader.
                ClickSlide(100, MouseButtons.Right)
                Settle()
                Assert.Equal("Last Err: INVALID CASSETTE", Main.lblLastErr.Text)
                Assert.Equal("ERROR", Main.lblError.Text)
                ' Raise calls the protected OnClick through reflection, as a real click would.
                ' Clearing the label also resets the loader's LastError to 0.
                Raise(Main.lblLastErr, "OnClick", EventArgs.Empty)
                Assert.Equal("", Main.lblLastErr.Text)
                Assert.Equal(0, mySL.LastError)
                ' The ERROR label is refreshed by a timer, so it clears only after a settle,
                ' unlike lblLastErr, which clears at once.
                Settle()
                Assert.Equal("", Main.lblError.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub ARightClickReadsABarcodeAndHoverShowsIt()
        Run(Sub()
                WriteSetup()
                Connect({"1 1 A", "1 2"})
                ScanCassette(Main._btnScan_0)
                ClickSlide(1, MouseButtons.Right)
                ' Slot 2 has no barcode in the slides file, so reading it reports a barcode error.
                WaitFor(Function() Main.lblBarCodeError.Text = "BARCODE ERR")
                Assert.Contains("SlideLoader.ScanBarCode 1 2", Log)
                ' Hovering over slot 1 sets its tooltip to the barcode "A" that the scan read.
                Raise(lblSlide(0), "OnMouseHover", EventArgs.Empty)
                Assert.Equal("A", Main.ToolTip1.GetToolTip(lblSlide(0)))
                ' A cassette that is not fitted is refused.
                ClickSlide(100, MouseButtons.Right)
                Settle()
                Assert.Equal("Last Err: INVALID CASSETTE", Main.lblLastErr.Text)
                Assert.Equal("INVALID CASSETTE", Main.lblInvalidCassette.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub StopHaltsTheLoaderAndTheSoakAndReinitialisingReturnsTheSlide()
        Run(Sub()
                WriteSetup()
                Connect({"1 1 A"})
                ScanCassette(Main._btnScan_0)
                ' Answers the dialog that starting the soak opens.
                Expect(Ok)
                Main.mnuSoak.PerformClick()
                WaitFor(Function() Main.lblSlideOnArm.Text = "SLIDE ON ARM")
                Dim stopped As Boolean
                ' The stop dialog's answer first records the loader's state field and
                ' SlideFitted(-1, -1), read while the dialog is still open. It then presses OK,
                ' and the OK and mover answers that follow serve the reinitialise that returns the
                ' slide to slot 1 of cassette 1.
                Expect(Sub(f)
                           stopped = State() = 3 AndAlso mySL.SlideFitted(-1, -1)
                           f.DialogResult = DialogResult.OK
                       End Sub, Ok, Mover())
                Main.btnStop.PerformClick()
                Assert.True(stopped)
                ' Stopping also ends the soak: the counter drops to 0 and the menu offers to start
                ' it again.
                Assert.Equal(0, soakInProgress)
                Assert.Equal("Start Soak", Main.mnuSoak.Text)
                Assert.True(Idle())
                Assert.True(mySL.SlideFitted(1, 1))
            End Sub)
    End Sub

    <Fact>
    Public Sub SingleStepHoldsEachStepUntilTheButtonAndSpeedIsSet()
        Run(Sub()
                WriteSetup()
                Connect({"1 1 A"})
                Main.mnuSingle.PerformClick()
                Assert.True(Main.btnStep.Visible)
                Assert.Equal(1, mySL.SingleStepDebugMode)
                Main._btnScan_0.PerformClick()
                Settle()
                ' In single-step mode the scan stops in state 8 until btnStep is pressed.
                Assert.Equal(8, State())
                Main.btnStep.PerformClick()
                WaitFor(AddressOf Idle)
                ' The speed menu's input box is answered with 50, which becomes the loader's
                ' single-step speed.
                Expect(Typed("50"))
                Main.mnuSpeed.PerformClick()
                Assert.Equal(50, mySL.SingleStepDebugModeSpeed)
                Main.mnuSingle.PerformClick()
                Assert.Equal(0, mySL.SingleStepDebugMode)
                ' Puts the speed back to 100, so the 50 set above does not carry over into later
                ' tests.
                mySL.SingleStepDebugModeSpeed = 100
            End Sub)
    End Sub

    <Fact>
    Public Sub LoaderOptionsAreSetOnTheLoader()
        Run(Sub()
                WriteSetup()
                Connect({"1"})
                ' Each of these menu items toggles its option. The first round of clicks sets all
                ' three to 1, and the second round clears them, so their sum is 0.
                Main.MechanicalSlideDetectToolStripMenuItem.PerformClick()
                Main.PollInMotionStatusToolStripMenuItem.PerformClick()
                Main.mnuPark.PerformClick()
                Assert.Equal(1, mySL.MechanicalNotOpticalSlideScanning)
                Assert.Equal(1, mySL.PollInMotionStatus)
                Assert.Equal(1, mySL.ParkOption)
                Main._btnScan_0.PerformClick()
                ' With motion polling on, panel5 shows one digit per axis. The test waits for all
                ' three to read 1 during the scan and then 0 at the end.
                WaitFor(Function() Main.panel5.Text = "111", "the axes in motion")
                WaitFor(Function() Main.panel5.Text = "000")
                Main.MechanicalSlideDetectToolStripMenuItem.PerformClick()
                Main.PollInMotionStatusToolStripMenuItem.PerformClick()
                Main.mnuPark.PerformClick()
                Assert.Equal(0, mySL.MechanicalNotOpticalSlideScanning + mySL.PollInMotionStatus + mySL.ParkOption)
            End Sub)
    End Sub

    <Fact>
    Public Sub StageMovesToLoadAndToScan()
        Run(Sub()
                WriteSetup()
                Connect({"1"})
                Main.mnuToLoad.PerformClick()
                ' The label follows the stage: AT LOAD after the load move, and NOT AT LOAD after
                ' the scan move.
                WaitFor(Function() Main.lblNotAtLoad.Text = "AT LOAD")
                Main.mnuToScan.PerformClick()
                WaitFor(Function() Main.lblNotAtLoad.Text = "NOT AT LOAD")
            End Sub)
    End Sub

    <Fact>
    Public Sub AboutListsTheControllerWhenConnected()
        Run(Sub()
                WriteSetup()
                Connect({"1"})
                Main.mnuAbout.PerformClick()
                ' The about form is reached through its default instance. Its list lines are
                ' copied before Command1 is clicked, so the assertions do not depend on what that
                ' button does to the list.
                Dim about = Global.SlideLoaderDemo.My.MyProject.Forms.frmAbout
                Dim lines = about.List1.Items.Cast(Of String)().ToList()
                about.Command1.PerformClick()
                Assert.Contains("CONNECTED TO:", lines)
                Assert.Contains("Stage Controller: Stand-in stage controller", lines)
                Assert.Contains("Loader Z Axis Firmware  : stand-in axis 3 1.00", lines)
                Assert.Contains("Barcode Reader Fitted", lines)
            End Sub)
    End Sub

End Class
