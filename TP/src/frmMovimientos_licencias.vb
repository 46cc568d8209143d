Imports System.Data.SqlClient
Imports System.Windows.Forms.DialogResult
Imports Melrilia_Datos_TP

Public Class frmMovimientos_licencias

    ''' <summary>
    ''' Holds the rows currently shown. The constructor gives it its schema and key, and every
    ''' handler adds, removes or replaces rows here, so the grid follows the database without a full
    ''' reload.
    ''' </summary>
    Dim dtRegistros As New DataTable
    ''' <summary>
    ''' Sits between dtRegistros and the grid. It keeps the rows ordered by FECHA_COMIENZA and
    ''' provides Find and Position to move to a record after an insert or update.
    ''' </summary>
    Dim bsRegistros As New BindingSource

    Public Sub New()

        ' Llamada necesaria para inicializar el componente.
        InitializeComponent()

        Using cn As New SqlConnection(CADENA_CONEXION_SQLSERVER)
            cn.Open()

            ' The always-false filter returns no rows, but Fill still builds the column schema, so
            ' the form opens empty.
            Dim cadena As String = oMOVIMIENTOS_LICENCIAS.CADENA_SELECT & " WHERE (1=0)"

            Using da_Datos As New SqlDataAdapter(cadena, cn)
                da_Datos.Fill(dtRegistros)
                ' Keying the table on registro keeps each record number unique among the loaded
                ' rows, so importing an already loaded record raises a constraint error instead of
                ' duplicating it.
                dtRegistros.PrimaryKey = New DataColumn() {dtRegistros.Columns("registro")}

                bsRegistros.DataSource = dtRegistros
                bsRegistros.Sort = "FECHA_COMIENZA"

                ' Columns come from the designer, and the handlers read the record number through
                ' the designer column dgcRegistro.
                dg.AutoGenerateColumns = False
                dg.DataSource = bsRegistros

            End Using
        End Using
    End Sub

    Private Sub frmMovimientos_licencias_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized

    End Sub


    Private Sub totaliza()
        ' Called after each insert, delete, update or search, so the status bar matches the grid.
        Me.RegistrosToolStripStatusLabel.Text = "REGISTROS: " & dg.Rows.Count.ToString
    End Sub

#Region "MENU"

    Private Sub SalirToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalirToolStripButton2.Click
        Me.Close()
    End Sub


    Private Sub NuevoToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NuevoToolStripButton1.Click
        ' The dialog is used through its default instance. After it closes, CANCELADO tells
        ' whether the user confirmed, and its text boxes hold the values to save.
        With frmMovimientos_licencias_grabar
            .ShowDialog()

            If Not .CANCELADO Then

                ' Both dates are parsed before any connection opens, so text that is not a date
                ' throws before anything is written.
                Dim fecha_comienza As Date = Date.Parse(.txtFecha_comienza.Text)
                Dim fecha_termina As Date = Date.Parse(.txtFecha_termina.Text)

                Using cn As New SqlConnection(CADENA_CONEXION_SQLSERVER)

                    cn.Open()

                    Dim tr As SqlTransaction = cn.BeginTransaction

                    ' INSERT returns the new record number, which is used below to read back the
                    ' full row as CADENA_SELECT shapes it.
                    Dim registro As Integer = oMOVIMIENTOS_LICENCIAS.INSERT(tr, .txtLegajo.Text, fecha_comienza, fecha_termina, Short.Parse(.txtCodigo_licencia.Text))

                    ' The commit must come before the read-back, because the adapter's command has
                    ' no transaction set and would fail while one is pending on the connection.
                    tr.Commit()

                    Using da As New SqlClient.SqlDataAdapter(oMOVIMIENTOS_LICENCIAS.CADENA_SELECT & " WHERE MOVIMIENTOS_LICENCIAS.REGISTRO = @REGISTRO", cn)
                        da.SelectCommand.Parameters.AddWithValue("@REGISTRO", registro)

                        Dim dt As New DataTable
                        da.Fill(dt)

                        ' Only the single fetched row is added to the shared table. Find then
                        ' moves the cursor to it, wherever the FECHA_COMIENZA sort placed it.
                        dtRegistros.ImportRow(dt.Rows(0))
                        bsRegistros.Position = bsRegistros.Find("REGISTRO", registro)

                        MessageBox.Show("El registro ha sido grabado.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End Using
                End Using

                totaliza()

            End If

            ' Disposing the default instance makes the next use of frmMovimientos_licencias_grabar
            ' create a fresh form, so values from this entry do not carry over.
            .Dispose()
        End With

    End Sub

    Private Sub BorrarToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BorrarToolStripButton3.Click

        If dg.CurrentRow Is Nothing Then
            MessageBox.Show("Seleccione un registro.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If MessageBox.Show("Está seguro que desea borrar el registro?", "ATENCION", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then
            Exit Sub
        End If

        ' The current row's key, used only when no whole rows are selected.
        Dim registro As Integer = CInt(dg.CurrentRow.Cells("dgcRegistro").Value)

        Using cn As New SqlConnection(CADENA_CONEXION_SQLSERVER)

            cn.Open()

            Dim tr As SqlTransaction = cn.BeginTransaction

            ' Every selected row is deleted inside one transaction. The grid rows are removed in a
            ' second loop, which is reached only if all database deletes returned without an
            ' exception.
            If dg.SelectedRows.Count > 0 Then
                For Each dr As DataGridViewRow In dg.SelectedRows
                    oMOVIMIENTOS_LICENCIAS.DELETE(tr, CInt(dr.Cells("dgcRegistro").Value))
                Next

                For Each dr As DataGridViewRow In dg.SelectedRows
                    bsRegistros.Remove(dr.DataBoundItem)
                Next
            Else
                oMOVIMIENTOS_LICENCIAS.DELETE(tr, registro)
                bsRegistros.RemoveCurrent()
            End If

            tr.Commit()

        End Using

        totaliza()

        MessageBox.Show("El registro ha sido borrado.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub


    Private Sub ModificarToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModificarToolStripButton1.Click

        If dg.CurrentRow Is Nothing Then
            MessageBox.Show("Seleccione un registro.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Dim registro As Integer = CInt(dg.CurrentRow.Cells("dgcRegistro").Value)


        With frmMovimientos_licencias_grabar
            ' Tells the dialog which record is being edited.
            .PARAMETRO_REGISTRO = registro
            .ShowDialog()

            If Not .CANCELADO Then

                ' The old row leaves the table here. The re-read row is imported below, so the
                ' grid shows the values the database now holds.
                bsRegistros.RemoveCurrent()

                Using cn As New SqlConnection(CADENA_CONEXION_SQLSERVER)

                    cn.Open()

                    Dim tr As SqlTransaction = cn.BeginTransaction

                    oMOVIMIENTOS_LICENCIAS.UPDATE(tr, registro, .txtLegajo.Text, Date.Parse(.txtFecha_comienza.Text), Date.Parse(.txtFecha_termina.Text), Short.Parse(.txtCodigo_licencia.Text))

                    tr.Commit()

                    ' Same read-back as in the insert handler, with the record number appended to
                    ' the query text.
                    Using da_datos As New SqlClient.SqlDataAdapter(oMOVIMIENTOS_LICENCIAS.CADENA_SELECT & " WHERE MOVIMIENTOS_LICENCIAS.REGISTRO = " & CStr(registro), cn)

                        Dim dt As New DataTable

                        da_datos.Fill(dt)

                        dtRegistros.ImportRow(dt.Rows(0))
                        bsRegistros.Position = bsRegistros.Find("REGISTRO", registro)

                    End Using
                End Using

                totaliza()

                MessageBox.Show("El registro ha sido modificado.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)

            End If

            .Dispose()
        End With

    End Sub


    Private Sub txtLegajo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Hands the key event to the shared KeyPressed routine in NUMERICO mode.
        KeyPressed(e, mTipos.KeyPressedEnum.NUMERICO)
    End Sub


#End Region

    Private Sub BuscarToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuscarToolStripButton1.Click
        With frmBuscar_movimientos_licencias
            .ShowDialog()

            If Not .CANCELADO Then
                ' Clearing the rows keeps the constructor's schema and key, so the search result
                ' replaces the grid content instead of adding to it.
                dtRegistros.Rows.Clear()


                Using cn As New SqlConnection(CADENA_CONEXION_SQLSERVER)

                    cn.Open()

                    ' The search dialog supplies the whole condition after WHERE as text in
                    ' CADENA_WHERE.
                    Using da_datos As New SqlClient.SqlDataAdapter(oMOVIMIENTOS_LICENCIAS.CADENA_SELECT & " WHERE " & .CADENA_WHERE, cn)

                        da_datos.Fill(dtRegistros)
                        totaliza()

                    End Using
                End Using
            End If

            .Dispose()
        End With

    End Sub

End Class
