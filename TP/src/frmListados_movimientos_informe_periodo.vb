' Lets the user pick a period and optional filters, then builds a combined hour-control report for
' every active employee record that matches. The constructor fills the filter combos from lookup
' tables, each with a blank entry that means "no filter", and Load restores the filters saved from
' the last run. The Procesar handler checks the period, selects the matching records, and runs
' each one through ClassProcesoFichadasLegajo in the order its schedule type needs. It merges
' every per-record result into dsINFORME_EMPRESA, which the report, error, screen and text-export
' handlers read afterwards. A Procesar run has to finish, or be cancelled, before those outputs
' hold data.
Imports System.Data
Imports System.Data.SQLClient
Imports System.IO
Imports mMessageBox = Fenix_Mensajes_Pantalla.oMessageBox
Imports Melrilia_Datos_TP
Imports DrabeTor

Public Class frmListados_movimientos_informe_periodo
    ''' <summary>
    ''' Holds the results gathered across all processed records. It is replaced with a new, empty
    ''' dataset at the start of every Procesar click, so earlier results are gone even when that
    ''' click then fails date validation.
    ''' </summary>
    Dim dsINFORME_EMPRESA As DataSetLISTADOS_INFORME_CONTROL
    ''' <summary>
    ''' Set to True just before the per-record loop and set back to False only when the user
    ''' cancels. It decides whether the closing message reports a count of records or a
    ''' cancellation.
    ''' </summary>
    Dim flag_proceso_concluido As Boolean = False

    ''' <summary>
    ''' Builds the five filter combos. Each one adds an all-DBNull row to its table, so the user can
    ''' leave that filter empty, and the Procesar handler reads a DBNull SelectedValue as "do not
    ''' filter on this field".
    ''' </summary>
    Sub New()

        ' Llamada necesaria para el Diseñador de Windows Forms.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        Me.WindowState = FormWindowState.Maximized

        ' The groups, areas and clocks combos share this one opened connection. The schedule-type
        ' and agreement adapters further down get only the connection string, so each of their
        ' Fill calls opens and closes its own connection.
        Using da As New SqlClient.SqlConnection(CADENA_CONEXION_SQLSERVER)

            da.Open()

            'ARMAR EL COMBO GRUPOS
            Using SqlDataAdapter1 As New SqlClient.SqlDataAdapter(
                "SELECT CODIGO, DESCRIPCION FROM TABLA_GRUPOS",
                da)
                Dim dt As New DataTable
                SqlDataAdapter1.Fill(dt)
                'AGREGAR REGISTRO VACIO
                Dim row = dt.NewRow
                ' The blank row holds DBNull in every column. A DataView sorted ascending places
                ' DBNull before any value, so after the sort this row sits at index 0.
                dt.Rows.Add(row)
                Dim BS As New BindingSource
                BS.DataSource = dt
                BS.Sort = "DESCRIPCION"

                txtCodigo_grupo.DataSource = BS
                txtCodigo_grupo.ValueMember = "CODIGO"
                txtCodigo_grupo.DisplayMember = "DESCRIPCION"
                ' Index 0 is the blank row, so the form opens with no group filter applied.
                txtCodigo_grupo.SelectedIndex = 0

            End Using

            'ARMAR EL COMBO AREAS
            Using SqlDataAdapter1 As New SqlClient.SqlDataAdapter(
                "SELECT CODIGO, DESCRIPCION FROM TABLA_AREAS",
                da)
                Dim dt As New DataTable
                SqlDataAdapter1.Fill(dt)
                'AGREGAR REGISTRO VACIO
                Dim row = dt.NewRow
                dt.Rows.Add(row)
                Dim BS As New BindingSource
                BS.DataSource = dt
                BS.Sort = "CODIGO"

                txtCodigo_area.DataSource = BS
                txtCodigo_area.ValueMember = "CODIGO"
                txtCodigo_area.DisplayMember = "DESCRIPCION"
                txtCodigo_area.SelectedIndex = 0

            End Using

            'ARMAR EL COMBO RELOJES
            Using SqlDataAdapter1 As New SqlClient.SqlDataAdapter(
                "SELECT * FROM TABLA_RELOJES",
                da)
                Dim dt As New DataTable
                SqlDataAdapter1.Fill(dt)
                'AGREGAR REGISTRO VACIO
                Dim row = dt.NewRow
                dt.Rows.Add(row)
                Dim BS As New BindingSource
                BS.DataSource = dt
                BS.Sort = "CODIGO"

                txtCodigo_reloj.DataSource = BS
                txtCodigo_reloj.ValueMember = "CODIGO"
                txtCodigo_reloj.DisplayMember = "DESCRIPCION"
                txtCodigo_reloj.SelectedIndex = 0
            End Using

        End Using
        'ARMAR EL COMBO TIPOS DE HORARIO
        Using SqlDataAdapter1 As New SqlClient.SqlDataAdapter("SELECT * FROM TIPOS_HORARIO WHERE TIPO <> " & CStr(0),
            CADENA_CONEXION_SQLSERVER)
            ' Rows with TIPO 0 are left out of the schedule-type combo, which matches the
            ' "TIPO_HORARIO <> 0" condition the Procesar handler always applies to employee
            ' records.
            Dim dt As New DataTable
            SqlDataAdapter1.Fill(dt)
            'AGREGAR REGISTRO VACIO
            Dim row = dt.NewRow
            dt.Rows.Add(row)

            Dim BS2 As New BindingSource
            BS2.DataSource = dt
            BS2.Sort = "TIPO"

            txtTipo_horario.DataSource = BS2
            txtTipo_horario.ValueMember = "TIPO"
            txtTipo_horario.DisplayMember = "DESCRIPCION"
            txtTipo_horario.SelectedIndex = 0
        End Using

        'ARMAR EL COMBO CONVENIOS
        Using SqlDataAdapter1 As New SqlClient.SqlDataAdapter("SELECT CODIGO, DESCRIPCION FROM TABLA_CONVENIOS",
            CADENA_CONEXION_SQLSERVER)
            ' No SelectedIndex is set for this combo, so its first selection is whatever the
            ' binding chooses.
            Dim dt As New DataTable
            SqlDataAdapter1.Fill(dt)
            'AGREGAR REGISTRO VACIO
            Dim row = dt.NewRow
            dt.Rows.Add(row)

            Dim BS2 As New BindingSource
            BS2.DataSource = dt
            BS2.Sort = "CODIGO"

            txtCodigo_convenio.DataSource = BS2
            txtCodigo_convenio.ValueMember = "CODIGO"
            txtCodigo_convenio.DisplayMember = "DESCRIPCION"
        End Using
    End Sub

    ''' <summary>
    ''' Restores the filters saved by the last Procesar run. Empty text, "" and Short.MinValue are
    ''' the values the Procesar handler stores for an unset filter, so those values leave the combo
    ''' on its blank row.
    ''' </summary>
    Private Sub frmListados_movimientos_informe_periodo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ProgresoToolStripProgressBar.Visible = False
        ProcesoToolStripStatusLabel.Visible = False

        ' Dates are written as dd/MM/yyyy, the same format the date-picker handlers use, so the
        ' text fields always hold one date format.
        If oConfiguracionLocal.INFORMES_FECHA_DESDE <> Nothing Then
            txtFecha_desde.Text = Format(oConfiguracionLocal.INFORMES_FECHA_DESDE, "dd/MM/yyyy")
        End If

        If oConfiguracionLocal.INFORMES_FECHA_HASTA <> Nothing Then
            txtFecha_hasta.Text = Format(oConfiguracionLocal.INFORMES_FECHA_HASTA, "dd/MM/yyyy")
        End If

        txtLegajo.Text = oConfiguracionLocal.INFORMES_LEGAJO

        ' An area or clock code is restored only when it still exists in its table, so a code
        ' deleted since the last run does not end up in SelectedValue.
        If oConfiguracionLocal.INFORMES_CODIGO_AREA <> "" _
            AndAlso oTABLA_AREAS.EXISTE(oConfiguracionLocal.INFORMES_CODIGO_AREA) Then
            txtCodigo_area.SelectedValue = oConfiguracionLocal.INFORMES_CODIGO_AREA
        End If

        ' Unlike area and clock, the group code is restored without an existence check and is
        ' passed as a string.
        If oConfiguracionLocal.INFORMES_CODIGO_GRUPO <> Short.MinValue Then
            txtCodigo_grupo.SelectedValue = oConfiguracionLocal.INFORMES_CODIGO_GRUPO.ToString
        End If

        If oConfiguracionLocal.INFORMES_CODIGO_RELOJ <> Short.MinValue AndAlso oTABLA_RELOJES.EXISTE(oConfiguracionLocal.INFORMES_CODIGO_RELOJ) Then
            txtCodigo_reloj.SelectedValue = oConfiguracionLocal.INFORMES_CODIGO_RELOJ
        End If

        chkMostrarDetalles.Checked = oConfiguracionLocal.INFORMES_MOSTRAR_DETALLES
        chkMostrarFichadas.Checked = oConfiguracionLocal.INFORMES_MOSTRAR_FICHADAS
        chkMostrarFichadasOmitidas.Checked = oConfiguracionLocal.INFORMES_MOSTRAR_FICHADAS_OMITIDAS

    End Sub

    ''' <summary>
    ''' Copies the date picked in the calendar into the text field. The Procesar and report handlers
    ''' read the dates from the text field only.
    ''' </summary>
    Private Sub dtpDesde_CloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpDesde.CloseUp
        txtFecha_desde.Text = Format(dtpDesde.Value, "dd/MM/yyyy")
    End Sub
    Private Sub dtpHasta_CloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpHasta.CloseUp
        txtFecha_hasta.Text = Format(dtpHasta.Value, "dd/MM/yyyy")
    End Sub

    Private Sub txtFecha_desde_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFecha_desde.GotFocus
        txtFecha_desde.SelectAll()
    End Sub
    ''' <summary>
    ''' Passes every keystroke to the shared KeyPressed filter, using the mode named by the enum
    ''' value.
    ''' </summary>
    Private Sub txtFecha_desde_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFecha_desde.KeyPress
        KeyPressed(e, mTipos.KeyPressedEnum.SoloNumeros_Y_BarraOblicua)
    End Sub
    Private Sub txtFecha_hasta_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFecha_hasta.GotFocus
        txtFecha_hasta.SelectAll()
    End Sub
    Private Sub txtFecha_hasta_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFecha_hasta.KeyPress
        KeyPressed(e, mTipos.KeyPressedEnum.SoloNumeros_Y_BarraOblicua)
    End Sub

    Private Sub ImprimirToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImprimirToolStripButton1.Click
    End Sub

    ''' <summary>
    ''' Validates the period, selects the matching records, and processes each one in turn. The loop
    ''' calls Application.DoEvents so the Cancel button stays responsive. After the loop, the
    ''' handler saves the filters and reports how many records were processed and how many errors
    ''' occurred.
    ''' </summary>
    Private Sub ProcesarToolStripButton1_Click(sender As Object, e As EventArgs) Handles ProcesarToolStripButton1.Click
        Dim fecha_desde, fecha_hasta As Date

        dsINFORME_EMPRESA = New DataSetLISTADOS_INFORME_CONTROL


        ' Date.TryParse reads the text with the current culture. On failure the handler shows an
        ' error, returns focus to that field and stops.
        If Date.TryParse(txtFecha_desde.Text, fecha_desde) Then
        Else
            mMessageBox.MostrarError("Fecha inválida.", "", "", Me)
            txtFecha_desde.Focus()
            Exit Sub
        End If

        If Date.TryParse(txtFecha_hasta.Text, fecha_hasta) Then
        Else
            mMessageBox.MostrarError("Fecha inválida.", "", "", Me)
            txtFecha_hasta.Focus()
            Exit Sub
        End If

        ' DateDiff counts whole days from fecha_desde to fecha_hasta. For example, 1 Jan to 31 Dec
        ' of a 365-day year gives 364, so neither check fires. A gap of 400 days asks for
        ' confirmation, and a gap of 1801 days is rejected outright. A reversed period gives a
        ' negative count and passes both checks.
        If DateDiff(DateInterval.Day, fecha_desde, fecha_hasta) > 1800 Then
            MessageBox.Show("El período es muy amplio. No puede exceder de 1800 días.",
                "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If DateDiff(DateInterval.Day, fecha_desde, fecha_hasta) > 365 Then
            If MessageBox.Show("Ha solicitado procesar más de 365 días." & vbCrLf & vbCrLf &
            "Ignorar y continuar?", "ATENCION",
            MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
        End If

        'Instalar los parámetros para leer los legajos
        Dim SQLStatment As String = " TIPO_HORARIO <> 0 AND ACTIVO = 1 "
        ' Each optional filter adds an AND clause and its matching SqlParameter together, so the
        ' clauses and the parameter list always agree. The selected values go to the database as
        ' parameters and are never pasted into the SQL text.
        Dim listaParametros As New List(Of SqlClient.SqlParameter)

        If txtLegajo.Text <> "" Then
            SQLStatment &= " AND TABLA_LEGAJOS.LEGAJO = @LEGAJO"
            listaParametros.Add(New SqlClient.SqlParameter("@LEGAJO", txtLegajo.Text))
        End If
        ' DBNull here means the blank combo entry the constructor added, so that filter is
        ' skipped.
        If txtCodigo_area.SelectedValue IsNot DBNull.Value Then
            SQLStatment &= " AND TABLA_LEGAJOS.CODIGO_AREA = @CODIGO_AREA"
            listaParametros.Add(New SqlClient.SqlParameter("@CODIGO_AREA", txtCodigo_area.SelectedValue.ToString))
        End If
        If txtCodigo_grupo.SelectedValue IsNot DBNull.Value Then
            SQLStatment &= " AND TABLA_LEGAJOS.CODIGO_GRUPO = @CODIGO_GRUPO"
            listaParametros.Add(New SqlClient.SqlParameter("@CODIGO_GRUPO", txtCodigo_grupo.SelectedValue.ToString))
        End If
        If txtCodigo_reloj.SelectedValue IsNot DBNull.Value Then
            SQLStatment &= " AND TABLA_LEGAJOS.CODIGO_RELOJ = @CODIGO_RELOJ"
            listaParametros.Add(New SqlClient.SqlParameter("@CODIGO_RELOJ", txtCodigo_reloj.SelectedValue))
        End If
        If txtTipo_horario.SelectedValue IsNot DBNull.Value Then
            SQLStatment &= " AND TABLA_LEGAJOS.TIPO_HORARIO = @TIPO_HORARIO"
            listaParametros.Add(New SqlClient.SqlParameter("@TIPO_HORARIO", txtTipo_horario.SelectedValue))
        End If

        If txtCodigo_convenio.SelectedValue IsNot DBNull.Value Then
            SQLStatment &= " AND TABLA_LEGAJOS.CODIGO_CONVENIO = @CODIGO_CONVENIO"
            listaParametros.Add(New SqlClient.SqlParameter("@CODIGO_CONVENIO", txtCodigo_convenio.SelectedValue))
        End If

        Dim dt As New DataTable

        ' Fetches the matching record numbers ordered by name. That order is both the processing
        ' order and the order of rows imported into dsINFORME_EMPRESA.
        Using da As New SqlClient.SqlConnection(CADENA_CONEXION_SQLSERVER)
            da.Open()
            Using SqlDataAdapter1 As New SqlClient.SqlDataAdapter(
                "SELECT LEGAJO, NOMBRE " &
                "FROM TABLA_LEGAJOS " &
                "WHERE " & SQLStatment &
                " ORDER BY NOMBRE",
                da)

                SqlDataAdapter1.SelectCommand.Parameters.AddRange(listaParametros.ToArray())
                SqlDataAdapter1.Fill(dt)
            End Using
        End Using

        ' The handler stops before touching the cursor, the toolbar or the saved settings when no
        ' record matches.
        If dt.Rows.Count = 0 Then
            MessageBox.Show("No se encontraron coincidecias.",
            "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor

        ' The output buttons are enabled as soon as processing starts, so they can be reached
        ' during the loop while dsINFORME_EMPRESA is still partly filled.
        ImprimirToolStripButton1.Enabled = True
        PantallaToolStripButton1.Enabled = True
        ExportarNovedadessToolStripButton1.Enabled = True

        'LEGAJOS
        ProgresoToolStripProgressBar.Visible = True
        ProcesoToolStripStatusLabel.Visible = True
        ProgresoToolStripProgressBar.Minimum = 0
        ' The bar's Value is set to the loop index, so Maximum is count minus 1. With a single
        ' record, both Maximum and Value are 0.
        ProgresoToolStripProgressBar.Maximum = dt.Rows.Count - 1

        CancelarToolStripButton1.Visible = True
        ProcesarToolStripButton1.Visible = False

        ToolStrip1.Refresh()
        ' Swapping Procesar for Cancelar is how cancellation is signalled.
        ' CancelarToolStripButton1_Click hides Cancelar again, and the loop checks that visibility
        ' after each record.
        flag_proceso_concluido = True

        ' Called once before any record is processed.
        Parametros.Init()

        ' Each record gets a new ClassProcesoFichadasLegajo instance, so no per-record state
        ' carries over between iterations.
        For cn As Integer = 0 To dt.Rows.Count - 1

            'SET NOMBRE CORRESPONDIENTE EN SSTRIP
            ProcesoToolStripStatusLabel.Text =
                dt(cn).Item("LEGAJO").ToString & "  " &
                oTABLA_LEGAJOS.SELECT_NOMBRE(dt(cn).Item("LEGAJO").ToString)
            StatusStrip1.Refresh()

            Dim dsRESULTADOS As DataSetLISTADOS_INFORME_CONTROL = Nothing
            Dim pro As New ClassProcesoFichadasLegajo

            pro.LEGAJO = dt(cn).Item("LEGAJO").ToString
            ' The dates for each employee are taken from fecha_desde and fecha_hasta, the period
            ' validated above.
            pro.FECHA_HORA_DESDE = fecha_desde
            pro.FECHA_HORA_HASTA = fecha_hasta

            ' The steps run in a fixed order for each schedule type. Clock punches are read first,
            ' then processed against the calendar and/or flexible rules. Leave, holidays, worked
            ' spans and presence hours come next, then the hour calculation. Manual workdays (only
            ' when the checkbox is ticked) and justifications are read last, followed by report
            ' generation.
            Select Case oTABLA_LEGAJOS.SELECT_TIPO_HORARIO(dt(cn).Item("LEGAJO").ToString)

                ' The fixed-schedule path reads the calendar before processing punches. The
                ' flexible path below does not read the calendar.
                Case mTipos.TiposHorarioENUM.Fijo
                    pro.LeerFichadas()
                    pro.LeerCalendario()
                    pro.ProcesaFichadasFijo()
                    pro.LeerLicenciasFijos()
                    pro.LeerFeriados()
                    pro.EstablecerLapsosTrabajados()
                    pro.CalculaHorasPermanencia()
                    pro.CalcularHorasTipoHorarioFijo()
                    If chkJornadas_manuales.Checked Then pro.LeerJornadasManuales()
                    pro.LeerJustificaciones()
                    dsRESULTADOS = pro.GenerarInformeHorasTipoHorarioFijo()

                Case mTipos.TiposHorarioENUM.Flexible
                    pro.LeerFichadas()
                    pro.ProcesaFichadasFlexible()
                    pro.LeerLicenciasFlexibles()
                    pro.LeerFeriados()
                    pro.EstablecerLapsosTrabajados()
                    pro.CalculaHorasPermanencia()
                    pro.CalcularHorasTipoHorarioFlexible()
                    If chkJornadas_manuales.Checked Then pro.LeerJornadasManuales()
                    pro.LeerJustificaciones()
                    dsRESULTADOS = pro.GenerarInformeTipoHorarioFlexible()

                ' This path runs both punch-processing passes and reads both kinds of leave, but
                ' it calculates hours and builds the report with the fixed-schedule methods.
                Case mTipos.TiposHorarioENUM.FijoFlexible
                    pro.LeerFichadas()
                    pro.LeerCalendario()
                    pro.ProcesaFichadasFijo()
                    pro.ProcesaFichadasFlexible()
                    pro.LeerLicenciasFijos()
                    pro.LeerLicenciasFlexibles()
                    pro.LeerFeriados()
                    pro.EstablecerLapsosTrabajados()
                    pro.CalculaHorasPermanencia()
                    pro.CalcularHorasTipoHorarioFijo()
                    If chkJornadas_manuales.Checked Then pro.LeerJornadasManuales()
                    pro.LeerJustificaciones()
                    dsRESULTADOS = pro.GenerarInformeHorasTipoHorarioFijo()

            End Select

            ' Copies the rows of all five result tables into the combined dataset with ImportRow.
            ' Records processed later add rows after those of earlier records.
            For n = 0 To dsRESULTADOS.RESUMEN.Count - 1
                dsINFORME_EMPRESA.RESUMEN.ImportRow(dsRESULTADOS.RESUMEN(n))
            Next
            For n = 0 To dsRESULTADOS.JORNADAS.Count - 1
                dsINFORME_EMPRESA.JORNADAS.ImportRow(dsRESULTADOS.JORNADAS(n))
            Next
            For n = 0 To dsRESULTADOS.EXEPCIONES_FICHADAS_LEGAJOS.Count - 1
                dsINFORME_EMPRESA.EXEPCIONES_FICHADAS_LEGAJOS.ImportRow(dsRESULTADOS.EXEPCIONES_FICHADAS_LEGAJOS(n))
            Next
            For n = 0 To dsRESULTADOS.EXEPCIONES_FICHADAS_FICHADAS.Count - 1
                dsINFORME_EMPRESA.EXEPCIONES_FICHADAS_FICHADAS.ImportRow(dsRESULTADOS.EXEPCIONES_FICHADAS_FICHADAS(n))
            Next
            For n = 0 To dsRESULTADOS.ERRORES.Count - 1
                dsINFORME_EMPRESA.ERRORES.ImportRow(dsRESULTADOS.ERRORES(n))
            Next

            ProgresoToolStripProgressBar.Value = cn
            ' DoEvents lets a pending click on Cancelar run here, between records. A click is
            ' therefore only noticed after the current record has finished.
            Application.DoEvents()

            ' When Cancelar has been hidden, the loop stops early. Rows already imported stay in
            ' dsINFORME_EMPRESA and can still be used by the output buttons.
            If Not CancelarToolStripButton1.Visible Then
                flag_proceso_concluido = False
                Exit For
            End If

        Next

        Me.Cursor = Cursors.Default

        CancelarToolStripButton1.Visible = False
        ProcesarToolStripButton1.Visible = True

        ' The filters are saved whether the run finished or was cancelled.
        oConfiguracionLocal.INFORMES_FECHA_DESDE = fecha_desde
        oConfiguracionLocal.INFORMES_FECHA_HASTA = fecha_hasta
        oConfiguracionLocal.INFORMES_LEGAJO = txtLegajo.Text
        If txtCodigo_area.SelectedValue IsNot DBNull.Value Then
            oConfiguracionLocal.INFORMES_CODIGO_AREA = txtCodigo_area.SelectedValue.ToString
        Else
            oConfiguracionLocal.INFORMES_CODIGO_AREA = ""
        End If
        If txtCodigo_grupo.SelectedValue IsNot DBNull.Value Then
            oConfiguracionLocal.INFORMES_CODIGO_GRUPO = CShort(txtCodigo_grupo.SelectedValue)
        Else
            ' Short.MinValue is stored for an empty group or clock filter, which is the value Load
            ' treats as "not set".
            oConfiguracionLocal.INFORMES_CODIGO_GRUPO = Short.MinValue
        End If
        If txtCodigo_reloj.SelectedValue IsNot DBNull.Value Then
            oConfiguracionLocal.INFORMES_CODIGO_RELOJ = CShort(txtCodigo_reloj.SelectedValue)
        Else
            oConfiguracionLocal.INFORMES_CODIGO_RELOJ = Short.MinValue
        End If
        oConfiguracionLocal.INFORMES_MOSTRAR_DETALLES = chkMostrarDetalles.Checked
        oConfiguracionLocal.INFORMES_MOSTRAR_FICHADAS = chkMostrarFichadas.Checked
        oConfiguracionLocal.INFORMES_MOSTRAR_FICHADAS_OMITIDAS = chkMostrarFichadasOmitidas.Checked
        oConfiguracionLocal.Grabar()

        ' dt.Rows.Count is the number of records selected, so it is the full count even though it
        ' is shown only on a completed run. The message adds the error count when the ERRORES
        ' table has any rows.
        If flag_proceso_concluido Then

            ImprimirToolStripButton1.Enabled = True
            PantallaToolStripButton1.Enabled = True
            ExportarNovedadessToolStripButton1.Enabled = True

            'LISTO ACA
            If dsINFORME_EMPRESA.ERRORES.Count = 0 Then
                MessageBox.Show(dt.Rows.Count & " legajos han sido procesados.",
                    "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show(dt.Rows.Count & " legajos han sido procesados, " &
                                dsINFORME_EMPRESA.ERRORES.Count & " errores ocurridos.",
                    "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If


        Else
            MessageBox.Show("Proceso cancelado.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

        ProcesoToolStripStatusLabel.Visible = False
        ProgresoToolStripProgressBar.Visible = False
    End Sub

    Private Sub SalirToolStripButton2_Click(sender As Object, e As EventArgs) Handles SalirToolStripButton2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Only the button visibility changes here. The loop in ProcesarToolStripButton1_Click reads
    ''' that visibility after its DoEvents call and stops.
    ''' </summary>
    Private Sub CancelarToolStripButton1_Click(sender As Object, e As EventArgs) Handles CancelarToolStripButton1.Click
        CancelarToolStripButton1.Visible = False
        ProcesarToolStripButton1.Visible = True
    End Sub

    '#################### BOTON BUSCAR ##########################################################
    Private Sub cmdBuscarLegajo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdBuscarLegajo.Click
        ' A non-empty return fills the record number. The TAB sent afterwards moves focus off
        ' txtLegajo, which fires its LostFocus handler and fills in the name.
        Dim val As String = mBuscar_legajo.BuscarLegajoFacil

        If val <> "" Then
            txtLegajo.Text = val
            txtLegajo.Focus()
            SendKeys.Send("{TAB}")
        End If

    End Sub
    Private Sub txtLegajo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLegajo.KeyPress
        KeyPressed(e, mTipos.KeyPressedEnum.SoloNumerosEnteros)
    End Sub
    ''' <summary>
    ''' The name is cleared first, so a record number that does not exist leaves the name field
    ''' empty.
    ''' </summary>
    Private Sub txtLegajo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLegajo.LostFocus
        txtNombre.Text = ""
        If oTABLA_LEGAJOS.EXISTE(txtLegajo.Text) Then txtNombre.Text = oTABLA_LEGAJOS.SELECT_NOMBRE(txtLegajo.Text)
    End Sub


    ''' <summary>
    ''' Writes one fixed-width text line for each RESUMEN row whose record is enabled for export.
    ''' Each line is 12 + 50 + 6 × 15 = 152 characters.
    ''' </summary>
    Private Sub ExportarNovedadessToolStripButton1_Click(sender As Object, e As EventArgs) Handles ExportarNovedadessToolStripButton1.Click
        Dim newDocument As SaveFileDialog = New SaveFileDialog

        MessageBox.Show("Recuerde que solo los legajos habilitados para exportar novedades serán incluidos.",
            "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Try
            newDocument.Filter = "TXT|*.txt"
            newDocument.ShowDialog()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        ' When the save dialog is cancelled, FileName stays empty and nothing is written.
        If newDocument.FileName <> "" Then
            Me.Cursor = Cursors.WaitCursor

            Try
                Using sw As New StreamWriter(newDocument.FileName)

                    Dim dsIMPORTAR_FICHADAS As New DataSetIMPORTAR_FICHADAS

                    For n = 0 To dsINFORME_EMPRESA.RESUMEN.Rows.Count - 1

                        Dim row As DataSetLISTADOS_INFORME_CONTROL.RESUMENRow = dsINFORME_EMPRESA.RESUMEN(n)

                        ' Rows are filtered by record here, at export time, and not during
                        ' processing, so RESUMEN still holds every processed record.
                        If oTABLA_LEGAJOS.EXPORTAR_NOVEDADES(row.LEGAJO) Then
                            Dim linea As String = ""
                            ' Padding with spaces and then cutting with Substring gives exactly 12
                            ' characters. For example, "123" becomes "123" followed by 9 spaces,
                            ' and a longer value is cut to its first 12 characters.
                            linea &= (row.LEGAJO & Space(12)).Substring(0, 12)                 '12
                            linea &= (row.NOMBRE & Space(50)).Substring(0, 50)                   '50
                            ' Hours are turned into hundredths and truncated, then right-aligned
                            ' in 15 characters. For example, 7.456 × 100 = 745.6, Fix gives 745,
                            ' and Str gives " 745" with its sign space, which is then padded on
                            ' the left to 15 characters.
                            linea &= Strings.Right(Space(15) & Str(Int(Fix(row.HORAS_N * 100))), 15)
                            linea &= Strings.Right(Space(15) & Str(Int(Fix(row.HORAS_S * 100))), 15)
                            linea &= Strings.Right(Space(15) & Str(Int(Fix(row.HORAS_50 * 100))), 15)
                            linea &= Strings.Right(Space(15) & Str(Int(Fix(row.HORAS_100 * 100))), 15)
                            ' Leave and absence counts are written as they are, without the ×100
                            ' scaling, but in the same right-aligned 15-character field.
                            linea &= Strings.Right(Space(15) & Str(row.LICENCIAS), 15)
                            linea &= Strings.Right(Space(15) & Str(row.FALTAS), 15)

                            sw.WriteLine(linea)
                        End If
                    Next

                End Using
                MessageBox.Show("Los registros han sido grabados.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Catch ex As Exception
                MostrarError(ex.Message, "LISTADOS > MOVIMIENTOS > INFORME DE HORAS")
            End Try
            Me.Cursor = Cursors.Default

        End If

    End Sub

    Private Sub txtCodigo_area_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodigo_area.KeyPress
        KeyPressed(e, mTipos.KeyPressedEnum.SoloNumerosEnteros)
    End Sub
    Private Sub txtCodigo_grupo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodigo_grupo.KeyPress
        KeyPressed(e, mTipos.KeyPressedEnum.SoloNumerosEnteros)
    End Sub

    Private Sub InformeDeHorasToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InformeDeHorasToolStripMenuItem.Click

        ' This uses the form's default instance. Disposing it after ShowDialog means the next
        ' reference to the name creates a new instance, which then receives the current dataset.
        Dim frmCONTROL As frmListados_movimientos_informe_control_pantalla = frmListados_movimientos_informe_control_pantalla
        frmCONTROL.dsINFORME_EMPRESA = dsINFORME_EMPRESA
        frmCONTROL.ShowDialog()
        frmCONTROL.Dispose()


    End Sub

    Private Sub ErroresToolStripButton1_Click(sender As Object, e As EventArgs) Handles ErroresToolStripButton1.Click

        Dim frmERRORES As frmListados_movimientos_informe_control_pantalla_errores = frmListados_movimientos_informe_control_pantalla_errores
        frmERRORES.dsINFORME_EMPRESA = dsINFORME_EMPRESA
        frmERRORES.ShowDialog()
        frmERRORES.Dispose()
    End Sub

    Private Sub txtCodigo_reloj_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCodigo_reloj.KeyPress
        KeyPressed(e, mTipos.KeyPressedEnum.SoloNumerosEnteros)

    End Sub

    ''' <summary>
    ''' Builds two Crystal reports from the combined dataset: a detailed one, whose DETALLES
    ''' subreport shows JORNADAS, and a summary one. Both are shown in one viewer. The dates are
    ''' parsed again from the text fields, so the report parameters show whatever the fields hold
    ''' now, which can differ from the period actually processed.
    ''' </summary>
    Private Sub InformeDetalladoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InformeDetalladoToolStripMenuItem.Click
        Dim fecha_desde, fecha_hasta As Date
        Dim Rpt As crListados_movimientos_informe_control

        If Date.TryParse(txtFecha_desde.Text, fecha_desde) Then
        Else
            mMessageBox.MostrarError("Fecha inválida.", "", "", Me)
            txtFecha_desde.Focus()
            Exit Sub
        End If

        If Date.TryParse(txtFecha_hasta.Text, fecha_hasta) Then
        Else
            mMessageBox.MostrarError("Fecha inválida.", "", "", Me)
            txtFecha_hasta.Focus()
            Exit Sub
        End If


        Rpt = New crListados_movimientos_informe_control

        ' Both reports get the same server, database and logon settings before their tables are
        ' bound to the in-memory data.
        Rpt.DataSourceConnections.Item(0).SetConnection(SERVIDOR_SET_CONECTION_CRYSTAL,
        NOMBRE_BASE_DATOS, INTEGRATED_SECURITY)

        Rpt.DataSourceConnections.Item(0).SetLogon(LOGIN_NAME_SQLSERVER, PASSWORD_SQLSERVER)

        ' The main report reads RESUMEN and its subreport reads JORNADAS, both from the dataset
        ' filled by the last Procesar run.
        Rpt.Database.Tables("RESUMEN").SetDataSource(dsINFORME_EMPRESA.RESUMEN)
        Rpt.Subreports("DETALLES").Database.Tables("JORNADAS").SetDataSource(dsINFORME_EMPRESA.JORNADAS)

        'FUE AGREGADA EN LA VERSION 2.1.0
        'Resolver problemas de posencia con el servidor donde el SQL NO es el mismo que la aplicacion
        Rpt.VerifyDatabase()

        Rpt.SetParameterValue("FECHA_DESDE", CDate(fecha_desde))
        Rpt.SetParameterValue("FECHA_HASTA", CDate(fecha_hasta))
        ' The three checkbox values are passed straight through as report parameters, so they take
        ' effect without processing again.
        Rpt.SetParameterValue("MOSTRAR_DETALLES", chkMostrarDetalles.Checked)
        Rpt.SetParameterValue("MOSTRAR_FICHADAS", chkMostrarFichadas.Checked)
        Rpt.SetParameterValue("MOSTRAR_FICHADAS_OMITIDAS", chkMostrarFichadasOmitidas.Checked)

        Rpt.SetParameterValue("NOMBRE_EMPRESA", oTABLA_PARAMETROS.NOMBRE_EMPRESA)
        Rpt.SetParameterValue("NOMBRE_SOFTWARE", Application.ProductName)


        ' The summary report binds only RESUMEN and receives the dates and header parameters,
        ' without the detail flags.
        Dim Rpt2 = New crListados_movimientos_informe_control_resumido

        Rpt2.DataSourceConnections.Item(0).SetConnection(SERVIDOR_SET_CONECTION_CRYSTAL,
        NOMBRE_BASE_DATOS, INTEGRATED_SECURITY)

        Rpt2.DataSourceConnections.Item(0).SetLogon(LOGIN_NAME_SQLSERVER, PASSWORD_SQLSERVER)

        Rpt2.Database.Tables("RESUMEN").SetDataSource(dsINFORME_EMPRESA.RESUMEN)

        'FUE AGREGADA EN LA VERSION 2.1.0
        'Resolver problemas de posencia con el servidor donde el SQL NO es el mismo que la aplicacion
        Rpt2.VerifyDatabase()

        Rpt2.SetParameterValue("FECHA_DESDE", CDate(fecha_desde))
        Rpt2.SetParameterValue("FECHA_HASTA", CDate(fecha_hasta))

        Rpt2.SetParameterValue("NOMBRE_EMPRESA", oTABLA_PARAMETROS.NOMBRE_EMPRESA)
        Rpt2.SetParameterValue("NOMBRE_SOFTWARE", Application.ProductName)


        ' frmReportesViewer2 is a default form instance with two viewers. It is disposed after the
        ' dialog closes, so the next use starts with a new instance. The reports are disposed
        ' after the form.
        frmReportesViewer2.Text = Me.Text
        frmReportesViewer2.WindowState = FormWindowState.Maximized
        frmReportesViewer2.crv1.ReportSource = Rpt
        frmReportesViewer2.crv2.ReportSource = Rpt2
        frmReportesViewer2.crv1.Refresh()
        frmReportesViewer2.crv2.Refresh()
        frmReportesViewer2.ShowDialog()
        frmReportesViewer2.Dispose()
        Rpt.Dispose()
        Rpt2.Dispose()

    End Sub

    ''' <summary>
    ''' Builds the absence report from RESUMEN alone, using the same connection, date and header
    ''' parameters as the other reports, and shows it in the single-viewer default form.
    ''' </summary>
    Private Sub InasistenciasToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InasistenciasToolStripMenuItem.Click
        Dim fecha_desde, fecha_hasta As Date
        Dim Rpt As crListados_movimientos_informe_control_inasistencias

        If Date.TryParse(txtFecha_desde.Text, fecha_desde) Then
        Else
            mMessageBox.MostrarError("Fecha inválida.", "", "", Me)
            txtFecha_desde.Focus()
            Exit Sub
        End If

        If Date.TryParse(txtFecha_hasta.Text, fecha_hasta) Then
        Else
            mMessageBox.MostrarError("Fecha inválida.", "", "", Me)
            txtFecha_hasta.Focus()
            Exit Sub
        End If

        Rpt = New crListados_movimientos_informe_control_inasistencias

        Rpt.DataSourceConnections.Item(0).SetConnection(SERVIDOR_SET_CONECTION_CRYSTAL,
        NOMBRE_BASE_DATOS, INTEGRATED_SECURITY)

        Rpt.DataSourceConnections.Item(0).SetLogon(LOGIN_NAME_SQLSERVER, PASSWORD_SQLSERVER)

        Rpt.Database.Tables("RESUMEN").SetDataSource(dsINFORME_EMPRESA.RESUMEN)

        'FUE AGREGADA EN LA VERSION 2.1.0
        'Resolver problemas de posencia con el servidor donde el SQL NO es el mismo que la aplicacion
        Rpt.VerifyDatabase()

        Rpt.SetParameterValue("FECHA_DESDE", CDate(fecha_desde))
        Rpt.SetParameterValue("FECHA_HASTA", CDate(fecha_hasta))

        Rpt.SetParameterValue("NOMBRE_EMPRESA", oTABLA_PARAMETROS.NOMBRE_EMPRESA)
        Rpt.SetParameterValue("NOMBRE_SOFTWARE", Application.ProductName)

        With frmReportesViewer1
            .Text = Me.Text
            .WindowState = FormWindowState.Maximized
            .crv.ReportSource = Rpt
            .ShowDialog()
            .Dispose()
        End With
        Rpt.Dispose()
    End Sub
End Class
