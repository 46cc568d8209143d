''' <summary>
''' Mensajes de pantalla comunes. Si sugerencia está vacía, la sección Sugerencia no se muestra.
''' </summary>
Public Class oMessageBox

    Public Shared Sub MostrarError(ByVal mensaje As String, ByVal fuente As String, ByVal sugerencia As String, ByVal owner As IWin32Window)

        Dim texto As String = mensaje & vbCrLf & vbCrLf & "Fuente: " & vbCrLf & fuente & vbCrLf & vbCrLf
        If sugerencia <> "" Then texto &= "Sugerencia:" & vbCrLf & sugerencia
        MessageBox.Show(owner, texto, "ERROR", MessageBoxButtons.OK, MessageBoxIcon.Warning)

    End Sub

End Class
