''' <summary>
''' TABLA_RELOJES: relojes fichadores (CODIGO, DESCRIPCION, IP, PUERTO, TIPO_RELOJ). Un PUERTO Integer.MinValue
''' significa "sin puerto" (el formulario lo manda cuando no hay IP) y se guarda NULL.
''' </summary>
Public Class oTABLA_RELOJES

    ''' <summary>
    ''' Reads one column of the clock codigo on a fresh connection, outside any transaction; the
    ''' column name goes into the SQL text. No matching row yields Nothing.
    ''' </summary>
    Private Shared Function Valor(columna As String, codigo As Short) As Object
        Using cn As New SqlConnection(CADENA_CONEXION_SQLSERVER)
            cn.Open()
            Using cmd As New SqlCommand("SELECT " & columna & " FROM TABLA_RELOJES WHERE CODIGO = @CODIGO", cn)
                cmd.Parameters.AddWithValue("@CODIGO", codigo)
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    Public Shared ReadOnly Property DESCRIPCION(codigo As Short) As String
        Get
            ' An unknown clock or a NULL DESCRIPCION reads as "".
            Return Convert.ToString(Valor("DESCRIPCION", codigo))
        End Get
    End Property

    Public Shared ReadOnly Property IP(codigo As Short) As String
        Get
            ' The address is kept as text; an unknown clock or NULL reads as "".
            Return Convert.ToString(Valor("IP", codigo))
        End Get
    End Property

    Public Shared ReadOnly Property PUERTO(codigo As Short) As Integer
        Get
            Dim v As Object = Valor("PUERTO", codigo)
            ' Both no row and NULL map to Integer.MinValue, the same marker Grabar turns back into
            ' NULL, so a clock without a port keeps that state through a read and a save.
            Return If(v Is Nothing OrElse v Is DBNull.Value, Integer.MinValue, CInt(v))
        End Get
    End Property

    Public Shared ReadOnly Property TIPO_RELOJ(codigo As Short) As mTipos.TiposRelojENUM
        Get
            ' An unknown clock yields Nothing, which converts to the enum's zero value; a NULL
            ' TIPO_RELOJ throws InvalidCastException.
            Return CType(Valor("TIPO_RELOJ", codigo), mTipos.TiposRelojENUM)
        End Get
    End Property

    Public Shared Function EXISTE(codigo As Short) As Boolean
        ' COUNT(*) always returns a number, so an unknown code gives False instead of an error.
        Return CInt(Valor("COUNT(*)", codigo)) > 0
    End Function

    ''' <summary>
    ''' Serves both INSERT and UPDATE with one set of six parameter names, taking USUARIO at call
    ''' time.
    ''' </summary>
    Private Shared Sub Grabar(trs As SqlTransaction, sql As String, codigo As Short, descripcion As String, ip As String, puerto As Integer, tipo_reloj As mTipos.TiposRelojENUM)
        Using cmd As New SqlCommand(sql, trs.Connection, trs)
            cmd.Parameters.AddWithValue("@CODIGO", codigo)
            cmd.Parameters.AddWithValue("@DESCRIPCION", descripcion)
            cmd.Parameters.AddWithValue("@IP", ip)
            ' Integer.MinValue is stored as NULL; CObj gives both branches of If the type Object,
            ' since DBNull and Integer have no other common type.
            cmd.Parameters.AddWithValue("@PUERTO", If(puerto = Integer.MinValue, CObj(DBNull.Value), puerto))
            ' The enum is stored as its Short value; CShort throws OverflowException for a member
            ' outside the Short range.
            cmd.Parameters.AddWithValue("@TIPO_RELOJ", CShort(tipo_reloj))
            cmd.Parameters.AddWithValue("@USUARIO", USUARIO)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Public Shared Sub INSERT(trs As SqlTransaction, codigo As Short, descripcion As String, ip As String, puerto As Integer, tipo_reloj As mTipos.TiposRelojENUM)
        ' The caller chooses codigo; F_ALTA is set from the server clock and F_MODI is left empty.
        Grabar(trs, "INSERT INTO TABLA_RELOJES (CODIGO, DESCRIPCION, IP, PUERTO, TIPO_RELOJ, F_ALTA, USUARIO) VALUES (@CODIGO, @DESCRIPCION, @IP, @PUERTO, @TIPO_RELOJ, GETDATE(), @USUARIO)", codigo, descripcion, ip, puerto, tipo_reloj)
    End Sub

    Public Shared Sub UPDATE(trs As SqlTransaction, codigo As Short, descripcion As String, ip As String, puerto As Integer, tipo_reloj As mTipos.TiposRelojENUM)
        ' Keeps F_ALTA and sets F_MODI; CODIGO appears only in WHERE, so a clock's code cannot be
        ' changed here.
        Grabar(trs, "UPDATE TABLA_RELOJES SET DESCRIPCION = @DESCRIPCION, IP = @IP, PUERTO = @PUERTO, TIPO_RELOJ = @TIPO_RELOJ, F_MODI = GETDATE(), USUARIO = @USUARIO WHERE CODIGO = @CODIGO", codigo, descripcion, ip, puerto, tipo_reloj)
    End Sub

    Public Shared Sub DELETE(trs As SqlTransaction, codigo As Short)
        ' A missing codigo affects zero rows without an error.
        Using cmd As New SqlCommand("DELETE FROM TABLA_RELOJES WHERE CODIGO = @CODIGO", trs.Connection, trs)
            cmd.Parameters.AddWithValue("@CODIGO", codigo)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

End Class
