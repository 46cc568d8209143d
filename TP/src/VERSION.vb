Imports Melrilia_Datos_TP
Imports Melrilia_Datos_TP.Module1
Imports System.Data.SqlClient
''' <summary>
''' Holds the schema migration steps. Each ACTUALIZAnnnn applies one version's changes and ends by
''' writing that number with UPDATE_VERSION and a history row. The checks in ACTUALIZA_BASE_DATOS
''' then skip it on later runs.
''' </summary>
Module VERSION

    ''' <summary>
    ''' DEBE TENER EL VALOR MAS RECIENTE DE NROVERSION EN HISTORIAL_CAMBIOS_VERSION
    ''' </summary>
    Public Const VERSION_BASE_DE_DATOS_MAS_RECIENTE As Integer = 1011

    ''' <summary>
    ''' DEBE TENER EL VALOR MAS RECIENTE DE FECHA_VIGENCIA EN HISTORIAL_CAMBIOS_VERSION
    ''' </summary>
    Public Const FECHA_VERSION_BASE_DE_DATOS As Date = #3/13/2021#

    ''' <summary>
    ''' Kept at module level so the Catch in ACTUALIZA_BASE_DATOS can roll it back. The step methods
    ''' take a parameter with the same name that hides this field.
    ''' </summary>
    Dim trs As SqlTransaction
    Dim Resultados As New System.Text.StringBuilder

    ''' <summary>
    ''' Opens one connection and one transaction, applies each pending step from the lowest version
    ''' up, and commits. It then shows any text gathered in Resultados. On any failure it shows the
    ''' error, rolls back and ends the application.
    ''' </summary>
    Public Sub ACTUALIZA_BASE_DATOS()
        'HISTORIAL_CAMBIOS_VERSION: Tabla que contiene el historial de toda la actualización de la base de datos y responde a una 
        '                           estructura de columnas que contienen la versión de la base (con un numero entero secuencial)
        '                           la fecha de vigencia de la misma, con la fecha del sistema en que es agregado o modificado 
        '                           el registro en la nueva tabla
        'La fecha de vigencia es fundamental si se utiliza el servivio Web para comunicar dos empresas con bases de datos distintas
        'La versión base de datos mas reciente (durante la programación) debe tener el numero entero del nuevo último nroversión
        'la fecha de vigencia debe ser acorde a la anterior un dia posterior


        Using cnn As New SqlConnection(CADENA_CONEXION_SQLSERVER)
            cnn.Open()
            ' All steps share this one transaction, so a database is either moved to the latest
            ' version in full or left exactly as it was.
            trs = cnn.BeginTransaction
            Try 'Toda esta sección debe estar dentro del try
                frmVentanaMigrando.Show()
                ' The migration runs synchronously on the UI thread and no messages are pumped
                ' meanwhile. Refresh forces the window to paint before the first long statement
                ' starts.
                frmVentanaMigrando.Refresh()


                'Revision de version 1.00.00.008
                If oVERSION.SELECT_VERSION_DATA_BASE(trs) < 84 Then
                    ' Each check rereads the version through trs, so it sees the number written by
                    ' the step before it inside the same uncommitted transaction. Steps must stay
                    ' in ascending order: 1010 reads TABLA_CALENDARIOS columns and
                    ' TABLA_LEGAJOS.CODIGO_CALENDARIO that 1001 adds. A database at 1002 runs only
                    ' 1010 and 1011.
                    ACTUALIZA84(trs) 'Actualiza versión de la base
                End If


                'Revision de versión 10.1 (1001)
                If oVERSION.SELECT_VERSION_DATA_BASE(trs) < 1001 Then
                    ACTUALIZA1001(trs) 'Actualiza versión de la base
                End If

                'Revision de versión 10.2 (1002)
                If oVERSION.SELECT_VERSION_DATA_BASE(trs) < 1002 Then
                    ACTUALIZA1002(trs) 'Actualiza versión de la base
                End If

                'Revision de versión 10.3 (1010)
                If oVERSION.SELECT_VERSION_DATA_BASE(trs) < 1010 Then
                    ACTUALIZA1010(trs) 'Actualiza versión de la base
                End If

                'Revision de versión 10.3.2403.1050 (1011)
                If oVERSION.SELECT_VERSION_DATA_BASE(trs) < VERSION_BASE_DE_DATOS_MAS_RECIENTE Then
                    ' ACTUALIZA1011 records VERSION_BASE_DE_DATOS_MAS_RECIENTE as its own number.
                    ' When a newer step is added, this check and ACTUALIZA1011 must switch to the
                    ' literal 1011. Otherwise raising the constant reruns this step on a 1011
                    ' database, where ADD MASCULINOS fails on the existing column and everything
                    ' rolls back.
                    ACTUALIZA1011(trs) 'Actualiza versión de la base
                End If
                '----------------------------------
                frmVentanaMigrando.Refresh()
                ' Reached only on success. On failure the window stays open until End terminates
                ' the process.
                frmVentanaMigrando.Close()
            Catch ex As Exception
                MessageBox.Show(ex.Message, "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                ' Rollback undoes every step run so far, DDL included, since SQL Server keeps
                ' ALTER, DROP and sp_rename inside the transaction. End then stops the whole
                ' application, so nothing after End Try runs and the program never goes on with a
                ' partly migrated schema.
                trs.Rollback()
                End
            End Try
            ' Reached only when every pending step succeeded. An exception from Commit itself goes
            ' to the caller, not to the Catch above.
            trs.Commit()
            cnn.Close()
            Dim mensaje As String = Resultados.ToString
            ' Resultados stays empty unless something appends to it. In that case the method ends
            ' without a message.
            If mensaje.Length > 0 Then
                MessageBox.Show("Se ha actualizado a la versión más reciente y se han hecho las siguientes modificaciones: " & vbNewLine & vbNewLine & vbNewLine & mensaje,
                                "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End Using
    End Sub
    ''' <summary>
    ''' Adds MASCULINOS and FEMENINOS to MOVIMIENTOS_FERIADOS and marks every existing row with
    ''' both.
    ''' </summary>
    Private Sub ACTUALIZA1011(ByVal trs As SqlTransaction)
        'Si se agrega una columna en alguna de las TABLAS debe ir el script de "alta sacado de la base"
        'claro que aun si la versión del DLL es mas reciente que la del cliente, ya tiene la nuevas columnas
        'y el cliente no tendrá estas columnas hasta que corra esta parte del código

        ' ******************************************
        ' ****                                  ****
        ' **** PASOS A INCLUIR EN CADA REVISION ****
        ' ****                                  ****
        ' ******************************************
        'Creamos las tablas nuevas que sean necesarias
        'Si se agrega una columna, valor por defecto al CREAR, depende de su configuración
        'Ej: Si vale NULL o NOT NULL conviene siempre agregar un DEFAULT para que no vale null
        'para la tablas NOT NULL se necesita declarar el DEFAULT antes porque la tabla no quedaria consistente
        'el valor default se pondria en 0, 'NULO' u otro valor, dependiendo el caso.
        'Declaramos el cambio/s a la base con el nuevo nro de versión:
        Dim VERSION As Integer = VERSION_BASE_DE_DATOS_MAS_RECIENTE
        Dim FECHA_VIGENCIA As Date = #3/13/2021#
        Dim OBSERVACIONES As String = ""
        '-------------------------2025-09-02 -Agregar Cajón nuevo Masculino-Femenino -------------------------------
        Using cmd As New SqlCommand("ALTER TABLE MOVIMIENTOS_FERIADOS ADD MASCULINOS BIT", trs.Connection, trs)
            ' ADD and UPDATE run as separate commands. SQL Server compiles a whole batch before
            ' running it, and it rejects an UPDATE that names a column added in the same batch.
            ' Existing rows get 1 in both columns. Rows inserted later stay NULL, because neither
            ' column has a DEFAULT.
            cmd.ExecuteNonQuery()
        End Using
        Using cmd As New SqlCommand("ALTER TABLE MOVIMIENTOS_FERIADOS ADD FEMENINOS BIT", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        Using cmd As New SqlCommand("UPDATE MOVIMIENTOS_FERIADOS SET MASCULINOS = 1", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        Using cmd As New SqlCommand("UPDATE MOVIMIENTOS_FERIADOS SET FEMENINOS = 1", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using

        'Actualizamos la versión de la base al final, antes de hacer el commit:
        oVERSION.UPDATE_VERSION(trs, VERSION, FECHA_VIGENCIA)
        'Ingresamos el registro en el historial de las actualizaciones de la base
        oVERSION.INSERT_HISTORIAL_VERSION(trs, VERSION, Application.ProductVersion, FECHA_VIGENCIA, OBSERVACIONES)
    End Sub
    ''' <summary>
    ''' Copies calendar rows into the new TABLA_CONVENIOS and points each employee at the matching
    ''' convenio. It relies on columns that ACTUALIZA1001 added.
    ''' </summary>
    Private Sub ACTUALIZA1010(ByVal trs As SqlTransaction)
        'Si se agrega una columna en alguna de las TABLAS debe ir el script de "alta sacado de la base"
        'claro que aun si la versión del DLL es mas reciente que la del cliente, ya tiene la nuevas columnas
        'y el cliente no tendrá estas columnas hasta que corra esta parte del código

        ' ******************************************
        ' ****                                  ****
        ' **** PASOS A INCLUIR EN CADA REVISION ****
        ' ****                                  ****
        ' ******************************************
        'Creamos las tablas nuevas que sean necesarias
        'Si se agrega una columna, valor por defecto al CREAR, depende de su configuración
        'Ej: Si vale NULL o NOT NULL conviene siempre agregar un DEFAULT para que no vale null
        'para la tablas NOT NULL se necesita declarar el DEFAULT antes porque la tabla no quedaria consistente
        'el valor default se pondria en 0, 'NULO' u otro valor, dependiendo el caso.
        'Declaramos el cambio/s a la base con el nuevo nro de versión:
        Dim VERSION As Integer = 1010
        Dim FECHA_VIGENCIA As Date = #11/21/2020#
        Dim OBSERVACIONES As String = ""
        '-------------------------2023-07-12 -Pasamos campos de CALENDARIOS a CONVENIOS y borramos sus rastros (Cod e nombre - "CALENDARIOS" a "CONVENIOS"-------------------------------
        'TABLA_LEGAJOS_JORNADAS            'TABLA_LEGAJOS_JORNADAS_TURNOS
        oTABLA_LEGAJOS_JORNADAS.CREATE(trs)
        oTABLA_LEGAJOS_JORNADAS_TURNOS.CREATE(trs)
        oTABLA_CONVENIOS.CREATE(trs)
        ' Copies CODIGO unchanged, which lets CODIGO_CONVENIO below take the CODIGO_CALENDARIO
        ' value as it is. The parameter columns read here are the ones ACTUALIZA1001 added and
        ' filled. TABLA_CALENDARIOS itself is left in place.
        Using cmd As New SqlCommand("INSERT INTO TABLA_CONVENIOS (CODIGO, DESCRIPCION, DESCONTAR_MINUTOS, HORAS_NORMALES, HORAS_EXTRAS_SIMPLES, TOPE_HORAS_EXTRAS, TIPO_HORA_FIN_SEMANA, F_ALTA, F_MODI, USUARIO) " &
                                    "SELECT CODIGO, DESCRIPCION, DESCONTAR_MINUTOS, HORAS_NORMALES, HORAS_EXTRAS_SIMPLES, TOPE_HORAS_EXTRAS, TIPO_HORA_FIN_SEMANA, F_ALTA, F_MODI, USUARIO FROM TABLA_CALENDARIOS", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        Using cmd As New SqlCommand("ALTER TABLE TABLA_LEGAJOS ADD CODIGO_CONVENIO SMALLINT", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        ' CODIGO_CALENDARIO is INT and CODIGO_CONVENIO is SMALLINT. A code outside -32768..32767
        ' raises an overflow error and rolls back the whole migration. NULL codes stay NULL.
        Using cmd As New SqlCommand("UPDATE TABLA_LEGAJOS SET CODIGO_CONVENIO = CODIGO_CALENDARIO", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        'Actualizamos la versión de la base al final, antes de hacer el commit:
        oVERSION.UPDATE_VERSION(trs, VERSION, FECHA_VIGENCIA)
        'Ingresamos el registro en el historial de las actualizaciones de la base
        oVERSION.INSERT_HISTORIAL_VERSION(trs, VERSION, Application.ProductVersion, FECHA_VIGENCIA, OBSERVACIONES)

    End Sub
    Private Sub ACTUALIZA1002(ByVal trs As SqlTransaction)
        'Si se agrega una columna en alguna de las TABLAS debe ir el script de "alta sacado de la base"
        'claro que aun si la versión del DLL es mas reciente que la del cliente, ya tiene la nuevas columnas
        'y el cliente no tendrá estas columnas hasta que corra esta parte del código

        ' ******************************************
        ' ****                                  ****
        ' **** PASOS A INCLUIR EN CADA REVISION ****
        ' ****                                  ****
        ' ******************************************
        'Creamos las tablas nuevas que sean necesarias
        'Si se agrega una columna, valor por defecto al CREAR, depende de su configuración
        'Ej: Si vale NULL o NOT NULL conviene siempre agregar un DEFAULT para que no vale null
        'para la tablas NOT NULL se necesita declarar el DEFAULT antes porque la tabla no quedaria consistente
        'el valor default se pondria en 0, 'NULO' u otro valor, dependiendo el caso.
        'Declaramos el cambio/s a la base con el nuevo nro de versión:
        Dim VERSION As Integer = 1002
        Dim FECHA_VIGENCIA As Date = #11/30/2016#
        Dim OBSERVACIONES As String = ""
        'Agregamos la TABLA_LEGAJOS.TIPO_HORARIO (TABLA_HORARIOS)
        oTIPOS_HORARIO.CREATE(trs)
        'TIPO_HORARIO por defecto 1. 1-ROTATIVO, 2-FIJO
        Using cmd As New SqlCommand("ALTER TABLE TABLA_LEGAJOS ADD TIPO_HORARIO TINYINT", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        ' Only rows present now get 1. Rows added later keep NULL, because the column has no
        ' DEFAULT.
        Using cmd As New SqlCommand("UPDATE TABLA_LEGAJOS SET TIPO_HORARIO = 1", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using

        'Actualizamos la versión de la base al final, antes de hacer el commit:
        oVERSION.UPDATE_VERSION(trs, VERSION, FECHA_VIGENCIA)
        'Ingresamos el registro en el historial de las actualizaciones de la base
        oVERSION.INSERT_HISTORIAL_VERSION(trs, VERSION, Application.ProductVersion, FECHA_VIGENCIA, OBSERVACIONES)
    End Sub

    ''' <summary>
    ''' Largest step. It moves employee calendar data onto TABLA_LEGAJOS, drops the old calendar and
    ''' exception tables, merges fichada date and time, and rebuilds turn hours as DATETIME windows.
    ''' Statement order matters: every copy runs before its source is dropped or renamed.
    ''' </summary>
    Private Sub ACTUALIZA1001(ByVal trs As SqlTransaction)
        'Si se agrega una columna en alguna de las TABLAS debe ir el script de "alta sacado de la base"
        'claro que aun si la versión del DLL es mas reciente que la del cliente, ya tiene la nuevas columnas
        'y el cliente no tendrá estas columnas hasta que corra esta parte del código

        ' ******************************************
        ' ****                                  ****
        ' **** PASOS A INCLUIR EN CADA REVISION ****
        ' ****                                  ****
        ' ******************************************
        'Creamos las tablas nuevas que sean necesarias
        'Si se agrega una columna, valor por defecto al CREAR, depende de su configuración
        'Ej: Si vale NULL o NOT NULL conviene siempre agregar un DEFAULT para que no vale null
        'para la tablas NOT NULL se necesita declarar el DEFAULT antes porque la tabla no quedaria consistente
        'el valor default se pondria en 0, 'NULO' u otro valor, dependiendo el caso.
        'Declaramos el cambio/s a la base con el nuevo nro de versión:
        Dim VERSION As Integer = 1001
        Dim FECHA_VIGENCIA As Date = #11/30/2016#
        Dim OBSERVACIONES As String = ""

        'Pasamos el CODIGO_CALENDARIO al tabla_legajos por dos motivos
        '1) Ya todos los legajos van a serun que han cambiado de horario al su primer cambio (una vez actualizado al v10)
        '2) Ya no se necesita llevar historico de los calendarios y se puede simplificar
        Using cmd As New SqlCommand("ALTER TABLE TABLA_LEGAJOS ADD CODIGO_CALENDARIO INT", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        ' Takes the row with the latest FECHA_VIGENCIA for each LEGAJO. Employees with no row in
        ' TABLA_LEGAJOS_CALENDARIOS get NULL. This must run before that table is dropped below,
        ' because it is the only source.
        Using cmd As New SqlCommand("UPDATE TABLA_LEGAJOS SET CODIGO_CALENDARIO = " &
                                    "(SELECT TOP 1 CODIGO_CALENDARIO FROM TABLA_LEGAJOS_CALENDARIOS WHERE LEGAJO = TABLA_LEGAJOS.LEGAJO ORDER BY FECHA_VIGENCIA DESC)", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using

        'Pasamo el campo que tenemos de TIPO_FORMA_CALCULO a un tinyint (bit) similar a los otros parametros con nombre 'ES XXX'
        'donde up es 1 XXX = 'S'
        'siendo: * N: TIPO_FORMA_CALCULO = 1, solo acomodaba jornadas con horas justas
        '        * S: TIPO_FORMA_CALCULO = 2, procesaba/acumulaba turnos flexibles
        Using cmd As New SqlCommand("ALTER TABLE TABLA_LEGAJOS ADD PROCESAR_TURNOS_FLEXIBLES INT", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        ' NULL = 1 is not true, so a NULL TIPO_FORMA_CALCULO falls to ELSE and becomes 1, like any
        ' value other than 1.
        Using cmd As New SqlCommand("UPDATE TABLA_LEGAJOS SET PROCESAR_TURNOS_FLEXIBLES = (CASE WHEN TIPO_FORMA_CALCULO = 1 THEN 0 ELSE 1 END)", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using

        oTIPOS_APAREO_FICHADA.CREATE(trs)
        'Tablas a borrar:
        'TABLA_LEGAJOS_CALENDARIO_JORNADAS
        'TABLA_LEGAJOS_CALENDARIO_JORNADAS_INTERVALOS
        'TABLA_LEGAJOS_CALENDARIOS
        'TIPOS_EXCEPCION_FICHADA
        'TIPOS_EXCEPCION_INTERVALO
        'TIPOS_EXCEPCION_JORNADA
        Using cmd As New SqlCommand("DROP TABLE TABLA_LEGAJOS_CALENDARIO_JORNADAS", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        Using cmd As New SqlCommand("DROP TABLE TABLA_LEGAJOS_CALENDARIO_JORNADAS_INTERVALOS", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        Using cmd As New SqlCommand("DROP TABLE TABLA_LEGAJOS_CALENDARIOS", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        Using cmd As New SqlCommand("DROP TABLE TIPOS_EXCEPCION_FICHADA", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        Using cmd As New SqlCommand("DROP TABLE TIPOS_EXCEPCION_INTERVALO", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        Using cmd As New SqlCommand("DROP TABLE TIPOS_EXCEPCION_JORNADA", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        'Cambiamos nombre a la columna "FECHA_JORNADA" de "MOVIMIENTOS_JORNADAS"
        Using cmd As New SqlCommand("EXEC SP_RENAME 'MOVIMIENTOS_JORNADAS.FECHA_JORNADA', 'FECHA'", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        'Cambiamos nombre a la columna "COMENTARIOS" de "MOVIMIENTOS_JORNADAS"
        Using cmd As New SqlCommand("EXEC SP_RENAME 'MOVIMIENTOS_JORNADAS.COMENTARIOS', 'OBSERVACIONES'", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        'Cambiamos nombre a la columna "HORAS_NORMALES" de "MOVIMIENTOS_JORNADAS" y queda más corto
        Using cmd As New SqlCommand("EXEC SP_RENAME 'MOVIMIENTOS_JORNADAS.HORAS_NORMALES', 'HORAS_N'", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        Using cmd As New SqlCommand("EXEC SP_RENAME 'MOVIMIENTOS_JORNADAS.HORAS_SIMPLES', 'HORAS_S'", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        'Fecha y Hora se unen en una fecha sola con hora
        Using cmd As New SqlCommand("ALTER TABLE MOVIMIENTOS_FICHADAS ADD FECHA_HORA DATETIME", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        ' Style 112 gives yyyymmdd and style 108 gives hh:mi:ss. The joined string converts the
        ' same way under any language or DATEFORMAT setting. If FECHA or HORA is NULL the
        ' concatenation yields NULL. This must run before FECHA and HORA are dropped, because they
        ' are the only source.
        Using cmd As New SqlCommand("UPDATE MOVIMIENTOS_FICHADAS SET FECHA_HORA = CONVERT(DATETIME, CONVERT(NVARCHAR, FECHA, 112) + ' ' + CONVERT(NVARCHAR, HORA, 108))", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        ' Dropped before FECHA and HORA are removed, since SQL Server rejects DROP COLUMN on a
        ' column an index still uses. Nothing in this step recreates it.
        Using cmd As New SqlCommand("DROP INDEX IX_MOVIMIENTOS_FICHADAS ON MOVIMIENTOS_FICHADAS", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        Using cmd As New SqlCommand("ALTER TABLE MOVIMIENTOS_FICHADAS DROP COLUMN FECHA", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        Using cmd As New SqlCommand("ALTER TABLE MOVIMIENTOS_FICHADAS DROP COLUMN HORA", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        'Agregamos la columna FECHA_JORNADA
        Using cmd As New SqlCommand("ALTER TABLE MOVIMIENTOS_FICHADAS ADD FECHA_JORNADA DATE", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        Using cmd As New SqlCommand("ALTER TABLE MOVIMIENTOS_FICHADAS ADD TIPO_APAREO TINYINT", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        'Agregamos la columna HORAS_NORMALES a TABLA_CALENDARIOS
        '1:tipo entrada/salida normal, 2: algoritmo flexible de cálculo, 3: comportamiento de turnos fijos
        Using cmd As New SqlCommand("ALTER TABLE TABLA_CALENDARIOS ADD HORAS_NORMALES REAL", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        ' Values for calendars that already exist. ACTUALIZA1010 later copies these into
        ' TABLA_CONVENIOS.
        Using cmd As New SqlCommand("UPDATE TABLA_CALENDARIOS SET HORAS_NORMALES = 6", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        Using cmd As New SqlCommand("ALTER TABLE TABLA_CALENDARIOS ADD HORAS_EXTRAS_SIMPLES REAL", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        Using cmd As New SqlCommand("UPDATE TABLA_CALENDARIOS SET HORAS_EXTRAS_SIMPLES = 0", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        Using cmd As New SqlCommand("ALTER TABLE TABLA_CALENDARIOS ADD TOPE_HORAS_EXTRAS REAL", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        Using cmd As New SqlCommand("UPDATE TABLA_CALENDARIOS SET TOPE_HORAS_EXTRAS = 4", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        Using cmd As New SqlCommand("ALTER TABLE TABLA_CALENDARIOS ADD DESCONTAR_MINUTOS SMALLINT", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        Using cmd As New SqlCommand("UPDATE TABLA_CALENDARIOS SET DESCONTAR_MINUTOS = 0", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        Using cmd As New SqlCommand("ALTER TABLE TABLA_CALENDARIOS ADD TIPO_HORA_FIN_SEMANA TINYINT", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        Using cmd As New SqlCommand("UPDATE TABLA_CALENDARIOS SET TIPO_HORA_FIN_SEMANA = 1", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        'Cambiamos nombre a la columna "FECHA_JORNADA" de "TABLA_CALENDARIOS_JORNADAS"
        Using cmd As New SqlCommand("EXEC SP_RENAME 'TABLA_CALENDARIOS_JORNADAS.FECHA_JORNADA', 'FECHA'", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        Using cmd As New SqlCommand("ALTER TABLE TABLA_CALENDARIOS_JORNADAS DROP COLUMN HORAS_MINIMAS", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        Using cmd As New SqlCommand("ALTER TABLE TABLA_CALENDARIOS_JORNADAS DROP COLUMN HORAS_NORMALES", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        Using cmd As New SqlCommand("ALTER TABLE TABLA_CALENDARIOS_JORNADAS DROP COLUMN HORAS_SIMPLES", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        Using cmd As New SqlCommand("ALTER TABLE TABLA_CALENDARIOS_JORNADAS DROP COLUMN HORAS_50", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        Using cmd As New SqlCommand("ALTER TABLE TABLA_CALENDARIOS_JORNADAS DROP COLUMN HORAS_100", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        Using cmd As New SqlCommand("ALTER TABLE TABLA_CALENDARIOS_JORNADAS DROP COLUMN DESCONTAR_MINUTOS", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        'Cambiamos de nombre esta tabal
        Using cmd As New SqlCommand("DROP INDEX IX_TABLA_JORNADAS_INTERVALOS ON TABLA_CALENDARIOS_JORNADAS_INTERVALOS", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        ' Renamed before the column rename and the new index below, which both address the table
        ' as TABLA_CALENDARIOS_TURNOS. sp_rename does not update views or procedures that still
        ' use the old name.
        Using cmd As New SqlCommand("EXEC SP_RENAME 'TABLA_CALENDARIOS_JORNADAS_INTERVALOS', 'TABLA_CALENDARIOS_TURNOS'", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        'Cambiamos nombre a la columna "FECHA_JORNADA" de "TABLA_CALENDARIOS_TURNOS"
        Using cmd As New SqlCommand("EXEC SP_RENAME 'TABLA_CALENDARIOS_TURNOS.FECHA_JORNADA', 'FECHA'", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        Using cmd As New SqlCommand("ALTER TABLE TABLA_CALENDARIOS_TURNOS ADD TIPO_ALGORITMO_FLEXIBLE TINYINT", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        ' The & operator turns the enum member into its underlying number, so the SQL receives a
        ' numeric literal.
        Using cmd As New SqlCommand("UPDATE TABLA_CALENDARIOS_TURNOS SET TIPO_ALGORITMO_FLEXIBLE = " & TIPO_ALGORITMO_FLEXIBLE.CALCULO_FLEXIBLE, trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        Using cmd As New SqlCommand("ALTER TABLE TABLA_CALENDARIOS_TURNOS ADD HORA_INICIA_ENTRADA DATETIME", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        ' HORA_ENTRADA is treated as minutes after midnight and added to FECHA. The result is a
        ' window from two hours before to two hours after. For HORA_ENTRADA 480 the window runs
        ' from FECHA plus 360 minutes (06:00) to FECHA plus 600 minutes (10:00). The salida
        ' columns below follow the same rule with HORA_SALIDA.
        Using cmd As New SqlCommand("UPDATE TABLA_CALENDARIOS_TURNOS SET HORA_INICIA_ENTRADA = DATEADD(minute, HORA_ENTRADA - 120, CONVERT(datetime, FECHA))", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        Using cmd As New SqlCommand("ALTER TABLE TABLA_CALENDARIOS_TURNOS ADD HORA_TERMINA_ENTRADA DATETIME", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        Using cmd As New SqlCommand("UPDATE TABLA_CALENDARIOS_TURNOS SET HORA_TERMINA_ENTRADA = DATEADD(minute, HORA_ENTRADA + 120, CONVERT(datetime, FECHA))", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        Using cmd As New SqlCommand("ALTER TABLE TABLA_CALENDARIOS_TURNOS ADD HORA_INICIA_SALIDA DATETIME", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        Using cmd As New SqlCommand("UPDATE TABLA_CALENDARIOS_TURNOS SET HORA_INICIA_SALIDA = DATEADD(minute, HORA_SALIDA - 120, CONVERT(datetime, FECHA))", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        Using cmd As New SqlCommand("ALTER TABLE TABLA_CALENDARIOS_TURNOS ADD HORA_TERMINA_SALIDA DATETIME", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        Using cmd As New SqlCommand("UPDATE TABLA_CALENDARIOS_TURNOS SET HORA_TERMINA_SALIDA = DATEADD(minute, HORA_SALIDA + 120, CONVERT(datetime, FECHA))", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        ' The integer HORA_ENTRADA can only be dropped after HORA_INICIA_ENTRADA and
        ' HORA_TERMINA_ENTRADA have been filled from it. After this line its value survives only
        ' in those two columns.
        Using cmd As New SqlCommand("ALTER TABLE TABLA_CALENDARIOS_TURNOS DROP COLUMN HORA_ENTRADA", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        Using cmd As New SqlCommand("ALTER TABLE TABLA_CALENDARIOS_TURNOS ADD HORA_ENTRADA DATETIME", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        Using cmd As New SqlCommand("UPDATE TABLA_CALENDARIOS_TURNOS SET HORA_ENTRADA = DATEADD(minute, 120, HORA_INICIA_ENTRADA)", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        ' Same ordering as for HORA_ENTRADA: both salida window columns are filled before the
        ' integer HORA_SALIDA goes.
        Using cmd As New SqlCommand("ALTER TABLE TABLA_CALENDARIOS_TURNOS DROP COLUMN HORA_SALIDA", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        Using cmd As New SqlCommand("ALTER TABLE TABLA_CALENDARIOS_TURNOS ADD HORA_SALIDA DATETIME", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        Using cmd As New SqlCommand("UPDATE TABLA_CALENDARIOS_TURNOS SET HORA_SALIDA = DATEADD(minute, 120, HORA_INICIA_SALIDA)", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using

        'Salir de uso: REPORTA_AUSENCIA_INJUSTIFICADA de TABLA_CALENDARIOS_TURNOS
        Using cmd As New SqlCommand("ALTER TABLE TABLA_CALENDARIOS_TURNOS DROP COLUMN REPORTA_AUSENCIA_INJUSTIFICADA", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        'Generamos el indice para la fecha de TURNO
        Using cmd As New SqlCommand("CREATE NONCLUSTERED INDEX IX_TABLA_CALENDARIOS_JORNADAS_TURNOS_FECHA ON TABLA_CALENDARIOS_TURNOS (FECHA)", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        'Salir de uso: HORAS_NORMALES,HORAS_SIMPLES,HORAS_50, HORAS_100,DESCONTAR_MINUTOS de TABLA_HORARIOS
        Using cmd As New SqlCommand("ALTER TABLE TABLA_HORARIOS DROP COLUMN HORAS_NORMALES", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        Using cmd As New SqlCommand("ALTER TABLE TABLA_HORARIOS DROP COLUMN HORAS_SIMPLES", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        Using cmd As New SqlCommand("ALTER TABLE TABLA_HORARIOS DROP COLUMN HORAS_50", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        Using cmd As New SqlCommand("ALTER TABLE TABLA_HORARIOS DROP COLUMN HORAS_100", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        Using cmd As New SqlCommand("ALTER TABLE TABLA_HORARIOS DROP COLUMN DESCONTAR_MINUTOS", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        'Cambiamos de nombre esta tabal
        Using cmd As New SqlCommand("EXEC SP_RENAME 'TABLA_HORARIOS_INTERVALOS', 'TABLA_HORARIOS_TURNOS'", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using

        'cambio las horas de entrada
        Using cmd As New SqlCommand("ALTER TABLE TABLA_HORARIOS_TURNOS ADD HORA_INICIA_ENTRADA SMALLINT", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        ' Unlike the calendar turns, these stay SMALLINT in the same unit as HORA_ENTRADA, with a
        ' margin of 60. HORA_ENTRADA 480 gives 420 and 540. Nothing wraps the result, so 30 gives
        ' -30.
        Using cmd As New SqlCommand("UPDATE TABLA_HORARIOS_TURNOS SET HORA_INICIA_ENTRADA = HORA_ENTRADA - 60", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        Using cmd As New SqlCommand("ALTER TABLE TABLA_HORARIOS_TURNOS ADD HORA_TERMINA_ENTRADA SMALLINT", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        Using cmd As New SqlCommand("UPDATE TABLA_HORARIOS_TURNOS SET HORA_TERMINA_ENTRADA = HORA_ENTRADA + 60", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        'cambio las horas de salida
        Using cmd As New SqlCommand("ALTER TABLE TABLA_HORARIOS_TURNOS ADD HORA_INICIA_SALIDA SMALLINT", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        Using cmd As New SqlCommand("UPDATE TABLA_HORARIOS_TURNOS SET HORA_INICIA_SALIDA = HORA_SALIDA - 60", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        Using cmd As New SqlCommand("ALTER TABLE TABLA_HORARIOS_TURNOS ADD HORA_TERMINA_SALIDA SMALLINT", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        Using cmd As New SqlCommand("UPDATE TABLA_HORARIOS_TURNOS SET HORA_TERMINA_SALIDA = HORA_SALIDA + 60", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using

        'Salir de uso: TIEMPO_INICIO_FICHADAS, AUTOMATICA, FRECUENCIA e IP y PUERTO del reloj de PARAMETROS 
        Using cmd As New SqlCommand("ALTER TABLE TABLA_PARAMETROS DROP COLUMN TIEMPO_INICIO_FICHADAS", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        Using cmd As New SqlCommand("ALTER TABLE TABLA_PARAMETROS DROP COLUMN TIEMPO_FIN_FICHADAS", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        Using cmd As New SqlCommand("ALTER TABLE TABLA_PARAMETROS DROP COLUMN DESCARGA_FICHADAS_AUTOMATICAS", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        Using cmd As New SqlCommand("ALTER TABLE TABLA_PARAMETROS DROP COLUMN FRECUENCIA_DESCARGA_FICHADAS", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        Using cmd As New SqlCommand("ALTER TABLE TABLA_PARAMETROS DROP COLUMN IP_RELOJ", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        Using cmd As New SqlCommand("ALTER TABLE TABLA_PARAMETROS DROP COLUMN PUERTO_RELOJ", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        Using cmd As New SqlCommand("ALTER TABLE TABLA_PARAMETROS DROP COLUMN HORAS_NORMALES", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        Using cmd As New SqlCommand("ALTER TABLE TABLA_PARAMETROS DROP COLUMN HORAS_SIMPLES", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        Using cmd As New SqlCommand("ALTER TABLE TABLA_PARAMETROS DROP COLUMN HORAS_50", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        Using cmd As New SqlCommand("ALTER TABLE TABLA_PARAMETROS DROP COLUMN HORAS_100", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using


        'Amplio el concepto Redondea horas (redondeo lleva a fracción de hora)
        Using cmd As New SqlCommand("ALTER TABLE TABLA_PARAMETROS ADD REDONDEO_HORAS REAL", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        Using cmd As New SqlCommand("UPDATE TABLA_PARAMETROS SET REDONDEO_HORAS = 0.5", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        'Nuevas columnas para definir la hora de inicio y fin de la noche
        Using cmd As New SqlCommand("ALTER TABLE TABLA_PARAMETROS ADD HORA_NOCHE_DESDE TIME(7)", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        Using cmd As New SqlCommand("ALTER TABLE TABLA_PARAMETROS ADD HORA_NOCHE_HASTA TIME(7)", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        'Horario en que comienza el descanso que reduce alguna hora en el sábado
        Using cmd As New SqlCommand("ALTER TABLE TABLA_PARAMETROS ADD HORA_SABADO_DESCANSO_COMIENZA TIME(7)", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        Using cmd As New SqlCommand("ALTER TABLE TABLA_PARAMETROS ADD TOLERANCIA_ENTRADA SMALLINT", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        Using cmd As New SqlCommand("UPDATE TABLA_PARAMETROS SET TOLERANCIA_ENTRADA = 0", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        Using cmd As New SqlCommand("ALTER TABLE TABLA_PARAMETROS ADD TOLERANCIA_SALIDA SMALLINT", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        Using cmd As New SqlCommand("UPDATE TABLA_PARAMETROS SET TOLERANCIA_SALIDA = 0", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        Using cmd As New SqlCommand("ALTER TABLE TABLA_PARAMETROS ADD TIPO_ALGORITMO_FLEXIBLE TINYINT", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        Using cmd As New SqlCommand("UPDATE TABLA_PARAMETROS SET TIPO_ALGORITMO_FLEXIBLE = " & TIPO_ALGORITMO_FLEXIBLE.CALCULO_FLEXIBLE, trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        'Reducir jornadas durante el fin de semana
        Using cmd As New SqlCommand("ALTER TABLE TABLA_PARAMETROS ADD REDUCIR_JORNADA_FINSEMANA BIT", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        Using cmd As New SqlCommand("UPDATE TABLA_PARAMETROS SET REDUCIR_JORNADA_FINSEMANA = 0", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using
        'Actualizamos la hora de inicio de descanso del fin de semana, noche desde y hasta por defecto:
        oTABLA_PARAMETROS.UPDATE_HORA_SABADO_DESCANSO_COMIENZA(trs, TimeSpan.Parse("13:00"))
        oTABLA_PARAMETROS.UPDATE_HORA_NOCHE_DESDE(trs, TimeSpan.Parse("21:00"))
        oTABLA_PARAMETROS.UPDATE_HORA_NOCHE_HASTA(trs, TimeSpan.Parse("06:00"))
        'Creamos la TINYINT tipo de hora fin de semana de TABLA_CALENDARIOS
        oTIPOS_HORA_FIN_SEMANA.CREATE(trs)
        'Creamo la TINYINT que identifica cada algoritmo que puede usar un turno
        oTIPOS_ALGORITMO_FLEXIBLE.CREATE(trs)

        'Actualizamos la versión de la base al final, antes de hacer el commit:
        oVERSION.UPDATE_VERSION(trs, VERSION, FECHA_VIGENCIA)
        'Ingresamos el registro en el historial de las actualizaciones de la base
        oVERSION.INSERT_HISTORIAL_VERSION(trs, VERSION, Application.ProductVersion, FECHA_VIGENCIA, OBSERVACIONES)
    End Sub
    ''' <summary>
    ''' Oldest step. It adds a nullable OBSERVACIONES column to MOVIMIENTOS_FICHADAS, so existing
    ''' rows get NULL.
    ''' </summary>
    Private Sub ACTUALIZA84(ByVal trs As SqlTransaction)
        'Si se agrega una columna en alguna de las TABLAS debe ir el script de "alta sacado de la base"
        'claro que aun si la versión del DLL es mas reciente que la del cliente, ya tiene la nuevas columnas
        'y el cliente no tendrá estas columnas hasta que corra esta parte del código

        ' ******************************************
        ' ****                                  ****
        ' **** PASOS A INCLUIR EN CADA REVISION ****
        ' ****                                  ****
        ' ******************************************
        'Creamos las tablas nuevas que sean necesarias
        'Si se agrega una columna, valor por defecto al CREAR, depende de su configuración
        'Ej: Si vale NULL o NOT NULL conviene siempre agregar un DEFAULT para que no vale null
        'para la tablas NOT NULL se necesita declarar el DEFAULT antes porque la tabla no quedaria consistente
        'el valor default se pondria en 0, 'NULO' u otro valor, dependiendo el caso.
        'Declaramos el cambio/s a la base con el nuevo nro de versión:
        Dim VERSION As Integer = 84
        Dim FECHA_VIGENCIA As Date = #11/30/2016#
        Dim OBSERVACIONES As String = ""
        'Agregamos la columna observaciones a las fichadas
        Using cmd As New SqlCommand("ALTER TABLE MOVIMIENTOS_FICHADAS ADD OBSERVACIONES NVARCHAR(128)", trs.Connection, trs)
            cmd.ExecuteNonQuery()
        End Using

        'Actualizamos la versión de la base al final, antes de hacer el commit:
        oVERSION.UPDATE_VERSION(trs, VERSION, FECHA_VIGENCIA)
        'Ingresamos el registro en el historial de las actualizaciones de la base
        oVERSION.INSERT_HISTORIAL_VERSION(trs, VERSION, Application.ProductVersion, FECHA_VIGENCIA, OBSERVACIONES)
    End Sub

End Module
