' Shows one legajo's schedule codes for a chosen year as twelve month grids and lets the user
' paint selected days with a schedule code. The constructor loads the schedule list into
' dgHorarios and fills the year combo. Load colors that list and calls CargarCalendarios, which
' rebuilds dsMESES and fills each month grid through CargaDataGridViewCalendar. Clicking a
' schedule row assigns its code and color to the selected days of every month grid, and the delete
' button clears the codes of the selected days. Changing the year blanks the grids, and
' RECUERDA_ANIO holds the year seen at focus or reload, so leaving the combo clears the grids only
' when the year really changed.
Imports Melrilia_Datos_TP
Imports Melrilia_Datos_TP.Module1
Imports System.Data
Imports System.Data.SqlClient

Partial Public Class frmArchivos_legajos_calendario_almanaque
    Inherits System.Windows.Forms.Form

    Friend WithEvents DataGridViewTextBoxColumn136 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn137 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn138 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn139 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn140 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridView12 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn141 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn142 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn143 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn144 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn145 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn146 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn147 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn148 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn149 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn150 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn151 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn152 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn153 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn154 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel

    Public CANCELADO As Boolean = True
    ''' <summary>
    ''' Set by the caller before showing the form; every calendar read is for this legajo.
    ''' </summary>
    Public PARAMETRO_LEGAJO As String
    ''' <summary>
    ''' The twelve month tables the grids are bound to; the caller reads the chosen codes from them.
    ''' </summary>
    Public dsMESES As DataSetARCHIVOS_JORNADAS
    ''' <summary>
    ''' Year parsed when the combo got focus or on the last reload; starting at Integer.MinValue
    ''' means it cannot match any parsed year before it is first set.
    ''' </summary>
    Dim RECUERDA_ANIO As Integer = Integer.MinValue

#Region "FORMULARIO"
    Public Sub New()
        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        '****************************************************************************
        ' Agregar cualquier inicialización después de la llamada a InitializeComponent().

        '---------------
        'TABLA DE HORARIOS
        Dim dtHorarios As DataTable = New DataTable
        Dim BindingSourceTablaHorarios As BindingSource
        Dim AnioActual As Integer
        ' Fill opens and closes the connection itself, and Using disposes the adapter once the
        ' schedule table is loaded.
        Using da As SqlClient.SqlDataAdapter = New SqlDataAdapter(oTABLA_HORARIOS.SQL, CADENA_CONEXION_SQLSERVER)
            da.Fill(dtHorarios)
        End Using
        BindingSourceTablaHorarios = New BindingSource
        BindingSourceTablaHorarios.DataSource = dtHorarios
        ' The list stays ordered by CODIGO and header sorting is turned off below, so the user
        ' cannot reorder the rows.
        BindingSourceTablaHorarios.Sort = "CODIGO"
        dgHorarios.AutoGenerateColumns = False
        dgHorarios.DataSource = BindingSourceTablaHorarios
        For I As Integer = 0 To dgHorarios.Columns.Count - 1
            dgHorarios.Columns(I).SortMode = DataGridViewColumnSortMode.NotSortable
        Next

        ' The combo offers the current year and the nine after it: if today's year is Y, the items
        ' are Y through Y+9.
        With Date.Today
            AnioActual = .Year
            For I As Integer = 0 To 9
                txtAnio.Items.Add(AnioActual + I)
            Next
        End With
    End Sub

    Private Sub frmArchivos_legajos_calendario_almanaque_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        For Each r As DataGridViewRow In dgHorarios.Rows
            ' Each swatch cell is painted with the ARGB color stored for that row's schedule code.
            ' The cell is deselected so nothing looks chosen when the form opens.
            r.Cells("dgcColor").Style.BackColor = Color.FromArgb(oTABLA_HORARIOS.COLOR(CShort(r.Cells("dgcCodigo").Value)))
            r.Cells("dgcColor").Selected = False
        Next

        CargarCalendarios()
    End Sub

    Private Sub RecargaToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RecargaToolStripButton1.Click
        ' TryParse writes the typed year into RECUERDA_ANIO even when no reload follows, because
        ' it sets 0 when parsing fails. Remembering the year here keeps the next LostFocus from
        ' blanking grids that were just loaded.
        If Integer.TryParse(txtAnio.Text, RECUERDA_ANIO) Then CargarCalendarios()
    End Sub

    Private Sub txtAnio_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAnio.GotFocus
        ' Remembers the year shown on entry, so LostFocus can tell whether the user changed it.
        Integer.TryParse(txtAnio.Text, RECUERDA_ANIO)
    End Sub

    Private Sub txtAnio_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAnio.LostFocus
        Dim Anio As Integer
        ' Text that does not parse leaves Anio at 0, which counts as a change unless the
        ' remembered year is also 0. A changed year only blanks the grids; they are filled again
        ' by the reload button or by picking from the list.
        Integer.TryParse(txtAnio.Text, Anio)
        If Anio <> RECUERDA_ANIO Then
            Me.Cursor = Cursors.WaitCursor
            LimpiarDataGridViewCalendar(DataGridView1)
            LimpiarDataGridViewCalendar(DataGridView2)
            LimpiarDataGridViewCalendar(DataGridView3)
            LimpiarDataGridViewCalendar(DataGridView4)
            LimpiarDataGridViewCalendar(DataGridView5)
            LimpiarDataGridViewCalendar(DataGridView6)
            LimpiarDataGridViewCalendar(DataGridView7)
            LimpiarDataGridViewCalendar(DataGridView8)
            LimpiarDataGridViewCalendar(DataGridView9)
            LimpiarDataGridViewCalendar(DataGridView10)
            LimpiarDataGridViewCalendar(DataGridView11)
            LimpiarDataGridViewCalendar(DataGridView12)
            Me.Cursor = Cursors.Default
        End If
    End Sub

    Private Sub txtAnio_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAnio.SelectedIndexChanged
        Me.Cursor = Cursors.WaitCursor
        LimpiarDataGridViewCalendar(DataGridView1)
        LimpiarDataGridViewCalendar(DataGridView2)
        LimpiarDataGridViewCalendar(DataGridView3)
        LimpiarDataGridViewCalendar(DataGridView4)
        LimpiarDataGridViewCalendar(DataGridView5)
        LimpiarDataGridViewCalendar(DataGridView6)
        LimpiarDataGridViewCalendar(DataGridView7)
        LimpiarDataGridViewCalendar(DataGridView8)
        LimpiarDataGridViewCalendar(DataGridView9)
        LimpiarDataGridViewCalendar(DataGridView10)
        LimpiarDataGridViewCalendar(DataGridView11)
        LimpiarDataGridViewCalendar(DataGridView12)
        Me.Cursor = Cursors.Default
        ' Picking from the list clears the grids and then reloads them at once through the reload
        ' handler, which also records the new year.
        RecargaToolStripButton1_Click(sender, e)
    End Sub
#End Region

#Region "DataGridViews "
    Private Sub CargarCalendarios()
        ' Short.Parse throws unless the combo text is a number that fits a Short, so the combo
        ' must already hold a year when this runs.
        Dim Anio As Short = Short.Parse(txtAnio.Text)
        Me.Cursor = Cursors.WaitCursor

        ' A new dataset is created on every load, so each month grid is bound to a fresh empty
        ' table and the caller reads only the codes of the last loaded year.
        dsMESES = New DataSetARCHIVOS_JORNADAS

        CargaDataGridViewCalendar(DataGridView1, Anio, 1)
        CargaDataGridViewCalendar(DataGridView2, Anio, 2)
        CargaDataGridViewCalendar(DataGridView3, Anio, 3)
        CargaDataGridViewCalendar(DataGridView4, Anio, 4)
        CargaDataGridViewCalendar(DataGridView5, Anio, 5)
        CargaDataGridViewCalendar(DataGridView6, Anio, 6)
        CargaDataGridViewCalendar(DataGridView7, Anio, 7)
        CargaDataGridViewCalendar(DataGridView8, Anio, 8)
        CargaDataGridViewCalendar(DataGridView9, Anio, 9)
        CargaDataGridViewCalendar(DataGridView10, Anio, 10)
        CargaDataGridViewCalendar(DataGridView11, Anio, 11)
        CargaDataGridViewCalendar(DataGridView12, Anio, 12)

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub CargaDataGridViewCalendar(ByVal dgCalendario As DataGridView, ByVal anio As Short, ByVal mes As Short)
        ' Columns 0 to 6 become day-number columns and 7 to 13 become code columns, one per
        ' weekday from Sunday (0). Every later lookup uses these names, so each month grid needs
        ' at least 14 columns in that order.
        For I As Integer = 0 To 6
            dgCalendario.Columns(I).Name = "dgc" & mes & "Dia" & I
        Next
        For I As Integer = 7 To 13
            dgCalendario.Columns(I).Name = "dgc" & mes & "C" & I - 7
        Next

        ' The month table must have columns DIA0 to DIA6 and C0 to C6, because the loop below
        ' writes to them by weekday number.
        Dim dtDatosMes As DataTable = dsMESES.Tables("MES" & mes)
        Dim dr As DataRow = Nothing
        ' DateSerial with day 0 of the next month gives the last day of this month, and month 13
        ' rolls into the next year. So the loop runs once per day: February 2024 gives 28 days
        ' between the 1st and the 29th, plus 1, which is 29.
        For I As Integer = 1 To CInt(DateDiff(DateInterval.Day, DateSerial(anio, mes, 1), DateSerial(anio, mes + 1, 0)) + 1)
            Dim adate As Date = DateSerial(anio, mes, 1).AddDays(I - 1)
            ' Each Sunday starts a new week row. The Nothing check below opens the first row when
            ' the month does not begin on a Sunday, so a month starting on Wednesday leaves DIA0
            ' to DIA2 of its first row empty.
            If adate.DayOfWeek = 0 Then
                dr = dtDatosMes.NewRow
                dtDatosMes.Rows.Add(dr)
            End If
            If dr Is Nothing Then
                dr = dtDatosMes.NewRow
                dtDatosMes.Rows.Add(dr)
            End If
            dr.Item("DIA" & CInt(adate.DayOfWeek)) = adate.Day
            ' Only days with a stored record get a value in their C column. Days without one keep
            ' DBNull, and Short.MinValue marks a record that has no schedule code.
            If oTABLA_LEGAJOS_JORNADAS.EXISTE(PARAMETRO_LEGAJO, adate) Then
                If oTABLA_LEGAJOS_JORNADAS.CODIGO_HORARIO(PARAMETRO_LEGAJO, adate) <> Short.MinValue Then
                    dr.Item("C" & CInt(adate.DayOfWeek)) = oTABLA_LEGAJOS_JORNADAS.CODIGO_HORARIO(PARAMETRO_LEGAJO, adate)
                Else
                    dr.Item("C" & CInt(adate.DayOfWeek)) = Short.MinValue
                End If
            End If
        Next

        dgCalendario.AutoGenerateColumns = False
        Dim BindingSourceDatosMes As BindingSource = New BindingSource
        BindingSourceDatosMes.DataSource = dtDatosMes
        dgCalendario.DataSource = BindingSourceDatosMes

        'COLOREANDO DIAS QUE TIENEN HORARIO
        For I As Integer = 0 To dgCalendario.Rows.Count - 1
            For J As Integer = 0 To 6
                Dim obj As Object = dgCalendario.Rows(I).Cells("dgc" & mes & "C" & J).Value
                If obj IsNot System.DBNull.Value Then
                    If CShort(obj) <> Short.MinValue Then
                        dgCalendario.Rows(I).Cells(J).Style.BackColor = Color.FromArgb(oTABLA_HORARIOS.COLOR(CShort(obj)))
                    Else
                        dgCalendario.Rows(I).Cells(J).Style.BackColor = Color.Beige
                    End If
                End If
            Next
        Next

        'DESELECCIONAR CELDA
        For I As Integer = 0 To dgCalendario.Rows.Count - 1
            For J As Integer = 0 To dgCalendario.Columns.Count - 1
                dgCalendario.Rows(I).Cells(J).Selected = False
            Next
        Next
    End Sub

    ''' <summary>
    ''' Blanks every cell, sets it back to white and deselects it, but keeps the rows, so the grid
    ''' shows nothing until CargarCalendarios fills it again.
    ''' </summary>
    Private Sub LimpiarDataGridViewCalendar(ByVal dgCalendario As DataGridView)
        For Each r As DataGridViewRow In dgCalendario.Rows
            For J As Integer = 0 To dgCalendario.Columns.Count - 1
                r.Cells(J).Value = System.DBNull.Value
                r.Cells(J).Style.BackColor = Color.White
                r.Cells(J).Selected = False
            Next
        Next
    End Sub
#End Region

#Region "Colorear Fechas"
    Private Sub dgJornadas_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgHorarios.CellClick
        ' Header clicks report index -1 and are ignored.
        If (e.RowIndex < 0 Or e.ColumnIndex < 0) Then
            Exit Sub
        End If
        ' Each month grid keeps its own selection, so the chosen code is applied to all twelve
        ' grids and days selected in several months are painted in one click.
        ColorearSeleccionCalenario(DataGridView1, 1, sender, e)
        ColorearSeleccionCalenario(DataGridView2, 2, sender, e)
        ColorearSeleccionCalenario(DataGridView3, 3, sender, e)
        ColorearSeleccionCalenario(DataGridView4, 4, sender, e)
        ColorearSeleccionCalenario(DataGridView5, 5, sender, e)
        ColorearSeleccionCalenario(DataGridView6, 6, sender, e)
        ColorearSeleccionCalenario(DataGridView7, 7, sender, e)
        ColorearSeleccionCalenario(DataGridView8, 8, sender, e)
        ColorearSeleccionCalenario(DataGridView9, 9, sender, e)
        ColorearSeleccionCalenario(DataGridView10, 10, sender, e)
        ColorearSeleccionCalenario(DataGridView11, 11, sender, e)
        ColorearSeleccionCalenario(DataGridView12, 12, sender, e)
    End Sub

    Private Sub ColorearSeleccionCalenario(ByVal dg As DataGridView, ByVal mes As Short, ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        If (e.RowIndex < 0 Or e.ColumnIndex < 0) Then
            Exit Sub
        End If
        ' The color comes from the clicked row's dgcColor value, read as an ARGB integer, and the
        ' code comes from its dgcCodigo cell.
        Dim ColorFondo As Integer = CInt(dgHorarios.Rows(e.RowIndex).Cells("dgcColor").Value)
        Dim Jornada As Short = CShort(dgHorarios.Rows(e.RowIndex).Cells("dgcCodigo").Value)
        For Each r As DataGridViewRow In dg.Rows
            For I As Integer = 0 To 6
                If r.Cells("dgc" & mes & "Dia" & I).Selected Then
                    If r.Cells("dgc" & mes & "Dia" & I).Value IsNot System.DBNull.Value Then
                        ' The date is rebuilt from the combo year, the month and the cell's day
                        ' number. A day with a stored record whose code is Short.MinValue is left
                        ' unchanged. A day with no record, or with a real code, takes the new code
                        ' and color.
                        If oTABLA_LEGAJOS_JORNADAS.EXISTE(PARAMETRO_LEGAJO, DateSerial(Short.Parse(txtAnio.Text), mes, CInt(r.Cells("dgc" & mes & "Dia" & I).Value))) Then
                            If oTABLA_LEGAJOS_JORNADAS.CODIGO_HORARIO(PARAMETRO_LEGAJO, DateSerial(Short.Parse(txtAnio.Text), mes, CInt(r.Cells("dgc" & mes & "Dia" & I).Value))) <> Short.MinValue Then
                                dg.Rows(r.Cells(I).RowIndex).Cells("dgc" & mes & "C" & I).Value = Jornada
                                r.Cells(I).Style.BackColor = Color.FromArgb(ColorFondo)
                            End If
                        Else
                            dg.Rows(r.Cells(I).RowIndex).Cells("dgc" & mes & "C" & I).Value = Jornada
                            r.Cells(I).Style.BackColor = Color.FromArgb(ColorFondo)
                        End If
                    End If
                    ' Every selected day cell is deselected after it is handled, even an empty
                    ' one, so the next code click does not apply to it again.
                    r.Cells("dgc" & mes & "Dia" & I).Selected = False
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Clears the selected days in all twelve month grids.
    ''' </summary>
    Private Sub BorrarToolStripButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BorrarToolStripButton1.Click
        BorrarJornadas(DataGridView1, 1, sender, e)
        BorrarJornadas(DataGridView2, 2, sender, e)
        BorrarJornadas(DataGridView3, 3, sender, e)
        BorrarJornadas(DataGridView4, 4, sender, e)
        BorrarJornadas(DataGridView5, 5, sender, e)
        BorrarJornadas(DataGridView6, 6, sender, e)
        BorrarJornadas(DataGridView7, 7, sender, e)
        BorrarJornadas(DataGridView8, 8, sender, e)
        BorrarJornadas(DataGridView9, 9, sender, e)
        BorrarJornadas(DataGridView10, 10, sender, e)
        BorrarJornadas(DataGridView11, 11, sender, e)
        BorrarJornadas(DataGridView12, 12, sender, e)
    End Sub

    Private Sub BorrarJornadas(ByVal dg As DataGridView, ByVal mes As Short, ByVal sender As Object, ByVal e As System.EventArgs)
        For Each r As DataGridViewRow In dg.Rows
            For I As Integer = 0 To 6
                If r.Cells("dgc" & mes & "Dia" & I).Selected Then
                    If r.Cells("dgc" & mes & "Dia" & I).Value IsNot System.DBNull.Value Then
                        ' Unlike painting, deleting does not check stored records, so any selected
                        ' day loses its code and goes back to white.
                        dg.Rows(r.Cells(I).RowIndex).Cells("dgc" & mes & "C" & I).Value = System.DBNull.Value
                        r.Cells(I).Style.BackColor = Color.White
                    End If
                    r.Cells("dgc" & mes & "Dia" & I).Selected = False
                End If
            Next
        Next
    End Sub
#End Region

End Class
