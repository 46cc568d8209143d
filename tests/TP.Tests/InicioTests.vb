Imports System.IO
Imports System.Reflection
Imports DrabeTor
Imports Melrilia_Datos_TP

''' <summary>
''' Inicio del programa (Module1.Main) detrás del control de licencia: carpeta de datos, licencia, ubicación y
''' actualización de la base de datos, ventana principal.
''' </summary>
Public Class InicioTests

    ''' <summary>
    ''' Only the shared environment is prepared here; each test sets up and restores whatever state
    ''' it changes.
    ''' </summary>
    Public Sub New()
        TestEnv.Init()
    End Sub

    <Fact>
    Public Sub Paths_devuelve_la_carpeta_elegida()
        ' Two candidate folders are given, and the handler picks the second.
        oConfiguracionPATHs.PATHS = New List(Of String) From {"/tmp/tp-a", "/tmp/tp-b"}
        ' The handler is registered before ShowDialog, which blocks until the form closes, so the
        ' scripted clicks must be in place first.
        Ui.OnDialog(Of frmPaths)(Sub(f)
                                     f.lv.Items(1).Selected = True
                                     f.cmdAceptar.PerformClick()
                                 End Sub)
        Using f As New frmPaths
            f.ShowDialog()
            Assert.False(f.CANCELADO)
            ' The folder path sits in the selected item's second column.
            Assert.Equal("/tmp/tp-b", f.lv.SelectedItems(0).SubItems(1).Text)
        End Using
    End Sub

    <Fact>
    Public Sub Licencia_el_servicio_no_habilita_el_equipo()
        ' After the remote attempt the expiry date stays Date.MinValue, which is how the test
        ' tells that the machine was not enabled.
        oHabilitacionLicenciaUsoRemotaFingerprint.HbilitacionRemotaAutomatica(10000)
        Assert.Equal(Date.MinValue, oHabilitacionLicenciaUsoRemotaFingerprint.FechaVencidaFingerprint)
        ' Aplicar retries and reports the failure; Cancelar then closes the dialog with cancelado
        ' set.
        Ui.OnDialog(Of frmHabilitacionLicenciaUsoFingerprint)(Sub(f)
                                                                  f.cmdAplicar.PerformClick()
                                                                  f.cmdCancelar.PerformClick()
                                                              End Sub)
        Using f As New frmHabilitacionLicenciaUsoFingerprint
            f.ShowDialog()
            Assert.True(f.cancelado)
            Assert.Equal(oHabilitacionLicenciaUsoRemotaFingerprint.FINGERPRINT, f.txtFingerprint.Text)
        End Using
        ' Single also fails unless exactly one message was shown during the whole test.
        Assert.StartsWith("El servicio de licencias no ha habilitado", Ui.Messages.Single())
        Assert.Equal(Date.MinValue, oHabilitacionLicenciaUsoRemotaFingerprint.FechaVencidaFingerprint)
    End Sub

    <Fact>
    Public Sub BaseDatos_rechaza_la_contrasena_mala_y_graba_la_buena()
        ' Deleting the file first lets the handler tell whether the failed attempt wrote it.
        Dim archivo = Path.Combine(oConfiguracionPATHs.PATH_ACTUAL, "CONFIGURACION.XML")
        File.Delete(archivo)
        Dim abiertoTrasError As Boolean
        Ui.OnDialog(Of frmBase_datos)(Sub(f)
                                          f.txtPassword_sqlserver.Text = "mala"
                                          f.cmdAplicar.PerformClick()
                                          ' Captured between the two attempts: after the wrong
                                          ' password the dialog must still be open with nothing
                                          ' saved.
                                          abiertoTrasError = f.Visible AndAlso Not File.Exists(archivo)
                                          f.txtPassword_sqlserver.Text = "tp"
                                          f.cmdAplicar.PerformClick()
                                      End Sub)
        Using f As New frmBase_datos
            f.ShowDialog()
            Assert.False(f.cancelado)
        End Using
        Assert.True(abiertoTrasError)
        Assert.StartsWith("Fallo al intentar conexión la base de datos.", Ui.Messages(0))
        Assert.StartsWith("La ubicación de la base de datos ha sido establecida.", Ui.Messages(1))
        ' Re-reads the saved file, so these values come from disk and not from the form.
        oConfiguracionLocal.Init()
        Assert.Equal("127.0.0.1", oConfiguracionLocal.SERVIDOR_SQLSERVER)
        Assert.Equal("tp", oConfiguracionLocal.PASSWORD_SQLSERVER)
    End Sub

    <Fact>
    Public Sub ActualizaBaseDatos_lleva_la_1010_a_la_1011()
        ' This holiday date lies far outside real data and is deleted before and after the test.
        Dim fecha = #12/25/2099#
        TestEnv.Sql("DELETE FROM MOVIMIENTOS_FERIADOS WHERE FECHA = @F", "@F", fecha)
        ' The row exists before the columns are dropped, so the upgrade has an existing holiday
        ' whose recreated columns it must fill.
        TestEnv.Sql("INSERT INTO MOVIMIENTOS_FERIADOS (FECHA, DESCRIPCION) VALUES (@F, @D)", "@F", fecha, "@D", "PRUEBA INICIO")
        TestEnv.Sql("ALTER TABLE MOVIMIENTOS_FERIADOS DROP COLUMN MASCULINOS")
        TestEnv.Sql("ALTER TABLE MOVIMIENTOS_FERIADOS DROP COLUMN FEMENINOS")
        ' Dropping the columns, removing the 1011 history row and stamping version 1010 makes the
        ' upgrade take the 1010 to 1011 step again.
        TestEnv.Sql("DELETE FROM HISTORIAL_CAMBIOS_VERSION WHERE NROVERSION = 1011")
        Using cn As New SqlConnection(Melrilia_Datos_TP.Module1.CADENA_CONEXION_SQLSERVER)
            cn.Open()
            Dim trs = cn.BeginTransaction()
            oVERSION.UPDATE_VERSION(trs, 1010, #11/21/2020#)
            trs.Commit()
        End Using

        VERSION.ACTUALIZA_BASE_DATOS()

        Assert.Equal(1011, oVERSION.SELECT_VERSION_DATA_BASE())
        ' The pre-existing row must end with both recreated columns set to 1.
        Assert.Equal(1, TestEnv.Scalar("SELECT COUNT(*) FROM MOVIMIENTOS_FERIADOS WHERE FECHA = @F AND MASCULINOS = 1 AND FEMENINOS = 1", "@F", fecha))
        Assert.Equal(1, TestEnv.Scalar("SELECT COUNT(*) FROM HISTORIAL_CAMBIOS_VERSION WHERE NROVERSION = 1011"))
        TestEnv.Sql("DELETE FROM MOVIMIENTOS_FERIADOS WHERE FECHA = @F", "@F", fecha)
    End Sub

    <Fact>
    Public Sub Menu_muestra_empresa_base_y_version()
        ' The value is saved here and written back in Finally, even when an assertion fails.
        Dim empresa = TestEnv.Scalar("SELECT NOMBRE_EMPRESA FROM TABLA_PARAMETROS")
        TestEnv.Sql("UPDATE TABLA_PARAMETROS SET NOMBRE_EMPRESA = @N", "@N", "EMPRESA INICIO")
        Try
            Using f As New frmMenu
                f.Show()
                Ui.Pump()
                Assert.Equal("EMPRESA INICIO", f.NombreEmpresaToolStripStatusLabel1.Text)
                Assert.Equal("127.0.0.1\SQLEXPRESS (TP)", f.NombreBaseDatosToolStripStatusLabel2.Text)
                ' The database version is shown zero-padded to six digits, so 1011 appears as
                ' 001011.
                Assert.Equal("BD: 001011", f.VersionBaseDatosToolStripStatusLabel3.Text)
                ' Application.ProductVersion is the runner's here: TP's own is what the main window shows and compares.
                Dim versionTP = Text.RegularExpressions.Regex.Match(File.ReadAllText(Environment.GetEnvironmentVariable("TP_WS_SETTINGS")), """VersionTP""\s*:\s*""([^""]+)""").Groups(1).Value
                ' The regex takes the quoted value after "VersionTP" in the settings file named by
                ' TP_WS_SETTINGS, and frmMenu's assembly must carry that same informational
                ' version.
                Assert.Equal(versionTP, GetType(frmMenu).Assembly.GetCustomAttribute(Of AssemblyInformationalVersionAttribute)().InformationalVersion)
                ' Salir must close and dispose the window, not just hide it.
                f.SalirToolStripMenuItem.PerformClick()
                Assert.True(f.IsDisposed)
            End Using
        Finally
            TestEnv.Sql("UPDATE TABLA_PARAMETROS SET NOMBRE_EMPRESA = @N", "@N", empresa)
        End Try
    End Sub

    <Fact>
    Public Sub Menu_avisa_que_hay_una_version_mas_reciente()
        Dim settings = Environment.GetEnvironmentVariable("TP_WS_SETTINGS")
        Dim original = File.ReadAllText(settings)
        ' A version far above any real one forces the update notice. The original file is written
        ' back in Finally.
        File.WriteAllText(settings, "{""VersionTP"": ""99.0"", ""ResumenVersionTP"": ""Cambios de prueba.""}")
        Try
            Using f As New frmMenu
                f.Show()
                Ui.Pump()
            End Using
        Finally
            File.WriteAllText(settings, original)
        End Try
        ' Checked after the restore, since the message was already recorded while the window
        ' loaded.
        Assert.Contains(Ui.Messages, Function(m) m.StartsWith("Hay disponible una versión más reciente") AndAlso m.Contains("Versión: 99.0") AndAlso m.Contains("Cambios de prueba."))
    End Sub

    <Fact>
    Public Sub Ayuda_muestra_la_informacion_de_licencia()
        Dim datos As String() = Nothing
        Ui.OnDialog(Of frmAyudaInformacionLicencia)(Sub(f)
                                                        ' The texts are copied inside the handler, while the
                                                        ' dialog is still open.
                                                        datos = {f.txtNumero_abonado.Text, f.txtFingerprint.Text, f.txtFecha_vence.Text}
                                                        f.cmdAceptar.PerformClick()
                                                    End Sub)
        Using m As New frmMenu
            m.Show()
            Ui.Pump()
            m.InfomraciónDeLicenciaToolStripMenuItem.PerformClick()
        End Using
        Assert.Equal({oConfiguracionLocal.NUMERO_ABONADO, oHabilitacionLicenciaUsoRemotaFingerprint.FINGERPRINT, "01/01/0001"}, datos)
    End Sub

End Class
