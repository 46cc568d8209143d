''' <summary>
''' Ayuda > Información de licencia: número de abonado, fingerprint del equipo y vencimiento de la
''' licencia de uso.
''' </summary>
Public Class frmAyudaInformacionLicencia

    Private Sub frmAyudaInformacionLicencia_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtNumero_abonado.Text = DrabeTor.oConfiguracionLocal.NUMERO_ABONADO
        txtFingerprint.Text = oHabilitacionLicenciaUsoRemotaFingerprint.FINGERPRINT
        txtFecha_vence.Text = Format(oHabilitacionLicenciaUsoRemotaFingerprint.FechaVencidaFingerprint, "dd/MM/yyyy")
    End Sub

    Private Sub cmdAceptar_Click(sender As Object, e As EventArgs) Handles cmdAceptar.Click
        Me.Close()
    End Sub

End Class
