''' <summary>
''' Twin of oBuscarTiposHorario for the day schedules of TABLA_HORARIOS.
''' </summary>
Class oBuscarTablaHorarios

    ''' <summary>
    ''' Returns the chosen schedule code, or 0 when the list was closed without a choice.
    ''' </summary>
    Public Shared Function Buscar() As Short
        Using frm As New frmBuscar_tabla
            frm.Text = "Horarios"
            frm.SQL = "SELECT CODIGO, DESCRIPCION FROM TABLA_HORARIOS ORDER BY CODIGO"
            frm.ShowDialog()
            If frm.CANCELADO Then Return 0
            Return frm.CODIGO
        End Using
    End Function

End Class
