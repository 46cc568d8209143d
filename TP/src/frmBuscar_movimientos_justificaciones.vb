' A search dialog collects optional filters for justification movements (employee file number,
' justification type and a date range) and turns them into a SQL WHERE fragment without the WHERE
' keyword. The constructor fills the type combo from TIPOS_JUSTIFICACION. Accept validates the
' dates, joins each filled criterion with AND and closes. The caller reads CANCELADO and
' CADENA_WHERE afterwards.
Imports Melrilia_Datos_TP

Public Class frmBuscar_movimientos_justificaciones

    ''' <summary>
    ''' Starts as True, so closing the window any way other than Accept reports a cancel.
    ''' </summary>
    Public CANCELADO As Boolean = True
    ''' <summary>
    ''' Holds CONST_FILTRO_NULO until Accept builds a filter, and again when Accept finds no
    ''' criteria.
    ''' </summary>
    Public CADENA_WHERE As String = CONST_FILTRO_NULO

    Private Sub dtpFecha_desde_CloseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpFecha_desde.CloseUp
        txtFecha_desde.Text = Format(dtpFecha_desde.Value, "dd/MM/yyyy")
    End Sub
    Private Sub dtpFecha_hasta_CloseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpFecha_hasta.CloseUp
        txtFecha_hasta.Text = Format(dtpFecha_hasta.Value, "dd/MM/yyyy")
    End Sub
    Private Sub txtFecha_desde_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFecha_desde.KeyPress
        KeyPressed(e, KeyPressedEnum.DateEnum)
    End Sub
    Private Sub txtFecha_hasta_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFecha_hasta.KeyPress
        KeyPressed(e, KeyPressedEnum.DateEnum)
    End Sub
    Private Sub cmdBuscarLegajo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBuscarLegajo.Click

        ' An empty result means the lookup was abandoned, so the current file number is kept.
        Dim LegajoTemp As String = BuscarLegajo(True, False)
        If LegajoTemp = "" Then Exit Sub

        txtLegajo.Text = LegajoTemp
        txtLegajo.Focus()
        ' Moving focus away from txtLegajo raises its LostFocus, which fills txtNombre for the
        ' chosen file number.
        SendKeys.Send("{TAB}")

    End Sub
    Private Sub txtLegajo_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLegajo.KeyPress
        KeyPressed(e, KeyPressedEnum.DateEnum)
    End Sub
    Private Sub txtLegajo_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLegajo.LostFocus

        ' Runs on every focus loss, including when the file number is empty.
        txtNombre.Text = oTABLA_LEGAJOS.SELECT_NOMBRE(txtLegajo.Text)

    End Sub
    Private Sub cmdAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAceptar.Click

        Dim FechaDesde As Date
        Dim FechaHasta As Date

        ' A field still showing the blank pattern "  /  /" means no lower bound. TryParse uses the
        ' current culture.
        If Not txtFecha_desde.Text = "  /  /" Then
            If Not Date.TryParse(txtFecha_desde.Text, FechaDesde) Then
                MessageBox.Show("Fecha incorrecta.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtFecha_desde.Focus()
                Exit Sub
            End If
        End If
        If Not txtFecha_hasta.Text = "  /  /" Then
            If Not Date.TryParse(txtFecha_hasta.Text, FechaHasta) Then
                MessageBox.Show("Fecha incorrecta.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtFecha_hasta.Focus()
                Exit Sub
            End If
        End If

        CADENA_WHERE = ""

        ' Doubling single quotes keeps the typed value inside the SQL string literal.
        If txtLegajo.Text <> "" Then CADENA_WHERE = CADENA_WHERE & " AND" & _
                                                " MOVIMIENTOS_JUSTIFICACIONES.LEGAJO = '" & txtLegajo.Text.Replace("'", "''") & "'"

        ' The blank row added in the constructor has a DBNull TIPO, so choosing it adds no type
        ' filter. Any other value is inserted without quotes.
        If Not txtTipo.SelectedValue Is DBNull.Value Then
            CADENA_WHERE = CADENA_WHERE & " AND" & _
                                            " MOVIMIENTOS_JUSTIFICACIONES.TIPO = " & txtTipo.SelectedValue.ToString
        End If

        If Not txtFecha_desde.Text = "  /  /" Then
            ' yyyyMMdd gives a literal whose meaning does not depend on the server's date
            ' settings. Casting FECHA to DATE drops its time, so both bounds include the whole
            ' day.
            CADENA_WHERE = CADENA_WHERE & " AND" & _
                                            " CAST(MOVIMIENTOS_JUSTIFICACIONES.FECHA AS DATE) >= '" & Format(FechaDesde, "yyyyMMdd") & "'"
        End If
        If Not txtFecha_hasta.Text = "  /  /" Then
            CADENA_WHERE = CADENA_WHERE & " AND" & _
                                            " CAST(MOVIMIENTOS_JUSTIFICACIONES.FECHA AS DATE) <= '" & Format(FechaHasta, "yyyyMMdd") & "'"
        End If

        If Not CADENA_WHERE = "" Then
            ' Each criterion starts with " AND ", so five characters are cut. For example, " AND X
            ' = '5'" becomes "X = '5'".
            CADENA_WHERE = CADENA_WHERE.Substring(5)
        Else
            CADENA_WHERE = CONST_FILTRO_NULO
        End If

        CANCELADO = False
        ' A modal dialog is not disposed by Close, so the instance and its public fields remain available.
        Me.Close()

    End Sub
    Private Sub cmdCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancelar.Click
        CANCELADO = True
        Me.Close()
    End Sub
    Private Sub txtFecha_hasta_desde_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        KeyPressed(e, KeyPressedEnum.DateEnum)
    End Sub
    Private Sub txtFecha_hasta_hasta_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        KeyPressed(e, KeyPressedEnum.DateEnum)
    End Sub
    Public Sub New()

        InitializeComponent()

        'Carga de los tipos de justificaciones
        Using oDA As New SqlClient.SqlDataAdapter("SELECT * FROM TIPOS_JUSTIFICACION", CADENA_CONEXION_SQLSERVER)
            ' The table is filled inside Using, but the DataTable and BindingSource outlive the
            ' adapter.
            Dim oDT As New DataTable
            oDA.Fill(oDT)
            ' The extra empty row is the "no type" choice. Its TIPO is null and sorts first, so
            ' SelectedIndex 0 selects it.
            oDT.Rows.Add(oDT.NewRow)

            Dim oBS As New BindingSource
            oBS.DataSource = oDT
            oBS.Sort = "TIPO"

            With txtTipo
                .DataSource = oBS
                .DisplayMember = "DESCRIPCION"
                .ValueMember = "TIPO"
                .SelectedIndex = 0
            End With
        End Using

    End Sub

    ''' <summary>
    ''' Key handling goes through the shared KeyPressed helper with AllEnum.
    ''' </summary>
    Private Sub txtTipo_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTipo.KeyPress
        KeyPressed(e, KeyPressedEnum.AllEnum)
    End Sub
End Class
