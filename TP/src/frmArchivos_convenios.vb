' Lists the agreement records (TABLA_CONVENIOS) in a grid and lets the user add, edit or delete
' them. Load fills one DataTable keyed on CODIGO and binds it to the grid through a BindingSource.
' Each change is first written to SQL Server in its own committed transaction. The affected row is
' then re-read by CODIGO and merged into that shared table, so the grid shows the stored row
' without reloading the whole list.
Imports Melrilia_Datos_TP
Imports System.Data.SqlClient

Public Class frmArchivos_convenios

	Private bsCalendarios As New BindingSource
	Private dtCalendarios As New DataTable

	Private Sub frmArchivos_convenios_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
		If e.KeyCode = Keys.Escape Then
			SalirToolStripButton_Click(sender, e)
		End If
	End Sub

	Private Sub frmArchivos_convenios_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

		' The query's ORDER BY DESCRIPCION only sets the fill order; the grid shows the
		' BindingSource sort on CODIGO set below.
		Dim str As String = oTABLA_CONVENIOS.SQL & " ORDER BY DESCRIPCION"
		Using da As New SqlDataAdapter(str, CADENA_CONEXION_SQLSERVER)
			da.Fill(dtCalendarios)
			' The primary key on CODIGO lets rows re-read after an insert or edit be matched and
			' located by code.
			dtCalendarios.PrimaryKey = New DataColumn() {dtCalendarios.Columns("CODIGO")}
		End Using
		bsCalendarios.DataSource = dtCalendarios
		bsCalendarios.Sort = "CODIGO"

		' Automatic columns are turned off, so the grid shows only its designer columns, such as
		' dgc1Codigo, which the handlers read.
		dg1.AutoGenerateColumns = False
		dg1.DataSource = bsCalendarios

		Me.WindowState = FormWindowState.Maximized

	End Sub

	Private Sub BorrarHorarioToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BorrarToolStripButton.Click
		If dg1.CurrentRow Is Nothing Then
			MessageBox.Show("Seleccione un registro.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
			Exit Sub
		End If
		If MessageBox.Show("Ha seleccionado borrar el registro. Está seguro?", "ATENCION", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
			Exit Sub
		End If

		Dim CONVENIO_ENTY As Integer
		' The code is read from the grid cell rather than the DataRow, so it follows the visible
		' current row.
		CONVENIO_ENTY = CInt(dg1.CurrentRow.Cells("dgc1Codigo").Value)

		Using CN As New SqlConnection(CADENA_CONEXION_SQLSERVER)
			CN.Open()
			Dim T As SqlTransaction
			T = CN.BeginTransaction

			' If DELETE throws, Commit is never reached and disposing the connection rolls the
			' transaction back, so the grid row is kept.
			Call oTABLA_CONVENIOS.DELETE(T, CONVENIO_ENTY)

			T.Commit()
		End Using
		' The local row is removed only after the database commit.
		CType(dg1.CurrentRow.DataBoundItem, DataRowView).Delete()
		MessageBox.Show("El registro ha sido borrado.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
	End Sub

	Private Sub dg1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dg1.LostFocus
		' Re-selects the current row so it stays highlighted after the grid loses focus.
		If dg1.CurrentRow Is Nothing = False Then dg1.CurrentRow.Selected = True
	End Sub

	Private Sub SalirToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalirToolStripButton.Click
		Me.Close()
	End Sub

	Private Sub NuevoToolStripButton_Click(sender As Object, e As EventArgs) Handles NuevoHorarioToolStripButton.Click
        ' Uses the VB default form instance; after Dispose below, the next access creates a fresh
        ' one.
        Dim f As frmArchivos_convenios_grabar = frmArchivos_convenios_grabar
        f.ShowDialog()
        If Not f.CANCELADO Then

            Dim CODIGO_NUEVO As Integer
            Using CN As New SqlConnection(CADENA_CONEXION_SQLSERVER)
                CN.Open()

                Dim T As SqlTransaction = CN.BeginTransaction
                ' Parsing happens inside the open transaction, so a bad number or a minute value
                ' outside the Short range (-32768 to 32767) throws before Commit. The combo value
                ' is converted to Byte and then to the enum.
                CODIGO_NUEVO = oTABLA_CONVENIOS.INSERT(T, f.txtDescripcion.Text, Decimal.Parse(f.txtHoras_normales.Text), Decimal.Parse(f.txtHoras_extras_simples.Text), Decimal.Parse(f.txtTope_horas_extras.Text), Short.Parse(f.txtDescontar_minutos.Text), CType(CByte(f.txtTipos_hora_fin_semana.SelectedValue), mTipos.TiposHoraFinSemanaENUM))
                T.Commit()

                ' Re-reads the saved row through the same base SQL, so the grid gets every column
                ' that query returns, not just the form fields. Rows(0) expects exactly one row
                ' for the new code.
                Using da As New SqlDataAdapter(oTABLA_CONVENIOS.SQL & " WHERE TABLA_CONVENIOS.CODIGO = @CODIGO", CN)
                    da.SelectCommand.Parameters.AddWithValue("@CODIGO", CODIGO_NUEVO)
                    Dim DTTEMP As New DataTable
                    da.Fill(DTTEMP)
                    dtCalendarios.ImportRow(DTTEMP.Rows(0))
                    ' Moves the grid cursor to the row just added.
                    bsCalendarios.Position = bsCalendarios.Find("CODIGO", CODIGO_NUEVO)
                End Using
            End Using
        End If
        f.Dispose()
        f = Nothing

    End Sub

	Private Sub ModificarToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModificarToolStripButton.Click
		If dg1.CurrentRow Is Nothing Then
			MessageBox.Show("Seleccione un registro.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
			Exit Sub
		End If

		Dim CONVENIO_ENTY As Integer

        CONVENIO_ENTY = CInt(dg1.CurrentRow.Cells("dgc1Codigo").Value)
        Dim f As frmArchivos_convenios_grabar = frmArchivos_convenios_grabar
        f.PARAMETRO_CODIGO = CONVENIO_ENTY
        f.ShowDialog()
        If Not f.CANCELADO Then
            ' The old grid row is deleted locally before the update, and the re-read row is
            ' imported in its place.
            CType(dg1.CurrentRow.DataBoundItem, DataRowView).Delete()
            Using CN As New SqlConnection(CADENA_CONEXION_SQLSERVER)
                CN.Open()
                Dim T As SqlTransaction = CN.BeginTransaction
                Call oTABLA_CONVENIOS.UPDATE(T, CONVENIO_ENTY, f.txtDescripcion.Text, Decimal.Parse(f.txtHoras_normales.Text), Decimal.Parse(f.txtHoras_extras_simples.Text), Decimal.Parse(f.txtTope_horas_extras.Text), Short.Parse(f.txtDescontar_minutos.Text), CType(CByte(f.txtTipos_hora_fin_semana.SelectedValue), mTipos.TiposHoraFinSemanaENUM))

                T.Commit()

                Using da As New SqlDataAdapter(oTABLA_CONVENIOS.SQL & " WHERE TABLA_CONVENIOS.CODIGO = @CODIGO", CN)
                    da.SelectCommand.Parameters.AddWithValue("@CODIGO", CONVENIO_ENTY)
                    Dim DTTEMP As New DataTable
                    da.Fill(DTTEMP)
                    dtCalendarios.ImportRow(DTTEMP.Rows(0))
                    bsCalendarios.Position = bsCalendarios.Find("CODIGO", CONVENIO_ENTY)
                End Using
                MessageBox.Show("El registro ha sido grabado.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Using
        End If
        ' The dialog's text boxes are read above, so it is disposed only after both database
        ' calls.
        f.Dispose()
        f = Nothing
	End Sub

End Class
