Imports Melrilia_Datos_TP

''' <summary>
''' Capa de datos (Melrilia_Datos_TP): tablas maestras, movimientos y tipos, contra el sustituto de SQL Server. Cada
''' prueba graba como los formularios (transacción propia), relee con el SELECT del objeto y sus joins, y limpia.
''' </summary>
Public Class DatosMovimientosTests
    Implements IDisposable

    ''' <summary>
    ''' Fixed test legajo; every row the tests create uses it or another reserved key (code 990 or
    ''' 9901, or the 2099 feriado), so Limpiar can delete exactly those rows.
    ''' </summary>
    Private Const LEG As String = "990001"

    ''' <summary>
    ''' xUnit builds a new instance per test and calls Dispose after it, so each test starts by
    ''' clearing leftovers of an interrupted earlier run and then inserts the legajo fresh.
    ''' </summary>
    Public Sub New()
        TestEnv.Init()
        Limpiar()
        ' Group 9901 and reloj 9901 match the group filter and the reloj join used by the fichadas
        ' test.
        TestEnv.Sql("INSERT INTO TABLA_LEGAJOS (LEGAJO, NOMBRE, CODIGO_GRUPO, CODIGO_RELOJ, CONTABILIZAR_HORAS_EXTRAS, EXPORTAR_NOVEDADES, ACTIVO)" &
                    " VALUES (@L, 'PRUEBA DATOS', '9901', 9901, 0, 0, 1)", "@L", LEG)
    End Sub

    ''' <summary>
    ''' Movement rows of the legajo are deleted before its TABLA_LEGAJOS row, then the master rows
    ''' with the reserved codes; running it twice is harmless because each DELETE just matches
    ''' nothing.
    ''' </summary>
    Private Sub Limpiar() Implements IDisposable.Dispose
        For Each t In {"MOVIMIENTOS_FICHADAS", "MOVIMIENTOS_LICENCIAS", "MOVIMIENTOS_JUSTIFICACIONES", "MOVIMIENTOS_JORNADAS", "TABLA_LEGAJOS"}
            TestEnv.Sql("DELETE FROM " & t & " WHERE LEGAJO = @L", "@L", LEG)
        Next
        TestEnv.Sql("DELETE FROM MOVIMIENTOS_FERIADOS WHERE FECHA = '20990501'")
        TestEnv.Sql("DELETE FROM TABLA_AREAS WHERE CODIGO = '990'")
        TestEnv.Sql("DELETE FROM TABLA_GRUPOS WHERE CODIGO = '990'")
        TestEnv.Sql("DELETE FROM TABLA_LICENCIAS WHERE CODIGO = 9901")
        TestEnv.Sql("DELETE FROM TABLA_RELOJES WHERE CODIGO = 9901")
    End Sub

    ''' <summary>
    ''' Each call opens its own connection and transaction, as the forms do; if act throws, Commit
    ''' is skipped and disposing the connection rolls the pending transaction back.
    ''' </summary>
    Private Shared Sub Grabar(ByVal act As Action(Of SqlTransaction))
        Using cn As New SqlConnection(Melrilia_Datos_TP.Module1.CADENA_CONEXION_SQLSERVER)
            cn.Open()
            Dim tr = cn.BeginTransaction()
            act(tr)
            tr.Commit()
        End Using
    End Sub

    <Fact>
    Public Sub Fichadas_alta_lectura_con_joins_modificacion_apareo_anulacion_y_borrado()
        Dim fh As New Date(2024, 1, 7, 8, 0, 0) ' domingo
        Dim reg As Integer
        ' The reloj row must exist for the DESCRIPCION_RELOJ join; Integer.MinValue for the port
        ' is stored as NULL, as the relojes test checks.
        Grabar(Sub(tr) oTABLA_RELOJES.INSERT(tr, 9901, "RELOJ PRUEBA", "", Integer.MinValue, mTipos.TiposRelojENUM.ZK))
        ' INSERT returns the new REGISTRO, which the lambda stores into the local reg.
        Grabar(Sub(tr) reg = oMOVIMIENTOS_FICHADAS.INSERT(tr, LEG, fh, mTipos.TiposFichadaENUM.Entrada, mTipos.TiposRegistroFichadaENUM.FICHADA_MANUAL, "OBS"))
        Assert.True(oMOVIMIENTOS_FICHADAS.EXISTE(LEG, fh))
        ' EXISTE matches the exact timestamp, so one minute later is not found.
        Assert.False(oMOVIMIENTOS_FICHADAS.EXISTE(LEG, fh.AddMinutes(1)))

        ' El filtro de la búsqueda de fichadas: columnas calificadas y grupo sin comillas.
        Dim r = TestEnv.Table(oMOVIMIENTOS_FICHADAS.SQL & " WHERE MOVIMIENTOS_FICHADAS.ACTIVO = 1 AND TABLA_LEGAJOS.CODIGO_GRUPO = 9901").Rows(0)
        Assert.Equal(reg, CInt(r("REGISTRO")))
        Assert.Equal("PRUEBA DATOS", CStr(r("NOMBRE")))
        Assert.Equal("RELOJ PRUEBA", CStr(r("DESCRIPCION_RELOJ")))
        Assert.Equal("DOMINGO", CStr(r("DESCRIPCION_DIA_SEMANA")))
        Assert.Equal("ENTRADA", CStr(r("DESCRIPCION_TIPO_FICHADA")))
        Assert.Equal("FICHADA MANUAL", CStr(r("DESCRIPCION_TIPO_REGISTRO")))
        ' Only the presence of these columns under exactly these spellings is checked, not their
        ' values.
        Assert.True(r.Table.Columns.Contains("DESCRIPCION_CONVNEIO") AndAlso r.Table.Columns.Contains("USAURIO"))

        Grabar(Sub(tr) oMOVIMIENTOS_FICHADAS.UPDATE(tr, reg, LEG, fh, mTipos.TiposFichadaENUM.Salida, mTipos.TiposRegistroFichadaENUM.FICHADA_MANUAL, "OBS2"))
        ' UPDATE_TIPO_APAREO sets both the apareo type and FECHA_JORNADA, here the date part of
        ' the fichada.
        Grabar(Sub(tr) oMOVIMIENTOS_FICHADAS.UPDATE_TIPO_APAREO(tr, reg, fh.Date, mTipos.TiposApareoFichadas.SalidaActiva))
        ' ACTIVO is a property indexed by legajo, timestamp and transaction; assigning False
        ' deactivates the fichada without deleting it.
        Grabar(Sub(tr) oMOVIMIENTOS_FICHADAS.ACTIVO(LEG, fh, tr) = False)
        r = TestEnv.Table(oMOVIMIENTOS_FICHADAS.SQL & " WHERE MOVIMIENTOS_FICHADAS.REGISTRO = @REGISTRO", "@REGISTRO", reg).Rows(0)
        Assert.Equal("SALIDA", CStr(r("DESCRIPCION_TIPO_FICHADA")))
        Assert.Equal("OBS2", CStr(r("OBSERVACIONES")))
        Assert.Equal("SALIDA ACTIVA", CStr(r("DESCRIPCION_TIPO_APAREO")))
        Assert.Equal(fh.Date, CDate(r("FECHA_JORNADA")))
        Assert.False(CBool(r("ACTIVO")))
        ' The deactivated fichada drops out of the ACTIVO = 1 filter.
        Assert.Equal(0, TestEnv.Table(oMOVIMIENTOS_FICHADAS.SQL & " WHERE MOVIMIENTOS_FICHADAS.ACTIVO = 1 AND MOVIMIENTOS_FICHADAS.LEGAJO = " & LEG).Rows.Count)

        ' Sin fecha de jornada (Nothing) queda NULL.
        Grabar(Sub(tr) oMOVIMIENTOS_FICHADAS.UPDATE_TIPO_APAREO(tr, reg, Nothing, mTipos.TiposApareoFichadas.Apareo))
        Assert.Equal(DBNull.Value, TestEnv.Scalar("SELECT FECHA_JORNADA FROM MOVIMIENTOS_FICHADAS WHERE REGISTRO = @R", "@R", reg))

        ' DELETE finds the row by legajo and timestamp rather than by REGISTRO.
        Grabar(Sub(tr) oMOVIMIENTOS_FICHADAS.DELETE(tr, LEG, fh))
        Assert.False(oMOVIMIENTOS_FICHADAS.EXISTE(LEG, fh))
    End Sub

    <Fact>
    Public Sub Licencias_dia_cubierto_superposicion_lectura_y_borrado()
        ' The licencia type must exist for the DESCRIPCION_LICENCIA join; the final flag is the
        ' one read back later as ACUMULA_AUSENCIAS.
        Grabar(Sub(tr) oTABLA_LICENCIAS.INSERT(tr, 9901, "ENFERMEDAD", True))
        Dim reg As Integer
        Grabar(Sub(tr) reg = oMOVIMIENTOS_LICENCIAS.INSERT(tr, LEG, New Date(2024, 1, 10, 8, 0, 0), New Date(2024, 1, 12, 18, 0, 0), 9901))
        ' The licence runs from the 10th at 08:00 to the 12th at 18:00, so a check on the 12th at
        ' midnight falls inside it and the 13th falls outside.
        Assert.True(oMOVIMIENTOS_LICENCIAS.EXISTE(LEG, New Date(2024, 1, 12)))
        Assert.False(oMOVIMIENTOS_LICENCIAS.EXISTE(LEG, New Date(2024, 1, 13)))
        ' SELECT_CODIGO returns a Short, hence the 9901S literal.
        Assert.Equal(9901S, oMOVIMIENTOS_LICENCIAS.SELECT_CODIGO(LEG, New Date(2024, 1, 10)))
        ' The two-date EXISTE tests overlap: the 5th to the 10th at 09:00 crosses the 08:00 start,
        ' while the 12th from 19:00 onward begins after the 18:00 end.
        Assert.True(oMOVIMIENTOS_LICENCIAS.EXISTE(LEG, New Date(2024, 1, 5), New Date(2024, 1, 10, 9, 0, 0)))
        Assert.False(oMOVIMIENTOS_LICENCIAS.EXISTE(LEG, New Date(2024, 1, 12, 19, 0, 0), New Date(2024, 1, 20)))
        Assert.True(oMOVIMIENTOS_LICENCIAS.EXISTE_LEGAJO(LEG))

        ' UPDATE locates the licence by reg and moves it to the 15th and 16th, which the read-back
        ' confirms through FECHA_COMIENZA.
        Grabar(Sub(tr) oMOVIMIENTOS_LICENCIAS.UPDATE(tr, reg, LEG, New Date(2024, 1, 15), New Date(2024, 1, 16), 9901))
        Dim r = TestEnv.Table(oMOVIMIENTOS_LICENCIAS.CADENA_SELECT & " WHERE MOVIMIENTOS_LICENCIAS.REGISTRO = @REGISTRO", "@REGISTRO", reg).Rows(0)
        Assert.Equal("PRUEBA DATOS", CStr(r("NOMBRE")))
        Assert.Equal("ENFERMEDAD", CStr(r("DESCRIPCION_LICENCIA")))
        Assert.Equal(New Date(2024, 1, 15), CDate(r("FECHA_COMIENZA")))

        Grabar(Sub(tr) oMOVIMIENTOS_LICENCIAS.DELETE(tr, reg))
        ' With its only licence deleted the legajo no longer has any, so EXISTE_LEGAJO turns
        ' false.
        Assert.False(oMOVIMIENTOS_LICENCIAS.EXISTE_LEGAJO(LEG))
    End Sub

    <Fact>
    Public Sub Justificaciones_alta_existe_por_tipo_lectura_y_borrado()
        Dim f As New Date(2024, 2, 1)
        Dim reg As Integer
        Grabar(Sub(tr) reg = oMOVIMIENTOS_JUSTIFICACIONES.INSERT(tr, LEG, f, mTipos.TiposJustificacionENUM.Ausencia, "MEDICO"))
        ' EXISTE is keyed by legajo, date and type, so another type on the same date is not found.
        Assert.True(oMOVIMIENTOS_JUSTIFICACIONES.EXISTE(LEG, f, mTipos.TiposJustificacionENUM.Ausencia))
        Assert.False(oMOVIMIENTOS_JUSTIFICACIONES.EXISTE(LEG, f, mTipos.TiposJustificacionENUM.LlegadaTarde))

        Grabar(Sub(tr) oMOVIMIENTOS_JUSTIFICACIONES.UPDATE(tr, reg, LEG, f, mTipos.TiposJustificacionENUM.SalidaAnticipada, "TRAMITE"))
        Dim r = TestEnv.Table(oMOVIMIENTOS_JUSTIFICACIONES.CADENA_SELECT & " WHERE MOVIMIENTOS_JUSTIFICACIONES.REGISTRO = @REGISTRO", "@REGISTRO", reg).Rows(0)
        Assert.Equal("PRUEBA DATOS", CStr(r("NOMBRE")))
        Assert.Equal("SALIDA ANTICIPADA", CStr(r("DESCRIPCION_TIPO_JUSTIFICACION")))
        Assert.Equal("TRAMITE", CStr(r("COMENTARIOS")))

        Grabar(Sub(tr) oMOVIMIENTOS_JUSTIFICACIONES.DELETE(tr, reg))
        ' The check uses the type set by UPDATE, so a false result comes from the delete and not
        ' from the old type.
        Assert.False(oMOVIMIENTOS_JUSTIFICACIONES.EXISTE(LEG, f, mTipos.TiposJustificacionENUM.SalidaAnticipada))
    End Sub

    <Fact>
    Public Sub Feriados_por_sexo_modificacion_y_borrado()
        Dim f As New Date(2099, 5, 1)
        ' The two flags are the masculine and feminine flags in that order: True, False makes
        ' SELECT_MASCULINO true and SELECT_FEMENINO false.
        Grabar(Sub(tr) oMOVIMIENTOS_FERIADOS.INSERT(tr, f, "TRABAJADOR", True, False))
        Assert.True(oMOVIMIENTOS_FERIADOS.EXISTE(f))
        Assert.True(oMOVIMIENTOS_FERIADOS.SELECT_MASCULINO(f))
        Assert.False(oMOVIMIENTOS_FERIADOS.SELECT_FEMENINO(f))

        Grabar(Sub(tr) oMOVIMIENTOS_FERIADOS.UPDATE(tr, f, "DIA DEL TRABAJADOR", True, True))
        ' The literal '20990501' is the yyyymmdd form of f, the same form Limpiar uses.
        Dim r = TestEnv.Table(oMOVIMIENTOS_FERIADOS.CADENA_SELECT & " WHERE MOVIMIENTOS_FERIADOS.FECHA = '20990501'").Rows(0)
        Assert.Equal("DIA DEL TRABAJADOR", CStr(r("DESCRIPCION")))
        Assert.True(CBool(r("FEMENINOS")))
        Assert.True(r.Table.Columns.Contains("REGISTRO"))

        Grabar(Sub(tr) oMOVIMIENTOS_FERIADOS.DELETE(tr, f))
        Assert.False(oMOVIMIENTOS_FERIADOS.EXISTE(f))
    End Sub

    <Fact>
    Public Sub Jornadas_manuales_alta_modificacion_y_borrado()
        Dim f As New Date(2024, 3, 4)
        Grabar(Sub(tr) oMOVIMIENTOS_JORNADAS.INSERT(tr, LEG, f, "MANUAL", 8D, 1.5D, 0D, 0D, "OBS"))
        ' In the read-back below, the first decimal of this call comes back as HORAS_N (7.5) and
        ' the third as HORAS_50 (2).
        Grabar(Sub(tr) oMOVIMIENTOS_JORNADAS.UPDATE(tr, LEG, f, "MANUAL", 7.5D, 0D, 2D, 0D, "CORREGIDA"))
        ' UPDATE and DELETE locate the jornada by legajo and date; reading by legajo alone works
        ' because the test creates just one row.
        Dim r = TestEnv.Table("SELECT * FROM MOVIMIENTOS_JORNADAS WHERE LEGAJO = @L", "@L", LEG).Rows(0)
        Assert.Equal(7.5D, CDec(r("HORAS_N")))
        Assert.Equal(2D, CDec(r("HORAS_50")))
        Assert.Equal("CORREGIDA", CStr(r("OBSERVACIONES")))

        Grabar(Sub(tr) oMOVIMIENTOS_JORNADAS.DELETE(tr, LEG, f))
        Assert.Equal(0, CInt(TestEnv.Scalar("SELECT COUNT(*) FROM MOVIMIENTOS_JORNADAS WHERE LEGAJO = @L", "@L", LEG)))
    End Sub

    <Fact>
    Public Sub Areas_y_grupos_alta_modificacion_y_borrado()
        ' Areas and grupos use string codes; 990 is reserved and also removed by Limpiar in case a
        ' test stops midway.
        Grabar(Sub(tr) oTABLA_AREAS.INSERT(tr, "990", "AREA"))
        Grabar(Sub(tr) oTABLA_AREAS.UPDATE(tr, "990", "AREA 2"))
        Assert.Equal("AREA 2", CStr(TestEnv.Table(oTABLA_AREAS.CADENA_SELECT & " WHERE CODIGO = @CODIGO", "@CODIGO", "990").Rows(0)("DESCRIPCION")))
        Grabar(Sub(tr) oTABLA_AREAS.DELETE(tr, "990"))
        Assert.False(oTABLA_AREAS.EXISTE("990"))

        Grabar(Sub(tr) oTABLA_GRUPOS.INSERT(tr, "990", "GRUPO"))
        Assert.True(oTABLA_GRUPOS.EXISTE("990"))
        Grabar(Sub(tr) oTABLA_GRUPOS.UPDATE(tr, "990", "GRUPO 2"))
        Assert.Equal("GRUPO 2", CStr(TestEnv.Table(oTABLA_GRUPOS.CADENA_SELECT & " WHERE CODIGO = @CODIGO", "@CODIGO", "990").Rows(0)("DESCRIPCION")))
        Grabar(Sub(tr) oTABLA_GRUPOS.DELETE(tr, "990"))
        Assert.False(oTABLA_GRUPOS.EXISTE("990"))
    End Sub

    <Fact>
    Public Sub Relojes_y_licencias_datos_por_codigo()
        Grabar(Sub(tr) oTABLA_RELOJES.INSERT(tr, 9901, "RELOJ", "", Integer.MinValue, mTipos.TiposRelojENUM.Cotelec))
        ' PUERTO reads the NULL stored for Integer.MinValue back as Integer.MinValue, so the value
        ' round-trips.
        Assert.Equal(Integer.MinValue, oTABLA_RELOJES.PUERTO(9901))
        Assert.Equal(DBNull.Value, TestEnv.Scalar("SELECT PUERTO FROM TABLA_RELOJES WHERE CODIGO = 9901"))
        ' The update fills the IP, port and reloj type that the single-field getters below read
        ' back by code.
        Grabar(Sub(tr) oTABLA_RELOJES.UPDATE(tr, 9901, "RELOJ ZK", "10.0.0.5", 4370, mTipos.TiposRelojENUM.ZK))
        Assert.Equal("RELOJ ZK", oTABLA_RELOJES.DESCRIPCION(9901))
        Assert.Equal("10.0.0.5", oTABLA_RELOJES.IP(9901))
        Assert.Equal(4370, oTABLA_RELOJES.PUERTO(9901))
        Assert.Equal(mTipos.TiposRelojENUM.ZK, oTABLA_RELOJES.TIPO_RELOJ(9901))
        Assert.True(oTABLA_RELOJES.EXISTE(9901))
        Grabar(Sub(tr) oTABLA_RELOJES.DELETE(tr, 9901))
        Assert.False(oTABLA_RELOJES.EXISTE(9901))

        Grabar(Sub(tr) oTABLA_LICENCIAS.INSERT(tr, 9901, "VACACIONES", False))
        Grabar(Sub(tr) oTABLA_LICENCIAS.UPDATE(tr, 9901, "VACACIONES ANUALES", True))
        Assert.Equal("VACACIONES ANUALES", oTABLA_LICENCIAS.SELECT_DESCRIPCION(9901))
        Assert.True(CBool(TestEnv.Table(oTABLA_LICENCIAS.CADENA_SELECT & " WHERE CODIGO = 9901").Rows(0)("ACUMULA_AUSENCIAS")))
        Grabar(Sub(tr) oTABLA_LICENCIAS.DELETE(tr, 9901))
        Assert.False(oTABLA_LICENCIAS.EXISTE(9901))
        ' For a missing code SELECT_DESCRIPCION returns an empty string.
        Assert.Equal("", oTABLA_LICENCIAS.SELECT_DESCRIPCION(9901))
    End Sub

    <Fact>
    Public Sub Tipos_descripcion_por_enumerado()
        ' TIPOS_DIA_SEMANA va de 1 = DOMINGO (DATEPART(dw)); el enumerado es DayOfWeek.
        Assert.Equal("DOMINGO", oTIPOS_DIA_SEMANA.DESCRIPCION(CType(New Date(2024, 1, 7).DayOfWeek, mTipos.TiposDiaSemanaENUM)))
        Assert.Equal("SABADO", oTIPOS_DIA_SEMANA.DESCRIPCION(mTipos.TiposDiaSemanaENUM.Sabado))
        ' Each DESCRIPCION reads the upper-case description text stored for the enum value.
        Assert.Equal("SALIDA", oTIPOS_FICHADA.DESCRIPCION(mTipos.TiposFichadaENUM.Salida))
        Assert.Equal("FICHADA DUPLICADA", oTIPOS_APAREO_FICHADA.DESCRIPCION(mTipos.TiposApareoFichadas.FichadaDuplicada))
        Assert.Equal("FLEXIBLE", oTIPOS_HORARIO.DESCRIPCION(mTipos.TiposHorarioENUM.Flexible))
        Assert.Equal("AUSENCIA", oTIPOS_JUSTIFICACION.DESCRIPCION(mTipos.TiposJustificacionENUM.Ausencia))
        Assert.Equal("FICHADA IMPORTADA", oTIPOS_REGISTRO_FICHADA.DESCRIPCION(mTipos.TiposRegistroFichadaENUM.FICHADA_IMPORTADA))
    End Sub

End Class
