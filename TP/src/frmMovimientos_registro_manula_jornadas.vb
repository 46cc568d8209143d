Imports Melrilia_Datos_TP

Public Class frmMovimientos_registro_manula_jornadas

    ''' <summary>
    ''' bsRegistros sits between dtRegistros and the grid dg; sorting, Find and removals go through
    ''' it so the grid follows the table.
    ''' </summary>
    Dim bsRegistros As New BindingSource
    ''' <summary>
    ''' dtRegistros is the single in-memory table behind the grid. Filters clear and refill it, and
    ''' new or modified records are imported into it, so its columns must stay those produced by
    ''' MOVIMIENTOS_JORNADAS_SQL.
    ''' </summary>
    Dim dtRegistros As New DataTable
    ''' <summary>
    ''' Every load starts from this query and appends its own WHERE clause. It adds LEGAJO_FECHA,
    ''' the legajo followed by FECHA in style 112 (yyyymmdd), so legajo "0042" gives "0042" plus
    ''' eight date digits. Find uses this value later. NOMBRE and the weekday columns come from LEFT
    ''' JOINs, so a row with no matching legajo or day type still shows, with nulls. DATEPART(dw)
    ''' numbers the weekday according to the server's DATEFIRST setting, and that number is matched
    ''' against TIPOS_DIA_SEMANA.TIPO.
    ''' </summary>
    Dim MOVIMIENTOS_JORNADAS_SQL As String = "SELECT MOVIMIENTOS_JORNADAS.*" & _
        ", MOVIMIENTOS_JORNADAS.LEGAJO + CONVERT(NVARCHAR, MOVIMIENTOS_JORNADAS.FECHA, 112) AS LEGAJO_FECHA" & _
        ", TABLA_LEGAJOS.NOMBRE AS NOMBRE" & _
        ", DATEPART(dw, MOVIMIENTOS_JORNADAS.FECHA) AS DIA_SEMANA" & _
        ", LEFT(TIPOS_DIA_SEMANA.DESCRIPCION, 2) AS DESCRIPCION_DIA_SEMANA" & _
        " FROM ((MOVIMIENTOS_JORNADAS" & _
        " LEFT JOIN TABLA_LEGAJOS ON TABLA_LEGAJOS.LEGAJO = MOVIMIENTOS_JORNADAS.LEGAJO)" & _
        " LEFT JOIN TIPOS_DIA_SEMANA ON TIPOS_DIA_SEMANA.TIPO = DATEPART(dw, MOVIMIENTOS_JORNADAS.FECHA))"

    Private Sub frmMovimientos_registro_manula_jornadas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'tomo estructura de tabla
        Dim sql As String = MOVIMIENTOS_JORNADAS_SQL & " WHERE 1 = 0"
        ' WHERE 1 = 0 returns no rows, so Fill only creates the base query's columns in
        ' dtRegistros; the grid stays empty until a filter or search fills it.
        Using da As New SqlClient.SqlDataAdapter(sql, CADENA_CONEXION_SQLSERVER)
            da.Fill(dtRegistros)
        End Using

        bsRegistros.DataSource = dtRegistros
        ' Sorting by LEGAJO then FECHA keeps the grid ordered even though ImportRow appends rows
        ' at the end of the table.
        bsRegistros.Sort = "LEGAJO, FECHA"
        ' Grid columns come from the designer and are read by name (dgcLegajo, dgcFecha), so
        ' columns are not generated from the table.
        dg.AutoGenerateColumns = False
        dg.DataSource = bsRegistros

        Me.WindowState = FormWindowState.Maximized

    End Sub

    Private Sub SalirToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Shows the entry dialog and inserts its values in a transaction. It then re-reads the new row
    ''' through the base query, so the joined columns are filled before the row reaches the grid.
    ''' </summary>
    Private Sub NuevasToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NuevoToolStripButton1.Click

        Dim frm As frmMovimientos_jornadas_grabar = frmMovimientos_jornadas_grabar
        Dim da As SqlClient.SqlDataAdapter
        Dim dt As DataTable
        Dim oTR As SqlClient.SqlTransaction

        frm.ShowDialog()
        ' The dialog's CANCELADO flag decides whether anything is saved; on cancel the dialog is
        ' disposed and the database is not touched.
        If frm.CANCELADO Then
            frm.Dispose()
            frm = Nothing
            Exit Sub
        End If

        Using cn As New SqlClient.SqlConnection(CADENA_CONEXION_SQLSERVER)
            cn.Open()
            oTR = cn.BeginTransaction

            ' The text boxes are parsed with the current culture. A value that does not parse
            ' throws before Commit, and the transaction is then never committed.
            oMOVIMIENTOS_JORNADAS.INSERT(oTR, frm.txtLegajo.Text, Date.Parse(frm.txtFecha.Text), _
                        frm.txtDescripcion.Text, _
                        Decimal.Parse(frm.txtHoras_normales.Text), _
                        Decimal.Parse(frm.txtHoras_simples.Text), _
                        Decimal.Parse(frm.txtHoras_50.Text), _
                        Decimal.Parse(frm.txtHoras_100.Text), frm.txtObservaciones.Text)

            oTR.Commit()

            ' After Commit the row is read back by legajo and date, with the date passed as a
            ' yyyyMMdd string.
            da = New SqlClient.SqlDataAdapter(MOVIMIENTOS_JORNADAS_SQL & " WHERE MOVIMIENTOS_JORNADAS.LEGAJO = @LEGAJO AND FECHA = @FECHA", cn)
            Try
                da.SelectCommand.Parameters.AddWithValue("@LEGAJO", frm.txtLegajo.Text)
                da.SelectCommand.Parameters.AddWithValue("@FECHA", Date.Parse(frm.txtFecha.Text).ToString("yyyyMMdd"))
                dt = New DataTable
                da.Fill(dt)
                ' Row 0 is taken as the record just written; ImportRow copies it, values included,
                ' into dtRegistros.
                dtRegistros.ImportRow(dt.Rows(0))
                ' Find searches the LEGAJO_FECHA column for legajo plus date digits, the same key
                ' the query builds, and moves the grid's current row to the new record.
                bsRegistros.Position = bsRegistros.Find("LEGAJO_FECHA", frm.txtLegajo.Text & Date.Parse(frm.txtFecha.Text).ToString("yyyMMdd"))
            Finally
                If da IsNot Nothing Then
                    da.Dispose()
                End If
            End Try
        End Using

        MessageBox.Show("Registros grabados.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)

        frm.Dispose()
        frm = Nothing

    End Sub

    ''' <summary>
    ''' Loads the stored record into the dialog with legajo and date locked. After confirmation it
    ''' removes the grid row, runs the update, and re-imports the fresh row from the database.
    ''' </summary>
    Private Sub ModificarToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModificarToolStripButton2.Click

        Dim Legajo As String
        Dim Fecha As Date
        Dim tmp As String
        Dim dr As SqlClient.SqlDataReader
        Dim da As SqlClient.SqlDataAdapter
        Dim dt As DataTable


        ' CurrentRow is Nothing when the grid is empty or nothing is focused.
        If dg.CurrentRow Is Nothing Then
            MessageBox.Show("Seleccione un registro.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Legajo = dg.CurrentRow.Cells("dgcLegajo").Value.ToString
        ' The cell value is converted to Date, and tmp keeps it as yyyyMMdd for the query
        ' parameter.
        Fecha = dg.CurrentRow.Cells("dgcFecha").Value
        tmp = Fecha.ToString("yyyyMMdd")


        Dim frm As frmMovimientos_jornadas_grabar = frmMovimientos_jornadas_grabar


        Using cn As New SqlClient.SqlConnection(CADENA_CONEXION_SQLSERVER)
            cn.Open()
            ' Only the stored columns are needed to fill the dialog, so the table is read directly
            ' instead of through the base query.
            Using cmd As New SqlClient.SqlCommand("SELECT * FROM MOVIMIENTOS_JORNADAS WHERE LEGAJO = @LEGAJO AND FECHA = @FECHA", cn)
                cmd.Parameters.AddWithValue("@LEGAJO", Legajo)
                cmd.Parameters.AddWithValue("@FECHA", tmp)

                dr = cmd.ExecuteReader
                ' If no row matches, the reader is closed and the method exits before the dialog
                ' is shown; the Using blocks close the command and connection.
                If Not dr.Read() Then
                    dr.Close()
                    MessageBox.Show("No se encontró el registro.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                frm.txtLegajo.Text = dr("LEGAJO").ToString
                ' The date goes into the dialog as dd/MM/yyyy text and is read back with
                ' Date.Parse after editing.
                frm.txtFecha.Text = Format(dr("FECHA"), "dd/MM/yyyy")
                frm.txtDescripcion.Text = dr("DESCRIPCION_HORARIO").ToString
                frm.txtHoras_normales.Text = dr("HORAS_N").ToString
                frm.txtHoras_simples.Text = dr("HORAS_S").ToString
                frm.txtHoras_50.Text = dr("HORAS_50").ToString
                frm.txtHoras_100.Text = dr("HORAS_100").ToString
                frm.txtObservaciones.Text = dr("OBSERVACIONES").ToString

                dr.Close()

                ' Legajo and date are the key used in the UPDATE and the re-read, so locking them
                ' keeps both aimed at the record that was loaded.
                frm.txtLegajo.Enabled = False
                frm.txtFecha.Enabled = False

            End Using
        End Using


        frm.ShowDialog()

        If frm.CANCELADO Then
            frm.Dispose()
            frm = Nothing
            Exit Sub
        End If


        ' The current row is removed before saving; the re-read row imported below takes its
        ' place, so the record is not listed twice.
        bsRegistros.RemoveCurrent()

        'actualiza en db

        Using cn As New SqlClient.SqlConnection(CADENA_CONEXION_SQLSERVER)
            cn.Open()

            Dim oTR As SqlClient.SqlTransaction
            oTR = cn.BeginTransaction

            ' Same parsing as in the insert: a value that fails to parse throws before Commit.
            oMOVIMIENTOS_JORNADAS.UPDATE(oTR, frm.txtLegajo.Text, Date.Parse(frm.txtFecha.Text), frm.txtDescripcion.Text, Decimal.Parse(frm.txtHoras_normales.Text), Decimal.Parse(frm.txtHoras_simples.Text), Decimal.Parse(frm.txtHoras_50.Text), Decimal.Parse(frm.txtHoras_100.Text), frm.txtObservaciones.Text)

            oTR.Commit()

            da = New SqlClient.SqlDataAdapter(MOVIMIENTOS_JORNADAS_SQL & " WHERE MOVIMIENTOS_JORNADAS.LEGAJO = @LEGAJO AND FECHA = @FECHA", cn)
            Try
                da.SelectCommand.Parameters.AddWithValue("@LEGAJO", frm.txtLegajo.Text)
                da.SelectCommand.Parameters.AddWithValue("@FECHA", Date.Parse(frm.txtFecha.Text).ToString("yyyyMMdd"))
                dt = New DataTable
                da.Fill(dt)

                ' As in the insert, row 0 of the re-read is the updated record with fresh joined
                ' columns.
                dtRegistros.ImportRow(dt.Rows(0))

                bsRegistros.Position = bsRegistros.Find("LEGAJO_FECHA", frm.txtLegajo.Text & Date.Parse(frm.txtFecha.Text).ToString("yyyMMdd"))
            Finally
                If da IsNot Nothing Then
                    da.Dispose()
                End If
            End Try

            MessageBox.Show("Registro grabado.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Using


        frm.Dispose()
        frm = Nothing

    End Sub

    ''' <summary>
    ''' Deletes every selected grid row in one transaction, then removes those same rows from the
    ''' binding source.
    ''' </summary>
    Private Sub BorrarToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BorrarToolStripButton3.Click

        If dg.CurrentRow Is Nothing Then
            MessageBox.Show("Seleccione un registro.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' With no selection, the current row is selected so the loop below always has at least one
        ' row.
        If dg.SelectedRows.Count = 0 Then
            dg.CurrentRow.Selected = True
        End If

        If MessageBox.Show("Está seguro que desea borrar los registros?", "ATENCION", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If


        ' These initial values are overwritten for each row in the loop.
        Dim _legajo As String = dg.CurrentRow.Cells("dgcLegajo").Value.ToString
        Dim _fecha As Date = dg.CurrentRow.Cells("dgcFecha").Value

        ' Rows are gathered in l and removed from bsRegistros only after Commit, so a failing
        ' DELETE leaves the grid unchanged.
        Dim l As New List(Of DataGridViewRow)

        Using cn As New SqlClient.SqlConnection(CADENA_CONEXION_SQLSERVER)
            cn.Open()
            Dim tr As SqlClient.SqlTransaction = cn.BeginTransaction
            For Each dr As DataGridViewRow In dg.SelectedRows
                _legajo = dr.Cells("dgcLegajo").Value.ToString
                _fecha = CDate(dr.Cells("dgcFecha").Value)
                ' Each row is deleted by legajo and date, the same key used by insert and update.
                oMOVIMIENTOS_JORNADAS.DELETE(tr, _legajo, _fecha)
                l.Add(dr)
            Next
            tr.Commit()
        End Using

        For Each dr As DataGridViewRow In l
            ' DataBoundItem is the row view behind the grid row, which is the item the binding
            ' source holds.
            bsRegistros.Remove(dr.DataBoundItem)
        Next
        totaliza()

        MessageBox.Show("Los registros han sido borrados.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    ''' <summary>
    ''' Replaces the grid contents with the records dated today.
    ''' </summary>
    Private Sub FiltroHoyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FiltroHoyToolStripMenuItem.Click

        Dim sql As String

        ' Clearing first makes each filter replace the grid contents instead of adding to them.
        dtRegistros.Rows.Clear()
        Using cn As New SqlClient.SqlConnection(CADENA_CONEXION_SQLSERVER)
            cn.Open()
            ' The date is embedded as an unseparated yyyyMMdd literal, a format SQL Server reads
            ' the same under any language setting.
            sql = MOVIMIENTOS_JORNADAS_SQL & " WHERE MOVIMIENTOS_JORNADAS.FECHA = '" & Format(Date.Today, "yyyyMMdd") & "'"
            Using da As New SqlClient.SqlDataAdapter(sql, cn)
                da.Fill(dtRegistros)
                totaliza()
                If dg.Rows.Count = 0 Then
                    MessageBox.Show("No se encontraron registros.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End Using
        End Using

    End Sub

    ''' <summary>
    ''' Replaces the grid contents with the records of the current Sunday-to-Saturday week.
    ''' </summary>
    Private Sub FiltroEstaSemanaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FiltroEstaSemanaToolStripMenuItem.Click

        Dim sql As String

        dtRegistros.Rows.Clear()
        Using cn As New SqlClient.SqlConnection(CADENA_CONEXION_SQLSERVER)
            cn.Open()
            ' Now.DayOfWeek is 0 on Sunday, so Day - DayOfWeek is that week's Sunday and +6 its
            ' Saturday. DateSerial rolls days outside the month into the next or previous month:
            ' on a Tuesday the 2nd, Sunday is day 0, the last day of the previous month.
            sql = MOVIMIENTOS_JORNADAS_SQL & " WHERE MOVIMIENTOS_JORNADAS.FECHA >= '" & Format(DateSerial(Now.Date.Year, Now.Date.Month, Now.Date.Day - Now.DayOfWeek), "yyyyMMdd") & "'" & _
                                           " AND MOVIMIENTOS_JORNADAS.FECHA <= '" & Format(DateSerial(Now.Date.Year, Now.Date.Month, Now.Date.Day - Now.DayOfWeek + 6), "yyyyMMdd") & "'"
            Using da As New SqlClient.SqlDataAdapter(sql, cn)
                dtRegistros.Rows.Clear()
                da.Fill(dtRegistros)
                totaliza()
                If dg.Rows.Count = 0 Then
                    MessageBox.Show("No se encontraron registros.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End Using
        End Using

    End Sub

    ''' <summary>
    ''' Replaces the grid contents with the records of the current month.
    ''' </summary>
    Private Sub FiltroEsteMesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FiltroEsteMesToolStripMenuItem.Click

        Dim sql As String

        dtRegistros.Rows.Clear()
        Using cn As New SqlClient.SqlConnection(CADENA_CONEXION_SQLSERVER)
            cn.Open()
            ' Day 0 of the next month is the last day of this month, so February ends on the 28th
            ' or 29th as the year requires. In December, month 13 rolls into January of the next
            ' year, so the range still ends on the 31st.
            sql = MOVIMIENTOS_JORNADAS_SQL & " WHERE MOVIMIENTOS_JORNADAS.FECHA >= '" & Format(DateSerial(Now.Date.Year, Now.Date.Month, 1), "yyyyMMdd") & "'" & _
                                           " AND MOVIMIENTOS_JORNADAS.FECHA <= '" & Format(DateSerial(Now.Date.Year, Now.Date.Month + 1, 0), "yyyyMMdd") & "'"
            Using da As New SqlClient.SqlDataAdapter(sql, cn)
                dtRegistros.Rows.Clear()
                da.Fill(dtRegistros)
                totaliza()
                If dg.Rows.Count = 0 Then
                    MessageBox.Show("No se encontraron registros.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End Using
        End Using

    End Sub

    ''' <summary>
    ''' Replaces the grid contents with the records of the current calendar year.
    ''' </summary>
    Private Sub FiltroEsteAñoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FiltroEsteAñoToolStripMenuItem.Click

        Dim sql As String

        dtRegistros.Rows.Clear()
        Using cn As New SqlClient.SqlConnection(CADENA_CONEXION_SQLSERVER)
            cn.Open()
            sql = MOVIMIENTOS_JORNADAS_SQL & " WHERE MOVIMIENTOS_JORNADAS.FECHA >= '" & Format(DateSerial(Now.Date.Year, 1, 1), "yyyyMMdd") & "'" & _
                                           " AND MOVIMIENTOS_JORNADAS.FECHA <= '" & Format(DateSerial(Now.Date.Year, 12, 31), "yyyyMMdd") & "'"
            Using da As New SqlClient.SqlDataAdapter(sql, cn)
                dtRegistros.Rows.Clear()
                da.Fill(dtRegistros)
                totaliza()
                If dg.Rows.Count = 0 Then
                    MessageBox.Show("No se encontraron registros.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End Using
        End Using

    End Sub

    ''' <summary>
    ''' Counts the rows the grid shows after binding; it is called after each fill and after deletes
    ''' so the status label matches the grid.
    ''' </summary>
    Private Sub totaliza()
        RegistrosToolStripStatusLabel.Text = "REGISTROS: " & dg.Rows.Count.ToString
    End Sub

    ''' <summary>
    ''' Gets a condition from the search dialog and loads the matching records. frm.Where is
    ''' appended after WHERE as is, so it must be a complete condition over the base query's tables.
    ''' </summary>
    Private Sub BuscarParametrizadoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuscarParametrizadoToolStripMenuItem.Click

        Dim frm As frmBuscar_movimientos_jornadas = frmBuscar_movimientos_jornadas

        frm.ShowDialog()
        ' On cancel the search dialog is disposed and the current grid contents stay as they were.
        If frm.cancelado Then
            frm.Dispose()
            frm = Nothing
            Exit Sub
        End If

        Dim sql As String

        ' Rows are cleared before the new search so the results replace the previous list.
        dtRegistros.Rows.Clear()
        Using cn As New SqlClient.SqlConnection(CADENA_CONEXION_SQLSERVER)
            cn.Open()
            sql = MOVIMIENTOS_JORNADAS_SQL & " WHERE " & frm.Where
            Using da As New SqlClient.SqlDataAdapter(sql, cn)
                dtRegistros.Rows.Clear()
                da.Fill(dtRegistros)
                totaliza()
                If dg.Rows.Count = 0 Then
                    MessageBox.Show("No se encontraron registros.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End Using
        End Using

        ' The dialog is disposed only after its Where text has been used in the query.
        frm.Dispose()
        frm = Nothing

    End Sub

    ''' <summary>
    ''' Closes the form; unsaved dialogs do not exist at this point, since every save commits
    ''' immediately.
    ''' </summary>
    Private Sub SalirToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalirToolStripButton2.Click
        Me.Close()
    End Sub
End Class
