Partial Class frmLoader
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.lblStallError = New System.Windows.Forms.Label
		Me.lblHallEffectError = New System.Windows.Forms.Label
		Me.lblSlideSensorError = New System.Windows.Forms.Label
		Me.lblCommsError = New System.Windows.Forms.Label
		Me.lblCassetteNotScanned = New System.Windows.Forms.Label
		Me.lblBarCodeError = New System.Windows.Forms.Label
		Me.lblNotIdle = New System.Windows.Forms.Label
		Me.lblNotAtLoad = New System.Windows.Forms.Label
		Me.lblSlideOnStage = New System.Windows.Forms.Label
		Me.lblSlideOnArm = New System.Windows.Forms.Label
		Me.lblInvalidCassette = New System.Windows.Forms.Label
		Me.lblInvalidSlide = New System.Windows.Forms.Label
		Me.lblNotSetup = New System.Windows.Forms.Label
		Me.lblNotInitialised = New System.Windows.Forms.Label
		Me.lblNotConnected = New System.Windows.Forms.Label
		Me.lblLastErr = New System.Windows.Forms.Label
		Me.MainMenu1 = New System.Windows.Forms.MenuStrip()
		Me.mnuConnect = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuSoakTest = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuSoak = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuScanSoak = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuStageRaster = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuOptions = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuSingle = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuSpeed = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuSetup = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuReinitialise = New System.Windows.Forms.ToolStripMenuItem()
		Me.MechanicalSlideDetectToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.PollInMotionStatusToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuPark = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuEditINI = New System.Windows.Forms.ToolStripMenuItem()
		Me.WayPointToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.StageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuToLoad = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuToScan = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuAbout = New System.Windows.Forms.ToolStripMenuItem()
		Me.btnStep = New System.Windows.Forms.Button()
		Me.ScanSlidesTimer = New System.Windows.Forms.Timer(components)
		Me.frmCassettes = New System.Windows.Forms.GroupBox
		Me._frmCassette_3 = New System.Windows.Forms.GroupBox
		Me._btnScan_3 = New System.Windows.Forms.Button
		Me._lblSlide_199 = New System.Windows.Forms.Label
		Me._lblSlide_198 = New System.Windows.Forms.Label
		Me._lblSlide_197 = New System.Windows.Forms.Label
		Me._lblSlide_196 = New System.Windows.Forms.Label
		Me._lblSlide_195 = New System.Windows.Forms.Label
		Me._lblSlide_194 = New System.Windows.Forms.Label
		Me._lblSlide_193 = New System.Windows.Forms.Label
		Me._lblSlide_192 = New System.Windows.Forms.Label
		Me._lblSlide_191 = New System.Windows.Forms.Label
		Me._lblSlide_190 = New System.Windows.Forms.Label
		Me._lblSlide_189 = New System.Windows.Forms.Label
		Me._lblSlide_188 = New System.Windows.Forms.Label
		Me._lblSlide_187 = New System.Windows.Forms.Label
		Me._lblSlide_186 = New System.Windows.Forms.Label
		Me._lblSlide_185 = New System.Windows.Forms.Label
		Me._lblSlide_184 = New System.Windows.Forms.Label
		Me._lblSlide_183 = New System.Windows.Forms.Label
		Me._lblSlide_182 = New System.Windows.Forms.Label
		Me._lblSlide_181 = New System.Windows.Forms.Label
		Me._lblSlide_180 = New System.Windows.Forms.Label
		Me._lblSlide_179 = New System.Windows.Forms.Label
		Me._lblSlide_178 = New System.Windows.Forms.Label
		Me._lblSlide_177 = New System.Windows.Forms.Label
		Me._lblSlide_176 = New System.Windows.Forms.Label
		Me._lblSlide_175 = New System.Windows.Forms.Label
		Me._lblSlide_174 = New System.Windows.Forms.Label
		Me._lblSlide_173 = New System.Windows.Forms.Label
		Me._lblSlide_172 = New System.Windows.Forms.Label
		Me._lblSlide_171 = New System.Windows.Forms.Label
		Me._lblSlide_170 = New System.Windows.Forms.Label
		Me._lblSlide_169 = New System.Windows.Forms.Label
		Me._lblSlide_168 = New System.Windows.Forms.Label
		Me._lblSlide_167 = New System.Windows.Forms.Label
		Me._lblSlide_166 = New System.Windows.Forms.Label
		Me._lblSlide_165 = New System.Windows.Forms.Label
		Me._lblSlide_164 = New System.Windows.Forms.Label
		Me._lblSlide_163 = New System.Windows.Forms.Label
		Me._lblSlide_162 = New System.Windows.Forms.Label
		Me._lblSlide_161 = New System.Windows.Forms.Label
		Me._lblSlide_160 = New System.Windows.Forms.Label
		Me._lblSlide_159 = New System.Windows.Forms.Label
		Me._lblSlide_158 = New System.Windows.Forms.Label
		Me._lblSlide_157 = New System.Windows.Forms.Label
		Me._lblSlide_156 = New System.Windows.Forms.Label
		Me._lblSlide_155 = New System.Windows.Forms.Label
		Me._lblSlide_154 = New System.Windows.Forms.Label
		Me._lblSlide_153 = New System.Windows.Forms.Label
		Me._lblSlide_152 = New System.Windows.Forms.Label
		Me._lblSlide_151 = New System.Windows.Forms.Label
		Me._lblSlide_150 = New System.Windows.Forms.Label
		Me._frmCassette_2 = New System.Windows.Forms.GroupBox
		Me._btnScan_2 = New System.Windows.Forms.Button
		Me._lblSlide_149 = New System.Windows.Forms.Label
		Me._lblSlide_148 = New System.Windows.Forms.Label
		Me._lblSlide_147 = New System.Windows.Forms.Label
		Me._lblSlide_146 = New System.Windows.Forms.Label
		Me._lblSlide_145 = New System.Windows.Forms.Label
		Me._lblSlide_144 = New System.Windows.Forms.Label
		Me._lblSlide_143 = New System.Windows.Forms.Label
		Me._lblSlide_142 = New System.Windows.Forms.Label
		Me._lblSlide_141 = New System.Windows.Forms.Label
		Me._lblSlide_140 = New System.Windows.Forms.Label
		Me._lblSlide_139 = New System.Windows.Forms.Label
		Me._lblSlide_138 = New System.Windows.Forms.Label
		Me._lblSlide_137 = New System.Windows.Forms.Label
		Me._lblSlide_136 = New System.Windows.Forms.Label
		Me._lblSlide_135 = New System.Windows.Forms.Label
		Me._lblSlide_134 = New System.Windows.Forms.Label
		Me._lblSlide_133 = New System.Windows.Forms.Label
		Me._lblSlide_132 = New System.Windows.Forms.Label
		Me._lblSlide_131 = New System.Windows.Forms.Label
		Me._lblSlide_130 = New System.Windows.Forms.Label
		Me._lblSlide_129 = New System.Windows.Forms.Label
		Me._lblSlide_128 = New System.Windows.Forms.Label
		Me._lblSlide_127 = New System.Windows.Forms.Label
		Me._lblSlide_126 = New System.Windows.Forms.Label
		Me._lblSlide_125 = New System.Windows.Forms.Label
		Me._lblSlide_124 = New System.Windows.Forms.Label
		Me._lblSlide_123 = New System.Windows.Forms.Label
		Me._lblSlide_122 = New System.Windows.Forms.Label
		Me._lblSlide_121 = New System.Windows.Forms.Label
		Me._lblSlide_120 = New System.Windows.Forms.Label
		Me._lblSlide_119 = New System.Windows.Forms.Label
		Me._lblSlide_118 = New System.Windows.Forms.Label
		Me._lblSlide_117 = New System.Windows.Forms.Label
		Me._lblSlide_116 = New System.Windows.Forms.Label
		Me._lblSlide_115 = New System.Windows.Forms.Label
		Me._lblSlide_114 = New System.Windows.Forms.Label
		Me._lblSlide_113 = New System.Windows.Forms.Label
		Me._lblSlide_112 = New System.Windows.Forms.Label
		Me._lblSlide_111 = New System.Windows.Forms.Label
		Me._lblSlide_110 = New System.Windows.Forms.Label
		Me._lblSlide_109 = New System.Windows.Forms.Label
		Me._lblSlide_108 = New System.Windows.Forms.Label
		Me._lblSlide_107 = New System.Windows.Forms.Label
		Me._lblSlide_106 = New System.Windows.Forms.Label
		Me._lblSlide_105 = New System.Windows.Forms.Label
		Me._lblSlide_104 = New System.Windows.Forms.Label
		Me._lblSlide_103 = New System.Windows.Forms.Label
		Me._lblSlide_102 = New System.Windows.Forms.Label
		Me._lblSlide_101 = New System.Windows.Forms.Label
		Me._lblSlide_100 = New System.Windows.Forms.Label
		Me._frmCassette_1 = New System.Windows.Forms.GroupBox
		Me._btnScan_1 = New System.Windows.Forms.Button
		Me._lblSlide_99 = New System.Windows.Forms.Label
		Me._lblSlide_98 = New System.Windows.Forms.Label
		Me._lblSlide_97 = New System.Windows.Forms.Label
		Me._lblSlide_96 = New System.Windows.Forms.Label
		Me._lblSlide_95 = New System.Windows.Forms.Label
		Me._lblSlide_94 = New System.Windows.Forms.Label
		Me._lblSlide_93 = New System.Windows.Forms.Label
		Me._lblSlide_92 = New System.Windows.Forms.Label
		Me._lblSlide_91 = New System.Windows.Forms.Label
		Me._lblSlide_90 = New System.Windows.Forms.Label
		Me._lblSlide_89 = New System.Windows.Forms.Label
		Me._lblSlide_88 = New System.Windows.Forms.Label
		Me._lblSlide_87 = New System.Windows.Forms.Label
		Me._lblSlide_86 = New System.Windows.Forms.Label
		Me._lblSlide_85 = New System.Windows.Forms.Label
		Me._lblSlide_84 = New System.Windows.Forms.Label
		Me._lblSlide_83 = New System.Windows.Forms.Label
		Me._lblSlide_82 = New System.Windows.Forms.Label
		Me._lblSlide_81 = New System.Windows.Forms.Label
		Me._lblSlide_80 = New System.Windows.Forms.Label
		Me._lblSlide_79 = New System.Windows.Forms.Label
		Me._lblSlide_78 = New System.Windows.Forms.Label
		Me._lblSlide_77 = New System.Windows.Forms.Label
		Me._lblSlide_76 = New System.Windows.Forms.Label
		Me._lblSlide_75 = New System.Windows.Forms.Label
		Me._lblSlide_74 = New System.Windows.Forms.Label
		Me._lblSlide_73 = New System.Windows.Forms.Label
		Me._lblSlide_72 = New System.Windows.Forms.Label
		Me._lblSlide_71 = New System.Windows.Forms.Label
		Me._lblSlide_70 = New System.Windows.Forms.Label
		Me._lblSlide_69 = New System.Windows.Forms.Label
		Me._lblSlide_68 = New System.Windows.Forms.Label
		Me._lblSlide_67 = New System.Windows.Forms.Label
		Me._lblSlide_66 = New System.Windows.Forms.Label
		Me._lblSlide_65 = New System.Windows.Forms.Label
		Me._lblSlide_64 = New System.Windows.Forms.Label
		Me._lblSlide_63 = New System.Windows.Forms.Label
		Me._lblSlide_62 = New System.Windows.Forms.Label
		Me._lblSlide_61 = New System.Windows.Forms.Label
		Me._lblSlide_60 = New System.Windows.Forms.Label
		Me._lblSlide_59 = New System.Windows.Forms.Label
		Me._lblSlide_58 = New System.Windows.Forms.Label
		Me._lblSlide_57 = New System.Windows.Forms.Label
		Me._lblSlide_56 = New System.Windows.Forms.Label
		Me._lblSlide_55 = New System.Windows.Forms.Label
		Me._lblSlide_54 = New System.Windows.Forms.Label
		Me._lblSlide_53 = New System.Windows.Forms.Label
		Me._lblSlide_52 = New System.Windows.Forms.Label
		Me._lblSlide_51 = New System.Windows.Forms.Label
		Me._lblSlide_50 = New System.Windows.Forms.Label
		Me._frmCassette_0 = New System.Windows.Forms.GroupBox
		Me._btnScan_0 = New System.Windows.Forms.Button
		Me._lblSlide_49 = New System.Windows.Forms.Label
		Me._lblSlide_48 = New System.Windows.Forms.Label
		Me._lblSlide_47 = New System.Windows.Forms.Label
		Me._lblSlide_46 = New System.Windows.Forms.Label
		Me._lblSlide_45 = New System.Windows.Forms.Label
		Me._lblSlide_44 = New System.Windows.Forms.Label
		Me._lblSlide_43 = New System.Windows.Forms.Label
		Me._lblSlide_42 = New System.Windows.Forms.Label
		Me._lblSlide_41 = New System.Windows.Forms.Label
		Me._lblSlide_40 = New System.Windows.Forms.Label
		Me._lblSlide_39 = New System.Windows.Forms.Label
		Me._lblSlide_38 = New System.Windows.Forms.Label
		Me._lblSlide_37 = New System.Windows.Forms.Label
		Me._lblSlide_36 = New System.Windows.Forms.Label
		Me._lblSlide_35 = New System.Windows.Forms.Label
		Me._lblSlide_34 = New System.Windows.Forms.Label
		Me._lblSlide_33 = New System.Windows.Forms.Label
		Me._lblSlide_32 = New System.Windows.Forms.Label
		Me._lblSlide_31 = New System.Windows.Forms.Label
		Me._lblSlide_30 = New System.Windows.Forms.Label
		Me._lblSlide_29 = New System.Windows.Forms.Label
		Me._lblSlide_28 = New System.Windows.Forms.Label
		Me._lblSlide_27 = New System.Windows.Forms.Label
		Me._lblSlide_26 = New System.Windows.Forms.Label
		Me._lblSlide_25 = New System.Windows.Forms.Label
		Me._lblSlide_24 = New System.Windows.Forms.Label
		Me._lblSlide_23 = New System.Windows.Forms.Label
		Me._lblSlide_22 = New System.Windows.Forms.Label
		Me._lblSlide_21 = New System.Windows.Forms.Label
		Me._lblSlide_20 = New System.Windows.Forms.Label
		Me._lblSlide_19 = New System.Windows.Forms.Label
		Me._lblSlide_18 = New System.Windows.Forms.Label
		Me._lblSlide_17 = New System.Windows.Forms.Label
		Me._lblSlide_16 = New System.Windows.Forms.Label
		Me._lblSlide_15 = New System.Windows.Forms.Label
		Me._lblSlide_14 = New System.Windows.Forms.Label
		Me._lblSlide_13 = New System.Windows.Forms.Label
		Me._lblSlide_12 = New System.Windows.Forms.Label
		Me._lblSlide_11 = New System.Windows.Forms.Label
		Me._lblSlide_10 = New System.Windows.Forms.Label
		Me._lblSlide_9 = New System.Windows.Forms.Label
		Me._lblSlide_8 = New System.Windows.Forms.Label
		Me._lblSlide_7 = New System.Windows.Forms.Label
		Me._lblSlide_6 = New System.Windows.Forms.Label
		Me._lblSlide_5 = New System.Windows.Forms.Label
		Me._lblSlide_4 = New System.Windows.Forms.Label
		Me._lblSlide_3 = New System.Windows.Forms.Label
		Me._lblSlide_2 = New System.Windows.Forms.Label
		Me._lblSlide_1 = New System.Windows.Forms.Label
		Me._lblSlide_0 = New System.Windows.Forms.Label
		Me.Timer1 = New System.Windows.Forms.Timer(components)
		Me.frmArm = New System.Windows.Forms.GroupBox
		Me._lblSlide_201 = New System.Windows.Forms.Label
		Me.PollStatusFlags = New System.Windows.Forms.Timer(components)
		Me.frmStatus = New System.Windows.Forms.GroupBox
		Me.lblError = New System.Windows.Forms.Label
		Me.btnStop = New System.Windows.Forms.Button
		Me.frmStage = New System.Windows.Forms.GroupBox
		Me._lblSlide_200 = New System.Windows.Forms.Label
		Me.frmSlideStates = New System.Windows.Forms.GroupBox
		Me.Label5 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me._Label1_6 = New System.Windows.Forms.Label
		Me._Label1_2 = New System.Windows.Forms.Label
		Me._Label1_1 = New System.Windows.Forms.Label
		Me._Label1_4 = New System.Windows.Forms.Label
		Me._Label1_0 = New System.Windows.Forms.Label
		Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
		Me.panel1 = New System.Windows.Forms.ToolStripStatusLabel
		Me.panel2 = New System.Windows.Forms.ToolStripStatusLabel
		Me.panel3 = New System.Windows.Forms.ToolStripStatusLabel
		Me.panel4 = New System.Windows.Forms.ToolStripStatusLabel
		Me.panel5 = New System.Windows.Forms.ToolStripStatusLabel
		Me.MainMenu1.SuspendLayout()
		Me.frmCassettes.SuspendLayout()
		Me._frmCassette_3.SuspendLayout()
		Me._frmCassette_2.SuspendLayout()
		Me._frmCassette_1.SuspendLayout()
		Me._frmCassette_0.SuspendLayout()
		Me.frmArm.SuspendLayout()
		Me.frmStatus.SuspendLayout()
		Me.frmStage.SuspendLayout()
		Me.frmSlideStates.SuspendLayout()
		Me.StatusStrip1.SuspendLayout()
		Me.SuspendLayout()
		'
		'lblStallError
		'
		Me.lblStallError.BackColor = System.Drawing.SystemColors.Control
		Me.lblStallError.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblStallError.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStallError.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblStallError.Location = New System.Drawing.Point(8, 392)
		Me.lblStallError.Name = "lblStallError"
		Me.lblStallError.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStallError.Size = New System.Drawing.Size(120, 17)
		Me.lblStallError.TabIndex = 761
		Me.lblStallError.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.ToolTip1.SetToolTip(Me.lblStallError, "motor stall sensor status")
		'
		'lblHallEffectError
		'
		Me.lblHallEffectError.BackColor = System.Drawing.SystemColors.Control
		Me.lblHallEffectError.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblHallEffectError.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblHallEffectError.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblHallEffectError.Location = New System.Drawing.Point(8, 368)
		Me.lblHallEffectError.Name = "lblHallEffectError"
		Me.lblHallEffectError.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblHallEffectError.Size = New System.Drawing.Size(120, 17)
		Me.lblHallEffectError.TabIndex = 760
		Me.lblHallEffectError.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.ToolTip1.SetToolTip(Me.lblHallEffectError, "hall effect sensor status")
		'
		'lblSlideSensorError
		'
		Me.lblSlideSensorError.BackColor = System.Drawing.SystemColors.Control
		Me.lblSlideSensorError.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblSlideSensorError.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblSlideSensorError.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblSlideSensorError.Location = New System.Drawing.Point(8, 344)
		Me.lblSlideSensorError.Name = "lblSlideSensorError"
		Me.lblSlideSensorError.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblSlideSensorError.Size = New System.Drawing.Size(120, 17)
		Me.lblSlideSensorError.TabIndex = 759
		Me.lblSlideSensorError.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.ToolTip1.SetToolTip(Me.lblSlideSensorError, "slide detector sensor status")
		'
		'lblCommsError
		'
		Me.lblCommsError.BackColor = System.Drawing.SystemColors.Control
		Me.lblCommsError.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblCommsError.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblCommsError.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblCommsError.Location = New System.Drawing.Point(8, 320)
		Me.lblCommsError.Name = "lblCommsError"
		Me.lblCommsError.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblCommsError.Size = New System.Drawing.Size(120, 17)
		Me.lblCommsError.TabIndex = 758
		Me.lblCommsError.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.ToolTip1.SetToolTip(Me.lblCommsError, "comms status")
		'
		'lblCassetteNotScanned
		'
		Me.lblCassetteNotScanned.BackColor = System.Drawing.SystemColors.Control
		Me.lblCassetteNotScanned.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblCassetteNotScanned.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblCassetteNotScanned.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblCassetteNotScanned.Location = New System.Drawing.Point(8, 272)
		Me.lblCassetteNotScanned.Name = "lblCassetteNotScanned"
		Me.lblCassetteNotScanned.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblCassetteNotScanned.Size = New System.Drawing.Size(120, 17)
		Me.lblCassetteNotScanned.TabIndex = 22
		Me.lblCassetteNotScanned.Text = " NOT SCANNED"
		Me.lblCassetteNotScanned.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.ToolTip1.SetToolTip(Me.lblCassetteNotScanned, "Cassette Scanned Status")
		'
		'lblBarCodeError
		'
		Me.lblBarCodeError.BackColor = System.Drawing.SystemColors.Control
		Me.lblBarCodeError.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblBarCodeError.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblBarCodeError.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblBarCodeError.Location = New System.Drawing.Point(8, 296)
		Me.lblBarCodeError.Name = "lblBarCodeError"
		Me.lblBarCodeError.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblBarCodeError.Size = New System.Drawing.Size(120, 17)
		Me.lblBarCodeError.TabIndex = 21
		Me.lblBarCodeError.Text = "BARCODE ERR"
		Me.lblBarCodeError.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.ToolTip1.SetToolTip(Me.lblBarCodeError, "bar code reading status")
		'
		'lblNotIdle
		'
		Me.lblNotIdle.BackColor = System.Drawing.SystemColors.Control
		Me.lblNotIdle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblNotIdle.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblNotIdle.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblNotIdle.Location = New System.Drawing.Point(8, 128)
		Me.lblNotIdle.Name = "lblNotIdle"
		Me.lblNotIdle.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblNotIdle.Size = New System.Drawing.Size(120, 17)
		Me.lblNotIdle.TabIndex = 19
		Me.lblNotIdle.Text = "IDLE"
		Me.lblNotIdle.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.ToolTip1.SetToolTip(Me.lblNotIdle, "System Active Status")
		'
		'lblNotAtLoad
		'
		Me.lblNotAtLoad.BackColor = System.Drawing.SystemColors.Control
		Me.lblNotAtLoad.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblNotAtLoad.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblNotAtLoad.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblNotAtLoad.Location = New System.Drawing.Point(8, 152)
		Me.lblNotAtLoad.Name = "lblNotAtLoad"
		Me.lblNotAtLoad.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblNotAtLoad.Size = New System.Drawing.Size(120, 17)
		Me.lblNotAtLoad.TabIndex = 18
		Me.lblNotAtLoad.Text = "NOT AT LOAD"
		Me.lblNotAtLoad.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.ToolTip1.SetToolTip(Me.lblNotAtLoad, "Stage home position sensor status")
		'
		'lblSlideOnStage
		'
		Me.lblSlideOnStage.BackColor = System.Drawing.SystemColors.Control
		Me.lblSlideOnStage.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblSlideOnStage.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblSlideOnStage.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblSlideOnStage.Location = New System.Drawing.Point(8, 200)
		Me.lblSlideOnStage.Name = "lblSlideOnStage"
		Me.lblSlideOnStage.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblSlideOnStage.Size = New System.Drawing.Size(120, 17)
		Me.lblSlideOnStage.TabIndex = 17
		Me.lblSlideOnStage.Text = "NO SLIDE ON STAGE"
		Me.lblSlideOnStage.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.ToolTip1.SetToolTip(Me.lblSlideOnStage, "Slide on stage sensor status")
		'
		'lblSlideOnArm
		'
		Me.lblSlideOnArm.BackColor = System.Drawing.SystemColors.Control
		Me.lblSlideOnArm.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblSlideOnArm.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblSlideOnArm.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblSlideOnArm.Location = New System.Drawing.Point(8, 176)
		Me.lblSlideOnArm.Name = "lblSlideOnArm"
		Me.lblSlideOnArm.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblSlideOnArm.Size = New System.Drawing.Size(120, 17)
		Me.lblSlideOnArm.TabIndex = 16
		Me.lblSlideOnArm.Text = "SLIDE ON ARM"
		Me.lblSlideOnArm.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.ToolTip1.SetToolTip(Me.lblSlideOnArm, "slide on arm sensor status")
		'
		'lblInvalidCassette
		'
		Me.lblInvalidCassette.BackColor = System.Drawing.SystemColors.Control
		Me.lblInvalidCassette.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblInvalidCassette.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblInvalidCassette.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblInvalidCassette.Location = New System.Drawing.Point(8, 248)
		Me.lblInvalidCassette.Name = "lblInvalidCassette"
		Me.lblInvalidCassette.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblInvalidCassette.Size = New System.Drawing.Size(120, 17)
		Me.lblInvalidCassette.TabIndex = 15
		Me.lblInvalidCassette.Text = "INVALID CASSETTE"
		Me.lblInvalidCassette.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.ToolTip1.SetToolTip(Me.lblInvalidCassette, "Cassette Status")
		'
		'lblInvalidSlide
		'
		Me.lblInvalidSlide.BackColor = System.Drawing.SystemColors.Control
		Me.lblInvalidSlide.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblInvalidSlide.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblInvalidSlide.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblInvalidSlide.Location = New System.Drawing.Point(8, 224)
		Me.lblInvalidSlide.Name = "lblInvalidSlide"
		Me.lblInvalidSlide.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblInvalidSlide.Size = New System.Drawing.Size(120, 17)
		Me.lblInvalidSlide.TabIndex = 14
		Me.lblInvalidSlide.Text = "INVALID SLIDE"
		Me.lblInvalidSlide.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.ToolTip1.SetToolTip(Me.lblInvalidSlide, "Slide Status")
		'
		'lblNotSetup
		'
		Me.lblNotSetup.BackColor = System.Drawing.SystemColors.Control
		Me.lblNotSetup.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblNotSetup.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblNotSetup.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblNotSetup.Location = New System.Drawing.Point(8, 104)
		Me.lblNotSetup.Name = "lblNotSetup"
		Me.lblNotSetup.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblNotSetup.Size = New System.Drawing.Size(120, 17)
		Me.lblNotSetup.TabIndex = 13
		Me.lblNotSetup.Text = "NOT SETUP"
		Me.lblNotSetup.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.ToolTip1.SetToolTip(Me.lblNotSetup, "System Setup Status")
		'
		'lblNotInitialised
		'
		Me.lblNotInitialised.BackColor = System.Drawing.SystemColors.Control
		Me.lblNotInitialised.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblNotInitialised.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblNotInitialised.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblNotInitialised.Location = New System.Drawing.Point(8, 80)
		Me.lblNotInitialised.Name = "lblNotInitialised"
		Me.lblNotInitialised.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblNotInitialised.Size = New System.Drawing.Size(120, 17)
		Me.lblNotInitialised.TabIndex = 12
		Me.lblNotInitialised.Text = "NOT INITIALISED"
		Me.lblNotInitialised.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.ToolTip1.SetToolTip(Me.lblNotInitialised, "System Initialised Status")
		'
		'lblNotConnected
		'
		Me.lblNotConnected.BackColor = System.Drawing.SystemColors.Control
		Me.lblNotConnected.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblNotConnected.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblNotConnected.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblNotConnected.Location = New System.Drawing.Point(8, 56)
		Me.lblNotConnected.Name = "lblNotConnected"
		Me.lblNotConnected.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblNotConnected.Size = New System.Drawing.Size(120, 17)
		Me.lblNotConnected.TabIndex = 11
		Me.lblNotConnected.Text = "NOT CONNECTED"
		Me.lblNotConnected.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.ToolTip1.SetToolTip(Me.lblNotConnected, "r")
		'
		'lblLastErr
		'
		Me.lblLastErr.AutoSize = True
		Me.lblLastErr.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblLastErr.ForeColor = System.Drawing.Color.Red
		Me.lblLastErr.Location = New System.Drawing.Point(12, 585)
		Me.lblLastErr.Name = "lblLastErr"
		Me.lblLastErr.Size = New System.Drawing.Size(2, 15)
		Me.lblLastErr.TabIndex = 765
		Me.ToolTip1.SetToolTip(Me.lblLastErr, "Click to clear")
		'
		'MainMenu1
		'
		Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuConnect, Me.mnuSoakTest, Me.mnuOptions, Me.mnuEditINI, Me.WayPointToolStripMenuItem, Me.StageToolStripMenuItem, Me.mnuHelp})
		Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
		Me.MainMenu1.Name = "MainMenu1"
		Me.MainMenu1.Size = New System.Drawing.Size(499, 24)
		Me.MainMenu1.TabIndex = 763
		'
		'mnuConnect
		'
		Me.mnuConnect.Name = "mnuConnect"
		Me.mnuConnect.Size = New System.Drawing.Size(64, 20)
		Me.mnuConnect.Text = "Connect"
		'
		'mnuSoakTest
		'
		Me.mnuSoakTest.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSoak, Me.mnuScanSoak, Me.mnuStageRaster})
		Me.mnuSoakTest.Name = "mnuSoakTest"
		Me.mnuSoakTest.Size = New System.Drawing.Size(69, 20)
		Me.mnuSoakTest.Text = "Soak Test"
		'
		'mnuSoak
		'
		Me.mnuSoak.Name = "mnuSoak"
		Me.mnuSoak.Size = New System.Drawing.Size(156, 22)
		Me.mnuSoak.Text = "Start Soak"
		'
		'mnuScanSoak
		'
		Me.mnuScanSoak.Name = "mnuScanSoak"
		Me.mnuScanSoak.Size = New System.Drawing.Size(156, 22)
		Me.mnuScanSoak.Text = "Start Scan Soak"
		'
		'mnuStageRaster
		'
		Me.mnuStageRaster.Checked = True
		Me.mnuStageRaster.CheckState = System.Windows.Forms.CheckState.Checked
		Me.mnuStageRaster.Name = "mnuStageRaster"
		Me.mnuStageRaster.Size = New System.Drawing.Size(156, 22)
		Me.mnuStageRaster.Text = "Do Stage Raster"
		'
		'mnuOptions
		'
		Me.mnuOptions.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSingle, Me.mnuSpeed, Me.mnuSetup, Me.mnuReinitialise, Me.MechanicalSlideDetectToolStripMenuItem, Me.PollInMotionStatusToolStripMenuItem, Me.mnuPark})
		Me.mnuOptions.Name = "mnuOptions"
		Me.mnuOptions.Size = New System.Drawing.Size(61, 20)
		Me.mnuOptions.Text = "Options"
		'
		'mnuSingle
		'
		Me.mnuSingle.Checked = True
		Me.mnuSingle.CheckState = System.Windows.Forms.CheckState.Checked
		Me.mnuSingle.Name = "mnuSingle"
		Me.mnuSingle.Size = New System.Drawing.Size(200, 22)
		Me.mnuSingle.Text = "Single Step Enable"
		'
		'mnuSpeed
		'
		Me.mnuSpeed.Name = "mnuSpeed"
		Me.mnuSpeed.Size = New System.Drawing.Size(200, 22)
		Me.mnuSpeed.Text = "Speed"
		'
		'mnuSetup
		'
		Me.mnuSetup.Name = "mnuSetup"
		Me.mnuSetup.Size = New System.Drawing.Size(200, 22)
		Me.mnuSetup.Text = "Redo Setup"
		'
		'mnuReinitialise
		'
		Me.mnuReinitialise.Name = "mnuReinitialise"
		Me.mnuReinitialise.Size = New System.Drawing.Size(200, 22)
		Me.mnuReinitialise.Text = "ReInitialise"
		'
		'MechanicalSlideDetectToolStripMenuItem
		'
		Me.MechanicalSlideDetectToolStripMenuItem.CheckOnClick = True
		Me.MechanicalSlideDetectToolStripMenuItem.Name = "MechanicalSlideDetectToolStripMenuItem"
		Me.MechanicalSlideDetectToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
		Me.MechanicalSlideDetectToolStripMenuItem.Text = "Mechanical Slide Detect"
		'
		'PollInMotionStatusToolStripMenuItem
		'
		Me.PollInMotionStatusToolStripMenuItem.CheckOnClick = True
		Me.PollInMotionStatusToolStripMenuItem.Name = "PollInMotionStatusToolStripMenuItem"
		Me.PollInMotionStatusToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
		Me.PollInMotionStatusToolStripMenuItem.Text = "Poll InMotion Status"
		'
		'mnuPark
		'
		Me.mnuPark.CheckOnClick = True
		Me.mnuPark.Name = "mnuPark"
		Me.mnuPark.Size = New System.Drawing.Size(200, 22)
		Me.mnuPark.Text = "Park At Cassette"
		'
		'mnuEditINI
		'
		Me.mnuEditINI.Name = "mnuEditINI"
		Me.mnuEditINI.Size = New System.Drawing.Size(72, 20)
		Me.mnuEditINI.Text = "Edit Setup"
		'
		'WayPointToolStripMenuItem
		'
		Me.WayPointToolStripMenuItem.Name = "WayPointToolStripMenuItem"
		Me.WayPointToolStripMenuItem.Size = New System.Drawing.Size(68, 20)
		Me.WayPointToolStripMenuItem.Text = "wayPoint"
		'
		'StageToolStripMenuItem
		'
		Me.StageToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuToLoad, Me.mnuToScan})
		Me.StageToolStripMenuItem.Name = "StageToolStripMenuItem"
		Me.StageToolStripMenuItem.Size = New System.Drawing.Size(48, 20)
		Me.StageToolStripMenuItem.Text = "Stage"
		'
		'mnuToLoad
		'
		Me.mnuToLoad.Name = "mnuToLoad"
		Me.mnuToLoad.Size = New System.Drawing.Size(144, 22)
		Me.mnuToLoad.Text = "MoveToLoad"
		'
		'mnuToScan
		'
		Me.mnuToScan.Name = "mnuToScan"
		Me.mnuToScan.Size = New System.Drawing.Size(144, 22)
		Me.mnuToScan.Text = "MoveToScan"
		'
		'mnuHelp
		'
		Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAbout})
		Me.mnuHelp.Name = "mnuHelp"
		Me.mnuHelp.Size = New System.Drawing.Size(44, 20)
		Me.mnuHelp.Text = "Help"
		'
		'mnuAbout
		'
		Me.mnuAbout.Name = "mnuAbout"
		Me.mnuAbout.Size = New System.Drawing.Size(105, 22)
		Me.mnuAbout.Text = "about"
		'
		'btnStep
		'
		Me.btnStep.BackColor = System.Drawing.SystemColors.Control
		Me.btnStep.Cursor = System.Windows.Forms.Cursors.Default
		Me.btnStep.ForeColor = System.Drawing.SystemColors.ControlText
		Me.btnStep.Location = New System.Drawing.Point(256, 353)
		Me.btnStep.Name = "btnStep"
		Me.btnStep.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.btnStep.Size = New System.Drawing.Size(82, 33)
		Me.btnStep.TabIndex = 762
		Me.btnStep.Text = "Single Step"
		Me.btnStep.UseVisualStyleBackColor = False
		Me.btnStep.Visible = False
		'
		'ScanSlidesTimer
		'
		Me.ScanSlidesTimer.Interval = 500
		'
		'frmCassettes
		'
		Me.frmCassettes.BackColor = System.Drawing.SystemColors.Control
		Me.frmCassettes.Controls.Add(Me._frmCassette_3)
		Me.frmCassettes.Controls.Add(Me._frmCassette_2)
		Me.frmCassettes.Controls.Add(Me._frmCassette_1)
		Me.frmCassettes.Controls.Add(Me._frmCassette_0)
		Me.frmCassettes.ForeColor = System.Drawing.SystemColors.ControlText
		Me.frmCassettes.Location = New System.Drawing.Point(4, 40)
		Me.frmCassettes.Name = "frmCassettes"
		Me.frmCassettes.Padding = New System.Windows.Forms.Padding(0)
		Me.frmCassettes.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.frmCassettes.Size = New System.Drawing.Size(245, 533)
		Me.frmCassettes.TabIndex = 23
		Me.frmCassettes.TabStop = False
		Me.frmCassettes.Text = "Cassettes"
		'
		'_frmCassette_3
		'
		Me._frmCassette_3.BackColor = System.Drawing.SystemColors.Control
		Me._frmCassette_3.Controls.Add(Me._btnScan_3)
		Me._frmCassette_3.Controls.Add(Me._lblSlide_199)
		Me._frmCassette_3.Controls.Add(Me._lblSlide_198)
		Me._frmCassette_3.Controls.Add(Me._lblSlide_197)
		Me._frmCassette_3.Controls.Add(Me._lblSlide_196)
		Me._frmCassette_3.Controls.Add(Me._lblSlide_195)
		Me._frmCassette_3.Controls.Add(Me._lblSlide_194)
		Me._frmCassette_3.Controls.Add(Me._lblSlide_193)
		Me._frmCassette_3.Controls.Add(Me._lblSlide_192)
		Me._frmCassette_3.Controls.Add(Me._lblSlide_191)
		Me._frmCassette_3.Controls.Add(Me._lblSlide_190)
		Me._frmCassette_3.Controls.Add(Me._lblSlide_189)
		Me._frmCassette_3.Controls.Add(Me._lblSlide_188)
		Me._frmCassette_3.Controls.Add(Me._lblSlide_187)
		Me._frmCassette_3.Controls.Add(Me._lblSlide_186)
		Me._frmCassette_3.Controls.Add(Me._lblSlide_185)
		Me._frmCassette_3.Controls.Add(Me._lblSlide_184)
		Me._frmCassette_3.Controls.Add(Me._lblSlide_183)
		Me._frmCassette_3.Controls.Add(Me._lblSlide_182)
		Me._frmCassette_3.Controls.Add(Me._lblSlide_181)
		Me._frmCassette_3.Controls.Add(Me._lblSlide_180)
		Me._frmCassette_3.Controls.Add(Me._lblSlide_179)
		Me._frmCassette_3.Controls.Add(Me._lblSlide_178)
		Me._frmCassette_3.Controls.Add(Me._lblSlide_177)
		Me._frmCassette_3.Controls.Add(Me._lblSlide_176)
		Me._frmCassette_3.Controls.Add(Me._lblSlide_175)
		Me._frmCassette_3.Controls.Add(Me._lblSlide_174)
		Me._frmCassette_3.Controls.Add(Me._lblSlide_173)
		Me._frmCassette_3.Controls.Add(Me._lblSlide_172)
		Me._frmCassette_3.Controls.Add(Me._lblSlide_171)
		Me._frmCassette_3.Controls.Add(Me._lblSlide_170)
		Me._frmCassette_3.Controls.Add(Me._lblSlide_169)
		Me._frmCassette_3.Controls.Add(Me._lblSlide_168)
		Me._frmCassette_3.Controls.Add(Me._lblSlide_167)
		Me._frmCassette_3.Controls.Add(Me._lblSlide_166)
		Me._frmCassette_3.Controls.Add(Me._lblSlide_165)
		Me._frmCassette_3.Controls.Add(Me._lblSlide_164)
		Me._frmCassette_3.Controls.Add(Me._lblSlide_163)
		Me._frmCassette_3.Controls.Add(Me._lblSlide_162)
		Me._frmCassette_3.Controls.Add(Me._lblSlide_161)
		Me._frmCassette_3.Controls.Add(Me._lblSlide_160)
		Me._frmCassette_3.Controls.Add(Me._lblSlide_159)
		Me._frmCassette_3.Controls.Add(Me._lblSlide_158)
		Me._frmCassette_3.Controls.Add(Me._lblSlide_157)
		Me._frmCassette_3.Controls.Add(Me._lblSlide_156)
		Me._frmCassette_3.Controls.Add(Me._lblSlide_155)
		Me._frmCassette_3.Controls.Add(Me._lblSlide_154)
		Me._frmCassette_3.Controls.Add(Me._lblSlide_153)
		Me._frmCassette_3.Controls.Add(Me._lblSlide_152)
		Me._frmCassette_3.Controls.Add(Me._lblSlide_151)
		Me._frmCassette_3.Controls.Add(Me._lblSlide_150)
		Me._frmCassette_3.Enabled = False
		Me._frmCassette_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._frmCassette_3.Location = New System.Drawing.Point(179, 20)
		Me._frmCassette_3.Name = "_frmCassette_3"
		Me._frmCassette_3.Padding = New System.Windows.Forms.Padding(0)
		Me._frmCassette_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._frmCassette_3.Size = New System.Drawing.Size(54, 501)
		Me._frmCassette_3.TabIndex = 32
		Me._frmCassette_3.TabStop = False
		Me._frmCassette_3.Tag = "3"
		Me._frmCassette_3.Text = "Cass1"
		'
		'_btnScan_3
		'
		Me._btnScan_3.BackColor = System.Drawing.SystemColors.Control
		Me._btnScan_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._btnScan_3.Enabled = False
		Me._btnScan_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._btnScan_3.Location = New System.Drawing.Point(7, 468)
		Me._btnScan_3.Name = "_btnScan_3"
		Me._btnScan_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._btnScan_3.Size = New System.Drawing.Size(40, 20)
		Me._btnScan_3.TabIndex = 33
		Me._btnScan_3.Text = "Scan"
		Me._btnScan_3.UseVisualStyleBackColor = False
		'
		'_lblSlide_199
		'
		Me._lblSlide_199.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_199.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_199.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_199.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_199.Location = New System.Drawing.Point(6, 16)
		Me._lblSlide_199.Name = "_lblSlide_199"
		Me._lblSlide_199.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_199.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_199.TabIndex = 253
		'
		'_lblSlide_198
		'
		Me._lblSlide_198.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_198.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_198.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_198.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_198.Location = New System.Drawing.Point(6, 25)
		Me._lblSlide_198.Name = "_lblSlide_198"
		Me._lblSlide_198.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_198.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_198.TabIndex = 252
		'
		'_lblSlide_197
		'
		Me._lblSlide_197.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_197.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_197.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_197.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_197.Location = New System.Drawing.Point(6, 34)
		Me._lblSlide_197.Name = "_lblSlide_197"
		Me._lblSlide_197.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_197.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_197.TabIndex = 251
		'
		'_lblSlide_196
		'
		Me._lblSlide_196.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_196.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_196.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_196.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_196.Location = New System.Drawing.Point(6, 43)
		Me._lblSlide_196.Name = "_lblSlide_196"
		Me._lblSlide_196.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_196.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_196.TabIndex = 250
		'
		'_lblSlide_195
		'
		Me._lblSlide_195.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_195.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_195.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_195.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_195.Location = New System.Drawing.Point(6, 52)
		Me._lblSlide_195.Name = "_lblSlide_195"
		Me._lblSlide_195.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_195.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_195.TabIndex = 249
		'
		'_lblSlide_194
		'
		Me._lblSlide_194.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_194.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_194.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_194.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_194.Location = New System.Drawing.Point(6, 61)
		Me._lblSlide_194.Name = "_lblSlide_194"
		Me._lblSlide_194.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_194.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_194.TabIndex = 248
		'
		'_lblSlide_193
		'
		Me._lblSlide_193.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_193.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_193.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_193.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_193.Location = New System.Drawing.Point(6, 70)
		Me._lblSlide_193.Name = "_lblSlide_193"
		Me._lblSlide_193.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_193.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_193.TabIndex = 247
		'
		'_lblSlide_192
		'
		Me._lblSlide_192.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_192.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_192.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_192.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_192.Location = New System.Drawing.Point(6, 79)
		Me._lblSlide_192.Name = "_lblSlide_192"
		Me._lblSlide_192.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_192.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_192.TabIndex = 246
		'
		'_lblSlide_191
		'
		Me._lblSlide_191.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_191.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_191.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_191.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_191.Location = New System.Drawing.Point(6, 87)
		Me._lblSlide_191.Name = "_lblSlide_191"
		Me._lblSlide_191.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_191.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_191.TabIndex = 245
		'
		'_lblSlide_190
		'
		Me._lblSlide_190.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_190.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_190.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_190.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_190.Location = New System.Drawing.Point(6, 96)
		Me._lblSlide_190.Name = "_lblSlide_190"
		Me._lblSlide_190.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_190.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_190.TabIndex = 244
		'
		'_lblSlide_189
		'
		Me._lblSlide_189.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_189.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_189.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_189.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_189.Location = New System.Drawing.Point(6, 105)
		Me._lblSlide_189.Name = "_lblSlide_189"
		Me._lblSlide_189.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_189.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_189.TabIndex = 243
		'
		'_lblSlide_188
		'
		Me._lblSlide_188.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_188.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_188.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_188.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_188.Location = New System.Drawing.Point(6, 114)
		Me._lblSlide_188.Name = "_lblSlide_188"
		Me._lblSlide_188.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_188.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_188.TabIndex = 242
		'
		'_lblSlide_187
		'
		Me._lblSlide_187.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_187.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_187.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_187.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_187.Location = New System.Drawing.Point(6, 123)
		Me._lblSlide_187.Name = "_lblSlide_187"
		Me._lblSlide_187.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_187.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_187.TabIndex = 241
		'
		'_lblSlide_186
		'
		Me._lblSlide_186.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_186.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_186.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_186.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_186.Location = New System.Drawing.Point(6, 132)
		Me._lblSlide_186.Name = "_lblSlide_186"
		Me._lblSlide_186.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_186.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_186.TabIndex = 240
		'
		'_lblSlide_185
		'
		Me._lblSlide_185.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_185.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_185.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_185.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_185.Location = New System.Drawing.Point(6, 141)
		Me._lblSlide_185.Name = "_lblSlide_185"
		Me._lblSlide_185.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_185.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_185.TabIndex = 239
		'
		'_lblSlide_184
		'
		Me._lblSlide_184.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_184.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_184.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_184.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_184.Location = New System.Drawing.Point(6, 150)
		Me._lblSlide_184.Name = "_lblSlide_184"
		Me._lblSlide_184.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_184.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_184.TabIndex = 238
		'
		'_lblSlide_183
		'
		Me._lblSlide_183.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_183.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_183.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_183.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_183.Location = New System.Drawing.Point(6, 159)
		Me._lblSlide_183.Name = "_lblSlide_183"
		Me._lblSlide_183.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_183.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_183.TabIndex = 237
		'
		'_lblSlide_182
		'
		Me._lblSlide_182.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_182.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_182.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_182.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lblSlide_182.Location = New System.Drawing.Point(6, 168)
		Me._lblSlide_182.Name = "_lblSlide_182"
		Me._lblSlide_182.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lblSlide_182.Size = New System.Drawing.Size(40, 7)
		Me._lblSlide_182.TabIndex = 236
		'
		'_lblSlide_181
		'
		Me._lblSlide_181.BackColor = System.Drawing.SystemColors.Control
		Me._lblSlide_181.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me._lblSlide_181.Cursor = System.Windows.Forms.Cursors.Default
		Me._lblSlide_181.ForeColor = System.Drawing.SystemColors.ControlText
		InitializeComponentPart2()
		InitializeComponentPart3()
		InitializeComponentPart4()
	End Sub
#End Region
End Class
