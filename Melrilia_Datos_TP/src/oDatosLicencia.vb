''' <summary>
''' Datos de la licencia que lee TP.Module1.CONTROL_LICENCIA. El control es por FINGERPRINT (servicio de
''' licencias); la fecha constante ya venció y la variable empieza vacía, así que ninguna deja pasar el control.
''' </summary>
Public Class oDatosLicencia

    Public Const TIPO_CONTOL_LICENCIA As String = "FINGERPRINT"

    Public Const CONST_FECHA_VENCE_CONSTANTE As Date = #11/30/2016#

    ''' <summary>Vencimiento de la última licencia que dio el servicio de licencias.</summary>
    Public Shared FECHA_VENCE_LICENCIA_VARIABLE As Date = Date.MinValue

End Class
