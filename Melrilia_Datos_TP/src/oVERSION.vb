''' <summary>
''' Database version: TABLA_VERSION holds the current NROVERSION in its single row and
''' HISTORIAL_CAMBIOS_VERSION one row per applied version.
''' </summary>
Public Class oVERSION

    ''' <summary>
    ''' Both SELECT_VERSION_DATA_BASE overloads use this query. With no WHERE, ExecuteScalar returns
    ''' NROVERSION from the first row it gets, which depends on the table having a single row.
    ''' </summary>
    Private Const SQL_VERSION As String = "SELECT NROVERSION FROM TABLA_VERSION"

    ''' <summary>
    ''' Opens and disposes its own connection, so it sees only committed data. If the table has no
    ''' rows, ExecuteScalar returns Nothing and CInt turns that into 0.
    ''' </summary>
    Public Shared Function SELECT_VERSION_DATA_BASE() As Integer
        Using cn As New SqlConnection(CADENA_CONEXION_SQLSERVER)
            cn.Open()
            Using cmd As New SqlCommand(SQL_VERSION, cn)
                Return CInt(cmd.ExecuteScalar())
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Runs on the transaction's connection, so inside a migration it also sees changes not yet
    ''' committed, such as a version just written by UPDATE_VERSION.
    ''' </summary>
    Public Shared Function SELECT_VERSION_DATA_BASE(trs As SqlTransaction) As Integer
        Using cmd As New SqlCommand(SQL_VERSION, trs.Connection, trs)
            Return CInt(cmd.ExecuteScalar())
        End Using
    End Function

    ''' <summary>
    ''' With no WHERE clause, this updates every row of TABLA_VERSION. F_MODI takes the server's
    ''' clock, not the client's.
    ''' </summary>
    Public Shared Sub UPDATE_VERSION(trs As SqlTransaction, version As Integer, fecha_vigencia As Date)
        Using cmd As New SqlCommand("UPDATE TABLA_VERSION SET NROVERSION = @NROVERSION, FECHA_VIGENCIA = @FECHA_VIGENCIA, F_MODI = GETDATE()", trs.Connection, trs)
            cmd.Parameters.AddWithValue("@NROVERSION", version)
            cmd.Parameters.AddWithValue("@FECHA_VIGENCIA", fecha_vigencia)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' Adds one history row. USUARIO comes from shared state outside this class. Because it shares
    ''' the transaction with UPDATE_VERSION, both writes commit or roll back together.
    ''' </summary>
    Public Shared Sub INSERT_HISTORIAL_VERSION(trs As SqlTransaction, version As Integer, version_programa As String, fecha_vigencia As Date, observaciones As String)
        Using cmd As New SqlCommand("INSERT INTO HISTORIAL_CAMBIOS_VERSION (NROVERSION, FECHA_VIGENCIA, VERSION_PROGRAMA, OBSERVACIONES, F_ALTA, F_MODI, USUARIO) VALUES (@NROVERSION, @FECHA_VIGENCIA, @VERSION_PROGRAMA, @OBSERVACIONES, GETDATE(), GETDATE(), @USUARIO)", trs.Connection, trs)
            cmd.Parameters.AddWithValue("@NROVERSION", version)
            cmd.Parameters.AddWithValue("@FECHA_VIGENCIA", fecha_vigencia)
            cmd.Parameters.AddWithValue("@VERSION_PROGRAMA", version_programa)
            cmd.Parameters.AddWithValue("@OBSERVACIONES", observaciones)
            cmd.Parameters.AddWithValue("@USUARIO", USUARIO)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

End Class
