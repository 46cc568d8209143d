''' <summary>
''' Asistente de renovación de la licencia de uso: muestra el número de abonado y el fingerprint
''' de este equipo y pide la habilitación al servicio de llaves.
''' </summary>
Public Class frmHabilitacionLicenciaUsoFingerprint

    ''' <summary>
    ''' Starts True so closing the window by any means other than a successful Aplicar reads as
    ''' cancelled.
    ''' </summary>
    Public cancelado As Boolean = True

    Private Sub frmHabilitacionLicenciaUsoFingerprint_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtNumero_abonado.Text = DrabeTor.oConfiguracionLocal.NUMERO_ABONADO
        txtFingerprint.Text = oHabilitacionLicenciaUsoRemotaFingerprint.FINGERPRINT
    End Sub

    Private Sub cmdAplicar_Click(sender As Object, e As EventArgs) Handles cmdAplicar.Click
        Me.Cursor = Cursors.WaitCursor
        ' Errors inside this call are swallowed and leave the stored expiry unchanged, so success
        ' is judged only by re-reading FechaVencidaFingerprint below.
        oHabilitacionLicenciaUsoRemotaFingerprint.HbilitacionRemotaAutomatica(10000)
        Me.Cursor = Cursors.Default
        ' An expiry of today or later counts as enabled. Date.MinValue, meaning no license, always
        ' fails this test, and the window stays open for another try.
        If Date.Today <= oHabilitacionLicenciaUsoRemotaFingerprint.FechaVencidaFingerprint Then
            MessageBox.Show("La licencia de uso ha sido habilitada hasta el " & Format(oHabilitacionLicenciaUsoRemotaFingerprint.FechaVencidaFingerprint, "dd/MM/yyyy") & ".", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)
            cancelado = False
            Me.Close()
        Else
            MessageBox.Show("El servicio de licencias no ha habilitado el uso del sistema en este equipo." & vbCrLf & vbCrLf & "Comuníquese con el soporte técnico e indique el número de abonado y el fingerprint.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub cmdCancelar_Click(sender As Object, e As EventArgs) Handles cmdCancelar.Click
        cancelado = True
        Me.Close()
    End Sub

End Class
