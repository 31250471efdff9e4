''' <summary>
''' Collects the serials and/or IMEIs for one item line of the inventory adjustment held by
''' Frm_AjusteInventario, keeping them in DatosSerial, which is bound to the grid. Each entry is
''' checked against this form's list, against the other lines of the parent's SERIAL table and
''' against two web service lookups before it is added. On save, edit mode replaces this line's
''' SERIAL rows and recalculates its LINE row. Otherwise the form hands the count to the parent,
''' lets the parent validate and add the item, then copies the serials. The caller must set
''' NroLineaDoc, the two flags, Lbl_CodArticulo and a DatosSerial that already has its columns
''' before the form loads.
''' </summary>
Public Class Frm_AjusteSerialPositivo
    ''' <summary>
    ''' Document line these serials belong to; it filters both SERIAL.NroLineaDoc and LINE.NroLinea,
    ''' and is written into every new row.
    ''' </summary>
    Public NroLineaDoc As Integer = -1
    ''' <summary>
    ''' Enables the serial box and turns on its checks in Btn_Agregar_Click; it also decides which
    ''' box gets the focus.
    ''' </summary>
    Public Art_Serilizado As Boolean = False
    ''' <summary>
    ''' Enables the IMEI box and turns on its checks; when both flags are set, each entry needs both
    ''' values.
    ''' </summary>
    Public Art_IMEI As Boolean = False
    Public ModoEdicion As Boolean = False
    ''' <summary>
    ''' Must already have the columns NumDoc, NroLinea, NroLineaDoc, NroLineaSerial, CodArticulo,
    ''' Serial and IMEI, because DarFormato and Btn_Agregar_Click index them by name.
    ''' </summary>
    Public DatosSerial As New DataTable ' Esta tabla almacena los seriales ingresados con el artículo

    Public Shared ContinuarAgregarArticulo As Boolean = False

    Private Sub Frm_AjusteSerialPositivo_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        FormatearGrid(Grd_Seriales)

        Txt_Serial.Enabled = Art_Serilizado
        Txt_IMEI.Enabled = Art_IMEI

        DarFormato()

        If Art_Serilizado Then Txt_Serial.Focus() Else Txt_IMEI.Focus()

        ' Runs after DarFormato has bound the grid, so rows passed in for an edit are counted in
        ' the initial quantity.
        Txt_Cantidad.Text = FormatNumber(Grd_Seriales.RowCount, 0)

    End Sub

    Private Sub Frm_AjusteSerialPositivo_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Dispose()
    End Sub

    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click

        Try

            If ModoEdicion Then

                ' Collects the rows this item and line saved earlier so they can be swapped for
                ' the current list.
                Dim DatosSerialAnteriores As DataRow() = Frm_AjusteInventario.DatosAjuste.Tables("SERIAL").Select(String.Format("CodArticulo = '{0}' And NroLineaDoc = {1}", Lbl_CodArticulo.Text, NroLineaDoc))
                If DatosSerialAnteriores.Length > 0 Then

                    For Each Row As DataRow In DatosSerialAnteriores
                        Frm_AjusteInventario.DatosAjuste.Tables("SERIAL").Rows.Remove(Row)
                    Next

                End If

                Frm_AjusteInventario.DatosAjuste.AcceptChanges()

                ' ImportRow copies each local row with its values, including the NroLinea of 0
                ' given in Btn_Agregar_Click.
                For Each Row As DataRow In DatosSerial.Rows
                    Frm_AjusteInventario.DatosAjuste.Tables("SERIAL").ImportRow(Row)
                Next

                Frm_AjusteInventario.DatosAjuste.AcceptChanges()

                ' Renumbers NroLinea across the whole SERIAL table in row order, not just this
                ' line's rows; three rows become 1, 2, 3.
                Dim Contador As Integer = 0
                For Each Row As DataRow In Frm_AjusteInventario.DatosAjuste.Tables("SERIAL").Rows
                    Contador += 1
                    Row("NroLinea") = Contador
                Next

                Frm_AjusteInventario.DatosAjuste.AcceptChanges()

                ' First() throws when no LINE row matches the item and line, and the outer Catch
                ' then shows the message.
                Dim DatosLinea As DataRow = Frm_AjusteInventario.DatosAjuste.Tables("LINE").Select(String.Format("CodArticulo = '{0}' And NroLinea = {1}", Lbl_CodArticulo.Text, NroLineaDoc)).First()
                DatosLinea("CantSeriales") = CDec(Txt_Cantidad.Text)
                DatosLinea("Cantidad") = CDec(Txt_Cantidad.Text)
                ' Quantity in the unit of measure, for example 3 units with FactorUM 12 gives 36.
                DatosLinea("CantidadXUndMed") = DatosLinea("Cantidad") * CDec(DatosLinea("FactorUM"))
                ' Line totals in both currencies follow the new quantity, for example Costo 2.5
                ' times 3 gives 7.5; TotalizarLineas then re-totals the parent.
                DatosLinea("Total") = DatosLinea("Costo") * DatosLinea("Cantidad")
                DatosLinea("TotalUsd") = DatosLinea("CostoUsd") * DatosLinea("Cantidad")

                Frm_AjusteInventario.TotalizarLineas()

            Else

                ' New-item path: the parent reads its own quantity box, so the serial count must
                ' be put there before validating and adding.
                Frm_AjusteInventario.Txt_Cantidad.Text = CDec(Txt_Cantidad.Text)

                ' The parent signals success with the string "0". When validation returns anything
                ' else, no serials are copied, yet the form still closes with
                ' ContinuaAgregarSeriales set to True.
                If Frm_AjusteInventario.ValidarArticuloAgregar = "0" Then

                    Dim Resultado As String = ""

                    Resultado = Frm_AjusteInventario.AgregarArticulo()

                    If Resultado = "0" Then

                        Dim DatosSerialAnteriores As DataRow() = Frm_AjusteInventario.DatosAjuste.Tables("SERIAL").Select(String.Format("CodArticulo = '{0}' And NroLineaDoc = {1}", Lbl_CodArticulo.Text, NroLineaDoc))
                        If DatosSerialAnteriores.Length > 0 Then

                            For Each Row As DataRow In DatosSerialAnteriores
                                Frm_AjusteInventario.DatosAjuste.Tables("SERIAL").Rows.Remove(Row)
                            Next

                        End If

                        Frm_AjusteInventario.DatosAjuste.AcceptChanges()

                        For Each Row As DataRow In DatosSerial.Rows
                            Frm_AjusteInventario.DatosAjuste.Tables("SERIAL").ImportRow(Row)
                        Next

                        Dim Contador As Integer = 0
                        For Each Row As DataRow In Frm_AjusteInventario.DatosAjuste.Tables("SERIAL").Rows
                            Contador += 1
                            Row("NroLinea") = Contador
                        Next

                        Frm_AjusteInventario.DatosAjuste.AcceptChanges()

                    Else
                        ' Shows both the banner and a message box, then leaves the form open so
                        ' the user can retry or cancel.
                        MensajeLocal(Resultado, Globales.TipoMensaje.Advertencia)
                        MsgBox(Resultado)
                        Exit Sub
                    End If

                End If

            End If

            ' Tells the parent that the dialog ended with a save and not a cancel.
            Frm_AjusteInventario.ContinuaAgregarSeriales = True

            Close()
            Dispose()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        ' Cancelling leaves the parent's tables as they were.
        Frm_AjusteInventario.ContinuaAgregarSeriales = False
        Close()
        Dispose()
    End Sub

    'CARGAR LOS DATOS
    Private Sub DarFormato()

        ' Binding creates one column per DatosSerial column. All of them are hidden, then only
        ' Serial and IMEI are shown again; NroLineaSerial stays hidden but can still be read by
        ' Btn_Eliminar_Click.
        Grd_Seriales.DataSource = DatosSerial

        For i As Integer = 0 To Grd_Seriales.ColumnCount - 1
            Grd_Seriales.Columns(i).Visible = False
        Next

        Grd_Seriales.Columns("Serial").Visible = True
        Grd_Seriales.Columns("IMEI").Visible = True

        Grd_Seriales.Columns("Serial").HeaderText = "Serial"
        Grd_Seriales.Columns("IMEI").HeaderText = "Imei"

        Grd_Seriales.Columns("Serial").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Seriales.Columns("IMEI").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        Grd_Seriales.Columns("Serial").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Grd_Seriales.Columns("IMEI").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

    End Sub

    ''' <summary>
    ''' Pasa el foco al campo imei
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TxtSerial_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Serial.KeyDown

        ' Enter goes from the serial box to the IMEI box when an IMEI is also required, and
        ' otherwise adds the entry at once. Handled stops the key's default processing.
        If e.KeyCode = Keys.Enter Then
            e.Handled = True

            If Art_IMEI Then
                Txt_IMEI.Focus()
            Else
                Btn_Agregar.PerformClick()
            End If
        End If

    End Sub

    Private Sub Txt_IMEI_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_IMEI.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            ' Enter here always tries to add, since the IMEI is the last field of an entry.
            Btn_Agregar.PerformClick()

        End If
    End Sub

    Private Sub Btn_Agregar_Click(sender As Object, e As EventArgs) Handles Btn_Agregar.Click

        Try

            Dim Fila As DataRow

            ' Checks run in a fixed order and the first failure stops the add: empty, already in
            ' this list, in another line of the document, available in the database, then in
            ' another preliminary adjustment.
            If Art_Serilizado Then
                ' Trim makes a box holding only spaces count as empty.
                If Len(Trim(Txt_Serial.Text)) = 0 Then
                    LimpiarControles()
                    MensajeLocal("Debe introducir un Serial", Globales.TipoMensaje.Advertencia)
                    Exit Sub
                End If

                If ComprobarSerialAgregado(Txt_Serial.Text) Then
                    LimpiarControles()
                    MensajeLocal("El serial ya está agregado", Globales.TipoMensaje.Advertencia)
                    Exit Sub
                End If

                ' Only rows of other items or other lines count here, because this line's rows are
                ' replaced on save.
                If ComprobarSerialAgregadoDocumento(Txt_Serial.Text, Lbl_CodArticulo.Text) Then
                    LimpiarControles()
                    MensajeLocal("El serial ya le pertenece a un Artículo en el documento", Globales.TipoMensaje.Advertencia)
                    Exit Sub
                End If

                Dim TablaSerial As New DataSet

                TablaSerial.Reset()
                TablaSerial = Ws.GetDisponiblidaSerial_Articulo(Lbl_CodArticulo.Text, Txt_Serial.Text)

                If TablaSerial.Tables.Count > 0 Then
                    If TablaSerial.Tables(0).Rows.Count > 0 Then
                        ' Any row marked Disponible blocks the entry, and the message names the
                        ' item and warehouse of the first such row.
                        Dim Rows As DataRow() = TablaSerial.Tables(0).Select(String.Format("Disponible ={0}", True))
                        If Rows.Length > 0 Then
                            MensajeLocal(String.Format("El Serial ya le pertenece al Artículo:{0}, en el Almacen:{1} en la base de datos", Rows.First()("CodArticulo"), Rows.First()("Almacen")), Globales.TipoMensaje.Advertencia)
                            Exit Sub
                        End If
                    End If
                End If

                Dim TablaSerialAjuste As DataSet = Ws.GetVerificacionSerial_Articulo_AjusteInventarioPreliminar(Lbl_CodArticulo.Text, Txt_Serial.Text)
                If TablaSerialAjuste.Tables.Count > 0 Then
                    If TablaSerialAjuste.Tables(0).Rows.Count > 0 Then
                        ' A match in a preliminary adjustment is allowed only when its NumDoc,
                        ' once trimmed, equals the current document number.
                        If Trim(TablaSerialAjuste.Tables(0).Rows(0)("NumDoc")) <> Trim(Frm_AjusteInventario.Txt_NumDocumento.Text) Then
                            MensajeLocal("El serial ya está ingresado en el Ajuste de Inventario preliminar: " & TablaSerialAjuste.Tables(0).Rows(0)("NumDoc"), Globales.TipoMensaje.Advertencia)
                            Exit Sub
                        End If
                    End If
                End If

            End If

            ' With both flags set, an IMEI that fails its empty or duplicate checks clears both
            ' boxes, so the serial already accepted must be typed again.
            If Art_IMEI Then
                If Len(Trim(Txt_IMEI.Text)) = 0 Then
                    LimpiarControles()
                    MensajeLocal("Debe introducir un IMEI", Globales.TipoMensaje.Advertencia)
                    Exit Sub
                End If

                If ComprobarIMEIAgregado(Txt_IMEI.Text) Then
                    LimpiarControles()
                    MensajeLocal("El IMEI ya está agregado", Globales.TipoMensaje.Advertencia)
                    Exit Sub
                End If

                If ComprobarIMEIAgregadoDocumento(Txt_IMEI.Text, Lbl_CodArticulo.Text) Then
                    LimpiarControles()
                    MensajeLocal("El IMEI ya le pertenece a un artículo en el documento", Globales.TipoMensaje.Advertencia)
                    Exit Sub
                End If

                Dim TablaIMEI As New DataSet

                TablaIMEI.Reset()
                TablaIMEI = Ws.GetDisponiblidaIMEI_Articulo(Lbl_CodArticulo.Text, Txt_IMEI.Text)

                If TablaIMEI.Tables.Count > 0 Then
                    If TablaIMEI.Tables(0).Rows.Count > 0 Then
                        Dim Rows As DataRow() = TablaIMEI.Tables(0).Select(String.Format("Disponible ={0}", True))
                        If Rows.Length > 0 Then
                            MensajeLocal(String.Format("El IMEI ya le pertenece al Artículo:{0}, en el Almacen:{1} en la base de datos", Rows.First()("CodArticulo"), Rows.First()("Almacen")), Globales.TipoMensaje.Advertencia)
                            Exit Sub
                        End If
                    End If
                End If

                Dim TablaIMEIAjuste As DataSet = Ws.GetVerificacionIMEI_Articulo_AjusteInventarioPreliminar(Lbl_CodArticulo.Text, Txt_IMEI.Text)
                If TablaIMEIAjuste.Tables.Count > 0 Then
                    If TablaIMEIAjuste.Tables(0).Rows.Count > 0 Then
                        If Trim(TablaIMEIAjuste.Tables(0).Rows(0)("NumDoc")) <> Trim(Frm_AjusteInventario.Txt_NumDocumento.Text) Then
                            MensajeLocal("El IMEI ya está ingresado en el Ajuste de Inventario preliminar: " & TablaIMEIAjuste.Tables(0).Rows(0)("NumDoc"), Globales.TipoMensaje.Advertencia)
                            Exit Sub
                        End If
                    End If
                End If

            End If

            ' Serial or IMEI is stored even for a disabled box, as that box's current text.
            Fila = DatosSerial.NewRow
            Fila("NumDoc") = Frm_AjusteInventario.Txt_NumDocumento.Text
            ' Placeholder; the real NroLinea is given by the renumbering on save.
            Fila("NroLinea") = 0
            Fila("NroLineaDoc") = NroLineaDoc
            ' Next position in the local list, for example 3 after two rows; Btn_Eliminar_Click
            ' renumbers so these values stay consecutive.
            Fila("NroLineaSerial") = DatosSerial.Rows.Count + 1
            Fila("CodArticulo") = Lbl_CodArticulo.Text
            Fila("Serial") = Txt_Serial.Text
            Fila("IMEI") = Txt_IMEI.Text
            DatosSerial.Rows.Add(Fila)

            ' The quantity always equals the number of entered rows.
            Txt_Cantidad.Text = FormatNumber(DatosSerial.Rows.Count, 0)

            'Limpiamos los datos
            LimpiarControles()

        Catch ex As Exception
            MsgBox(ex.Message)
            LimpiarControles()
        End Try


    End Sub

    ''' <summary>
    ''' Empties both boxes and focuses the one the item uses, ready for the next scan.
    ''' </summary>
    Private Sub LimpiarControles()
        Txt_Serial.Text = ""
        Txt_IMEI.Text = ""
        If Art_Serilizado Then
            Txt_Serial.Focus()
        Else
            Txt_IMEI.Focus()
        End If

    End Sub

    Private Function ComprobarSerialAgregado(ByVal Serial As String) As Boolean

        ' Doubling single quotes keeps a serial such as A'B a literal inside the DataTable filter
        ' expression.
        Return DatosSerial.Select(String.Format("Serial = '{0}'", Replace(Serial, "'", "''"))).Length > 0

    End Function

    Private Function ComprobarSerialAgregadoDocumento(ByVal Serial As String, CodArticulo As String) As Boolean

        Return Frm_AjusteInventario.DatosAjuste.Tables("SERIAL").Select(String.Format("Serial = '{0}' and (CodArticulo <>'{1}' or NroLineaDoc <> {2})", Replace(Serial, "'", "''"), Replace(CodArticulo, "'", "''"), NroLineaDoc)).Length > 0

    End Function

    Private Function ComprobarIMEIAgregado(ByVal IMEI As String) As Boolean

        ' Same quote escaping as the serial check, applied to the IMEI column of the local list.
        Return DatosSerial.Select(String.Format("IMEI = '{0}'", Replace(IMEI, "'", "''"))).Length > 0

    End Function

    Private Function ComprobarIMEIAgregadoDocumento(ByVal IMEI As String, CodArticulo As String) As Boolean

        ' Same rule as ComprobarSerialAgregadoDocumento, applied to the IMEI column.
        Return Frm_AjusteInventario.DatosAjuste.Tables("SERIAL").Select(String.Format("IMEI = '{0}' and (CodArticulo <>'{1}' or NroLineaDoc <> {2})", Replace(IMEI, "'", "''"), Replace(CodArticulo, "'", "''"), NroLineaDoc)).Length > 0

    End Function

    Private Sub Btn_Eliminar_Click(sender As Object, e As EventArgs) Handles Btn_Eliminar.Click

        Try

            If Grd_Seriales.Rows.Count > 0 Then

                Dim LineaSeleccionada As DataGridViewRow

                Try
                    ' Uses the first row when the grid has no current row.
                    LineaSeleccionada = If(Grd_Seriales.CurrentRow, Grd_Seriales.Rows(0))
                Catch ex As Exception
                    LineaSeleccionada = Grd_Seriales.Rows(0)
                End Try

                ' Finds the DataRow through the hidden NroLineaSerial cell; First() throws if
                ' nothing matches, which the outer Catch reports.
                Dim Fila As DataRow = DatosSerial.Select(String.Format("NroLineaSerial='{0}'", LineaSeleccionada.Cells("NroLineaSerial").Value)).First()
                DatosSerial.Rows.Remove(Fila)

                DatosSerial.GetChanges()

                ' Renumbers the remaining rows, so removing 2 from 1, 2, 3 leaves 1, 2, and the
                ' next add again gets Count + 1.
                Dim Contador As Integer = 0
                For Each Row As DataRow In DatosSerial.Rows
                    Contador += 1
                    Row("NroLineaSerial") = Contador
                Next

                DatosSerial.GetChanges()

                Txt_Cantidad.Text = FormatNumber(DatosSerial.Rows.Count, 0)

            Else
                MensajeLocal("No se encuentra ningun serial para eliminar", Globales.TipoMensaje.Advertencia)
            End If

            ' Commits the local table's pending changes on both branches.
            DatosSerial.AcceptChanges()

            If Art_Serilizado Then
                Txt_Serial.Focus()
            Else
                Txt_IMEI.Focus()
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try



    End Sub

    ''' <summary>
    ''' Hides the banner once the interval set by MensajeLocal has passed; stopping makes it fire
    ''' only once.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    ''' <summary>
    ''' Shows a red banner for 10 seconds for warnings or a green one for 5 seconds for success; any
    ''' other type leaves the banner unchanged.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia '/// error
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Drawing.Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Drawing.Color.White
                Timer1.Enabled = True
                Timer1.Interval = 10000
                Timer1.Start()
            Case Globales.TipoMensaje.Exito '/// bien
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Drawing.Color.Green
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Drawing.Color.White
                Timer1.Enabled = True
                Timer1.Interval = 5000
                Timer1.Start()
        End Select
    End Sub

End Class
