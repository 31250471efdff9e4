' Manages the final-discount amount box, the currency change, the keyboard shortcuts, the context
' menu and CSV template export and import for the supplier invoice form, all working on the shared
' DatosFactProveedor data set. A typed discount amount is turned into a percentage of the summed
' LINE totals in the selected currency. That percentage is written to every LINE row and then
' TotalizarLineas runs, on both Enter and Leave. Changing the currency reformats the grid and
' recalculates the totals. Function keys press the toolbar buttons through PerformClick. The
' import replaces the LINE, SERIAL, LOTES and UBICACIONES data with rows from a semicolon file
' whose header layout the template export writes.
Imports System.ComponentModel
Imports System.IO
Imports System.Text

Partial Public Class Frm_FacturaDeProveedor
    Inherits System.Windows.Forms.Form


    Private Sub Txt_DescuentoFin_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_DescuentoFin.KeyDown
        ' SoloNum receives every key first, including Enter, before the recalculation below runs.
        SoloNum(sender, e)

        If e.KeyCode = Keys.Enter Then
            e.Handled = True

            Try
                sender.text = RemCurSymbol(sender.text)

                Dim BaseSinImpuesto As Decimal

                ' An empty box is reset to 0 and the method exits before the percentage is
                ' recalculated, so Txt_PorcDescFin and the LINE rows keep their previous values.
                If Trim(sender.text).Length = 0 Then
                    sender.text = 0
                    sender.focus()
                    Exit Sub
                End If

                ' Zero is accepted and means no discount. Only positive amounts below 0.000001 are
                ' refused, and focus goes back to the box.
                If CDec(sender.text) > 0 AndAlso CDec(sender.text) < 0.000001 Then
                    MensajeLocal($"El monto de descuento debe ser mayor o igual a {FormatNumber(0.000001, 6)}", Globales.TipoMensaje.Advertencia)
                    sender.focus()
                    Exit Sub
                End If

                BaseSinImpuesto = 0.0

                ' The base is the sum of the after-line-discount totals over all LINE rows. The
                ' Usd column is used when USD is selected and the local column otherwise.
                If Me.Cmb_Moneda.Text = "USD" Then
                    BaseSinImpuesto = DatosFactProveedor.Tables("LINE").AsEnumerable().Sum(Function(S) S.Field(Of Decimal)("TotalLineaDespDescUsd"))
                Else
                    BaseSinImpuesto = DatosFactProveedor.Tables("LINE").AsEnumerable().Sum(Function(S) S.Field(Of Decimal)("TotalLineaDespDesc"))
                End If


                ' The amount is compared with the base rounded to two decimals, and anything
                ' larger is cut down to it. With lines summing to 200, an entry of 250 becomes
                ' 200.
                If CDec(sender.text) > CDec(BaseSinImpuesto.ToString("N2")) Then
                    sender.text = CDec(BaseSinImpuesto.ToString("N2"))
                End If

                ' With no lines or a zero base the percentage is 0, which also keeps the division
                ' below from dividing by zero.
                If BaseSinImpuesto > 0 Then

                    ' An amount equal to the rounded base is set to exactly 100 percent. Without
                    ' this, a base of 199.996, shown as 200.00, would give 200*100/199.996,
                    ' slightly above 100.
                    If CDec(sender.text) = CDec(BaseSinImpuesto.ToString("N2")) Then
                        PorcDescFin = 100
                    Else
                        ' This divides by the unrounded base, so 25 against a base of 200 gives
                        ' 12.5, which is shown as 12.50.
                        PorcDescFin = (CDec(sender.text) * 100) / BaseSinImpuesto
                    End If

                Else
                    PorcDescFin = 0
                End If

                Me.Txt_PorcDescFin.Text = FormatNumber(PorcDescFin, 2)

                ' Every LINE row gets the same document-level percentage before TotalizarLineas is
                ' called.
                If DatosFactProveedor.Tables("LINE").Rows.Count > 0 Then
                    For Each Row As DataRow In DatosFactProveedor.Tables("LINE").Rows
                        Row("PorcDescuentoFin") = PorcDescFin
                    Next
                End If


                TotalizarLineas()

            Catch ex As Exception
                ' Any error, such as non-numeric text, is reported and the Enter key is not
                ' passed on.
                e.SuppressKeyPress = True
                MensajeLocal("El monto de descuento no es válido", Globales.TipoMensaje.Advertencia)
            End Try

        End If

    End Sub

    Private Sub Txt_DescuentoFin_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_DescuentoFin.KeyPress
        DecimalPointComa(sender, e)
    End Sub

    ''' <summary>
    ''' This repeats the Enter logic for when focus leaves the box. Both handlers must change
    ''' together. Errors are reported with a message here.
    ''' </summary>
    Private Sub Txt_DescuentoFin_Leave(sender As Object, e As EventArgs) Handles Txt_DescuentoFin.Leave

        Try

            sender.text = RemCurSymbol(sender.text)

            Dim BaseSinImpuesto As Decimal

            If Trim(sender.text).Length = 0 Then
                sender.text = 0
                sender.focus()
                Exit Sub
            End If

            If CDec(sender.text) > 0 AndAlso CDec(sender.text) < 0.000001 Then
                MensajeLocal($"El monto de descuento debe ser mayor o igual a {FormatNumber(0.000001, 6)}", Globales.TipoMensaje.Advertencia)
                sender.focus()
                Exit Sub
            End If

            BaseSinImpuesto = 0.0

            If Me.Cmb_Moneda.Text = "USD" Then
                BaseSinImpuesto = DatosFactProveedor.Tables("LINE").AsEnumerable().Sum(Function(S) S.Field(Of Decimal)("TotalLineaDespDescUsd"))
            Else
                BaseSinImpuesto = DatosFactProveedor.Tables("LINE").AsEnumerable().Sum(Function(S) S.Field(Of Decimal)("TotalLineaDespDesc"))
            End If


            If CDec(sender.text) > CDec(BaseSinImpuesto.ToString("N2")) Then
                sender.text = CDec(BaseSinImpuesto.ToString("N2"))
            End If

            If BaseSinImpuesto > 0 Then

                If CDec(sender.text) = CDec(BaseSinImpuesto.ToString("N2")) Then
                    PorcDescFin = 100
                Else
                    PorcDescFin = (CDec(sender.text) * 100) / BaseSinImpuesto
                End If

            Else
                PorcDescFin = 0
            End If

            Me.Txt_PorcDescFin.Text = FormatNumber(PorcDescFin, 2)

            If DatosFactProveedor.Tables("LINE").Rows.Count > 0 Then
                For Each Row As DataRow In DatosFactProveedor.Tables("LINE").Rows
                    Row("PorcDescuentoFin") = PorcDescFin
                Next
            End If


            ' This also runs when focus leaves right after an Enter, so the same value is
            ' recalculated a second time.
            TotalizarLineas()

        Catch ex As Exception
            MensajeLocal("El monto de descuento no es válido", Globales.TipoMensaje.Advertencia)
        End Try

    End Sub

    Private Sub Cmb_Moneda_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_Moneda.SelectedIndexChanged

        Try
            ' Currency changes made while Loaded is false are ignored, and IndiceMonedaAnterior is
            ' not updated for them.
            If Loaded Then

                ' The confirmation appears only when BanderaCambioMoneda is set and the index
                ' really differs from the last accepted one.
                If BanderaCambioMoneda AndAlso Cmb_Moneda.SelectedIndex <> IndiceMonedaAnterior Then

                    If MessageBox.Show($"¿Desea cambiar la moneda de contabilizacion del documento a {Cmb_Moneda.Text}?", "Información del Sistema", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                        ' Reverting the index raises this event again. In that nested call the
                        ' index equals IndiceMonedaAnterior, so it takes the Else branch,
                        ' reformats the grid and recalculates the totals before this outer call
                        ' exits.
                        Cmb_Moneda.SelectedIndex = IndiceMonedaAnterior
                        Exit Sub
                    Else
                        IndiceMonedaAnterior = Cmb_Moneda.SelectedIndex
                    End If
                Else
                    IndiceMonedaAnterior = Cmb_Moneda.SelectedIndex
                End If
                ' A non-empty Txt_Orden selects the order-based formatting. TotalizarLineas then
                ' recalculates the totals for the new currency.
                If Txt_Orden.Text <> "" Then
                    DarFormatoFacturaProveedorOrden()
                Else
                    DarFormatoFacturaProveedor()
                End If
                TotalizarLineas()
            End If
        Catch ex As Exception

        End Try

    End Sub


    Private Sub Frm_OrdenCompra_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Each function key presses a toolbar button through PerformClick, so that button's own
        ' Click handler runs. F10 presses the template-export menu item instead.
        Select Case e.KeyCode

            Case Keys.F2
                Btn_Guardar.PerformClick()

            Case Keys.F3
                Btn_Cancelar.PerformClick()

            Case Keys.F4
                Btn_Anular.PerformClick()

            Case Keys.F5
                Btn_Duplicar.PerformClick()

            Case Keys.F6
                Btn_Imprimir.PerformClick()

            Case Keys.F7
                Btn_BuscarOrden.PerformClick()

            Case Keys.F8
                Btn_Preliminar.PerformClick()

            Case Keys.F9
                Btn_Importar.PerformClick()

            Case Keys.F10
                MenuItemExportarPlantilla.PerformClick()

            Case Keys.Escape
                Me.Close()
                Me.Dispose()

        End Select

    End Sub
    Private Sub ContextMenuPrincipal_Opening(sender As Object, e As CancelEventArgs) Handles ContextMenuPrincipal.Opening


        ' Each time the menu opens, its entries copy the current Enabled state and image of the
        ' matching buttons, so they follow whatever state the form has set on those buttons.
        MenuItemGuardar.Enabled = Btn_Guardar.Enabled
        MenuItemCancelar.Enabled = Btn_Cancelar.Enabled
        MenuItemAnular.Enabled = Btn_Anular.Enabled
        MenuItemDuplicar.Enabled = Btn_Duplicar.Enabled
        MenuItemImprimir.Enabled = Btn_Imprimir.Enabled
        MenuItemPreliminar.Enabled = Btn_Preliminar.Enabled
        MenuItemImportarPlantilla.Enabled = Btn_Importar.Enabled

        MenuItemGuardar.Image = Btn_Guardar.Image
        MenuItemCancelar.Image = Btn_Cancelar.Image
        MenuItemAnular.Image = Btn_Anular.Image
        MenuItemDuplicar.Image = Btn_Duplicar.Image
        MenuItemImprimir.Image = Btn_Imprimir.Image
        MenuItemPreliminar.Image = Btn_Preliminar.Image
        MenuItemImportarPlantilla.Image = Btn_Importar.Image

        MenuItemListaSeriales.Visible = ConfigPOS.VentArticSerializado Or ConfigPOS.VentArticIMEI
        ' The interpolated True becomes the literal True in the filter, giving "Serializado = True
        ' Or IMEI = True". The item is enabled when at least one line matches.
        MenuItemListaSeriales.Enabled = DatosFactProveedor.Tables("LINE").Select($"Serializado = {True} Or IMEI = {True}").Length > 0

        MenuItemListaLotes.Visible = ConfigPOS.ManejaLotes
        MenuItemListaLotes.Enabled = DatosFactProveedor.Tables("LINE").Select($"ArtLote = {True}").Length > 0

        MenuItemListaUbicaciones.Visible = ConfigPOS.ManejaUbicaciones
        MenuItemListaUbicaciones.Enabled = DatosFactProveedor.Tables("UBICACIONES").Rows.Count > 0

    End Sub
    Private Sub MenuItemListaSeriales_Click(sender As Object, e As EventArgs) Handles MenuItemListaSeriales.Click
        ' The dialog receives a DataSet.Copy of the data, so anything it does to its tables leaves
        ' DatosFactProveedor unchanged.
        Dim FormSeriales As New Frm_ListaSerialesDocumento With {
            .StartPosition = FormStartPosition.CenterScreen,
            .DatosDocumento = DatosFactProveedor.Copy(),
            .FormOrigen = Name,
           .TopMost = True
        }
        FormSeriales.BringToFront()
        FormSeriales.ShowDialog()
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed
        ' explicitly here.
        FormSeriales.Dispose()
    End Sub

    Private Sub MenuItemListaLotes_Click(sender As Object, e As EventArgs) Handles MenuItemListaLotes.Click
        ' This follows the same copy-and-modal pattern as the serial list, using the lots dialog.
        Dim FormLotes As New Frm_ListaLotesDocumento With {
            .StartPosition = FormStartPosition.CenterScreen,
            .DatosDocumento = DatosFactProveedor.Copy(),
            .FormOrigen = Name,
            .TopMost = True
        }
        FormLotes.BringToFront()
        FormLotes.ShowDialog()
        FormLotes.Dispose()
    End Sub

    Private Sub MenuItemListaUbicaciones_Click(sender As Object, e As EventArgs) Handles MenuItemListaUbicaciones.Click
        Dim Form As New Frm_ListaUbicacionesDocumento With {
            .StartPosition = FormStartPosition.CenterScreen,
            .DatosDocumento = DatosFactProveedor.Copy(),
            .FormOrigen = Name,
            .TopMost = True
        }
        Form.BringToFront()
        Form.ShowDialog()
        Form.Dispose()
    End Sub

    Private Sub MenuItemExportarPlantilla_Click(sender As Object, e As EventArgs) Handles MenuItemExportarPlantilla.Click
        ' Only the header row is written. Lote and FechaVencimiento are added when lot handling is
        ' on, and the semicolon separator matches what the import splits on.
        Dim csv As New StringBuilder

        ' encabezado
        csv.AppendLine($"CodArticulo;Cantidad;Precio;PorcDescuento{If(ConfigPOS.ManejaLotes, ";Lote;FechaVencimiento", "")}")

        Dim saveFile As New SaveFileDialog()
        saveFile.Filter = "Archivos CSV (*.csv)|*.csv|Archivos de Texto (*.txt)|*.txt"
        saveFile.Title = "Guardar archivo"
        saveFile.FileName = "PlantillaFacturaDeProveedor.csv"

        If saveFile.ShowDialog() = DialogResult.OK Then
            Try
                ' StreamWriter creates or overwrites the chosen file. Any write error is shown
                ' with its message.
                Using writer As New IO.StreamWriter(saveFile.FileName)
                    writer.Write(csv.ToString())
                End Using
            Catch ex As Exception
                MessageBox.Show("Error al crear el archivo: " & ex.Message)
            End Try
        End If
    End Sub

    Private Sub Btn_Importar_Click(sender As Object, e As EventArgs) Handles Btn_Importar.Click, MenuItemImportarPlantilla.Click
        Try
            ' Importar CSV de factura de proveedor

            If Txt_CodAlmacen.TextLength = 0 Then
                MensajeLocal("Debe seleccionar un almacén antes de importar.", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            ' OrElse keeps CDec from running on empty text. Non-numeric text still throws and ends
            ' in the outer Catch.
            If String.IsNullOrEmpty(Txt_Tasa.Text) OrElse CDec(Txt_Tasa.Text) <= 0 Then
                MensajeLocal("Debe definir una tasa de cambio válida.", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            If CDec(Txt_Tasa.Text) = 0 Or CDec(Txt_Tasa.Text) < 0.000001 Then
                MensajeLocal("La tasa de cambio no puede ser cero", Globales.TipoMensaje.Advertencia)
                Txt_Tasa.Focus()
                Exit Sub
            End If

            If Len(Trim(Cmb_Moneda.Text)) = 0 Then
                MensajeLocal("Debe definir una Moneda", Globales.TipoMensaje.Advertencia)
                Cmb_Moneda.Focus()
                Exit Sub
            End If

            Dim ofd As New OpenFileDialog()
            ofd.Title = "Seleccionar CSV de Factura de Proveedor"
            ofd.Filter = "Archivos CSV (*.csv)|*.csv"

            If ofd.ShowDialog() = DialogResult.OK Then

                ' 1. LEER EL ARCHIVO
                Dim dtArchivo As New DataTable()


                ' The first non-blank line supplies the column names, trimmed and typed as text.
                ' Every later non-blank line becomes a row. Fields are split at each semicolon
                ' with no quoting, so a value cannot contain one.
                Using sr As New StreamReader(ofd.FileName)
                    Dim primeraLinea As Boolean = True
                    While Not sr.EndOfStream
                        Dim linea As String = sr.ReadLine()
                        If Not String.IsNullOrWhiteSpace(linea) Then
                            Dim partes As String() = linea.Split(";"c)
                            If primeraLinea Then
                                For Each col As String In partes
                                    ' Duplicate header names make Columns.Add throw, which ends
                                    ' the import in the outer Catch.
                                    dtArchivo.Columns.Add(col.Trim())
                                Next
                                primeraLinea = False
                            Else
                                ' A line with more fields than header columns makes Rows.Add throw
                                ' and aborts the whole import. A line with fewer fields leaves the
                                ' remaining columns null.
                                dtArchivo.Rows.Add(partes)
                            End If
                        End If
                    End While
                End Using

                ' 2. VALIDAR ESTRUCTURA
                If Not dtArchivo.Columns.Contains("CodArticulo") Or Not dtArchivo.Columns.Contains("Cantidad") Then
                    MsgBox("El archivo debe contener al menos 'CodArticulo' y 'Cantidad'.", MsgBoxStyle.Critical)
                    Exit Sub
                End If

                ' Limpiar Datos
                DatosFactProveedor.Tables("LINE").Clear()
                ' These tables, together with LINE above, are emptied only after the file has been
                ' read and its required columns found, so a rejected file leaves the current
                ' document as it was.
                DatosFactProveedor.Tables("SERIAL").Clear()
                DatosFactProveedor.Tables("LOTES").Clear()
                DatosFactProveedor.Tables("UBICACIONES").Clear()

                ' 3. PROCESAR LA CARGA
                ProcesarCargaMasivaFactura(dtArchivo)

            End If
        Catch ex As Exception
            ' Any failure, including non-numeric text in Txt_Tasa or a malformed file, is reported
            ' here with its message.
            MsgBox("Error al cargar: " & ex.Message)
        End Try
    End Sub


End Class
