''' <summary>Tabla de tipos TIPOS_APAREO_FICHADA: cómo clasificó el apareo a la fichada.</summary>
Public Class oTIPOS_APAREO_FICHADA

    ''' <summary>
    ''' Passes the table name and the enum value, unshifted, as the TIPO key; CREATE inserts keys 1
    ''' to 10, unlike the weekday table, which adds 1.
    ''' </summary>
    Public Shared ReadOnly Property DESCRIPCION(tipo As mTipos.TiposApareoFichadas) As String
        Get
            ' CByte throws OverflowException for any enum value outside 0 to 255, which is the
            ' TINYINT range of TIPO.
            Return DESCRIPCION_TIPO("TIPOS_APAREO_FICHADA", CByte(tipo))
        End Get
    End Property

    ''' <summary>Crea TIPOS_APAREO_FICHADA con sus filas (las de TP.sql), dentro de la transacción de la migración.</summary>
    Public Shared Sub CREATE(trs As SqlTransaction)
        ' CREATE TABLE is the first statement, so the table exists before the ten INSERTs run.
        ' Running CREATE again on a database that already has the table fails on that first
        ' statement.
        For Each sql As String In {"CREATE TABLE TIPOS_APAREO_FICHADA (TIPO TINYINT NOT NULL, DESCRIPCION NVARCHAR(50) NULL, CONSTRAINT PK_TIPOS_APAREO_FICHADA PRIMARY KEY (TIPO))",
                                   "INSERT INTO TIPOS_APAREO_FICHADA (TIPO, DESCRIPCION) VALUES (1, 'APAREO')",
                                   "INSERT INTO TIPOS_APAREO_FICHADA (TIPO, DESCRIPCION) VALUES (2, 'APAREO SALIDA')",
                                   "INSERT INTO TIPOS_APAREO_FICHADA (TIPO, DESCRIPCION) VALUES (3, 'ENTRADA FALTA')",
                                   "INSERT INTO TIPOS_APAREO_FICHADA (TIPO, DESCRIPCION) VALUES (4, 'SALIDA FALTA')",
                                   "INSERT INTO TIPOS_APAREO_FICHADA (TIPO, DESCRIPCION) VALUES (5, 'INTERMEDIA')",
                                   "INSERT INTO TIPOS_APAREO_FICHADA (TIPO, DESCRIPCION) VALUES (6, 'FICHADA DUPLICADA')",
                                   "INSERT INTO TIPOS_APAREO_FICHADA (TIPO, DESCRIPCION) VALUES (7, 'ENTRADA SIN APAREO')",
                                   "INSERT INTO TIPOS_APAREO_FICHADA (TIPO, DESCRIPCION) VALUES (8, 'SALIDA ACTIVA')",
                                   "INSERT INTO TIPOS_APAREO_FICHADA (TIPO, DESCRIPCION) VALUES (9, 'SALIDA ANTICIPADA')",
                                   "INSERT INTO TIPOS_APAREO_FICHADA (TIPO, DESCRIPCION) VALUES (10, 'PENDIENTE DETERMINACION')"}
            ' Each command is bound to the caller's connection and transaction. If any statement
            ' throws, the loop stops and the caller can roll back every earlier statement;
            ' committing is left to the caller.
            Using cmd As New SqlCommand(sql, trs.Connection, trs)
                cmd.ExecuteNonQuery()
            End Using
        Next
    End Sub

End Class
