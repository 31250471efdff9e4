Imports System.IO
Imports BELRINIA
Imports ClosedXML.Excel

' The mass order upload (Frm_CargaMasivaPedidos) reads its template through LectorArchivos: every
' sheet of the workbook becomes a table, the first row giving the column names.
Public Class ExcelImportTests

    <Fact>
    Public Sub PlantillaXlsxSeLeeConEncabezadosYCadaHoja()
        ' A GUID in "N" format (32 hex digits, no hyphens) gives each run its own file in the temp
        ' folder, so runs never overwrite each other's workbook.
        Dim ruta As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".xlsx")
        Using libro As New XLWorkbook()
            Dim hoja = libro.Worksheets.Add("Pedidos")
            hoja.Cell(1, 1).Value = "NumOrden"
            hoja.Cell(1, 2).Value = "CodCliente"
            hoja.Cell(1, 3).Value = "CantidadOrdenada"
            hoja.Cell(2, 1).Value = 1001
            hoja.Cell(2, 2).Value = "J-123"
            hoja.Cell(2, 3).Value = 3
            hoja.Cell(3, 1).Value = 1002
            hoja.Cell(3, 2).Value = "V-456"
            hoja.Cell(3, 3).Value = 7.5
            ' The second sheet holds only a header cell and no data rows, so the reader must still
            ' turn it into its own table.
            libro.Worksheets.Add("Notas").Cell(1, 1).Value = "Comentario"
            libro.SaveAs(ruta)
        End Using
        ' The Finally deletes the workbook even when an assertion fails.
        Try
            Dim datos As DataSet = GestorArchivos.LectorArchivos.LeerArchivoADataSet(ruta, True)

            ' Table names and order follow the sheets' order: Pedidos, then Notas.
            Assert.Equal({"Pedidos", "Notas"}, datos.Tables.Cast(Of DataTable).Select(Function(t) t.TableName).ToArray())
            Dim pedidos As DataTable = datos.Tables(0)
            Assert.Equal({"NumOrden", "CodCliente", "CantidadOrdenada"}, pedidos.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName).ToArray())
            ' Row 1 is used for the column names, so sheet rows 2 and 3 give two data rows.
            Assert.Equal(2, pedidos.Rows.Count)
            Assert.Equal("V-456", pedidos.Rows(1)("CodCliente"))
            ' Both values are compared as objects, so the cell must hold the number 7.5, not its
            ' text.
            Assert.Equal(7.5, pedidos.Rows(1)("CantidadOrdenada"))
        Finally
            File.Delete(ruta)
        End Try
    End Sub

End Class
