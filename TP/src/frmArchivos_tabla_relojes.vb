' Shows the clock table in a grid and keeps an in-memory table in step with the database as
' records are added, edited or deleted. On load, a query joins each clock with its clock-type
' description, and the result is bound to the grid through a binding source sorted by CODIGO. Add
' and edit open the fichadores dialog. After a save, they re-read only the affected row from the
' server and import it, so the joined description column is filled too. Delete removes the record
' in the database inside a transaction, then removes the grid row. Every path that changes rows
' ends by calling Totaliza to refresh the record count.
Imports Melrilia_Datos_TP.Module1
Imports Melrilia_Datos_TP
Imports System.Data.SqlClient
Public Class frmArchivos_tabla_relojes

    ''' <summary>
    ''' Holds every loaded row plus the joined DESCRIPCION_TIPO_RELOJ column; the handlers below
    ''' change it row by row instead of refilling it.
    ''' </summary>
    Private dtRegistros As New DataTable
    Private bsRegistros As New BindingSource

    Private Sub frmArchivos_tabla_relojes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.WindowState = FormWindowState.Maximized

        'central
        Using oDb As New SqlConnection(CADENA_CONEXION_SQLSERVER)
            oDb.Open()
            ' The LEFT JOIN keeps clocks whose TIPO_RELOJ has no match in TIPOS_RELOJ; for those
            ' the description comes back null.
            Dim sSQL As String = "SELECT TABLA_RELOJES.*, TIPOS_RELOJ.DESCRIPCION AS DESCRIPCION_TIPO_RELOJ FROM TABLA_RELOJES LEFT JOIN TIPOS_RELOJ ON TIPOS_RELOJ.TIPO = TABLA_RELOJES.TIPO_RELOJ ORDER BY CODIGO"
            Using oDA As New SqlDataAdapter(sSQL, oDb)
                oDA.Fill(dtRegistros)
                bsRegistros.DataSource = dtRegistros
                bsRegistros.Sort = "CODIGO"
                ' With auto-generation off, the grid shows only its designer columns; the handlers
                ' read the selected code through the column named dgcCodigo.
                dg.AutoGenerateColumns = False
                dg.DataSource = bsRegistros
            End Using
        End Using

        Totaliza()

    End Sub

#Region " Botonera de mantenimiento "

    Private Sub NuevoToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NuevoToolStripButton.Click

        Dim f As frmArchivos_tabla_relojes_fichadores = frmArchivos_tabla_relojes_fichadores
        f.ShowDialog()

        ' Only a saved dialog leads to the reload; a cancelled one just gets disposed.
        If f.CANCELADO = False Then
            'traigo la nueva fila contra la base y no la cargo desde el formulario fichador porque tengo que cargar 
            'la descripcion del tipo de reloj (viene de una base diferente)
            Using oDb As New SqlConnection(CADENA_CONEXION_SQLSERVER)
                oDb.Open()
                Using oDA As New SqlDataAdapter("SELECT TABLA_RELOJES.*, TIPOS_RELOJ.DESCRIPCION AS DESCRIPCION_TIPO_RELOJ FROM TABLA_RELOJES LEFT JOIN TIPOS_RELOJ ON TIPOS_RELOJ.TIPO = TABLA_RELOJES.TIPO_RELOJ WHERE CODIGO = @CODIGO", oDb)
                    oDA.SelectCommand.Parameters.AddWithValue("@CODIGO", f.txtCodigo.Text)
                    Dim dt As New DataTable
                    oDA.Fill(dt)
                    ' ImportRow copies the freshly read row into dtRegistros, and Find then
                    ' locates it by CODIGO so the grid selection moves to the new record.
                    Me.dtRegistros.ImportRow(dt.Rows(0))
                    Me.bsRegistros.Position = bsRegistros.Find("CODIGO", f.txtCodigo.Text)
                    MessageBox.Show("El registro ha sido grabado.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End Using
            End Using
            Totaliza()
        End If

        f.Dispose()
        f = Nothing

    End Sub

    Private Sub ModificarToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModificarToolStripButton.Click

        If dg.CurrentRow Is Nothing Then
            MessageBox.Show("Seleccione un registro.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Dim iCodigo As Short = dg.CurrentRow.Cells("dgcCodigo").Value

        Dim f As frmArchivos_tabla_relojes_fichadores = frmArchivos_tabla_relojes_fichadores
        ' The dialog receives the code of the selected row before it is shown.
        f.PARAMETRO_CODIGO = iCodigo
        f.ShowDialog()

        If f.CANCELADO = False Then

            'borro la fila
            CType(dg.CurrentRow.DataBoundItem, DataRowView).Delete()

            'traigo la nueva fila contra la base y no la cargo desde el formulario fichador porque tengo que cargar 
            'la descripcion del tipo de reloj (viene de una base diferente)
            Using oDb As New SqlConnection(CADENA_CONEXION_SQLSERVER)
                oDb.Open()
                ' The old grid row was already deleted from the table, so importing this freshly
                ' read row replaces it with the saved values and the current type description.
                Using oDA As New SqlDataAdapter("SELECT TABLA_RELOJES.*, TIPOS_RELOJ.DESCRIPCION AS DESCRIPCION_TIPO_RELOJ FROM TABLA_RELOJES LEFT JOIN TIPOS_RELOJ ON TIPOS_RELOJ.TIPO = TABLA_RELOJES.TIPO_RELOJ WHERE CODIGO = " & iCodigo, oDb)
                    Dim dt As New DataTable
                    oDA.Fill(dt)
                    Me.dtRegistros.ImportRow(dt.Rows(0))
                    Me.bsRegistros.Position = Me.bsRegistros.Find("CODIGO", iCodigo)
                End Using
            End Using
            Totaliza()
            MessageBox.Show("El registro ha sido modificado.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

        f.Dispose()
        f = Nothing

    End Sub

    Private Sub BorrarToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BorrarToolStripButton.Click

        If dg.CurrentRow Is Nothing Then
            MessageBox.Show("Seleccione un registro.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If MessageBox.Show("Está seguro que desea borrar el registro?", "ATENCION", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        Dim iCodigo As Short = dg.CurrentRow.Cells("dgcCodigo").Value

        Using oDB As New SqlConnection(Melrilia_Datos_TP.Module1.CADENA_CONEXION_SQLSERVER)
            oDB.Open()
            ' The DELETE through oTABLA_RELOJES and the grid removal both happen before Commit. If
            ' the DELETE throws, the grid row is left in place.
            Dim trans As SqlTransaction = oDB.BeginTransaction
            oTABLA_RELOJES.DELETE(trans, iCodigo)
            CType(dg.CurrentRow.DataBoundItem, DataRowView).Delete()
            trans.Commit()
        End Using
        Totaliza()
        MessageBox.Show("El registro ha sido borrado.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)


    End Sub

    Private Sub SalirToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalirToolStripButton.Click

        ' The toolbar exit reuses the button handler, so both close the form the same way.
        Call cmdSalir_Click(sender, e)


    End Sub

    Private Sub cmdSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalir.Click

        Me.Close()

    End Sub

#End Region

    Private Sub Totaliza()

        ' The count follows the grid rows, which track the binding source, so imported rows are
        ' counted and deleted ones are not.
        Me.RegistrosToolStripStatusLabel.Text = "REGISTROS: " & dg.Rows.Count

    End Sub

End Class
