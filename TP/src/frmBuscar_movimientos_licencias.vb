' Search dialog that collects an optional legajo and two optional date ranges, one on when a
' license movement starts and one on when it ends, and turns them into a SQL filter on
' MOVIMIENTOS_LICENCIAS. Each date picker copies its choice into a paired text box, and only those
' text boxes are read when filtering. Accept first validates every filled date box, then builds
' CADENA_WHERE and clears CANCELADO before closing. A caller should read CADENA_WHERE only after
' the form closes with CANCELADO False.
Imports Melrilia_Datos_TP

Public Class frmBuscar_movimientos_licencias

    ''' <summary>
    ''' Starts True, so closing the window any way other than Accept counts as a cancel.
    ''' </summary>
    Public CANCELADO As Boolean = True
    ''' <summary>
    ''' Holds CONST_FILTRO_NULO until Accept runs, and again when Accept finds no criteria.
    ''' </summary>
    Public CADENA_WHERE As String = CONST_FILTRO_NULO

    Private Sub dtpDesde_desde_CloseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpDesde_desde.CloseUp

        ' Writes the chosen value as dd/MM/yyyy, the same layout the Accept checks parse back.
        Me.txtFecha_desde_desde.Text = Format(Me.dtpDesde_desde.Value, "dd/MM/yyyy")

    End Sub

    Private Sub dtpDesde_hasta_CloseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpDesde_hasta.CloseUp

        Me.txtFecha_desde_hasta.Text = Format(Me.dtpDesde_hasta.Value, "dd/MM/yyyy")

    End Sub

    Private Sub txtFecha_desde_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFecha_desde_desde.KeyPress

        KeyPressed(e, KeyPressedEnum.FECHA)

    End Sub

    Private Sub txtFecha_hasta_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFecha_desde_hasta.KeyPress

        KeyPressed(e, KeyPressedEnum.FECHA)

    End Sub

    Private Sub dtpHasta_desde_CloseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpHasta_desde.CloseUp

        Me.txtFecha_hasta_desde.Text = Format(Me.dtpHasta_desde.Value, "dd/MM/yyyy")

    End Sub

    Private Sub dtpHasta_hasta_CloseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpHasta_hasta.CloseUp

        Me.txtFecha_hasta_hasta.Text = Format(Me.dtpHasta_hasta.Value, "dd/MM/yyyy")

    End Sub

    Private Sub cmdBuscarLegajo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBuscarLegajo.Click

        ' An empty result means no legajo was chosen, so the current text is kept.
        Dim legajo As String = BuscarLegajo(True, False)

        If legajo <> "" Then
            Me.txtLegajo.Text = legajo
            Me.txtLegajo.Focus()
            ' Tabbing out of txtLegajo fires its LostFocus handler, which fills txtNombre for the
            ' chosen legajo.
            SendKeys.Send("{TAB}")
        End If

    End Sub

    Private Sub txtLegajo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLegajo.KeyPress

        KeyPressed(e, KeyPressedEnum.FECHA)

    End Sub

    Private Sub txtLegajo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLegajo.LostFocus

        ' Clears the name when the text matches no legajo, so a stale name from an earlier entry
        ' never stays.
        If oTABLA_LEGAJOS.EXISTE(Me.txtLegajo.Text) = False Then
            Me.txtNombre.Text = ""
        Else
            Me.txtNombre.Text = oTABLA_LEGAJOS.SELECT_NOMBRE(Me.txtLegajo.Text)
        End If

    End Sub

    Private Sub cmdAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAceptar.Click

        ' The text "  /  /" is treated as a blank date field and skips validation. Each check
        ' stops at the first bad date and focuses that box.
        If Me.txtFecha_desde_desde.Text <> "  /  /" Then
            Dim fecha As Date
            If Date.TryParse(Me.txtFecha_desde_desde.Text, fecha) = False Then
                MessageBox.Show("Fecha incorrecta.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.txtFecha_desde_desde.Focus()
                Return
            End If
        End If

        If Me.txtFecha_desde_hasta.Text <> "  /  /" Then
            Dim fecha As Date
            If Date.TryParse(Me.txtFecha_desde_hasta.Text, fecha) = False Then
                MessageBox.Show("Fecha incorrecta.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.txtFecha_desde_hasta.Focus()
                Return
            End If
        End If

        If Me.txtFecha_hasta_desde.Text <> "  /  /" Then
            Dim fecha As Date
            If Date.TryParse(Me.txtFecha_hasta_desde.Text, fecha) = False Then
                MessageBox.Show("Fecha incorrecta.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.txtFecha_hasta_desde.Focus()
                Return
            End If
        End If

        If Me.txtFecha_hasta_hasta.Text <> "  /  /" Then
            Dim fecha As Date
            If Date.TryParse(Me.txtFecha_hasta_hasta.Text, fecha) = False Then
                MessageBox.Show("Fecha incorrecta.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.txtFecha_hasta_hasta.Focus()
                Return
            End If
        End If

        ' This runs only when every filled date has parsed, so the Date.Parse calls below cannot
        ' fail.
        CADENA_WHERE = ""

        If Me.txtLegajo.Text <> "" Then
            ' Doubling single quotes keeps the typed legajo inside the SQL string literal.
            CADENA_WHERE += " AND MOVIMIENTOS_LICENCIAS.LEGAJO = '" & Me.txtLegajo.Text.Replace("'", "''") & "'"
        End If

        If Me.txtFecha_desde_desde.Text <> "  /  /" Then
            ' The CAST drops any time part, so the bounds compare whole days. Dates are sent as
            ' yyyyMMdd text.
            CADENA_WHERE += " AND CAST(MOVIMIENTOS_LICENCIAS.FECHA_COMIENZA AS DATE) >= '" & Format(Date.Parse(Me.txtFecha_desde_desde.Text), "yyyyMMdd") & "'"
        End If

        If Me.txtFecha_desde_hasta.Text <> "  /  /" Then
            CADENA_WHERE += " AND CAST(MOVIMIENTOS_LICENCIAS.FECHA_COMIENZA AS DATE) <= '" & Format(Date.Parse(Me.txtFecha_desde_hasta.Text), "yyyyMMdd") & "'"
        End If

        If Me.txtFecha_hasta_desde.Text <> "  /  /" Then
            CADENA_WHERE += " AND CAST(MOVIMIENTOS_LICENCIAS.FECHA_TERMINA AS DATE) >= '" & Format(Date.Parse(Me.txtFecha_hasta_desde.Text), "yyyyMMdd") & "'"
        End If

        If Me.txtFecha_hasta_hasta.Text <> "  /  /" Then
            CADENA_WHERE += " AND CAST(MOVIMIENTOS_LICENCIAS.FECHA_TERMINA AS DATE) <= '" & Format(Date.Parse(Me.txtFecha_hasta_hasta.Text), "yyyyMMdd") & "'"
        End If

        ' Every clause begins with " AND ", which is 5 characters. Substring(5) strips the first
        ' one, so " AND A = '1' AND B = '2'" becomes "A = '1' AND B = '2'".
        If CADENA_WHERE <> "" Then
            CADENA_WHERE = CADENA_WHERE.Substring(5)
        Else
            CADENA_WHERE = CONST_FILTRO_NULO
        End If

        CANCELADO = False
        Me.Close()

    End Sub

    Private Sub cmdCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancelar.Click

        CANCELADO = True
        Me.Close()

    End Sub

    Private Sub txtFecha_hasta_desde_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFecha_hasta_desde.KeyPress

        KeyPressed(e, KeyPressedEnum.FECHA)

    End Sub

    Private Sub txtFecha_hasta_hasta_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFecha_hasta_hasta.KeyPress

        KeyPressed(e, KeyPressedEnum.FECHA)

    End Sub
End Class
