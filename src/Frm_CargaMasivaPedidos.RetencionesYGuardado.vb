' Computes an order header's IVA, ISLR and municipal retentions, saves the loaded orders, renames
' the source file to mark it processed and exports an empty order template. CalcularRetenciones
' reads the order lines from DsPedido.Tables("LINE"), fetches the rates for each retention code
' through Ws.GetRetencionAllByCodigo and writes every amount into the CabeceraPedido it receives.
' The upload button calls GuardarPedidos and, only when it returns "0", renames the file named in
' Txt_RutaData and clears the form. Three timers share the form's flag field to blink the path box
' and the read button, and Timer2 stops all three.
Imports ExcelDataReader
Imports System.Data
Imports System.IO
Imports System.Linq
Imports System.Reflection.Emit
Imports System.Text.RegularExpressions
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Windows.Forms
Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices
Imports Newtonsoft.Json
Imports BELRINIA.Frm_CargaMasivaPedidos

Partial Public Class Frm_CargaMasivaPedidos
    Inherits System.Windows.Forms.Form

#Region "Detalle Pedidos"
    ''' <summary>
    ''' One article line of an order: article code, quantity, unit of measure and warehouse,
    ''' starting as empty strings and zero.
    ''' </summary>
    Public Class LineaPedido
        Public Property CodigoArticulo As String = ""
        Public Property Cantidad As Decimal = 0
        Public Property UnidadMedida As String = ""
        Public Property CodigoAlmacen As String = ""
    End Class


#End Region

    Partial Public Class CabeceraPedido
        Public Property NumOrden As String = ""
        Public Property CodCliente As String = ""
        Public Property NombreCliente As String = ""
        Public Property Direccion As String = ""
        Public Property Telefono As String = ""
        Public Property FechaOrden As Date = #1/1/1999#
        Public Property Comentario As String = ""
        Public Property SubTotal As Decimal = 0
        Public Property Descuento As Decimal = 0
        Public Property Impuesto As Decimal = 0
        Public Property Total As Decimal = 0
        ''' <summary>
        ''' CalcularRetenciones overwrites the three retention amounts and TotalRetencion, their
        ''' sum, on every call.
        ''' </summary>
        Public Property MontoRetencionIVA As Decimal = 0
        Public Property MontoRetencionISLR As Decimal = 0
        Public Property MontoRetencionRRMM As Decimal = 0
        Public Property TotalRetencion As Decimal = 0
        Public Property PorcDescFidelizacion As Decimal = 0
        ''' <summary>
        ''' When True, CalcularRetenciones computes an IVA retention from the tax amount it is
        ''' given.
        ''' </summary>
        Public Property AgenteRetencionIVA As Boolean = False
    End Class
#Region "CalculoRetenciones"
    ''' <summary>
    ''' Fills the header's retention fields in three independent blocks, each gated by its own agent
    ''' flag. IVA depends only on the Impuesto argument, while ISLR and municipal retentions are
    ''' built from the LINE table of DsPedido, grouped by retention code.
    ''' </summary>
    Private Sub CalcularRetenciones(ByRef pedido As CabeceraPedido, ByVal Impuesto As Decimal)
        ' The ISLR and municipal amounts below are accumulated with +=, so without this reset a
        ' second call on the same header would add onto the previous results.
        pedido.MontoRetencionIVA = 0
        pedido.MontoRetencionISLR = 0
        pedido.MontoRetencionRRMM = 0
        pedido.TotalRetencion = 0

        If pedido.AgenteRetencionIVA = True Then
            Dim MontoTempo_IVA As Decimal = 0

            ' For example, a tax of 160 with PorcRetencionIVA 75 gives 120.
            MontoTempo_IVA = (Impuesto * pedido.PorcRetencionIVA) / 100

            ' FormatNumber yields a string rounded to two decimals, which is converted back to
            ' Decimal on assignment.
            pedido.MontoRetencionIVA = FormatNumber(MontoTempo_IVA, 2)
        End If


        ' Collects each distinct non-empty ISLR code among lines flagged AplicaISLR, sorted, so
        ' each code's rate is fetched only once. With no such lines the list is empty and ISLR
        ' stays 0.
        If pedido.AgenteRetencionISLR = True Then
            Dim codigosOrdenados = DsPedido.Tables("LINE").AsEnumerable() _
            .Where(Function(row) row.Field(Of Boolean)("AplicaISLR") = True AndAlso Not String.IsNullOrEmpty(row.Field(Of String)("CodRetISLR"))) _
            .GroupBy(Function(row) row.Field(Of String)("CodRetISLR")) _
            .Select(Function(group) group.Key) _
            .OrderBy(Function(code) code) _
            .ToList()


            If codigosOrdenados.Count > 0 Then
                For Each xnumRetencion In codigosOrdenados
                    Dim xDataRetencion As New DataSet
                    ' Only the first row of the first returned table is read; a code with no
                    ' tables or no rows adds nothing.
                    xDataRetencion = Ws.GetRetencionAllByCodigo(xnumRetencion)

                    If xDataRetencion.Tables.Count > 0 Then
                        If xDataRetencion.Tables(0).Rows.Count > 0 Then
                            Dim MontoRetencion As Decimal = 0
                            Dim baseIVA As Decimal

                            ' The base is the sum, over lines flagged AplicaISLR with this code, of
                            ' price (4 decimals) times quantity (3 decimals) minus all three
                            ' discounts, scaled by PorcBaseImponible. For example, lines netting 1000
                            ' with PorcBaseImponible 90 give a base of 900.
                            baseIVA = DsPedido.Tables("LINE").AsEnumerable().Where(Function(c) c.Field(Of Boolean)("AplicaISLR") = True AndAlso c.Field(Of String)("CodRetISLR") = xnumRetencion).Sum(Function(c) ((Math.Round(c.Field(Of Decimal)("Precio"), 4) * Math.Round(c.Field(Of Decimal)("Cantidad"), 3)) - (Math.Round(c.Field(Of Decimal)("MontoDescuento"), 2) + Math.Round(c.Field(Of Decimal)("MontoDescuentoFidel") + c.Field(Of Decimal)("MontoDescuentoFormPago"), 2)))) * (xDataRetencion.Tables(0).Rows(0).Item("PorcBaseImponible") / 100)

                            ' The rate applies to the scaled base, e.g. base 900 at Porcentaje 3
                            ' gives 27.
                            MontoRetencion = baseIVA * (xDataRetencion.Tables(0).Rows(0).Item("Porcentaje") / 100)

                            ' Sustraendo is subtracted only when the base strictly exceeds
                            ' BaseMinima, e.g. 27 minus 10 leaves 17; a base equal to or below the
                            ' minimum yields no retention for this code.
                            If baseIVA > xDataRetencion.Tables(0).Rows(0).Item("BaseMinima") Then
                                MontoRetencion = MontoRetencion - xDataRetencion.Tables(0).Rows(0).Item("Sustraendo")
                            Else
                                MontoRetencion = 0
                            End If

                            ' Each code's amount is rounded to two decimals before being added, so
                            ' the total is a sum of per-code rounded values.
                            pedido.MontoRetencionISLR += FormatNumber(MontoRetencion, 2)
                        End If
                    End If
                Next
            End If
        End If


        ' Municipal retention follows the same per-code grouping as ISLR but uses the AplicaRRMM
        ' and CodRetRRMM columns.
        If pedido.AgenteRetencionMunicipal = True Then

            Dim codigosOrdenados = DsPedido.Tables("LINE").AsEnumerable() _
            .Where(Function(row) row.Field(Of Boolean)("AplicaRRMM") = True AndAlso Not String.IsNullOrEmpty(row.Field(Of String)("CodRetRRMM"))) _
            .GroupBy(Function(row) row.Field(Of String)("CodRetRRMM")) _
            .Select(Function(group) group.Key) _
            .OrderBy(Function(code) code) _
            .ToList()


            If codigosOrdenados.Count > 0 Then
                For Each xnumRetencion In codigosOrdenados
                    Dim xDataRetencion As New DataSet
                    xDataRetencion = Ws.GetRetencionAllByCodigo(xnumRetencion)

                    If xDataRetencion.Tables.Count > 0 Then
                        If xDataRetencion.Tables(0).Rows.Count > 0 Then

                            Dim baseIgv As Decimal = 0
                            ' The line net is computed exactly as in the ISLR base, but it is not
                            ' scaled by PorcBaseImponible, and no BaseMinima or Sustraendo applies
                            ' here.
                            baseIgv = DsPedido.Tables("LINE").AsEnumerable.Where(Function(c) c.Field(Of Boolean)("AplicaRRMM") = True AndAlso c.Field(Of String)("CodRetRRMM") = xnumRetencion).Sum(Function(c) ((Math.Round(c.Field(Of Decimal)("Precio"), 4) * Math.Round(c.Field(Of Decimal)("Cantidad"), 3)) - (Math.Round(c.Field(Of Decimal)("MontoDescuento"), 2) + Math.Round(c.Field(Of Decimal)("MontoDescuentoFidel") + c.Field(Of Decimal)("MontoDescuentoFormPago"), 2))))

                            ' For example, a net of 1000 at Porcentaje 2 adds 20.00.
                            pedido.MontoRetencionRRMM += FormatNumber(baseIgv * (xDataRetencion.Tables(0).Rows(0).Item("Porcentaje") / 100), 2)
                        End If
                    End If
                Next
            End If
        End If

        pedido.TotalRetencion = pedido.MontoRetencionIVA + pedido.MontoRetencionISLR + pedido.MontoRetencionRRMM

    End Sub
#End Region


    Private Sub Btn_uploadPOS_Click(sender As Object, e As EventArgs) Handles Btn_uploadPOS.Click
        ' An empty header grid stops the upload before anything is sent.
        If Grd_DatosHDR.Rows.Count <= 0 Then
            MsgBox("No existen registros para cargar")
            Exit Sub
        End If

        ' The file is renamed and the form cleared only after a successful save; on any failure
        ' GuardarPedidos has already shown the error and the form keeps its data.
        If GuardarPedidos() = "0" Then
            RenombraArchivoCSV(Txt_RutaData.Text)
            LimpiarControles()
            FrmMensaje_SoloAceptar.Show("Pedidos Cargados Correctamente", "Información del Sistema")
        End If
    End Sub

    ''' <summary>
    ''' Returns "0" when the call on DatosPedidos reports "0", and "1" otherwise. Both a non-"0"
    ''' result and an exception are shown to the user before returning.
    ''' </summary>
    Private Function GuardarPedidos() As String
        Try
            Dim pRes As String
            pRes = Ws.CreateUpdatePedidosMasivosTrans(DatosPedidos)
            If pRes = "0" Then
                Return "0"
            Else
                MsgBox(String.Format("Error guardando Padidos: {0}", pRes), MsgBoxStyle.Critical)
                Return "1"
            End If
        Catch ex As Exception
            MsgBox(String.Format("Error guardando Padidos: {0}", ex.Message))
            Return "1"
        End Try
    End Function

    ''' <summary>
    ''' Returns True even when the move fails, because the inner handler reports that error itself;
    ''' False comes only from an exception while building the destination path.
    ''' </summary>
    Public Function RenombraArchivoCSV(ByVal rutaArchivo As String) As Boolean
        Try
            Dim rutaOrig = rutaArchivo
            Dim rutaDest = rutaArchivo

            Dim extension As String = Path.GetExtension(rutaDest)
            ' The file name is upper-cased and its extension replaced, so "C:\data\pedidos.csv"
            ' becomes "C:\data\PEDIDOS-Procesado.csv", keeping the extension's original case.
            rutaDest = IO.Path.Combine(IO.Path.GetDirectoryName(rutaArchivo), Replace(UCase(IO.Path.GetFileName(rutaArchivo)), UCase($"{extension}"), $"-Procesado{extension}"))

            ' Renombrar el archivo
            Try
                System.IO.File.Move(rutaOrig, rutaDest)
            Catch ex As Exception
                MsgBox("Error al renombrar el archivo: " & ex.Message)
            End Try

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Builds a table with the expected column headers and no rows, and writes it as the blank
    ''' template in the format chosen by the extension.
    ''' </summary>
    Private Sub Btn_ExportarPlantilla_Click(sender As Object, e As EventArgs) Handles Btn_ExportarPlantilla.Click
        Dim dt As New DataTable()
        dt.Columns.Add("NumOrden", GetType(String))
        dt.Columns.Add("CodCliente", GetType(String))
        dt.Columns.Add("NombreCliente", GetType(String))
        dt.Columns.Add("Direccion", GetType(String))
        dt.Columns.Add("FechaOrden", GetType(Date))
        dt.Columns.Add("Comentario", GetType(String))
        dt.Columns.Add("CodigoArticulo", GetType(String))
        dt.Columns.Add("CantidadOrdenada", GetType(Decimal))
        dt.Columns.Add("UnidadMedida", GetType(String))
        dt.Columns.Add("CodigoAlmacen", GetType(String))

        Dim dlg As New SaveFileDialog()
        dlg.Title = "Guardar Plantilla de Pedidos"
        ' The first filter, .xlsx, is preselected, and AddExtension appends it when the user types
        ' a name without one.
        dlg.Filter =
        "Libro de Excel (*.xlsx)|*.xlsx|" &
        "Archivos CSV delimitado por punto y coma (*.csv)|*.csv|" &
        "Archivos de Texto delimitado (*.txt)|*.txt"
        dlg.FilterIndex = 1
        dlg.FileName = "PlantillaPedidosVenta"
        dlg.DefaultExt = "xlsx"
        dlg.AddExtension = True

        If dlg.ShowDialog() = DialogResult.OK Then
            Try
                Dim ext = Path.GetExtension(dlg.FileName).ToLower()

                ' The format is decided by the final extension, lower-cased, not by the selected
                ' filter index.
                Select Case ext
                    Case ".xlsx"
                        ' Exportación nativa con ClosedXML
                        GestorArchivos.ExportadorArchivos.ExportarDataTableAExcel(dt, dlg.FileName, "Pedidos")

                    ' An .xls name is written as .xlsx next to it, so the saved file differs from
                    ' the one the user typed.
                    Case ".xls"
                        ' Si el usuario eligió .xls, renombramos el archivo a .xlsx para usar ClosedXML
                        Dim newPath = Path.ChangeExtension(dlg.FileName, ".xlsx")
                        GestorArchivos.ExportadorArchivos.ExportarDataTableAExcel(dt, newPath, "Pedidos")

                    Case ".csv", ".txt"
                        ' Exportación delimitado por ";"
                        GestorArchivos.ExportadorArchivos.ExportarDataTableACSV(dt, dlg.FileName, ";")

                    ' Exits before the success message, so no file is written for other
                    ' extensions.
                    Case Else
                        MessageBox.Show($"Formato '{ext}' no reconocido. Seleccione .xlsx, .csv o .txt.",
                        "Formato no válido", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Sub
                End Select

                MessageBox.Show("Archivo exportado correctamente.",
                "Éxito", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Catch ex As Exception
                MessageBox.Show("Ocurrió un error al exportar: " & ex.Message,
                "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    Private Sub Frm_CargaMasivaPedidos_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            'Cerrando proceso splash
            For Each p As Process In Process.GetProcessesByName("splash")
                p.Kill()
            Next
        Catch ex As Exception

        End Try
    End Sub
#Region "TIMERS"
    ''' <summary>
    ''' Each tick toggles the path box between the highlight yellow and white, using the flag shared
    ''' with Timer3.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        If flag Then
            Txt_RutaData.BackColor = Color.FromArgb(254, 240, 158)

            flag = False
        Else
            Txt_RutaData.BackColor = Color.White
            flag = True
        End If
    End Sub

    ''' <summary>
    ''' Stops all three timers and restores either control still left in the highlight color.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Timer1.Stop()
        Timer2.Stop()
        Timer3.Stop()

        If Txt_RutaData.BackColor = Color.FromArgb(254, 240, 158) Then Txt_RutaData.BackColor = Color.White
        If Btn_LeerData.BackColor = Color.FromArgb(254, 240, 158) Then Btn_LeerData.BackColor = Color.FromArgb(140, 177, 218)
    End Sub

    ''' <summary>
    ''' Toggles the read button between the highlight yellow and its normal blue, sharing flag with
    ''' Timer1.
    ''' </summary>
    Private Sub Timer3_Tick(sender As Object, e As EventArgs) Handles Timer3.Tick
        If flag Then
            Btn_LeerData.BackColor = Color.FromArgb(254, 240, 158)
            flag = False
        Else
            Btn_LeerData.BackColor = Color.FromArgb(140, 177, 218)
            flag = True
        End If
    End Sub
#End Region

End Class
