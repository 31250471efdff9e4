' Stands in for RawPrinterHelper, the helper that sends raw printer language (ZPL labels) straight to
' a Windows printer through the spooler. There is no printer here: each job is appended to a file
' named after the printer in one spool folder, so a run can read exactly what was printed. The
' folder is %BELRINIA_SPOOL% when set, otherwise "belrinia-spool" under the temp folder.
Imports System
Imports System.IO
Imports System.Text

Public Class RawPrinterHelper

    ''' <summary>Sends the text as one raw job to the named printer: appends it to that printer's spool file.</summary>
    Public Shared Function SendStringToPrinter(ByVal szPrinterName As String, ByVal szString As String) As Boolean
        Try
            File.AppendAllText(SpoolFile(szPrinterName), szString, New UTF8Encoding(False))
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>The spool file of a printer: its name with characters a file name can't hold made "_".</summary>
    Private Shared Function SpoolFile(ByVal printerName As String) As String
        Dim folder As String = Environment.GetEnvironmentVariable("BELRINIA_SPOOL")
        If String.IsNullOrEmpty(folder) Then folder = Path.Combine(Path.GetTempPath(), "belrinia-spool")
        Directory.CreateDirectory(folder)
        Dim name As String = If(String.IsNullOrEmpty(printerName), "default", printerName)
        For Each c As Char In Path.GetInvalidFileNameChars().Concat({"\"c, "/"c, ":"c})
            name = name.Replace(c, "_"c)
        Next
        Return Path.Combine(folder, name & ".prn")
    End Function

End Class
