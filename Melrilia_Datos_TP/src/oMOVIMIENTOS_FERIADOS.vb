''' <summary>MOVIMIENTOS_FERIADOS: feriados, uno por FECHA, para masculinos, femeninos o ambos.</summary>
Public Class oMOVIMIENTOS_FERIADOS

    ''' <summary>
    ''' Callers append their own WHERE to this text. It selects every column, and each holiday is
    ''' one row keyed by its FECHA.
    ''' </summary>
    Public Const CADENA_SELECT As String = "SELECT MOVIMIENTOS_FERIADOS.* FROM MOVIMIENTOS_FERIADOS"

    ''' <summary>
    ''' Runs one scalar query on a new connection of its own, outside any transaction the caller
    ''' holds. The column text is pasted into the SQL, and this class passes it only fixed text
    ''' ("COUNT(*)", "MASCULINOS", "FEMENINOS").
    ''' </summary>
    Private Shared Function Valor(columna As String, fecha As Date) As Object
        Using cn As New SqlConnection(CADENA_CONEXION_SQLSERVER)
            cn.Open()
            Using cmd As New SqlCommand("SELECT " & columna & " FROM MOVIMIENTOS_FERIADOS WHERE FECHA = @FECHA", cn)
                cmd.Parameters.AddWithValue("@FECHA", fecha)
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    Public Shared Function EXISTE(fecha As Date) As Boolean
        ' COUNT(*) always returns one row, so CInt gets a number even when the date has no holiday
        ' (0 gives False).
        Return CInt(Valor("COUNT(*)", fecha)) > 0
    End Function

    Public Shared Function SELECT_MASCULINO(fecha As Date) As Boolean
        ' With no row for fecha, ExecuteScalar returns Nothing and CBool(Nothing) is False. A
        ' missing date therefore reads the same as a holiday that excludes men, so call EXISTE
        ' first when the two must be told apart.
        Return CBool(Valor("MASCULINOS", fecha))
    End Function

    Public Shared Function SELECT_FEMENINO(fecha As Date) As Boolean
        Return CBool(Valor("FEMENINOS", fecha))
    End Function

    ''' <summary>
    ''' INSERT and UPDATE share this routine: the same five parameters serve both statements. It
    ''' runs on trs's connection, so the write is committed or rolled back with the caller's
    ''' transaction.
    ''' </summary>
    Private Shared Sub Grabar(trs As SqlTransaction, sql As String, fecha As Date, descripcion As String, masculinos As Boolean, femeninos As Boolean)
        Using cmd As New SqlCommand(sql, trs.Connection, trs)
            cmd.Parameters.AddWithValue("@FECHA", fecha)
            cmd.Parameters.AddWithValue("@DESCRIPCION", descripcion)
            cmd.Parameters.AddWithValue("@MASCULINOS", masculinos)
            cmd.Parameters.AddWithValue("@FEMENINOS", femeninos)
            cmd.Parameters.AddWithValue("@USUARIO", USUARIO)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Public Shared Sub INSERT(trs As SqlTransaction, fecha As Date, descripcion As String, masculinos As Boolean, femeninos As Boolean)
        ' F_ALTA comes from the server clock, and F_MODI is left unset on a new row.
        Grabar(trs, "INSERT INTO MOVIMIENTOS_FERIADOS (FECHA, DESCRIPCION, MASCULINOS, FEMENINOS, F_ALTA, USUARIO) VALUES (@FECHA, @DESCRIPCION, @MASCULINOS, @FEMENINOS, GETDATE(), @USUARIO)", fecha, descripcion, masculinos, femeninos)
    End Sub

    Public Shared Sub UPDATE(trs As SqlTransaction, fecha As Date, descripcion As String, masculinos As Boolean, femeninos As Boolean)
        ' FECHA is the key here, so the date itself can't be changed. To move a holiday, DELETE it
        ' and INSERT it again in the same trs. A date with no row updates nothing and raises no
        ' error.
        Grabar(trs, "UPDATE MOVIMIENTOS_FERIADOS SET DESCRIPCION = @DESCRIPCION, MASCULINOS = @MASCULINOS, FEMENINOS = @FEMENINOS, F_MODI = GETDATE(), USUARIO = @USUARIO WHERE FECHA = @FECHA", fecha, descripcion, masculinos, femeninos)
    End Sub

    Public Shared Sub DELETE(trs As SqlTransaction, fecha As Date)
        ' Deleting a date that has no row affects nothing and raises no error.
        Using cmd As New SqlCommand("DELETE FROM MOVIMIENTOS_FERIADOS WHERE FECHA = @FECHA", trs.Connection, trs)
            cmd.Parameters.AddWithValue("@FECHA", fecha)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

End Class
