' Fills a legajo edit form, checks what was entered and hands the result back to the caller
' without writing to the database. The constructor binds six combo boxes to lookup tables. Load
' then fills the controls from TABLA_LEGAJOS when PARAMETRO_LEGAJO is set. cmdGrabar_Click
' validates the fields and closes with CANCELADO = False, so the caller knows to read the values
' still held in the controls. The caller must set PARAMETRO_LEGAJO before the form loads, because
' edit mode is only detected in Load.
Imports System.Data.SqlClient

Imports Melrilia_Datos_TP
Imports Melrilia_Datos_TP.mTipos

Public Class frmArchivos_tabla_legajos_grabar

    ''' <summary>
    ''' PARAMETRO_LEGAJO left as Nothing means a new legajo, and a value means editing that one.
    ''' CANCELADO starts True, so closing the form any way other than a successful save counts as a
    ''' cancel.
    ''' </summary>
    Public PARAMETRO_LEGAJO As String = Nothing, CANCELADO As Boolean = True

    Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        Using adaptador As New SqlClient.SqlDataAdapter("SELECT * FROM TIPOS_SEXO", CADENA_CONEXION_SQLSERVER)
            Dim tablaORIGEN As New DataTable
            adaptador.Fill(tablaORIGEN)
            ' Adds a row whose columns are all DBNull. Choosing that blank entry is what the
            ' DBNull checks in cmdGrabar_Click reject as "nothing selected".
            tablaORIGEN.Rows.Add(tablaORIGEN.NewRow)
            Dim fuenteDeDatos As New BindingSource
            fuenteDeDatos.DataSource = tablaORIGEN
            ' Sorting goes through the BindingSource's view, so the DataTable keeps its fill
            ' order. The sort column differs per list: TIPO here, DESCRIPCION for groups, CODIGO
            ' for areas, clocks and agreements.
            fuenteDeDatos.Sort = "TIPO"

            txtTipo_sexo.DataSource = fuenteDeDatos
            txtTipo_sexo.ValueMember = "TIPO"
            txtTipo_sexo.DisplayMember = "DESCRIPCION"
        End Using

        Using adaptador As New SqlClient.SqlDataAdapter("SELECT CODIGO, DESCRIPCION FROM TABLA_GRUPOS", CADENA_CONEXION_SQLSERVER)
            Dim tablaORIGEN As New DataTable
            adaptador.Fill(tablaORIGEN)
            tablaORIGEN.Rows.Add(tablaORIGEN.NewRow)
            Dim fuenteDeDatos As New BindingSource
            fuenteDeDatos.DataSource = tablaORIGEN
            fuenteDeDatos.Sort = "DESCRIPCION"

            txtCodigo_grupo.DataSource = fuenteDeDatos
            txtCodigo_grupo.ValueMember = "CODIGO"
            txtCodigo_grupo.DisplayMember = "DESCRIPCION"
        End Using

        Using adaptador As New SqlClient.SqlDataAdapter("SELECT CODIGO, DESCRIPCION FROM TABLA_AREAS", CADENA_CONEXION_SQLSERVER)
            Dim tablaORIGEN As New DataTable
            adaptador.Fill(tablaORIGEN)
            tablaORIGEN.Rows.Add(tablaORIGEN.NewRow)
            Dim fuenteDeDatos As New BindingSource
            fuenteDeDatos.DataSource = tablaORIGEN
            fuenteDeDatos.Sort = "CODIGO"

            txtCodigo_area.DataSource = fuenteDeDatos
            txtCodigo_area.ValueMember = "CODIGO"
            txtCodigo_area.DisplayMember = "DESCRIPCION"
        End Using

        Using adaptador As New SqlClient.SqlDataAdapter("SELECT CODIGO, DESCRIPCION FROM TABLA_RELOJES", CADENA_CONEXION_SQLSERVER)
            Dim tablaORIGEN As New DataTable
            adaptador.Fill(tablaORIGEN)
            tablaORIGEN.Rows.Add(tablaORIGEN.NewRow)
            Dim fuenteDeDatos As New BindingSource
            fuenteDeDatos.DataSource = tablaORIGEN
            fuenteDeDatos.Sort = "CODIGO"

            txtCodigo_reloj.DataSource = fuenteDeDatos
            txtCodigo_reloj.ValueMember = "CODIGO"
            txtCodigo_reloj.DisplayMember = "DESCRIPCION"
        End Using

        Using adaptador As New SqlClient.SqlDataAdapter("SELECT CODIGO, DESCRIPCION FROM TABLA_CONVENIOS", CADENA_CONEXION_SQLSERVER)
            Dim tablaORIGEN As New DataTable
            adaptador.Fill(tablaORIGEN)
            tablaORIGEN.Rows.Add(tablaORIGEN.NewRow)
            Dim fuenteDeDatos As New BindingSource
            fuenteDeDatos.DataSource = tablaORIGEN
            fuenteDeDatos.Sort = "CODIGO"

            txtCodigo_convenio.DataSource = fuenteDeDatos
            txtCodigo_convenio.ValueMember = "CODIGO"
            txtCodigo_convenio.DisplayMember = "DESCRIPCION"
        End Using

        ' Unlike the other five lists, this one gets no blank row and is preselected to DIURNO
        ' instead.
        Using adaptador As New SqlClient.SqlDataAdapter("SELECT * FROM TIPOS_HORARIO", CADENA_CONEXION_SQLSERVER)
            Dim tablaORIGEN As New DataTable
            adaptador.Fill(tablaORIGEN)
            Dim fuenteDeDatos As New BindingSource
            fuenteDeDatos.DataSource = tablaORIGEN
            fuenteDeDatos.Sort = "TIPO"


            ' ValueMember is set before DataSource here so the binding is complete before
            ' SelectedValue is assigned two lines below.
            txtTipo_horario.ValueMember = "TIPO"
            txtTipo_horario.DisplayMember = "DESCRIPCION"
            txtTipo_horario.DataSource = fuenteDeDatos
            ' The cast to Byte matters because SelectedValue finds its item by comparing boxed
            ' values. A value of another numeric type would not equal the cell value and would
            ' select nothing.
            txtTipo_horario.SelectedValue = CByte(TiposHorarioENUM.DIURNO)

        End Using

    End Sub

    Private Sub frmArchivos_tabla_legajos_grabar_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' F12 works as a shortcut for Grabar. While a child control has focus, the form only gets
        ' this key if KeyPreview is on.
        If e.KeyCode = Keys.F12 Then cmdGrabar_Click(sender, e)

    End Sub

    Private Sub frmArchivos_tabla_legajos_grabar_Load(sender As Object, e As EventArgs) Handles Me.Load


        ' Starts the group list on its first sorted entry. In edit mode, Mostrar then replaces
        ' this with the stored group, so the two lines must stay in this order.
        txtCodigo_grupo.SelectedIndex = 0
        ' The <> operator compares as strings, so an empty string is treated like Nothing and
        ' skips loading.
        If PARAMETRO_LEGAJO <> Nothing Then Mostrar()
    End Sub

    Private Sub txtNombre_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNombre.GotFocus
        ' Selecting the whole text on focus lets typing replace the old value instead of appending
        ' to it.
        txtNombre.SelectAll()
    End Sub

    Private Sub txtNumero_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLegajo.GotFocus
        txtLegajo.SelectAll()
    End Sub

    Private Sub txtNumero_documento_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNumero_documento.GotFocus
        txtNumero_documento.SelectAll()
    End Sub

    Private Sub txtNombre_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNombre.KeyPress
        KeyPressed(e, KeyPressedEnum.NormalABM)
    End Sub

    Private Sub txtNumero_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLegajo.KeyPress
        ' The legajo number is the only field filtered in Numerico mode. All the other fields
        ' wired to KeyPressed use NormalABM, and the schedule-type list has no KeyPress handler.
        KeyPressed(e, KeyPressedEnum.Numerico)
    End Sub

    Private Sub txtNumero_documento_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNumero_documento.KeyPress
        KeyPressed(e, KeyPressedEnum.NormalABM)
    End Sub

    ''' <summary>
    ''' Despite its name, this handler is wired to the group combo box.
    ''' </summary>
    Private Sub txtProvincia_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCodigo_grupo.KeyPress
        KeyPressed(e, KeyPressedEnum.NormalABM)
    End Sub

    Private Sub cmdCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancelar.Click
        CANCELADO = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Loads one TABLA_LEGAJOS row chosen by a parameterized query on PARAMETRO_LEGAJO. If no row
    ''' matches, the controls keep the values the constructor and Load gave them.
    ''' </summary>
    Private Sub Mostrar()

        Using cn As New SqlConnection(CADENA_CONEXION_SQLSERVER)
            cn.Open()
            Using cmd As New SqlCommand("SELECT * FROM TABLA_LEGAJOS WHERE LEGAJO = @LEGAJO", cn)
                cmd.Parameters.AddWithValue("@LEGAJO", PARAMETRO_LEGAJO)
                Dim rs = cmd.ExecuteReader
                If rs.Read() Then
                    ' Text fields go through ToString, so a NULL column shows as an empty box.
                    txtLegajo.Text = rs("LEGAJO").ToString
                    txtNombre.Text = rs("nombre").ToString
                    txtNumero_documento.Text = rs("numero_documento").ToString
                    txtTipo_sexo.SelectedValue = rs("TIPO_SEXO")
                    txtCodigo_grupo.SelectedValue = rs("CODIGO_GRUPO")
                    txtCodigo_area.SelectedValue = rs("CODIGO_AREA")

                    txtCodigo_reloj.SelectedValue = rs("CODIGO_RELOJ")
                    ' The check boxes take the raw column value, so EXPORTAR_NOVEDADES, ACTIVO and
                    ' CONTABILIZAR_HORAS_EXTRAS must not be NULL, because DBNull cannot convert to
                    ' Boolean.
                    chkExportar_novedades.Checked = rs("EXPORTAR_NOVEDADES")
                    txtObservaciones.Text = rs("OBSERVACIONES").ToString
                    chkActivo.Checked = rs("ACTIVO")
                    chkContabilizar_horas_extras.Checked = rs("CONTABILIZAR_HORAS_EXTRAS")
                    txtTipo_horario.SelectedValue = rs("TIPO_HORARIO")
                    txtCodigo_convenio.SelectedValue = rs("CODIGO_CONVENIO")
                End If


                ' The reader is closed here because it is not in a Using block. The connection is
                ' then closed by the enclosing Using.
                rs.Close()
            End Using

        End Using

    End Sub

    ''' <summary>
    ''' Checks run in screen order, and the first failure focuses its control and exits, so the user
    ''' sees one message at a time. Passing every check only flags the form as accepted; no insert
    ''' or update happens here.
    ''' </summary>
    Private Sub cmdGrabar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGrabar.Click

        ' Blank or all-space input fails, because the length is measured after Trim.
        If txtLegajo.Text.Trim.Length = 0 Then
            MessageBox.Show("Número de legajo inválido.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtLegajo.Focus()
            Exit Sub
        End If

        If txtNombre.Text.Trim = "" Then
            MessageBox.Show("Falta el nombre.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtNombre.Focus()
            Exit Sub
        End If

        ' The combo checks catch the blank DBNull row added in the constructor.
        If txtTipo_sexo.SelectedValue Is DBNull.Value Then
            MessageBox.Show("Indique el sexo.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtTipo_sexo.Focus()
            Exit Sub
        End If

        If txtCodigo_area.SelectedValue Is DBNull.Value Then
            MessageBox.Show("Indique el area al que pertenece.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtCodigo_area.Focus()
            Exit Sub
        End If

        If txtCodigo_grupo.SelectedValue Is DBNull.Value Then
            MessageBox.Show("Indique el grupo al que pertenece.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtCodigo_grupo.Focus()
            Exit Sub
        End If


        If txtCodigo_reloj.SelectedValue Is DBNull.Value Then
            MessageBox.Show("Indique el código del reloj fichador.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtCodigo_reloj.Focus()
            Exit Sub
        End If

        If txtTipo_horario.SelectedValue Is DBNull.Value Then
            ' These last two checks report through MostrarError with a location label, while the
            ' earlier ones use MessageBox directly.
            MostrarError("Valor de tipo de horario inválido.", "ARCHIVOS > LEGAJOS > Grabar", "")
            txtTipo_horario.Focus()
            Exit Sub
        End If

        If txtCodigo_convenio.SelectedValue Is DBNull.Value Then
            MostrarError("Código de convenio inválido.", "ARCHIVOS > LEGAJOS > Grabar", "")
            txtCodigo_convenio.Focus()
            Exit Sub
        End If

        ' Only new legajos are checked for duplicates, since an edited record keeps its own number
        ' and would always match itself. The untrimmed text is passed to EXISTE.
        If PARAMETRO_LEGAJO Is Nothing Then
            If oTABLA_LEGAJOS.EXISTE(txtLegajo.Text) Then
                MessageBox.Show("Número de legajo duplicado.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtLegajo.Focus()
                Exit Sub
            End If
        End If

        ' Close ends a modal ShowDialog and keeps the entered values in the controls. CANCELADO =
        ' False is what tells this apart from a cancel.
        CANCELADO = False
        Me.Close()

    End Sub

    Private Sub txtNombre_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNombre.LostFocus
        ' Trimming on leave keeps stored names free of leading and trailing spaces, even when the
        ' user never presses Grabar.
        txtNombre.Text = txtNombre.Text.Trim
    End Sub

    Private Sub txtCodigo_area_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodigo_area.KeyPress
        KeyPressed(e, KeyPressedEnum.NormalABM)
    End Sub

    Private Sub txtTipo_sexo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTipo_sexo.KeyPress
        KeyPressed(e, KeyPressedEnum.NormalABM)
    End Sub

    Private Sub txtObservaciones_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtObservaciones.KeyPress
        KeyPressed(e, KeyPressedEnum.NormalABM)
    End Sub

    Private Sub txtCodigo_reloj_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodigo_reloj.KeyPress
        KeyPressed(e, KeyPressedEnum.NormalABM)
    End Sub

    ''' <summary>
    ''' Despite its name, this handler is wired to the agreement combo box.
    ''' </summary>
    Private Sub txtCodigo_calendario_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodigo_convenio.KeyPress
        KeyPressed(e, KeyPressedEnum.NormalABM)
    End Sub
End Class
