Partial Public Class DataSetLISTADOS_INFORME_CONTROL
    Inherits Global.System.Data.DataSet
    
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
        
    End Class
    
End Class
