<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBuscarLegajos1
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
		Me.txtCuil = New System.Windows.Forms.MaskedTextBox()
		Me.Label13 = New System.Windows.Forms.Label()
		Me.txtTipo_sexo = New System.Windows.Forms.ComboBox()
		Me.Label6 = New System.Windows.Forms.Label()
		Me.txtNumero_documento = New System.Windows.Forms.TextBox()
		Me.Label5 = New System.Windows.Forms.Label()
		Me.txtNombre = New System.Windows.Forms.TextBox()
		Me.Label3 = New System.Windows.Forms.Label()
		Me.txtLegajo = New System.Windows.Forms.TextBox()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.GroupBox2 = New System.Windows.Forms.GroupBox()
		Me.chkBajas = New System.Windows.Forms.CheckBox()
		Me.chkActivos = New System.Windows.Forms.CheckBox()
		Me.txtCodigo_area = New System.Windows.Forms.ComboBox()
		Me.Label20 = New System.Windows.Forms.Label()
		Me.Label4 = New System.Windows.Forms.Label()
		Me.txtCodigo_grupo = New System.Windows.Forms.ComboBox()
		Me.Panel1 = New System.Windows.Forms.Panel()
		Me.cmdCancelar = New System.Windows.Forms.Button()
		Me.cmdAceptar = New System.Windows.Forms.Button()
		Me.Panel4 = New System.Windows.Forms.Panel()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.Label7 = New System.Windows.Forms.Label()
		Me.Panel2 = New System.Windows.Forms.Panel()
		Me.Label8 = New System.Windows.Forms.Label()
		Me.txtCodigo_reloj = New System.Windows.Forms.ComboBox()
		Me.Label9 = New System.Windows.Forms.Label()
		Me.txtCodigo_convenio = New System.Windows.Forms.ComboBox()
		Me.GroupBox2.SuspendLayout()
		Me.Panel1.SuspendLayout()
		Me.Panel2.SuspendLayout()
		Me.SuspendLayout()
		'
		'txtCuil
		'
		Me.txtCuil.Location = New System.Drawing.Point(125, 205)
		Me.txtCuil.Mask = "00-00000000-0"
		Me.txtCuil.Name = "txtCuil"
		Me.txtCuil.Size = New System.Drawing.Size(86, 20)
		Me.txtCuil.TabIndex = 5
		'
		'Label13
		'
		Me.Label13.AutoSize = True
		Me.Label13.Location = New System.Drawing.Point(9, 208)
		Me.Label13.Name = "Label13"
		Me.Label13.Size = New System.Drawing.Size(31, 13)
		Me.Label13.TabIndex = 16
		Me.Label13.Text = "CUIL"
		'
		'txtTipo_sexo
		'
		Me.txtTipo_sexo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.txtTipo_sexo.FormattingEnabled = True
		Me.txtTipo_sexo.Items.AddRange(New Object() {"Masculino", "Femenino"})
		Me.txtTipo_sexo.Location = New System.Drawing.Point(125, 178)
		Me.txtTipo_sexo.Name = "txtTipo_sexo"
		Me.txtTipo_sexo.Size = New System.Drawing.Size(356, 21)
		Me.txtTipo_sexo.TabIndex = 3
		'
		'Label6
		'
		Me.Label6.AutoSize = True
		Me.Label6.Location = New System.Drawing.Point(9, 181)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(31, 13)
		Me.Label6.TabIndex = 10
		Me.Label6.Text = "Sexo"
		'
		'txtNumero_documento
		'
		Me.txtNumero_documento.Location = New System.Drawing.Point(125, 152)
		Me.txtNumero_documento.MaxLength = 8
		Me.txtNumero_documento.Name = "txtNumero_documento"
		Me.txtNumero_documento.Size = New System.Drawing.Size(119, 20)
		Me.txtNumero_documento.TabIndex = 2
		'
		'Label5
		'
		Me.Label5.AutoSize = True
		Me.Label5.Location = New System.Drawing.Point(9, 152)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(68, 13)
		Me.Label5.TabIndex = 8
		Me.Label5.Text = "Número doc."
		'
		'txtNombre
		'
		Me.txtNombre.Location = New System.Drawing.Point(125, 124)
		Me.txtNombre.MaxLength = 40
		Me.txtNombre.Name = "txtNombre"
		Me.txtNombre.Size = New System.Drawing.Size(356, 20)
		Me.txtNombre.TabIndex = 1
		'
		'Label3
		'
		Me.Label3.AutoSize = True
		Me.Label3.Location = New System.Drawing.Point(9, 127)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(49, 13)
		Me.Label3.TabIndex = 6
		Me.Label3.Text = "Nombres"
		'
		'txtLegajo
		'
		Me.txtLegajo.Location = New System.Drawing.Point(125, 96)
		Me.txtLegajo.Name = "txtLegajo"
		Me.txtLegajo.Size = New System.Drawing.Size(100, 20)
		Me.txtLegajo.TabIndex = 0
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.Location = New System.Drawing.Point(9, 99)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(69, 13)
		Me.Label1.TabIndex = 4
		Me.Label1.Text = "Nº de Legajo"
		'
		'GroupBox2
		'
		Me.GroupBox2.Controls.Add(Me.chkBajas)
		Me.GroupBox2.Controls.Add(Me.chkActivos)
		Me.GroupBox2.Location = New System.Drawing.Point(12, 365)
		Me.GroupBox2.Name = "GroupBox2"
		Me.GroupBox2.Size = New System.Drawing.Size(469, 48)
		Me.GroupBox2.TabIndex = 2001
		Me.GroupBox2.TabStop = False
		'
		'chkBajas
		'
		Me.chkBajas.AutoSize = True
		Me.chkBajas.Location = New System.Drawing.Point(345, 16)
		Me.chkBajas.Name = "chkBajas"
		Me.chkBajas.Size = New System.Drawing.Size(82, 17)
		Me.chkBajas.TabIndex = 28
		Me.chkBajas.TabStop = False
		Me.chkBajas.Text = "Incluir bajas"
		Me.chkBajas.UseVisualStyleBackColor = True
		'
		'chkActivos
		'
		Me.chkActivos.AutoSize = True
		Me.chkActivos.Location = New System.Drawing.Point(5, 16)
		Me.chkActivos.Name = "chkActivos"
		Me.chkActivos.Size = New System.Drawing.Size(91, 17)
		Me.chkActivos.TabIndex = 27
		Me.chkActivos.TabStop = False
		Me.chkActivos.Text = "Incluir activos"
		Me.chkActivos.UseVisualStyleBackColor = True
		'
		'txtCodigo_area
		'
		Me.txtCodigo_area.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.txtCodigo_area.FormattingEnabled = True
		Me.txtCodigo_area.Items.AddRange(New Object() {"MENSUALIZADO", "JORNALIZADO", "DESTAJO"})
		Me.txtCodigo_area.Location = New System.Drawing.Point(125, 231)
		Me.txtCodigo_area.Name = "txtCodigo_area"
		Me.txtCodigo_area.Size = New System.Drawing.Size(356, 21)
		Me.txtCodigo_area.TabIndex = 9
		'
		'Label20
		'
		Me.Label20.AutoSize = True
		Me.Label20.Location = New System.Drawing.Point(9, 234)
		Me.Label20.Name = "Label20"
		Me.Label20.Size = New System.Drawing.Size(29, 13)
		Me.Label20.TabIndex = 24
		Me.Label20.Text = "Area"
		'
		'Label4
		'
		Me.Label4.AutoSize = True
		Me.Label4.Location = New System.Drawing.Point(9, 262)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(36, 13)
		Me.Label4.TabIndex = 28
		Me.Label4.Text = "Grupo"
		'
		'txtCodigo_grupo
		'
		Me.txtCodigo_grupo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.txtCodigo_grupo.FormattingEnabled = True
		Me.txtCodigo_grupo.Items.AddRange(New Object() {"MENSUALIZADO", "JORNALIZADO", "DESTAJO"})
		Me.txtCodigo_grupo.Location = New System.Drawing.Point(125, 258)
		Me.txtCodigo_grupo.Name = "txtCodigo_grupo"
		Me.txtCodigo_grupo.Size = New System.Drawing.Size(356, 21)
		Me.txtCodigo_grupo.TabIndex = 10
		'
		'Panel1
		'
		Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Panel1.BackColor = System.Drawing.SystemColors.Control
		Me.Panel1.Controls.Add(Me.cmdCancelar)
		Me.Panel1.Controls.Add(Me.cmdAceptar)
		Me.Panel1.Location = New System.Drawing.Point(0, 460)
		Me.Panel1.Name = "Panel1"
		Me.Panel1.Size = New System.Drawing.Size(503, 50)
		Me.Panel1.TabIndex = 10000
		'
		'cmdCancelar
		'
		Me.cmdCancelar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.cmdCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.cmdCancelar.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCancelar.Location = New System.Drawing.Point(386, 10)
		Me.cmdCancelar.Name = "cmdCancelar"
		Me.cmdCancelar.Size = New System.Drawing.Size(110, 28)
		Me.cmdCancelar.TabIndex = 1
		Me.cmdCancelar.Text = "&Cancelar"
		Me.cmdCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.cmdCancelar.UseVisualStyleBackColor = True
		'
		'cmdAceptar
		'
		Me.cmdAceptar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.cmdAceptar.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdAceptar.Location = New System.Drawing.Point(269, 10)
		Me.cmdAceptar.Name = "cmdAceptar"
		Me.cmdAceptar.Size = New System.Drawing.Size(110, 28)
		Me.cmdAceptar.TabIndex = 0
		Me.cmdAceptar.Text = "&Aceptar"
		Me.cmdAceptar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.cmdAceptar.UseVisualStyleBackColor = True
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
		'Label2
		'
		Me.Label2.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.Location = New System.Drawing.Point(86, 11)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(395, 36)
		Me.Label2.TabIndex = 10163
		Me.Label2.Text = "Legajo"
		'
		'Label7
		'
		Me.Label7.Location = New System.Drawing.Point(89, 47)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(392, 18)
		Me.Label7.TabIndex = 10164
		Me.Label7.Text = "Indique los parámetros de búsqueda..."
		'
		'Panel2
		'
		Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Panel2.BackColor = System.Drawing.SystemColors.Control
		Me.Panel2.Controls.Add(Me.Label2)
		Me.Panel2.Controls.Add(Me.Label7)
		Me.Panel2.Controls.Add(Me.Panel4)
		Me.Panel2.Location = New System.Drawing.Point(0, 0)
		Me.Panel2.Name = "Panel2"
		Me.Panel2.Size = New System.Drawing.Size(503, 78)
		Me.Panel2.TabIndex = 10165
		'
		'Label8
		'
		Me.Label8.AutoSize = True
		Me.Label8.Location = New System.Drawing.Point(9, 289)
		Me.Label8.Name = "Label8"
		Me.Label8.Size = New System.Drawing.Size(62, 13)
		Me.Label8.TabIndex = 10167
		Me.Label8.Text = "Código reloj"
		'
		'txtCodigo_reloj
		'
		Me.txtCodigo_reloj.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.txtCodigo_reloj.FormattingEnabled = True
		Me.txtCodigo_reloj.Items.AddRange(New Object() {"MENSUALIZADO", "JORNALIZADO", "DESTAJO"})
		Me.txtCodigo_reloj.Location = New System.Drawing.Point(125, 285)
		Me.txtCodigo_reloj.Name = "txtCodigo_reloj"
		Me.txtCodigo_reloj.Size = New System.Drawing.Size(356, 21)
		Me.txtCodigo_reloj.TabIndex = 11
		'
		'Label9
		'
		Me.Label9.AutoSize = True
		Me.Label9.Location = New System.Drawing.Point(9, 316)
		Me.Label9.Name = "Label9"
		Me.Label9.Size = New System.Drawing.Size(87, 13)
		Me.Label9.TabIndex = 10169
		Me.Label9.Text = "Código convenio"
		'
		'txtCodigo_convenio
		'
		Me.txtCodigo_convenio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.txtCodigo_convenio.FormattingEnabled = True
		Me.txtCodigo_convenio.Items.AddRange(New Object() {"MENSUALIZADO", "JORNALIZADO", "DESTAJO"})
		Me.txtCodigo_convenio.Location = New System.Drawing.Point(125, 312)
		Me.txtCodigo_convenio.Name = "txtCodigo_convenio"
		Me.txtCodigo_convenio.Size = New System.Drawing.Size(356, 21)
		Me.txtCodigo_convenio.TabIndex = 12
		'
		'frmBuscarLegajos1
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.White
		Me.CancelButton = Me.cmdCancelar
		Me.ClientSize = New System.Drawing.Size(503, 510)
		Me.Controls.Add(Me.Label9)
		Me.Controls.Add(Me.txtCodigo_convenio)
		Me.Controls.Add(Me.Label8)
		Me.Controls.Add(Me.txtCodigo_reloj)
		Me.Controls.Add(Me.Panel2)
		Me.Controls.Add(Me.Panel1)
		Me.Controls.Add(Me.txtLegajo)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.txtNombre)
		Me.Controls.Add(Me.Label5)
		Me.Controls.Add(Me.txtNumero_documento)
		Me.Controls.Add(Me.txtCodigo_area)
		Me.Controls.Add(Me.Label6)
		Me.Controls.Add(Me.Label20)
		Me.Controls.Add(Me.txtTipo_sexo)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.txtCuil)
		Me.Controls.Add(Me.txtCodigo_grupo)
		Me.Controls.Add(Me.Label13)
		Me.Controls.Add(Me.GroupBox2)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.KeyPreview = True
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmBuscarLegajos1"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "Buscar Legajo"
		Me.GroupBox2.ResumeLayout(False)
		Me.GroupBox2.PerformLayout()
		Me.Panel1.ResumeLayout(False)
		Me.Panel2.ResumeLayout(False)
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Friend WithEvents txtLegajo As System.Windows.Forms.TextBox
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents txtNombre As System.Windows.Forms.TextBox
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents txtNumero_documento As System.Windows.Forms.TextBox
	Friend WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents txtTipo_sexo As System.Windows.Forms.ComboBox
	Friend WithEvents Label6 As System.Windows.Forms.Label
	Friend WithEvents txtCuil As System.Windows.Forms.MaskedTextBox
	Friend WithEvents Label13 As System.Windows.Forms.Label
	Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
	Friend WithEvents chkBajas As System.Windows.Forms.CheckBox
	Friend WithEvents chkActivos As System.Windows.Forms.CheckBox
	Friend WithEvents txtCodigo_area As System.Windows.Forms.ComboBox
	Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
	Friend WithEvents txtCodigo_grupo As System.Windows.Forms.ComboBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cmdCancelar As System.Windows.Forms.Button
    Friend WithEvents cmdAceptar As System.Windows.Forms.Button
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtCodigo_reloj As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtCodigo_convenio As System.Windows.Forms.ComboBox
End Class
