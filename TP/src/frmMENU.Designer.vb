<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMenu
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
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ArchivosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LegajosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ArchivosLicenciasToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GruposToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AreasToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ArchivosRelojesToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ArchivosHorariosToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CalendariosToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ArchivosParametrosToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.SalirToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MovimientosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MovimientosFichadasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.MovimientosFeriadosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.MovimientosLicenciasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JustificacionesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.MovimientosJornadasManualesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListadosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListadosMovimientosInformeTiempoPresentismoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListadosInformeDeExcepcionesPorFechaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AyudaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InfomraciónDeLicenciaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MigrarALaVersiónMaster3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ss = New System.Windows.Forms.StatusStrip()
        Me.NombreBaseDatosToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.VersionBaseDatosToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.NombreEmpresaToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.CalendariosToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.RelojZKToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HerramientasZKClearGLogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HerramientasZKGetRecordCountToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.HerramientasZKDisableDeviceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HerramientasZKEnableDeviceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.MenuStrip1.SuspendLayout()
        Me.ss.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ArchivosToolStripMenuItem, Me.MovimientosToolStripMenuItem, Me.ListadosToolStripMenuItem, Me.AyudaToolStripMenuItem, Me.ToolStripMenuItem2, Me.ToolStripMenuItem1})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(984, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ArchivosToolStripMenuItem
        '
        Me.ArchivosToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LegajosToolStripMenuItem, Me.ArchivosLicenciasToolStripMenuItem2, Me.GruposToolStripMenuItem2, Me.AreasToolStripMenuItem2, Me.ArchivosRelojesToolStripMenuItem2, Me.ToolStripSeparator6, Me.ArchivosHorariosToolStripMenuItem2, Me.CalendariosToolStripMenuItem2, Me.ToolStripSeparator5, Me.ArchivosParametrosToolStripMenuItem2, Me.ToolStripSeparator1, Me.SalirToolStripMenuItem})
        Me.ArchivosToolStripMenuItem.Name = "ArchivosToolStripMenuItem"
        Me.ArchivosToolStripMenuItem.Size = New System.Drawing.Size(65, 20)
        Me.ArchivosToolStripMenuItem.Text = "&Archivos"
        '
        'LegajosToolStripMenuItem
        '
        Me.LegajosToolStripMenuItem.Name = "LegajosToolStripMenuItem"
        Me.LegajosToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.LegajosToolStripMenuItem.Text = "&Legajos"
        '
        'ArchivosLicenciasToolStripMenuItem2
        '
        Me.ArchivosLicenciasToolStripMenuItem2.Name = "ArchivosLicenciasToolStripMenuItem2"
        Me.ArchivosLicenciasToolStripMenuItem2.Size = New System.Drawing.Size(180, 22)
        Me.ArchivosLicenciasToolStripMenuItem2.Text = "&Licencias"
        '
        'GruposToolStripMenuItem2
        '
        Me.GruposToolStripMenuItem2.Name = "GruposToolStripMenuItem2"
        Me.GruposToolStripMenuItem2.Size = New System.Drawing.Size(180, 22)
        Me.GruposToolStripMenuItem2.Text = "&Grupos"
        '
        'AreasToolStripMenuItem2
        '
        Me.AreasToolStripMenuItem2.Name = "AreasToolStripMenuItem2"
        Me.AreasToolStripMenuItem2.Size = New System.Drawing.Size(180, 22)
        Me.AreasToolStripMenuItem2.Text = "&Areas"
        '
        'ArchivosRelojesToolStripMenuItem2
        '
        Me.ArchivosRelojesToolStripMenuItem2.Name = "ArchivosRelojesToolStripMenuItem2"
        Me.ArchivosRelojesToolStripMenuItem2.Size = New System.Drawing.Size(180, 22)
        Me.ArchivosRelojesToolStripMenuItem2.Text = "&Relojes"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(177, 6)
        '
        'ArchivosHorariosToolStripMenuItem2
        '
        Me.ArchivosHorariosToolStripMenuItem2.Name = "ArchivosHorariosToolStripMenuItem2"
        Me.ArchivosHorariosToolStripMenuItem2.Size = New System.Drawing.Size(180, 22)
        Me.ArchivosHorariosToolStripMenuItem2.Text = "&Horarios"
        '
        'CalendariosToolStripMenuItem2
        '
        Me.CalendariosToolStripMenuItem2.Name = "CalendariosToolStripMenuItem2"
        Me.CalendariosToolStripMenuItem2.Size = New System.Drawing.Size(180, 22)
        Me.CalendariosToolStripMenuItem2.Text = "&Convenios"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(177, 6)
        '
        'ArchivosParametrosToolStripMenuItem2
        '
        Me.ArchivosParametrosToolStripMenuItem2.Name = "ArchivosParametrosToolStripMenuItem2"
        Me.ArchivosParametrosToolStripMenuItem2.Size = New System.Drawing.Size(180, 22)
        Me.ArchivosParametrosToolStripMenuItem2.Text = "&Parámetros"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(177, 6)
        '
        'SalirToolStripMenuItem
        '
        Me.SalirToolStripMenuItem.Name = "SalirToolStripMenuItem"
        Me.SalirToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.SalirToolStripMenuItem.Text = "&Salir"
        '
        'MovimientosToolStripMenuItem
        '
        Me.MovimientosToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MovimientosFichadasToolStripMenuItem, Me.ToolStripSeparator4, Me.MovimientosFeriadosToolStripMenuItem, Me.ToolStripSeparator10, Me.MovimientosLicenciasToolStripMenuItem, Me.JustificacionesToolStripMenuItem, Me.ToolStripSeparator8, Me.MovimientosJornadasManualesToolStripMenuItem})
        Me.MovimientosToolStripMenuItem.Name = "MovimientosToolStripMenuItem"
        Me.MovimientosToolStripMenuItem.Size = New System.Drawing.Size(89, 20)
        Me.MovimientosToolStripMenuItem.Text = "&Movimientos"
        '
        'MovimientosFichadasToolStripMenuItem
        '
        Me.MovimientosFichadasToolStripMenuItem.Name = "MovimientosFichadasToolStripMenuItem"
        Me.MovimientosFichadasToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.MovimientosFichadasToolStripMenuItem.Text = "&Fichadas"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(171, 6)
        '
        'MovimientosFeriadosToolStripMenuItem
        '
        Me.MovimientosFeriadosToolStripMenuItem.Name = "MovimientosFeriadosToolStripMenuItem"
        Me.MovimientosFeriadosToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.MovimientosFeriadosToolStripMenuItem.Text = "&Feriados"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(171, 6)
        '
        'MovimientosLicenciasToolStripMenuItem
        '
        Me.MovimientosLicenciasToolStripMenuItem.Name = "MovimientosLicenciasToolStripMenuItem"
        Me.MovimientosLicenciasToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.MovimientosLicenciasToolStripMenuItem.Text = "&Licencias"
        '
        'JustificacionesToolStripMenuItem
        '
        Me.JustificacionesToolStripMenuItem.Name = "JustificacionesToolStripMenuItem"
        Me.JustificacionesToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.JustificacionesToolStripMenuItem.Text = "&Justificaciones"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(171, 6)
        '
        'MovimientosJornadasManualesToolStripMenuItem
        '
        Me.MovimientosJornadasManualesToolStripMenuItem.Name = "MovimientosJornadasManualesToolStripMenuItem"
        Me.MovimientosJornadasManualesToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.MovimientosJornadasManualesToolStripMenuItem.Text = "&Jornadas manuales"
        '
        'ListadosToolStripMenuItem
        '
        Me.ListadosToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ListadosMovimientosInformeTiempoPresentismoToolStripMenuItem, Me.ListadosInformeDeExcepcionesPorFechaToolStripMenuItem})
        Me.ListadosToolStripMenuItem.Name = "ListadosToolStripMenuItem"
        Me.ListadosToolStripMenuItem.Size = New System.Drawing.Size(62, 20)
        Me.ListadosToolStripMenuItem.Text = "&Listados"
        '
        'ListadosMovimientosInformeTiempoPresentismoToolStripMenuItem
        '
        Me.ListadosMovimientosInformeTiempoPresentismoToolStripMenuItem.Name = "ListadosMovimientosInformeTiempoPresentismoToolStripMenuItem"
        Me.ListadosMovimientosInformeTiempoPresentismoToolStripMenuItem.Size = New System.Drawing.Size(261, 22)
        Me.ListadosMovimientosInformeTiempoPresentismoToolStripMenuItem.Text = "&Informe de asistencia y horas extras"
        '
        'ListadosInformeDeExcepcionesPorFechaToolStripMenuItem
        '
        Me.ListadosInformeDeExcepcionesPorFechaToolStripMenuItem.Name = "ListadosInformeDeExcepcionesPorFechaToolStripMenuItem"
        Me.ListadosInformeDeExcepcionesPorFechaToolStripMenuItem.Size = New System.Drawing.Size(261, 22)
        Me.ListadosInformeDeExcepcionesPorFechaToolStripMenuItem.Text = "Informe de e&xcepciones por fecha"
        '
        'AyudaToolStripMenuItem
        '
        Me.AyudaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InfomraciónDeLicenciaToolStripMenuItem})
        Me.AyudaToolStripMenuItem.Name = "AyudaToolStripMenuItem"
        Me.AyudaToolStripMenuItem.Size = New System.Drawing.Size(53, 20)
        Me.AyudaToolStripMenuItem.Text = "&Ayuda"
        '
        'InfomraciónDeLicenciaToolStripMenuItem
        '
        Me.InfomraciónDeLicenciaToolStripMenuItem.Name = "InfomraciónDeLicenciaToolStripMenuItem"
        Me.InfomraciónDeLicenciaToolStripMenuItem.Size = New System.Drawing.Size(198, 22)
        Me.InfomraciónDeLicenciaToolStripMenuItem.Text = "&Infomración de licencia"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MigrarALaVersiónMaster3ToolStripMenuItem})
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(90, 20)
        Me.ToolStripMenuItem2.Text = "&Herramientas"
        '
        'MigrarALaVersiónMaster3ToolStripMenuItem
        '
        Me.MigrarALaVersiónMaster3ToolStripMenuItem.Name = "MigrarALaVersiónMaster3ToolStripMenuItem"
        Me.MigrarALaVersiónMaster3ToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.MigrarALaVersiónMaster3ToolStripMenuItem.Text = "Migrar a la versión master #3"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(41, 20)
        Me.ToolStripMenuItem1.Text = "&Salir"
        '
        'ss
        '
        Me.ss.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NombreBaseDatosToolStripStatusLabel2, Me.VersionBaseDatosToolStripStatusLabel3, Me.NombreEmpresaToolStripStatusLabel1, Me.ToolStripStatusLabel2})
        Me.ss.Location = New System.Drawing.Point(0, 538)
        Me.ss.Name = "ss"
        Me.ss.Size = New System.Drawing.Size(984, 24)
        Me.ss.TabIndex = 2
        Me.ss.Text = "StatusStrip1"
        '
        'NombreBaseDatosToolStripStatusLabel2
        '
        Me.NombreBaseDatosToolStripStatusLabel2.Name = "NombreBaseDatosToolStripStatusLabel2"
        Me.NombreBaseDatosToolStripStatusLabel2.Size = New System.Drawing.Size(21, 19)
        Me.NombreBaseDatosToolStripStatusLabel2.Text = "GT"
        Me.NombreBaseDatosToolStripStatusLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'VersionBaseDatosToolStripStatusLabel3
        '
        Me.VersionBaseDatosToolStripStatusLabel3.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
        Me.VersionBaseDatosToolStripStatusLabel3.Name = "VersionBaseDatosToolStripStatusLabel3"
        Me.VersionBaseDatosToolStripStatusLabel3.Size = New System.Drawing.Size(47, 19)
        Me.VersionBaseDatosToolStripStatusLabel3.Text = "BD: 1.0"
        Me.VersionBaseDatosToolStripStatusLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'NombreEmpresaToolStripStatusLabel1
        '
        Me.NombreEmpresaToolStripStatusLabel1.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
        Me.NombreEmpresaToolStripStatusLabel1.Name = "NombreEmpresaToolStripStatusLabel1"
        Me.NombreEmpresaToolStripStatusLabel1.Size = New System.Drawing.Size(206, 19)
        Me.NombreEmpresaToolStripStatusLabel1.Text = "MUNICIPALIDAD DE EJEMPLO"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(60, 19)
        Me.ToolStripStatusLabel2.Text = "USUARIO"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripSeparator2, Me.CalendariosToolStripButton4, Me.ToolStripSeparator3, Me.ToolStripButton2, Me.ToolStripSeparator9, Me.ToolStripButton3, Me.ToolStripSeparator7, Me.ToolStripButton4})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(984, 25)
        Me.ToolStrip1.TabIndex = 3
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Image = My.Resources.Resources.businessmen
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(67, 22)
        Me.ToolStripButton1.Text = "&Legajos"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'CalendariosToolStripButton4
        '
        Me.CalendariosToolStripButton4.Image = My.Resources.Resources.document_certificate
        Me.CalendariosToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CalendariosToolStripButton4.Name = "CalendariosToolStripButton4"
        Me.CalendariosToolStripButton4.Size = New System.Drawing.Size(83, 22)
        Me.CalendariosToolStripButton4.Text = "&Convenios"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.Image = My.Resources.Resources.alarmclock
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(73, 22)
        Me.ToolStripButton2.Text = "&Fichadas"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.Image = My.Resources.Resources.document_chart
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(69, 22)
        Me.ToolStripButton3.Text = "&Informe"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RelojZKToolStripMenuItem})
        Me.ToolStripButton4.Image = My.Resources.Resources.wrench
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(107, 22)
        Me.ToolStripButton4.Text = "&Herramientas"
        '
        'RelojZKToolStripMenuItem
        '
        Me.RelojZKToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HerramientasZKClearGLogToolStripMenuItem, Me.HerramientasZKGetRecordCountToolStripMenuItem, Me.ToolStripSeparator11, Me.HerramientasZKDisableDeviceToolStripMenuItem, Me.HerramientasZKEnableDeviceToolStripMenuItem})
        Me.RelojZKToolStripMenuItem.Name = "RelojZKToolStripMenuItem"
        Me.RelojZKToolStripMenuItem.Size = New System.Drawing.Size(117, 22)
        Me.RelojZKToolStripMenuItem.Text = "Reloj ZK"
        '
        'HerramientasZKClearGLogToolStripMenuItem
        '
        Me.HerramientasZKClearGLogToolStripMenuItem.Name = "HerramientasZKClearGLogToolStripMenuItem"
        Me.HerramientasZKClearGLogToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.HerramientasZKClearGLogToolStripMenuItem.Text = "&ClearGLog"
        '
        'HerramientasZKGetRecordCountToolStripMenuItem
        '
        Me.HerramientasZKGetRecordCountToolStripMenuItem.Name = "HerramientasZKGetRecordCountToolStripMenuItem"
        Me.HerramientasZKGetRecordCountToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.HerramientasZKGetRecordCountToolStripMenuItem.Text = "&GetRecordCount"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(159, 6)
        '
        'HerramientasZKDisableDeviceToolStripMenuItem
        '
        Me.HerramientasZKDisableDeviceToolStripMenuItem.Name = "HerramientasZKDisableDeviceToolStripMenuItem"
        Me.HerramientasZKDisableDeviceToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.HerramientasZKDisableDeviceToolStripMenuItem.Text = "&DisableDevice"
        '
        'HerramientasZKEnableDeviceToolStripMenuItem
        '
        Me.HerramientasZKEnableDeviceToolStripMenuItem.Name = "HerramientasZKEnableDeviceToolStripMenuItem"
        Me.HerramientasZKEnableDeviceToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.HerramientasZKEnableDeviceToolStripMenuItem.Text = "EnableDevice"
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerReportsProgress = True
        '
        'frmMenu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(984, 562)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.ss)
        Me.Controls.Add(Me.MenuStrip1)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmMenu"
        Me.Text = "Melrilia Tiempos y Presentismos (TP)"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ss.ResumeLayout(False)
        Me.ss.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ArchivosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LegajosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SalirToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MovimientosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MovimientosFichadasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ss As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ListadosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListadosMovimientosInformeTiempoPresentismoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MovimientosFeriadosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MovimientosLicenciasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ArchivosLicenciasToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GruposToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AreasToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AyudaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InfomraciónDeLicenciaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ArchivosParametrosToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NombreEmpresaToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ArchivosHorariosToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CalendariosToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ArchivosRelojesToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JustificacionesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents RelojZKToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HerramientasZKClearGLogToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HerramientasZKGetRecordCountToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HerramientasZKDisableDeviceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HerramientasZKEnableDeviceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CalendariosToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MovimientosJornadasManualesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListadosInformeDeExcepcionesPorFechaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NombreBaseDatosToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents VersionBaseDatosToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MigrarALaVersiónMaster3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
