Imports Melrilia_Datos_TP
Imports System.IO
Imports System.Text

''' <summary>
''' Form that lists punch records (fichadas) in the grid dg and lets the user filter, add, edit,
''' delete, void and restore them, and import them from clocks on the network or from exported text
''' files. dtRegistros is the one table behind the grid: every filter clears and refills it, and
''' single-row edits re-read only the touched row and import it back into the table. Each importer
''' parses into a DataSetIMPORTAR_FICHADAS, flags every row with EXISTE by asking the database, asks
''' the user, and hands the whole set to GrabarFichadas.
''' </summary>
Public Class frmMovimientos_fichadas


    ''' <summary>
    ''' Holds the rows shown in the grid. Its columns come from the query in
    ''' oMOVIMIENTOS_FICHADAS.SQL, fetched once by the constructor, and every filter and single-row
    ''' reload in this form selects through that same query so the rows it brings match those
    ''' columns.
    ''' </summary>
    Private dtRegistros As New DataTable
    ''' <summary>
    ''' Sits between dtRegistros and dg so the grid keeps its sort order and so Find can move the
    ''' current row to a given REGISTRO after an insert or edit; the grid is bound to this, not to
    ''' the table directly.
    ''' </summary>
    Private bsRegistros As New BindingSource()

    ''' <summary>
    ''' The form opens maximized with an empty grid; rows appear only after the user picks a filter
    ''' or search.
    ''' </summary>
    Private Sub frmMovimientos_fichadas_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
    End Sub

    ''' <summary>
    ''' Builds the empty, bound table before the form is shown: the grid gets its columns and
    ''' binding here, and each later handler only changes the rows.
    ''' </summary>
    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        'MEDIANTE DATASET

        Using vCONEXION As New SqlClient.SqlConnection(Melrilia_Datos_TP.Module1.CADENA_CONEXION_SQLSERVER)
            vCONEXION.Open()
            'SIN REGISTROS EN LA TABLA
            Dim sSQL As String = Melrilia_Datos_TP.oMOVIMIENTOS_FICHADAS.SQL & " WHERE (1=0)"
            Using vDA As New SqlClient.SqlDataAdapter(sSQL, vCONEXION)
                vDA.Fill(dtRegistros)
                'RELACION
                dtRegistros.PrimaryKey = New DataColumn() {dtRegistros.Columns("registro")}
                bsRegistros.DataSource = dtRegistros
                ' The sort needs FECHA_HORA and NOMBRE to exist in the fetched schema; rows added
                ' later through ImportRow take their place by this order rather than at the end of
                ' the list.
                bsRegistros.Sort = "FECHA_HORA, NOMBRE"
                ' Turning off auto-generation keeps only the designer's columns, whose names
                ' (dgcLegajo, dgcFecha_hora, dgcRegistro, dgcActivo) the handlers below use to
                ' read and write cells.
                dg.AutoGenerateColumns = False

                dg.DataSource = Me.bsRegistros
            End Using
        End Using


    End Sub

    ''' <summary>
    ''' Shows today's active punches. CONVERT(Date, ...) drops the time part so every punch of the
    ''' day matches one day literal, and the yyyyMMdd literal is a form SQL Server reads the same
    ''' way under any language setting.
    ''' </summary>
    Private Sub FiltroHoyToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles FiltroHoyToolStripMenuItem.Click

        ' Clearing first keeps rows from an earlier filter out of this one, since Fill adds to
        ' what the table already holds.
        dtRegistros.Rows.Clear()
        Using vCONEXION As New SqlClient.SqlConnection(Melrilia_Datos_TP.Module1.CADENA_CONEXION_SQLSERVER)
            vCONEXION.Open()
            Dim sSQL As String = Melrilia_Datos_TP.oMOVIMIENTOS_FICHADAS.SQL & " WHERE MOVIMIENTOS_FICHADAS.ACTIVO = 1 AND MOVIMIENTOS_FICHADAS.ACTIVO = 1 AND CONVERT(Date, MOVIMIENTOS_FICHADAS.FECHA_HORA) = '" & Format(Date.Today, "yyyyMMdd") & "'"
            Using vDA As New SqlClient.SqlDataAdapter(sSQL, vCONEXION)
                vDA.Fill(dtRegistros)
                ' totaliza reads the grid's row count, so it must run after Fill has pushed the
                ' new rows through the binding source.
                totaliza()

                ' The grid count, not the table count, decides the message; both are zero when the
                ' query returns nothing.
                If dg.Rows.Count = 0 Then
                    MessageBox.Show("No se encontraron registros.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End Using

        End Using

    End Sub

    ''' <summary>
    ''' Writes the number of grid rows into the status bar. Nothing updates the label on its own, so
    ''' every handler that changes dtRegistros calls this afterwards.
    ''' </summary>
    Private Sub totaliza()

        Me.RegistrosToolStripStatusLabel.Text = "REGISTROS: " & Me.dg.Rows.Count.ToString
    End Sub

    ''' <summary>
    ''' Shows the active punches of the current week, Sunday through Saturday. DayOfWeek counts
    ''' Sunday as 0, so Day - DayOfWeek is the Sunday on or before today and adding 6 gives the
    ''' Saturday. DateSerial rolls out-of-range days into the neighbouring month: on day 2 of a
    ''' month that falls on a Thursday (DayOfWeek 4) the start day is -2, which DateSerial turns
    ''' into the third-to-last day of the previous month.
    ''' </summary>
    Private Sub FiltroEstaSemanaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles FiltroEstaSemanaToolStripMenuItem.Click

        dtRegistros.Rows.Clear()
        Using vCONEXION As New SqlClient.SqlConnection(Melrilia_Datos_TP.Module1.CADENA_CONEXION_SQLSERVER)
            vCONEXION.Open()
            ' Both bounds compare only the date part of FECHA_HORA, so the first and last day of
            ' the range are included whole.
            Dim sSQL As String = Melrilia_Datos_TP.oMOVIMIENTOS_FICHADAS.SQL &
                                 " WHERE MOVIMIENTOS_FICHADAS.ACTIVO = 1 AND CONVERT(DATE, MOVIMIENTOS_FICHADAS.FECHA_HORA) >= '" & Format(DateSerial(Date.Today.Year, Date.Today.Month, Date.Today.Day - Date.Today.DayOfWeek), "yyyyMMdd") & "'" &
                                 " AND CONVERT(DATE, MOVIMIENTOS_FICHADAS.FECHA_HORA) <= '" & Format(DateSerial(Today.Year, Today.Month, Today.Day - Today.DayOfWeek + 6), "yyyyMMdd") & "'"

            Using vDA As New SqlClient.SqlDataAdapter(sSQL, vCONEXION)
                dtRegistros.Rows.Clear()
                vDA.Fill(dtRegistros)
                totaliza()
                If Me.dg.Rows.Count = 0 Then
                    MessageBox.Show("No se encontraron registros.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End Using

        End Using


    End Sub

    ''' <summary>
    ''' Shows the active punches of the current calendar month. The upper bound uses day 0 of the
    ''' next month, which DateSerial turns into the last day of this one: in a February with 29 days
    ''' it gives 29, and in December Month + 1 is 13, which rolls into January of the following year
    ''' and then back to the 31st of December.
    ''' </summary>
    Private Sub FiltroEsteMesToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles FiltroEsteMesToolStripMenuItem.Click

        dtRegistros.Rows.Clear()
        Using vCONEXION As New SqlClient.SqlConnection(Melrilia_Datos_TP.Module1.CADENA_CONEXION_SQLSERVER)
            vCONEXION.Open()
            Dim sSQL As String = Melrilia_Datos_TP.oMOVIMIENTOS_FICHADAS.SQL &
                                 " WHERE MOVIMIENTOS_FICHADAS.ACTIVO = 1 AND CONVERT(DATE, MOVIMIENTOS_FICHADAS.FECHA_HORA) >= '" & Format(DateSerial(Date.Today.Year, Date.Today.Month, 1), "yyyyMMdd") & "'" &
                                 " AND CONVERT(DATE, MOVIMIENTOS_FICHADAS.FECHA_HORA) <= '" & Format(DateSerial(Today.Year, Today.Month + 1, 0), "yyyyMMdd") & "'"

            Using vDA As New SqlClient.SqlDataAdapter(sSQL, vCONEXION)
                dtRegistros.Rows.Clear()
                vDA.Fill(dtRegistros)
                totaliza()
                If Me.dg.Rows.Count = 0 Then
                    MessageBox.Show("No se encontraron registros.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End Using

        End Using

    End Sub

    ''' <summary>
    ''' Shows the active punches of the current year, from the first of January to the 31st of
    ''' December, both included because only the date part of FECHA_HORA is compared.
    ''' </summary>
    Private Sub FiltroEsteAñoToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles FiltroEsteAñoToolStripMenuItem.Click

        dtRegistros.Rows.Clear()
        Using vCONEXION As New SqlClient.SqlConnection(Melrilia_Datos_TP.Module1.CADENA_CONEXION_SQLSERVER)
            vCONEXION.Open()
            Dim sSQL As String = Melrilia_Datos_TP.oMOVIMIENTOS_FICHADAS.SQL &
                                 " WHERE MOVIMIENTOS_FICHADAS.ACTIVO = 1 AND CONVERT(date, MOVIMIENTOS_FICHADAS.FECHA_HORA) >= '" & Format(DateSerial(Date.Today.Year, 1, 1), "yyyyMMdd") & "'" &
                                 " AND CONVERT(Date, MOVIMIENTOS_FICHADAS.FECHA_HORA) <= '" & Format(DateSerial(Today.Year, 12, 31), "yyyyMMdd") & "'"

            Using vDA As New SqlClient.SqlDataAdapter(sSQL, vCONEXION)
                dtRegistros.Rows.Clear()
                vDA.Fill(dtRegistros)
                totaliza()
                If Me.dg.Rows.Count = 0 Then
                    MessageBox.Show("No se encontraron registros.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End Using

        End Using

    End Sub

    ''' <summary>
    ''' Lets the user build a filter in the search dialog frmBuscar_fichadas1 and runs it. Each
    ''' dialog field is preloaded from the local configuration only when its stored value is not the
    ''' marker for "unset": Nothing for the dates and the register type, an empty string for the
    ''' group, and Short.MinValue for the clock code.
    ''' </summary>
    Private Sub BuscarParametrizadoToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles BuscarParametrizadoToolStripMenuItem.Click

        With frmBuscar_fichadas1

            'VALORES DE INICIO
            .txtLegajo.Text = DrabeTor.oConfiguracionLocal.BUSCAR_LEGAJO
            If DrabeTor.oConfiguracionLocal.BUSCAR_FECHA_DESDE <> Nothing Then .txtFecha_desde.Text = Format(DrabeTor.oConfiguracionLocal.BUSCAR_FECHA_DESDE, "dd/MM/yyyy")
            If DrabeTor.oConfiguracionLocal.BUSCAR_FECHA_HASTA <> Nothing Then .txtFecha_hasta.Text = Format(DrabeTor.oConfiguracionLocal.BUSCAR_FECHA_HASTA, "dd/MM/yyyy")
            If DrabeTor.oConfiguracionLocal.BUSCAR_TIPO_REGISTRO_FICHADA <> Nothing Then .txtTipo_registro.SelectedValue = DrabeTor.oConfiguracionLocal.BUSCAR_TIPO_REGISTRO_FICHADA
            If DrabeTor.oConfiguracionLocal.BUSCAR_CODIGO_GRUPO <> "" Then .txtCodigo_grupo.SelectedValue = DrabeTor.oConfiguracionLocal.BUSCAR_CODIGO_GRUPO
            'CODIGO DE RELOJ
            If DrabeTor.oConfiguracionLocal.BUSCAR_CODIGO_RELOJ <> Short.MinValue Then .txtCodigo_reloj.SelectedValue = DrabeTor.oConfiguracionLocal.BUSCAR_CODIGO_RELOJ

            ' Every search starts with active records included and voided ones excluded, whatever
            ' the dialog showed the last time.
            .chkActivo.Checked = True
            .chkAnulado.Checked = False

            ' The dialog is modal: the code below runs only after it closes, reading cancelado and
            ' the WHERE text it built.
            .ShowDialog()

            If .cancelado = False Then

                dtRegistros.Rows.Clear()
                Using vCONEXION As New SqlClient.SqlConnection(Melrilia_Datos_TP.Module1.CADENA_CONEXION_SQLSERVER)
                    vCONEXION.Open()

                    Dim sSQL As String
                    ' The dialog's WHERE property is appended unchanged after " WHERE ", so it has
                    ' to be a complete condition; an empty string would leave a bare WHERE and the
                    ' query would fail.
                    sSQL = Melrilia_Datos_TP.oMOVIMIENTOS_FICHADAS.SQL & " WHERE " & .WHERE
                    Using vDA As New SqlClient.SqlDataAdapter(sSQL, vCONEXION)
                        dtRegistros.Rows.Clear()
                        vDA.Fill(dtRegistros)
                        totaliza()

                        If dg.Rows.Count = 0 Then
                            MessageBox.Show("No se encontraron registros.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    End Using

                End Using

            End If

            ' Disposing the default instance makes the next use of frmBuscar_fichadas1 create a
            ' fresh form, so the preload above runs against new controls each time.
            .Dispose()
        End With

    End Sub

    Private Sub SalirToolStripButton2_Click(sender As System.Object, e As System.EventArgs) Handles SalirToolStripButton2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Adds one manual punch. PARAMETRO_REGISTRO = 0 is passed here, while
    ''' ModificarToolStripButton2_Click passes the existing REGISTRO; CANCELADO tells whether the
    ''' user confirmed the dialog.
    ''' </summary>
    Private Sub NuevoToolStripButton1_Click(sender As System.Object, e As System.EventArgs) Handles NuevoToolStripButton1.Click

        With frmMovimientos_fichadas_grabar
            .PARAMETRO_REGISTRO = 0
            .ShowDialog()

            If .CANCELADO = False Then

                Dim f As Date
                Dim h As TimeSpan
                ' txtFecha is cut by position: characters 0 to 9 are the date and 11 to 15 the
                ' hour and minute, so any seconds in the text are dropped. For a text "dd/MM/yyyy
                ' 08:30:45", h becomes 08:30:00.
                f = Date.Parse(.txtFecha.Text.Substring(0, 10))
                h = TimeSpan.Parse(.txtFecha.Text.Substring(11, 5))

                ' f and h are joined back into text and parsed again, so the current culture must
                ' read dd/MM/yyyy with the day first; h.ToString gives "08:30:00", and d is the
                ' chosen date at that time.
                Dim d As Date = Date.Parse(Format(f, "dd/MM/yyyy") & " " & h.ToString)

                Using vCONEXION As New SqlClient.SqlConnection(Melrilia_Datos_TP.Module1.CADENA_CONEXION_SQLSERVER)
                    vCONEXION.Open()

                    ' The insert runs in its own transaction and is committed before the reload
                    ' below, so the SELECT on the same connection runs with no transaction pending
                    ' and sees the new row.
                    Dim vTRANS As SqlClient.SqlTransaction = vCONEXION.BeginTransaction()

                    ' The returned resultado is used below as the REGISTRO of the new row; the
                    ' register type is always FICHADA_MANUAL on this path.
                    Dim resultado As Integer = Melrilia_Datos_TP.oMOVIMIENTOS_FICHADAS.INSERT(vTRANS, .txtLegajo.Text, d, .txtTipo_fichada.SelectedValue, Melrilia_Datos_TP.mTipos.TiposRegistroFichadaENUM.FICHADA_MANUAL, .txtObseraciones.Text)

                    vTRANS.Commit()

                    ' The reload filters on ACTIVO = 1 as well as on REGISTRO, and Rows(0) throws
                    ' if that query returns no row.
                    Using vDA As New SqlClient.SqlDataAdapter(Melrilia_Datos_TP.oMOVIMIENTOS_FICHADAS.SQL & " WHERE MOVIMIENTOS_FICHADAS.ACTIVO = 1 AND MOVIMIENTOS_FICHADAS.REGISTRO = @REGISTRO", vCONEXION)
                        vDA.SelectCommand.Parameters.AddWithValue("@REGISTRO", resultado)
                        Dim dtTEMP As New DataTable
                        vDA.Fill(dtTEMP)
                        ' ImportRow copies the fresh row into dtRegistros instead of refilling the
                        ' whole filter, so rows already listed stay as they are and the new one
                        ' takes its sorted place.
                        dtRegistros.ImportRow(dtTEMP.Rows(0))
                        ' Find searches the sorted binding list for the new REGISTRO and returns
                        ' its index, which becomes the grid's current row.
                        bsRegistros.Position = bsRegistros.Find("REGISTRO", resultado)
                        MessageBox.Show("El registro ha sido grabado.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End Using
                End Using
                ' Runs after the connection is closed; the grid already holds the imported row, so
                ' the count includes it.
                totaliza()

            End If
            .Dispose()
        End With

    End Sub

    ''' <summary>
    ''' Deletes the selected punches from the database and removes them from the grid. When nothing
    ''' is selected but a cell is current, that row is selected first, so the confirmation count and
    ''' the loop both see exactly one row.
    ''' </summary>
    Private Sub BorrarToolStripButton3_Click(sender As System.Object, e As System.EventArgs) Handles BorrarToolStripButton3.Click

        If Me.dg.SelectedRows.Count = 0 AndAlso Me.dg.CurrentRow Is Nothing Then
            MessageBox.Show("Seleccione un registro.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If Me.dg.SelectedRows.Count = 0 Then
            Me.dg.CurrentRow.Selected = True

        End If
        Dim REGISTROS As Integer = Me.dg.SelectedRows.Count

        ' The test is "not No", which with a Yes/No box is the same as Yes; No is the default
        ' button, so pressing Enter cancels.
        If MessageBox.Show("Está seguro que desea borrar " & REGISTROS & " registros?", "ATENCION", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> vbNo Then

            Using vCONEXION As New SqlClient.SqlConnection(Melrilia_Datos_TP.Module1.CADENA_CONEXION_SQLSERVER)
                vCONEXION.Open()
                Dim vTRANS As SqlClient.SqlTransaction = vCONEXION.BeginTransaction()
                Me.Cursor = Cursors.WaitCursor
                ' Each DELETE is keyed by the legajo and date-time read from the grid cells, not
                ' by REGISTRO. All deletes share one transaction committed after the loop: if one
                ' throws, Commit is never reached and disposing the connection rolls back the ones
                ' already sent.
                For Each vROW As DataGridViewRow In Me.dg.SelectedRows
                    'ESTO DEBE SER EN UNA TRANSACCION
                    'SI FALLA LAS DEMAS DEBE saber
                    Melrilia_Datos_TP.oMOVIMIENTOS_FICHADAS.DELETE(vTRANS, vROW.Cells("dgcLegajo").Value.ToString, CDate(vROW.Cells("dgcFecha_hora").Value))
                Next
                Me.Cursor = Cursors.Default
                vTRANS.Commit()

                ' After the commit the grid is updated locally, by removing each bound item
                ' through bsRegistros, instead of re-running the filter.
                For Each vROW As DataGridViewRow In Me.dg.SelectedRows
                    bsRegistros.Remove(vROW.DataBoundItem)
                Next
                totaliza()

            End Using

            ' REGISTROS was counted before the deletes, so the message reports the number the user
            ' confirmed.
            MessageBox.Show(REGISTROS & " han ha sido borrados.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Downloads punches straight from a clock on the network. The user picks the clock in
    ''' frmBuscar_tabla_relojes; Short.MinValue stands for "no clock chosen" and skips everything
    ''' below.
    ''' </summary>
    Private Sub ImportarDesdeRelojToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ImportarDesdeRelojLANToolStripMenuItem.Click


        'BUSCAR RELOJ
        Dim CODIGO_RELOJ As Short
        With frmBuscar_tabla_relojes
            .ShowDialog()
            If .CANCELADO = False Then

                CODIGO_RELOJ = .CODIGO

            Else
                CODIGO_RELOJ = Short.MinValue

            End If

            .Dispose()
        End With

        If CODIGO_RELOJ <> Short.MinValue Then

            Dim IP As String
            Try
                ' The stored address may be a host name, so it is resolved and the first address
                ' of the result is used; if resolution throws, the stored text is passed on
                ' unchanged.
                IP = System.Net.Dns.GetHostEntry(oTABLA_RELOJES.IP(CODIGO_RELOJ)).AddressList(0).ToString
            Catch ex As Exception
                IP = oTABLA_RELOJES.IP(CODIGO_RELOJ)
            End Try

            Dim Puerto As Integer = oTABLA_RELOJES.PUERTO(CODIGO_RELOJ)

            ' The clock's type chooses the download routine; a type matching neither case does
            ' nothing and shows no message. The second routine is called without the port.
            Select Case oTABLA_RELOJES.TIPO_RELOJ(CODIGO_RELOJ)
                Case Melrilia_Datos_TP.mTipos.TiposRelojENUM.ZK
                    DescargarFichadasZK(IP, Puerto)
                Case Melrilia_Datos_TP.mTipos.TiposRelojENUM.ANVIZ
                    DescargaFichadasANVIZ(IP)    'SIN PUERTO
            End Select

        End If


    End Sub

    ''' <summary>
    ''' Reads every attendance record from the clock through the device SDK object, flags each one
    ''' as new or already stored, and offers to save the new ones through GrabarFichadas. Machine
    ''' number 1 is used for every device call, and idwErrorCode is filled by GetLastError whenever
    ''' a call fails.
    ''' </summary>
    Private Sub DescargarFichadasZK(ByVal IP As String, ByVal puerto As Integer)

        Dim idwErrorCode As Integer
        Dim nMachineNo As Integer

        Me.Cursor = Cursors.WaitCursor
        ProcesoToolStripStatusLabel2.Text = "Conectando con el dispositivo..."
        Dim m_zkemkeeper As New zkemkeeper.CZKEM()
        ' Connect_Net returns False when the clock cannot be reached; the error code is shown, and
        ' the whole download block below is skipped because it is guarded by the same vRESULT.
        Dim vRESULT As Boolean = m_zkemkeeper.Connect_Net(IP, puerto)

        If vRESULT = True Then
            nMachineNo = 1
            m_zkemkeeper.RegEvent(nMachineNo, 65535) 'Here you can register the realtime events that you want to be triggered(the parameters 65535 mean registering all)
        Else
            m_zkemkeeper.GetLastError(idwErrorCode)
            MessageBox.Show("Imposible conectar." & ControlChars.CrLf & ControlChars.CrLf & "Código de error: " & idwErrorCode, "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

        ProcesoToolStripStatusLabel2.Text = ""
        Me.Cursor = Cursors.Default

        If vRESULT = True Then


            Dim vCONTADOR As Integer = 0
            Dim vAPAREADOS = 0

            Dim DATOS As New DataSetIMPORTAR_FICHADAS
            Dim idwEnrollNumber As String = ""
            Dim item As ListViewItem
            Dim regs As Integer = 0

            item = New ListViewItem("Items", 0)

            Dim idwVerifyMode As Integer
            Dim idwInOutMode As Integer
            Dim idwYear As Integer
            Dim idwMonth As Integer
            Dim idwDay As Integer
            Dim idwHour As Integer
            Dim idwMinute As Integer
            Dim idwSecond As Integer
            Dim idwWorkCode As Integer

            Dim vRetLog As Boolean = False

            Me.Cursor = Cursors.WaitCursor
            ProcesoToolStripStatusLabel2.Text = "Descargando fichadas..."
            StatusStrip1.Refresh()


            'DESACTIVAR EL DISPOSITIVO
            m_zkemkeeper.EnableDevice(nMachineNo, False)

            ProcesoToolStripStatusLabel2.Text = ""
            Me.Cursor = Cursors.Default
            ' ReadGeneralLogData loads the whole log into the SDK's memory; the loop below then
            ' pulls one record per call until SSR_GetGeneralLogData returns False.
            vRetLog = m_zkemkeeper.ReadGeneralLogData(nMachineNo) 'read all the attendance records to the memory
            If vRetLog Then
                Me.Cursor = Cursors.WaitCursor
                ProcesoToolStripStatusLabel2.Text = "Copiando fichadas..."
                StatusStrip1.Refresh()

                'Get the records from the memory
                While DirectCast(m_zkemkeeper, zkemkeeper.CZKEM).SSR_GetGeneralLogData(nMachineNo, idwEnrollNumber, idwVerifyMode, idwInOutMode, idwYear, idwMonth, idwDay, idwHour, idwMinute, idwSecond, idwWorkCode)
                    ' f is the record's date at midnight and h its time of day; they are
                    ' recombined into text below and parsed with the current culture.
                    Dim f As DateTime = DateSerial(idwYear, idwMonth, idwDay)
                    Dim h As TimeSpan = TimeSpan.Parse(Format(idwHour, "00") & ":" & Format(idwMinute, "00") & ":" & Format(idwSecond, "0000"))

                    vCONTADOR += 1
                    Dim vROW As DataSetIMPORTAR_FICHADAS.FICHADASRow = DATOS.FICHADAS.NewFICHADASRow
                    vROW.LEGAJO = idwEnrollNumber.Trim
                    vROW.FECHA_HORA = Date.Parse(Format(f, "dd/MM/yyyy") & " " & h.ToString)
                    ' The clock's in/out mode 0 becomes type 1 and mode 1 becomes type 2; any
                    ' other mode is stored as 0. The file importers below use the same 1 and 2
                    ' values.
                    Select Case idwInOutMode
                        Case 0
                            vROW.TIPO_FICHADA = 1
                        Case 1
                            vROW.TIPO_FICHADA = 2
                        Case Else
                            vROW.TIPO_FICHADA = 0
                    End Select

                    ' One database query per record decides EXISTE by legajo and date-time. Every
                    ' record is kept in DATOS, but only those with EXISTE False are counted in
                    ' vAPAREADOS and later inserted.
                    If Melrilia_Datos_TP.oMOVIMIENTOS_FICHADAS.EXISTE(vROW.LEGAJO, vROW.FECHA_HORA) = False Then
                        vAPAREADOS += 1
                        vROW.EXISTE = False
                    Else
                        vROW.EXISTE = True
                    End If

                    DATOS.FICHADAS.Rows.Add(vROW)

                    regs += 1
                End While
                ProcesoToolStripStatusLabel2.Text = ""
                Me.Cursor = Cursors.Default
            Else
                ' On a failed read the error code is captured here and reported only after the
                ' device has been re-enabled and disconnected.
                m_zkemkeeper.GetLastError(idwErrorCode)
            End If


            'Enable the device 
            m_zkemkeeper.EnableDevice(nMachineNo, True)
            m_zkemkeeper.Disconnect()

            ' An error code of 0 with no data is reported as an empty clock rather than a failure.
            ' No rows were read in either case, so vAPAREADOS stays 0 and the "no new punches"
            ' message follows as well.
            If vRetLog = False Then

                If idwErrorCode <> 0 Then
                    MessageBox.Show("Error durante la descarga." & ControlChars.CrLf & ControlChars.CrLf & "Código de error: " & idwErrorCode, "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    MessageBox.Show("La terminal no devolvió datos.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

            End If

            'GRABAR REGISTROS
            If vAPAREADOS > 0 Then

                If MessageBox.Show("Desea agregar " & vAPAREADOS & " registros?", "ATENCION", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    Me.Cursor = Cursors.WaitCursor
                    GrabarFichadas(DATOS)

                    Me.Cursor = Cursors.Default
                    MessageBox.Show("Los registros han sido grabados.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)

                End If
            Else
                MessageBox.Show("No se encontraron fichadas nuevas..", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If


        End If

    End Sub

    ''' <summary>
    ''' Downloads punches from the other type of clock through CKT_DLL and offers to save the new
    ''' ones. It returns False only when registering the clock fails; every other path, including an
    ''' empty log or an exception during the download, returns True.
    ''' </summary>
    Public Function DescargaFichadasANVIZ(ByVal IP As String) As Boolean

        Dim ReportSizeLocal As Integer, ReportReturn As Integer, hFile As Integer

        Dim Count As Integer
        Dim Index As Integer
        Dim Ptr As Integer
        Dim RecTotal As Integer
        Dim regs As Integer

        Dim vCONTADOR As Integer = 0

        Me.Cursor = Cursors.WaitCursor
        ' CKT_RegisterNet is called with clock number 1 and the address; a return of 1 is treated
        ' as success and anything else as failure.
        Dim RtnCode1 As Integer = CKT_DLL.CKT_RegisterNet(1, IP)
        Me.Cursor = Cursors.Default

        If RtnCode1 <> 1 Then
            MessageBox.Show("No se puedo conectar al dispositivo ANVIZ.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Else

            Dim vRECORD As CKT_DLL.CLOCKINGRECORD
            vRECORD = Nothing

            ' CLOCKINGRECORDSIZE is the byte size of one CLOCKINGRECORD as the marshaller lays it
            ' out; PCopyMemory copies that many bytes per record and the pointer advances by the
            ' same amount, so the two stay in step.
            CKT_DLL.CLOCKINGRECORDSIZE = Runtime.InteropServices.Marshal.SizeOf(vRECORD)

            Dim DATOS As New DataSetIMPORTAR_FICHADAS
            Me.Cursor = Cursors.WaitCursor
            ProcesoToolStripStatusLabel2.Text = "Descargando fichadas..."
            Try
                ' A size of 0 means the clock reported nothing to download; the function returns
                ' True at once without showing any message.
                ReportSizeLocal = CKT_DLL.CKT_GetClockingRecordEx(1, hFile)

                If ReportSizeLocal = 0 Then
                    ProcesoToolStripStatusLabel2.Text = ""
                    Me.Cursor = Cursors.Default
                    Return True
                Else
                    ' Each call to CKT_GetClockingRecordProgress hands back Count records starting
                    ' at Ptr. A return of 0 leaves the function immediately, before the save
                    ' prompt; otherwise the batch is processed and the loop repeats until the
                    ' return is 1, the batch of that last call included.
                    Do
                        ReportReturn = CKT_DLL.CKT_GetClockingRecordProgress(hFile, RecTotal, Count, Ptr)

                        If ReportReturn = 0 Then
                            Return True
                        Else
                            ' Index keeps the start of the batch because Ptr moves forward while
                            ' copying; that start address is what CKT_FreeMemory releases after
                            ' the batch.
                            Index = Ptr
                            For i = 1 To Count
                                ' Each pass copies one record out of unmanaged memory into
                                ' vRECORD; if a record were 40 bytes and Count were 3, the records
                                ' would be read at Ptr, Ptr + 40 and Ptr + 80.
                                Module2.PCopyMemory(vRECORD, Ptr, CKT_DLL.CLOCKINGRECORDSIZE)
                                Ptr = Ptr + CKT_DLL.CLOCKINGRECORDSIZE

                                Dim PERSON As String = vRECORD.PersonID.ToString

                                ' The Time field is a byte array decoded with the system's default
                                ' code page and parsed with the current culture; its date and time
                                ' of day are split here and recombined below.
                                Dim f As DateTime = Convert.ToDateTime(Encoding.Default.GetString(vRECORD.Time)).Date
                                Dim h As TimeSpan = Convert.ToDateTime(Encoding.Default.GetString(vRECORD.Time)).TimeOfDay

                                Dim vROW As DataSetIMPORTAR_FICHADAS.FICHADASRow = DATOS.FICHADAS.NewFICHADASRow

                                vROW.LEGAJO = vRECORD.PersonID.ToString
                                vROW.FECHA_HORA = Date.Parse(Format(f, "dd/MM/yyyy") & " " & h.ToString)
                                ' Status 128 becomes type 1 and 129 becomes type 2; any other
                                ' status is stored as 0.
                                Select Case vRECORD.Stat
                                    Case 128
                                        vROW.TIPO_FICHADA = 1
                                    Case 129
                                        vROW.TIPO_FICHADA = 2
                                    Case Else
                                        vROW.TIPO_FICHADA = 0
                                End Select
                                ' vCONTADOR counts only rows not yet stored, and it is the number
                                ' the save prompt reports.
                                If Melrilia_Datos_TP.oMOVIMIENTOS_FICHADAS.EXISTE(vROW.LEGAJO, vROW.FECHA_HORA) = False Then
                                    vROW.EXISTE = False
                                    vCONTADOR += 1
                                Else
                                    vROW.EXISTE = True
                                End If

                                DATOS.FICHADAS.AddFICHADASRow(vROW)
                                regs += 1

                            Next i
                            ' Index is an Integer, so comparing it with Nothing tests for 0; a
                            ' zero start address is not freed.
                            If Index <> Nothing Then
                                CKT_DLL.CKT_FreeMemory(Index)
                            End If
                        End If

                    Loop Until ReportReturn = 1
                End If
            Catch ex As Exception
                ' An exception stops the download but not the function: whatever rows were
                ' collected before it are still offered for saving below.
                MessageBox.Show(ex.Message & ControlChars.CrLf & ControlChars.CrLf & "Mientras se descargaban las fichadas.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ProcesoToolStripStatusLabel2.Text = ex.Message
            End Try
            ProcesoToolStripStatusLabel2.Text = ""
            Me.Cursor = Cursors.Default


            If vCONTADOR > 0 Then

                If MessageBox.Show("Desea agregar " & vCONTADOR & " registros ?", "ATENCION", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    Me.Cursor = Cursors.WaitCursor
                    GrabarFichadas(DATOS)
                    Me.Cursor = Cursors.Default
                    MessageBox.Show("Los registros han sido grabados.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Else
                MessageBox.Show("No se encontraron fichadas nuevas..", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If


            Return True

        End If

    End Function

    ''' <summary>
    ''' Inserts every row of ds.FICHADAS whose EXISTE is False, all inside one transaction, marking
    ''' each as FICHADA_IMPORTADA with empty observations. If any insert throws, Commit is never
    ''' reached and disposing the connection rolls back the whole batch. dtRegistros is not touched,
    ''' so imported punches appear only after the user runs a filter again.
    ''' </summary>
    Private Sub GrabarFichadas(ByVal ds As DataSetIMPORTAR_FICHADAS)
        BarraProgresoToolStripProgressBar1.Visible = True
        BarraProgresoToolStripProgressBar1.Minimum = 0
        ' The bar runs from 0 to the last row index; callers reach this only when at least one row
        ' is new, so the table has at least one row and Maximum is at least 0.
        BarraProgresoToolStripProgressBar1.Maximum = ds.FICHADAS.Rows.Count - 1
        ProcesoToolStripStatusLabel2.Text = "Grabando..."


        Using vCONEXION As New SqlClient.SqlConnection(Melrilia_Datos_TP.Module1.CADENA_CONEXION_SQLSERVER)
            vCONEXION.Open()
            Dim vTRANS As SqlClient.SqlTransaction = vCONEXION.BeginTransaction()
            For i = 0 To ds.FICHADAS.Rows.Count - 1

                Dim vROW As DataSetIMPORTAR_FICHADAS.FICHADASRow = ds.FICHADAS.Item(i)
                If vROW.EXISTE = False Then
                    Melrilia_Datos_TP.oMOVIMIENTOS_FICHADAS.INSERT(vTRANS, vROW.LEGAJO, vROW.FECHA_HORA, vROW.TIPO_FICHADA, Melrilia_Datos_TP.mTipos.TiposRegistroFichadaENUM.FICHADA_IMPORTADA, "")
                End If

                ' Rows already stored are skipped but still advance the bar, so it reaches Maximum
                ' on the last row.
                BarraProgresoToolStripProgressBar1.Value = i
            Next

            vTRANS.Commit()

        End Using
        ProcesoToolStripStatusLabel2.Text = ""
        BarraProgresoToolStripProgressBar1.Visible = False
    End Sub

    ''' <summary>
    ''' Imports a fixed-width text export. Each line holds the legajo in characters 0 to 8, the date
    ''' in 10 to 19, the time in 21 to 28 and a one-character type at 32. Lines whose date lies in
    ''' the chosen range go into DATOS.FICHADAS, and lines that fail to parse go into DATOS.ERRORES
    ''' with the parser's message.
    ''' </summary>
    Private Sub ImportarZKHuellaToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles ImportarZKToolStripMenuItem1.Click

        Dim oDlg As New OpenFileDialog

        Try
            oDlg.ShowDialog()
        Catch ex As Exception
            'COMO ESTO ANDA LARGO (COMPARTIDO) A VECES TRAE PROBLEMAS Y FALLA
            MessageBox.Show(ex.Message, "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        ' Cancelling the open dialog does not throw; it leaves FileName empty, which this check
        ' turns into an early return.
        If oDlg.FileName = "" Then Exit Sub


        'MOSTRAR PARAMETROS
        Dim vFecha_desde As Date
        Dim vFecha_hasta As Date
        ' The shared parameters dialog supplies the date range; its text boxes are parsed with the
        ' current culture before the dialog is disposed, and a cancel there stops the import.
        With frmMovimientos_fichadas_importar_parametros

            .ShowDialog()
            Dim vCANCELAR As Boolean
            If .CANCELADO = False Then
                vCANCELAR = False
                vFecha_desde = Date.Parse(.txtFecha_desde.Text)
                vFecha_hasta = Date.Parse(.txtFecha_hasta.Text)
            Else
                vCANCELAR = True
            End If

            .Dispose()
            If vCANCELAR = False Then

                Me.Cursor = Cursors.WaitCursor

                Dim sReader As StreamReader = New StreamReader(oDlg.FileName)
                Dim sBuffer As String
                Dim DATOS As New DataSetIMPORTAR_FICHADAS

                Dim c_renglones As Integer = 0
                Dim c_errores As Integer = 0
                Dim c_aparear As Integer = 0

                ' The loop body runs at least once, even for an empty file: ReadLine then returns
                ' Nothing, Substring throws, and that single failure is logged as an error row.
                Do
                    sBuffer = sReader.ReadLine
                    Try

                        Dim sLEGAJO As String
                        ' Parsing through Integer strips leading zeros and surrounding spaces, so
                        ' "000001234" becomes "1234", the form in which the legajo is compared and
                        ' stored.
                        sLEGAJO = Integer.Parse(sBuffer.Substring(0, 9)).ToString

                        Dim f As Date
                        Dim h As TimeSpan
                        f = Date.Parse(sBuffer.Substring(10, 10))
                        h = TimeSpan.Parse(sBuffer.Substring(21, 8))
                        Dim sTIPO_FICHADA As String
                        sTIPO_FICHADA = sBuffer.Substring(32, 1)
                        Dim vFECHA_HORA As Date = Date.Parse(Format(f, "dd/MM/yyyy") & " " & h.ToString)

                        ' f carries no time, so the test is on whole days with both ends included;
                        ' lines outside the range are skipped without being counted anywhere.
                        If f >= vFecha_desde And f <= vFecha_hasta Then
                            ' c_renglones counts accepted lines only, so c_renglones - 1 is the
                            ' index of the row added just below.
                            c_renglones += 1

                            'CONFECCION DE INFORME
                            DATOS.FICHADAS.AddFICHADASRow(DATOS.FICHADAS.NewFICHADASRow)
                            DATOS.FICHADAS.Item(c_renglones - 1).LEGAJO = sLEGAJO
                            ' The stored value is parsed from a yyyy/MM/dd text, while the EXISTE
                            ' check below uses vFECHA_HORA, built from the same f and h through a
                            ' dd/MM/yyyy text.
                            DATOS.FICHADAS.Item(c_renglones - 1).FECHA_HORA = Date.Parse(Format(f, "yyyy/MM/dd") & " " & h.ToString)

                            ' "0" maps to type 1 and "1" to type 2, any other character to 0, the
                            ' same values the network download uses.
                            Select Case sTIPO_FICHADA
                                Case "0"
                                    DATOS.FICHADAS.Item(c_renglones - 1).TIPO_FICHADA = 1
                                Case "1"
                                    DATOS.FICHADAS.Item(c_renglones - 1).TIPO_FICHADA = 2
                                Case Else
                                    DATOS.FICHADAS.Item(c_renglones - 1).TIPO_FICHADA = 0
                            End Select

                            If Melrilia_Datos_TP.oMOVIMIENTOS_FICHADAS.EXISTE(sLEGAJO, vFECHA_HORA) = False Then
                                c_aparear += 1
                                DATOS.FICHADAS.Item(c_renglones - 1).EXISTE = False
                            Else
                                DATOS.FICHADAS.Item(c_renglones - 1).EXISTE = True
                            End If

                        End If

                    Catch ex As Exception
                        ' RENGLON records how many lines had been accepted before the failure, not
                        ' the line's position in the file: if two lines were accepted and the
                        ' third fails, RENGLON is 2.
                        c_errores += 1

                        'CONFECCION DE INFORME
                        DATOS.ERRORES.AddERRORESRow(DATOS.ERRORES.NewERRORESRow)
                        DATOS.ERRORES.Item(c_errores - 1).RENGLON = c_renglones
                        DATOS.ERRORES.Item(c_errores - 1).BUFFER = sBuffer
                        DATOS.ERRORES.Item(c_errores - 1).DESCRIPCION_ERROR = ex.Message

                    End Try
                Loop Until sReader.EndOfStream = True

                sReader.Close()
                Me.Cursor = Cursors.Default

                ' Only the error count is reported here; the valid rows can still be saved below.
                If c_errores > 0 Then
                    MessageBox.Show("Se encontraron " & c_errores & " errores.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

                ' Only new rows are offered; if every line in range is already stored, the user
                ' sees the "no new punches" message instead.
                If c_aparear > 0 Then
                    If MessageBox.Show("Desea agregar " & c_aparear & " registros ?", "ATENCION", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                        Me.Cursor = Cursors.WaitCursor
                        GrabarFichadas(DATOS)
                        Me.Cursor = Cursors.Default
                        MessageBox.Show("Los registros han sido grabados.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                Else
                    MessageBox.Show("No se encontraron fichadas nuevas..", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            End If
        End With

    End Sub

    ''' <summary>
    ''' Edits the current punch. The record is read again from MOVIMIENTOS_FICHADAS by REGISTRO, so
    ''' the dialog shows what is stored now rather than the grid's copy.
    ''' </summary>
    Private Sub ModificarToolStripButton2_Click(sender As System.Object, e As System.EventArgs) Handles ModificarToolStripButton2.Click

        If Me.dg.SelectedRows.Count = 0 AndAlso Me.dg.CurrentRow Is Nothing Then
            MessageBox.Show("Seleccione un registro.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' REGISTRO comes from the current row even when several rows are selected, so only that
        ' one record is edited.
        Dim REGISTRO As Integer = Me.dg.CurrentRow.Cells("dgcRegistro").Value

        Dim f As Date
        Dim h As TimeSpan

        With frmMovimientos_fichadas_grabar

            'PARAMETROS
            Using vCONEXION As New SqlClient.SqlConnection(Melrilia_Datos_TP.Module1.CADENA_CONEXION_SQLSERVER)
                vCONEXION.Open()

                Using vCMD As New SqlClient.SqlCommand("SELECT * FROM MOVIMIENTOS_FICHADAS WHERE REGISTRO = @REGISTRO", vCONEXION)
                    vCMD.Parameters.AddWithValue("@REGISTRO", REGISTRO)
                    Dim vDATAREADER As SqlClient.SqlDataReader = vCMD.ExecuteReader
                    ' If the record has gone, the reader is closed and the method leaves; the
                    ' Using blocks still close the command and the connection.
                    If Not vDATAREADER.Read() Then
                        vDATAREADER.Close()
                        MessageBox.Show("No se encontró el registro.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If

                    .PARAMETRO_REGISTRO = REGISTRO

                    .txtLegajo.Text = vDATAREADER("LEGAJO").ToString
                    ' The date goes into the dialog with seconds, which is why the parse after the
                    ' dialog takes 8 time characters where the add path takes 5.
                    .txtFecha.Text = Format(vDATAREADER("FECHA_HORA"), "dd/MM/yyyy HH:mm:ss")
                    .txtTipo_fichada.SelectedValue = vDATAREADER("TIPO_FICHADA")
                    .txtObseraciones.Text = vDATAREADER("OBSERVACIONES").ToString

                    vDATAREADER.Close()

                End Using
            End Using


            .ShowDialog()

            If .CANCELADO = False Then

                ' The old row leaves the grid before the update; the re-read row is imported below
                ' in its place, so the list is not refilled.
                bsRegistros.RemoveCurrent()

                f = Date.Parse(.txtFecha.Text.Substring(0, 10))
                ' For a text "dd/MM/yyyy 08:30:45", h is 08:30:45; the date part is characters 0
                ' to 9 as in the add path.
                h = TimeSpan.Parse(.txtFecha.Text.Substring(11, 8))

                Dim d As Date = Date.Parse(Format(f, "dd/MM/yyyy") & " " & h.ToString)


                Using vCONEXION As New SqlClient.SqlConnection(Melrilia_Datos_TP.Module1.CADENA_CONEXION_SQLSERVER)
                    vCONEXION.Open()
                    Dim vTRANS As SqlClient.SqlTransaction = vCONEXION.BeginTransaction()
                    ' UPDATE rewrites legajo, date-time, type and observations for this REGISTRO
                    ' and marks the record FICHADA_MANUAL, even one that was imported.
                    Melrilia_Datos_TP.oMOVIMIENTOS_FICHADAS.UPDATE(vTRANS, REGISTRO, .txtLegajo.Text, d, .txtTipo_fichada.SelectedValue, Melrilia_Datos_TP.mTipos.TiposRegistroFichadaENUM.FICHADA_MANUAL, .txtObseraciones.Text)
                    vTRANS.Commit()
                    ' The reload filters on REGISTRO only, so the edited row comes back into the
                    ' grid whether it is active or voided.
                    Using vDA As New SqlClient.SqlDataAdapter(Melrilia_Datos_TP.oMOVIMIENTOS_FICHADAS.SQL & " WHERE MOVIMIENTOS_FICHADAS.REGISTRO = @REGISTRO", vCONEXION)
                        vDA.SelectCommand.Parameters.AddWithValue("@REGISTRO", REGISTRO)
                        Dim dtTEMP As New DataTable
                        vDA.Fill(dtTEMP)
                        dtRegistros.ImportRow(dtTEMP.Rows(0))
                        bsRegistros.Position = bsRegistros.Find("REGISTRO", REGISTRO)
                        MessageBox.Show("El registro ha sido grabado.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End Using

                End Using

                totaliza()

            End If
            .Dispose()
        End With

    End Sub

    ''' <summary>
    ''' Loads a window of active rows around today. The start is 30 days back, which DateSerial
    ''' rolls into the previous month when needed: on day 10 the day argument is -20, which lands on
    ''' day 11 of a 31-day previous month. The end is the same day of the next month.
    ''' </summary>
    Private Sub Ultimos30ToolStripMenuItem2_Click(sender As System.Object, e As System.EventArgs)
        dtRegistros.Rows.Clear()
        Using vCONEXION As New SqlClient.SqlConnection(Melrilia_Datos_TP.Module1.CADENA_CONEXION_SQLSERVER)
            vCONEXION.Open()
            Dim sSQL As String = Melrilia_Datos_TP.oMOVIMIENTOS_FICHADAS.SQL &
                                 " WHERE MOVIMIENTOS_FICHADAS.ACTIVO = 1 AND MOVIMIENTOS_FICHADAS.FECHA >= '" & Format(DateSerial(Date.Today.Year, Date.Today.Month, Date.Today.Day - 30), "yyyyMMdd") & "'" &
                                 " AND MOVIMIENTOS_FICHADAS.FECHA <= '" & Format(DateSerial(Date.Today.Year, Date.Today.Month + 1, Date.Today.Day), "yyyyMMdd") & "'"
            Using vDA As New SqlClient.SqlDataAdapter(sSQL, vCONEXION)
                dtRegistros.Rows.Clear()
                vDA.Fill(dtRegistros)
                totaliza()

                If Me.dg.Rows.Count = 0 Then
                    MessageBox.Show("No se encontraron registros.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End Using
        End Using

    End Sub

    ''' <summary>
    ''' Voids the selected punches instead of deleting them, setting the ACTIVO property of
    ''' oMOVIMIENTOS_FICHADAS, keyed by legajo, date-time and the transaction, to False for each
    ''' row.
    ''' </summary>
    Private Sub AnularToolStripButton1_Click(sender As System.Object, e As System.EventArgs) Handles AnularToolStripButton1.Click

        If Me.dg.SelectedRows.Count = 0 AndAlso Me.dg.CurrentRow Is Nothing Then
            MessageBox.Show("Seleccione un registro.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If Me.dg.SelectedRows.Count = 0 Then
            Me.dg.CurrentRow.Selected = True

        End If
        Dim REGISTROS As Integer = Me.dg.SelectedRows.Count

        ' As with deleting, anything but No proceeds, and No is the default button.
        If MessageBox.Show("Está seguro que desea anular " & REGISTROS & " registros?", "ATENCION", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> vbNo Then

            Using vCONEXION As New SqlClient.SqlConnection(Melrilia_Datos_TP.Module1.CADENA_CONEXION_SQLSERVER)
                vCONEXION.Open()
                Dim vTRANS As SqlClient.SqlTransaction = vCONEXION.BeginTransaction()
                Me.Cursor = Cursors.WaitCursor
                ' All updates share one transaction committed after the loop; a failure before
                ' Commit rolls back the whole set when the connection is disposed.
                For Each vROW As DataGridViewRow In Me.dg.SelectedRows
                    'ESTO DEBE SER EN UNA TRANSACCION
                    'SI FALLA LAS DEMAS DEBE saber
                    oMOVIMIENTOS_FICHADAS.ACTIVO(vROW.Cells("dgcLegajo").Value.ToString, CDate(vROW.Cells("dgcFecha_hora").Value), vTRANS) = False
                    ' The grid cell is changed directly so the row shows as voided without a
                    ' reload; it stays in the list even when the current filter selected only
                    ' active records.
                    vROW.Cells("dgcActivo").Value = False
                Next
                Me.Cursor = Cursors.Default
                vTRANS.Commit()

            End Using

            MessageBox.Show(REGISTROS & " han ha sido anulados.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Restores voided punches with the same steps as voiding, setting ACTIVO back to True and
    ''' updating the grid cell to match.
    ''' </summary>
    Private Sub RevertirAnularToolStripButton1_Click(sender As System.Object, e As System.EventArgs) Handles RevertirAnularToolStripButton1.Click


        If Me.dg.SelectedRows.Count = 0 AndAlso Me.dg.CurrentRow Is Nothing Then
            MessageBox.Show("Seleccione un registro.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If Me.dg.SelectedRows.Count = 0 Then
            Me.dg.CurrentRow.Selected = True

        End If
        Dim REGISTROS As Integer = Me.dg.SelectedRows.Count

        If MessageBox.Show("Está seguro que desea recuperar " & REGISTROS & " registros anulados?", "ATENCION", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> vbNo Then

            Using vCONEXION As New SqlClient.SqlConnection(Melrilia_Datos_TP.Module1.CADENA_CONEXION_SQLSERVER)
                vCONEXION.Open()
                Dim vTRANS As SqlClient.SqlTransaction = vCONEXION.BeginTransaction()
                Me.Cursor = Cursors.WaitCursor
                For Each vROW As DataGridViewRow In Me.dg.SelectedRows
                    'ESTO DEBE SER EN UNA TRANSACCION
                    'SI FALLA LAS DEMAS DEBE saber
                    oMOVIMIENTOS_FICHADAS.ACTIVO(vROW.Cells("dgcLegajo").Value.ToString, CDate(vROW.Cells("dgcFecha_hora").Value), vTRANS) = True
                    vROW.Cells("dgcActivo").Value = True
                Next
                Me.Cursor = Cursors.Default
                vTRANS.Commit()

            End Using

            MessageBox.Show(REGISTROS & " han sido recuperados.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

    ''' <summary>
    ''' Imports another fixed-width export. The legajo is in characters 0 to 4; the date is built by
    ''' DateSerial from the year in 6 to 9, the month in 11 to 12 and the day in 14 to 15, so it
    ''' does not depend on the culture; the time is in 17 to 24 and the one-character type at 28.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click_1(sender As System.Object, e As System.EventArgs) Handles ImportarCrossChexToolStripMenuItem1.Click

        Dim oDlg As New OpenFileDialog

        Try
            oDlg.ShowDialog()
        Catch ex As Exception
            'COMO ESTO ANDA LARGO (COMPARTIDO) A VECES TRAE PROBLEMAS Y FALLA
            MessageBox.Show(ex.Message, "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        If oDlg.FileName = "" Then Exit Sub

        'MOSTRAR PARAMETROS
        Dim vFecha_desde As Date
        Dim vFecha_hasta As Date
        With frmMovimientos_fichadas_importar_parametros

            .ShowDialog()
            Dim vCANCELAR As Boolean
            If .CANCELADO = False Then
                vCANCELAR = False
                vFecha_desde = Date.Parse(.txtFecha_desde.Text)
                vFecha_hasta = Date.Parse(.txtFecha_hasta.Text)
            Else
                vCANCELAR = True
            End If

            .Dispose()
            If vCANCELAR = False Then

                Me.Cursor = Cursors.WaitCursor

                Dim sReader As StreamReader = New StreamReader(oDlg.FileName)
                Dim sBuffer As String
                Dim DATOS As New DataSetIMPORTAR_FICHADAS

                Dim c_renglones As Integer = 0
                Dim c_errores As Integer = 0
                Dim c_aparear As Integer = 0

                Do
                    sBuffer = sReader.ReadLine
                    Try

                        Dim sLEGAJO As String
                        sLEGAJO = Integer.Parse(sBuffer.Substring(0, 5)).ToString


                        'DateSerial(ANO, MES, DIA)
                        Dim f As Date
                        Dim h As TimeSpan
                        ' Reading each part as an integer means only the digit positions matter,
                        ' not the separators between them; a line shorter than 29 characters makes
                        ' a Substring throw and becomes an error row.
                        f = DateSerial(Integer.Parse(sBuffer.Substring(6, 4)), Integer.Parse(sBuffer.Substring(11, 2)), Integer.Parse(sBuffer.Substring(14, 2)))
                        h = TimeSpan.Parse(sBuffer.Substring(17, 8))
                        Dim sTIPO_FICHADA As String
                        sTIPO_FICHADA = sBuffer.Substring(28, 1)


                        If f >= vFecha_desde And f <= vFecha_hasta Then
                            c_renglones += 1

                            'CONFECCION DE INFORME
                            DATOS.FICHADAS.AddFICHADASRow(DATOS.FICHADAS.NewFICHADASRow)
                            DATOS.FICHADAS.Item(c_renglones - 1).LEGAJO = sLEGAJO
                            DATOS.FICHADAS.Item(c_renglones - 1).FECHA_HORA = Date.Parse(Format(f, "dd/MM/yyyy") & " " & h.ToString)

                            Select Case sTIPO_FICHADA
                                Case "0"
                                    DATOS.FICHADAS.Item(c_renglones - 1).TIPO_FICHADA = 1
                                Case "1"
                                    DATOS.FICHADAS.Item(c_renglones - 1).TIPO_FICHADA = 2
                                Case Else
                                    DATOS.FICHADAS.Item(c_renglones - 1).TIPO_FICHADA = 0
                            End Select

                            ' Here the EXISTE check uses the FECHA_HORA just stored in the row
                            ' rather than a separately built value.
                            If Melrilia_Datos_TP.oMOVIMIENTOS_FICHADAS.EXISTE(sLEGAJO, DATOS.FICHADAS.Item(c_renglones - 1).FECHA_HORA) = False Then
                                c_aparear += 1
                                DATOS.FICHADAS.Item(c_renglones - 1).EXISTE = False
                            Else
                                DATOS.FICHADAS.Item(c_renglones - 1).EXISTE = True
                            End If
                        End If

                    Catch ex As Exception
                        c_errores += 1

                        'CONFECCION DE INFORME
                        DATOS.ERRORES.AddERRORESRow(DATOS.ERRORES.NewERRORESRow)
                        ' As in the other file imports, RENGLON is the count of accepted lines so
                        ' far, not the file line number.
                        DATOS.ERRORES.Item(c_errores - 1).RENGLON = c_renglones
                        DATOS.ERRORES.Item(c_errores - 1).BUFFER = sBuffer
                        DATOS.ERRORES.Item(c_errores - 1).DESCRIPCION_ERROR = ex.Message


                    End Try
                Loop Until sReader.EndOfStream = True


                sReader.Close()
                Me.Cursor = Cursors.Default

                If c_errores > 0 Then
                    MessageBox.Show("Se encontraron " & c_errores & " errores.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

                If c_aparear > 0 Then
                    If MessageBox.Show("Desea agregar " & c_aparear & " registros?", "ATENCION", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                        Me.Cursor = Cursors.WaitCursor
                        GrabarFichadas(DATOS)

                        Me.Cursor = Cursors.Default
                        MessageBox.Show("Los registros han sido grabados.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                Else
                    MessageBox.Show("No se encontraron fichadas nuevas..", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            End If
        End With

    End Sub

    ''' <summary>
    ''' F5 and F6 on the grid set the type of every selected punch to ENTRADA (F5) or SALIDA (F6),
    ''' keeping legajo, date-time and observations as stored. Any other key returns at once.
    ''' </summary>
    Private Sub dg_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles dg.KeyDown

        'SI LA TECLA PRESIONADA ES F5 (ENTRADA) CAMBIIAR LAS FICHADAS "TODAS LAS QUE ESTAN" A ENTRADA
        If e.KeyCode <> Keys.F5 And e.KeyCode <> Keys.F6 Then Exit Sub

        ' With nothing selected, the current row is selected so the loop has one row to work on;
        ' without a current row there is nothing to change.
        If Me.dg.SelectedRows.Count = 0 Then
            If Me.dg.CurrentRow Is Nothing Then
                MessageBox.Show("Seleccione un registro.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            Else
                Me.dg.CurrentRow.Selected = True
            End If

        End If

        If MessageBox.Show("Está seguro que desea cambiar el tipo de fichada?", "ATENCION", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> vbNo Then

            ' The first selected row's REGISTRO is kept so the grid can return to it after the
            ' rows are replaced below.
            Dim REGISTRO_ORIGINAL As Integer = Me.dg.SelectedRows(0).Cells("dgcRegistro").Value
            Dim REGISTROS_MODIFICADOS As New Generic.List(Of Integer)

            Dim vROW As DataGridViewRow
            Using vCONEXION As New SqlClient.SqlConnection(Melrilia_Datos_TP.Module1.CADENA_CONEXION_SQLSERVER)
                vCONEXION.Open()
                Dim vTRANS As SqlClient.SqlTransaction = vCONEXION.BeginTransaction()
                For Each vROW In Me.dg.SelectedRows

                    Dim REGISTRO As Integer = vROW.Cells(0).Value
                    Dim LEGAJO As String
                    Dim FECHA_HORA As Date
                    Dim OBSERVACIONES As String

                    'DATOS DEL REGISTRO
                    Using vCOMMAND As New SqlClient.SqlCommand("SELECT * FROM MOVIMIENTOS_FICHADAS WHERE REGISTRO = @REGISTRO", vTRANS.Connection, vTRANS)
                        vCOMMAND.Parameters.AddWithValue("@REGISTRO", REGISTRO)

                        Dim vDR As SqlClient.SqlDataReader = vCOMMAND.ExecuteReader
                        ' The record must still exist, since the reader's first row is used
                        ' directly; its current values are read inside the same transaction so the
                        ' update writes them back unchanged apart from the type.
                        vDR.Read()
                        LEGAJO = vDR("LEGAJO").ToString
                        FECHA_HORA = vDR("FECHA_HORA")
                        OBSERVACIONES = vDR("OBSERVACIONES").ToString

                        vDR.Close()

                    End Using

                    ' Both branches mark the record FICHADA_MANUAL, whatever its register type
                    ' was.
                    If e.KeyCode = Keys.F5 Then
                        oMOVIMIENTOS_FICHADAS.UPDATE(vTRANS, REGISTRO, LEGAJO, FECHA_HORA, Melrilia_Datos_TP.mTipos.TiposFichadaENUM.ENTRADA, Melrilia_Datos_TP.mTipos.TiposRegistroFichadaENUM.FICHADA_MANUAL, OBSERVACIONES)
                    Else
                        oMOVIMIENTOS_FICHADAS.UPDATE(vTRANS, REGISTRO, LEGAJO, FECHA_HORA, Melrilia_Datos_TP.mTipos.TiposFichadaENUM.SALIDA, Melrilia_Datos_TP.mTipos.TiposRegistroFichadaENUM.FICHADA_MANUAL, OBSERVACIONES)
                    End If



                    REGISTROS_MODIFICADOS.Add(vROW.Cells("dgcRegistro").Value)
                Next
                vTRANS.Commit()
            End Using

            'ACTUALIZAR REGISTROS (lo hice asi porque sino traté de hacerlo con un DataView y no me anda)
            Dim vCONTADOR As Integer = REGISTROS_MODIFICADOS.Count
            ' Each changed row is removed by key and replaced with a fresh copy from the database,
            ' one query per row; Rows.Find depends on the primary key set in the constructor.
            For i = 0 To vCONTADOR - 1
                dtRegistros.Rows.Remove(dtRegistros.Rows.Find(REGISTROS_MODIFICADOS.Item(i)))
                ' The adapter is given the connection string, so it opens and closes its own
                ' connection for each row.
                Using vDA As New SqlClient.SqlDataAdapter(Melrilia_Datos_TP.oMOVIMIENTOS_FICHADAS.SQL & " WHERE MOVIMIENTOS_FICHADAS.REGISTRO = @REGISTRO", Melrilia_Datos_TP.Module1.CADENA_CONEXION_SQLSERVER)
                    vDA.SelectCommand.Parameters.AddWithValue("@REGISTRO", REGISTROS_MODIFICADOS.Item(i))
                    Dim dtTEMP As New DataTable
                    vDA.Fill(dtTEMP)
                    dtRegistros.ImportRow(dtTEMP.Rows(0))
                End Using
            Next

            ' Find locates the remembered REGISTRO in the re-sorted list and makes it the current
            ' row again.
            bsRegistros.Position = bsRegistros.Find("REGISTRO", REGISTRO_ORIGINAL)
            MessageBox.Show("Los registros han sido modificados.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End If

    End Sub

    ''' <summary>
    ''' Adds the same manual punch for many employees at once. frmBuscarLegajos1 supplies a WHERE
    ''' clause over legajos, the legajo dialog works with the CHECKED column of the result, and the
    ''' grabar dialog supplies date-time, type and observations. Employees who already have a punch
    ''' at that instant are skipped and listed in dtERRORES.
    ''' </summary>
    Private Sub AltasMasivasToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AltasMasivasToolStripMenuItem.Click
        Dim dtLEGAJOS As New DataTable
        Dim CANCELADO As Boolean

        'BUSCAR LEGAJOS
        Dim vSQL As String
        With frmBuscarLegajos1
            ' Only active employees can be searched here: the option for those marked as bajas is
            ' cleared and locked.
            .chkActivos.Checked = True
            .chkBajas.Checked = False
            .chkBajas.Enabled = False

            .ShowDialog()
            If .CANCELADO = False Then
                vSQL = Melrilia_Datos_TP.oTABLA_LEGAJOS.SQL & " WHERE " & .SQL_WHERE
                Using vDA As New SqlClient.SqlDataAdapter(vSQL, Melrilia_Datos_TP.Module1.CADENA_CONEXION_SQLSERVER)
                    vDA.Fill(dtLEGAJOS)
                End Using
                CANCELADO = False
            Else
                CANCELADO = True
            End If

            .Dispose()
        End With


        If CANCELADO = False Then

            ' An empty search result ends the method with an error message shown through
            ' Module1.MostrarError.
            If dtLEGAJOS.Rows.Count = 0 Then

                If dtLEGAJOS.Rows.Count = 0 Then
                    Module1.MostrarError("No se encontraron registros.", "MOVIMIENTOS > FICHADAS > ALTAS MASIVAS DE FICHADAS", "")
                    Exit Sub
                End If

            Else

                Dim dtERRORES As New DataSetMovimientos_fichadas_masivas.ERRORESDataTable

                Dim c_grabados As Integer = 0

                'PARAMETROS PARA CADA FICHADA A GRABAR
                'DEBO RECORRER PARA SABER SI YA EXISTE 
                With frmMovimientos_fichadas_masivas_legajos
                    ' The loops below read the CHECKED column of dtLEGAJOS after this dialog
                    ' closes, so that column must exist in the table by then.
                    .PARAMETRO_DATAROW_REGISTROS = dtLEGAJOS

                    .ShowDialog()
                    If .CANCELADO = False Then
                        With frmMovimientos_fichadas_masivas_grabar

                            .ShowDialog()

                            'grabar las fichadas en la base de datos
                            'PRIMERO VERIFICAR SI YA EXISTE
                            If .CANCELADO = False Then

                                Using vCONEXION As New SqlClient.SqlConnection(Melrilia_Datos_TP.Module1.CADENA_CONEXION_SQLSERVER)
                                    vCONEXION.Open()

                                    ' First pass, outside any transaction: each ticked employee
                                    ' who already has a punch at d is logged in dtERRORES and
                                    ' unticked, so the second pass inserts only the rest. With 12
                                    ' ticked and 2 existing, 10 are inserted and 2 reported.
                                    For Each vROW As DataRow In dtLEGAJOS.Rows
                                        If CBool(vROW.Item("CHECKED")) = True Then

                                            Dim f As Date
                                            Dim h As TimeSpan
                                            ' txtFecha is cut as in the single add: date in
                                            ' characters 0 to 9, hour and minute in 11 to 15,
                                            ' seconds dropped; every employee gets the same d.
                                            f = Date.Parse(.txtFecha.Text.Substring(0, 10))
                                            h = TimeSpan.Parse(.txtFecha.Text.Substring(11, 5))

                                            Dim d As Date = Date.Parse(Format(f, "dd/MM/yyyy") & " " & h.ToString)

                                            If Melrilia_Datos_TP.oMOVIMIENTOS_FICHADAS.EXISTE(vROW.Item("LEGAJO").ToString, d) Then
                                                Dim vROW_ERROR As DataSetMovimientos_fichadas_masivas.ERRORESRow = dtERRORES.NewERRORESRow
                                                vROW_ERROR.LEGAJO = vROW.Item("LEGAJO").ToString
                                                vROW_ERROR.NOMBRE = vROW.Item("NOMBRE").ToString
                                                vROW_ERROR.FECHA = f
                                                vROW_ERROR.HORA = h
                                                vROW_ERROR.DESCRIPCION_TIPO_REGISTRO_FICHADA = Melrilia_Datos_TP.oTIPOS_REGISTRO_FICHADA.DESCRIPCION(Melrilia_Datos_TP.mTipos.TiposRegistroFichadaENUM.FICHADA_MANUAL)
                                                vROW_ERROR.DESCRIPCION = "FICHADA EXISTENTE"

                                                dtERRORES.AddERRORESRow(vROW_ERROR)
                                                vROW.Item("CHECKED") = False
                                            End If

                                        End If

                                    Next

                                    ' Second pass: all inserts share one transaction, so a failure
                                    ' before Commit rolls back every insert of the batch.
                                    Using vTRANS As SqlClient.SqlTransaction = vCONEXION.BeginTransaction()

                                        For Each vROW As DataRow In dtLEGAJOS.Rows
                                            If CBool(vROW.Item("CHECKED")) = True Then

                                                Dim f As Date
                                                Dim h As TimeSpan
                                                f = Date.Parse(.txtFecha.Text.Substring(0, 10))
                                                h = TimeSpan.Parse(.txtFecha.Text.Substring(11, 5))

                                                Dim d As Date = Date.Parse(Format(f, "dd/MM/yyyy") & " " & h.ToString)

                                                Melrilia_Datos_TP.oMOVIMIENTOS_FICHADAS.INSERT(vTRANS, vROW.Item("LEGAJO").ToString, d, .txtTipo_fichada.SelectedValue, Melrilia_Datos_TP.mTipos.TiposRegistroFichadaENUM.FICHADA_MANUAL, .txtObseraciones.Text)
                                                c_grabados += 1

                                            End If

                                        Next
                                        vTRANS.Commit()

                                    End Using
                                    ' CANCELADO is reused across the three dialogs and ends False
                                    ' only when all of them were confirmed; the summary below is
                                    ' shown only then.
                                    CANCELADO = False
                                End Using


                            Else
                                CANCELADO = True

                            End If


                            .Dispose()
                        End With

                    Else
                        CANCELADO = True

                    End If
                    .Dispose()
                End With


                'si no cancela mostrar el informe de omisiones de fichadas ya existentes
                If CANCELADO = False Then

                    'mostrar resultados y preguntar "hay omisiones, desea ver el informe de omisiones"
                    If dtERRORES.Rows.Count = 0 Then
                        MessageBox.Show("Se han grabado " & c_grabados & " registros.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)

                    Else
                        ' With omissions, the count of skipped employees is shown and the user can
                        ' open the list in frmMovimientos_fichadas_masivas_legajos_errores.
                        MessageBox.Show("Se han grabado " & c_grabados & " registros y se han omitido " & dtERRORES.Rows.Count & " para evitar duplicar fichadas.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        If MessageBox.Show("Desea ver las omisiones ahora?", "ATENCION", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                            'MOSTRAR INFORME 

                            With frmMovimientos_fichadas_masivas_legajos_errores

                                .PARAMETRO_DATAROW_REGISTROS = dtERRORES
                                .ShowDialog()
                                .Dispose()
                            End With

                        End If
                    End If

                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Imports a tab-separated export. The first line is a header and is discarded; in each later
    ''' line the third field holds the legajo and the seventh holds date and time. Every accepted
    ''' punch gets type 1, since the type text is fixed at "0".
    ''' </summary>
    Private Sub ImportarHysoonToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles ImportarHysoonToolStripMenuItem1.Click

        Dim oDlg As New OpenFileDialog

        Try
            oDlg.ShowDialog()
        Catch ex2 As Exception
            'COMO ESTO ANDA LARGO (COMPARTIDO) A VECES TRAE PROBLEMAS Y FALLA
            MessageBox.Show(ex2.Message, "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        If oDlg.FileName = "" Then Exit Sub


        'MOSTRAR PARAMETROS
        Dim vFecha_desde As Date
        Dim vFecha_hasta As Date
        With frmMovimientos_fichadas_importar_parametros

            .ShowDialog()
            Dim vCANCELAR As Boolean
            If .CANCELADO = False Then
                vCANCELAR = False
                vFecha_desde = Date.Parse(.txtFecha_desde.Text)
                vFecha_hasta = Date.Parse(.txtFecha_hasta.Text)
            Else
                vCANCELAR = True
            End If

            .Dispose()
            If vCANCELAR = False Then

                Me.Cursor = Cursors.WaitCursor

                Dim sReader As StreamReader = New StreamReader(oDlg.FileName)
                Dim sBuffer As String
                Dim DATOS As New DataSetIMPORTAR_FICHADAS

                Dim c_renglones As Integer = 0
                Dim c_errores As Integer = 0
                Dim c_aparear As Integer = 0


                'LEER EL ENCABEZADO
                sBuffer = sReader.ReadLine
                Do
                    sBuffer = sReader.ReadLine
                    Try


                        ' InStr returns 1-based positions, and each field is the text between two
                        ' consecutive tabs. For a line starting "7<tab>", pos1 is 2, so seq =
                        ' Left(sBuffer, 1) = "7" and the second field starts at pos1 + 1 = 3.
                        Dim pos1 As Integer = InStr(1, sBuffer, Chr(9), CompareMethod.Binary)          'pos1 = posición (en caracteres) del tabulador
                        Dim pos2 As Integer = InStr(pos1 + 1, sBuffer, Chr(9), CompareMethod.Binary)
                        Dim pos3 As Integer = InStr(pos2 + 1, sBuffer, Chr(9), CompareMethod.Binary)
                        Dim pos4 As Integer = InStr(pos3 + 1, sBuffer, Chr(9), CompareMethod.Binary)
                        Dim pos5 As Integer = InStr(pos4 + 1, sBuffer, Chr(9), CompareMethod.Binary)
                        Dim pos6 As Integer = InStr(pos5 + 1, sBuffer, Chr(9), CompareMethod.Binary)

                        Dim seq As String = Microsoft.VisualBasic.Left(sBuffer, pos1 - 1)              'seq = número secuencial
                        Dim clockingserial As String = Mid(sBuffer, pos1 + 1, pos2 - pos1 - 1)         'clockingserial = número de lector mark III
                        Dim tipo_fichada As String = Mid(sBuffer, pos2 + 1, pos3 - pos2 - 1)           'legajo = número de legajo
                        Dim tipo_fichada2 As String = Mid(sBuffer, pos3 + 1, pos4 - pos3 - 1)          'tipo_fichada = fichada de entrada o salida
                        Dim verifystate As String = Mid(sBuffer, pos4 + 1, pos5 - pos4 - 1)            'verifystate = la tarea que hizo en el reloj
                        Dim columna6 As String = Mid(sBuffer, pos5 + 1, pos6 - pos5 - 1)               'columna 6
                        ' The seventh field starts right after the sixth tab: its first 10
                        ' characters are the date, and after one separator character the rest of
                        ' the line is the time.
                        Dim fecha As String = Microsoft.VisualBasic.Mid(sBuffer, pos6 + 1, 10)         'fecha, columna 7
                        Dim F_H As String = Microsoft.VisualBasic.Mid(sBuffer, pos6 + 12)              'hora, columna 7

                        Dim sLEGAJO As String
                        ' Long.Parse strips leading zeros as the other importers do with Integer,
                        ' and accepts numbers wider than an Integer.
                        sLEGAJO = Long.Parse(tipo_fichada).ToString


                        'DateSerial(ANO, MES, DIA)
                        Dim f As Date
                        Dim h As TimeSpan
                        ' Year, month and day are cut at offsets 0 to 3, 5 to 6 and 8 to 9 of the
                        ' date text and combined by DateSerial, independent of the culture.
                        f = DateSerial(Integer.Parse(fecha.Substring(0, 4)), Integer.Parse(fecha.Substring(5, 2)), Integer.Parse(fecha.Substring(8, 2)))
                        h = TimeSpan.Parse(F_H.ToString)
                        Dim sTIPO_FICHADA As String
                        ' With the type text fixed at "0", the Select below always picks type 1.
                        sTIPO_FICHADA = "0"


                        If f >= vFecha_desde And f <= vFecha_hasta Then
                            c_renglones += 1

                            'CONFECCION DE INFORME
                            DATOS.FICHADAS.AddFICHADASRow(DATOS.FICHADAS.NewFICHADASRow)
                            DATOS.FICHADAS.Item(c_renglones - 1).LEGAJO = sLEGAJO
                            DATOS.FICHADAS.Item(c_renglones - 1).FECHA_HORA = Date.Parse(Format(f, "dd/MM/yyyy") & " " & h.ToString)

                            Select Case sTIPO_FICHADA
                                Case "0"
                                    DATOS.FICHADAS.Item(c_renglones - 1).TIPO_FICHADA = 1
                                Case "1"
                                    DATOS.FICHADAS.Item(c_renglones - 1).TIPO_FICHADA = 2
                                Case Else
                                    DATOS.FICHADAS.Item(c_renglones - 1).TIPO_FICHADA = 0
                            End Select

                            If Melrilia_Datos_TP.oMOVIMIENTOS_FICHADAS.EXISTE(sLEGAJO, DATOS.FICHADAS.Item(c_renglones - 1).FECHA_HORA) = False Then
                                c_aparear += 1
                                DATOS.FICHADAS.Item(c_renglones - 1).EXISTE = False
                            Else
                                DATOS.FICHADAS.Item(c_renglones - 1).EXISTE = True
                            End If
                        End If

                    Catch ex As Exception
                        c_errores += 1

                        'CONFECCION DE INFORME
                        DATOS.ERRORES.AddERRORESRow(DATOS.ERRORES.NewERRORESRow)
                        DATOS.ERRORES.Item(c_errores - 1).RENGLON = c_renglones
                        DATOS.ERRORES.Item(c_errores - 1).BUFFER = sBuffer
                        DATOS.ERRORES.Item(c_errores - 1).DESCRIPCION_ERROR = ex.Message


                    End Try
                Loop Until sReader.EndOfStream = True


                sReader.Close()
                Me.Cursor = Cursors.Default

                If c_errores > 0 Then
                    MessageBox.Show("Se encontraron " & c_errores & " errores.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

                If c_aparear > 0 Then
                    If MessageBox.Show("Desea agregar " & c_aparear & " registros?", "ATENCION", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                        Me.Cursor = Cursors.WaitCursor
                        GrabarFichadas(DATOS)

                        Me.Cursor = Cursors.Default
                        MessageBox.Show("Los registros han sido grabados.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                Else
                    MessageBox.Show("No se encontraron fichadas nuevas..", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            End If
        End With

    End Sub

    ''' <summary>
    ''' Imports a third fixed-width layout: legajo in characters 0 to 13, date in 15 to 24 parsed
    ''' with the current culture, time in 26 to 33 and a one-character type at 35, mapped to types
    ''' as in the other file imports.
    ''' </summary>
    Private Sub ImportarMb360ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ImportarMb360ToolStripMenuItem1.Click
        Dim oDlg As New OpenFileDialog

        Try
            oDlg.ShowDialog()
        Catch ex As Exception
            'COMO ESTO ANDA LARGO (COMPARTIDO) A VECES TRAE PROBLEMAS Y FALLA
            MessageBox.Show(ex.Message, "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        If oDlg.FileName = "" Then Exit Sub


        'MOSTRAR PARAMETROS
        Dim vFecha_desde As Date
        Dim vFecha_hasta As Date
        With frmMovimientos_fichadas_importar_parametros

            .ShowDialog()
            Dim vCANCELAR As Boolean
            If .CANCELADO = False Then
                vCANCELAR = False
                vFecha_desde = Date.Parse(.txtFecha_desde.Text)
                vFecha_hasta = Date.Parse(.txtFecha_hasta.Text)
            Else
                vCANCELAR = True
            End If

            .Dispose()
            If vCANCELAR = False Then

                Me.Cursor = Cursors.WaitCursor

                Dim sReader As StreamReader = New StreamReader(oDlg.FileName)
                Dim sBuffer As String
                Dim DATOS As New DataSetIMPORTAR_FICHADAS

                Dim c_renglones As Integer = 0
                Dim c_errores As Integer = 0
                Dim c_aparear As Integer = 0

                Do
                    sBuffer = sReader.ReadLine
                    Try

                        Dim sLEGAJO As String
                        ' The 14-character legajo field must still hold a value that fits in an
                        ' Integer, at most 2147483647; a larger number throws and the line becomes
                        ' an error row.
                        sLEGAJO = Integer.Parse(sBuffer.Substring(0, 14)).ToString

                        Dim f As Date
                        Dim h As TimeSpan
                        f = Date.Parse(sBuffer.Substring(15, 10))
                        h = TimeSpan.Parse(sBuffer.Substring(26, 8))
                        Dim sTIPO_FICHADA As String
                        sTIPO_FICHADA = sBuffer.Substring(35, 1)
                        Dim vFECHA_HORA As Date = Date.Parse(Format(f, "dd/MM/yyyy") & " " & h.ToString)

                        If f >= vFecha_desde And f <= vFecha_hasta Then
                            c_renglones += 1

                            'CONFECCION DE INFORME
                            DATOS.FICHADAS.AddFICHADASRow(DATOS.FICHADAS.NewFICHADASRow)
                            DATOS.FICHADAS.Item(c_renglones - 1).LEGAJO = sLEGAJO
                            DATOS.FICHADAS.Item(c_renglones - 1).FECHA_HORA = Date.Parse(Format(f, "yyyy/MM/dd") & " " & h.ToString)

                            Select Case sTIPO_FICHADA
                                Case "0"
                                    DATOS.FICHADAS.Item(c_renglones - 1).TIPO_FICHADA = 1
                                Case "1"
                                    DATOS.FICHADAS.Item(c_renglones - 1).TIPO_FICHADA = 2
                                Case Else
                                    DATOS.FICHADAS.Item(c_renglones - 1).TIPO_FICHADA = 0
                            End Select

                            If Melrilia_Datos_TP.oMOVIMIENTOS_FICHADAS.EXISTE(sLEGAJO, vFECHA_HORA) = False Then
                                c_aparear += 1
                                DATOS.FICHADAS.Item(c_renglones - 1).EXISTE = False
                            Else
                                DATOS.FICHADAS.Item(c_renglones - 1).EXISTE = True
                            End If

                        End If

                    Catch ex As Exception
                        c_errores += 1

                        'CONFECCION DE INFORME
                        DATOS.ERRORES.AddERRORESRow(DATOS.ERRORES.NewERRORESRow)
                        DATOS.ERRORES.Item(c_errores - 1).RENGLON = c_renglones
                        DATOS.ERRORES.Item(c_errores - 1).BUFFER = sBuffer
                        DATOS.ERRORES.Item(c_errores - 1).DESCRIPCION_ERROR = ex.Message

                    End Try
                Loop Until sReader.EndOfStream = True

                sReader.Close()
                Me.Cursor = Cursors.Default

                If c_errores > 0 Then
                    MessageBox.Show("Se encontraron " & c_errores & " errores.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

                If c_aparear > 0 Then
                    If MessageBox.Show("Desea agregar " & c_aparear & " registros ?", "ATENCION", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                        Me.Cursor = Cursors.WaitCursor
                        GrabarFichadas(DATOS)
                        Me.Cursor = Cursors.Default
                        MessageBox.Show("Los registros han sido grabados.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                Else
                    MessageBox.Show("No se encontraron fichadas nuevas..", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Imports a tab-separated export whose first two lines are skipped. The legajo comes from the
    ''' third field and the date-time from the seventh; every accepted punch gets type 0 because the
    ''' type text is left empty.
    ''' </summary>
    Private Sub ProsoftToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ProsoftToolStripMenuItem1.Click
        Dim oDlg As New OpenFileDialog

        Try
            oDlg.ShowDialog()
        Catch ex As Exception
            'COMO ESTO ANDA LARGO (COMPARTIDO) A VECES TRAE PROBLEMAS Y FALLA
            MessageBox.Show(ex.Message, "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        If oDlg.FileName = "" Then Exit Sub


        'MOSTRAR PARAMETROS
        Dim vFecha_desde As Date
        Dim vFecha_hasta As Date
        With frmMovimientos_fichadas_importar_parametros

            .ShowDialog()
            Dim vCANCELAR As Boolean
            If .CANCELADO = False Then
                vCANCELAR = False
                vFecha_desde = Date.Parse(.txtFecha_desde.Text)
                vFecha_hasta = Date.Parse(.txtFecha_hasta.Text)
            Else
                vCANCELAR = True
            End If

            .Dispose()
            If vCANCELAR = False Then

                Me.Cursor = Cursors.WaitCursor

                Dim sReader As StreamReader = New StreamReader(oDlg.FileName)
                Dim sBuffer As String
                Dim DATOS As New DataSetIMPORTAR_FICHADAS

                Dim c_renglones As Integer = 0
                Dim c_errores As Integer = 0
                Dim c_aparear As Integer = 0

                'LA PRIMERA LINEA CON DATOS
                sReader.ReadLine()
                sReader.ReadLine()
                Do
                    sBuffer = sReader.ReadLine
                    Dim vBUFFER() As String = sBuffer.Split(Chr(9))

                    Try

                        Dim sLEGAJO As String

                        ' Val reads the leading number of the field and ignores the rest: "00123"
                        ' gives "123", "12A" gives "12", and text with no leading digits gives "0"
                        ' instead of an error.
                        sLEGAJO = Val(vBUFFER(2)).ToString.Trim

                        'DateSerial(ANO, MES, DIA)
                        Dim f As Date
                        Dim h As TimeSpan

                        ' The seventh field holds the date in its first 10 characters, parsed with
                        ' the current culture, and the time from character 11 to its end.
                        f = Date.Parse(vBUFFER(6).Substring(0, 10))
                        h = TimeSpan.Parse(vBUFFER(6).Substring(11))

                        ' An empty type text matches neither "0" nor "1", so the Select below
                        ' always picks 0.
                        Dim sTIPO_FICHADA As String = ""

                        Dim vFECHA_HORA As Date = Date.Parse(Format(f, "dd/MM/yyyy") & " " & h.ToString)

                        If f >= vFecha_desde And f <= vFecha_hasta Then
                            c_renglones += 1

                            'CONFECCION DE INFORME
                            DATOS.FICHADAS.AddFICHADASRow(DATOS.FICHADAS.NewFICHADASRow)
                            DATOS.FICHADAS.Item(c_renglones - 1).LEGAJO = sLEGAJO
                            DATOS.FICHADAS.Item(c_renglones - 1).FECHA_HORA = Date.Parse(Format(f, "yyyy/MM/dd") & " " & h.ToString)

                            Select Case sTIPO_FICHADA
                                Case "0"
                                    DATOS.FICHADAS.Item(c_renglones - 1).TIPO_FICHADA = 1
                                Case "1"
                                    DATOS.FICHADAS.Item(c_renglones - 1).TIPO_FICHADA = 2
                                Case Else
                                    DATOS.FICHADAS.Item(c_renglones - 1).TIPO_FICHADA = 0
                            End Select

                            If Melrilia_Datos_TP.oMOVIMIENTOS_FICHADAS.EXISTE(sLEGAJO, vFECHA_HORA) = False Then
                                c_aparear += 1
                                DATOS.FICHADAS.Item(c_renglones - 1).EXISTE = False
                            Else
                                DATOS.FICHADAS.Item(c_renglones - 1).EXISTE = True
                            End If

                        End If

                    Catch ex As Exception
                        c_errores += 1

                        'CONFECCION DE INFORME
                        DATOS.ERRORES.AddERRORESRow(DATOS.ERRORES.NewERRORESRow)
                        DATOS.ERRORES.Item(c_errores - 1).RENGLON = c_renglones
                        DATOS.ERRORES.Item(c_errores - 1).BUFFER = sBuffer
                        DATOS.ERRORES.Item(c_errores - 1).DESCRIPCION_ERROR = ex.Message

                    End Try
                Loop Until sReader.EndOfStream = True

                sReader.Close()
                Me.Cursor = Cursors.Default

                If c_errores > 0 Then
                    MessageBox.Show("Se encontraron " & c_errores & " errores.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

                If c_aparear > 0 Then
                    If MessageBox.Show("Desea agregar " & c_aparear & " registros ?", "ATENCION", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                        Me.Cursor = Cursors.WaitCursor
                        GrabarFichadas(DATOS)
                        Me.Cursor = Cursors.Default
                        MessageBox.Show("Los registros han sido grabados.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                Else
                    MessageBox.Show("No se encontraron fichadas nuevas..", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Imports a generic tab-separated export with the legajo in the first field, a date-time in
    ''' the second and, when present, an attendance code in the fifth. Unlike the other file imports
    ''' it keeps the legajo text as written, skips blank lines, and records the real file line
    ''' number in each error row.
    ''' </summary>
    Private Sub LeerZkTecoGenericoToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles LeerZkTecoGenericoToolStripMenuItem1.Click

        Dim oDlg As New OpenFileDialog
        Try
            oDlg.ShowDialog()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        If oDlg.FileName = "" Then Exit Sub


        'MOSTRAR PARAMETROS
        Dim vFecha_desde As Date
        Dim vFecha_hasta As Date

        With frmMovimientos_fichadas_importar_parametros
            .ShowDialog()
            Dim vCANCELAR As Boolean
            If .CANCELADO = False Then
                vCANCELAR = False
                vFecha_desde = Date.Parse(.txtFecha_desde.Text)
                vFecha_hasta = Date.Parse(.txtFecha_hasta.Text)
            Else
                vCANCELAR = True
            End If

            .Dispose()

            If vCANCELAR = False Then
                Me.Cursor = Cursors.WaitCursor

                Dim vSTREAM As New IO.StreamReader(oDlg.FileName)
                Dim dsFICHADAD As New DataSetIMPORTAR_FICHADAS

                Dim vRENGLONES As Integer = 0
                Dim vERRORES As Integer = 0
                Dim vKO As Integer = 0
                Dim vRENGLON As Integer = 0

                Using vSTREAMSCRIPTSQL As New StreamReader(oDlg.FileName)

                    Do While vSTREAMSCRIPTSQL.EndOfStream = False

                        ' vRENGLON counts every line read, blank ones included, so the error
                        ' report points at the actual line in the file.
                        vRENGLON += 1
                        Dim vBUFFER As String

                        vBUFFER = vSTREAMSCRIPTSQL.ReadLine

                        Try
                            ' Continue Do goes back to the loop test; the blank line has already
                            ' been counted but adds no row and no error.
                            If String.IsNullOrWhiteSpace(vBUFFER) Then Continue Do

                            'EJEMPLO DE LAS COLUMNAS
                            'N°	Nª Tarjeta  	f. Hora                                        
                            Dim vCOLUMNAS() As String = vBUFFER.Split(vbTab) ' Se asume que los campos están separados por tabulador

                            ' A line without a tab has a single column and is rejected with its
                            ' own message into the error report.
                            If vCOLUMNAS.Length < 2 Then
                                Throw New Exception("Formato inválido. Se esperaban al menos 2 columnas.")
                            End If

                            ' The legajo is trimmed but not converted to a number, so "0012" stays
                            ' "0012" and is compared with stored legajos in that form.
                            Dim sLEGAJO As String = vCOLUMNAS(0).Trim()
                            Dim sFECHA_HORA_STRING As String = vCOLUMNAS(1).Trim()

                            Dim vFECHA_HORA As DateTime
                            ' TryParse uses the current culture; a failure is turned into an
                            ' exception so it reaches the error report together with the text that
                            ' failed.
                            If Not DateTime.TryParse(sFECHA_HORA_STRING, vFECHA_HORA) Then
                                Throw New Exception("Fecha y hora inválida: " & sFECHA_HORA_STRING)
                            End If

                            ' The upper bound compares only the date, so every punch on the last
                            ' chosen day passes: with a range ending on day 5, a punch on day 5 at
                            ' 23:59 is included because its date equals day 5.
                            If vFECHA_HORA >= vFecha_desde AndAlso vFECHA_HORA.Date <= vFecha_hasta Then
                                vRENGLONES += 1

                                dsFICHADAD.FICHADAS.AddFICHADASRow(dsFICHADAD.FICHADAS.NewFICHADASRow)

                                dsFICHADAD.FICHADAS(vRENGLONES - 1).LEGAJO = sLEGAJO
                                dsFICHADAD.FICHADAS(vRENGLONES - 1).FECHA_HORA = vFECHA_HORA

                                ' Code "15" becomes type 1 and "1" type 2; any other code, or a
                                ' line with fewer than five fields, gets 0. A line
                                ' "12<tab>date-time<tab>a<tab>b<tab>15" is stored as type 1.
                                If vCOLUMNAS.Length > 4 Then 'columna ["código de atención"] "15" es una entrada "1" es una salida
                                    Dim sTIPO_FICHADA As String = vCOLUMNAS(4).Trim()
                                    Select Case sTIPO_FICHADA
                                        Case "15"
                                            dsFICHADAD.FICHADAS(vRENGLONES - 1).TIPO_FICHADA = 1 'ENTRADA
                                        Case "1"
                                            dsFICHADAD.FICHADAS(vRENGLONES - 1).TIPO_FICHADA = 2 'SALIDA
                                        Case Else
                                            dsFICHADAD.FICHADAS(vRENGLONES - 1).TIPO_FICHADA = 0 'FLOJO
                                    End Select
                                Else
                                    dsFICHADAD.FICHADAS(vRENGLONES - 1).TIPO_FICHADA = 0 'SIN TIPO DE FICHADA
                                End If

                                ' vKO counts the rows not yet stored and is the number offered in
                                ' the save prompt below.
                                If Melrilia_Datos_TP.oMOVIMIENTOS_FICHADAS.EXISTE(sLEGAJO, vFECHA_HORA) = False Then
                                    vKO += 1
                                    dsFICHADAD.FICHADAS(vRENGLONES - 1).EXISTE = False
                                Else
                                    dsFICHADAD.FICHADAS(vRENGLONES - 1).EXISTE = True
                                End If
                            End If

                        Catch ex As Exception
                            vERRORES += 1

                            dsFICHADAD.ERRORES.AddERRORESRow(dsFICHADAD.ERRORES.NewERRORESRow)
                            dsFICHADAD.ERRORES.Item(vERRORES - 1).RENGLON = vRENGLON
                            dsFICHADAD.ERRORES.Item(vERRORES - 1).BUFFER = vBUFFER
                            dsFICHADAD.ERRORES.Item(vERRORES - 1).DESCRIPCION_ERROR = ex.Message
                        End Try
                    Loop
                End Using

                Me.Cursor = Cursors.Default

                If vERRORES > 0 Then
                    MessageBox.Show("Se encontraron " & vERRORES & " errores.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

                If vKO > 0 Then
                    If MessageBox.Show("Desea agregar " & vKO & " registros ?", "ATENCION", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                        Me.Cursor = Cursors.WaitCursor

                        GrabarFichadas(dsFICHADAD)

                        Me.Cursor = Cursors.Default

                        MessageBox.Show("Los registros han sido grabados.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                Else
                    MessageBox.Show("No se encontraron fichadas nuevas..", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            End If
        End With

    End Sub
End Class
