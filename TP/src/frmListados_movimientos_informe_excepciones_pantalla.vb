' Shows the EXCEPCIONES rows of the caller-supplied dataset in a grid, sorted by NOMBRE and
' limited to rows with a non-empty EXCEPCIONES value.
Imports TP.DataSetLISTADOS_INFORME_CONTROL
Public Class frmListados_movimientos_informe_excepciones_pantalla

    ''' <summary>
    ''' Must be assigned before the form loads.
    ''' </summary>
    Public dsINFORME_EMPRESA As DataSetLISTADOS_INFORME_CONTROL

    Private Sub frmListados_movimientos_informe_excepciones_pantalla_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        dg.AutoGenerateColumns = False
        Dim bs As New BindingSource
        bs.DataSource = dsINFORME_EMPRESA.EXCEPCIONES
        bs.Sort = "NOMBRE"
        bs.Filter = "EXCEPCIONES <> ''"
        dg.DataSource = bs

        ' The count is read after the filter applies.
        RegistrosToolStripStatusLabel3.Text = "REGISTROS: " & dg.Rows.Count.ToString

    End Sub

End Class
