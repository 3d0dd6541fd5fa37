Partial Class frmBioCfgPar
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBioCfgPar))
        Me.lInfoEquip = New System.Windows.Forms.Label()
        Me.fFrame_0 = New System.Windows.Forms.GroupBox()
        Me.lParCfg_01 = New System.Windows.Forms.Label()
        Me.lParCfg_02 = New System.Windows.Forms.Label()
        Me.lParCfg_03 = New System.Windows.Forms.Label()
        Me.lParCfg_04 = New System.Windows.Forms.Label()
        Me.lParCfg_05 = New System.Windows.Forms.Label()
        Me.lParCfg_06 = New System.Windows.Forms.Label()
        Me.lParCfg_07 = New System.Windows.Forms.Label()
        Me.lParCfg_08 = New System.Windows.Forms.Label()
        Me.lParCfg_09 = New System.Windows.Forms.Label()
        Me.lParCfg_10 = New System.Windows.Forms.Label()
        Me.lParCfg_11 = New System.Windows.Forms.Label()
        Me.lParCfg_12 = New System.Windows.Forms.Label()
        Me.lParCfg_13 = New System.Windows.Forms.Label()
        Me.lParCfg_14 = New System.Windows.Forms.Label()
        Me.lParCfg_15 = New System.Windows.Forms.Label()
        Me.lParCfg_16 = New System.Windows.Forms.Label()
        Me.lParCfg_17 = New System.Windows.Forms.Label()
        Me.lParCfg_18 = New System.Windows.Forms.Label()
        Me.lParCfg_19 = New System.Windows.Forms.Label()
        Me.lParCfg_20 = New System.Windows.Forms.Label()
        Me.lParCfg_21 = New System.Windows.Forms.Label()
        Me.lParCfg_22 = New System.Windows.Forms.Label()
        Me.lParCfg_23 = New System.Windows.Forms.Label()
        Me.lParCfg_24 = New System.Windows.Forms.Label()
        Me.lParCfg_25 = New System.Windows.Forms.Label()
        Me.lParCfg_26 = New System.Windows.Forms.Label()
        Me.lParCfg_27 = New System.Windows.Forms.Label()
        Me.lParCfg_28 = New System.Windows.Forms.Label()
        Me.lParCfg_29 = New System.Windows.Forms.Label()
        Me.lParCfg_30 = New System.Windows.Forms.Label()
        Me.lParCfg_31 = New System.Windows.Forms.Label()
        Me.lParCfg_32 = New System.Windows.Forms.Label()
        Me.lParCfg_33 = New System.Windows.Forms.Label()
        Me.lParCfg_34 = New System.Windows.Forms.Label()
        Me.lParCfg_35 = New System.Windows.Forms.Label()
        Me.lParCfg_36 = New System.Windows.Forms.Label()
        Me.lParCfg_37 = New System.Windows.Forms.Label()
        Me.lParCfg_38 = New System.Windows.Forms.Label()
        Me.lParCfg_39 = New System.Windows.Forms.Label()
        Me.lParCfg_40 = New System.Windows.Forms.Label()
        Me.lParCfg_41 = New System.Windows.Forms.Label()
        Me.lParCfg_42 = New System.Windows.Forms.Label()
        Me.eParCfg_01 = New System.Windows.Forms.TextBox()
        Me.eParCfg_02 = New System.Windows.Forms.TextBox()
        Me.eParCfg_03 = New System.Windows.Forms.TextBox()
        Me.eParCfg_04 = New System.Windows.Forms.TextBox()
        Me.eParCfg_05 = New System.Windows.Forms.TextBox()
        Me.eParCfg_06 = New System.Windows.Forms.TextBox()
        Me.eParCfg_07 = New System.Windows.Forms.TextBox()
        Me.eParCfg_08 = New System.Windows.Forms.TextBox()
        Me.eParCfg_09 = New System.Windows.Forms.TextBox()
        Me.eParCfg_10 = New System.Windows.Forms.TextBox()
        Me.eParCfg_11 = New System.Windows.Forms.TextBox()
        Me.eParCfg_12 = New System.Windows.Forms.TextBox()
        Me.eParCfg_13 = New System.Windows.Forms.TextBox()
        Me.eParCfg_14 = New System.Windows.Forms.TextBox()
        Me.eParCfg_15 = New System.Windows.Forms.TextBox()
        Me.eParCfg_16 = New System.Windows.Forms.TextBox()
        Me.eParCfg_17 = New System.Windows.Forms.TextBox()
        Me.eParCfg_18 = New System.Windows.Forms.TextBox()
        Me.eParCfg_19 = New System.Windows.Forms.TextBox()
        Me.eParCfg_20 = New System.Windows.Forms.TextBox()
        Me.eParCfg_21 = New System.Windows.Forms.TextBox()
        Me.eParCfg_22 = New System.Windows.Forms.TextBox()
        Me.eParCfg_23 = New System.Windows.Forms.TextBox()
        Me.eParCfg_24 = New System.Windows.Forms.TextBox()
        Me.eParCfg_25 = New System.Windows.Forms.TextBox()
        Me.eParCfg_26 = New System.Windows.Forms.TextBox()
        Me.eParCfg_27 = New System.Windows.Forms.TextBox()
        Me.eParCfg_28 = New System.Windows.Forms.TextBox()
        Me.eParCfg_29 = New System.Windows.Forms.TextBox()
        Me.eParCfg_30 = New System.Windows.Forms.TextBox()
        Me.eParCfg_31 = New System.Windows.Forms.TextBox()
        Me.eParCfg_32 = New System.Windows.Forms.TextBox()
        Me.eParCfg_33 = New System.Windows.Forms.TextBox()
        Me.eParCfg_34 = New System.Windows.Forms.TextBox()
        Me.eParCfg_35 = New System.Windows.Forms.TextBox()
        Me.eParCfg_36 = New System.Windows.Forms.TextBox()
        Me.eParCfg_37 = New System.Windows.Forms.TextBox()
        Me.eParCfg_38 = New System.Windows.Forms.TextBox()
        Me.eParCfg_39 = New System.Windows.Forms.TextBox()
        Me.eParCfg_40 = New System.Windows.Forms.TextBox()
        Me.eParCfg_41 = New System.Windows.Forms.TextBox()
        Me.eParCfg_42 = New System.Windows.Forms.TextBox()
        Me.cmdSetCfg_01 = New System.Windows.Forms.Button()
        Me.cmdSetCfg_02 = New System.Windows.Forms.Button()
        Me.cmdSetCfg_03 = New System.Windows.Forms.Button()
        Me.cmdSetCfg_04 = New System.Windows.Forms.Button()
        Me.cmdSetCfg_05 = New System.Windows.Forms.Button()
        Me.cmdSetCfg_06 = New System.Windows.Forms.Button()
        Me.cmdSetCfg_07 = New System.Windows.Forms.Button()
        Me.cmdSetCfg_08 = New System.Windows.Forms.Button()
        Me.cmdSetCfg_09 = New System.Windows.Forms.Button()
        Me.cmdSetCfg_10 = New System.Windows.Forms.Button()
        Me.cmdSetCfg_11 = New System.Windows.Forms.Button()
        Me.cmdSetCfg_12 = New System.Windows.Forms.Button()
        Me.cmdSetCfg_13 = New System.Windows.Forms.Button()
        Me.cmdSetCfg_14 = New System.Windows.Forms.Button()
        Me.cmdSetCfg_15 = New System.Windows.Forms.Button()
        Me.cmdSetCfg_16 = New System.Windows.Forms.Button()
        Me.cmdSetCfg_17 = New System.Windows.Forms.Button()
        Me.cmdSetCfg_18 = New System.Windows.Forms.Button()
        Me.cmdSetCfg_19 = New System.Windows.Forms.Button()
        Me.cmdSetCfg_20 = New System.Windows.Forms.Button()
        Me.cmdSetCfg_21 = New System.Windows.Forms.Button()
        Me.cmdSetCfg_22 = New System.Windows.Forms.Button()
        Me.cmdSetCfg_23 = New System.Windows.Forms.Button()
        Me.cmdSetCfg_24 = New System.Windows.Forms.Button()
        Me.cmdSetCfg_25 = New System.Windows.Forms.Button()
        Me.cmdSetCfg_26 = New System.Windows.Forms.Button()
        Me.cmdSetCfg_27 = New System.Windows.Forms.Button()
        Me.cmdSetCfg_28 = New System.Windows.Forms.Button()
        Me.cmdSetCfg_29 = New System.Windows.Forms.Button()
        Me.cmdSetCfg_30 = New System.Windows.Forms.Button()
        Me.cmdSetCfg_31 = New System.Windows.Forms.Button()
        Me.cmdSetCfg_32 = New System.Windows.Forms.Button()
        Me.cmdSetCfg_33 = New System.Windows.Forms.Button()
        Me.cmdSetCfg_34 = New System.Windows.Forms.Button()
        Me.cmdSetCfg_35 = New System.Windows.Forms.Button()
        Me.cmdSetCfg_36 = New System.Windows.Forms.Button()
        Me.cmdSetCfg_37 = New System.Windows.Forms.Button()
        Me.cmdSetCfg_38 = New System.Windows.Forms.Button()
        Me.cmdSetCfg_39 = New System.Windows.Forms.Button()
        Me.cmdSetCfg_40 = New System.Windows.Forms.Button()
        Me.cmdSetCfg_41 = New System.Windows.Forms.Button()
        Me.cmdSetCfg_42 = New System.Windows.Forms.Button()
        Me.cmdFacCfg = New System.Windows.Forms.Button()
        Me.cmdGetCfg = New System.Windows.Forms.Button()
        Me.fFrame_1 = New System.Windows.Forms.GroupBox()
        Me.eParCfgNet_18 = New System.Windows.Forms.TextBox()
        Me.cmdSetCfgNet_18 = New System.Windows.Forms.Button()
        Me.lParCfgNet_18 = New System.Windows.Forms.Label()
        Me.cmdGetCfgNet = New System.Windows.Forms.Button()
        Me.cmdSetCfgNet_1 = New System.Windows.Forms.Button()
        Me.eParCfgNet_1 = New System.Windows.Forms.TextBox()
        Me.eParCfgNet_2 = New System.Windows.Forms.TextBox()
        Me.cmdSetCfgNet_2 = New System.Windows.Forms.Button()
        Me.eParCfgNet_3 = New System.Windows.Forms.TextBox()
        Me.cmdSetCfgNet_3 = New System.Windows.Forms.Button()
        Me.eParCfgNet_4 = New System.Windows.Forms.TextBox()
        Me.cmdSetCfgNet_4 = New System.Windows.Forms.Button()
        Me.eParCfgNet_5 = New System.Windows.Forms.TextBox()
        Me.cmdSetCfgNet_5 = New System.Windows.Forms.Button()
        Me.eParCfgNet_6 = New System.Windows.Forms.TextBox()
        Me.cmdSetCfgNet_6 = New System.Windows.Forms.Button()
        Me.eParCfgNet_7 = New System.Windows.Forms.TextBox()
        Me.cmdSetCfgNet_7 = New System.Windows.Forms.Button()
        Me.eParCfgNet_8 = New System.Windows.Forms.TextBox()
        Me.cmdSetCfgNet_8 = New System.Windows.Forms.Button()
        Me.eParCfgNet_9 = New System.Windows.Forms.TextBox()
        Me.cmdSetCfgNet_9 = New System.Windows.Forms.Button()
        Me.eParCfgNet_10 = New System.Windows.Forms.TextBox()
        Me.cmdSetCfgNet_10 = New System.Windows.Forms.Button()
        Me.eParCfgNet_11 = New System.Windows.Forms.TextBox()
        Me.cmdSetCfgNet_11 = New System.Windows.Forms.Button()
        Me.eParCfgNet_12 = New System.Windows.Forms.TextBox()
        Me.cmdSetCfgNet_12 = New System.Windows.Forms.Button()
        Me.eParCfgNet_13 = New System.Windows.Forms.TextBox()
        Me.cmdSetCfgNet_13 = New System.Windows.Forms.Button()
        Me.eParCfgNet_14 = New System.Windows.Forms.TextBox()
        Me.cmdSetCfgNet_14 = New System.Windows.Forms.Button()
        Me.eParCfgNet_15 = New System.Windows.Forms.TextBox()
        Me.cmdSetCfgNet_15 = New System.Windows.Forms.Button()
        Me.cmdFacCfgNet = New System.Windows.Forms.Button()
        Me.cmdSetCfgNet_16 = New System.Windows.Forms.Button()
        Me.eParCfgNet_16 = New System.Windows.Forms.TextBox()
        Me.eParCfgNet_17 = New System.Windows.Forms.TextBox()
        Me.cmdSetCfgNet_17 = New System.Windows.Forms.Button()
        Me.lParCfgNet_1 = New System.Windows.Forms.Label()
        Me.lParCfgNet_2 = New System.Windows.Forms.Label()
        Me.lParCfgNet_3 = New System.Windows.Forms.Label()
        Me.lParCfgNet_4 = New System.Windows.Forms.Label()
        Me.lParCfgNet_5 = New System.Windows.Forms.Label()
        Me.lParCfgNet_6 = New System.Windows.Forms.Label()
        Me.lParCfgNet_7 = New System.Windows.Forms.Label()
        Me.lParCfgNet_8 = New System.Windows.Forms.Label()
        Me.lParCfgNet_9 = New System.Windows.Forms.Label()
        Me.lParCfgNet_10 = New System.Windows.Forms.Label()
        Me.lParCfgNet_11 = New System.Windows.Forms.Label()
        Me.lParCfgNet_12 = New System.Windows.Forms.Label()
        Me.lParCfgNet_13 = New System.Windows.Forms.Label()
        Me.lParCfgNet_14 = New System.Windows.Forms.Label()
        Me.lParCfgNet_15 = New System.Windows.Forms.Label()
        Me.lParCfgNet_16 = New System.Windows.Forms.Label()
        Me.lParCfgNet_17 = New System.Windows.Forms.Label()
        Me.cmdApplyCfg = New System.Windows.Forms.Button()
        Me.fFrame_0.SuspendLayout()
        Me.fFrame_1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lInfoEquip
        '
        Me.lInfoEquip.BackColor = System.Drawing.SystemColors.Control
        Me.lInfoEquip.Cursor = System.Windows.Forms.Cursors.Default
        Me.lInfoEquip.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lInfoEquip.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lInfoEquip.Location = New System.Drawing.Point(188, 6)
        Me.lInfoEquip.Name = "lInfoEquip"
        Me.lInfoEquip.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lInfoEquip.Size = New System.Drawing.Size(313, 17)
        Me.lInfoEquip.TabIndex = 193
        Me.lInfoEquip.Text = "----"
        Me.lInfoEquip.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'fFrame_0
        '
        Me.fFrame_0.BackColor = System.Drawing.SystemColors.Control
        Me.fFrame_0.Controls.Add(Me.lParCfg_01)
        Me.fFrame_0.Controls.Add(Me.lParCfg_02)
        Me.fFrame_0.Controls.Add(Me.lParCfg_03)
        Me.fFrame_0.Controls.Add(Me.lParCfg_04)
        Me.fFrame_0.Controls.Add(Me.lParCfg_05)
        Me.fFrame_0.Controls.Add(Me.lParCfg_06)
        Me.fFrame_0.Controls.Add(Me.lParCfg_07)
        Me.fFrame_0.Controls.Add(Me.lParCfg_08)
        Me.fFrame_0.Controls.Add(Me.lParCfg_09)
        Me.fFrame_0.Controls.Add(Me.lParCfg_10)
        Me.fFrame_0.Controls.Add(Me.lParCfg_11)
        Me.fFrame_0.Controls.Add(Me.lParCfg_12)
        Me.fFrame_0.Controls.Add(Me.lParCfg_13)
        Me.fFrame_0.Controls.Add(Me.lParCfg_14)
        Me.fFrame_0.Controls.Add(Me.lParCfg_15)
        Me.fFrame_0.Controls.Add(Me.lParCfg_16)
        Me.fFrame_0.Controls.Add(Me.lParCfg_17)
        Me.fFrame_0.Controls.Add(Me.lParCfg_18)
        Me.fFrame_0.Controls.Add(Me.lParCfg_19)
        Me.fFrame_0.Controls.Add(Me.lParCfg_20)
        Me.fFrame_0.Controls.Add(Me.lParCfg_21)
        Me.fFrame_0.Controls.Add(Me.lParCfg_22)
        Me.fFrame_0.Controls.Add(Me.lParCfg_23)
        Me.fFrame_0.Controls.Add(Me.lParCfg_24)
        Me.fFrame_0.Controls.Add(Me.lParCfg_25)
        Me.fFrame_0.Controls.Add(Me.lParCfg_26)
        Me.fFrame_0.Controls.Add(Me.lParCfg_27)
        Me.fFrame_0.Controls.Add(Me.lParCfg_28)
        Me.fFrame_0.Controls.Add(Me.lParCfg_29)
        Me.fFrame_0.Controls.Add(Me.lParCfg_30)
        Me.fFrame_0.Controls.Add(Me.lParCfg_31)
        Me.fFrame_0.Controls.Add(Me.lParCfg_32)
        Me.fFrame_0.Controls.Add(Me.lParCfg_33)
        Me.fFrame_0.Controls.Add(Me.lParCfg_34)
        Me.fFrame_0.Controls.Add(Me.lParCfg_35)
        Me.fFrame_0.Controls.Add(Me.lParCfg_36)
        Me.fFrame_0.Controls.Add(Me.lParCfg_37)
        Me.fFrame_0.Controls.Add(Me.lParCfg_38)
        Me.fFrame_0.Controls.Add(Me.lParCfg_39)
        Me.fFrame_0.Controls.Add(Me.lParCfg_40)
        Me.fFrame_0.Controls.Add(Me.lParCfg_41)
        Me.fFrame_0.Controls.Add(Me.lParCfg_42)
        Me.fFrame_0.Controls.Add(Me.eParCfg_01)
        Me.fFrame_0.Controls.Add(Me.eParCfg_02)
        Me.fFrame_0.Controls.Add(Me.eParCfg_03)
        Me.fFrame_0.Controls.Add(Me.eParCfg_04)
        Me.fFrame_0.Controls.Add(Me.eParCfg_05)
        Me.fFrame_0.Controls.Add(Me.eParCfg_06)
        Me.fFrame_0.Controls.Add(Me.eParCfg_07)
        Me.fFrame_0.Controls.Add(Me.eParCfg_08)
        Me.fFrame_0.Controls.Add(Me.eParCfg_09)
        Me.fFrame_0.Controls.Add(Me.eParCfg_10)
        Me.fFrame_0.Controls.Add(Me.eParCfg_11)
        Me.fFrame_0.Controls.Add(Me.eParCfg_12)
        Me.fFrame_0.Controls.Add(Me.eParCfg_13)
        Me.fFrame_0.Controls.Add(Me.eParCfg_14)
        Me.fFrame_0.Controls.Add(Me.eParCfg_15)
        Me.fFrame_0.Controls.Add(Me.eParCfg_16)
        Me.fFrame_0.Controls.Add(Me.eParCfg_17)
        Me.fFrame_0.Controls.Add(Me.eParCfg_18)
        Me.fFrame_0.Controls.Add(Me.eParCfg_19)
        Me.fFrame_0.Controls.Add(Me.eParCfg_20)
        Me.fFrame_0.Controls.Add(Me.eParCfg_21)
        Me.fFrame_0.Controls.Add(Me.eParCfg_22)
        Me.fFrame_0.Controls.Add(Me.eParCfg_23)
        Me.fFrame_0.Controls.Add(Me.eParCfg_24)
        Me.fFrame_0.Controls.Add(Me.eParCfg_25)
        Me.fFrame_0.Controls.Add(Me.eParCfg_26)
        Me.fFrame_0.Controls.Add(Me.eParCfg_27)
        Me.fFrame_0.Controls.Add(Me.eParCfg_28)
        Me.fFrame_0.Controls.Add(Me.eParCfg_29)
        Me.fFrame_0.Controls.Add(Me.eParCfg_30)
        Me.fFrame_0.Controls.Add(Me.eParCfg_31)
        Me.fFrame_0.Controls.Add(Me.eParCfg_32)
        Me.fFrame_0.Controls.Add(Me.eParCfg_33)
        Me.fFrame_0.Controls.Add(Me.eParCfg_34)
        Me.fFrame_0.Controls.Add(Me.eParCfg_35)
        Me.fFrame_0.Controls.Add(Me.eParCfg_36)
        Me.fFrame_0.Controls.Add(Me.eParCfg_37)
        Me.fFrame_0.Controls.Add(Me.eParCfg_38)
        Me.fFrame_0.Controls.Add(Me.eParCfg_39)
        Me.fFrame_0.Controls.Add(Me.eParCfg_40)
        Me.fFrame_0.Controls.Add(Me.eParCfg_41)
        Me.fFrame_0.Controls.Add(Me.eParCfg_42)
        Me.fFrame_0.Controls.Add(Me.cmdSetCfg_01)
        Me.fFrame_0.Controls.Add(Me.cmdSetCfg_02)
        Me.fFrame_0.Controls.Add(Me.cmdSetCfg_03)
        Me.fFrame_0.Controls.Add(Me.cmdSetCfg_04)
        Me.fFrame_0.Controls.Add(Me.cmdSetCfg_05)
        Me.fFrame_0.Controls.Add(Me.cmdSetCfg_06)
        Me.fFrame_0.Controls.Add(Me.cmdSetCfg_07)
        Me.fFrame_0.Controls.Add(Me.cmdSetCfg_08)
        Me.fFrame_0.Controls.Add(Me.cmdSetCfg_09)
        Me.fFrame_0.Controls.Add(Me.cmdSetCfg_10)
        Me.fFrame_0.Controls.Add(Me.cmdSetCfg_11)
        Me.fFrame_0.Controls.Add(Me.cmdSetCfg_12)
        Me.fFrame_0.Controls.Add(Me.cmdSetCfg_13)
        Me.fFrame_0.Controls.Add(Me.cmdSetCfg_14)
        Me.fFrame_0.Controls.Add(Me.cmdSetCfg_15)
        Me.fFrame_0.Controls.Add(Me.cmdSetCfg_16)
        Me.fFrame_0.Controls.Add(Me.cmdSetCfg_17)
        Me.fFrame_0.Controls.Add(Me.cmdSetCfg_18)
        Me.fFrame_0.Controls.Add(Me.cmdSetCfg_19)
        Me.fFrame_0.Controls.Add(Me.cmdSetCfg_20)
        Me.fFrame_0.Controls.Add(Me.cmdSetCfg_21)
        Me.fFrame_0.Controls.Add(Me.cmdSetCfg_22)
        Me.fFrame_0.Controls.Add(Me.cmdSetCfg_23)
        Me.fFrame_0.Controls.Add(Me.cmdSetCfg_24)
        Me.fFrame_0.Controls.Add(Me.cmdSetCfg_25)
        Me.fFrame_0.Controls.Add(Me.cmdSetCfg_26)
        Me.fFrame_0.Controls.Add(Me.cmdSetCfg_27)
        Me.fFrame_0.Controls.Add(Me.cmdSetCfg_28)
        Me.fFrame_0.Controls.Add(Me.cmdSetCfg_29)
        Me.fFrame_0.Controls.Add(Me.cmdSetCfg_30)
        Me.fFrame_0.Controls.Add(Me.cmdSetCfg_31)
        Me.fFrame_0.Controls.Add(Me.cmdSetCfg_32)
        Me.fFrame_0.Controls.Add(Me.cmdSetCfg_33)
        Me.fFrame_0.Controls.Add(Me.cmdSetCfg_34)
        Me.fFrame_0.Controls.Add(Me.cmdSetCfg_35)
        Me.fFrame_0.Controls.Add(Me.cmdSetCfg_36)
        Me.fFrame_0.Controls.Add(Me.cmdSetCfg_37)
        Me.fFrame_0.Controls.Add(Me.cmdSetCfg_38)
        Me.fFrame_0.Controls.Add(Me.cmdSetCfg_39)
        Me.fFrame_0.Controls.Add(Me.cmdSetCfg_40)
        Me.fFrame_0.Controls.Add(Me.cmdSetCfg_41)
        Me.fFrame_0.Controls.Add(Me.cmdSetCfg_42)
        Me.fFrame_0.Controls.Add(Me.cmdFacCfg)
        Me.fFrame_0.Controls.Add(Me.cmdGetCfg)
        Me.fFrame_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fFrame_0.Location = New System.Drawing.Point(12, 28)
        Me.fFrame_0.Name = "fFrame_0"
        Me.fFrame_0.Padding = New System.Windows.Forms.Padding(0)
        Me.fFrame_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fFrame_0.Size = New System.Drawing.Size(337, 501)
        Me.fFrame_0.TabIndex = 0
        Me.fFrame_0.TabStop = False
        Me.fFrame_0.Text = "Parámetros de Configuración"
        '
        'lParCfg_01
        '
        Me.lParCfg_01.BackColor = System.Drawing.SystemColors.Control
        Me.lParCfg_01.Cursor = System.Windows.Forms.Cursors.Default
        Me.lParCfg_01.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lParCfg_01.Location = New System.Drawing.Point(16, 26)
        Me.lParCfg_01.Name = "lParCfg_01"
        Me.lParCfg_01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lParCfg_01.Size = New System.Drawing.Size(71, 17)
        Me.lParCfg_01.TabIndex = 113
        Me.lParCfg_01.Text = "B1.----:"
        '
        'lParCfg_02
        '
        Me.lParCfg_02.BackColor = System.Drawing.SystemColors.Control
        Me.lParCfg_02.Cursor = System.Windows.Forms.Cursors.Default
        Me.lParCfg_02.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lParCfg_02.Location = New System.Drawing.Point(16, 45)
        Me.lParCfg_02.Name = "lParCfg_02"
        Me.lParCfg_02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lParCfg_02.Size = New System.Drawing.Size(71, 17)
        Me.lParCfg_02.TabIndex = 114
        Me.lParCfg_02.Text = "B2.----:"
        '
        'lParCfg_03
        '
        Me.lParCfg_03.BackColor = System.Drawing.SystemColors.Control
        Me.lParCfg_03.Cursor = System.Windows.Forms.Cursors.Default
        Me.lParCfg_03.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lParCfg_03.Location = New System.Drawing.Point(16, 64)
        Me.lParCfg_03.Name = "lParCfg_03"
        Me.lParCfg_03.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lParCfg_03.Size = New System.Drawing.Size(71, 17)
        Me.lParCfg_03.TabIndex = 115
        Me.lParCfg_03.Text = "B3.----:"
        '
        'lParCfg_04
        '
        Me.lParCfg_04.BackColor = System.Drawing.SystemColors.Control
        Me.lParCfg_04.Cursor = System.Windows.Forms.Cursors.Default
        Me.lParCfg_04.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lParCfg_04.Location = New System.Drawing.Point(16, 83)
        Me.lParCfg_04.Name = "lParCfg_04"
        Me.lParCfg_04.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lParCfg_04.Size = New System.Drawing.Size(71, 17)
        Me.lParCfg_04.TabIndex = 116
        Me.lParCfg_04.Text = "B4.----:"
        '
        'lParCfg_05
        '
        Me.lParCfg_05.BackColor = System.Drawing.SystemColors.Control
        Me.lParCfg_05.Cursor = System.Windows.Forms.Cursors.Default
        Me.lParCfg_05.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lParCfg_05.Location = New System.Drawing.Point(16, 102)
        Me.lParCfg_05.Name = "lParCfg_05"
        Me.lParCfg_05.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lParCfg_05.Size = New System.Drawing.Size(71, 17)
        Me.lParCfg_05.TabIndex = 117
        Me.lParCfg_05.Text = "B5.----:"
        '
        'lParCfg_06
        '
        Me.lParCfg_06.BackColor = System.Drawing.SystemColors.Control
        Me.lParCfg_06.Cursor = System.Windows.Forms.Cursors.Default
        Me.lParCfg_06.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lParCfg_06.Location = New System.Drawing.Point(16, 121)
        Me.lParCfg_06.Name = "lParCfg_06"
        Me.lParCfg_06.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lParCfg_06.Size = New System.Drawing.Size(71, 17)
        Me.lParCfg_06.TabIndex = 118
        Me.lParCfg_06.Text = "B6.----:"
        '
        'lParCfg_07
        '
        Me.lParCfg_07.BackColor = System.Drawing.SystemColors.Control
        Me.lParCfg_07.Cursor = System.Windows.Forms.Cursors.Default
        Me.lParCfg_07.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lParCfg_07.Location = New System.Drawing.Point(16, 140)
        Me.lParCfg_07.Name = "lParCfg_07"
        Me.lParCfg_07.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lParCfg_07.Size = New System.Drawing.Size(71, 17)
        Me.lParCfg_07.TabIndex = 119
        Me.lParCfg_07.Text = "B7.----:"
        '
        'lParCfg_08
        '
        Me.lParCfg_08.BackColor = System.Drawing.SystemColors.Control
        Me.lParCfg_08.Cursor = System.Windows.Forms.Cursors.Default
        Me.lParCfg_08.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lParCfg_08.Location = New System.Drawing.Point(16, 159)
        Me.lParCfg_08.Name = "lParCfg_08"
        Me.lParCfg_08.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lParCfg_08.Size = New System.Drawing.Size(71, 17)
        Me.lParCfg_08.TabIndex = 120
        Me.lParCfg_08.Text = "B8. ----:"
        '
        'lParCfg_09
        '
        Me.lParCfg_09.BackColor = System.Drawing.SystemColors.Control
        Me.lParCfg_09.Cursor = System.Windows.Forms.Cursors.Default
        Me.lParCfg_09.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lParCfg_09.Location = New System.Drawing.Point(16, 178)
        Me.lParCfg_09.Name = "lParCfg_09"
        Me.lParCfg_09.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lParCfg_09.Size = New System.Drawing.Size(71, 17)
        Me.lParCfg_09.TabIndex = 121
        Me.lParCfg_09.Text = "B9. ----:"
        '
        'lParCfg_10
        '
        Me.lParCfg_10.BackColor = System.Drawing.SystemColors.Control
        Me.lParCfg_10.Cursor = System.Windows.Forms.Cursors.Default
        Me.lParCfg_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lParCfg_10.Location = New System.Drawing.Point(16, 197)
        Me.lParCfg_10.Name = "lParCfg_10"
        Me.lParCfg_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lParCfg_10.Size = New System.Drawing.Size(71, 17)
        Me.lParCfg_10.TabIndex = 122
        Me.lParCfg_10.Text = "B10. ----:"
        '
        'lParCfg_11
        '
        Me.lParCfg_11.BackColor = System.Drawing.SystemColors.Control
        Me.lParCfg_11.Cursor = System.Windows.Forms.Cursors.Default
        Me.lParCfg_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lParCfg_11.Location = New System.Drawing.Point(16, 216)
        Me.lParCfg_11.Name = "lParCfg_11"
        Me.lParCfg_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lParCfg_11.Size = New System.Drawing.Size(71, 17)
        Me.lParCfg_11.TabIndex = 112
        Me.lParCfg_11.Text = "B11. ----:"
        '
        'lParCfg_12
        '
        Me.lParCfg_12.BackColor = System.Drawing.SystemColors.Control
        Me.lParCfg_12.Cursor = System.Windows.Forms.Cursors.Default
        Me.lParCfg_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lParCfg_12.Location = New System.Drawing.Point(16, 235)
        Me.lParCfg_12.Name = "lParCfg_12"
        Me.lParCfg_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lParCfg_12.Size = New System.Drawing.Size(71, 17)
        Me.lParCfg_12.TabIndex = 111
        Me.lParCfg_12.Text = "B12. ----:"
        '
        'lParCfg_13
        '
        Me.lParCfg_13.BackColor = System.Drawing.SystemColors.Control
        Me.lParCfg_13.Cursor = System.Windows.Forms.Cursors.Default
        Me.lParCfg_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lParCfg_13.Location = New System.Drawing.Point(16, 254)
        Me.lParCfg_13.Name = "lParCfg_13"
        Me.lParCfg_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lParCfg_13.Size = New System.Drawing.Size(71, 17)
        Me.lParCfg_13.TabIndex = 110
        Me.lParCfg_13.Text = "B13. ----:"
        '
        'lParCfg_14
        '
        Me.lParCfg_14.BackColor = System.Drawing.SystemColors.Control
        Me.lParCfg_14.Cursor = System.Windows.Forms.Cursors.Default
        Me.lParCfg_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lParCfg_14.Location = New System.Drawing.Point(16, 273)
        Me.lParCfg_14.Name = "lParCfg_14"
        Me.lParCfg_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lParCfg_14.Size = New System.Drawing.Size(71, 17)
        Me.lParCfg_14.TabIndex = 109
        Me.lParCfg_14.Text = "B14.----:"
        '
        'lParCfg_15
        '
        Me.lParCfg_15.BackColor = System.Drawing.SystemColors.Control
        Me.lParCfg_15.Cursor = System.Windows.Forms.Cursors.Default
        Me.lParCfg_15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lParCfg_15.Location = New System.Drawing.Point(16, 292)
        Me.lParCfg_15.Name = "lParCfg_15"
        Me.lParCfg_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lParCfg_15.Size = New System.Drawing.Size(71, 17)
        Me.lParCfg_15.TabIndex = 108
        Me.lParCfg_15.Text = "B15.----:"
        '
        'lParCfg_16
        '
        Me.lParCfg_16.BackColor = System.Drawing.SystemColors.Control
        Me.lParCfg_16.Cursor = System.Windows.Forms.Cursors.Default
        Me.lParCfg_16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lParCfg_16.Location = New System.Drawing.Point(16, 311)
        Me.lParCfg_16.Name = "lParCfg_16"
        Me.lParCfg_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lParCfg_16.Size = New System.Drawing.Size(71, 17)
        Me.lParCfg_16.TabIndex = 107
        Me.lParCfg_16.Text = "B16.----:"
        '
        'lParCfg_17
        '
        Me.lParCfg_17.BackColor = System.Drawing.SystemColors.Control
        Me.lParCfg_17.Cursor = System.Windows.Forms.Cursors.Default
        Me.lParCfg_17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lParCfg_17.Location = New System.Drawing.Point(16, 330)
        Me.lParCfg_17.Name = "lParCfg_17"
        Me.lParCfg_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lParCfg_17.Size = New System.Drawing.Size(71, 17)
        Me.lParCfg_17.TabIndex = 106
        Me.lParCfg_17.Text = "B17.----:"
        '
        'lParCfg_18
        '
        Me.lParCfg_18.BackColor = System.Drawing.SystemColors.Control
        Me.lParCfg_18.Cursor = System.Windows.Forms.Cursors.Default
        Me.lParCfg_18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lParCfg_18.Location = New System.Drawing.Point(16, 349)
        Me.lParCfg_18.Name = "lParCfg_18"
        Me.lParCfg_18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lParCfg_18.Size = New System.Drawing.Size(71, 17)
        Me.lParCfg_18.TabIndex = 105
        Me.lParCfg_18.Text = "B18.----:"
        '
        'lParCfg_19
        '
        Me.lParCfg_19.BackColor = System.Drawing.SystemColors.Control
        Me.lParCfg_19.Cursor = System.Windows.Forms.Cursors.Default
        Me.lParCfg_19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lParCfg_19.Location = New System.Drawing.Point(16, 368)
        Me.lParCfg_19.Name = "lParCfg_19"
        Me.lParCfg_19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lParCfg_19.Size = New System.Drawing.Size(71, 17)
        Me.lParCfg_19.TabIndex = 104
        Me.lParCfg_19.Text = "B19.----:"
        '
        'lParCfg_20
        '
        Me.lParCfg_20.BackColor = System.Drawing.SystemColors.Control
        Me.lParCfg_20.Cursor = System.Windows.Forms.Cursors.Default
        Me.lParCfg_20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lParCfg_20.Location = New System.Drawing.Point(16, 387)
        Me.lParCfg_20.Name = "lParCfg_20"
        Me.lParCfg_20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lParCfg_20.Size = New System.Drawing.Size(71, 17)
        Me.lParCfg_20.TabIndex = 103
        Me.lParCfg_20.Text = "B20.----:"
        '
        'lParCfg_21
        '
        Me.lParCfg_21.BackColor = System.Drawing.SystemColors.Control
        Me.lParCfg_21.Cursor = System.Windows.Forms.Cursors.Default
        Me.lParCfg_21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lParCfg_21.Location = New System.Drawing.Point(16, 405)
        Me.lParCfg_21.Name = "lParCfg_21"
        Me.lParCfg_21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lParCfg_21.Size = New System.Drawing.Size(71, 17)
        Me.lParCfg_21.TabIndex = 102
        Me.lParCfg_21.Text = "B21. ----:"
        '
        'lParCfg_22
        '
        Me.lParCfg_22.BackColor = System.Drawing.SystemColors.Control
        Me.lParCfg_22.Cursor = System.Windows.Forms.Cursors.Default
        Me.lParCfg_22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lParCfg_22.Location = New System.Drawing.Point(172, 26)
        Me.lParCfg_22.Name = "lParCfg_22"
        Me.lParCfg_22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lParCfg_22.Size = New System.Drawing.Size(71, 17)
        Me.lParCfg_22.TabIndex = 176
        Me.lParCfg_22.Text = "B22.----:"
        '
        'lParCfg_23
        '
        Me.lParCfg_23.BackColor = System.Drawing.SystemColors.Control
        Me.lParCfg_23.Cursor = System.Windows.Forms.Cursors.Default
        Me.lParCfg_23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lParCfg_23.Location = New System.Drawing.Point(172, 45)
        Me.lParCfg_23.Name = "lParCfg_23"
        Me.lParCfg_23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lParCfg_23.Size = New System.Drawing.Size(71, 17)
        Me.lParCfg_23.TabIndex = 177
        Me.lParCfg_23.Text = "B23.----:"
        '
        'lParCfg_24
        '
        Me.lParCfg_24.BackColor = System.Drawing.SystemColors.Control
        Me.lParCfg_24.Cursor = System.Windows.Forms.Cursors.Default
        Me.lParCfg_24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lParCfg_24.Location = New System.Drawing.Point(172, 64)
        Me.lParCfg_24.Name = "lParCfg_24"
        Me.lParCfg_24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lParCfg_24.Size = New System.Drawing.Size(71, 17)
        Me.lParCfg_24.TabIndex = 178
        Me.lParCfg_24.Text = "B24.----:"
        '
        'lParCfg_25
        '
        Me.lParCfg_25.BackColor = System.Drawing.SystemColors.Control
        Me.lParCfg_25.Cursor = System.Windows.Forms.Cursors.Default
        Me.lParCfg_25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lParCfg_25.Location = New System.Drawing.Point(172, 83)
        Me.lParCfg_25.Name = "lParCfg_25"
        Me.lParCfg_25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lParCfg_25.Size = New System.Drawing.Size(71, 17)
        Me.lParCfg_25.TabIndex = 179
        Me.lParCfg_25.Text = "B25.----:"
        '
        'lParCfg_26
        '
        Me.lParCfg_26.BackColor = System.Drawing.SystemColors.Control
        Me.lParCfg_26.Cursor = System.Windows.Forms.Cursors.Default
        Me.lParCfg_26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lParCfg_26.Location = New System.Drawing.Point(172, 102)
        Me.lParCfg_26.Name = "lParCfg_26"
        Me.lParCfg_26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lParCfg_26.Size = New System.Drawing.Size(71, 17)
        Me.lParCfg_26.TabIndex = 180
        Me.lParCfg_26.Text = "B26.----:"
        '
        'lParCfg_27
        '
        Me.lParCfg_27.BackColor = System.Drawing.SystemColors.Control
        Me.lParCfg_27.Cursor = System.Windows.Forms.Cursors.Default
        Me.lParCfg_27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lParCfg_27.Location = New System.Drawing.Point(172, 121)
        Me.lParCfg_27.Name = "lParCfg_27"
        Me.lParCfg_27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lParCfg_27.Size = New System.Drawing.Size(71, 17)
        Me.lParCfg_27.TabIndex = 181
        Me.lParCfg_27.Text = "B27.----:"
        '
        'lParCfg_28
        '
        Me.lParCfg_28.BackColor = System.Drawing.SystemColors.Control
        Me.lParCfg_28.Cursor = System.Windows.Forms.Cursors.Default
        Me.lParCfg_28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lParCfg_28.Location = New System.Drawing.Point(172, 140)
        Me.lParCfg_28.Name = "lParCfg_28"
        Me.lParCfg_28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lParCfg_28.Size = New System.Drawing.Size(71, 17)
        Me.lParCfg_28.TabIndex = 182
        Me.lParCfg_28.Text = "B28.----:"
        '
        'lParCfg_29
        '
        Me.lParCfg_29.BackColor = System.Drawing.SystemColors.Control
        Me.lParCfg_29.Cursor = System.Windows.Forms.Cursors.Default
        Me.lParCfg_29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lParCfg_29.Location = New System.Drawing.Point(172, 159)
        Me.lParCfg_29.Name = "lParCfg_29"
        Me.lParCfg_29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lParCfg_29.Size = New System.Drawing.Size(71, 17)
        Me.lParCfg_29.TabIndex = 183
        Me.lParCfg_29.Text = "B29. ----:"
        '
        'lParCfg_30
        '
        Me.lParCfg_30.BackColor = System.Drawing.SystemColors.Control
        Me.lParCfg_30.Cursor = System.Windows.Forms.Cursors.Default
        Me.lParCfg_30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lParCfg_30.Location = New System.Drawing.Point(172, 178)
        Me.lParCfg_30.Name = "lParCfg_30"
        Me.lParCfg_30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lParCfg_30.Size = New System.Drawing.Size(71, 17)
        Me.lParCfg_30.TabIndex = 184
        Me.lParCfg_30.Text = "B30. ----:"
        '
        'lParCfg_31
        '
        Me.lParCfg_31.BackColor = System.Drawing.SystemColors.Control
        Me.lParCfg_31.Cursor = System.Windows.Forms.Cursors.Default
        Me.lParCfg_31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lParCfg_31.Location = New System.Drawing.Point(172, 197)
        Me.lParCfg_31.Name = "lParCfg_31"
        Me.lParCfg_31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lParCfg_31.Size = New System.Drawing.Size(71, 17)
        Me.lParCfg_31.TabIndex = 185
        Me.lParCfg_31.Text = "B31. ----:"
        '
        'lParCfg_32
        '
        Me.lParCfg_32.BackColor = System.Drawing.SystemColors.Control
        Me.lParCfg_32.Cursor = System.Windows.Forms.Cursors.Default
        Me.lParCfg_32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lParCfg_32.Location = New System.Drawing.Point(172, 216)
        Me.lParCfg_32.Name = "lParCfg_32"
        Me.lParCfg_32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lParCfg_32.Size = New System.Drawing.Size(71, 17)
        Me.lParCfg_32.TabIndex = 175
        Me.lParCfg_32.Text = "B32. ----:"
        '
        'lParCfg_33
        '
        Me.lParCfg_33.BackColor = System.Drawing.SystemColors.Control
        Me.lParCfg_33.Cursor = System.Windows.Forms.Cursors.Default
        Me.lParCfg_33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lParCfg_33.Location = New System.Drawing.Point(172, 235)
        Me.lParCfg_33.Name = "lParCfg_33"
        Me.lParCfg_33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lParCfg_33.Size = New System.Drawing.Size(71, 17)
        Me.lParCfg_33.TabIndex = 174
        Me.lParCfg_33.Text = "B33. ----:"
        '
        'lParCfg_34
        '
        Me.lParCfg_34.BackColor = System.Drawing.SystemColors.Control
        Me.lParCfg_34.Cursor = System.Windows.Forms.Cursors.Default
        Me.lParCfg_34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lParCfg_34.Location = New System.Drawing.Point(172, 254)
        Me.lParCfg_34.Name = "lParCfg_34"
        Me.lParCfg_34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lParCfg_34.Size = New System.Drawing.Size(71, 17)
        Me.lParCfg_34.TabIndex = 173
        Me.lParCfg_34.Text = "B34. ----:"
        '
        'lParCfg_35
        '
        Me.lParCfg_35.BackColor = System.Drawing.SystemColors.Control
        Me.lParCfg_35.Cursor = System.Windows.Forms.Cursors.Default
        Me.lParCfg_35.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lParCfg_35.Location = New System.Drawing.Point(172, 273)
        Me.lParCfg_35.Name = "lParCfg_35"
        Me.lParCfg_35.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lParCfg_35.Size = New System.Drawing.Size(71, 17)
        Me.lParCfg_35.TabIndex = 172
        Me.lParCfg_35.Text = "B35.----:"
        '
        'lParCfg_36
        '
        Me.lParCfg_36.BackColor = System.Drawing.SystemColors.Control
        Me.lParCfg_36.Cursor = System.Windows.Forms.Cursors.Default
        Me.lParCfg_36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lParCfg_36.Location = New System.Drawing.Point(172, 292)
        Me.lParCfg_36.Name = "lParCfg_36"
        Me.lParCfg_36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lParCfg_36.Size = New System.Drawing.Size(71, 17)
        Me.lParCfg_36.TabIndex = 171
        Me.lParCfg_36.Text = "B36.----:"
        '
        'lParCfg_37
        '
        Me.lParCfg_37.BackColor = System.Drawing.SystemColors.Control
        Me.lParCfg_37.Cursor = System.Windows.Forms.Cursors.Default
        Me.lParCfg_37.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lParCfg_37.Location = New System.Drawing.Point(172, 311)
        Me.lParCfg_37.Name = "lParCfg_37"
        Me.lParCfg_37.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lParCfg_37.Size = New System.Drawing.Size(71, 17)
        Me.lParCfg_37.TabIndex = 170
        Me.lParCfg_37.Text = "B37.----:"
        '
        'lParCfg_38
        '
        Me.lParCfg_38.BackColor = System.Drawing.SystemColors.Control
        Me.lParCfg_38.Cursor = System.Windows.Forms.Cursors.Default
        Me.lParCfg_38.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lParCfg_38.Location = New System.Drawing.Point(172, 330)
        Me.lParCfg_38.Name = "lParCfg_38"
        Me.lParCfg_38.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lParCfg_38.Size = New System.Drawing.Size(71, 17)
        Me.lParCfg_38.TabIndex = 169
        Me.lParCfg_38.Text = "B38.----:"
        '
        'lParCfg_39
        '
        Me.lParCfg_39.BackColor = System.Drawing.SystemColors.Control
        Me.lParCfg_39.Cursor = System.Windows.Forms.Cursors.Default
        Me.lParCfg_39.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lParCfg_39.Location = New System.Drawing.Point(172, 349)
        Me.lParCfg_39.Name = "lParCfg_39"
        Me.lParCfg_39.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lParCfg_39.Size = New System.Drawing.Size(71, 17)
        Me.lParCfg_39.TabIndex = 168
        Me.lParCfg_39.Text = "B39.----:"
        '
        'lParCfg_40
        '
        Me.lParCfg_40.BackColor = System.Drawing.SystemColors.Control
        Me.lParCfg_40.Cursor = System.Windows.Forms.Cursors.Default
        Me.lParCfg_40.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lParCfg_40.Location = New System.Drawing.Point(172, 368)
        Me.lParCfg_40.Name = "lParCfg_40"
        Me.lParCfg_40.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lParCfg_40.Size = New System.Drawing.Size(71, 17)
        Me.lParCfg_40.TabIndex = 167
        Me.lParCfg_40.Text = "B40.----:"
        '
        'lParCfg_41
        '
        Me.lParCfg_41.BackColor = System.Drawing.SystemColors.Control
        Me.lParCfg_41.Cursor = System.Windows.Forms.Cursors.Default
        Me.lParCfg_41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lParCfg_41.Location = New System.Drawing.Point(172, 387)
        Me.lParCfg_41.Name = "lParCfg_41"
        Me.lParCfg_41.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lParCfg_41.Size = New System.Drawing.Size(71, 17)
        Me.lParCfg_41.TabIndex = 166
        Me.lParCfg_41.Text = "B41.----:"
        '
        'lParCfg_42
        '
        Me.lParCfg_42.BackColor = System.Drawing.SystemColors.Control
        Me.lParCfg_42.Cursor = System.Windows.Forms.Cursors.Default
        Me.lParCfg_42.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lParCfg_42.Location = New System.Drawing.Point(172, 405)
        Me.lParCfg_42.Name = "lParCfg_42"
        Me.lParCfg_42.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lParCfg_42.Size = New System.Drawing.Size(71, 17)
        Me.lParCfg_42.TabIndex = 165
        Me.lParCfg_42.Text = "B42. ----:"
        '
        'eParCfg_01
        '
        Me.eParCfg_01.AcceptsReturn = True
        Me.eParCfg_01.BackColor = System.Drawing.SystemColors.Window
        Me.eParCfg_01.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.eParCfg_01.ForeColor = System.Drawing.SystemColors.WindowText
        Me.eParCfg_01.Location = New System.Drawing.Point(88, 24)
        Me.eParCfg_01.MaxLength = 4
        Me.eParCfg_01.Name = "eParCfg_01"
        Me.eParCfg_01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.eParCfg_01.Size = New System.Drawing.Size(49, 20)
        Me.eParCfg_01.TabIndex = 0
        Me.eParCfg_01.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'eParCfg_02
        '
        Me.eParCfg_02.AcceptsReturn = True
        Me.eParCfg_02.BackColor = System.Drawing.SystemColors.Window
        Me.eParCfg_02.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.eParCfg_02.ForeColor = System.Drawing.SystemColors.WindowText
        Me.eParCfg_02.Location = New System.Drawing.Point(88, 43)
        Me.eParCfg_02.MaxLength = 4
        Me.eParCfg_02.Name = "eParCfg_02"
        Me.eParCfg_02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.eParCfg_02.Size = New System.Drawing.Size(49, 20)
        Me.eParCfg_02.TabIndex = 2
        Me.eParCfg_02.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'eParCfg_03
        '
        Me.eParCfg_03.AcceptsReturn = True
        Me.eParCfg_03.BackColor = System.Drawing.SystemColors.Window
        Me.eParCfg_03.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.eParCfg_03.ForeColor = System.Drawing.SystemColors.WindowText
        Me.eParCfg_03.Location = New System.Drawing.Point(88, 62)
        Me.eParCfg_03.MaxLength = 4
        Me.eParCfg_03.Name = "eParCfg_03"
        Me.eParCfg_03.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.eParCfg_03.Size = New System.Drawing.Size(49, 20)
        Me.eParCfg_03.TabIndex = 4
        Me.eParCfg_03.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'eParCfg_04
        '
        Me.eParCfg_04.AcceptsReturn = True
        Me.eParCfg_04.BackColor = System.Drawing.SystemColors.Window
        Me.eParCfg_04.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.eParCfg_04.ForeColor = System.Drawing.SystemColors.WindowText
        Me.eParCfg_04.Location = New System.Drawing.Point(88, 81)
        Me.eParCfg_04.MaxLength = 4
        Me.eParCfg_04.Name = "eParCfg_04"
        Me.eParCfg_04.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.eParCfg_04.Size = New System.Drawing.Size(49, 20)
        Me.eParCfg_04.TabIndex = 6
        Me.eParCfg_04.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'eParCfg_05
        '
        Me.eParCfg_05.AcceptsReturn = True
        Me.eParCfg_05.BackColor = System.Drawing.SystemColors.Window
        Me.eParCfg_05.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.eParCfg_05.ForeColor = System.Drawing.SystemColors.WindowText
        Me.eParCfg_05.Location = New System.Drawing.Point(88, 100)
        Me.eParCfg_05.MaxLength = 4
        Me.eParCfg_05.Name = "eParCfg_05"
        Me.eParCfg_05.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.eParCfg_05.Size = New System.Drawing.Size(49, 20)
        Me.eParCfg_05.TabIndex = 8
        Me.eParCfg_05.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'eParCfg_06
        '
        Me.eParCfg_06.AcceptsReturn = True
        Me.eParCfg_06.BackColor = System.Drawing.SystemColors.Window
        Me.eParCfg_06.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.eParCfg_06.ForeColor = System.Drawing.SystemColors.WindowText
        Me.eParCfg_06.Location = New System.Drawing.Point(88, 119)
        Me.eParCfg_06.MaxLength = 4
        Me.eParCfg_06.Name = "eParCfg_06"
        Me.eParCfg_06.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.eParCfg_06.Size = New System.Drawing.Size(49, 20)
        Me.eParCfg_06.TabIndex = 10
        Me.eParCfg_06.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'eParCfg_07
        '
        Me.eParCfg_07.AcceptsReturn = True
        Me.eParCfg_07.BackColor = System.Drawing.SystemColors.Window
        Me.eParCfg_07.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.eParCfg_07.ForeColor = System.Drawing.SystemColors.WindowText
        Me.eParCfg_07.Location = New System.Drawing.Point(88, 138)
        Me.eParCfg_07.MaxLength = 4
        Me.eParCfg_07.Name = "eParCfg_07"
        Me.eParCfg_07.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.eParCfg_07.Size = New System.Drawing.Size(49, 20)
        Me.eParCfg_07.TabIndex = 12
        Me.eParCfg_07.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'eParCfg_08
        '
        Me.eParCfg_08.AcceptsReturn = True
        Me.eParCfg_08.BackColor = System.Drawing.SystemColors.Window
        Me.eParCfg_08.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.eParCfg_08.ForeColor = System.Drawing.SystemColors.WindowText
        Me.eParCfg_08.Location = New System.Drawing.Point(88, 157)
        Me.eParCfg_08.MaxLength = 4
        Me.eParCfg_08.Name = "eParCfg_08"
        Me.eParCfg_08.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.eParCfg_08.Size = New System.Drawing.Size(49, 20)
        Me.eParCfg_08.TabIndex = 14
        Me.eParCfg_08.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'eParCfg_09
        '
        Me.eParCfg_09.AcceptsReturn = True
        Me.eParCfg_09.BackColor = System.Drawing.SystemColors.Window
        Me.eParCfg_09.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.eParCfg_09.ForeColor = System.Drawing.SystemColors.WindowText
        Me.eParCfg_09.Location = New System.Drawing.Point(88, 176)
        Me.eParCfg_09.MaxLength = 4
        Me.eParCfg_09.Name = "eParCfg_09"
        Me.eParCfg_09.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.eParCfg_09.Size = New System.Drawing.Size(49, 20)
        Me.eParCfg_09.TabIndex = 16
        Me.eParCfg_09.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'eParCfg_10
        '
        Me.eParCfg_10.AcceptsReturn = True
        Me.eParCfg_10.BackColor = System.Drawing.SystemColors.Window
        Me.eParCfg_10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.eParCfg_10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.eParCfg_10.Location = New System.Drawing.Point(88, 195)
        Me.eParCfg_10.MaxLength = 4
        Me.eParCfg_10.Name = "eParCfg_10"
        Me.eParCfg_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.eParCfg_10.Size = New System.Drawing.Size(49, 20)
        Me.eParCfg_10.TabIndex = 18
        Me.eParCfg_10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'eParCfg_11
        '
        Me.eParCfg_11.AcceptsReturn = True
        Me.eParCfg_11.BackColor = System.Drawing.SystemColors.Window
        Me.eParCfg_11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.eParCfg_11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.eParCfg_11.Location = New System.Drawing.Point(88, 214)
        Me.eParCfg_11.MaxLength = 4
        Me.eParCfg_11.Name = "eParCfg_11"
        Me.eParCfg_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.eParCfg_11.Size = New System.Drawing.Size(49, 20)
        Me.eParCfg_11.TabIndex = 20
        Me.eParCfg_11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'eParCfg_12
        '
        Me.eParCfg_12.AcceptsReturn = True
        Me.eParCfg_12.BackColor = System.Drawing.SystemColors.Window
        Me.eParCfg_12.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.eParCfg_12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.eParCfg_12.Location = New System.Drawing.Point(88, 233)
        Me.eParCfg_12.MaxLength = 4
        Me.eParCfg_12.Name = "eParCfg_12"
        Me.eParCfg_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.eParCfg_12.Size = New System.Drawing.Size(49, 20)
        Me.eParCfg_12.TabIndex = 22
        Me.eParCfg_12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'eParCfg_13
        '
        Me.eParCfg_13.AcceptsReturn = True
        Me.eParCfg_13.BackColor = System.Drawing.SystemColors.Window
        Me.eParCfg_13.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.eParCfg_13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.eParCfg_13.Location = New System.Drawing.Point(88, 252)
        Me.eParCfg_13.MaxLength = 4
        Me.eParCfg_13.Name = "eParCfg_13"
        Me.eParCfg_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.eParCfg_13.Size = New System.Drawing.Size(49, 20)
        Me.eParCfg_13.TabIndex = 24
        Me.eParCfg_13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'eParCfg_14
        '
        Me.eParCfg_14.AcceptsReturn = True
        Me.eParCfg_14.BackColor = System.Drawing.SystemColors.Window
        Me.eParCfg_14.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.eParCfg_14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.eParCfg_14.Location = New System.Drawing.Point(88, 271)
        Me.eParCfg_14.MaxLength = 4
        Me.eParCfg_14.Name = "eParCfg_14"
        Me.eParCfg_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.eParCfg_14.Size = New System.Drawing.Size(49, 20)
        Me.eParCfg_14.TabIndex = 26
        Me.eParCfg_14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'eParCfg_15
        '
        Me.eParCfg_15.AcceptsReturn = True
        Me.eParCfg_15.BackColor = System.Drawing.SystemColors.Window
        Me.eParCfg_15.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.eParCfg_15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.eParCfg_15.Location = New System.Drawing.Point(88, 290)
        Me.eParCfg_15.MaxLength = 4
        Me.eParCfg_15.Name = "eParCfg_15"
        Me.eParCfg_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.eParCfg_15.Size = New System.Drawing.Size(49, 20)
        Me.eParCfg_15.TabIndex = 28
        Me.eParCfg_15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'eParCfg_16
        '
        Me.eParCfg_16.AcceptsReturn = True
        Me.eParCfg_16.BackColor = System.Drawing.SystemColors.Window
        Me.eParCfg_16.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.eParCfg_16.ForeColor = System.Drawing.SystemColors.WindowText
        Me.eParCfg_16.Location = New System.Drawing.Point(88, 309)
        Me.eParCfg_16.MaxLength = 4
        Me.eParCfg_16.Name = "eParCfg_16"
        Me.eParCfg_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.eParCfg_16.Size = New System.Drawing.Size(49, 20)
        Me.eParCfg_16.TabIndex = 30
        Me.eParCfg_16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'eParCfg_17
        '
        Me.eParCfg_17.AcceptsReturn = True
        Me.eParCfg_17.BackColor = System.Drawing.SystemColors.Window
        Me.eParCfg_17.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.eParCfg_17.ForeColor = System.Drawing.SystemColors.WindowText
        Me.eParCfg_17.Location = New System.Drawing.Point(88, 328)
        Me.eParCfg_17.MaxLength = 4
        Me.eParCfg_17.Name = "eParCfg_17"
        Me.eParCfg_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.eParCfg_17.Size = New System.Drawing.Size(49, 20)
        Me.eParCfg_17.TabIndex = 32
        Me.eParCfg_17.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'eParCfg_18
        '
        Me.eParCfg_18.AcceptsReturn = True
        Me.eParCfg_18.BackColor = System.Drawing.SystemColors.Window
        Me.eParCfg_18.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.eParCfg_18.ForeColor = System.Drawing.SystemColors.WindowText
        Me.eParCfg_18.Location = New System.Drawing.Point(88, 347)
        Me.eParCfg_18.MaxLength = 4
        Me.eParCfg_18.Name = "eParCfg_18"
        Me.eParCfg_18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.eParCfg_18.Size = New System.Drawing.Size(49, 20)
        Me.eParCfg_18.TabIndex = 34
        Me.eParCfg_18.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'eParCfg_19
        '
        Me.eParCfg_19.AcceptsReturn = True
        Me.eParCfg_19.BackColor = System.Drawing.SystemColors.Window
        Me.eParCfg_19.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.eParCfg_19.ForeColor = System.Drawing.SystemColors.WindowText
        Me.eParCfg_19.Location = New System.Drawing.Point(88, 366)
        Me.eParCfg_19.MaxLength = 4
        Me.eParCfg_19.Name = "eParCfg_19"
        Me.eParCfg_19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.eParCfg_19.Size = New System.Drawing.Size(49, 20)
        Me.eParCfg_19.TabIndex = 36
        Me.eParCfg_19.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'eParCfg_20
        '
        Me.eParCfg_20.AcceptsReturn = True
        Me.eParCfg_20.BackColor = System.Drawing.SystemColors.Window
        Me.eParCfg_20.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.eParCfg_20.ForeColor = System.Drawing.SystemColors.WindowText
        Me.eParCfg_20.Location = New System.Drawing.Point(88, 385)
        Me.eParCfg_20.MaxLength = 4
        Me.eParCfg_20.Name = "eParCfg_20"
        Me.eParCfg_20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.eParCfg_20.Size = New System.Drawing.Size(49, 20)
        Me.eParCfg_20.TabIndex = 38
        Me.eParCfg_20.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'eParCfg_21
        '
        Me.eParCfg_21.AcceptsReturn = True
        Me.eParCfg_21.BackColor = System.Drawing.SystemColors.Window
        Me.eParCfg_21.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.eParCfg_21.ForeColor = System.Drawing.SystemColors.WindowText
        Me.eParCfg_21.Location = New System.Drawing.Point(88, 404)
        Me.eParCfg_21.MaxLength = 4
        Me.eParCfg_21.Name = "eParCfg_21"
        Me.eParCfg_21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.eParCfg_21.Size = New System.Drawing.Size(49, 20)
        Me.eParCfg_21.TabIndex = 40
        Me.eParCfg_21.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'eParCfg_22
        '
        Me.eParCfg_22.AcceptsReturn = True
        Me.eParCfg_22.BackColor = System.Drawing.SystemColors.Window
        Me.eParCfg_22.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.eParCfg_22.ForeColor = System.Drawing.SystemColors.WindowText
        Me.eParCfg_22.Location = New System.Drawing.Point(244, 24)
        Me.eParCfg_22.MaxLength = 4
        Me.eParCfg_22.Name = "eParCfg_22"
        Me.eParCfg_22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.eParCfg_22.Size = New System.Drawing.Size(49, 20)
        Me.eParCfg_22.TabIndex = 42
        Me.eParCfg_22.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'eParCfg_23
        '
        Me.eParCfg_23.AcceptsReturn = True
        Me.eParCfg_23.BackColor = System.Drawing.SystemColors.Window
        Me.eParCfg_23.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.eParCfg_23.ForeColor = System.Drawing.SystemColors.WindowText
        Me.eParCfg_23.Location = New System.Drawing.Point(244, 43)
        Me.eParCfg_23.MaxLength = 4
        Me.eParCfg_23.Name = "eParCfg_23"
        Me.eParCfg_23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.eParCfg_23.Size = New System.Drawing.Size(49, 20)
        Me.eParCfg_23.TabIndex = 44
        Me.eParCfg_23.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'eParCfg_24
        '
        Me.eParCfg_24.AcceptsReturn = True
        Me.eParCfg_24.BackColor = System.Drawing.SystemColors.Window
        Me.eParCfg_24.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.eParCfg_24.ForeColor = System.Drawing.SystemColors.WindowText
        Me.eParCfg_24.Location = New System.Drawing.Point(244, 62)
        Me.eParCfg_24.MaxLength = 4
        Me.eParCfg_24.Name = "eParCfg_24"
        Me.eParCfg_24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.eParCfg_24.Size = New System.Drawing.Size(49, 20)
        Me.eParCfg_24.TabIndex = 46
        Me.eParCfg_24.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'eParCfg_25
        '
        Me.eParCfg_25.AcceptsReturn = True
        Me.eParCfg_25.BackColor = System.Drawing.SystemColors.Window
        Me.eParCfg_25.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.eParCfg_25.ForeColor = System.Drawing.SystemColors.WindowText
        Me.eParCfg_25.Location = New System.Drawing.Point(244, 81)
        Me.eParCfg_25.MaxLength = 4
        Me.eParCfg_25.Name = "eParCfg_25"
        Me.eParCfg_25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.eParCfg_25.Size = New System.Drawing.Size(49, 20)
        Me.eParCfg_25.TabIndex = 48
        Me.eParCfg_25.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'eParCfg_26
        '
        Me.eParCfg_26.AcceptsReturn = True
        Me.eParCfg_26.BackColor = System.Drawing.SystemColors.Window
        Me.eParCfg_26.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.eParCfg_26.ForeColor = System.Drawing.SystemColors.WindowText
        Me.eParCfg_26.Location = New System.Drawing.Point(244, 100)
        Me.eParCfg_26.MaxLength = 4
        Me.eParCfg_26.Name = "eParCfg_26"
        Me.eParCfg_26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.eParCfg_26.Size = New System.Drawing.Size(49, 20)
        Me.eParCfg_26.TabIndex = 50
        Me.eParCfg_26.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'eParCfg_27
        '
        Me.eParCfg_27.AcceptsReturn = True
        Me.eParCfg_27.BackColor = System.Drawing.SystemColors.Window
        Me.eParCfg_27.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.eParCfg_27.ForeColor = System.Drawing.SystemColors.WindowText
        Me.eParCfg_27.Location = New System.Drawing.Point(244, 119)
        Me.eParCfg_27.MaxLength = 4
        Me.eParCfg_27.Name = "eParCfg_27"
        Me.eParCfg_27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.eParCfg_27.Size = New System.Drawing.Size(49, 20)
        Me.eParCfg_27.TabIndex = 52
        Me.eParCfg_27.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'eParCfg_28
        '
        Me.eParCfg_28.AcceptsReturn = True
        Me.eParCfg_28.BackColor = System.Drawing.SystemColors.Window
        Me.eParCfg_28.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.eParCfg_28.ForeColor = System.Drawing.SystemColors.WindowText
        Me.eParCfg_28.Location = New System.Drawing.Point(244, 138)
        Me.eParCfg_28.MaxLength = 4
        Me.eParCfg_28.Name = "eParCfg_28"
        Me.eParCfg_28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.eParCfg_28.Size = New System.Drawing.Size(49, 20)
        Me.eParCfg_28.TabIndex = 54
        Me.eParCfg_28.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'eParCfg_29
        '
        Me.eParCfg_29.AcceptsReturn = True
        Me.eParCfg_29.BackColor = System.Drawing.SystemColors.Window
        Me.eParCfg_29.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.eParCfg_29.ForeColor = System.Drawing.SystemColors.WindowText
        Me.eParCfg_29.Location = New System.Drawing.Point(244, 157)
        Me.eParCfg_29.MaxLength = 4
        Me.eParCfg_29.Name = "eParCfg_29"
        Me.eParCfg_29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.eParCfg_29.Size = New System.Drawing.Size(49, 20)
        Me.eParCfg_29.TabIndex = 56
        Me.eParCfg_29.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'eParCfg_30
        '
        Me.eParCfg_30.AcceptsReturn = True
        Me.eParCfg_30.BackColor = System.Drawing.SystemColors.Window
        Me.eParCfg_30.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.eParCfg_30.ForeColor = System.Drawing.SystemColors.WindowText
        Me.eParCfg_30.Location = New System.Drawing.Point(244, 176)
        Me.eParCfg_30.MaxLength = 4
        Me.eParCfg_30.Name = "eParCfg_30"
        Me.eParCfg_30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.eParCfg_30.Size = New System.Drawing.Size(49, 20)
        Me.eParCfg_30.TabIndex = 58
        Me.eParCfg_30.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'eParCfg_31
        '
        Me.eParCfg_31.AcceptsReturn = True
        Me.eParCfg_31.BackColor = System.Drawing.SystemColors.Window
        Me.eParCfg_31.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.eParCfg_31.ForeColor = System.Drawing.SystemColors.WindowText
        Me.eParCfg_31.Location = New System.Drawing.Point(244, 195)
        Me.eParCfg_31.MaxLength = 4
        Me.eParCfg_31.Name = "eParCfg_31"
        Me.eParCfg_31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.eParCfg_31.Size = New System.Drawing.Size(49, 20)
        Me.eParCfg_31.TabIndex = 60
        Me.eParCfg_31.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'eParCfg_32
        '
        Me.eParCfg_32.AcceptsReturn = True
        Me.eParCfg_32.BackColor = System.Drawing.SystemColors.Window
        Me.eParCfg_32.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.eParCfg_32.ForeColor = System.Drawing.SystemColors.WindowText
        Me.eParCfg_32.Location = New System.Drawing.Point(244, 214)
        Me.eParCfg_32.MaxLength = 4
        Me.eParCfg_32.Name = "eParCfg_32"
        Me.eParCfg_32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.eParCfg_32.Size = New System.Drawing.Size(49, 20)
        Me.eParCfg_32.TabIndex = 62
        Me.eParCfg_32.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'eParCfg_33
        '
        Me.eParCfg_33.AcceptsReturn = True
        Me.eParCfg_33.BackColor = System.Drawing.SystemColors.Window
        Me.eParCfg_33.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.eParCfg_33.ForeColor = System.Drawing.SystemColors.WindowText
        Me.eParCfg_33.Location = New System.Drawing.Point(244, 233)
        Me.eParCfg_33.MaxLength = 4
        Me.eParCfg_33.Name = "eParCfg_33"
        Me.eParCfg_33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.eParCfg_33.Size = New System.Drawing.Size(49, 20)
        Me.eParCfg_33.TabIndex = 64
        Me.eParCfg_33.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'eParCfg_34
        '
        Me.eParCfg_34.AcceptsReturn = True
        Me.eParCfg_34.BackColor = System.Drawing.SystemColors.Window
        Me.eParCfg_34.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.eParCfg_34.ForeColor = System.Drawing.SystemColors.WindowText
        Me.eParCfg_34.Location = New System.Drawing.Point(244, 252)
        Me.eParCfg_34.MaxLength = 4
        Me.eParCfg_34.Name = "eParCfg_34"
        Me.eParCfg_34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.eParCfg_34.Size = New System.Drawing.Size(49, 20)
        Me.eParCfg_34.TabIndex = 66
        Me.eParCfg_34.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'eParCfg_35
        '
        Me.eParCfg_35.AcceptsReturn = True
        Me.eParCfg_35.BackColor = System.Drawing.SystemColors.Window
        Me.eParCfg_35.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.eParCfg_35.ForeColor = System.Drawing.SystemColors.WindowText
        Me.eParCfg_35.Location = New System.Drawing.Point(244, 271)
        Me.eParCfg_35.MaxLength = 4
        Me.eParCfg_35.Name = "eParCfg_35"
        Me.eParCfg_35.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.eParCfg_35.Size = New System.Drawing.Size(49, 20)
        Me.eParCfg_35.TabIndex = 68
        Me.eParCfg_35.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'eParCfg_36
        '
        Me.eParCfg_36.AcceptsReturn = True
        Me.eParCfg_36.BackColor = System.Drawing.SystemColors.Window
        Me.eParCfg_36.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.eParCfg_36.ForeColor = System.Drawing.SystemColors.WindowText
        Me.eParCfg_36.Location = New System.Drawing.Point(244, 290)
        Me.eParCfg_36.MaxLength = 4
        Me.eParCfg_36.Name = "eParCfg_36"
        Me.eParCfg_36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.eParCfg_36.Size = New System.Drawing.Size(49, 20)
        Me.eParCfg_36.TabIndex = 70
        Me.eParCfg_36.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'eParCfg_37
        '
        Me.eParCfg_37.AcceptsReturn = True
        Me.eParCfg_37.BackColor = System.Drawing.SystemColors.Window
        Me.eParCfg_37.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.eParCfg_37.ForeColor = System.Drawing.SystemColors.WindowText
        Me.eParCfg_37.Location = New System.Drawing.Point(244, 309)
        Me.eParCfg_37.MaxLength = 4
        Me.eParCfg_37.Name = "eParCfg_37"
        Me.eParCfg_37.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.eParCfg_37.Size = New System.Drawing.Size(49, 20)
        Me.eParCfg_37.TabIndex = 72
        Me.eParCfg_37.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'eParCfg_38
        '
        Me.eParCfg_38.AcceptsReturn = True
        Me.eParCfg_38.BackColor = System.Drawing.SystemColors.Window
        Me.eParCfg_38.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.eParCfg_38.ForeColor = System.Drawing.SystemColors.WindowText
        Me.eParCfg_38.Location = New System.Drawing.Point(244, 328)
        Me.eParCfg_38.MaxLength = 4
        Me.eParCfg_38.Name = "eParCfg_38"
        Me.eParCfg_38.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.eParCfg_38.Size = New System.Drawing.Size(49, 20)
        Me.eParCfg_38.TabIndex = 74
        Me.eParCfg_38.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'eParCfg_39
        '
        Me.eParCfg_39.AcceptsReturn = True
        Me.eParCfg_39.BackColor = System.Drawing.SystemColors.Window
        Me.eParCfg_39.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.eParCfg_39.ForeColor = System.Drawing.SystemColors.WindowText
        Me.eParCfg_39.Location = New System.Drawing.Point(244, 347)
        Me.eParCfg_39.MaxLength = 4
        Me.eParCfg_39.Name = "eParCfg_39"
        Me.eParCfg_39.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.eParCfg_39.Size = New System.Drawing.Size(49, 20)
        Me.eParCfg_39.TabIndex = 76
        Me.eParCfg_39.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'eParCfg_40
        '
        Me.eParCfg_40.AcceptsReturn = True
        Me.eParCfg_40.BackColor = System.Drawing.SystemColors.Window
        Me.eParCfg_40.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.eParCfg_40.ForeColor = System.Drawing.SystemColors.WindowText
        Me.eParCfg_40.Location = New System.Drawing.Point(244, 366)
        Me.eParCfg_40.MaxLength = 4
        Me.eParCfg_40.Name = "eParCfg_40"
        Me.eParCfg_40.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.eParCfg_40.Size = New System.Drawing.Size(49, 20)
        Me.eParCfg_40.TabIndex = 78
        Me.eParCfg_40.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'eParCfg_41
        '
        Me.eParCfg_41.AcceptsReturn = True
        Me.eParCfg_41.BackColor = System.Drawing.SystemColors.Window
        Me.eParCfg_41.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.eParCfg_41.ForeColor = System.Drawing.SystemColors.WindowText
        Me.eParCfg_41.Location = New System.Drawing.Point(244, 385)
        Me.eParCfg_41.MaxLength = 4
        Me.eParCfg_41.Name = "eParCfg_41"
        Me.eParCfg_41.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.eParCfg_41.Size = New System.Drawing.Size(49, 20)
        Me.eParCfg_41.TabIndex = 80
        Me.eParCfg_41.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'eParCfg_42
        '
        Me.eParCfg_42.AcceptsReturn = True
        Me.eParCfg_42.BackColor = System.Drawing.SystemColors.Window
        Me.eParCfg_42.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.eParCfg_42.ForeColor = System.Drawing.SystemColors.WindowText
        Me.eParCfg_42.Location = New System.Drawing.Point(244, 404)
        Me.eParCfg_42.MaxLength = 4
        Me.eParCfg_42.Name = "eParCfg_42"
        Me.eParCfg_42.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.eParCfg_42.Size = New System.Drawing.Size(49, 20)
        Me.eParCfg_42.TabIndex = 82
        Me.eParCfg_42.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdSetCfg_01
        '
        Me.cmdSetCfg_01.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSetCfg_01.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSetCfg_01.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetCfg_01.Location = New System.Drawing.Point(136, 24)
        Me.cmdSetCfg_01.Name = "cmdSetCfg_01"
        Me.cmdSetCfg_01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSetCfg_01.Size = New System.Drawing.Size(25, 20)
        Me.cmdSetCfg_01.TabIndex = 1
        Me.cmdSetCfg_01.Text = ">>"
        Me.cmdSetCfg_01.UseVisualStyleBackColor = False
        '
        'cmdSetCfg_02
        '
        Me.cmdSetCfg_02.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSetCfg_02.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSetCfg_02.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetCfg_02.Location = New System.Drawing.Point(136, 43)
        Me.cmdSetCfg_02.Name = "cmdSetCfg_02"
        Me.cmdSetCfg_02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSetCfg_02.Size = New System.Drawing.Size(25, 20)
        Me.cmdSetCfg_02.TabIndex = 3
        Me.cmdSetCfg_02.Text = ">>"
        Me.cmdSetCfg_02.UseVisualStyleBackColor = False
        '
        'cmdSetCfg_03
        '
        Me.cmdSetCfg_03.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSetCfg_03.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSetCfg_03.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetCfg_03.Location = New System.Drawing.Point(136, 62)
        Me.cmdSetCfg_03.Name = "cmdSetCfg_03"
        Me.cmdSetCfg_03.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSetCfg_03.Size = New System.Drawing.Size(25, 20)
        Me.cmdSetCfg_03.TabIndex = 5
        Me.cmdSetCfg_03.Text = ">>"
        Me.cmdSetCfg_03.UseVisualStyleBackColor = False
        '
        'cmdSetCfg_04
        '
        Me.cmdSetCfg_04.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSetCfg_04.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSetCfg_04.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetCfg_04.Location = New System.Drawing.Point(136, 81)
        Me.cmdSetCfg_04.Name = "cmdSetCfg_04"
        Me.cmdSetCfg_04.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSetCfg_04.Size = New System.Drawing.Size(25, 20)
        Me.cmdSetCfg_04.TabIndex = 7
        Me.cmdSetCfg_04.Text = ">>"
        Me.cmdSetCfg_04.UseVisualStyleBackColor = False
        '
        'cmdSetCfg_05
        '
        Me.cmdSetCfg_05.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSetCfg_05.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSetCfg_05.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetCfg_05.Location = New System.Drawing.Point(136, 100)
        Me.cmdSetCfg_05.Name = "cmdSetCfg_05"
        Me.cmdSetCfg_05.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSetCfg_05.Size = New System.Drawing.Size(25, 20)
        Me.cmdSetCfg_05.TabIndex = 9
        Me.cmdSetCfg_05.Text = ">>"
        Me.cmdSetCfg_05.UseVisualStyleBackColor = False
        '
        'cmdSetCfg_06
        '
        Me.cmdSetCfg_06.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSetCfg_06.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSetCfg_06.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetCfg_06.Location = New System.Drawing.Point(136, 119)
        Me.cmdSetCfg_06.Name = "cmdSetCfg_06"
        Me.cmdSetCfg_06.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSetCfg_06.Size = New System.Drawing.Size(25, 20)
        Me.cmdSetCfg_06.TabIndex = 11
        Me.cmdSetCfg_06.Text = ">>"
        Me.cmdSetCfg_06.UseVisualStyleBackColor = False
        '
        'cmdSetCfg_07
        '
        Me.cmdSetCfg_07.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSetCfg_07.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSetCfg_07.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetCfg_07.Location = New System.Drawing.Point(136, 138)
        Me.cmdSetCfg_07.Name = "cmdSetCfg_07"
        Me.cmdSetCfg_07.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSetCfg_07.Size = New System.Drawing.Size(25, 20)
        Me.cmdSetCfg_07.TabIndex = 13
        Me.cmdSetCfg_07.Text = ">>"
        Me.cmdSetCfg_07.UseVisualStyleBackColor = False
        '
        'cmdSetCfg_08
        '
        Me.cmdSetCfg_08.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSetCfg_08.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSetCfg_08.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetCfg_08.Location = New System.Drawing.Point(136, 157)
        Me.cmdSetCfg_08.Name = "cmdSetCfg_08"
        Me.cmdSetCfg_08.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSetCfg_08.Size = New System.Drawing.Size(25, 20)
        Me.cmdSetCfg_08.TabIndex = 15
        Me.cmdSetCfg_08.Text = ">>"
        Me.cmdSetCfg_08.UseVisualStyleBackColor = False
        '
        'cmdSetCfg_09
        '
        Me.cmdSetCfg_09.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSetCfg_09.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSetCfg_09.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetCfg_09.Location = New System.Drawing.Point(136, 176)
        Me.cmdSetCfg_09.Name = "cmdSetCfg_09"
        Me.cmdSetCfg_09.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSetCfg_09.Size = New System.Drawing.Size(25, 20)
        Me.cmdSetCfg_09.TabIndex = 17
        Me.cmdSetCfg_09.Text = ">>"
        Me.cmdSetCfg_09.UseVisualStyleBackColor = False
        '
        'cmdSetCfg_10
        '
        Me.cmdSetCfg_10.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSetCfg_10.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSetCfg_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetCfg_10.Location = New System.Drawing.Point(136, 195)
        Me.cmdSetCfg_10.Name = "cmdSetCfg_10"
        Me.cmdSetCfg_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSetCfg_10.Size = New System.Drawing.Size(25, 20)
        Me.cmdSetCfg_10.TabIndex = 19
        Me.cmdSetCfg_10.Text = ">>"
        Me.cmdSetCfg_10.UseVisualStyleBackColor = False
        '
        'cmdSetCfg_11
        '
        Me.cmdSetCfg_11.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSetCfg_11.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSetCfg_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetCfg_11.Location = New System.Drawing.Point(136, 214)
        Me.cmdSetCfg_11.Name = "cmdSetCfg_11"
        Me.cmdSetCfg_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSetCfg_11.Size = New System.Drawing.Size(25, 20)
        Me.cmdSetCfg_11.TabIndex = 21
        Me.cmdSetCfg_11.Text = ">>"
        Me.cmdSetCfg_11.UseVisualStyleBackColor = False
        '
        'cmdSetCfg_12
        '
        Me.cmdSetCfg_12.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSetCfg_12.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSetCfg_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetCfg_12.Location = New System.Drawing.Point(136, 233)
        Me.cmdSetCfg_12.Name = "cmdSetCfg_12"
        Me.cmdSetCfg_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSetCfg_12.Size = New System.Drawing.Size(25, 20)
        Me.cmdSetCfg_12.TabIndex = 23
        Me.cmdSetCfg_12.Text = ">>"
        Me.cmdSetCfg_12.UseVisualStyleBackColor = False
        '
        'cmdSetCfg_13
        '
        Me.cmdSetCfg_13.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSetCfg_13.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSetCfg_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetCfg_13.Location = New System.Drawing.Point(136, 252)
        Me.cmdSetCfg_13.Name = "cmdSetCfg_13"
        Me.cmdSetCfg_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSetCfg_13.Size = New System.Drawing.Size(25, 20)
        Me.cmdSetCfg_13.TabIndex = 25
        Me.cmdSetCfg_13.Text = ">>"
        Me.cmdSetCfg_13.UseVisualStyleBackColor = False
        '
        'cmdSetCfg_14
        '
        Me.cmdSetCfg_14.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSetCfg_14.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSetCfg_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetCfg_14.Location = New System.Drawing.Point(136, 271)
        Me.cmdSetCfg_14.Name = "cmdSetCfg_14"
        Me.cmdSetCfg_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSetCfg_14.Size = New System.Drawing.Size(25, 20)
        Me.cmdSetCfg_14.TabIndex = 27
        Me.cmdSetCfg_14.Text = ">>"
        Me.cmdSetCfg_14.UseVisualStyleBackColor = False
        '
        'cmdSetCfg_15
        '
        Me.cmdSetCfg_15.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSetCfg_15.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSetCfg_15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetCfg_15.Location = New System.Drawing.Point(136, 290)
        Me.cmdSetCfg_15.Name = "cmdSetCfg_15"
        Me.cmdSetCfg_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSetCfg_15.Size = New System.Drawing.Size(25, 20)
        Me.cmdSetCfg_15.TabIndex = 29
        Me.cmdSetCfg_15.Text = ">>"
        Me.cmdSetCfg_15.UseVisualStyleBackColor = False
        '
        'cmdSetCfg_16
        '
        Me.cmdSetCfg_16.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSetCfg_16.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSetCfg_16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetCfg_16.Location = New System.Drawing.Point(136, 309)
        Me.cmdSetCfg_16.Name = "cmdSetCfg_16"
        Me.cmdSetCfg_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSetCfg_16.Size = New System.Drawing.Size(25, 20)
        Me.cmdSetCfg_16.TabIndex = 31
        Me.cmdSetCfg_16.Text = ">>"
        Me.cmdSetCfg_16.UseVisualStyleBackColor = False
        '
        'cmdSetCfg_17
        '
        Me.cmdSetCfg_17.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSetCfg_17.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSetCfg_17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetCfg_17.Location = New System.Drawing.Point(136, 328)
        Me.cmdSetCfg_17.Name = "cmdSetCfg_17"
        Me.cmdSetCfg_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSetCfg_17.Size = New System.Drawing.Size(25, 20)
        Me.cmdSetCfg_17.TabIndex = 33
        Me.cmdSetCfg_17.Text = ">>"
        Me.cmdSetCfg_17.UseVisualStyleBackColor = False
        '
        'cmdSetCfg_18
        '
        Me.cmdSetCfg_18.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSetCfg_18.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSetCfg_18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetCfg_18.Location = New System.Drawing.Point(136, 347)
        Me.cmdSetCfg_18.Name = "cmdSetCfg_18"
        Me.cmdSetCfg_18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSetCfg_18.Size = New System.Drawing.Size(25, 20)
        Me.cmdSetCfg_18.TabIndex = 35
        Me.cmdSetCfg_18.Text = ">>"
        Me.cmdSetCfg_18.UseVisualStyleBackColor = False
        '
        'cmdSetCfg_19
        '
        Me.cmdSetCfg_19.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSetCfg_19.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSetCfg_19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetCfg_19.Location = New System.Drawing.Point(136, 366)
        Me.cmdSetCfg_19.Name = "cmdSetCfg_19"
        Me.cmdSetCfg_19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSetCfg_19.Size = New System.Drawing.Size(25, 20)
        Me.cmdSetCfg_19.TabIndex = 37
        Me.cmdSetCfg_19.Text = ">>"
        Me.cmdSetCfg_19.UseVisualStyleBackColor = False
        '
        'cmdSetCfg_20
        '
        Me.cmdSetCfg_20.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSetCfg_20.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSetCfg_20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetCfg_20.Location = New System.Drawing.Point(136, 385)
        Me.cmdSetCfg_20.Name = "cmdSetCfg_20"
        Me.cmdSetCfg_20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSetCfg_20.Size = New System.Drawing.Size(25, 20)
        Me.cmdSetCfg_20.TabIndex = 39
        Me.cmdSetCfg_20.Text = ">>"
        Me.cmdSetCfg_20.UseVisualStyleBackColor = False
        '
        'cmdSetCfg_21
        '
        Me.cmdSetCfg_21.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSetCfg_21.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSetCfg_21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetCfg_21.Location = New System.Drawing.Point(136, 404)
        Me.cmdSetCfg_21.Name = "cmdSetCfg_21"
        Me.cmdSetCfg_21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSetCfg_21.Size = New System.Drawing.Size(25, 20)
        Me.cmdSetCfg_21.TabIndex = 41
        Me.cmdSetCfg_21.Text = ">>"
        Me.cmdSetCfg_21.UseVisualStyleBackColor = False
        '
        'cmdSetCfg_22
        '
        Me.cmdSetCfg_22.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSetCfg_22.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSetCfg_22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetCfg_22.Location = New System.Drawing.Point(292, 24)
        Me.cmdSetCfg_22.Name = "cmdSetCfg_22"
        Me.cmdSetCfg_22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSetCfg_22.Size = New System.Drawing.Size(25, 20)
        Me.cmdSetCfg_22.TabIndex = 43
        Me.cmdSetCfg_22.Text = ">>"
        Me.cmdSetCfg_22.UseVisualStyleBackColor = False
        '
        'cmdSetCfg_23
        '
        Me.cmdSetCfg_23.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSetCfg_23.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSetCfg_23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetCfg_23.Location = New System.Drawing.Point(292, 43)
        Me.cmdSetCfg_23.Name = "cmdSetCfg_23"
        Me.cmdSetCfg_23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSetCfg_23.Size = New System.Drawing.Size(25, 20)
        Me.cmdSetCfg_23.TabIndex = 45
        Me.cmdSetCfg_23.Text = ">>"
        Me.cmdSetCfg_23.UseVisualStyleBackColor = False
        '
        'cmdSetCfg_24
        '
        Me.cmdSetCfg_24.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSetCfg_24.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSetCfg_24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetCfg_24.Location = New System.Drawing.Point(292, 62)
        Me.cmdSetCfg_24.Name = "cmdSetCfg_24"
        Me.cmdSetCfg_24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSetCfg_24.Size = New System.Drawing.Size(25, 20)
        Me.cmdSetCfg_24.TabIndex = 47
        Me.cmdSetCfg_24.Text = ">>"
        Me.cmdSetCfg_24.UseVisualStyleBackColor = False
        '
        'cmdSetCfg_25
        '
        Me.cmdSetCfg_25.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSetCfg_25.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSetCfg_25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetCfg_25.Location = New System.Drawing.Point(292, 81)
        Me.cmdSetCfg_25.Name = "cmdSetCfg_25"
        Me.cmdSetCfg_25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSetCfg_25.Size = New System.Drawing.Size(25, 20)
        Me.cmdSetCfg_25.TabIndex = 49
        Me.cmdSetCfg_25.Text = ">>"
        Me.cmdSetCfg_25.UseVisualStyleBackColor = False
        '
        'cmdSetCfg_26
        '
        Me.cmdSetCfg_26.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSetCfg_26.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSetCfg_26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetCfg_26.Location = New System.Drawing.Point(292, 100)
        Me.cmdSetCfg_26.Name = "cmdSetCfg_26"
        Me.cmdSetCfg_26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSetCfg_26.Size = New System.Drawing.Size(25, 20)
        Me.cmdSetCfg_26.TabIndex = 51
        Me.cmdSetCfg_26.Text = ">>"
        Me.cmdSetCfg_26.UseVisualStyleBackColor = False
        '
        'cmdSetCfg_27
        '
        Me.cmdSetCfg_27.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSetCfg_27.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSetCfg_27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetCfg_27.Location = New System.Drawing.Point(292, 119)
        Me.cmdSetCfg_27.Name = "cmdSetCfg_27"
        Me.cmdSetCfg_27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSetCfg_27.Size = New System.Drawing.Size(25, 20)
        Me.cmdSetCfg_27.TabIndex = 53
        Me.cmdSetCfg_27.Text = ">>"
        Me.cmdSetCfg_27.UseVisualStyleBackColor = False
        '
        'cmdSetCfg_28
        '
        Me.cmdSetCfg_28.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSetCfg_28.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSetCfg_28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetCfg_28.Location = New System.Drawing.Point(292, 138)
        Me.cmdSetCfg_28.Name = "cmdSetCfg_28"
        Me.cmdSetCfg_28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSetCfg_28.Size = New System.Drawing.Size(25, 20)
        Me.cmdSetCfg_28.TabIndex = 55
        Me.cmdSetCfg_28.Text = ">>"
        Me.cmdSetCfg_28.UseVisualStyleBackColor = False
        '
        'cmdSetCfg_29
        '
        Me.cmdSetCfg_29.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSetCfg_29.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSetCfg_29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetCfg_29.Location = New System.Drawing.Point(292, 157)
        Me.cmdSetCfg_29.Name = "cmdSetCfg_29"
        Me.cmdSetCfg_29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSetCfg_29.Size = New System.Drawing.Size(25, 20)
        Me.cmdSetCfg_29.TabIndex = 57
        Me.cmdSetCfg_29.Text = ">>"
        Me.cmdSetCfg_29.UseVisualStyleBackColor = False
        '
        'cmdSetCfg_30
        '
        Me.cmdSetCfg_30.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSetCfg_30.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSetCfg_30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetCfg_30.Location = New System.Drawing.Point(292, 176)
        Me.cmdSetCfg_30.Name = "cmdSetCfg_30"
        Me.cmdSetCfg_30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSetCfg_30.Size = New System.Drawing.Size(25, 20)
        Me.cmdSetCfg_30.TabIndex = 59
        Me.cmdSetCfg_30.Text = ">>"
        Me.cmdSetCfg_30.UseVisualStyleBackColor = False
        '
        'cmdSetCfg_31
        '
        Me.cmdSetCfg_31.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSetCfg_31.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSetCfg_31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetCfg_31.Location = New System.Drawing.Point(292, 195)
        Me.cmdSetCfg_31.Name = "cmdSetCfg_31"
        Me.cmdSetCfg_31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSetCfg_31.Size = New System.Drawing.Size(25, 20)
        Me.cmdSetCfg_31.TabIndex = 61
        Me.cmdSetCfg_31.Text = ">>"
        Me.cmdSetCfg_31.UseVisualStyleBackColor = False
        '
        'cmdSetCfg_32
        '
        Me.cmdSetCfg_32.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSetCfg_32.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSetCfg_32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetCfg_32.Location = New System.Drawing.Point(292, 214)
        Me.cmdSetCfg_32.Name = "cmdSetCfg_32"
        Me.cmdSetCfg_32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSetCfg_32.Size = New System.Drawing.Size(25, 20)
        Me.cmdSetCfg_32.TabIndex = 63
        Me.cmdSetCfg_32.Text = ">>"
        Me.cmdSetCfg_32.UseVisualStyleBackColor = False
        '
        'cmdSetCfg_33
        '
        Me.cmdSetCfg_33.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSetCfg_33.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSetCfg_33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetCfg_33.Location = New System.Drawing.Point(292, 233)
        Me.cmdSetCfg_33.Name = "cmdSetCfg_33"
        Me.cmdSetCfg_33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSetCfg_33.Size = New System.Drawing.Size(25, 20)
        Me.cmdSetCfg_33.TabIndex = 65
        Me.cmdSetCfg_33.Text = ">>"
        Me.cmdSetCfg_33.UseVisualStyleBackColor = False
        '
        'cmdSetCfg_34
        '
        Me.cmdSetCfg_34.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSetCfg_34.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSetCfg_34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetCfg_34.Location = New System.Drawing.Point(292, 252)
        Me.cmdSetCfg_34.Name = "cmdSetCfg_34"
        Me.cmdSetCfg_34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSetCfg_34.Size = New System.Drawing.Size(25, 20)
        Me.cmdSetCfg_34.TabIndex = 67
        Me.cmdSetCfg_34.Text = ">>"
        Me.cmdSetCfg_34.UseVisualStyleBackColor = False
        '
        'cmdSetCfg_35
        '
        Me.cmdSetCfg_35.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSetCfg_35.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSetCfg_35.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetCfg_35.Location = New System.Drawing.Point(292, 271)
        Me.cmdSetCfg_35.Name = "cmdSetCfg_35"
        Me.cmdSetCfg_35.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSetCfg_35.Size = New System.Drawing.Size(25, 20)
        Me.cmdSetCfg_35.TabIndex = 69
        Me.cmdSetCfg_35.Text = ">>"
        Me.cmdSetCfg_35.UseVisualStyleBackColor = False
        '
        'cmdSetCfg_36
        '
        Me.cmdSetCfg_36.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSetCfg_36.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSetCfg_36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetCfg_36.Location = New System.Drawing.Point(292, 290)
        Me.cmdSetCfg_36.Name = "cmdSetCfg_36"
        Me.cmdSetCfg_36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSetCfg_36.Size = New System.Drawing.Size(25, 20)
        Me.cmdSetCfg_36.TabIndex = 71
        Me.cmdSetCfg_36.Text = ">>"
        Me.cmdSetCfg_36.UseVisualStyleBackColor = False
        '
        'cmdSetCfg_37
        '
        Me.cmdSetCfg_37.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSetCfg_37.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSetCfg_37.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetCfg_37.Location = New System.Drawing.Point(292, 309)
        Me.cmdSetCfg_37.Name = "cmdSetCfg_37"
        Me.cmdSetCfg_37.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSetCfg_37.Size = New System.Drawing.Size(25, 20)
        Me.cmdSetCfg_37.TabIndex = 73
        Me.cmdSetCfg_37.Text = ">>"
        Me.cmdSetCfg_37.UseVisualStyleBackColor = False
        '
        'cmdSetCfg_38
        '
        Me.cmdSetCfg_38.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSetCfg_38.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSetCfg_38.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetCfg_38.Location = New System.Drawing.Point(292, 328)
        Me.cmdSetCfg_38.Name = "cmdSetCfg_38"
        Me.cmdSetCfg_38.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSetCfg_38.Size = New System.Drawing.Size(25, 20)
        Me.cmdSetCfg_38.TabIndex = 75
        Me.cmdSetCfg_38.Text = ">>"
        Me.cmdSetCfg_38.UseVisualStyleBackColor = False
        '
        'cmdSetCfg_39
        '
        Me.cmdSetCfg_39.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSetCfg_39.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSetCfg_39.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetCfg_39.Location = New System.Drawing.Point(292, 347)
        Me.cmdSetCfg_39.Name = "cmdSetCfg_39"
        Me.cmdSetCfg_39.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSetCfg_39.Size = New System.Drawing.Size(25, 20)
        Me.cmdSetCfg_39.TabIndex = 77
        Me.cmdSetCfg_39.Text = ">>"
        Me.cmdSetCfg_39.UseVisualStyleBackColor = False
        '
        'cmdSetCfg_40
        '
        Me.cmdSetCfg_40.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSetCfg_40.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSetCfg_40.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetCfg_40.Location = New System.Drawing.Point(292, 366)
        Me.cmdSetCfg_40.Name = "cmdSetCfg_40"
        Me.cmdSetCfg_40.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSetCfg_40.Size = New System.Drawing.Size(25, 20)
        Me.cmdSetCfg_40.TabIndex = 79
        Me.cmdSetCfg_40.Text = ">>"
        Me.cmdSetCfg_40.UseVisualStyleBackColor = False
        '
        'cmdSetCfg_41
        '
        Me.cmdSetCfg_41.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSetCfg_41.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSetCfg_41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetCfg_41.Location = New System.Drawing.Point(292, 385)
        Me.cmdSetCfg_41.Name = "cmdSetCfg_41"
        Me.cmdSetCfg_41.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSetCfg_41.Size = New System.Drawing.Size(25, 20)
        Me.cmdSetCfg_41.TabIndex = 81
        Me.cmdSetCfg_41.Text = ">>"
        Me.cmdSetCfg_41.UseVisualStyleBackColor = False
        '
        'cmdSetCfg_42
        '
        Me.cmdSetCfg_42.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSetCfg_42.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSetCfg_42.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetCfg_42.Location = New System.Drawing.Point(292, 404)
        Me.cmdSetCfg_42.Name = "cmdSetCfg_42"
        Me.cmdSetCfg_42.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSetCfg_42.Size = New System.Drawing.Size(25, 20)
        Me.cmdSetCfg_42.TabIndex = 83
        Me.cmdSetCfg_42.Text = ">>"
        Me.cmdSetCfg_42.UseVisualStyleBackColor = False
        '
        'cmdFacCfg
        '
        Me.cmdFacCfg.BackColor = System.Drawing.SystemColors.Control
        Me.cmdFacCfg.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdFacCfg.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdFacCfg.Location = New System.Drawing.Point(8, 459)
        Me.cmdFacCfg.Name = "cmdFacCfg"
        Me.cmdFacCfg.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdFacCfg.Size = New System.Drawing.Size(313, 29)
        Me.cmdFacCfg.TabIndex = 85
        Me.cmdFacCfg.Text = "Cargar valores de fábrica (Parámetros generales)"
        Me.cmdFacCfg.UseVisualStyleBackColor = False
        '
        'cmdGetCfg
        '
        Me.cmdGetCfg.BackColor = System.Drawing.SystemColors.Control
        Me.cmdGetCfg.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdGetCfg.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdGetCfg.Location = New System.Drawing.Point(8, 430)
        Me.cmdGetCfg.Name = "cmdGetCfg"
        Me.cmdGetCfg.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdGetCfg.Size = New System.Drawing.Size(313, 29)
        Me.cmdGetCfg.TabIndex = 0
        Me.cmdGetCfg.Text = "Leer configuración"
        Me.cmdGetCfg.UseVisualStyleBackColor = False
        '
        'fFrame_1
        '
        Me.fFrame_1.BackColor = System.Drawing.SystemColors.Control
        Me.fFrame_1.Controls.Add(Me.eParCfgNet_18)
        Me.fFrame_1.Controls.Add(Me.cmdSetCfgNet_18)
        Me.fFrame_1.Controls.Add(Me.lParCfgNet_18)
        Me.fFrame_1.Controls.Add(Me.cmdGetCfgNet)
        Me.fFrame_1.Controls.Add(Me.cmdSetCfgNet_1)
        Me.fFrame_1.Controls.Add(Me.eParCfgNet_1)
        Me.fFrame_1.Controls.Add(Me.eParCfgNet_2)
        Me.fFrame_1.Controls.Add(Me.cmdSetCfgNet_2)
        Me.fFrame_1.Controls.Add(Me.eParCfgNet_3)
        Me.fFrame_1.Controls.Add(Me.cmdSetCfgNet_3)
        Me.fFrame_1.Controls.Add(Me.eParCfgNet_4)
        Me.fFrame_1.Controls.Add(Me.cmdSetCfgNet_4)
        Me.fFrame_1.Controls.Add(Me.eParCfgNet_5)
        Me.fFrame_1.Controls.Add(Me.cmdSetCfgNet_5)
        Me.fFrame_1.Controls.Add(Me.eParCfgNet_6)
        Me.fFrame_1.Controls.Add(Me.cmdSetCfgNet_6)
        Me.fFrame_1.Controls.Add(Me.eParCfgNet_7)
        Me.fFrame_1.Controls.Add(Me.cmdSetCfgNet_7)
        Me.fFrame_1.Controls.Add(Me.eParCfgNet_8)
        Me.fFrame_1.Controls.Add(Me.cmdSetCfgNet_8)
        Me.fFrame_1.Controls.Add(Me.eParCfgNet_9)
        Me.fFrame_1.Controls.Add(Me.cmdSetCfgNet_9)
        Me.fFrame_1.Controls.Add(Me.eParCfgNet_10)
        Me.fFrame_1.Controls.Add(Me.cmdSetCfgNet_10)
        Me.fFrame_1.Controls.Add(Me.eParCfgNet_11)
        Me.fFrame_1.Controls.Add(Me.cmdSetCfgNet_11)
        Me.fFrame_1.Controls.Add(Me.eParCfgNet_12)
        Me.fFrame_1.Controls.Add(Me.cmdSetCfgNet_12)
        Me.fFrame_1.Controls.Add(Me.eParCfgNet_13)
        Me.fFrame_1.Controls.Add(Me.cmdSetCfgNet_13)
        Me.fFrame_1.Controls.Add(Me.eParCfgNet_14)
        Me.fFrame_1.Controls.Add(Me.cmdSetCfgNet_14)
        Me.fFrame_1.Controls.Add(Me.eParCfgNet_15)
        Me.fFrame_1.Controls.Add(Me.cmdSetCfgNet_15)
        Me.fFrame_1.Controls.Add(Me.cmdFacCfgNet)
        Me.fFrame_1.Controls.Add(Me.cmdSetCfgNet_16)
        Me.fFrame_1.Controls.Add(Me.eParCfgNet_16)
        Me.fFrame_1.Controls.Add(Me.eParCfgNet_17)
        Me.fFrame_1.Controls.Add(Me.cmdSetCfgNet_17)
        Me.fFrame_1.Controls.Add(Me.lParCfgNet_1)
        Me.fFrame_1.Controls.Add(Me.lParCfgNet_2)
        Me.fFrame_1.Controls.Add(Me.lParCfgNet_3)
        Me.fFrame_1.Controls.Add(Me.lParCfgNet_4)
        Me.fFrame_1.Controls.Add(Me.lParCfgNet_5)
        Me.fFrame_1.Controls.Add(Me.lParCfgNet_6)
        Me.fFrame_1.Controls.Add(Me.lParCfgNet_7)
        Me.fFrame_1.Controls.Add(Me.lParCfgNet_8)
        Me.fFrame_1.Controls.Add(Me.lParCfgNet_9)
        Me.fFrame_1.Controls.Add(Me.lParCfgNet_10)
        Me.fFrame_1.Controls.Add(Me.lParCfgNet_11)
        Me.fFrame_1.Controls.Add(Me.lParCfgNet_12)
        Me.fFrame_1.Controls.Add(Me.lParCfgNet_13)
        Me.fFrame_1.Controls.Add(Me.lParCfgNet_14)
        Me.fFrame_1.Controls.Add(Me.lParCfgNet_15)
        Me.fFrame_1.Controls.Add(Me.lParCfgNet_16)
        Me.fFrame_1.Controls.Add(Me.lParCfgNet_17)
        Me.fFrame_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fFrame_1.Location = New System.Drawing.Point(356, 28)
        Me.fFrame_1.Name = "fFrame_1"
        Me.fFrame_1.Padding = New System.Windows.Forms.Padding(0)
        Me.fFrame_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fFrame_1.Size = New System.Drawing.Size(321, 440)
        Me.fFrame_1.TabIndex = 1
        Me.fFrame_1.TabStop = False
        Me.fFrame_1.Text = "Configuración Ethernet"
        '
        'eParCfgNet_18
        '
        Me.eParCfgNet_18.AcceptsReturn = True
        Me.eParCfgNet_18.BackColor = System.Drawing.SystemColors.Window
        Me.eParCfgNet_18.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.eParCfgNet_18.ForeColor = System.Drawing.SystemColors.WindowText
        Me.eParCfgNet_18.Location = New System.Drawing.Point(108, 347)
        Me.eParCfgNet_18.MaxLength = 0
        Me.eParCfgNet_18.Name = "eParCfgNet_18"
        Me.eParCfgNet_18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.eParCfgNet_18.Size = New System.Drawing.Size(161, 20)
        Me.eParCfgNet_18.TabIndex = 120
        '
        'cmdSetCfgNet_18
        '
        Me.cmdSetCfgNet_18.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSetCfgNet_18.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSetCfgNet_18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetCfgNet_18.Location = New System.Drawing.Point(268, 347)
        Me.cmdSetCfgNet_18.Name = "cmdSetCfgNet_18"
        Me.cmdSetCfgNet_18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSetCfgNet_18.Size = New System.Drawing.Size(25, 20)
        Me.cmdSetCfgNet_18.TabIndex = 121
        Me.cmdSetCfgNet_18.Text = ">>"
        Me.cmdSetCfgNet_18.UseVisualStyleBackColor = False
        '
        'lParCfgNet_18
        '
        Me.lParCfgNet_18.BackColor = System.Drawing.SystemColors.Control
        Me.lParCfgNet_18.Cursor = System.Windows.Forms.Cursors.Default
        Me.lParCfgNet_18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lParCfgNet_18.Location = New System.Drawing.Point(29, 348)
        Me.lParCfgNet_18.Name = "lParCfgNet_18"
        Me.lParCfgNet_18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lParCfgNet_18.Size = New System.Drawing.Size(79, 17)
        Me.lParCfgNet_18.TabIndex = 180
        Me.lParCfgNet_18.Text = "B18.----:"
        '
        'cmdGetCfgNet
        '
        Me.cmdGetCfgNet.BackColor = System.Drawing.SystemColors.Control
        Me.cmdGetCfgNet.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdGetCfgNet.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdGetCfgNet.Location = New System.Drawing.Point(16, 371)
        Me.cmdGetCfgNet.Name = "cmdGetCfgNet"
        Me.cmdGetCfgNet.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdGetCfgNet.Size = New System.Drawing.Size(289, 29)
        Me.cmdGetCfgNet.TabIndex = 86
        Me.cmdGetCfgNet.Text = "Leer configuración"
        Me.cmdGetCfgNet.UseVisualStyleBackColor = False
        '
        'cmdSetCfgNet_1
        '
        Me.cmdSetCfgNet_1.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSetCfgNet_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSetCfgNet_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetCfgNet_1.Location = New System.Drawing.Point(268, 24)
        Me.cmdSetCfgNet_1.Name = "cmdSetCfgNet_1"
        Me.cmdSetCfgNet_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSetCfgNet_1.Size = New System.Drawing.Size(25, 20)
        Me.cmdSetCfgNet_1.TabIndex = 87
        Me.cmdSetCfgNet_1.Text = ">>"
        Me.cmdSetCfgNet_1.UseVisualStyleBackColor = False
        '
        'eParCfgNet_1
        '
        Me.eParCfgNet_1.AcceptsReturn = True
        Me.eParCfgNet_1.BackColor = System.Drawing.SystemColors.Window
        Me.eParCfgNet_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.eParCfgNet_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.eParCfgNet_1.Location = New System.Drawing.Point(108, 24)
        Me.eParCfgNet_1.MaxLength = 0
        Me.eParCfgNet_1.Name = "eParCfgNet_1"
        Me.eParCfgNet_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.eParCfgNet_1.Size = New System.Drawing.Size(161, 20)
        Me.eParCfgNet_1.TabIndex = 86
        '
        'eParCfgNet_2
        '
        Me.eParCfgNet_2.AcceptsReturn = True
        Me.eParCfgNet_2.BackColor = System.Drawing.SystemColors.Window
        Me.eParCfgNet_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.eParCfgNet_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.eParCfgNet_2.Location = New System.Drawing.Point(108, 43)
        Me.eParCfgNet_2.MaxLength = 0
        Me.eParCfgNet_2.Name = "eParCfgNet_2"
        Me.eParCfgNet_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.eParCfgNet_2.Size = New System.Drawing.Size(161, 20)
        Me.eParCfgNet_2.TabIndex = 88
        '
        'cmdSetCfgNet_2
        '
        Me.cmdSetCfgNet_2.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSetCfgNet_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSetCfgNet_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetCfgNet_2.Location = New System.Drawing.Point(268, 43)
        Me.cmdSetCfgNet_2.Name = "cmdSetCfgNet_2"
        Me.cmdSetCfgNet_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSetCfgNet_2.Size = New System.Drawing.Size(25, 20)
        Me.cmdSetCfgNet_2.TabIndex = 89
        Me.cmdSetCfgNet_2.Text = ">>"
        Me.cmdSetCfgNet_2.UseVisualStyleBackColor = False
        '
        'eParCfgNet_3
        '
        Me.eParCfgNet_3.AcceptsReturn = True
        Me.eParCfgNet_3.BackColor = System.Drawing.SystemColors.Window
        Me.eParCfgNet_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.eParCfgNet_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.eParCfgNet_3.Location = New System.Drawing.Point(108, 62)
        Me.eParCfgNet_3.MaxLength = 0
        Me.eParCfgNet_3.Name = "eParCfgNet_3"
        Me.eParCfgNet_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.eParCfgNet_3.Size = New System.Drawing.Size(161, 20)
        Me.eParCfgNet_3.TabIndex = 90
        '
        'cmdSetCfgNet_3
        '
        Me.cmdSetCfgNet_3.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSetCfgNet_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSetCfgNet_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetCfgNet_3.Location = New System.Drawing.Point(268, 62)
        Me.cmdSetCfgNet_3.Name = "cmdSetCfgNet_3"
        Me.cmdSetCfgNet_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSetCfgNet_3.Size = New System.Drawing.Size(25, 20)
        Me.cmdSetCfgNet_3.TabIndex = 91
        Me.cmdSetCfgNet_3.Text = ">>"
        Me.cmdSetCfgNet_3.UseVisualStyleBackColor = False
        '
        'eParCfgNet_4
        '
        Me.eParCfgNet_4.AcceptsReturn = True
        Me.eParCfgNet_4.BackColor = System.Drawing.SystemColors.Window
        Me.eParCfgNet_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.eParCfgNet_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.eParCfgNet_4.Location = New System.Drawing.Point(108, 81)
        Me.eParCfgNet_4.MaxLength = 0
        Me.eParCfgNet_4.Name = "eParCfgNet_4"
        Me.eParCfgNet_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.eParCfgNet_4.Size = New System.Drawing.Size(161, 20)
        Me.eParCfgNet_4.TabIndex = 92
        '
        'cmdSetCfgNet_4
        '
        Me.cmdSetCfgNet_4.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSetCfgNet_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSetCfgNet_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetCfgNet_4.Location = New System.Drawing.Point(268, 81)
        Me.cmdSetCfgNet_4.Name = "cmdSetCfgNet_4"
        Me.cmdSetCfgNet_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSetCfgNet_4.Size = New System.Drawing.Size(25, 20)
        Me.cmdSetCfgNet_4.TabIndex = 93
        Me.cmdSetCfgNet_4.Text = ">>"
        Me.cmdSetCfgNet_4.UseVisualStyleBackColor = False
        '
        'eParCfgNet_5
        '
        Me.eParCfgNet_5.AcceptsReturn = True
        Me.eParCfgNet_5.BackColor = System.Drawing.SystemColors.Window
        Me.eParCfgNet_5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.eParCfgNet_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.eParCfgNet_5.Location = New System.Drawing.Point(108, 100)
        Me.eParCfgNet_5.MaxLength = 0
        Me.eParCfgNet_5.Name = "eParCfgNet_5"
        Me.eParCfgNet_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.eParCfgNet_5.Size = New System.Drawing.Size(161, 20)
        Me.eParCfgNet_5.TabIndex = 94
        '
        'cmdSetCfgNet_5
        '
        Me.cmdSetCfgNet_5.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSetCfgNet_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSetCfgNet_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetCfgNet_5.Location = New System.Drawing.Point(268, 100)
        Me.cmdSetCfgNet_5.Name = "cmdSetCfgNet_5"
        Me.cmdSetCfgNet_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSetCfgNet_5.Size = New System.Drawing.Size(25, 20)
        Me.cmdSetCfgNet_5.TabIndex = 95
        Me.cmdSetCfgNet_5.Text = ">>"
        Me.cmdSetCfgNet_5.UseVisualStyleBackColor = False
        '
        'eParCfgNet_6
        '
        Me.eParCfgNet_6.AcceptsReturn = True
        Me.eParCfgNet_6.BackColor = System.Drawing.SystemColors.Window
        Me.eParCfgNet_6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.eParCfgNet_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.eParCfgNet_6.Location = New System.Drawing.Point(108, 119)
        Me.eParCfgNet_6.MaxLength = 0
        Me.eParCfgNet_6.Name = "eParCfgNet_6"
        Me.eParCfgNet_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.eParCfgNet_6.Size = New System.Drawing.Size(161, 20)
        Me.eParCfgNet_6.TabIndex = 96
        '
        'cmdSetCfgNet_6
        '
        Me.cmdSetCfgNet_6.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSetCfgNet_6.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSetCfgNet_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetCfgNet_6.Location = New System.Drawing.Point(268, 119)
        Me.cmdSetCfgNet_6.Name = "cmdSetCfgNet_6"
        Me.cmdSetCfgNet_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSetCfgNet_6.Size = New System.Drawing.Size(25, 20)
        Me.cmdSetCfgNet_6.TabIndex = 97
        Me.cmdSetCfgNet_6.Text = ">>"
        Me.cmdSetCfgNet_6.UseVisualStyleBackColor = False
        '
        'eParCfgNet_7
        '
        Me.eParCfgNet_7.AcceptsReturn = True
        Me.eParCfgNet_7.BackColor = System.Drawing.SystemColors.Window
        Me.eParCfgNet_7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.eParCfgNet_7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.eParCfgNet_7.Location = New System.Drawing.Point(108, 138)
        Me.eParCfgNet_7.MaxLength = 0
        Me.eParCfgNet_7.Name = "eParCfgNet_7"
        Me.eParCfgNet_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.eParCfgNet_7.Size = New System.Drawing.Size(161, 20)
        Me.eParCfgNet_7.TabIndex = 98
        '
        'cmdSetCfgNet_7
        '
        Me.cmdSetCfgNet_7.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSetCfgNet_7.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSetCfgNet_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetCfgNet_7.Location = New System.Drawing.Point(268, 138)
        Me.cmdSetCfgNet_7.Name = "cmdSetCfgNet_7"
        Me.cmdSetCfgNet_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSetCfgNet_7.Size = New System.Drawing.Size(25, 20)
        Me.cmdSetCfgNet_7.TabIndex = 99
        Me.cmdSetCfgNet_7.Text = ">>"
        Me.cmdSetCfgNet_7.UseVisualStyleBackColor = False
        '
        'eParCfgNet_8
        '
        Me.eParCfgNet_8.AcceptsReturn = True
        Me.eParCfgNet_8.BackColor = System.Drawing.SystemColors.Window
        Me.eParCfgNet_8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.eParCfgNet_8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.eParCfgNet_8.Location = New System.Drawing.Point(108, 157)
        Me.eParCfgNet_8.MaxLength = 0
        Me.eParCfgNet_8.Name = "eParCfgNet_8"
        Me.eParCfgNet_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.eParCfgNet_8.Size = New System.Drawing.Size(161, 20)
        Me.eParCfgNet_8.TabIndex = 100
        '
        'cmdSetCfgNet_8
        '
        Me.cmdSetCfgNet_8.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSetCfgNet_8.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSetCfgNet_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetCfgNet_8.Location = New System.Drawing.Point(268, 157)
        Me.cmdSetCfgNet_8.Name = "cmdSetCfgNet_8"
        Me.cmdSetCfgNet_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSetCfgNet_8.Size = New System.Drawing.Size(25, 20)
        Me.cmdSetCfgNet_8.TabIndex = 101
        Me.cmdSetCfgNet_8.Text = ">>"
        Me.cmdSetCfgNet_8.UseVisualStyleBackColor = False
        '
        'eParCfgNet_9
        '
        Me.eParCfgNet_9.AcceptsReturn = True
        Me.eParCfgNet_9.BackColor = System.Drawing.SystemColors.Window
        Me.eParCfgNet_9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.eParCfgNet_9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.eParCfgNet_9.Location = New System.Drawing.Point(108, 176)
        Me.eParCfgNet_9.MaxLength = 0
        Me.eParCfgNet_9.Name = "eParCfgNet_9"
        Me.eParCfgNet_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.eParCfgNet_9.Size = New System.Drawing.Size(161, 20)
        Me.eParCfgNet_9.TabIndex = 102
        '
        'cmdSetCfgNet_9
        '
        Me.cmdSetCfgNet_9.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSetCfgNet_9.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSetCfgNet_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetCfgNet_9.Location = New System.Drawing.Point(268, 176)
        Me.cmdSetCfgNet_9.Name = "cmdSetCfgNet_9"
        Me.cmdSetCfgNet_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSetCfgNet_9.Size = New System.Drawing.Size(25, 20)
        Me.cmdSetCfgNet_9.TabIndex = 103
        Me.cmdSetCfgNet_9.Text = ">>"
        Me.cmdSetCfgNet_9.UseVisualStyleBackColor = False
        '
        'eParCfgNet_10
        '
        Me.eParCfgNet_10.AcceptsReturn = True
        Me.eParCfgNet_10.BackColor = System.Drawing.SystemColors.Window
        Me.eParCfgNet_10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.eParCfgNet_10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.eParCfgNet_10.Location = New System.Drawing.Point(108, 195)
        Me.eParCfgNet_10.MaxLength = 0
        Me.eParCfgNet_10.Name = "eParCfgNet_10"
        Me.eParCfgNet_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.eParCfgNet_10.Size = New System.Drawing.Size(161, 20)
        Me.eParCfgNet_10.TabIndex = 104
        '
        'cmdSetCfgNet_10
        '
        Me.cmdSetCfgNet_10.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSetCfgNet_10.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSetCfgNet_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetCfgNet_10.Location = New System.Drawing.Point(268, 195)
        Me.cmdSetCfgNet_10.Name = "cmdSetCfgNet_10"
        Me.cmdSetCfgNet_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSetCfgNet_10.Size = New System.Drawing.Size(25, 20)
        Me.cmdSetCfgNet_10.TabIndex = 105
        Me.cmdSetCfgNet_10.Text = ">>"
        Me.cmdSetCfgNet_10.UseVisualStyleBackColor = False
        '
        'eParCfgNet_11
        '
        Me.eParCfgNet_11.AcceptsReturn = True
        Me.eParCfgNet_11.BackColor = System.Drawing.SystemColors.Window
        Me.eParCfgNet_11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.eParCfgNet_11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.eParCfgNet_11.Location = New System.Drawing.Point(108, 214)
        Me.eParCfgNet_11.MaxLength = 0
        Me.eParCfgNet_11.Name = "eParCfgNet_11"
        Me.eParCfgNet_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.eParCfgNet_11.Size = New System.Drawing.Size(161, 20)
        Me.eParCfgNet_11.TabIndex = 106
        '
        'cmdSetCfgNet_11
        '
        Me.cmdSetCfgNet_11.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSetCfgNet_11.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSetCfgNet_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetCfgNet_11.Location = New System.Drawing.Point(268, 214)
        Me.cmdSetCfgNet_11.Name = "cmdSetCfgNet_11"
        Me.cmdSetCfgNet_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSetCfgNet_11.Size = New System.Drawing.Size(25, 20)
        Me.cmdSetCfgNet_11.TabIndex = 107
        Me.cmdSetCfgNet_11.Text = ">>"
        Me.cmdSetCfgNet_11.UseVisualStyleBackColor = False
        '
        'eParCfgNet_12
        '
        Me.eParCfgNet_12.AcceptsReturn = True
        Me.eParCfgNet_12.BackColor = System.Drawing.SystemColors.Window
        Me.eParCfgNet_12.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.eParCfgNet_12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.eParCfgNet_12.Location = New System.Drawing.Point(108, 233)
        Me.eParCfgNet_12.MaxLength = 0
        Me.eParCfgNet_12.Name = "eParCfgNet_12"
        Me.eParCfgNet_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.eParCfgNet_12.Size = New System.Drawing.Size(161, 20)
        Me.eParCfgNet_12.TabIndex = 108
        '
        'cmdSetCfgNet_12
        '
        Me.cmdSetCfgNet_12.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSetCfgNet_12.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSetCfgNet_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetCfgNet_12.Location = New System.Drawing.Point(268, 233)
        Me.cmdSetCfgNet_12.Name = "cmdSetCfgNet_12"
        Me.cmdSetCfgNet_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSetCfgNet_12.Size = New System.Drawing.Size(25, 20)
        Me.cmdSetCfgNet_12.TabIndex = 109
        Me.cmdSetCfgNet_12.Text = ">>"
        Me.cmdSetCfgNet_12.UseVisualStyleBackColor = False
        '
        'eParCfgNet_13
        '
        Me.eParCfgNet_13.AcceptsReturn = True
        Me.eParCfgNet_13.BackColor = System.Drawing.SystemColors.Window
        Me.eParCfgNet_13.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.eParCfgNet_13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.eParCfgNet_13.Location = New System.Drawing.Point(108, 252)
        Me.eParCfgNet_13.MaxLength = 0
        Me.eParCfgNet_13.Name = "eParCfgNet_13"
        Me.eParCfgNet_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.eParCfgNet_13.Size = New System.Drawing.Size(161, 20)
        Me.eParCfgNet_13.TabIndex = 110
        '
        'cmdSetCfgNet_13
        '
        Me.cmdSetCfgNet_13.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSetCfgNet_13.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSetCfgNet_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetCfgNet_13.Location = New System.Drawing.Point(268, 252)
        Me.cmdSetCfgNet_13.Name = "cmdSetCfgNet_13"
        Me.cmdSetCfgNet_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSetCfgNet_13.Size = New System.Drawing.Size(25, 20)
        Me.cmdSetCfgNet_13.TabIndex = 111
        Me.cmdSetCfgNet_13.Text = ">>"
        Me.cmdSetCfgNet_13.UseVisualStyleBackColor = False
        '
        'eParCfgNet_14
        '
        Me.eParCfgNet_14.AcceptsReturn = True
        Me.eParCfgNet_14.BackColor = System.Drawing.SystemColors.Window
        Me.eParCfgNet_14.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.eParCfgNet_14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.eParCfgNet_14.Location = New System.Drawing.Point(108, 271)
        Me.eParCfgNet_14.MaxLength = 0
        Me.eParCfgNet_14.Name = "eParCfgNet_14"
        Me.eParCfgNet_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.eParCfgNet_14.Size = New System.Drawing.Size(161, 20)
        Me.eParCfgNet_14.TabIndex = 112
        '
        'cmdSetCfgNet_14
        '
        Me.cmdSetCfgNet_14.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSetCfgNet_14.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSetCfgNet_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetCfgNet_14.Location = New System.Drawing.Point(268, 271)
        Me.cmdSetCfgNet_14.Name = "cmdSetCfgNet_14"
        Me.cmdSetCfgNet_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSetCfgNet_14.Size = New System.Drawing.Size(25, 20)
        Me.cmdSetCfgNet_14.TabIndex = 113
        Me.cmdSetCfgNet_14.Text = ">>"
        Me.cmdSetCfgNet_14.UseVisualStyleBackColor = False
        '
        'eParCfgNet_15
        '
        Me.eParCfgNet_15.AcceptsReturn = True
        Me.eParCfgNet_15.BackColor = System.Drawing.SystemColors.Window
        Me.eParCfgNet_15.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.eParCfgNet_15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.eParCfgNet_15.Location = New System.Drawing.Point(108, 290)
        Me.eParCfgNet_15.MaxLength = 0
        Me.eParCfgNet_15.Name = "eParCfgNet_15"
        Me.eParCfgNet_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.eParCfgNet_15.Size = New System.Drawing.Size(161, 20)
        Me.eParCfgNet_15.TabIndex = 114
        '
        'cmdSetCfgNet_15
        '
        Me.cmdSetCfgNet_15.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSetCfgNet_15.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSetCfgNet_15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetCfgNet_15.Location = New System.Drawing.Point(268, 290)
        Me.cmdSetCfgNet_15.Name = "cmdSetCfgNet_15"
        Me.cmdSetCfgNet_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSetCfgNet_15.Size = New System.Drawing.Size(25, 20)
        Me.cmdSetCfgNet_15.TabIndex = 115
        Me.cmdSetCfgNet_15.Text = ">>"
        Me.cmdSetCfgNet_15.UseVisualStyleBackColor = False
        '
        'cmdFacCfgNet
        '
        Me.cmdFacCfgNet.BackColor = System.Drawing.SystemColors.Control
        Me.cmdFacCfgNet.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdFacCfgNet.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdFacCfgNet.Location = New System.Drawing.Point(16, 403)
        Me.cmdFacCfgNet.Name = "cmdFacCfgNet"
        Me.cmdFacCfgNet.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdFacCfgNet.Size = New System.Drawing.Size(289, 29)
        Me.cmdFacCfgNet.TabIndex = 123
        Me.cmdFacCfgNet.Text = "Cargar valores de fábrica (configuración ethernet)"
        Me.cmdFacCfgNet.UseVisualStyleBackColor = False
        '
        'cmdSetCfgNet_16
        '
        Me.cmdSetCfgNet_16.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSetCfgNet_16.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSetCfgNet_16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetCfgNet_16.Location = New System.Drawing.Point(268, 309)
        Me.cmdSetCfgNet_16.Name = "cmdSetCfgNet_16"
        Me.cmdSetCfgNet_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSetCfgNet_16.Size = New System.Drawing.Size(25, 20)
        Me.cmdSetCfgNet_16.TabIndex = 117
        Me.cmdSetCfgNet_16.Text = ">>"
        Me.cmdSetCfgNet_16.UseVisualStyleBackColor = False
        '
        'eParCfgNet_16
        '
        Me.eParCfgNet_16.AcceptsReturn = True
        Me.eParCfgNet_16.BackColor = System.Drawing.SystemColors.Window
        Me.eParCfgNet_16.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.eParCfgNet_16.ForeColor = System.Drawing.SystemColors.WindowText
        Me.eParCfgNet_16.Location = New System.Drawing.Point(108, 309)
        Me.eParCfgNet_16.MaxLength = 0
        Me.eParCfgNet_16.Name = "eParCfgNet_16"
        Me.eParCfgNet_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.eParCfgNet_16.Size = New System.Drawing.Size(161, 20)
        Me.eParCfgNet_16.TabIndex = 116
        '
        'eParCfgNet_17
        '
        Me.eParCfgNet_17.AcceptsReturn = True
        Me.eParCfgNet_17.BackColor = System.Drawing.SystemColors.Window
        Me.eParCfgNet_17.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.eParCfgNet_17.ForeColor = System.Drawing.SystemColors.WindowText
        Me.eParCfgNet_17.Location = New System.Drawing.Point(108, 328)
        Me.eParCfgNet_17.MaxLength = 0
        Me.eParCfgNet_17.Name = "eParCfgNet_17"
        Me.eParCfgNet_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.eParCfgNet_17.Size = New System.Drawing.Size(161, 20)
        Me.eParCfgNet_17.TabIndex = 118
        '
        'cmdSetCfgNet_17
        '
        Me.cmdSetCfgNet_17.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSetCfgNet_17.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSetCfgNet_17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSetCfgNet_17.Location = New System.Drawing.Point(268, 328)
        Me.cmdSetCfgNet_17.Name = "cmdSetCfgNet_17"
        Me.cmdSetCfgNet_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSetCfgNet_17.Size = New System.Drawing.Size(25, 20)
        Me.cmdSetCfgNet_17.TabIndex = 119
        Me.cmdSetCfgNet_17.Text = ">>"
        Me.cmdSetCfgNet_17.UseVisualStyleBackColor = False
        '
        'lParCfgNet_1
        '
        Me.lParCfgNet_1.BackColor = System.Drawing.SystemColors.Control
        Me.lParCfgNet_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lParCfgNet_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lParCfgNet_1.Location = New System.Drawing.Point(29, 25)
        Me.lParCfgNet_1.Name = "lParCfgNet_1"
        Me.lParCfgNet_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lParCfgNet_1.Size = New System.Drawing.Size(79, 17)
        Me.lParCfgNet_1.TabIndex = 177
        Me.lParCfgNet_1.Text = "B1.----:"
        '
        'lParCfgNet_2
        '
        Me.lParCfgNet_2.BackColor = System.Drawing.SystemColors.Control
        Me.lParCfgNet_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lParCfgNet_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lParCfgNet_2.Location = New System.Drawing.Point(29, 44)
        Me.lParCfgNet_2.Name = "lParCfgNet_2"
        Me.lParCfgNet_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lParCfgNet_2.Size = New System.Drawing.Size(79, 17)
        Me.lParCfgNet_2.TabIndex = 176
        Me.lParCfgNet_2.Text = "B2.----:"
        '
        'lParCfgNet_3
        '
        Me.lParCfgNet_3.BackColor = System.Drawing.SystemColors.Control
        Me.lParCfgNet_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lParCfgNet_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lParCfgNet_3.Location = New System.Drawing.Point(29, 63)
        Me.lParCfgNet_3.Name = "lParCfgNet_3"
        Me.lParCfgNet_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lParCfgNet_3.Size = New System.Drawing.Size(79, 17)
        Me.lParCfgNet_3.TabIndex = 175
        Me.lParCfgNet_3.Text = "B3.----:"
        '
        'lParCfgNet_4
        '
        Me.lParCfgNet_4.BackColor = System.Drawing.SystemColors.Control
        Me.lParCfgNet_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lParCfgNet_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lParCfgNet_4.Location = New System.Drawing.Point(29, 82)
        Me.lParCfgNet_4.Name = "lParCfgNet_4"
        Me.lParCfgNet_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lParCfgNet_4.Size = New System.Drawing.Size(79, 17)
        Me.lParCfgNet_4.TabIndex = 174
        Me.lParCfgNet_4.Text = "B4.----:"
        '
        'lParCfgNet_5
        '
        Me.lParCfgNet_5.BackColor = System.Drawing.SystemColors.Control
        Me.lParCfgNet_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lParCfgNet_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lParCfgNet_5.Location = New System.Drawing.Point(29, 101)
        Me.lParCfgNet_5.Name = "lParCfgNet_5"
        Me.lParCfgNet_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lParCfgNet_5.Size = New System.Drawing.Size(79, 17)
        Me.lParCfgNet_5.TabIndex = 173
        Me.lParCfgNet_5.Text = "B5.----:"
        '
        'lParCfgNet_6
        '
        Me.lParCfgNet_6.BackColor = System.Drawing.SystemColors.Control
        Me.lParCfgNet_6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lParCfgNet_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lParCfgNet_6.Location = New System.Drawing.Point(29, 120)
        Me.lParCfgNet_6.Name = "lParCfgNet_6"
        Me.lParCfgNet_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lParCfgNet_6.Size = New System.Drawing.Size(79, 17)
        Me.lParCfgNet_6.TabIndex = 172
        Me.lParCfgNet_6.Text = "B6.----:"
        '
        'lParCfgNet_7
        '
        Me.lParCfgNet_7.BackColor = System.Drawing.SystemColors.Control
        Me.lParCfgNet_7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lParCfgNet_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lParCfgNet_7.Location = New System.Drawing.Point(29, 139)
        Me.lParCfgNet_7.Name = "lParCfgNet_7"
        Me.lParCfgNet_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lParCfgNet_7.Size = New System.Drawing.Size(79, 17)
        Me.lParCfgNet_7.TabIndex = 171
        Me.lParCfgNet_7.Text = "B7.----:"
        '
        'lParCfgNet_8
        '
        Me.lParCfgNet_8.BackColor = System.Drawing.SystemColors.Control
        Me.lParCfgNet_8.Cursor = System.Windows.Forms.Cursors.Default
        Me.lParCfgNet_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lParCfgNet_8.Location = New System.Drawing.Point(29, 158)
        Me.lParCfgNet_8.Name = "lParCfgNet_8"
        Me.lParCfgNet_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lParCfgNet_8.Size = New System.Drawing.Size(79, 17)
        Me.lParCfgNet_8.TabIndex = 170
        Me.lParCfgNet_8.Text = "B8.----:"
        '
        'lParCfgNet_9
        '
        Me.lParCfgNet_9.BackColor = System.Drawing.SystemColors.Control
        Me.lParCfgNet_9.Cursor = System.Windows.Forms.Cursors.Default
        Me.lParCfgNet_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lParCfgNet_9.Location = New System.Drawing.Point(29, 177)
        Me.lParCfgNet_9.Name = "lParCfgNet_9"
        Me.lParCfgNet_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lParCfgNet_9.Size = New System.Drawing.Size(79, 17)
        Me.lParCfgNet_9.TabIndex = 169
        Me.lParCfgNet_9.Text = "B9.----:"
        '
        'lParCfgNet_10
        '
        Me.lParCfgNet_10.BackColor = System.Drawing.SystemColors.Control
        Me.lParCfgNet_10.Cursor = System.Windows.Forms.Cursors.Default
        Me.lParCfgNet_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lParCfgNet_10.Location = New System.Drawing.Point(29, 196)
        Me.lParCfgNet_10.Name = "lParCfgNet_10"
        Me.lParCfgNet_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lParCfgNet_10.Size = New System.Drawing.Size(79, 17)
        Me.lParCfgNet_10.TabIndex = 168
        Me.lParCfgNet_10.Text = "B10.----:"
        '
        'lParCfgNet_11
        '
        Me.lParCfgNet_11.BackColor = System.Drawing.SystemColors.Control
        Me.lParCfgNet_11.Cursor = System.Windows.Forms.Cursors.Default
        Me.lParCfgNet_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lParCfgNet_11.Location = New System.Drawing.Point(29, 215)
        Me.lParCfgNet_11.Name = "lParCfgNet_11"
        Me.lParCfgNet_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lParCfgNet_11.Size = New System.Drawing.Size(79, 17)
        Me.lParCfgNet_11.TabIndex = 167
        Me.lParCfgNet_11.Text = "B11.----:"
        '
        'lParCfgNet_12
        '
        Me.lParCfgNet_12.BackColor = System.Drawing.SystemColors.Control
        Me.lParCfgNet_12.Cursor = System.Windows.Forms.Cursors.Default
        Me.lParCfgNet_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lParCfgNet_12.Location = New System.Drawing.Point(29, 234)
        Me.lParCfgNet_12.Name = "lParCfgNet_12"
        Me.lParCfgNet_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lParCfgNet_12.Size = New System.Drawing.Size(79, 17)
        Me.lParCfgNet_12.TabIndex = 166
        Me.lParCfgNet_12.Text = "B12.----:"
        '
        'lParCfgNet_13
        '
        Me.lParCfgNet_13.BackColor = System.Drawing.SystemColors.Control
        Me.lParCfgNet_13.Cursor = System.Windows.Forms.Cursors.Default
        Me.lParCfgNet_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lParCfgNet_13.Location = New System.Drawing.Point(29, 253)
        Me.lParCfgNet_13.Name = "lParCfgNet_13"
        Me.lParCfgNet_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lParCfgNet_13.Size = New System.Drawing.Size(79, 17)
        Me.lParCfgNet_13.TabIndex = 165
        Me.lParCfgNet_13.Text = "B13.----:"
        '
        'lParCfgNet_14
        '
        Me.lParCfgNet_14.BackColor = System.Drawing.SystemColors.Control
        Me.lParCfgNet_14.Cursor = System.Windows.Forms.Cursors.Default
        Me.lParCfgNet_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lParCfgNet_14.Location = New System.Drawing.Point(29, 272)
        Me.lParCfgNet_14.Name = "lParCfgNet_14"
        Me.lParCfgNet_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lParCfgNet_14.Size = New System.Drawing.Size(79, 17)
        Me.lParCfgNet_14.TabIndex = 164
        Me.lParCfgNet_14.Text = "B14.----:"
        '
        'lParCfgNet_15
        '
        Me.lParCfgNet_15.BackColor = System.Drawing.SystemColors.Control
        Me.lParCfgNet_15.Cursor = System.Windows.Forms.Cursors.Default
        Me.lParCfgNet_15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lParCfgNet_15.Location = New System.Drawing.Point(29, 291)
        Me.lParCfgNet_15.Name = "lParCfgNet_15"
        Me.lParCfgNet_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lParCfgNet_15.Size = New System.Drawing.Size(79, 17)
        Me.lParCfgNet_15.TabIndex = 163
        Me.lParCfgNet_15.Text = "B15.----:"
        '
        'lParCfgNet_16
        '
        Me.lParCfgNet_16.BackColor = System.Drawing.SystemColors.Control
        Me.lParCfgNet_16.Cursor = System.Windows.Forms.Cursors.Default
        Me.lParCfgNet_16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lParCfgNet_16.Location = New System.Drawing.Point(29, 310)
        Me.lParCfgNet_16.Name = "lParCfgNet_16"
        Me.lParCfgNet_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lParCfgNet_16.Size = New System.Drawing.Size(79, 17)
        Me.lParCfgNet_16.TabIndex = 162
        Me.lParCfgNet_16.Text = "B16.----:"
        '
        'lParCfgNet_17
        '
        Me.lParCfgNet_17.BackColor = System.Drawing.SystemColors.Control
        Me.lParCfgNet_17.Cursor = System.Windows.Forms.Cursors.Default
        Me.lParCfgNet_17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lParCfgNet_17.Location = New System.Drawing.Point(29, 329)
        Me.lParCfgNet_17.Name = "lParCfgNet_17"
        Me.lParCfgNet_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lParCfgNet_17.Size = New System.Drawing.Size(79, 17)
        Me.lParCfgNet_17.TabIndex = 161
        Me.lParCfgNet_17.Text = "B17.----:"
        '
        'cmdApplyCfg
        '
        Me.cmdApplyCfg.BackColor = System.Drawing.SystemColors.Control
        Me.cmdApplyCfg.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdApplyCfg.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdApplyCfg.Location = New System.Drawing.Point(372, 479)
        Me.cmdApplyCfg.Name = "cmdApplyCfg"
        Me.cmdApplyCfg.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdApplyCfg.Size = New System.Drawing.Size(289, 37)
        Me.cmdApplyCfg.TabIndex = 124
        Me.cmdApplyCfg.Text = "ApplyConfig --- Aplicar configuración "
        Me.cmdApplyCfg.UseVisualStyleBackColor = False
        '
        'frmBioCfgPar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(688, 541)
        Me.Controls.Add(Me.fFrame_0)
        Me.Controls.Add(Me.lInfoEquip)
        Me.Controls.Add(Me.fFrame_1)
        Me.Controls.Add(Me.cmdApplyCfg)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmBioCfgPar"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "BioMax2 - Pantalla de configuración"
        Me.fFrame_0.ResumeLayout(False)
        Me.fFrame_0.PerformLayout()
        Me.fFrame_1.ResumeLayout(False)
        Me.fFrame_1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
