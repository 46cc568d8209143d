''' <summary>
''' Informe de asistencia resumido: tabla RESUMEN; parámetros FECHA_DESDE, FECHA_HASTA, NOMBRE_EMPRESA y NOMBRE_SOFTWARE.
''' </summary>
Public Class crListados_movimientos_informe_control_resumido
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class
