Partial Class frmCALRAZOCfg
    Inherits System.Windows.Forms.Form

    Public WithEvents cmdActivateDigOut As System.Windows.Forms.Button
    Public WithEvents cLabel_03 As System.Windows.Forms.Label
    Public WithEvents cLabel_02 As System.Windows.Forms.Label
    Public WithEvents cFrame_02 As System.Windows.Forms.GroupBox
    Public WithEvents txtRF_Gan As System.Windows.Forms.TextBox
    Public WithEvents txtRF_TOut As System.Windows.Forms.TextBox
    Public WithEvents cmdReadCfgRF As System.Windows.Forms.Button
    Public WithEvents cmdWriteCfgRF As System.Windows.Forms.Button
    Public WithEvents cLabel_09 As System.Windows.Forms.Label
	Public WithEvents cLabel_10 As System.Windows.Forms.Label
	Public WithEvents cFrame_04 As System.Windows.Forms.GroupBox
    Public WithEvents _SSTab1_TabPage2 As System.Windows.Forms.TabPage
    Public WithEvents SSTab1 As System.Windows.Forms.TabControl
End Class
