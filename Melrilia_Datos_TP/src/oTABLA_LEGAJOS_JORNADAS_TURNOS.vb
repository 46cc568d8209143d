''' <summary>
''' TABLA_LEGAJOS_JORNADAS_TURNOS: the shifts of each day of an employee's calendar, as date and time.
''' oTABLA_LEGAJOS_JORNADAS writes and deletes them together with their day.
''' </summary>
Public Class oTABLA_LEGAJOS_JORNADAS_TURNOS

    Public Const SQL As String = "SELECT TABLA_LEGAJOS_JORNADAS_TURNOS.* FROM TABLA_LEGAJOS_JORNADAS_TURNOS"

    ''' <summary>Creates TABLA_LEGAJOS_JORNADAS_TURNOS inside the migration transaction trs.</summary>
    Public Shared Sub CREATE(trs As SqlTransaction)
        Using cmd As New SqlCommand("CREATE TABLE TABLA_LEGAJOS_JORNADAS_TURNOS (LEGAJO NVARCHAR(12) NOT NULL, FECHA DATE NOT NULL, DESCRIPCION_TURNO NVARCHAR(40) NULL, " &
                                    "HORA_ENTRADA DATETIME NULL, HORA_INICIA_ENTRADA DATETIME NULL, HORA_TERMINA_ENTRADA DATETIME NULL, " &
                                    "HORA_SALIDA DATETIME NULL, HORA_INICIA_SALIDA DATETIME NULL, HORA_TERMINA_SALIDA DATETIME NULL, " &
                                    "F_ALTA DATETIME NULL, F_MODI DATETIME NULL, USUARIO NVARCHAR(50) NULL)", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

End Class
