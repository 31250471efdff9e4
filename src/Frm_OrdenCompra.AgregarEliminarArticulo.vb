' Adds and removes purchase-order lines on this form. AsignarArticulo loads the article's stock
' record for one warehouse into ds_Articulo and fills the entry fields. Btn_Agregar then runs
' ValidacionesAgregar, and on "0" AgregarArticulo builds a row in ds_Orden's "LINE" table from
' that same ds_Articulo record and the text boxes. These methods report success with "0" and
' failure with "1" or an exception message. The shared flag PermiteDecimales comes from the
' article's Pesable value and is reset by LimpiarAgregar; it controls quantity formatting, key
' filtering and stock rounding.
Imports System.Drawing.Drawing2D
Imports System.Globalization
Imports NORVALOR_ComponentesVisuales
Partial Public Class Frm_OrdenCompra
    Inherits System.Windows.Forms.Form

    Private Sub AsignarArticulo(ByVal CodArticulo As String, ByVal CodAlmacen As String)

        ' The previous article's data is discarded here. AgregarArticulo later reads row 0 of
        ' ds_Articulo, so it must still hold the article being added.
        ds_Articulo.Reset()
        ds_Articulo = Globales.Ws.GetArticuloExistenciaPorAlmacen(CodArticulo, CodAlmacen)

        ' When no row comes back, the fields are left untouched and only focus moves. The
        ' empty-code check in ValidacionesAgregar then blocks the add.
        If ds_Articulo.Tables(0).Rows.Count > 0 Then

            ' The checks stop at the first failing flag, in this order: blocked, not a purchase
            ' article, not an inventory article. Each one shows a message, clears the entry fields
            ' through LimpiarAgregar and returns.
            If ds_Articulo.Tables(0).Rows(0).Item("Bloqueado") Then
                MessageBox.Show("El artículo seleccionado se encuentra bloqueado, Por favor verifique.", "Información del sistema", MessageBoxButtons.OK, MessageBoxIcon.Information)
                LimpiarAgregar()
                Exit Sub

            ElseIf Not ds_Articulo.Tables(0).Rows(0).Item("ArtCompra") Then
                MessageBox.Show("El artículo seleccionado no se encuentra definido como artículo de compra, por favor verifique", "Información del sistema", MessageBoxButtons.OK, MessageBoxIcon.Information)
                LimpiarAgregar()
                Exit Sub

            ElseIf Not ds_Articulo.Tables(0).Rows(0).Item("ArtInv") Then
                MessageBox.Show("El artículo seleccionado no se encuentra definido como artículo inventariable, por favor verifique", "Información del sistema", MessageBoxButtons.OK, MessageBoxIcon.Information)
                LimpiarAgregar()
                Exit Sub

            End If

            If IsDBNull(ds_Articulo.Tables(0).Rows(0).Item("CodArticulo")) Then
                Txt_CodArticulo.Text = ""
            Else
                Txt_CodArticulo.Text = ds_Articulo.Tables(0).Rows(0).Item("CodArticulo")
            End If

            If IsDBNull(ds_Articulo.Tables(0).Rows(0).Item("NomArticulo")) Then
                Txt_Descripcion.Text = ""
            Else
                Txt_Descripcion.Text = ds_Articulo.Tables(0).Rows(0).Item("NomArticulo")
            End If

            ' The cost is shown in the selected currency. "USD" uses CostoUSD, and any other
            ' currency text uses CostoBs. A null cost shows as 0.00.
            If Cmb_Moneda.Text = "USD" Then
                If IsDBNull(ds_Articulo.Tables(0).Rows(0).Item("CostoUSD")) Then
                    Txt_Costo.Text = FormatNumber(0, 2)
                Else
                    Txt_Costo.Text = FormatNumber(ds_Articulo.Tables(0).Rows(0).Item("CostoUSD"), 2)
                End If

            Else
                If IsDBNull(ds_Articulo.Tables(0).Rows(0).Item("CostoBs")) Then
                    Txt_Costo.Text = FormatNumber(0, 2)
                Else
                    Txt_Costo.Text = FormatNumber(ds_Articulo.Tables(0).Rows(0).Item("CostoBs"), 2)
                End If

            End If

            With ds_Articulo.Tables(0).Rows(0)
                ' A Pesable value of "SI", in any letter case, allows decimal quantities. Any
                ' other value limits the quantity to whole numbers.
                PermiteDecimales = If(UCase(.Item("Pesable")) = "SI", True, False)
            End With


            If PermiteDecimales Then
                Txt_Cantidad.Text = FormatNumber(0, 2)
            Else
                Txt_Cantidad.Text = FormatNumber(0, 0)
            End If


            Txt_Cantidad.Focus()

        Else
            Txt_Cantidad.Focus()
        End If

    End Sub

    Private Sub Btn_Agregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Agregar.Click
        ' ValidacionesAgregar shows its own warnings. Only a non-"0" result from AgregarArticulo,
        ' which is an exception message, is shown here.
        If ValidacionesAgregar() = "0" Then
            Dim Resultado As String = AgregarArticulo()
            If Resultado <> "0" Then
                MsgBox(Resultado)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The checks run in order. The first failure shows a warning, usually moves focus to the
    ''' offending field, and returns "1". "0" comes back only when every check passes.
    ''' </summary>
    Private Function ValidacionesAgregar() As String

        If Len(Trim(Txt_CodArticulo.Text)) = 0 Then
            MensajeLocal("Debe de ingresar un artículo", Globales.TipoMensaje.Advertencia)
            Return "1"

        ElseIf Len(Trim(Txt_Cantidad.Text)) = 0 Then
            MensajeLocal("Debe de ingresar una cantidad", Globales.TipoMensaje.Advertencia)
            Txt_Cantidad.Focus()
            Return "1"

        ElseIf CDec(Txt_Cantidad.Text) <= 0 Then
            MensajeLocal("La cantidad debe ser mayor a cero", Globales.TipoMensaje.Advertencia)
            Txt_Cantidad.Focus()
            Return "1"

        ElseIf CDbl(CDec(Txt_Cantidad.Text)) < 0.000001 Then
            MensajeLocal("La cantidad debe ser mayor a cero", Globales.TipoMensaje.Advertencia)
            Txt_Cantidad.Focus()
            Return "1"

        ElseIf Len(Trim(Txt_CodAlmacen.Text)) = 0 Then
            MensajeLocal("Debe seleccionar un almacen", Globales.TipoMensaje.Advertencia)
            Txt_CodAlmacen.Focus()
            Return "1"

        ElseIf Len(Trim(Txt_Costo.Text)) = 0 Then
            MensajeLocal("Debe ingresar el costo", Globales.TipoMensaje.Advertencia)
            Txt_Costo.Focus()
            Return "1"

        ElseIf Len(Trim(Txt_Tasa.Text)) = 0 Then
            MensajeLocal("Debe definir una tasa", Globales.TipoMensaje.Advertencia)
            Txt_Tasa.Focus()
            Return "1"

        ElseIf CDec(Txt_Tasa.Text) = 0 Or CDbl(CDec(Txt_Tasa.Text)) < 0.000001 Then
            MensajeLocal("La tasa de cambio no puede ser cero", Globales.TipoMensaje.Advertencia)
            Txt_Tasa.Focus()
            Return "1"

        ElseIf Len(Trim(Cmb_Moneda.Text)) = 0 Then
            MensajeLocal("Debe definir una Moneda", Globales.TipoMensaje.Advertencia)
            Cmb_Moneda.Focus()
            Return "1"

        ElseIf ExisteCodigoArticuloAgregadoDocumento(Txt_CodArticulo.Text) Then

            MensajeLocal("El articulo ya se encuentra agregado.", Globales.TipoMensaje.Advertencia)
            Txt_CodArticulo.Text = ""
            Txt_Descripcion.Text = ""
            Txt_Cantidad.Text = FormatNumber(0, 2)
            Txt_Costo.Text = FormatNumber(0, 2)
            Txt_Costo.Focus()
            Return "1"

        Else
            Return "0"
        End If

    End Function

    Private Function AgregarArticulo() As String
        Try


            ' In "Bs", the typed cost is in bolívares and the other currency is derived by
            ' dividing by the rate. Example: cost 100, rate 40, quantity 3 gives CostoOM 2.5,
            ' TotalBs 300 and TotalOM 7.5. In the other branch, a cost of 2.5 at rate 40 gives
            ' CostoBs 100.
            If Cmb_Moneda.Text = "Bs" Then
                dec_CostoBs = CDec(Txt_Costo.Text)
                dec_CostoOM = dec_CostoBs / CDec(Txt_Tasa.Text)
                dec_TotalBs = CDec(Txt_Cantidad.Text) * dec_CostoBs
                dec_TotalOM = dec_TotalBs / CDec(Txt_Tasa.Text)

            Else
                dec_CostoOM = CDec(Txt_Costo.Text)
                dec_CostoBs = dec_CostoOM * CDec(Txt_Tasa.Text)
                dec_TotalOM = CDec(Txt_Cantidad.Text) * dec_CostoOM
                dec_TotalBs = dec_TotalOM * CDec(Txt_Tasa.Text)

            End If


            Dim NewRow As DataRow = ds_Orden.Tables("LINE").NewRow

            NewRow("NumDoc") = Correlativo
            ' The line number is count + 1. EliminarArticulo renumbers the lines to 1..n after
            ' each removal, which keeps this value unique.
            NewRow("NroLinea") = ds_Orden.Tables("LINE").Rows.Count + 1
            NewRow("NroLineaDocBase") = -1
            NewRow("CodArticulo") = ds_Articulo.Tables(0).Rows(0).Item("CodArticulo")
            NewRow("NombreArticulo") = ds_Articulo.Tables(0).Rows(0).Item("NomArticulo")
            NewRow("Cantidad") = CDec(Txt_Cantidad.Text)
            NewRow("CantPendiente") = CDec(Txt_Cantidad.Text)
            With ds_Articulo.Tables(0).Rows(0)
                ' Serialized or IMEI articles are always recorded in pieces ("PZA") with factor 1.
                ' Other articles take their purchase unit and factor. Example: factor 12 and
                ' quantity 2 give CantidadXUndMed 24.
                NewRow("UndMed") = If(UCase(.Item("Serial")) = "SI" Or ds_Articulo.Tables(0).Rows(0).Item("HasImei"), "PZA", ds_Articulo.Tables(0).Rows(0).Item("UMCompra"))
                NewRow("FactorUM") = If(UCase(.Item("Serial")) = "SI" Or ds_Articulo.Tables(0).Rows(0).Item("HasImei"), 1, ds_Articulo.Tables(0).Rows(0).Item("FactorUMCompra"))
            End With

            NewRow("CantidadXUndMed") = CDec(Txt_Cantidad.Text) * NewRow("FactorUM")
            NewRow("CantPendienteXUndMed") = CDec(Txt_Cantidad.Text) * NewRow("FactorUM")

            ' Stock figures are rounded to 3 decimals for weighable articles and to whole numbers
            ' otherwise, following PermiteDecimales as set by AsignarArticulo.
            NewRow("Existencia") = CDec(Math.Round(ds_Articulo.Tables(0).Rows(0).Item("Existencia"), If(PermiteDecimales, 3, 0)))
            NewRow("StockMin") = CDec(Math.Round(ds_Articulo.Tables(0).Rows(0).Item("StockMin"), If(PermiteDecimales, 3, 0)))
            NewRow("StockMax") = CDec(Math.Round(ds_Articulo.Tables(0).Rows(0).Item("StockMax"), If(PermiteDecimales, 3, 0)))

            NewRow("Estatus") = False
            NewRow("ArtMedible") = If(UCase(ds_Articulo.Tables(0).Rows(0).Item("Pesable")) = "SI", True, False)
            NewRow("ArtLote") = ds_Articulo.Tables(0).Rows(0).Item("Perecedero")
            NewRow("FechaExpiracion") = New Date(2999, 1, 30)
            NewRow("Lote") = "N/A"
            NewRow("Serializado") = If(UCase(ds_Articulo.Tables(0).Rows(0).Item("Serial")) = "SI", True, False)
            NewRow("IMEI") = ds_Articulo.Tables(0).Rows(0).Item("HasImei")
            NewRow("CantSeriales") = 0
            NewRow("CodAlmacen") = Txt_CodAlmacen.Text
            NewRow("NomAlmacen") = Lbl_Almacen.Text
            NewRow("RequiereUbicacion") = Almacen.UbicacionesActivas
            NewRow("Ubicacion") = ""
            NewRow("CodSucursal") = ConfigPOS.Sucursal.CodSucursal
            NewRow("Sucursal") = ConfigPOS.Sucursal.NombreSucursal
            NewRow("CostoBs") = dec_CostoBs
            NewRow("CostoOM") = dec_CostoOM

            ' Per-unit costs divide by the unit factor. Example: CostoBs 120 with FactorUM 12
            ' gives Costo_UM 10.
            NewRow("Costo_UM") = dec_CostoBs / NewRow("FactorUM")
            NewRow("CostoOM_UM") = dec_CostoOM / NewRow("FactorUM")

            NewRow("AlicuotaTransporte") = 0
            NewRow("AlicuotaImpuesto") = 0
            NewRow("AlicuotaOtros") = 0

            NewRow("CostoUnitarioTotalBs") = dec_CostoBs
            NewRow("CostoUnitarioTotalOM") = dec_CostoOM
            NewRow("TotalBs") = dec_TotalBs
            NewRow("TotalOM") = dec_TotalOM
            NewRow("CodMarca") = ds_Articulo.Tables(0).Rows(0).Item("CodMarca")
            NewRow("NomMarca") = ds_Articulo.Tables(0).Rows(0).Item("NomMarca")

            ds_Orden.Tables("LINE").Rows.Add(NewRow)
            ds_Orden.GetChanges()


            ' Once a line exists, the rate and currency are locked so every line is converted at
            ' the same rate. EliminarArticulo unlocks them only when the grid becomes empty.
            Txt_Tasa.Enabled = False
            Cmb_Moneda.Enabled = False

            ' LimpiarAgregar also recomputes the totals through TotalizarLineas, so the new line
            ' shows up in the total.
            DarFormato()

            LimpiarAgregar()

            Return "0"

        Catch ex As Exception
            Return ex.Message
        End Try

    End Function

    Private Sub Btn_Eliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Eliminar.Click
        EliminarArticulo()
    End Sub

    Private Sub EliminarArticulo()

        Try

            If Grd_Articulos.Rows.Count > 0 Then
                Dim Row As DataGridViewRow
                Dim DtRow As DataRow

                ' If reading CurrentRow throws, the first grid row is used instead.
                Try
                    Row = Grd_Articulos.CurrentRow
                Catch ex As Exception
                    Row = Grd_Articulos.Rows(0)
                End Try

                ' The grid row is matched to its data row through NroLinea. First throws when
                ' nothing matches, and the outer handler shows that message.
                DtRow = ds_Orden.Tables("LINE").Select(String.Format("NroLinea='{0}'", Row.Cells("NroLinea").Value)).First
                ds_Orden.Tables("LINE").Rows.Remove(DtRow)
                ds_Orden.GetChanges()

                'Renumeramos los articulos
                Dim Contador As Integer = 0
                For Each drLine As DataRow In ds_Orden.Tables("LINE").Rows
                    Contador += 1
                    drLine("NroLinea") = Contador
                Next

                ds_Orden.GetChanges()
                TotalizarLineas()

            End If

            ' This is checked even when nothing was removed, so an empty grid always re-enables
            ' the rate and currency.
            If Grd_Articulos.Rows.Count = 0 Then
                Txt_Tasa.Enabled = True
                Cmb_Moneda.Enabled = True
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub LimpiarAgregar()

        Txt_Barra.Text = ""
        Txt_CodArticulo.Text = ""
        Txt_Descripcion.Text = ""
        ' Until the next article is assigned, decimals are allowed and the quantity is shown with
        ' two decimals.
        PermiteDecimales = True
        Txt_Cantidad.Text = FormatNumber(0, 2)
        Txt_Costo.Text = FormatNumber(0, 2)
        TotalizarLineas()
        Txt_Barra.Focus()

    End Sub

    Private Function ExisteCodigoArticuloAgregadoDocumento(ByVal Codigo As String) As Boolean
        ' Single quotes are doubled so a code containing an apostrophe does not break the Select
        ' filter expression.
        Return (ds_Orden.Tables("LINE").Select(String.Format("CodArticulo='{0}'", Replace(Codigo, "'", "''")))).Length > 0
    End Function

    Public Sub TotalizarLineas()
        ' Pieces are summed from Cantidad, which is in purchase units, not from CantidadXUndMed.
        Dim TotalPiezas As Decimal = ds_Orden.Tables("LINE").AsEnumerable.Sum(Function(S) S.Field(Of Decimal)("Cantidad"))
        ' In "Bs", the total sums TotalBs and is formatted with VenezuelaFormat. Otherwise it sums
        ' TotalOM and uses the en-US currency format.
        Dim Total As Decimal = If(Cmb_Moneda.Text = "Bs", ds_Orden.Tables("LINE").AsEnumerable.Sum(Function(S) S.Field(Of Decimal)("TotalBs")), ds_Orden.Tables("LINE").AsEnumerable.Sum(Function(S) S.Field(Of Decimal)("TotalOM")))

        Txt_total.Text = Total.ToString("C2", If(Cmb_Moneda.Text = "Bs", VenezuelaFormat, CultureInfo.GetCultureInfo("en-US")))
        txt_TPiezas.Text = FormatNumber(TotalPiezas, 2)
    End Sub

    Private Sub Txt_Cantidad_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_Cantidad.KeyDown

        ' The key filter follows the current article: any number for weighable articles, integers
        ' only otherwise.
        If PermiteDecimales Then
            SoloNum(sender, e)
        Else
            SoloNumEntero(sender, e)
        End If

        ' Enter moves from quantity to cost, and Enter in the cost box triggers Agregar. This
        ' gives a keyboard flow of quantity, then cost, then add.
        If e.KeyCode = Keys.Enter Then
            Txt_Costo.Focus()
            Txt_Costo.SelectAll()
        End If

    End Sub

    Private Sub Txt_Cantidad_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Cantidad.KeyPress
        ' Runs on every keypress in the quantity box, after the KeyDown filter, and handles the
        ' decimal separator.
        DecimalPointComa(sender, e)
    End Sub

    Private Sub Txt_Costo_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_Costo.KeyDown
        SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            ' Pressing Enter in the cost box runs the same validation and add path as clicking the
            ' button.
            Btn_Agregar.PerformClick()
        End If
    End Sub

    Private Sub Txt_Costo_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Costo.KeyPress
        DecimalPointComa(sender, e)
    End Sub

    Private Sub Grd_Articulos_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles Grd_Articulos.EditingControlShowing

        Try
            ' TryCast yields Nothing instead of throwing when the editor is not a text box, so
            ' cellTextBox may be Nothing for other column types.
            cellTextBox = TryCast(e.Control, System.Windows.Forms.DataGridViewTextBoxEditingControl)
        Catch ex As Exception
            MessageBox.Show("Comportamiento inesperado, consulte a soporte tecnico")
        End Try
    End Sub

End Class
