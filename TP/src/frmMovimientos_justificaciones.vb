Imports System.Data.SqlClient
Imports Melrilia_Datos_TP
Imports Melrilia_Datos_TP.mTipos

Public Class frmMovimientos_justificaciones

    ''' <summary>
    ''' Holds the rows shown in the grid. It starts empty, search results fill it, and after each
    ''' insert or update the saved row is read back from the database and imported into it.
    ''' </summary>
    Private dtRegistros As New DataTable
    ''' <summary>
    ''' Sits between dtRegistros and the grid and keeps the rows sorted by FECHA. Find and Position
    ''' on it are how the handlers below move the grid to a given record.
    ''' </summary>
    Private bsRegistros As New BindingSource

    Public Sub New()

        ' El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        Using oConexion As SqlConnection = New SqlConnection(CADENA_CONEXION_SQLSERVER)
            oConexion.Open()

            ' The condition 1=0 returns no rows, so Fill only builds the columns of CADENA_SELECT.
            ' The table gets the right shape before any search, and later imports and fills match
            ' it.
            Dim CADENA As String = oMOVIMIENTOS_JUSTIFICACIONES.CADENA_SELECT & " WHERE (1=0)"

            Using oDataAdapter As New SqlDataAdapter(CADENA, oConexion)

                oDataAdapter.Fill(dtRegistros)
                ' The key on registro means importing a row whose key is already in the table
                ' fails. The modify handler removes the old row first for this reason.
                dtRegistros.PrimaryKey = New DataColumn() {dtRegistros.Columns.Item("registro")}
                bsRegistros.DataSource = dtRegistros
                bsRegistros.Sort = "FECHA"
                ' Only the designer's columns are shown. Handlers read the key from the column
                ' named dgcRegistro, so that column must exist.
                dg.AutoGenerateColumns = False
                dg.DataSource = bsRegistros

            End Using

        End Using

    End Sub

    Private Sub frmMOVIMIENTOS_JUSTIFICACIONES_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Me.WindowState = FormWindowState.Maximized

    End Sub

    ''' <summary>
    ''' Shows the grid's row count in the status bar. It is called after every insert, delete,
    ''' modify and search so the count stays current.
    ''' </summary>
    Private Sub totaliza()

        RegistrosToolStripStatusLabel.Text = "REGISTROS: " + Me.dg.Rows.Count.ToString

    End Sub

    Private Sub SalirToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalirToolStripButton2.Click

        Me.Close()

    End Sub

    Private Sub NuevoToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NuevoToolStripButton1.Click

        ' Uses the form's default instance. Disposing it at the end of the Using block makes the
        ' next access create a fresh dialog with empty fields.
        Using frm As frmMovimientos_justificaciones_grabar = frmMovimientos_justificaciones_grabar

            frm.ShowDialog()

            ' The dialog's fields are read only when CANCELADO is False.
            If Not frm.CANCELADO Then

                Dim xLegajo As String = frm.txtLegajo.Text
                ' Parsed with the current culture. Text that is not a valid date throws before any
                ' database work starts.
                Dim xFecha As Date = Date.Parse(frm.txtFecha.Text)
                Dim xTipo As TiposJustificacionENUM = frm.txtTipo.SelectedValue
                Dim xComentarios As String = frm.txtComentarios.Text

                Using oConexion As SqlConnection = New SqlConnection(CADENA_CONEXION_SQLSERVER)

                    oConexion.Open()

                    ' If INSERT throws, Commit is never reached. Leaving the Using block closes
                    ' the connection, and the uncommitted insert is not kept.
                    Dim oTrans As SqlTransaction = oConexion.BeginTransaction

                    ' INSERT returns the new record's key. That key is used right after to read
                    ' the stored row back.
                    Dim nuevoREGISTRO As Integer = oMOVIMIENTOS_JUSTIFICACIONES.INSERT(oTrans,
                                                                                       frm.txtLegajo.Text,
                                                                                       xFecha,
                                                                                       xTipo,
                                                                                       xComentarios)
                    oTrans.Commit()

                    ' The row is re-read through the same CADENA_SELECT, so the imported row has
                    ' the same columns as dtRegistros.
                    Dim CADENA As String = oMOVIMIENTOS_JUSTIFICACIONES.CADENA_SELECT & " WHERE MOVIMIENTOS_JUSTIFICACIONES.REGISTRO = @REGISTRO"

                    Using oDataAdapter As New SqlDataAdapter(CADENA, oConexion)

                        oDataAdapter.SelectCommand.Parameters.AddWithValue("@REGISTRO", nuevoREGISTRO)
                        Dim dtConsulta As New DataTable
                        oDataAdapter.Fill(dtConsulta)
                        ' Rows(0) assumes the select found the record. An empty result throws
                        ' here.
                        dtRegistros.ImportRow(dtConsulta.Rows(0))
                        ' Find locates the row in the sorted view and returns its index. Setting
                        ' Position moves the grid's current row onto the new record.
                        bsRegistros.Position = bsRegistros.Find("REGISTRO", nuevoREGISTRO)
                        MessageBox.Show("El registro ha sido grabado.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)

                    End Using

                End Using

                totaliza()

            End If

        End Using

    End Sub

    Private Sub BorrarToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BorrarToolStripButton3.Click

        If dg.CurrentRow Is Nothing Then
            MessageBox.Show("Seleccione un registro.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If MessageBox.Show("Está seguro que desea borrar el registro?",
                           "ATENCION",
                           MessageBoxButtons.YesNo,
                           MessageBoxIcon.Question,
                           MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then Exit Sub

        ' This key is used only in the Else branch below, when no whole rows are selected.
        Dim xREGISTRO As Integer = CInt(dg.CurrentRow.Cells("dgcRegistro").Value)

        Using oConexion As SqlConnection = New SqlConnection(CADENA_CONEXION_SQLSERVER)

            oConexion.Open()
            Dim oTrans As SqlTransaction = oConexion.BeginTransaction

            ' All DELETEs run before any grid row is removed. If one of them throws, the grid is
            ' left unchanged and the transaction is never committed.
            If dg.SelectedRows.Count > 0 Then
                For Each row As DataGridViewRow In dg.SelectedRows
                    oMOVIMIENTOS_JUSTIFICACIONES.DELETE(oTrans,
                                                        CInt(row.Cells("dgcRegistro").Value))
                Next
                For Each row As DataGridViewRow In dg.SelectedRows
                    ' DataBoundItem is the row view behind each grid row. Removing it through the
                    ' binding source also removes the DataRow from dtRegistros.
                    bsRegistros.Remove(row.DataBoundItem)
                Next
            Else
                ' Used when the selection is not made of whole rows. Only the current row is
                ' deleted.
                oMOVIMIENTOS_JUSTIFICACIONES.DELETE(oTrans,
                                                    xREGISTRO)
                bsRegistros.RemoveCurrent()
            End If

            oTrans.Commit()

        End Using

        totaliza()

        MessageBox.Show("El registro ha sido borrado.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    Private Sub ModificarToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModificarToolStripButton1.Click

        If dg.CurrentRow Is Nothing Then
            MessageBox.Show("Seleccione un registro.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim xREGISTRO As Integer = CInt(dg.CurrentRow.Cells("dgcRegistro").Value)

        Using frm As frmMovimientos_justificaciones_grabar = frmMovimientos_justificaciones_grabar

            ' Tells the dialog which record to load for editing.
            frm.PARAMETRO_REGISTRO = xREGISTRO
            frm.ShowDialog()

            If Not frm.CANCELADO Then

                ' The old row is removed before the edited one is imported. Otherwise ImportRow
                ' would meet the primary key on registro with the same value and fail.
                bsRegistros.RemoveCurrent()

                Using oConexion As SqlConnection = New SqlConnection(CADENA_CONEXION_SQLSERVER)

                    oConexion.Open()
                    Dim oTrans As SqlTransaction = oConexion.BeginTransaction

                    oMOVIMIENTOS_JUSTIFICACIONES.UPDATE(oTrans,
                                                        xREGISTRO,
                                                        frm.txtLegajo.Text,
                                                        Date.Parse(frm.txtFecha.Text),
                                                        CByte(frm.txtTipo.SelectedValue),
                                                        frm.txtComentarios.Text)

                    oTrans.Commit()

                    ' The integer key is placed directly into the SQL text. Unlike the insert
                    ' path, no parameter is used here.
                    Dim CADENA As String = oMOVIMIENTOS_JUSTIFICACIONES.CADENA_SELECT & " WHERE MOVIMIENTOS_JUSTIFICACIONES.REGISTRO = " & xREGISTRO

                    Using oDataAdapter As New SqlDataAdapter(CADENA, oConexion)

                        Dim dtConsulta As New DataTable
                        oDataAdapter.Fill(dtConsulta)
                        dtRegistros.ImportRow(dtConsulta.Rows(0))
                        ' Restores the grid's current row to the modified record, now in its
                        ' sorted position.
                        bsRegistros.Position = bsRegistros.Find("REGISTRO", xREGISTRO)

                    End Using

                End Using

                totaliza()

                MessageBox.Show("El registro ha sido modificado.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)

            End If

        End Using

    End Sub

    Private Sub txtLegajo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

        KeyPressed(e, KeyPressedEnum.NumerosEntero)

    End Sub

    ''' <summary>
    ''' Replaces the grid contents with the rows matching the condition built in the search dialog.
    ''' </summary>
    Private Sub BuscarToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuscarToolStripButton1.Click

        Dim frm As frmBuscar_movimientos_justificaciones = frmBuscar_movimientos_justificaciones

        frm.ShowDialog()

        If Not frm.CANCELADO Then

            ' Clearing first makes the new results replace the old ones. Rows that no longer match
            ' the condition are dropped instead of lingering.
            dtRegistros.Rows.Clear()

            Using oConexion As SqlConnection = New SqlConnection(CADENA_CONEXION_SQLSERVER)

                oConexion.Open()

                ' CADENA_WHERE is appended as raw SQL text after WHERE. The dialog must supply a
                ' complete condition.
                Using oDataAdapter As New SqlDataAdapter(oMOVIMIENTOS_JUSTIFICACIONES.CADENA_SELECT & " WHERE " & frm.CADENA_WHERE, oConexion)

                    oDataAdapter.Fill(dtRegistros)

                    totaliza()

                    If dtRegistros.Rows.Count = 0 Then
                        MessageBox.Show("No hay registros.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End If

                End Using

            End Using

        End If

        ' The dialog is not in a Using block, so it is disposed here. This makes the next search
        ' start from a new default instance.
        frm.Dispose()
        frm = Nothing

    End Sub

End Class
