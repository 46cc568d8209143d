Public Class frmMovimientos_fichadas_grabar

    ''' <summary>
    ''' Stays True unless Grabar passes every check, so closing with ESC or Cancelar reads as cancelled.
    ''' </summary>
    Public CANCELADO As Boolean = True
    ''' <summary>
    ''' 0 means a new fichada. Any other value is the REGISTRO being edited; the caller fills the fields before showing
    ''' the form.
    ''' </summary>
    Public PARAMETRO_REGISTRO As Integer = 0

    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        Using ADAPTER As New SqlClient.SqlDataAdapter("SELECT * FROM TIPOS_FICHADA ORDER BY TIPO", CADENA_CONEXION_SQLSERVER)
            Dim oTABLA As New DataTable
            ADAPTER.Fill(oTABLA)
            txtTipo_fichada.DataSource = oTABLA
            txtTipo_fichada.DisplayMember = "DESCRIPCION"
            txtTipo_fichada.ValueMember = "TIPO"
        End Using

    End Sub

    Private Sub frmMovimientos_fichadas_grabar_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The caller reads a new fichada as "dd/MM/yyyy HH:mm" and an edited one as "dd/MM/yyyy HH:mm:ss".
        If PARAMETRO_REGISTRO = 0 Then txtFecha.Mask = "00/00/0000 00:00"
        txtLegajo_LostFocus(sender, e)
    End Sub

    Private Sub cmdGrabar_Click(sender As Object, e As EventArgs) Handles cmdGrabar.Click

        If oTABLA_LEGAJOS.EXISTE(txtLegajo.Text) = False Then
            MessageBox.Show("Legajo inexistente.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtLegajo.Focus()
            Exit Sub
        End If

        Dim FECHA_HORA As Date
        If Date.TryParse(txtFecha.Text, FECHA_HORA) = False Then
            MessageBox.Show("Fecha inválida.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtFecha.Focus()
            Exit Sub
        End If

        If PARAMETRO_REGISTRO = 0 AndAlso oMOVIMIENTOS_FICHADAS.EXISTE(txtLegajo.Text, FECHA_HORA) Then
            MessageBox.Show("Fichada existente.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtFecha.Focus()
            Exit Sub
        End If

        CANCELADO = False
        Me.Close()

    End Sub

    Private Sub cmdBuscarLegajo_Click(sender As Object, e As EventArgs) Handles cmdBuscarLegajo.Click
        Dim L As String = mBuscar_legajo.BuscarLegajoFacil()
        If L = "" Then Exit Sub
        txtLegajo.Text = L
        txtLegajo_LostFocus(sender, e)
    End Sub

    Private Sub txtLegajo_LostFocus(sender As Object, e As EventArgs) Handles txtLegajo.LostFocus
        txtNombre.Text = ""
        If oTABLA_LEGAJOS.EXISTE(txtLegajo.Text) Then txtNombre.Text = oTABLA_LEGAJOS.SELECT_NOMBRE(txtLegajo.Text)
    End Sub

    Private Sub txt_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtLegajo.KeyPress, txtFecha.KeyPress, txtTipo_fichada.KeyPress, txtObseraciones.KeyPress
        KeyPressed(e, mTipos.KeyPressedEnum.KEY_TEXTOS)
    End Sub

End Class
