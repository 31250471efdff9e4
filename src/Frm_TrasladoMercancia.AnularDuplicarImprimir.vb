' Handles this stock-transfer form's reset to a new entry, the preliminary save, voiding a saved
' transfer, duplicating it, printing it and opening the transfer search. The DataSet
' DatosTraslados (tables HDR, LINE, SERIAL, LOTES and UBICACIONES) and the base-document fields
' NumDocPreliminar, NumDocBase, TipoDocBase and ObjTypeBase carry state between these steps. A
' void first runs ValidacionesAnularTraslado, which returns "0" only when the server reports no
' negative stock, no serial already available and no negative lot. Only then does AnularTraslado
' rewrite the loaded data as a reversal and pass it to Guardar. Both a saved preliminary and a
' saved void end in LimpiarControles, which reloads an empty transfer and re-enables editing.
Partial Public Class Frm_TrasladoMercancia
    Inherits System.Windows.Forms.Form

#Region "Declaracion de variables"

#End Region

#Region "Funciones"
    ''' <summary>
    ''' Returns the form to a blank "Nueva Entrada" state by clearing the base-document links,
    ''' rebinding an empty transfer to the grid, resetting warehouse, branch, comment and currency
    ''' fields, and re-enabling the editing controls.
    ''' </summary>
    Public Sub LimpiarControles()
        Correlativos()
        NumDocPreliminar = ""
        NumDocBase = ""
        TipoDocBase = ""
        ' Unlike the other base fields, which are set to empty strings, ObjTypeBase is set to "-1"
        ' when there is no base document.
        ObjTypeBase = "-1"

        Txt_NroSolicitud.Text = ""
        Txt_NroSolicitud.Visible = False
        Lbl_NroSolicitud.Visible = False

        ' Requesting the transfer with an empty id replaces DatosTraslados. Its LINE table becomes
        ' the grid source, so formatting has to be reapplied after the rebinding.
        DatosTraslados = Ws.GetTrasladoMercanciaById("")
        Grd_Articulos.DataSource = DatosTraslados.Tables("LINE")
        DarFormato()
        FormatearGrid(Grd_Articulos)

        Lbl_Estatus.Text = "Nueva Entrada"
        Lbl_Estatus.ForeColor = Color.Black

        SucursalOrigen()

        Btn_Guardar.Enabled = True
        Btn_Cancelar.Enabled = True
        Btn_Preliminar.Enabled = True
        ' A new, unsaved entry has nothing to duplicate or print, so both buttons are disabled.
        Btn_Duplicar.Enabled = False
        Btn_Imprimir.Enabled = False
        Btn_BuscarTraslado.Enabled = True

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

        ' The default currency follows the configured display currency. "USD" in any letter case
        ' selects item 1 and any other value selects item 0, so the combo's item order must match.
        If ConfigPOS.Interfaces.MonedaVisualizaion.ToUpper = "USD" Then
            Cmb_Moneda.SelectedIndex = 1
        Else
            Cmb_Moneda.SelectedIndex = 0

        End If

        Txt_Tasa.Enabled = True
        ' Shows the configured USD rate with two decimals, for example 36.5 becomes "36.50".
        Txt_Tasa.Text = FormatNumber(ConfigPOS.TasaCambio.TasaUsd, 2)
        Btn_BusquedaArticulo.Enabled = True
        Btn_Agregar.Enabled = True
        Btn_Eliminar.Enabled = True
        Grd_Articulos.Enabled = True

        LimpiarAgregar()
    End Sub

    ''' <summary>
    ''' Validates in preliminary mode, and Guardar(True, False) returns "-1" on failure. On success
    ''' the returned number is shown, the form is reset, and it is closed only when
    ''' CLoseFormOnFinish is set.
    ''' </summary>
    Private Sub Btn_Preliminar_Click(sender As Object, e As EventArgs) Handles Btn_Preliminar.Click, MenuItemPreliminar.Click
        If ValidacionesGuardar(True) = "0" Then
            Dim num As String = Guardar(True, False)
            If num <> "-1" Then
                Txt_NumDocumento.Text = num
                LimpiarControles()

                ' Verificar si se debe cerrar el formulario tras guardar
                If CLoseFormOnFinish Then
                    Me.Close()
                    Me.Dispose()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The void runs only when validation returns "0". On "1" the validation has already shown its
    ''' own message.
    ''' </summary>
    Private Sub Btn_Anular_Click(sender As Object, e As EventArgs) Handles Btn_Anular.Click, MenuItemAnular.Click
        If ValidacionesAnularTraslado() = "0" Then
            AnularTraslado()
        End If

    End Sub

    ''' <summary>
    ''' Validaciones para validar cantidades de existencia de articulos
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function ValidacionesAnularTraslado() As String
        ' The outer Try turns any unexpected error into a message box and a "1" result, so the
        ' void stays blocked.
        Try

            ' Precondition: a loaded transfer with at least one article line.
            If DatosTraslados.Tables.Count < 1 Then
                MensajeLocal("Los datos para el Traslado de Mercancia estan incompletos, por favor verifique", Globales.TipoMensaje.Advertencia)
                Return "1"
            End If

            If DatosTraslados.Tables("LINE").Rows.Count = 0 Then
                MensajeLocal("No tiene ningun articulo agregado a el Traslado de Mercancia, por favor verifique", Globales.TipoMensaje.Advertencia)
                Return "1"
            End If
            'Validar Existencia de Articulos
            Dim resultDisponibilidadExistencia As New DataSet
            resultDisponibilidadExistencia.Reset()

            ' If the service call throws, the result stays the DataSet created above, which has no
            ' tables. The next check then reports no server response instead of failing.
            Try
                resultDisponibilidadExistencia = Ws.GetDisponibilidadExistenciaArticulosByTrasladoAnular(Txt_NumDocumento.Text)
            Catch ex As Exception

            End Try


            If resultDisponibilidadExistencia.Tables.Count > 0 Then
                If resultDisponibilidadExistencia.Tables(0).Rows.Count > 0 Then
                    ' Each server row gives an article's stock after the void. Any negative value
                    ' blocks the void and only the first such row is named, so a row with -2
                    ' blocks while 0 passes.
                    Dim drDisponibilidadExistencia() As DataRow = resultDisponibilidadExistencia.Tables(0).Select("ExistenciaPosAnulacion < 0")

                    If drDisponibilidadExistencia.Length > 0 Then
                        MensajeLocal(String.Format("No es posible anular el documento. El articulo:{0}, Nro.Linea:{1} recae en Negativo en el almacen {2}", drDisponibilidadExistencia.First()("CodArticulo"), drDisponibilidadExistencia.First()("NroLinea"), drDisponibilidadExistencia.First()("NomAlmacen")), Globales.TipoMensaje.Advertencia)
                        Return "1"
                    End If
                Else
                    ' A table with no rows counts as a failure, not as a pass.
                    MensajeLocal("Error validando Existencias, No se obtuvo registros coincidentes con el documento", Globales.TipoMensaje.Advertencia)
                    Return "1"
                End If
            Else
                MensajeLocal("No se obtuvo respuesta del servidor, Error validando Existencias", Globales.TipoMensaje.Advertencia)
                Return "1"
            End If

            'Validar Seriales
            If DatosTraslados.Tables("LINE").Select(String.Format("Serializado = {0} or IMEI = {1}", True, True)).Length > 0 Then
                ' The serial check runs only when some line is flagged Serializado or IMEI. The
                ' filter then reads "Serializado = True or IMEI = True".
                Dim resultDisponibilidadSeriales As New DataSet
                resultDisponibilidadSeriales.Reset()

                Try
                    resultDisponibilidadSeriales = Ws.GetDisponibilidadSerialesArticulosByTrasladoMercanciaAnular(Txt_NumDocumento.Text)
                Catch ex As Exception

                End Try


                If resultDisponibilidadSeriales.Tables.Count > 0 Then
                    If resultDisponibilidadSeriales.Tables(0).Rows.Count > 0 Then
                        ' Any serial the server marks Disponible blocks the void. The message uses
                        ' the Serial column and falls back to IMEI, with the matching label, when
                        ' Serial is empty.
                        Dim drDisponibilidadSeriales() As DataRow = resultDisponibilidadSeriales.Tables(0).Select(String.Format("Disponible = {0}", True))

                        If drDisponibilidadSeriales.Length > 0 Then
                            Dim serial As String = drDisponibilidadSeriales.First()("Serial")
                            If serial.Length <= 0 Then serial = drDisponibilidadSeriales.First()("IMEI")
                            MensajeLocal(String.Format("No es posible anular el documento. El {0}: {1}  del articulo:{2}, Nro.Linea:{3} ya se encuentra disponible en el Almacen {4}", If(Len(drDisponibilidadSeriales.First()("Serial")) > 0, "Serial", "IMEI"), serial, drDisponibilidadSeriales.First()("CodArticulo"), drDisponibilidadSeriales.First()("NroLineaDoc"), drDisponibilidadSeriales.First()("NomAlmacen")), Globales.TipoMensaje.Advertencia)
                            Return "1"
                        End If
                    Else
                        MensajeLocal("Error validando Seriales, No se obtuvo registros coincidentes con el documento", Globales.TipoMensaje.Advertencia)
                        Return "1"
                    End If
                Else
                    MensajeLocal("No se obtuvo respuesta del servidor, Error validando Seriales", Globales.TipoMensaje.Advertencia)
                    Return "1"
                End If
            End If

            'Validar Lotes
            If DatosTraslados.Tables("LINE").Select(String.Format("ArtLote = {0}", True)).Length > 0 Then
                ' Lots are checked only when a line has ArtLote True. They follow the same
                ' negative-after-void rule as stock, and the first failing lot is reported.
                Dim resultDisponibilidadLotes As New DataSet
                resultDisponibilidadLotes.Reset()

                Try
                    resultDisponibilidadLotes = Ws.GetDisponibilidadLotesArticulosByTrasladoMercanciaAnular(Txt_NumDocumento.Text)
                Catch ex As Exception

                End Try

                If resultDisponibilidadLotes.Tables.Count > 0 Then
                    If resultDisponibilidadLotes.Tables(0).Rows.Count > 0 Then
                        Dim drDisponibilidadLotes() As DataRow = resultDisponibilidadLotes.Tables(0).Select("ExistenciaPosAnulacion < 0")

                        If drDisponibilidadLotes.Length > 0 Then
                            Dim nlote As String = drDisponibilidadLotes.First()("Lote")
                            MensajeLocal(String.Format("No es posible anular el documento. El Nro. de Lote: {0} del articulo:{1}, Nro.Linea:{2} recae en Negativo en el almacen {3}", nlote, drDisponibilidadLotes.First()("CodArticulo"), drDisponibilidadLotes.First()("NroLinea"), drDisponibilidadLotes.First()("NomAlmacen")), Globales.TipoMensaje.Advertencia)
                            Return "1"
                        End If
                    Else
                        MensajeLocal("Error validando Lotes, No se obtuvo registros coincidentes con el documento", Globales.TipoMensaje.Advertencia)
                        Return "1"
                    End If
                Else
                    MensajeLocal("No se obtuvo respuesta del servidor, Error validando Lotes", Globales.TipoMensaje.Advertencia)
                    Return "1"
                End If
            End If

            ' Reaching this point means every check that applied has passed.
            Return "0"
        Catch ex As Exception
            MsgBox(ex.Message())
            Return "1"
        End Try

    End Function

    ''' <summary>
    ''' Funcion para anular traslado
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub AnularTraslado()

        ' Builds the reversal in place on the loaded dataset, keeping the voided number for the
        ' header reference. A deep copy is taken before any edit so the data can be restored if
        ' the save fails.
        Dim docReversion As String = DatosTraslados.Tables("HDR").Rows(0).Item("NumDoc")
        Dim datosOriginales As DataSet = DatosTraslados.Copy()

        ' The reversal takes the number now in Txt_NumDocumento and today's date for creation,
        ' modification, posting and voiding. It is marked Anulado "C" and points back to the
        ' voided transfer through NumDocReferenciaAnulacion.
        DatosTraslados.Tables("HDR").Rows(0).Item("NumDoc") = Txt_NumDocumento.Text
        DatosTraslados.Tables("HDR").Rows(0).Item("FechaCreacion") = Date.Today
        DatosTraslados.Tables("HDR").Rows(0).Item("FechaModificacion") = Date.Today
        DatosTraslados.Tables("HDR").Rows(0).Item("FechaContabilizacion") = Date.Today
        DatosTraslados.Tables("HDR").Rows(0).Item("Anulado") = "C"
        DatosTraslados.Tables("HDR").Rows(0).Item("FechaAnulacion") = Date.Today
        DatosTraslados.Tables("HDR").Rows(0).Item("NumDocReferenciaAnulacion") = docReversion
        DatosTraslados.Tables("HDR").Rows(0).Item("NumDocTargetAnulacion") = ""
        DatosTraslados.Tables("HDR").Rows(0).Item("Comentario") = $"Anulación Traslado N° {docReversion}"

        If DatosTraslados.Tables("LINE").Rows.Count > 0 Then
            For i As Integer = 0 To DatosTraslados.Tables("LINE").Rows.Count - 1
                DatosTraslados.Tables("LINE").Rows(i).Item("NumDoc") = Txt_NumDocumento.Text
                ' Quantities change sign, so 5 becomes -5, and each line gets Estatus False. The
                ' same sign flip is applied below to LOTES and UBICACIONES, while SERIAL rows are
                ' left as loaded.
                DatosTraslados.Tables("LINE").Rows(i).Item("Cantidad") = DatosTraslados.Tables("LINE").Rows(i).Item("Cantidad") * -1
                DatosTraslados.Tables("LINE").Rows(i).Item("CantidadXUndMed") = DatosTraslados.Tables("LINE").Rows(i).Item("CantidadXUndMed") * -1

                DatosTraslados.Tables("LINE").Rows(i).Item("Estatus") = False
            Next
        End If
        If DatosTraslados.Tables("LOTES").Rows.Count > 0 Then
            For i As Integer = 0 To DatosTraslados.Tables("LOTES").Rows.Count - 1
                DatosTraslados.Tables("LOTES").Rows(i).Item("Cantidad") = DatosTraslados.Tables("LOTES").Rows(i).Item("Cantidad") * -1
                DatosTraslados.Tables("LOTES").Rows(i).Item("CantidadXUndMed") = DatosTraslados.Tables("LOTES").Rows(i).Item("CantidadXUndMed") * -1
            Next
        End If

        If DatosTraslados.Tables("UBICACIONES").Rows.Count > 0 Then
            For i As Integer = 0 To DatosTraslados.Tables("UBICACIONES").Rows.Count - 1
                DatosTraslados.Tables("UBICACIONES").Rows(i).Item("Cantidad") = DatosTraslados.Tables("UBICACIONES").Rows(i).Item("Cantidad") * -1
                DatosTraslados.Tables("UBICACIONES").Rows(i).Item("CantidadXUndMed") = DatosTraslados.Tables("UBICACIONES").Rows(i).Item("CantidadXUndMed") * -1
            Next
        End If

        DatosTraslados.GetChanges()

        ' These base-document fields tell Guardar which document is being reversed, using type
        ' "TM" and object type "67".
        NumDocBase = docReversion
        TipoDocBase = "TM"
        ObjTypeBase = "67"

        ' The form is reset for a new entry only if the void was saved. Otherwise DatosTraslados
        ' gets back the data it had before the void.
        If Guardar(False, True) <> "-1" Then         'Se Indica que se anulara el documento que se esta copiando
            'Preparando interfaz de creacion de nuevo documento
            Btn_Guardar.Enabled = True
            ' Add and delete are re-enabled before the reset, which also enables them.
            Btn_Agregar.Enabled = True
            Btn_Eliminar.Enabled = True

            LimpiarControles()
        Else
            ' Clear followed by Merge puts back the rows copied before the edits, so a failed void
            ' leaves the loaded transfer as it was.
            DatosTraslados.Clear()
            DatosTraslados.Merge(datosOriginales)
        End If

    End Sub

    ''' <summary>
    ''' DuplicarTraslado keeps the article lines. The form is then switched to new-entry mode with
    ''' the number cleared and every editing control enabled, including the date, which
    ''' LimpiarControles does not touch.
    ''' </summary>
    Private Sub Btn_Duplicar_Click(sender As Object, e As EventArgs) Handles Btn_Duplicar.Click, MenuItemDuplicar.Click
        DuplicarTraslado()
        Lbl_Estatus.Text = "Nueva Entrada"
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


        ' The number is cleared after DuplicarTraslado has copied Txt_NumDocumento's value, as it
        ' stood after Correlativos, into each line's NumDoc.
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
    ''' Keeps the LINE rows but clears HDR, SERIAL, LOTES and UBICACIONES. Each line loses its
    ''' base-line link (-1), its serial count and its lot ("N/A"), and gets Estatus False. Its stock
    ''' is then refreshed through one service call per line, using the article and origin warehouse.
    ''' </summary>
    Private Sub DuplicarTraslado()
        Correlativos()
        DatosTraslados.Tables("HDR").Clear()
        DatosTraslados.Tables("SERIAL").Clear()
        DatosTraslados.Tables("LOTES").Clear()
        DatosTraslados.Tables("UBICACIONES").Clear()


        If DatosTraslados.Tables("LINE").Rows.Count > 0 Then
            For Each dr As DataRow In DatosTraslados.Tables("LINE").Rows
                dr("NumDoc") = Txt_NumDocumento.Text

                dr("NroLineaDocBase") = -1
                dr("Estatus") = False
                dr("CantSeriales") = 0
                dr("Lote") = "N/A"
                Dim dsAux As New DataSet
                dsAux = Ws.GetArticuloExistenciaPorAlmacen(dr("CodArticulo"), dr("CodAlmOrigen"))

                ' When the service returns no table or no row, the line keeps the Existencia value
                ' it already had.
                If dsAux.Tables.Count > 0 Then
                    If dsAux.Tables(0).Rows.Count > 0 Then
                        dr("Existencia") = dsAux.Tables(0).Rows(0)("Existencia")
                    End If
                End If
            Next
        End If

    End Sub

    Private Sub Btn_Imprimir_Click(sender As Object, e As EventArgs) Handles Btn_Imprimir.Click, MenuItemImprimir.Click
        Imprimir()
    End Sub

    ''' <summary>
    ''' Printing needs at least one grid row. It reloads the transfer by the displayed number into
    ''' Data_Reporte, sets the report name, and closes ReportsLaunch first when it already exists so
    ''' that it opens again with the new data.
    ''' </summary>
    Private Sub Imprimir()
        If Grd_Articulos.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
            Exit Sub
        End If
        Show_Progress(msg_loading, 30)
        Data_Reporte = Nothing
        Reporte = "Traslado de Mercancia"
        Data_Reporte = Ws.GetTrasladoMercanciaById(Txt_NumDocumento.Text)

        If Not My.Forms.ReportsLaunch.Created Then
            My.Forms.ReportsLaunch.Show()
        Else
            My.Forms.ReportsLaunch.Close()
            My.Forms.ReportsLaunch.Show()
        End If
        ' Errors while closing the splash are ignored so printing is not interrupted.
        Try
            CerrarSplashRobusto()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens the search dialog modally with Caso "BUSCAR_TRASLADO_MERCANCIA" and focus on its
    ''' filter box. This handler does nothing after the dialog closes.
    ''' </summary>
    Private Sub Btn_BuscarTraslado_Click(sender As Object, e As EventArgs) Handles Btn_BuscarTraslado.Click
        Dim BusquedaTransacciones As New Frm_BusquedaTransacciones
        BusquedaTransacciones.StartPosition = FormStartPosition.CenterScreen
        BusquedaTransacciones.Caso = "BUSCAR_TRASLADO_MERCANCIA"
        BusquedaTransacciones.Text = "Buscar Traslado de mercancia"
        BusquedaTransacciones.Lbl_Buscar.Text = "Nro. Doc."
        BusquedaTransacciones.Txt_Filtro.Focus()
        BusquedaTransacciones.ShowDialog()
    End Sub

#End Region
End Class
