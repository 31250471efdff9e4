''' <summary>
''' Collects serial numbers and/or IMEIs for one article line of the goods-entry form and writes
''' them into that form's shared dataset. The caller sets the public fields (document line, which
''' identifiers the article uses, edit mode, the DatosSerial table) before showing the form. Load
''' binds DatosSerial to the grid. Each Agregar click checks the typed values against this list, the
''' entry document's SERIAL table and two web-service lookups before it appends a row. Guardar
''' either replaces the line's serials and recomputes its LINE totals (edit mode), or asks for a
''' unit cost through Frm_Monto, adds the article through Frm_EntradaDeMercancia and then copies the
''' serials in, while ContinuaAgregarSeriales on the entry form records whether the dialog saved or
''' cancelled.
''' </summary>
Public Class Frm_EntradaSerial

    ''' <summary>
    ''' Document line the serials belong to; it is matched against NroLineaDoc in SERIAL and
    ''' NroLinea in LINE, and stamped on every new serial row.
    ''' </summary>
    Public NroLineaDoc As Integer = -1
    ''' <summary>
    ''' When True, the serial box is enabled, a non-blank, unrepeated serial is required on each
    ''' add, and that box gets focus after each action.
    ''' </summary>
    Public Art_Serilizado As Boolean = False
    ''' <summary>
    ''' When True, an IMEI is required on each add; if the article also uses serials, Enter in the
    ''' serial box moves to the IMEI box so both are captured before the row is added.
    ''' </summary>
    Public Art_IMEI As Boolean = False
    Public ModoEdicion As Boolean = False
    ''' <summary>
    ''' Grid source and working list of this dialog; DarFormato and Agregar look up columns Serial,
    ''' IMEI, NumDoc, NroLinea, NroLineaDoc, NroLineaSerial and CodArticulo by name, so the caller
    ''' is expected to assign a table with that schema before the form loads.
    ''' </summary>
    Public DatosSerial As DataTable = New DataTable()
    ''' <summary>
    ''' Reset to False before the cost dialog opens; Guardar goes on only if it is True once that
    ''' dialog closes, so something must set it through the class name while the dialog is open.
    ''' </summary>
    Public Shared ContinuarAgregarArticulo As Boolean = False

    Private Sub Frm_EntradaSerial_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Globales.FormatearGrid(Grd_Seriales)

        Txt_Serial.Enabled = Art_Serilizado
        Txt_IMEI.Enabled = Art_IMEI

        DarFormato()

        If Art_Serilizado Then
            Txt_Serial.Focus()
        Else
            Txt_IMEI.Focus()
        End If

        ' Counted after DarFormato binds the grid, so a table passed in with existing serials, as
        ' in edit mode, shows its quantity at once.
        Txt_Cantidad.Text = FormatNumber(Grd_Seriales.RowCount, 0)
    End Sub

    Private Sub Frm_EntradaSerial_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    Private Sub Btn_Guardar_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Guardar.Click
        Try
            If ModoEdicion Then
                ' Edit mode: all SERIAL rows for this article and line are removed outright (not
                ' marked deleted) and replaced by the rows collected here.
                Dim RegistroEncontrado As DataRow() = Frm_EntradaDeMercancia.ds_Entrada.Tables("SERIAL").Select(String.Format("CodArticulo = '{0}' And NroLineaDoc = {1}", Lbl_CodArticulo.Text, NroLineaDoc))

                If RegistroEncontrado.Length > 0 Then
                    For Each RowEliminar As DataRow In RegistroEncontrado
                        Frm_EntradaDeMercancia.ds_Entrada.Tables("SERIAL").Rows.Remove(RowEliminar)
                    Next
                End If
                Frm_EntradaDeMercancia.ds_Entrada.AcceptChanges()

                ' ImportRow copies each row into SERIAL; the dialog's own rows stay in
                ' DatosSerial.
                For Each RowAgregar As DataRow In DatosSerial.Rows
                    Frm_EntradaDeMercancia.ds_Entrada.Tables("SERIAL").ImportRow(RowAgregar)
                Next
                Frm_EntradaDeMercancia.ds_Entrada.AcceptChanges()

                Dim Contador As Integer = 0
                For Each row In Frm_EntradaDeMercancia.ds_Entrada.Tables("SERIAL").Rows
                    Contador = Contador + 1
                    row("NroLinea") = Contador
                Next
                Frm_EntradaDeMercancia.ds_Entrada.AcceptChanges()

                ' First throws if no LINE row matches; the Catch shows the message and the dialog
                ' stays open, with the SERIAL changes above already in place.
                Dim RowsLine As DataRow = Frm_EntradaDeMercancia.ds_Entrada.Tables("LINE").Select(String.Format("CodArticulo = '{0}' And NroLinea = {1}", Lbl_CodArticulo.Text, NroLineaDoc)).First()
                ' The serial count becomes the line quantity; e.g. 3 serials with FactorUM 12 give
                ' CantidadXUndMed 36, and each total is unit cost times 3.
                RowsLine("CantSeriales") = CDec(Txt_Cantidad.Text)
                RowsLine("Cantidad") = CDec(Txt_Cantidad.Text)
                RowsLine("CantidadXUndMed") = RowsLine("Cantidad") * CDec(RowsLine("FactorUM"))
                RowsLine("TotalBs") = RowsLine("CostoUnitarioTotalBs") * RowsLine("Cantidad")
                RowsLine("TotalOM") = RowsLine("CostoUnitarioTotalOM") * RowsLine("Cantidad")
                Frm_EntradaDeMercancia.TotalizarLineas()
            Else
                '--------COSTO NORMAL--------------------------
                'Pido el Costo de Entrada
                ContinuarAgregarArticulo = False
                Dim Frm As New Frm_Monto()
                Frm.Caso = "COSTO_ENTRADA_MERCANCIA"
                Frm.StartPosition = FormStartPosition.CenterScreen
                Frm.TopMost = True
                '-----------COSTO USD
                'Si la moneda es USD el costo entra en USD, sino lo pide en BS
                Frm.Text = If(Frm_EntradaDeMercancia.Cmb_Moneda.Text = "USD", "Ingrese Costo USD", "Ingrese Costo Bs") ' Muestra el mensaje que corresponda en el formulario
                Frm.txt_filtro.MaxLength = 15
                Frm.Lbl_nombre.Text = "Costo Unid."
                Frm.Lbl_Codigo.Text = Lbl_CodArticulo.Text 'AQUI LE PASO EL CODIGO DEL ARTICULO
                Frm.Lbl_Descripcion.Text = Lbl_NomArticulo.Text
                Frm.PermiteDecimal = True
                ' Prefilled from the entry form's cost box with two decimals; a non-numeric value
                ' there makes CDec throw, which reaches the outer Catch.
                Frm.txt_filtro.Text = FormatNumber(CDec(Frm_EntradaDeMercancia.Txt_Costo.Text), 2)
                Frm.Fila = -1
                Frm.BringToFront()
                Frm.txt_filtro.SelectAll()
                Frm.txt_filtro.Focus()
                ' ShowDialog blocks until the cost dialog closes, so the flag below is read only
                ' after the user finishes there.
                Frm.ShowDialog()

                If Not ContinuarAgregarArticulo Then
                    Exit Sub
                End If
                '--------------------------------------------------
                Frm_EntradaDeMercancia.Txt_Cantidad.Text = CDec(Txt_Cantidad.Text)

                ' Both calls signal success with the string "0"; a failed validation exits
                ' silently here, while any other result from AgregarArticulo is shown as a warning
                ' and in a message box.
                If Frm_EntradaDeMercancia.ValidarArticuloAgregar() = "0" Then
                    Dim Resultado As String = ""
                    Resultado = Frm_EntradaDeMercancia.AgregarArticulo()
                    If Resultado = "0" Then
                        '------------------------------------------------------
                        '----------- SERIALES 
                        Dim RegistroEncontrado As DataRow() = Frm_EntradaDeMercancia.ds_Entrada.Tables("SERIAL").Select(String.Format("CodArticulo = '{0}' And NroLineaDoc = {1}", Lbl_CodArticulo.Text, NroLineaDoc))

                        If RegistroEncontrado.Length > 0 Then
                            For Each RowEliminar As DataRow In RegistroEncontrado
                                Frm_EntradaDeMercancia.ds_Entrada.Tables("SERIAL").Rows.Remove(RowEliminar)
                            Next
                        End If
                        Frm_EntradaDeMercancia.ds_Entrada.AcceptChanges()

                        For Each RowAgregar As DataRow In DatosSerial.Rows
                            Frm_EntradaDeMercancia.ds_Entrada.Tables("SERIAL").ImportRow(RowAgregar)
                        Next

                        Dim Contador As Integer = 0
                        For Each row In Frm_EntradaDeMercancia.ds_Entrada.Tables("SERIAL").Rows
                            Contador = Contador + 1
                            row("NroLinea") = Contador
                        Next
                        Frm_EntradaDeMercancia.ds_Entrada.AcceptChanges()
                        '-----------FIN SERIALES
                    Else
                        MensajeLocal(Resultado, Globales.TipoMensaje.Advertencia)
                        MsgBox(Resultado)
                        Exit Sub
                    End If
                Else
                    Exit Sub
                End If
            End If

            ' Reached only after a successful save in either mode; the entry form reads this flag
            ' to know the serials were accepted.
            Frm_EntradaDeMercancia.ContinuaAgregarSeriales = True

            Me.Close()
            Me.Dispose()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Btn_Cancelar_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Cancelar.Click
        ' Tells the entry form the serial capture was abandoned; DatosSerial changes are not
        ' copied anywhere.
        Frm_EntradaDeMercancia.ContinuaAgregarSeriales = False
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub DarFormato()

        '-----------------Cabecera
        Grd_Seriales.DataSource = DatosSerial
        ' Every column is hidden first, then only Serial and IMEI are shown, so key columns such
        ' as NroLineaSerial stay bound but invisible.
        For Col = 0 To Grd_Seriales.ColumnCount - 1
            Grd_Seriales.Columns(Col).Visible = False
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

    Private Sub TxtSerial_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Txt_Serial.KeyDown
        ' Enter is swallowed so the box does not beep, then either moves to the IMEI box or
        ' triggers the add.
        If e.KeyCode = Keys.Enter Then
            'Evita el ingreso de la tecla enter (sonido)
            e.Handled = True

            'Agregar seriales y limpiar control para agregar otro
            If Art_IMEI Then
                Txt_IMEI.Focus()
            Else
                Btn_Agregar.PerformClick()
            End If

        End If
    End Sub

    Private Sub Txt_IMEI_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Txt_IMEI.KeyDown
        If e.KeyCode = Keys.Enter Then
            'Evita el ingreso de la tecla enter (sonido)
            e.Handled = True

            Btn_Agregar.PerformClick()
        End If
    End Sub

    Private Sub Btn_Agregar_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Agregar.Click
        Try
            If Art_Serilizado Then
                'Validaciones
                If Len(Trim(Txt_Serial.Text)) = 0 Then
                    LimpiarControlesEntrada()
                    MensajeLocal("Debe introducir un Serial", Globales.TipoMensaje.Advertencia)
                    Exit Sub
                End If
                If ComprobarSerialAgregado(Txt_Serial.Text) = True Then
                    LimpiarControlesEntrada()
                    MensajeLocal("El serial ya está agregado", Globales.TipoMensaje.Advertencia)
                    Exit Sub
                End If

                ' Rejects the serial only if SERIAL already holds it under a different article
                ' code; rows of the same article, including this line's saved ones, are not
                ' counted.
                If ComprobarSerialAgregadoDocumento(Txt_Serial.Text, Lbl_CodArticulo.Text) = True Then
                    LimpiarControlesEntrada()
                    MensajeLocal("El serial ya le pertenece a un Artículo en el documento", Globales.TipoMensaje.Advertencia)
                    Exit Sub
                End If

                Dim DataSet As DataSet = New DataSet()
                DataSet.Reset()
                ' Rejected when the service returns any row with Disponible True; the message
                ' names the article and warehouse of the first such row.
                DataSet = Globales.Ws.GetDisponiblidaSerial_Articulo(Lbl_CodArticulo.Text, Txt_Serial.Text)
                If DataSet.Tables.Count > 0 AndAlso DataSet.Tables(0).Rows.Count > 0 Then
                    ' Formatting True yields the filter "Disponible =True".
                    Dim RowsEncontrado As DataRow() = DataSet.Tables(0).Select(String.Format("Disponible ={0}", True))
                    If RowsEncontrado.Length > 0 Then
                        MensajeLocal(String.Format("El Serial ya le pertenece al Artículo:{0}, en el Almacen:{1} en la base de datos", RowsEncontrado.First()("CodArticulo"), RowsEncontrado.First()("Almacen")), Globales.TipoMensaje.Advertencia)
                        Exit Sub
                    End If
                End If
                ' Only the first returned row is checked; the serial is allowed if its NumDoc
                ' equals the current document number after trimming both.
                Dim DataSet2 As DataSet = Globales.Ws.GetVerificacionSerial_Articulo_EntradaPreliminar(Lbl_CodArticulo.Text, Txt_Serial.Text)
                If DataSet2.Tables.Count > 0 Then
                    If DataSet2.Tables(0).Rows.Count > 0 Then
                        If Trim(DataSet2.Tables(0).Rows(0)("NumDoc")) <> Trim(Frm_EntradaDeMercancia.Txt_NumDocumento.Text) Then
                            MensajeLocal("El serial ya está ingresado en la entrada de mercancía preliminar: " & DataSet2.Tables(0).Rows(0)("NumDoc"), Globales.TipoMensaje.Advertencia)
                            Exit Sub
                        End If
                    End If
                End If
            End If

            If Art_IMEI Then
                ' IMEI checks mirror the serial checks: blank, repeated in this list, used by
                ' another article in the document, available in the database, or in another
                ' preliminary entry.
                If Len(Trim(Txt_IMEI.Text)) = 0 Then
                    LimpiarControlesEntrada()
                    MensajeLocal("Debe introducir un IMEI", Globales.TipoMensaje.Advertencia)
                    Exit Sub
                End If
                If ComprobarIMEIAgregado(Txt_IMEI.Text) = True Then
                    LimpiarControlesEntrada()
                    MensajeLocal("El IMEI ya está agregado", Globales.TipoMensaje.Advertencia)
                    Exit Sub
                End If

                If ComprobarIMEIAgregadoDocumento(Txt_IMEI.Text, Lbl_CodArticulo.Text) Then
                    LimpiarControlesEntrada()
                    MensajeLocal("El IMEI ya le pertenece a un artículo en el documento", Globales.TipoMensaje.Advertencia)
                    Exit Sub
                End If

                Dim DataSet As DataSet = New DataSet()
                DataSet.Reset()
                'VERIFICACION DEL IMEI EN EL ARTICULO 
                DataSet = Globales.Ws.GetDisponiblidaIMEI_Articulo(Lbl_CodArticulo.Text, Txt_IMEI.Text)
                If DataSet.Tables.Count > 0 AndAlso DataSet.Tables(0).Rows.Count > 0 Then
                    Dim RowsEncontrado As DataRow() = DataSet.Tables(0).Select(String.Format("Disponible ={0}", True))
                    If RowsEncontrado.Length > 0 Then
                        MensajeLocal(String.Format("El IMEI ya le pertenece al Artículo:{0}, en el Almacen:{1} en la base de datos", RowsEncontrado.First()("CodArticulo"), RowsEncontrado.First()("Almacen")), Globales.TipoMensaje.Advertencia)
                        Exit Sub
                    End If
                End If

                Dim DataSet2 As DataSet = Globales.Ws.GetVerificacionIMEI_Articulo_EntradaPreliminar(Lbl_CodArticulo.Text, Txt_IMEI.Text)
                If DataSet2.Tables.Count > 0 Then
                    If DataSet2.Tables(0).Rows.Count > 0 Then
                        If Trim(DataSet2.Tables(0).Rows(0)("NumDoc")) <> Trim(Frm_EntradaDeMercancia.Txt_NumDocumento.Text) Then
                            MensajeLocal("El IMEI ya está ingresado en la entrada de mercancía preliminar: " & DataSet2.Tables(0).Rows(0)("NumDoc"), Globales.TipoMensaje.Advertencia)
                            Exit Sub
                        End If
                    End If
                End If
            End If

            'Agrego el Serial
            Dim Dr As DataRow = DatosSerial.NewRow
            ' Both Serial and IMEI are written even when one box is disabled, leaving that value
            ' empty; NroLinea 0 is only a placeholder until Guardar renumbers it.
            Dr("NumDoc") = Frm_EntradaDeMercancia.Txt_NumDocumento.Text
            Dr("NroLinea") = 0
            Dr("NroLineaDoc") = NroLineaDoc
            ' Sequence within this dialog; e.g. with 2 rows already listed the new one gets 3, and
            ' Btn_Eliminar keeps the sequence gapless.
            Dr("NroLineaSerial") = DatosSerial.Rows.Count + 1
            Dr("CodArticulo") = Lbl_CodArticulo.Text
            Dr("Serial") = Txt_Serial.Text
            Dr("IMEI") = Txt_IMEI.Text
            DatosSerial.Rows.Add(Dr)

            Txt_Cantidad.Text = FormatNumber(DatosSerial.Rows.Count, 0)

            LimpiarControlesEntrada()

        Catch ex As Exception
            ' Any failure, including a web-service call, is shown and the inputs cleared, so the
            ' user can retype without a partial row being added.
            MsgBox(ex.Message)
            LimpiarControlesEntrada()
        End Try
    End Sub

    Private Sub LimpiarControlesEntrada()
        Txt_Serial.Text = ""
        Txt_IMEI.Text = ""
        If Art_Serilizado Then
            Txt_Serial.Focus()
        Else
            Txt_IMEI.Focus()
        End If
    End Sub

    Private Function ComprobarSerialAgregado(Serial As String) As Boolean

        ' Exact match against this dialog's list only; the document-wide check is done separately.
        Dim RegistroEncontrado As DataRow() = DatosSerial.Select(String.Format("Serial = '{0}'", Serial))

        Return (RegistroEncontrado.Length > 0)

    End Function

    Private Function ComprobarSerialAgregadoDocumento(Serial As String, CodArticulo As String) As Boolean

        Dim RegistroEncontrado As DataRow() = Frm_EntradaDeMercancia.ds_Entrada.Tables("SERIAL").Select(String.Format("Serial = '{0}' and CodArticulo <>'{1}'", Serial, CodArticulo))

        Return (RegistroEncontrado.Length > 0)

    End Function

    Private Function ComprobarIMEIAgregado(IMEI As String) As Boolean

        Dim RegistroEncontrado As DataRow() = DatosSerial.Select(String.Format("IMEI = '{0}'", IMEI))

        Return (RegistroEncontrado.Length > 0)

    End Function

    Private Function ComprobarIMEIAgregadoDocumento(IMEI As String, CodArticulo As String) As Boolean

        Dim RegistroEncontrado As DataRow() = Frm_EntradaDeMercancia.ds_Entrada.Tables("SERIAL").Select(String.Format("IMEI = '{0}' and CodArticulo <>'{1}'", IMEI, CodArticulo))

        Return (RegistroEncontrado.Length > 0)

    End Function

    Private Sub Btn_Eliminar_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Eliminar.Click
        Try
            If Grd_Seriales.Rows.Count > 0 Then
                Dim FilaEliminada As DataGridViewRow
                'obtengo la fila del datagrid
                Try
                    ' Falls back to the first grid row if reading CurrentRow throws.
                    FilaEliminada = Grd_Seriales.CurrentRow
                Catch ex As Exception
                    FilaEliminada = Grd_Seriales.Rows(0)
                End Try

                ' The row is found through the grid row's NroLineaSerial, then the rest are
                ' renumbered 1..n; e.g. removing 2 from 1,2,3 leaves 1,2.
                Dim RowEliminar As DataRow = DatosSerial.Select(String.Format("NroLineaSerial='{0}'", FilaEliminada.Cells("NroLineaSerial").Value)).First
                DatosSerial.Rows.Remove(RowEliminar)
                DatosSerial.GetChanges()

                Dim Contador As Integer = 0
                For Each row In DatosSerial.Rows
                    Contador = Contador + 1
                    row("NroLineaSerial") = Contador
                Next
                DatosSerial.GetChanges()

                Txt_Cantidad.Text = FormatNumber(DatosSerial.Rows.Count, 0)
            Else
                MensajeLocal("No se encuentra ningun serial para eliminar", Globales.TipoMensaje.Advertencia)
            End If
            ' Commits the removal and renumbering so DatosSerial holds no pending changes when it
            ' is imported on save.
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

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        ' Runs once after the interval set by MensajeLocal and hides the banner.
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        ' Warnings show red for 10 seconds and successes green for 5; any other type leaves the
        ' banner unchanged.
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
End Class
