Imports System
Imports System.Drawing.Imaging
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.DotNetBar.SuperGrid
Imports DevComponents.DotNetBar.SuperGrid.Style
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports NORVALOR_ComponentesVisuales
Imports InterconectadosLib.NORVALORWeatherInfo
Imports System.Windows.Forms

Partial Public Class Principal
  Inherits System.Windows.Forms.Form

  Private Sub Btn_ListadoMovimientoSustanciasControladas_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles Btn_ListadoMovimientoSustanciasControladas.Click, Btn_ListadoVentasSustanciasControladas.Click
    ' Ws.HasAccess is asked whether the current Usuario holds this permission key. The check runs
    ' before the form is referenced, so a denied user gets only the message box and the form is
    ' neither shown nor raised.
    If Not Ws.HasAccess(Usuario, "BELRINIA_Listado_Movimiento_Sustancias_Controladas") Then
      ' MsgBoxStyle.Critical shows the error icon. MsgBox is modal, so the handler waits here
      ' until the user dismisses it and then leaves through the Exit Sub below.
      MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
      Exit Sub
    End If
    ' Created is False until the form's window handle exists, and False again once that window is
    ' destroyed on close. A closed form therefore takes the Show branch again, while an open one
    ' is only raised instead of being opened a second time.
    If Frm_ListadoMovimientoSustanciasControladas.Created = False Then
      ' StartPosition is read when the window is first displayed, so it is set just before Show.
      ' Setting it on an already visible form would not move it.
      Frm_ListadoMovimientoSustanciasControladas.StartPosition = FormStartPosition.CenterScreen
      ' Show is modeless. It returns immediately and leaves Principal usable while the report
      ' window stays open.
      Frm_ListadoMovimientoSustanciasControladas.Show()
    Else
      ' BringToFront only changes the z-order of the already created window. It does not restore a
      ' minimized window or reset its position.
      Frm_ListadoMovimientoSustanciasControladas.BringToFront()
    End If
  End Sub

  'Btn_ListadoMovimientosCajaxFormaPago

  Private Sub Btn_ListadoMovimientosCajaxFormaPago_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles Btn_ListadoMovimientosCajaxFormaPago.Click
    ' This permission key is separate from the grouped and ungrouped cash-close keys below, so
    ' access to the cash movement listing by payment method is granted independently.
    If Not Ws.HasAccess(Usuario, "BELRINIA_Listado_Movimientos_Caja") Then
      MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
      Exit Sub
    End If
    If Frm_ListaMovimientoCaja.Created = False Then
      Frm_ListaMovimientoCaja.StartPosition = FormStartPosition.CenterScreen
      Frm_ListaMovimientoCaja.Show()
    Else
      Frm_ListaMovimientoCaja.BringToFront()
    End If
  End Sub

  ''' <summary>
  ''' The grouped cash-close listing has its own key, distinct from the ungrouped one checked in
  ''' Btn_CierresCaja_Click. A user can hold either without the other.
  ''' </summary>
  Private Sub Btn_MovimientosCajaAgrupado_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles Btn_MovimientosCajaAgrupado.Click
    If Not Ws.HasAccess(Usuario, "BELRINIA_Listado_Cierres_de_Caja_Agrupado") Then
      MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
      Exit Sub
    End If
    If Frm_ListaCierreAgrupado.Created = False Then
      Frm_ListaCierreAgrupado.StartPosition = FormStartPosition.CenterScreen
      Frm_ListaCierreAgrupado.Show()
    Else
      Frm_ListaCierreAgrupado.BringToFront()
    End If
  End Sub

  ''' <summary>
  ''' This is the ungrouped counterpart of the grouped listing above. It follows the same pattern of
  ''' checking access, then showing the form or bringing it to the front.
  ''' </summary>
  Private Sub Btn_CierresCaja_Click(sender As Object, e As EventArgs) Handles Btn_CierresCaja.Click
    If Not Ws.HasAccess(Usuario, "BELRINIA_Listado_Cierres_de_Caja") Then
      MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
      Exit Sub
    End If
    If Frm_ListaCierre.Created = False Then
      Frm_ListaCierre.StartPosition = FormStartPosition.CenterScreen
      Frm_ListaCierre.Show()
    Else
      Frm_ListaCierre.BringToFront()
    End If
  End Sub

  ''' <summary>
  ''' Btn_ListatoIOD and its permission key are kept exactly as spelled. Renaming the button would
  ''' detach the Handles clause, and changing the key string would stop it from matching.
  ''' </summary>
  Private Sub Btn_ListatoIOD_Click(sender As Object, e As EventArgs) Handles Btn_ListatoIOD.Click
    If Not Ws.HasAccess(Usuario, "BELRINIA_Listado_IOD") Then
      MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
      Exit Sub
    End If
    If Frm_ListadoIOD.Created = False Then
      Frm_ListadoIOD.StartPosition = FormStartPosition.CenterScreen
      Frm_ListadoIOD.Show()
    Else
      Frm_ListadoIOD.BringToFront()
    End If
  End Sub

  'Btn_ListadoCuadreCaja.Click

  Private Sub ButtonItem14_Click(sender As Object, e As EventArgs) Handles Btn_ListadoCuadreCaja.Click
    ' Unlike the other handlers here, this one calls Ws.HasAccess with no key. Whoever can click
    ' Btn_ListadoCuadreCaja reaches frm_ReporteCuadreCaja directly, through the same show-or-raise
    ' logic.
    If frm_ReporteCuadreCaja.Created = False Then
      frm_ReporteCuadreCaja.StartPosition = FormStartPosition.CenterScreen
      frm_ReporteCuadreCaja.Show()
    Else
      frm_ReporteCuadreCaja.BringToFront()
    End If
  End Sub

  Private Sub Btn_ListadoDenominacionesPorCierre_Click(sender As Object, e As EventArgs) Handles Btn_ListadoDenominacionesPorCierre.Click
    ' The per-close count listing and the grouped one below use two different keys, so each can be
    ' granted separately.
    If Not Ws.HasAccess(Usuario, "BELRINIA_Listado_DenominacionesCierreDeTurno") Then
      MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
      Exit Sub
    End If
    If Frm_ListadoArqueoDeCajaPorCierreDeTurno.Created = False Then
      Frm_ListadoArqueoDeCajaPorCierreDeTurno.StartPosition = FormStartPosition.CenterScreen
      Frm_ListadoArqueoDeCajaPorCierreDeTurno.Show()
    Else
      Frm_ListadoArqueoDeCajaPorCierreDeTurno.BringToFront()
    End If
  End Sub

  Private Sub Btn_ListadoDenominacionesPorCierreAgrupado_Click(sender As Object, e As EventArgs) Handles Btn_ListadoDenominacionesPorCierreAgrupado.Click
    ' This key adds the suffix Agrupado to the key on the ungrouped variant above. The two strings
    ' must stay distinct for the grants to remain separate.
    If Not Ws.HasAccess(Usuario, "BELRINIA_Listado_DenominacionesCierreDeTurnoAgrupado") Then
      MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
      Exit Sub
    End If
    If Frm_ListadoArqueoDeCajaPorCierreDeTurnoAgrupado.Created = False Then
      Frm_ListadoArqueoDeCajaPorCierreDeTurnoAgrupado.StartPosition = FormStartPosition.CenterScreen
      Frm_ListadoArqueoDeCajaPorCierreDeTurnoAgrupado.Show()
    Else
      Frm_ListadoArqueoDeCajaPorCierreDeTurnoAgrupado.BringToFront()
    End If
  End Sub

  Private Sub Btn_ListadoEgresos_Click(sender As Object, e As EventArgs) Handles Btn_ListadoEgresos.Click
    ' Vault withdrawals and vault deposits (below) are protected by separate keys and open
    ' separate forms.
    If Not Ws.HasAccess(Usuario, "BELRINIA_Listado_Egresos_de_boveda") Then
      MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
      Exit Sub
    End If
    If Frm_ListadoDeEgresos.Created = False Then
      Frm_ListadoDeEgresos.StartPosition = FormStartPosition.CenterScreen
      Frm_ListadoDeEgresos.Show()
    Else
      Frm_ListadoDeEgresos.BringToFront()
    End If
  End Sub

  Private Sub Btn_ListadodeIngresos_Click(sender As Object, e As EventArgs) Handles Btn_ListadodeIngresos.Click
    ' This is the deposit counterpart of Btn_ListadoEgresos_Click. It has its own key and its own
    ' form instance.
    If Not Ws.HasAccess(Usuario, "BELRINIA_Listado_Ingresos_de_boveda") Then
      MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
      Exit Sub
    End If
    If Frm_ListadoDeIngresos.Created = False Then
      Frm_ListadoDeIngresos.StartPosition = FormStartPosition.CenterScreen
      Frm_ListadoDeIngresos.Show()
    Else
      Frm_ListadoDeIngresos.BringToFront()
    End If
  End Sub

  Private Sub Btn_LibrodeVentas_Click(sender As Object, e As EventArgs) Handles Btn_LibrodeVentas.Click
    ' The plain sales book, the detailed sales book and the calendar-based sales book each use a
    ' different key. None of them implies access to the others.
    If Not Ws.HasAccess(Usuario, "BELRINIA_Libro_de_ventas") Then
      MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
      Exit Sub
    End If
    If Frm_LibroVentas.Created = False Then
      Frm_LibroVentas.StartPosition = FormStartPosition.CenterScreen
      Frm_LibroVentas.Show()
    Else
      Frm_LibroVentas.BringToFront()
    End If
  End Sub

  Private Sub Btn_LibrodeVentasDetallado_Click(sender As Object, e As EventArgs) Handles Btn_LibrodeVentasDetallado.Click
    ' The detailed sales book opens Frm_LibroVentasDetallado, not Frm_LibroVentas. Both can
    ' therefore be open at the same time.
    If Not Ws.HasAccess(Usuario, "BELRINIA_Libro_de_ventas_detallado") Then
      MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
      Exit Sub
    End If
    If Frm_LibroVentasDetallado.Created = False Then
      Frm_LibroVentasDetallado.StartPosition = FormStartPosition.CenterScreen
      Frm_LibroVentasDetallado.Show()
    Else
      Frm_LibroVentasDetallado.BringToFront()
    End If
  End Sub

  Private Sub Btn_LibrodeInventario_Click(sender As Object, e As EventArgs) Handles Btn_LibrodeInventario.Click
    ' The inventory book has its own key here and a separate calendar-based variant further down.
    If Not Ws.HasAccess(Usuario, "BELRINIA_Libro_de_inventario") Then
      MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
      Exit Sub
    End If
    If Frm_LibroDeInventario.Created = False Then
      Frm_LibroDeInventario.StartPosition = FormStartPosition.CenterScreen
      Frm_LibroDeInventario.Show()
    Else
      Frm_LibroDeInventario.BringToFront()
    End If
  End Sub

  Private Sub Btn_ParametrizacionLibroVentas_Click(sender As Object, e As EventArgs) Handles Btn_ParametrizacionLibroVentas.Click
    ' The key names calendar configuration for the books, while the form opened is
    ' Frm_ParametrizacionLibroVenta. The key string is what is checked, whatever the button is
    ' called.
    If Not Ws.HasAccess(Usuario, "BELRINIA_Configuracion_Calendario_Libros") Then
      MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
      Exit Sub
    End If
    If Frm_ParametrizacionLibroVenta.Created = False Then
      Frm_ParametrizacionLibroVenta.StartPosition = FormStartPosition.CenterScreen
      Frm_ParametrizacionLibroVenta.Show()
    Else
      Frm_ParametrizacionLibroVenta.BringToFront()
    End If
  End Sub

  Private Sub Btn_LibrodeVentasByCalendario_Click(sender As Object, e As EventArgs) Handles Btn_LibrodeVentasByCalendario.Click
    ' The calendar-based sales book opens Frm_LibroVentasCalendario, which is separate from
    ' Frm_LibroVentas. Each form keeps its own Created state.
    If Not Ws.HasAccess(Usuario, "BELRINIA_Libro_de_ventas_Por_Calendario") Then
      MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
      Exit Sub
    End If
    If Frm_LibroVentasCalendario.Created = False Then
      Frm_LibroVentasCalendario.StartPosition = FormStartPosition.CenterScreen
      Frm_LibroVentasCalendario.Show()
    Else
      Frm_LibroVentasCalendario.BringToFront()
    End If
  End Sub

  Private Sub Btn_LibrodeInventarioByCalendario_Click(sender As Object, e As EventArgs) Handles Btn_LibrodeInventarioByCalendario.Click
    ' This is the calendar-based counterpart of Btn_LibrodeInventario_Click, with a separate key
    ' and form.
    If Not Ws.HasAccess(Usuario, "BELRINIA_Libro_de_inventario_Por_Calendario") Then
      MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
      Exit Sub
    End If
    If Frm_LibroDeInventarioCalendario.Created = False Then
      Frm_LibroDeInventarioCalendario.StartPosition = FormStartPosition.CenterScreen
      Frm_LibroDeInventarioCalendario.Show()
    Else
      Frm_LibroDeInventarioCalendario.BringToFront()
    End If
  End Sub

  Private Sub Btn_ListadoPromosActivas_Click(sender As Object, e As EventArgs) Handles Btn_ListadoPromosActivas.Click
    ' The active promotions listing and the per-article listing below are guarded by separate
    ' keys.
    If Not Ws.HasAccess(Usuario, "BELRINIA_Listado_De_PromocionesActivas") Then
      MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
      Exit Sub
    End If
    If Frm_ListadoPromocionesActivas.Created = False Then
      Frm_ListadoPromocionesActivas.StartPosition = FormStartPosition.CenterScreen
      Frm_ListadoPromocionesActivas.Show()
    Else
      Frm_ListadoPromocionesActivas.BringToFront()
    End If
  End Sub

  Private Sub Btn_ListadoPromosActivasPorArticulo_Click(sender As Object, e As EventArgs) Handles Btn_ListadoPromosActivasPorArticulo.Click
    ' This key extends the one above with PorArticulo. It opens its own form, so both listings can
    ' be open together.
    If Not Ws.HasAccess(Usuario, "BELRINIA_Listado_De_PromocionesActivasPorArticulo") Then
      MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
      Exit Sub
    End If
    If Frm_ListadoPromocionesActivasPorArticulo.Created = False Then
      Frm_ListadoPromocionesActivasPorArticulo.StartPosition = FormStartPosition.CenterScreen
      Frm_ListadoPromocionesActivasPorArticulo.Show()
    Else
      Frm_ListadoPromocionesActivasPorArticulo.BringToFront()
    End If
  End Sub

  Private Sub Btn_ListadoGiftCards_Click(sender As Object, e As EventArgs) Handles Btn_ListadoGiftCards.Click
    ' The gift card listing shares only the show-or-raise pattern with the wallet listings. It is
    ' guarded by its own key.
    If Not Ws.HasAccess(Usuario, "BELRINIA_Listado_De_GiftCards") Then
      MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
      Exit Sub
    End If
    If Frm_ListadoGiftCards.Created = False Then
      Frm_ListadoGiftCards.StartPosition = FormStartPosition.CenterScreen
      Frm_ListadoGiftCards.Show()
    Else
      Frm_ListadoGiftCards.BringToFront()
    End If
  End Sub

  Private Sub Btn_ListadoWallets_Click(sender As Object, e As EventArgs) Handles Btn_ListadoWallets.Click
    ' Wallets and wallet transactions (below) are two separate permissions and two separate forms.
    If Not Ws.HasAccess(Usuario, "BELRINIA_Listado_De_Wallets") Then
      MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
      Exit Sub
    End If
    If Frm_ListadoWallets.Created = False Then
      Frm_ListadoWallets.StartPosition = FormStartPosition.CenterScreen
      Frm_ListadoWallets.Show()
    Else
      Frm_ListadoWallets.BringToFront()
    End If
  End Sub

  Private Sub Btn_ListadoTransaccionesWallets_Click(sender As Object, e As EventArgs) Handles Btn_ListadoTransaccionesWallets.Click
    ' This is the last of the report launchers. It uses the same sequence as every handler above
    ' except Btn_ListadoCuadreCaja, which skips the access check.
    If Not Ws.HasAccess(Usuario, "BELRINIA_Listado_De_TransaccionesWallets") Then
      MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
      Exit Sub
    End If
    If Frm_ListadoTransaccionesWallets.Created = False Then
      Frm_ListadoTransaccionesWallets.StartPosition = FormStartPosition.CenterScreen
      Frm_ListadoTransaccionesWallets.Show()
    Else
      Frm_ListadoTransaccionesWallets.BringToFront()
    End If
  End Sub

  ''' <summary>
  ''' A Friend Structure is visible only within this assembly. Like any VB structure without a
  ''' layout attribute, it is laid out sequentially, with its two 32-bit unsigned fields in the
  ''' order they are declared.
  ''' </summary>
  Friend Structure LastInput
    ''' <summary>
    ''' cSize comes first in memory. Reordering the fields would change the sequential layout of the
    ''' structure.
    ''' </summary>
    Public cSize As UInteger
    ''' <summary>
    ''' dtime is an unsigned 32-bit value, so it holds 0 to 4294967295 and wraps around rather than
    ''' going negative.
    ''' </summary>
    Public dtime As UInteger
  End Structure

End Class
