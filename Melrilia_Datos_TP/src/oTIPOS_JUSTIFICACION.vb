''' <summary>Tabla de tipos TIPOS_JUSTIFICACION: tipos de justificación.</summary>
Public Class oTIPOS_JUSTIFICACION

    Public Shared ReadOnly Property DESCRIPCION(tipo As mTipos.TiposJustificacionENUM) As String
        Get
            Return DESCRIPCION_TIPO("TIPOS_JUSTIFICACION", CByte(tipo))
        End Get
    End Property

End Class
