<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmArchivos_horarios_turnos_grabar
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    Me.txtDescripcion = New System.Windows.Forms.TextBox
    Me.Label2 = New System.Windows.Forms.Label
    Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
    Me.Panel1 = New System.Windows.Forms.Panel
    Me.cmdCancelar = New System.Windows.Forms.Button
    Me.cmdGrabar = New System.Windows.Forms.Button
    Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
    Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
    Me.Label1 = New System.Windows.Forms.Label
    Me.Label3 = New System.Windows.Forms.Label
    Me.Label4 = New System.Windows.Forms.Label
    Me.Label5 = New System.Windows.Forms.Label
    Me.txtHora_entrada = New System.Windows.Forms.MaskedTextBox
    Me.txtHora_salida = New System.Windows.Forms.MaskedTextBox
    Me.Label7 = New System.Windows.Forms.Label
    Me.Label6 = New System.Windows.Forms.Label
    Me.txtHora_inicia_entrada = New System.Windows.Forms.MaskedTextBox
    Me.Label9 = New System.Windows.Forms.Label
    Me.Label10 = New System.Windows.Forms.Label
    Me.txtHora_termina_entrada = New System.Windows.Forms.MaskedTextBox
    Me.Label11 = New System.Windows.Forms.Label
    Me.Label12 = New System.Windows.Forms.Label
    Me.Label13 = New System.Windows.Forms.Label
    Me.txtHora_termina_salida = New System.Windows.Forms.MaskedTextBox
    Me.Label14 = New System.Windows.Forms.Label
    Me.Label15 = New System.Windows.Forms.Label
    Me.txtHora_inicia_salida = New System.Windows.Forms.MaskedTextBox
    Me.Label16 = New System.Windows.Forms.Label
    Me.Label17 = New System.Windows.Forms.Label
    Me.Panel1.SuspendLayout()
    Me.StatusStrip1.SuspendLayout()
    Me.SuspendLayout()
    '
    'txtDescripcion
    '
    Me.txtDescripcion.Location = New System.Drawing.Point(155, 55)
    Me.txtDescripcion.MaxLength = 40
    Me.txtDescripcion.Name = "txtDescripcion"
    Me.txtDescripcion.Size = New System.Drawing.Size(332, 20)
    Me.txtDescripcion.TabIndex = 0
    '
    'Label2
    '
    Me.Label2.AutoSize = True
    Me.Label2.ForeColor = System.Drawing.Color.Navy
    Me.Label2.Location = New System.Drawing.Point(22, 60)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(80, 13)
    Me.Label2.TabIndex = 2
    Me.Label2.Text = "DESCRIPCION"
    '
    'PrintDialog1
    '
    Me.PrintDialog1.UseEXDialog = True
    '
    'Panel1
    '
    Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.Panel1.BackColor = System.Drawing.SystemColors.Control
    Me.Panel1.Controls.Add(Me.cmdCancelar)
    Me.Panel1.Controls.Add(Me.cmdGrabar)
    Me.Panel1.Location = New System.Drawing.Point(0, 359)
    Me.Panel1.Name = "Panel1"
    Me.Panel1.Size = New System.Drawing.Size(511, 45)
    Me.Panel1.TabIndex = 9999
    '
    'cmdCancelar
    '
    Me.cmdCancelar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.cmdCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.cmdCancelar.Location = New System.Drawing.Point(395, 7)
    Me.cmdCancelar.Name = "cmdCancelar"
    Me.cmdCancelar.Size = New System.Drawing.Size(105, 28)
    Me.cmdCancelar.TabIndex = 1
    Me.cmdCancelar.Text = "&Cancelar"
    Me.cmdCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.cmdCancelar.UseVisualStyleBackColor = True
    '
    'cmdGrabar
    '
    Me.cmdGrabar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.cmdGrabar.Location = New System.Drawing.Point(284, 7)
    Me.cmdGrabar.Name = "cmdGrabar"
    Me.cmdGrabar.Size = New System.Drawing.Size(105, 28)
    Me.cmdGrabar.TabIndex = 0
    Me.cmdGrabar.Text = "&Grabar"
    Me.cmdGrabar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.cmdGrabar.UseVisualStyleBackColor = True
    '
    'StatusStrip1
    '
    Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
    Me.StatusStrip1.Location = New System.Drawing.Point(0, 405)
    Me.StatusStrip1.Name = "StatusStrip1"
    Me.StatusStrip1.Size = New System.Drawing.Size(511, 22)
    Me.StatusStrip1.TabIndex = 15
    Me.StatusStrip1.Text = "StatusStrip1"
    '
    'ToolStripStatusLabel1
    '
    Me.ToolStripStatusLabel1.BackColor = System.Drawing.SystemColors.Control
    Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
    Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(68, 17)
    Me.ToolStripStatusLabel1.Text = "ESC -> Salir"
    '
    'Label1
    '
    Me.Label1.AutoSize = True
    Me.Label1.ForeColor = System.Drawing.Color.Navy
    Me.Label1.Location = New System.Drawing.Point(22, 126)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(59, 13)
    Me.Label1.TabIndex = 16
    Me.Label1.Text = "ENTRADA"
    '
    'Label3
    '
    Me.Label3.AutoSize = True
    Me.Label3.ForeColor = System.Drawing.Color.Navy
    Me.Label3.Location = New System.Drawing.Point(22, 260)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(45, 13)
    Me.Label3.TabIndex = 17
    Me.Label3.Text = "SALIDA"
    '
    'Label4
    '
    Me.Label4.AutoSize = True
    Me.Label4.Location = New System.Drawing.Point(257, 126)
    Me.Label4.Name = "Label4"
    Me.Label4.Size = New System.Drawing.Size(22, 13)
    Me.Label4.TabIndex = 20
    Me.Label4.Text = "HS"
    '
    'Label5
    '
    Me.Label5.AutoSize = True
    Me.Label5.Location = New System.Drawing.Point(257, 261)
    Me.Label5.Name = "Label5"
    Me.Label5.Size = New System.Drawing.Size(22, 13)
    Me.Label5.TabIndex = 21
    Me.Label5.Text = "HS"
    '
    'txtHora_entrada
    '
    Me.txtHora_entrada.Location = New System.Drawing.Point(155, 123)
    Me.txtHora_entrada.Mask = "00:00"
    Me.txtHora_entrada.Name = "txtHora_entrada"
    Me.txtHora_entrada.Size = New System.Drawing.Size(74, 20)
    Me.txtHora_entrada.TabIndex = 1
    Me.txtHora_entrada.ValidatingType = GetType(Date)
    '
    'txtHora_salida
    '
    Me.txtHora_salida.Location = New System.Drawing.Point(155, 257)
    Me.txtHora_salida.Mask = "00:00"
    Me.txtHora_salida.Name = "txtHora_salida"
    Me.txtHora_salida.Size = New System.Drawing.Size(74, 20)
    Me.txtHora_salida.TabIndex = 4
    Me.txtHora_salida.ValidatingType = GetType(Date)
    '
    'Label7
    '
    Me.Label7.BackColor = System.Drawing.SystemColors.Control
    Me.Label7.Location = New System.Drawing.Point(19, 9)
    Me.Label7.Name = "Label7"
    Me.Label7.Size = New System.Drawing.Size(472, 26)
    Me.Label7.TabIndex = 10020
    Me.Label7.Text = "Indicar horas entre las 00:00 y 23:59"
    Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label6
    '
    Me.Label6.BackColor = System.Drawing.SystemColors.Control
    Me.Label6.Location = New System.Drawing.Point(19, 84)
    Me.Label6.Name = "Label6"
    Me.Label6.Size = New System.Drawing.Size(472, 26)
    Me.Label6.TabIndex = 10022
    Me.Label6.Text = "Horario de entrada"
    Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'txtHora_inicia_entrada
    '
    Me.txtHora_inicia_entrada.Location = New System.Drawing.Point(155, 149)
    Me.txtHora_inicia_entrada.Mask = "00:00"
    Me.txtHora_inicia_entrada.Name = "txtHora_inicia_entrada"
    Me.txtHora_inicia_entrada.Size = New System.Drawing.Size(74, 20)
    Me.txtHora_inicia_entrada.TabIndex = 2
    Me.txtHora_inicia_entrada.ValidatingType = GetType(Date)
    '
    'Label9
    '
    Me.Label9.AutoSize = True
    Me.Label9.Location = New System.Drawing.Point(257, 152)
    Me.Label9.Name = "Label9"
    Me.Label9.Size = New System.Drawing.Size(22, 13)
    Me.Label9.TabIndex = 10025
    Me.Label9.Text = "HS"
    '
    'Label10
    '
    Me.Label10.AutoSize = True
    Me.Label10.ForeColor = System.Drawing.Color.Navy
    Me.Label10.Location = New System.Drawing.Point(22, 152)
    Me.Label10.Name = "Label10"
    Me.Label10.Size = New System.Drawing.Size(93, 13)
    Me.Label10.TabIndex = 10024
    Me.Label10.Text = "INICIA ENTRADA"
    '
    'txtHora_termina_entrada
    '
    Me.txtHora_termina_entrada.Location = New System.Drawing.Point(155, 175)
    Me.txtHora_termina_entrada.Mask = "00:00"
    Me.txtHora_termina_entrada.Name = "txtHora_termina_entrada"
    Me.txtHora_termina_entrada.Size = New System.Drawing.Size(74, 20)
    Me.txtHora_termina_entrada.TabIndex = 3
    Me.txtHora_termina_entrada.ValidatingType = GetType(Date)
    '
    'Label11
    '
    Me.Label11.AutoSize = True
    Me.Label11.Location = New System.Drawing.Point(257, 178)
    Me.Label11.Name = "Label11"
    Me.Label11.Size = New System.Drawing.Size(22, 13)
    Me.Label11.TabIndex = 10028
    Me.Label11.Text = "HS"
    '
    'Label12
    '
    Me.Label12.AutoSize = True
    Me.Label12.ForeColor = System.Drawing.Color.Navy
    Me.Label12.Location = New System.Drawing.Point(22, 178)
    Me.Label12.Name = "Label12"
    Me.Label12.Size = New System.Drawing.Size(111, 13)
    Me.Label12.TabIndex = 10027
    Me.Label12.Text = "TERMINA ENTRADA"
    '
    'Label13
    '
    Me.Label13.BackColor = System.Drawing.SystemColors.Control
    Me.Label13.Location = New System.Drawing.Point(19, 218)
    Me.Label13.Name = "Label13"
    Me.Label13.Size = New System.Drawing.Size(472, 26)
    Me.Label13.TabIndex = 10029
    Me.Label13.Text = "Horario de salida"
    Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'txtHora_termina_salida
    '
    Me.txtHora_termina_salida.Location = New System.Drawing.Point(155, 309)
    Me.txtHora_termina_salida.Mask = "00:00"
    Me.txtHora_termina_salida.Name = "txtHora_termina_salida"
    Me.txtHora_termina_salida.Size = New System.Drawing.Size(74, 20)
    Me.txtHora_termina_salida.TabIndex = 6
    Me.txtHora_termina_salida.ValidatingType = GetType(Date)
    '
    'Label14
    '
    Me.Label14.AutoSize = True
    Me.Label14.Location = New System.Drawing.Point(257, 312)
    Me.Label14.Name = "Label14"
    Me.Label14.Size = New System.Drawing.Size(22, 13)
    Me.Label14.TabIndex = 10035
    Me.Label14.Text = "HS"
    '
    'Label15
    '
    Me.Label15.AutoSize = True
    Me.Label15.ForeColor = System.Drawing.Color.Navy
    Me.Label15.Location = New System.Drawing.Point(22, 312)
    Me.Label15.Name = "Label15"
    Me.Label15.Size = New System.Drawing.Size(97, 13)
    Me.Label15.TabIndex = 10034
    Me.Label15.Text = "TERMINA SALIDA"
    '
    'txtHora_inicia_salida
    '
    Me.txtHora_inicia_salida.Location = New System.Drawing.Point(155, 283)
    Me.txtHora_inicia_salida.Mask = "00:00"
    Me.txtHora_inicia_salida.Name = "txtHora_inicia_salida"
    Me.txtHora_inicia_salida.Size = New System.Drawing.Size(74, 20)
    Me.txtHora_inicia_salida.TabIndex = 5
    Me.txtHora_inicia_salida.ValidatingType = GetType(Date)
    '
    'Label16
    '
    Me.Label16.AutoSize = True
    Me.Label16.Location = New System.Drawing.Point(257, 286)
    Me.Label16.Name = "Label16"
    Me.Label16.Size = New System.Drawing.Size(22, 13)
    Me.Label16.TabIndex = 10033
    Me.Label16.Text = "HS"
    '
    'Label17
    '
    Me.Label17.AutoSize = True
    Me.Label17.ForeColor = System.Drawing.Color.Navy
    Me.Label17.Location = New System.Drawing.Point(22, 286)
    Me.Label17.Name = "Label17"
    Me.Label17.Size = New System.Drawing.Size(79, 13)
    Me.Label17.TabIndex = 10032
    Me.Label17.Text = "INICIA SALIDA"
    '
    'frmArchivos_horarios_turnos_grabar
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.BackColor = System.Drawing.Color.White
    Me.CancelButton = Me.cmdCancelar
    Me.ClientSize = New System.Drawing.Size(511, 427)
    Me.Controls.Add(Me.txtHora_termina_salida)
    Me.Controls.Add(Me.Label14)
    Me.Controls.Add(Me.Label15)
    Me.Controls.Add(Me.txtHora_inicia_salida)
    Me.Controls.Add(Me.Label16)
    Me.Controls.Add(Me.Label17)
    Me.Controls.Add(Me.Label13)
    Me.Controls.Add(Me.txtHora_termina_entrada)
    Me.Controls.Add(Me.Label11)
    Me.Controls.Add(Me.Label12)
    Me.Controls.Add(Me.txtHora_inicia_entrada)
    Me.Controls.Add(Me.Label9)
    Me.Controls.Add(Me.Label10)
    Me.Controls.Add(Me.Label6)
    Me.Controls.Add(Me.Label7)
    Me.Controls.Add(Me.txtHora_salida)
    Me.Controls.Add(Me.txtHora_entrada)
    Me.Controls.Add(Me.Label5)
    Me.Controls.Add(Me.Label4)
    Me.Controls.Add(Me.Label3)
    Me.Controls.Add(Me.Label1)
    Me.Controls.Add(Me.Label2)
    Me.Controls.Add(Me.StatusStrip1)
    Me.Controls.Add(Me.txtDescripcion)
    Me.Controls.Add(Me.Panel1)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
    Me.KeyPreview = True
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "frmArchivos_horarios_turnos_grabar"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
    Me.Text = "Turnos"
    Me.Panel1.ResumeLayout(False)
    Me.StatusStrip1.ResumeLayout(False)
    Me.StatusStrip1.PerformLayout()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub

  Friend WithEvents txtDescripcion As System.Windows.Forms.TextBox
  Friend WithEvents Label2 As System.Windows.Forms.Label
  Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
  Friend WithEvents Panel1 As System.Windows.Forms.Panel
  Friend WithEvents cmdCancelar As System.Windows.Forms.Button
  Friend WithEvents cmdGrabar As System.Windows.Forms.Button
  Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
  Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents Label3 As System.Windows.Forms.Label
  Friend WithEvents Label4 As System.Windows.Forms.Label
  Friend WithEvents Label5 As System.Windows.Forms.Label
  Friend WithEvents txtHora_entrada As System.Windows.Forms.MaskedTextBox
  Friend WithEvents txtHora_salida As System.Windows.Forms.MaskedTextBox
  Friend WithEvents Label7 As System.Windows.Forms.Label
  Friend WithEvents Label6 As System.Windows.Forms.Label
  Friend WithEvents txtHora_inicia_entrada As System.Windows.Forms.MaskedTextBox
  Friend WithEvents Label9 As System.Windows.Forms.Label
  Friend WithEvents Label10 As System.Windows.Forms.Label
  Friend WithEvents txtHora_termina_entrada As System.Windows.Forms.MaskedTextBox
  Friend WithEvents Label11 As System.Windows.Forms.Label
  Friend WithEvents Label12 As System.Windows.Forms.Label
  Friend WithEvents Label13 As System.Windows.Forms.Label
  Friend WithEvents txtHora_termina_salida As System.Windows.Forms.MaskedTextBox
  Friend WithEvents Label14 As System.Windows.Forms.Label
  Friend WithEvents Label15 As System.Windows.Forms.Label
  Friend WithEvents txtHora_inicia_salida As System.Windows.Forms.MaskedTextBox
  Friend WithEvents Label16 As System.Windows.Forms.Label
  Friend WithEvents Label17 As System.Windows.Forms.Label
End Class
