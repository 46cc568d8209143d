''' <summary>
''' TABLA_CONVENIOS: labour agreements (normal and overtime hours, minutes to discount, weekend hour kind).
''' CODIGO is not an identity: INSERT gives the next code after the highest.
''' </summary>
Public Class oTABLA_CONVENIOS

    ''' <summary>
    ''' Callers add their own WHERE. With LEFT JOIN, an agreement whose TIPO_HORA_FIN_SEMANA is NULL
    ''' or unknown still appears, with a NULL description.
    ''' </summary>
    Public Const SQL As String = "SELECT TABLA_CONVENIOS.*, TIPOS_HORA_FIN_SEMANA.DESCRIPCION AS DESCRIPCION_TIPO_HORA_FIN_SEMANA" &
        " FROM TABLA_CONVENIOS LEFT JOIN TIPOS_HORA_FIN_SEMANA ON TIPOS_HORA_FIN_SEMANA.TIPO = TABLA_CONVENIOS.TIPO_HORA_FIN_SEMANA"

    ''' <summary>Creates TABLA_CONVENIOS inside the migration transaction trs.</summary>
    Public Shared Sub CREATE(trs As SqlTransaction)
        ' The CREATE runs on trs, so rolling the migration back also removes the table. The hour
        ' columns are REAL, so the Decimal values Grabar sends are stored as single-precision
        ' floats and may not read back exactly, e.g. 0.1.
        Using cmd As New SqlCommand("CREATE TABLE TABLA_CONVENIOS (CODIGO SMALLINT NOT NULL, DESCRIPCION NVARCHAR(50) NULL, DESCONTAR_MINUTOS SMALLINT NULL, " &
                                    "HORAS_NORMALES REAL NULL, HORAS_EXTRAS_SIMPLES REAL NULL, TOPE_HORAS_EXTRAS REAL NULL, TIPO_HORA_FIN_SEMANA TINYINT NULL, " &
                                    "F_ALTA DATETIME NULL, F_MODI DATETIME NULL, USUARIO NVARCHAR(50) NULL, CONSTRAINT PK_TABLA_CONVENIOS PRIMARY KEY (CODIGO))", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' INSERT and UPDATE share this routine. Parameters bind by name, so their order here need not
    ''' follow the column order. The enum goes through CByte to fit the TINYINT column.
    ''' </summary>
    Private Shared Sub Grabar(trs As SqlTransaction, sql As String, codigo As Integer, descripcion As String, horas_normales As Decimal, horas_extras_simples As Decimal, tope_horas_extras As Decimal, descontar_minutos As Short, tipo_hora_fin_semana As mTipos.TiposHoraFinSemanaENUM)
        Using cmd As New SqlCommand(sql, trs.Connection, trs)
            cmd.Parameters.AddWithValue("@CODIGO", codigo)
            cmd.Parameters.AddWithValue("@DESCRIPCION", descripcion)
            cmd.Parameters.AddWithValue("@DESCONTAR_MINUTOS", descontar_minutos)
            cmd.Parameters.AddWithValue("@HORAS_NORMALES", horas_normales)
            cmd.Parameters.AddWithValue("@HORAS_EXTRAS_SIMPLES", horas_extras_simples)
            cmd.Parameters.AddWithValue("@TOPE_HORAS_EXTRAS", tope_horas_extras)
            cmd.Parameters.AddWithValue("@TIPO_HORA_FIN_SEMANA", CByte(tipo_hora_fin_semana))
            cmd.Parameters.AddWithValue("@USUARIO", USUARIO)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>Adds the agreement under the next free code and returns that code.</summary>
    Public Shared Function INSERT(trs As SqlTransaction, descripcion As String, horas_normales As Decimal, horas_extras_simples As Decimal, tope_horas_extras As Decimal, descontar_minutos As Short, tipo_hora_fin_semana As mTipos.TiposHoraFinSemanaENUM) As Integer
        Dim codigo As Integer
        ' MAX is read inside trs, so it sees agreements already inserted earlier in the same
        ' transaction.
        Using cmd As New SqlCommand("SELECT MAX(CODIGO) FROM TABLA_CONVENIOS", trs.Connection, trs)
            Dim maximo As Object = cmd.ExecuteScalar()
            ' On an empty table MAX gives NULL, which arrives as DBNull, so the first code is 0 +
            ' 1 = 1. With codes 1, 2 and 5 the next is 6: gaps are never reused.
            codigo = If(maximo Is DBNull.Value, 0, CInt(maximo)) + 1
        End Using
        ' Both F_ALTA and F_MODI get the server clock at creation, unlike the other tables, which
        ' set only F_ALTA.
        Grabar(trs, "INSERT INTO TABLA_CONVENIOS (CODIGO, DESCRIPCION, DESCONTAR_MINUTOS, HORAS_NORMALES, HORAS_EXTRAS_SIMPLES, TOPE_HORAS_EXTRAS, TIPO_HORA_FIN_SEMANA, F_ALTA, F_MODI, USUARIO) " &
               "VALUES (@CODIGO, @DESCRIPCION, @DESCONTAR_MINUTOS, @HORAS_NORMALES, @HORAS_EXTRAS_SIMPLES, @TOPE_HORAS_EXTRAS, @TIPO_HORA_FIN_SEMANA, GETDATE(), GETDATE(), @USUARIO)",
               codigo, descripcion, horas_normales, horas_extras_simples, tope_horas_extras, descontar_minutos, tipo_hora_fin_semana)
        ' Returns the code just computed, since CODIGO has no identity to read back.
        Return codigo
    End Function

    Public Shared Sub UPDATE(trs As SqlTransaction, codigo As Integer, descripcion As String, horas_normales As Decimal, horas_extras_simples As Decimal, tope_horas_extras As Decimal, descontar_minutos As Short, tipo_hora_fin_semana As mTipos.TiposHoraFinSemanaENUM)
        ' Finds the row by CODIGO and rewrites every other column. An unknown code updates
        ' nothing.
        Grabar(trs, "UPDATE TABLA_CONVENIOS SET DESCRIPCION = @DESCRIPCION, DESCONTAR_MINUTOS = @DESCONTAR_MINUTOS, HORAS_NORMALES = @HORAS_NORMALES, HORAS_EXTRAS_SIMPLES = @HORAS_EXTRAS_SIMPLES, " &
               "TOPE_HORAS_EXTRAS = @TOPE_HORAS_EXTRAS, TIPO_HORA_FIN_SEMANA = @TIPO_HORA_FIN_SEMANA, F_MODI = GETDATE(), USUARIO = @USUARIO WHERE CODIGO = @CODIGO",
               codigo, descripcion, horas_normales, horas_extras_simples, tope_horas_extras, descontar_minutos, tipo_hora_fin_semana)
    End Sub

    Public Shared Sub DELETE(trs As SqlTransaction, codigo As Integer)
        ' Deleting an unknown code affects nothing and raises no error.
        Using cmd As New SqlCommand("DELETE FROM TABLA_CONVENIOS WHERE CODIGO = @CODIGO", trs.Connection, trs)
            cmd.Parameters.AddWithValue("@CODIGO", codigo)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

End Class
