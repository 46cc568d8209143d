''' <summary>
''' Parámetros del proceso de fichadas, leídos de TABLA_PARAMETROS antes de procesar. Las horas de comienzo y fin de
''' la noche y de comienzo del descanso del sábado quedan en minutos desde la medianoche (21:00 = 1260).
''' </summary>
Module Parametros

    Public PARAMETRO_REDONDEO_HORAS As Decimal
    Public PARAMETRO_HORA_NOCHE_COMIENZA As Integer
    Public PARAMETRO_HORA_NOCHE_TERMINA As Integer
    Public PARAMETRO_HORA_SABADO_DESCANSO_COMIENZA As Integer
    Public PARAMETRO_TIPO_ALGORITMO_FLEXIBLE As mTipos.TiposAlgoritmosFlexibleENUM

    Sub Init()
        PARAMETRO_REDONDEO_HORAS = oTABLA_PARAMETROS.SELECT_REDONDEO_HORAS()
        PARAMETRO_TIPO_ALGORITMO_FLEXIBLE = oTABLA_PARAMETROS.SELECT_TIPO_ALGORITMO_FLEXIBLE()
        PARAMETRO_HORA_SABADO_DESCANSO_COMIENZA = CInt(oTABLA_PARAMETROS.SELECT_HORA_SABADO_DESCANSO_COMIENZA().TotalMinutes)

        Using cn As New SqlClient.SqlConnection(CADENA_CONEXION_SQLSERVER)
            cn.Open()
            Using cmd As New SqlClient.SqlCommand("SELECT HORA_NOCHE_DESDE, HORA_NOCHE_HASTA FROM TABLA_PARAMETROS", cn)
                Using dr As SqlClient.SqlDataReader = cmd.ExecuteReader()
                    dr.Read()
                    PARAMETRO_HORA_NOCHE_COMIENZA = CInt(CType(dr("HORA_NOCHE_DESDE"), TimeSpan).TotalMinutes)
                    PARAMETRO_HORA_NOCHE_TERMINA = CInt(CType(dr("HORA_NOCHE_HASTA"), TimeSpan).TotalMinutes)
                End Using
            End Using
        End Using
    End Sub

End Module
