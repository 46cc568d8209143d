''' <summary>
''' Declares frmReportesViewer1 with an empty body, adding no members here.
''' </summary>
Public Class frmReportesViewer1

End Class
