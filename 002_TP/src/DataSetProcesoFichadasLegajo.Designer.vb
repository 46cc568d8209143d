Option Strict Off
Option Explicit On

Partial Public Class DataSetProcesoFichadasLegajo
    Inherits Global.System.Data.DataSet
    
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
        
    End Class
    
End Class
