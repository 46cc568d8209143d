''' <summary>TABLA_LICENCIAS: tipos de licencia (CODIGO, DESCRIPCION, ACUMULA_AUSENCIAS).</summary>
Public Class oTABLA_LICENCIAS

    Public Const CADENA_SELECT As String = "SELECT TABLA_LICENCIAS.* FROM TABLA_LICENCIAS"

    ''' <summary>
    ''' Opens its own connection outside any transaction, so it may not see a licence added in a
    ''' caller's uncommitted trs.
    ''' </summary>
    Public Shared Function EXISTE(codigo As Short) As Boolean
        Using cn As New SqlConnection(CADENA_CONEXION_SQLSERVER)
            cn.Open()
            Using cmd As New SqlCommand("SELECT COUNT(*) FROM TABLA_LICENCIAS WHERE CODIGO = @CODIGO", cn)
                cmd.Parameters.AddWithValue("@CODIGO", codigo)
                ' COUNT(*) always returns one non-null number, so CInt is always given a value;
                ' any count of one or more gives True.
                Return CInt(cmd.ExecuteScalar()) > 0
            End Using
        End Using
    End Function

    ''' <summary>Descripción de la licencia; "" si el código no existe.</summary>
    Public Shared ReadOnly Property SELECT_DESCRIPCION(codigo As Short) As String
        Get
            ' Runs on a separate connection, like EXISTE, rather than inside a caller's
            ' transaction.
            Using cn As New SqlConnection(CADENA_CONEXION_SQLSERVER)
                cn.Open()
                Using cmd As New SqlCommand("SELECT DESCRIPCION FROM TABLA_LICENCIAS WHERE CODIGO = @CODIGO", cn)
                    cmd.Parameters.AddWithValue("@CODIGO", codigo)
                    ' An unknown code returns Nothing and a NULL DESCRIPCION returns DBNull;
                    ' Convert.ToString turns both into "".
                    Return Convert.ToString(cmd.ExecuteScalar())
                End Using
            End Using
        End Get
    End Property

    ''' <summary>
    ''' Serves both INSERT and UPDATE with the same four parameter names; acumula_ausencias goes in
    ''' as a Boolean, and USUARIO is read at the moment of the call.
    ''' </summary>
    Private Shared Sub Grabar(trs As SqlTransaction, sql As String, codigo As Short, descripcion As String, acumula_ausencias As Boolean)
        Using cmd As New SqlCommand(sql, trs.Connection, trs)
            cmd.Parameters.AddWithValue("@CODIGO", codigo)
            cmd.Parameters.AddWithValue("@DESCRIPCION", descripcion)
            cmd.Parameters.AddWithValue("@ACUMULA_AUSENCIAS", acumula_ausencias)
            cmd.Parameters.AddWithValue("@USUARIO", USUARIO)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Public Shared Sub INSERT(trs As SqlTransaction, codigo As Short, descripcion As String, acumula_ausencias As Boolean)
        ' The caller supplies codigo, unlike TABLA_HORARIOS, where INSERT computes the next one;
        ' F_ALTA comes from the server clock and F_MODI stays unset.
        Grabar(trs, "INSERT INTO TABLA_LICENCIAS (CODIGO, DESCRIPCION, ACUMULA_AUSENCIAS, F_ALTA, USUARIO) VALUES (@CODIGO, @DESCRIPCION, @ACUMULA_AUSENCIAS, GETDATE(), @USUARIO)", codigo, descripcion, acumula_ausencias)
    End Sub

    Public Shared Sub UPDATE(trs As SqlTransaction, codigo As Short, descripcion As String, acumula_ausencias As Boolean)
        ' Keeps F_ALTA and refreshes F_MODI; a codigo with no row updates nothing and raises no
        ' error.
        Grabar(trs, "UPDATE TABLA_LICENCIAS SET DESCRIPCION = @DESCRIPCION, ACUMULA_AUSENCIAS = @ACUMULA_AUSENCIAS, F_MODI = GETDATE(), USUARIO = @USUARIO WHERE CODIGO = @CODIGO", codigo, descripcion, acumula_ausencias)
    End Sub

    Public Shared Sub DELETE(trs As SqlTransaction, codigo As Short)
        ' Runs inside trs; a missing codigo affects zero rows without an error.
        Using cmd As New SqlCommand("DELETE FROM TABLA_LICENCIAS WHERE CODIGO = @CODIGO", trs.Connection, trs)
            cmd.Parameters.AddWithValue("@CODIGO", codigo)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

End Class
