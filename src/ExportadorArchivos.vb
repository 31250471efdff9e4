Imports ClosedXML.Excel
Imports System.IO

Partial Public Class GestorArchivos
''' <summary>
''' Writers for DataTable and DataSet exports. The CSV is built in memory and written in one call,
''' so the whole file is held as a single string.
''' </summary>
Public Class ExportadorArchivos
    ''' <summary>
    ''' Exporta un DataTable a un archivo CSV separado por ";" y codificado en UTF-8 con BOM.
    ''' </summary>
    ''' <param name="dt">DataTable de origen.</param>
    ''' <param name="rutaDestino">Ruta completa donde se guardará el CSV.</param>
    ''' <param name="delimitador">Delimitador a usar (por defecto ';').</param>
    Public Shared Sub ExportarDataTableACSV(ByVal dt As DataTable, ByVal rutaDestino As String, Optional ByVal delimitador As String = ";")
        ' A table with columns but no rows is still exported, as a header line only.
        If dt Is Nothing OrElse dt.Columns.Count = 0 Then
            Throw New ArgumentException("El DataTable no contiene columnas ni datos para exportar.")
        End If

        Dim sb As New System.Text.StringBuilder()

        ' Encabezados
        Dim encabezados = dt.Columns.Cast(Of DataColumn)().
            Select(Function(col) EscaparCampoCSV(col.ColumnName, delimitador))
        sb.AppendLine(String.Join(delimitador, encabezados))

        ' Filas
        For Each row As DataRow In dt.Rows
            ' Values follow the dt.Columns order for every row, keeping them aligned with the
            ' headers. A DBNull value becomes an empty field.
            Dim valores = dt.Columns.Cast(Of DataColumn)().
                Select(Function(col) EscaparCampoCSV(row(col).ToString(), delimitador))
            sb.AppendLine(String.Join(delimitador, valores))
        Next

        ' Guardar con UTF-8 y BOM (para que Excel reconozca tildes y eñes)
        File.WriteAllText(rutaDestino, sb.ToString(), New System.Text.UTF8Encoding(True))
    End Sub

    ''' <summary>
    ''' Quotes a field only when it contains the delimiter, a double quote, CR or LF, and doubles
    ''' any inner quotes. For example, with ";" the value a;"b" becomes "a;""b""". A null or empty
    ''' value is written as an empty field without quotes.
    ''' </summary>
    Private Shared Function EscaparCampoCSV(ByVal valor As String, ByVal delimitador As String) As String
        If String.IsNullOrEmpty(valor) Then Return ""
        If valor.Contains(delimitador) OrElse valor.Contains("""") OrElse valor.Contains(vbCr) OrElse valor.Contains(vbLf) Then
            valor = valor.Replace("""", """""")
            Return $"""{valor}"""
        End If
        Return valor
    End Function

    ''' <summary>
    ''' Exporta un DataTable a un archivo Excel (.xlsx) con una hoja.
    ''' </summary>
    ''' <param name="dt">DataTable que se desea exportar.</param>
    ''' <param name="rutaDestino">Ruta completa del archivo de salida (.xlsx).</param>
    ''' <param name="nombreHoja">Nombre opcional para la hoja de Excel.</param>
    Public Shared Sub ExportarDataTableAExcel(ByVal dt As DataTable, ByVal rutaDestino As String, Optional ByVal nombreHoja As String = "Datos")
        If dt Is Nothing Then Throw New ArgumentNullException(NameOf(dt))

        Using wb As New XLWorkbook()
            ' nombreHoja must satisfy Excel's sheet-name rules on length and characters, or adding
            ' the sheet fails.
            Dim ws = wb.Worksheets.Add(dt, nombreHoja)
            ws.Columns().AdjustToContents()
            wb.SaveAs(rutaDestino)
        End Using
    End Sub
    ''' <summary>
    ''' Exporta un DataSet completo a un archivo Excel con una hoja por cada tabla.
    ''' </summary>
    ''' <param name="ds">DataSet con los datos a exportar.</param>
    ''' <param name="rutaDestino">Ruta del archivo Excel</param>
    Public Shared Sub ExportarDataSetAExcel(ByVal ds As DataSet, ByVal rutaDestino As String)

        If ds Is Nothing OrElse ds.Tables.Count = 0 Then
            Throw New ArgumentException("El DataSet no contiene tablas para exportar.")
        End If

        Using wb As New XLWorkbook()
            Dim contador As Integer = 1

            For Each dt As DataTable In ds.Tables
                ' The counter advances for every table, named or not, so a fallback name reflects
                ' the table's position. For example, an unnamed third table becomes "Hoja3".
                Dim nombreHoja As String = If(String.IsNullOrWhiteSpace(dt.TableName), $"Hoja{contador}", dt.TableName)

                Dim ws = wb.Worksheets.Add(dt, nombreHoja)
                ws.Columns().AdjustToContents()
                contador += 1
            Next

            ' The workbook is saved once, after all sheets are added, so a failure on any table
            ' means no file is written.
            wb.SaveAs(rutaDestino)
        End Using

    End Sub

End Class
End Class
