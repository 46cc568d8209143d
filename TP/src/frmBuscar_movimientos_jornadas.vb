' A modal filter dialog that checks an optional legajo number and an optional date range, then
' turns them into a SQL condition on MOVIMIENTOS_JORNADAS. cmdAceptar_Click validates the input,
' builds the clauses and closes the form. The caller then reads the public cancelado and where
' fields. F3 in the legajo box opens the legajo lookup, and F12 on the form runs the same accept
' path as the button.
Imports Melrilia_Datos_TP.Module1

Public Class frmBuscar_movimientos_jornadas

    ''' <summary>
    ''' Starts True, so any close other than a successful accept reads as cancelled.
    ''' </summary>
    Public cancelado As Boolean = True
    ''' <summary>
    ''' Holds the condition without a leading AND, or CONST_FILTRO_NULO when no field was filled.
    ''' </summary>
    Public where As String = ""


    Private Sub txtNumero_cliente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNumero_legajo.KeyDown
        If e.KeyCode = Keys.F3 Then
            ' Reuses the lookup button's handler, so F3 and the click behave the same way.
            Call cmdBuscar_legajo_Click(sender, e)
        End If
    End Sub
    Private Sub txtNumero_cliente_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNumero_legajo.KeyPress
        Call KeyPressed(e, Melrilia_Datos_TP.mTipos.KeyPressedEnum.numeros)
    End Sub
    Private Sub cmdAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAceptar.Click

        Dim legajo As Long
        ' An empty box means no legajo filter. Any other text must parse as a Long and exist in
        ' the legajo table. The parsed value in legajo is the one written into the clause later.
        If txtNumero_legajo.Text <> "" AndAlso (Not Long.TryParse(txtNumero_legajo.Text, legajo) OrElse Not Melrilia_Datos_TP.oTABLA_LEGAJOS.EXISTE(txtNumero_legajo.Text)) Then
            MessageBox.Show("Número de legajo inexistente.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtNumero_legajo.Focus()
            Exit Sub
        End If
        Dim fecha As DateTime
        ' "  /  /" is the text of an empty date box, so a blank date is skipped rather than
        ' rejected.
        If txtFecha_desde.Text <> "  /  /" AndAlso Not DateTime.TryParse(txtFecha_desde.Text, fecha) Then
            MessageBox.Show("Fecha incorrecta.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtFecha_desde.Focus()
            Exit Sub
        End If
        If txtFecha_desde.Text <> "  /  /" AndAlso Not DateTime.TryParse(txtFecha_desde.Text, fecha) Then
            MessageBox.Show("Fecha incorrecta.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtFecha_desde.Focus()
            Exit Sub
        End If
        Dim fechaA As DateTime
        If txtFecha_hasta.Text <> "  /  /" AndAlso Not DateTime.TryParse(txtFecha_hasta.Text, fechaA) Then
            MessageBox.Show("Fecha incorrecta.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtFecha_hasta.Focus()
            Exit Sub
        End If

        where = ""


        ' The date is written as a yyyyMMdd string, whose text order matches date order. The lower
        ' bound includes its own day.
        If IsDate(Me.txtFecha_desde.Text) Then
            where &= " AND MOVIMIENTOS_JORNADAS.FECHA >= '" & DateTime.Parse(Me.txtFecha_desde.Text).ToString("yyyyMMdd") & "'"
        End If

        ' The upper bound also includes its own day, so a range whose two ends are the same day
        ' selects only that day.
        If IsDate(Me.txtFecha_hasta.Text) Then
            where &= " AND MOVIMIENTOS_JORNADAS.FECHA <= '" & DateTime.Parse(Me.txtFecha_hasta.Text).ToString("yyyyMMdd") & "'"
        End If

        If Me.txtNumero_legajo.Text <> "" Then where &= " AND MOVIMIENTOS_JORNADAS.LEGAJO = " & legajo.ToString()

        If where <> "" Then
            ' Every clause starts with " AND ", so dropping five characters removes only the first
            ' one, e.g. " AND MOVIMIENTOS_JORNADAS.LEGAJO = 12" becomes "MOVIMIENTOS_JORNADAS.LEGAJO = 12".
            where = where.Substring(5)
        Else
            where = CONST_FILTRO_NULO
        End If

        cancelado = False
        ' Closing a modal dialog keeps the form alive, so the caller can still read cancelado and where.
        Me.Close()
    End Sub
    Private Sub cmdBuscar_legajo_Click(sender As Object, e As EventArgs) Handles cmdBuscar_legajo.Click
        ' An empty result means the lookup returned no legajo, and the fields stay unchanged.
        Dim resp As String = BuscarLegajoFacil()
        If resp <> "" Then
            Me.txtNumero_legajo.Text = resp.ToString()
            Me.txtNombre_legajo.Text = Melrilia_Datos_TP.oTABLA_LEGAJOS.SELECT_NOMBRE(resp)

            Me.txtNumero_legajo.Focus()
            ' Putting focus back on the number box and then sending TAB moves focus on to the next
            ' control.
            SendKeys.Send("{TAB}")
        End If
    End Sub


    Private Sub cmdCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancelar.Click
        cancelado = True
        Me.Close()
    End Sub
    Private Sub txtFecha_desde_KeyPress1(sender As Object, e As KeyPressEventArgs) Handles txtFecha_desde.KeyPress
        Call KeyPressed(e, Melrilia_Datos_TP.mTipos.KeyPressedEnum.numeros)
    End Sub
    Private Sub txtFecha_hasta_KeyPress1(sender As Object, e As KeyPressEventArgs) Handles txtFecha_hasta.KeyPress
        Call KeyPressed(e, Melrilia_Datos_TP.mTipos.KeyPressedEnum.numeros)
    End Sub
    Private Sub frmBuscar_movimientos_jornadas_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F12 Then
            Call cmdAceptar_Click(sender, e)
        End If
    End Sub
End Class
