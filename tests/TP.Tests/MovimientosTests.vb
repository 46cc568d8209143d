Imports System.IO
Imports System.Reflection

''' <summary>
''' Movimientos (fichadas, feriados, licencias, justificaciones, jornadas manuales) y Herramientas, por sus pantallas.
''' Legajos de prueba 97001..97004; relojes de prueba 91 a 106 (archivos en la carpeta de relojes).
''' </summary>
Public Class MovimientosTests
    Implements IDisposable

    ''' <summary>
    ''' Folder for clock record files, under the shared test folder. Each file is named after a
    ''' clock's IP, as in 127.0.0.91.txt.
    ''' </summary>
    Private ReadOnly Relojes As String = Path.Combine(TestEnv.Carpeta, "relojes")

    ''' <summary>
    ''' xUnit builds a new instance for each test, so this setup runs before every test and Dispose
    ''' runs after it. Each test therefore starts with the same four legajos and no movements for
    ''' them.
    ''' </summary>
    Public Sub New()
        TestEnv.Init()
        ' Sets TP_RELOJES_DIR to the same folder NuevoReloj writes clock files into. It is set
        ' before any test creates a clock.
        Environment.SetEnvironmentVariable("TP_RELOJES_DIR", Relojes)
        Directory.CreateDirectory(Relojes)
        ' Clears rows left by an earlier run before seeding, so the inserts below start from no
        ' rows for these legajos.
        Limpiar()
        ' Each entry is a five-character legajo, a space, then the name. For example, "97004 OTRO"
        ' gives legajo "97004" and name "OTRO". Only the first three names contain MOVTEST, which
        ' the mass-entry test uses as its search filter.
        For Each l In {"97001 MOVTEST UNO", "97002 MOVTEST DOS", "97003 MOVTEST TRES", "97004 OTRO"}
            Legajo(l.Substring(0, 5), l.Substring(6))
        Next
    End Sub

    ''' <summary>
    ''' LIKE '9700%' matches all four test legajos. The movement tables are emptied before
    ''' TABLA_LEGAJOS, so rows that name a legajo are removed before the legajo itself.
    ''' </summary>
    Private Shared Sub Limpiar()
        For Each t In {"MOVIMIENTOS_FICHADAS", "MOVIMIENTOS_LICENCIAS", "MOVIMIENTOS_JUSTIFICACIONES", "MOVIMIENTOS_JORNADAS", "TABLA_LEGAJOS"}
            ' The table name is concatenated into the SQL. Only the fixed names in the array above
            ' reach it.
            TestEnv.Sql("DELETE FROM " & t & " WHERE LEGAJO LIKE '9700%'")
        Next
    End Sub

    ''' <summary>
    ''' Adds clock and license cleanup to Limpiar. Clock codes 91 to 106 cover every clock the tests
    ''' create, including 101 and 102, which are derived as 91+10 and 92+10.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Limpiar()
        TestEnv.Sql("DELETE FROM TABLA_RELOJES WHERE CODIGO BETWEEN 91 AND 106")
        TestEnv.Sql("DELETE FROM TABLA_LICENCIAS WHERE CODIGO IN (97, 98)")
    End Sub

    ''' <summary>
    ''' Inserts an active legajo with fixed defaults. When calendario is given, CODIGO_CALENDARIO is
    ''' added to both the column list and the VALUES list together, so the two lists always stay the
    ''' same length.
    ''' </summary>
    Private Shared Sub Legajo(ByVal l As String, ByVal nombre As String, Optional ByVal calendario As Object = Nothing)
        TestEnv.Sql("INSERT INTO TABLA_LEGAJOS (LEGAJO, NOMBRE, TIPO_SEXO, CONTABILIZAR_HORAS_EXTRAS, EXPORTAR_NOVEDADES, OBSERVACIONES, ACTIVO" &
                    If(calendario Is Nothing, ")", ", CODIGO_CALENDARIO)") & " VALUES (@L, @N, 1, 0, 0, '', 1" & If(calendario Is Nothing, ")", ", @C)"),
                    "@L", l, "@N", nombre, "@C", calendario)
    End Sub

    ''' <summary>Reloj de prueba en 127.0.0.codigo; con registros, su archivo de fichadas (sin ellos, inalcanzable).</summary>
    Private Sub NuevoReloj(ByVal codigo As Short, ByVal tipo As Byte, ParamArray registros() As String)
        ' Deleting first lets a test re-create a clock code that an earlier test left behind.
        TestEnv.Sql("DELETE FROM TABLA_RELOJES WHERE CODIGO = @C", "@C", codigo)
        TestEnv.Sql("INSERT INTO TABLA_RELOJES (CODIGO, DESCRIPCION, IP, PUERTO, TIPO_RELOJ) VALUES (@C, 'RELOJ PRUEBA', @IP, 4370, @T)", "@C", codigo, "@IP", "127.0.0." & codigo, "@T", tipo)
        Dim archivo = Path.Combine(Relojes, "127.0.0." & codigo & ".txt")
        ' With no records the file is deleted rather than left empty. An empty file is still a
        ' reachable clock, as the ZK tools test shows after clearing.
        If registros.Length = 0 Then File.Delete(archivo) Else File.WriteAllLines(archivo, registros)
    End Sub

    ''' <summary>Corre act sobre el próximo diálogo T ya dentro de su propio bucle, así sus mensajes se atienden.</summary>
    Private Shared Sub Dialogo(Of T As Form)(ByVal act As Action(Of T))
        ' The handler must be registered before the click that opens the dialog, because it only
        ' reacts to a dialog that is shown later.
        Ui.OnDialog(Of T)(Sub(d) d.BeginInvoke(New Action(Sub() act(d))))
    End Sub

    ''' <summary>
    ''' Answers the clock picker as if the user had chosen codigo. CANCELADO must be cleared, or the
    ''' caller would treat the pick as abandoned.
    ''' </summary>
    Private Shared Sub Reloj(ByVal codigo As Short)
        Dialogo(Of frmBuscar_tabla_relojes)(Sub(d)
                                                d.CODIGO = codigo
                                                d.CANCELADO = False
                                                d.Close()
                                            End Sub)
    End Sub

    ''' <summary>Elige el archivo en el OpenFileDialog (Mono) y el período en los parámetros de importación.</summary>
    Private Shared Sub Archivo(ByVal ruta As String, Optional ByVal errar As Boolean = False)
        ' The first form shown is the file dialog, which is reached here as a plain Form. Its
        ' private owner field holds the FileDialog whose FileName the importer reads.
        Dialogo(Of Form)(Sub(d)
                             ' FileName is set before DialogResult because setting DialogResult
                             ' closes the modal form.
                             CType(d.GetType().GetField("owner", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(d), FileDialog).FileName = ruta
                             d.DialogResult = DialogResult.Cancel
                         End Sub)
        ' Fills the import period for May 2024. Every import file in these tests uses dates from 1
        ' to 31 May.
        Dialogo(Of frmMovimientos_fichadas_importar_parametros)(Sub(d)
                                                                    d.txtFecha_desde.Text = "01/05/2024"
                                                                    ' With errar, it first submits 31/02/2024, a day
                                                                    ' February never has. This raises "Fecha inválida."
                                                                    ' while the dialog stays open, and the valid end
                                                                    ' date is then entered.
                                                                    If errar Then d.txtFecha_hasta.Text = "31/02/2024" : d.cmdAceptar.PerformClick()
                                                                    d.txtFecha_hasta.Text = "31/05/2024"
                                                                    d.cmdAceptar.PerformClick()
                                                                End Sub)
    End Sub

    ''' <summary>
    ''' Selects the first row whose cell in columna equals valor by Object.Equals, so valor must
    ''' have the same type as the cell value. A string legajo, a Date, and a value read from the
    ''' database are all used below. If no row matches, First throws and the test fails at this
    ''' point.
    ''' </summary>
    Private Shared Sub Elegir(ByVal dg As DataGridView, ByVal columna As String, ByVal valor As Object)
        Dim r = dg.Rows.Cast(Of DataGridViewRow).First(Function(x) Equals(x.Cells(columna).Value, valor))
        dg.ClearSelection()
        ' CurrentCell is set to the first visible column because WinForms refuses an invisible
        ' cell as the current cell. ClearSelection beforehand leaves only this row selected.
        dg.CurrentCell = r.Cells(dg.Columns.Cast(Of DataGridViewColumn).First(Function(c) c.Visible).Index)
        r.Selected = True
    End Sub

    ''' <summary>
    ''' Shows the form modelessly and pumps messages, so its load logic and first grid fill run
    ''' before the test starts clicking.
    ''' </summary>
    Private Shared Function Mostrar(Of T As Form)(ByVal f As T) As T
        f.Show()
        Ui.Pump()
        Return f
    End Function

    ''' <summary>Mono no libera la barra de progreso oculta con el formulario, y su finalizador falla al descargar el dominio.</summary>
    Private Shared Sub Cerrar(ByVal f As frmMovimientos_fichadas)
        ' The bar is disposed before Close. Used only on the fichadas form after imports, where
        ' the progress bar is used.
        f.BarraProgresoToolStripProgressBar1.Dispose()
        f.Close()
    End Sub

    ''' <summary>
    ''' Passes if any captured message contains texto as a substring. Order and count are not
    ''' checked; tests that need exact messages compare Ui.Messages directly.
    ''' </summary>
    Private Shared Sub Vio(ByVal texto As String)
        Assert.Contains(Ui.Messages, Function(m) m.Contains(texto))
    End Sub

    ''' <summary>
    ''' The where argument follows FROM, so it can hold a table with its WHERE clause or a join, as
    ''' the migration test does. Parameters are passed as alternating name and value pairs.
    ''' </summary>
    Private Shared Function Cuenta(ByVal where As String, ParamArray prms() As Object) As Integer
        Return CInt(TestEnv.Scalar("SELECT COUNT(*) FROM " & where, prms))
    End Function

    ''' <summary>
    ''' Runs one manual fichada through its whole life on the fichadas form. Each step checks the
    ''' database row, not just the grid.
    ''' </summary>
    <Fact>
    Public Sub Fichada_alta_busqueda_tipo_modificacion_anulacion_recuperacion_y_baja()
        Dim f = Mostrar(New frmMovimientos_fichadas)
        Dim hoy = Format(Today, "dd/MM/yyyy")
        ' The first save with legajo 99999 must be refused with "Legajo inexistente."; the same
        ' dialog then saves for 97001 as an entry (type 1).
        Dialogo(Of frmMovimientos_fichadas_grabar)(Sub(d)
                                                       d.txtLegajo.Text = "99999"
                                                       d.txtFecha.Text = hoy & " 08:30"
                                                       d.cmdGrabar.PerformClick()
                                                       d.txtLegajo.Text = "97001"
                                                       d.txtTipo_fichada.SelectedValue = CByte(1)
                                                       d.txtObseraciones.Text = "A MANO"
                                                       d.cmdGrabar.PerformClick()
                                                   End Sub)
        Ui.Click(f.NuevoToolStripButton1)
        Vio("Legajo inexistente.")
        Vio("El registro ha sido grabado.")
        ' A manual save is stored with TIPO_REGISTRO 1; imports below use 2. Today.AddHours(8.5)
        ' is today at 08:30, which matches the typed time.
        Assert.Equal(1, Cuenta("MOVIMIENTOS_FICHADAS WHERE LEGAJO = '97001' AND FECHA_HORA = @F AND TIPO_FICHADA = 1 AND TIPO_REGISTRO = 1", "@F", Today.AddHours(8.5)))

        ' Filters to today so the new fichada is in the grid before it is selected.
        Ui.Click(f.FiltroHoyToolStripMenuItem)
        Elegir(f.dg, "dgcLegajo", "97001")
        ' The search dialog first rejects 99999, then filters by 97001. The test expects exactly
        ' one row for 97001.
        Dialogo(Of frmBuscar_fichadas1)(Sub(d)
                                            d.txtLegajo.Text = "99999"
                                            d.cmdAceptar.PerformClick()
                                            d.txtLegajo.Text = "97001"
                                            d.cmdAceptar.PerformClick()
                                        End Sub)
        Ui.Click(f.BuscarParametrizadoToolStripMenuItem)
        Vio("Número de legajo inexistente.")
        Assert.Equal(1, f.dg.Rows.Count)

        ' F6 marca la fichada como salida
        Elegir(f.dg, "dgcLegajo", "97001")
        Ui.Answer(DialogResult.Yes)
        ' dg_KeyDown is private, so it is invoked through reflection with an F6 key event. The Yes
        ' answer queued before it confirms the change of type.
        f.GetType().GetMethod("dg_KeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f, {f.dg, New KeyEventArgs(Keys.F6)})
        Assert.Equal(1, Cuenta("MOVIMIENTOS_FICHADAS WHERE LEGAJO = '97001' AND TIPO_FICHADA = 2"))

        Elegir(f.dg, "dgcLegajo", "97001")
        Dialogo(Of frmMovimientos_fichadas_grabar)(Sub(d)
                                                       d.txtFecha.Text = hoy & " 09:15:00"
                                                       d.cmdGrabar.PerformClick()
                                                   End Sub)
        Ui.Click(f.ModificarToolStripButton2)
        ' The edit changes only the time: 9 h 15 min is 555 minutes after midnight. The type set
        ' by F6 (2) and the note "A MANO" must survive the edit.
        Assert.Equal(1, Cuenta("MOVIMIENTOS_FICHADAS WHERE LEGAJO = '97001' AND FECHA_HORA = @F AND TIPO_FICHADA = 2 AND OBSERVACIONES = 'A MANO'", "@F", Today.AddMinutes(555)))

        ' Voiding and then restoring the same row. The active count goes from 1 to 0 and back to
        ' 1, and each step is confirmed with Yes.
        For Each b In {f.AnularToolStripButton1, f.RevertirAnularToolStripButton1}
            Elegir(f.dg, "dgcLegajo", "97001")
            Ui.Answer(DialogResult.Yes)
            Ui.Click(b)
            Assert.Equal(If(b Is f.AnularToolStripButton1, 0, 1), Cuenta("MOVIMIENTOS_FICHADAS WHERE LEGAJO = '97001' AND ACTIVO = 1"))
        Next
        ' Message shown by the void step, with its count of one row.
        Vio("1 han ha sido anulados.")

        Elegir(f.dg, "dgcLegajo", "97001")
        Ui.Answer(DialogResult.Yes)
        ' Deletion removes the row outright, unlike voiding, which only clears ACTIVO.
        Ui.Click(f.BorrarToolStripButton3)
        Assert.Equal(0, Cuenta("MOVIMIENTOS_FICHADAS WHERE LEGAJO = '97001'"))
        f.Close()
    End Sub

    ''' <summary>
    ''' A fichada that already exists for 97002 at the same time must be skipped by mass entry,
    ''' while the other selected legajos get one.
    ''' </summary>
    <Fact>
    Public Sub Fichadas_altas_masivas_omiten_la_existente()
        Dim hora = New Date(2024, 3, 5, 7, 0, 0)
        ' Pre-existing entry at 2024-03-05 07:00, the same instant the mass entry will use.
        TestEnv.Sql("INSERT INTO MOVIMIENTOS_FICHADAS (LEGAJO, FECHA_HORA, TIPO_FICHADA, TIPO_REGISTRO, ACTIVO) VALUES ('97002', @F, 1, 1, 1)", "@F", hora)
        Dim f = Mostrar(New frmMovimientos_fichadas)
        Dim omitidos As New List(Of String)
        ' The MOVTEST name filter selects 97001, 97002 and 97003 but not 97004.
        Dialogo(Of frmBuscarLegajos1)(Sub(d)
                                          d.txtNombre.Text = "MOVTEST"
                                          d.cmdAceptar.PerformClick()
                                      End Sub)
        Dialogo(Of frmMovimientos_fichadas_masivas_legajos)(Sub(d) d.cmdAceptar.PerformClick())
        ' "05/03/2024 07:" is an incomplete time and must be refused first. The full time and
        ' entry type are then saved.
        Dialogo(Of frmMovimientos_fichadas_masivas_grabar)(Sub(d)
                                                               d.txtFecha.Text = "05/03/2024 07:"
                                                               d.cmdGrabar.PerformClick()
                                                               d.txtFecha.Text = "05/03/2024 07:00"
                                                               d.txtTipo_fichada.SelectedValue = CByte(1)
                                                               d.cmdGrabar.PerformClick()
                                                           End Sub)
        ' Collects the legajos listed as skipped before closing the error list.
        Dialogo(Of frmMovimientos_fichadas_masivas_legajos_errores)(Sub(d)
                                                                        For Each r As DataGridViewRow In d.dg.Rows
                                                                            omitidos.Add(CStr(r.Cells("dgcLegajo").Value))
                                                                        Next
                                                                        d.cmdAceptar.PerformClick()
                                                                    End Sub)
        Ui.Click(f.AltasMasivasToolStripMenuItem)
        Vio("Fecha inválida.")
        ' Of the three selected legajos, two are saved and one (97002) is skipped. That gives
        ' three rows at that instant in total.
        Vio("Se han grabado 2 registros y se han omitido 1 para evitar duplicar fichadas.")
        Assert.Equal({"97002"}, omitidos.ToArray())
        Assert.Equal(3, Cuenta("MOVIMIENTOS_FICHADAS WHERE LEGAJO LIKE '9700%' AND FECHA_HORA = @F", "@F", hora))
        f.Close()
    End Sub

    ''' <summary>
    ''' Covers both clock brands read from LAN files. Each brand is tested three ways: unreachable,
    ''' first download, and repeated download.
    ''' </summary>
    <Fact>
    Public Sub Fichadas_descarga_de_relojes_ZK_y_ANVIZ()
        Dim f = Mostrar(New frmMovimientos_fichadas)
        ' Tipo 2 clocks use 0 and 1 as entry and exit codes; tipo 3 clocks use 128 and 129. Each
        ' brand has its own connection-failure message.
        For Each rel In {New With {.Codigo = 91S, .Tipo = CByte(2), .E = "0", .S = "1", .Dia = "2024-04-01", .Falla = "Imposible conectar."},
                           New With {.Codigo = 92S, .Tipo = CByte(3), .E = "128", .S = "129", .Dia = "2024-04-02", .Falla = "No se puedo conectar al dispositivo ANVIZ."}}
            Dim r = rel
            ' Clock code+10 (101 or 102) gets no file, so choosing it must fail with the brand's
            ' failure message.
            NuevoReloj(r.Codigo + 10S, r.Tipo)
            ' Each file line is tab-separated: legajo, timestamp, then the entry or exit code. Two
            ' legajos each get one entry and one exit on the brand's own day.
            NuevoReloj(r.Codigo, r.Tipo, "97001" & vbTab & r.Dia & " 08:00:00" & vbTab & r.E, "97001" & vbTab & r.Dia & " 12:00:00" & vbTab & r.S,
                                         "97002" & vbTab & r.Dia & " 08:05:00" & vbTab & r.E, "97002" & vbTab & r.Dia & " 12:05:00" & vbTab & r.S)
            Reloj(r.Codigo + 10S)
            Ui.Click(f.ImportarDesdeRelojLANToolStripMenuItem)
            Vio(r.Falla)

            Reloj(r.Codigo)
            Ui.Answer(DialogResult.Yes)
            Ui.Click(f.ImportarDesdeRelojLANToolStripMenuItem)
            Vio("Los registros han sido grabados.")
            ' All four downloaded lines are stored with TIPO_REGISTRO 2. The two exit codes become
            ' TIPO_FICHADA 2.
            Assert.Equal(4, Cuenta("MOVIMIENTOS_FICHADAS WHERE LEGAJO LIKE '9700%' AND CAST(FECHA_HORA AS DATE) = @D AND TIPO_REGISTRO = 2", "@D", Date.Parse(r.Dia)))
            Assert.Equal(2, Cuenta("MOVIMIENTOS_FICHADAS WHERE LEGAJO LIKE '9700%' AND CAST(FECHA_HORA AS DATE) = @D AND TIPO_FICHADA = 2", "@D", Date.Parse(r.Dia)))

            ' Messages are cleared so the next check applies only to the repeated download.
            Ui.Reset()
            Reloj(r.Codigo)
            Ui.Click(f.ImportarDesdeRelojLANToolStripMenuItem)
            ' Downloading the same file again stores nothing new, and the day still has four rows.
            Vio("No se encontraron fichadas nuevas..")
            Assert.Equal(4, Cuenta("MOVIMIENTOS_FICHADAS WHERE LEGAJO LIKE '9700%' AND CAST(FECHA_HORA AS DATE) = @D", "@D", Date.Parse(r.Dia)))
        Next
        Cerrar(f)
    End Sub

    ''' <summary>
    ''' Imports the same two fichadas of legajo 97003 in six file layouts. Item3 is both the file
    ''' suffix and the day of May used in that file, so each layout writes to its own day.
    ''' </summary>
    <Fact>
    Public Sub Fichadas_importacion_de_los_seis_formatos()
        Dim f = Mostrar(New frmMovimientos_fichadas)
        Dim t = vbTab
        ' The Hysoon and Prosoft files start with header lines, and the last layout has a blank
        ' line between records. Those lines must be skipped without failing the import.
        Dim formatos = {
            ({"    97003 01/05/2024 08:00:00   0", "    97003 01/05/2024 17:00:00   1"}, f.ImportarZKToolStripMenuItem1, 1),
            ({"         97003 02/05/2024 08:00:00 0", "         97003 02/05/2024 17:00:00 1"}, f.ImportarMb360ToolStripMenuItem1, 2),
            ({"97003 2024-05-03 08:00:00   0", "97003 2024-05-03 17:00:00   1"}, f.ImportarCrossChexToolStripMenuItem1, 3),
            ({"No" & t & "Mchn" & t & "EnNo" & t & "Name" & t & "Mode" & t & "IOMd" & t & "DateTime", "1" & t & "1" & t & "97003" & t & "A" & t & "1" & t & "0" & t & "2024-05-04 08:00:00",
              "2" & t & "1" & t & "97003" & t & "A" & t & "1" & t & "0" & t & "2024-05-04 17:00:00"}, f.ImportarHysoonToolStripMenuItem1, 4),
            ({"PROSOFT", "", "1" & t & "2" & t & "97003" & t & "4" & t & "5" & t & "6" & t & "05/05/2024 08:00:00", "1" & t & "2" & t & "97003" & t & "4" & t & "5" & t & "6" & t & "05/05/2024 17:00:00"},
             f.ProsoftToolStripMenuItem1, 5),
            ({"97003" & t & "31/05/2024 08:00:00" & t & t & t & "15", "", "97003" & t & "31/05/2024 17:00:00" & t & t & t & "1"}, f.LeerZkTecoGenericoToolStripMenuItem1, 31)}
        For Each formato In formatos
            Dim ruta = Path.Combine(TestEnv.Carpeta, "fichadas" & formato.Item3 & ".txt")
            File.WriteAllLines(ruta, formato.Item1)
            ' Only the first layout also runs the invalid end-date path in the parameters dialog.
            Archivo(ruta, formato.Item3 = 1)
            ' Layout 1 needs an extra OK for the invalid-date message before the Yes that confirms
            ' the import.
            Ui.Answer(If(formato.Item3 = 1, {DialogResult.OK, DialogResult.Yes}, {DialogResult.Yes}))
            Ui.Click(formato.Item2)
            ' Each layout must store exactly its two lines as imported (TIPO_REGISTRO 2) on its
            ' own day.
            Assert.Equal(2, Cuenta("MOVIMIENTOS_FICHADAS WHERE LEGAJO = '97003' AND CAST(FECHA_HORA AS DATE) = @D AND TIPO_REGISTRO = 2", "@D", New Date(2024, 5, formato.Item3)))
        Next
        Vio("Fecha inválida.")
        ' Across the twelve imported lines, four end up as exits (TIPO_FICHADA 2).
        Assert.Equal(4, Cuenta("MOVIMIENTOS_FICHADAS WHERE LEGAJO = '97003' AND FECHA_HORA >= '20240501' AND TIPO_FICHADA = 2"))
        Cerrar(f)
    End Sub

    ''' <summary>
    ''' Runs the ZK tools menu against clock 96 (tipo 1, no file) and clock 95 (tipo 2, three
    ''' records).
    ''' </summary>
    <Fact>
    Public Sub Herramientas_reloj_ZK_borra_el_registro_y_cuenta()
        NuevoReloj(95, 2, "97001" & vbTab & "2024-04-01 08:00:00" & vbTab & "0", "97002" & vbTab & "2024-04-01 08:00:00" & vbTab & "0", "97003" & vbTab & "2024-04-01 08:00:00" & vbTab & "0")
        NuevoReloj(96, 1)
        Dim m As New frmMenu
        ' Order matters: count, clear, disable, enable, then count again. Every step first answers
        ' the clock picker with the step's code.
        For Each paso In {(96S, m.HerramientasZKGetRecordCountToolStripMenuItem), (95S, m.HerramientasZKGetRecordCountToolStripMenuItem), (95S, m.HerramientasZKClearGLogToolStripMenuItem),
                          (95S, m.HerramientasZKDisableDeviceToolStripMenuItem), (95S, m.HerramientasZKEnableDeviceToolStripMenuItem), (95S, m.HerramientasZKGetRecordCountToolStripMenuItem)}
            Reloj(paso.Item1)
            Ui.Click(paso.Item2)
        Next
        Vio("Función no soportada en reloj de esta marca.")
        ' Skip(1) drops the unsupported-brand message from clock 96. The exact array also proves
        ' that disabling and enabling add no message, and that the count drops from 3 to 0 after
        ' clearing.
        Assert.Equal({"El contador del dispositivo está en 3", "Todos los registros fueron eliminados del dispositovo!", "El contador del dispositivo está en 0"}, Ui.Messages.Skip(1).ToArray())
        ' Clearing empties the clock's file but keeps it, so the clock stays reachable.
        Assert.Equal("", File.ReadAllText(Path.Combine(Relojes, "127.0.0.95.txt")))
        m.Dispose()
    End Sub

    <Fact>
    Public Sub Feriados_alta_busqueda_modificacion_y_baja()
        ' Uses 30 December of the current year so the "this year" filter lists it. Any leftover
        ' row for that date is removed first.
        Dim fecha = New Date(Today.Year, 12, 30)
        TestEnv.Sql("DELETE FROM MOVIMIENTOS_FERIADOS WHERE FECHA = @F", "@F", fecha)
        Dim f = Mostrar(New frmMovimientos_feriados)
        ' With no current cell, Modificar must answer "Seleccione un registro." instead of opening
        ' the editor.
        f.dg.CurrentCell = Nothing
        Ui.Click(f.ModificarToolStripButton2)
        Vio("Seleccione un registro.")
        ' The first save has a date but no description and must be refused; the second save adds
        ' the description.
        Dialogo(Of frmMovimientos_feriados_grabar)(Sub(d)
                                                       d.txtFecha.Text = Format(fecha, "dd/MM/yyyy")
                                                       d.cmdGrabar.PerformClick()
                                                       d.txtDescripcion.Text = "FERIADO DE PRUEBA"
                                                       d.cmdGrabar.PerformClick()
                                                   End Sub)
        Ui.Click(f.NuevoToolStripButton1)
        Vio("Falta la descripción.")
        Assert.Equal(1, Cuenta("MOVIMIENTOS_FERIADOS WHERE FECHA = @F AND DESCRIPCION = 'FERIADO DE PRUEBA'", "@F", fecha))

        Ui.Click(f.FiltroEsteAñoToolStripMenuItem)
        ' The Date value must match the grid cell's Date value exactly for Elegir to find the row.
        Elegir(f.dg, "dgcFecha", fecha)
        Dialogo(Of frmMovimientos_feriados_grabar)(Sub(d)
                                                       d.txtDescripcion.Text = "FERIADO CAMBIADO"
                                                       d.chkFemeninos.Checked = False
                                                       d.cmdGrabar.PerformClick()
                                                   End Sub)
        Ui.Click(f.ModificarToolStripButton2)
        ' The edit must store both the new description and FEMENINOS = 0 from the cleared
        ' checkbox.
        Assert.Equal(1, Cuenta("MOVIMIENTOS_FERIADOS WHERE FECHA = @F AND DESCRIPCION = 'FERIADO CAMBIADO' AND FEMENINOS = 0", "@F", fecha))

        Elegir(f.dg, "dgcFecha", fecha)
        Ui.Answer(DialogResult.Yes)
        Ui.Click(f.BorrarToolStripButton3)
        Assert.Equal(0, Cuenta("MOVIMIENTOS_FERIADOS WHERE FECHA = @F", "@F", fecha))
        f.Close()
    End Sub

    ''' <summary>
    ''' The second period (5 to 7 June) lies inside the first (1 to 10 June), so only the first may
    ''' be saved.
    ''' </summary>
    <Fact>
    Public Sub Licencias_alta_superpuesta_busqueda_modificacion_y_baja()
        TestEnv.Sql("DELETE FROM TABLA_LICENCIAS WHERE CODIGO = 97")
        TestEnv.Sql("INSERT INTO TABLA_LICENCIAS (CODIGO, DESCRIPCION, ACUMULA_AUSENCIAS) VALUES (97, 'LICENCIA PRUEBA', 0)")
        Dim f = Mostrar(New frmMovimientos_licencias)
        For Each periodo In {("01/06/2024 00:00", "10/06/2024 23:59"), ("05/06/2024 00:00", "07/06/2024 23:59")}
            Dim p = periodo
            Dialogo(Of frmMovimientos_licencias_grabar)(Sub(d)
                                                            d.txtLegajo.Text = "97001"
                                                            d.txtFecha_comienza.Text = p.Item1
                                                            d.txtFecha_termina.Text = p.Item2
                                                            d.txtCodigo_licencia.Text = "97"
                                                            d.cmdGrabar.PerformClick()
                                                            ' A refused save leaves the dialog open, so it is
                                                            ' cancelled to let the next step run.
                                                            If d.Visible Then d.cmdCancelar.PerformClick()
                                                        End Sub)
            Ui.Click(f.NuevoToolStripButton1)
        Next
        Vio("Colisióna con otra(s) licencia(s).")
        Assert.Equal(1, Cuenta("MOVIMIENTOS_LICENCIAS WHERE LEGAJO = '97001'"))

        ' 31/02/2024 is not a real date and must be rejected before the valid search from 1
        ' January.
        Dialogo(Of frmBuscar_movimientos_licencias)(Sub(d)
                                                        d.txtLegajo.Text = "97001"
                                                        d.txtFecha_desde_desde.Text = "31/02/2024"
                                                        d.cmdAceptar.PerformClick()
                                                        d.txtFecha_desde_desde.Text = "01/01/2024"
                                                        d.cmdAceptar.PerformClick()
                                                    End Sub)
        Ui.Click(f.BuscarToolStripButton1)
        Vio("Fecha incorrecta.")
        Assert.Equal(1, f.dg.Rows.Count)

        Elegir(f.dg, "dgcLegajo", "97001")
        Dialogo(Of frmMovimientos_licencias_grabar)(Sub(d)
                                                        d.txtFecha_comienza.Text = "01/07/2024 00:00"
                                                        d.txtFecha_termina.Text = "15/07/2024 23:59"
                                                        d.cmdGrabar.PerformClick()
                                                    End Sub)
        Ui.Click(f.ModificarToolStripButton1)
        ' FECHA_COMIENZA = '20240701' matches only midnight, which the typed 00:00 gives.
        Assert.Equal(1, Cuenta("MOVIMIENTOS_LICENCIAS WHERE LEGAJO = '97001' AND FECHA_COMIENZA = '20240701' AND CODIGO_LICENCIA = 97"))

        Elegir(f.dg, "dgcLegajo", "97001")
        Ui.Answer(DialogResult.Yes)
        Ui.Click(f.BorrarToolStripButton3)
        Assert.Equal(0, Cuenta("MOVIMIENTOS_LICENCIAS WHERE LEGAJO = '97001'"))
        f.Close()
    End Sub

    ''' <summary>
    ''' An edit may overlap the row's own old period but not another license of the same legajo.
    ''' </summary>
    <Fact>
    Public Sub Licencias_la_modificacion_no_choca_consigo_misma_pero_si_con_otra()
        TestEnv.Sql("DELETE FROM TABLA_LICENCIAS WHERE CODIGO IN (97, 98)")
        TestEnv.Sql("INSERT INTO TABLA_LICENCIAS (CODIGO, DESCRIPCION, ACUMULA_AUSENCIAS) VALUES (97, 'LICENCIA PRUEBA', 0), (98, 'OTRA PRUEBA', 0)")
        ' Two licenses for 97001: 1 to 10 June and 20 to 25 June, both ending at 23:59.
        TestEnv.Sql("INSERT INTO MOVIMIENTOS_LICENCIAS (LEGAJO, FECHA_COMIENZA, FECHA_TERMINA, CODIGO_LICENCIA) VALUES ('97001', @A, @B, 97), ('97001', @C, @D, 97)",
                    "@A", #6/1/2024#, "@B", #6/10/2024 11:59:00 PM#, "@C", #6/20/2024#, "@D", #6/25/2024 11:59:00 PM#)
        Dim f = Mostrar(New frmMovimientos_licencias)
        Dialogo(Of frmBuscar_movimientos_licencias)(Sub(d)
                                                        d.txtLegajo.Text = "97001"
                                                        d.txtFecha_desde_desde.Text = "01/01/2024"
                                                        d.cmdAceptar.PerformClick()
                                                    End Sub)
        Ui.Click(f.BuscarToolStripButton1)
        ' The first license's key is read from the database so the same row can be selected on
        ' every pass.
        Dim registro = TestEnv.Scalar("SELECT REGISTRO FROM MOVIMIENTOS_LICENCIAS WHERE LEGAJO = '97001' AND FECHA_COMIENZA = '20240601'")
        ' Ending on 10/06 keeps the old span and ending on 11/06 only extends it, so both are
        ' allowed. Ending on 21/06 reaches into the second license, which starts on 20/06, so it
        ' is refused.
        For Each edicion In {("10/06/2024 23:59", "98"), ("11/06/2024 23:59", "98"), ("21/06/2024 23:59", "97")}
            Dim e = edicion
            Elegir(f.dg, "dgcRegistro", registro)
            Dialogo(Of frmMovimientos_licencias_grabar)(Sub(d)
                                                            d.txtFecha_termina.Text = e.Item1
                                                            d.txtCodigo_licencia.Text = e.Item2
                                                            d.cmdGrabar.PerformClick()
                                                            If d.Visible Then d.cmdCancelar.PerformClick()
                                                        End Sub)
            Ui.Click(f.ModificarToolStripButton1)
        Next
        ' Exact messages in order: two accepted edits, then the collision.
        Assert.Equal({"El registro ha sido modificado.", "El registro ha sido modificado.", "Colisióna con otra(s) licencia(s)."}, Ui.Messages)
        ' The row keeps the second edit (ends 11 June, code 98) because the third was refused.
        Assert.Equal(1, Cuenta("MOVIMIENTOS_LICENCIAS WHERE REGISTRO = @R AND FECHA_TERMINA = @T AND CODIGO_LICENCIA = 98", "@R", registro, "@T", #6/11/2024 11:59:00 PM#))
        f.Close()
    End Sub

    <Fact>
    Public Sub Justificaciones_alta_busqueda_modificacion_y_baja()
        ' Uses the lowest existing justification type, so the test relies on TIPOS_JUSTIFICACION
        ' having at least one row.
        Dim tipo = TestEnv.Scalar("SELECT MIN(TIPO) FROM TIPOS_JUSTIFICACION")
        Dim f = Mostrar(New frmMovimientos_justificaciones)
        ' The first save has no type and must be refused; the type and comment are then set and
        ' saved.
        Dialogo(Of frmMovimientos_justificaciones_grabar)(Sub(d)
                                                              d.txtLegajo.Text = "97002"
                                                              d.txtFecha.Text = "12/06/2024"
                                                              d.cmdGrabar.PerformClick()
                                                              d.txtTipo.SelectedValue = tipo
                                                              d.txtComentarios.Text = "MEDICO"
                                                              d.cmdGrabar.PerformClick()
                                                          End Sub)
        Ui.Click(f.NuevoToolStripButton1)
        Vio("No ha indicado el tipo de justificación.")
        Assert.Equal(1, Cuenta("MOVIMIENTOS_JUSTIFICACIONES WHERE LEGAJO = '97002' AND COMENTARIOS = 'MEDICO'"))

        Dialogo(Of frmBuscar_movimientos_justificaciones)(Sub(d)
                                                              d.txtLegajo.Text = "97002"
                                                              d.txtFecha_desde.Text = "31/02/2024"
                                                              d.cmdAceptar.PerformClick()
                                                              d.txtFecha_desde.Text = "01/06/2024"
                                                              d.cmdAceptar.PerformClick()
                                                          End Sub)
        Ui.Click(f.BuscarToolStripButton1)
        Vio("Fecha incorrecta.")
        Assert.Equal(1, f.dg.Rows.Count)

        Elegir(f.dg, "dgcLegajo", "97002")
        Dialogo(Of frmMovimientos_justificaciones_grabar)(Sub(d)
                                                              d.txtComentarios.Text = "ODONTOLOGO"
                                                              d.cmdGrabar.PerformClick()
                                                          End Sub)
        Ui.Click(f.ModificarToolStripButton1)
        Assert.Equal(1, Cuenta("MOVIMIENTOS_JUSTIFICACIONES WHERE LEGAJO = '97002' AND COMENTARIOS = 'ODONTOLOGO'"))

        Elegir(f.dg, "dgcLegajo", "97002")
        Ui.Answer(DialogResult.Yes)
        Ui.Click(f.BorrarToolStripButton3)
        Assert.Equal(0, Cuenta("MOVIMIENTOS_JUSTIFICACIONES WHERE LEGAJO = '97002'"))
        f.Close()
    End Sub

    ''' <summary>
    ''' Manual workday hours follow the same pattern: add, search, edit, delete.
    ''' </summary>
    <Fact>
    Public Sub Jornadas_manuales_alta_busqueda_modificacion_y_baja()
        Dim f = Mostrar(New frmMovimientos_registro_manula_jornadas)
        Dim normales As String = Nothing
        Dialogo(Of frmMovimientos_jornadas_grabar)(Sub(d)
                                                       d.txtLegajo.Text = "97003"
                                                       d.txtFecha.Text = "10/06/2024"
                                                       d.txtDescripcion.Text = "MANUAL"
                                                       d.txtHoras_normales.Text = "8"
                                                       ' Only normal hours are filled here, so this save
                                                       ' must fail with "Cantidad inválida." until the
                                                       ' other hour fields get values.
                                                       d.cmdAceptar.PerformClick()
                                                       d.txtHoras_simples.Text = "0"
                                                       d.txtHoras_50.Text = "0"
                                                       d.txtHoras_100.Text = "0"
                                                       d.txtObservaciones.Text = "PRUEBA"
                                                       d.cmdAceptar.PerformClick()
                                                   End Sub)
        Ui.Click(f.NuevoToolStripButton1)
        Vio("Cantidad inválida.")
        Assert.Equal(1, Cuenta("MOVIMIENTOS_JORNADAS WHERE LEGAJO = '97003' AND HORAS_N = 8 AND OBSERVACIONES = 'PRUEBA'"))

        ' 99999 is rejected first; the search for 97003 from 1 June must then return the single
        ' row.
        Dialogo(Of frmBuscar_movimientos_jornadas)(Sub(d)
                                                       d.txtNumero_legajo.Text = "99999"
                                                       d.cmdAceptar.PerformClick()
                                                       d.txtNumero_legajo.Text = "97003"
                                                       d.txtFecha_desde.Text = "01/06/2024"
                                                       d.cmdAceptar.PerformClick()
                                                   End Sub)
        Ui.Click(f.BuscarParametrizadoToolStripMenuItem)
        Vio("Número de legajo inexistente.")
        Assert.Equal(1, f.dg.Rows.Count)

        Elegir(f.dg, "dgcLegajo", "97003")
        Dialogo(Of frmMovimientos_jornadas_grabar)(Sub(d)
                                                       ' Reads what the editor loaded before changing it,
                                                       ' to prove it shows the stored 8 hours.
                                                       normales = d.txtHoras_normales.Text
                                                       d.txtHoras_normales.Text = "7"
                                                       d.cmdAceptar.PerformClick()
                                                   End Sub)
        Ui.Click(f.ModificarToolStripButton2)
        Assert.Equal("8", normales)
        Assert.Equal(1, Cuenta("MOVIMIENTOS_JORNADAS WHERE LEGAJO = '97003' AND HORAS_N = 7"))

        Elegir(f.dg, "dgcLegajo", "97003")
        Ui.Answer(DialogResult.Yes)
        Ui.Click(f.BorrarToolStripButton3)
        Assert.Equal(0, Cuenta("MOVIMIENTOS_JORNADAS WHERE LEGAJO = '97003'"))
        f.Close()
    End Sub

    ''' <summary>
    ''' Builds a separate TP_M3 database, seeds a calendar and two legajos that use it, and runs the
    ''' migration twice.
    ''' </summary>
    <Fact>
    Public Sub Migrar_a_la_version_Master_3_copia_los_calendarios()
        Dim raiz = New DirectoryInfo(Path.GetDirectoryName(GetType(MovimientosTests).Assembly.Location))
        ' Climbs from the test assembly folder until it reaches the folder that holds
        ' scripts/create-database.sh.
        Do Until File.Exists(Path.Combine(raiz.FullName, "scripts", "create-database.sh"))
            raiz = raiz.Parent
        Loop
        ' The script runs with TP_M3 as its argument from that root, and must exit with 0 before
        ' anything else runs.
        Using p = Process.Start(New ProcessStartInfo("bash", "scripts/create-database.sh TP_M3") With {.WorkingDirectory = raiz.FullName, .UseShellExecute = False})
            p.WaitForExit()
            Assert.Equal(0, p.ExitCode)
        End Using
        Try
            ' Switches the tests' database to TP_M3. The Finally block switches it back so later
            ' tests and Dispose use the default database.
            TestEnv.Init("TP_M3")
            TestEnv.Sql("INSERT INTO TABLA_CALENDARIOS (CODIGO, DESCRIPCION) VALUES (1, 'CALENDARIO')")
            TestEnv.Sql("INSERT INTO TABLA_CALENDARIOS_JORNADAS (CODIGO, FECHA, DESCRIPCION_HORARIO) VALUES (1, '20240102', 'MAÑANA')")
            TestEnv.Sql("INSERT INTO TABLA_CALENDARIOS_TURNOS (CODIGO, FECHA, DESCRIPCION, HORA_ENTRADA, HORA_SALIDA) VALUES (1, '20240102', 'TURNO', @E, @S)",
                        "@E", New Date(2024, 1, 2, 8, 0, 0), "@S", New Date(2024, 1, 2, 12, 0, 0))
            ' Both legajos use calendar 1. The second is then made inactive, which checks that
            ' inactive legajos are migrated too.
            Legajo("97001", "MOVTEST UNO", 1)
            Legajo("97002", "MOVTEST BAJA", 1)
            TestEnv.Sql("UPDATE TABLA_LEGAJOS SET ACTIVO = 0 WHERE LEGAJO = '97002'")
            Dim m As New frmMenu
            Ui.Click(m.MigrarALaVersiónMaster3ToolStripMenuItem)
            Vio("Proceso concluido.")
            ' The second run must not add rows: every count below is still 1 after two runs.
            Ui.Click(m.MigrarALaVersiónMaster3ToolStripMenuItem)
            m.Dispose()
            ' Four messages are captured across both runs.
            Assert.Equal(4, Ui.Messages.Count)
            Assert.Equal(1, Cuenta("TABLA_LEGAJOS_JORNADAS WHERE LEGAJO = '97002'"))
            Assert.Equal(1, Cuenta("TABLA_LEGAJOS_JORNADAS WHERE LEGAJO = '97001' AND DESCRIPCION_HORARIO = 'MAÑANA'"))
            Assert.Equal(1, Cuenta("TABLA_LEGAJOS_JORNADAS_TURNOS WHERE LEGAJO = '97001' AND DESCRIPCION_TURNO = 'TURNO'"))
            Assert.Equal(1, Cuenta("TABLA_LEGAJOS INNER JOIN TABLA_CONVENIOS ON TABLA_CONVENIOS.CODIGO = TABLA_LEGAJOS.CODIGO_CONVENIO WHERE LEGAJO = '97001' AND TABLA_CONVENIOS.DESCRIPCION = 'FLEXIBLES'"))
            ' After migration TABLA_CALENDARIOS no longer exists, so counting its rows throws
            ' SqlException.
            Assert.ThrowsAny(Of SqlException)(Sub() Cuenta("TABLA_CALENDARIOS"))
        Finally
            TestEnv.Init()
        End Try
    End Sub

End Class
