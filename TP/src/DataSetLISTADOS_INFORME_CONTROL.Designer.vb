'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true)>  _
Partial Public Class DataSetLISTADOS_INFORME_CONTROL
    Inherits Global.System.Data.DataSet
    
    Private tableJORNADAS As JORNADASDataTable
    
    Private tableRESUMEN As RESUMENDataTable
    
    Private tableEXCEPCIONES As EXCEPCIONESDataTable
    
    Private tableEXEPCIONES_FICHADAS_LEGAJOS As EXEPCIONES_FICHADAS_LEGAJOSDataTable
    
    Private tableEXEPCIONES_FICHADAS_FICHADAS As EXEPCIONES_FICHADAS_FICHADASDataTable
    
    Private tableERRORES As ERRORESDataTable
    
    Private relationINFORME_RESUMEN_INFORME_DIARIO As Global.System.Data.DataRelation
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property JORNADAS() As JORNADASDataTable
        Get
            Return Me.tableJORNADAS
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property RESUMEN() As RESUMENDataTable
        Get
            Return Me.tableRESUMEN
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property EXCEPCIONES() As EXCEPCIONESDataTable
        Get
            Return Me.tableEXCEPCIONES
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property EXEPCIONES_FICHADAS_LEGAJOS() As EXEPCIONES_FICHADAS_LEGAJOSDataTable
        Get
            Return Me.tableEXEPCIONES_FICHADAS_LEGAJOS
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property EXEPCIONES_FICHADAS_FICHADAS() As EXEPCIONES_FICHADAS_FICHADASDataTable
        Get
            Return Me.tableEXEPCIONES_FICHADAS_FICHADAS
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ERRORES() As ERRORESDataTable
        Get
            Return Me.tableERRORES
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As DataSetLISTADOS_INFORME_CONTROL = CType(MyBase.Clone,DataSetLISTADOS_INFORME_CONTROL)
        cln.InitVars
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableJORNADAS = CType(MyBase.Tables("JORNADAS"),JORNADASDataTable)
        If (initTable = true) Then
            If (Not (Me.tableJORNADAS) Is Nothing) Then
                Me.tableJORNADAS.InitVars
            End If
        End If
        Me.tableRESUMEN = CType(MyBase.Tables("RESUMEN"),RESUMENDataTable)
        If (initTable = true) Then
            If (Not (Me.tableRESUMEN) Is Nothing) Then
                Me.tableRESUMEN.InitVars
            End If
        End If
        Me.tableEXCEPCIONES = CType(MyBase.Tables("EXCEPCIONES"),EXCEPCIONESDataTable)
        If (initTable = true) Then
            If (Not (Me.tableEXCEPCIONES) Is Nothing) Then
                Me.tableEXCEPCIONES.InitVars
            End If
        End If
        Me.tableEXEPCIONES_FICHADAS_LEGAJOS = CType(MyBase.Tables("EXEPCIONES_FICHADAS_LEGAJOS"),EXEPCIONES_FICHADAS_LEGAJOSDataTable)
        If (initTable = true) Then
            If (Not (Me.tableEXEPCIONES_FICHADAS_LEGAJOS) Is Nothing) Then
                Me.tableEXEPCIONES_FICHADAS_LEGAJOS.InitVars
            End If
        End If
        Me.tableEXEPCIONES_FICHADAS_FICHADAS = CType(MyBase.Tables("EXEPCIONES_FICHADAS_FICHADAS"),EXEPCIONES_FICHADAS_FICHADASDataTable)
        If (initTable = true) Then
            If (Not (Me.tableEXEPCIONES_FICHADAS_FICHADAS) Is Nothing) Then
                Me.tableEXEPCIONES_FICHADAS_FICHADAS.InitVars
            End If
        End If
        Me.tableERRORES = CType(MyBase.Tables("ERRORES"),ERRORESDataTable)
        If (initTable = true) Then
            If (Not (Me.tableERRORES) Is Nothing) Then
                Me.tableERRORES.InitVars
            End If
        End If
        Me.relationINFORME_RESUMEN_INFORME_DIARIO = Me.Relations("INFORME_RESUMEN_INFORME_DIARIO")
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "DataSetLISTADOS_INFORME_CONTROL"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DataSetLISTADOS_INFORME_CONTROL.xsd"
        Me.EnforceConstraints = true
        Me.tableJORNADAS = New JORNADASDataTable()
        MyBase.Tables.Add(Me.tableJORNADAS)
        Me.tableRESUMEN = New RESUMENDataTable()
        MyBase.Tables.Add(Me.tableRESUMEN)
        Me.tableEXCEPCIONES = New EXCEPCIONESDataTable()
        MyBase.Tables.Add(Me.tableEXCEPCIONES)
        Me.tableEXEPCIONES_FICHADAS_LEGAJOS = New EXEPCIONES_FICHADAS_LEGAJOSDataTable()
        MyBase.Tables.Add(Me.tableEXEPCIONES_FICHADAS_LEGAJOS)
        Me.tableEXEPCIONES_FICHADAS_FICHADAS = New EXEPCIONES_FICHADAS_FICHADASDataTable()
        MyBase.Tables.Add(Me.tableEXEPCIONES_FICHADAS_FICHADAS)
        Me.tableERRORES = New ERRORESDataTable()
        MyBase.Tables.Add(Me.tableERRORES)
        Me.relationINFORME_RESUMEN_INFORME_DIARIO = New Global.System.Data.DataRelation("INFORME_RESUMEN_INFORME_DIARIO", New Global.System.Data.DataColumn() {Me.tableRESUMEN.LEGAJOColumn}, New Global.System.Data.DataColumn() {Me.tableJORNADAS.LEGAJOColumn}, false)
        Me.Relations.Add(Me.relationINFORME_RESUMEN_INFORME_DIARIO)
    End Sub
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Public Delegate Sub JORNADASRowChangeEventHandler(ByVal sender As Object, ByVal e As JORNADASRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Public Delegate Sub RESUMENRowChangeEventHandler(ByVal sender As Object, ByVal e As RESUMENRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Public Delegate Sub EXCEPCIONESRowChangeEventHandler(ByVal sender As Object, ByVal e As EXCEPCIONESRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Public Delegate Sub EXEPCIONES_FICHADAS_LEGAJOSRowChangeEventHandler(ByVal sender As Object, ByVal e As EXEPCIONES_FICHADAS_LEGAJOSRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Public Delegate Sub EXEPCIONES_FICHADAS_FICHADASRowChangeEventHandler(ByVal sender As Object, ByVal e As EXEPCIONES_FICHADAS_FICHADASRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Public Delegate Sub ERRORESRowChangeEventHandler(ByVal sender As Object, ByVal e As ERRORESRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class JORNADASDataTable
        Inherits Global.System.Data.TypedTableBase(Of JORNADASRow)
        
        Private columnLEGAJO As Global.System.Data.DataColumn
        
        Private columnFECHA As Global.System.Data.DataColumn
        
        Private columnDIA_SEMANA As Global.System.Data.DataColumn
        
        Private columnTIPO_HORARIO As Global.System.Data.DataColumn
        
        Private columnDESCRIPCION_HORARIO As Global.System.Data.DataColumn
        
        Private columnFICHADAS As Global.System.Data.DataColumn
        
        Private columnHORAS_EXTRAS_SIMPLES As Global.System.Data.DataColumn
        
        Private columnDESCONTAR_MINUTOS As Global.System.Data.DataColumn
        
        Private columnHORAS_PERMANENCIA As Global.System.Data.DataColumn
        
        Private columnMINUTOS_DESCONTADOS As Global.System.Data.DataColumn
        
        Private columnHORAS_TRABAJADAS_DIURNO As Global.System.Data.DataColumn
        
        Private columnHORAS_TRABAJADAS_NOCHE As Global.System.Data.DataColumn
        
        Private columnHORAS_TRABAJADAS_SABADO_DESCANSO As Global.System.Data.DataColumn
        
        Private columnHORAS_TRABAJADAS_DOMINGO As Global.System.Data.DataColumn
        
        Private columnHORAS_TRABAJADAS_FERIADO As Global.System.Data.DataColumn
        
        Private columnHORAS_N As Global.System.Data.DataColumn
        
        Private columnHORAS_S As Global.System.Data.DataColumn
        
        Private columnHORAS_50 As Global.System.Data.DataColumn
        
        Private columnHORAS_100 As Global.System.Data.DataColumn
        
        Private columnMINUTOS_ENTRA_TARDE As Global.System.Data.DataColumn
        
        Private columnMINUTOS_SALE_TEMPRANO As Global.System.Data.DataColumn
        
        Private columnFERIADO As Global.System.Data.DataColumn
        
        Private columnLICENCIA As Global.System.Data.DataColumn
        
        Private columnFALTA As Global.System.Data.DataColumn
        
        Private columnEXCEPCIONES As Global.System.Data.DataColumn
        
        Private columnTIPO_CARGA As Global.System.Data.DataColumn
        
        Private columnFICHADAS_VALIDAS As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "JORNADAS"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property LEGAJOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLEGAJO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property FECHAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFECHA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property DIA_SEMANAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDIA_SEMANA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property DESCRIPCION_HORARIOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDESCRIPCION_HORARIO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property FICHADASColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFICHADAS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property HORAS_EXTRAS_SIMPLESColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHORAS_EXTRAS_SIMPLES
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property DESCONTAR_MINUTOSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDESCONTAR_MINUTOS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property HORAS_PERMANENCIAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHORAS_PERMANENCIA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property MINUTOS_DESCONTADOSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMINUTOS_DESCONTADOS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property HORAS_NColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHORAS_N
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property HORAS_SColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHORAS_S
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property HORAS_50Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnHORAS_50
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property HORAS_100Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnHORAS_100
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property MINUTOS_ENTRA_TARDEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMINUTOS_ENTRA_TARDE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property MINUTOS_SALE_TEMPRANOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMINUTOS_SALE_TEMPRANO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property FERIADOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFERIADO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property LICENCIAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLICENCIA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property FALTAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFALTA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property EXCEPCIONESColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEXCEPCIONES
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property TIPO_CARGAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTIPO_CARGA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property FICHADAS_VALIDASColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFICHADAS_VALIDAS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As JORNADASRow
            Get
                Return CType(Me.Rows(index),JORNADASRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event JORNADASRowChanging As JORNADASRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event JORNADASRowChanged As JORNADASRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event JORNADASRowDeleting As JORNADASRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event JORNADASRowDeleted As JORNADASRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overloads Sub AddJORNADASRow(ByVal row As JORNADASRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overloads Function AddJORNADASRow(ByVal parentRESUMENRowByINFORME_RESUMEN_INFORME_DIARIO As RESUMENRow, ByVal FECHA As Date, ByVal DIA_SEMANA As String, ByVal TIPO_HORARIO As Byte, ByVal DESCRIPCION_HORARIO As String, ByVal FICHADAS As String, ByVal HORAS_EXTRAS_SIMPLES As Decimal, ByVal DESCONTAR_MINUTOS As Short, ByVal HORAS_PERMANENCIA As Decimal, ByVal MINUTOS_DESCONTADOS As Short, ByVal HORAS_TRABAJADAS_DIURNO As Decimal, ByVal HORAS_TRABAJADAS_NOCHE As Decimal, ByVal HORAS_TRABAJADAS_SABADO_DESCANSO As Decimal, ByVal HORAS_TRABAJADAS_DOMINGO As Decimal, ByVal HORAS_TRABAJADAS_FERIADO As Decimal, ByVal HORAS_N As Decimal, ByVal HORAS_S As Decimal, ByVal HORAS_50 As Decimal, ByVal HORAS_100 As Decimal, ByVal MINUTOS_ENTRA_TARDE As Decimal, ByVal MINUTOS_SALE_TEMPRANO As Decimal, ByVal FERIADO As Boolean, ByVal LICENCIA As Boolean, ByVal FALTA As Boolean, ByVal EXCEPCIONES As String, ByVal TIPO_CARGA As String, ByVal FICHADAS_VALIDAS As String) As JORNADASRow
            Dim rowJORNADASRow As JORNADASRow = CType(Me.NewRow,JORNADASRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, FECHA, DIA_SEMANA, TIPO_HORARIO, DESCRIPCION_HORARIO, FICHADAS, HORAS_EXTRAS_SIMPLES, DESCONTAR_MINUTOS, HORAS_PERMANENCIA, MINUTOS_DESCONTADOS, HORAS_TRABAJADAS_DIURNO, HORAS_TRABAJADAS_NOCHE, HORAS_TRABAJADAS_SABADO_DESCANSO, HORAS_TRABAJADAS_DOMINGO, HORAS_TRABAJADAS_FERIADO, HORAS_N, HORAS_S, HORAS_50, HORAS_100, MINUTOS_ENTRA_TARDE, MINUTOS_SALE_TEMPRANO, FERIADO, LICENCIA, FALTA, EXCEPCIONES, TIPO_CARGA, FICHADAS_VALIDAS}
            If (Not (parentRESUMENRowByINFORME_RESUMEN_INFORME_DIARIO) Is Nothing) Then
                columnValuesArray(0) = parentRESUMENRowByINFORME_RESUMEN_INFORME_DIARIO(0)
            End If
            rowJORNADASRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowJORNADASRow)
            Return rowJORNADASRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As JORNADASDataTable = CType(MyBase.Clone,JORNADASDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New JORNADASDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnLEGAJO = MyBase.Columns("LEGAJO")
            Me.columnFECHA = MyBase.Columns("FECHA")
            Me.columnDIA_SEMANA = MyBase.Columns("DIA_SEMANA")
            Me.columnTIPO_HORARIO = MyBase.Columns("TIPO_HORARIO")
            Me.columnDESCRIPCION_HORARIO = MyBase.Columns("DESCRIPCION_HORARIO")
            Me.columnFICHADAS = MyBase.Columns("FICHADAS")
            Me.columnHORAS_EXTRAS_SIMPLES = MyBase.Columns("HORAS_EXTRAS_SIMPLES")
            Me.columnDESCONTAR_MINUTOS = MyBase.Columns("DESCONTAR_MINUTOS")
            Me.columnHORAS_PERMANENCIA = MyBase.Columns("HORAS_PERMANENCIA")
            Me.columnMINUTOS_DESCONTADOS = MyBase.Columns("MINUTOS_DESCONTADOS")
            Me.columnHORAS_TRABAJADAS_DIURNO = MyBase.Columns("HORAS_TRABAJADAS_DIURNO")
            Me.columnHORAS_TRABAJADAS_NOCHE = MyBase.Columns("HORAS_TRABAJADAS_NOCHE")
            Me.columnHORAS_TRABAJADAS_SABADO_DESCANSO = MyBase.Columns("HORAS_TRABAJADAS_SABADO_DESCANSO")
            Me.columnHORAS_TRABAJADAS_DOMINGO = MyBase.Columns("HORAS_TRABAJADAS_DOMINGO")
            Me.columnHORAS_TRABAJADAS_FERIADO = MyBase.Columns("HORAS_TRABAJADAS_FERIADO")
            Me.columnHORAS_N = MyBase.Columns("HORAS_N")
            Me.columnHORAS_S = MyBase.Columns("HORAS_S")
            Me.columnHORAS_50 = MyBase.Columns("HORAS_50")
            Me.columnHORAS_100 = MyBase.Columns("HORAS_100")
            Me.columnMINUTOS_ENTRA_TARDE = MyBase.Columns("MINUTOS_ENTRA_TARDE")
            Me.columnMINUTOS_SALE_TEMPRANO = MyBase.Columns("MINUTOS_SALE_TEMPRANO")
            Me.columnFERIADO = MyBase.Columns("FERIADO")
            Me.columnLICENCIA = MyBase.Columns("LICENCIA")
            Me.columnFALTA = MyBase.Columns("FALTA")
            Me.columnEXCEPCIONES = MyBase.Columns("EXCEPCIONES")
            Me.columnTIPO_CARGA = MyBase.Columns("TIPO_CARGA")
            Me.columnFICHADAS_VALIDAS = MyBase.Columns("FICHADAS_VALIDAS")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Private Sub InitClass()
            Me.columnLEGAJO = New Global.System.Data.DataColumn("LEGAJO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLEGAJO)
            Me.columnFECHA = New Global.System.Data.DataColumn("FECHA", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFECHA)
            Me.columnDIA_SEMANA = New Global.System.Data.DataColumn("DIA_SEMANA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDIA_SEMANA)
            Me.columnTIPO_HORARIO = New Global.System.Data.DataColumn("TIPO_HORARIO", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTIPO_HORARIO)
            Me.columnDESCRIPCION_HORARIO = New Global.System.Data.DataColumn("DESCRIPCION_HORARIO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDESCRIPCION_HORARIO)
            Me.columnFICHADAS = New Global.System.Data.DataColumn("FICHADAS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFICHADAS)
            Me.columnHORAS_EXTRAS_SIMPLES = New Global.System.Data.DataColumn("HORAS_EXTRAS_SIMPLES", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHORAS_EXTRAS_SIMPLES)
            Me.columnDESCONTAR_MINUTOS = New Global.System.Data.DataColumn("DESCONTAR_MINUTOS", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDESCONTAR_MINUTOS)
            Me.columnHORAS_PERMANENCIA = New Global.System.Data.DataColumn("HORAS_PERMANENCIA", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHORAS_PERMANENCIA)
            Me.columnMINUTOS_DESCONTADOS = New Global.System.Data.DataColumn("MINUTOS_DESCONTADOS", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMINUTOS_DESCONTADOS)
            Me.columnHORAS_TRABAJADAS_DIURNO = New Global.System.Data.DataColumn("HORAS_TRABAJADAS_DIURNO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHORAS_TRABAJADAS_DIURNO)
            Me.columnHORAS_TRABAJADAS_NOCHE = New Global.System.Data.DataColumn("HORAS_TRABAJADAS_NOCHE", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHORAS_TRABAJADAS_NOCHE)
            Me.columnHORAS_TRABAJADAS_SABADO_DESCANSO = New Global.System.Data.DataColumn("HORAS_TRABAJADAS_SABADO_DESCANSO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHORAS_TRABAJADAS_SABADO_DESCANSO)
            Me.columnHORAS_TRABAJADAS_DOMINGO = New Global.System.Data.DataColumn("HORAS_TRABAJADAS_DOMINGO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHORAS_TRABAJADAS_DOMINGO)
            Me.columnHORAS_TRABAJADAS_FERIADO = New Global.System.Data.DataColumn("HORAS_TRABAJADAS_FERIADO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHORAS_TRABAJADAS_FERIADO)
            Me.columnHORAS_N = New Global.System.Data.DataColumn("HORAS_N", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHORAS_N)
            Me.columnHORAS_S = New Global.System.Data.DataColumn("HORAS_S", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHORAS_S)
            Me.columnHORAS_50 = New Global.System.Data.DataColumn("HORAS_50", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHORAS_50)
            Me.columnHORAS_100 = New Global.System.Data.DataColumn("HORAS_100", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHORAS_100)
            Me.columnMINUTOS_ENTRA_TARDE = New Global.System.Data.DataColumn("MINUTOS_ENTRA_TARDE", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMINUTOS_ENTRA_TARDE)
            Me.columnMINUTOS_SALE_TEMPRANO = New Global.System.Data.DataColumn("MINUTOS_SALE_TEMPRANO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMINUTOS_SALE_TEMPRANO)
            Me.columnFERIADO = New Global.System.Data.DataColumn("FERIADO", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFERIADO)
            Me.columnLICENCIA = New Global.System.Data.DataColumn("LICENCIA", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLICENCIA)
            Me.columnFALTA = New Global.System.Data.DataColumn("FALTA", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFALTA)
            Me.columnEXCEPCIONES = New Global.System.Data.DataColumn("EXCEPCIONES", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEXCEPCIONES)
            Me.columnTIPO_CARGA = New Global.System.Data.DataColumn("TIPO_CARGA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTIPO_CARGA)
            Me.columnFICHADAS_VALIDAS = New Global.System.Data.DataColumn("FICHADAS_VALIDAS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFICHADAS_VALIDAS)
            Me.columnLEGAJO.AllowDBNull = false
            Me.columnFECHA.AllowDBNull = false
            Me.columnHORAS_PERMANENCIA.DefaultValue = CType(0,Decimal)
            Me.columnHORAS_TRABAJADAS_DIURNO.DefaultValue = CType(0,Decimal)
            Me.columnHORAS_TRABAJADAS_NOCHE.DefaultValue = CType(0,Decimal)
            Me.columnHORAS_TRABAJADAS_SABADO_DESCANSO.DefaultValue = CType(0,Decimal)
            Me.columnHORAS_TRABAJADAS_DOMINGO.DefaultValue = CType(0,Decimal)
            Me.columnHORAS_TRABAJADAS_FERIADO.DefaultValue = CType(0,Decimal)
            Me.columnHORAS_N.Caption = "H_50"
            Me.columnHORAS_N.DefaultValue = CType(0,Decimal)
            Me.columnHORAS_S.Caption = "H_50"
            Me.columnHORAS_S.DefaultValue = CType(0,Decimal)
            Me.columnHORAS_50.Caption = "H_50"
            Me.columnHORAS_50.DefaultValue = CType(0,Decimal)
            Me.columnHORAS_100.DefaultValue = CType(0,Decimal)
            Me.columnMINUTOS_ENTRA_TARDE.DefaultValue = CType(0,Decimal)
            Me.columnMINUTOS_SALE_TEMPRANO.Caption = "MINUTOS_SALIDE_TEMPRANO"
            Me.columnMINUTOS_SALE_TEMPRANO.DefaultValue = CType(0,Decimal)
            Me.columnLICENCIA.DefaultValue = CType(false,Boolean)
            Me.columnTIPO_CARGA.DefaultValue = CType("",String)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function NewJORNADASRow() As JORNADASRow
            Return CType(Me.NewRow,JORNADASRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New JORNADASRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(JORNADASRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.JORNADASRowChangedEvent) Is Nothing) Then
                RaiseEvent JORNADASRowChanged(Me, New JORNADASRowChangeEvent(CType(e.Row,JORNADASRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.JORNADASRowChangingEvent) Is Nothing) Then
                RaiseEvent JORNADASRowChanging(Me, New JORNADASRowChangeEvent(CType(e.Row,JORNADASRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.JORNADASRowDeletedEvent) Is Nothing) Then
                RaiseEvent JORNADASRowDeleted(Me, New JORNADASRowChangeEvent(CType(e.Row,JORNADASRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.JORNADASRowDeletingEvent) Is Nothing) Then
                RaiseEvent JORNADASRowDeleting(Me, New JORNADASRowChangeEvent(CType(e.Row,JORNADASRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub RemoveJORNADASRow(ByVal row As JORNADASRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DataSetLISTADOS_INFORME_CONTROL = New DataSetLISTADOS_INFORME_CONTROL()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "JORNADASDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class EXEPCIONES_FICHADAS_FICHADASDataTable
        Inherits Global.System.Data.TypedTableBase(Of EXEPCIONES_FICHADAS_FICHADASRow)
        
        Private columnLEGAJO As Global.System.Data.DataColumn
        
        Private columnFECHA_HORA As Global.System.Data.DataColumn
        
        Private columnDESCRIPCION_TIPO As Global.System.Data.DataColumn
        
        Private columnEXCEPCION As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "EXEPCIONES_FICHADAS_FICHADAS"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property LEGAJOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLEGAJO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property FECHA_HORAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFECHA_HORA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property DESCRIPCION_TIPOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDESCRIPCION_TIPO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property EXCEPCIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEXCEPCION
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As EXEPCIONES_FICHADAS_FICHADASRow
            Get
                Return CType(Me.Rows(index),EXEPCIONES_FICHADAS_FICHADASRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event EXEPCIONES_FICHADAS_FICHADASRowChanging As EXEPCIONES_FICHADAS_FICHADASRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event EXEPCIONES_FICHADAS_FICHADASRowChanged As EXEPCIONES_FICHADAS_FICHADASRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event EXEPCIONES_FICHADAS_FICHADASRowDeleting As EXEPCIONES_FICHADAS_FICHADASRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event EXEPCIONES_FICHADAS_FICHADASRowDeleted As EXEPCIONES_FICHADAS_FICHADASRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overloads Sub AddEXEPCIONES_FICHADAS_FICHADASRow(ByVal row As EXEPCIONES_FICHADAS_FICHADASRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As EXEPCIONES_FICHADAS_FICHADASDataTable = CType(MyBase.Clone,EXEPCIONES_FICHADAS_FICHADASDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New EXEPCIONES_FICHADAS_FICHADASDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnLEGAJO = MyBase.Columns("LEGAJO")
            Me.columnFECHA_HORA = MyBase.Columns("FECHA_HORA")
            Me.columnDESCRIPCION_TIPO = MyBase.Columns("DESCRIPCION_TIPO")
            Me.columnEXCEPCION = MyBase.Columns("EXCEPCION")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Private Sub InitClass()
            Me.columnLEGAJO = New Global.System.Data.DataColumn("LEGAJO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLEGAJO)
            Me.columnFECHA_HORA = New Global.System.Data.DataColumn("FECHA_HORA", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFECHA_HORA)
            Me.columnDESCRIPCION_TIPO = New Global.System.Data.DataColumn("DESCRIPCION_TIPO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDESCRIPCION_TIPO)
            Me.columnEXCEPCION = New Global.System.Data.DataColumn("EXCEPCION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEXCEPCION)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function NewEXEPCIONES_FICHADAS_FICHADASRow() As EXEPCIONES_FICHADAS_FICHADASRow
            Return CType(Me.NewRow,EXEPCIONES_FICHADAS_FICHADASRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New EXEPCIONES_FICHADAS_FICHADASRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(EXEPCIONES_FICHADAS_FICHADASRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.EXEPCIONES_FICHADAS_FICHADASRowChangedEvent) Is Nothing) Then
                RaiseEvent EXEPCIONES_FICHADAS_FICHADASRowChanged(Me, New EXEPCIONES_FICHADAS_FICHADASRowChangeEvent(CType(e.Row,EXEPCIONES_FICHADAS_FICHADASRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.EXEPCIONES_FICHADAS_FICHADASRowChangingEvent) Is Nothing) Then
                RaiseEvent EXEPCIONES_FICHADAS_FICHADASRowChanging(Me, New EXEPCIONES_FICHADAS_FICHADASRowChangeEvent(CType(e.Row,EXEPCIONES_FICHADAS_FICHADASRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.EXEPCIONES_FICHADAS_FICHADASRowDeletedEvent) Is Nothing) Then
                RaiseEvent EXEPCIONES_FICHADAS_FICHADASRowDeleted(Me, New EXEPCIONES_FICHADAS_FICHADASRowChangeEvent(CType(e.Row,EXEPCIONES_FICHADAS_FICHADASRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.EXEPCIONES_FICHADAS_FICHADASRowDeletingEvent) Is Nothing) Then
                RaiseEvent EXEPCIONES_FICHADAS_FICHADASRowDeleting(Me, New EXEPCIONES_FICHADAS_FICHADASRowChangeEvent(CType(e.Row,EXEPCIONES_FICHADAS_FICHADASRow), e.Action))
            End If
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class RESUMENDataTable
        Inherits Global.System.Data.TypedTableBase(Of RESUMENRow)
        
        Private columnLEGAJO As Global.System.Data.DataColumn
        
        Private columnNOMBRE As Global.System.Data.DataColumn
        
        Private columnDESCRIPCION_CONVENIO As Global.System.Data.DataColumn
        
        Private columnDESCRIPCION_TIPO_HORARIO As Global.System.Data.DataColumn
        
        Private columnOBSERVACIONES As Global.System.Data.DataColumn
        
        Private columnDESCRIPCION_GRUPO As Global.System.Data.DataColumn
        
        Private columnHORAS_NORMALES As Global.System.Data.DataColumn
        
        Private columnCONTABILIZAR_HORAS_EXTRAS As Global.System.Data.DataColumn
        
        Private columnHORAS_EXTRAS_SIMPLES As Global.System.Data.DataColumn
        
        Private columnDESCONTAR_MINUTOS As Global.System.Data.DataColumn
        
        Private columnMINUTOS_DESCONTADOS As Global.System.Data.DataColumn
        
        Private columnHORAS_PERMANENCIA As Global.System.Data.DataColumn
        
        Private columnHORAS_N As Global.System.Data.DataColumn
        
        Private columnHORAS_S As Global.System.Data.DataColumn
        
        Private columnHORAS_50 As Global.System.Data.DataColumn
        
        Private columnHORAS_100 As Global.System.Data.DataColumn
        
        Private columnMINUTOS_ENTRA_TARDE As Global.System.Data.DataColumn
        
        Private columnMINUTOS_SALE_TEMPRANO As Global.System.Data.DataColumn
        
        Private columnFALTAS As Global.System.Data.DataColumn
        
        Private columnLICENCIAS As Global.System.Data.DataColumn
        
        Private columnFICHADAS_VALIDAS As Global.System.Data.DataColumn
        
        Private columnFICHADAS_OMITIDAS As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "RESUMEN"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property LEGAJOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLEGAJO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property NOMBREColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNOMBRE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property DESCRIPCION_CONVENIOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDESCRIPCION_CONVENIO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property DESCRIPCION_TIPO_HORARIOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDESCRIPCION_TIPO_HORARIO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property OBSERVACIONESColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOBSERVACIONES
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property DESCRIPCION_GRUPOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDESCRIPCION_GRUPO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property HORAS_NORMALESColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHORAS_NORMALES
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property CONTABILIZAR_HORAS_EXTRASColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCONTABILIZAR_HORAS_EXTRAS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property HORAS_EXTRAS_SIMPLESColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHORAS_EXTRAS_SIMPLES
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property DESCONTAR_MINUTOSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDESCONTAR_MINUTOS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property MINUTOS_DESCONTADOSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMINUTOS_DESCONTADOS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property HORAS_PERMANENCIAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHORAS_PERMANENCIA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property HORAS_NColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHORAS_N
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property HORAS_SColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHORAS_S
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property HORAS_50Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnHORAS_50
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property HORAS_100Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnHORAS_100
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property MINUTOS_ENTRA_TARDEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMINUTOS_ENTRA_TARDE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property MINUTOS_SALE_TEMPRANOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMINUTOS_SALE_TEMPRANO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property FALTASColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFALTAS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property LICENCIASColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLICENCIAS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property FICHADAS_VALIDASColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFICHADAS_VALIDAS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property FICHADAS_OMITIDASColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFICHADAS_OMITIDAS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As RESUMENRow
            Get
                Return CType(Me.Rows(index),RESUMENRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event RESUMENRowChanging As RESUMENRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event RESUMENRowChanged As RESUMENRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event RESUMENRowDeleting As RESUMENRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event RESUMENRowDeleted As RESUMENRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overloads Sub AddRESUMENRow(ByVal row As RESUMENRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As RESUMENDataTable = CType(MyBase.Clone,RESUMENDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New RESUMENDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnLEGAJO = MyBase.Columns("LEGAJO")
            Me.columnNOMBRE = MyBase.Columns("NOMBRE")
            Me.columnDESCRIPCION_CONVENIO = MyBase.Columns("DESCRIPCION_CONVENIO")
            Me.columnDESCRIPCION_TIPO_HORARIO = MyBase.Columns("DESCRIPCION_TIPO_HORARIO")
            Me.columnOBSERVACIONES = MyBase.Columns("OBSERVACIONES")
            Me.columnDESCRIPCION_GRUPO = MyBase.Columns("DESCRIPCION_GRUPO")
            Me.columnHORAS_NORMALES = MyBase.Columns("HORAS_NORMALES")
            Me.columnCONTABILIZAR_HORAS_EXTRAS = MyBase.Columns("CONTABILIZAR_HORAS_EXTRAS")
            Me.columnHORAS_EXTRAS_SIMPLES = MyBase.Columns("HORAS_EXTRAS_SIMPLES")
            Me.columnDESCONTAR_MINUTOS = MyBase.Columns("DESCONTAR_MINUTOS")
            Me.columnMINUTOS_DESCONTADOS = MyBase.Columns("MINUTOS_DESCONTADOS")
            Me.columnHORAS_PERMANENCIA = MyBase.Columns("HORAS_PERMANENCIA")
            Me.columnHORAS_N = MyBase.Columns("HORAS_N")
            Me.columnHORAS_S = MyBase.Columns("HORAS_S")
            Me.columnHORAS_50 = MyBase.Columns("HORAS_50")
            Me.columnHORAS_100 = MyBase.Columns("HORAS_100")
            Me.columnMINUTOS_ENTRA_TARDE = MyBase.Columns("MINUTOS_ENTRA_TARDE")
            Me.columnMINUTOS_SALE_TEMPRANO = MyBase.Columns("MINUTOS_SALE_TEMPRANO")
            Me.columnFALTAS = MyBase.Columns("FALTAS")
            Me.columnLICENCIAS = MyBase.Columns("LICENCIAS")
            Me.columnFICHADAS_VALIDAS = MyBase.Columns("FICHADAS_VALIDAS")
            Me.columnFICHADAS_OMITIDAS = MyBase.Columns("FICHADAS_OMITIDAS")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Private Sub InitClass()
            Me.columnLEGAJO = New Global.System.Data.DataColumn("LEGAJO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLEGAJO)
            Me.columnNOMBRE = New Global.System.Data.DataColumn("NOMBRE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNOMBRE)
            Me.columnDESCRIPCION_CONVENIO = New Global.System.Data.DataColumn("DESCRIPCION_CONVENIO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDESCRIPCION_CONVENIO)
            Me.columnDESCRIPCION_TIPO_HORARIO = New Global.System.Data.DataColumn("DESCRIPCION_TIPO_HORARIO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDESCRIPCION_TIPO_HORARIO)
            Me.columnOBSERVACIONES = New Global.System.Data.DataColumn("OBSERVACIONES", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBSERVACIONES)
            Me.columnDESCRIPCION_GRUPO = New Global.System.Data.DataColumn("DESCRIPCION_GRUPO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDESCRIPCION_GRUPO)
            Me.columnHORAS_NORMALES = New Global.System.Data.DataColumn("HORAS_NORMALES", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHORAS_NORMALES)
            Me.columnCONTABILIZAR_HORAS_EXTRAS = New Global.System.Data.DataColumn("CONTABILIZAR_HORAS_EXTRAS", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCONTABILIZAR_HORAS_EXTRAS)
            Me.columnHORAS_EXTRAS_SIMPLES = New Global.System.Data.DataColumn("HORAS_EXTRAS_SIMPLES", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHORAS_EXTRAS_SIMPLES)
            Me.columnDESCONTAR_MINUTOS = New Global.System.Data.DataColumn("DESCONTAR_MINUTOS", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDESCONTAR_MINUTOS)
            Me.columnMINUTOS_DESCONTADOS = New Global.System.Data.DataColumn("MINUTOS_DESCONTADOS", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMINUTOS_DESCONTADOS)
            Me.columnHORAS_PERMANENCIA = New Global.System.Data.DataColumn("HORAS_PERMANENCIA", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHORAS_PERMANENCIA)
            Me.columnHORAS_N = New Global.System.Data.DataColumn("HORAS_N", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHORAS_N)
            Me.columnHORAS_S = New Global.System.Data.DataColumn("HORAS_S", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHORAS_S)
            Me.columnHORAS_50 = New Global.System.Data.DataColumn("HORAS_50", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHORAS_50)
            Me.columnHORAS_100 = New Global.System.Data.DataColumn("HORAS_100", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHORAS_100)
            Me.columnMINUTOS_ENTRA_TARDE = New Global.System.Data.DataColumn("MINUTOS_ENTRA_TARDE", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMINUTOS_ENTRA_TARDE)
            Me.columnMINUTOS_SALE_TEMPRANO = New Global.System.Data.DataColumn("MINUTOS_SALE_TEMPRANO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMINUTOS_SALE_TEMPRANO)
            Me.columnFALTAS = New Global.System.Data.DataColumn("FALTAS", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFALTAS)
            Me.columnLICENCIAS = New Global.System.Data.DataColumn("LICENCIAS", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLICENCIAS)
            Me.columnFICHADAS_VALIDAS = New Global.System.Data.DataColumn("FICHADAS_VALIDAS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFICHADAS_VALIDAS)
            Me.columnFICHADAS_OMITIDAS = New Global.System.Data.DataColumn("FICHADAS_OMITIDAS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFICHADAS_OMITIDAS)
            Me.columnHORAS_EXTRAS_SIMPLES.DefaultValue = CType(0,Decimal)
            Me.columnDESCONTAR_MINUTOS.DefaultValue = CType(0,Short)
            Me.columnMINUTOS_DESCONTADOS.DefaultValue = CType(0,Short)
            Me.columnHORAS_PERMANENCIA.DefaultValue = CType(0,Decimal)
            Me.columnHORAS_N.DefaultValue = CType(0,Decimal)
            Me.columnHORAS_S.DefaultValue = CType(0,Decimal)
            Me.columnHORAS_50.DefaultValue = CType(0,Decimal)
            Me.columnHORAS_100.DefaultValue = CType(0,Decimal)
            Me.columnMINUTOS_ENTRA_TARDE.DefaultValue = CType(0,Decimal)
            Me.columnMINUTOS_SALE_TEMPRANO.DefaultValue = CType(0,Decimal)
            Me.columnFALTAS.DefaultValue = CType(0,Short)
            Me.columnLICENCIAS.DefaultValue = CType(0,Short)
            Me.columnFICHADAS_VALIDAS.DefaultValue = CType("",String)
            Me.columnFICHADAS_OMITIDAS.DefaultValue = CType("",String)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function NewRESUMENRow() As RESUMENRow
            Return CType(Me.NewRow,RESUMENRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New RESUMENRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(RESUMENRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.RESUMENRowChangedEvent) Is Nothing) Then
                RaiseEvent RESUMENRowChanged(Me, New RESUMENRowChangeEvent(CType(e.Row,RESUMENRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.RESUMENRowChangingEvent) Is Nothing) Then
                RaiseEvent RESUMENRowChanging(Me, New RESUMENRowChangeEvent(CType(e.Row,RESUMENRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.RESUMENRowDeletedEvent) Is Nothing) Then
                RaiseEvent RESUMENRowDeleted(Me, New RESUMENRowChangeEvent(CType(e.Row,RESUMENRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.RESUMENRowDeletingEvent) Is Nothing) Then
                RaiseEvent RESUMENRowDeleting(Me, New RESUMENRowChangeEvent(CType(e.Row,RESUMENRow), e.Action))
            End If
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class EXCEPCIONESDataTable
        Inherits Global.System.Data.TypedTableBase(Of EXCEPCIONESRow)
        
        Private columnLEGAJO As Global.System.Data.DataColumn
        
        Private columnNOMBRE As Global.System.Data.DataColumn
        
        Private columnDESCRIPCION_RELOJ As Global.System.Data.DataColumn
        
        Private columnDESCRIPCION_GRUPO As Global.System.Data.DataColumn
        
        Private columnDESCRIPCION_HORARIO As Global.System.Data.DataColumn
        
        Private columnEXCEPCIONES As Global.System.Data.DataColumn
        
        Private columnFICHADAS As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "EXCEPCIONES"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property LEGAJOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLEGAJO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property NOMBREColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNOMBRE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property DESCRIPCION_RELOJColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDESCRIPCION_RELOJ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property DESCRIPCION_GRUPOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDESCRIPCION_GRUPO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property DESCRIPCION_HORARIOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDESCRIPCION_HORARIO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property EXCEPCIONESColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEXCEPCIONES
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property FICHADASColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFICHADAS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As EXCEPCIONESRow
            Get
                Return CType(Me.Rows(index),EXCEPCIONESRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event EXCEPCIONESRowChanging As EXCEPCIONESRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event EXCEPCIONESRowChanged As EXCEPCIONESRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event EXCEPCIONESRowDeleting As EXCEPCIONESRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event EXCEPCIONESRowDeleted As EXCEPCIONESRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overloads Sub AddEXCEPCIONESRow(ByVal row As EXCEPCIONESRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As EXCEPCIONESDataTable = CType(MyBase.Clone,EXCEPCIONESDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New EXCEPCIONESDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnLEGAJO = MyBase.Columns("LEGAJO")
            Me.columnNOMBRE = MyBase.Columns("NOMBRE")
            Me.columnDESCRIPCION_RELOJ = MyBase.Columns("DESCRIPCION_RELOJ")
            Me.columnDESCRIPCION_GRUPO = MyBase.Columns("DESCRIPCION_GRUPO")
            Me.columnDESCRIPCION_HORARIO = MyBase.Columns("DESCRIPCION_HORARIO")
            Me.columnEXCEPCIONES = MyBase.Columns("EXCEPCIONES")
            Me.columnFICHADAS = MyBase.Columns("FICHADAS")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Private Sub InitClass()
            Me.columnLEGAJO = New Global.System.Data.DataColumn("LEGAJO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLEGAJO)
            Me.columnNOMBRE = New Global.System.Data.DataColumn("NOMBRE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNOMBRE)
            Me.columnDESCRIPCION_RELOJ = New Global.System.Data.DataColumn("DESCRIPCION_RELOJ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDESCRIPCION_RELOJ)
            Me.columnDESCRIPCION_GRUPO = New Global.System.Data.DataColumn("DESCRIPCION_GRUPO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDESCRIPCION_GRUPO)
            Me.columnDESCRIPCION_HORARIO = New Global.System.Data.DataColumn("DESCRIPCION_HORARIO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDESCRIPCION_HORARIO)
            Me.columnEXCEPCIONES = New Global.System.Data.DataColumn("EXCEPCIONES", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEXCEPCIONES)
            Me.columnFICHADAS = New Global.System.Data.DataColumn("FICHADAS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFICHADAS)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function NewEXCEPCIONESRow() As EXCEPCIONESRow
            Return CType(Me.NewRow,EXCEPCIONESRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New EXCEPCIONESRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(EXCEPCIONESRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.EXCEPCIONESRowChangedEvent) Is Nothing) Then
                RaiseEvent EXCEPCIONESRowChanged(Me, New EXCEPCIONESRowChangeEvent(CType(e.Row,EXCEPCIONESRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.EXCEPCIONESRowChangingEvent) Is Nothing) Then
                RaiseEvent EXCEPCIONESRowChanging(Me, New EXCEPCIONESRowChangeEvent(CType(e.Row,EXCEPCIONESRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.EXCEPCIONESRowDeletedEvent) Is Nothing) Then
                RaiseEvent EXCEPCIONESRowDeleted(Me, New EXCEPCIONESRowChangeEvent(CType(e.Row,EXCEPCIONESRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.EXCEPCIONESRowDeletingEvent) Is Nothing) Then
                RaiseEvent EXCEPCIONESRowDeleting(Me, New EXCEPCIONESRowChangeEvent(CType(e.Row,EXCEPCIONESRow), e.Action))
            End If
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class EXEPCIONES_FICHADAS_LEGAJOSDataTable
        Inherits Global.System.Data.TypedTableBase(Of EXEPCIONES_FICHADAS_LEGAJOSRow)
        
        Private columnLEGAJO As Global.System.Data.DataColumn
        
        Private columnNOMBRE As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "EXEPCIONES_FICHADAS_LEGAJOS"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property LEGAJOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLEGAJO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property NOMBREColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNOMBRE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As EXEPCIONES_FICHADAS_LEGAJOSRow
            Get
                Return CType(Me.Rows(index),EXEPCIONES_FICHADAS_LEGAJOSRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event EXEPCIONES_FICHADAS_LEGAJOSRowChanging As EXEPCIONES_FICHADAS_LEGAJOSRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event EXEPCIONES_FICHADAS_LEGAJOSRowChanged As EXEPCIONES_FICHADAS_LEGAJOSRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event EXEPCIONES_FICHADAS_LEGAJOSRowDeleting As EXEPCIONES_FICHADAS_LEGAJOSRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event EXEPCIONES_FICHADAS_LEGAJOSRowDeleted As EXEPCIONES_FICHADAS_LEGAJOSRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overloads Sub AddEXEPCIONES_FICHADAS_LEGAJOSRow(ByVal row As EXEPCIONES_FICHADAS_LEGAJOSRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As EXEPCIONES_FICHADAS_LEGAJOSDataTable = CType(MyBase.Clone,EXEPCIONES_FICHADAS_LEGAJOSDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New EXEPCIONES_FICHADAS_LEGAJOSDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnLEGAJO = MyBase.Columns("LEGAJO")
            Me.columnNOMBRE = MyBase.Columns("NOMBRE")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Private Sub InitClass()
            Me.columnLEGAJO = New Global.System.Data.DataColumn("LEGAJO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLEGAJO)
            Me.columnNOMBRE = New Global.System.Data.DataColumn("NOMBRE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNOMBRE)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function NewEXEPCIONES_FICHADAS_LEGAJOSRow() As EXEPCIONES_FICHADAS_LEGAJOSRow
            Return CType(Me.NewRow,EXEPCIONES_FICHADAS_LEGAJOSRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New EXEPCIONES_FICHADAS_LEGAJOSRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(EXEPCIONES_FICHADAS_LEGAJOSRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.EXEPCIONES_FICHADAS_LEGAJOSRowChangedEvent) Is Nothing) Then
                RaiseEvent EXEPCIONES_FICHADAS_LEGAJOSRowChanged(Me, New EXEPCIONES_FICHADAS_LEGAJOSRowChangeEvent(CType(e.Row,EXEPCIONES_FICHADAS_LEGAJOSRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.EXEPCIONES_FICHADAS_LEGAJOSRowChangingEvent) Is Nothing) Then
                RaiseEvent EXEPCIONES_FICHADAS_LEGAJOSRowChanging(Me, New EXEPCIONES_FICHADAS_LEGAJOSRowChangeEvent(CType(e.Row,EXEPCIONES_FICHADAS_LEGAJOSRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.EXEPCIONES_FICHADAS_LEGAJOSRowDeletedEvent) Is Nothing) Then
                RaiseEvent EXEPCIONES_FICHADAS_LEGAJOSRowDeleted(Me, New EXEPCIONES_FICHADAS_LEGAJOSRowChangeEvent(CType(e.Row,EXEPCIONES_FICHADAS_LEGAJOSRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.EXEPCIONES_FICHADAS_LEGAJOSRowDeletingEvent) Is Nothing) Then
                RaiseEvent EXEPCIONES_FICHADAS_LEGAJOSRowDeleting(Me, New EXEPCIONES_FICHADAS_LEGAJOSRowChangeEvent(CType(e.Row,EXEPCIONES_FICHADAS_LEGAJOSRow), e.Action))
            End If
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class ERRORESDataTable
        Inherits Global.System.Data.TypedTableBase(Of ERRORESRow)
        
        Private columnLEGAJO As Global.System.Data.DataColumn
        
        Private columnNOMBRE As Global.System.Data.DataColumn
        
        Private columnDESCRIPCION_ERROR As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ERRORES"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property LEGAJOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLEGAJO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property NOMBREColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNOMBRE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property DESCRIPCION_ERRORColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDESCRIPCION_ERROR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As ERRORESRow
            Get
                Return CType(Me.Rows(index),ERRORESRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event ERRORESRowChanging As ERRORESRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event ERRORESRowChanged As ERRORESRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event ERRORESRowDeleting As ERRORESRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event ERRORESRowDeleted As ERRORESRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overloads Sub AddERRORESRow(ByVal row As ERRORESRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ERRORESDataTable = CType(MyBase.Clone,ERRORESDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ERRORESDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnLEGAJO = MyBase.Columns("LEGAJO")
            Me.columnNOMBRE = MyBase.Columns("NOMBRE")
            Me.columnDESCRIPCION_ERROR = MyBase.Columns("DESCRIPCION_ERROR")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Private Sub InitClass()
            Me.columnLEGAJO = New Global.System.Data.DataColumn("LEGAJO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLEGAJO)
            Me.columnNOMBRE = New Global.System.Data.DataColumn("NOMBRE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNOMBRE)
            Me.columnDESCRIPCION_ERROR = New Global.System.Data.DataColumn("DESCRIPCION_ERROR", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDESCRIPCION_ERROR)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function NewERRORESRow() As ERRORESRow
            Return CType(Me.NewRow,ERRORESRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ERRORESRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ERRORESRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ERRORESRowChangedEvent) Is Nothing) Then
                RaiseEvent ERRORESRowChanged(Me, New ERRORESRowChangeEvent(CType(e.Row,ERRORESRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ERRORESRowChangingEvent) Is Nothing) Then
                RaiseEvent ERRORESRowChanging(Me, New ERRORESRowChangeEvent(CType(e.Row,ERRORESRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ERRORESRowDeletedEvent) Is Nothing) Then
                RaiseEvent ERRORESRowDeleted(Me, New ERRORESRowChangeEvent(CType(e.Row,ERRORESRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ERRORESRowDeletingEvent) Is Nothing) Then
                RaiseEvent ERRORESRowDeleting(Me, New ERRORESRowChangeEvent(CType(e.Row,ERRORESRow), e.Action))
            End If
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class JORNADASRow
        Inherits Global.System.Data.DataRow
        
        Private tableJORNADAS As JORNADASDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableJORNADAS = CType(Me.Table,JORNADASDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property LEGAJO() As String
            Get
                Return CType(Me(Me.tableJORNADAS.LEGAJOColumn),String)
            End Get
            Set
                Me(Me.tableJORNADAS.LEGAJOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property FECHA() As Date
            Get
                Return CType(Me(Me.tableJORNADAS.FECHAColumn),Date)
            End Get
            Set
                Me(Me.tableJORNADAS.FECHAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property DIA_SEMANA() As String
            Get
                Try 
                    Return CType(Me(Me.tableJORNADAS.DIA_SEMANAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DIA_SEMANA' in table 'JORNADAS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableJORNADAS.DIA_SEMANAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property DESCRIPCION_HORARIO() As String
            Get
                Try 
                    Return CType(Me(Me.tableJORNADAS.DESCRIPCION_HORARIOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DESCRIPCION_HORARIO' in table 'JORNADAS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableJORNADAS.DESCRIPCION_HORARIOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property FICHADAS() As String
            Get
                Try 
                    Return CType(Me(Me.tableJORNADAS.FICHADASColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FICHADAS' in table 'JORNADAS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableJORNADAS.FICHADASColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property HORAS_EXTRAS_SIMPLES() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableJORNADAS.HORAS_EXTRAS_SIMPLESColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HORAS_EXTRAS_SIMPLES' in table 'JORNADAS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableJORNADAS.HORAS_EXTRAS_SIMPLESColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property DESCONTAR_MINUTOS() As Short
            Get
                Try 
                    Return CType(Me(Me.tableJORNADAS.DESCONTAR_MINUTOSColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DESCONTAR_MINUTOS' in table 'JORNADAS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableJORNADAS.DESCONTAR_MINUTOSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property HORAS_PERMANENCIA() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableJORNADAS.HORAS_PERMANENCIAColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HORAS_PERMANENCIA' in table 'JORNADAS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableJORNADAS.HORAS_PERMANENCIAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property MINUTOS_DESCONTADOS() As Short
            Get
                Try 
                    Return CType(Me(Me.tableJORNADAS.MINUTOS_DESCONTADOSColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MINUTOS_DESCONTADOS' in table 'JORNADAS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableJORNADAS.MINUTOS_DESCONTADOSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property HORAS_N() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableJORNADAS.HORAS_NColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HORAS_N' in table 'JORNADAS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableJORNADAS.HORAS_NColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property HORAS_S() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableJORNADAS.HORAS_SColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HORAS_S' in table 'JORNADAS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableJORNADAS.HORAS_SColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property HORAS_50() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableJORNADAS.HORAS_50Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HORAS_50' in table 'JORNADAS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableJORNADAS.HORAS_50Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property HORAS_100() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableJORNADAS.HORAS_100Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HORAS_100' in table 'JORNADAS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableJORNADAS.HORAS_100Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property MINUTOS_ENTRA_TARDE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableJORNADAS.MINUTOS_ENTRA_TARDEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MINUTOS_ENTRA_TARDE' in table 'JORNADAS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableJORNADAS.MINUTOS_ENTRA_TARDEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property MINUTOS_SALE_TEMPRANO() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableJORNADAS.MINUTOS_SALE_TEMPRANOColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MINUTOS_SALE_TEMPRANO' in table 'JORNADAS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableJORNADAS.MINUTOS_SALE_TEMPRANOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property FERIADO() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableJORNADAS.FERIADOColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FERIADO' in table 'JORNADAS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableJORNADAS.FERIADOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property LICENCIA() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableJORNADAS.LICENCIAColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LICENCIA' in table 'JORNADAS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableJORNADAS.LICENCIAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property FALTA() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableJORNADAS.FALTAColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FALTA' in table 'JORNADAS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableJORNADAS.FALTAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property EXCEPCIONES() As String
            Get
                Try 
                    Return CType(Me(Me.tableJORNADAS.EXCEPCIONESColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EXCEPCIONES' in table 'JORNADAS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableJORNADAS.EXCEPCIONESColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property TIPO_CARGA() As String
            Get
                Try 
                    Return CType(Me(Me.tableJORNADAS.TIPO_CARGAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TIPO_CARGA' in table 'JORNADAS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableJORNADAS.TIPO_CARGAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property FICHADAS_VALIDAS() As String
            Get
                Try 
                    Return CType(Me(Me.tableJORNADAS.FICHADAS_VALIDASColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FICHADAS_VALIDAS' in table 'JORNADAS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableJORNADAS.FICHADAS_VALIDASColumn) = value
            End Set
        End Property
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class RESUMENRow
        Inherits Global.System.Data.DataRow
        
        Private tableRESUMEN As RESUMENDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableRESUMEN = CType(Me.Table,RESUMENDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property LEGAJO() As String
            Get
                Try 
                    Return CType(Me(Me.tableRESUMEN.LEGAJOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LEGAJO' in table 'RESUMEN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRESUMEN.LEGAJOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property NOMBRE() As String
            Get
                Try 
                    Return CType(Me(Me.tableRESUMEN.NOMBREColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NOMBRE' in table 'RESUMEN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRESUMEN.NOMBREColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property DESCRIPCION_CONVENIO() As String
            Get
                Try 
                    Return CType(Me(Me.tableRESUMEN.DESCRIPCION_CONVENIOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DESCRIPCION_CONVENIO' in table 'RESUMEN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRESUMEN.DESCRIPCION_CONVENIOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property DESCRIPCION_TIPO_HORARIO() As String
            Get
                Try 
                    Return CType(Me(Me.tableRESUMEN.DESCRIPCION_TIPO_HORARIOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DESCRIPCION_TIPO_HORARIO' in table 'RESUMEN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRESUMEN.DESCRIPCION_TIPO_HORARIOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property OBSERVACIONES() As String
            Get
                Try 
                    Return CType(Me(Me.tableRESUMEN.OBSERVACIONESColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OBSERVACIONES' in table 'RESUMEN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRESUMEN.OBSERVACIONESColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property DESCRIPCION_GRUPO() As String
            Get
                Try 
                    Return CType(Me(Me.tableRESUMEN.DESCRIPCION_GRUPOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DESCRIPCION_GRUPO' in table 'RESUMEN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRESUMEN.DESCRIPCION_GRUPOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property HORAS_NORMALES() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRESUMEN.HORAS_NORMALESColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HORAS_NORMALES' in table 'RESUMEN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRESUMEN.HORAS_NORMALESColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property CONTABILIZAR_HORAS_EXTRAS() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableRESUMEN.CONTABILIZAR_HORAS_EXTRASColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CONTABILIZAR_HORAS_EXTRAS' in table 'RESUMEN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRESUMEN.CONTABILIZAR_HORAS_EXTRASColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property HORAS_EXTRAS_SIMPLES() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRESUMEN.HORAS_EXTRAS_SIMPLESColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HORAS_EXTRAS_SIMPLES' in table 'RESUMEN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRESUMEN.HORAS_EXTRAS_SIMPLESColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property DESCONTAR_MINUTOS() As Short
            Get
                Try 
                    Return CType(Me(Me.tableRESUMEN.DESCONTAR_MINUTOSColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DESCONTAR_MINUTOS' in table 'RESUMEN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRESUMEN.DESCONTAR_MINUTOSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property MINUTOS_DESCONTADOS() As Short
            Get
                Try 
                    Return CType(Me(Me.tableRESUMEN.MINUTOS_DESCONTADOSColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MINUTOS_DESCONTADOS' in table 'RESUMEN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRESUMEN.MINUTOS_DESCONTADOSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property HORAS_PERMANENCIA() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRESUMEN.HORAS_PERMANENCIAColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HORAS_PERMANENCIA' in table 'RESUMEN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRESUMEN.HORAS_PERMANENCIAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property HORAS_N() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRESUMEN.HORAS_NColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HORAS_N' in table 'RESUMEN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRESUMEN.HORAS_NColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property HORAS_S() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRESUMEN.HORAS_SColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HORAS_S' in table 'RESUMEN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRESUMEN.HORAS_SColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property HORAS_50() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRESUMEN.HORAS_50Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HORAS_50' in table 'RESUMEN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRESUMEN.HORAS_50Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property HORAS_100() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRESUMEN.HORAS_100Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HORAS_100' in table 'RESUMEN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRESUMEN.HORAS_100Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property MINUTOS_ENTRA_TARDE() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRESUMEN.MINUTOS_ENTRA_TARDEColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MINUTOS_ENTRA_TARDE' in table 'RESUMEN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRESUMEN.MINUTOS_ENTRA_TARDEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property MINUTOS_SALE_TEMPRANO() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRESUMEN.MINUTOS_SALE_TEMPRANOColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MINUTOS_SALE_TEMPRANO' in table 'RESUMEN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRESUMEN.MINUTOS_SALE_TEMPRANOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property FALTAS() As Short
            Get
                Try 
                    Return CType(Me(Me.tableRESUMEN.FALTASColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FALTAS' in table 'RESUMEN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRESUMEN.FALTASColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property LICENCIAS() As Short
            Get
                Try 
                    Return CType(Me(Me.tableRESUMEN.LICENCIASColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LICENCIAS' in table 'RESUMEN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRESUMEN.LICENCIASColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property FICHADAS_VALIDAS() As String
            Get
                Try 
                    Return CType(Me(Me.tableRESUMEN.FICHADAS_VALIDASColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FICHADAS_VALIDAS' in table 'RESUMEN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRESUMEN.FICHADAS_VALIDASColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property FICHADAS_OMITIDAS() As String
            Get
                Try 
                    Return CType(Me(Me.tableRESUMEN.FICHADAS_OMITIDASColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FICHADAS_OMITIDAS' in table 'RESUMEN' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRESUMEN.FICHADAS_OMITIDASColumn) = value
            End Set
        End Property
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class EXCEPCIONESRow
        Inherits Global.System.Data.DataRow
        
        Private tableEXCEPCIONES As EXCEPCIONESDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableEXCEPCIONES = CType(Me.Table,EXCEPCIONESDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property LEGAJO() As String
            Get
                Try 
                    Return CType(Me(Me.tableEXCEPCIONES.LEGAJOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LEGAJO' in table 'EXCEPCIONES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEXCEPCIONES.LEGAJOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property NOMBRE() As String
            Get
                Try 
                    Return CType(Me(Me.tableEXCEPCIONES.NOMBREColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NOMBRE' in table 'EXCEPCIONES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEXCEPCIONES.NOMBREColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property DESCRIPCION_RELOJ() As String
            Get
                Try 
                    Return CType(Me(Me.tableEXCEPCIONES.DESCRIPCION_RELOJColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DESCRIPCION_RELOJ' in table 'EXCEPCIONES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEXCEPCIONES.DESCRIPCION_RELOJColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property DESCRIPCION_GRUPO() As String
            Get
                Try 
                    Return CType(Me(Me.tableEXCEPCIONES.DESCRIPCION_GRUPOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DESCRIPCION_GRUPO' in table 'EXCEPCIONES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEXCEPCIONES.DESCRIPCION_GRUPOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property DESCRIPCION_HORARIO() As String
            Get
                Try 
                    Return CType(Me(Me.tableEXCEPCIONES.DESCRIPCION_HORARIOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DESCRIPCION_HORARIO' in table 'EXCEPCIONES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEXCEPCIONES.DESCRIPCION_HORARIOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property EXCEPCIONES() As String
            Get
                Try 
                    Return CType(Me(Me.tableEXCEPCIONES.EXCEPCIONESColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EXCEPCIONES' in table 'EXCEPCIONES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEXCEPCIONES.EXCEPCIONESColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property FICHADAS() As String
            Get
                Try 
                    Return CType(Me(Me.tableEXCEPCIONES.FICHADASColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FICHADAS' in table 'EXCEPCIONES' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEXCEPCIONES.FICHADASColumn) = value
            End Set
        End Property
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class EXEPCIONES_FICHADAS_LEGAJOSRow
        Inherits Global.System.Data.DataRow
        
        Private tableEXEPCIONES_FICHADAS_LEGAJOS As EXEPCIONES_FICHADAS_LEGAJOSDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableEXEPCIONES_FICHADAS_LEGAJOS = CType(Me.Table,EXEPCIONES_FICHADAS_LEGAJOSDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property LEGAJO() As String
            Get
                Try 
                    Return CType(Me(Me.tableEXEPCIONES_FICHADAS_LEGAJOS.LEGAJOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LEGAJO' in table 'EXEPCIONES_FICHADAS_LEGAJOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEXEPCIONES_FICHADAS_LEGAJOS.LEGAJOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property NOMBRE() As String
            Get
                Try 
                    Return CType(Me(Me.tableEXEPCIONES_FICHADAS_LEGAJOS.NOMBREColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NOMBRE' in table 'EXEPCIONES_FICHADAS_LEGAJOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEXEPCIONES_FICHADAS_LEGAJOS.NOMBREColumn) = value
            End Set
        End Property
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class EXEPCIONES_FICHADAS_FICHADASRow
        Inherits Global.System.Data.DataRow
        
        Private tableEXEPCIONES_FICHADAS_FICHADAS As EXEPCIONES_FICHADAS_FICHADASDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableEXEPCIONES_FICHADAS_FICHADAS = CType(Me.Table,EXEPCIONES_FICHADAS_FICHADASDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property LEGAJO() As String
            Get
                Try 
                    Return CType(Me(Me.tableEXEPCIONES_FICHADAS_FICHADAS.LEGAJOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LEGAJO' in table 'EXEPCIONES_FICHADAS_FICHADAS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEXEPCIONES_FICHADAS_FICHADAS.LEGAJOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property FECHA_HORA() As Date
            Get
                Try 
                    Return CType(Me(Me.tableEXEPCIONES_FICHADAS_FICHADAS.FECHA_HORAColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FECHA_HORA' in table 'EXEPCIONES_FICHADAS_FICHADAS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEXEPCIONES_FICHADAS_FICHADAS.FECHA_HORAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property DESCRIPCION_TIPO() As String
            Get
                Try 
                    Return CType(Me(Me.tableEXEPCIONES_FICHADAS_FICHADAS.DESCRIPCION_TIPOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DESCRIPCION_TIPO' in table 'EXEPCIONES_FICHADAS_FICHADAS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEXEPCIONES_FICHADAS_FICHADAS.DESCRIPCION_TIPOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property EXCEPCION() As String
            Get
                Try 
                    Return CType(Me(Me.tableEXEPCIONES_FICHADAS_FICHADAS.EXCEPCIONColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EXCEPCION' in table 'EXEPCIONES_FICHADAS_FICHADAS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEXEPCIONES_FICHADAS_FICHADAS.EXCEPCIONColumn) = value
            End Set
        End Property
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ERRORESRow
        Inherits Global.System.Data.DataRow
        
        Private tableERRORES As ERRORESDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableERRORES = CType(Me.Table,ERRORESDataTable)
        End Sub
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Public Class JORNADASRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As JORNADASRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub New(ByVal row As JORNADASRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Row() As JORNADASRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Public Class RESUMENRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As RESUMENRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub New(ByVal row As RESUMENRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Row() As RESUMENRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Public Class EXCEPCIONESRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As EXCEPCIONESRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub New(ByVal row As EXCEPCIONESRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Row() As EXCEPCIONESRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Public Class EXEPCIONES_FICHADAS_LEGAJOSRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As EXEPCIONES_FICHADAS_LEGAJOSRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub New(ByVal row As EXEPCIONES_FICHADAS_LEGAJOSRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Row() As EXEPCIONES_FICHADAS_LEGAJOSRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Public Class EXEPCIONES_FICHADAS_FICHADASRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As EXEPCIONES_FICHADAS_FICHADASRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub New(ByVal row As EXEPCIONES_FICHADAS_FICHADASRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Row() As EXEPCIONES_FICHADAS_FICHADASRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Public Class ERRORESRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ERRORESRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub New(ByVal row As ERRORESRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Row() As ERRORESRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
End Class
