' Pulls master data from a Profit ERP web service and pushes it into a local web service. It runs
' one step per checked box on a BackgroundWorker, so the form stays responsive. Btn_Guardar_Click
' freezes the check boxes and starts the worker; Sincronizar_Datos runs up to fifteen fixed-order
' steps, each a Get call on Ws_P2K8 followed by a Sincronizar call on Ws_Local whose reply must be
' exactly "SUCCESSFULL". Progress and each step's caption travel through ReportProgress to the
' progress bar and labels. Cancellation is cooperative: Cancelar and closing the form only request
' it, and the worker honours it between steps and inside the article batch loop.
Imports System.Math
Imports NORVALOR_ComponentesVisuales.NORVALOR_Progress
Imports NORVALOR_ComponentesVisuales
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Imports DevComponents.DotNetBar

Public Class Frm_BajardelErpSelectProfit2K8
    ''' <summary>
    ''' Destination proxy: every Sincronizar call writes through it, and its URL is derived from
    ''' Ws.Url when the form loads.
    ''' </summary>
    Private Ws_Local As New ServicioP2K8.P2K8WS
    ''' <summary>
    ''' Source proxy: every Get call reads ERP data through it, and its URL is chosen from
    ''' ConfigPOS.ERP.TipoConexion both at load and again when the worker starts.
    ''' </summary>
    Private Ws_P2K8 As New ServicioP2K8.P2K8WS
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
    Friend Chk_Select As New DataGridViewCheckBoxColumn
    ''' <summary>
    ''' Remaining and completed percentages of the article step, recomputed after each uploaded
    ''' batch; only the worker writes them.
    ''' </summary>
    Dim dif As Integer
    Dim porcien As Integer

    ''' <summary>
    ''' F2 and F4 go through the buttons' click handlers, so their busy and selection checks still
    ''' apply. Escape goes through FormClosing, which asks before abandoning a running sync, and F3
    ''' does nothing.
    ''' </summary>
    Private Sub Frm_Destino_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F2 : Btn_Guardar.PerformClick()
            Case Keys.F4 : Btn_Cancelar.PerformClick()
            Case Keys.Escape : Me.Close()
            Case Keys.F3 : Exit Sub
        End Select
    End Sub
    ''' <summary>
    ''' Undoes the freeze applied by Btn_Guardar_Click. It only touches check boxes whose direct
    ''' parent is a GroupBox on the form, the same set the other loops in this form visit.
    ''' </summary>
    Private Sub LimpiarControles()
        For Each ctl As GroupBox In Controls.OfType(Of GroupBox)
            For Each control As CheckBox In ctl.Controls.OfType(Of CheckBox)
                control.Enabled = True
            Next
        Next
        ' This runs after re-enabling so that the CheckedChanged handler, which skips disabled
        ' boxes, can uncheck every box. If chk_seleccionar was already unchecked, no event fires
        ' and the other boxes keep their marks.
        chk_seleccionar.Checked = False
    End Sub
    ''' <summary>
    ''' Stops the run only by request: the worker keeps going until its next CancellationPending
    ''' check, so the web call in progress still completes. The bar, label and boxes are reset at
    ''' once, even while the worker is still finishing.
    ''' </summary>
    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        If MessageBox.Show("Se cancelaran los procesos en curso,¿Desea continuar?", "Información del Sistema", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
            ' CancelAsync throws InvalidOperationException when the worker does not support
            ' cancellation, hence the guard.
            If BackgroundWorker1.WorkerSupportsCancellation = True Then
                BackgroundWorker1.CancelAsync()
            End If
            ProgressBar1.Value = 0
            Label3.Text = "0%"
            Call LimpiarControles()
        End If
    End Sub
    ''' <summary>
    ''' Makes the banner shown by MensajeLocal one-shot: it hides after one interval, and the timer
    ''' stays stopped until the next message.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Call Me.Timer1.Stop()
    End Sub
    ''' <summary>
    ''' Tipo is matched against Globales.TipoMensaje, and any other value shows nothing. A warning
    ''' is red and stays 10000 ms (10 s); a success is green and stays 5000 ms (5 s).
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia 'Mensaje Rojo
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 10000
                Timer1.Start()
            Case Globales.TipoMensaje.Exito 'Mensaje Verde
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 5000
                Timer1.Start()
        End Select
    End Sub
    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click
        ' RunWorkerAsync throws if the worker is already running, so a second click is refused
        ' here instead.
        If Me.BackgroundWorker1.IsBusy Then
            MsgBox("Proceso en curso, porfavor espere", MsgBoxStyle.OkOnly)
            Exit Sub
        End If

        Dim HaySeleccion As Boolean = False

        ' Every box is disabled whether or not it is checked, which freezes the selection the
        ' worker will read from its own thread for the whole run.
        For Each ctl As GroupBox In Controls.OfType(Of GroupBox)
            For Each control As CheckBox In ctl.Controls.OfType(Of CheckBox)
                If control.Checked = True Then
                    HaySeleccion = True
                End If
                control.Enabled = False
            Next
        Next

        ' With nothing selected, the freeze is undone at once and no worker starts.
        If HaySeleccion = False Then
            Me.LimpiarControles()
            MsgBox("Debe seleccionar una opción a sincronizar, por favor verifique")
            Exit Sub
        End If

        ' DoWork then calls Sincronizar_Datos on a background thread. The boxes stay disabled
        ' until an error in RunWorkerCompleted or Cancelar re-enables them; a normal finish closes
        ' the form instead.
        Me.BackgroundWorker1.RunWorkerAsync()
    End Sub
    ''' <summary>
    ''' Runs on the worker thread. Each step has its own Try, so a failure or a rejected reply shows
    ''' a MsgBox, which pauses the worker until dismissed, and the next step still runs. Only
    ''' exceptions outside those blocks, such as from the setup code or CreateAuditoria, reach
    ''' RunWorkerCompleted as e.Error.
    ''' </summary>
    Private Sub Sincronizar_Datos(sender As Object, e As System.ComponentModel.DoWorkEventArgs)

        Dim resp As String 'Almacena la Respuesta Generica de los WebServices
        Dim LsTablas As New DataSet

        ' Proxy timeouts are in milliseconds; 10000000 ms is about 2.8 hours per call, so long
        ' downloads and uploads are not cut off early.
        Ws_Local.Timeout = 10000000
        Ws_P2K8.Timeout = 10000000

        ' Repeats the Load handler's choice: "Local" reuses Ws.Url, and any other value uses the
        ' configured ERP URL.
        If ConfigPOS.ERP.TipoConexion = "Local" Then
            Ws_P2K8.Url = Ws.Url
        Else
            Ws_P2K8.Url = ConfigPOS.ERP.UrlERP
        End If

        Dim codalmacen As String = ""
        Dim listaAlm As String = ""

        ' After this loop, codalmacen holds the code of the last configured warehouse, and that
        ' single code is what the article step passes; with no warehouses configured it stays "".
        ' listaAlm becomes a quoted comma list, e.g. codes 01 and 02 give '01', '02'.
        For Each a As Almacen In ConfigPOS.ConfigAlmacenes
            codalmacen = a.CodigoAlmacen
            If Not String.IsNullOrEmpty(listaAlm) Then
                listaAlm += ", "
            End If
            listaAlm += "'" + codalmacen + "'"
        Next

        Dim ListaPrecios As String = ConfigPOS.ListaPrecio.CodListaPrecioSap
        Dim TasaCambio As String = ConfigPOS.TasaCambio.TasaUsd

        ' Every simple step has this shape: report 0 with its caption, fetch a DataSet from the
        ' ERP, hand it to the local service, then report 100 only on success.
        If Chk_Almacenes.Checked Then
            Try
                Me.BackgroundWorker1.ReportProgress(0, "Sincronizando almacenes, por favor espere...")
                LsTablas = Ws_P2K8.ProfitGetAlmacenes2K8(ConfigPOS.Sucursal.CodSucursal)
                resp = Ws_Local.ProfitSincronizarAlmacen2K8(LsTablas)

                ' The reply must equal "SUCCESSFULL" exactly; any other text, including an empty
                ' one, counts as failure and is shown to the user.
                If resp <> "SUCCESSFULL" Then
                    MsgBox("Error al sincronizar almacenes: " & resp)
                Else
                    Me.BackgroundWorker1.ReportProgress(100, "Sincronizando almacenes, por favor espere...")
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If

        ' Reset leaves the DataSet with no tables between steps; the per-warehouse steps depend on
        ' it starting with zero tables.
        LsTablas.Reset()

        ' Cancellation is checked only between steps (and per row in the article step), so a step
        ' that has started always finishes first.
        If Me.BackgroundWorker1.CancellationPending Then
            e.Cancel = True
            Exit Sub
        End If

        If Chk_Bancos.Checked Then
            Try
                Me.BackgroundWorker1.ReportProgress(0, "Sincronizando bancos, por favor espere...")
                LsTablas = Ws_P2K8.ProfitGetBancos2K8()
                resp = Ws_Local.ProfitSincronizarBancos2K8(LsTablas)
                If resp <> "SUCCESSFULL" Then
                    MsgBox("Error al sincronizar bancos: " & resp)
                Else
                    Me.BackgroundWorker1.ReportProgress(100, "Sincronizando bancos, por favor espere...")
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If

        LsTablas.Reset()

        If Me.BackgroundWorker1.CancellationPending Then
            e.Cancel = True
            Exit Sub
        End If

        If Chk_CuentasBancos.Checked Then
            Try
                Me.BackgroundWorker1.ReportProgress(0, "Sincronizando cuentas bancarias, por favor espere...")
                LsTablas = Ws_P2K8.ProfitGetCuentasBancos2K8()
                resp = Ws_Local.ProfitSincronizarCuentasBancos2K8(LsTablas)
                If resp <> "SUCCESSFULL" Then
                    MsgBox("Error al sincronizar cuentas bancarias: " & resp)
                Else
                    Me.BackgroundWorker1.ReportProgress(100, "Sincronizando cuentas bancarias, por favor espere...")
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If

        LsTablas.Reset()

        If Me.BackgroundWorker1.CancellationPending Then
            e.Cancel = True
            Exit Sub
        End If

        If Chk_Tarjetas.Checked Then
            Try
                Me.BackgroundWorker1.ReportProgress(0, "Sincronizando Tarjetas, por favor espere...")
                LsTablas = Ws_P2K8.ProfitGetTarjetas2K8()
                resp = Ws_Local.ProfitSincronizarTarjetas2K8(LsTablas)
                If resp <> "SUCCESSFULL" Then
                    MsgBox("Error al sincronizar tarjetas: " & resp)
                Else
                    Me.BackgroundWorker1.ReportProgress(100, "Sincronizando Tarjetas, por favor espere...")
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If

        LsTablas.Reset()

        If Me.BackgroundWorker1.CancellationPending Then
            e.Cancel = True
            Exit Sub
        End If

        If Chk_Cajas.Checked Then
            Try
                Me.BackgroundWorker1.ReportProgress(0, "Sincronizando Cajas, por favor espere...")
                LsTablas = Ws_P2K8.ProfitGetCajas2K8()
                resp = Ws_Local.ProfitSincronizarCajas2K8(LsTablas)
                If resp <> "SUCCESSFULL" Then
                    MsgBox("Error al sincronizar cajas: " & resp)
                Else
                    Me.BackgroundWorker1.ReportProgress(100, "Sincronizando Cajas, por favor espere...")
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If

        LsTablas.Reset()

        If Me.BackgroundWorker1.CancellationPending Then
            e.Cancel = True
            Exit Sub
        End If

        If Chk_Impuestos.Checked Then
            Try
                Me.BackgroundWorker1.ReportProgress(0, "Sincronizando Impuestos, por favor espere...")
                LsTablas = Ws_P2K8.ProfitGetImpuestos2K8()
                resp = Ws_Local.ProfitSincronizarImpuestos2K8(LsTablas)
                If resp <> "SUCCESSFULL" Then
                    MsgBox("Error al sincronizar impuestos: " & resp)
                Else
                    Me.BackgroundWorker1.ReportProgress(100, "Sincronizando Impuestos, por favor espere...")
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If

        LsTablas.Reset()

        If Me.BackgroundWorker1.CancellationPending Then
            e.Cancel = True
            Exit Sub
        End If

        If Chk_Monedas.Checked Then
            Try
                Me.BackgroundWorker1.ReportProgress(0, "Sincronizando Monedas, por favor espere...")
                LsTablas = Ws_P2K8.ProfitGetMonedas2K8()
                resp = Ws_Local.ProfitSincronizarMonedas2K8(LsTablas)
                If resp <> "SUCCESSFULL" Then
                    MsgBox("Error al sincronizar monedas: " & resp)
                Else
                    Me.BackgroundWorker1.ReportProgress(100, "Sincronizando Monedas, por favor espere...")
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If

        LsTablas.Reset()

        If Me.BackgroundWorker1.CancellationPending Then
            e.Cancel = True
            Exit Sub
        End If

        If Chk_Vendedores.Checked Then
            Try
                Me.BackgroundWorker1.ReportProgress(0, "Sincronizando Vendedores, por favor espere...")
                LsTablas = Ws_P2K8.ProfitGetVendedores2K8()
                resp = Ws_Local.ProfitSincronizarVendedor2K8(LsTablas)
                If resp <> "SUCCESSFULL" Then
                    MsgBox("Error al sincronizar vendedores: " & resp)
                Else
                    Me.BackgroundWorker1.ReportProgress(100, "Sincronizando Vendedores, por favor espere...")
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If

        LsTablas.Reset()

        If Me.BackgroundWorker1.CancellationPending Then
            e.Cancel = True
            Exit Sub
        End If

        If Chk_Articulos.Checked Then
            Try
                Me.BackgroundWorker1.ReportProgress(0, "Sincronizando Articulos, por favor espere...")
                Dim dt As New DataTable
                dt.Rows.Clear()
                ' Articles are downloaded in one call but uploaded in batches through
                ' dsListaArticulos.
                LsTablas = Ws_P2K8.ProfitGetArticulosAll2K8

                If LsTablas.Tables.Count > 0 Then
                    Dim dsListaArticulos As New DataSet
                    ' Clone copies the schema without rows, so each batch starts empty with
                    ' matching columns.
                    dsListaArticulos = LsTablas.Clone

                    For i = 0 To LsTablas.Tables(0).Rows.Count - 1
                        ' A cancel request is honoured between rows, so batches already sent are
                        ' not undone and the partial batch is dropped.
                        If Me.BackgroundWorker1.CancellationPending = True Then
                            e.Cancel = True
                            Exit Sub
                        Else
                            dsListaArticulos.Tables(0).ImportRow(LsTablas.Tables(0).Rows(i))

                            ' A batch is sent when i is a multiple of 2000 or is the last row.
                            ' With 5000 rows, i = 0 sends 1 row, i = 2000 sends rows 1 to 2000, i
                            ' = 4000 sends rows 2001 to 4000, and i = 4999 sends the remaining
                            ' 999.
                            If i Mod 2000 = 0 Or i = LsTablas.Tables(0).Rows.Count - 1 Then
                                resp = Ws_Local.ProfitSincronizarArticulos2K8(dsListaArticulos, codalmacen, ListaPrecios)

                                If resp <> "SUCCESSFULL" Then
                                    ' Throwing ends the article step at the first rejected batch.
                                    ' Batches already sent are not resent, and the Catch shows the
                                    ' reply before the next step runs.
                                    Throw New Exception(resp)
                                End If

                                ' Emptying the batch after each upload keeps the same rows from
                                ' being sent twice.
                                dsListaArticulos.Tables(0).Clear()

                                ' Progress is the share of rows processed, rounded by CInt. With
                                ' 5000 rows: at i = 0, dif = CInt(4999 / 5000 * 100) = 100 and
                                ' porcien = 0; at i = 2000, dif = CInt(59.98) = 60 and porcien =
                                ' 40; at the last row porcien = 100. An empty table never enters
                                ' the loop, so the division is never by zero.
                                dif = CInt((LsTablas.Tables(0).Rows.Count - (i + 1)) / LsTablas.Tables(0).Rows.Count * 100)
                                porcien = 100 - dif
                                Me.BackgroundWorker1.ReportProgress(porcien, "Sincronizando articulos, por favor espere...")
                            End If
                        End If
                    Next

                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If

        LsTablas.Reset()

        If Me.BackgroundWorker1.CancellationPending Then
            e.Cancel = True
            Exit Sub
        End If

        If Chk_Existencia.Checked Then
            Try
                Me.BackgroundWorker1.ReportProgress(0, "Sincronizando Existencias, por favor espere...")
                Dim LsTablas2 As DataSet
                ' Makes one call per configured warehouse. The first result's table becomes
                ' LsTablas.Tables(0) and later ones are merged into it, so Ws_Local gets all
                ' warehouses in one DataSet. A call that returns no tables makes Tables(0) throw,
                ' and the Catch skips the rest of the step.
                For Each gs As Almacen In ConfigPOS.ConfigAlmacenes
                    LsTablas2 = New DataSet
                    LsTablas2 = Ws_P2K8.ProfitGetExistenciaByAlmacen2K8(gs.CodigoAlmacen)
                    If LsTablas.Tables.Count = 0 Then
                        LsTablas.Tables.Add(LsTablas2.Tables(0).Copy)
                    Else
                        LsTablas.Tables(0).Merge(LsTablas2.Tables(0).Copy)
                    End If
                Next

                resp = Ws_Local.ProfitSincronizarExistencias2K8(LsTablas)
                If resp <> "SUCCESSFULL" Then
                    MsgBox("Error al sincronizar existencias: " & resp)
                Else
                    Me.BackgroundWorker1.ReportProgress(100, "Sincronizando Existencias, por favor espere...")
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If

        LsTablas.Reset()

        If Me.BackgroundWorker1.CancellationPending Then
            e.Cancel = True
            Exit Sub
        End If

        If Chk_Precios.Checked Then
            Try
                Me.BackgroundWorker1.ReportProgress(0, "Sincronizando Precios, por favor espere...")
                LsTablas.Tables.Clear()
                LsTablas = Ws_P2K8.ProfitGetPrecios2K8()
                resp = Ws_Local.ProfitSincronizarPrecios2K8(LsTablas)
                If resp <> "SUCCESSFULL" Then
                    MsgBox("Error al sincronizar precios: " & resp)
                Else
                    Me.BackgroundWorker1.ReportProgress(100, "Sincronizando Precios, por favor espere...")
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If

        LsTablas.Reset()

        If Me.BackgroundWorker1.CancellationPending Then
            e.Cancel = True
            Exit Sub
        End If

        If Chk_TasaCambio.Checked Then
            Try
                Me.BackgroundWorker1.ReportProgress(0, "Sincronizando Tasa Cambio, por favor espere...")
                LsTablas.Tables.Clear()
                LsTablas = Ws_P2K8.ProfitGetTasa2K8()
                resp = Ws_Local.ProfitSincronizarTasaCambio2K8(LsTablas)
                If resp <> "SUCCESSFULL" Then
                    MsgBox("Error al sincronizar Tasa de Cambio: " & resp)
                Else
                    Me.BackgroundWorker1.ReportProgress(100, "Sincronizando Tasa Cambio, por favor espere...")
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If

        LsTablas.Reset()

        If Me.BackgroundWorker1.CancellationPending Then
            e.Cancel = True
            Exit Sub
        End If

        If Chk_CondicionCredito.Checked Then
            Try
                Me.BackgroundWorker1.ReportProgress(0, "Sincronizando Condiciones de Credito, por favor espere...")
                LsTablas.Tables.Clear()
                LsTablas = Ws_P2K8.ProfitGetCondicionCredito2k8()
                resp = Ws_Local.ProfitSincronizarCondicionCredito2K8(LsTablas)
                If resp <> "SUCCESSFULL" Then
                    MsgBox("Error al Sincronizar Condiciones de Credito: " & resp)
                Else
                    Me.BackgroundWorker1.ReportProgress(100, "Sincronizando Condiciones de Credito, por favor espere...")
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If

        LsTablas.Reset()

        If Me.BackgroundWorker1.CancellationPending Then
            e.Cancel = True
            Exit Sub
        End If

        ' Same per-warehouse gather-and-merge as the stock step, applied to lot stock and relying
        ' on the same Reset beforehand.
        If Chk_ExisLote.Checked Then
            Try
                Me.BackgroundWorker1.ReportProgress(0, "Sincronizando Existencias Lote, por favor espere...")
                Dim LsTablas3 As DataSet
                For Each gs As Almacen In ConfigPOS.ConfigAlmacenes
                    LsTablas3 = New DataSet
                    LsTablas3 = Ws_P2K8.ProfitGetExistenciasLote2k8(gs.CodigoAlmacen)
                    If LsTablas.Tables.Count = 0 Then
                        LsTablas.Tables.Add(LsTablas3.Tables(0).Copy)
                    Else
                        LsTablas.Tables(0).Merge(LsTablas3.Tables(0).Copy)
                    End If
                Next

                resp = Ws_Local.ProfitSincronizarExistenciasLote2K8(LsTablas)
                If resp <> "SUCCESSFULL" Then
                    MsgBox("Error al Sincronizar Existencias Lote: " & resp)
                Else
                    Me.BackgroundWorker1.ReportProgress(100, "Sincronizando Existencias Lote, por favor espere...")
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If

        LsTablas.Reset()

        If Me.BackgroundWorker1.CancellationPending Then
            e.Cancel = True
            Exit Sub
        End If

        If chkRetenciones.Checked Then
            Try
                Me.BackgroundWorker1.ReportProgress(0, "Sincronizando Retenciones, por favor espere...")
                LsTablas.Tables.Clear()
                LsTablas = Ws_P2K8.ProfitGetRetenciones2k8()
                resp = Ws_Local.ProfitSincronizarRetenciones2K8(LsTablas)

                If resp <> "SUCCESSFULL" Then
                    MsgBox("Error al Sincronizar Retenciones: " & resp)
                Else
                    Me.BackgroundWorker1.ReportProgress(100, "Sincronizando Retenciones, por favor espere...")
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If

        LsTablas.Reset()

        If Me.BackgroundWorker1.CancellationPending Then
            e.Cancel = True
            Exit Sub
        End If

        ' The "-" caption replaces the last step's text, and the bar returns to 0 before the audit
        ' record is written.
        Me.BackgroundWorker1.ReportProgress(0, "-")

        ' One audit entry is written per run that gets this far, even if some steps only showed an
        ' error MsgBox. A cancelled run exits earlier and writes none.
        Call CreateAuditoria(Usuario,
                           Me.Text,
                           "Sincronizacion Ejecutada",
                           Date.Now,
                           "Sincronizacion de ERP",
                           Usuario)

    End Sub
    ''' <summary>
    ''' Sincronizar_Datos receives e so it can flag cancellation through e.Cancel.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Call Sincronizar_Datos(sender, e)
    End Sub
    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' Only e.Error is checked, so a cancelled run also reaches the completion message and
        ' closes the form.
        If e.Error IsNot Nothing Then
            MsgBox(e.Error.ToString)
            Call LimpiarControles()
            Exit Sub
        End If
        MsgBox("Sincronización finalizada")
        Me.Close()
    End Sub
    ''' <summary>
    ''' Runs on the UI thread for each ReportProgress call made by the worker.
    ''' </summary>
    Private Sub BackgroundWorker1_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
        Label1.Text = e.UserState.ToString
        Label1.Refresh()

        ' Values outside 0 to 100 never reach the bar, while the percentage label still shows
        ' them.
        Select Case e.ProgressPercentage
            Case 0 To 100
                Me.ProgressBar1.Value = e.ProgressPercentage
        End Select

        Me.Label3.Text = e.ProgressPercentage & "%"
    End Sub
    ''' <summary>
    ''' Setting chk_seleccionar to False from LimpiarControles also lands here, which is how a reset
    ''' unchecks every box.
    ''' </summary>
    Private Sub chk_seleccionar_CheckedChanged(sender As Object, e As EventArgs) Handles chk_seleccionar.CheckedChanged
        If chk_seleccionar.Checked Then
            For Each ctl As GroupBox In Controls.OfType(Of GroupBox)
                For Each control As CheckBox In ctl.Controls.OfType(Of CheckBox)
                    If control.Name <> chk_seleccionar.Name Then
                        ' Select-all skips disabled boxes, so it cannot change the selection of a
                        ' running sync. Unselect-all below skips them as well.
                        If control.Enabled Then
                            control.Checked = True
                        End If
                    End If
                Next
            Next
        Else
            For Each ctl As GroupBox In Controls.OfType(Of GroupBox)
                For Each control As CheckBox In ctl.Controls.OfType(Of CheckBox)
                    If control.Name <> "chk_seleccionar" AndAlso control.Enabled Then
                        control.Checked = False
                    End If
                Next
            Next
        End If
    End Sub
    Private Sub Frm_BajardelErpSelectProfit2K8_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Ws_Local.Url = Replace(UCase(Ws.Url), "/BACKOFFICEWS.ASMX", "/P2K8WS.ASMX")
        ' Configuration is reloaded before the ERP URL is read below, so a changed TipoConexion or
        ' UrlERP applies to this form.
        ConfigPOS.RecargarParametrizacion()
        If ConfigPOS.ERP.TipoConexion = "Local" Then
            Ws_P2K8.Url = Ws.Url
        Else
            Ws_P2K8.Url = ConfigPOS.ERP.UrlERP
        End If
    End Sub
    ''' <summary>
    ''' Answering No keeps the form open and the worker running. Yes requests cancellation and lets
    ''' the form close without waiting for the worker. IsBusy is already False by the time
    ''' RunWorkerCompleted calls Me.Close, so that close does not prompt.
    ''' </summary>
    Private Sub Frm_BajardelErpSelect_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If BackgroundWorker1.IsBusy Then
            If MessageBox.Show("Se cancelaran los procesos en curso,¿Desea continuar?", "Información del Sistema", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.No Then
                e.Cancel = True
                Exit Sub
            End If

            If BackgroundWorker1.WorkerSupportsCancellation = True Then
                BackgroundWorker1.CancelAsync()
            End If
        End If
    End Sub
End Class
