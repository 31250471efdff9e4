' Handles the exchange rate, currency choice, shortcut keys and context menu of the goods-entry
' form. When the rate box gets Enter or loses focus, the rate is checked and every row of the
' "LINE" table in ds_Entrada is recalculated. USD documents derive bolívar costs from CostoOM, and
' other currencies derive CostoOM from CostoBs. TotalizarLineas then refreshes the totals. A
' currency change is confirmed against IndiceMonedaAnterior, and the context menu copies its state
' from the toolbar buttons and from the rows of ds_Entrada.
Imports System.ComponentModel
Imports System.Web
Imports ClosedXML.Excel
Imports ComponentFactory.Krypton.Toolkit
Imports CrystalDecisions.CrystalReports.Engine
Imports ExcelDataReader
Imports Features
Imports GReaderApi
Imports InterconectadosLib
Imports KLRecepcionComprasApi.KLRecepcionCompras
Imports KLSolicitudCompraApi.KLSolicitudCompra
Imports KLTransacciones.Reportes.EntradaMercancia
Imports KLTransacciones.Reportes

Partial Public Class Frm_EntradaDeMercancia
    Inherits Form

    ''' <summary>
    ''' SoloNum sees every key. Only Enter goes on to check and recalculate, and it is marked
    ''' handled before any check runs.
    ''' </summary>
    Private Sub Txt_Tasa_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Tasa.KeyDown
        SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Try
                If Trim(sender.text).Length = 0 Then
                    e.SuppressKeyPress = True
                    MensajeLocal("Debe introducir una tasa de cambio", Globales.TipoMensaje.Advertencia)
                    Exit Sub
                End If

                ' Zero, negative rates and positive rates below 0.000001 are all refused, so a
                ' rate of 0.0000005 gets the same warning as 0.
                If CDec(sender.text) = 0 Or CDec(sender.text) < 0.000001 Then
                    e.SuppressKeyPress = True
                    MensajeLocal("La tasa de cambio debe ser mayor a cero", Globales.TipoMensaje.Advertencia)
                    Exit Sub
                End If

                If ds_Entrada.Tables("LINE").Rows.Count > 0 Then
                    ' Every row is checked for a zero FactorUM before any row is written, so one
                    ' bad line stops the whole recalculation.
                    If ds_Entrada.Tables("LINE").Select("FactorUM = 0").Length > 0 Then
                        e.SuppressKeyPress = True
                        MensajeLocal("El factor de unidad de medida de una línea no puede ser cero", Globales.TipoMensaje.Advertencia)
                        Exit Sub
                    End If
                    ' In USD documents CostoOM is the source and bolívar values follow it. For
                    ' example, CostoOM 10 at rate 36.5 gives CostoBs 365, and with FactorUM 5 it
                    ' gives Costo_UM 73.
                    If Cmb_Moneda.Text = "USD" Then
                        For Each Dr_LINEAS As Object In ds_Entrada.Tables("LINE").Rows
                            Dr_LINEAS.Item("CostoBs") = Dr_LINEAS.Item("CostoOM") * CDec(sender.Text)
                            ' A FactorUM of zero is rejected before the loop starts, so no row
                            ' is left half recalculated.
                            Dr_LINEAS.Item("Costo_UM") = Dr_LINEAS.Item("CostoBs") / Dr_LINEAS.Item("FactorUM")

                            ' The three surcharge percentages are added and applied together, not
                            ' compounded. For example, CostoOM 10 with transport 5, tax 16 and
                            ' others 0 gives 10 × 1.21 = 12.1. At rate 36.5 and Cantidad 2, that
                            ' yields CostoUnitarioTotalBs 441.65, TotalBs 883.3 and TotalOM 24.2.
                            Dr_LINEAS.Item("CostoUnitarioTotalOM") = Dr_LINEAS.Item("CostoOM") * (1 + (Dr_LINEAS.Item("AlicuotaTransporte") / 100) + (Dr_LINEAS.Item("AlicuotaImpuesto") / 100) + (Dr_LINEAS.Item("AlicuotaOtros") / 100))
                            Dr_LINEAS.Item("CostoUnitarioTotalBs") = Dr_LINEAS.Item("CostoUnitarioTotalOM") * CDec(sender.Text)
                            Dr_LINEAS.Item("TotalBs") = Dr_LINEAS.Item("CostoUnitarioTotalBs") * Dr_LINEAS.Item("Cantidad")
                            Dr_LINEAS.Item("TotalOM") = Dr_LINEAS.Item("CostoUnitarioTotalOM") * Dr_LINEAS.Item("Cantidad")
                        Next
                    Else
                        ' In other currencies CostoBs is the source and the foreign value is found
                        ' by dividing by the rate. For example, CostoBs 365 at 36.5 gives CostoOM
                        ' 10, and FactorUM 5 then gives CostoOM_UM 2. This branch writes
                        ' CostoOM_UM, while the USD branch writes Costo_UM.
                        For Each Dr_LINEAS As Object In ds_Entrada.Tables("LINE").Rows
                            Dr_LINEAS.Item("CostoOM") = Dr_LINEAS.Item("CostoBs") / CDec(sender.Text)
                            Dr_LINEAS.Item("CostoOM_UM") = Dr_LINEAS.Item("CostoOM") / Dr_LINEAS.Item("FactorUM")
                            ' The surcharges are applied on the bolívar side here, and that total
                            ' is then divided by the rate to get the foreign-currency unit total.
                            Dr_LINEAS.Item("CostoUnitarioTotalBs") = Dr_LINEAS.Item("CostoBs") * (1 + (Dr_LINEAS.Item("AlicuotaTransporte") / 100) + (Dr_LINEAS.Item("AlicuotaImpuesto") / 100) + (Dr_LINEAS.Item("AlicuotaOtros") / 100))
                            Dr_LINEAS.Item("CostoUnitarioTotalOM") = Dr_LINEAS.Item("CostoUnitarioTotalBs") / CDec(sender.Text)
                            Dr_LINEAS.Item("TotalBs") = Dr_LINEAS.Item("CostoUnitarioTotalBs") * Dr_LINEAS.Item("Cantidad")
                            Dr_LINEAS.Item("TotalOM") = Dr_LINEAS.Item("CostoUnitarioTotalOM") * Dr_LINEAS.Item("Cantidad")
                        Next
                    End If
                End If
                ' Totals are recalculated even when the table has no lines.
                TotalizarLineas()
            Catch ex As Exception
                ' Any conversion or calculation error swallows the Enter key and shows the error
                ' message.
                e.SuppressKeyPress = True
                MensajeLocal(ex.Message, Globales.TipoMensaje.Advertencia)

            End Try


        End If

    End Sub

    Private Sub Txt_Tasa_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_Tasa.KeyPress
        DecimalPointComa(sender, e)

    End Sub

    ''' <summary>
    ''' Leaving the box repeats the Enter checks and formulas, so the lines are refreshed however
    ''' the user leaves the field. Any change to the formulas must be made in both handlers. On an
    ''' empty, too-small or unconvertible rate, focus is sent back to the box. A zero FactorUM only
    ''' shows the warning.
    ''' </summary>
    Private Sub Txt_Tasa_Leave(sender As Object, e As EventArgs) Handles Txt_Tasa.Leave
        Try
            If Trim(sender.text).Length = 0 Then
                MensajeLocal("Debe introducir una tasa de cambio", Globales.TipoMensaje.Advertencia)
                sender.focus()
                Exit Sub
            End If

            If CDec(sender.text) = 0 Or CDec(sender.text) < 0.000001 Then
                MensajeLocal("La tasa de cambio debe ser mayor a cero", Globales.TipoMensaje.Advertencia)
                sender.focus()
                Exit Sub
            End If

            If ds_Entrada.Tables("LINE").Rows.Count > 0 Then
                If ds_Entrada.Tables("LINE").Select("FactorUM = 0").Length > 0 Then
                    MensajeLocal("El factor de unidad de medida de una línea no puede ser cero", Globales.TipoMensaje.Advertencia)
                    Exit Sub
                End If
                ' Uses the same column roles and formulas as the Enter handler, with the rate read
                ' again from the text for each value.
                If Cmb_Moneda.Text = "USD" Then
                    For Each Dr_LINEAS As Object In ds_Entrada.Tables("LINE").Rows
                        Dr_LINEAS.Item("CostoBs") = Dr_LINEAS.Item("CostoOM") * CDec(sender.Text)
                        Dr_LINEAS.Item("Costo_UM") = Dr_LINEAS.Item("CostoBs") / Dr_LINEAS.Item("FactorUM")

                        Dr_LINEAS.Item("CostoUnitarioTotalOM") = Dr_LINEAS.Item("CostoOM") * (1 + (Dr_LINEAS.Item("AlicuotaTransporte") / 100) + (Dr_LINEAS.Item("AlicuotaImpuesto") / 100) + (Dr_LINEAS.Item("AlicuotaOtros") / 100))
                        Dr_LINEAS.Item("CostoUnitarioTotalBs") = Dr_LINEAS.Item("CostoUnitarioTotalOM") * CDec(sender.Text)
                        Dr_LINEAS.Item("TotalBs") = Dr_LINEAS.Item("CostoUnitarioTotalBs") * Dr_LINEAS.Item("Cantidad")
                        Dr_LINEAS.Item("TotalOM") = Dr_LINEAS.Item("CostoUnitarioTotalOM") * Dr_LINEAS.Item("Cantidad")
                    Next
                Else
                    For Each Dr_LINEAS As Object In ds_Entrada.Tables("LINE").Rows
                        Dr_LINEAS.Item("CostoOM") = Dr_LINEAS.Item("CostoBs") / CDec(sender.Text)
                        Dr_LINEAS.Item("CostoOM_UM") = Dr_LINEAS.Item("CostoOM") / Dr_LINEAS.Item("FactorUM")
                        Dr_LINEAS.Item("CostoUnitarioTotalBs") = Dr_LINEAS.Item("CostoBs") * (1 + (Dr_LINEAS.Item("AlicuotaTransporte") / 100) + (Dr_LINEAS.Item("AlicuotaImpuesto") / 100) + (Dr_LINEAS.Item("AlicuotaOtros") / 100))
                        Dr_LINEAS.Item("CostoUnitarioTotalOM") = Dr_LINEAS.Item("CostoUnitarioTotalBs") / CDec(sender.Text)
                        Dr_LINEAS.Item("TotalBs") = Dr_LINEAS.Item("CostoUnitarioTotalBs") * Dr_LINEAS.Item("Cantidad")
                        Dr_LINEAS.Item("TotalOM") = Dr_LINEAS.Item("CostoUnitarioTotalOM") * Dr_LINEAS.Item("Cantidad")
                    Next
                End If
            End If

            TotalizarLineas()
        Catch ex As Exception
            MensajeLocal(ex.Message, Globales.TipoMensaje.Advertencia)
            sender.focus()

        End Try
    End Sub

    ''' <summary>
    ''' Nothing runs until Loaded is set, and any exception here is discarded without a message.
    ''' </summary>
    Private Sub Cmb_Moneda_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_Moneda.SelectedIndexChanged
        Try

            If Loaded Then
                ' The question is asked only when BanderaCambioMoneda is set and the index really
                ' changed.
                If BanderaCambioMoneda AndAlso Cmb_Moneda.SelectedIndex <> IndiceMonedaAnterior Then
                    If MessageBox.Show(String.Format("¿Desea cambiar la moneda de contabilizacion del documento a {0}?", Cmb_Moneda.Text), "Información del Sistema", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                        ' Restoring the old index raises this event again. That inner call finds
                        ' the index equal to IndiceMonedaAnterior, so it skips the question and
                        ' reformats and totals before this call returns.
                        Cmb_Moneda.SelectedIndex = IndiceMonedaAnterior
                        Return
                    End If
                    IndiceMonedaAnterior = Cmb_Moneda.SelectedIndex
                Else

                    IndiceMonedaAnterior = Cmb_Moneda.SelectedIndex

                End If


                ' DarFormatoEntrada is passed True whenever an order number is present in
                ' Txt_Orden.
                DarFormatoEntrada(Txt_Orden.Text <> "")
                TotalizarLineas()
            End If

        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Maps F2 through F10 to the toolbar buttons and menu items by raising their Click handlers,
    ''' so the shortcuts run the same code as a mouse click.
    ''' </summary>
    Private Sub Frm_OrdenCompra_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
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
                ' The form is closed and then disposed directly.
                Me.Close()
                Me.Dispose()
        End Select
    End Sub

    ''' <summary>
    ''' State is rebuilt each time the menu opens, so the menu items always match the buttons'
    ''' current enabled state and images.
    ''' </summary>
    Private Sub ContextMenuPrincipal_Opening(sender As Object, e As CancelEventArgs) Handles ContextMenuPrincipal.Opening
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

        ' Visibility comes from configuration and enablement from the data, so an item can be
        ' visible but disabled when no line qualifies.
        MenuItemListaSeriales.Visible = (ConfigPOS.VentArticSerializado Or ConfigPOS.VentArticIMEI)
        ' String.Format turns True into the text "True", giving the filter "Serializado = True Or
        ' IMEI = True" that DataTable.Select evaluates.
        MenuItemListaSeriales.Enabled = ds_Entrada.Tables("LINE").Select(String.Format("Serializado = {0} Or IMEI = {1}", True, True)).Length > 0

        MenuItemListaLotes.Visible = ConfigPOS.ManejaLotes
        MenuItemListaLotes.Enabled = ds_Entrada.Tables("LINE").Select(String.Format("ArtLote = {0}", True)).Length > 0

        MenuItemListaUbicaciones.Visible = ConfigPOS.ManejaUbicaciones
        ' The locations item depends on rows in the "UBICACIONES" table, not on flags in the
        ' lines.
        MenuItemListaUbicaciones.Enabled = ds_Entrada.Tables("UBICACIONES").Rows.Count > 0
    End Sub

    Private Sub MenuItemListaSeriales_Click(sender As Object, e As EventArgs) Handles MenuItemListaSeriales.Click
        ' The dialog receives ds_Entrada.Copy, so edits made there do not reach the form's own
        ' dataset.
        Dim FormMtoSeriales As New Frm_ListaSerialesDocumento With {
                .StartPosition = FormStartPosition.CenterScreen,
                .DatosDocumento = ds_Entrada.Copy,
                 .FormOrigen = Name,
                    .TopMost = True
                }
        FormMtoSeriales.BringToFront()
        FormMtoSeriales.ShowDialog()
        ' A form shown with ShowDialog is not disposed when it closes, so it is released here.
        FormMtoSeriales.Dispose()

    End Sub


End Class
