' A dialog that collects a date range and a schedule code. Each date picker copies its value into
' a text box on close-up, a search button or a typed code fills the schedule description, and the
' save button checks that both date boxes parse before closing. The caller reads CANCELADO to
' learn whether the dialog was confirmed.
Imports Melrilia_Datos_TP.mTipos

Public Class frmArchivos_legajos_calendario_generar

    ''' <summary>
    ''' Starts True, so closing the window any way other than a successful save reports a cancel;
    ''' only cmdGrabar_Click sets it to False.
    ''' </summary>
    Public CANCELADO As Boolean = True

    '-----------------------------------------------------------------------------------
    Private Sub dtpHasta_CloseUp(ByVal sender As Object, ByVal e As EventArgs) Handles dtpHasta.CloseUp

        ' The text box, not the picker, is what cmdGrabar_Click parses, so later typing in the box
        ' overrides the picked value.
        txtFecha_hasta.Text = Format(dtpHasta.Value, "dd/MM/yyyy")

    End Sub

    '-----------------------------------------------------------------------------------
    Private Sub dtpDesde_CloseUp(ByVal sender As Object, ByVal e As EventArgs) Handles dtpDesde.CloseUp

        txtFecha_desde.Text = Format(dtpDesde.Value, "dd/MM/yyyy")

    End Sub

    '-----------------------------------------------------------------------------------
    Private Sub txtFecha_desde_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFecha_desde.KeyPress

        ' Both date boxes use the same FECHA key mode, so they accept the same keys.
        KeyPressed(e, KeyPressedEnum.FECHA)

    End Sub

    '-----------------------------------------------------------------------------------
    Private Sub txtFecha_hasta_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFecha_hasta.KeyPress

        KeyPressed(e, KeyPressedEnum.FECHA)

    End Sub

    '-----------------------------------------------------------------------------------
    Private Sub cmdGrabar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGrabar.Click

        Dim oFecha_desde As Date

        ' Date.TryParse reads the text with the current culture, so the dd/MM/yyyy text written on
        ' close-up parses back as intended only where that culture reads the day first.
        If Not Date.TryParse(txtFecha_desde.Text, oFecha_desde) Then
            Call MostrarError("Fecha inválida.", "", "")
            txtFecha_desde.Focus()
            Exit Sub
        End If

        Dim oFecha_hasta As Date

        If Not Date.TryParse(txtFecha_hasta.Text, oFecha_hasta) Then
            Call MostrarError("Fecha inválida.", "", "")
            txtFecha_hasta.Focus()
            Exit Sub
        End If

        ' Reached only when both boxes parsed; on either failure the flag keeps its earlier value
        ' and focus returns to the bad box.
        CANCELADO = False
        ' Closing a modal dialog does not dispose it, so the caller can still read the dates,
        ' weekdays and code after the dialog returns.
        Me.Close()

    End Sub

    '-----------------------------------------------------------------------------------
    Private Sub cmdCancelar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdCancelar.Click

        CANCELADO = True
        Me.Close()

    End Sub

    '-----------------------------------------------------------------------------------
    Private Sub cmdBuscarCodigoHorario_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdBuscarCodigoHorario.Click

        Dim oCodigo_horario As Short

        ' A result of zero leaves both the code and the description unchanged.
        oCodigo_horario = oBuscarTablaHorarios.Buscar()

        If oCodigo_horario <> 0 Then
            txtCodigo_horario.Text = oCodigo_horario.ToString
            txtDescripcion_horario.Text = Melrilia_Datos_TP.oTABLA_HORARIOS.DESCRIPCION(oCodigo_horario)
        End If

    End Sub

    '-----------------------------------------------------------------------------------
    Private Sub txtCodigo_horario_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtCodigo_horario.GotFocus

        Call txtCodigo_horario.SelectAll()

    End Sub

    '-----------------------------------------------------------------------------------
    Private Sub txtCodigo_horario_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtCodigo_horario.LostFocus

        Dim oCodigo As Short

        ' Empty text, non-digits and values above Short's range (such as 40000, past 32767) all
        ' fail here; the description is cleared but the code text is left as typed.
        If Not Short.TryParse(txtCodigo_horario.Text, oCodigo) Then

            txtDescripcion_horario.Text = ""

        Else

            txtDescripcion_horario.Text = Melrilia_Datos_TP.oTABLA_HORARIOS.DESCRIPCION(oCodigo)

        End If

    End Sub

    '-----------------------------------------------------------------------------------
    Private Sub txtCodigo_horario_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCodigo_horario.KeyPress

        ' Digits and control keys such as Backspace pass to KeyPressed; every other key is
        ' swallowed first. Pasted text skips this filter, which is why LostFocus parses again.
        e.Handled = Not Char.IsDigit(e.KeyChar) AndAlso Not Char.IsControl(e.KeyChar)
        If Not e.Handled Then KeyPressed(e, KeyPressedEnum.KEY_NUMEROS_ENTEROS)

    End Sub

    '-----------------------------------------------------------------------------------
    Private Sub txtFecha_desde_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtFecha_desde.GotFocus

        ' Selecting all on focus lets a new typed date replace the old one instead of appending to
        ' it.
        Call txtFecha_desde.SelectAll()

    End Sub

    '-----------------------------------------------------------------------------------
    Private Sub txtFecha_hasta_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtFecha_hasta.GotFocus

        Call txtFecha_hasta.SelectAll()

    End Sub

    '-----------------------------------------------------------------------------------
    Private Sub txtTipos_horario_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

        KeyPressed(e, KeyPressedEnum.Alfanumerico)

    End Sub

End Class
