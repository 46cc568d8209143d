''' <summary>
''' Informe de asistencia detallado: tabla RESUMEN y subinforme DETALLES con la tabla JORNADAS; parámetros
''' FECHA_DESDE, FECHA_HASTA, MOSTRAR_DETALLES, MOSTRAR_FICHADAS, MOSTRAR_FICHADAS_OMITIDAS, NOMBRE_EMPRESA y
''' NOMBRE_SOFTWARE.
''' </summary>
Public Class crListados_movimientos_informe_control
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class
