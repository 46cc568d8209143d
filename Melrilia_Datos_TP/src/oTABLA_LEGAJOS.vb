''' <summary>
''' TABLA_LEGAJOS: employees. SQL adds the descriptions of the codes (DESCRIPCION_*). A clock code of
''' NULL_I is kept as NULL (no clock).
''' </summary>
Public Class oTABLA_LEGAJOS

    ''' <summary>
    ''' The LEFT JOINs keep every employee even when a code has no match. Unmatched descriptions
    ''' come back NULL, except DESCRIPCION_GRUPO, which ISNULL turns into "". TIPOS_SEXO and
    ''' TIPOS_HORARIO are matched on TIPO, and the other lookups on CODIGO.
    ''' </summary>
    Public Const SQL As String = "SELECT TABLA_LEGAJOS.*, TIPOS_SEXO.DESCRIPCION AS DESCRIPCION_SEXO, ISNULL(TABLA_GRUPOS.DESCRIPCION, '') AS DESCRIPCION_GRUPO," &
        " TABLA_AREAS.DESCRIPCION AS DESCRIPCION_AREA, TABLA_RELOJES.DESCRIPCION AS DESCRIPCION_RELOJ, TABLA_CONVENIOS.DESCRIPCION AS DESCRIPCION_CONVENIO," &
        " TIPOS_HORARIO.DESCRIPCION AS DESCRIPCION_TIPO_HORARIO" &
        " FROM ((((((TABLA_LEGAJOS LEFT JOIN TIPOS_SEXO ON TIPOS_SEXO.TIPO = TABLA_LEGAJOS.TIPO_SEXO)" &
        " LEFT JOIN TABLA_GRUPOS ON TABLA_GRUPOS.CODIGO = TABLA_LEGAJOS.CODIGO_GRUPO)" &
        " LEFT JOIN TABLA_AREAS ON TABLA_AREAS.CODIGO = TABLA_LEGAJOS.CODIGO_AREA)" &
        " LEFT JOIN TABLA_RELOJES ON TABLA_RELOJES.CODIGO = TABLA_LEGAJOS.CODIGO_RELOJ)" &
        " LEFT JOIN TABLA_CONVENIOS ON TABLA_CONVENIOS.CODIGO = TABLA_LEGAJOS.CODIGO_CONVENIO)" &
        " LEFT JOIN TIPOS_HORARIO ON TIPOS_HORARIO.TIPO = TABLA_LEGAJOS.TIPO_HORARIO)"

    ''' <summary>
    ''' Reads one expression for the employee legajo on its own connection, outside any transaction.
    ''' Because columna goes into the SQL text, EXISTE can pass COUNT(*) through the same helper.
    ''' When no row matches, a column read returns Nothing, while COUNT(*) still returns 0.
    ''' </summary>
    Private Shared Function Valor(columna As String, legajo As String) As Object
        Using cn As New SqlConnection(CADENA_CONEXION_SQLSERVER)
            cn.Open()
            Using cmd As New SqlCommand("SELECT " & columna & " FROM TABLA_LEGAJOS WHERE LEGAJO = @LEGAJO", cn)
                cmd.Parameters.AddWithValue("@LEGAJO", legajo)
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    Public Shared Function EXISTE(legajo As String) As Boolean
        ' A count of 0 gives False and any larger count gives True.
        Return CInt(Valor("COUNT(*)", legajo)) > 0
    End Function

    Public Shared Function SELECT_NOMBRE(legajo As String) As String
        ' An unknown legajo or a NULL NOMBRE both read as "" through Convert.ToString.
        Return Convert.ToString(Valor("NOMBRE", legajo))
    End Function

    Public Shared Function SELECT_OBSERVACIONES(legajo As String) As String
        ' Same conversion as the name: no row or NULL reads as "".
        Return Convert.ToString(Valor("OBSERVACIONES", legajo))
    End Function

    ''' <summary>The employee's agreement; NULL_I when none.</summary>
    Public Shared Function SELECT_CODIGO_CONVENIO(legajo As String) As Short
        Dim v As Object = Valor("CODIGO_CONVENIO", legajo)
        ' Nothing (no such employee) and DBNull (no agreement) both map to NULL_I; any other value
        ' is narrowed with CShort.
        Return If(v Is Nothing OrElse v Is DBNull.Value, NULL_I, CShort(v))
    End Function

    ''' <summary>The employee's schedule kind; SinHorario when none.</summary>
    Public Shared Function SELECT_TIPO_HORARIO(legajo As String) As mTipos.TiposHorarioENUM
        Dim v As Object = Valor("TIPO_HORARIO", legajo)
        ' The stored value is cast straight to the enum, so a number with no matching member still
        ' converts without error.
        Return If(v Is Nothing OrElse v Is DBNull.Value, mTipos.TiposHorarioENUM.SinHorario, CType(v, mTipos.TiposHorarioENUM))
    End Function

    Public Shared Function SELECT_TIPO_SEXO(legajo As String) As mTipos.TiposSexoENUM
        ' This call has no null check. An unknown legajo yields Nothing, which converts to the
        ' enum's zero value, while a NULL TIPO_SEXO is DBNull and throws InvalidCastException.
        Return CType(Valor("TIPO_SEXO", legajo), mTipos.TiposSexoENUM)
    End Function

    Public Shared Function EXPORTAR_NOVEDADES(legajo As String) As Boolean
        ' CBool(Nothing) is False, so an unknown employee reads as not exporting; a NULL column
        ' throws InvalidCastException.
        Return CBool(Valor("EXPORTAR_NOVEDADES", legajo))
    End Function

    Private Shared Sub Grabar(trs As SqlTransaction, sql As String, legajo As String, nombre As String, numero_documento As String, tipo_sexo As mTipos.TiposSexoENUM, contabilizar_horas_extras As Boolean, codigo_area As String, codigo_grupo As String, codigo_reloj As Short, tipo_horario As mTipos.TiposHorarioENUM, codigo_convenio As Short, exportar_novedades As Boolean, observaciones As String, activo As Boolean)
        Using cmd As New SqlCommand(sql, trs.Connection, trs)
            cmd.Parameters.AddWithValue("@LEGAJO", legajo)
            cmd.Parameters.AddWithValue("@NOMBRE", nombre)
            cmd.Parameters.AddWithValue("@NUMERO_DOCUMENTO", numero_documento)
            ' Enum values are stored as their Byte value; CByte throws OverflowException for a
            ' value above 255.
            cmd.Parameters.AddWithValue("@TIPO_SEXO", CByte(tipo_sexo))
            cmd.Parameters.AddWithValue("@CONTABILIZAR_HORAS_EXTRAS", contabilizar_horas_extras)
            cmd.Parameters.AddWithValue("@CODIGO_AREA", codigo_area)
            cmd.Parameters.AddWithValue("@CODIGO_GRUPO", codigo_grupo)
            ' A codigo_reloj equal to NULL_I is stored as NULL, meaning no clock. CObj gives both
            ' branches of If the type Object, since DBNull and Short have no other common type.
            cmd.Parameters.AddWithValue("@CODIGO_RELOJ", If(codigo_reloj = NULL_I, CObj(DBNull.Value), codigo_reloj))
            cmd.Parameters.AddWithValue("@TIPO_HORARIO", CByte(tipo_horario))
            cmd.Parameters.AddWithValue("@CODIGO_CONVENIO", codigo_convenio)
            cmd.Parameters.AddWithValue("@EXPORTAR_NOVEDADES", exportar_novedades)
            cmd.Parameters.AddWithValue("@OBSERVACIONES", observaciones)
            cmd.Parameters.AddWithValue("@ACTIVO", activo)
            cmd.Parameters.AddWithValue("@USUARIO", USUARIO)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Public Shared Sub INSERT(trs As SqlTransaction, legajo As String, nombre As String, numero_documento As String, tipo_sexo As mTipos.TiposSexoENUM, contabilizar_horas_extras As Boolean, codigo_area As String, codigo_grupo As String, codigo_reloj As Short, tipo_horario As mTipos.TiposHorarioENUM, codigo_convenio As Short, exportar_novedades As Boolean, observaciones As String, activo As Boolean)
        ' F_ALTA and F_MODI both take the server time when the employee is created.
        Grabar(trs, "INSERT INTO TABLA_LEGAJOS (LEGAJO, NOMBRE, NUMERO_DOCUMENTO, TIPO_SEXO, CONTABILIZAR_HORAS_EXTRAS, CODIGO_AREA, CODIGO_GRUPO, CODIGO_RELOJ, TIPO_HORARIO, CODIGO_CONVENIO, EXPORTAR_NOVEDADES, OBSERVACIONES, ACTIVO, F_ALTA, F_MODI, USUARIO) " &
               "VALUES (@LEGAJO, @NOMBRE, @NUMERO_DOCUMENTO, @TIPO_SEXO, @CONTABILIZAR_HORAS_EXTRAS, @CODIGO_AREA, @CODIGO_GRUPO, @CODIGO_RELOJ, @TIPO_HORARIO, @CODIGO_CONVENIO, @EXPORTAR_NOVEDADES, @OBSERVACIONES, @ACTIVO, GETDATE(), GETDATE(), @USUARIO)",
               legajo, nombre, numero_documento, tipo_sexo, contabilizar_horas_extras, codigo_area, codigo_grupo, codigo_reloj, tipo_horario, codigo_convenio, exportar_novedades, observaciones, activo)
    End Sub

    Public Shared Sub UPDATE(trs As SqlTransaction, legajo As String, nombre As String, numero_documento As String, tipo_sexo As mTipos.TiposSexoENUM, contabilizar_horas_extras As Boolean, codigo_area As String, codigo_grupo As String, codigo_reloj As Short, tipo_horario As mTipos.TiposHorarioENUM, codigo_convenio As Short, exportar_novedades As Boolean, observaciones As String, activo As Boolean)
        ' LEGAJO appears only in the WHERE clause, so this call cannot change an employee's key;
        ' F_ALTA is left untouched.
        Grabar(trs, "UPDATE TABLA_LEGAJOS SET NOMBRE = @NOMBRE, NUMERO_DOCUMENTO = @NUMERO_DOCUMENTO, TIPO_SEXO = @TIPO_SEXO, CONTABILIZAR_HORAS_EXTRAS = @CONTABILIZAR_HORAS_EXTRAS, " &
               "CODIGO_AREA = @CODIGO_AREA, CODIGO_GRUPO = @CODIGO_GRUPO, CODIGO_RELOJ = @CODIGO_RELOJ, TIPO_HORARIO = @TIPO_HORARIO, CODIGO_CONVENIO = @CODIGO_CONVENIO, " &
               "EXPORTAR_NOVEDADES = @EXPORTAR_NOVEDADES, OBSERVACIONES = @OBSERVACIONES, ACTIVO = @ACTIVO, F_MODI = GETDATE(), USUARIO = @USUARIO WHERE LEGAJO = @LEGAJO",
               legajo, nombre, numero_documento, tipo_sexo, contabilizar_horas_extras, codigo_area, codigo_grupo, codigo_reloj, tipo_horario, codigo_convenio, exportar_novedades, observaciones, activo)
    End Sub

    Public Shared Sub DELETE(trs As SqlTransaction, legajo As String)
        ' Touches only TABLA_LEGAJOS; an unknown legajo deletes nothing and raises no error.
        Using cmd As New SqlCommand("DELETE FROM TABLA_LEGAJOS WHERE LEGAJO = @LEGAJO", trs.Connection, trs)
            cmd.Parameters.AddWithValue("@LEGAJO", legajo)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

End Class
