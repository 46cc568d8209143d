Imports Melrilia_Datos_TP

Public Class BaseDatosTests

    Public Sub New()
        TestEnv.Init()
    End Sub

    ''' <summary>
    ''' Runs the version update and the history insert on one transaction, and checks inside it that
    ''' the version already reads 1012 through that same transaction before committing or rolling
    ''' back as confirmar says.
    ''' </summary>
    Private Sub CambiarVersion(ByVal confirmar As Boolean)
        Using cn As New SqlConnection(Melrilia_Datos_TP.Module1.CADENA_CONEXION_SQLSERVER)
            cn.Open()
            Using trs = cn.BeginTransaction()
                oVERSION.UPDATE_VERSION(trs, 1012, #1/2/2026#)
                oVERSION.INSERT_HISTORIAL_VERSION(trs, 1012, "9.9", #1/2/2026#, "PRUEBA")
                Assert.Equal(1012, oVERSION.SELECT_VERSION_DATA_BASE(trs))
                If confirmar Then trs.Commit() Else trs.Rollback()
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub La_version_cambia_solo_si_se_confirma_la_transaccion()
        ' Expects the database to start at 1011; the Finally block deletes the 1012 history row
        ' and writes 1011 back, so the next run starts from the same state even if an assertion
        ' fails.
        Assert.Equal(1011, oVERSION.SELECT_VERSION_DATA_BASE())
        CambiarVersion(False)
        Assert.Equal(1011, oVERSION.SELECT_VERSION_DATA_BASE())
        Assert.Equal(0, TestEnv.Scalar("SELECT COUNT(*) FROM HISTORIAL_CAMBIOS_VERSION WHERE NROVERSION = 1012"))
        Try
            CambiarVersion(True)
            Assert.Equal(1012, oVERSION.SELECT_VERSION_DATA_BASE())
            Assert.Equal(1, TestEnv.Scalar("SELECT COUNT(*) FROM HISTORIAL_CAMBIOS_VERSION WHERE NROVERSION = 1012"))
        Finally
            TestEnv.Sql("DELETE FROM HISTORIAL_CAMBIOS_VERSION WHERE NROVERSION = 1012")
            TestEnv.Sql("UPDATE TABLA_VERSION SET NROVERSION = 1011, FECHA_VIGENCIA = '20210313'")
        End Try
    End Sub

End Class
