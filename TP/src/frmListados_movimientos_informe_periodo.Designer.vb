<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmListados_movimientos_informe_periodo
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
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ProcesarToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.CancelarToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.PantallaToolStripButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.InformeDeHorasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InformeDeErroresToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ErroresToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExportarNovedadessToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.SalirToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.dtpHasta = New System.Windows.Forms.DateTimePicker()
        Me.dtpDesde = New System.Windows.Forms.DateTimePicker()
        Me.txtFecha_hasta = New System.Windows.Forms.MaskedTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtFecha_desde = New System.Windows.Forms.MaskedTextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ProgresoToolStripProgressBar = New System.Windows.Forms.ToolStripProgressBar()
        Me.ProcesoToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.txtCodigo_grupo = New System.Windows.Forms.ComboBox()
        Me.txtCodigo_area = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtNombre = New System.Windows.Forms.Label()
        Me.txtLegajo = New System.Windows.Forms.TextBox()
        Me.cmdBuscarLegajo = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtCodigo_reloj = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.chkJornadas_manuales = New System.Windows.Forms.CheckBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtTipo_horario = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.chkMostrarDetalles = New System.Windows.Forms.CheckBox()
        Me.chkMostrarFichadasOmitidas = New System.Windows.Forms.CheckBox()
        Me.chkMostrarFichadas = New System.Windows.Forms.CheckBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtCodigo_convenio = New System.Windows.Forms.ComboBox()
        Me.ImprimirToolStripButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.InformeDetalladoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InasistenciasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ProcesarToolStripButton1, Me.ToolStripSeparator2, Me.CancelarToolStripButton1, Me.ToolStripSeparator4, Me.PantallaToolStripButton1, Me.ToolStripSeparator3, Me.ImprimirToolStripButton1, Me.ToolStripSeparator6, Me.ErroresToolStripButton1, Me.ToolStripSeparator1, Me.ExportarNovedadessToolStripButton1, Me.ToolStripSeparator5, Me.SalirToolStripButton2})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 33)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(890, 25)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ProcesarToolStripButton1
        '
        Me.ProcesarToolStripButton1.Image = My.Resources.Resources.media_play_green
        Me.ProcesarToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ProcesarToolStripButton1.Name = "ProcesarToolStripButton1"
        Me.ProcesarToolStripButton1.Size = New System.Drawing.Size(72, 22)
        Me.ProcesarToolStripButton1.Text = "&Procesar"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'CancelarToolStripButton1
        '
        Me.CancelarToolStripButton1.Image = My.Resources.Resources._stop
        Me.CancelarToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CancelarToolStripButton1.Name = "CancelarToolStripButton1"
        Me.CancelarToolStripButton1.Size = New System.Drawing.Size(73, 22)
        Me.CancelarToolStripButton1.Text = "&Cancelar"
        Me.CancelarToolStripButton1.Visible = False
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'PantallaToolStripButton1
        '
        Me.PantallaToolStripButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InformeDeHorasToolStripMenuItem, Me.InformeDeErroresToolStripMenuItem})
        Me.PantallaToolStripButton1.Enabled = False
        Me.PantallaToolStripButton1.Image = My.Resources.Resources.plasma_tv
        Me.PantallaToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PantallaToolStripButton1.Name = "PantallaToolStripButton1"
        Me.PantallaToolStripButton1.Size = New System.Drawing.Size(78, 22)
        Me.PantallaToolStripButton1.Text = "&Pantalla"
        '
        'InformeDeHorasToolStripMenuItem
        '
        Me.InformeDeHorasToolStripMenuItem.Name = "InformeDeHorasToolStripMenuItem"
        Me.InformeDeHorasToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.InformeDeHorasToolStripMenuItem.Text = "&Informe de horas"
        '
        'InformeDeErroresToolStripMenuItem
        '
        Me.InformeDeErroresToolStripMenuItem.Name = "InformeDeErroresToolStripMenuItem"
        Me.InformeDeErroresToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.InformeDeErroresToolStripMenuItem.Text = "&Informe de errores"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        '
        'ErroresToolStripButton1
        '
        Me.ErroresToolStripButton1.Enabled = False
        Me.ErroresToolStripButton1.Image = My.Resources.Resources.Alert_33
        Me.ErroresToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ErroresToolStripButton1.Name = "ErroresToolStripButton1"
        Me.ErroresToolStripButton1.Size = New System.Drawing.Size(63, 22)
        Me.ErroresToolStripButton1.Text = "&Errores"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ExportarNovedadessToolStripButton1
        '
        Me.ExportarNovedadessToolStripButton1.Enabled = False
        Me.ExportarNovedadessToolStripButton1.Image = My.Resources.Resources.disk_blue
        Me.ExportarNovedadessToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ExportarNovedadessToolStripButton1.Name = "ExportarNovedadessToolStripButton1"
        Me.ExportarNovedadessToolStripButton1.Size = New System.Drawing.Size(131, 22)
        Me.ExportarNovedadessToolStripButton1.Text = "&Exportar novedades"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'SalirToolStripButton2
        '
        Me.SalirToolStripButton2.Image = My.Resources.Resources.shell32_28
        Me.SalirToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SalirToolStripButton2.Name = "SalirToolStripButton2"
        Me.SalirToolStripButton2.Size = New System.Drawing.Size(49, 22)
        Me.SalirToolStripButton2.Text = "&Salir"
        '
        'dtpHasta
        '
        Me.dtpHasta.CustomFormat = "dd/MM/yyyy"
        Me.dtpHasta.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpHasta.Location = New System.Drawing.Point(345, 96)
        Me.dtpHasta.Name = "dtpHasta"
        Me.dtpHasta.Size = New System.Drawing.Size(19, 20)
        Me.dtpHasta.TabIndex = 10149
        '
        'dtpDesde
        '
        Me.dtpDesde.CustomFormat = "dd/MM/yyyy"
        Me.dtpDesde.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDesde.Location = New System.Drawing.Point(152, 96)
        Me.dtpDesde.Name = "dtpDesde"
        Me.dtpDesde.Size = New System.Drawing.Size(19, 20)
        Me.dtpDesde.TabIndex = 10148
        '
        'txtFecha_hasta
        '
        Me.txtFecha_hasta.Location = New System.Drawing.Point(281, 96)
        Me.txtFecha_hasta.Mask = "00/00/0000"
        Me.txtFecha_hasta.Name = "txtFecha_hasta"
        Me.txtFecha_hasta.Size = New System.Drawing.Size(74, 20)
        Me.txtFecha_hasta.TabIndex = 110
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Navy
        Me.Label2.Location = New System.Drawing.Point(216, 102)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(43, 13)
        Me.Label2.TabIndex = 10147
        Me.Label2.Text = "HASTA"
        '
        'txtFecha_desde
        '
        Me.txtFecha_desde.Location = New System.Drawing.Point(87, 96)
        Me.txtFecha_desde.Mask = "00/00/0000"
        Me.txtFecha_desde.Name = "txtFecha_desde"
        Me.txtFecha_desde.Size = New System.Drawing.Size(74, 20)
        Me.txtFecha_desde.TabIndex = 100
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Navy
        Me.Label4.Location = New System.Drawing.Point(21, 99)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(44, 13)
        Me.Label4.TabIndex = 10146
        Me.Label4.Text = "DESDE"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(890, 33)
        Me.Label1.TabIndex = 10156
        Me.Label1.Text = "CONTROL DE ASISTENCIA Y HORAS EXTRAS"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ProgresoToolStripProgressBar, Me.ProcesoToolStripStatusLabel})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 596)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(890, 24)
        Me.StatusStrip1.TabIndex = 10157
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(68, 19)
        Me.ToolStripStatusLabel1.Text = "ESC -> Salir"
        '
        'ProgresoToolStripProgressBar
        '
        Me.ProgresoToolStripProgressBar.Name = "ProgresoToolStripProgressBar"
        Me.ProgresoToolStripProgressBar.Size = New System.Drawing.Size(200, 18)
        Me.ProgresoToolStripProgressBar.Visible = False
        '
        'ProcesoToolStripStatusLabel
        '
        Me.ProcesoToolStripStatusLabel.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
        Me.ProcesoToolStripStatusLabel.Name = "ProcesoToolStripStatusLabel"
        Me.ProcesoToolStripStatusLabel.Size = New System.Drawing.Size(281, 19)
        Me.ProcesoToolStripStatusLabel.Text = "                                                                                    " & _
            "      "
        '
        'txtCodigo_grupo
        '
        Me.txtCodigo_grupo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCodigo_grupo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtCodigo_grupo.FormattingEnabled = True
        Me.txtCodigo_grupo.Location = New System.Drawing.Point(24, 335)
        Me.txtCodigo_grupo.Name = "txtCodigo_grupo"
        Me.txtCodigo_grupo.Size = New System.Drawing.Size(854, 21)
        Me.txtCodigo_grupo.TabIndex = 150
        '
        'txtCodigo_area
        '
        Me.txtCodigo_area.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCodigo_area.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtCodigo_area.FormattingEnabled = True
        Me.txtCodigo_area.Location = New System.Drawing.Point(24, 277)
        Me.txtCodigo_area.Name = "txtCodigo_area"
        Me.txtCodigo_area.Size = New System.Drawing.Size(854, 21)
        Me.txtCodigo_area.TabIndex = 140
        '
        'Label6
        '
        Me.Label6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Location = New System.Drawing.Point(21, 65)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(857, 22)
        Me.Label6.TabIndex = 10167
        Me.Label6.Text = "Indicar la fecha en que comienza la vigencia del horario"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Location = New System.Drawing.Point(21, 248)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(857, 22)
        Me.Label7.TabIndex = 10168
        Me.Label7.Text = "Código de área"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Location = New System.Drawing.Point(21, 305)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(857, 22)
        Me.Label8.TabIndex = 10169
        Me.Label8.Text = "Código de grupo"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Location = New System.Drawing.Point(21, 128)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(857, 22)
        Me.Label9.TabIndex = 10170
        Me.Label9.Text = "Para procesar un único legajo indique su número de legajo"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.Navy
        Me.Label10.Location = New System.Drawing.Point(23, 160)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(48, 13)
        Me.Label10.TabIndex = 10175
        Me.Label10.Text = "LEGAJO"
        '
        'txtNombre
        '
        Me.txtNombre.Location = New System.Drawing.Point(215, 160)
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Size = New System.Drawing.Size(314, 20)
        Me.txtNombre.TabIndex = 10174
        '
        'txtLegajo
        '
        Me.txtLegajo.Location = New System.Drawing.Point(87, 158)
        Me.txtLegajo.Name = "txtLegajo"
        Me.txtLegajo.Size = New System.Drawing.Size(96, 20)
        Me.txtLegajo.TabIndex = 4
        Me.txtLegajo.Text = ""
        '
        'cmdBuscarLegajo
        '
        Me.cmdBuscarLegajo.BackColor = System.Drawing.Color.Transparent
        Me.cmdBuscarLegajo.BackgroundImage = My.Resources.Resources.CP_09
        Me.cmdBuscarLegajo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdBuscarLegajo.FlatAppearance.BorderSize = 0
        Me.cmdBuscarLegajo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdBuscarLegajo.ImageKey = "CP 09.ico"
        Me.cmdBuscarLegajo.Location = New System.Drawing.Point(189, 160)
        Me.cmdBuscarLegajo.Name = "cmdBuscarLegajo"
        Me.cmdBuscarLegajo.Size = New System.Drawing.Size(20, 18)
        Me.cmdBuscarLegajo.TabIndex = 10173
        Me.cmdBuscarLegajo.TabStop = False
        Me.cmdBuscarLegajo.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Location = New System.Drawing.Point(24, 362)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(854, 22)
        Me.Label3.TabIndex = 10186
        Me.Label3.Text = "Código de reloj"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCodigo_reloj
        '
        Me.txtCodigo_reloj.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCodigo_reloj.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtCodigo_reloj.FormattingEnabled = True
        Me.txtCodigo_reloj.Location = New System.Drawing.Point(24, 390)
        Me.txtCodigo_reloj.Name = "txtCodigo_reloj"
        Me.txtCodigo_reloj.Size = New System.Drawing.Size(854, 21)
        Me.txtCodigo_reloj.TabIndex = 160
        '
        'Label5
        '
        Me.Label5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Location = New System.Drawing.Point(24, 419)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(854, 26)
        Me.Label5.TabIndex = 10187
        Me.Label5.Text = "Procesar jornadas manuales"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkJornadas_manuales
        '
        Me.chkJornadas_manuales.AutoSize = True
        Me.chkJornadas_manuales.Checked = True
        Me.chkJornadas_manuales.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkJornadas_manuales.Location = New System.Drawing.Point(24, 450)
        Me.chkJornadas_manuales.Name = "chkJornadas_manuales"
        Me.chkJornadas_manuales.Size = New System.Drawing.Size(117, 17)
        Me.chkJornadas_manuales.TabIndex = 10188
        Me.chkJornadas_manuales.Text = "&Jornadas manuales"
        Me.chkJornadas_manuales.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.Location = New System.Drawing.Point(21, 475)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(857, 22)
        Me.Label11.TabIndex = 10189
        Me.Label11.Text = "Tipo de horario"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTipo_horario
        '
        Me.txtTipo_horario.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTipo_horario.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtTipo_horario.FormattingEnabled = True
        Me.txtTipo_horario.Location = New System.Drawing.Point(24, 504)
        Me.txtTipo_horario.Name = "txtTipo_horario"
        Me.txtTipo_horario.Size = New System.Drawing.Size(854, 21)
        Me.txtTipo_horario.TabIndex = 170
        '
        'Label13
        '
        Me.Label13.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.BackColor = System.Drawing.SystemColors.Control
        Me.Label13.Location = New System.Drawing.Point(21, 532)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(857, 22)
        Me.Label13.TabIndex = 10191
        Me.Label13.Text = "Datos para mostrar"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkMostrarDetalles
        '
        Me.chkMostrarDetalles.AutoSize = True
        Me.chkMostrarDetalles.Checked = True
        Me.chkMostrarDetalles.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMostrarDetalles.Location = New System.Drawing.Point(24, 563)
        Me.chkMostrarDetalles.Name = "chkMostrarDetalles"
        Me.chkMostrarDetalles.Size = New System.Drawing.Size(100, 17)
        Me.chkMostrarDetalles.TabIndex = 10192
        Me.chkMostrarDetalles.Text = "&Mostrar detalles"
        Me.chkMostrarDetalles.UseVisualStyleBackColor = True
        '
        'chkMostrarFichadasOmitidas
        '
        Me.chkMostrarFichadasOmitidas.AutoSize = True
        Me.chkMostrarFichadasOmitidas.Checked = True
        Me.chkMostrarFichadasOmitidas.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMostrarFichadasOmitidas.Location = New System.Drawing.Point(207, 563)
        Me.chkMostrarFichadasOmitidas.Name = "chkMostrarFichadasOmitidas"
        Me.chkMostrarFichadasOmitidas.Size = New System.Drawing.Size(145, 17)
        Me.chkMostrarFichadasOmitidas.TabIndex = 10193
        Me.chkMostrarFichadasOmitidas.Text = "&Mostrar fichadas omitidas"
        Me.chkMostrarFichadasOmitidas.UseVisualStyleBackColor = True
        '
        'chkMostrarFichadas
        '
        Me.chkMostrarFichadas.AutoSize = True
        Me.chkMostrarFichadas.Location = New System.Drawing.Point(439, 563)
        Me.chkMostrarFichadas.Name = "chkMostrarFichadas"
        Me.chkMostrarFichadas.Size = New System.Drawing.Size(152, 17)
        Me.chkMostrarFichadas.TabIndex = 10194
        Me.chkMostrarFichadas.Text = "&Informar todas las fichadas"
        Me.chkMostrarFichadas.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.Location = New System.Drawing.Point(21, 190)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(857, 22)
        Me.Label12.TabIndex = 10195
        Me.Label12.Text = "Código de convenio"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCodigo_convenio
        '
        Me.txtCodigo_convenio.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCodigo_convenio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtCodigo_convenio.FormattingEnabled = True
        Me.txtCodigo_convenio.Location = New System.Drawing.Point(24, 219)
        Me.txtCodigo_convenio.Name = "txtCodigo_convenio"
        Me.txtCodigo_convenio.Size = New System.Drawing.Size(854, 21)
        Me.txtCodigo_convenio.TabIndex = 130
        '
        'ImprimirToolStripButton1
        '
        Me.ImprimirToolStripButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InformeDetalladoToolStripMenuItem, Me.InasistenciasToolStripMenuItem})
        Me.ImprimirToolStripButton1.Enabled = False
        Me.ImprimirToolStripButton1.Image = My.Resources.Resources.printer
        Me.ImprimirToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ImprimirToolStripButton1.Name = "ImprimirToolStripButton1"
        Me.ImprimirToolStripButton1.Size = New System.Drawing.Size(82, 22)
        Me.ImprimirToolStripButton1.Text = "&Imprimir"
        '
        'InformeDetalladoToolStripMenuItem
        '
        Me.InformeDetalladoToolStripMenuItem.Name = "InformeDetalladoToolStripMenuItem"
        Me.InformeDetalladoToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.InformeDetalladoToolStripMenuItem.Text = "Informe detallado"
        '
        'InasistenciasToolStripMenuItem
        '
        Me.InasistenciasToolStripMenuItem.Name = "InasistenciasToolStripMenuItem"
        Me.InasistenciasToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.InasistenciasToolStripMenuItem.Text = "Informe de inasistencias"
        '
        'frmListados_movimientos_informe_periodo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(890, 620)
        Me.Controls.Add(Me.txtCodigo_convenio)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.chkMostrarFichadas)
        Me.Controls.Add(Me.chkMostrarFichadasOmitidas)
        Me.Controls.Add(Me.chkMostrarDetalles)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.txtTipo_horario)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.chkJornadas_manuales)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtCodigo_reloj)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtNombre)
        Me.Controls.Add(Me.cmdBuscarLegajo)
        Me.Controls.Add(Me.txtLegajo)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtCodigo_area)
        Me.Controls.Add(Me.txtCodigo_grupo)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dtpHasta)
        Me.Controls.Add(Me.dtpDesde)
        Me.Controls.Add(Me.txtFecha_hasta)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtFecha_desde)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.ToolStrip1)
        Me.MinimizeBox = False
        Me.Name = "frmListados_movimientos_informe_periodo"
        Me.Text = "Control de asistencia y horas extras"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SalirToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents dtpHasta As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpDesde As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtFecha_hasta As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtFecha_desde As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ProcesoToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ProgresoToolStripProgressBar As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ProcesarToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CancelarToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents txtCodigo_grupo As System.Windows.Forms.ComboBox
    Friend WithEvents txtCodigo_area As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtNombre As System.Windows.Forms.Label
    Friend WithEvents cmdBuscarLegajo As System.Windows.Forms.Button
    Friend WithEvents txtLegajo As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExportarNovedadessToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PantallaToolStripButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents InformeDeHorasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InformeDeErroresToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ErroresToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtCodigo_reloj As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents chkJornadas_manuales As System.Windows.Forms.CheckBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtTipo_horario As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents chkMostrarDetalles As System.Windows.Forms.CheckBox
    Friend WithEvents chkMostrarFichadasOmitidas As System.Windows.Forms.CheckBox
    Friend WithEvents chkMostrarFichadas As System.Windows.Forms.CheckBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtCodigo_convenio As System.Windows.Forms.ComboBox
    Friend WithEvents ImprimirToolStripButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents InformeDetalladoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InasistenciasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
