Imports System.IO
Imports DrabeTor

Public Class ConfiguracionTests

    ''' <summary>
    ''' Points PATH_ARCHIVOS_DE_PROGRAMA at a fresh empty temp folder before
    ''' oConfiguracionPATHs.Init reads it, then selects the first path; the first test shows that
    ''' with no PATHS.XML that first path is the folder itself.
    ''' </summary>
    Private Function CarpetaNueva() As String
        ' The Guid in format N is 32 hex digits with no hyphens, so each call gets a folder no
        ' other test uses.
        Dim c = Path.Combine(Path.GetTempPath(), "tp-conf-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(c)
        Melrilia_Datos_TP.Module1.PATH_ARCHIVOS_DE_PROGRAMA = c
        oConfiguracionPATHs.Init()
        oConfiguracionPATHs.PATH_ACTUAL = oConfiguracionPATHs.PATHS(0)
        Return c
    End Function

    <Fact>
    Public Sub Init_en_carpeta_vacia_crea_la_configuracion()
        Dim c = CarpetaNueva()
        Assert.Equal(c, oConfiguracionPATHs.PATH_ACTUAL)
        oConfiguracionLocal.Init()
        Assert.True(File.Exists(Path.Combine(c, "CONFIGURACION.XML")))
        Assert.Equal(10, oConfiguracionLocal.VERSION)
        Assert.Equal("SQLEXPRESS", oConfiguracionLocal.INSTANCIA_SQLSERVER)
    End Sub

    <Fact>
    Public Sub Init_actualiza_un_archivo_version_7()
        Dim c = CarpetaNueva()
        ' A version 7 file holds only the server fields; Init is expected to raise it to version
        ' 10, fill the newer settings with defaults and write the upgraded file back to disk.
        File.WriteAllText(Path.Combine(c, "CONFIGURACION.XML"), "<CONFIGURACION><VERSION>7</VERSION><SERVIDOR_SQLSERVER>viejo</SERVIDOR_SQLSERVER><INSTANCIA_SQLSERVER /><LOGIN_NAME_SQLSERVER /><PASSWORD_SQLSERVER /></CONFIGURACION>")
        oConfiguracionLocal.Init()
        Assert.Equal(10, oConfiguracionLocal.VERSION)
        Assert.True(oConfiguracionLocal.INFORMES_MOSTRAR_DETALLES)
        Assert.Equal("000000", oConfiguracionLocal.NUMERO_ABONADO)
        Assert.Equal("servidor-sql.example", oConfiguracionLocal.SERVIDOR_SQLSERVER)
        Dim guardado = File.ReadAllText(Path.Combine(c, "CONFIGURACION.XML"))
        Assert.Contains("<VERSION>10</VERSION>", guardado)
        Assert.Contains("INFORMES_MOSTRAR_FICHADAS_OMITIDAS", guardado)
    End Sub

    <Fact>
    Public Sub La_contrasena_se_guarda_cifrada_y_se_lee_igual()
        Dim c = CarpetaNueva()
        oConfiguracionLocal.Init()
        oConfiguracionLocal.PASSWORD_SQLSERVER = "secreto 1"
        oConfiguracionLocal.Grabar()
        Assert.DoesNotContain("secreto 1", File.ReadAllText(Path.Combine(c, "CONFIGURACION.XML")))
        ' Init again re-reads the file just written, so the equality proves the stored form
        ' decodes back to the original text.
        oConfiguracionLocal.Init()
        Assert.Equal("secreto 1", oConfiguracionLocal.PASSWORD_SQLSERVER)
    End Sub

    <Fact>
    Public Sub Paths_lee_varias_carpetas()
        Dim c = CarpetaNueva()
        File.WriteAllText(Path.Combine(c, "PATHS.XML"), "<PATHS><PATH>/tmp/a</PATH><PATH>/tmp/b</PATH></PATHS>")
        ' CarpetaNueva already ran Init before PATHS.XML existed, so Init must run again to pick
        ' up both entries, which come back in file order.
        oConfiguracionPATHs.Init()
        Assert.Equal({"/tmp/a", "/tmp/b"}, oConfiguracionPATHs.PATHS.ToArray())
    End Sub

    <Fact>
    Public Sub ParametrosConexion_con_y_sin_instancia()
        ' ParametrosConexionBaseDatos rewrites the module-level connection string that the other
        ' test classes open; a non-empty instance is joined to the server with a backslash, and an
        ' empty one leaves the server alone.
        Melrilia_Datos_TP.Module1.ParametrosConexionBaseDatos("srv", "SQLEXPRESS", "usr", "pw", "BASE")
        Dim b As New SqlConnectionStringBuilder(Melrilia_Datos_TP.Module1.CADENA_CONEXION_SQLSERVER)
        Assert.Equal("srv\SQLEXPRESS", b.DataSource)
        Assert.Equal("BASE", b.InitialCatalog)
        Assert.Equal("usr", b.UserID)
        Assert.Equal("pw", b.Password)
        Assert.False(b.IntegratedSecurity)
        Assert.Equal("BASE", Melrilia_Datos_TP.Module1.NOMBRE_BASE_DATOS)
        Melrilia_Datos_TP.Module1.ParametrosConexionBaseDatos("srv", "", "usr", "pw", "BASE")
        Assert.Equal("srv", New SqlConnectionStringBuilder(Melrilia_Datos_TP.Module1.CADENA_CONEXION_SQLSERVER).DataSource)
    End Sub

End Class
