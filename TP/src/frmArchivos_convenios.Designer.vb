<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmArchivos_convenios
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
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmArchivos_convenios))
		Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
		Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
		Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
		Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
		Me.NuevoHorarioToolStripButton = New System.Windows.Forms.ToolStripButton()
		Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
		Me.ModificarToolStripButton = New System.Windows.Forms.ToolStripButton()
		Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
		Me.BorrarToolStripButton = New System.Windows.Forms.ToolStripButton()
		Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
		Me.SalirToolStripButton = New System.Windows.Forms.ToolStripButton()
		Me.dg1 = New System.Windows.Forms.DataGridView()
		Me.dgc1Codigo = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Column17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Column14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.StatusStrip1.SuspendLayout()
		Me.ToolStrip1.SuspendLayout()
		CType(Me.dg1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(150, Byte), Integer))
		Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
		Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.Color.White
		Me.Label1.Location = New System.Drawing.Point(0, 0)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(984, 33)
		Me.Label1.TabIndex = 10156
		Me.Label1.Text = "CONVENIOS"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'StatusStrip1
		'
		Me.StatusStrip1.BackColor = System.Drawing.SystemColors.Control
		Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2})
		Me.StatusStrip1.Location = New System.Drawing.Point(0, 540)
		Me.StatusStrip1.Name = "StatusStrip1"
		Me.StatusStrip1.Size = New System.Drawing.Size(984, 22)
		Me.StatusStrip1.TabIndex = 10157
		Me.StatusStrip1.Text = "StatusStrip1"
		'
		'ToolStripStatusLabel1
		'
		Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
		Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(68, 17)
		Me.ToolStripStatusLabel1.Text = "ESC -> Salir"
		'
		'ToolStripStatusLabel2
		'
		Me.ToolStripStatusLabel2.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
		Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
		Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(4, 17)
		'
		'ToolStrip1
		'
		Me.ToolStrip1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.ToolStrip1.AutoSize = False
		Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
		Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NuevoHorarioToolStripButton, Me.ToolStripSeparator1, Me.ModificarToolStripButton, Me.ToolStripSeparator4, Me.BorrarToolStripButton, Me.ToolStripSeparator2, Me.SalirToolStripButton})
		Me.ToolStrip1.Location = New System.Drawing.Point(0, 33)
		Me.ToolStrip1.Name = "ToolStrip1"
		Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
		Me.ToolStrip1.Size = New System.Drawing.Size(984, 25)
		Me.ToolStrip1.TabIndex = 10158
		Me.ToolStrip1.Text = "ToolStrip1"
		'
		'NuevoHorarioToolStripButton
		'
		Me.NuevoHorarioToolStripButton.Image = CType(resources.GetObject("NuevoHorarioToolStripButton.Image"), System.Drawing.Image)
		Me.NuevoHorarioToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.NuevoHorarioToolStripButton.Name = "NuevoHorarioToolStripButton"
		Me.NuevoHorarioToolStripButton.Size = New System.Drawing.Size(62, 22)
		Me.NuevoHorarioToolStripButton.Text = "&Nuevo"
		'
		'ToolStripSeparator1
		'
		Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
		Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
		'
		'ModificarToolStripButton
		'
		Me.ModificarToolStripButton.Image = My.Resources.Resources.pencil
		Me.ModificarToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ModificarToolStripButton.Name = "ModificarToolStripButton"
		Me.ModificarToolStripButton.Size = New System.Drawing.Size(78, 22)
		Me.ModificarToolStripButton.Text = "&Modificar"
		'
		'ToolStripSeparator4
		'
		Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
		Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
		'
		'BorrarToolStripButton
		'
		Me.BorrarToolStripButton.Image = My.Resources.Resources.delete
		Me.BorrarToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.BorrarToolStripButton.Name = "BorrarToolStripButton"
		Me.BorrarToolStripButton.Size = New System.Drawing.Size(59, 22)
		Me.BorrarToolStripButton.Text = "&Borrar"
		'
		'ToolStripSeparator2
		'
		Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
		Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
		'
		'SalirToolStripButton
		'
		Me.SalirToolStripButton.Image = My.Resources.Resources.shell32_28
		Me.SalirToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.SalirToolStripButton.Name = "SalirToolStripButton"
		Me.SalirToolStripButton.Size = New System.Drawing.Size(49, 22)
		Me.SalirToolStripButton.Text = "&Salir"
		'
		'dg1
		'
		Me.dg1.AllowUserToAddRows = False
		Me.dg1.AllowUserToDeleteRows = False
		Me.dg1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.dg1.BackgroundColor = System.Drawing.Color.White
		Me.dg1.BorderStyle = System.Windows.Forms.BorderStyle.None
		DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
		DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
		DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
		DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
		Me.dg1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
		Me.dg1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
		Me.dg1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgc1Codigo, Me.Column1, Me.Column4, Me.Column6, Me.Column5, Me.Column17, Me.Column14})
		Me.dg1.Location = New System.Drawing.Point(0, 57)
		Me.dg1.MultiSelect = False
		Me.dg1.Name = "dg1"
		Me.dg1.ReadOnly = True
		Me.dg1.Size = New System.Drawing.Size(984, 478)
		Me.dg1.TabIndex = 10159
		'
		'dgc1Codigo
		'
		Me.dgc1Codigo.DataPropertyName = "CODIGO"
		Me.dgc1Codigo.HeaderText = "CODIGO"
		Me.dgc1Codigo.Name = "dgc1Codigo"
		Me.dgc1Codigo.ReadOnly = True
		'
		'Column1
		'
		Me.Column1.DataPropertyName = "DESCRIPCION"
		Me.Column1.HeaderText = "DESCRIPCION"
		Me.Column1.Name = "Column1"
		Me.Column1.ReadOnly = True
		Me.Column1.Width = 350
		'
		'Column4
		'
		Me.Column4.DataPropertyName = "HORAS_NORMALES"
		DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
		Me.Column4.DefaultCellStyle = DataGridViewCellStyle2
		Me.Column4.HeaderText = "HS NORMALES"
		Me.Column4.Name = "Column4"
		Me.Column4.ReadOnly = True
		'
		'Column6
		'
		Me.Column6.DataPropertyName = "HORAS_EXTRAS_SIMPLES"
		DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
		DataGridViewCellStyle3.Format = "0.00"
		Me.Column6.DefaultCellStyle = DataGridViewCellStyle3
		Me.Column6.HeaderText = "HS EX SIMPLES"
		Me.Column6.Name = "Column6"
		Me.Column6.ReadOnly = True
		'
		'Column5
		'
		Me.Column5.DataPropertyName = "DESCONTAR_MINUTOS"
		DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
		Me.Column5.DefaultCellStyle = DataGridViewCellStyle4
		Me.Column5.HeaderText = "DESCONTAR MINUTOS"
		Me.Column5.Name = "Column5"
		Me.Column5.ReadOnly = True
		Me.Column5.Width = 120
		'
		'Column17
		'
		Me.Column17.DataPropertyName = "TOPE_HORAS_EXTRAS"
		DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
		DataGridViewCellStyle5.Format = "N2"
		DataGridViewCellStyle5.NullValue = Nothing
		Me.Column17.DefaultCellStyle = DataGridViewCellStyle5
		Me.Column17.HeaderText = "TOPE HS EXTRAS"
		Me.Column17.Name = "Column17"
		Me.Column17.ReadOnly = True
		'
		'Column14
		'
		Me.Column14.DataPropertyName = "DESCRIPCION_TIPO_HORA_FIN_SEMANA"
		Me.Column14.HeaderText = "HORAS FIN DE SEMANA"
		Me.Column14.Name = "Column14"
		Me.Column14.ReadOnly = True
		Me.Column14.Width = 200
		'
		'frmArchivos_convenios
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.White
		Me.ClientSize = New System.Drawing.Size(984, 562)
		Me.Controls.Add(Me.dg1)
		Me.Controls.Add(Me.ToolStrip1)
		Me.Controls.Add(Me.StatusStrip1)
		Me.Controls.Add(Me.Label1)
		Me.KeyPreview = True
		Me.Name = "frmArchivos_convenios"
		Me.Text = "Convenios"
		Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
		Me.StatusStrip1.ResumeLayout(False)
		Me.StatusStrip1.PerformLayout()
		Me.ToolStrip1.ResumeLayout(False)
		Me.ToolStrip1.PerformLayout()
		CType(Me.dg1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
	Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
	Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
	Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
	Friend WithEvents NuevoHorarioToolStripButton As System.Windows.Forms.ToolStripButton
	Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents ModificarToolStripButton As System.Windows.Forms.ToolStripButton
	Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents BorrarToolStripButton As System.Windows.Forms.ToolStripButton
	Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents SalirToolStripButton As System.Windows.Forms.ToolStripButton
	Friend WithEvents dg1 As System.Windows.Forms.DataGridView
	Friend WithEvents dgc1Codigo As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents Column17 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents Column14 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
