' Shows the group table in a grid and lets the user add, modify and delete its records. Load reads
' every row into dtRegistros, which the grid sees through bsRegistros sorted by CODIGO. Each add
' or modify opens the frmArchivos_tabla_grupos_grabar dialog, writes through
' Melrilia_Datos_TP.oTABLA_GRUPOS inside a transaction, then reads back only the affected row and
' imports it into dtRegistros instead of reloading the whole table. Totaliza refreshes the record
' count after every change.
Option Explicit On

Imports System.Data.SqlClient

Public Class frmArchivos_tabla_grupos

    ''' <summary>
    ''' Local copy of the rows; after the initial load it is kept in step by ImportRow and Delete,
    ''' not by re-querying.
    ''' </summary>
    Private dtRegistros As New DataTable
    ''' <summary>
    ''' Sits between dtRegistros and the grid so the view stays sorted and Find can locate a row by
    ''' CODIGO.
    ''' </summary>
    Private bsRegistros As New BindingSource

    Private Sub frmArchivos_tabla_grupos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        WindowState = FormWindowState.Maximized

        ' querys
        Using cnn As New SqlConnection(Melrilia_Datos_TP.CADENA_CONEXION_SQLSERVER)
            cnn.Open()

            Dim sSQL As String
            ' The base select gets an ORDER BY here and a WHERE filter in the add and modify
            ' handlers.
            sSQL = Melrilia_Datos_TP.oTABLA_GRUPOS.CADENA_SELECT + " ORDER BY CODIGO"

            Using da As New SqlDataAdapter(sSQL, cnn)
                da.Fill(dtRegistros)
                bsRegistros.DataSource = dtRegistros
                ' Sorting the view keeps imported rows in code order, since ImportRow places them
                ' at the end of the table.
                bsRegistros.Sort = "CODIGO"
                ' Only the designer-defined columns are shown, among them dgcCodigo, which the
                ' other handlers read.
                dg.AutoGenerateColumns = False
                dg.DataSource = bsRegistros
            End Using
        End Using

        ' totaliza
        Totaliza()

        ' fin
    End Sub

    Private Sub NuevoToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NuevoToolStripButton.Click
        ' Default instance of the dialog; disposing it on every exit path makes the next use
        ' create a fresh one with no leftover values.
        Dim frm = TP.frmArchivos_tabla_grupos_grabar
        frm.ShowDialog()

        ' en caso que apretó salir
        If frm.CANCELADO = True Then
            frm.Dispose()
            frm = Nothing
            Exit Sub
        End If

        ' query
        Dim sSQL As String

        ' grabar el registro
        Using cnn As New SqlConnection(Melrilia_Datos_TP.CADENA_CONEXION_SQLSERVER)
            cnn.Open()

            ' transaccion
            Dim tr As SqlTransaction = cnn.BeginTransaction
            ' Committing right away makes the new row visible to the read-back query on the same
            ' connection.
            Melrilia_Datos_TP.oTABLA_GRUPOS.INSERT(tr, frm.txtCodigo.Text, frm.txtDescripcion.Text)
            tr.Commit()

            ' query para recuperar el registro recien agregado
            sSQL = Melrilia_Datos_TP.oTABLA_GRUPOS.CADENA_SELECT + " WHERE CODIGO = @CODIGO"

            Using da As New SqlDataAdapter(sSQL, cnn)
                da.SelectCommand.Parameters.AddWithValue("@CODIGO", frm.txtCodigo.Text)
                Dim dt As New DataTable
                da.Fill(dt)
                ' Rows(0) requires the read-back to find the code just written; the copy joins
                ' dtRegistros in the same shape as the loaded rows.
                dtRegistros.ImportRow(dt.Rows(0))

                ' posiciona en el registro agregado
                bsRegistros.Position = bsRegistros.Find("CODIGO", frm.txtCodigo.Text)

                ' avisa q grabó
                MessageBox.Show("El registro ha sido grabado.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)

                ' fin
            End Using
        End Using

        ' totaliza
        Totaliza()

        ' fin
        frm.Dispose()
        frm = Nothing
    End Sub

    Private Sub ModificarToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModificarToolStripButton.Click
        ' si no hay ningun registro seleccionado
        If dg.CurrentRow Is Nothing Then
            MessageBox.Show("Seleccione un registro.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' recupera el codigo seleccionado
        Dim id As String = dg.CurrentRow.Cells("dgcCodigo").Value.ToString

        ' abre la ventana para la modificación
        Dim frm = TP.frmArchivos_tabla_grupos_grabar
        ' Tells the dialog which record it is editing.
        frm.PARAMETRO_CODIGO = id
        frm.ShowDialog()

        ' en caso que apretó salir
        If frm.CANCELADO = True Then
            frm.Dispose()
            frm = Nothing
            Exit Sub
        End If

        ' querys
        Dim sSQL As String

        ' borra el registro de la grilla
        CType(dg.CurrentRow.DataBoundItem, DataRowView).Delete()

        ' se trae un registro desde la base de datos
        Using cnn As New SqlConnection(Melrilia_Datos_TP.CADENA_CONEXION_SQLSERVER)
            cnn.Open()

            ' modificar
            Dim tr As SqlTransaction = cnn.BeginTransaction
            ' Only the description changes; the code stays the key.
            Melrilia_Datos_TP.oTABLA_GRUPOS.UPDATE(tr, id, frm.txtDescripcion.Text)
            tr.Commit()

            ' recupera el registro borrado
            sSQL = Melrilia_Datos_TP.oTABLA_GRUPOS.CADENA_SELECT + " WHERE CODIGO = @CODIGO"

            Using da As New SqlDataAdapter(sSQL, cnn)
                da.SelectCommand.Parameters.AddWithValue("@CODIGO", id)
                Dim dt As New DataTable
                da.Fill(dt)
                dtRegistros.ImportRow(dt.Rows(0))

                ' posiciona en el registro modificado
                bsRegistros.Position = bsRegistros.Find("CODIGO", id)

                ' fin
            End Using
        End Using

        ' totaliza
        Totaliza()

        ' avisa q grabó
        MessageBox.Show("El registro ha sido modificado.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)

        ' fin
        frm.Dispose()
        frm = Nothing
    End Sub

    Private Sub BorrarToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BorrarToolStripButton.Click
        ' si no hay ningun registro seleccionado
        If dg.CurrentRow Is Nothing Then
            MessageBox.Show("Seleccione un registro.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' mensaje de seguridad
        If MessageBox.Show("Está seguro que desea borrar el registro?", "ATENCION", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        ' recupera el codigo seleccionado
        Dim iID As String = dg.CurrentRow.Cells("dgcCodigo").Value.ToString

        ' borrado 
        Using cnn As New SqlConnection(Melrilia_Datos_TP.CADENA_CONEXION_SQLSERVER)
            cnn.Open()

            Dim tr As SqlTransaction = cnn.BeginTransaction
            Melrilia_Datos_TP.oTABLA_GRUPOS.DELETE(tr, iID)
            ' The grid row is removed inside the same block as the database delete, before the
            ' commit.
            CType(dg.CurrentRow.DataBoundItem, DataRowView).Delete()
            tr.Commit()
        End Using

        ' totaliza
        Totaliza()

        ' avisa q borró
        MessageBox.Show("El registro ha sido borrado.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub SalirToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalirToolStripButton.Click
        ' Shares the close behaviour of the cmdSalir button.
        cmdSalir_Click(sender, e)
    End Sub

    Private Sub cmdSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalir.Click
        Close()
    End Sub

    Private Sub Totaliza()
        ' totaliza
        RegistrosToolStripStatusLabel.Text = "REGISTROS: " & dg.Rows.Count
    End Sub

End Class
