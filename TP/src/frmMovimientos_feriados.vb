' Lists MOVIMIENTOS_FERIADOS records in grid dg and lets the user add, modify and delete them. The
' constructor loads the current year into dtRegistros, which is bound to the grid through
' bsRegistros and sorted by FECHA. The filter menu items reuse that same table, clearing it and
' refilling it for another date range. New and modify open frmMovimientos_feriados_grabar, write
' through oMOVIMIENTOS_FERIADOS inside a transaction, then read the row back by date and import
' it. Every handler that changes the rows calls totaliza afterwards so the status label stays in
' step.
Imports System.Data.SqlClient
Imports Melrilia_Datos_TP

Public Class frmMovimientos_feriados
    ''' <summary>
    ''' Single table shared by every handler: filters refill it, and new or modify import rows into
    ''' it, so the grid always reflects its contents.
    ''' </summary>
    Dim dtRegistros As New DataTable
    ''' <summary>
    ''' Sits between dtRegistros and dg, and its current position decides which row RemoveCurrent
    ''' drops.
    ''' </summary>
    Dim bsRegistros As New BindingSource

    Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        Using sqlconn As New SqlClient.SqlConnection(CADENA_CONEXION_SQLSERVER)
            sqlconn.Open()

            ' Dates are compared as quoted yyyyMMdd text, so for year Y the range runs from Y0101
            ' to Y1231, both included.
            Dim Consulta = oMOVIMIENTOS_FERIADOS.CADENA_SELECT & " WHERE MOVIMIENTOS_FERIADOS.FECHA >= '" & Format(DateSerial(Date.Today.Year, 1, 1), "yyyyMMdd") & "' AND MOVIMIENTOS_FERIADOS.FECHA <= '" & Format(DateSerial(Date.Today.Year, 12, 31), "yyyyMMdd") & "'"
            Using sqlda As New SqlClient.SqlDataAdapter(Consulta, sqlconn)
                sqlda.Fill(dtRegistros)

                ' With a key on registro, ImportRow raises a ConstraintException for a registro
                ' that is already present, so the modify handler drops the edited row before it
                ' re-imports it.
                dtRegistros.PrimaryKey = New DataColumn() {dtRegistros.Columns("registro")}
                bsRegistros.DataSource = dtRegistros
                ' Keeping the view sorted by FECHA gives date order in the grid and lets
                ' Find("FECHA") locate an imported row.
                bsRegistros.Sort = "FECHA"

                ' Only the columns defined at design time, such as dgcFecha, are shown, not every
                ' column CADENA_SELECT returns.
                dg.AutoGenerateColumns = False


                dg.DataSource = bsRegistros

                ' totaliza counts grid rows, so it must run after dg is bound.
                Call totaliza()
            End Using
        End Using
    End Sub

    Private Sub FiltroHoyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FiltroHoyToolStripMenuItem.Click
        Using sqlconn As New SqlClient.SqlConnection(CADENA_CONEXION_SQLSERVER)
            sqlconn.Open()

            ' Equality on one date, so only today's records are shown.
            Dim Consulta = oMOVIMIENTOS_FERIADOS.CADENA_SELECT & " WHERE MOVIMIENTOS_FERIADOS.FECHA = '" & Format(Date.Today, "yyyyMMdd") & "'"
            Using sqlda As New SqlClient.SqlDataAdapter(Consulta, sqlconn)
                dtRegistros.Rows.Clear()
                sqlda.Fill(dtRegistros)
                Call totaliza()
                ' An empty result leaves the grid empty and also warns the user.
                If dg.Rows.Count = 0 Then
                    MessageBox.Show("No se encontraron registros.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Writes "REGISTROS: n", where n comes from the grid's row count rather than from dtRegistros.
    ''' </summary>
    Private Sub totaliza()
        RegistrosToolStripStatusLabel.Text = "REGISTROS: " & dg.Rows.Count.ToString
    End Sub

    Private Sub FiltroEstaSemanaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FiltroEstaSemanaToolStripMenuItem.Click
        dtRegistros.Rows.Clear()
        Using sqlconn As New SqlClient.SqlConnection(CADENA_CONEXION_SQLSERVER)
            sqlconn.Open()

            ' DayOfWeek counts from Sunday as 0, so Day - DayOfWeek is the last Sunday. DateSerial
            ' carries negative or oversized days into the next month. For example, on Wednesday
            ' the 10th the range is Sunday the 7th through Saturday the 13th, both included.
            Dim Consulta = oMOVIMIENTOS_FERIADOS.CADENA_SELECT & " WHERE MOVIMIENTOS_FERIADOS.FECHA >= '" & Format(DateSerial(Date.Today.Year, Date.Today.Month, Date.Today.Day - Date.Today.DayOfWeek), "yyyyMMdd") & "' AND MOVIMIENTOS_FERIADOS.FECHA <= '" & Format(DateSerial(Date.Today.Year, Date.Today.Month, Date.Today.Day - Date.Today.DayOfWeek + 6), "yyyyMMdd") & "'"
            Using sqlda As New SqlClient.SqlDataAdapter(Consulta, sqlconn)
                dtRegistros.Rows.Clear()
                sqlda.Fill(dtRegistros)
                Call totaliza()
                If dg.Rows.Count = 0 Then
                    MessageBox.Show("No se encontraron registros.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End Using
        End Using
    End Sub

    Private Sub FiltroEsteMesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FiltroEsteMesToolStripMenuItem.Click
        dtRegistros.Rows.Clear()
        Using sqlconn As New SqlClient.SqlConnection(CADENA_CONEXION_SQLSERVER)
            sqlconn.Open()

            ' Day 0 of the next month rolls back to the last day of this month, so February of a
            ' leap year ends on the 29th, and in December month 13 rolls into January, giving the
            ' 31st.
            Dim Consulta = oMOVIMIENTOS_FERIADOS.CADENA_SELECT & " WHERE MOVIMIENTOS_FERIADOS.FECHA >= '" & Format(DateSerial(Date.Today.Year, Date.Today.Month, 1), "yyyyMMdd") & "' AND MOVIMIENTOS_FERIADOS.FECHA <= '" & Format(DateSerial(Date.Today.Year, Date.Today.Month + 1, 0), "yyyyMMdd") & "'"
            Using sqlda As New SqlClient.SqlDataAdapter(Consulta, sqlconn)
                dtRegistros.Rows.Clear()
                sqlda.Fill(dtRegistros)
                Call totaliza()
                If dg.Rows.Count = 0 Then
                    MessageBox.Show("No se encontraron registros.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End Using
        End Using
    End Sub

    Private Sub FiltroEsteAñoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FiltroEsteAñoToolStripMenuItem.Click
        dtRegistros.Rows.Clear()
        Using sqlconn As New SqlClient.SqlConnection(CADENA_CONEXION_SQLSERVER)
            sqlconn.Open()

            ' Same whole-year range that the constructor loads.
            Dim Consulta = oMOVIMIENTOS_FERIADOS.CADENA_SELECT & " WHERE MOVIMIENTOS_FERIADOS.FECHA >= '" & Format(DateSerial(Date.Today.Year, 1, 1), "yyyyMMdd") & "' AND MOVIMIENTOS_FERIADOS.FECHA <= '" & Format(DateSerial(Date.Today.Year, 12, 31), "yyyyMMdd") & "'"
            Using sqlda As New SqlClient.SqlDataAdapter(Consulta, sqlconn)
                dtRegistros.Rows.Clear()
                sqlda.Fill(dtRegistros)
                Call totaliza()
                If dg.Rows.Count = 0 Then
                    MessageBox.Show("No se encontraron registros.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End Using
        End Using
    End Sub

    Private Sub NuevoToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NuevoToolStripButton1.Click
        ' Naming the form class gives VB's default instance, and disposing it at the end makes the
        ' next access create a fresh one.
        Dim frm = frmMovimientos_feriados_grabar
        frm.ShowDialog()
        ' CANCELADO False means the user confirmed the dialog. Only then is anything written.
        If frm.CANCELADO = False Then
            Using sqlconn As New SqlClient.SqlConnection(CADENA_CONEXION_SQLSERVER)
                sqlconn.Open()

                ' If INSERT throws, Commit is skipped and disposing the connection rolls the
                ' transaction back.
                Dim tr = sqlconn.BeginTransaction
                oMOVIMIENTOS_FERIADOS.INSERT(tr, Date.Parse(frm.txtFecha.Text), frm.txtDescripcion.Text, frm.chkMasculinos.Checked, frm.chkFemeninos.Checked)
                tr.Commit()

                ' Reads the new row back from the database so the table gets every column
                ' CADENA_SELECT returns. Rows(0) relies on the insert having produced a row for
                ' that date.
                Using sqlda As New SqlClient.SqlDataAdapter(oMOVIMIENTOS_FERIADOS.CADENA_SELECT & " WHERE MOVIMIENTOS_FERIADOS.FECHA = '" & Format(Date.Parse(frm.txtFecha.Text), "yyyyMMdd") & "'", sqlconn)
                    Dim dt As New DataTable
                    sqlda.Fill(dt)
                    dtRegistros.ImportRow(dt.Rows(0))

                    ' Find searches the sorted view and returns the row's index, which moves the
                    ' grid selection onto the new record.
                    bsRegistros.Position = bsRegistros.Find("FECHA", Date.Parse(frm.txtFecha.Text))

                    MessageBox.Show("El registro ha sido grabado.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End Using
            End Using
            Call totaliza()
        End If
        frm.Dispose()
        frm = Nothing

    End Sub

    ''' <summary>
    ''' Needs a selected row, whose date tells the dialog which record to edit.
    ''' </summary>
    Private Sub ModificarToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModificarToolStripButton2.Click
        If dg.CurrentRow Is Nothing Then
            MessageBox.Show("Seleccione un registro.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim frm = frmMovimientos_feriados_grabar
        frm.FECHA = dg.CurrentRow.Cells("dgcFecha").Value
        frm.ShowDialog()
        If frm.CANCELADO = False Then
            ' Dropping the current row first keeps the re-imported row from clashing with the
            ' registro primary key.
            bsRegistros.RemoveCurrent()
            Using sqlconn As New SqlClient.SqlConnection(CADENA_CONEXION_SQLSERVER)
                sqlconn.Open()

                Dim tr = sqlconn.BeginTransaction
                ' The record is identified by the date entered in the dialog.
                oMOVIMIENTOS_FERIADOS.UPDATE(tr, Date.Parse(frm.txtFecha.Text), frm.txtDescripcion.Text, frm.chkMasculinos.Checked, frm.chkFemeninos.Checked)
                tr.Commit()

                Using sqlda As New SqlClient.SqlDataAdapter(oMOVIMIENTOS_FERIADOS.CADENA_SELECT & " WHERE MOVIMIENTOS_FERIADOS.FECHA = '" & Format(Date.Parse(frm.txtFecha.Text), "yyyyMMdd") & "'", sqlconn)
                    Dim dt As New DataTable
                    sqlda.Fill(dt)
                    dtRegistros.ImportRow(dt.Rows(0))

                    bsRegistros.Position = bsRegistros.Find("FECHA", Date.Parse(frm.txtFecha.Text))
                End Using
            End Using
            ' Recounts after the remove and re-import, which normally leaves the total unchanged.
            Call totaliza()
            MessageBox.Show("El registro ha sido modificado.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        frm.Dispose()
        frm = Nothing
    End Sub

    Private Sub BorrarToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BorrarToolStripButton3.Click
        ' A selected row with no date, such as a blank grid row, is rejected as well.
        If dg.CurrentRow Is Nothing OrElse dg.CurrentRow.Cells("dgcFecha").Value Is Nothing Then
            MessageBox.Show("Seleccione un registro.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' Any answer except No proceeds, and No is the default button.
        If MessageBox.Show("Está seguro que desea borrar el registro?", "ATENCION", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.No Then
            Using sqlconn As New SqlClient.SqlConnection(CADENA_CONEXION_SQLSERVER)
                sqlconn.Open()

                Dim tr = sqlconn.BeginTransaction
                ' The database record is found by the date in the selected row.
                oMOVIMIENTOS_FERIADOS.DELETE(tr, CDate(dg.CurrentRow.Cells("dgcFecha").Value))
                tr.Commit()
            End Using

            ' Reached only after Commit succeeds, because an exception would skip this line and
            ' leave the grid unchanged.
            bsRegistros.RemoveCurrent()
            Call totaliza()

            MessageBox.Show("El registro ha sido borrado.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub SalirToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalirToolStripButton2.Click
        ' Closes the form; nothing is pending, since every change was already committed.
        Me.Close()
    End Sub

End Class
