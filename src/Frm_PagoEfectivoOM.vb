''' <summary>
''' Collects a cash payment in a chosen currency and hands it to Frm_PagoProveedores. On load, the
''' currency combo lists only currencies that have a row for this payment type in
''' Frm_PagoProveedores.DatosFormaPago. Accepting checks the selection and the amount, finds the
''' matching row, works out USD, EUR and amount figures from the rates on Frm_PagoProveedores, and
''' calls its AgregarPago, closing only when that returns True. Enter and F2 go to accept, Escape
''' goes to cancel, and a timer hides the inline message.
''' </summary>
Public Class Frm_PagoEfectivoOM
    ''' <summary>
    ''' This value is matched against the TipoFPago column both when the combo is built and when the
    ''' row for AgregarPago is picked, so the two lookups agree.
    ''' </summary>
    Private ReadOnly MedioPago As String = "Efectivo OM"
#Region "Eventos del formulario"
    Private Sub Frm_PagoEfectivoOM_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LlenarComboMoneda()
        Txt_monto.Focus()
    End Sub
#End Region

#Region "Rutinas y Funciones"
    Private Sub LlenarComboMoneda()
        Dim Datos As DataRow() = (From r In Frm_PagoProveedores.DatosFormaPago.Tables(0)
                                  Where r.Field(Of String)("TipoFPago") = MedioPago).ToArray

        Dim Tabla As New DataTable
        Tabla.Columns.Add("Value", GetType(String))
        Tabla.Columns.Add("Display", GetType(String))


        ' Each currency is added at most once, in the fixed order USD, EUR, COP, even when several
        ' rows share it. COP is offered only when ConfigPOS.Interfaces.VisibleCOP is on. If no row
        ' matches, the combo stays empty and accepting stops at the selection check.
        If (Datos.Where(Function(r) r.Field(Of String)("Moneda") = "USD")).Any Then Tabla.Rows.Add("USD", "Dolares")
        If (Datos.Where(Function(r) r.Field(Of String)("Moneda") = "EUR")).Any Then Tabla.Rows.Add("EUR", "Euros")
        If ConfigPOS.Interfaces.VisibleCOP Then
            If (Datos.Where(Function(r) r.Field(Of String)("Moneda") = "COP")).Any Then Tabla.Rows.Add("COP", "Pesos Colombianos")
        End If


        Cbo_Moneda.DataSource = Tabla
        Cbo_Moneda.DisplayMember = "Display"
        Cbo_Moneda.ValueMember = "Value"
        ' With no preselected currency the user must pick one, because Btn_Aceptar_Click rejects
        ' SelectedIndex -1.
        Cbo_Moneda.SelectedIndex = -1
    End Sub
#End Region

#Region "Controles del formulario"
    Private Sub Btn_Aceptar_Click(sender As Object, e As EventArgs) Handles Btn_Aceptar.Click
        If Cbo_Moneda.SelectedIndex = -1 Then
            FrmMensaje_SoloAceptar.Show("Debe seleccionar un tipo de moneda", "Información del Sistema")
            Exit Sub
        End If

        If String.IsNullOrWhiteSpace(Txt_monto.Text) Then
            MensajeLocal("Debe indicar el monto", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If

        ' Text that is not a number, or an amount of zero or less, is caught with a message.
        Dim MontoValidado As Decimal
        ' Parsing uses NumberStyles.Any with the current culture. Text such as "0" parses but
        ' still fails the greater-than-zero test.
        If Not Decimal.TryParse(Txt_monto.Text, Globalization.NumberStyles.Any, Globalization.CultureInfo.CurrentCulture, MontoValidado) OrElse MontoValidado <= 0 Then
            MensajeLocal("Debe indicar un monto valido", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If

        ' FirstOrDefault gives Nothing when no row matches. The combo lists only currencies found
        ' in this same table, so a listed choice normally has a row.
        Dim DatosSeleccion As DataRow = (From r In Frm_PagoProveedores.DatosFormaPago.Tables(0)
                                         Where r.Field(Of String)("TipoFPago") = MedioPago _
                                         AndAlso r.Field(Of String)("Moneda") = Cbo_Moneda.SelectedValue.ToString()).FirstOrDefault


        '------------CONVERSIONES TANTO EN DOLARES COMO EN EUROS---------------------
        Dim USD As Decimal = CDec(Txt_monto.Text) / CDec(Frm_PagoProveedores.Txt_TasaUsd.Text)
        Dim EUR As Decimal = 0
        Dim MONTO As Decimal = 0

        ' For example, with an amount of 10, TasaEur 4 and TasaUsd 2, the EUR case gives USD = 40
        ' and EUR = 10 * (4 / 2) = 20. With an amount of 100, TasaUsd 2 and TasaCop 4, the COP
        ' case gives USD = 50 and EUR = 25. In every case MONTO keeps the typed amount.
        Select Case Cbo_Moneda.SelectedValue.ToString()
            Case "USD"
                USD = CDec(Txt_monto.Text) * CDec(Frm_PagoProveedores.Txt_TasaUsd.Text)
                EUR = CDec(Txt_monto.Text)
                MONTO = CDec(Txt_monto.Text)

            Case "EUR"
                USD = CDec(Txt_monto.Text) * CDec(Frm_PagoProveedores.Txt_TasaEur.Text)
                EUR = CDec(Txt_monto.Text) * (CDec(Frm_PagoProveedores.Txt_TasaEur.Text) / CDec(Frm_PagoProveedores.Txt_TasaUsd.Text))
                MONTO = CDec(Txt_monto.Text)

            Case "COP"
                USD = CDec(Txt_monto.Text) * (CDec(Frm_PagoProveedores.Txt_TasaUsd.Text) / CDec(Frm_PagoProveedores.Txt_TasaCop.Text))
                EUR = CDec(Txt_monto.Text) / CDec(Frm_PagoProveedores.Txt_TasaCop.Text)
                MONTO = CDec(Txt_monto.Text)

        End Select


        ' AgregarPago receives the payment type, the row, the currency code and the three figures,
        ' and the remaining arguments are empty or zero. Because the form closes only on True, a
        ' rejected payment leaves the entry open for correction.
        If Frm_PagoProveedores.AgregarPago(MedioPago, DatosSeleccion, Cbo_Moneda.SelectedValue.ToString(),
                                           USD, EUR, MONTO, String.Empty, #1/1/1900#, String.Empty, String.Empty,
                                           String.Empty, String.Empty, String.Empty, String.Empty, 0, 0) = True Then Close()

    End Sub

    Private Sub Frm_PagoEfectivoOM_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Dispose()
    End Sub

    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        Close()
    End Sub

    ''' <summary>
    ''' SoloNum filters the key first, and Enter then runs the same validation path as the button.
    ''' </summary>
    Private Sub Txt_Monto_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_monto.KeyDown
        SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then Btn_Aceptar.PerformClick()
    End Sub

    Private Sub Txt_Monto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_monto.KeyPress
        DecimalPointComa(sender, e)
    End Sub
    Private Sub Frm_PagoEfectivoOM_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' PerformClick makes the shortcuts go through the buttons' own handlers, so F2 gets full
        ' validation.
        If e.KeyCode = Keys.F2 Then
            Btn_Aceptar.PerformClick()
        ElseIf e.KeyCode = Keys.Escape Then
            Btn_Cancelar.PerformClick()
        End If

    End Sub
    ''' <summary>
    ''' The timer fires once: it hides the message panel and stops itself.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub
    ''' <summary>
    ''' Advertencia shows white text on red for 10 seconds, and Exito shows white text on green for
    ''' 5 seconds. Any other Tipo value changes nothing.
    ''' </summary>
    Friend Sub MensajeLocal(Mensaje As String, Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia 'Mensaje de error
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 10000
                Timer1.Start()
            Case Globales.TipoMensaje.Exito 'Mensaje de aceptacion
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 5000
                Timer1.Start()
        End Select
    End Sub
#End Region

End Class
