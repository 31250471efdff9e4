' Lets the user pick categories of ERP data with check boxes held in group boxes, then copies each
' chosen category on a BackgroundWorker from one P2K12WS endpoint to another. The source is the
' ERP URL, or the base service URL when the connection type is "Local"; the target is built from
' the back-office URL. Categories run in a fixed order, and cancellation is checked between them.
' Articles, stock and prices are sent in batches that report percentage progress, which
' ProgressChanged shows on the UI thread. Btn_Guardar disables the check boxes for the run and
' LimpiarControles re-enables them; the shared Autorizado flag gates the stock check box behind an
' authorization check.
Imports System.ComponentModel
Imports System.Web.Services.Protocols

Public Class Frm_BajardelERPSelectProfit2K12
    ''' <summary>
    ''' Target of every sync call; Load points it at the back-office URL with its service page
    ''' swapped for P2K12WS.ASMX.
    ''' </summary>
    Dim Ws_Local As New ServicioP2K12.P2K12WS
    ''' <summary>
    ''' Source of every Get call; its URL is chosen in Load and chosen again at the start of each
    ''' run.
    ''' </summary>
    Dim Ws_P2K12 As New ServicioP2K12.P2K12WS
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
    ''' Shared by the batched loops: dif is the percentage of rows still to send and porcien is the
    ''' percentage sent, passed to ReportProgress.
    ''' </summary>
    Dim dif As Integer
    Dim porcien As Integer
    ''' <summary>
    ''' F2 and F4 act through the buttons' own click handlers, so they get the same checks and
    ''' prompts. Escape goes through FormClosing, which asks for confirmation while the worker is
    ''' busy. F3 is matched but does nothing.
    ''' </summary>
    Private Sub Frm_Destino_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F2
                Btn_Guardar.PerformClick()
            Case Keys.F4
                Btn_Cancelar.PerformClick()
            Case Keys.Escape
                Me.Close()
            Case Keys.F3

        End Select
    End Sub
    ''' <summary>
    ''' Only check boxes that are direct children of top-level group boxes are re-enabled.
    ''' Unchecking chk_seleccionar fires its handler only if it was checked before, and in that case
    ''' it also clears the boxes that have just been re-enabled.
    ''' </summary>
    Private Sub LimpiarControles()
        Dim opcionesDatos As IEnumerable(Of GroupBox) = Me.Controls.OfType(Of GroupBox)()
        For Each childControl As GroupBox In opcionesDatos
            Dim CheckBoxs As IEnumerable(Of CheckBox) = childControl.Controls.OfType(Of CheckBox)()
            For Each chkBox As CheckBox In CheckBoxs
                chkBox.Enabled = True
            Next
        Next
        chk_seleccionar.Checked = False
    End Sub

    ''' <summary>
    ''' CancelAsync only raises CancellationPending. The worker stops at its next check, between
    ''' categories or between rows of a batched table, so a web call already in progress finishes
    ''' first.
    ''' </summary>
    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        Dim answer = MessageBox.Show("Se cancelaran los procesos en curso,¿Desea continuar?", "Información del Sistema", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
        If answer = Windows.Forms.DialogResult.Yes Then
            If BackgroundWorker1.WorkerSupportsCancellation = True Then
                BackgroundWorker1.CancelAsync()
            End If
            ' Progress is reset at once rather than waiting for the worker to stop.
            ProgressBar1.Value = 0
            Label3.Text = "0%"
            LimpiarControles()
        End If
        ' Reset whatever the user answers, so checking the stock box asks for authorization again.
        Autorizado = False
    End Sub

    ''' <summary>
    ''' Hides the message panel once the interval set by MensajeLocal has elapsed, and stops the
    ''' timer so it fires only once.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub
    ''' <summary>
    ''' Advertencia shows a red panel for 10 seconds and Exito a green one for 5 seconds. Any other
    ''' Tipo leaves the panel unchanged. Start restarts the countdown if a message is already
    ''' showing.
    ''' </summary>
    Friend Sub MensajeLocal(Mensaje As String, Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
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
    ''' The worker reads the Checked state of the boxes while it runs. Every box is disabled here,
    ''' so the selection cannot change during a run; LimpiarControles undoes this when nothing was
    ''' chosen.
    ''' </summary>
    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click
        If BackgroundWorker1.IsBusy Then
            MsgBox("Proceso en curso, porfavor espere")
        Else
            Dim HasSelected As Boolean = False
            Dim opcionesDatos As IEnumerable(Of GroupBox) = Me.Controls.OfType(Of GroupBox)()
            For Each childControl As GroupBox In opcionesDatos
                Dim CheckBoxs As IEnumerable(Of CheckBox) = childControl.Controls.OfType(Of CheckBox)()
                For Each chkBox As CheckBox In CheckBoxs
                    If chkBox.Checked Then
                        HasSelected = True
                    End If
                    chkBox.Enabled = False
                Next
            Next
            If HasSelected = False Then
                Me.LimpiarControles()
                MsgBox("Debe seleccionar una opción a sincronizar, por favor verifique")
                Return
            End If
            BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub

    ''' <summary>
    ''' Runs on the worker thread. Each category fetches a DataSet from Ws_P2K12 and passes it to
    ''' Ws_Local, and any result other than "SUCCESSFULL" counts as a failure. Failures are caught
    ''' and shown per category, and the run continues with the next category. An exception raised
    ''' outside those Try blocks reaches RunWorkerCompleted as e.Error.
    ''' </summary>
    Private Sub Sincronizar_Datos(sender As Object, e As DoWorkEventArgs)
        Dim result As String
        Dim data As New DataSet
        ' Timeout is in milliseconds, so 10,000,000 allows about 2.8 hours per call.
        Ws_Local.Timeout = 10000000
        Ws_P2K12.Timeout = 10000000

        If ConfigPOS.ERP.TipoConexion = "Local" Then
            Ws_P2K12.Url = Ws.Url
        Else
            Ws_P2K12.Url = ConfigPOS.ERP.UrlERP
        End If


        ' Builds a quoted, comma-and-space list of warehouse codes; codes 01 and 02 give "'01',
        ' '02'".
        Dim Almacenes As String = ""
        For Each Alm As Almacen In ConfigPOS.ConfigAlmacenes
            Dim Almx As String = Alm.CodigoAlmacen
            If Not String.IsNullOrEmpty(Almacenes) Then
                Almacenes &= ", "
            End If
            Almacenes &= "'" & Almx & "'"
        Next
        ' Uses the typed selection, or joins every numeric CodigoListaPrecio without spaces. Rows
        ' 1, A, 3 give "1,3". Rows 1, 3, A first give "1,3," and the trailing comma is then
        ' trimmed. If no list is returned, the configured SAP list is used; if all codes are
        ' non-numeric, the result stays empty.
        Dim ListaPrecios As String = ""
        If RdB_SeleccionarListPrecio.Checked Then
            ListaPrecios = Txt_ListasPrecioSelected.Text
        Else
            Dim DtListas As New DataSet
            DtListas = Ws.GetListasPrecioBuscadorSelector()
            If DtListas.Tables.Count > 0 Then
                If DtListas.Tables(0).Rows.Count > 0 Then
                    For i As Integer = 0 To DtListas.Tables(0).Rows.Count - 1
                        If IsNumeric(DtListas.Tables(0).Rows(i)("CodigoListaPrecio")) Then
                            If i = DtListas.Tables(0).Rows.Count - 1 Then
                                ListaPrecios &= DtListas.Tables(0).Rows(i)("CodigoListaPrecio")
                            Else
                                ListaPrecios &= DtListas.Tables(0).Rows(i)("CodigoListaPrecio") & ","
                            End If
                        End If
                    Next
                    If ListaPrecios.EndsWith(",") Then
                        ListaPrecios = Mid(ListaPrecios, 1, ListaPrecios.Length - 1)
                    End If
                Else
                    ListaPrecios = ConfigPOS.ListaPrecio.CodListaPrecioSap
                End If
            Else
                ListaPrecios = ConfigPOS.ListaPrecio.CodListaPrecioSap
            End If
        End If
        If Chk_Almacenes.Checked = True Then
            Try
                ' A progress value of 0 resets the bar for the new category while keeping the
                ' status text up to date.
                BackgroundWorker1.ReportProgress(0, "Sincronizando almacenes, por favor espere...")
                data = Ws_P2K12.ProfitGetAlmacenes2K12(ConfigPOS.Sucursal.CodSucursal)
                result = Ws_Local.ProfitSincronizarAlmacen2K12(data)

                If result <> "SUCCESSFULL" Then
                    Throw New Exception(result)
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If
        ' Empties whatever DataSet data now refers to. The stock and batch-stock sections rely on
        ' data starting with no tables.
        data.Reset()

        ' e.Cancel marks the run as cancelled; RunWorkerCompleted then still shows the finished
        ' message and closes the form.
        If BackgroundWorker1.CancellationPending = True Then
            e.Cancel = True
            Exit Sub
        End If
        If Chk_Bancos.Checked = True Then
            Try
                BackgroundWorker1.ReportProgress(0, "Sincronizando bancos, por favor espere...")
                data = Ws_P2K12.ProfitGetBancos2K12()
                result = Ws_Local.ProfitSincronizarBancos2K12(data)

                If result <> "SUCCESSFULL" Then
                    MsgBox("Error al sincronizar bancos: " & result)
                Else

                    ' 100 is reported only on success. Categories that only throw on failure never
                    ' move the bar past 0.
                    BackgroundWorker1.ReportProgress(100, "Sincronizando bancos, por favor espere...")
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If
        data.Reset()

        If BackgroundWorker1.CancellationPending = True Then
            e.Cancel = True
            Exit Sub
        End If
        If Chk_CuentasBancos.Checked = True Then
            Try
                BackgroundWorker1.ReportProgress(0, "Sincronizando cuentas bancarias, por favor espere...")
                data = Ws_P2K12.ProfitGetCuentasBancos2K12()
                result = Ws_Local.ProfitSincronizarCuentasBancos2K12(data)

                If result <> "SUCCESSFULL" Then
                    MsgBox("Error al sincronizar cuentas bancarias: " & result)
                Else

                    BackgroundWorker1.ReportProgress(100, "Sincronizando cuentas bancarias, por favor espere...")
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If
        data.Reset()

        If BackgroundWorker1.CancellationPending = True Then
            e.Cancel = True
            Exit Sub
        End If
        If Chk_Tarjetas.Checked = True Then

            Try
                BackgroundWorker1.ReportProgress(0, "Sincronizando Tarjetas, por favor espere...")
                data = Ws_P2K12.ProfitGetTarjetas2K12()
                result = Ws_Local.ProfitSincronizarTarjetas2K12(data)

                If result <> "SUCCESSFULL" Then
                    MsgBox("Error al sincronizar tarjetas: " & result)
                Else

                    BackgroundWorker1.ReportProgress(100, "Sincronizando Tarjetas, por favor espere...")
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If
        data.Reset()

        If BackgroundWorker1.CancellationPending = True Then
            e.Cancel = True
            Exit Sub
        End If
        If Chk_Cajas.Checked = True Then
            Try
                BackgroundWorker1.ReportProgress(0, "Sincronizando Cajas, por favor espere...")
                data = Ws_P2K12.ProfitGetCajas2K12()
                result = Ws_Local.ProfitSincronizarCajas2K12(data)

                If result <> "SUCCESSFULL" Then
                    MsgBox("Error al sincronizar cajas: " & result)
                Else

                    BackgroundWorker1.ReportProgress(100, "Sincronizando Cajas, por favor espere...")
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If
        data.Reset()

        If BackgroundWorker1.CancellationPending = True Then
            e.Cancel = True
            Exit Sub
        End If
        If Chk_Impuestos.Checked = True Then
            Try
                BackgroundWorker1.ReportProgress(0, "Sincronizando impuestos, por favor espere...")
                data = Ws_P2K12.ProfitGetImpuestos2K12()
                result = Ws_Local.ProfitSincronizarImpuestos2K12(data)

                If result <> "SUCCESSFULL" Then
                    Throw New Exception(result)
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If
        data.Reset()

        If BackgroundWorker1.CancellationPending = True Then
            e.Cancel = True
            Exit Sub
        End If
        If Chk_ListaPrecios.Checked = True Then
            Try
                BackgroundWorker1.ReportProgress(0, "Sincronizando listas de precios, por favor espere...")
                data = Ws_P2K12.ProfitGetListaPreciosAll2K12()

                result = Ws_Local.ProfitSincronizarListaPrecioAll2k12(data)
                If result <> "SUCCESSFULL" Then
                    Throw New Exception(result)
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If
        data.Reset()

        If BackgroundWorker1.CancellationPending = True Then
            e.Cancel = True
            Exit Sub
        End If
        If Chk_Vendedores.Checked = True Then
            Try
                BackgroundWorker1.ReportProgress(0, "Sincronizando vendedores, por favor espere...")
                data = Ws_P2K12.ProfitGetVendedores2K12()
                result = Ws_Local.ProfitSincronizarVendedor2K12(data)

                If result <> "SUCCESSFULL" Then
                    Throw New Exception(result)
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If
        data.Reset()

        If BackgroundWorker1.CancellationPending = True Then
            e.Cancel = True
            Exit Sub
        End If
        If Chk_Monedas.Checked = True Then
            Try
                BackgroundWorker1.ReportProgress(0, "Sincronizando monedas, por favor espere...")
                data = Ws_P2K12.ProfitGetMonedas2K12()
                result = Ws_Local.ProfitSincronizarMonedas2K12(data)

                If result <> "SUCCESSFULL" Then
                    Throw New Exception(result)
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If
        data.Reset()

        If BackgroundWorker1.CancellationPending = True Then
            e.Cancel = True
            Exit Sub
        End If
        If Chk_Articulos.Checked = True Then
            Try
                BackgroundWorker1.ReportProgress(0, "Sincronizando articulos, por favor espere...")
                ' Articles need at least one warehouse. The one flagged Principal is used, or the
                ' first one if none is flagged. The price list sent is always the configured SAP
                ' list, not the ListaPrecios built above.
                If ConfigPOS.ConfigAlmacenes Is Nothing OrElse ConfigPOS.ConfigAlmacenes.Any = False Then
                    Throw New Exception("No existe almacen(es) configurados para esta sucursal")
                Else

                    Dim AlmacenPrincipal As Almacen = ConfigPOS.ConfigAlmacenes.FirstOrDefault(Function(a) a.Principal)
                    If AlmacenPrincipal Is Nothing Then

                        AlmacenPrincipal = ConfigPOS.ConfigAlmacenes.First
                    End If
                    Dim AlmacenSelect As String = AlmacenPrincipal.CodigoAlmacen
                    Dim ListaPrecioArticulos As String = ConfigPOS.ListaPrecio.CodListaPrecioSap

                    ' Articles arrive as a JSON string and are converted to a DataSet before
                    ' batching.
                    data = convertJsonStringToDataSet(Ws_P2K12.ProfitGetArticulosAll2K12())
                    If data.Tables.Count > 0 Then
                        Dim NewData As New DataSet
                        ' Clone copies only the schema, so NewData starts empty and collects one
                        ' batch at a time.
                        NewData = data.Clone
                        For i As Integer = 0 To data.Tables(0).Rows.Count - 1

                            ' Checked on every row, so a cancel stops mid-table after earlier
                            ' batches have already been stored.
                            If BackgroundWorker1.CancellationPending = True Then
                                e.Cancel = True
                                Exit Sub
                            End If
                            NewData.Tables(0).ImportRow(data.Tables(0).Rows(i))
                            ' A batch is sent when i is a multiple of 1000 or the last index.
                            ' Because i = 0 qualifies, 2500 rows go out as 1, 1000, 1000 and 499
                            ' rows.
                            If i Mod 1000 = 0 Or i = data.Tables(0).Rows.Count - 1 Then
                                result = Ws_Local.ProfitSincronizarArticulos2K12(NewData, AlmacenSelect, ListaPrecioArticulos)
                                If result <> "SUCCESSFULL" Then
                                    Throw New Exception(result)
                                Else

                                    NewData.Tables(0).Clear()
                                    ' For 2500 rows at i = 1000: (2500 - 1001) / 2500 * 100 =
                                    ' 59.96, CInt gives 60, and porcien is 40. On the last row dif
                                    ' is 0, so 100 is reported.
                                    dif = CInt(((data.Tables(0).Rows.Count) - (i + 1)) / data.Tables(0).Rows.Count * 100)
                                    porcien = 100 - dif

                                    BackgroundWorker1.ReportProgress(porcien, "Sincronizando articulos, por favor espere...")
                                End If
                            End If
                        Next

                    End If
                End If

            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If
        data.Reset()

        If BackgroundWorker1.CancellationPending = True Then
            e.Cancel = True
            Exit Sub
        End If
        If Chk_Existencia.Checked = True Then
            Try
                BackgroundWorker1.ReportProgress(0, "Sincronizando existencias, por favor espere...")
                ' Each warehouse's stock is fetched separately. The first table is copied in and
                ' later tables are merged into it; a response with no table raises an exception
                ' that ends this category.
                For Each Alm As Almacen In ConfigPOS.ConfigAlmacenes
                    Dim DataExistencia As New DataSet
                    DataExistencia = Ws_P2K12.ProfitGetExistenciaByAlmacen2K12(Alm.CodigoAlmacen)
                    If data.Tables.Count = 0 Then
                        data.Tables.Add(DataExistencia.Tables(0).Copy)
                    Else
                        data.Tables(0).Merge(DataExistencia.Tables(0).Copy)
                    End If
                Next
                If data.Tables.Count > 0 Then
                    Dim ExistenciasNew As New DataSet
                    ExistenciasNew = data.Clone
                    For i As Integer = 0 To data.Tables(0).Rows.Count - 1
                        If BackgroundWorker1.CancellationPending = True Then
                            e.Cancel = True
                            Exit Sub
                        End If
                        ExistenciasNew.Tables(0).ImportRow(data.Tables(0).Rows(i))
                        ' Same batching and progress arithmetic as for articles. The batch is
                        ' cleared before the result is checked, and a failure throws out of the
                        ' loop anyway.
                        If i Mod 1000 = 0 Or i = data.Tables(0).Rows.Count - 1 Then

                            result = Ws_Local.ProfitSincronizarExistencias2K12(ExistenciasNew)
                            ExistenciasNew.Tables(0).Clear()
                            If result <> "SUCCESSFULL" Then
                                Throw New Exception(result)
                            Else
                                dif = CInt(((data.Tables(0).Rows.Count) - (i + 1)) / data.Tables(0).Rows.Count * 100)
                                porcien = 100 - dif
                                BackgroundWorker1.ReportProgress(porcien, "Sincronizando existencias, por favor espere...")
                            End If

                        End If
                    Next
                End If
            Catch ex As Exception
                ' Only the exception message is shown here, where other categories show the full
                ' exception text.
                MsgBox(ex.Message)
            End Try
        End If
        data.Reset()

        If BackgroundWorker1.CancellationPending = True Then
            e.Cancel = True
            Exit Sub
        End If
        If Chk_Precios.Checked = True Then
            Try
                BackgroundWorker1.ReportProgress(0, "Sincronizando precios, por favor espere...")
                data.Tables.Clear()
                data = Ws_P2K12.ProfitGetPrecios2K12()
                If data.Tables.Count > 0 Then
                    Dim PreciosNew As New DataSet
                    PreciosNew = data.Clone

                    ' Prices are batched like articles, but they are fetched without any warehouse
                    ' or price-list argument.
                    For i As Integer = 0 To data.Tables(0).Rows.Count - 1
                        If BackgroundWorker1.CancellationPending = True Then
                            e.Cancel = True
                            Exit Sub
                        End If
                        PreciosNew.Tables(0).ImportRow(data.Tables(0).Rows(i))
                        If i Mod 1000 = 0 Or i = data.Tables(0).Rows.Count - 1 Then
                            result = Ws_Local.ProfitSincronizarPrecios2K12(PreciosNew)
                            If result <> "SUCCESSFULL" Then
                                Throw New Exception(result)
                            Else
                                PreciosNew.Tables(0).Clear()
                                dif = CInt(((data.Tables(0).Rows.Count) - (i + 1)) / data.Tables(0).Rows.Count * 100)
                                porcien = 100 - dif
                                BackgroundWorker1.ReportProgress(porcien, "Sincronizando precios, por favor espere...")
                            End If

                        End If
                    Next

                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If
        data.Reset()

        If BackgroundWorker1.CancellationPending = True Then
            e.Cancel = True
            Exit Sub
        End If
        If Chk_ExisLote.Checked = True Then
            Try
                BackgroundWorker1.ReportProgress(0, "Sincronizando Existencias Lote, por favor espere...")

                ' Batch stock is merged across warehouses the same way as stock, but sent in a
                ' single call with no batching or per-row cancellation.
                For Each Alm As Almacen In ConfigPOS.ConfigAlmacenes
                    Dim DataExistencia As New DataSet
                    DataExistencia = Ws_P2K12.ProfitGetExistenciasLote2k12(Alm.CodigoAlmacen)
                    If data.Tables.Count = 0 Then
                        data.Tables.Add(DataExistencia.Tables(0).Copy)
                    Else
                        data.Tables(0).Merge(DataExistencia.Tables(0).Copy)
                    End If
                Next
                result = Ws_Local.ProfitSincronizarExistenciasLote2K12(data)

                If result <> "SUCCESSFULL" Then
                    MsgBox("Error al Sincronizar Existencias Lote: " & result)
                Else

                    BackgroundWorker1.ReportProgress(100, "Sincronizando Existencias Lote, por favor espere...")
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If
        data.Reset()

        If BackgroundWorker1.CancellationPending = True Then
            e.Cancel = True
            Exit Sub
        End If
        ' Reached only when the run was not cancelled. The audit entry is written even if some
        ' categories failed, because those errors were caught above.
        CreateAuditoria(Usuario, Me.Text, "Sincronizacion Ejecutada", Date.Now(), "Sincronizacion de ERP", Globales.Usuario)
    End Sub

    Private Sub chk_seleccionar_CheckedChanged(sender As Object, e As EventArgs) Handles chk_seleccionar.CheckedChanged
        ' Checking selects only the boxes that are enabled, and unchecking clears only those too.
        If chk_seleccionar.Checked Then

            Dim opcionesDatos As IEnumerable(Of GroupBox) = Me.Controls.OfType(Of GroupBox)()
            For Each childControl As GroupBox In opcionesDatos
                Dim CheckBoxs As IEnumerable(Of CheckBox) = childControl.Controls.OfType(Of CheckBox)()
                For Each chkBox As CheckBox In CheckBoxs
                    If chkBox.Name <> "chk_seleccionar" Then
                        If chkBox.Enabled = True Then
                            chkBox.Checked = True
                        End If
                    End If
                Next
            Next
        Else
            Dim opcionesDatos As IEnumerable(Of GroupBox) = Me.Controls.OfType(Of GroupBox)()
            For Each childControl As GroupBox In opcionesDatos
                Dim CheckBoxs As IEnumerable(Of CheckBox) = childControl.Controls.OfType(Of CheckBox)()
                For Each chkBox As CheckBox In CheckBoxs
                    If chkBox.Name <> "chk_seleccionar" AndAlso chkBox.Enabled = True Then
                        chkBox.Checked = False
                    End If
                Next
            Next
        End If
    End Sub

    ''' <summary>
    ''' Sincronizar_Datos runs on a thread-pool thread; e and the cancellation flag belong to this
    ''' worker run.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Sincronizar_Datos(sender, e)
    End Sub

    ''' <summary>
    ''' This runs on cancellation as well as on normal completion, so the same message is shown and
    ''' the form closes in both cases. An error is shown instead, and the form stays open.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        If e.Error IsNot Nothing Then
            MsgBox(e.Error.ToString)
            LimpiarControles()
            Exit Sub
        End If
        MsgBox("Sincronización finalizada")
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs on the UI thread. The bar accepts only 0 to 100, while the label shows the raw number.
    ''' </summary>
    Private Sub BackgroundWorker1_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
        Me.Label1.Text = e.UserState.ToString
        Me.Label1.Refresh()
        Dim Porcentaje As Integer = e.ProgressPercentage
        If Porcentaje >= 0 And Porcentaje <= 100 Then
            ProgressBar1.Value = Porcentaje
        End If
        Label3.Text = e.ProgressPercentage & "%"
    End Sub

    Private Sub Frm_BajardelERPSelectProfit2K12_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The whole URL is upper-cased so the case-sensitive Replace matches, turning
        ' ".../BackOfficeWS.asmx" into ".../P2K12WS.ASMX". A URL without that segment is used
        ' unchanged.
        Ws_Local.Url = Replace(UCase(Ws.Url), "/BACKOFFICEWS.ASMX", "/P2K12WS.ASMX")
        ' Reloads the configuration so the connection type and URLs read below are current.
        ConfigPOS.RecargarParametrizacion()
        If ConfigPOS.ERP.TipoConexion = "Local" Then
            Ws_P2K12.Url = Ws.Url
        Else
            Ws_P2K12.Url = ConfigPOS.ERP.UrlERP
        End If

        ' The price-list choice stays off until Chk_Precios enables it, with "all lists" as the
        ' default.
        RdB_SeleccionarListPrecio.Enabled = False
        RdB_TodasListPrecio.Enabled = False
        Btn_SeleccionarListas.Enabled = False
        RdB_TodasListPrecio.Checked = True
        ' Authorization is requested again each time the form opens.
        Autorizado = False
    End Sub

    ''' <summary>
    ''' Enables the price-list choice only while Chk_Precios is checked. Either way it returns to
    ''' "all lists", whose handler clears the typed selection when that radio button actually
    ''' changes.
    ''' </summary>
    Private Sub Chk_Precios_CheckedChanged(sender As Object, e As EventArgs)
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
    ''' Together with the next handler, keeps the list button enabled only while "select lists" is
    ''' chosen, and clears the typed selection when leaving it.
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

    Private Sub Chk_Existencia_CheckedChanged(sender As Object, e As EventArgs)
        ' Runs only when the box is being checked and no authorization is held yet. A user with
        ' the BELRINIA_ConfiguracionERP right is authorized at once; anyone else gets the modal
        ' authorization dialog.
        If Not Autorizado AndAlso sender.Checked = True Then
            Autorizado = False
            If Ws.HasAccess(Usuario, "BELRINIA_ConfiguracionERP") = False Then
                Frm_Autorizacion.Caso = "SincronizarExistencia"
                Frm_Autorizacion.StartPosition = FormStartPosition.CenterScreen
                Frm_Autorizacion.TopMost = True
                Frm_Autorizacion.ShowDialog()
            Else
                Autorizado = True
            End If

            ' Unchecking raises this handler again, but Checked is then False, so it does not
            ' loop.
            If Not Autorizado Then
                sender.Checked = False
            End If
        End If

    End Sub

    Private Sub Btn_SeleccionarListas_Click(sender As Object, e As EventArgs) Handles Btn_SeleccionarListas.Click
        Dim Buscador As New Frm_Busqueda
        Buscador.StartPosition = FormStartPosition.CenterScreen
        Buscador.Caso = "BUSCAR_LISTASPRECIO_SINCRONIZACION_ERP"
        Buscador.Text = "Buscar Listas de precios"
        Buscador.Lbl_Buscar.Text = "Id. Lista de Precios/Nombre"
        ' Focus is requested before ShowDialog, while the search form is not yet shown.
        Buscador.Txt_Filtro.Focus()
        Buscador.ShowDialog()
    End Sub

    ''' <summary>
    ''' Asks only while the worker is busy. No keeps the form open; Yes requests cancellation and
    ''' lets the form close without waiting for the worker. The Close in RunWorkerCompleted passes
    ''' through here without a prompt, because the worker no longer reports busy by then.
    ''' </summary>
    Private Sub Frm_BajardelERPSelectProfit2K12_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If BackgroundWorker1.IsBusy Then
            Dim answer = MessageBox.Show("Se cancelaran los procesos en curso,¿Desea continuar?", "Información del Sistema", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
            If answer = Windows.Forms.DialogResult.No Then
                e.Cancel = True
                Exit Sub
            Else
                If BackgroundWorker1.WorkerSupportsCancellation = True Then
                    BackgroundWorker1.CancelAsync()
                End If
            End If
        End If
    End Sub
End Class
