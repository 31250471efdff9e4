' Handles the exchange rate field, the currency selector, the function-key shortcuts and the
' context menu of the purchase order form. When a rate is confirmed, by Enter or by leaving the
' field, every row of the LINE table in ds_Orden is recomputed and TotalizarLineas refreshes the
' totals. With USD selected, the Bs columns are derived from the OM cost times the rate; otherwise
' the OM columns are derived from the Bs cost divided by the rate. The context menu copies the
' state of the toolbar buttons and offers closing or reopening a saved order through the web
' service.
Imports GReaderApi
Imports BELRINIA.Globales
Imports KLK_ComponentesVisuales
Imports ClosedXML.Excel
Imports DevComponents.DotNetBar
Imports ExcelDataReader
Imports Bunifu
Imports System.Web.Services
Imports InterconectadosLib
Imports Newtonsoft.Json
Imports System.Linq
Imports UHFReader188CSharp
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Media
Imports System.Drawing.Imaging

Partial Public Class Frm_OrdenCompra
    Inherits System.Windows.Forms.Form


#Region "Eventos del formulario y controles"

    ''' <summary>
    ''' Enter confirms the rate; the checks and the recalculation match the Leave handler below, so
    ''' any change to the formulas must be made in both.
    ''' </summary>
    Private Sub Txt_Tasa_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Tasa.KeyDown
        SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            ' Marking Enter as handled keeps it from being processed further once the rate is
            ' accepted.
            e.Handled = True
            Try
                If Trim(sender.text).Length = 0 Then
                    ' SuppressKeyPress keeps the rejected Enter from reaching the textbox.
                    e.SuppressKeyPress = True
                    MensajeLocal("Debe introducir una tasa de cambio", Globales.TipoMensaje.Advertencia)
                    Exit Sub
                End If

                ' CDec throws on text it cannot parse, which lands in the Catch. Any rate below
                ' 0.000001 is also rejected, so a tiny rate such as 0.0000005 fails even though it
                ' is not zero. This keeps the non-USD branch from dividing by zero.
                If CDec(sender.text) = Decimal.Zero Or CDbl(CDec(sender.text)) < 0.000001 Then
                    e.SuppressKeyPress = True
                    MensajeLocal("La tasa de cambio debe ser mayor a cero", Globales.TipoMensaje.Advertencia)
                    Exit Sub
                End If

                If ds_Orden.Tables("LINE").Rows.Count > 0 Then
                    ' The selected currency decides the direction of conversion: USD treats
                    ' CostoOM as the source value, any other text treats CostoBs as the source.
                    If Cmb_Moneda.Text = "USD" Then
                        For Each Line In ds_Orden.Tables("LINE").Rows
                            ' Example: CostoOM 10 at rate 36.5 gives CostoBs 365, and with
                            ' FactorUM 5 Costo_UM becomes 73.
                            Line("CostoBs") = Line("CostoOM") * CDec(sender.Text)
                            Line("Costo_UM") = Line("CostoBs") / Line("FactorUM")
                            ' The three surcharge percentages are summed before they are applied.
                            ' Transport 5, tax 16 and others 0 give a factor of 1.21, so CostoOM
                            ' 10 becomes 12.1. That gives 441.65 in Bs, and with Cantidad 2 the
                            ' totals are TotalBs 883.3 and TotalOM 24.2.
                            Line("CostoUnitarioTotalOM") = Line("CostoOM") * (1 + (Line("AlicuotaTransporte") / 100) + (Line("AlicuotaImpuesto") / 100) + (Line("AlicuotaOtros") / 100))
                            Line("CostoUnitarioTotalBs") = Line("CostoUnitarioTotalOM") * CDec(sender.Text)
                            Line("TotalBs") = Line("CostoUnitarioTotalBs") * Line("Cantidad")
                            Line("TotalOM") = Line("CostoUnitarioTotalOM") * Line("Cantidad")

                        Next
                    Else
                        For Each Line In ds_Orden.Tables("LINE").Rows
                            ' Reverse direction: CostoBs 365 at rate 36.5 gives CostoOM 10. In
                            ' this branch the per-unit column written is CostoOM_UM.
                            Line("CostoOM") = Line("CostoBs") / CDec(sender.Text)
                            Line("CostoOM_UM") = Line("CostoOM") / Line("FactorUM")
                            ' Surcharges are applied to the Bs cost first, and the result is then
                            ' converted to OM with the same rate.
                            Line("CostoUnitarioTotalBs") = Line("CostoBs") * (1 + (Line("AlicuotaTransporte") / 100) + (Line("AlicuotaImpuesto") / 100) + (Line("AlicuotaOtros") / 100))
                            Line("CostoUnitarioTotalOM") = Line("CostoUnitarioTotalBs") / CDec(sender.Text)
                            Line("TotalBs") = Line("CostoUnitarioTotalBs") * Line("Cantidad")
                            Line("TotalOM") = Line("CostoUnitarioTotalOM") * Line("Cantidad")
                        Next
                    End If

                End If
                ' Runs even when LINE has no rows, so the totals are refreshed in every case.
                TotalizarLineas()
            Catch ex As Exception
                ' Any failure during conversion or recalculation also suppresses the key. Rows
                ' already updated before the error keep their new values.
                e.SuppressKeyPress = True
                MensajeLocal($"Error:{ex.Message}", Globales.TipoMensaje.Advertencia)
            End Try

        End If

    End Sub

    Private Sub Txt_Tasa_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_Tasa.KeyPress
        DecimalPointComa(sender, e)
    End Sub

    ''' <summary>
    ''' Same validation and recalculation as the Enter path. Invalid input sends focus back to the
    ''' box, so the user cannot move on with an empty or non-positive rate. Pressing Enter and then
    ''' leaving recomputes twice from the same inputs.
    ''' </summary>
    Private Sub Txt_Tasa_Leave(sender As Object, e As EventArgs) Handles Txt_Tasa.Leave
        Try
            If Trim(sender.text).Length = 0 Then
                MensajeLocal("Debe introducir una tasa de cambio", Globales.TipoMensaje.Advertencia)
                sender.focus()
                Exit Sub
            End If

            If CDec(sender.text) = Decimal.Zero Or CDbl(CDec(sender.text)) < 0.000001 Then
                MensajeLocal("La tasa de cambio debe ser mayor a cero", Globales.TipoMensaje.Advertencia)
                sender.focus()
                Exit Sub
            End If

            If ds_Orden.Tables("LINE").Rows.Count > 0 Then
                If Cmb_Moneda.Text = "USD" Then
                    For Each Line In ds_Orden.Tables("LINE").Rows
                        Line("CostoBs") = Line("CostoOM") * CDec(sender.Text)
                        Line("Costo_UM") = Line("CostoBs") / Line("FactorUM")
                        Line("CostoUnitarioTotalOM") = Line("CostoOM") * (1 + (Line("AlicuotaTransporte") / 100) + (Line("AlicuotaImpuesto") / 100) + (Line("AlicuotaOtros") / 100))
                        Line("CostoUnitarioTotalBs") = Line("CostoUnitarioTotalOM") * CDec(sender.Text)
                        Line("TotalBs") = Line("CostoUnitarioTotalBs") * Line("Cantidad")
                        Line("TotalOM") = Line("CostoUnitarioTotalOM") * Line("Cantidad")

                    Next
                Else
                    For Each Line In ds_Orden.Tables("LINE").Rows
                        Line("CostoOM") = Line("CostoBs") / CDec(sender.Text)
                        Line("CostoOM_UM") = Line("CostoOM") / Line("FactorUM")
                        Line("CostoUnitarioTotalBs") = Line("CostoBs") * (1 + (Line("AlicuotaTransporte") / 100) + (Line("AlicuotaImpuesto") / 100) + (Line("AlicuotaOtros") / 100))
                        Line("CostoUnitarioTotalOM") = Line("CostoUnitarioTotalBs") / CDec(sender.Text)
                        Line("TotalBs") = Line("CostoUnitarioTotalBs") * Line("Cantidad")
                        Line("TotalOM") = Line("CostoUnitarioTotalOM") * Line("Cantidad")
                    Next
                End If

            End If
            TotalizarLineas()
        Catch ex As Exception
            MensajeLocal($"Error:{ex.Message}", Globales.TipoMensaje.Advertencia)
            sender.focus()
        End Try

    End Sub

    ''' <summary>
    ''' Only reformats and retotals once Loaded is set, so selections made while the form is
    ''' initialising are ignored. Errors are swallowed without a message.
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

#Region "Menú Contextual"

    ''' <summary>
    ''' Function keys trigger the toolbar buttons through PerformClick, so those buttons' own
    ''' handlers do the work. F9 targets the export template menu item instead of a button, and
    ''' Escape closes and disposes the form.
    ''' </summary>
    Private Sub Frm_OrdenCompra_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F2
                Me.Btn_Guardar.PerformClick()
            Case Keys.F3
                Me.Btn_Cancelar.PerformClick()
            Case Keys.F4
                Me.Btn_Anular.PerformClick()
            Case Keys.F5
                Me.Btn_Duplicar.PerformClick()
            Case Keys.F6
                Me.Btn_Imprimir.PerformClick()
            Case Keys.F7
                Me.Btn_BuscarOrden.PerformClick()
            Case Keys.F8
                Me.Btn_Importar.PerformClick()
            Case Keys.F9
                Me.MenuItemExportarPlantilla.PerformClick()
            Case Keys.Escape
                Me.Close()
                Me.Dispose()
        End Select
    End Sub

    ''' <summary>
    ''' Each time the menu opens, it is resynchronised with the buttons' current Enabled state and
    ''' image.
    ''' </summary>
    Private Sub ContextMenuPrincipal_Opening(sender As Object, e As CancelEventArgs) Handles ContextMenuPrincipal.Opening

        MenuItemGuardar.Enabled = Btn_Guardar.Enabled
        MenuItemCancelar.Enabled = Btn_Cancelar.Enabled
        MenuItemAnular.Enabled = Btn_Anular.Enabled
        MenuItemDuplicar.Enabled = Btn_Duplicar.Enabled
        MenuItemImprimir.Enabled = Btn_Imprimir.Enabled
        MenuItemImportarPlantilla.Enabled = Btn_Importar.Enabled

        MenuItemGuardar.Image = Btn_Guardar.Image
        MenuItemCancelar.Image = Btn_Cancelar.Image
        MenuItemAnular.Image = Btn_Anular.Image
        MenuItemDuplicar.Image = Btn_Duplicar.Image
        MenuItemImprimir.Image = Btn_Imprimir.Image
        MenuItemImportarPlantilla.Image = Btn_Importar.Image

        ' Both status items and their separators are hidden first, so that at most one of them is
        ' shown below.
        MenuItemCerrarDocumento.Enabled = False
        MenuItemReAperturarDocumento.Enabled = False
        MenuItemCerrarDocumento.Visible = False
        MenuItemReAperturarDocumento.Visible = False
        ToolStripSeparator21.Visible = False
        ToolStripSeparator22.Visible = False

        ' Only a saved order gets a status option. Its HDR table must have a first row, whose
        ' DocStatus is compared case-insensitively: "C" offers reopening, and any other value
        ' offers closing.
        If Lbl_Estatus.Text = "Guardado" Then
            Select Case UCase(ds_Orden.Tables("HDR").Rows(0).Item("DocStatus"))
                Case "C"
                    MenuItemReAperturarDocumento.Visible = True
                    MenuItemReAperturarDocumento.Enabled = True
                    ToolStripSeparator22.Visible = True
                Case Else
                    MenuItemCerrarDocumento.Visible = True
                    MenuItemCerrarDocumento.Enabled = True
                    ToolStripSeparator22.Visible = True
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Passes "C" to ModificarDocStatus.
    ''' </summary>
    Private Sub MenuItemCerrarDocumento_Click(sender As Object, e As EventArgs) Handles MenuItemCerrarDocumento.Click
        ModificarDocStatus("C")
    End Sub

    ''' <summary>
    ''' Passes "O" to ModificarDocStatus.
    ''' </summary>
    Private Sub MenuItemReAperturarDocumento_Click(sender As Object, e As EventArgs) Handles MenuItemReAperturarDocumento.Click
        ModificarDocStatus("O")
    End Sub

    ''' <summary>
    ''' The service result "0" means success. Any other string is shown as the error, and the form
    ''' is left untouched. On success, LimpiarControles clears the form, so the changed order is no
    ''' longer displayed.
    ''' </summary>
    Private Sub ModificarDocStatus(DocStatus As String)
        Dim status As String = ""

        status = Ws.UpdateDocStatusOrdenDeCompra(Txt_NumDocumento.Text, DocStatus)
        If status <> "0" Then
            MensajeLocal($"Error:{status}", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If
        MensajeLocal("Documento modificado satisfactoriamente", Globales.TipoMensaje.Exito)
        LimpiarControles()
    End Sub

#End Region

End Class
