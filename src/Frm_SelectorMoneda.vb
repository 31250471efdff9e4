''' <summary>
''' Lets the user pick a currency from a fixed list of two items, in a modal dialog that stays on
''' top. Show stores the caller's value and a result of 0 in shared fields and shows a new instance.
''' After that it disposes the instance and copies the shared value back into the ByRef argument.
''' Aceptar rejects an empty selection with a red banner that Timer1 hides later. Otherwise it
''' records the chosen code with result 1 and closes.
''' </summary>
Public Class Frm_SelectorMoneda
    Private Shared IdBoton As Integer
    Shared ValorMoneda As String
    Shared SelectorMonedaFormaLibre As Frm_SelectorMoneda

    ''' <summary>
    ''' Works on a new instance, so the result comes back through shared fields. Moneda receives
    ''' "Bs" or "USD", and 1 is returned after Aceptar. A cancelled dialog returns 0 and leaves Moneda as
    ''' the caller passed it.
    ''' </summary>
    Public Overloads Function Show(ByRef Moneda As String) As Integer
        IdBoton = 0
        ValorMoneda = Moneda
        SelectorMonedaFormaLibre = New Frm_SelectorMoneda
        SelectorMonedaFormaLibre.TopMost = True
        SelectorMonedaFormaLibre.StartPosition = FormStartPosition.CenterScreen
        SelectorMonedaFormaLibre.ShowDialog()
        ' A form shown with ShowDialog is only hidden when it closes, so it has to be disposed
        ' here once the call returns.
        SelectorMonedaFormaLibre.Dispose()
        Moneda = ValorMoneda
        Return IdBoton
    End Function

    Private Sub Frm_SelectorMonedaFormaLibre_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim Datos As New DataTable
        Datos.TableName = "Monedas"
        Datos.Columns.Add("Value", GetType(String))
        Datos.Columns.Add("Display", GetType(String))

        Datos.Rows.Add("Bs", "Bolivares")
        Datos.Rows.Add("USD", "Dolares")

        Cbo_Moneda.DataSource = Datos
        ' The combo shows "Bolivares" and "Dolares", while SelectedValue returns "Bs" or "USD".
        Cbo_Moneda.DisplayMember = Trim(Datos.Columns("Display").ColumnName)
        Cbo_Moneda.ValueMember = Trim(Datos.Columns("Value").ColumnName)
        Cbo_Moneda.DropDownStyle = ComboBoxStyle.DropDownList
        ' With no initial selection, Aceptar needs an explicit choice instead of taking the first
        ' row by default.
        Cbo_Moneda.SelectedIndex = -1

    End Sub

    Private Sub Btn_Aceptar_Click(sender As Object, e As EventArgs) Handles Btn_Aceptar.Click
        If Cbo_Moneda.SelectedIndex < 0 Then
            MensajeLocal("Debe seleccionar una moneda", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If
        ' For example, choosing "Dolares" stores "USD", which Show then hands back through Moneda.
        ValorMoneda = Cbo_Moneda.SelectedValue
        IdBoton = 1
        Me.Close()
        MyBase.Dispose()
    End Sub

    ''' <summary>
    ''' Advertencia keeps the banner visible for 10 seconds and Exito for 5. Any other Tipo leaves
    ''' the banner unchanged.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)

        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia '--------- Para Errores ------------------------
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 10000
                Timer1.Start()
            Case Globales.TipoMensaje.Exito '--------- Para Advertencia ---------------------
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 5000
                Timer1.Start()
        End Select
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        ' Stopping the timer makes each banner disappear after a single tick, and the next
        ' MensajeLocal call starts it again.
        Timer1.Stop()
    End Sub
End Class
