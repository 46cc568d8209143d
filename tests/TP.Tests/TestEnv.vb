Imports System.IO
Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Prepara lo que Main deja listo después del control de licencia: carpeta de datos con CONFIGURACION.XML apuntando
''' al servidor de pruebas, parámetros de conexión y usuario vacío. Y atajos de SQL para las comprobaciones.
''' </summary>
Public Module TestEnv

    Public ReadOnly Property Carpeta As String = Path.Combine(Path.GetTempPath(), "tp-tests")

    Public Sub Init(Optional ByVal baseDatos As String = "TP")
        Directory.CreateDirectory(Carpeta)
        Melrilia_Datos_TP.Module1.PATH_ARCHIVOS_DE_PROGRAMA = Carpeta
        DrabeTor.oConfiguracionPATHs.Init()
        DrabeTor.oConfiguracionPATHs.PATH_ACTUAL = DrabeTor.oConfiguracionPATHs.PATHS(0)
        DrabeTor.oConfiguracionLocal.Init()
        DrabeTor.oConfiguracionLocal.SERVIDOR_SQLSERVER = "127.0.0.1"
        DrabeTor.oConfiguracionLocal.INSTANCIA_SQLSERVER = "SQLEXPRESS"
        DrabeTor.oConfiguracionLocal.LOGIN_NAME_SQLSERVER = "tp"
        DrabeTor.oConfiguracionLocal.PASSWORD_SQLSERVER = "tp"
        DrabeTor.oConfiguracionLocal.NOMBRE_BASE_DATOS = baseDatos
        DrabeTor.oConfiguracionLocal.Grabar()
        Melrilia_Datos_TP.Module1.ParametrosConexionBaseDatos("127.0.0.1", "SQLEXPRESS", "tp", "tp", baseDatos)
        Melrilia_Datos_TP.Module1.USUARIO = ""
        Ui.Reset()
    End Sub

    Private Function Comando(ByVal cn As SqlConnection, ByVal texto As String, ByVal prms() As Object) As SqlCommand
        Dim cmd As New SqlCommand(texto, cn)
        For i As Integer = 0 To prms.Length - 1 Step 2
            cmd.Parameters.AddWithValue(CStr(prms(i)), If(prms(i + 1), DBNull.Value))
        Next
        Return cmd
    End Function

    ''' <summary>prms: nombre, valor, nombre, valor...</summary>
    Public Function Sql(ByVal texto As String, ParamArray prms() As Object) As Integer
        Using cn As New SqlConnection(Melrilia_Datos_TP.Module1.CADENA_CONEXION_SQLSERVER)
            cn.Open()
            Return Comando(cn, texto, prms).ExecuteNonQuery()
        End Using
    End Function

    Public Function Scalar(ByVal texto As String, ParamArray prms() As Object) As Object
        Using cn As New SqlConnection(Melrilia_Datos_TP.Module1.CADENA_CONEXION_SQLSERVER)
            cn.Open()
            Return Comando(cn, texto, prms).ExecuteScalar()
        End Using
    End Function

    Public Function Table(ByVal texto As String, ParamArray prms() As Object) As DataTable
        Using cn As New SqlConnection(Melrilia_Datos_TP.Module1.CADENA_CONEXION_SQLSERVER)
            Dim dt As New DataTable
            Call New SqlDataAdapter(Comando(cn, texto, prms)).Fill(dt)
            Return dt
        End Using
    End Function

End Module

''' <summary>
''' Atiende las ventanas modales que abre el código probado: responde los cuadros de mensaje (guardando su texto) y
''' ejecuta una acción sobre los diálogos esperados. Funciona con un temporizador de Windows Forms, que corre mientras
''' el bucle de mensajes del diálogo está activo.
''' </summary>
Public Module Ui

    Public ReadOnly Messages As New List(Of String)
    Private ReadOnly Respuestas As New Queue(Of DialogResult)
    Private ReadOnly Acciones As New List(Of KeyValuePair(Of Type, Action(Of Form)))
    Private ReadOnly Atendidos As New HashSet(Of Form)
    <ThreadStatic> Private Temporizador As Timer

    Public Sub Reset()
        Messages.Clear()
        Respuestas.Clear()
        Acciones.Clear()
        Atendidos.Clear()
        If Temporizador Is Nothing Then
            Temporizador = New Timer With {.Interval = 30}
            AddHandler Temporizador.Tick, AddressOf Revisar
            Temporizador.Start()
        End If
    End Sub

    ''' <summary>Respuestas para los próximos cuadros de mensaje, en orden. Sin respuesta: el botón por defecto.</summary>
    Public Sub Answer(ParamArray answers() As DialogResult)
        For Each r In answers
            Respuestas.Enqueue(r)
        Next
    End Sub

    ''' <summary>La próxima vez que se muestre un formulario del tipo T, ejecuta act sobre él.</summary>
    Public Sub OnDialog(Of T As Form)(ByVal act As Action(Of T))
        Acciones.Add(New KeyValuePair(Of Type, Action(Of Form))(GetType(T), Sub(f) act(DirectCast(f, T))))
    End Sub

    Public Sub Pump()
        For i As Integer = 1 To 5
            Application.DoEvents()
        Next
    End Sub

    Public Sub Click(ByVal boton As Object)
        boton.PerformClick()
        Pump()
    End Sub

    Private Sub Revisar(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Visible OrElse Atendidos.Contains(f) Then Continue For
            If f.GetType().Name = "MessageBoxForm" Then
                Atendidos.Add(f)
                Messages.Add(CStr(Campo(f, "msgbox_text")))
                f.DialogResult = If(Respuestas.Count > 0, Respuestas.Dequeue(), PorDefecto(f))
                Exit For
            End If
            Dim i As Integer = Acciones.FindIndex(Function(a) a.Key.IsInstanceOfType(f))
            If i >= 0 AndAlso f.Modal Then
                Dim act = Acciones(i).Value
                Acciones.RemoveAt(i)
                Atendidos.Add(f)
                ' Se ejecuta desde el bucle de mensajes y no dentro del Tick, para que los mensajes que abra se atiendan.
                Dim formulario As Form = f
                f.BeginInvoke(New MethodInvoker(Sub() act(formulario)))
                Exit For
            End If
        Next
    End Sub

    Private Function Campo(ByVal f As Form, ByVal nombre As String) As Object
        Return f.GetType().GetField(nombre, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
    End Function

    Private Function PorDefecto(ByVal f As Form) As DialogResult
        Dim segundo As Boolean = CType(Campo(f, "msgbox_default"), MessageBoxDefaultButton) = MessageBoxDefaultButton.Button2
        Select Case CType(Campo(f, "msgbox_buttons"), MessageBoxButtons)
            Case MessageBoxButtons.YesNo, MessageBoxButtons.YesNoCancel
                Return If(segundo, DialogResult.No, DialogResult.Yes)
            Case MessageBoxButtons.OKCancel
                Return If(segundo, DialogResult.Cancel, DialogResult.OK)
            Case Else
                Return DialogResult.OK
        End Select
    End Function

End Module
