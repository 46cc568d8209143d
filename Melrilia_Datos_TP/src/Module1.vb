''' <summary>
''' Globals of the database connection and of the current user.
''' </summary>
Public Module Module1

    Public CADENA_CONEXION_SQLSERVER As String = ""
    Public NOMBRE_BASE_DATOS As String = ""
    Public LOGIN_NAME_SQLSERVER As String = ""
    Public PASSWORD_SQLSERVER As String = ""
    ''' <summary>Server (with the instance) for the reports' SetConnection.</summary>
    Public SERVIDOR_SET_CONECTION_CRYSTAL As String = ""
    Public INTEGRATED_SECURITY As Boolean = False

    Public USUARIO As String = ""
    Public PATH_ARCHIVOS_DE_PROGRAMA As String = ""

    ''' <summary>A WHERE condition that filters nothing.</summary>
    Public Const CONST_FILTRO_NULO As String = "1 = 1"
    ''' <summary>Short value meaning "no value"; the data layer writes it as NULL.</summary>
    Public Const NULL_I As Short = Short.MinValue

    Public Const TODO As mTipos.KeyPressedEnum = mTipos.KeyPressedEnum.Generico
    Public Const DECIMALES_AMBOS_SIGNOS As mTipos.KeyPressedEnum = mTipos.KeyPressedEnum.KEY_NUMEROS
    Public Const ENTEROS_NOSIGNO As mTipos.KeyPressedEnum = mTipos.KeyPressedEnum.KEY_NUMEROS_ENTEROS

    ''' <summary>
    ''' Builds the connection string with SQL authentication. An empty instance means the default instance.
    ''' </summary>
    Public Sub ParametrosConexionBaseDatos(ByVal servidor As String, ByVal instancia As String, ByVal login As String, ByVal password As String, ByVal nombre_base_datos As String)
        SERVIDOR_SET_CONECTION_CRYSTAL = servidor
        If instancia <> "" Then SERVIDOR_SET_CONECTION_CRYSTAL = servidor & "\" & instancia
        ' Qualified: VB names ignore case, so the parameter hides the field.
        Module1.NOMBRE_BASE_DATOS = nombre_base_datos
        LOGIN_NAME_SQLSERVER = login
        PASSWORD_SQLSERVER = password
        INTEGRATED_SECURITY = False
        CADENA_CONEXION_SQLSERVER = "Data Source=" & SERVIDOR_SET_CONECTION_CRYSTAL & ";Initial Catalog=" & nombre_base_datos & ";User ID=" & login & ";Password=" & password
    End Sub

    ''' <summary>DESCRIPCION de la fila TIPO de una tabla de tipos (TIPOS_*).</summary>
    Friend Function DESCRIPCION_TIPO(ByVal tabla As String, ByVal tipo As Byte) As String
        Using cn As New SqlConnection(CADENA_CONEXION_SQLSERVER)
            cn.Open()
            Using cmd As New SqlCommand("SELECT DESCRIPCION FROM " & tabla & " WHERE TIPO = @TIPO", cn)
                cmd.Parameters.AddWithValue("@TIPO", tipo)
                Return Convert.ToString(cmd.ExecuteScalar())
            End Using
        End Using
    End Function

End Module
