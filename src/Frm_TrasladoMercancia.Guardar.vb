' Saves a merchandise transfer document from this form. The save button asks for confirmation,
' validates, then builds a header row and sends the whole DatosTraslados dataset to the web
' service Ws. ValidacionesGuardar returns "0" to allow the save, or "1" after it has shown a
' warning. Guardar returns the service's document number, or "-1" on failure. Both read the shared
' DatosTraslados tables (HDR, LINE, SERIAL, LOTES, UBICACIONES) and form fields such as NumDocBase
' and NumDocPreliminar. Cancel can delete a preliminary draft through the service before it clears
' the form.
Option Explicit On

Imports System.Data.SqlClient

Partial Public Class Frm_TrasladoMercancia
    Inherits System.Windows.Forms.Form

#Region "Eventos Botones Menu"

    ''' <summary>
    ''' Serves both the button and the menu item. The steps run in a fixed order: confirmation, then
    ''' validation with Preliminar False so the stock, serial, lot and location checks run, then
    ''' Guardar as a final, non-cancelling document. A failure at any step stops the save and leaves
    ''' the form untouched.
    ''' </summary>
    Private Sub Btn_Guardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Guardar.Click, MenuItemGuardar.Click
        Dim Respuesta As String, NumDoc As String

        If MessageBox.Show("El documento no podra ser modificado,¿Desea continuar?", "Información del Sistema", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        '***Validando Campos***
        Respuesta = ValidacionesGuardar(False)
        ' Any value other than "0" means ValidacionesGuardar has already shown the reason, so the
        ' handler just stops.
        If Respuesta <> "0" Then
            Exit Sub
        End If

        ' "-1" is the failure value from Guardar. On success, the number returned by the service
        ' is shown in Txt_NumDocumento.
        NumDoc = Guardar(False, False)
        If NumDoc <> "-1" Then
            Txt_NumDocumento.Text = NumDoc
            If MessageBox.Show("Operación exitosa ¿Desea imprimir el documento?", "Información del Sistema", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Imprimir()
            End If

            ' This runs after the optional print, so the controls still hold the saved document
            ' when Imprimir is called.
            LimpiarControles()

            ' When CLoseFormOnFinish is set, the new number goes to
            ' Frm_SolicitudTrasladoMercanciaRecibidas.RespuestaTraslado and the form closes and is
            ' disposed. Otherwise the form stays open, empty, for a new document.
            If CLoseFormOnFinish Then
                Frm_SolicitudTrasladoMercanciaRecibidas.RespuestaTraslado = NumDoc
                Me.Close()
                Me.Dispose()
            End If
        End If

    End Sub


#End Region

#Region "Guardar"

    ''' <summary>
    ''' Checks run in order and stop at the first failure, which returns "1" after a warning. Header
    ''' fields and the grid come first, then the dataset. With Preliminar True only these structural
    ''' checks run. Otherwise each LINE row is also checked for quantity, stock, serials or IMEIs,
    ''' lots and locations, using live service queries. Any exception is shown and counts as a
    ''' failure.
    ''' </summary>
    Private Function ValidacionesGuardar(ByVal Preliminar As Boolean) As String
        Try
            If Trim(Txt_CodSucOrigen.Text).Length = 0 Then
                MensajeLocal("Debe de seleccionar una Sucursal  de Origen", Globales.TipoMensaje.Advertencia)
                Txt_CodAlmOrigen.Focus()
                Return "1"
            End If

            If Trim(Txt_CodAlmOrigen.Text).Length = 0 Then
                MensajeLocal("Debe de seleccionar un Almacen de Origen", Globales.TipoMensaje.Advertencia)
                Txt_CodAlmOrigen.Focus()
                Return "1"
            End If

            If Trim(Txt_CodSucDestino.Text).Length = 0 Then
                MensajeLocal("Debe de seleccionar una Sucursal de Destino", Globales.TipoMensaje.Advertencia)
                Txt_CodSucDestino.Focus()
                Return "1"
            End If

            If Trim(Txt_CodAlmDestino.Text).Length = 0 Then
                MensajeLocal("Debe de seleccionar un Almacen de Destino", Globales.TipoMensaje.Advertencia)
                Txt_CodAlmDestino.Focus()
                Return "1"
            End If

            If Grd_Articulos.Rows.Count = 0 Then
                MensajeLocal("Debe agregar un articulo", Globales.TipoMensaje.Advertencia)
                Txt_CodArticulo.Focus()
                Return "1"
            End If


            ' The grid and the LINE table are checked separately, since the save reads only the
            ' dataset.
            If DatosTraslados.Tables.Count < 1 Then
                MensajeLocal("Los datos para el Traslado de Mercancia estan incompletos, por favor verifique", Globales.TipoMensaje.Advertencia)
                Return "1"
            End If

            If DatosTraslados.Tables("LINE").Rows.Count = 0 Then
                MensajeLocal("No tiene ningun articulo agregado a el Traslado de Mercancia, por favor verifique", Globales.TipoMensaje.Advertencia)
                Return "1"
            End If

            If Preliminar = False Then

                ' The first line with Cantidad 0 is reported and ends the scan. This happens
                ' before any per-line service query, so no stock lookups are made while a quantity
                ' is missing.
                Dim EvaluaCantidad_cero As Boolean = False
                For Each row As DataRow In DatosTraslados.Tables("LINE").Rows
                    If row("Cantidad") = 0 Then
                        MensajeLocal(String.Format("No ha indicado la cantidad en el Articulo:{0}, Nro.Linea:{1}", row("CodArticulo"), row("NroLinea")), Globales.TipoMensaje.Advertencia)
                        EvaluaCantidad_cero = "1"
                        Exit For
                    Else
                        EvaluaCantidad_cero = "0"
                    End If
                Next

                If EvaluaCantidad_cero = "1" Then
                    Return "1"
                End If


                For Each Linea As DataRow In DatosTraslados.Tables("LINE").Rows
                    Dim DsExistencias As New DataSet
                    ' Replaces the line's Existencia with the current stock in the origin
                    ' warehouse. If the service returns no table or no row, the stored value is
                    ' kept and used below.
                    DsExistencias = Ws.GetArticuloExistenciaPorAlmacen(Linea("CodArticulo"), Linea("CodAlmOrigen"))

                    If DsExistencias.Tables.Count > 0 Then
                        If DsExistencias.Tables(0).Rows.Count > 0 Then
                            Linea("Existencia") = DsExistencias.Tables(0).Rows(0)("Existencia")
                        End If
                    End If

                    ' Stock is compared against CantidadXUndMed, not Cantidad. For example,
                    ' Existencia 10 and CantidadXUndMed 12 give −2, and the save is refused.
                    If Linea("Existencia") - Linea("CantidadXUndMed") < 0 Then
                        MensajeLocal(String.Format("El inventario recae en negativo para el articulo:{0}, Nro.Linea:{1}", Linea("CodArticulo"), Linea("NroLinea")), Globales.TipoMensaje.Advertencia)
                        Return "1"
                    End If

                    ' Serialized and IMEI articles both keep their numbers in the SERIAL table,
                    ' linked by NroLineaDoc = NroLinea. The count of those rows must equal
                    ' Cantidad exactly, so 3 units need 3 rows.
                    If Linea("Serializado") = True Or Linea("IMEI") = True Then
                        Dim cont = From row As DataRow In DatosTraslados.Tables("SERIAL")
                                   Where row("NroLineaDoc") = Linea("NroLinea")

                        If cont.Count <> Linea("Cantidad") Then
                            MensajeLocal(String.Format("No se han cargado los seriales para el articulo:{0}, Nro.Linea:{1}", Linea("CodArticulo"), Linea("NroLinea")), Globales.TipoMensaje.Advertencia)
                            Return "1"
                        End If

                        If Linea("Serializado") = True Then
                            Dim Arrayr_Series() As DataRow
                            ' NroLinea is inserted into the filter expression unquoted, so the
                            ' match is a numeric comparison.
                            Arrayr_Series = DatosTraslados.Tables("SERIAL").Select(String.Format("NroLineaDoc = {0}", Linea("NroLinea")))
                            If Arrayr_Series.Length > 0 Then
                                Dim Continuar As Boolean = False
                                For Each row As DataRow In Arrayr_Series
                                    Dim Ds_SerialArt As New DataSet
                                    Ds_SerialArt.Reset()
                                    ' Each serial is checked twice. First, its availability: any
                                    ' returned row with Disponible = False rejects it. Second,
                                    ' whether it already sits in a preliminary document with a
                                    ' different number. A match with the current Txt_NumDocumento
                                    ' is accepted, so re-saving the same draft does not trip the
                                    ' check.
                                    Ds_SerialArt = Ws.GetDisponiblidaSerial_Articulo(row.Item("CodArticulo"), row.Item("Serial"))

                                    If (Ds_SerialArt.Tables.Count > 0 AndAlso Ds_SerialArt.Tables(0).Rows.Count > 0) Then
                                        Dim arreglo = Ds_SerialArt.Tables(0).Select(String.Format("Disponible ={0}", False))
                                        If arreglo.Length > 0 Then
                                            Continuar = True
                                            MensajeLocal(String.Format("El Serial:{0} del Artículo:{1}, en el Almacen:{2} no se encuentra disponible", row("Serial"), arreglo.First.Item("CodArticulo"), arreglo.First.Item("Almacen")), Globales.TipoMensaje.Advertencia)
                                            Exit For
                                        End If
                                    End If

                                    Dim DsSerial_articulo As DataSet = Ws.GetVerificacionSerial_Articulo_TrasladoMercanciaPreliminar(row("CodArticulo"), row("Serial"))

                                    If (DsSerial_articulo.Tables.Count > 0 AndAlso DsSerial_articulo.Tables(0).Rows.Count > 0) Then
                                        If Trim(DsSerial_articulo.Tables(0).Rows(0)("NumDoc")) <> Trim(Txt_NumDocumento.Text) Then
                                            Continuar = True
                                            MensajeLocal("El serial ya está ingresado en el Ajuste de Inventario preliminar: " & DsSerial_articulo.Tables(0).Rows(0)("NumDoc"), Globales.TipoMensaje.Advertencia)
                                            Exit For
                                        End If
                                    End If

                                Next
                                ' Continuar is set at the first rejected serial, which also exits
                                ' the loop; its warning has already been shown.
                                If Continuar = True Then
                                    Return "1"
                                End If
                            End If
                        End If

                        ' Runs the same two checks as for serials, but on the IMEI column with the
                        ' IMEI service queries. A line flagged both Serializado and IMEI goes
                        ' through both passes over the same SERIAL rows.
                        If Linea("IMEI") = True Then
                            Dim Arrayr_IMEI() As DataRow
                            Arrayr_IMEI = DatosTraslados.Tables("SERIAL").Select(String.Format("NroLineaDoc = {0}", Linea("NroLinea")))
                            If Arrayr_IMEI.Length > 0 Then
                                Dim Continuar As Boolean = False
                                For Each row As DataRow In Arrayr_IMEI
                                    Dim Ds_IMEIArt As New DataSet
                                    Ds_IMEIArt.Reset()
                                    Ds_IMEIArt = Ws.GetDisponiblidaIMEI_Articulo(row.Item("CodArticulo"), row.Item("IMEI"))

                                    If (Ds_IMEIArt.Tables.Count > 0 AndAlso Ds_IMEIArt.Tables(0).Rows.Count > 0) Then
                                        Dim arreglo = Ds_IMEIArt.Tables(0).Select(String.Format("Disponible ={0}", False))
                                        If arreglo.Length > 0 Then
                                            Continuar = True
                                            MensajeLocal(String.Format("El IMEI:{0} del Artículo:{1}, en el Almacen:{2} no se encuentra disponible", row("IMEI"), arreglo.First.Item("CodArticulo"), arreglo.First.Item("Almacen")), Globales.TipoMensaje.Advertencia)
                                            Exit For
                                        End If
                                    End If

                                    Dim DsIMEI_Articulo As DataSet = Ws.GetVerificacionIMEI_Articulo_TrasladoMercanciaPreliminar(row("CodArticulo"), row("IMEI"))

                                    If (DsIMEI_Articulo.Tables.Count > 0 AndAlso DsIMEI_Articulo.Tables(0).Rows.Count > 0) Then
                                        If Trim(DsIMEI_Articulo.Tables(0).Rows(0)("NumDoc")) <> Trim(Txt_NumDocumento.Text) Then
                                            MensajeLocal("El IMEI ya está ingresado en el Ajuste de Inventario preliminar: " & DsIMEI_Articulo.Tables(0).Rows(0)("NumDoc"), Globales.TipoMensaje.Advertencia)
                                            Continuar = True
                                            Exit For
                                        End If
                                    End If
                                Next
                                If Continuar = True Then
                                    Return "1"
                                End If
                            End If
                        End If
                    End If

                    ' For lot-tracked articles, the LOTES rows of the line must add up to
                    ' Cantidad, for example lots of 4 and 6 for a quantity of 10. Then each lot's
                    ' Exist_Disponible in the origin warehouse must cover that lot row's
                    ' CantidadXUndMed.
                    If Linea("ArtLote") = True Then
                        Dim Rows_Lotes = From row As DataRow In DatosTraslados.Tables("LOTES") Where row("NroLineaDoc") = Linea("NroLinea")

                        If Rows_Lotes.Sum(Function(s) s.Field(Of Decimal)("Cantidad")) <> Linea("Cantidad") Then
                            MensajeLocal(String.Format("No se han cargado los Números de Lote para el articulo:{0}, Nro.Linea:{1}", Linea("CodArticulo"), Linea("NroLinea")), Globales.TipoMensaje.Advertencia)
                            Return "1"
                        End If

                        Dim Arrayr_Lotes() As DataRow
                        Arrayr_Lotes = DatosTraslados.Tables("LOTES").Select(String.Format("NroLineaDoc = {0}", Linea("NroLinea")))
                        If Arrayr_Lotes.Length > 0 Then
                            For Each row As DataRow In Arrayr_Lotes
                                Dim Ds_LoteArt As New DataSet
                                Ds_LoteArt.Reset()
                                Ds_LoteArt = Ws.GetLoteByCodigo(row("Lote"), Linea("CodArticulo"), Linea("CodAlmOrigen"), "")

                                ' A lot with no record in the origin warehouse gets the same
                                ' negative-stock message as a lot with too little stock; both stop
                                ' the save.
                                If Ds_LoteArt.Tables.Count > 0 AndAlso Ds_LoteArt.Tables(0).Rows.Count > 0 Then
                                    If Ds_LoteArt.Tables(0).Rows(0)("Exist_Disponible") - row("CantidadXUndMed") < 0 Then
                                        MensajeLocal(String.Format("El inventario recae en negativo para el Lote:{0} del articulo:{1} en el almacen:{2}, Nro.Linea:{3}", row("Lote"), Linea("CodArticulo"), Linea("CodAlmOrigen"), Linea("NroLinea")), Globales.TipoMensaje.Advertencia)
                                        Return "1"
                                    End If

                                Else
                                    MensajeLocal(String.Format("El inventario recae en negativo para el Lote:{0} del articulo:{1} en el almacen:{2}, Nro.Linea:{3}", row("Lote"), Linea("CodArticulo"), Linea("CodAlmOrigen"), Linea("NroLinea")), Globales.TipoMensaje.Advertencia)
                                    Return "1"
                                End If

                            Next

                        End If

                    End If

                    ' Locations follow the lot pattern. The UBICACIONES rows must sum to Cantidad,
                    ' and each location's Exist_Disponible must cover its CantidadXUndMed. A
                    ' location that returns no stock row is rejected.
                    If Linea("RequiereUbicacion") = True Then
                        Dim Rows_Ubicaciones = From row As DataRow In DatosTraslados.Tables("UBICACIONES") Where row("NroLineaDoc") = Linea("NroLinea")
                        If Rows_Ubicaciones.Sum(Function(s) s.Field(Of Decimal)("Cantidad")) <> Linea("Cantidad") Then
                            MensajeLocal(String.Format("No se han cargado las Ubicaciones para el articulo:{0}, Nro.Linea:{1}", Linea("CodArticulo"), Linea("NroLinea")), Globales.TipoMensaje.Advertencia)
                            Return "1"
                        End If

                        Dim Arrayr_Ubicaciones() As DataRow
                        Arrayr_Ubicaciones = DatosTraslados.Tables("UBICACIONES").Select(String.Format("NroLineaDoc = {0}", Linea("NroLinea")))
                        If Arrayr_Ubicaciones.Length > 0 Then
                            For Each row As DataRow In Arrayr_Ubicaciones
                                Dim Ds_UbicacionesArt As New DataSet
                                Ds_UbicacionesArt.Reset()
                                Ds_UbicacionesArt = Ws.GetExistenciaUbicacionArticuloByCodigo(row("CodUbicacion"), Linea("CodArticulo"), Linea("CodAlmOrigen"), "")

                                If Ds_UbicacionesArt.Tables.Count > 0 AndAlso Ds_UbicacionesArt.Tables(0).Rows.Count > 0 Then
                                    If Ds_UbicacionesArt.Tables(0).Rows(0)("Exist_Disponible") - row("CantidadXUndMed") < 0 Then
                                        MensajeLocal(String.Format("El inventario recae en negativo en la Ubicación:{0} del articulo:{1} en el almacen:{2}, Nro.Linea:{3}", row("CodUbicacion"), Linea("CodArticulo"), Linea("CodAlmOrigen"), Linea("NroLinea")), Globales.TipoMensaje.Advertencia)
                                        Return "1"
                                    End If
                                Else
                                    MensajeLocal(String.Format("El inventario recae en negativo en la Ubicación:{0} del articulo:{1} en el almacen:{2}, Nro.Linea:{3}", row("CodUbicacion"), Linea("CodArticulo"), Linea("CodAlmOrigen"), Linea("NroLinea")), Globales.TipoMensaje.Advertencia)
                                    Return "1"
                                End If

                            Next
                        End If

                    End If

                Next

            End If

            ' Reached only when every applicable check has passed; with Preliminar True, that
            ' means only the structural checks.
            Return "0"
        Catch ex As Exception
            MsgBox(ex.Message)
            Return "1"
        End Try


    End Function

    ''' <summary>
    ''' Builds a new header row from the form, replaces the HDR table with it, and sends the whole
    ''' dataset to Ws.CreateUpdateTrasladoMercancia along with NumDocPreliminar. Preliminar marks
    ''' the document as a draft. Anulacion builds a cancellation (ANUTM) that refers to the document
    ''' in the existing HDR row.
    ''' </summary>
    Private Function Guardar(ByVal Preliminar As Boolean, ByVal Anulacion As Boolean) As String
        Try
            dec_TotalHDR = 0
            dec_TotalHDRUsd = 0

            ' Totals are summed in the currency chosen in Cmb_Moneda and converted to the other
            ' with Txt_Tasa. With "Bs", a Total sum of 500 at rate 50 gives TotalUsd 10; otherwise
            ' a TotalUsd sum of 10 at rate 50 gives Total 500. A non-numeric rate makes CDec
            ' throw. A zero rate throws only in the Bs branch, as decimal division by zero. Both
            ' cases end in the Catch with "-1".
            If Cmb_Moneda.Text = "Bs" Then
                Dim Total As Decimal = 0
                Total = DatosTraslados.Tables("LINE").AsEnumerable().Sum(Function(s) s.Field(Of Decimal)("Total")) 'Sumando valor del Dataset
                dec_TotalHDR = Total
                dec_TotalHDRUsd = (dec_TotalHDR / CDec(Txt_Tasa.Text))
            Else
                Dim Total As Decimal = 0
                Total = DatosTraslados.Tables("LINE").AsEnumerable().Sum(Function(s) s.Field(Of Decimal)("TotalUsd")) 'Sumando valor del Dataset
                dec_TotalHDRUsd = Total
                dec_TotalHDR = (dec_TotalHDRUsd * CDec(Txt_Tasa.Text))
            End If

            Dim Anular As String = "N"
            Dim strNumDocReferenciaAnulacion As String = ""
            ' The cancellation reference must be read from the current HDR row here, before that
            ' table is cleared below.
            If Anulacion = True Then
                Anular = "C"
                strNumDocReferenciaAnulacion = DatosTraslados.Tables("HDR").Rows(0)("NumDocReferenciaAnulacion")
            Else
                Anular = "N"
            End If

            ' Sets the base document. A cancellation points back to TM with ObjTypeBase "67". A
            ' transfer from a request uses Txt_NroSolicitud with "S-TM". Otherwise there is no
            ' base and ObjTypeBase is "-1". In the first and last cases NumDocBase keeps whatever
            ' value the form field already holds.
            If Anular <> "N" Then
                TipoDocBase = "TM"
                ObjTypeBase = "67"
            Else
                If Not String.IsNullOrWhiteSpace(Txt_NroSolicitud.Text) Then
                    NumDocBase = Txt_NroSolicitud.Text
                    TipoDocBase = "S-TM"
                    ObjTypeBase = "1250000001"
                Else
                    TipoDocBase = ""
                    ObjTypeBase = "-1"
                End If

            End If

            ' NewRow only takes the table's schema, so it can be created before Clear. Afterwards
            ' HDR holds exactly this one header row.
            Dim row_HDR As DataRow = DatosTraslados.Tables("HDR").NewRow()

            If DatosTraslados.Tables("HDR").Rows.Count > 0 Then
                DatosTraslados.Tables("HDR").Clear()
            End If


            ' Txt_NumDocumento is sent as it is; the number the caller uses afterwards is the one
            ' read back from Respuesta(1).
            row_HDR("NumDoc") = Txt_NumDocumento.Text
            row_HDR("TipoDoc") = If(Anular = "C", "ANUTM", "TM")
            row_HDR("ObjType") = "67"
            row_HDR("NumDocBase") = NumDocBase
            row_HDR("TipoDocBase") = TipoDocBase
            row_HDR("ObjTypeBase") = ObjTypeBase
            row_HDR("FechaCreacion") = Date.Today
            row_HDR("FechaModificacion") = Date.Today
            ' FechaContabilizacion comes from the date picker's text, while the creation and
            ' modification dates use today and HoraEmision uses the current time of day.
            row_HDR("FechaContabilizacion") = DateDesde.Text
            row_HDR("HoraEmision") = DateTime.Now.TimeOfDay
            ' Cancellations are stored closed ("C") with Anulado "C". Normal documents are open
            ' ("O") with Anulado "N".
            row_HDR("DocStatus") = If(Anular <> "N", "C", "O")
            row_HDR("Anulado") = Anular
            row_HDR("FechaAnulacion") = DBNull.Value
            row_HDR("NumDocReferenciaAnulacion") = strNumDocReferenciaAnulacion
            row_HDR("NumDocTargetAnulacion") = ""
            row_HDR("DocPreliminar") = Preliminar
            row_HDR("Referencia") = ""
            row_HDR("Comentario") = Txt_comentario.Text
            row_HDR("Total") = dec_TotalHDR
            row_HDR("TotalUsd") = dec_TotalHDRUsd
            row_HDR("Moneda") = Cmb_Moneda.Text
            row_HDR("Tasa") = CDec(Txt_Tasa.Text)
            row_HDR("CodSucursal") = ConfigPOS.Sucursal.CodSucursal
            row_HDR("Sucursal") = ConfigPOS.Sucursal.NombreSucursal
            row_HDR("CodSucursalOrigen") = Txt_CodSucOrigen.Text
            row_HDR("CodAlmOrigen") = Txt_CodAlmOrigen.Text
            row_HDR("NomAlmOrigen") = Lbl_NomAlmOrigen.Text
            row_HDR("CodSucursalDestino") = Txt_CodSucDestino.Text
            row_HDR("CodAlmDestino") = Txt_CodAlmDestino.Text
            row_HDR("NomAlmDestino") = Lbl_NomAlmDestino.Text
            row_HDR("Usuario") = Usuario
            row_HDR("NomUsuario") = Nom_Usuario
            DatosTraslados.Tables("HDR").Rows.Add(row_HDR)

            ' The reply is a string array. A numeric first element means success, and the second
            ' element holds the document number. Otherwise the second element is the error text
            ' shown to the user.
            Dim Respuesta() As String = Ws.CreateUpdateTrasladoMercancia(DatosTraslados, NumDocPreliminar)

            If IsNumeric(Respuesta(0)) = True Then

                MensajeLocal(String.Format("Traslado de Mercancia Nro. {0} fue generada correctamente", Respuesta(1)), Globales.TipoMensaje.Exito)
                MsgBox(String.Format("Traslado de Mercancia Nro. {0} fue generada correctamente", Respuesta(1)), MsgBoxStyle.Information)
                ' Assigning to the function name sets the return value, so the success branch, the
                ' error branch and the Catch all leave through the same End Function.
                Guardar = Respuesta(1)

            Else

                MensajeLocal("Error guardando Traslado de Mercancia, contacte al personal de soporte", Globales.TipoMensaje.Advertencia)
                MsgBox(Respuesta(1))
                Guardar = "-1"

            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            Guardar = "-1"

        End Try

    End Function

#End Region

#Region "Botones"

    ''' <summary>
    ''' When the status label reads "Preliminar", the user can delete the draft NumDocPreliminar
    ''' through the service. A reply other than "0" is shown and the form is left as it is.
    ''' Declining, or a document that is not a draft, goes straight to clearing.
    ''' </summary>
    Private Sub Btn_Cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemCancelar.Click, Btn_Cancelar.Click
        Dim Respuesta As String

        If Lbl_Estatus.Text = "Preliminar" Then
            'Elimina el preliminar al salir
            If MessageBox.Show("Desea eliminar el documento preliminar?", "Información del Sistema", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Respuesta = Ws.DeleteTrasladoPreliminarById(NumDocPreliminar)
                If Respuesta <> "0" Then
                    MensajeLocal(Respuesta, Globales.TipoMensaje.Advertencia)
                    Exit Sub
                End If
            End If
        End If

        LimpiarControles()

        ' Uses the same closing rule as after a save, but passes nothing back to the request form.
        If CLoseFormOnFinish Then
            Me.Close()
            Me.Dispose()
        End If

    End Sub

#End Region

End Class
