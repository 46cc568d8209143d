''' <summary>
''' Aviso no modal que VERSION.ACTUALIZA_BASE_DATOS muestra mientras actualiza la base de datos.
''' </summary>
Public Class frmVentanaMigrando

End Class
