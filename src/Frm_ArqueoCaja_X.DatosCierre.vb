' Builds the data for a cash count and closing in this partial form. It registers which amount
' boxes are informational and which are countable, fills the currency picker, and builds a closing
' DataSet. LlenarData fetches the table structure first, then adds four CIERRE rows in a fixed
' order: Bs, USD, EUR and COP. Each row holds the same on-screen amounts divided by that
' currency's rate. All methods read the form's text boxes and shared fields such as CodCaja,
' CodApertura and NroTurno, so those must be set before LlenarData runs.
Imports BELRINIA.Globales

Partial Public Class Frm_ArqueoCaja_X
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One-shot timer: it stops itself on the first tick. It then puts the caret in Txt_Efectivo1
    ''' with the whole text selected, so the first keystroke replaces the existing amount instead of
    ''' appending to it.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick

        Txt_Efectivo1.Focus()
        Txt_Efectivo1.SelectAll()
        Timer2.Stop()
    End Sub

    ''' <summary>
    ''' Builds an in-memory two-column table as the combo's source. Code and value are the same
    ''' text, so SelectedValue and the displayed text always match. Bs, USD and EUR are always
    ''' present. COP is added only when the VisibleCOP flag is True, so the combo has three or four
    ''' items.
    ''' </summary>
    Private Sub LlenarComboMoneda()
        Dim dt As New DataSet
        dt.Tables.Add("Table")
        dt.Tables(0).Columns.Add("Cod", GetType(String))
        dt.Tables(0).Columns.Add("Value", GetType(String))
        dt.Tables(0).Rows.Add("Bs", "Bs")
        dt.Tables(0).Rows.Add("USD", "USD")
        dt.Tables(0).Rows.Add("EUR", "EUR")
        If Globales.ConfigPOS.Interfaces.VisibleCOP = True Then
            dt.Tables(0).Rows.Add("COP", "COP")
        End If

        ' The rows must be added before binding, and the member names are bound right after. Trim
        ' changes nothing here because the column names have no spaces.
        cmb_Moneda.DataSource = dt.Tables(0)
        cmb_Moneda.DisplayMember = Trim(dt.Tables(0).Columns("Cod").ColumnName)
        cmb_Moneda.ValueMember = Trim(dt.Tables(0).Columns("Value").ColumnName)

        ' Index 0 is always Bs, the first row added, whatever the COP flag.
        cmb_Moneda.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Only appends to both lists and never clears them. Names are stored uppercased, so any lookup
    ''' against these lists has to uppercase the control name as well to match.
    ''' </summary>
    Private Sub CargarLitasObtjetosEspeciales()
        ' la lista de NO ARQUEABLES
        ListaTxt_Infomativos.Add(UCase(Txt_Retenciones.Name))
        ' Retenciones enters by its base box only. From here on, each informational concept adds
        ' three names: its base box plus the variants ending in 1 and 2. That gives 37
        ' informational names in all.
        ListaTxt_Infomativos.Add(UCase(Txt_PaseBoveda.Name))
        ListaTxt_Infomativos.Add(UCase(Txt_PaseBoveda1.Name))
        ListaTxt_Infomativos.Add(UCase(Txt_PaseBoveda2.Name))
        ListaTxt_Infomativos.Add(UCase(Txt_PagoNotaCred.Name))
        ListaTxt_Infomativos.Add(UCase(Txt_PagoNotaCred1.Name))
        ListaTxt_Infomativos.Add(UCase(Txt_PagoNotaCred2.Name))


        ListaTxt_Infomativos.Add(UCase(Txt_Reintegros.Name))
        ListaTxt_Infomativos.Add(UCase(Txt_Reintegros1.Name))
        ListaTxt_Infomativos.Add(UCase(Txt_Reintegros2.Name))

        ListaTxt_Infomativos.Add(UCase(Txt_GiftCard.Name))
        ListaTxt_Infomativos.Add(UCase(Txt_GiftCard1.Name))
        ListaTxt_Infomativos.Add(UCase(Txt_GiftCard2.Name))

        ListaTxt_Infomativos.Add(UCase(Txt_Wallet.Name))
        ListaTxt_Infomativos.Add(UCase(Txt_Wallet1.Name))
        ListaTxt_Infomativos.Add(UCase(Txt_Wallet2.Name))

        ListaTxt_Infomativos.Add(UCase(Txt_Anticipo.Name))
        ListaTxt_Infomativos.Add(UCase(Txt_Anticipo1.Name))
        ListaTxt_Infomativos.Add(UCase(Txt_Anticipo2.Name))

        ListaTxt_Infomativos.Add(UCase(Txt_OtrasRetenciones.Name))
        ListaTxt_Infomativos.Add(UCase(Txt_OtrasRetenciones1.Name))
        ListaTxt_Infomativos.Add(UCase(Txt_OtrasRetenciones2.Name))

        ListaTxt_Infomativos.Add(UCase(Txt_Cupon.Name))
        ListaTxt_Infomativos.Add(UCase(Txt_Cupon1.Name))
        ListaTxt_Infomativos.Add(UCase(Txt_Cupon2.Name))

        ListaTxt_Infomativos.Add(UCase(Txt_PagoPtosFidelidad.Name))
        ListaTxt_Infomativos.Add(UCase(Txt_PagoPtosFidelidad1.Name))
        ListaTxt_Infomativos.Add(UCase(Txt_PagoPtosFidelidad2.Name))

        ListaTxt_Infomativos.Add(UCase(Txt_BeneficioCorporativo.Name))
        ListaTxt_Infomativos.Add(UCase(Txt_BeneficioCorporativo1.Name))
        ListaTxt_Infomativos.Add(UCase(Txt_BeneficioCorporativo2.Name))

        ListaTxt_Infomativos.Add(UCase(Txt_PagosEcommerce.Name))
        ListaTxt_Infomativos.Add(UCase(Txt_PagosEcommerce1.Name))
        ListaTxt_Infomativos.Add(UCase(Txt_PagosEcommerce2.Name))

        ListaTxt_Infomativos.Add(UCase(Txt_OtrasFormasPago.Name))
        ListaTxt_Infomativos.Add(UCase(Txt_OtrasFormasPago1.Name))
        ListaTxt_Infomativos.Add(UCase(Txt_OtrasFormasPago2.Name))


        ' la lista de ARQUEABLES

        ListaTxt_TeoricosArqueable.Add((UCase(Txt_Efectivo.Name))) ' EFECTIVO BS
        ' The countable list takes only base boxes, never the 1 or 2 variants. Here that is 14
        ' names, from cash in each currency through card, transfer, Merchant, Megasoft, PagoMovil,
        ' BioPago and Cashea.
        ListaTxt_TeoricosArqueable.Add((UCase(Txt_Dolares.Name)))
        ListaTxt_TeoricosArqueable.Add((UCase(Txt_Euros.Name)))
        ListaTxt_TeoricosArqueable.Add((UCase(Txt_Pesos.Name)))
        ListaTxt_TeoricosArqueable.Add((UCase(Txt_TarjDebito.Name)))
        ListaTxt_TeoricosArqueable.Add((UCase(Txt_TarjCredito.Name)))
        ListaTxt_TeoricosArqueable.Add((UCase(Txt_TarjetaUSD.Name)))
        ListaTxt_TeoricosArqueable.Add((UCase(Txt_Transferencia.Name)))
        ListaTxt_TeoricosArqueable.Add((UCase(Txt_TransferenciaUSD.Name)))

        ListaTxt_TeoricosArqueable.Add((UCase(Txt_Merchant.Name)))
        ListaTxt_TeoricosArqueable.Add((UCase(Txt_Megasoft.Name)))
        ListaTxt_TeoricosArqueable.Add((UCase(Txt_PagoMovil.Name)))

        ListaTxt_TeoricosArqueable.Add((UCase(Txt_BioPago.Name)))
        ListaTxt_TeoricosArqueable.Add((UCase(Txt_Cashea.Name)))

    End Sub

    ''' <summary>
    ''' Order matters. The structure from Ws.GetStructuraTablasCierre must replace DataArqueo before
    ''' any NewRow call, because NewRow takes its columns from that table's schema.
    ''' </summary>
    Private Sub LlenarData()
        ' The literal argument is passed as-is; the result carries at least a CIERRE table, which
        ' the lines below rely on.
        DataArqueo = Ws.GetStructuraTablasCierre("X0X0X0")

        ' Populate the first row
        Dim RowCIERRE As DataRow = DataArqueo.Tables("CIERRE").NewRow()
        ' Rate 1 leaves every amount unchanged, so this row stays in Bs. It is the only row dated
        ' with Date.Now and keeps the time of day. The other three use Date.Today, which is
        ' midnight.
        PopulateCierreRow(RowCIERRE, 1, Date.Now)
        DataArqueo.Tables("CIERRE").Rows.Add(RowCIERRE)

        ' Populate the second row with TasaCambioUSD
        Dim RowCIERRE2 As DataRow = DataArqueo.Tables("CIERRE").NewRow()
        ' Divides each amount by the USD rate. For example, Efectivo "3650" with TasaUsd 36.5 is
        ' stored as 100 in this row.
        PopulateCierreRow(RowCIERRE2, Globales.ConfigPOS.TasaCambio.TasaUsd, Date.Today)
        DataArqueo.Tables("CIERRE").Rows.Add(RowCIERRE2)

        ' Populate the third row with TasaCambioEuro
        Dim RowCIERRE3 As DataRow = DataArqueo.Tables("CIERRE").NewRow()
        PopulateCierreRow(RowCIERRE3, Globales.ConfigPOS.TasaCambio.TasaEuro, Date.Today)
        DataArqueo.Tables("CIERRE").Rows.Add(RowCIERRE3)

        ' Populate the fourth row with TasaCambioPesos, reusing some logic from RowCIERRE2
        Dim RowCIERRE4 As DataRow = DataArqueo.Tables("CIERRE").NewRow()
        ' Unlike the EUR and USD rows, the COP row is built by a different helper. It receives the
        ' already-filled USD row as its source along with TasaPesos.
        PopulateCierreRowFromDataRow(RowCIERRE4, RowCIERRE2, Globales.ConfigPOS.TasaCambio.TasaPesos, Date.Today)
        DataArqueo.Tables("CIERRE").Rows.Add(RowCIERRE4)

        ' Only rows already present in DENOMINACIONES are stamped. The loop adds none, and if the
        ' structure has no such table, nothing happens.
        If DataArqueo.Tables.Contains("DENOMINACIONES") Then
            For Each dr As DataRow In DataArqueo.Tables("DENOMINACIONES").Rows
                ' NroCierre gets the same CodApertura value written to CodApertura below, not the
                ' Lbl_NumCierre text that CIERRE rows use.
                dr("NroCierre") = CodApertura
                dr("NroTurno") = NroTurno
                dr("FechaCierre") = Date.Today
                dr("CodCaja") = CodCaja
                dr("CodApertura") = CodApertura
            Next
        End If
    End Sub

    ''' <summary>
    ''' Fills one CIERRE row from the form's boxes, with every money column expressed in the
    ''' currency whose rate is passed. The caller owns the row and decides when to add it to the
    ''' table.
    ''' </summary>
    Private Sub PopulateCierreRow(RowCIERRE As DataRow, TasaCambio As Decimal, Fecha As Date)
        ' Every numeric field goes through CDec, which parses text with the current culture and
        ' throws on an empty or non-numeric string, and is divided by TasaCambio (1 for the Bs row). One blank box stops the method midway and
        ' leaves the row half filled. Callers add the row only after this returns, so a failed row
        ' never reaches the CIERRE table.
        Dim conversor = Function(valor As Object) As Decimal
                            ' Decimal division by a TasaCambio of 0 raises DivideByZeroException,
                            ' so a zero rate fails even for the constant-zero columns.
                            Return CDec(valor) / TasaCambio
                        End Function
        ' Identifying and text columns below are copied unconverted, so they are identical in all
        ' four rows. Only conversor output differs between currencies.
        RowCIERRE("NroCierre") = Lbl_NumCierre.Text
        RowCIERRE("NroTurno") = NroTurno
        RowCIERRE("FechaCierre") = Fecha
        RowCIERRE("Facturas") = Txt_facturas.Text
        RowCIERRE("Notas") = Txt_nc.Text
        RowCIERRE("Comentario") = Txt_Comentarios.Text
        RowCIERRE("CodCaja") = CodCaja
        RowCIERRE("CodApertura") = CodApertura
        RowCIERRE("NCorteZ") = NroCierreX
        RowCIERRE("CodVendedorPOS") = CodigoVendedorPOS
        RowCIERRE("FacturasCredito") = Txt_TotalFactCredito.Text
        ' Every row stores the USD rate here, including the Bs, EUR and COP rows. The rate
        ' actually used for the division is not recorded in the row.
        RowCIERRE("TasaDeCambio") = Globales.ConfigPOS.TasaCambio.TasaUsd
        RowCIERRE("Efectivo") = conversor(Txt_Efectivo.Text)
        RowCIERRE("Efectivo1") = conversor(Txt_Efectivo1.Text)
        RowCIERRE("Efectivo2") = conversor(Txt_Efectivo2.Text)
        ' Columns with no box on the form are written as conversor(0). This gives an explicit 0
        ' for any non-zero rate instead of leaving them unset.
        RowCIERRE("Cheque") = conversor(0)
        RowCIERRE("Cheque1") = conversor(0)
        RowCIERRE("Cheque2") = conversor(0)
        RowCIERRE("Debito") = conversor(Txt_TarjDebito.Text)
        RowCIERRE("Debito1") = conversor(Txt_TarjDebito1.Text)
        RowCIERRE("Debito2") = conversor(Txt_TarjDebito2.Text)
        RowCIERRE("Credito") = conversor(Txt_TarjCredito.Text)
        RowCIERRE("Credito1") = conversor(Txt_TarjCredito1.Text)
        RowCIERRE("Credito2") = conversor(Txt_TarjCredito2.Text)
        RowCIERRE("TALim") = conversor(0)
        RowCIERRE("TALim1") = conversor(0)
        RowCIERRE("TALim2") = conversor(0)
        RowCIERRE("TiAlim") = conversor(0)
        RowCIERRE("TiAlim1") = conversor(0)
        RowCIERRE("TiAlim2") = conversor(0)
        RowCIERRE("Transferencia") = conversor(Txt_Transferencia.Text)
        RowCIERRE("Transferencia1") = conversor(Txt_Transferencia1.Text)
        RowCIERRE("Transferencia2") = conversor(Txt_Transferencia2.Text)
        RowCIERRE("Dolares") = conversor(Txt_Dolares.Text)
        RowCIERRE("Dolares1") = conversor(Txt_Dolares1.Text)
        RowCIERRE("Dolares2") = conversor(Txt_Dolares2.Text)
        RowCIERRE("TransferenciaUSD") = conversor(Txt_TransferenciaUSD.Text)
        RowCIERRE("TransferenciaUSD1") = conversor(Txt_TransferenciaUSD1.Text)
        RowCIERRE("TransferenciaUSD2") = conversor(Txt_TransferenciaUSD2.Text)
        RowCIERRE("TarjetaUSD") = conversor(Txt_TarjetaUSD.Text)
        RowCIERRE("TarjetaUSD1") = conversor(Txt_TarjetaUSD1.Text)
        RowCIERRE("TarjetaUSD2") = conversor(Txt_TarjetaUSD2.Text)
        RowCIERRE("Euros") = conversor(Txt_Euros.Text)
        RowCIERRE("Euros1") = conversor(Txt_Euros1.Text)
        RowCIERRE("Euros2") = conversor(Txt_Euros2.Text)
        RowCIERRE("TransferenciaEuros") = conversor(Txt_transEUROS.Text)
        RowCIERRE("TransferenciaEuros1") = conversor(Txt_transEUROS1.Text)
        RowCIERRE("TransferenciaEuros2") = conversor(Txt_transEUROS2.Text)
        RowCIERRE("TarjetaEuros") = conversor(0)
        RowCIERRE("TarjetaEuros1") = conversor(0)
        RowCIERRE("TarjetaEuros2") = conversor(0)
        RowCIERRE("Pesos") = conversor(Txt_Pesos.Text)
        RowCIERRE("Pesos1") = conversor(Txt_Pesos1.Text)
        RowCIERRE("Pesos2") = conversor(Txt_Pesos2.Text)
        RowCIERRE("TransferenciaPesos") = conversor(Txt_transPESOS.Text)
        RowCIERRE("TransferenciaPesos1") = conversor(Txt_transPESOS1.Text)
        RowCIERRE("TransferenciaPesos2") = conversor(Txt_transPESOS2.Text)
        RowCIERRE("TarjetaPesos") = conversor(0)
        RowCIERRE("TarjetaPesos1") = conversor(0)
        RowCIERRE("TarjetaPesos2") = conversor(0)
        ' The 1 and 2 variants of NC, Retenciones and FacturaCredito come from lowercase-named
        ' boxes (txt_nc1, txt_ret1, txt_fc1 and so on), not from Txt_* boxes.
        RowCIERRE("NC") = conversor(Txt_NotaCredito.Text)
        RowCIERRE("NC1") = conversor(txt_nc1.Text)
        RowCIERRE("NC2") = conversor(txt_nc2.Text)
        RowCIERRE("Egresos") = conversor(Txt_Egresos.Text)
        RowCIERRE("Egresos1") = conversor(Txt_Egresos1.Text)
        RowCIERRE("Egresos2") = conversor(Txt_Egresos2.Text)
        RowCIERRE("Retenciones") = conversor(Txt_Retenciones.Text)
        RowCIERRE("Retenciones1") = conversor(txt_ret1.Text)
        RowCIERRE("Retenciones2") = conversor(txt_ret2.Text)
        RowCIERRE("TotalPagoNotaCredito") = conversor(Txt_PagoNotaCred.Text)
        RowCIERRE("TotalPagoNotaCredito1") = conversor(Txt_PagoNotaCred1.Text)
        RowCIERRE("TotalPagoNotaCredito2") = conversor(Txt_PagoNotaCred2.Text)
        RowCIERRE("VueltoEfectivo") = conversor(Txt_VueltoEfectivo.Text)
        ' For every change-given (Vuelto) cash column, the 1 variant repeats the main box's value
        ' and the 2 variant is fixed at 0.
        RowCIERRE("VueltoEfectivo1") = conversor(Txt_VueltoEfectivo.Text)
        RowCIERRE("VueltoEfectivo2") = conversor(0)
        RowCIERRE("VueltoEfectivoUSD") = conversor(Txt_VueltoEfectivoUSD.Text)
        RowCIERRE("VueltoEfectivoUSD1") = conversor(Txt_VueltoEfectivoUSD.Text)
        RowCIERRE("VueltoEfectivoUSD2") = conversor(0)
        RowCIERRE("VueltoEfectivoEUR") = conversor(Txt_VueltoEfectivoEUR.Text)
        RowCIERRE("VueltoEfectivoEUR1") = conversor(Txt_VueltoEfectivoEUR.Text)
        RowCIERRE("VueltoEfectivoEUR2") = conversor(0)
        RowCIERRE("VueltoEfectivoCOP") = conversor(Txt_VueltoEfectivoCOP.Text)
        RowCIERRE("VueltoEfectivoCOP1") = conversor(Txt_VueltoEfectivoCOP.Text)
        RowCIERRE("VueltoEfectivoCOP2") = conversor(0)
        RowCIERRE("VueltoOFP") = conversor(0)
        RowCIERRE("vueltoOFP1") = conversor(0)
        RowCIERRE("VueltoOFP2") = conversor(0)
        RowCIERRE("Sobrante") = conversor(Txt_Sobrante.Text)
        ' Sobrante follows the same pattern: column 1 repeats Txt_Sobrante and column 2 is 0.
        RowCIERRE("Sobrante1") = conversor(Txt_Sobrante.Text)
        RowCIERRE("Sobrante2") = conversor(0)
        RowCIERRE("PaseaBoveda") = conversor(Txt_PaseBoveda.Text)
        RowCIERRE("PaseaBoveda1") = conversor(Txt_PaseBoveda1.Text)
        RowCIERRE("PaseaBoveda2") = conversor(Txt_PaseBoveda2.Text)
        ' IGTF and the single Vuelto columns below (PagoMovil, Merchant, Transferencia,
        ' TransferenciaOM) have only one column, with no 1 or 2 variants.
        RowCIERRE("IGTF") = conversor(Txt_IGTF.Text)
        RowCIERRE("TotalMerchant") = conversor(Txt_Merchant.Text)
        RowCIERRE("TotalMerchant1") = conversor(Txt_Merchant1.Text)
        RowCIERRE("TotalMerchant2") = conversor(Txt_Merchant2.Text)
        RowCIERRE("TotalMegaSoft") = conversor(Txt_Megasoft.Text)
        RowCIERRE("TotalMegaSoft1") = conversor(Txt_Megasoft1.Text)
        RowCIERRE("TotalMegaSoft2") = conversor(Txt_Megasoft2.Text)
        RowCIERRE("TotalPagoMovil") = conversor(Txt_PagoMovil.Text)
        RowCIERRE("TotalPagoMovil1") = conversor(Txt_PagoMovil1.Text)
        RowCIERRE("TotalPagoMovil2") = conversor(Txt_PagoMovil2.Text)
        RowCIERRE("TotalAnticipos") = conversor(Txt_Anticipo.Text)
        RowCIERRE("TotalAnticipos1") = conversor(Txt_Anticipo1.Text)
        RowCIERRE("TotalAnticipos2") = conversor(Txt_Anticipo2.Text)
        RowCIERRE("VueltoPagoMovil") = conversor(Txt_VueltoPagoMovil.Text)
        RowCIERRE("VueltoMerchant") = conversor(Txt_VueltoMerchant.Text)
        RowCIERRE("VueltoTransferencia") = conversor(Txt_VueltoTransferencia.Text)
        RowCIERRE("VueltoTransferenciaOM") = conversor(Txt_VueltoTransferenciaOM.Text)
        ' The opening float from Txt_MontoApertura is converted like any other amount, so the USD
        ' row holds it in dollars.
        RowCIERRE("FondoDeCaja") = conversor(Txt_MontoApertura.Text)
        RowCIERRE("TotalFacturaCredito") = conversor(Txt_FactCredito.Text)
        RowCIERRE("TotalFacturaCredito1") = conversor(txt_fc1.Text)
        RowCIERRE("TotalFacturaCredito2") = conversor(txt_fc2.Text)
        RowCIERRE("TotalReintegros") = conversor(Txt_Reintegros.Text)
        RowCIERRE("TotalReintegros") = conversor(Txt_Reintegros.Text)
        RowCIERRE("TotalReintegros1") = conversor(Txt_Reintegros1.Text)
        RowCIERRE("TotalReintegros2") = conversor(Txt_Reintegros2.Text)

        ' Only one column is written for TotalFacturaContado; there are no 1 or 2 variants.
        RowCIERRE("TotalFacturaContado") = conversor(Txt_CobradoFacturasContado.Text)
        RowCIERRE("TotalCashea") = conversor(Txt_Cashea.Text)
        RowCIERRE("TotalCashea1") = conversor(Txt_Cashea1.Text)
        RowCIERRE("TotalCashea2") = conversor(Txt_Cashea2.Text)
        RowCIERRE("TotalGiftCard") = conversor(Txt_GiftCard.Text)
        RowCIERRE("TotalGiftCard1") = conversor(Txt_GiftCard1.Text)
        RowCIERRE("TotalGiftCard2") = conversor(Txt_GiftCard2.Text)
        RowCIERRE("OtrasRetenciones") = conversor(Txt_OtrasRetenciones.Text)
        RowCIERRE("OtrasRetenciones1") = conversor(Txt_OtrasRetenciones1.Text)
        RowCIERRE("OtrasRetenciones2") = conversor(Txt_OtrasRetenciones2.Text)
        RowCIERRE("TotalWallet") = conversor(Txt_Wallet.Text)
        RowCIERRE("TotalWallet1") = conversor(Txt_Wallet1.Text)
        RowCIERRE("TotalWallet2") = conversor(Txt_Wallet2.Text)
        RowCIERRE("TotalCupon") = conversor(Txt_Cupon.Text)
        RowCIERRE("TotalCupon1") = conversor(Txt_Cupon1.Text)
        RowCIERRE("TotalCupon2") = conversor(Txt_Cupon2.Text)
        RowCIERRE("TotalPagoPtosFidelidad") = conversor(Txt_PagoPtosFidelidad.Text)
        RowCIERRE("TotalPagoPtosFidelidad1") = conversor(Txt_PagoPtosFidelidad1.Text)
        RowCIERRE("TotalPagoPtosFidelidad2") = conversor(Txt_PagoPtosFidelidad2.Text)
        RowCIERRE("TotalBeneficioCorp") = conversor(Txt_BeneficioCorporativo.Text)
        RowCIERRE("TotalBeneficioCorp1") = conversor(Txt_BeneficioCorporativo1.Text)
        RowCIERRE("TotalBeneficioCorp2") = conversor(Txt_BeneficioCorporativo2.Text)

        RowCIERRE("TotalPagoEcommerce") = conversor(Txt_PagosEcommerce.Text)
        RowCIERRE("TotalPagoEcommerce1") = conversor(Txt_PagosEcommerce1.Text)
        RowCIERRE("TotalPagoEcommerce2") = conversor(Txt_PagosEcommerce2.Text)
        RowCIERRE("TotalOtrasFormasPago") = conversor(Txt_OtrasFormasPago.Text)
        RowCIERRE("TotalOtrasFormasPago1") = conversor(Txt_OtrasFormasPago1.Text)
        RowCIERRE("TotalOtrasFormasPago2") = conversor(Txt_OtrasFormasPago2.Text)
        RowCIERRE("TotalBioPago") = conversor(Txt_BioPago.Text)
        RowCIERRE("TotalBioPago1") = conversor(Txt_BioPago1.Text)
        RowCIERRE("TotalBioPago2") = conversor(Txt_BioPago2.Text)
        ' Donaciones is a single column with no 1 or 2 variants.
        RowCIERRE("Donaciones") = conversor(Txt_Donaciones.Text)
        ' The three subtotal columns map to differently named boxes: Txt_SubTotalArqueoT for the
        ' main total, then Txt_SubTotalArqueo1 and Txt_SubTotalArqueo2.
        RowCIERRE("Total") = conversor(Txt_SubTotalArqueoT.Text)
        RowCIERRE("Total1") = conversor(Txt_SubTotalArqueo1.Text)
        RowCIERRE("Total2") = conversor(Txt_SubTotalArqueo2.Text)
        ' This is the last assignment. Only once it completes is the row fully populated and ready
        ' for the caller to add to CIERRE.
        RowCIERRE("TotalCierre") = conversor(Txt_cierre.Text)

    End Sub

End Class
