Partial Class frmLoader
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
		Me._lblSlide_106.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_106.TabIndex = 160
		Me._lblSlide_105.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_105.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_105.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_105.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_105.Location = New System.Drawing.Point(8, 409)
		Me._lblSlide_105.Name = "_lblSlide_105"
		Me._lblSlide_105.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_105.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_105.TabIndex = 159
		Me._lblSlide_104.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_104.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_104.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_104.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_104.Location = New System.Drawing.Point(8, 418)
		Me._lblSlide_104.Name = "_lblSlide_104"
		Me._lblSlide_104.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_104.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_104.TabIndex = 158
		Me._lblSlide_103.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_103.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_103.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_103.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_103.Location = New System.Drawing.Point(8, 427)
		Me._lblSlide_103.Name = "_lblSlide_103"
		Me._lblSlide_103.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_103.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_103.TabIndex = 157
		Me._lblSlide_102.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_102.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_102.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_102.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_102.Location = New System.Drawing.Point(8, 436)
		Me._lblSlide_102.Name = "_lblSlide_102"
		Me._lblSlide_102.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_102.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_102.TabIndex = 156
		Me._lblSlide_101.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_101.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_101.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_101.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_101.Location = New System.Drawing.Point(8, 445)
		Me._lblSlide_101.Name = "_lblSlide_101"
		Me._lblSlide_101.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_101.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_101.TabIndex = 155
		Me._lblSlide_100.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_100.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_100.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_100.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_100.Location = New System.Drawing.Point(8, 454)
		Me._lblSlide_100.Name = "_lblSlide_100"
		Me._lblSlide_100.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_100.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_100.TabIndex = 154
		Me._frmCassette_1.BackColor = System.Drawing.SystemColors.Control
		Me._frmCassette_1.Controls.Add(_btnScan_1)
		Me._frmCassette_1.Controls.Add(_lblSlide_99)
		Me._frmCassette_1.Controls.Add(_lblSlide_98)
		Me._frmCassette_1.Controls.Add(_lblSlide_97)
		Me._frmCassette_1.Controls.Add(_lblSlide_96)
		Me._frmCassette_1.Controls.Add(_lblSlide_95)
		Me._frmCassette_1.Controls.Add(_lblSlide_94)
		Me._frmCassette_1.Controls.Add(_lblSlide_93)
		Me._frmCassette_1.Controls.Add(_lblSlide_92)
		Me._frmCassette_1.Controls.Add(_lblSlide_91)
		Me._frmCassette_1.Controls.Add(_lblSlide_90)
		Me._frmCassette_1.Controls.Add(_lblSlide_89)
		Me._frmCassette_1.Controls.Add(_lblSlide_88)
		Me._frmCassette_1.Controls.Add(_lblSlide_87)
		Me._frmCassette_1.Controls.Add(_lblSlide_86)
		Me._frmCassette_1.Controls.Add(_lblSlide_85)
		Me._frmCassette_1.Controls.Add(_lblSlide_84)
		Me._frmCassette_1.Controls.Add(_lblSlide_83)
		Me._frmCassette_1.Controls.Add(_lblSlide_82)
		Me._frmCassette_1.Controls.Add(_lblSlide_81)
		Me._frmCassette_1.Controls.Add(_lblSlide_80)
		Me._frmCassette_1.Controls.Add(_lblSlide_79)
		Me._frmCassette_1.Controls.Add(_lblSlide_78)
		Me._frmCassette_1.Controls.Add(_lblSlide_77)
		Me._frmCassette_1.Controls.Add(_lblSlide_76)
		Me._frmCassette_1.Controls.Add(_lblSlide_75)
		Me._frmCassette_1.Controls.Add(_lblSlide_74)
		Me._frmCassette_1.Controls.Add(_lblSlide_73)
		Me._frmCassette_1.Controls.Add(_lblSlide_72)
		Me._frmCassette_1.Controls.Add(_lblSlide_71)
		Me._frmCassette_1.Controls.Add(_lblSlide_70)
		Me._frmCassette_1.Controls.Add(_lblSlide_69)
		Me._frmCassette_1.Controls.Add(_lblSlide_68)
		Me._frmCassette_1.Controls.Add(_lblSlide_67)
		Me._frmCassette_1.Controls.Add(_lblSlide_66)
		Me._frmCassette_1.Controls.Add(_lblSlide_65)
		Me._frmCassette_1.Controls.Add(_lblSlide_64)
		Me._frmCassette_1.Controls.Add(_lblSlide_63)
		Me._frmCassette_1.Controls.Add(_lblSlide_62)
		Me._frmCassette_1.Controls.Add(_lblSlide_61)
		Me._frmCassette_1.Controls.Add(_lblSlide_60)
		Me._frmCassette_1.Controls.Add(_lblSlide_59)
		Me._frmCassette_1.Controls.Add(_lblSlide_58)
		Me._frmCassette_1.Controls.Add(_lblSlide_57)
		Me._frmCassette_1.Controls.Add(_lblSlide_56)
		Me._frmCassette_1.Controls.Add(_lblSlide_55)
		Me._frmCassette_1.Controls.Add(_lblSlide_54)
		Me._frmCassette_1.Controls.Add(_lblSlide_53)
		Me._frmCassette_1.Controls.Add(_lblSlide_52)
		Me._frmCassette_1.Controls.Add(_lblSlide_51)
		Me._frmCassette_1.Controls.Add(_lblSlide_50)
		Me._frmCassette_1.Enabled = False
		Me._frmCassette_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._frmCassette_1.Location = New System.Drawing.Point(65, 20)
		Me._frmCassette_1.Name = "_frmCassette_1"
		Me._frmCassette_1.Padding = New System.Windows.Forms.Padding(0)
		Me._frmCassette_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._frmCassette_1.Size = New System.Drawing.Size(54, 501)
		Me._frmCassette_1.TabIndex = 28
		Me._frmCassette_1.TabStop = False
		Me._frmCassette_1.Tag = "1"
		Me._frmCassette_1.Text = "Cass1"
		Me._btnScan_1.BackColor = System.Drawing.SystemColors.Control
		Me._btnScan_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._btnScan_1.Enabled = False
		Me._btnScan_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._btnScan_1.Location = New System.Drawing.Point(7, 468)
		Me._btnScan_1.Name = "_btnScan_1"
		Me._btnScan_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._btnScan_1.Size = New System.Drawing.Size(40, 20)
		Me._btnScan_1.TabIndex = 29
		Me._btnScan_1.Text = "Scan"
		Me._btnScan_1.UseVisualStyleBackColor = False
		Me._lblSlide_99.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_99.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_99.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_99.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_99.Location = New System.Drawing.Point(6, 16)
		Me._lblSlide_99.Name = "_lblSlide_99"
		Me._lblSlide_99.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_99.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_99.TabIndex = 153
		Me._lblSlide_98.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_98.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_98.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_98.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_98.Location = New System.Drawing.Point(6, 25)
		Me._lblSlide_98.Name = "_lblSlide_98"
		Me._lblSlide_98.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_98.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_98.TabIndex = 152
		Me._lblSlide_97.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_97.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_97.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_97.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_97.Location = New System.Drawing.Point(6, 34)
		Me._lblSlide_97.Name = "_lblSlide_97"
		Me._lblSlide_97.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_97.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_97.TabIndex = 151
		Me._lblSlide_96.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_96.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_96.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_96.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_96.Location = New System.Drawing.Point(6, 43)
		Me._lblSlide_96.Name = "_lblSlide_96"
		Me._lblSlide_96.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_96.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_96.TabIndex = 150
		Me._lblSlide_95.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_95.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_95.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_95.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_95.Location = New System.Drawing.Point(6, 52)
		Me._lblSlide_95.Name = "_lblSlide_95"
		Me._lblSlide_95.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_95.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_95.TabIndex = 149
		Me._lblSlide_94.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_94.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_94.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_94.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_94.Location = New System.Drawing.Point(6, 61)
		Me._lblSlide_94.Name = "_lblSlide_94"
		Me._lblSlide_94.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_94.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_94.TabIndex = 148
		Me._lblSlide_93.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_93.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_93.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_93.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_93.Location = New System.Drawing.Point(6, 70)
		Me._lblSlide_93.Name = "_lblSlide_93"
		Me._lblSlide_93.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_93.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_93.TabIndex = 147
		Me._lblSlide_92.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_92.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_92.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_92.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_92.Location = New System.Drawing.Point(6, 79)
		Me._lblSlide_92.Name = "_lblSlide_92"
		Me._lblSlide_92.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_92.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_92.TabIndex = 146
		Me._lblSlide_91.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_91.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_91.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_91.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_91.Location = New System.Drawing.Point(6, 87)
		Me._lblSlide_91.Name = "_lblSlide_91"
		Me._lblSlide_91.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_91.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_91.TabIndex = 145
		Me._lblSlide_90.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_90.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_90.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_90.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_90.Location = New System.Drawing.Point(6, 96)
		Me._lblSlide_90.Name = "_lblSlide_90"
		Me._lblSlide_90.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_90.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_90.TabIndex = 144
		Me._lblSlide_89.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_89.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_89.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_89.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_89.Location = New System.Drawing.Point(6, 105)
		Me._lblSlide_89.Name = "_lblSlide_89"
		Me._lblSlide_89.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_89.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_89.TabIndex = 143
		Me._lblSlide_88.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_88.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_88.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_88.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_88.Location = New System.Drawing.Point(6, 114)
		Me._lblSlide_88.Name = "_lblSlide_88"
		Me._lblSlide_88.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_88.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_88.TabIndex = 142
		Me._lblSlide_87.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_87.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_87.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_87.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_87.Location = New System.Drawing.Point(6, 123)
		Me._lblSlide_87.Name = "_lblSlide_87"
		Me._lblSlide_87.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_87.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_87.TabIndex = 141
		Me._lblSlide_86.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_86.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_86.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_86.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_86.Location = New System.Drawing.Point(6, 132)
		Me._lblSlide_86.Name = "_lblSlide_86"
		Me._lblSlide_86.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_86.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_86.TabIndex = 140
		Me._lblSlide_85.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_85.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_85.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_85.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_85.Location = New System.Drawing.Point(6, 141)
		Me._lblSlide_85.Name = "_lblSlide_85"
		Me._lblSlide_85.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_85.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_85.TabIndex = 139
		Me._lblSlide_84.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_84.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_84.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_84.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_84.Location = New System.Drawing.Point(6, 150)
		Me._lblSlide_84.Name = "_lblSlide_84"
		Me._lblSlide_84.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_84.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_84.TabIndex = 138
		Me._lblSlide_83.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_83.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_83.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_83.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_83.Location = New System.Drawing.Point(6, 159)
		Me._lblSlide_83.Name = "_lblSlide_83"
		Me._lblSlide_83.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_83.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_83.TabIndex = 137
		Me._lblSlide_82.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_82.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_82.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_82.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_82.Location = New System.Drawing.Point(6, 168)
		Me._lblSlide_82.Name = "_lblSlide_82"
		Me._lblSlide_82.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_82.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_82.TabIndex = 136
		Me._lblSlide_81.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_81.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_81.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_81.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_81.Location = New System.Drawing.Point(6, 177)
		Me._lblSlide_81.Name = "_lblSlide_81"
		Me._lblSlide_81.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_81.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_81.TabIndex = 135
		Me._lblSlide_80.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_80.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_80.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_80.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_80.Location = New System.Drawing.Point(6, 186)
		Me._lblSlide_80.Name = "_lblSlide_80"
		Me._lblSlide_80.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_80.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_80.TabIndex = 134
		Me._lblSlide_79.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_79.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_79.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_79.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_79.Location = New System.Drawing.Point(6, 195)
		Me._lblSlide_79.Name = "_lblSlide_79"
		Me._lblSlide_79.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_79.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_79.TabIndex = 133
		Me._lblSlide_78.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_78.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_78.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_78.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_78.Location = New System.Drawing.Point(6, 204)
		Me._lblSlide_78.Name = "_lblSlide_78"
		Me._lblSlide_78.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_78.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_78.TabIndex = 132
		Me._lblSlide_77.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_77.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_77.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_77.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_77.Location = New System.Drawing.Point(6, 213)
		Me._lblSlide_77.Name = "_lblSlide_77"
		Me._lblSlide_77.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_77.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_77.TabIndex = 131
		Me._lblSlide_76.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_76.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_76.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_76.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_76.Location = New System.Drawing.Point(6, 221)
		Me._lblSlide_76.Name = "_lblSlide_76"
		Me._lblSlide_76.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_76.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_76.TabIndex = 130
		Me._lblSlide_75.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_75.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_75.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_75.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_75.Location = New System.Drawing.Point(6, 230)
		Me._lblSlide_75.Name = "_lblSlide_75"
		Me._lblSlide_75.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_75.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_75.TabIndex = 129
		Me._lblSlide_74.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_74.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_74.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_74.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_74.Location = New System.Drawing.Point(6, 239)
		Me._lblSlide_74.Name = "_lblSlide_74"
		Me._lblSlide_74.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_74.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_74.TabIndex = 128
		Me._lblSlide_73.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_73.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_73.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_73.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_73.Location = New System.Drawing.Point(6, 248)
		Me._lblSlide_73.Name = "_lblSlide_73"
		Me._lblSlide_73.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_73.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_73.TabIndex = 127
		Me._lblSlide_72.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_72.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_72.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_72.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_72.Location = New System.Drawing.Point(6, 257)
		Me._lblSlide_72.Name = "_lblSlide_72"
		Me._lblSlide_72.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_72.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_72.TabIndex = 126
		Me._lblSlide_71.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_71.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_71.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_71.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_71.Location = New System.Drawing.Point(6, 266)
		Me._lblSlide_71.Name = "_lblSlide_71"
		Me._lblSlide_71.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_71.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_71.TabIndex = 125
		Me._lblSlide_70.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_70.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_70.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_70.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_70.Location = New System.Drawing.Point(6, 275)
		Me._lblSlide_70.Name = "_lblSlide_70"
		Me._lblSlide_70.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_70.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_70.TabIndex = 124
		Me._lblSlide_69.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_69.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_69.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_69.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_69.Location = New System.Drawing.Point(6, 284)
		Me._lblSlide_69.Name = "_lblSlide_69"
		Me._lblSlide_69.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_69.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_69.TabIndex = 123
		Me._lblSlide_68.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_68.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_68.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_68.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_68.Location = New System.Drawing.Point(6, 293)
		Me._lblSlide_68.Name = "_lblSlide_68"
		Me._lblSlide_68.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_68.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_68.TabIndex = 122
		Me._lblSlide_67.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_67.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_67.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_67.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_67.Location = New System.Drawing.Point(6, 302)
		Me._lblSlide_67.Name = "_lblSlide_67"
		Me._lblSlide_67.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_67.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_67.TabIndex = 121
		Me._lblSlide_66.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_66.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_66.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_66.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_66.Location = New System.Drawing.Point(6, 311)
		Me._lblSlide_66.Name = "_lblSlide_66"
		Me._lblSlide_66.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_66.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_66.TabIndex = 120
		Me._lblSlide_65.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_65.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_65.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_65.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_65.Location = New System.Drawing.Point(6, 320)
		Me._lblSlide_65.Name = "_lblSlide_65"
		Me._lblSlide_65.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_65.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_65.TabIndex = 119
		Me._lblSlide_64.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_64.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_64.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_64.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_64.Location = New System.Drawing.Point(6, 329)
		Me._lblSlide_64.Name = "_lblSlide_64"
		Me._lblSlide_64.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_64.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_64.TabIndex = 118
		Me._lblSlide_63.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_63.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_63.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_63.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_63.Location = New System.Drawing.Point(6, 338)
		Me._lblSlide_63.Name = "_lblSlide_63"
		Me._lblSlide_63.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_63.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_63.TabIndex = 117
		Me._lblSlide_62.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_62.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_62.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_62.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_62.Location = New System.Drawing.Point(6, 347)
		Me._lblSlide_62.Name = "_lblSlide_62"
		Me._lblSlide_62.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_62.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_62.TabIndex = 116
		Me._lblSlide_61.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_61.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_61.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_61.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_61.Location = New System.Drawing.Point(6, 355)
		Me._lblSlide_61.Name = "_lblSlide_61"
		Me._lblSlide_61.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_61.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_61.TabIndex = 115
		Me._lblSlide_60.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_60.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_60.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_60.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_60.Location = New System.Drawing.Point(6, 364)
		Me._lblSlide_60.Name = "_lblSlide_60"
		Me._lblSlide_60.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_60.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_60.TabIndex = 114
		Me._lblSlide_59.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_59.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_59.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_59.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_59.Location = New System.Drawing.Point(6, 373)
		Me._lblSlide_59.Name = "_lblSlide_59"
		Me._lblSlide_59.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_59.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_59.TabIndex = 113
		Me._lblSlide_58.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_58.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_58.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_58.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_58.Location = New System.Drawing.Point(6, 382)
		Me._lblSlide_58.Name = "_lblSlide_58"
		Me._lblSlide_58.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_58.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_58.TabIndex = 112
		Me._lblSlide_57.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_57.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_57.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_57.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_57.Location = New System.Drawing.Point(6, 391)
		Me._lblSlide_57.Name = "_lblSlide_57"
		Me._lblSlide_57.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_57.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_57.TabIndex = 111
		Me._lblSlide_56.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_56.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_56.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_56.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_56.Location = New System.Drawing.Point(6, 400)
		Me._lblSlide_56.Name = "_lblSlide_56"
		Me._lblSlide_56.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_56.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_56.TabIndex = 110
		Me._lblSlide_55.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_55.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_55.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_55.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_55.Location = New System.Drawing.Point(6, 409)
		Me._lblSlide_55.Name = "_lblSlide_55"
		Me._lblSlide_55.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_55.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_55.TabIndex = 109
		Me._lblSlide_54.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_54.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_54.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_54.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_54.Location = New System.Drawing.Point(6, 418)
		Me._lblSlide_54.Name = "_lblSlide_54"
		Me._lblSlide_54.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_54.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_54.TabIndex = 108
		Me._lblSlide_53.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_53.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_53.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_53.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_53.Location = New System.Drawing.Point(6, 427)
		Me._lblSlide_53.Name = "_lblSlide_53"
		Me._lblSlide_53.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_53.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_53.TabIndex = 107
		Me._lblSlide_52.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_52.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_52.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_52.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_52.Location = New System.Drawing.Point(6, 436)
		Me._lblSlide_52.Name = "_lblSlide_52"
		Me._lblSlide_52.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_52.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_52.TabIndex = 106
		Me._lblSlide_51.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_51.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_51.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_51.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_51.Location = New System.Drawing.Point(6, 445)
		Me._lblSlide_51.Name = "_lblSlide_51"
		Me._lblSlide_51.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_51.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_51.TabIndex = 105
		Me._lblSlide_50.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_50.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_50.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_50.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_50.Location = New System.Drawing.Point(6, 454)
		Me._lblSlide_50.Name = "_lblSlide_50"
		Me._lblSlide_50.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_50.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_50.TabIndex = 104
		Me._frmCassette_0.BackColor = System.Drawing.SystemColors.Control
		Me._frmCassette_0.Controls.Add(_btnScan_0)
		Me._frmCassette_0.Controls.Add(_lblSlide_49)
		Me._frmCassette_0.Controls.Add(_lblSlide_48)
		Me._frmCassette_0.Controls.Add(_lblSlide_47)
		Me._frmCassette_0.Controls.Add(_lblSlide_46)
		Me._frmCassette_0.Controls.Add(_lblSlide_45)
		Me._frmCassette_0.Controls.Add(_lblSlide_44)
		Me._frmCassette_0.Controls.Add(_lblSlide_43)
		Me._frmCassette_0.Controls.Add(_lblSlide_42)
		Me._frmCassette_0.Controls.Add(_lblSlide_41)
		Me._frmCassette_0.Controls.Add(_lblSlide_40)
		Me._frmCassette_0.Controls.Add(_lblSlide_39)
		Me._frmCassette_0.Controls.Add(_lblSlide_38)
		Me._frmCassette_0.Controls.Add(_lblSlide_37)
		Me._frmCassette_0.Controls.Add(_lblSlide_36)
		Me._frmCassette_0.Controls.Add(_lblSlide_35)
		Me._frmCassette_0.Controls.Add(_lblSlide_34)
		Me._frmCassette_0.Controls.Add(_lblSlide_33)
		Me._frmCassette_0.Controls.Add(_lblSlide_32)
		Me._frmCassette_0.Controls.Add(_lblSlide_31)
		Me._frmCassette_0.Controls.Add(_lblSlide_30)
		Me._frmCassette_0.Controls.Add(_lblSlide_29)
		Me._frmCassette_0.Controls.Add(_lblSlide_28)
		Me._frmCassette_0.Controls.Add(_lblSlide_27)
		Me._frmCassette_0.Controls.Add(_lblSlide_26)
		Me._frmCassette_0.Controls.Add(_lblSlide_25)
		Me._frmCassette_0.Controls.Add(_lblSlide_24)
		Me._frmCassette_0.Controls.Add(_lblSlide_23)
		Me._frmCassette_0.Controls.Add(_lblSlide_22)
		Me._frmCassette_0.Controls.Add(_lblSlide_21)
		Me._frmCassette_0.Controls.Add(_lblSlide_20)
		Me._frmCassette_0.Controls.Add(_lblSlide_19)
		Me._frmCassette_0.Controls.Add(_lblSlide_18)
		Me._frmCassette_0.Controls.Add(_lblSlide_17)
		Me._frmCassette_0.Controls.Add(_lblSlide_16)
		Me._frmCassette_0.Controls.Add(_lblSlide_15)
		Me._frmCassette_0.Controls.Add(_lblSlide_14)
		Me._frmCassette_0.Controls.Add(_lblSlide_13)
		Me._frmCassette_0.Controls.Add(_lblSlide_12)
		Me._frmCassette_0.Controls.Add(_lblSlide_11)
		Me._frmCassette_0.Controls.Add(_lblSlide_10)
		Me._frmCassette_0.Controls.Add(_lblSlide_9)
		Me._frmCassette_0.Controls.Add(_lblSlide_8)
		Me._frmCassette_0.Controls.Add(_lblSlide_7)
		Me._frmCassette_0.Controls.Add(_lblSlide_6)
		Me._frmCassette_0.Controls.Add(_lblSlide_5)
		Me._frmCassette_0.Controls.Add(_lblSlide_4)
		Me._frmCassette_0.Controls.Add(_lblSlide_3)
		Me._frmCassette_0.Controls.Add(_lblSlide_2)
		Me._frmCassette_0.Controls.Add(_lblSlide_1)
		Me._frmCassette_0.Controls.Add(_lblSlide_0)
		Me._frmCassette_0.Enabled = False
		Me._frmCassette_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._frmCassette_0.Location = New System.Drawing.Point(8, 20)
		Me._frmCassette_0.Name = "_frmCassette_0"
		Me._frmCassette_0.Padding = New System.Windows.Forms.Padding(0)
		Me._frmCassette_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._frmCassette_0.Size = New System.Drawing.Size(54, 501)
		Me._frmCassette_0.TabIndex = 24
		Me._frmCassette_0.TabStop = False
		Me._frmCassette_0.Tag = "0"
		Me._frmCassette_0.Text = "Cass1"
		Me._btnScan_0.BackColor = System.Drawing.SystemColors.Control
		Me._btnScan_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._btnScan_0.Enabled = False
		Me._btnScan_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._btnScan_0.Location = New System.Drawing.Point(7, 468)
		Me._btnScan_0.Name = "_btnScan_0"
		Me._btnScan_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._btnScan_0.Size = New System.Drawing.Size(40, 20)
		Me._btnScan_0.TabIndex = 27
		Me._btnScan_0.Text = "Scan"
		Me._btnScan_0.UseVisualStyleBackColor = False
		Me._lblSlide_49.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_49.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_49.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_49.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_49.Location = New System.Drawing.Point(8, 16)
		Me._lblSlide_49.Name = "_lblSlide_49"
		Me._lblSlide_49.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_49.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_49.TabIndex = 103
		Me._lblSlide_48.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_48.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_48.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_48.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_48.Location = New System.Drawing.Point(8, 25)
		Me._lblSlide_48.Name = "_lblSlide_48"
		Me._lblSlide_48.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_48.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_48.TabIndex = 102
		Me._lblSlide_47.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_47.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_47.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_47.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_47.Location = New System.Drawing.Point(8, 34)
		Me._lblSlide_47.Name = "_lblSlide_47"
		Me._lblSlide_47.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_47.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_47.TabIndex = 101
		Me._lblSlide_46.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_46.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_46.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_46.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_46.Location = New System.Drawing.Point(8, 43)
		Me._lblSlide_46.Name = "_lblSlide_46"
		Me._lblSlide_46.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_46.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_46.TabIndex = 100
		Me._lblSlide_45.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_45.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_45.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_45.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_45.Location = New System.Drawing.Point(8, 52)
		Me._lblSlide_45.Name = "_lblSlide_45"
		Me._lblSlide_45.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_45.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_45.TabIndex = 99
		Me._lblSlide_44.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_44.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_44.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_44.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_44.Location = New System.Drawing.Point(8, 61)
		Me._lblSlide_44.Name = "_lblSlide_44"
		Me._lblSlide_44.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_44.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_44.TabIndex = 98
		Me._lblSlide_43.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_43.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_43.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_43.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_43.Location = New System.Drawing.Point(8, 70)
		Me._lblSlide_43.Name = "_lblSlide_43"
		Me._lblSlide_43.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_43.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_43.TabIndex = 97
		Me._lblSlide_42.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_42.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_42.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_42.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_42.Location = New System.Drawing.Point(8, 79)
		Me._lblSlide_42.Name = "_lblSlide_42"
		Me._lblSlide_42.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_42.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_42.TabIndex = 96
		Me._lblSlide_41.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_41.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_41.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_41.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_41.Location = New System.Drawing.Point(8, 87)
		Me._lblSlide_41.Name = "_lblSlide_41"
		Me._lblSlide_41.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_41.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_41.TabIndex = 95
		Me._lblSlide_40.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_40.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_40.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_40.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_40.Location = New System.Drawing.Point(8, 96)
		Me._lblSlide_40.Name = "_lblSlide_40"
		Me._lblSlide_40.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_40.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_40.TabIndex = 94
		Me._lblSlide_39.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_39.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_39.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_39.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_39.Location = New System.Drawing.Point(8, 105)
		Me._lblSlide_39.Name = "_lblSlide_39"
		Me._lblSlide_39.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_39.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_39.TabIndex = 93
		Me._lblSlide_38.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_38.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_38.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_38.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_38.Location = New System.Drawing.Point(8, 114)
		Me._lblSlide_38.Name = "_lblSlide_38"
		Me._lblSlide_38.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_38.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_38.TabIndex = 92
		Me._lblSlide_37.BackColor = System.Drawing.SystemColors.Control
	End Sub
#End Region 
End Class
