' A dialog for creating or editing one agreement record. The constructor fills the
' weekend-hour-type combo from TIPOS_HORA_FIN_SEMANA. Load then reads the record whose CODIGO is
' PARAMETRO_CODIGO into the controls, unless the sentinel marks a new record. Accept checks that
' the numeric fields parse and a type is chosen, clears CANCELADO and closes. The form itself
' writes nothing to the database; the caller reads CANCELADO and the controls afterwards.
Imports System.Data.SqlClient
Imports Melrilia_Datos_TP
Imports Melrilia_Datos_TP.Module1
Public Class frmArchivos_convenios_grabar

    ''' <summary>
    ''' Starts True, so closing by any route other than a successful Accept, including the window's
    ''' close box, reports a cancel.
    ''' </summary>
    Public CANCELADO As Boolean = True
    ''' <summary>
    ''' Int32.MinValue means a new agreement; any other value is loaded by CODIGO in Load, so it
    ''' must be set before the form is shown.
    ''' </summary>
    Public PARAMETRO_CODIGO As Int32 = Int32.MinValue
    Dim bs As New BindingSource

    Public Sub New()

        ' Llamada necesaria para el Diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

        Using DTadapter As New SqlDataAdapter("SELECT * FROM TIPOS_HORA_FIN_SEMANA", CADENA_CONEXION_SQLSERVER)

            Dim tabla As New DataTable

            ' Fill opens and closes the connection itself, so no explicit Open is needed here.
            DTadapter.Fill(tabla)
            Dim bsTipos As New BindingSource
            bsTipos.DataSource = tabla
            ' Items are ordered by type code, not by the displayed description.
            bsTipos.Sort = "TIPO"

            Me.txtTipos_hora_fin_semana.DataSource = bsTipos
            Me.txtTipos_hora_fin_semana.DisplayMember = "DESCRIPCION"
            ' SelectedValue is therefore the TIPO code, which Load matches against the record and
            ' Accept checks for Nothing.
            Me.txtTipos_hora_fin_semana.ValueMember = "TIPO"
            ' Cleared after binding and again in Load for a new agreement, so no weekend type
            ' starts selected and the save check forces the user to pick one.
            Me.txtTipos_hora_fin_semana.SelectedIndex = -1

        End Using


    End Sub

    Private Sub frmArchivos_convenios_grabar_Load(sender As Object, e As EventArgs) Handles Me.Load

        If PARAMETRO_CODIGO <> Int32.MinValue Then

            Using conn As New SqlClient.SqlConnection(CADENA_CONEXION_SQLSERVER)
                conn.Open()

                ' The filter is appended as-is, so the base query must not already carry its own
                ' WHERE clause.
                Dim SQL As String = oTABLA_CONVENIOS.SQL & " WHERE CODIGO = @CODIGO"

                Using com As New SqlClient.SqlCommand(SQL, conn)
                    com.Parameters.AddWithValue("@CODIGO", PARAMETRO_CODIGO)

                    Dim Rdo As SqlDataReader
                    Rdo = com.ExecuteReader

                    ' If no row matches, the fields stay empty and Accept will reject them as
                    ' unparsable.
                    If Rdo.Read() Then
                        txtDescripcion.Text = Rdo("DESCRIPCION").ToString
                        txtDescontar_minutos.Text = Rdo("DESCONTAR_MINUTOS").ToString
                        txtHoras_normales.Text = Rdo("HORAS_NORMALES").ToString
                        txtHoras_extras_simples.Text = Rdo("HORAS_EXTRAS_SIMPLES").ToString
                        txtTope_horas_extras.Text = Rdo("TOPE_HORAS_EXTRAS").ToString
                        ' A type missing from the list leaves no item selected, and Accept then
                        ' demands a choice.
                        Me.txtTipos_hora_fin_semana.SelectedValue = Rdo("TIPO_HORA_FIN_SEMANA")
                    End If

                    Rdo.Close()

                End Using

            End Using

        Else
            Me.txtTipos_hora_fin_semana.SelectedIndex = -1
        End If

    End Sub
    Private Sub cmdGrabar_Click(sender As Object, e As EventArgs) Handles cmdAceptar.Click

        ' Numerico is only a scratch target; the parsed values are discarded and the text stays
        ' what the caller reads.
        Dim Numerico As Decimal

        ' Parsing follows the current culture, so whether "7,5" or "7.5" is accepted depends on
        ' locale; an empty box always fails.
        If Not Decimal.TryParse(txtHoras_normales.Text, Numerico) Then
            MessageBox.Show("Valor de horas inválido.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtHoras_normales.Focus()
            Exit Sub
        End If

        If Not Decimal.TryParse(txtHoras_extras_simples.Text, Numerico) Then
            MessageBox.Show("Cantidad inválida.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtHoras_extras_simples.Focus()
            Exit Sub
        End If

        If Not Decimal.TryParse(txtTope_horas_extras.Text, Numerico) Then
            ' Only this check and the type check switch tabs, so the focused control is on the
            ' visible page.
            Me.TabControl1.SelectedIndex = 0
            MessageBox.Show("Cantidad inválida.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtTope_horas_extras.Focus()
            Exit Sub
        End If

        ' The key filter allows unsigned integers only, but a pasted "1.5" still passes this
        ' decimal parse.
        If Not Decimal.TryParse(txtDescontar_minutos.Text, Numerico) Then
            MessageBox.Show("Cantidad inválida.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtDescontar_minutos.Focus()
            Exit Sub
        End If

        ' SelectedValue is Nothing while SelectedIndex is -1, as the constructor and Load leave it
        ' for a new record.
        If Me.txtTipos_hora_fin_semana.SelectedValue Is Nothing Then
            Me.TabControl1.SelectedIndex = 1
            MostrarError("Debe seleccionar el tipo de cálculo para las horas extras.", "ARCHIVOS > CALENDARIOS > Grabar", "")
            txtTipos_hora_fin_semana.Focus()
            Exit Sub
        End If

        Me.CANCELADO = False
        ' Closing a modal dialog does not dispose it, so the caller can still read the field values
        ' after the dialog returns.
        Me.Close()

    End Sub
    Private Sub cmdCancelar_Click(sender As Object, e As EventArgs) Handles cmdCancelar.Click
        Me.CANCELADO = True
        Me.Close()
    End Sub
    Private Sub txtDescripcion_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtDescripcion.KeyPress
        ' KeyPressed filters each keystroke according to the mode constant passed, so each field
        ' gets its own input rule.
        KeyPressed(e, TODO)
    End Sub
    Private Sub txtHoras_normales_GotFocus(sender As Object, e As EventArgs) Handles txtHoras_normales.GotFocus
        ' Selecting everything on focus makes typing replace the old value instead of appending to
        ' it.
        txtHoras_normales.SelectAll()
    End Sub
    Private Sub txtHoras_normales_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtHoras_normales.KeyPress
        KeyPressed(e, DECIMALES_AMBOS_SIGNOS)
    End Sub
    Private Sub txtDescontar_minutos_GotFocus(sender As Object, e As EventArgs) Handles txtDescontar_minutos.GotFocus
        txtDescontar_minutos.SelectAll()
    End Sub
    Private Sub txtDescontar_minutos_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtDescontar_minutos.KeyPress
        KeyPressed(e, ENTEROS_NOSIGNO)
    End Sub
    Private Sub txtHoras_simples_GotFocus1(sender As Object, e As EventArgs) Handles txtHoras_extras_simples.GotFocus
        txtHoras_extras_simples.SelectAll()
    End Sub
    Private Sub txtHoras_simples_KeyPress1(sender As Object, e As KeyPressEventArgs) Handles txtHoras_extras_simples.KeyPress
        ' Simple extra hours take unsigned integers, while normal hours and the cap accept signed
        ' decimals.
        KeyPressed(e, ENTEROS_NOSIGNO)
    End Sub

    Private Sub txtTope_horas_extras_GotFocus(sender As Object, e As EventArgs) Handles txtTope_horas_extras.GotFocus
        txtTope_horas_extras.SelectAll()
    End Sub

    Private Sub txtTope_horas_extras_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTope_horas_extras.KeyPress
        KeyPressed(e, DECIMALES_AMBOS_SIGNOS)
    End Sub

End Class
