' Loads one customer record from the web service `Ws` into the customer form and resets the form
' to a blank entry state. `BuscarCliente` builds the lookup key from the prefix combo and the
' typed code. It copies each column of the first returned row into its control, with a default for
' `DBNull`, then locks the key fields. When no row comes back, it either just locks the key or
' asks whether to create the customer. Both `BuscarCliente` and `LimpiarControles` refresh the
' form-level `DatosCliente`, `DatosRetencionesCliente` and `DatosDireccionesCliente` sets.
' `LlenarComboContribuyentes` must have bound the taxpayer combo before a record's `Contribuyente`
' value can be selected in it.
Imports DevComponents.DotNetBar
Imports System.Data
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports Newtonsoft.Json

Partial Public Class Frm_Clientes
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Binds the taxpayer-type combo to the first table from the service, showing `Nombre` and
    ''' using `Codigo` as the value. Any failure, such as a service error or a missing column, is
    ''' swallowed and leaves the combo unbound.
    ''' </summary>
    Private Sub LlenarComboContribuyentes()
        Try
            Dim Datos As New DataSet
            Datos = Ws.GetTipoContribuyentesAll

            ' `DataSource` is set first; `DisplayMember` and `ValueMember` then name columns of
            ' that bound table.
            Cbo_TipoContribuyente.DataSource = Datos.Tables(0)
            Cbo_TipoContribuyente.DisplayMember = Trim(Datos.Tables(0).Columns("Nombre").ColumnName)
            Cbo_TipoContribuyente.ValueMember = Trim(Datos.Tables(0).Columns("Codigo").ColumnName)


        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Looks up a customer by tax id and fills every field of the form from the first row of the
    ''' first table returned. Only that row is read; any further rows are ignored.
    ''' </summary>
    Public Sub BuscarCliente(Codigo As String)

        Dim CodigoBuscar As String


        ' A code that already starts with a prefix in `ListaPrefijos` is used unchanged. Otherwise
        ' the combo's prefix and a dash are prepended, e.g. with "V" selected, "123" becomes
        ' "V-123".
        If ListaPrefijos.Contains(UCase(Mid(Codigo, 1, 1))) Then
            CodigoBuscar = Codigo
        Else
            CodigoBuscar = Cmb_Prefijo.Text & "-" & Codigo
        End If

        ' Stored in the form-level `DatosCliente`, so the loaded record stays available after this
        ' method returns.
        DatosCliente = Ws.GetClienteSelectRif(CodigoBuscar)

        If DatosCliente.Tables.Count > 0 AndAlso DatosCliente.Tables(0).Rows.Count > 0 Then
            ' In mode "C", the search button is clicked before any field is filled.
            If Accion = "C" Then
                Btn_Busqueda.PerformClick()
            End If

            ' The combo shows the key's first letter, e.g. "V-123" gives "V".
            Cmb_Prefijo.Text = UCase(Mid(CodigoBuscar, 1, 1))

            If IsDBNull(DatosCliente.Tables(0).Rows(0)("CodCliente")) Then
                Lbl_IdCliente.Text = ""
            Else
                Lbl_IdCliente.Text = DatosCliente.Tables(0).Rows(0)("CodCliente")
            End If

            If IsDBNull(DatosCliente.Tables(0).Rows(0)("RifCliente")) Then
                Txt_Rif.Text = ""
            Else
                Txt_Rif.Text = DatosCliente.Tables(0).Rows(0)("RifCliente")

                ' The prefix and dash are stripped so the text box holds only the number: `Mid`
                ' from position 3 of "V-123" gives "123"; `Mid` tolerates the length running past
                ' the end.
                If ListaPrefijos.Contains(UCase(Mid(Txt_Rif.Text, 1, 1))) Then
                    Txt_Rif.Text = Mid(Txt_Rif.Text, 3, Txt_Rif.TextLength)
                End If


            End If

            If IsDBNull(DatosCliente.Tables(0).Rows(0)("NomCliente")) Then
                Txt_Nombre.Text = ""
            Else
                Txt_Nombre.Text = DatosCliente.Tables(0).Rows(0)("NomCliente")
            End If

            If IsDBNull(DatosCliente.Tables(0).Rows(0)("Telefono")) Then
                Txt_Telefono.Text = ""
            Else
                Txt_Telefono.Text = DatosCliente.Tables(0).Rows(0)("Telefono")
            End If

            If IsDBNull(DatosCliente.Tables(0).Rows(0)("Telefono1")) Then
                Txt_TelefonoLocal.Text = ""
            Else
                Txt_TelefonoLocal.Text = DatosCliente.Tables(0).Rows(0)("Telefono1")
            End If


            If IsDBNull(DatosCliente.Tables(0).Rows(0)("CorreoElectronico")) Then
                Txt_Correo.Text = ""
            Else
                Txt_Correo.Text = DatosCliente.Tables(0).Rows(0)("CorreoElectronico")
            End If

            If IsDBNull(DatosCliente.Tables(0).Rows(0)("Direccion")) Then
                Txt_Direccion.Text = ""
            Else
                Txt_Direccion.Text = DatosCliente.Tables(0).Rows(0)("Direccion")
            End If

            If IsDBNull(DatosCliente.Tables(0).Rows(0)("Agente")) Then
                Chk_AgenteRetencionIVA.Checked = False
            Else
                ' Only "SI", in any letter case, checks the box; any other text leaves it
                ' unchecked.
                If UCase(DatosCliente.Tables(0).Rows(0)("Agente")) = "SI" Then
                    Chk_AgenteRetencionIVA.Checked = True
                Else
                    Chk_AgenteRetencionIVA.Checked = False
                End If
            End If

            ' A missing rate shows zero with two decimals, in the same format as a stored rate.
            If IsDBNull(DatosCliente.Tables(0).Rows(0)("tasa")) Then
                Txt_PorcRetencionIVA.Text = FormatNumber(0, 2)
            Else
                Txt_PorcRetencionIVA.Text = FormatNumber(DatosCliente.Tables(0).Rows(0)("tasa"), 2)
            End If

            If IsDBNull(DatosCliente.Tables(0).Rows(0)("codigoret")) Then
                Txt_CodigoRetencionIVA.Text = ""
            Else
                Txt_CodigoRetencionIVA.Text = DatosCliente.Tables(0).Rows(0)("codigoret")
            End If

            If IsDBNull(DatosCliente.Tables(0).Rows(0)("NombreRetencion")) Then
                Txt_NombreRetencionIVA.Text = ""
            Else
                Txt_NombreRetencionIVA.Text = DatosCliente.Tables(0).Rows(0)("NombreRetencion")
            End If

            If IsDBNull(DatosCliente.Tables(0).Rows(0)("Facebook")) Then
                Txt_Facebook.Text = ""
            Else
                Txt_Facebook.Text = DatosCliente.Tables(0).Rows(0)("Facebook")
            End If

            If IsDBNull(DatosCliente.Tables(0).Rows(0)("Twitter")) Then
                Txt_Twitter.Text = ""
            Else
                Txt_Twitter.Text = DatosCliente.Tables(0).Rows(0)("Twitter")
            End If

            If IsDBNull(DatosCliente.Tables(0).Rows(0)("Instagram")) Then
                Txt_Instagram.Text = ""
            Else
                Txt_Instagram.Text = DatosCliente.Tables(0).Rows(0)("Instagram")
            End If

            If IsDBNull(DatosCliente.Tables(0).Rows(0)("Bloqueado")) Then
                Chk_Bloqueado.Checked = False
            Else
                ' The column value is converted implicitly to `Boolean`.
                Chk_Bloqueado.Checked = DatosCliente.Tables(0).Rows(0)("Bloqueado")
            End If

            If IsDBNull(DatosCliente.Tables(0).Rows(0)("VentasACredito")) Then
                Chk_VentasaCredito.Checked = False
            Else
                ' The value is first formatted as text with two decimals, then converted to
                ' `Boolean`, so a non-zero amount checks the box and zero unchecks it.
                Chk_VentasaCredito.Checked = FormatNumber(DatosCliente.Tables(0).Rows(0)("VentasACredito"), 2)
            End If


            If IsDBNull(DatosCliente.Tables(0).Rows(0)("LimiteCredito")) Then
                Txt_LimiteCredito.Text = FormatNumber(0, 2)
            Else
                Txt_LimiteCredito.Text = FormatNumber(DatosCliente.Tables(0).Rows(0)("LimiteCredito"), 2)
            End If

            ' The integer 0 is assigned to `Text` and becomes "0".
            If IsDBNull(DatosCliente.Tables(0).Rows(0)("DiasCredito")) Then
                Txt_DiasCredito.Text = 0
            Else
                Txt_DiasCredito.Text = DatosCliente.Tables(0).Rows(0)("DiasCredito")
            End If

            ' Without a stored price list, the point-of-sale default list from `ConfigPOS` is
            ' shown; the description below falls back the same way.
            If IsDBNull(DatosCliente.Tables(0).Rows(0)("ListaPrecio")) Then
                Txt_CodListaPrecio.Text = ConfigPOS.ListaPrecio.CodListaPrecioSap
            Else
                Txt_CodListaPrecio.Text = DatosCliente.Tables(0).Rows(0)("ListaPrecio")
            End If

            If IsDBNull(DatosCliente.Tables(0).Rows(0)("NombreListaPrecio")) Then
                Txt_DescListaPrecios.Text = ConfigPOS.ListaPrecio.NomListaPrecioSap
            Else
                Txt_DescListaPrecios.Text = DatosCliente.Tables(0).Rows(0)("NombreListaPrecio")
            End If

            If IsDBNull(DatosCliente.Tables(0).Rows(0)("Fidelizacion")) Then
                Chk_Fidelizacion.Checked = False
            Else
                Chk_Fidelizacion.Checked = DatosCliente.Tables(0).Rows(0)("Fidelizacion")
            End If

            If IsDBNull(DatosCliente.Tables(0).Rows(0)("CodFidelizacion")) Then
                Txt_TipoFidelizacion.Text = ""
            Else
                Txt_TipoFidelizacion.Text = DatosCliente.Tables(0).Rows(0)("CodFidelizacion")
            End If

            If IsDBNull(DatosCliente.Tables(0).Rows(0)("PtosAcumulados")) Then
                ' `FormatNumber` with -1 digits uses the regional default number of decimals;
                ' stored point values are shown as they come.
                Txt_PuntosAcumulados.Text = FormatNumber(0, -1)
            Else
                Txt_PuntosAcumulados.Text = DatosCliente.Tables(0).Rows(0)("PtosAcumulados")
            End If

            If IsDBNull(DatosCliente.Tables(0).Rows(0)("PtosCambiados")) Then
                Txt_PuntosCambiados.Text = FormatNumber(0, -1)
            Else
                Txt_PuntosCambiados.Text = DatosCliente.Tables(0).Rows(0)("PtosCambiados")
            End If

            If IsDBNull(DatosCliente.Tables(0).Rows(0)("SaldoAcumulado")) Then
                Txt_SaldoAcumulado.Text = FormatNumber(0, -1)
            Else
                Txt_SaldoAcumulado.Text = DatosCliente.Tables(0).Rows(0)("SaldoAcumulado")
            End If

            If IsDBNull(DatosCliente.Tables(0).Rows(0)("TipoCliente")) Then
                Txt_CodTipoCliente.Text = ""
                Txt_DescTipoCliente.Text = ""
            Else
                Txt_CodTipoCliente.Text = DatosCliente.Tables(0).Rows(0)("TipoCliente")
                ' The description is cleared first so it stays blank if the lookup below fails.
                Txt_DescTipoCliente.Text = ""

                Dim Datos As New DataSet
                Try
                    ' All customer types are fetched and filtered on `Codigo`. If nothing matches,
                    ' `First` throws, the catch swallows it, and the description remains blank.
                    Datos = Ws.GetTipoClienteAll
                    Txt_DescTipoCliente.Text = Datos.Tables(0).Select(String.Format("Codigo='{0}'", Txt_CodTipoCliente.Text)).First()("Nombre")
                Catch ex As Exception

                End Try
            End If

            If IsDBNull(DatosCliente.Tables(0).Rows(0)("FechaNacimiento")) Then
                ' A missing birth date shows today's date, since the picker cannot be left empty.
                DTP_FechaNacimiento.Value = Date.Today
            Else
                DTP_FechaNacimiento.Value = DatosCliente.Tables(0).Rows(0)("FechaNacimiento")
            End If


            If IsDBNull(DatosCliente.Tables(0).Rows(0)("Contribuyente")) Then
                Cbo_TipoContribuyente.SelectedIndex = -1
            Else
                ' Selects the combo item whose `Codigo` equals the stored value; this relies on
                ' the binding done in `LlenarComboContribuyentes`.
                Cbo_TipoContribuyente.SelectedValue = DatosCliente.Tables(0).Rows(0)("Contribuyente")
            End If


            'retenciones de clientes

            If IsDBNull(DatosCliente.Tables(0).Rows(0)("RetencionISLR")) Then
                Chk_RetencionISLR.Checked = False
            Else
                Chk_RetencionISLR.Checked = DatosCliente.Tables(0).Rows(0)("RetencionISLR")
            End If

            If IsDBNull(DatosCliente.Tables(0).Rows(0)("RetencionRRMM")) Then
                Chk_RetencionMunicipal.Checked = False
            Else
                Chk_RetencionMunicipal.Checked = DatosCliente.Tables(0).Rows(0)("RetencionRRMM")
            End If

            If IsDBNull(DatosCliente.Tables(0).Rows(0)("CodigoVendedorAsignado")) Then
                ' The vendor's code is kept in `Tag` and its name in `Text`, so the code stays
                ' available while only the name is displayed.
                Txt_Vendedor.Tag = ""
            Else
                Txt_Vendedor.Tag = DatosCliente.Tables(0).Rows(0)("CodigoVendedorAsignado")
            End If

            If IsDBNull(DatosCliente.Tables(0).Rows(0)("NombreVendedor")) Then
                Txt_Vendedor.Text = ""
            Else
                Txt_Vendedor.Text = DatosCliente.Tables(0).Rows(0)("NombreVendedor")
            End If

            If IsDBNull(DatosCliente.Tables(0).Rows(0)("CuentaBanco")) Then
                Txt_CuentaBanco.Text = ""
            Else
                Txt_CuentaBanco.Text = DatosCliente.Tables(0).Rows(0)("CuentaBanco")
            End If

            If IsDBNull(DatosCliente.Tables(0).Rows(0)("Referencia")) Then
                Cbo_ReferenciaCiente.SelectedIndex = -1
                Txt_OtraReferencia.Visible = False
                Txt_OtraReferencia.Text = ""
            Else
                ' The stored reference is trimmed and matched against the combo's item text with
                ' `FindStringExact`, which ignores case.
                Dim referencia As String = DatosCliente.Tables(0).Rows(0)("Referencia").ToString().Trim()
                Dim idx As Integer = Cbo_ReferenciaCiente.FindStringExact(referencia)
                If idx >= 0 Then
                    Cbo_ReferenciaCiente.SelectedIndex = idx
                    Txt_OtraReferencia.Visible = False
                    Txt_OtraReferencia.Text = ""
                Else
                    ' An unlisted reference, e.g. "Radio", selects "Otro" and shows "Radio" in the
                    ' free-text box. If "Otro" is not in the list, the index is -1 and the
                    ' selection is cleared.
                    Cbo_ReferenciaCiente.SelectedIndex = Cbo_ReferenciaCiente.FindStringExact("Otro")
                    Txt_OtraReferencia.Visible = True
                    Txt_OtraReferencia.Text = referencia
                End If
            End If

            ' Once a record is loaded, the prefix and tax id can no longer be edited, so the key
            ' of the loaded customer stays fixed.
            Cmb_Prefijo.Enabled = False
            Txt_Rif.Enabled = False
            Txt_Nombre.Focus()

        Else
            ' No matching row was found. In mode "C" the key fields are just locked without any
            ' prompt.
            If Accion = "C" Then
                Cmb_Prefijo.Enabled = False
                Txt_Rif.Enabled = False
            Else
                Dim Result As Integer = FrmMensaje_AceptarCancelar.Show("El cliente no existe, ¿Desea crearlo?", "Información del Sistema")
                ' `Result` is compared with `DialogResult.OK`; accepting runs the create button's
                ' handler and keeps the typed key, locked, for the new customer.
                If Result = DialogResult.OK Then
                    Btn_Crear.PerformClick()
                    Cmb_Prefijo.Enabled = False
                    Txt_Rif.Enabled = False
                    Txt_Nombre.Focus()
                Else
                    ' Declining wipes the form and puts focus back on the tax id so another code
                    ' can be typed.
                    LimpiarControles()
                    Txt_Rif.Focus()
                End If
            End If
        End If

        'retenciones de clientes
        DatosRetencionesCliente = Ws.GetRetencionAllByCodCliente(Trim(CodigoBuscar), "")

        'direcciones de cliente
        DatosDireccionesCliente = Ws.GetDireccionesClienteByCodCliente(Trim(CodigoBuscar))

    End Sub

    ''' <summary>
    ''' Returns the form to a blank state: clears the text boxes, refills the shared data sets from
    ''' empty-key queries and restores every flag and default.
    ''' </summary>
    Private Sub LimpiarControles()
        ' Only text boxes sitting directly inside `ColorGroupBox` containers on the form are
        ' cleared here, including their `Tag`. Controls outside that pattern are reset one by one
        ' below.
        For Each Grupo In Me.Controls.OfType(Of ColorGroupBox)
            For Each Caja In Grupo.Controls.OfType(Of TextBox)
                Caja.Text = ""
                Caja.Tag = ""
            Next Caja
        Next Grupo

        ' The shared sets are refilled by querying the service with empty keys rather than set to
        ' `Nothing`.
        DatosCliente = Ws.GetClienteSelectRif("")
        DatosRetencionesCliente = Ws.GetRetencionAllByCodCliente("", "")
        DatosDireccionesCliente = Ws.GetDireccionesClienteByCodCliente("")

        Chk_AgenteRetencionIVA.Checked = False
        Chk_VentasaCredito.Checked = False
        Chk_Bloqueado.Checked = False
        Chk_Fidelizacion.Checked = False
        ' The final state of the loyalty box is `AutoFidelizarCliente`; the `False` on the line
        ' above is overwritten.
        Chk_Fidelizacion.Checked = AutoFidelizarCliente

        Cmb_Prefijo.Enabled = True
        Cmb_Prefijo.SelectedIndex = 0
        Txt_Rif.Enabled = True
        Txt_CodListaPrecio.Text = ConfigPOS.ListaPrecio.CodListaPrecioSap
        Txt_DescListaPrecios.Text = ConfigPOS.ListaPrecio.NomListaPrecioSap
        Txt_PorcRetencionIVA.Text = FormatNumber(0)
        ' The credit fields start disabled and zeroed.
        Txt_DiasCredito.Enabled = False
        Txt_LimiteCredito.Enabled = False
        Txt_DiasCredito.Text = 0
        ' The loyalty search button follows `AutoFidelizarCliente`. The loyalty type is cleared
        ' only when that setting is off, so with it on, a previous value is kept.
        Btn_BuscarFidelizacion.Enabled = AutoFidelizarCliente
        If Not AutoFidelizarCliente Then Txt_TipoFidelizacion.Text = ""


        Txt_LimiteCredito.Text = FormatNumber(0, -1)
        Txt_PuntosAcumulados.Text = FormatNumber(0, -1)
        Txt_PuntosCambiados.Text = FormatNumber(0, -1)
        Txt_SaldoAcumulado.Text = FormatNumber(0, -1)
        Txt_CodTipoCliente.Text = ""
        Txt_DescTipoCliente.Text = ""
        DTP_FechaNacimiento.Value = Date.Today

        Txt_CodigoRetencionIVA.Text = ""
        Txt_NombreRetencionIVA.Text = ""
        ' Sets the IVA retention percentage to zero with two decimals; this replaces the value
        ' assigned further up.
        Txt_PorcRetencionIVA.Text = FormatNumber(0, 2)

        Chk_RetencionISLR.Checked = False
        ' Both retention buttons start disabled, together with their unchecked boxes.
        Btn_RetencionesISLR.Enabled = False
        Cbo_TipoContribuyente.SelectedIndex = -1

        Chk_RetencionMunicipal.Checked = False
        Btn_RetencionesMunicipales.Enabled = False

        ' Reset ends by clicking the search button, the same click `BuscarCliente` performs in
        ' mode "C".
        Btn_Busqueda.PerformClick()

    End Sub


End Class
