' Client proxy that sends SOAP calls over HTTP to a remote service for a subscriber table. It
' covers a test call, insert, update and delete, an existence check keyed by numero_serie and pwd,
' and reads of an expiry date, a client number or DataTable rows. Each operation has a blocking
' form that goes through Invoke and casts the first returned value. It also has an Async pair
' whose fuller overload caches a callback, starts InvokeAsync and relays completion to a Completed
' event. The constructor loads the endpoint from settings, and the shadowed Url and
' UseDefaultCredentials properties share one flag to decide when default credentials must be
' dropped.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace WSMelriliaAbonadosTP
	
	''' <summary>
	''' The binding attribute ties every SoapDocumentMethod below to the binding named
	''' AbonadosTPSoap. Each method's SOAP action string must match what the service publishes, or
	''' the server will reject the call.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Web.Services.WebServiceBindingAttribute(Name:="AbonadosTPSoap", [Namespace]:="http://tempuri.org/")>  _
	Public Class AbonadosTP
		Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
		
		''' <summary>
		''' Each OperationCompleted field holds the delegate passed to InvokeAsync for one
		''' operation. It starts as Nothing and is filled on the first asynchronous call, so
		''' repeated calls reuse one delegate instead of allocating a new one each time.
		''' </summary>
		Private HelloWorldOperationCompleted As System.Threading.SendOrPostCallback
		
		Private INSERT_TABLA_ABONADOSOperationCompleted As System.Threading.SendOrPostCallback
		
		Private UPDATE_TABLA_ABONADOSOperationCompleted As System.Threading.SendOrPostCallback
		
		Private DELETE_TABLA_ABONADOSOperationCompleted As System.Threading.SendOrPostCallback
		
		Private EXISTE_TABLA_ABONADOSOperationCompleted As System.Threading.SendOrPostCallback
		
		Private UPDATE_TABLA_ABONADOS_FECHA_VENCE_LICENCIA_USOOperationCompleted As System.Threading.SendOrPostCallback
		
		Private UPDATE_TABLA_ABONADOS_NUMERO_CLIENTEOperationCompleted As System.Threading.SendOrPostCallback
		
		Private SELECT_TABLA_ABONADOS_FECHA_VENCE_LICENCIA_USOOperationCompleted As System.Threading.SendOrPostCallback
		
		Private SELECT_TABLA_ABONADOS_NUMERO_CLIENTEOperationCompleted As System.Threading.SendOrPostCallback
		
		Private SELECT_TABLA_ABONADOS_DATAROWOperationCompleted As System.Threading.SendOrPostCallback
		
		Private SELECT_TABLA_ABONADOS_DATATABLEOperationCompleted As System.Threading.SendOrPostCallback
		
		''' <summary>
		''' True once a caller has chosen UseDefaultCredentials themselves. While it is False, the
		''' Url setter may switch the credentials off again when the endpoint leaves localhost.
		''' </summary>
		Private useDefaultCredentialsSetExplicitly As Boolean
		
		'''<remarks/>
		Public Sub New()
			MyBase.New
			' This assignment runs through the shadowed Url setter below. At that point MyBase.Url
			' has not been set, so IsLocalFileSystemWebService returns False for it and the
			' credential reset cannot fire.
			Me.Url = My.MySettings.Default.TP_WSMelriliaAbonadosTP_AbonadosTP
			' For a localhost endpoint on a port of 1024 or higher, the proxy sends the process's
			' default credentials. For any other endpoint it leaves credentials as the base class
			' has them.
			If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
				' Assigning through the shadowed property also sets the explicit flag to True, so
				' the next line must follow it and clear the flag. This marks the credentials as
				' automatic rather than the caller's choice.
				Me.UseDefaultCredentials = true
				Me.useDefaultCredentialsSetExplicitly = false
			Else
				' For a non-local endpoint the flag is treated as already decided. A later change
				' of Url will therefore never touch UseDefaultCredentials.
				Me.useDefaultCredentialsSetExplicitly = true
			End If
		End Sub
		
		''' <summary>
		''' Shadows hides the base property only when the object is used through an AbonadosTP
		''' reference. Setting Url through a SoapHttpClientProtocol-typed reference skips the
		''' credential check in this setter.
		''' </summary>
		Public Shadows Property Url() As String
			Get
				Return MyBase.Url
			End Get
			Set
				' All three conditions must hold: the current URL is local, the credentials were
				' switched on automatically, and the new URL is not local. For example, moving
				' from localhost on port 8080 to a remote host turns them off, while moving from
				' one localhost port to another keeps them.
				If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
							AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
							AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
					' The flag is left False here. If the URL later returns to localhost,
					' credentials are not switched back on, because only the constructor does
					' that.
					MyBase.UseDefaultCredentials = false
				End If
				' The new URL is stored after the credential check, because the check must compare
				' against the old MyBase.Url.
				MyBase.Url = value
			End Set
		End Property
		
		''' <summary>
		''' Any assignment through this property, True or False, counts as the caller's explicit
		''' choice, and the Url setter will not override it afterwards.
		''' </summary>
		Public Shadows Property UseDefaultCredentials() As Boolean
			Get
				Return MyBase.UseDefaultCredentials
			End Get
			Set
				MyBase.UseDefaultCredentials = value
				Me.useDefaultCredentialsSetExplicitly = true
			End Set
		End Property
		
		'''<remarks/>
		Public Event HelloWorldCompleted As HelloWorldCompletedEventHandler
		
		'''<remarks/>
		Public Event INSERT_TABLA_ABONADOSCompleted As INSERT_TABLA_ABONADOSCompletedEventHandler
		
		'''<remarks/>
		Public Event UPDATE_TABLA_ABONADOSCompleted As UPDATE_TABLA_ABONADOSCompletedEventHandler
		
		'''<remarks/>
		Public Event DELETE_TABLA_ABONADOSCompleted As DELETE_TABLA_ABONADOSCompletedEventHandler
		
		'''<remarks/>
		Public Event EXISTE_TABLA_ABONADOSCompleted As EXISTE_TABLA_ABONADOSCompletedEventHandler
		
		'''<remarks/>
		Public Event UPDATE_TABLA_ABONADOS_FECHA_VENCE_LICENCIA_USOCompleted As UPDATE_TABLA_ABONADOS_FECHA_VENCE_LICENCIA_USOCompletedEventHandler
		
		'''<remarks/>
		Public Event UPDATE_TABLA_ABONADOS_NUMERO_CLIENTECompleted As UPDATE_TABLA_ABONADOS_NUMERO_CLIENTECompletedEventHandler
		
		'''<remarks/>
		Public Event SELECT_TABLA_ABONADOS_FECHA_VENCE_LICENCIA_USOCompleted As SELECT_TABLA_ABONADOS_FECHA_VENCE_LICENCIA_USOCompletedEventHandler
		
		'''<remarks/>
		Public Event SELECT_TABLA_ABONADOS_NUMERO_CLIENTECompleted As SELECT_TABLA_ABONADOS_NUMERO_CLIENTECompletedEventHandler
		
		'''<remarks/>
		Public Event SELECT_TABLA_ABONADOS_DATAROWCompleted As SELECT_TABLA_ABONADOS_DATAROWCompletedEventHandler
		
		'''<remarks/>
		Public Event SELECT_TABLA_ABONADOS_DATATABLECompleted As SELECT_TABLA_ABONADOS_DATATABLECompletedEventHandler
		
		'''<remarks/>
		<System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/HelloWorld", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
		Public Function HelloWorld() As String
			' The test operation takes no parameters, so an empty argument array (upper bound -1)
			' is sent. The string reply arrives as the first element of the returned array.
			Dim results() As Object = Me.Invoke("HelloWorld", New Object(-1) {})
			' With Option Strict Off the cast is still explicit. A reply value that cannot convert
			' to String raises an InvalidCastException here in the caller's thread.
			Return CType(results(0),String)
		End Function
		
		'''<remarks/>
		Public Overloads Sub HelloWorldAsync()
			' The short overload passes Nothing as userState. Completion events for such calls
			' cannot be told apart by state, and they cannot be cancelled by a specific state
			' object.
			Me.HelloWorldAsync(Nothing)
		End Sub
		
		'''<remarks/>
		Public Overloads Sub HelloWorldAsync(ByVal userState As Object)
			' Lazy creation of the callback means the first asynchronous call of each operation
			' builds the delegate, and all later calls on this instance reuse it.
			If (Me.HelloWorldOperationCompleted Is Nothing) Then
				Me.HelloWorldOperationCompleted = AddressOf Me.OnHelloWorldOperationCompleted
			End If
			' InvokeAsync returns at once. When the request finishes, the base class posts the
			' result to the cached callback, normally on the synchronization context captured at
			' the call.
			Me.InvokeAsync("HelloWorld", New Object(-1) {}, Me.HelloWorldOperationCompleted, userState)
		End Sub
		
		Private Sub OnHelloWorldOperationCompleted(ByVal arg As Object)
			' HelloWorldCompletedEvent is the hidden backing delegate Visual Basic creates for the
			' event. If no handler is attached, the result, including any error, is silently
			' discarded.
			If (Not (Me.HelloWorldCompletedEvent) Is Nothing) Then
				' The base class always hands the callback an InvokeCompletedEventArgs, and the
				' cast relies on that. It carries Results, Error, Cancelled and UserState from the
				' finished request.
				Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
				' The Results array is passed to the typed event args for this operation, where
				' the string reply is read back for the handler. Error and Cancelled come through
				' unchanged.
				RaiseEvent HelloWorldCompleted(Me, New HelloWorldCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
			End If
		End Sub
		
		'''<remarks/>
		<System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/INSERT_TABLA_ABONADOS", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
		Public Sub INSERT_TABLA_ABONADOS(ByVal numero_serie As String, ByVal numero_cliente As Integer, ByVal fecha_vence_licencia_uso As Date, ByVal pwd As String)
			' The four values are sent in this exact order, which must match the parameter order
			' the service declares. Invoke returns nothing useful for a Sub, and a SOAP fault from
			' the server surfaces as an exception thrown here.
			Me.Invoke("INSERT_TABLA_ABONADOS", New Object() {numero_serie, numero_cliente, fecha_vence_licencia_uso, pwd})
		End Sub
		
		'''<remarks/>
		Public Overloads Sub INSERT_TABLA_ABONADOSAsync(ByVal numero_serie As String, ByVal numero_cliente As Integer, ByVal fecha_vence_licencia_uso As Date, ByVal pwd As String)
			' The overloads chain together: the four-argument form adds a Nothing userState and
			' defers to the five-argument form, which does the work.
			Me.INSERT_TABLA_ABONADOSAsync(numero_serie, numero_cliente, fecha_vence_licencia_uso, pwd, Nothing)
		End Sub
		
		'''<remarks/>
		Public Overloads Sub INSERT_TABLA_ABONADOSAsync(ByVal numero_serie As String, ByVal numero_cliente As Integer, ByVal fecha_vence_licencia_uso As Date, ByVal pwd As String, ByVal userState As Object)
			If (Me.INSERT_TABLA_ABONADOSOperationCompleted Is Nothing) Then
				Me.INSERT_TABLA_ABONADOSOperationCompleted = AddressOf Me.OnINSERT_TABLA_ABONADOSOperationCompleted
			End If
			' The same argument array shape as the blocking INSERT_TABLA_ABONADOS call is used, so
			' the server sees identical requests either way.
			Me.InvokeAsync("INSERT_TABLA_ABONADOS", New Object() {numero_serie, numero_cliente, fecha_vence_licencia_uso, pwd}, Me.INSERT_TABLA_ABONADOSOperationCompleted, userState)
		End Sub
		
		Private Sub OnINSERT_TABLA_ABONADOSOperationCompleted(ByVal arg As Object)
			' The completion handler fires only when INSERT_TABLA_ABONADOSCompleted has
			' subscribers. Without one, a server error on the insert goes unnoticed.
			If (Not (Me.INSERT_TABLA_ABONADOSCompletedEvent) Is Nothing) Then
				Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
				' Because the insert returns no value, the plain AsyncCompletedEventArgs is used
				' and the Results array is not passed on. Handlers should inspect Error to learn
				' whether the insert failed.
				RaiseEvent INSERT_TABLA_ABONADOSCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
			End If
		End Sub
		
		'''<remarks/>
		<System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UPDATE_TABLA_ABONADOS", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
		Public Sub UPDATE_TABLA_ABONADOS(ByVal numero_serie As String, ByVal numero_cliente As Integer, ByVal fecha_vence_licencia_uso As Date, ByVal pwd As String)
			' The update takes the same four fields as the insert, in the same order, with
			' numero_serie first and pwd last.
			Me.Invoke("UPDATE_TABLA_ABONADOS", New Object() {numero_serie, numero_cliente, fecha_vence_licencia_uso, pwd})
		End Sub
		
		'''<remarks/>
		Public Overloads Sub UPDATE_TABLA_ABONADOSAsync(ByVal numero_serie As String, ByVal numero_cliente As Integer, ByVal fecha_vence_licencia_uso As Date, ByVal pwd As String)
			Me.UPDATE_TABLA_ABONADOSAsync(numero_serie, numero_cliente, fecha_vence_licencia_uso, pwd, Nothing)
		End Sub
		
		'''<remarks/>
		Public Overloads Sub UPDATE_TABLA_ABONADOSAsync(ByVal numero_serie As String, ByVal numero_cliente As Integer, ByVal fecha_vence_licencia_uso As Date, ByVal pwd As String, ByVal userState As Object)
			If (Me.UPDATE_TABLA_ABONADOSOperationCompleted Is Nothing) Then
				Me.UPDATE_TABLA_ABONADOSOperationCompleted = AddressOf Me.OnUPDATE_TABLA_ABONADOSOperationCompleted
			End If
			' Starting the update asynchronously shares the cached callback. Several updates may
			' be pending at once, each reported through its own completion.
			Me.InvokeAsync("UPDATE_TABLA_ABONADOS", New Object() {numero_serie, numero_cliente, fecha_vence_licencia_uso, pwd}, Me.UPDATE_TABLA_ABONADOSOperationCompleted, userState)
		End Sub
		
		Private Sub OnUPDATE_TABLA_ABONADOSOperationCompleted(ByVal arg As Object)
			If (Not (Me.UPDATE_TABLA_ABONADOSCompletedEvent) Is Nothing) Then
				Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
				' As with the insert, only error, cancellation and user state reach the handler,
				' because the update returns no value.
				RaiseEvent UPDATE_TABLA_ABONADOSCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
			End If
		End Sub
		
		'''<remarks/>
		<System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DELETE_TABLA_ABONADOS", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
		Public Sub DELETE_TABLA_ABONADOS(ByVal numero_serie As String, ByVal pwd As String)
			' The delete sends only the serial number and password. Any failure reported by the
			' server comes back as an exception from Invoke.
			Me.Invoke("DELETE_TABLA_ABONADOS", New Object() {numero_serie, pwd})
		End Sub
		
		'''<remarks/>
		Public Overloads Sub DELETE_TABLA_ABONADOSAsync(ByVal numero_serie As String, ByVal pwd As String)
			Me.DELETE_TABLA_ABONADOSAsync(numero_serie, pwd, Nothing)
		End Sub
		
		'''<remarks/>
		Public Overloads Sub DELETE_TABLA_ABONADOSAsync(ByVal numero_serie As String, ByVal pwd As String, ByVal userState As Object)
			If (Me.DELETE_TABLA_ABONADOSOperationCompleted Is Nothing) Then
				Me.DELETE_TABLA_ABONADOSOperationCompleted = AddressOf Me.OnDELETE_TABLA_ABONADOSOperationCompleted
			End If
			' The cached delete callback routes completion to
			' OnDELETE_TABLA_ABONADOSOperationCompleted, which raises
			' DELETE_TABLA_ABONADOSCompleted.
			Me.InvokeAsync("DELETE_TABLA_ABONADOS", New Object() {numero_serie, pwd}, Me.DELETE_TABLA_ABONADOSOperationCompleted, userState)
		End Sub
		
		Private Sub OnDELETE_TABLA_ABONADOSOperationCompleted(ByVal arg As Object)
			If (Not (Me.DELETE_TABLA_ABONADOSCompletedEvent) Is Nothing) Then
				Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
				RaiseEvent DELETE_TABLA_ABONADOSCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
			End If
		End Sub
		
		'''<remarks/>
		<System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/EXISTE_TABLA_ABONADOS", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
		Public Function EXISTE_TABLA_ABONADOS(ByVal numero_serie As String, ByVal pwd As String) As Boolean
			' The existence check sends the same numero_serie and pwd pair as the delete and reads
			' a Boolean from the first result.
			Dim results() As Object = Me.Invoke("EXISTE_TABLA_ABONADOS", New Object() {numero_serie, pwd})
			' CType converts the boxed reply to Boolean. If the reply element were Nothing, the
			' conversion would give False rather than throw.
			Return CType(results(0),Boolean)
		End Function
		
		'''<remarks/>
		Public Overloads Sub EXISTE_TABLA_ABONADOSAsync(ByVal numero_serie As String, ByVal pwd As String)
			Me.EXISTE_TABLA_ABONADOSAsync(numero_serie, pwd, Nothing)
		End Sub
		
		'''<remarks/>
		Public Overloads Sub EXISTE_TABLA_ABONADOSAsync(ByVal numero_serie As String, ByVal pwd As String, ByVal userState As Object)
			If (Me.EXISTE_TABLA_ABONADOSOperationCompleted Is Nothing) Then
				Me.EXISTE_TABLA_ABONADOSOperationCompleted = AddressOf Me.OnEXISTE_TABLA_ABONADOSOperationCompleted
			End If
			Me.InvokeAsync("EXISTE_TABLA_ABONADOS", New Object() {numero_serie, pwd}, Me.EXISTE_TABLA_ABONADOSOperationCompleted, userState)
		End Sub
		
		Private Sub OnEXISTE_TABLA_ABONADOSOperationCompleted(ByVal arg As Object)
			If (Not (Me.EXISTE_TABLA_ABONADOSCompletedEvent) Is Nothing) Then
				Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
				' Unlike the void operations, this handler forwards invokeArgs.Results so that the
				' typed args can expose the Boolean to subscribers.
				RaiseEvent EXISTE_TABLA_ABONADOSCompleted(Me, New EXISTE_TABLA_ABONADOSCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
			End If
		End Sub
		
		'''<remarks/>
		<System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UPDATE_TABLA_ABONADOS_FECHA_VENCE_LICENCIA_USO", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
		Public Sub UPDATE_TABLA_ABONADOS_FECHA_VENCE_LICENCIA_USO(ByVal numero_serie As String, ByVal fecha_vence_licencia_uso As Date, ByVal pwd As String)
			' This call changes only the expiry date for the given serial number, and it sends
			' three arguments where the full update sends four.
			Me.Invoke("UPDATE_TABLA_ABONADOS_FECHA_VENCE_LICENCIA_USO", New Object() {numero_serie, fecha_vence_licencia_uso, pwd})
		End Sub
		
		'''<remarks/>
		Public Overloads Sub UPDATE_TABLA_ABONADOS_FECHA_VENCE_LICENCIA_USOAsync(ByVal numero_serie As String, ByVal fecha_vence_licencia_uso As Date, ByVal pwd As String)
			Me.UPDATE_TABLA_ABONADOS_FECHA_VENCE_LICENCIA_USOAsync(numero_serie, fecha_vence_licencia_uso, pwd, Nothing)
		End Sub
		
		'''<remarks/>
		Public Overloads Sub UPDATE_TABLA_ABONADOS_FECHA_VENCE_LICENCIA_USOAsync(ByVal numero_serie As String, ByVal fecha_vence_licencia_uso As Date, ByVal pwd As String, ByVal userState As Object)
			If (Me.UPDATE_TABLA_ABONADOS_FECHA_VENCE_LICENCIA_USOOperationCompleted Is Nothing) Then
				Me.UPDATE_TABLA_ABONADOS_FECHA_VENCE_LICENCIA_USOOperationCompleted = AddressOf Me.OnUPDATE_TABLA_ABONADOS_FECHA_VENCE_LICENCIA_USOOperationCompleted
			End If
			' The argument array order matches the blocking form: numero_serie, then
			' fecha_vence_licencia_uso, then pwd.
			Me.InvokeAsync("UPDATE_TABLA_ABONADOS_FECHA_VENCE_LICENCIA_USO", New Object() {numero_serie, fecha_vence_licencia_uso, pwd}, Me.UPDATE_TABLA_ABONADOS_FECHA_VENCE_LICENCIA_USOOperationCompleted, userState)
		End Sub
		
		Private Sub OnUPDATE_TABLA_ABONADOS_FECHA_VENCE_LICENCIA_USOOperationCompleted(ByVal arg As Object)
			If (Not (Me.UPDATE_TABLA_ABONADOS_FECHA_VENCE_LICENCIA_USOCompletedEvent) Is Nothing) Then
				Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
				RaiseEvent UPDATE_TABLA_ABONADOS_FECHA_VENCE_LICENCIA_USOCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
			End If
		End Sub
		
		'''<remarks/>
		<System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UPDATE_TABLA_ABONADOS_NUMERO_CLIENTE", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
		Public Sub UPDATE_TABLA_ABONADOS_NUMERO_CLIENTE(ByVal numero_serie As String, ByVal numero_cliente As Integer, ByVal pwd As String)
			' This call changes only the client number for the serial number, and it is authorised
			' by the same pwd argument as the other write operations.
			Me.Invoke("UPDATE_TABLA_ABONADOS_NUMERO_CLIENTE", New Object() {numero_serie, numero_cliente, pwd})
		End Sub
		
		'''<remarks/>
		Public Overloads Sub UPDATE_TABLA_ABONADOS_NUMERO_CLIENTEAsync(ByVal numero_serie As String, ByVal numero_cliente As Integer, ByVal pwd As String)
			Me.UPDATE_TABLA_ABONADOS_NUMERO_CLIENTEAsync(numero_serie, numero_cliente, pwd, Nothing)
		End Sub
		
		'''<remarks/>
		Public Overloads Sub UPDATE_TABLA_ABONADOS_NUMERO_CLIENTEAsync(ByVal numero_serie As String, ByVal numero_cliente As Integer, ByVal pwd As String, ByVal userState As Object)
			If (Me.UPDATE_TABLA_ABONADOS_NUMERO_CLIENTEOperationCompleted Is Nothing) Then
				Me.UPDATE_TABLA_ABONADOS_NUMERO_CLIENTEOperationCompleted = AddressOf Me.OnUPDATE_TABLA_ABONADOS_NUMERO_CLIENTEOperationCompleted
			End If
			' Completion is reported through UPDATE_TABLA_ABONADOS_NUMERO_CLIENTECompleted with
			' plain AsyncCompletedEventArgs, because the operation returns no value.
			Me.InvokeAsync("UPDATE_TABLA_ABONADOS_NUMERO_CLIENTE", New Object() {numero_serie, numero_cliente, pwd}, Me.UPDATE_TABLA_ABONADOS_NUMERO_CLIENTEOperationCompleted, userState)
		End Sub
		
		Private Sub OnUPDATE_TABLA_ABONADOS_NUMERO_CLIENTEOperationCompleted(ByVal arg As Object)
			If (Not (Me.UPDATE_TABLA_ABONADOS_NUMERO_CLIENTECompletedEvent) Is Nothing) Then
				Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
				RaiseEvent UPDATE_TABLA_ABONADOS_NUMERO_CLIENTECompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
			End If
		End Sub
		
		'''<remarks/>
		<System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SELECT_TABLA_ABONADOS_FECHA_VENCE_LICENCIA_USO", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
		Public Function SELECT_TABLA_ABONADOS_FECHA_VENCE_LICENCIA_USO(ByVal numero As String) As Date
			' This read takes a single parameter named numero and sends no password, unlike the
			' write and existence calls.
			Dim results() As Object = Me.Invoke("SELECT_TABLA_ABONADOS_FECHA_VENCE_LICENCIA_USO", New Object() {numero})
			' CType unboxes the reply as Date. If the reply element were Nothing, the result would
			' be the default Date value instead of an exception.
			Return CType(results(0),Date)
		End Function
		
		'''<remarks/>
		Public Overloads Sub SELECT_TABLA_ABONADOS_FECHA_VENCE_LICENCIA_USOAsync(ByVal numero As String)
			Me.SELECT_TABLA_ABONADOS_FECHA_VENCE_LICENCIA_USOAsync(numero, Nothing)
		End Sub
		
		'''<remarks/>
		Public Overloads Sub SELECT_TABLA_ABONADOS_FECHA_VENCE_LICENCIA_USOAsync(ByVal numero As String, ByVal userState As Object)
			If (Me.SELECT_TABLA_ABONADOS_FECHA_VENCE_LICENCIA_USOOperationCompleted Is Nothing) Then
				Me.SELECT_TABLA_ABONADOS_FECHA_VENCE_LICENCIA_USOOperationCompleted = AddressOf Me.OnSELECT_TABLA_ABONADOS_FECHA_VENCE_LICENCIA_USOOperationCompleted
			End If
			Me.InvokeAsync("SELECT_TABLA_ABONADOS_FECHA_VENCE_LICENCIA_USO", New Object() {numero}, Me.SELECT_TABLA_ABONADOS_FECHA_VENCE_LICENCIA_USOOperationCompleted, userState)
		End Sub
		
		Private Sub OnSELECT_TABLA_ABONADOS_FECHA_VENCE_LICENCIA_USOOperationCompleted(ByVal arg As Object)
			If (Not (Me.SELECT_TABLA_ABONADOS_FECHA_VENCE_LICENCIA_USOCompletedEvent) Is Nothing) Then
				Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
				' The Results array goes to the typed event args, so asynchronous callers read the
				' Date from the event rather than from a return value.
				RaiseEvent SELECT_TABLA_ABONADOS_FECHA_VENCE_LICENCIA_USOCompleted(Me, New SELECT_TABLA_ABONADOS_FECHA_VENCE_LICENCIA_USOCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
			End If
		End Sub
		
		'''<remarks/>
		<System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SELECT_TABLA_ABONADOS_NUMERO_CLIENTE", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
		Public Function SELECT_TABLA_ABONADOS_NUMERO_CLIENTE(ByVal numero As String) As Integer
			' This read also takes only numero, and it returns the client number as the first
			' result.
			Dim results() As Object = Me.Invoke("SELECT_TABLA_ABONADOS_NUMERO_CLIENTE", New Object() {numero})
			' The reply is converted to Integer. If the reply element were Nothing, the conversion
			' would yield 0, which callers cannot tell apart from a real client number of 0.
			Return CType(results(0),Integer)
		End Function
		
		'''<remarks/>
		Public Overloads Sub SELECT_TABLA_ABONADOS_NUMERO_CLIENTEAsync(ByVal numero As String)
			Me.SELECT_TABLA_ABONADOS_NUMERO_CLIENTEAsync(numero, Nothing)
		End Sub
		
		'''<remarks/>
		Public Overloads Sub SELECT_TABLA_ABONADOS_NUMERO_CLIENTEAsync(ByVal numero As String, ByVal userState As Object)
			If (Me.SELECT_TABLA_ABONADOS_NUMERO_CLIENTEOperationCompleted Is Nothing) Then
				Me.SELECT_TABLA_ABONADOS_NUMERO_CLIENTEOperationCompleted = AddressOf Me.OnSELECT_TABLA_ABONADOS_NUMERO_CLIENTEOperationCompleted
			End If
			Me.InvokeAsync("SELECT_TABLA_ABONADOS_NUMERO_CLIENTE", New Object() {numero}, Me.SELECT_TABLA_ABONADOS_NUMERO_CLIENTEOperationCompleted, userState)
		End Sub
		
		Private Sub OnSELECT_TABLA_ABONADOS_NUMERO_CLIENTEOperationCompleted(ByVal arg As Object)
			If (Not (Me.SELECT_TABLA_ABONADOS_NUMERO_CLIENTECompletedEvent) Is Nothing) Then
				Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
				RaiseEvent SELECT_TABLA_ABONADOS_NUMERO_CLIENTECompleted(Me, New SELECT_TABLA_ABONADOS_NUMERO_CLIENTECompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
			End If
		End Sub
		
		'''<remarks/>
		<System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SELECT_TABLA_ABONADOS_DATAROW", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
		Public Function SELECT_TABLA_ABONADOS_DATAROW(ByVal numero_serie As String) As DataTable
			' Despite its name, this call returns a whole DataTable for one serial number. Callers
			' must take the row from it themselves and handle a table with no rows.
			Dim results() As Object = Me.Invoke("SELECT_TABLA_ABONADOS_DATAROW", New Object() {numero_serie})
			' The DataTable is rebuilt locally from the serialized reply, so changes made to it
			' stay on the client unless they are sent back through one of the update calls.
			Return CType(results(0),DataTable)
		End Function
		
		'''<remarks/>
		Public Overloads Sub SELECT_TABLA_ABONADOS_DATAROWAsync(ByVal numero_serie As String)
			Me.SELECT_TABLA_ABONADOS_DATAROWAsync(numero_serie, Nothing)
		End Sub
		
		'''<remarks/>
		Public Overloads Sub SELECT_TABLA_ABONADOS_DATAROWAsync(ByVal numero_serie As String, ByVal userState As Object)
			If (Me.SELECT_TABLA_ABONADOS_DATAROWOperationCompleted Is Nothing) Then
				Me.SELECT_TABLA_ABONADOS_DATAROWOperationCompleted = AddressOf Me.OnSELECT_TABLA_ABONADOS_DATAROWOperationCompleted
			End If
			Me.InvokeAsync("SELECT_TABLA_ABONADOS_DATAROW", New Object() {numero_serie}, Me.SELECT_TABLA_ABONADOS_DATAROWOperationCompleted, userState)
		End Sub
		
		Private Sub OnSELECT_TABLA_ABONADOS_DATAROWOperationCompleted(ByVal arg As Object)
			If (Not (Me.SELECT_TABLA_ABONADOS_DATAROWCompletedEvent) Is Nothing) Then
				Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
				RaiseEvent SELECT_TABLA_ABONADOS_DATAROWCompleted(Me, New SELECT_TABLA_ABONADOS_DATAROWCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
			End If
		End Sub
		
		'''<remarks/>
		<System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SELECT_TABLA_ABONADOS_DATATABLE", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
		Public Function SELECT_TABLA_ABONADOS_DATATABLE() As DataTable
			' This is the only read that takes no arguments. It sends an empty array and returns
			' the full table as one DataTable.
			Dim results() As Object = Me.Invoke("SELECT_TABLA_ABONADOS_DATATABLE", New Object(-1) {})
			Return CType(results(0),DataTable)
		End Function
		
		'''<remarks/>
		Public Overloads Sub SELECT_TABLA_ABONADOS_DATATABLEAsync()
			Me.SELECT_TABLA_ABONADOS_DATATABLEAsync(Nothing)
		End Sub
		
		'''<remarks/>
		Public Overloads Sub SELECT_TABLA_ABONADOS_DATATABLEAsync(ByVal userState As Object)
			If (Me.SELECT_TABLA_ABONADOS_DATATABLEOperationCompleted Is Nothing) Then
				Me.SELECT_TABLA_ABONADOS_DATATABLEOperationCompleted = AddressOf Me.OnSELECT_TABLA_ABONADOS_DATATABLEOperationCompleted
			End If
			' The empty argument array must match the blocking form. Because InvokeAsync tracks
			' each call by its userState, concurrent calls need distinct userState objects.
			Me.InvokeAsync("SELECT_TABLA_ABONADOS_DATATABLE", New Object(-1) {}, Me.SELECT_TABLA_ABONADOS_DATATABLEOperationCompleted, userState)
		End Sub
		
		Private Sub OnSELECT_TABLA_ABONADOS_DATATABLEOperationCompleted(ByVal arg As Object)
			If (Not (Me.SELECT_TABLA_ABONADOS_DATATABLECompletedEvent) Is Nothing) Then
				Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
				' The table arrives in Results and is exposed to handlers through the typed args.
				' If Error is set, the result should not be read.
				RaiseEvent SELECT_TABLA_ABONADOS_DATATABLECompleted(Me, New SELECT_TABLA_ABONADOS_DATATABLECompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
			End If
		End Sub
		
		'''<remarks/>
		Public Shadows Sub CancelAsync(ByVal userState As Object)
			' Cancellation is matched by userState, so only calls started with that same state
			' object are affected. Calls started through the overloads that pass Nothing cannot be
			' singled out this way.
			MyBase.CancelAsync(userState)
		End Sub
		
		''' <summary>
		''' Decides whether the endpoint counts as local. This matters only for the automatic
		''' handling of default credentials in the constructor and the Url setter.
		''' </summary>
		Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
			' Nothing and the shared empty-string instance return False before parsing, so the Uri
			' constructor below is not reached with them.
			If ((url Is Nothing)  _
						OrElse (url Is String.Empty)) Then
				Return false
			End If
			' A relative or malformed URL makes the Uri constructor throw a UriFormatException,
			' which then propagates out of the constructor or the Url setter.
			Dim wsUri As System.Uri = New System.Uri(url)
			' Both tests must pass: the port must be 1024 or higher, and the host must match the
			' word localhost in any letter case. For example, LOCALHOST on port 8080 gives True,
			' but the same host on the default HTTP port 80 gives False, and so does a machine
			' name or a loopback address given as digits.
			If ((wsUri.Port >= 1024)  _
						AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
				Return true
			End If
			Return false
		End Function
	End Class
	
End Namespace
