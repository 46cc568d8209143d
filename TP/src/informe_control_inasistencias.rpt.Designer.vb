''' <summary>
''' Informe de inasistencias: tabla RESUMEN; parámetros FECHA_DESDE, FECHA_HASTA, NOMBRE_EMPRESA y NOMBRE_SOFTWARE.
''' </summary>
Public Class crListados_movimientos_informe_control_inasistencias
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class
