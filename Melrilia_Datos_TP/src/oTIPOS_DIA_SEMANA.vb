''' <summary>Tabla de tipos TIPOS_DIA_SEMANA: días con clave 1 = DOMINGO .. 7 = SABADO (DATEPART(dw)); el enumerado sigue a DayOfWeek (Domingo = 0), de ahí el + 1.</summary>
Public Class oTIPOS_DIA_SEMANA

    Public Shared ReadOnly Property DESCRIPCION(tipo As mTipos.TiposDiaSemanaENUM) As String
        Get
            Return DESCRIPCION_TIPO("TIPOS_DIA_SEMANA", CByte(tipo + 1))
        End Get
    End Property

End Class
