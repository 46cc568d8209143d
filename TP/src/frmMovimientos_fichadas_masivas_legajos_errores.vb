''' <summary>
''' Shows the DataTable passed in PARAMETRO_DATAROW_REGISTROS in grid dg with its row count, and
''' closes when Aceptar is clicked.
''' </summary>
Public Class frmMovimientos_fichadas_masivas_legajos_errores

    Public CANCELADO As Boolean = True

    ''' <summary>
    ''' Must be set before the form loads, because Load binds it to the grid.
    ''' </summary>
    Public PARAMETRO_DATAROW_REGISTROS As DataTable


    Private Sub frmMovimientos_fichadas_masivas_legajos_errores_Load(sender As Object, e As EventArgs) Handles Me.Load

        Dim dt As DataTable
        Dim d_view As New BindingSource
        dt = PARAMETRO_DATAROW_REGISTROS
        d_view.DataSource = dt

        ' Only columns already defined on dg are shown.
        dg.AutoGenerateColumns = False
        dg.DataSource = d_view


        RegistrosToolStripStatusLabel.Text = "REGISTROS : " & dg.Rows.Count.ToString

    End Sub

    Private Sub cmdAceptar_Click(sender As Object, e As EventArgs) Handles cmdAceptar.Click
        Me.Close()
    End Sub

End Class
