''' <summary>
''' Errores del último proceso (tabla ERRORES del informe). El llamador asigna dsINFORME_EMPRESA antes de mostrarla.
''' </summary>
Public Class frmListados_movimientos_informe_control_pantalla_errores

    Public dsINFORME_EMPRESA As DataSetLISTADOS_INFORME_CONTROL

    Private Sub frmListados_movimientos_informe_control_pantalla_errores_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dg.DataSource = dsINFORME_EMPRESA.ERRORES
    End Sub

End Class
