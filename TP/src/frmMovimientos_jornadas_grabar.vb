' A dialog that collects one work-day entry for a legajo: the legajo, a date, four hour quantities
' and free text. Accepting checks that the legajo exists in oTABLA_LEGAJOS and that the date and
' hour boxes parse, stopping at the first bad field. Only when every check passes does it clear
' CANCELADO and close. Key handlers pass typed characters through KeyPressed, GotFocus handlers
' select the whole text, and leaving the legajo box loads the matching name.
Imports Melrilia_Datos_TP
Imports Melrilia_Datos_TP.mTipos

Public Class frmMovimientos_jornadas_grabar
    ''' <summary>
    ''' Starts True, so closing by Cancel or the window's close box both report cancellation; only a
    ''' fully validated Accept sets it False.
    ''' </summary>
    Public CANCELADO As Boolean = True

    Private Sub cmdGrabar_Click(sender As System.Object, e As System.EventArgs) Handles cmdAceptar.Click
        'Verificar  contenidos
        If oTABLA_LEGAJOS.EXISTE(txtLegajo.Text) = False Then
            MessageBox.Show("Legajo inexistente.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtLegajo.Focus()
            Exit Sub
        End If
        'Este control previene incongruencias en la fecha
        Dim cfecha As Date
        ' Only validity is tested; cfecha is not kept, and parsing follows the current culture's
        ' date format.
        If Date.TryParse(txtFecha.Text, cfecha) = False Then
            MessageBox.Show("Fecha inválida.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtFecha.Focus()
            Exit Sub
        End If
        ' decValue is scratch space shared by the four hour checks, and the parsed numbers are
        ' discarded. An empty box fails to parse, so a zero must be typed as 0 rather than left
        ' blank.
        Dim decValue As Decimal
        If Decimal.TryParse(txtHoras_normales.Text, decValue) = False Then
            MessageBox.Show("Cantidad inválida.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtHoras_normales.Focus()
            Exit Sub
        End If
        If Decimal.TryParse(txtHoras_simples.Text, decValue) = False Then
            MessageBox.Show("Cantidad inválida.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtHoras_simples.Focus()
            Exit Sub
        End If
        If Decimal.TryParse(txtHoras_50.Text, decValue) = False Then
            MessageBox.Show("Cantidad inválida.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtHoras_50.Focus()
            Exit Sub
        End If
        If Decimal.TryParse(txtHoras_100.Text, decValue) = False Then
            MessageBox.Show("Cantidad inválida.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtHoras_100.Focus()
            Exit Sub
        End If

        ' Reached only after all five checks pass; nothing is saved here.
        CANCELADO = False
        ' A modal dialog is not disposed by Close, so the caller can still read CANCELADO and the entered fields.
        Me.Close()
    End Sub

    Private Sub cmdCancelar_Click(sender As System.Object, e As System.EventArgs) Handles cmdCancelar.Click
        CANCELADO = True
        Me.Close()
    End Sub

    Private Sub txtHoras_minimas_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        KeyPressed(e, KeyPressedEnum.Type_Numeros)
    End Sub

    ''' <summary>
    ''' Selecting all on focus lets a new value overwrite the old one instead of being appended; the
    ''' other GotFocus handlers do the same for their boxes.
    ''' </summary>
    Private Sub txtHoras_100_GotFocus(sender As System.Object, e As System.EventArgs) Handles txtHoras_100.GotFocus
        txtHoras_100.SelectAll()
    End Sub


    Private Sub txtHoras_100_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtHoras_100.KeyPress
        KeyPressed(e, KeyPressedEnum.Type_Numeros)
    End Sub

    Private Sub txtHoras_50_GotFocus(sender As System.Object, e As System.EventArgs) Handles txtHoras_50.GotFocus
        txtHoras_50.SelectAll()
    End Sub

    Private Sub txtHoras_50_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtHoras_50.KeyPress
        KeyPressed(e, KeyPressedEnum.Type_Numeros)
    End Sub

    Private Sub txtHoras_normales_GotFocus(sender As System.Object, e As System.EventArgs) Handles txtHoras_normales.GotFocus
        txtHoras_normales.SelectAll()
    End Sub

    Private Sub txtHoras_normales_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtHoras_normales.KeyPress
        KeyPressed(e, KeyPressedEnum.Type_Numeros)
    End Sub

    Private Sub txtHoras_simples_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtHoras_simples.KeyPress
        KeyPressed(e, KeyPressedEnum.Type_Numeros)
    End Sub

    Private Sub txtHoras_simples_GotFocus(sender As System.Object, e As System.EventArgs) Handles txtHoras_simples.GotFocus
        txtHoras_simples.SelectAll()
    End Sub


    ''' <summary>
    ''' Free-text boxes use the letters filter, while the hour and date boxes use the numeric one.
    ''' </summary>
    Private Sub txtDescripcion_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtDescripcion.KeyPress
        KeyPressed(e, KeyPressedEnum.Type_Letras)
    End Sub

    Private Sub txtHoras_feriados_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs)
        KeyPressed(e, KeyPressedEnum.Type_Numeros)
    End Sub

    Private Sub cmdBuscarLegajo_Click(sender As System.Object, e As System.EventArgs) Handles cmdBuscarLegajo.Click
        Dim legajo As String
        legajo = mBuscar_legajo.BuscarLegajoFacil()
        ' An empty result is treated as no selection, and the legajo box keeps its current text.
        If legajo <> "" Then

            txtLegajo.Text = legajo
            txtLegajo.Focus()
            ' Tabbing away from the legajo box fires txtLegajo_LostFocus, which fills txtNombre
            ' for the chosen legajo.
            SendKeys.Send("{TAB}")

        End If
    End Sub

    Private Sub txtLegajo_GotFocus(sender As System.Object, e As System.EventArgs) Handles txtLegajo.GotFocus
        txtLegajo.SelectAll()
    End Sub

    Private Sub txtLegajo_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtLegajo.KeyPress
        KeyPressed(e, KeyPressedEnum.Type_Legajo)
    End Sub

    Private Sub txtLegajo_LostFocus(sender As System.Object, e As System.EventArgs) Handles txtLegajo.LostFocus
        ' Cleared first so that an unknown legajo leaves the name blank rather than showing the
        ' previous one.
        txtNombre.Text = ""
        If oTABLA_LEGAJOS.EXISTE(txtLegajo.Text) = True Then
            txtNombre.Text = oTABLA_LEGAJOS.SELECT_NOMBRE(txtLegajo.Text)
        End If
    End Sub

    Private Sub txtFecha_GotFocus(sender As System.Object, e As System.EventArgs) Handles txtFecha.GotFocus
        txtFecha.SelectAll()
    End Sub

    ''' <summary>
    ''' The date box uses the same numeric filter as the hour boxes, so what can be typed here
    ''' depends on what KeyPressed allows for Type_Numeros.
    ''' </summary>
    Private Sub txtFecha_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtFecha.KeyPress
        KeyPressed(e, KeyPressedEnum.Type_Numeros)
    End Sub

    Private Sub txtComentarios_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtObservaciones.KeyPress
        KeyPressed(e, KeyPressedEnum.Type_Letras)
    End Sub

End Class
