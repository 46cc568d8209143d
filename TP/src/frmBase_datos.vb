' Tests and stores SQL Server connection settings. Loading prefills the fields from
' oConfiguracionLocal. Applying hands the entered values to ParametrosConexionBaseDatos and opens
' a connection with Module1.CADENA_CONEXION_SQLSERVER, and only a successful open lets them be
' copied back and saved with Grabar. The public cancelado stays True unless that save happens.
Imports System.Data.SqlClient
Imports Melrilia_Datos_TP.Module1
Imports Melrilia_Datos_TP
Imports DrabeTor

Public Class frmBase_datos
    Public cancelado As Boolean = True

    Private Sub frmBase_datos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' An empty saved server counts as no configuration; the password box is never prefilled,
        ' so it must be retyped before applying.
        If oConfiguracionLocal.SERVIDOR_SQLSERVER <> "" Then
            txtServidor.Text = oConfiguracionLocal.SERVIDOR_SQLSERVER
            txtInstancia.Text = oConfiguracionLocal.INSTANCIA_SQLSERVER
            txtLogin_name_sqlserver.Text = oConfiguracionLocal.LOGIN_NAME_SQLSERVER
            txtNombre_base_datos.Text = oConfiguracionLocal.NOMBRE_BASE_DATOS
        Else
            txtServidor.Text = "(local)"
            txtInstancia.Text = "SQLExpress"
        End If
    End Sub
    Private Sub cmdAplicar_Click(sender As Object, e As EventArgs) Handles cmdAplicar.Click
        ParametrosConexionBaseDatos(txtServidor.Text, txtInstancia.Text, txtLogin_name_sqlserver.Text, txtPassword_sqlserver.Text, txtNombre_base_datos.Text)

        ' The connection only tests the settings, and Using closes it whether or not Open
        ' succeeds.
        Using cnnArchivoMdf As New SqlClient.SqlConnection(Melrilia_Datos_TP.Module1.CADENA_CONEXION_SQLSERVER)
            Try
                cnnArchivoMdf.Open()
            Catch ex As Exception
                MessageBox.Show("Fallo al intentar conexión la base de datos." & vbCrLf & vbCrLf & "Detalles: " & vbCrLf & ex.Message, "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Leaving here skips saving, so the stored configuration and cancelado keep their
                ' previous values.
                Exit Sub
            End Try
        End Using

        oConfiguracionLocal.SERVIDOR_SQLSERVER = txtServidor.Text
        oConfiguracionLocal.INSTANCIA_SQLSERVER = txtInstancia.Text
        oConfiguracionLocal.LOGIN_NAME_SQLSERVER = txtLogin_name_sqlserver.Text
        oConfiguracionLocal.PASSWORD_SQLSERVER = txtPassword_sqlserver.Text
        oConfiguracionLocal.NOMBRE_BASE_DATOS = txtNombre_base_datos.Text
        oConfiguracionLocal.Grabar()

        MessageBox.Show("La ubicación de la base de datos ha sido establecida.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)
        cancelado = False
        ' A modal form is not disposed by Close, so the caller can still read cancelado.
        Me.Close()
    End Sub

    Private Sub cmdCancelar_Click(sender As Object, e As EventArgs) Handles cmdCancelar.Click
        cancelado = True
        Me.Close()
    End Sub
End Class
