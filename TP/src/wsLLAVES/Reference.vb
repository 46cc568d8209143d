' Declares the callback signatures that subscribers use to receive completion notices from
' asynchronous calls to two XML web services, one grouped under wsLLAVES and one under wsVERSION.
' Each delegate pairs one service operation with one event-argument type, so a handler attached to
' that operation's completion must match the signature exactly. Operations that return data use
' their own argument type, while those that only write data use the base AsyncCompletedEventArgs,
' which carries Error, Cancelled and UserState but no result. Option Strict Off allows implicit
' narrowing and late binding anywhere in the file, and Option Explicit On still requires every
' variable to be declared.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace wsLLAVES
    
    ''' <summary>
    ''' Completion handler for the observations query; any handler attached with AddHandler or
    ''' Handles must take exactly this sender and args pair, so changing either parameter type
    ''' breaks every subscriber.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub SELECT_TABLA_LLAVES_OBSERVACIONESCompletedEventHandler(ByVal sender As Object, ByVal e As SELECT_TABLA_LLAVES_OBSERVACIONESCompletedEventArgs)
    
    ''' <summary>
    ''' Handles completion of the licence-use expiry-date query keyed without a fingerprint; its
    ''' args type is separate from the fingerprint variant below, so handlers for the two are not
    ''' interchangeable.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub SELECT_TABLA_LLAVES_FECHA_VENCE_LICENCIA_USOCompletedEventHandler(ByVal sender As Object, ByVal e As SELECT_TABLA_LLAVES_FECHA_VENCE_LICENCIA_USOCompletedEventArgs)
    
    ''' <summary>
    ''' Receives the single-row query result; the args type differs from the DATATABLE variant, so
    ''' one handler cannot serve both events.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub SELECT_TABLA_LLAVES_DATAROWCompletedEventHandler(ByVal sender As Object, ByVal e As SELECT_TABLA_LLAVES_DATAROWCompletedEventArgs)
    
    ''' <summary>
    ''' Receives the table-shaped query result through its own args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub SELECT_TABLA_LLAVES_DATATABLECompletedEventHandler(ByVal sender As Object, ByVal e As SELECT_TABLA_LLAVES_DATATABLECompletedEventArgs)
    
    ''' <summary>
    ''' Fingerprint-keyed counterpart of the expiry-date query, with its own args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub SELECT_TABLA_LLAVES_FECHA_VENCE_LICENCIA_USO_FINGERPRINTCompletedEventHandler(ByVal sender As Object, ByVal e As SELECT_TABLA_LLAVES_FECHA_VENCE_LICENCIA_USO_FINGERPRINTCompletedEventArgs)
    
    ''' <summary>
    ''' Completion handler for the client-number lookup.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub SELECT_TABLA_LLAVES_NUMERO_CLIENTECompletedEventHandler(ByVal sender As Object, ByVal e As SELECT_TABLA_LLAVES_NUMERO_CLIENTECompletedEventArgs)
    
    ''' <summary>
    ''' Completion handler for the fingerprint lookup.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub SELECT_TABLA_LLAVES_FINGERPRINTCompletedEventHandler(ByVal sender As Object, ByVal e As SELECT_TABLA_LLAVES_FINGERPRINTCompletedEventArgs)
    
    ''' <summary>
    ''' Write operation with no return value, so the base AsyncCompletedEventArgs is used; handlers
    ''' should check e.Error and e.Cancelled, since no result field exists to signal failure.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub UPDATE_TABLA_LLAVESCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    ''' <summary>
    ''' Existence check; its dedicated args type sets it apart from the update and insert handlers,
    ''' which carry no result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub EXISTE_TABLA_LLAVESCompletedEventHandler(ByVal sender As Object, ByVal e As EXISTE_TABLA_LLAVESCompletedEventArgs)
    
    ''' <summary>
    ''' Updates the expiry date and returns nothing, so like the other writes it uses
    ''' AsyncCompletedEventArgs, and e.UserState is the only way to tell concurrent calls apart.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub UPDATE_TABLA_LLAVES_FECHA_VENCE_LICENCIA_USOCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    ''' <summary>
    ''' Client-number update; shares the no-result args type with the other writes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub UPDATE_TABLA_LLAVES_NUMERO_CLIENTECompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    ''' <summary>
    ''' Insert completion; only e.Error shows whether the row was written, because the args carry no
    ''' return value.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub INSERT_TABLA_LLAVESCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    ''' <summary>
    ''' Fingerprint update completion, the last of the no-result write handlers in this namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub UPDATE_TABLA_LLAVES_FINGERPRINTCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9221.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://licencias.example/ws")>  _
    Public Enum TiposProductoENUM
        
        '''<remarks/>
        SM
        
        '''<remarks/>
        GT
        
        '''<remarks/>
        RC
        
        '''<remarks/>
        TP
        
        '''<remarks/>
        CP
    End Enum
    
End Namespace

Namespace wsVERSION
    
    ''' <summary>
    ''' Here sender is typed System.Object rather than Object; both name the same type, so the
    ''' signatures in the two namespaces are equivalent in form.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub dummyCompletedEventHandler(ByVal sender As System.Object, ByVal e As dummyCompletedEventArgs)
    
    ''' <summary>
    ''' Completion handler for HelloWorld, with its own args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub HelloWorldCompletedEventHandler(ByVal sender As System.Object, ByVal e As HelloWorldCompletedEventArgs)
    
    ''' <summary>
    ''' The version-date, summary and version handlers repeat per product code (SM, GT, TP, CP), and
    ''' each has its own delegate and args type, so adding a product means adding a matching set.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub FechaVersionSMCompletedEventHandler(ByVal sender As System.Object, ByVal e As FechaVersionSMCompletedEventArgs)
    
    ''' <summary>
    ''' Summary-version completion for SM; GT and CP also have a Preciso variant, but SM does not.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ResumenVersionSMCompletedEventHandler(ByVal sender As System.Object, ByVal e As ResumenVersionSMCompletedEventArgs)
    
    ''' <summary>
    ''' Version completion for SM.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub VersionSMCompletedEventHandler(ByVal sender As System.Object, ByVal e As VersionSMCompletedEventArgs)
    
    ''' <summary>
    ''' Version-date completion for GT.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub FechaVersionGTCompletedEventHandler(ByVal sender As System.Object, ByVal e As FechaVersionGTCompletedEventArgs)
    
    ''' <summary>
    ''' Summary-version completion for GT.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ResumenVersionGTCompletedEventHandler(ByVal sender As System.Object, ByVal e As ResumenVersionGTCompletedEventArgs)
    
    ''' <summary>
    ''' Preciso variant of the GT summary, with its own args type, so a handler written for
    ''' ResumenVersionGT cannot be attached here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ResumenVersionGTPrecisoCompletedEventHandler(ByVal sender As System.Object, ByVal e As ResumenVersionGTPrecisoCompletedEventArgs)
    
    ''' <summary>
    ''' Version completion for GT.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub VersionGTCompletedEventHandler(ByVal sender As System.Object, ByVal e As VersionGTCompletedEventArgs)
    
    ''' <summary>
    ''' Version-date completion for TP; TP has no Preciso variant.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub FechaVersionTPCompletedEventHandler(ByVal sender As System.Object, ByVal e As FechaVersionTPCompletedEventArgs)
    
    ''' <summary>
    ''' Summary-version completion for TP.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ResumenVersionTPCompletedEventHandler(ByVal sender As System.Object, ByVal e As ResumenVersionTPCompletedEventArgs)
    
    ''' <summary>
    ''' Version completion for TP.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub VersionTPCompletedEventHandler(ByVal sender As System.Object, ByVal e As VersionTPCompletedEventArgs)
    
    ''' <summary>
    ''' Version-date completion for CP.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub FechaVersionCPCompletedEventHandler(ByVal sender As System.Object, ByVal e As FechaVersionCPCompletedEventArgs)
    
    ''' <summary>
    ''' Summary-version completion for CP.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ResumenVersionCPCompletedEventHandler(ByVal sender As System.Object, ByVal e As ResumenVersionCPCompletedEventArgs)
    
    ''' <summary>
    ''' Preciso variant for CP, mirroring the GT pair above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub ResumenVersionCPPrecisoCompletedEventHandler(ByVal sender As System.Object, ByVal e As ResumenVersionCPPrecisoCompletedEventArgs)
    
    ''' <summary>
    ''' Version completion for CP.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub VersionCPCompletedEventHandler(ByVal sender As System.Object, ByVal e As VersionCPCompletedEventArgs)
    
    ''' <summary>
    ''' The installer-related handlers begin here; PASSWORD, USER and URL are shared across
    ''' products, while the NAME and PATHT handlers below repeat per product code.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub PASSWORDInstaladoresCompletedEventHandler(ByVal sender As System.Object, ByVal e As PASSWORDInstaladoresCompletedEventArgs)
    
    ''' <summary>
    ''' Completion handler for USERInstaladores.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub USERInstaladoresCompletedEventHandler(ByVal sender As System.Object, ByVal e As USERInstaladoresCompletedEventArgs)
    
    ''' <summary>
    ''' Completion handler for URLInstaladores.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub URLInstaladoresCompletedEventHandler(ByVal sender As System.Object, ByVal e As URLInstaladoresCompletedEventArgs)
    
    ''' <summary>
    ''' Per-product name handler for SM; each product has a NAME and PATHT pair.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub NAMEInstaladorSMCompletedEventHandler(ByVal sender As System.Object, ByVal e As NAMEInstaladorSMCompletedEventArgs)
    
    ''' <summary>
    ''' Path handler for SM; the PATHT spelling is part of the type name and must match wherever it
    ''' is referenced.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub PATHTInstaladorSMCompletedEventHandler(ByVal sender As System.Object, ByVal e As PATHTInstaladorSMCompletedEventArgs)
    
    ''' <summary>
    ''' Name handler for GT.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub NAMEInstaladorGTCompletedEventHandler(ByVal sender As System.Object, ByVal e As NAMEInstaladorGTCompletedEventArgs)
    
    ''' <summary>
    ''' Path handler for GT.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub PATHTInstaladorGTCompletedEventHandler(ByVal sender As System.Object, ByVal e As PATHTInstaladorGTCompletedEventArgs)
    
    ''' <summary>
    ''' Name handler for TP.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub NAMEInstaladorTPCompletedEventHandler(ByVal sender As System.Object, ByVal e As NAMEInstaladorTPCompletedEventArgs)
    
    ''' <summary>
    ''' Path handler for TP.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub PATHTInstaladorTPCompletedEventHandler(ByVal sender As System.Object, ByVal e As PATHTInstaladorTPCompletedEventArgs)
    
    ''' <summary>
    ''' Name handler for CP.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub NAMEInstaladorCPCompletedEventHandler(ByVal sender As System.Object, ByVal e As NAMEInstaladorCPCompletedEventArgs)
    
    ''' <summary>
    ''' Path handler for CP, the last of the per-product installer pairs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub PATHTInstaladorCPCompletedEventHandler(ByVal sender As System.Object, ByVal e As PATHTInstaladorCPCompletedEventArgs)
    
End Namespace
