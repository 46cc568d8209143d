' Shows a search dialog that builds an SQL filter over TABLA_LEGAJOS. On load it fills five combo
' boxes from lookup tables, each with an extra all-null row that stands for "no filter". On
' Aceptar (or F12) it turns the filled-in fields and the two status checkboxes into a condition
' string in SQL_WHERE, clears CANCELADO and closes. The caller reads both public fields after the
' dialog closes. The KeyPress handlers pass each field's keystrokes to KeyPressed with a data-type
' value.
#Region " Imports "

Imports Melrilia_Datos_TP.Module1
Imports Melrilia_Datos_TP.mTipos
Imports System.Data
Imports System.Data.SqlClient

#End Region

Public Class frmBuscarLegajos1

#Region " Declaraciones y variables "

    ''' <summary>
    ''' Starts True so that closing the form any other way reports cancellation. Only
    ''' cmdAceptar_Click sets it to False.
    ''' </summary>
    Public CANCELADO As Boolean = True

    ''' <summary>
    ''' After Aceptar, holds the conditions joined by AND with no leading AND or WHERE, or
    ''' CONST_FILTRO_NULO when no condition was produced.
    ''' </summary>
    Public SQL_WHERE As String

#End Region

    Private Sub frmBuscarLegajos1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' One connection serves all five lookups. Fill copies the rows into each DataTable, so the
        ' combo boxes keep their data after Using closes the connection.
        Using cnn As New SqlConnection(Melrilia_Datos_TP.Module1.CADENA_CONEXION_SQLSERVER)

            cnn.Open()

            '---------------------------------------------------------------------------------------
            '   Formateo el Sexo
            '---------------------------------------------------------------------------------------
            Using dta As New SqlDataAdapter("SELECT * FROM TIPOS_SEXO", cnn)
                Dim tbl As New DataTable
                dta.Fill(tbl)
                ' The new row has DBNull in every column. cmdAceptar_Click compares SelectedValue
                ' with DBNull.Value to skip that field. An ascending DataView sort puts DBNull
                ' before any value, so SelectedIndex 0 selects this blank row.
                Dim fila As DataRow = tbl.NewRow
                tbl.Rows.Add(fila)
                Dim bs As New BindingSource
                bs.DataSource = tbl
                bs.Sort = "DESCRIPCION"
                Me.txtTipo_sexo.DataSource = bs
                Me.txtTipo_sexo.DisplayMember = "DESCRIPCION"
                Me.txtTipo_sexo.ValueMember = "TIPO"

                Me.txtTipo_sexo.SelectedIndex = 0
            End Using
            '---------------------------------------------------------------------------------------
            '   Formateo el AREA
            '---------------------------------------------------------------------------------------
            Using dta As New SqlDataAdapter("SELECT * FROM TABLA_AREAS", cnn)
                Dim tbl As New DataTable
                dta.Fill(tbl)
                Dim fila As DataRow = tbl.NewRow
                tbl.Rows.Add(fila)
                Dim bs As New BindingSource
                bs.DataSource = tbl
                bs.Sort = "DESCRIPCION"
                Me.txtCodigo_area.DataSource = bs
                Me.txtCodigo_area.DisplayMember = "DESCRIPCION"
                Me.txtCodigo_area.ValueMember = "CODIGO"

                Me.txtCodigo_area.SelectedIndex = 0
            End Using
            '---------------------------------------------------------------------------------------
            '   Formateo el GRUPO
            '---------------------------------------------------------------------------------------
            Using dta As New SqlDataAdapter("SELECT * FROM TABLA_GRUPOS", cnn)
                Dim tbl As New DataTable
                dta.Fill(tbl)
                Dim fila As DataRow = tbl.NewRow
                tbl.Rows.Add(fila)
                Dim bs As New BindingSource
                bs.DataSource = tbl
                bs.Sort = "DESCRIPCION"
                Me.txtCodigo_grupo.DataSource = bs
                Me.txtCodigo_grupo.DisplayMember = "DESCRIPCION"
                Me.txtCodigo_grupo.ValueMember = "CODIGO"

                Me.txtCodigo_grupo.SelectedIndex = 0
            End Using

            '---------------------------------------------------------------------------------------
            '   Formateo el RELOJ
            '---------------------------------------------------------------------------------------
            Using dta As New SqlDataAdapter("SELECT * FROM TABLA_RELOJES", cnn)
                Dim tbl As New DataTable
                dta.Fill(tbl)
                Dim fila As DataRow = tbl.NewRow
                tbl.Rows.Add(fila)
                Dim bs As New BindingSource
                bs.DataSource = tbl
                bs.Sort = "DESCRIPCION"
                Me.txtCodigo_reloj.DataSource = bs
                Me.txtCodigo_reloj.DisplayMember = "DESCRIPCION"
                Me.txtCodigo_reloj.ValueMember = "CODIGO"

                Me.txtCodigo_reloj.SelectedIndex = 0
            End Using
            '---------------------------------------------------------------------------------------
            '   Formateo el CONVENIO
            '---------------------------------------------------------------------------------------
            Using dta As New SqlDataAdapter("SELECT CODIGO, LTRIM(STR(CODIGO)) + ' - ' + DESCRIPCION AS DESCRIPCION FROM TABLA_CONVENIOS", cnn)
                Dim tbl As New DataTable
                dta.Fill(tbl)
                Dim fila As DataRow = tbl.NewRow
                tbl.Rows.Add(fila)
                Dim bs As New BindingSource
                bs.DataSource = tbl
                bs.Sort = "CODIGO"
                Me.txtCodigo_convenio.DataSource = bs
                Me.txtCodigo_convenio.DisplayMember = "DESCRIPCION"
                Me.txtCodigo_convenio.ValueMember = "CODIGO"

                Me.txtCodigo_convenio.SelectedIndex = 0
            End Using
            '---------------------------------------------------------------------------------------
        End Using


    End Sub

    Private Sub cmdAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAceptar.Click
        ' Cleared first so that pressing Aceptar again does not stack conditions from an earlier
        ' press.
        Me.SQL_WHERE = ""
        ' When a legajo number is typed, every other field is ignored. Only the status checkboxes
        ' below still add a condition.
        If Me.txtLegajo.Text <> "" Then
            ' Long.Parse normalizes the text, so "007" is appended as 7.
            Me.SQL_WHERE &= " AND TABLA_LEGAJOS.LEGAJO = " + CStr(Long.Parse(Me.txtLegajo.Text))
        Else
            If Me.txtNombre.Text <> "" Then
                ' Doubling quotes keeps a name such as O'Neil inside the literal as O''Neil. The %
                ' on both sides matches the text anywhere in NOMBRE.
                Me.SQL_WHERE &= " AND TABLA_LEGAJOS.NOMBRE LIKE '%" + Replace(Me.txtNombre.Text, "'", "''") + "%'"
            End If
            If Me.txtNumero_documento.Text <> "" Then
                Me.SQL_WHERE &= " AND TABLA_LEGAJOS.NUMERO_DOCUMENTO = " + CStr(Long.Parse(Me.txtNumero_documento.Text))
            End If
            ' This is the only column that is not qualified with TABLA_LEGAJOS.
            If Me.txtTipo_sexo.SelectedValue IsNot DBNull.Value Then
                Me.SQL_WHERE &= " AND TIPO_SEXO = " + txtTipo_sexo.SelectedValue.ToString
            End If
            ' Any text other than this blank pattern counts as filled in. The dashes are stripped
            ' by position: "20-12345678-9" yields "20", then "12345678" (characters 4 to 11), then
            ' "9", giving "20123456789".
            If Me.txtCuil.Text <> "  -        -" Then
                Me.SQL_WHERE &= " AND TABLA_LEGAJOS.CUIL = '" + Strings.Left(Me.txtCuil.Text, 2) + Mid(Me.txtCuil.Text, 4, 8) + Strings.Right(Me.txtCuil.Text, 1) + "'"
            End If
            If Me.txtCodigo_area.SelectedValue IsNot DBNull.Value Then
                ' The area code is compared as a quoted string with quotes doubled. Group, clock
                ' and agreement codes are inserted as bare numbers.
                Me.SQL_WHERE &= " AND TABLA_LEGAJOS.CODIGO_AREA = '" + Replace(txtCodigo_area.SelectedValue.ToString, "'", "''") + "'"
            End If
            If Me.txtCodigo_grupo.SelectedValue IsNot DBNull.Value Then
                Me.SQL_WHERE &= " AND TABLA_LEGAJOS.CODIGO_GRUPO = " + txtCodigo_grupo.SelectedValue.ToString
            End If
            If Me.txtCodigo_reloj.SelectedValue IsNot DBNull.Value Then
                Me.SQL_WHERE &= " AND TABLA_LEGAJOS.CODIGO_RELOJ = " + txtCodigo_reloj.SelectedValue.ToString
            End If
            If Me.txtCodigo_convenio.SelectedValue IsNot DBNull.Value Then
                Me.SQL_WHERE &= " AND TABLA_LEGAJOS.CODIGO_CONVENIO = " + txtCodigo_convenio.SelectedValue.ToString
            End If
        End If

        'Situación
        If Not Me.chkActivos.Checked Or Not Me.chkBajas.Checked Then
            ' No condition is added when both boxes are checked. AND binds tighter than OR. With
            ' only Activos checked this gives "(ACTIVO = 1 AND 1 = 1 OR ACTIVO = 0 AND 1 = 0)",
            ' which keeps only active rows. With neither checked, both branches are false and
            ' nothing matches.
            Me.SQL_WHERE &= " AND (TABLA_LEGAJOS.ACTIVO = 1 AND 1 = " + IIf(Me.chkActivos.Checked, "1", "0").ToString + " OR " + _
                                 "TABLA_LEGAJOS.ACTIVO = 0 AND 1 = " + IIf(Me.chkBajas.Checked, "1", "0").ToString + ")"
        End If

        If Me.SQL_WHERE <> "" Then
            ' Every clause starts with " AND ", which is five characters. Dropping them from the
            ' first clause leaves a valid conjunction.
            Me.SQL_WHERE = Me.SQL_WHERE.Substring(5)
        Else
            Me.SQL_WHERE = Melrilia_Datos_TP.Module1.CONST_FILTRO_NULO
        End If


        ' This is the only place that marks the search as accepted.
        Me.CANCELADO = False
        ' Closing a modal dialog does not dispose it, so the caller can still read CANCELADO and
        ' SQL_WHERE afterwards.
        Me.Close()
    End Sub

    Private Sub frmBuscarLegajos1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' F12 runs the same path as the Aceptar button. KeyEventArgs derives from EventArgs, so e
        ' can be passed through.
        If e.KeyCode = Keys.F12 Then
            Me.cmdAceptar_Click(sender, e)
        End If
    End Sub

 
    Private Sub txtLegajo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLegajo.KeyPress
        ' Legajo, CUIL and document number all use the whole-number setting, and the combo boxes
        ' use DATO_LISTA.
        KeyPressed(e, KeyPressedEnum.DATO_NUMERO_ENTERO)
    End Sub

    Private Sub cmdCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancelar.Click
        ' Set explicitly so that an instance accepted earlier and shown again reports
        ' cancellation.
        Me.CANCELADO = True
        Me.Close()
    End Sub

    Private Sub txtCuil_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCuil.KeyPress
        ' The CUIL field gets the same whole-number setting as the legajo field. The dashes are
        ' cut out by position in cmdAceptar_Click.
        KeyPressed(e, KeyPressedEnum.DATO_NUMERO_ENTERO)
    End Sub

    Private Sub txtCodigo_grupo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCodigo_grupo.KeyPress
        ' The combo boxes get DATO_LISTA. Their selection, not typed text, drives the filter.
        KeyPressed(e, KeyPressedEnum.DATO_LISTA)
    End Sub

    Private Sub txtNumero_documento_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNumero_documento.KeyPress
        ' This value is parsed with Long.Parse in cmdAceptar_Click.
        KeyPressed(e, KeyPressedEnum.DATO_NUMERO_ENTERO)
    End Sub

    Private Sub txtTipo_sexo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTipo_sexo.KeyPress
        ' Sexo uses the same list setting as the other combo boxes.
        KeyPressed(e, KeyPressedEnum.DATO_LISTA)
    End Sub

    ''' <summary>
    ''' Despite its name, this handler is wired to txtCodigo_area.
    ''' </summary>
    Private Sub txtSituacion_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCodigo_area.KeyPress
        KeyPressed(e, KeyPressedEnum.DATO_LISTA)
    End Sub


    Private Sub txtNombre_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNombre.KeyPress
        ' The name goes into a quoted LIKE literal, after the quote doubling in cmdAceptar_Click.
        KeyPressed(e, KeyPressedEnum.DATO_TEXTO_SIN_INVALIDOS)
    End Sub

    Private Sub txtCodigo_convenio_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCodigo_convenio.KeyPress
        ' The convenio combo box uses the same list setting as the other lookups.
        KeyPressed(e, KeyPressedEnum.DATO_LISTA)
    End Sub

End Class
