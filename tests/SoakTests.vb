''' <summary>
''' Soak tests that each run inside Run, write the setup and fit slides through Connect, then drive
''' the menu items as a user would. Expect queues dialog answers before the click that raises those
''' dialogs. WaitFor polls until the soak reaches a state. Afterwards the tests check
''' soakInProgress, the menu captions and the captured Messages.
''' </summary>
Public Class SoakTests

    <Fact>
    Public Sub SoakCyclesEachFittedSlideWithTheRasterWhenCheckedUntilStopped()
        Run(Sub()
                WriteSetup()
                Connect({"1 1 A", "1 3 B"})
                ScanCassette(Main._btnScan_0)
                Expect(Ok)
                Main.mnuSoak.PerformClick()
                WaitFor(Function() Main.panel2.Text = "1", "the first slide")
                ' Splitting Log on the call name gives one more piece than there are calls, so
                ' Length - 1 counts the logged MoveRelative calls.
                Assert.Equal(4, Log.Split({"Stage.MoveRelative"}, StringSplitOptions.None).Length - 1)
                Main.mnuStageRaster.PerformClick()
                WaitFor(Function() Main.panel2.Text = "2" AndAlso Slides(0).processed AndAlso Slides(2).processed, "the second slide")
                Assert.Equal(4, Log.Split({"Stage.MoveRelative"}, StringSplitOptions.None).Length - 1)
                Assert.True(mySL.SlideUsed(1, 1) And mySL.SlideUsed(1, 3))
                ' soakInProgress is read straight after this click with no wait, so the stop must
                ' take effect during the click itself.
                Main.mnuSoak.PerformClick()
                Assert.Equal(0, soakInProgress)
                Assert.Equal("Start Soak", Main.mnuSoak.Text)
                ' A second click on the raster item returns it to its state before the test.
                Main.mnuStageRaster.PerformClick()
            End Sub)
    End Sub

    <Fact>
    Public Sub SoaksWithNoSlideOrNoCassetteStopWithAMessage()
        Run(Sub()
                WriteSetup()
                Connect({})
                ' Two answers are queued, one for each dialog the soak is expected to raise.
                Expect(Ok, Ok)
                Main.mnuSoak.PerformClick()
                WaitFor(Function() soakInProgress = 0, "the soak to stop")
                Expect(Ok, Ok)
                Main.mnuScanSoak.PerformClick()
                WaitFor(Function() soakInProgress = 0, "the scan soak to stop")
                Assert.Contains(Messages, Function(m) m.Contains("No slides fitted"))
                Assert.Contains(Messages, Function(m) m.Contains("No cassettes fitted"))
                Assert.Equal("Start Soak", Main.mnuSoak.Text)
                Assert.Equal("Start Scan Soak", Main.mnuScanSoak.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub ScanSoakRescansWhileTheCassettesAreFilledAsAskedAndStopsAtAWrongSlot()
        Run(Sub()
                WriteSetup()
                ' This gives slots 1 to 50 without the multiples of 5, which is 40 slots. Cassette
                ' 2 also lacks slot 7, so the rescan stops there while the panel still shows "1".
                Dim asked = Enumerable.Range(1, 50).Where(Function(s) s Mod 5 <> 0)
                Connect(asked.Select(Function(s) "1 " & s).Concat(asked.Where(Function(s) s <> 7).Select(Function(s) "2 " & s)).ToArray())
                ScanCassette(Main._btnScan_1)
                Expect(Ok, Ok)
                Main.mnuScanSoak.PerformClick()
                WaitFor(Function() soakInProgress = 0, "the scan soak to stop")
                Assert.Equal("1", Main.panel2.Text)
                Assert.Contains(Messages, Function(m) m.Contains("cassette 2 slot 7"))
                Assert.Equal("Start Scan Soak", Main.mnuScanSoak.Text)
            End Sub)
    End Sub

End Class
