Imports Melrilia_Datos_TP

''' <summary>
''' Edits the company name kept in oTABLA_PARAMETROS; pressing F12 and clicking Grabar take the same
''' save path.
''' </summary>
Public Class frmArchivos_parametros_establecimiento

    Private Sub frmArchivos_parametros_establecimiento_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtNombre_empresa.Text = oTABLA_PARAMETROS.NOMBRE_EMPRESA
    End Sub

    Private Sub frmArchivos_parametros_establecimiento_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F12 Then cmdGrabar_Click(sender, e)
    End Sub

    Private Sub cmdGrabar_Click(sender As Object, e As EventArgs) Handles cmdGrabar.Click
        ' Trim makes a name of only spaces count as missing, and the form then stays open with
        ' nothing written.
        If txtNombre_empresa.Text.Trim = "" Then
            MessageBox.Show("Falta el nombre.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtNombre_empresa.Focus()
            Exit Sub
        End If
        Using cn As New SqlClient.SqlConnection(CADENA_CONEXION_SQLSERVER)
            cn.Open()
            ' The update runs in its own transaction and is committed before the form closes; if
            ' it throws, Commit is skipped and disposing the connection rolls the work back.
            Dim trs As SqlClient.SqlTransaction = cn.BeginTransaction
            oTABLA_PARAMETROS.UPDATE_NOMBRE_EMPRESA(trs, txtNombre_empresa.Text.Trim)
            trs.Commit()
        End Using
        Me.Close()
    End Sub

    Private Sub txtNombre_empresa_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtNombre_empresa.KeyPress
        KeyPressed(e, mTipos.KeyPressedEnum.KEY_TEXTOS)
    End Sub

End Class
