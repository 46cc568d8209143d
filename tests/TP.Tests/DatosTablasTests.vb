Imports Melrilia_Datos_TP

''' <summary>
''' Capa de datos (Melrilia_Datos_TP): legajos, convenios, horarios con sus turnos y el calendario del legajo,
''' contra el sustituto de SQL Server. Graba como los formularios (transacción propia), relee con el SQL del objeto
''' y sus joins, y limpia.
''' </summary>
Public Class DatosTablasTests
    Implements IDisposable

    Private Const LEG As String = "990101"
    Private Const DESC As String = "PRUEBA TABLAS"

    ''' <summary>
    ''' xUnit builds a new instance for every test, so cleanup runs here before each test and again
    ''' in Dispose after it. This removes rows left behind by a run that stopped midway.
    ''' </summary>
    Public Sub New()
        TestEnv.Init()
        Limpiar()
    End Sub

    ''' <summary>
    ''' Deletes everything the tests can create, matching rows by LEG, by DESC or by the fixed codes
    ''' 991 and 9911.
    ''' </summary>
    Private Sub Limpiar() Implements IDisposable.Dispose
        ' Child tables go first: the calendar turns, then the calendar days, then the legajo
        ' itself.
        For Each t In {"TABLA_LEGAJOS_JORNADAS_TURNOS", "TABLA_LEGAJOS_JORNADAS", "TABLA_LEGAJOS"}
            TestEnv.Sql("DELETE FROM " & t & " WHERE LEGAJO = @L", "@L", LEG)
        Next
        ' The turns are found through their horario's description, so this delete must run before
        ' the TABLA_HORARIOS delete below, while those parent rows still exist.
        TestEnv.Sql("DELETE FROM TABLA_HORARIOS_TURNOS WHERE CODIGO IN (SELECT CODIGO FROM TABLA_HORARIOS WHERE DESCRIPCION = @D)", "@D", DESC)
        For Each t In {"TABLA_HORARIOS", "TABLA_CONVENIOS"}
            TestEnv.Sql("DELETE FROM " & t & " WHERE DESCRIPCION = @D", "@D", DESC)
        Next
        ' These fixed codes are inserted by the legajos test so that its joins have descriptions
        ' to show.
        TestEnv.Sql("DELETE FROM TABLA_AREAS WHERE CODIGO = '991'")
        TestEnv.Sql("DELETE FROM TABLA_GRUPOS WHERE CODIGO = '991'")
        TestEnv.Sql("DELETE FROM TABLA_RELOJES WHERE CODIGO = 9911")
    End Sub

    ''' <summary>
    ''' Saves the way the forms do: one connection and one transaction handed to the data-layer
    ''' calls. If act throws, Commit is never reached and the transaction is not committed.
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
    Public Sub Legajos_alta_lectura_con_joins_modificacion_y_borrado()
        TestEnv.Sql("INSERT INTO TABLA_AREAS (CODIGO, DESCRIPCION) VALUES ('991', 'AREA J9')")
        TestEnv.Sql("INSERT INTO TABLA_GRUPOS (CODIGO, DESCRIPCION) VALUES ('991', 'GRUPO J9')")
        TestEnv.Sql("INSERT INTO TABLA_RELOJES (CODIGO, DESCRIPCION) VALUES (9911, 'RELOJ J9')")
        Dim conv As Short
        ' The convenio and the legajo are written in the same transaction. conv is assigned inside
        ' the lambda and read after Grabar returns.
        Grabar(Sub(tr)
                   conv = CShort(oTABLA_CONVENIOS.INSERT(tr, DESC, 8, 2, 4, 0, mTipos.TiposHoraFinSemanaENUM.Normales))
                   oTABLA_LEGAJOS.INSERT(tr, LEG, "LEGAJO TABLAS", "20123456", mTipos.TiposSexoENUM.Femenino, True, "991", "991", 9911, mTipos.TiposHorarioENUM.Flexible, conv, False, "OBS", True)
               End Sub)
        Assert.True(oTABLA_LEGAJOS.EXISTE(LEG))
        Assert.False(oTABLA_LEGAJOS.EXISTE("990199"))

        ' Rereads with the data layer's own SELECT plus a filter, so the joined description
        ' columns are checked and not just the stored codes.
        Dim r = TestEnv.Table(oTABLA_LEGAJOS.SQL & " WHERE TABLA_LEGAJOS.LEGAJO = @LEGAJO", "@LEGAJO", LEG).Rows(0)
        Assert.Equal({"FEMENINO", "GRUPO J9", "AREA J9", "RELOJ J9", DESC, "FLEXIBLE"},
                     {r("DESCRIPCION_SEXO"), r("DESCRIPCION_GRUPO"), r("DESCRIPCION_AREA"), r("DESCRIPCION_RELOJ"), r("DESCRIPCION_CONVENIO"), r("DESCRIPCION_TIPO_HORARIO")})
        Assert.Equal("LEGAJO TABLAS", oTABLA_LEGAJOS.SELECT_NOMBRE(LEG))
        Assert.Equal("OBS", oTABLA_LEGAJOS.SELECT_OBSERVACIONES(LEG))
        Assert.Equal(conv, oTABLA_LEGAJOS.SELECT_CODIGO_CONVENIO(LEG))
        Assert.Equal(mTipos.TiposHorarioENUM.Flexible, oTABLA_LEGAJOS.SELECT_TIPO_HORARIO(LEG))
        Assert.Equal(mTipos.TiposSexoENUM.Femenino, oTABLA_LEGAJOS.SELECT_TIPO_SEXO(LEG))
        ' EXPORTAR_NOVEDADES follows the Boolean passed right after the convenio code: False at
        ' insert, True after the update below.
        Assert.False(oTABLA_LEGAJOS.EXPORTAR_NOVEDADES(LEG))

        ' Sin reloj (NULL_I) queda NULL; sin grupo la descripción es vacía. Filtro sin calificar, como la búsqueda.
        Grabar(Sub(tr) oTABLA_LEGAJOS.UPDATE(tr, LEG, "LEGAJO TABLAS 2", "20123456", mTipos.TiposSexoENUM.Femenino, False, "991", "", NULL_I, mTipos.TiposHorarioENUM.Fijo, conv, True, "", True))
        r = TestEnv.Table(oTABLA_LEGAJOS.SQL & " WHERE ACTIVO = 1 AND TIPO_SEXO = 2 AND TABLA_LEGAJOS.LEGAJO = " & LEG & " ORDER BY NOMBRE").Rows(0)
        Assert.Equal("LEGAJO TABLAS 2", r("NOMBRE"))
        Assert.Equal(DBNull.Value, r("CODIGO_RELOJ"))
        Assert.Equal("", r("DESCRIPCION_GRUPO"))
        Assert.Equal("FIJO", r("DESCRIPCION_TIPO_HORARIO"))
        Assert.True(oTABLA_LEGAJOS.EXPORTAR_NOVEDADES(LEG))

        ' The delete also goes through its own transaction before existence is checked again.
        Grabar(Sub(tr) oTABLA_LEGAJOS.DELETE(tr, LEG))
        Assert.False(oTABLA_LEGAJOS.EXISTE(LEG))
    End Sub

    <Fact>
    Public Sub Convenios_codigos_correlativos_lectura_con_join_modificacion_y_borrado()
        ' MAX returns DBNull on an empty table, which the check below counts as zero.
        Dim maximo = TestEnv.Scalar("SELECT MAX(CODIGO) FROM TABLA_CONVENIOS")
        Dim c1, c2 As Integer
        Grabar(Sub(tr)
                   ' Both inserts run in one transaction, so the second must see the first's
                   ' uncommitted code. With a previous maximum of 41, c1 is 42 and c2 is 43.
                   c1 = oTABLA_CONVENIOS.INSERT(tr, DESC, 6, 2, 6, 0, mTipos.TiposHoraFinSemanaENUM.Normales)
                   c2 = oTABLA_CONVENIOS.INSERT(tr, DESC, 7.5D, 1, 3, 15, mTipos.TiposHoraFinSemanaENUM.Extraordinaria)
               End Sub)
        Assert.Equal(If(maximo Is DBNull.Value, 0, CInt(maximo)) + 1, c1)
        Assert.Equal(c1 + 1, c2)

        Dim r = TestEnv.Table(oTABLA_CONVENIOS.SQL & " WHERE CODIGO = @CODIGO", "@CODIGO", c2).Rows(0)
        Assert.Equal("EXTRAORDINARIAS", r("DESCRIPCION_TIPO_HORA_FIN_SEMANA"))
        Assert.Equal(7.5D, CDec(r("HORAS_NORMALES")))
        ' The expected value is 15S rather than 15 because the boxed value must be a Short for
        ' Assert.Equal to pass, so this also checks the column's type.
        Assert.Equal(15S, r("DESCONTAR_MINUTOS"))

        Grabar(Sub(tr) oTABLA_CONVENIOS.UPDATE(tr, c2, DESC, 9, 0, 0, 0, mTipos.TiposHoraFinSemanaENUM.Normales))
        ' The object's SQL must accept a table-qualified filter and an ORDER BY appended after it.
        r = TestEnv.Table(oTABLA_CONVENIOS.SQL & " WHERE TABLA_CONVENIOS.CODIGO = @CODIGO ORDER BY DESCRIPCION", "@CODIGO", c2).Rows(0)
        Assert.Equal("NORMALES", r("DESCRIPCION_TIPO_HORA_FIN_SEMANA"))
        Assert.Equal(9D, CDec(r("HORAS_NORMALES")))

        ' Both codes are deleted in one transaction, and the count below checks that no row with
        ' DESC remains.
        Grabar(Sub(tr)
                   oTABLA_CONVENIOS.DELETE(tr, c1)
                   oTABLA_CONVENIOS.DELETE(tr, c2)
               End Sub)
        Assert.Equal(0, TestEnv.Scalar("SELECT COUNT(*) FROM TABLA_CONVENIOS WHERE DESCRIPCION = @D", "@D", DESC))
    End Sub

    <Fact>
    Public Sub Horarios_con_turnos_y_calendario_del_legajo()
        ' Turno nocturno: 22:00 a 06:00 del día siguiente (1800 minutos), ventanas de una hora.
        Dim turnos As DataTable = TestEnv.Table(oTABLA_HORARIOS_TURNOS.SQL & " WHERE 1 = 0")
        ' Minutes count from midnight of the day: 1320 is 22:00, and 1800 is 30 hours, that is
        ' 06:00 the next day. The windows 1260 to 1380 and 1740 to 1860 sit one hour either side
        ' of entry and exit.
        turnos.Rows.Add(Nothing, "NOCHE", 1320, 1800, 1260, 1380, 1740, 1860, "22:00", "06:00")
        turnos.AcceptChanges()
        Dim maximo = TestEnv.Scalar("SELECT MAX(CODIGO) FROM TABLA_HORARIOS")
        Dim h As Short
        ' The horario code is expected to be the previous maximum plus one, or 1 on an empty
        ' table.
        Grabar(Sub(tr) h = CShort(oTABLA_HORARIOS.INSERT(tr, DESC, Color.Navy.ToArgb, turnos)))
        Assert.Equal(If(maximo Is DBNull.Value, 0, CInt(maximo)) + 1, CInt(h))
        Assert.Equal(DESC, oTABLA_HORARIOS.DESCRIPCION(h))
        Assert.Equal(Color.Navy.ToArgb, oTABLA_HORARIOS.COLOR(h))

        ' UPDATE reemplaza los turnos por los de la tabla recibida.
        turnos.Rows.Add(Nothing, "MADRUGADA", 1860, 1920, 1800, 1890, 1900, 1980, "07:00", "08:00")
        turnos.AcceptChanges()
        Grabar(Sub(tr) oTABLA_HORARIOS.UPDATE(tr, h, DESC, Color.Gold.ToArgb, turnos))
        Assert.Equal(2, TestEnv.Table(oTABLA_HORARIOS_TURNOS.SQL & " WHERE CODIGO = " & h).Rows.Count)
        ' Delete followed by AcceptChanges removes MADRUGADA from the table entirely. This second
        ' UPDATE therefore receives only NOCHE, and the calendar day below copies a single turn.
        turnos.Rows(1).Delete()
        turnos.AcceptChanges()
        Grabar(Sub(tr) oTABLA_HORARIOS.UPDATE(tr, h, DESC, Color.Gold.ToArgb, turnos))

        ' El día del calendario copia los turnos del horario como fecha y hora de ese día.
        TestEnv.Sql("INSERT INTO TABLA_LEGAJOS (LEGAJO, NOMBRE, CONTABILIZAR_HORAS_EXTRAS, EXPORTAR_NOVEDADES, ACTIVO) VALUES (@L, 'LEGAJO TABLAS', 0, 0, 1)", "@L", LEG)
        Dim sabado As New Date(2024, 1, 6)
        Grabar(Sub(tr) oTABLA_LEGAJOS_JORNADAS.INSERT(tr, LEG, sabado, h, oTABLA_HORARIOS.DESCRIPCION(h)))
        Assert.True(oTABLA_LEGAJOS_JORNADAS.EXISTE(LEG, sabado))
        Assert.False(oTABLA_LEGAJOS_JORNADAS.EXISTE(LEG, sabado.AddDays(1)))
        Assert.Equal(h, oTABLA_LEGAJOS_JORNADAS.CODIGO_HORARIO(LEG, sabado))
        ' A day without a calendar row yields Short.MinValue rather than an error.
        Assert.Equal(Short.MinValue, oTABLA_LEGAJOS_JORNADAS.CODIGO_HORARIO(LEG, sabado.AddDays(1)))

        Dim r = TestEnv.Table(oTABLA_LEGAJOS_JORNADAS.SQL & " WHERE TABLA_LEGAJOS_JORNADAS.LEGAJO = @LEGAJO AND YEAR(FECHA) = @ANIO", "@LEGAJO", LEG, "@ANIO", 2024).Rows(0)
        Assert.Equal("SABADO", r("DESCRIPCION_DIA_SEMANA"))
        Assert.Equal(DESC, r("DESCRIPCION_HORARIO"))
        ' The color comes through the join to the horario, so it is Gold from the last UPDATE and
        ' not Navy from the insert.
        Assert.Equal(Color.Gold.ToArgb, CInt(r("COLOR")))
        Dim t = TestEnv.Table(oTABLA_LEGAJOS_JORNADAS_TURNOS.SQL & " WHERE TABLA_LEGAJOS_JORNADAS_TURNOS.LEGAJO = @LEGAJO AND TABLA_LEGAJOS_JORNADAS_TURNOS.FECHA = @FECHA", "@LEGAJO", LEG, "@FECHA", sabado)
        Assert.Equal(1, t.Rows.Count)
        ' Traced from the NOCHE minutes: 1260 gives 21:00 on the Saturday, 1740 gives 29:00 (05:00
        ' on Sunday), and 1860 gives 07:00 on Sunday.
        Assert.Equal({"NOCHE", "06/01/2024 21:00", "06/01/2024 22:00", "06/01/2024 23:00", "07/01/2024 05:00", "07/01/2024 06:00", "07/01/2024 07:00"},
                     {t.Rows(0)("DESCRIPCION_TURNO"), Hora(t, "HORA_INICIA_ENTRADA"), Hora(t, "HORA_ENTRADA"), Hora(t, "HORA_TERMINA_ENTRADA"),
                      Hora(t, "HORA_INICIA_SALIDA"), Hora(t, "HORA_SALIDA"), Hora(t, "HORA_TERMINA_SALIDA")})

        ' Borrar el día borra sus turnos; borrar el horario borra los suyos.
        Grabar(Sub(tr) oTABLA_LEGAJOS_JORNADAS.DELETE(tr, LEG, sabado))
        Assert.False(oTABLA_LEGAJOS_JORNADAS.EXISTE(LEG, sabado))
        Assert.Equal(0, TestEnv.Scalar("SELECT COUNT(*) FROM TABLA_LEGAJOS_JORNADAS_TURNOS WHERE LEGAJO = @L", "@L", LEG))
        ' Deleting the horario must also remove its turns, and its description lookup must then
        ' come back empty.
        Grabar(Sub(tr) oTABLA_HORARIOS.DELETE(tr, h))
        Assert.Equal(0, TestEnv.Scalar("SELECT COUNT(*) FROM TABLA_HORARIOS_TURNOS WHERE CODIGO = @C", "@C", h))
        Assert.Equal("", oTABLA_HORARIOS.DESCRIPCION(h))
    End Sub

    ''' <summary>
    ''' Formats the first row's value. A '/' in a custom .NET format is the current culture's date
    ''' separator, so the expected strings assume a culture that uses '/'.
    ''' </summary>
    Private Shared Function Hora(ByVal t As DataTable, ByVal columna As String) As String
        Return CDate(t.Rows(0)(columna)).ToString("dd/MM/yyyy HH:mm")
    End Function

End Class
