''' <summary>Tabla de tipos TIPOS_FICHADA: tipo de fichada (entrada, salida).</summary>
Public Class oTIPOS_FICHADA

    Public Shared ReadOnly Property DESCRIPCION(tipo As mTipos.TiposFichadaENUM) As String
        Get
            Return DESCRIPCION_TIPO("TIPOS_FICHADA", CByte(tipo))
        End Get
    End Property

End Class
