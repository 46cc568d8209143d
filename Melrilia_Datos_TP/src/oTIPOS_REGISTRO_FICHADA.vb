''' <summary>Tabla de tipos TIPOS_REGISTRO_FICHADA: cómo se registró la fichada (manual, importada).</summary>
Public Class oTIPOS_REGISTRO_FICHADA

    Public Shared ReadOnly Property DESCRIPCION(tipo As mTipos.TiposRegistroFichadaENUM) As String
        Get
            Return DESCRIPCION_TIPO("TIPOS_REGISTRO_FICHADA", CByte(tipo))
        End Get
    End Property

End Class
