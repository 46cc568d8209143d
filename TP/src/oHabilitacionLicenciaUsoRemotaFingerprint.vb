''' <summary>
''' Habilitación remota de la licencia de uso por fingerprint de hardware. La única fuente del
''' vencimiento es la respuesta del servicio de llaves (wsLLAVES.TABLA_LLAVES) para el número de
''' abonado y el fingerprint de este equipo; lo que concede se guarda en
''' oDatosLicencia.FECHA_VENCE_LICENCIA_VARIABLE.
''' </summary>
Public Class oHabilitacionLicenciaUsoRemotaFingerprint

    ''' <summary>
    ''' Vencimiento de la licencia concedida a este equipo, o Date.MinValue si no hay ninguna.
    ''' </summary>
    Public Shared ReadOnly Property FechaVencidaFingerprint As Date
        Get
            Return oDatosLicencia.FECHA_VENCE_LICENCIA_VARIABLE
        End Get
    End Property

    ''' <summary>
    ''' Fingerprint del equipo: los primeros 8 bytes del SHA-256 del nombre del equipo y de
    ''' la menor dirección MAC de sus placas de red.
    ''' </summary>
    Public Shared ReadOnly Property FINGERPRINT As String
        Get
            Dim mac = (From nic In System.Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces()
                       Where nic.NetworkInterfaceType <> System.Net.NetworkInformation.NetworkInterfaceType.Loopback
                       Select direccion = nic.GetPhysicalAddress().ToString() Where direccion <> "").Min()
            Using sha = System.Security.Cryptography.SHA256.Create()
                Dim hash = sha.ComputeHash(System.Text.Encoding.UTF8.GetBytes(Environment.MachineName.ToUpper & "|" & mac))
                Return BitConverter.ToString(hash, 0, 8)
            End Using
        End Get
    End Property

    ''' <summary>
    ''' Pide al servicio de llaves la licencia de este abonado y equipo. Sin respuesta, o sin
    ''' licencia concedida, el vencimiento queda como estaba.
    ''' </summary>
    Public Shared Sub HbilitacionRemotaAutomatica(ByVal timeout As Integer)
        Try
            Dim oLLAVES As New wsLLAVES.TABLA_LLAVES
            oLLAVES.Timeout = timeout
            Dim FECHA_VENCE As Date = oLLAVES.SELECT_TABLA_LLAVES_FECHA_VENCE_LICENCIA_USO_FINGERPRINT(DrabeTor.oConfiguracionLocal.NUMERO_ABONADO, wsLLAVES.TiposProductoENUM.TP, FINGERPRINT)
            If FECHA_VENCE > Date.MinValue Then oDatosLicencia.FECHA_VENCE_LICENCIA_VARIABLE = FECHA_VENCE
        Catch ex As Exception
        End Try
    End Sub

End Class
