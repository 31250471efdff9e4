' Supplier credit note form logic for voiding, duplicating, printing and loading documents, all
' working on the shared DatosNotaCreditoProveedor dataset with its HDR, LINE, LOTES, UBICACIONES
' and SERIAL tables. ValidacionesAnularNotaCreditoProveedor returns "0" when voiding may go ahead
' and "1" otherwise. AnularNotaCreditoProveedor does no checks of its own and expects an HDR row
' to be loaded. Searching replaces the dataset with a copy of the search results and then fills
' the form from it. Printing fetches the report data by document number into globals and then
' opens the report window.
Imports System.Data.OleDb
Imports System.Drawing.Text
Imports DevComponents.DotNetBar
Imports BELRINIA.Frm_Cls_Funciones

Partial Public Class Frm_NotaCreditoDeProveedor
    Inherits System.Windows.Forms.Form

#Region "Validaciones Anular"
    ''' <summary>
    ''' Runs its checks in a fixed order and stops at the first failure: the dataset has tables,
    ''' LINE has rows, and there are no related IVA vouchers and no related ISLR vouchers. Every
    ''' failure shows a message and returns "1", and exceptions do too.
    ''' </summary>
    Private Function ValidacionesAnularNotaCreditoProveedor() As String
        Try
            ' If the dataset has tables but no LINE table, Tables("LINE") returns Nothing, the
            ' next line throws, and the Catch still returns "1".
            If DatosNotaCreditoProveedor.Tables.Count < 1 Then

                MensajeLocal("Los datos para la Nota de Crédito de Proveedor estan incompletos, por favor verifique", Globales.TipoMensaje.Advertencia)
                Return "1"

            End If

            If DatosNotaCreditoProveedor.Tables("LINE").Rows.Count = 0 Then
                MensajeLocal("No tiene ningun articulo agregado a la Nota de Crédito de Proveedor, por favor verifique", Globales.TipoMensaje.Advertencia)
                Return "1"
            End If

            'Validamos COMPROBANTES IVA RELACIONADOS.
            Dim datos_comprobantes_iva As New System.Data.DataSet
            ' Related vouchers are looked up by the number in the text box with type "NCP", not by
            ' HDR's NumDoc.
            datos_comprobantes_iva = Ws.GetComprobantesIVA_RelacionadosByNroDocumentos(Txt_NumDocumento.Text, "NCP")
            ' A result with no tables counts as no server response and blocks voiding. A first
            ' table with zero rows means there are no related vouchers. Only the first voucher
            ' number found is reported.
            If datos_comprobantes_iva.Tables.Count > 0 Then
                If datos_comprobantes_iva.Tables(0).Rows.Count > 0 Then
                    MensajeLocal(String.Format("No es posible anular el documento. Existe uno o más comprobantes IVA relacionados sin anular. Nro.Comprobante: {0}", datos_comprobantes_iva.Tables(0).Rows(0)("NroComprobante")), Globales.TipoMensaje.Advertencia)
                    Return "1"
                End If
            Else
                MensajeLocal("No se obtuvo respuesta del servidor, Error validando Comprobantes IVA Relacionados", Globales.TipoMensaje.Advertencia)
                Return "1"
            End If
            'FIN VALIDACION COMPROBANTES IVA RELACIONADOS.

            'Validamos COMPROBANTES ISLR RELACIONADOS.
            Dim datos_comprobantes_islr As New System.Data.DataSet
            datos_comprobantes_islr = Ws.GetComprobantesISLR_RelacionadosByNroDocumentos(Txt_NumDocumento.Text, "NCP")
            If datos_comprobantes_islr.Tables.Count > 0 Then
                If datos_comprobantes_islr.Tables(0).Rows.Count > 0 Then
                    MensajeLocal(String.Format("No es posible anular el documento. Existe uno o más comprobantes ISLR relacionados sin anular. Nro.Comprobante: {0}", datos_comprobantes_islr.Tables(0).Rows(0)("NroComprobante")), Globales.TipoMensaje.Advertencia)
                    Return "1"
                End If
            Else
                MensajeLocal("No se obtuvo respuesta del servidor, Error validando Comprobantes ISLR Relacionados", Globales.TipoMensaje.Advertencia)
                Return "1"
            End If
            'FIN VALIDACION COMPROBANTES ISLR RELACIONADOS.


            Return "0"
        Catch ex As Exception
            ' This covers web service failures as well, but reports them through MsgBox rather
            ' than MensajeLocal.
            MsgBox(ex.Message)
            Return "1"
        End Try
    End Function

#End Region

#Region "Anular"
    ''' <summary>
    ''' Turns the loaded note into its reversing voiding document in place and saves it through
    ''' Guardar. Quantities in LINE, LOTES and UBICACIONES are negated; for example, a line with
    ''' Cantidad 5 and CantidadXUndMed 60 is saved as -5 and -60. Txt_NumDocumento must already hold
    ''' the number for the new voiding document.
    ''' </summary>
    Private Sub AnularNotaCreditoProveedor()

        Dim Documento_Anulado As String

        ' Captured before it is overwritten, because it becomes the voiding reference and comment
        ' and is needed to restore the header if saving fails.
        Documento_Anulado = DatosNotaCreditoProveedor.Tables("HDR").Rows(0)("NumDoc")
        DatosNotaCreditoProveedor.Tables("HDR").Rows(0)("NumDoc") = Txt_NumDocumento.Text
        DatosNotaCreditoProveedor.Tables("HDR").Rows(0)("FechaCreacion") = Date.Today
        DatosNotaCreditoProveedor.Tables("HDR").Rows(0)("FechaModificacion") = Date.Today
        DatosNotaCreditoProveedor.Tables("HDR").Rows(0)("FechaContabilizacion") = Date.Today
        ' "C" is the Anulado value written for the voiding document; the voided number is linked
        ' through NumDocReferenciaAnulacion.
        DatosNotaCreditoProveedor.Tables("HDR").Rows(0)("Anulado") = "C"
        DatosNotaCreditoProveedor.Tables("HDR").Rows(0)("FechaAnulacion") = Date.Today
        DatosNotaCreditoProveedor.Tables("HDR").Rows(0)("NumDocReferenciaAnulacion") = Documento_Anulado
        DatosNotaCreditoProveedor.Tables("HDR").Rows(0)("NumDocTargetAnulacion") = ""
        DatosNotaCreditoProveedor.Tables("HDR").Rows(0)("Comentario") = ("Anulación Nota de Crédito de Proveedor N° " & Documento_Anulado)

        If DatosNotaCreditoProveedor.Tables("LINE").Rows.Count > 0 Then
            For I As Integer = 0 To DatosNotaCreditoProveedor.Tables("LINE").Rows.Count - 1
                DatosNotaCreditoProveedor.Tables("LINE").Rows(I)("NumDoc") = Txt_NumDocumento.Text
                DatosNotaCreditoProveedor.Tables("LINE").Rows(I)("Cantidad") = DatosNotaCreditoProveedor.Tables("LINE").Rows(I)("Cantidad") * (-1)
                DatosNotaCreditoProveedor.Tables("LINE").Rows(I)("CantidadXUndMed") = DatosNotaCreditoProveedor.Tables("LINE").Rows(I)("CantidadXUndMed") * (-1)
                DatosNotaCreditoProveedor.Tables("LINE").Rows(I)("Estatus") = False
            Next
        End If

        ' LOTES and UBICACIONES rows keep their own NumDoc; only their quantities change. SERIAL
        ' rows are not touched.
        If DatosNotaCreditoProveedor.Tables("LOTES").Rows.Count > 0 Then
            For I As Integer = 0 To DatosNotaCreditoProveedor.Tables("LOTES").Rows.Count - 1
                DatosNotaCreditoProveedor.Tables("LOTES").Rows(I)("Cantidad") = DatosNotaCreditoProveedor.Tables("LOTES").Rows(I)("Cantidad") * (-1)
                DatosNotaCreditoProveedor.Tables("LOTES").Rows(I)("CantidadXUndMed") = DatosNotaCreditoProveedor.Tables("LOTES").Rows(I)("CantidadXUndMed") * (-1)
            Next
        End If

        If DatosNotaCreditoProveedor.Tables("UBICACIONES").Rows.Count > 0 Then
            For I As Integer = 0 To DatosNotaCreditoProveedor.Tables("UBICACIONES").Rows.Count - 1
                DatosNotaCreditoProveedor.Tables("UBICACIONES").Rows(I)("Cantidad") = DatosNotaCreditoProveedor.Tables("UBICACIONES").Rows(I)("Cantidad") * (-1)
                DatosNotaCreditoProveedor.Tables("UBICACIONES").Rows(I)("CantidadXUndMed") = DatosNotaCreditoProveedor.Tables("UBICACIONES").Rows(I)("CantidadXUndMed") * (-1)
            Next
        End If


        DatosNotaCreditoProveedor.GetChanges()

        ' The edit buttons are re-enabled and the form cleared only when Guardar does not return
        ' "-1". On "-1" the original number and quantity signs are restored on the form.
        If Guardar(False, False, True) <> "-1" Then
            Btn_Guardar.Enabled = True
            Btn_Agregar.Enabled = True
            Btn_Eliminar.Enabled = True
            LimpiarControles()
        Else
            ' Negating a second time returns each value to its sign, e.g. -5 * -1 = 5. Header
            ' dates, the Anulado flag, the comment and the LINE NumDoc and Estatus keep their
            ' voiding values.
            DatosNotaCreditoProveedor.Tables("HDR").Rows(0)("NumDoc") = Documento_Anulado
            For Each _tabla As String In New String() {"LINE", "LOTES", "UBICACIONES"}
                For Each _row As System.Data.DataRow In DatosNotaCreditoProveedor.Tables(_tabla).Rows
                    _row("Cantidad") = _row("Cantidad") * (-1)
                    _row("CantidadXUndMed") = _row("CantidadXUndMed") * (-1)
                Next
            Next
        End If


    End Sub
#End Region

#Region "Duplicar"
    ''' <summary>
    ''' Shared by the button and the menu item. It keeps the duplicated lines and switches the form
    ''' to new-entry mode. The number, invoice and reference are cleared, editing controls are
    ''' enabled, and duplicate, void, print and invoice search are disabled.
    ''' </summary>
    Private Sub Btn_Duplicar_Click(sender As Object, e As EventArgs) Handles Btn_Duplicar.Click, MenuItemDuplicar.Click
        DuplicarNotaCreditoProveedor()
        Lbl_Estatus.Text = "Nueva Entrada"
        Lbl_Estatus.ForeColor = Color.Black
        Btn_Guardar.Enabled = True
        Btn_Preliminar.Enabled = True
        Btn_Cancelar.Enabled = True
        Btn_Duplicar.Enabled = False
        Btn_Anular.Enabled = False
        Btn_Imprimir.Enabled = False
        Btn_BuscarFactura.Enabled = False
        Txt_Factura.Text = ""
        Btn_Provedor.Enabled = True
        Btn_BucarAlmacen.Enabled = True
        ' DuplicarNotaCreditoProveedor has already copied the value this box held into each LINE
        ' row's NumDoc; clearing the box does not change those rows.
        Txt_NumDocumento.Text = ""
        Txt_Referencia.Enabled = True
        Txt_Referencia.Text = ""
        Txt_PorcDescFin.Enabled = True
        Txt_DescuentoFin.Enabled = True

        DP_FechaContabilizacion.Enabled = True
        DP_FechaRecepcion.Enabled = True
        DP_FechaVencimeiento.Enabled = True

        BanderaCambioMoneda = True
        IndiceMonedaAnterior = Cmb_Moneda.SelectedIndex
        Cmb_Moneda.Enabled = True
        Txt_Tasa.Enabled = True
        Btn_BusquedaArticulo.Enabled = True
        Btn_Agregar.Enabled = True
        Btn_Eliminar.Enabled = True
        Grd_Articulos.Enabled = True

    End Sub

    ''' <summary>
    ''' Uses the current LINE rows as the template for a new document and empties HDR, SERIAL, LOTES
    ''' and UBICACIONES. Each line is detached from its base document (NroLineaDocBase -1), gets
    ''' zero serials and lot "N/A", and has its stock refreshed with one web service call per line.
    ''' </summary>
    Private Sub DuplicarNotaCreditoProveedor()
        ' Called before the lines are stamped with the value in Txt_NumDocumento.
        Correlativos()
        DatosNotaCreditoProveedor.Tables("HDR").Clear()
        DatosNotaCreditoProveedor.Tables("SERIAL").Clear()
        DatosNotaCreditoProveedor.Tables("LOTES").Clear()
        DatosNotaCreditoProveedor.Tables("UBICACIONES").Clear()
        If DatosNotaCreditoProveedor.Tables("LINE").Rows.Count > 0 Then
            For Each _row As System.Data.DataRow In DatosNotaCreditoProveedor.Tables("LINE").Rows
                _row("NumDoc") = Txt_NumDocumento.Text
                _row("NroLineaDocBase") = -1
                _row("Estatus") = False
                _row("CantSeriales") = 0
                _row("Lote") = "N/A"
                Dim Datos_Validacion_Existencia_Documento As New System.Data.DataSet
                Datos_Validacion_Existencia_Documento = Ws.GetArticuloExistenciaPorAlmacen(_row("CodArticulo"), _row("CodAlmacen"))
                ' When the service returns no stock row for the article and warehouse, the line
                ' keeps its previous Existencia.
                If Datos_Validacion_Existencia_Documento.Tables.Count > 0 AndAlso Datos_Validacion_Existencia_Documento.Tables(0).Rows.Count > 0 Then
                    _row("Existencia") = Datos_Validacion_Existencia_Documento.Tables(0).Rows(0)("Existencia")
                End If
            Next
        End If
    End Sub

#End Region

#Region "Imprimir"
    Private Sub Btn_Imprimir_Click(sender As Object, e As EventArgs) Handles Btn_Imprimir.Click, MenuItemImprimir.Click
        Imprimir()
    End Sub

    ''' <summary>
    ''' Needs at least one grid row. It shows progress, fetches the note by the text box number into
    ''' Globales.Data_Reporte, lets the user pick a currency and opens ReportsLaunch.
    ''' </summary>
    Private Sub Imprimir()
        If Grd_Articulos.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
            Exit Sub
        End If

        Call BELRINIA.Globales.Show_Progress(BELRINIA.Globales.msg_loading, 30)
        BELRINIA.Globales.Data_Reporte = Nothing
        BELRINIA.Globales.Reporte = ("Nota Credito de Proveedor")
        BELRINIA.Globales.Data_Reporte = BELRINIA.Globales.Ws.GetNotaCreditoProveedorById(Txt_NumDocumento.Text)

        'Selecciòn de moneda 
        Dim Moneda_Local As String = "USD"
        Dim Mnd As New Frm_SelectorMoneda
        If Not Mnd.Created() Then
            Mnd.StartPosition = FormStartPosition.CenterScreen
            Mnd.TopMost = True
            Mnd.Show(Moneda_Local)
            Mnd.Dispose()
        End If

        ReportsLaunch.MonedaReporte = Moneda_Local

        ' If the report window is already open, it is closed and shown again rather than reused.
        If Not ReportsLaunch.Created() Then
            ReportsLaunch.Show()
        Else
            ReportsLaunch.Close()
            ReportsLaunch.Show()
        End If

        Try
            ' Errors while closing the splash are ignored, so they cannot interrupt printing after
            ' the report has been opened.
            Call BELRINIA.Globales.CerrarSplashRobusto()
        Catch ex As Exception

        End Try

    End Sub
#End Region

#Region "Buscar Nota de Crédito de Proveedor"
    ''' <summary>
    ''' If AsignarNotaCreditoProveedor throws, the dataset is cleared, which empties the rows of
    ''' every table but keeps their schema, so the form is not left half loaded.
    ''' </summary>
    Private Sub Btn_BuscarNotaCreditoProveedorMercancia_Click(sender As Object, e As EventArgs) Handles Btn_BuscarNotaCreditoProveedor.Click
        BuscarNotaCreditoProveedor()
        ' Tables.Count is checked first because a dataset with no tables would make Tables("HDR")
        ' Nothing.
        If DatosNotaCreditoProveedor.Tables.Count > 0 AndAlso DatosNotaCreditoProveedor.Tables("HDR").Rows.Count > 0 Then
            Try
                AsignarNotaCreditoProveedor()
            Catch ex As Exception
                DatosNotaCreditoProveedor.Clear()
                MsgBox(ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' The modal search dialog fills the shared Ds_GBusqueda. When it yields no rows,
    ''' DatosNotaCreditoProveedor keeps its previous contents, and the caller loads them again if
    ''' they have an HDR row.
    ''' </summary>
    Private Sub BuscarNotaCreditoProveedor()
        Dim Frm As New Frm_BusquedaTransacciones With {
            .StartPosition = FormStartPosition.CenterScreen,
            .Caso = "NOTA_CREDITO_DE_PROVEEDOR"}
        Frm.Text = "Buscar Nota de Crédito de Proveedor"
        Frm.Lbl_Buscar.Text = "Nro. Doc."
        Frm.ShowDialog()
        If Ds_GBusqueda.Tables.Count > 0 AndAlso Ds_GBusqueda.Tables(0).Rows.Count > 0 Then
            ' A copy, with structure and data, is required because Ds_GBusqueda is Reset right
            ' after, which removes its tables.
            DatosNotaCreditoProveedor = Ds_GBusqueda.Copy()
        End If
        Ds_GBusqueda.Reset()
    End Sub

#End Region

End Class
