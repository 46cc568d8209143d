' Modal dialog that collects a legajo, start and end date-times and a license code for a leave
' movement. When PARAMETRO_REGISTRO is set before the form loads, Load fills the fields from the
' MOVIMIENTOS_LICENCIAS row with that REGISTRO. Otherwise the fields start empty. Lookup buttons
' and LostFocus handlers fill the read-only name and description boxes. cmdGrabar_Click runs its
' checks in a fixed order and only clears CANCELADO and closes when all pass. It writes nothing to
' the database, leaving the values in the text boxes.
Imports System.Data.SqlClient

Public Class frmMovimientos_licencias_grabar

    ''' <summary>
    ''' Starts True, so closing the window any other way than a successful Grabar reports a
    ''' cancellation; only cmdGrabar_Click sets it False.
    ''' </summary>
    Public CANCELADO As Boolean = True
    ''' <summary>
    ''' Zero means a new entry; a nonzero value selects the row Load reads, and the overlap check in
    ''' cmdGrabar_Click also receives it.
    ''' </summary>
    Public PARAMETRO_REGISTRO As Integer = 0

    Private Sub txtFecha_comienza_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFecha_comienza.GotFocus
        txtFecha_comienza.SelectAll()
    End Sub

    Private Sub txtFecha_comienza_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFecha_comienza.KeyPress
        Call KeyPressed(e, Melrilia_Datos_TP.mTipos.KeyPressedEnum.Date_Vacia)
    End Sub

    Private Sub cmdGrabar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGrabar.Click

        ' Each failed check shows a message, focuses the offending box and exits, leaving
        ' CANCELADO True so the dialog stays open.
        If Not Melrilia_Datos_TP.oTABLA_LEGAJOS.EXISTE(txtLegajo.Text) Then
            MessageBox.Show("Legajo inexistente.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtLegajo.Focus()
            Exit Sub
        End If

        Dim fechaComienza As DateTime
        ' TryParse uses the current culture, so dates that Load writes as dd/MM/yyyy HH:mm parse
        ' back correctly only where that culture reads the day before the month.
        If Not DateTime.TryParse(txtFecha_comienza.Text, fechaComienza) Then
            MessageBox.Show("Fecha inválida.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtFecha_comienza.Focus()
            Exit Sub
        End If

        Dim fechaTermina As DateTime
        If Not DateTime.TryParse(txtFecha_termina.Text, fechaTermina) Then
            MessageBox.Show("Fecha inválida.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtFecha_termina.Focus()
            Exit Sub
        End If

        Dim CODIGO_LICENCIA As Short
        ' Short.TryParse fails on empty text and on values outside -32768 to 32767, so "40000" is
        ' rejected here instead of overflowing.
        If Not Short.TryParse(txtCodigo_licencia.Text, CODIGO_LICENCIA) Then
            MessageBox.Show("Código de licencia inválido.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtCodigo_licencia.Focus()
            Exit Sub
        End If

        If Not Melrilia_Datos_TP.oTABLA_LICENCIAS.EXISTE(CODIGO_LICENCIA) Then
            MessageBox.Show("Código de licencia inexistente.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtCodigo_licencia.Focus()
            Exit Sub
        End If

        ' A True result from the overlap check blocks the save; the legajo, both parsed dates and
        ' PARAMETRO_REGISTRO are passed in.
        If (Melrilia_Datos_TP.oMOVIMIENTOS_LICENCIAS.EXISTE(txtLegajo.Text, fechaComienza, fechaTermina, PARAMETRO_REGISTRO)) Then
            MessageBox.Show("Colisióna con otra(s) licencia(s).", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtFecha_comienza.Focus()
            Exit Sub
        End If

        CANCELADO = False
        ' A modal dialog is not disposed by Close, so the caller can read CANCELADO and the
        ' entered values once the dialog returns.
        Me.Close()

    End Sub

    Private Sub txtFecha_termina_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFecha_termina.GotFocus
        txtFecha_termina.SelectAll()
    End Sub

    Private Sub txtFecha_termina_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFecha_termina.KeyPress
        Call KeyPressed(e, Melrilia_Datos_TP.mTipos.KeyPressedEnum.Date_Vacia)
    End Sub

    Private Sub txtCodigo_licencia_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigo_licencia.GotFocus
        txtCodigo_licencia.SelectAll()
    End Sub

    Private Sub txtCodigo_licencia_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCodigo_licencia.KeyPress
        Call KeyPressed(e, Melrilia_Datos_TP.mTipos.KeyPressedEnum.Date_Vacia)
    End Sub

    Private Sub txtCodigo_licencia_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigo_licencia.LostFocus
        ' Cleared first, so an empty or unparsable code leaves no stale description from an
        ' earlier code.
        txtDescripcion_licencia.Text = ""
        Dim CODIGO_LICENCIA As Short
        If Short.TryParse(txtCodigo_licencia.Text, CODIGO_LICENCIA) Then
            txtDescripcion_licencia.Text = Melrilia_Datos_TP.oTABLA_LICENCIAS.SELECT_DESCRIPCION(CODIGO_LICENCIA)
        End If
    End Sub

    Private Sub cmdBuscarLicencia_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBuscarLicencia.Click
        Dim VALOR As Short
        VALOR = mBuscar_tabla_licencias.BuscarTablaLicencias()
        ' The Short converts to Boolean, so a search returning 0 is treated as nothing chosen and
        ' leaves both boxes untouched; any nonzero code fills them.
        If VALOR Then
            txtCodigo_licencia.Text = VALOR.ToString()
            txtDescripcion_licencia.Text = Melrilia_Datos_TP.oTABLA_LICENCIAS.SELECT_DESCRIPCION(VALOR)
        End If

    End Sub

    Private Sub frmMovimientos_licencias_grabar_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' An Integer in an If is False only at zero, so the database is read only when editing an
        ' existing REGISTRO.
        If PARAMETRO_REGISTRO Then
            Using oConn As New SqlConnection(Melrilia_Datos_TP.Module1.CADENA_CONEXION_SQLSERVER)
                oConn.Open()

                Dim sql_select As String = "SELECT * FROM MOVIMIENTOS_LICENCIAS WHERE REGISTRO = " & PARAMETRO_REGISTRO

                Using oCMD As New SqlCommand(sql_select, oConn)
                    Dim oDR As SqlDataReader
                    oDR = oCMD.ExecuteReader
                    ' Only the first matching row is used; if none matches, the fields stay empty
                    ' as for a new entry.
                    If oDR.Read() Then
                        txtLegajo.Text = oDR("LEGAJO").ToString
                        ' The pattern keeps hours and minutes but drops seconds, so 08:30:45 shows
                        ' as 08:30.
                        txtFecha_comienza.Text = Format(oDR("FECHA_COMIENZA"), "dd/MM/yyyy HH:mm")
                        txtFecha_termina.Text = Format(oDR("FECHA_TERMINA"), "dd/MM/yyyy HH:mm")
                        txtCodigo_licencia.Text = oDR("CODIGO_LICENCIA").ToString
                        txtDescripcion_licencia.Text = Melrilia_Datos_TP.oTABLA_LICENCIAS.SELECT_DESCRIPCION(CType(oDR("CODIGO_LICENCIA"), Short))
                    End If
                    oDR.Close()
                End Using
            End Using
        End If

    End Sub

    Private Sub cmdBuscarLegajo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBuscarLegajo.Click
        Dim VALOR As String
		VALOR = mBuscar_legajo.BuscarLegajoFacil
		' An empty result means the search was abandoned, so the current legajo is kept.
		If VALOR = "" Then
			Exit Sub
		End If
		txtLegajo.Text = VALOR
		txtLegajo.Focus()
		' Tabbing off txtLegajo raises its LostFocus, which fills txtNombre for the chosen legajo.
		SendKeys.Send("{TAB}")
		Exit Sub
    End Sub

    Private Sub txtLegajo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLegajo.KeyPress
		Call KeyPressed(e, Melrilia_Datos_TP.mTipos.KeyPressedEnum.decimales_positivos)
    End Sub

    Private Sub txtLegajo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLegajo.LostFocus
        ' An unknown legajo leaves txtNombre as it was, so a name from an earlier legajo can
        ' remain shown.
        If Not Melrilia_Datos_TP.oTABLA_LEGAJOS.EXISTE(txtLegajo.Text) Then
            Exit Sub
        End If
        txtNombre.Text = Melrilia_Datos_TP.oTABLA_LEGAJOS.SELECT_NOMBRE(txtLegajo.Text)

    End Sub

End Class
