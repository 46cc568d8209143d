''' <summary>Tabla de tipos TIPOS_ALGORITMO_FLEXIBLE, creada por la migración 1001.</summary>
Public Class oTIPOS_ALGORITMO_FLEXIBLE

    ''' <summary>Crea TIPOS_ALGORITMO_FLEXIBLE con sus filas (las de TP.sql), dentro de la transacción de la migración.</summary>
    Public Shared Sub CREATE(trs As SqlTransaction)
        For Each sql As String In {"CREATE TABLE TIPOS_ALGORITMO_FLEXIBLE (TIPO TINYINT NOT NULL, DESCRIPCION NVARCHAR(50) NULL, CONSTRAINT PK_TIPOS_ALGORITMO_FLEXIBLE PRIMARY KEY (TIPO))",
                                   "INSERT INTO TIPOS_ALGORITMO_FLEXIBLE (TIPO, DESCRIPCION) VALUES (1, 'MANUAL')",
                                   "INSERT INTO TIPOS_ALGORITMO_FLEXIBLE (TIPO, DESCRIPCION) VALUES (2, 'CALCULO FLEXIBLE')"}
            Using cmd As New SqlCommand(sql, trs.Connection, trs)
                cmd.ExecuteNonQuery()
            End Using
        Next
    End Sub

End Class
