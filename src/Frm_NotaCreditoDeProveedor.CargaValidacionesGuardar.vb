' Prepares a supplier credit note form, then validates and saves it. On load it fills the currency
' and document-type combos, binds the LINE table of the dataset from
' Ws.GetNotaCreditoProveedorById to the article grid, and fetches the next document number and the
' branch data. Saving goes through Btn_Guardar_Click, which asks for two confirmations, runs
' ValidacionesGuardar and only then calls Guardar. ValidacionesGuardar reads the form-wide
' DatosNotaCreditoProveedor dataset (its LINE, SERIAL, LOTES and UBICACIONES tables) and checks
' stock, serials, IMEIs, lots and locations through calls on Ws. The Loaded flag keeps Resize from
' formatting the grid before Load has bound it.
Partial Public Class Frm_NotaCreditoDeProveedor
    Inherits System.Windows.Forms.Form

    Private WithEvents cellTextBox As DataGridViewTextBoxEditingControl

    ''' <summary>
    ''' The combos are filled before LimpiarControles and grid formatting, and the document dataset
    ''' is fetched before the grid is bound to it.
    ''' </summary>
    Private Sub Frm_NotaCreditoDeProveedor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LLenarComboMoneda()
        LLenarComboTipoDoc()
        LimpiarControles()
        FormatearGrid(Grd_Articulos)
        ' The returned dataset is kept in DatosNotaCreditoProveedor; ValidacionesGuardar later
        ' reads its LINE, SERIAL, LOTES and UBICACIONES tables.
        DatosNotaCreditoProveedor = Ws.GetNotaCreditoProveedorById("")
        ' The grid shows the LINE table directly, so rows added to that table are the rows the
        ' grid counts.
        Grd_Articulos.DataSource = DatosNotaCreditoProveedor.Tables("LINE")
        ' Set only once the grid is bound, so the Resize handler skips formatting during the
        ' earlier setup.
        Loaded = True
        BanderaCambioMoneda = True
        ' Records the currency that LLenarComboMoneda selected as the previous index.
        IndiceMonedaAnterior = Cmb_Moneda.SelectedIndex
        DarFormatoNotaCreditoProveedor()
        Correlativos()
        ' A failure here shows a message box inside BuscarSucursal but does not stop the form from
        ' loading.
        BuscarSucursal()
        ' MaxDate is set first, so the posting date can be today or earlier but never a future
        ' day.
        DP_FechaContabilizacion.MaxDate = Date.Today
        DP_FechaContabilizacion.Value = Date.Today

    End Sub

    Private Sub Frm_NotaCreditoDeProveedor_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Resize
        ' Any exception thrown while reformatting on resize is caught and ignored.
        Try
            If Loaded Then
                DarFormatoNotaCreditoProveedor()
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub LLenarComboTipoDoc()
        Dim tabla As New DataTable

        tabla.Reset()
        tabla.Columns.Add("TipoDoc", GetType(String))
        tabla.Columns.Add("Display", GetType(String))


        ' The first column is the stored value and the second is the text shown, matching
        ' ValueMember and DisplayMember below.
        tabla.Rows.Add(New Object() {"A", "Articulos"})
        tabla.Rows.Add(New Object() {"F", "Financiera"})

        Cbo_TipoDoc.DataSource = tabla
        Cbo_TipoDoc.DisplayMember = Trim(tabla.Columns("Display").ColumnName)
        Cbo_TipoDoc.ValueMember = Trim(tabla.Columns("TipoDoc").ColumnName)

        ' "A" (Articulos) is therefore the default document type.
        Cbo_TipoDoc.SelectedIndex = 0
    End Sub

    Private Sub LLenarComboMoneda()
        Cmb_Moneda.Items.Add("Bs")
        Cmb_Moneda.Items.Add("USD")
        ' The comparison ignores case, so "usd" also picks USD at index 1; any other setting falls
        ' back to Bs at index 0.
        If ConfigPOS.Interfaces.MonedaVisualizaion.ToUpper = "USD" Then
            Cmb_Moneda.SelectedIndex = 1
        Else
            Cmb_Moneda.SelectedIndex = 0
        End If
    End Sub


    ''' <summary>
    ''' Returns "1" when the branch table has at least one row and "0" when it is empty. If the call
    ''' fails, it shows and returns the exception message. The loaded data is kept in ds_DatosSucursal either
    ''' way.
    ''' </summary>
    Private Function BuscarSucursal() As String
        Try
            ds_DatosSucursal = Ws.GetDatosEmpresaSucursal()
            Dim MessageKey As String

            If ds_DatosSucursal.Tables(0).Rows.Count > 0 Then
                MessageKey = "1"
            Else
                MessageKey = "0"
            End If

            Return MessageKey
        Catch ex As Exception
            MsgBox(ex.Message)
            Return ex.Message
        End Try

    End Function

    Private Sub Correlativos()

        ' Keeps the next number from the service in Correlativo; the number box is cleared and
        ' later shows the number that Guardar returns.
        Correlativo = Ws.GetNextNotaCreditoProveedorNumber()

        Txt_NumDocumento.Text = ""
    End Sub

    ''' <summary>
    ''' Serves both the button and the menu item; either "No" answer exits before any validation or
    ''' save is run.
    ''' </summary>
    Private Sub Btn_Guardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Guardar.Click, MenuItemGuardar.Click
        Dim Mensaje As String
        If MessageBox.Show("El documento no podra ser modificado,¿Desea continuar?", "Información del Sistema", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        If MessageBox.Show($"El documento se contabilizara en la moneda seleccionada (""{Cmb_Moneda.Text}"") ,¿Desea continuar?", "Información del Sistema", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub

        ' Runs the full validation, with Preliminar False, so the reference, quantity, cost and
        ' stock checks all apply.
        If ValidacionesGuardar(False) = "0" Then
            ' The second argument is True only when Txt_Factura holds non-blank text.
            Mensaje = Guardar(False, Not String.IsNullOrWhiteSpace(Txt_Factura.Text), False)
            ' "-1" is taken as a failed save; any other string is shown as the saved document
            ' number.
            If (Not Mensaje = "-1") Then
                Txt_NumDocumento.Text = Mensaje
                If MessageBox.Show("Operación exitosa ¿Desea imprimir el documento?", "Información del Sistema", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    Imprimir()
                End If
                ' Controls are cleared after the optional print, so Imprimir still sees the saved
                ' data.
                LimpiarControles()
            End If
        End If


    End Sub

    ''' <summary>
    ''' Returns "0" when every check passes and "1" on the first failure, after showing a message
    ''' and, where there is one, focusing the offending field.
    ''' </summary>
    Private Function ValidacionesGuardar(Optional Preliminar As Boolean = False) As String
        Dim Msj As String

        Msj = "0"

        Try

            ' Trim makes a code of only spaces count as empty.
            If Trim(Txt_CodProveedor.Text).Length = 0 Then
                MensajeLocal("Debe  seleccionar un proveedor", Globales.TipoMensaje.Advertencia)
                Txt_CodProveedor.Focus()
                Return "1"
            End If

            If Trim(Txt_CodAlmacen.Text).Length = 0 Then
                MensajeLocal("Debe  seleccionar un Almacen", Globales.TipoMensaje.Advertencia)
                Txt_CodAlmacen.Focus()
                Return "1"
            End If

            If Trim(Txt_Referencia.Text).Length = 0 Then
                MsgBox("Debe agregue un Nro. de referencia")
                Txt_Referencia.Focus()
                Return "1"
            End If

            ' Preliminar True skips this duplicate-reference lookup and the per-line quantity,
            ' cost and stock checks further down.
            If Preliminar = False Then
                If Trim(Txt_Referencia.Text).Length > 0 Then
                    If (Not String.IsNullOrWhiteSpace(Txt_Referencia.Text)) Then
                        Dim ExisteNumReferenciaProveedor = Ws.GetVerificarReferenciaNotaCreditoProveedor(Trim(Txt_Referencia.Text), Trim(Txt_CodProveedor.Text))
                        ' The service returns the number of a credit note that already uses this
                        ' reference for this supplier; a blank result means the reference is free.
                        If Not String.IsNullOrWhiteSpace(ExisteNumReferenciaProveedor) Then
                            If ExisteNumReferenciaProveedor <> "" Then
                                MensajeLocal($"El Nro. de Referencia ya está asociado a la Nota de Credito de Proveedor Nro.: {ExisteNumReferenciaProveedor}", Globales.TipoMensaje.Advertencia)
                                Txt_Referencia.Focus()
                                Return "1"
                            End If
                        End If
                    End If
                End If
            End If

            ' Checks the grid first, then the LINE table behind it, so an empty document is caught
            ' either way.
            If Grd_Articulos.Rows.Count = 0 Then
                MensajeLocal("Debe  agregar un articulo", Globales.TipoMensaje.Advertencia)
                Txt_CodArticulo.Focus()
                Return "1"
            End If

            If DatosNotaCreditoProveedor.Tables.Count < 1 Then
                MensajeLocal("Los datos para la Nota de Crédito de Proveedor estan incompletos, por favor verifique", Globales.TipoMensaje.Advertencia)
                Return "1"
            ElseIf DatosNotaCreditoProveedor.Tables("LINE").Rows.Count = 0 Then
                MensajeLocal("No tiene ningun articulo agregado a la Nota de Crédito de Proveedor, por favor verifique", Globales.TipoMensaje.Advertencia)
                Return "1"
            End If

            ' Comparing only .Date ignores the time of day, e.g. posting on the 10th and receiving
            ' on the 9th is rejected, while the same day passes.
            If DP_FechaRecepcion.Value.Date < DP_FechaContabilizacion.Value.Date Then
                MensajeLocal("La fecha de Recepción no puede ser menor a la fecha del documento", Globales.TipoMensaje.Advertencia)
                Return "1"
            End If

            If Preliminar = False Then
                Dim HayCantidadEnCero As Boolean = False
                ' Stops at the first line with a zero quantity or a zero PrecioUsd; Msj ends as
                ' "1" only when a zero quantity triggered the exit.
                For Each bpr_line As DataRow In DatosNotaCreditoProveedor.Tables("LINE").Rows
                    If bpr_line("Cantidad") = 0 Then
                        MensajeLocal($"No ha indicado la cantidad en el Articulo:{bpr_line("CodArticulo")}, Nro.Linea:{bpr_line("NroLinea")}", Globales.TipoMensaje.Advertencia)
                        Msj = "1"
                        Exit For
                    Else
                        Msj = "0"
                    End If

                    ' A zero cost sets HayCantidadEnCero, so either flag makes the method return
                    ' "1" below.
                    If bpr_line("PrecioUsd") = 0 Then
                        MensajeLocal($"No ha indicado el costo del Articulo:{bpr_line("CodArticulo")}, Nro.Linea:{bpr_line("NroLinea")}", Globales.TipoMensaje.Advertencia)
                        HayCantidadEnCero = True
                        Exit For
                    End If
                Next

                If Msj = "1" Then Return "1"
                If HayCantidadEnCero Then Return "1"

                For Each bpr_line As DataRow In DatosNotaCreditoProveedor.Tables("LINE").Rows
                    ' Lines marked ArtServicio skip every stock, serial, IMEI, lot and location
                    ' check.
                    If Not CBool(bpr_line("ArtServicio")) Then
                        'Verifico si existe la cantidad necesaria en el almacen para pasar a la verificación

                        Dim DsStockActual As New DataSet
                        ' When the service returns a row, the line's Existencia is overwritten
                        ' with the current stock; otherwise the value already on the line is used.
                        DsStockActual = Ws.GetArticuloExistenciaPorAlmacen(bpr_line("CodArticulo"), bpr_line("CodAlmacen"))
                        If (DsStockActual.Tables.Count > 0) AndAlso (DsStockActual.Tables(0).Rows.Count > 0) Then
                            bpr_line("Existencia") = DsStockActual.Tables(0).Rows(0).Item("Existencia")
                        End If

                        'Valido si la cantidad en el almacen es mayor o igual a la cantidad de la linea
                        If (bpr_line("Existencia") - bpr_line("CantidadXUndMed")) < 0 Then
                            MensajeLocal($"El inventario recae en negativo para el articulo:{bpr_line("CodArticulo")}, Nro.Linea:{bpr_line("NroLinea")}", Globales.TipoMensaje.Advertencia)
                            Return "1"
                        End If

                        ' Both serialized and IMEI lines take their rows from the SERIAL table,
                        ' matched on NroLineaDoc equal to the line's NroLinea.
                        If (bpr_line("Serializado") = True) Or (bpr_line("IMEI") = True) Then
                            Dim SerialPorArticulo As EnumerableRowCollection(Of DataRow) = (From Data_Serial In DatosNotaCreditoProveedor.Tables("SERIAL") Where Data_Serial.Field(Of Integer)("NroLineaDoc") = bpr_line("NroLinea") Select Data_Serial)
                            ' Compared with Cantidad, not CantidadXUndMed, e.g. a line with
                            ' Cantidad 3 needs exactly 3 matching SERIAL rows.
                            If SerialPorArticulo.Count <> bpr_line("Cantidad") Then
                                MensajeLocal($"No se han cargado los seriales para el articulo:{bpr_line("CodArticulo")}, Nro.Linea:{bpr_line("NroLinea")}", Globales.TipoMensaje.Advertencia)
                                Return "1"
                            Else
                                If bpr_line("Serializado") = True Then

                                    Dim Serial_FilterLine As DataRow()
                                    ' Each serial is checked one at a time; the first one reported
                                    ' unavailable stops the loop and fails the whole validation.
                                    Serial_FilterLine = DatosNotaCreditoProveedor.Tables("SERIAL").Select($"NroLineaDoc = {bpr_line("NroLinea")}")
                                    If Serial_FilterLine.Length > 0 Then
                                        Dim GoExit As Boolean = False
                                        For Each RowSerial As DataRow In Serial_FilterLine
                                            Dim DsDisponibilidadSerial As New DataSet
                                            DsDisponibilidadSerial.Reset()
                                            DsDisponibilidadSerial = Ws.GetDisponiblidaSerial_Articulo(RowSerial("CodArticulo"), RowSerial("Serial"))
                                            If (DsDisponibilidadSerial.Tables.Count > 0) AndAlso (DsDisponibilidadSerial.Tables(0).Rows.Count) > 0 Then
                                                ' The interpolated filter becomes "Disponible
                                                ' =False", selecting the rows the service marks as
                                                ' unavailable.
                                                Dim DsDisponibilidadSerial_Line = DsDisponibilidadSerial.Tables(0).Select($"Disponible ={False}")
                                                If DsDisponibilidadSerial_Line.Length > 0 Then
                                                    GoExit = True
                                                    MensajeLocal($"El Serial:{RowSerial("Serial")} del Artículo:{DsDisponibilidadSerial_Line.First.Item("CodArticulo")}, en el Almacen:{DsDisponibilidadSerial_Line.First.Item("Almacen")} no se encuentra disponible", Globales.TipoMensaje.Advertencia)
                                                    Exit For
                                                End If
                                            End If
                                        Next
                                        If GoExit Then
                                            Return "1"
                                        End If
                                    End If

                                End If
                            End If

                            ' Runs after the count check has passed, so every IMEI of the line is
                            ' looked up, with the same unavailable test as serials.
                            If CBool(bpr_line("IMEI")) Then
                                Dim IMEI_FilterLine As DataRow()
                                IMEI_FilterLine = DatosNotaCreditoProveedor.Tables("SERIAL").Select($"NroLineaDoc = {bpr_line("NroLinea")}")
                                If IMEI_FilterLine.Length > 0 Then
                                    Dim GoExit As Boolean = False
                                    For Each RowIMEI As DataRow In IMEI_FilterLine
                                        Dim DsDisponibilidadIMEI As New DataSet, DsDisponibilidadIMEI_Line As DataRow()
                                        DsDisponibilidadIMEI.Reset()
                                        DsDisponibilidadIMEI = Ws.GetDisponiblidaIMEI_Articulo(RowIMEI("CodArticulo"), RowIMEI("IMEI"))
                                        If (DsDisponibilidadIMEI.Tables.Count > 0) AndAlso (DsDisponibilidadIMEI.Tables(0).Rows.Count) > 0 Then
                                            DsDisponibilidadIMEI_Line = DsDisponibilidadIMEI.Tables(0).Select($"Disponible ={False}")
                                            If DsDisponibilidadIMEI_Line.Length > 0 Then
                                                GoExit = True
                                                MensajeLocal($"El IMEI:{RowIMEI("IMEI")} del Artículo:{DsDisponibilidadIMEI_Line.First.Item("CodArticulo")}, en el Almacen:{DsDisponibilidadIMEI_Line.First.Item("Almacen")} no se encuentra disponible", Globales.TipoMensaje.Advertencia)
                                                Exit For
                                            End If
                                        End If
                                    Next
                                    If GoExit Then
                                        Return "1"
                                    End If
                                End If
                            End If

                        End If
                        If CBool(bpr_line("ArtLote")) Then
                            Dim LotesPorArticulo As EnumerableRowCollection(Of DataRow) = (From Data_Serial In DatosNotaCreditoProveedor.Tables("LOTES") Where Data_Serial.Field(Of Integer)("NroLineaDoc") = bpr_line("NroLinea") Select Data_Serial)
                            ' Lot quantities must add up to the line quantity, e.g. lots of 2 and
                            ' 3 are accepted for Cantidad 5 but not for Cantidad 4.
                            If LotesPorArticulo.Sum(Function(s) s.Field(Of Decimal)("Cantidad")) <> bpr_line("Cantidad") Then
                                MensajeLocal($"No se han cargado los Números de Lote para el articulo:{bpr_line("CodArticulo")}, Nro.Linea:{bpr_line("NroLinea")}", Globales.TipoMensaje.Advertencia)
                                Return "1"
                            Else

                                Dim Lote_FilterLine As DataRow()
                                Lote_FilterLine = DatosNotaCreditoProveedor.Tables("LOTES").Select($"NroLineaDoc = {bpr_line("NroLinea")}")
                                If Lote_FilterLine.Length > 0 Then
                                    For Each RowLote As DataRow In Lote_FilterLine
                                        Dim DsExistenciaLote As New DataSet
                                        DsExistenciaLote.Reset()
                                        ' Each lot is looked up for this article and warehouse,
                                        ' and its Exist_Disponible must cover the lot's
                                        ' CantidadXUndMed.
                                        DsExistenciaLote = Ws.GetLoteByCodigo(RowLote("Lote"), bpr_line("CodArticulo"), bpr_line("CodAlmacen"), "")
                                        If (DsExistenciaLote.Tables.Count > 0) AndAlso (DsExistenciaLote.Tables(0).Rows.Count) > 0 Then
                                            'Valido si la cantidad en el almacen es mayor o igual a la cantidad de la linea
                                            If (DsExistenciaLote.Tables(0).Rows(0).Item("Exist_Disponible") - RowLote("CantidadXUndMed")) < 0 Then
                                                MensajeLocal($"El inventario recae en negativo para el Lote:{RowLote("Lote")} del articulo:{bpr_line("CodArticulo")} en el almacen:{bpr_line("CodAlmacen")}, Nro.Linea:{bpr_line("NroLinea")}", Globales.TipoMensaje.Advertencia)
                                                Return "1"
                                            End If
                                        Else
                                            ' A lot the service does not return is rejected with
                                            ' the same negative-stock message as a lot with too
                                            ' little stock.
                                            MensajeLocal($"El inventario recae en negativo para el Lote:{RowLote("Lote")} del articulo:{bpr_line("CodArticulo")} en el almacen:{bpr_line("CodAlmacen")}, Nro.Linea:{bpr_line("NroLinea")}", Globales.TipoMensaje.Advertencia)
                                            Return "1"
                                        End If
                                    Next
                                End If
                            End If
                        End If
                        If CBool(bpr_line("RequiereUbicacion")) Then
                            Dim UbicacionesPorArticulo As EnumerableRowCollection(Of DataRow) = (From Data_Serial In DatosNotaCreditoProveedor.Tables("UBICACIONES") Where Data_Serial.Field(Of Integer)("NroLineaDoc") = bpr_line("NroLinea") Select Data_Serial)
                            ' Location quantities must add up to the line quantity, just as the
                            ' lot quantities do.
                            If UbicacionesPorArticulo.Sum(Function(s) s.Field(Of Decimal)("Cantidad")) <> bpr_line("Cantidad") Then
                                MensajeLocal($"No se han cargado las Ubicaciones para el articulo:{bpr_line("CodArticulo")}, Nro.Linea:{bpr_line("NroLinea")}", Globales.TipoMensaje.Advertencia)
                                Return "1"
                            Else
                                Dim Ubicacion_FilterLine As DataRow()
                                Ubicacion_FilterLine = DatosNotaCreditoProveedor.Tables("UBICACIONES").Select($"NroLineaDoc = {bpr_line("NroLinea")}")
                                If Ubicacion_FilterLine.Length > 0 Then
                                    For Each RowUbicacion As DataRow In Ubicacion_FilterLine
                                        Dim DsExistenciaUbicacion As New Data.DataSet
                                        DsExistenciaUbicacion.Reset()
                                        ' Each location's Exist_Disponible must cover its
                                        ' CantidadXUndMed; a location the service does not return
                                        ' also fails.
                                        DsExistenciaUbicacion = Ws.GetExistenciaUbicacionArticuloByCodigo(RowUbicacion("CodUbicacion"), bpr_line("CodArticulo"), bpr_line("CodAlmacen"), "")
                                        If (DsExistenciaUbicacion.Tables.Count > 0) AndAlso (DsExistenciaUbicacion.Tables(0).Rows.Count) > 0 Then
                                            'Valido si la cantidad en el almacen es mayor o igual a la cantidad de la linea
                                            If (DsExistenciaUbicacion.Tables(0).Rows(0).Item("Exist_Disponible") - RowUbicacion("CantidadXUndMed")) < 0 Then
                                                MensajeLocal($"El inventario recae en negativo en la Ubicación:{RowUbicacion("CodUbicacion")} del articulo:{bpr_line("CodArticulo")} en el almacen:{bpr_line("CodAlmacen")}, Nro.Linea:{bpr_line("NroLinea")}", Globales.TipoMensaje.Advertencia)
                                                Return "1"
                                            End If
                                        Else
                                            MensajeLocal($"El inventario recae en negativo en la Ubicación:{RowUbicacion("CodUbicacion")} del articulo:{bpr_line("CodArticulo")} en el almacen:{bpr_line("CodAlmacen")}, Nro.Linea:{bpr_line("NroLinea")}", Globales.TipoMensaje.Advertencia)
                                            Return "1"
                                        End If
                                    Next
                                End If
                            End If
                        End If
                    End If
                Next

            End If

            ' Reached only when no check returned early; in preliminary mode that means only the
            ' header, line count and date checks ran.
            Return "0"
        Catch ex As Exception
            ' Any exception, from a service call or from reading a missing or null column, is
            ' shown and counted as a failed validation.
            MsgBox(ex.Message)
            Return "1"
        End Try
    End Function
End Class
