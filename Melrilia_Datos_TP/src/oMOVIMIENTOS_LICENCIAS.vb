''' <summary>
''' MOVIMIENTOS_LICENCIAS: licencias del legajo de FECHA_COMIENZA a FECHA_TERMINA (fecha y hora), con el código de
''' TABLA_LICENCIAS. REGISTRO es la identidad.
''' </summary>
Public Class oMOVIMIENTOS_LICENCIAS

    ''' <summary>
    ''' Callers append their own WHERE. With LEFT JOIN, a licence whose legajo or code has no match
    ''' still appears, with NULL in NOMBRE or DESCRIPCION_LICENCIA.
    ''' </summary>
    Public Const CADENA_SELECT As String = "SELECT MOVIMIENTOS_LICENCIAS.*, TABLA_LEGAJOS.NOMBRE, TABLA_LICENCIAS.DESCRIPCION AS DESCRIPCION_LICENCIA" &
        " FROM MOVIMIENTOS_LICENCIAS" &
        " LEFT JOIN TABLA_LEGAJOS ON TABLA_LEGAJOS.LEGAJO = MOVIMIENTOS_LICENCIAS.LEGAJO" &
        " LEFT JOIN TABLA_LICENCIAS ON TABLA_LICENCIAS.CODIGO = MOVIMIENTOS_LICENCIAS.CODIGO_LICENCIA"

    ' Licencias del legajo que cubren el día @FECHA, entero o en parte.
    Private Const WHERE_DIA As String = " FROM MOVIMIENTOS_LICENCIAS WHERE LEGAJO = @LEGAJO" &
        " AND CONVERT(DATE, FECHA_COMIENZA) <= @FECHA AND CONVERT(DATE, FECHA_TERMINA) >= @FECHA"

    Private Shared Function Valor(sql As String, legajo As String, fecha As Date) As Object
        Using cn As New SqlConnection(CADENA_CONEXION_SQLSERVER)
            cn.Open()
            Using cmd As New SqlCommand(sql, cn)
                cmd.Parameters.AddWithValue("@LEGAJO", legajo)
                cmd.Parameters.AddWithValue("@FECHA", fecha.Date)
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    ''' <summary>True si una licencia del legajo cubre el día fecha.</summary>
    Public Shared Function EXISTE(legajo As String, fecha As Date) As Boolean
        ' COUNT(*) always returns a row, so CInt never receives Nothing.
        Return CInt(Valor("SELECT COUNT(*)" & WHERE_DIA, legajo, fecha)) > 0
    End Function

    ''' <summary>True si el período se superpone con alguna licencia del legajo, salvo la de número registro.</summary>
    Public Shared Function EXISTE(legajo As String, fecha_comienza As Date, fecha_termina As Date, Optional registro As Integer = 0) As Boolean
        ' Two periods overlap when each starts no later than the other ends. Unlike WHERE_DIA,
        ' this compares full date and time, with bounds included. A licence ending 8:00 and a new
        ' one starting 8:00 overlap, while one ending 7:59 does not. Pass the REGISTRO of the
        ' licence being edited so it is not counted against itself; with the default 0, only a row
        ' whose REGISTRO is 0 would be left out.
        Using cn As New SqlConnection(CADENA_CONEXION_SQLSERVER)
            cn.Open()
            Using cmd As New SqlCommand("SELECT COUNT(*) FROM MOVIMIENTOS_LICENCIAS WHERE LEGAJO = @LEGAJO AND FECHA_COMIENZA <= @FECHA_TERMINA AND FECHA_TERMINA >= @FECHA_COMIENZA AND REGISTRO <> @REGISTRO", cn)
                cmd.Parameters.AddWithValue("@LEGAJO", legajo)
                cmd.Parameters.AddWithValue("@REGISTRO", registro)
                cmd.Parameters.AddWithValue("@FECHA_TERMINA", fecha_termina)
                cmd.Parameters.AddWithValue("@FECHA_COMIENZA", fecha_comienza)
                Return CInt(cmd.ExecuteScalar()) > 0
            End Using
        End Using
    End Function

    ''' <summary>
    ''' True if the legajo has any licence on any date.
    ''' </summary>
    Public Shared Function EXISTE_LEGAJO(legajo As String) As Boolean
        Using cn As New SqlConnection(CADENA_CONEXION_SQLSERVER)
            cn.Open()
            Using cmd As New SqlCommand("SELECT COUNT(*) FROM MOVIMIENTOS_LICENCIAS WHERE LEGAJO = @LEGAJO", cn)
                cmd.Parameters.AddWithValue("@LEGAJO", legajo)
                Return CInt(cmd.ExecuteScalar()) > 0
            End Using
        End Using
    End Function

    ''' <summary>Código de la licencia que cubre el día fecha.</summary>
    Public Shared Function SELECT_CODIGO(legajo As String, fecha As Date) As Short
        ' TOP 1 has no ORDER BY, so when two licences cover the day, the query does not fix which
        ' code comes back. With no licence, ExecuteScalar returns Nothing and CShort(Nothing)
        ' gives 0, so check EXISTE first if 0 could be a real code.
        Return CShort(Valor("SELECT TOP 1 CODIGO_LICENCIA" & WHERE_DIA, legajo, fecha))
    End Function

    ''' <summary>Agrega la licencia y devuelve su REGISTRO.</summary>
    Public Shared Function INSERT(trs As SqlTransaction, legajo As String, fecha_comienza As Date, fecha_termina As Date, codigo_licencia As Short) As Integer
        ' Both statements go in one batch, and SCOPE_IDENTITY() returns the REGISTRO of this
        ' INSERT, cast to INT.
        Using cmd As New SqlCommand("INSERT INTO MOVIMIENTOS_LICENCIAS (LEGAJO, FECHA_COMIENZA, FECHA_TERMINA, CODIGO_LICENCIA, F_ALTA, USUARIO)" &
                                    " VALUES (@LEGAJO, @FECHA_COMIENZA, @FECHA_TERMINA, @CODIGO_LICENCIA, GETDATE(), @USUARIO); SELECT CAST(SCOPE_IDENTITY() AS INT)", trs.Connection, trs)
            cmd.Parameters.AddWithValue("@LEGAJO", legajo)
            cmd.Parameters.AddWithValue("@FECHA_COMIENZA", fecha_comienza)
            cmd.Parameters.AddWithValue("@FECHA_TERMINA", fecha_termina)
            ' codigo_licencia is a Short, the CODIGO of TABLA_LICENCIAS.
            cmd.Parameters.AddWithValue("@CODIGO_LICENCIA", codigo_licencia)
            cmd.Parameters.AddWithValue("@USUARIO", USUARIO)
            Return CInt(cmd.ExecuteScalar())
        End Using
    End Function

    Public Shared Sub UPDATE(trs As SqlTransaction, registro As Integer, legajo As String, fecha_comienza As Date, fecha_termina As Date, codigo_licencia As Short)
        ' Finds the row by REGISTRO, so every other column can change. No overlap check is made
        ' here; the EXISTE overload with registro is the one that leaves this row out.
        Using cmd As New SqlCommand("UPDATE MOVIMIENTOS_LICENCIAS SET LEGAJO = @LEGAJO, FECHA_COMIENZA = @FECHA_COMIENZA, FECHA_TERMINA = @FECHA_TERMINA, CODIGO_LICENCIA = @CODIGO_LICENCIA, F_MODI = GETDATE(), USUARIO = @USUARIO WHERE REGISTRO = @REGISTRO", trs.Connection, trs)
            cmd.Parameters.AddWithValue("@LEGAJO", legajo)
            cmd.Parameters.AddWithValue("@FECHA_COMIENZA", fecha_comienza)
            cmd.Parameters.AddWithValue("@FECHA_TERMINA", fecha_termina)
            cmd.Parameters.AddWithValue("@CODIGO_LICENCIA", codigo_licencia)
            cmd.Parameters.AddWithValue("@USUARIO", USUARIO)
            cmd.Parameters.AddWithValue("@REGISTRO", registro)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Public Shared Sub DELETE(trs As SqlTransaction, registro As Integer)
        ' Deletes by identity; an unknown REGISTRO affects nothing.
        Using cmd As New SqlCommand("DELETE FROM MOVIMIENTOS_LICENCIAS WHERE REGISTRO = @REGISTRO", trs.Connection, trs)
            cmd.Parameters.AddWithValue("@REGISTRO", registro)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

End Class
