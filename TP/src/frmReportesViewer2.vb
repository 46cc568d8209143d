''' <summary>
''' Declares frmReportesViewer2 with an empty body, adding no members here.
''' </summary>
Public Class frmReportesViewer2

End Class
