''' <summary>
''' Shows a pre-filled report dataset as two master-detail views, swapped by the toolbar buttons: a
''' summary sorted by name with each person's workdays below, and people with punch exceptions with
''' their punches below. The caller must assign dsINFORME_EMPRESA before the form loads, because
''' Load binds to it at once. Entering a master row rebuilds the detail binding and refreshes the
''' row-count labels. Escape closes the form.
''' </summary>
Public Class frmListados_movimientos_informe_control_pantalla

    Public dsINFORME_EMPRESA As DataSetLISTADOS_INFORME_CONTROL

    Private Sub frmListados_movimientos_informe_control_pantalla_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            'La tecla esc (escape) cierra ventana
            Me.Close()
        End If

    End Sub

    Private Sub frmListados_movimientos_informe_control_pantalla_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The grids keep only their designer-defined columns, which are matched to dataset fields.
        dg1.AutoGenerateColumns = False
        dg2.AutoGenerateColumns = False

        Dim BS As New BindingSource

        BS.DataSource = dsINFORME_EMPRESA.RESUMEN
        BS.Sort = "NOMBRE"

        dg1.DataSource = BS

        ' The count is read right after binding, so it covers every RESUMEN row.
        Me.Registros1ToolStripStatusLabel3.Text = "REGISTROS: " & dg1.Rows.Count.ToString

    End Sub

    Private Sub dg1_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg1.RowEnter

        ' The detail grid is cleared first, so with no valid row it stays empty and its label
        ' shows 0.
        dg2.DataSource = Nothing

        If dg1.CurrentRow IsNot Nothing AndAlso e.RowIndex <= dg1.Rows.Count - 1 Then

            ' Rows are matched by the entered row's legajo as text and ordered by FECHA, then
            ' bound as an array of rows.
            Dim DR() As DataRow = dsINFORME_EMPRESA.JORNADAS.Select("LEGAJO = '" & dg1.Rows(e.RowIndex).Cells("dgcLegajo").Value.ToString & "'", "FECHA")

            Dim BS As New BindingSource

            BS.DataSource = DR

            dg2.DataSource = BS

        End If


        Me.Registros2ToolStripStatusLabel4.Text = "REGISTROS: " & dg2.Rows.Count.ToString

    End Sub

    Private Sub InformeHorasToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InformeHorasToolStripButton1.Click
        Me.TiemposPresentismosPanel1.Visible = True
        Me.ExcepcionesFichadasPanel2.Visible = False
    End Sub

    Private Sub ExcepcionesFichadasToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExcepcionesFichadasToolStripButton1.Click
        Me.TiemposPresentismosPanel1.Visible = False
        Me.ExcepcionesFichadasPanel2.Visible = True

        ' The exception grids are bound again on every click of this button.
        dg3.AutoGenerateColumns = False
        dg4.AutoGenerateColumns = False

        Dim BS As New BindingSource

        BS.DataSource = dsINFORME_EMPRESA.EXEPCIONES_FICHADAS_LEGAJOS
        BS.Sort = "NOMBRE"

        dg3.DataSource = BS
        Me.Registros3ToolStripStatusLabel5.Text = "REGISTROS: " & dg3.Rows.Count.ToString

    End Sub

    Private Sub dg3_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg3.RowEnter

        dg4.DataSource = Nothing


        If dg3.CurrentRow IsNot Nothing AndAlso e.RowIndex <= dg3.Rows.Count - 1 Then

            Dim BS As New BindingSource

            BS.DataSource = dsINFORME_EMPRESA.EXEPCIONES_FICHADAS_FICHADAS
            ' Here the filter sits on a BindingSource over the whole table, not on a Select
            ' result.
            BS.Filter = "LEGAJO = '" & dg3.Rows(e.RowIndex).Cells("dgc3Legajo").Value.ToString & "'"
            BS.Sort = "FECHA_HORA"

            dg4.DataSource = BS

        End If


        Me.Registros4ToolStripStatusLabel2.Text = "REGISTROS: " & dg4.Rows.Count.ToString

    End Sub
End Class
