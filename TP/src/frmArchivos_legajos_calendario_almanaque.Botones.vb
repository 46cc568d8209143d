' Handles the toolbar buttons of a year-entry form: saving requires txtAnio to parse as a Short,
' then clears CANCELADO and closes, while cancelling sets CANCELADO and closes.
Partial Public Class frmArchivos_legajos_calendario_almanaque
    Inherits System.Windows.Forms.Form

    Private Sub GrabarToolStripButton_Click(sender As System.Object, e As System.EventArgs) Handles GrabarToolStripButton.Click
        Dim intNumero As Short
        ' Text such as 40000 or abc fails the parse and keeps the form open.
        If Not Short.TryParse(txtAnio.Text, intNumero) Then
            MessageBox.Show("Año inválido.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        CANCELADO = False
        Me.Close()
    End Sub

    Private Sub CancelarToolStripButton_Click(sender As System.Object, e As System.EventArgs) Handles CancelarToolStripButton.Click
        CANCELADO = True
        Me.Close()
    End Sub

End Class
