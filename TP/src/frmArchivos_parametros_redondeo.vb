Imports Melrilia_Datos_TP

''' <summary>
''' Edits the hours rounding value stored in oTABLA_PARAMETROS.
''' </summary>
Public Class frmArchivos_parametros_redondeo

    Private Sub frmArchivos_parametros_redondeo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Decimal.MinValue means the rounding was never set, which leaves the box empty.
        If oTABLA_PARAMETROS.SELECT_REDONDEO_HORAS() <> Decimal.MinValue Then
            ' The value is read again here instead of being kept from the test above, so the
            ' parameter is fetched twice.
            txtRedondeo_horas.Text = oTABLA_PARAMETROS.SELECT_REDONDEO_HORAS().ToString
        End If
    End Sub

    Private Sub frmArchivos_parametros_redondeo_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F12 Then cmdGrabar_Click(sender, e)
    End Sub

    Private Sub cmdGrabar_Click(sender As Object, e As EventArgs) Handles cmdGrabar.Click
        ' Decimal.TryParse uses the current culture, so the decimal separator follows the
        ' machine's regional settings; "0" parses but the second test refuses it, as it does any
        ' negative value.
        Dim redondeo As Decimal
        ' The processing divides the hours by this value, so it must be above zero.
        If Not Decimal.TryParse(txtRedondeo_horas.Text, redondeo) OrElse redondeo <= 0 Then
            MessageBox.Show("Valor de redondeo inválido.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtRedondeo_horas.Focus()
            Exit Sub
        End If
        Using cn As New SqlClient.SqlConnection(CADENA_CONEXION_SQLSERVER)
            cn.Open()
            ' The single update still runs inside a transaction and is committed before the form
            ' closes.
            Dim trs As SqlClient.SqlTransaction = cn.BeginTransaction
            oTABLA_PARAMETROS.UPDATE_REDONDEO_HORAS(trs, redondeo)
            trs.Commit()
        End Using
        Me.Close()
    End Sub

    Private Sub txtRedondeo_horas_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtRedondeo_horas.KeyPress
        ' Keystrokes in the rounding box go through the shared KeyPressed filter in its
        ' KEY_NUMEROS mode.
        KeyPressed(e, mTipos.KeyPressedEnum.KEY_NUMEROS)
    End Sub

End Class
