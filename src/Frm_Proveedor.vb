' Edits supplier records in a Windows Forms screen: a supplier is looked up by id, row 0 of its
' GENERAL table is copied into the controls, and after editing and validation the row is sent back
' through CreateOrUpdate_Proveedor or removed after a dependency check. Two DataSets are shared by
' the handlers. DatosProveedor carries the GENERAL and RETENCIONES tables sent on save, and
' DatosRetencionesProveedor holds the working ISLR and RRMM withholding rows that the save prunes
' and copies. Accion switches from "A" to "U" when a supplier loads and is reset by
' LimpiarControles, which also runs on load. Lookup fields keep their code in the TextBox Tag and
' the display name in Text.
Imports System.Net.Mail

Public Class Frm_Proveedor
    ''' <summary>
    ''' Outcome string from the last CreateOrUpdate_Proveedor or DeleteProveedor call. Both callers
    ''' treat "0" as success and anything else as an error; the save path shows that text in a
    ''' MsgBox.
    ''' </summary>
    Public Resultado As String
    ''' <summary>
    ''' Operation code passed to InsertOrUpdateTransaccionPOS. It is "A" for a new supplier, becomes
    ''' "U" when BuscarProvedor finds a record, and goes back to "A" in LimpiarControles and Cancel;
    ''' deletion passes "D" directly instead.
    ''' </summary>
    Dim Accion As String = "A"
    ''' <summary>
    ''' Holds the GENERAL table, of which only row 0 is used, and the RETENCIONES table. It is
    ''' replaced on every lookup and clear, and the whole DataSet is what the save sends.
    ''' </summary>
    Public DatosProveedor As New DataSet
    ''' <summary>
    ''' Working set of withholding rows in Tables(0), filtered by the Tipo column ("ISLR" or "RRMM")
    ''' and by TipoContribuyente. The save prunes it and then copies the remaining rows into
    ''' DatosProveedor's RETENCIONES table.
    ''' </summary>
    Public DatosRetencionesProveedor As New DataSet
    Dim ListaPrefijos As New List(Of String) From {"V", "J", "G", "E", "C"}
    ''' <summary>
    ''' F2 saves and Escape cancels by clicking the buttons, so the same validation runs as with the
    ''' mouse. The Shift+Control test is separate from the Select. Any key pressed while both
    ''' modifiers are held, including the second modifier itself, therefore opens the supplier
    ''' search.
    ''' </summary>
    Private Sub Frm_Clientes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Dim tecla As Keys = e.KeyCode

        Select Case tecla
            Case Keys.F2
                Btn_Guardar.PerformClick()
            Case Keys.Escape
                Btn_Cancelar.PerformClick()
        End Select

        If (e.Shift = True And e.Control = True) Then
            Btn_BusRif.PerformClick()
        End If
    End Sub
    ''' <summary>
    ''' LimpiarControles runs last because it resets the freshly bound combos to no selection and
    ''' loads the empty DataSets that a first save writes into.
    ''' </summary>
    Private Sub Frm_Provedor_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LlenarComboContribuyentes()
        LlenarComboCondicionesDeCredito()
        LimpiarControles()
    End Sub

    ''' <summary>
    ''' Binds the taxpayer-type combo to the first table returned by GetTipoContribuyentesAll,
    ''' showing Nombre and using Codigo as SelectedValue. Any exception is swallowed, including a
    ''' missing column that makes ColumnName fail, so the combo stays unbound and the form keeps
    ''' loading.
    ''' </summary>
    Private Sub LlenarComboContribuyentes()
        Try
            Dim Ds As New DataSet
            Ds = Ws.GetTipoContribuyentesAll
            Cbo_TipoContribuyente.DataSource = Ds.Tables(0)
            Cbo_TipoContribuyente.DisplayMember = Trim(Ds.Tables(0).Columns("Nombre").ColumnName)
            Cbo_TipoContribuyente.ValueMember = Trim(Ds.Tables(0).Columns("Codigo").ColumnName)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Same binding as the taxpayer combo but without a Try, so a failure here propagates out of
    ''' the Load handler. DropDownList prevents free text, so SelectedValue always comes from a
    ''' Codigo in the table. The closing SelectedIndex = -1 undoes the first-row selection that
    ''' binding makes and raises Cbo_CondicionCredito_SelectedIndexChanged, which zeroes credit days
    ''' and limit.
    ''' </summary>
    Private Sub LlenarComboCondicionesDeCredito()
        Dim Ds As New DataSet
        Ds = Ws.GetCondicionesDeCredito
        Cbo_CondicionCredito.DataSource = Ds.Tables(0)
        Cbo_CondicionCredito.DisplayMember = Trim(Ds.Tables(0).Columns("Descripcion").ColumnName)
        Cbo_CondicionCredito.ValueMember = Trim(Ds.Tables(0).Columns("Codigo").ColumnName)
        Cbo_CondicionCredito.DropDownStyle = ComboBoxStyle.DropDownList
        Cbo_CondicionCredito.SelectedIndex = -1
    End Sub

#Region "Busqueda y Carga de Datos"
    ''' <summary>
    ''' Opens the modal supplier search in BUSCAR_PROVEEDOR_MAESTRO mode. The dialog is disposed as
    ''' soon as ShowDialog returns, so nothing is read back from it here.
    ''' </summary>
    Private Sub Btn_BusCodigo_Click(sender As Object, e As EventArgs) Handles Btn_BusRif.Click
        Dim BuscarProveedor As New Frm_Busqueda With {
            .StartPosition = FormStartPosition.CenterScreen,
            .Caso = "BUSCAR_PROVEEDOR_MAESTRO",
            .Text = "Buscar Provedor"
        }
        BuscarProveedor.Lbl_Buscar.Text = "Codigo/Descripción"
        BuscarProveedor.Txt_Filtro.Focus()
        BuscarProveedor.ShowDialog()
        BuscarProveedor.Dispose()
    End Sub
    ''' <summary>
    ''' Copies row 0 of GENERAL into the form, mapping each DBNull to an empty text, an unchecked
    ''' box, no combo selection, or 0 / 0.00 as each field calls for. When a row is found, the code
    ''' box becomes read-only, delete is enabled and Accion becomes "U". When no row is found, the
    ''' controls keep what they held and Accion is unchanged. In both cases the withholding rows are
    ''' reloaded for the id just searched.
    ''' </summary>
    Public Sub BuscarProvedor(ByVal Id_proveedor As String)
        ' DatosProveedor is replaced outright. On an empty result its GENERAL table has no rows,
        ' which later sends the save down the new-row branch.
        DatosProveedor = Ws.GetProveedorByCodigo(Id_proveedor)
        If DatosProveedor.Tables("GENERAL").Rows.Count > 0 Then
            If IsDBNull(DatosProveedor.Tables("GENERAL").Rows(0)("Id_proveedor")) Then
                Txt_CodProveedor.Text = ""
            Else
                Txt_CodProveedor.Text = CType(DatosProveedor.Tables("GENERAL").Rows(0)("Id_proveedor"), String)
            End If
            If IsDBNull(DatosProveedor.Tables("GENERAL").Rows(0)("NombreProveedor")) Then
                Txt_NombreProvedor.Text = ""
            Else
                Txt_NombreProvedor.Text = CType(DatosProveedor.Tables("GENERAL").Rows(0)("NombreProveedor"), String)
            End If
            If IsDBNull(DatosProveedor.Tables("GENERAL").Rows(0)("Bloqueado")) Then
                Chk_Bloqueado.Checked = False
            Else
                Chk_Bloqueado.Checked = CType(DatosProveedor.Tables("GENERAL").Rows(0)("Bloqueado"), Boolean)
            End If
            If IsDBNull(DatosProveedor.Tables("GENERAL").Rows(0)("Rif")) Then
                Cmb_Prefijo.Text = ""
                Txt_Rif.Text = ""
            Else
                ' The save stores the Rif as prefix, dash and number, so here the first character,
                ' uppercased, goes back into the prefix combo; a stored "j-123" shows prefix "J".
                Cmb_Prefijo.Text = UCase(Mid(CType(DatosProveedor.Tables("GENERAL").Rows(0)("Rif"), String), 1, 1))
                ' The whole Rif string, prefix included, is handed to ExtraerDigitosNumericos, and
                ' its result becomes the number part.
                Txt_Rif.Text = ExtraerDigitosNumericos(CType(DatosProveedor.Tables("GENERAL").Rows(0)("Rif"), String))
            End If

            If IsDBNull(DatosProveedor.Tables("GENERAL").Rows(0)("TipoProveedor")) Then
                Txt_TipoProveedor.Tag = ""
                Txt_TipoProveedor.Text = ""
            Else
                ' Lookup fields keep the code in Tag and the display name in Text. The save reads
                ' only the Tag, so Text here is for display.
                Txt_TipoProveedor.Tag = DatosProveedor.Tables("GENERAL").Rows(0)("TipoProveedor")
                Txt_TipoProveedor.Text = CType(DatosProveedor.Tables("GENERAL").Rows(0)("NomTipoProveedor"), String)
            End If
            If IsDBNull(DatosProveedor.Tables("GENERAL").Rows(0)("Direccion")) Then
                Txt_Direccion.Text = ""
            Else
                Txt_Direccion.Text = CType(DatosProveedor.Tables("GENERAL").Rows(0)("Direccion"), String)
            End If
            If IsDBNull(DatosProveedor.Tables("GENERAL").Rows(0)("Pais")) Then
                Txt_Pais.Text = ""
                Txt_Pais.Tag = ""
            Else
                Txt_Pais.Text = CType(DatosProveedor.Tables("GENERAL").Rows(0)("NombrePais"), String)
                Txt_Pais.Tag = DatosProveedor.Tables("GENERAL").Rows(0)("Pais")
            End If

            If IsDBNull(DatosProveedor.Tables("GENERAL").Rows(0)("Estado")) Then
                Txt_Estado.Text = ""
                Txt_Estado.Tag = ""
            Else
                Txt_Estado.Text = CType(DatosProveedor.Tables("GENERAL").Rows(0)("NombreEstado"), String)
                Txt_Estado.Tag = DatosProveedor.Tables("GENERAL").Rows(0)("Estado")
            End If
            If IsDBNull(DatosProveedor.Tables("GENERAL").Rows(0)("Ciudad")) Then
                Txt_Ciudad.Text = ""
            Else
                Txt_Ciudad.Text = CType(DatosProveedor.Tables("GENERAL").Rows(0)("Ciudad"), String)
            End If

            If IsDBNull(DatosProveedor.Tables("GENERAL").Rows(0)("Longitud")) Then
                Txt_Longitud.Text = ""
            Else
                Txt_Longitud.Text = CType(DatosProveedor.Tables("GENERAL").Rows(0)("Longitud"), String)
            End If
            If IsDBNull(DatosProveedor.Tables("GENERAL").Rows(0)("Latitud")) Then
                Txt_Latitud.Text = ""
            Else
                Txt_Latitud.Text = CType(DatosProveedor.Tables("GENERAL").Rows(0)("Latitud"), String)
            End If
            If IsDBNull(DatosProveedor.Tables("GENERAL").Rows(0)("CodigoPostal")) Then
                Txt_CodPostal.Text = ""
            Else
                Txt_CodPostal.Text = CType(DatosProveedor.Tables("GENERAL").Rows(0)("CodigoPostal"), String)
            End If

            If IsDBNull(DatosProveedor.Tables("GENERAL").Rows(0)("PersonaContacto")) Then
                Txt_PersonaContacto.Text = ""
            Else
                Txt_PersonaContacto.Text = CType(DatosProveedor.Tables("GENERAL").Rows(0)("PersonaContacto"), String)
            End If
            If IsDBNull(DatosProveedor.Tables("GENERAL").Rows(0)("Telefono")) Then
                Txt_Telefono.Text = ""
            Else
                Txt_Telefono.Text = CType(DatosProveedor.Tables("GENERAL").Rows(0)("Telefono"), String)
            End If

            If IsDBNull(DatosProveedor.Tables("GENERAL").Rows(0)("Telefono2")) Then
                Txt_TelefonoLocal.Text = ""
            Else
                Txt_TelefonoLocal.Text = CType(DatosProveedor.Tables("GENERAL").Rows(0)("Telefono2"), String)
            End If

            If IsDBNull(DatosProveedor.Tables("GENERAL").Rows(0)("Correo")) Then
                Txt_Correo.Text = ""
            Else
                Txt_Correo.Text = CType(DatosProveedor.Tables("GENERAL").Rows(0)("Correo"), String)
            End If
            ' Setting Checked from code does not raise the Click handler, so the enabled state of
            ' the IVA search button is not changed by this load.
            If IsDBNull(DatosProveedor.Tables("GENERAL").Rows(0)("RetencionIVA")) Then
                Chk_AgenteRetencionIVA.Checked = False
            Else
                Chk_AgenteRetencionIVA.Checked = CType(DatosProveedor.Tables("GENERAL").Rows(0)("RetencionIVA"), Boolean)
            End If
            If IsDBNull(DatosProveedor.Tables("GENERAL").Rows(0)("CodigoRetIVA")) Then
                Txt_CodigoRetencionIVA.Text = ""
            Else
                Txt_CodigoRetencionIVA.Text = CType(DatosProveedor.Tables("GENERAL").Rows(0)("CodigoRetIVA"), String)
            End If
            If IsDBNull(DatosProveedor.Tables("GENERAL").Rows(0)("PorcRetIVA")) Then
                ' Percentages and money go through FormatNumber with two decimals, matching the
                ' defaults LimpiarControles writes; the save parses the credit limit back with
                ' CDec.
                Txt_PorcRetencionIVA.Text = FormatNumber(0, 2)
            Else
                Txt_PorcRetencionIVA.Text = FormatNumber(DatosProveedor.Tables("GENERAL").Rows(0)("PorcRetIVA"), 2)
            End If

            If IsDBNull(DatosProveedor.Tables("GENERAL").Rows(0)("TipoContribuyente")) Then
                Cbo_TipoContribuyente.SelectedIndex = -1
            Else
                ' Setting SelectedValue selects the bound item whose Codigo equals the stored
                ' value.
                Cbo_TipoContribuyente.SelectedValue = DatosProveedor.Tables("GENERAL").Rows(0)("TipoContribuyente")
            End If
            ' Changing this box raises Chk_RetencionISLR_CheckedChanged. Going from checked to
            ' unchecked clears the taxpayer type set just above; going to checked enables the
            ' taxpayer combo.
            If IsDBNull(DatosProveedor.Tables("GENERAL").Rows(0)("RetencionISLR")) Then
                Chk_RetencionISLR.Checked = False
            Else
                Chk_RetencionISLR.Checked = CType(DatosProveedor.Tables("GENERAL").Rows(0)("RetencionISLR"), Boolean)
            End If
            ' Changing this box raises Chk_RetencionMunicipal_CheckedChanged, which enables or
            ' disables the municipal withholding button to match.
            If IsDBNull(DatosProveedor.Tables("GENERAL").Rows(0)("RetencionRRMM")) Then
                Chk_RetencionMunicipal.Checked = False
            Else
                Chk_RetencionMunicipal.Checked = CType(DatosProveedor.Tables("GENERAL").Rows(0)("RetencionRRMM"), Boolean)
            End If
            If IsDBNull(DatosProveedor.Tables("GENERAL").Rows(0)("CuentaBanco")) Then
                Txt_CuentaBanco.Text = ""
            Else
                Txt_CuentaBanco.Text = CType(DatosProveedor.Tables("GENERAL").Rows(0)("CuentaBanco"), String)
            End If
            If IsDBNull(DatosProveedor.Tables("GENERAL").Rows(0)("CodCondicionCredito")) Then
                Cbo_CondicionCredito.SelectedIndex = -1
            Else
                ' When the selection changes, the credit-condition handler overwrites days and
                ' limit with the condition defaults. The two blocks below run afterwards, so the
                ' stored DiasCredito and LimiteCredito are what remain on screen.
                Cbo_CondicionCredito.SelectedValue = DatosProveedor.Tables("GENERAL").Rows(0)("CodCondicionCredito")
            End If
            If IsDBNull(DatosProveedor.Tables("GENERAL").Rows(0)("DiasCredito")) Then
                ' Assigning the integer 0 to Text relies on implicit conversion and displays "0".
                Txt_DiasCredito.Text = 0
            Else
                Txt_DiasCredito.Text = CType(DatosProveedor.Tables("GENERAL").Rows(0)("DiasCredito"), String)
            End If
            If IsDBNull(DatosProveedor.Tables("GENERAL").Rows(0)("LimiteCredito")) Then
                Txt_LimiteCredito.Text = FormatNumber(0, 2)
            Else
                Txt_LimiteCredito.Text = FormatNumber(DatosProveedor.Tables("GENERAL").Rows(0)("LimiteCredito"), 2)
            End If

            ' Once a supplier is found, the code box is locked and a save updates row 0 of the
            ' loaded record instead of adding a new row.
            Txt_NombreProvedor.Focus()
            Txt_CodProveedor.ReadOnly = True
            Btn_Eliminar.Enabled = True
            Accion = "U"
        Else

            Txt_NombreProvedor.Focus()
        End If

        ' Looked up with the trimmed id and an empty second argument, whether or not a supplier
        ' row was found.
        DatosRetencionesProveedor = Ws.GetRetencionAllByCodProveedor(Trim(Id_proveedor), "")
    End Sub
    ''' <summary>
    ''' Resets the form for a new supplier. Only TextBoxes that sit directly in a ColorGroupBox,
    ''' which is itself a direct child of the form, have their Text and Tag blanked; other controls
    ''' are reset one by one below. It then fetches the DataSets for an empty id, and these provide
    ''' the GENERAL and RETENCIONES tables the save writes into.
    ''' </summary>
    Sub LimpiarControles()
        Dim GrupoInfoCliente = From MyGroupBox As ColorGroupBox In Me.Controls().OfType(Of ColorGroupBox)()
        For Each ElementoGrupo As ColorGroupBox In GrupoInfoCliente
            Dim MyTexBox = From MyTextBox As TextBox In ElementoGrupo.Controls().OfType(Of TextBox)()
            For Each TextBox As TextBox In MyTexBox
                TextBox.Text = ""
                TextBox.Tag = ""
            Next
        Next
        DatosProveedor = Ws.GetProveedorByCodigo("")
        DatosRetencionesProveedor = Ws.GetRetencionAllByCodProveedor("", "")
        ' When ISLR was checked, unchecking it here raises its CheckedChanged handler, which
        ' disables the taxpayer combo and clears its selection before the explicit reset below.
        Chk_Bloqueado.Checked = False
        Cmb_Prefijo.Enabled = True
        ' Selects the first entry of the prefix combo as the default for a new supplier.
        Cmb_Prefijo.SelectedIndex = 0
        Txt_CodProveedor.Enabled = True
        Txt_CodProveedor.ReadOnly = False
        Chk_AgenteRetencionIVA.Checked = False
        Txt_PorcRetencionIVA.Text = FormatNumber(0, 2)
        Cbo_TipoContribuyente.SelectedIndex = -1
        Chk_RetencionISLR.Checked = False
        ' The buttons are disabled explicitly because the CheckedChanged handlers run only when
        ' the box value actually changes.
        Btn_RetencionesISLR.Enabled = False
        Chk_RetencionMunicipal.Checked = False
        Btn_RetencionesMunicipales.Enabled = False
        ' Clearing the credit condition raises its SelectedIndexChanged handler if a condition was
        ' selected; the explicit 0 and 0.00 below give the same result either way.
        Cbo_CondicionCredito.SelectedIndex = -1
        Txt_DiasCredito.Text = 0
        Txt_LimiteCredito.Text = FormatNumber(0, 2)
        Btn_Eliminar.Enabled = False
        Accion = "A"
    End Sub
#End Region

#Region "Opciones de Botones"
    ''' <summary>
    ''' Validates in a fixed order and stops at the first failure, showing a warning and focusing
    ''' the offending control. It then prunes the withholding rows, fills or updates the GENERAL
    ''' row, rebuilds RETENCIONES and sends DatosProveedor. Any exception, such as CInt on a
    ''' non-numeric day count, lands in the outer Catch and is shown in a MsgBox without clearing
    ''' the form.
    ''' </summary>
    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click
        Try
            Dim Caja As String = ""
            Dim CodProveedor, CodigoPais, CodigoEstado, TipoProveedor, TipoContribuyente, CodigoCondicionCredito As String
            CodProveedor = ""
            CodigoPais = ""
            CodigoEstado = ""
            TipoProveedor = ""
            TipoContribuyente = ""
            CodigoCondicionCredito = ""
            ' The supplier code is required here even though the message asks for the Rif; the Rif
            ' number itself is checked separately two steps later.
            If Txt_CodProveedor.Text = "" Then
                MensajeLocal("Debe de ingresar el Rif", Globales.TipoMensaje.Advertencia)
                Txt_CodProveedor.Focus()
                Exit Sub
            End If
            If Len(Trim(Cmb_Prefijo.Text)) = 0 Then
                MensajeLocal("Debe seleccionar un prefijo", Globales.TipoMensaje.Advertencia)
                Cmb_Prefijo.DroppedDown = True
                Cmb_Prefijo.Focus()
                Exit Sub
            End If
            If Txt_Rif.Text.Trim.Length = 0 Then
                MensajeLocal("Debe ingresar la cédula o rif", Globales.TipoMensaje.Advertencia)
                Txt_Rif.Focus()
                Exit Sub
            End If
            If Txt_NombreProvedor.Text = "" Then
                MensajeLocal("Debe de ingresar el nombre del provedor", Globales.TipoMensaje.Advertencia)
                Txt_NombreProvedor.Focus()
                Exit Sub
            End If
            If Txt_Direccion.Text = "" Then
                MensajeLocal("Debe de ingresar la Direccion", Globales.TipoMensaje.Advertencia)
                Txt_Direccion.Focus()
                Exit Sub
            End If

            If Txt_Telefono.TextLength > 0 Then
                ' A phone passes if IsValidPhoneNumber accepts it with either the "3" or the "7"
                ' argument. An empty phone skips the check entirely.
                If Not (IsValidPhoneNumber(Trim(Txt_Telefono.Text), "3") Or IsValidPhoneNumber(Trim(Txt_Telefono.Text), "7")) Then
                    MensajeLocal("Formato de Teléfono no válido", Globales.TipoMensaje.Advertencia)
                    Txt_Telefono.Focus()
                    Exit Sub
                End If
            End If
            If Txt_TelefonoLocal.TextLength > 0 Then
                If Not (IsValidPhoneNumber(Trim(Txt_TelefonoLocal.Text), "3") Or IsValidPhoneNumber(Trim(Txt_TelefonoLocal.Text), "7")) Then
                    MensajeLocal("Formato de Teléfono no válido", Globales.TipoMensaje.Advertencia)
                    Txt_TelefonoLocal.Focus()
                    Exit Sub
                End If
            End If

            If Txt_Correo.TextLength > 0 Then
                ' Two checks must both pass: IsValidEmail on the trimmed text, then building a
                ' MailAddress from the untrimmed text. The MailAddress constructor throws a
                ' FormatException for addresses it cannot parse.
                If Not IsValidEmail(Trim(Txt_Correo.Text)) Then
                    MensajeLocal("Formato de correo electronico no válido", Globales.TipoMensaje.Advertencia)
                    Txt_Correo.Focus()
                    Exit Sub
                Else
                    Try
                        Dim mailAddress As New MailAddress(Txt_Correo.Text)
                    Catch ex As Exception
                        MensajeLocal("El correo introducido no es una dirección válida", Globales.TipoMensaje.Advertencia)
                        Txt_Correo.Focus()
                        Exit Sub
                    End Try
                End If
            End If

            ' With the IVA agent box checked, a withholding code must be present; the percentage
            ' is not checked.
            If Chk_AgenteRetencionIVA.Checked = True AndAlso String.IsNullOrEmpty(Txt_CodigoRetencionIVA.Text) Then
                MensajeLocal("Debe seleccionar un codigo de retencion de IVA", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            ' ISLR needs a taxpayer type and at least one ISLR row for that type. Nothing and an
            ' empty code are rejected separately with the same message.
            If Chk_RetencionISLR.Checked = True Then
                If IsNothing(Cbo_TipoContribuyente.SelectedValue) Then
                    MensajeLocal("Debe seleccionar un tipo de contribuyente", Globales.TipoMensaje.Advertencia)
                    Exit Sub
                ElseIf Cbo_TipoContribuyente.SelectedValue = "" Then
                    MensajeLocal("Debe seleccionar un tipo de contribuyente", Globales.TipoMensaje.Advertencia)
                    Exit Sub
                Else
                    ' The interpolation yields a filter such as Tipo = 'ISLR' and
                    ' TipoContribuyente = 'X' for a selected code X. Zero matches means no ISLR
                    ' code has been picked for this type.
                    If (From Row As DataRow In DatosRetencionesProveedor.Tables(0).Select($"Tipo = '{"ISLR"}' and TipoContribuyente = '{Cbo_TipoContribuyente.SelectedValue}'")).Count() <= 0 Then
                        MensajeLocal("Debe seleccionar el codigo de retención de ISLR", Globales.TipoMensaje.Advertencia)
                        Btn_RetencionesISLR.Focus()
                        Exit Sub
                    End If
                    'Eliminamos las retenciones ISLR que no correspondan al tipo de contribuyente
                    For Each row As DataRow In DatosRetencionesProveedor.Tables(0).Select($"Tipo = '{"ISLR"}' and TipoContribuyente <> '{Cbo_TipoContribuyente.SelectedValue}'")
                        ' Rows for any other taxpayer type are dropped: with type A selected and
                        ' ISLR rows for A and B, only the A row remains. Select returns an array,
                        ' so removing rows inside the loop does not disturb the iteration.
                        DatosRetencionesProveedor.Tables(0).Rows.Remove(row)
                    Next
                    ' AcceptChanges commits the removals. This pruning happens before the
                    ' bank-account checks, so if a later check stops the save, the dropped rows
                    ' stay out of DatosRetencionesProveedor.
                    DatosRetencionesProveedor.AcceptChanges()
                End If
            Else
                'Eliminamos todas las retenciones ISLR
                For Each row As DataRow In DatosRetencionesProveedor.Tables(0).Select($"Tipo = '{"ISLR"}'")
                    ' With ISLR unchecked, every ISLR row is removed, so none reaches RETENCIONES.
                    DatosRetencionesProveedor.Tables(0).Rows.Remove(row)
                Next
                DatosRetencionesProveedor.AcceptChanges()
            End If
            If Chk_RetencionMunicipal.Checked Then
                ' Municipal withholding needs at least one RRMM row, whatever its taxpayer type.
                If (From Row As DataRow In DatosRetencionesProveedor.Tables(0).Select($"Tipo = '{"RRMM"}'")).Count() <= 0 Then
                    MensajeLocal("Debe seleccionar el codigo de retención municipal", Globales.TipoMensaje.Advertencia)
                    Btn_RetencionesMunicipales.Focus()
                    Exit Sub
                End If
            Else
                'Eliminamos todas las retenciones RRMM 
                For Each row As DataRow In DatosRetencionesProveedor.Tables(0).Select($"Tipo = '{"RRMM"}'")
                    ' With municipal withholding unchecked, all RRMM rows are removed, and the
                    ' AcceptChanges below commits this.
                    DatosRetencionesProveedor.Tables(0).Rows.Remove(row)
                Next
                DatosRetencionesProveedor.AcceptChanges()
            End If
            ' The bank account is optional. Caja stays "" when the box is blank, and that empty
            ' string is what the GENERAL row receives.
            If Txt_CuentaBanco.Text.Trim.Length > 0 Then
                Caja = Txt_CuentaBanco.Text.Trim
                If Len(Caja) = 0 Then
                    MensajeLocal("Debe introducir una Nro. de Cuenta", Globales.TipoMensaje.Advertencia)
                    Txt_CuentaBanco.Focus()
                    Exit Sub
                End If
                ' Fewer than 20 characters is rejected; this method places no upper limit on the
                ' length.
                If Len(Caja) < 20 Then
                    MensajeLocal("Debe completar los 20 digitos del Nro. de Cuenta", Globales.TipoMensaje.Advertencia)
                    Txt_CuentaBanco.Focus()
                    Exit Sub
                End If

                'VERIFICACION DE EXISTENCIA DEL BANCO ASIGNADO
                Dim DatosBanco As New DataSet
                DatosBanco = Ws.GetBancoAll()
                If DatosBanco IsNot Nothing AndAlso DatosBanco.Tables.Count > 0 Then
                    ' The first four characters must appear inside some non-null CodigoBanco from
                    ' GetBancoAll, checked against the lowercased code by containment, not
                    ' equality. An account starting "0102" passes if any bank code contains
                    ' "0102".
                    If Not DatosBanco.Tables(0).AsEnumerable().Any(Function(row) row.Field(Of String)("CodigoBanco") IsNot Nothing AndAlso row.Field(Of String)("CodigoBanco").ToLower().Contains(Mid(Caja, 1, 4))) Then
                        MensajeLocal("Los primeros 4 digitos del Nro. de Cuenta no corresponden a ningún banco", Globales.TipoMensaje.Advertencia)
                        Txt_CuentaBanco.Focus()
                        Exit Sub
                    End If
                Else
                    ' With no DataSet or no tables, the account cannot be checked, so the save
                    ' stops.
                    MensajeLocal("No se pudo validar el Nro. de Cuenta, intente nuevamente", Globales.TipoMensaje.Advertencia)
                    Txt_CuentaBanco.Focus()
                    Exit Sub
                End If
            End If
            ' Each code comes from SelectedValue or a Tag and is turned into "" when Nothing, so
            ' the GENERAL columns always receive a string.
            If Cbo_TipoContribuyente.SelectedValue Is Nothing Then
                TipoContribuyente = ""
            Else
                TipoContribuyente = Cbo_TipoContribuyente.SelectedValue
            End If
            If Txt_TipoProveedor.Tag Is Nothing Then
                TipoProveedor = ""
            Else
                TipoProveedor = CStr(Txt_TipoProveedor.Tag)
            End If
            If Txt_Pais.Tag Is Nothing Then
                CodigoPais = ""
            Else
                CodigoPais = CStr(Txt_Pais.Tag)
            End If
            If Txt_Estado.Tag Is Nothing Then
                CodigoEstado = ""
            Else
                CodigoEstado = CStr(Txt_Estado.Tag)
            End If
            If Cbo_CondicionCredito.SelectedValue Is Nothing Then
                CodigoCondicionCredito = ""
            Else
                CodigoCondicionCredito = CStr(Cbo_CondicionCredito.SelectedValue)
            End If

            ' A loaded supplier updates row 0 in place and keeps its stored Id_proveedor.
            ' Otherwise a new row is added with the code from Txt_CodProveedor. Apart from the id,
            ' both branches write the same columns.
            If DatosProveedor.Tables("GENERAL").Rows.Count > 0 Then
                DatosProveedor.Tables("GENERAL").Rows(0)("NombreProveedor") = Txt_NombreProvedor.Text
                DatosProveedor.Tables("GENERAL").Rows(0)("Bloqueado") = Chk_Bloqueado.Checked
                DatosProveedor.Tables("GENERAL").Rows(0)("Rif") = Cmb_Prefijo.Text & "-" & Txt_Rif.Text
                DatosProveedor.Tables("GENERAL").Rows(0)("TipoProveedor") = TipoProveedor
                DatosProveedor.Tables("GENERAL").Rows(0)("Direccion") = Txt_Direccion.Text
                DatosProveedor.Tables("GENERAL").Rows(0)("Pais") = CodigoPais
                DatosProveedor.Tables("GENERAL").Rows(0)("Estado") = CodigoEstado
                DatosProveedor.Tables("GENERAL").Rows(0)("Ciudad") = Txt_Ciudad.Text
                DatosProveedor.Tables("GENERAL").Rows(0)("Longitud") = Txt_Longitud.Text
                DatosProveedor.Tables("GENERAL").Rows(0)("Latitud") = Txt_Latitud.Text
                DatosProveedor.Tables("GENERAL").Rows(0)("CodigoPostal") = Txt_CodPostal.Text
                DatosProveedor.Tables("GENERAL").Rows(0)("PersonaContacto") = Txt_PersonaContacto.Text
                DatosProveedor.Tables("GENERAL").Rows(0)("Telefono") = Trim(Txt_Telefono.Text)
                DatosProveedor.Tables("GENERAL").Rows(0)("Telefono2") = Trim(Txt_TelefonoLocal.Text)
                DatosProveedor.Tables("GENERAL").Rows(0)("Correo") = Trim(Txt_Correo.Text)
                DatosProveedor.Tables("GENERAL").Rows(0)("RetencionIVA") = Chk_AgenteRetencionIVA.Checked
                DatosProveedor.Tables("GENERAL").Rows(0)("CodigoRetIVA") = Txt_CodigoRetencionIVA.Text
                DatosProveedor.Tables("GENERAL").Rows(0)("TipoContribuyente") = TipoContribuyente
                DatosProveedor.Tables("GENERAL").Rows(0)("RetencionISLR") = Chk_RetencionISLR.Checked
                DatosProveedor.Tables("GENERAL").Rows(0)("RetencionRRMM") = Chk_RetencionMunicipal.Checked
                DatosProveedor.Tables("GENERAL").Rows(0)("CuentaBanco") = Caja
                DatosProveedor.Tables("GENERAL").Rows(0)("CodCondicionCredito") = CodigoCondicionCredito
                ' CInt and CDec parse the texts with the current culture; text that does not parse
                ' throws into the outer Catch.
                DatosProveedor.Tables("GENERAL").Rows(0)("DiasCredito") = CInt(Txt_DiasCredito.Text)
                DatosProveedor.Tables("GENERAL").Rows(0)("LimiteCredito") = CDec(Txt_LimiteCredito.Text)
            Else
                Dim Row = DatosProveedor.Tables("GENERAL").NewRow
                Row("Id_Proveedor") = Txt_CodProveedor.Text
                Row("NombreProveedor") = Txt_NombreProvedor.Text
                Row("Bloqueado") = Chk_Bloqueado.Checked
                Row("Rif") = Cmb_Prefijo.Text & "-" & Txt_Rif.Text
                Row("TipoProveedor") = TipoProveedor
                Row("Direccion") = Txt_Direccion.Text
                Row("Pais") = CodigoPais
                Row("Estado") = CodigoEstado
                Row("Ciudad") = Txt_Ciudad.Text
                Row("Longitud") = Txt_Longitud.Text
                Row("Latitud") = Txt_Latitud.Text
                Row("CodigoPostal") = Txt_CodPostal.Text
                Row("PersonaContacto") = Txt_PersonaContacto.Text
                Row("Telefono") = Trim(Txt_Telefono.Text)
                Row("Telefono2") = Trim(Txt_TelefonoLocal.Text)
                Row("Correo") = Trim(Txt_Correo.Text)
                Row("RetencionIVA") = Chk_AgenteRetencionIVA.Checked
                Row("CodigoRetIVA") = Txt_CodigoRetencionIVA.Text
                Row("TipoContribuyente") = TipoContribuyente
                Row("RetencionISLR") = Chk_RetencionISLR.Checked
                Row("RetencionRRMM") = Chk_RetencionMunicipal.Checked
                Row("CuentaBanco") = Caja
                Row("CodCondicionCredito") = CodigoCondicionCredito
                Row("DiasCredito") = CInt(Txt_DiasCredito.Text)
                Row("LimiteCredito") = CDec(Txt_LimiteCredito.Text)
                DatosProveedor.Tables("GENERAL").Rows.Add(Row)

            End If

            ' RETENCIONES is emptied and rebuilt from the pruned working set, each row stamped
            ' with the current supplier code, so rows from a previous load do not carry over.
            DatosProveedor.Tables("RETENCIONES").Clear()
            If DatosRetencionesProveedor.Tables(0).Rows.Count > 0 Then
                For Each Row As DataRow In DatosRetencionesProveedor.Tables(0).Rows
                    Dim Fila = DatosProveedor.Tables("RETENCIONES").NewRow
                    Fila("Id_Proveedor") = Txt_CodProveedor.Text
                    Fila("CodRetencion") = Row("CodRetencion")
                    Fila("Tipo") = Row("Tipo")
                    Fila("TipoContribuyente") = Row("TipoContribuyente")
                    DatosProveedor.Tables("RETENCIONES").Rows.Add(Fila)
                Next
            End If

            ' A Resultado of "0" means success. The transaction record with Accion is written
            ' right after, before that result is checked, so it is sent on failure too.
            Resultado = Ws.CreateOrUpdate_Proveedor(DatosProveedor)
            Ws.InsertOrUpdateTransaccionPOS("2001", Accion, 1, "Id_Proveedor", Txt_CodProveedor.Text)
            If Resultado = "0" Then
                ' Adds and updates show the same success text; then the form is cleared for the
                ' next entry.
                MensajeLocal("Registro agregado satisfactoriamente", Globales.TipoMensaje.Exito)
                LimpiarControles()
            Else
                MensajeLocal("Error guardando datos", Globales.TipoMensaje.Advertencia)
                MsgBox(Resultado)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes only after a Yes/No prompt whose default button is No, and only if
    ''' VerificaProveedorAEliminar returns True for the code. On success it records a "D"
    ''' transaction and an audit entry before LimpiarControles, because both read
    ''' Txt_CodProveedor.Text, which the clear can blank.
    ''' </summary>
    Private Sub Btn_Eliminar_Click(sender As Object, e As EventArgs) Handles Btn_Eliminar.Click
        Dim Respuesta As DialogResult
        Respuesta = MessageBox.Show("Esta acción borrara un proveedor. ¿Desea continuar?", msg_soft, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
        If Respuesta <> Windows.Forms.DialogResult.Yes Then
            Exit Sub
        End If
        If Ws.VerificaProveedorAEliminar(Txt_CodProveedor.Text) = False Then
            MensajeLocal("No se puede eliminar el proveedor, existen transacciones relacionadas", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If
        Resultado = Ws.DeleteProveedor(Txt_CodProveedor.Text)
        If Resultado = "0" Then
            Ws.InsertOrUpdateTransaccionPOS("2001", "D", 1, "Id_Proveedor", Txt_CodProveedor.Text)
            ' The audit entry uses the form caption as the screen name and passes Usuario for both
            ' user arguments.
            CreateAuditoria(Usuario, Me.Text, "Eliminó proveedor: " & Txt_CodProveedor.Text, Date.Now, "Eliminar/Anular", Usuario)
            MensajeLocal(msg_success, Globales.TipoMensaje.Exito)
            LimpiarControles()
            Txt_CodProveedor.ReadOnly = False
            Txt_CodProveedor.Focus()
            Txt_CodProveedor.Focus()
        Else
            MensajeLocal(msg_app_delete_error, Globales.TipoMensaje.Advertencia)
        End If
    End Sub

    ''' <summary>
    ''' Resets the form and unlocks the code box; Accion is set to "A" here as well as inside
    ''' LimpiarControles.
    ''' </summary>
    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        LimpiarControles()
        Txt_CodProveedor.Focus()
        Txt_CodProveedor.ReadOnly = False
        Accion = "A"
    End Sub

#End Region

#Region "Informacion Fiscal y Credito del Proveedor"
    ''' <summary>
    ''' Click runs after the box has toggled, so Checked already holds the new state. Prefixes other
    ''' than J and G prompt on every click, checking or unchecking, and declining unchecks the box
    ''' and clears code and percentage. Accepting, or having a J or G prefix, keeps the click:
    ''' checked enables the IVA search, and unchecked clears code and percentage. Example: prefix V,
    ''' the user checks the box and answers Cancel, and the box ends unchecked.
    ''' </summary>
    Private Sub Chk_AgenteRetencionIVA_Click(sender As Object, e As EventArgs) Handles Chk_AgenteRetencionIVA.Click
        If Trim(Cmb_Prefijo.Text).ToUpper <> "J" And Trim(Cmb_Prefijo.Text).ToUpper <> "G" Then
            If FrmMensaje_AceptarCancelar.Show("Esta opción solo esta disponible para entes jurídicos, gubernamentales y firmas personales, ¿Desea autorizar la asinación de Agente de retención de IVA?", "Información de sistema") <> DialogResult.OK Then
                Chk_AgenteRetencionIVA.Checked = False
                Btn_RetencionesIVA.Enabled = False
                Txt_CodigoRetencionIVA.Text = ""
                Txt_PorcRetencionIVA.Text = FormatNumber(0, 2)
            Else
                If Chk_AgenteRetencionIVA.Checked = True Then
                    Chk_AgenteRetencionIVA.Checked = True
                    Btn_RetencionesIVA.Enabled = True
                Else
                    Chk_AgenteRetencionIVA.Checked = False
                    Btn_RetencionesIVA.Enabled = False
                    Txt_CodigoRetencionIVA.Text = ""
                    Txt_PorcRetencionIVA.Text = FormatNumber(0, 2)
                End If
            End If
        Else
            If Chk_AgenteRetencionIVA.Checked = True Then
                Chk_AgenteRetencionIVA.Checked = True
                Btn_RetencionesIVA.Enabled = True
            Else
                Chk_AgenteRetencionIVA.Checked = False
                Btn_RetencionesIVA.Enabled = False
                Txt_CodigoRetencionIVA.Text = ""
                Txt_PorcRetencionIVA.Text = FormatNumber(0, 2)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the IVA withholding search as a topmost modal dialog and disposes it once it closes.
    ''' </summary>
    Private Sub Btn_RetencionesIVA_Click(sender As Object, e As EventArgs) Handles Btn_RetencionesIVA.Click
        Dim BuscarRetencionesIVA As New Frm_Busqueda With {
            .StartPosition = FormStartPosition.CenterScreen,
            .Caso = "RETENCION_IVA_PROVEEDOR",
            .Text = "Buscar Retencion IVA",
            .TopMost = True
        }
        BuscarRetencionesIVA.Lbl_Buscar.Text = "Id./Descripción"
        BuscarRetencionesIVA.Txt_Filtro.Focus()
        BuscarRetencionesIVA.ShowDialog()
        BuscarRetencionesIVA.Dispose()
    End Sub

    ''' <summary>
    ''' ISLR rows are matched by taxpayer type, so the type combo and the ISLR button are enabled
    ''' only while the box is checked. Unchecking also clears the selected type.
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
    ''' The selector receives the chosen taxpayer type, so a type must be set before ISLR codes can
    ''' be picked.
    ''' </summary>
    Private Sub Btn_RetencionesISLR_Click(sender As Object, e As EventArgs) Handles Btn_RetencionesISLR.Click
        If IsNothing(Cbo_TipoContribuyente.SelectedValue) Then
            MensajeLocal("Debe seleccionar un tipo de contribuyente", Globales.TipoMensaje.Advertencia)
            Exit Sub
        ElseIf Cbo_TipoContribuyente.SelectedValue = "" Then
            MensajeLocal("Debe seleccionar un tipo de contribuyente", Globales.TipoMensaje.Advertencia)
            Exit Sub
        Else
            Dim BuscarRetencionISLR As New Frm_ClienteSelectorRetenciones With {
                .StartPosition = FormStartPosition.CenterScreen,
                .Caso = "ISLR_PROVEEDOR",
                .TipoContribuyente = Cbo_TipoContribuyente.SelectedValue,
                .TopMost = True
            }
            BuscarRetencionISLR.Txt_Filtro.Focus()
            BuscarRetencionISLR.ShowDialog()
            BuscarRetencionISLR.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' The municipal withholding button simply follows the check box state.
    ''' </summary>
    Private Sub Chk_RetencionMunicipal_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_RetencionMunicipal.CheckedChanged
        If Chk_RetencionMunicipal.Checked = True Then
            Btn_RetencionesMunicipales.Enabled = True
        Else
            Btn_RetencionesMunicipales.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Unlike the ISLR selector, no taxpayer type is passed for municipal codes.
    ''' </summary>
    Private Sub Btn_RetencionesMunicipales_Click(sender As Object, e As EventArgs) Handles Btn_RetencionesMunicipales.Click
        Dim BuscarRetencionesMunicipales As New Frm_ClienteSelectorRetenciones With {
            .StartPosition = FormStartPosition.CenterScreen,
            .Caso = "RRMM_PROVEEDOR",
            .TopMost = True
        }
        BuscarRetencionesMunicipales.Txt_Filtro.Focus()
        BuscarRetencionesMunicipales.ShowDialog()
        BuscarRetencionesMunicipales.Dispose()
    End Sub
#End Region

#Region "Validaciones y Mensajes"
    ''' <summary>
    ''' Shows a timed banner: red for Advertencia, green for Exito, with white text in both; any
    ''' other Tipo value shows nothing. The timer is armed for 5000 ms, and Timer1_Tick hides the
    ''' banner.
    ''' </summary>
    Friend Sub MensajeLocal(Mensaje As String, Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 5000
                Timer1.Start()
            Case Globales.TipoMensaje.Exito
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 5000
                Timer1.Start()
        End Select
    End Sub
    ''' <summary>
    ''' One-shot: hides the banner and stops the timer so it does not tick again until the next
    ''' message.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

#End Region

#Region "Llenado de Combos"
    ''' <summary>
    ''' Opens the supplier-type search as a topmost modal dialog and disposes it once it closes.
    ''' </summary>
    Private Sub Btn_TipoProveedor_Click(sender As Object, e As EventArgs) Handles Btn_TipoProveedor.Click
        Dim BuscarTipoProveedor As New Frm_Busqueda With {
            .StartPosition = FormStartPosition.CenterScreen,
            .Caso = "TIPO_PROVEEDOR",
            .Text = "Buscar Tipo Proveedor",
            .TopMost = True
        }
        BuscarTipoProveedor.Lbl_Buscar.Text = "Id. Tipo/Descripción"
        BuscarTipoProveedor.Txt_Filtro.Focus()
        BuscarTipoProveedor.ShowDialog()
        BuscarTipoProveedor.Dispose()
    End Sub
    ''' <summary>
    ''' Clears both the name and the code, so the save then sends an empty TipoProveedor.
    ''' </summary>
    Private Sub Btn_LimpiarTipoProveedor_Click(sender As Object, e As EventArgs) Handles Btn_LimpiarTipoProveedor.Click
        Txt_TipoProveedor.Text = ""
        Txt_TipoProveedor.Tag = ""
    End Sub


    ''' <summary>
    ''' Country search; a country code in Txt_Pais.Tag is the precondition Btn_Estado_Click checks.
    ''' </summary>
    Private Sub Btn_Pais_Click(sender As Object, e As EventArgs) Handles Btn_Pais.Click
        Dim BuscarPais As New Frm_Busqueda With {
            .StartPosition = FormStartPosition.CenterScreen,
            .Caso = "PAIS_PROVEEDOR",
            .Text = "Buscar Pais",
            .TopMost = True
        }
        BuscarPais.Lbl_Buscar.Text = "Id./Nombre"
        BuscarPais.Txt_Filtro.Focus()
        BuscarPais.ShowDialog()
        BuscarPais.Dispose()
    End Sub

    ''' <summary>
    ''' Clearing the country leaves any chosen state in place; only Btn_Estado_Click looks at the
    ''' country Tag.
    ''' </summary>
    Private Sub Btn_LimpiarPais_Click(sender As Object, e As EventArgs) Handles Btn_LimpiarPais.Click
        Txt_Pais.Text = ""
        Txt_Pais.Tag = ""
    End Sub

    ''' <summary>
    ''' States can be searched only once a country code is in Txt_Pais.Tag; Nothing or "" blocks the
    ''' search with a warning.
    ''' </summary>
    Private Sub Btn_Estado_Click(sender As Object, e As EventArgs) Handles Btn_Estado.Click
        If Txt_Pais.Tag Is Nothing OrElse Txt_Pais.Tag = "" Then
            MensajeLocal("Debe seleccionar un país para cargar los estados/provincias", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If
        Dim BuscarEstado As New Frm_Busqueda With {
            .StartPosition = FormStartPosition.CenterScreen,
            .Caso = "ESTADO_PROVEEDOR",
            .Text = "Buscar Estado/Provincia",
            .TopMost = True
        }
        BuscarEstado.Lbl_Buscar.Text = "Id./Nombre"
        BuscarEstado.Txt_Filtro.Focus()
        BuscarEstado.ShowDialog()
        BuscarEstado.Dispose()
    End Sub
    ''' <summary>
    ''' Empties the state name and code, so the save writes "" for Estado.
    ''' </summary>
    Private Sub Btn_LimpiarEstado_Click(sender As Object, e As EventArgs) Handles Btn_LimpiarEstado.Click
        Txt_Estado.Text = ""
        Txt_Estado.Tag = ""
    End Sub
    ''' <summary>
    ''' SoloNum runs first on every key. Enter with a non-blank Rif looks up the supplier, using the
    ''' typed Rif number without its prefix as the id, then moves to the name. Setting e.Handled
    ''' stops further processing of the Enter key.
    ''' </summary>
    Private Sub Txt_Rif_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Rif.KeyDown
        SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            If Len(Trim(Txt_Rif.Text)) > 0 Then
                BuscarProvedor(Txt_Rif.Text)
                Txt_NombreProvedor.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter moves focus along a fixed chain: name, address, e-mail, bank account, phone, second
    ''' phone, city, longitude, latitude, postal code, then the IVA agent box.
    ''' </summary>
    Private Sub Txt_NombreProvedor_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_NombreProvedor.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Txt_Direccion.Focus()
        End If
    End Sub

    Private Sub Txt_Direccion_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Direccion.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Txt_Correo.Focus()
        End If
    End Sub

    Private Sub Txt_Correo_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Correo.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Txt_CuentaBanco.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Leaving the e-mail box warns about a bad address but keeps the value, and only a MailAddress
    ''' failure pulls focus back; the save repeats both checks.
    ''' </summary>
    Private Sub Txt_Correo_Leave(sender As Object, e As EventArgs) Handles Txt_Correo.Leave
        If Trim(sender.text).Length > 0 Then
            If Not IsValidEmail(Trim(sender.text)) Then
                MensajeLocal("Formato de correo electronico no válido", Globales.TipoMensaje.Advertencia)
            Else
                Try
                    Dim mailAddress As New MailAddress(sender.Text)
                Catch ex As Exception
                    MensajeLocal("Formato de correo incorrecto", Globales.TipoMensaje.Advertencia)
                    Txt_Correo.Focus()
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' SoloNumEntero filters the key first; Enter then jumps to the phone field and skips the
    ''' contact person.
    ''' </summary>
    Private Sub Txt_CuentaBanco_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_CuentaBanco.KeyDown
        SoloNumEntero(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Txt_Telefono.Focus()
        End If
    End Sub
    ''' <summary>
    ''' The contact person also jumps to the phone on Enter, so it sits outside the main Enter
    ''' chain.
    ''' </summary>
    Private Sub Txt_PersonaContacto_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_PersonaContacto.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Txt_Telefono.Focus()
        End If
    End Sub

    Private Sub Txt_Telefono_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Telefono.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Txt_TelefonoLocal.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same phone rule as the save, but only as a warning: focus is not held here.
    ''' </summary>
    Private Sub Txt_Telefono_Leave(sender As Object, e As EventArgs) Handles Txt_Telefono.Leave
        If Trim(sender.text).Length > 0 Then
            If Not (IsValidPhoneNumber(Trim(sender.Text), "3") Or IsValidPhoneNumber(Trim(sender.Text), "7")) Then
                MensajeLocal("Formato de Teléfono no válido", Globales.TipoMensaje.Advertencia)
            End If
        End If
    End Sub


    Private Sub Txt_TelefonoLocal_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_TelefonoLocal.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Txt_Ciudad.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same check for the second phone; only the save blocks on it.
    ''' </summary>
    Private Sub Txt_TelefonoLocal_Leave(sender As Object, e As EventArgs) Handles Txt_TelefonoLocal.Leave
        If Trim(sender.text).Length > 0 Then
            If Not (IsValidPhoneNumber(Trim(sender.Text), "3") Or IsValidPhoneNumber(Trim(sender.Text), "7")) Then
                MensajeLocal("Formato de Teléfono no válido", Globales.TipoMensaje.Advertencia)
            End If
        End If
    End Sub

    Private Sub Txt_Ciudad_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Ciudad.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Txt_Longitud.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Longitude and latitude use the same SoloNumEntero key filter as the bank account and credit
    ''' days.
    ''' </summary>
    Private Sub Txt_Longitud_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Longitud.KeyDown
        SoloNumEntero(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Txt_Latitud.Focus()
        End If
    End Sub

    Private Sub Txt_Latitud_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Latitud.KeyDown
        SoloNumEntero(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Txt_CodPostal.Focus()
        End If
    End Sub

    Private Sub Txt_CodPostal_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_CodPostal.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Chk_AgenteRetencionIVA.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Credit days are filtered by SoloNumEntero on KeyDown and DecimalPointComa on KeyPress; the
    ''' save converts the text with CInt.
    ''' </summary>
    Private Sub Txt_DiasCredito_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_DiasCredito.KeyDown
        SoloNumEntero(sender, e)
    End Sub

    Private Sub Txt_DiasCredito_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_DiasCredito.KeyPress
        DecimalPointComa(sender, e)
    End Sub

    Private Sub Txt_LimiteCredito_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_LimiteCredito.KeyDown
        SoloNum(sender, e)
    End Sub

    ''' <summary>
    ''' The credit limit is filtered by SoloNum and DecimalPointComa; the save converts it with
    ''' CDec.
    ''' </summary>
    Private Sub Txt_LimiteCredito_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_LimiteCredito.KeyPress
        DecimalPointComa(sender, e)
    End Sub
    ''' <summary>
    ''' Picking a condition copies its DiasCredito from the bound table into the days box and resets
    ''' the limit to 0.00; no selection gives 0 and 0.00. If the code has no row, or the value
    ''' cannot be converted, First or CInt throws, and the days fall back to 0.
    ''' </summary>
    Private Sub Cbo_CondicionCredito_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cbo_CondicionCredito.SelectedIndexChanged
        If Cbo_CondicionCredito.SelectedIndex > -1 Then
            Dim DtCondicCredito As New DataTable
            DtCondicCredito = CType(Cbo_CondicionCredito.DataSource, DataTable)
            Dim DiasCredito = 0
            Try
                ' The DataTable.Select filter quotes the code, for example Codigo = 'X', and First
                ' takes the first matching row.
                DiasCredito = CInt(DtCondicCredito.Select($"Codigo = '{Cbo_CondicionCredito.SelectedValue}'").First.Item("DiasCredito"))
            Catch ex As Exception

            End Try
            Txt_DiasCredito.Text = DiasCredito
            Txt_LimiteCredito.Text = FormatNumber(0, 2)
        Else
            Txt_DiasCredito.Text = 0
            Txt_LimiteCredito.Text = FormatNumber(0, 2)
        End If
    End Sub
    ''' <summary>
    ''' If a condition was selected, setting -1 raises the handler above, which zeroes days and
    ''' limit.
    ''' </summary>
    Private Sub Btn_LimpiarCondicionCredito_Click(sender As Object, e As EventArgs) Handles Btn_LimpiarCondicionCredito.Click
        Cbo_CondicionCredito.SelectedIndex = -1
    End Sub
#End Region


End Class
