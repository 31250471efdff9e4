' Manages the purchase-order form's save, clear, void, duplicate, print and search actions around
' the shared dataset ds_Orden, whose "HDR" table holds the header and whose "LINE" table holds the
' item rows bound to Grd_Articulos. Guardar recomputes the header totals from the lines, rebuilds
' a single header row from the controls and sends the whole dataset to the web service. The web
' service returns the new number, or "-1" on failure. Each search routine opens a modal dialog
' that fills the shared Ds_GBusqueda, copies it when its first table has rows, then resets it, so
' the result must be copied before the next dialog opens. AsignarOrden pushes a loaded header into
' the controls and unlocks or locks them by the order's status, while LimpiarControles returns the
' form to a blank new order.
Imports System.Data.SqlClient
Imports ClosedXML.Excel
Imports ClosedXML
Imports ExcelDataReader
Imports System.Drawing
Imports System.Drawing.Printing

Partial Public Class Frm_OrdenCompra
    Inherits Form

    ''' <summary>
    ''' Returns the number reported by the service when that reply is numeric; a non-numeric reply
    ''' or any exception along the way returns "-1" after showing the message.
    ''' </summary>
    Private Function Guardar() As String
        Try

            dec_TotalHDRBs = 0.0 : dec_TotalHDROM = 0.0

            ' Only the currency chosen in the combo is summed from the lines, and the other is
            ' derived with the rate. For example, with "Bs", lines of 100 and 50 and a rate of 25,
            ' the Bs total is 150 and the other total is 6. Any text other than "Bs" takes the
            ' second branch. A blank or non-numeric rate, a zero rate in the Bs branch, or a
            ' DBNull total in a line throws here and ends in the Catch.
            If Cmb_Moneda.Text = "Bs" Then
                Dim dec_Monto As Decimal = 0
                dec_Monto = (From S As DataRow In ds_Orden.Tables("LINE") Select S.Field(Of Decimal)("TotalBs")).Sum
                dec_TotalHDRBs = dec_Monto
                dec_TotalHDROM = (dec_TotalHDRBs / CDec(Txt_Tasa.Text))
            Else
                Dim dec_Monto As Decimal = 0
                dec_Monto = (From S As DataRow In ds_Orden.Tables("LINE") Select S.Field(Of Decimal)("TotalOM")).Sum
                dec_TotalHDROM = dec_Monto
                dec_TotalHDRBs = (dec_TotalHDROM * CDec(Txt_Tasa.Text))
            End If

            Dim str_Anulado As String = "N"
            Dim Num_doc As String = ""
            Dim str_TipoDoc As String = ""
            Dim str_objtipob As String = "-1"

            ' The void flag and referenced number are read before the header table is cleared
            ' below, so a loaded voided order carries them into the rebuilt row. With no header,
            ' they stay "N" and empty.
            If ds_Orden.Tables("HDR").Rows.Count > 0 Then
                str_Anulado = ds_Orden.Tables("HDR").Rows(0).Item("Anulado")
                Num_doc = ds_Orden.Tables("HDR").Rows(0).Item("NumDocReferenciaAnulacion")
            Else
                str_Anulado = "N"
            End If

            ' Any flag other than "N", such as "Y" or "C", points the base fields at a purchase
            ' order of type "22". Otherwise the base type is empty and the object type is "-1".
            If str_Anulado <> "N" Then
                str_TipoDoc = "ORDCOMP"
                str_objtipob = "22"
            Else
                str_TipoDoc = ""
                str_objtipob = "-1"
            End If

            With ds_Orden.Tables("HDR")
                ' The row is created before Clear, so after the Add below the header table holds
                ' exactly this one row when the dataset is sent.
                Dim dtr As DataRow = .NewRow()
                If Not ds_Orden.Tables("HDR").Rows.Count = 0 Then
                    ds_Orden.Tables("HDR").Clear()
                End If
                dtr("NumDoc") = Txt_NumDocumento.Text
                dtr("TipoDoc") = "ORDCOMP"
                dtr("ObjType") = "22"
                dtr("NumDocBase") = If(str_Anulado <> "N", Num_doc, "")
                dtr("TipoDocBase") = str_TipoDoc
                dtr("ObjTypeBase") = str_objtipob
                dtr("FechaCreacion") = Date.Today
                dtr("FechaModificacion") = Date.Today
                dtr("FechaContabilizacion") = DateDesde.Text
                dtr("HoraEmision") = DateTime.Now.TimeOfDay
                dtr("DocStatus") = "O"
                dtr("Anulado") = str_Anulado
                dtr("FechaAnulacion") = DBNull.Value
                dtr("NumDocReferenciaAnulacion") = Num_doc
                dtr("NumDocTargetAnulacion") = ""
                dtr("DocPreliminar") = False
                dtr("Id_Proveedor") = Txt_CodProveedor.Text
                dtr("NombreProvedor") = lbl_NombreProveedor.Text
                dtr("Referencia") = Txt_Referencia.Text
                dtr("Comentario") = Txt_comentario.Text
                dtr("TotalBs") = dec_TotalHDRBs
                dtr("TotalOM") = dec_TotalHDROM
                dtr("Moneda") = Cmb_Moneda.Text
                dtr("Tasa") = CDec(Txt_Tasa.Text)
                dtr("CodAlmacen") = Txt_CodAlmacen.Text
                dtr("NomAlmacen") = Lbl_Almacen.Text
                dtr("CodSucursal") = Globales.ConfigPOS.Sucursal.CodSucursal
                dtr("Sucursal") = Globales.ConfigPOS.Sucursal.NombreSucursal
                dtr("Usuario") = Globales.Usuario
                dtr("NomUsuario") = Globales.Nom_Usuario
                ds_Orden.Tables("HDR").Rows.Add(dtr)
            End With
            ' Header and lines travel together in one call. A numeric reply such as "105" is the
            ' saved document number, and anything else is error text from the service.
            Dim msg As String = Globales.Ws.CreateOrdenDeCompra(ds_Orden)

            If IsNumeric(msg) Then
                MensajeLocal(String.Format("Orden de compras Nro. {0} fue generada correctamente", msg), Globales.TipoMensaje.Exito)
                MsgBox(String.Format("Orden de compras Nro. {0} fue generada correctamente", msg), MsgBoxStyle.Information)
                Return msg
            Else
                MensajeLocal("Hubo un inconveniente al guardar la cabecera de la orden de compras  , contacte al personal de soporte para su corrección", Globales.TipoMensaje.Advertencia)
                MsgBox(msg)
                Return "-1"
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            Return "-1"
        End Try
    End Function

    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click, MenuItemCancelar.Click
        LimpiarControles()
    End Sub

    ''' <summary>
    ''' Replaces ds_Orden with the dataset the service returns for an empty id, then rebinds the
    ''' grid, because the grid would otherwise still point at the previous order's LINE table.
    ''' </summary>
    Public Sub LimpiarControles()
        Txt_NumDocumento.Text = ""
        Correlativos()
        ds_Orden = Globales.Ws.GetOrdenById("")
        Grd_Articulos.DataSource = ds_Orden.Tables("LINE")
        DarFormato()
        lbl_NombreProveedor.Text = ""
        Txt_CodProveedor.Text = ""
        lbl_NombreProveedor.Text = ""
        Txt_CodAlmacen.Text = ""
        Lbl_Almacen.Text = ""
        Txt_Referencia.Text = ""
        Txt_comentario.Text = ""
        Txt_Tasa.Text = FormatNumber(Globales.ConfigPOS.TasaCambio.TasaUsd, 2)
        ' The currency combo defaults to its second item when the configured display currency is
        ' USD in any letter case, and to its first item otherwise.
        If Globales.ConfigPOS.Interfaces.MonedaVisualizaion.ToUpper = "USD" Then
            Cmb_Moneda.SelectedIndex = 1
        Else
            Cmb_Moneda.SelectedIndex = 0
        End If
        Lbl_Estatus.Text = "Nueva Orden"
        Lbl_Estatus.ForeColor = Color.Black
        Txt_Barra.Text = ""
        Txt_Barra.Enabled = True
        Globales.FormatearGrid(Grd_Articulos)
        DateDesde.Value = Date.Today
        Btn_Provedor.Enabled = True
        Btn_BucarAlmacen.Enabled = True
        Btn_Anular.Enabled = False
        Btn_Guardar.Enabled = True
        Btn_Agregar.Enabled = True
        Btn_Eliminar.Enabled = True
        Btn_Imprimir.Enabled = False
        Btn_Importar.Enabled = True
        Btn_Duplicar.Enabled = False
        btn_BusquedaArticulo.Enabled = True
        Btn_BuscarOrden.Enabled = True
        Txt_Referencia.Enabled = True
        Txt_Tasa.Enabled = True
        DateDesde.Enabled = True
        Cmb_Moneda.Enabled = True
        Grd_Articulos.Enabled = True
        LimpiarAgregar()
    End Sub

    ''' <summary>
    ''' The service reply "0" means no goods receipt is linked and the void proceeds. Any other
    ''' number blocks the void, and non-numeric text is shown as an error. A header row must already
    ''' be loaded, since row 0 is read directly.
    ''' </summary>
    Private Sub Btn_Anular_Click(sender As Object, e As EventArgs) Handles Btn_Anular.Click, MenuItemAnular.Click
        Dim str_msg = Globales.Ws.GetVerificaEntradaEnlazadaOrdenDeCompraById(ds_Orden.Tables("HDR").Rows(0).Item("NumDoc"))
        If str_msg = "0" Then
            AnularOrdenCompra()
        ElseIf IsNumeric(str_msg) Then
            MensajeLocal("El documento no puede ser anulado. Existe una entrada de mercancia asociada al documento", Globales.TipoMensaje.Advertencia)
        Else
            MensajeLocal(String.Format("Error: {0}", str_msg), Globales.TipoMensaje.Advertencia)
            MsgBox(String.Format("Error: {0}", str_msg))
        End If
    End Sub

    Private Sub AnularOrdenCompra()
        Dim Num_doc As String = ds_Orden.Tables("HDR").Rows(0).Item("NumDoc")
        ' The void note is put before the existing comment on a new line. A DBNull comment is
        ' formatted as empty text.
        Dim Comentario As String = String.Format("Orden de Compra Anulada.{0}{1}", vbNewLine, ds_Orden.Tables("HDR").Rows(0).Item("Comentario"))
        Dim str_msg = Globales.Ws.UpdateOrdenDeCompraAnuladoById(Num_doc, Comentario, Globales.Usuario, Globales.Nom_Usuario)
        ' The service reports success with "0"; any other text is shown as a warning and the form
        ' keeps the loaded order.
        If str_msg <> "0" Then
            MensajeLocal(str_msg, Globales.TipoMensaje.Advertencia)
        Else
            MensajeLocal("Documento Anulado satisfactoriamente", Globales.TipoMensaje.Exito)
            Btn_Guardar.Enabled = True
            Btn_Agregar.Enabled = True
            LimpiarControles()
        End If
    End Sub


    ''' <summary>
    ''' Keeps the current lines but drops the header, so the next Guardar finds no header and saves
    ''' the copy as a new, non-voided order. The reference is cleared while the comment, supplier
    ''' and warehouse stay.
    ''' </summary>
    Private Sub Btn_Duplicar_Click(sender As Object, e As EventArgs) Handles Btn_Duplicar.Click, MenuItemDuplicar.Click
        Txt_NumDocumento.Text = ""
        DuplicarOrden()

        Btn_Guardar.Enabled = True
        Btn_Cancelar.Enabled = True
        Btn_Duplicar.Enabled = False


        Btn_Anular.Enabled = False
        Btn_Imprimir.Enabled = False

        Btn_BucarAlmacen.Enabled = True
        Btn_Provedor.Enabled = True

        Lbl_Estatus.Text = "Nueva Orden"
        Lbl_Estatus.ForeColor = Color.Black
        Txt_Referencia.Enabled = True
        Txt_Referencia.Text = ""
        DateDesde.Enabled = True
        Cmb_Moneda.Enabled = True
        Txt_Tasa.Enabled = True
        btn_BusquedaArticulo.Enabled = True
        Btn_Agregar.Enabled = True
        Btn_Eliminar.Enabled = True


        Grd_Articulos.Enabled = True
        DarFormato()
    End Sub


    ''' <summary>
    ''' Correlativos runs before the loop because each line takes its NumDoc from Txt_NumDocumento.
    ''' Each line's pending quantity is reset to the full quantity. For example, Cantidad 4 with
    ''' FactorUM 12 gives CantPendienteXUndMed 48, and Estatus goes back to False.
    ''' </summary>
    Private Sub DuplicarOrden()
        Correlativos()
        ds_Orden.Tables("HDR").Clear()
        If ds_Orden.Tables("LINE").Rows.Count > 0 Then
            For i As Integer = 0 To ds_Orden.Tables("LINE").Rows.Count - 1
                ds_Orden.Tables("LINE").Rows(i).Item("NumDoc") = Txt_NumDocumento.Text
                ds_Orden.Tables("LINE").Rows(i).Item("CantPendiente") = ds_Orden.Tables("LINE").Rows(i).Item("Cantidad")
                ds_Orden.Tables("LINE").Rows(i).Item("CantPendienteXUndMed") = ds_Orden.Tables("LINE").Rows(i).Item("Cantidad") * ds_Orden.Tables("LINE").Rows(i).Item("FactorUM")
                ds_Orden.Tables("LINE").Rows(i).Item("Estatus") = False
            Next
        End If
    End Sub


    Private Sub Btn_Imprimir_Click(sender As Object, e As EventArgs) Handles Btn_Imprimir.Click, MenuItemImprimir.Click
        Imprimir()
    End Sub
    ''' <summary>
    ''' The report form reads Data_Reporte and Reporte, so both are set before it is shown. A copy
    ''' of ds_Orden is passed, so later edits on this form do not change the report data. An already
    ''' created report form is closed and reopened so it loads the new data.
    ''' </summary>
    Private Sub Imprimir()
        If Grd_Articulos.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
            Exit Sub
        End If
        Show_Progress(msg_loading, 30)
        Data_Reporte = Nothing
        Reporte = "Orden de Compra"
        Data_Reporte = ds_Orden.Copy
        If ReportsLaunch.Created = False Then
            ReportsLaunch.Show()
        Else
            ReportsLaunch.Close()
            ReportsLaunch.Show()
        End If
        Try
            ' Errors raised while closing the splash are ignored, so printing does not fail on
            ' them.
            CerrarSplashRobusto()
        Catch ex As Exception
        End Try
    End Sub


    Private Sub Btn_BuscarOrden_Click(sender As Object, e As EventArgs) Handles Btn_BuscarOrden.Click
        BuscarOrden()
        ' AndAlso skips the HDR lookup when the dataset has no tables, such as when no order was
        ' chosen and the preset dataset is empty.
        If ds_Orden.Tables.Count > 0 AndAlso ds_Orden.Tables("HDR").Rows.Count > 0 Then
            AsignarOrden()
        End If
    End Sub

    Private Sub BuscarOrden()
        ' ds_Orden is first set to the service result for a placeholder id, so it is what remains
        ' when the dialog returns nothing.
        ds_Orden = Globales.Ws.GetOrdenById("0x0x0x")
        With New Frm_BusquedaTransacciones
            .StartPosition = FormStartPosition.CenterScreen
            .Caso = "ORDEN"
            .Text = "Buscar Orden de Compras"
            .Lbl_Buscar.Text = "Nro. Doc."
            .ShowDialog()
        End With
        ' Only a dialog result with rows in its first table replaces ds_Orden. Reset then empties
        ' the shared dataset so the next search dialog starts clean.
        If Ds_GBusqueda.Tables.Count > 0 AndAlso Ds_GBusqueda.Tables(0).Rows.Count > 0 Then
            ds_Orden = Ds_GBusqueda.Copy
        End If
        Ds_GBusqueda.Reset()
    End Sub


    ''' <summary>
    ''' Each header column that may be DBNull is shown as empty text, or with no currency selected,
    ''' instead of being assigned directly.
    ''' </summary>
    Private Sub AsignarOrden()
        If ds_Orden.Tables("HDR").Rows.Count > 0 Then
            If IsDBNull(ds_Orden.Tables("HDR").Rows(0).Item("NumDoc")) Then
                Txt_NumDocumento.Text = ""
            Else
                Txt_NumDocumento.Text = ds_Orden.Tables("HDR").Rows(0).Item("NumDoc")
            End If

            If IsDBNull(ds_Orden.Tables("HDR").Rows(0).Item("Id_Proveedor")) Then
                Txt_CodProveedor.Text = ""
            Else
                Txt_CodProveedor.Text = ds_Orden.Tables("HDR").Rows(0).Item("Id_Proveedor")
            End If

            If IsDBNull(ds_Orden.Tables("HDR").Rows(0).Item("NombreProvedor")) Then
                lbl_NombreProveedor.Text = ""
            Else
                lbl_NombreProveedor.Text = ds_Orden.Tables("HDR").Rows(0).Item("NombreProvedor")
            End If

            If IsDBNull(ds_Orden.Tables("HDR").Rows(0).Item("CodAlmacen")) Then
                Txt_CodAlmacen.Text = ""
            Else
                Txt_CodAlmacen.Text = ds_Orden.Tables("HDR").Rows(0).Item("CodAlmacen")
            End If
            ' The warehouse is loaded by code right after the code box is filled, before its name
            ' label is set.
            Almacen.CargarAlmacen(Txt_CodAlmacen.Text)

            If IsDBNull(ds_Orden.Tables("HDR").Rows(0).Item("NomAlmacen")) Then
                Lbl_Almacen.Text = ""
            Else
                Lbl_Almacen.Text = ds_Orden.Tables("HDR").Rows(0).Item("NomAlmacen")
            End If

            If IsDBNull(ds_Orden.Tables("HDR").Rows(0).Item("Referencia")) Then
                Txt_Referencia.Text = ""
            Else
                Txt_Referencia.Text = ds_Orden.Tables("HDR").Rows(0).Item("Referencia")
            End If

            If IsDBNull(ds_Orden.Tables("HDR").Rows(0).Item("FechaContabilizacion")) Then
                DateDesde.Text = ""
            Else
                DateDesde.Text = ds_Orden.Tables("HDR").Rows(0).Item("FechaContabilizacion")
            End If

            If IsDBNull(ds_Orden.Tables("HDR").Rows(0).Item("Comentario")) Then
                Txt_comentario.Text = ""
            Else
                Txt_comentario.Text = ds_Orden.Tables("HDR").Rows(0).Item("Comentario")
            End If

            If IsDBNull(ds_Orden.Tables("HDR").Rows(0).Item("Moneda")) Then
                Cmb_Moneda.SelectedIndex = -1
            Else
                Cmb_Moneda.SelectedItem = ds_Orden.Tables("HDR").Rows(0).Item("Moneda")
            End If

            If IsDBNull(ds_Orden.Tables("HDR").Rows(0).Item("Tasa")) Then
                Txt_Tasa.Text = ""
            Else
                Txt_Tasa.Text = FormatNumber(ds_Orden.Tables("HDR").Rows(0).Item("Tasa"), 2)
            End If

            ' The total box shows TotalBs for "Bs" orders and TotalOM for any other currency, each
            ' formatted to two decimals.
            If ds_Orden.Tables("HDR").Rows(0).Item("Moneda") = "Bs" Then
                If IsDBNull(ds_Orden.Tables("HDR").Rows(0).Item("TotalBs")) Then
                    Txt_total.Text = ""
                Else
                    Txt_total.Text = FormatNumber(ds_Orden.Tables("HDR").Rows(0).Item("TotalBs"), 2)
                End If
            Else
                If IsDBNull(ds_Orden.Tables("HDR").Rows(0).Item("TotalOM")) Then
                    Txt_total.Text = ""
                Else
                    Txt_total.Text = FormatNumber(ds_Orden.Tables("HDR").Rows(0).Item("TotalOM"), 2)
                End If
            End If

            Txt_Barra.Enabled = False

            ' "Y" shows Anulado and "C" shows Anulación, and voiding is disabled for both. Any
            ' other flag is decided by DocPreliminar: True means preliminary, while False or
            ' DBNull means saved and voidable.
            Select Case UCase(ds_Orden.Tables("HDR").Rows(0).Item("Anulado"))
                Case "Y"
                    Btn_Anular.Enabled = False
                    Lbl_Estatus.Text = "Anulado"
                    Lbl_Estatus.ForeColor = Color.Red
                Case "C"
                    Btn_Anular.Enabled = False
                    Lbl_Estatus.Text = "Anulación"
                    Lbl_Estatus.ForeColor = Color.Red
                Case Else
                    If IsDBNull(ds_Orden.Tables("HDR").Rows(0).Item("DocPreliminar")) Then
                        Btn_Anular.Enabled = True
                        Lbl_Estatus.Text = "Guardado"
                        Lbl_Estatus.ForeColor = Color.Green
                    Else
                        If ds_Orden.Tables("HDR").Rows(0).Item("DocPreliminar") = True Then
                            Btn_Anular.Enabled = False
                            Lbl_Estatus.Text = "Preliminar"
                            Lbl_Estatus.ForeColor = Color.Yellow
                            Txt_Barra.Enabled = True
                        Else
                            Btn_Anular.Enabled = True
                            Lbl_Estatus.Text = "Guardado"
                            Lbl_Estatus.ForeColor = Color.Green
                        End If
                    End If
            End Select

            '************************************** Articulos 
            If ds_Orden.Tables("LINE").Rows.Count > 0 Then
                Grd_Articulos.DataSource = ds_Orden.Tables("LINE")
                DarFormato()
            End If
            ' Preliminary orders stay editable and savable, except the rate and currency. Every
            ' other status locks the form to read-only, leaving only print and duplicate
            ' available.
            If Lbl_Estatus.Text = "Preliminar" Then
                Btn_Guardar.Enabled = True
                Btn_Anular.Enabled = False
                Btn_Duplicar.Enabled = False
                Btn_Imprimir.Enabled = False
                Btn_Importar.Enabled = True
                Btn_BuscarOrden.Enabled = False
                Btn_Provedor.Enabled = True
                Btn_BucarAlmacen.Enabled = True
                Txt_Referencia.Enabled = True
                Txt_Barra.Enabled = True
                Txt_Tasa.Enabled = False
                Cmb_Moneda.Enabled = False
                DateDesde.Enabled = True
                btn_BusquedaArticulo.Enabled = True
                Btn_Agregar.Enabled = True
                Btn_Eliminar.Enabled = True

                Grd_Articulos.Enabled = True
            Else
                Btn_Guardar.Enabled = False
                Btn_Imprimir.Enabled = True
                Btn_Duplicar.Enabled = True
                Btn_Importar.Enabled = False

                Btn_BuscarOrden.Enabled = False
                Btn_Provedor.Enabled = False
                Btn_BucarAlmacen.Enabled = False
                Txt_Referencia.Enabled = False
                Txt_Tasa.Enabled = False
                Cmb_Moneda.Enabled = False
                DateDesde.Enabled = False
                btn_BusquedaArticulo.Enabled = False
                Btn_Agregar.Enabled = False
                Btn_Eliminar.Enabled = False
                Grd_Articulos.Enabled = False
            End If
            ' Totals are recalculated from the bound lines after the grid and controls are set.
            TotalizarLineas()
        End If
    End Sub


    Private Sub Btn_Provedor_Click(sender As Object, e As EventArgs) Handles Btn_Provedor.Click
        BuscarProveedor()
        If ds_Proveedor.Tables.Count > 0 AndAlso ds_Proveedor.Tables(0).Rows.Count > 0 Then
            AsignarProveedor()
        End If
    End Sub


    ''' <summary>
    ''' The preset from the service for an empty code remains ds_Proveedor when the dialog returns
    ''' no rows.
    ''' </summary>
    Private Sub BuscarProveedor()
        ds_Proveedor = Globales.Ws.GetProveedorByCodigo("")
        With New Frm_Busqueda
            .StartPosition = FormStartPosition.CenterScreen
            .Caso = "PROVEEDOR"
            .Text = "Buscar proveedor"
            .Lbl_Buscar.Text = "Codigo/Nombre"
            .ShowDialog()
        End With
        If Ds_GBusqueda.Tables.Count > 0 AndAlso Ds_GBusqueda.Tables(0).Rows.Count > 0 Then
            ds_Proveedor = Ds_GBusqueda.Copy
        End If
        Ds_GBusqueda.Reset()

    End Sub


    Private Sub AsignarProveedor()
        ' Only the first row of the first table is used, reading Id_Proveedor for the code and
        ' NombreProveedor for the label.
        If ds_Proveedor.Tables.Count > 0 AndAlso ds_Proveedor.Tables(0).Rows.Count > 0 Then
            Txt_CodProveedor.Text = ds_Proveedor.Tables(0).Rows(0).Item("Id_Proveedor")
            lbl_NombreProveedor.Text = ds_Proveedor.Tables(0).Rows(0).Item("NombreProveedor")
        End If
    End Sub

    Private Sub Btn_BucarAlmacen_Click(sender As Object, e As EventArgs) Handles Btn_BucarAlmacen.Click

        BuscarAlmacen()

        If ds_Almacen.Tables.Count > 0 AndAlso ds_Almacen.Tables(0).Rows.Count > 0 Then
            AsignarAlmacen()
        End If

    End Sub


    Private Sub BuscarAlmacen()
        ' The placeholder-id result stays in ds_Almacen when nothing is chosen in the dialog.
        ds_Almacen = Globales.Ws.GetParametrizacion_Almacenes_ById("0x0x0x")
        With New Frm_Busqueda
            .StartPosition = FormStartPosition.CenterScreen
            .Caso = "ALMACEN"
            .Text = "Buscar Almacen"
            .Lbl_Buscar.Text = "Código/Nombre"
            .ShowDialog()
        End With
        If Ds_GBusqueda.Tables.Count > 0 AndAlso Ds_GBusqueda.Tables(0).Rows.Count > 0 Then
            ds_Almacen = Ds_GBusqueda.Copy
        End If
        Ds_GBusqueda.Reset()

    End Sub


    ''' <summary>
    ''' Takes the first row of the chosen warehouse result and loads it into Almacen. It then stamps
    ''' that warehouse and its location requirement onto every existing line.
    ''' </summary>
    Private Sub AsignarAlmacen()
        If ds_Almacen.Tables.Count > 0 AndAlso ds_Almacen.Tables(0).Rows.Count > 0 Then
            Txt_CodAlmacen.Text = ds_Almacen.Tables(0).Rows(0).Item("CodigoAlmacen")
            Lbl_Almacen.Text = ds_Almacen.Tables(0).Rows(0).Item("NombreAlmacen")
            ' CargarAlmacen must run before the loop, because each line copies
            ' Almacen.UbicacionesActivas for the newly chosen warehouse.
            Almacen.CargarAlmacen(Txt_CodAlmacen.Text)

            If ds_Orden.Tables.Count > 0 Then
                If ds_Orden.Tables("LINE").Rows.Count > 0 Then
                    For Each r As DataRow In ds_Orden.Tables("LINE").Rows
                        r("RequiereUbicacion") = Almacen.UbicacionesActivas
                        r("CodAlmacen") = Txt_CodAlmacen.Text
                        r("NomAlmacen") = Lbl_Almacen.Text
                    Next
                    ' AcceptChanges marks every row in the dataset as unchanged, header included,
                    ' so these line edits no longer appear as pending changes.
                    ds_Orden.AcceptChanges()
                End If
            End If
        End If
    End Sub

End Class
