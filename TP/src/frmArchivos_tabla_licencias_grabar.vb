Imports Melrilia_Datos_TP

''' <summary>
''' Dialog for entering or modifying a leave type whose code is a Short; like the area dialog, it
''' only loads and validates, and the caller writes the record.
''' </summary>
Public Class frmArchivos_tabla_licencias_grabar

    ''' <summary>
    ''' Stays True unless Grabar passes its checks; the caller then writes the record.
    ''' </summary>
    Public cancelado As Boolean = True
    ''' <summary>
    ''' Short.MinValue means a new leave type. Otherwise the code to modify, which Load reads and locks.
    ''' </summary>
    Public PARAMETRO_CODIGO As Int16 = Short.MinValue

    Private Sub frmArchivos_tabla_licencias_grabar_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If PARAMETRO_CODIGO <> Short.MinValue Then
            ' Editing locks the code box, so the key read below is the one that is kept.
            txtCodigo.Enabled = False
            Using cn As New SqlClient.SqlConnection(CADENA_CONEXION_SQLSERVER)
                cn.Open()
                Using cmd As New SqlClient.SqlCommand(oTABLA_LICENCIAS.CADENA_SELECT & " WHERE CODIGO = @CODIGO", cn)
                    ' AddWithValue with an Int16 sends the parameter as a SQL smallint.
                    cmd.Parameters.AddWithValue("@CODIGO", PARAMETRO_CODIGO)
                    Using rs As SqlClient.SqlDataReader = cmd.ExecuteReader
                        If rs.Read() Then
                            txtCodigo.Text = rs("CODIGO").ToString
                            txtDescripcion.Text = rs("DESCRIPCION").ToString
                            ' This value is assigned without ToString and relies on implicit
                            ' conversion to Boolean, so the column must hold a bit value and not
                            ' NULL.
                            chkAcumula_ausencias.Checked = rs("ACUMULA_AUSENCIAS")
                        End If
                    End Using
                End Using
            End Using
        End If
    End Sub

    Private Sub frmArchivos_tabla_licencias_grabar_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F12 Then cmdGrabar_Click(sender, e)
    End Sub

    Private Sub cmdGrabar_Click(sender As Object, e As EventArgs) Handles cmdGrabar.Click
        ' Short.TryParse with its default styles allows surrounding spaces and a sign: " 12 "
        ' gives 12 and "-5" passes, while "1.5" fails and "40000" fails by overflow.
        Dim codigo As Short
        ' The caller parses the code with Short.Parse, so only whole numbers from -32768 to 32767 pass.
        If Not Short.TryParse(txtCodigo.Text, codigo) Then
            MessageBox.Show("Código inválido.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtCodigo.Focus()
        ElseIf txtDescripcion.Text.Trim = "" Then
            MessageBox.Show("Falta la descripción.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtDescripcion.Focus()
        ElseIf PARAMETRO_CODIGO = Short.MinValue AndAlso oTABLA_LICENCIAS.EXISTE(codigo) Then
            MessageBox.Show("Registro existente.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtCodigo.Focus()
        Else
            cancelado = False
            Me.Close()
        End If
    End Sub

    Private Sub txtCodigo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodigo.KeyPress
        ' The code box uses the KEY_NUMEROS_ENTEROS mode of the shared KeyPressed filter, and the
        ' description box uses the KEY_TEXTOS mode.
        KeyPressed(e, mTipos.KeyPressedEnum.KEY_NUMEROS_ENTEROS)
    End Sub

    Private Sub txtDescripcion_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtDescripcion.KeyPress
        KeyPressed(e, mTipos.KeyPressedEnum.KEY_TEXTOS)
    End Sub

End Class
