' Lists area records (code and description) in a grid and lets the user add, edit and delete them.
' Load reads the whole table through the shared select string into dtRegistros, which reaches the
' grid only through bsRegistros, sorted by CODIGO. Add and edit show the edit dialog, write
' through oTABLA_AREAS inside a transaction, then read that one row back and import it into the
' local table, so the whole list is not reloaded. Delete removes the row from the database and
' from the bound table. Totaliza refreshes the record count after load, add and edit.
#Region "Imports"

Imports System.Data.SqlClient
Imports Melrilia_Datos_TP
Imports Melrilia_Datos_TP.Module1

#End Region

Public Class frmArchivos_tabla_areas

#Region "Declaraciones"

    ''' <summary>
    ''' Holds every row read at load, plus the rows imported after each add or edit.
    ''' </summary>
    Dim dtRegistros As New DataTable
    ''' <summary>
    ''' Keeps rows sorted by CODIGO, and its Find is used to move the grid onto a saved row.
    ''' </summary>
    Dim bsRegistros As New BindingSource

#End Region

#Region "Eventos del Formulario"

    Private Sub frmArchivos_tabla_areas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.WindowState = FormWindowState.Maximized

        Using oConn As New Global.System.Data.SqlClient.SqlConnection(CADENA_CONEXION_SQLSERVER)

            oConn.Open()

            Dim CADENA_SELECT As String = oTABLA_AREAS.CADENA_SELECT & " ORDER BY CODIGO"

            Using da As New SqlDataAdapter(CADENA_SELECT, oConn)

                da.Fill(dtRegistros)

                bsRegistros.DataSource = dtRegistros
                bsRegistros.Sort = "CODIGO"

                ' Only the columns set up in the designer are shown, and the handlers read the
                ' code by its column name, dgcCodigo.
                dg.AutoGenerateColumns = False
                dg.DataSource = bsRegistros

            End Using

        End Using

        Totaliza()

    End Sub

#End Region

#Region "Botones toolStrip"

    Private Sub NuevoToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NuevoToolStripButton.Click

        ' Takes the project's default instance of the edit form; it is disposed at the end, so the
        ' next access builds a new one.
        Dim frm As frmArchivos_tabla_areas_grabar = frmArchivos_tabla_areas_grabar

        frm.ShowDialog()

        ' The dialog sets cancelado; the database is written only when it is False.
        If Not frm.cancelado Then

            Using oConn As New Global.System.Data.SqlClient.SqlConnection(CADENA_CONEXION_SQLSERVER)

                oConn.Open()

                Dim oTran As SqlTransaction = oConn.BeginTransaction

                oTABLA_AREAS.INSERT(oTran, frm.txtCodigo.Text, frm.txtDescripcion.Text)

                ' The insert is committed before the row is read back on the same connection.
                oTran.Commit()

                ' Re-reads only the new row, so the grid holds the values stored in the database,
                ' not the raw text box contents.
                Using da As New SqlDataAdapter(oTABLA_AREAS.CADENA_SELECT & " WHERE CODIGO = @CODIGO", oConn)

                    da.SelectCommand.Parameters.AddWithValue("@CODIGO", frm.txtCodigo.Text)

                    Dim dt As New DataTable

                    da.Fill(dt)

                    ' ImportRow copies the row into dtRegistros; the sorted BindingSource places
                    ' it by CODIGO, and Find returns its index so it becomes the current row.
                    dtRegistros.ImportRow(dt.Rows(0))
                    bsRegistros.Position = bsRegistros.Find("CODIGO", frm.txtCodigo.Text)

                    MessageBox.Show("El registro ha sido grabado.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)

                End Using

            End Using

            Totaliza()

        End If

        frm.Dispose()
        frm = Nothing

    End Sub

    Private Sub ModificarToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModificarToolStripButton.Click

        If dg.CurrentRow Is Nothing Then
            MessageBox.Show("Seleccione un registro.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' The code is captured before the dialog opens; it is the key for the update and for the
        ' re-read, and only the description changes.
        Dim Codigo As String = dg.CurrentRow.Cells("dgcCodigo").Value.ToString

        Dim frm As frmArchivos_tabla_areas_grabar = frmArchivos_tabla_areas_grabar

        frm.PARAMETRO_CODIGO = Codigo

        frm.ShowDialog()

        If Not frm.cancelado Then

            ' The old bound row leaves the view here, and the re-read copy imported below takes
            ' its place, so the code shows once.
            CType(dg.CurrentRow.DataBoundItem, DataRowView).Delete()

            Using oConn As New Global.System.Data.SqlClient.SqlConnection(CADENA_CONEXION_SQLSERVER)

                oConn.Open()

                Dim oTran As SqlTransaction = oConn.BeginTransaction

                oTABLA_AREAS.UPDATE(oTran, Codigo, frm.txtDescripcion.Text)

                oTran.Commit()

                Using da As New SqlDataAdapter(oTABLA_AREAS.CADENA_SELECT & " WHERE CODIGO = @CODIGO", oConn)

                    da.SelectCommand.Parameters.AddWithValue("@CODIGO", Codigo)

                    Dim dt As New DataTable

                    da.Fill(dt)

                    dtRegistros.ImportRow(dt.Rows(0))
                    bsRegistros.Position = bsRegistros.Find("CODIGO", Codigo)

                End Using

            End Using

            Totaliza()

            MessageBox.Show("El registro ha sido modificado.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End If

        frm.Dispose()
        frm = Nothing

    End Sub

    Private Sub BorrarToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BorrarToolStripButton.Click

        If dg.CurrentRow Is Nothing Then
            MessageBox.Show("Seleccione un registro.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' Button2 (No) is the default, so pressing Enter does not confirm the delete.
        If MessageBox.Show("Está seguro que desea borrar el registro?", "ATENCION", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then Exit Sub

        Dim Codigo As String = dg.CurrentRow.Cells("dgcCodigo").Value.ToString

        Using oConn As New Global.System.Data.SqlClient.SqlConnection(CADENA_CONEXION_SQLSERVER)

            oConn.Open()

            Dim oTran As SqlTransaction = oConn.BeginTransaction

            oTABLA_AREAS.DELETE(oTran, Codigo)

            ' Drops the bound row from the local table, so the grid matches the database without a
            ' reload.
            CType(dg.CurrentRow.DataBoundItem, DataRowView).Delete()

            oTran.Commit()

        End Using

        MessageBox.Show("El registro ha sido borrado.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    Private Sub SalirToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalirToolStripButton.Click
        ' Shares the close logic with the cmdSalir button.
        cmdSalir_Click(sender, e)
    End Sub

    Private Sub cmdSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalir.Click
        Me.Close()
    End Sub

#End Region

#Region "Funciones locales"

    Private Sub Totaliza()

        ' Counts the rows the grid shows right now.
        RegistrosToolStripStatusLabel.Text = "REGISTROS: " & dg.Rows.Count

    End Sub

#End Region


End Class
