Partial Class frmLoader
    Inherits System.Windows.Forms.Form

    Public WithEvents lblStallError As System.Windows.Forms.Label
    Public WithEvents lblHallEffectError As System.Windows.Forms.Label
    Public WithEvents lblSlideSensorError As System.Windows.Forms.Label
    Public WithEvents lblCommsError As System.Windows.Forms.Label
    Public WithEvents lblCassetteNotScanned As System.Windows.Forms.Label
    Public WithEvents lblBarCodeError As System.Windows.Forms.Label
    Public WithEvents lblNotIdle As System.Windows.Forms.Label
    Public WithEvents lblNotAtLoad As System.Windows.Forms.Label
    Public WithEvents lblSlideOnStage As System.Windows.Forms.Label
    Public WithEvents lblSlideOnArm As System.Windows.Forms.Label
    Public WithEvents lblInvalidCassette As System.Windows.Forms.Label
    Public WithEvents lblInvalidSlide As System.Windows.Forms.Label
    Public WithEvents lblNotSetup As System.Windows.Forms.Label
    Public WithEvents lblNotInitialised As System.Windows.Forms.Label
    Public WithEvents lblNotConnected As System.Windows.Forms.Label
    Public WithEvents lblError As System.Windows.Forms.Label
    Public WithEvents frmStatus As System.Windows.Forms.GroupBox
    Public WithEvents btnStop As System.Windows.Forms.Button
    Public WithEvents frmStage As System.Windows.Forms.GroupBox
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents _Label1_6 As System.Windows.Forms.Label
    Public WithEvents _Label1_2 As System.Windows.Forms.Label
    Public WithEvents _Label1_1 As System.Windows.Forms.Label
    Public WithEvents _Label1_4 As System.Windows.Forms.Label
    Public WithEvents frmSlideStates As System.Windows.Forms.GroupBox
    Public WithEvents _Label1_0 As System.Windows.Forms.Label
End Class
