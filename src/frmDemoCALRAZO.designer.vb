<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDemoCALRAZO
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    Public WithEvents listInfo As System.Windows.Forms.ListBox

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.listInfo = New System.Windows.Forms.ListBox()
        Me.cmdOpenCOM = New System.Windows.Forms.Button()
        Me.cmdCloseCOM = New System.Windows.Forms.Button()
        Me.num_tarjeta = New System.Windows.Forms.TextBox()
        Me.ok_btn = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label_apertura_1 = New System.Windows.Forms.Label()
        Me.nombre_usuario = New System.Windows.Forms.TextBox()
        Me.cod_usuario = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'listInfo
        '
        Me.listInfo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.listInfo.Cursor = System.Windows.Forms.Cursors.Default
        Me.listInfo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.listInfo.Location = New System.Drawing.Point(8, 75)
        Me.listInfo.Name = "listInfo"
        Me.listInfo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.listInfo.Size = New System.Drawing.Size(307, 212)
        Me.listInfo.TabIndex = 0
        Me.listInfo.TabStop = False
        '
        'cmdOpenCOM
        '
        Me.cmdOpenCOM.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOpenCOM.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOpenCOM.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOpenCOM.Location = New System.Drawing.Point(8, 12)
        Me.cmdOpenCOM.Name = "cmdOpenCOM"
        Me.cmdOpenCOM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOpenCOM.Size = New System.Drawing.Size(111, 40)
        Me.cmdOpenCOM.TabIndex = 3
        Me.cmdOpenCOM.Text = "Abrir COM"
        Me.cmdOpenCOM.UseVisualStyleBackColor = False
        '
        'cmdCloseCOM
        '
        Me.cmdCloseCOM.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCloseCOM.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCloseCOM.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCloseCOM.Location = New System.Drawing.Point(148, 12)
        Me.cmdCloseCOM.Name = "cmdCloseCOM"
        Me.cmdCloseCOM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCloseCOM.Size = New System.Drawing.Size(111, 40)
        Me.cmdCloseCOM.TabIndex = 4
        Me.cmdCloseCOM.Text = "Cerrar COM"
        Me.cmdCloseCOM.UseVisualStyleBackColor = False
        '
        'num_tarjeta
        '
        Me.num_tarjeta.Enabled = False
        Me.num_tarjeta.Location = New System.Drawing.Point(479, 58)
        Me.num_tarjeta.Name = "num_tarjeta"
        Me.num_tarjeta.Size = New System.Drawing.Size(132, 21)
        Me.num_tarjeta.TabIndex = 7
        '
        'ok_btn
        '
        Me.ok_btn.Location = New System.Drawing.Point(428, 264)
        Me.ok_btn.Name = "ok_btn"
        Me.ok_btn.Size = New System.Drawing.Size(132, 23)
        Me.ok_btn.TabIndex = 13
        Me.ok_btn.Text = "Aceptar"
        Me.ok_btn.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(382, 127)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(79, 13)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "Codigo Usuario"
        '
        'Label_apertura_1
        '
        Me.Label_apertura_1.AutoSize = True
        Me.Label_apertura_1.Location = New System.Drawing.Point(382, 66)
        Me.Label_apertura_1.Name = "Label_apertura_1"
        Me.Label_apertura_1.Size = New System.Drawing.Size(82, 13)
        Me.Label_apertura_1.TabIndex = 11
        Me.Label_apertura_1.Text = "Numero Tarjeta"
        '
        'nombre_usuario
        '
        Me.nombre_usuario.Enabled = False
        Me.nombre_usuario.Location = New System.Drawing.Point(385, 200)
        Me.nombre_usuario.Name = "nombre_usuario"
        Me.nombre_usuario.Size = New System.Drawing.Size(226, 21)
        Me.nombre_usuario.TabIndex = 10
        '
        'cod_usuario
        '
        Me.cod_usuario.Location = New System.Drawing.Point(479, 120)
        Me.cod_usuario.Name = "cod_usuario"
        Me.cod_usuario.Size = New System.Drawing.Size(132, 21)
        Me.cod_usuario.TabIndex = 9
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(410, 7)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(100, 24)
        Me.Button1.TabIndex = 14
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'frmDemoCALRAZO
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(635, 329)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.ok_btn)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label_apertura_1)
        Me.Controls.Add(Me.nombre_usuario)
        Me.Controls.Add(Me.cod_usuario)
        Me.Controls.Add(Me.num_tarjeta)
        Me.Controls.Add(Me.cmdOpenCOM)
        Me.Controls.Add(Me.cmdCloseCOM)
        Me.Controls.Add(Me.listInfo)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Location = New System.Drawing.Point(4, 23)
        Me.Name = "frmDemoCALRAZO"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Captura tarjetas Mifare"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents cmdOpenCOM As System.Windows.Forms.Button
    Public WithEvents cmdCloseCOM As System.Windows.Forms.Button
    Friend WithEvents num_tarjeta As System.Windows.Forms.TextBox
    Friend WithEvents ok_btn As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label_apertura_1 As System.Windows.Forms.Label
    Friend WithEvents nombre_usuario As System.Windows.Forms.TextBox
    Friend WithEvents cod_usuario As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
