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
    ''' Holds the greeting text from one asynchronous call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class HelloWorldCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Only element 0 is ever read, so the array must hold at least one item when the call
        ''' succeeded.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly builds these objects. The array reference is kept
        ''' as passed, not copied.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base constructor stores exception, cancelled and userState. These back the
            ' Error, Cancelled and UserState properties, and RaiseExceptionIfNecessary reads the
            ' same values.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' A Nothing entry returns Nothing. A boxed value of another type goes through VB's
        ''' run-time conversion, so a boxed 5 reads as "5".
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                ' Throws before the result is read: the call's error wrapped in a
                ' TargetInvocationException, or an InvalidOperationException if the call was
                ' cancelled. Check Error and Cancelled first to avoid this.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Carries the Boolean reply of EXISTE_TABLA_ABONADOS to handlers of
    ''' EXISTE_TABLA_ABONADOSCompletedEventHandler. The reply is element 0 of the results array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class EXISTE_TABLA_ABONADOSCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The array is stored as received and only read afterwards. A Nothing or empty array
            ' makes Result throw instead of returning a value.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Reading the Boolean goes through VB's run-time conversion: a boxed string "True" also
        ''' reads as True, and a value that cannot convert throws InvalidCastException.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                ' This check comes before the conversion, so a failed or cancelled call throws
                ' here. Its empty entry is never read as False.
                Me.RaiseExceptionIfNecessary
                ' A Nothing entry converts to False, so a missing reply reads the same as "table
                ' does not exist".
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Carries the Date reply of SELECT_TABLA_ABONADOS_FECHA_VENCE_LICENCIA_USO; element 0 of the
    ''' results array holds it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SELECT_TABLA_ABONADOS_FECHA_VENCE_LICENCIA_USOCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' A boxed string is parsed into a Date by VB's run-time conversion. A value that is
        ''' neither a Date nor a parseable string throws InvalidCastException.
        ''' </summary>
        Public ReadOnly Property Result() As Date
            Get
                Me.RaiseExceptionIfNecessary
                ' A Nothing entry converts to Date.MinValue rather than failing, so treat that
                ' value as "no expiry date returned".
                Return CType(Me.results(0),Date)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Carries the Integer reply of SELECT_TABLA_ABONADOS_NUMERO_CLIENTE; element 0 of the results
    ''' array holds it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SELECT_TABLA_ABONADOS_NUMERO_CLIENTECompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' A boxed Double is rounded to the nearest even integer, so 2.5 reads as 2 and 3.5 as 4.
        ''' Values outside the Int32 range throw OverflowException.
        ''' </summary>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' A Nothing entry converts to 0, so 0 cannot be told apart from "no customer
                ' number returned".
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Carries the reply of SELECT_TABLA_ABONADOS_DATAROW. Despite that name, the reply is a whole
    ''' DataTable.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SELECT_TABLA_ABONADOS_DATAROWCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Converting to a reference type is a plain cast with no conversion, so an entry of any
        ''' other type throws InvalidCastException. A single row has to be taken from the table's
        ''' Rows collection.
        ''' </summary>
        Public ReadOnly Property Result() As System.Data.DataTable
            Get
                Me.RaiseExceptionIfNecessary
                ' May return Nothing if the service sent no table; the caller must check before
                ' using rows.
                Return CType(Me.results(0),System.Data.DataTable)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Carries the DataTable reply of SELECT_TABLA_ABONADOS_DATATABLE; the constructor and Result
    ''' behave like the DATAROW class above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SELECT_TABLA_ABONADOS_DATATABLECompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As System.Data.DataTable
            Get
                Me.RaiseExceptionIfNecessary
                ' Same contract as the DATAROW variant: one DataTable, possibly Nothing.
                Return CType(Me.results(0),System.Data.DataTable)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Every handler for HelloWorld completion must match this signature. The reply is read from
    ''' e.Result, which throws if the call failed or was cancelled.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub HelloWorldCompletedEventHandler(ByVal sender As Object, ByVal e As HelloWorldCompletedEventArgs)
    
    ''' <summary>
    ''' Handler signature for EXISTE_TABLA_ABONADOS completion. e.Result gives the Boolean reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub EXISTE_TABLA_ABONADOSCompletedEventHandler(ByVal sender As Object, ByVal e As EXISTE_TABLA_ABONADOSCompletedEventArgs)
    
    ''' <summary>
    ''' Handler signature for SELECT_TABLA_ABONADOS_FECHA_VENCE_LICENCIA_USO completion. e.Result
    ''' gives the Date reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub SELECT_TABLA_ABONADOS_FECHA_VENCE_LICENCIA_USOCompletedEventHandler(ByVal sender As Object, ByVal e As SELECT_TABLA_ABONADOS_FECHA_VENCE_LICENCIA_USOCompletedEventArgs)
    
    ''' <summary>
    ''' Handler signature for SELECT_TABLA_ABONADOS_NUMERO_CLIENTE completion. e.Result gives the
    ''' Integer reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub SELECT_TABLA_ABONADOS_NUMERO_CLIENTECompletedEventHandler(ByVal sender As Object, ByVal e As SELECT_TABLA_ABONADOS_NUMERO_CLIENTECompletedEventArgs)
    
    ''' <summary>
    ''' Handler signature for SELECT_TABLA_ABONADOS_DATAROW completion. e.Result gives a DataTable,
    ''' not a row.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub SELECT_TABLA_ABONADOS_DATAROWCompletedEventHandler(ByVal sender As Object, ByVal e As SELECT_TABLA_ABONADOS_DATAROWCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub SELECT_TABLA_ABONADOS_DATATABLECompletedEventHandler(ByVal sender As Object, ByVal e As SELECT_TABLA_ABONADOS_DATATABLECompletedEventArgs)
    
    ''' <summary>
    ''' This handler and the four after it take plain AsyncCompletedEventArgs, which has no Result
    ''' property. Their handlers can read only Error, Cancelled and UserState.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub INSERT_TABLA_ABONADOSCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    ''' <summary>
    ''' Same contract as the INSERT handler: success is shown only by Error being Nothing and
    ''' Cancelled being False.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UPDATE_TABLA_ABONADOSCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    ''' <summary>
    ''' Same contract as the INSERT handler; no data comes back to the handler.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub DELETE_TABLA_ABONADOSCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    ''' <summary>
    ''' Same contract as the INSERT handler; the new expiry date is not echoed back.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UPDATE_TABLA_ABONADOS_FECHA_VENCE_LICENCIA_USOCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    ''' <summary>
    ''' Same contract as the INSERT handler; the new customer number is not echoed back.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4084.0")>  _
    Public Delegate Sub UPDATE_TABLA_ABONADOS_NUMERO_CLIENTECompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
End Namespace
