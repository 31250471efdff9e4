''' <summary>
''' Records a card payment for the supplier-payment form by choosing a payment method, an amount and
''' a reference. On load it copies into DtFormaPago only those rows of
''' Frm_PagoProveedores.DatosFormaPago whose TipoFPago matches MedioPago, ignoring case. Accept
''' checks the input and converts the amount between Bs and USD with the parent's Txt_TasaUsd rate.
''' It then passes the selected row and the amounts to Frm_PagoProveedores.AgregarPago, and closes
''' only if that call returns True. Validation messages appear in a coloured banner that Timer1
''' hides after a delay.
''' </summary>
Public Class Frm_PagoTarjeta
    ''' <summary>
    ''' Must be set before the form loads, because Load filters by it and Accept picks the currency
    ''' and operation by matching it against exact literal names.
    ''' </summary>
    Public MedioPago As String = ""
    Dim DtFormaPago As New DataTable
    Private Sub Frm_TarjetaSitef_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Clone copies only the schema, so DtFormaPago starts empty and the imported rows keep the
        ' parent's columns, including CodFPago and Descripcion.
        DtFormaPago = Frm_PagoProveedores.DatosFormaPago.Tables(0).Clone


        For Each dr As DataRow In Frm_PagoProveedores.DatosFormaPago.Tables(0).Rows
            If dr("TipoFPago").ToString.ToUpper = MedioPago.ToUpper Then
                DtFormaPago.ImportRow(dr)
            End If
        Next

        Cbo_FormaPago.DataSource = DtFormaPago
        Cbo_FormaPago.DisplayMember = Trim(DtFormaPago.Columns("Descripcion").ColumnName)
        Cbo_FormaPago.ValueMember = Trim(DtFormaPago.Columns("CodFPago").ColumnName)
        ' Starting with no selection means Accept refuses until the user picks a method.
        Cbo_FormaPago.SelectedIndex = -1


    End Sub
    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        Me.Close()
    End Sub

    Private Sub Btn_Aceptar_Click(sender As Object, e As EventArgs) Handles Btn_Aceptar.Click
        Try


            Dim codigoFPago As String
            If Cbo_FormaPago.SelectedIndex < 0 Then
                MensajeLocal("Debe seleccionar un Forma de Pago", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            If String.IsNullOrWhiteSpace(Txt_monto.Text.Trim) Then
                MensajeLocal("Debe indicar el monto", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If
            ' Text that is not a decimal makes CDec throw, and the outer Catch shows that as a
            ' critical message box.
            If CDec(Txt_monto.Text) <= 0D Then
                MensajeLocal("Debe indicar un monto valido", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If
            If String.IsNullOrWhiteSpace(Txt_referencia.Text.Trim) Then
                MensajeLocal("Debe indicar la referencia", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If
            codigoFPago = Cbo_FormaPago.SelectedValue
            Try
                codigoFPago = Cbo_FormaPago.SelectedValue
            Catch exSel As Exception

            End Try

            ' Looks up the full row for the chosen code, and FirstOrDefault yields Nothing if no
            ' row matches.
            Dim dr_formaPago As DataRow = (From r As DataRow In DtFormaPago Where r.Field(Of String)("CodFPago") = codigoFPago).FirstOrDefault()
            'Obtener moneda de la forma de pago seleccionada
            Dim monedaFPago As String = "Bs"
            Dim operacion As String = "D"
            Dim montoBs As Decimal = 0
            Dim montoDsv As Decimal = 0
            Dim montoMFprg As Decimal = 0

            ' With a rate of 40, a debit card amount of 100 gives montoBs 100 and 2.5 USD, while
            ' Tarjeta OM with 2.5 gives montoBs 100. Any other MedioPago keeps Bs, D and zero
            ' amounts.
            Select Case MedioPago
                Case "Tarjeta débito", "Tarjeta crédito"
                    monedaFPago = "Bs"
                    operacion = If(MedioPago = "Tarjeta débito", "D", "C")
                    montoBs = Txt_monto.Text
                    montoDsv = CDec(Txt_monto.Text) / CDec(Frm_PagoProveedores.Txt_TasaUsd.Text)
                    montoMFprg = CDec(Txt_monto.Text) / CDec(Frm_PagoProveedores.Txt_TasaUsd.Text)
                Case "Tarjeta OM"
                    monedaFPago = "USD"
                    operacion = "D"
                    montoBs = CDec(Txt_monto.Text) * CDec(Frm_PagoProveedores.Txt_TasaUsd.Text)
                    montoDsv = Txt_monto.Text
                    montoMFprg = Txt_monto.Text
                Case Else
            End Select


            ' The other arguments are a fixed 1/1/1900 date, empty strings and zeros. A False
            ' result exits without closing, so the user can correct the entry.
            If Not Frm_PagoProveedores.AgregarPago(MedioPago, dr_formaPago, monedaFPago, montoBs, montoDsv, montoMFprg, Txt_referencia.Text, #1/1/1900#, String.Empty, String.Empty, String.Empty, operacion, String.Empty, String.Empty, 0D, 0D) Then Exit Sub

            Me.Close()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' F2 and Escape go through PerformClick, so the keyboard runs the same validation as the
    ''' buttons.
    ''' </summary>
    Private Sub Frm_TarjetaSitef_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.F2
                Me.Btn_Aceptar.PerformClick()
            Case Keys.Escape
                Me.Btn_Cancelar.PerformClick()
        End Select
    End Sub

    Private Sub Frm_TarjetaSitef_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    Private Sub Txt_monto_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_monto.KeyDown
        SoloNum(sender, e)
    End Sub

    Private Sub Txt_monto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_monto.KeyPress
        DecimalPointComa(sender, e)
    End Sub

    Private Sub Txt_referencia_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_referencia.KeyDown
        SoloNumEntero(sender, e)
    End Sub

    ''' <summary>
    ''' Hides the banner and stops the timer, so each message triggers a single tick.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Me.Mensaje.Visible = False
        Me.Timer1.Stop()
    End Sub

    ''' <summary>
    ''' Warnings show red for 10 seconds and success messages green for 5. A new message restarts
    ''' the timer, and any other Tipo value changes nothing.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Me.Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Me.Timer1.Enabled = True
                Me.Timer1.Interval = 10000
                Me.Timer1.Start()
            Case Globales.TipoMensaje.Exito
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Me.Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Me.Timer1.Enabled = True
                Me.Timer1.Interval = 5000
                Me.Timer1.Start()
        End Select

    End Sub
End Class
