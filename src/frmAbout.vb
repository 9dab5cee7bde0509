' Shows an About and help window whose list box is filled when the form loads. It adds the program
' version first. It then checks whether the main loader form reports a live connection. If so, it
' adds the scan DLL version, the stage controller details, firmware for the controller and the
' three loader axes, and whether a barcode reader is present. If not, it adds connection hints.
' Fixed operating instructions follow in both cases, and the close button empties the list before
' closing the form.
Option Strict Off
Option Explicit On

Friend Class frmAbout

    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Load only appends rows and never clears the list, so emptying it here leaves no rows on this
    ''' instance after it closes.
    ''' </summary>
    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        List1.Items.Clear()
        Me.Close()
    End Sub

    Private Sub frmAbout_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Dim sStr As String
        Dim sFirm As String
        Dim sTestDate As String
        Dim sVELX As String
        Dim sVELY As String
        Dim sVELZ As String


        Me.Text = "Help About PL200"
        ' Each version part is padded to two digits except the major part. For example, major 2,
        ' minor 5 and revision 3 display as "2.05.03". The third part comes from the Revision
        ' field.
        List1.Items.Add("PL200 Slide Loader Demo Version " & My.Application.Info.Version.Major & "." & Format(My.Application.Info.Version.Minor, "00") & "." & Format(My.Application.Info.Version.Revision, "00"))
        List1.Items.Add("")

        ' The connection state is taken from the caption of the main form's connect menu. Only the
        ' exact text "DisConnect" counts as connected, and any other caption takes the
        ' not-connected branch.
        If My.Forms.frmLoader.mnuConnect.Text = "DisConnect" Then
            List1.Items.Add("CONNECTED TO:")
            ' The DLL version is formatted with two decimals and the revision is padded to two
            ' digits, so version 1 with revision 7 displays as "1.00.07".
            List1.Items.Add("DLL Version " & Format(Globals.myScan.Version, "0.00") & "." & Format(Globals.myScan.Revision, "00"))

            ' Every output variable starts as an empty string, so each has a defined value when
            ' handed to QuerySystem. The velocity values are passed in the order Z, X, Y.
            sStr = ""
            sFirm = ""
            sTestDate = ""
            sVELX = ""
            sVELY = ""
            sVELZ = ""
            Globals.myScan.QuerySystem(sStr, sFirm, sTestDate, sVELZ, sVELX, sVELY)

            List1.Items.Add("Stage Controller: " & sStr)

            List1.Items.Add("Controller Serial number: " & Globals.myScan.SerialNumber)

            List1.Items.Add("Controller Firmare: " & Globals.myScan.ControllerFirmwareVersion)

            ' Axis indices 1, 2 and 3 correspond to the X, Y and Z labels shown in these rows.
            List1.Items.Add("Loader X Axis Firmware  : " & Globals.mySL.ControllerFirmwareVersion(1))
            List1.Items.Add("Loader Y Axis Firmware  : " & Globals.mySL.ControllerFirmwareVersion(2))
            List1.Items.Add("Loader Z Axis Firmware  : " & Globals.mySL.ControllerFirmwareVersion(3))

            ' Any nonzero value is reported as a fitted reader, and only zero gives the
            ' not-detected line.
            If Globals.mySL.BarCodeReaderFitted <> 0 Then
                List1.Items.Add("Barcode Reader Fitted")
            Else
                List1.Items.Add("No Barcode Reader Detected")
            End If
        Else
            ' Instead of hardware details, this branch shows how to connect. Both branches then
            ' fall through to the same instruction text below.
            List1.Items.Add("NOT CONNECTED.")
            List1.Items.Add("")
            List1.Items.Add("Attach to the Slide loader using the 'Connect' menu")
            List1.Items.Add("Follow the instructions given for initialisation")
            List1.Items.Add("and initial setup. Then the following:")
        End If
        ' All rows from here on are added whatever the connection state. Each empty string
        ' produces a blank spacer row.
        List1.Items.Add("")
        List1.Items.Add("")
        List1.Items.Add("SCANNING CASSETTES:")
        List1.Items.Add("")
        List1.Items.Add("Fitted cassettes will become activated on the display.")
        List1.Items.Add("Press the 'Scan' buttons to start an auto slide detect sequence.")
        List1.Items.Add("Detected slides will be shown green.")
        List1.Items.Add("")

        List1.Items.Add("")
        List1.Items.Add("MANUAL SLIDE SCANS:")
        List1.Items.Add("")
        ' Each string becomes exactly one list row, so the help text wraps only where these
        ' strings are split.
        List1.Items.Add("Click on a slide and the hand icon will change. Click again on ")
        List1.Items.Add("either the stage slide position or another cassette slide position.")
        List1.Items.Add("The system will move the slide from the cassette to the stage.")
        List1.Items.Add("The system state flags will show the current activity.")
        List1.Items.Add("Note that for some of the time the slide is in transit on the arm.")
        List1.Items.Add("")
        List1.Items.Add("Similarly slides can be moved from the stage position to an empty")
        List1.Items.Add("cassette position or from an occupied cassette position to")
        List1.Items.Add("another empty position.")

        List1.Items.Add("")
        List1.Items.Add("Attempts to move a non-existant slide or moves to a occupied or ")
        List1.Items.Add("not yet scanned position are ignored and flagged as an error in")
        List1.Items.Add("the System Status flags.")
        List1.Items.Add("")
        List1.Items.Add("Slides cannot be moved to the Arm, but can under certain circumstances")
        List1.Items.Add("be moved from the Arm - see below")
        List1.Items.Add("")
        List1.Items.Add("")
        List1.Items.Add("SOAK TEST:")
        List1.Items.Add("")
        List1.Items.Add("Click on the 'Start Soak' test to initiate an automatic process")
        List1.Items.Add("that cycles through all fitted slides moving them first to the")
        List1.Items.Add("stage (followed by a small raster scan on the stage itself)")
        List1.Items.Add("and then reloads then to their original point. Processed slides")
        List1.Items.Add("are painted blue on return to the cassette.")
        List1.Items.Add("The soak test will continue to scan all slides until the")
        List1.Items.Add("'Stop Soak' is pressed whereby it halts when it has offloaded")
        List1.Items.Add("the current slide.")
        List1.Items.Add("")
        List1.Items.Add("")
        List1.Items.Add("OPTIONS:")
        List1.Items.Add("")
        List1.Items.Add("'Single Step Enable'")
        List1.Items.Add("If checked then the slide loader will enter single step mode")
        List1.Items.Add("whereby the user can step the loader through its cycle.")
        List1.Items.Add("Useful during installation.")
        List1.Items.Add("")
        List1.Items.Add("'Speed'")
        List1.Items.Add("An overall adjustment to the top speeds defined in the LOADER.INI")
        List1.Items.Add("file. For some moves an axis may not reach top speed, so you may ")
        List1.Items.Add("have to drop this value lower than you would think to reduce the speed.")
        List1.Items.Add("Useful during installation.")
        List1.Items.Add("")
        List1.Items.Add("'Redo Setup'")
        List1.Items.Add("Forces the loader into the setup procedure wherby the user")
        List1.Items.Add("can redefine either C1S1 position or stage position.")
        List1.Items.Add("")
        List1.Items.Add("'Reinitialise'")
        List1.Items.Add("Forces loader to perform initialisation sequence")
        List1.Items.Add("")
        List1.Items.Add("")
        ' The stop section is the last block of help text, and the two trailing empty rows leave
        ' blank space at the end of the list.
        List1.Items.Add("STOP:")
        List1.Items.Add("The stop button will halt any given operation immediatly.")
        List1.Items.Add("If an operation is halted with a slide left in the arm, then this ")
        List1.Items.Add("slide must first be moved to either the stage or back to the cassette")
        List1.Items.Add("using the method described in the manual scan.")
        List1.Items.Add("Stop is for emergency only and if the mechanism is stopped with the")
        List1.Items.Add("slide in either the cassette or stage load positions then the")
        List1.Items.Add("slide loader should be re-initialised. ")
        List1.Items.Add("")
        List1.Items.Add("")

    End Sub
End Class
