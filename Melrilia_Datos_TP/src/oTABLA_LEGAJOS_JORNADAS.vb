''' <summary>
''' TABLA_LEGAJOS_JORNADAS: an employee's calendar, one row per day with its day schedule (CODIGO_HORARIO).
''' Each day's shifts live in TABLA_LEGAJOS_JORNADAS_TURNOS: INSERT writes them from the schedule's
''' TABLA_HORARIOS_TURNOS and DELETE removes them with the day.
''' </summary>
Public Class oTABLA_LEGAJOS_JORNADAS

    ''' <summary>
    ''' The weekday lookup matches DATEPART(dw, FECHA), whose numbering follows the session's
    ''' DATEFIRST setting. COLOR is NULL for a day with no schedule or with a code missing from
    ''' TABLA_HORARIOS.
    ''' </summary>
    Public Const SQL As String = "SELECT TABLA_LEGAJOS_JORNADAS.*, TIPOS_DIA_SEMANA.DESCRIPCION AS DESCRIPCION_DIA_SEMANA, TABLA_HORARIOS.COLOR" &
        " FROM ((TABLA_LEGAJOS_JORNADAS LEFT JOIN TABLA_HORARIOS ON TABLA_HORARIOS.CODIGO = TABLA_LEGAJOS_JORNADAS.CODIGO_HORARIO)" &
        " LEFT JOIN TIPOS_DIA_SEMANA ON TIPOS_DIA_SEMANA.TIPO = DATEPART(dw, TABLA_LEGAJOS_JORNADAS.FECHA))"

    ''' <summary>Creates TABLA_LEGAJOS_JORNADAS inside the migration transaction trs.</summary>
    Public Shared Sub CREATE(trs As SqlTransaction)
        ' The primary key (LEGAJO, FECHA) allows one row per employee per date, so a second INSERT
        ' for the same day fails. Running CREATE when the table already exists also fails, and the
        ' rollback is left to the owner of trs.
        Using cmd As New SqlCommand("CREATE TABLE TABLA_LEGAJOS_JORNADAS (LEGAJO NVARCHAR(12) NOT NULL, FECHA DATE NOT NULL, CODIGO_HORARIO SMALLINT NULL, " &
                                    "DESCRIPCION_HORARIO NVARCHAR(50) NULL, F_ALTA DATETIME NULL, F_MODI DATETIME NULL, USUARIO NVARCHAR(50) NULL, " &
                                    "CONSTRAINT PK_TABLA_LEGAJOS_JORNADAS PRIMARY KEY (LEGAJO, FECHA))", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' Reads on a fresh connection outside any transaction, and fecha.Date drops the time part, so
    ''' any time of day matches the DATE column.
    ''' </summary>
    Private Shared Function Valor(columna As String, legajo As String, fecha As Date) As Object
        Using cn As New SqlConnection(CADENA_CONEXION_SQLSERVER)
            cn.Open()
            Using cmd As New SqlCommand("SELECT " & columna & " FROM TABLA_LEGAJOS_JORNADAS WHERE LEGAJO = @LEGAJO AND FECHA = @FECHA", cn)
                cmd.Parameters.AddWithValue("@LEGAJO", legajo)
                cmd.Parameters.AddWithValue("@FECHA", fecha.Date)
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    Public Shared Function EXISTE(legajo As String, fecha As Date) As Boolean
        ' COUNT(*) always returns a number, so this is False only when the employee has no row for
        ' that date.
        Return CInt(Valor("COUNT(*)", legajo, fecha)) > 0
    End Function

    ''' <summary>The day's schedule code; Short.MinValue when the day has none.</summary>
    Public Shared ReadOnly Property CODIGO_HORARIO(legajo As String, fecha As Date) As Short
        Get
            Dim v As Object = Valor("CODIGO_HORARIO", legajo, fecha)
            ' Nothing (no such day) and DBNull (a day without a schedule) both read as
            ' Short.MinValue.
            Return If(v Is Nothing OrElse v Is DBNull.Value, Short.MinValue, CShort(v))
        End Get
    End Property

    ''' <summary>
    ''' Adds the day with schedule codigo_horario and copies that schedule's shifts to the day: minutes after
    ''' midnight become the day's date and time (1440 or more fall on the next day).
    ''' </summary>
    Public Shared Sub INSERT(trs As SqlTransaction, legajo As String, fecha As Date, codigo_horario As Short, descripcion_horario As String)
        ' The day row goes first, with the schedule's description copied into it as given, so
        ' later renames in TABLA_HORARIOS do not change existing days.
        Using cmd As New SqlCommand("INSERT INTO TABLA_LEGAJOS_JORNADAS (LEGAJO, FECHA, CODIGO_HORARIO, DESCRIPCION_HORARIO, F_ALTA, F_MODI, USUARIO) VALUES (@LEGAJO, @FECHA, @CODIGO_HORARIO, @DESCRIPCION_HORARIO, GETDATE(), GETDATE(), @USUARIO)", trs.Connection, trs)
            cmd.Parameters.AddWithValue("@LEGAJO", legajo)
            cmd.Parameters.AddWithValue("@FECHA", fecha.Date)
            cmd.Parameters.AddWithValue("@CODIGO_HORARIO", codigo_horario)
            cmd.Parameters.AddWithValue("@DESCRIPCION_HORARIO", descripcion_horario)
            cmd.Parameters.AddWithValue("@USUARIO", USUARIO)
            cmd.ExecuteNonQuery()
        End Using

        ' The shifts are read inside trs. An unknown schedule code, or one with no shifts, leaves
        ' the day with no shift rows.
        Dim turnos As New DataTable
        Using da As New SqlDataAdapter("SELECT * FROM TABLA_HORARIOS_TURNOS WHERE CODIGO = @CODIGO", trs.Connection)
            ' The adapter does not take the transaction from the connection, so its command must
            ' be enrolled by hand; SqlClient throws InvalidOperationException for a command left
            ' out of a pending transaction.
            da.SelectCommand.Transaction = trs
            da.SelectCommand.Parameters.AddWithValue("@CODIGO", codigo_horario)
            da.Fill(turnos)
        End Using
        For Each dr As DataRow In turnos.Rows
            Using cmd As New SqlCommand("INSERT INTO TABLA_LEGAJOS_JORNADAS_TURNOS (LEGAJO, FECHA, DESCRIPCION_TURNO, HORA_ENTRADA, HORA_INICIA_ENTRADA, HORA_TERMINA_ENTRADA, HORA_SALIDA, HORA_INICIA_SALIDA, HORA_TERMINA_SALIDA, F_ALTA, F_MODI, USUARIO) " &
                                        "VALUES (@LEGAJO, @FECHA, @DESCRIPCION_TURNO, @HORA_ENTRADA, @HORA_INICIA_ENTRADA, @HORA_TERMINA_ENTRADA, @HORA_SALIDA, @HORA_INICIA_SALIDA, @HORA_TERMINA_SALIDA, GETDATE(), GETDATE(), @USUARIO)", trs.Connection, trs)
                cmd.Parameters.AddWithValue("@LEGAJO", legajo)
                cmd.Parameters.AddWithValue("@FECHA", fecha.Date)
                cmd.Parameters.AddWithValue("@DESCRIPCION_TURNO", dr("DESCRIPCION"))
                For Each columna As String In {"HORA_ENTRADA", "HORA_INICIA_ENTRADA", "HORA_TERMINA_ENTRADA", "HORA_SALIDA", "HORA_INICIA_SALIDA", "HORA_TERMINA_SALIDA"}
                    ' Minutes after midnight are added to the day's date. For example, 480 gives
                    ' 08:00 on fecha, and 1560 (1440 + 120) gives 02:00 on the next day. CShort
                    ' throws on a NULL minute value.
                    cmd.Parameters.AddWithValue("@" & columna, fecha.Date.AddMinutes(CShort(dr(columna))))
                Next
                cmd.Parameters.AddWithValue("@USUARIO", USUARIO)
                cmd.ExecuteNonQuery()
            End Using
        Next
    End Sub

    ''' <summary>Removes the day and its shifts.</summary>
    Public Shared Sub DELETE(trs As SqlTransaction, legajo As String, fecha As Date)
        ' The shift rows are removed before the day row; both statements use the same parameters,
        ' and the table name comes only from this fixed array.
        For Each tabla As String In {"TABLA_LEGAJOS_JORNADAS_TURNOS", "TABLA_LEGAJOS_JORNADAS"}
            Using cmd As New SqlCommand("DELETE FROM " & tabla & " WHERE LEGAJO = @LEGAJO AND FECHA = @FECHA", trs.Connection, trs)
                cmd.Parameters.AddWithValue("@LEGAJO", legajo)
                cmd.Parameters.AddWithValue("@FECHA", fecha.Date)
                cmd.ExecuteNonQuery()
            End Using
        Next
    End Sub

End Class
