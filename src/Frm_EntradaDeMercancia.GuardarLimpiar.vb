' Handles saving, draft-saving, cancelling and resetting of the goods receipt form, using the
' shared dataset ds_Entrada and the web service Ws. Save and draft both run ValidacionesGuardar
' and then Guardar, and they proceed only when validation returns "0". Guardar rebuilds the single
' HDR row from the form fields and sends the whole dataset to Ws.CreateEntradaMercancia. After a
' success, LimpiarControles reloads ds_Entrada, rebinds the grid and puts every control back into
' its new-entry state. Cancel can also delete a draft on the server first.
Imports System.Math
Imports BELRINIA.Globales
Partial Public Class Frm_EntradaDeMercancia
    Inherits System.Windows.Forms.Form

#Region "Procedimientos"
    ''' <summary>
    ''' Reapplies the entry layout on resize once Loaded is set, passing whether an order number is
    ''' present, and silently ignores any exception raised during the reformat.
    ''' </summary>
    Private Sub Frm_EntradaDeMercancia_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Try
            If Loaded Then
                DarFormatoEntrada(Txt_Orden.Text <> "")
            End If

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Fills the currency combo so that index 0 is "Bs" and index 1 is "USD"; LimpiarControles
    ''' relies on these same positions when it picks the default currency.
    ''' </summary>
    Private Sub LLenarComboMoneda()

        Cmb_Moneda.Items.Add("Bs")
        Cmb_Moneda.Items.Add("USD")

        ' The configured display currency is compared in upper case, so "usd" also selects USD;
        ' any other value falls back to Bs.
        If Globales.ConfigPOS.Interfaces.MonedaVisualizaion.ToUpper = "USD" Then
            Cmb_Moneda.SelectedIndex = 1
        Else
            Cmb_Moneda.SelectedIndex = 0

        End If

    End Sub

    ''' <summary>
    ''' Loads the company branch data into ds_DatosSucursal and reports "1" when its first table has
    ''' rows and "0" when it does not; on failure it returns the exception text, which callers
    ''' comparing against "1" treat as undefined.
    ''' </summary>
    Private Function BuscarSucursal() As String
        Try
            'Buscar Sucursal
            ds_DatosSucursal = Ws.GetDatosEmpresaSucursal

            If ds_DatosSucursal.Tables(0).Rows.Count > 0 Then
                Return "1"
            Else
                Return "0"

            End If

        Catch ex As Exception
            Return ex.Message
        End Try
    End Function
    ''' <summary>
    ''' Asks the service for the next entry number and stores it in Correlativo, while the document
    ''' number box is left blank until a save returns the real number.
    ''' </summary>
    Private Sub Correlativos()
        Correlativo = Ws.GetNextEntradaNumber
        Txt_NumDocumento.Text = ""

    End Sub

    ''' <summary>
    ''' The user must accept two prompts, one warning that the document becomes unmodifiable and one
    ''' naming the currency that costs will be updated from, before anything is validated or sent.
    ''' </summary>
    Private Sub Btn_Guardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Guardar.Click, MenuItemGuardar.Click
        Dim DocCreado As String

        'Validar si quiere grabar
        If MessageBox.Show("El documento no podra ser modificado,¿Desea continuar?", "Información del Sistema", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub

        If MessageBox.Show(String.Format("Los costos seran actualizados a partir de la moneda seleccionada en el documento (""{0}"") ,¿Desea continuar?", Cmb_Moneda.Text), "Información del Sistema", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub


        ' Nulls in ds_Entrada are cleared before validation, because the line checks below compare
        ' Cantidad and CostoOM directly with 0.
        LimpiarNulosDataSet(ds_Entrada)

        If ValidacionesGuardar(False) = "0" Then

            ' A full (non-draft) save is made and linked to a purchase order only when the order
            ' box is not empty.
            DocCreado = Guardar(False, Txt_Orden.Text <> "", False)
            ' "-1" is Guardar's failure marker; on failure the form keeps its data so the user can
            ' correct it and retry, while on success it is cleared after the optional print.
            If DocCreado <> "-1" Then
                Txt_NumDocumento.Text = DocCreado
                If MessageBox.Show("Operación exitosa ¿Desea imprimir el documento?", "Información del Sistema", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    Imprimir()
                End If
                LimpiarControles()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Returns "0" when the entry may be saved and "1" at the first failed rule, after showing a
    ''' message and usually focusing the offending control. With Preliminar true, the
    ''' duplicate-reference check and all per-line quantity, cost, serial, IMEI, lot and location
    ''' checks are skipped, so a draft only needs a supplier, warehouse, reference, at least one
    ''' line and a defined branch.
    ''' </summary>
    Private Function ValidacionesGuardar(ByVal Preliminar As Boolean) As String

        Dim StrMensaje As String = "0"

        Try

            If Trim(Txt_CodProveedor.Text).Length = 0 Then
                MensajeLocal("Debe seleccionar un proveedor", Globales.TipoMensaje.Advertencia)
                Txt_CodProveedor.Focus()
                Return "1"
            End If

            If Trim(Txt_CodAlmacen.Text).Length = 0 Then
                MensajeLocal("Debe seleccionar un Almacen", Globales.TipoMensaje.Advertencia)
                Txt_CodAlmacen.Focus()
                Return "1"
            End If

            If Trim(Txt_Referencia.Text).Length = 0 Then
                MsgBox("Debe agregue un Nro. de referencia")
                Txt_Referencia.Focus()
                Return "1"
            End If


            ' A final save rejects a supplier reference that the service already links to another
            ' receipt for the same supplier; a non-blank return value is the number of that
            ' receipt.
            If Not Preliminar AndAlso Trim(Txt_Referencia.Text).Length > 0 AndAlso Not String.IsNullOrWhiteSpace(Txt_Referencia.Text) Then
                Dim DocReferencia As String = Ws.GetVerificarReferenciaEntradaDeMercancia(Trim(Txt_Referencia.Text), Trim(Txt_CodProveedor.Text))

                If Not String.IsNullOrWhiteSpace(DocReferencia) AndAlso DocReferencia <> "" Then
                    MensajeLocal("El Nro. de Referencia ya está asociado a la Entrada de Mercancia Nro.: " & DocReferencia, Globales.TipoMensaje.Advertencia)
                    Txt_Referencia.Focus()
                    Return "1"
                End If
            End If

            If Grd_Articulos.Rows.Count = 0 Then
                MensajeLocal("Debe agregar un articulo", Globales.TipoMensaje.Advertencia)
                Txt_CodArticulo.Focus()
                Return "1"
            End If

            ' Both grid rows and the LINE table must be non-empty, because the grid shows the LINE
            ' table but the two checks are made separately.
            If ds_Entrada.Tables.Count < 1 Then
                MensajeLocal("Los datos para la entrada por compras estan incompletos, por favor verifique", Globales.TipoMensaje.Advertencia)
                Return "1"
            End If

            If ds_Entrada.Tables("LINE").Rows.Count = 0 Then
                MensajeLocal("No tiene ningun articulo agregado a la entrada, por favor verifique", Globales.TipoMensaje.Advertencia)
                Return "1"
            End If

            If Not Preliminar Then

                Dim ExisteCostoCero As Boolean = False
                ' The loop stops at the first line whose quantity or CostoOM is zero; StrMensaje
                ' is reset to "0" on each line that has a quantity, so only the line that
                ' triggered Exit For decides the result.
                For Each LineEntrada As DataRow In ds_Entrada.Tables("LINE").Rows
                    If LineEntrada("Cantidad") = 0 Then
                        MensajeLocal(String.Format("No ha indicado la cantidad en el Articulo:{0}, Nro.Linea:{1}", LineEntrada("CodArticulo"), LineEntrada("NroLinea")), Globales.TipoMensaje.Advertencia)
                        StrMensaje = "1"
                        Exit For
                    Else
                        StrMensaje = "0"
                    End If

                    If LineEntrada("CostoOM") = 0 Then
                        MensajeLocal(String.Format("No ha indicado el costo del Articulo:{0}, Nro.Linea:{1}", LineEntrada("CodArticulo"), LineEntrada("NroLinea")), Globales.TipoMensaje.Advertencia)
                        ExisteCostoCero = True
                        Exit For
                    End If
                Next

                If StrMensaje = "1" Then Return "1"

                If ExisteCostoCero Then Return "1"
                'Verificar Seriales (Es obligatorio llenar todos los seriales)
                For Each LineEntrada As DataRow In ds_Entrada.Tables("LINE").Rows
                    ' For serialized or IMEI lines, the number of SERIAL rows tied to the line
                    ' must equal its quantity exactly: a line with Cantidad 3 and only two SERIAL
                    ' rows fails here before any stock lookup.
                    If LineEntrada("Serializado") = True Or LineEntrada("IMEI") = True Then

                        If ds_Entrada.Tables("SERIAL").AsEnumerable.Where(Function(s) s("NroLineaDoc") = LineEntrada("NroLinea")).Count <> LineEntrada("Cantidad") Then
                            MensajeLocal(String.Format("No se han cargado los seriales para el articulo:{0}, Nro.Linea:{1}", LineEntrada("CodArticulo"), LineEntrada("NroLinea")), Globales.TipoMensaje.Advertencia)
                            Return "1"
                        End If
                        Dim dr As DataRow
                        If LineEntrada("Serializado") = True Then
                            ' Each serial is rejected if the stock lookup returns any row with
                            ' Disponible = True, meaning it is already in stock, or if it already
                            ' appears in a draft receipt whose number differs from the one in
                            ' Txt_NumDocumento.
                            Dim Seriales() As DataRow = ds_Entrada.Tables("SERIAL").Select("NroLineaDoc = " & LineEntrada("NroLinea"))
                            If Seriales.Length > 0 Then
                                Dim ExisteSerialDoc As Boolean = False
                                For Each dr In Seriales
                                    'Verificar disponibilidad 
                                    Dim dsDisponibilidad As New DataSet
                                    dsDisponibilidad.Reset()
                                    dsDisponibilidad = Ws.GetDisponiblidaSerial_Articulo(dr.Item("CodArticulo"), dr.Item("Serial"))
                                    If dsDisponibilidad.Tables.Count > 0 Then
                                        If dsDisponibilidad.Tables(0).Rows.Count > 0 Then
                                            ' The filter expression is built with String.Format on
                                            ' True, so the condition compares the Disponible
                                            ' column against the formatted boolean.
                                            Dim SerialEnStock() As DataRow = dsDisponibilidad.Tables(0).Select(String.Format("Disponible ={0}", True))
                                            If SerialEnStock.Length > 0 Then
                                                ExisteSerialDoc = True
                                                MensajeLocal(String.Format("El Serial ya le pertenece al Artículo:{0}, en el Almacen:{1} en la base de datos", SerialEnStock.First.Item("CodArticulo"), SerialEnStock.First.Item("Almacen")), Globales.TipoMensaje.Advertencia)
                                                Exit For
                                            End If
                                        End If
                                    End If


                                    Dim dsVerificacionSrepre As DataSet = Ws.GetVerificacionSerial_Articulo_EntradaPreliminar(dr.Item("CodArticulo"), dr.Item("Serial"))
                                    If dsVerificacionSrepre.Tables.Count > 0 AndAlso dsVerificacionSrepre.Tables(0).Rows.Count > 0 Then
                                        If Trim(dsVerificacionSrepre.Tables(0).Rows(0).Item("NumDoc")) <> Trim(Txt_NumDocumento.Text) Then
                                            ExisteSerialDoc = True
                                            MensajeLocal("El serial ya está ingresado en la entrada de mercancía preliminar: " & dsVerificacionSrepre.Tables(0).Rows(0).Item("NumDoc"), Globales.TipoMensaje.Advertencia)
                                            Exit For
                                        End If
                                    End If
                                Next

                                ' Exit For only leaves the serial loop, so this flag is what turns
                                ' a rejected serial into a failed validation.
                                If ExisteSerialDoc Then Return "1"

                            End If
                        End If

                        If LineEntrada("IMEI") = True Then
                            ' Performs the same two checks as the serial block, but against the
                            ' IMEI column and the IMEI service methods. A line flagged both
                            ' Serializado and IMEI goes through both checks on its SERIAL rows.
                            Dim Seriales() As DataRow = ds_Entrada.Tables("SERIAL").Select("NroLineaDoc = " & LineEntrada("NroLinea"))
                            If Seriales.Length > 0 Then
                                Dim ExisteSerialDoc As Boolean = False
                                For Each dr In Seriales
                                    'Verificar disponibilidad 
                                    Dim dsDisponibilidad As New DataSet
                                    dsDisponibilidad.Reset()
                                    dsDisponibilidad = Ws.GetDisponiblidaIMEI_Articulo(dr.Item("CodArticulo"), dr.Item("IMEI"))
                                    If dsDisponibilidad.Tables.Count > 0 Then
                                        If dsDisponibilidad.Tables(0).Rows.Count > 0 Then
                                            Dim SerialEnStock() As DataRow = dsDisponibilidad.Tables(0).Select(String.Format("Disponible ={0}", True))
                                            If SerialEnStock.Length > 0 Then
                                                ExisteSerialDoc = True
                                                MensajeLocal(String.Format("El IMEI ya le pertenece al Artículo:{0}, en el Almacen:{1} en la base de datos", SerialEnStock.First.Item("CodArticulo"), SerialEnStock.First.Item("Almacen")), Globales.TipoMensaje.Advertencia)
                                                Exit For
                                            End If
                                        End If
                                    End If

                                    Dim dsVerificacionSrepre As DataSet = Ws.GetVerificacionIMEI_Articulo_EntradaPreliminar(dr.Item("CodArticulo"), dr.Item("IMEI"))
                                    If dsVerificacionSrepre.Tables.Count > 0 AndAlso dsVerificacionSrepre.Tables(0).Rows.Count > 0 Then
                                        If Trim(dsVerificacionSrepre.Tables(0).Rows(0).Item("NumDoc")) <> Trim(Txt_NumDocumento.Text) Then
                                            MensajeLocal("El IMEI ya está ingresado en la entrada de mercancía preliminar: " & dsVerificacionSrepre.Tables(0).Rows(0).Item("NumDoc"), Globales.TipoMensaje.Advertencia)
                                            ExisteSerialDoc = True
                                            Exit For
                                        End If
                                    End If
                                Next

                                If ExisteSerialDoc Then Return "1"

                            End If
                        End If

                    End If

                    If LineEntrada("ArtLote") Then
                        ' Lot quantities for the line must add up to the line quantity; for
                        ' example, a line of 10 with lots of 4 and 6 passes, while lots of 4 and 5
                        ' fail.
                        If ds_Entrada.Tables("LOTES").AsEnumerable.Where(Function(s) s("NroLineaDoc") = LineEntrada("NroLinea")).Sum(Function(s) s.Field(Of Decimal)("Cantidad")) <> LineEntrada("Cantidad") Then
                            MensajeLocal(String.Format("No se han cargado los Números de Lote para el articulo:{0}, Nro.Linea:{1}", LineEntrada("CodArticulo"), LineEntrada("NroLinea")), Globales.TipoMensaje.Advertencia)
                            Return "1"
                        End If
                    End If

                    If LineEntrada("RequiereUbicacion") Then
                        ' Location quantities are summed and compared in the same way as lots, so
                        ' every unit of the line must be assigned a location.
                        If ds_Entrada.Tables("UBICACIONES").AsEnumerable.Where(Function(s) s("NroLineaDoc") = LineEntrada("NroLinea")).Sum(Function(s) s.Field(Of Decimal)("Cantidad")) <> LineEntrada("Cantidad") Then
                            MensajeLocal(String.Format("No se han cargado las Ubicaciones para el articulo:{0}, Nro.Linea:{1}", LineEntrada("CodArticulo"), LineEntrada("NroLinea")), Globales.TipoMensaje.Advertencia)
                            Return "1"
                        End If
                    End If

                Next
            End If 'Fin de preliminar

            'Verificar que si este definida la sucursal
            If BuscarSucursal() <> "1" Then
                ' The branch check runs for drafts and final saves alike, and it makes a service
                ' call on every validation.
                MensajeLocal("La sucursal no está definida.", Globales.TipoMensaje.Advertencia)
                Return "1"

            End If

            Return "0"
        Catch ex As Exception
            ' Any unexpected error is shown to the user and counts as a failed validation rather
            ' than being passed to the caller.
            MsgBox(ex.Message)
            Return "1"
        End Try
    End Function
    ''' <summary>
    ''' Builds the header for a draft, final or cancellation receipt and submits ds_Entrada,
    ''' returning the created document number or "-1" on any failure. The header totals are derived
    ''' from the line totals in the currency chosen in the combo, converted with the rate typed in
    ''' Txt_Tasa.
    ''' </summary>
    Private Function Guardar(ByVal Preliminar As Boolean, ByVal FromOrden As Boolean, ByVal Anulacion As Boolean) As String
        Try
            dec_TotalHDRBs = 0
            dec_TotalHDROM = 0
            Dim DocCreado() As String
            'La entrada de mercancia se calcula a partir de la moneda seleccionada en el encabezado


            If Cmb_Moneda.Text = "Bs" Then
                ' In Bs mode the line Bs totals are summed and divided by the rate: lines
                ' totalling 3650 Bs at a rate of 36.50 give a foreign-currency total of 100. A
                ' zero rate raises an exception here, which the Catch turns into "-1".
                dec_TotalHDRBs = ds_Entrada.Tables("LINE").AsEnumerable.Sum(Function(S) S.Field(Of Decimal)("TotalBs"))
                dec_TotalHDROM = dec_TotalHDRBs / CDec(Txt_Tasa.Text)
            Else

                ' In USD mode the foreign-currency line totals are summed and multiplied by the
                ' rate, so 100 at 36.50 gives 3650 Bs.
                dec_TotalHDROM = ds_Entrada.Tables("LINE").AsEnumerable.Sum(Function(S) S.Field(Of Decimal)("TotalOM"))
                dec_TotalHDRBs = dec_TotalHDROM * CDec(Txt_Tasa.Text)

            End If

            Dim NroOrden As String = ""
            Dim TipoDoc As String = "N"
            Dim TipoDocBase As String = ""
            Dim NroDocBase As String = ""
            Dim ObjTypeBase As String = "-1"

            ' For a cancellation, the base document number is read from the existing HDR row; this
            ' must happen before that table is cleared further down.
            If Anulacion Then
                TipoDoc = "C"
                NroDocBase = ds_Entrada.Tables("HDR").Rows(0).Item("NumDocReferenciaAnulacion")
            Else
                TipoDoc = "N"
            End If

            If FromOrden Then
                NroOrden = Txt_Orden.Text
            Else
                NroOrden = ""
            End If


            'Definir el tipo del documento base  y el objtype
            If TipoDoc <> "N" Then
                TipoDocBase = "EMC"
                ObjTypeBase = "20"
            Else
                If NroOrden <> "" Then
                    TipoDocBase = "ORDCOMP"
                    ObjTypeBase = "22"
                Else
                    TipoDocBase = ""
                    ObjTypeBase = "-1"
                End If
            End If

            'Creando Encabezado

            'Si hay data en la tabla de encabezado el metodo inserta una nueva linea en el datarow, esto no es deseado 
            If ds_Entrada.Tables("HDR").Rows.Count > 0 Then
                ' HDR is emptied so that exactly one header row goes to the service.
                ds_Entrada.Tables("HDR").Clear()
            End If

            Dim dr_newrowHDR As DataRow
            dr_newrowHDR = ds_Entrada.Tables("HDR").NewRow
            dr_newrowHDR("NumDoc") = Txt_NumDocumento.Text
            ' A cancellation header is typed ANU and closed ("C"), while a normal one is typed EMC
            ' and open ("O"); the Anulado column stores the raw type letter.
            dr_newrowHDR("TipoDoc") = If(TipoDoc = "C", "ANU", "EMC")
            dr_newrowHDR("ObjType") = "20"
            dr_newrowHDR("NumDocBase") = If(TipoDoc <> "N", NroDocBase, NroOrden)
            dr_newrowHDR("TipoDocBase") = TipoDocBase
            dr_newrowHDR("ObjTypeBase") = ObjTypeBase

            dr_newrowHDR("FechaCreacion") = Date.Today 'fecha local actual
            dr_newrowHDR("FechaModificacion") = Date.Today 'fecha local actual
            ' The posting date is taken from the date picker text, while creation and modification
            ' dates are always today's local date.
            dr_newrowHDR("FechaContabilizacion") = DateDesde.Text
            dr_newrowHDR("HoraEmision") = Date.Now.TimeOfDay 'Tiempo actual
            dr_newrowHDR("DocStatus") = If(TipoDoc <> "N", "C", "O")
            dr_newrowHDR("Anulado") = TipoDoc
            dr_newrowHDR("FechaAnulacion") = DBNull.Value
            dr_newrowHDR("NumDocReferenciaAnulacion") = NroDocBase
            dr_newrowHDR("NumDocTargetAnulacion") = ""
            dr_newrowHDR("DocPreliminar") = Preliminar
            dr_newrowHDR("Id_Proveedor") = Txt_CodProveedor.Text
            dr_newrowHDR("NombreProvedor") = lbl_NombreProveedor.Text
            dr_newrowHDR("Referencia") = Txt_Referencia.Text
            dr_newrowHDR("Comentario") = Txt_comentario.Text

            dr_newrowHDR("TotalBs") = dec_TotalHDRBs
            dr_newrowHDR("TotalOM") = dec_TotalHDROM
            dr_newrowHDR("Moneda") = Cmb_Moneda.Text
            dr_newrowHDR("Tasa") = CDec(Txt_Tasa.Text)

            dr_newrowHDR("CodAlmacen") = Txt_CodAlmacen.Text
            dr_newrowHDR("NomAlmacen") = Lbl_Almacen.Text
            dr_newrowHDR("CodSucursal") = Globales.ConfigPOS.Sucursal.CodSucursal
            dr_newrowHDR("Sucursal") = Globales.ConfigPOS.Sucursal.NombreSucursal
            dr_newrowHDR("Usuario") = Globales.Usuario
            dr_newrowHDR("NomUsuario") = Globales.Nom_Usuario
            ds_Entrada.Tables("HDR").Rows.Add(dr_newrowHDR)


            ' The draft number is sent along with the dataset, and it is empty unless a draft is
            ' currently loaded.
            DocCreado = Ws.CreateEntradaMercancia(ds_Entrada, Me.NumDocPreliminar)

            ' The service answers with an array whose first element is numeric on success, with
            ' the second holding the new document number; otherwise the second element holds the
            ' error text.
            If DocCreado IsNot Nothing AndAlso IsNumeric(DocCreado(0)) Then
                MensajeLocal(String.Format("Entrada de Mercancia por compras Nro. {0} fue generada correctamente", DocCreado(1)), Globales.TipoMensaje.Exito)
                MsgBox(String.Format("Entrada de Mercancia por compras Nro. {0} fue generada correctamente", DocCreado(1)), MsgBoxStyle.Information)

                Return DocCreado(1)
            Else
                ' A null answer is reported with a fixed text instead of being indexed, so a
                ' missing response becomes a normal "-1" failure.
                Dim str As String = If(DocCreado IsNot Nothing, DocCreado(1), "Respuesta nula del servidor")
                MensajeLocal("Error guardando Entrada: " & str, Globales.TipoMensaje.Advertencia)
                MsgBox(str)
                Return "-1"
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            Return "-1"
        End Try

    End Function
    ''' <summary>
    ''' Only when the status shows a loaded draft does it offer to delete that draft on the server.
    ''' A non-"0" reply is shown and leaves the form untouched, while declining the prompt still
    ''' clears the form.
    ''' </summary>
    Private Sub Btn_Cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Cancelar.Click, MenuItemCancelar.Click
        Dim R As String
        If Lbl_Estatus.Text = "Preliminar" Then
            If MessageBox.Show("Desea eliminar el documento preliminar?", "Información del Sistema", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                R = Ws.DeleteEntradaPreliminarById(NumDocPreliminar)
                If R <> "0" Then
                    MensajeLocal(R, Globales.TipoMensaje.Advertencia)
                    Exit Sub
                End If
            End If
        End If
        LimpiarControles()

    End Sub
    ''' <summary>
    ''' Resets the form to a new, unsaved entry. It first gets a new correlative and forgets any
    ''' draft number, then reloads ds_Entrada from the service and binds its LINE table to the grid
    ''' before the grid is formatted.
    ''' </summary>
    Public Sub LimpiarControles()
        Correlativos()
        NumDocPreliminar = ""
        ds_Entrada = Ws.GetEntradaById("")
        Grd_Articulos.DataSource = ds_Entrada.Tables("LINE")
        DarFormatoEntrada(False)
        FormatearGrid(Grd_Articulos)

        ' These controls reverse what the show, draft and cancel states disable: editing, draft,
        ' import and search are enabled, while cancel-document, duplicate and print are disabled
        ' because no saved document is loaded.
        Lbl_Estatus.Text = "Nueva Entrada"
        Lbl_Estatus.ForeColor = Color.Black

        Btn_Guardar.Enabled = True
        Btn_Cancelar.Enabled = True
        Btn_Preliminar.Enabled = True
        Btn_Anular.Enabled = False
        Btn_Duplicar.Enabled = False
        Btn_Imprimir.Enabled = False
        Btn_Importar.Enabled = True
        Btn_BuscarOrden.Enabled = True
        Btn_Provedor.Enabled = True
        Btn_BucarAlmacen.Enabled = True

        Txt_Orden.Text = ""
        Txt_CodProveedor.Text = ""
        lbl_NombreProveedor.Text = ""

        Txt_CodAlmacen.Text = ""
        Lbl_Almacen.Text = ""
        Txt_Referencia.Enabled = True
        Txt_Referencia.Text = ""

        Txt_comentario.Text = ""

        Txt_Barra.Text = ""
        Txt_Barra.Enabled = True
        DateDesde.Enabled = True
        DateDesde.Value = Date.Today

        Cmb_Moneda.Enabled = True

        ' BanderaCambioMoneda is false exactly while the default currency is being selected, and
        ' IndiceMonedaAnterior is then set to match it, so the recorded previous index always
        ' starts equal to the current selection.
        BanderaCambioMoneda = False
        If Globales.ConfigPOS.Interfaces.MonedaVisualizaion.ToUpper = "USD" Then
            Cmb_Moneda.SelectedIndex = 1
        Else
            Cmb_Moneda.SelectedIndex = 0
        End If
        BanderaCambioMoneda = True
        IndiceMonedaAnterior = Cmb_Moneda.SelectedIndex


        Txt_Tasa.Enabled = True
        ' The rate box is refilled with the configured USD rate formatted to two decimals, which
        ' Guardar later reads back through CDec.
        Txt_Tasa.Text = FormatNumber(Globales.ConfigPOS.TasaCambio.TasaUsd, 2)

        Btn_BusquedaArticulo.Enabled = True
        Btn_Agregar.Enabled = True
        Btn_Eliminar.Enabled = True
        Grd_Articulos.Enabled = True

        ' The item entry fields are reset last, after the grid and header controls are already in
        ' their new-entry state.
        LimpiarAgregar()

    End Sub
    ''' <summary>
    ''' A draft uses the lighter validation and is saved with Preliminar true, with no confirmation
    ''' prompts and no print offer; on success the form is cleared at once.
    ''' </summary>
    Private Sub Btn_Preliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Preliminar.Click, MenuItemPreliminar.Click
        Dim DocCreado As String
        If ValidacionesGuardar(True) = "0" Then
            'La validacion la hizo el metodo
            DocCreado = Guardar(True, Txt_Orden.Text <> "", False)
            If DocCreado <> "-1" Then
                Txt_NumDocumento.Text = DocCreado
                LimpiarControles()
            End If

        End If
    End Sub
    ''' <summary>
    ''' Cancelling an existing receipt first passes its own validation, which must return "0" just
    ''' like ValidacionesGuardar, before AnularEntrada runs.
    ''' </summary>
    Private Sub Btn_Anular_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Anular.Click, MenuItemAnular.Click

        If ValidacionesAnularEntrada() = "0" Then
            AnularEntrada()

        End If
    End Sub

#End Region
End Class
