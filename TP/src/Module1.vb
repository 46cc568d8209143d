' Starts the desktop application. It picks the working path, loads the local configuration and
' checks the licence. It then makes sure a database server is set and reachable, updates the
' database structure, and refuses to go on when the database version is above 1011. Only then does
' it run frmMenu. A failing step either opens a dialog where the user can correct the settings or
' ends the process with End. The module also holds shared message-box helpers and a key-press
' filter, and checks the licence by a fixed expiry date or by a hardware fingerprint with remote
' renewal and a 90-day grace period.
Imports Melrilia_Datos_TP
Imports Melrilia_Datos_TP.Module1
Imports Fenix_Mensajes_Pantalla

Module Module1

    <STAThread()>
    Public Sub Main()

        Try

            Application.EnableVisualStyles()

            PATH_ARCHIVOS_DE_PROGRAMA = Application.StartupPath

            'Lee el archivo de configuracioin de paths para trabajar con el path definido por el usuario
            DrabeTor.oConfiguracionPATHs.Init()

            ' With more than one configured path the user chooses one. With exactly one, it is
            ' used without asking. An empty list makes Item(0) throw, and the outer handler
            ' reports the exception.
            If DrabeTor.oConfiguracionPATHs.PATHS.Count > 1 Then
                Dim OK_Paths As Boolean
                With frmPaths
                    .ShowDialog()
                    If Not .CANCELADO Then
                        ' Reads the text of the second sub-item of the first selected item, so a
                        ' confirmed dialog is expected to leave one item selected.
                        DrabeTor.oConfiguracionPATHs.PATH_ACTUAL = .lv.SelectedItems(0).SubItems(1).Text 'Esto hace que se tome el PATH_ACTUAL sin necesidad de reiniciar la aplicación
                        OK_Paths = False
                    Else
                        OK_Paths = True
                    End If
                    ' The dialog's properties are read before Dispose, because they are needed
                    ' after it closes.
                    .Dispose()
                End With
                If OK_Paths Then End
            Else
                DrabeTor.oConfiguracionPATHs.PATH_ACTUAL = DrabeTor.oConfiguracionPATHs.PATHS.Item(0)
            End If

            ' Runs after PATH_ACTUAL is assigned, so the local configuration is loaded once the
            ' working path is known.
            DrabeTor.oConfiguracionLocal.Init()

            'Control de la licencia del sistema
            If Not CONTROL_LICENCIA() Then End

            Try

                ' An empty server name means no database is configured yet. The user must set one
                ' in frmBase_datos, and cancelling ends the process.
                If DrabeTor.oConfiguracionLocal.SERVIDOR_SQLSERVER = "" Then
                    MostrarError("No se ha configurado la ubicación de la base de datos " & NOMBRE_BASE_DATOS, "Iniciando aplicacion.", "A continuación establezca la ubicación de la base de datos.")
                    Dim OK_CONFIGURACION_LOCAL As Boolean
                    With frmBase_datos
                        .ShowDialog()
                        OK_CONFIGURACION_LOCAL = Not .cancelado
                        .Dispose()
                    End With
                    If Not OK_CONFIGURACION_LOCAL Then End
                End If

            Catch ex As Exception

                ' Any failure while reading the local configuration ends the process after the
                ' message.
                MostrarExepcion("No se pudo consultar el archivo de configuración local.", "Main()", ex, "Comuníquese con el soporte técnico del Sistema.")
                End

            End Try

            '...............................................................................
            'Seteo los parametros de conexion a la base de datos
            ParametrosConexionBaseDatos(DrabeTor.oConfiguracionLocal.SERVIDOR_SQLSERVER, DrabeTor.oConfiguracionLocal.INSTANCIA_SQLSERVER, DrabeTor.oConfiguracionLocal.LOGIN_NAME_SQLSERVER, DrabeTor.oConfiguracionLocal.PASSWORD_SQLSERVER, DrabeTor.oConfiguracionLocal.NOMBRE_BASE_DATOS)

            'Actualizo la base de datos del sistema, en caso que se puedan realizar acciones estructurales sobre la misma
            Try

                'Version de cambio de base de datos
                VERSION.ACTUALIZA_BASE_DATOS()

            Catch ex As Exception

                'Cuando no puedo conectar con el motor de base de datos, presento el mensaje y la posibilidad de seleccionar el repositorio nuevamente
                MostrarError(ex.Message, "Main", "Siga el siguiente procedimiento para establecer los parámetros de correctos de la base de datos.")
                ' Shows the same database dialog when the structural update throws. Cancelling
                ' ends the process. Accepting goes on to the version check without running the
                ' update again.
                Dim OK_CONFIGURACION_LOCAL As Boolean
                With frmBase_datos
                    .ShowDialog()
                    OK_CONFIGURACION_LOCAL = Not .cancelado
                    .Dispose()
                End With
                If Not OK_CONFIGURACION_LOCAL Then End

            End Try

            'Vacio el USUARIO ya que es la primer entrada al sistema
            USUARIO = ""

            'Comparo la Version del programa con la de la base de datos
            If oVERSION.SELECT_VERSION_DATA_BASE > 1011 Then
                ' The box offers only OK, so the process ends whatever the user does.
                MessageBox.Show("La versión de la base de datos de Sueldos es " & oVERSION.SELECT_VERSION_DATA_BASE & ". Deberá actualizar su Sistema de Sueldos a la versión más reciente para compatibilizar versiones." & vbCrLf & "Desea iniciar la actualización en este momento?", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End
            End If

            'Lanza en inicio de sesión
            Application.Run(frmMenu)

        Catch ex As Exception

            ' Catches anything not handled above. After the message Main returns, which ends the
            ' application.
            MostrarExepcion("Error inesperado. Lea el detalle antes de llamar al servicio técnico.", "Manejador de errores de Main()", ex, "Solicite servicio técnico.")

        End Try

    End Sub

    ''' <summary>
    ''' When sugerencia is empty, the "Sugerencia" section is left out of the text. Both branches
    ''' use the Warning icon and the "ERROR" caption.
    ''' </summary>
    Sub MostrarError(ByVal mensaje As String, ByVal fuente As String, Optional ByVal sugerencia As String = "")

        If sugerencia <> "" Then
            MessageBox.Show(mensaje & vbCrLf & vbCrLf & "Fuente: " & vbCrLf & fuente & vbCrLf & vbCrLf & "Sugerencia:" & vbCrLf & sugerencia, "ERROR", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            MessageBox.Show(mensaje & vbCrLf & vbCrLf & "Fuente: " & vbCrLf & fuente & vbCrLf & vbCrLf, "ERROR", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If

    End Sub

    ''' <summary>
    ''' Same layout as MostrarError, with no suggestion, the Information icon and the "ATENCION"
    ''' caption.
    ''' </summary>
    Sub MostrarInformacion(ByVal mensaje As String, ByVal fuente As String)
        MessageBox.Show(mensaje & vbCrLf & vbCrLf & "Fuente: " & vbCrLf & fuente & vbCrLf & vbCrLf, "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Adds Ex.Message under "Detalles". An empty sugerencia is replaced by a fixed text, so the
    ''' section always appears.
    ''' </summary>
    Sub MostrarExepcion(ByVal mensaje As String, ByVal Fuente As String, ByVal Ex As Exception, ByVal sugerencia As String)

        If sugerencia <> "" Then
            MessageBox.Show(mensaje & vbCrLf & vbCrLf & "Fuente: " & vbCrLf & Fuente & vbCrLf & vbCrLf & "Detalles: " & vbCrLf & Ex.Message & vbCrLf & vbCrLf & "Sugerencia:" & vbCrLf & sugerencia, "EXCEPCION TP", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            MessageBox.Show(mensaje & vbCrLf & vbCrLf & "Fuente: " & vbCrLf & Fuente & vbCrLf & vbCrLf & "Detalles: " & vbCrLf & Ex.Message & vbCrLf & vbCrLf & "Sugerencia:" & vbCrLf & "No hay sugerencias.", "EXCEPCION TP", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    Sub KeyPressed(ByRef e As KeyPressEventArgs, ByVal Tipo As mTipos.KeyPressedEnum)
        ' Enter is swallowed and replaced by a Tab keystroke, which moves focus to the next
        ' control in tab order.
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        Else
            Select Case Tipo
                Case mTipos.KeyPressedEnum.KEY_NUMEROS
                    ' Format(0, ".0") yields the culture's decimal separator followed by 0. Under
                    ' a comma culture it gives ",0", so a typed "." is suppressed and "," is sent
                    ' instead. Under a dot culture the key passes unchanged.
                    If e.KeyChar = "." And Left(Format(0, ".0"), 1) <> "." Then
                        e.Handled = True
                        SendKeys.Send(Left(Format(0, ".0"), 1))
                    End If
                Case mTipos.KeyPressedEnum.KEY_NUMEROS_ENTEROS
                    ' Whole-number fields block only the dot, and every other key passes.
                    If e.KeyChar = "." Then e.Handled = True
                Case mTipos.KeyPressedEnum.KEY_TEXTOS
                    ' Text fields turn each typed character to upper case.
                    e.KeyChar = UCase(e.KeyChar)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Any licence type other than "CONSTANTE" or "FINGERPRINT" leaves the result False, so Main
    ''' ends at the licence check.
    ''' </summary>
    Private Function CONTROL_LICENCIA() As Boolean

        'Control si el sistema está licenciado por constante o por Finderprint
        CONTROL_LICENCIA = False

        If oDatosLicencia.TIPO_CONTOL_LICENCIA = "CONSTANTE" Then
            CONTROL_LICENCIA = CONTROL_LICENCIA_TIPO_CONSTANTE()
        ElseIf oDatosLicencia.TIPO_CONTOL_LICENCIA = "FINGERPRINT" Then
            CONTROL_LICENCIA = CONTROL_LICENCIA_TIPO_FINGERPRINT()
        End If

    End Function

    Private Function CONTROL_LICENCIA_TIPO_CONSTANTE() As Boolean

        'Control de la licencia del sistema por constantes dentro del código
        If Date.Today <= Melrilia_Datos_TP.oDatosLicencia.CONST_FECHA_VENCE_CONSTANTE Then
            CONTROL_LICENCIA_TIPO_CONSTANTE = True
        Else
            oMessageBox.MostrarError("La encia está vencida.", "ERROR", "Contacte de inmediato al soporte del Software pare extender su licencia.", Nothing)
            If Date.Today <= Melrilia_Datos_TP.oDatosLicencia.CONST_FECHA_VENCE_CONSTANTE.AddDays(90) Then
                CONTROL_LICENCIA_TIPO_CONSTANTE = True
            Else
                CONTROL_LICENCIA_TIPO_CONSTANTE = False
            End If
        End If

    End Function

    Private Function CONTROL_LICENCIA_TIPO_FINGERPRINT() As Boolean

        ' Without a subscriber number the fingerprint check fails at once, before any date is
        ' compared.
        If DrabeTor.oConfiguracionLocal.NUMERO_ABONADO = "" Then
            oMessageBox.MostrarError("El parámetro número de abonado no ha sido hallado.", "Control de licencia por Fingerprint de Hardware.", "Comuníquese con el soporte técnico.", Nothing)
            CONTROL_LICENCIA_TIPO_FINGERPRINT = False
            Exit Function
        End If

        'Control si el sistema está licenciado por Fingerprint
        If Date.Today <= oHabilitacionLicenciaUsoRemotaFingerprint.FechaVencidaFingerprint Then
            ' While the fingerprint expiry is still valid, it is copied into the variable expiry,
            ' which the grace check below relies on.
            oDatosLicencia.FECHA_VENCE_LICENCIA_VARIABLE = oHabilitacionLicenciaUsoRemotaFingerprint.FechaVencidaFingerprint
            CONTROL_LICENCIA_TIPO_FINGERPRINT = True
        Else
            ' Tries the automatic remote renewal, then compares the fingerprint expiry again.
            oHabilitacionLicenciaUsoRemotaFingerprint.HbilitacionRemotaAutomatica(10000)
            If Date.Today <= oHabilitacionLicenciaUsoRemotaFingerprint.FechaVencidaFingerprint Then
                oDatosLicencia.FECHA_VENCE_LICENCIA_VARIABLE = oHabilitacionLicenciaUsoRemotaFingerprint.FechaVencidaFingerprint
                CONTROL_LICENCIA_TIPO_FINGERPRINT = True
            Else
                oMessageBox.MostrarError("Licencia vencida.", "Control por Fingerprint de Hardware.", "A continuación siga el asistente para renovar el período de licencia.", Nothing)
                ' The renewal wizard runs. The decision after it rests only on reading
                ' FechaVencidaFingerprint again.
                With frmHabilitacionLicenciaUsoFingerprint
                    .ShowDialog()
                    Dim CANCELADO = .cancelado
                    .Dispose()
                End With
                If Date.Today <= oHabilitacionLicenciaUsoRemotaFingerprint.FechaVencidaFingerprint Then
                    oDatosLicencia.FECHA_VENCE_LICENCIA_VARIABLE = oHabilitacionLicenciaUsoRemotaFingerprint.FechaVencidaFingerprint
                    CONTROL_LICENCIA_TIPO_FINGERPRINT = True
                Else
                    ' Grace is counted from the variable expiry as it stood before this call.
                    ' Example: if it was day D, start-up is allowed up to D+90 and refused from
                    ' D+91.
                    If Date.Today > oDatosLicencia.FECHA_VENCE_LICENCIA_VARIABLE.AddDays(90) Then
                        oMessageBox.MostrarError("El día " & oDatosLicencia.FECHA_VENCE_LICENCIA_VARIABLE & " ha vencido la licencia y ahora venció el período de gracia. Solicite la extensión de la licencia.", "CONTROL LICENCIA", "", Nothing)
                        CONTROL_LICENCIA_TIPO_FINGERPRINT = False
                    Else
                        'Esto se hace para cuando los ecnecedores no responde los ping y el sistema no puede actualizar los datos de licencia
                        oDatosLicencia.FECHA_VENCE_LICENCIA_VARIABLE = oHabilitacionLicenciaUsoRemotaFingerprint.FechaVencidaFingerprint
                        ' Within grace, the variable expiry is overwritten with the fingerprint
                        ' date and start-up proceeds.
                        CONTROL_LICENCIA_TIPO_FINGERPRINT = True
                    End If
                End If
            End If
        End If

    End Function

End Module
