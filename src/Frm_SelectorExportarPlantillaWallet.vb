''' <summary>
''' Dialog that fetches a wallet export template for the screen named by Caso, stores it on that
''' screen and closes.
''' </summary>
Public Class Frm_SelectorExportarPlantillaWallet

    ''' <summary>
    ''' Caso must be set before the form loads; any value other than the three handled ones leaves
    ''' the combos unfilled and makes Aceptar do nothing.
    ''' </summary>
    Public Caso As String = ""

    ''' <summary>
    ''' Runs on the Aceptar button and on F2 through the key handler. Each of the three cases checks
    ''' that a group and a status are picked and works out the currency. It then asks the service
    ''' for the template, gives a copy to the screen tied to that case, and closes. The branches
    ''' differ only in which screen's DatosPlantillaExportacion receives the result.
    ''' </summary>
    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Aceptar.Click

        Select Case Caso

            Case "RECARGA_WALLET"

                Dim Moneda As String = ""

                ' A SelectedIndex of -1 means nothing is picked. The method returns before any
                ' service call, and the list is dropped open so the user can choose at once.
                If Cbo_GrpWallet.SelectedIndex <= -1 Then
                    MensajeLocal("Debe seleccionar un grupo de Wallet a exportar", Globales.TipoMensaje.Advertencia)
                    Cbo_GrpWallet.Focus()
                    Cbo_GrpWallet.DroppedDown = True
                    Exit Sub
                End If

                Dim DatosModulos As New DataTable
                DatosModulos = Cbo_GrpWallet.DataSource

                If Not Cbo_GrpWallet.SelectedValue = "Todos" Then
                    Moneda = DatosModulos.Rows(Cbo_GrpWallet.SelectedIndex)("Moneda")
                End If

                ' Load sets this combo to index 0, so this check only stops the user if the
                ' selection was cleared afterwards.
                If Cbo_Estatus.SelectedIndex <= -1 Then
                    MensajeLocal("Debe seleccionar un estatus de Wallet a exportar", Globales.TipoMensaje.Advertencia)
                    Cbo_Estatus.Focus()
                    Cbo_Estatus.DroppedDown = True
                    Exit Sub
                End If

                Dim Ws_Resultado As New DataSet

                ' If the service call throws, the error is shown and the dialog stays open
                ' without handing anything to the target screen.
                Try
                    Ws_Resultado = Ws.GetWalletPlantillaExportacion(Cbo_GrpWallet.SelectedValue, Moneda, Cbo_Estatus.SelectedValue)
                Catch ex As Exception
                    MensajeLocal("Error al obtener la plantilla de exportación: " & ex.Message, Globales.TipoMensaje.Advertencia)
                    Exit Sub
                End Try

                ' Copy hands the target screen its own DataSet, separate from this dialog's.
                Frm_RecargaMasivaWallet.DatosPlantillaExportacion = Ws_Resultado.Copy

                Me.Close()

            ' Same flow as RECARGA_WALLET, but the template goes to the debit screen.
            Case "NOTA_DEBITO_WALLET"

                Dim Moneda As String = ""

                If Cbo_GrpWallet.SelectedIndex <= -1 Then
                    MensajeLocal("Debe seleccionar un grupo de Wallet a exportar", Globales.TipoMensaje.Advertencia)
                    Cbo_GrpWallet.Focus()
                    Cbo_GrpWallet.DroppedDown = True
                    Exit Sub
                End If

                Dim DatosModulos As New DataTable
                DatosModulos = Cbo_GrpWallet.DataSource

                If Not Cbo_GrpWallet.SelectedValue = "Todos" Then
                    Moneda = DatosModulos.Rows(Cbo_GrpWallet.SelectedIndex)("Moneda")
                End If

                If Cbo_Estatus.SelectedIndex <= -1 Then
                    MensajeLocal("Debe seleccionar un estatus de Wallet a exportar", Globales.TipoMensaje.Advertencia)
                    Cbo_Estatus.Focus()
                    Cbo_Estatus.DroppedDown = True
                    Exit Sub
                End If

                Dim Ws_Resultado As New DataSet

                Try
                    Ws_Resultado = Ws.GetWalletPlantillaExportacion(Cbo_GrpWallet.SelectedValue, Moneda, Cbo_Estatus.SelectedValue)
                Catch ex As Exception
                    MensajeLocal("Error al obtener la plantilla de exportación: " & ex.Message, Globales.TipoMensaje.Advertencia)
                    Exit Sub
                End Try

                Frm_DebitoMasivoWallet.DatosPlantillaExportacion = Ws_Resultado.Copy

                Me.Close()

            ' Same flow again, with the result going to the mass activation screen.
            Case "ACTIVACION_MASIVA_WALLET"

                Dim Moneda As String = ""

                If Cbo_GrpWallet.SelectedIndex <= -1 Then
                    MensajeLocal("Debe seleccionar un grupo de Wallet a exportar", Globales.TipoMensaje.Advertencia)
                    Cbo_GrpWallet.Focus()
                    Cbo_GrpWallet.DroppedDown = True
                    Exit Sub
                End If

                Dim DatosModulos As New DataTable
                DatosModulos = Cbo_GrpWallet.DataSource

                If Not Cbo_GrpWallet.SelectedValue = "Todos" Then
                    Moneda = DatosModulos.Rows(Cbo_GrpWallet.SelectedIndex)("Moneda")
                End If

                If Cbo_Estatus.SelectedIndex <= -1 Then
                    MensajeLocal("Debe seleccionar un estatus de Wallet a exportar", Globales.TipoMensaje.Advertencia)
                    Cbo_Estatus.Focus()
                    Cbo_Estatus.DroppedDown = True
                    Exit Sub
                End If

                Dim Ws_Resultado As New DataSet

                Try
                    Ws_Resultado = Ws.GetWalletPlantillaExportacion(Cbo_GrpWallet.SelectedValue, Moneda, Cbo_Estatus.SelectedValue)
                Catch ex As Exception
                    MensajeLocal("Error al obtener la plantilla de exportación: " & ex.Message, Globales.TipoMensaje.Advertencia)
                    Exit Sub
                End Try

                Frm_ActivacionMasivaWallet.DatosPlantillaExportacion = Ws_Resultado.Copy

                Me.Close()



        End Select

    End Sub

    ''' <summary>
    ''' Shows text in the Mensaje strip, red for Advertencia and green for Exito, and starts Timer1
    ''' so the strip hides itself. Any other Tipo value changes nothing on screen. Every alert in
    ''' this form passes through here.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)

        Select Case Tipo


            Case Globales.TipoMensaje.Advertencia 'Mensaje de alerta

                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                ' Timer1 is shared by both message kinds. A later message sets the interval again
                ' for the strip that is showing.
                Me.Timer1.Enabled = True
                ' An alert stays visible for 10 seconds and an approval for 5, until Timer1 ticks.
                Me.Timer1.Interval = 10000
                Me.Timer1.Start()

            Case Globales.TipoMensaje.Exito 'Mensaje de aprobacion

                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                Me.Timer1.Enabled = True
                Me.Timer1.Interval = 5000
                Me.Timer1.Start()

        End Select

    End Sub

    ''' <summary>
    ''' The timer fires once: the first tick hides the message strip and stops it.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Hides the strip whichever kind of message was shown, and stopping the timer keeps it
        ' from firing again.
        Me.Mensaje.Visible = False
        Timer1.Stop()

    End Sub


    ''' <summary>
    ''' KeyPreview is on, so the form sees ESC and F2 before the focused combo does and both
    ''' shortcuts work from any control.
    ''' </summary>
    Private Sub Texto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        ' Keys other than Escape and F2 are not handled and reach the focused control as usual.
        Select Case e.KeyCode

            Case Keys.Escape
                ' PerformClick goes through the button's Click handler, so Escape closes the form
                ' just as Cancelar does.
                Btn_Cancelar.PerformClick()
                Exit Sub

            Case Keys.F2
                ' F2 goes through the same checks and service call as clicking Aceptar, including
                ' its early returns.
                Btn_Aceptar.PerformClick()
                Exit Sub

        End Select

    End Sub

    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Fills the group, currency and status combos for the three known values of Caso. For any
    ''' other value the combos stay empty and Aceptar's Select Case matches nothing.
    ''' </summary>
    Private Sub Monto_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' The timer ticks once, 100 ms after load, and then selects the form.
        Me.Timer2.Enabled = True
        Me.Timer2.Interval = 100
        Me.Timer2.Start()

        Select Case Caso

            Case "RECARGA_WALLET", "NOTA_DEBITO_WALLET", "ACTIVACION_MASIVA_WALLET"

                'Cbo_GrpWallet

                Dim Datos As New DataSet
                ' The service returns only the wallet groups for the current user. The first table
                ' of the result feeds the group combo.
                Datos = Ws.GetGrupoWalletByUsuario(Usuario)

                Dim Fila = Datos.Tables(0).NewRow
                Fila("GrpWallet") = "Todos"
                Fila("Nombre") = "Todos"
                Datos.Tables(0).Rows.InsertAt(Fila, 0)

                Me.Cbo_GrpWallet.DataSource = Datos.Tables(0)
                Me.Cbo_GrpWallet.DisplayMember = Trim(Datos.Tables(0).Columns("Nombre").ColumnName)
                Me.Cbo_GrpWallet.ValueMember = Trim(Datos.Tables(0).Columns("GrpWallet").ColumnName)
                Me.Cbo_GrpWallet.SelectedIndex = 0


                'Cbo_Moneda
                Dim DT_TipoM As New DataTable
                DT_TipoM.Reset()
                DT_TipoM.Columns.Add("Display", GetType(String))
                DT_TipoM.Columns.Add("Value", GetType(String))

                DT_TipoM.Rows.Add("Todas", "Todas")
                DT_TipoM.Rows.Add("USD", "USD")
                DT_TipoM.Rows.Add("Bs", "Bs")

                ' The currency combo gets fixed entries with the same text for display and value,
                ' and it starts on "Todas".
                Me.Cbo_Moneda.DataSource = DT_TipoM
                Me.Cbo_Moneda.DisplayMember = Trim(DT_TipoM.Columns("Display").ColumnName)
                Me.Cbo_Moneda.ValueMember = Trim(DT_TipoM.Columns("Value").ColumnName)
                Me.Cbo_Moneda.SelectedIndex = 0

                'Cbo_Estatus
                Dim DT_Estatus As New DataTable
                DT_Estatus.Reset()
                DT_Estatus.Columns.Add("Display", GetType(String))
                DT_Estatus.Columns.Add("Value", GetType(String))

                ' The Value column is what goes to the service: "2" for all, "0" for active, "1"
                ' for inactive.
                DT_Estatus.Rows.Add("Todas", "2")
                ' Display text and value differ here on purpose, because the service expects the
                ' numeric code rather than the label.
                DT_Estatus.Rows.Add("Activas", "0")
                DT_Estatus.Rows.Add("Inactivas", "1")

                Me.Cbo_Estatus.DataSource = DT_Estatus
                Me.Cbo_Estatus.DisplayMember = Trim(DT_Estatus.Columns("Display").ColumnName)
                Me.Cbo_Estatus.ValueMember = Trim(DT_Estatus.Columns("Value").ColumnName)
                ' Starts on "Todas", so a status is always selected unless the user clears it.
                Me.Cbo_Estatus.SelectedIndex = 0

        End Select

    End Sub


    ''' <summary>
    ''' Stopping first makes this run only once. Me.Select then activates the form, so its key
    ''' handler can catch Escape and F2 right after opening.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Me.Timer2.Stop()
        Me.Select()
    End Sub

    ''' <summary>
    ''' Every way of closing ends here: Cancelar, Escape, or a successful Aceptar.
    ''' </summary>
    Private Sub Frm_Monto_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub



End Class
