' Acts as the MDI main window. On load it shows the product name and version, asks a web service
' whether a newer release exists, and fills the status bar with the company, the SQL Server
' location and the database version. Most menu and toolbar handlers open a default-instance form,
' either as an MDI child that is reused across clicks or as a modal dialog that is disposed
' afterwards. The four zkemkeeper tool handlers share one sequence: pick a clock with
' frmBuscar_tabla_relojes, resolve its address and port from oTABLA_RELOJES, refuse Cotelec
' clocks, connect, and run one device command. One handler performs a one-off database migration
' inside a single SQL transaction.
Imports Melrilia_Datos_TP
Imports DrabeTor

Public Class frmMenu

    Private Sub frmMenu_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = Application.ProductName + " - " + Application.ProductVersion

        Try
            ' Any exception in this block lands in the empty Catch and only skips the notice, and
            ' the form goes on loading. Examples are the web service being unreachable or
            ' returning text that System.Version cannot parse.
            Dim oVERSIONES As New wsVERSION.VERSIONES

            If My.Application.Info.Version < New System.Version(CStr(oVERSIONES.VersionTP)) Then
                MessageBox.Show("Hay disponible una versión más reciente de la que está usando actualmente." & vbNewLine & vbNewLine & _
                                "Versión: " & oVERSIONES.VersionTP & vbNewLine & _
                                oVERSIONES.ResumenVersionTP, "ATENCION", MessageBoxButtons.OK)
            End If

        Catch ex As Exception

        End Try

        Me.NombreEmpresaToolStripStatusLabel1.Text = oTABLA_PARAMETROS.NOMBRE_EMPRESA
        ' Builds server\instance (database). For example, server SRV, instance SQLEXPRESS and
        ' database TP read "SRV\SQLEXPRESS (TP)".
        Me.NombreBaseDatosToolStripStatusLabel2.Text = oConfiguracionLocal.SERVIDOR_SQLSERVER & "\" & oConfiguracionLocal.INSTANCIA_SQLSERVER & " (" & oConfiguracionLocal.NOMBRE_BASE_DATOS & ")"

        ' The format pads the database version number to six digits, so 42 is shown as "BD:
        ' 000042".
        Me.VersionBaseDatosToolStripStatusLabel3.Text = "BD: " & Format(oVERSION.SELECT_VERSION_DATA_BASE(), "000000")

    End Sub

    ''' <summary>
    ''' Child forms are opened through their default instance. A second click finds the same form
    ''' already open, and Show plus Focus only bring it to the front instead of creating a copy. A
    ''' child that was closed is recreated on its next access.
    ''' </summary>
    Private Sub ListadosMovimientosInformeTiempoPresentismoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ListadosMovimientosInformeTiempoPresentismoToolStripMenuItem.Click
        With frmListados_movimientos_informe_periodo
            .MdiParent = Me
            .Show()
            .Focus()
        End With
    End Sub

    Private Sub MovimientosFichadasToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MovimientosFichadasToolStripMenuItem.Click
        With frmMovimientos_fichadas
            .MdiParent = Me
            .Show()
            .Focus()
        End With
    End Sub

    Private Sub MovimientosFeriadosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MovimientosFeriadosToolStripMenuItem.Click
        With frmMovimientos_feriados
            .MdiParent = Me
            .Show()
            .Focus()
        End With
    End Sub

    ''' <summary>
    ''' Toolbar buttons call the menu handlers directly, so both routes open the same form instance.
    ''' </summary>
    Private Sub ToolStripButton2_Click(sender As Object, e As EventArgs) Handles ToolStripButton2.Click
        MovimientosFichadasToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub ToolStripButton3_Click(sender As Object, e As EventArgs) Handles ToolStripButton3.Click
        ListadosMovimientosInformeTiempoPresentismoToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub MovimientosLicenciasToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MovimientosLicenciasToolStripMenuItem.Click
        With frmMovimientos_licencias
            .MdiParent = Me
            .Show()
            .Focus()
        End With
    End Sub

    Private Sub ArchivosLicenciasToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ArchivosLicenciasToolStripMenuItem2.Click
        With frmArchivos_tabla_licencias
            .MdiParent = Me
            .Show()
            .Focus()
        End With
    End Sub

    Private Sub LegajosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LegajosToolStripMenuItem.Click
        With frmArchivos_tabla_legajos
            .MdiParent = Me
            .Show()
            .Focus()
        End With
    End Sub

    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        LegajosToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub GruposToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles GruposToolStripMenuItem2.Click
        With frmArchivos_tabla_grupos
            .MdiParent = Me
            .Show()
            .Focus()
        End With
    End Sub

    ''' <summary>
    ''' Handles both exit items. Closing the MDI parent also closes any open child forms.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click, SalirToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub AreasToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles AreasToolStripMenuItem2.Click
        With frmArchivos_tabla_areas
            .MdiParent = Me
            .Show()
            .Focus()
        End With
    End Sub

    ''' <summary>
    ''' Modal forms are disposed after ShowDialog returns. The next access to the default instance
    ''' creates a fresh form, so nothing from the previous opening carries over.
    ''' </summary>
    Private Sub InfomraciónDeLicenciaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InfomraciónDeLicenciaToolStripMenuItem.Click
        With frmAyudaInformacionLicencia
            .ShowDialog()
            .Dispose()
        End With
    End Sub

    Private Sub ArchivosParametrosToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ArchivosParametrosToolStripMenuItem2.Click
        With frmArchivos_parametros
            .ShowDialog()
            .Dispose()
        End With
    End Sub

    Private Sub ArchivosJornadasToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ArchivosHorariosToolStripMenuItem2.Click
        With frmArchivos_horarios
            .MdiParent = Me
            .Show()
            .Focus()
        End With
    End Sub

    Private Sub CalendariosToolStripButton4_Click(sender As Object, e As EventArgs) Handles CalendariosToolStripButton4.Click
        ' Forwards to CalendariosToolStripMenuItem2_Click, which opens frmArchivos_convenios.
        CalendariosToolStripMenuItem2_Click(sender, e)
    End Sub

    Private Sub ArchivosRelojesToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ArchivosRelojesToolStripMenuItem2.Click
        With frmArchivos_tabla_relojes
            .MdiParent = Me
            .Show()
            .Focus()
        End With
    End Sub

    Private Sub JustificacionesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles JustificacionesToolStripMenuItem.Click
        With frmMovimientos_justificaciones
            .MdiParent = Me
            .Show()
            .Focus()
        End With
    End Sub

    ''' <summary>
    ''' Erases the clock's stored log. EnableDevice False keeps the clock out of service while
    ''' ClearGLog runs. RefreshData runs only after a successful clear.
    ''' </summary>
    Private Sub HerramientasZKClearGLogToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HerramientasZKClearGLogToolStripMenuItem.Click
        Dim CZKEM1 As New zkemkeeper.CZKEM
        Dim iMachineNumber As Integer = 1 'For Standalone machine, the machine number is usually set as 1 by default
        Dim iErrorCode As Integer
        Dim shHAND As Short
        Dim sSERVER As String
        Dim iIP As Integer
        Dim eMARCA As mTipos.TiposRelojENUM

        ' The search dialog reports the chosen clock in CODIGO. On cancel, shHAND gets the NULL_I
        ' sentinel and the rest of the handler is skipped. The dialog is disposed here, so each
        ' use starts from a fresh search form.
        With frmBuscar_tabla_relojes
            .ShowDialog()

            If .CANCELADO = False Then
                shHAND = .CODIGO
            Else
                shHAND = NULL_I
            End If

            .Dispose()

        End With

        If shHAND <> NULL_I Then
            Try
                ' The stored IP text is passed through DNS and the first returned address is used,
                ' so a host name becomes an address string. If the lookup throws, the stored text
                ' goes to Connect_Net unchanged.
                sSERVER = System.Net.Dns.GetHostEntry(oTABLA_RELOJES.IP(shHAND)).AddressList(0).ToString()
            Catch ex As Exception
                sSERVER = oTABLA_RELOJES.IP(shHAND)
            End Try

            iIP = oTABLA_RELOJES.PUERTO(shHAND)
            eMARCA = oTABLA_RELOJES.TIPO_RELOJ(shHAND)

            ' Cotelec clocks are refused before any connection is attempted. Every other clock
            ' type goes on to the zkemkeeper connection.
            If eMARCA = mTipos.TiposRelojENUM.Cotelec Then
                MostrarError("Función no soportada en reloj de esta marca.", "HERRAMIENTAS > CLEARGLOG", "")
                Exit Sub
            End If

            ' Connect_Net takes the resolved address and the clock's port. On failure,
            ' GetLastError fills iErrorCode for the message. The handler then leaves before the
            ' device has been disabled, so there is nothing to undo.
            If CZKEM1.Connect_Net(sSERVER, iIP) = False Then
                CZKEM1.GetLastError(iErrorCode)
                MostrarError("No se pudo conectar. Error número " & iErrorCode.ToString, "HERRAMIENTAS > GETGLOG", "")
                Exit Sub
            End If

            CZKEM1.EnableDevice(iMachineNumber, False)

            If CZKEM1.ClearGLog(iMachineNumber) = True Then
                CZKEM1.RefreshData(iMachineNumber)
                MsgBox("Todos los registros fueron eliminados del dispositovo!", MsgBoxStyle.Information, "ATENCION")
            Else
                CZKEM1.GetLastError(iErrorCode)
                MsgBox("Fallo en la operación. Código de error " & CType(iErrorCode, String), MsgBoxStyle.Critical, "ATENCION")
            End If

            ' Reached after both success and failure of ClearGLog, so in either case the clock is
            ' re-enabled before Disconnect.
            CZKEM1.EnableDevice(iMachineNumber, True)

            CZKEM1.Disconnect()
        End If

    End Sub

    ''' <summary>
    ''' Uses the same clock selection and connection sequence as the clear-log handler, but only
    ''' reads. GetDeviceStatus fills iValue with the status entry at index 6, which is then shown as
    ''' the device counter.
    ''' </summary>
    Private Sub HerramientasZKGetRecordCountToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HerramientasZKGetRecordCountToolStripMenuItem.Click
        Dim CZKEM1 As New zkemkeeper.CZKEM
        Dim iMachineNumber As Integer = 1 'For Standalone machine, the machine number is usually set as 1 by default
        Dim iErrorCode As Integer
        Dim iValue As Integer = 0
        Dim shHAND As Short
        Dim sSERVER As String
        Dim iIP As Integer

        With frmBuscar_tabla_relojes
            .ShowDialog()

            If .CANCELADO = False Then
                shHAND = .CODIGO
            Else
                shHAND = NULL_I
            End If

            .Dispose()

        End With

        If shHAND <> NULL_I Then
            Try
                sSERVER = System.Net.Dns.GetHostEntry(oTABLA_RELOJES.IP(shHAND)).AddressList(0).ToString()
            Catch ex As Exception
                sSERVER = oTABLA_RELOJES.IP(shHAND)
            End Try

            iIP = oTABLA_RELOJES.PUERTO(shHAND)

            Dim eMARCA As mTipos.TiposRelojENUM = oTABLA_RELOJES.TIPO_RELOJ(shHAND)

            If eMARCA = mTipos.TiposRelojENUM.Cotelec Then
                MostrarError("Función no soportada en reloj de esta marca.", "HERRAMIENTAS > CLEARGLOG", "")
                Exit Sub
            End If

            If CZKEM1.Connect_Net(sSERVER, iIP) = False Then
                CZKEM1.GetLastError(iErrorCode)
                MostrarError("No se pudo conectar. Error número " & iErrorCode.ToString, "HERRAMIENTAS > GETGLOG", "")
                Exit Sub
            End If

            CZKEM1.EnableDevice(iMachineNumber, False)

            ' iValue starts at 0 and is shown only when the call reports success. Otherwise the
            ' last error code is shown instead.
            If CZKEM1.GetDeviceStatus(iMachineNumber, 6, iValue) = True Then
                MsgBox("El contador del dispositivo está en " + iValue.ToString, MsgBoxStyle.Information, "ATENCION")
            Else
                CZKEM1.GetLastError(iErrorCode)
                MsgBox("Fallo en el comando. Código de error: " & CType(iErrorCode, String), MsgBoxStyle.Exclamation, "ATENCION")
            End If

            ' The device is re-enabled on both outcomes of GetDeviceStatus before disconnecting.
            CZKEM1.EnableDevice(iMachineNumber, True)

            CZKEM1.Disconnect()
        End If

    End Sub

    ''' <summary>
    ''' Only EnableDevice False is sent before Disconnect, with no matching EnableDevice True. The
    ''' clock therefore stays disabled after this handler until
    ''' HerramientasZKEnableDeviceToolStripMenuItem_Click is run for the same clock.
    ''' </summary>
    Private Sub HerramientasZKDisableDeviceToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HerramientasZKDisableDeviceToolStripMenuItem.Click
        Dim CZKEM1 As New zkemkeeper.CZKEM
        Dim iMachineNumber As Integer = 1 'For Standalone machine, the machine number is usually set as 1 by default
        Dim iErrorCode As Integer
        Dim shHAND As Short
        Dim sSERVER As String
        Dim iIP As Integer

        With frmBuscar_tabla_relojes
            .ShowDialog()

            If .CANCELADO = False Then
                shHAND = .CODIGO
            Else
                shHAND = NULL_I
            End If

            .Dispose()

        End With

        If shHAND <> NULL_I Then
            Try
                sSERVER = System.Net.Dns.GetHostEntry(oTABLA_RELOJES.IP(shHAND)).AddressList(0).ToString()
            Catch ex As Exception
                sSERVER = oTABLA_RELOJES.IP(shHAND)
            End Try

            iIP = oTABLA_RELOJES.PUERTO(shHAND)

            Dim eMARCA As mTipos.TiposRelojENUM = oTABLA_RELOJES.TIPO_RELOJ(shHAND)

            If eMARCA = mTipos.TiposRelojENUM.Cotelec Then
                MostrarError("Función no soportada en reloj de esta marca.", "HERRAMIENTAS > CLEARGLOG", "")
                Exit Sub
            End If

            If CZKEM1.Connect_Net(sSERVER, iIP) = False Then
                CZKEM1.GetLastError(iErrorCode)
                MostrarError("No se pudo conectar. Error número " & iErrorCode.ToString, "HERRAMIENTAS > GETGLOG", "")
                Exit Sub
            End If

            CZKEM1.EnableDevice(iMachineNumber, False)

            CZKEM1.Disconnect()
        End If

    End Sub

    ''' <summary>
    ''' Counterpart of the disable handler. It sends only EnableDevice True, which returns a clock
    ''' left disabled by that handler to service.
    ''' </summary>
    Private Sub HerramientasZKEnableDeviceToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HerramientasZKEnableDeviceToolStripMenuItem.Click
        Dim CZKEM1 As New zkemkeeper.CZKEM
        Dim iMachineNumber As Integer = 1 'For Standalone machine, the machine number is usually set as 1 by default
        Dim iErrorCode As Integer
        Dim shHAND As Short
        Dim sSERVER As String
        Dim iIP As Integer

        With frmBuscar_tabla_relojes
            .ShowDialog()

            If .CANCELADO = False Then
                shHAND = .CODIGO
            Else
                shHAND = NULL_I
            End If

            .Dispose()

        End With

        If shHAND <> NULL_I Then
            Try
                sSERVER = System.Net.Dns.GetHostEntry(oTABLA_RELOJES.IP(shHAND)).AddressList(0).ToString()
            Catch ex As Exception
                sSERVER = oTABLA_RELOJES.IP(shHAND)
            End Try

            iIP = oTABLA_RELOJES.PUERTO(shHAND)

            Dim eMARCA As mTipos.TiposRelojENUM = oTABLA_RELOJES.TIPO_RELOJ(shHAND)

            If eMARCA = mTipos.TiposRelojENUM.Cotelec Then
                MostrarError("Función no soportada en reloj de esta marca.", "HERRAMIENTAS > CLEARGLOG", "")
                Exit Sub
            End If

            If CZKEM1.Connect_Net(sSERVER, iIP) = False Then
                CZKEM1.GetLastError(iErrorCode)
                MostrarError("No se pudo conectar. Error número " & iErrorCode.ToString, "HERRAMIENTAS > GETGLOG", "")
                Exit Sub
            End If

            CZKEM1.EnableDevice(iMachineNumber, True)

            CZKEM1.Disconnect()
        End If

    End Sub

    ''' <summary>
    ''' Handles the calendarios menu item, and through CalendariosToolStripButton4 also the toolbar
    ''' button. Both open frmArchivos_convenios as an MDI child.
    ''' </summary>
    Private Sub CalendariosToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles CalendariosToolStripMenuItem2.Click
        With frmArchivos_convenios
            .MdiParent = Me
            .Show()
            .Focus()
        End With
    End Sub

    Private Sub MovimientosJornadasManualesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MovimientosJornadasManualesToolStripMenuItem.Click
        With frmMovimientos_registro_manula_jornadas
            .MdiParent = Me
            .Show()
            .Focus()
        End With
    End Sub

    Private Sub ListadosInformeDeExcepcionesPorFechaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ListadosInformeDeExcepcionesPorFechaToolStripMenuItem.Click
        With frmListados_movimientos_informe_excepciones
            .MdiParent = Me
            .Show()
            .Focus()
        End With
    End Sub

    ''' <summary>
    ''' Moves each calendar's day and shift rows onto every legajo that uses it, then removes the
    ''' calendar tables. All changes go through one transaction that is committed once at the end.
    ''' If any step throws, the commit is skipped, and closing the connection in the Using rolls
    ''' back the pending transaction. SQL Server also rolls back the DROP TABLE and ALTER TABLE
    ''' statements, so the schema stays as it was.
    ''' </summary>
    Private Sub MigrarALaVersiónMaster3ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MigrarALaVersiónMaster3ToolStripMenuItem.Click
        MostrarInformacion("Se va a copiar una gran cantidad de datos... deberá aguardar unos minutos. Cuando el sistema finaliza le informará por pantalla.", "HERRAMIENTAS > MIGRAR MASTER #3")

        ' The information box is modal, so the wait cursor appears only after the user
        ' acknowledges it. The cursor is reset on both the error path and the success path.
        Me.Cursor = Cursors.WaitCursor

        Try
        Using oSQLCONNECTION As New SqlClient.SqlConnection(CADENA_CONEXION_SQLSERVER)
            oSQLCONNECTION.Open()

            Dim oDATATABLE_LEGAJOS As New DataTable

            ' The legajo list, including CODIGO_CALENDARIO, is read into memory before the
            ' transaction starts, through its own connection. The loop depends on it after the
            ' column has been dropped. All legajos are loaded, active or not.
            Using dataAdapter As New SqlClient.SqlDataAdapter("SELECT * FROM TABLA_LEGAJOS", Melrilia_Datos_TP.CADENA_CONEXION_SQLSERVER)
                dataAdapter.Fill(oDATATABLE_LEGAJOS)
            End Using

            ' Every statement from here to the Commit runs in this one transaction. Each command
            ' is given both the connection and the transaction.
            Dim oSQLTRANSACTION As SqlClient.SqlTransaction = oSQLCONNECTION.BeginTransaction()

            '1). grabar en tabla convenios el convenio: Flexibles.

            Dim iCODIGO_CONVENIO_FLEXIBLE As Integer = oTABLA_CONVENIOS.INSERT(oSQLTRANSACTION, "FLEXIBLES", 6, 2, 6, 0, mTipos.TiposHoraFinSemanaENUM.Normales)

            '2). poner a los legajos sin convenio el convenio: Flexibles.


            Using SqlCmd1 As New SqlClient.SqlCommand("UPDATE TABLA_LEGAJOS SET CODIGO_CONVENIO =  @CODIGO_CONVENIO WHERE CODIGO_CONVENIO IS NULL", oSQLTRANSACTION.Connection, oSQLTRANSACTION)
                ' Only legajos whose CODIGO_CONVENIO is NULL get the new FLEXIBLES code; legajos
                ' that already have a convenio keep it. The in-memory table was filled before this
                ' update, so its CODIGO_CONVENIO values are stale. The loop below, however, reads
                ' only LEGAJO and CODIGO_CALENDARIO.
                SqlCmd1.Parameters.AddWithValue("@CODIGO_CONVENIO", iCODIGO_CONVENIO_FLEXIBLE)
                SqlCmd1.ExecuteNonQuery()
            End Using

            '3). Para todo los legajos de la talba legajos grabar el tabla_legajos_jornada con el codigo_calendario de tabla_legajos,
            '     ir a tabla_calendario_jornada con codigo = codigo calendario de tabla legajo. (agregarle el LEGAJO)
            '     Guardar esos registros en la tabla_legajos_jornada.
            '4). Luego ir a tabla_legajos_jornada_turno y grabar con codigo =codigo_calendario ( de tabla legajos),
            '    y seria agregarle tb el campo LEGAJO que esta en tabla_legajos.

            For Each oDATAROW As DataRow In oDATATABLE_LEGAJOS.Rows
                ' Legajos with no calendar get no day or shift rows. On a second run,
                ' CODIGO_CALENDARIO no longer exists in the filled table. Reading it then throws
                ' on the first row, and the Catch reports the error without committing.
                If oDATAROW.Item("CODIGO_CALENDARIO") IsNot DBNull.Value Then
                    ' The legajo's CODIGO_CALENDARIO is the CODIGO to look up in the calendar tables.
                    Dim iCODIGO_CALENDARIO As Integer = CType(oDATAROW.Item("CODIGO_CALENDARIO"), Integer)

                    ' Copies every day row of the legajo's calendar, with the legajo number put in
                    ' place of the calendar code and the audit columns kept. For example, a
                    ' calendar with 365 rows shared by 10 legajos yields 3,650 inserted rows.
                    Using SqlCmd1 As New SqlClient.SqlCommand("INSERT INTO TABLA_LEGAJOS_JORNADAS (LEGAJO, FECHA, CODIGO_HORARIO, DESCRIPCION_HORARIO, F_ALTA, F_MODI, USUARIO) SELECT @LEGAJO, FECHA, CODIGO_HORARIO, DESCRIPCION_HORARIO, F_ALTA, F_MODI, USUARIO FROM TABLA_CALENDARIOS_JORNADAS WHERE CODIGO = @CODIGO", oSQLTRANSACTION.Connection, oSQLTRANSACTION)
                        SqlCmd1.Parameters.AddWithValue("@LEGAJO", oDATAROW.Item("LEGAJO"))
                        SqlCmd1.Parameters.AddWithValue("@CODIGO", iCODIGO_CALENDARIO)
                        SqlCmd1.ExecuteNonQuery()
                    End Using


                    ' Does the same copy for shifts. The source column DESCRIPCION is stored as
                    ' DESCRIPCION_TURNO.
                    Using SqlCmd1 As New SqlClient.SqlCommand("INSERT INTO TABLA_LEGAJOS_JORNADAS_TURNOS (LEGAJO, FECHA, DESCRIPCION_TURNO, HORA_ENTRADA, HORA_INICIA_ENTRADA, HORA_TERMINA_ENTRADA, HORA_SALIDA, HORA_INICIA_SALIDA, HORA_TERMINA_SALIDA, F_ALTA, F_MODI, USUARIO) SELECT @LEGAJO, FECHA, DESCRIPCION, HORA_ENTRADA, HORA_INICIA_ENTRADA, HORA_TERMINA_ENTRADA, HORA_SALIDA, HORA_INICIA_SALIDA, HORA_TERMINA_SALIDA, F_ALTA, F_MODI, USUARIO FROM TABLA_CALENDARIOS_TURNOS WHERE CODIGO = @CODIGO", oSQLTRANSACTION.Connection, oSQLTRANSACTION)
                        SqlCmd1.Parameters.AddWithValue("@LEGAJO", oDATAROW.Item("LEGAJO"))
                        SqlCmd1.Parameters.AddWithValue("@CODIGO", iCODIGO_CALENDARIO)
                        SqlCmd1.ExecuteNonQuery()
                    End Using
                End If
            Next

            '5). borrar las tablas: tabla_calendarios, tabla_calendarios_jornada, tabla_calendarios_turno.
            Using SqlCmd1 As New SqlClient.SqlCommand("DROP TABLE  TABLA_CALENDARIOS", oSQLTRANSACTION.Connection, oSQLTRANSACTION)
                ' The tables are dropped only after the loop, because both INSERT ... SELECT
                ' statements read from them.
                SqlCmd1.ExecuteNonQuery()
            End Using

            Using SqlCmd1 As New SqlClient.SqlCommand("DROP TABLE  TABLA_CALENDARIOS_JORNADAS", oSQLTRANSACTION.Connection, oSQLTRANSACTION)
                SqlCmd1.ExecuteNonQuery()
            End Using

            Using SqlCmd1 As New SqlClient.SqlCommand("DROP TABLE  TABLA_CALENDARIOS_TURNOS", oSQLTRANSACTION.Connection, oSQLTRANSACTION)
                SqlCmd1.ExecuteNonQuery()
            End Using

            '6). de tabla legajos borrar codigo_calendario.
            Using SqlCmd1 As New SqlClient.SqlCommand("ALTER TABLE TABLA_LEGAJOS DROP COLUMN CODIGO_CALENDARIO", oSQLTRANSACTION.Connection, oSQLTRANSACTION)
                ' The column is dropped last. The loop read CODIGO_CALENDARIO from the in-memory
                ' copy, not from the table.
                SqlCmd1.ExecuteNonQuery()
            End Using

            ' This is the single commit point: nothing above is kept unless execution reaches this
            ' line.
            oSQLTRANSACTION.Commit()
        End Using
        Catch ex As Exception
            ' The cursor is restored before the error box, and the method exits, so the success
            ' message is not shown.
            Me.Cursor = Cursors.Default
            MostrarError(ex.Message, "HERRAMIENTAS > MIGRAR MASTER #3", "")
            Exit Sub
        End Try

        Me.Cursor = Cursors.Default

        MostrarInformacion("Proceso concluido.", "HERRAMIENTAS > MIGRAR MASTER #3")
    End Sub

End Class
