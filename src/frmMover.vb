''' <summary>
''' Form that jogs one axis of mySL at a time by the distance in nDistance, and stores mySL's
''' current position as the C1 S1 point or the stage point. Each button's handler makes exactly one
''' call on mySL.
''' </summary>
Friend Class frmMover

    Private Sub btnJog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnXMinus.Click, btnXPlus.Click, btnYMinus.Click, btnYPlus.Click, btnZMinus.Click, btnZPlus.Click
        ' Each jog button's Tag is its axis (1 X, 2 Y, 3 Z), negative for the minus direction.
        Dim axis As Integer = CInt(CType(sender, Button).Tag)
        ' The absolute value of Tag picks the axis and its sign sets the direction. For example,
        ' Tag -2 with a distance of 50 gives MoveAxis(2, -50).
        mySL.MoveAxis(Math.Abs(axis), Math.Sign(axis) * nDistance.Value)
    End Sub

    Private Sub btnSetC1S1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetC1S1.Click
        mySL.SetAsC1S1()
    End Sub

    Private Sub btnSetStage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetStage.Click
        mySL.SetAsStage()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

End Class
