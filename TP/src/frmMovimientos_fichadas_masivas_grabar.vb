Public Class frmMovimientos_fichadas_masivas_grabar

    ''' <summary>
    ''' Stays True unless Grabar passes its check, so closing with ESC or Cancelar reads as cancelled.
    ''' </summary>
    Public CANCELADO As Boolean = True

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

    Private Sub cmdGrabar_Click(sender As Object, e As EventArgs) Handles cmdGrabar.Click

        ' The caller reads the text as "dd/MM/yyyy HH:mm".
        Dim FECHA_HORA As Date
        If Date.TryParse(txtFecha.Text, FECHA_HORA) = False Then
            MessageBox.Show("Fecha inválida.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtFecha.Focus()
            Exit Sub
        End If

        CANCELADO = False
        Me.Close()

    End Sub

    Private Sub txt_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtFecha.KeyPress, txtTipo_fichada.KeyPress, txtObseraciones.KeyPress
        KeyPressed(e, mTipos.KeyPressedEnum.KEY_TEXTOS)
    End Sub

End Class
