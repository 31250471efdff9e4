''' <summary>
''' Collects serial numbers and/or IMEIs for one article line of a supplier invoice, keeping them in
''' DatosSerial and showing them in Grd_Seriales. Each entry is checked against the local list,
''' against other articles in the parent invoice's SERIAL table and against two web service lookups
''' before a row is added and the count refreshed. On save, this article and line's rows in the
''' parent's SERIAL table are replaced and NroLinea is renumbered. In edit mode the invoice line's
''' quantities are then updated; otherwise a cost dialog runs and the parent adds the article first.
''' The caller sets NroLineaDoc, the flags, DatosSerial and the labels before showing the form, and
''' reads ContinuaAgregarSeriales on the parent afterwards.
''' </summary>
Public Class Frm_FacturaDeProveedorSerial
    ''' <summary>
    ''' Invoice line the serials belong to; it filters both the SERIAL rows (NroLineaDoc) and the
    ''' LINE row (NroLinea), so it must match the parent's line number.
    ''' </summary>
    Public NroLineaDoc As Integer = -1
    ''' <summary>
    ''' Together with Art_IMEI, decides which entry boxes are enabled and which group of checks
    ''' Btn_Agregar_Click runs.
    ''' </summary>
    Public Art_Serilizado As Boolean = False
    Public Art_IMEI As Boolean = False
    Public ModoEdicion As Boolean = False
    ''' <summary>
    ''' Working list bound to the grid; it must already have the columns NumDoc, NroLinea,
    ''' NroLineaDoc, NroLineaSerial, CodArticulo, Serial and IMEI, because they are addressed by
    ''' name.
    ''' </summary>
    Public DatosSerial As New DataTable
    ''' <summary>
    ''' Btn_Guardar_Click clears this before showing Frm_Monto and stops unless it reads True once
    ''' the dialog closes; nothing in this class sets it to True.
    ''' </summary>
    Public Shared ContinuarAgregarArticulo As Boolean = False

    Private Sub Frm_FacturaDeProveedorSerial_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FormatearGrid(Grd_Seriales)

        Txt_Serial.Enabled = Art_Serilizado
        Txt_IMEI.Enabled = Art_IMEI

        DarFormato()

        If Art_Serilizado Then
            Txt_Serial.Focus()
        Else
            Txt_IMEI.Focus()
        End If

        ' When DatosSerial arrives already filled, as in edit mode, the count starts at its size,
        ' e.g. 3 rows show "3".
        Txt_Cantidad.Text = FormatNumber(Grd_Seriales.RowCount, 0)
    End Sub

    Private Sub Frm_FacturaDeProveedorSerial_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click
        Try
            If ModoEdicion Then
                Dim Dt() As DataRow
                ' Filtering on both article and line keeps the serials of other lines of the same
                ' article untouched.
                Dt = Frm_FacturaDeProveedor.DatosFactProveedor.Tables("SERIAL").Select((String.Format("CodArticulo = '{0}' And NroLineaDoc = {1}", Lbl_CodArticulo.Text, NroLineaDoc)))
                If Dt.Length > 0 Then
                    For Each OneRow As DataRow In Dt
                        ' Rows are removed through the selected array, not while iterating the
                        ' table's Rows collection.
                        Frm_FacturaDeProveedor.DatosFactProveedor.Tables("SERIAL").Rows.Remove(OneRow)
                    Next
                End If
                Frm_FacturaDeProveedor.DatosFactProveedor.AcceptChanges()

                'Agregar los seriales mostrados a todos los lotes del artículo en el documento
                For Each Dr As DataRow In DatosSerial.Rows
                    ' ImportRow copies each row with its values; these rows still carry NroLinea 0
                    ' until the loop below renumbers them.
                    Frm_FacturaDeProveedor.DatosFactProveedor.Tables("SERIAL").ImportRow(Dr)
                Next
                Frm_FacturaDeProveedor.DatosFactProveedor.AcceptChanges()


                ' Renumbers NroLinea over the whole SERIAL table in row order, e.g. a table of 5
                ' rows across two articles gets 1 to 5.
                Dim NroLinea As Integer = 0
                For Each Dr As DataRow In Frm_FacturaDeProveedor.DatosFactProveedor.Tables("SERIAL").Rows
                    NroLinea += 1
                    Dr("NroLinea") = NroLinea
                Next
                Frm_FacturaDeProveedor.DatosFactProveedor.AcceptChanges()

                'Actualizar Cantidad en Linea
                Dim DrLinea As DataRow
                ' First throws when no LINE row matches; the Catch then shows the message, but the
                ' serials have already been replaced.
                DrLinea = Frm_FacturaDeProveedor.DatosFactProveedor.Tables("LINE").Select((String.Format("CodArticulo = '{0}' And NroLinea = {1}", Lbl_CodArticulo.Text, NroLineaDoc))).First
                ' Both the serial count and the line quantity are set to the number of serials
                ' entered.
                DrLinea("CantSeriales") = CDec(Txt_Cantidad.Text)
                DrLinea("Cantidad") = CDec(Txt_Cantidad.Text)
                ' Quantity converted by the unit factor, e.g. 4 serials with FactorUM 12 give 48.
                DrLinea("CantidadXUndMed") = DrLinea("Cantidad") * CDec(DrLinea("FactorUM"))
                Frm_FacturaDeProveedor.TotalizarLineas()

            Else
                ' Cleared so that a closed or cancelled cost dialog leaves it False.
                ContinuarAgregarArticulo = False
                Dim f As New Frm_Monto()
                f.Caso = "COSTO_FACTURA_PROVEEDOR"

                f.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
                f.TopMost = True
                f.Text = If(Frm_FacturaDeProveedor.Cmb_Moneda.Text = "USD", "Ingrese Costo USD", "Ingrese Costo Bs")
                f.txt_filtro.MaxLength = 15
                f.Lbl_nombre.Text = "Costo Unid."
                f.Lbl_Codigo.Text = Lbl_CodArticulo.Text
                f.Lbl_Descripcion.Text = Lbl_NomArticulo.Text
                'Se monto el indicador de enter pues la saca de pantalla en el caso de venta y crea un error el enter
                f.PermiteDecimal = True
                ' Prefills the parent's current cost with two decimals; CDec throws if Txt_Costo
                ' is not numeric.
                f.txt_filtro.Text = FormatNumber(CDec(Frm_FacturaDeProveedor.Txt_Costo.Text), 2)
                f.Fila = -1
                f.BringToFront()
                f.txt_filtro.SelectAll()
                f.txt_filtro.Focus()
                f.ShowDialog()
                ' Without a confirmed cost the form stays open and nothing is written.
                If Not ContinuarAgregarArticulo Then Exit Sub
                'Artículo valido => Agregar Artículo
                Frm_FacturaDeProveedor.Txt_Cantidad.Text = CStr(CDec(Txt_Cantidad.Text))

                Dim Mensaje As String
                Mensaje = Frm_FacturaDeProveedor.ValidarArticuloAgregar

                ' Only "0" lets the flow continue; any other value stops before any serial is
                ' written.
                If Mensaje <> "0" Then
                    Exit Sub
                End If

                Dim Respuesta As String = ""
                Respuesta = Frm_FacturaDeProveedor.AgregarArticulo

                ' After the article is added, the same replace, import and renumber steps as edit
                ' mode run, but the LINE row is not updated here.
                If Respuesta = "0" Then
                    'Limpia las seriales anteriores
                    Dim Dt() As DataRow
                    Dt = Frm_FacturaDeProveedor.DatosFactProveedor.Tables("SERIAL").Select((String.Format("CodArticulo = '{0}' And NroLineaDoc = {1}", Lbl_CodArticulo.Text, NroLineaDoc)))
                    If Dt.Length > 0 Then
                        For Each OneRow As DataRow In Dt
                            Frm_FacturaDeProveedor.DatosFactProveedor.Tables("SERIAL").Rows.Remove(OneRow)
                        Next
                    End If
                    Frm_FacturaDeProveedor.DatosFactProveedor.AcceptChanges()

                    'Agregar los seriales mostrados a todos los lotes del artículo en el documento
                    For Each Dr As DataRow In DatosSerial.Rows
                        Frm_FacturaDeProveedor.DatosFactProveedor.Tables("SERIAL").ImportRow(Dr)
                    Next

                    Dim NroLinea As Integer = 0
                    For Each Dr As DataRow In Frm_FacturaDeProveedor.DatosFactProveedor.Tables("SERIAL").Rows
                        NroLinea += 1
                        Dr("NroLinea") = NroLinea
                    Next
                    Frm_FacturaDeProveedor.DatosFactProveedor.AcceptChanges()
                Else
                    ' The failure text is shown in the banner and also in a message box.
                    MensajeLocal(Respuesta, Globales.TipoMensaje.Advertencia)
                    MsgBox(Respuesta)
                    Exit Sub
                End If
            End If
            ' Tells the parent the serials were confirmed; Btn_Cancelar_Click sets it False
            ' instead.
            Frm_FacturaDeProveedor.ContinuaAgregarSeriales = True
            Me.Close()
            Me.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        Frm_FacturaDeProveedor.ContinuaAgregarSeriales = False

        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub DarFormato()
        ' All columns are hidden first, then only Serial and IMEI shown; this throws if either
        ' column is missing from DatosSerial.
        Grd_Seriales.DataSource = DatosSerial

        For I As Integer = 0 To Grd_Seriales.ColumnCount - 1
            Grd_Seriales.Columns(I).Visible = False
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

    Private Sub TxtSerial_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Serial.KeyDown
        ' Enter in the serial box moves on to the IMEI box when an IMEI is also required,
        ' otherwise it adds the entry.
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
            Btn_Agregar.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Checks run in order: empty, already in this list, used by another article in the document,
    ''' available in stock per the service, and present in another preliminary invoice; any
    ''' rejection exits without adding. If both flags are set, serial checks run before IMEI checks;
    ''' if neither is set, no check runs.
    ''' </summary>
    Private Sub Btn_Agregar_Click(sender As Object, e As EventArgs) Handles Btn_Agregar.Click
        Try
            If Art_Serilizado Then
                If Len(Trim(Txt_Serial.Text)) = 0 Then
                    LimpiarControlesFacturaDeProveedor()
                    MensajeLocal("Debe introducir un Serial", Globales.TipoMensaje.Advertencia)
                    Exit Sub
                End If

                If ComprobarSerialAgregado(Txt_Serial.Text) Then
                    LimpiarControlesFacturaDeProveedor()
                    MensajeLocal("El serial ya está agregado", Globales.TipoMensaje.Advertencia)
                    Exit Sub
                End If

                ' Only rows of other articles count, so the same serial on another line of this
                ' article passes here.
                If ComprobarSerialAgregadoDocumento(Txt_Serial.Text, Lbl_CodArticulo.Text) Then
                    LimpiarControlesFacturaDeProveedor()
                    MensajeLocal("El serial ya le pertenece a un Artículo en el documento", Globales.TipoMensaje.Advertencia)
                    Exit Sub
                End If

                Dim DtsResultadoSerialDisponible As New DataSet
                DtsResultadoSerialDisponible.Reset()
                DtsResultadoSerialDisponible = Ws.GetDisponiblidaSerial_Articulo(Lbl_CodArticulo.Text, Txt_Serial.Text)
                If DtsResultadoSerialDisponible.Tables.Count > 0 Then
                    If DtsResultadoSerialDisponible.Tables(0).Rows.Count > 0 Then
                        Dim Dr() As DataRow
                        ' Only rows with Disponible True block the entry; rows found with
                        ' Disponible False are ignored.
                        Dr = DtsResultadoSerialDisponible.Tables(0).Select(String.Format("Disponible ={0}", True))
                        If Dr.Length > 0 Then
                            ' The message names the first available match; unlike the local
                            ' checks, the input is not cleared.
                            MensajeLocal(String.Format("El Serial ya le pertenece al Artículo:{0}, en el Almacen:{1} en la base de datos", Dr.First.Item("CodArticulo"), Dr.First.Item("Almacen")), Globales.TipoMensaje.Advertencia)
                            Exit Sub
                        End If
                    End If
                End If

                Dim DtsResultadoSerial As DataSet = Ws.GetVerificacionSerial_Articulo_FacturaProveedorPreliminar(Lbl_CodArticulo.Text, Txt_Serial.Text)
                If DtsResultadoSerial.Tables.Count > 0 Then
                    If DtsResultadoSerial.Tables(0).Rows.Count > 0 Then
                        ' Blocks only when the preliminary document differs from this one, so a
                        ' serial already stored on this same document number passes.
                        If Trim(DtsResultadoSerial.Tables(0).Rows(0).Item("NumDoc")) <> Trim(Frm_FacturaDeProveedor.Txt_NumDocumento.Text) Then
                            MensajeLocal("El serial ya está ingresado en la FacturaDeProveedor de mercancía preliminar: " & DtsResultadoSerial.Tables(0).Rows(0).Item("NumDoc"), Globales.TipoMensaje.Advertencia)
                            Exit Sub
                        End If
                    End If
                End If
            End If

            If Art_IMEI Then
                If Len(Trim(Txt_IMEI.Text)) = 0 Then
                    LimpiarControlesFacturaDeProveedor()
                    MensajeLocal("Debe introducir un IMEI", Globales.TipoMensaje.Advertencia)
                    Exit Sub
                End If

                If ComprobarIMEIAgregado(Txt_IMEI.Text) Then
                    LimpiarControlesFacturaDeProveedor()
                    MensajeLocal("El IMEI ya está agregado", Globales.TipoMensaje.Advertencia)
                    Exit Sub
                End If

                If ComprobarIMEIAgregadoDocumento(Txt_IMEI.Text, Lbl_CodArticulo.Text) Then
                    LimpiarControlesFacturaDeProveedor()
                    MensajeLocal("El IMEI ya le pertenece a un artículo en el documento", Globales.TipoMensaje.Advertencia)
                    Exit Sub
                End If


                Dim DtsResultadoIMEIDisponible As New DataSet
                DtsResultadoIMEIDisponible.Reset()
                DtsResultadoIMEIDisponible = Ws.GetDisponiblidaIMEI_Articulo(Lbl_CodArticulo.Text, Txt_IMEI.Text)
                If DtsResultadoIMEIDisponible.Tables.Count > 0 Then
                    If DtsResultadoIMEIDisponible.Tables(0).Rows.Count > 0 Then
                        Dim Dr() As DataRow
                        Dr = DtsResultadoIMEIDisponible.Tables(0).Select(String.Format("Disponible ={0}", True))
                        If Dr.Length > 0 Then
                            MensajeLocal(String.Format("El IMEI ya le pertenece al Artículo:{0}, en el Almacen:{1} en la base de datos", Dr.First.Item("CodArticulo"), Dr.First.Item("Almacen")), Globales.TipoMensaje.Advertencia)
                            Exit Sub
                        End If
                    End If
                End If

                Dim DtsResultadoIMEI As DataSet = Ws.GetVerificacionIMEI_Articulo_FacturaProveedorPreliminar(Lbl_CodArticulo.Text, Txt_IMEI.Text)
                If DtsResultadoIMEI.Tables.Count > 0 Then
                    If DtsResultadoIMEI.Tables(0).Rows.Count > 0 Then
                        If Trim(DtsResultadoIMEI.Tables(0).Rows(0).Item("NumDoc")) <> Trim(Frm_FacturaDeProveedor.Txt_NumDocumento.Text) Then
                            MensajeLocal("El IMEI ya está ingresado en la FacturaDeProveedor de mercancía preliminar: " & DtsResultadoIMEI.Tables(0).Rows(0).Item("NumDoc"), Globales.TipoMensaje.Advertencia)
                            Exit Sub
                        End If
                    End If
                End If
            End If

            Dim Dw As DataRow
            Dw = DatosSerial.NewRow
            Dw("NumDoc") = Frm_FacturaDeProveedor.Txt_NumDocumento.Text
            ' Placeholder; the real NroLinea is assigned when the serials are saved into the
            ' SERIAL table.
            Dw("NroLinea") = 0
            Dw("NroLineaDoc") = NroLineaDoc
            ' Next sequence number, e.g. the third entry gets 3; Btn_Eliminar_Click renumbers
            ' after deletions so this stays unique.
            Dw("NroLineaSerial") = DatosSerial.Rows.Count + 1
            Dw("CodArticulo") = Lbl_CodArticulo.Text
            Dw("Serial") = Txt_Serial.Text
            Dw("IMEI") = Txt_IMEI.Text
            DatosSerial.Rows.Add(Dw)
            Txt_Cantidad.Text = FormatNumber(DatosSerial.Rows.Count, 0)
            LimpiarControlesFacturaDeProveedor()
        Catch ex As Exception
            MsgBox(ex.Message)
            ' On any exception the inputs are cleared and focus returned, so the next scan starts
            ' fresh.
            LimpiarControlesFacturaDeProveedor()
        End Try
    End Sub

    ''' <summary>
    ''' Clears both boxes and focuses the first box the article needs, ready for the next scan.
    ''' </summary>
    Private Sub LimpiarControlesFacturaDeProveedor()
        Txt_Serial.Text = ""
        Txt_IMEI.Text = ""
        If Art_Serilizado Then
            Txt_Serial.Focus()
        Else
            Txt_IMEI.Focus()
        End If
    End Sub

    Private Function ComprobarSerialAgregado(ByVal Serial As String) As Boolean
        Dim Dr() As DataRow
        ' Single quotes are doubled for the Select filter expression, e.g. A'1 becomes 'A''1'.
        Dr = DatosSerial.Select(String.Format("Serial = '{0}'", Replace(Serial, "'", "''")))
        Return Dr.Length > 0
    End Function

    Private Function ComprobarSerialAgregadoDocumento(ByVal Serial As String, ByVal CodArticulo As String) As Boolean
        Dim Dr() As DataRow
        ' Excludes the current article so only conflicts with other articles in the document are
        ' reported.
        Dr = Frm_FacturaDeProveedor.DatosFactProveedor.Tables("SERIAL").Select(String.Format("Serial = '{0}' and CodArticulo <>'{1}'", Replace(Serial, "'", "''"), Replace(CodArticulo, "'", "''")))
        Return Dr.Length > 0
    End Function

    Private Function ComprobarIMEIAgregado(ByVal IMEI As String) As Boolean
        Dim Dr() As DataRow
        Dr = DatosSerial.Select(String.Format("IMEI = '{0}'", Replace(IMEI, "'", "''")))
        Return Dr.Length > 0
    End Function

    Private Function ComprobarIMEIAgregadoDocumento(ByVal IMEI As String, ByVal CodArticulo As String) As Boolean
        Dim Dr() As DataRow
        Dr = Frm_FacturaDeProveedor.DatosFactProveedor.Tables("SERIAL").Select(String.Format("IMEI = '{0}' and CodArticulo <>'{1}'", Replace(IMEI, "'", "''"), Replace(CodArticulo, "'", "''")))
        Return Dr.Length > 0
    End Function


    Private Sub Btn_Eliminar_Click(sender As Object, e As EventArgs) Handles Btn_Eliminar.Click
        Try
            If Grd_Seriales.Rows.Count > 0 Then
                Dim CurrentRow As DataGridViewRow
                Try
                    ' Falls back to the first row if reading the current row throws.
                    CurrentRow = Grd_Seriales.CurrentRow
                Catch ex As Exception
                    CurrentRow = Grd_Seriales.Rows(0)
                End Try
                Dim Dr As DataRow
                ' First throws when no row matches the grid's NroLineaSerial; the outer Catch
                ' reports it.
                Dr = DatosSerial.Select(String.Format("NroLineaSerial='{0}'", CurrentRow.Cells("NroLineaSerial").Value)).First
                DatosSerial.Rows.Remove(Dr)
                DatosSerial.GetChanges()

                Dim NumeroLinea As Integer = 0
                ' Renumbers NroLineaSerial 1 to n, e.g. removing entry 2 of 1, 2, 3 leaves 1, 2,
                ' so the next Add gets a fresh number.
                For Each Drs As DataRow In DatosSerial.Rows
                    NumeroLinea += 1
                    Drs("NroLineaSerial") = NumeroLinea
                Next
                DatosSerial.GetChanges()

                Txt_Cantidad.Text = FormatNumber(DatosSerial.Rows.Count, 0)

            Else
                MensajeLocal("No se encuentra ningun serial para eliminar", Globales.TipoMensaje.Advertencia)
            End If

            ' Commits the removal and renumbering so the table holds no pending changes.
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
    ''' Hides the banner once the interval passes and stops the timer, so it fires only once per
    ''' message.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    ''' <summary>
    ''' Shows a red banner for 10 seconds for Advertencia or a green one for 5 seconds for Exito;
    ''' any other Tipo changes nothing.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia 'Error
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                ' Each call restarts the timer, so a new message gets its full display time.
                Timer1.Enabled = True
                Timer1.Interval = 10000
                Timer1.Start()
            Case Globales.TipoMensaje.Exito 'Registro Guardado
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 5000
                Timer1.Start()
        End Select
    End Sub

End Class
