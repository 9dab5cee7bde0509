''' <summary>
''' Dialog that mirrors the loader's waypoint mode (0 inactive, 1 active, 2 waiting, 3 preview) in
''' four radio buttons and writes each choice straight back to mySL. The button for storing a new
''' waypoint is enabled only when a status bit is set. It then runs two modal frmMover sessions: one
''' to place the stage, then one to retract the arm.
''' </summary>
Public Class wayPoint

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub wayPoint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Setting Checked here also fires CheckedChanged, which writes the same state back to
        ' mySL. Values outside 0 to 3 leave no button checked.
        Select Case mySL.wayPointState
            Case 1
                rbActive.Checked = True
            Case 0
                rbInactive.Checked = True
            Case 2
                rbWaiting.Checked = True
            Case 3
                rbPreview.Checked = True
        End Select
        ' Masks one Status bit, so the other bits don't change whether storing a waypoint is
        ' offered.
        If (mySL.Status And 4194304) = 4194304 Then
            btnWayPointSetting.Enabled = True
        Else
            btnWayPointSetting.Enabled = False
        End If
    End Sub


    Private Sub rbInactive_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbInactive.CheckedChanged
        ' CheckedChanged fires both when a button loses its check and when it gains it. The guard
        ' lets only the newly checked button write, once per switch.
        If rbInactive.Checked Then
            mySL.wayPointState = 0
        End If
    End Sub

    Private Sub rbActive_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbActive.CheckedChanged
        If rbActive.Checked Then
            mySL.wayPointState = 1
        End If
    End Sub

    Private Sub rbWaiting_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbWaiting.CheckedChanged
        If rbWaiting.Checked Then
            mySL.wayPointState = 2
        End If
    End Sub

    Private Sub rbPreview_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbPreview.CheckedChanged
        If rbPreview.Checked Then
            mySL.wayPointState = 3
        End If
    End Sub

    Private Sub btnWayPointSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWayPointSetting.Click
        Dim nResult As Integer
        nResult = MessageBox.Show("First position Stage to user defined waypoint", "Set WayPoint", MessageBoxButtons.OKCancel)
        ' Cancel skips both mover sessions and leaves the stored waypoint unchanged.
        If nResult = DialogResult.OK Then
            frmMover.Height = 266
            frmMover.Left = Me.Left
            frmMover.Text = "Move Loader To User Way Point"
            ' ShowDialog blocks until frmMover closes, so the store prompt applies to wherever the
            ' operator left the stage.
            frmMover.ShowDialog()
            nResult = MessageBox.Show("Store This Position?", "Set WayPoint", MessageBoxButtons.YesNo)
            If nResult = DialogResult.Yes Then
                ' Stores only on Yes; the retract session below runs either way.
                mySL.SetAsWayPoint()
            End If
            frmMover.Height = 266
            frmMover.Left = Me.Left
            frmMover.Text = "Reposition loader arm to retracted Z position"
            frmMover.ShowDialog()
        End If
    End Sub


End Class
