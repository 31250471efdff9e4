' Handles saving, clearing, voiding, duplicating, printing and loading of a goods-transfer request
' held in the DatosSolicitudTraslado DataSet, whose HDR table carries the header row and whose
' LINE table carries the items bound to Grd_Articulos. Guardar sums the LINE rows, builds a fresh
' HDR row from the form controls and sends the whole DataSet to ws, returning the document number
' or "-1". LimpiarControles resets the shared state (NumDocPreliminar, base-document fields, the
' DataSet and control enablement) and is the common end point after a save, cancel or void.
' BuscarSolicitudTraslado replaces the DataSet with a stored document and puts the form in
' editable preliminary mode or read-only saved mode. AsignarAlmacenOrigen and DuplicarTraslado
' rewrite LINE rows and refresh their stock through Globales.Ws.
Imports BELRINIA.Globales
Imports NORVALOR_ComponentesVisuales

Partial Public Class Frm_SolicitudTrasladoMercancia
    Inherits System.Windows.Forms.Form

#Region "De la Funcion"
    ''' <summary>
    ''' Builds and submits the document, storing Preliminar in the header's DocPreliminar column.
    ''' Returns the number the service gives back, or "-1" when the service reports an error or any
    ''' step throws; callers test for "-1" before changing the form.
    ''' </summary>
    Private Function Guardar(ByVal Preliminar As Boolean) As String
        Try
            ' Totals are reset on every call so a retried save does not carry sums from an earlier
            ' attempt.
            dec_TotalHDR = 0
            dec_TotalHDRUsd = 0

            ' The chosen currency decides which line column is summed, and the other total is
            ' derived through the rate in Txt_Tasa. In Bs, line totals 100 and 50 at rate 40 give
            ' Total 150 and TotalUsd 3.75; in USD, a line TotalUsd of 3.75 at rate 40 gives Total
            ' 150.
            If Cmb_Moneda.Text = "Bs" Then
                Dim total As Decimal = 0
                ' With no LINE rows the sum is 0, so the header is built with zero totals.
                total = (From S In DatosSolicitudTraslado.Tables("LINE") Select S.Field(Of Decimal)("Total")).Sum
                dec_TotalHDR = total
                ' A rate of zero raises a division error here and non-numeric rate text fails in
                ' CDec; the Catch turns either into a message box and "-1".
                dec_TotalHDRUsd = dec_TotalHDR / CDec(Txt_Tasa.Text)
            Else
                Dim total As Decimal = 0
                total = (From S In DatosSolicitudTraslado.Tables("LINE") Select S.Field(Of Decimal)("TotalUsd")).Sum
                dec_TotalHDRUsd = total
                dec_TotalHDR = dec_TotalHDRUsd * CDec(Txt_Tasa.Text)
            End If

            Dim Anulado As String = "N"
            Dim NumDocReferenciaAnulacion As String = ""
            ' The base-document type fields are set to their no-base values before being copied
            ' into the header.
            TipoDocBase = ""
            ObjTypeBase = "-1"

            'Carga HDR
            'Se limpia la tabla dt en caso que tenga filas, para no duplicar el ingreso en la Transferencia HDR
            Dim rowH As DataRow = DatosSolicitudTraslado.Tables("HDR").NewRow
            ' The HDR table is emptied so it holds a single header row when sent; the row already
            ' taken from NewRow is detached, so Clear does not affect it.
            If DatosSolicitudTraslado.Tables("HDR").Rows.Count > 0 Then DatosSolicitudTraslado.Tables("HDR").Clear()
            rowH("NumDoc") = Txt_NumDocumento.Text
            rowH("TipoDoc") = "S-TM" 'Solicitud de Traslado de Mercancia
            rowH("ObjType") = "1250000001"
            rowH("NumDocBase") = NumDocBase
            rowH("TipoDocBase") = TipoDocBase
            rowH("ObjTypeBase") = ObjTypeBase
            ' Creation and modification dates store today's date without time, the posting date
            ' comes from the DateDesde text, and the emission time is stored separately as a time
            ' of day.
            rowH("FechaCreacion") = Date.Now.Date()
            rowH("FechaModificacion") = Date.Now.Date()
            rowH("FechaContabilizacion") = DateDesde.Text
            rowH("HoraEmision") = Date.Now.TimeOfDay
            rowH("DocStatus") = "O" ' Open
            rowH("Anulado") = Anulado
            rowH("FechaAnulacion") = DBNull.Value
            rowH("NumDocReferenciaAnulacion") = NumDocReferenciaAnulacion
            rowH("NumDocTargetAnulacion") = ""
            rowH("DocPreliminar") = Preliminar
            rowH("Referencia") = ""
            rowH("Comentario") = Txt_comentario.Text
            rowH("Total") = dec_TotalHDR
            rowH("TotalUsd") = dec_TotalHDRUsd
            rowH("Moneda") = Cmb_Moneda.Text
            ' The stored rate is parsed from the same text used for the totals above, so Total,
            ' TotalUsd and Tasa in the header agree with each other.
            rowH("Tasa") = CDec(Txt_Tasa.Text)
            ' The header's own branch comes from the POS configuration and is kept apart from the
            ' origin and destination branches typed on the form.
            rowH("CodSucursal") = ConfigPOS.Sucursal.CodSucursal
            rowH("Sucursal") = ConfigPOS.Sucursal.NombreSucursal
            rowH("CodSucursalOrigen") = Txt_CodSucOrigen.Text
            rowH("CodAlmOrigen") = Txt_CodAlmOrigen.Text
            rowH("NomAlmOrigen") = Lbl_NomAlmOrigen.Text
            rowH("CodSucursalDestino") = Txt_CodSucDestino.Text
            rowH("CodAlmDestino") = Txt_CodAlmDestino.Text
            rowH("NomAlmDestino") = Lbl_NomAlmDestino.Text
            rowH("Usuario") = Globales.Usuario
            rowH("NomUsuario") = Globales.Nom_Usuario
            DatosSolicitudTraslado.Tables("HDR").Rows.Add(rowH)

            'Envio al webservice
            Dim ArrRes() As String
            ' Header and all LINE rows go in one call; NumDocPreliminar is empty for a new request
            ' and holds the preliminary number when one was loaded, so the same call serves both
            ' cases.
            ArrRes = ws.CreateUpdateSolicitudTrasladoMercancia(DatosSolicitudTraslado, NumDocPreliminar)

            ' A numeric first element means success, and the second element is then the document
            ' number; otherwise the second element is shown as the error text.
            If IsNumeric(ArrRes(0)) Then
                MensajeLocal("Solicitud de Traslado de Mercancia Nro. " & ArrRes(1) & " fue generada correctamente", Globales.TipoMensaje.Exito)
                MsgBox("Solicitud de Traslado de Mercancia Nro. " & ArrRes(1) & " fue generada correctamente", vbInformation)
                Return ArrRes(1)
            Else
                MensajeLocal("Error guardando Solicitud de Traslado de Mercancia, contacte al personal de soporte", Globales.TipoMensaje.Advertencia)
                MsgBox(ArrRes(1))
                Return "-1"
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            Return "-1"
        End Try
    End Function

#End Region

#Region "Del objeto Btn_Cancelar"
    'Cancelar
    Private Sub Btn_Cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Cancelar.Click, MenuItemCancelar.Click
        ' Only a loaded preliminary offers deletion on the server. If the user answers No, the
        ' form is still cleared below while the preliminary stays stored; a delete answer other
        ' than "0" is shown and the form is left untouched.
        If Lbl_Estatus.Text = "Preliminar" Then
            If MessageBox.Show("Desea eliminar el documento preliminar?", "Información del Sistema",
                               MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

                Dim num As String = ws.DeleteSolicitudTrasladoPreliminarById(NumDocPreliminar)

                If num <> "0" Then
                    MensajeLocal(num, Globales.TipoMensaje.Advertencia)
                    Exit Sub
                End If
            End If
        End If

        LimpiarControles()
    End Sub

    ''' <summary>
    ''' Returns the form to a blank new request. Correlativos runs first; then the preliminary and
    ''' base-document state is dropped, so a later Guardar passes no preliminary number.
    ''' </summary>
    Sub LimpiarControles()
        Correlativos()

        NumDocPreliminar = ""
        NumDocBase = ""
        TipoDocBase = ""
        ObjTypeBase = "-1"

        ' The service is queried with an empty number and its result becomes the working DataSet;
        ' its LINE table is rebound to the grid before the grid is formatted.
        DatosSolicitudTraslado = ws.GetSolicitudTrasladoMercanciaById("")
        Grd_Articulos.DataSource = DatosSolicitudTraslado.Tables("LINE")
        DarFormato()
        FormatearGrid(Grd_Articulos)

        Lbl_Estatus.Text = "Nueva Solicitud"
        Lbl_Estatus.ForeColor = Color.Black

        SucursalOrigen()

        Btn_Guardar.Enabled = True
        Btn_Cancelar.Enabled = True
        Btn_Preliminar.Enabled = True
        Btn_Duplicar.Enabled = False
        Btn_Imprimir.Enabled = False

        Btn_BuscarAlmOrigen.Enabled = True
        Btn_BuscarSucDestino.Enabled = True
        Btn_BuscarAlmDestino.Enabled = True

        Txt_CodAlmOrigen.Text = ""
        Lbl_NomAlmOrigen.Text = ""
        Txt_CodSucDestino.Text = ""
        Lbl_NomSucDestino.Text = ""
        Txt_CodAlmDestino.Text = ""
        Lbl_NomAlmDestino.Text = ""
        Txt_comentario.Text = ""

        Txt_Barra.Text = ""
        Txt_Barra.Enabled = True

        DateDesde.Value = Date.Today

        Cmb_Moneda.Enabled = True
        ' The configured display currency picks the combo entry: index 1 when it is "USD" in any
        ' letter case, otherwise index 0.
        If ConfigPOS.Interfaces.MonedaVisualizaion.ToUpper = "USD" Then
            Cmb_Moneda.SelectedIndex = 1
        Else
            Cmb_Moneda.SelectedIndex = 0
        End If

        Txt_Tasa.Enabled = True
        ' The rate text is rounded to two decimals and Guardar later parses this text, so a
        ' configured rate of 36.456 is shown and saved as 36.46.
        Txt_Tasa.Text = FormatNumber(ConfigPOS.TasaCambio.TasaUsd, 2)

        Btn_BusquedaArticulo.Enabled = True
        Btn_Agregar.Enabled = True
        Btn_Eliminar.Enabled = True
        Grd_Articulos.Enabled = True

        LimpiarAgregar()
    End Sub

#End Region

#Region "Del objeto Btn_Preliminar"
    'Preliminar
    Private Sub Btn_Preliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Preliminar.Click, MenuItemPreliminar.Click
        ' Saves only when validation returns "0". The returned number is placed in
        ' Txt_NumDocumento before clearing, and a failed save skips the clearing so the user's
        ' data stays on screen.
        If ValidacionesGuardar(True) = "0" Then
            Dim NumDoc As String = Guardar(True)
            If NumDoc <> "-1" Then
                Txt_NumDocumento.Text = NumDoc
                LimpiarControles()
            End If
        End If
    End Sub

#End Region

#Region "Del objeto Btn_Anular"
    'Anular
    Private Sub Btn_Anular_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Anular.Click, MenuItemAnular.Click
        ' Voiding runs only when the check below returns "0".
        If ValidacionesAnularTraslado() = "0" Then AnularTraslado()
    End Sub

    ''' <summary>
    ''' Returns "0" when the DataSet has tables and at least one line, otherwise "1" after a
    ''' warning; any exception while checking, such as a missing LINE table, also yields "1".
    ''' </summary>
    Private Function ValidacionesAnularTraslado() As String
        Try
            'Valida que los dts este cargados
            If DatosSolicitudTraslado.Tables.Count < 1 Then
                MensajeLocal("Los datos para la Solicitud de Traslado de Mercancia estan incompletos, por favor verifique", Globales.TipoMensaje.Advertencia)
                Return "1"
            End If

            If DatosSolicitudTraslado.Tables("LINE").Rows.Count = 0 Then
                MensajeLocal("No tiene ningun articulo agregado a la Solicitud de Traslado de Mercancia, por favor verifique", Globales.TipoMensaje.Advertencia)
                Return "1"
            End If

            Return "0"
        Catch ex As Exception
            MsgBox(ex.Message)
            Return "1"
        End Try
    End Function

    Private Sub AnularTraslado()
        ' Expects the document's header in position 0 of HDR. The void reason joins a fixed
        ' prefix, a line break and the header comment, so a comment "Error" appears on the line
        ' after the prefix.
        Dim NumDoc As String = DatosSolicitudTraslado.Tables("HDR").Rows(0).Item("NumDoc")
        Dim MotivoAnulado As String = String.Format("Solicitud de Traslado Anulada.{0}{1}", vbCrLf, DatosSolicitudTraslado.Tables("HDR").Rows(0).Item("Comentario"))
        Dim num As String = ws.UpdateNORVALOR_SolicitudTrasladoHDRAnuladoById(NumDoc, MotivoAnulado, Globales.Usuario, Globales.Nom_Usuario)

        ' The service returns "0" on success; any other text is shown as the warning and the form
        ' keeps the document loaded.
        If num <> "0" Then
            MensajeLocal(num, Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If

        MensajeLocal("Documento Anulado satisfactoriamente", Globales.TipoMensaje.Exito)
        Btn_Guardar.Enabled = True
        Btn_Agregar.Enabled = True

        ' After a successful void the form is reset to a blank new request.
        LimpiarControles()
    End Sub

#End Region

#Region "Del Objeto Btn_Duplicar"

    ''' <summary>
    ''' Turns the loaded document into a new editable request: DuplicarTraslado rewrites the lines,
    ''' then the controls are unlocked as for a new request, with voiding, duplicating and printing
    ''' switched off.
    ''' </summary>
    Private Sub Btn_Duplicar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Duplicar.Click, MenuItemDuplicar.Click
        DuplicarTraslado()

        Lbl_Estatus.Text = "Nueva Solicitud"
        Lbl_Estatus.ForeColor = Color.Black

        Btn_Guardar.Enabled = True
        Btn_Preliminar.Enabled = True
        Btn_Cancelar.Enabled = True
        Btn_Duplicar.Enabled = False
        Btn_Anular.Enabled = False
        Btn_Imprimir.Enabled = False

        Btn_BuscarAlmOrigen.Enabled = True
        Btn_BuscarSucDestino.Enabled = True
        Btn_BuscarAlmDestino.Enabled = True

        ' DuplicarTraslado has already copied Txt_NumDocumento into every line's NumDoc, so the
        ' lines keep that value while the box is emptied here.
        Txt_NumDocumento.Text = ""
        DateDesde.Enabled = True
        Cmb_Moneda.Enabled = True

        Txt_Tasa.Enabled = True
        Btn_BusquedaArticulo.Enabled = True
        Btn_Agregar.Enabled = True
        Btn_Eliminar.Enabled = True
        Grd_Articulos.Enabled = True
    End Sub

    ''' <summary>
    ''' Clearing HDR leaves only the lines, so the next Guardar builds a new header from the form.
    ''' </summary>
    Private Sub DuplicarTraslado()
        Correlativos()
        DatosSolicitudTraslado.Tables("HDR").Clear()
        Txt_Barra.Enabled = True

        ' Each line is reset to an unlinked, unprocessed state: base line -1, status False, no
        ' serials, lot "N/A", and pending quantities equal to the full quantities, so Cantidad 10
        ' gives CantPendiente 10.
        If DatosSolicitudTraslado.Tables("LINE").Rows.Count > 0 Then
            For Each r As DataRow In DatosSolicitudTraslado.Tables("LINE").Rows
                r("NumDoc") = Txt_NumDocumento.Text
                r("NroLineaDocBase") = -1
                r("Estatus") = False
                r("CantSeriales") = 0
                r("Lote") = "N/A"
                r("CantPendiente") = r("Cantidad")
                r("CantPendienteXUndMed") = r("CantidadXUndMed")

                Dim dts As New DataSet
                ' Stock is re-read for the line's article in its origin warehouse, one service
                ' call per line; when the service returns no table or no rows the line keeps its
                ' previous Existencia.
                dts = Globales.Ws.GetArticuloExistenciaPorAlmacen(r("CodArticulo"), r("CodAlmOrigen")) 'Cargar Articulos
                If dts.Tables.Count > 0 AndAlso dts.Tables(0).Rows.Count > 0 Then
                    r("Existencia") = dts.Tables(0).Rows(0).Item("Existencia")
                End If
            Next
        End If
    End Sub

#End Region

#Region "Del Objeto Btn_Imprimir"

    Private Sub Btn_Imprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Imprimir.Click, MenuItemImprimir.Click
        Imprimir()
    End Sub

    Private Sub Imprimir()
        ' The grid's row count is the check, so a document with no lines cannot be printed.
        If Grd_Articulos.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
            Exit Sub
        End If

        Show_Progress(msg_loading, 30)

        ' Report data is fetched fresh by the number in Txt_NumDocumento into the shared
        ' Data_Reporte, with Globales.Reporte naming the report to show.
        Data_Reporte = Nothing
        Globales.Reporte = "Solicitud de Traslado de Mercancia"
        Data_Reporte = ws.GetSolicitudTrasladoMercanciaById(Txt_NumDocumento.Text)

        ' A report window that already exists is closed and shown again so it is rebuilt with the
        ' new data rather than showing the previous report.
        If Not ReportsLaunch.Created Then
            ReportsLaunch.Show()
        Else
            ReportsLaunch.Close()
            ReportsLaunch.Show()
        End If

        'cerrar splash y cursor
        Try
            ' Errors while closing the splash are ignored so they do not surface after the report
            ' has opened.
            CerrarSplashRobusto()
        Catch exx As Exception

        End Try

    End Sub

#End Region

#Region "Del Objeto Btn_Buscar"

    ''' <summary>
    ''' Opens the transaction search as a modal dialog configured by its Caso key; this handler
    ''' loads nothing itself.
    ''' </summary>
    Private Sub Btn_BuscarTraslado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_BuscarTraslado.Click
        Dim F As New Frm_BusquedaTransacciones
        F.StartPosition = FormStartPosition.CenterScreen
        F.Caso = "BUSCAR_SOLICITUD_TRASLADO_MERCANCIA"
        F.Text = "Buscar Solicitud de traslado"
        F.Lbl_Buscar.Text = "Nro. Doc."
        F.Txt_Filtro.Focus()
        F.ShowDialog()
    End Sub

    ''' <summary>
    ''' Loads a stored request by number. The form is cleared first, then the DataSet is replaced by
    ''' the service result; with no tables or no header row the form stays blank.
    ''' </summary>
    Public Sub BuscarSolicitudTraslado(ByVal NumDoc As String)
        LimpiarControles()
        DatosSolicitudTraslado = Globales.Ws.GetSolicitudTrasladoMercanciaById(NumDoc)

        'Carga los datos HDR
        If DatosSolicitudTraslado.Tables.Count > 0 Then
            If DatosSolicitudTraslado.Tables("HDR").Rows.Count > 0 Then
                ' Each header field maps DBNull to an empty control value, so DBNull never reaches
                ' a text box.
                If IsDBNull(DatosSolicitudTraslado.Tables("HDR").Rows(0).Item("NumDoc")) Then Txt_NumDocumento.Text = "" Else Txt_NumDocumento.Text = DatosSolicitudTraslado.Tables("HDR").Rows(0).Item("NumDoc")
                If IsDBNull(DatosSolicitudTraslado.Tables("HDR").Rows(0).Item("CodSucursalOrigen")) Then Txt_CodSucOrigen.Text = "" Else Txt_CodSucOrigen.Text = DatosSolicitudTraslado.Tables("HDR").Rows(0).Item("CodSucursalOrigen")
                If IsDBNull(DatosSolicitudTraslado.Tables("HDR").Rows(0).Item("NomSucuralOrigen")) Then Lbl_NomSucOrigen.Text = "" Else Lbl_NomSucOrigen.Text = DatosSolicitudTraslado.Tables("HDR").Rows(0).Item("NomSucuralOrigen")
                If IsDBNull(DatosSolicitudTraslado.Tables("HDR").Rows(0).Item("CodAlmOrigen")) Then Txt_CodAlmOrigen.Text = "" Else Txt_CodAlmOrigen.Text = DatosSolicitudTraslado.Tables("HDR").Rows(0).Item("CodAlmOrigen")

                ' The origin warehouse is loaded into Almacen as soon as its code is known, as
                ' AsignarAlmacenOrigen does when the user picks one.
                Almacen.CargarAlmacen(Txt_CodAlmOrigen.Text)

                If IsDBNull(DatosSolicitudTraslado.Tables("HDR").Rows(0).Item("NomAlmOrigen")) Then Lbl_NomAlmOrigen.Text = "" Else Lbl_NomAlmOrigen.Text = DatosSolicitudTraslado.Tables("HDR").Rows(0).Item("NomAlmOrigen")
                If IsDBNull(DatosSolicitudTraslado.Tables("HDR").Rows(0).Item("CodSucursalDestino")) Then Txt_CodSucDestino.Text = "" Else Txt_CodSucDestino.Text = DatosSolicitudTraslado.Tables("HDR").Rows(0).Item("CodSucursalDestino")
                If IsDBNull(DatosSolicitudTraslado.Tables("HDR").Rows(0).Item("NomSucuralDestino")) Then Lbl_NomSucDestino.Text = "" Else Lbl_NomSucDestino.Text = DatosSolicitudTraslado.Tables("HDR").Rows(0).Item("NomSucuralDestino")
                If IsDBNull(DatosSolicitudTraslado.Tables("HDR").Rows(0).Item("CodAlmDestino")) Then Txt_CodAlmDestino.Text = "" Else Txt_CodAlmDestino.Text = DatosSolicitudTraslado.Tables("HDR").Rows(0).Item("CodAlmDestino")
                If IsDBNull(DatosSolicitudTraslado.Tables("HDR").Rows(0).Item("NomAlmDestino")) Then Lbl_NomAlmDestino.Text = "" Else Lbl_NomAlmDestino.Text = DatosSolicitudTraslado.Tables("HDR").Rows(0).Item("NomAlmDestino")
                If IsDBNull(DatosSolicitudTraslado.Tables("HDR").Rows(0).Item("FechaContabilizacion")) Then DateDesde.Text = "" Else DateDesde.Text = DatosSolicitudTraslado.Tables("HDR").Rows(0).Item("FechaContabilizacion")
                If IsDBNull(DatosSolicitudTraslado.Tables("HDR").Rows(0).Item("Comentario")) Then Txt_comentario.Text = "" Else Txt_comentario.Text = DatosSolicitudTraslado.Tables("HDR").Rows(0).Item("Comentario")
                ' The currency is selected by matching the stored text against the combo items; a
                ' null currency leaves nothing selected.
                If IsDBNull(DatosSolicitudTraslado.Tables("HDR").Rows(0).Item("Moneda")) Then Cmb_Moneda.SelectedIndex = -1 Else Cmb_Moneda.SelectedItem = DatosSolicitudTraslado.Tables("HDR").Rows(0).Item("Moneda")
                If IsDBNull(DatosSolicitudTraslado.Tables("HDR").Rows(0).Item("Tasa")) Then Txt_Tasa.Text = "" Else Txt_Tasa.Text = FormatNumber(DatosSolicitudTraslado.Tables("HDR").Rows(0).Item("Tasa"), 2)

                Txt_Barra.Enabled = False

                ' DocPreliminar decides the mode: True marks a preliminary and sets
                ' NumDocPreliminar so Guardar updates it and Cancel can delete it; False marks a
                ' saved, duplicable document; DBNull is shown as saved with duplication off.
                If IsDBNull(DatosSolicitudTraslado.Tables("HDR").Rows(0).Item("DocPreliminar")) Then
                    Btn_Duplicar.Enabled = False
                    Lbl_Estatus.Text = "Guardado"
                    Lbl_Estatus.ForeColor = Color.Green
                Else
                    If DatosSolicitudTraslado.Tables("HDR").Rows(0).Item("DocPreliminar") Then
                        Btn_Duplicar.Enabled = False
                        Lbl_Estatus.Text = "Preliminar"
                        Lbl_Estatus.ForeColor = Color.Yellow
                        NumDocPreliminar = Txt_NumDocumento.Text
                        Txt_Barra.Enabled = True
                    Else
                        Btn_Duplicar.Enabled = True
                        Lbl_Estatus.Text = "Guardado"
                        Lbl_Estatus.ForeColor = Color.Green
                    End If
                End If

                'Carga los datos LINE
                If DatosSolicitudTraslado.Tables("LINE").Rows.Count > 0 Then
                    ' The mode settings below apply only when the document has lines; a header
                    ' without lines keeps the enablement left by LimpiarControles apart from the
                    ' status set above.
                    Grd_Articulos.DataSource = DatosSolicitudTraslado.Tables("LINE") 'Cargar Articulos
                    DarFormato()

                    ' A preliminary stays editable but its currency and rate are locked, keeping
                    ' the basis its totals were saved with; a saved document locks every edit
                    ' control and allows printing.
                    If Lbl_Estatus.Text = "Preliminar" Then
                        Btn_Guardar.Enabled = True
                        Btn_Preliminar.Enabled = True
                        Btn_Duplicar.Enabled = False
                        Btn_Imprimir.Enabled = False

                        Btn_BuscarAlmOrigen.Enabled = True
                        Btn_BuscarSucDestino.Enabled = True
                        Btn_BuscarAlmDestino.Enabled = True
                        Txt_Barra.Enabled = True

                        Txt_Tasa.Enabled = False
                        Cmb_Moneda.Enabled = False
                        DateDesde.Enabled = True

                        Btn_BusquedaArticulo.Enabled = True
                        Btn_Agregar.Enabled = True
                        Btn_Eliminar.Enabled = True
                        Grd_Articulos.Enabled = True
                    Else
                        Btn_Guardar.Enabled = False
                        Btn_Preliminar.Enabled = False
                        Btn_Imprimir.Enabled = True

                        Btn_BuscarAlmOrigen.Enabled = False
                        Btn_BuscarSucDestino.Enabled = False
                        Btn_BuscarAlmDestino.Enabled = False

                        Txt_Tasa.Enabled = False
                        Cmb_Moneda.Enabled = False
                        DateDesde.Enabled = False

                        Btn_BusquedaArticulo.Enabled = False
                        Btn_Agregar.Enabled = False
                        Btn_Eliminar.Enabled = False
                        Grd_Articulos.Enabled = False
                    End If

                    ' Totals are recomputed after the grid is bound, in both modes.
                    TotalizarLineas()
                End If
            End If
        End If
    End Sub

    Private Sub Btn_BuscarAlmOrigen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_BuscarAlmOrigen.Click
        ' The origin warehouse search needs an origin branch code first.
        If Txt_CodSucOrigen.Text = "" Then
            MensajeLocal("Debe Seleccionar una Sucursal de Origen", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If

        Dim F As New Frm_Busqueda
        F.StartPosition = FormStartPosition.CenterScreen
        F.Caso = "BUSCAR_ALMACEN_ORIGEN_SOLICITUD_TRASLADO_MERCANCIA"
        F.Text = "Buscar Almacen Origen"
        F.Lbl_Buscar.Text = "Codigo/Nombre"
        F.Txt_Filtro.Focus()
        F.ShowDialog()
    End Sub

    ''' <summary>
    ''' Sets the origin warehouse on the form, loads it into Almacen, and moves every line to it.
    ''' </summary>
    Public Overloads Sub AsignarAlmacenOrigen(ByVal CodAlmacen As String, ByVal NomAlmacen As String)
        Txt_CodAlmOrigen.Text = CodAlmacen
        Lbl_NomAlmOrigen.Text = NomAlmacen

        Almacen.CargarAlmacen(Txt_CodAlmOrigen.Text)

        If DatosSolicitudTraslado.Tables.Count > 0 Then
            If DatosSolicitudTraslado.Tables("LINE").Rows.Count > 0 Then
                For Each DTR As DataRow In DatosSolicitudTraslado.Tables("LINE").Rows
                    ' Lines whose previous origin differs lose their serial count and lot and take
                    ' RequiereUbicacion from the new warehouse; the compare ignores case and trims
                    ' the new code, so a line on "alm01" matches a new code "ALM01 " and keeps its
                    ' data.
                    If UCase(DTR("CodAlmOrigen")) <> Txt_CodAlmOrigen.Text.Trim.ToUpper Then
                        DTR("RequiereUbicacion") = Almacen.UbicacionesActivas
                        DTR("CantSeriales") = 0
                        DTR("Lote") = "N/A"
                    End If

                    ' Every line then takes the new code and name and a fresh Existencia for that
                    ' warehouse, one service call per line; lines with no stock result keep their
                    ' old value.
                    DTR("CodAlmOrigen") = Txt_CodAlmOrigen.Text
                    DTR("NomAlmOrigen") = Lbl_NomAlmOrigen.Text

                    Dim dts As New DataSet
                    dts = Globales.Ws.GetArticuloExistenciaPorAlmacen(DTR("CodArticulo"), DTR("CodAlmOrigen")) 'Cargar Articulos
                    If dts.Tables.Count > 0 AndAlso dts.Tables(0).Rows.Count > 0 Then
                        DTR("Existencia") = dts.Tables(0).Rows(0).Item("Existencia")
                    End If
                Next
                ' AcceptChanges marks the rewritten rows as unchanged, so the moves are no longer
                ' tracked as pending edits in the DataSet.
                DatosSolicitudTraslado.AcceptChanges()
            End If
        End If
    End Sub

#End Region
End Class
