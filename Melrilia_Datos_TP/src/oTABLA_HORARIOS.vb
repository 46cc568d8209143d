''' <summary>
''' TABLA_HORARIOS: day schedules (DESCRIPCION, COLOR as ARGB) with their shifts in TABLA_HORARIOS_TURNOS.
''' CODIGO is not an identity: INSERT gives the next code after the highest.
''' </summary>
Public Class oTABLA_HORARIOS

    Public Const SQL As String = "SELECT TABLA_HORARIOS.* FROM TABLA_HORARIOS"

    ''' <summary>
    ''' Reads one column of the schedule codigo on a fresh connection, outside any transaction; the
    ''' column name goes into the SQL text and codigo goes in as a parameter. ExecuteScalar returns
    ''' Nothing when no row matches.
    ''' </summary>
    Private Shared Function Valor(columna As String, codigo As Short) As Object
        Using cn As New SqlConnection(CADENA_CONEXION_SQLSERVER)
            cn.Open()
            Using cmd As New SqlCommand("SELECT " & columna & " FROM TABLA_HORARIOS WHERE CODIGO = @CODIGO", cn)
                cmd.Parameters.AddWithValue("@CODIGO", codigo)
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    Public Shared ReadOnly Property DESCRIPCION(codigo As Short) As String
        Get
            ' Convert.ToString turns both Nothing and DBNull into "", so an unknown code reads as
            ' an empty description.
            Return Convert.ToString(Valor("DESCRIPCION", codigo))
        End Get
    End Property

    Public Shared ReadOnly Property COLOR(codigo As Short) As Integer
        Get
            ' CInt(Nothing) is 0, so an unknown code reads as colour 0; a NULL COLOR comes back as
            ' DBNull, which CInt rejects with InvalidCastException.
            Return CInt(Valor("COLOR", codigo))
        End Get
    End Property

    ''' <summary>Writes every row of turnos as a shift of the schedule codigo.</summary>
    Private Shared Sub GrabarTurnos(trs As SqlTransaction, codigo As Short, turnos As DataTable)
        ' Runs one INSERT per row, so an empty table writes no shifts; every row must carry the
        ' seven columns named below, or dr(columna) throws.
        For Each dr As DataRow In turnos.Rows
            Using cmd As New SqlCommand("INSERT INTO TABLA_HORARIOS_TURNOS (CODIGO, DESCRIPCION, HORA_ENTRADA, HORA_SALIDA, HORA_INICIA_ENTRADA, HORA_TERMINA_ENTRADA, HORA_INICIA_SALIDA, HORA_TERMINA_SALIDA) " &
                                        "VALUES (@CODIGO, @DESCRIPCION, @HORA_ENTRADA, @HORA_SALIDA, @HORA_INICIA_ENTRADA, @HORA_TERMINA_ENTRADA, @HORA_INICIA_SALIDA, @HORA_TERMINA_SALIDA)", trs.Connection, trs)
                ' The parent code is bound once per row; the other parameters come from the row's
                ' columns of the same name, so a DBNull in the row is stored as NULL.
                cmd.Parameters.AddWithValue("@CODIGO", codigo)
                For Each columna As String In {"DESCRIPCION", "HORA_ENTRADA", "HORA_SALIDA", "HORA_INICIA_ENTRADA", "HORA_TERMINA_ENTRADA", "HORA_INICIA_SALIDA", "HORA_TERMINA_SALIDA"}
                    cmd.Parameters.AddWithValue("@" & columna, dr(columna))
                Next
                cmd.ExecuteNonQuery()
            End Using
        Next
    End Sub

    Private Shared Sub BorrarTurnos(trs As SqlTransaction, codigo As Short)
        Using cmd As New SqlCommand("DELETE FROM TABLA_HORARIOS_TURNOS WHERE CODIGO = @CODIGO", trs.Connection, trs)
            cmd.Parameters.AddWithValue("@CODIGO", codigo)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>Adds the schedule and its shifts under the next free code and returns that code.</summary>
    Public Shared Function INSERT(trs As SqlTransaction, descripcion As String, color As Integer, turnos As DataTable) As Integer
        Dim codigo As Short
        Using cmd As New SqlCommand("SELECT MAX(CODIGO) FROM TABLA_HORARIOS", trs.Connection, trs)
            Dim maximo As Object = cmd.ExecuteScalar()
            ' The next code is the highest plus one, read inside trs. An empty table gives DBNull
            ' and code 1; a highest code of 7 gives 8. CShort throws OverflowException once the
            ' result passes 32767.
            codigo = CShort(If(maximo Is DBNull.Value, 0, CInt(maximo)) + 1)
        End Using
        ' F_ALTA and F_MODI both get the server time, so a new schedule starts with equal dates.
        Using cmd As New SqlCommand("INSERT INTO TABLA_HORARIOS (CODIGO, DESCRIPCION, COLOR, F_ALTA, F_MODI, USUARIO) VALUES (@CODIGO, @DESCRIPCION, @COLOR, GETDATE(), GETDATE(), @USUARIO)", trs.Connection, trs)
            cmd.Parameters.AddWithValue("@CODIGO", codigo)
            cmd.Parameters.AddWithValue("@DESCRIPCION", descripcion)
            cmd.Parameters.AddWithValue("@COLOR", color)
            cmd.Parameters.AddWithValue("@USUARIO", USUARIO)
            cmd.ExecuteNonQuery()
        End Using
        ' Shifts are written after the parent row and under the code just computed, all inside
        ' trs, so a rollback drops both.
        GrabarTurnos(trs, codigo, turnos)
        Return codigo
    End Function

    ''' <summary>Updates the schedule and replaces its shifts with the rows of turnos.</summary>
    Public Shared Sub UPDATE(trs As SqlTransaction, codigo As Short, descripcion As String, color As Integer, turnos As DataTable)
        Using cmd As New SqlCommand("UPDATE TABLA_HORARIOS SET DESCRIPCION = @DESCRIPCION, COLOR = @COLOR, F_MODI = GETDATE(), USUARIO = @USUARIO WHERE CODIGO = @CODIGO", trs.Connection, trs)
            cmd.Parameters.AddWithValue("@DESCRIPCION", descripcion)
            cmd.Parameters.AddWithValue("@COLOR", color)
            cmd.Parameters.AddWithValue("@USUARIO", USUARIO)
            cmd.Parameters.AddWithValue("@CODIGO", codigo)
            cmd.ExecuteNonQuery()
        End Using
        ' Shifts are deleted and then written again instead of being matched, so turnos must hold
        ' the full set. An empty table leaves the schedule with none, and this still runs when the
        ' UPDATE above matched no row.
        BorrarTurnos(trs, codigo)
        GrabarTurnos(trs, codigo, turnos)
    End Sub

    Public Shared Sub DELETE(trs As SqlTransaction, codigo As Short)
        ' Shift rows go first, then the schedule row; both run in trs, so a failure in either can
        ' be rolled back as one.
        BorrarTurnos(trs, codigo)
        Using cmd As New SqlCommand("DELETE FROM TABLA_HORARIOS WHERE CODIGO = @CODIGO", trs.Connection, trs)
            cmd.Parameters.AddWithValue("@CODIGO", codigo)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

End Class
