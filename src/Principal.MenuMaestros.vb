Imports DevComponents.DotNetBar2
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports InterconectadosBLL
Imports InterconectadosBE
Imports BELRINIA.Globales


Partial Public Class Principal
    Inherits System.Windows.Forms.Form

#Region "Metodos para el cargado de los formularios"
#Region "Maestros > Terceros > Retenciones"
    ''' <summary>
    ''' Opens the withholdings master window only after the permission service approves the current
    ''' user. The check runs before the form is touched, so a refused user never causes the window
    ''' to be shown or raised.
    ''' </summary>
    Private Sub Btn_MaestroRetenciones_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_MaestroRetenciones.Click
        ' HasAccess is asked with the logged-in user and a fixed permission key. Only an explicit
        ' False blocks. Most handlers in this file repeat this check-then-open sequence with their
        ' own key and form.
        If Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_Maestro_de_Retenciones") = False Then
            'Si no tiene acceso muestra el mensaje y sale del evento
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            ' Leaving here skips the Created test below, so a refused click leaves an already open
            ' copy of the window where it is.
            Exit Sub
        End If
        ' Created stays False until the window has been built, so the first click takes the Show
        ' branch. While the window is open, later clicks take the Else branch and no second copy
        ' is opened.
        If Frm_MaestroRetenciones.Created = False Then
            ' StartPosition is applied when a window is first displayed, so it must be set before
            ' Show to take effect.
            Frm_MaestroRetenciones.StartPosition = FormStartPosition.CenterScreen
            Frm_MaestroRetenciones.Show()
        Else
            ' The window already exists, so it is only raised above the others. Whatever the user
            ' had typed or selected in it stays as it was.
            Frm_MaestroRetenciones.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' Opens the IVA withholding refund request window. Its permission key is separate from the
    ''' withholdings master key, so a user can be granted one window without the other.
    ''' </summary>
    Private Sub Btn_ReintegroRetencionIVA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_ReintegroRetencionIVA.Click
        If Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_Reintegro_Retencion_IVA") = False Then
            'Si no tiene acceso muestra el mensaje y sale del evento
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' The same first-show-or-raise rule applies: a single refund request window at a time,
        ' centered only when it is first created.
        If Frm_SolicitudReintegroRetenciones.Created = False Then
            Frm_SolicitudReintegroRetenciones.StartPosition = FormStartPosition.CenterScreen
            Frm_SolicitudReintegroRetenciones.Show()
        Else
            Frm_SolicitudReintegroRetenciones.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' Opens the listing of IVA withholding refund requests. It is gated by a third key, so viewing
    ''' the list and creating requests can be allowed independently.
    ''' </summary>
    Private Sub Btn_ListadoReintegroRetencionesIVA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_ListadoReintegroRetencionesIVA.Click
        If Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_Listado_Reintegro_Retenciones_IVA") = False Then
            'Si no tiene acceso muestra el mensaje y sale del evento
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' If the listing is already open, BringToFront is used instead of opening it again. The
        ' user then sees whatever the listing showed before, not freshly loaded data.
        If Frm_ListadoReintegroRetencionIVA.Created = False Then
            Frm_ListadoReintegroRetencionIVA.StartPosition = FormStartPosition.CenterScreen
            Frm_ListadoReintegroRetencionIVA.Show()
        Else
            Frm_ListadoReintegroRetencionIVA.BringToFront()
        End If


    End Sub

#End Region


#Region "Maestros de básica (motivos)"
    ''' <summary>
    ''' Opens the master of credit note reasons. The blank line before the check changes nothing;
    ''' the permission test still comes before any use of the form.
    ''' </summary>
    Private Sub Btn_MotivoNc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_MotivoNc.Click

        If Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_MotivosNotaCredito") = False Then
            'Si no tiene acceso muestra el mensaje y sale del evento
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' Shows the credit note reasons window on first use, centered, and raises it on later
        ' clicks while it stays open.
        If Frm_MaestroMotivosNC.Created = False Then
            Frm_MaestroMotivosNC.StartPosition = FormStartPosition.CenterScreen
            Frm_MaestroMotivosNC.Show()
        Else
            Frm_MaestroMotivosNC.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' Opens the inventory adjustment reasons master. It has its own permission key, so rights to
    ''' this list are independent of the other reason lists in this region.
    ''' </summary>
    Private Sub Btn_MotivosAjusInv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_MotivosAjusInv.Click
        If Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_MotivosAjustesInventario") = False Then
            'Si no tiene acceso muestra el mensaje y sale del evento
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' Created decides between first display and raising the open window, so repeated clicks
        ' never stack copies of this master.
        If Frm_MaestroMotivosAjustesInv.Created = False Then
            Frm_MaestroMotivosAjustesInv.StartPosition = FormStartPosition.CenterScreen
            Frm_MaestroMotivosAjustesInv.Show()
        Else
            Frm_MaestroMotivosAjustesInv.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' Opens the debit note reasons master, guarded by a key distinct from the credit note reasons
    ''' key.
    ''' </summary>
    Private Sub Btn_MotivosNotaDebito_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_MotivosNotaDebito.Click
        If Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_MotivosNotaDebito") = False Then
            'Si no tiene acceso muestra el mensaje y sale del evento
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' On the first click the window is centered and shown; afterwards it is only brought to
        ' the front.
        If Frm_MaestroMotivosNDebito.Created = False Then
            Frm_MaestroMotivosNDebito.StartPosition = FormStartPosition.CenterScreen
            Frm_MaestroMotivosNDebito.Show()
        Else
            Frm_MaestroMotivosNDebito.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' Opens the price change reasons master under its own permission key.
    ''' </summary>
    Private Sub Btn_MotivoCambioPrecio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_MotivoCambioPrecio.Click
        If Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_MotivosCambioDePrecio") = False Then
            'Si no tiene acceso muestra el mensaje y sale del evento
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' The first display is centered on the screen. When the window is already open it keeps
        ' its current position and is only raised.
        If Frm_MaestroMotivosCambioPrecios.Created = False Then
            Frm_MaestroMotivosCambioPrecios.StartPosition = FormStartPosition.CenterScreen
            Frm_MaestroMotivosCambioPrecios.Show()
        Else
            Frm_MaestroMotivosCambioPrecios.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' Opens the discount reasons master. A denied user sees the critical message box and nothing
    ''' else happens.
    ''' </summary>
    Private Sub Btn_MotivoDescuentos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_MotivoDescuentos.Click
        If Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_MotivosDescuentos") = False Then
            'Si no tiene acceso muestra el mensaje y sale del evento
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' Same single-window rule: the window is shown when not yet created, and raised otherwise.
        If Frm_MaestroMotivosDescuentos.Created = False Then
            Frm_MaestroMotivosDescuentos.StartPosition = FormStartPosition.CenterScreen
            Frm_MaestroMotivosDescuentos.Show()
        Else
            Frm_MaestroMotivosDescuentos.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' Opens the branch integration configuration window. No permission key is consulted before
    ''' opening it, so the only branch is whether the window already exists.
    ''' </summary>
    Private Sub Btn_ConfigSucIntegracion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_ConfigSucIntegracion.Click
        ' A window that is not yet created is centered and shown; an open one is raised. Any user
        ' who can reach this button gets the window.
        If Frm_ConfigSucursalesIntegracion.Created = False Then
            Frm_ConfigSucursalesIntegracion.StartPosition = FormStartPosition.CenterScreen
            Frm_ConfigSucursalesIntegracion.Show()
        Else
            Frm_ConfigSucursalesIntegracion.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' Opens the sales channels master after the permission check under its own key.
    ''' </summary>
    Private Sub Btn_CanalesDeVenta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_CanalesDeVenta.Click
        If Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_CanalesDeVenta") = False Then
            'Si no tiene acceso muestra el mensaje y sale del evento
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' Shows the sales channels window on first use and brings the existing one forward on
        ' later clicks.
        If Frm_MaestroCanalesDeVenta.Created = False Then
            Frm_MaestroCanalesDeVenta.StartPosition = FormStartPosition.CenterScreen
            Frm_MaestroCanalesDeVenta.Show()
        Else
            Frm_MaestroCanalesDeVenta.BringToFront()
        End If
    End Sub


    ''' <summary>
    ''' Opens the shipping methods master. The trailing blank lines in the body have no effect on
    ''' the flow.
    ''' </summary>
    Private Sub Btn_MediosDeEnvio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_MediosDeEnvio.Click
        If Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_MediosDeEnvio") = False Then
            'Si no tiene acceso muestra el mensaje y sale del evento
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' First-show-or-raise, as in the other handlers, so one shipping methods window exists at
        ' a time.
        If Frm_MaestroMediosDeEnvio.Created = False Then
            Frm_MaestroMediosDeEnvio.StartPosition = FormStartPosition.CenterScreen
            Frm_MaestroMediosDeEnvio.Show()
        Else
            Frm_MaestroMediosDeEnvio.BringToFront()
        End If

    End Sub

#End Region

#Region "Niveles de usuario"
    ''' <summary>
    ''' Opens the user levels window. Access here is decided by Jerarquia_Usuario instead of the
    ''' permission service: any value above zero is refused. For example, 0 opens the window and 1
    ''' or 2 shows the message and exits.
    ''' </summary>
    Private Sub Btn_nivel_usuario_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_nivel_usuario.Click
        ' The comparison is strict, so only a hierarchy of zero or below gets through. Changing it
        ' to >= would also lock out level zero.
        If Jerarquia_Usuario > 0 Then
            'Si no tiene acceso muestra el mensaje y sale del evento
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' Past the hierarchy check, this follows the same rule: centered first display, then only
        ' BringToFront while the window stays open.
        If Frm_NivelesUsuarios.Created = False Then
            Frm_NivelesUsuarios.StartPosition = FormStartPosition.CenterScreen
            Frm_NivelesUsuarios.Show()
        Else
            Frm_NivelesUsuarios.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' Opens the users master under the BELRINIA_Usuarios key. This is separate from the hierarchy
    ''' test used for user levels, so the two windows can be reachable by different people.
    ''' </summary>
    Private Sub btn_user_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_user.Click
        If Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_Usuarios") = False Then
            'Si no tiene acceso muestra el mensaje y sale del evento
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' A single users window is kept: it is shown when not created and raised otherwise.
        If Frm_Usuarios.Created = False Then
            Frm_Usuarios.StartPosition = FormStartPosition.CenterScreen
            Frm_Usuarios.Show()
        Else
            Frm_Usuarios.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' Opens the mobile app users window. It has its own key, so desktop user administration rights
    ''' do not grant it.
    ''' </summary>
    Private Sub Btn_UsuariosAppMovil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_UsuariosAppMovil.Click
        If Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_UsuariosMovil") = False Then
            'Si no tiene acceso muestra el mensaje y sale del evento
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' The mobile users window is centered on first display and only raised on later clicks.
        If Frm_UsuariosAppMovil.Created = False Then
            Frm_UsuariosAppMovil.StartPosition = FormStartPosition.CenterScreen
            Frm_UsuariosAppMovil.Show()
        Else
            Frm_UsuariosAppMovil.BringToFront()
        End If
    End Sub

#End Region

#Region "Repartidores y Vendedores"
    ''' <summary>
    ''' Opens the salespeople master after checking its permission key.
    ''' </summary>
    Private Sub btn_Maestro_Vendedores_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Maestro_Vendedores.Click
        If Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_Maestro_de_Vendedores") = False Then
            'Si no tiene acceso muestra el mensaje y sale del evento
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' Shows the salespeople window the first time and raises it afterwards, so only one copy
        ' is open.
        If Frm_MaestroVendedor.Created = False Then
            Frm_MaestroVendedor.StartPosition = FormStartPosition.CenterScreen
            Frm_MaestroVendedor.Show()
        Else
            Frm_MaestroVendedor.BringToFront()
        End If

    End Sub

    ''' <summary>
    ''' Opens the delivery staff master under a key separate from the salespeople key.
    ''' </summary>
    Private Sub Btn_Maestro_Repartidores_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Maestro_Repartidores.Click
        If Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_Maestro_de_Repartidores") = False Then
            'Si no tiene acceso muestra el mensaje y sale del evento
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' The delivery staff window follows the same created-or-raise decision as the rest.
        If Frm_MaestroRepartidores.Created = False Then
            Frm_MaestroRepartidores.StartPosition = FormStartPosition.CenterScreen
            Frm_MaestroRepartidores.Show()
        Else
            Frm_MaestroRepartidores.BringToFront()
        End If
    End Sub
#End Region

#Region "Cuentas, Formas de pago y reintegro"
    ''' <summary>
    ''' This handler serves two buttons through its Handles list. Both go through the same
    ''' permission check and the same choice of form, so a change here affects both menu entries.
    ''' </summary>
    Private Sub Btn_Formasdepago_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_FormasdePago.Click, btn_Fornasdepago.Click
        ' The permission is checked once, before the ERP subtype is read. A refused user never
        ' reaches either payment methods form.
        If Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_Formas_de_pago") = False Then
            'Si no tiene acceso muestra el mensaje y sale del evento
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' Which payment methods window opens depends on the configured ERP subtype. The comparison
        ' is on the string value held in ConfigPOS at click time.
        Select Case Globales.ConfigPOS.SubTipoERP
            ' "2K8" and "2KDOCE" both open Frm_FormasPagoProfit2K8. Each branch keeps its own
            ' created-or-raise test, so switching subtype while one window is open can leave both
            ' windows open.
            Case "2K8", "2KDOCE"
                If Frm_FormasPagoProfit2K8.Created = False Then
                    Frm_FormasPagoProfit2K8.StartPosition = FormStartPosition.CenterScreen
                    Frm_FormasPagoProfit2K8.Show()
                Else
                    Frm_FormasPagoProfit2K8.BringToFront()
                End If
            ' Every other subtype value, including an empty or unrecognized one, falls to the
            ' generic payment methods form. For example, a subtype of "2K8" opens the Profit form,
            ' while any other text opens Frm_FormasPago.
            Case Else
                If Frm_FormasPago.Created = False Then
                    Frm_FormasPago.StartPosition = FormStartPosition.CenterScreen
                    Frm_FormasPago.Show()
                Else
                    Frm_FormasPago.BringToFront()
                End If
        End Select

    End Sub


    ''' <summary>
    ''' Opens the refund methods master. It has its own key, separate from payment methods.
    ''' </summary>
    Private Sub Btn_FormasdeReintegro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_FormasdeReintegro.Click
        If Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_Formas_de_reintegro") = False Then
            'Si no tiene acceso muestra el mensaje y sale del evento
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' Shows the refund methods window on first use and brings it forward when it is already
        ' open.
        If Frm_FormasReintegro.Created = False Then
            Frm_FormasReintegro.StartPosition = FormStartPosition.CenterScreen
            Frm_FormasReintegro.Show()
        Else
            Frm_FormasReintegro.BringToFront()
        End If
    End Sub
#End Region

#Region "Módulo de Cajas y Arqueos"
    ''' <summary>
    ''' Opens the cash registers master after the permission check.
    ''' </summary>
    Private Sub btn_cajas_maestro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cajas_maestro.Click
        If Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_Cajas") = False Then
            'Si no tiene acceso muestra el mensaje y sale del evento
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' One cash registers window at a time: created on first click, raised afterwards.
        If Frm_Caja.Created = False Then
            Frm_Caja.StartPosition = FormStartPosition.CenterScreen
            Frm_Caja.Show()
        Else
            Frm_Caja.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' Opens the register status window under its own key, distinct from the registers master.
    ''' </summary>
    Private Sub btn_cajasestatus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cajasestatus.Click
        If Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_StatusdeCaja") = False Then
            'Si no tiene acceso muestra el mensaje y sale del evento
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' If the status window is already open it is only raised. Whatever it shows is not
        ' refreshed by this click.
        If Frm_CajasStatus.Created = False Then
            Frm_CajasStatus.StartPosition = FormStartPosition.CenterScreen
            Frm_CajasStatus.Show()
        Else
            Frm_CajasStatus.BringToFront()
        End If

    End Sub


    ''' <summary>
    ''' Opens the list of pending X counts. Its permission key differs from the closings key below,
    ''' so counting and closing registers can be granted separately.
    ''' </summary>
    Private Sub Btn_ArquearCaja_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_ArquearCaja.Click
        If Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_ListaArqueosPorEjecutar") = False Then
            'Si no tiene acceso muestra el mensaje y sale del evento
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' The pending counts window is centered and shown the first time, then only brought to the
        ' front.
        If Frm_ArqueosX_Pendientes.Created = False Then
            Frm_ArqueosX_Pendientes.StartPosition = FormStartPosition.CenterScreen
            Frm_ArqueosX_Pendientes.Show()
        Else
            Frm_ArqueosX_Pendientes.BringToFront()
        End If

    End Sub

    ''' <summary>
    ''' Opens the list of pending register closings under its own permission key.
    ''' </summary>
    Private Sub Btn_CerrarCaja_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_CerrarCaja.Click
        If Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_ListaCierresPorEjecutar") = False Then
            'Si no tiene acceso muestra el mensaje y sale del evento
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' The same created-or-raise rule applies, so repeated clicks do not open a second closings
        ' list.
        If Frm_CierresPendientes.Created = False Then
            Frm_CierresPendientes.StartPosition = FormStartPosition.CenterScreen
            Frm_CierresPendientes.Show()
        Else
            Frm_CierresPendientes.BringToFront()
        End If

    End Sub


#End Region


#Region "Artículos y precios"
#Region "Artículos"
    ''' <summary>
    ''' Opens the items master after checking its permission key.
    ''' </summary>
    Private Sub Btn_MaestroArticulo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_MaestroArticulo.Click
        If Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_Maestro_de_Articulos") = False Then
            'Si no tiene acceso muestra el mensaje y sale del evento
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' The items window is shown centered on first use and raised while it stays open.
        If Frm_MaestroArticulos.Created = False Then
            Frm_MaestroArticulos.StartPosition = FormStartPosition.CenterScreen
            Frm_MaestroArticulos.Show()
        Else
            Frm_MaestroArticulos.BringToFront()
        End If
    End Sub
#End Region
#Region "Listas de precios"
    ''' <summary>
    ''' Opens the price lists master. Its key is separate from the price change key, so a user can
    ''' maintain lists without changing prices, or the reverse.
    ''' </summary>
    Private Sub btn_ListaPrecios_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ListaPrecios.Click
        If Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_Maestro_Lista_de_Precios") = False Then
            'Si no tiene acceso muestra el mensaje y sale del evento
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' First-show-or-raise keeps a single price lists window.
        If Frm_MaestroListaPrecio.Created = False Then
            Frm_MaestroListaPrecio.StartPosition = FormStartPosition.CenterScreen
            Frm_MaestroListaPrecio.Show()
        Else
            Frm_MaestroListaPrecio.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' Opens the price change window under its own permission key.
    ''' </summary>
    Private Sub btn_CambioPrecio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_CambioPrecio.Click
        If Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_Cambio_de_Precios") = False Then
            'Si no tiene acceso muestra el mensaje y sale del evento
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' When the price change window already exists it is only raised, keeping any change the
        ' user has in progress on screen.
        If Frm_CambioDePrecio.Created = False Then
            Frm_CambioDePrecio.StartPosition = FormStartPosition.CenterScreen
            Frm_CambioDePrecio.Show()
        Else
            Frm_CambioDePrecio.BringToFront()
        End If

    End Sub
#End Region
#End Region

#Region "Menú Unidades de medidas y Grupo de unidades de medida"


    ''' <summary>
    ''' Opens the units of measure master after the permission check.
    ''' </summary>
    Private Sub Btn_MaestroUndsMedida_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_MaestroUndsMedida.Click

        If Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_Maestro_de_UnidadesdeMedida") = False Then
            'Si no tiene acceso muestra el mensaje y sale del evento
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' The units window is centered on its first display and brought forward afterwards.
        If Frm_MaestroUndsMedida.Created = False Then
            Frm_MaestroUndsMedida.StartPosition = FormStartPosition.CenterScreen
            Frm_MaestroUndsMedida.Show()
        Else
            Frm_MaestroUndsMedida.BringToFront()
        End If

    End Sub



    ''' <summary>
    ''' Opens the unit of measure groups master under a key separate from the units master.
    ''' </summary>
    Private Sub Btn_MaestroGrpUndsMed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_MaestroGrpUndsMed.Click

        If Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_Grupo_UnidadesMedida") = False Then
            'Si no tiene acceso muestra el mensaje y sale del evento
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' The same single-window rule applies to the groups window.
        If Frm_MaestroGrupoUndsMedida.Created = False Then
            Frm_MaestroGrupoUndsMedida.StartPosition = FormStartPosition.CenterScreen
            Frm_MaestroGrupoUndsMedida.Show()
        Else
            Frm_MaestroGrupoUndsMedida.BringToFront()
        End If
    End Sub
#End Region

#Region "Categorias ,Texturas y Composiciones"
    ''' <summary>
    ''' Opens the categories master after checking its key.
    ''' </summary>
    Private Sub Btn_MaestroCategorias_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_MaestroCategorias.Click
        If Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_Maestro_de_Categorias") = False Then
            'Si no tiene acceso muestra el mensaje y sale del evento
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' On first use the window is centered and shown. The blank line inside this branch has no
        ' effect.
        If Frm_MaestroCategorias.Created = False Then

            Frm_MaestroCategorias.StartPosition = FormStartPosition.CenterScreen
            Frm_MaestroCategorias.Show()
        Else
            Frm_MaestroCategorias.BringToFront()
        End If

    End Sub

    ''' <summary>
    ''' Opens the textures master under its own permission key.
    ''' </summary>
    Private Sub Btn_MaestroTexturas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_MaestroTexturas.Click
        If Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_Maestro_de_Texturas") = False Then
            'Si no tiene acceso muestra el mensaje y sale del evento
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' The textures window is created once and raised on later clicks while it stays open.
        If Frm_MaestroTexturas.Created = False Then
            Frm_MaestroTexturas.StartPosition = FormStartPosition.CenterScreen
            Frm_MaestroTexturas.Show()
        Else
            Frm_MaestroTexturas.BringToFront()
        End If


    End Sub
    ''' <summary>
    ''' Opens the composition master after the permission check.
    ''' </summary>
    Private Sub Btn_MaestroComposicion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_MaestroComposicion.Click

        If Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_Maestro_de_Composicion") = False Then
            'Si no tiene acceso muestra el mensaje y sale del evento
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' Shows the composition window the first time and brings it to the front afterwards.
        If Frm_MaestroComposicion.Created = False Then
            Frm_MaestroComposicion.StartPosition = FormStartPosition.CenterScreen
            Frm_MaestroComposicion.Show()
        Else
            Frm_MaestroComposicion.BringToFront()
        End If

    End Sub

#End Region

#Region "Maestro Forma Geométrica"
    ''' <summary>
    ''' Opens the geometric shapes master under its own key.
    ''' </summary>
    Private Sub Btn_MaestroFormGeometrica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_MaestroFormGeometrica.Click

        If Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_Maestro_de_FormasGeometricas") = False Then
            'Si no tiene acceso muestra el mensaje y sale del evento
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' The same created-or-raise decision keeps one geometric shapes window open.
        If Frm_MaestroFormaGeometrica.Created = False Then
            Frm_MaestroFormaGeometrica.StartPosition = FormStartPosition.CenterScreen
            Frm_MaestroFormaGeometrica.Show()
        Else
            Frm_MaestroFormaGeometrica.BringToFront()
        End If

    End Sub

#End Region

#Region "Maestro Colores"
    ''' <summary>
    ''' Opens the colors master after checking its permission key.
    ''' </summary>
    Private Sub Btn_MaestroColores_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_MaestroColores.Click

        If Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_Maestro_de_Colores") = False Then
            'Si no tiene acceso muestra el mensaje y sale del evento
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' The colors window is centered when first shown and only raised on later clicks.
        If Frm_MaestroColores.Created = False Then
            Frm_MaestroColores.StartPosition = FormStartPosition.CenterScreen
            Frm_MaestroColores.Show()
        Else
            Frm_MaestroColores.BringToFront()
        End If


    End Sub

#End Region

#Region "Grupo de Artículos"
    ''' <summary>
    ''' Opens the item groups master. Its key is separate from the items master key, so the two
    ''' windows can be granted independently.
    ''' </summary>
    Private Sub Btn_MaestroGrupoArticulo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_MaestroGrupoArticulo.Click
        If Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_Grupos_de_Articulos") = False Then
            'Si no tiene acceso muestra el mensaje y sale del evento
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' Item groups follow the same rule as every form opened after a check in this file: create
        ' and center once, then BringToFront while the window exists.
        If Frm_MaestroGrupoArticulo.Created = False Then
            Frm_MaestroGrupoArticulo.StartPosition = FormStartPosition.CenterScreen
            Frm_MaestroGrupoArticulo.Show()
        Else
            Frm_MaestroGrupoArticulo.BringToFront()
        End If
    End Sub
#End Region

#End Region


End Class
