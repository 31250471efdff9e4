' Adds a combo to an order loaded in bulk. It looks up the combo by code and writes one header
' line for it into the LINE table of DsPedido, or raises the quantity of the header line already
' there. It then passes each component of the combo to AgregarDetalleCombo. Results travel as
' strings: "0" means success and any other text is an error message, and AgregarDetalleCombo is
' checked against the same convention.
Imports System.ComponentModel
Imports ClosedXML.Excel
Imports ExcelDataReader
Imports NORVALOR_ComponentesVisuales
Imports Newtonsoft.Json

Partial Public Class Frm_CargaMasivaPedidos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Never lets an exception escape; callers must compare the result to "0". Lookup failures, an
    ''' inactive combo and component errors all come back as message text.
    ''' </summary>
    Friend Function AgregarCombo(Codigo As String, pedido As CabeceraPedido) As String

        Try
            Dim msj As String = ""

            Dim DsCombo As New DataSet
            ' Table 0 is read as the combo header (first row only) and table 1 as its component
            ' rows. An empty header table fails at Rows(0) and returns that exception's message.
            DsCombo = Ws.ConsultarLineaCodigo(Codigo)

            ' An inactive combo stops here, before DsPedido is changed.
            If DsCombo.Tables(0).Rows(0)("inactivo") = True Then
                Throw New Exception("Combo inactivo favor verificar.")
            End If

            ' Matching CodArticulo against the combo code makes a repeated combo add to its
            ' existing header line instead of creating a second one; only the first match is ever
            ' updated.
            Dim ArticuloExiste = DsPedido.Tables("LINE").AsEnumerable().Where(Function(Part) Part.Field(Of String)("CodArticulo") = DsCombo.Tables(0).Rows(0)("CodCombo")).ToArray()

            If ArticuloExiste.Length = 0 Then

                Dim NuevaLinea As DataRow = DsPedido.Tables("LINE").NewRow()

                NuevaLinea("NumFactura") = pedido.NumPedido
                ' Numbering counts every row already in LINE, including component rows, so with 3
                ' rows present the new line gets 4.
                NuevaLinea("NumLineas") = DsPedido.Tables("LINE").Rows.Count + 1

                NuevaLinea("CodArticulo") = DsCombo.Tables(0).Rows(0)("CodCombo")
                NuevaLinea("Descripcion") = DsCombo.Tables(0).Rows(0)("NombreCombo")

                NuevaLinea("Cantidad") = 1
                NuevaLinea("Precio") = 0
                NuevaLinea("PorcDescuento") = 0
                NuevaLinea("MontoDescuento") = 0
                NuevaLinea("TotalLinea") = 0
                NuevaLinea("Exento") = 0
                NuevaLinea("CodigoAlmacen") = Almacen.CodigoAlmacen

                'CodBarra y CodArticulo deben ser iguales
                NuevaLinea("CodBarra") = DsCombo.Tables(0).Rows(0)("CodCombo")
                NuevaLinea("MontoImpuesto") = 0
                NuevaLinea("CodImpuesto") = ConfigPOS.ImpresoraFiscal.CodImp_E
                NuevaLinea("CodCaja") = CodCaja
                NuevaLinea("CodApertura") = $"{ConfigPOS.Sucursal.CodSucursal}C0-000001"
                NuevaLinea("Orden") = 1
                NuevaLinea("PorcImpuesto") = 0
                NuevaLinea("Devolucion") = 0
                NuevaLinea("NumNotaCredito") = ""

                NuevaLinea("FechaFactura") = Date.Today()
                NuevaLinea("CodTecnico") = 0
                NuevaLinea("NomTecnico") = ""
                NuevaLinea("TipoFacturacion") = ""

                NuevaLinea("PrecioUsd") = 0
                NuevaLinea("TasaUSD") = ConfigPOS.TasaCambio.TasaUsd
                NuevaLinea("TasaEUR") = ConfigPOS.TasaCambio.TasaEuro
                NuevaLinea("TasaCOP") = ConfigPOS.TasaCambio.TasaPesos
                NuevaLinea("TienePromocion") = ""
                NuevaLinea("CodPromocion") = ""
                NuevaLinea("ModPromocion") = 0
                ' These promotion values come from form-level fields, not from the combo lookup,
                ' so the line takes whatever they hold when this runs.
                NuevaLinea("PorcDescPro") = PorcDescPro
                NuevaLinea("CantidadLlevar") = CantidadLlevar
                NuevaLinea("CantidadPagar") = CantidadPagar
                NuevaLinea("CantidadMaximaExistencia") = CantidadMaximaExistencia

                NuevaLinea("TotalLineaUSD") = 0
                NuevaLinea("IvaUSD") = 0
                NuevaLinea("DescuentoUSD") = 0

                'Datos para la serialización
                NuevaLinea("Serial") = ""
                NuevaLinea("Imei") = ""
                NuevaLinea("CostoBs") = 0
                NuevaLinea("CostoUsd") = 0

                NuevaLinea("ArtSerializado") = False
                NuevaLinea("ArtIMEI") = False
                ' The combo's own code is stored in CodArticulo and CodBarra, while this column
                ' gets the literal "COMBO" on the header line.
                NuevaLinea("CodCombo") = "COMBO"

                'Variables para una devolución
                NuevaLinea("AutorizaDesc") = ""
                NuevaLinea("AutorizaCambioPrecio") = ""
                NuevaLinea("ArtMedible") = False

                NuevaLinea("ArtUMVenta") = "PZA"
                NuevaLinea("ArtFactorUM") = 1
                NuevaLinea("CodigoListaPrecio") = ConfigPOS.ListaPrecio.CodListaPrecioSap
                NuevaLinea("CodVendedorPOS") = "-1"
                NuevaLinea("AplicoDescuentoEspecial") = False

                NuevaLinea("PrecioUnt") = 0
                NuevaLinea("PrecioUntUSD") = 0

                'Dejar vacio el codigo de la lista de precio ya que para los combos los precios deben ser generales
                NuevaLinea("CodListaArtAlt") = ""
                NuevaLinea("TotalCantidadXUndMed") = 1

                NuevaLinea("Precio_UM") = 0
                NuevaLinea("PrecioUsd_UM") = 0
                NuevaLinea("PrecioUnt_UM") = 0
                NuevaLinea("PrecioUntUSD_UM") = 0

                '*****************
                'Cambios monto descuentos de fidelización
                NuevaLinea("ArtPorLotes") = False
                ' Each total in this chain subtracts one discount from the previous total:
                ' TotalLinea minus MontoDescuento, then minus the fidelity discount, then minus
                ' the payment-form discount. With every base value at 0 on this line, all of them
                ' end at 0 whatever the percentage; for example 0 * (10 / 100) = 0.
                NuevaLinea("TotalLineaDespDesc") = NuevaLinea("TotalLinea") - NuevaLinea("MontoDescuento")
                NuevaLinea("TotalLineaDespDescUsd") = NuevaLinea("TotalLineaUSD") - NuevaLinea("DescuentoUSD")

                NuevaLinea("PorcDescFidel") = pedido.PorcDescFidelizacion
                NuevaLinea("MontoDescuentoFidel") = NuevaLinea("TotalLineaDespDesc") * (pedido.PorcDescFidelizacion / 100)
                NuevaLinea("MontoDescuentoFidelUsd") = NuevaLinea("TotalLineaDespDescUsd") * (pedido.PorcDescFidelizacion / 100)
                NuevaLinea("TotalLineaDespDescFidel") = NuevaLinea("TotalLineaDespDesc") - NuevaLinea("MontoDescuentoFidel")
                NuevaLinea("TotalLineaDespDescFidelUsd") = NuevaLinea("TotalLineaDespDescUsd") - NuevaLinea("MontoDescuentoFidelUsd")

                NuevaLinea("PrecioDeLista") = 0
                NuevaLinea("PrecioDeListaUsd") = 0

                NuevaLinea("PorcDescFormPago") = 0
                NuevaLinea("MontoDescuentoFormPago") = 0
                NuevaLinea("MontoDescuentoFormPagoUsd") = 0
                NuevaLinea("TotalDespDescuentos") = NuevaLinea("TotalLineaDespDescFidel") - NuevaLinea("MontoDescuentoFormPago")
                NuevaLinea("TotalDespDescuentosUsd") = NuevaLinea("TotalLineaDespDescFidelUsd") - NuevaLinea("MontoDescuentoFormPagoUsd")
                '*****************

                NuevaLinea("Garantia") = False
                NuevaLinea("TiempoGarantia") = ""

                NuevaLinea("ArtServicio") = False

                'DATOS RET
                NuevaLinea("AplicaISLR") = False
                NuevaLinea("CodRetISLR") = ""
                NuevaLinea("AplicaRRMM") = False
                NuevaLinea("CodRetRRMM") = ""

                NuevaLinea("Ubicacion") = ""
                NuevaLinea("RequiereUbicacion") = False

                NuevaLinea("Donativo") = False
                NuevaLinea("CodDonativo") = ""

                ' The row only becomes visible to the duplicate check above after it is added
                ' here.
                DsPedido.Tables("LINE").Rows.Add(NuevaLinea)

            Else

                ' The cell holds an Object, so the increment relies on late binding of the stored
                ' quantity.
                ArticuloExiste.First()("Cantidad") += 1

                ' Keeps the unit-of-measure total in step, for example 2 * 1 = 2 after the combo
                ' is added a second time.
                ArticuloExiste.First()("TotalCantidadXUndMed") = ArticuloExiste.First()("Cantidad") * ArticuloExiste.First()("ArtFactorUM")

            End If

            ' Components are visited from the last row to the first. The loop runs on every call,
            ' including when only the header quantity was raised. Each call receives the
            ' component's code, dollar price, quantity and alternate price list, along with the
            ' combo code.
            For i_cos = DsCombo.Tables(1).Rows.Count - 1 To 0 Step -1

                msj = AgregarDetalleCombo(DsCombo.Tables(1).Rows(i_cos)("CodProducto"), DsCombo.Tables(1).Rows(i_cos)("PrecioComboDolares"), Almacen.CodigoAlmacen, DsCombo.Tables(0).Rows(0)("CodCombo"), DsCombo.Tables(1).Rows(i_cos)("Cantidad"), DsCombo.Tables(1).Rows(i_cos)("CodListaArtAlt"), pedido)

                ' Throwing ends the loop at the first failing component. Components after it are
                ' not added, while the header line and earlier components stay in DsPedido.
                If msj <> "0" Then
                    Throw New Exception(msj)
                End If

            Next

            Return "0"

        Catch ex As Exception
            ' The message becomes the return value instead of propagating the exception.
            Return ex.Message
        End Try

    End Function

End Class
