' Shows and edits one employee file's yearly calendar of work days in SQL Server, keyed by
' PARAMETRO_LEGAJO and the year typed in the toolbar. Leaving the year box fills dg2 with that
' year's days and colours them, and entering a dg2 row fills dg3 with that day's shifts. The
' modify button gets a month grid from the almanac dialog, then replaces the year's scheduled days
' in one transaction and reloads dg2. The delete button removes the selected days from the
' database and from the bound table.
Imports Melrilia_Datos_TP

Public Class frmArchivos_legajos_calendario_editar
    Public PARAMETRO_LEGAJO As String

    Private Sub frmArchivos_legajos_calendario_editar_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Mono sizes a ToolStripTextBox by its text, so the empty year box would be 0 px wide: it keeps its designed width.
        AnioToolStripTextBox1.TextBox.MinimumSize = New Size(100, 0)
    End Sub

    ''' <summary>
    ''' When the box holds no valid integer the year becomes 0. SQL Server's YEAR never returns 0,
    ''' so the grid is then bound to an empty table.
    ''' </summary>
    Private Sub AnioToolStripTextBox1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles AnioToolStripTextBox1.LostFocus
        Using cnSQLSERVER As New SqlClient.SqlConnection(CADENA_CONEXION_SQLSERVER)
            cnSQLSERVER.Open()

            Dim anio As Integer
            If Not Integer.TryParse(AnioToolStripTextBox1.Text, anio) Then
                anio = 0
            End If
            Dim sql As String
            ' The base SELECT comes from oTABLA_LEGAJOS_JORNADAS.SQL, and the filter is appended
            ' so both values go in as parameters.
            sql = oTABLA_LEGAJOS_JORNADAS.SQL & " WHERE TABLA_LEGAJOS_JORNADAS.LEGAJO = @LEGAJO AND YEAR(TABLA_LEGAJOS_JORNADAS.FECHA) = @ANIO"
            Using adapter = New SqlClient.SqlDataAdapter(sql, cnSQLSERVER)
                adapter.SelectCommand.Parameters.AddWithValue("@LEGAJO", PARAMETRO_LEGAJO)
                adapter.SelectCommand.Parameters.AddWithValue("@ANIO", anio)
                Dim t As New DataTable
                adapter.Fill(t)
                Dim bs As New BindingSource
                bs.DataSource = t
                ' Sorting by FECHA lists the days in date order. ColoreaDataGrid runs after
                ' binding because it reads the rows the grid has just built.
                bs.Sort = "FECHA"
                dg2.AutoGenerateColumns = False
                dg2.DataSource = bs
                ColoreaDataGrid()
            End Using
        End Using

    End Sub


    ''' <summary>
    ''' The colour column holds an integer, which Color.FromArgb turns into the swatch cell's back
    ''' colour. Rows whose colour is NULL keep the default.
    ''' </summary>
    Private Sub ColoreaDataGrid()
        Dim row As DataGridViewRow
        For Each row In dg2.Rows
            If row.Cells(dgc2Color.Name).Value IsNot DBNull.Value Then
                row.Cells(dgc2Vista_color.Name).Style.BackColor = Color.FromArgb(row.Cells(dgc2Color.Name).Value)
                ' Deselecting the swatch cell keeps the selection highlight from covering the
                ' colour just set.
                row.Cells(dgc2Vista_color.Name).Selected = False
            End If
        Next
    End Sub
    Private Sub ModificarJornadasToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModificarJornadasToolStripButton2.Click
        ' *******************************************************************************
        ' Sub Modifica las jornadas de los usuarios.
        ' *******************************************************************************
        Dim anio As Integer
        ' An invalid year stops here, before the dialog opens, and focus goes back to the year
        ' box.
        If Not Integer.TryParse(AnioToolStripTextBox1.Text, anio) Then
            Module1.MostrarError("Establezca el año.", "ARCHIVOS > CALENDARIO > Modifivar jornadas", "")
            AnioToolStripTextBox1.Focus()
            Exit Sub
        End If
        ' This is the form's default instance. Disposing it at the end means the next click gets a
        ' fresh dialog.
        Dim FormParametro = frmArchivos_legajos_calendario_almanaque
        FormParametro.PARAMETRO_LEGAJO = PARAMETRO_LEGAJO
        FormParametro.txtAnio.Text = AnioToolStripTextBox1.Text
        FormParametro.ShowDialog()
        If Not FormParametro.CANCELADO Then
            Me.Cursor = Cursors.WaitCursor
            ProcesoToolStripStatusLabel.Text = "Grabando..."
            BarraProgresoToolStripProgressBar.Visible = True
            BarraProgresoToolStripProgressBar.Minimum = 0
            ' The maximum is 12 because the bar advances by one for each month written.
            BarraProgresoToolStripProgressBar.Maximum = 12
            StatusStrip1.Refresh()
            'Cargamos DataSet.
            Using cnSQLSERVER As New SqlClient.SqlConnection(CADENA_CONEXION_SQLSERVER)
                cnSQLSERVER.Open()
                Dim transaction As SqlClient.SqlTransaction
                transaction = cnSQLSERVER.BeginTransaction()
                ' Only days with a CODIGO_HORARIO are read and deleted, so days with a NULL code
                ' stay as they were. Deleting and inserting share one transaction, and an
                ' exception before Commit leaves it uncommitted, so disposing the connection rolls
                ' everything back.
                Using adapter As New SqlClient.SqlDataAdapter("SELECT * FROM TABLA_LEGAJOS_JORNADAS WHERE LEGAJO = @LEGAJO AND YEAR(FECHA) = " & Short.Parse(FormParametro.txtAnio.Text) & " AND NOT CODIGO_HORARIO IS NULL", transaction.Connection)
                    adapter.SelectCommand.Parameters.AddWithValue("@LEGAJO", PARAMETRO_LEGAJO)
                    adapter.SelectCommand.Transaction = transaction
                    Dim t As New DataTable
                    adapter.Fill(t)
                    For Each r As DataRow In t.Rows
                        oTABLA_LEGAJOS_JORNADAS.DELETE(transaction, PARAMETRO_LEGAJO, r("FECHA"))
                    Next
                End Using

                ' The dialog's dataset holds tables MES1 to MES12. Each row is a week: C0..C6 hold
                ' the schedule id and DIA0..DIA6 hold the day of the month.
                For nroMes = 1 To 12
                    Dim t As DataTable = FormParametro.dsMESES.Tables("MES" & nroMes.ToString.Trim)
                    For i = 0 To t.Rows.Count - 1
                        Dim rn As DataRow = t.Rows(i)
                        For j = 0 To 6
                            Dim idHorario = rn("C" & j)
                            ' NULL and Short.MinValue mark empty cells and are skipped. For
                            ' example, in month 3 a row with DIA2 = 14 and C2 = 5 inserts
                            ' year-03-14 with schedule 5 and that schedule's description.
                            If idHorario IsNot DBNull.Value AndAlso CShort(idHorario) <> Short.MinValue Then
                                Dim codigo As String = oTABLA_HORARIOS.DESCRIPCION(idHorario)
                                Dim dia As Date = DateSerial(Short.Parse(FormParametro.txtAnio.Text), nroMes, rn("DIA" & j))
                                oTABLA_LEGAJOS_JORNADAS.INSERT(transaction, PARAMETRO_LEGAJO, dia, idHorario, codigo)
                            End If
                        Next
                    Next
                    BarraProgresoToolStripProgressBar.Value = nroMes
                Next
                transaction.Commit()
                ProcesoToolStripStatusLabel.Text = ""
                BarraProgresoToolStripProgressBar.Visible = False
                Me.Cursor = Cursors.Default
                'Mostramos el calendario en la grilla.
                Dim sql As String
                ' The reload uses anio, the year parsed from the toolbar box, not the dialog's
                ' text box.
                sql = oTABLA_LEGAJOS_JORNADAS.SQL & " WHERE TABLA_LEGAJOS_JORNADAS.LEGAJO = @LEGAJO AND YEAR(FECHA) = @ANIO"
                Using adapter = New SqlClient.SqlDataAdapter(sql, cnSQLSERVER)
                    adapter.SelectCommand.Parameters.AddWithValue("@LEGAJO", PARAMETRO_LEGAJO)
                    adapter.SelectCommand.Parameters.AddWithValue("@ANIO", anio)
                    Dim t As New DataTable
                    adapter.Fill(t)
                    Dim bs As New BindingSource
                    bs.DataSource = t
                    bs.Sort = "FECHA"
                    dg2.AutoGenerateColumns = False
                    dg2.DataSource = bs
                    ColoreaDataGrid()
                End Using
            End Using
            MessageBox.Show("Los registros han sido grabados.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        FormParametro.Dispose()
        FormParametro = Nothing
    End Sub


    ''' <summary>
    ''' dg3 is cleared first so a previous day's shifts never stay on screen when one of the early
    ''' exits below is taken.
    ''' </summary>
    Private Sub dg2_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg2.RowEnter
        dg3.DataSource = Nothing
        If dg2.CurrentRow Is Nothing Then Exit Sub
        ' Mono raises RowEnter while a deleted row leaves the grid; that row has no data item.
        If e.RowIndex < 0 OrElse dg2.Rows(e.RowIndex).DataBoundItem Is Nothing Then Exit Sub

        Dim fecha As Date = dg2.Rows(e.RowIndex).Cells("dgc2Fecha").Value
        Using cnSQLSERVER As New SqlClient.SqlConnection(CADENA_CONEXION_SQLSERVER)
            cnSQLSERVER.Open()
            Dim sql As String
            ' The shifts are read for this file and this exact date, and listed by entry time.
            sql = oTABLA_LEGAJOS_JORNADAS_TURNOS.SQL & " WHERE TABLA_LEGAJOS_JORNADAS_TURNOS.LEGAJO = @LEGAJO AND TABLA_LEGAJOS_JORNADAS_TURNOS.FECHA = @FECHA"
            Using adapter = New SqlClient.SqlDataAdapter(sql, cnSQLSERVER)
                adapter.SelectCommand.Parameters.AddWithValue("@LEGAJO", PARAMETRO_LEGAJO)
                adapter.SelectCommand.Parameters.AddWithValue("@FECHA", fecha)
                Dim t As New DataTable
                adapter.Fill(t)
                Dim bs As New BindingSource
                bs.DataSource = t
                bs.Sort = "HORA_ENTRADA"
                dg3.AutoGenerateColumns = False
                dg3.DataSource = bs
            End Using
        End Using
    End Sub

    Private Sub BorrarJornadasToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BorrarJornadasToolStripButton1.Click
        'Chequeamos si ha seleccionado un registro
        If dg2.SelectedRows.Count = 0 Then
            If dg2.CurrentRow Is Nothing Then
                MessageBox.Show("Seleccione un registro.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                Exit Sub
            Else
                dg2.CurrentRow.Selected = True
            End If
        End If

        If MessageBox.Show("Está seguro que desea borrar los registros?", "ATENCION", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        Using cnSQLSERVER As New SqlClient.SqlConnection(CADENA_CONEXION_SQLSERVER)
            cnSQLSERVER.Open()
            Dim transaction As SqlClient.SqlTransaction
            transaction = cnSQLSERVER.BeginTransaction()
            ' Every selected day is deleted within one transaction, so the database loses either
            ' all of them or none.
            For Each r As DataGridViewRow In dg2.SelectedRows
                oTABLA_LEGAJOS_JORNADAS.DELETE(transaction, PARAMETRO_LEGAJO, r.Cells("dgc2Fecha").Value)
            Next
            transaction.Commit()
        End Using
        ' Deleting a row's DataRowView drops it from the grid and from SelectedRows, so index 0 is
        ' always the next one left. With three rows selected, three passes each take the first.
        For i = 1 To dg2.SelectedRows.Count
            CType(dg2.SelectedRows(0).DataBoundItem, DataRowView).Delete()
        Next


        ' dg3 may still show shifts of a day that was just deleted, so it is cleared.
        dg3.DataSource = Nothing
        Me.Cursor = Cursors.Default
        MessageBox.Show("Los registros han sido borrados.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub SalirToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalirToolStripButton.Click
        Me.Close()
    End Sub

    Private Sub AnioToolStripTextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles AnioToolStripTextBox1.KeyPress
        ' Keystrokes in the year box go to the shared handler in numeric mode.
        Module1.KeyPressed(e, Melrilia_Datos_TP.mTipos.KeyPressedEnum.KeyPressedNumerico)

    End Sub

    ''' <summary>
    ''' Escape closes the form the same way as the exit button.
    ''' </summary>
    Private Sub frmArchivos_legajos_calendario_editar_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
End Class
