' Windows form that copies the ERP data categories the user ticks from one SAP HANA web service
' proxy to another, running the work on BackgroundWorker1 so the window stays responsive.
' Btn_Guardar_Click checks that at least one box is ticked, disables the boxes and starts the
' worker. DoWork hands off to Sincronizar_Datos, which reads each ticked category as JSON through
' Ws_Sap, turns it into a DataSet and writes it through Ws_Local, sending large tables in batches
' and reporting progress. ProgressChanged and RunWorkerCompleted update and close the form on the
' UI thread. Cancel, F4, Esc or closing the form call CancelAsync, which the worker checks between
' categories and between rows. Ticking any stock-movement box first needs permission, and the
' result is cached in Autorizado.
Imports System.Drawing.Drawing2D
Imports System.Drawing
Imports System.Math
Imports Newtonsoft.Json
Imports System.ComponentModel
Public Class Frm_BajardelErpSelectHANA
    ''' <summary>
    ''' Write side of every category. Load builds its Url from Ws.Url by swapping the
    ''' BackOfficeWS.asmx endpoint for SAPWS.ASMX, so it reaches the same server as Ws.
    ''' </summary>
    Dim Ws_Local As New ServicioSAPHANA.SAPHANAWS
    ''' <summary>
    ''' Read side of every category. Its Url is Ws.Url when ConfigPOS.ERP.TipoConexion is "Local",
    ''' and ConfigPOS.ERP.UrlERP otherwise. It is set in Load and set again at the start of each
    ''' run.
    ''' </summary>
    Dim Ws_Sap As New ServicioSAPHANA.SAPHANAWS
    ''' <summary>
    ''' Holds the string reply of the barcode write. Any reply other than "SUCCESSFULL" is raised as
    ''' an exception.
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
    ''' dif and porcien are shared by all batched categories. Each batch overwrites them before its
    ''' ReportProgress call, so they only hold the most recent batch's figures.
    ''' </summary>
    Dim dif As Integer
    Dim porcien As Integer
    ''' <summary>
    ''' F2 and F4 reuse the button handlers through PerformClick, so they get the same busy,
    ''' selection and confirmation checks. Esc goes through FormClosing, which asks before
    ''' cancelling a running worker.
    ''' </summary>
    Private Sub Frm_Destino_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.F2 : Btn_Guardar.PerformClick()
            Case Keys.F4 : Btn_Cancelar.PerformClick()
            Case Keys.Escape : Me.Close()
            ' F3 is matched but has no action, so the key does nothing here.
            Case Keys.F3
        End Select
    End Sub
    '#######################*LIMPIEZA DE CONTROLES*########################
    Private Sub LimpiarControles()
        'Check
        For Each GBox As GroupBox In Me.Controls.OfType(Of GroupBox)()
            ' Only check boxes placed directly inside a GroupBox that sits directly on the form
            ' are reached. A box nested deeper, or one on the form itself, is not re-enabled by
            ' this loop.
            For Each Chk As CheckBox In GBox.Controls.OfType(Of CheckBox)()
                Chk.Enabled = True
            Next
        Next
        ' The select-all handler only runs if this box was checked, because CheckedChanged fires
        ' only on a real change. In that case it clears every category, since all boxes are
        ' enabled again by now. If select-all was already off, the user's ticks stay as they were.
        chk_seleccionar.Checked = False
    End Sub
    '#######################*FIN DE LIMPIEZA DE CONTROLES*#################

    '#######################*CANCELAR EL PROCESO DE BAJAR DATOS*#################

    Private Sub Btn_Cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Cancelar.Click
        ' The worker stops only at its next CancellationPending check. Any batch send already in
        ' progress finishes first, and ReportProgress calls made before that check can still move
        ' the bar after it was reset here.
        If MessageBox.Show("Se cancelaran los procesos en curso,¿Desea continuar?", "Información del Sistema", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
            ' CancelAsync is called only when WorkerSupportsCancellation is set, because
            ' BackgroundWorker rejects CancelAsync otherwise.
            If BackgroundWorker1.WorkerSupportsCancellation Then
                BackgroundWorker1.CancelAsync()
            End If
            ProgressBar1.Value() = 0
            Label3.Text = "0%"
            LimpiarControles()
        End If
        ' Runs whether the user answered Yes or No. The next tick of a stock-movement box
        ' therefore checks permission again.
        Autorizado = False
    End Sub
    ''' <summary>
    ''' Timer1 is one-shot: the first tick hides the message banner and stops the timer until
    ''' MensajeLocal starts it again.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Me.Mensaje.Visible = False
        Me.Timer1.Stop()
    End Sub
    ''' <summary>
    ''' Shows the coloured banner and starts Timer1 to hide it. Advertencia gives red for 10
    ''' seconds, Exito gives green for 5 seconds. Any other Tipo value leaves the banner untouched.
    ''' A new call while a message is showing replaces the text and restarts the timer.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia 'Error
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 10000
                Me.Timer1.Start()
            Case Globales.TipoMensaje.Exito 'Correcto
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 5000
                Me.Timer1.Start()
        End Select
    End Sub
    ''' <summary>
    ''' Starts a run. It refuses while the worker is busy and requires at least one ticked box. It
    ''' disables every box before starting, so the choices the worker reads stay fixed for the whole
    ''' run.
    ''' </summary>
    Private Sub Btn_Guardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Guardar.Click
        If BackgroundWorker1.IsBusy Then
            MsgBox("Proceso en curso, porfavor espere")
            Exit Sub
        End If
        Dim Selected As Boolean = False

        'Check
        For Each GBox As GroupBox In Me.Controls.OfType(Of GroupBox)()
            ' The same pass detects a tick and disables the box, so all boxes are disabled even
            ' when none is ticked. The Selected = False branch then re-enables them.
            For Each Chk As CheckBox In GBox.Controls.OfType(Of CheckBox)()
                If (Chk.Checked = True) Then
                    Selected = True
                End If
                Chk.Enabled = False
            Next
        Next
        If Selected = False Then
            Me.LimpiarControles()
            MsgBox("Debe seleccionar una opción a sincronizar, por favor verifique")
            Exit Sub
        End If
        ' No argument is passed. Sincronizar_Datos reads the check boxes, radio buttons and
        ' Txt_ListasPrecioSelected straight from the form on the worker thread.
        BackgroundWorker1.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Runs on the worker thread. Categories are handled in a fixed order: master data, then items,
    ''' stock, prices, barcodes, then stock-movement documents. Each has its own Try, so a failure
    ''' shows a message box and the run moves on to the next category. Between categories, a
    ''' CancellationPending check sets e.Cancel and returns. Only code outside those Try blocks,
    ''' such as the price-list lookup or the audit call, can end the run with e.Error.
    ''' </summary>
    Private Sub Sincronizar_Datos(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
        Dim Ds As New DataSet
        ' Web service proxy Timeout is in milliseconds, so each call may take about 2.8 hours
        ' before it times out.
        Ws_Local.Timeout = 10000000
        Ws_Sap.Timeout = 10000000
        'Preguntar de donde se bajan datos
        If ConfigPOS.ERP.TipoConexion = "Local" Then
            ' Repeats the Load logic so a change to ConfigPOS.ERP made after the form opened is
            ' picked up when the run starts.
            Ws_Sap.Url = Ws.Url
        Else
            Ws_Sap.Url = ConfigPOS.ERP.UrlERP
        End If
        '############################
        '### Bajando datos del ERP###
        '############################

        Dim Almacenes As String = ""
        ' Warehouse filter used by stock and every document category: the CodigoAlmacen of the
        ' first warehouse marked Principal. With no configured warehouses it stays empty and is
        ' passed that way.
        If ConfigPOS.ConfigAlmacenes.Count > 0 Then
            Almacenes = ConfigPOS.ConfigAlmacenes.Where(Function(a) a.Principal = True).FirstOrDefault.CodigoAlmacen()
        End If
        Dim ListasPrecio As String = ""
        ' Price-list filter used by both the item and price downloads. With "selected lists"
        ' chosen, the text box content is used as is. Otherwise every list code from Ws is joined
        ' with commas.
        If RdB_SeleccionarListPrecio.Checked = True Then
            ListasPrecio = Txt_ListasPrecioSelected.Text
        Else
            Dim ds_tmp As New DataSet : ds_tmp = Ws.GetListasPrecioBuscadorSelector
            If ds_tmp.Tables.Count > 0 Then
                If ds_tmp.Tables(0).Rows.Count > 0 Then
                    ' The comma goes after every row except the last. For codes A, B, C the loop
                    ' builds "A,B,C".
                    For i = 0 To ds_tmp.Tables(0).Rows.Count - 1
                        If i = ds_tmp.Tables(0).Rows.Count - 1 Then
                            ListasPrecio = ListasPrecio & ds_tmp.Tables(0).Rows(i).Item("CodigoListaPrecio")
                        Else
                            ListasPrecio = ListasPrecio & ds_tmp.Tables(0).Rows(i).Item("CodigoListaPrecio") & ","
                        End If
                    Next
                Else
                    ' When Ws returns no table, or a table with no rows, the single price list
                    ' configured in ConfigPOS is used. Both fallbacks give the same value.
                    ListasPrecio = ConfigPOS.ListaPrecio.CodListaPrecioSap
                End If
            Else
                ListasPrecio = ConfigPOS.ListaPrecio.CodListaPrecioSap
            End If
        End If

        ' Simple categories make one read from Ws_Sap and one write of the whole DataSet to
        ' Ws_Local, with no batching. ReportProgress with 0 resets the bar and sets the label, and
        ' needs WorkerReportsProgress set on BackgroundWorker1.
        If Chk_Almacenes.Checked Then
            Try
                BackgroundWorker1.ReportProgress(0, "Sincronizando almacenes, por favor espere...")
                ' The JSON reply is turned into a DataSet by convertJsonStringToDataSet, and the
                ' result replaces Ds.
                Ds = convertJsonStringToDataSet(Ws_Sap.GetAlmacenSAPHANA())
                Ws_Local.SincronizarAlmacenSAPB1All(Ds)
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If

        ' Reset drops the previous category's tables before the cancellation check, so a category
        ' that fails before assigning Ds does not carry old rows forward.
        Ds.Reset()
        If BackgroundWorker1.CancellationPending Then
            e.Cancel = True
            Return
        End If

        If Chk_Bancos.Checked Then
            Try
                BackgroundWorker1.ReportProgress(0, "Sincronizando bancos, por favor espere...")
                Ds = convertJsonStringToDataSet(Ws_Sap.GetBancosSAPHANA())
                Ws_Local.SincronizarBancosSAPB1All(Ds)
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If

        Ds.Reset()
        If BackgroundWorker1.CancellationPending Then
            e.Cancel = True
            Return
        End If

        If Chk_Impuestos.Checked Then
            Try
                BackgroundWorker1.ReportProgress(0, "Sincronizando impuestos, por favor espere...")
                Ds = convertJsonStringToDataSet(Ws_Sap.GetImpuestosSAPHANA("VE"))
                Ws_Local.SincronizarImpuestosSAPB1All(Ds)
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If

        Ds.Reset()
        If BackgroundWorker1.CancellationPending Then
            e.Cancel = True
            Return
        End If

        If Chk_ListaPrecios.Checked Then
            Try
                BackgroundWorker1.ReportProgress(0, "Sincronizando listas de precios, por favor espere...")
                Ds = convertJsonStringToDataSet(Ws_Sap.GetListaPreciosSAPHANA())
                Ws_Local.SincronizarListaPrecioSAPB1All(Ds)
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If

        Ds.Reset()
        If BackgroundWorker1.CancellationPending Then
            e.Cancel = True
            Return
        End If

        If Chk_Vendedores.Checked Then
            Try
                BackgroundWorker1.ReportProgress(0, "Sincronizando vendedores, por favor espere...")
                Ds = convertJsonStringToDataSet(Ws_Sap.GetVendedorSAPHANA())
                Ws_Local.SincronizarVendedorSAPB1All(Ds)
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If

        Ds.Reset()
        If BackgroundWorker1.CancellationPending Then
            e.Cancel = True
            Return
        End If

        If Chk_CuentasContables.Checked Then
            Try
                BackgroundWorker1.ReportProgress(0, "Sincronizando cuentas contables, por favor espere...")
                Ds = convertJsonStringToDataSet(Ws_Sap.GetPlandeCuentasSAPHANA())
                Ws_Local.SincronizarPlandeCuentaSAPB1All(Ds)
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If

        Ds.Reset()
        If BackgroundWorker1.CancellationPending Then
            e.Cancel = True
            Return
        End If

        If Chk_Monedas.Checked Then
            Try
                BackgroundWorker1.ReportProgress(0, "Sincronizando monedas, por favor espere...")
                Ds = convertJsonStringToDataSet(Ws_Sap.GetMonedasSAPHANA())
                Ws_Local.SincronizarMonedasSAPB1All(Ds)
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If
        Ds.Reset()
        If BackgroundWorker1.CancellationPending Then
            e.Cancel = True
            Return
        End If
        If Chk_Series.Checked Then
            Try
                BackgroundWorker1.ReportProgress(0, "Sincronizando series, por favor espere...")
                Ds = convertJsonStringToDataSet(Ws_Sap.GetSeriesSAPHANA())
                Ws_Local.SincronizarSeriesSAPB1All(Ds)
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If

        Ds.Reset()
        If BackgroundWorker1.CancellationPending Then
            e.Cancel = True
            Return
        End If

        If Chk_CodRetencion.Checked Then
            Try

                BackgroundWorker1.ReportProgress(0, "Sincronizando códigos de retención, por favor espere...")

                Ds = convertJsonStringToDataSet(Ws_Sap.GetRetencionesSAPHANA())
                Ws_Local.SincronizarRetencionesSAPB1All(Ds)
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If

        Ds.Reset()
        If BackgroundWorker1.CancellationPending Then
            e.Cancel = True
            Return
        End If

        ' Items are sent in batches instead of one large DataSet. Only Tables(0) of the reply is
        ' sent, and an empty table runs no iterations, so nothing is sent and no progress division
        ' happens.
        If Chk_Articulos.Checked Then
            Try
                BackgroundWorker1.ReportProgress(0, "Sincronizando articulos, por favor espere...")
                Ds = convertJsonStringToDataSet(Ws_Sap.GetArticulosSAPAllHANA(ListasPrecio, ConfigPOS.ERP.IntervaloFechaSinc))
                If Ds.Tables.Count > 0 Then
                    Dim Ds_Temp As New DataSet
                    ' Clone copies the schema only, so ImportRow has matching columns and Ds_Temp
                    ' starts empty.
                    Ds_Temp = Ds.Clone

                    For i = 0 To Ds.Tables(0).Rows.Count - 1
                        ' Checked before each row. If cancelled mid-table, batches already sent
                        ' stay written and rows gathered since the last send are dropped.
                        If BackgroundWorker1.CancellationPending Then
                            e.Cancel = True
                            Return
                        End If

                        Ds_Temp.Tables(0).ImportRow(Ds.Tables(0).Rows.Item(i))
                        ' A send happens at i = 0 and at every multiple of 1000, and at the last
                        ' row. For 2500 rows the sends hold 1 row (i=0), 1000 rows (i=1000), 1000
                        ' rows (i=2000) and 499 rows (i=2499). A one-row table is sent once.
                        If (i Mod 1000 = 0) Or i = Ds.Tables(0).Rows.Count - 1 Then
                            Ws_Local.SincronizarArticulosSAPB1All(Ds_Temp)
                            ' Clearing after each send keeps every batch to the rows gathered
                            ' since the previous send.
                            Ds_Temp.Tables(0).Clear()

                            ' The result is rounded when stored in the Integer. For 2500 rows: i=0
                            ' gives dif 99.96 → 100 and porcien 0; i=1000 gives 59.96 → 60 and
                            ' porcien 40; i=2000 gives 19.96 → 20 and porcien 80; the last row
                            ' gives 0 and porcien 100.
                            dif = (Ds.Tables(0).Rows.Count() - (i + 1)) / Ds.Tables(0).Rows.Count() * 100
                            porcien = 100 - dif

                            BackgroundWorker1.ReportProgress(porcien, "Sincronizando articulos, por favor espere...")
                        End If

                    Next
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If

        Ds.Reset()
        If BackgroundWorker1.CancellationPending Then
            e.Cancel = True
            Return
        End If

        If Chk_Existencia.Checked Then
            Try
                BackgroundWorker1.ReportProgress(0, "Sincronizando existencias, por favor espere...")
                ' Stock is read for the Almacenes filter only. It is written with the same
                ' batching and progress arithmetic as items.
                Ds = convertJsonStringToDataSet(Ws_Sap.GetExistenciaSAPHANA(Almacenes))
                If Ds.Tables.Count > 0 Then
                    Dim Ds_Temp As New DataSet
                    Ds_Temp = Ds.Clone
                    For i = 0 To Ds.Tables(0).Rows.Count - 1
                        If BackgroundWorker1.CancellationPending Then
                            e.Cancel = True
                            Return
                        End If

                        Ds_Temp.Tables(0).ImportRow(Ds.Tables(0).Rows.Item(i))
                        If (i Mod 1000 = 0 Or i = Ds.Tables(0).Rows.Count - 1) Then
                            Ws_Local.SincronizarExistenciaSAPB1All(Ds_Temp)
                            Ds_Temp.Tables(0).Clear()

                            dif = (Ds.Tables(0).Rows.Count() - (i + 1)) / Ds.Tables(0).Rows.Count() * 100
                            porcien = 100 - dif

                            BackgroundWorker1.ReportProgress(porcien, "Sincronizando existencias, por favor espere...")
                        End If

                    Next
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If

        Ds.Reset()
        If BackgroundWorker1.CancellationPending Then
            e.Cancel = True
            Return
        End If

        If Chk_Precios.Checked Then
            Try
                BackgroundWorker1.ReportProgress(0, "Sincronizando precios, por favor espere...")
                ' Takes the same ListasPrecio and date-interval settings as the item download, but
                ' uses the price endpoints.
                Ds = convertJsonStringToDataSet(Ws_Sap.GetPreciosArticulosSAPAllNewHANA(ListasPrecio, ConfigPOS.ERP.IntervaloFechaSinc))
                If Ds.Tables.Count > 0 Then
                    Dim Ds_Temp As New DataSet
                    Ds_Temp = Ds.Clone
                    For i = 0 To Ds.Tables(0).Rows.Count - 1
                        If BackgroundWorker1.CancellationPending Then
                            e.Cancel = True
                            Return
                        End If

                        Ds_Temp.Tables(0).ImportRow(Ds.Tables(0).Rows.Item(i))
                        If (i Mod 1000 = 0 Or i = Ds.Tables(0).Rows.Count - 1) Then
                            Ws_Local.SincronizarPreciosArticulosSAPB1AllNew(Ds_Temp)
                            Ds_Temp.Tables(0).Clear()

                            dif = (Ds.Tables(0).Rows.Count() - (i + 1)) / Ds.Tables(0).Rows.Count() * 100
                            porcien = 100 - dif

                            BackgroundWorker1.ReportProgress(porcien, "Sincronizando precios, por favor espere...")
                        End If

                    Next
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If
        Ds.Reset()
        If BackgroundWorker1.CancellationPending Then
            e.Cancel = True
            Return
        End If
        If Chk_CodBarra.Checked Then
            Try
                BackgroundWorker1.ReportProgress(0, "Sincronizando Codigos de Barra, por favor espere...")
                ' Barcodes are the only category that checks the write reply.
                Ds = convertJsonStringToDataSet(Ws_Sap.GetCodBarrasSAPHANA)
                If Ds.Tables.Count > 0 Then
                    Dim Ds_Temp As New DataSet
                    Ds_Temp = Ds.Clone
                    For i = 0 To Ds.Tables(0).Rows.Count - 1
                        If BackgroundWorker1.CancellationPending Then
                            e.Cancel = True
                            Return
                        End If

                        Ds_Temp.Tables(0).ImportRow(Ds.Tables(0).Rows.Item(i))
                        If (i Mod 1000 = 0 Or i = Ds.Tables(0).Rows.Count - 1) Then
                            Resultado = Ws_Local.SincronizarBarrasSAPB1All(Ds_Temp)
                            ' A reply other than "SUCCESSFULL" is thrown and caught below, so the
                            ' remaining barcode batches are skipped. Batches sent before it stay
                            ' written.
                            If Resultado <> "SUCCESSFULL" Then
                                Throw New Exception(Resultado)
                            End If
                            Ds_Temp.Tables(0).Clear()

                            dif = (Ds.Tables(0).Rows.Count() - (i + 1)) / Ds.Tables(0).Rows.Count() * 100
                            porcien = 100 - dif

                            BackgroundWorker1.ReportProgress(porcien, "Sincronizando Codigos de Barra, por favor espere...")
                        End If

                    Next
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If
        Ds.Reset()
        If BackgroundWorker1.CancellationPending Then
            e.Cancel = True
            Return
        End If
        If ChK_EntCompra.Checked Then
            Try
                BackgroundWorker1.ReportProgress(0, "Sincronizando entrada mercancia por compra, por favor espere...")
                ' Purchase receipts, purchase returns, supplier credit notes, both stock-transfer
                ' reads, inventory postings, supplier invoices and supplier debit notes are all
                ' written through SincronizarEntradaMercanciaSAPB1All. All of them read with the
                ' Almacenes filter.
                Ds = convertJsonStringToDataSet(Ws_Sap.GetEntradasPorCompraSAPB1HANA(Almacenes))
                If Ds.Tables.Count > 0 Then
                    Dim Ds_Temp As New DataSet
                    Ds_Temp = Ds.Clone
                    For i = 0 To Ds.Tables(0).Rows.Count - 1
                        If BackgroundWorker1.CancellationPending Then
                            e.Cancel = True
                            Return
                        End If

                        Ds_Temp.Tables(0).ImportRow(Ds.Tables(0).Rows.Item(i))
                        If (i Mod 1000 = 0 Or i = Ds.Tables(0).Rows.Count - 1) Then
                            Ws_Local.SincronizarEntradaMercanciaSAPB1All(Ds_Temp)
                            Ds_Temp.Tables(0).Clear()

                            dif = (Ds.Tables(0).Rows.Count() - (i + 1)) / Ds.Tables(0).Rows.Count() * 100
                            porcien = 100 - dif

                            BackgroundWorker1.ReportProgress(porcien, "Sincronizando entrada mercancia por compra, por favor espere...")
                        End If

                    Next
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If
        Ds.Reset()
        If BackgroundWorker1.CancellationPending Then
            e.Cancel = True
            Return
        End If
        If Chk_EntInventario.Checked Then
            Try
                BackgroundWorker1.ReportProgress(0, "Sincronizando entrada mercancia por inventario, por favor espere...")
                Ds = convertJsonStringToDataSet(Ws_Sap.GetEntradasPorInventraioSAPHANA(Almacenes))
                If Ds.Tables.Count > 0 Then
                    Dim Ds_Temp As New DataSet
                    Ds_Temp = Ds.Clone
                    For i = 0 To Ds.Tables(0).Rows.Count - 1
                        If BackgroundWorker1.CancellationPending Then
                            e.Cancel = True
                            Return
                        End If

                        Ds_Temp.Tables(0).ImportRow(Ds.Tables(0).Rows.Item(i))
                        If (i Mod 1000 = 0 Or i = Ds.Tables(0).Rows.Count - 1) Then
                            ' Inventory receipts use their own write method, unlike the other
                            ' stock-movement categories.
                            Ws_Local.SincronizarEntradaMercanciaINVSAPHANA(Ds_Temp)
                            Ds_Temp.Tables(0).Clear()

                            dif = (Ds.Tables(0).Rows.Count() - (i + 1)) / Ds.Tables(0).Rows.Count() * 100
                            porcien = 100 - dif

                            BackgroundWorker1.ReportProgress(porcien, "Sincronizando entrada mercancia por inventario, por favor espere...")
                        End If

                    Next
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If
        Ds.Reset()
        If BackgroundWorker1.CancellationPending Then
            e.Cancel = True
            Return
        End If
        If Chk_DevCompra.Checked Then
            Try
                BackgroundWorker1.ReportProgress(0, "Sincronizando las devoluciones por compra, por favor espere...")
                Ds = convertJsonStringToDataSet(Ws_Sap.GetDevolucionesCompraSAPHANA(Almacenes))
                If Ds.Tables.Count > 0 Then
                    Dim Ds_Temp As New DataSet
                    Ds_Temp = Ds.Clone
                    For i = 0 To Ds.Tables(0).Rows.Count - 1
                        If BackgroundWorker1.CancellationPending Then
                            e.Cancel = True
                            Return
                        End If

                        Ds_Temp.Tables(0).ImportRow(Ds.Tables(0).Rows.Item(i))
                        If (i Mod 1000 = 0 Or i = Ds.Tables(0).Rows.Count - 1) Then
                            Ws_Local.SincronizarEntradaMercanciaSAPB1All(Ds_Temp)
                            Ds_Temp.Tables(0).Clear()

                            dif = (Ds.Tables(0).Rows.Count() - (i + 1)) / Ds.Tables(0).Rows.Count() * 100
                            porcien = 100 - dif

                            BackgroundWorker1.ReportProgress(porcien, "Sincronizando las devoluciones por compra, por favor espere...")
                        End If

                    Next
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If
        Ds.Reset()
        If BackgroundWorker1.CancellationPending Then
            e.Cancel = True
            Return
        End If
        If Chk_NCProveedor.Checked Then
            Try
                BackgroundWorker1.ReportProgress(0, "Sincronizando las notas de credito proveedor, por favor espere...")
                Ds = convertJsonStringToDataSet(Ws_Sap.GetNotaCreditoProveedorSAPB1HANA(Almacenes))
                If Ds.Tables.Count > 0 Then
                    Dim Ds_Temp As New DataSet
                    Ds_Temp = Ds.Clone
                    For i = 0 To Ds.Tables(0).Rows.Count - 1
                        If BackgroundWorker1.CancellationPending Then
                            e.Cancel = True
                            Return
                        End If

                        Ds_Temp.Tables(0).ImportRow(Ds.Tables(0).Rows.Item(i))
                        If (i Mod 1000 = 0 Or i = Ds.Tables(0).Rows.Count - 1) Then
                            Ws_Local.SincronizarEntradaMercanciaSAPB1All(Ds_Temp)
                            Ds_Temp.Tables(0).Clear()

                            dif = (Ds.Tables(0).Rows.Count() - (i + 1)) / Ds.Tables(0).Rows.Count() * 100
                            porcien = 100 - dif

                            BackgroundWorker1.ReportProgress(porcien, "Sincronizando las notas de credito proveedor, por favor espere...")
                        End If

                    Next
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If
        Ds.Reset()
        If BackgroundWorker1.CancellationPending Then
            e.Cancel = True
            Return
        End If
        If Chk_SalInventario.Checked Then
            Try
                BackgroundWorker1.ReportProgress(0, "Sincronizando las salidas por inventario, por favor espere...")
                Ds = convertJsonStringToDataSet(Ws_Sap.GetSalidasInventarioSAPHANA(Almacenes))
                If Ds.Tables.Count > 0 Then
                    Dim Ds_Temp As New DataSet
                    Ds_Temp = Ds.Clone
                    For i = 0 To Ds.Tables(0).Rows.Count - 1
                        If BackgroundWorker1.CancellationPending Then
                            e.Cancel = True
                            Return
                        End If

                        Ds_Temp.Tables(0).ImportRow(Ds.Tables(0).Rows.Item(i))
                        If (i Mod 1000 = 0 Or i = Ds.Tables(0).Rows.Count - 1) Then
                            ' Inventory issues also have their own write method.
                            Ws_Local.SincronizarSalidaMercanciaHANA(Ds_Temp)
                            Ds_Temp.Tables(0).Clear()

                            dif = (Ds.Tables(0).Rows.Count() - (i + 1)) / Ds.Tables(0).Rows.Count() * 100
                            porcien = 100 - dif

                            BackgroundWorker1.ReportProgress(porcien, "Sincronizando las salidas por inventario, por favor espere...")
                        End If

                    Next
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If
        Ds.Reset()
        If BackgroundWorker1.CancellationPending Then
            e.Cancel = True
            Return
        End If
        If Chk_TransfStock.Checked Then
            Try
                BackgroundWorker1.ReportProgress(0, "Sincronizando traslados de Stock, por favor espere...")
                ' Transfers take two reads, RestaOrigen then SumaOrigen, with a cancellation check
                ' between them. Both sit in one Try, so a failure in the first read skips the
                ' second.
                Ds = convertJsonStringToDataSet(Ws_Sap.GetTransferenciaRestaOrigenTodosHANA(Almacenes))
                If Ds.Tables.Count > 0 Then
                    Dim Ds_Temp As New DataSet
                    Ds_Temp = Ds.Clone
                    For i = 0 To Ds.Tables(0).Rows.Count - 1
                        If BackgroundWorker1.CancellationPending Then
                            e.Cancel = True
                            Return
                        End If

                        Ds_Temp.Tables(0).ImportRow(Ds.Tables(0).Rows.Item(i))
                        If (i Mod 1000 = 0 Or i = Ds.Tables(0).Rows.Count - 1) Then
                            Ws_Local.SincronizarEntradaMercanciaSAPB1All(Ds_Temp)
                            Ds_Temp.Tables(0).Clear()

                            dif = (Ds.Tables(0).Rows.Count() - (i + 1)) / Ds.Tables(0).Rows.Count() * 100
                            porcien = 100 - dif

                            BackgroundWorker1.ReportProgress(porcien, "Sincronizando traslados de Stock, por favor espere...")
                        End If

                    Next
                End If
                ' Reset clears the first transfer result before the second read replaces Ds.
                Ds.Reset()
                If BackgroundWorker1.CancellationPending Then
                    e.Cancel = True
                    Return
                End If
                ' The inner Ds_Temp is scoped to its own If block, so it does not clash with the
                ' one declared for the first transfer read.
                Ds = convertJsonStringToDataSet(Ws_Sap.GetTransferenciaSumaOrigenTodosHANA(Almacenes))
                If Ds.Tables.Count > 0 Then
                    Dim Ds_Temp As New DataSet
                    Ds_Temp = Ds.Clone
                    For i = 0 To Ds.Tables(0).Rows.Count - 1
                        If BackgroundWorker1.CancellationPending Then
                            e.Cancel = True
                            Return
                        End If

                        Ds_Temp.Tables(0).ImportRow(Ds.Tables(0).Rows.Item(i))
                        If (i Mod 1000 = 0 Or i = Ds.Tables(0).Rows.Count - 1) Then
                            Ws_Local.SincronizarEntradaMercanciaSAPB1All(Ds_Temp)
                            Ds_Temp.Tables(0).Clear()

                            dif = (Ds.Tables(0).Rows.Count() - (i + 1)) / Ds.Tables(0).Rows.Count() * 100
                            porcien = 100 - dif

                            BackgroundWorker1.ReportProgress(porcien, "Sincronizando traslados de Stock, por favor espere...")
                        End If

                    Next
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If
        Ds.Reset()
        If BackgroundWorker1.CancellationPending Then
            e.Cancel = True
            Return
        End If
        If Chk_ContInv.Checked Then
            Try
                BackgroundWorker1.ReportProgress(0, "Sincronizando la contabilización por inventario, por favor espere...")
                Ds = convertJsonStringToDataSet(Ws_Sap.GetContabilizacionIntegradorTodosHANA(Almacenes))
                If Ds.Tables.Count > 0 Then
                    Dim Ds_Temp As New DataSet
                    Ds_Temp = Ds.Clone
                    For i = 0 To Ds.Tables(0).Rows.Count - 1
                        If BackgroundWorker1.CancellationPending Then
                            e.Cancel = True
                            Return
                        End If

                        Ds_Temp.Tables(0).ImportRow(Ds.Tables(0).Rows.Item(i))
                        If (i Mod 1000 = 0 Or i = Ds.Tables(0).Rows.Count - 1) Then
                            Ws_Local.SincronizarEntradaMercanciaSAPB1All(Ds_Temp)
                            Ds_Temp.Tables(0).Clear()

                            dif = (Ds.Tables(0).Rows.Count() - (i + 1)) / Ds.Tables(0).Rows.Count() * 100
                            porcien = 100 - dif

                            ' The text differs from the initial message above only in its
                            ' punctuation. It is what Label1 shows after each batch.
                            BackgroundWorker1.ReportProgress(porcien, "Sincronizando la contabilización por inventario,, por favor espere...")
                        End If

                    Next
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If
        Ds.Reset()
        If BackgroundWorker1.CancellationPending Then
            e.Cancel = True
            Return
        End If
        If Chk_FactProveedor.Checked Then
            Try
                BackgroundWorker1.ReportProgress(0, "Sincronizando facturas de proveedores, por favor espere...")
                Ds = convertJsonStringToDataSet(Ws_Sap.GetFacturaProveedorPorCompraIntegradorAllHANA(Almacenes))
                If Ds.Tables.Count > 0 Then
                    Dim Ds_Temp As New DataSet
                    Ds_Temp = Ds.Clone
                    For i = 0 To Ds.Tables(0).Rows.Count - 1
                        If BackgroundWorker1.CancellationPending Then
                            e.Cancel = True
                            Return
                        End If

                        Ds_Temp.Tables(0).ImportRow(Ds.Tables(0).Rows.Item(i))
                        If (i Mod 1000 = 0 Or i = Ds.Tables(0).Rows.Count - 1) Then
                            Ws_Local.SincronizarEntradaMercanciaSAPB1All(Ds_Temp)
                            Ds_Temp.Tables(0).Clear()

                            dif = (Ds.Tables(0).Rows.Count() - (i + 1)) / Ds.Tables(0).Rows.Count() * 100
                            porcien = 100 - dif

                            BackgroundWorker1.ReportProgress(porcien, "Sincronizando facturas de proveedores, por favor espere...")
                        End If

                    Next
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If
        Ds.Reset()
        If BackgroundWorker1.CancellationPending Then
            e.Cancel = True
            Return
        End If
        If Chk_NDProveedor.Checked Then
            Try
                BackgroundWorker1.ReportProgress(0, "Sincronizando nota débito proveedor, por favor espere...")
                Ds = convertJsonStringToDataSet(Ws_Sap.GetNotaDebitoProveedorPorCompraIntegradorHANA(Almacenes))
                If Ds.Tables.Count > 0 Then
                    Dim Ds_Temp As New DataSet
                    Ds_Temp = Ds.Clone
                    For i = 0 To Ds.Tables(0).Rows.Count - 1
                        If BackgroundWorker1.CancellationPending Then
                            e.Cancel = True
                            Return
                        End If

                        Ds_Temp.Tables(0).ImportRow(Ds.Tables(0).Rows.Item(i))
                        If (i Mod 1000 = 0 Or i = Ds.Tables(0).Rows.Count - 1) Then
                            Ws_Local.SincronizarEntradaMercanciaSAPB1All(Ds_Temp)
                            Ds_Temp.Tables(0).Clear()

                            dif = (Ds.Tables(0).Rows.Count() - (i + 1)) / Ds.Tables(0).Rows.Count() * 100
                            porcien = 100 - dif

                            BackgroundWorker1.ReportProgress(porcien, "Sincronizando nota débito proveedor, por favor espere...")
                        End If

                    Next
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If
        Ds.Reset()
        If BackgroundWorker1.CancellationPending Then
            e.Cancel = True
            Return
        End If
        ' Reached only when no cancellation was seen at any checkpoint. Per-category failures do
        ' not prevent it. It records the run with the current time.
        CreateAuditoria(Usuario, Me.Text, "Sincronizacion Ejecutada", Date.Now, "Sincronizacion de ERP", Usuario)
    End Sub

    ''' <summary>
    ''' Ticks or clears every enabled category box except itself. Each change raises that box's own
    ''' CheckedChanged, so ticking all may open the authorization prompt once for the stock-movement
    ''' boxes.
    ''' </summary>
    Private Sub chk_seleccionar_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk_seleccionar.CheckedChanged
        If chk_seleccionar.Checked = True Then
            For Each GBox As GroupBox In Me.Controls.OfType(Of GroupBox)()
                For Each Chk As CheckBox In GBox.Controls.OfType(Of CheckBox)()
                    If Chk.Name <> "chk_seleccionar" Then
                        ' Select-all skips disabled boxes, so it changes nothing during a run.
                        ' Clearing below skips them as well.
                        If Chk.Enabled = True Then
                            Chk.Checked = True
                        End If
                    End If
                Next
            Next

        Else
            For Each GBox As GroupBox In Me.Controls.OfType(Of GroupBox)()
                For Each Chk As CheckBox In GBox.Controls.OfType(Of CheckBox)()
                    If Chk.Name <> "chk_seleccionar" AndAlso Chk.Enabled = True Then
                        Chk.Checked = False
                    End If
                Next
            Next
        End If
    End Sub

    ''' <summary>
    ''' Runs on a thread-pool thread. Sincronizar_Datos sets e.Cancel itself, and any exception that
    ''' escapes it reaches RunWorkerCompleted as e.Error.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Sincronizar_Datos(sender, e)
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' The same message is shown for completed and cancelled runs; e.Cancelled is not read. The
        ' form then closes. A failed run shows its error instead, and the form stays open.
        If e.Error IsNot Nothing Then
            MsgBox(e.Error.ToString)
            ' Re-enables the boxes so the user can adjust the choice and start again without
            ' reopening the form.
            LimpiarControles()
            Exit Sub
        End If
        MsgBox("Sincronización finalizada")
        ' By the time this runs IsBusy is already false, so FormClosing does not ask again and
        ' goes straight to Dispose.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Raised on the UI thread, so the labels and bar can be touched here. The worker always passes
    ''' a message string as UserState.
    ''' </summary>
    Private Sub BackgroundWorker1_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
        Label1.Text = e.UserState.ToString
        Label1.Refresh()

        ' e.ProgressPercentage will contain a value between 0 and 100 to you inform a percentage
        ' e.UserState can contain an object who send UI inforomation
        'Así se actualiza una barra de progreso: 
        Select Case e.ProgressPercentage
            ' Values outside 0–100 are not written to the bar, because ProgressBar.Value rejects
            ' them. Label3 still shows them.
            Case 0 To 100
                ProgressBar1.Value = e.ProgressPercentage
        End Select

        Label3.Text = e.ProgressPercentage & "%"
    End Sub

    ''' <summary>
    ''' Reloads the configuration before reading ConfigPOS.ERP, so both proxy URLs reflect current
    ''' settings. It also starts with the price-list choice disabled and set to all lists, until
    ''' prices are ticked.
    ''' </summary>
    Private Sub Frm_BajardelErpSelectHANA_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' UCase is applied first because Replace matches case exactly. Any casing of
        ' /BackOfficeWS.asmx then becomes /SAPWS.ASMX, and the rest of the URL comes out in upper
        ' case.
        Ws_Local.Url = Replace(UCase(Ws.Url), "/BACKOFFICEWS.ASMX", "/SAPWS.ASMX")
        ConfigPOS.RecargarParametrizacion()
        If ConfigPOS.ERP.TipoConexion = "Local" Then
            Ws_Sap.Url = Ws.Url
        Else
            Ws_Sap.Url = ConfigPOS.ERP.UrlERP
        End If
        RdB_SeleccionarListPrecio.Enabled = False
        RdB_TodasListPrecio.Enabled = False
        Btn_SeleccionarListas.Enabled = False
        RdB_TodasListPrecio.Checked = True
        ' A fresh form always asks for permission on the first stock-movement tick.
        Autorizado = False
    End Sub

    ''' <summary>
    ''' The list selector is enabled only together with Chk_Precios, but the item download also uses
    ''' ListasPrecio. With prices unticked, items are always filtered by all lists. Either way the
    ''' choice is reset to "all".
    ''' </summary>
    Private Sub Chk_Precios_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_Precios.CheckedChanged
        If Chk_Precios.Checked = True Then
            RdB_SeleccionarListPrecio.Enabled = True
            RdB_TodasListPrecio.Enabled = True
            Btn_SeleccionarListas.Enabled = True
            ' If "all" is already checked this raises no change, so Txt_ListasPrecioSelected keeps
            ' its text. The selection radio button is unchecked, though, so the text box is not
            ' read.
            RdB_TodasListPrecio.Checked = True

        Else
            RdB_SeleccionarListPrecio.Enabled = False
            RdB_TodasListPrecio.Enabled = False
            Btn_SeleccionarListas.Enabled = False
            RdB_TodasListPrecio.Checked = True
        End If
    End Sub
    ''' <summary>
    ''' Switching to "all" clears any previously chosen lists, so stale codes are never sent.
    ''' </summary>
    Private Sub RdB_TodasListPrecio_CheckedChanged(sender As Object, e As EventArgs) Handles RdB_TodasListPrecio.CheckedChanged
        If RdB_TodasListPrecio.Checked Then
            Txt_ListasPrecioSelected.Text = ""
            Btn_SeleccionarListas.Enabled = False
        Else
            Btn_SeleccionarListas.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Leaving "selected lists" also clears the text, so a later return to it starts with no
    ''' choice.
    ''' </summary>
    Private Sub RdB_SeleccionarListPrecio_CheckedChanged(sender As Object, e As EventArgs) Handles RdB_SeleccionarListPrecio.CheckedChanged
        If RdB_SeleccionarListPrecio.Checked Then
            Btn_SeleccionarListas.Enabled = True
        Else
            Txt_ListasPrecioSelected.Text = ""
            Btn_SeleccionarListas.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Guards ten stock-movement boxes. Only ticking prompts; unticking never does. Once Autorizado
    ''' is True every later tick passes without a check until Load or Btn_Cancelar resets it. sender
    ''' is read late-bound as the box that changed.
    ''' </summary>
    Private Sub Chk_Existencia_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk_Existencia.CheckedChanged, ChK_EntCompra.CheckedChanged, Chk_EntInventario.CheckedChanged, Chk_SalInventario.CheckedChanged, Chk_DevCompra.CheckedChanged, Chk_NCProveedor.CheckedChanged, Chk_TransfStock.CheckedChanged, Chk_ContInv.CheckedChanged, Chk_FactProveedor.CheckedChanged, Chk_NDProveedor.CheckedChanged
        If Autorizado = False Then
            If sender.Checked Then
                Autorizado = False
                ' Users holding the BELRINIA_ConfiguracionERP permission are authorized without a
                ' prompt. Others get the modal Frm_Autorizacion with the SincronizarExistencia
                ' case.
                If Not Ws.HasAccess(Globales.Usuario, "BELRINIA_ConfiguracionERP") Then
                    Frm_Autorizacion.Caso = "SincronizarExistencia"
                    Frm_Autorizacion.StartPosition = FormStartPosition.CenterScreen
                    Frm_Autorizacion.TopMost = True
                    Frm_Autorizacion.ShowDialog()
                Else
                    Autorizado = True
                End If
                ' The box stays ticked only if Autorizado is True once the dialog closes.
                ' Otherwise the tick is undone, which raises this handler again with Checked False
                ' and does nothing.
                If Not Autorizado Then
                    sender.Checked = False
                End If

            End If
        End If

    End Sub

    ''' <summary>
    ''' Opens the list search modally, with this form passed as FormularioOrigen and a case key that
    ''' selects list-price search for ERP sync.
    ''' </summary>
    Private Sub Btn_SeleccionarListas_Click(sender As Object, e As EventArgs) Handles Btn_SeleccionarListas.Click
        Dim Frm As New Frm_Busqueda
        Frm.StartPosition = FormStartPosition.CenterScreen
        Frm.Caso = "BUSCAR_LISTASPRECIO_SINCRONIZACION_ERP"
        Frm.Text = "Buscar Listas de precios"
        Frm.Lbl_Buscar.Text = "Id. Lista de Precios/Nombre"
        Frm.FormularioOrigen = Me
        Frm.Txt_Filtro.Focus()
        Frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Runs for Esc, the window close button and the Me.Close in RunWorkerCompleted.
    ''' </summary>
    Private Sub Frm_BajardelErpSelectHANA_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If BackgroundWorker1.IsBusy() Then
            ' Answering No keeps the form open and the worker running.
            If MessageBox.Show("Se cancelaran los procesos en curso,¿Desea continuar?", "Información del Sistema", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.No Then
                e.Cancel = True
            Else
                If BackgroundWorker1.WorkerSupportsCancellation Then
                    ' On Yes the form closes right away while the worker is only asked to stop. It
                    ' ends at its next CancellationPending check.
                    BackgroundWorker1.CancelAsync()
                End If
            End If
        End If

        If Not e.Cancel Then
            ' Disposes the form once closing is confirmed.
            Dispose()
        End If
    End Sub
End Class
