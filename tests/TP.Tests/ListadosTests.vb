Imports System.Globalization
Imports System.IO
Imports System.Reflection
Imports CrystalDecisions.Windows.Forms

''' <summary>
''' Listados: informe de asistencia y horas extras de un período (proceso, pantalla, informes, exportación de novedades)
''' e informe de excepciones de una fecha. Grupo 9801 con los legajos 98001 (fijo), 98002 (flexible) y 98003 (fijo),
''' semana del lunes 04/03/2024 al viernes 08/03/2024, con turno de 08:00 a 16:00 para los fijos.
''' </summary>
Public Class ListadosTests

    ''' <summary>
    ''' Wipes and rebuilds the whole scenario before every test, so each test processes the same
    ''' week from scratch.
    ''' </summary>
    Public Sub New()
        TestEnv.Init()
        ' Movement and calendar rows are deleted before TABLA_LEGAJOS. The pattern matches the
        ' three five-digit legajos used here.
        For Each t In {"MOVIMIENTOS_FICHADAS", "MOVIMIENTOS_LICENCIAS", "MOVIMIENTOS_JUSTIFICACIONES", "MOVIMIENTOS_JORNADAS",
                       "TABLA_LEGAJOS_JORNADAS", "TABLA_LEGAJOS_JORNADAS_TURNOS", "TABLA_LEGAJOS"}
            TestEnv.Sql("DELETE FROM " & t & " WHERE LEGAJO LIKE '9800%'")
        Next
        TestEnv.Sql("DELETE FROM TABLA_GRUPOS WHERE CODIGO = '9801'")
        TestEnv.Sql("DELETE FROM TABLA_CONVENIOS WHERE CODIGO = 9801")
        TestEnv.Sql("DELETE FROM TABLA_LICENCIAS WHERE CODIGO = 9801")
        ' VB date literals are month/day/year, so #3/6/2024# is the Wednesday of the test week,
        ' declared a holiday below.
        TestEnv.Sql("DELETE FROM MOVIMIENTOS_FERIADOS WHERE FECHA = @F", "@F", #3/6/2024#)
        ' With zero tolerances, any minute past the turn's entry counts as late: 98001's 08:30
        ' entry on Tuesday gives the 30 late minutes asserted in R1_R2.
        TestEnv.Sql("UPDATE TABLA_PARAMETROS SET REDONDEO_HORAS = 0.5, TOLERANCIA_ENTRADA = 0, TOLERANCIA_SALIDA = 0, TIPO_ALGORITMO_FLEXIBLE = 2")
        TestEnv.Sql("INSERT INTO TABLA_GRUPOS (CODIGO, DESCRIPCION) VALUES ('9801', 'GRUPO LISTADOS')")
        TestEnv.Sql("INSERT INTO TABLA_CONVENIOS (CODIGO, DESCRIPCION, DESCONTAR_MINUTOS, HORAS_NORMALES, HORAS_EXTRAS_SIMPLES, TOPE_HORAS_EXTRAS, TIPO_HORA_FIN_SEMANA) VALUES (9801, 'CONVENIO LISTADOS', 0, 8, 2, 4, 1)")
        TestEnv.Sql("INSERT INTO TABLA_LICENCIAS (CODIGO, DESCRIPCION, ACUMULA_AUSENCIAS) VALUES (9801, 'VACACIONES', 0)")
        ' Each entry is legajo, TIPO_HORARIO, export flag and name. For "98003 1 0 CABRAL FIJO",
        ' Substring(0,5) is 98003, Substring(6,1) is 1, l(8) is '0' so the flag is False, and
        ' Substring(10) is the name. That flag is why 98003 is absent from the exported file.
        For Each l In {"98001 1 1 AGUIRRE FIJO", "98002 2 1 BENITEZ FLEXIBLE", "98003 1 0 CABRAL FIJO"}
            TestEnv.Sql("INSERT INTO TABLA_LEGAJOS (LEGAJO, NOMBRE, TIPO_SEXO, CODIGO_GRUPO, CONTABILIZAR_HORAS_EXTRAS, EXPORTAR_NOVEDADES, OBSERVACIONES, ACTIVO, TIPO_HORARIO, CODIGO_CONVENIO) " &
                        "VALUES (@L, @N, 1, '9801', 1, @E, '', 1, @T, 9801)", "@L", l.Substring(0, 5), "@T", CByte(l.Substring(6, 1)), "@E", l(8) = "1"c, "@N", l.Substring(10))
        Next
        ' Only the two fixed-schedule legajos get calendar days; 98002 is flexible and has none.
        For Each l In {"98001", "98003"}
            For d As Integer = 4 To 8
                Dim f As New Date(2024, 3, d)
                TestEnv.Sql("INSERT INTO TABLA_LEGAJOS_JORNADAS (LEGAJO, FECHA, DESCRIPCION_HORARIO) VALUES (@L, @F, 'MAÑANA')", "@L", l, "@F", f)
                ' Offsets from midnight of each day: entry at 08:00, accepted from 06:00 to 10:00;
                ' exit at 16:00, accepted from 14:00 to 20:00.
                TestEnv.Sql("INSERT INTO TABLA_LEGAJOS_JORNADAS_TURNOS (LEGAJO, FECHA, HORA_ENTRADA, HORA_INICIA_ENTRADA, HORA_TERMINA_ENTRADA, HORA_SALIDA, HORA_INICIA_SALIDA, HORA_TERMINA_SALIDA) " &
                            "VALUES (@L, @F, @E, @IE, @TE, @S, @IS, @TS)", "@L", l, "@F", f, "@E", f.AddHours(8), "@IE", f.AddHours(6), "@TE", f.AddHours(10),
                            "@S", f.AddHours(16), "@IS", f.AddHours(14), "@TS", f.AddHours(20))
            Next
        Next
        ' 98001: lunes 08:00 (y 08:10 duplicada) a 19:00; martes 08:30 a 16:00; jueves de licencia; viernes ausente con
        ' justificación. 98002: lunes 09:00 a 17:30 y miércoles (feriado) 10:00 a 12:00. 98003: martes solo la entrada.
        For Each fh In {"98001 04/03/2024 08:00 1", "98001 04/03/2024 08:10 1", "98001 04/03/2024 19:00 2", "98001 05/03/2024 08:30 1", "98001 05/03/2024 16:00 2",
                        "98002 04/03/2024 09:00 1", "98002 04/03/2024 17:30 2", "98002 06/03/2024 10:00 1", "98002 06/03/2024 12:00 2", "98003 05/03/2024 08:00 1"}
            ' Each string holds the legajo, a day-first date and time in Substring(6,16), and the
            ' TIPO_FICHADA byte from position 23 on. ParseExact with the invariant culture keeps
            ' the parse independent of the machine's culture.
            TestEnv.Sql("INSERT INTO MOVIMIENTOS_FICHADAS (LEGAJO, FECHA_HORA, TIPO_FICHADA, TIPO_REGISTRO, ACTIVO, OBSERVACIONES) VALUES (@L, @F, @T, 1, 1, '')",
                        "@L", fh.Substring(0, 5), "@F", Date.ParseExact(fh.Substring(6, 16), "dd/MM/yyyy HH:mm", CultureInfo.InvariantCulture), "@T", CByte(fh.Substring(23)))
        Next
        TestEnv.Sql("INSERT INTO MOVIMIENTOS_FERIADOS (FECHA, DESCRIPCION, MASCULINOS, FEMENINOS) VALUES (@F, 'FERIADO PRUEBA', 1, 1)", "@F", #3/6/2024#)
        TestEnv.Sql("INSERT INTO MOVIMIENTOS_LICENCIAS (LEGAJO, FECHA_COMIENZA, FECHA_TERMINA, CODIGO_LICENCIA) VALUES ('98001', @F, @F, 9801)", "@F", #3/7/2024#)
        ' Friday's justification is what gives that day the "AUSENCIA;CERTIFICADO;FALTA"
        ' exceptions expected in R1_R2.
        TestEnv.Sql("INSERT INTO MOVIMIENTOS_JUSTIFICACIONES (LEGAJO, FECHA, TIPO, COMENTARIOS) VALUES ('98001', @F, 3, 'CERTIFICADO')", "@F", #3/8/2024#)
    End Sub

    ''' <summary>Valores de las columnas (por DataPropertyName) de cada fila de la grilla, unidos con "|".</summary>
    Private Shared Function Filas(ByVal dg As DataGridView, ParamArray campos() As String) As List(Of String)
        ' Decimals print with at most two decimals and no trailing zeros, so 15.50 becomes 15.5
        ' and 8.00 becomes 8. Everything else uses the invariant culture, which is why dates come
        ' out month-first.
        Dim texto = Function(v As Object) If(TypeOf v Is Decimal, CDec(v).ToString("0.##", CultureInfo.InvariantCulture), Convert.ToString(v, CultureInfo.InvariantCulture))
        ' Columns are found by DataPropertyName, not by header or position. First throws if a
        ' requested field has no column.
        Return dg.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join("|", campos.Select(
            Function(c) texto(r.Cells(dg.Columns.Cast(Of DataGridViewColumn).First(Function(x) x.DataPropertyName = c).Index).Value)))).ToList()
    End Function

    ''' <summary>
    ''' Finds the named DataGridView anywhere under the viewer and returns its bound DataTable.
    ''' Single fails unless exactly one control has that name.
    ''' </summary>
    Private Shared Function Tabla(ByVal crv As CrystalReportViewer, ByVal nombre As String) As DataTable
        Return CType(CType(crv.Controls.Find(nombre, True).Single(), DataGridView).DataSource, DataTable)
    End Function

    ''' <summary>
    ''' Reads the "PARAMETROS" ListView: the item keyed by the parameter name holds the value in its
    ''' second column.
    ''' </summary>
    Private Shared Function Parametro(ByVal crv As CrystalReportViewer, ByVal nombre As String) As String
        Return CType(crv.Controls.Find("PARAMETROS", True).Single(), ListView).Items(nombre).SubItems(1).Text
    End Function

    ''' <summary>
    ''' Returns the processed form still open so that its menus work on the processed data; callers
    ''' must dispose it.
    ''' </summary>
    Private Shared Function Procesar() As frmListados_movimientos_informe_periodo
        Dim f As New frmListados_movimientos_informe_periodo
        f.Show()
        Ui.Pump()
        f.txtFecha_desde.Text = "04/03/2024"
        f.txtFecha_hasta.Text = "08/03/2024"
        ' An empty legajo processes the whole selected group, which is the three legajos.
        f.txtLegajo.Text = ""
        f.txtCodigo_grupo.SelectedValue = "9801"
        Ui.Click(f.ProcesarToolStripButton1)
        Return f
    End Function

    <Fact>
    Public Sub R1_R2_procesa_el_periodo_y_lo_muestra_en_pantalla()
        Dim resumen As List(Of String) = Nothing, jornadas As List(Of String) = Nothing, legajosExc As List(Of String) = Nothing, fichadasExc As List(Of String) = Nothing
        Using f = Procesar()
            Assert.Equal({"3 legajos han sido procesados."}, Ui.Messages)
            ' Registered before the menu click that opens the screen. The grids are read inside
            ' the handler while the screen is open, and Close then hands control back.
            Ui.OnDialog(Of frmListados_movimientos_informe_control_pantalla)(
                Sub(p)
                    resumen = Filas(p.dg1, "LEGAJO", "DESCRIPCION_GRUPO", "HORAS_N", "HORAS_S", "HORAS_50", "HORAS_100", "FALTAS", "LICENCIAS", "MINUTOS_ENTRA_TARDE")
                    jornadas = Filas(p.dg2, "FECHA", "HORAS_N", "FERIADO", "LICENCIA", "FALTA", "EXCEPCIONES")
                    ' Pumping lets the exception grids fill before they are read.
                    p.ExcepcionesFichadasToolStripButton1.PerformClick()
                    Ui.Pump()
                    legajosExc = Filas(p.dg3, "LEGAJO")
                    fichadasExc = Filas(p.dg4, "FECHA_HORA", "EXCEPCION")
                    p.Close()
                End Sub)
            f.InformeDeHorasToolStripMenuItem.PerformClick()
        End Using
        ' 98001's 15.5 normal hours are Monday's 8 plus Tuesday's 7.5 from the day grid. Monday's
        ' 08:00 to 19:00 is 11 hours, expected as 8 normal, 2 simple and 1 at 50%, matching the
        ' convenio's 8 normal and 2 simple hours.
        Assert.Equal({"98001|GRUPO LISTADOS|15.5|2|1|0|1|1|30", "98002|GRUPO LISTADOS|12.5|0|0|0|0|0|0", "98003|GRUPO LISTADOS|0|0|0|0|3|0|0"}, resumen)
        ' The days come out month-first through Filas. Wednesday carries the holiday flag,
        ' Thursday the licence description, and Friday the absence.
        Assert.Equal({"03/04/2024 00:00:00|8|False|False|False|", "03/05/2024 00:00:00|7.5|False|False|False|ENTRA TARDE",
                      "03/06/2024 00:00:00|0|True|False|False|", "03/07/2024 00:00:00|0|False|True|False| VACACIONES",
                      "03/08/2024 00:00:00|0|False|False|True|AUSENCIA;CERTIFICADO;FALTA"}, jornadas)
        Assert.Equal({"98001"}, legajosExc)
        Assert.Equal({"03/04/2024 08:10:00|FICHADA DUPLICADA"}, fichadasExc)
        ' Ordered by time, index 1 is the duplicated 08:10 fichada, the only one with a distinct
        ' code. The 19:00 exit at index 2 belongs to Monday's jornada.
        Dim apareo = TestEnv.Table("SELECT TIPO_APAREO, FECHA_JORNADA FROM MOVIMIENTOS_FICHADAS WHERE LEGAJO = '98001' ORDER BY FECHA_HORA")
        Assert.Equal({"1", "6", "2", "1", "2"}, apareo.Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString))
        Assert.Equal(#3/4/2024#, CDate(apareo.Rows(2)(1)))
    End Sub

    <Fact>
    Public Sub R3_R4_los_informes_abren_en_el_visor_con_sus_tablas_y_parametros()
        Dim detallado As DataTable = Nothing, resumido As DataTable = Nothing, jornadas As Integer, desde = "", fichadas = "", empresa = ""
        Using f = Procesar()
            Ui.OnDialog(Of frmReportesViewer2)(Sub(v)
                                                   detallado = Tabla(v.crv1, "RESUMEN")
                                                   jornadas = Tabla(v.crv1, "JORNADAS").Rows.Count
                                                   resumido = Tabla(v.crv2, "RESUMEN")
                                                   desde = Parametro(v.crv1, "FECHA_DESDE")
                                                   fichadas = Parametro(v.crv1, "MOSTRAR_FICHADAS")
                                                   v.Close()
                                               End Sub)
            ' Checked before the report opens, so MOSTRAR_FICHADAS reaches the viewer as "True".
            f.chkMostrarFichadas.Checked = True
            f.InformeDetalladoToolStripMenuItem.PerformClick()
            Assert.Equal(3, detallado.Rows.Count)
            ' The detailed and summary reports are bound to the same DataTable instance.
            Assert.Same(detallado, resumido)
            Assert.Equal(12, jornadas)
            ' The parameter is the period start as formatted by the current culture's default
            ' Date.ToString.
            Assert.Equal(#3/4/2024#.ToString, desde)
            Assert.Equal("True", fichadas)
            Ui.OnDialog(Of frmReportesViewer1)(Sub(v)
                                                   resumido = Tabla(v.crv, "RESUMEN")
                                                   empresa = Parametro(v.crv, "NOMBRE_EMPRESA")
                                                   v.Close()
                                               End Sub)
            ' The second report's handler overwrites resumido, so the count below refers to the
            ' Inasistencias report.
            f.InasistenciasToolStripMenuItem.PerformClick()
            Assert.Equal(3, resumido.Rows.Count)
            Assert.Equal(Melrilia_Datos_TP.oTABLA_PARAMETROS.NOMBRE_EMPRESA, empresa)
        End Using
    End Sub

    <Fact>
    Public Sub R5_exporta_novedades_en_lineas_de_ancho_fijo()
        ' The target file is deleted first so the assertion reads only this run's output.
        Dim archivo = Path.Combine(TestEnv.Carpeta, "novedades.txt")
        File.Delete(archivo)
        Using f = Procesar()
            Ui.OnDialog(Of Form)(Sub(d)
                                     ' The save dialog is a Form whose non-public "owner" field
                                     ' holds the FileDialog. Reflection then fills its file name
                                     ' box and presses its save button. If any of these field
                                     ' names is missing, GetField returns Nothing and GetValue
                                     ' throws.
                                     Dim sfd As Object = d.GetType().GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(d)
                                     Dim campo = Function(n As String) GetType(FileDialog).GetField(n, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(sfd)
                                     CType(campo("fileNameComboBox"), ComboBox).Text = archivo
                                     CType(campo("openSaveButton"), Button).PerformClick()
                                 End Sub)
            Ui.Click(f.ExportarNovedadessToolStripButton1)
            Assert.Equal("Los registros han sido grabados.", Ui.Messages.Last)
        End Using
        ' Each figure is right-aligned in 15 characters, after the legajo padded to 12 and the
        ' name padded to 50. Hours are written times 100, so 15.5 becomes 1550 and 2 becomes 200.
        Dim numeros = Function(n As Integer()) String.Concat(n.Select(Function(x) x.ToString.PadLeft(15)))
        Assert.Equal({"98001".PadRight(12) & "AGUIRRE FIJO".PadRight(50) & numeros({1550, 200, 100, 0, 1, 1}),
                      "98002".PadRight(12) & "BENITEZ FLEXIBLE".PadRight(50) & numeros({1250, 0, 0, 0, 0, 0})}, File.ReadAllLines(archivo))
    End Sub

    <Fact>
    Public Sub R6_R7_R8_excepciones_de_una_fecha_en_pantalla_e_informe()
        Dim pantalla As List(Of String) = Nothing, excepciones As DataTable = Nothing, fecha = ""
        Using f As New frmListados_movimientos_informe_excepciones
            f.Show()
            Ui.Pump()
            ' On this Tuesday, 98001 entered late and 98003 has only an entry.
            f.txtFecha.Text = "05/03/2024"
            f.txtLegajo.Text = ""
            f.txtCodigo_grupo.SelectedValue = "9801"
            Ui.Click(f.ProcesarToolStripButton1)
            Assert.Equal({"3 legajos han sido procesados."}, Ui.Messages)
            Ui.OnDialog(Of frmListados_movimientos_informe_excepciones_pantalla)(Sub(p)
                                                                                     pantalla = Filas(p.dg, "LEGAJO", "EXCEPCIONES", "FICHADAS")
                                                                                     p.Close()
                                                                                 End Sub)
            f.PantallaToolStripButton1.PerformClick()
            Ui.OnDialog(Of frmReportesViewer1)(Sub(v)
                                                   excepciones = Tabla(v.crv, "EXCEPCIONES")
                                                   fecha = Parametro(v.crv, "FECHA")
                                                   v.Close()
                                               End Sub)
            f.ImprimirToolStripButton1.PerformClick()
        End Using
        ' 98003's missing exit appears as ??:??:??. Only two of the three processed legajos have
        ' exceptions, and the report below has the same two rows.
        Assert.Equal({"98001|ENTRA TARDE| [E 08:30; S 16:00] ", "98003|FICHADA IMPAR|[E 08:00; S ??:??:??] "}, pantalla)
        Assert.Equal(2, excepciones.Rows.Count)
        Assert.Equal(#3/5/2024#.ToString, fecha)
    End Sub

    <Fact>
    Public Sub Reabierto_restaura_los_filtros_del_ultimo_proceso_y_procesa()
        ' The first run leaves its filters behind. Ui.Reset comes between the runs, and the single
        ' message expected at the end belongs to the second run.
        Procesar().Dispose()
        Ui.Reset()
        Using f As New frmListados_movimientos_informe_periodo
            f.Show()
            Ui.Pump()
            ' The reopened form must preselect the last run's group without it being set here.
            Assert.Equal("9801", CStr(f.txtCodigo_grupo.SelectedValue))
            Ui.Click(f.ProcesarToolStripButton1)
        End Using
        Assert.Equal({"3 legajos han sido procesados."}, Ui.Messages)
    End Sub

    <Fact>
    Public Sub Una_fecha_invalida_se_rechaza()
        Using f As New frmListados_movimientos_informe_periodo
            f.Show()
            ' February has no 31st, so Procesar must refuse with a message and leave the output
            ' buttons disabled.
            f.txtFecha_desde.Text = "31/02/2024"
            Ui.Click(f.ProcesarToolStripButton1)
            Assert.False(f.PantallaToolStripButton1.Enabled)
        End Using
        Using f As New frmListados_movimientos_informe_excepciones
            f.Show()
            f.txtFecha.Text = "31/02/2024"
            Ui.Click(f.ProcesarToolStripButton1)
        End Using
        ' Each of the two forms must show exactly one rejection message.
        Assert.Equal(2, Ui.Messages.Count)
        Assert.All(Ui.Messages, Sub(m) Assert.StartsWith("Fecha inválida.", m))
    End Sub

End Class
