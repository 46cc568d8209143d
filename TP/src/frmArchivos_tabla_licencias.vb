' Shows the rows returned by oTABLA_LICENCIAS.CADENA_SELECT in the grid dg and lets the user add,
' change and delete them. Adding and changing go through the dialog
' frmArchivos_tabla_licencias_grabar. Each write runs in its own SQL transaction. Afterwards the
' handlers patch the in-memory table dtRegistros instead of reloading it, and Totaliza refreshes
' the row count shown in the status bar.
Imports Melrilia_Datos_TP

Public Class frmArchivos_tabla_licencias

    ''' <summary>
    ''' dtRegistros is filled once at load and then edited in place by every handler. bsRegistros
    ''' sits between it and the grid, so Find and Position calls work against the sorted view.
    ''' </summary>
    Private dtRegistros As New DataTable
    Private bsRegistros As New BindingSource

    Private Sub frmArchivos_tabla_licencias_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = Windows.Forms.FormWindowState.Maximized
        Using cn As New System.Data.SqlClient.SqlConnection(CADENA_CONEXION_SQLSERVER)
            cn.Open()
            ' Ordering in SQL and sorting on the binding source keep rows imported later in CODIGO
            ' order too.
            Dim sSql As String = oTABLA_LICENCIAS.CADENA_SELECT + " ORDER BY CODIGO"
            Using da As New SqlClient.SqlDataAdapter(sSql, cn)
                da.Fill(dtRegistros)
                bsRegistros.DataSource = dtRegistros
                bsRegistros.Sort = "CODIGO"
                ' Only the designer columns are shown, including dgcCodigo, which the edit and
                ' delete handlers read the key from.
                dg.AutoGenerateColumns = False
                dg.DataSource = bsRegistros
            End Using
        End Using
        Totaliza()
    End Sub

    Private Sub NuevoToolStripButton_Click(sender As System.Object, e As System.EventArgs) Handles NuevoToolStripButton.Click
        ' This uses the default instance. It is disposed at the end so the next access creates a
        ' fresh dialog with empty fields.
        With My.Forms.frmArchivos_tabla_licencias_grabar
            .ShowDialog()
            If .cancelado = False Then
                Using cn As New SqlClient.SqlConnection(CADENA_CONEXION_SQLSERVER)
                    cn.Open()
                    Dim trn As SqlClient.SqlTransaction = cn.BeginTransaction()
                    ' Short.Parse throws if the code is not numeric or falls outside -32768 to
                    ' 32767, and no row is written in that case.
                    oTABLA_LICENCIAS.INSERT(trn, Short.Parse(.txtCodigo.Text), .txtDescripcion.Text, .chkAcumula_ausencias.Checked)
                    trn.Commit()
                    ' The saved row is read back by its code so the grid shows the values as
                    ' stored. ImportRow then copies the first result row into dtRegistros.
                    Using da As New SqlClient.SqlDataAdapter(oTABLA_LICENCIAS.CADENA_SELECT + " WHERE CODIGO = @CODIGO", cn)
                        da.SelectCommand.Parameters.AddWithValue("@CODIGO", Short.Parse(.txtCodigo.Text))
                        Dim dt As New DataTable
                        da.Fill(dt)
                        dtRegistros.ImportRow(dt.Rows(0))
                        bsRegistros.Position = bsRegistros.Find("CODIGO", .txtCodigo.Text)
                        MessageBox.Show("El registro ha sido grabado.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End Using
                End Using
                Totaliza()
            End If
            .Dispose()
        End With
    End Sub

    Private Sub ModificarToolStripButton_Click(sender As System.Object, e As System.EventArgs) Handles ModificarToolStripButton.Click
        If dg.CurrentRow Is Nothing Then
            MessageBox.Show("Seleccione un registro.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' The key comes from the grid cell and is converted to Int16.
        Dim id As Int16 = dg.CurrentRow.Cells("dgcCodigo").Value
        With My.Forms.frmArchivos_tabla_licencias_grabar
            ' The key is handed to the dialog. UPDATE uses id rather than txtCodigo, so the code
            ' itself is never changed.
            .PARAMETRO_CODIGO = id
            .ShowDialog()
            If .cancelado = False Then
                ' The old row is marked deleted so it leaves the view. The reread row is imported
                ' below, leaving one grid row for this code.
                CType(dg.CurrentRow.DataBoundItem, DataRowView).Delete()
                Using cn As New SqlClient.SqlConnection(CADENA_CONEXION_SQLSERVER)
                    cn.Open()
                    Dim trn As SqlClient.SqlTransaction = cn.BeginTransaction()
                    oTABLA_LICENCIAS.UPDATE(trn, id, .txtDescripcion.Text, .chkAcumula_ausencias.Checked)
                    trn.Commit()
                    ' id is an Int16, so concatenating it yields a plain numeric literal in the
                    ' WHERE clause.
                    Using da As New SqlClient.SqlDataAdapter(oTABLA_LICENCIAS.CADENA_SELECT + " WHERE CODIGO = " & id, cn)
                        Dim dt As New DataTable
                        da.Fill(dt)
                        dtRegistros.ImportRow(dt.Rows(0))
                        bsRegistros.Position = bsRegistros.Find("CODIGO", id)
                    End Using
                End Using
                ' Totaliza counts grid rows, so it must run after dtRegistros has changed.
                Totaliza()
                MessageBox.Show("El registro ha sido modificado.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            .Dispose()
        End With
    End Sub

    Private Sub BorrarToolStripButton_Click(sender As System.Object, e As System.EventArgs) Handles BorrarToolStripButton.Click
        If dg.CurrentRow Is Nothing Then
            MessageBox.Show("Seleccione un registro.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' No is the default button, so pressing Enter cancels the deletion.
        If MessageBox.Show("Está seguro que desea borrar el registro?", "ATENCION", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then Exit Sub
        Dim id As Int16 = dg.CurrentRow.Cells("dgcCodigo").Value
        Using cn As New SqlClient.SqlConnection(CADENA_CONEXION_SQLSERVER)
            cn.Open()
            Dim trn As SqlClient.SqlTransaction = cn.BeginTransaction()
            oTABLA_LICENCIAS.DELETE(trn, id)
            ' The grid row is removed inside the transaction. If DELETE throws first, the row
            ' stays visible.
            CType(dg.CurrentRow.DataBoundItem, DataRowView).Delete()
            trn.Commit()
        End Using
        MessageBox.Show("El registro ha sido borrado.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub SalirToolStripButton_Click(sender As System.Object, e As System.EventArgs) Handles SalirToolStripButton.Click
        ' Both exit controls share one closing path.
        cmdSalir_Click(sender, e)
    End Sub

    Private Sub cmdSalir_Click(sender As System.Object, e As System.EventArgs) Handles cmdSalir.Click
        Me.Close()
    End Sub

    Private Sub Totaliza()
        RegistrosToolStripStatusLabel.Text = "REGISTROS: " & dg.Rows.Count
    End Sub

End Class
