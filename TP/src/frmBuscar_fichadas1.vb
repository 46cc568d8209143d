' A modal search dialog that gathers filter criteria and turns them into a SQL WHERE fragment over
' MOVIMIENTOS_FICHADAS and TABLA_LEGAJOS. The constructor fills three lookup combos, and each one
' starts on a blank "no filter" row. On Aceptar, the legajo and date boxes are validated first.
' Then each chosen criterion appends an " AND ..." fragment and is also copied into a shared
' BUSCAR_ variable, and Grabar is called. Finally the leading " AND " is stripped, cancelado is
' set False and the form closes, so the caller reads cancelado and WHERE after ShowDialog returns.
Imports System.Data.SqlClient
Imports DrabeTor.oConfiguracionLocal
Imports Melrilia_Datos_TP
Public Class frmBuscar_fichadas1
    ''' <summary>
    ''' Starts True, so closing the dialog any way other than a successful Aceptar reports a
    ''' cancellation; only cmdAceptar_Click sets it False.
    ''' </summary>
    Public cancelado As Boolean = True
    ''' <summary>
    ''' After a successful Aceptar this holds either conditions joined by AND with no leading AND,
    ''' or CONST_FILTRO_NULO when no criterion was chosen.
    ''' </summary>
    Public WHERE As String = ""

    Public Sub New()
        InitializeComponent()
        ' All three lookups follow the same pattern. After the fill, a new row with every column
        ' DBNull is added, and the sort by code puts that null row first. SelectedIndex 0 then
        ' selects it, and cmdAceptar_Click reads a DBNull SelectedValue as "no condition".
        Using c_tipos_registro_fichada As New SqlClient.SqlDataAdapter("SELECT * FROM TIPOS_REGISTRO_FICHADA", CADENA_CONEXION_SQLSERVER)
            Dim t_tipos_registro_fichada As New DataTable
            c_tipos_registro_fichada.Fill(t_tipos_registro_fichada)
            t_tipos_registro_fichada.Rows.Add(t_tipos_registro_fichada.NewRow)
            Dim b_tipos_registro_fichada As New BindingSource
            b_tipos_registro_fichada.DataSource = t_tipos_registro_fichada
            b_tipos_registro_fichada.Sort = "TIPO"
            txtTipo_registro.DisplayMember = "DESCRIPCION"
            txtTipo_registro.ValueMember = "TIPO"
            txtTipo_registro.DataSource = b_tipos_registro_fichada
            txtTipo_registro.SelectedIndex = 0
        End Using

        Using c_grupos As New SqlClient.SqlDataAdapter("SELECT * FROM TABLA_GRUPOS", CADENA_CONEXION_SQLSERVER)
            Dim t_grupos As New DataTable
            c_grupos.Fill(t_grupos)
            t_grupos.Rows.Add(t_grupos.NewRow)
            Dim b_grupos As New BindingSource
            b_grupos.DataSource = t_grupos
            b_grupos.Sort = "CODIGO"
            txtCodigo_grupo.DisplayMember = "DESCRIPCION"
            txtCodigo_grupo.ValueMember = "CODIGO"
            txtCodigo_grupo.DataSource = b_grupos
            txtCodigo_grupo.SelectedIndex = 0
        End Using

        Using c_relojes As New SqlClient.SqlDataAdapter("SELECT * FROM TABLA_RELOJES", CADENA_CONEXION_SQLSERVER)
            Dim t_relojes As New DataTable
            c_relojes.Fill(t_relojes)
            t_relojes.Rows.Add(t_relojes.NewRow)
            Dim b_relojes As New BindingSource
            b_relojes.DataSource = t_relojes
            b_relojes.Sort = "CODIGO"
            txtCodigo_reloj.DisplayMember = "DESCRIPCION"
            txtCodigo_reloj.ValueMember = "CODIGO"
            txtCodigo_reloj.DataSource = b_relojes
            txtCodigo_reloj.SelectedIndex = 0
        End Using


    End Sub

    ''' <summary>
    ''' F3 in the legajo box opens the same legajo search as the search button.
    ''' </summary>
    Private Sub txtNumero_cliente_KeyDown(sender As Object, e As KeyEventArgs) Handles txtLegajo.KeyDown
        If e.KeyCode = Keys.F3 Then
            cmdBuscar_legajo_Click(sender, e)
        End If
    End Sub

    Private Sub txtNumero_cliente_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtLegajo.KeyPress
        KeyPressed(e, Melrilia_Datos_TP.mTipos.KeyPressedEnum.ENTERO)
    End Sub

    Private Sub cmdAceptar_Click(sender As Object, e As EventArgs) Handles cmdAceptar.Click
        If txtLegajo.Text <> "" Then
            Dim legajo_numero As Long
            ' NumberStyles.None accepts digits only, so "-5", " 12" or "1.5" fail before the
            ' existence check is made. A blank box skips this check and adds no legajo condition.
            If Not Long.TryParse(txtLegajo.Text, Globalization.NumberStyles.None, Globalization.CultureInfo.InvariantCulture, legajo_numero) OrElse Not oTABLA_LEGAJOS.EXISTE(txtLegajo.Text) Then
                MessageBox.Show("Número de legajo inexistente.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtLegajo.Focus()
                Exit Sub
            End If
        End If

        Dim fecha As DateTime
        ' "  /  /" is the text of an empty date field, so only dates the user actually typed are
        ' validated.
        If txtFecha_desde.Text <> "  /  /" Then
            If Not DateTime.TryParse(txtFecha_desde.Text, fecha) Then
                MessageBox.Show("Fecha incorrecta.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtFecha_desde.Focus()
                Exit Sub
            End If
        End If


        If txtFecha_desde.Text <> "  /  /" Then
            If Not DateTime.TryParse(txtFecha_desde.Text, fecha) Then
                MessageBox.Show("Fecha incorrecta.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtFecha_desde.Focus()
                Exit Sub
            End If
        End If

        If txtFecha_hasta.Text <> "  /  /" Then
            If Not DateTime.TryParse(txtFecha_hasta.Text, fecha) Then
                MessageBox.Show("Fecha incorrecta.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtFecha_hasta.Focus()
                Exit Sub
            End If
        End If

        ' WHERE is rebuilt from scratch on every accept. Because each fragment begins with " AND
        ' ", the blocks can be appended in any order before the prefix is stripped below.
        WHERE = ""

        ' Each criterion is also stored in a BUSCAR_ variable, which gets an empty value ("",
        ' Nothing or Short.MinValue) when that criterion is unset.
        If txtLegajo.Text <> "" Then
            WHERE = WHERE & " AND MOVIMIENTOS_FICHADAS.LEGAJO = " & txtLegajo.Text
            BUSCAR_LEGAJO = txtLegajo.Text
        Else
            BUSCAR_LEGAJO = ""
        End If

        If IsDate(txtFecha_desde.Text) Then
            ' The yyyyMMdd literal does not depend on the server's date format settings. CONVERT
            ' to date drops the time, so the bounds compare whole days and a "hasta" date includes
            ' every punch on that day.
            WHERE = WHERE & " AND " & "CONVERT(date, MOVIMIENTOS_FICHADAS.FECHA_HORA) >= '" & DateTime.Parse(txtFecha_desde.Text).ToString("yyyyMMdd") & "'"
            BUSCAR_FECHA_DESDE = DateTime.Parse(txtFecha_desde.Text)
        Else
            BUSCAR_FECHA_DESDE = Nothing
        End If

        If IsDate(txtFecha_hasta.Text) Then
            WHERE = WHERE & " AND " & "CONVERT(date, MOVIMIENTOS_FICHADAS.FECHA_HORA) <= '" & DateTime.Parse(txtFecha_hasta.Text).ToString("yyyyMMdd") & "'"
            BUSCAR_FECHA_HASTA = DateTime.Parse(txtFecha_hasta.Text)
        Else
            BUSCAR_FECHA_HASTA = Nothing
        End If

        ' The blank row added in the constructor yields DBNull here, which means no type filter.
        If txtTipo_registro.SelectedValue IsNot DBNull.Value Then
            WHERE = WHERE & " AND MOVIMIENTOS_FICHADAS.TIPO_REGISTRO = " & txtTipo_registro.SelectedValue.ToString
            BUSCAR_TIPO_REGISTRO_FICHADA = txtTipo_registro.SelectedValue
        Else
            BUSCAR_TIPO_REGISTRO_FICHADA = Nothing
        End If

        If txtCodigo_grupo.SelectedValue IsNot DBNull.Value Then
            WHERE = WHERE & " AND TABLA_LEGAJOS.CODIGO_GRUPO = " & txtCodigo_grupo.SelectedValue.ToString
            BUSCAR_CODIGO_GRUPO = txtCodigo_grupo.SelectedValue.ToString
        Else
            BUSCAR_CODIGO_GRUPO = ""
        End If

        If txtCodigo_reloj.SelectedValue IsNot DBNull.Value Then
            WHERE = WHERE & " AND TABLA_LEGAJOS.CODIGO_RELOJ = " & txtCodigo_reloj.SelectedValue.ToString
            BUSCAR_CODIGO_RELOJ = txtCodigo_reloj.SelectedValue
        Else
            BUSCAR_CODIGO_RELOJ = Short.MinValue
        End If

        ' Only one or both boxes unchecked adds a clause; SQL evaluates AND before OR. With only
        ' Activo checked the clause is "(ACTIVO = 1 AND 1 = 1 OR ACTIVO = 0 AND 1 = 0)", which
        ' keeps active rows only. With neither checked, both branches are false and no row
        ' matches.
        If Not chkActivo.Checked Or Not chkAnulado.Checked Then
            WHERE = WHERE & " AND (MOVIMIENTOS_FICHADAS.ACTIVO = 1 AND 1 = " & IIf(chkActivo.Checked, "1", "0").ToString & " OR " &
                             "MOVIMIENTOS_FICHADAS.ACTIVO = 0 AND 1 = " & IIf(chkAnulado.Checked, "1", "0").ToString & ")"
        End If
        BUSCAR_REGISTRO_FICHADA_ACTIVO = chkActivo.Checked
        BUSCAR_REGISTRO_FICHADA_ANULADO = chkAnulado.Checked

        ' Grabar runs after every BUSCAR_ value has been assigned and before WHERE is finalised.
        Grabar()

        If WHERE <> "" Then
            ' This drops the five characters of the leading " AND ". For example, " AND
            ' TABLA_LEGAJOS.CODIGO_GRUPO = 4 AND ..." becomes "TABLA_LEGAJOS.CODIGO_GRUPO = 4 AND
            ' ...".
            WHERE = WHERE.Substring(5)
        Else
            WHERE = CONST_FILTRO_NULO
        End If

        cancelado = False
        ' Closing a modal dialog does not dispose it, so the caller can read cancelado and WHERE
        ' once the dialog returns.
        Me.Close()
    End Sub

    Private Sub cmdBuscar_legajo_Click(sender As Object, e As EventArgs) Handles cmdBuscar_legajo.Click
        Dim L_legajo As String
        L_legajo = mBuscar_legajo.BuscarLegajoFacil
        ' An empty result from the search leaves both the legajo box and the name label unchanged.
        If L_legajo <> "" Then
            txtLegajo.Text = L_legajo.ToString
            txtNombre_legajo.Text = oTABLA_LEGAJOS.SELECT_NOMBRE(L_legajo)
        End If
    End Sub

    Private Sub cmdCancelar_Click(sender As Object, e As EventArgs) Handles cmdCancelar.Click
        ' Set explicitly so the result reads as cancelled even after an Aceptar attempt that
        ' failed validation.
        cancelado = True
        Me.Close()
    End Sub

    Private Sub txtFecha_desde_KeyPress1(sender As Object, e As KeyPressEventArgs) Handles txtFecha_desde.KeyPress
        KeyPressed(e, Melrilia_Datos_TP.mTipos.KeyPressedEnum.ENTERO)
    End Sub

    Private Sub txtFecha_hasta_KeyPress1(sender As Object, e As KeyPressEventArgs) Handles txtFecha_hasta.KeyPress
        KeyPressed(e, Melrilia_Datos_TP.mTipos.KeyPressedEnum.ENTERO)
    End Sub

    Private Sub frmBuscar_fichadas1_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' F12 acts as Aceptar and takes the same validation path, so an invalid field still stops
        ' the accept and moves focus to it.
        If e.KeyCode = Keys.F12 Then
            cmdAceptar_Click(sender, e)
            Exit Sub
        End If
    End Sub

    Private Sub txtLegajo_LostFocus(sender As Object, e As EventArgs) Handles txtLegajo.LostFocus
        ' The name is cleared first, so a blank or unknown legajo shows no name instead of the one
        ' from the previous entry.
        txtNombre_legajo.Text = ""
        If oTABLA_LEGAJOS.EXISTE(txtLegajo.Text) Then
            txtNombre_legajo.Text = oTABLA_LEGAJOS.SELECT_NOMBRE(txtLegajo.Text)
        End If
    End Sub

    Private Sub txtTipo_registro_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTipo_registro.KeyPress
        ' The list combos use the DATO_LISTA key handling, while the legajo and date boxes use
        ' ENTERO.
        KeyPressed(e, Melrilia_Datos_TP.mTipos.KeyPressedEnum.DATO_LISTA)
    End Sub

    Private Sub txtCodigo_reloj_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodigo_reloj.KeyPress
        KeyPressed(e, Melrilia_Datos_TP.mTipos.KeyPressedEnum.DATO_LISTA)
    End Sub

    Private Sub txtTipo_forma_calculo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTipo_forma_calculo.KeyPress
        KeyPressed(e, Melrilia_Datos_TP.mTipos.KeyPressedEnum.DATO_LISTA)
    End Sub

End Class
