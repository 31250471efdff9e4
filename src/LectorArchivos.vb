Imports ExcelDataReader
Imports System.IO

Partial Public Class GestorArchivos
''' <summary>
''' Readers built on ExcelDataReader. Both methods choose the reader from the file extension. They
''' differ only in returning the first sheet or the whole DataSet.
''' </summary>
Public Class LectorArchivos
    ''' <summary>
    ''' Lee un archivo Excel (.xlsx, .xls) o CSV y lo devuelve como DataTable.
    ''' </summary>
    ''' <param name="rutaArchivo">Ruta completa del archivo a leer.</param>
    ''' <param name="primeraFilaEsEncabezado">True si la primera fila son nombres de columna.</param>
    ''' <returns>DataTable con los datos del archivo.</returns>
    Public Shared Function LeerArchivoADataTable(ByVal rutaArchivo As String, Optional ByVal primeraFilaEsEncabezado As Boolean = True) As DataTable
        ' Lowercased so that ".XLSX" or ".Csv" still match. A path with no extension gives "" and
        ' falls through to the NotSupportedException branch.
        Dim extension As String = Path.GetExtension(rutaArchivo).ToLower()
        ' FileShare.ReadWrite lets the file be read while another process still holds it open for
        ' writing.
        Using stream = File.Open(rutaArchivo, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
            Dim reader As IExcelDataReader = Nothing

            Select Case extension
                Case ".xlsx"
                    reader = ExcelReaderFactory.CreateOpenXmlReader(stream)
                Case ".xls"
                    reader = ExcelReaderFactory.CreateBinaryReader(stream)
                Case ".csv"
                    Dim configCsv As New ExcelReaderConfiguration() With {
                    .FallbackEncoding = System.Text.Encoding.UTF8
                }

                    ' The CSV reader uses UTF-8 as its fallback encoding, which matches what
                    ' ExportadorArchivos writes.
                    reader = ExcelReaderFactory.CreateCsvReader(stream, configCsv)
                Case Else
                    Throw New NotSupportedException($"La extensión '{extension}' no es soportada.")
            End Select
            ' The reader is disposed before the stream it reads from, because the inner Using
            ' block closes first.
            Using reader
                ' When primeraFilaEsEncabezado is True, the first row becomes the column names.
                ' When it is False, the columns get generated names and the first row stays as
                ' data.
                Dim result As DataSet = reader.AsDataSet(New ExcelDataSetConfiguration() With {
                    .ConfigureDataTable = Function(tableReader) New ExcelDataTableConfiguration() With {
                    .UseHeaderRow = primeraFilaEsEncabezado
                }
                })
                ' A file that yields no tables returns an empty DataTable with no columns rather
                ' than Nothing, so callers can check Columns.Count.
                If result IsNot Nothing AndAlso result.Tables.Count > 0 Then
                    Return result.Tables(0)
                Else
                    Return New DataTable()
                End If

            End Using
        End Using
    End Function

    ''' <summary>
    ''' Lee un archivo Excel (.xlsx, .xls) o CSV y lo devuelve como DataSet.
    ''' </summary>
    ''' <param name="rutaArchivo">Ruta completa del archivo a leer.</param>
    ''' <param name="primeraFilaEsEncabezado">True si la primera fila son nombres de columna.</param>
    ''' <returns>DataSet con los datos del archivo.</returns>

    Public Shared Function LeerArchivoADataSet(ByVal rutaArchivo As String, Optional ByVal primeraFilaEsEncabezado As Boolean = True) As DataSet
        Dim extension As String = Path.GetExtension(rutaArchivo).ToLower()
        Using stream = File.Open(rutaArchivo, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
            Dim reader As IExcelDataReader = Nothing

            Select Case extension
                Case ".xlsx"
                    reader = ExcelReaderFactory.CreateOpenXmlReader(stream)
                Case ".xls"
                    reader = ExcelReaderFactory.CreateBinaryReader(stream)
                Case ".csv"
                    Dim configCsv As New ExcelReaderConfiguration() With {
                    .FallbackEncoding = System.Text.Encoding.UTF8
                }

                    reader = ExcelReaderFactory.CreateCsvReader(stream, configCsv)
                Case Else
                    Throw New NotSupportedException($"La extensión '{extension}' no es soportada.")
            End Select
            Using reader
                ' Every sheet comes back as its own table. The result is returned as is, without
                ' the empty-file fallback used by LeerArchivoADataTable.
                Return reader.AsDataSet(New ExcelDataSetConfiguration() With {
                    .ConfigureDataTable = Function(tableReader) New ExcelDataTableConfiguration() With {
                    .UseHeaderRow = primeraFilaEsEncabezado
                }
                })


            End Using
        End Using
    End Function

End Class
End Class
