' A modal dialog that collects one justification entry (legajo, date, type and comments), either
' new or an existing row identified by PARAMETRO_REGISTRO. The constructor fills the type combo
' from TIPOS_JUSTIFICACION. Load then fills the fields from MOVIMIENTOS_JUSTIFICACIONES, so the
' caller must set PARAMETRO_REGISTRO after construction and before showing the form. cmdGrabar
' validates the input and clears CANCELADO. Nothing here writes the entry; the caller reads
' CANCELADO and the controls afterwards.
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports Melrilia_Datos_TP

Public Class frmMovimientos_justificaciones_grabar

    ''' <summary>
    ''' Starts True, so any way of closing the form other than a successful cmdGrabar reports a
    ''' cancellation to the caller.
    ''' </summary>
    Public CANCELADO As Boolean = True
    ''' <summary>
    ''' Zero means a new entry; any other value is the REGISTRO key of an existing row to load and
    ''' edit.
    ''' </summary>
    Public PARAMETRO_REGISTRO As Integer = 0

#Region "INICIO"

    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        Using ADAPTER = New SqlDataAdapter("SELECT * FROM TIPOS_JUSTIFICACION", Melrilia_Datos_TP.Module1.CADENA_CONEXION_SQLSERVER)
            Dim oTABLA As New DataTable
            ADAPTER.Fill(oTABLA)

            ' A blank row is appended so the combo can show "no type"; its TIPO is DBNull, which
            ' cmdGrabar rejects. DBNull sorts ahead of real values, so SelectedIndex 0 below
            ' starts the combo on this blank entry.
            oTABLA.Rows.Add(oTABLA.NewRow)

            Dim oBS As New BindingSource
            oBS.DataSource = oTABLA
            oBS.Sort = "TIPO"
            txtTipo.DataSource = oBS
            txtTipo.DisplayMember = "DESCRIPCION"
            txtTipo.ValueMember = "TIPO"
            txtTipo.SelectedIndex = 0
        End Using

    End Sub

#End Region

#Region "LOAD"

    Private Sub frmMOVIMIENTOS_JUSTIFICACIONES_grabar_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' A new entry has nothing to load, and the fields keep their blank defaults.
        If PARAMETRO_REGISTRO = 0 Then
            Exit Sub
        End If

        Using CN As New SqlConnection(Melrilia_Datos_TP.Module1.CADENA_CONEXION_SQLSERVER)
            CN.Open()
            Using CMD As New SqlCommand("SELECT * FROM MOVIMIENTOS_JUSTIFICACIONES WHERE REGISTRO = @REGISTRO", CN)
                CMD.Parameters.AddWithValue("@REGISTRO", PARAMETRO_REGISTRO)
                Dim READER = CMD.ExecuteReader
                If READER.Read() Then

                    txtLegajo.Text = READER.Item("LEGAJO").ToString
                    txtFecha.Text = Format(READER.Item("FECHA"), "dd/MM/yyyy")
                    ' Picks the combo item whose TIPO equals the stored value; this works because
                    ' the constructor already bound the list.
                    txtTipo.SelectedValue = READER.Item("TIPO")
                    txtComentarios.Text = READER.Item("COMENTARIOS").ToString
                End If

                READER.Close()

            End Using
        End Using

    End Sub

#End Region

    Private Sub txtFecha_GotFocus(sender As Object, e As EventArgs) Handles txtFecha.GotFocus
        txtFecha.SelectAll()
    End Sub

    Private Sub txtFecha_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtFecha.KeyPress
        KeyPressed(e, KeyPressedEnum.SOLO_NUMERO_Y_BARRA)
    End Sub

    Private Sub cmdGrabar_Click(sender As Object, e As EventArgs) Handles cmdGrabar.Click

        If oTABLA_LEGAJOS.EXISTE(txtLegajo.Text) = False Then
            MessageBox.Show("Legajo inexistente.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtLegajo.Focus()
            Exit Sub
        End If

        Dim R_FECHA As Date
        If Date.TryParse(txtFecha.Text, R_FECHA) = False Then
            MessageBox.Show("Fecha inválida.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtFecha.Focus()
            Exit Sub
        End If

        ' Nothing covers a combo with no selection, and DBNull is the blank row added in the
        ' constructor.
        If txtTipo.SelectedValue Is Nothing OrElse IsDBNull(txtTipo.SelectedValue) Then
            MessageBox.Show("No ha indicado el tipo de justificación.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtTipo.Focus()
            Exit Sub
        End If

        ' The duplicate check runs only for new entries, so an edited record saved with unchanged
        ' values does not collide with itself.
        If PARAMETRO_REGISTRO = 0 Then
            If oMOVIMIENTOS_JUSTIFICACIONES.EXISTE(txtLegajo.Text, R_FECHA, CType(CByte(txtTipo.SelectedValue), TiposJustificacionENUM)) = True Then
                MessageBox.Show("Justificación existente.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        End If

        CANCELADO = False
        ' A modal dialog is not disposed by Close, so the fields stay readable by the caller after ShowDialog returns.
        Me.Close()

    End Sub

    Private Sub cmdBuscarLegajo_Click(sender As Object, e As EventArgs) Handles cmdBuscarLegajo.Click
        ' An empty string means the search returned no legajo, and the current text is kept.
        Dim L As String = BuscarLegajoFacil()
        If L = "" Then Exit Sub
        txtLegajo.Text = L
        txtLegajo.Focus()
        ' Tab moves focus off txtLegajo, so its LostFocus handler fills txtNombre for the chosen
        ' legajo.
        SendKeys.Send("{TAB}")
    End Sub

    Private Sub txtLegajo_GotFocus(sender As Object, e As EventArgs) Handles txtLegajo.GotFocus
        txtLegajo.SelectAll()
    End Sub

    Private Sub txtLegajo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtLegajo.KeyPress
        KeyPressed(e, KeyPressedEnum.SOLO_NUMERO_Y_LETRA_SIN_MAYUSCULAS)
    End Sub

    Private Sub txtLegajo_LostFocus(sender As Object, e As EventArgs) Handles txtLegajo.LostFocus
        ' Runs on every focus loss, so the displayed name always follows whatever legajo was last
        ' typed or picked.
        txtNombre.Text = oTABLA_LEGAJOS.SELECT_NOMBRE(txtLegajo.Text)
    End Sub

    Private Sub txtTipo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTipo.KeyPress
        KeyPressed(e, KeyPressedEnum.SOLO_LETRA_Y_ESPACIO)
    End Sub

    Private Sub txtComentarios_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtComentarios.KeyPress
        KeyPressed(e, KeyPressedEnum.SOLO_NUMERO_Y_LETRA_SIN_MAYUSCULAS)
    End Sub

End Class
