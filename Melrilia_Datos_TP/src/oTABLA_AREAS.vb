''' <summary>TABLA_AREAS: áreas de la empresa (CODIGO texto, DESCRIPCION).</summary>
Public Class oTABLA_AREAS

    ''' <summary>
    ''' Callers append their own WHERE.
    ''' </summary>
    Public Const CADENA_SELECT As String = "SELECT TABLA_AREAS.* FROM TABLA_AREAS"

    ''' <summary>
    ''' Opens its own connection, outside any transaction of the caller, and compares CODIGO by
    ''' equality.
    ''' </summary>
    Public Shared Function EXISTE(codigo As String) As Boolean
        Using cn As New SqlConnection(CADENA_CONEXION_SQLSERVER)
            cn.Open()
            Using cmd As New SqlCommand("SELECT COUNT(*) FROM TABLA_AREAS WHERE CODIGO = @CODIGO", cn)
                cmd.Parameters.AddWithValue("@CODIGO", codigo)
                Return CInt(cmd.ExecuteScalar()) > 0
            End Using
        End Using
    End Function

    ''' <summary>
    ''' INSERT and UPDATE share this routine, binding the three parameters by name. It runs on trs's
    ''' connection, so the write is committed or rolled back with the caller's transaction.
    ''' </summary>
    Private Shared Sub Grabar(trs As SqlTransaction, sql As String, codigo As String, descripcion As String)
        Using cmd As New SqlCommand(sql, trs.Connection, trs)
            cmd.Parameters.AddWithValue("@CODIGO", codigo)
            cmd.Parameters.AddWithValue("@DESCRIPCION", descripcion)
            cmd.Parameters.AddWithValue("@USUARIO", USUARIO)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Public Shared Sub INSERT(trs As SqlTransaction, codigo As String, descripcion As String)
        ' F_ALTA comes from the server clock; F_MODI stays unset on a new row.
        Grabar(trs, "INSERT INTO TABLA_AREAS (CODIGO, DESCRIPCION, F_ALTA, USUARIO) VALUES (@CODIGO, @DESCRIPCION, GETDATE(), @USUARIO)", codigo, descripcion)
    End Sub

    Public Shared Sub UPDATE(trs As SqlTransaction, codigo As String, descripcion As String)
        ' CODIGO is the key, so an area can't be renamed to a new code here: DELETE and INSERT
        ' instead.
        Grabar(trs, "UPDATE TABLA_AREAS SET DESCRIPCION = @DESCRIPCION, F_MODI = GETDATE(), USUARIO = @USUARIO WHERE CODIGO = @CODIGO", codigo, descripcion)
    End Sub

    Public Shared Sub DELETE(trs As SqlTransaction, codigo As String)
        ' Deleting an unknown code affects nothing and raises no error.
        Using cmd As New SqlCommand("DELETE FROM TABLA_AREAS WHERE CODIGO = @CODIGO", trs.Connection, trs)
            cmd.Parameters.AddWithValue("@CODIGO", codigo)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

End Class
