' Loads one cash register's saved setup into the form by its code. It fetches a DataSet through Ws
' and keeps it in the form-level DatosCaja. It copies the first row of the "General" table into
' the setup controls and the first row of "Correlativos" into the document-numbering controls.
' Null columns become empty text, unchecked boxes, no selection or a starting default, while
' stored numbering values also disable their fields. The "Almacenes", "FormaPago",
' "FormaReintegro" and "ListaDePrecio" tables are then bound to their grids, and any exception
' stops the load part-way and is shown in a message box.
Imports System.Data.SqlClient
Imports ClosedXML.Excel
Imports DevComponents.DotNetBar.Controls
Partial Public Class Frm_Caja
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the controls for the register whose code is CodCaja. Nothing is cleared first, so a
    ''' control whose assignment is skipped keeps whatever the previous search or edit left in it.
    ''' An assignment is skipped when a table has no rows or an exception ends the load early.
    ''' </summary>
    Public Sub BuscarCaja(ByVal CodCaja As String)
        Try
            ' The returned DataSet replaces DatosCaja for the whole form, and the grids bound
            ' further down point into this same object.
            DatosCaja = Ws.GetInfoCajaByCodigo(CodCaja)
            ' An empty DataSet jumps to the Else, which only moves focus and leaves the delete
            ' button as it was. The named lookups below assume each table exists:
            ' Tables("General") returns Nothing for a missing name, and reading Rows from it
            ' raises an exception that lands in the Catch.
            If DatosCaja.Tables.Count > 0 Then
                ' Only row 0 is read, so any further rows for the code are ignored. With no rows
                ' the general fields keep their earlier contents, but the Correlativos block below
                ' still runs.
                If DatosCaja.Tables("General").Rows.Count > 0 Then
                    ' Every column follows the same shape: DBNull gives a blank, False, no
                    ' selection or a default, and any other value is copied. A column name missing
                    ' from the table makes Item throw, which ends the load in the Catch.
                    If IsDBNull(DatosCaja.Tables("General").Rows(0).Item("CodCaja")) Then
                        Txt_CodCaja.Text = ""
                    Else
                        ' Item returns Object and is assigned straight to Text through a
                        ' late-bound conversion, so a numeric column shows as its string form, for
                        ' example 7 becomes "7".
                        Txt_CodCaja.Text = DatosCaja.Tables("General").Rows(0).Item("CodCaja")
                    End If
                    If IsDBNull(DatosCaja.Tables("General").Rows(0).Item("NomCaja")) Then
                        Txt_NomCaja.Text = ""
                    Else
                        Txt_NomCaja.Text = DatosCaja.Tables("General").Rows(0).Item("NomCaja")
                    End If
                    If IsDBNull(DatosCaja.Tables("General").Rows(0).Item("Departamento")) Then
                        Txt_Departamento.Text = ""
                    Else
                        Txt_Departamento.Text = DatosCaja.Tables("General").Rows(0).Item("Departamento")
                    End If
                    If IsDBNull(DatosCaja.Tables("General").Rows(0).Item("SerieSAP")) Then
                        Txt_SerieSap.Text = ""
                    Else
                        Txt_SerieSap.Text = DatosCaja.Tables("General").Rows(0).Item("SerieSAP")
                    End If
                    ' The printer model decides which submodels are offered, so the submodel list
                    ' is cleared and refilled here, before the stored submodel is written below.
                    ' In the null branch the model text has just been set to "", so the refill is
                    ' requested for an empty model.
                    If IsDBNull(DatosCaja.Tables("General").Rows(0).Item("ModeloImpresora")) Then
                        Cbo_impresora.Text = ""
                        cbo_submodeloImpresora.Items.Clear()
                        LlenarComboSubmodeloImpresora(Cbo_impresora.Text)

                    Else
                        Cbo_impresora.Text = DatosCaja.Tables("General").Rows(0).Item("ModeloImpresora")
                        cbo_submodeloImpresora.Items.Clear()
                        LlenarComboSubmodeloImpresora(DatosCaja.Tables("General").Rows(0).Item("ModeloImpresora"))

                    End If
                    ' This must stay after the model's refill above, so the submodel is written
                    ' against the list that matches the stored model rather than the previous
                    ' register's.
                    If IsDBNull(DatosCaja.Tables("General").Rows(0).Item("SubModeloImpresora")) Then
                        cbo_submodeloImpresora.Text = ""
                    Else
                        cbo_submodeloImpresora.Text = DatosCaja.Tables("General").Rows(0).Item("SubModeloImpresora")
                    End If
                    If IsDBNull(DatosCaja.Tables("General").Rows(0).Item("PuertoImpresora")) Then
                        Cbo_Puerto.Text = ""
                    Else
                        Cbo_Puerto.Text = DatosCaja.Tables("General").Rows(0).Item("PuertoImpresora")
                    End If
                    If IsDBNull(DatosCaja.Tables("General").Rows(0).Item("SerialImpresora")) Then
                        txt_serial.Text = ""
                    Else
                        txt_serial.Text = DatosCaja.Tables("General").Rows(0).Item("SerialImpresora")
                    End If

                    If IsDBNull(DatosCaja.Tables("General").Rows(0).Item("FacturaCredito")) Then
                        cbo_factura.Text = ""
                    Else
                        cbo_factura.Text = DatosCaja.Tables("General").Rows(0).Item("FacturaCredito")
                    End If
                    If IsDBNull(DatosCaja.Tables("General").Rows(0).Item("ValidarFechaN")) Then
                        cbo_fecha.Text = ""
                    Else
                        cbo_fecha.Text = DatosCaja.Tables("General").Rows(0).Item("ValidarFechaN")
                    End If
                    If IsDBNull(DatosCaja.Tables("General").Rows(0).Item("SolicitarVendedor")) Then
                        cbo_vendedor.Text = ""
                    Else
                        cbo_vendedor.Text = DatosCaja.Tables("General").Rows(0).Item("SolicitarVendedor")
                    End If
                    ' Checked receives the stored value through an implicit Boolean conversion. A
                    ' bit column maps directly, numeric 0 gives False and any other number gives
                    ' True. A value that cannot convert throws and ends the load in the Catch.
                    If IsDBNull(DatosCaja.Tables("General").Rows(0).Item("IGTF")) Then
                        Chk_IGTF.Checked = False
                    Else
                        Chk_IGTF.Checked = DatosCaja.Tables("General").Rows(0).Item("IGTF")
                    End If


                    If IsDBNull(DatosCaja.Tables("General").Rows(0).Item("CodCajaERP")) Then
                        txt_CodCajaERP.Text = ""
                    Else
                        txt_CodCajaERP.Text = DatosCaja.Tables("General").Rows(0).Item("CodCajaERP")
                    End If
                    If IsDBNull(DatosCaja.Tables("General").Rows(0).Item("TipoProceso")) Then
                        Cbo_Tipo_Proceso.Text = ""
                    Else
                        Cbo_Tipo_Proceso.Text = DatosCaja.Tables("General").Rows(0).Item("TipoProceso")
                    End If

                    If IsDBNull(DatosCaja.Tables("General").Rows(0).Item("RutaTickera")) Then
                        Txt_RutaTickera.Text = ""
                    Else
                        Txt_RutaTickera.Text = DatosCaja.Tables("General").Rows(0).Item("RutaTickera")
                    End If

                    If IsDBNull(DatosCaja.Tables("General").Rows(0).Item("ImpresoraReportes")) Then
                        Txt_ImpresoraRecibos.Text = ""
                    Else
                        Txt_ImpresoraRecibos.Text = DatosCaja.Tables("General").Rows(0).Item("ImpresoraReportes")
                    End If

                    If IsDBNull(DatosCaja.Tables("General").Rows(0).Item("BalanzaConectada")) Then
                        Chk_Balanza.Checked = False
                    Else
                        Chk_Balanza.Checked = DatosCaja.Tables("General").Rows(0).Item("BalanzaConectada")
                    End If

                    If IsDBNull(DatosCaja.Tables("General").Rows(0).Item("PuertoBalanza")) Then
                        Cbo_PuertoBalanza.Text = ""
                    Else
                        Cbo_PuertoBalanza.Text = DatosCaja.Tables("General").Rows(0).Item("PuertoBalanza")
                    End If

                    If IsDBNull(DatosCaja.Tables("General").Rows(0).Item("RFID")) Then
                        Chk_RFID.Checked = False
                    Else
                        Chk_RFID.Checked = DatosCaja.Tables("General").Rows(0).Item("RFID")
                    End If
                    ' SelectedValue picks the list item whose value member equals the stored code,
                    ' and SelectedIndex -1 clears the selection when the column is null. The
                    ' gateway type, voucher printer and SITEF voucher mode below use the same
                    ' pattern.
                    If IsDBNull(DatosCaja.Tables("General").Rows(0).Item("CodModeloBalanza")) Then
                        Cbo_ModeloBalanza.SelectedIndex = -1
                    Else
                        Cbo_ModeloBalanza.SelectedValue = DatosCaja.Tables("General").Rows(0).Item("CodModeloBalanza")
                    End If
                    '--------------------------- Pasarela--------------------------------------------
                    If IsDBNull(DatosCaja.Tables("General").Rows(0).Item("PasarelaPago")) Then
                        ' The gateway flag and the gateway type are loaded independently, so a
                        ' stored type is still selected when the flag is False or null.
                        Chk_PasarelaPago.Checked = False
                    Else
                        Chk_PasarelaPago.Checked = DatosCaja.Tables("General").Rows(0).Item("PasarelaPago")
                    End If

                    If IsDBNull(DatosCaja.Tables("General").Rows(0).Item("TipoPasarelaPago")) Then
                        Cbo_TipoPasarela.SelectedIndex = -1
                    Else
                        Cbo_TipoPasarela.SelectedValue = DatosCaja.Tables("General").Rows(0).Item("TipoPasarelaPago")
                    End If
                    If IsDBNull(DatosCaja.Tables("General").Rows(0).Item("ImpresoraVoucher")) Then
                        Cbo_ImpresoraVoucher.SelectedIndex = -1
                    Else
                        Cbo_ImpresoraVoucher.SelectedValue = DatosCaja.Tables("General").Rows(0).Item("ImpresoraVoucher")
                    End If

                    If IsDBNull(DatosCaja.Tables("General").Rows(0).Item("Merchant")) Then
                        Chk_MerchantCaja.Checked = False
                        Chk_MerchantCaja.Enabled = True
                    Else
                        Chk_MerchantCaja.Checked = DatosCaja.Tables("General").Rows(0).Item("Merchant")
                        ' Any stored value, True or False, locks this box. The null branch makes
                        ' it editable again.
                        Chk_MerchantCaja.Enabled = False
                    End If

                    If IsDBNull(DatosCaja.Tables("General").Rows(0).Item("CasheaMegasoft")) Then
                        Chk_CasheaMegaSoft.Checked = False
                    Else
                        Chk_CasheaMegaSoft.Checked = DatosCaja.Tables("General").Rows(0).Item("CasheaMegasoft")
                    End If

                    'Datos SITEF
                    If IsDBNull(DatosCaja.Tables(0).Rows(0).Item("CodigoCajaSitef")) Then
                        ' The SITEF columns are read from Tables(0) by position rather than by the
                        ' "General" name. They therefore come from the same row as the fields
                        ' above only when "General" is the first table in the set.
                        Txt_CodCajaSitef.Text = ""
                    Else
                        Txt_CodCajaSitef.Text = DatosCaja.Tables(0).Rows(0).Item("CodigoCajaSitef")
                    End If

                    '--------------------------- Pasarela Sitef--------------------------------------------
                    If IsDBNull(DatosCaja.Tables(0).Rows(0).Item("UsuarioSitef")) Then
                        Txt_UsuarioSitef.Text = ""
                    Else
                        Txt_UsuarioSitef.Text = DatosCaja.Tables(0).Rows(0).Item("UsuarioSitef")
                    End If

                    If IsDBNull(DatosCaja.Tables(0).Rows(0).Item("PasswordSitef")) Then
                        Txt_PasswordSitef.Text = ""
                    Else
                        Txt_PasswordSitef.Text = DatosCaja.Tables(0).Rows(0).Item("PasswordSitef")
                    End If
                    If IsDBNull(DatosCaja.Tables(0).Rows(0).Item("ImpresionVoucherSitef")) Then
                        Cbo_ImpresionVoucherSitef.SelectedIndex = -1
                    Else
                        Cbo_ImpresionVoucherSitef.SelectedValue = DatosCaja.Tables(0).Rows(0).Item("ImpresionVoucherSitef")
                    End If

                End If

                ' This block is independent of the General row check, so numbering loads even when
                ' "General" returned no rows. It still requires a "Correlativos" table to exist.
                If DatosCaja.Tables("Correlativos").Rows.Count > 0 Then
                    If IsDBNull(DatosCaja.Tables("Correlativos").Rows(0).Item("NTicketFiscal")) Then
                        Txt_CorteZ.Text = ""
                    Else
                        Txt_CorteZ.Text = DatosCaja.Tables("Correlativos").Rows(0).Item("NTicketFiscal")
                    End If
                    If IsDBNull(DatosCaja.Tables("Correlativos").Rows(0).Item("NCorteX")) Then
                        Txt_CierreX.Text = ""
                    Else
                        Txt_CierreX.Text = DatosCaja.Tables("Correlativos").Rows(0).Item("NCorteX")
                    End If
                    If IsDBNull(DatosCaja.Tables("Correlativos").Rows(0).Item("NumInicialFact")) Then
                        Txt_NumInicialFact.Text = ""
                    Else
                        Txt_NumInicialFact.Text = DatosCaja.Tables("Correlativos").Rows(0).Item("NumInicialFact")
                    End If

                    ' The current invoice number locks once a value is stored and is re-enabled
                    ' when null. The initial and final numbers never have their Enabled state
                    ' touched, so they keep whatever state they had. Credit notes and debit notes
                    ' below follow the same rule.
                    If IsDBNull(DatosCaja.Tables("Correlativos").Rows(0).Item("NumActualFact")) Then
                        Txt_NumActualFact.Text = ""
                        Txt_NumActualFact.Enabled = True
                    Else
                        Txt_NumActualFact.Text = DatosCaja.Tables("Correlativos").Rows(0).Item("NumActualFact")
                        Txt_NumActualFact.Enabled = False
                    End If
                    If IsDBNull(DatosCaja.Tables("Correlativos").Rows(0).Item("NumFinalFact")) Then
                        Txt_NumFinalFact.Text = ""
                    Else
                        Txt_NumFinalFact.Text = DatosCaja.Tables("Correlativos").Rows(0).Item("NumFinalFact")
                    End If

                    If IsDBNull(DatosCaja.Tables("Correlativos").Rows(0).Item("NumInicialNC")) Then
                        Txt_NroInicialNC.Text = ""
                    Else
                        Txt_NroInicialNC.Text = DatosCaja.Tables("Correlativos").Rows(0).Item("NumInicialNC")
                    End If

                    If IsDBNull(DatosCaja.Tables("Correlativos").Rows(0).Item("NumActualNC")) Then
                        Txt_NroActualNC.Text = ""
                        Txt_NroActualNC.Enabled = True
                    Else
                        Txt_NroActualNC.Text = DatosCaja.Tables("Correlativos").Rows(0).Item("NumActualNC")
                        Txt_NroActualNC.Enabled = False
                    End If

                    If IsDBNull(DatosCaja.Tables("Correlativos").Rows(0).Item("NumFinalNC")) Then
                        Txt_NroFinalNC.Text = ""
                    Else
                        Txt_NroFinalNC.Text = DatosCaja.Tables("Correlativos").Rows(0).Item("NumFinalNC")
                    End If

                    If IsDBNull(DatosCaja.Tables("Correlativos").Rows(0).Item("NumInicialNotaDebito")) Then
                        Txt_NroInicialND.Text = ""
                    Else
                        Txt_NroInicialND.Text = DatosCaja.Tables("Correlativos").Rows(0).Item("NumInicialNotaDebito")
                    End If

                    If IsDBNull(DatosCaja.Tables("Correlativos").Rows(0).Item("NumActualNotaDebito")) Then
                        Txt_NroActualND.Text = ""
                        Txt_NroActualND.Enabled = True
                    Else
                        Txt_NroActualND.Text = DatosCaja.Tables("Correlativos").Rows(0).Item("NumActualNotaDebito")
                        Txt_NroActualND.Enabled = False
                    End If

                    If IsDBNull(DatosCaja.Tables("Correlativos").Rows(0).Item("NumFinalNotaDebito")) Then
                        Txt_NroFinalND.Text = ""
                    Else
                        Txt_NroFinalND.Text = DatosCaja.Tables("Correlativos").Rows(0).Item("NumFinalNotaDebito")
                    End If

                    If IsDBNull(DatosCaja.Tables("Correlativos").Rows(0).Item("CodSeriePOS")) Then
                        ' The default POS series is "C" followed by the register code as an
                        ' integer, so code "007" gives "C7". CInt throws on an empty or
                        ' non-numeric code. That happens when CodCaja was null or the General
                        ' table had no rows and the box was empty. The Catch is then reached
                        ' before the later numbering, grids and delete button. This branch leaves
                        ' the field's Enabled state unchanged.
                        Txt_CodSeriePOS.Text = "C" & CInt(Txt_CodCaja.Text)
                    Else
                        Txt_CodSeriePOS.Text = DatosCaja.Tables("Correlativos").Rows(0).Item("CodSeriePOS")
                        Txt_CodSeriePOS.Enabled = False
                    End If

                    If IsDBNull(DatosCaja.Tables("Correlativos").Rows(0).Item("NumSerieFactPOS")) Then
                        ' When a POS numbering value is null, the field gets a starting default
                        ' and keeps its lock: Load and LimpiarControles lock it and only an
                        ' authorised label click unlocks it. A stored value locks it. Defaults:
                        ' series number "1", document number "00000001".
                        Txt_NumSerieFactPOS.Text = "1"
                    Else
                        Txt_NumSerieFactPOS.Text = DatosCaja.Tables("Correlativos").Rows(0).Item("NumSerieFactPOS")
                        Txt_NumSerieFactPOS.Enabled = False
                    End If
                    If IsDBNull(DatosCaja.Tables("Correlativos").Rows(0).Item("NumFactPOS")) Then
                        Txt_NumFactPOS.Text = "00000001"
                    Else
                        Txt_NumFactPOS.Text = DatosCaja.Tables("Correlativos").Rows(0).Item("NumFactPOS")
                        Txt_NumFactPOS.Enabled = False
                    End If
                    If IsDBNull(DatosCaja.Tables("Correlativos").Rows(0).Item("NumSerieNCPOS")) Then
                        Txt_NumSerieNCPOS.Text = "1"
                    Else
                        Txt_NumSerieNCPOS.Text = DatosCaja.Tables("Correlativos").Rows(0).Item("NumSerieNCPOS")
                        Txt_NumSerieNCPOS.Enabled = False
                    End If

                    If IsDBNull(DatosCaja.Tables("Correlativos").Rows(0).Item("NumNCPOS")) Then
                        Txt_NumNCPOS.Text = "00000001"
                    Else
                        Txt_NumNCPOS.Text = DatosCaja.Tables("Correlativos").Rows(0).Item("NumNCPOS")
                        Txt_NumNCPOS.Enabled = False
                    End If
                    If IsDBNull(DatosCaja.Tables("Correlativos").Rows(0).Item("NumSerieNotaDebitoPOS")) Then
                        Txt_NumSerieNDPOS.Text = "1"
                    Else
                        Txt_NumSerieNDPOS.Text = DatosCaja.Tables("Correlativos").Rows(0).Item("NumSerieNotaDebitoPOS")
                        Txt_NumSerieNDPOS.Enabled = False
                    End If
                    If IsDBNull(DatosCaja.Tables("Correlativos").Rows(0).Item("NumNotaDebitoPOS")) Then
                        Txt_NumNDPOS.Text = "00000001"
                    Else
                        Txt_NumNDPOS.Text = DatosCaja.Tables("Correlativos").Rows(0).Item("NumNotaDebitoPOS")
                        Txt_NumNDPOS.Enabled = False
                    End If

                    'Correlativo de pase a boveda
                    If IsDBNull(DatosCaja.Tables("Correlativos").Rows(0).Item("NumPaseBoveda")) Then
                        ' Prefixed counters default to their prefix plus the eight-digit first
                        ' number, here "PB-00000001". Receipt (RC), quote (CT), advance (AC),
                        ' NumFacturaNF (NE) and NumNotaCreditoNF (DE) follow the same shape. Only
                        ' a stored value disables the field; a null leaves its enabled state as it
                        ' was.
                        Txt_NroPaseBoveda.Text = "PB-00000001"
                    Else
                        Txt_NroPaseBoveda.Text = DatosCaja.Tables("Correlativos").Rows(0).Item("NumPaseBoveda")
                        Txt_NroPaseBoveda.Enabled = False
                    End If
                    'Correlativo de recibo cobro pedido POS
                    If IsDBNull(DatosCaja.Tables("Correlativos").Rows(0).Item("NumReciboCobro")) Then
                        Txt_NroReciboCobro.Text = "RC-00000001"
                    Else
                        Txt_NroReciboCobro.Text = DatosCaja.Tables("Correlativos").Rows(0).Item("NumReciboCobro")
                        Txt_NroReciboCobro.Enabled = False
                    End If
                    'Correlativo de Cotizacion
                    If IsDBNull(DatosCaja.Tables("Correlativos").Rows(0).Item("NumActualCotizacion")) Then
                        Txt_NroCotizacion.Text = "CT-00000001"
                    Else
                        Txt_NroCotizacion.Text = DatosCaja.Tables("Correlativos").Rows(0).Item("NumActualCotizacion")
                        Txt_NroCotizacion.Enabled = False
                    End If
                    'Correlativo de recibo de anticipo
                    If IsDBNull(DatosCaja.Tables("Correlativos").Rows(0).Item("NumActualAnticipo")) Then
                        Txt_NroReciboAnticipo.Text = "AC-00000001"
                    Else
                        Txt_NroReciboAnticipo.Text = DatosCaja.Tables("Correlativos").Rows(0).Item("NumActualAnticipo")
                        Txt_NroReciboAnticipo.Enabled = False
                    End If
                    If IsDBNull(DatosCaja.Tables("Correlativos").Rows(0).Item("NumFacturaNF")) Then
                        Txt_NroFactura_NF.Text = "NE-00000001"
                    Else
                        Txt_NroFactura_NF.Text = DatosCaja.Tables("Correlativos").Rows(0).Item("NumFacturaNF")
                        Txt_NroFactura_NF.Enabled = False
                    End If
                    'Correlativo de nota de credito no fiscal
                    If IsDBNull(DatosCaja.Tables("Correlativos").Rows(0).Item("NumNotaCreditoNF")) Then
                        Txt_NroNC_NF.Text = "DE-00000001"
                    Else
                        Txt_NroNC_NF.Text = DatosCaja.Tables("Correlativos").Rows(0).Item("NumNotaCreditoNF")
                        Txt_NroNC_NF.Enabled = False
                    End If


                    '--------------------------------------Numero control fiscal-----------------------------------------
                    If IsDBNull(DatosCaja.Tables("Correlativos").Rows(0).Item("NroControlInicial")) Then
                        Txt_NroInicialControlFact.Text = ""
                    Else
                        Txt_NroInicialControlFact.Text = DatosCaja.Tables("Correlativos").Rows(0).Item("NroControlInicial")
                    End If

                    ' Fiscal control numbers get no default, so a null shows an empty box. Only
                    ' the current control number locks when stored. Unlike the current invoice
                    ' number, its null branch does not re-enable the field, so a lock from an
                    ' earlier search remains.
                    If IsDBNull(DatosCaja.Tables("Correlativos").Rows(0).Item("NroControlActual")) Then
                        Txt_NroActualControlFact.Text = ""
                    Else
                        Txt_NroActualControlFact.Text = DatosCaja.Tables("Correlativos").Rows(0).Item("NroControlActual")
                        Txt_NroActualControlFact.Enabled = False
                    End If

                    If IsDBNull(DatosCaja.Tables("Correlativos").Rows(0).Item("NroControlFinal")) Then
                        Txt_NroFinalControlFact.Text = ""
                    Else
                        Txt_NroFinalControlFact.Text = DatosCaja.Tables("Correlativos").Rows(0).Item("NroControlFinal")
                    End If

                End If
                ' Each grid is bound directly to its table inside DatosCaja, and FormatearGrillas
                ' is applied after each binding. A missing table name yields Nothing, which leaves
                ' that grid without a data source.
                Grd_Almacen.DataSource = DatosCaja.Tables("Almacenes")
                FormatearGrillas(Grd_Almacen)

                Grd_FormaPago.DataSource = DatosCaja.Tables("FormaPago")
                FormatearGrillas(Grd_FormaPago)

                Grd_FormaReintegro.DataSource = DatosCaja.Tables("FormaReintegro")
                FormatearGrillas(Grd_FormaReintegro)

                Grd_ListaPrecio.DataSource = DatosCaja.Tables("ListaDePrecio")
                FormatearGrillas(Grd_ListaPrecio)

                Txt_NomCaja.Focus()

                ' The delete button is enabled only on this path. An empty DataSet, or an
                ' exception anywhere earlier in the Try, leaves it as it was.
                Btn_Eliminar.Enabled = True
            Else
                Txt_NomCaja.Focus()
            End If
        Catch ex As Exception
            ' Reports any failure from the service call, a missing table or column, or a value
            ' conversion, with the exception text on a new line. Controls filled before the
            ' failure keep their new values, and nothing is rolled back.
            MsgBox(String.Format("Error cargando informacion de la caja:{0} {1}", vbCrLf, ex.Message))
        End Try
    End Sub
End Class
