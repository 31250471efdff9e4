' Rearranges the cash-count form at run time from flags read on ConfigPOS and ConfigEmpresa, then
' fits Panel1 and the window to whatever stays visible. DarFormatoPantalla hides the pesos,
' Anticipo and IGTF rows that the flags turn off. It pushes their boxes sideways and shifts the
' rows beneath them up in 25-pixel steps so no gap remains. It then sizes Panel1 from the visible
' TextBoxes, fixes the form height from the panel on tall screens, and stacks the subtotal, total
' and closing rows under the panel's new bottom. Every move is relative to a control's current
' Left and Top, so the layout assumes the designer positions and a single call per form instance.
Partial Public Class Frm_ArqueoCaja_X
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Works in three stages whose order matters: flag-driven hiding and vertical shifting, then
    ''' panel sizing from the visible TextBoxes, then placing the totals relative to Panel1.Bottom,
    ''' which only has its final value after the resize. Rows are 25 pixels apart, so a shift of 25
    ''' closes one removed row and 50 closes two. The three amount columns (names with no suffix,
    ''' suffix 1 and suffix 2) always receive the same vertical offsets, so a row stays aligned
    ''' across columns; only their sideways offsets for removed boxes differ.
    ''' </summary>
    Private Sub DarFormatoPantalla()

        ' Only the primary monitor's height is read; it chooses between the two panel-sizing rules
        ' and decides whether the form height is locked further down.
        Dim screen = System.Windows.Forms.Screen.PrimaryScreen

        ' Relabels the credit-note payment row when ManejaSaldoAfavor is on; this is separate from
        ' the layout branches below, which test the same flag again.
        If ConfigPOS.Modulos.ManejaSaldoAfavor Then
            Lbl_PagoNC.Text = "Pago con Anticipo"
        End If

        ' Branch for configurations without the pesos row: because that row disappears, every row
        ' below it rises 25 pixels, or 50 when the Anticipo row is removed too. The Else branch
        ' keeps the pesos row and only closes the gaps left by Anticipo and IGTF.
        If ConfigPOS.Interfaces.VisibleCOP = False Then
            Lbl_Pesos.Visible = False
            Txt_Pesos.Visible = False
            Txt_Pesos1.Visible = False
            Txt_Pesos2.Visible = False
            lnk_Pesos.Visible = False
            Txt_Pesos.Enabled = False
            Txt_Pesos1.Enabled = False
            Txt_Pesos2.Enabled = False
            lnk_Pesos.Enabled = False
            Lbl_VueltoPesos.Visible = False
            Lnk_VueltoEfectivoCOP.Visible = False
            Txt_VueltoEfectivoCOP.Visible = False
            'ESTO VA A MOVER TODO EL FORMULARIO MENOS EFECTIVOS, PESOS Y VUELTO PESOS

            '===========================================  Banca Nacional =============================================
            '==--> Banca Nacional x
            Txt_Efectivo.Location = New Point(Txt_Efectivo.Left, Txt_Efectivo.Top)
            Txt_Dolares.Location = New Point(Txt_Dolares.Left, Txt_Dolares.Top)
            Txt_Euros.Location = New Point(Txt_Euros.Left, Txt_Euros.Top)
            ' The pesos box is moved 2000 pixels right instead of up. Efectivo, dólares and euros
            ' above it keep their positions, and every row from tarjeta débito to nota de crédito
            ' rises one row into the freed space.
            Txt_Pesos.Location = New Point(Txt_Pesos.Left + 2000, Txt_Pesos.Top)
            Txt_TarjDebito.Location = New Point(Txt_TarjDebito.Left, Txt_TarjDebito.Top - 25)
            Txt_TarjCredito.Location = New Point(Txt_TarjCredito.Left, Txt_TarjCredito.Top - 25)
            Txt_TarjetaUSD.Location = New Point(Txt_TarjetaUSD.Left, Txt_TarjetaUSD.Top - 25)
            Txt_Transferencia.Location = New Point(Txt_Transferencia.Left, Txt_Transferencia.Top - 25)
            Txt_TransferenciaUSD.Location = New Point(Txt_TransferenciaUSD.Left, Txt_TransferenciaUSD.Top - 25)
            Txt_Merchant.Location = New Point(Txt_Merchant.Left, Txt_Merchant.Top - 25)
            Txt_Megasoft.Location = New Point(Txt_Megasoft.Left, Txt_Megasoft.Top - 25)
            Txt_PagoMovil.Location = New Point(Txt_PagoMovil.Left, Txt_PagoMovil.Top - 25)
            Txt_BioPago.Location = New Point(Txt_BioPago.Left, Txt_BioPago.Top - 25)
            Txt_Cashea.Location = New Point(Txt_Cashea.Left, Txt_Cashea.Top - 25)
            Txt_GiftCard.Location = New Point(Txt_GiftCard.Left, Txt_GiftCard.Top - 25)
            Txt_Wallet.Location = New Point(Txt_Wallet.Left, Txt_Wallet.Top - 25)
            Txt_Cupon.Location = New Point(Txt_Cupon.Left, Txt_Cupon.Top - 25)
            Txt_PagoPtosFidelidad.Location = New Point(Txt_PagoPtosFidelidad.Left, Txt_PagoPtosFidelidad.Top - 25)
            Txt_BeneficioCorporativo.Location = New Point(Txt_BeneficioCorporativo.Left, Txt_BeneficioCorporativo.Top - 25)
            Txt_PagosEcommerce.Location = New Point(Txt_PagosEcommerce.Left, Txt_PagosEcommerce.Top - 25)
            Txt_OtrasFormasPago.Location = New Point(Txt_OtrasFormasPago.Left, Txt_OtrasFormasPago.Top - 25)
            Txt_PagoNotaCred.Location = New Point(Txt_PagoNotaCred.Left, Txt_PagoNotaCred.Top - 25)

            ' With ManejaSaldoAfavor on, Anticipo stays and this block only closes the pesos gap,
            ' so everything rises 25. With it off, Anticipo is pushed aside and hidden further
            ' down, and Egresos, Reintegros and PaseBoveda rise 50, closing both the pesos row and
            ' the Anticipo row.
            If ConfigPOS.Modulos.ManejaSaldoAfavor Then
                '==--> Banca Nacional x
                Txt_Anticipo.Location = New Point(Txt_Anticipo.Left, Txt_Anticipo.Top - 25)
                Txt_Egresos.Location = New Point(Txt_Egresos.Left, Txt_Egresos.Top - 25)
                Txt_Reintegros.Location = New Point(Txt_Reintegros.Left, Txt_Reintegros.Top - 25)
                Txt_PaseBoveda.Location = New Point(Txt_PaseBoveda.Left, Txt_PaseBoveda.Top - 25)
            Else
                '==--> Banca Nacional x
                Txt_Anticipo.Location = New Point(Txt_Anticipo.Left + 2000, Txt_Anticipo.Top - 25)
                ' Worked offset: Egresos starting at Top 400 ends at 350, the position two rows
                ' higher, because both the pesos row and the Anticipo row above it are gone.
                Txt_Egresos.Location = New Point(Txt_Egresos.Left, Txt_Egresos.Top - 50)
                Txt_Reintegros.Location = New Point(Txt_Reintegros.Left, Txt_Reintegros.Top - 50)
                Txt_PaseBoveda.Location = New Point(Txt_PaseBoveda.Left, Txt_PaseBoveda.Top - 50)
            End If

            '===========================================  Credicard =============================================
            '==--> Credicard x
            Txt_Efectivo1.Location = New Point(Txt_Efectivo1.Left, Txt_Efectivo1.Top)
            Txt_Dolares1.Location = New Point(Txt_Dolares1.Left, Txt_Dolares1.Top)
            Txt_Euros1.Location = New Point(Txt_Euros1.Left, Txt_Euros1.Top)
            ' The second column repeats the first, except that its pesos box is pushed 1700 pixels
            ' right rather than 2000.
            Txt_Pesos1.Location = New Point(Txt_Pesos1.Left + 1700, Txt_Pesos1.Top)
            Txt_TarjDebito1.Location = New Point(Txt_TarjDebito1.Left, Txt_TarjDebito1.Top - 25)
            Txt_TarjCredito1.Location = New Point(Txt_TarjCredito1.Left, Txt_TarjCredito1.Top - 25)
            Txt_TarjetaUSD1.Location = New Point(Txt_TarjetaUSD1.Left, Txt_TarjetaUSD1.Top - 25)
            Txt_Transferencia1.Location = New Point(Txt_Transferencia1.Left, Txt_Transferencia1.Top - 25)
            Txt_TransferenciaUSD1.Location = New Point(Txt_TransferenciaUSD1.Left, Txt_TransferenciaUSD1.Top - 25)
            Txt_Merchant1.Location = New Point(Txt_Merchant1.Left, Txt_Merchant1.Top - 25)
            Txt_Megasoft1.Location = New Point(Txt_Megasoft1.Left, Txt_Megasoft1.Top - 25)
            Txt_PagoMovil1.Location = New Point(Txt_PagoMovil1.Left, Txt_PagoMovil1.Top - 25)
            Txt_BioPago1.Location = New Point(Txt_BioPago1.Left, Txt_BioPago1.Top - 25)
            Txt_Cashea1.Location = New Point(Txt_Cashea1.Left, Txt_Cashea1.Top - 25)
            Txt_GiftCard1.Location = New Point(Txt_GiftCard1.Left, Txt_GiftCard1.Top - 25)
            Txt_Wallet1.Location = New Point(Txt_Wallet1.Left, Txt_Wallet1.Top - 25)
            Txt_Cupon1.Location = New Point(Txt_Cupon1.Left, Txt_Cupon1.Top - 25)
            Txt_PagoPtosFidelidad1.Location = New Point(Txt_PagoPtosFidelidad1.Left, Txt_PagoPtosFidelidad1.Top - 25)
            Txt_BeneficioCorporativo1.Location = New Point(Txt_BeneficioCorporativo1.Left, Txt_BeneficioCorporativo1.Top - 25)
            Txt_PagosEcommerce1.Location = New Point(Txt_PagosEcommerce1.Left, Txt_PagosEcommerce1.Top - 25)
            Txt_OtrasFormasPago1.Location = New Point(Txt_OtrasFormasPago1.Left, Txt_OtrasFormasPago1.Top - 25)
            Txt_PagoNotaCred1.Location = New Point(Txt_PagoNotaCred1.Left, Txt_PagoNotaCred1.Top - 25)
            ' The second column follows the same Anticipo rule as the first: everything rises 25
            ' with ManejaSaldoAfavor; otherwise Anticipo1 goes 2000 pixels right and the three
            ' rows after it rise 50.
            If ConfigPOS.Modulos.ManejaSaldoAfavor Then
                '==--> Credicard x
                Txt_Anticipo1.Location = New Point(Txt_Anticipo1.Left, Txt_Anticipo1.Top - 25)
                Txt_Egresos1.Location = New Point(Txt_Egresos1.Left, Txt_Egresos1.Top - 25)
                Txt_Reintegros1.Location = New Point(Txt_Reintegros1.Left, Txt_Reintegros1.Top - 25)
                Txt_PaseBoveda1.Location = New Point(Txt_PaseBoveda1.Left, Txt_PaseBoveda1.Top - 25)
            Else
                '==--> Credicard x
                Txt_Anticipo1.Location = New Point(Txt_Anticipo1.Left + 2000, Txt_Anticipo1.Top - 25)
                Txt_Egresos1.Location = New Point(Txt_Egresos1.Left, Txt_Egresos1.Top - 50)
                Txt_Reintegros1.Location = New Point(Txt_Reintegros1.Left, Txt_Reintegros1.Top - 50)
                Txt_PaseBoveda1.Location = New Point(Txt_PaseBoveda1.Left, Txt_PaseBoveda1.Top - 50)
            End If
            '===========================================  Banesco =============================================
            '==--> BANESCO
            Txt_Efectivo2.Location = New Point(Txt_Efectivo2.Left, Txt_Efectivo2.Top)
            Txt_Dolares2.Location = New Point(Txt_Dolares2.Left, Txt_Dolares2.Top)
            Txt_Euros2.Location = New Point(Txt_Euros2.Left, Txt_Euros2.Top)
            ' Third column: the pesos box goes 1500 pixels right, and the rows from débito down
            ' rise 25, exactly as in the other two columns, so rows stay level across all three.
            Txt_Pesos2.Location = New Point(Txt_Pesos2.Left + 1500, Txt_Pesos2.Top)
            Txt_TarjDebito2.Location = New Point(Txt_TarjDebito2.Left, Txt_TarjDebito2.Top - 25)
            Txt_TarjCredito2.Location = New Point(Txt_TarjCredito2.Left, Txt_TarjCredito2.Top - 25)
            Txt_TarjetaUSD2.Location = New Point(Txt_TarjetaUSD2.Left, Txt_TarjetaUSD2.Top - 25)
            Txt_Transferencia2.Location = New Point(Txt_Transferencia2.Left, Txt_Transferencia2.Top - 25)
            Txt_TransferenciaUSD2.Location = New Point(Txt_TransferenciaUSD2.Left, Txt_TransferenciaUSD2.Top - 25)
            Txt_Merchant2.Location = New Point(Txt_Merchant2.Left, Txt_Merchant2.Top - 25)
            Txt_Megasoft2.Location = New Point(Txt_Megasoft2.Left, Txt_Megasoft2.Top - 25)
            Txt_PagoMovil2.Location = New Point(Txt_PagoMovil2.Left, Txt_PagoMovil2.Top - 25)
            Txt_BioPago2.Location = New Point(Txt_BioPago2.Left, Txt_BioPago2.Top - 25)
            Txt_Cashea2.Location = New Point(Txt_Cashea2.Left, Txt_Cashea2.Top - 25)
            Txt_GiftCard2.Location = New Point(Txt_GiftCard2.Left, Txt_GiftCard2.Top - 25)
            Txt_Wallet2.Location = New Point(Txt_Wallet2.Left, Txt_Wallet2.Top - 25)
            Txt_Cupon2.Location = New Point(Txt_Cupon2.Left, Txt_Cupon2.Top - 25)
            Txt_PagoPtosFidelidad2.Location = New Point(Txt_PagoPtosFidelidad2.Left, Txt_PagoPtosFidelidad2.Top - 25)
            Txt_BeneficioCorporativo2.Location = New Point(Txt_BeneficioCorporativo2.Left, Txt_BeneficioCorporativo2.Top - 25)
            Txt_PagosEcommerce2.Location = New Point(Txt_PagosEcommerce2.Left, Txt_PagosEcommerce2.Top - 25)
            Txt_OtrasFormasPago2.Location = New Point(Txt_OtrasFormasPago2.Left, Txt_OtrasFormasPago2.Top - 25)
            Txt_PagoNotaCred2.Location = New Point(Txt_PagoNotaCred2.Left, Txt_PagoNotaCred2.Top - 25)
            ' Third-column copy of the Anticipo rule; the offsets must stay identical to the first
            ' two columns or the rows drift apart horizontally.
            If ConfigPOS.Modulos.ManejaSaldoAfavor Then
                '==--> Banesco
                Txt_Anticipo2.Location = New Point(Txt_Anticipo2.Left, Txt_Anticipo2.Top - 25)
                Txt_Egresos2.Location = New Point(Txt_Egresos2.Left, Txt_Egresos2.Top - 25)
                Txt_Reintegros2.Location = New Point(Txt_Reintegros2.Left, Txt_Reintegros2.Top - 25)
                Txt_PaseBoveda2.Location = New Point(Txt_PaseBoveda2.Left, Txt_PaseBoveda2.Top - 25)
            Else

                '==--> Banesco
                Txt_Anticipo2.Location = New Point(Txt_Anticipo2.Left + 2000, Txt_Anticipo2.Top - 25)
                Txt_Egresos2.Location = New Point(Txt_Egresos2.Left, Txt_Egresos2.Top - 50)
                Txt_Reintegros2.Location = New Point(Txt_Reintegros2.Left, Txt_Reintegros2.Top - 50)
                Txt_PaseBoveda2.Location = New Point(Txt_PaseBoveda2.Left, Txt_PaseBoveda2.Top - 50)
            End If

            '===========================================  CUADRE =============================================
            Txt_VueltoEfectivo.Location = New Point(Txt_VueltoEfectivo.Left, Txt_VueltoEfectivo.Top)
            Txt_VueltoEfectivoUSD.Location = New Point(Txt_VueltoEfectivoUSD.Left, Txt_VueltoEfectivoUSD.Top)
            Txt_VueltoEfectivoEUR.Location = New Point(Txt_VueltoEfectivoEUR.Left, Txt_VueltoEfectivoEUR.Top)
            ' The pesos change box, already hidden at the top of this branch, goes 1500 pixels
            ' right like the third column's pesos box, while the other change boxes keep their row
            ' or rise one.
            Txt_VueltoEfectivoCOP.Location = New Point(Txt_VueltoEfectivoCOP.Left + 1500, Txt_VueltoEfectivoCOP.Top)

            ' Change, surplus and donation boxes below the removed pesos change row each rise one
            ' row.
            Txt_VueltoPagoMovil.Location = New Point(Txt_VueltoPagoMovil.Left, Txt_VueltoPagoMovil.Top - 25)
            Txt_VueltoMerchant.Location = New Point(Txt_VueltoMerchant.Left, Txt_VueltoMerchant.Top - 25)
            Txt_VueltoTransferencia.Location = New Point(Txt_VueltoTransferencia.Left, Txt_VueltoTransferencia.Top - 25)
            Txt_VueltoTransferenciaOM.Location = New Point(Txt_VueltoTransferenciaOM.Left, Txt_VueltoTransferenciaOM.Top - 25)
            Txt_Sobrante.Location = New Point(Txt_Sobrante.Left, Txt_Sobrante.Top - 25)
            Txt_Donaciones.Location = New Point(Txt_Donaciones.Left, Txt_Donaciones.Top - 25)

            '------------ NOMBRE DE LAS MONEDAS --------------
            Lbl_Efectivo.Location = New Point(Lbl_Efectivo.Left, Lbl_Efectivo.Top)
            Lbl_Dolares.Location = New Point(Lbl_Dolares.Left, Lbl_Dolares.Top)
            Lbl_Euros.Location = New Point(Lbl_Euros.Left, Lbl_Euros.Top)
            ' Labels take the same vertical offsets as their boxes, but the removed pesos label is
            ' pushed 5000 pixels right, farther than any text box.
            Lbl_Pesos.Location = New Point(Lbl_Pesos.Left + 5000, Lbl_Pesos.Top)
            Lbl_TarjDeb.Location = New Point(Lbl_TarjDeb.Left, Lbl_TarjDeb.Top - 25)
            Lbl_TarjCred.Location = New Point(Lbl_TarjCred.Left, Lbl_TarjCred.Top - 25)
            Lbl_TarjOM.Location = New Point(Lbl_TarjOM.Left, Lbl_TarjOM.Top - 25)
            Lbl_Transferencia.Location = New Point(Lbl_Transferencia.Left, Lbl_Transferencia.Top - 25)
            Lbl_TransferenciaOM.Location = New Point(Lbl_TransferenciaOM.Left, Lbl_TransferenciaOM.Top - 25)
            Lbl_PagoNC.Location = New Point(Lbl_PagoNC.Left, Lbl_PagoNC.Top - 25)
            Lbl_Merchant.Location = New Point(Lbl_Merchant.Left, Lbl_Merchant.Top - 25)
            Lbl_TransferanciaMerchant.Location = New Point(Lbl_TransferanciaMerchant.Left, Lbl_TransferanciaMerchant.Top - 25)
            Lbl_PagoMovil.Location = New Point(Lbl_PagoMovil.Left, Lbl_PagoMovil.Top - 25)
            Lbl_BioPago.Location = New Point(Lbl_BioPago.Left, Lbl_BioPago.Top - 25)
            Lbl_Cashea.Location = New Point(Lbl_Cashea.Left, Lbl_Cashea.Top - 25)
            Lbl_GiftCard.Location = New Point(Lbl_GiftCard.Left, Lbl_GiftCard.Top - 25)
            Lbl_Wallet.Location = New Point(Lbl_Wallet.Left, Lbl_Wallet.Top - 25)
            Lbl_Cupon.Location = New Point(Lbl_Cupon.Left, Lbl_Cupon.Top - 25)
            Lbl_PagoPtosFidelidad.Location = New Point(Lbl_PagoPtosFidelidad.Left, Lbl_PagoPtosFidelidad.Top - 25)
            Lbl_BeneficioCorporativo.Location = New Point(Lbl_BeneficioCorporativo.Left, Lbl_BeneficioCorporativo.Top - 25)
            Lbl_PagosEcommerce.Location = New Point(Lbl_PagosEcommerce.Left, Lbl_PagosEcommerce.Top - 25)
            Lbl_OtrasFormasPago.Location = New Point(Lbl_OtrasFormasPago.Left, Lbl_OtrasFormasPago.Top - 25)
            ' Without ManejaSaldoAfavor, the Anticipos label goes 5000 pixels right and 50 up, and
            ' Egresos, Reintegros and PaseABoveda rise 50, level with their boxes moved above;
            ' with it, all four rise 25.
            If ConfigPOS.Modulos.ManejaSaldoAfavor Then
                '---> Cuadre
                Lbl_Anticipos.Location = New Point(Lbl_Anticipos.Left, Lbl_Anticipos.Top - 25)
                Lbl_Egresos.Location = New Point(Lbl_Egresos.Left, Lbl_Egresos.Top - 25)
                Lbl_Reintegros.Location = New Point(Lbl_Reintegros.Left, Lbl_Reintegros.Top - 25)
                Lbl_PaseABoveda.Location = New Point(Lbl_PaseABoveda.Left, Lbl_PaseABoveda.Top - 25)
            Else
                '---> Cuadre
                Lbl_Anticipos.Location = New Point(Lbl_Anticipos.Left + 5000, Lbl_Anticipos.Top - 50)
                Lbl_Egresos.Location = New Point(Lbl_Egresos.Left, Lbl_Egresos.Top - 50)
                Lbl_Reintegros.Location = New Point(Lbl_Reintegros.Left, Lbl_Reintegros.Top - 50)
                Lbl_PaseABoveda.Location = New Point(Lbl_PaseABoveda.Left, Lbl_PaseABoveda.Top - 50)
            End If

            ' Change-row labels rise 25 whatever ManejaSaldoAfavor is, matching the change boxes
            ' moved in the CUADRE block.
            Lbl_VueltoTransf.Location = New Point(Lbl_VueltoTransf.Left, Lbl_VueltoTransf.Top - 25)
            Lbl_VueltoTransfOM.Location = New Point(Lbl_VueltoTransfOM.Left, Lbl_VueltoTransfOM.Top - 25)
            Lbl_VueltoPagoMovil.Location = New Point(Lbl_VueltoPagoMovil.Left, Lbl_VueltoPagoMovil.Top - 25)
            Lbl_VueltoMerchant.Location = New Point(Lbl_VueltoMerchant.Left, Lbl_VueltoMerchant.Top - 25)

            ' Surplus and donation labels follow their boxes up one row.
            Lbl_Sobrantes.Location = New Point(Lbl_Sobrantes.Left, Lbl_Sobrantes.Top - 25)
            Lbl_Donaciones.Location = New Point(Lbl_Donaciones.Left, Lbl_Donaciones.Top - 25)

            '-------   NOMBRE DE LINKS ---------

            lnk_efectivo.Location = New Point(lnk_efectivo.Left, lnk_efectivo.Top)
            lnk_Dolares.Location = New Point(lnk_Dolares.Left, lnk_Dolares.Top)
            lnk_Euro.Location = New Point(lnk_Euro.Left, lnk_Euro.Top)
            ' Links mirror the labels: lnk_Pesos goes 5000 pixels right while each payment link
            ' rises 25, keeping every link on the row of its label and boxes.
            lnk_Pesos.Location = New Point(lnk_Pesos.Left + 5000, lnk_Pesos.Top)

            lnk_tdeb.Location = New Point(lnk_tdeb.Left, lnk_tdeb.Top - 25)
            lnk_tcred.Location = New Point(lnk_tcred.Left, lnk_tcred.Top - 25)
            lnk_tarjUSD.Location = New Point(lnk_tarjUSD.Left, lnk_tarjUSD.Top - 25)
            lnl_transf.Location = New Point(lnl_transf.Left, lnl_transf.Top - 25)
            lnk_transUSD.Location = New Point(lnk_transUSD.Left, lnk_transUSD.Top - 25)
            lnk_merchant.Location = New Point(lnk_merchant.Left, lnk_merchant.Top - 25)
            lnk_megaSoft.Location = New Point(lnk_megaSoft.Left, lnk_megaSoft.Top - 25)
            lnk_pagoMovil.Location = New Point(lnk_pagoMovil.Left, lnk_pagoMovil.Top - 25)
            Lnk_BioPago.Location = New Point(Lnk_BioPago.Left, Lnk_BioPago.Top - 25)
            Lnk_Cashea.Location = New Point(Lnk_Cashea.Left, Lnk_Cashea.Top - 25)
            Lnk_GiftCard.Location = New Point(Lnk_GiftCard.Left, Lnk_GiftCard.Top - 25)
            Lnk_Wallet.Location = New Point(Lnk_Wallet.Left, Lnk_Wallet.Top - 25)
            Lnk_Cupon.Location = New Point(Lnk_Cupon.Left, Lnk_Cupon.Top - 25)
            Lnk_PagoPtosFidelidad.Location = New Point(Lnk_PagoPtosFidelidad.Left, Lnk_PagoPtosFidelidad.Top - 25)
            Lnk_BeneficioCorporativo.Location = New Point(Lnk_BeneficioCorporativo.Left, Lnk_BeneficioCorporativo.Top - 25)
            Lnk_PagosEcommerce.Location = New Point(Lnk_PagosEcommerce.Left, Lnk_PagosEcommerce.Top - 25)
            Lnk_OtrasFormasPago.Location = New Point(Lnk_OtrasFormasPago.Left, Lnk_OtrasFormasPago.Top - 25)
            lnk_pcnc.Location = New Point(lnk_pcnc.Left, lnk_pcnc.Top - 25)

            ' Link offsets for the Anticipo block match the text boxes rather than the labels
            ' (Lnk_Anticipo goes 2000 pixels right when ManejaSaldoAfavor is off), and the three
            ' following links rise 50 to stay on their rows.
            If ConfigPOS.Modulos.ManejaSaldoAfavor Then
                Lnk_Anticipo.Location = New Point(Lnk_Anticipo.Left, Lnk_Anticipo.Top - 25)
                lnk_egresos.Location = New Point(lnk_egresos.Left, lnk_egresos.Top - 25)
                Lnk_Reintegros.Location = New Point(Lnk_Reintegros.Left, Lnk_Reintegros.Top - 25)
                Lnk_PaseaBoveda.Location = New Point(Lnk_PaseaBoveda.Left, Lnk_PaseaBoveda.Top - 25)
            Else
                Lnk_Anticipo.Location = New Point(Lnk_Anticipo.Left + 2000, Lnk_Anticipo.Top - 25)
                lnk_egresos.Location = New Point(lnk_egresos.Left, lnk_egresos.Top - 50)
                Lnk_Reintegros.Location = New Point(Lnk_Reintegros.Left, Lnk_Reintegros.Top - 50)
                Lnk_PaseaBoveda.Location = New Point(Lnk_PaseaBoveda.Left, Lnk_PaseaBoveda.Top - 50)
            End If

            ' Change, surplus and donation links rise one row, like their labels.
            Lnk_VueltoMerchant.Location = New Point(Lnk_VueltoMerchant.Left, Lnk_VueltoMerchant.Top - 25)
            Lnk_VueltoPagoM.Location = New Point(Lnk_VueltoPagoM.Left, Lnk_VueltoPagoM.Top - 25)
            Lnk_VueltoTranf.Location = New Point(Lnk_VueltoTranf.Left, Lnk_VueltoTranf.Top - 25)
            Lnk_VueltoTransfOM.Location = New Point(Lnk_VueltoTransfOM.Left, Lnk_VueltoTransfOM.Top - 25)
            Lnk_Sobrante.Location = New Point(Lnk_Sobrante.Left, Lnk_Sobrante.Top - 25)
            Lnk_Donaciones.Location = New Point(Lnk_Donaciones.Left, Lnk_Donaciones.Top - 25)


            ' The Anticipo controls are hidden only here, after all positioning; when
            ' ManejaSaldoAfavor is on they stay visible at their raised position.
            If Not ConfigPOS.Modulos.ManejaSaldoAfavor Then
                Txt_Anticipo.Visible = False
                Txt_Anticipo1.Visible = False
                Txt_Anticipo2.Visible = False
                Lbl_Anticipos.Visible = False
                Lnk_Anticipo.Visible = False
            End If

            ' IGTF handling when the pesos row is absent has three cases. IGTF off: its boxes go
            ' sideways (2000, 1700 and 1500 per column, as for pesos), its label and link rise 50,
            ' and OtrasRetenciones rises into the freed rows. IGTF on with ManejaSaldoAfavor: IGTF
            ' and OtrasRetenciones rise 25 for the pesos row. IGTF on without it: both rise 50,
            ' for the pesos and Anticipo rows.
            If ConfigEmpresa.IGTF = False Then
                Lbl_IGTF.Visible = False
                Txt_IGTF.Visible = False
                Txt_IGTF1.Visible = False
                Txt_IGTF2.Visible = False
                Lnk_IGTF.Visible = False
                Txt_IGTF.Enabled = False
                Txt_IGTF1.Enabled = False
                Txt_IGTF2.Enabled = False
                Lnk_IGTF.Enabled = False
                Txt_IGTF.Location = New Point(Txt_IGTF.Left + 2000, Txt_IGTF.Top)
                Txt_IGTF1.Location = New Point(Txt_IGTF1.Left + 1700, Txt_IGTF1.Top)
                Txt_IGTF2.Location = New Point(Txt_IGTF2.Left + 1500, Txt_IGTF2.Top)
                ' The hidden IGTF label and link rise a fixed 50, while OtrasRetenciones below
                ' uses an If expression on ManejaSaldoAfavor.
                Lbl_IGTF.Location = New Point(Lbl_IGTF.Left, Lbl_IGTF.Top - 50)
                Lnk_IGTF.Location = New Point(Lnk_IGTF.Left, Lnk_IGTF.Top - 50)
                ' Worked offset: the removed pesos row (25) plus the removed IGTF row (25) give 50
                ' when Anticipo is kept; with Anticipo also removed, a third row adds 25 for 75,
                ' so OtrasRetenciones lands directly under the last visible row.
                Txt_OtrasRetenciones.Location = New Point(Txt_OtrasRetenciones.Left, Txt_OtrasRetenciones.Top - If(ConfigPOS.Modulos.ManejaSaldoAfavor, 50, 75))
                Txt_OtrasRetenciones1.Location = New Point(Txt_OtrasRetenciones1.Left, Txt_OtrasRetenciones1.Top - If(ConfigPOS.Modulos.ManejaSaldoAfavor, 50, 75))
                Txt_OtrasRetenciones2.Location = New Point(Txt_OtrasRetenciones2.Left, Txt_OtrasRetenciones2.Top - If(ConfigPOS.Modulos.ManejaSaldoAfavor, 50, 75))
                Lbl_OtrasRetenciones.Location = New Point(Lbl_OtrasRetenciones.Left, Lbl_OtrasRetenciones.Top - If(ConfigPOS.Modulos.ManejaSaldoAfavor, 50, 75))
                Lnk_OtrasRetenciones.Location = New Point(Lnk_OtrasRetenciones.Left, Lnk_OtrasRetenciones.Top - If(ConfigPOS.Modulos.ManejaSaldoAfavor, 50, 75))
            ElseIf ConfigPOS.Modulos.ManejaSaldoAfavor Then
                ' IGTF shown and Anticipo kept: only the pesos row is gone above these rows, so
                ' IGTF and OtrasRetenciones rise one row.
                Txt_IGTF.Location = New Point(Txt_IGTF.Left, Txt_IGTF.Top - 25)
                Txt_IGTF1.Location = New Point(Txt_IGTF1.Left, Txt_IGTF1.Top - 25)
                Txt_IGTF2.Location = New Point(Txt_IGTF2.Left, Txt_IGTF2.Top - 25)
                Lbl_IGTF.Location = New Point(Lbl_IGTF.Left, Lbl_IGTF.Top - 25)
                Lnk_IGTF.Location = New Point(Lnk_IGTF.Left, Lnk_IGTF.Top - 25)
                Txt_OtrasRetenciones.Location = New Point(Txt_OtrasRetenciones.Left, Txt_OtrasRetenciones.Top - 25)
                Txt_OtrasRetenciones1.Location = New Point(Txt_OtrasRetenciones1.Left, Txt_OtrasRetenciones1.Top - 25)
                Txt_OtrasRetenciones2.Location = New Point(Txt_OtrasRetenciones2.Left, Txt_OtrasRetenciones2.Top - 25)
                Lbl_OtrasRetenciones.Location = New Point(Lbl_OtrasRetenciones.Left, Lbl_OtrasRetenciones.Top - 25)
                Lnk_OtrasRetenciones.Location = New Point(Lnk_OtrasRetenciones.Left, Lnk_OtrasRetenciones.Top - 25)
            Else
                ' IGTF shown and Anticipo removed: two rows are gone above them, pesos and
                ' Anticipo, hence 50.
                Txt_IGTF.Location = New Point(Txt_IGTF.Left, Txt_IGTF.Top - 50)
                Txt_IGTF1.Location = New Point(Txt_IGTF1.Left, Txt_IGTF1.Top - 50)
                Txt_IGTF2.Location = New Point(Txt_IGTF2.Left, Txt_IGTF2.Top - 50)
                Lbl_IGTF.Location = New Point(Lbl_IGTF.Left, Lbl_IGTF.Top - 50)
                Lnk_IGTF.Location = New Point(Lnk_IGTF.Left, Lnk_IGTF.Top - 50)
                Txt_OtrasRetenciones.Location = New Point(Txt_OtrasRetenciones.Left, Txt_OtrasRetenciones.Top - 50)
                Txt_OtrasRetenciones1.Location = New Point(Txt_OtrasRetenciones1.Left, Txt_OtrasRetenciones1.Top - 50)
                Txt_OtrasRetenciones2.Location = New Point(Txt_OtrasRetenciones2.Left, Txt_OtrasRetenciones2.Top - 50)
                Lbl_OtrasRetenciones.Location = New Point(Lbl_OtrasRetenciones.Left, Lbl_OtrasRetenciones.Top - 50)
                Lnk_OtrasRetenciones.Location = New Point(Lnk_OtrasRetenciones.Left, Lnk_OtrasRetenciones.Top - 50)
            End If

        Else
            ' The pesos row stays, so only the Anticipo row can disappear. When ManejaSaldoAfavor
            ' is off, Anticipo is hidden and it and the three rows after it rise 25 in every
            ' column and in the label and link columns; when the flag is on, nothing in this block
            ' moves.
            If Not ConfigPOS.Modulos.ManejaSaldoAfavor Then           'ESTO VA A MOVER TODO EL FORMULARIO MENOS LOS EFECTIVOS

                Txt_Anticipo.Visible = False
                Txt_Anticipo1.Visible = False
                Txt_Anticipo2.Visible = False
                Lbl_Anticipos.Visible = False
                Lnk_Anticipo.Visible = False
                '==--> Banca Nacional x
                Txt_Anticipo.Location = New Point(Txt_Anticipo.Left, Txt_Anticipo.Top - 25)
                ' Anticipo is raised with the others rather than pushed sideways as in the
                ' no-pesos branch; being hidden, it is the three following rows that matter, and
                ' each lands one row higher.
                Txt_Egresos.Location = New Point(Txt_Egresos.Left, Txt_Egresos.Top - 25)
                Txt_Reintegros.Location = New Point(Txt_Reintegros.Left, Txt_Reintegros.Top - 25)
                Txt_PaseBoveda.Location = New Point(Txt_PaseBoveda.Left, Txt_PaseBoveda.Top - 25)
                '==--> Credicard x
                Txt_Anticipo1.Location = New Point(Txt_Anticipo1.Left, Txt_Anticipo1.Top - 25)
                Txt_Egresos1.Location = New Point(Txt_Egresos1.Left, Txt_Egresos1.Top - 25)
                Txt_Reintegros1.Location = New Point(Txt_Reintegros1.Left, Txt_Reintegros1.Top - 25)
                Txt_PaseBoveda1.Location = New Point(Txt_PaseBoveda1.Left, Txt_PaseBoveda1.Top - 25)
                '==--> Banesco
                Txt_Anticipo2.Location = New Point(Txt_Anticipo2.Left, Txt_Anticipo2.Top - 25)
                Txt_Egresos2.Location = New Point(Txt_Egresos2.Left, Txt_Egresos2.Top - 25)
                Txt_Reintegros2.Location = New Point(Txt_Reintegros2.Left, Txt_Reintegros2.Top - 25)
                Txt_PaseBoveda2.Location = New Point(Txt_PaseBoveda2.Left, Txt_PaseBoveda2.Top - 25)

                Lbl_Anticipos.Location = New Point(Lbl_Anticipos.Left, Lbl_Anticipos.Top - 25)
                Lbl_Egresos.Location = New Point(Lbl_Egresos.Left, Lbl_Egresos.Top - 25)
                Lbl_Reintegros.Location = New Point(Lbl_Reintegros.Left, Lbl_Reintegros.Top - 25)
                Lbl_PaseABoveda.Location = New Point(Lbl_PaseABoveda.Left, Lbl_PaseABoveda.Top - 25)

                Lnk_Anticipo.Location = New Point(Lnk_Anticipo.Left, Lnk_Anticipo.Top - 25)
                lnk_egresos.Location = New Point(lnk_egresos.Left, lnk_egresos.Top - 25)
                Lnk_Reintegros.Location = New Point(Lnk_Reintegros.Left, Lnk_Reintegros.Top - 25)
                Lnk_PaseaBoveda.Location = New Point(Lnk_PaseaBoveda.Left, Lnk_PaseaBoveda.Top - 25)
            End If
            ' Without IGTF, its boxes go sideways and the other-withholding row moves up into
            ' the freed rows.
            If ConfigEmpresa.IGTF = False Then
                ' The sideways offsets per column (2000, 1700, 1500) are the same as in the
                ' no-pesos branch; only the vertical steps are one row smaller because the pesos
                ' row is still present.
                Lbl_IGTF.Visible = False
                Txt_IGTF.Visible = False
                Txt_IGTF1.Visible = False
                Txt_IGTF2.Visible = False
                Lnk_IGTF.Visible = False
                Txt_IGTF.Enabled = False
                Txt_IGTF1.Enabled = False
                Txt_IGTF2.Enabled = False
                Lnk_IGTF.Enabled = False
                Txt_IGTF.Location = New Point(Txt_IGTF.Left + 2000, Txt_IGTF.Top)
                Txt_IGTF1.Location = New Point(Txt_IGTF1.Left + 1700, Txt_IGTF1.Top)
                Txt_IGTF2.Location = New Point(Txt_IGTF2.Left + 1500, Txt_IGTF2.Top)
                ' Here the IGTF label and link rise only 25. OtrasRetenciones rises 25 with
                ' ManejaSaldoAfavor (only the IGTF row gone) or 50 without it (the IGTF and
                ' Anticipo rows gone).
                Lbl_IGTF.Location = New Point(Lbl_IGTF.Left, Lbl_IGTF.Top - 25)
                Lnk_IGTF.Location = New Point(Lnk_IGTF.Left, Lnk_IGTF.Top - 25)
                Txt_OtrasRetenciones.Location = New Point(Txt_OtrasRetenciones.Left, Txt_OtrasRetenciones.Top - If(ConfigPOS.Modulos.ManejaSaldoAfavor, 25, 50))
                Txt_OtrasRetenciones1.Location = New Point(Txt_OtrasRetenciones1.Left, Txt_OtrasRetenciones1.Top - If(ConfigPOS.Modulos.ManejaSaldoAfavor, 25, 50))
                Txt_OtrasRetenciones2.Location = New Point(Txt_OtrasRetenciones2.Left, Txt_OtrasRetenciones2.Top - If(ConfigPOS.Modulos.ManejaSaldoAfavor, 25, 50))
                Lbl_OtrasRetenciones.Location = New Point(Lbl_OtrasRetenciones.Left, Lbl_OtrasRetenciones.Top - If(ConfigPOS.Modulos.ManejaSaldoAfavor, 25, 50))
                Lnk_OtrasRetenciones.Location = New Point(Lnk_OtrasRetenciones.Left, Lnk_OtrasRetenciones.Top - If(ConfigPOS.Modulos.ManejaSaldoAfavor, 25, 50))
            ElseIf Not ConfigPOS.Modulos.ManejaSaldoAfavor Then
                ' IGTF visible but Anticipo removed: IGTF and OtrasRetenciones each rise one row.
                ' With both IGTF and ManejaSaldoAfavor on, no branch runs and nothing moves.
                Txt_IGTF.Location = New Point(Txt_IGTF.Left, Txt_IGTF.Top - 25)
                Txt_IGTF1.Location = New Point(Txt_IGTF1.Left, Txt_IGTF1.Top - 25)
                Txt_IGTF2.Location = New Point(Txt_IGTF2.Left, Txt_IGTF2.Top - 25)
                Lbl_IGTF.Location = New Point(Lbl_IGTF.Left, Lbl_IGTF.Top - 25)
                Lnk_IGTF.Location = New Point(Lnk_IGTF.Left, Lnk_IGTF.Top - 25)
                Txt_OtrasRetenciones.Location = New Point(Txt_OtrasRetenciones.Left, Txt_OtrasRetenciones.Top - 25)
                Txt_OtrasRetenciones1.Location = New Point(Txt_OtrasRetenciones1.Left, Txt_OtrasRetenciones1.Top - 25)
                Txt_OtrasRetenciones2.Location = New Point(Txt_OtrasRetenciones2.Left, Txt_OtrasRetenciones2.Top - 25)
                Lbl_OtrasRetenciones.Location = New Point(Lbl_OtrasRetenciones.Left, Lbl_OtrasRetenciones.Top - 25)
                Lnk_OtrasRetenciones.Location = New Point(Lnk_OtrasRetenciones.Left, Lnk_OtrasRetenciones.Top - 25)
            End If
        End If

        '⚠Ajustamos el tamaño del panel haciendo un sumatoria de tamaño de los textbox visibles
        Dim cantCampTextbox As Integer = Panel1.Controls.OfType(Of TextBox).Where(Function(Txts) Txts.Visible = True).Select(Function(Txts) Txts.Name).Count / 3
        ' Both measures read only TextBoxes that are direct children of Panel1 and report Visible,
        ' which is true only while the box and its parents are shown, so the result depends on the
        ' form's visibility when this runs. The count is divided by 3; the / gives a Double that
        ' is rounded to Integer on assignment, ties to even: 60 boxes give 20, 61 give 20, 62 give
        ' 21. AlturaTexbox sums a third of each height and rounds once: 60 boxes 20 high give 400.
        Dim AlturaTexbox As Integer = Panel1.Controls.OfType(Of TextBox).Where(Function(Txts) Txts.Visible = True).Select(Function(Txts) Txts).Sum(Function(c) (c.Height / 3))

        ' On screens taller than 768 pixels, the panel takes the computed height whether larger or
        ' smaller, but only when the result is at most 514; above that it keeps its designed size.
        If screen.Bounds.Size.Height > 768 Then
            ' Worked case: AlturaTexbox 400 and cantCampTextbox 20 give 400 + 20 + 10 = 430, which
            ' is at most 514, so Panel1 becomes 430 high.
            If AlturaTexbox + cantCampTextbox + 10 <= 514 Then

                '⚠Ajustamos el tamaño del panel para que se muestren los controles en su interior
                Dim tamanoPnl As New Size With {.Width = Panel1.Bounds.Width, .Height = AlturaTexbox + cantCampTextbox + 10}
                Me.Panel1.Size = tamanoPnl
                ' MaximumSize is set to the same size, so the panel cannot later grow past the
                ' fitted height.
                Me.Panel1.MaximumSize = tamanoPnl
            End If

        Else
            ' On screens 768 pixels high or less, the panel is never enlarged; it is only reduced
            ' when the computed height is below its current height.
            If AlturaTexbox + cantCampTextbox + 10 < Panel1.Size.Height Then
                Dim tamnoPnl As New Size With {.Width = Panel1.Bounds.Width, .Height = AlturaTexbox + cantCampTextbox + 10}
                Me.Panel1.Size = tamnoPnl
                Me.Panel1.MaximumSize = tamnoPnl
            End If
        End If

        'ADAPTAMOS EL TAMAÑO DEL LABEL Y DEL FORM DEBIDO AL AJUSTE DEL PANEL
        '⚠Ajustamos el tamaño del formulario según el tamaño del panel
        If screen.Bounds.Size.Height > 768 Then
            ' The form height is locked to the panel height plus 326 by giving it equal minimum
            ' and maximum sizes; with the 430-pixel panel above, the form becomes 756 high. The
            ' width is kept, and on shorter screens the form size is left alone.
            Dim tmApnl As Size = Panel1.Size
            Me.MaximumSize = New Size(width:=Me.Width, height:=tmApnl.Height + 326)
            Me.MinimumSize = New Size(width:=Me.Width, height:=tmApnl.Height + 326)
            Me.Size = New Size(width:=Me.Width, height:=tmApnl.Height + 326)
        End If

        '************************************** ORDENAMIENTO LABELS
        Txt_SubTotalArqueoT.Location = New Point(Txt_SubTotalArqueoT.Left, Panel1.Bottom + 3)
        ' The totals stack is placed from Panel1.Bottom, so it has to follow the resize: subtotals
        ' sit 3 pixels under the panel, totals 2 under their subtotals, and Txt_cierre 2 under the
        ' theoretical total. With a panel bottom of 500, subtotals start at 503.
        Txt_SubTotalArqueo1.Location = New Point(Txt_SubTotalArqueo1.Left, Panel1.Bottom + 3)
        Txt_SubTotalArqueo2.Location = New Point(Txt_SubTotalArqueo2.Left, Panel1.Bottom + 3)

        Txt_TotalArqueoTeorico.Location = New Point(Txt_TotalArqueoTeorico.Left, Txt_SubTotalArqueoT.Bottom + 2)
        Txt_TotalArqueo1.Location = New Point(Txt_TotalArqueo1.Left, Txt_SubTotalArqueo1.Bottom + 2)
        Txt_TotalArqueo2.Location = New Point(Txt_TotalArqueo2.Left, Txt_SubTotalArqueo2.Bottom + 2)

        Txt_cierre.Location = New Point(Txt_cierre.Left, Txt_TotalArqueoTeorico.Bottom + 2)

        ' The label chain uses 8-pixel gaps where the boxes use 2, and each label takes its Top
        ' from the one above, so moving Lbl_SubTotal shifts Lbl_Total and Lbl_Cierre with it.
        Lbl_SubTotal.Location = New Point(Lbl_SubTotal.Left, Panel1.Bottom + 3)
        Lbl_Total.Location = New Point(Lbl_Total.Left, Lbl_SubTotal.Bottom + 8)
        Lbl_Cierre.Location = New Point(Lbl_Cierre.Left, Lbl_Total.Bottom + 8)

        ' Label1 and Label2 take Lbl_Cierre's Top, so they stay on the closing row wherever the
        ' panel size put it.
        Label1.Location = New Point(Label1.Left, Lbl_Cierre.Top)
        Label2.Location = New Point(Label2.Left, Lbl_Cierre.Top)

    End Sub

End Class
