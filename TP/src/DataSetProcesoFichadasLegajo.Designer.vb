Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true)>  _
Partial Public Class DataSetProcesoFichadasLegajo
    Inherits Global.System.Data.DataSet
    
    Private tableJORNADAS As JORNADASDataTable
    
    Private tableTURNOS As TURNOSDataTable
    
    Private tableFICHADAS As FICHADASDataTable
    
    Private tableJORNADAS_LAPSOS_TRABAJADOS As JORNADAS_LAPSOS_TRABAJADOSDataTable
    
    Private tableMOVIMIENTOS_JORNADAS As MOVIMIENTOS_JORNADASDataTable
    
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
    Public ReadOnly Property TURNOS() As TURNOSDataTable
        Get
            Return Me.tableTURNOS
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property FICHADAS() As FICHADASDataTable
        Get
            Return Me.tableFICHADAS
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property JORNADAS_LAPSOS_TRABAJADOS() As JORNADAS_LAPSOS_TRABAJADOSDataTable
        Get
            Return Me.tableJORNADAS_LAPSOS_TRABAJADOS
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property MOVIMIENTOS_JORNADAS() As MOVIMIENTOS_JORNADASDataTable
        Get
            Return Me.tableMOVIMIENTOS_JORNADAS
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As DataSetProcesoFichadasLegajo = CType(MyBase.Clone,DataSetProcesoFichadasLegajo)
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
        Me.tableTURNOS = CType(MyBase.Tables("TURNOS"),TURNOSDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTURNOS) Is Nothing) Then
                Me.tableTURNOS.InitVars
            End If
        End If
        Me.tableFICHADAS = CType(MyBase.Tables("FICHADAS"),FICHADASDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFICHADAS) Is Nothing) Then
                Me.tableFICHADAS.InitVars
            End If
        End If
        Me.tableJORNADAS_LAPSOS_TRABAJADOS = CType(MyBase.Tables("JORNADAS_LAPSOS_TRABAJADOS"),JORNADAS_LAPSOS_TRABAJADOSDataTable)
        If (initTable = true) Then
            If (Not (Me.tableJORNADAS_LAPSOS_TRABAJADOS) Is Nothing) Then
                Me.tableJORNADAS_LAPSOS_TRABAJADOS.InitVars
            End If
        End If
        Me.tableMOVIMIENTOS_JORNADAS = CType(MyBase.Tables("MOVIMIENTOS_JORNADAS"),MOVIMIENTOS_JORNADASDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMOVIMIENTOS_JORNADAS) Is Nothing) Then
                Me.tableMOVIMIENTOS_JORNADAS.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "DataSetProcesoFichadasLegajo"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DataSetProcesoFichadasLegajo.xsd"
        Me.EnforceConstraints = true
        Me.tableJORNADAS = New JORNADASDataTable()
        MyBase.Tables.Add(Me.tableJORNADAS)
        Me.tableTURNOS = New TURNOSDataTable()
        MyBase.Tables.Add(Me.tableTURNOS)
        Me.tableFICHADAS = New FICHADASDataTable()
        MyBase.Tables.Add(Me.tableFICHADAS)
        Me.tableJORNADAS_LAPSOS_TRABAJADOS = New JORNADAS_LAPSOS_TRABAJADOSDataTable()
        MyBase.Tables.Add(Me.tableJORNADAS_LAPSOS_TRABAJADOS)
        Me.tableMOVIMIENTOS_JORNADAS = New MOVIMIENTOS_JORNADASDataTable()
        MyBase.Tables.Add(Me.tableMOVIMIENTOS_JORNADAS)
    End Sub
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Public Delegate Sub JORNADASRowChangeEventHandler(ByVal sender As Object, ByVal e As JORNADASRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Public Delegate Sub TURNOSRowChangeEventHandler(ByVal sender As Object, ByVal e As TURNOSRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Public Delegate Sub FICHADASRowChangeEventHandler(ByVal sender As Object, ByVal e As FICHADASRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Public Delegate Sub JORNADAS_LAPSOS_TRABAJADOSRowChangeEventHandler(ByVal sender As Object, ByVal e As JORNADAS_LAPSOS_TRABAJADOSRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Public Delegate Sub MOVIMIENTOS_JORNADASRowChangeEventHandler(ByVal sender As Object, ByVal e As MOVIMIENTOS_JORNADASRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class JORNADASDataTable
        Inherits Global.System.Data.TypedTableBase(Of JORNADASRow)
        
        Private columnFECHA As Global.System.Data.DataColumn
        
        Private columnTIPO_HORARIO As Global.System.Data.DataColumn
        
        Private columnDESCRIPCION_HORARIO As Global.System.Data.DataColumn
        
        Private columnMINUTOS_DESCONTADOS As Global.System.Data.DataColumn
        
        Private columnHORAS_NORMALES As Global.System.Data.DataColumn
        
        Private columnHORAS_PERMANENCIA As Global.System.Data.DataColumn
        
        Private columnHORAS_TRABAJADAS_DIURNO As Global.System.Data.DataColumn
        
        Private columnHORAS_TRABAJADAS_NOCHE As Global.System.Data.DataColumn
        
        Private columnHORAS_TRABAJADAS_SABADO_DESCANSO As Global.System.Data.DataColumn
        
        Private columnHORAS_TRABAJADAS_DOMINGO As Global.System.Data.DataColumn
        
        Private columnHORAS_TRABAJADAS_FERIADO As Global.System.Data.DataColumn
        
        Private columnHORAS_N As Global.System.Data.DataColumn
        
        Private columnHORAS_S As Global.System.Data.DataColumn
        
        Private columnHORAS_50 As Global.System.Data.DataColumn
        
        Private columnHORAS_100 As Global.System.Data.DataColumn
        
        Private columnFERIADO As Global.System.Data.DataColumn
        
        Private columnMINUTOS_ENTRA_TARDE As Global.System.Data.DataColumn
        
        Private columnMINUTOS_SALE_TEMPRANO As Global.System.Data.DataColumn
        
        Private columnFALTA As Global.System.Data.DataColumn
        
        Private columnCODIGO_LICENCIA As Global.System.Data.DataColumn
        
        Private columnOBSERVACIONES_LICENCIA As Global.System.Data.DataColumn
        
        Private columnTIPO_CARGA As Global.System.Data.DataColumn
        
        Private columnTIPO_JUSTIFICACION As Global.System.Data.DataColumn
        
        Private columnOBSERVACIONES_JUSTIFICACION As Global.System.Data.DataColumn
        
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
        Public ReadOnly Property FECHAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFECHA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property TIPO_HORARIOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTIPO_HORARIO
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
        Public ReadOnly Property FERIADOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFERIADO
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
        Public ReadOnly Property CODIGO_LICENCIAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCODIGO_LICENCIA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property OBSERVACIONES_LICENCIAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOBSERVACIONES_LICENCIA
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
        Public ReadOnly Property TIPO_JUSTIFICACIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTIPO_JUSTIFICACION
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property OBSERVACIONES_JUSTIFICACIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOBSERVACIONES_JUSTIFICACION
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
        Public Overloads Function AddJORNADASRow( _
                    ByVal FECHA As Date,  _
                    ByVal TIPO_HORARIO As Byte,  _
                    ByVal DESCRIPCION_HORARIO As String,  _
                    ByVal MINUTOS_DESCONTADOS As Short,  _
                    ByVal HORAS_NORMALES As Decimal,  _
                    ByVal HORAS_PERMANENCIA As Decimal,  _
                    ByVal HORAS_TRABAJADAS_DIURNO As Decimal,  _
                    ByVal HORAS_TRABAJADAS_NOCHE As Decimal,  _
                    ByVal HORAS_TRABAJADAS_SABADO_DESCANSO As Decimal,  _
                    ByVal HORAS_TRABAJADAS_DOMINGO As Decimal,  _
                    ByVal HORAS_TRABAJADAS_FERIADO As Decimal,  _
                    ByVal HORAS_N As Decimal,  _
                    ByVal HORAS_S As Decimal,  _
                    ByVal HORAS_50 As Decimal,  _
                    ByVal HORAS_100 As Decimal,  _
                    ByVal FERIADO As Boolean,  _
                    ByVal MINUTOS_ENTRA_TARDE As Decimal,  _
                    ByVal MINUTOS_SALE_TEMPRANO As Decimal,  _
                    ByVal FALTA As Boolean,  _
                    ByVal CODIGO_LICENCIA As Short,  _
                    ByVal OBSERVACIONES_LICENCIA As String,  _
                    ByVal TIPO_CARGA As String,  _
                    ByVal TIPO_JUSTIFICACION As Byte,  _
                    ByVal OBSERVACIONES_JUSTIFICACION As String,  _
                    ByVal FICHADAS_VALIDAS As String) As JORNADASRow
            Dim rowJORNADASRow As JORNADASRow = CType(Me.NewRow,JORNADASRow)
            Dim columnValuesArray() As Object = New Object() {FECHA, TIPO_HORARIO, DESCRIPCION_HORARIO, MINUTOS_DESCONTADOS, HORAS_NORMALES, HORAS_PERMANENCIA, HORAS_TRABAJADAS_DIURNO, HORAS_TRABAJADAS_NOCHE, HORAS_TRABAJADAS_SABADO_DESCANSO, HORAS_TRABAJADAS_DOMINGO, HORAS_TRABAJADAS_FERIADO, HORAS_N, HORAS_S, HORAS_50, HORAS_100, FERIADO, MINUTOS_ENTRA_TARDE, MINUTOS_SALE_TEMPRANO, FALTA, CODIGO_LICENCIA, OBSERVACIONES_LICENCIA, TIPO_CARGA, TIPO_JUSTIFICACION, OBSERVACIONES_JUSTIFICACION, FICHADAS_VALIDAS}
            rowJORNADASRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowJORNADASRow)
            Return rowJORNADASRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function FindByFECHA(ByVal FECHA As Date) As JORNADASRow
            Return CType(Me.Rows.Find(New Object() {FECHA}),JORNADASRow)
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
            Me.columnFECHA = MyBase.Columns("FECHA")
            Me.columnTIPO_HORARIO = MyBase.Columns("TIPO_HORARIO")
            Me.columnDESCRIPCION_HORARIO = MyBase.Columns("DESCRIPCION_HORARIO")
            Me.columnMINUTOS_DESCONTADOS = MyBase.Columns("MINUTOS_DESCONTADOS")
            Me.columnHORAS_NORMALES = MyBase.Columns("HORAS_NORMALES")
            Me.columnHORAS_PERMANENCIA = MyBase.Columns("HORAS_PERMANENCIA")
            Me.columnHORAS_TRABAJADAS_DIURNO = MyBase.Columns("HORAS_TRABAJADAS_DIURNO")
            Me.columnHORAS_TRABAJADAS_NOCHE = MyBase.Columns("HORAS_TRABAJADAS_NOCHE")
            Me.columnHORAS_TRABAJADAS_SABADO_DESCANSO = MyBase.Columns("HORAS_TRABAJADAS_SABADO_DESCANSO")
            Me.columnHORAS_TRABAJADAS_DOMINGO = MyBase.Columns("HORAS_TRABAJADAS_DOMINGO")
            Me.columnHORAS_TRABAJADAS_FERIADO = MyBase.Columns("HORAS_TRABAJADAS_FERIADO")
            Me.columnHORAS_N = MyBase.Columns("HORAS_N")
            Me.columnHORAS_S = MyBase.Columns("HORAS_S")
            Me.columnHORAS_50 = MyBase.Columns("HORAS_50")
            Me.columnHORAS_100 = MyBase.Columns("HORAS_100")
            Me.columnFERIADO = MyBase.Columns("FERIADO")
            Me.columnMINUTOS_ENTRA_TARDE = MyBase.Columns("MINUTOS_ENTRA_TARDE")
            Me.columnMINUTOS_SALE_TEMPRANO = MyBase.Columns("MINUTOS_SALE_TEMPRANO")
            Me.columnFALTA = MyBase.Columns("FALTA")
            Me.columnCODIGO_LICENCIA = MyBase.Columns("CODIGO_LICENCIA")
            Me.columnOBSERVACIONES_LICENCIA = MyBase.Columns("OBSERVACIONES_LICENCIA")
            Me.columnTIPO_CARGA = MyBase.Columns("TIPO_CARGA")
            Me.columnTIPO_JUSTIFICACION = MyBase.Columns("TIPO_JUSTIFICACION")
            Me.columnOBSERVACIONES_JUSTIFICACION = MyBase.Columns("OBSERVACIONES_JUSTIFICACION")
            Me.columnFICHADAS_VALIDAS = MyBase.Columns("FICHADAS_VALIDAS")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Private Sub InitClass()
            Me.columnFECHA = New Global.System.Data.DataColumn("FECHA", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFECHA)
            Me.columnTIPO_HORARIO = New Global.System.Data.DataColumn("TIPO_HORARIO", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTIPO_HORARIO)
            Me.columnDESCRIPCION_HORARIO = New Global.System.Data.DataColumn("DESCRIPCION_HORARIO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDESCRIPCION_HORARIO)
            Me.columnMINUTOS_DESCONTADOS = New Global.System.Data.DataColumn("MINUTOS_DESCONTADOS", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMINUTOS_DESCONTADOS)
            Me.columnHORAS_NORMALES = New Global.System.Data.DataColumn("HORAS_NORMALES", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHORAS_NORMALES)
            Me.columnHORAS_PERMANENCIA = New Global.System.Data.DataColumn("HORAS_PERMANENCIA", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHORAS_PERMANENCIA)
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
            Me.columnFERIADO = New Global.System.Data.DataColumn("FERIADO", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFERIADO)
            Me.columnMINUTOS_ENTRA_TARDE = New Global.System.Data.DataColumn("MINUTOS_ENTRA_TARDE", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMINUTOS_ENTRA_TARDE)
            Me.columnMINUTOS_SALE_TEMPRANO = New Global.System.Data.DataColumn("MINUTOS_SALE_TEMPRANO", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMINUTOS_SALE_TEMPRANO)
            Me.columnFALTA = New Global.System.Data.DataColumn("FALTA", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFALTA)
            Me.columnCODIGO_LICENCIA = New Global.System.Data.DataColumn("CODIGO_LICENCIA", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCODIGO_LICENCIA)
            Me.columnOBSERVACIONES_LICENCIA = New Global.System.Data.DataColumn("OBSERVACIONES_LICENCIA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBSERVACIONES_LICENCIA)
            Me.columnTIPO_CARGA = New Global.System.Data.DataColumn("TIPO_CARGA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTIPO_CARGA)
            Me.columnTIPO_JUSTIFICACION = New Global.System.Data.DataColumn("TIPO_JUSTIFICACION", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTIPO_JUSTIFICACION)
            Me.columnOBSERVACIONES_JUSTIFICACION = New Global.System.Data.DataColumn("OBSERVACIONES_JUSTIFICACION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBSERVACIONES_JUSTIFICACION)
            Me.columnFICHADAS_VALIDAS = New Global.System.Data.DataColumn("FICHADAS_VALIDAS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFICHADAS_VALIDAS)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnFECHA}, true))
            Me.columnFECHA.AllowDBNull = false
            Me.columnFECHA.Unique = true
            Me.columnMINUTOS_DESCONTADOS.DefaultValue = CType(0,Short)
            Me.columnHORAS_NORMALES.DefaultValue = CType(0,Decimal)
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
            Me.columnFERIADO.DefaultValue = false
            Me.columnMINUTOS_ENTRA_TARDE.DefaultValue = CType(0,Decimal)
            Me.columnMINUTOS_SALE_TEMPRANO.Caption = "MINUTOS_SALIDE_TEMPRANO"
            Me.columnMINUTOS_SALE_TEMPRANO.DefaultValue = CType(0,Decimal)
            Me.columnFALTA.DefaultValue = false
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
            Dim ds As DataSetProcesoFichadasLegajo = New DataSetProcesoFichadasLegajo()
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
    Partial Public Class TURNOSDataTable
        Inherits Global.System.Data.TypedTableBase(Of TURNOSRow)
        
        Private columnFECHA As Global.System.Data.DataColumn
        
        Private columnTIPO_HORARIO As Global.System.Data.DataColumn
        
        Private columnHORA_ENTRADA As Global.System.Data.DataColumn
        
        Private columnHORA_FICHADA_ENTRADA As Global.System.Data.DataColumn
        
        Private columnHORA_TRABAJADA_DESDE As Global.System.Data.DataColumn
        
        Private columnHORA_SALIDA As Global.System.Data.DataColumn
        
        Private columnHORA_FICHADA_SALIDA As Global.System.Data.DataColumn
        
        Private columnHORA_TRABAJADA_HASTA As Global.System.Data.DataColumn
        
        Private columnTIPO_APAREO As Global.System.Data.DataColumn
        
        Private columnHORA_INICIA_ENTRADA As Global.System.Data.DataColumn
        
        Private columnHORA_TERMINA_ENTRADA As Global.System.Data.DataColumn
        
        Private columnHORA_INICIA_SALIDA As Global.System.Data.DataColumn
        
        Private columnHORA_TERMINA_SALIDA As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "TURNOS"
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
        Public ReadOnly Property FECHAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFECHA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property TIPO_HORARIOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTIPO_HORARIO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property HORA_ENTRADAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHORA_ENTRADA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property HORA_FICHADA_ENTRADAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHORA_FICHADA_ENTRADA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property HORA_TRABAJADA_DESDEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHORA_TRABAJADA_DESDE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property HORA_SALIDAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHORA_SALIDA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property HORA_FICHADA_SALIDAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHORA_FICHADA_SALIDA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property HORA_TRABAJADA_HASTAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHORA_TRABAJADA_HASTA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property TIPO_APAREOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTIPO_APAREO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property HORA_INICIA_ENTRADAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHORA_INICIA_ENTRADA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property HORA_TERMINA_ENTRADAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHORA_TERMINA_ENTRADA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property HORA_INICIA_SALIDAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHORA_INICIA_SALIDA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property HORA_TERMINA_SALIDAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHORA_TERMINA_SALIDA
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As TURNOSRow
            Get
                Return CType(Me.Rows(index),TURNOSRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event TURNOSRowChanging As TURNOSRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event TURNOSRowChanged As TURNOSRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event TURNOSRowDeleting As TURNOSRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event TURNOSRowDeleted As TURNOSRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overloads Sub AddTURNOSRow(ByVal row As TURNOSRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TURNOSDataTable = CType(MyBase.Clone,TURNOSDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TURNOSDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnFECHA = MyBase.Columns("FECHA")
            Me.columnTIPO_HORARIO = MyBase.Columns("TIPO_HORARIO")
            Me.columnHORA_ENTRADA = MyBase.Columns("HORA_ENTRADA")
            Me.columnHORA_FICHADA_ENTRADA = MyBase.Columns("HORA_FICHADA_ENTRADA")
            Me.columnHORA_TRABAJADA_DESDE = MyBase.Columns("HORA_TRABAJADA_DESDE")
            Me.columnHORA_SALIDA = MyBase.Columns("HORA_SALIDA")
            Me.columnHORA_FICHADA_SALIDA = MyBase.Columns("HORA_FICHADA_SALIDA")
            Me.columnHORA_TRABAJADA_HASTA = MyBase.Columns("HORA_TRABAJADA_HASTA")
            Me.columnTIPO_APAREO = MyBase.Columns("TIPO_APAREO")
            Me.columnHORA_INICIA_ENTRADA = MyBase.Columns("HORA_INICIA_ENTRADA")
            Me.columnHORA_TERMINA_ENTRADA = MyBase.Columns("HORA_TERMINA_ENTRADA")
            Me.columnHORA_INICIA_SALIDA = MyBase.Columns("HORA_INICIA_SALIDA")
            Me.columnHORA_TERMINA_SALIDA = MyBase.Columns("HORA_TERMINA_SALIDA")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Private Sub InitClass()
            Me.columnFECHA = New Global.System.Data.DataColumn("FECHA", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFECHA)
            Me.columnTIPO_HORARIO = New Global.System.Data.DataColumn("TIPO_HORARIO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTIPO_HORARIO)
            Me.columnHORA_ENTRADA = New Global.System.Data.DataColumn("HORA_ENTRADA", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHORA_ENTRADA)
            Me.columnHORA_FICHADA_ENTRADA = New Global.System.Data.DataColumn("HORA_FICHADA_ENTRADA", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHORA_FICHADA_ENTRADA)
            Me.columnHORA_TRABAJADA_DESDE = New Global.System.Data.DataColumn("HORA_TRABAJADA_DESDE", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHORA_TRABAJADA_DESDE)
            Me.columnHORA_SALIDA = New Global.System.Data.DataColumn("HORA_SALIDA", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHORA_SALIDA)
            Me.columnHORA_FICHADA_SALIDA = New Global.System.Data.DataColumn("HORA_FICHADA_SALIDA", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHORA_FICHADA_SALIDA)
            Me.columnHORA_TRABAJADA_HASTA = New Global.System.Data.DataColumn("HORA_TRABAJADA_HASTA", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHORA_TRABAJADA_HASTA)
            Me.columnTIPO_APAREO = New Global.System.Data.DataColumn("TIPO_APAREO", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTIPO_APAREO)
            Me.columnHORA_INICIA_ENTRADA = New Global.System.Data.DataColumn("HORA_INICIA_ENTRADA", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHORA_INICIA_ENTRADA)
            Me.columnHORA_TERMINA_ENTRADA = New Global.System.Data.DataColumn("HORA_TERMINA_ENTRADA", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHORA_TERMINA_ENTRADA)
            Me.columnHORA_INICIA_SALIDA = New Global.System.Data.DataColumn("HORA_INICIA_SALIDA", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHORA_INICIA_SALIDA)
            Me.columnHORA_TERMINA_SALIDA = New Global.System.Data.DataColumn("HORA_TERMINA_SALIDA", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHORA_TERMINA_SALIDA)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function NewTURNOSRow() As TURNOSRow
            Return CType(Me.NewRow,TURNOSRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TURNOSRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TURNOSRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.TURNOSRowChangedEvent) Is Nothing) Then
                RaiseEvent TURNOSRowChanged(Me, New TURNOSRowChangeEvent(CType(e.Row,TURNOSRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.TURNOSRowChangingEvent) Is Nothing) Then
                RaiseEvent TURNOSRowChanging(Me, New TURNOSRowChangeEvent(CType(e.Row,TURNOSRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.TURNOSRowDeletedEvent) Is Nothing) Then
                RaiseEvent TURNOSRowDeleted(Me, New TURNOSRowChangeEvent(CType(e.Row,TURNOSRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.TURNOSRowDeletingEvent) Is Nothing) Then
                RaiseEvent TURNOSRowDeleting(Me, New TURNOSRowChangeEvent(CType(e.Row,TURNOSRow), e.Action))
            End If
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class FICHADASDataTable
        Inherits Global.System.Data.TypedTableBase(Of FICHADASRow)
        
        Private columnREGISTRO As Global.System.Data.DataColumn
        
        Private columnFECHA_HORA As Global.System.Data.DataColumn
        
        Private columnTIPO_FICHADA As Global.System.Data.DataColumn
        
        Private columnTIPO_APAREO_ACTUAL As Global.System.Data.DataColumn
        
        Private columnFECHA_JORNADA As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "FICHADAS"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property REGISTROColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnREGISTRO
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
        Public ReadOnly Property TIPO_FICHADAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTIPO_FICHADA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property TIPO_APAREO_ACTUALColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTIPO_APAREO_ACTUAL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property FECHA_JORNADAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFECHA_JORNADA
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As FICHADASRow
            Get
                Return CType(Me.Rows(index),FICHADASRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event FICHADASRowChanging As FICHADASRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event FICHADASRowChanged As FICHADASRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event FICHADASRowDeleting As FICHADASRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event FICHADASRowDeleted As FICHADASRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overloads Sub AddFICHADASRow(ByVal row As FICHADASRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As FICHADASDataTable = CType(MyBase.Clone,FICHADASDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New FICHADASDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnREGISTRO = MyBase.Columns("REGISTRO")
            Me.columnFECHA_HORA = MyBase.Columns("FECHA_HORA")
            Me.columnTIPO_FICHADA = MyBase.Columns("TIPO_FICHADA")
            Me.columnTIPO_APAREO_ACTUAL = MyBase.Columns("TIPO_APAREO_ACTUAL")
            Me.columnFECHA_JORNADA = MyBase.Columns("FECHA_JORNADA")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Private Sub InitClass()
            Me.columnREGISTRO = New Global.System.Data.DataColumn("REGISTRO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnREGISTRO)
            Me.columnFECHA_HORA = New Global.System.Data.DataColumn("FECHA_HORA", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFECHA_HORA)
            Me.columnTIPO_FICHADA = New Global.System.Data.DataColumn("TIPO_FICHADA", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTIPO_FICHADA)
            Me.columnTIPO_APAREO_ACTUAL = New Global.System.Data.DataColumn("TIPO_APAREO_ACTUAL", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTIPO_APAREO_ACTUAL)
            Me.columnFECHA_JORNADA = New Global.System.Data.DataColumn("FECHA_JORNADA", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFECHA_JORNADA)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function NewFICHADASRow() As FICHADASRow
            Return CType(Me.NewRow,FICHADASRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New FICHADASRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(FICHADASRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.FICHADASRowChangedEvent) Is Nothing) Then
                RaiseEvent FICHADASRowChanged(Me, New FICHADASRowChangeEvent(CType(e.Row,FICHADASRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.FICHADASRowChangingEvent) Is Nothing) Then
                RaiseEvent FICHADASRowChanging(Me, New FICHADASRowChangeEvent(CType(e.Row,FICHADASRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.FICHADASRowDeletedEvent) Is Nothing) Then
                RaiseEvent FICHADASRowDeleted(Me, New FICHADASRowChangeEvent(CType(e.Row,FICHADASRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.FICHADASRowDeletingEvent) Is Nothing) Then
                RaiseEvent FICHADASRowDeleting(Me, New FICHADASRowChangeEvent(CType(e.Row,FICHADASRow), e.Action))
            End If
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class JORNADAS_LAPSOS_TRABAJADOSDataTable
        Inherits Global.System.Data.TypedTableBase(Of JORNADAS_LAPSOS_TRABAJADOSRow)
        
        Private columnFECHA As Global.System.Data.DataColumn
        
        Private columnDIA As Global.System.Data.DataColumn
        
        Private columnFERIADO As Global.System.Data.DataColumn
        
        Private columnTIPO_LAPSO As Global.System.Data.DataColumn
        
        Private columnHORA_COMIENZA As Global.System.Data.DataColumn
        
        Private columnHORA_TERMINA As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "JORNADAS_LAPSOS_TRABAJADOS"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property FECHAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFECHA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property DIAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDIA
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
        Public ReadOnly Property TIPO_LAPSOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTIPO_LAPSO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property HORA_COMIENZAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHORA_COMIENZA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property HORA_TERMINAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHORA_TERMINA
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As JORNADAS_LAPSOS_TRABAJADOSRow
            Get
                Return CType(Me.Rows(index),JORNADAS_LAPSOS_TRABAJADOSRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event JORNADAS_LAPSOS_TRABAJADOSRowChanging As JORNADAS_LAPSOS_TRABAJADOSRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event JORNADAS_LAPSOS_TRABAJADOSRowChanged As JORNADAS_LAPSOS_TRABAJADOSRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event JORNADAS_LAPSOS_TRABAJADOSRowDeleting As JORNADAS_LAPSOS_TRABAJADOSRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event JORNADAS_LAPSOS_TRABAJADOSRowDeleted As JORNADAS_LAPSOS_TRABAJADOSRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overloads Sub AddJORNADAS_LAPSOS_TRABAJADOSRow(ByVal row As JORNADAS_LAPSOS_TRABAJADOSRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As JORNADAS_LAPSOS_TRABAJADOSDataTable = CType(MyBase.Clone,JORNADAS_LAPSOS_TRABAJADOSDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New JORNADAS_LAPSOS_TRABAJADOSDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnFECHA = MyBase.Columns("FECHA")
            Me.columnDIA = MyBase.Columns("DIA")
            Me.columnFERIADO = MyBase.Columns("FERIADO")
            Me.columnTIPO_LAPSO = MyBase.Columns("TIPO_LAPSO")
            Me.columnHORA_COMIENZA = MyBase.Columns("HORA_COMIENZA")
            Me.columnHORA_TERMINA = MyBase.Columns("HORA_TERMINA")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Private Sub InitClass()
            Me.columnFECHA = New Global.System.Data.DataColumn("FECHA", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFECHA)
            Me.columnDIA = New Global.System.Data.DataColumn("DIA", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDIA)
            Me.columnFERIADO = New Global.System.Data.DataColumn("FERIADO", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFERIADO)
            Me.columnTIPO_LAPSO = New Global.System.Data.DataColumn("TIPO_LAPSO", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTIPO_LAPSO)
            Me.columnHORA_COMIENZA = New Global.System.Data.DataColumn("HORA_COMIENZA", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHORA_COMIENZA)
            Me.columnHORA_TERMINA = New Global.System.Data.DataColumn("HORA_TERMINA", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHORA_TERMINA)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function NewJORNADAS_LAPSOS_TRABAJADOSRow() As JORNADAS_LAPSOS_TRABAJADOSRow
            Return CType(Me.NewRow,JORNADAS_LAPSOS_TRABAJADOSRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New JORNADAS_LAPSOS_TRABAJADOSRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(JORNADAS_LAPSOS_TRABAJADOSRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.JORNADAS_LAPSOS_TRABAJADOSRowChangedEvent) Is Nothing) Then
                RaiseEvent JORNADAS_LAPSOS_TRABAJADOSRowChanged(Me, New JORNADAS_LAPSOS_TRABAJADOSRowChangeEvent(CType(e.Row,JORNADAS_LAPSOS_TRABAJADOSRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.JORNADAS_LAPSOS_TRABAJADOSRowChangingEvent) Is Nothing) Then
                RaiseEvent JORNADAS_LAPSOS_TRABAJADOSRowChanging(Me, New JORNADAS_LAPSOS_TRABAJADOSRowChangeEvent(CType(e.Row,JORNADAS_LAPSOS_TRABAJADOSRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.JORNADAS_LAPSOS_TRABAJADOSRowDeletedEvent) Is Nothing) Then
                RaiseEvent JORNADAS_LAPSOS_TRABAJADOSRowDeleted(Me, New JORNADAS_LAPSOS_TRABAJADOSRowChangeEvent(CType(e.Row,JORNADAS_LAPSOS_TRABAJADOSRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.JORNADAS_LAPSOS_TRABAJADOSRowDeletingEvent) Is Nothing) Then
                RaiseEvent JORNADAS_LAPSOS_TRABAJADOSRowDeleting(Me, New JORNADAS_LAPSOS_TRABAJADOSRowChangeEvent(CType(e.Row,JORNADAS_LAPSOS_TRABAJADOSRow), e.Action))
            End If
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class MOVIMIENTOS_JORNADASDataTable
        Inherits Global.System.Data.TypedTableBase(Of MOVIMIENTOS_JORNADASRow)
        
        Private columnFECHA As Global.System.Data.DataColumn
        
        Private columnDESCRIPCION_HORARIO As Global.System.Data.DataColumn
        
        Private columnHORAS_N As Global.System.Data.DataColumn
        
        Private columnHORAS_S As Global.System.Data.DataColumn
        
        Private columnHORAS_50 As Global.System.Data.DataColumn
        
        Private columnHORAS_100 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "MOVIMIENTOS_JORNADAS"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property FECHAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFECHA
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As MOVIMIENTOS_JORNADASRow
            Get
                Return CType(Me.Rows(index),MOVIMIENTOS_JORNADASRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event MOVIMIENTOS_JORNADASRowChanging As MOVIMIENTOS_JORNADASRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event MOVIMIENTOS_JORNADASRowChanged As MOVIMIENTOS_JORNADASRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event MOVIMIENTOS_JORNADASRowDeleting As MOVIMIENTOS_JORNADASRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event MOVIMIENTOS_JORNADASRowDeleted As MOVIMIENTOS_JORNADASRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overloads Sub AddMOVIMIENTOS_JORNADASRow(ByVal row As MOVIMIENTOS_JORNADASRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As MOVIMIENTOS_JORNADASDataTable = CType(MyBase.Clone,MOVIMIENTOS_JORNADASDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New MOVIMIENTOS_JORNADASDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnFECHA = MyBase.Columns("FECHA")
            Me.columnDESCRIPCION_HORARIO = MyBase.Columns("DESCRIPCION_HORARIO")
            Me.columnHORAS_N = MyBase.Columns("HORAS_N")
            Me.columnHORAS_S = MyBase.Columns("HORAS_S")
            Me.columnHORAS_50 = MyBase.Columns("HORAS_50")
            Me.columnHORAS_100 = MyBase.Columns("HORAS_100")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Private Sub InitClass()
            Me.columnFECHA = New Global.System.Data.DataColumn("FECHA", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFECHA)
            Me.columnDESCRIPCION_HORARIO = New Global.System.Data.DataColumn("DESCRIPCION_HORARIO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDESCRIPCION_HORARIO)
            Me.columnHORAS_N = New Global.System.Data.DataColumn("HORAS_N", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHORAS_N)
            Me.columnHORAS_S = New Global.System.Data.DataColumn("HORAS_S", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHORAS_S)
            Me.columnHORAS_50 = New Global.System.Data.DataColumn("HORAS_50", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHORAS_50)
            Me.columnHORAS_100 = New Global.System.Data.DataColumn("HORAS_100", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHORAS_100)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function NewMOVIMIENTOS_JORNADASRow() As MOVIMIENTOS_JORNADASRow
            Return CType(Me.NewRow,MOVIMIENTOS_JORNADASRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New MOVIMIENTOS_JORNADASRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(MOVIMIENTOS_JORNADASRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.MOVIMIENTOS_JORNADASRowChangedEvent) Is Nothing) Then
                RaiseEvent MOVIMIENTOS_JORNADASRowChanged(Me, New MOVIMIENTOS_JORNADASRowChangeEvent(CType(e.Row,MOVIMIENTOS_JORNADASRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.MOVIMIENTOS_JORNADASRowChangingEvent) Is Nothing) Then
                RaiseEvent MOVIMIENTOS_JORNADASRowChanging(Me, New MOVIMIENTOS_JORNADASRowChangeEvent(CType(e.Row,MOVIMIENTOS_JORNADASRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.MOVIMIENTOS_JORNADASRowDeletedEvent) Is Nothing) Then
                RaiseEvent MOVIMIENTOS_JORNADASRowDeleted(Me, New MOVIMIENTOS_JORNADASRowChangeEvent(CType(e.Row,MOVIMIENTOS_JORNADASRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.MOVIMIENTOS_JORNADASRowDeletingEvent) Is Nothing) Then
                RaiseEvent MOVIMIENTOS_JORNADASRowDeleting(Me, New MOVIMIENTOS_JORNADASRowChangeEvent(CType(e.Row,MOVIMIENTOS_JORNADASRow), e.Action))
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
        Public Property TIPO_HORARIO() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableJORNADAS.TIPO_HORARIOColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TIPO_HORARIO' in table 'JORNADAS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableJORNADAS.TIPO_HORARIOColumn) = value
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
        Public Property CODIGO_LICENCIA() As Short
            Get
                Try 
                    Return CType(Me(Me.tableJORNADAS.CODIGO_LICENCIAColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CODIGO_LICENCIA' in table 'JORNADAS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableJORNADAS.CODIGO_LICENCIAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property OBSERVACIONES_LICENCIA() As String
            Get
                Try 
                    Return CType(Me(Me.tableJORNADAS.OBSERVACIONES_LICENCIAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OBSERVACIONES_LICENCIA' in table 'JORNADAS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableJORNADAS.OBSERVACIONES_LICENCIAColumn) = value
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
        Public Property TIPO_JUSTIFICACION() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableJORNADAS.TIPO_JUSTIFICACIONColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TIPO_JUSTIFICACION' in table 'JORNADAS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableJORNADAS.TIPO_JUSTIFICACIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property OBSERVACIONES_JUSTIFICACION() As String
            Get
                Try 
                    Return CType(Me(Me.tableJORNADAS.OBSERVACIONES_JUSTIFICACIONColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OBSERVACIONES_JUSTIFICACION' in table 'JORNADAS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableJORNADAS.OBSERVACIONES_JUSTIFICACIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property FICHADAS_VALIDAS() As String
            Get
                If Me.IsFICHADAS_VALIDASNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableJORNADAS.FICHADAS_VALIDASColumn),String)
                End If
            End Get
            Set
                Me(Me.tableJORNADAS.FICHADAS_VALIDASColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsCODIGO_LICENCIANull() As Boolean
            Return Me.IsNull(Me.tableJORNADAS.CODIGO_LICENCIAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsTIPO_JUSTIFICACIONNull() As Boolean
            Return Me.IsNull(Me.tableJORNADAS.TIPO_JUSTIFICACIONColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsFICHADAS_VALIDASNull() As Boolean
            Return Me.IsNull(Me.tableJORNADAS.FICHADAS_VALIDASColumn)
        End Function
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class TURNOSRow
        Inherits Global.System.Data.DataRow
        
        Private tableTURNOS As TURNOSDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTURNOS = CType(Me.Table,TURNOSDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property FECHA() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTURNOS.FECHAColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FECHA' in table 'TURNOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTURNOS.FECHAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property TIPO_HORARIO() As String
            Get
                Try 
                    Return CType(Me(Me.tableTURNOS.TIPO_HORARIOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TIPO_HORARIO' in table 'TURNOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTURNOS.TIPO_HORARIOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property HORA_ENTRADA() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTURNOS.HORA_ENTRADAColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HORA_ENTRADA' in table 'TURNOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTURNOS.HORA_ENTRADAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property HORA_FICHADA_ENTRADA() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTURNOS.HORA_FICHADA_ENTRADAColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HORA_FICHADA_ENTRADA' in table 'TURNOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTURNOS.HORA_FICHADA_ENTRADAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property HORA_TRABAJADA_DESDE() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTURNOS.HORA_TRABAJADA_DESDEColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HORA_TRABAJADA_DESDE' in table 'TURNOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTURNOS.HORA_TRABAJADA_DESDEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property HORA_SALIDA() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTURNOS.HORA_SALIDAColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HORA_SALIDA' in table 'TURNOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTURNOS.HORA_SALIDAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property HORA_FICHADA_SALIDA() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTURNOS.HORA_FICHADA_SALIDAColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HORA_FICHADA_SALIDA' in table 'TURNOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTURNOS.HORA_FICHADA_SALIDAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property HORA_TRABAJADA_HASTA() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTURNOS.HORA_TRABAJADA_HASTAColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HORA_TRABAJADA_HASTA' in table 'TURNOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTURNOS.HORA_TRABAJADA_HASTAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property TIPO_APAREO() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableTURNOS.TIPO_APAREOColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TIPO_APAREO' in table 'TURNOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTURNOS.TIPO_APAREOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property HORA_INICIA_ENTRADA() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTURNOS.HORA_INICIA_ENTRADAColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HORA_INICIA_ENTRADA' in table 'TURNOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTURNOS.HORA_INICIA_ENTRADAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property HORA_TERMINA_ENTRADA() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTURNOS.HORA_TERMINA_ENTRADAColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HORA_TERMINA_ENTRADA' in table 'TURNOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTURNOS.HORA_TERMINA_ENTRADAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property HORA_INICIA_SALIDA() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTURNOS.HORA_INICIA_SALIDAColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HORA_INICIA_SALIDA' in table 'TURNOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTURNOS.HORA_INICIA_SALIDAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property HORA_TERMINA_SALIDA() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTURNOS.HORA_TERMINA_SALIDAColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HORA_TERMINA_SALIDA' in table 'TURNOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTURNOS.HORA_TERMINA_SALIDAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsHORA_FICHADA_ENTRADANull() As Boolean
            Return Me.IsNull(Me.tableTURNOS.HORA_FICHADA_ENTRADAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsHORA_TRABAJADA_DESDENull() As Boolean
            Return Me.IsNull(Me.tableTURNOS.HORA_TRABAJADA_DESDEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsHORA_FICHADA_SALIDANull() As Boolean
            Return Me.IsNull(Me.tableTURNOS.HORA_FICHADA_SALIDAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsHORA_TRABAJADA_HASTANull() As Boolean
            Return Me.IsNull(Me.tableTURNOS.HORA_TRABAJADA_HASTAColumn)
        End Function
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class FICHADASRow
        Inherits Global.System.Data.DataRow
        
        Private tableFICHADAS As FICHADASDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableFICHADAS = CType(Me.Table,FICHADASDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property REGISTRO() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableFICHADAS.REGISTROColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'REGISTRO' in table 'FICHADAS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFICHADAS.REGISTROColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property FECHA_HORA() As Date
            Get
                Try 
                    Return CType(Me(Me.tableFICHADAS.FECHA_HORAColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FECHA_HORA' in table 'FICHADAS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFICHADAS.FECHA_HORAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property TIPO_FICHADA() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableFICHADAS.TIPO_FICHADAColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TIPO_FICHADA' in table 'FICHADAS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFICHADAS.TIPO_FICHADAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property TIPO_APAREO_ACTUAL() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableFICHADAS.TIPO_APAREO_ACTUALColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TIPO_APAREO_ACTUAL' in table 'FICHADAS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFICHADAS.TIPO_APAREO_ACTUALColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property FECHA_JORNADA() As Date
            Get
                Try 
                    Return CType(Me(Me.tableFICHADAS.FECHA_JORNADAColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FECHA_JORNADA' in table 'FICHADAS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFICHADAS.FECHA_JORNADAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsTIPO_APAREO_ACTUALNull() As Boolean
            Return Me.IsNull(Me.tableFICHADAS.TIPO_APAREO_ACTUALColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function IsFECHA_JORNADANull() As Boolean
            Return Me.IsNull(Me.tableFICHADAS.FECHA_JORNADAColumn)
        End Function
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class JORNADAS_LAPSOS_TRABAJADOSRow
        Inherits Global.System.Data.DataRow
        
        Private tableJORNADAS_LAPSOS_TRABAJADOS As JORNADAS_LAPSOS_TRABAJADOSDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableJORNADAS_LAPSOS_TRABAJADOS = CType(Me.Table,JORNADAS_LAPSOS_TRABAJADOSDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property FECHA() As Date
            Get
                Try 
                    Return CType(Me(Me.tableJORNADAS_LAPSOS_TRABAJADOS.FECHAColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FECHA' in table 'JORNADAS_LAPSOS_TRABAJADOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableJORNADAS_LAPSOS_TRABAJADOS.FECHAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property DIA() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableJORNADAS_LAPSOS_TRABAJADOS.DIAColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DIA' in table 'JORNADAS_LAPSOS_TRABAJADOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableJORNADAS_LAPSOS_TRABAJADOS.DIAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property FERIADO() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableJORNADAS_LAPSOS_TRABAJADOS.FERIADOColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FERIADO' in table 'JORNADAS_LAPSOS_TRABAJADOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableJORNADAS_LAPSOS_TRABAJADOS.FERIADOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property TIPO_LAPSO() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableJORNADAS_LAPSOS_TRABAJADOS.TIPO_LAPSOColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TIPO_LAPSO' in table 'JORNADAS_LAPSOS_TRABAJADOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableJORNADAS_LAPSOS_TRABAJADOS.TIPO_LAPSOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property HORA_COMIENZA() As Date
            Get
                Try 
                    Return CType(Me(Me.tableJORNADAS_LAPSOS_TRABAJADOS.HORA_COMIENZAColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HORA_COMIENZA' in table 'JORNADAS_LAPSOS_TRABAJADOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableJORNADAS_LAPSOS_TRABAJADOS.HORA_COMIENZAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property HORA_TERMINA() As Date
            Get
                Try 
                    Return CType(Me(Me.tableJORNADAS_LAPSOS_TRABAJADOS.HORA_TERMINAColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HORA_TERMINA' in table 'JORNADAS_LAPSOS_TRABAJADOS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableJORNADAS_LAPSOS_TRABAJADOS.HORA_TERMINAColumn) = value
            End Set
        End Property
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class MOVIMIENTOS_JORNADASRow
        Inherits Global.System.Data.DataRow
        
        Private tableMOVIMIENTOS_JORNADAS As MOVIMIENTOS_JORNADASDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMOVIMIENTOS_JORNADAS = CType(Me.Table,MOVIMIENTOS_JORNADASDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property FECHA() As Date
            Get
                Try 
                    Return CType(Me(Me.tableMOVIMIENTOS_JORNADAS.FECHAColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FECHA' in table 'MOVIMIENTOS_JORNADAS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMOVIMIENTOS_JORNADAS.FECHAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property DESCRIPCION_HORARIO() As String
            Get
                Try 
                    Return CType(Me(Me.tableMOVIMIENTOS_JORNADAS.DESCRIPCION_HORARIOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DESCRIPCION_HORARIO' in table 'MOVIMIENTOS_JORNADAS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMOVIMIENTOS_JORNADAS.DESCRIPCION_HORARIOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property HORAS_N() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableMOVIMIENTOS_JORNADAS.HORAS_NColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HORAS_N' in table 'MOVIMIENTOS_JORNADAS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMOVIMIENTOS_JORNADAS.HORAS_NColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property HORAS_S() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableMOVIMIENTOS_JORNADAS.HORAS_SColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HORAS_S' in table 'MOVIMIENTOS_JORNADAS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMOVIMIENTOS_JORNADAS.HORAS_SColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property HORAS_50() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableMOVIMIENTOS_JORNADAS.HORAS_50Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HORAS_50' in table 'MOVIMIENTOS_JORNADAS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMOVIMIENTOS_JORNADAS.HORAS_50Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property HORAS_100() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableMOVIMIENTOS_JORNADAS.HORAS_100Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HORAS_100' in table 'MOVIMIENTOS_JORNADAS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMOVIMIENTOS_JORNADAS.HORAS_100Column) = value
            End Set
        End Property
        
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
    Public Class TURNOSRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As TURNOSRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub New(ByVal row As TURNOSRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Row() As TURNOSRow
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
    Public Class FICHADASRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As FICHADASRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub New(ByVal row As FICHADASRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Row() As FICHADASRow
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
    Public Class JORNADAS_LAPSOS_TRABAJADOSRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As JORNADAS_LAPSOS_TRABAJADOSRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub New(ByVal row As JORNADAS_LAPSOS_TRABAJADOSRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Row() As JORNADAS_LAPSOS_TRABAJADOSRow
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
    Public Class MOVIMIENTOS_JORNADASRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As MOVIMIENTOS_JORNADASRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub New(ByVal row As MOVIMIENTOS_JORNADASRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Row() As MOVIMIENTOS_JORNADASRow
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
