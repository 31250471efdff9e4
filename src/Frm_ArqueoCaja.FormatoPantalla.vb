' Lays out the cash-count form from configuration: which payment rows show, where each row sits,
' and how tall the panel and window become. DarFormatoPantalla reads three flags from Globales:
' the advance-balance module (ManejaSaldoAfavor), peso visibility (VisibleCOP) and the IGTF tax
' flag. It hides rows that do not apply, slides the rows below them up in 25-pixel steps across
' the three value columns, the labels, the link labels and the change column, then sizes Panel1
' from the text boxes still visible. The subtotal, total and closing fields come last, stacked
' under the panel's new bottom edge, so they have to follow the resize. Every move is relative to
' each control's current Top and Left, so the layout assumes one call on the designer positions; a
' second call would shift everything again.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports InterconectadosLib
Imports NORVALOR_ComponentesVisuales.Utilidades
Imports Newtonsoft.Json
Imports BELRINIA.Globales
Imports NORVALOR_ComponentesVisuales

Partial Public Class Frm_ArqueoCaja
    Inherits System.Windows.Forms.Form

#Region "Variables Generales"

#Region "Metodos"

    ''' <summary>
    ''' Each row has a label, a link label and three text boxes (the suffix-less, 1 and 2 columns),
    ''' and a hidden row has to be handled in all of them. The row shift depends on how many rows
    ''' above are gone: 25 pixels per missing row. With pesos and the advance row both hidden, rows
    ''' under the advance row move 50. Controls that are hidden are pushed sideways rather than up,
    ''' so the row moving into their slot does not land on them.
    ''' </summary>
    Private Sub DarFormatoPantalla()

        ' Resolution checks below use the primary monitor's full bounds, taskbar included,
        ' whichever monitor the form is on.
        Dim pantallaprincipal = Screen.PrimaryScreen
        '*** Asignamos el formato de la pantalla 
        If Globales.ConfigPOS.Modulos.ManejaSaldoAfavor = True Then
            ' With the advance-balance module on, the credit-note payment label is retitled for
            ' advances; its text box and link keep their names.
            Me.Lbl_PagoNC.Text = "Pago con Anticipo"
        End If
        ' Pesos hidden: the peso row sits right under the euro row, so every row from debit card
        ' down moves up 25 to close its slot. The IGTF and advance rows may be missing too, which
        ' raises the shift to 50 or 75 further down.
        If Not Globales.ConfigPOS.Interfaces.VisibleCOP Then
            '*** Etiquetas
            Me.Lbl_Pesos.Visible = False
            '** Valores
            Me.Txt_Pesos.Visible = False
            Me.Txt_Pesos1.Visible = False
            Me.Txt_Pesos2.Visible = False
            Me.lnk_Pesos.Visible = False
            '**** Inhabilitamos los campos 
            Me.Txt_Pesos.Enabled = False
            Me.Txt_Pesos1.Enabled = False
            Me.Txt_Pesos2.Enabled = False
            Me.lnk_Pesos.Enabled = False
            ' Peso change fields are hidden too; of these three, only the change text box is moved
            ' later, 1500 to the right. The label and link stay where the designer put them.
            Me.Lbl_VueltoPesos.Visible = False
            Me.Lnk_VueltoEfectivoCOP.Visible = False
            Me.Txt_VueltoEfectivoCOP.Visible = False
            '** Movimos los controles de la primer lista
            Me.Txt_Efectivo.Location = New System.Drawing.Point(Me.Txt_Efectivo.Left, Me.Txt_Efectivo.Top)
            ' Cash, dollars and euros sit above the peso row, so their points are rebuilt from
            ' their own Left and Top and they keep their place.
            Me.Txt_Dolares.Location = New System.Drawing.Point(Me.Txt_Dolares.Left, Me.Txt_Dolares.Top)
            Me.Txt_Euros.Location = New System.Drawing.Point(Me.Txt_Euros.Left, Me.Txt_Euros.Top)
            ' The hidden peso box moves 2000 right instead of up, clearing the slot that the
            ' debit-card row takes over. The second and third columns use 1700 and 1500.
            Me.Txt_Pesos.Location = New System.Drawing.Point(Me.Txt_Pesos.Left + 2000, Me.Txt_Pesos.Top)
            ' From here down each row moves up exactly one row height of 25, which is the peso
            ' row's slot. Example: a debit box at Top 125 ends at 100, where the peso box was.
            Me.Txt_TarjDebito.Location = New System.Drawing.Point(Me.Txt_TarjDebito.Left, Me.Txt_TarjDebito.Top - 25)
            Me.Txt_TarjCredito.Location = New System.Drawing.Point(Me.Txt_TarjCredito.Left, Me.Txt_TarjCredito.Top - 25)
            Me.Txt_TarjetaUSD.Location = New System.Drawing.Point(Me.Txt_TarjetaUSD.Left, Me.Txt_TarjetaUSD.Top - 25)
            Me.Txt_Transferencia.Location = New System.Drawing.Point(Me.Txt_Transferencia.Left, Me.Txt_Transferencia.Top - 25)
            Me.Txt_TransferenciaUSD.Location = New System.Drawing.Point(Me.Txt_TransferenciaUSD.Left, Me.Txt_TransferenciaUSD.Top - 25)
            Me.Txt_Merchant.Location = New System.Drawing.Point(Me.Txt_Merchant.Left, Me.Txt_Merchant.Top - 25)
            Me.Txt_Megasoft.Location = New System.Drawing.Point(Me.Txt_Megasoft.Left, Me.Txt_Megasoft.Top - 25)
            Me.Txt_PagoMovil.Location = New System.Drawing.Point(Me.Txt_PagoMovil.Left, Me.Txt_PagoMovil.Top - 25)
            Me.Txt_BioPago.Location = New System.Drawing.Point(Me.Txt_BioPago.Left, Me.Txt_BioPago.Top - 25)
            Me.Txt_Cashea.Location = New System.Drawing.Point(Me.Txt_Cashea.Left, Me.Txt_Cashea.Top - 25)
            Me.Txt_GiftCard.Location = New System.Drawing.Point(Me.Txt_GiftCard.Left, Me.Txt_GiftCard.Top - 25)
            Me.Txt_Wallet.Location = New System.Drawing.Point(Me.Txt_Wallet.Left, Me.Txt_Wallet.Top - 25)
            Me.Txt_Cupon.Location = New System.Drawing.Point(Me.Txt_Cupon.Left, Me.Txt_Cupon.Top - 25)
            Me.Txt_PagoPtosFidelidad.Location = New System.Drawing.Point(Me.Txt_PagoPtosFidelidad.Left, Me.Txt_PagoPtosFidelidad.Top - 25)
            Me.Txt_BeneficioCorporativo.Location = New System.Drawing.Point(Me.Txt_BeneficioCorporativo.Left, Me.Txt_BeneficioCorporativo.Top - 25)
            Me.Txt_PagosEcommerce.Location = New System.Drawing.Point(Me.Txt_PagosEcommerce.Left, Me.Txt_PagosEcommerce.Top - 25)
            Me.Txt_OtrasFormasPago.Location = New System.Drawing.Point(Me.Txt_OtrasFormasPago.Left, Me.Txt_OtrasFormasPago.Top - 25)
            Me.Txt_PagoNotaCred.Location = New System.Drawing.Point(Me.Txt_PagoNotaCred.Left, Me.Txt_PagoNotaCred.Top - 25)
            ' The advance row's slot depends on the module. With the module on, the advance row
            ' and the three rows below it take the same 25 shift as the rest.
            If Globales.ConfigPOS.Modulos.ManejaSaldoAfavor = True Then
                Me.Txt_Anticipo.Location = New System.Drawing.Point(Me.Txt_Anticipo.Left, Me.Txt_Anticipo.Top - 25)
                Me.Txt_Egresos.Location = New System.Drawing.Point(Me.Txt_Egresos.Left, Me.Txt_Egresos.Top - 25)
                Me.Txt_Reintegros.Location = New System.Drawing.Point(Me.Txt_Reintegros.Left, Me.Txt_Reintegros.Top - 25)
                Me.Txt_PaseBoveda.Location = New System.Drawing.Point(Me.Txt_PaseBoveda.Left, Me.Txt_PaseBoveda.Top - 25)
            Else
                ' With the module off the advance row is hidden later, so it only moves up 25 and
                ' 2000 right out of the way. Expenses, refunds and vault transfer then move 50: 25
                ' for the peso row and 25 for the advance row. Example: an expenses box at Top 600
                ' ends at 550.
                Me.Txt_Anticipo.Location = New System.Drawing.Point(Me.Txt_Anticipo.Left + 2000, Me.Txt_Anticipo.Top - 25)
                Me.Txt_Egresos.Location = New System.Drawing.Point(Me.Txt_Egresos.Left, Me.Txt_Egresos.Top - 50)
                Me.Txt_Reintegros.Location = New System.Drawing.Point(Me.Txt_Reintegros.Left, Me.Txt_Reintegros.Top - 50)
                Me.Txt_PaseBoveda.Location = New System.Drawing.Point(Me.Txt_PaseBoveda.Left, Me.Txt_PaseBoveda.Top - 50)
            End If
            '** Movemos los controles de la Segunda lista
            Me.Txt_Efectivo1.Location = New System.Drawing.Point(Me.Txt_Efectivo1.Left, Me.Txt_Efectivo1.Top)
            ' Second value column, same rules as the first. Only the sideways offset for hidden
            ' peso and advance boxes differs: 1700 for pesos, 2000 for advances.
            Me.Txt_Dolares1.Location = New System.Drawing.Point(Me.Txt_Dolares1.Left, Me.Txt_Dolares1.Top)
            Me.Txt_Euros1.Location = New System.Drawing.Point(Me.Txt_Euros1.Left, Me.Txt_Euros1.Top)
            ' 1700 right for the hidden peso box in this column, versus 2000 in the first.
            Me.Txt_Pesos1.Location = New System.Drawing.Point(Me.Txt_Pesos1.Left + 1700, Me.Txt_Pesos1.Top)
            Me.Txt_TarjDebito1.Location = New System.Drawing.Point(Me.Txt_TarjDebito1.Left, Me.Txt_TarjDebito1.Top - 25)
            Me.Txt_TarjCredito1.Location = New System.Drawing.Point(Me.Txt_TarjCredito1.Left, Me.Txt_TarjCredito1.Top - 25)
            Me.Txt_TarjetaUSD1.Location = New System.Drawing.Point(Me.Txt_TarjetaUSD1.Left, Me.Txt_TarjetaUSD1.Top - 25)
            Me.Txt_Transferencia1.Location = New System.Drawing.Point(Me.Txt_Transferencia1.Left, Me.Txt_Transferencia1.Top - 25)
            Me.Txt_TransferenciaUSD1.Location = New System.Drawing.Point(Me.Txt_TransferenciaUSD1.Left, Me.Txt_TransferenciaUSD1.Top - 25)
            Me.Txt_Merchant1.Location = New System.Drawing.Point(Me.Txt_Merchant1.Left, Me.Txt_Merchant1.Top - 25)
            Me.Txt_Megasoft1.Location = New System.Drawing.Point(Me.Txt_Megasoft1.Left, Me.Txt_Megasoft1.Top - 25)
            Me.Txt_PagoMovil1.Location = New System.Drawing.Point(Me.Txt_PagoMovil1.Left, Me.Txt_PagoMovil1.Top - 25)
            Me.Txt_BioPago1.Location = New System.Drawing.Point(Me.Txt_BioPago1.Left, Me.Txt_BioPago1.Top - 25)
            Me.Txt_Cashea1.Location = New System.Drawing.Point(Me.Txt_Cashea1.Left, Me.Txt_Cashea1.Top - 25)
            Me.Txt_GiftCard1.Location = New System.Drawing.Point(Me.Txt_GiftCard1.Left, Me.Txt_GiftCard1.Top - 25)
            Me.Txt_Wallet1.Location = New System.Drawing.Point(Me.Txt_Wallet1.Left, Me.Txt_Wallet1.Top - 25)
            Me.Txt_Cupon1.Location = New System.Drawing.Point(Me.Txt_Cupon1.Left, Me.Txt_Cupon1.Top - 25)
            Me.Txt_PagoPtosFidelidad1.Location = New System.Drawing.Point(Me.Txt_PagoPtosFidelidad1.Left, Me.Txt_PagoPtosFidelidad1.Top - 25)
            Me.Txt_BeneficioCorporativo1.Location = New System.Drawing.Point(Me.Txt_BeneficioCorporativo1.Left, Me.Txt_BeneficioCorporativo1.Top - 25)
            Me.Txt_PagosEcommerce1.Location = New System.Drawing.Point(Me.Txt_PagosEcommerce1.Left, Me.Txt_PagosEcommerce1.Top - 25)
            Me.Txt_OtrasFormasPago1.Location = New System.Drawing.Point(Me.Txt_OtrasFormasPago1.Left, Me.Txt_OtrasFormasPago1.Top - 25)
            Me.Txt_PagoNotaCred1.Location = New System.Drawing.Point(Me.Txt_PagoNotaCred1.Left, Me.Txt_PagoNotaCred1.Top - 25)
            ' The same advance-module split as the first column: 25 with the module on, 50 for the
            ' three rows under the advance row when it is off.
            If Globales.ConfigPOS.Modulos.ManejaSaldoAfavor = True Then
                Me.Txt_Anticipo1.Location = New System.Drawing.Point(Me.Txt_Anticipo1.Left, Me.Txt_Anticipo1.Top - 25)
                Me.Txt_Egresos1.Location = New System.Drawing.Point(Me.Txt_Egresos1.Left, Me.Txt_Egresos1.Top - 25)
                Me.Txt_Reintegros1.Location = New System.Drawing.Point(Me.Txt_Reintegros1.Left, Me.Txt_Reintegros1.Top - 25)
                Me.Txt_PaseBoveda1.Location = New System.Drawing.Point(Me.Txt_PaseBoveda1.Left, Me.Txt_PaseBoveda1.Top - 25)
            Else
                Me.Txt_Anticipo1.Location = New System.Drawing.Point(Me.Txt_Anticipo1.Left + 2000, Me.Txt_Anticipo1.Top - 25)
                Me.Txt_Egresos1.Location = New System.Drawing.Point(Me.Txt_Egresos1.Left, Me.Txt_Egresos1.Top - 50)
                Me.Txt_Reintegros1.Location = New System.Drawing.Point(Me.Txt_Reintegros1.Left, Me.Txt_Reintegros1.Top - 50)
                Me.Txt_PaseBoveda1.Location = New System.Drawing.Point(Me.Txt_PaseBoveda1.Left, Me.Txt_PaseBoveda1.Top - 50)
            End If
            ' *** 'Movemos los controlesde la tercer lista
            Me.Txt_Efectivo2.Location = New System.Drawing.Point(Me.Txt_Efectivo2.Left, Me.Txt_Efectivo2.Top)
            ' Third value column, matching the other two, with a 1500 sideways offset for the
            ' hidden peso box.
            Me.Txt_Dolares2.Location = New System.Drawing.Point(Me.Txt_Dolares2.Left, Me.Txt_Dolares2.Top)
            Me.Txt_Euros2.Location = New System.Drawing.Point(Me.Txt_Euros2.Left, Me.Txt_Euros2.Top)
            Me.Txt_Pesos2.Location = New System.Drawing.Point(Me.Txt_Pesos2.Left + 1500, Me.Txt_Pesos2.Top)
            Me.Txt_TarjDebito2.Location = New System.Drawing.Point(Me.Txt_TarjDebito2.Left, Me.Txt_TarjDebito2.Top - 25)
            Me.Txt_TarjCredito2.Location = New System.Drawing.Point(Me.Txt_TarjCredito2.Left, Me.Txt_TarjCredito2.Top - 25)
            Me.Txt_TarjetaUSD2.Location = New System.Drawing.Point(Me.Txt_TarjetaUSD2.Left, Me.Txt_TarjetaUSD2.Top - 25)
            Me.Txt_Transferencia2.Location = New System.Drawing.Point(Me.Txt_Transferencia2.Left, Me.Txt_Transferencia2.Top - 25)
            Me.Txt_TransferenciaUSD2.Location = New System.Drawing.Point(Me.Txt_TransferenciaUSD2.Left, Me.Txt_TransferenciaUSD2.Top - 25)
            Me.Txt_Merchant2.Location = New System.Drawing.Point(Me.Txt_Merchant2.Left, Me.Txt_Merchant2.Top - 25)
            Me.Txt_Megasoft2.Location = New System.Drawing.Point(Me.Txt_Megasoft2.Left, Me.Txt_Megasoft2.Top - 25)
            Me.Txt_PagoMovil2.Location = New System.Drawing.Point(Me.Txt_PagoMovil2.Left, Me.Txt_PagoMovil2.Top - 25)
            Me.Txt_BioPago2.Location = New System.Drawing.Point(Me.Txt_BioPago2.Left, Me.Txt_BioPago2.Top - 25)
            Me.Txt_Cashea2.Location = New System.Drawing.Point(Me.Txt_Cashea2.Left, Me.Txt_Cashea2.Top - 25)
            Me.Txt_GiftCard2.Location = New System.Drawing.Point(Me.Txt_GiftCard2.Left, Me.Txt_GiftCard2.Top - 25)
            Me.Txt_Wallet2.Location = New System.Drawing.Point(Me.Txt_Wallet2.Left, Me.Txt_Wallet2.Top - 25)
            Me.Txt_Cupon2.Location = New System.Drawing.Point(Me.Txt_Cupon2.Left, Me.Txt_Cupon2.Top - 25)
            Me.Txt_PagoPtosFidelidad2.Location = New System.Drawing.Point(Me.Txt_PagoPtosFidelidad2.Left, Me.Txt_PagoPtosFidelidad2.Top - 25)
            Me.Txt_BeneficioCorporativo2.Location = New System.Drawing.Point(Me.Txt_BeneficioCorporativo2.Left, Me.Txt_BeneficioCorporativo2.Top - 25)
            Me.Txt_PagosEcommerce2.Location = New System.Drawing.Point(Me.Txt_PagosEcommerce2.Left, Me.Txt_PagosEcommerce2.Top - 25)
            Me.Txt_OtrasFormasPago2.Location = New System.Drawing.Point(Me.Txt_OtrasFormasPago2.Left, Me.Txt_OtrasFormasPago2.Top - 25)
            Me.Txt_PagoNotaCred2.Location = New System.Drawing.Point(Me.Txt_PagoNotaCred2.Left, Me.Txt_PagoNotaCred2.Top - 25)
            If Globales.ConfigPOS.Modulos.ManejaSaldoAfavor = True Then
                Me.Txt_Anticipo2.Location = New System.Drawing.Point(Me.Txt_Anticipo2.Left, Me.Txt_Anticipo2.Top - 25)
                Me.Txt_Egresos2.Location = New System.Drawing.Point(Me.Txt_Egresos2.Left, Me.Txt_Egresos2.Top - 25)
                Me.Txt_Reintegros2.Location = New System.Drawing.Point(Me.Txt_Reintegros2.Left, Me.Txt_Reintegros2.Top - 25)
                Me.Txt_PaseBoveda2.Location = New System.Drawing.Point(Me.Txt_PaseBoveda2.Left, Me.Txt_PaseBoveda2.Top - 25)
            Else
                Me.Txt_Anticipo2.Location = New System.Drawing.Point(Me.Txt_Anticipo2.Left + 2000, Me.Txt_Anticipo2.Top - 25)
                Me.Txt_Egresos2.Location = New System.Drawing.Point(Me.Txt_Egresos2.Left, Me.Txt_Egresos2.Top - 50)
                Me.Txt_Reintegros2.Location = New System.Drawing.Point(Me.Txt_Reintegros2.Left, Me.Txt_Reintegros2.Top - 50)
                Me.Txt_PaseBoveda2.Location = New System.Drawing.Point(Me.Txt_PaseBoveda2.Left, Me.Txt_PaseBoveda2.Top - 50)
            End If
            ' *** Movemos los Vueltos
            Me.Txt_VueltoEfectivo.Location = New System.Drawing.Point(Me.Txt_VueltoEfectivo.Left, Me.Txt_VueltoEfectivo.Top)
            ' Change column: cash, dollar and euro change keep their place and the peso change box
            ' moves 1500 right. Every change row after it moves up 25, and none of this column
            ' depends on the advance module.
            Me.Txt_VueltoEfectivoUSD.Location = New System.Drawing.Point(Me.Txt_VueltoEfectivoUSD.Left, Me.Txt_VueltoEfectivoUSD.Top)
            Me.Txt_VueltoEfectivoEUR.Location = New System.Drawing.Point(Me.Txt_VueltoEfectivoEUR.Left, Me.Txt_VueltoEfectivoEUR.Top)
            Me.Txt_VueltoEfectivoCOP.Location = New System.Drawing.Point(Me.Txt_VueltoEfectivoCOP.Left + 1500, Me.Txt_VueltoEfectivoCOP.Top)
            ' Mobile payment, merchant, transfer, surplus and donation change boxes follow the
            ' peso change slot, so each moves up 25.
            Me.Txt_VueltoPagoMovil.Location = New System.Drawing.Point(Me.Txt_VueltoPagoMovil.Left, Me.Txt_VueltoPagoMovil.Top - 25)
            Me.Txt_VueltoMerchant.Location = New System.Drawing.Point(Me.Txt_VueltoMerchant.Left, Me.Txt_VueltoMerchant.Top - 25)
            Me.Txt_VueltoTransferencia.Location = New System.Drawing.Point(Me.Txt_VueltoTransferencia.Left, Me.Txt_VueltoTransferencia.Top - 25)
            Me.Txt_VueltoTransferenciaOM.Location = New System.Drawing.Point(Me.Txt_VueltoTransferenciaOM.Left, Me.Txt_VueltoTransferenciaOM.Top - 25)
            Me.Txt_Sobrante.Location = New System.Drawing.Point(Me.Txt_Sobrante.Left, Me.Txt_Sobrante.Top - 25)
            Me.Txt_Donaciones.Location = New System.Drawing.Point(Me.Txt_Donaciones.Left, Me.Txt_Donaciones.Top - 25)

            '*** Movemos las Etiquetas
            Me.Lbl_Efectivo.Location = New System.Drawing.Point(Me.Lbl_Efectivo.Left, Me.Lbl_Efectivo.Top)
            ' Row labels follow the same rows as the text boxes. They are moved separately because
            ' they are separate controls, and a label left behind would sit one row off from its
            ' values.
            Me.Lbl_Dolares.Location = New System.Drawing.Point(Me.Lbl_Dolares.Left, Me.Lbl_Dolares.Top)
            Me.Lbl_Euros.Location = New System.Drawing.Point(Me.Lbl_Euros.Left, Me.Lbl_Euros.Top)
            ' The hidden peso label moves 5000 right, further than the text boxes, to clear the
            ' label area.
            Me.Lbl_Pesos.Location = New System.Drawing.Point(Me.Lbl_Pesos.Left + 5000, Me.Lbl_Pesos.Top)
            Me.Lbl_TarjDeb.Location = New System.Drawing.Point(Me.Lbl_TarjDeb.Left, Me.Lbl_TarjDeb.Top - 25)
            Me.Lbl_TarjCred.Location = New System.Drawing.Point(Me.Lbl_TarjCred.Left, Me.Lbl_TarjCred.Top - 25)
            Me.Lbl_TarjOM.Location = New System.Drawing.Point(Me.Lbl_TarjOM.Left, Me.Lbl_TarjOM.Top - 25)
            Me.Lbl_Transferancia.Location = New System.Drawing.Point(Me.Lbl_Transferancia.Left, Me.Lbl_Transferancia.Top - 25)
            Me.Lbl_TransferanciaOM.Location = New System.Drawing.Point(Me.Lbl_TransferanciaOM.Left, Me.Lbl_TransferanciaOM.Top - 25)
            ' The credit-note (or advance-payment) label moves with the card and transfer rows,
            ' since it sits below the peso slot.
            Me.Lbl_PagoNC.Location = New System.Drawing.Point(Me.Lbl_PagoNC.Left, Me.Lbl_PagoNC.Top - 25)
            Me.Lbl_Merchant.Location = New System.Drawing.Point(Me.Lbl_Merchant.Left, Me.Lbl_Merchant.Top - 25)
            Me.Lbl_TransferanciaMerchant.Location = New System.Drawing.Point(Me.Lbl_TransferanciaMerchant.Left, Me.Lbl_TransferanciaMerchant.Top - 25)
            Me.Lbl_PagoMovil.Location = New System.Drawing.Point(Me.Lbl_PagoMovil.Left, Me.Lbl_PagoMovil.Top - 25)
            Me.Lbl_BioPago.Location = New System.Drawing.Point(Me.Lbl_BioPago.Left, Me.Lbl_BioPago.Top - 25)
            Me.Lbl_Cashea.Location = New System.Drawing.Point(Me.Lbl_Cashea.Left, Me.Lbl_Cashea.Top - 25)
            Me.Lbl_GiftCard.Location = New System.Drawing.Point(Me.Lbl_GiftCard.Left, Me.Lbl_GiftCard.Top - 25)
            Me.Lbl_Wallet.Location = New System.Drawing.Point(Me.Lbl_Wallet.Left, Me.Lbl_Wallet.Top - 25)
            Me.Lbl_Cupon.Location = New System.Drawing.Point(Me.Lbl_Cupon.Left, Me.Lbl_Cupon.Top - 25)
            Me.Lbl_PagoPtosFidelidad.Location = New System.Drawing.Point(Me.Lbl_PagoPtosFidelidad.Left, Me.Lbl_PagoPtosFidelidad.Top - 25)
            Me.Lbl_BeneficioCorporativo.Location = New System.Drawing.Point(Me.Lbl_BeneficioCorporativo.Left, Me.Lbl_BeneficioCorporativo.Top - 25)
            Me.Lbl_PagosEcommerce.Location = New System.Drawing.Point(Me.Lbl_PagosEcommerce.Left, Me.Lbl_PagosEcommerce.Top - 25)
            Me.Lbl_OtrasFormasPago.Location = New System.Drawing.Point(Me.Lbl_OtrasFormasPago.Left, Me.Lbl_OtrasFormasPago.Top - 25)
            ' Advance-row labels use the same module test as the text boxes. Rows under the
            ' advance row move 25 with the module on and 50 with it off.
            If Globales.ConfigPOS.Modulos.ManejaSaldoAfavor = True Then
                Me.Lbl_Anticipos.Location = New System.Drawing.Point(Me.Lbl_Anticipos.Left, Me.Lbl_Anticipos.Top - 25)
                Me.Lbl_Egresos.Location = New System.Drawing.Point(Me.Lbl_Egresos.Left, Me.Lbl_Egresos.Top - 25)
                Me.Lbl_Reintegros.Location = New System.Drawing.Point(Me.Lbl_Reintegros.Left, Me.Lbl_Reintegros.Top - 25)
                Me.Lbl_PaseABoveda.Location = New System.Drawing.Point(Me.Lbl_PaseABoveda.Left, Me.Lbl_PaseABoveda.Top - 25)
            Else
                ' With the module off the advance label moves 5000 right and 50 up, while the
                ' expenses, refunds and vault labels move 50 to line up with their text boxes.
                Me.Lbl_Anticipos.Location = New System.Drawing.Point(Me.Lbl_Anticipos.Left + 5000, Me.Lbl_Anticipos.Top - 50)
                Me.Lbl_Egresos.Location = New System.Drawing.Point(Me.Lbl_Egresos.Left, Me.Lbl_Egresos.Top - 50)
                Me.Lbl_Reintegros.Location = New System.Drawing.Point(Me.Lbl_Reintegros.Left, Me.Lbl_Reintegros.Top - 50)
                Me.Lbl_PaseABoveda.Location = New System.Drawing.Point(Me.Lbl_PaseABoveda.Left, Me.Lbl_PaseABoveda.Top - 50)
            End If
            '*** Etiquetas vuelto
            Me.Lbl_VueltoTransf.Location = New System.Drawing.Point(Me.Lbl_VueltoTransf.Left, Me.Lbl_VueltoTransf.Top - 25)
            Me.Lbl_VueltoTransfOM.Location = New System.Drawing.Point(Me.Lbl_VueltoTransfOM.Left, Me.Lbl_VueltoTransfOM.Top - 25)
            Me.Lbl_VueltoPagoMovil.Location = New System.Drawing.Point(Me.Lbl_VueltoPagoMovil.Left, Me.Lbl_VueltoPagoMovil.Top - 25)
            Me.Lbl_VueltoMerchant.Location = New System.Drawing.Point(Me.Lbl_VueltoMerchant.Left, Me.Lbl_VueltoMerchant.Top - 25)
            Me.Lbl_Sobrantes.Location = New System.Drawing.Point(Me.Lbl_Sobrantes.Left, Me.Lbl_Sobrantes.Top - 25)
            Me.Lbl_Donaciones.Location = New System.Drawing.Point(Me.Lbl_Donaciones.Left, Me.Lbl_Donaciones.Top - 25)

            ' **** Movemos los Link Labels 
            Me.lnk_efectivo.Location = New System.Drawing.Point(Me.lnk_efectivo.Left, Me.lnk_efectivo.Top)
            ' Link labels for cash, dollars and euros keep their place. The peso link moves 5000
            ' right, like the peso label.
            Me.lnk_Dolares.Location = New System.Drawing.Point(Me.lnk_Dolares.Left, Me.lnk_Dolares.Top)
            Me.lnk_Euro.Location = New System.Drawing.Point(Me.lnk_Euro.Left, Me.lnk_Euro.Top)
            Me.lnk_Pesos.Location = New System.Drawing.Point(Me.lnk_Pesos.Left + 5000, Me.lnk_Pesos.Top)
            ' Every link below the peso row moves up 25 so each stays next to its label and text
            ' boxes.
            Me.lnk_tdeb.Location = New System.Drawing.Point(Me.lnk_tdeb.Left, Me.lnk_tdeb.Top - 25)
            Me.lnk_tcred.Location = New System.Drawing.Point(Me.lnk_tcred.Left, Me.lnk_tcred.Top - 25)
            Me.lnk_tarjUSD.Location = New System.Drawing.Point(Me.lnk_tarjUSD.Left, Me.lnk_tarjUSD.Top - 25)
            Me.lnl_transf.Location = New System.Drawing.Point(Me.lnl_transf.Left, Me.lnl_transf.Top - 25)
            Me.lnk_transUSD.Location = New System.Drawing.Point(Me.lnk_transUSD.Left, Me.lnk_transUSD.Top - 25)
            Me.lnk_merchant.Location = New System.Drawing.Point(Me.lnk_merchant.Left, Me.lnk_merchant.Top - 25)
            Me.lnk_megaSoft.Location = New System.Drawing.Point(Me.lnk_megaSoft.Left, Me.lnk_megaSoft.Top - 25)
            Me.lnk_pagoMovil.Location = New System.Drawing.Point(Me.lnk_pagoMovil.Left, Me.lnk_pagoMovil.Top - 25)
            Me.Lnk_BioPago.Location = New System.Drawing.Point(Me.Lnk_BioPago.Left, Me.Lnk_BioPago.Top - 25)
            Me.lnk_pcnc.Location = New System.Drawing.Point(Me.lnk_pcnc.Left, Me.lnk_pcnc.Top - 25)
            Me.Lnk_Cashea.Location = New System.Drawing.Point(Me.Lnk_Cashea.Left, Me.Lnk_Cashea.Top - 25)
            Me.Lnk_GiftCard.Location = New System.Drawing.Point(Me.Lnk_GiftCard.Left, Me.Lnk_GiftCard.Top - 25)
            Me.Lnk_Wallet.Location = New System.Drawing.Point(Me.Lnk_Wallet.Left, Me.Lnk_Wallet.Top - 25)
            Me.Lnk_Cupon.Location = New System.Drawing.Point(Me.Lnk_Cupon.Left, Me.Lnk_Cupon.Top - 25)
            Me.Lnk_PagoPtosFidelidad.Location = New System.Drawing.Point(Me.Lnk_PagoPtosFidelidad.Left, Me.Lnk_PagoPtosFidelidad.Top - 25)
            Me.Lnk_BeneficioCorporativo.Location = New System.Drawing.Point(Me.Lnk_BeneficioCorporativo.Left, Me.Lnk_BeneficioCorporativo.Top - 25)
            Me.Lnk_PagosEcommerce.Location = New System.Drawing.Point(Me.Lnk_PagosEcommerce.Left, Me.Lnk_PagosEcommerce.Top - 25)
            Me.Lnk_OtrasFormasPago.Location = New System.Drawing.Point(Me.Lnk_OtrasFormasPago.Left, Me.Lnk_OtrasFormasPago.Top - 25)
            ' Advance-related links follow the same 25 or 50 split as their labels and text boxes.
            If Globales.ConfigPOS.Modulos.ManejaSaldoAfavor = True Then
                Me.Lnk_Anticipo.Location = New System.Drawing.Point(Me.Lnk_Anticipo.Left, Me.Lnk_Anticipo.Top - 25)
                Me.lnk_egresos.Location = New System.Drawing.Point(Me.lnk_egresos.Left, Me.lnk_egresos.Top - 25)
                Me.Lnk_Reintegros.Location = New System.Drawing.Point(Me.Lnk_Reintegros.Left, Me.Lnk_Reintegros.Top - 25)
                Me.Lnk_PaseaBoveda.Location = New System.Drawing.Point(Me.Lnk_PaseaBoveda.Left, Me.Lnk_PaseaBoveda.Top - 25)
            Else
                ' The hidden advance link moves 2000 right, while the links under it move up 50.
                Me.Lnk_Anticipo.Location = New System.Drawing.Point(Me.Lnk_Anticipo.Left + 2000, Me.Lnk_Anticipo.Top - 25)
                Me.lnk_egresos.Location = New System.Drawing.Point(Me.lnk_egresos.Left, Me.lnk_egresos.Top - 50)
                Me.Lnk_Reintegros.Location = New System.Drawing.Point(Me.Lnk_Reintegros.Left, Me.Lnk_Reintegros.Top - 50)

                Me.Lnk_PaseaBoveda.Location = New System.Drawing.Point(Me.Lnk_PaseaBoveda.Left, Me.Lnk_PaseaBoveda.Top - 50)
            End If
            '*** Link Vueltos 
            Me.Lnk_VueltoMerchant.Location = New System.Drawing.Point(Me.Lnk_VueltoMerchant.Left, Me.Lnk_VueltoMerchant.Top - 25)
            Me.Lnk_VueltoPagoM.Location = New System.Drawing.Point(Me.Lnk_VueltoPagoM.Left, Me.Lnk_VueltoPagoM.Top - 25)
            Me.Lnk_VueltoTranf.Location = New System.Drawing.Point(Me.Lnk_VueltoTranf.Left, Me.Lnk_VueltoTranf.Top - 25)
            Me.Lnk_VueltoTransfOM.Location = New System.Drawing.Point(Me.Lnk_VueltoTransfOM.Left, Me.Lnk_VueltoTransfOM.Top - 25)
            Me.Lnk_Sobrante.Location = New System.Drawing.Point(Me.Lnk_Sobrante.Left, Me.Lnk_Sobrante.Top - 25)
            Me.Lnk_Donaciones.Location = New System.Drawing.Point(Me.Lnk_Donaciones.Left, Me.Lnk_Donaciones.Top - 25)
            ' Hiding the advance row comes after the moves, so its controls have already been
            ' shifted aside with the others.
            If Globales.ConfigPOS.Modulos.ManejaSaldoAfavor = False Then
                Me.Txt_Anticipo.Visible = False
                Me.Txt_Anticipo1.Visible = False
                Me.Txt_Anticipo2.Visible = False
                Me.Lbl_Anticipos.Visible = False
                Me.Lnk_Anticipo.Visible = False
            End If

            '*** IGTF 
            If Not Globales.ConfigEmpresa.IGTF Then
                '*** Etiquetas
                Me.Lbl_IGTF.Visible = False
                '** Valores
                Me.Txt_IGTF.Visible = False
                ' IGTF off while pesos are also hidden: all five IGTF controls are hidden and
                ' disabled, so the row takes no focus or input. The text boxes then move sideways
                ' by the same column offsets used for pesos (2000, 1700, 1500).
                Me.Txt_IGTF1.Visible = False
                Me.Txt_IGTF2.Visible = False
                Me.Lnk_IGTF.Visible = False
                '**** Inhabilitamos los campos 
                Me.Txt_IGTF.Enabled = False
                Me.Txt_IGTF1.Enabled = False
                Me.Txt_IGTF2.Enabled = False
                Me.Lnk_IGTF.Enabled = False
                Me.Txt_IGTF.Location = New System.Drawing.Point(Me.Txt_IGTF.Left + 2000, Me.Txt_IGTF.Top)
                Me.Txt_IGTF1.Location = New System.Drawing.Point(Me.Txt_IGTF1.Left + 1700, Me.Txt_IGTF1.Top)
                Me.Txt_IGTF2.Location = New System.Drawing.Point(Me.Txt_IGTF2.Left + 1500, Me.Txt_IGTF2.Top)
                ' The hidden IGTF label and link move up 50 instead of sideways.
                Me.Lbl_IGTF.Location = New System.Drawing.Point(Me.Lbl_IGTF.Left, Me.Lbl_IGTF.Top - 50)
                Me.Lnk_IGTF.Location = New System.Drawing.Point(Me.Lnk_IGTF.Left, Me.Lnk_IGTF.Top - 50)
                ' The other-withholding row sits below the tax row. With the peso and tax rows
                ' gone it moves up 50, and 75 when the advance row is also gone.
                Dim DesplazamientoRetenciones As Integer = If(Globales.ConfigPOS.Modulos.ManejaSaldoAfavor = True, 50, 75)
                Me.Txt_OtrasRetenciones.Location = New System.Drawing.Point(Me.Txt_OtrasRetenciones.Left, Me.Txt_OtrasRetenciones.Top - DesplazamientoRetenciones)
                Me.Txt_OtrasRetenciones1.Location = New System.Drawing.Point(Me.Txt_OtrasRetenciones1.Left, Me.Txt_OtrasRetenciones1.Top - DesplazamientoRetenciones)
                Me.Txt_OtrasRetenciones2.Location = New System.Drawing.Point(Me.Txt_OtrasRetenciones2.Left, Me.Txt_OtrasRetenciones2.Top - DesplazamientoRetenciones)
                Me.Lbl_OtrasRetenciones.Location = New System.Drawing.Point(Me.Lbl_OtrasRetenciones.Left, Me.Lbl_OtrasRetenciones.Top - DesplazamientoRetenciones)
                Me.Lnk_OtrasRetenciones.Location = New System.Drawing.Point(Me.Lnk_OtrasRetenciones.Left, Me.Lnk_OtrasRetenciones.Top - DesplazamientoRetenciones)
            Else
                ' IGTF shown with pesos hidden: the IGTF row and the withholding row under it move
                ' up 25 for the peso slot alone when the advance row is present.
                If Globales.ConfigPOS.Modulos.ManejaSaldoAfavor = True Then
                    Me.Txt_IGTF.Location = New System.Drawing.Point(Me.Txt_IGTF.Left, Me.Txt_IGTF.Top - 25)
                    Me.Txt_IGTF1.Location = New System.Drawing.Point(Me.Txt_IGTF1.Left, Me.Txt_IGTF1.Top - 25)
                    Me.Txt_IGTF2.Location = New System.Drawing.Point(Me.Txt_IGTF2.Left, Me.Txt_IGTF2.Top - 25)
                    Me.Lbl_IGTF.Location = New System.Drawing.Point(Me.Lbl_IGTF.Left, Me.Lbl_IGTF.Top - 25)
                    Me.Lnk_IGTF.Location = New System.Drawing.Point(Me.Lnk_IGTF.Left, Me.Lnk_IGTF.Top - 25)
                    '*** Otra Retencion 
                    Me.Txt_OtrasRetenciones.Location = New System.Drawing.Point(Me.Txt_OtrasRetenciones.Left, Me.Txt_OtrasRetenciones.Top - 25)
                    Me.Txt_OtrasRetenciones1.Location = New System.Drawing.Point(Me.Txt_OtrasRetenciones1.Left, Me.Txt_OtrasRetenciones1.Top - 25)
                    Me.Txt_OtrasRetenciones2.Location = New System.Drawing.Point(Me.Txt_OtrasRetenciones2.Left, Me.Txt_OtrasRetenciones2.Top - 25)
                    Me.Lbl_OtrasRetenciones.Location = New System.Drawing.Point(Me.Lbl_OtrasRetenciones.Left, Me.Lbl_OtrasRetenciones.Top - 25)
                    Me.Lnk_OtrasRetenciones.Location = New System.Drawing.Point(Me.Lnk_OtrasRetenciones.Left, Me.Lnk_OtrasRetenciones.Top - 25)
                Else
                    ' With the advance row also gone, the IGTF and withholding rows move 50.
                    ' Example: an IGTF box at Top 700 ends at 650.
                    Me.Txt_IGTF.Location = New System.Drawing.Point(Me.Txt_IGTF.Left, Me.Txt_IGTF.Top - 50)
                    Me.Txt_IGTF1.Location = New System.Drawing.Point(Me.Txt_IGTF1.Left, Me.Txt_IGTF1.Top - 50)
                    Me.Txt_IGTF2.Location = New System.Drawing.Point(Me.Txt_IGTF2.Left, Me.Txt_IGTF2.Top - 50)
                    Me.Lbl_IGTF.Location = New System.Drawing.Point(Me.Lbl_IGTF.Left, Me.Lbl_IGTF.Top - 50)
                    Me.Lnk_IGTF.Location = New System.Drawing.Point(Me.Lnk_IGTF.Left, Me.Lnk_IGTF.Top - 50)
                    '*** Otra Retencion 
                    Me.Txt_OtrasRetenciones.Location = New System.Drawing.Point(Me.Txt_OtrasRetenciones.Left, Me.Txt_OtrasRetenciones.Top - 50)
                    Me.Txt_OtrasRetenciones1.Location = New System.Drawing.Point(Me.Txt_OtrasRetenciones1.Left, Me.Txt_OtrasRetenciones1.Top - 50)
                    Me.Txt_OtrasRetenciones2.Location = New System.Drawing.Point(Me.Txt_OtrasRetenciones2.Left, Me.Txt_OtrasRetenciones2.Top - 50)
                    Me.Lbl_OtrasRetenciones.Location = New System.Drawing.Point(Me.Lbl_OtrasRetenciones.Left, Me.Lbl_OtrasRetenciones.Top - 50)
                    Me.Lnk_OtrasRetenciones.Location = New System.Drawing.Point(Me.Lnk_OtrasRetenciones.Left, Me.Lnk_OtrasRetenciones.Top - 50)
                End If
            End If

        Else
            ' Pesos shown: the peso slot stays filled, so only rows under a hidden advance row
            ' need to move.
            If Globales.ConfigPOS.Modulos.ManejaSaldoAfavor = False Then
                Me.Txt_Anticipo.Visible = False
                Me.Txt_Anticipo1.Visible = False
                Me.Txt_Anticipo2.Visible = False
                Me.Lbl_Anticipos.Visible = False
                Me.Lnk_Anticipo.Visible = False
                '*** 1 columna 
                Me.Txt_Anticipo.Location = New System.Drawing.Point(Me.Txt_Anticipo.Left, Me.Txt_Anticipo.Top - 25)
                ' Each of the three columns moves expenses, refunds and vault transfer up 25, one
                ' row height, into the hidden advance slot.
                Me.Txt_Egresos.Location = New System.Drawing.Point(Me.Txt_Egresos.Left, Me.Txt_Egresos.Top - 25)
                Me.Txt_Reintegros.Location = New System.Drawing.Point(Me.Txt_Reintegros.Left, Me.Txt_Reintegros.Top - 25)
                Me.Txt_PaseBoveda.Location = New System.Drawing.Point(Me.Txt_PaseBoveda.Left, Me.Txt_PaseBoveda.Top - 25)
                '*** 2 columna 
                Me.Txt_Anticipo1.Location = New System.Drawing.Point(Me.Txt_Anticipo1.Left, Me.Txt_Anticipo1.Top - 25)
                Me.Txt_Egresos1.Location = New System.Drawing.Point(Me.Txt_Egresos1.Left, Me.Txt_Egresos1.Top - 25)
                Me.Txt_Reintegros1.Location = New System.Drawing.Point(Me.Txt_Reintegros1.Left, Me.Txt_Reintegros1.Top - 25)
                Me.Txt_PaseBoveda1.Location = New System.Drawing.Point(Me.Txt_PaseBoveda1.Left, Me.Txt_PaseBoveda1.Top - 25)
                '*** 3 Columna 
                Me.Txt_Anticipo2.Location = New System.Drawing.Point(Me.Txt_Anticipo2.Left, Me.Txt_Anticipo2.Top - 25)
                Me.Txt_Egresos2.Location = New System.Drawing.Point(Me.Txt_Egresos2.Left, Me.Txt_Egresos2.Top - 25)
                Me.Txt_Reintegros2.Location = New System.Drawing.Point(Me.Txt_Reintegros2.Left, Me.Txt_Reintegros2.Top - 25)
                Me.Txt_PaseBoveda2.Location = New System.Drawing.Point(Me.Txt_PaseBoveda2.Left, Me.Txt_PaseBoveda2.Top - 25)
                '*** Etiquetas 
                Me.Lbl_Anticipos.Location = New System.Drawing.Point(Me.Lbl_Anticipos.Left, Me.Lbl_Anticipos.Top - 25)
                Me.Lbl_Egresos.Location = New System.Drawing.Point(Me.Lbl_Egresos.Left, Me.Lbl_Egresos.Top - 25)
                Me.Lbl_Reintegros.Location = New System.Drawing.Point(Me.Lbl_Reintegros.Left, Me.Lbl_Reintegros.Top - 25)
                Me.Lbl_PaseABoveda.Location = New System.Drawing.Point(Me.Lbl_PaseABoveda.Left, Me.Lbl_PaseABoveda.Top - 25)
                '*** Link Lables
                Me.Lnk_Anticipo.Location = New System.Drawing.Point(Me.Lnk_Anticipo.Left, Me.Lnk_Anticipo.Top - 25)
                Me.lnk_egresos.Location = New System.Drawing.Point(Me.lnk_egresos.Left, Me.lnk_egresos.Top - 25)
                Me.Lnk_Reintegros.Location = New System.Drawing.Point(Me.Lnk_Reintegros.Left, Me.Lnk_Reintegros.Top - 25)
                Me.Lnk_PaseaBoveda.Location = New System.Drawing.Point(Me.Lnk_PaseaBoveda.Left, Me.Lnk_PaseaBoveda.Top - 25)
            End If
            '*** IGTF 
            If Not Globales.ConfigEmpresa.IGTF Then
                '*** Etiquetas
                Me.Lbl_IGTF.Visible = False
                '** Valores
                Me.Txt_IGTF.Visible = False
                ' IGTF off with pesos shown: the row is hidden and disabled as in the peso-hidden
                ' case, and its text boxes move sideways by the column offsets.
                Me.Txt_IGTF1.Visible = False
                Me.Txt_IGTF2.Visible = False
                Me.Lnk_IGTF.Visible = False
                '**** Inhabilitamos los campos 
                Me.Txt_IGTF.Enabled = False
                Me.Txt_IGTF1.Enabled = False
                Me.Txt_IGTF2.Enabled = False
                Me.Lnk_IGTF.Enabled = False
                Me.Txt_IGTF.Location = New System.Drawing.Point(Me.Txt_IGTF.Left + 2000, Me.Txt_IGTF.Top)
                Me.Txt_IGTF1.Location = New System.Drawing.Point(Me.Txt_IGTF1.Left + 1700, Me.Txt_IGTF1.Top)
                Me.Txt_IGTF2.Location = New System.Drawing.Point(Me.Txt_IGTF2.Left + 1500, Me.Txt_IGTF2.Top)
                ' The tax row is hidden while the peso row stays. The other-withholding row
                ' moves up 25 for each missing row above it: tax, and advance when it is off.
                Me.Lbl_IGTF.Location = New System.Drawing.Point(Me.Lbl_IGTF.Left, Me.Lbl_IGTF.Top - 25)
                Me.Lnk_IGTF.Location = New System.Drawing.Point(Me.Lnk_IGTF.Left, Me.Lnk_IGTF.Top - 25)
                '*** Otra Retencion 
                Dim DesplazamientoRetenciones As Integer = If(Globales.ConfigPOS.Modulos.ManejaSaldoAfavor = True, 25, 50)
                Me.Txt_OtrasRetenciones.Location = New System.Drawing.Point(Me.Txt_OtrasRetenciones.Left, Me.Txt_OtrasRetenciones.Top - DesplazamientoRetenciones)
                Me.Txt_OtrasRetenciones1.Location = New System.Drawing.Point(Me.Txt_OtrasRetenciones1.Left, Me.Txt_OtrasRetenciones1.Top - DesplazamientoRetenciones)
                Me.Txt_OtrasRetenciones2.Location = New System.Drawing.Point(Me.Txt_OtrasRetenciones2.Left, Me.Txt_OtrasRetenciones2.Top - DesplazamientoRetenciones)
                Me.Lbl_OtrasRetenciones.Location = New System.Drawing.Point(Me.Lbl_OtrasRetenciones.Left, Me.Lbl_OtrasRetenciones.Top - DesplazamientoRetenciones)
                Me.Lnk_OtrasRetenciones.Location = New System.Drawing.Point(Me.Lnk_OtrasRetenciones.Left, Me.Lnk_OtrasRetenciones.Top - DesplazamientoRetenciones)
            Else
                ' IGTF shown with pesos shown: only a missing advance row moves anything, bringing
                ' IGTF and withholding up 25. With the advance module on, both rows keep their
                ' designer places.
                If Globales.ConfigPOS.Modulos.ManejaSaldoAfavor = False Then
                    Me.Txt_IGTF.Location = New System.Drawing.Point(Me.Txt_IGTF.Left, Me.Txt_IGTF.Top - 25)
                    Me.Txt_IGTF1.Location = New System.Drawing.Point(Me.Txt_IGTF1.Left, Me.Txt_IGTF1.Top - 25)
                    Me.Txt_IGTF2.Location = New System.Drawing.Point(Me.Txt_IGTF2.Left, Me.Txt_IGTF2.Top - 25)
                    Me.Lbl_IGTF.Location = New System.Drawing.Point(Me.Lbl_IGTF.Left, Me.Lbl_IGTF.Top - 25)
                    Me.Lnk_IGTF.Location = New System.Drawing.Point(Me.Lnk_IGTF.Left, Me.Lnk_IGTF.Top - 25)
                    '*** Otra Retencion 
                    Me.Txt_OtrasRetenciones.Location = New System.Drawing.Point(Me.Txt_OtrasRetenciones.Left, Me.Txt_OtrasRetenciones.Top - 25)
                    Me.Txt_OtrasRetenciones1.Location = New System.Drawing.Point(Me.Txt_OtrasRetenciones1.Left, Me.Txt_OtrasRetenciones1.Top - 25)
                    Me.Txt_OtrasRetenciones2.Location = New System.Drawing.Point(Me.Txt_OtrasRetenciones2.Left, Me.Txt_OtrasRetenciones2.Top - 25)
                    Me.Lbl_OtrasRetenciones.Location = New System.Drawing.Point(Me.Lbl_OtrasRetenciones.Left, Me.Lbl_OtrasRetenciones.Top - 25)
                    Me.Lnk_OtrasRetenciones.Location = New System.Drawing.Point(Me.Lnk_OtrasRetenciones.Left, Me.Lnk_OtrasRetenciones.Top - 25)
                End If
            End If

        End If


        '**** Redimencionamos el panel que contiene los controles segun formato
        Dim CantTxtView As Integer = CInt(Me.Panel1.Controls.OfType(Of TextBox).Where(Function(Txts) Txts.Visible = True).Select(Function(Txts) Txts.Name).Count / 3)
        ' Sizes the panel from the visible text boxes directly inside Panel1, assuming three per
        ' row. CantTxtView is the row count and adds one pixel of gap per row. AltoContenido
        ' divides each height by 3 as a Double, so the sum is one column's height. Example: 30
        ' visible boxes of height 20 give 10 rows and 200 pixels, so the needed height is 200 + 10
        ' + 10 = 220. Control.Visible reads true only when the control and its parents are shown,
        ' so these counts depend on the form being displayed when this runs.
        Dim AltoContenido As Integer = CInt(Me.Panel1.Controls.OfType(Of TextBox).Where(Function(Txts) Txts.Visible = True).Select(Function(Txts) Txts).Sum(Function(c) c.Height / 3))

        ' Screens taller than 768 pixels may grow or shrink the panel, but only up to 514 pixels.
        ' Above that limit the designer size is kept, so a long list stays inside a fixed panel.
        If pantallaprincipal.Bounds.Size.Height > 768 Then
            ' Using the example, 220 <= 514, so the panel becomes 220 pixels tall at its current
            ' width.
            If (AltoContenido + CantTxtView + 10) <= 514 Then
                Dim newSize = New Size
                newSize.Width = Me.Panel1.Bounds.Width
                newSize.Height = (AltoContenido + CantTxtView) + 10
                Me.Panel1.Size = newSize
                ' MaximumSize is pinned to the new size so the panel cannot grow past the computed
                ' content height afterwards.
                Me.Panel1.MaximumSize = newSize
            End If
        Else
            ' Screens of 768 pixels or less only ever shrink the panel. When the content needs the
            ' designer height or more, the panel keeps its size.
            If (AltoContenido + CantTxtView + 10) < Me.Panel1.Size.Height Then
                Dim newSize = New Size
                newSize.Width = Me.Panel1.Bounds.Width
                newSize.Height = (AltoContenido + CantTxtView) + 10
                Me.Panel1.Size = newSize
                Me.Panel1.MaximumSize = newSize
            End If
        End If

        '**** Reajustamos la ventana Global
        If pantallaprincipal.Bounds.Size.Height > 768 Then
            'Se hace el cambio porque las resoluciones un poco mas grandes no deben aumentar el tamaño de la ventana
            Dim newSizeGP = Me.Panel1.Size
            ' Only on the taller screens does the window follow the panel: panel height plus 326
            ' for the fixed parts above and below it, with minimum and maximum both pinned so the
            ' user cannot resize vertically. Example: a 220-pixel panel gives a 546-pixel window.
            ' Smaller screens keep the designer window size.
            Me.MaximumSize = New Size(Me.Width, newSizeGP.Height + 326)
            Me.MinimumSize = New Size(Me.Width, newSizeGP.Height + 326)
            Me.Size = New Size(Me.Width, newSizeGP.Height + 326)
        End If
        '** Ajustamos los demas controles
        Me.Txt_SubTotalArqueoT.Location = New System.Drawing.Point(Me.Txt_SubTotalArqueoT.Left, Me.Panel1.Bottom + 3)
        ' The subtotal boxes in all three columns sit 3 pixels under the panel's final bottom
        ' edge, so this has to run after the panel resize above.
        Me.Txt_SubTotalArqueo1.Location = New System.Drawing.Point(Me.Txt_SubTotalArqueo1.Left, Me.Panel1.Bottom + 3)
        Me.Txt_SubTotalArqueo2.Location = New System.Drawing.Point(Me.Txt_SubTotalArqueo2.Left, Me.Panel1.Bottom + 3)
        ' Each total box sits 2 pixels under the subtotal box of its own column.
        Me.Txt_TotalArqueoTeorico.Location = New System.Drawing.Point(Me.Txt_TotalArqueoTeorico.Left, Me.Txt_SubTotalArqueoT.Bottom + 2)
        Me.Txt_TotalArqueo1.Location = New System.Drawing.Point(Me.Txt_TotalArqueo1.Left, Me.Txt_SubTotalArqueo1.Bottom + 2)
        Me.Txt_TotalArqueo2.Location = New System.Drawing.Point(Me.Txt_TotalArqueo2.Left, Me.Txt_SubTotalArqueo2.Bottom + 2)
        ' The closing field stacks 2 pixels under the theoretical total, so it follows the chain
        ' panel, subtotal, total.
        Me.Txt_cierre.Location = New System.Drawing.Point(Me.Txt_cierre.Left, Me.Txt_TotalArqueoTeorico.Bottom + 2)

        ' Labels use 8-pixel gaps and their own stacking, starting at the same 3-pixel offset
        ' under the panel as the subtotal boxes.
        Me.Lbl_SubTotal.Location = New System.Drawing.Point(Me.Lbl_SubTotal.Left, Me.Panel1.Bottom + 3)
        Me.Lbl_Total.Location = New System.Drawing.Point(Me.Lbl_Total.Left, Me.Lbl_SubTotal.Bottom + 8)
        Me.Lbl_Cierre.Location = New System.Drawing.Point(Me.Lbl_Cierre.Left, Me.Lbl_Total.Bottom + 8)

        ' Label1 and Label2 share the closing label's top, so they move whenever the closing label
        ' does.
        Me.Label1.Location = New System.Drawing.Point(Me.Label1.Left, Me.Lbl_Cierre.Top)
        Me.Label2.Location = New System.Drawing.Point(Me.Label2.Left, Me.Lbl_Cierre.Top)
    End Sub

#End Region

#End Region

End Class
