''' <summary>
''' TABLA_PARAMETROS: the single row of the company's parameters. A NULL value reads as "not set":
''' "" for the name, 0 for the algorithm and Decimal.MinValue for the rounding.
''' </summary>
Public Class oTABLA_PARAMETROS

    ''' <summary>
    ''' The SELECT has no WHERE clause, so ExecuteScalar returns the column from the first row the
    ''' server returns; an empty table gives Nothing and a NULL column gives DBNull.
    ''' </summary>
    Private Shared Function Valor(columna As String) As Object
        Using cn As New SqlConnection(CADENA_CONEXION_SQLSERVER)
            cn.Open()
            Using cmd As New SqlCommand("SELECT " & columna & " FROM TABLA_PARAMETROS", cn)
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    Private Shared Sub Grabar(trs As SqlTransaction, columna As String, valor As Object)
        ' The UPDATE has no WHERE clause, so every row gets the value, which with the single
        ' parameters row is that row. The column name goes into the SQL text and the value goes in
        ' as @VALOR.
        Using cmd As New SqlCommand("UPDATE TABLA_PARAMETROS SET " & columna & " = @VALOR", trs.Connection, trs)
            cmd.Parameters.AddWithValue("@VALOR", valor)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Public Shared ReadOnly Property NOMBRE_EMPRESA As String
        Get
            ' A NULL or missing name reads as "" through Convert.ToString.
            Return Convert.ToString(Valor("NOMBRE_EMPRESA"))
        End Get
    End Property

    ''' <summary>Minutes of late entry that still count from the scheduled entry.</summary>
    Public Shared ReadOnly Property TOLERANCIA_ENTRADA As Short
        Get
            ' CShort(Nothing) is 0, so an empty table reads as 0 minutes; a NULL column is DBNull
            ' and throws InvalidCastException.
            Return CShort(Valor("TOLERANCIA_ENTRADA"))
        End Get
    End Property

    ''' <summary>Minutes of early exit that still count up to the scheduled exit.</summary>
    Public Shared ReadOnly Property TOLERANCIA_SALIDA As Short
        Get
            Return CShort(Valor("TOLERANCIA_SALIDA"))
        End Get
    End Property

    Public Shared Function SELECT_TIPO_ALGORITMO_FLEXIBLE() As mTipos.TiposAlgoritmosFlexibleENUM
        Dim v As Object = Valor("TIPO_ALGORITMO_FLEXIBLE")
        ' NULL becomes 0 before the enum cast. An empty table returns Nothing, which also fails
        ' the DBNull test, and CInt(Nothing) likewise gives 0.
        Return CType(If(v Is DBNull.Value, 0, CInt(v)), mTipos.TiposAlgoritmosFlexibleENUM)
    End Function

    Public Shared Function SELECT_REDONDEO_HORAS() As Decimal
        Dim v As Object = Valor("REDONDEO_HORAS")
        ' Decimal.MinValue marks a NULL column, but an empty table returns Nothing, and
        ' CDec(Nothing) reads as 0 instead.
        Return If(v Is DBNull.Value, Decimal.MinValue, CDec(v))
    End Function

    Public Shared Function SELECT_REDUCIR_JORNADA_FINSEMANA() As Boolean
        Dim v As Object = Valor("REDUCIR_JORNADA_FINSEMANA")
        ' AndAlso keeps CBool away from DBNull, so NULL reads as False; an empty table's Nothing
        ' also ends as False.
        Return v IsNot DBNull.Value AndAlso CBool(v)
    End Function

    Public Shared Function SELECT_HORA_SABADO_DESCANSO_COMIENZA() As TimeSpan
        Dim v As Object = Valor("HORA_SABADO_DESCANSO_COMIENZA")
        ' A NULL value reads as TimeSpan.Zero, meaning midnight. SqlClient returns a SQL time
        ' column as TimeSpan, which CType unboxes.
        Return If(v Is DBNull.Value, TimeSpan.Zero, CType(v, TimeSpan))
    End Function

    Public Shared Sub UPDATE_NOMBRE_EMPRESA(trs As SqlTransaction, nombre_empresa As String)
        Grabar(trs, "NOMBRE_EMPRESA", nombre_empresa)
    End Sub

    Public Shared Sub UPDATE_TIPO_ALGORITMO_FLEXIBLE(trs As SqlTransaction, tipo As mTipos.TiposAlgoritmosFlexibleENUM)
        ' The enum is written as its Byte value, which is the form SELECT_TIPO_ALGORITMO_FLEXIBLE
        ' reads back through CInt.
        Grabar(trs, "TIPO_ALGORITMO_FLEXIBLE", CByte(tipo))
    End Sub

    Public Shared Sub UPDATE_REDONDEO_HORAS(trs As SqlTransaction, redondeo As Decimal)
        ' The value is written as given; Decimal.MinValue here is stored as a number, not as NULL.
        Grabar(trs, "REDONDEO_HORAS", redondeo)
    End Sub

    Public Shared Sub UPDATE_REDUCIR_JORNADA_FINSEMANA(trs As SqlTransaction, reducir As Boolean)
        Grabar(trs, "REDUCIR_JORNADA_FINSEMANA", reducir)
    End Sub

    Public Shared Sub UPDATE_HORA_SABADO_DESCANSO_COMIENZA(trs As SqlTransaction, hora As TimeSpan)
        ' AddWithValue infers a SQL time parameter from the TimeSpan.
        Grabar(trs, "HORA_SABADO_DESCANSO_COMIENZA", hora)
    End Sub

    Public Shared Sub UPDATE_HORA_NOCHE_DESDE(trs As SqlTransaction, hora As TimeSpan)
        ' Takes the same route as the other time setters: a TimeSpan bound as @VALOR in trs.
        Grabar(trs, "HORA_NOCHE_DESDE", hora)
    End Sub

    Public Shared Sub UPDATE_HORA_NOCHE_HASTA(trs As SqlTransaction, hora As TimeSpan)
        Grabar(trs, "HORA_NOCHE_HASTA", hora)
    End Sub

End Class
