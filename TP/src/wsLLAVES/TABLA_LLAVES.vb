Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace wsLLAVES
    
    ''' <summary>
    ''' Proxy del servicio de llaves de licencia (TABLA_LLAVES.asmx), con la operación que usa el
    ''' control de licencia por fingerprint. La dirección sale del setting TP_wsLLAVES_TABLA_LLAVES.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="TABLA_LLAVESSoap", [Namespace]:="http://licencias.example/ws")>  _
    Public Class TABLA_LLAVES
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Creating a proxy reads the endpoint address once from application settings, so a later
        ''' change to that setting reaches only proxies built afterwards. A caller can still point
        ''' one instance elsewhere by assigning Url before the first call.
        ''' </summary>
        Public Sub New()
            ' The base SoapHttpClientProtocol constructor runs first so that its HTTP client
            ' defaults exist before the address is set on them.
            MyBase.New
            Me.Url = My.MySettings.Default.TP_wsLLAVES_TABLA_LLAVES
        End Sub
        
        ''' <summary>
        ''' Vencimiento de la licencia de uso habilitada para el abonado, el producto y el fingerprint
        ''' del equipo. Date.MinValue cuando no hay ninguna.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://licencias.example/ws/SELECT_TABLA_LLAVES_FECHA_VENCE_LICENCIA_USO_FINGERPRINT", RequestNamespace:="http://licencias.example/ws", ResponseNamespace:="http://licencias.example/ws", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SELECT_TABLA_LLAVES_FECHA_VENCE_LICENCIA_USO_FINGERPRINT(ByVal numero_abonado As String, ByVal producto As TiposProductoENUM, ByVal fingerprint As String) As Date
            ' Invoke is synchronous. It serializes the three arguments into the request body in
            ' array order, which must match the parameter order declared on the operation, then
            ' posts to Url and blocks until the reply arrives. A SOAP fault arrives as a
            ' SoapException and a network failure as a WebException, so callers doing the license
            ' check must handle both and cannot rely on a Date coming back.
            Dim results() As Object = Me.Invoke("SELECT_TABLA_LLAVES_FECHA_VENCE_LICENCIA_USO_FINGERPRINT", New Object() {numero_abonado, producto, fingerprint})
            ' The deserialized response holds the return element at index 0. Under Option Strict
            ' Off the CType is a run-time conversion, so an element of an unexpected type fails
            ' here with an InvalidCastException instead of in the caller.
            Return CType(results(0),Date)
        End Function
    End Class
    
    ''' <summary>
    ''' Holds the outcome of an asynchronous OBSERVACIONES query whose answer is a string. A
    ''' completion handler receives this object once the call ends, whether it succeeded, failed or
    ''' was cancelled.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SELECT_TABLA_LLAVES_OBSERVACIONESCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the values read from the response, in response order. Only element 0 is ever read,
        ''' and the array may hold nothing usable when the call failed or was cancelled.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend limits construction to this assembly, where the finished call supplies the
        ''' response values together with the failure, the cancel flag and the caller's state token.
        ''' The base class exposes those three as Error, Cancelled and UserState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' This check must come before the array access. It throws
                ' InvalidOperationException when the call was cancelled and a
                ' TargetInvocationException wrapping Error when it failed, so a handler never
                ' reads a result array that may not have been filled.
                Me.RaiseExceptionIfNecessary
                ' A null return element comes through as Nothing rather than as a string, so
                ' handlers must check for it before using string members.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Uses the same completion pattern for the FECHA_VENCE_LICENCIA_USO query, but its result is a
    ''' Date, the same type the synchronous fingerprint operation above returns.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SELECT_TABLA_LLAVES_FECHA_VENCE_LICENCIA_USOCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Date
            Get
                ' A failed or cancelled call throws at this point, so any Date obtained from
                ' Result comes from a completed response and not from an unfilled array.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Date)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion arguments for the DATAROW query, whose result is exposed as a whole DataTable
    ''' from which the handler picks rows itself.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SELECT_TABLA_LLAVES_DATAROWCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As System.Data.DataTable
            Get
                Me.RaiseExceptionIfNecessary
                ' The cast succeeds only if the deserializer produced a DataTable. Any other
                ' object raises InvalidCastException, while a Nothing element passes through as
                ' Nothing.
                Return CType(Me.results(0),System.Data.DataTable)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion arguments for the DATATABLE query. It has the same shape as the DATAROW class,
    ''' and both expose a DataTable.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SELECT_TABLA_LLAVES_DATATABLECompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As System.Data.DataTable
            Get
                Me.RaiseExceptionIfNecessary
                ' The table returned is the very instance stored in the array, so repeated reads
                ' of Result share one table. Any change a handler makes to it is seen by every
                ' later reader.
                Return CType(Me.results(0),System.Data.DataTable)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion arguments for the asynchronous form of the fingerprint operation. The Date it
    ''' exposes is the same return element that the synchronous method reads from index 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SELECT_TABLA_LLAVES_FECHA_VENCE_LICENCIA_USO_FINGERPRINTCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Date
            Get
                Me.RaiseExceptionIfNecessary
                ' The boxed Date is unboxed at run time. Because the exception check runs first, a
                ' cancelled call never reaches this conversion.
                Return CType(Me.results(0),Date)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion arguments for the NUMERO_CLIENTE query, whose answer is converted to an Integer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SELECT_TABLA_LLAVES_NUMERO_CLIENTECompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' Under Option Strict Off this converts from Object at run time. A boxed Integer
                ' unboxes directly, and a value of another type fails here rather than in the
                ' handler.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion arguments for the FINGERPRINT query, whose answer is a string.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SELECT_TABLA_LLAVES_FINGERPRINTCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion arguments for the EXISTE query, whose answer is a Boolean.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class EXISTE_TABLA_LLAVESCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Reading the Boolean only after the exception check means a False here always
                ' comes from a completed response, never from a failed or cancelled call.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
End Namespace
