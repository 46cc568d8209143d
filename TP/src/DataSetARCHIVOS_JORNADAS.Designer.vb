Option Strict Off
Option Explicit On

'''<summary>
'''Months MES1 to MES12 of the calendar screen, reached by name. Each row is a week: DIA0 to DIA6
'''hold the day of the month by weekday (0 = Sunday) and C0 to C6 that day's schedule code.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true)>  _
Partial Public Class DataSetARCHIVOS_JORNADAS
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "DataSetARCHIVOS_JORNADAS"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DataSetARCHIVOS_JORNADAS.xsd"
        Me.EnforceConstraints = true
        For mes As Integer = 1 To 12
            Dim table As New Global.System.Data.DataTable("MES" & mes)
            For dia As Integer = 0 To 6
                table.Columns.Add(New Global.System.Data.DataColumn("DIA" & dia, GetType(Short), Nothing, Global.System.Data.MappingType.Element))
            Next
            For dia As Integer = 0 To 6
                table.Columns.Add(New Global.System.Data.DataColumn("C" & dia, GetType(Short), Nothing, Global.System.Data.MappingType.Element))
            Next
            MyBase.Tables.Add(table)
        Next
    End Sub
    
End Class
