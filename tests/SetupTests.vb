''' <summary>
''' Tests the loader's setup paths: reinitialising, connecting with no setup file, setting a way
''' point, and editing the setup file. Each test answers the dialogs in order through Expect and
''' records what it needs from inside the answers. Stored positions are then checked by reading the
''' setup file back, where each value sits a fixed number of lines below its section header.
''' </summary>
Public Class SetupTests

    <Fact>
    Public Sub ReinitialiseShowsTheShortMoverMovesTheStageAndInitialises()
        Run(Sub()
                WriteSetup()
                Connect({"1"})
                ' The stage is first put at the load position, so the reinitialise has to move it
                ' away. NOT AT LOAD afterwards, together with the logged MoveRight, shows that it
                ' did.
                Main.mnuToLoad.PerformClick()
                WaitFor(Function() Main.lblNotAtLoad.Text = "AT LOAD")
                Dim mover As String = ""
                ' The first answer dismisses the warning. The second records the mover's title and
                ' height before closing it, and the height of 266 marks the short safe-position
                ' mover rather than the 488-high setup one.
                Expect(Ok, Sub(f)
                               mover = f.Text & " " & f.Height
                               Rig.Mover()(f)
                           End Sub)
                Main.mnuReinitialise.PerformClick()
                Assert.Equal("Move Loader To Safe Position 266", mover)
                Assert.Contains("Stage.MoveRight 100000", Log)
                Assert.Contains("SlideLoader.Initialise", Log)
                Assert.True(Idle())
                Settle()
                Assert.Equal("NOT AT LOAD", Main.lblNotAtLoad.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub ConnectWithoutASetupRunsTheSetupMoverAndStoresBothPositions()
        Run(Sub()
                ' With no setup file, connecting must first run the setup mover.
                File.Delete(SetupFile)
                Dim mover As String = ""
                Connect({"1"}, Ok, Sub(f)
                                       mover = f.Text & " " & f.Height
                                       ' Jogs X+, Y+ and Z-, stores the first slot of cassette 1,
                                       ' jogs X+ once more and stores the stage. The stage
                                       ' therefore differs from C1 by a single X step.
                                       Rig.Mover("btnXPlus", "btnYPlus", "btnZMinus", "btnSetC1S1", "btnXPlus", "btnSetStage")(f)
                                   End Sub)
                Assert.Contains(Messages, Function(m) m.Contains("SETUP MUST BE DONE FIRST"))
                Assert.Equal("Setup Loader 488", mover)
                Assert.Equal("STATE_IDLE", Main.panel1.Text)
                Assert.Equal("", Main.lblNotSetup.Text)
                Dim lines = File.ReadAllLines(SetupFile)
                Dim c1 = Array.IndexOf(lines, "[C1]")
                Dim stage = Array.IndexOf(lines, "[STAGE]")
                ' Substring(4) strips the "X = " prefix. For example, with C1 at X = 250 the stage
                ' line must read "X = 350", since each jog moves 100 (see the MoveAxis 1 100 in
                ' the log), capped at 9999.
                Dim x = CInt(lines(c1 + 1).Substring(4))
                Assert.Equal("X = " & Math.Min(9999, x + 100), lines(stage + 1))
                ' Y was not jogged between the two stores, so the stage's Y line must equal C1's.
                Assert.Equal(lines(c1 + 2), lines(stage + 2))
                Assert.Contains("SlideLoader.MoveAxis 1 100", Log)
                Assert.Contains("SlideLoader.MoveAxis 3 -100", Log)
            End Sub)
    End Sub

    <Fact>
    Public Sub WayPointSetsTheStateAndStoresTheJoggedPosition()
        Run(Sub()
                WriteSetup()
                Connect({"1"})
                ' The state the loader holds is shown when the dialog is first made, and kept.
                mySL.wayPointState = 2
                ' Dropping the default instance makes the next menu click build a new dialog,
                ' which reads state 2 from the loader when it is created.
                Global.SlideLoaderDemo.My.MyProject.Forms.wayPoint = Nothing
                Dim kept As Boolean
                Dim chosen As Integer
                Expect(Sub(f)
                           Dim w = CType(f, wayPoint)
                           ' The Waiting option is checked to match state 2, and opening the
                           ' dialog leaves that state unchanged.
                           kept = w.rbWaiting.Checked AndAlso mySL.wayPointState = 2
                           w.rbActive.PerformClick()
                           chosen = mySL.wayPointState
                           ' BeginInvoke runs these clicks after this answer returns, so the
                           ' dialogs they open are answered by later timer ticks in queue order:
                           ' OK, a mover that jogs Z+, Yes, and a mover that only closes.
                           w.BeginInvoke(Sub()
                                             w.btnWayPointSetting.PerformClick()
                                             w.Button1.PerformClick()
                                         End Sub)
                       End Sub, Ok, Mover("btnZPlus"), Pressed(DialogResult.Yes), Mover())
                Main.WayPointToolStripMenuItem.PerformClick()
                Assert.True(kept)
                Assert.Equal(1, chosen)
                Assert.Contains("SlideLoader.SetAsWayPoint", Log)
                Dim lines = File.ReadAllLines(SetupFile)
                ' The Z value is the third line after the [WAYPOINT] header and must be a plain
                ' number.
                Assert.Matches("^Z = \d+$", lines(Array.IndexOf(lines, "[WAYPOINT]") + 3))
            End Sub)
    End Sub

    <Fact>
    Public Sub EditSetupShowsTheFileAndSaveWritesItAndReloadsEachTime()
        Run(Sub()
                WriteSetup()
                Connect({"1"})
                Dim shown As Decimal
                Expect(Sub(f)
                           Dim adjust = CType(f, frmAdjust)
                           shown = adjust.nC1X.Value
                           adjust.nStageY.Value = 77
                           adjust.btnSave.PerformClick()
                       End Sub)
                Main.mnuEditINI.PerformClick()
                ' The setup file wrote "X=21" with no spaces, and the form still reads it as 21.
                Assert.Equal(21D, shown)
                ' Shown again, it reads the saved file and saves it unchanged.
                Expect(Sub(f)
                           shown = CType(f, frmAdjust).nStageY.Value
                           CType(f, frmAdjust).btnSave.PerformClick()
                       End Sub)
                Main.mnuEditINI.PerformClick()
                Assert.Equal(77D, shown)
                ' Saving rewrites every value in the "X = n" form, so C1's "X=21" becomes "X =
                ' 21", while the blank line between sections and the other values are kept.
                Assert.Equal({"[STAGE]", "X = 11", "Y = 77", "Z = 13", "", "[C1]", "X = 21", "Y = 22", "Z = 23"}, File.ReadAllLines(SetupFile))
                Assert.Contains("SlideLoader.ReloadSetup", Log)
            End Sub)
    End Sub

End Class
