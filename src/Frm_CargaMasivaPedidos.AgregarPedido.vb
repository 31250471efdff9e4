' Validates an order's lines and totals, then adds a single header row for that order to the
' shared DsPedido "HDR" table. Each line goes through BuscarProducto and the order through
' SumaFactura before anything is written. After that, the header takes client data from the first
' row of DsCliente, settings from ConfigPOS and the totals held on the pedido object. Several
' header amounts are summed over every row in DsPedido's "LINE" table at call time. The function
' returns "0" on success and an error message otherwise.
Imports System.Data.SqlClient
Imports ClosedXML
Imports ClosedXML.Excel
Imports Bunifu
Imports Newtonsoft

Partial Public Class Frm_CargaMasivaPedidos
    Inherits System.Windows.Forms.Form


#Region "Objetos comunes del POS"

    ''' <summary>
    ''' The string result is the status: "0" means the header row was added, and any other text is
    ''' an error message. DsCliente must hold at least one row in its first table. If it does not,
    ''' the indexing throws, and that exception's message is returned.
    ''' </summary>
    Public Function AgregarPedidoDataSet(pedido As CabeceraPedido, DsCliente As DataSet) As String
        Try
            Dim err = ""
            ' Lines are checked in order, and the first result other than "0" stops the method
            ' before any header row exists.
            For Each linea As LineaPedido In pedido.Lineas
                err = BuscarProducto(linea.CodigoArticulo, linea.CodigoAlmacen, linea.UnidadMedida, linea.Cantidad, pedido)
                If err <> "0" Then Throw New Exception(err)
            Next
            ' This runs only after every line passed, and the header below reads the pedido's
            ' SubTotal, Descuento, Impuesto and Total.
            err = SumaFactura(pedido)
            If err <> "0" Then Throw New Exception(err)

            Dim NewRow As DataRow
            ' NewRow only creates a row with the HDR schema; the table does not hold it until
            ' Rows.Add below.
            NewRow = DsPedido.Tables("HDR").NewRow

            NewRow("NumFactura") = pedido.NumPedido
            NewRow("NumTicketFiscal") = pedido.NumPedido
            NewRow("FechaFactura") = pedido.FechaOrden
            NewRow("CodCliente") = DsCliente.Tables(0).Rows(0)("CodCliente")
            NewRow("NomCliente") = DsCliente.Tables(0).Rows(0)("NomCliente")
            NewRow("Direccion") = DsCliente.Tables(0).Rows(0)("Direccion")
            NewRow("CodigoVendedorSAP") = "-1"
            NewRow("NombreVendedorSAP") = ""
            NewRow("CodigoVendedorPOS") = ""
            NewRow("NombreVendedorPOS") = ""
            NewRow("SubTotal") = pedido.SubTotal
            NewRow("PorcDescuento") = 0D
            NewRow("MontoDescuento") = pedido.Descuento
            NewRow("MontoImpuesto") = pedido.Impuesto
            ' Exempt amount is TotalLinea minus MontoDescuento over LINE rows whose PorcImpuesto
            ' is 0. For example, exempt rows of 100−10 and 50−0 give 140.
            NewRow("Exento") = (From s In DsPedido.Tables("LINE") Where s.Field(Of Decimal)("PorcImpuesto") = 0 Select s.Field(Of Decimal)("TotalLinea") - s.Field(Of Decimal)("MontoDescuento")).Sum
            ' When SumaRetencionEnPago is set, retentions are taken off the total: 1160 with 60
            ' retained stores 1100; otherwise pedido.Total is stored unchanged.
            NewRow("Total") = pedido.Total - If(ConfigPOS.SumaRetencionEnPago, pedido.TotalRetencion, 0)
            NewRow("MontoSinAplicar") = 0
            NewRow("NCobro") = ""
            NewRow("Comentario") = pedido.Comentario
            NewRow("CodCaja") = CodCaja
            NewRow("NomCaja") = "BACKOFFICE"
            NewRow("NCorteZ") = 1
            NewRow("SerieSAP") = ""
            NewRow("Rif") = DsCliente.Tables(0).Rows(0)("RifCliente")
            NewRow("Telefono") = DsCliente.Tables(0).Rows(0)("Telefono")
            NewRow("Cobrada") = True
            NewRow("EnEspera") = True
            NewRow("EnviadoASAP") = False
            NewRow("NumNotaCredito") = ""
            NewRow("Almacen") = ""
            ' The branch code is followed by a fixed suffix, so branch "01" gives "01C0-000001".
            NewRow("CodApertura") = $"{ConfigPOS.Sucursal.CodSucursal}C0-000001"
            NewRow("Orden") = 1
            NewRow("CodigoMoneda") = ConfigPOS.CodMonedaSap
            NewRow("NumDocConsPOS") = 0
            NewRow("DocEntry") = 0
            NewRow("CodClienteContado") = DsCliente.Tables(0).Rows(0)("CodCliente")
            NewRow("Error") = ""
            NewRow("FechaCreacion") = Today.Date
            NewRow("FechaModificacion") = Today.Date
            NewRow("Usuario") = Usuario
            NewRow("Retencion") = pedido.MontoRetencionIVA
            NewRow("Comprobante") = ""
            NewRow("Tasa") = pedido.PorcRetencionIVA
            NewRow("CantDiasCredito") = pedido.CantDiasCredito
            ' The due date is FechaOrden plus CantDiasCredito days; zero days makes it equal to
            ' the order date.
            NewRow("FechaVencimiento") = DateAdd(DateInterval.Day, pedido.CantDiasCredito, pedido.FechaOrden)
            NewRow("TipoFacturacion") = ""
            NewRow("TasaUSD") = ConfigPOS.TasaCambio.TasaUsd
            NewRow("TasaEUR") = ConfigPOS.TasaCambio.TasaEuro
            NewRow("TasaCOP") = ConfigPOS.TasaCambio.TasaPesos
            NewRow("MontoIGTF") = 0D
            NewRow("BaseIGTF") = 0D
            NewRow("MontoSinAplicarUSD") = 0D
            NewRow("FacturaACredito") = False
            NewRow("RefFactCredito") = ""
            NewRow("DocumentoBase") = ""
            NewRow("NCotizacion") = ""
            NewRow("TipoDescuento") = ""
            NewRow("NoFiscal") = False
            NewRow("NroControl") = ""
            NewRow("MontoDescuentoCabecera") = 0D
            ' Sums span all rows in LINE, and an empty table yields 0. A DBNull in any summed
            ' column makes Field(Of Decimal) throw, which the Catch turns into the return message.
            NewRow("MontoDescuentoLinea") = (From s In DsPedido.Tables("LINE") Select s.Field(Of Decimal)("MontoDescuento")).Sum
            NewRow("PorcentajeDescFidel") = pedido.PorcDescFidelizacion
            NewRow("MontoDescuentoFidel") = (From s In DsPedido.Tables("LINE") Select s.Field(Of Decimal)("MontoDescuentoFidel")).Sum
            NewRow("PuntosFidelizacionGanados") = 0D
            NewRow("PuntosFidelizacionGastados") = 0D
            NewRow("PuntosFidelizacionDev") = 0D
            NewRow("MontoDescuentoFormPago") = (From s In DsPedido.Tables("LINE") Select s.Field(Of Decimal)("MontoDescuentoFormPago")).Sum
            NewRow("MontoDescuentoFormPagoUsd") = (From s In DsPedido.Tables("LINE") Select s.Field(Of Decimal)("MontoDescuentoFormPagoUsd")).Sum
            NewRow("CodPromocionFormPago") = ""
            NewRow("PorcDescFormPago") = 0D
            NewRow("NumDocBase") = ""
            NewRow("NumTicketFiscalBase") = ""
            NewRow("NroControlDocBase") = ""
            NewRow("EnviadoFactElect") = False
            NewRow("MonedaFE") = "bs"
            NewRow("PorcISLR") = 0D
            NewRow("MontoBaseISLR") = 0D
            NewRow("MontoISLR") = pedido.MontoRetencionISLR
            NewRow("PorcRRMMM") = 0D
            NewRow("MontoRRMM") = pedido.MontoRetencionRRMM
            NewRow("TotalRetenciones") = pedido.TotalRetencion
            NewRow("CodCondicionDeCredito") = ""
            NewRow("BaseIGTF_Usd") = 0
            NewRow("MontoIGTF_Usd") = 0
            NewRow("strongId") = ""
            NewRow("NroTurno") = 1
            NewRow("CodRepartidor") = ""
            NewRow("NomRepartidor") = ""
            NewRow("CanalVenta") = ""
            NewRow("NomCanalVenta") = ""
            NewRow("MetodoEnvio") = ""
            NewRow("MetodoEnvio") = ""
            ' The external order number is kept in Adicional06, while NumPedido fills both
            ' NumFactura and NumTicketFiscal.
            NewRow("Adicional06") = pedido.NumOrden

            ' The row is added only after every column was set, so a failure anywhere above leaves
            ' HDR without a partial row.
            DsPedido.Tables("HDR").Rows.Add(NewRow)

            Return "0"
        Catch ex As Exception
            Return ex.Message
        End Try
    End Function


#End Region

End Class
