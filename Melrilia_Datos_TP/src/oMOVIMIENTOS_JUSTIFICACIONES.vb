''' <summary>MOVIMIENTOS_JUSTIFICACIONES: justificaciones de un día del legajo, por tipo. REGISTRO es la identidad.</summary>
Public Class oMOVIMIENTOS_JUSTIFICACIONES

    ''' <summary>
    ''' Callers append their own WHERE. With LEFT JOIN, a justification whose legajo or tipo has no
    ''' match still appears, with NOMBRE or DESCRIPCION_TIPO_JUSTIFICACION NULL.
    ''' </summary>
    Public Const CADENA_SELECT As String = "SELECT MOVIMIENTOS_JUSTIFICACIONES.*, TABLA_LEGAJOS.NOMBRE, TIPOS_JUSTIFICACION.DESCRIPCION AS DESCRIPCION_TIPO_JUSTIFICACION" &
        " FROM MOVIMIENTOS_JUSTIFICACIONES" &
        " LEFT JOIN TABLA_LEGAJOS ON TABLA_LEGAJOS.LEGAJO = MOVIMIENTOS_JUSTIFICACIONES.LEGAJO" &
        " LEFT JOIN TIPOS_JUSTIFICACION ON TIPOS_JUSTIFICACION.TIPO = MOVIMIENTOS_JUSTIFICACIONES.TIPO"

    ''' <summary>
    ''' Checks one legajo, day and tipo, so the same day may hold one justification of each other
    ''' tipo. FECHA is compared by equality, and REGISTRO is not excluded, so before an UPDATE that
    ''' keeps the same three values, this finds the row being edited.
    ''' </summary>
    Public Shared Function EXISTE(legajo As String, fecha As Date, tipo As mTipos.TiposJustificacionENUM) As Boolean
        Using cn As New SqlConnection(CADENA_CONEXION_SQLSERVER)
            cn.Open()
            Using cmd As New SqlCommand("SELECT COUNT(*) FROM MOVIMIENTOS_JUSTIFICACIONES WHERE LEGAJO = @LEGAJO AND FECHA = @FECHA AND TIPO = @TIPO", cn)
                cmd.Parameters.AddWithValue("@LEGAJO", legajo)
                cmd.Parameters.AddWithValue("@FECHA", fecha)
                cmd.Parameters.AddWithValue("@TIPO", CByte(tipo))
                Return CInt(cmd.ExecuteScalar()) > 0
            End Using
        End Using
    End Function

    ''' <summary>Agrega la justificación y devuelve su REGISTRO.</summary>
    Public Shared Function INSERT(trs As SqlTransaction, legajo As String, fecha As Date, tipo As mTipos.TiposJustificacionENUM, comentarios As String) As Integer
        ' Both statements go in one batch, and SCOPE_IDENTITY() returns the REGISTRO of this
        ' INSERT, cast to INT for CInt.
        Using cmd As New SqlCommand("INSERT INTO MOVIMIENTOS_JUSTIFICACIONES (LEGAJO, FECHA, TIPO, COMENTARIOS, F_ALTA, USUARIO)" &
                                    " VALUES (@LEGAJO, @FECHA, @TIPO, @COMENTARIOS, GETDATE(), @USUARIO); SELECT CAST(SCOPE_IDENTITY() AS INT)", trs.Connection, trs)
            cmd.Parameters.AddWithValue("@LEGAJO", legajo)
            cmd.Parameters.AddWithValue("@FECHA", fecha)
            ' TiposJustificacionENUM is As Byte, e.g. Ausencia sends 3.
            cmd.Parameters.AddWithValue("@TIPO", CByte(tipo))
            cmd.Parameters.AddWithValue("@COMENTARIOS", comentarios)
            cmd.Parameters.AddWithValue("@USUARIO", USUARIO)
            Return CInt(cmd.ExecuteScalar())
        End Using
    End Function

    Public Shared Sub UPDATE(trs As SqlTransaction, registro As Integer, legajo As String, fecha As Date, tipo As mTipos.TiposJustificacionENUM, comentarios As String)
        ' Finds the row by REGISTRO, so every other column, including LEGAJO, FECHA and TIPO, can
        ' change.
        Using cmd As New SqlCommand("UPDATE MOVIMIENTOS_JUSTIFICACIONES SET LEGAJO = @LEGAJO, FECHA = @FECHA, TIPO = @TIPO, COMENTARIOS = @COMENTARIOS, F_MODI = GETDATE(), USUARIO = @USUARIO WHERE REGISTRO = @REGISTRO", trs.Connection, trs)
            cmd.Parameters.AddWithValue("@LEGAJO", legajo)
            cmd.Parameters.AddWithValue("@FECHA", fecha)
            cmd.Parameters.AddWithValue("@TIPO", CByte(tipo))
            cmd.Parameters.AddWithValue("@COMENTARIOS", comentarios)
            cmd.Parameters.AddWithValue("@USUARIO", USUARIO)
            cmd.Parameters.AddWithValue("@REGISTRO", registro)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' Deletes by identity; an unknown REGISTRO affects nothing.
    ''' </summary>
    Public Shared Sub DELETE(trs As SqlTransaction, registro As Integer)
        Using cmd As New SqlCommand("DELETE FROM MOVIMIENTOS_JUSTIFICACIONES WHERE REGISTRO = @REGISTRO", trs.Connection, trs)
            cmd.Parameters.AddWithValue("@REGISTRO", registro)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

End Class
