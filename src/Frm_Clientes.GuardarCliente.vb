' Validates the customer form field by field and stops at the first failure, showing a warning and
' focusing the control at fault. It then asks the web service for the customer structure under the
' key prefix-RIF, and either edits the existing GENERAL row or adds a new one. The retention rows
' in DatosRetencionesCliente are pruned to match the ISLR and municipal checkboxes, then copied
' into RETENCIONES. The FISCAL address in DatosDireccionesCliente is refreshed or created from the
' main fields, and all address rows are imported into DIRECCIONES. The whole DataSet goes to
' CreateUpdateClienteBackOffice, where the result "0" means success. The create and search buttons
' switch Accion and swap which of them is enabled.
Imports System.Net.Mail

Partial Public Class Frm_Clientes
    Inherits System.Windows.Forms.Form

#Region "Botones"

    ''' <summary>
    ''' Every check below ends with Exit Sub, so nothing reaches the service until all checks pass.
    ''' Any exception in the body goes to the outer Catch, is shown in a MsgBox, and nothing is
    ''' saved. This includes a CDec or CInt conversion of a non-numeric text box.
    ''' </summary>
    Private Sub Btn_guardar_Click(sender As Object, e As EventArgs) Handles Btn_guardar.Click
        Try

            ' Stays empty unless both SumaRetencionEnPago and the IVA agent checkbox apply, so
            ' CuentaBanco is saved as "" in every other case.
            Dim cuentaBanco As String = ""

            ' The prefix is tested with IsNullOrWhiteSpace, so whitespace counts as missing. The
            ' RIF, name and address checks below use TextLength, so whitespace-only text passes
            ' them.
            If (String.IsNullOrWhiteSpace(Cmb_Prefijo.Text)) Then
                Call MensajeLocal("Debe seleccionar un prefijo", Globales.TipoMensaje.Advertencia)
                Cmb_Prefijo.DroppedDown = True
                Cmb_Prefijo.Focus()
                Exit Sub
            End If

            If Txt_Rif.TextLength = 0 Then
                Call MensajeLocal("Debe ingresar la cédula o rif", Globales.TipoMensaje.Advertencia)
                Txt_Rif.Focus()
                Exit Sub
            End If

            If Txt_Nombre.TextLength = 0 Then
                Call MensajeLocal("Debe ingresar el nombre", Globales.TipoMensaje.Advertencia)
                Txt_Nombre.Focus()
                Exit Sub
            End If

            If Txt_Direccion.TextLength = 0 Then
                Call MensajeLocal("Debe ingresar la dirección", Globales.TipoMensaje.Advertencia)
                Txt_Direccion.Focus()
                Exit Sub
            End If

            ' The mobile phone is required after trimming, so spaces alone are rejected here,
            ' unlike the TextLength checks above.
            If Len(Trim(Txt_Telefono.Text)) = 0 Then
                Call MensajeLocal("Debe ingresar un Número de telefono", Globales.TipoMensaje.Advertencia)
                Txt_Telefono.Focus()
                Exit Sub
            End If

            ' Email is mandatory only when the POS configuration demands it. Otherwise it is
            ' validated further down, and only if something was typed.
            If ConfigPOS.EmailObligatorio = True Then
                If Len(Trim(Txt_Correo.Text)) = 0 Then
                    Call MensajeLocal("Debe ingresar un correo electronico", Globales.TipoMensaje.Advertencia)
                    Txt_Correo.Focus()
                    Exit Sub
                End If
            End If

            ' The agent flag is stored as the string "SI" or "NO", not as a Boolean. A checked box
            ' also requires an IVA retention code.
            Dim AgenteRetencion As String = "NO"
            If (Chk_AgenteRetencionIVA.Checked = True) Then
                If Txt_CodigoRetencionIVA.TextLength = 0 Then
                    Call MensajeLocal("Debe seleccionar el codigo de retención", Globales.TipoMensaje.Advertencia)
                    Txt_CodigoRetencionIVA.Focus()
                    Exit Sub
                End If
                AgenteRetencion = "SI"
            End If

            If (Txt_Telefono.TextLength > 0) Then
                ' The number is accepted if it passes IsValidPhoneNumber with format "3" or with
                ' format "7". It is rejected only when both fail.
                If IsValidPhoneNumber(Trim(Txt_Telefono.Text), "3") = False And IsValidPhoneNumber(Trim(Txt_Telefono.Text), "7") = False Then
                    Call MensajeLocal("Formato de Teléfono no válido", Globales.TipoMensaje.Advertencia)
                    Txt_Telefono.Focus()
                    Exit Sub
                End If

            End If

            ' The local phone is optional. It goes through the same two-format check, but only
            ' when the box contains text.
            If (Txt_TelefonoLocal.TextLength > 0) Then
                If IsValidPhoneNumber(Trim(Txt_TelefonoLocal.Text), "3") = False And IsValidPhoneNumber(Trim(Txt_TelefonoLocal.Text), "7") = False Then
                    Call MensajeLocal("Formato de Teléfono no válido", Globales.TipoMensaje.Advertencia)
                    Txt_TelefonoLocal.Focus()
                    Exit Sub
                End If
            End If

            If (Txt_Correo.TextLength > 0) Then
                ' Two checks run in turn: first IsValidEmail on the trimmed text, then the
                ' MailAddress constructor on the untrimmed text. An exception from MailAddress
                ' also blocks the save.
                If IsValidEmail(Trim(Txt_Correo.Text)) = False Then
                    Call MensajeLocal("Formato de correo electronico no válido", Globales.TipoMensaje.Advertencia)
                    Txt_Correo.Focus()
                    Exit Sub
                Else
                    Try
                        Dim m As MailAddress = New MailAddress(Txt_Correo.Text)
                    Catch ex As Exception
                        Call MensajeLocal("El correo introducido no es una dirección válida", Globales.TipoMensaje.Advertencia)
                        Txt_Correo.Focus()
                        Exit Sub
                    End Try
                End If
            End If

            ' On failure, focus goes to the price-list button rather than to the code text box.
            If Txt_CodListaPrecio.TextLength = 0 Then
                Call MensajeLocal("Debe seleccionar una lista de precios", Globales.TipoMensaje.Advertencia)
                Btn_ListaPrecios.Focus()
                Exit Sub
            End If

            ' A blank credit limit or blank credit days is written back as "0". This keeps the
            ' later CDec and CInt conversions from failing on empty text.
            If Len(Trim(Txt_LimiteCredito.Text)) = 0 Then
                Txt_LimiteCredito.Text = "0"
            End If

            If Len(Trim(Txt_DiasCredito.Text)) = 0 Then
                Txt_DiasCredito.Text = "0"
            End If

            ' With ISLR retention on, a contributor type must be chosen and at least one ISLR row
            ' must exist for that type. ISLR rows for any other type are then removed. Example:
            ' type A is selected and rows exist for A and B, so the count is 1 and the B row is
            ' dropped.
            If (Chk_RetencionISLR.Checked = True) Then
                If IsNothing(Cbo_TipoContribuyente.SelectedValue) Then
                    Call MensajeLocal("Debe seleccionar un tipo de contribuyente", Globales.TipoMensaje.Advertencia)
                    Exit Sub
                End If

                ' SelectedValue is compared to "" through late binding. An empty value is treated
                ' the same as no selection.
                If (Cbo_TipoContribuyente.SelectedValue = "") Then
                    Call MensajeLocal("Debe seleccionar un tipo de contribuyente", Globales.TipoMensaje.Advertencia)
                    Exit Sub
                End If

                ' The filter is built with String.Format, and the contributor type is placed
                ' inside quotes in the DataTable expression.
                Dim DatosRetencionesISLR = DatosRetencionesCliente.Tables(0).Select(String.Format("Tipo = '{0}' and TipoContribuyente = '{1}'", "ISLR", Cbo_TipoContribuyente.SelectedValue)).Count

                If DatosRetencionesISLR <= 0 Then
                    Call MensajeLocal("Debe seleccionar el codigo de retención de ISLR", Globales.TipoMensaje.Advertencia)
                    Btn_RetencionesISLR.Focus()
                    Exit Sub
                Else
                    Dim DatosRetencionesISLRDelete = DatosRetencionesCliente.Tables(0).Select(String.Format("Tipo = '{0}' and TipoContribuyente <> '{1}'", "ISLR", Cbo_TipoContribuyente.SelectedValue))
                    For Each x As DataRow In DatosRetencionesISLRDelete
                        DatosRetencionesCliente.Tables(0).Rows.Remove(x)
                    Next
                    ' AcceptChanges commits the dataset's state after the removals, so the
                    ' remaining rows are copied later as unchanged.
                    DatosRetencionesCliente.AcceptChanges()
                End If
            Else
                ' When ISLR retention is off, every ISLR row is discarded. The saved retentions
                ' then hold no ISLR entries at all.
                Dim DatosRetencionesISLRDelete = DatosRetencionesCliente.Tables(0).Select(String.Format("Tipo = '{0}'", "ISLR"))
                For Each x As DataRow In DatosRetencionesISLRDelete
                    DatosRetencionesCliente.Tables(0).Rows.Remove(x)
                Next
                DatosRetencionesCliente.AcceptChanges()
            End If

            If (Chk_RetencionMunicipal.Checked = True) Then
                ' Municipal retentions use type "RRMM" and are not filtered by contributor type.
                ' Any single RRMM row satisfies the check.
                Dim DatosRetencionesMUNI = DatosRetencionesCliente.Tables(0).Select(String.Format("Tipo = '{0}'", "RRMM")).Count
                If DatosRetencionesMUNI <= 0 Then
                    Call MensajeLocal("Debe seleccionar el codigo de retención municipal", Globales.TipoMensaje.Advertencia)
                    Btn_RetencionesMunicipales.Focus()
                    Exit Sub
                End If
            Else
                ' When the municipal box is off, all RRMM rows are removed, just as ISLR rows are
                ' when ISLR is off.
                Dim DatosRetencionesMUNIDelete = DatosRetencionesCliente.Tables(0).Select(String.Format("Tipo = '{0}'", "RRMM"))
                For Each x As DataRow In DatosRetencionesMUNIDelete
                    DatosRetencionesCliente.Tables(0).Rows.Remove(x)
                Next
                DatosRetencionesCliente.AcceptChanges()
            End If

            ' The bank account is checked only when retention is added to the payment and the
            ' customer is an IVA agent. It must be at least 20 characters after trimming, and
            ' longer values pass.
            If (ConfigPOS.SumaRetencionEnPago = True AndAlso Chk_AgenteRetencionIVA.Checked = True) Then
                cuentaBanco = Txt_CuentaBanco.Text.Trim
                If Len(cuentaBanco) = 0 Then
                    Call MensajeLocal("Debe introducir una Nro. de Cuenta", Globales.TipoMensaje.Advertencia)
                    Txt_CuentaBanco.Focus()
                    Exit Sub
                End If

                If Len(cuentaBanco) < 20 Then
                    Call MensajeLocal("Debe completar los 20 digitos del Nro. de Cuenta", Globales.TipoMensaje.Advertencia)
                    Txt_CuentaBanco.Focus()
                    Exit Sub
                End If

                Dim CuentaOperacion As New DataSet
                ' The bank list is fetched from the service on every save that reaches this
                ' branch.
                CuentaOperacion = Ws.GetBancoAll
                If Not CuentaOperacion Is Nothing AndAlso CuentaOperacion.Tables.Count > 0 Then
                    ' The first four characters must equal some row's eCodigo. Example: an account
                    ' starting 0102 needs a bank row whose eCodigo is exactly "0102".
                    Dim ExisteBanco As Boolean = CuentaOperacion.Tables(0).AsEnumerable().Any(Function(row) row.Field(Of String)("eCodigo") = Strings.Left(cuentaBanco, 4))
                    If ExisteBanco = False Then
                        Call MensajeLocal("Los primeros 4 digitos del Nro. de Cuenta no corresponden a ningún banco", Globales.TipoMensaje.Advertencia)
                        Txt_CuentaBanco.Focus()
                        Exit Sub
                    End If
                Else
                    ' A null result or one with no tables also blocks the save, because the
                    ' account cannot be verified.
                    Call MensajeLocal("No se pudo validar el Nro. de Cuenta, intente nuevamente", Globales.TipoMensaje.Advertencia)
                    Txt_CuentaBanco.Focus()
                    Exit Sub
                End If

            End If


            ' Stays "" when the configuration does not ask for a referral source. An empty value
            ' is then saved.
            Dim Referencia = ""
            If ConfigPOS.ReferenciaCliente = True Then
                If Cbo_ReferenciaCiente.SelectedIndex = -1 OrElse Cbo_ReferenciaCiente.Text = "" Then
                    Call MensajeLocal("Debe seleccionar una Referencia (Cómo nos conoció)", Globales.TipoMensaje.Advertencia)
                    Cbo_ReferenciaCiente.Focus()
                    Exit Sub
                End If

                Referencia = Cbo_ReferenciaCiente.Text
                ' Choosing "Otro" replaces the combo text with the trimmed free-text reference,
                ' which must not be empty.
                If Referencia = "Otro" Then

                    If Txt_OtraReferencia.Text.Trim.Length = 0 Then
                        Call MensajeLocal("Debe especificar la otra referencia", Globales.TipoMensaje.Advertencia)
                        Txt_OtraReferencia.Focus()
                        Exit Sub
                    End If
                    Referencia = Txt_OtraReferencia.Text.Trim
                End If

            End If


            Dim Data As New DataSet

            ' The key joins the prefix and the trimmed RIF with a hyphen. Example: prefix V and
            ' RIF " 123 " give "V-123". The returned structure must contain GENERAL, RETENCIONES
            ' and DIRECCIONES tables, and a GENERAL row means the customer already exists.
            Data = Ws.GetClienteEstructura(String.Format("{0}-{1}", Cmb_Prefijo.Text, Trim(Txt_Rif.Text)))

            'Editamos el cliente 
            If Data.Tables("GENERAL").Rows.Count > 0 Then
                ' The edit branch overwrites only the columns listed here. CodCliente, RifCliente,
                ' Estatus, the creation date and the balances keep their stored values. The name
                ' is stored untrimmed.
                Data.Tables("GENERAL").Rows(0)("NomCliente") = Txt_Nombre.Text
                Data.Tables("GENERAL").Rows(0)("Telefono") = Trim(Txt_Telefono.Text)
                Data.Tables("GENERAL").Rows(0)("Telefono1") = Trim(Txt_TelefonoLocal.Text)
                Data.Tables("GENERAL").Rows(0)("Correo") = Trim(Txt_Correo.Text)
                Data.Tables("GENERAL").Rows(0)("Direccion") = Txt_Direccion.Text
                Data.Tables("GENERAL").Rows(0)("Agente") = AgenteRetencion
                Data.Tables("GENERAL").Rows(0)("CodigoRet") = Txt_CodigoRetencionIVA.Text
                Data.Tables("GENERAL").Rows(0)("NombreRetencion") = Txt_NombreRetencionIVA.Text
                ' The IVA percentage is converted even when the customer is not an agent, so this
                ' box must always hold a number.
                Data.Tables("GENERAL").Rows(0)("Tasa") = CDec(Txt_PorcRetencionIVA.Text)
                Data.Tables("GENERAL").Rows(0)("CorreoElectronico") = Trim(Txt_Correo.Text)
                Data.Tables("GENERAL").Rows(0)("Facebook") = Trim(Txt_Facebook.Text)
                Data.Tables("GENERAL").Rows(0)("Twitter") = Trim(Txt_Twitter.Text)
                Data.Tables("GENERAL").Rows(0)("Instagram") = Trim(Txt_Instagram.Text)
                Data.Tables("GENERAL").Rows(0)("Contribuyente") = If(IsNothing(Cbo_TipoContribuyente.SelectedValue), "", Cbo_TipoContribuyente.SelectedValue)
                Data.Tables("GENERAL").Rows(0)("FechaModificacionCliente") = Date.Now
                Data.Tables("GENERAL").Rows(0)("ListaPrecio") = Txt_CodListaPrecio.Text
                ' Both sent flags are reset to False on every save, and the modification date is
                ' set to now.
                Data.Tables("GENERAL").Rows(0)("EnviadoSTDA") = False
                Data.Tables("GENERAL").Rows(0)("LimiteCredito") = CDec(Txt_LimiteCredito.Text)
                Data.Tables("GENERAL").Rows(0)("DiasCredito") = CInt(Txt_DiasCredito.Text)
                Data.Tables("GENERAL").Rows(0)("VentasACredito") = Chk_VentasaCredito.Checked
                Data.Tables("GENERAL").Rows(0)("EnviadoASAP") = False
                Data.Tables("GENERAL").Rows(0)("Bloqueado") = Chk_Bloqueado.Checked
                Data.Tables("GENERAL").Rows(0)("Fidelizacion") = Chk_Fidelizacion.Checked
                Data.Tables("GENERAL").Rows(0)("PtosAcumulados") = CDec(Txt_PuntosAcumulados.Text)
                Data.Tables("GENERAL").Rows(0)("PtosCambiados") = CDec(Txt_PuntosCambiados.Text)
                Data.Tables("GENERAL").Rows(0)("SaldoAcumulado") = CDec(Txt_SaldoAcumulado.Text)
                Data.Tables("GENERAL").Rows(0)("CodFidelizacion") = Txt_TipoFidelizacion.Text
                Data.Tables("GENERAL").Rows(0)("TipoCliente") = Txt_CodTipoCliente.Text
                Data.Tables("GENERAL").Rows(0)("FechaNacimiento") = DTP_FechaNacimiento.Value.Date
                Data.Tables("GENERAL").Rows(0)("RetencionISLR") = Chk_RetencionISLR.Checked
                Data.Tables("GENERAL").Rows(0)("RetencionRRMM") = Chk_RetencionMunicipal.Checked
                ' The salesperson code is taken from the text box's Tag, not from its text.
                Data.Tables("GENERAL").Rows(0)("CodigoVendedorAsignado") = Txt_Vendedor.Tag
                Data.Tables("GENERAL").Rows(0)("CuentaBanco") = cuentaBanco
                Data.Tables("GENERAL").Rows(0)("Referencia") = Referencia

            Else
                'Creamos el cliente 
                Dim DataRow = Data.Tables("GENERAL").NewRow()
                ' A new customer uses the same prefix-RIF string as both code and RIF. It starts
                ' with Estatus False, CreadoModificado True, zero balances in both currencies, and
                ' no last-transaction date.
                DataRow("CodCliente") = String.Format("{0}-{1}", Cmb_Prefijo.Text, Trim(Txt_Rif.Text))
                DataRow("RifCliente") = String.Format("{0}-{1}", Cmb_Prefijo.Text, Trim(Txt_Rif.Text))
                DataRow("NomCliente") = Txt_Nombre.Text
                DataRow("Telefono") = Trim(Txt_Telefono.Text)
                DataRow("Telefono1") = Trim(Txt_TelefonoLocal.Text)
                DataRow("Correo") = Trim(Txt_Correo.Text)
                DataRow("Direccion") = Txt_Direccion.Text
                DataRow("Estatus") = False
                DataRow("FechaUltimaTrans") = DBNull.Value
                DataRow("Error") = ""
                DataRow("CreadoModificado") = True
                DataRow("Agente") = AgenteRetencion
                DataRow("CodigoRet") = Txt_CodigoRetencionIVA.Text
                DataRow("NombreRetencion") = Txt_NombreRetencionIVA.Text
                DataRow("Tasa") = CDec(Txt_PorcRetencionIVA.Text)
                DataRow("CorreoElectronico") = Trim(Txt_Correo.Text)
                DataRow("Facebook") = Trim(Txt_Facebook.Text)
                DataRow("Twitter") = Trim(Txt_Twitter.Text)
                DataRow("Instagram") = Trim(Txt_Instagram.Text)
                DataRow("Contribuyente") = If(IsNothing(Cbo_TipoContribuyente.SelectedValue), "", Cbo_TipoContribuyente.SelectedValue)
                DataRow("SaldoaFavorBs") = 0
                DataRow("SaldoaFavorUSD") = 0
                DataRow("FechaCreacionCliente") = Date.Now
                DataRow("FechaModificacionCliente") = Date.Now
                DataRow("ListaPrecio") = Txt_CodListaPrecio.Text
                DataRow("EnviadoSTDA") = False
                DataRow("LimiteCredito") = CDec(Txt_LimiteCredito.Text)
                DataRow("DiasCredito") = CInt(Txt_DiasCredito.Text)
                DataRow("VentasACredito") = Chk_VentasaCredito.Checked
                DataRow("EnviadoASAP") = False
                DataRow("Bloqueado") = Chk_Bloqueado.Checked
                DataRow("Fidelizacion") = Chk_Fidelizacion.Checked
                DataRow("PtosAcumulados") = CDec(Txt_PuntosAcumulados.Text)
                DataRow("PtosCambiados") = CDec(Txt_PuntosCambiados.Text)
                DataRow("SaldoAcumulado") = CDec(Txt_SaldoAcumulado.Text)
                DataRow("CodFidelizacion") = Txt_TipoFidelizacion.Text
                DataRow("TipoCliente") = Txt_CodTipoCliente.Text
                DataRow("FechaNacimiento") = DTP_FechaNacimiento.Value.Date
                DataRow("RetencionISLR") = Chk_RetencionISLR.Checked
                DataRow("RetencionRRMM") = Chk_RetencionMunicipal.Checked
                DataRow("CodigoVendedorAsignado") = Txt_Vendedor.Tag
                DataRow("CuentaBanco") = cuentaBanco
                DataRow("Referencia") = Referencia

                ' The row is added only after every column is set. An exception above therefore
                ' leaves GENERAL without the new row.
                Data.Tables("GENERAL").Rows.Add(DataRow)

            End If

            'Cargar las retenciones
            Data.Tables("RETENCIONES").Clear()
            ' RETENCIONES was cleared just before, so it receives exactly the pruned local rows.
            ' Each one is stamped with the current prefix-RIF key, whatever CodCliente the local
            ' row held.
            If (DatosRetencionesCliente.Tables(0).Rows.Count > 0) Then
                For Each lRow As DataRow In DatosRetencionesCliente.Tables(0).Rows
                    Dim _dr = Data.Tables("RETENCIONES").NewRow()
                    _dr("CodCliente") = Cmb_Prefijo.Text + "-" + Trim(Txt_Rif.Text)
                    _dr("CodRetencion") = lRow("CodRetencion")
                    _dr("Tipo") = lRow("Tipo")
                    _dr("TipoContribuyente") = lRow("TipoContribuyente")
                    Data.Tables("RETENCIONES").Rows.Add(_dr)
                Next
            End If

            'Cargar las Direcciones
            Data.Tables("DIRECCIONES").Clear()


            'Actualizamos la data en la tabla comodin
            Dim fiscals = (From rec In DatosDireccionesCliente.Tables(0) Where rec.Field(Of String)("CodDireccion") = "FISCAL" Select rec).ToArray()
            ' Only the first FISCAL row found is updated from the main fields, which are trimmed
            ' here.
            If fiscals.Length > 0 Then
                fiscals.First()("Rif") = String.Format("{0}-{1}", Cmb_Prefijo.Text, Trim(Txt_Rif.Text))
                fiscals.First()("Nombre") = Trim(Txt_Nombre.Text)
                fiscals.First()("Direccion") = Trim(Txt_Direccion.Text)
                fiscals.First()("Telefono1") = Trim(Txt_Telefono.Text)
                fiscals.First()("Telefono2") = Trim(Txt_TelefonoLocal.Text)
                fiscals.First()("FechaNacimiento") = DTP_FechaNacimiento.Value.Date
                fiscals.First()("FechaModificado") = Date.Now
            Else
                'Si no existe la inserta
                Dim _fiscal = DatosDireccionesCliente.Tables(0).NewRow()
                _fiscal("CodCliente") = String.Format("{0}-{1}", Cmb_Prefijo.Text, Trim(Txt_Rif.Text))
                _fiscal("CodDireccion") = "FISCAL"
                _fiscal("Rif") = String.Format("{0}-{1}", Cmb_Prefijo.Text, Trim(Txt_Rif.Text))
                _fiscal("Nombre") = Trim(Txt_Nombre.Text)
                _fiscal("Direccion") = Trim(Txt_Direccion.Text)
                _fiscal("Pais") = ""
                _fiscal("Estado") = ""
                _fiscal("Ciudad") = ""
                _fiscal("Longitud") = 0
                _fiscal("Latitud") = 0
                _fiscal("CodigoPostal") = ""
                _fiscal("CodigoLocalizacion") = ""
                _fiscal("Territorio") = ""
                _fiscal("CodSunagro") = ""
                _fiscal("PersonaContacto") = ""
                _fiscal("Telefono1") = Trim(Txt_Telefono.Text)
                _fiscal("Telefono2") = Trim(Txt_TelefonoLocal.Text)
                _fiscal("Telefono3") = ""
                _fiscal("FechaNacimiento") = DTP_FechaNacimiento.Value.Date
                _fiscal("FechaModificado") = Date.Now
                _fiscal("FechaCreacion") = Date.Now
                _fiscal("Condado") = ""
                _fiscal("Distrito") = ""
                DatosDireccionesCliente.Tables(0).Rows.Add(_fiscal)
            End If

            ' DIRECCIONES was cleared beforehand. ImportRow copies each local address, including
            ' the FISCAL row just touched, with its values and row state.
            If (DatosDireccionesCliente.Tables(0).Rows.Count > 0) Then
                For Each row As DataRow In DatosDireccionesCliente.Tables(0).Rows
                    Data.Tables("DIRECCIONES").ImportRow(row)
                Next
            End If

            ' Resultado is a form-level field. Only the exact string "0" counts as success, and
            ' any other text is shown to the user as the error.
            Resultado = Ws.CreateUpdateClienteBackOffice(Data)

            If Resultado = "0" Then
                ' The audit entry records the RIF text without its prefix. The form is cleared
                ' only after a successful save.
                Call CreateAuditoria(Usuario, Me.Text, String.Format("Guardo/Actualizó cliente: {0}", Txt_Rif.Text), Date.Now, "Agregar/Actualizar", Usuario)
                Call MensajeLocal(msg_success, Globales.TipoMensaje.Exito)
                Call LimpiarControles()
            Else
                Call MensajeLocal("Error creando cliente", Globales.TipoMensaje.Advertencia)
                MsgBox(String.Format("Error Creando/Editando cliente:{0}{1}", vbCrLf, Resultado))
            End If

        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try

    End Sub

    Private Sub Btn_Crear_Click(sender As Object, e As EventArgs) Handles Btn_Crear.Click
        ' Switches Accion to "C" and disables the create button. Enabling search lets the user
        ' switch back.
        Accion = "C"
        Btn_Crear.Enabled = False
        Btn_Busqueda.Enabled = True
    End Sub

    Private Sub Btn_Busqueda_Click(sender As Object, e As EventArgs) Handles Btn_Busqueda.Click
        ' Search mode enables the prefix and RIF inputs and swaps the two buttons back.
        Accion = "B"
        Cmb_Prefijo.Enabled = True
        Txt_Rif.Enabled = True
        Btn_Crear.Enabled = True
        Btn_Busqueda.Enabled = False
    End Sub

    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        ' Cancel only clears the controls. It does not change Accion or the button states.
        LimpiarControles()
    End Sub

#End Region 'FIN BOTONES

End Class
