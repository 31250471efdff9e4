' Handles the part of the client form that deals with tax withholding, credit, loyalty, document
' validation and keyboard flow. Checkbox handlers switch related fields on or off and fill them
' from the branch settings in ConfigEmpresa and ConfigPOS. Button handlers open modal picker
' forms, told what to list through their Caso property. Validation routines call the web service
' Ws and the Globales helpers to fill the client name from a RIF or cédula. Most warnings go
' through MensajeLocal, which shows a coloured banner that Timer1_Tick hides once the timer
' interval has passed.
Imports InterconectadosLib
Imports System.Net.Mail
Imports Newtonsoft.Json.Linq
Imports BELRINIA.Globales

Partial Public Class Frm_Clientes
    Inherits System.Windows.Forms.Form

    'Acciones  = B (Buscar)  E(Editar) A(Agregar)

    Private Sub Chk_AgenteRetencionIVA_Click(sender As Object, e As EventArgs) Handles Chk_AgenteRetencionIVA.Click
        ' Only the J and G prefixes take this path. Any other prefix goes to the confirmation in
        ' the Else branch, and if the user accepts it jumps back into this block at
        ' VerificarAcceso.
        If Trim(Cmb_Prefijo.Text).ToUpper = "J" Or Trim(Cmb_Prefijo.Text).ToUpper = "G" Then 'Es un empresa o ente gubernamental
            ' A client can't be marked as a withholding agent without a branch withholding code.
            ' Clearing the box is still allowed, so this guard only acts when the box has just
            ' been checked.
            If Len(Trim(ConfigEmpresa.CodRetencion)) = 0 Then 'No está configurado un código de retención para la sucursal
                If Chk_AgenteRetencionIVA.Checked = True Then
                    ' In a Click handler the CheckBox has already toggled, so setting Checked here
                    ' undoes the user's click.
                    Chk_AgenteRetencionIVA.Checked = False
                    FrmMensaje_SoloAceptar.Show("No posee configurado un código de retención de IVA para la sucursal", "Información de sistema")
                    Exit Sub
                End If
            End If

' Entry point shared by both prefix branches. From here on, every change to the flag needs the
' FRONT_CambioAgenteRetencion right or an authorization through Frm_Autorizacion.
VerificarAcceso:
            If Ws.HasAccessFRONT(Usuario, "FRONT_CambioAgenteRetencion") = False Then
                ' Autorizado is cleared before the prompt and read after it, so the change stands
                ' only if it is set back to True while the prompt is open.
                Autorizado = False

                ' If the authorization form doesn't exist yet, it is opened modally and this
                ' handler waits for it to close. If it already exists, it is only brought forward
                ' and the handler carries on at once.
                If Frm_Autorizacion.Created = False Then
                    Frm_Autorizacion.StartPosition = FormStartPosition.CenterScreen
                    Frm_Autorizacion.Caso = "CAMBIAR AGENTE RETENCION"
                    Frm_Autorizacion.ShowDialog()
                    Frm_Autorizacion.TopMost = True
                Else
                    Frm_Autorizacion.StartPosition = FormStartPosition.CenterScreen
                    Frm_Autorizacion.BringToFront()
                    Frm_Autorizacion.Caso = "CAMBIAR AGENTE RETENCION"
                    Frm_Autorizacion.TopMost = True
                End If

                ' A refused authorization puts the checkbox back to the state it had before the
                ' click and leaves the withholding fields as they were.
                If Autorizado = False Then 'No tiene permisologia
                    If Chk_AgenteRetencionIVA.Checked = True Then
                        Chk_AgenteRetencionIVA.Checked = False
                        Exit Sub
                    Else
                        Chk_AgenteRetencionIVA.Checked = True
                        Exit Sub
                    End If
                End If
            End If

            ' Checking copies the branch withholding code, name and percentage into the client.
            ' The percentage is shown with two decimals in the regional format, so 75 becomes
            ' 75.00 or 75,00.
            If Chk_AgenteRetencionIVA.Checked = True Then
                Chk_AgenteRetencionIVA.Checked = True
                Txt_CodigoRetencionIVA.Text = ConfigEmpresa.CodRetencion
                Txt_NombreRetencionIVA.Text = ConfigEmpresa.NomRetencion
                Txt_PorcRetencionIVA.Text = FormatNumber(ConfigEmpresa.PorcRetencion, 2)
                Dim Ds_ListaPrecios As DataSet

                ' When agents use their own price list, the client is moved to the withholding
                ' list, but only if that list differs from the default SAP list.
                If ConfigPOS.ListaPrecio.ManejaListaPrecioAgentesRetencion = True Then
                    If ConfigPOS.ListaPrecio.CodListaPreciosRetencion <> ConfigPOS.ListaPrecio.CodListaPrecioSap Then
                        Txt_CodListaPrecio.Text = ConfigPOS.ListaPrecio.CodListaPreciosRetencion
                        ' The description is cleared before the lookup, so it stays empty if the
                        ' service returns no tables, no rows or no row matching the code.
                        Txt_DescListaPrecios.Text = ""
                        Ds_ListaPrecios = New DataSet
                        Ds_ListaPrecios = Ws.GetListasDePrecioVenta

                        If Ds_ListaPrecios.Tables.Count > 0 Then

                            If Ds_ListaPrecios.Tables(0).Rows.Count > 0 Then
                                'Obtengo el nombre de la lista de precio de retencion a partir del código
                                Dim rows() As DataRow = Ds_ListaPrecios.Tables(0).Select(String.Format("CodigoListaPrecio='{0}'", ConfigPOS.ListaPrecio.CodListaPreciosRetencion))

                                If rows.Length > 0 Then
                                    ' Only the first matching row is used for the name. Other rows
                                    ' with the same code are ignored.
                                    Txt_DescListaPrecios.Text = rows.First().Item("NombreListaPrecio")
                                End If
                            End If
                        End If

                    End If
                End If
            Else
                ' Unchecking removes the client's withholding data and sets the percentage to
                ' zero.
                Chk_AgenteRetencionIVA.Checked = False
                Txt_CodigoRetencionIVA.Text = ""
                Txt_NombreRetencionIVA.Text = ""
                Txt_PorcRetencionIVA.Text = FormatNumber(0, 2)

                ' This returns the client to the default SAP price list, which mirrors the switch
                ' made when the box is checked.
                If ConfigPOS.ListaPrecio.ManejaListaPrecioAgentesRetencion = True Then
                    Txt_CodListaPrecio.Text = ConfigPOS.ListaPrecio.CodListaPrecioSap
                    Txt_DescListaPrecios.Text = ConfigPOS.ListaPrecio.NomListaPrecioSap
                End If
            End If
        Else
            ' Returning OK lets a client with another prefix go on to the same permission check as
            ' a J or G client.
            If FrmMensaje_AceptarCancelar.Show("Esta opción solo esta disponible para entes jurídicos, gubernamentales y firmas personales, ¿Desea autorizar la asinación de Agente de retención de IVA?", "Información de sistema") = DialogResult.OK Then
                ' With no branch code, a newly checked box is cleared and the handler ends. A box
                ' that was just cleared still goes on to the permission check.
                If Len(Trim(ConfigEmpresa.CodRetencion)) = 0 Then 'No está configurado un código de retención para la sucursal
                    If Chk_AgenteRetencionIVA.Checked = True Then
                        Chk_AgenteRetencionIVA.Checked = False
                        FrmMensaje_SoloAceptar.Show("No posee configurado un código de retención de IVA para la sucursal", "Información de sistema")
                        Exit Sub
                    End If
                    GoTo VerificarAcceso
                Else
                    GoTo VerificarAcceso
                End If
            Else
                ' Cancelling the confirmation undoes the click, so the checkbox returns to its
                ' earlier state.
                If Chk_AgenteRetencionIVA.Checked = True Then
                    Chk_AgenteRetencionIVA.Checked = False
                Else
                    Chk_AgenteRetencionIVA.Checked = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The ISLR selector button and the contributor type are usable only while ISLR withholding is
    ''' on. Turning it off also clears the chosen type.
    ''' </summary>
    Private Sub Chk_RetencionISLR_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_RetencionISLR.CheckedChanged
        If Chk_RetencionISLR.Checked = True Then
            Btn_RetencionesISLR.Enabled = True
            Cbo_TipoContribuyente.Enabled = True
        Else
            Btn_RetencionesISLR.Enabled = False
            Cbo_TipoContribuyente.Enabled = False
            Cbo_TipoContribuyente.SelectedIndex = -1
        End If
    End Sub

    ''' <summary>
    ''' The ISLR selector needs a contributor type. Both Nothing and an empty value are turned away
    ''' before the selector is opened with that type.
    ''' </summary>
    Private Sub Btn_RetencionesISLR_Click(sender As Object, e As EventArgs) Handles Btn_RetencionesISLR.Click
        If IsNothing(Cbo_TipoContribuyente.SelectedValue) Then
            MensajeLocal("Debe seleccionar un tipo de contribuyente", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If
        If Cbo_TipoContribuyente.SelectedValue = "" Then
            MensajeLocal("Debe seleccionar un tipo de contribuyente", Globales.TipoMensaje.Advertencia)
            Exit Sub
        Else
            ' The selector is opened modally with Caso "ISLR" and the chosen contributor type.
            ' What it does with the selection is decided inside that form.
            Dim F As New Frm_ClienteSelectorRetenciones
            F.StartPosition = FormStartPosition.CenterScreen
            F.Caso = "ISLR"
            F.TipoContribuyente = Cbo_TipoContribuyente.SelectedValue
            F.TopMost = True
            F.Txt_Filtro.Focus()
            F.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Municipal withholdings can only be picked while this box is checked.
    ''' </summary>
    Private Sub Chk_RetencionMunicipal_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_RetencionMunicipal.CheckedChanged
        If Chk_RetencionMunicipal.Checked = True Then
            Btn_RetencionesMunicipales.Enabled = True
        Else
            Btn_RetencionesMunicipales.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Opens the same selector form as the ISLR button, with Caso "RRMM" and no contributor type.
    ''' </summary>
    Private Sub Btn_RetencionesMunicipales_Click(sender As Object, e As EventArgs) Handles Btn_RetencionesMunicipales.Click
        Dim F As New Frm_ClienteSelectorRetenciones
        F.StartPosition = FormStartPosition.CenterScreen
        F.Caso = "RRMM"
        F.TopMost = True
        F.Txt_Filtro.Focus()
        F.ShowDialog()

    End Sub

    ' Esta Activa
    Private Sub Btn_ListaPrecios_Click(sender As Object, e As EventArgs) Handles Btn_ListaPrecios.Click
        ' Opens the shared search form in price list mode. That mode is chosen by Caso
        ' "LISTAPRECIOS_CLIENTE".
        Dim F As New Frm_Busqueda
        F.StartPosition = FormStartPosition.CenterScreen
        F.Caso = "LISTAPRECIOS_CLIENTE"
        F.Text = "Buscar lista de precios"
        F.Lbl_Buscar.Text = "Id. lista/Descripción"
        F.TopMost = True
        F.Txt_Filtro.Focus()
        F.ShowDialog()
    End Sub

    'Esta Activa
    Private Sub Chk_VentasaCredito_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_VentasaCredito.CheckedChanged
        ' The sender is read late-bound. Unchecking disables both credit fields and resets them to
        ' 0 days and a limit of 0 with two decimals.
        If sender.Checked Then
            Txt_DiasCredito.Enabled = True
            Txt_LimiteCredito.Enabled = True
        Else
            Txt_DiasCredito.Enabled = False
            Txt_LimiteCredito.Enabled = False
            Txt_DiasCredito.Text = 0
            Txt_LimiteCredito.Text = FormatNumber(0, 2)
        End If
    End Sub

    Private Sub Chk_Fidelizacion_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_Fidelizacion.CheckedChanged
        ' Checking the box picks a default loyalty type from the active loyalty programmes
        ' returned by the service, keeping only rows with Bloqueado = False.
        If Chk_Fidelizacion.Checked = True Then 'Va a colocar el tipo de fidelización predeterminado

            Dim DS As DataSet = New DataSet
            DS = Ws.GetFidelizacionesActivasSelectAll()

            Dim Condicion As String = String.Format("Bloqueado = {0}", False)
            Dim Orden As String = ""

            ' In level mode the rows are sorted from the highest NivelJerarquia down, so the first
            ' row is the highest level the client qualifies for.
            If FidelizacionPorNivel Then ' Se usa el nivel de jerarquia en la fidelizacion

                Orden = "NivelJerarquia DESC"

                If DatosCliente.Tables.Count > 0 AndAlso DatosCliente.Tables(0).Rows.Count > 0 Then

                    'Buscar los requerimientos de nivel por monto acumulado

                    Condicion &= String.Format(" and PtosParaNivel <= {0}", CInt(DatosCliente.Tables(0).Rows(0).Item("SaldoAcumulado")))
                Else
                    ' Without loaded client data, for example a new client, only level 1 is taken.
                    Condicion &= String.Format(" and NivelJerarquia = {0}", 1)
                End If

                ' The select runs on the first table without checking that one exists.
                Dim rows() As DataRow = DS.Tables(0).Select(Condicion, Orden)

                If rows.Length > 0 Then
                    Txt_TipoFidelizacion.Text = rows.First().Item("Codigo")
                    Exit Sub
                Else
                    MensajeLocal("No se encuentran fidelizaciones de nivel 1 configuradas", Globales.TipoMensaje.Advertencia)
                    ' Clearing the box here raises this handler again, which takes the unchecked
                    ' branch and empties the loyalty type.
                    Chk_Fidelizacion.Checked = False
                    Exit Sub
                End If
            Else ' No se usa el nivel de jerarquía, se busca la primera fidelización activa
                ' Without levels, the active programme with the lowest code in string order
                ' becomes the default.
                Orden = "Codigo ASC"
                Dim rows() As DataRow = DS.Tables(0).Select(Condicion, Orden)
                If rows.Length > 0 Then
                    Txt_TipoFidelizacion.Text = rows.First().Item("Codigo")
                Else
                    MensajeLocal("No se encuentran fidelizaciones configuradas", Globales.TipoMensaje.Advertencia)
                    Chk_Fidelizacion.Checked = False
                    Exit Sub
                End If

                ' The manual loyalty search is switched on only in this branch. The level branch
                ' has already left the handler before this line.
                Btn_BuscarFidelizacion.Enabled = True
            End If
        Else
            ' Unchecking removes the loyalty type and turns off the manual search.
            Txt_TipoFidelizacion.Text = ""
            Btn_BuscarFidelizacion.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Opens the shared search form for loyalty programmes, chosen by Caso
    ''' "BUSCAR_FIDELIZACIONES_CLIENTE".
    ''' </summary>
    Private Sub Btn_BuscarFidelizacion_Click(sender As Object, e As EventArgs) Handles Btn_BuscarFidelizacion.Click
        Dim F As New Frm_Busqueda
        F.StartPosition = FormStartPosition.CenterScreen
        F.Caso = "BUSCAR_FIDELIZACIONES_CLIENTE"
        F.Text = "Buscar Fidelizacion"
        F.Lbl_Buscar.Text = "Id. Fidelizacion/Nombre"
        F.TopMost = True
        F.Txt_Filtro.Focus()
        F.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens the shared search form for client types, chosen by Caso "TIPO_CLIENTE".
    ''' </summary>
    Private Sub Btn_TipoCliente_Click(sender As Object, e As EventArgs) Handles Btn_TipoCliente.Click
        Dim F As New Frm_Busqueda
        F.StartPosition = FormStartPosition.CenterScreen
        F.Caso = "TIPO_CLIENTE"
        F.Text = "Buscar Tipo Cliente"
        F.Lbl_Buscar.Text = "Id. Tipo/Descripción"
        F.TopMost = True
        F.Txt_Filtro.Focus()
        F.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens the shared search form for sellers, chosen by Caso "BUSCAR_VENDEDOR_CLIENTE".
    ''' </summary>
    Private Sub Btn_BuscarVendedor_Click(sender As Object, e As EventArgs) Handles Btn_BuscarVendedor.Click
        Dim F As New Frm_Busqueda
        F.StartPosition = FormStartPosition.CenterScreen
        F.Caso = "BUSCAR_VENDEDOR_CLIENTE"
        F.Text = "Buscar Vendedor"
        F.Lbl_Buscar.Text = "Id.Vendedor/Nombre"
        F.TopMost = True
        F.Txt_Filtro.Focus()
        F.ShowDialog()
    End Sub

    ''' <summary>
    ''' A prefix is required. Without one, the combo box is focused and its list opened.
    ''' </summary>
    Private Sub Btn_ValidarRif_Click(sender As Object, e As EventArgs) Handles Btn_ValidarRif.Click
        If Cmb_Prefijo.SelectedIndex = -1 Then
            MensajeLocal("Seleccione un prefijo", Globales.TipoMensaje.Advertencia)
            Cmb_Prefijo.Focus()
            Cmb_Prefijo.DroppedDown = True
            Exit Sub
        End If

        ' The prefix text must match exactly. J and G are checked as a RIF and V and E as a
        ' cédula, and any other prefix triggers no validation.
        If Cmb_Prefijo.Text = "J" Or Cmb_Prefijo.Text = "G" Then
            ValidaRif()
        End If
        If Cmb_Prefijo.Text = "V" Or Cmb_Prefijo.Text = "E" Then
            ValidaCedula()
        End If
    End Sub

    ''' <summary>
    ''' Looks up the holder's name for the prefix and number. An empty number does nothing and shows
    ''' no message.
    ''' </summary>
    Private Sub ValidaCedula()
        Try
            If Txt_Rif.TextLength > 0 Then
                Globales.Show_Progress("Validando Cédula, por favor espere", 30)
                ' DoEvents lets the progress window paint before the blocking lookup starts.
                System.Windows.Forms.Application.DoEvents()
                Dim nombre As String = Globales.JsonCedula(Txt_Rif.Text, Cmb_Prefijo.Text)
                ' The helper reports an unreachable server by returning this exact text instead of
                ' a name, so the check depends on that text staying the same.
                If nombre = "Servidor del CNE no puede ser accesado" Then
                    Txt_Nombre.Text = ""
                    ' Closing the splash is wrapped in an empty Try, so a failed close never hides
                    ' the message that follows. On this path the close is attempted again below.
                    Try : CerrarSplashRobusto() : Catch : End Try
                    FrmMensaje_SoloAceptar.Show("Error al validar la cédula, por favor verifique", "Información del Sistema")
                    Txt_Rif.Focus()
                    Txt_Rif.SelectAll()
                Else
                    Txt_Nombre.Text = nombre
                    Txt_Direccion.Focus()
                End If
                Try : CerrarSplashRobusto() : Catch : End Try
            End If
        Catch ex As Exception
            ' Any exception clears the name and shows the same generic message as the unreachable
            ' server case.
            Try : CerrarSplashRobusto() : Catch : End Try
            Txt_Nombre.Text = ""
            FrmMensaje_SoloAceptar.Show("Error al validar la cédula, por favor verifique", "Información del Sistema")
            Txt_Nombre.Focus()
        End Try
    End Sub

    ''' <summary>
    ''' Looks up the business name for the prefix joined to the number, for example J plus 123456789
    ''' gives J123456789.
    ''' </summary>
    Private Sub ValidaRif()
        Try
            If Txt_Rif.TextLength > 0 Then

                Globales.Show_Progress("Validando Rif, por favor espere", 30)
                System.Windows.Forms.Application.DoEvents()

                Dim Srp As New SeniatResponse
                Srp = xmlRazonSocial(Cmb_Prefijo.Text & Txt_Rif.Text)

                If (Srp.Status) Then
                    ' Only the text before the first "(" is kept, so "Name (alias)" becomes "Name
                    ' " with the trailing space. Text with no "(" is kept whole.
                    Dim PartesRazonSocial As String() = Srp.RazonSocial.Split("("c)
                    Txt_Nombre.Text = PartesRazonSocial(0)
                    Txt_Direccion.Focus()
                    Try : CerrarSplashRobusto() : Catch : End Try
                Else
                    Try : CerrarSplashRobusto() : Catch : End Try
                    ' On failure the service's own error text is shown, and focus moves to the
                    ' name field so it can be typed by hand.
                    MensajeLocal(Srp.MensageError, Globales.TipoMensaje.Advertencia)
                    Txt_Nombre.Text = ""
                    Txt_Nombre.Focus()

                End If
            Else
                MensajeLocal("Debe indicar el rif", Globales.TipoMensaje.Advertencia)
                Txt_Rif.Focus()
            End If
        Catch ex As Exception
            Try : CerrarSplashRobusto() : Catch : End Try
            ' Unexpected errors show the full exception text, not a generic message.
            FrmMensaje_SoloAceptar.Show(ex.ToString(), "Información del Sistema")
        End Try
    End Sub

    ''' <summary>
    ''' Opens the bulk client upload form modally.
    ''' </summary>
    Private Sub Btn_CargaMasiva_Click(sender As Object, e As EventArgs) Handles Btn_CargaMasiva.Click
        Dim F As New Frm_CargaMasivaClientes
        F.StartPosition = FormStartPosition.CenterScreen
        F.ShowDialog()
    End Sub

#Region "Eventos Texbox"

    ''' <summary>
    ''' Only integer keys are let through for the RIF. Enter then looks up the client by RIF, but
    ''' only once a prefix is chosen.
    ''' </summary>
    Private Sub Txt_Rif_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Rif.KeyDown
        SoloNumEntero(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            If Len(Trim(Cmb_Prefijo.Text)) = 0 Then
                MensajeLocal("Debe seleccionar un prefijo", Globales.TipoMensaje.Advertencia)
                Cmb_Prefijo.DroppedDown = True
                Cmb_Prefijo.Focus()
                Exit Sub
            End If

            ' In search mode a blank RIF is skipped. When adding or editing, the lookup always
            ' runs, even on a blank RIF.
            If Accion = "B" Then 'Si voy a Buscar
                If Len(Trim(Txt_Rif.Text)) > 0 Then
                    BuscarCliente(Txt_Rif.Text)
                    Txt_Nombre.Focus()
                End If
            Else ' Agregar o Editar ,toco enter dentro del RIF, busca el cliente
                BuscarCliente(Txt_Rif.Text)
                Txt_Nombre.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter moves through the fields in a fixed order: name, address, mobile phone, local phone,
    ''' email, Facebook, Twitter, Instagram, and then the withholding agent checkbox.
    ''' </summary>
    Private Sub Txt_Nombre_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Nombre.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Txt_Direccion.Focus()
        End If
    End Sub

    Private Sub Txt_Direccion_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Direccion.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Txt_Telefono.Focus()
        End If
    End Sub

    Private Sub Txt_Telefono_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Telefono.KeyDown
        SoloNumEntero(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Txt_TelefonoLocal.Focus()
        End If
    End Sub
    ''' <summary>
    ''' The phone number passes if either IsValidPhoneNumber check, with "3" or with "7", accepts
    ''' it. A failure only warns and does not keep focus, and an empty field is not checked.
    ''' </summary>
    Private Sub Txt_Telefono_Leave(sender As Object, e As EventArgs) Handles Txt_Telefono.Leave

        If Trim(CStr(sender.text)).Length > 0 Then
            If Not (IsValidPhoneNumber(Trim(CStr(sender.Text)), "3") Or IsValidPhoneNumber(Trim(CStr(sender.Text)), "7")) Then
                MensajeLocal("Formato de Teléfono no válido", Globales.TipoMensaje.Advertencia)
            End If
        End If
    End Sub
    Private Sub Txt_TelefonoLocal_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_TelefonoLocal.KeyDown
        SoloNumEntero(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Txt_Correo.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Same check as the mobile phone field, applied to the local number.
    ''' </summary>
    Private Sub Txt_TelefonoLocal_Leave(sender As Object, e As EventArgs) Handles Txt_TelefonoLocal.Leave
        If Trim(CStr(sender.text)).Length > 0 Then
            If Not (IsValidPhoneNumber(Trim(CStr(sender.Text)), "3") Or IsValidPhoneNumber(Trim(CStr(sender.Text)), "7")) Then
                MensajeLocal("Formato de Teléfono no válido", Globales.TipoMensaje.Advertencia)
            End If
        End If
    End Sub

    Private Sub Txt_Correo_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Correo.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Txt_Facebook.Focus()
        End If
    End Sub
    ''' <summary>
    ''' The email is checked in two stages. IsValidEmail runs first, and MailAddress then throws on
    ''' addresses it can't parse. Only the second failure sends focus back to the field.
    ''' </summary>
    Private Sub Txt_Correo_Leave(sender As Object, e As EventArgs) Handles Txt_Correo.Leave

        If Trim(CStr(sender.text)).Length > 0 Then

            If Not IsValidEmail(Trim(CStr(sender.text))) Then
                MensajeLocal("Formato de correo electronico no válido", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If
            Try
                Dim x As New MailAddress(CStr(sender.Text))
            Catch ex As Exception
                MensajeLocal("Formato de correo incorrecto", Globales.TipoMensaje.Advertencia)
                Txt_Correo.Focus()
            End Try
        End If
    End Sub
    Private Sub Txt_Facebook_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Facebook.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Txt_Twitter.Focus()
        End If
    End Sub

    Private Sub Txt_Twitter_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Twitter.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Txt_Instagram.Focus()
        End If
    End Sub

    Private Sub Txt_Instagram_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Instagram.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True

            Chk_AgenteRetencionIVA.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Days of credit let only integer keys through on KeyDown, and DecimalPointComa also handles
    ''' the key press.
    ''' </summary>
    Private Sub Txt_DiasCredito_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_DiasCredito.KeyDown
        SoloNumEntero(sender, e)
    End Sub
    Private Sub Txt_DiasCredito_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_DiasCredito.KeyPress
        DecimalPointComa(sender, e)
    End Sub

    ''' <summary>
    ''' The credit limit uses SoloNum, not SoloNumEntero, so unlike the days field it isn't limited
    ''' to integer input.
    ''' </summary>
    Private Sub Txt_LimiteCredito_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_LimiteCredito.KeyDown
        SoloNum(sender, e)
    End Sub
    Private Sub Txt_LimiteCredito_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_LimiteCredito.KeyPress
        DecimalPointComa(sender, e)
    End Sub

    ''' <summary>
    ''' Only integer keys are let through for the bank account number.
    ''' </summary>
    Private Sub Txt_CuentaBanco_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_CuentaBanco.KeyDown
        SoloNumEntero(sender, e)

    End Sub

#End Region

    ''' <summary>
    ''' Inside this method, Mensaje is the text parameter, so the banner control has to be reached
    ''' through Me.Mensaje. A Tipo that matches neither case shows nothing.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        Select Case Tipo
            ' Warnings stay for 10 seconds and successes for 5. In both cases Timer1 is started so
            ' that Timer1_Tick hides the banner.
            Case Globales.TipoMensaje.Advertencia 'Saldrá en color rojo
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 10000
                Timer1.Start()
            Case Globales.TipoMensaje.Exito ' Saldrá en verde
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 5000
                Timer1.Start()
        End Select
    End Sub

    ''' <summary>
    ''' Stopping the timer on its first tick means the banner is hidden once per message and the
    ''' timer doesn't keep firing.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

End Class
