Imports Melrilia_Datos_TP

''' <summary>
''' Employee pickers: frmBuscarLegajos2 listing TABLA_LEGAJOS by name. Both return the chosen
''' LEGAJO, or "" when the list was closed without a choice.
''' </summary>
Module mBuscar_legajo

    Public Function BuscarLegajoFacil() As String
        Return BuscarLegajo(True, False)
    End Function

    ''' <summary>
    ''' activos lists the employees with ACTIVO = 1 and bajas those with ACTIVO = 0.
    ''' </summary>
    Public Function BuscarLegajo(ByVal activos As Boolean, ByVal bajas As Boolean) As String
        Dim dt As New DataTable
        Using da As New SqlClient.SqlDataAdapter(oTABLA_LEGAJOS.SQL, CADENA_CONEXION_SQLSERVER)
            If activos <> bajas Then
                da.SelectCommand.CommandText &= " WHERE ACTIVO = @ACTIVO"
                da.SelectCommand.Parameters.AddWithValue("@ACTIVO", activos)
            End If
            da.SelectCommand.CommandText &= " ORDER BY TABLA_LEGAJOS.NOMBRE"
            da.Fill(dt)
        End Using

        With frmBuscarLegajos2
            .dg.AutoGenerateColumns = False
            .dg.DataSource = dt
            .ShowDialog()
            BuscarLegajo = If(.Cancelado, "", .Legajo)
            .Dispose()
        End With
    End Function

End Module
