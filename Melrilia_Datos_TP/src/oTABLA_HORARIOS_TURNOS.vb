''' <summary>
''' TABLA_HORARIOS_TURNOS: the shifts of a day schedule, in minutes after midnight of the day (1440 or more is the
''' next day). HH_ENTRADA and HH_SALIDA are empty text columns the schedule form fills with "hh:mm".
''' </summary>
Public Class oTABLA_HORARIOS_TURNOS

    Public Const SQL As String = "SELECT TABLA_HORARIOS_TURNOS.*, '' AS HH_ENTRADA, '' AS HH_SALIDA FROM TABLA_HORARIOS_TURNOS"

End Class
