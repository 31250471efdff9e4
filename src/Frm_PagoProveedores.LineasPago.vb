' Builds and maintains the payment lines of a supplier payment held in the LINE table of
' DatosPagoProveedor. Btn_Agregar_Click checks the supplier, the three exchange rates and the
' chosen payment method, looks the method up through Ws, then opens the dialog that belongs to
' that payment type. AgregarPago checks the transaction data, works out the percentage amounts
' from the method's row, and then either merges into an existing line or appends a new one. After
' that it refreshes the totals and locks the rate boxes, so later lines reuse the same rates.
' Btn_Eliminar_Click removes a line, renumbers the rest and unlocks the rates once the grid is
' empty, and MensajeLocal shows a coloured banner that Timer1 hides.
Partial Public Class Frm_PagoProveedores
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks run in order and stop at the first failure, each showing a red banner through
    ''' MensajeLocal. A dialog opens only when every check passes and Ws returns at least one row
    ''' for the selected type.
    ''' </summary>
    Private Sub Btn_Agregar_Click(Sender As Object, e As EventArgs) Handles Btn_Agregar.Click


        If String.IsNullOrWhiteSpace(Txt_CodProveedor.Text) Then
            MensajeLocal("Debe seleccionar un proveedor", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If

        ' All three rates are required whatever the payment type, because AgregarPago copies each
        ' of them into every new line.
        If String.IsNullOrWhiteSpace(Txt_TasaUsd.Text) Then
            MensajeLocal("Debe introducir una tasa de cambio Usd", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If

        ' Text that is not a number, and any rate below 0.000001 (zero and negative rates
        ' included), is rejected with a message. The same holds for the Eur and Cop rates below.
        If Not IsNumeric(Txt_TasaUsd.Text) OrElse CDec(Txt_TasaUsd.Text) = 0 OrElse CDec(Txt_TasaUsd.Text) < 0.000001 Then
            MensajeLocal("La tasa de cambio Usd debe ser mayor a cero", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If

        If String.IsNullOrWhiteSpace(Txt_TasaEur.Text) Then
            MensajeLocal("Debe introducir una tasa de cambio Eur", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If

        If Not IsNumeric(Txt_TasaEur.Text) OrElse CDec(Txt_TasaEur.Text) = 0 OrElse CDec(Txt_TasaEur.Text) < 0.000001 Then
            MensajeLocal("La tasa de cambio Eur debe ser mayor a cero", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If

        If String.IsNullOrWhiteSpace(Txt_TasaCop.Text) Then
            MensajeLocal("Debe introducir una tasa de cambio Cop", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If

        If Not IsNumeric(Txt_TasaCop.Text) OrElse CDec(Txt_TasaCop.Text) = 0 OrElse CDec(Txt_TasaCop.Text) < 0.000001 Then
            MensajeLocal("La tasa de cambio Cop debe ser mayor a cero", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If

        If String.IsNullOrWhiteSpace(Txt_CodProveedor.Text) Then
            MensajeLocal("Debe seleccionar un proveedor", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If
        If String.IsNullOrWhiteSpace(Txt_CodProveedor.Text) Then
            MensajeLocal("Debe seleccionar un proveedor", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If
        ' SelectedValue is Nothing when no item is chosen, which is the state AgregarPago leaves
        ' behind by setting SelectedIndex to -1 after each line.
        If Cmb_FormaPago.SelectedValue Is Nothing Then
            MensajeLocal("Debe seleccionar una forma de pago", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If
        ' This value is the key matched by the Select Case below, and a value with no matching
        ' Case opens no dialog.
        Dim TipoPago As String = CStr(Cmb_FormaPago.SelectedValue)

        ' DatosFormaPago is a form-level field, so it keeps this result while the modal dialogs
        ' below are open, and it is cleared only after they close.
        DatosFormaPago = Ws.GetFormaPagoByTipo(TipoPago)

        ' Two failure cases get different messages: a result with no tables, and a first table
        ' with no rows.
        If DatosFormaPago.Tables.Count > 0 Then
            If DatosFormaPago.Tables(0).Rows.Count <= 0 Then
                MensajeLocal("La forma de pago seleccionada no se encuetra configurada", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If
        Else
            MensajeLocal("No se encontraron medios de pagos configurados", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If

        ' Each branch only opens a dialog and adds no line itself. The "Otras Formas de Pago" case
        ' does nothing.
        Select Case TipoPago

            Case "Efectivo"
                ' A new Frm_Monto is created on every click and set up for a Bs amount: a
                ' 15-character limit, decimals allowed, starting text 0 with two decimals, and
                ' Fila set to -1.
                Dim fm As New Frm_Monto With {
                    .Caso = "PAGO_PROVEEDOR_EFECTIVO",
                    .StartPosition = FormStartPosition.CenterScreen,
                    .TopMost = True,
                    .Text = "Ingrese Monto"
                }
                fm.txt_filtro.MaxLength = 15
                fm.Lbl_nombre.Text = "Monto Bs"
                fm.Label4.Visible = False
                fm.Lbl_Codigo.Text = ""
                fm.Label2.Visible = False
                fm.Lbl_Descripcion.Text = ""
                fm.PermiteDecimal = True
                fm.txt_filtro.Text = FormatNumber(0, 2)
                fm.Fila = -1
                fm.BringToFront()
                fm.txt_filtro.SelectAll()
                fm.txt_filtro.Focus()
                fm.ShowDialog()

            ' The remaining types reuse a default form instance. If that instance is already
            ' created it is only raised to the front, otherwise it is configured and shown
            ' modally.
            Case "Efectivo OM"
                If Not Frm_PagoEfectivoOM.Created Then
                    Frm_PagoEfectivoOM.StartPosition = FormStartPosition.CenterScreen
                    Frm_PagoEfectivoOM.TopMost = True
                    Frm_PagoEfectivoOM.ShowDialog()
                Else
                    Frm_PagoEfectivoOM.TopMost = True
                    Frm_PagoEfectivoOM.BringToFront()
                End If

            ' The three card types share Frm_PagoTarjeta and differ only in the MedioPago they set
            ' and in the amount label, which reads "Monto Usd" for "Tarjeta OM". Both are set only
            ' when the form is not yet created.
            Case "Tarjeta débito"
                If Not Frm_PagoTarjeta.Created Then
                    Frm_PagoTarjeta.Lbl_monto.Text = "Monto"
                    Frm_PagoTarjeta.MedioPago = "Tarjeta débito"
                    Frm_PagoTarjeta.StartPosition = FormStartPosition.CenterScreen
                    Frm_PagoTarjeta.TopMost = True
                    Frm_PagoTarjeta.ShowDialog()
                Else
                    Frm_PagoTarjeta.TopMost = True
                    Frm_PagoTarjeta.BringToFront()
                End If

            Case "Tarjeta crédito"
                If Not Frm_PagoTarjeta.Created Then
                    Frm_PagoTarjeta.Lbl_monto.Text = "Monto"
                    Frm_PagoTarjeta.MedioPago = "Tarjeta crédito"
                    Frm_PagoTarjeta.StartPosition = FormStartPosition.CenterScreen
                    Frm_PagoTarjeta.TopMost = True
                    Frm_PagoTarjeta.ShowDialog()
                Else
                    Frm_PagoTarjeta.TopMost = True
                    Frm_PagoTarjeta.BringToFront()
                End If

            Case "Tarjeta OM"
                If Not Frm_PagoTarjeta.Created Then
                    Frm_PagoTarjeta.Lbl_monto.Text = "Monto Usd"
                    Frm_PagoTarjeta.MedioPago = "Tarjeta OM"
                    Frm_PagoTarjeta.StartPosition = FormStartPosition.CenterScreen
                    Frm_PagoTarjeta.TopMost = True
                    Frm_PagoTarjeta.ShowDialog()
                Else
                    Frm_PagoTarjeta.TopMost = True
                    Frm_PagoTarjeta.BringToFront()
                End If

            Case "Transferencia"
                If Not Frm_PagoTranferencia.Created Then
                    Frm_PagoTranferencia.StartPosition = FormStartPosition.CenterScreen
                    Frm_PagoTranferencia.TopMost = True
                    Frm_PagoTranferencia.ShowDialog()
                Else
                    Frm_PagoTranferencia.TopMost = True
                    Frm_PagoTranferencia.BringToFront()
                End If

            Case "Transferencia OM"
                If Not Frm_PagoTransferenciaOM.Created Then
                    Frm_PagoTransferenciaOM.StartPosition = FormStartPosition.CenterScreen
                    Frm_PagoTransferenciaOM.TopMost = True
                    Frm_PagoTransferenciaOM.ShowDialog()
                Else
                    Frm_PagoTransferenciaOM.TopMost = True
                    Frm_PagoTransferenciaOM.BringToFront()
                End If

            Case "Pago móvil"

                If Not Frm_PagoMovil.Created Then
                    Frm_PagoMovil.StartPosition = FormStartPosition.CenterScreen
                    Frm_PagoMovil.TopMost = True
                    Frm_PagoMovil.ShowDialog()
                Else
                    Frm_PagoMovil.TopMost = True
                    Frm_PagoMovil.BringToFront()
                End If

            Case "Otras Formas de Pago"

        End Select
        ' Clear empties the rows of every table in DatosFormaPago. It runs for every type that
        ' reached the Select, including types with no Case.
        DatosFormaPago.Clear()
    End Sub

    ''' <summary>
    ''' Returns True when a line was added or merged, and False after showing a message when
    ''' validation fails or an exception occurs. Whatever is passed for PorcITF and PorcISLR is
    ''' replaced by the PorcDebBanc and PorcRetISLR columns of DrFormaPago.
    ''' </summary>
    Public Function AgregarPago(TipoPago As String, DrFormaPago As DataRow, CodMoneda As String,
                              MontoBs As Decimal, MontoUsd As Decimal, MontoOM As Decimal, Optional NroTransaccion As String = "", Optional FechaTransferencia As DateTime = #1/1/1900#,
                              Optional RifTrasnferencia As String = "", Optional TelefonoTrasnferencia As String = "", Optional NroLote As String = "",
                              Optional TipoTarjeta As String = "", Optional CodigoBanco As String = "", Optional NombreBanco As String = "",
                              Optional PorcITF As Decimal = 0, Optional PorcISLR As Decimal = 0) As Boolean
        Dim MontoITF As Decimal = 0
        Dim MontoISLR As Decimal = 0

        Try

            ' A transaction number is required for the transfer and card types. Only the transfer
            ' and mobile-payment types also need a bank code and a trimmed number of at least six
            ' characters; for example "12345" is rejected and " 123456 " passes.
            If New String() {"Transferencia", "Transferencia OM", "Pago móvil", "Tarjeta débito", "Tarjeta crédito", "Tarjeta OM"}.Contains(TipoPago) Then
                If String.IsNullOrWhiteSpace(NroTransaccion) Then
                    MensajeLocal("Debe colocar un número de transacción", Globales.TipoMensaje.Advertencia)
                    Return False
                Else
                    If New String() {"Transferencia", "Transferencia OM", "Pago móvil"}.Contains(TipoPago) Then
                        '-------- Validaciones de transferencia
                        If String.IsNullOrWhiteSpace(CodigoBanco) Then
                            MensajeLocal("Debe seleccionar un banco", Globales.TipoMensaje.Advertencia)
                            Return False
                        Else
                            If NroTransaccion.Trim.Length < 6 Then
                                MensajeLocal(String.Format("El número de transacción debe contener minimo {0} digitos", 6), Globales.TipoMensaje.Advertencia)
                                Return False
                            End If
                        End If
                    End If
                End If
            End If

            '--- Ver si aplica o no
            PorcITF = DrFormaPago("PorcDebBanc")
            PorcISLR = DrFormaPago("PorcRetISLR")

            ' The amounts come only from MontoBs. For example, MontoBs 1000 with PorcITF 2 gives
            ' 1000 * (2 / 100) = 20. A zero or negative percentage leaves the amount at 0.
            If PorcITF > 0 Then
                MontoITF = MontoBs * (PorcITF / 100)
            End If

            If PorcISLR > 0 Then
                MontoISLR = MontoBs * (PorcISLR / 100)
            End If

            ''--Ver si la forma de pago se acumula
            If ListaFormaPagoAcumulables.Contains(TipoPago) Then

                Dim Dr() As DataRow
                ' "Efectivo OM" lines merge only when CodMoneda also matches, so each currency
                ' stays on its own line. Other accumulable types merge into a single line per
                ' TipoPago.
                If UCase(TipoPago) = UCase("Efectivo OM") Then
                    Dr = DatosPagoProveedor.Tables("LINE").Select(String.Format("TipoPago = '{0}' and CodMoneda = '{1}'", TipoPago, CodMoneda))
                Else
                    Dr = DatosPagoProveedor.Tables("LINE").Select(String.Format("TipoPago = '{0}'", TipoPago))
                End If


                ' When no matching line exists, control falls through and a new row is created, as
                ' for types that do not accumulate.
                If Dr.Length > 0 Then
                    Dim DrC As DataRow = Dr.First
                    ' The three amounts and the ITF and ISLR amounts are added. The rates and the
                    ' other columns keep the values from the first entry.
                    DrC("Monto") += MontoBs
                    DrC("MontoITF") += MontoITF
                    DrC("MontoISLR") += MontoISLR
                    DrC("MontoUsd") += MontoUsd
                    DrC("MontoOM") += MontoOM
                    ' AcceptChanges commits the merged values for the whole dataset. The GoTo then
                    ' skips row creation and goes straight to totalling.
                    DatosPagoProveedor.AcceptChanges()
                    GoTo TotalizarYDarFormato
                End If
            End If
            Dim Dr1 As DataRow = DatosPagoProveedor.Tables("LINE").NewRow
            Dr1.Item("NroPago") = ""
            ' The new number is the row count plus one, so with 3 lines the new line gets 4.
            ' Btn_Eliminar_Click renumbers from 1 after a delete, which keeps the numbers
            ' consecutive.
            Dr1.Item("NroLinea") = DatosPagoProveedor.Tables("LINE").Rows.Count + 1
            Dr1.Item("Fecha") = DP_FechaContabilizacion.Value
            Dr1.Item("Usuario") = Usuario
            Dr1.Item("Monto") = MontoBs
            Dr1.Item("MontoUsd") = MontoUsd
            Dr1.Item("MontoOM") = MontoOM
            Dr1.Item("CodMoneda") = CodMoneda
            ' The rates are read from the boxes that Btn_Agregar_Click validated. CDec parses them
            ' with the current culture.
            Dr1.Item("TasaUSD") = CDec(Txt_TasaUsd.Text)
            Dr1.Item("TasaEUR") = CDec(Txt_TasaEur.Text)
            Dr1.Item("TasaCOP") = CDec(Txt_TasaCop.Text)
            Dr1.Item("TipoPago") = TipoPago
            Dr1.Item("CodFPago") = DrFormaPago("CodFPago")
            Dr1.Item("FormadePago") = DrFormaPago("Descripcion")
            Dr1.Item("CuentaSAP") = DrFormaPago("CodCtaSAP")
            Dr1.Item("NroLote") = NroLote

            Dr1.Item("NroTransaccion") = NroTransaccion
            ' The transfer date is stored only for the transfer and mobile-payment types. Every
            ' other type stores DBNull, whatever was passed.
            Dr1.Item("FechaTransferencia") = If(New String() {"Transferencia", "Transferencia OM", "Pago móvil"}.Contains(TipoPago), FechaTransferencia, DBNull.Value)
            Dr1.Item("RifTrasnferencia") = RifTrasnferencia
            Dr1.Item("TelefonoTrasnferencia") = TelefonoTrasnferencia

            Dr1.Item("CodigoBanco") = CodigoBanco
            Dr1.Item("NombreBanco") = NombreBanco

            Dr1.Item("TipoTarjeta") = TipoTarjeta

            ' These fixed values apply to every new line: IdFPagoSAP 1, the IGTF columns DBNull,
            ' and, below, Enviado False.
            Dr1.Item("IdFPagoSAP") = 1

            Dr1.Item("PorcISLR") = PorcISLR
            Dr1.Item("MontoISLR") = MontoISLR


            Dr1.Item("PorcITF") = PorcITF
            Dr1.Item("MontoITF") = MontoITF


            Dr1.Item("TipoPagoIGTF") = DBNull.Value
            Dr1.Item("FormadePagoIGTF") = DBNull.Value
            Dr1.Item("CuentaSAPIGTF") = DBNull.Value
            Dr1.Item("CodFPagoIGTF") = DBNull.Value

            ' These columns are copied straight from the method's row. If DrFormaPago lacks one of
            ' them, the Catch shows the exception and the method returns False.
            Dr1.Item("CodigoCuentaBancaria") = DrFormaPago("CodigoCuentaBancaria")
            Dr1.Item("CodigoTarjeta") = DrFormaPago("CodigoTarjeta")
            Dr1.Item("CodigoBancoFPago") = DrFormaPago("CodigoBanco")
            Dr1.Item("CodigoCajaERP") = DrFormaPago("CodigoCajaERP")
            Dr1.Item("FormaPagoERP") = DrFormaPago("FormaPagoERP")

            Dr1.Item("IDSucursal") = ConfigPOS.Sucursal.CodSucursal
            Dr1.Item("Enviado") = False

            DatosPagoProveedor.Tables("LINE").Rows.Add(Dr1)
' Both the merge path and the new-row path end here.
TotalizarYDarFormato:
            ''--Totalizar Pago
            TotalizarPago()

            ''---Dar formato pagos
            DarformatoPagos()
            ' Locking the rate boxes keeps every later line on the same rates. Btn_Eliminar_Click
            ' enables them again only when the grid is empty.
            Txt_TasaUsd.Enabled = False
            Txt_TasaEur.Enabled = False
            Txt_TasaCop.Enabled = False
            ' Clearing the selection makes the next Btn_Agregar_Click require a fresh choice of
            ' payment method.
            Cmb_FormaPago.SelectedIndex = -1

            Return True
        Catch ex As Exception
            ' An exception raised after Rows.Add, for example in TotalizarPago, still returns
            ' False even though the row stays in the table.
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Return False
        End Try
    End Function
    Private Sub Btn_Eliminar_Click(Sender As Object, e As EventArgs) Handles Btn_Eliminar.Click
        Try
            ' When the grid is empty nothing is removed, and only the rate boxes are re-enabled
            ' below.
            If Grd_Pagos.Rows.Count > 0 Then
                Dim Row As DataGridViewRow
                Try
                    ' The selected grid row decides which line is removed. If reading CurrentRow
                    ' throws, the first row is used instead.
                    Row = Grd_Pagos.CurrentRow
                Catch ex As Exception
                    Row = Grd_Pagos.Rows(0)
                End Try

                Dim NroLinea As Integer = Row.Cells("NroLinea").Value

                ' The line is found by NroLinea in the LINE table, not by grid position, so the
                ' grid cell must match the table. First throws when nothing matches, and the outer
                ' Catch then shows the message.
                Dim Dr As DataRow = DatosPagoProveedor.Tables("LINE").Select(String.Format("NroLinea='{0}'", Row.Cells("NroLinea").Value)).First

                DatosPagoProveedor.Tables("LINE").Rows.Remove(Dr)
                Dim Temp1 As DataSet = DatosPagoProveedor.GetChanges

                Dim cont As Integer = 0

                For Each r As DataRow In DatosPagoProveedor.Tables("LINE").Rows
                    cont += 1
                    r("NroLinea") = cont
                Next

                Temp1 = DatosPagoProveedor.GetChanges
                ' AcceptChanges commits the removal and the renumbering before the totals are
                ' recomputed.
                DatosPagoProveedor.AcceptChanges()
                TotalizarPago()
            End If
            If Grd_Pagos.Rows.Count = 0 Then
                Txt_TasaUsd.Enabled = True
                Txt_TasaEur.Enabled = True
                Txt_TasaCop.Enabled = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub

    Public Sub TotalizarPago()

        Dim MontoPago As Decimal = 0
        Dim MontoPagoUsd As Decimal = 0
        ' Both sums cover every row in LINE, and an empty table gives 0. For example, lines of
        ' 1000 and 250.50 show 1250.50 as currency with two decimals in VenezuelaFormat. Field(Of
        ' Decimal) throws on a DBNull amount.
        MontoPago = (From S As DataRow In DatosPagoProveedor.Tables("LINE") Select S.Field(Of Decimal)("Monto")).Sum
        MontoPagoUsd = (From S As DataRow In DatosPagoProveedor.Tables("LINE") Select S.Field(Of Decimal)("MontoUsd")).Sum
        Txt_TotalPago.Text = MontoPago.ToString("C2", VenezuelaFormat)
        Txt_TotalPagoUsd.Text = MontoPagoUsd.ToString("C2", USAFormat)
    End Sub


    ''' <summary>
    ''' Hides the banner once the interval set by MensajeLocal has passed, then stops the timer so
    ''' it fires only once per message.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub
    ''' <summary>
    ''' Tipo is compared with the Globales.TipoMensaje values. Advertencia shows a red banner for 10
    ''' seconds and Exito a green one for 5 seconds, while any other value leaves the banner
    ''' unchanged.
    ''' </summary>
    Friend Sub MensajeLocal(Mensaje As String, Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia ' Error
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Me.Timer1.Enabled = True
                Me.Timer1.Interval = 10000
                Timer1.Start()
            Case Globales.TipoMensaje.Exito ' Satisfactorios
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Me.Timer1.Enabled = True
                Me.Timer1.Interval = 5000
                Timer1.Start()
        End Select
    End Sub
End Class
