<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMover
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnXMinus = New System.Windows.Forms.Button()
        Me.btnXPlus = New System.Windows.Forms.Button()
        Me.btnYMinus = New System.Windows.Forms.Button()
        Me.btnYPlus = New System.Windows.Forms.Button()
        Me.btnZMinus = New System.Windows.Forms.Button()
        Me.btnZPlus = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.nDistance = New System.Windows.Forms.NumericUpDown()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btnSetC1S1 = New System.Windows.Forms.Button()
        Me.btnSetStage = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        CType(Me.nDistance, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnXMinus)
        Me.GroupBox1.Controls.Add(Me.btnXPlus)
        Me.GroupBox1.Controls.Add(Me.btnYMinus)
        Me.GroupBox1.Controls.Add(Me.btnYPlus)
        Me.GroupBox1.Controls.Add(Me.btnZMinus)
        Me.GroupBox1.Controls.Add(Me.btnZPlus)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.nDistance)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(216, 160)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Jog Loader"
        '
        'btnXMinus
        '
        Me.btnXMinus.Location = New System.Drawing.Point(16, 24)
        Me.btnXMinus.Name = "btnXMinus"
        Me.btnXMinus.Size = New System.Drawing.Size(80, 25)
        Me.btnXMinus.TabIndex = 0
        Me.btnXMinus.Tag = "-1"
        Me.btnXMinus.Text = "X-"
        Me.btnXMinus.UseVisualStyleBackColor = True
        '
        'btnXPlus
        '
        Me.btnXPlus.Location = New System.Drawing.Point(120, 24)
        Me.btnXPlus.Name = "btnXPlus"
        Me.btnXPlus.Size = New System.Drawing.Size(80, 25)
        Me.btnXPlus.TabIndex = 1
        Me.btnXPlus.Tag = "1"
        Me.btnXPlus.Text = "X+"
        Me.btnXPlus.UseVisualStyleBackColor = True
        '
        'btnYMinus
        '
        Me.btnYMinus.Location = New System.Drawing.Point(16, 55)
        Me.btnYMinus.Name = "btnYMinus"
        Me.btnYMinus.Size = New System.Drawing.Size(80, 25)
        Me.btnYMinus.TabIndex = 2
        Me.btnYMinus.Tag = "-2"
        Me.btnYMinus.Text = "Y-"
        Me.btnYMinus.UseVisualStyleBackColor = True
        '
        'btnYPlus
        '
        Me.btnYPlus.Location = New System.Drawing.Point(120, 55)
        Me.btnYPlus.Name = "btnYPlus"
        Me.btnYPlus.Size = New System.Drawing.Size(80, 25)
        Me.btnYPlus.TabIndex = 3
        Me.btnYPlus.Tag = "2"
        Me.btnYPlus.Text = "Y+"
        Me.btnYPlus.UseVisualStyleBackColor = True
        '
        'btnZMinus
        '
        Me.btnZMinus.Location = New System.Drawing.Point(16, 86)
        Me.btnZMinus.Name = "btnZMinus"
        Me.btnZMinus.Size = New System.Drawing.Size(80, 25)
        Me.btnZMinus.TabIndex = 4
        Me.btnZMinus.Tag = "-3"
        Me.btnZMinus.Text = "Z-"
        Me.btnZMinus.UseVisualStyleBackColor = True
        '
        'btnZPlus
        '
        Me.btnZPlus.Location = New System.Drawing.Point(120, 86)
        Me.btnZPlus.Name = "btnZPlus"
        Me.btnZPlus.Size = New System.Drawing.Size(80, 25)
        Me.btnZPlus.TabIndex = 5
        Me.btnZPlus.Tag = "3"
        Me.btnZPlus.Text = "Z+"
        Me.btnZPlus.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 124)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(49, 13)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Distance"
        '
        'nDistance
        '
        Me.nDistance.Location = New System.Drawing.Point(120, 120)
        Me.nDistance.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.nDistance.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nDistance.Name = "nDistance"
        Me.nDistance.Size = New System.Drawing.Size(80, 20)
        Me.nDistance.TabIndex = 7
        Me.nDistance.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(153, 190)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 1
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnSetC1S1)
        Me.GroupBox2.Controls.Add(Me.btnSetStage)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 250)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(216, 100)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Setup"
        '
        'btnSetC1S1
        '
        Me.btnSetC1S1.Location = New System.Drawing.Point(16, 28)
        Me.btnSetC1S1.Name = "btnSetC1S1"
        Me.btnSetC1S1.Size = New System.Drawing.Size(184, 25)
        Me.btnSetC1S1.TabIndex = 0
        Me.btnSetC1S1.Text = "Set C1S1"
        Me.btnSetC1S1.UseVisualStyleBackColor = True
        '
        'btnSetStage
        '
        Me.btnSetStage.Location = New System.Drawing.Point(16, 62)
        Me.btnSetStage.Name = "btnSetStage"
        Me.btnSetStage.Size = New System.Drawing.Size(184, 25)
        Me.btnSetStage.TabIndex = 1
        Me.btnSetStage.Text = "Set Stage"
        Me.btnSetStage.UseVisualStyleBackColor = True
        '
        'frmMover
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(240, 449)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMover"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "frmMover"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.nDistance, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnXMinus As System.Windows.Forms.Button
    Friend WithEvents btnXPlus As System.Windows.Forms.Button
    Friend WithEvents btnYMinus As System.Windows.Forms.Button
    Friend WithEvents btnYPlus As System.Windows.Forms.Button
    Friend WithEvents btnZMinus As System.Windows.Forms.Button
    Friend WithEvents btnZPlus As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents nDistance As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnSetC1S1 As System.Windows.Forms.Button
    Friend WithEvents btnSetStage As System.Windows.Forms.Button
End Class
