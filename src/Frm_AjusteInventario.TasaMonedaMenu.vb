' Handles the exchange-rate box, currency choice, keyboard shortcuts and context menu of the
' inventory adjustment form, all working on the shared DatosAjuste data set. A valid rate,
' confirmed with Enter or by leaving the box, converts each row of the LINE table between local
' currency and USD and then calls TotalizarLineas. The context menu copies the toolbar buttons'
' state and images, and offers a single copy-to item only for a saved, open header. The copy-to
' handlers turn the loaded document into a new EMI or SPI entry that points back to it, and the
' list menus open modal dialogs on a copy of DatosAjuste.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Web.UI.WebControls
Imports ClosedXML.Excel
Imports ExcelDataReader
Imports BELRINIA.Procesos
Imports NORVALOR_ComponentesVisuales.CustomTextBox


Partial Public Class Frm_AjusteInventario
    Inherits System.Windows.Forms.Form

#Region "Variables"
    ''' <summary>
    ''' SoloNum sees every key, but the rate is only checked and applied on Enter; any rejection
    ''' also sets SuppressKeyPress so the Enter key goes no further.
    ''' </summary>
    Private Sub Txt_Tasa_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Tasa.KeyDown
        SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Try
                ' Blank or whitespace-only text is refused with a warning before any conversion is
                ' tried.
                If Trim(sender.text).Length = 0 Then
                    e.SuppressKeyPress = True
                    MensajeLocal("Debe introducir una tasa de cambio", Globales.TipoMensaje.Advertencia)
                    Return
                End If
                ' Zero, negative rates and positive rates below 0.000001 are refused. Text that
                ' CDec cannot parse throws instead and lands in the Catch below.
                If CDec(sender.text) = 0 Or CDbl(CDec(sender.text)) < 0.000001 Then
                    e.SuppressKeyPress = True
                    MensajeLocal("La tasa de cambio debe ser mayor a cero", Globales.TipoMensaje.Advertencia)
                    Return
                End If
                If DatosAjuste.Tables("LINE").Rows.Count > 0 Then
                    ' In USD mode CostoUsd is the source and the local cost is derived from it.
                    ' For example, CostoUsd 10 at rate 36.5 gives Costo 365; with FactorUM 12 that
                    ' gives Costo_UM 30.4167; with Cantidad 3 that gives Total 1095 and TotalUsd
                    ' 30. CostoUsd_UM is left alone because CostoUsd does not change.
                    If Cmb_Moneda.Text = "USD" Then
                        For Each FilaDocumento As Object In DatosAjuste.Tables("LINE").Rows
                            FilaDocumento.Item("Costo") = FilaDocumento.Item("CostoUsd") * CDec(sender.Text)
                            FilaDocumento.Item("Costo_UM") = FilaDocumento.Item("Costo") / FilaDocumento.Item("FactorUM")
                            FilaDocumento.Item("Total") = FilaDocumento.Item("Costo") * FilaDocumento.Item("Cantidad")
                            FilaDocumento.Item("TotalUsd") = FilaDocumento.Item("CostoUsd") * FilaDocumento.Item("Cantidad")
                        Next
                    Else
                        ' In any other currency Costo is the source and the USD cost is derived
                        ' from it. For example, Costo 365 at rate 36.5 gives CostoUsd 10; with
                        ' FactorUM 12 that gives CostoUsd_UM 0.8333. Costo_UM is left alone.
                        For Each FilaDocumento As Object In DatosAjuste.Tables("LINE").Rows
                            FilaDocumento.Item("CostoUsd") = FilaDocumento.Item("Costo") / CDec(sender.Text)
                            FilaDocumento.Item("CostoUsd_UM") = FilaDocumento.Item("CostoUsd") / FilaDocumento.Item("FactorUM")
                            FilaDocumento.Item("Total") = FilaDocumento.Item("Costo") * FilaDocumento.Item("Cantidad")
                            FilaDocumento.Item("TotalUsd") = FilaDocumento.Item("CostoUsd") * FilaDocumento.Item("Cantidad")
                        Next
                    End If
                End If
                ' Runs after the rows are rewritten so the totals reflect the new costs; it also
                ' runs when LINE has no rows.
                TotalizarLineas()
            Catch ex As Exception
                ' A failed conversion or calculation only swallows the Enter key; no message is
                ' shown.
                e.SuppressKeyPress = True
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Each typed character goes through DecimalPointComa, while validation waits for Enter or
    ''' Leave.
    ''' </summary>
    Private Sub Txt_Tasa_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_Tasa.KeyPress
        DecimalPointComa(sender, e)
    End Sub

    ''' <summary>
    ''' Repeats the Enter logic so a rate typed without pressing Enter is still applied when focus
    ''' moves away. Here any exception is swallowed completely.
    ''' </summary>
    Private Sub Txt_Tasa_Leave(sender As Object, e As EventArgs) Handles Txt_Tasa.Leave
        Try
            If Trim(sender.text).Length = 0 Then
                MensajeLocal("Debe introducir una tasa de cambio", Globales.TipoMensaje.Advertencia)
                ' Invalid input puts focus back on the box so the user must correct it.
                sender.focus()
                Return
            End If
            If CDec(sender.text) = 0 Or CDbl(CDec(sender.text)) < 0.000001 Then
                MensajeLocal("La tasa de cambio debe ser mayor a cero", Globales.TipoMensaje.Advertencia)
                sender.focus()
                Return
            End If
            If DatosAjuste.Tables("LINE").Rows.Count > 0 Then
                If Cmb_Moneda.Text = "USD" Then
                    For Each FilaDocumento As Object In DatosAjuste.Tables("LINE").Rows
                        FilaDocumento.Item("Costo") = FilaDocumento.Item("CostoUsd") * CDec(sender.Text)
                        FilaDocumento.Item("Costo_UM") = FilaDocumento.Item("Costo") / FilaDocumento.Item("FactorUM")
                        FilaDocumento.Item("Total") = FilaDocumento.Item("Costo") * FilaDocumento.Item("Cantidad")
                        FilaDocumento.Item("TotalUsd") = FilaDocumento.Item("CostoUsd") * FilaDocumento.Item("Cantidad")
                    Next
                Else
                    For Each FilaDocumento As Object In DatosAjuste.Tables("LINE").Rows
                        FilaDocumento.Item("CostoUsd") = FilaDocumento.Item("Costo") / CDec(sender.Text)
                        FilaDocumento.Item("CostoUsd_UM") = FilaDocumento.Item("CostoUsd") / FilaDocumento.Item("FactorUM")
                        FilaDocumento.Item("Total") = FilaDocumento.Item("Costo") * FilaDocumento.Item("Cantidad")
                        FilaDocumento.Item("TotalUsd") = FilaDocumento.Item("CostoUsd") * FilaDocumento.Item("Cantidad")
                    Next
                End If
            End If
            TotalizarLineas()
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Funciones y Procedimientos"

    ''' <summary>
    ''' Does nothing until Loaded is true. Changing the currency only reformats and re-totals; costs
    ''' are not recomputed with the rate until the rate box is confirmed again.
    ''' </summary>
    Private Sub Cmb_Moneda_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_Moneda.SelectedIndexChanged
        Try
            If Loaded Then
                DarFormato()
                TotalizarLineas()
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Eventos de teclas y botones"

    ''' <summary>
    ''' F2 to F9 act through PerformClick on the matching button or menu item, so the same Click
    ''' handlers run as for a mouse click.
    ''' </summary>
    Private Sub Frm_AjusteInventario_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F2
                Me.Btn_Guardar.PerformClick()
            Case Keys.F3
                Me.Btn_Cancelar.PerformClick()
            Case Keys.F4
                Me.Btn_Duplicar.PerformClick()
            Case Keys.F5
                Me.Btn_Imprimir.PerformClick()
            Case Keys.F6
                Me.Btn_BuscarAjuste.PerformClick()
            Case Keys.F7
                Me.Btn_Preliminar.PerformClick()
            Case Keys.F8
                Me.Btn_Importar.PerformClick()
            Case Keys.F9
                Me.MenuItemExportarPlantilla.PerformClick()
            Case Keys.Escape
                ' The form is disposed right after closing, so it cannot be shown again.
                Me.Close()
                Me.Dispose()
        End Select
    End Sub
    ''' <summary>
    ''' Recomputed each time the menu opens, so the items always match the current buttons and data.
    ''' </summary>
    Private Sub ContextMenuPrincipal_Opening(sender As Object, e As CancelEventArgs) Handles ContextMenuPrincipal.Opening
        Me.MenuItemGuardar.Enabled = Me.Btn_Guardar.Enabled
        Me.MenuItemCancelar.Enabled = Me.Btn_Cancelar.Enabled
        Me.MenuItemDuplicar.Enabled = Me.Btn_Duplicar.Enabled
        Me.MenuItemImprimir.Enabled = Me.Btn_Imprimir.Enabled
        Me.MenuItemPreliminar.Enabled = Me.Btn_Preliminar.Enabled
        Me.MenuItemImportarPlantilla.Enabled = Me.Btn_Importar.Enabled

        Me.MenuItemGuardar.Image = Me.Btn_Guardar.Image
        Me.MenuItemCancelar.Image = Me.Btn_Cancelar.Image
        Me.MenuItemDuplicar.Image = Me.Btn_Duplicar.Image
        Me.MenuItemImprimir.Image = Me.Btn_Imprimir.Image
        Me.MenuItemPreliminar.Image = Me.Btn_Preliminar.Image
        Me.MenuItemImportarPlantilla.Image = Me.Btn_Importar.Image

        ' Both copy-to items and their separators start hidden and disabled; the Guardado check
        ' below reveals at most one of them.
        Me.MenuItemCopiarA_EMI.Enabled = False
        Me.MenuItemCopiarA_SPI.Enabled = False
        Me.MenuItemCopiarA_EMI.Visible = False
        Me.MenuItemCopiarA_SPI.Visible = False
        Me.ToolStripSeparator9.Visible = False
        Me.ToolStripSeparator15.Visible = False

        ' Visibility follows the configuration, while Enabled needs at least one line flagged. The
        ' interpolated filter becomes "Serializado = True Or IMEI = True".
        Me.MenuItemListaSeriales.Visible = ConfigPOS.VentArticSerializado Or ConfigPOS.VentArticIMEI
        Me.MenuItemListaSeriales.Enabled = DatosAjuste.Tables("LINE").Select($"Serializado = {True} Or IMEI = {True}").Length > 0
        Me.MenuItemListaLotes.Visible = ConfigPOS.ManejaLotes
        ' Enabled only when at least one line has ArtLote true.
        Me.MenuItemListaLotes.Enabled = DatosAjuste.Tables("LINE").Select($"ArtLote = {True}").Length > 0
        Me.MenuItemListaUbicaciones.Visible = ConfigPOS.ManejaUbicaciones
        ' Locations are judged by the UBICACIONES table, not by flags on the lines.
        Me.MenuItemListaUbicaciones.Enabled = DatosAjuste.Tables("UBICACIONES").Rows.Count > 0

        ' Reads HDR row 0, so a saved document must have a header row. DocStatus and ObjType are
        ' compared in upper case.
        If Me.Lbl_Estatus.Text = "Guardado" Then
            With DatosAjuste.Tables("HDR").Rows(0)
                If UCase(.Item("DocStatus")) = "O" Then
                    Select Case UCase(.Item("ObjType"))
                        ' ObjType "60" can only be copied to EMI; any other ObjType offers SPI
                        ' instead.
                        Case "60"
                            Me.MenuItemCopiarA_EMI.Visible = True
                            Me.MenuItemCopiarA_EMI.Enabled = True
                            Me.ToolStripSeparator9.Visible = True
                        Case Else
                            Me.MenuItemCopiarA_SPI.Visible = True
                            Me.MenuItemCopiarA_SPI.Enabled = True
                            Me.ToolStripSeparator15.Visible = True
                    End Select
                End If
            End With
        End If

    End Sub

    ''' <summary>
    ''' NumDocBase, TipoDocBase and ObjTypeBase must be read before HDR is cleared further down.
    ''' After this, only the reason, the reference and the action buttons stay editable; lines,
    ''' currency, rate, date and warehouse are locked.
    ''' </summary>
    Private Sub MenuItemCopiarA_EMI_Click(sender As Object, e As EventArgs) Handles MenuItemCopiarA_EMI.Click
        NumDocBase = DatosAjuste.Tables("HDR").Rows(0).Item("NumDoc")
        TipoDocBase = DatosAjuste.Tables("HDR").Rows(0).Item("TipoDoc")
        ObjTypeBase = DatosAjuste.Tables("HDR").Rows(0).Item("ObjType")
        Lbl_Estatus.Text = "Nueva Entrada"
        Lbl_Estatus.ForeColor = Color.Black
        Cbo_MotivosAj.Enabled = True
        Btn_Guardar.Enabled = True
        Btn_Preliminar.Enabled = True
        Btn_Cancelar.Enabled = True
        Btn_Duplicar.Enabled = False
        Btn_Imprimir.Enabled = False
        Btn_BucarAlmacen.Enabled = False
        Txt_NumDocumento.Text = ""
        Txt_Referencia.Enabled = True
        Txt_Referencia.Text = DatosAjuste.Tables("HDR").Rows(0).Item("NumDoc")
        DateDesde.Enabled = False
        Cmb_Moneda.Enabled = False
        Txt_Tasa.Enabled = False
        Btn_BusquedaArticulo.Enabled = False
        Btn_Agregar.Enabled = False
        Btn_Eliminar.Enabled = False
        Grd_Articulos.Enabled = False
        Cbo_TipoDoc.SelectedValue = "EMI"
        ' Only the header is cleared; the lines are kept as the body of the new entry.
        DatosAjuste.Tables("HDR").Clear()
        If DatosAjuste.Tables("LINE").Rows.Count > 0 Then
            For Each Linea As DataRow In DatosAjuste.Tables("LINE").Rows
                ' Txt_NumDocumento was just emptied, so each line gets the new document's blank
                ' number. NroLineaDocBase keeps its link to the source line.
                Linea.Item("NumDoc") = Txt_NumDocumento.Text
                Linea.Item("NroLineaDocBase") = Linea.Item("NroLinea")
                Linea.Item("Estatus") = False
                'Traer la existencia actual
                Dim Tabla As New DataSet()
                ' One web-service call per line. If no table or no row comes back, the line keeps
                ' its previous Existencia.
                Tabla = Ws.GetArticuloExistenciaPorAlmacen(Linea.Item("CodArticulo"), Linea.Item("CodAlmacen"))
                If Tabla.Tables.Count > 0 Then
                    If Tabla.Tables(0).Rows.Count > 0 Then
                        Linea.Item("Existencia") = Tabla.Tables(0).Rows(0).Item("Existencia")
                    End If
                End If
            Next
        End If
        ' Reformats after the type change and the line edits.
        DarFormato()
    End Sub

    ''' <summary>
    ''' Same steps as the EMI copy, except that the new entry's type is SPI.
    ''' </summary>
    Private Sub MenuItemCopiarA_SPI_Click(sender As Object, e As EventArgs) Handles MenuItemCopiarA_SPI.Click
        NumDocBase = DatosAjuste.Tables("HDR").Rows(0).Item("NumDoc")
        TipoDocBase = DatosAjuste.Tables("HDR").Rows(0).Item("TipoDoc")
        ObjTypeBase = DatosAjuste.Tables("HDR").Rows(0).Item("ObjType")
        Lbl_Estatus.Text = "Nueva Entrada"
        Lbl_Estatus.ForeColor = Color.Black
        Cbo_MotivosAj.Enabled = True
        Btn_Guardar.Enabled = True
        Btn_Preliminar.Enabled = True
        Btn_Cancelar.Enabled = True
        Btn_Duplicar.Enabled = False
        Btn_Imprimir.Enabled = False
        Btn_BucarAlmacen.Enabled = False
        Txt_NumDocumento.Text = ""
        Txt_Referencia.Enabled = True
        Txt_Referencia.Text = DatosAjuste.Tables("HDR").Rows(0).Item("NumDoc")
        DateDesde.Enabled = False
        Cmb_Moneda.Enabled = False
        Txt_Tasa.Enabled = False
        Btn_BusquedaArticulo.Enabled = False
        Btn_Agregar.Enabled = False
        Btn_Eliminar.Enabled = False
        Grd_Articulos.Enabled = False
        ' SPI is the only difference from the EMI copy, and it is set before HDR is cleared.
        Cbo_TipoDoc.SelectedValue = "SPI"
        DatosAjuste.Tables("HDR").Clear()
        If DatosAjuste.Tables("LINE").Rows.Count > 0 Then
            For Each Linea As DataRow In DatosAjuste.Tables("LINE").Rows
                Linea.Item("NumDoc") = Txt_NumDocumento.Text
                Linea.Item("NroLineaDocBase") = Linea.Item("NroLinea")
                Linea.Item("Estatus") = False
                'Traer la existencia actual
                Dim Tabla As New DataSet()
                Tabla = Ws.GetArticuloExistenciaPorAlmacen(Linea.Item("CodArticulo"), Linea.Item("CodAlmacen"))
                If Tabla.Tables.Count > 0 Then
                    If Tabla.Tables(0).Rows.Count > 0 Then
                        Linea.Item("Existencia") = Tabla.Tables(0).Rows(0).Item("Existencia")
                    End If
                End If
            Next
        End If
        DarFormato()
    End Sub

    Private Sub MenuItemListaSeriales_Click(sender As Object, e As EventArgs) Handles MenuItemListaSeriales.Click
        ' The dialog gets DatosAjuste.Copy(), a separate data set, so nothing done in the dialog
        ' changes this form's data.
        Dim FormularioSeriales As New Frm_ListaSerialesDocumento With {
            .StartPosition = FormStartPosition.CenterScreen,
            .DatosDocumento = DatosAjuste.Copy(),
            .FormOrigen = Me.Name,
            .TopMost = True
        }
        FormularioSeriales.BringToFront()
        ' Modal and TopMost; the form is disposed as soon as the dialog closes.
        FormularioSeriales.ShowDialog()
        FormularioSeriales.Dispose()
    End Sub

    Private Sub MenuItemListaLotes_Click(sender As Object, e As EventArgs) Handles MenuItemListaLotes.Click
        ' Same pattern as the serials dialog, for lots, on a copy of the data.
        Dim FormularioLotes As New Frm_ListaLotesDocumento With {
            .StartPosition = FormStartPosition.CenterScreen,
            .DatosDocumento = DatosAjuste.Copy(),
            .FormOrigen = Me.Name,
            .TopMost = True
        }
        FormularioLotes.BringToFront()
        FormularioLotes.ShowDialog()
        FormularioLotes.Dispose()
    End Sub

    Private Sub MenuItemListaUbicaciones_Click(sender As Object, e As EventArgs) Handles MenuItemListaUbicaciones.Click
        ' Same pattern for locations; the menu is enabled only when UBICACIONES has rows.
        Dim FormularioUbicaciones As New Frm_ListaUbicacionesDocumento With {
            .StartPosition = FormStartPosition.CenterScreen,
            .DatosDocumento = DatosAjuste.Copy(),
            .FormOrigen = Me.Name,
            .TopMost = True
        }
        FormularioUbicaciones.BringToFront()
        FormularioUbicaciones.ShowDialog()
        FormularioUbicaciones.Dispose()
    End Sub


#End Region

End Class
