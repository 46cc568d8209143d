''' <summary>MOVIMIENTOS_JORNADAS: jornadas registradas a mano, una por LEGAJO y FECHA.</summary>
Public Class oMOVIMIENTOS_JORNADAS

    Private Shared Sub Grabar(trs As SqlTransaction, sql As String, legajo As String, fecha As Date, descripcion As String, horas_normales As Decimal, horas_simples As Decimal, horas_50 As Decimal, horas_100 As Decimal, observaciones As String)
        Using cmd As New SqlCommand(sql, trs.Connection, trs)
            cmd.Parameters.AddWithValue("@LEGAJO", legajo)
            cmd.Parameters.AddWithValue("@FECHA", fecha)
            cmd.Parameters.AddWithValue("@DESCRIPCION_HORARIO", descripcion)
            cmd.Parameters.AddWithValue("@HORAS_N", horas_normales)
            cmd.Parameters.AddWithValue("@HORAS_S", horas_simples)
            cmd.Parameters.AddWithValue("@HORAS_50", horas_50)
            cmd.Parameters.AddWithValue("@HORAS_100", horas_100)
            cmd.Parameters.AddWithValue("@OBSERVACIONES", observaciones)
            ' USUARIO is the current user from Module1, stored with every write.
            cmd.Parameters.AddWithValue("@USUARIO", USUARIO)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Public Shared Sub INSERT(trs As SqlTransaction, legajo As String, fecha As Date, descripcion As String, horas_normales As Decimal, horas_simples As Decimal, horas_50 As Decimal, horas_100 As Decimal, observaciones As String)
        ' Stamps F_ALTA with the server clock. This class has no EXISTE, so any duplicate check
        ' for the same LEGAJO and FECHA belongs to the caller.
        Grabar(trs, "INSERT INTO MOVIMIENTOS_JORNADAS (LEGAJO, FECHA, DESCRIPCION_HORARIO, HORAS_N, HORAS_S, HORAS_50, HORAS_100, OBSERVACIONES, F_ALTA, USUARIO)" &
               " VALUES (@LEGAJO, @FECHA, @DESCRIPCION_HORARIO, @HORAS_N, @HORAS_S, @HORAS_50, @HORAS_100, @OBSERVACIONES, GETDATE(), @USUARIO)",
               legajo, fecha, descripcion, horas_normales, horas_simples, horas_50, horas_100, observaciones)
    End Sub

    Public Shared Sub UPDATE(trs As SqlTransaction, legajo As String, fecha As Date, descripcion As String, horas_normales As Decimal, horas_simples As Decimal, horas_50 As Decimal, horas_100 As Decimal, observaciones As String)
        ' Rewrites hours, description and observations of the row for LEGAJO + FECHA. To move a
        ' day, DELETE and INSERT inside the same trs. A pair with no row updates nothing.
        Grabar(trs, "UPDATE MOVIMIENTOS_JORNADAS SET DESCRIPCION_HORARIO = @DESCRIPCION_HORARIO, HORAS_N = @HORAS_N, HORAS_S = @HORAS_S, HORAS_50 = @HORAS_50, HORAS_100 = @HORAS_100" &
               ", OBSERVACIONES = @OBSERVACIONES, F_MODI = GETDATE(), USUARIO = @USUARIO WHERE LEGAJO = @LEGAJO AND FECHA = @FECHA",
               legajo, fecha, descripcion, horas_normales, horas_simples, horas_50, horas_100, observaciones)
    End Sub

    Public Shared Sub DELETE(trs As SqlTransaction, legajo As String, fecha As Date)
        ' Deletes the day for the legajo; a pair with no row affects nothing.
        Using cmd As New SqlCommand("DELETE FROM MOVIMIENTOS_JORNADAS WHERE LEGAJO = @LEGAJO AND FECHA = @FECHA", trs.Connection, trs)
            cmd.Parameters.AddWithValue("@LEGAJO", legajo)
            cmd.Parameters.AddWithValue("@FECHA", fecha)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

End Class
