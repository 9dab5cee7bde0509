<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class wayPoint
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
        Me.rbPreview = New System.Windows.Forms.RadioButton()
        Me.rbWaiting = New System.Windows.Forms.RadioButton()
        Me.rbActive = New System.Windows.Forms.RadioButton()
        Me.rbInactive = New System.Windows.Forms.RadioButton()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.btnWayPointSetting = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbPreview)
        Me.GroupBox1.Controls.Add(Me.rbWaiting)
        Me.GroupBox1.Controls.Add(Me.rbActive)
        Me.GroupBox1.Controls.Add(Me.rbInactive)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(200, 158)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "State"
        '
        'rbPreview
        '
        Me.rbPreview.AutoSize = True
        Me.rbPreview.Location = New System.Drawing.Point(16, 91)
        Me.rbPreview.Name = "rbPreview"
        Me.rbPreview.Size = New System.Drawing.Size(89, 17)
        Me.rbPreview.TabIndex = 6
        Me.rbPreview.Text = "Preview Slide"
        Me.rbPreview.UseVisualStyleBackColor = True
        '
        'rbWaiting
        '
        Me.rbWaiting.AutoSize = True
        Me.rbWaiting.Location = New System.Drawing.Point(16, 122)
        Me.rbWaiting.Name = "rbWaiting"
        Me.rbWaiting.Size = New System.Drawing.Size(61, 17)
        Me.rbWaiting.TabIndex = 5
        Me.rbWaiting.Text = "Waiting"
        Me.rbWaiting.UseVisualStyleBackColor = True
        '
        'rbActive
        '
        Me.rbActive.AutoSize = True
        Me.rbActive.Location = New System.Drawing.Point(16, 60)
        Me.rbActive.Name = "rbActive"
        Me.rbActive.Size = New System.Drawing.Size(107, 17)
        Me.rbActive.TabIndex = 4
        Me.rbActive.Text = "Active Way Point"
        Me.rbActive.UseVisualStyleBackColor = True
        '
        'rbInactive
        '
        Me.rbInactive.AutoSize = True
        Me.rbInactive.Location = New System.Drawing.Point(16, 29)
        Me.rbInactive.Name = "rbInactive"
        Me.rbInactive.Size = New System.Drawing.Size(63, 17)
        Me.rbInactive.TabIndex = 3
        Me.rbInactive.TabStop = True
        Me.rbInactive.Text = "Inactive"
        Me.rbInactive.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(139, 282)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Close"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'btnWayPointSetting
        '
        Me.btnWayPointSetting.Location = New System.Drawing.Point(16, 226)
        Me.btnWayPointSetting.Name = "btnWayPointSetting"
        Me.btnWayPointSetting.Size = New System.Drawing.Size(198, 23)
        Me.btnWayPointSetting.TabIndex = 2
        Me.btnWayPointSetting.Text = "Define Way Point Position"
        Me.btnWayPointSetting.UseVisualStyleBackColor = True
        '
        'wayPoint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(226, 317)
        Me.Controls.Add(Me.btnWayPointSetting)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "wayPoint"
        Me.Text = "wayPoint"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents rbWaiting As System.Windows.Forms.RadioButton
    Friend WithEvents rbActive As System.Windows.Forms.RadioButton
    Friend WithEvents rbInactive As System.Windows.Forms.RadioButton
    Friend WithEvents rbPreview As System.Windows.Forms.RadioButton
    Friend WithEvents btnWayPointSetting As System.Windows.Forms.Button
End Class
