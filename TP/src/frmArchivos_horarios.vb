' Maintains the list of schedules. On load it fills an in-memory table from the schedules query
' and binds it to the grid through a binding source. The new, modify and delete buttons each open
' a transaction, call the matching operation on oTABLA_HORARIOS and commit. They then patch
' dtHorarios in place instead of reloading it, either by importing a freshly queried row or by
' deleting the bound one. ColoreaDataGrid paints each row's color swatch after the form is shown
' and again after a row is added or replaced.
Imports Melrilia_Datos_TP

Public Class frmArchivos_horarios
    Private bsHorarios As New BindingSource
    ''' <summary>
    ''' Holds every schedule row loaded at startup. Later edits are applied to it one row at a time,
    ''' so it stays in step with the database without a full refill.
    ''' </summary>
    Private dtHorarios As New DataTable

    Private Sub frmArchivos_horarios_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized

        Dim Sql As String = oTABLA_HORARIOS.SQL & " ORDER BY DESCRIPCION"
        Using da As New SqlClient.SqlDataAdapter(Sql, CADENA_CONEXION_SQLSERVER)
            da.Fill(dtHorarios)
            ' Keying the table on CODIGO lets each schedule be identified by its code when rows
            ' are imported and located later.
            dtHorarios.PrimaryKey = New DataColumn() {dtHorarios.Columns("CODIGO")}
        End Using
        bsHorarios.DataSource = dtHorarios
        ' Sorting the view by CODIGO overrides the query's ORDER BY DESCRIPCION, so the grid lists
        ' schedules by code. Find below searches this same column.
        bsHorarios.Sort = "CODIGO"

        ' The columns are defined on the grid itself. Names used below, such as dgcCodigo and
        ' dgcColor, refer to them.
        dg.AutoGenerateColumns = False
        dg.DataSource = bsHorarios

    End Sub

    Private Sub NuevoHorarioToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NuevoHorarioToolStripButton.Click
        Using AR As frmArchivos_horarios_grabar = frmArchivos_horarios_grabar

            AR.ShowDialog()

            ' CANCELADO is read from the dialog after it closes. When it is set, nothing is
            ' written.
            If Not AR.CANCELADO Then

                Dim codigoNuevo As Integer

                Using SQLCNX As New SqlClient.SqlConnection(CADENA_CONEXION_SQLSERVER)
                    SQLCNX.Open()
                    Dim SQLTRN As SqlClient.SqlTransaction = SQLCNX.BeginTransaction

                    ' INSERT receives the color as an ARGB integer and the dialog's shift table,
                    ' and returns the code of the new schedule.
                    codigoNuevo = oTABLA_HORARIOS.INSERT(SQLTRN, AR.txtDescripcion.Text, AR.pnlColor.BackColor.ToArgb(), AR.DATATABLE_HORARIOS_TURNOS)

                    ' Committing before the read-back lets the adapter run on SQLCNX without being
                    ' tied to the open transaction.
                    SQLTRN.Commit()

                    Dim Sql As String = oTABLA_HORARIOS.SQL & " WHERE TABLA_HORARIOS.CODIGO = " & codigoNuevo
                    Using daA As New SqlClient.SqlDataAdapter(Sql, SQLCNX)

                        Dim dtNuevo As New DataTable
                        daA.Fill(dtNuevo)
                        ' Only the new row is queried and copied into dtHorarios. It is then
                        ' selected by its code and colored.
                        dtHorarios.ImportRow(dtNuevo.Rows(0))

                        bsHorarios.Position = bsHorarios.Find("CODIGO", codigoNuevo)
                        ColoreaDataGrid()
                    End Using

                End Using

            End If

        End Using

    End Sub

    Private Sub ModificarHorarioToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModificarHorarioToolStripButton.Click
        If dg.CurrentRow Is Nothing Then
            MessageBox.Show("Seleccione un registro.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' The code is taken from the current grid row. It is used to load the dialog and, after
        ' saving, to refresh that same row.
        Dim horarioCodigo As Short = dg.CurrentRow.Cells("dgcCodigo").Value

        Using AR As frmArchivos_horarios_grabar = frmArchivos_horarios_grabar

            Dim dtHorariosTurnos As New DataTable

            Using con As New SqlClient.SqlConnection(CADENA_CONEXION_SQLSERVER)
                con.Open()
                Dim sql As String = oTABLA_HORARIOS.SQL & " WHERE CODIGO = " & horarioCodigo
                Using cmd As New SqlClient.SqlCommand(sql, con)
                    Dim dr As SqlClient.SqlDataReader = cmd.ExecuteReader
                    ' If the row no longer exists, the message is shown and Exit Sub leaves. The
                    ' Using blocks then dispose the command, the connection and the dialog.
                    If Not dr.Read() Then
                        dr.Close()
                        MessageBox.Show("No se encontró el registro.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                    AR.txtDescripcion.Text = dr.Item("DESCRIPCION").ToString
                    ' COLOR holds the ARGB integer written by INSERT and UPDATE.
                    AR.pnlColor.BackColor = Color.FromArgb(dr.Item("COLOR"))
                    dr.Close()
                End Using

                Using daA As New SqlClient.SqlDataAdapter(oTABLA_HORARIOS_TURNOS.SQL & " WHERE CODIGO = " & horarioCodigo, con)
                    daA.Fill(dtHorariosTurnos)
                    For Each dr As DataRow In dtHorariosTurnos.Rows
                        ' HORA_ENTRADA and HORA_SALIDA count minutes from midnight and are
                        ' rewritten as HH:MM text in HH_ENTRADA and HH_SALIDA. For example, 510
                        ' gives 510 \ 60 = 8 and 510 - 480 = 30, so it shows as 08:30.
                        Dim HoraEntrada As Short = dr.Item("HORA_ENTRADA")
                        Dim HoraSalida As Short = dr.Item("HORA_SALIDA")

                        Dim hhEntrada As Short = HoraEntrada \ 60
                        Dim MMEntrada As Short = (HoraEntrada - (hhEntrada * 60))

                        dr.Item("HH_ENTRADA") = Format(hhEntrada, "00") & ":" & Format(MMEntrada, "00")

                        Dim hhSalida, MMSalida As Short
                        ' An exit of 1440 minutes or more falls on the next day, so 24 hours are
                        ' subtracted first. For example, 1530 becomes 90, which shows as 01:30.
                        If HoraSalida \ 60 < 24 Then
                            hhSalida = HoraSalida \ 60
                            MMSalida = (HoraSalida - (hhSalida * 60))
                        Else
                            hhSalida = (HoraSalida - 60 * 24) \ 60
                            MMSalida = (HoraSalida - 60 * 24) - (hhSalida * 60)
                        End If
                        dr.Item("HH_SALIDA") = Format(hhSalida, "00") & ":" & Format(MMSalida, "00")
                    Next
                End Using

                ' The dialog receives the shift rows with their formatted times filled in. The
                ' table it edits is read back through the same property when saving.
                AR.DATATABLE_HORARIOS_TURNOS = dtHorariosTurnos

            End Using

            AR.ShowDialog()

            If Not AR.CANCELADO Then
                Using SQLCNX As New SqlClient.SqlConnection(CADENA_CONEXION_SQLSERVER)
                    SQLCNX.Open()
                    Dim SQLTRN As SqlClient.SqlTransaction = SQLCNX.BeginTransaction

                    oTABLA_HORARIOS.UPDATE(SQLTRN, horarioCodigo, AR.txtDescripcion.Text, AR.pnlColor.BackColor.ToArgb(), AR.DATATABLE_HORARIOS_TURNOS)

                    SQLTRN.Commit()

                    ' The old grid row is removed and a freshly queried copy is imported, so the
                    ' list shows what UPDATE stored.
                    CType(dg.CurrentRow.DataBoundItem, DataRowView).Delete()

                    Using da As New SqlClient.SqlDataAdapter(oTABLA_HORARIOS.SQL & " WHERE CODIGO = " & horarioCodigo, CADENA_CONEXION_SQLSERVER)
                        Dim dt As New DataTable
                        da.Fill(dt)
                        dtHorarios.ImportRow(dt.Rows(0))
                        bsHorarios.Position = bsHorarios.Find("CODIGO", horarioCodigo)
                    End Using

                    ColoreaDataGrid()
                    MessageBox.Show("El registro ha sido grabado.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End Using
            End If
        End Using
    End Sub

    Private Sub BorrarHorarioToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BorrarHorarioToolStripButton.Click
        If dg.CurrentRow Is Nothing Then
            MessageBox.Show("Seleccione un registro.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' No is the default button, so pressing Enter cancels the delete.
        If MessageBox.Show("Ha seleccionado borrar el registro. Está seguro?", "ATENCION", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        Dim codigo As Short = dg.CurrentRow.Cells("dgcCodigo").Value

        Using SQLCNX As New SqlClient.SqlConnection(CADENA_CONEXION_SQLSERVER)
            SQLCNX.Open()
            Dim SQLTRN As SqlClient.SqlTransaction = SQLCNX.BeginTransaction

            oTABLA_HORARIOS.DELETE(SQLTRN, codigo)

            SQLTRN.Commit()
        End Using

        ' The bound row is removed only after the commit. If the delete call throws, the grid
        ' still shows the schedule.
        CType(dg.CurrentRow.DataBoundItem, DataRowView).Delete()

        MessageBox.Show("El registro ha sido borrado.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub SalirToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalirToolStripButton.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Paints each row's swatch cell with the ARGB integer held in its dgcColor cell. It also
    ''' deselects the swatch so the selection highlight does not hide the color.
    ''' </summary>
    Private Sub ColoreaDataGrid()
        For Each dgr As DataGridViewRow In dg.Rows
            dgr.Cells("dgcVista_color").Style.BackColor = Color.FromArgb(dgr.Cells("dgcColor").Value)
            dgr.Cells("dgcVista_color").Selected = False
        Next
    End Sub

    ''' <summary>
    ''' Colors the rows once the form is displayed, after Load has bound the grid.
    ''' </summary>
    Private Sub frmArchivos_Jornadas_Shown(sender As System.Object, e As System.EventArgs) Handles MyBase.Shown
        ColoreaDataGrid()
    End Sub
End Class
