' Lists the TIPOS_HORARIO rows so one horario type can be picked. The constructor loads the list
' once. A click, Enter or F12 stores the selected row's TIPO, clears CANCELADO and closes, while
' Escape closes with CANCELADO left True.
Imports System.Data.SqlClient

Public Class frmBuscar_tipos_horario

    ''' <summary>
    ''' Starts True so any close that does not go through lv_Click counts as cancelled.
    ''' </summary>
    Public CANCELADO As Boolean = True
    Public TIPO As Melrilia_Datos_TP.mTipos.TiposHorarioENUM

    Public Sub New()
        InitializeComponent()

        'carga el registro
        Using cnDB As SqlConnection = New SqlConnection(Melrilia_Datos_TP.Module1.CADENA_CONEXION_SQLSERVER)
            cnDB.Open()
            Using daDB As SqlDataAdapter = New SqlDataAdapter("SELECT * FROM TIPOS_HORARIO ORDER BY CODIGO", cnDB)
                Dim dtDB As DataTable = New DataTable
                daDB.Fill(dtDB)

                For i As Int32 = 0 To dtDB.Rows.Count - 1
                    ' The item text stays empty, so TIPO and DESCRIPCION land in subitems 1 and 2,
                    ' and lv_Click reads subitem 1.
                    Dim i1 As ListViewItem = lv.Items.Add("")
                    i1.SubItems.Add(dtDB.Rows(i)("TIPO").ToString)
                    i1.SubItems.Add(dtDB.Rows(i)("DESCRIPCION").ToString)
                    If i = 0 Then i1.Selected = True
                Next
            End Using
        End Using
    End Sub

    Private Sub frmBuscar_tipos_horario_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F12 Then lv_Click(sender, e)
        If e.KeyCode = Keys.Escape Then
            CANCELADO = True
            Me.Close()
        End If
    End Sub

    Private Sub lv_Click(sender As Object, e As System.EventArgs) Handles lv.Click
        If lv.SelectedItems.Count = 0 Then
            MostrarError("Seleccione una opción.", "Tipo de registro de venta.", "")
            Exit Sub
        Else
            ' The TIPO text must parse as a Byte, 0 to 255, or this throws.
            TIPO = Byte.Parse(lv.SelectedItems(0).SubItems(1).Text)
            CANCELADO = False
            ' Closing a modal dialog does not dispose it, so the caller can still read TIPO and CANCELADO.
            Me.Close()
        End If
    End Sub

    Private Sub lv_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles lv.KeyDown
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.F12 Then
            ' Unlike a click, an empty selection is silently ignored here instead of being
            ' reported.
            If lv.SelectedItems.Count > 0 Then
                lv_Click(sender, e)
            End If
        End If
    End Sub

End Class
