' Partial form class for editing a caja record: it fills the option lists, shows default document
' numbering, binds four grids to the shared DatosCaja dataset, and saves or deletes the record
' through the Ws service. Load runs in a fixed order. It fetches a new code, fills the combos,
' sets the numbering defaults, gets the empty dataset structure, binds and formats the grids, and
' finally calls LimpiarControles. Saving runs ValidarGuardar, then LlenarDatosAGuardar, then
' Ws.CreateUpdateCaja. A result of "0" counts as success, and success triggers an audit entry and
' a full reset. The shared fields Correlativo, DatosCaja and Resultado carry state between these
' steps.
Partial Public Class Frm_Caja
    Inherits System.Windows.Forms.Form

#Region "FUNCIONES"

    ''' <summary>
    ''' Stores the service's next number in the shared Correlativo field and shows it as the caja
    ''' code, which LimpiarControles and Load then turn into the POS series code.
    ''' </summary>
    Private Sub Correlativos()
        Correlativo = Ws.GetNextCajasNumber()
        Txt_CodCaja.Text = Correlativo
    End Sub
#End Region

#Region "BACKOFFICE"
    ''' <summary>
    ''' Only Txt_NroActualNC is wired to these focus handlers; FocoTexto receives 1 when the field
    ''' gains focus and 2 when it loses it.
    ''' </summary>
    Private Sub ObtenerFoco(ByVal sender As Object, ByVal e As EventArgs) Handles Txt_NroActualNC.GotFocus
        'Establece la entrada de la clase Globales
        FocoTexto(sender, 1)

    End Sub

    Private Sub DejarFoco(ByVal sender As Object, ByVal e As EventArgs) Handles Txt_NroActualNC.LostFocus
        'Establece la salida de la clase Globales
        FocoTexto(sender, 2)

    End Sub
    Private Sub Frm_Departamento_Activated(sender As Object, e As EventArgs) Handles Me.Activated
    End Sub

#End Region

    ''' <summary>
    ''' F2, F3 and F4 go through PerformClick, so the buttons' own Click handlers run. PerformClick
    ''' raises Click only when the button can be selected, so a disabled button such as Btn_Eliminar
    ''' ignores its key.
    ''' </summary>
    Private Sub Frm_Destino_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F2
                Btn_Guardar.PerformClick()
            Case Keys.F3
                Btn_BusCaja.PerformClick
            Case Keys.F4
                Btn_Cancelar.PerformClick()
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub

#Region "FuncionesPropias"

    ''' <summary>
    ''' Returns the form to a new-record state: inputs are blanked or unselected, the gateway group
    ''' boxes are disabled, a fresh code is fetched and the numbering defaults are rebuilt. The
    ''' bound dataset is emptied last.
    ''' </summary>
    Private Sub LimpiarControles()

        ' Any exception ends the reset and is shown to the user, leaving the remaining controls as they were.
        Try
            Txt_CodCaja.Text = ""
            Txt_NomCaja.Text = ""
            Txt_Departamento.Text = ""
            Txt_SerieSap.Text = ""

            Cbo_impresora.SelectedIndex = -1
            txt_serial.Text = ""

            Cbo_Puerto.SelectedIndex = -1
            cbo_factura.SelectedIndex = -1
            cbo_fecha.SelectedIndex = -1
            cbo_vendedor.SelectedIndex = -1

            Chk_IGTF.Checked = False
            Chk_IGTF.Enabled = False

            Chk_PasarelaPago.Checked = False
            Cbo_TipoPasarela.SelectedIndex = -1
            Cbo_ImpresoraVoucher.SelectedIndex = -1

            Chk_MerchantCaja.Checked = False
            ' Chk_IGTF ends unchecked and disabled, while Chk_MerchantCaja ends unchecked but
            ' still enabled.
            Chk_MerchantCaja.Enabled = True

            Chk_CasheaMegaSoft.Checked = False

            Txt_CodCajaSitef.Text = ""
            Txt_UsuarioSitef.Text = ""
            Txt_PasswordSitef.Text = ""
            Cbo_ImpresionVoucherSitef.SelectedIndex = -1

            GrpBoxPasarelaPago.Enabled = False
            GrpBox_Megasoft.Enabled = False
            GrpBox_Sitef.Enabled = False

            txt_CodCajaERP.Text = ""
            Txt_RutaTickera.Text = ""
            Txt_ImpresoraRecibos.Text = ""

            ' Index 0 selects "Caja", the first item added by CargarCombosBox. An empty combo
            ' would throw here, which is why Load fills the combos before calling this method.
            Cbo_Tipo_Proceso.SelectedIndex = 0
            Chk_Balanza.Checked = False
            Cbo_PuertoBalanza.SelectedIndex = -1
            Cbo_ModeloBalanza.SelectedIndex = -1
            Chk_RFID.Checked = False

            txt_IdAlmacen.Text = ""
            txt_DescripcionAlm.Text = ""
            txt_IdFPago.Text = ""
            txt_DescripcionFPago.Text = ""

            Btn_Eliminar.Enabled = False

            ' Refills Txt_CodCaja, which was blanked above; the series code further down is
            ' derived from this value.
            Call Correlativos()

            ' Clears only TextBoxes sitting directly inside a GroupBox on the TP_Correlativos tab;
            ' text boxes nested one level deeper are not reached.
            For Each g As GroupBox In TP_Correlativos.Controls.OfType(Of GroupBox)
                For Each t As TextBox In g.Controls.OfType(Of TextBox)
                    t.Text = ""
                Next
            Next

            ' CInt drops leading zeros, so code "000000005" gives series "C5". A non-numeric code
            ' throws here, and the Catch then reports it and skips every step below, including the reset of
            ' DatosCaja.
            Txt_CodSeriePOS.Text = "C" & CInt(Txt_CodCaja.Text)
            ' Series fields default to "1", and counters start at eight digits "00000001". The
            ' prefixed counters use a two-letter prefix and a dash, for example "PB-00000001".
            Txt_NumSerieFactPOS.Text = "1"
            Txt_NumFactPOS.Text = "00000001"
            Txt_NumSerieNCPOS.Text = "1"
            Txt_NumNCPOS.Text = "00000001"
            Txt_NumSerieNDPOS.Text = "1"
            Txt_NumNDPOS.Text = "00000001"
            Txt_NroPaseBoveda.Text = "PB-00000001"
            Txt_NroReciboCobro.Text = "RC-00000001"
            Txt_NroCotizacion.Text = "CT-00000001"
            Txt_NroReciboAnticipo.Text = "AC-00000001"
            Txt_NroFactura_NF.Text = "NE-00000001"
            Txt_NroNC_NF.Text = "DE-00000001"

            ' These generated fields are locked so the user cannot edit them.
            Txt_CodSeriePOS.Enabled = False
            Txt_NumSerieFactPOS.Enabled = False
            Txt_NumFactPOS.Enabled = False
            Txt_NumSerieNCPOS.Enabled = False
            Txt_NumNCPOS.Enabled = False
            Txt_NumSerieNDPOS.Enabled = False
            Txt_NumNDPOS.Enabled = False
            Txt_NroPaseBoveda.Enabled = False
            Txt_NroReciboCobro.Enabled = False
            Txt_NroCotizacion.Enabled = False
            Txt_NroReciboAnticipo.Enabled = False
            Txt_NroFactura_NF.Enabled = False
            Txt_NroNC_NF.Enabled = False

            ' The three current-number fields stay editable.
            Txt_NumActualFact.Enabled = True
            Txt_NroActualNC.Enabled = True
            Txt_NroActualND.Enabled = True


            ' The first tab is selected before focusing, so focus lands on the name field; the
            ' code field was already filled automatically.
            TapControl_Caja.SelectedIndex = 0
            TP_General.Focus()
            Txt_NomCaja.Focus()

            '22/09/2021 CAMBIE DE LUGAR ESTA FUNCION
            DatosCaja.Clear()
            ' Clear empties the dataset the grids were bound to in Load, and then the fresh empty
            ' structure from the service is merged into that same dataset, so the grids stay
            ' bound to it.
            DatosCaja.Merge(Ws.GetInfoCajaByCodigo("000000000"))


        Catch ex As Exception
            MessageBox.Show(ex.Message, msg_soft, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region "Controles Principales"

    ''' <summary>
    ''' Resets the whole form through LimpiarControles, then fetches the code once more and shows
    ''' it.
    ''' </summary>
    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        LimpiarControles()
        Call Correlativos()
    End Sub

    ''' <summary>
    ''' The order matters. The combos must be filled and DatosCaja assigned before the closing
    ''' LimpiarControles call, which selects combo index 0 and clears and merges into the bound
    ''' dataset.
    ''' </summary>
    Private Sub Frm_Origen_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Call Correlativos()
        Call CargarCombosBox()

        'Mostrar labels de documentos no fiscales
        If ConfigPOS.ManejaDocNoFiscal Then
            ' The non-fiscal number fields appear only when ConfigPOS.ManejaDocNoFiscal is set;
            ' the same flag adds "PrinterX" and "Ticket" to the printer list.
            Lbl_Fact_NF.Visible = True
            Txt_NroFactura_NF.Visible = True
            Lbl_NC_NF.Visible = True
            Txt_NroNC_NF.Visible = True
        Else
            Lbl_Fact_NF.Visible = False
            Txt_NroFactura_NF.Visible = False
            Lbl_NC_NF.Visible = False
            Txt_NroNC_NF.Visible = False
        End If

        'Vendedor
        Btn_BusEncargado.Enabled = False

        ' Both scale combos start empty and disabled, and LimpiarControles later also unchecks
        ' Chk_Balanza.
        Cbo_ModeloBalanza.SelectedIndex = -1
        Cbo_ModeloBalanza.Enabled = False
        Cbo_PuertoBalanza.SelectedIndex = -1
        Cbo_PuertoBalanza.Enabled = False


        ' Repeats the numbering defaults of LimpiarControles using the code just fetched. There is
        ' no Try here, so a non-numeric code lets the CInt exception leave Load.
        Txt_CodSeriePOS.Text = "C" & CInt(Txt_CodCaja.Text)
        Txt_NumSerieFactPOS.Text = "1"
        Txt_NumFactPOS.Text = "00000001"
        Txt_NumSerieNCPOS.Text = "1"
        Txt_NumNCPOS.Text = "00000001"
        Txt_NumSerieNDPOS.Text = "1"
        Txt_NumNDPOS.Text = "00000001"
        Txt_NroPaseBoveda.Text = "PB-00000001"
        Txt_NroReciboCobro.Text = "RC-00000001"
        Txt_NroCotizacion.Text = "CT-00000001"
        Txt_NroReciboAnticipo.Text = "AC-00000001"
        Txt_NroFactura_NF.Text = "NE-00000001"
        Txt_NroNC_NF.Text = "DE-00000001"

        Txt_CodSeriePOS.Enabled = False
        Txt_NumSerieFactPOS.Enabled = False
        Txt_NumFactPOS.Enabled = False
        Txt_NumSerieNCPOS.Enabled = False
        Txt_NumNCPOS.Enabled = False
        Txt_NumSerieNDPOS.Enabled = False
        Txt_NumNDPOS.Enabled = False
        Txt_NroPaseBoveda.Enabled = False
        Txt_NroReciboCobro.Enabled = False
        Txt_NroCotizacion.Enabled = False
        Txt_NroReciboAnticipo.Enabled = False
        Txt_NroFactura_NF.Enabled = False
        Txt_NroNC_NF.Enabled = False

        '22/09/2021: Llamar metodo para obtener la estructura base del DS de Salida
        DatosCaja = Ws.GetInfoCajaByCodigo("000000000")

        ' Each grid gets FormatearGrid before binding and FormatearGrillas after binding to its
        ' DatosCaja table. Tables looks each table up by name, and a missing name returns Nothing,
        ' leaving that grid unbound.
        Call FormatearGrid(Grd_FormaPago)
        Call FormatearGrid(Grd_FormaReintegro)
        Call FormatearGrid(Grd_Almacen)
        Call FormatearGrid(Grd_ListaPrecio)

        Grd_Almacen.DataSource = DatosCaja.Tables("Almacenes")
        Call FormatearGrillas(Grd_Almacen)
        Grd_FormaPago.DataSource = DatosCaja.Tables("FormaPago")
        Call FormatearGrillas(Grd_FormaPago)
        Grd_FormaReintegro.DataSource = DatosCaja.Tables("FormaReintegro")
        Call FormatearGrillas(Grd_FormaReintegro)

        Grd_ListaPrecio.DataSource = DatosCaja.Tables("ListaDePrecio")
        Call FormatearGrillas(Grd_ListaPrecio)
        ' Clearing Parent removes the price-list tab page from the tab control, while
        ' Grd_ListaPrecio stays bound to its table.
        TP_ListaPrecio.Parent = Nothing

        ' Runs last because it clears the dataset the grids were just bound to and merges the
        ' fresh structure back in.
        Call LimpiarControles()

    End Sub

    ''' <summary>
    ''' Items.Add appends, so a second call would duplicate every entry; in the code shown, only
    ''' Load calls this method.
    ''' </summary>
    Private Sub CargarCombosBox()

        ' With FormatoFacturacion "1", the list holds six fiscal printers, plus two more when
        ' non-fiscal documents are enabled, plus "Factura Elect": 9 or 7 items. Any other value
        ' gives just "FormaLibre" and "Factura Elect".
        If ConfigPOS.FormatoFacturacion = "1" Then
            '1	Fiscal FH
            Cbo_impresora.Items.Add("Factory HKA")
            Cbo_impresora.Items.Add("Desarrollos PNP")
            Cbo_impresora.Items.Add("VMAX")
            Cbo_impresora.Items.Add("RIGAZSA")
            Cbo_impresora.Items.Add("BemaTech")
            Cbo_impresora.Items.Add("AEG")

            If ConfigPOS.ManejaDocNoFiscal Then
                Cbo_impresora.Items.Add("PrinterX")
                Cbo_impresora.Items.Add("Ticket")
            End If
        Else
            '2	Formato Libre
            Cbo_impresora.Items.Add("FormaLibre")
        End If
        Cbo_impresora.Items.Add("Factura Elect")

        cbo_factura.Items.Add("SI")
        cbo_factura.Items.Add("NO")
        cbo_Encargado.Items.Add("SI")
        cbo_Encargado.Items.Add("NO")
        cbo_fecha.Items.Add("SI")
        cbo_fecha.Items.Add("NO")
        cbo_vendedor.Items.Add("SI")
        cbo_vendedor.Items.Add("NO")

        ' Both port lists hold COM1 through COM12, built as "COM" plus the loop number.
        For i = 1 To 12
            Cbo_Puerto.Items.Add(String.Format("COM{0}", i))
        Next

        For i = 1 To 12
            Cbo_PuertoBalanza.Items.Add(String.Format("COM{0}", i))
        Next

        ' Binding to a two-column table shows the Display text while SelectedValue yields the
        ' code, so picking "Sitef" gives "S". SelectedIndex is reset to -1 afterwards because
        ' binding selects the first row.
        Dim TipoPasarela As New DataTable
        TipoPasarela.TableName = "TipoPasarela"
        TipoPasarela.Columns.Add("Value", GetType(String))
        TipoPasarela.Columns.Add("Display", GetType(String))
        TipoPasarela.Rows.Add("M", "Merchant")
        TipoPasarela.Rows.Add("S", "Sitef")
        TipoPasarela.Rows.Add("I", "InstaPago")
        Cbo_TipoPasarela.DataSource = TipoPasarela
        Cbo_TipoPasarela.DisplayMember = Trim(TipoPasarela.Columns("Display").ColumnName)
        Cbo_TipoPasarela.ValueMember = Trim(TipoPasarela.Columns("Value").ColumnName)
        Cbo_TipoPasarela.SelectedIndex = -1

        Dim ComboBoxImpresoraVoucher As New DataTable
        ComboBoxImpresoraVoucher.TableName = "ImpresionVoucherSitef"
        ComboBoxImpresoraVoucher.Columns.Add("Value", GetType(String))
        ComboBoxImpresoraVoucher.Columns.Add("Display", GetType(String))
        ' Codes S, N and P map to SI, NO and PREGUNTAR, and this table feeds
        ' Cbo_ImpresionVoucherSitef.
        ComboBoxImpresoraVoucher.Rows.Add("S", "SI")
        ComboBoxImpresoraVoucher.Rows.Add("N", "NO")
        ComboBoxImpresoraVoucher.Rows.Add("P", "PREGUNTAR")
        Cbo_ImpresionVoucherSitef.DataSource = ComboBoxImpresoraVoucher
        Cbo_ImpresionVoucherSitef.DisplayMember = Trim(ComboBoxImpresoraVoucher.Columns("Display").ColumnName)
        Cbo_ImpresionVoucherSitef.ValueMember = Trim(ComboBoxImpresoraVoucher.Columns("Value").ColumnName)
        Cbo_ImpresionVoucherSitef.SelectedIndex = -1

        Dim ComboBoxImpresoraVoucherSitef As New DataTable
        ComboBoxImpresoraVoucherSitef.TableName = "ImpresionVoucher"
        ComboBoxImpresoraVoucherSitef.Columns.Add("Value", GetType(String))
        ComboBoxImpresoraVoucherSitef.Columns.Add("Display", GetType(String))
        ' Values are the strings "1" through "5", not integers, and this table feeds
        ' Cbo_ImpresoraVoucher.
        ComboBoxImpresoraVoucherSitef.Rows.Add("1", "Fiscal")
        ComboBoxImpresoraVoucherSitef.Rows.Add("2", "Fiscal (Solo Cierre)")
        ComboBoxImpresoraVoucherSitef.Rows.Add("3", "Ticket")
        ComboBoxImpresoraVoucherSitef.Rows.Add("4", "Ticket (Solo Cierre)")
        ComboBoxImpresoraVoucherSitef.Rows.Add("5", "No")
        Cbo_ImpresoraVoucher.DataSource = ComboBoxImpresoraVoucherSitef
        Cbo_ImpresoraVoucher.DisplayMember = Trim(ComboBoxImpresoraVoucherSitef.Columns("Display").ColumnName)
        Cbo_ImpresoraVoucher.ValueMember = Trim(ComboBoxImpresoraVoucherSitef.Columns("Value").ColumnName)
        Cbo_ImpresoraVoucher.SelectedIndex = -1

        Cbo_Tipo_Proceso.Items.Add("Caja")
        Cbo_Tipo_Proceso.Items.Add("Pedido")
        Cbo_Tipo_Proceso.SelectedIndex = 0

        ' A failure here is swallowed, leaving Cbo_ModeloBalanza empty with no message while the
        ' rest of Load continues.
        Try
            '07-08-2021
            Dim ds As New DataSet

            ' Uses the first table of the returned dataset, showing ModeloBalanza and returning
            ' CodModeloBalanza as the value.
            ds = Ws.GetParametrizacionBalanzasModelosAll()
            Cbo_ModeloBalanza.DataSource = ds.Tables(0)
            Cbo_ModeloBalanza.DisplayMember = Trim(ds.Tables(0).Columns("ModeloBalanza").ColumnName)
            Cbo_ModeloBalanza.ValueMember = Trim(ds.Tables(0).Columns("CodModeloBalanza").ColumnName)
            Cbo_ModeloBalanza.SelectedIndex = -1
        Catch ex As Exception
        End Try

    End Sub

#End Region

#Region "Botones"
    'reunión 19/09/21
    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click
        ' When validation fails, nothing is sent and the form keeps its data.
        If Not ValidarGuardar() Then
        Else
            '22/09/2021:Se Alimenta el DS pasando los datos
            'Llamar al metodo que deja listo el DS para ser enviado al WS
            LlenarDatosAGuardar()

            ' LlenarDatosAGuardar must run first so DatosCaja holds the form's values. The service
            ' returns "0" on success; any other value only shows a warning and keeps the form's
            ' data.
            Resultado = Ws.CreateUpdateCaja(DatosCaja, Usuario)

            If Resultado = "0" Then
                ' On success, the action is audited with the code still on screen, before
                ' LimpiarControles replaces that code with a new one.
                Call CreateAuditoria(Usuario, Me.Text, "Guardo/Actualizó Caja: " & Txt_CodCaja.Text, Date.Now, "Agregar/Actualizar", Usuario)
                MensajeLocal(msg_success, Globales.TipoMensaje.Exito)
                Call LimpiarControles()
                Call Correlativos()
            Else
                MensajeLocal(msg_app_save_error, Globales.TipoMensaje.Advertencia)
            End If
        End If


    End Sub

    Private Sub Btn_Eliminar_Click(sender As Object, e As EventArgs) Handles Btn_Eliminar.Click
        Dim Boton As DialogResult

        ' The default button is No (Button2), so pressing Enter cancels the deletion.
        Boton = MessageBox.Show("Esta acción borrará la caja Seleccionada. ¿Desea continuar?", msg_soft, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

        If Boton = DialogResult.Yes Then

            ' Deletes by the code currently in Txt_CodCaja. LimpiarControles disables this button,
            ' so it is usable only after something else enables it.
            Resultado = Ws.DeleteCaja(Txt_CodCaja.Text)

            If Resultado = "0" Then
                Call CreateAuditoria(Usuario, Me.Text, "Eliminó Caja: " & Txt_CodCaja.Text, Date.Now, "Eliminar/Anular", Usuario)
                MensajeLocal(msg_success, Globales.TipoMensaje.Exito)
                Call LimpiarControles()

                Call Correlativos()

                Txt_NomCaja.Focus()
            Else
                MensajeLocal(msg_app_delete_error, Globales.TipoMensaje.Advertencia)
            End If
        End If

    End Sub

#End Region
End Class
