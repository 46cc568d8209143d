''' <summary>Tabla de tipos TIPOS_HORA_FIN_SEMANA, creada por la migración 1001.</summary>
Public Class oTIPOS_HORA_FIN_SEMANA

    ''' <summary>Crea TIPOS_HORA_FIN_SEMANA con sus filas (las de TP.sql), dentro de la transacción de la migración.</summary>
    Public Shared Sub CREATE(trs As SqlTransaction)
        For Each sql As String In {"CREATE TABLE TIPOS_HORA_FIN_SEMANA (TIPO TINYINT NOT NULL, DESCRIPCION NVARCHAR(50) NULL, CONSTRAINT PK_TIPOS_HORA_FIN_SEMANA PRIMARY KEY (TIPO))",
                                   "INSERT INTO TIPOS_HORA_FIN_SEMANA (TIPO, DESCRIPCION) VALUES (1, 'NORMALES')",
                                   "INSERT INTO TIPOS_HORA_FIN_SEMANA (TIPO, DESCRIPCION) VALUES (2, 'EXTRAORDINARIAS')"}
            Using cmd As New SqlCommand(sql, trs.Connection, trs)
                cmd.ExecuteNonQuery()
            End Using
        Next
    End Sub

End Class
