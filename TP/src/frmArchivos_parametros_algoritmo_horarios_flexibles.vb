Imports Melrilia_Datos_TP

''' <summary>
''' Lets the user pick a row of TIPOS_ALGORITMO_FLEXIBLE and saves its TIPO as the flexible-hours
''' algorithm in TABLA_PARAMETROS.
''' </summary>
Public Class frmArchivos_parametros_algoritmo_horarios_flexibles

    Private Sub frmArchivos_parametros_algoritmo_horarios_flexibles_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' ORDER BY TIPO lists the algorithms by code, not by description.
        Using da As New SqlClient.SqlDataAdapter("SELECT * FROM TIPOS_ALGORITMO_FLEXIBLE ORDER BY TIPO", CADENA_CONEXION_SQLSERVER)
            Dim dt As New DataTable
            da.Fill(dt)
            ' The members are set before DataSource, so the combo binds only once, with the final
            ' display and value columns.
            txtTipo_algoritmo_flexible.DisplayMember = "DESCRIPCION"
            txtTipo_algoritmo_flexible.ValueMember = "TIPO"
            txtTipo_algoritmo_flexible.DataSource = dt
        End Using
        ' 0 means no algorithm chosen yet, which leaves the list without a selection.
        txtTipo_algoritmo_flexible.SelectedIndex = -1
        ' TIPO is TINYINT and loads as Byte, and SelectedValue matches by Equals. A Byte 1 finds
        ' the item, but an Integer 1 would not, so the stored value is converted first.
        If oTABLA_PARAMETROS.SELECT_TIPO_ALGORITMO_FLEXIBLE() <> 0 Then
            txtTipo_algoritmo_flexible.SelectedValue = CByte(oTABLA_PARAMETROS.SELECT_TIPO_ALGORITMO_FLEXIBLE())
        End If
    End Sub

    Private Sub frmArchivos_parametros_algoritmo_horarios_flexibles_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' F12 goes through the same save path as the button, including the check for an empty
        ' selection.
        If e.KeyCode = Keys.F12 Then cmdGrabar_Click(sender, e)
    End Sub

    Private Sub cmdGrabar_Click(sender As Object, e As EventArgs) Handles cmdGrabar.Click
        ' SelectedValue is Nothing while no item is selected, which is the state Load leaves when
        ' the stored value is 0.
        If txtTipo_algoritmo_flexible.SelectedValue Is Nothing Then
            MessageBox.Show("Seleccione el algoritmo.", "ATENCION", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtTipo_algoritmo_flexible.Focus()
            Exit Sub
        End If
        Using cn As New SqlClient.SqlConnection(CADENA_CONEXION_SQLSERVER)
            cn.Open()
            ' If the UPDATE throws, Commit is skipped. Disposing the connection then rolls back
            ' the pending transaction.
            Dim trs As SqlClient.SqlTransaction = cn.BeginTransaction
            oTABLA_PARAMETROS.UPDATE_TIPO_ALGORITMO_FLEXIBLE(trs, CType(CByte(txtTipo_algoritmo_flexible.SelectedValue), mTipos.TiposAlgoritmosFlexibleENUM))
            trs.Commit()
        End Using
        ' The form closes only after a successful commit; an exception above leaves it open.
        Me.Close()
    End Sub

End Class
