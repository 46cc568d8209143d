Imports Melrilia_Datos_TP.mTipos
Imports Melrilia_Datos_TP.Module1
Imports Melrilia_Datos_TP.oTABLA_LEGAJOS
Imports System.Data.SqlClient
Imports System.IO


''' <summary>
''' Maintains legajo records shown in a grid. Active rows are loaded from SQL Server into one
''' DataTable, which reaches the grid through a BindingSource. Create, edit and delete go through a
''' dialog plus oTABLA_LEGAJOS calls, and each write is committed in its own transaction. After
''' every database write the form patches or refills dtRegistros instead of rebinding, relying on
''' the primary key set at load to find and merge rows; TOTALIZA then refreshes the count label. The
''' form also bulk-imports legajos from a fixed-width text file, sets the ACTIVO flag on every row,
''' filters through a search dialog, and generates day-by-day calendars for the selected legajos.
''' </summary>
Public Class frmArchivos_tabla_legajos

    ''' <summary>
    ''' Sits between dtRegistros and the grid, so sorting and Find work on the view while the
    ''' handlers edit the table underneath.
    ''' </summary>
    Private bsRegistros As New BindingSource()
    ''' <summary>
    ''' The single local copy of the shown rows; every handler modifies this same instance, so the
    ''' grid follows without being rebound.
    ''' </summary>
    Private dtRegistros As New DataTable()

    Private Sub frmArchivos_tabla_legajos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Me.WindowState = FormWindowState.Maximized

        Using CN As New SqlConnection(CADENA_CONEXION_SQLSERVER)
            ' The filter is appended with " WHERE", so oTABLA_LEGAJOS.SQL must not carry a WHERE
            ' clause of its own; the same holds for every other append in this form.
            Dim SQL As String = oTABLA_LEGAJOS.SQL & " WHERE ACTIVO = 1"
            Using DAP As New SqlDataAdapter(SQL, CN)
                DAP.Fill(dtRegistros)

                ' The key on legajo is what lets Rows.Find work in the delete handler, and it
                ' makes later Fill calls into this table refresh rows with a matching legajo
                ' instead of adding second copies.
                dtRegistros.PrimaryKey = New DataColumn() {dtRegistros.Columns("legajo")}
            End Using
        End Using
        Me.bsRegistros.DataSource = dtRegistros

        ' Sorting happens in the view, so rows imported later land in name order rather than at
        ' the end.
        bsRegistros.Sort = "NOMBRE"

        ' With autogeneration off, only the designer columns show, such as dgcLegajo, which the
        ' other handlers read the legajo from.
        Me.dg.AutoGenerateColumns = False
        Me.dg.DataSource = Me.bsRegistros

        TOTALIZA()

    End Sub

    Private Sub NuevoToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NuevoToolStripButton.Click

        ' Uses the form's default instance; the Dispose at the end means the next click gets a
        ' fresh dialog.
        With frmArchivos_tabla_legajos_grabar

            .ShowDialog()

            ' When the dialog reports cancellation, nothing is written and the grid is untouched.
            If .CANCELADO = False Then

                Using CN As New SqlConnection(CADENA_CONEXION_SQLSERVER)
                    CN.Open()

                    Dim TIPO_HORARIO As mTipos.TiposHorarioENUM
                    ' With no horario chosen the combo yields DBNull, so the type falls back to
                    ' NORMAL instead of failing the Byte cast.
                    If .txtTipo_horario.SelectedValue IsNot DBNull.Value Then
                        TIPO_HORARIO = CType(.txtTipo_horario.SelectedValue, Byte)
                    Else
                        TIPO_HORARIO = TiposHorarioENUM.NORMAL
                    End If

                    ' The transaction is passed to INSERT so the insert runs inside it; nothing is
                    ' persisted until Commit.
                    Dim TR As SqlTransaction = CN.BeginTransaction
                    oTABLA_LEGAJOS.INSERT(TR, .txtLegajo.Text, .txtNombre.Text, .txtNumero_documento.Text, CType(.txtTipo_sexo.SelectedValue, Byte), .chkContabilizar_horas_extras.Checked, .txtCodigo_area.SelectedValue.ToString, .txtCodigo_grupo.SelectedValue.ToString, .txtCodigo_reloj.SelectedValue, TIPO_HORARIO, .txtCodigo_convenio.SelectedValue, .chkExportar_novedades.Checked, .txtObservaciones.Text, .chkActivo.Checked)
                    TR.Commit()

                    ' Re-reading the saved row through the same base query gives it every column
                    ' the grid expects, including ones the dialog does not edit.
                    Using DAP As New SqlDataAdapter(oTABLA_LEGAJOS.SQL & " WHERE TABLA_LEGAJOS.LEGAJO = @LEGAJO", CN)
                        DAP.SelectCommand.Parameters.AddWithValue("@LEGAJO", .txtLegajo.Text)

                        Dim dt As New DataTable()
                        DAP.Fill(dt)

                        ' dt.Rows(0) assumes the committed insert is visible to this select under
                        ' the typed legajo.
                        dtRegistros.ImportRow(dt.Rows(0))
                        ' Find searches the sorted view, so the grid selects the new row wherever
                        ' the NOMBRE sort placed it.
                        bsRegistros.Position = bsRegistros.Find("LEGAJO", .txtLegajo.Text)

                        TOTALIZA()

                        MessageBox.Show("El registro ha sido grabado.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End Using
                End Using
            End If
            .Dispose()
            .Close()

        End With
    End Sub

    Private Sub ModificarToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModificarToolStripButton.Click

        If IsNothing(dg.CurrentRow) Then
            MessageBox.Show("Seleccione un registro.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' The legajo is read before the dialog opens and is handed to it through PARAMETRO_LEGAJO.
        Dim LEGAJO As String = dg.CurrentRow.Cells("dgcLegajo").Value.ToString()

        With frmArchivos_tabla_legajos_grabar

            .PARAMETRO_LEGAJO = LEGAJO

            .ShowDialog()

            If .CANCELADO = False Then

                .PARAMETRO_LEGAJO = LEGAJO

                Dim TIPO_HORARIO As mTipos.TiposHorarioENUM = CType(.txtTipo_horario.SelectedValue, Byte)

                Using CN As New SqlConnection(CADENA_CONEXION_SQLSERVER)
                    CN.Open()

                    Dim TR As SqlTransaction = CN.BeginTransaction
                    oTABLA_LEGAJOS.UPDATE(TR, .txtLegajo.Text, .txtNombre.Text, .txtNumero_documento.Text, CType(.txtTipo_sexo.SelectedValue, Byte), .chkContabilizar_horas_extras.Checked, .txtCodigo_area.SelectedValue.ToString, .txtCodigo_grupo.SelectedValue.ToString, .txtCodigo_reloj.SelectedValue, TIPO_HORARIO, .txtCodigo_convenio.SelectedValue, .chkExportar_novedades.Checked, .txtObservaciones.Text, .chkActivo.Checked)
                    TR.Commit()

                    ' The stale row is deleted locally only after the commit, and the fresh copy
                    ' is imported below. If UPDATE throws first, the grid keeps showing the old
                    ' row.
                    CType(dg.CurrentRow.DataBoundItem, DataRowView).Delete()

                    Using DAP As New SqlDataAdapter(oTABLA_LEGAJOS.SQL & " WHERE TABLA_LEGAJOS.LEGAJO = @LEGAJO", CN)
                        DAP.SelectCommand.Parameters.AddWithValue("@LEGAJO", .txtLegajo.Text)

                        Dim dt As New DataTable()
                        DAP.Fill(dt)

                        dtRegistros.ImportRow(dt.Rows(0))
                        bsRegistros.Position = bsRegistros.Find("LEGAJO", .txtLegajo.Text)

                        TOTALIZA()

                        MessageBox.Show("El registro ha sido grabado.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)

                    End Using
                End Using

            End If
            .Dispose()
            .Close()

        End With

    End Sub

    Private Sub BorrarToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BorrarToolStripButton.Click

        If IsNothing(dg.CurrentRow) Then
            MessageBox.Show("No seleccionó el registro.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Dim LEGAJO As String = dg.CurrentRow.Cells("dgcLegajo").Value.ToString()

        ' Deletion is refused while licencia movements reference the legajo; this check runs
        ' before the user is asked to confirm.
        If oMOVIMIENTOS_LICENCIAS.EXISTE_LEGAJO(LEGAJO) = True Then
            MessageBox.Show("Existen registros del legajo en licencias." & vbNewLine & vbNewLine & _
                            "No podrá borrar a menos que elimine todos los registros vinculados.", _
                            "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' Button2 (No) is the default, and only an explicit No cancels.
        If MessageBox.Show("Ha seleccionado Borrar el registro. Está seguro?", "ATENCION", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.No Then

            Using CN As New SqlConnection(CADENA_CONEXION_SQLSERVER)
                CN.Open()
                Dim TR As SqlTransaction = CN.BeginTransaction

                ' The local row is removed only after Commit returns, so a failing DELETE leaves
                ' the grid unchanged.
                oTABLA_LEGAJOS.DELETE(TR, LEGAJO)

                TR.Commit()
            End Using

            ' Rows.Find depends on the primary key set in Load; removing the row from the table
            ' drops it from the grid through the binding.
            dtRegistros.Rows.Remove(dtRegistros.Rows.Find(dg.CurrentRow.Cells("dgcLegajo").Value))

            TOTALIZA()

            MessageBox.Show("El registro se ha borrado.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End If

    End Sub

    Private Sub SalirToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalirToolStripButton.Click

        ' The toolbar exit reuses the button handler, so both paths close the form the same way.
        cmdSalir_Click(sender, e)

    End Sub

    Private Sub cmdSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalir.Click

        Me.Close()

    End Sub

    Private Sub TOTALIZA()

        ' Counts grid rows rather than table rows, so the label reflects what the grid currently
        ' shows.
        Me.RegistrosToolStripStatusLabel.Text = Me.dg.Rows.Count.ToString()

    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportarToolStripButton1.Click
        Dim OFD As New OpenFileDialog()
        Try
            ' The dialog result is not checked; an empty FileName below is what signals that
            ' nothing was picked.
            OFD.ShowDialog()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        If OFD.FileName = "" Then Exit Sub


        Dim READER As StreamReader
        Dim RENGLON As String
        Dim EN_OK As Integer
        Dim EN_ERROR As Integer

        Cursor = Cursors.WaitCursor

        READER = New StreamReader(OFD.FileName)

        EN_OK = 0
        EN_ERROR = 0

        ' Collects parsed lines in two tables, LEGAJOS for new legajos and ERRORES for ones
        ' already in the database; nothing reaches the database until Grabar.
        Dim ds As New DataSetIMPORTAR_LEGAJOS

        Do
            Dim LEGAJO As String
            Dim NOMBRE As String
            Dim NUMERO_DOCUMENTO As String
            Dim SEXO As String
            Dim CODIGO_GRUPO As String

            ' Because the test sits at Loop Until, the body runs once even for an empty file;
            ' ReadLine then returns Nothing, and Substring throws into the Catch.
            RENGLON = READER.ReadLine

            Try

                ' Fixed-width record: legajo in columns 0-11, nombre 12-61, documento 62-72, sexo
                ' 73, grupo 74-83. A line shorter than 84 characters throws
                ' ArgumentOutOfRangeException, which lands in the Catch.
                LEGAJO = RENGLON.Substring(0, 12).ToString().Trim
                NOMBRE = RENGLON.Substring(12, 50).ToString().Trim
                NUMERO_DOCUMENTO = RENGLON.Substring(62, 11).Trim
                SEXO = RENGLON.Substring(73, 1).Trim
                CODIGO_GRUPO = RENGLON.Substring(74, 10).Trim

                'verifico que el grupo exista si no lo dejo vacio
                If oTABLA_GRUPOS.EXISTE(CODIGO_GRUPO) = False Then
                    CODIGO_GRUPO = ""
                End If

                '   me fijo si no figura en la tabla de legajos.. lo paso.
                If oTABLA_LEGAJOS.EXISTE(LEGAJO) = False Then
                    ' Parsing happens before the counter moves, so a line whose sex column is
                    ' blank or not a number, such as "M", throws without being counted.
                    Dim TIPO_SEXO As Byte = Byte.Parse(SEXO)
                    ' EN_OK doubles as a row index: after the third accepted line it is 3, and the
                    ' row just added sits at index 2.
                    EN_OK = EN_OK + 1

                    ds.LEGAJOS.AddLEGAJOSRow(ds.LEGAJOS.NewLEGAJOSRow)
                    ds.LEGAJOS(EN_OK - 1).LEGAJO = LEGAJO
                    ds.LEGAJOS(EN_OK - 1).NOMBRE = NOMBRE
                    ds.LEGAJOS(EN_OK - 1).NUMERO_DOCUMENTO = NUMERO_DOCUMENTO
                    ds.LEGAJOS(EN_OK - 1).TIPO_SEXO = TIPO_SEXO
                    ds.LEGAJOS(EN_OK - 1).CODIGO_GRUPO = CODIGO_GRUPO
                Else
                    ' EN_ERROR indexes ERRORES the same way EN_OK indexes LEGAJOS.
                    EN_ERROR += 1

                    ds.ERRORES.AddERRORESRow(ds.ERRORES.NewERRORESRow)
                    ds.ERRORES(EN_ERROR - 1).LEGAJO = LEGAJO
                    ds.ERRORES(EN_ERROR - 1).NOMBRE = NOMBRE
                    ds.ERRORES(EN_ERROR - 1).NUMERO_DOCUMENTO = NUMERO_DOCUMENTO
                    ds.ERRORES(EN_ERROR - 1).CODIGO_GRUPO = CODIGO_GRUPO
                    ds.ERRORES(EN_ERROR - 1).DESCRIPCION_ERROR = "REGISTRO EXISTENTE"
                End If
            Catch ex As Exception
                ' No is the default. Choosing it stops reading, but the rows collected so far are
                ' still offered for saving below.
                If MessageBox.Show(ex.Message & vbNewLine & vbNewLine & "Ignorar y continuar?", "ATENCION", MessageBoxButtons.YesNo, MessageBoxIcon.Error, MessageBoxDefaultButton.Button2) = DialogResult.No Then
                    Exit Do
                End If
            End Try
        Loop Until READER.EndOfStream
        READER.Close()

        Me.Cursor = Cursors.Default

        If EN_ERROR > 0 Then
            MessageBox.Show("Se encontraron " & EN_ERROR & " duplicados que serán importados.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

        If EN_OK > 0 Then
            If MessageBox.Show("Desea agregar " & EN_OK & " registros?", "ATENCION", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then

                Me.Cursor = Cursors.WaitCursor

                ' Grabar commits the whole batch first; the refill then relies on the primary key,
                ' refreshing legajos already loaded and adding the new active ones.
                Grabar(ds)
                Using CN As New SqlConnection(CADENA_CONEXION_SQLSERVER)
                    Dim SQL As String = oTABLA_LEGAJOS.SQL & " WHERE ACTIVO = 1"
                    Using DAP As New SqlDataAdapter(SQL, CN)
                        DAP.Fill(dtRegistros)
                    End Using
                End Using

                TOTALIZA()

                Me.Cursor = Cursors.Default

                MessageBox.Show("Los registros han sido grabados.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Else
            MessageBox.Show("No se encontraron fichadas nuevas..", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

    End Sub

    ''' <summary>
    ''' One connection and one transaction cover the whole batch. If any INSERT throws, Commit is
    ''' never reached and the disposed connection discards the uncommitted work, so none of the
    ''' batch is kept.
    ''' </summary>
    Private Sub Grabar(ByVal ds As DataSetIMPORTAR_LEGAJOS)
        Using CN As New SqlConnection(CADENA_CONEXION_SQLSERVER)
            CN.Open()
            Dim TR As SqlTransaction = CN.BeginTransaction
            For Each R As DataSetIMPORTAR_LEGAJOS.LEGAJOSRow In ds.LEGAJOS.Rows
                ' Values the file lacks are fixed here: overtime counting, export and activo are
                ' true, horario is NORMAL and observaciones is empty. Reloj and convenio get
                ' literal constants.
                oTABLA_LEGAJOS.INSERT(TR, R.LEGAJO, R.NOMBRE, R.NUMERO_DOCUMENTO, CType(R.TIPO_SEXO, mTipos.TiposSexoENUM), True, R.CODIGO_AREA, R.CODIGO_GRUPO, -32768, mTipos.TiposHorarioENUM.NORMAL, 1, True, "", True)
            Next
            TR.Commit()
        End Using
    End Sub

    Private Sub TodosInactivosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TodosInactivosToolStripMenuItem.Click

        If MessageBox.Show("Está seguro que desea desactivar todos los registros?", "ATENCION", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.No Then
            Using CN As New SqlConnection(CADENA_CONEXION_SQLSERVER)
                CN.Open()

                ' A single statement with no WHERE, so it affects every legajo and needs no
                ' transaction.
                Using cmd As New SqlCommand("UPDATE TABLA_LEGAJOS SET ACTIVO = 0", CN)
                    cmd.ExecuteNonQuery()
                End Using
            End Using

            ' The table is not cleared and the query has no ACTIVO filter. Fill with the key
            ' refreshes the loaded rows to their new flag and appends the rest.
            Using CN As New SqlConnection(CADENA_CONEXION_SQLSERVER)

                Dim SQL As String = oTABLA_LEGAJOS.SQL
                Using DAP As New SqlDataAdapter(SQL, CN)
                    DAP.Fill(dtRegistros)
                End Using
            End Using

            MessageBox.Show("Proceso concluido.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

    Private Sub TodosActivosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TodosActivosToolStripMenuItem.Click
        If MessageBox.Show("Está seguro que desea activar todos los registros?", "ATENCION", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.No Then
            Using CN As New SqlConnection(CADENA_CONEXION_SQLSERVER)
                CN.Open()

                Using CMD As New SqlCommand("UPDATE TABLA_LEGAJOS SET ACTIVO = 1", CN)
                    CMD.ExecuteNonQuery()
                End Using
            End Using

            ' Clearing first makes the table hold exactly what the unfiltered query returns.
            dtRegistros.Rows.Clear()

            Using CN As New SqlConnection(CADENA_CONEXION_SQLSERVER)

                Dim SQL As String = oTABLA_LEGAJOS.SQL
                Using DAP As New SqlDataAdapter(SQL, CN)
                    DAP.Fill(dtRegistros)
                End Using

            End Using

            MessageBox.Show("Proceso concluido.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub BuscarToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuscarToolStripButton2.Click

        ' Uses the search form's default instance, with the active-only option preselected.
        Dim f As frmBuscarLegajos1 = frmBuscarLegajos1
        f.chkActivos.Checked = True

        f.ShowDialog()

        If Not f.CANCELADO Then

            dtRegistros.Rows.Clear()

            ' SQL_WHERE is concatenated as raw text, so the search form must supply a complete
            ' condition.
            Dim SQL As String = oTABLA_LEGAJOS.SQL & " WHERE " & f.SQL_WHERE
            ' This adapter overload takes the connection string and opens and closes its own
            ' connection.
            Using da As New SqlDataAdapter(SQL, CADENA_CONEXION_SQLSERVER)
                da.Fill(dtRegistros)
            End Using

            TOTALIZA()
        End If

        f.Dispose()
        f = Nothing

    End Sub

    Private Sub EstablecerCalendarioToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GrabarCalendarioToolStripMenuItem1.Click
        ' With no explicit selection, the current row is selected so the loop below runs for that
        ' single legajo.
        If dg.SelectedRows.Count = 0 Then
            If dg.CurrentRow Is Nothing Then
                MostrarError("Seleccione los legajos.", "ARCHIVOS > LEGAJOS > Establecer calendario.", "")
                Exit Sub
            Else
                dg.CurrentRow.Selected = True
            End If
        End If

        PVToolStripProgressBar1.Visible = True
        PVToolStripProgressBar1.Minimum = 0
        ' The maximum equals the number of legajos processed; Value advances by one per legajo.
        PVToolStripProgressBar1.Maximum = dg.SelectedRows.Count

        With frmArchivos_legajos_calendario_generar

            .ShowDialog()

            If Not .CANCELADO Then
                If MessageBox.Show("Está seguro que quiere generar los registros para el período " & .txtFecha_desde.Text & " hasta " & .txtFecha_hasta.Text & " para " & dg.SelectedRows.Count.ToString & "?", "ATENCION", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                    ' Indexes follow the numeric value of DayOfWeek, Sunday 0 through Saturday 6,
                    ' so GenerarCalendario can index the array directly.
                    Dim DIAS(6) As Boolean

                    DIAS(0) = .chkDomingo.Checked
                    DIAS(1) = .chkLunes.Checked
                    DIAS(2) = .chkMartes.Checked
                    DIAS(3) = .chkMiercoles.Checked
                    DIAS(4) = .chkJueves.Checked
                    DIAS(5) = .chkViernes.Checked
                    DIAS(6) = .chkSabado.Checked

                    Me.Cursor = Cursors.WaitCursor

                    Dim N As Integer = 0

                    For Each R As DataGridViewRow In dg.SelectedRows
                        ' Dates and horario code are parsed from dialog text. Each legajo commits
                        ' separately, so a later failure leaves the earlier legajos already
                        ' written.
                        GenerarCalendario(R.Cells(dgcLegajo.Name).Value.ToString(), Integer.Parse(.txtCodigo_horario.Text), _
                            DateTime.Parse(.txtFecha_desde.Text), DateTime.Parse(.txtFecha_hasta.Text), DIAS)

                        N += 1
                        PVToolStripProgressBar1.Value = N
                    Next

                    Me.Cursor = Me.DefaultCursor

                    MostrarInformacion("Los registros han sido grabados.", "ARCHIVOS > LEGAJOS > Calendarios")
                End If
            End If

            .Dispose()

        End With

        PVToolStripProgressBar1.Visible = False

    End Sub

    ''' <summary>
    ''' Rebuilds one legajo's calendar inside one transaction: it clears existing jornadas and
    ''' turnos within the range, then inserts a jornada for every date whose weekday is enabled.
    ''' </summary>
    Private Sub GenerarCalendario(ByVal legajo As String, ByVal codigo_horario As Integer, ByVal fecha_desde As DateTime, ByVal fecha_hasta As DateTime, ByVal dias() As Boolean)
        Using CN As New SqlConnection(CADENA_CONEXION_SQLSERVER)
            CN.Open()
            Dim TR As SqlTransaction = CN.BeginTransaction

            ' Both bounds are inclusive, so regenerating a range fully replaces it rather than
            ' adding to it.
            Using CMD As New SqlCommand("DELETE FROM TABLA_LEGAJOS_JORNADAS WHERE LEGAJO = @LEGAJO AND FECHA >= @FECHA_DESDE AND FECHA <= @FECHA_HASTA", TR.Connection, TR)
                CMD.Parameters.AddWithValue("@LEGAJO", legajo)
                CMD.Parameters.AddWithValue("@FECHA_DESDE", fecha_desde)
                CMD.Parameters.AddWithValue("@FECHA_HASTA", fecha_hasta)
                CMD.ExecuteNonQuery()
            End Using

            Using CMD As New SqlCommand("DELETE FROM TABLA_LEGAJOS_JORNADAS WHERE LEGAJO = @LEGAJO AND FECHA >= @FECHA_DESDE AND FECHA <= @FECHA_HASTA", TR.Connection, TR)
                CMD.Parameters.AddWithValue("@LEGAJO", legajo)
                CMD.Parameters.AddWithValue("@FECHA_DESDE", fecha_desde)
                CMD.Parameters.AddWithValue("@FECHA_HASTA", fecha_hasta)
                CMD.ExecuteNonQuery()
            End Using

            Using CMD As New SqlCommand("DELETE FROM TABLA_LEGAJOS_JORNADAS_TURNOS WHERE LEGAJO = @LEGAJO AND FECHA >= @FECHA_DESDE AND FECHA <= @FECHA_HASTA", TR.Connection, TR)
                CMD.Parameters.AddWithValue("@LEGAJO", legajo)
                CMD.Parameters.AddWithValue("@FECHA_DESDE", fecha_desde)
                CMD.Parameters.AddWithValue("@FECHA_HASTA", fecha_hasta)
                CMD.ExecuteNonQuery()
            End Using

            ' DateDiff counts whole days, and the loop includes both ends. For example, from the
            ' 1st to the 7th gives DIA 0 to 6, seven dates.
            For DIA As Long = 0 To DateDiff(DateInterval.Day, fecha_desde, fecha_hasta)
                Dim fecha As DateTime = fecha_desde.AddDays(DIA)

                ' A Monday has DayOfWeek 1, so it is kept only when dias(1), taken from chkLunes,
                ' is true.
                If dias(fecha.DayOfWeek) Then
                    ' The horario description is looked up again for every inserted day and stored
                    ' with the jornada.
                    oTABLA_LEGAJOS_JORNADAS.INSERT(TR, legajo, fecha, codigo_horario, oTABLA_HORARIOS.DESCRIPCION(codigo_horario))
                End If
            Next

            ' Committing after both the deletes and the inserts means a failure leaves this
            ' legajo's range as it was.
            TR.Commit()
        End Using
    End Sub

    Private Sub ModificarCalendarioToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModificarCalendarioToolStripMenuItem1.Click
        If dg.CurrentRow Is Nothing Then
            MostrarError("Seleccione los legajos.", "ARCHIVOS > LEGAJOS > Establecer calendario.", "")
            Exit Sub
        End If

        Dim legajo As String = dg.CurrentRow.Cells(dgcLegajo.Name).Value.ToString()

        With frmArchivos_legajos_calendario_editar
            ' The title shows the legajo's name, fetched from the database rather than from the
            ' grid.
            .Text = "CALENDARIO - LEGAJO: " & oTABLA_LEGAJOS.SELECT_NOMBRE(legajo)

            .PARAMETRO_LEGAJO = dg.CurrentRow.Cells(dgcLegajo.Name).Value.ToString()

            .ShowDialog()

            .Dispose()
        End With
    End Sub
End Class
