' Gates the main form's inventory, sales and payment listing windows behind per-user rights. Each
' Click handler passes Usuario and a fixed key string to Ws.HasAccess. A False result shows a
' critical message and returns. Otherwise the handler shows the matching report form centred on
' screen, or raises it if its Created flag is already True. The handlers share only Ws, Usuario
' and the report form references and keep no state of their own, so they may run in any order and
' any number of times. Each is tied to its button by its Handles clause, not by its method name.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports System.Xml.XPath
Imports GReaderApi
Imports CrystalDecisions.CrystalReports.Engine
Imports BELRINIA.Componentes
Partial Public Class Principal
   Inherits System.Windows.Forms.Form

   Private Sub btn_SerialesOM_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_SerialesOM.Click
      ' The right is checked before the Created test on every click, so a user for whom HasAccess
      ' returns False cannot bring forward even a copy of this window that is already open.
      If Ws.HasAccess(Usuario, "BELRINIA_Listado_Seriales_Pagos_OM") = False Then
         MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
         Exit Sub
      End If
      ' Created is False until the form's window has been made, so the first permitted click takes
      ' this branch. StartPosition is set before Show because it governs where a form appears when
      ' it is first displayed.
      If (Frm_ListadoSerialesPagosOM.Created = False) Then
         Frm_ListadoSerialesPagosOM.StartPosition = FormStartPosition.CenterScreen
         Frm_ListadoSerialesPagosOM.Show()
      Else
         ' A later click while the window exists lands here and only raises it in the z-order, so
         ' one copy of the listing stays open instead of Show being called again.
         Frm_ListadoSerialesPagosOM.BringToFront()
      End If
   End Sub

   Private Sub btn_Vueltos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Vueltos.Click
      ' BELRINIA_Listado_Vueltos and the Bolivares key in the next handler are different strings
      ' passed to Ws.HasAccess, so the two change listings go through separate checks.
      If Ws.HasAccess(Usuario, "BELRINIA_Listado_Vueltos") = False Then
         ' Every handler here uses this same message text, so the box does not say which right was
         ' missing; only the key in the preceding call identifies it.
         MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
         Exit Sub
      End If
      If (Frm_ListadoVueltos.Created = False) Then
         Frm_ListadoVueltos.StartPosition = FormStartPosition.CenterScreen
         Frm_ListadoVueltos.Show()
      Else
         Frm_ListadoVueltos.BringToFront()
      End If
   End Sub

   ''' <summary>
   ''' This handler checks BELRINIA_Listado_Vueltos_Bolivares but opens
   ''' Frm_ListadoVueltosEfectivoDecimal. If either name changes, the key and the form must be kept
   ''' in step by hand.
   ''' </summary>
   Private Sub Btn_ListadoVueltosBs_Click(sender As Object, e As EventArgs) Handles Btn_ListadoVueltosBs.Click
      If Ws.HasAccess(Usuario, "BELRINIA_Listado_Vueltos_Bolivares") = False Then
         MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
         ' Exit Sub returns before the form is touched, so a denied click neither shows
         ' Frm_ListadoVueltosEfectivoDecimal nor raises an open one.
         Exit Sub
      End If
      If (Frm_ListadoVueltosEfectivoDecimal.Created = False) Then
         Frm_ListadoVueltosEfectivoDecimal.StartPosition = FormStartPosition.CenterScreen
         Frm_ListadoVueltosEfectivoDecimal.Show()
      Else
         Frm_ListadoVueltosEfectivoDecimal.BringToFront()
      End If
   End Sub

   Private Sub Btn_ListadoSobrantes_Click(sender As Object, e As EventArgs) Handles Btn_ListadoSobrantes.Click
      ' Trace: on the first click HasAccess returns True and Frm_ListadoSobrante.Created is False,
      ' so the form is centred and shown; on the second click Created is True and only
      ' BringToFront runs.
      If Ws.HasAccess(Usuario, "BELRINIA_Listado_Sobrantes") = False Then
         MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
         Exit Sub
      End If
      If (Frm_ListadoSobrante.Created = False) Then
         Frm_ListadoSobrante.StartPosition = FormStartPosition.CenterScreen
         Frm_ListadoSobrante.Show()
      Else
         Frm_ListadoSobrante.BringToFront()
      End If
   End Sub

   Private Sub Btn_ListadodeIGTF_Click(sender As Object, e As EventArgs) Handles Btn_ListadodeIGTF.Click
      ' The plain IGTF listing is checked under BELRINIA_Listado_IGTF. The grouped listing in the
      ' next handler has a key of its own, so the two rights are asked about separately.
      If Ws.HasAccess(Usuario, "BELRINIA_Listado_IGTF") = False Then
         MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
         Exit Sub
      End If
      If (Frm_ListadoIGTF.Created = False) Then
         Frm_ListadoIGTF.StartPosition = FormStartPosition.CenterScreen
         Frm_ListadoIGTF.Show()
      Else
         Frm_ListadoIGTF.BringToFront()
      End If
   End Sub

   Private Sub Btn_ListadodeIGTFagrupado_Click(sender As Object, e As EventArgs) Handles Btn_ListadodeIGTFagrupado.Click
      ' The key speaks of payment method while the form is named Agrupado. The two share no
      ' wording, so match them through this handler when renaming either.
      If Ws.HasAccess(Usuario, "BELRINIA_Listado_IGTF_por_forma_de_pago") = False Then
         MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
         Exit Sub
      End If
      If (Frm_ListadoIGTFAgrupado.Created = False) Then
         Frm_ListadoIGTFAgrupado.StartPosition = FormStartPosition.CenterScreen
         Frm_ListadoIGTFAgrupado.Show()
      Else
         Frm_ListadoIGTFAgrupado.BringToFront()
      End If
   End Sub

   Private Sub Btn_ListadoCotizaciones_Click(sender As Object, e As EventArgs) Handles Btn_ListadoCotizaciones.Click
      ' Only a False return denies access. The result is not kept between clicks, so each click
      ' calls Ws.HasAccess again.
      If Ws.HasAccess(Usuario, "BELRINIA_Listado_Cotizaciones") = False Then
         MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
         Exit Sub
      End If
      If (Frm_ListadoCotizaciones.Created = False) Then
         Frm_ListadoCotizaciones.StartPosition = FormStartPosition.CenterScreen
         Frm_ListadoCotizaciones.Show()
      Else
         Frm_ListadoCotizaciones.BringToFront()
      End If
   End Sub

   ''' <summary>
   ''' The handler shares its control's name, but the Handles clause is what ties it to the button's
   ''' Click event; renaming the control means updating that clause too.
   ''' </summary>
   Private Sub Btn_ListadoOrdenDeEntrega_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_ListadoOrdenDeEntrega.Click
      If Ws.HasAccess(Usuario, "BELRINIA_Listado_OrdenDeEntrega") = False Then
         MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
         Exit Sub
      End If
      If (Frm_ListadoOrdenDeEntrega.Created = False) Then
         Frm_ListadoOrdenDeEntrega.StartPosition = FormStartPosition.CenterScreen
         Frm_ListadoOrdenDeEntrega.Show()
      Else
         Frm_ListadoOrdenDeEntrega.BringToFront()
      End If
   End Sub

   ''' <summary>
   ''' The key is BELRINIA_Listado_Maestra_de_articulos, not a name built from the button. Looking
   ''' the right up in the service by button name will not find it.
   ''' </summary>
   Private Sub Btn_ListadoDeProductos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_ListadoDeProductos.Click
      If Ws.HasAccess(Usuario, "BELRINIA_Listado_Maestra_de_articulos") = False Then
         MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
         Exit Sub
      End If
      ' The right above is asked about only when the form is opened through this handler; a path
      ' that shows Frm_ListadoMaestrodeArticulos without going through it does not pass that
      ' check.
      If (Frm_ListadoMaestrodeArticulos.Created = False) Then
         Frm_ListadoMaestrodeArticulos.StartPosition = FormStartPosition.CenterScreen
         Frm_ListadoMaestrodeArticulos.Show()
      Else
         Frm_ListadoMaestrodeArticulos.BringToFront()
      End If
   End Sub

   Private Sub Btn_Listado_VentasvsCompras_Click(sender As Object, e As EventArgs) Handles Btn_Listado_VentasvsCompras.Click
      ' The key writes Ventas_vs_Compras with underscores, while the button and form names run the
      ' words together; the key string alone decides which right is asked about.
      If Ws.HasAccess(Usuario, "BELRINIA_Listado_Ventas_vs_Compras") = False Then
         MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
         Exit Sub
      End If
      If (Frm_ListadoDeVentasvscompras.Created = False) Then
         Frm_ListadoDeVentasvscompras.StartPosition = FormStartPosition.CenterScreen
         Frm_ListadoDeVentasvscompras.Show()
      Else
         Frm_ListadoDeVentasvscompras.BringToFront()
      End If
   End Sub

   Private Sub Btn_Listado_VentasporArticulo_Click(sender As Object, e As EventArgs) Handles Btn_Listado_VentasporArticulo.Click
      ' Sales by article and purchases by article, in the next handler, use separate keys and
      ' separate forms, so each can be open while the other is closed or denied.
      If Ws.HasAccess(Usuario, "BELRINIA_Listado_Ventas_por_Articulo") = False Then
         MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
         Exit Sub
      End If
      If (Frm_ListaVentasPorArticulo.Created = False) Then
         Frm_ListaVentasPorArticulo.StartPosition = FormStartPosition.CenterScreen
         Frm_ListaVentasPorArticulo.Show()
      Else
         Frm_ListaVentasPorArticulo.BringToFront()
      End If
   End Sub

   Private Sub Btn_Listado_ComprasporArticulo_Click(sender As Object, e As EventArgs) Handles Btn_Listado_ComprasporArticulo.Click
      If Ws.HasAccess(Usuario, "BELRINIA_Listado_Compras_por_Articulo") = False Then
         MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
         Exit Sub
      End If
      If (Frm_ListaComprasPorArticulo.Created = False) Then
         Frm_ListaComprasPorArticulo.StartPosition = FormStartPosition.CenterScreen
         Frm_ListaComprasPorArticulo.Show()
      Else
         Frm_ListaComprasPorArticulo.BringToFront()
      End If
   End Sub

   Private Sub Btn_Listado_ComprasProveedores_Click(sender As Object, e As EventArgs) Handles Btn_Listado_ComprasProveedores.Click
      ' Visual Basic identifiers are case-insensitive, so the lower-case frm_ prefix here names
      ' the same member however its declaration is cased.
      If Ws.HasAccess(Usuario, "BELRINIA_Listado_Compras_Proveedores") = False Then
         MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
         Exit Sub
      End If
      If (frm_Listado_Compras_Proveedores.Created = False) Then
         frm_Listado_Compras_Proveedores.StartPosition = FormStartPosition.CenterScreen
         frm_Listado_Compras_Proveedores.Show()
      Else
         frm_Listado_Compras_Proveedores.BringToFront()
      End If
   End Sub

   Private Sub Btn_listadoexistencia_Click(sender As Object, e As EventArgs) Handles Btn_listadoexistencia.Click
      ' Frm_ListaExistencia is tested here independently of the consolidated stock form in the
      ' next handler.
      If Ws.HasAccess(Usuario, "BELRINIA_Listado_Existencia") = False Then
         MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
         Exit Sub
      End If
      If (Frm_ListaExistencia.Created = False) Then
         Frm_ListaExistencia.StartPosition = FormStartPosition.CenterScreen
         Frm_ListaExistencia.Show()
      Else
         Frm_ListaExistencia.BringToFront()
      End If
   End Sub

   ''' <summary>
   ''' The _1 suffix belongs only to the method name; the Handles clause binds it to
   ''' Btn_ListadoExistenciaConsolidado.Click.
   ''' </summary>
   Private Sub Btn_ListadoExistenciaConsolidado_Click_1(sender As Object, e As EventArgs) Handles Btn_ListadoExistenciaConsolidado.Click
      ' The consolidated stock button checks BELRINIA_Listado_ExistenciaGlobal, so it needs a
      ' separate right from the per-store stock listing above.
      If Ws.HasAccess(Usuario, "BELRINIA_Listado_ExistenciaGlobal") = False Then
         MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
         Exit Sub
      End If
      ' Each handler tests only its own form's Created flag, so this window and
      ' Frm_ListaExistencia can be open at the same time.
      If (Frm_ListaExistenciaGlobal.Created = False) Then
         Frm_ListaExistenciaGlobal.StartPosition = FormStartPosition.CenterScreen
         Frm_ListaExistenciaGlobal.Show()
      Else
         Frm_ListaExistenciaGlobal.BringToFront()
      End If
   End Sub

   Private Sub Btn_ListadodePrecios_Click(sender As Object, e As EventArgs) Handles Btn_ListadodePrecios.Click
      ' A denied price-list request leaves Frm_ListaPrecio as it was: not shown if closed, and not
      ' raised if open.
      If Ws.HasAccess(Usuario, "BELRINIA_Listado_Precios") = False Then
         MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
         Exit Sub
      End If
      If (Frm_ListaPrecio.Created = False) Then
         Frm_ListaPrecio.StartPosition = FormStartPosition.CenterScreen
         Frm_ListaPrecio.Show()
      Else
         Frm_ListaPrecio.BringToFront()
      End If
   End Sub

   Private Sub Btn_ListadoSerialesDisponible_Click_1(sender As Object, e As EventArgs) Handles Btn_ListadoSerialesDisponible.Click
      ' BELRINIA_Listado_Disponibilida_de_Seriales is passed exactly as written; any change to its
      ' spelling changes which right Ws.HasAccess is asked about.
      If Ws.HasAccess(Usuario, "BELRINIA_Listado_Disponibilida_de_Seriales") = False Then
         MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
         Exit Sub
      End If
      If (Frm_ListadoSerialesDisponible.Created = False) Then
         Frm_ListadoSerialesDisponible.StartPosition = FormStartPosition.CenterScreen
         Frm_ListadoSerialesDisponible.Show()
      Else
         Frm_ListadoSerialesDisponible.BringToFront()
      End If
   End Sub

   Private Sub Btn_ListadoAuditoriaSeriales_Click_1(sender As Object, e As EventArgs) Handles Btn_ListadoAuditoriaSeriales.Click
      ' Serial audit, stock audit and stock-by-document audit each have their own key and form in
      ' this and the next two handlers, so each is granted and opened independently.
      If Ws.HasAccess(Usuario, "BELRINIA_Listado_Auditoria_de_Seriales") = False Then
         MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
         Exit Sub
      End If
      If (Frm_ListadoAuditoriaDeSeriales.Created = False) Then
         Frm_ListadoAuditoriaDeSeriales.StartPosition = FormStartPosition.CenterScreen
         Frm_ListadoAuditoriaDeSeriales.Show()
      Else
         Frm_ListadoAuditoriaDeSeriales.BringToFront()
      End If
   End Sub

   Private Sub Btn_ListadoAuditoriadeStock_Click(sender As Object, e As EventArgs) Handles Btn_ListadoAuditoriadeStock.Click
      ' BringToFront in the Else branch keeps a single Frm_ListadoAuditoriaStock window in use
      ' however many times the button is pressed.
      If Ws.HasAccess(Usuario, "BELRINIA_Listado_Auditoria_Stock") = False Then
         MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
         Exit Sub
      End If
      If (Frm_ListadoAuditoriaStock.Created = False) Then
         Frm_ListadoAuditoriaStock.StartPosition = FormStartPosition.CenterScreen
         Frm_ListadoAuditoriaStock.Show()
      Else
         Frm_ListadoAuditoriaStock.BringToFront()
      End If
   End Sub

   ''' <summary>
   ''' The control is named Bnt_AuditoriaPorDocumento, and that exact name must stay in the Handles
   ''' clause for the click to reach this method.
   ''' </summary>
   Private Sub Bnt_AuditoriaPorDocumento_Click(sender As Object, e As EventArgs) Handles Bnt_AuditoriaPorDocumento.Click
      ' The key names stock documents, while the form is named for audit by document; keep the two
      ' in step by hand when either changes.
      If Ws.HasAccess(Usuario, "BELRINIA_Listado_documentos_de_Stock") = False Then
         MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
         Exit Sub
      End If
      If (Frm_ListadoAuditoriaPorDocumentoStock.Created = False) Then
         Frm_ListadoAuditoriaPorDocumentoStock.StartPosition = FormStartPosition.CenterScreen
         Frm_ListadoAuditoriaPorDocumentoStock.Show()
      Else
         Frm_ListadoAuditoriaPorDocumentoStock.BringToFront()
      End If
   End Sub

   Private Sub Btn_ListadEntradasenTienda_Click(sender As Object, e As EventArgs) Handles Btn_ListadEntradasenTienda.Click
      ' The key speaks of goods entries, while the button is named for entries in store; the form
      ' opened is Frm_ListadoEntradas.
      If Ws.HasAccess(Usuario, "BELRINIA_Listado_Entradas_de_Mercancia") = False Then
         MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
         Exit Sub
      End If
      If (Frm_ListadoEntradas.Created = False) Then
         Frm_ListadoEntradas.StartPosition = FormStartPosition.CenterScreen
         Frm_ListadoEntradas.Show()
      Else
         Frm_ListadoEntradas.BringToFront()
      End If
   End Sub

   Private Sub Btn_ListadoMovimientosPorProductoInventario_Click(sender As Object, e As EventArgs) Handles Btn_ListadoMovimientosPorProductoInventario.Click
      ' The detailed movements listing is checked under this key. The summarised listing in the
      ' next handler adds _Resumido, so each is asked about under its own key.
      If Ws.HasAccess(Usuario, "BELRINIA_Listado_Movimientos_por_Producto") = False Then
         MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
         Exit Sub
      End If
      If (Frm_ListaMovimientoProductoInventario.Created = False) Then
         Frm_ListaMovimientoProductoInventario.StartPosition = FormStartPosition.CenterScreen
         Frm_ListaMovimientoProductoInventario.Show()
      Else
         Frm_ListaMovimientoProductoInventario.BringToFront()
      End If
   End Sub

   Private Sub Btn_ListadoMovimientosPorProductoInventarioResumido_Click(sender As Object, e As EventArgs) Handles Btn_ListadoMovimientosPorProductoInventarioResumido.Click
      ' Frm_ListaMovimientoProductoInventarioResumido is a separate form, so it and the detailed
      ' one can both be open and are raised independently.
      If Ws.HasAccess(Usuario, "BELRINIA_Listado_Movimientos_por_Producto_Resumido") = False Then
         MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
         Exit Sub
      End If
      If (Frm_ListaMovimientoProductoInventarioResumido.Created = False) Then
         Frm_ListaMovimientoProductoInventarioResumido.StartPosition = FormStartPosition.CenterScreen
         Frm_ListaMovimientoProductoInventarioResumido.Show()
      Else
         Frm_ListaMovimientoProductoInventarioResumido.BringToFront()
      End If
   End Sub


   Private Sub Btn_ListadoInsuficienciaenVentas_Click(sender As Object, e As EventArgs) Handles Btn_ListadoInsuficienciaenVentas.Click
      ' The insufficient-sales listing follows the same order: the right is checked first, then
      ' the form is created and shown, or raised if it already exists.
      If Ws.HasAccess(Usuario, "BELRINIA_Listado_Insuficiencia_en_Ventas") = False Then
         MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
         Exit Sub
      End If
      If (Frm_Insuficiencia.Created = False) Then
         Frm_Insuficiencia.StartPosition = FormStartPosition.CenterScreen
         Frm_Insuficiencia.Show()
      Else
         Frm_Insuficiencia.BringToFront()
      End If
   End Sub

   ''' <summary>
   ''' The method name ends in _1 rather than _Click; only the Handles clause binds it to
   ''' Btn_ListadoArticulosSinMovimientos.Click.
   ''' </summary>
   Private Sub Btn_ListadoArticulosSinMovimientos_1(sender As Object, e As EventArgs) Handles Btn_ListadoArticulosSinMovimientos.Click
      If Ws.HasAccess(Usuario, "BELRINIA_Listado_Articulos_Sin_Movimiento") = False Then
         MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
         Exit Sub
      End If
      If (Frm_ListadoArticuloSinMovimiento.Created = False) Then
         Frm_ListadoArticuloSinMovimiento.StartPosition = FormStartPosition.CenterScreen
         Frm_ListadoArticuloSinMovimiento.Show()
      Else
         Frm_ListadoArticuloSinMovimiento.BringToFront()
      End If
   End Sub

   Private Sub btn_ListaRecepcion_Click(sender As Object, e As EventArgs) Handles btn_ListaRecepcion.Click
      ' This is the longest key in the file and names reception of goods transfers; it is the
      ' string that must be granted for frm_Listado_Recepciones_Mercancia to open.
      If Ws.HasAccess(Usuario, "BELRINIA_Listado_Recepcion_de_Traslados_de_mercancia") = False Then
         MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
         Exit Sub
      End If
      If (frm_Listado_Recepciones_Mercancia.Created = False) Then
         frm_Listado_Recepciones_Mercancia.StartPosition = FormStartPosition.CenterScreen
         frm_Listado_Recepciones_Mercancia.Show()
      Else
         frm_Listado_Recepciones_Mercancia.BringToFront()
      End If
   End Sub

   ''' <summary>
   ''' The method is named Btn_TrasladosRealizados_Click, but the Handles clause binds it to
   ''' Btn_ListadoTrasladosRealizados.Click; renaming either side alone does not change that wiring.
   ''' </summary>
   Private Sub Btn_TrasladosRealizados_Click(sender As Object, e As EventArgs) Handles Btn_ListadoTrasladosRealizados.Click
      If Ws.HasAccess(Usuario, "BELRINIA_Listado_Traslados_Realizados") = False Then
         MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
         Exit Sub
      End If
      If (Frm_TrasladosRealizados.Created = False) Then
         Frm_TrasladosRealizados.StartPosition = FormStartPosition.CenterScreen
         Frm_TrasladosRealizados.Show()
      Else
         Frm_TrasladosRealizados.BringToFront()
      End If
   End Sub

   Private Sub Btn_ListadoArticulosStockNegativo_Click(sender As Object, e As EventArgs) Handles Btn_ListadoArticulosStockNegativo.Click
      ' For frm_ListadoArticulosStockNegativo, as for every form here, StartPosition is set only
      ' on the first Show, so raising it again does not re-centre it.
      If Ws.HasAccess(Usuario, "BELRINIA_Listado_Articulos_en_Stock_Negativo") = False Then
         MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
         Exit Sub
      End If
      If (frm_ListadoArticulosStockNegativo.Created = False) Then
         frm_ListadoArticulosStockNegativo.StartPosition = FormStartPosition.CenterScreen
         frm_ListadoArticulosStockNegativo.Show()
      Else
         frm_ListadoArticulosStockNegativo.BringToFront()
      End If
   End Sub


   Private Sub Btn_ListadoInventarioFinaciero_Click(sender As Object, e As EventArgs) Handles Btn_ListadoInventarioFinaciero.Click
      ' From here on the keys use the BELRINIA_Reporte_ prefix instead of BELRINIA_Listado_, even
      ' though the buttons are still named Btn_Listado; the key strings, not the button names,
      ' decide the right checked.
      If Ws.HasAccess(Usuario, "BELRINIA_Reporte_Inventario_Financiero") = False Then
         MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
         Exit Sub
      End If
      If (frm_ReporteInventarioFinanciero.Created = False) Then
         frm_ReporteInventarioFinanciero.StartPosition = FormStartPosition.CenterScreen
         frm_ReporteInventarioFinanciero.Show()
      Else
         frm_ReporteInventarioFinanciero.BringToFront()
      End If
   End Sub

   Private Sub Btn_ListadoMotivosMerma_Click(sender As Object, e As EventArgs) Handles Btn_ListadoMotivosMerma.Click
      ' The shrinkage reasons report needs BELRINIA_Reporte_Motivos_Merma; a denied user gets the
      ' same critical message as every other handler.
      If Ws.HasAccess(Usuario, "BELRINIA_Reporte_Motivos_Merma") = False Then
         MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
         Exit Sub
      End If
      If (Frm_ListaMotivosMerma.Created = False) Then
         Frm_ListaMotivosMerma.StartPosition = FormStartPosition.CenterScreen
         Frm_ListaMotivosMerma.Show()
      Else
         Frm_ListaMotivosMerma.BringToFront()
      End If
   End Sub

   Private Sub Btn_ListadoArticulosSinExhibir_Click(sender As Object, e As EventArgs) Handles Btn_ListadoArticulosSinExhibir.Click
      ' The key speaks of articles without display, while the form is
      ' Frm_ListadoDeArticulosNoExhibidos; renaming either does not update the other.
      If Ws.HasAccess(Usuario, "BELRINIA_Reporte_Articulos_Sin_Exhibir") = False Then
         MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
         Exit Sub
      End If
      If (Frm_ListadoDeArticulosNoExhibidos.Created = False) Then
         Frm_ListadoDeArticulosNoExhibidos.StartPosition = FormStartPosition.CenterScreen
         Frm_ListadoDeArticulosNoExhibidos.Show()
      Else
         Frm_ListadoDeArticulosNoExhibidos.BringToFront()
      End If
   End Sub

   Private Sub Btn_ListadoRecuentoDeInventario_Click(sender As Object, e As EventArgs) Handles Btn_ListadoRecuentoDeInventario.Click
      ' The inventory recount report is the last handler in the file and follows the same check,
      ' show, or raise sequence as all the others.
      If Ws.HasAccess(Usuario, "BELRINIA_Reporte_Recuento_Inventario") = False Then
         MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
         Exit Sub
      End If
      If (Frm_ListadoRecuentoDeInventario.Created = False) Then
         Frm_ListadoRecuentoDeInventario.StartPosition = FormStartPosition.CenterScreen
         Frm_ListadoRecuentoDeInventario.Show()
      Else
         Frm_ListadoRecuentoDeInventario.BringToFront()
      End If
   End Sub

End Class
