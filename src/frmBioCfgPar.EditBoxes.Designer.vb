Partial Class frmBioCfgPar
    Inherits System.Windows.Forms.Form
#Region "Código generado por el Diseñador de Windows Forms "

    Public WithEvents lInfoEquip As System.Windows.Forms.Label
    Public WithEvents fFrame_0 As System.Windows.Forms.GroupBox
    Public WithEvents eParCfg_01 As System.Windows.Forms.TextBox
    Public WithEvents eParCfg_02 As System.Windows.Forms.TextBox
    Public WithEvents eParCfg_03 As System.Windows.Forms.TextBox
    Public WithEvents eParCfg_04 As System.Windows.Forms.TextBox
    Public WithEvents eParCfg_05 As System.Windows.Forms.TextBox
    Public WithEvents eParCfg_06 As System.Windows.Forms.TextBox
    Public WithEvents eParCfg_07 As System.Windows.Forms.TextBox
    Public WithEvents eParCfg_08 As System.Windows.Forms.TextBox
    Public WithEvents eParCfg_09 As System.Windows.Forms.TextBox
    Public WithEvents eParCfg_10 As System.Windows.Forms.TextBox
    Public WithEvents eParCfg_11 As System.Windows.Forms.TextBox
    Public WithEvents eParCfg_12 As System.Windows.Forms.TextBox
    Public WithEvents eParCfg_13 As System.Windows.Forms.TextBox
    Public WithEvents eParCfg_14 As System.Windows.Forms.TextBox
    Public WithEvents eParCfg_15 As System.Windows.Forms.TextBox
    Public WithEvents eParCfg_16 As System.Windows.Forms.TextBox
    Public WithEvents eParCfg_17 As System.Windows.Forms.TextBox
    Public WithEvents eParCfg_18 As System.Windows.Forms.TextBox
    Public WithEvents eParCfg_19 As System.Windows.Forms.TextBox
    Public WithEvents eParCfg_20 As System.Windows.Forms.TextBox
    Public WithEvents eParCfg_21 As System.Windows.Forms.TextBox
    Public WithEvents eParCfg_22 As System.Windows.Forms.TextBox
    Public WithEvents eParCfg_23 As System.Windows.Forms.TextBox
    Public WithEvents eParCfg_24 As System.Windows.Forms.TextBox
    Public WithEvents eParCfg_25 As System.Windows.Forms.TextBox
    Public WithEvents eParCfg_26 As System.Windows.Forms.TextBox
    Public WithEvents eParCfg_27 As System.Windows.Forms.TextBox
    Public WithEvents eParCfg_28 As System.Windows.Forms.TextBox
    Public WithEvents eParCfg_29 As System.Windows.Forms.TextBox
    Public WithEvents eParCfg_30 As System.Windows.Forms.TextBox
    Public WithEvents eParCfg_31 As System.Windows.Forms.TextBox
    Public WithEvents eParCfg_32 As System.Windows.Forms.TextBox
    Public WithEvents eParCfg_33 As System.Windows.Forms.TextBox
    Public WithEvents eParCfg_34 As System.Windows.Forms.TextBox
    Public WithEvents eParCfg_35 As System.Windows.Forms.TextBox
    Public WithEvents eParCfg_36 As System.Windows.Forms.TextBox
    Public WithEvents eParCfg_37 As System.Windows.Forms.TextBox
    Public WithEvents eParCfg_38 As System.Windows.Forms.TextBox
    Public WithEvents eParCfg_39 As System.Windows.Forms.TextBox
    Public WithEvents eParCfg_40 As System.Windows.Forms.TextBox
    Public WithEvents eParCfg_41 As System.Windows.Forms.TextBox
    Public WithEvents eParCfg_42 As System.Windows.Forms.TextBox
    Public WithEvents cmdSetCfg_01 As System.Windows.Forms.Button
    Public WithEvents cmdSetCfg_02 As System.Windows.Forms.Button
#End Region
End Class
