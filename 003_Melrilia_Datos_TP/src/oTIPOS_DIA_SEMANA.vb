''' <summary>Tabla de tipos TIPOS_DIA_SEMANA: días con clave 1 = DOMINGO .. 7 = SABADO (DATEPART(dw)); el enumerado sigue a DayOfWeek (Domingo = 0), de ahí el + 1.</summary>
Public Class oTIPOS_DIA_SEMANA

    Public Shared ReadOnly Property DESCRIPCION(tipo As mTipos.TiposDiaSemanaENUM) As String
        Get
            Using cn As New SqlConnection(CADENA_CONEXION_SQLSERVER)
                cn.Open()
                Using cmd As New SqlCommand("SELECT DESCRIPCION FROM TIPOS_DIA_SEMANA WHERE TIPO = @TIPO", cn)
                    cmd.Parameters.AddWithValue("@TIPO", CByte(tipo + 1))
                    Return Convert.ToString(cmd.ExecuteScalar())
                End Using
            End Using
        End Get
    End Property

End Class
