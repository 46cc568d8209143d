' Edits an in-memory list of work shifts shown in a sorted grid and hands that list back to the
' calling form. The caller may fill DATATABLE_HORARIOS_TURNOS before showing the form; otherwise
' Load builds an empty table shaped by oTABLA_HORARIOS_TURNOS.SQL. The new and edit buttons open
' frmArchivos_horarios_turnos_grabar as a dialog, read its hour properties, reject overlapping
' ranges and add rows through the BindingSource. The accept button commits pending changes and
' clears CANCELADO, and the caller reads both the flag and the table after ShowDialog returns.
Imports System.Data.SqlClient
Imports System.Data.SqlDbType
Imports Melrilia_Datos_TP
Public Class frmArchivos_horarios_grabar

    ''' <summary>
    ''' Starts True, so any close other than the accept button, including the window's close box,
    ''' reports a cancel to the caller.
    ''' </summary>
    Public CANCELADO As Boolean = True
    ''' <summary>
    ''' Shared with the caller, which may fill it before the form loads and reads it afterwards.
    ''' Nothing shown here writes it to the database.
    ''' </summary>
    Public DATATABLE_HORARIOS_TURNOS As DataTable
    ''' <summary>
    ''' Sorted view over the table that the grid binds to. Its Position decides which grid row is
    ''' current.
    ''' </summary>
    Dim bs As New BindingSource

    Private Sub frmArchivos_horarios_grabar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If DATATABLE_HORARIOS_TURNOS Is Nothing Then
            DATATABLE_HORARIOS_TURNOS = New DataTable
            ' The always-false condition returns no rows but still gives the adapter the column
            ' schema, so the table has every column that the add and edit code writes.
            Using da As New SqlDataAdapter(oTABLA_HORARIOS_TURNOS.SQL & " WHERE 1 = 0", CADENA_CONEXION_SQLSERVER)
                da.Fill(DATATABLE_HORARIOS_TURNOS)
            End Using

        End If

        bs.DataSource = DATATABLE_HORARIOS_TURNOS
        ' Grid rows follow entry-hour order, so a newly added row can land anywhere in the list.
        ' That is why the add and edit handlers reposition with Find.
        bs.Sort = "HORA_ENTRADA"
        ' Only the columns defined in the designer are shown. The edit handler reads cells by
        ' those column names, such as dgcHora_entrada.
        dg.AutoGenerateColumns = False
        dg.DataSource = bs

    End Sub

    Private Sub cmdGrabar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAceptar.Click

        ' Committing removes rows marked deleted, so the count below sees only the shifts still
        ' listed. For example, two added rows and one deleted row give a count of 1.
        Me.DATATABLE_HORARIOS_TURNOS.AcceptChanges()

        If Me.DATATABLE_HORARIOS_TURNOS.Rows.Count = 0 Then
            MessageBox.Show("No ha definido el o los turnos.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' Closing ends ShowDialog while leaving CANCELADO and the table readable by the caller.
        CANCELADO = False
        Me.Close()

    End Sub

    Private Sub cmdCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancelar.Click
        CANCELADO = True
        Me.Close()
    End Sub

    Private Sub txtTol_entrada_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Call KeyPressed(e, Melrilia_Datos_TP.mTipos.KeyPressedEnum.Horas)
    End Sub

    Private Sub txtTol_salida_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Call KeyPressed(e, Melrilia_Datos_TP.mTipos.KeyPressedEnum.Entero)
    End Sub
    Private Sub NuevoToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NuevoToolStripButton.Click

        ' Uses the form's default instance. Disposing it at the end means the next click gets a
        ' fresh, empty instance.
        With frmArchivos_horarios_turnos_grabar
            .ShowDialog()

            ' Only an accepted dialog is applied. The overlap test uses strict comparisons, so
            ' shifts that only touch are allowed. For example, a new 12..16 next to an existing
            ' 8..12 is not selected, because 12 < 12 is false.
            If Not .CANCELADO Then

                ' Rejects the new shift if an existing shift overlaps any part of its entry to
                ' exit range. For example, new 8..12 rejects an existing 9..11 or 10..14.
                If DATATABLE_HORARIOS_TURNOS.Select("HORA_ENTRADA < " & .HORA_SALIDA & " AND HORA_SALIDA > " & .HORA_ENTRADA).Count = 0 Then

                    Dim drNuevo As DataRow = DATATABLE_HORARIOS_TURNOS.NewRow
                    drNuevo("DESCRIPCION") = .txtDescripcion.Text
                    drNuevo("HORA_INICIA_ENTRADA") = .HORA_INICIA_ENTRADA
                    drNuevo("HORA_ENTRADA") = .HORA_ENTRADA
                    drNuevo("HORA_TERMINA_ENTRADA") = .HORA_TERMINA_ENTRADA
                    drNuevo("HORA_INICIA_SALIDA") = .HORA_INICIA_SALIDA
                    drNuevo("HORA_SALIDA") = .HORA_SALIDA
                    drNuevo("HORA_TERMINA_SALIDA") = .HORA_TERMINA_SALIDA
                    drNuevo("HH_ENTRADA") = .txtHora_entrada.Text
                    drNuevo("HH_SALIDA") = .txtHora_salida.Text
                    DATATABLE_HORARIOS_TURNOS.Rows.Add(drNuevo)
                    ' Find returns the index in the sorted view of the first row with that entry
                    ' hour, which moves the grid selection to the new shift.
                    bs.Position = bs.Find("HORA_ENTRADA", drNuevo("HORA_ENTRADA"))

                Else
                    MessageBox.Show("Superposición de intérvalos.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

            End If

            .Dispose()

        End With

    End Sub
    Private Sub ModificarToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModificarToolStripButton.Click

        If dg.CurrentRow Is Nothing Then
            MessageBox.Show("Seleccione un horario.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        With frmArchivos_horarios_turnos_grabar

            ' The original hours are copied into locals before the dialog runs. The overlap loop
            ' below uses them to recognise the row being edited.
            Dim HORA_INICIA_ENTRADA As Int16 = dg.CurrentRow.Cells("dgcHora_inicia_entrada").Value
            Dim HORA_ENTRADA As Int16 = dg.CurrentRow.Cells("dgcHora_entrada").Value
            Dim HORA_TERMINA_ENTRADA As Int16 = dg.CurrentRow.Cells("dgcHora_termina_entrada").Value
            Dim HORA_INICIA_SALIDA As Int16 = dg.CurrentRow.Cells("dgcHora_inicia_salida").Value
            Dim HORA_SALIDA As Int16 = dg.CurrentRow.Cells("dgcHora_salida").Value
            Dim HORA_TERMINA_SALIDA As Int16 = dg.CurrentRow.Cells("dgcHora_termina_salida").Value

            .txtDescripcion.Text = dg.CurrentRow.Cells("dgcDescripcion").Value.ToString
            .HORA_INICIA_ENTRADA = HORA_INICIA_ENTRADA
            .HORA_ENTRADA = HORA_ENTRADA
            .HORA_TERMINA_ENTRADA = HORA_TERMINA_ENTRADA
            .HORA_INICIA_SALIDA = HORA_INICIA_SALIDA
            .HORA_SALIDA = HORA_SALIDA
            .HORA_TERMINA_SALIDA = HORA_TERMINA_SALIDA

            ' The dialog opens pre-filled with the selected shift's description and hours.
            .ShowDialog()

            If Not .CANCELADO Then

                Dim hay_superposicion As Boolean = False

                ' Uses the same strict overlap filter as the add handler. The edited shift's own
                ' old range can match, so each match is checked against the originals.
                For Each row As DataRow In DATATABLE_HORARIOS_TURNOS.Select("HORA_ENTRADA < " & .HORA_SALIDA & " AND HORA_SALIDA > " & .HORA_ENTRADA)

                    ' Skips the shift being edited, matched by its original entry and exit values.
                    ' A row counts as overlapping if its entry or its exit differs from the
                    ' originals.
                    If CShort(row("HORA_ENTRADA")) <> HORA_ENTRADA Or CShort(row("HORA_SALIDA")) <> HORA_SALIDA Then
                        hay_superposicion = True
                    End If

                Next

                If Not hay_superposicion Then

                    ' The edited row is replaced rather than changed in place. The old row is
                    ' marked deleted and a new row with the dialog's values is added, and both
                    ' changes become final at AcceptChanges when the form is accepted.
                    CType(dg.CurrentRow.DataBoundItem, DataRowView).Delete()

                    HORA_ENTRADA = .HORA_ENTRADA
                    HORA_SALIDA = .HORA_SALIDA

                    Dim drNuevo As DataRow = DATATABLE_HORARIOS_TURNOS.NewRow
                    drNuevo("DESCRIPCION") = .txtDescripcion.Text
                    drNuevo("HORA_INICIA_ENTRADA") = .HORA_INICIA_ENTRADA
                    drNuevo("HORA_ENTRADA") = .HORA_ENTRADA
                    drNuevo("HORA_TERMINA_ENTRADA") = .HORA_TERMINA_ENTRADA
                    drNuevo("HORA_INICIA_SALIDA") = .HORA_INICIA_SALIDA
                    drNuevo("HORA_SALIDA") = .HORA_SALIDA
                    drNuevo("HORA_TERMINA_SALIDA") = .HORA_TERMINA_SALIDA
                    drNuevo("HH_ENTRADA") = .txtHora_entrada.Text
                    drNuevo("HH_SALIDA") = .txtHora_salida.Text
                    DATATABLE_HORARIOS_TURNOS.Rows.Add(drNuevo)
                    ' Selects the replacement row, which may sit at a different place in the
                    ' sorted grid if its entry hour changed.
                    bs.Position = bs.Find("HORA_ENTRADA", drNuevo("HORA_ENTRADA"))

                Else

                    MessageBox.Show("Superposición de intérvalos.", "ATENCIONN", MessageBoxButtons.OK, MessageBoxIcon.Error)

                End If

            End If

            .Dispose()

        End With

    End Sub
    Private Sub BorrarToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BorrarToolStripButton.Click
        If dg.CurrentRow Is Nothing Then
            MessageBox.Show("Seleccionar el registro.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' Button2 makes No the default choice, so pressing Enter does not delete.
        If MessageBox.Show("Ha seleccionado borrar el registro. Está seguro?", "ATENCION", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        ' Marks the row deleted in the table, and the bound view drops it from the grid at once.
        CType(dg.CurrentRow.DataBoundItem, DataRowView).Delete()
        MessageBox.Show("El registro ha sido borrado.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    Private Sub txtDescripcion_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDescripcion.KeyPress
        Call KeyPressed(e, Melrilia_Datos_TP.mTipos.KeyPressedEnum.Texto)
    End Sub

    Private Sub cmdColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdColor.Click
        Dim cD As New ColorDialog
        If cD.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
        ' Only the panel's background colour is set. The shown code stores the chosen colour
        ' nowhere in the table.
        pnlColor.BackColor = cD.Color
    End Sub

End Class
