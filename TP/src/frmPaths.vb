''' <summary>
''' Elige la carpeta de datos (oConfiguracionPATHs.PATHS) con la que se trabaja. La columna 1 de lv
''' tiene la carpeta; Module1 lee la fila elegida cuando CANCELADO es False.
''' </summary>
Public Class frmPaths

    Public CANCELADO As Boolean = True

    Private Sub frmPaths_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        For Each path As String In DrabeTor.oConfiguracionPATHs.PATHS
            lv.Items.Add((lv.Items.Count + 1).ToString).SubItems.Add(path)
        Next
        If lv.Items.Count > 0 Then lv.Items(0).Selected = True
    End Sub

    Private Sub cmdAceptar_Click(sender As Object, e As EventArgs) Handles cmdAceptar.Click, lv.DoubleClick
        CANCELADO = False
        Me.Close()
    End Sub

    Private Sub cmdCancelar_Click(sender As Object, e As EventArgs) Handles cmdCancelar.Click
        CANCELADO = True
        Me.Close()
    End Sub

End Class
