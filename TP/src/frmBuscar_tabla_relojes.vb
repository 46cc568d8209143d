''' <summary>
''' Clock picker: frmBuscar_tabla over TABLA_RELOJES.
''' </summary>
Public Class frmBuscar_tabla_relojes
    Inherits frmBuscar_tabla

    Public Sub New()
        MyBase.New()
        Me.Text = "Relojes"
        Me.SQL = "SELECT CODIGO, DESCRIPCION FROM TABLA_RELOJES ORDER BY CODIGO"
    End Sub

End Class
