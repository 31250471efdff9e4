Imports NORVALORTheme
Imports System.ComponentModel
Imports System.Threading

Partial Public Class Frm_BajardelErpSelect
    ''' <summary>
    ''' Ws_Local receives every Sincronizar call in a run, each with a DataSet built from what
    ''' Ws_Sap returned. Its Url is set once in Load from Ws.Url, with the BackOffice service path
    ''' replaced by the SAP service path.
    ''' </summary>
    Dim Ws_Local As New BELRINIA.ServicioSAPB1.SAPWS
    ''' <summary>
    ''' Ws_Sap answers every Get call of a run. Its Url is chosen from ConfigPOS.ERP.TipoConexion,
    ''' once in Load and again at the start of Sincronizar_Datos, so a reloaded configuration is
    ''' picked up before each run.
    ''' </summary>
    Dim Ws_Sap As New BELRINIA.ServicioSAPB1.SAPWS
    ''' <summary>
    ''' Sincronizar_Datos declares its own local Resultado, so inside that method the name refers to
    ''' the local and this field is not touched.
    ''' </summary>
    Private Resultado As String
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
    Friend Chk_Select As New DataGridViewCheckBoxColumn
    ''' <summary>
    ''' dif and porcien are shared by all the batched steps and written only on the worker thread.
    ''' dif is the rounded percentage of rows still to send, and porcien is its complement, which is
    ''' passed to ReportProgress.
    ''' </summary>
    Dim dif As Integer
    Dim porcien As Integer

    Private Sub Frm_Destino_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        ' KeyPreview is True on the form, so these keys reach it from any control. Escape goes
        ' through FormClosing, which asks for confirmation when a run is active. F3 does nothing.
        Select Case e.KeyCode
            Case Keys.F2
                ' PerformClick runs the same handler as a mouse click, so F2 goes through the busy
                ' check and the selection check like the button does.
                Me.Btn_Guardar.PerformClick()
            Case Keys.F4
                ' F4 goes through the Cancelar handler and its confirmation prompt, so no work is
                ' cancelled without a Yes.
                Me.Btn_Cancelar.PerformClick()
            Case Keys.Escape
                Me.Close()
            Case Keys.F3
        End Select

    End Sub

    ''' <summary>
    ''' This method is called from Cancelar after confirmation, from Guardar when nothing was
    ''' selected, and from RunWorkerCompleted after an error. In each case it undoes the disabling
    ''' that Guardar applied to the options.
    ''' </summary>
    Private Sub LimpiarControles()
        ' Only check boxes placed directly inside top-level group boxes are touched. The radio
        ' buttons in GrpBox_Precios are not.
        For Each da As System.Windows.Forms.GroupBox In Me.Controls.OfType(Of System.Windows.Forms.GroupBox)()
            ' Controls lists only direct children, so a check box nested in a panel inside a group
            ' box is neither re-enabled here nor disabled by Guardar.
            For Each X As CheckBox In da.Controls.OfType(Of System.Windows.Forms.CheckBox)()
                X.Enabled = True
            Next
        Next
        ' If chk_seleccionar was checked, clearing it raises its handler, which unchecks every
        ' option. If it was already clear, the options keep their checks.
        chk_seleccionar.Checked = False
    End Sub
    ''' <summary>
    ''' This handler asks for confirmation before requesting cancellation. The request takes effect
    ''' only when Sincronizar_Datos reaches one of its CancellationPending checks.
    ''' </summary>
    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        If MessageBox.Show("Se cancelaran los procesos en curso,¿Desea continuar?", "Información del Sistema", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.Yes Then
            ' CancelAsync throws if cancellation is not supported. The designer sets it to True.
            If Me.BackgroundWorker1.WorkerSupportsCancellation Then
                ' Cancel the asynchronous operation.
                Me.BackgroundWorker1.CancelAsync()
            End If
            ' The bar and boxes reset at once, although the worker stops only at its next
            ' cancellation check.
            Me.ProgressBar1.Value = 0
            ' Label3 carries the percentage text that ProgressChanged writes, so it is reset
            ' together with the bar.
            Me.Label3.Text = "0%"
            Me.LimpiarControles()
        End If


        ' This runs whether or not the user confirmed, so any later sensitive box asks for
        ' authorization again.
        Autorizado = False
    End Sub


    ''' <summary>
    ''' This handler pairs with MensajeLocal, which shows the strip and starts Timer1 with a 10 or 5
    ''' second interval.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        ' One-shot: the timer stops after hiding the strip.
        Timer1.Stop()
    End Sub

    ''' <summary>
    ''' Tipo 1 shows a red message for 10 seconds and Tipo 2 a green one for 5 seconds. Any other
    ''' value shows nothing.
    ''' </summary>
    Friend Sub MensajeLocal(Mensaje As String, Tipo As Integer)

        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                ' The parameter Mensaje shadows the form's Mensaje strip, so the strip is reached
                ' through Me.Mensaje and the bare name is the text to show.
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                ' Advertencia stays on screen for 10,000 ms, twice as long as Exito, which uses
                ' 5,000 ms.
                Timer1.Interval = 10000
                Timer1.Start()
            Case Globales.TipoMensaje.Exito
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 5000
                Timer1.Start()

        End Select

    End Sub

    ''' <summary>
    ''' The Guardar handler validates the selection, locks the options and hands the work to
    ''' BackgroundWorker1. The run itself happens in Sincronizar_Datos on a worker thread.
    ''' </summary>
    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click
        'Todos los parametros que se necesitan se pueden correr con el ws, dependiendo de los parametro que se añada se traen los datos

        If Me.BackgroundWorker1.IsBusy Then
            ' RunWorkerAsync throws InvalidOperationException while the worker is busy, so a
            ' second F2 or click during a run stops here with a message.
            MsgBox("Proceso en curso, porfavor espere")
            Exit Sub
        End If

        'Revisamos si seleccinaron algun proceso de sicronizacion
        Dim Valido As Boolean = False
        ' Every option is disabled while looking for a selection, so nothing can change during the
        ' run. The boxes are re-enabled by LimpiarControles. chk_seleccionar sits outside the
        ' group boxes and stays enabled.
        For Each da As System.Windows.Forms.GroupBox In Me.Controls.OfType(Of System.Windows.Forms.GroupBox)()
            For Each X As CheckBox In da.Controls.OfType(Of System.Windows.Forms.CheckBox)()
                ' Valido becomes True on the first checked box, but the loop goes on so that every
                ' box in the group boxes is disabled, checked or not.
                If X.Checked Then Valido = True
                X.Enabled = False
            Next
        Next

        ' With nothing selected, the boxes are re-enabled before returning.
        If Not Valido Then
            ' LimpiarControles re-enables the boxes that the loop above just disabled. Because
            ' chk_seleccionar is already clear here, its handler does not run and no checks are
            ' changed.
            Me.LimpiarControles()
            MsgBox("Debe seleccionar una opción a sincronizar, por favor verifique")
            Exit Sub
        End If
        ' RunWorkerAsync returns at once. DoWork then calls Sincronizar_Datos on a thread-pool
        ' thread, while the form stays responsive for Cancelar and ProgressChanged.
        Me.BackgroundWorker1.RunWorkerAsync()

        Exit Sub
    End Sub

    ''' <summary>
    ''' Sincronizar_Datos first builds the warehouse list and the price-list filter. It then runs a
    ''' fixed sequence of steps, one per option box. Each step fetches from Ws_Sap, converts the
    ''' answer with convertJsonStringToDataSet and sends it to a matching Ws_Local method. A step
    ''' fails if the answer differs from its expected success text. Between steps, Data is reset and
    ''' cancellation is checked. Exceptions raised outside any step's Try reach RunWorkerCompleted
    ''' as e.Error.
    ''' </summary>
    Private Sub Sincronizar_Datos(sender As Object, e As DoWorkEventArgs)
        Dim Resultado As String

        ' Data starts empty, and each step that runs replaces it with the DataSet converted from
        ' that step's ERP answer.
        Dim Data As New Data.DataSet

        ' Timeout on these web service proxies is in milliseconds, so 10,000,000 is about 2 hours
        ' 47 minutes.
        Ws_Local.Timeout = 10000000
        Ws_Sap.Timeout = 10000000

        ' This is the same URL rule as in Load, applied again before the calls.
        If ConfigPOS.ERP.TipoConexion = "Local" Then
            ' In Local mode, Ws_Sap points at Ws.Url unchanged, while Ws_Local uses the variant of
            ' the same URL with the SAP service path.
            Ws_Sap.Url = Ws.Url
        Else
            ' Otherwise the ERP URL comes straight from the configuration reloaded in Load.
            Ws_Sap.Url = ConfigPOS.ERP.UrlERP
        End If

        'Se debe consultar los almacenes configurados para hacer las peticiones de las informacion
        Dim CodAlmacenStrings As String = ""
        ' Builds a quoted, comma-separated list of the configured warehouse codes: codes A and B
        ' give 'A', 'B'. With no warehouses configured the string stays empty.
        For Each Almacen As Almacen In ConfigPOS.ConfigAlmacenes
            Dim Codigo As String
            Codigo = Almacen.CodigoAlmacen
            If Not String.IsNullOrEmpty(CodAlmacenStrings) Then
                CodAlmacenStrings &= ", "
            End If
            ' The quoted list is the argument of the existencias, seriales and all document steps.
            ' The master-data steps take no warehouse argument and do not use it.
            CodAlmacenStrings &= "'" & Codigo & "'"
        Next

        'Listas de precios 

        Dim ListaPreciosFiltro As String = ""

        ' With Seleccionar, the text box is used as it stands, even if it is empty.
        If RdB_SeleccionarListPrecio.Checked Then
            ' Txt_ListasPrecioSelected is filled through the search form that
            ' Btn_SeleccionarListas opens, and it is cleared whenever Todas is chosen.
            ListaPreciosFiltro = Txt_ListasPrecioSelected.Text
        Else

            Dim dsListasPrecio As New DataSet
            ' The list of price lists comes from the main Ws service, not from the ERP proxy
            ' Ws_Sap. An exception here is outside every Try, so it ends the run and arrives in
            ' RunWorkerCompleted as e.Error.
            dsListasPrecio = Ws.GetListasPrecioBuscadorSelector()

            If dsListasPrecio.Tables.Count > 0 Then
                If dsListasPrecio.Tables(0).Rows.Count > 0 Then
                    For i As Integer = 0 To dsListasPrecio.Tables(0).Rows.Count - 1
                        ' Non-numeric codes are skipped. If the last row is skipped, the string
                        ' ends with a comma, which the trim below removes: codes 1, 2, X give
                        ' "1,2," and then "1,2".
                        If IsNumeric(dsListasPrecio.Tables(0).Rows(i).Item("CodigoListaPrecio")) Then

                            ' When the last row is numeric, no comma follows it: codes 1, 2, 3
                            ' give "1,2,3" directly.
                            If i = dsListasPrecio.Tables(0).Rows.Count - 1 Then
                                ListaPreciosFiltro &= dsListasPrecio.Tables(0).Rows(i).Item("CodigoListaPrecio")
                            Else
                                ListaPreciosFiltro &= dsListasPrecio.Tables(0).Rows(i).Item("CodigoListaPrecio") & ","
                            End If

                        End If
                    Next

                    If ListaPreciosFiltro.EndsWith(",") Then
                        ' Mid is 1-based, so taking Length - 1 characters from position 1 drops
                        ' only the final comma.
                        ListaPreciosFiltro = Mid(ListaPreciosFiltro, 1, ListaPreciosFiltro.Length - 1)
                    End If
                Else
                    ' When the query returns no table or no rows, the price list code from
                    ' ConfigPOS is used instead.
                    ListaPreciosFiltro = ConfigPOS.ListaPrecio.CodListaPrecioSap
                End If
            Else
                ' With no table in the answer, the filter falls back to the same configured code
                ' that is used when the table has no rows.
                ListaPreciosFiltro = ConfigPOS.ListaPrecio.CodListaPrecioSap
            End If

        End If


        ' The first step synchronizes warehouses. Its whole answer is sent in one call, with no
        ' batching. The steps for bancos, impuestos, listas de precios, vendedores, cuentas
        ' contables, monedas and series follow the same single-call pattern.
        If Chk_Almacenes.Checked Then

            Try

                ' ReportProgress needs WorkerReportsProgress set to True. It raises
                ' ProgressChanged on the UI thread, where percentage 0 resets the bar and the
                ' message goes to Label1.
                Me.BackgroundWorker1.ReportProgress(0, "Sincronizando almacenes, por favor espere...")

                ' convertJsonStringToDataSet turns the answer of the Get call into the DataSet
                ' that is passed whole to the matching Ws_Local method.
                Data = convertJsonStringToDataSet(Ws_Sap.GetAlmacenSAPB1())
                Resultado = Ws_Local.SincronizarAlmacenSAPB1All(Data)

                ' Any answer other than the exact text SUCCESSFULL becomes the exception message.
                ' ex.ToString then shows that text together with the stack trace.
                If Resultado <> "SUCCESSFULL" Then
                    Throw New Exception(Resultado)
                End If
            Catch ex As Exception
                ' Errors are shown from the worker thread and then swallowed, so one failed step
                ' never stops the steps that follow.
                MsgBox(ex.ToString)
            End Try
        End If

        ' Data is emptied between steps. Each step that runs assigns a new DataSet built from the
        ' ERP answer.
        Data.Reset()

        ' CancelAsync only sets CancellationPending. The work stops only at checks like this one,
        ' and e.Cancel marks the run as cancelled for RunWorkerCompleted.
        If Me.BackgroundWorker1.CancellationPending Then
            e.Cancel = True
            Exit Sub
        End If

        ' Bancos is the second step, and it runs only if Almacenes did not lead to a cancellation.
        ' The same order is kept by every check that follows.
        If Chk_Bancos.Checked Then

            Try

                Me.BackgroundWorker1.ReportProgress(0, "Sincronizando bancos, por favor espere...")

                Data = convertJsonStringToDataSet(Ws_Sap.GetBancosSAPAll())
                Resultado = Ws_Local.SincronizarBancosSAPB1All(Data)

                If Resultado <> "SUCCESSFULL" Then
                    Throw New Exception(Resultado)
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If

        Data.Reset()

        If Me.BackgroundWorker1.CancellationPending Then
            e.Cancel = True
            Exit Sub
        End If

        If Chk_Impuestos.Checked Then

            Try

                Me.BackgroundWorker1.ReportProgress(0, "Sincronizando impuestos, por favor espere...")

                Data = convertJsonStringToDataSet(Ws_Sap.GetImpuestosSAPAll())
                Resultado = Ws_Local.SincronizarImpuestosSAPB1All(Data)

                If Resultado <> "SUCCESSFULL" Then
                    Throw New Exception(Resultado)
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If

        Data.Reset()

        If Me.BackgroundWorker1.CancellationPending Then
            e.Cancel = True
            Exit Sub
        End If

        If Chk_ListaPrecios.Checked Then

            Try

                Me.BackgroundWorker1.ReportProgress(0, "Sincronizando listas de precios, por favor espere...")

                ' GetListaPreciosSAPAll takes no filter argument, so this step sends whatever the
                ' ERP returns, whichever price-list option is chosen.
                Data = convertJsonStringToDataSet(Ws_Sap.GetListaPreciosSAPAll())
                Resultado = Ws_Local.SincronizarListaPrecioSAPB1All(Data)

                If Resultado <> "SUCCESSFULL" Then
                    Throw New Exception(Resultado)
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If

        Data.Reset()

        If Me.BackgroundWorker1.CancellationPending Then
            e.Cancel = True
            Exit Sub
        End If

        If Chk_Vendedores.Checked Then

            Try

                Me.BackgroundWorker1.ReportProgress(0, "Sincronizando vendedores, por favor espere...")

                ' GetVendedorSAP takes no arguments, and its answer goes whole to
                ' SincronizarVendedorSAPB1All.
                Data = convertJsonStringToDataSet(Ws_Sap.GetVendedorSAP())
                Resultado = Ws_Local.SincronizarVendedorSAPB1All(Data)

                If Resultado <> "SUCCESSFULL" Then
                    Throw New Exception(Resultado)
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If

        Data.Reset()

        If Me.BackgroundWorker1.CancellationPending Then
            e.Cancel = True
            Exit Sub
        End If

        If Chk_CuentasContables.Checked Then

            Try

                Me.BackgroundWorker1.ReportProgress(0, "Sincronizando cuentas contables, por favor espere...")

                ' The chart of accounts is fetched and sent in one call, like the other
                ' master-data steps.
                Data = convertJsonStringToDataSet(Ws_Sap.GetPlandeCuentasSAPB1All())
                Resultado = Ws_Local.SincronizarPlandeCuentaSAPB1All(Data)

                If Resultado <> "SUCCESSFULL" Then
                    Throw New Exception(Resultado)
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If

        Data.Reset()


        If Me.BackgroundWorker1.CancellationPending Then
            e.Cancel = True
            Exit Sub
        End If

        If Chk_Monedas.Checked Then

            Try

                Me.BackgroundWorker1.ReportProgress(0, "Sincronizando monedas, por favor espere...")

                Data = convertJsonStringToDataSet(Ws_Sap.GetMonedasSAPAll())
                Resultado = Ws_Local.SincronizarMonedasSAPB1All(Data)

                If Resultado <> "SUCCESSFULL" Then
                    Throw New Exception(Resultado)
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If

        Data.Reset()

        If Me.BackgroundWorker1.CancellationPending Then
            e.Cancel = True
            Exit Sub
        End If

        If Chk_Series.Checked Then

            Try

                Me.BackgroundWorker1.ReportProgress(0, "Sincronizando series, por favor espere...")

                ' Series follow the single-call pattern, and their answer is compared with
                ' SUCCESSFULL.
                Data = convertJsonStringToDataSet(Ws_Sap.GetSeriesSAPB1All())
                Resultado = Ws_Local.SincronizarSeriesSAPB1All(Data)

                If Resultado <> "SUCCESSFULL" Then
                    Throw New Exception(Resultado)
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If

        Data.Reset()

        If Me.BackgroundWorker1.CancellationPending Then
            e.Cancel = True
            Exit Sub
        End If

        If Chk_CodRetencion.Checked Then

            Try

                Me.BackgroundWorker1.ReportProgress(0, "Sincronizando códigos de retención, por favor espere...")

                ' Unlike the earlier single-call steps, retenciones are sent only when the answer
                ' has at least one table with rows. An empty answer makes no Ws_Local call and
                ' raises no error.
                Data = convertJsonStringToDataSet(Ws_Sap.GetRetencionesSAPB1())
                'Revisamos si se trajo informacion
                If Data.Tables.Count > 0 Then
                    If Data.Tables(0).Rows.Count > 0 Then
                        ' When no call is made, Resultado keeps whatever the previous step left in
                        ' it. That value is not checked here.
                        Resultado = Ws_Local.SincronizarRetencionesSAPB1All(Data)

                        If Resultado <> "SUCCESSFULL" Then
                            Throw New Exception(Resultado)
                        End If
                    End If
                End If

            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If

        Data.Reset()

        If Me.BackgroundWorker1.CancellationPending Then
            e.Cancel = True
            Exit Sub
        End If

        If Chk_CondicionesDePago.Checked Then

            Try

                Me.BackgroundWorker1.ReportProgress(0, "Sincronizando condiciones de pago, por favor espere...")

                Data = convertJsonStringToDataSet(Ws_Sap.GetCondicionesDePagoSAPB1())
                ' This is the only step whose success value is "0", so an answer of SUCCESSFULL
                ' from this service would be reported as an error.
                Resultado = Ws_Local.SincronizarCondicionesDePagoSAPB1All(Data)

                ' This service reports success as "0", unlike the other steps, which expect
                ' "SUCCESSFULL".
                If Resultado <> "0" Then
                    Throw New Exception(Resultado)
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If

        Data.Reset()

        If Me.BackgroundWorker1.CancellationPending Then
            e.Cancel = True
            Exit Sub
        End If


        ' One box drives two services here: adjustment reasons and item groups for adjustments,
        ' each in its own Try.
        If Chk_Motivos.Checked Then

            Try

                Me.BackgroundWorker1.ReportProgress(0, "Sincronizando Motivos Ajustes, por favor espere...")

                ' The reasons answer is sent whole to SincronizarMotivosAjustesSAPB1All. Only Data
                ' is shared with the second Try, and the second Try reassigns it.
                Data = convertJsonStringToDataSet(Ws_Sap.GetMotivosAjustesCostos())
                Resultado = Ws_Local.SincronizarMotivosAjustesSAPB1All(Data)

                If Resultado <> "SUCCESSFULL" Then
                    Throw New Exception(Resultado)
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try

            ' This Try runs even when the reasons step above fails, so item groups still sync.
            Try

                Me.BackgroundWorker1.ReportProgress(0, "Sincronizando Grupos Articulos Ajustes, por favor espere...")

                ' The item-group answer replaces Data, and a failure here is reported separately
                ' from a failure of the reasons step.
                Data = convertJsonStringToDataSet(Ws_Sap.GetGrupoArticulosAjustes())
                Resultado = Ws_Local.SincronizarGrupoArticulosAjustesSAPB1All(Data)

                If Resultado <> "SUCCESSFULL" Then
                    Throw New Exception(Resultado)
                End If

            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If

        Data.Reset()
        If Me.BackgroundWorker1.CancellationPending Then
            e.Cancel = True
            Exit Sub
        End If

        ' Articles are the first batched step. Rows are sent in groups through a cloned DataSet,
        ' so no single call carries the whole download.
        If Chk_Articulos.Checked Then
            Try
                Me.BackgroundWorker1.ReportProgress(0, "Sincronizando articulos, por favor espere...")
                ' Articles use the configured price list code, not the filter built above from the
                ' price-list options.
                Data = convertJsonStringToDataSet(Ws_Sap.GetArticulosSAPAll(ConfigPOS.ListaPrecio.CodListaPrecioSap, ConfigPOS.ERP.IntervaloFechaSinc))

                ' No Rows.Count check is needed here: a table with no rows makes the loop run zero
                ' times, so no call goes out.
                If Data.Tables.Count > 0 Then

                    Dim DtTmuestra As New DataSet
                    ' Clone copies only the table structure. Rows are added one at a time with
                    ' ImportRow and cleared after each batch.
                    DtTmuestra = Data.Clone

                    ' Each iteration adds one row to the batch, and a batch is sent only at the
                    ' boundary rows described below.
                    For i As Integer = 0 To Data.Tables(0).Rows.Count - 1

                        ' Cancellation is polled for every row, so a cancel takes effect in the
                        ' middle of a large download once the batch call in progress returns.
                        If Me.BackgroundWorker1.CancellationPending Then
                            e.Cancel = True
                            Exit Sub

                        End If

                        ' ImportRow copies the row's values and state into the clone's first
                        ' table, which has the same columns because of Clone.
                        DtTmuestra.Tables(0).ImportRow(Data.Tables(0).Rows(i))
                        ' Batches go out when i is a multiple of 1000 or is the last row, so the
                        ' first call carries only row 0 and later calls carry up to 1000 rows.
                        ' With 2500 rows the calls go out at i = 0, 1000, 2000 and 2499, with 1,
                        ' 1000, 1000 and 499 rows. A single-row table is sent once.
                        If i Mod 1000 = 0 Or i = Data.Tables(0).Rows.Count - 1 Then

                            ' A non-success answer throws out of the loop, so the later batches of
                            ' this step are not sent. The Catch below reports it, and the next
                            ' step still runs.
                            Resultado = Ws_Local.SincronizarArticulosSAPB1All(DtTmuestra)
                            If Resultado <> "SUCCESSFULL" Then
                                Throw New Exception(Resultado)
                            End If
                            ' Clearing after a successful send makes each batch start empty. With
                            ' 2500 rows, the batch sent at i = 1000 holds rows 1 to 1000, and the
                            ' one sent at i = 2000 holds rows 1001 to 2000.
                            DtTmuestra.Tables(0).Clear()
                            ' The division yields a Double that is rounded into the Integer field
                            ' dif. With 2500 rows, at i = 1000 dif is round(1499 / 2500 * 100) =
                            ' 60 and porcien is 40. At the last row dif is 0 and porcien is 100.
                            dif = ((Data.Tables(0).Rows.Count - (i + 1)) / Data.Tables(0).Rows.Count) * 100
                            porcien = 100 - dif
                            ' Unlike the opening ReportProgress(0, ...), these calls carry the
                            ' computed percentage, so the bar climbs while batches go out.
                            Me.BackgroundWorker1.ReportProgress(porcien, "Sincronizando articulos, por favor espere...")
                        End If
                    Next

                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If


        Data.Reset()
        If Me.BackgroundWorker1.CancellationPending Then
            e.Cancel = True
            Exit Sub
        End If

        If Chk_Existencia.Checked Then
            Try


                Me.BackgroundWorker1.ReportProgress(0, "Sincronizando existencias, por favor espere...")

                ' Stock is requested only for the configured warehouses, through the quoted list
                ' built at the start.
                Data = convertJsonStringToDataSet(Ws_Sap.GetExistenciaSAPAll(CodAlmacenStrings))

                If Data.Tables.Count > 0 Then
                    Dim DtTmuestra As New DataSet
                    DtTmuestra = Data.Clone
                    For i As Integer = 0 To Data.Tables(0).Rows.Count - 1

                        If Me.BackgroundWorker1.CancellationPending Then
                            e.Cancel = True
                            Exit Sub

                        End If

                        DtTmuestra.Tables(0).ImportRow(Data.Tables(0).Rows(i))
                        ' Batch boundaries are the same as for articles: row 0 alone, then every
                        ' thousandth row, then the last row.
                        If i Mod 1000 = 0 Or i = Data.Tables(0).Rows.Count - 1 Then
                            ' Here the batch is cleared before the result is checked, and the
                            ' Catch shows only ex.Message.
                            Resultado = Ws_Local.SincronizarExistenciaSAPB1All(DtTmuestra)
                            DtTmuestra.Tables(0).Clear()
                            If Resultado <> "SUCCESSFULL" Then
                                Throw New Exception(Resultado)
                            End If

                            ' The formula is the same as in the articles step. With 1 row, dif is
                            ' round(0 / 1 * 100) = 0 and porcien is 100 after the single call.
                            dif = ((Data.Tables(0).Rows.Count - (i + 1)) / Data.Tables(0).Rows.Count) * 100
                            porcien = 100 - dif

                            Me.BackgroundWorker1.ReportProgress(porcien, "Sincronizando existencias, por favor espere...")

                        End If
                    Next

                End If
            Catch ex As Exception
                ' The message box shows only the service's answer text or the exception message
                ' here, without the stack trace that the other steps include.
                MsgBox(ex.Message)
            End Try
        End If

        Data.Reset()

        If Me.BackgroundWorker1.CancellationPending Then
            e.Cancel = True
            Exit Sub
        End If

        If Chk_Precios.Checked Then
            Try

                Me.BackgroundWorker1.ReportProgress(0, "Sincronizando precios, por favor espere...")
                ' Prices use ListaPreciosFiltro, so the Todas/Seleccionar choice affects only this
                ' step.
                Data = convertJsonStringToDataSet(Ws_Sap.GetPreciosArticulosSAPAllNew(ListaPreciosFiltro, ConfigPOS.ERP.IntervaloFechaSinc))

                If Data.Tables.Count > 0 Then
                    Dim DtTmuestra As New DataSet
                    DtTmuestra = Data.Clone

                    For i As Integer = 0 To Data.Tables(0).Rows.Count - 1

                        If Me.BackgroundWorker1.CancellationPending Then
                            e.Cancel = True
                            Exit Sub
                        End If

                        DtTmuestra.Tables(0).ImportRow(Data.Tables(0).Rows(i))
                        If i Mod 1000 = 0 Or i = Data.Tables(0).Rows.Count - 1 Then
                            ' Prices go through the SincronizarPreciosArticulosSAPB1AllNew service
                            ' in the same batches. The rows are the ones returned for
                            ' ListaPreciosFiltro.
                            Resultado = Ws_Local.SincronizarPreciosArticulosSAPB1AllNew(DtTmuestra)
                            If Resultado <> "SUCCESSFULL" Then
                                Throw New Exception(Resultado)
                            End If
                            DtTmuestra.Tables(0).Clear()
                            dif = ((Data.Tables(0).Rows.Count - (i + 1)) / Data.Tables(0).Rows.Count) * 100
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

        If Me.BackgroundWorker1.CancellationPending Then
            e.Cancel = True
            Exit Sub
        End If


        If Chk_Seriales.Checked Then
            Try
                Me.BackgroundWorker1.ReportProgress(0, "Sincronizando seriales, por favor espere...")
                ' Serials are requested with the branch's BPLId as well as the warehouse list, and
                ' sent in the same batches.
                Data = convertJsonStringToDataSet(Ws_Sap.GetSerialesSAPB1(ConfigPOS.Sucursal.BPLId, CodAlmacenStrings))

                If Data.Tables.Count > 0 Then

                    Dim DtTmuestra As New DataSet
                    DtTmuestra = Data.Clone

                    For i As Integer = 0 To Data.Tables(0).Rows.Count - 1

                        If Me.BackgroundWorker1.CancellationPending Then
                            e.Cancel = True
                            Exit Sub
                        End If

                        DtTmuestra.Tables(0).ImportRow(Data.Tables(0).Rows(i))

                        If i Mod 1000 = 0 Or i = Data.Tables(0).Rows.Count - 1 Then
                            Resultado = Ws_Local.SincronizarSerialesSAPB1All(DtTmuestra)
                            If Resultado <> "SUCCESSFULL" Then
                                Throw New Exception(Resultado)
                            End If
                            DtTmuestra.Tables(0).Clear()
                            dif = ((Data.Tables(0).Rows.Count - (i + 1)) / Data.Tables(0).Rows.Count) * 100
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

        If Me.BackgroundWorker1.CancellationPending Then
            e.Cancel = True
            Exit Sub
        End If

        If Chk_CodBarra.Checked Then
            Try
                Me.BackgroundWorker1.ReportProgress(0, "Sincronizando Codigos de Barra, por favor espere...")
                ' Bar codes take no arguments, so every code the ERP returns is fetched and then
                ' sent in batches.
                Data = convertJsonStringToDataSet(Ws_Sap.GetCodBarrasSAPB1())

                If Data.Tables.Count > 0 Then

                    Dim DtTmuestra As New DataSet
                    DtTmuestra = Data.Clone

                    For i As Integer = 0 To Data.Tables(0).Rows.Count - 1

                        If Me.BackgroundWorker1.CancellationPending Then
                            e.Cancel = True
                            Exit Sub

                        End If

                        DtTmuestra.Tables(0).ImportRow(Data.Tables(0).Rows(i))
                        If i Mod 1000 = 0 Or i = Data.Tables(0).Rows.Count - 1 Then
                            Resultado = Ws_Local.SincronizarBarrasSAPB1All(DtTmuestra)
                            If Resultado <> "SUCCESSFULL" Then
                                Throw New Exception(Resultado)
                            End If
                            DtTmuestra.Tables(0).Clear()
                            dif = ((Data.Tables(0).Rows.Count - (i + 1)) / Data.Tables(0).Rows.Count) * 100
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

        If Me.BackgroundWorker1.CancellationPending Then
            e.Cancel = True
            Exit Sub
        End If

        ' The document steps from here on all take the warehouse list, and all send their rows to
        ' SincronizarEntradaMercanciaSAPB1All.
        If ChK_EntCompra.Checked Then
            Try

                Me.BackgroundWorker1.ReportProgress(0, "Sincronizando entrada mercancia por compra, por favor espere...")
                ' GetEntradasPorCompraSAPB1 supplies the purchase entries, and the batches go to
                ' the shared document service.
                Data = convertJsonStringToDataSet(Ws_Sap.GetEntradasPorCompraSAPB1(CodAlmacenStrings))

                If Data.Tables.Count > 0 Then
                    Dim DtTmuestra As New DataSet
                    ' Document steps skip the batch loop when the result has no rows.
                    If Data.Tables(0).Rows.Count > 0 Then
                        DtTmuestra = Data.Clone

                        For i As Integer = 0 To Data.Tables(0).Rows.Count - 1

                            If Me.BackgroundWorker1.CancellationPending Then
                                e.Cancel = True
                                Exit Sub
                            End If

                            DtTmuestra.Tables(0).ImportRow(Data.Tables(0).Rows(i))
                            If i Mod 1000 = 0 Or i = Data.Tables(0).Rows.Count - 1 Then
                                ' All inventory document steps from here on send their rows
                                ' through SincronizarEntradaMercanciaSAPB1All, with the same
                                ' batching.
                                Resultado = Ws_Local.SincronizarEntradaMercanciaSAPB1All(DtTmuestra)
                                If Resultado <> "SUCCESSFULL" Then
                                    Throw New Exception(Resultado)
                                End If
                                DtTmuestra.Tables(0).Clear()
                                dif = ((Data.Tables(0).Rows.Count - (i + 1)) / Data.Tables(0).Rows.Count) * 100
                                porcien = 100 - dif

                                Me.BackgroundWorker1.ReportProgress(porcien, "Sincronizando entrada mercancia por compra, por favor espere...")
                            End If
                        Next
                    End If

                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If

        Data.Reset()

        If Me.BackgroundWorker1.CancellationPending Then
            e.Cancel = True
            Exit Sub
        End If

        If Chk_EntInventario.Checked Then
            Try

                Me.BackgroundWorker1.ReportProgress(0, "Sincronizando entrada mercancia por inventario, por favor espere...")
                ' Inventory entries come from GetEntradasPorInventraioSAPB1. Apart from that call
                ' and the progress text, this step matches the purchase-entry step.
                Data = convertJsonStringToDataSet(Ws_Sap.GetEntradasPorInventraioSAPB1(CodAlmacenStrings))

                If Data.Tables.Count > 0 Then
                    Dim DtTmuestra As New DataSet
                    If Data.Tables(0).Rows.Count > 0 Then
                        DtTmuestra = Data.Clone

                        For i As Integer = 0 To Data.Tables(0).Rows.Count - 1

                            If Me.BackgroundWorker1.CancellationPending Then
                                e.Cancel = True
                                Exit Sub

                            End If


                            DtTmuestra.Tables(0).ImportRow(Data.Tables(0).Rows(i))
                            If i Mod 1000 = 0 Or i = Data.Tables(0).Rows.Count - 1 Then
                                Resultado = Ws_Local.SincronizarEntradaMercanciaSAPB1All(DtTmuestra)
                                If Resultado <> "SUCCESSFULL" Then
                                    Throw New Exception(Resultado)
                                End If
                                DtTmuestra.Tables(0).Clear()
                                dif = ((Data.Tables(0).Rows.Count - (i + 1)) / Data.Tables(0).Rows.Count) * 100
                                porcien = 100 - dif
                                Me.BackgroundWorker1.ReportProgress(porcien, "Sincronizando entrada mercancia por inventario, por favor espere...")

                            End If
                        Next
                    End If
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If

        Data.Reset()

        If Me.BackgroundWorker1.CancellationPending Then
            e.Cancel = True
            Exit Sub
        End If

        If Chk_DevCompra.Checked Then
            Try

                Me.BackgroundWorker1.ReportProgress(0, "Sincronizando las devoluciones por compra, por favor espere...")

                ' Purchase returns come from GetDevolucionesCompraSAPB1, with the same Rows.Count
                ' guard, batching and result check.
                Data = convertJsonStringToDataSet(Ws_Sap.GetDevolucionesCompraSAPB1(CodAlmacenStrings))

                If Data.Tables.Count > 0 Then
                    Dim DtTmuestra As New DataSet
                    If Data.Tables(0).Rows.Count > 0 Then
                        DtTmuestra = Data.Clone


                        For i As Integer = 0 To Data.Tables(0).Rows.Count - 1

                            If Me.BackgroundWorker1.CancellationPending Then
                                e.Cancel = True
                                Exit Sub
                            End If


                            DtTmuestra.Tables(0).ImportRow(Data.Tables(0).Rows(i))
                            If i Mod 1000 = 0 Or i = Data.Tables(0).Rows.Count - 1 Then
                                Resultado = Ws_Local.SincronizarEntradaMercanciaSAPB1All(DtTmuestra)
                                If Resultado <> "SUCCESSFULL" Then
                                    Throw New Exception(Resultado)
                                End If
                                DtTmuestra.Tables(0).Clear()
                                dif = ((Data.Tables(0).Rows.Count - (i + 1)) / Data.Tables(0).Rows.Count) * 100
                                porcien = 100 - dif
                                Me.BackgroundWorker1.ReportProgress(porcien, "Sincronizando las devoluciones por compra, por favor espere...")

                            End If
                        Next
                    End If

                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If


        Data.Reset()

        If Me.BackgroundWorker1.CancellationPending Then
            e.Cancel = True
            Exit Sub
        End If

        If Chk_NCProveedor.Checked Then
            Try

                Me.BackgroundWorker1.ReportProgress(0, "Sincronizando las notas de credito proveedor, por favor espere...")
                ' Supplier credit notes come from GetNotaCreditoProveedorSAPB1, and their rows go
                ' through the shared document service.
                Data = convertJsonStringToDataSet(Ws_Sap.GetNotaCreditoProveedorSAPB1(CodAlmacenStrings))

                If Data.Tables.Count > 0 Then
                    Dim DtTmuestra As New DataSet
                    If Data.Tables(0).Rows.Count > 0 Then
                        DtTmuestra = Data.Clone

                        For i As Integer = 0 To Data.Tables(0).Rows.Count - 1

                            If Me.BackgroundWorker1.CancellationPending Then
                                e.Cancel = True
                                Exit Sub

                            End If


                            DtTmuestra.Tables(0).ImportRow(Data.Tables(0).Rows(i))
                            If i Mod 1000 = 0 Or i = Data.Tables(0).Rows.Count - 1 Then
                                Resultado = Ws_Local.SincronizarEntradaMercanciaSAPB1All(DtTmuestra)
                                If Resultado <> "SUCCESSFULL" Then
                                    Throw New Exception(Resultado)
                                End If
                                DtTmuestra.Tables(0).Clear()
                                dif = ((Data.Tables(0).Rows.Count - (i + 1)) / Data.Tables(0).Rows.Count) * 100
                                porcien = 100 - dif
                                Me.BackgroundWorker1.ReportProgress(porcien, "Sincronizando las notas de credito proveedor, por favor espere...")

                            End If
                        Next
                    End If
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If

        Data.Reset()

        If Me.BackgroundWorker1.CancellationPending Then
            e.Cancel = True
            Exit Sub
        End If

        If Chk_SalInventario.Checked Then
            Try
                Me.BackgroundWorker1.ReportProgress(0, "Sincronizando las salidas por inventario, por favor espere...")
                ' Inventory exits come from GetSalidasInventarioSAPB1 and are batched like the
                ' other document steps.
                Data = convertJsonStringToDataSet(Ws_Sap.GetSalidasInventarioSAPB1(CodAlmacenStrings))

                If Data.Tables.Count > 0 Then
                    Dim DtTmuestra As New DataSet
                    If Data.Tables(0).Rows.Count > 0 Then
                        DtTmuestra = Data.Clone

                        For i As Integer = 0 To Data.Tables(0).Rows.Count - 1

                            If Me.BackgroundWorker1.CancellationPending Then
                                e.Cancel = True
                                Exit Sub
                            End If

                            DtTmuestra.Tables(0).ImportRow(Data.Tables(0).Rows(i))
                            If i Mod 1000 = 0 Or i = Data.Tables(0).Rows.Count - 1 Then
                                Resultado = Ws_Local.SincronizarEntradaMercanciaSAPB1All(DtTmuestra)
                                If Resultado <> "SUCCESSFULL" Then
                                    Throw New Exception(Resultado)
                                End If
                                DtTmuestra.Tables(0).Clear()
                                dif = ((Data.Tables(0).Rows.Count - (i + 1)) / Data.Tables(0).Rows.Count) * 100
                                porcien = 100 - dif
                                Me.BackgroundWorker1.ReportProgress(porcien, "Sincronizando las salidas por inventario, por favor espere...")
                            End If
                        Next
                    End If
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If

        Data.Reset()


        If Me.BackgroundWorker1.CancellationPending Then
            e.Cancel = True
            Exit Sub
        End If

        If Chk_TransfStock.Checked Then
            Try
                Me.BackgroundWorker1.ReportProgress(0, "Sincronizando traslados de Stock, por favor espere...")
                ' Transfers run two queries in sequence inside one Try. If the first one throws,
                ' the second is skipped.
                Data = convertJsonStringToDataSet(Ws_Sap.GetTransferenciaRestaOrigenTodos(CodAlmacenStrings))

                If Data.Tables.Count > 0 Then
                    Dim DtTmuestra As New DataSet
                    If Data.Tables(0).Rows.Count > 0 Then
                        DtTmuestra = Data.Clone

                        For i As Integer = 0 To Data.Tables(0).Rows.Count - 1

                            If Me.BackgroundWorker1.CancellationPending Then
                                e.Cancel = True
                                Exit Sub
                            End If

                            DtTmuestra.Tables(0).ImportRow(Data.Tables(0).Rows(i))
                            If i Mod 1000 = 0 Or i = Data.Tables(0).Rows.Count - 1 Then
                                Resultado = Ws_Local.SincronizarEntradaMercanciaSAPB1All(DtTmuestra)
                                If Resultado <> "SUCCESSFULL" Then
                                    Throw New Exception(Resultado)
                                End If
                                DtTmuestra.Tables(0).Clear()
                                dif = ((Data.Tables(0).Rows.Count - (i + 1)) / Data.Tables(0).Rows.Count) * 100
                                porcien = 100 - dif
                                Me.BackgroundWorker1.ReportProgress(porcien, "Sincronizando traslados de Stock, por favor espere...")

                            End If
                        Next
                    End If
                End If
                ' Cancellation is also checked between the two transfer queries.
                Data.Reset()
                If Me.BackgroundWorker1.CancellationPending Then
                    e.Cancel = True
                    Exit Sub
                End If

                ' The second query makes no opening ReportProgress(0) call, so its first batch
                ' resets the bar itself. With 500 rows, dif at i = 0 is round(499 / 500 * 100) =
                ' 100, so porcien drops back to 0 after the first query ended at 100.
                Data = convertJsonStringToDataSet(Ws_Sap.GetTransferenciaSumaOrigenTodos(CodAlmacenStrings))

                If Data.Tables.Count > 0 Then
                    Dim DtTmuestra As New DataSet
                    If Data.Tables(0).Rows.Count > 0 Then
                        DtTmuestra = Data.Clone

                        For i As Integer = 0 To Data.Tables(0).Rows.Count - 1

                            If Me.BackgroundWorker1.CancellationPending Then
                                e.Cancel = True
                                Exit Sub
                            End If

                            DtTmuestra.Tables(0).ImportRow(Data.Tables(0).Rows(i))
                            If i Mod 1000 = 0 Or i = Data.Tables(0).Rows.Count - 1 Then
                                Resultado = Ws_Local.SincronizarEntradaMercanciaSAPB1All(DtTmuestra)
                                If Resultado <> "SUCCESSFULL" Then
                                    Throw New Exception(Resultado)
                                End If
                                DtTmuestra.Tables(0).Clear()
                                dif = ((Data.Tables(0).Rows.Count - (i + 1)) / Data.Tables(0).Rows.Count) * 100
                                porcien = 100 - dif
                                Me.BackgroundWorker1.ReportProgress(porcien, "Sincronizando traslados de Stock, por favor espere...")

                            End If
                        Next
                    End If
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If

        Data.Reset()
        If Me.BackgroundWorker1.CancellationPending Then
            e.Cancel = True
            Exit Sub
        End If

        If Chk_ContInv.Checked Then
            Try
                Me.BackgroundWorker1.ReportProgress(0, "Sincronizando la contabilización por inventario, por favor espere...")
                ' The accounting step uses GetContabilizacionIntegradorTodos, with the same
                ' batching and result check as the other document steps.
                Data = convertJsonStringToDataSet(Ws_Sap.GetContabilizacionIntegradorTodos(CodAlmacenStrings))

                If Data.Tables.Count > 0 Then
                    Dim DtTmuestra As New DataSet
                    If Data.Tables(0).Rows.Count > 0 Then
                        DtTmuestra = Data.Clone

                        For i As Integer = 0 To Data.Tables(0).Rows.Count - 1

                            If Me.BackgroundWorker1.CancellationPending Then
                                e.Cancel = True
                                Exit Sub
                            End If

                            DtTmuestra.Tables(0).ImportRow(Data.Tables(0).Rows(i))
                            If i Mod 1000 = 0 Or i = Data.Tables(0).Rows.Count - 1 Then
                                Resultado = Ws_Local.SincronizarEntradaMercanciaSAPB1All(DtTmuestra)
                                If Resultado <> "SUCCESSFULL" Then
                                    Throw New Exception(Resultado)
                                End If
                                DtTmuestra.Tables(0).Clear()
                                dif = ((Data.Tables(0).Rows.Count - (i + 1)) / Data.Tables(0).Rows.Count) * 100
                                porcien = 100 - dif
                                Me.BackgroundWorker1.ReportProgress(porcien, "Sincronizando la contabilización por inventario,, por favor espere...")

                            End If
                        Next

                    End If
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If

        Data.Reset()

        If Me.BackgroundWorker1.CancellationPending Then
            e.Cancel = True
            Exit Sub
        End If


        If Chk_FactProveedor.Checked Then
            Try

                Me.BackgroundWorker1.ReportProgress(0, "Sincronizando facturas de proveedores, por favor espere...")
                ' Supplier invoices come from GetFacturaProveedorPorCompraIntegradorAll, with the
                ' same Rows.Count guard and batching.
                Data = convertJsonStringToDataSet(Ws_Sap.GetFacturaProveedorPorCompraIntegradorAll(CodAlmacenStrings))

                If Data.Tables.Count > 0 Then
                    Dim DtTmuestra As New DataSet
                    If Data.Tables(0).Rows.Count > 0 Then
                        DtTmuestra = Data.Clone

                        For i As Integer = 0 To Data.Tables(0).Rows.Count - 1

                            If Me.BackgroundWorker1.CancellationPending Then
                                e.Cancel = True
                                Exit Sub
                            End If

                            DtTmuestra.Tables(0).ImportRow(Data.Tables(0).Rows(i))
                            If i Mod 1000 = 0 Or i = Data.Tables(0).Rows.Count - 1 Then
                                Resultado = Ws_Local.SincronizarEntradaMercanciaSAPB1All(DtTmuestra)
                                If Resultado <> "SUCCESSFULL" Then
                                    Throw New Exception(Resultado)
                                End If
                                DtTmuestra.Tables(0).Clear()
                                dif = ((Data.Tables(0).Rows.Count - (i + 1)) / Data.Tables(0).Rows.Count) * 100
                                porcien = 100 - dif
                                Me.BackgroundWorker1.ReportProgress(porcien, "Sincronizando facturas de proveedores, por favor espere...")

                            End If
                        Next

                    End If
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If

        Data.Reset()

        If Me.BackgroundWorker1.CancellationPending Then
            e.Cancel = True
            Exit Sub
        End If


        If Chk_NDProveedor.Checked Then
            Try

                Me.BackgroundWorker1.ReportProgress(0, "Sincronizando nota débito proveedor, por favor espere...")
                ' Supplier debit notes are the last step, and their rows also go to
                ' SincronizarEntradaMercanciaSAPB1All.
                Data = convertJsonStringToDataSet(Ws_Sap.GetNotaDebitoProveedorPorCompraIntegrador(CodAlmacenStrings))

                If Data.Tables.Count > 0 Then
                    Dim DtTmuestra As New DataSet
                    If Data.Tables(0).Rows.Count > 0 Then
                        DtTmuestra = Data.Clone

                        For i As Integer = 0 To Data.Tables(0).Rows.Count - 1

                            If Me.BackgroundWorker1.CancellationPending Then
                                e.Cancel = True
                                Exit Sub
                            End If

                            DtTmuestra.Tables(0).ImportRow(Data.Tables(0).Rows(i))
                            If i Mod 1000 = 0 Or i = Data.Tables(0).Rows.Count - 1 Then
                                Resultado = Ws_Local.SincronizarEntradaMercanciaSAPB1All(DtTmuestra)
                                If Resultado <> "SUCCESSFULL" Then
                                    Throw New Exception(Resultado)
                                End If
                                DtTmuestra.Tables(0).Clear()
                                dif = ((Data.Tables(0).Rows.Count - (i + 1)) / Data.Tables(0).Rows.Count) * 100
                                porcien = 100 - dif
                                Me.BackgroundWorker1.ReportProgress(porcien, "Sincronizando nota débito proveedor, por favor espere...")

                            End If
                        Next

                    End If
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If


        Data.Reset()

        ' This final check keeps a run cancelled during the last step from writing the audit
        ' entry.
        If Me.BackgroundWorker1.CancellationPending Then
            e.Cancel = True
            Exit Sub
        End If

        ' The audit entry is written only when no cancellation was seen. It is written even if
        ' some steps failed, since their errors were caught.
        Call CreateAuditoria(Usuario, Me.Text, "Sincronizacion Ejecutada", Date.Now, "Sincronizacion de ERP", Usuario)

    End Sub

    ''' <summary>
    ''' This handler applies the master check box to the option boxes in the group boxes. Each
    ''' change raises that box's own CheckedChanged handler, including the authorization handler for
    ''' the sensitive boxes.
    ''' </summary>
    Private Sub chk_seleccionar_CheckedChanged(sender As Object, e As EventArgs) Handles chk_seleccionar.CheckedChanged
        If chk_seleccionar.Checked Then
            For Each da As System.Windows.Forms.GroupBox In Me.Controls.OfType(Of System.Windows.Forms.GroupBox)()
                For Each X As System.Windows.Forms.CheckBox In da.Controls.OfType(Of System.Windows.Forms.CheckBox)()
                    If X.Name <> "chk_seleccionar" Then
                        ' Only enabled boxes are checked, so this has no effect while a run has
                        ' the boxes disabled. Checking sensitive boxes this way raises the
                        ' authorization handler for each one, and after a refusal each remaining
                        ' sensitive box asks again.
                        If X.Enabled Then
                            X.Checked = True
                        End If
                    End If

                Next
            Next
        Else
            ' Unchecking skips disabled boxes as well, so clearing the master box during a run
            ' leaves the selected options as they were.
            For Each da As System.Windows.Forms.GroupBox In Me.Controls.OfType(Of System.Windows.Forms.GroupBox)()
                For Each X As System.Windows.Forms.CheckBox In da.Controls.OfType(Of System.Windows.Forms.CheckBox)()
                    If X.Name <> "chk_seleccionar" AndAlso X.Enabled Then
                        X.Checked = False
                    End If
                Next
            Next
        End If
    End Sub

    ''' <summary>
    ''' DoWork runs on a thread-pool thread. Any exception that Sincronizar_Datos lets escape is
    ''' captured by BackgroundWorker and handed to RunWorkerCompleted as e.Error.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Sincronizar_Datos(sender, e)
    End Sub

    ''' <summary>
    ''' RunWorkerCompleted runs on the UI thread once Sincronizar_Datos returns, throws or exits
    ''' through a cancellation check.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' Shown after success and cancellation alike; an error is shown instead and the form stays
        ' open. IsBusy is already False here, so the Close below does not prompt.
        If e.Error IsNot Nothing Then
            ' This shows only exceptions raised outside the step Try blocks, such as a failure
            ' while building the price-list filter.
            MsgBox(e.Error.ToString)
            ' After an error the options are re-enabled and the form stays open, so the user can
            ' change the selection and run again.
            LimpiarControles()
            Exit Sub
        End If
        MsgBox("Sincronización finalizada")
        Me.Close()
    End Sub

    ''' <summary>
    ''' ProgressChanged runs on the UI thread. It is the only place where the bar and the labels
    ''' change during a run, apart from the reset in Cancelar.
    ''' </summary>
    Private Sub BackgroundWorker1_ProgressChanged(sender As Object, e As ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged

        ' Each step first reports 0 with its message, so the bar restarts at every step.
        Label1.Text = e.UserState.ToString
        ' Refresh repaints Label1 at once, so the new step message shows before the next batch
        ' result arrives.
        Label1.Refresh()

        Select Case e.ProgressPercentage
            ' ProgressBar.Value throws outside its 0 to 100 range, so values outside it only
            ' update the label.
            Case 0 To 100
                Me.ProgressBar1.Value = e.ProgressPercentage
        End Select

        ' Label3 shows the raw percentage, so 40 becomes "40%". A step's opening report shows
        ' "0%".
        Me.Label3.Text = e.ProgressPercentage & "%"
    End Sub
    Private Sub Frm_BajardelErpSelect_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' UCase lets the replace match whatever the case of the configured URL. The resulting URL
        ' is all upper case.
        Ws_Local.Url = Replace(UCase(Ws.Url), "/BACKOFFICEWS.ASMX", "/SAPWS.ASMX")
        ' Parameters are reloaded before ERP.TipoConexion and UrlERP are read.
        ConfigPOS.RecargarParametrizacion()

        ' Load applies the same rule that Sincronizar_Datos repeats, so Ws_Sap has a URL as soon
        ' as the form opens.
        If ConfigPOS.ERP.TipoConexion = "Local" Then
            Ws_Sap.Url = Ws.Url
        Else
            Ws_Sap.Url = ConfigPOS.ERP.UrlERP
        End If

        ' The price-list options stay disabled until Precios is checked.
        Me.RdB_SeleccionarListPrecio.Enabled = False
        ' Both radio buttons and the selection button stay disabled until Chk_Precios enables
        ' them.
        Me.RdB_TodasListPrecio.Enabled = False
        Me.Btn_SeleccionarListas.Enabled = False

        ' Checking Todas raises its handler, which clears Txt_ListasPrecioSelected and disables
        ' the selection button.
        Me.RdB_TodasListPrecio.Checked = True


        ' Every opening starts unauthorized, so the first sensitive box always asks.
        Autorizado = False
    End Sub

    ''' <summary>
    ''' This handler keeps the price-list options usable only while Precios is checked. The
    ''' Todas/Seleccionar choice matters only to the prices step.
    ''' </summary>
    Private Sub Chk_Precios_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_Precios.CheckedChanged
        If Chk_Precios.Checked Then
            Me.RdB_SeleccionarListPrecio.Enabled = True
            Me.RdB_TodasListPrecio.Enabled = True
            ' The button is enabled here, but checking Todas on the next line runs its handler,
            ' which disables the button again until Seleccionar is chosen.
            Me.Btn_SeleccionarListas.Enabled = True
            ' Both branches return to Todas, which clears any selected lists.
            Me.RdB_TodasListPrecio.Checked = True
        Else
            Me.RdB_SeleccionarListPrecio.Enabled = False
            Me.RdB_TodasListPrecio.Enabled = False
            Me.Btn_SeleccionarListas.Enabled = False
            Me.RdB_TodasListPrecio.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' When Todas is checked, any lists chosen earlier are dropped, so the Todas branch of
    ''' Sincronizar_Datos builds its own filter.
    ''' </summary>
    Private Sub RdB_TodasListPrecio_CheckedChanged(sender As Object, e As EventArgs) Handles RdB_TodasListPrecio.CheckedChanged
        If Me.RdB_TodasListPrecio.Checked Then
            Me.Txt_ListasPrecioSelected.Text = ""
            Me.Btn_SeleccionarListas.Enabled = False
        Else
            ' When Todas loses its check, the selection button is enabled so that lists can be
            ' picked.
            Me.Btn_SeleccionarListas.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' When Seleccionar loses its check, the chosen lists are cleared, so a stale selection never
    ''' reaches the Seleccionar branch.
    ''' </summary>
    Private Sub RdB_SeleccionarListPrecio_CheckedChanged(sender As Object, e As EventArgs) Handles RdB_SeleccionarListPrecio.CheckedChanged
        If Me.RdB_SeleccionarListPrecio.Checked Then
            Me.Btn_SeleccionarListas.Enabled = True
        Else
            Me.Txt_ListasPrecioSelected.Text = ""
            Me.Btn_SeleccionarListas.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' One handler serves eleven sensitive boxes: stock, serials, transfers and the document steps.
    ''' All of them share the single Autorizado flag, so one authorization covers all of them.
    ''' </summary>
    Private Sub Chk_Existencia_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_Existencia.CheckedChanged, Chk_EntInventario.CheckedChanged, Chk_SalInventario.CheckedChanged, ChK_EntCompra.CheckedChanged, Chk_DevCompra.CheckedChanged, Chk_NCProveedor.CheckedChanged, Chk_ContInv.CheckedChanged, Chk_FactProveedor.CheckedChanged, Chk_NDProveedor.CheckedChanged, Chk_TransfStock.CheckedChanged, Chk_Seriales.CheckedChanged
        ' Once Autorizado is True, further sensitive boxes are checked without asking until
        ' Cancelar or the next load resets it. Unchecking a box never asks.
        If Not Autorizado Then
            ' sender is an Object, so Checked is late-bound here, which compiles only with Option
            ' Strict Off.
            If sender.Checked Then
                Autorizado = False
                ' Users with the BELRINIA_ConfiguracionERP permission are authorized without the
                ' dialog.
                If Not Ws.HasAccess(Usuario, "BELRINIA_ConfiguracionERP") Then
                    ' All eleven boxes open the authorization form with the same Caso value,
                    ' whichever box raised the event.
                    Frm_Autorizacion.Caso = "SincronizarExistencia"
                    Frm_Autorizacion.StartPosition = FormStartPosition.CenterScreen
                    Frm_Autorizacion.TopMost = True
                    ' Frm_Autorizacion is used through its VB default instance. ShowDialog blocks
                    ' this handler until the dialog closes, and Autorizado is read right after.
                    Frm_Autorizacion.ShowDialog()
                Else
                    Autorizado = True
                End If
                ' After the dialog, the box stays checked only if Autorizado is True at this
                ' point. Otherwise it is unchecked, which re-enters this handler with Checked
                ' False and does nothing.
                If Not Autorizado Then
                    ' Unchecking happens inside the handler for the same box, so the nested event
                    ' sees Checked as False and returns without asking again.
                    sender.Checked = False
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Each click opens a new Frm_Busqueda for price lists as a modal dialog. The Caso value
    ''' selects its price-list search for this form.
    ''' </summary>
    Private Sub Btn_SeleccionarListas_Click(sender As Object, e As EventArgs) Handles Btn_SeleccionarListas.Click
        Dim Bus As New Frm_Busqueda
        Bus.StartPosition = FormStartPosition.CenterScreen
        ' The Seleccionar branch of the sync reads Txt_ListasPrecioSelected as its price-list
        ' filter.
        Bus.Caso = "BUSCAR_LISTASPRECIO_SINCRONIZACION_ERP"
        Bus.Text = "Buscar Listas de precios"
        Bus.Lbl_Buscar.Text = "Id. Lista de Precios/Nombre"
        Bus.Txt_Filtro.Focus()
        ' ShowDialog blocks until the search form closes, so the selected lists are in place
        ' before the user can start a run.
        Bus.ShowDialog()
    End Sub

    ''' <summary>
    ''' This handler runs for Escape, for the window's close button and for the Close in
    ''' RunWorkerCompleted. Only a busy worker makes it prompt.
    ''' </summary>
    Private Sub Frm_BajardelErpSelect_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        If Me.BackgroundWorker1.IsBusy Then
            If MessageBox.Show("Se cancelaran los procesos en curso,¿Desea continuar?", "Información del Sistema", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.No Then
                ' Answering No keeps the form open and leaves the worker running untouched.
                e.Cancel = True
                Exit Sub
            End If
            ' If the user confirms, the form closes while the worker keeps running until its next
            ' cancellation check.
            If Me.BackgroundWorker1.WorkerSupportsCancellation Then
                ' Cancel the asynchronous operation.
                Me.BackgroundWorker1.CancelAsync()
            End If
        End If
    End Sub
End Class
