''' <summary>Tabla de tipos TIPOS_HORARIO: tipo de horario del legajo.</summary>
Public Class oTIPOS_HORARIO

    Public Shared ReadOnly Property DESCRIPCION(tipo As mTipos.TiposHorarioENUM) As String
        Get
            Return DESCRIPCION_TIPO("TIPOS_HORARIO", CByte(tipo))
        End Get
    End Property

    ''' <summary>Crea TIPOS_HORARIO con sus filas (las de TP.sql), dentro de la transacción de la migración.</summary>
    Public Shared Sub CREATE(trs As SqlTransaction)
        For Each sql As String In {"CREATE TABLE TIPOS_HORARIO (TIPO TINYINT NOT NULL, DESCRIPCION NVARCHAR(50) NULL, CONSTRAINT PK_TIPOS_HORARIO PRIMARY KEY (TIPO))",
                                   "INSERT INTO TIPOS_HORARIO (TIPO, DESCRIPCION) VALUES (0, 'SIN HORARIO')",
                                   "INSERT INTO TIPOS_HORARIO (TIPO, DESCRIPCION) VALUES (1, 'FIJO')",
                                   "INSERT INTO TIPOS_HORARIO (TIPO, DESCRIPCION) VALUES (2, 'FLEXIBLE')",
                                   "INSERT INTO TIPOS_HORARIO (TIPO, DESCRIPCION) VALUES (3, 'FIJO Y FLEXIBLE')"}
            Using cmd As New SqlCommand(sql, trs.Connection, trs)
                cmd.ExecuteNonQuery()
            End Using
        Next
    End Sub

End Class
