' Supports annulling, duplicating, printing and looking up goods-receipt documents held in the
' form's ds_Entrada DataSet, whose tables are HDR, LINE, LOTES, UBICACIONES and SERIAL.
' ValidacionesAnularEntrada asks the web service whether reversing the loaded document would push
' stock, serials, lots or locations below zero. AnularEntrada then rewrites that same DataSet as a
' negated copy and saves it through Guardar. DuplicarEntrada keeps the lines but empties the other
' tables. Searching replaces ds_Entrada with what the search dialog left in Ds_GBusqueda, and
' printing fetches the saved document by number again.
Imports System.Math
Imports System.Data.SqlClient
Imports DevComponents.DotNetBar
Imports System.Threading.Thread
Imports BELRINIA.Globales

Partial Public Class Frm_EntradaDeMercancia
    Inherits System.Windows.Forms.Form

#Region "Booleanos"

#End Region

#Region "Funciones"
    ''' <summary>
    ''' Returns "0" when annulment may go ahead and "1" otherwise, showing a message for the first
    ''' check that fails. The checks run in order: local data present, overall stock, then
    ''' serial/IMEI, lot and location availability. Each of the last three runs only when some LINE
    ''' row is flagged for it. Any unexpected exception is shown in a message box and also yields
    ''' "1".
    ''' </summary>
    Private Function ValidacionesAnularEntrada() As String

        Try
            ' An empty DataSet is caught here before Tables("LINE") is indexed below.
            If ds_Entrada.Tables.Count < 1 Then
                MensajeLocal("Los datos para la entrada por compras estan incompletos, por favor verifique", Globales.TipoMensaje.Advertencia)
                Return "1"
                Exit Function
            End If

            If ds_Entrada.Tables("LINE").Rows.Count = 0 Then
                MensajeLocal("No tiene ningun articulo agregado a la entrada, por favor verifique", Globales.TipoMensaje.Advertencia)
                Return "1"
                Exit Function
            End If

            Dim dsResult As DataSet = New DataSet
            dsResult.Reset()
            ' A failed service call is swallowed, so dsResult keeps no tables and lands in the "no
            ' response from server" branch instead of throwing.
            Try
                dsResult = Ws.GetDisponibilidadExistenciaArticulosByEntradaAnular(Txt_NumDocumento.Text)
            Catch ex As Exception

            End Try

            If dsResult.Tables.Count > 0 Then
                If dsResult.Tables(0).Rows.Count > 0 Then
                    ' Any row whose stock after annulment is below zero blocks the whole
                    ' annulment, and only the first such row is reported. For example, -3 blocks,
                    ' while 0 passes because the filter is strictly less than zero.
                    Dim rows() As DataRow = dsResult.Tables(0).Select("ExistenciaPosAnulacion < 0")
                    If rows.Length > 0 Then
                        MensajeLocal(String.Format("No es posible anular el documento. El articulo:{0}, Nro.Linea:{1} recae en Negativo en el almacen {2}", rows.First()("CodArticulo"), rows.First()("NroLinea"), rows.First()("NomAlmacen")), Globales.TipoMensaje.Advertencia)
                        Return "1"
                        Exit Function
                    End If
                Else
                    ' An empty result counts as a failure, not as "nothing to check".
                    MensajeLocal("Error validando Existencias, No se obtuvo registros coincidentes con el documento", Globales.TipoMensaje.Advertencia)
                    Return "1"
                    Exit Function
                End If
            Else
                MensajeLocal("No se obtuvo respuesta del servidor, Error validando Existencias", Globales.TipoMensaje.Advertencia)
                Return "1"
                Exit Function
            End If
            'END VALIDACION EXISTENCIA

            If ds_Entrada.Tables("LINE").Select(String.Format("Serializado = {0} or IMEI = {1}", True, True)).Length > 0 Then
                ' This is reached only when at least one line is serialized or IMEI-tracked.
                ' String.Format writes True as "True", which DataTable.Select reads as a boolean
                ' literal.
                Dim dsSeries As DataSet = New DataSet
                dsSeries.Reset()
                Try
                    dsSeries = Ws.GetDisponibilidadSerialesArticulosByEntradaAnular(Txt_NumDocumento.Text)
                Catch ex As Exception

                End Try

                'VALIDACION SERIALES EN OTROS DOC
                If dsSeries.Tables.Count > 0 Then
                    If dsSeries.Tables(0).Rows.Count > 0 Then
                        ' A serial blocks the annulment when the service returns it with
                        ' Disponible set to False.
                        Dim rowsSerie() As DataRow = dsSeries.Tables(0).Select(String.Format("Disponible = {0}", False))
                        If rowsSerie.Length > 0 Then
                            Dim Serie As String = rowsSerie.First()("Serial")
                            ' Falls back to the IMEI when the serial text is empty. The message
                            ' label makes the same length test, so the label "Serial" or "IMEI"
                            ' matches the value shown.
                            If Serie.Length <= 0 Then Serie = rowsSerie.First()("IMEI")

                            MensajeLocal(String.Format("No es posible anular el documento. El {0}: {1}  del articulo:{2}, Nro.Linea:{3} no se encuentra disponible en el Almacen {4}", If(Len(rowsSerie.First()("Serial")) > 0, "Serial", "IMEI"), Serie, rowsSerie.First()("CodArticulo"), rowsSerie.First()("NroLineaDoc"), rowsSerie.First()("NomAlmacen")), Globales.TipoMensaje.Advertencia)
                            Return "1"
                            Exit Function
                        End If
                    Else
                        MensajeLocal("Error validando Seriales, No se obtuvo registros coincidentes con el documento", Globales.TipoMensaje.Advertencia)
                        Return "1"
                        Exit Function
                    End If
                Else
                    MensajeLocal("No se obtuvo respuesta del servidor, Error validando Seriales", Globales.TipoMensaje.Advertencia)
                    Return "1"
                    Exit Function
                End If
                'END VALIDACION SERIALES EN OTROS DOC
            End If

            ' Lot check, gated by ArtLote on any line. It applies the same below-zero rule as the
            ' overall check, but per lot.
            If ds_Entrada.Tables("LINE").Select(String.Format("ArtLote = {0}", True)).Length > 0 Then
                Dim dsLotes As DataSet = New DataSet
                dsLotes.Reset()
                Try
                    dsLotes = Ws.GetDisponibilidadLotesArticulosByEntradaAnular(Txt_NumDocumento.Text)
                Catch ex As Exception

                End Try

                'VALIDACION EXISTENCIA LOTE
                If dsLotes.Tables.Count > 0 Then
                    If dsLotes.Tables(0).Rows.Count > 0 Then
                        Dim rowsLote() As DataRow = dsLotes.Tables(0).Select("ExistenciaPosAnulacion < 0")
                        If rowsLote.Length > 0 Then
                            Dim Lote As String = rowsLote.First()("Lote")

                            MensajeLocal(String.Format("No es posible anular el documento. El Nro. de Lote: {0} del articulo:{1}, Nro.Linea:{2} recae en Negativo en el almacen {3}", Lote, rowsLote.First()("CodArticulo"), rowsLote.First()("NroLinea"), rowsLote.First()("NomAlmacen")), Globales.TipoMensaje.Advertencia)
                            Return "1"
                            Exit Function
                        End If
                    Else
                        MensajeLocal("Error validando Lotes, No se obtuvo registros coincidentes con el documento", Globales.TipoMensaje.Advertencia)
                        Return "1"
                        Exit Function
                    End If
                Else
                    MensajeLocal("No se obtuvo respuesta del servidor, Error validando Lotes", Globales.TipoMensaje.Advertencia)
                    Return "1"
                    Exit Function
                End If
                'END VALIDACION EXISTENCIA LOTE
            End If

            ' Location check, gated by RequiereUbicacion. It reports the first location code whose
            ' stock would fall below zero.
            If ds_Entrada.Tables("LINE").Select(String.Format("RequiereUbicacion = {0}", True)).Length > 0 Then
                Dim dsUbicaciones As DataSet = New DataSet
                dsUbicaciones.Reset()
                Try
                    dsUbicaciones = Ws.GetDisponibilidadUbicacionesArticulosByEntradaAnular(Txt_NumDocumento.Text)
                Catch ex As Exception

                End Try

                'VALIDACION EXISTENCIA UBICACION
                If dsUbicaciones.Tables.Count > 0 Then
                    If dsUbicaciones.Tables(0).Rows.Count > 0 Then
                        Dim rowsUbicacion() As DataRow = dsUbicaciones.Tables(0).Select("ExistenciaPosAnulacion < 0")
                        If rowsUbicacion.Length > 0 Then
                            Dim Ubicacion As String = rowsUbicacion.First()("CodUbicacion")

                            MensajeLocal(String.Format("No es posible anular el documento. La existencia de la ubicación: {0} del articulo:{1}, Nro.Linea:{2} recae en Negativo en el almacen {3}", Ubicacion, rowsUbicacion.First()("CodArticulo"), rowsUbicacion.First()("NroLinea"), rowsUbicacion.First()("NomAlmacen")), Globales.TipoMensaje.Advertencia)
                            Return "1"
                            Exit Function
                        End If
                    Else
                        MensajeLocal("Error validando existencia en ubicaciones, No se obtuvo registros coincidentes con el documento", Globales.TipoMensaje.Advertencia)
                        Return "1"
                        Exit Function
                    End If
                Else
                    MensajeLocal("No se obtuvo respuesta del servidor, Error validando existencia en ubicaciones", Globales.TipoMensaje.Advertencia)
                    Return "1"
                    Exit Function
                End If
                'END VALIDACION EXISTENCIA UBICACION
            End If

            ' Every applicable check passed.
            Return "0"

        Catch ex As Exception
            MsgBox(ex.Message)
            Return "1"
        End Try

    End Function

    ''' <summary>
    ''' Turns the loaded document into its reversing counterpart in place. The header takes the
    ''' number in Txt_NumDocumento, today's dates, Anulado "C" and a reference back to the annulled
    ''' number. Each quantity in LINE, LOTES and UBICACIONES is negated, so a Cantidad of 5 is saved
    ''' as -5. SERIAL rows are not touched.
    ''' </summary>
    Private Sub AnularEntrada()

        ' The original number is captured before the header is overwritten. It fills
        ' NumDocReferenciaAnulacion and the comment, and it is put back if saving returns "-1".
        Dim NumDocAnular As String = ds_Entrada.Tables("HDR").Rows(0)("NumDoc")
        ds_Entrada.Tables("HDR").Rows(0)("NumDoc") = Txt_NumDocumento.Text
        ds_Entrada.Tables("HDR").Rows(0)("FechaCreacion") = Today
        ds_Entrada.Tables("HDR").Rows(0)("FechaModificacion") = Today
        ds_Entrada.Tables("HDR").Rows(0)("FechaContabilizacion") = Today
        ds_Entrada.Tables("HDR").Rows(0)("Anulado") = "C"
        ds_Entrada.Tables("HDR").Rows(0)("FechaAnulacion") = Today
        ds_Entrada.Tables("HDR").Rows(0)("NumDocReferenciaAnulacion") = NumDocAnular
        ds_Entrada.Tables("HDR").Rows(0)("NumDocTargetAnulacion") = ""
        ds_Entrada.Tables("HDR").Rows(0)("Comentario") = String.Format("Anulación entrada N° {0}", NumDocAnular)

        'invertimos las cantidades
        If ds_Entrada.Tables("LINE").Rows.Count > 0 Then

            For i = 0 To ds_Entrada.Tables("LINE").Rows.Count - 1
                ds_Entrada.Tables("LINE").Rows(i)("NumDoc") = Txt_NumDocumento.Text
                ' Both the quantity and its unit-of-measure counterpart are negated, so the pair
                ' stays consistent.
                ds_Entrada.Tables("LINE").Rows(i)("Cantidad") = ds_Entrada.Tables("LINE").Rows(i)("Cantidad") * (-1)
                ds_Entrada.Tables("LINE").Rows(i)("CantidadXUndMed") = ds_Entrada.Tables("LINE").Rows(i)("CantidadXUndMed") * (-1)
                ds_Entrada.Tables("LINE").Rows(i)("Estatus") = False
            Next

        End If

        If ds_Entrada.Tables("LOTES").Rows.Count > 0 Then
            For i = 0 To ds_Entrada.Tables("LOTES").Rows.Count - 1
                ds_Entrada.Tables("LOTES").Rows(i)("Cantidad") = ds_Entrada.Tables("LOTES").Rows(i)("Cantidad") * (-1)
                ds_Entrada.Tables("LOTES").Rows(i)("CantidadXUndMed") = ds_Entrada.Tables("LOTES").Rows(i)("CantidadXUndMed") * (-1)
            Next i
        End If

        If ds_Entrada.Tables("UBICACIONES").Rows.Count > 0 Then
            For i = 0 To ds_Entrada.Tables("UBICACIONES").Rows.Count - 1
                ds_Entrada.Tables("UBICACIONES").Rows(i)("Cantidad") = ds_Entrada.Tables("UBICACIONES").Rows(i)("Cantidad") * (-1)
                ds_Entrada.Tables("UBICACIONES").Rows(i)("CantidadXUndMed") = ds_Entrada.Tables("UBICACIONES").Rows(i)("CantidadXUndMed") * (-1)
            Next i
        End If

        ds_Entrada.GetChanges()

        ' The form is cleared and the edit buttons re-enabled only when Guardar does not return
        ' "-1". Otherwise the original number and quantity signs are restored on the form.
        If Guardar(False, False, True) <> "-1" Then
            Btn_Guardar.Enabled = True
            Btn_Agregar.Enabled = True
            Btn_Eliminar.Enabled = True

            LimpiarControles()
        Else
            ' Negating a second time restores the signs, so -5 returns to 5. The header dates,
            ' Anulado, FechaAnulacion and Comentario keep their annulment values.
            ds_Entrada.Tables("HDR").Rows(0)("NumDoc") = NumDocAnular
            For Each _tabla As String In New String() {"LINE", "LOTES", "UBICACIONES"}
                For Each _row As System.Data.DataRow In ds_Entrada.Tables(_tabla).Rows
                    _row("Cantidad") = _row("Cantidad") * (-1)
                    _row("CantidadXUndMed") = _row("CantidadXUndMed") * (-1)
                Next
            Next
        End If

    End Sub

#End Region

#Region "Botones"

    ''' <summary>
    ''' After DuplicarEntrada the form switches to new-document mode. Save, preview, cancel and
    ''' import are enabled, while duplicate, annul and print are disabled until the copy exists. The
    ''' purchase-order link, document number and reference are cleared, so the copy carries none of
    ''' the source's identity.
    ''' </summary>
    Private Sub Btn_Duplicar_Click(sender As Object, e As EventArgs) Handles Btn_Duplicar.Click, MenuItemDuplicar.Click

        DuplicarEntrada()

        Lbl_Estatus.Text = "Nueva Entrada"
        Lbl_Estatus.ForeColor = Color.Black
        Btn_Guardar.Enabled = True
        Btn_Preliminar.Enabled = True
        Btn_Cancelar.Enabled = True
        Btn_Duplicar.Enabled = False
        Btn_Anular.Enabled = False
        Btn_Imprimir.Enabled = False
        Btn_Importar.Enabled = True

        'Se habilitan los controles de cabecera
        Btn_BuscarOrden.Enabled = False
        Txt_Orden.Text = ""
        Btn_Provedor.Enabled = True
        Btn_BucarAlmacen.Enabled = True
        Txt_NumDocumento.Text = ""
        Txt_Referencia.Enabled = True
        Txt_Referencia.Text = ""
        DateDesde.Enabled = True
        BanderaCambioMoneda = True
        ' The current currency index is recorded and BanderaCambioMoneda is set before Cmb_Moneda
        ' is enabled again.
        IndiceMonedaAnterior = Cmb_Moneda.SelectedIndex
        Cmb_Moneda.Enabled = True
        Txt_Tasa.Enabled = True

        'Se habilitan los controles del detalle
        Btn_BusquedaArticulo.Enabled = True
        Btn_Agregar.Enabled = True
        Btn_Eliminar.Enabled = True

        Grd_Articulos.Enabled = True

    End Sub

#End Region

#Region "Subs"

    ''' <summary>
    ''' Keeps the LINE rows but detaches them from the source document. NroLineaDocBase becomes -1,
    ''' CantSeriales 0 and Lote "N/A", and HDR, SERIAL, LOTES and UBICACIONES are emptied so no
    ''' tracking data carries over. Correlativos runs before the lines are stamped with
    ''' Txt_NumDocumento.Text, and the calling click handler clears that textbox right after this
    ''' returns.
    ''' </summary>
    Private Sub DuplicarEntrada()


        Correlativos()
        ' After this, HDR has no rows. Code that reads HDR row 0, such as AnularEntrada, fails
        ' until a new header row exists.
        ds_Entrada.Tables("HDR").Clear()
        ds_Entrada.Tables("SERIAL").Clear()
        ds_Entrada.Tables("LOTES").Clear()
        ds_Entrada.Tables("UBICACIONES").Clear()

        If ds_Entrada.Tables("LINE").Rows.Count > 0 Then

            For i = 0 To ds_Entrada.Tables("LINE").Rows.Count - 1
                ds_Entrada.Tables("LINE").Rows(i)("NumDoc") = Txt_NumDocumento.Text
                ds_Entrada.Tables("LINE").Rows(i)("NroLineaDocBase") = -1
                ds_Entrada.Tables("LINE").Rows(i)("Estatus") = False
                ds_Entrada.Tables("LINE").Rows(i)("CantSeriales") = 0
                ds_Entrada.Tables("LINE").Rows(i)("Lote") = "N/A"
            Next

        End If

    End Sub

#End Region

#Region "Reportes"

    Private Sub Btn_Imprimir_Click(sender As Object, e As EventArgs) Handles Btn_Imprimir.Click, MenuItemImprimir.Click

        Imprimir()

    End Sub

#End Region

#Region "Funciones"

    ''' <summary>
    ''' Prints the server copy fetched by Txt_NumDocumento, not the grid contents. The grid is used
    ''' only to refuse printing an empty form. Data_Reporte and Reporte are set before ReportsLaunch
    ''' is shown.
    ''' </summary>
    Private Sub Imprimir()

        If Grd_Articulos.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
        Else
            Show_Progress(msg_loading, 30)
            Try

            Data_Reporte = Nothing
            Reporte = "Entrada Mercancia"

            Data_Reporte = Ws.GetEntradaById(Txt_NumDocumento.Text)

            ' If the report window already exists, it is closed and shown again rather than reused
            ' as it is.
            If ReportsLaunch.Created = False Then
                ReportsLaunch.Show()
            Else
                ReportsLaunch.Close()
                ReportsLaunch.Show()
            End If

            Finally
            ' Globales.CerrarSplashRobusto runs in Finally, so the progress display started by
            ' Show_Progress is closed even when fetching or showing the report throws. Errors
            ' while closing it are ignored.
            Try
                Globales.CerrarSplashRobusto()
            Catch ex As Exception

            End Try
            End Try

        End If

    End Sub
#End Region

#Region "Boton Busqueda de Entrada"

    ''' <summary>
    ''' BuscarEntrada may replace ds_Entrada, and the controls are filled only if it then has a
    ''' header row. If nothing was chosen, a document already loaded with a header is assigned
    ''' again. If AsignarEntrada throws, ds_Entrada is cleared so no half-loaded document stays
    ''' behind.
    ''' </summary>
    Private Sub Btn_BuscarEntradaMercancia_Click(sender As Object, e As EventArgs) Handles Btn_BuscarEntradaMercancia.Click

        BuscarEntrada()

        If ds_Entrada.Tables.Count > 0 Then
            If ds_Entrada.Tables("HDR").Rows.Count > 0 Then
                Try
                    AsignarEntrada()
                Catch ex As Exception
                    ds_Entrada.Clear()
                    MsgBox(ex.Message)
                End Try

            End If
        End If

    End Sub
    ''' <summary>
    ''' Ds_GBusqueda is read after the modal search dialog closes. A non-empty first table replaces
    ''' ds_Entrada with a copy, and otherwise ds_Entrada is left unchanged. Ds_GBusqueda is reset
    ''' afterwards in both cases, so the next search cannot pick up a stale result.
    ''' </summary>
    Private Sub BuscarEntrada()

        Dim frm As New Frm_BusquedaTransacciones
        frm.StartPosition = FormStartPosition.CenterScreen

        frm.Caso = "ENTRADA"
        frm.Text = "Buscar entrada mercancia"

        frm.Lbl_Buscar.Text = "Nro. Doc."
        frm.ShowDialog()

        If Ds_GBusqueda.Tables.Count > 0 Then
            If Ds_GBusqueda.Tables(0).Rows.Count > 0 Then
                ds_Entrada = Ds_GBusqueda.Copy
            End If
        End If

        Ds_GBusqueda.Reset()

    End Sub
#End Region

End Class
