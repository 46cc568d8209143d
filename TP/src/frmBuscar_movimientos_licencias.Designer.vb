<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBuscar_movimientos_licencias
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
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtNombre = New System.Windows.Forms.Label()
        Me.txtLegajo = New System.Windows.Forms.TextBox()
        Me.dtpDesde_hasta = New System.Windows.Forms.DateTimePicker()
        Me.dtpDesde_desde = New System.Windows.Forms.DateTimePicker()
        Me.txtFecha_desde_hasta = New System.Windows.Forms.MaskedTextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtFecha_desde_desde = New System.Windows.Forms.MaskedTextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmdBuscarLegajo = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cmdCancelar = New System.Windows.Forms.Button()
        Me.cmdAceptar = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dtpHasta_hasta = New System.Windows.Forms.DateTimePicker()
        Me.dtpHasta_desde = New System.Windows.Forms.DateTimePicker()
        Me.txtFecha_hasta_hasta = New System.Windows.Forms.MaskedTextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtFecha_hasta_desde = New System.Windows.Forms.MaskedTextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Navy
        Me.Label2.Location = New System.Drawing.Point(10, 118)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 13)
        Me.Label2.TabIndex = 10159
        Me.Label2.Text = "LEGAJO"
        '
        'txtNombre
        '
        Me.txtNombre.Location = New System.Drawing.Point(227, 115)
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Size = New System.Drawing.Size(356, 20)
        Me.txtNombre.TabIndex = 10158
        '
        'txtLegajo
        '
        Me.txtLegajo.Location = New System.Drawing.Point(80, 115)
        Me.txtLegajo.Name = "txtLegajo"
        Me.txtLegajo.Size = New System.Drawing.Size(101, 20)
        Me.txtLegajo.TabIndex = 0
        '
        'dtpDesde_hasta
        '
        Me.dtpDesde_hasta.CustomFormat = "dd/MM/yyyy"
        Me.dtpDesde_hasta.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDesde_hasta.Location = New System.Drawing.Point(321, 200)
        Me.dtpDesde_hasta.Name = "dtpDesde_hasta"
        Me.dtpDesde_hasta.Size = New System.Drawing.Size(19, 20)
        Me.dtpDesde_hasta.TabIndex = 10165
        Me.dtpDesde_hasta.TabStop = False
        '
        'dtpDesde_desde
        '
        Me.dtpDesde_desde.CustomFormat = "dd/MM/yyyy"
        Me.dtpDesde_desde.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDesde_desde.Location = New System.Drawing.Point(159, 200)
        Me.dtpDesde_desde.Name = "dtpDesde_desde"
        Me.dtpDesde_desde.Size = New System.Drawing.Size(19, 20)
        Me.dtpDesde_desde.TabIndex = 10164
        Me.dtpDesde_desde.TabStop = False
        '
        'txtFecha_desde_hasta
        '
        Me.txtFecha_desde_hasta.Location = New System.Drawing.Point(246, 200)
        Me.txtFecha_desde_hasta.Mask = "00/00/0000"
        Me.txtFecha_desde_hasta.Name = "txtFecha_desde_hasta"
        Me.txtFecha_desde_hasta.Size = New System.Drawing.Size(74, 20)
        Me.txtFecha_desde_hasta.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Navy
        Me.Label3.Location = New System.Drawing.Point(195, 204)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(43, 13)
        Me.Label3.TabIndex = 10163
        Me.Label3.Text = "HASTA"
        '
        'txtFecha_desde_desde
        '
        Me.txtFecha_desde_desde.Location = New System.Drawing.Point(82, 200)
        Me.txtFecha_desde_desde.Mask = "00/00/0000"
        Me.txtFecha_desde_desde.Name = "txtFecha_desde_desde"
        Me.txtFecha_desde_desde.Size = New System.Drawing.Size(74, 20)
        Me.txtFecha_desde_desde.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Navy
        Me.Label4.Location = New System.Drawing.Point(10, 203)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(44, 13)
        Me.Label4.TabIndex = 10162
        Me.Label4.Text = "DESDE"
        '
        'Label8
        '
        Me.Label8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Location = New System.Drawing.Point(-3, 161)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(597, 26)
        Me.Label8.TabIndex = 10166
        Me.Label8.Text = "   Indique la fecha de comienzo de la licencia"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Location = New System.Drawing.Point(-3, 77)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(597, 26)
        Me.Label5.TabIndex = 10167
        Me.Label5.Text = "   Indique un legajo"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdBuscarLegajo
        '
        Me.cmdBuscarLegajo.BackColor = System.Drawing.Color.Transparent
        Me.cmdBuscarLegajo.BackgroundImage = My.Resources.Resources.CP_09
        Me.cmdBuscarLegajo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdBuscarLegajo.FlatAppearance.BorderSize = 0
        Me.cmdBuscarLegajo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdBuscarLegajo.ImageKey = "CP 09.ico"
        Me.cmdBuscarLegajo.Location = New System.Drawing.Point(191, 118)
        Me.cmdBuscarLegajo.Name = "cmdBuscarLegajo"
        Me.cmdBuscarLegajo.Size = New System.Drawing.Size(20, 18)
        Me.cmdBuscarLegajo.TabIndex = 10157
        Me.cmdBuscarLegajo.TabStop = False
        Me.cmdBuscarLegajo.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Controls.Add(Me.cmdCancelar)
        Me.Panel1.Controls.Add(Me.cmdAceptar)
        Me.Panel1.Location = New System.Drawing.Point(0, 332)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(594, 45)
        Me.Panel1.TabIndex = 10168
        '
        'cmdCancelar
        '
        Me.cmdCancelar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancelar.Location = New System.Drawing.Point(478, 7)
        Me.cmdCancelar.Name = "cmdCancelar"
        Me.cmdCancelar.Size = New System.Drawing.Size(105, 28)
        Me.cmdCancelar.TabIndex = 1
        Me.cmdCancelar.Text = "&Cancelar"
        Me.cmdCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdCancelar.UseVisualStyleBackColor = True
        '
        'cmdAceptar
        '
        Me.cmdAceptar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdAceptar.Location = New System.Drawing.Point(367, 7)
        Me.cmdAceptar.Name = "cmdAceptar"
        Me.cmdAceptar.Size = New System.Drawing.Size(105, 28)
        Me.cmdAceptar.TabIndex = 0
        Me.cmdAceptar.Text = "&Aceptar"
        Me.cmdAceptar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdAceptar.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Location = New System.Drawing.Point(-1, 242)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(597, 26)
        Me.Label1.TabIndex = 10175
        Me.Label1.Text = "   Indique la fecha de finalización de la licencia"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpHasta_hasta
        '
        Me.dtpHasta_hasta.CustomFormat = "dd/MM/yyyy"
        Me.dtpHasta_hasta.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpHasta_hasta.Location = New System.Drawing.Point(323, 287)
        Me.dtpHasta_hasta.Name = "dtpHasta_hasta"
        Me.dtpHasta_hasta.Size = New System.Drawing.Size(19, 20)
        Me.dtpHasta_hasta.TabIndex = 10174
        Me.dtpHasta_hasta.TabStop = False
        '
        'dtpHasta_desde
        '
        Me.dtpHasta_desde.CustomFormat = "dd/MM/yyyy"
        Me.dtpHasta_desde.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpHasta_desde.Location = New System.Drawing.Point(161, 287)
        Me.dtpHasta_desde.Name = "dtpHasta_desde"
        Me.dtpHasta_desde.Size = New System.Drawing.Size(19, 20)
        Me.dtpHasta_desde.TabIndex = 10173
        Me.dtpHasta_desde.TabStop = False
        '
        'txtFecha_hasta_hasta
        '
        Me.txtFecha_hasta_hasta.Location = New System.Drawing.Point(248, 287)
        Me.txtFecha_hasta_hasta.Mask = "00/00/0000"
        Me.txtFecha_hasta_hasta.Name = "txtFecha_hasta_hasta"
        Me.txtFecha_hasta_hasta.Size = New System.Drawing.Size(74, 20)
        Me.txtFecha_hasta_hasta.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Navy
        Me.Label6.Location = New System.Drawing.Point(197, 291)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(43, 13)
        Me.Label6.TabIndex = 10172
        Me.Label6.Text = "HASTA"
        '
        'txtFecha_hasta_desde
        '
        Me.txtFecha_hasta_desde.Location = New System.Drawing.Point(84, 287)
        Me.txtFecha_hasta_desde.Mask = "00/00/0000"
        Me.txtFecha_hasta_desde.Name = "txtFecha_hasta_desde"
        Me.txtFecha_hasta_desde.Size = New System.Drawing.Size(74, 20)
        Me.txtFecha_hasta_desde.TabIndex = 3
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Navy
        Me.Label7.Location = New System.Drawing.Point(12, 290)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(44, 13)
        Me.Label7.TabIndex = 10171
        Me.Label7.Text = "DESDE"
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Location = New System.Drawing.Point(0, -4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(594, 78)
        Me.Panel2.TabIndex = 10176
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(86, 11)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(395, 36)
        Me.Label9.TabIndex = 10163
        Me.Label9.Text = "Legajo"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(89, 47)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(392, 18)
        Me.Label10.TabIndex = 10164
        Me.Label10.Text = "Indique los parámetros de búsqueda..."
        '
        'Panel4
        '
        Me.Panel4.BackgroundImage = My.Resources.Resources.Sign_10
        Me.Panel4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel4.Location = New System.Drawing.Point(12, 11)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(68, 54)
        Me.Panel4.TabIndex = 10162
        '
        'frmBuscar_movimientos_licencias
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.cmdCancelar
        Me.ClientSize = New System.Drawing.Size(594, 378)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dtpHasta_hasta)
        Me.Controls.Add(Me.dtpHasta_desde)
        Me.Controls.Add(Me.txtFecha_hasta_hasta)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtFecha_hasta_desde)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.dtpDesde_hasta)
        Me.Controls.Add(Me.dtpDesde_desde)
        Me.Controls.Add(Me.txtFecha_desde_hasta)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtFecha_desde_desde)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtNombre)
        Me.Controls.Add(Me.cmdBuscarLegajo)
        Me.Controls.Add(Me.txtLegajo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmBuscar_movimientos_licencias"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Buscar licencias"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtNombre As System.Windows.Forms.Label
    Friend WithEvents cmdBuscarLegajo As System.Windows.Forms.Button
    Friend WithEvents txtLegajo As System.Windows.Forms.TextBox
    Friend WithEvents dtpDesde_hasta As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpDesde_desde As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtFecha_desde_hasta As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtFecha_desde_desde As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cmdCancelar As System.Windows.Forms.Button
    Friend WithEvents cmdAceptar As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtpHasta_hasta As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpHasta_desde As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtFecha_hasta_hasta As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtFecha_hasta_desde As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
End Class
