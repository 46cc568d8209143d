Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace wsVERSION
    
    ''' <summary>
    ''' Client proxy for the version service, built on SoapHttpClientProtocol. Every operation takes
    ''' no arguments and comes in a blocking form, an Async form and a completed event. The binding
    ''' name and namespace identify the service contract on the server. DebuggerStepThrough makes
    ''' the debugger step over these members.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="ServiceVersionSoap", [Namespace]:="http://www.softhouse.example/WebServiceVersiones/")>  _
    Public Class VERSIONES
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' One completion delegate per operation, created lazily on the first asynchronous call of
        ''' that operation and reused afterwards. Nothing until then.
        ''' </summary>
        Private HelloWorldOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Stays Nothing until dummyAsync(userState) runs for the first time. Its only target is
        ''' OndummyOperationCompleted, and the blocking dummy never reads it.
        ''' </summary>
        Private dummyOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Each proxy object has its own copy of these fields, since they are not Shared. A second
        ''' VERSIONES object starts with all of them Nothing and builds its own delegates.
        ''' </summary>
        Private VersionGPIOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Every FechaVersionGPIAsync call on this proxy reuses this delegate. Overlapping calls of
        ''' that operation therefore share one callback and differ only in the userState they carry.
        ''' </summary>
        Private FechaVersionGPIOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The type is SendOrPostCallback because InvokeAsync hands completion to the captured
        ''' SynchronizationContext. That context calls delegates of this type with a single Object
        ''' argument, which the completion methods receive as arg.
        ''' </summary>
        Private ResumenVersionGPIOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This field is paired by name with NAMEInstaladorGPIAsync and
        ''' OnNAMEInstaladorGPIOperationCompleted. Renaming one of the three means changing the
        ''' others by hand, because only the code that uses them links them.
        ''' </summary>
        Private NAMEInstaladorGPIOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' A proxy used only through the blocking PATHTInstaladorGPI leaves this field Nothing for
        ''' its whole life.
        ''' </summary>
        Private PATHTInstaladorGPIOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' VersionGTAsync writes this field only while it is still Nothing, and it always writes a
        ''' delegate to the same method, OnVersionGTOperationCompleted.
        ''' </summary>
        Private VersionGTOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The Date produced by FechaVersionGT does not pass through this field. The field only
        ''' routes the completion notice to OnFechaVersionGTOperationCompleted, which builds the
        ''' event arguments.
        ''' </summary>
        Private FechaVersionGTOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ResumenVersionGTOperationCompleted As System.Threading.SendOrPostCallback
        
        Private NAMEInstaladorGTOperationCompleted As System.Threading.SendOrPostCallback
        
        Private PATHTInstaladorGTOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Each field with the SM ending serves exactly one SM operation. No GPI, GT, ET or TP
        ''' method reads or writes any of them.
        ''' </summary>
        Private VersionSMOperationCompleted As System.Threading.SendOrPostCallback
        
        Private FechaVersionSMOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ResumenVersionSMOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This field is declared before the NAMEInstaladorSM field, the reverse of the other
        ''' groups. Declaration order has no effect, because each field is reached only by its name.
        ''' </summary>
        Private PATHTInstaladorSMOperationCompleted As System.Threading.SendOrPostCallback
        
        Private NAMEInstaladorSMOperationCompleted As System.Threading.SendOrPostCallback
        
        Private VersionETOperationCompleted As System.Threading.SendOrPostCallback
        
        Private FechaVersionETOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ResumenVersionETOperationCompleted As System.Threading.SendOrPostCallback
        
        Private NAMEInstaladorETOperationCompleted As System.Threading.SendOrPostCallback
        
        Private PATHTInstaladorETOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This field and the next two belong to operations with no GPI, GT, SM, ET or TP ending.
        ''' They follow the same lazy pattern as the rest.
        ''' </summary>
        Private URLInstaladoresOperationCompleted As System.Threading.SendOrPostCallback
        
        Private USERInstaladoresOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Holds only the completion delegate for PASSWORDInstaladoresAsync and never a value sent
        ''' back by the service. Results travel in the event arguments instead.
        ''' </summary>
        Private PASSWORDInstaladoresOperationCompleted As System.Threading.SendOrPostCallback
        
        Private VersionTPOperationCompleted As System.Threading.SendOrPostCallback
        
        Private FechaVersionTPOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ResumenVersionTPOperationCompleted As System.Threading.SendOrPostCallback
        
        Private NAMEInstaladorTPOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This is the last of the lazily built delegates. A new operation needs a field like this
        ''' one, plus an event, a blocking function, two Async overloads and a completion callback,
        ''' all named alike.
        ''' </summary>
        Private PATHTInstaladorTPOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False means UseDefaultCredentials was switched on only because the endpoint is on
        ''' localhost. In that state the Url setter may switch it off again. True means a caller or
        ''' the constructor fixed the value, and it must be kept.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' After this runs, one of two states holds. If the settings value is a localhost URL on
        ''' port 8080, UseDefaultCredentials is True and the explicit flag is False. If it names
        ''' another host, or localhost with no port written (so port 80), the flag is True and
        ''' UseDefaultCredentials keeps its base value. The settings value is read once, here, so a
        ''' later change to it never reaches a proxy that already exists.
        ''' </summary>
        Public Sub New()
            ' The SoapHttpClientProtocol constructor runs first, so the base Url and credential
            ' properties already hold their initial values when the shadowed setters below read
            ' them.
            MyBase.New
            ' The endpoint comes from the application settings, so changing the server address
            ' needs no code change. This assignment runs through the shadowed setter. At this
            ' point the base Url is still its initial value, so the credential reset in the setter
            ' cannot fire.
            Me.Url = My.MySettings.Default.TP_wsVERSION_VERSIONES
            ' Order matters here: assigning through the shadowed UseDefaultCredentials property
            ' sets the explicit flag to True, and the next line sets it back to False. A local
            ' endpoint therefore starts with default credentials that count as implicit, so a
            ' later Url change to a non-local endpoint can still turn them off.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For any endpoint other than localhost, the flag counts as explicit from the
                ' start. The Url setter will then never clear UseDefaultCredentials on its own,
                ' whatever URL is assigned later.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows is not an override. Code that sets Url through a SoapHttpClientProtocol-typed
        ''' variable reaches the base property directly and skips the credential reset below.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                ' Reads the base value directly, so a Url stored through a base-typed reference
                ' shows up here as well.
                Return MyBase.Url
            End Get
            Set
                ' MyBase.Url is read before the assignment below, so this condition compares the
                ' old endpoint with the new one. Default credentials are cleared only when all
                ' three hold: the old URL was a localhost port of 1024 or higher, nobody set
                ' UseDefaultCredentials through this class, and the new URL is not such a
                ' localhost address. Example: moving from localhost:8080 to a remote host clears
                ' them; moving from localhost:8080 to localhost:9090 keeps them.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' This writes MyBase, not Me. Going through the shadowed UseDefaultCredentials
                    ' setter would set the explicit flag to True and block any later automatic
                    ' reset. Clearing only goes one way: nothing in this setter turns default
                    ' credentials back on.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The new value is stored last, after both local checks have seen the old and the
                ' new URL. Moving from a remote host back to localhost on port 8080 stores the URL
                ' but leaves UseDefaultCredentials False if an earlier change cleared it.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Like Url, this member is shadowed. Setting it through a base-typed reference does not
        ''' record the explicit flag.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                ' A value assigned through a base-typed reference shows up here too, although that
                ' assignment never raised the explicit flag.
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' The target must be MyBase. Assigning Me.UseDefaultCredentials inside its own
                ' setter would call this setter again without end.
                MyBase.UseDefaultCredentials = value
                ' Any explicit assignment, even of False, marks the choice as deliberate. After
                ' that, the Url setter leaves UseDefaultCredentials as the caller left it.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Raised once for each HelloWorldAsync call, whether it succeeded, failed or was
        ''' cancelled. The same holds for every completed event below, each paired with its own
        ''' Async method.
        ''' </summary>
        Public Event HelloWorldCompleted As HelloWorldCompletedEventHandler
        
        ''' <summary>
        ''' A handler added after dummyAsync starts but before the response arrives is still called,
        ''' because OndummyOperationCompleted checks for handlers only when the call ends.
        ''' </summary>
        Public Event dummyCompleted As dummyCompletedEventHandler
        
        ''' <summary>
        ''' Each handler receives Me as sender. One handler attached to several proxy objects can
        ''' therefore tell which proxy finished.
        ''' </summary>
        Public Event VersionGPICompleted As VersionGPICompletedEventHandler
        
        ''' <summary>
        ''' Handlers run synchronously inside the completion callback, one after another in the
        ''' order they were added. A slow handler delays every handler after it.
        ''' </summary>
        Public Event FechaVersionGPICompleted As FechaVersionGPICompletedEventHandler
        
        Public Event ResumenVersionGPICompleted As ResumenVersionGPICompletedEventHandler
        
        Public Event NAMEInstaladorGPICompleted As NAMEInstaladorGPICompletedEventHandler
        
        Public Event PATHTInstaladorGPICompleted As PATHTInstaladorGPICompletedEventHandler
        
        ''' <summary>
        ''' Only OnVersionGTOperationCompleted raises this event. The blocking VersionGT never
        ''' raises it, even when it succeeds.
        ''' </summary>
        Public Event VersionGTCompleted As VersionGTCompletedEventHandler
        
        Public Event FechaVersionGTCompleted As FechaVersionGTCompletedEventHandler
        
        Public Event ResumenVersionGTCompleted As ResumenVersionGTCompletedEventHandler
        
        Public Event NAMEInstaladorGTCompleted As NAMEInstaladorGTCompletedEventHandler
        
        Public Event PATHTInstaladorGTCompleted As PATHTInstaladorGTCompletedEventHandler
        
        Public Event VersionSMCompleted As VersionSMCompletedEventHandler
        
        Public Event FechaVersionSMCompleted As FechaVersionSMCompletedEventHandler
        
        Public Event ResumenVersionSMCompleted As ResumenVersionSMCompletedEventHandler
        
        Public Event PATHTInstaladorSMCompleted As PATHTInstaladorSMCompletedEventHandler
        
        Public Event NAMEInstaladorSMCompleted As NAMEInstaladorSMCompletedEventHandler
        
        ''' <summary>
        ''' Visual Basic backs this event with a hidden field named VersionETCompletedEvent, the
        ''' event name plus Event. Renaming the event renames that field, so the test in
        ''' OnVersionETOperationCompleted has to change with it.
        ''' </summary>
        Public Event VersionETCompleted As VersionETCompletedEventHandler
        
        Public Event FechaVersionETCompleted As FechaVersionETCompletedEventHandler
        
        Public Event ResumenVersionETCompleted As ResumenVersionETCompletedEventHandler
        
        Public Event NAMEInstaladorETCompleted As NAMEInstaladorETCompletedEventHandler
        
        Public Event PATHTInstaladorETCompleted As PATHTInstaladorETCompletedEventHandler
        
        ''' <summary>
        ''' Each completed event uses its own delegate type and not EventHandler(Of T). A handler
        ''' written for URLInstaladoresCompleted therefore cannot be attached to another operation's
        ''' event without a matching signature.
        ''' </summary>
        Public Event URLInstaladoresCompleted As URLInstaladoresCompletedEventHandler
        
        Public Event USERInstaladoresCompleted As USERInstaladoresCompletedEventHandler
        
        Public Event PASSWORDInstaladoresCompleted As PASSWORDInstaladoresCompletedEventHandler
        
        ''' <summary>
        ''' A call started on a thread with no synchronization context, such as a thread-pool
        ''' thread, completes on a background thread. Its handlers must then marshal any UI work
        ''' themselves.
        ''' </summary>
        Public Event VersionTPCompleted As VersionTPCompletedEventHandler
        
        Public Event FechaVersionTPCompleted As FechaVersionTPCompletedEventHandler
        
        Public Event ResumenVersionTPCompleted As ResumenVersionTPCompletedEventHandler
        
        Public Event NAMEInstaladorTPCompleted As NAMEInstaladorTPCompletedEventHandler
        
        ''' <summary>
        ''' The proxy's event field holds a reference to each handler's target object. A subscriber
        ''' that should be released before the proxy has to detach first.
        ''' </summary>
        Public Event PATHTInstaladorTPCompleted As PATHTInstaladorTPCompletedEventHandler
        
        ''' <summary>
        ''' The SOAP action and the request and response namespaces must match the server's binding
        ''' exactly. Changing any of them makes the server reject or misroute the call. The same
        ''' rule applies to every operation attribute below.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.softhouse.example/WebServiceVersiones/HelloWorld", RequestNamespace:="http://www.softhouse.example/WebServiceVersiones/", ResponseNamespace:="http://www.softhouse.example/WebServiceVersiones/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function HelloWorld() As String
            ' Blocks the calling thread until the SOAP response arrives or the request fails. A
            ' SOAP fault or transport error surfaces as an exception from Invoke. On the UI
            ' thread, the form stops responding for the whole round trip.
            Dim results() As Object = Me.Invoke("HelloWorld", New Object(-1) {})
            ' Element 0 is the single return value of the wrapped response. Option Strict Off lets
            ' this late-bound conversion compile, and a mismatched type fails only at run time.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Starts the call with no user state. Overlapping calls of this overload cannot be told
        ''' apart in the completed event or cancelled one by one.
        ''' </summary>
        Public Overloads Sub HelloWorldAsync()
            Me.HelloWorldAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' The completion delegate is created on the first call and reused for every later call of
        ''' this operation. userState comes back unchanged in the completed event so the caller can
        ''' tell overlapping calls apart. It is also the key used by CancelAsync.
        ''' </summary>
        Public Overloads Sub HelloWorldAsync(ByVal userState As Object)
            If (Me.HelloWorldOperationCompleted Is Nothing) Then
                Me.HelloWorldOperationCompleted = AddressOf Me.OnHelloWorldOperationCompleted
            End If
            ' An empty argument array matches the service operation, which takes no parameters.
            ' The request is sent in the background, and the completion callback goes through the
            ' synchronization context captured here. A call started on the Windows Forms UI thread
            ' therefore raises its completed event on that thread.
            Me.InvokeAsync("HelloWorld", New Object(-1) {}, Me.HelloWorldOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the background call ends, including on failure or cancellation. The error and
        ''' the cancellation flag pass through to the event arguments and are not thrown here. If no
        ''' handler is attached, the outcome, including any error, is dropped without notice.
        ''' </summary>
        Private Sub OnHelloWorldOperationCompleted(ByVal arg As Object)
            ' Reads the compiler-backed delegate field of the HelloWorldCompleted event. Nothing
            ' means no subscriber, and the event arguments are not even built.
            If (Not (Me.HelloWorldCompletedEvent) Is Nothing) Then
                ' The base class always passes InvokeCompletedEventArgs to this callback. Results
                ' holds the decoded return value, and the typed event arguments read it from
                ' there.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers run inside this call. An exception thrown by a handler leaves this
                ' callback and reaches whatever dispatched it, such as the UI message loop.
                RaiseEvent HelloWorldCompleted(Me, New HelloWorldCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The binding is document/literal and wrapped. The request body is a single element named
        ''' after the operation, in the service namespace, with no children because the operation
        ''' takes no arguments. The SOAP action header is that namespace followed by the operation
        ''' name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.softhouse.example/WebServiceVersiones/dummy", RequestNamespace:="http://www.softhouse.example/WebServiceVersiones/", ResponseNamespace:="http://www.softhouse.example/WebServiceVersiones/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function dummy() As String
            ' Same blocking pattern as HelloWorld. An empty argument array, and element 0 of the
            ' response converted to String.
            Dim results() As Object = Me.Invoke("dummy", New Object(-1) {})
            ' If element 0 is Nothing, CType passes it through as Nothing. Callers should test for
            ' Nothing before using any String member of the result.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards Nothing to the one-argument overload, so both overloads share the lazy delegate
        ''' setup and the InvokeAsync call.
        ''' </summary>
        Public Overloads Sub dummyAsync()
            Me.dummyAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Returns as soon as the request has been handed to the base class. The string result
        ''' reaches the caller only through dummyCompleted.
        ''' </summary>
        Public Overloads Sub dummyAsync(ByVal userState As Object)
            If (Me.dummyOperationCompleted Is Nothing) Then
                Me.dummyOperationCompleted = AddressOf Me.OndummyOperationCompleted
            End If
            ' The name passed here must equal the name of the blocking dummy method, which carries
            ' the SOAP attributes the base class looks up. With a different string the call fails
            ' instead of reaching the server.
            Me.InvokeAsync("dummy", New Object(-1) {}, Me.dummyOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs on the thread chosen by the synchronization context captured when dummyAsync
        ''' started, not necessarily on the thread that finished reading the response.
        ''' </summary>
        Private Sub OndummyOperationCompleted(ByVal arg As Object)
            If (Not (Me.dummyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent dummyCompleted(Me, New dummyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The action here ends in VersionGPI, which matches both the method name and the string
        ''' given to Invoke. All three must change together.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.softhouse.example/WebServiceVersiones/VersionGPI", RequestNamespace:="http://www.softhouse.example/WebServiceVersiones/", ResponseNamespace:="http://www.softhouse.example/WebServiceVersiones/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function VersionGPI() As String
            ' Returns the current version text for this product. The value is a string, so any
            ' ordering or comparison is up to the caller.
            Dim results() As Object = Me.Invoke("VersionGPI", New Object(-1) {})
            ' If Invoke throws because of a fault or a transport error, this line never runs. The
            ' caller gets either the complete string or an exception, never a partial value.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Starts the call with Nothing as state. The outcome is visible only through
        ''' VersionGPICompleted, so attach a handler before calling this.
        ''' </summary>
        Public Overloads Sub VersionGPIAsync()
            Me.VersionGPIAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Same lazy-delegate and user-state rules as HelloWorldAsync. Only the operation name
        ''' passed to InvokeAsync differs, and it must match the SOAP method name.
        ''' </summary>
        Public Overloads Sub VersionGPIAsync(ByVal userState As Object)
            If (Me.VersionGPIOperationCompleted Is Nothing) Then
                Me.VersionGPIOperationCompleted = AddressOf Me.OnVersionGPIOperationCompleted
            End If
            Me.InvokeAsync("VersionGPI", New Object(-1) {}, Me.VersionGPIOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Same completion rules as OnHelloWorldOperationCompleted: no subscriber means the result
        ''' and any error are dropped.
        ''' </summary>
        Private Sub OnVersionGPIOperationCompleted(ByVal arg As Object)
            If (Not (Me.VersionGPICompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent VersionGPICompleted(Me, New VersionGPICompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' ResponseElementName is left unset, so the reply is expected as a FechaVersionGPIResponse
        ''' element holding a FechaVersionGPIResult element. The server must produce exactly these
        ''' names.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.softhouse.example/WebServiceVersiones/FechaVersionGPI", RequestNamespace:="http://www.softhouse.example/WebServiceVersiones/", ResponseNamespace:="http://www.softhouse.example/WebServiceVersiones/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function FechaVersionGPI() As Date
            ' The function returns Date, so the XML serializer builds a DateTime from the response
            ' text while Invoke runs. Text that cannot be read as a date makes Invoke throw before
            ' anything reaches element 0.
            Dim results() As Object = Me.Invoke("FechaVersionGPI", New Object(-1) {})
            ' A value that cannot convert to Date fails here at run time, not at compile time,
            ' because Option Strict is off.
            Return CType(results(0),Date)
        End Function
        
        ''' <summary>
        ''' Starts the call with no state. With several of these in flight, the
        ''' FechaVersionGPICompleted raises differ only in their result, so the handler cannot match
        ''' them to requests.
        ''' </summary>
        Public Overloads Sub FechaVersionGPIAsync()
            Me.FechaVersionGPIAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Pass a distinct userState for each call in flight. The FechaVersionGPICompleted handler
        ''' can then match each result to the request that asked for it.
        ''' </summary>
        Public Overloads Sub FechaVersionGPIAsync(ByVal userState As Object)
            If (Me.FechaVersionGPIOperationCompleted Is Nothing) Then
                Me.FechaVersionGPIOperationCompleted = AddressOf Me.OnFechaVersionGPIOperationCompleted
            End If
            Me.InvokeAsync("FechaVersionGPI", New Object(-1) {}, Me.FechaVersionGPIOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once for each FechaVersionGPIAsync start, on the context captured at that start.
        ''' </summary>
        Private Sub OnFechaVersionGPIOperationCompleted(ByVal arg As Object)
            If (Not (Me.FechaVersionGPICompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed event arguments carry the date from Results. Read it only when Error
                ' is Nothing and Cancelled is False.
                RaiseEvent FechaVersionGPICompleted(Me, New FechaVersionGPICompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Literal use means the body follows the service's XML schema directly, without SOAP
        ''' encoding attributes. The string result is the plain text of the result element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.softhouse.example/WebServiceVersiones/ResumenVersionGPI", RequestNamespace:="http://www.softhouse.example/WebServiceVersiones/", ResponseNamespace:="http://www.softhouse.example/WebServiceVersiones/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ResumenVersionGPI() As String
            Dim results() As Object = Me.Invoke("ResumenVersionGPI", New Object(-1) {})
            ' Returns whatever text element 0 holds. This method sets no length limit and trims
            ' nothing.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub ResumenVersionGPIAsync()
            Me.ResumenVersionGPIAsync(Nothing)
        End Sub
        
        Public Overloads Sub ResumenVersionGPIAsync(ByVal userState As Object)
            If (Me.ResumenVersionGPIOperationCompleted Is Nothing) Then
                Me.ResumenVersionGPIOperationCompleted = AddressOf Me.OnResumenVersionGPIOperationCompleted
            End If
            ' Only this operation name, the field and the callback differ from VersionGPIAsync.
            ' Copying this block for a new operation means changing all three together.
            Me.InvokeAsync("ResumenVersionGPI", New Object(-1) {}, Me.ResumenVersionGPIOperationCompleted, userState)
        End Sub
        
        Private Sub OnResumenVersionGPIOperationCompleted(ByVal arg As Object)
            If (Not (Me.ResumenVersionGPICompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The four values are passed on unchanged. Error keeps the same exception object
                ' the base class recorded for the failed call.
                RaiseEvent ResumenVersionGPICompleted(Me, New ResumenVersionGPICompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.softhouse.example/WebServiceVersiones/NAMEInstaladorGPI", RequestNamespace:="http://www.softhouse.example/WebServiceVersiones/", ResponseNamespace:="http://www.softhouse.example/WebServiceVersiones/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function NAMEInstaladorGPI() As String
            ' The call waits at most the base Timeout, 100000 milliseconds unless changed. After
            ' that Invoke throws instead of returning, so a slow server never yields an empty
            ' string here.
            Dim results() As Object = Me.Invoke("NAMEInstaladorGPI", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub NAMEInstaladorGPIAsync()
            Me.NAMEInstaladorGPIAsync(Nothing)
        End Sub
        
        Public Overloads Sub NAMEInstaladorGPIAsync(ByVal userState As Object)
            If (Me.NAMEInstaladorGPIOperationCompleted Is Nothing) Then
                Me.NAMEInstaladorGPIOperationCompleted = AddressOf Me.OnNAMEInstaladorGPIOperationCompleted
            End If
            ' Url is read when the call starts, not when the proxy was built. If Url changed since
            ' the previous call, this request goes to the new endpoint.
            Me.InvokeAsync("NAMEInstaladorGPI", New Object(-1) {}, Me.NAMEInstaladorGPIOperationCompleted, userState)
        End Sub
        
        Private Sub OnNAMEInstaladorGPIOperationCompleted(ByVal arg As Object)
            If (Not (Me.NAMEInstaladorGPICompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent NAMEInstaladorGPICompleted(Me, New NAMEInstaladorGPICompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.softhouse.example/WebServiceVersiones/PATHTInstaladorGPI", RequestNamespace:="http://www.softhouse.example/WebServiceVersiones/", ResponseNamespace:="http://www.softhouse.example/WebServiceVersiones/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PATHTInstaladorGPI() As String
            Dim results() As Object = Me.Invoke("PATHTInstaladorGPI", New Object(-1) {})
            ' The string is passed on as received. The proxy does not normalise or check its
            ' content.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub PATHTInstaladorGPIAsync()
            Me.PATHTInstaladorGPIAsync(Nothing)
        End Sub
        
        Public Overloads Sub PATHTInstaladorGPIAsync(ByVal userState As Object)
            If (Me.PATHTInstaladorGPIOperationCompleted Is Nothing) Then
                Me.PATHTInstaladorGPIOperationCompleted = AddressOf Me.OnPATHTInstaladorGPIOperationCompleted
            End If
            ' The request uses the credential settings in force when it starts. Changing
            ' UseDefaultCredentials afterwards does not affect a call already in flight.
            Me.InvokeAsync("PATHTInstaladorGPI", New Object(-1) {}, Me.PATHTInstaladorGPIOperationCompleted, userState)
        End Sub
        
        Private Sub OnPATHTInstaladorGPIOperationCompleted(ByVal arg As Object)
            If (Not (Me.PATHTInstaladorGPICompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent PATHTInstaladorGPICompleted(Me, New PATHTInstaladorGPICompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' For this operation the request body is an empty VersionGT element. The reply is expected
        ''' as VersionGTResponse holding VersionGTResult, whose text becomes element 0.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.softhouse.example/WebServiceVersiones/VersionGT", RequestNamespace:="http://www.softhouse.example/WebServiceVersiones/", ResponseNamespace:="http://www.softhouse.example/WebServiceVersiones/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function VersionGT() As String
            ' Same contract as VersionGPI for a different product: a blocking call returning the
            ' version string.
            Dim results() As Object = Me.Invoke("VersionGT", New Object(-1) {})
            ' This is a separate round trip from VersionGPI. Reading several values this way costs
            ' one blocking request each, run one after another.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Use this form, not VersionGT, from a Windows Forms event handler so the UI thread stays
        ''' free while the request runs.
        ''' </summary>
        Public Overloads Sub VersionGTAsync()
            Me.VersionGTAsync(Nothing)
        End Sub
        
        Public Overloads Sub VersionGTAsync(ByVal userState As Object)
            If (Me.VersionGTOperationCompleted Is Nothing) Then
                Me.VersionGTOperationCompleted = AddressOf Me.OnVersionGTOperationCompleted
            End If
            Me.InvokeAsync("VersionGT", New Object(-1) {}, Me.VersionGTOperationCompleted, userState)
        End Sub
        
        Private Sub OnVersionGTOperationCompleted(ByVal arg As Object)
            If (Not (Me.VersionGTCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent VersionGTCompleted(Me, New VersionGTCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.softhouse.example/WebServiceVersiones/FechaVersionGT", RequestNamespace:="http://www.softhouse.example/WebServiceVersiones/", ResponseNamespace:="http://www.softhouse.example/WebServiceVersiones/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function FechaVersionGT() As Date
            Dim results() As Object = Me.Invoke("FechaVersionGT", New Object(-1) {})
            ' CType applied to an Object holding Nothing gives the default Date, Date.MinValue,
            ' and no exception. Comparing with Date.MinValue tells that case apart from a real
            ' value.
            Return CType(results(0),Date)
        End Function
        
        Public Overloads Sub FechaVersionGTAsync()
            Me.FechaVersionGTAsync(Nothing)
        End Sub
        
        Public Overloads Sub FechaVersionGTAsync(ByVal userState As Object)
            If (Me.FechaVersionGTOperationCompleted Is Nothing) Then
                Me.FechaVersionGTOperationCompleted = AddressOf Me.OnFechaVersionGTOperationCompleted
            End If
            Me.InvokeAsync("FechaVersionGT", New Object(-1) {}, Me.FechaVersionGTOperationCompleted, userState)
        End Sub
        
        Private Sub OnFechaVersionGTOperationCompleted(ByVal arg As Object)
            If (Not (Me.FechaVersionGTCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Date reaches handlers only through the event arguments, because the Async
                ' methods are Subs with no return value.
                RaiseEvent FechaVersionGTCompleted(Me, New FechaVersionGTCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.softhouse.example/WebServiceVersiones/ResumenVersionGT", RequestNamespace:="http://www.softhouse.example/WebServiceVersiones/", ResponseNamespace:="http://www.softhouse.example/WebServiceVersiones/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ResumenVersionGT() As String
            Dim results() As Object = Me.Invoke("ResumenVersionGT", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub ResumenVersionGTAsync()
            Me.ResumenVersionGTAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' This proxy does not queue overlapping ResumenVersionGTAsync calls. Each one goes to the
        ''' base class at once, and their completions may arrive in any order.
        ''' </summary>
        Public Overloads Sub ResumenVersionGTAsync(ByVal userState As Object)
            If (Me.ResumenVersionGTOperationCompleted Is Nothing) Then
                Me.ResumenVersionGTOperationCompleted = AddressOf Me.OnResumenVersionGTOperationCompleted
            End If
            Me.InvokeAsync("ResumenVersionGT", New Object(-1) {}, Me.ResumenVersionGTOperationCompleted, userState)
        End Sub
        
        Private Sub OnResumenVersionGTOperationCompleted(ByVal arg As Object)
            If (Not (Me.ResumenVersionGTCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ResumenVersionGTCompleted(Me, New ResumenVersionGTCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.softhouse.example/WebServiceVersiones/NAMEInstaladorGT", RequestNamespace:="http://www.softhouse.example/WebServiceVersiones/", ResponseNamespace:="http://www.softhouse.example/WebServiceVersiones/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function NAMEInstaladorGT() As String
            Dim results() As Object = Me.Invoke("NAMEInstaladorGT", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub NAMEInstaladorGTAsync()
            Me.NAMEInstaladorGTAsync(Nothing)
        End Sub
        
        Public Overloads Sub NAMEInstaladorGTAsync(ByVal userState As Object)
            If (Me.NAMEInstaladorGTOperationCompleted Is Nothing) Then
                Me.NAMEInstaladorGTOperationCompleted = AddressOf Me.OnNAMEInstaladorGTOperationCompleted
            End If
            Me.InvokeAsync("NAMEInstaladorGT", New Object(-1) {}, Me.NAMEInstaladorGTOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Nothing here catches exceptions. If one handler of NAMEInstaladorGTCompleted throws, the
        ''' handlers after it in the list do not run.
        ''' </summary>
        Private Sub OnNAMEInstaladorGTOperationCompleted(ByVal arg As Object)
            If (Not (Me.NAMEInstaladorGTCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent NAMEInstaladorGTCompleted(Me, New NAMEInstaladorGTCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.softhouse.example/WebServiceVersiones/PATHTInstaladorGT", RequestNamespace:="http://www.softhouse.example/WebServiceVersiones/", ResponseNamespace:="http://www.softhouse.example/WebServiceVersiones/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PATHTInstaladorGT() As String
            Dim results() As Object = Me.Invoke("PATHTInstaladorGT", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub PATHTInstaladorGTAsync()
            Me.PATHTInstaladorGTAsync(Nothing)
        End Sub
        
        Public Overloads Sub PATHTInstaladorGTAsync(ByVal userState As Object)
            If (Me.PATHTInstaladorGTOperationCompleted Is Nothing) Then
                Me.PATHTInstaladorGTOperationCompleted = AddressOf Me.OnPATHTInstaladorGTOperationCompleted
            End If
            ' The GT operations can be called in any order. Each sends an empty request and reads
            ' only its own reply, so none depends on state left by another.
            Me.InvokeAsync("PATHTInstaladorGT", New Object(-1) {}, Me.PATHTInstaladorGTOperationCompleted, userState)
        End Sub
        
        Private Sub OnPATHTInstaladorGTOperationCompleted(ByVal arg As Object)
            If (Not (Me.PATHTInstaladorGTCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent PATHTInstaladorGTCompleted(Me, New PATHTInstaladorGTCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The request and response namespaces are the same URI, so both the request wrapper and
        ''' the reply wrapper are qualified with it. Both must equal the namespace the server uses.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.softhouse.example/WebServiceVersiones/VersionSM", RequestNamespace:="http://www.softhouse.example/WebServiceVersiones/", ResponseNamespace:="http://www.softhouse.example/WebServiceVersiones/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function VersionSM() As String
            ' Same contract as VersionGPI: a blocking call returning this product's version
            ' string.
            Dim results() As Object = Me.Invoke("VersionSM", New Object(-1) {})
            ' Each blocking call sends its own HTTP request, and this class caches no result.
            ' Calling VersionSM twice contacts the server twice.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub VersionSMAsync()
            Me.VersionSMAsync(Nothing)
        End Sub
        
        Public Overloads Sub VersionSMAsync(ByVal userState As Object)
            If (Me.VersionSMOperationCompleted Is Nothing) Then
                Me.VersionSMOperationCompleted = AddressOf Me.OnVersionSMOperationCompleted
            End If
            Me.InvokeAsync("VersionSM", New Object(-1) {}, Me.VersionSMOperationCompleted, userState)
        End Sub
        
        Private Sub OnVersionSMOperationCompleted(ByVal arg As Object)
            If (Not (Me.VersionSMCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent VersionSMCompleted(Me, New VersionSMCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.softhouse.example/WebServiceVersiones/FechaVersionSM", RequestNamespace:="http://www.softhouse.example/WebServiceVersiones/", ResponseNamespace:="http://www.softhouse.example/WebServiceVersiones/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function FechaVersionSM() As Date
            Dim results() As Object = Me.Invoke("FechaVersionSM", New Object(-1) {})
            ' Element 0 already holds a DateTime built by the serializer. CType unboxes it without
            ' parsing any text, so the client's culture settings play no part.
            Return CType(results(0),Date)
        End Function
        
        Public Overloads Sub FechaVersionSMAsync()
            Me.FechaVersionSMAsync(Nothing)
        End Sub
        
        Public Overloads Sub FechaVersionSMAsync(ByVal userState As Object)
            If (Me.FechaVersionSMOperationCompleted Is Nothing) Then
                Me.FechaVersionSMOperationCompleted = AddressOf Me.OnFechaVersionSMOperationCompleted
            End If
            Me.InvokeAsync("FechaVersionSM", New Object(-1) {}, Me.FechaVersionSMOperationCompleted, userState)
        End Sub
        
        Private Sub OnFechaVersionSMOperationCompleted(ByVal arg As Object)
            If (Not (Me.FechaVersionSMCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent FechaVersionSMCompleted(Me, New FechaVersionSMCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.softhouse.example/WebServiceVersiones/ResumenVersionSM", RequestNamespace:="http://www.softhouse.example/WebServiceVersiones/", ResponseNamespace:="http://www.softhouse.example/WebServiceVersiones/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ResumenVersionSM() As String
            Dim results() As Object = Me.Invoke("ResumenVersionSM", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub ResumenVersionSMAsync()
            Me.ResumenVersionSMAsync(Nothing)
        End Sub
        
        Public Overloads Sub ResumenVersionSMAsync(ByVal userState As Object)
            If (Me.ResumenVersionSMOperationCompleted Is Nothing) Then
                Me.ResumenVersionSMOperationCompleted = AddressOf Me.OnResumenVersionSMOperationCompleted
            End If
            ' New Object(-1) {} is a zero-length array: an upper bound of -1 means no elements.
            ' That matches an operation that takes no parameters.
            Me.InvokeAsync("ResumenVersionSM", New Object(-1) {}, Me.ResumenVersionSMOperationCompleted, userState)
        End Sub
        
        Private Sub OnResumenVersionSMOperationCompleted(ByVal arg As Object)
            If (Not (Me.ResumenVersionSMCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ResumenVersionSMCompleted(Me, New ResumenVersionSMCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' PATHTInstaladorSM is declared before NAMEInstaladorSM, the reverse of the other groups.
        ''' Operations are matched by name, so the order of methods in this class changes nothing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.softhouse.example/WebServiceVersiones/PATHTInstaladorSM", RequestNamespace:="http://www.softhouse.example/WebServiceVersiones/", ResponseNamespace:="http://www.softhouse.example/WebServiceVersiones/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PATHTInstaladorSM() As String
            Dim results() As Object = Me.Invoke("PATHTInstaladorSM", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub PATHTInstaladorSMAsync()
            Me.PATHTInstaladorSMAsync(Nothing)
        End Sub
        
        Public Overloads Sub PATHTInstaladorSMAsync(ByVal userState As Object)
            If (Me.PATHTInstaladorSMOperationCompleted Is Nothing) Then
                Me.PATHTInstaladorSMOperationCompleted = AddressOf Me.OnPATHTInstaladorSMOperationCompleted
            End If
            Me.InvokeAsync("PATHTInstaladorSM", New Object(-1) {}, Me.PATHTInstaladorSMOperationCompleted, userState)
        End Sub
        
        Private Sub OnPATHTInstaladorSMOperationCompleted(ByVal arg As Object)
            If (Not (Me.PATHTInstaladorSMCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent PATHTInstaladorSMCompleted(Me, New PATHTInstaladorSMCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.softhouse.example/WebServiceVersiones/NAMEInstaladorSM", RequestNamespace:="http://www.softhouse.example/WebServiceVersiones/", ResponseNamespace:="http://www.softhouse.example/WebServiceVersiones/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function NAMEInstaladorSM() As String
            Dim results() As Object = Me.Invoke("NAMEInstaladorSM", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub NAMEInstaladorSMAsync()
            Me.NAMEInstaladorSMAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Nothing is a valid userState here. It is exactly what the parameterless overload passes.
        ''' </summary>
        Public Overloads Sub NAMEInstaladorSMAsync(ByVal userState As Object)
            If (Me.NAMEInstaladorSMOperationCompleted Is Nothing) Then
                Me.NAMEInstaladorSMOperationCompleted = AddressOf Me.OnNAMEInstaladorSMOperationCompleted
            End If
            Me.InvokeAsync("NAMEInstaladorSM", New Object(-1) {}, Me.NAMEInstaladorSMOperationCompleted, userState)
        End Sub
        
        Private Sub OnNAMEInstaladorSMOperationCompleted(ByVal arg As Object)
            If (Not (Me.NAMEInstaladorSMCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent NAMEInstaladorSMCompleted(Me, New NAMEInstaladorSMCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.softhouse.example/WebServiceVersiones/VersionET", RequestNamespace:="http://www.softhouse.example/WebServiceVersiones/", ResponseNamespace:="http://www.softhouse.example/WebServiceVersiones/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function VersionET() As String
            ' Same contract as VersionGPI: a blocking call returning this product's version
            ' string.
            Dim results() As Object = Me.Invoke("VersionET", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub VersionETAsync()
            Me.VersionETAsync(Nothing)
        End Sub
        
        Public Overloads Sub VersionETAsync(ByVal userState As Object)
            If (Me.VersionETOperationCompleted Is Nothing) Then
                Me.VersionETOperationCompleted = AddressOf Me.OnVersionETOperationCompleted
            End If
            ' A server-side fault arrives after this Sub has returned, so it never surfaces as an
            ' exception from VersionETAsync. It shows up as Error in the VersionETCompleted
            ' arguments.
            Me.InvokeAsync("VersionET", New Object(-1) {}, Me.VersionETOperationCompleted, userState)
        End Sub
        
        Private Sub OnVersionETOperationCompleted(ByVal arg As Object)
            If (Not (Me.VersionETCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent VersionETCompleted(Me, New VersionETCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.softhouse.example/WebServiceVersiones/FechaVersionET", RequestNamespace:="http://www.softhouse.example/WebServiceVersiones/", ResponseNamespace:="http://www.softhouse.example/WebServiceVersiones/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function FechaVersionET() As Date
            Dim results() As Object = Me.Invoke("FechaVersionET", New Object(-1) {})
            ' The return value is Date, not a String, so no Nothing ever leaves this function. A
            ' missing value converts to the default Date, as for FechaVersionGT.
            Return CType(results(0),Date)
        End Function
        
        Public Overloads Sub FechaVersionETAsync()
            Me.FechaVersionETAsync(Nothing)
        End Sub
        
        Public Overloads Sub FechaVersionETAsync(ByVal userState As Object)
            If (Me.FechaVersionETOperationCompleted Is Nothing) Then
                Me.FechaVersionETOperationCompleted = AddressOf Me.OnFechaVersionETOperationCompleted
            End If
            Me.InvokeAsync("FechaVersionET", New Object(-1) {}, Me.FechaVersionETOperationCompleted, userState)
        End Sub
        
        Private Sub OnFechaVersionETOperationCompleted(ByVal arg As Object)
            If (Not (Me.FechaVersionETCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent FechaVersionETCompleted(Me, New FechaVersionETCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.softhouse.example/WebServiceVersiones/ResumenVersionET", RequestNamespace:="http://www.softhouse.example/WebServiceVersiones/", ResponseNamespace:="http://www.softhouse.example/WebServiceVersiones/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ResumenVersionET() As String
            Dim results() As Object = Me.Invoke("ResumenVersionET", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub ResumenVersionETAsync()
            Me.ResumenVersionETAsync(Nothing)
        End Sub
        
        Public Overloads Sub ResumenVersionETAsync(ByVal userState As Object)
            If (Me.ResumenVersionETOperationCompleted Is Nothing) Then
                Me.ResumenVersionETOperationCompleted = AddressOf Me.OnResumenVersionETOperationCompleted
            End If
            ' Several Resumen calls for different endings can run at once on one proxy. Each keeps
            ' its own callback field and raises its own event, so their completions never cross.
            Me.InvokeAsync("ResumenVersionET", New Object(-1) {}, Me.ResumenVersionETOperationCompleted, userState)
        End Sub
        
        Private Sub OnResumenVersionETOperationCompleted(ByVal arg As Object)
            If (Not (Me.ResumenVersionETCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ResumenVersionETCompleted(Me, New ResumenVersionETCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.softhouse.example/WebServiceVersiones/NAMEInstaladorET", RequestNamespace:="http://www.softhouse.example/WebServiceVersiones/", ResponseNamespace:="http://www.softhouse.example/WebServiceVersiones/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function NAMEInstaladorET() As String
            Dim results() As Object = Me.Invoke("NAMEInstaladorET", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub NAMEInstaladorETAsync()
            Me.NAMEInstaladorETAsync(Nothing)
        End Sub
        
        Public Overloads Sub NAMEInstaladorETAsync(ByVal userState As Object)
            If (Me.NAMEInstaladorETOperationCompleted Is Nothing) Then
                Me.NAMEInstaladorETOperationCompleted = AddressOf Me.OnNAMEInstaladorETOperationCompleted
            End If
            ' A handler of NAMEInstaladorETCompleted that starts NAMEInstaladorETAsync again
            ' reuses the delegate already stored. The field is never reset to Nothing once set.
            Me.InvokeAsync("NAMEInstaladorET", New Object(-1) {}, Me.NAMEInstaladorETOperationCompleted, userState)
        End Sub
        
        Private Sub OnNAMEInstaladorETOperationCompleted(ByVal arg As Object)
            If (Not (Me.NAMEInstaladorETCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent NAMEInstaladorETCompleted(Me, New NAMEInstaladorETCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.softhouse.example/WebServiceVersiones/PATHTInstaladorET", RequestNamespace:="http://www.softhouse.example/WebServiceVersiones/", ResponseNamespace:="http://www.softhouse.example/WebServiceVersiones/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PATHTInstaladorET() As String
            Dim results() As Object = Me.Invoke("PATHTInstaladorET", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub PATHTInstaladorETAsync()
            Me.PATHTInstaladorETAsync(Nothing)
        End Sub
        
        Public Overloads Sub PATHTInstaladorETAsync(ByVal userState As Object)
            If (Me.PATHTInstaladorETOperationCompleted Is Nothing) Then
                Me.PATHTInstaladorETOperationCompleted = AddressOf Me.OnPATHTInstaladorETOperationCompleted
            End If
            ' The Async overloads return no handle. The userState object, passed later to
            ' CancelAsync, is the caller's only link to this call.
            Me.InvokeAsync("PATHTInstaladorET", New Object(-1) {}, Me.PATHTInstaladorETOperationCompleted, userState)
        End Sub
        
        Private Sub OnPATHTInstaladorETOperationCompleted(ByVal arg As Object)
            If (Not (Me.PATHTInstaladorETCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent PATHTInstaladorETCompleted(Me, New PATHTInstaladorETCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.softhouse.example/WebServiceVersiones/URLInstaladores", RequestNamespace:="http://www.softhouse.example/WebServiceVersiones/", ResponseNamespace:="http://www.softhouse.example/WebServiceVersiones/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function URLInstaladores() As String
            Dim results() As Object = Me.Invoke("URLInstaladores", New Object(-1) {})
            ' The value stays a plain String here, whatever its name suggests. Code that needs a
            ' System.Uri must build one itself, and a malformed string then throws, as it does in
            ' IsLocalFileSystemWebService.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub URLInstaladoresAsync()
            Me.URLInstaladoresAsync(Nothing)
        End Sub
        
        Public Overloads Sub URLInstaladoresAsync(ByVal userState As Object)
            If (Me.URLInstaladoresOperationCompleted Is Nothing) Then
                Me.URLInstaladoresOperationCompleted = AddressOf Me.OnURLInstaladoresOperationCompleted
            End If
            ' Like the other operations, this sends no arguments. Any filtering or choice has to
            ' be made on the server or by the caller after the string arrives.
            Me.InvokeAsync("URLInstaladores", New Object(-1) {}, Me.URLInstaladoresOperationCompleted, userState)
        End Sub
        
        Private Sub OnURLInstaladoresOperationCompleted(ByVal arg As Object)
            If (Not (Me.URLInstaladoresCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent URLInstaladoresCompleted(Me, New URLInstaladoresCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.softhouse.example/WebServiceVersiones/USERInstaladores", RequestNamespace:="http://www.softhouse.example/WebServiceVersiones/", ResponseNamespace:="http://www.softhouse.example/WebServiceVersiones/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function USERInstaladores() As String
            Dim results() As Object = Me.Invoke("USERInstaladores", New Object(-1) {})
            ' A SOAP fault raised by the server for this operation comes out of Invoke as an
            ' exception, and this conversion is skipped.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub USERInstaladoresAsync()
            Me.USERInstaladoresAsync(Nothing)
        End Sub
        
        Public Overloads Sub USERInstaladoresAsync(ByVal userState As Object)
            If (Me.USERInstaladoresOperationCompleted Is Nothing) Then
                Me.USERInstaladoresOperationCompleted = AddressOf Me.OnUSERInstaladoresOperationCompleted
            End If
            Me.InvokeAsync("USERInstaladores", New Object(-1) {}, Me.USERInstaladoresOperationCompleted, userState)
        End Sub
        
        Private Sub OnUSERInstaladoresOperationCompleted(ByVal arg As Object)
            If (Not (Me.USERInstaladoresCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent USERInstaladoresCompleted(Me, New USERInstaladoresCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.softhouse.example/WebServiceVersiones/PASSWORDInstaladores", RequestNamespace:="http://www.softhouse.example/WebServiceVersiones/", ResponseNamespace:="http://www.softhouse.example/WebServiceVersiones/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PASSWORDInstaladores() As String
            Dim results() As Object = Me.Invoke("PASSWORDInstaladores", New Object(-1) {})
            ' Returned as an ordinary String taken from the response element, like every other
            ' String operation in this class.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub PASSWORDInstaladoresAsync()
            Me.PASSWORDInstaladoresAsync(Nothing)
        End Sub
        
        Public Overloads Sub PASSWORDInstaladoresAsync(ByVal userState As Object)
            If (Me.PASSWORDInstaladoresOperationCompleted Is Nothing) Then
                Me.PASSWORDInstaladoresOperationCompleted = AddressOf Me.OnPASSWORDInstaladoresOperationCompleted
            End If
            ' The same rules as the other Async starts apply: the delegate is built lazily, and
            ' the result arrives only through PASSWORDInstaladoresCompleted.
            Me.InvokeAsync("PASSWORDInstaladores", New Object(-1) {}, Me.PASSWORDInstaladoresOperationCompleted, userState)
        End Sub
        
        Private Sub OnPASSWORDInstaladoresOperationCompleted(ByVal arg As Object)
            If (Not (Me.PASSWORDInstaladoresCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent PASSWORDInstaladoresCompleted(Me, New PASSWORDInstaladoresCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.softhouse.example/WebServiceVersiones/VersionTP", RequestNamespace:="http://www.softhouse.example/WebServiceVersiones/", ResponseNamespace:="http://www.softhouse.example/WebServiceVersiones/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function VersionTP() As String
            ' Same contract as VersionGPI: a blocking call returning this product's version
            ' string.
            Dim results() As Object = Me.Invoke("VersionTP", New Object(-1) {})
            ' As with VersionGPI, the value is plain text with no parsing, so comparing it with
            ' other version values is up to the caller's own rules.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub VersionTPAsync()
            Me.VersionTPAsync(Nothing)
        End Sub
        
        Public Overloads Sub VersionTPAsync(ByVal userState As Object)
            If (Me.VersionTPOperationCompleted Is Nothing) Then
                Me.VersionTPOperationCompleted = AddressOf Me.OnVersionTPOperationCompleted
            End If
            ' A handler of VersionTPCompleted that updates a form runs on the UI thread only if
            ' this call was started on that thread.
            Me.InvokeAsync("VersionTP", New Object(-1) {}, Me.VersionTPOperationCompleted, userState)
        End Sub
        
        Private Sub OnVersionTPOperationCompleted(ByVal arg As Object)
            If (Not (Me.VersionTPCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent VersionTPCompleted(Me, New VersionTPCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.softhouse.example/WebServiceVersiones/FechaVersionTP", RequestNamespace:="http://www.softhouse.example/WebServiceVersiones/", ResponseNamespace:="http://www.softhouse.example/WebServiceVersiones/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function FechaVersionTP() As Date
            Dim results() As Object = Me.Invoke("FechaVersionTP", New Object(-1) {})
            ' Like the other Fecha functions, a DateTime from the serializer is unboxed here, and
            ' Nothing turns into Date.MinValue without an exception.
            Return CType(results(0),Date)
        End Function
        
        Public Overloads Sub FechaVersionTPAsync()
            Me.FechaVersionTPAsync(Nothing)
        End Sub
        
        Public Overloads Sub FechaVersionTPAsync(ByVal userState As Object)
            If (Me.FechaVersionTPOperationCompleted Is Nothing) Then
                Me.FechaVersionTPOperationCompleted = AddressOf Me.OnFechaVersionTPOperationCompleted
            End If
            ' The results of FechaVersionTPAsync and of the blocking FechaVersionTP go through
            ' different paths. The first reaches handlers through event arguments, the second is
            ' returned directly, and the two share no state.
            Me.InvokeAsync("FechaVersionTP", New Object(-1) {}, Me.FechaVersionTPOperationCompleted, userState)
        End Sub
        
        Private Sub OnFechaVersionTPOperationCompleted(ByVal arg As Object)
            If (Not (Me.FechaVersionTPCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent FechaVersionTPCompleted(Me, New FechaVersionTPCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.softhouse.example/WebServiceVersiones/ResumenVersionTP", RequestNamespace:="http://www.softhouse.example/WebServiceVersiones/", ResponseNamespace:="http://www.softhouse.example/WebServiceVersiones/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ResumenVersionTP() As String
            Dim results() As Object = Me.Invoke("ResumenVersionTP", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub ResumenVersionTPAsync()
            Me.ResumenVersionTPAsync(Nothing)
        End Sub
        
        Public Overloads Sub ResumenVersionTPAsync(ByVal userState As Object)
            If (Me.ResumenVersionTPOperationCompleted Is Nothing) Then
                Me.ResumenVersionTPOperationCompleted = AddressOf Me.OnResumenVersionTPOperationCompleted
            End If
            ' If the object is discarded while this call is in flight, the callback still holds Me
            ' through the delegate stored in the field, so the proxy stays alive until completion.
            Me.InvokeAsync("ResumenVersionTP", New Object(-1) {}, Me.ResumenVersionTPOperationCompleted, userState)
        End Sub
        
        Private Sub OnResumenVersionTPOperationCompleted(ByVal arg As Object)
            If (Not (Me.ResumenVersionTPCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ResumenVersionTPCompleted(Me, New ResumenVersionTPCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.softhouse.example/WebServiceVersiones/NAMEInstaladorTP", RequestNamespace:="http://www.softhouse.example/WebServiceVersiones/", ResponseNamespace:="http://www.softhouse.example/WebServiceVersiones/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function NAMEInstaladorTP() As String
            Dim results() As Object = Me.Invoke("NAMEInstaladorTP", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub NAMEInstaladorTPAsync()
            Me.NAMEInstaladorTPAsync(Nothing)
        End Sub
        
        Public Overloads Sub NAMEInstaladorTPAsync(ByVal userState As Object)
            If (Me.NAMEInstaladorTPOperationCompleted Is Nothing) Then
                Me.NAMEInstaladorTPOperationCompleted = AddressOf Me.OnNAMEInstaladorTPOperationCompleted
            End If
            ' Two TP calls started back to back each raise their own event.
            ' NAMEInstaladorTPCompleted is not raised for a PATHTInstaladorTPAsync call, and the
            ' reverse holds too.
            Me.InvokeAsync("NAMEInstaladorTP", New Object(-1) {}, Me.NAMEInstaladorTPOperationCompleted, userState)
        End Sub
        
        Private Sub OnNAMEInstaladorTPOperationCompleted(ByVal arg As Object)
            If (Not (Me.NAMEInstaladorTPCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent NAMEInstaladorTPCompleted(Me, New NAMEInstaladorTPCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.softhouse.example/WebServiceVersiones/PATHTInstaladorTP", RequestNamespace:="http://www.softhouse.example/WebServiceVersiones/", ResponseNamespace:="http://www.softhouse.example/WebServiceVersiones/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PATHTInstaladorTP() As String
            Dim results() As Object = Me.Invoke("PATHTInstaladorTP", New Object(-1) {})
            ' This is the last blocking operation. Like every one before it, it reads only element
            ' 0 of the one-element result array.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub PATHTInstaladorTPAsync()
            Me.PATHTInstaladorTPAsync(Nothing)
        End Sub
        
        Public Overloads Sub PATHTInstaladorTPAsync(ByVal userState As Object)
            If (Me.PATHTInstaladorTPOperationCompleted Is Nothing) Then
                Me.PATHTInstaladorTPOperationCompleted = AddressOf Me.OnPATHTInstaladorTPOperationCompleted
            End If
            ' Once a call is cancelled with this call's userState, the completion still arrives
            ' through OnPATHTInstaladorTPOperationCompleted, and Cancelled tells the handler not
            ' to use the result.
            Me.InvokeAsync("PATHTInstaladorTP", New Object(-1) {}, Me.PATHTInstaladorTPOperationCompleted, userState)
        End Sub
        
        Private Sub OnPATHTInstaladorTPOperationCompleted(ByVal arg As Object)
            If (Not (Me.PATHTInstaladorTPCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent PATHTInstaladorTPCompleted(Me, New PATHTInstaladorTPCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Forwards to the base cancellation by userState. Only calls started with that same state
        ''' object are affected. A call started through a parameterless Async overload has Nothing
        ''' as its state and has no distinct key to cancel by.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Shadows, not Overrides. A call through a SoapHttpClientProtocol-typed reference goes
            ' straight to MyBase.CancelAsync, the same method this one forwards to, so both paths
            ' behave alike.
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A Nothing URL is treated as not local instead of being handed to System.Uri.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                ' Nothing and String.Empty both return False here. The constructor and the Url
                ' setter therefore treat an unset endpoint as not local.
                Return false
            End If
            ' System.Uri rejects relative or malformed strings with an exception. Such an
            ' exception escapes from the constructor and from the Url setter, and no URL is
            ' stored.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Port is either the port written in the URL or, when none is written, the scheme's
            ' default. A plain http localhost URL reports 80 and fails the 1024 test. The host
            ' test is an ordinal, case-insensitive match against one word only, so loopback IP
            ' addresses never match.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                ' Reached only when both tests pass, for example localhost on port 1024 exactly,
                ' because the test is >= and not >.
                Return true
            End If
            ' Any parsed URL other than localhost on a high port lands here, including localhost
            ' on port 80 or 443.
            Return false
        End Function
    End Class
    
End Namespace
