Option Strict On
Imports Melrilia_Datos_TP
''' <summary>
''' Processes one employee for the period FECHA_HORA_DESDE to FECHA_HORA_HASTA. Each step reads what
''' earlier steps left in ds: LeerCalendario fills jornadas and shifts, LeerFichadas uses those
''' shifts, pairing fills worked times, lapsos use worked times and FERIADO, hour totals use lapsos,
''' and the reports use the totals.
''' </summary>
Public Class ClassProcesoFichadasLegajo
    Public m_LEGAJO As String
    Public FECHA_HORA_DESDE As DateTime
    Public FECHA_HORA_HASTA As DateTime
    Public LEGAJO_CODIGO_CALENDARIO As Integer
    Public LEGAJO_DESCRIPCION_CONVENIO As String
    Public LEGAJO_CONTABILIZAR_HORAS_EXTRAS As Boolean
    Public LEGAJO_TIPO_HORARIO As mTipos.TiposHorarioENUM
    Public LEGAJO_DESCRIPCION_TIPO_HORARIO As String
    Public DESCRIPCION_GRUPO As String
    Public LEGAJO_NOMBRE As String
    Public LEGAJO_DESCRIPCION_GRUPO As String
    Public LEGAJO_DESCRIPCION_RELOJ As String
    Public LEGAJO_OBSERVACIONES As String
    Public CALENDARIO_HORAS_NORMALES As Decimal
    Public HORAS_EXTRAS_SIMPLES As Decimal
    Public DESCONTAR_MINUTOS As Int16
    Public TOPE_HORAS_EXTRAS As Decimal
    Public TIPO_HORA_FIN_SEMANA As mTipos.TiposHoraFinSemanaENUM
    ''' <summary>
    ''' Working tables shared by every step. Rows added by one method are read by the next.
    ''' </summary>
    Public ds As New DataSetProcesoFichadasLegajo
    ''' <summary>
    ''' Setting LEGAJO queries the database and loads the employee's descriptive fields.
    ''' </summary>
    Public Property LEGAJO() As String
        Get
            Return m_LEGAJO
        End Get
        Set(ByVal Value As String)
            m_LEGAJO = Value

            Using conLEGAJO As New SqlClient.SqlConnection(CADENA_CONEXION_SQLSERVER)
                conLEGAJO.Open()
                Dim cmd As SqlClient.SqlCommand = New SqlClient.SqlCommand(oTABLA_LEGAJOS.SQL & " WHERE TABLA_LEGAJOS.LEGAJO = @LEGAJO", conLEGAJO)
                cmd.Parameters.AddWithValue("@LEGAJO", m_LEGAJO)
                Dim dr As SqlClient.SqlDataReader

                dr = cmd.ExecuteReader()
                ' Expects the employee row to exist. NOMBRE, DESCRIPCION_GRUPO, OBSERVACIONES and
                ' CONTABILIZAR_HORAS_EXTRAS must not be null, because CStr and CBool raise an
                ' exception on DBNull.
                dr.Read()

                LEGAJO_NOMBRE = (CStr(dr("NOMBRE")))
                LEGAJO_TIPO_HORARIO = CType(dr("TIPO_HORARIO"), mTipos.TiposHorarioENUM)
                LEGAJO_DESCRIPCION_TIPO_HORARIO = oTIPOS_HORARIO.DESCRIPCION(CType(LEGAJO_TIPO_HORARIO, mTipos.TiposHorarioENUM))
                LEGAJO_DESCRIPCION_GRUPO = CStr(dr("DESCRIPCION_GRUPO"))
                LEGAJO_OBSERVACIONES = CStr(dr("OBSERVACIONES"))
                ' With no convenio, the description is set only for flexible employees. Otherwise
                ' it keeps its previous value until LeerCalendario sets it.
                If dr("CODIGO_CONVENIO") IsNot DBNull.Value Then
                    LEGAJO_DESCRIPCION_CONVENIO = CStr(dr("DESCRIPCION_CONVENIO"))
                Else
                    If CType(dr("TIPO_HORARIO"), Byte) = mTipos.TiposHorarioENUM.Flexible Then
                        LEGAJO_DESCRIPCION_CONVENIO = "FLEXIBLE - SIN CONVENIO"
                    End If
                End If
                If dr("CODIGO_RELOJ") IsNot DBNull.Value Then
                    LEGAJO_DESCRIPCION_RELOJ = oTABLA_RELOJES.DESCRIPCION(CType(dr("CODIGO_RELOJ"), Short))
                Else
                    LEGAJO_DESCRIPCION_RELOJ = ""
                End If
                LEGAJO_CONTABILIZAR_HORAS_EXTRAS = CBool(dr("CONTABILIZAR_HORAS_EXTRAS"))
                dr.Read()
                dr.Close()
            End Using
        End Set
    End Property

    ''' <summary>
    ''' Loads the convenio parameters, then the jornadas and shifts for the period. The employee
    ''' must have a convenio row, because its fields are read without a null check.
    ''' </summary>
    Public Sub LeerCalendario()
        Dim con As New SqlClient.SqlConnection
        Dim sql As String
        Dim sql2 As String

        con.ConnectionString = CADENA_CONEXION_SQLSERVER
        con.Open()

        Using cmd As New SqlClient.SqlCommand("SELECT * FROM TABLA_CONVENIOS WHERE CODIGO = " & CStr(oTABLA_LEGAJOS.SELECT_CODIGO_CONVENIO(LEGAJO)), con)
            Dim dr As SqlClient.SqlDataReader

            dr = cmd.ExecuteReader()
            'selecciono valores a utilizar
            dr.Read()

            ' This replaces the description set when LEGAJO was assigned.
            LEGAJO_DESCRIPCION_CONVENIO = CStr(dr("DESCRIPCION"))
            CALENDARIO_HORAS_NORMALES = CDec(dr("HORAS_NORMALES"))
            HORAS_EXTRAS_SIMPLES = CDec(dr("HORAS_EXTRAS_SIMPLES"))
            DESCONTAR_MINUTOS = CType(dr("DESCONTAR_MINUTOS"), Int16)
            TOPE_HORAS_EXTRAS = CDec(dr("TOPE_HORAS_EXTRAS"))
            TIPO_HORA_FIN_SEMANA = CType(dr("TIPO_HORA_FIN_SEMANA"), mTipos.TiposHoraFinSemanaENUM)
            dr.Close()

        End Using

        'obtengo todas las jornadas que corresponden al periodo inciicado y le legajo indicado
        'voy leyendo todas las jornadas una por una
        sql = "SELECT * FROM TABLA_LEGAJOS_JORNADAS WHERE TABLA_LEGAJOS_JORNADAS.LEGAJO = @LEGAJO AND TABLA_LEGAJOS_JORNADAS.FECHA >= '" & Format(FECHA_HORA_DESDE, "yyyyMMdd") & "' AND TABLA_LEGAJOS_JORNADAS.FECHA <= '" & Format(FECHA_HORA_HASTA, "yyyyMMdd") & "' ORDER BY FECHA"

        ' yyyyMMdd literals are read by SQL Server the same way under any language setting. Both
        ' ends of the date range are included.
        Using da As New SqlClient.SqlDataAdapter(sql, CADENA_CONEXION_SQLSERVER)
            da.SelectCommand.Parameters.AddWithValue("@LEGAJO", LEGAJO)
            ' JORNADAS is keyed by FECHA, so there is at most one jornada per date.
            da.Fill(ds.JORNADAS)
        End Using
        ' Shifts must be in HORA_ENTRADA order. ProcesaFichadasFijo walks them alongside
        ' time-ordered punches, and LeerFichadas takes the first and last rows as the bounds of
        ' the punch window.
        sql2 = "SELECT * FROM TABLA_LEGAJOS_JORNADAS_TURNOS WHERE LEGAJO = @LEGAJO AND FECHA >= '" & Format(FECHA_HORA_DESDE, "yyyyMMdd") & "' AND FECHA <= '" & Format(FECHA_HORA_HASTA, "yyyyMMdd") & "' ORDER BY HORA_ENTRADA"
        Using da As New SqlClient.SqlDataAdapter(sql2, CADENA_CONEXION_SQLSERVER)
            da.SelectCommand.Parameters.AddWithValue("@LEGAJO", LEGAJO)
            da.Fill(ds.TURNOS)
        End Using

        con.Close()
    End Sub

    ''' <summary>
    ''' Loads active punches in FECHA_HORA order. Both the pairing and the duplicate check compare
    ''' each punch with the one before it.
    ''' </summary>
    Public Sub LeerFichadas()
        Dim sql As String
        Dim HoraDesde As DateTime
        Dim HoraHasta As DateTime

        'busco hora desde / hasta para buscar fichadas, para eso tomo del primer turno para 
        'la hora_inicia_entrada para el Desde
        'y del ultimo turno la HORA_TERMINA_SALIDA para el Hasta
        If ds.TURNOS.Rows.Count > 0 Then
            ' Fixed schedules read punches from the opening of the first shift's entry window to
            ' the close of the last shift's exit window. Flexible schedules, schedules with no
            ' timetable, and periods with no shifts use the whole period.
            If oTABLA_LEGAJOS.SELECT_TIPO_HORARIO(LEGAJO) <> mTipos.TiposHorarioENUM.Flexible And oTABLA_LEGAJOS.SELECT_TIPO_HORARIO(LEGAJO) <> mTipos.TiposHorarioENUM.SinHorario Then
                HoraDesde = ds.TURNOS(0).HORA_INICIA_ENTRADA
                HoraHasta = ds.TURNOS(ds.TURNOS.Rows.Count - 1).HORA_TERMINA_SALIDA
            Else
                HoraDesde = FECHA_HORA_DESDE
                HoraHasta = FECHA_HORA_HASTA
            End If
        Else
            HoraDesde = FECHA_HORA_DESDE
            HoraHasta = FECHA_HORA_HASTA
        End If

        'traigo todas las fichadas de tipo entrada y salida
        sql = "SELECT * FROM MOVIMIENTOS_FICHADAS" & _
              " WHERE ACTIVO = 1 AND LEGAJO = @LEGAJO AND FECHA_HORA >= @FECHA_HORA_DESDE AND FECHA_HORA <= @FECHA_HORA_HASTA" & _
              " ORDER BY FECHA_HORA"
        'modifique para que traiga 1 dia mas de fichadas
        Using da As New SqlClient.SqlDataAdapter(sql, CADENA_CONEXION_SQLSERVER)
            da.SelectCommand.Parameters.AddWithValue("@LEGAJO", LEGAJO)
            da.SelectCommand.Parameters.AddWithValue("@FECHA_HORA_DESDE", HoraDesde)
            ' One extra day is added to the upper bound so that the exit of a shift crossing
            ' midnight is loaded. If HoraHasta is midnight of the last day, this also covers all
            ' of that day.
            da.SelectCommand.Parameters.AddWithValue("@FECHA_HORA_HASTA", HoraHasta.AddDays(1))
            da.Fill(ds.FICHADAS)
        End Using
    End Sub

    Public Sub ProcesaFichadasFijo()
        Dim dr_Fichadas As DataSetProcesoFichadasLegajo.FICHADASRow = Nothing
        Dim dr_Turnos As TP.DataSetProcesoFichadasLegajo.TURNOSRow
        Dim IndexFichadas As Integer = 0
        Dim IndexTurnos As Integer = 0
        Dim FichadasTotales As Integer = 0
        Dim TurnosTotales As Integer = 0
        Dim drFichada_aux As DataSetProcesoFichadasLegajo.FICHADASRow = Nothing


        FichadasTotales = ds.FICHADAS.Count
        TurnosTotales = ds.TURNOS.Count

        ' Ultimo tipo de fichada analizada desde la ultima fichada 
        Dim UltimoTipoFichada As String = "E"
        ' Walks punches and shifts as two cursors, both sorted by time. UltimoTipoFichada "E"
        ' means the current shift still needs its entry; "S" means its entry is matched and its
        ' exit is pending. Every branch below either consumes a punch or moves to the next shift,
        ' so the loop always ends.
        While True
            If IndexFichadas <= ds.FICHADAS.Count - 1 Then
                dr_Fichadas = ds.FICHADAS(IndexFichadas)
                ' Buscando fichadas duplicadas: pregunta si la fichada de registro actual es una duplicada 
                ' y la salteo para aparearla. Es duplicada si tiene una 
                ' diferencia menor a 30 minutos con la anterior
                If Not drFichada_aux Is Nothing Then
                    ' A punch less than 30 minutes after the last accepted punch is marked as a
                    ' duplicate and skipped. drFichada_aux does not move on a duplicate, so the
                    ' gap is always measured from the last accepted punch. With punches at 08:00,
                    ' 08:20 and 08:40, only 08:20 is a duplicate, because 08:40 is 40 minutes
                    ' after 08:00.
                    If DateDiff(DateInterval.Minute, drFichada_aux.FECHA_HORA, dr_Fichadas.FECHA_HORA) < 30 Then
                        dr_Fichadas.TIPO_APAREO_ACTUAL = mTipos.TiposApareoFichadas.FichadaDuplicada
                        IndexFichadas += 1
                        Continue While
                    End If
                End If
            End If
            ' Aquí controla que los dos contadores sean menores o iguales al total de registros,
            ' si llegan a un valor mayor que alguno de los totales sale.
            '--------------------------------------------------------------------------------------------------
            ' AGREGADO: Controlo que siguan habiendo fichadas para tomar, ya que si no sale del while antes aparea 
            ' todos los turnos con una ùltima fichada que es la anterior a la última    
            If (IndexTurnos + 1 > TurnosTotales) OrElse (IndexFichadas + 1 > FichadasTotales) Then
                Exit While
            End If
            dr_Turnos = ds.TURNOS(IndexTurnos)

            ' Controlo que no sea el turno y la fichada analizadas sean iguales 
            ' para evitar el error de Subscript out of Range
            If IndexFichadas > ds.FICHADAS.Count - 1 Then
                Exit While
            End If

            ' Pregunta si le toca fichadas de entrada 
            If UltimoTipoFichada = "E" And dr_Fichadas.FECHA_HORA >= dr_Turnos.HORA_INICIA_ENTRADA And dr_Fichadas.FECHA_HORA <= dr_Turnos.HORA_TERMINA_ENTRADA Then

                ' The entry window runs from HORA_INICIA_ENTRADA to HORA_TERMINA_ENTRADA, both
                ' ends included. The raw punch is kept here, while HORA_TRABAJADA_DESDE may be
                ' moved to the scheduled entry. With HORA_ENTRADA 08:00 and a tolerance of 10: a
                ' punch at 07:50 or 08:09 counts from 08:00, and a punch at 08:10 counts from
                ' 08:10. An early arrival never adds time before the scheduled entry.
                dr_Turnos.HORA_FICHADA_ENTRADA = dr_Fichadas.FECHA_HORA

                ' Controla si hay tolerancia de llegada, se fijo en el campo TOLERANCIA_ENTRADA de la tabla PARAMETROS 
                ' sino hay tolerancia guarda la hora entrada definida en el turno. 
                ' en caso que esta llegando dentro de la tolerancia para fichar, toma la de turno , sino la fichada real
                If dr_Fichadas.FECHA_HORA <= dr_Turnos.HORA_ENTRADA Then
                    dr_Turnos.HORA_TRABAJADA_DESDE = dr_Turnos.HORA_ENTRADA
                ElseIf DateDiff(DateInterval.Minute, dr_Turnos.HORA_ENTRADA, dr_Fichadas.FECHA_HORA) < oTABLA_PARAMETROS.TOLERANCIA_ENTRADA Then
                    dr_Turnos.HORA_TRABAJADA_DESDE = dr_Turnos.HORA_ENTRADA
                Else
                    dr_Turnos.HORA_TRABAJADA_DESDE = dr_Fichadas.FECHA_HORA
                End If
                dr_Fichadas.FECHA_JORNADA = dr_Turnos.FECHA
                dr_Fichadas.TIPO_FICHADA = mTipos.TiposFichadaENUM.Entrada
                dr_Fichadas.TIPO_APAREO_ACTUAL = mTipos.TiposApareoFichadas.Apareo
                UltimoTipoFichada = "S"
                drFichada_aux = dr_Fichadas
                IndexFichadas += 1


            ElseIf UltimoTipoFichada = "S" And dr_Fichadas.FECHA_HORA >= dr_Turnos.HORA_INICIA_SALIDA And dr_Fichadas.FECHA_HORA <= dr_Turnos.HORA_TERMINA_SALIDA Then
                ' Exit window from HORA_INICIA_SALIDA to HORA_TERMINA_SALIDA, both ends included.
                ' A punch at or after HORA_SALIDA counts as is, so staying late adds worked time.
                ' A punch earlier than HORA_SALIDA is moved to HORA_SALIDA only when it falls
                ' within the tolerance. With HORA_SALIDA 17:00 and a tolerance of 10: 17:30 stays
                ' 17:30, 16:55 becomes 17:00, and 16:45 stays 16:45.
                dr_Turnos.HORA_FICHADA_SALIDA = dr_Fichadas.FECHA_HORA

                ' Controla si hay tolerancia de salida, se fijo en el campo TOLERANCIA_SALIDA de la tabla PARAMETROS 
                ' sino hay tolerancia guarda la hora salida definida en el turno. 
                ' en caso que esta saliendo dentro de la tolerancia para fichar, toma la de turno , sino la fichada real               
                If dr_Turnos.HORA_SALIDA <= dr_Fichadas.FECHA_HORA Then
                    dr_Turnos.HORA_TRABAJADA_HASTA = dr_Fichadas.FECHA_HORA
                ElseIf DateDiff(DateInterval.Minute, dr_Fichadas.FECHA_HORA, dr_Turnos.HORA_SALIDA) < oTABLA_PARAMETROS.TOLERANCIA_SALIDA Then
                    dr_Turnos.HORA_TRABAJADA_HASTA = dr_Turnos.HORA_SALIDA
                Else
                    dr_Turnos.HORA_TRABAJADA_HASTA = dr_Fichadas.FECHA_HORA
                End If

                ' Only a shift with both entry and exit matched becomes Apareo.
                ' EstablecerLapsosTrabajados and CalculaHorasPermanencia use only those shifts.
                dr_Turnos.TIPO_APAREO = mTipos.TiposApareoFichadas.Apareo
                dr_Fichadas.FECHA_JORNADA = dr_Turnos.FECHA
                dr_Fichadas.TIPO_FICHADA = mTipos.TiposFichadaENUM.Salida
                dr_Fichadas.TIPO_APAREO_ACTUAL = mTipos.TiposApareoFichadas.ApareoSalida
                UltimoTipoFichada = "E"
                ' The shift advances only after its exit has been consumed.
                IndexTurnos += 1
                drFichada_aux = dr_Fichadas
                IndexFichadas += 1

            ElseIf UltimoTipoFichada = "E" And dr_Fichadas.FECHA_HORA >= dr_Turnos.HORA_INICIA_SALIDA And dr_Fichadas.FECHA_HORA <= dr_Turnos.HORA_TERMINA_SALIDA Then
                ' Estamos buscando Entrada y encontramos una fichada de salida, la consideramos intermedia
                dr_Fichadas.TIPO_APAREO_ACTUAL = mTipos.TiposApareoFichadas.intermedia
                drFichada_aux = dr_Fichadas
                IndexFichadas += 1
            ElseIf UltimoTipoFichada = "S" And dr_Fichadas.FECHA_HORA >= dr_Turnos.HORA_INICIA_ENTRADA And dr_Fichadas.FECHA_HORA <= dr_Turnos.HORA_TERMINA_ENTRADA Then
                ' A second punch inside the entry window, 30 minutes or more after the matched
                ' entry, is set aside. The first punch stays as the entry.
                dr_Fichadas.TIPO_APAREO_ACTUAL = mTipos.TiposApareoFichadas.intermedia
                drFichada_aux = dr_Fichadas
                IndexFichadas += 1

            ElseIf UltimoTipoFichada = "E" And dr_Fichadas.FECHA_HORA < dr_Turnos.HORA_INICIA_ENTRADA Then
                ' A punch before the entry window opens belongs to no shift.
                dr_Fichadas.TIPO_APAREO_ACTUAL = mTipos.TiposApareoFichadas.intermedia
                drFichada_aux = dr_Fichadas
                IndexFichadas += 1
            ElseIf UltimoTipoFichada = "E" And dr_Fichadas.FECHA_HORA > dr_Turnos.HORA_TERMINA_ENTRADA Then
                ' A punch after the entry window has closed, with no entry matched: the shift is
                ' marked as missing its entry. The same punch is retried against the next shift,
                ' so the punch index does not move.
                dr_Turnos.TIPO_APAREO = mTipos.TiposApareoFichadas.EntradaFalta
                IndexTurnos += 1
            ElseIf UltimoTipoFichada = "S" And dr_Fichadas.FECHA_HORA < dr_Turnos.HORA_INICIA_SALIDA Then
                ' Me llega una fichada que fue ingresada antes del comienzo de la tolerancia de la fichada de salida
                ' no aparecio la fichada de salida original por lo tanto requerire estar dentro del margen para ingresar 
                ' de lo contrario no me esta computando las horas. 
                dr_Fichadas.TIPO_APAREO_ACTUAL = mTipos.TiposApareoFichadas.SalidaAnticipada
                ' A punch before the exit window opens is consumed. The shift keeps its matched
                ' entry and still waits for an exit.
                drFichada_aux = dr_Fichadas
                IndexFichadas += 1

            ElseIf UltimoTipoFichada = "S" And dr_Fichadas.FECHA_HORA > dr_Turnos.HORA_TERMINA_SALIDA Then
                ' Falta la fichada de salida del turno, pasa al turno siguiente con la fichada actual
                dr_Turnos.TIPO_APAREO = mTipos.TiposApareoFichadas.SalidaFalta
                ' The exit window has passed with no exit. The shift keeps the
                ' HORA_TRABAJADA_DESDE set at entry but has no HORA_TRABAJADA_HASTA, which the
                ' reports show as FICHADA IMPAR. The current punch is then tried as the next
                ' shift's entry.
                UltimoTipoFichada = "E"
                ' No incrementa el index de fichadas porque me interesa siempre la fichada actual
                IndexTurnos += 1
            End If
        End While

        ' Una vez terminados los turnos y alguna fichada quedaría sobrando
        ' Salgo habiendo terminado los turnos, pero puede sobrar fichadas que por tipo no pude utilizar,
        ' la menor que el menor turno o mayor que el mayor turno. Todas estas son intermedias, aunque 
        ' se hayan utilizado como tales cuando analizaban turnos que no existieron o que no están en el rango.
        '-------------------------------------------------------------------------------------------------------
        ' 13/03/2008
        ' Fichadas Intermedias: Controla si al salir hay sobrantes, esas fichadas se guardan como intermedias
        ' (no sirvieron para ninguna entrada o salida)
        If IndexFichadas + 1 <= FichadasTotales Then
            ' Punches left after the shifts ran out follow the same 30-minute duplicate rule.
            ' Every other leftover punch is stored as intermedia.
            Do
                ' Aquí se controla cuando el ultimo turno pasó, la funcion saldría
                ' sin haber analizado del todo, entonces se cierra el ciclo hasta que se acaben todas.
                If IndexFichadas <= ds.FICHADAS.Count - 1 Then
                    dr_Fichadas = ds.FICHADAS(IndexFichadas)
                    If Not drFichada_aux Is Nothing Then
                        If DateDiff(DateInterval.Minute, drFichada_aux.FECHA_HORA, dr_Fichadas.FECHA_HORA) < 30 Then
                            dr_Fichadas.TIPO_APAREO_ACTUAL = mTipos.TiposApareoFichadas.FichadaDuplicada
                            IndexFichadas += 1
                            Continue Do
                        End If
                    End If
                End If

                If IndexFichadas <= FichadasTotales - 1 Then
                    dr_Fichadas = ds.FICHADAS(IndexFichadas)
                    dr_Fichadas.TIPO_APAREO_ACTUAL = mTipos.TiposApareoFichadas.intermedia
                    drFichada_aux = dr_Fichadas
                    IndexFichadas += 1
                Else
                    Exit Do
                End If
            Loop While True
        End If

        ' En caso que salga con sobrantes de turnos (no tenia fichadas que llegaran al turno) 
        ' Marca como falta todos los sobrantes de turnos que hayan quedado. 
        If IndexTurnos + 1 <= TurnosTotales Then
            ' Existen turnos que no tienen fichadas posibles
            While True
                ' Aqui controla que queden turnos a analizar
                If IndexTurnos <= ds.TURNOS.Count - 1 Then
                    ' This includes a shift whose entry was already matched when the punches ran
                    ' out. It is marked EntradaFalta but keeps its HORA_TRABAJADA_DESDE.
                    dr_Turnos = ds.TURNOS(IndexTurnos)
                    dr_Turnos.TIPO_APAREO = mTipos.TiposApareoFichadas.EntradaFalta
                    IndexTurnos += 1
                Else
                    Exit While
                End If
            End While
        End If

    End Sub

    ''' <summary>
    ''' PARAMETRO_TIPO_ALGORITMO_FLEXIBLE selects the pairing method. Both methods add FLEXIBLE
    ''' shifts, and jornadas where missing, to ds.
    ''' </summary>
    Public Sub ProcesaFichadasFlexible()
        If PARAMETRO_TIPO_ALGORITMO_FLEXIBLE = mTipos.TiposAlgoritmosFlexibleENUM.Manual Then
            ProcesaFichadasHorarioFlexibleManual()
        Else
            ProcesaFichadasHorarioFlexibleInteligente()
        End If
    End Sub

    ''' <summary>
    ''' Works only on punches already left as intermedia. It needs TIPO_APAREO_ACTUAL set on every
    ''' row beforehand.
    ''' </summary>
    Private Sub ProcesaFichadasHorarioFlexibleManual()
        Dim dr_Fichadas As DataSetProcesoFichadasLegajo.FICHADASRow = Nothing
        Dim IndexFichadas As Integer = 0

        Dim UltimoTipoFichada As String = "E"
        Dim dr_Fichadas_Entrada As DataSetProcesoFichadasLegajo.FICHADASRow = Nothing
        Dim drFichada_aux As DataSetProcesoFichadasLegajo.FICHADASRow = Nothing

        While True
            If IndexFichadas <= ds.FICHADAS.Count - 1 Then
                dr_Fichadas = ds.FICHADAS(IndexFichadas)

                ' Solo se procesan las fichadas intermedias.
                ' Buscando fichadas duplicadas: pregunta si la fichada de registro actual es una duplicada 
                ' y la salteo para aparearla. Es duplicada si tiene una 
                ' diferencia menor a 30 minutos con la anterior
                If dr_Fichadas.TIPO_APAREO_ACTUAL = mTipos.TiposApareoFichadas.intermedia Then
                    If Not drFichada_aux Is Nothing AndAlso DateDiff(DateInterval.Minute, drFichada_aux.FECHA_HORA, dr_Fichadas.FECHA_HORA) < 30 Then
                        dr_Fichadas.TIPO_APAREO_ACTUAL = mTipos.TiposApareoFichadas.FichadaDuplicada
                        IndexFichadas += 1
                        Continue While
                    End If
                Else
                    ' Punches already classified, for example as Apareo, are left untouched. They
                    ' do not become the reference for the duplicate rule.
                    IndexFichadas += 1
                    Continue While
                End If
            End If

            If IndexFichadas > ds.FICHADAS.Count - 1 Then
                Exit While
            End If

            ' Pairs by the TIPO_FICHADA recorded for each punch. The first entry opens a pair, and
            ' a later entry while one is open does not replace it.
            If UltimoTipoFichada = "E" And dr_Fichadas.TIPO_FICHADA = mTipos.TiposFichadaENUM.Entrada Then
                ' La primera entrada es la que cuenta
                dr_Fichadas_Entrada = dr_Fichadas
                ' In this method a paired entry is stored as EntradaFalta and a paired exit as
                ' SalidaFalta. The entry gets its code as soon as it opens.
                dr_Fichadas.TIPO_APAREO_ACTUAL = mTipos.TiposApareoFichadas.EntradaFalta
                UltimoTipoFichada = "S"
            ElseIf UltimoTipoFichada = "S" And dr_Fichadas.TIPO_FICHADA = mTipos.TiposFichadaENUM.Salida And DateDiff(DateInterval.Hour, dr_Fichadas_Entrada.FECHA_HORA, dr_Fichadas.FECHA_HORA) <= 16 Then
                Dim dr_Turnos As DataSetProcesoFichadasLegajo.TURNOSRow
                dr_Turnos = ds.TURNOS.NewTURNOSRow
                dr_Turnos.TIPO_HORARIO = "FLEXIBLE"
                dr_Turnos.FECHA = dr_Fichadas_Entrada.FECHA_HORA.Date
                dr_Turnos.HORA_ENTRADA = dr_Fichadas_Entrada.FECHA_HORA
                dr_Turnos.HORA_SALIDA = dr_Fichadas.FECHA_HORA
                dr_Turnos.HORA_FICHADA_ENTRADA = dr_Fichadas_Entrada.FECHA_HORA
                dr_Turnos.HORA_FICHADA_SALIDA = dr_Fichadas.FECHA_HORA
                dr_Turnos.HORA_TRABAJADA_DESDE = dr_Fichadas_Entrada.FECHA_HORA
                dr_Turnos.HORA_TRABAJADA_HASTA = dr_Fichadas.FECHA_HORA
                dr_Turnos.TIPO_APAREO = mTipos.TiposApareoFichadas.Apareo
                ds.TURNOS.AddTURNOSRow(dr_Turnos)

                ' JORNADAS is keyed by FECHA, so a second pair on the same day reuses the existing
                ' jornada.
                If ds.JORNADAS.FindByFECHA(dr_Turnos.FECHA) Is Nothing Then
                    ' Si no encontro la jornada primero, la agrega
                    Dim dr_Jornada As DataSetProcesoFichadasLegajo.JORNADASRow
                    dr_Jornada = ds.JORNADAS.NewJORNADASRow
                    dr_Jornada.DESCRIPCION_HORARIO = "FLEXIBLE"
                    dr_Jornada.FECHA = dr_Fichadas_Entrada.FECHA_HORA.Date
                    ds.JORNADAS.AddJORNADASRow(dr_Jornada)
                End If

                UltimoTipoFichada = "E"
                dr_Fichadas_Entrada.TIPO_APAREO_ACTUAL = mTipos.TiposApareoFichadas.EntradaFalta
                dr_Fichadas_Entrada.FECHA_JORNADA = dr_Turnos.FECHA
                dr_Fichadas.FECHA_JORNADA = dr_Turnos.FECHA
                dr_Fichadas.TIPO_APAREO_ACTUAL = mTipos.TiposApareoFichadas.SalidaFalta
            ElseIf UltimoTipoFichada = "S" And dr_Fichadas.TIPO_FICHADA = mTipos.TiposFichadaENUM.Salida And DateDiff(DateInterval.Hour, dr_Fichadas_Entrada.FECHA_HORA, dr_Fichadas.FECHA_HORA) > 16 Then
                ' Busca proxima salida
                dr_Fichadas.TIPO_APAREO_ACTUAL = mTipos.TiposApareoFichadas.SalidaActiva
            ElseIf UltimoTipoFichada = "E" And dr_Fichadas.TIPO_FICHADA = mTipos.TiposFichadaENUM.Salida Then
                ' This is an exit with no open entry.
                dr_Fichadas.TIPO_APAREO_ACTUAL = mTipos.TiposApareoFichadas.EntradaSinApareo
            ElseIf UltimoTipoFichada = "S" And dr_Fichadas.TIPO_FICHADA = mTipos.TiposFichadaENUM.Entrada Then
                ' Busca proximo fin 
                dr_Fichadas.TIPO_APAREO_ACTUAL = mTipos.TiposApareoFichadas.SalidaActiva
            ElseIf dr_Fichadas.TIPO_FICHADA = mTipos.TiposFichadaENUM.SinDeterminar Then
                ' A punch whose type was not determined is only flagged. It does not open or close
                ' a pair.
                dr_Fichadas.TIPO_APAREO_ACTUAL = mTipos.TiposApareoFichadas.PendienteDeterminacion
            End If

            ' Every examined punch becomes the reference for the next duplicate check, whatever
            ' its outcome.
            drFichada_aux = dr_Fichadas
            IndexFichadas += 1
        End While
    End Sub

    ''' <summary>
    ''' Ignores TIPO_FICHADA. It takes the first unclassified or intermedia punch as the entry and
    ''' the next one within 13 hours as the exit.
    ''' </summary>
    Private Sub ProcesaFichadasHorarioFlexibleInteligente()
        Dim dr_Fichadas As DataSetProcesoFichadasLegajo.FICHADASRow = Nothing
        Dim IndexFichadas As Integer = 0

        Dim UltimoTipoFichada As String = "E"
        Dim drFichada_Entrada As DataSetProcesoFichadasLegajo.FICHADASRow = Nothing
        Dim drFichada_aux As DataSetProcesoFichadasLegajo.FICHADASRow = Nothing
        Dim dr_Turnos As DataSetProcesoFichadasLegajo.TURNOSRow = Nothing

        While True
            If IndexFichadas <= ds.FICHADAS.Count - 1 Then
                dr_Fichadas = ds.FICHADAS(IndexFichadas)

                ' Solo se procesan las fichadas intermedias o sin tipo de apareo
                If dr_Fichadas.IsTIPO_APAREO_ACTUALNull() OrElse dr_Fichadas.TIPO_APAREO_ACTUAL = mTipos.TiposApareoFichadas.intermedia Then
                    ' Buscando fichadas duplicadas: pregunta si la fichada de registro actual es una duplicada 
                    ' y la salteo para aparearla. Es duplicada si tiene una 
                    ' diferencia menor a 30 minutos con la anterior
                    If Not drFichada_aux Is Nothing AndAlso DateDiff(DateInterval.Minute, drFichada_aux.FECHA_HORA, dr_Fichadas.FECHA_HORA) < 30 Then
                        dr_Fichadas.TIPO_APAREO_ACTUAL = mTipos.TiposApareoFichadas.FichadaDuplicada
                        IndexFichadas += 1
                        Continue While
                    End If
                Else
                    IndexFichadas += 1
                    Continue While
                End If
            End If

            If IndexFichadas > ds.FICHADAS.Count - 1 Then
                Exit While
            End If

            ' The shift is created as soon as an entry is taken, marked SalidaFalta. It only
            ' becomes Apareo when an exit arrives, so an entry followed by nothing stays as a
            ' shift with no exit, and the reports show it as FICHADA IMPAR.
            If UltimoTipoFichada = "E" Then
                ' La primera fichada se toma como entrada
                ' y crea el turno
                drFichada_Entrada = dr_Fichadas
                dr_Fichadas.TIPO_APAREO_ACTUAL = mTipos.TiposApareoFichadas.EntradaFalta
                ' Agrega el turno a la tabla de turnos.
                dr_Turnos = ds.TURNOS.NewTURNOSRow
                dr_Turnos.TIPO_HORARIO = "FLEXIBLE"
                dr_Turnos.FECHA = drFichada_Entrada.FECHA_HORA.Date
                dr_Turnos.HORA_ENTRADA = drFichada_Entrada.FECHA_HORA
                dr_Turnos.HORA_FICHADA_ENTRADA = drFichada_Entrada.FECHA_HORA
                dr_Turnos.HORA_TRABAJADA_DESDE = drFichada_Entrada.FECHA_HORA
                dr_Turnos.TIPO_APAREO = mTipos.TiposApareoFichadas.SalidaFalta
                ds.TURNOS.AddTURNOSRow(dr_Turnos)

                If ds.JORNADAS.FindByFECHA(dr_Turnos.FECHA) Is Nothing Then
                    ' Si no encontro la jornada primero, la agrega
                    Dim dr_Jornada As DataSetProcesoFichadasLegajo.JORNADASRow
                    dr_Jornada = ds.JORNADAS.NewJORNADASRow
                    dr_Jornada.TIPO_HORARIO = mTipos.TiposHorarioENUM.Flexible
                    dr_Jornada.DESCRIPCION_HORARIO = "FLEXIBLE"
                    dr_Jornada.FECHA = drFichada_Entrada.FECHA_HORA.Date
                    ds.JORNADAS.AddJORNADASRow(dr_Jornada)
                End If
                UltimoTipoFichada = "S"
                drFichada_aux = dr_Fichadas
                IndexFichadas += 1

            ElseIf UltimoTipoFichada = "S" And DateDiff(DateInterval.Hour, drFichada_Entrada.FECHA_HORA, dr_Fichadas.FECHA_HORA) <= 13 Then
                ' Siempre guarda como salida, porque la entrada es la primera fichada
                dr_Turnos.HORA_SALIDA = dr_Fichadas.FECHA_HORA
                ' An entry at 22:00 with the next punch at 10:30 on the following day is 12.5
                ' hours, so it closes the shift dated on the entry's day. A next punch at 12:00
                ' would be 14 hours and starts a new pair instead.
                dr_Turnos.HORA_FICHADA_SALIDA = dr_Fichadas.FECHA_HORA
                dr_Turnos.HORA_TRABAJADA_HASTA = dr_Fichadas.FECHA_HORA
                dr_Turnos.TIPO_APAREO = mTipos.TiposApareoFichadas.Apareo
                UltimoTipoFichada = "E"
                drFichada_Entrada.TIPO_APAREO_ACTUAL = mTipos.TiposApareoFichadas.EntradaFalta
                drFichada_Entrada.FECHA_JORNADA = dr_Turnos.FECHA
                dr_Fichadas.FECHA_JORNADA = dr_Turnos.FECHA
                dr_Fichadas.TIPO_APAREO_ACTUAL = mTipos.TiposApareoFichadas.SalidaFalta
                drFichada_aux = dr_Fichadas
                IndexFichadas += 1

            ElseIf UltimoTipoFichada = "S" And DateDiff(DateInterval.Hour, drFichada_Entrada.FECHA_HORA, dr_Fichadas.FECHA_HORA) > 13 Then
                ' Si la fichada de salida supera las 13 horas no actualiza ningún valor,
                ' el turno queda sin salida y la fichada actual se analiza como entrada
                dr_Turnos.TIPO_APAREO = mTipos.TiposApareoFichadas.SalidaFalta
                ' The punch is neither consumed nor made the duplicate reference, so the next pass
                ' takes it as a new entry. It cannot count as a duplicate, because it is more than
                ' 13 hours after the previous entry.
                UltimoTipoFichada = "E"
            Else
                System.Diagnostics.Debugger.Break()
            End If
        End While
    End Sub

    ''' <summary>
    ''' Marks only jornadas that already exist. A licence on a date without a jornada adds nothing.
    ''' </summary>
    Public Sub LeerLicenciasFijos()
        Dim codigo As Int16

        Using conLicenciasFijos As New SqlClient.SqlConnection(CADENA_CONEXION_SQLSERVER)
            conLicenciasFijos.Open()
            ' Busca si hay licencia para el legajo la fecha actual y si la hay 
            'marca todas las jornadas que la tengan

            For i As Integer = 0 To (ds.JORNADAS.Count - 1) Step 1
                Dim drJornada As DataSetProcesoFichadasLegajo.JORNADASRow = ds.JORNADAS(i)
                'agrego esta verificacion ya que para todos existe la fecha 31/12/2999 y
                'en estos casos traia problemas
                If oMOVIMIENTOS_LICENCIAS.EXISTE(LEGAJO, drJornada.FECHA) Then
                    codigo = oMOVIMIENTOS_LICENCIAS.SELECT_CODIGO(LEGAJO, drJornada.FECHA)
                    drJornada.DESCRIPCION_HORARIO = "LICENCIA"
                    drJornada.CODIGO_LICENCIA = codigo
                    drJornada.OBSERVACIONES_LICENCIA = oTABLA_LICENCIAS.SELECT_DESCRIPCION(codigo)
                End If
            Next
        End Using

    End Sub

    ''' <summary>
    ''' Checks every calendar day in the period and creates the jornada when a licence exists and
    ''' the jornada does not.
    ''' </summary>
    Public Sub LeerLicenciasFlexibles()
        Dim codigo As Int16

        Using conLicenciasFlexibles As New SqlClient.SqlConnection(CADENA_CONEXION_SQLSERVER)
            conLicenciasFlexibles.Open()
            'busca las licencias que hay entre la fecha desde y la fecha hasta 
            'si existe licencia en alguna fecha la agrega entre los que tengan licencia
            Dim dias As Integer = CInt(DateDiff(DateInterval.Day, FECHA_HORA_DESDE, FECHA_HORA_HASTA))
            For i As Integer = 0 To dias Step 1
                ' DateSerial rolls a day number beyond the month into the next month, so 28
                ' January plus 5 gives day 33, which is 2 February. From the 1st to the 31st, dias
                ' is 30, and the loop covers 31 dates.
                Dim fecha As Date = DateSerial(FECHA_HORA_DESDE.Year, FECHA_HORA_DESDE.Month, FECHA_HORA_DESDE.Day + i)
                'agrego esta verificacion ya que para todos existe la fecha 31/12/2999 y
                'en estos casos traia problemas
                If oMOVIMIENTOS_LICENCIAS.EXISTE(LEGAJO, fecha) Then
                    Dim drJornada As DataSetProcesoFichadasLegajo.JORNADASRow
                    ' Revisa si ya existe la jornada y sino la crea
                    drJornada = Me.ds.JORNADAS.FindByFECHA(fecha)
                    If drJornada Is Nothing Then
                        drJornada = Me.ds.JORNADAS.NewJORNADASRow
                        drJornada.FECHA = fecha
                        Me.ds.JORNADAS.AddJORNADASRow(drJornada)
                    End If
                    codigo = oMOVIMIENTOS_LICENCIAS.SELECT_CODIGO(LEGAJO, fecha)
                    drJornada.DESCRIPCION_HORARIO = "LICENCIA"
                    drJornada.CODIGO_LICENCIA = codigo
                    drJornada.OBSERVACIONES_LICENCIA = oTABLA_LICENCIAS.SELECT_DESCRIPCION(codigo)
                End If
            Next
        End Using

    End Sub

    ''' <summary>
    ''' Sets FERIADO on every jornada present at call time, so later steps can read it without a
    ''' null check. Rows added afterwards are not covered here.
    ''' </summary>
    Public Sub LeerFeriados()
        Using conFERIADOS As New SqlClient.SqlConnection(CADENA_CONEXION_SQLSERVER)
            conFERIADOS.Open()
            For i As Integer = 0 To (ds.JORNADAS.Rows.Count - 1) Step 1
                Dim drJORNADA As DataSetProcesoFichadasLegajo.JORNADASRow = ds.JORNADAS(i)
                If oMOVIMIENTOS_FERIADOS.EXISTE(drJORNADA.FECHA) Then
                    ' Controla de existe el feriado, pregunta primero por el sexo
                    If oTABLA_LEGAJOS.SELECT_TIPO_SEXO(LEGAJO) = mTipos.TiposSexoENUM.Masculino Then
                        If oMOVIMIENTOS_FERIADOS.SELECT_MASCULINO(drJORNADA.FECHA) = True Then
                            ' Si es feriado actualiza la tabla y la variable que utiliza para visualizarlo 
                            drJORNADA.FERIADO = True
                        Else
                            ' Controla si es feriado para el sexo, sino lo marca como falso
                            drJORNADA.FERIADO = False
                        End If
                    Else
                        If oMOVIMIENTOS_FERIADOS.SELECT_FEMENINO(drJORNADA.FECHA) = True Then
                            ' Si es feriado actualiza la tabla y la variable que utiliza para visualizarlo 
                            drJORNADA.FERIADO = True
                        Else
                            ' Controla si es feriado para el sexo, sino lo marca como falso
                            drJORNADA.FERIADO = False
                        End If
                    End If
                Else
                    ' Controla si existe un feriado, sino lo marca como falso
                    drJORNADA.FERIADO = False
                End If
            Next

        End Using
    End Sub

    ''' <summary>
    ''' Builds JORNADAS_LAPSOS_TRABAJADOS from paired shifts. It needs a jornada for every shift
    ''' date and needs FERIADO already set on it, so it runs after LeerFeriados.
    ''' </summary>
    Public Sub EstablecerLapsosTrabajados()
        For i As Integer = 0 To ds.TURNOS.Rows.Count - 1 Step 1
            Dim drTurnos As DataSetProcesoFichadasLegajo.TURNOSRow = ds.TURNOS(i)
            Dim drJornadas As DataSetProcesoFichadasLegajo.JORNADASRow = ds.JORNADAS.FindByFECHA(drTurnos.FECHA)
            If drTurnos.TIPO_APAREO = mTipos.TiposApareoFichadas.Apareo Then
                ' Graba los lapsos para los que tienen fichadas 
                'viene hora hora inicia y termina con fechas y horas pero a veces la fecha no es la misma
                For k As Int32 = 0 To CInt(DateDiff(DateInterval.Day, drTurnos.HORA_TRABAJADA_DESDE.Date, drTurnos.HORA_TRABAJADA_HASTA.Date)) Step 1
                    Dim FechaActual As DateTime = drTurnos.HORA_TRABAJADA_DESDE.Date.AddDays(k)
                    ' Relies on TiposDiaSemanaENUM sharing DayOfWeek numbering, because the raw
                    ' value is stored in DIA and later compared with 0 and 6.
                    Dim DiaSemanaActual As mTipos.TiposDiaSemanaENUM = CType(FechaActual.DayOfWeek, mTipos.TiposDiaSemanaENUM)
                    ' Arma intervalos de inicio y final por fecha, inicialmente pasan a 00:00 asi calcula dentro de 1 dia. 
                    Dim FechaDesde As DateTime
                    If drTurnos.HORA_TRABAJADA_DESDE.Date = FechaActual Then
                        FechaDesde = drTurnos.HORA_TRABAJADA_DESDE
                    Else
                        FechaDesde = FechaActual
                    End If
                    Dim FechaHasta As DateTime
                    If drTurnos.HORA_TRABAJADA_HASTA.Date = FechaActual Then
                        FechaHasta = drTurnos.HORA_TRABAJADA_HASTA
                    Else
                        ' A piece that runs to the end of the day is closed at the next midnight.
                        ' A shift ending exactly at midnight yields a zero-length piece on the
                        ' next day, which adds no hours.
                        FechaHasta = FechaActual.AddDays(1)
                    End If

                    ' Sunday to Friday: midnight to PARAMETRO_HORA_NOCHE_TERMINA is
                    ' HoraExtraDobre, then up to PARAMETRO_HORA_NOCHE_COMIENZA is HoraExtraSimple,
                    ' then up to midnight is HoraExtraDobre again. Both parameters are minutes
                    ' after midnight. With 360 and 1260, a Tuesday 20:00 to 02:00 shift gives
                    ' 20:00–21:00 simple, 21:00–24:00 double, and 00:00–02:00 double on Wednesday.
                    Select Case DiaSemanaActual
                        Case mTipos.TiposDiaSemanaENUM.Domingo, mTipos.TiposDiaSemanaENUM.Lunes, mTipos.TiposDiaSemanaENUM.Martes, mTipos.TiposDiaSemanaENUM.Miercoles, mTipos.TiposDiaSemanaENUM.Jueves, mTipos.TiposDiaSemanaENUM.Viernes
                            Dim cotaTope_Noche As DateTime = FechaActual.AddMinutes(PARAMETRO_HORA_NOCHE_TERMINA)
                            Dim ctaTopeSemanaComienza As DateTime = FechaActual.AddMinutes(PARAMETRO_HORA_NOCHE_COMIENZA)

                            Dim cotaTope_Fin_Semana As DateTime = FechaActual.AddDays(1)
                            ' FechaDesde de la jornada dentro de la fecha actual 
                            Dim HoraJornada As DateTime = FechaDesde
                            Dim HoraJornadaFin As DateTime

                            ' Si la fecha desde de la jornada es menor que la cota máxima del turno nocturno, 
                            ' guarda la fraccion de fecha inicial y la final con los topes de contabilización de 
                            ' horas nocturnas para tener en cuenta el cambio de tasa 

                            If HoraJornada < cotaTope_Noche Then
                                ' Se fija que fecha Hasta es el minimo entre FechaHasta y cotaTope_Noche,
                                ' esto se hace para tener un fecha hasta de referencia y 
                                ' evitar columnas nuevas que cuenten los tramos.
                                Dim HoraJornadaInicio As DateTime
                                HoraJornadaInicio = HoraJornada
                                If FechaHasta <= cotaTope_Noche Then
                                    HoraJornadaFin = FechaHasta
                                Else
                                    HoraJornadaFin = cotaTope_Noche
                                End If

                                Dim drLapsos As DataSetProcesoFichadasLegajo.JORNADAS_LAPSOS_TRABAJADOSRow = ds.JORNADAS_LAPSOS_TRABAJADOS.NewJORNADAS_LAPSOS_TRABAJADOSRow
                                ' Every piece is dated with the shift's FECHA, so all of it is
                                ' totalled on the jornada where the shift began. DIA and the bands
                                ' follow the actual calendar day, and FERIADO comes from the
                                ' shift's jornada.
                                drLapsos.FECHA = drTurnos.FECHA
                                drLapsos.DIA = CByte(DiaSemanaActual)
                                drLapsos.FERIADO = drJornadas.FERIADO
                                drLapsos.TIPO_LAPSO = mTipos.TiposLapsoTrabajadoENUM.HoraExtraDobre
                                drLapsos.HORA_COMIENZA = HoraJornadaInicio
                                drLapsos.HORA_TERMINA = HoraJornadaFin
                                Me.ds.JORNADAS_LAPSOS_TRABAJADOS.AddJORNADAS_LAPSOS_TRABAJADOSRow(drLapsos)
                                ' Guarda el valor hasta conde llego con el hasta para proximo recorrido 
                                HoraJornada = HoraJornadaFin
                            End If
                            ' Si supero la mitad de la noche, la siguiente fraccion es hasta el maximo de la semana en el dia.
                            ' Revisa que la fecha Hasta sea mayor que la ultima fecha, al esti bien
                            ' asegura no haberse cambiado el valor y que sea menor a la cota maxima de el dia.
                            If HoraJornada < FechaHasta And HoraJornada < ctaTopeSemanaComienza Then
                                Dim HoraJornadaInicio As DateTime
                                HoraJornadaInicio = HoraJornada
                                If FechaHasta < ctaTopeSemanaComienza Then
                                    HoraJornadaFin = FechaHasta
                                Else
                                    HoraJornadaFin = ctaTopeSemanaComienza
                                End If
                                Dim drLapsos As DataSetProcesoFichadasLegajo.JORNADAS_LAPSOS_TRABAJADOSRow = ds.JORNADAS_LAPSOS_TRABAJADOS.NewJORNADAS_LAPSOS_TRABAJADOSRow
                                drLapsos.FECHA = drTurnos.FECHA
                                drLapsos.DIA = CByte(DiaSemanaActual)
                                drLapsos.FERIADO = drJornadas.FERIADO
                                drLapsos.TIPO_LAPSO = mTipos.TiposLapsoTrabajadoENUM.HoraExtraSimple
                                drLapsos.HORA_COMIENZA = HoraJornadaInicio
                                drLapsos.HORA_TERMINA = HoraJornadaFin
                                Me.ds.JORNADAS_LAPSOS_TRABAJADOS.AddJORNADAS_LAPSOS_TRABAJADOSRow(drLapsos)
                                ' Guarda el valor hasta conde llego con el hasta para proximo recorrido 
                                HoraJornada = HoraJornadaFin
                            End If

                            If HoraJornada < FechaHasta And HoraJornada < cotaTope_Fin_Semana Then
                                Dim HoraJornadaInicio As DateTime
                                HoraJornadaInicio = HoraJornada
                                If FechaHasta <= cotaTope_Fin_Semana Then
                                    HoraJornadaFin = FechaHasta
                                Else
                                    HoraJornadaFin = cotaTope_Fin_Semana
                                End If

                                Dim drLapsos As DataSetProcesoFichadasLegajo.JORNADAS_LAPSOS_TRABAJADOSRow = ds.JORNADAS_LAPSOS_TRABAJADOS.NewJORNADAS_LAPSOS_TRABAJADOSRow
                                drLapsos.FECHA = drTurnos.FECHA
                                drLapsos.DIA = CByte(DiaSemanaActual)
                                drLapsos.FERIADO = drJornadas.FERIADO
                                drLapsos.TIPO_LAPSO = mTipos.TiposLapsoTrabajadoENUM.HoraExtraDobre
                                drLapsos.HORA_COMIENZA = HoraJornadaInicio
                                drLapsos.HORA_TERMINA = HoraJornadaFin
                                Me.ds.JORNADAS_LAPSOS_TRABAJADOS.AddJORNADAS_LAPSOS_TRABAJADOSRow(drLapsos)
                            End If
                        ' Saturday: the early band is Noche, then HoraExtraSimpleSabado until
                        ' PARAMETRO_HORA_SABADO_DESCANSO_COMIENZA, then HoraExtraDobreSabado until
                        ' midnight.
                        Case mTipos.TiposDiaSemanaENUM.Sabado
                            'AGREGADO22.11.2012
                            Dim cotaTope_Noche As DateTime = FechaActual.AddMinutes(PARAMETRO_HORA_NOCHE_TERMINA)
                            Dim ctaTopeSemanaComienza As DateTime = FechaActual.AddMinutes(PARAMETRO_HORA_SABADO_DESCANSO_COMIENZA)
                            Dim cotaTope_Fin_Semana As DateTime = FechaActual.AddDays(1)
                            ' FechaInicial de la jornada dentro de la fecha actual 
                            Dim HoraJornada As DateTime = FechaDesde
                            ' Si la fecha desde de la jornada es menor que la cota máxima del turno nocturno, 
                            ' guarda la fraccion de fecha inicial y la final con los topes de contabilización de 
                            ' horas nocturnas para tener en cuenta el cambio de tasa 
                            If HoraJornada < cotaTope_Noche Then
                                ' Se fija que fecha Hasta es el minimo entre FechaHasta y cotaTope_Noche,
                                ' esto se hace para tener un fecha hasta de referencia y 
                                ' evitar columnas nuevas que cuenten los tramos.
                                Dim HoraJornadaFin As DateTime
                                Dim HoraJornadaInicio As DateTime
                                HoraJornadaInicio = HoraJornada
                                If FechaHasta <= cotaTope_Noche Then
                                    HoraJornadaFin = FechaHasta
                                Else
                                    HoraJornadaFin = cotaTope_Noche
                                End If
                                Dim drLapsos As DataSetProcesoFichadasLegajo.JORNADAS_LAPSOS_TRABAJADOSRow = ds.JORNADAS_LAPSOS_TRABAJADOS.NewJORNADAS_LAPSOS_TRABAJADOSRow
                                drLapsos.FECHA = drTurnos.FECHA
                                drLapsos.DIA = CByte(DiaSemanaActual)
                                drLapsos.FERIADO = drJornadas.FERIADO
                                drLapsos.TIPO_LAPSO = mTipos.TiposLapsoTrabajadoENUM.Noche
                                drLapsos.HORA_COMIENZA = HoraJornadaInicio
                                drLapsos.HORA_TERMINA = HoraJornadaFin
                                Me.ds.JORNADAS_LAPSOS_TRABAJADOS.AddJORNADAS_LAPSOS_TRABAJADOSRow(drLapsos)
                                ' Guarda el valor hasta conde llego con el hasta para proximo recorrido 
                                HoraJornada = HoraJornadaFin
                            End If
                            ' Si supero la mitad de la noche, la siguiente fraccion es hasta el comienzo del descanso del sábado.
                            ' Revisa que la fecha Hasta sea mayor que la ultima fecha, al esti bien
                            ' asegura no haberse cambiado el valor y que sea menor a la cota maxima de el dia.
                            If HoraJornada < FechaHasta And HoraJornada < ctaTopeSemanaComienza Then

                                Dim HoraJornadaInicio As DateTime
                                HoraJornadaInicio = HoraJornada
                                Dim HoraJornadaFin As DateTime
                                If FechaHasta < ctaTopeSemanaComienza Then
                                    HoraJornadaFin = FechaHasta
                                Else
                                    HoraJornadaFin = ctaTopeSemanaComienza
                                End If

                                Dim drLapsos As DataSetProcesoFichadasLegajo.JORNADAS_LAPSOS_TRABAJADOSRow = ds.JORNADAS_LAPSOS_TRABAJADOS.NewJORNADAS_LAPSOS_TRABAJADOSRow
                                drLapsos.FECHA = drTurnos.FECHA
                                drLapsos.DIA = CByte(DiaSemanaActual)
                                drLapsos.FERIADO = drJornadas.FERIADO
                                drLapsos.TIPO_LAPSO = mTipos.TiposLapsoTrabajadoENUM.HoraExtraSimpleSabado
                                drLapsos.HORA_COMIENZA = HoraJornadaInicio
                                drLapsos.HORA_TERMINA = HoraJornadaFin
                                Me.ds.JORNADAS_LAPSOS_TRABAJADOS.AddJORNADAS_LAPSOS_TRABAJADOSRow(drLapsos)
                                HoraJornada = HoraJornadaFin
                            End If
                            If HoraJornada < FechaHasta And HoraJornada < cotaTope_Fin_Semana Then
                                Dim HoraJornadaInicio As DateTime
                                HoraJornadaInicio = HoraJornada
                                Dim HoraJornadaFin As DateTime
                                If FechaHasta <= cotaTope_Fin_Semana Then
                                    HoraJornadaFin = FechaHasta
                                Else
                                    HoraJornadaFin = cotaTope_Fin_Semana
                                End If

                                Dim drLapsos As DataSetProcesoFichadasLegajo.JORNADAS_LAPSOS_TRABAJADOSRow = ds.JORNADAS_LAPSOS_TRABAJADOS.NewJORNADAS_LAPSOS_TRABAJADOSRow
                                drLapsos.FECHA = drTurnos.FECHA
                                drLapsos.DIA = CByte(DiaSemanaActual)
                                drLapsos.FERIADO = drJornadas.FERIADO
                                drLapsos.TIPO_LAPSO = mTipos.TiposLapsoTrabajadoENUM.HoraExtraDobreSabado
                                drLapsos.HORA_COMIENZA = HoraJornadaInicio
                                drLapsos.HORA_TERMINA = HoraJornadaFin
                                Me.ds.JORNADAS_LAPSOS_TRABAJADOS.AddJORNADAS_LAPSOS_TRABAJADOSRow(drLapsos)
                            End If

                    End Select

                Next k
            End If
        Next
    End Sub

    ''' <summary>
    ''' Uses the raw punch times, not the tolerance-adjusted ones. A pair from 07:52 to 17:10 is 558
    ''' minutes, which is 9.3 hours. It adds to HORAS_PERMANENCIA, so running it twice counts each
    ''' shift twice.
    ''' </summary>
    Public Sub CalculaHorasPermanencia()
        For i As Integer = 0 To ds.TURNOS.Rows.Count - 1 Step 1
            Dim drTurnos As DataSetProcesoFichadasLegajo.TURNOSRow = ds.TURNOS(i)
            Dim drJornadas As DataSetProcesoFichadasLegajo.JORNADASRow = ds.JORNADAS.FindByFECHA(drTurnos.FECHA)
            If drTurnos.TIPO_APAREO = mTipos.TiposApareoFichadas.Apareo Then
                drJornadas.HORAS_PERMANENCIA += CDec(DateDiff(DateInterval.Minute, drTurnos.HORA_FICHADA_ENTRADA, drTurnos.HORA_FICHADA_SALIDA)) / 60
            End If
        Next

    End Sub

    ''' <summary>
    ''' Splits each jornada's lapsos into HORAS_N, HORAS_S, HORAS_50 and HORAS_100 using the
    ''' convenio limits. All four are added to, so they must start from zero.
    ''' </summary>
    Public Sub CalcularHorasTipoHorarioFijo()

        'recorro todas las jornadas 
        'busco todos los lapsos que hay en una jornada
        ' comparo tipo dia semanas y tipo lapso 
        'y contabilizo las horas en el lapso de acuerdo a su tipo
        For i As Integer = 0 To (ds.JORNADAS.Count - 1) Step 1

            Dim drJornadas As DataSetProcesoFichadasLegajo.JORNADASRow = ds.JORNADAS(i)
            Dim drJornadasLapsos() As DataSetProcesoFichadasLegajo.JORNADAS_LAPSOS_TRABAJADOSRow
            ' tomo todos los lapsos de tiempo de la jornada
            drJornadasLapsos = CType(ds.JORNADAS_LAPSOS_TRABAJADOS.Select("FECHA = '" & Format(drJornadas.FECHA, "yyyy/MM/dd") & "'"), DataSetProcesoFichadasLegajo.JORNADAS_LAPSOS_TRABAJADOSRow())
            'acumulador de horas ya cargadas
            Dim HorasAcumuladas As Decimal
            ' The normal-hours quota is counted per jornada, so HorasAcumuladas starts again at
            ' zero for each day.
            HorasAcumuladas = 0

            ' Lapsos are used in the order Select returns them. An earlier lapso fills the normal
            ' quota and the extra caps before a later one.
            For j As Integer = 0 To (drJornadasLapsos.Count - 1)
                'cantidad de horas 
                Dim HoraTotalLapso As Decimal
                ' Hours in the lapso, counted by seconds. For example, 08:00 to 16:30 is 30600 /
                ' 3600 = 8.5.
                HoraTotalLapso = CDec(DateDiff(DateInterval.Second, drJornadasLapsos(j).HORA_COMIENZA, drJornadasLapsos(j).HORA_TERMINA)) / 3600

                Dim HoraMinutosDescontar As Decimal
                ' HoraMinutosDescontar holds the hours of this lapso already taken, first by the
                ' deduction and then by each bucket below. What is left is always HoraTotalLapso -
                ' HoraMinutosDescontar. DESCONTAR_MINUTOS is taken from the first lapsos of the
                ' day. With 30 minutes to deduct and a first lapso of 15 minutes, the whole lapso
                ' goes and MINUTOS_DESCONTADOS becomes 15. The next lapso then loses 0.25 h and
                ' MINUTOS_DESCONTADOS reaches 30. Convert.ToInt16 rounds a fractional minute to
                ' the nearest whole number, ties to even.
                HoraMinutosDescontar = 0
                ' Area fichadas con horas descontadas del lapso para pagar.
                ' si quedan horas a descontar de contabilizan para tenerlos en cuenta en la próxima jornada 
                ' descuenta los minutos a contabilizar de los lapsos, usa el más chico
                If (Me.DESCONTAR_MINUTOS - drJornadas.MINUTOS_DESCONTADOS) > 0 Then
                    ' si no junto la cantidad de minutos con que debe contabilizar
                    If (HoraTotalLapso - HoraMinutosDescontar) < CDec(Me.DESCONTAR_MINUTOS - drJornadas.MINUTOS_DESCONTADOS) / 60 Then
                        ' acumulo las horas que faltan descontar, todo el lapso
                        drJornadas.MINUTOS_DESCONTADOS = drJornadas.MINUTOS_DESCONTADOS + Convert.ToInt16((HoraTotalLapso - HoraMinutosDescontar) * 60)
                        'Marco que ya descontó todo en el lapso
                        HoraMinutosDescontar = HoraTotalLapso
                    Else
                        'descuento todo lo que reys de descontar
                        HoraMinutosDescontar = HoraMinutosDescontar + CDec((Me.DESCONTAR_MINUTOS - drJornadas.MINUTOS_DESCONTADOS) / 60)
                        'marco que no descontar más, ya tengo todo lo que tengo que descontar
                        drJornadas.MINUTOS_DESCONTADOS = Me.DESCONTAR_MINUTOS
                    End If
                End If

                Dim TopeHoras As Decimal
                ' DIA holds the DayOfWeek value of the calendar day of the piece, so 6 is Saturday
                ' and 0 is Sunday. A Friday night shift's hours after midnight therefore go
                ' through the weekend rules below, even though the lapso is dated on the Friday.
                If Not drJornadasLapsos(j).FERIADO And drJornadasLapsos(j).DIA <> 6 And drJornadasLapsos(j).DIA <> 0 Then
                    ' Si el lapso no es Feriado, sabado ni domingo 
                    ' Calcula la diferencia entre lo que tiene actualizado en horas norales y las que ya tiene cargadas        
                    TopeHoras = Me.CALENDARIO_HORAS_NORMALES - HorasAcumuladas

                    ' If the rest of the lapso fits in the quota still open, all of it is normal.
                    ' Otherwise only TopeHoras is normal, and the remainder goes on to the extra
                    ' buckets. With a quota of 8 and a 9 h lapso, 8 h are normal and 1 h is left.
                    If (HoraTotalLapso - HoraMinutosDescontar) < TopeHoras Then
                        ' Si lo que tiene que cargar de este lapso es menor de lo que le falta 
                        ' para completar las horas normales actuales, carga todo como normal, 
                        ' usando toda la fracción de horas
                        drJornadas.HORAS_N = (drJornadas.HORAS_N + HoraTotalLapso) - HoraMinutosDescontar
                        ' 13/03/2008
                        HorasAcumuladas = (HorasAcumuladas + HoraTotalLapso) - HoraMinutosDescontar
                        ' 07/05/2008
                        HoraMinutosDescontar = HoraTotalLapso
                    Else
                        ' carga hasta lo que falta y el resto lo comienza a considerar
                        ' como que supera el tope de horas, el resto de chequeos los 
                        ' los hace como que es horas extras.
                        ' Carga solo la diferencia, lo que le queda de las horas nomales 
                        ' actuales 
                        drJornadas.HORAS_N = drJornadas.HORAS_N + TopeHoras
                        ' 13/03/2008 Esto no estaba...
                        '07/05/2008
                        HorasAcumuladas = HorasAcumuladas + TopeHoras
                        ' The lapso now has HoraTotalLapso - HoraMinutosDescontar hours left for
                        ' overtime.
                        HoraMinutosDescontar = HoraMinutosDescontar + TopeHoras
                    End If
                    ' When the employee does not count overtime, hours left over here are not
                    ' added to any total.
                    If (HoraTotalLapso - HoraMinutosDescontar) > 0 And Me.LEGAJO_CONTABILIZAR_HORAS_EXTRAS Then
                        Select Case CType(drJornadasLapsos(j).TIPO_LAPSO, mTipos.TiposLapsoTrabajadoENUM)

                            Case mTipos.TiposLapsoTrabajadoENUM.HoraExtraSimple
                                Dim Diferencia As Decimal
                                ' Simple-type overtime first fills HORAS_S up to
                                ' HORAS_EXTRAS_SIMPLES for the day. Any remainder goes to
                                ' HORAS_50. With a cap of 2, HORAS_S at 0.5 and 3 h left, HORAS_S
                                ' becomes 2, 1.5 h are consumed, and 1.5 h go to HORAS_50.
                                If (drJornadas.HORAS_S + HoraTotalLapso) - HoraMinutosDescontar < Me.HORAS_EXTRAS_SIMPLES Then
                                    ' Si lo que tiene que cargar de este lapso es menor de lo que le falta 
                                    ' para completar las horas extras simples, carga todo como simple, 
                                    ' usando toda la fracción de horas
                                    drJornadas.HORAS_S = (drJornadas.HORAS_S + HoraTotalLapso) - HoraMinutosDescontar
                                    HoraMinutosDescontar = HoraTotalLapso
                                Else
                                    ' carga hasta lo que falta y el resto lo comienza a considerar
                                    ' como que supera el tope de horas, el resto de chequeos los 
                                    ' los hace como que es horas extras.

                                    ' realiza operaciones para no cambiar atributo de jornada a variable, de esta menera
                                    ' uso esta variable acumuladora para controla cuanto cargó de la cantidad de horas,
                                    ' que consume de cada fracción. 
                                    Diferencia = drJornadas.HORAS_S

                                    'Garga la cantidad máxiam de horas que no supera la cantidad máxima
                                    drJornadas.HORAS_S = (drJornadas.HORAS_S + Me.HORAS_EXTRAS_SIMPLES - Diferencia)

                                    ' HORAS_S is now exactly at the cap, and only the part needed
                                    ' to reach it counts as consumed.
                                    HoraMinutosDescontar = ((HoraMinutosDescontar + Me.HORAS_EXTRAS_SIMPLES) - Diferencia)
                                End If
                                If (HoraTotalLapso - HoraMinutosDescontar) > 0 Then
                                    ' HORAS_50 is capped at TOPE_HORAS_EXTRAS per jornada. Hours
                                    ' above both caps are not added anywhere.
                                    If (drJornadas.HORAS_50 + HoraTotalLapso) - HoraMinutosDescontar < TOPE_HORAS_EXTRAS Then
                                        ' Si las horas extras de ese tipo no superan el máximo de horas 
                                        ' con que debería computar, toma todas las horas y suma a las máximas 
                                        ' en formato simple
                                        drJornadas.HORAS_50 = (drJornadas.HORAS_50 + HoraTotalLapso) - HoraMinutosDescontar
                                        HoraMinutosDescontar = HoraTotalLapso
                                    Else
                                        ' las horas máximas
                                        Diferencia = drJornadas.HORAS_50
                                        'Garga la cantidad máxiam de horas que no supera la cantidad máxima de
                                        drJornadas.HORAS_50 = (drJornadas.HORAS_50 + Me.TOPE_HORAS_EXTRAS) - Diferencia
                                        'total de horas que realmente consume
                                        HoraMinutosDescontar = ((HoraMinutosDescontar + Me.TOPE_HORAS_EXTRAS) - Diferencia)
                                    End If

                                End If
                            ' Double-type lapsos skip HORAS_S and go straight to HORAS_50. They
                            ' share the same TOPE_HORAS_EXTRAS cap with the overflow from
                            ' simple-type lapsos.
                            Case mTipos.TiposLapsoTrabajadoENUM.HoraExtraDobre
                                ' los lapsos extras dobre no cuentan en el acumulador de horas normales
                                If (drJornadas.HORAS_50 + HoraTotalLapso) - HoraMinutosDescontar < TOPE_HORAS_EXTRAS Then
                                    ' Si las horas extras de ese tipo no superan el máximo de horas 
                                    ' con que debería computar, toma todas las horas y suma a las máximas 
                                    ' en formato simple
                                    drJornadas.HORAS_50 = drJornadas.HORAS_50 + (HoraTotalLapso - HoraMinutosDescontar)
                                    HoraMinutosDescontar = HoraTotalLapso
                                Else
                                    ' las horas máximas
                                    Dim Diferencia As Decimal
                                    Diferencia = drJornadas.HORAS_50
                                    'Garga la cantidad máxiam de horas que no supera la cantidad máxima de
                                    drJornadas.HORAS_50 = (drJornadas.HORAS_50 + Me.TOPE_HORAS_EXTRAS) - Diferencia
                                    'total de horas que realmente consume
                                    HoraMinutosDescontar = ((HoraMinutosDescontar + Me.TOPE_HORAS_EXTRAS) - Diferencia)
                                End If
                        End Select
                    End If

                Else

                    ' 13/03/2008
                    ' Uso una bandera que informa que a veces, en los dias feriados podemos 
                    ' usar esta implementación para considerar todas las horas como extraordinarias
                    If Me.TIPO_HORA_FIN_SEMANA = mTipos.TiposHoraFinSemanaENUM.Extraordinaria Then
                        ' Weekend and holiday lapsos share this branch. With Extraordinaria, no
                        ' normal hours are counted, and everything left goes to HORAS_100.
                        TopeHoras = 0
                    Else
                        ' 17/03/2008
                        'REdondeo de horas
                        ' Cuando se carga fin de semana no normal, todo lo trabaja de esa manera. Tope tiene el horario completo
                        ' del dia y las horas cargadas hasta el momento.
                        If oTABLA_PARAMETROS.SELECT_REDUCIR_JORNADA_FINSEMANA() = False Then
                            TopeHoras = Me.CALENDARIO_HORAS_NORMALES - HorasAcumuladas

                        Else
                            ' The halving applies to whatever quota remains at each lapso, not
                            ' once per day. With a quota of 8 and two 3 h lapsos: the first has a
                            ' cap of 4, so 3 h are normal. The second has a cap of (8 - 3) / 2 =
                            ' 2.5, so 2.5 h are normal and 0.5 h are extra.
                            TopeHoras = (Me.CALENDARIO_HORAS_NORMALES - HorasAcumuladas) / 2

                        End If
                    End If


                    If (HoraTotalLapso - HoraMinutosDescontar) < TopeHoras Then
                        ' Si lo que tiene que cargar de este lapso es menor de lo que le falta 
                        ' para completar las horas normales actuales, carga todo como normal, 
                        ' usando toda la fracción de horas
                        drJornadas.HORAS_N = (drJornadas.HORAS_N + HoraTotalLapso) - HoraMinutosDescontar
                        ' 13/03/2008
                        HorasAcumuladas = (HorasAcumuladas + HoraTotalLapso) - HoraMinutosDescontar
                        ' 07/05/2008
                        HoraMinutosDescontar = HoraTotalLapso
                    Else
                        ' carga hasta lo que falta y el resto lo comienza a considerar
                        ' como que supera el tope de horas, el resto de chequeos los 
                        ' los hace como que es horas extras.
                        ' Carga solo la diferencia, lo que le queda de las horas nomales 
                        ' actuales 
                        drJornadas.HORAS_N = drJornadas.HORAS_N + TopeHoras
                        ' 13/03/2008 Esto no estaba...
                        '07/05/2008
                        HorasAcumuladas = HorasAcumuladas + TopeHoras
                        HoraMinutosDescontar = HoraMinutosDescontar + TopeHoras
                    End If
                    If Me.LEGAJO_CONTABILIZAR_HORAS_EXTRAS Then
                        ' Considera las horas restantes del lapso como extraordinarias
                        If (HoraTotalLapso - HoraMinutosDescontar) > 0 Then
                            ' No necesita chequear a que tipo de hora extra pertenece, porque atraves del calculo
                            ' del total, y de los que carga primero hasta llegar al maximo, después queda automaticamente 
                            ' lo pasa para el que sigue
                            If (drJornadas.HORAS_100 + HoraTotalLapso) - HoraMinutosDescontar < TOPE_HORAS_EXTRAS Then
                                ' Si las horas extras de ese tipo no superan el máximo de horas 
                                ' con que debería computar, toma todas las horas y suma a las máximas 
                                drJornadas.HORAS_100 = drJornadas.HORAS_100 + (HoraTotalLapso - HoraMinutosDescontar)
                                ' HORAS_100 has its own TOPE_HORAS_EXTRAS cap, separate from
                                ' HORAS_50.
                                HoraMinutosDescontar = HoraTotalLapso
                            Else
                                ' las horas máximas
                                Dim Diferencia As Decimal
                                Diferencia = drJornadas.HORAS_100
                                'Garga la cantidad máxiam de horas que no supera la cantidad máxima de
                                drJornadas.HORAS_100 = (drJornadas.HORAS_100 + Me.TOPE_HORAS_EXTRAS) - Diferencia
                                'total de horas que realmente consume
                                HoraMinutosDescontar = ((HoraMinutosDescontar + Me.TOPE_HORAS_EXTRAS) - Diferencia)
                            End If
                        End If
                    End If

                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Flexible schedules have no overtime split: everything goes to HORAS_N. The period cap is
    ''' applied in GenerarInformeTipoHorarioFlexible.
    ''' </summary>
    Public Sub CalcularHorasTipoHorarioFlexible()
        For i As Integer = 0 To (ds.JORNADAS.Count - 1) Step 1
            Dim drJornadas As DataSetProcesoFichadasLegajo.JORNADASRow = ds.JORNADAS(i)
            Dim drJornadasLapsos() As DataSetProcesoFichadasLegajo.JORNADAS_LAPSOS_TRABAJADOSRow

            ' tomo todos los lapsos de tiempo de la jornada
            drJornadasLapsos = CType(ds.JORNADAS_LAPSOS_TRABAJADOS.Select("FECHA = '" & Format(drJornadas.FECHA, "yyyy/MM/dd") & "'"), DataSetProcesoFichadasLegajo.JORNADAS_LAPSOS_TRABAJADOSRow())

            For j As Integer = 0 To (drJornadasLapsos.Count - 1)

                'cantidad de horas 
                Dim HoraTotalLapso As Decimal
                HoraTotalLapso = CDec(DateDiff(DateInterval.Second, drJornadasLapsos(j).HORA_COMIENZA, drJornadasLapsos(j).HORA_TERMINA)) / 3600
                Dim HoraMinutosDescontar As Decimal
                HoraMinutosDescontar = 0
                ' Area fichadas con horas descontadas del lapso para pagar.
                ' si quedan horas a descontar de contabilizan para tenerlos en cuenta en la próxima jornada 
                ' descuenta los minutos a contabilizar de los lapsos, usa el más chico
                If (Me.DESCONTAR_MINUTOS - drJornadas.MINUTOS_DESCONTADOS) > 0 Then
                    ' si no junto la cantidad de minutos con que debe contabilizar
                    If (HoraTotalLapso - HoraMinutosDescontar) < (Me.DESCONTAR_MINUTOS - drJornadas.MINUTOS_DESCONTADOS) / 60 Then
                        ' acumulo las horas que faltan descontar, todo el lapso
                        drJornadas.MINUTOS_DESCONTADOS = drJornadas.MINUTOS_DESCONTADOS + Convert.ToInt16((HoraTotalLapso - HoraMinutosDescontar) * 60)
                        'Marco que ya descontó todo en el lapso
                        HoraMinutosDescontar = HoraTotalLapso
                    Else
                        'descuento todo lo que reys de descontar
                        HoraMinutosDescontar = HoraMinutosDescontar + CDec((Me.DESCONTAR_MINUTOS - drJornadas.MINUTOS_DESCONTADOS) / 60)
                        'marco que no descontar más, ya tengo todo lo que tengo que descontar
                        drJornadas.MINUTOS_DESCONTADOS = Me.DESCONTAR_MINUTOS


                    End If
                End If
                If Not drJornadasLapsos(j).FERIADO And drJornadasLapsos(j).DIA <> 6 And drJornadasLapsos(j).DIA <> 0 Then
                    ' Si el lapso no es Feriado, sabado ni domingo 
                    ' carga las horas como normales        
                    drJornadas.HORAS_N = (drJornadas.HORAS_N + HoraTotalLapso) - HoraMinutosDescontar
                Else
                    ' On weekends and holidays each hour left after the deduction counts twice in
                    ' HORAS_N. A 3 h Saturday lapso adds 6. There is no overtime split or cap
                    ' here.
                    drJornadas.HORAS_N = drJornadas.HORAS_N + ((HoraTotalLapso - HoraMinutosDescontar) * 2)
                End If

            Next
        Next
    End Sub


    ''' <summary>
    ''' Manual jornadas replace computed hours by assignment and set TIPO_CARGA to "M". A
    ''' calculation run after this would add onto the manual values. Manual rows for dates with no
    ''' jornada are ignored.
    ''' </summary>
    Public Sub LeerJornadasManuales()

        Dim sql As String
        'traigo todas las jornadas que fueron calculadas manualmente
        sql = "SELECT * FROM MOVIMIENTOS_JORNADAS" _
                & " WHERE MOVIMIENTOS_JORNADAS.LEGAJO = @LEGAJO" _
                & " AND MOVIMIENTOS_JORNADAS.FECHA >= '" & Format(FECHA_HORA_DESDE, "yyyyMMdd") & _
                "' AND MOVIMIENTOS_JORNADAS.FECHA <= '" & Format(FECHA_HORA_HASTA, "yyyyMMdd") & _
                "' ORDER BY MOVIMIENTOS_JORNADAS.FECHA"

        Using da As New SqlClient.SqlDataAdapter(sql, CADENA_CONEXION_SQLSERVER)
            da.SelectCommand.Parameters.AddWithValue("@LEGAJO", LEGAJO)
            da.Fill(ds.MOVIMIENTOS_JORNADAS)
        End Using
        'busco todas las jornadas manuales que hay en el sistema para ese periodo
        'paso los datos al ds.jornada
        For i As Integer = 0 To ds.MOVIMIENTOS_JORNADAS.Rows.Count - 1 Step 1

            Dim drJORNADAS As DataSetProcesoFichadasLegajo.MOVIMIENTOS_JORNADASRow = CType(ds.MOVIMIENTOS_JORNADAS(i), DataSetProcesoFichadasLegajo.MOVIMIENTOS_JORNADASRow)
            Dim drJornada As DataSetProcesoFichadasLegajo.JORNADASRow = CType(ds.JORNADAS.FindByFECHA(drJORNADAS.FECHA), DataSetProcesoFichadasLegajo.JORNADASRow)
            'solo actualiza las jornadas que ya existen
            'esto es asi porque no puede haber dos jornada para el mismo dia
            If Not drJornada Is Nothing Then
                drJornada.DESCRIPCION_HORARIO = drJORNADAS.DESCRIPCION_HORARIO
                drJornada.HORAS_N = drJORNADAS.HORAS_N
                drJornada.HORAS_S = drJORNADAS.HORAS_S
                drJornada.HORAS_50 = drJORNADAS.HORAS_50
                drJornada.HORAS_100 = drJORNADAS.HORAS_100
                drJornada.TIPO_CARGA = "M"
            End If
        Next
    End Sub

    Public Sub LeerJustificaciones()

        Dim sql As String
        Dim dtJustificaciones As New DataTable
        sql = "SELECT * FROM MOVIMIENTOS_JUSTIFICACIONES WHERE LEGAJO = @LEGAJO" & _
                " AND FECHA >= '" & Format(FECHA_HORA_DESDE, "yyyyMMdd") & _
                "' AND FECHA <= ' " & Format(FECHA_HORA_HASTA, "yyyyMMdd") & _
                "' ORDER BY FECHA"
        'estoy comparando fechas contra fechas no se deben agregar las 00:00:00 ,se caen
        Using da As New SqlClient.SqlDataAdapter(sql, CADENA_CONEXION_SQLSERVER)
            da.SelectCommand.Parameters.AddWithValue("@LEGAJO", LEGAJO)
            da.Fill(dtJustificaciones)
        End Using

        For i As Integer = 0 To (dtJustificaciones.Rows.Count - 1) Step 1
            Dim drJustificaciones As System.Data.DataRow = dtJustificaciones(i)
            Dim drJornadas As DataSetProcesoFichadasLegajo.JORNADASRow()


            ' Date literals between # in DataTable expressions are read month first, hence
            ' MM/dd/yyyy.
            drJornadas = CType(ds.JORNADAS.Select("FECHA = #" & Format(drJustificaciones("FECHA"), "MM/dd/yyyy") & "#"), DataSetProcesoFichadasLegajo.JORNADASRow())

            Dim drJornada As DataSetProcesoFichadasLegajo.JORNADASRow
            If drJornadas.Count = 0 Then

                ' Si no encontró la jornada la agrega
                drJornada = Me.ds.JORNADAS.NewJORNADASRow
                ' A justification on a day with no jornada creates one. Its FERIADO comes from
                ' EXISTE alone, without the sex check used in LeerFeriados.
                drJornada.FECHA = CType(drJustificaciones("FECHA"), DateTime)
                drJornada.DESCRIPCION_HORARIO = "JUSTIFICACION"
                drJornada.FERIADO = oMOVIMIENTOS_FERIADOS.EXISTE(CType(drJustificaciones("FECHA"), DateTime))
                Me.ds.JORNADAS.AddJORNADASRow(drJornada)
            Else
                drJornada = drJornadas(0)
            End If

            ' With several justifications on one day, the last one read replaces the type and
            ' comment of the earlier ones.
            drJornada.TIPO_JUSTIFICACION = CType(drJustificaciones("TIPO"), Byte)
            drJornada.OBSERVACIONES_JUSTIFICACION = drJustificaciones("COMENTARIOS").ToString()
        Next
    End Sub


    ''' <summary>
    ''' Builds the fixed-schedule report and then saves each punch's classification, so it writes to
    ''' the database as well as returning data.
    ''' </summary>
    Public Function GenerarInformeHorasTipoHorarioFijo() As DataSetLISTADOS_INFORME_CONTROL

        Dim drResumen As DataSetLISTADOS_INFORME_CONTROL.RESUMENRow
        Dim dsInforme As New DataSetLISTADOS_INFORME_CONTROL

        For i As Integer = 0 To ds.JORNADAS.Count - 1 Step 1
            Dim cadenaFichadas As String = ""
            Dim Minutos_Entra_Tarde As Decimal = 0
            Dim Minutos_Sale_Temprano As Decimal = 0
            Dim Jusificaciones As String = ""
            Dim drJornadas As DataSetProcesoFichadasLegajo.JORNADASRow = ds.JORNADAS(i)
            Dim drJORNADAS_NEW As DataSetLISTADOS_INFORME_CONTROL.JORNADASRow = dsInforme.JORNADAS.NewJORNADASRow

            'Solo las fichadas de entrada y salida que use (o debiera usar en horario flexible)
            Dim drTurnos() As DataSetProcesoFichadasLegajo.TURNOSRow
            drTurnos = CType(ds.TURNOS.Select("FECHA = '" & Format(drJornadas.FECHA, "yyyy/MM/dd") & "'"), DataSetProcesoFichadasLegajo.TURNOSRow())

            For Each drTurno As DataSetProcesoFichadasLegajo.TURNOSRow In drTurnos
                If Not drTurno.IsHORA_FICHADA_ENTRADANull And Not drTurno.IsHORA_FICHADA_SALIDANull Then
                    ' "S" is not a date format specifier and is copied as is, so each pair reads
                    ' "[E 08:00; S 17:00]".
                    cadenaFichadas = cadenaFichadas & "[E " & Format(drTurno.HORA_FICHADA_ENTRADA, "HH:mm") & "; " & Format(drTurno.HORA_FICHADA_SALIDA, "S HH:mm") & "] "
                ElseIf Not drTurno.IsHORA_FICHADA_ENTRADANull Then
                    cadenaFichadas = cadenaFichadas & "[E " & Format(drTurno.HORA_FICHADA_ENTRADA, "HH:mm") & "; S ??:??:??] "
                ElseIf Not drTurno.IsHORA_FICHADA_SALIDANull Then
                    cadenaFichadas = cadenaFichadas & "[E ??:??:??; " & Format(drTurno.HORA_FICHADA_SALIDA, "S HH:mm") & "] "
                End If
            Next drTurno

            Dim drFichadasNoUtilizadas() As System.Data.DataRow
            ' Lists every punch of that calendar day except duplicates. It appends to the jornada
            ' row, so generating the report twice repeats the list.
            drFichadasNoUtilizadas = ds.FICHADAS.Select("TIPO_APAREO_ACTUAL <> " & CType(mTipos.TiposApareoFichadas.FichadaDuplicada, String) & " AND FECHA_HORA >= #" & Format(drJornadas.FECHA.Date, "MM/dd/yyyy 00:00:00") & "# AND FECHA_HORA <= #" & Format(drJornadas.FECHA.Date, "MM/dd/yyyy") & " 23:59:59#", "FECHA_HORA")

            For j As Integer = 0 To drFichadasNoUtilizadas.Count - 1 Step 1
                drJornadas.FICHADAS_VALIDAS = drJornadas.FICHADAS_VALIDAS & Format(drFichadasNoUtilizadas(j)("FECHA_HORA"), "dd/MM/yyyy HH:mm") & ";  "
            Next

            If Not drJornadas.IsCODIGO_LICENCIANull Then
                Jusificaciones = Jusificaciones & " " & drJornadas.OBSERVACIONES_LICENCIA & ";"
            End If

            If Not drJornadas.IsTIPO_JUSTIFICACIONNull Then
                'agrego la descripcion
                Jusificaciones = Jusificaciones & oTIPOS_JUSTIFICACION.DESCRIPCION(CType(drJornadas.TIPO_JUSTIFICACION, mTipos.TiposJustificacionENUM)) & ";"
                'se agrego una observacion
                If drJornadas.OBSERVACIONES_JUSTIFICACION IsNot String.Empty Then
                    Jusificaciones = Jusificaciones & drJornadas.OBSERVACIONES_JUSTIFICACION & ";"
                End If
            End If
            'calculos para saber si entro un poco tarde
            For Each drTurno As DataSetProcesoFichadasLegajo.TURNOSRow In drTurnos
                If Not drTurno.IsHORA_TRABAJADA_DESDENull() And Not drTurno.IsHORA_TRABAJADA_HASTANull() Then
                    ' HORA_TRABAJADA_DESDE is later than HORA_ENTRADA only when the punch was
                    ' beyond the entry tolerance. With a tolerance of 10 and a punch at 08:15 for
                    ' 08:00, this adds 15 minutes. Early exits work the same way with the exit
                    ' tolerance.
                    If drTurno.HORA_TRABAJADA_DESDE > drTurno.HORA_ENTRADA Then
                        Minutos_Entra_Tarde = Minutos_Entra_Tarde + DateDiff(DateInterval.Minute, drTurno.HORA_ENTRADA, drTurno.HORA_TRABAJADA_DESDE)
                    End If
                    If drTurno.HORA_TRABAJADA_HASTA < drTurno.HORA_SALIDA Then
                        Minutos_Sale_Temprano = Minutos_Sale_Temprano + (DateDiff(DateInterval.Minute, drTurno.HORA_TRABAJADA_HASTA, drTurno.HORA_SALIDA))
                    End If
                End If
            Next drTurno

            If Minutos_Entra_Tarde > 0 Then
                Jusificaciones = Jusificaciones & "ENTRA TARDE; "
            End If
            If Minutos_Sale_Temprano > 0 Then
                Jusificaciones = Jusificaciones & "SALE TEMPRANO; "
            End If

            ' Area de control programada para corregir la carga de falta 
            drJornadas.FALTA = False

            ' A non-holiday day without a licence is an absence when none of its shifts has any
            ' worked time. A jornada with no shifts at all therefore counts as an absence. A
            ' justification does not clear it.
            If Not drJornadas.FERIADO Then
                ' Controla si falto en un dia que no es feriado 
                If drJornadas.IsCODIGO_LICENCIANull Then
                    drJornadas.FALTA = True
                    For Each drTurno As DataSetProcesoFichadasLegajo.TURNOSRow In drTurnos
                        'FALSA FALTA
                        If Not drTurno.IsHORA_TRABAJADA_DESDENull() Or Not drTurno.IsHORA_TRABAJADA_HASTANull() Then
                            drJornadas.FALTA = False
                            Exit For
                        End If
                    Next drTurno
                    If drJornadas.FALTA = True Then
                        Jusificaciones = Jusificaciones & "FALTA; "
                    End If
                End If
            End If

            Dim intentosMal As Boolean = False

            ' chequeo fichadas impares en la jornada actual
            For Each drTurno As DataSetProcesoFichadasLegajo.TURNOSRow In drTurnos
                ' A shift with exactly one worked time is flagged. The day gets the flag once,
                ' however many shifts are affected.
                If (drTurno.IsHORA_TRABAJADA_DESDENull And Not drTurno.IsHORA_TRABAJADA_HASTANull) _
                            Or (Not drTurno.IsHORA_TRABAJADA_DESDENull And drTurno.IsHORA_TRABAJADA_HASTANull) Then
                    If intentosMal = False Then
                        intentosMal = True
                        Jusificaciones = Jusificaciones & "FICHADA IMPAR; "
                    End If
                End If
            Next drTurno

            drJORNADAS_NEW.LEGAJO = Me.LEGAJO
            drJORNADAS_NEW.FECHA = drJornadas.FECHA
            drJORNADAS_NEW.TIPO_CARGA = drJornadas.TIPO_CARGA
            drJORNADAS_NEW.DIA_SEMANA = Left(oTIPOS_DIA_SEMANA.DESCRIPCION(CType(drJornadas.FECHA.DayOfWeek, mTipos.TiposDiaSemanaENUM)), 2)
            drJORNADAS_NEW.DESCRIPCION_HORARIO = drJornadas.DESCRIPCION_HORARIO
            If Not cadenaFichadas.Length = 0 Then
                ' Drops the trailing space after the last pair.
                drJORNADAS_NEW.FICHADAS = Mid$(cadenaFichadas, 1, cadenaFichadas.Length - 1)
            Else
                drJORNADAS_NEW.FICHADAS = ""
            End If
            drJORNADAS_NEW.HORAS_EXTRAS_SIMPLES = Me.HORAS_EXTRAS_SIMPLES
            drJORNADAS_NEW.DESCONTAR_MINUTOS = Me.DESCONTAR_MINUTOS
            drJORNADAS_NEW.MINUTOS_DESCONTADOS = drJornadas.MINUTOS_DESCONTADOS
            drJORNADAS_NEW.HORAS_PERMANENCIA = drJORNADAS_NEW.HORAS_PERMANENCIA + drJornadas.HORAS_PERMANENCIA
            ' Rounds down to a multiple of PARAMETRO_REDONDEO_HORAS. With 0.5, 7.8 becomes
            ' truncate(15.6) × 0.5 = 7.5.
            drJORNADAS_NEW.HORAS_N = Math.Truncate((drJornadas.HORAS_N) / PARAMETRO_REDONDEO_HORAS) * PARAMETRO_REDONDEO_HORAS
            drJORNADAS_NEW.HORAS_S = Math.Truncate((drJornadas.HORAS_S) / PARAMETRO_REDONDEO_HORAS) * PARAMETRO_REDONDEO_HORAS
            drJORNADAS_NEW.HORAS_50 = Math.Truncate((drJornadas.HORAS_50) / PARAMETRO_REDONDEO_HORAS) * PARAMETRO_REDONDEO_HORAS
            drJORNADAS_NEW.HORAS_100 = Math.Truncate((drJornadas.HORAS_100) / PARAMETRO_REDONDEO_HORAS) * PARAMETRO_REDONDEO_HORAS
            drJORNADAS_NEW.FERIADO = drJornadas.FERIADO
            drJORNADAS_NEW.MINUTOS_ENTRA_TARDE = Minutos_Entra_Tarde
            drJORNADAS_NEW.MINUTOS_SALE_TEMPRANO = Minutos_Sale_Temprano
            drJORNADAS_NEW.FALTA = drJornadas.FALTA
            'preguntas si es licencia
            drJORNADAS_NEW.LICENCIA = Not drJornadas.IsCODIGO_LICENCIANull
            If Not Jusificaciones.Length = 0 Then
                ' Removes the last separator ("; " after a flag, ";" after a licence or justification).
                drJORNADAS_NEW.EXCEPCIONES = Jusificaciones.TrimEnd(" "c, ";"c)
            Else
                drJORNADAS_NEW.EXCEPCIONES = ""
            End If
            drJORNADAS_NEW.FICHADAS_VALIDAS = drJornadas.FICHADAS_VALIDAS
            'Paso a la tabla
            dsInforme.JORNADAS.AddJORNADASRow(drJORNADAS_NEW)
        Next

        drResumen = dsInforme.RESUMEN.NewRESUMENRow
        drResumen.LEGAJO = LEGAJO
        drResumen.NOMBRE = LEGAJO_NOMBRE
        drResumen.DESCRIPCION_CONVENIO = LEGAJO_DESCRIPCION_CONVENIO
        drResumen.DESCRIPCION_TIPO_HORARIO = LEGAJO_DESCRIPCION_TIPO_HORARIO
        drResumen.OBSERVACIONES = oTABLA_LEGAJOS.SELECT_OBSERVACIONES(LEGAJO)
        drResumen.DESCRIPCION_GRUPO = LEGAJO_DESCRIPCION_GRUPO
        drResumen.HORAS_NORMALES = CALENDARIO_HORAS_NORMALES

        For i As Integer = 0 To dsInforme.JORNADAS.Count - 1 Step 1
            Dim drJornadas As DataSetLISTADOS_INFORME_CONTROL.JORNADASRow = dsInforme.JORNADAS(i)
            drResumen.CONTABILIZAR_HORAS_EXTRAS = LEGAJO_CONTABILIZAR_HORAS_EXTRAS
            ' The daily allowances are added up for each day. With 2 h of simple overtime and 22
            ' days, the summary shows 44.
            drResumen.HORAS_EXTRAS_SIMPLES = drResumen.HORAS_EXTRAS_SIMPLES + drJornadas.HORAS_EXTRAS_SIMPLES
            drResumen.DESCONTAR_MINUTOS = drResumen.DESCONTAR_MINUTOS + drJornadas.DESCONTAR_MINUTOS
            drResumen.MINUTOS_DESCONTADOS = drResumen.MINUTOS_DESCONTADOS + drJornadas.MINUTOS_DESCONTADOS
            drResumen.HORAS_PERMANENCIA = drResumen.HORAS_PERMANENCIA + drJornadas.HORAS_PERMANENCIA

            drResumen.HORAS_N = drResumen.HORAS_N + drJornadas.HORAS_N
            drResumen.HORAS_S = drResumen.HORAS_S + drJornadas.HORAS_S
            drResumen.HORAS_50 = drResumen.HORAS_50 + drJornadas.HORAS_50
            drResumen.HORAS_100 = drResumen.HORAS_100 + drJornadas.HORAS_100
            drResumen.MINUTOS_ENTRA_TARDE = drResumen.MINUTOS_ENTRA_TARDE + drJornadas.MINUTOS_ENTRA_TARDE
            drResumen.MINUTOS_SALE_TEMPRANO = drResumen.MINUTOS_SALE_TEMPRANO + drJornadas.MINUTOS_SALE_TEMPRANO
            ' Counts the rounded daily rows built above, not the processing rows.
            drResumen.FALTAS = drResumen.FALTAS + CType(IIf(drJornadas.FALTA = True, 1, 0), Short)
            drResumen.LICENCIAS = drResumen.LICENCIAS + CType(IIf(drJornadas.LICENCIA = True, 1, 0), Short)
            drResumen.FICHADAS_VALIDAS = drResumen.FICHADAS_VALIDAS + drJornadas.FICHADAS_VALIDAS
        Next

        For i As Integer = 0 To ds.FICHADAS.Rows.Count - 1 Step 1
            Dim drFichadas_afectadas As DataSetProcesoFichadasLegajo.FICHADASRow = ds.FICHADAS(i)
            Dim TipoFichada_Description As String = ""
            Select Case CType(drFichadas_afectadas.TIPO_FICHADA, mTipos.TiposFichadaENUM)
                Case mTipos.TiposFichadaENUM.Entrada
                    TipoFichada_Description = "E"
                Case mTipos.TiposFichadaENUM.Salida
                    TipoFichada_Description = "S"
            End Select
            Select Case CType(drFichadas_afectadas.TIPO_APAREO_ACTUAL, mTipos.TiposApareoFichadas)
                Case mTipos.TiposApareoFichadas.intermedia, mTipos.TiposApareoFichadas.EntradaSinApareo, mTipos.TiposApareoFichadas.SalidaActiva
                    ' Actualiza el primer tipo miutos y despues el dia de la descripcion
                    drResumen.FICHADAS_OMITIDAS = drResumen.FICHADAS_OMITIDAS & TipoFichada_Description & "  " & _
                        Format(drFichadas_afectadas.FECHA_HORA, "dd/MM/yyyy HH:mm:ss") & " - "
            End Select
        Next
        ' Cuando genera el string, elimina el ultimo separador de la cadena
        If drResumen.FICHADAS_OMITIDAS.Length > 0 Then
            drResumen.FICHADAS_OMITIDAS = Mid(drResumen.FICHADAS_OMITIDAS, 1, drResumen.FICHADAS_OMITIDAS.Length - 2)
        End If
        dsInforme.RESUMEN.AddRESUMENRow(drResumen)

        For Each dr As DataSetProcesoFichadasLegajo.FICHADASRow In ds.FICHADAS
            ' Relies on the numeric order of TiposApareoFichadas: only codes with a value above
            ' SalidaFalta are listed as exceptions.
            If dr.TIPO_APAREO_ACTUAL > mTipos.TiposApareoFichadas.SalidaFalta Then
                Dim drEXCEPCIONES As DataSetLISTADOS_INFORME_CONTROL.EXEPCIONES_FICHADAS_FICHADASRow
                drEXCEPCIONES = dsInforme.EXEPCIONES_FICHADAS_FICHADAS.NewEXEPCIONES_FICHADAS_FICHADASRow
                drEXCEPCIONES.LEGAJO = LEGAJO
                drEXCEPCIONES.FECHA_HORA = dr.FECHA_HORA
                drEXCEPCIONES.DESCRIPCION_TIPO = oTIPOS_FICHADA.DESCRIPCION(CType(dr.TIPO_FICHADA, mTipos.TiposFichadaENUM))
                drEXCEPCIONES.EXCEPCION = oTIPOS_APAREO_FICHADA.DESCRIPCION(CType(dr.TIPO_APAREO_ACTUAL, mTipos.TiposApareoFichadas))

                dsInforme.EXEPCIONES_FICHADAS_FICHADAS.AddEXEPCIONES_FICHADAS_FICHADASRow(drEXCEPCIONES)
            End If
        Next dr

        If dsInforme.EXEPCIONES_FICHADAS_FICHADAS.Count > 0 Then
            Dim drEXCEPCIONES As DataSetLISTADOS_INFORME_CONTROL.EXEPCIONES_FICHADAS_LEGAJOSRow = dsInforme.EXEPCIONES_FICHADAS_LEGAJOS.NewEXEPCIONES_FICHADAS_LEGAJOSRow
            drEXCEPCIONES.LEGAJO = LEGAJO
            drEXCEPCIONES.NOMBRE = oTABLA_LEGAJOS.SELECT_NOMBRE(LEGAJO)

            dsInforme.EXEPCIONES_FICHADAS_LEGAJOS.AddEXEPCIONES_FICHADAS_LEGAJOSRow(drEXCEPCIONES)
        End If

        Using con As New SqlClient.SqlConnection(CADENA_CONEXION_SQLSERVER)
            con.Open()
            ' Every punch's classification and jornada date are written in one transaction.
            ' Punches never tied to a jornada get a null date. If an update throws, nothing is
            ' committed and the transaction is rolled back when the connection is disposed.
            Dim tx As SqlClient.SqlTransaction = con.BeginTransaction
            For Each drf As DataSetProcesoFichadasLegajo.FICHADASRow In ds.FICHADAS
                If Not drf.IsFECHA_JORNADANull() Then
                    oMOVIMIENTOS_FICHADAS.UPDATE_TIPO_APAREO(tx, drf.REGISTRO, drf.FECHA_JORNADA, drf.TIPO_APAREO_ACTUAL)
                Else
                    oMOVIMIENTOS_FICHADAS.UPDATE_TIPO_APAREO(tx, drf.REGISTRO, Nothing, drf.TIPO_APAREO_ACTUAL)
                End If
            Next
            tx.Commit()
        End Using



        Return dsInforme
    End Function

    ''' <summary>
    ''' Builds the flexible-schedule report. Daily extras, late and early minutes, and absences are
    ''' zero. It saves the punch classifications the same way as the fixed report.
    ''' </summary>
    Public Function GenerarInformeTipoHorarioFlexible() As DataSetLISTADOS_INFORME_CONTROL

        Dim dsInforme As New DataSetLISTADOS_INFORME_CONTROL
        Dim HorasNormales As Decimal = 0

        Dim drResumen As DataSetLISTADOS_INFORME_CONTROL.RESUMENRow
        For i As Integer = 0 To ds.JORNADAS.Count - 1 Step 1
            Dim cadenaFichadas As String = ""
            Dim Jusificaciones As String = ""
            Dim drJornadas As DataSetProcesoFichadasLegajo.JORNADASRow = ds.JORNADAS(i)
            Dim drJORNADAS_NEW As DataSetLISTADOS_INFORME_CONTROL.JORNADASRow = dsInforme.JORNADAS.NewJORNADASRow

            'Solo las fichadas de entrada y salida que use (o debiera usar en horario flexible)
            Dim drTurnos() As DataSetProcesoFichadasLegajo.TURNOSRow
            drTurnos = CType(ds.TURNOS.Select("FECHA = '" & Format(drJornadas.FECHA, "yyyy/MM/dd") & "'"), DataSetProcesoFichadasLegajo.TURNOSRow())
            For Each drTurno As DataSetProcesoFichadasLegajo.TURNOSRow In drTurnos
                If Not drTurno.IsHORA_FICHADA_ENTRADANull And Not drTurno.IsHORA_FICHADA_SALIDANull Then
                    cadenaFichadas = cadenaFichadas & "[E " & Format(drTurno.HORA_FICHADA_ENTRADA, "HH:mm") & "; " & Format(drTurno.HORA_FICHADA_SALIDA, "S HH:mm") & "] "
                ElseIf Not drTurno.IsHORA_FICHADA_ENTRADANull Then
                    cadenaFichadas = cadenaFichadas & "[E " & Format(drTurno.HORA_FICHADA_ENTRADA, "HH:mm") & "; S ??:??:??] "
                ElseIf Not drTurno.IsHORA_FICHADA_SALIDANull Then
                    cadenaFichadas = cadenaFichadas & "[E ??:??:??; " & Format(drTurno.HORA_FICHADA_SALIDA, "S HH:mm") & "] "
                End If
            Next drTurno

            Dim drFichadasNoUtilizadas() As System.Data.DataRow
            drFichadasNoUtilizadas = ds.FICHADAS.Select("TIPO_APAREO_ACTUAL <> " & CType(mTipos.TiposApareoFichadas.FichadaDuplicada, String) & " AND FECHA_HORA >= #" & Format(drJornadas.FECHA.Date, "MM/dd/yyyy 00:00:00") & "# AND FECHA_HORA <= #" & Format(drJornadas.FECHA.Date, "MM/dd/yyyy") & " 23:59:59#", "FECHA_HORA")

            For j As Integer = 0 To drFichadasNoUtilizadas.Count - 1 Step 1
                drJornadas.FICHADAS_VALIDAS = drJornadas.FICHADAS_VALIDAS & Format(drFichadasNoUtilizadas(j)("FECHA_HORA"), "dd/MM/yyyy HH:mm") & ";  "
            Next

            If Not drJornadas.IsCODIGO_LICENCIANull Then
                Jusificaciones = Jusificaciones & " " & drJornadas.OBSERVACIONES_LICENCIA & ";"
            End If

            ' Area de control programada para corregir la carga de falta 
            drJornadas.FALTA = False
            If Not drJornadas.IsTIPO_JUSTIFICACIONNull Then
                'agrego la descripcion
                Jusificaciones = Jusificaciones & oTIPOS_JUSTIFICACION.DESCRIPCION(CType(drJornadas.TIPO_JUSTIFICACION, mTipos.TiposJustificacionENUM)) & ";"
                'se agrego una observacion
                If drJornadas.OBSERVACIONES_JUSTIFICACION IsNot String.Empty Then
                    Jusificaciones = Jusificaciones & drJornadas.OBSERVACIONES_JUSTIFICACION & ";"
                End If
            End If

            Dim intentosMal As Boolean = False

            ' chequeo fichadas impares en la jornada actual
            For Each drTurno As DataSetProcesoFichadasLegajo.TURNOSRow In drTurnos
                If (drTurno.IsHORA_TRABAJADA_DESDENull And Not drTurno.IsHORA_TRABAJADA_HASTANull) _
                            Or (Not drTurno.IsHORA_TRABAJADA_DESDENull And drTurno.IsHORA_TRABAJADA_HASTANull) Then
                    If intentosMal = False Then
                        intentosMal = True
                        Jusificaciones = Jusificaciones & "FICHADA IMPAR; "
                    End If
                End If
            Next drTurno

            drJORNADAS_NEW.LEGAJO = Me.LEGAJO
            drJORNADAS_NEW.FECHA = drJornadas.FECHA
            drJORNADAS_NEW.TIPO_CARGA = drJornadas.TIPO_CARGA
            drJORNADAS_NEW.DIA_SEMANA = Left(oTIPOS_DIA_SEMANA.DESCRIPCION(CType(drJornadas.FECHA.DayOfWeek, mTipos.TiposDiaSemanaENUM)), 2)
            drJORNADAS_NEW.DESCRIPCION_HORARIO = drJornadas.DESCRIPCION_HORARIO
            If Not cadenaFichadas.Length = 0 Then
                drJORNADAS_NEW.FICHADAS = Mid$(cadenaFichadas, 1, cadenaFichadas.Length - 1)
            Else
                drJORNADAS_NEW.FICHADAS = ""
            End If

            ' Flexible schedules carry no daily overtime allowance or deduction.
            drJORNADAS_NEW.HORAS_EXTRAS_SIMPLES = Decimal.Zero
            drJORNADAS_NEW.DESCONTAR_MINUTOS = CType(0, Int16)
            drJORNADAS_NEW.MINUTOS_DESCONTADOS = drJornadas.MINUTOS_DESCONTADOS
            drJORNADAS_NEW.HORAS_PERMANENCIA = drJORNADAS_NEW.HORAS_PERMANENCIA + drJornadas.HORAS_PERMANENCIA
            drJORNADAS_NEW.HORAS_N = Math.Truncate((drJornadas.HORAS_N) / PARAMETRO_REDONDEO_HORAS) * PARAMETRO_REDONDEO_HORAS
            drJORNADAS_NEW.HORAS_S = Math.Truncate((drJornadas.HORAS_S) / PARAMETRO_REDONDEO_HORAS) * PARAMETRO_REDONDEO_HORAS
            drJORNADAS_NEW.HORAS_50 = Math.Truncate((drJornadas.HORAS_50) / PARAMETRO_REDONDEO_HORAS) * PARAMETRO_REDONDEO_HORAS
            drJORNADAS_NEW.HORAS_100 = Math.Truncate((drJornadas.HORAS_100) / PARAMETRO_REDONDEO_HORAS) * PARAMETRO_REDONDEO_HORAS
            drJORNADAS_NEW.FERIADO = drJornadas.FERIADO
            drJORNADAS_NEW.MINUTOS_ENTRA_TARDE = Decimal.Zero
            drJORNADAS_NEW.MINUTOS_SALE_TEMPRANO = Decimal.Zero
            drJORNADAS_NEW.FALTA = drJornadas.FALTA
            drJORNADAS_NEW.LICENCIA = Not drJornadas.IsCODIGO_LICENCIANull

            If Not Jusificaciones.Length = 0 Then
                drJORNADAS_NEW.EXCEPCIONES = Jusificaciones.TrimEnd(" "c, ";"c)
            Else
                drJORNADAS_NEW.EXCEPCIONES = ""
            End If
            drJORNADAS_NEW.FICHADAS_VALIDAS = drJornadas.FICHADAS_VALIDAS
            'Paso a la tabla
            dsInforme.JORNADAS.AddJORNADASRow(drJORNADAS_NEW)
        Next

        drResumen = dsInforme.RESUMEN.NewRESUMENRow
        drResumen.LEGAJO = LEGAJO
        drResumen.NOMBRE = oTABLA_LEGAJOS.SELECT_NOMBRE(LEGAJO)
        drResumen.DESCRIPCION_CONVENIO = LEGAJO_DESCRIPCION_CONVENIO
        drResumen.DESCRIPCION_GRUPO = LEGAJO_DESCRIPCION_GRUPO
        drResumen.HORAS_NORMALES = CALENDARIO_HORAS_NORMALES
        For i As Integer = 0 To dsInforme.JORNADAS.Count - 1 Step 1
            Dim drJornadas As DataSetLISTADOS_INFORME_CONTROL.JORNADASRow = dsInforme.JORNADAS(i)
            drResumen.CONTABILIZAR_HORAS_EXTRAS = LEGAJO_CONTABILIZAR_HORAS_EXTRAS
            drResumen.HORAS_EXTRAS_SIMPLES = drResumen.HORAS_EXTRAS_SIMPLES + drJornadas.HORAS_EXTRAS_SIMPLES
            drResumen.DESCONTAR_MINUTOS = drResumen.DESCONTAR_MINUTOS + drJornadas.DESCONTAR_MINUTOS
            drResumen.MINUTOS_DESCONTADOS = drResumen.MINUTOS_DESCONTADOS + drJornadas.MINUTOS_DESCONTADOS
            drResumen.HORAS_PERMANENCIA = drResumen.HORAS_PERMANENCIA + drJornadas.HORAS_PERMANENCIA


            ' Para las horas flexibles trabaja de modo diferente 
            ' suma todas las horas normales y las que exceden de 120 las toma como extraordinarias 
            ' Como no encontramos una cota tope de horas obligatoria, los tramos son arbitrarios, 
            ' Nos manejamos con no mas de 120 horas ordinarias para el total del mes.            
            drResumen.HORAS_N = Decimal.Zero
            ' These summary fields are overwritten on every pass. After the loop only
            ' HorasNormales is used to set the hour totals.
            drResumen.HORAS_S = Decimal.Zero
            drResumen.HORAS_50 = Decimal.Zero
            drResumen.HORAS_100 = Decimal.Zero
            drResumen.MINUTOS_ENTRA_TARDE = Decimal.Zero
            drResumen.MINUTOS_SALE_TEMPRANO = Decimal.Zero
            drResumen.FALTAS = CType(0, Int16)
            drResumen.LICENCIAS = drResumen.LICENCIAS + CType(IIf(drJornadas.LICENCIA = True, 1, 0), Short)
            drResumen.FICHADAS_VALIDAS = drResumen.FICHADAS_VALIDAS + drJornadas.FICHADAS_VALIDAS

            HorasNormales = HorasNormales + drJornadas.HORAS_N
        Next
        ' Normal hours for the whole period are capped at 120.
        If HorasNormales <= New Decimal(120.0#) Then
            drResumen.HORAS_N = HorasNormales
        Else
            drResumen.HORAS_N = New Decimal(120.0#)
        End If

        If HorasNormales - drResumen.HORAS_N > Decimal.Zero Then
            ' The excess over 120 is divided by 1.5. With 150 hours, HORAS_N is 120 and HORAS_50
            ' is 30 / 1.5 = 20.
            drResumen.HORAS_50 = CType(HorasNormales - drResumen.HORAS_N, Decimal) / CType(1.5, Decimal)
        Else
            drResumen.HORAS_50 = CType(0.0#, Decimal)
        End If


        For i As Integer = 0 To ds.FICHADAS.Rows.Count - 1 Step 1
            Dim drFichadas_afectadas As DataSetProcesoFichadasLegajo.FICHADASRow = ds.FICHADAS(i)
            Dim TipoFichada_Description As String = ""
            Select Case CType(drFichadas_afectadas.TIPO_FICHADA, mTipos.TiposFichadaENUM)
                Case mTipos.TiposFichadaENUM.Entrada
                    TipoFichada_Description = "E"
                Case mTipos.TiposFichadaENUM.Salida
                    TipoFichada_Description = "S"
            End Select
            Select Case CType(drFichadas_afectadas.TIPO_APAREO_ACTUAL, mTipos.TiposApareoFichadas)
                Case mTipos.TiposApareoFichadas.intermedia, mTipos.TiposApareoFichadas.EntradaSinApareo, mTipos.TiposApareoFichadas.SalidaActiva
                    ' Actualiza el primer tipo miutos y despues el dia de la descripcion
                    drResumen.FICHADAS_OMITIDAS = drResumen.FICHADAS_OMITIDAS & TipoFichada_Description & "  " & _
                        Format(drFichadas_afectadas.FECHA_HORA, "dd/MM/yyyy HH:mm:ss") & " - "
            End Select
        Next
        ' Cuando genera el string, elimina el ultimo separador de la cadena
        If drResumen.FICHADAS_OMITIDAS.Length > 0 Then
            drResumen.FICHADAS_OMITIDAS = Mid(drResumen.FICHADAS_OMITIDAS, 1, drResumen.FICHADAS_OMITIDAS.Length - 2)
        End If
        dsInforme.RESUMEN.AddRESUMENRow(drResumen)

        For Each dr As DataSetProcesoFichadasLegajo.FICHADASRow In ds.FICHADAS
            If dr.TIPO_APAREO_ACTUAL > mTipos.TiposApareoFichadas.SalidaFalta Then
                ' Pasa a la tabla de excepciones de fichadas
                Dim drEXCEPCIONES As DataSetLISTADOS_INFORME_CONTROL.EXEPCIONES_FICHADAS_FICHADASRow
                drEXCEPCIONES = dsInforme.EXEPCIONES_FICHADAS_FICHADAS.NewEXEPCIONES_FICHADAS_FICHADASRow
                drEXCEPCIONES.LEGAJO = LEGAJO
                drEXCEPCIONES.FECHA_HORA = dr.FECHA_HORA
                drEXCEPCIONES.DESCRIPCION_TIPO = oTIPOS_FICHADA.DESCRIPCION(CType(dr.TIPO_FICHADA, mTipos.TiposFichadaENUM))
                drEXCEPCIONES.EXCEPCION = oTIPOS_APAREO_FICHADA.DESCRIPCION(CType(dr.TIPO_APAREO_ACTUAL, mTipos.TiposApareoFichadas))

                dsInforme.EXEPCIONES_FICHADAS_FICHADAS.AddEXEPCIONES_FICHADAS_FICHADASRow(drEXCEPCIONES)
            End If
        Next dr

        If dsInforme.EXEPCIONES_FICHADAS_FICHADAS.Count > 0 Then
            Dim drEXCEPCIONES As DataSetLISTADOS_INFORME_CONTROL.EXEPCIONES_FICHADAS_LEGAJOSRow = dsInforme.EXEPCIONES_FICHADAS_LEGAJOS.NewEXEPCIONES_FICHADAS_LEGAJOSRow
            drEXCEPCIONES.LEGAJO = LEGAJO
            drEXCEPCIONES.NOMBRE = oTABLA_LEGAJOS.SELECT_NOMBRE(LEGAJO)

            dsInforme.EXEPCIONES_FICHADAS_LEGAJOS.AddEXEPCIONES_FICHADAS_LEGAJOSRow(drEXCEPCIONES)
        End If

        Using con As New SqlClient.SqlConnection(CADENA_CONEXION_SQLSERVER)
            con.Open()
            Dim tx As SqlClient.SqlTransaction = con.BeginTransaction
            For Each drf As DataSetProcesoFichadasLegajo.FICHADASRow In ds.FICHADAS
                If Not drf.IsFECHA_JORNADANull() Then
                    oMOVIMIENTOS_FICHADAS.UPDATE_TIPO_APAREO(tx, drf.REGISTRO, drf.FECHA_JORNADA, drf.TIPO_APAREO_ACTUAL)
                Else
                    oMOVIMIENTOS_FICHADAS.UPDATE_TIPO_APAREO(tx, drf.REGISTRO, Nothing, drf.TIPO_APAREO_ACTUAL)
                End If
            Next
            tx.Commit()
        End Using
        Return dsInforme


    End Function

    ''' <summary>
    ''' Lists only days with at least one flag and writes nothing to the database. Licence and
    ''' justification text is not included here. It also recalculates FALTA on the processing rows.
    ''' </summary>
    Public Function GenerarInformeExcepciones() As DataSetLISTADOS_INFORME_CONTROL
        Dim dsInforme As New DataSetLISTADOS_INFORME_CONTROL

        For i As Integer = 0 To ds.JORNADAS.Count - 1 Step 1
            Dim CadenaFichadas As String = ""
            Dim Minutos_Entra_Tarde As Decimal = 0
            Dim Minutos_Sale_Temprano As Decimal = 0
            Dim Jusificaciones As String = ""
            Dim drJornadas As DataSetProcesoFichadasLegajo.JORNADASRow = ds.JORNADAS(i)

            'Solo las fichadas de entrada y salida que use (o debiera usar en horario flexible)
            Dim drTurnos() As DataSetProcesoFichadasLegajo.TURNOSRow
            drTurnos = CType(ds.TURNOS.Select("FECHA = '" & Format(drJornadas.FECHA, "yyyy/MM/dd") & "'"), DataSetProcesoFichadasLegajo.TURNOSRow())

            For Each drTurno As DataSetProcesoFichadasLegajo.TURNOSRow In drTurnos
                If Not drTurno.IsHORA_FICHADA_ENTRADANull And Not drTurno.IsHORA_FICHADA_SALIDANull Then
                    CadenaFichadas = CadenaFichadas & " [E " & Format(drTurno.HORA_FICHADA_ENTRADA, "HH:mm") & "; " & Format(drTurno.HORA_FICHADA_SALIDA, "S HH:mm") & "] "
                ElseIf Not drTurno.IsHORA_FICHADA_ENTRADANull Then
                    CadenaFichadas = CadenaFichadas & "[E " & Format(drTurno.HORA_FICHADA_ENTRADA, "HH:mm") & "; S ??:??:??] "
                ElseIf Not drTurno.IsHORA_FICHADA_SALIDANull Then
                    CadenaFichadas = CadenaFichadas & "[E ??:??:??; " & Format(drTurno.HORA_FICHADA_SALIDA, "S HH:mm") & "] "
                End If
            Next drTurno

            'calculos para saber si entro un poco tarde

            For Each drTurno As DataSetProcesoFichadasLegajo.TURNOSRow In drTurnos
                If Not drTurno.IsHORA_TRABAJADA_DESDENull() And Not drTurno.IsHORA_TRABAJADA_HASTANull() Then
                    If drTurno.HORA_TRABAJADA_DESDE > drTurno.HORA_ENTRADA Then
                        Minutos_Entra_Tarde = Minutos_Entra_Tarde + DateDiff(DateInterval.Minute, drTurno.HORA_ENTRADA, drTurno.HORA_TRABAJADA_DESDE)
                    End If
                    If drTurno.HORA_TRABAJADA_HASTA < drTurno.HORA_SALIDA Then
                        Minutos_Sale_Temprano = Minutos_Sale_Temprano + (DateDiff(DateInterval.Minute, drTurno.HORA_TRABAJADA_HASTA, drTurno.HORA_SALIDA))
                    End If
                End If
            Next drTurno

            If Minutos_Entra_Tarde > 0 Then
                Jusificaciones = Jusificaciones & "ENTRA TARDE; "
            End If
            If Minutos_Sale_Temprano > 0 Then
                Jusificaciones = Jusificaciones & "SALE TEMPRANO; "
            End If

            ' Area de control programada para corregir la carga de falta 
            drJornadas.FALTA = False
            If Not drJornadas.FERIADO Then
                ' Controla si falto en un dia que no es feriado 
                If drJornadas.IsCODIGO_LICENCIANull Then
                    drJornadas.FALTA = True
                    For Each drTurno As DataSetProcesoFichadasLegajo.TURNOSRow In drTurnos
                        If Not drTurno.IsHORA_TRABAJADA_DESDENull() Or Not drTurno.IsHORA_TRABAJADA_HASTANull() Then
                            drJornadas.FALTA = False
                            Exit For
                        End If
                    Next drTurno
                    If drJornadas.FALTA = True Then
                        Jusificaciones = Jusificaciones & "FALTA; "
                    End If
                End If
            End If

            Dim intentosMal As Boolean = False
            ' chequeo fichadas impares en la jornada actual
            For Each drTurno As DataSetProcesoFichadasLegajo.TURNOSRow In drTurnos
                If (drTurno.IsHORA_TRABAJADA_DESDENull And Not drTurno.IsHORA_TRABAJADA_HASTANull) _
                            Or (Not drTurno.IsHORA_TRABAJADA_DESDENull And drTurno.IsHORA_TRABAJADA_HASTANull) Then
                    If intentosMal = False Then
                        intentosMal = True
                        Jusificaciones = Jusificaciones & "FICHADA IMPAR; "
                    End If
                End If
            Next drTurno

            ' Each flag added above ends in "; ", so cutting two characters removes only the last
            ' separator.
            If Jusificaciones <> "" Then
                Dim drEXCEPCIONES As DataSetLISTADOS_INFORME_CONTROL.EXCEPCIONESRow = dsInforme.EXCEPCIONES.NewEXCEPCIONESRow
                drEXCEPCIONES.LEGAJO = LEGAJO
                drEXCEPCIONES.NOMBRE = oTABLA_LEGAJOS.SELECT_NOMBRE(LEGAJO)
                drEXCEPCIONES.DESCRIPCION_RELOJ = LEGAJO_DESCRIPCION_RELOJ
                drEXCEPCIONES.DESCRIPCION_GRUPO = LEGAJO_DESCRIPCION_GRUPO
                drEXCEPCIONES.DESCRIPCION_HORARIO = drJornadas.DESCRIPCION_HORARIO
                drEXCEPCIONES.EXCEPCIONES = Jusificaciones.Substring(0, Jusificaciones.Length - 2)
                drEXCEPCIONES.FICHADAS = CadenaFichadas
                dsInforme.EXCEPCIONES.AddEXCEPCIONESRow(drEXCEPCIONES)
            End If

        Next

        Return dsInforme

    End Function
End Class
