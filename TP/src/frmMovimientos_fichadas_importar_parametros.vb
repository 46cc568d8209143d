''' <summary>
''' Modal dialog that asks for a from and to date. Aceptar parses each text with Date.TryParse under
''' the current culture, stops at the first bad one with a message and focus on it, and only then
''' clears CANCELADO and closes. The parsed dates are not kept, so the text fields hold the range.
''' </summary>
Public Class frmMovimientos_fichadas_importar_parametros

    ''' <summary>
    ''' Stays True unless Aceptar passes its checks, so closing with ESC or Cancelar reads as cancelled.
    ''' </summary>
    Public CANCELADO As Boolean = True

    Private Sub cmdAceptar_Click(sender As Object, e As EventArgs) Handles cmdAceptar.Click

        Dim FECHA As Date
        If Date.TryParse(txtFecha_desde.Text, FECHA) = False Then
            MessageBox.Show("Fecha inválida.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtFecha_desde.Focus()
            Exit Sub
        End If

        If Date.TryParse(txtFecha_hasta.Text, FECHA) = False Then
            MessageBox.Show("Fecha inválida.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtFecha_hasta.Focus()
            Exit Sub
        End If

        CANCELADO = False
        Me.Close()

    End Sub

    Private Sub txtFecha_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtFecha_desde.KeyPress, txtFecha_hasta.KeyPress
        KeyPressed(e, mTipos.KeyPressedEnum.FECHA)
    End Sub

End Class
