''' <summary>
''' MOVIMIENTOS_FICHADAS: fichadas. REGISTRO es la identidad; LEGAJO + FECHA_HORA identifican la fichada para
''' EXISTE, DELETE y ACTIVO.
''' </summary>
Public Class oMOVIMIENTOS_FICHADAS

    ''' <summary>
    ''' Fichadas con las descripciones que muestra la grilla de fichadas (legajo, convenio, reloj, día, tipos);
    ''' DESCRIPCION_CONVNEIO y USAURIO van escritos como en la grilla. Quien la usa agrega el WHERE.
    ''' </summary>
    Public Const SQL As String = "SELECT MOVIMIENTOS_FICHADAS.REGISTRO, MOVIMIENTOS_FICHADAS.LEGAJO, TABLA_LEGAJOS.NOMBRE" &
        ", TABLA_CONVENIOS.DESCRIPCION AS DESCRIPCION_CONVNEIO, TABLA_RELOJES.DESCRIPCION AS DESCRIPCION_RELOJ" &
        ", TIPOS_DIA_SEMANA.DESCRIPCION AS DESCRIPCION_DIA_SEMANA, MOVIMIENTOS_FICHADAS.FECHA_HORA" &
        ", MOVIMIENTOS_FICHADAS.TIPO_FICHADA, TIPOS_FICHADA.DESCRIPCION AS DESCRIPCION_TIPO_FICHADA" &
        ", MOVIMIENTOS_FICHADAS.TIPO_REGISTRO, TIPOS_REGISTRO_FICHADA.DESCRIPCION AS DESCRIPCION_TIPO_REGISTRO" &
        ", MOVIMIENTOS_FICHADAS.TIPO_APAREO, TIPOS_APAREO_FICHADA.DESCRIPCION AS DESCRIPCION_TIPO_APAREO" &
        ", MOVIMIENTOS_FICHADAS.FECHA_JORNADA, MOVIMIENTOS_FICHADAS.ACTIVO, MOVIMIENTOS_FICHADAS.OBSERVACIONES" &
        ", MOVIMIENTOS_FICHADAS.F_ALTA, MOVIMIENTOS_FICHADAS.F_MODI, MOVIMIENTOS_FICHADAS.USUARIO AS USAURIO" &
        " FROM MOVIMIENTOS_FICHADAS" &
        " LEFT JOIN TABLA_LEGAJOS ON TABLA_LEGAJOS.LEGAJO = MOVIMIENTOS_FICHADAS.LEGAJO" &
        " LEFT JOIN TABLA_CONVENIOS ON TABLA_CONVENIOS.CODIGO = TABLA_LEGAJOS.CODIGO_CONVENIO" &
        " LEFT JOIN TABLA_RELOJES ON TABLA_RELOJES.CODIGO = TABLA_LEGAJOS.CODIGO_RELOJ" &
        " LEFT JOIN TIPOS_DIA_SEMANA ON TIPOS_DIA_SEMANA.TIPO = DATEPART(dw, MOVIMIENTOS_FICHADAS.FECHA_HORA)" &
        " LEFT JOIN TIPOS_FICHADA ON TIPOS_FICHADA.TIPO = MOVIMIENTOS_FICHADAS.TIPO_FICHADA" &
        " LEFT JOIN TIPOS_REGISTRO_FICHADA ON TIPOS_REGISTRO_FICHADA.TIPO = MOVIMIENTOS_FICHADAS.TIPO_REGISTRO" &
        " LEFT JOIN TIPOS_APAREO_FICHADA ON TIPOS_APAREO_FICHADA.TIPO = MOVIMIENTOS_FICHADAS.TIPO_APAREO"

    ''' <summary>
    ''' Uses its own connection and compares FECHA_HORA by exact equality, so the time must match to
    ''' the stored precision. There is no ACTIVO filter, so rows cancelled through ACTIVO still
    ''' count.
    ''' </summary>
    Public Shared Function EXISTE(legajo As String, fecha_hora As Date) As Boolean
        Using cn As New SqlConnection(CADENA_CONEXION_SQLSERVER)
            cn.Open()
            Using cmd As New SqlCommand("SELECT COUNT(*) FROM MOVIMIENTOS_FICHADAS WHERE LEGAJO = @LEGAJO AND FECHA_HORA = @FECHA_HORA", cn)
                cmd.Parameters.AddWithValue("@LEGAJO", legajo)
                cmd.Parameters.AddWithValue("@FECHA_HORA", fecha_hora)
                Return CInt(cmd.ExecuteScalar()) > 0
            End Using
        End Using
    End Function

    ''' <summary>Agrega la fichada, activa, y devuelve su REGISTRO.</summary>
    Public Shared Function INSERT(trs As SqlTransaction, legajo As String, fecha_hora As Date, tipo_fichada As mTipos.TiposFichadaENUM, tipo_registro As mTipos.TiposRegistroFichadaENUM, observaciones As String) As Integer
        ' Both statements go in one batch, and the SELECT returns SCOPE_IDENTITY(), the REGISTRO
        ' made by this INSERT in this scope. The CAST to INT lets CInt read it directly. ACTIVO
        ' starts at 1. TIPO_APAREO and FECHA_JORNADA are left for UPDATE_TIPO_APAREO to write.
        Using cmd As New SqlCommand("INSERT INTO MOVIMIENTOS_FICHADAS (LEGAJO, FECHA_HORA, TIPO_FICHADA, TIPO_REGISTRO, ACTIVO, OBSERVACIONES, F_ALTA, USUARIO)" &
                                    " VALUES (@LEGAJO, @FECHA_HORA, @TIPO_FICHADA, @TIPO_REGISTRO, 1, @OBSERVACIONES, GETDATE(), @USUARIO); SELECT CAST(SCOPE_IDENTITY() AS INT)", trs.Connection, trs)
            cmd.Parameters.AddWithValue("@LEGAJO", legajo)
            cmd.Parameters.AddWithValue("@FECHA_HORA", fecha_hora)
            ' The enums are declared As Byte, so CByte sends the plain numeric key of the TIPOS_*
            ' table, e.g. Salida sends 2.
            cmd.Parameters.AddWithValue("@TIPO_FICHADA", CByte(tipo_fichada))
            cmd.Parameters.AddWithValue("@TIPO_REGISTRO", CByte(tipo_registro))
            ' A parameter whose value is Nothing is not sent to the server, so callers pass "" for
            ' no observations.
            cmd.Parameters.AddWithValue("@OBSERVACIONES", observaciones)
            cmd.Parameters.AddWithValue("@USUARIO", USUARIO)
            Return CInt(cmd.ExecuteScalar())
        End Using
    End Function

    ''' <summary>
    ''' Finds the row by REGISTRO, so it can change LEGAJO and FECHA_HORA too, while EXISTE, DELETE
    ''' and ACTIVO find rows by LEGAJO + FECHA_HORA. ACTIVO, TIPO_APAREO and FECHA_JORNADA are not
    ''' touched.
    ''' </summary>
    Public Shared Sub UPDATE(trs As SqlTransaction, registro As Integer, legajo As String, fecha_hora As Date, tipo_fichada As mTipos.TiposFichadaENUM, tipo_registro As mTipos.TiposRegistroFichadaENUM, observaciones As String)
        Using cmd As New SqlCommand("UPDATE MOVIMIENTOS_FICHADAS SET LEGAJO = @LEGAJO, FECHA_HORA = @FECHA_HORA, TIPO_FICHADA = @TIPO_FICHADA, TIPO_REGISTRO = @TIPO_REGISTRO" &
                                    ", OBSERVACIONES = @OBSERVACIONES, F_MODI = GETDATE(), USUARIO = @USUARIO WHERE REGISTRO = @REGISTRO", trs.Connection, trs)
            cmd.Parameters.AddWithValue("@LEGAJO", legajo)
            cmd.Parameters.AddWithValue("@FECHA_HORA", fecha_hora)
            cmd.Parameters.AddWithValue("@TIPO_FICHADA", CByte(tipo_fichada))
            cmd.Parameters.AddWithValue("@TIPO_REGISTRO", CByte(tipo_registro))
            cmd.Parameters.AddWithValue("@OBSERVACIONES", observaciones)
            cmd.Parameters.AddWithValue("@USUARIO", USUARIO)
            cmd.Parameters.AddWithValue("@REGISTRO", registro)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' Removes every row with this LEGAJO and FECHA_HORA, active or not, so duplicates at the same
    ''' instant all go.
    ''' </summary>
    Public Shared Sub DELETE(trs As SqlTransaction, legajo As String, fecha_hora As Date)
        Using cmd As New SqlCommand("DELETE FROM MOVIMIENTOS_FICHADAS WHERE LEGAJO = @LEGAJO AND FECHA_HORA = @FECHA_HORA", trs.Connection, trs)
            cmd.Parameters.AddWithValue("@LEGAJO", legajo)
            cmd.Parameters.AddWithValue("@FECHA_HORA", fecha_hora)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' Graba el resultado del apareo de la fichada. fecha_jornada Nothing (la fichada no quedó en ninguna
    ''' jornada) se graba NULL.
    ''' </summary>
    Public Shared Sub UPDATE_TIPO_APAREO(trs As SqlTransaction, registro As Integer, fecha_jornada As Date, tipo_apareo As Byte)
        ' Unlike the other writes, this one leaves F_MODI and USUARIO as they are. It records only
        ' the pairing result for the row with this REGISTRO.
        Using cmd As New SqlCommand("UPDATE MOVIMIENTOS_FICHADAS SET FECHA_JORNADA = @FECHA_JORNADA, TIPO_APAREO = @TIPO_APAREO WHERE REGISTRO = @REGISTRO", trs.Connection, trs)
            ' For a Date, Nothing is Date.MinValue, so passing Nothing or #1/1/0001# writes NULL.
            ' CObj gives both branches of If the type Object, so DBNull.Value is not forced to a
            ' Date.
            cmd.Parameters.AddWithValue("@FECHA_JORNADA", If(fecha_jornada = Nothing, CObj(DBNull.Value), fecha_jornada))
            ' A raw Byte, holding the values of mTipos.TiposApareoFichadas.
            cmd.Parameters.AddWithValue("@TIPO_APAREO", tipo_apareo)
            cmd.Parameters.AddWithValue("@REGISTRO", registro)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>Anula (False) o recupera (True) la fichada del legajo en fecha_hora.</summary>
    Public Shared WriteOnly Property ACTIVO(legajo As String, fecha_hora As Date, trs As SqlTransaction) As Boolean
        Set(value As Boolean)
            ' A write-only property with parameters, called as ACTIVO(legajo, fecha_hora, trs) =
            ' False. It updates every row of the legajo at that exact instant and stamps F_MODI
            ' and USUARIO.
            Using cmd As New SqlCommand("UPDATE MOVIMIENTOS_FICHADAS SET ACTIVO = @ACTIVO, F_MODI = GETDATE(), USUARIO = @USUARIO WHERE LEGAJO = @LEGAJO AND FECHA_HORA = @FECHA_HORA", trs.Connection, trs)
                cmd.Parameters.AddWithValue("@ACTIVO", value)
                cmd.Parameters.AddWithValue("@USUARIO", USUARIO)
                cmd.Parameters.AddWithValue("@LEGAJO", legajo)
                cmd.Parameters.AddWithValue("@FECHA_HORA", fecha_hora)
                cmd.ExecuteNonQuery()
            End Using
        End Set
    End Property

End Class
