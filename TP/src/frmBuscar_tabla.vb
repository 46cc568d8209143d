Imports System.Data.SqlClient

''' <summary>
''' List of a table's codes to pick one, built like frmBuscar_tipos_horario. SQL must return CODIGO
''' and DESCRIPCION; the caller sets it, and the window text, before ShowDialog.
''' </summary>
Public Class frmBuscar_tabla

    ''' <summary>
    ''' Starts True so closing the window any other way counts as cancelled.
    ''' </summary>
    Public CANCELADO As Boolean = True
    Public CODIGO As Short
    Public SQL As String

    Private Sub frmBuscar_tabla_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Label3.Text = Me.Text.ToUpper
        Using cnDB As SqlConnection = New SqlConnection(Melrilia_Datos_TP.Module1.CADENA_CONEXION_SQLSERVER)
            cnDB.Open()
            Using daDB As SqlDataAdapter = New SqlDataAdapter(SQL, cnDB)
                Dim dtDB As DataTable = New DataTable
                daDB.Fill(dtDB)

                For i As Int32 = 0 To dtDB.Rows.Count - 1
                    Dim i1 As ListViewItem = lv.Items.Add("")
                    i1.SubItems.Add(dtDB.Rows(i)("CODIGO").ToString)
                    i1.SubItems.Add(dtDB.Rows(i)("DESCRIPCION").ToString)
                    ' Preselects the first row so Enter or F12 works at once.
                    If i = 0 Then i1.Selected = True
                Next
                RegistrosToolStripStatusLabel.Text = "Registros: " & dtDB.Rows.Count
            End Using
        End Using
    End Sub

    Private Sub frmBuscar_tabla_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F12 Then lv_Click(sender, e)
        If e.KeyCode = Keys.Escape Then
            CANCELADO = True
            Me.Close()
        End If
    End Sub

    Private Sub lv_Click(sender As Object, e As System.EventArgs) Handles lv.Click
        If lv.SelectedItems.Count = 0 Then
            MostrarError("Seleccione una opción.", Me.Text, "")
        Else
            CODIGO = Short.Parse(lv.SelectedItems(0).SubItems(1).Text)
            CANCELADO = False
            ' Closing a modal dialog does not dispose it, so the caller can still read CODIGO and CANCELADO.
            Me.Close()
        End If
    End Sub

    Private Sub lv_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles lv.KeyDown
        If e.KeyCode = Keys.Enter Then lv_Click(sender, e)
    End Sub

End Class
