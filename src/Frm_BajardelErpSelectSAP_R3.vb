' Downloads master data from an ERP web service and loads it into the local back office, one
' section per check box the user ticks. Btn_Guardar_Click checks the selection, locks the check
' boxes and starts BackgroundWorker1, whose DoWork runs Sincronizar_Datos on a worker thread. That
' method reports text and percentages through ReportProgress to BackgroundWorker1_ProgressChanged,
' and checks CancellationPending between sections and inside batch loops. Each section reads JSON
' from Ws_Sap, turns it into a DataSet and passes the first table to a matching Ws_Local method,
' where a result of "0" means success. The shared Autorizado flag gates the stock and serial
' boxes, and cancelling, closing or finishing a run goes through CancelAsync and
' BackgroundWorker1_RunWorkerCompleted.
Imports System.ComponentModel

Public Class Frm_BajardelErpSelectSAP_R3
    ''' <summary>
    ''' Proxy for the local service that receives and stores each downloaded table. Load gives it
    ''' the same host as Ws, with the page name swapped.
    ''' </summary>
    Dim Ws_Local As New ServicioSAPR3.SAPR3WS
    ''' <summary>
    ''' Proxy that fetches the source data. Its Url is Ws.Url when ConfigPOS.ERP.TipoConexion is
    ''' "Local", otherwise ConfigPOS.ERP.UrlERP. It is set in Load and again at the start of every
    ''' run.
    ''' </summary>
    Dim Ws_Sap As New ServicioSAPR3.SAPR3WS
    ''' <summary>
    ''' Sincronizar_Datos declares its own local Resultado, which hides this field, so the sections
    ''' never write here.
    ''' </summary>
    Dim Resultado As String
    Dim BajarDatosErp As New DataSet
    Dim BajarDatosArticulos As New DataSet
    Dim BajarDatosCondPago As New DataSet
    Dim BajarDatosBancos As New DataSet
    Dim BajarDatosFabricante As New DataSet
    Dim BajarDatosFormaPago As New DataSet
    Dim BajarDatosListaPrecio As New DataSet
    Dim BajarDatosVendedores As New DataSet
    Dim Correlativo As String
    Dim Contador As Integer
    Dim Acumulador As Decimal
    Dim Acum As Decimal
    Friend Chk_Select As New System.Windows.Forms.DataGridViewCheckBoxColumn
    ''' <summary>
    ''' dif and porcien are written from the worker thread in the batched sections. dif is the
    ''' rounded percentage of rows still to send, and porcien is 100 minus dif, passed to
    ''' ReportProgress.
    ''' </summary>
    Dim dif As Integer
    Dim porcien As Integer

    ''' <summary>
    ''' F2 clicks Btn_Guardar (start) and F4 clicks Btn_Cancelar. Escape closes the form through
    ''' FormClosing, so a running sync still asks for confirmation. F3 has no action.
    ''' </summary>
    Private Sub Frm_Destino_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F2
                Me.Btn_Guardar.PerformClick()
            Case Keys.F4
                Me.Btn_Cancelar.PerformClick()
            Case Keys.Escape
                Me.Close()
            Case Keys.F3
        End Select
    End Sub

    ''' <summary>
    ''' Re-enables every check box inside the form's group boxes after Btn_Guardar_Click locked
    ''' them, then unchecks chk_seleccionar. If that box was checked, the change fires
    ''' chk_seleccionar_CheckedChanged, which now finds the boxes enabled and unchecks them all. If
    ''' it was already unchecked, no event fires and the earlier choices stay ticked.
    ''' </summary>
    Private Sub LimpiarControles()
        Dim groupBoxes = Me.Controls.OfType(Of GroupBox)()
        Dim checkBoxes As IEnumerable(Of CheckBox)
        For Each item In groupBoxes
            checkBoxes = item.Controls.OfType(Of CheckBox)()
            For Each item2 In checkBoxes
                item2.Enabled = True
            Next
        Next
        chk_seleccionar.Checked = False
    End Sub

    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        ' Only a Yes answer requests cancellation and resets the progress display. The worker
        ' stops at its next CancellationPending check, not at once, so a service call in progress
        ' finishes first.
        If MessageBox.Show("Se cancelaran los procesos en curso,¿Desea continuar?", "Información del Sistema", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = System.Windows.Forms.DialogResult.Yes Then
            If BackgroundWorker1.WorkerSupportsCancellation = True Then
                BackgroundWorker1.CancelAsync()
            End If
            ProgressBar1.Value = 0
            Label3.Text = "0%"
            ' Unlocks the check boxes so a new selection can be made once the worker has stopped.
            LimpiarControles()
        End If
        ' Runs whatever the answer was, so the stock and serial authorization must be obtained
        ' again the next time those boxes are ticked.
        Autorizado = False
    End Sub

    ''' <summary>
    ''' One-shot timer: MensajeLocal starts it, and the first tick hides the message panel and stops
    ''' the timer until the next message.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    ''' <summary>
    ''' Advertencia shows red for 10000 ms, and Exito shows green for 5000 ms. Any other Tipo leaves
    ''' the panel as it is. Timer1_Tick hides the panel when the interval ends.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                Me.Timer1.Enabled = True
                Me.Timer1.Interval = 10000
                Me.Timer1.Start()
            Case Globales.TipoMensaje.Exito
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                Me.Timer1.Enabled = True
                Me.Timer1.Interval = 5000
                Me.Timer1.Start()
        End Select
    End Sub

    Private Sub Btn_Guardar_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Guardar.Click
        ' RunWorkerAsync throws if the worker is already running, so a second start is refused
        ' here with a message.
        If BackgroundWorker1.IsBusy Then
            MsgBox("Proceso en curso, porfavor espere")
            Exit Sub
        End If
        ' One pass both detects whether anything is ticked and disables every box. This keeps the
        ' Checked values that the worker reads from changing during the run.
        Dim EstaCheck As Boolean = False
        Dim groupBoxes = Me.Controls.OfType(Of GroupBox)()
        Dim checkBoxes As IEnumerable(Of CheckBox)
        For Each item In groupBoxes
            checkBoxes = item.Controls.OfType(Of CheckBox)()
            For Each item2 As CheckBox In checkBoxes
                If item2.Checked = True Then
                    EstaCheck = True
                End If
                item2.Enabled = False
            Next
        Next
        ' With nothing ticked, the boxes are unlocked again before the message, leaving the form
        ' as it was.
        If EstaCheck = False Then
            Me.LimpiarControles()
            MsgBox("Debe seleccionar una opción a sincronizar, por favor verifique")
            Exit Sub
        End If
        ' The UI thread returns at once. BackgroundWorker1_DoWork then runs Sincronizar_Datos on a
        ' pool thread.
        BackgroundWorker1.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Sections run in a fixed order: warehouses, banks, taxes, price lists, sellers, accounts,
    ''' currencies, withholding codes, units, locations, exchange rates, articles, stock, prices,
    ''' serials, bar codes. Each section has its own Try, so a failure shows a message and the run
    ''' moves on to the next section. The audit entry is written only when the method reaches its
    ''' end.
    ''' </summary>
    Private Sub Sincronizar_Datos(sender As System.Object, e As System.ComponentModel.DoWorkEventArgs)
        Dim Resultado As String
        Dim Data As New DataSet

        ' Both proxies get a large timeout so that long downloads and bulk loads are not aborted
        ' by the default limit.
        Ws_Local.Timeout = 10000000
        Ws_Sap.Timeout = 10000000
        ' Re-reads the connection type on every run, so the source URL follows the configuration
        ' current when the run starts.
        If ConfigPOS.ERP.TipoConexion = "Local" Then
            Ws_Sap.Url = Ws.Url
        Else
            Ws_Sap.Url = ConfigPOS.ERP.UrlERP
        End If
        ' ******************************************************************************************
        ' Se selecciona los Almacenes
        ' ******************************************************************************************
        Dim CadenaAlmacenes As String = ""
        ' Builds a quoted, comma-separated list of the configured warehouse codes. For example,
        ' codes A1 and B2 give 'A1', 'B2'. With no warehouses it stays empty. The list goes to the
        ' locations, stock and serials queries.
        For Each item As BELRINIA.Almacen In ConfigPOS.ConfigAlmacenes
            Dim ValorAlmacen = item.CodigoAlmacen
            If Not String.IsNullOrEmpty(CadenaAlmacenes) Then
                CadenaAlmacenes += ", "
            End If
            CadenaAlmacenes += "'" & ValorAlmacen & "'"
        Next
        ' ******************************************************************************************
        ' Se selecciona la lista de precio
        ' ******************************************************************************************
        Dim ListasPrecio As String = ""
        ' With "select lists" chosen, the text filled in through the search dialog is used as it
        ' is. Otherwise every list known to Ws is read.
        If RdB_SeleccionarListPrecio.Checked Then
            ListasPrecio = Txt_ListasPrecioSelected.Text
        Else
            Dim ListaSelectorPrecio As New DataSet
            ListaSelectorPrecio = Ws.GetListasPrecioBuscadorSelector()
            If ListaSelectorPrecio.Tables.Count > 0 Then
                If ListaSelectorPrecio.Tables(0).Rows.Count > 0 Then
                    ' Only numeric codes are kept, joined with the separator ',' between them. For
                    ' example, rows 10, 20, 30 give 10','20','30. No quotes are added at either
                    ' end here.
                    For i = 0 To ListaSelectorPrecio.Tables(0).Rows.Count - 1
                        If IsNumeric(ListaSelectorPrecio.Tables(0).Rows(i).Item("CodigoListaPrecio")) Then
                            If i = ListaSelectorPrecio.Tables(0).Rows.Count - 1 Then
                                ListasPrecio = ListasPrecio & ListaSelectorPrecio.Tables(0).Rows(i).Item("CodigoListaPrecio")
                            Else
                                ListasPrecio = ListasPrecio & ListaSelectorPrecio.Tables(0).Rows(i).Item("CodigoListaPrecio") & "','"
                            End If
                        End If
                    Next
                    ' A non-numeric last row leaves a trailing separator. For example, 10, 20, X
                    ' gives 10','20',' which this trims to 10','20. If no code is numeric,
                    ' ListasPrecio stays empty and the configured fallback is not used.
                    If ListasPrecio.EndsWith("','") Then
                        ListasPrecio = Mid(ListasPrecio, 1, ListasPrecio.Length - 3)
                    End If
                Else
                    ' With no table or no rows returned, the single configured list code is used
                    ' instead.
                    ListasPrecio = ConfigPOS.ListaPrecio.CodListaPrecioSap
                End If
            Else
                ListasPrecio = ConfigPOS.ListaPrecio.CodListaPrecioSap
            End If
        End If
        ' ******************************************************************************************'
        '****************************** SINCRONIZAR LOS ALMACENES *********************************
        ' ******************************************************************************************'

        If Chk_Almacenes.Checked = True Then
            Try
                Me.BackgroundWorker1.ReportProgress(0, "Sincronizando almacenes, por favor espere...")
                ' The source answers with JSON. Only the first table of the converted DataSet goes
                ' to the local load.
                Data = convertJsonStringToDataSet(Ws_Sap.GetAlmacenesSAPR3(ConfigPOS.Sucursal.Mandante, ConfigPOS.Sucursal.Centro))

                Resultado = Ws_Local.SincronizarAlmacenSAPR3(Data.Tables(0))
                ' The local service signals success with "0". Any other text is thrown as the
                ' message of an exception, which this section's Catch shows before the run
                ' continues.
                If Resultado <> "0" Then
                    Throw New Exception(Resultado)
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If
        ' Reset removes Data's tables and schema, so the next section's conversion starts from an
        ' empty DataSet.
        Data.Reset()
        ' Cancellation is honoured only at checkpoints like this one and inside the batch loops.
        If BackgroundWorker1.CancellationPending = True Then
            e.Cancel = True
            Exit Sub
        End If
        ' ******************************************************************************************'
        '****************************** SINCRONIZAR LOS BANCOS ************************************
        '******************************************************************************************'
        If Chk_Bancos.Checked = True Then
            Try
                Me.BackgroundWorker1.ReportProgress(0, "Sincronizando bancos, por favor espere...")
                ' Banks are filtered by country, while warehouses above use the plant (Centro).
                Data = convertJsonStringToDataSet(Ws_Sap.GetBancosSAPR3(ConfigPOS.Sucursal.Mandante, ConfigPOS.Sucursal.Pais))
                Resultado = Ws_Local.SincronizarBancosSAPR3(Data.Tables(0))
                If Resultado <> "0" Then
                    Throw New Exception(Resultado)
                End If

            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If
        Data.Reset()
        If BackgroundWorker1.CancellationPending = True Then
            e.Cancel = True
            Exit Sub
        End If
        ' ******************************************************************************************'
        '****************************** SINCRONIZAR IMPUESTOS *************************************
        '******************************************************************************************'
        If Chk_Impuestos.Checked = True Then
            Try
                Me.BackgroundWorker1.ReportProgress(0, "Sincronizando impuestos, por favor espere...")
                Data = convertJsonStringToDataSet(Ws_Sap.GetImmpuestosSAPR3(ConfigPOS.Sucursal.Mandante, ConfigPOS.Sucursal.Pais))
                Resultado = Ws_Local.SincronizarImpuestosSAPR3(Data.Tables(0))
                If Resultado <> "0" Then
                    Throw New Exception(Resultado)
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If
        Data.Reset()
        If BackgroundWorker1.CancellationPending = True Then
            e.Cancel = True
            Exit Sub
        End If
        ' ******************************************************************************************'
        '****************************** SINCRONIZAR LISTAS DE PRECIO ******************************
        '******************************************************************************************'
        If Chk_ListaPrecios.Checked = True Then
            Try
                Me.BackgroundWorker1.ReportProgress(0, "Sincronizando listas de precios, por favor espere...")
                ' This loads the price-list definitions by client (Mandante) only. The
                ' ListasPrecio filter built above applies to the prices section, not here.
                Data = convertJsonStringToDataSet(Ws_Sap.GetListaPrecioSAPR3(ConfigPOS.Sucursal.Mandante))
                Resultado = Ws_Local.SincronizarListaPrecioSAPR3(Data.Tables(0))
                If Resultado <> "0" Then
                    Throw New Exception(Resultado)
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If
        Data.Reset()
        If BackgroundWorker1.CancellationPending = True Then
            e.Cancel = True
            Exit Sub
        End If
        ' ******************************************************************************************'
        '****************************** SINCRONIZAR VENDEDORES ************************************
        '******************************************************************************************'
        If Chk_Vendedores.Checked = True Then
            Try
                Me.BackgroundWorker1.ReportProgress(0, "Sincronizando vendedores, por favor espere...")
                Data = convertJsonStringToDataSet(Ws_Sap.GetVendedoresSAPR3(ConfigPOS.Sucursal.Mandante, ConfigPOS.Sucursal.Division))
                Resultado = Ws_Local.SincronizarVendedorSAPR3(Data.Tables(0))
                If Resultado <> "0" Then
                    Throw New Exception(Resultado)
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If
        Data.Reset()
        If BackgroundWorker1.CancellationPending = True Then
            e.Cancel = True
            Exit Sub
        End If
        ' ******************************************************************************************'
        '****************************** SINCRONIZAR CUENTAS CONTABLES *****************************
        '******************************************************************************************'
        If Chk_CuentasContables.Checked = True Then
            Try
                Me.BackgroundWorker1.ReportProgress(0, "Sincronizando cuentas contables, por favor espere...")
                Data = convertJsonStringToDataSet(Ws_Sap.GetPlanCuentaSAPR3(ConfigPOS.Sucursal.Mandante, ConfigPOS.Sucursal.Sociedad))
                Resultado = Ws_Local.SincronizarPlandeCuentaSAPR3(Data.Tables(0))
                If Resultado <> "0" Then
                    Throw New Exception(Resultado)
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If
        Data.Reset()
        If BackgroundWorker1.CancellationPending = True Then
            e.Cancel = True
            Exit Sub
        End If
        ' ******************************************************************************************'
        '****************************** SINCRONIZAR LAS MONEDAS ***********************************
        '******************************************************************************************'
        If Chk_Monedas.Checked = True Then
            Try
                Me.BackgroundWorker1.ReportProgress(0, "Sincronizando monedas, por favor espere...")
                Data = convertJsonStringToDataSet(Ws_Sap.GetMonedasSAPR3(ConfigPOS.Sucursal.Mandante))
                Resultado = Ws_Local.SincronizarMonedasSAPR3(Data.Tables(0))
                If Resultado <> "0" Then
                    Throw New Exception(Resultado)
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If
        Data.Reset()
        If BackgroundWorker1.CancellationPending = True Then
            e.Cancel = True
            Exit Sub
        End If
        ' ******************************************************************************************'
        '****************************** SINCRONIZAR CODIGOS DE RETENCIONES ************************
        '******************************************************************************************'
        If Chk_CodRetencion.Checked = True Then
            Try
                Me.BackgroundWorker1.ReportProgress(0, "Sincronizando códigos de retención, por favor espere...")
                Data = convertJsonStringToDataSet(Ws_Sap.GetRetencionesSAPR3(ConfigPOS.Sucursal.Mandante, ConfigPOS.Sucursal.Pais))
                ' Withholding codes skip the load when no table or no rows come back, so an empty
                ' answer is not reported as an error.
                If Data.Tables.Count > 0 Then
                    If Data.Tables(0).Rows.Count > 0 Then
                        Resultado = Ws_Local.SincronizarRetencionesSAPR3(Data.Tables(0))
                        If Resultado <> "0" Then
                            Throw New Exception(Resultado)
                        End If
                    End If
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If
        Data.Reset()
        If BackgroundWorker1.CancellationPending = True Then
            e.Cancel = True
            Exit Sub
        End If
        ' ******************************************************************************************'
        '****************************** SINCRONIZAR UNIDADES DE MEDIDA ****************************
        '******************************************************************************************'
        If Chk_UndMed.Checked = True Then
            Try
                Me.BackgroundWorker1.ReportProgress(0, "Sincronizando unidades de medida, por favor espere...")
                Data = convertJsonStringToDataSet(Ws_Sap.GetUnidadesMedidaVentaSAPR3(ConfigPOS.Sucursal.Mandante, ConfigPOS.Sucursal.OrganizacionVentas, ConfigPOS.Sucursal.CanalDistribucion))
                If Data.Tables.Count > 0 Then
                    If Data.Tables(0).Rows.Count > 0 Then
                        Dim Unidades As New DataTable
                        Unidades = Data.Tables(0).Clone
                        Dim EsPrimera As Boolean = True
                        ' Rows are copied into Unidades, which has the same columns through Clone.
                        ' A batch is sent when the index is a multiple of 1000 or is the last row.
                        ' The first batch therefore holds only row 0, then rows 1–1000 and so on;
                        ' 2500 rows go out as 1, 1000, 1000 and 499.
                        For Cnt = 0 To Data.Tables(0).Rows.Count - 1
                            If BackgroundWorker1.CancellationPending = True Then
                                e.Cancel = True
                                Exit Sub
                            End If
                            Unidades.ImportRow(Data.Tables(0).Rows(Cnt))
                            If Cnt Mod 1000 = 0 Or Cnt = Data.Tables(0).Rows.Count - 1 Then
                                ' EsPrimera is True only on the first call of this section, which
                                ' lets the receiving method tell the opening batch from the later
                                ' ones.
                                Resultado = Ws_Local.SincronizarUnidadesMedidaVentaSAPR3(Unidades, EsPrimera)
                                EsPrimera = False
                                ' Here a failed batch shows its text and Exit For skips the
                                ' remaining batches, instead of throwing.
                                If Resultado <> "0" Then
                                    MsgBox(Resultado.ToString)
                                    Exit For
                                End If
                                ' Clear drops the sent rows but keeps the columns for the next
                                ' batch.
                                Unidades.Clear()
                                ' The / operator yields a Double, and assigning it to the Integer
                                ' rounds it. With 2500 rows, index 1000 gives (1499/2500)*100 =
                                ' 59.96, which becomes 60, so porcien is 40. The last index gives
                                ' 0 and 100.
                                dif = ((Data.Tables(0).Rows.Count - (Cnt + 1)) / (Data.Tables(0).Rows.Count)) * 100
                                porcien = 100 - dif
                                Me.BackgroundWorker1.ReportProgress(porcien, "Sincronizando unidades de medida, por favor espere...")
                                If BackgroundWorker1.CancellationPending = True Then
                                    e.Cancel = True
                                    Exit Sub
                                End If

                            End If
                        Next
                    End If
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If
        Data.Reset()
        If BackgroundWorker1.CancellationPending = True Then
            e.Cancel = True
            Exit Sub
        End If
        ' ******************************************************************************************'
        '****************************** SINCRONIZAR UBICACIONES ***********************************
        '******************************************************************************************'
        If Chk_Ubicaciones.Checked = True Then
            Try
                Me.BackgroundWorker1.ReportProgress(0, "Sincronizando Ubicaciones, por favor espere...")
                ' Uses the same batching and EsPrimera handling as units, with the query limited
                ' to the warehouse list built at the start.
                Data = convertJsonStringToDataSet(Ws_Sap.GetUbicacionesSAPR3(ConfigPOS.Sucursal.Mandante, ConfigPOS.Sucursal.Centro, CadenaAlmacenes))
                If Data.Tables.Count > 0 Then
                    If Data.Tables(0).Rows.Count > 0 Then
                        Dim Ubicaciones As New DataTable
                        Ubicaciones = Data.Tables(0).Clone
                        Dim EsPrimera As Boolean = True
                        For Cnt = 0 To Data.Tables(0).Rows.Count - 1
                            If BackgroundWorker1.CancellationPending = True Then
                                e.Cancel = True
                                Exit Sub
                            End If
                            Ubicaciones.ImportRow(Data.Tables(0).Rows(Cnt))
                            If Cnt Mod 1000 = 0 Or Cnt = Data.Tables(0).Rows.Count - 1 Then
                                Resultado = Ws_Local.SincronizarUbicacionesSAPR3(Ubicaciones, EsPrimera)
                                EsPrimera = False
                                If Resultado <> "0" Then
                                    MsgBox(Resultado.ToString)
                                    Exit For
                                End If
                                Ubicaciones.Clear()
                                dif = ((Data.Tables(0).Rows.Count - (Cnt + 1)) / (Data.Tables(0).Rows.Count)) * 100
                                porcien = 100 - dif
                                Me.BackgroundWorker1.ReportProgress(porcien, "Sincronizando Ubicaciones, por favor espere...")
                                If BackgroundWorker1.CancellationPending = True Then
                                    e.Cancel = True
                                    Exit Sub
                                End If

                            End If
                        Next
                    End If
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If
        Data.Reset()
        If BackgroundWorker1.CancellationPending = True Then
            e.Cancel = True
            Exit Sub
        End If
        ' ******************************************************************************************'
        '****************************** SINCRONIZAR LAS TASA DE CAMBIO ***********************************
        ' ******************************************************************************************'
        If Chk_TasaCambio.Checked = True Then
            Try
                Me.BackgroundWorker1.ReportProgress(0, "Sincronizando Tasa de Cambio, por favor espere...")
                ' Exchange rates are sent in one call, without batching. A non-"0" result is shown
                ' but not thrown.
                Data = convertJsonStringToDataSet(Ws_Sap.GetTasaCambioSAPR3(ConfigPOS.Sucursal.Mandante))

                If Data.Tables.Count > 0 Then
                    If Data.Tables(0).Rows.Count > 0 Then
                        Resultado = Ws_Local.SincronizarTasaCambioSAPR3(Data.Tables(0))
                        If Resultado <> "0" Then
                            MsgBox(Resultado.ToString)
                        End If
                    End If
                End If

            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If
        Data.Reset()
        If BackgroundWorker1.CancellationPending = True Then
            e.Cancel = True
            Exit Sub
        End If
        ' ******************************************************************************************'
        '****************************** SINCRONIZAR EL STOCK DE ARTICULOS *************************
        ' ******************************************************************************************'
        If Chk_Articulos.Checked = True Then
            Try
                Me.BackgroundWorker1.ReportProgress(0, "Sincronizando articulos, por favor espere...")
                ' Articles also depend on IntervaloFechaSinc. The loop below has no EsPrimera flag
                ' and throws on the first failing batch, which abandons the rest of this section.
                Data = convertJsonStringToDataSet(Ws_Sap.GetArticulosSAPR3(ConfigPOS.Sucursal.Mandante, ConfigPOS.Sucursal.Centro, ConfigPOS.Sucursal.OrganizacionVentas, ConfigPOS.Sucursal.CanalDistribucion, ConfigPOS.Sucursal.Pais, ConfigPOS.ERP.IntervaloFechaSinc))


                If Data.Tables.Count > 0 Then
                    Dim ListaArticulos As New DataSet
                    ' Clone copies the DataSet's schema without rows, so ListaArticulos.Tables(0)
                    ' has the source columns and starts empty.
                    ListaArticulos = Data.Clone
                    For Cnt = 0 To Data.Tables(0).Rows.Count - 1
                        If BackgroundWorker1.CancellationPending = True Then
                            e.Cancel = True
                            Exit Sub
                        End If
                        ListaArticulos.Tables(0).ImportRow(Data.Tables(0).Rows(Cnt))
                        If Cnt Mod 1000 = 0 Or Cnt = Data.Tables(0).Rows.Count - 1 Then
                            Resultado = Ws_Local.SincronizarArticulosSAPR3(ListaArticulos.Tables(0))
                            If Resultado <> "0" Then
                                Throw New Exception(Resultado)
                            End If
                            ListaArticulos.Tables(0).Clear()
                            ' Uses the same progress formula as the units loop. For example, 1200
                            ' rows at index 1199 give dif 0 and porcien 100.
                            dif = ((Data.Tables(0).Rows.Count - (Cnt + 1)) / (Data.Tables(0).Rows.Count)) * 100
                            porcien = 100 - dif
                            Me.BackgroundWorker1.ReportProgress(porcien, "Sincronizando articulos, por favor espere...")

                        End If
                    Next
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If
        Data.Reset()
        If BackgroundWorker1.CancellationPending = True Then
            e.Cancel = True
            Exit Sub
        End If
        ' ******************************************************************************************'
        '****************************** SINCRONIZAR EXISTENCIAS ***********************************
        ' ******************************************************************************************'
        If Chk_Existencia.Checked = True Then
            Try
                Me.BackgroundWorker1.ReportProgress(0, "Sincronizando existencias, por favor espere...")
                Dim Existencias() As String
                ' One call returns three JSON strings: index 0 holds stock per warehouse, 1 stock
                ' per location and 2 stock per lot, loaded below in that order.
                Existencias = Ws_Sap.GetExistenciaSAPR3(ConfigPOS.Sucursal.Mandante, ConfigPOS.Sucursal.Centro, CadenaAlmacenes, ConfigPOS.ERP.IntervaloFechaSinc)
                Data = convertJsonStringToDataSet(Existencias(0))
                If Data.Tables.Count > 0 Then
                    Dim ListaExistencia As New DataSet
                    ListaExistencia = Data.Clone
                    For i = 0 To Data.Tables(0).Rows.Count - 1
                        If BackgroundWorker1.CancellationPending = True Then
                            e.Cancel = True
                            Exit Sub
                        End If
                        ListaExistencia.Tables(0).ImportRow(Data.Tables(0).Rows(i))
                        If i Mod 1000 = 0 Or i = Data.Tables(0).Rows.Count - 1 Then
                            Resultado = Ws_Local.SincronizarExistenciaSAPR3(ListaExistencia.Tables(0))
                            ' The batch is cleared before the result is checked. A failing batch
                            ' throws either way.
                            ListaExistencia.Tables(0).Clear()
                            If Resultado <> "0" Then
                                Throw New Exception(Resultado)
                            End If
                            dif = ((Data.Tables(0).Rows.Count - (i + 1)) / (Data.Tables(0).Rows.Count)) * 100
                            porcien = 100 - dif
                            Me.BackgroundWorker1.ReportProgress(porcien, "Sincronizando existencias, por favor espere...")
                        End If
                    Next
                End If
                ' ******************************************************************************************'
                '****************************** SINCRONIZAR EXISTENCIAS EN UBICACIONES ********************
                ' ******************************************************************************************'
                Data = convertJsonStringToDataSet(Existencias(1))
                If Data.Tables.Count > 0 Then
                    Dim ListaExistencia As New DataSet
                    ListaExistencia = Data.Clone
                    For i = 0 To Data.Tables(0).Rows.Count - 1
                        If BackgroundWorker1.CancellationPending = True Then
                            e.Cancel = True
                            Exit Sub
                        End If
                        ListaExistencia.Tables(0).ImportRow(Data.Tables(0).Rows(i))
                        If i Mod 1000 = 0 Or i = Data.Tables(0).Rows.Count - 1 Then
                            Resultado = Ws_Local.SincronizarExistenciaUbicacionesSAPR3(ListaExistencia.Tables(0))
                            ListaExistencia.Tables(0).Clear()
                            If Resultado <> "0" Then
                                Throw New Exception(Resultado)
                            End If
                            dif = ((Data.Tables(0).Rows.Count - (i + 1)) / (Data.Tables(0).Rows.Count)) * 100
                            porcien = 100 - dif
                            Me.BackgroundWorker1.ReportProgress(porcien, "Sincronizando existencias en Ubicaciones, por favor espere...")
                        End If
                    Next
                End If
                ' ******************************************************************************************'
                '****************************** SINCRONIZAR EXISTENCIAS EN LOTES**************************
                ' ******************************************************************************************'
                Data = convertJsonStringToDataSet(Existencias(2))
                If Data.Tables.Count > 0 Then
                    Dim ListaExistencia As New DataSet
                    ListaExistencia = Data.Clone
                    For i = 0 To Data.Tables(0).Rows.Count - 1
                        If BackgroundWorker1.CancellationPending = True Then
                            e.Cancel = True
                            Exit Sub
                        End If
                        ListaExistencia.Tables(0).ImportRow(Data.Tables(0).Rows(i))
                        If i Mod 1000 = 0 Or i = Data.Tables(0).Rows.Count - 1 Then
                            Resultado = Ws_Local.SincronizarExistenciaLotesSAPR3(ListaExistencia.Tables(0))
                            ListaExistencia.Tables(0).Clear()
                            If Resultado <> "0" Then
                                Throw New Exception(Resultado)
                            End If
                            dif = ((Data.Tables(0).Rows.Count - (i + 1)) / (Data.Tables(0).Rows.Count)) * 100
                            porcien = 100 - dif
                            Me.BackgroundWorker1.ReportProgress(porcien, "Sincronizando existencias de lostes, por favor espere...")
                        End If
                    Next
                End If


            Catch ex As Exception
                ' This Catch shows only ex.Message, not the full ToString text the other sections
                ' show.
                MsgBox(ex.Message)
            End Try
        End If
        Data.Reset()
        If BackgroundWorker1.CancellationPending = True Then
            e.Cancel = True
            Exit Sub
        End If
        ' ******************************************************************************************'
        '****************************** SINCRONIZAR LOS PRECIOS ***********************************
        ' ******************************************************************************************'
        If Chk_Precios.Checked = True Then
            Try
                Me.BackgroundWorker1.ReportProgress(0, "Sincronizando precios, por favor espere...")
                ' The price query takes the ListasPrecio string built at the start, along with the
                ' plant and the date interval.
                Data = convertJsonStringToDataSet(Ws_Sap.GetPrecioSAPR3(ConfigPOS.Sucursal.Mandante, ConfigPOS.Sucursal.Centro, ListasPrecio, ConfigPOS.ERP.IntervaloFechaSinc))
                If Data.Tables.Count > 0 Then
                    Dim ListaPrecios As New DataSet
                    ListaPrecios = Data.Clone
                    For i = 0 To Data.Tables(0).Rows.Count - 1
                        If BackgroundWorker1.CancellationPending = True Then
                            e.Cancel = True
                            Exit Sub
                        End If
                        ListaPrecios.Tables(0).ImportRow(Data.Tables(0).Rows(i))
                        If i Mod 1000 = 0 Or i = Data.Tables(0).Rows.Count - 1 Then
                            Resultado = Ws_Local.SincronizarPreciosSAPR3(ListaPrecios.Tables(0))
                            If Resultado <> "0" Then
                                Throw New Exception(Resultado)
                            End If
                            ListaPrecios.Tables(0).Clear()
                            dif = ((Data.Tables(0).Rows.Count - (i + 1)) / (Data.Tables(0).Rows.Count)) * 100
                            porcien = 100 - dif
                            Me.BackgroundWorker1.ReportProgress(porcien, "Sincronizando precios, por favor espere...")
                        End If
                    Next
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If
        Data.Reset()
        If BackgroundWorker1.CancellationPending = True Then
            e.Cancel = True
            Exit Sub
        End If
        ' ******************************************************************************************'
        '****************************** SINCRONIZAR SERIALES **************************************
        ' ******************************************************************************************'
        If Chk_Seriales.Checked = True Then
            Try
                Me.BackgroundWorker1.ReportProgress(0, "Sincronizando seriales, por favor espere...")
                ' Serials are filtered by the same warehouse list as locations and stock, and
                ' batched like the articles.
                Data = convertJsonStringToDataSet(Ws_Sap.GetSerialesSAPR3(ConfigPOS.Sucursal.Mandante, ConfigPOS.Sucursal.Centro, CadenaAlmacenes, ConfigPOS.ERP.IntervaloFechaSinc))
                If Data.Tables.Count > 0 Then
                    Dim ListaSeriales As New DataSet
                    ListaSeriales = Data.Clone
                    For i = 0 To Data.Tables(0).Rows.Count - 1
                        If BackgroundWorker1.CancellationPending = True Then
                            e.Cancel = True
                            Exit Sub
                        End If
                        ListaSeriales.Tables(0).ImportRow(Data.Tables(0).Rows(i))
                        If i Mod 1000 = 0 Or i = Data.Tables(0).Rows.Count - 1 Then
                            Resultado = Ws_Local.SincronizarSerialesSAPR3(ListaSeriales.Tables(0))
                            If Resultado <> "0" Then
                                Throw New Exception(Resultado)
                            End If
                            ListaSeriales.Tables(0).Clear()
                            dif = ((Data.Tables(0).Rows.Count - (i + 1)) / (Data.Tables(0).Rows.Count)) * 100
                            porcien = 100 - dif
                            Me.BackgroundWorker1.ReportProgress(porcien, "Sincronizando seriales, por favor espere...")
                        End If
                    Next
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If
        Data.Reset()
        If BackgroundWorker1.CancellationPending = True Then
            e.Cancel = True
            Exit Sub
        End If
        ' ******************************************************************************************'
        '****************************** SINCRONIZAR CODIGOS DE BARRA ******************************
        ' ******************************************************************************************'
        If Chk_CodBarra.Checked = True Then
            Try
                Me.BackgroundWorker1.ReportProgress(0, "Sincronizando Codigos de Barra, por favor espere...")
                ' Bar codes take the plant and date interval, and are batched like the articles.
                Data = convertJsonStringToDataSet(Ws_Sap.GetCodBarrasSAPR3(ConfigPOS.Sucursal.Mandante, ConfigPOS.Sucursal.Centro, ConfigPOS.ERP.IntervaloFechaSinc))
                If Data.Tables.Count > 0 Then
                    Dim ListaBarras As New DataSet
                    ListaBarras = Data.Clone
                    For i = 0 To Data.Tables(0).Rows.Count - 1
                        If BackgroundWorker1.CancellationPending = True Then
                            e.Cancel = True
                            Exit Sub
                        End If
                        ListaBarras.Tables(0).ImportRow(Data.Tables(0).Rows(i))
                        If i Mod 1000 = 0 Or i = Data.Tables(0).Rows.Count - 1 Then
                            Resultado = Ws_Local.SincronizarBarrasSAPR3(ListaBarras.Tables(0))
                            If Resultado <> "0" Then
                                Throw New Exception(Resultado)
                            End If
                            ListaBarras.Tables(0).Clear()
                            dif = ((Data.Tables(0).Rows.Count - (i + 1)) / (Data.Tables(0).Rows.Count)) * 100
                            porcien = 100 - dif
                            Me.BackgroundWorker1.ReportProgress(porcien, "Sincronizando Codigos de Barra, por favor espere...")
                        End If
                    Next
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If
        Data.Reset()
        If BackgroundWorker1.CancellationPending = True Then
            e.Cancel = True
            Exit Sub
        End If
        ' Runs only when no cancel was requested. Sections that failed were already reported and
        ' do not prevent this audit entry.
        CreateAuditoria(Usuario, Me.Text, "Sincronizacion Ejecutada", Date.Now, "Sincronizacion de ERP", Usuario)
    End Sub

    ''' <summary>
    ''' Only enabled boxes other than chk_seleccionar change. During a run, Btn_Guardar_Click has
    ''' disabled them, so this has no effect then. Ticking Chk_Existencia or Chk_Seriales this way
    ''' fires their authorization handler, just as a click would.
    ''' </summary>
    Private Sub chk_seleccionar_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_seleccionar.CheckedChanged
        If chk_seleccionar.Checked Then

            Dim groupBoxes = Me.Controls.OfType(Of GroupBox)()
            Dim checkBoxes As IEnumerable(Of CheckBox)
            For Each item In groupBoxes
                checkBoxes = item.Controls.OfType(Of CheckBox)()
                For Each item2 As CheckBox In checkBoxes
                    If item2.Name <> "chk_seleccionar" Then
                        If item2.Enabled = True Then
                            item2.Checked = True
                        End If
                    End If
                Next
            Next
        Else
            Dim groupBoxes = Me.Controls.OfType(Of GroupBox)()
            Dim checkBoxes As IEnumerable(Of CheckBox)
            For Each item In groupBoxes
                checkBoxes = item.Controls.OfType(Of CheckBox)()
                For Each item2 As CheckBox In checkBoxes
                    If item2.Name <> "chk_seleccionar" AndAlso item2.Enabled = True Then
                        item2.Checked = False
                    End If
                Next
            Next

        End If
    End Sub

    ''' <summary>
    ''' Passes the same e so that Sincronizar_Datos can set e.Cancel.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Sincronizar_Datos(sender, e)
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' This runs after a normal finish and after a cancel alike, and closes the form either
        ' way. An error is shown instead, and the form stays open.
        If e.Error IsNot Nothing Then
            MsgBox(e.Error.ToString)
            LimpiarControles()
            Exit Sub
        End If
        MsgBox("Sincronización finalizada")
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs on the UI thread for each ReportProgress call. UserState carries the section text, and
    ''' Refresh repaints the label at once.
    ''' </summary>
    Private Sub BackgroundWorker1_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
        Label1.Text = e.UserState.ToString
        Label1.Refresh()
        ' The range test keeps out-of-range values away from ProgressBar.Value, which rejects
        ' them. The label shows the number either way.
        Select Case e.ProgressPercentage
            Case 0 To 100
                ProgressBar1.Value = e.ProgressPercentage
        End Select
        Label3.Text = e.ProgressPercentage & "%"
    End Sub

    Private Sub Frm_BajardelErpSelectSAP_R3_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Upper-cases the whole URL so the page name matches regardless of its case, then swaps
        ' the back-office page for SAPR3WS.ASMX on the same host. The resulting URL is all upper
        ' case.
        Ws_Local.Url = Replace(UCase(Ws.Url), "/BACKOFFICEWS.ASMX", "/SAPR3WS.ASMX")
        ' Reloads the configuration before the URL choice here and before Sincronizar_Datos reads
        ' ConfigPOS.
        ConfigPOS.RecargarParametrizacion()
        If ConfigPOS.ERP.TipoConexion = "Local" Then
            Ws_Sap.Url = Ws.Url
        Else
            Ws_Sap.Url = ConfigPOS.ERP.UrlERP
        End If
        ' The price-list options stay unusable until Chk_Precios is ticked, with "all lists" as
        ' the default.
        RdB_SeleccionarListPrecio.Enabled = False
        RdB_TodasListPrecio.Enabled = False
        Btn_SeleccionarListas.Enabled = False
        RdB_TodasListPrecio.Checked = True
        ' Each load of the form starts without stock or serial authorization.
        Autorizado = False
    End Sub

    ''' <summary>
    ''' Ticking or unticking prices resets the choice to all lists. If that changes the radio
    ''' button, its handler clears any lists chosen earlier.
    ''' </summary>
    Private Sub Chk_Precios_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_Precios.CheckedChanged
        If Chk_Precios.Checked Then
            RdB_SeleccionarListPrecio.Enabled = True
            RdB_TodasListPrecio.Enabled = True
            Btn_SeleccionarListas.Enabled = True
            RdB_TodasListPrecio.Checked = True
        Else
            RdB_SeleccionarListPrecio.Enabled = False
            RdB_TodasListPrecio.Enabled = False
            Btn_SeleccionarListas.Enabled = False
            RdB_TodasListPrecio.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Together with the handler below, this keeps Txt_ListasPrecioSelected empty whenever "all
    ''' lists" is chosen, and the pick button enabled only for "select lists".
    ''' </summary>
    Private Sub RdB_TodasListPrecio_CheckedChanged(sender As Object, e As EventArgs) Handles RdB_TodasListPrecio.CheckedChanged
        If RdB_TodasListPrecio.Checked Then
            Txt_ListasPrecioSelected.Text = ""
            Btn_SeleccionarListas.Enabled = False
        Else
            Btn_SeleccionarListas.Enabled = True
        End If
    End Sub

    Private Sub RdB_SeleccionarListPrecio_CheckedChanged(sender As Object, e As EventArgs) Handles RdB_SeleccionarListPrecio.CheckedChanged
        If RdB_SeleccionarListPrecio.Checked Then
            Btn_SeleccionarListas.Enabled = True
        Else
            Txt_ListasPrecioSelected.Text = ""
            Btn_SeleccionarListas.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Shared by Chk_Existencia and Chk_Seriales. Once Autorizado is True, later ticks pass without
    ''' asking until Btn_Cancelar or a new Load sets it back to False. Unticking never asks.
    ''' </summary>
    Private Sub Chk_Existencia_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_Existencia.CheckedChanged, Chk_Seriales.CheckedChanged
        If Not Autorizado Then
            If sender.Checked = True Then
                Autorizado = False
                ' Users with the BELRINIA_ConfiguracionERP permission pass directly; others get
                ' Frm_Autorizacion. The box stays checked only if Autorizado is True after that
                ' dialog closes.
                If Not Ws.HasAccess(Usuario, "BELRINIA_ConfiguracionERP") Then
                    Frm_Autorizacion.Caso = "SincronizarExistencia"
                    Frm_Autorizacion.StartPosition = FormStartPosition.CenterScreen
                    Frm_Autorizacion.TopMost = True
                    ' ShowDialog blocks until Frm_Autorizacion closes, and Autorizado is read
                    ' right after it returns.
                    Frm_Autorizacion.ShowDialog()
                Else
                    Autorizado = True

                End If
                If Not Autorizado Then
                    ' Setting Checked to False fires this handler again, but the Checked test then
                    ' fails, so it does not loop.
                    sender.Checked = False
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the search dialog modally in price-list mode. FormularioOrigen gives that dialog a
    ''' reference back to this form.
    ''' </summary>
    Private Sub Btn_SeleccionarListas_Click(sender As Object, e As EventArgs) Handles Btn_SeleccionarListas.Click
        Dim f As New Frm_Busqueda With {.StartPosition = FormStartPosition.CenterScreen}
        f.Caso = "BUSCAR_LISTASPRECIO_SINCRONIZACION_ERP"
        f.Text = "Buscar Listas de precios"
        f.Lbl_Buscar.Text = "Id. Lista de Precios/Nombre"
        f.FormularioOrigen = Me
        f.Txt_Filtro.Focus()
        f.ShowDialog()
    End Sub

    ''' <summary>
    ''' While a run is active, closing needs confirmation, and No keeps the form open. Yes requests
    ''' cancellation and lets the form close without waiting for the worker to stop.
    ''' </summary>
    Private Sub Frm_BajardelErpSelectSAP_R3_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        If BackgroundWorker1.IsBusy Then
            If MessageBox.Show("Se cancelaran los procesos en curso,¿Desea continuar?", "Información del Sistema", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = System.Windows.Forms.DialogResult.No Then
                e.Cancel = True
                Exit Sub
            End If
            If BackgroundWorker1.WorkerSupportsCancellation = True Then
                BackgroundWorker1.CancelAsync()
            End If
        End If
    End Sub
End Class
