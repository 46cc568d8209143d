''' <summary>Tabla de tipos TIPOS_REGISTRO_FICHADA: cómo se registró la fichada (manual, importada).</summary>
Public Class oTIPOS_REGISTRO_FICHADA

    Public Shared ReadOnly Property DESCRIPCION(tipo As mTipos.TiposRegistroFichadaENUM) As String
        Get
            Using cn As New SqlConnection(CADENA_CONEXION_SQLSERVER)
                cn.Open()
                Using cmd As New SqlCommand("SELECT DESCRIPCION FROM TIPOS_REGISTRO_FICHADA WHERE TIPO = @TIPO", cn)
                    cmd.Parameters.AddWithValue("@TIPO", CByte(tipo))
                    Return Convert.ToString(cmd.ExecuteScalar())
                End Using
            End Using
        End Get
    End Property

End Class
