' Lets the user view and change six X/Y/Z coordinate sets kept in an INI file under the common
' application data folder. The form's Load reads the file into the Lines list and fills the
' numeric fields. Save then rewrites the file from Lines plus the current field values. The next
' Load shows any edits made through Save or through Notepad.
Imports System.IO
Public Class frmAdjust

    ''' <summary>
    ''' Holds the file's lines except the three value lines after each known header, so Save can put
    ''' headers and any other lines back in their original order.
    ''' </summary>
    Dim Lines As New List(Of String)
    Dim INIFILE As String = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\prior\LOADER_DATA.INI"

    Private Function getIntValue(ByVal line As String) As Integer
        ' sample line item:
        ' X = value

        Dim parts As String()
        ' Splits on the equals sign, so "X = 5" and "X=5" both read; Convert.ToInt32 skips the
        ' spaces around the value, and non-numeric text throws.
        parts = line.Split("=")
        Return Convert.ToInt32(parts(1))

    End Function

    Private Sub frmAdjust_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Load runs again each time the dialog is shown, so the lines of the last showing go first.
        Lines.Clear()
        ' Load the config file
        If File.Exists(INIFILE) Then

            Using rfile As StreamReader = New StreamReader(INIFILE)

                ' The line after a known header is consumed by the header's branch below, so those
                ' value lines never reach Lines or the header checks.
                Dim line As String = rfile.ReadLine()

                ' Every line is read to the end of the file, blank ones too, since Save rewrites
                ' the file from Lines alone.
                Do Until line Is Nothing
                    Lines.Add(line)

                    ' Headers must match exactly and are case-sensitive. The three lines after a
                    ' header are taken as X, Y, Z by position, and their key names are ignored, so
                    ' "Z = 3" in the first slot would still set X.
                    If line.Equals("[STAGE]") Then
                        nStageX.Value = getIntValue(rfile.ReadLine()) 'X
                        nStageY.Value = getIntValue(rfile.ReadLine()) 'Y
                        nStageZ.Value = getIntValue(rfile.ReadLine()) 'Z
                    End If

                    If line.Equals("[C1]") Then
                        nC1X.Value = getIntValue(rfile.ReadLine()) 'X
                        nC1Y.Value = getIntValue(rfile.ReadLine()) 'Y
                        nC1Z.Value = getIntValue(rfile.ReadLine()) 'Z
                    End If

                    If line.Equals("[C2]") Then
                        nC2X.Value = getIntValue(rfile.ReadLine()) 'X
                        nC2Y.Value = getIntValue(rfile.ReadLine()) 'Y
                        nC2Z.Value = getIntValue(rfile.ReadLine()) 'Z
                    End If

                    If line.Equals("[C3]") Then
                        nC3X.Value = getIntValue(rfile.ReadLine()) 'X
                        nC3Y.Value = getIntValue(rfile.ReadLine()) 'Y
                        nC3Z.Value = getIntValue(rfile.ReadLine()) 'Z
                    End If

                    If line.Equals("[C4]") Then
                        nC4X.Value = getIntValue(rfile.ReadLine()) 'X
                        nC4Y.Value = getIntValue(rfile.ReadLine()) 'Y
                        nC4Z.Value = getIntValue(rfile.ReadLine()) 'Z
                    End If

                    If line.Equals("[WAYPOINT]") Then
                        nWayPointX.Value = getIntValue(rfile.ReadLine()) 'X
                        nWayPointY.Value = getIntValue(rfile.ReadLine()) 'Y
                        nWayPointZ.Value = getIntValue(rfile.ReadLine()) 'Z
                    End If

                    line = rfile.ReadLine()
                Loop
            End Using
        Else
            ' Closing from inside Load ends the dialog before it is shown with empty values.
            MessageBox.Show("Cannot find " & INIFILE)
            Me.Close()
        End If


    End Sub

    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
        ' Nothing is written, so the file keeps its previous contents.
        Me.Close()
    End Sub

    Private Sub btnSave_Click(sender As System.Object, e As System.EventArgs) Handles btnSave.Click

        ' Opening the StreamWriter this way truncates the file. Every line must come from Lines
        ' and the fields, or it is lost.
        Using wfile As StreamWriter = New StreamWriter(INIFILE)

            For Each line As String In Lines
                wfile.WriteLine(line)
                ' Each header is followed by three freshly written lines in place of the ones Load
                ' skipped, so the sections never gain duplicate entries. For example, if nStageX
                ' holds 12, this writes "X = 12", which getIntValue reads back as 12.
                If line.Equals("[STAGE]") Then
                    wfile.WriteLine("X = " & nStageX.Value.ToString())
                    wfile.WriteLine("Y = " & nStageY.Value.ToString())
                    wfile.WriteLine("Z = " & nStageZ.Value.ToString())
                End If
                If line.Equals("[C1]") Then
                    wfile.WriteLine("X = " & nC1X.Value.ToString())
                    wfile.WriteLine("Y = " & nC1Y.Value.ToString())
                    wfile.WriteLine("Z = " & nC1Z.Value.ToString())
                End If
                If line.Equals("[C2]") Then
                    wfile.WriteLine("X = " & nC2X.Value.ToString())
                    wfile.WriteLine("Y = " & nC2Y.Value.ToString())
                    wfile.WriteLine("Z = " & nC2Z.Value.ToString())
                End If
                If line.Equals("[C3]") Then
                    wfile.WriteLine("X = " & nC3X.Value.ToString())
                    wfile.WriteLine("Y = " & nC3Y.Value.ToString())
                    wfile.WriteLine("Z = " & nC3Z.Value.ToString())
                End If
                If line.Equals("[C4]") Then
                    wfile.WriteLine("X = " & nC4X.Value.ToString())
                    wfile.WriteLine("Y = " & nC4Y.Value.ToString())
                    wfile.WriteLine("Z = " & nC4Z.Value.ToString())
                End If
                If line.Equals("[WAYPOINT]") Then
                    wfile.WriteLine("X = " & nWayPointX.Value.ToString())
                    wfile.WriteLine("Y = " & nWayPointY.Value.ToString())
                    wfile.WriteLine("Z = " & nWayPointZ.Value.ToString())
                End If
            Next

        End Using

        ' This runs after End Using has closed the writer, so the reload sees the complete,
        ' flushed file.
        mySL.ReloadSetup()
        Me.Close()

    End Sub

    Private Sub ManualEditToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ManualEditToolStripMenuItem.Click

        ' Shell returns without waiting for Notepad. The dialog closes at once, and edits saved in
        ' Notepad are only picked up the next time this form loads.
        Shell("Notepad.exe " & INIFILE, AppWinStyle.NormalFocus)

        Me.Close()

    End Sub
End Class
