' Declares part of a Windows Forms form: the constructor builds the form and its controls, Dispose
' releases the components container, and the WithEvents fields hold menu items, buttons, a timer,
' a group box and a long run of slide labels. Because the class is Partial and the fields are
' WithEvents, Handles clauses anywhere in frmLoader can attach to these controls' events, and
' assigning a new control to a field moves those handlers to it automatically.
Partial Friend Class frmLoader
    Inherits System.Windows.Forms.Form
#Region " Form Code "

    ''' <summary>
    ''' Runs the base Form constructor first so the window object exists before InitializeComponent
    ''' runs. DebuggerNonUserCode makes the debugger step over this code.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Disposing is True when called through Dispose or Close and False from the finalizer, where
    ''' managed objects such as components must not be touched.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            ' components can be Nothing when no component was added to it, so the check avoids a
            ' NullReferenceException.
            If Not components Is Nothing Then components.Dispose()
        End If
        ' The base call runs whether or not Disposing is True, so the Form still releases its
        ' window handle and child controls.
        MyBase.Dispose(Disposing)
    End Sub

    ''' <summary>
    ''' Public so code outside the form can enable, disable or check these menu entries.
    ''' </summary>
    Public WithEvents mnuConnect As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuSoak As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuStageRaster As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuSoakTest As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuSingle As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuSpeed As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuSetup As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuReinitialise As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuOptions As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuAbout As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Top-level MenuStrip, distinct from the ToolStripMenuItem fields declared above it.
    ''' </summary>
    Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
    Public WithEvents btnStep As System.Windows.Forms.Button
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handler can touch these labels
    ''' and buttons directly, but a slow handler freezes the form while it runs.
    ''' </summary>
    Public WithEvents ScanSlidesTimer As System.Windows.Forms.Timer
    ''' <summary>
    ''' _btnScan_3 and _btnScan_2 are separate fields despite the shared prefix; code cannot index
    ''' them by their number.
    ''' </summary>
    Public WithEvents _btnScan_3 As System.Windows.Forms.Button
    ''' <summary>
    ''' Fifty labels, numbered 199 down to 150, each a separate field rather than an array element,
    ''' so code reaching a slide label by number must map that number to the field itself.
    ''' </summary>
    Public WithEvents _lblSlide_199 As System.Windows.Forms.Label
    Public WithEvents _lblSlide_198 As System.Windows.Forms.Label
    Public WithEvents _lblSlide_197 As System.Windows.Forms.Label
    Public WithEvents _lblSlide_196 As System.Windows.Forms.Label
    Public WithEvents _lblSlide_195 As System.Windows.Forms.Label
    Public WithEvents _lblSlide_194 As System.Windows.Forms.Label
    Public WithEvents _lblSlide_193 As System.Windows.Forms.Label
    Public WithEvents _lblSlide_192 As System.Windows.Forms.Label
    Public WithEvents _lblSlide_191 As System.Windows.Forms.Label
    Public WithEvents _lblSlide_190 As System.Windows.Forms.Label
    Public WithEvents _lblSlide_189 As System.Windows.Forms.Label
    Public WithEvents _lblSlide_188 As System.Windows.Forms.Label
    Public WithEvents _lblSlide_187 As System.Windows.Forms.Label
    Public WithEvents _lblSlide_186 As System.Windows.Forms.Label
    Public WithEvents _lblSlide_185 As System.Windows.Forms.Label
    Public WithEvents _lblSlide_184 As System.Windows.Forms.Label
    Public WithEvents _lblSlide_183 As System.Windows.Forms.Label
    Public WithEvents _lblSlide_182 As System.Windows.Forms.Label
    Public WithEvents _lblSlide_181 As System.Windows.Forms.Label
    Public WithEvents _lblSlide_180 As System.Windows.Forms.Label
    Public WithEvents _lblSlide_179 As System.Windows.Forms.Label
    Public WithEvents _lblSlide_178 As System.Windows.Forms.Label
    Public WithEvents _lblSlide_177 As System.Windows.Forms.Label
    Public WithEvents _lblSlide_176 As System.Windows.Forms.Label
    Public WithEvents _lblSlide_175 As System.Windows.Forms.Label
    Public WithEvents _lblSlide_174 As System.Windows.Forms.Label
    Public WithEvents _lblSlide_173 As System.Windows.Forms.Label
    Public WithEvents _lblSlide_172 As System.Windows.Forms.Label
    Public WithEvents _lblSlide_171 As System.Windows.Forms.Label
    Public WithEvents _lblSlide_170 As System.Windows.Forms.Label
    Public WithEvents _lblSlide_169 As System.Windows.Forms.Label
    Public WithEvents _lblSlide_168 As System.Windows.Forms.Label
    Public WithEvents _lblSlide_167 As System.Windows.Forms.Label
    Public WithEvents _lblSlide_166 As System.Windows.Forms.Label
    Public WithEvents _lblSlide_165 As System.Windows.Forms.Label
    Public WithEvents _lblSlide_164 As System.Windows.Forms.Label
    Public WithEvents _lblSlide_163 As System.Windows.Forms.Label
    Public WithEvents _lblSlide_162 As System.Windows.Forms.Label
    Public WithEvents _lblSlide_161 As System.Windows.Forms.Label
    Public WithEvents _lblSlide_160 As System.Windows.Forms.Label
    Public WithEvents _lblSlide_159 As System.Windows.Forms.Label
    Public WithEvents _lblSlide_158 As System.Windows.Forms.Label
    Public WithEvents _lblSlide_157 As System.Windows.Forms.Label
    Public WithEvents _lblSlide_156 As System.Windows.Forms.Label
    Public WithEvents _lblSlide_155 As System.Windows.Forms.Label
    Public WithEvents _lblSlide_154 As System.Windows.Forms.Label
    Public WithEvents _lblSlide_153 As System.Windows.Forms.Label
    Public WithEvents _lblSlide_152 As System.Windows.Forms.Label
    Public WithEvents _lblSlide_151 As System.Windows.Forms.Label
    Public WithEvents _lblSlide_150 As System.Windows.Forms.Label
    ''' <summary>
    ''' GroupBox container for controls, declared between the labels and _btnScan_2.
    ''' </summary>
    Public WithEvents _frmCassette_3 As System.Windows.Forms.GroupBox
    Public WithEvents _btnScan_2 As System.Windows.Forms.Button
#End Region
End Class
