''' <summary>
''' Lets the user tick or untick rows of a DataTable that must be assigned to
''' PARAMETRO_DATAROW_REGISTROS before the form loads. Loading adds a Boolean CHECKED column, ticks
''' every row, and binds the grid through a BindingSource sorted by NOMBRE. The toolbar buttons
''' rewrite CHECKED on the table's rows, and the grid shows the new values through the binding.
''' CANCELADO starts True and becomes False only through Accept, so closing the form any other way
''' counts as cancelled.
''' </summary>
Public Class frmMovimientos_fichadas_masivas_legajos
    Public CANCELADO As Boolean = True
    Public PARAMETRO_DATAROW_REGISTROS As DataTable

    Private Sub frmMovimientos_fichadas_masivas_legajos_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' Adding a column whose name already exists throws, so the table must not already have
        ' CHECKED.
        Me.PARAMETRO_DATAROW_REGISTROS.Columns.Add("CHECKED", GetType(Boolean))
        For Each dr As DataRow In Me.PARAMETRO_DATAROW_REGISTROS.Rows
            dr("CHECKED") = True
        Next
        Dim bs_padre As New BindingSource
        bs_padre.DataSource = Me.PARAMETRO_DATAROW_REGISTROS
        ' Sorting throws if the table has no NOMBRE column.
        bs_padre.Sort = "NOMBRE"
        Me.dg.AutoGenerateColumns = False
        Me.dg.DataSource = bs_padre

        Me.RegistrosToolStripStatusLabel.Text = ("REGISTROS : " + Me.dg.Rows.Count.ToString)

    End Sub

    Private Sub cmdAceptar_Click(sender As System.Object, e As System.EventArgs) Handles cmdAceptar.Click
        ' Commits a checkbox toggled in the current row, so the click reaches its DataRow before
        ' closing.
        If Me.dg.IsCurrentRowDirty Then
            Me.dg.EndEdit()
        End If
        Me.CANCELADO = False
        Me.Close()
    End Sub

    Private Sub cmdCancelar_Click(sender As System.Object, e As System.EventArgs) Handles cmdCancelar.Click
        Me.CANCELADO = True
        Me.Close()
    End Sub

    Private Sub dg_KeyDown(sender As Object, e As KeyEventArgs)

        If e.KeyCode = Keys.Enter Then
            ' Stops the grid's own Enter handling, which would move to the next row, so Enter only
            ' accepts.
            e.SuppressKeyPress = True
            cmdAceptar_Click(sender, e)
        End If

    End Sub

    Private Sub MarcarTodosToolStripButton_Click(sender As Object, e As EventArgs) Handles MarcarTodosToolStripButton.Click
        ' Finishing the pending cell edit first keeps it from overwriting the value this loop
        ' sets.
        If Me.dg.IsCurrentRowDirty Then
            Me.dg.EndEdit()
        End If
        For Each dr As DataRow In Me.PARAMETRO_DATAROW_REGISTROS.Rows
            dr("CHECKED") = True
        Next
    End Sub

    Private Sub SeleccionarNingunoToolStripButton_Click(sender As Object, e As EventArgs) Handles SeleccionarNingunoToolStripButton.Click
        If Me.dg.IsCurrentRowDirty Then
            Me.dg.EndEdit()
        End If
        For Each dr As DataRow In Me.PARAMETRO_DATAROW_REGISTROS.Rows
            dr("CHECKED") = False
        Next
    End Sub

    Private Sub InvertirToolStripButton1_Click(sender As Object, e As EventArgs) Handles InvertirToolStripButton1.Click
        If Me.dg.IsCurrentRowDirty Then
            Me.dg.EndEdit()
        End If
        For Each dr As DataRow In Me.PARAMETRO_DATAROW_REGISTROS.Rows
            dr("CHECKED") = Not CBool(dr("CHECKED"))
        Next
    End Sub
End Class
