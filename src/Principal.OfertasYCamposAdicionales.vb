' Gates each button of the main window behind a permission key and then either opens the window it
' stands for or brings forward the copy already on screen. Every handler follows the same order:
' it first asks Ws.HasAccess whether Usuario holds a fixed key string, and on a False answer it
' shows a critical message box and leaves. Only after that check does it test the target form's
' Created flag. A form not yet created is centred on screen and shown modelessly, so the main
' window stays usable, while a created one is only raised. The handlers share only Ws, Usuario and
' the form references, and none of these is assigned here.
Imports System.Data.SqlClient
Imports System.Net.Mail
Imports System.Security.Cryptography
Partial Public Class Principal
    Inherits System.Windows.Forms.Form

#Region "Menu Izquierdo"
    ''' <summary>
    ''' The key here is "BELRINIA_SubGrupo_de_Articulos", which does not follow the
    ''' "BELRINIA_Maestro_..." form of the neighbouring handlers, so a search for that prefix will
    ''' not find this permission.
    ''' </summary>
    Private Sub Btn_MaestroSubGrupoArticulo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_MaestroSubGrupoArticulo.Click

        ' The permission check runs on every click, before the Created test. A user who is refused
        ' gets the message even when the window is already open, and is never shown the existing
        ' copy.
        If Ws.HasAccess(Usuario, "BELRINIA_SubGrupo_de_Articulos") = False Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' Created becomes True only once the window's handle exists, so this test tells a window
        ' already on screen apart from one that has not been shown.
        If Frm_SubgrupoArticulo.Created = False Then
            ' StartPosition is read when the form is first displayed, so it must be set before
            ' Show. Setting it afterwards would not move a window that has already been placed.
            Frm_SubgrupoArticulo.StartPosition = FormStartPosition.CenterScreen
            ' Show is modeless and returns at once, and the main window keeps taking clicks. A
            ' second click on the same button therefore reaches the Else branch instead of opening
            ' a second copy.
            Frm_SubgrupoArticulo.Show()
        Else
            ' BringToFront changes only the z-order and leaves WindowState alone, so a minimized
            ' window stays minimized after this click.
            Frm_SubgrupoArticulo.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' The form reference starts with a lowercase "frm_" unlike the others. Visual Basic
    ''' identifiers ignore case, so this has no effect on which object is used.
    ''' </summary>
    Private Sub Btn_MaestroMarca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_MaestroMarca.Click

        If Ws.HasAccess(Usuario, "BELRINIA_Maestro_Marca") = False Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If frm_MaestroMarca.Created = False Then
            frm_MaestroMarca.StartPosition = FormStartPosition.CenterScreen
            frm_MaestroMarca.Show()
        Else
            frm_MaestroMarca.BringToFront()
        End If
    End Sub
    ''' <summary>
    ''' The key and the form reference are paired only by being written in the same handler, and
    ''' nothing checks that a key suits the window it guards. When copying a handler, change both of
    ''' them together.
    ''' </summary>
    Private Sub Btn_MaestroDepartamento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_MaestroDepartamento.Click
        If Ws.HasAccess(Usuario, "BELRINIA_Maestro_Departamento") = False Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If Frm_MaestroDepartamento.Created = False Then
            Frm_MaestroDepartamento.StartPosition = FormStartPosition.CenterScreen
            Frm_MaestroDepartamento.Show()
        Else
            Frm_MaestroDepartamento.BringToFront()
        End If
    End Sub
#Region "Campos Adicionales"
    ''' <summary>
    ''' The ten handlers in this region differ only in the number used for the button, the key and
    ''' the form. Each number has its own form reference, so up to ten of these windows can be open
    ''' at the same time.
    ''' </summary>
    Private Sub Btn_MaestroCampoAdicional1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_MaestroCampoAdicional1.Click
        ' The key number is zero-padded to two digits while the button name is not. For example,
        ' button 7 checks "BELRINIA_Maestro_CampoAdicional07" and button 10 checks
        ' "..._CampoAdicional10".
        If Ws.HasAccess(Usuario, "BELRINIA_Maestro_CampoAdicional01") = False Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If Frm_MaestroCampoAdicional1.Created = False Then
            Frm_MaestroCampoAdicional1.StartPosition = FormStartPosition.CenterScreen
            Frm_MaestroCampoAdicional1.Show()
        Else
            Frm_MaestroCampoAdicional1.BringToFront()
        End If
    End Sub

    Private Sub Btn_MaestroCampoAdicional2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_MaestroCampoAdicional2.Click

        If Ws.HasAccess(Usuario, "BELRINIA_Maestro_CampoAdicional02") = False Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If Frm_MaestroCampoAdicional2.Created = False Then
            Frm_MaestroCampoAdicional2.StartPosition = FormStartPosition.CenterScreen
            Frm_MaestroCampoAdicional2.Show()
        Else
            Frm_MaestroCampoAdicional2.BringToFront()
        End If
    End Sub

    Private Sub Btn_MaestroCampoAdicional3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_MaestroCampoAdicional3.Click

        If Ws.HasAccess(Usuario, "BELRINIA_Maestro_CampoAdicional03") = False Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If Frm_MaestroCampoAdicional3.Created = False Then
            Frm_MaestroCampoAdicional3.StartPosition = FormStartPosition.CenterScreen
            Frm_MaestroCampoAdicional3.Show()
        Else
            Frm_MaestroCampoAdicional3.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' Key "BELRINIA_Maestro_CampoAdicional04" guards only window 4. Holding one CampoAdicional key
    ''' grants none of the other nine.
    ''' </summary>
    Private Sub Btn_MaestroCampoAdicional4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_MaestroCampoAdicional4.Click

        If Ws.HasAccess(Usuario, "BELRINIA_Maestro_CampoAdicional04") = False Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If Frm_MaestroCampoAdicional4.Created = False Then
            Frm_MaestroCampoAdicional4.StartPosition = FormStartPosition.CenterScreen
            Frm_MaestroCampoAdicional4.Show()
        Else
            Frm_MaestroCampoAdicional4.BringToFront()
        End If
    End Sub

    Private Sub Btn_MaestroCampoAdicional5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_MaestroCampoAdicional5.Click

        If Ws.HasAccess(Usuario, "BELRINIA_Maestro_CampoAdicional05") = False Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If Frm_MaestroCampoAdicional5.Created = False Then
            Frm_MaestroCampoAdicional5.StartPosition = FormStartPosition.CenterScreen
            Frm_MaestroCampoAdicional5.Show()
        Else
            Frm_MaestroCampoAdicional5.BringToFront()
        End If
    End Sub

    Private Sub Btn_MaestroCampoAdicional6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_MaestroCampoAdicional6.Click

        If Ws.HasAccess(Usuario, "BELRINIA_Maestro_CampoAdicional06") = False Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If Frm_MaestroCampoAdicional6.Created = False Then
            Frm_MaestroCampoAdicional6.StartPosition = FormStartPosition.CenterScreen
            Frm_MaestroCampoAdicional6.Show()
        Else
            Frm_MaestroCampoAdicional6.BringToFront()
        End If
    End Sub

    Private Sub Btn_MaestroCampoAdicional7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_MaestroCampoAdicional7.Click

        If Ws.HasAccess(Usuario, "BELRINIA_Maestro_CampoAdicional07") = False Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If Frm_MaestroCampoAdicional7.Created = False Then
            Frm_MaestroCampoAdicional7.StartPosition = FormStartPosition.CenterScreen
            Frm_MaestroCampoAdicional7.Show()
        Else
            Frm_MaestroCampoAdicional7.BringToFront()
        End If
    End Sub

    Private Sub Btn_MaestroCampoAdicional8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_MaestroCampoAdicional8.Click

        If Ws.HasAccess(Usuario, "BELRINIA_Maestro_CampoAdicional08") = False Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If Frm_MaestroCampoAdicional8.Created = False Then
            Frm_MaestroCampoAdicional8.StartPosition = FormStartPosition.CenterScreen
            Frm_MaestroCampoAdicional8.Show()
        Else
            Frm_MaestroCampoAdicional8.BringToFront()
        End If
    End Sub

    Private Sub Btn_MaestroCampoAdicional9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_MaestroCampoAdicional9.Click

        If Ws.HasAccess(Usuario, "BELRINIA_Maestro_CampoAdicional09") = False Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If Frm_MaestroCampoAdicional9.Created = False Then
            Frm_MaestroCampoAdicional9.StartPosition = FormStartPosition.CenterScreen
            Frm_MaestroCampoAdicional9.Show()
        Else
            Frm_MaestroCampoAdicional9.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' Button 10 is the only one in the region whose number needs no zero padding, so its key ends
    ''' in the same digits as the button name, "10".
    ''' </summary>
    Private Sub Btn_MaestroCampoAdicional10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_MaestroCampoAdicional10.Click

        If Ws.HasAccess(Usuario, "BELRINIA_Maestro_CampoAdicional10") = False Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If Frm_MaestroCampoAdicional10.Created = False Then
            Frm_MaestroCampoAdicional10.StartPosition = FormStartPosition.CenterScreen
            Frm_MaestroCampoAdicional10.Show()
        Else
            Frm_MaestroCampoAdicional10.BringToFront()
        End If
    End Sub
#End Region

#End Region
#Region "Menu Inferior"

#Region "Combos"
    ''' <summary>
    ''' Btn_Combos and Btn_ExistenciaCombo check different keys, "BELRINIA_Combos" and
    ''' "BELRINIA_ExistenciaCombo". A user can therefore be allowed to open one of these windows and
    ''' refused the other.
    ''' </summary>
    Private Sub Btn_Combos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Combos.Click

        If Ws.HasAccess(Usuario, "BELRINIA_Combos") = False Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If Frm_Combos.Created = False Then
            Frm_Combos.StartPosition = FormStartPosition.CenterScreen
            Frm_Combos.Show()
        Else
            Frm_Combos.BringToFront()
        End If
    End Sub

    Private Sub Btn_ExistenciaCombo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_ExistenciaCombo.Click

        If Ws.HasAccess(Usuario, "BELRINIA_ExistenciaCombo") = False Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If Frm_ExistenciaCombo.Created = False Then
            Frm_ExistenciaCombo.StartPosition = FormStartPosition.CenterScreen
            Frm_ExistenciaCombo.Show()
        Else
            Frm_ExistenciaCombo.BringToFront()
        End If
    End Sub
#End Region

#Region "Promociones"
    ''' <summary>
    ''' Key "BELRINIA_Promociones" is the only check before Frm_Promociones opens, and no other key
    ''' in this class grants it.
    ''' </summary>
    Private Sub Btn_Promociones_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Promociones.Click

        If Ws.HasAccess(Usuario, "BELRINIA_Promociones") = False Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If Frm_Promociones.Created = False Then
            Frm_Promociones.StartPosition = FormStartPosition.CenterScreen
            Frm_Promociones.Show()
        Else
            Frm_Promociones.BringToFront()
        End If
    End Sub
#End Region

#Region "Promo del Millon"
    ''' <summary>
    ''' This handler sits under the region titled "Promo del Millon", but the key it checks is
    ''' "BELRINIA_RifasYSorteos". Permission setup has to use the key text, not the region title.
    ''' </summary>
    Private Sub Btn_RifasYSorteos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_RifasYSorteos.Click

        If Ws.HasAccess(Usuario, "BELRINIA_RifasYSorteos") = False Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If Frm_RifasYSorteos.Created = False Then
            Frm_RifasYSorteos.StartPosition = FormStartPosition.CenterScreen
            Frm_RifasYSorteos.Show()
        Else
            Frm_RifasYSorteos.BringToFront()
        End If
    End Sub
#End Region

#Region "Gift Card"
    ''' <summary>
    ''' Frm_GiftCard is guarded by "BELRINIA_GiftCard", which is separate from the recharge and
    ''' mass-activation keys of the two handlers that follow.
    ''' </summary>
    Private Sub Btn_GiftCards_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_GiftCards.Click

        If Ws.HasAccess(Usuario, "BELRINIA_GiftCard") = False Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If Frm_GiftCard.Created = False Then
            Frm_GiftCard.StartPosition = FormStartPosition.CenterScreen
            Frm_GiftCard.Show()
        Else
            Frm_GiftCard.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' Recharging checks "BELRINIA_Recargar_GiftCard" on its own, so access to the gift card window
    ''' does not by itself open the recharge window.
    ''' </summary>
    Private Sub Btn_RecargaGiftCards_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_RecargaGiftCards.Click

        If Ws.HasAccess(Usuario, "BELRINIA_Recargar_GiftCard") = False Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If Frm_RecargaGiftCard.Created = False Then
            Frm_RecargaGiftCard.StartPosition = FormStartPosition.CenterScreen
            Frm_RecargaGiftCard.Show()
        Else
            Frm_RecargaGiftCard.BringToFront()
        End If
    End Sub


    ''' <summary>
    ''' Any change to the spelling of "BELRINIA_ActivacionYBloquos_Masivos_GiftCard" changes the
    ''' permission name sent to Ws.HasAccess, so the text must stay exactly as written.
    ''' </summary>
    Private Sub Btn_ActivacionGiftCards_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_ActivacionGiftCards.Click

        If Ws.HasAccess(Usuario, "BELRINIA_ActivacionYBloquos_Masivos_GiftCard") = False Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' The form is named ActivacionMasiva while the key says ActivacionYBloquos_Masivos, so a
        ' search for one wording will not find the other.
        If Frm_ActivacionMasivaGiftCard.Created = False Then
            Frm_ActivacionMasivaGiftCard.StartPosition = FormStartPosition.CenterScreen
            Frm_ActivacionMasivaGiftCard.Show()
        Else
            Frm_ActivacionMasivaGiftCard.BringToFront()
        End If
    End Sub
#End Region

#Region "Fidelizacion"
    ''' <summary>
    ''' Key "BELRINIA_Fidelizacion" is checked against Usuario on every click. There is no caching
    ''' here, so each click makes a fresh call to Ws.HasAccess.
    ''' </summary>
    Private Sub Btn_Fidelizacion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Fidelizacion.Click

        If Ws.HasAccess(Usuario, "BELRINIA_Fidelizacion") = False Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If Frm_Fidelizacion.Created = False Then
            Frm_Fidelizacion.StartPosition = FormStartPosition.CenterScreen
            Frm_Fidelizacion.Show()
        Else
            Frm_Fidelizacion.BringToFront()
        End If
    End Sub
#End Region

#Region "Wallets"
    ''' <summary>
    ''' Assigning wallets to a group is gated by "BELRINIA_Asignar_Grupo_Wallets", which is separate
    ''' from maintaining the groups themselves through "BELRINIA_Grupo_de_Wallets" in a handler
    ''' further down.
    ''' </summary>
    Private Sub Btn_AsignarGrupoWallets_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_AsignarGrupoWallets.Click

        If Ws.HasAccess(Usuario, "BELRINIA_Asignar_Grupo_Wallets") = False Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If Frm_AsignarGrupoWallet.Created = False Then
            Frm_AsignarGrupoWallet.StartPosition = FormStartPosition.CenterScreen
            Frm_AsignarGrupoWallet.Show()
        Else
            Frm_AsignarGrupoWallet.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' Key "BELRINIA_Wallets" guards Frm_Wallet. Recharge, debit and mass activation each check a
    ''' different key in their own handlers below.
    ''' </summary>
    Private Sub Btn_Wallets_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Wallets.Click

        If Ws.HasAccess(Usuario, "BELRINIA_Wallets") = False Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If Frm_Wallet.Created = False Then
            Frm_Wallet.StartPosition = FormStartPosition.CenterScreen
            Frm_Wallet.Show()
        Else
            Frm_Wallet.BringToFront()
        End If
    End Sub
    ''' <summary>
    ''' Maintaining wallet groups uses "BELRINIA_Grupo_de_Wallets", with the "_de_" wording rather
    ''' than the "Maestro" prefix that the button name suggests.
    ''' </summary>
    Private Sub Btn_MaestroGrupoWallets_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_MaestroGrupoWallets.Click

        If Ws.HasAccess(Usuario, "BELRINIA_Grupo_de_Wallets") = False Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If Frm_MaestroGrupoWallet.Created = False Then
            Frm_MaestroGrupoWallet.StartPosition = FormStartPosition.CenterScreen
            Frm_MaestroGrupoWallet.Show()
        Else
            Frm_MaestroGrupoWallet.BringToFront()
        End If
    End Sub
    ''' <summary>
    ''' Recharge checks "BELRINIA_Recargar_Wallet", singular, while the wallets window checks
    ''' "BELRINIA_Wallets", plural. The two keys are not interchangeable.
    ''' </summary>
    Private Sub Btn_RecargaWallets_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_RecargaWallets.Click

        If Ws.HasAccess(Usuario, "BELRINIA_Recargar_Wallet") = False Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If Frm_RecargaWallet.Created = False Then
            Frm_RecargaWallet.StartPosition = FormStartPosition.CenterScreen
            Frm_RecargaWallet.Show()
        Else
            Frm_RecargaWallet.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' Debit uses "BELRINIA_Nota_Debito_Wallet", separate from the recharge key, so the right to
    ''' add to wallets and the right to debit them are granted independently.
    ''' </summary>
    Private Sub Btn_DebitoWallets_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_DebitoWallets.Click

        If Ws.HasAccess(Usuario, "BELRINIA_Nota_Debito_Wallet") = False Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If Frm_DebitoWallet.Created = False Then
            Frm_DebitoWallet.StartPosition = FormStartPosition.CenterScreen
            Frm_DebitoWallet.Show()
        Else
            Frm_DebitoWallet.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' This key matches the gift card mass-activation key except for the ending "Wallets" in place
    ''' of "GiftCard", so each kind of mass activation is granted separately.
    ''' </summary>
    Private Sub Btn_ActivacionWallets_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_ActivacionWallets.Click

        If Ws.HasAccess(Usuario, "BELRINIA_ActivacionYBloquos_Masivos_Wallets") = False Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If Frm_ActivacionMasivaWallet.Created = False Then
            Frm_ActivacionMasivaWallet.StartPosition = FormStartPosition.CenterScreen
            Frm_ActivacionMasivaWallet.Show()
        Else
            Frm_ActivacionMasivaWallet.BringToFront()
        End If
    End Sub
#End Region

#Region "Campaña de Donaciones"
    ''' <summary>
    ''' The key is spelled with "ñ" ("Campaña") while the button name writes "Campania". Searching
    ''' for one spelling will not find the other, and the key keeps its ñ exactly.
    ''' </summary>
    Private Sub Btn_CampaniaDonaciones_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_CampaniaDonaciones.Click

        If Ws.HasAccess(Usuario, "BELRINIA_Campaña_de_Donaciones") = False Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If Frm_Donaciones.Created = False Then
            Frm_Donaciones.StartPosition = FormStartPosition.CenterScreen
            Frm_Donaciones.Show()
        Else
            Frm_Donaciones.BringToFront()
        End If
    End Sub
#End Region

#End Region

#Region "Mis Botones"
    ''' <summary>
    ''' Key "BELRINIA_Maestro_de_Proveedores" includes "_de_", unlike "BELRINIA_Maestro_Marca" and
    ''' "BELRINIA_Maestro_Departamento" above.
    ''' </summary>
    Private Sub btn_Proveedores_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Proveedores.Click

        If Ws.HasAccess(Usuario, "BELRINIA_Maestro_de_Proveedores") = False Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If Frm_Proveedor.Created = False Then
            Frm_Proveedor.StartPosition = FormStartPosition.CenterScreen
            Frm_Proveedor.Show()
        Else
            Frm_Proveedor.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' Frm_Clientes is guarded by "BELRINIA_Clientes", while the client listing further down checks
    ''' "BELRINIA_ListadoClientes". Access to one window does not open the other.
    ''' </summary>
    Private Sub btn_Clientes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Clientes.Click

        If Ws.HasAccess(Usuario, "BELRINIA_Clientes") = False Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If


        If Frm_Clientes.Created = False Then
            Frm_Clientes.StartPosition = FormStartPosition.CenterScreen
            Frm_Clientes.Show()
        Else
            Frm_Clientes.BringToFront()
        End If
    End Sub
    ''' <summary>
    ''' This handler only opens the window for held sales and removes nothing itself. The key
    ''' "BELRINIA_Eliminar_Ventas_EnEspera" decides only whether that window appears.
    ''' </summary>
    Private Sub Btn_EliminaVentaEnEspera_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_EliminaVentaEnEspera.Click

        If Ws.HasAccess(Usuario, "BELRINIA_Eliminar_Ventas_EnEspera") = False Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If Frm_EliminaVentaEnEspera.Created = False Then
            Frm_EliminaVentaEnEspera.StartPosition = FormStartPosition.CenterScreen
            Frm_EliminaVentaEnEspera.Show()
        Else
            Frm_EliminaVentaEnEspera.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' The "_2" suffix has no effect. The Handles clause alone ties this method to
    ''' Btn_ListadoClientes.Click, so the method can be renamed without breaking the wiring.
    ''' </summary>
    Private Sub Btn_ListadoClientes_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_ListadoClientes.Click

        If Ws.HasAccess(Usuario, "BELRINIA_ListadoClientes") = False Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If Frm_ListaCliente.Created = False Then
            Frm_ListaCliente.StartPosition = FormStartPosition.CenterScreen
            Frm_ListaCliente.Show()
        Else
            Frm_ListaCliente.BringToFront()
        End If
    End Sub
    ''' <summary>
    ''' The key "BELRINIA_Listado_AnticiposdeCliente", the form Frm_ListadoAnticipos and the button
    ''' Btn_ListadoAnticiposPorCliente are each worded differently. This handler is the only place
    ''' that ties the three together.
    ''' </summary>
    Private Sub Btn_ListadoAnticiposPorCliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_ListadoAnticiposPorCliente.Click
        If Ws.HasAccess(Usuario, "BELRINIA_Listado_AnticiposdeCliente") = False Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If Frm_ListadoAnticipos.Created = False Then
            Frm_ListadoAnticipos.StartPosition = FormStartPosition.CenterScreen
            Frm_ListadoAnticipos.Show()
        Else
            Frm_ListadoAnticipos.BringToFront()
        End If
    End Sub
#End Region
End Class
