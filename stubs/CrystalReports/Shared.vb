' Stands in for CrystalDecisions.Shared, the export settings of the Crystal Reports runtime: only the
' settings the project sets before ReportDocument.Export (a file on disk, in PDF format).
Namespace CrystalDecisions.Shared

    Public Enum ExportDestinationType
        DiskFile = 1
    End Enum

    Public Enum ExportFormatType
        PortableDocFormat = 5
    End Enum

    Public Class ExportOptions
        Public Property ExportDestinationType As ExportDestinationType
        Public Property ExportFormatType As ExportFormatType
        Public Property DestinationOptions As Object
        Public Property FormatOptions As Object
    End Class

    Public Class DiskFileDestinationOptions
        Public Property DiskFileName As String
    End Class

    Public Class PdfRtfWordFormatOptions
    End Class

End Namespace
