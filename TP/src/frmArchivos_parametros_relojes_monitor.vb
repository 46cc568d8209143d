' Edits the list of clock codes kept in oConfiguracionLocalTP_M.LISTA_RELOJES. On load, each
' stored code is copied into a local table with its description from oTABLA_RELOJES and shown in
' the grid, sorted by code. Adding takes a code from a search dialog, and removing deletes the
' selected row after the user confirms. After either change, GrabarLista rebuilds the whole list
' from the table and saves it.
Imports DrabeTor
Imports Melrilia_Datos_TP

Public Class frmArchivos_parametros_relojes_monitor
    Dim dtDATAGRID As New DataSetArechivos_parametros_relojes_monitor.DATAGRIDDataTable
    Dim bs As New BindingSource

    Private Sub frmArchivos_parametros_monitor_relojes_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Init has to run before PoblarDatagrid reads LISTA_RELOJES.
        oConfiguracionLocalTP_M.Init()
        Call PoblarDatagrid()
    End Sub

    Private Sub PoblarDatagrid()
        For Each reloj As Int16 In oConfiguracionLocalTP_M.LISTA_RELOJES
            Dim fila As DataSetArechivos_parametros_relojes_monitor.DATAGRIDRow = dtDATAGRID.NewDATAGRIDRow
            fila.CODIGO = reloj
            fila.DESCRIPCION = oTABLA_RELOJES.DESCRIPCION(reloj)
            dtDATAGRID.AddDATAGRIDRow(fila)
        Next
        bs.DataSource = dtDATAGRID
        ' The sort applies only to the view; dtDATAGRID keeps rows in the order they were added.
        bs.Sort = "CODIGO"
        dg.AutoGenerateColumns = False
        dg.DataSource = bs
    End Sub

    Private Sub AgregarToolStripButton_Click(sender As System.Object, e As System.EventArgs) Handles AgregarToolStripButton.Click
        With frmBuscar_tabla_relojes
            .ShowDialog()
            If Not .CANCELADO Then
                ' A code already in the table is refused, so each code is saved only once.
                If dtDATAGRID.FindByCODIGO(.CODIGO) Is Nothing Then
                    Dim fila As DataSetArechivos_parametros_relojes_monitor.DATAGRIDRow = dtDATAGRID.NewDATAGRIDRow
                    fila.CODIGO = .CODIGO
                    fila.DESCRIPCION = oTABLA_RELOJES.DESCRIPCION(.CODIGO)
                    dtDATAGRID.AddDATAGRIDRow(fila)
                    ' The new row's place in the sorted view differs from its table index, so it
                    ' is found by its code.
                    bs.Position = bs.Find("CODIGO", .CODIGO)
                    Call GrabarLista()
                Else
                    MessageBox.Show("Ya está en la lista.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
            ' The dialog is disposed whether it was cancelled or not.
            .Dispose()
        End With
    End Sub

    Private Sub QuitarToolStripButton_Click(sender As System.Object, e As System.EventArgs) Handles QuitarToolStripButton.Click
        If dg.CurrentRow Is Nothing Then
            MessageBox.Show("Seleccione un registro.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' Any answer but No deletes; No is the default button.
        If MessageBox.Show("Está seguro que desea eliminar el registro?", "ATENCION", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> System.Windows.Forms.DialogResult.No Then
            Dim Codigo As Int16 = CShort(dg.CurrentRow.Cells.Item("dgcCodigo").Value)
            CType(dg.CurrentRow.DataBoundItem, DataRowView).Delete()
            ' AcceptChanges drops the deleted row from Rows, so GrabarLista never reads a deleted
            ' row.
            dtDATAGRID.AcceptChanges()
            Call GrabarLista()
        End If
    End Sub

    Private Sub GrabarLista()
        Dim temp As New List(Of Int16)
        ' The list is saved in table order, not view order: codes added as 5 then 2 are saved as
        ' 5, 2 but shown as 2, 5.
        For i As Int32 = 0 To dtDATAGRID.Rows.Count - 1
            temp.Add(dtDATAGRID(i).CODIGO)
        Next
        oConfiguracionLocalTP_M.LISTA_RELOJES = temp
        oConfiguracionLocalTP_M.Grabar()
    End Sub

    Private Sub SalirToolStripButton1_Click(sender As System.Object, e As System.EventArgs) Handles SalirToolStripButton1.Click
        Me.Close()
    End Sub

    Private Sub cmdSalir_Click(sender As System.Object, e As System.EventArgs) Handles cmdSalir.Click
        Call SalirToolStripButton1_Click(sender, e)
    End Sub

End Class
