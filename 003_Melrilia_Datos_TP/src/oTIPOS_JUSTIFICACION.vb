''' <summary>Tabla de tipos TIPOS_JUSTIFICACION: tipos de justificación.</summary>
Public Class oTIPOS_JUSTIFICACION

    Public Shared ReadOnly Property DESCRIPCION(tipo As mTipos.TiposJustificacionENUM) As String
        Get
            Using cn As New SqlConnection(CADENA_CONEXION_SQLSERVER)
                cn.Open()
                Using cmd As New SqlCommand("SELECT DESCRIPCION FROM TIPOS_JUSTIFICACION WHERE TIPO = @TIPO", cn)
                    cmd.Parameters.AddWithValue("@TIPO", CByte(tipo))
                    Return Convert.ToString(cmd.ExecuteScalar())
                End Using
            End Using
        End Get
    End Property

End Class
