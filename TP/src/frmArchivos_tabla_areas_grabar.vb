Imports Melrilia_Datos_TP

''' <summary>
''' Dialog for entering or modifying an area: it only loads and validates and leaves the write to
''' the caller, and its overridable members let the group dialog reuse it over another table.
''' </summary>
Public Class frmArchivos_tabla_areas_grabar

    ''' <summary>
    ''' Stays True unless Grabar passes its checks; the caller then writes the record.
    ''' </summary>
    Public cancelado As Boolean = True
    ''' <summary>
    ''' Empty means a new area. Otherwise the code of the area to modify, which Load reads and locks.
    ''' </summary>
    Public PARAMETRO_CODIGO As String = ""

    Private Sub frmArchivos_tabla_areas_grabar_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If PARAMETRO_CODIGO <> "" Then
            ' The code is the key of the record being modified, so it cannot be changed while
            ' editing.
            txtCodigo.Enabled = False
            Using cn As New SqlClient.SqlConnection(CADENA_CONEXION_SQLSERVER)
                cn.Open()
                Using cmd As New SqlClient.SqlCommand(CADENA_SELECT & " WHERE CODIGO = @CODIGO", cn)
                    cmd.Parameters.AddWithValue("@CODIGO", PARAMETRO_CODIGO)
                    Using rs As SqlClient.SqlDataReader = cmd.ExecuteReader
                        ' If no row matches, both boxes stay empty and the code box stays
                        ' disabled.
                        If rs.Read() Then
                            txtCodigo.Text = rs("CODIGO").ToString
                            txtDescripcion.Text = rs("DESCRIPCION").ToString
                        End If
                    End Using
                End Using
            End Using
        End If
    End Sub

    Private Sub frmArchivos_tabla_areas_grabar_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F12 Then cmdGrabar_Click(sender, e)
    End Sub

    Private Sub cmdGrabar_Click(sender As Object, e As EventArgs) Handles cmdGrabar.Click
        ' The checks run in order, and the first failure focuses its box and returns, so the
        ' dialog stays open.
        If Not CodigoValido() Then
            MessageBox.Show("Código inválido.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtCodigo.Focus()
        ElseIf txtDescripcion.Text.Trim = "" Then
            MessageBox.Show("Falta la descripción.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtDescripcion.Focus()
        ElseIf PARAMETRO_CODIGO = "" AndAlso EXISTE(txtCodigo.Text) Then
            MessageBox.Show("Registro existente.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtCodigo.Focus()
        Else
            cancelado = False
            Me.Close()
        End If
    End Sub

    ' The group dialog (frmArchivos_tabla_grupos_grabar) is this same form over TABLA_GRUPOS.
    Protected Overridable ReadOnly Property CADENA_SELECT As String = oTABLA_AREAS.CADENA_SELECT

    Protected Overridable Function EXISTE(ByVal codigo As String) As Boolean
        Return oTABLA_AREAS.EXISTE(codigo)
    End Function

    ''' <summary>
    ''' Any non-blank text passes here; the group dialog overrides this to require a Short, so "A1"
    ''' is accepted for an area but refused for a group.
    ''' </summary>
    Protected Overridable Function CodigoValido() As Boolean
        Return txtCodigo.Text.Trim <> ""
    End Function

    ''' <summary>
    ''' One handler serves both the code box and the description box.
    ''' </summary>
    Private Sub txtCodigo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodigo.KeyPress, txtDescripcion.KeyPress
        KeyPressed(e, mTipos.KeyPressedEnum.KEY_TEXTOS)
    End Sub

End Class
