''' <summary>
''' Reconciles a vale against supplier invoices: the user loads a vale, adds invoice lines to an
''' in-memory DataSet, and either saves them or saves and closes the vale. Datos is the shared
''' state, with its first table bound to Data_Auditoria; add and delete change it locally, and only
''' Btn_Guardar and Btn_Imprimir send the whole DataSet to Ws.CreateUpdate_Vales_factura.
''' AgregarInfoControles fills the header fields before the lines are shown, and totalizar needs
''' txt_montoUSDvale to hold a number. Messages appear in the Mensaje panel and Timer1 hides them.
''' </summary>
Public Class Frm_RelacionVales
    ''' <summary>
    ''' Lines of the current vale: Tables(0) is bound to the grid and edited by add and delete, and
    ''' Btn_Eliminar renumbers NroLinea in Tables(1). Every reload replaces the whole object rather
    ''' than merging into it.
    ''' </summary>
    Dim Datos As New DataSet
    Dim TipoEgreso As New DataSet
    Dim TipoMoneda As New DataSet
    Dim SucursalOrigen As New DataSet
    Dim Sucursales As New DataSet
    ''' <summary>
    ''' Written into the CodTransaccion position of each row that Btn_Agregar_Click adds.
    ''' </summary>
    Public CodTransaccion As Int32
    ''' <summary>
    ''' Holds the last string returned by the save or close calls; "0" is treated as success
    ''' throughout the form.
    ''' </summary>
    Public resultado As String = ""
    Dim monto As Decimal
    ''' <summary>
    ''' Set per added line and stored in that row's Estatus column.
    ''' </summary>
    Dim Estatus As Boolean
    ''' <summary>
    ''' Refreshed from ConfigPOS on every totalizar so totals use the current rate.
    ''' </summary>
    Dim TasaUsd As Decimal
    Private Sub Frm_RelacionVales_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Escape and F2 go through PerformClick, so shortcuts get the same validation and
        ' enabled-state checks as the buttons; a disabled Btn_Imprimir ignores F2.
        Select Case e.KeyCode
            Case Keys.Escape
                Btn_Salir.PerformClick()
            Case Keys.F2
                Btn_Imprimir.PerformClick()
        End Select
    End Sub
    Private Sub Frm_RelacionVales_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Datos has to be filled before LimpiarControles runs, because it reads
        ' Datos.Tables(0).Rows.Count; LimpiarControles then repeats this same reload.
        FormatearGrid(Data_Auditoria)
        Datos = Ws.GetValesfacturasAll("")
        Data_Auditoria.DataSource = Datos.Tables(0)
        DarFormato()
        ' Run only once at load, since each call appends to the combo items without clearing them.
        llenarcombo()
        LimpiarControles()
    End Sub
    Private Sub llenarcombo()
        Dim dts As New DataSet
        dts = Ws.GetCajaOperativaSelectAll1()
        For cont As Int32 = 0 To dts.Tables(0).Rows.Count - 1
            ' Codes and names go into two separate combos in the same order, so index n in one
            ' matches index n in the other.
            Cbo_CodTenedorV.Items.Add(dts.Tables(0).Rows(cont).Item(0))
            Cbo_NomTenedorV.Items.Add(dts.Tables(0).Rows(cont).Item(1))
        Next

    End Sub
    Private Sub DarFormato()
        ' Columns are looked up by name, so the table returned by GetValesfacturasAll must contain
        ' every column named here.
        Data_Auditoria.Columns("NroVale").HeaderText = "Nro. de Vale"
        Data_Auditoria.Columns("CodTransaccion").HeaderText = "CodTransaccion"
        Data_Auditoria.Columns("NroLinea").HeaderText = "NroLinea"
        Data_Auditoria.Columns("Fecha").HeaderText = "Fecha"
        Data_Auditoria.Columns("CodProveedor").HeaderText = "Cod. Proveedor"
        Data_Auditoria.Columns("Proveedor").HeaderText = "Proveedor"
        Data_Auditoria.Columns("NroFactura").HeaderText = "Nro. Factura"
        Data_Auditoria.Columns("FechaFactura").HeaderText = "FechaFactura"
        Data_Auditoria.Columns("Monto").HeaderText = "Monto"
        Data_Auditoria.Columns("CodCtaSAP").HeaderText = "CodCtaSAP"
        Data_Auditoria.Columns("EnviadoASAP").HeaderText = "EnviadoASAP"
        Data_Auditoria.Columns("CodArticulo").HeaderText = "Cod.articulo"
        Data_Auditoria.Columns("NomArticulo").HeaderText = "NomArticulo"
        Data_Auditoria.Columns("Cantidad").HeaderText = "Cantidad"
        Data_Auditoria.Columns("PrecioUnitario").HeaderText = "P.Unitario"
        Data_Auditoria.Columns("TotalLinea").HeaderText = "TotalLinea"
        Data_Auditoria.Columns("Iva").HeaderText = "IVA"

        Data_Auditoria.Columns("NroVale").Visible = False
        Data_Auditoria.Columns("CodTransaccion").Visible = False
        Data_Auditoria.Columns("NroLinea").Visible = False
        Data_Auditoria.Columns("Fecha").Visible = False
        Data_Auditoria.Columns("Monto").Visible = False
        Data_Auditoria.Columns("CodCtaSAP").Visible = False
        Data_Auditoria.Columns("EnviadoASAP").Visible = False
        Data_Auditoria.Columns("TasaUSD").Visible = False
        Data_Auditoria.Columns("TasaEUR").Visible = False
        Data_Auditoria.Columns("Estatus").Visible = False
        Data_Auditoria.Columns("MontoUsd").Visible = False
        Data_Auditoria.Columns("Registrado").Visible = False

        Data_Auditoria.Columns("CodProveedor").Visible = True
        Data_Auditoria.Columns("Proveedor").Visible = True
        Data_Auditoria.Columns("NroFactura").Visible = True
        Data_Auditoria.Columns("FechaFactura").Visible = True

        ' Invoice number shows first, then supplier code, supplier name and invoice date.
        ' DisplayIndex changes only the on-screen order; cell indexes used elsewhere still follow
        ' the table's column order.
        Data_Auditoria.Columns("CodProveedor").DisplayIndex = 1
        Data_Auditoria.Columns("Proveedor").DisplayIndex = 2
        Data_Auditoria.Columns("NroFactura").DisplayIndex = 0
        Data_Auditoria.Columns("FechaFactura").DisplayIndex = 3
        Data_Auditoria.Columns("Monto").DisplayIndex = 9

        ' "N2" shows two decimals, for example 1234.5 as 1.234,50 under a comma-decimal culture.
        Data_Auditoria.Columns("Monto").DefaultCellStyle.Format = "N2"
        Data_Auditoria.Columns("Cantidad").DefaultCellStyle.Format = "N2"
        Data_Auditoria.Columns("PrecioUnitario").DefaultCellStyle.Format = "N2"
        Data_Auditoria.Columns("TotalLinea").DefaultCellStyle.Format = "N2"
        Data_Auditoria.Columns("Iva").DefaultCellStyle.Format = "N2"

        Data_Auditoria.Columns("Monto").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("Cantidad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("PrecioUnitario").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("TotalLinea").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("Iva").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        ' Fill lets the supplier name take whatever width the other columns leave.
        Data_Auditoria.Columns("Proveedor").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

    End Sub

    ''' <summary>
    ''' Resets the whole form to the no-vale state and reloads the unfiltered line list.
    ''' </summary>
    Private Sub LimpiarControles()
        Cmb_supervisor.SelectedIndex = -1
        Cbo_NomTenedorV.SelectedIndex = -1
        ' The totals use "0,00" literals, which match the comma decimal separator that
        ' DecimalPointComa and CDec parsing work with elsewhere in the form.
        txt_MontoTotal.Text = "0,00"
        txt_factura.Text = ""
        txt_rifproveedor.Text = ""
        txt_proveedor.Text = ""
        FechaDocumento.Text = Date.Today
        Txt_codigo.Text = ""
        Txt_cedula.Text = ""
        txt_nombre.Text = ""
        txt_telefono.Text = ""
        txt_direccion.Text = ""
        txt_montoUSDvale.Text = ""
        txt_montoVale.Text = ""
        Txt_totalUSD.Text = "0,00"
        Txt_diferencia.Text = "0,00"
        Txt_TotalBs.Text = "0,00"
        Txt_comentario.Text = ""

        Btn_buscarArticulo1.Enabled = False
        Btn_Agregar.Enabled = False

        ' This is judged from Datos as it stands on entry, before the reload further down replaces
        ' it.
        If Datos.Tables(0).Rows.Count > 0 Then
            Btn_Eliminar.Enabled = True
        Else
            Btn_Eliminar.Enabled = False
        End If

        txt_rifproveedor.Enabled = True
        txt_proveedor.Enabled = True
        txt_factura.Enabled = True
        txt_MontoTotal.Enabled = False
        FechaDocumento.Enabled = False

        FormatearGrid(Data_Auditoria)
        Datos = Ws.GetValesfacturasAll("")
        Data_Auditoria.DataSource = Datos.Tables(0)
        DarFormato()

        ' A 100 ms run of Timer1 makes Timer1_Tick hide the Mensaje panel almost at once, so any
        ' message already shown is cleared.
        Timer1.Interval = 100
        Timer1.Enabled = True
        Timer1.Start()
    End Sub
    ''' <summary>
    ''' Public so another form can hand over a selected vale row. Cells are read by position: 0
    ''' code, 1 cédula, 2 name, 3 phone, 4 USD amount, 5 local amount, 7 closed flag.
    ''' </summary>
    Public Sub AgregarInfoControles(ByVal Vale As DataGridViewRow)
        ' Clearing first resets the enabled states and totals, which the rest of the method then
        ' sets up for this vale.
        LimpiarControles()
        Txt_codigo.Text = Trim(Vale.Cells.Item(0).Value)
        Txt_cedula.Text = Trim(Vale.Cells.Item(1).Value)
        txt_nombre.Text = Trim(Vale.Cells.Item(2).Value)
        txt_telefono.Text = Trim(Vale.Cells.Item(3).Value)
        txt_montoUSDvale.Text = Trim(FormatNumber(Vale.Cells.Item(4).Value, 2))
        txt_montoVale.Text = Trim(FormatNumber(Vale.Cells.Item(5).Value, 2))
        Cbo_NomTenedorV.SelectedIndex = 0

        ' Trim turns the Boolean cell into text, so a closed vale reads as "True".
        If Trim(Vale.Cells.Item(7).Value) = "True" Then
            ' A closed vale locks every entry field and the save and close buttons, leaving the
            ' vale read-only.
            Lbl_estatus.Text = "Cerrado"
            Lbl_estatus.ForeColor = Color.Green
            txt_rifproveedor.Enabled = False
            txt_proveedor.Enabled = False
            txt_factura.Enabled = False
            Txt_Cantidad.Enabled = False
            Txt_comentario.Enabled = False

            Btn_buscarArticulo1.Enabled = False
            Btn_Guardar.Enabled = False
            Btn_Imprimir.Enabled = False
        Else
            Lbl_estatus.Text = "Abierto"
            Lbl_estatus.ForeColor = Color.Red
            txt_rifproveedor.Enabled = True
            txt_proveedor.Enabled = True
            txt_factura.Enabled = True
            Txt_Cantidad.Enabled = True
            Txt_comentario.Enabled = True

            Btn_buscarArticulo1.Enabled = True
            Btn_Guardar.Enabled = True
            Btn_Imprimir.Enabled = True
        End If
        ' The vale's own fields stay read-only whatever the status; only the invoice fields are
        ' editable, and only when the vale is open.
        Txt_codigo.Enabled = False
        Txt_cedula.Enabled = False
        txt_nombre.Enabled = False
        txt_telefono.Enabled = False
        txt_montoUSDvale.Enabled = False
        txt_montoVale.Enabled = False
        Cbo_NomTenedorV.Enabled = False
        ' Expects at least one header row for the code; an empty result makes Rows(0) throw.
        Txt_comentario.Text = Ws.GetValesHDRSelect(Trim(Vale.Cells.Item(0).Value)).Tables(0).Rows(0).Item("Comentario")

        Datos = Ws.GetValesfacturasAll(Trim(Vale.Cells.Item(0).Value))
        ' With no lines, Btn_Eliminar keeps the value LimpiarControles gave it.
        If Datos.Tables(0).Rows.Count > 0 Then
            If Lbl_estatus.Text = "Cerrado" Then
                Btn_Eliminar.Enabled = False
            Else
                Btn_Eliminar.Enabled = True
            End If
        End If
        Data_Auditoria.DataSource = Datos.Tables(0)

        Data_Auditoria.Columns("Registrado").Visible = False
        ' Must come after txt_montoUSDvale is filled above, because totalizar runs CDec on that
        ' text.
        totalizar()
    End Sub
    ''' <summary>
    ''' Receives a selected article row: cell 0 code, 1 name, 3 price with a currency symbol, 6 IVA
    ''' percentage.
    ''' </summary>
    Public Sub AgregarArticuloControles(ByVal Articulo As DataGridViewRow)
        Txt_CodArticulo.Text = Trim(Articulo.Cells.Item(0).Value)
        Txt_NomArticulo.Text = Trim(Articulo.Cells.Item(1).Value)
        Txt_Precio.Text = FormatNumber(CDec(RemCurSymbol(Articulo.Cells.Item(3).Value)))
        ' IVA per unit is price / 100 × percentage, rounded to 2; for example price 50,00 at 16
        ' gives 8,00.
        Txt_Iva.Text = FormatNumber(CDec(RemCurSymbol(Articulo.Cells.Item(3).Value)) / 100 * CDec(Articulo.Cells.Item(6).Value), 2)
        ' Total is price × quantity plus unit IVA × quantity, so 50,00 and 8,00 with quantity 2
        ' give 116. Txt_Cantidad must already hold a number, which LimpiarControlesAgregar makes
        ' "0,00".
        txt_MontoTotal.Text = Trim(CDec(Txt_Precio.Text) * CDec(Txt_Cantidad.Text) + CDec(Txt_Iva.Text) * CDec(Txt_Cantidad.Text))

        ' Focus moves to the quantity, where each key up recalculates the total through
        ' VerificarFacturaPorAgregar.
        Txt_Cantidad.Focus()
        Txt_Cantidad.SelectAll()
    End Sub
    ''' <summary>
    ''' Clears only the invoice-line entry fields, and leaves the vale header and its amounts in
    ''' place.
    ''' </summary>
    Private Sub LimpiarControlesAgregar()
        Try
            txt_MontoTotal.Text = "0,00"
            txt_factura.Text = ""
            txt_rifproveedor.Text = ""
            txt_proveedor.Text = ""
            FechaDocumento.Text = Date.Today
            Txt_CodArticulo.Text = ""
            Txt_NomArticulo.Text = ""
            Txt_Cantidad.Text = "0,00"
            Txt_Precio.Text = "0,00"
            Txt_Iva.Text = "0,00"
            txt_MontoTotal.Text = "0,00"

            Btn_Agregar.Enabled = False

            ' Delete stays available while the grid has any row, so a line can still be picked
            ' after the entry fields are cleared.
            If Data_Auditoria.SelectedCells.Count > 0 Or Data_Auditoria.Rows.Count > 0 Then
                Btn_Eliminar.Enabled = True
            Else
                Btn_Eliminar.Enabled = False
            End If

            txt_factura.Focus()
        Catch
        End Try
    End Sub
    Private Sub Btn_Salir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Salir.Click
        ' Clears the line entry first, then the whole form, which also reloads the unfiltered
        ' list.
        LimpiarControlesAgregar()
        LimpiarControles()
    End Sub
    ''' <summary>
    ''' Saves the whole DataSet first; only a "0" result leads to the irreversible close
    ''' confirmation.
    ''' </summary>
    Private Sub Btn_Imprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Imprimir.Click
        Try
            If Txt_codigo.Text = "" Then
                MensajeLocal("El campo código no puede estar vacio", Globales.TipoMensaje.Advertencia)
                Txt_codigo.Focus()
                Return
            End If

            If Txt_cedula.Text = "" Then
                MensajeLocal("El campo cédula no puede estar vacio", Globales.TipoMensaje.Advertencia)
                Txt_codigo.Focus()
                Return
            End If
            If Data_Auditoria.Rows.Count = 0 Then
                MensajeLocal("Debe agregar al menos un registro", Globales.TipoMensaje.Advertencia)
                Return
            End If
            ' The full DataSet is sent, including lines loaded from the server and those added on
            ' screen.
            resultado = Ws.CreateUpdate_Vales_factura(Txt_codigo.Text, _
                                     Datos)
            If resultado = "0" Then
                If MessageBox.Show("Esta opcion es irreversible y cerrará el vale seleccionado, desea continuar", "Información del Sistema", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                    ' True asks Cerrar_Vale to close the vale, while Btn_Guardar passes False for
                    ' the same call.
                    resultado = Ws.Cerrar_Vale(Txt_codigo.Text, Txt_comentario.Text, True)
                    ' The form is cleared before the outcome is shown, since LimpiarControles
                    ' hides any message already on screen.
                    LimpiarControles()
                    LimpiarControlesAgregar()

                    If resultado = "0" Then
                        MensajeLocal("Vale cerrado correctamente", Globales.TipoMensaje.Exito)
                    Else
                        MensajeLocal("Error cerrando vale", Globales.TipoMensaje.Advertencia)
                    End If
                End If
            End If
        Catch ex As Exception
            MensajeLocal(ex.Message, Globales.TipoMensaje.Advertencia)
        End Try
    End Sub

    ''' <summary>
    ''' Validates the invoice header and amount, then appends one line locally; nothing is sent
    ''' until Guardar or Imprimir.
    ''' </summary>
    Private Sub Btn_Agregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Agregar.Click
        Try
            If Txt_codigo.Text = "" Then
                MensajeLocal("Debe seleccionar un vale a conciliar", Globales.TipoMensaje.Advertencia)
                Txt_codigo.Focus()
                Txt_codigo.SelectAll()
                Return
            End If
            If txt_factura.Text = "" Then
                MensajeLocal("Debe ingresar un número de factura", Globales.TipoMensaje.Advertencia)
                txt_factura.Focus()
                txt_factura.SelectAll()
                Return
            End If
            If txt_rifproveedor.Text = "" Then
                MensajeLocal("Debe ingresar un rif", Globales.TipoMensaje.Advertencia)
                txt_rifproveedor.Focus()
                txt_rifproveedor.SelectAll()
                Return
            End If
            If txt_proveedor.Text = "" Then
                MensajeLocal("Debe ingresar un nombre del proveedor", Globales.TipoMensaje.Advertencia)
                txt_proveedor.Focus()
                txt_proveedor.SelectAll()
                Return
            End If
            ' The amount box holds text such as "116" or "0,00"; the first test compares it with
            ' the number 0.
            If txt_MontoTotal.Text = 0 Or txt_MontoTotal.Text = "" Then
                MensajeLocal("Debe ingresar un monto", Globales.TipoMensaje.Advertencia)
                txt_MontoTotal.Focus()
                txt_MontoTotal.SelectAll()
                Return
            End If
            ' Txt_totalUSD still holds the total from before this line, because totalizar runs
            ' only after the row is added, so this line's amount is added to Txt_TotalBs here. The
            ' test compares formatted text, so "120,00" matches only "120,00".
            If txt_montoUSDvale.Text = FormatNumber((CDec(Txt_TotalBs.Text) + CDec(txt_MontoTotal.Text)) / ConfigPOS.TasaCambio.TasaUsd, 2) Then
                Estatus = True
            Else
                Estatus = False
            End If
            Datos.Tables(0).Rows.Add({Txt_codigo.Text, CodTransaccion, 0, Date.Today, _
                                                         txt_rifproveedor.Text, _
                                                         txt_proveedor.Text, txt_factura.Text, FechaDocumento.Text, txt_MontoTotal.Text, "", _
                                                         0, ConfigPOS.TasaCambio.TasaUsd, ConfigPOS.TasaCambio.TasaEuro, Txt_totalUSD.Text, Estatus, _
                                                         Txt_CodArticulo.Text, Txt_NomArticulo.Text, Txt_Cantidad.Text, Txt_Precio.Text, Txt_Iva.Text, txt_MontoTotal.Text, False})
            ' After AcceptChanges the new row counts as unchanged, so RowState no longer tells
            ' added lines from loaded ones; Registrado False marks it instead.
            Datos.AcceptChanges()
            ' Totals are recalculated from the grid, which now includes the new row.
            totalizar()
            LimpiarControlesAgregar()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Removes the first row, scanning from the end, whose column 6 equals column 6 of the current
    ''' grid row.
    ''' </summary>
    Private Sub Btn_Eliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Eliminar.Click
        If Data_Auditoria.SelectedCells.Count > 0 Then
            ' Cells(6) follows the bound column order, not DisplayIndex, so this is the same
            ' column as Item(6) below.
            Dim Band As Object = Data_Auditoria.CurrentRow.Cells.Item(6).Value
            ' The loop runs backwards so RemoveAt does not shift the indexes still to be visited.
            For i As Integer = Datos.Tables(0).Rows.Count - 1 To 0 Step -1
                Try
                    If Datos.Tables(0).Rows(i).RowState <> DataRowState.Deleted Then
                        If Datos.Tables(0).Rows(i).Item(6) = Band Then
                            ' Lines already marked Registrado need approval through
                            ' Frm_Autorizacion; new local lines are removed straight away.
                            If Datos.Tables(0).Rows(i).Item("Registrado") = True Then
                                If Frm_Autorizacion.Created = False Then
                                    Frm_Autorizacion.StartPosition = FormStartPosition.CenterScreen
                                    Frm_Autorizacion.Caso = "BORRAR VALE FACTURA"
                                    ' ShowDialog blocks until the authorization form closes, so
                                    ' Autorizado is read only after the user answers.
                                    Frm_Autorizacion.ShowDialog()
                                    Frm_Autorizacion.TopMost = True
                                Else
                                    ' When the form already exists it is only brought forward, not
                                    ' waited on, so Autorizado is read at once.
                                    Frm_Autorizacion.BringToFront()
                                    Frm_Autorizacion.Caso = "BORRAR VALE FACTURA"
                                    Frm_Autorizacion.TopMost = True
                                End If
                                If Autorizado Then
                                    ' The flag is reset after use, so the next protected deletion
                                    ' asks again.
                                    Autorizado = False
                                    Datos.Tables(0).Rows.RemoveAt(i)
                                End If
                            Else
                                Datos.Tables(0).Rows.RemoveAt(i)
                            End If
                            Dim Contador As Int32 = 0
                            ' Line numbers in Tables(1) are rewritten as 1, 2, 3… over its rows
                            ' that are not deleted, closing any gap.
                            For z As Integer = 0 To Datos.Tables(1).Rows.Count - 1
                                If Datos.Tables(1).Rows(z).RowState <> DataRowState.Deleted Then
                                    Contador += 1
                                    Datos.Tables(1).Rows(z).Item("NroLinea") = Contador
                                End If
                            Next
                            Datos.AcceptChanges()
                            ' At most one matching row is handled per click.
                            Exit For
                        End If
                    End If
                Catch
                End Try
            Next
        End If
        Datos.GetChanges()

        ' Rebinding refreshes the grid after the rows were removed from the table.
        Data_Auditoria.DataSource = Datos.Tables(0)

        LimpiarControlesAgregar()
        ' Recalculated last so the totals show the remaining rows.
        totalizar()
    End Sub
    ''' <summary>
    ''' Hides the message panel once and stops, so each message stays up for one interval only.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub
    ''' <summary>
    ''' Opens the vale search without blocking; Caso tells Frm_Busqueda which search to run.
    ''' </summary>
    Private Sub Btn_Busqueda_Click(sender As Object, e As EventArgs) Handles Btn_Busqueda.Click
        Dim Frm_buscar As New Frm_Busqueda
        Frm_buscar.StartPosition = FormStartPosition.CenterScreen
        Frm_buscar.Caso = "BUSCARVALEACONCILIAR"
        Frm_buscar.Text = "Buscar vale"
        Frm_buscar.Lbl_Buscar.Text = "nro. vale"
        Frm_buscar.Show()
        Frm_buscar.Txt_Filtro.Focus()
    End Sub
    ''' <summary>
    ''' Reloads only the lines of the given vale and leaves the header fields as they are;
    ''' txt_montoUSDvale must already hold a number for totalizar.
    ''' </summary>
    Public Sub BuscarFacturaVales(ByVal NroVale As String)

        Datos = Ws.GetValesfacturasAll(NroVale)
        Data_Auditoria.DataSource = Datos.Tables(0)
        DarFormato()
        totalizar()
    End Sub
    ''' <summary>
    ''' Sums the hidden Monto column over every grid row, converts the sum with the current USD rate
    ''' and compares it with the vale's USD amount.
    ''' </summary>
    Private Sub totalizar()
        Dim TotalBs As Decimal = 0
        TasaUsd = ConfigPOS.TasaCambio.TasaUsd
        For i As Integer = 0 To Data_Auditoria.RowCount - 1
            ' A null Monto cell cannot convert to Decimal and makes this addition throw.
            TotalBs += Data_Auditoria.Rows(i).Cells("Monto").Value
        Next
        Txt_TotalBs.Text = FormatNumber(TotalBs, 2)
        ' For example rows of 58,00 and 58,00 at rate 4 give TotalBs 116,00 and 29,00 USD, so a
        ' 30,00 vale leaves a difference of 1,00. A rate of 0 makes the Decimal division throw.
        Txt_totalUSD.Text = FormatNumber(TotalBs / TasaUsd, 2)
        ' The difference uses the rounded USD text, so it matches exactly what the user sees.
        Txt_diferencia.Text = FormatNumber(CDec(txt_montoUSDvale.Text) - CDec(Txt_totalUSD.Text), 2)
    End Sub

    ''' <summary>
    ''' Enter moves along the entry order: invoice, RIF, supplier, date, amount, and then Agregar.
    ''' </summary>
    Private Sub txt_factura_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            txt_rifproveedor.Focus()
            txt_rifproveedor.SelectAll()
        End If
    End Sub

    Private Sub txt_codproveedor_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            txt_proveedor.Focus()
            txt_proveedor.SelectAll()
        End If
    End Sub

    Private Sub txt_proveedor_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            FechaDocumento.Focus()
        End If
    End Sub

    Private Sub FechaDocumento_KeyDown(sender As Object, e As KeyEventArgs) Handles FechaDocumento.KeyDown
        If e.KeyCode = Keys.Enter Then
            txt_MontoTotal.Focus()
            txt_MontoTotal.SelectAll()

        End If
    End Sub
    ''' <summary>
    ''' Enter triggers Agregar before SoloNum filters the key, so the amount typed so far is what
    ''' gets validated.
    ''' </summary>
    Private Sub Txt_monto_KeyDown(sender As Object, e As KeyEventArgs) Handles txt_MontoTotal.KeyDown
        If e.KeyCode = Keys.Enter Then
            Btn_Agregar.PerformClick()
        End If
        SoloNum(sender, e)
    End Sub

    Private Sub txt_factura_Click(sender As Object, e As EventArgs)
        txt_factura.SelectAll()
    End Sub

    Private Sub txt_proveedor_Click(sender As Object, e As EventArgs)
        txt_proveedor.SelectAll()
    End Sub

    Private Sub Txt_monto_Click(sender As Object, e As EventArgs) Handles txt_MontoTotal.Click
        txt_MontoTotal.SelectAll()
    End Sub

    Private Sub txt_codproveedor_Click(sender As Object, e As EventArgs)
        txt_rifproveedor.SelectAll()
    End Sub
    ''' <summary>
    ''' Tipo is compared with the Globales.TipoMensaje values; any other value shows nothing.
    ''' Restarting Timer1 gives each new message a full 5 seconds.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Int32)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 5000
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
    ''' Runs on key up for the article fields, but on key down for Txt_Precio, so for the price it
    ''' sees the text before the pressed key takes effect.
    ''' </summary>
    Private Sub VerificarFacturaPorAgregar(sender As Object, e As KeyEventArgs) Handles Txt_CodArticulo.KeyUp, Txt_NomArticulo.KeyUp, Txt_Cantidad.KeyUp, Txt_Precio.KeyDown, Txt_Iva.KeyUp
        If Txt_CodArticulo.Text <> "" And Txt_NomArticulo.Text <> "" And Txt_Cantidad.Text <> "" And Txt_Precio.Text <> "" And Txt_Iva.Text <> "" Then
            ' AndAlso runs CDec only after IsNumeric succeeds, and every value must be strictly
            ' positive, so an IVA of 0 keeps Agregar disabled.
            If IsNumeric(Txt_Cantidad.Text) AndAlso CDec(Txt_Cantidad.Text) > 0 AndAlso IsNumeric(Txt_Precio.Text) AndAlso CDec(Txt_Precio.Text) > 0 AndAlso IsNumeric(Txt_Iva.Text) AndAlso CDec(Txt_Iva.Text) > 0 Then
                ' For example price 10, IVA 1,6 and quantity 3 give 10 × 3 + 1,6 × 3 = 34,8.
                txt_MontoTotal.Text = Trim(CDec(Txt_Precio.Text) * CDec(Txt_Cantidad.Text) + CDec(Txt_Iva.Text) * CDec(Txt_Cantidad.Text))
                Btn_Agregar.Enabled = True
            Else
                Btn_Agregar.Enabled = False
                txt_MontoTotal.Text = "0,00"
            End If
        Else
            Btn_Agregar.Enabled = False
            txt_MontoTotal.Text = "0,00"
        End If
    End Sub
    ''' <summary>
    ''' Enter moves from quantity to price and then to IVA, where Enter adds the line; SoloNum
    ''' filters the key in each case.
    ''' </summary>
    Private Sub Txt_Cantidad1_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Cantidad.KeyDown
        If e.KeyCode = Keys.Enter Then
            Txt_Precio.Focus()
            Txt_Precio.SelectAll()
        End If
        SoloNum(sender, e)
    End Sub

    Private Sub Txt_Precio1_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Precio.KeyDown
        If e.KeyCode = Keys.Enter Then
            Txt_Iva.Focus()
            Txt_Iva.SelectAll()
        End If
        SoloNum(sender, e)
    End Sub

    Private Sub Txt_Iva1_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Iva.KeyDown
        If e.KeyCode = Keys.Enter Then
            Btn_Agregar.PerformClick()
        End If
        SoloNum(sender, e)
    End Sub

    ''' <summary>
    ''' Saves the lines and records the comment without closing the vale (False), then reloads the
    ''' vale's lines from the server.
    ''' </summary>
    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click
        Try
            If Txt_codigo.Text = "" Then
                MensajeLocal("El campo código no puede estar vacio", Globales.TipoMensaje.Advertencia)
                Txt_codigo.Focus()
                Return
            End If

            If Txt_cedula.Text = "" Then
                MensajeLocal("El campo cédula no puede estar vacio", Globales.TipoMensaje.Advertencia)
                Txt_codigo.Focus()
                Return
            End If
            If Data_Auditoria.Rows.Count = 0 Then
                MensajeLocal("Debe agregar al menos un registro", Globales.TipoMensaje.Advertencia)
                Return
            End If
            resultado = Ws.CreateUpdate_Vales_factura(Txt_codigo.Text, _
                                     Datos)
            If resultado = "0" Then
                Dim Resultado2 As String
                Resultado2 = Ws.Cerrar_Vale(Txt_codigo.Text, Txt_comentario.Text, False)
                ' Success is reported only when both the save and the comment update return "0".
                If resultado = "0" And Resultado2 = "0" Then
                    MensajeLocal("Vale actualizado correctamente", Globales.TipoMensaje.Exito)
                Else
                    MensajeLocal("Error actualizado vale", Globales.TipoMensaje.Advertencia)
                End If
            Else
                MensajeLocal("Error actualizado vale", Globales.TipoMensaje.Advertencia)
            End If
            ' The reload replaces the local DataSet, so the grid afterwards shows only what
            ' GetValesfacturasAll returns for this vale.
            Datos.Clear()
            Datos = Ws.GetValesfacturasAll(Txt_codigo.Text)

            Data_Auditoria.DataSource = Datos.Tables(0)

            LimpiarControlesAgregar()
        Catch ex As Exception
            MensajeLocal(ex.Message, Globales.TipoMensaje.Advertencia)
        End Try
    End Sub

    ''' <summary>
    ''' The four numeric boxes share one KeyPress handler so they all handle the decimal key the
    ''' same way.
    ''' </summary>
    Private Sub txt_MontoTotal1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_Cantidad.KeyPress, Txt_Precio.KeyPress, txt_MontoTotal.KeyPress, Txt_Iva.KeyPress
        DecimalPointComa(sender, e)
    End Sub

    Private Sub Txt_cedula_TextChanged(sender As Object, e As EventArgs) Handles Txt_cedula.TextChanged
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
    End Sub

    Private Sub txt_MontoTotal1_TextChanged(sender As Object, e As EventArgs) Handles txt_MontoTotal.TextChanged

    End Sub

    ''' <summary>
    ''' Opens the article search without blocking; this button is enabled only for open vales, and
    ''' AgregarArticuloControles takes the chosen article row.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Btn_buscarArticulo1.Click
        Dim Frm_buscar As New Frm_Busqueda
        Frm_buscar.StartPosition = FormStartPosition.CenterScreen
        Frm_buscar.Caso = "BUSCARARTICULOSVALESFACTURAS"
        Frm_buscar.Text = "Buscar articulos"
        Frm_buscar.Lbl_Buscar.Text = "Cod. Articulo"
        Frm_buscar.Show()
        Frm_buscar.Txt_Filtro.Focus()
    End Sub

    Private Sub Txt_NomArticulo1_Click(sender As Object, e As EventArgs) Handles Txt_NomArticulo.Click

    End Sub
End Class
