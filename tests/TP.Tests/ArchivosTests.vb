Imports System.IO
Imports System.Reflection
Imports Melrilia_Datos_TP
Imports TP

''' <summary>
''' Archivos (A1-A21): each screen driven as the user does, then the grid and the table checked, plus one input
''' mistake each screen refuses.
''' </summary>
Public Class ArchivosTests

    ''' <summary>
    ''' Every calendar row the tests write falls in this year, and Dias reads back only this year.
    ''' Test rows are therefore kept apart from any jornadas dated in the current year.
    ''' </summary>
    Private ReadOnly Anio As Integer = Date.Today.Year + 5

    ''' <summary>
    ''' xUnit builds a new instance of the class for each test, so TestEnv.Init runs before every
    ''' test in this class.
    ''' </summary>
    Public Sub New()
        TestEnv.Init()
    End Sub

#Region "Ayudas"

    ''' <summary>
    ''' Shows the form modeless and pumps messages, so its Load work, such as filling the grid, is
    ''' done before the caller asserts. The caller owns the form and disposes it through Using.
    ''' </summary>
    Private Shared Function Abrir(Of T As {Form, New})() As T
        Dim f As New T
        f.Show()
        Ui.Pump()
        Return f
    End Function

    ''' <summary>
    ''' Runs act on the next modal T from its own message loop, so the message boxes it raises are answered; a dialog
    ''' that act leaves open is closed, so a refused entry fails the test instead of hanging it.
    ''' </summary>
    Private Shared Sub Dialogo(Of T As Form)(ByVal act As Action(Of T))
        Ui.OnDialog(Of T)(Sub(d) d.BeginInvoke(New MethodInvoker(Sub()
            act(d)
            ' When act's last click already closed the dialog, Close is skipped. Otherwise,
            ' closing it ends ShowDialog and returns control to the test body.
            If d.Visible Then d.Close()
        End Sub)))
    End Sub

    ''' <summary>Raises what a mouse or focus change would (double-click, cell click, focus loss).</summary>
    Private Shared Sub Evento(ByVal c As Object, ByVal metodo As String, ByVal e As EventArgs)
        ' GetMethod searches the runtime type and its base classes for the protected On* method. A
        ' misspelled name makes GetMethod return Nothing, and the Invoke then throws instead of
        ' silently doing nothing.
        c.GetType().GetMethod(metodo, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, New Object() {e})
    End Sub

    Private Shared Function Valores(ByVal dg As DataGridView, ByVal columna As String) As List(Of String)
        ' Reads the named column of every grid row as text. A row whose cell holds Nothing throws
        ' here, so every listed row must have a value in that column.
        Return dg.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(columna).Value.ToString).ToList
    End Function

    Private Shared Sub Seleccionar(ByVal dg As DataGridView, ByVal columna As String, ByVal valor As String)
        ' Makes the first row whose column text equals valor the current row, which is the row the
        ' list screens' edit and delete buttons then act on. First throws when no row matches, so
        ' a missing record fails at this point.
        dg.CurrentCell = dg.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(columna).Value.ToString = valor).Cells(columna)
    End Sub

    Private Shared Sub Grabar(ByVal accion As Action(Of SqlTransaction))
        ' Each setup write runs in its own connection and transaction.
        Using cn As New SqlConnection(Melrilia_Datos_TP.Module1.CADENA_CONEXION_SQLSERVER)
            cn.Open()
            Dim trs As SqlTransaction = cn.BeginTransaction
            ' If accion throws, Commit is never reached. Disposing the connection then rolls the
            ' open transaction back, so a failed setup leaves no partial rows.
            accion(trs)
            trs.Commit()
        End Using
    End Sub

    Private Shared Sub Legajo(ByVal numero As String, ByVal nombre As String, Optional ByVal activo As Boolean = True)
        ' Rows keyed by the same LEGAJO are deleted from the jornada tables before the
        ' TABLA_LEGAJOS row itself, so a rerun starts from a legajo with no leftover shifts or
        ' days.
        For Each tabla In {"TABLA_LEGAJOS_JORNADAS_TURNOS", "TABLA_LEGAJOS_JORNADAS", "TABLA_LEGAJOS"}
            TestEnv.Sql("DELETE FROM " & tabla & " WHERE LEGAJO = @L", "@L", numero)
        Next
        ' Only the number, the name and the active flag vary between calls. Every other column
        ' gets the same fixed value.
        Grabar(Sub(t) oTABLA_LEGAJOS.INSERT(t, numero, nombre, "1", mTipos.TiposSexoENUM.Masculino, True, "", "", -32768, mTipos.TiposHorarioENUM.NORMAL, 1, True, "", activo))
    End Sub

    ''' <summary>A schedule with one 08:00-17:00 shift, as frmArchivos_horarios_grabar builds it.</summary>
    Private Shared Function Horario(ByVal descripcion As String) As Short
        ' "WHERE 1 = 0" returns no rows but does carry the table's columns, so NewRow below has
        ' exactly the schema the INSERT expects.
        Dim turnos As DataTable = TestEnv.Table(oTABLA_HORARIOS_TURNOS.SQL & " WHERE 1 = 0")
        Dim r As DataRow = turnos.NewRow
        r("DESCRIPCION") = "DIA"
        ' Times are minutes after midnight. For example, 480 = 8 × 60 is 08:00 and 1020 = 17 × 60
        ' is 17:00. Each mark has a one-hour window on either side: 420–540 for the entry and
        ' 960–1080 for the exit.
        r("HORA_INICIA_ENTRADA") = 420 : r("HORA_ENTRADA") = 480 : r("HORA_TERMINA_ENTRADA") = 540
        r("HORA_INICIA_SALIDA") = 960 : r("HORA_SALIDA") = 1020 : r("HORA_TERMINA_SALIDA") = 1080
        r("HH_ENTRADA") = "08:00" : r("HH_SALIDA") = "17:00"
        turnos.Rows.Add(r)
        Dim codigo As Short
        ' INSERT returns the new schedule's code. It is assigned to the captured local inside the
        ' transaction and is read only after Grabar has committed.
        Grabar(Sub(t) codigo = CShort(oTABLA_HORARIOS.INSERT(t, descripcion, Color.SteelBlue.ToArgb, turnos)))
        Return codigo
    End Function

    ''' <summary>
    ''' All dates are written in one transaction. Each date becomes one jornada row carrying the
    ''' schedule code and that schedule's description.
    ''' </summary>
    Private Shared Sub Jornadas(ByVal numero As String, ByVal codigo As Short, ParamArray fechas() As Date)
        Grabar(Sub(t)
            For Each f In fechas
                oTABLA_LEGAJOS_JORNADAS.INSERT(t, numero, f, codigo, oTABLA_HORARIOS.DESCRIPCION(codigo))
            Next
        End Sub)
    End Sub

    Private Function Dias(ByVal numero As String) As DataTable
        ' Rows come back ordered by FECHA, so callers can compare them position by position
        ' against an expected sequence.
        Return TestEnv.Table("SELECT FECHA, CODIGO_HORARIO FROM TABLA_LEGAJOS_JORNADAS WHERE LEGAJO = @L AND YEAR(FECHA) = @A ORDER BY FECHA", "@L", numero, "@A", Anio)
    End Function

    ''' <summary>Opens the calendar editor from the legajos list, loads the year and runs act inside it.</summary>
    Private Sub Calendario(ByVal numero As String, ByVal act As Action(Of frmArchivos_legajos_calendario_editar))
        ' The editor handler must be registered before the menu click. The click opens the editor
        ' modally and does not return until that dialog is closed.
        Using f = Abrir(Of frmArchivos_tabla_legajos)()
            Seleccionar(f.dg, "dgcLegajo", numero)
            Dialogo(act)
            Ui.Click(f.ModificarCalendarioToolStripMenuItem1)
        End Using
    End Sub

    Private Sub CargarAnio(ByVal d As frmArchivos_legajos_calendario_editar)
        ' Setting the text alone loads nothing. The editor reacts to the box losing focus, which
        ' is the event raised next. A6 shows the grid filling only after this call.
        d.AnioToolStripTextBox1.Text = Anio.ToString
        Evento(d.AnioToolStripTextBox1, "OnLostFocus", EventArgs.Empty)
    End Sub

    Private Shared Function Icono(ByVal f As frmArchivos_parametros, ByVal nodo As String) As Integer
        ' Nodes are looked up by key under the root node. Tests read ImageIndex 1 for a parameter
        ' that holds a value and 2 for one that is empty or unset. For example, in A17 an empty
        ' company name gives 2, and after saving it gives 1.
        Return f.tv.Nodes(0).Nodes(nodo).ImageIndex
    End Function

    Private Shared Sub DobleClic(ByVal f As frmArchivos_parametros, ByVal nodo As String)
        ' Simulates a left-button double click on the keyed node, which opens that parameter's
        ' dialog. The dialog's handler must therefore already be registered. Pump lets queued
        ' messages, such as the icon refresh, finish before asserting.
        Evento(f.tv, "OnNodeMouseDoubleClick", New TreeNodeMouseClickEventArgs(f.tv.Nodes(0).Nodes(nodo), MouseButtons.Left, 2, 0, 0))
        Ui.Pump()
    End Sub

#End Region

    <Fact>
    Public Sub A1_lista_y_busqueda_de_legajos()
        ' Three legajos are set up: 9102 is inactive and only 9103 is given area T1. This lets
        ' each search below match a known subset.
        Legajo("9101", "QUIROGA ALFA") : Legajo("9102", "QUIROGA BETA", False) : Legajo("9103", "YBARRA GAMA")
        TestEnv.Sql("DELETE FROM TABLA_AREAS WHERE CODIGO = 'T1'")
        Grabar(Sub(t) oTABLA_AREAS.INSERT(t, "T1", "AREA A1"))
        TestEnv.Sql("UPDATE TABLA_LEGAJOS SET CODIGO_AREA = 'T1' WHERE LEGAJO = '9103'")
        Using f = Abrir(Of frmArchivos_tabla_legajos)()
            ' The plain list is expected to show active legajos only, so 9102 must be absent.
            Assert.Contains("9101", Valores(f.dg, "dgcLegajo"))
            Assert.DoesNotContain("9102", Valores(f.dg, "dgcLegajo"))
            ' The name search with bajas checked must also return the inactive 9102, while YBARRA
            ' GAMA stays out. The result is sorted because grid order is not part of the check.
            Dialogo(Of frmBuscarLegajos1)(Sub(b)
                b.txtNombre.Text = "QUIROGA"
                b.chkBajas.Checked = True
                b.cmdAceptar.PerformClick()
            End Sub)
            Ui.Click(f.BuscarToolStripButton2)
            Assert.Equal({"9101", "9102"}, Valores(f.dg, "dgcLegajo").OrderBy(Function(x) x))
            ' The second search filters by area alone, and only 9103 was moved to T1.
            Dialogo(Of frmBuscarLegajos1)(Sub(b)
                b.txtCodigo_area.SelectedValue = "T1"
                b.cmdAceptar.PerformClick()
            End Sub)
            Ui.Click(f.BuscarToolStripButton2)
            Assert.Equal({"9103"}, Valores(f.dg, "dgcLegajo"))
        End Using
    End Sub

    <Fact>
    Public Sub A2_alta_modificacion_y_baja_de_legajo()
        TestEnv.Sql("DELETE FROM TABLA_LEGAJOS WHERE LEGAJO = '9201'")
        TestEnv.Sql("DELETE FROM TABLA_AREAS WHERE CODIGO = 'T2'") : TestEnv.Sql("DELETE FROM TABLA_GRUPOS WHERE CODIGO = '920'")
        TestEnv.Sql("DELETE FROM TABLA_RELOJES WHERE CODIGO = 82")
        ' tipoInicial is captured from the new-legajo dialog before any input, to check its
        ' default schedule type.
        Dim convenio As Integer, tipoInicial As Object = Nothing
        Grabar(Sub(t)
            oTABLA_AREAS.INSERT(t, "T2", "AREA A2") : oTABLA_GRUPOS.INSERT(t, "920", "GRUPO A2")
            oTABLA_RELOJES.INSERT(t, 82, "RELOJ A2", "", Integer.MinValue, mTipos.TiposRelojENUM.ZK)
            ' The convenio code is generated by INSERT and kept to select it in the dialog's
            ' combo.
            convenio = oTABLA_CONVENIOS.INSERT(t, "CONVENIO A2", 8, 2, 6, 0, mTipos.TiposHoraFinSemanaENUM.Normales)
        End Sub)
        Using f = Abrir(Of frmArchivos_tabla_legajos)()
            Dialogo(Of frmArchivos_tabla_legajos_grabar)(Sub(d)
                tipoInicial = d.txtTipo_horario.SelectedValue
                ' The first save with an empty legajo number must be refused with "Número de
                ' legajo inválido." and leave the dialog open for the filled-in save that follows.
                d.cmdGrabar.PerformClick()
                d.txtLegajo.Text = "9201" : d.txtNombre.Text = "ZARATE DELTA"
                d.txtTipo_sexo.SelectedValue = CByte(1) : d.txtCodigo_area.SelectedValue = "T2"
                d.txtCodigo_grupo.SelectedValue = "920" : d.txtCodigo_reloj.SelectedValue = CShort(82)
                d.txtCodigo_convenio.SelectedValue = CShort(convenio)
                d.cmdGrabar.PerformClick()
            End Sub)
            Ui.Click(f.NuevoToolStripButton)
            Assert.Equal("Número de legajo inválido.", Ui.Messages(0))
            ' Saving must store the group picked in the combo and keep the DIURNO schedule type
            ' the dialog started with.
            Assert.Equal("920", TestEnv.Scalar("SELECT CODIGO_GRUPO FROM TABLA_LEGAJOS WHERE LEGAJO = '9201'"))
            Assert.Equal(CByte(mTipos.TiposHorarioENUM.DIURNO), tipoInicial)
            Assert.Equal(CByte(mTipos.TiposHorarioENUM.DIURNO), TestEnv.Scalar("SELECT TIPO_HORARIO FROM TABLA_LEGAJOS WHERE LEGAJO = '9201'"))

            Seleccionar(f.dg, "dgcLegajo", "9201")
            ' The edit dialog opens with the selected legajo's data, so changing only the name
            ' must leave the other fields as they were.
            Dialogo(Of frmArchivos_tabla_legajos_grabar)(Sub(d)
                d.txtNombre.Text = "ZARATE EPSILON"
                d.cmdGrabar.PerformClick()
            End Sub)
            Ui.Click(f.ModificarToolStripButton)
            Assert.Equal("ZARATE EPSILON", TestEnv.Scalar("SELECT NOMBRE FROM TABLA_LEGAJOS WHERE LEGAJO = '9201'"))

            Seleccionar(f.dg, "dgcLegajo", "9201")
            ' The Yes is queued before the click because the click blocks on the delete
            ' confirmation box.
            Ui.Answer(DialogResult.Yes)
            Ui.Click(f.BorrarToolStripButton)
            Assert.DoesNotContain("9201", Valores(f.dg, "dgcLegajo"))
            Assert.Equal(0, TestEnv.Scalar("SELECT COUNT(*) FROM TABLA_LEGAJOS WHERE LEGAJO = '9201'"))
        End Using
    End Sub

    <Fact>
    Public Sub A3_importa_legajos_de_archivo_de_ancho_fijo()
        TestEnv.Sql("DELETE FROM TABLA_LEGAJOS WHERE LEGAJO IN ('9301', '9302', '9303')")
        TestEnv.Sql("DELETE FROM TABLA_GRUPOS WHERE CODIGO = '930'")
        Grabar(Sub(t) oTABLA_GRUPOS.INSERT(t, "930", "GRUPO A3"))
        Dim archivo As String = Path.Combine(TestEnv.Carpeta, "legajos.txt")
        ' Each line is fixed width: legajo 12, name 50, document 11, sex 1 and group 10
        ' characters, so a full line is 84 characters long. The short line and the line with sex
        ' "X" are bad rows. 9302 names a group that does not exist.
        File.WriteAllLines(archivo, {"9301".PadRight(12) & "ZARATE IMPORTADO".PadRight(50) & "20111222".PadRight(11) & "1" & "930".PadRight(10),
                                     "RENGLON CORTO",
                                     "9303".PadRight(12) & "SEXO INVALIDO".PadRight(50) & "20555666".PadRight(11) & "X" & "930".PadRight(10),
                                     "9302".PadRight(12) & "YBARRA IMPORTADA".PadRight(50) & "27333444".PadRight(11) & "2" & "NOEXISTE".PadRight(10)})
        Using f = Abrir(Of frmArchivos_tabla_legajos)()
            ' The file dialog arrives as a Form. Its private owner field leads to the FileDialog,
            ' whose private name box and open button are then driven by reflection, so the import
            ' reads the file just written.
            Ui.OnDialog(Of Form)(Sub(d)
                Dim ofd As Object = d.GetType().GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(d)
                Dim campo = Function(n As String) GetType(FileDialog).GetField(n, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(ofd)
                CType(campo("fileNameComboBox"), ComboBox).Text = archivo
                CType(campo("openSaveButton"), Button).PerformClick()
            End Sub)
            ' The answers are consumed in order: Yes to each of the two "Ignorar y continuar?"
            ' prompts, then Yes to "Desea agregar 2 registros?".
            Ui.Answer(DialogResult.Yes, DialogResult.Yes, DialogResult.Yes)
            Ui.Click(f.ImportarToolStripButton1)
            Assert.Contains("Ignorar y continuar?", Ui.Messages(0))
            Assert.Contains("Ignorar y continuar?", Ui.Messages(1))
            Assert.Equal("Desea agregar 2 registros?", Ui.Messages(2))
            Dim dt = TestEnv.Table("SELECT LEGAJO, NOMBRE, NUMERO_DOCUMENTO, TIPO_SEXO, CODIGO_GRUPO FROM TABLA_LEGAJOS WHERE LEGAJO IN ('9301', '9302') ORDER BY LEGAJO")
            Assert.Equal({"9301", "ZARATE IMPORTADO", "20111222", "1", "930"}, dt.Rows(0).ItemArray.Select(Function(x) x.ToString))
            ' The unknown group is not stored, so it reads back as "" (ToString prints "" for
            ' DBNull as well as for an empty string).
            Assert.Equal({"9302", "YBARRA IMPORTADA", "27333444", "2", ""}, dt.Rows(1).ItemArray.Select(Function(x) x.ToString))
        End Using
    End Sub

    <Fact>
    Public Sub A4_todos_activos_y_todos_inactivos()
        Legajo("9401", "ZARATE INACTIVO", False)
        ' The menu items change every legajo, so every currently inactive legajo is recorded for
        ' the Finally block to restore.
        Dim inactivos = TestEnv.Table("SELECT LEGAJO FROM TABLA_LEGAJOS WHERE ACTIVO = 0")
        Try
            Using f = Abrir(Of frmArchivos_tabla_legajos)()
                ' Answering No must leave the table unchanged, so 9401 stays inactive.
                Ui.Answer(DialogResult.No)
                Ui.Click(f.TodosActivosToolStripMenuItem)
                Assert.Equal(False, TestEnv.Scalar("SELECT ACTIVO FROM TABLA_LEGAJOS WHERE LEGAJO = '9401'"))
                Ui.Answer(DialogResult.Yes)
                Ui.Click(f.TodosActivosToolStripMenuItem)
                ' After Yes, no row may remain inactive, and the list must now show 9401.
                Assert.Equal(0, TestEnv.Scalar("SELECT COUNT(*) FROM TABLA_LEGAJOS WHERE ACTIVO = 0"))
                Assert.Contains("9401", Valores(f.dg, "dgcLegajo"))
                Ui.Answer(DialogResult.Yes)
                Ui.Click(f.TodosInactivosToolStripMenuItem)
                Assert.Equal(0, TestEnv.Scalar("SELECT COUNT(*) FROM TABLA_LEGAJOS WHERE ACTIVO = 1"))
                Assert.Equal("Proceso concluido.", Ui.Messages.Last)
            End Using
        Finally
            ' Restoration makes everything active first, then turns the recorded legajos,
            ' including 9401, back to inactive.
            TestEnv.Sql("UPDATE TABLA_LEGAJOS SET ACTIVO = 1")
            For Each r As DataRow In inactivos.Rows
                TestEnv.Sql("UPDATE TABLA_LEGAJOS SET ACTIVO = 0 WHERE LEGAJO = @L", "@L", r(0))
            Next
        End Try
    End Sub

    <Fact>
    Public Sub A5_genera_el_calendario_de_dos_legajos()
        Legajo("9501", "ZARATE CAL UNO") : Legajo("9502", "ZARATE CAL DOS")
        Dim h As Short = Horario("HORARIO A5")
        Using f = Abrir(Of frmArchivos_tabla_legajos)()
            f.dg.ClearSelection()
            ' Multi-selects the rows of both test legajos (numbers starting with "950"), since
            ' generation applies to every selected row.
            For Each r As DataGridViewRow In f.dg.Rows
                r.Selected = r.Cells("dgcLegajo").Value.ToString.StartsWith("950")
            Next
            ' Registered before the generator opens, because cmdBuscarCodigoHorario inside it
            ' shows this lookup modally. The handler selects the item whose second column is the
            ' schedule code, then raises a click to pick it.
            Ui.OnDialog(Of frmBuscar_tabla)(Sub(b)
                For Each it As ListViewItem In b.lv.Items
                    it.Selected = (it.SubItems(1).Text = h.ToString)
                Next
                Evento(b.lv, "OnClick", EventArgs.Empty)
            End Sub)
            Dialogo(Of frmArchivos_legajos_calendario_generar)(Sub(g)
                ' The first save, made before the dates are entered, must be refused with "Fecha
                ' inválida.". The dates are then entered day-first, as dd/MM/yyyy.
                g.cmdGrabar.PerformClick()
                g.txtFecha_desde.Text = "01/03/" & Anio : g.txtFecha_hasta.Text = "31/03/" & Anio
                For Each chk In {g.chkDomingo, g.chkMiercoles, g.chkJueves, g.chkViernes, g.chkSabado}
                    chk.Checked = False
                Next
                g.chkLunes.Checked = True : g.chkMartes.Checked = True
                g.cmdBuscarCodigoHorario.PerformClick()
                g.cmdGrabar.PerformClick()
            End Sub)
            ' OK answers the date error and Yes answers the generation confirmation, in that
            ' order.
            Ui.Answer(DialogResult.OK, DialogResult.Yes)
            Ui.Click(f.GrabarCalendarioToolStripMenuItem1)
        End Using
        Assert.Contains("Fecha inválida.", Ui.Messages(0))
        ' Expected days are every Monday and Tuesday of March in Anio, in date order. For example,
        ' if March 1 is a Monday the list starts 1, 2, 8, 9. It is compared in order because Dias
        ' sorts by FECHA.
        Dim esperados = Enumerable.Range(1, 31).Select(Function(d) New Date(Anio, 3, d)).Where(Function(d) d.DayOfWeek = DayOfWeek.Monday OrElse d.DayOfWeek = DayOfWeek.Tuesday).ToList
        For Each numero In {"9501", "9502"}
            Dim dt = Dias(numero)
            Assert.Equal(esperados, dt.Rows.Cast(Of DataRow).Select(Function(r) CDate(r("FECHA"))))
            Assert.True(dt.Rows.Cast(Of DataRow).All(Function(r) CShort(r("CODIGO_HORARIO")) = h))
        Next
    End Sub

    <Fact>
    Public Sub A6_muestra_el_calendario_del_anio()
        Legajo("9601", "ZARATE VER")
        Dim h As Short = Horario("HORARIO A6")
        ' Three consecutive May days are given to one schedule, so the editor should list three
        ' days and one shift.
        Jornadas("9601", h, New Date(Anio, 5, 4), New Date(Anio, 5, 5), New Date(Anio, 5, 6))
        Dim filas, turnos, anchoAnio As Integer, titulo As String = ""
        Calendario("9601", Sub(d)
            ' The title and the width are read before the year is loaded. The title is expected to
            ' carry the legajo's name.
            titulo = d.Text
            anchoAnio = d.AnioToolStripTextBox1.Width
            CargarAnio(d)
            ' dg2 is expected to hold one row per jornada (3). dg3 is expected to hold the single
            ' 08:00–17:00 shift that Horario builds (1).
            filas = d.dg2.Rows.Count : turnos = d.dg3.Rows.Count
        End Sub)
        Assert.Equal("CALENDARIO - LEGAJO: ZARATE VER", titulo)
        Assert.True(anchoAnio > 0, "the year box is 0 px wide")
        Assert.Equal(3, filas)
        Assert.Equal(1, turnos)
    End Sub

    <Fact>
    Public Sub A7_edita_el_calendario_en_el_almanaque()
        Legajo("9701", "ZARATE ALMANAQUE")
        ' h1 covers January 2 and 3. The almanaque assigns h2 to January 1, so the year must read
        ' back as h2, h1, h1.
        Dim h1 As Short = Horario("HORARIO A7 UNO"), h2 As Short = Horario("HORARIO A7 DOS")
        Jornadas("9701", h1, New Date(Anio, 1, 2), New Date(Anio, 1, 3))
        Dim enero1 As Date = New Date(Anio, 1, 1)
        ' Registered before Calendario opens the editor, since the editor's second
        ' ModificarJornadas click opens the almanaque modally from inside it.
        Dialogo(Of frmArchivos_legajos_calendario_almanaque)(Sub(a)
            a.DataGridView1.ClearSelection()
            ' The DayOfWeek value is used as the column index, Sunday 0 through Saturday 6. For
            ' example, if January 1 is a Wednesday, the first row's Cells(3) is selected.
            a.DataGridView1.Rows(0).Cells(enero1.DayOfWeek).Selected = True
            Dim fila = a.dgHorarios.Rows.Cast(Of DataGridViewRow).First(Function(r) CShort(r.Cells("dgcCodigo").Value) = h2).Index
            ' Raises a cell click on the row whose code is h2 to make it the schedule applied to
            ' the selected day. GrabarToolStripButton then writes it.
            Evento(a.dgHorarios, "OnCellClick", New DataGridViewCellEventArgs(1, fila))
            a.GrabarToolStripButton.PerformClick()
        End Sub)
        Calendario("9701", Sub(d)
            ' With an invalid year, the first click must be refused with "Establezca el año."
            ' rather than opening the almanaque.
            d.AnioToolStripTextBox1.Text = "X"
            d.ModificarJornadasToolStripButton2.PerformClick()
            CargarAnio(d)
            d.ModificarJornadasToolStripButton2.PerformClick()
        End Sub)
        Assert.Contains("Establezca el año.", Ui.Messages(0))
        Assert.Equal("Los registros han sido grabados.", Ui.Messages.Last)
        Assert.Equal({h2, h1, h1}, Dias("9701").Rows.Cast(Of DataRow).Select(Function(r) CShort(r("CODIGO_HORARIO"))))
    End Sub

    <Fact>
    Public Sub A8_borra_dias_del_calendario()
        Legajo("9801", "ZARATE BORRA")
        Dim h As Short = Horario("HORARIO A8")
        Jornadas("9801", h, New Date(Anio, 6, 1), New Date(Anio, 6, 2), New Date(Anio, 6, 3))
        Dim quedan As Integer
        ' OK answers "Seleccione un registro." from the delete attempted before any year is
        ' loaded. Yes confirms the delete of the two selected days.
        Ui.Answer(DialogResult.OK, DialogResult.Yes)
        Calendario("9801", Sub(d)
            d.BorrarJornadasToolStripButton1.PerformClick()
            CargarAnio(d)
            d.dg2.ClearSelection()
            ' The first two rows are June 1 and 2, so only June 3 may remain both in the grid and
            ' in the table.
            d.dg2.Rows(0).Selected = True : d.dg2.Rows(1).Selected = True
            d.BorrarJornadasToolStripButton1.PerformClick()
            quedan = d.dg2.Rows.Count
        End Sub)
        Assert.Equal("Seleccione un registro.", Ui.Messages(0))
        Assert.Equal(1, quedan)
        Assert.Equal({New Date(Anio, 6, 3)}, Dias("9801").Rows.Cast(Of DataRow).Select(Function(r) CDate(r("FECHA"))))
    End Sub

    <Fact>
    Public Sub A9_licencias_alta_modificacion_y_baja()
        TestEnv.Sql("DELETE FROM TABLA_LICENCIAS WHERE CODIGO IN (91, 92)")
        ' Code 92 already exists, so the dialog's first save with 92 must be refused as "Registro
        ' existente.".
        Grabar(Sub(t) oTABLA_LICENCIAS.INSERT(t, 92, "EXISTENTE", False))
        Using f = Abrir(Of frmArchivos_tabla_licencias)()
            Dialogo(Of frmArchivos_tabla_licencias_grabar)(Sub(d)
                d.txtCodigo.Text = "92" : d.txtDescripcion.Text = "ESTUDIO"
                d.cmdGrabar.PerformClick()
                ' The retry keeps the description typed earlier and changes only the code and the
                ' flag.
                d.txtCodigo.Text = "91" : d.chkAcumula_ausencias.Checked = True
                d.cmdGrabar.PerformClick()
            End Sub)
            Ui.Click(f.NuevoToolStripButton)
            Assert.Equal("Registro existente.", Ui.Messages(0))
            Assert.Equal(True, TestEnv.Scalar("SELECT ACUMULA_AUSENCIAS FROM TABLA_LICENCIAS WHERE CODIGO = 91"))

            Seleccionar(f.dg, "dgcCodigo", "91")
            Dialogo(Of frmArchivos_tabla_licencias_grabar)(Sub(d)
                d.txtDescripcion.Text = "ESTUDIO LARGO" : d.chkAcumula_ausencias.Checked = False
                d.cmdGrabar.PerformClick()
            End Sub)
            Ui.Click(f.ModificarToolStripButton)
            ' The bit column prints "False" once the flag has been cleared.
            Assert.Equal({"ESTUDIO LARGO", "False"}, TestEnv.Table("SELECT DESCRIPCION, ACUMULA_AUSENCIAS FROM TABLA_LICENCIAS WHERE CODIGO = 91").Rows(0).ItemArray.Select(Function(x) x.ToString))

            Seleccionar(f.dg, "dgcCodigo", "91")
            Ui.Answer(DialogResult.Yes)
            Ui.Click(f.BorrarToolStripButton)
            Assert.DoesNotContain("91", Valores(f.dg, "dgcCodigo"))
            Assert.Equal(0, TestEnv.Scalar("SELECT COUNT(*) FROM TABLA_LICENCIAS WHERE CODIGO = 91"))
        End Using
    End Sub

    <Fact>
    Public Sub A10_grupos_alta_modificacion_y_baja()
        TestEnv.Sql("DELETE FROM TABLA_GRUPOS WHERE CODIGO = '910'")
        Using f = Abrir(Of frmArchivos_tabla_grupos)()
            Dialogo(Of frmArchivos_tabla_grupos_grabar)(Sub(d)
                ' The code "T10" must be refused with "Código inválido.". The save is then retried
                ' with "910" and the same description.
                d.txtCodigo.Text = "T10" : d.txtDescripcion.Text = "PLANTA"
                d.cmdGrabar.PerformClick()
                d.txtCodigo.Text = "910"
                d.cmdGrabar.PerformClick()
            End Sub)
            Ui.Click(f.NuevoToolStripButton)
            Assert.Equal("Código inválido.", Ui.Messages(0))
            Seleccionar(f.dg, "dgcCodigo", "910")
            Dialogo(Of frmArchivos_tabla_grupos_grabar)(Sub(d)
                d.txtDescripcion.Text = "PLANTA NORTE"
                d.cmdGrabar.PerformClick()
            End Sub)
            Ui.Click(f.ModificarToolStripButton)
            Assert.Equal("PLANTA NORTE", TestEnv.Scalar("SELECT DESCRIPCION FROM TABLA_GRUPOS WHERE CODIGO = '910'"))
            Seleccionar(f.dg, "dgcCodigo", "910")
            Ui.Answer(DialogResult.Yes)
            Ui.Click(f.BorrarToolStripButton)
            Assert.DoesNotContain("910", Valores(f.dg, "dgcCodigo"))
            Assert.Equal(0, TestEnv.Scalar("SELECT COUNT(*) FROM TABLA_GRUPOS WHERE CODIGO = '910'"))
        End Using
    End Sub

    <Fact>
    Public Sub A11_areas_alta_modificacion_y_baja()
        TestEnv.Sql("DELETE FROM TABLA_AREAS WHERE CODIGO = 'T11'")
        Using f = Abrir(Of frmArchivos_tabla_areas)()
            Dialogo(Of frmArchivos_tabla_areas_grabar)(Sub(d)
                ' The first save, made with a description but no code, must be refused. An area
                ' code with letters, T11, is then accepted.
                d.txtDescripcion.Text = "ADMINISTRACION"
                d.cmdGrabar.PerformClick()
                d.txtCodigo.Text = "T11"
                d.cmdGrabar.PerformClick()
            End Sub)
            Ui.Click(f.NuevoToolStripButton)
            Assert.Equal("Código inválido.", Ui.Messages(0))
            Assert.Contains("T11", Valores(f.dg, "dgcCodigo"))
            Seleccionar(f.dg, "dgcCodigo", "T11")
            Dialogo(Of frmArchivos_tabla_areas_grabar)(Sub(d)
                d.txtDescripcion.Text = "ADMINISTRACION CENTRAL"
                d.cmdGrabar.PerformClick()
            End Sub)
            Ui.Click(f.ModificarToolStripButton)
            Assert.Equal("ADMINISTRACION CENTRAL", TestEnv.Scalar("SELECT DESCRIPCION FROM TABLA_AREAS WHERE CODIGO = 'T11'"))
            Seleccionar(f.dg, "dgcCodigo", "T11")
            Ui.Answer(DialogResult.Yes)
            Ui.Click(f.BorrarToolStripButton)
            Assert.DoesNotContain("T11", Valores(f.dg, "dgcCodigo"))
            Assert.Equal(0, TestEnv.Scalar("SELECT COUNT(*) FROM TABLA_AREAS WHERE CODIGO = 'T11'"))
        End Using
    End Sub

    <Fact>
    Public Sub A12_relojes_alta_modificacion_y_baja()
        TestEnv.Sql("DELETE FROM TABLA_RELOJES WHERE CODIGO = 83")
        Using f = Abrir(Of frmArchivos_tabla_relojes)()
            Dialogo(Of frmArchivos_tabla_relojes_fichadores)(Sub(d)
                ' The first save on an empty form must be refused with "Código inválido.".
                d.cmdGrabar.PerformClick()
                d.txtCodigo.Text = "83" : d.txtDescripcion.Text = "PORTERIA"
                d.txtIp.Text = "127.0.0.1" : d.txtPuerto.Text = "4370"
                d.txtTipo_reloj.SelectedValue = CShort(mTipos.TiposRelojENUM.ZK)
                d.cmdGrabar.PerformClick()
            End Sub)
            Ui.Click(f.NuevoToolStripButton)
            Assert.Equal("Código inválido.", Ui.Messages(0))
            ' The IP and port typed in must be stored as entered.
            Assert.Equal({"PORTERIA", "127.0.0.1", "4370"}, TestEnv.Table("SELECT DESCRIPCION, IP, PUERTO FROM TABLA_RELOJES WHERE CODIGO = 83").Rows(0).ItemArray.Select(Function(x) x.ToString))
            Seleccionar(f.dg, "dgcCodigo", "83")
            Dialogo(Of frmArchivos_tabla_relojes_fichadores)(Sub(d)
                d.txtDescripcion.Text = "PORTERIA SUR"
                d.cmdGrabar.PerformClick()
            End Sub)
            Ui.Click(f.ModificarToolStripButton)
            Assert.Equal("PORTERIA SUR", TestEnv.Scalar("SELECT DESCRIPCION FROM TABLA_RELOJES WHERE CODIGO = 83"))
            Seleccionar(f.dg, "dgcCodigo", "83")
            Ui.Answer(DialogResult.Yes)
            Ui.Click(f.BorrarToolStripButton)
            Assert.Equal(0, TestEnv.Scalar("SELECT COUNT(*) FROM TABLA_RELOJES WHERE CODIGO = 83"))
        End Using
    End Sub

    <Fact>
    Public Sub A13_ping_al_reloj()
        ' The dialog is used standalone, with no list form behind it. Success depends on the local
        ' machine answering a ping to 127.0.0.1.
        Using d As New frmArchivos_tabla_relojes_fichadores
            d.Show()
            d.txtIp.Text = "127.0.0.1"
            Ui.Click(d.cmdPing)
        End Using
        ' Single asserts that exactly one message was shown.
        Assert.Equal("El servidor respondio satisfactoriamente...", Ui.Messages.Single)
    End Sub

    <Fact>
    Public Sub A14_horarios_con_turnos_alta_modificacion_y_baja()
        TestEnv.Sql("DELETE FROM TABLA_HORARIOS WHERE DESCRIPCION LIKE 'HORARIO A14%'")
        Using f = Abrir(Of frmArchivos_horarios)()
            ' Both shift handlers are registered before the schedule dialog opens. Each
            ' NuevoToolStripButton click inside that dialog then takes the next one, MAÑANA first
            ' and TARDE second.
            Dialogo(Of frmArchivos_horarios_turnos_grabar)(Sub(t)
                t.txtDescripcion.Text = "MAÑANA"
                t.txtHora_inicia_entrada.Text = "07:00" : t.txtHora_entrada.Text = "08:00" : t.txtHora_termina_entrada.Text = "09:00"
                t.txtHora_inicia_salida.Text = "11:00" : t.txtHora_salida.Text = "12:00" : t.txtHora_termina_salida.Text = "13:00"
                t.cmdGrabar.PerformClick()
            End Sub)
            Dialogo(Of frmArchivos_horarios_turnos_grabar)(Sub(t)
                t.txtDescripcion.Text = "TARDE"
                ' TARDE runs from 09:00 to 15:00, which lies partly inside MAÑANA's 07:00–13:00,
                ' so it is refused as "Superposición de intérvalos." and only MAÑANA is kept.
                t.txtHora_inicia_entrada.Text = "09:00" : t.txtHora_entrada.Text = "10:00" : t.txtHora_termina_entrada.Text = "11:00"
                t.txtHora_inicia_salida.Text = "13:00" : t.txtHora_salida.Text = "14:00" : t.txtHora_termina_salida.Text = "15:00"
                t.cmdGrabar.PerformClick()
            End Sub)
            Dialogo(Of frmArchivos_horarios_grabar)(Sub(d)
                d.txtDescripcion.Text = "HORARIO A14"
                ' Accepting before any shift exists must be refused with "No ha definido el o los
                ' turnos.".
                d.cmdAceptar.PerformClick()
                d.NuevoToolStripButton.PerformClick()
                d.NuevoToolStripButton.PerformClick()
                d.cmdAceptar.PerformClick()
            End Sub)
            Ui.Click(f.NuevoHorarioToolStripButton)
            ' The two refusals must be the only messages, in this order.
            Assert.Equal({"No ha definido el o los turnos.", "Superposición de intérvalos."}, Ui.Messages)
            Dim codigo = TestEnv.Scalar("SELECT CODIGO FROM TABLA_HORARIOS WHERE DESCRIPCION = 'HORARIO A14'")
            ' Times are stored as minutes: 08:00 is 480 and 12:00 is 720.
            Assert.Equal({"MAÑANA", "480", "720"}, TestEnv.Table("SELECT DESCRIPCION, HORA_ENTRADA, HORA_SALIDA FROM TABLA_HORARIOS_TURNOS WHERE CODIGO = @C", "@C", codigo).Rows(0).ItemArray.Select(Function(x) x.ToString))
            Seleccionar(f.dg, "dgcCodigo", codigo.ToString)
            Dialogo(Of frmArchivos_horarios_grabar)(Sub(d)
                d.txtDescripcion.Text = "HORARIO A14 BIS"
                d.cmdAceptar.PerformClick()
            End Sub)
            Ui.Click(f.ModificarHorarioToolStripButton)
            Assert.Equal("HORARIO A14 BIS", TestEnv.Scalar("SELECT DESCRIPCION FROM TABLA_HORARIOS WHERE CODIGO = @C", "@C", codigo))
            ' Editing only the description must keep the single stored shift.
            Assert.Equal(1, TestEnv.Scalar("SELECT COUNT(*) FROM TABLA_HORARIOS_TURNOS WHERE CODIGO = @C", "@C", codigo))
            Seleccionar(f.dg, "dgcCodigo", codigo.ToString)
            Ui.Answer(DialogResult.Yes)
            Ui.Click(f.BorrarHorarioToolStripButton)
            Assert.Equal(0, TestEnv.Scalar("SELECT COUNT(*) FROM TABLA_HORARIOS WHERE CODIGO = @C", "@C", codigo))
        End Using
    End Sub

    <Fact>
    Public Sub A15_convenios_alta_modificacion_y_baja()
        TestEnv.Sql("DELETE FROM TABLA_CONVENIOS WHERE DESCRIPCION = 'CONVENIO A15'")
        Using f = Abrir(Of frmArchivos_convenios)()
            Dialogo(Of frmArchivos_convenios_grabar)(Sub(d)
                d.txtDescripcion.Text = "CONVENIO A15"
                ' Accepting with only the description must be refused with "Valor de horas
                ' inválido.".
                d.cmdAceptar.PerformClick()
                d.txtHoras_normales.Text = "8" : d.txtHoras_extras_simples.Text = "2"
                d.txtTope_horas_extras.Text = "6" : d.txtDescontar_minutos.Text = "10"
                d.txtTipos_hora_fin_semana.SelectedValue = CByte(mTipos.TiposHoraFinSemanaENUM.Normales)
                d.cmdAceptar.PerformClick()
            End Sub)
            Ui.Click(f.NuevoHorarioToolStripButton)
            Assert.Equal("Valor de horas inválido.", Ui.Messages(0))
            ' The convenio code is generated on insert, so it is looked up by the unique test
            ' description.
            Dim codigo = TestEnv.Scalar("SELECT CODIGO FROM TABLA_CONVENIOS WHERE DESCRIPCION = 'CONVENIO A15'")
            Assert.Equal({"8", "2", "6", "10"}, TestEnv.Table("SELECT HORAS_NORMALES, HORAS_EXTRAS_SIMPLES, TOPE_HORAS_EXTRAS, DESCONTAR_MINUTOS FROM TABLA_CONVENIOS WHERE CODIGO = @C", "@C", codigo).Rows(0).ItemArray.Select(Function(x) x.ToString))
            Seleccionar(f.dg1, "dgc1Codigo", codigo.ToString)
            Dialogo(Of frmArchivos_convenios_grabar)(Sub(d)
                d.txtHoras_normales.Text = "9"
                d.cmdAceptar.PerformClick()
            End Sub)
            Ui.Click(f.ModificarToolStripButton)
            ' The expected value is a Single, so the match holds only if the column comes back as
            ' that type and not as Double.
            Assert.Equal(9.0F, TestEnv.Scalar("SELECT HORAS_NORMALES FROM TABLA_CONVENIOS WHERE CODIGO = @C", "@C", codigo))
            Seleccionar(f.dg1, "dgc1Codigo", codigo.ToString)
            Ui.Answer(DialogResult.Yes)
            Ui.Click(f.BorrarToolStripButton)
            Assert.Equal(0, TestEnv.Scalar("SELECT COUNT(*) FROM TABLA_CONVENIOS WHERE CODIGO = @C", "@C", codigo))
        End Using
    End Sub

    <Fact>
    Public Sub A16_iconos_de_los_parametros()
        ' All three parameters are saved and set so that one is filled (name) and two are unset
        ' (algorithm 0 and NULL rounding). This gives the icons 1, 2, 2. The Finally block writes
        ' the saved values back.
        Dim dt = TestEnv.Table("SELECT NOMBRE_EMPRESA, TIPO_ALGORITMO_FLEXIBLE, REDONDEO_HORAS FROM TABLA_PARAMETROS")
        TestEnv.Sql("UPDATE TABLA_PARAMETROS SET NOMBRE_EMPRESA = 'EMPRESA A16', TIPO_ALGORITMO_FLEXIBLE = 0, REDONDEO_HORAS = NULL")
        Try
            Using f = Abrir(Of frmArchivos_parametros)()
                Assert.Equal({1, 2, 2}, {Icono(f, "NodoEstablecimiento"), Icono(f, "NodoAlgoritmoHorariosFlexibles"), Icono(f, "NodoRedondeo")})
            End Using
        Finally
            TestEnv.Sql("UPDATE TABLA_PARAMETROS SET NOMBRE_EMPRESA = @N, TIPO_ALGORITMO_FLEXIBLE = @T, REDONDEO_HORAS = @R", "@N", dt.Rows(0)(0), "@T", dt.Rows(0)(1), "@R", dt.Rows(0)(2))
        End Try
    End Sub

    <Fact>
    Public Sub A17_datos_del_establecimiento()
        Dim antes = TestEnv.Scalar("SELECT NOMBRE_EMPRESA FROM TABLA_PARAMETROS")
        TestEnv.Sql("UPDATE TABLA_PARAMETROS SET NOMBRE_EMPRESA = ''")
        Try
            Using f = Abrir(Of frmArchivos_parametros)()
                Assert.Equal(2, Icono(f, "NodoEstablecimiento"))
                Dialogo(Of frmArchivos_parametros_establecimiento)(Sub(d)
                    ' The first save with an empty name must be refused with "Falta el nombre.".
                    d.cmdGrabar.PerformClick()
                    d.txtNombre_empresa.Text = "METALURGICA DEL SUR"
                    d.cmdGrabar.PerformClick()
                End Sub)
                DobleClic(f, "NodoEstablecimiento")
                Assert.Equal("Falta el nombre.", Ui.Messages(0))
                Assert.Equal("METALURGICA DEL SUR", TestEnv.Scalar("SELECT NOMBRE_EMPRESA FROM TABLA_PARAMETROS"))
                ' The icon must switch to 1 in the already open form, without reopening it.
                Assert.Equal(1, Icono(f, "NodoEstablecimiento"))
            End Using
        Finally
            TestEnv.Sql("UPDATE TABLA_PARAMETROS SET NOMBRE_EMPRESA = @N", "@N", antes)
        End Try
    End Sub

    <Fact>
    Public Sub A18_lista_de_relojes_del_monitor()
        TestEnv.Sql("DELETE FROM TABLA_RELOJES WHERE CODIGO = 84")
        Grabar(Sub(t) oTABLA_RELOJES.INSERT(t, 84, "RELOJ MONITOR", "", Integer.MinValue, mTipos.TiposRelojENUM.ZK))
        DrabeTor.oConfiguracionLocalTP_M.Init()
        ' The stored local list of monitor clocks is emptied first, so the dialog starts with no
        ' clocks.
        DrabeTor.oConfiguracionLocalTP_M.LISTA_RELOJES = New List(Of Short)
        DrabeTor.oConfiguracionLocalTP_M.Grabar()
        Dim guardada As List(Of Short) = Nothing
        ' Picks the clock with code 84 in the lookup. It is registered again before each Agregar
        ' click, because each click opens its own lookup.
        Dim elegir As Action(Of frmBuscar_tabla_relojes) = Sub(b)
            For Each it As ListViewItem In b.lv.Items
                it.Selected = (it.SubItems(1).Text = "84")
            Next
            Evento(b.lv, "OnClick", EventArgs.Empty)
        End Sub
        Using f = Abrir(Of frmArchivos_parametros)()
            Dialogo(Of frmArchivos_parametros_relojes_monitor)(Sub(m)
                Ui.OnDialog(Of frmBuscar_tabla_relojes)(elegir)
                m.AgregarToolStripButton.PerformClick()
                Ui.OnDialog(Of frmBuscar_tabla_relojes)(elegir)
                ' The second add of 84 must be refused with "Ya está en la lista.".
                m.AgregarToolStripButton.PerformClick()
                ' Captured after both adds and asserted later to hold only 84, so the duplicate
                ' was not added.
                guardada = DrabeTor.oConfiguracionLocalTP_M.LISTA_RELOJES
                Seleccionar(m.dg, "dgcCodigo", "84")
                m.QuitarToolStripButton.PerformClick()
            End Sub)
            ' OK answers the duplicate message and Yes confirms removing 84 with
            ' QuitarToolStripButton.
            Ui.Answer(DialogResult.OK, DialogResult.Yes)
            DobleClic(f, "NodoRelojesMonitor")
        End Using
        Assert.Equal("Ya está en la lista.", Ui.Messages(0))
        Assert.Equal({CShort(84)}, guardada)
        ' Init reloads the stored configuration, so an empty list shows the removal was saved.
        DrabeTor.oConfiguracionLocalTP_M.Init()
        Assert.Empty(DrabeTor.oConfiguracionLocalTP_M.LISTA_RELOJES)
    End Sub

    <Fact>
    Public Sub A19_algoritmo_para_horarios_flexibles()
        Dim antes = TestEnv.Scalar("SELECT TIPO_ALGORITMO_FLEXIBLE FROM TABLA_PARAMETROS")
        TestEnv.Sql("UPDATE TABLA_PARAMETROS SET TIPO_ALGORITMO_FLEXIBLE = 0")
        Try
            Using f = Abrir(Of frmArchivos_parametros)()
                Dialogo(Of frmArchivos_parametros_algoritmo_horarios_flexibles)(Sub(d)
                    ' Saving while the algorithm is still 0 must be refused with "Seleccione el
                    ' algoritmo.".
                    d.cmdGrabar.PerformClick()
                    d.txtTipo_algoritmo_flexible.SelectedValue = CByte(mTipos.TiposAlgoritmosFlexibleENUM.Manual)
                    d.cmdGrabar.PerformClick()
                End Sub)
                DobleClic(f, "NodoAlgoritmoHorariosFlexibles")
                Assert.Equal("Seleccione el algoritmo.", Ui.Messages(0))
                Assert.Equal(CByte(mTipos.TiposAlgoritmosFlexibleENUM.Manual), TestEnv.Scalar("SELECT TIPO_ALGORITMO_FLEXIBLE FROM TABLA_PARAMETROS"))
                ' Once Manual is saved, the node's icon must show 1.
                Assert.Equal(1, Icono(f, "NodoAlgoritmoHorariosFlexibles"))
            End Using
        Finally
            TestEnv.Sql("UPDATE TABLA_PARAMETROS SET TIPO_ALGORITMO_FLEXIBLE = @T", "@T", antes)
        End Try
    End Sub

    <Fact>
    Public Sub A20_redondeo_de_horas()
        Dim antes = TestEnv.Scalar("SELECT REDONDEO_HORAS FROM TABLA_PARAMETROS")
        TestEnv.Sql("UPDATE TABLA_PARAMETROS SET REDONDEO_HORAS = NULL")
        Try
            Using f = Abrir(Of frmArchivos_parametros)()
                Assert.Equal(2, Icono(f, "NodoRedondeo"))
                Dialogo(Of frmArchivos_parametros_redondeo)(Sub(d)
                    ' A rounding of 0 must be refused with "Valor de redondeo inválido.". "0,25"
                    ' is then accepted, using a comma as the decimal separator.
                    d.txtRedondeo_horas.Text = "0"
                    d.cmdGrabar.PerformClick()
                    d.txtRedondeo_horas.Text = "0,25"
                    d.cmdGrabar.PerformClick()
                End Sub)
                DobleClic(f, "NodoRedondeo")
                Assert.Equal("Valor de redondeo inválido.", Ui.Messages(0))
                ' The stored value must read back as the Single 0.25.
                Assert.Equal(0.25F, TestEnv.Scalar("SELECT REDONDEO_HORAS FROM TABLA_PARAMETROS"))
                Assert.Equal(1, Icono(f, "NodoRedondeo"))
            End Using
        Finally
            TestEnv.Sql("UPDATE TABLA_PARAMETROS SET REDONDEO_HORAS = @R", "@R", antes)
        End Try
    End Sub

    <Fact>
    Public Sub A21_jornada_de_los_fines_de_semana()
        ' Both weekend columns are saved here and restored in the Finally block, whatever the test
        ' did.
        Dim dt = TestEnv.Table("SELECT REDUCIR_JORNADA_FINSEMANA, HORA_SABADO_DESCANSO_COMIENZA FROM TABLA_PARAMETROS")
        Try
            Using f = Abrir(Of frmArchivos_parametros)()
                Dialogo(Of frmArchivos_parametros_jornadas_finsemana)(Sub(d)
                    d.chkReducir_jornada_finsemana.Checked = True
                    ' An hour of 25:00 must be refused with "Hora inválida." before 14:30 is
                    ' accepted.
                    d.txtHora_sabado_descanso_comienza.Text = "25:00"
                    d.cmdGrabar.PerformClick()
                    d.txtHora_sabado_descanso_comienza.Text = "14:30"
                    d.cmdGrabar.PerformClick()
                End Sub)
                DobleClic(f, "NodoJornadaFinSemana")
            End Using
            Assert.Equal("Hora inválida.", Ui.Messages(0))
            Assert.True(oTABLA_PARAMETROS.SELECT_REDUCIR_JORNADA_FINSEMANA())
            ' The time column reads back as a TimeSpan, so 14:30 is compared as 14 hours 30
            ' minutes.
            Assert.Equal(New TimeSpan(14, 30, 0), TestEnv.Scalar("SELECT HORA_SABADO_DESCANSO_COMIENZA FROM TABLA_PARAMETROS"))
        Finally
            TestEnv.Sql("UPDATE TABLA_PARAMETROS SET REDUCIR_JORNADA_FINSEMANA = @R, HORA_SABADO_DESCANSO_COMIENZA = @H", "@R", dt.Rows(0)(0), "@H", dt.Rows(0)(1))
        End Try
    End Sub

End Class
