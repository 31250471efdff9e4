' Binds the shared Globales.Data_Reporte to CRDocument, then shows that document through CRTar.
Partial Public Class ReportsLaunch
    Inherits Form

    Private Sub CargarReporte()
        CRDocument.SetDataSource(Globales.Data_Reporte)
        CRTar.ReportSource = CRDocument
        CRTar.Refresh()
    End Sub
End Class
