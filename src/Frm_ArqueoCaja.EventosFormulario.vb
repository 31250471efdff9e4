' Runs the cash-count form: on load it fills lists of text-box names, formats the screen, fetches
' movement and prior-count data from Globales.Ws, fills the currency combo and builds the CIERRE
' table in DataArqueo. Keyboard shortcuts, the buttons and a Ctrl+Alt+K closing path act on that
' state. The closing path needs three gates in order: the service check of X counts for
' CodApertura and CodCaja, a confirmation dialog, and the authorization form setting
' Globales.Autorizado. Timer1 hides the banner that MensajeLocal shows, and Timer2 moves focus
' once after loading.
Partial Class Frm_ArqueoCaja
    Inherits System.Windows.Forms.Form


#Region "Arqueo_Caja_Sin_Contingencia"
    ''' <summary>
    ''' Disposes the form as soon as closing starts, whether from Esc, Btn_Salir or the window box,
    ''' so its controls and timers go with it.
    ''' </summary>
    Private Sub Frm_ArqueoCaja_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub
    Private Sub Frm_ArqueoCaja_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' F2 and F9 call PerformClick, so a shortcut runs the same handler as a click on the
        ' button, including any checks that handler makes.
        Select Case e.KeyCode
            Case Keys.F2
                Btn_Guardar.PerformClick()
            Case Keys.F9
                Btn_Calculadora.PerformClick()
            Case Keys.Escape
                Me.Close()
        End Select

        ' CTRL+ALT+K
        If e.Control And e.Alt And e.KeyCode = Keys.K Then
            ' The service must confirm the X counts for this opening and box before a Z close is
            ' allowed; otherwise only the error message is shown.
            If Not Globales.Ws.NORVALOR_CIERRE_Z_VerificaCantCierresX(CodApertura, CodCaja) Then
                FrmMensaje_SoloAceptar.Show("Falta realizar el arqueo de caja", Globales.msg_app_error)
            Else
                Dim result As Integer = FrmMensaje_AceptarCancelar.Show("¿DESEA EJECUTAR EL CIERRE DE CAJA?", "Información del Sistema")
                If result = DialogResult.OK Then
                    ' Cleared before the authorization form opens, so a True left from an earlier
                    ' authorization cannot let this close through.
                    Globales.Autorizado = False
                    ' When the authorisation form is not yet created it is shown modally, so the
                    ' check of Globales.Autorizado below waits for the supervisor's answer. When
                    ' it already exists it is hidden and shown modally again, so the check waits
                    ' for the answer as well.
                    If Not Frm_Autorizacion.Created Then
                        Frm_Autorizacion.StartPosition = FormStartPosition.CenterScreen
                        Frm_Autorizacion.Caso = "CIERRE CAJA CONTINGENCIA"
                        Frm_Autorizacion.ShowDialog()
                        Frm_Autorizacion.TopMost = True
                    Else
                        Frm_Autorizacion.StartPosition = FormStartPosition.CenterScreen
                        Frm_Autorizacion.Caso = "CIERRE CAJA CONTINGENCIA"
                        Frm_Autorizacion.Hide()
                        Frm_Autorizacion.ShowDialog()
                        Frm_Autorizacion.TopMost = True
                    End If
                    If Globales.Autorizado Then
                        ' Reset at once so one authorization is used for one close only.
                        Globales.Autorizado = False
                        Globales.Show_Progress(Globales.msg_processing, 30)
                        ' Saving stays blocked while CerrarZ runs. On success the button is left
                        ' disabled; on failure it is re-enabled so the count can be saved or
                        ' retried.
                        Btn_Guardar.Enabled = False
                        If CerrarZ() Then
                            Try
                                ' Any error while closing the progress splash is ignored, so it
                                ' cannot hide the outcome of CerrarZ.
                                Globales.CerrarSplashRobusto()
                            Catch
                            End Try
                        Else
                            Try
                                Globales.CerrarSplashRobusto()
                            Catch
                            End Try
                            Btn_Guardar.Enabled = True
                        End If

                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Hides the banner once the interval set by MensajeLocal has passed, then stops, so it fires
    ''' only once per message.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As System.EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub
    ''' <summary>
    ''' The parameter Mensaje hides the panel of the same name, so the panel is reached as
    ''' Me.Mensaje. A warning shows red for 10000 ms and a success green for 5000 ms; any other Tipo
    ''' changes nothing.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White : Me.Timer1.Enabled = True : Me.Timer1.Interval = 10000 : Me.Timer1.Start()
            Case Globales.TipoMensaje.Exito
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White : Me.Timer1.Enabled = True : Me.Timer1.Interval = 5000 : Me.Timer1.Start()
        End Select
    End Sub
    Private Sub Btn_Salir_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Salir.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Launches the system calculator. Any start failure is swallowed. Dispose frees only the
    ''' Process object and leaves the calculator running.
    ''' </summary>
    Private Sub Btn_Calculadora_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Calculadora.Click
        Try
            Dim info As New ProcessStartInfo
            Dim process As New System.Diagnostics.Process
            info.FileName = "calc.exe"
            info.Arguments = ""
            process.StartInfo = info
            process.Start()
            process.Dispose()
        Catch
        End Try
    End Sub
    Private Sub Txt_Comentarios_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs)
        ' Enter in the comments box saves instead of adding a line, and Handled stops the key from
        ' going further.
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Btn_Guardar.PerformClick()
        End If
    End Sub
    ''' <summary>
    ''' Runs once, 100 ms after a successful load, so the cash field gets focus and has its text
    ''' selected after the form is on screen, since focus set during Load may not take effect.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As System.EventArgs) Handles Timer2.Tick
        Txt_Efectivo1.Focus()
        Txt_Efectivo1.SelectAll()
        Timer2.Stop()
    End Sub
    Private Sub Frm_ArqueoCaja_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Starts every opening of the form with no authorization pending.
        Globales.Autorizado = False
        Try
            ' Names are stored in upper case, so any lookup against these lists has to compare
            ' upper-cased control names.
            CargarLitasObtjetosEspeciales()

            ToolTip1.IsBalloon = True
            ToolTip1.UseFading = True
            ToolTip1.ToolTipIcon = ToolTipIcon.Info
            ToolTip1.InitialDelay = 500
            ToolTip1.AutoPopDelay = 5000
            ToolTip1.ReshowDelay = 200

            DarFormatoPantalla()

            If Not Globales.ConfigPOS.Interfaces.TeoricoVisible Then
                OcultarTeorico()
            End If


            ' Movements are read for this opening, seller and shift, and earlier X counts for this
            ' opening and box; both must arrive before the combo and the amounts are loaded.
            DataMontos = Globales.Ws.GetCierre_Z_MovimientosCaja(CodApertura, CodigoVendedorPOS, NroTurno)
            DataMontosArqueo = Globales.Ws.NORVALOR_CIERRE_Z_ArqueosX(CodApertura, CodCaja)

            LlenarComboMoneda()
            CargarMontosparaArqueo()
            Correlativo()
            LlenarData()

            Txt_Efectivo1.Focus()
            Txt_Efectivo1.SelectAll()

            ' Indexes follow the row order in LlenarComboMoneda: 0 is Bs and 1 is USD. Any other
            ' display currency stays on Bs.
            If Globales.ConfigPOS.Interfaces.MonedaVisualizaion = "USD" Then
                cmb_Moneda.SelectedIndex = 1
            Else
                cmb_Moneda.SelectedIndex = 0
            End If


            ' Set only when every step above completes. If any step throws, the catch shows the
            ' error and ends Load, and this line and the focus timer are skipped.
            Loaded = True

            Timer2.Interval = 100
            Timer2.Enabled = True
            Timer2.Start()

        Catch ex As Exception
            FrmMensaje_SoloAceptar.Show(ex.Message, Globales.msg_app_error)
        End Try
    End Sub
    ''' <summary>
    ''' Entries are appended, so each call adds the names again. Most informational concepts have
    ''' three boxes (base, 1 and 2), while Txt_Retenciones has one.
    ''' </summary>
    Private Sub CargarLitasObtjetosEspeciales()
        ListaTxt_Infomativos.Add(UCase(Txt_Retenciones.Name))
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


        ' The second list holds the theoretical boxes for amounts that are counted: cash in each
        ' currency, cards, transfers and the electronic payment methods.
        ListaTxt_TeoricosArqueable.Add(UCase(Txt_Efectivo.Name))
        ListaTxt_TeoricosArqueable.Add(UCase(Txt_Dolares.Name))
        ListaTxt_TeoricosArqueable.Add(UCase(Txt_Euros.Name))
        ListaTxt_TeoricosArqueable.Add(UCase(Txt_Pesos.Name))
        ListaTxt_TeoricosArqueable.Add(UCase(Txt_TarjDebito.Name))
        ListaTxt_TeoricosArqueable.Add(UCase(Txt_TarjCredito.Name))
        ListaTxt_TeoricosArqueable.Add(UCase(Txt_TarjetaUSD.Name))
        ListaTxt_TeoricosArqueable.Add(UCase(Txt_Transferencia.Name))
        ListaTxt_TeoricosArqueable.Add(UCase(Txt_TransferenciaUSD.Name))
        ListaTxt_TeoricosArqueable.Add(UCase(Txt_Merchant.Name))
        ListaTxt_TeoricosArqueable.Add(UCase(Txt_Megasoft.Name))
        ListaTxt_TeoricosArqueable.Add(UCase(Txt_PagoMovil.Name))
        ListaTxt_TeoricosArqueable.Add(UCase(Txt_BioPago.Name))
        ListaTxt_TeoricosArqueable.Add(UCase(Txt_Cashea.Name))

    End Sub
    ''' <summary>
    ''' Code and value hold the same text. Rows are added in a fixed order (Bs, USD, EUR, then COP
    ''' only when VisibleCOP is set), and Frm_ArqueoCaja_Load relies on that order when it picks an
    ''' index.
    ''' </summary>
    Private Sub LlenarComboMoneda()
        Dim _DataMoneda As New DataSet
        _DataMoneda.Tables.Add("Table")
        _DataMoneda.Tables(0).Columns.Add("Cod", GetType(String))
        _DataMoneda.Tables(0).Columns.Add("Value", GetType(String))

        _DataMoneda.Tables(0).Rows.Add("Bs", "Bs")
        _DataMoneda.Tables(0).Rows.Add("USD", "USD")
        _DataMoneda.Tables(0).Rows.Add("EUR", "EUR")
        If Globales.ConfigPOS.Interfaces.VisibleCOP Then
            _DataMoneda.Tables(0).Rows.Add("COP", "COP")
        End If
        cmb_Moneda.DataSource = _DataMoneda.Tables(0)
        cmb_Moneda.DisplayMember = Trim(_DataMoneda.Tables(0).Columns("Cod").ColumnName)
        cmb_Moneda.ValueMember = Trim(_DataMoneda.Tables(0).Columns("Value").ColumnName)
        cmb_Moneda.SelectedIndex = 0
    End Sub
    Private Sub LlenarData()
        ' The service returns the empty table structure for the close, and the rows below are
        ' added to its CIERRE table.
        DataArqueo = Globales.Ws.GetStructuraTablasCierre("X0X0X0")

        ' Cuando instancias DataArqueo, esta es tu Tabla Principal. 
        ' Cuando a DataArqueo le ingresas una tabla (dt) ó le ingresas una fila en la tabla DataArqueo.TAbles("Flujo"), 
        ' si tu actualizas el valor de la columna, el cambio se guarda en DataArqueo 

        Dim _Registro As DataRow
        ' The first row uses rate 1 and the current date and time; the USD and euro rows that
        ' follow use today's date at midnight.
        _Registro = DataArqueo.Tables("CIERRE").NewRow : PopulateCierreRow(_Registro, 1D, Date.Now)
        DataArqueo.Tables("CIERRE").Rows.Add(_Registro)


        Dim _Registro2 As DataRow
        _Registro2 = DataArqueo.Tables("CIERRE").NewRow : PopulateCierreRow(_Registro2, Globales.ConfigPOS.TasaCambio.TasaUsd, Date.Today)
        DataArqueo.Tables("CIERRE").Rows.Add(_Registro2)

        Dim _Registro3 As DataRow
        _Registro3 = DataArqueo.Tables("CIERRE").NewRow : PopulateCierreRow(_Registro3, Globales.ConfigPOS.TasaCambio.TasaEuro, Date.Today)
        DataArqueo.Tables("CIERRE").Rows.Add(_Registro3)

        Dim _Registro4 As DataRow
        ' The pesos row takes _Registro2 as its source, so the USD row must be filled before this
        ' line runs.
        _Registro4 = DataArqueo.Tables("CIERRE").NewRow : PopulateCierreRowFromDataRow(_Registro4, _Registro2, Globales.ConfigPOS.TasaCambio.TasaPesos, Date.Today)
        DataArqueo.Tables("CIERRE").Rows.Add(_Registro4)

    End Sub
#End Region
End Class
