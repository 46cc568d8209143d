Module mBuscar_tabla_licencias

    ''' <summary>
    ''' Leave type picker over TABLA_LICENCIAS. Returns the chosen code, or 0 when nothing was chosen.
    ''' </summary>
    Public Function BuscarTablaLicencias() As Short
        Using frm As New frmBuscar_tabla
            frm.Text = "Licencias"
            frm.SQL = "SELECT CODIGO, DESCRIPCION FROM TABLA_LICENCIAS ORDER BY CODIGO"
            frm.ShowDialog()
            If frm.CANCELADO Then Return 0
            Return frm.CODIGO
        End Using
    End Function

End Module
