' Builds an exception report for one date, covering employees whose ACTIVO is 1 and who match
' optional employee, area, group and clock filters. The constructor fills the three filter combos
' from their lookup tables, each with an added blank row. Load restores the filters last saved in
' DrabeTor.oConfiguracionLocal. Processing runs each matching employee through
' ClassProcesoFichadasLegajo and gathers the returned EXCEPCIONES rows into dsINFORME_EMPRESA. The
' print, screen and errors buttons then pass that data to a Crystal report or to other forms, and
' the filters are saved back at the end of each run.
Imports Melrilia_Datos_TP
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Public Class frmListados_movimientos_informe_excepciones
    ''' <summary>
    ''' Holds the exceptions from the last processing run. It is replaced by a new instance at every
    ''' run and stays Nothing until the first one, so printing and the viewer forms read whatever
    ''' that run gathered.
    ''' </summary>
    Private dsINFORME_EMPRESA As DataSetLISTADOS_INFORME_CONTROL

#Region "Auxiliares"

    Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        Using CN As New SqlClient.SqlConnection(Melrilia_Datos_TP.CADENA_CONEXION_SQLSERVER)
            CN.Open()
            ' One connection serves all three lookup loads. The blank row added to each table has
            ' DBNull in every column, so choosing it makes SelectedValue DBNull, which
            ' ProcesarToolStripButton1_Click reads as no filter on that column.
            Using DACodigo_grupo As New SqlClient.SqlDataAdapter("SELECT CODIGO, DESCRIPCION FROM TABLA_GRUPOS", CN)
                Dim DTCodigo_grupo As New DataTable
                DACodigo_grupo.Fill(DTCodigo_grupo)
                ' Crear la fila vacía y agregarla al DataTable
                Dim newRow1 As DataRow = DTCodigo_grupo.NewRow()
                DTCodigo_grupo.Rows.Add(newRow1)

                Dim BSCodigo_grupo As New BindingSource
                With BSCodigo_grupo
                    .DataSource = DTCodigo_grupo
                    ' Groups are listed by description, whereas areas and clocks below are listed
                    ' by code.
                    .Sort = "DESCRIPCION"
                End With
                Me.txtCodigo_grupo.DataSource = BSCodigo_grupo
                Me.txtCodigo_grupo.ValueMember = "CODIGO"
                Me.txtCodigo_grupo.DisplayMember = "DESCRIPCION"
            End Using

            Using DACodigo_area As New SqlClient.SqlDataAdapter("SELECT CODIGO, DESCRIPCION FROM TABLA_AREAS", CN)
                Dim DTCodigo_area As New DataTable
                DACodigo_area.Fill(DTCodigo_area)
                ' Crear la fila vacía y agregarla al DataTable
                Dim newRow As DataRow = DTCodigo_area.NewRow()
                DTCodigo_area.Rows.Add(newRow)
                Dim BSCodigo_area As New BindingSource
                With BSCodigo_area
                    .DataSource = DTCodigo_area
                    .Sort = "CODIGO"
                End With
                Me.txtCodigo_area.DataSource = BSCodigo_area
                Me.txtCodigo_area.ValueMember = "CODIGO"
                Me.txtCodigo_area.DisplayMember = "DESCRIPCION"
            End Using


            ' Clocks are loaded with every column, but only CODIGO and DESCRIPCION are bound. Here
            ' the members are set before DataSource, unlike the two combos above.
            Using DAReloj As New SqlClient.SqlDataAdapter("SELECT * FROM TABLA_RELOJES", CN)
                Dim DTReloj As New DataTable
                DAReloj.Fill(DTReloj)
                ' Crear la fila vacía y agregarla al DataTable
                Dim newRow As DataRow = DTReloj.NewRow()
                DTReloj.Rows.Add(newRow)
                Dim BSReloj As New BindingSource
                With BSReloj
                    .DataSource = DTReloj
                    .Sort = "CODIGO"
                End With

                Me.txtCodigo_reloj.ValueMember = "CODIGO"
                Me.txtCodigo_reloj.DisplayMember = "DESCRIPCION"
                Me.txtCodigo_reloj.DataSource = BSReloj

            End Using
        End Using
    End Sub

    Private Sub frmListados_movimientos_informe_excepciones_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ProgresoToolStripProgressBar.Visible = False
        ProcesoToolStripStatusLabel.Visible = False

        txtFecha.Text = Format(Today, "dd/MM/yyyy")
        ' #12:00:00 AM# is the default Date value and marks that no date has been saved, in which
        ' case today's date stays.
        If DrabeTor.oConfiguracionLocal.INFORMES_FECHA <> #12:00:00 AM# Then
            txtFecha.Text = Format(DrabeTor.oConfiguracionLocal.INFORMES_FECHA, "dd/MM/yyyy")
        End If

        txtLegajo.Text = DrabeTor.oConfiguracionLocal.INFORMES_LEGAJO


        ' The saved area is applied only when it is non-empty and still exists in TABLA_AREAS, so
        ' an area that no longer exists leaves the blank selection.
        If DrabeTor.oConfiguracionLocal.INFORMES_CODIGO_AREA <> "" Then
            If Melrilia_Datos_TP.oTABLA_AREAS.EXISTE(DrabeTor.oConfiguracionLocal.INFORMES_CODIGO_AREA) Then
                txtCodigo_area.SelectedValue = DrabeTor.oConfiguracionLocal.INFORMES_CODIGO_AREA
            End If
        End If

        ' Short.MinValue is the saved marker for no group, matching what
        ' ProcesarToolStripButton1_Click writes when the blank row is chosen.
        If DrabeTor.oConfiguracionLocal.INFORMES_CODIGO_GRUPO <> Short.MinValue Then
            txtCodigo_grupo.SelectedValue = DrabeTor.oConfiguracionLocal.INFORMES_CODIGO_GRUPO.ToString
        End If

        ' The same Short.MinValue marker applies to the clock, whose value is assigned as a Short
        ' while the group above is assigned as a string.
        If DrabeTor.oConfiguracionLocal.INFORMES_CODIGO_RELOJ <> Short.MinValue Then
            txtCodigo_reloj.SelectedValue = DrabeTor.oConfiguracionLocal.INFORMES_CODIGO_RELOJ
        End If

    End Sub


#End Region

#Region "Fecha"
    ''' <summary>
    ''' Picking a date in the calendar only copies it into txtFecha, whose text is what both
    ''' processing and printing parse.
    ''' </summary>
    Private Sub dtpDesde_CloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpDesde.CloseUp
        txtFecha.Text = Format(dtpDesde.Value, "dd/MM/yyyy")
    End Sub
    Private Sub txtFecha_desde_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFecha.GotFocus
        txtFecha.SelectAll()
    End Sub


    Private Sub txtFecha_desde_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFecha.KeyPress
        ' Keystroke handling is left to the shared KeyPressed routine in its FECHA mode, while the
        ' employee and code boxes use NUMERICO.
        KeyPressed(e, Melrilia_Datos_TP.mTipos.KeyPressedEnum.FECHA)
    End Sub
#End Region


    Private Sub ImprimirToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImprimirToolStripButton1.Click
        Dim fecha As Date
        ' The date is parsed again from the text box here, so the report's FECHA parameter is
        ' whatever txtFecha holds at print time.
        If Date.TryParse(txtFecha.Text, fecha) = False Then
            MostrarError("Fecha inválida.", "", "")
            txtFecha.Focus()
            Exit Sub
        End If


        Dim rpt As New crListados_movimientos_informe_excepciones
        ' Connection and logon come from the shared Melrilia_Datos_TP settings. The EXCEPCIONES
        ' table is then pointed at the in-memory rows from the last processing run.
        rpt.DataSourceConnections(0).SetConnection(Melrilia_Datos_TP.SERVIDOR_SET_CONECTION_CRYSTAL, Melrilia_Datos_TP.NOMBRE_BASE_DATOS, Melrilia_Datos_TP.INTEGRATED_SECURITY)
        rpt.DataSourceConnections(0).SetLogon(Melrilia_Datos_TP.LOGIN_NAME_SQLSERVER, Melrilia_Datos_TP.PASSWORD_SQLSERVER)
        rpt.Database.Tables("EXCEPCIONES").SetDataSource(Me.dsINFORME_EMPRESA.EXCEPCIONES)
        rpt.VerifyDatabase()
        rpt.SetParameterValue("FECHA", fecha)
        rpt.SetParameterValue("NOMBRE_EMPRESA", Melrilia_Datos_TP.oTABLA_PARAMETROS.NOMBRE_EMPRESA)
        rpt.SetParameterValue("NOMBRE_SOFTWARE", Application.ProductName)

        ' The viewer is shown modally. Its ReportSource is cleared after it closes, and only then
        ' is the report disposed.
        With frmReportesViewer1
            .WindowState = FormWindowState.Maximized
            .crv.ReportSource = rpt
            .Text = Me.Text
            .ShowDialog()
            .crv.ReportSource = Nothing
        End With
        rpt.Dispose()
    End Sub

    Private Sub SalirToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalirToolStripButton2.Click
        Me.Close()
    End Sub

    Private Sub CancelarToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelarToolStripButton1.Click
        ' Hiding the cancel button is the cancel signal, because the processing loop tests its
        ' Visible property after each employee.
        CancelarToolStripButton1.Visible = False
        ProcesarToolStripButton1.Visible = True
    End Sub

#Region "Legajo"
    Private Sub cmdBuscarLegajo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBuscarLegajo.Click
        Dim legajo As String

        ' BuscarLegajoFacil returns an empty string when nothing is chosen. Sending TAB after
        ' focusing moves focus out of txtLegajo, which raises LostFocus and fills txtNombre.
        legajo = mBuscar_legajo.BuscarLegajoFacil()
        If legajo <> "" Then
            txtLegajo.Text = legajo
            txtLegajo.Focus()
            SendKeys.Send("{TAB}")
        End If
    End Sub
    Private Sub txtLegajo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLegajo.KeyPress
        KeyPressed(e, Melrilia_Datos_TP.mTipos.KeyPressedEnum.NUMERICO)
    End Sub

    Private Sub txtLegajo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLegajo.LostFocus
        ' The name is cleared first, so an unknown or empty employee number leaves it blank.
        txtNombre.Text = ""
        If Melrilia_Datos_TP.oTABLA_LEGAJOS.EXISTE(txtLegajo.Text) Then
            txtNombre.Text = Melrilia_Datos_TP.oTABLA_LEGAJOS.SELECT_NOMBRE(txtLegajo.Text)
        End If
    End Sub
#End Region

    Private Sub PantallaToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PantallaToolStripButton1.Click
        ' The dataset reference is handed to the form's default instance, which is shown modally
        ' and then disposed, so the next click gets a new instance.
        With frmListados_movimientos_informe_excepciones_pantalla
            .dsINFORME_EMPRESA = Me.dsINFORME_EMPRESA
            .ShowDialog()
            .Dispose()
        End With

    End Sub


    Private Sub txtCodigo_area_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCodigo_area.KeyPress
        KeyPressed(e, Melrilia_Datos_TP.mTipos.KeyPressedEnum.NUMERICO)
    End Sub

    Private Sub txtCodigo_grupo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCodigo_grupo.KeyPress
        KeyPressed(e, Melrilia_Datos_TP.mTipos.KeyPressedEnum.NUMERICO)
    End Sub


    Private Sub InformeDeHorasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        With frmListados_movimientos_informe_control_pantalla
            .dsINFORME_EMPRESA = Me.dsINFORME_EMPRESA
            .ShowDialog()
            .Dispose()
        End With
    End Sub

    Private Sub ErroresToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ErroresToolStripButton1.Click
        ' Same hand-off as the screen button, this time to the errors form.
        With frmListados_movimientos_informe_control_pantalla_errores
            .dsINFORME_EMPRESA = Me.dsINFORME_EMPRESA
            .ShowDialog()
            .Dispose()
        End With
    End Sub
    ''' <summary>
    ''' Set True before the loop and False only on cancel. It decides whether the completion message
    ''' appears.
    ''' </summary>
    Private flag_proceso_concluido As Boolean = False

    Private Sub ProcesarToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProcesarToolStripButton1.Click
        Dim fecha As Date
        If Date.TryParse(txtFecha.Text, fecha) = False Then
            MostrarError("Fecha inválida.", "", "")
            txtFecha.Focus()
            Exit Sub
        End If

        ' The filter always starts with ACTIVO = 1 and adds one condition per filled control, with
        ' the values passed as SqlParameters rather than written into the text. For example,
        ' employee 120 with an area chosen gives the LEGAJO and CODIGO_AREA conditions and two
        ' parameters.
        Dim filtro As String
        Dim listaParametrosSql As New List(Of SqlClient.SqlParameter)

        filtro = " ACTIVO = 1 "

        If txtLegajo.Text <> "" Then
            filtro = filtro + " AND TABLA_LEGAJOS.LEGAJO = @LEGAJO"
            listaParametrosSql.Add(New SqlClient.SqlParameter("@LEGAJO", txtLegajo.Text))
        End If

        ' DBNull means the blank row is selected, so no area condition is added; the group and
        ' clock tests below work the same way.
        If txtCodigo_area.SelectedValue IsNot DBNull.Value Then
            filtro = filtro + " AND TABLA_LEGAJOS.CODIGO_AREA = @CODIGO_AREA"
            listaParametrosSql.Add(New SqlClient.SqlParameter("@CODIGO_AREA", txtCodigo_area.SelectedValue.ToString))
        End If

        If txtCodigo_grupo.SelectedValue IsNot DBNull.Value Then
            filtro = filtro + " AND TABLA_LEGAJOS.CODIGO_GRUPO = @CODIGO_GRUPO"
            listaParametrosSql.Add(New SqlClient.SqlParameter("@CODIGO_GRUPO", txtCodigo_grupo.SelectedValue.ToString))
        End If

        If txtCodigo_reloj.SelectedValue IsNot DBNull.Value Then
            filtro = filtro + " AND TABLA_LEGAJOS.CODIGO_RELOJ = @CODIGO_RELOJ"
            listaParametrosSql.Add(New SqlClient.SqlParameter("@CODIGO_RELOJ", txtCodigo_reloj.SelectedValue.ToString))
        End If

        ' The previous results are dropped before the query runs, so even a search with no matches
        ' leaves an empty dataset for the print and screen buttons.
        Me.dsINFORME_EMPRESA = New DataSetLISTADOS_INFORME_CONTROL
        Dim dtLEGAJOS As New DataTable

        Using CN As New SqlClient.SqlConnection(Melrilia_Datos_TP.CADENA_CONEXION_SQLSERVER)
            CN.Open()
            ' The query is the employee table's base SQL with the filter after WHERE, ordered by
            ' name, so employees are processed alphabetically.
            Using DALEGAJOS As New SqlClient.SqlDataAdapter(Melrilia_Datos_TP.oTABLA_LEGAJOS.SQL + " WHERE " + filtro + " ORDER BY NOMBRE", CN)
                DALEGAJOS.SelectCommand.Parameters.AddRange(listaParametrosSql.ToArray())
                DALEGAJOS.Fill(dtLEGAJOS)
            End Using
        End Using

        If dtLEGAJOS.Rows.Count = 0 Then
            MessageBox.Show("No se encontraron coincidecias.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If


        Me.Cursor = Cursors.WaitCursor
        ' Print and screen are enabled before the loop. Because rows are imported employee by
        ' employee, a cancelled run still leaves its partial results viewable.
        Me.ImprimirToolStripButton1.Enabled = True
        Me.PantallaToolStripButton1.Enabled = True

        Me.ProgresoToolStripProgressBar.Visible = True
        Me.ProcesoToolStripStatusLabel.Visible = True


        ProgresoToolStripProgressBar.Minimum = 0
        ' The bar is indexed by row. With 3 employees, Maximum is 2 and Value goes 0, 1, 2; a
        ' single employee gives Maximum 0.
        ProgresoToolStripProgressBar.Maximum = dtLEGAJOS.Rows.Count - 1

        CancelarToolStripButton1.Visible = True
        ProcesarToolStripButton1.Visible = False

        ToolStrip1.Refresh()
        Me.flag_proceso_concluido = True

        ' Called once per run, before any employee is processed.
        Parametros.Init()

        With dtLEGAJOS
            For I = 0 To dtLEGAJOS.Rows.Count - 1
                Dim legajo As String = dtLEGAJOS.Rows(I)("LEGAJO").ToString
                Dim nombre As String = dtLEGAJOS.Rows(I)("NOMBRE").ToString

                ' Start and end are the same date, so each employee is processed for that single
                ' day, the one TryParse accepted above.
                Dim oProcesoFichadasLEGAJO = New ClassProcesoFichadasLegajo With {
                    .LEGAJO = legajo,
                    .FECHA_HORA_DESDE = fecha,
                    .FECHA_HORA_HASTA = fecha
                }

                ' These calls run in this fixed sequence on the same object, and
                ' GenerarInformeExcepciones below reads its results afterwards.
                oProcesoFichadasLEGAJO.LeerCalendario()
                oProcesoFichadasLEGAJO.LeerFichadas()
                oProcesoFichadasLEGAJO.ProcesaFichadasFijo()
                oProcesoFichadasLEGAJO.LeerLicenciasFijos()
                oProcesoFichadasLEGAJO.LeerFeriados()
                oProcesoFichadasLEGAJO.EstablecerLapsosTrabajados()
                oProcesoFichadasLEGAJO.CalculaHorasPermanencia()
                oProcesoFichadasLEGAJO.CalcularHorasTipoHorarioFijo()

                oProcesoFichadasLEGAJO.LeerJornadasManuales()


                Dim dsINFORME_LEGAJO As DataSetLISTADOS_INFORME_CONTROL
                dsINFORME_LEGAJO = oProcesoFichadasLEGAJO.GenerarInformeExcepciones()
                ' ImportRow copies each row with its values into the company-wide table, which
                ' builds up all employees' exceptions in one place.
                For J = 0 To dsINFORME_LEGAJO.EXCEPCIONES.Count - 1
                    dsINFORME_EMPRESA.EXCEPCIONES.ImportRow(dsINFORME_LEGAJO.EXCEPCIONES.Item(J))
                Next

                ' --------------------------------------------------

                Me.ProgresoToolStripProgressBar.Value = I
                ' The status label looks up the current employee's name again through
                ' SELECT_NOMBRE.
                Me.ProcesoToolStripStatusLabel.Text = dtLEGAJOS(I)("LEGAJO").ToString + "  " + Melrilia_Datos_TP.oTABLA_LEGAJOS.SELECT_NOMBRE(dtLEGAJOS(I)("LEGAJO").ToString)
                StatusStrip1.Refresh()
                ' DoEvents lets a click on the cancel button be handled mid-loop. The check right
                ' after it stops before the next employee and keeps the rows already imported.
                Application.DoEvents()
                If Me.CancelarToolStripButton1.Visible = False Then
                    flag_proceso_concluido = False
                    Exit For
                End If
            Next
        End With
        ' --------------------------------------------------

        Me.Cursor = Cursors.Default

        CancelarToolStripButton1.Visible = False
        ProcesarToolStripButton1.Visible = True

        If Me.flag_proceso_concluido = True Then
            ImprimirToolStripButton1.Enabled = True
            PantallaToolStripButton1.Enabled = True
            ' The count is the number of employees the query matched, shown only when the loop was
            ' not cancelled.
            MessageBox.Show(dtLEGAJOS.Rows.Count & " legajos han sido procesados.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

        Me.ProcesoToolStripStatusLabel.Visible = False
        Me.ProgresoToolStripProgressBar.Visible = False


        ' grabamos parametros ------------------------------------
        DrabeTor.oConfiguracionLocal.INFORMES_FECHA = fecha

        ' Filters are saved whether or not the run was cancelled, starting with the date above,
        ' and Load reads these values back.
        DrabeTor.oConfiguracionLocal.INFORMES_LEGAJO = txtLegajo.Text

        If txtCodigo_area.SelectedValue IsNot DBNull.Value Then
            DrabeTor.oConfiguracionLocal.INFORMES_CODIGO_AREA = txtCodigo_area.SelectedValue.ToString
        Else
            ' An empty string for the area and Short.MinValue for group and clock are the
            ' no-filter markers that Load checks for.
            DrabeTor.oConfiguracionLocal.INFORMES_CODIGO_AREA = ""
        End If

        If txtCodigo_grupo.SelectedValue IsNot DBNull.Value Then
            ' CShort converts the selected code; a code outside the Short range would raise an
            ' overflow exception.
            DrabeTor.oConfiguracionLocal.INFORMES_CODIGO_GRUPO = CShort(txtCodigo_grupo.SelectedValue)
        Else
            DrabeTor.oConfiguracionLocal.INFORMES_CODIGO_GRUPO = Short.MinValue
        End If

        If txtCodigo_reloj.SelectedValue IsNot DBNull.Value Then
            DrabeTor.oConfiguracionLocal.INFORMES_CODIGO_RELOJ = CShort(txtCodigo_reloj.SelectedValue)
        Else
            DrabeTor.oConfiguracionLocal.INFORMES_CODIGO_RELOJ = Short.MinValue
        End If

        ' Grabar persists the settings, so the next opening of the form starts from these filters.
        DrabeTor.oConfiguracionLocal.Grabar()

    End Sub

End Class
