''' <summary>
''' Lets the user pick a grid row, after which the caller reads Cancelado and Legajo; Cancelado
''' starts True, so any close except accepting reports a cancel.
''' </summary>
Public Class frmBuscarLegajos2

    Public Cancelado As Boolean = True
    Public Legajo As String

    Private Sub cmdAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAceptar.Click
        ' With no current row, accepting does nothing and the form stays open.
        If IsNothing(dg.CurrentRow) = False Then

            Legajo = dg.CurrentRow.Cells("dgcLegajo").Value.ToString()
            Cancelado = False
            Me.Close()

        End If
    End Sub

    Private Sub cmdCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancelar.Click
        Cancelado = True
        Me.Close()
    End Sub

    Private Sub dg_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dg.KeyDown

        If e.KeyCode = Keys.Enter Then
            ' Suppressing Enter stops the grid from moving to the next row before the current one
            ' is read.
            e.SuppressKeyPress = True
            cmdAceptar_Click(sender, e)
        End If

    End Sub

    Private Sub frmBuscarLegajos2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        RegistrosToolStripStatusLabel.Text = "Registros: " + dg.Rows.Count.ToString()
    End Sub
End Class
