''' <summary>
''' Shows the form's default instance modally and returns the chosen type, or 0 if cancelled, also
''' keeping it in shared TIPO.
''' </summary>
Class oBuscarTiposHorario
    Public Shared TIPO As Melrilia_Datos_TP.mTipos.TiposHorarioENUM

    Public Shared Function Buscar() As Int16
        With frmBuscar_tipos_horario
            .ShowDialog()
            If .CANCELADO = False Then
                TIPO = .TIPO
            Else
                TIPO = 0
            End If
            .Dispose()
        End With

        Return TIPO
    End Function
End Class
