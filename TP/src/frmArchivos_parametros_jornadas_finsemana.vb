Imports Melrilia_Datos_TP

''' <summary>
''' Edits two weekend settings together: whether the weekend working day is reduced, and the hour at
''' which the Saturday rest begins.
''' </summary>
Public Class frmArchivos_parametros_jornadas_finsemana

    Private Sub frmArchivos_parametros_jornadas_finsemana_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        chkReducir_jornada_finsemana.Checked = oTABLA_PARAMETROS.SELECT_REDUCIR_JORNADA_FINSEMANA()
        ' The backslash escapes the colon, which custom TimeSpan formats require, so 13 h 30 min
        ' shows as 13:30, the same pattern Grabar parses back.
        txtHora_sabado_descanso_comienza.Text = oTABLA_PARAMETROS.SELECT_HORA_SABADO_DESCANSO_COMIENZA().ToString("hh\:mm")
    End Sub

    Private Sub frmArchivos_parametros_jornadas_finsemana_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F12 Then cmdGrabar_Click(sender, e)
    End Sub

    Private Sub cmdGrabar_Click(sender As Object, e As EventArgs) Handles cmdGrabar.Click
        Dim hora As TimeSpan
        ' The mask gives "hh:mm"; hours from 00 to 23 only, as the processing adds it to the day.
        If Not TimeSpan.TryParseExact(txtHora_sabado_descanso_comienza.Text, "hh\:mm", Nothing, hora) Then
            MessageBox.Show("Hora inválida.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtHora_sabado_descanso_comienza.Focus()
            Exit Sub
        End If
        Using cn As New SqlClient.SqlConnection(CADENA_CONEXION_SQLSERVER)
            cn.Open()
            ' Both updates share one transaction, so the flag and the hour are committed together,
            ' or neither is if either update throws.
            Dim trs As SqlClient.SqlTransaction = cn.BeginTransaction
            oTABLA_PARAMETROS.UPDATE_REDUCIR_JORNADA_FINSEMANA(trs, chkReducir_jornada_finsemana.Checked)
            oTABLA_PARAMETROS.UPDATE_HORA_SABADO_DESCANSO_COMIENZA(trs, hora)
            trs.Commit()
        End Using
        ' Close is reached only after Commit succeeds.
        Me.Close()
    End Sub

End Class
