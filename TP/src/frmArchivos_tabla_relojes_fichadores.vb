' Dialog for creating or editing one row of TABLA_RELOJES. The constructor fills the clock-type
' combo from TIPOS_RELOJ. On Load, if the caller has set PARAMETRO_CODIGO, the form reads that row
' into the fields and locks the code box. Saving (button or F12) checks the fields in order, then
' inserts or updates inside a transaction, clears CANCELADO and closes. The caller must set
' PARAMETRO_CODIGO between construction and showing the form, and read CANCELADO afterwards.
Imports Melrilia_Datos_TP
Imports System.Data.SqlClient

Public Class frmArchivos_tabla_relojes_fichadores

    ''' <summary>
    ''' Starts True so any way of closing the form other than a completed save reports cancellation;
    ''' only cmdGrabar_Click sets it to False.
    ''' </summary>
    Public CANCELADO As Boolean = True
    ''' <summary>
    ''' Short.MinValue marks "new record"; any other value is the CODIGO of the row to edit. Load
    ''' and cmdGrabar_Click both branch on this value.
    ''' </summary>
    Public PARAMETRO_CODIGO As Short = Short.MinValue

    Sub New()
        InitializeComponent()

        Using SQL_CONNECTION As New SqlClient.SqlConnection(Melrilia_Datos_TP.Module1.CADENA_CONEXION_SQLSERVER)
            SQL_CONNECTION.Open()
            Using SQL_DATA_ADAPTER As New SqlClient.SqlDataAdapter("SELECT * FROM TIPOS_RELOJ", Melrilia_Datos_TP.Module1.CADENA_CONEXION_SQLSERVER)
                'tabla
                Dim dt As New DataTable
                SQL_DATA_ADAPTER.Fill(dt)
                'presentación
                Dim bs As New BindingSource
                bs.DataSource = dt
                ' Sorting on the BindingSource orders the combo items by description without
                ' reordering the DataTable itself.
                bs.Sort = "DESCRIPCION"
                'data binding
                txtTipo_reloj.DisplayMember = "DESCRIPCION"
                txtTipo_reloj.ValueMember = "TIPO"
                txtTipo_reloj.DataSource = bs
                ' Binding selects the first item automatically; resetting to -1 leaves
                ' SelectedValue as Nothing until the user picks a type, which the save check
                ' reports as "Falta el tipo de reloj".
                txtTipo_reloj.SelectedIndex = -1
            End Using
        End Using

    End Sub

    Private Sub frmArchivos_tabla_relojes_fichadores_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Edit mode only. The code box is disabled because the update is keyed on
        ' PARAMETRO_CODIGO, not on the text box.
        If PARAMETRO_CODIGO <> Short.MinValue Then

            txtCodigo.Enabled = False

            Using SQL_CONNECTION As New SqlClient.SqlConnection(Melrilia_Datos_TP.Module1.CADENA_CONEXION_SQLSERVER)
                SQL_CONNECTION.Open()
                Using SQL_COMMAND As New SqlClient.SqlCommand("SELECT * FROM TABLA_RELOJES WHERE CODIGO = " & PARAMETRO_CODIGO, SQL_CONNECTION)
                    Using SQL_READER As SqlClient.SqlDataReader = SQL_COMMAND.ExecuteReader
                        ' If no row matches, the fields stay empty and the form still opens in
                        ' edit mode.
                        If SQL_READER.Read() Then
                            txtCodigo.Text = SQL_READER("CODIGO").ToString
                            txtDescripcion.Text = SQL_READER("DESCRIPCION").ToString
                            txtIp.Text = SQL_READER("IP").ToString
                            txtPuerto.Text = SQL_READER("PUERTO").ToString
                            ' Selects the combo item whose TIPO value equals the stored
                            ' TIPO_RELOJ.
                            txtTipo_reloj.SelectedValue = SQL_READER("TIPO_RELOJ")
                        End If
                        SQL_READER.Close()
                    End Using
                End Using
            End Using

        End If
    End Sub

    Private Sub frmArchivos_tabla_relojes_fichadores_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' F12 runs the same validation and save path as the Grabar button.
        If e.KeyCode = Keys.F12 Then
            cmdGrabar_Click(sender, e)
        End If
    End Sub

    Private Sub txtCodigo_GotFocus(sender As Object, e As EventArgs) Handles txtCodigo.GotFocus
        txtCodigo.SelectAll()
    End Sub

    Private Sub txtCodigo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodigo.KeyPress
        KeyPressed(e, mTipos.KeyPressedEnum.INTEGER_SHORT)
    End Sub

    Private Sub txtCodigo_LostFocus(sender As Object, e As EventArgs) Handles txtCodigo.LostFocus
        txtCodigo.Text = txtCodigo.Text.Trim
    End Sub

    Private Sub txtDescripcion_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDescripcion.KeyDown
        ' Marking Enter as handled keeps the key from being processed further by the description
        ' box.
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtDescripcion_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtDescripcion.KeyPress
        KeyPressed(e, mTipos.KeyPressedEnum.STRING_NOMBRE)
    End Sub

    Private Sub txtDescripcion_LostFocus(sender As Object, e As EventArgs) Handles txtDescripcion.LostFocus
        txtDescripcion.Text = txtDescripcion.Text.Trim
    End Sub

    ''' <summary>
    ''' Each check in turn shows a message and focuses its field, and only when all pass does the
    ''' save run. A blank IP asks Yes/No with No as the default: No returns to the IP box, while Yes
    ''' saves without an IP.
    ''' </summary>
    Private Sub cmdGrabar_Click(sender As Object, e As EventArgs) Handles cmdGrabar.Click

        If txtCodigo.Text = "" Then
            MessageBox.Show("Código inválido.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtCodigo.Focus()
        ElseIf txtDescripcion.Text = "" Then
            MessageBox.Show("Falta la descripción.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtDescripcion.Focus()
        ElseIf txtIp.Text = "" AndAlso MessageBox.Show("No podrá accesar el reloj a traves de la red porque no estableció el número de IP.", "ATENCION", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
            txtIp.Focus()
        ElseIf txtTipo_reloj.SelectedValue Is Nothing Then
            MessageBox.Show("Falta el tipo de reloj.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtTipo_reloj.Focus()
        Else

            Dim PUERTO As Integer
            If txtIp.Text <> "" Then
                If Not Integer.TryParse(txtPuerto.Text, PUERTO) Then
                    MessageBox.Show("Número inválido.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txtPuerto.Focus()
                    Exit Sub
                End If
            Else
                PUERTO = Integer.MinValue
            End If

            ' The duplicate check runs only for new records, since in edit mode the code cannot
            ' change.
            If PARAMETRO_CODIGO = Short.MinValue AndAlso oTABLA_RELOJES.EXISTE(Short.Parse(txtCodigo.Text)) Then
                MessageBox.Show("Registro existente.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtCodigo.Focus()
            Else
                Using SQL_CONNECTION As New SqlClient.SqlConnection(Melrilia_Datos_TP.Module1.CADENA_CONEXION_SQLSERVER)
                    SQL_CONNECTION.Open()
                    ' The insert or update runs on this transaction and is committed before the
                    ' connection is disposed.
                    Dim SQL_TRANSACTION As SqlClient.SqlTransaction = SQL_CONNECTION.BeginTransaction

                    If PARAMETRO_CODIGO = Short.MinValue Then
                        ' SelectedValue holds the TIPO column value, which is converted to Short
                        ' and then cast to the clock-type enum.
                        oTABLA_RELOJES.INSERT(SQL_TRANSACTION, Short.Parse(txtCodigo.Text), txtDescripcion.Text, txtIp.Text, PUERTO, CType(CShort(txtTipo_reloj.SelectedValue), mTipos.TiposRelojENUM))
                    Else
                        oTABLA_RELOJES.UPDATE(SQL_TRANSACTION, PARAMETRO_CODIGO, txtDescripcion.Text, txtIp.Text, PUERTO, CType(CShort(txtTipo_reloj.SelectedValue), mTipos.TiposRelojENUM))
                    End If

                    SQL_TRANSACTION.Commit()
                End Using
                ' Set only after Commit returns, so the caller sees False only when the write
                ' completed.
                CANCELADO = False
                ' Closing a modal dialog does not dispose it, so the caller can still read CANCELADO.
                Me.Close()
            End If

        End If

    End Sub

    Private Sub txtPuerto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPuerto.KeyPress
        KeyPressed(e, mTipos.KeyPressedEnum.INTEGER)
    End Sub

    Private Sub txtIp_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtIp.KeyPress
        KeyPressed(e, mTipos.KeyPressedEnum.INTEGER)
    End Sub

    Private Sub cmdPing_Click(sender As Object, e As EventArgs) Handles cmdPing.Click
        ' Pings whatever is typed in the IP box. A False result means no reply within the timeout,
        ' while an invalid address throws and is caught below.
        Try
            If My.Computer.Network.Ping(txtIp.Text) Then
                MessageBox.Show("El servidor respondio satisfactoriamente...", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("Exedió el tiempo de espera.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub txtTipo_reloj_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTipo_reloj.KeyPress
        KeyPressed(e, mTipos.KeyPressedEnum.INTEGER)
    End Sub

End Class
