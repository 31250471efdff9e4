' Adds and removes item lines of a goods-entry document held in the ds_Entrada DataSet, along with
' their dependent location, serial and lot rows. AgregarArticulo turns the quantity, cost and
' exchange rate typed on the form into a LINE row, asks AsignarUbicacionEntrada for a location
' when the warehouse uses them, then locks currency and rate, refreshes the grid and clears the
' inputs. EliminarArticulo removes the selected line and its rows in SERIAL, LOTES and
' UBICACIONES, then renumbers every table so line numbers stay contiguous and the child rows point
' at the new numbers. TotalizarLineas sums quantities and totals in the chosen currency. The key
' handlers restrict numeric input and move focus from quantity to cost to the Add button.
Imports InterconectadosLib
Imports System.Math
Imports BELRINIA.But_DocumentsP.Types
Imports System.Globalization
Imports ExcelDataReader
Imports System.Threading

Partial Public Class Frm_EntradaDeMercancia
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns "0" on success or the exception message on failure, so callers must compare against
    ''' "0". It reads the article from the first row of ds_Articulo. Non-numeric text in quantity,
    ''' cost or rate, or a zero rate, throws inside the Try and comes back as a message.
    ''' </summary>
    Public Function AgregarArticulo() As String
        Try

            ' Both currencies end up stored. For example, in Bs with cost 100, rate 40 and
            ' quantity 3, this gives CostoOM 2.5, TotalBs 300 and TotalOM 7.5. In the other
            ' currency, cost 2.5 at rate 40 gives CostoBs 100, and quantity 3 gives TotalOM 7.5
            ' and TotalBs 300.
            If Cmb_Moneda.Text = "Bs" Then
                dec_CostoBs = CType(Txt_Costo.Text, Decimal)
                dec_CostoOM = dec_CostoBs / CType(Txt_Tasa.Text, Decimal)
                dec_TotalBs = CType(Txt_Cantidad.Text, Decimal) * dec_CostoBs
                dec_TotalOM = dec_TotalBs / CType(Txt_Tasa.Text, Decimal)
            Else
                dec_CostoOM = CType(Txt_Costo.Text, Decimal)
                dec_CostoBs = dec_CostoOM * CType(Txt_Tasa.Text, Decimal)
                dec_TotalOM = CType(Txt_Cantidad.Text, Decimal) * dec_CostoOM
                dec_TotalBs = dec_TotalOM * CType(Txt_Tasa.Text, Decimal)
            End If

            Dim Row As DataRow = ds_Entrada.Tables("LINE").NewRow
            Row.Item("NumDoc") = Correlativo
            ' The next number is taken as the row count plus one. This only yields unique numbers
            ' because EliminarArticulo renumbers LINE to 1..n after every removal.
            Row.Item("NroLinea") = ds_Entrada.Tables("LINE").Rows.Count + 1
            Row.Item("NroLineaDocBase") = -1
            Row.Item("CodArticulo") = ds_Articulo.Tables(0).Rows(0).Item("CodArticulo")
            Row.Item("NombreArticulo") = ds_Articulo.Tables(0).Rows(0).Item("NomArticulo")
            Row.Item("Cantidad") = CType(Txt_Cantidad.Text, Decimal)
            Row.Item("CantPedido") = 0D
            Row.Item("CantPedidoXUndMed") = 0D
            Row.Item("UndMedPedido") = ""
            ' Articles with serials or IMEI are forced to unit "PZA" with factor 1, so each unit
            ' is counted as one piece. Other articles use the purchase unit and its factor.
            Row.Item("UndMed") = If(UCase(ds_Articulo.Tables(0).Rows(0).Item("Serial").ToString()) = "SI" Or True.Equals(ds_Articulo.Tables(0).Rows(0).Item("HasImei")), "PZA", ds_Articulo.Tables(0).Rows(0).Item("UMCompra"))
            Row.Item("FactorUM") = If(UCase(ds_Articulo.Tables(0).Rows(0).Item("Serial").ToString()) = "SI" Or True.Equals(ds_Articulo.Tables(0).Rows(0).Item("HasImei")), 1, ds_Articulo.Tables(0).Rows(0).Item("FactorUMCompra"))
            ' The quantity is converted to base units. For example, 2 purchase units with FactorUM
            ' 12 give CantidadXUndMed 24.
            Row.Item("CantidadXUndMed") = CType(Txt_Cantidad.Text, Decimal) * Row.Item("FactorUM")
            Row.Item("Estatus") = False
            Row.Item("ArtMedible") = If(UCase(ds_Articulo.Tables(0).Rows(0).Item("Pesable")) = "SI", True, False)
            ' ArtLote only records whether the article is perishable. Every new line starts with
            ' the same fixed expiration date and "N/A" lot, whatever that flag says.
            Row.Item("ArtLote") = ds_Articulo.Tables(0).Rows(0).Item("Perecedero")
            Row.Item("FechaExpiracion") = New DateTime(2999, 1, 30)
            Row.Item("Lote") = "N/A"
            Row.Item("Serializado") = If(UCase(ds_Articulo.Tables(0).Rows(0).Item("Serial").ToString()) = "SI", True, False)
            Row.Item("IMEI") = True.Equals(ds_Articulo.Tables(0).Rows(0).Item("HasImei"))
            ' Serialized or IMEI articles need one serial per unit, so the expected serial count
            ' equals the quantity. Every other article expects zero.
            Row.Item("CantSeriales") = If(UCase(ds_Articulo.Tables(0).Rows(0).Item("Serial").ToString()) = "SI" Or True.Equals(ds_Articulo.Tables(0).Rows(0).Item("HasImei")), CType(Txt_Cantidad.Text, Decimal), 0)
            Row.Item("CodAlmacen") = Txt_CodAlmacen.Text
            Row.Item("NomAlmacen") = Lbl_Almacen.Text
            Row.Item("RequiereUbicacion") = Almacen.UbicacionesActivas
            Row.Item("Ubicacion") = ""
            Row.Item("CodSucursal") = ConfigPOS.Sucursal.CodSucursal
            Row.Item("Sucursal") = ConfigPOS.Sucursal.NombreSucursal
            Row.Item("CostoBs") = dec_CostoBs
            Row.Item("CostoOM") = dec_CostoOM
            ' These are per-base-unit costs. For example, a cost of 120 per purchase unit with
            ' factor 12 gives 10. A zero factor throws and is reported through the returned
            ' message.
            Row.Item("Costo_UM") = dec_CostoBs / Row.Item("FactorUM")
            Row.Item("CostoOM_UM") = dec_CostoOM / Row.Item("FactorUM")
            Row.Item("AlicuotaTransporte") = 0
            Row.Item("AlicuotaImpuesto") = 0
            Row.Item("AlicuotaOtros") = 0
            Row.Item("CostoUnitarioTotalBs") = dec_CostoBs
            Row.Item("CostoUnitarioTotalOM") = dec_CostoOM
            Row.Item("TotalBs") = dec_TotalBs
            Row.Item("TotalOM") = dec_TotalOM
            Row.Item("CodMarca") = ds_Articulo.Tables(0).Rows(0).Item("CodMarca")
            Row.Item("NomMarca") = ds_Articulo.Tables(0).Rows(0).Item("NomMarca")
            ds_Entrada.Tables("LINE").Rows.Add(Row)
            ds_Entrada.GetChanges()

            ' The location row is linked through this line's NroLinea. That is why the LINE row is
            ' added first.
            If Almacen.UbicacionesActivas Then
                AsignarUbicacionEntrada(Row.Item("NroLinea"))
            End If

            ' Once a line exists, rate and currency are locked so every line is converted with the
            ' same rate. EliminarArticulo unlocks them when the grid becomes empty.
            ContinuaAgregarSeriales = False
            Txt_Tasa.Enabled = False
            Cmb_Moneda.Enabled = False

            ' The formatting flag is True only when an order number has been entered.
            DarFormatoEntrada(If(Txt_Orden.Text = "", False, True))
            PintarCeldasEspeciales()
            LimpiarAgregar()

            Return "0"
        Catch ex As Exception

            Return ex.Message
        End Try
    End Function
    ''' <summary>
    ''' The location method comes from Almacen.MetodoAsigEntrada. "0" uses the warehouse default,
    ''' "1" uses the last entry location of this article in the warehouse (falling back to the
    ''' default), and "2" assigns nothing. Any other value leaves the location empty and ends in the
    ''' warning below. Errors are shown as warnings rather than thrown, so AgregarArticulo still
    ''' reports success.
    ''' </summary>
    Private Sub AsignarUbicacionEntrada(ByVal NroLineaDoc As Integer)
        Try
            Dim UbicacionADevolver As String = ""

            Select Case Almacen.MetodoAsigEntrada.ToString.ToUpper
                Case "0"

                    UbicacionADevolver = Almacen.UbicacionDefault

                Case "1"
                    Dim dsGUDEBA As New DataSet
                    dsGUDEBA = ws.GetUltimaUbicacionDeEntradaByAlmacen(Txt_CodAlmacen.Text, ds_Articulo.Tables(0).Rows(0).Item("CodArticulo"))

                    ' The default location is used when the service returns Nothing, no table, no
                    ' rows, or a DBNull value.
                    If dsGUDEBA IsNot Nothing AndAlso dsGUDEBA.Tables.Count > 0 AndAlso _
                       dsGUDEBA.Tables(0).Rows.Count > 0 Then
                        If Not IsDBNull(dsGUDEBA.Tables(0).Rows(0).Item("UltUbicacionDeEntrada")) Then
                            UbicacionADevolver = dsGUDEBA.Tables(0).Rows(0).Item("UltUbicacionDeEntrada")

                        Else
                            UbicacionADevolver = Almacen.UbicacionDefault
                        End If

                    Else
                        UbicacionADevolver = Almacen.UbicacionDefault
                    End If

                Case "2"
                    Exit Sub

            End Select

            ' With no location there is no UBICACIONES row, and the line stays without a location.
            If String.IsNullOrEmpty(UbicacionADevolver) Then
                MensajeLocal("No se ha podido asignar una ubicación para el artículo, por favor verifique", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            Dim Row_UBIC As DataRow = ds_Entrada.Tables("UBICACIONES").NewRow
            Row_UBIC.Item("NumDoc") = Correlativo
            ' NroLinea here is sequential within UBICACIONES, while NroLineaDoc ties the row to
            ' its LINE row. NroLineaUbic is 1 because each added line gets exactly one location.
            Row_UBIC.Item("NroLinea") = ds_Entrada.Tables("UBICACIONES").Rows.Count + 1
            Row_UBIC.Item("NroLineaDoc") = NroLineaDoc
            Row_UBIC.Item("NroLineaUbic") = 1
            Row_UBIC.Item("CodArticulo") = ds_Articulo.Tables(0).Rows(0).Item("CodArticulo")
            Row_UBIC.Item("CodUbicacion") = UbicacionADevolver
            Row_UBIC.Item("Cantidad") = CType(Txt_Cantidad.Text, Decimal)
            ' The same serial/IMEI unit rule as AgregarArticulo is repeated, so this base-unit
            ' quantity matches the line's CantidadXUndMed.
            Row_UBIC.Item("CantidadXUndMed") = CType(Txt_Cantidad.Text, Decimal) * If(UCase(ds_Articulo.Tables(0).Rows(0).Item("Serial").ToString()) = "SI" Or True.Equals(ds_Articulo.Tables(0).Rows(0).Item("HasImei")), 1, ds_Articulo.Tables(0).Rows(0).Item("FactorUMCompra"))
            ds_Entrada.Tables("UBICACIONES").Rows.Add(Row_UBIC)
            ds_Entrada.GetChanges()

        Catch ex As Exception
            MensajeLocal(ex.Message, Globales.TipoMensaje.Advertencia)
        End Try
    End Sub
    Private Sub Btn_Elimina_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Eliminar.Click
        EliminarArticulo()
    End Sub

    ''' <summary>
    ''' Removes the selected line, its child rows and all numbering gaps, then refreshes colours and
    ''' totals. Failures are shown in a message box.
    ''' </summary>
    Private Sub EliminarArticulo()
        Try
            If Grd_Articulos.Rows.Count > 0 Then
                Dim gRow As DataGridViewRow
                Try
                    ' The current row is used when there is one; otherwise, or if reading it
                    ' fails, the first grid row is used.
                    gRow = If(Grd_Articulos.CurrentRow, Grd_Articulos.Rows(0))
                Catch ex As Exception
                    gRow = Grd_Articulos.Rows(0)
                End Try

                Dim NroLineaDoc As Integer = gRow.Cells("NroLinea").Value

                ' First throws when no LINE row has that number. The outer handler catches it and
                ' nothing is removed.
                Dim Rows As DataRow = ds_Entrada.Tables("LINE").Select(String.Format("NroLinea='{0}'", gRow.Cells("NroLinea").Value)).First
                ds_Entrada.Tables("LINE").Rows.Remove(Rows)
                ds_Entrada.GetChanges()

                ' Child rows are removed while they still carry the old line number, before any
                ' renumbering.
                Dim ArrSerial As DataRow() = ds_Entrada.Tables("SERIAL").Select(String.Format("NroLineaDoc = {0}", NroLineaDoc))
                For Each r As DataRow In ArrSerial
                    ds_Entrada.Tables("SERIAL").Rows.Remove(r)
                Next

                Dim ArrLote As DataRow() = ds_Entrada.Tables("LOTES").Select(String.Format("NroLineaDoc = {0}", NroLineaDoc))
                For Each r As DataRow In ArrLote
                    ds_Entrada.Tables("LOTES").Rows.Remove(r)
                Next

                Dim ArrUbica As DataRow() = ds_Entrada.Tables("UBICACIONES").Select(String.Format("NroLineaDoc = {0}", NroLineaDoc))
                For Each r As DataRow In ArrUbica
                    ds_Entrada.Tables("UBICACIONES").Rows.Remove(r)
                Next

                Dim nroLIN As Integer = 0
                For Each Renglon As DataRow In ds_Entrada.Tables("LINE").Rows
                    nroLIN = nroLIN + 1
                    Dim nroLineaANT As Integer = Renglon.Item("NroLinea")
                    Renglon.Item("NroLinea") = nroLIN

                    Dim arrSerialLinea() As DataRow = ds_Entrada.Tables("SERIAL").Select(String.Format("NroLineaDoc = {0}", nroLineaANT))
                    If arrSerialLinea.Length > 0 Then
                        For Each r In arrSerialLinea
                            r.Item("NroLineaDoc") = nroLIN
                        Next
                        ds_Entrada.GetChanges()
                    End If

                    Dim arrLoteLinea() As DataRow = ds_Entrada.Tables("LOTES").Select(String.Format("NroLineaDoc = {0}", nroLineaANT))
                    If arrLoteLinea.Length > 0 Then
                        For Each r In arrLoteLinea
                            r.Item("NroLineaDoc") = nroLIN
                        Next
                        ds_Entrada.GetChanges()
                    End If

                    Dim arrUbicaLinea() As DataRow = ds_Entrada.Tables("UBICACIONES").Select(String.Format("NroLineaDoc = {0}", nroLineaANT))
                    If arrUbicaLinea.Length > 0 Then
                        For Each r In arrUbicaLinea
                            r.Item("NroLineaDoc") = nroLIN
                        Next
                        ds_Entrada.GetChanges()
                    End If

                Next
                ds_Entrada.GetChanges()

                ' Each child table's own NroLinea is also renumbered 1..n. This keeps the
                ' count-plus-one numbering used when adding rows free of duplicates.
                Dim nroLINSER As Integer = 0
                For Each Renglon As DataRow In ds_Entrada.Tables("SERIAL").Rows
                    nroLINSER = nroLINSER + 1
                    Renglon.Item("NroLinea") = nroLINSER
                Next

                Dim nroLINLOTE As Integer = 0
                For Each Renglon As DataRow In ds_Entrada.Tables("LOTES").Rows
                    nroLINLOTE = nroLINLOTE + 1
                    Renglon.Item("NroLinea") = nroLINLOTE
                Next

                Dim nroLINUBIC As Integer = 0
                For Each Renglon As DataRow In ds_Entrada.Tables("UBICACIONES").Rows
                    nroLINUBIC = nroLINUBIC + 1
                    Renglon.Item("NroLinea") = nroLINUBIC
                Next

                ' Commits all pending edits, so every remaining row reports an Unchanged state
                ' afterwards.
                ds_Entrada.AcceptChanges()

                PintarCeldasEspeciales()
                TotalizarLineas()

            End If
            ' This check sits outside the If so that removing the last line reopens rate and
            ' currency for editing.
            If Grd_Articulos.Rows.Count = 0 Then
                Txt_Tasa.Enabled = True
                Cmb_Moneda.Enabled = True
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Resets the add inputs for the next article and sets PermiteDecimales back to True, so
    ''' quantity accepts decimals again. It then recomputes totals and returns focus to the barcode
    ''' box.
    ''' </summary>
    Private Sub LimpiarAgregar()
        Txt_Barra.Text = ""
        Txt_CodArticulo.Text = ""
        txt_descripcion.Text = ""
        PermiteDecimales = True
        Txt_Cantidad.Text = FormatNumber(0, 2)
        Txt_Costo.Text = FormatNumber(0, 2)
        TotalizarLineas()
        Txt_Barra.Focus()
    End Sub

    Private Function ExisteCodigoArticuloAgregadoDocumento(ByVal Codigo As String) As Boolean

        ' Single quotes are doubled so a code containing an apostrophe does not break the Select
        ' filter, and Nothing is treated as an empty code.
        Dim Rows As DataRow() = ds_Entrada.Tables("LINE").Select(String.Format("CodArticulo='{0}'", If(Codigo, "").Replace("'", "''")))
        Return If(Rows.Length > 0, True, False)

    End Function

    ''' <summary>
    ''' Summing an empty LINE table gives 0. Field(Of Decimal) throws if a summed cell is DBNull. Bs
    ''' totals use VenezuelaFormat, and any other currency is shown with en-US currency formatting.
    ''' </summary>
    Public Sub TotalizarLineas()
        Dim Unidades As Decimal = ds_Entrada.Tables("LINE").AsEnumerable().Sum(Function(S) S.Field(Of Decimal)("Cantidad"))
        Dim Total As Decimal

        If Cmb_Moneda.Text = "Bs" Then
            Total = ds_Entrada.Tables("LINE").AsEnumerable().Sum(Function(S) S.Field(Of Decimal)("TotalBs"))
        Else
            Total = ds_Entrada.Tables("LINE").AsEnumerable().Sum(Function(S) S.Field(Of Decimal)("TotalOM"))
        End If


        Txt_total.Text = Total.ToString("C2", If(Cmb_Moneda.Text = "Bs", VenezuelaFormat, CultureInfo.GetCultureInfo("en-US")))
        txt_TPiezas.Text = FormatNumber(Unidades, 2)
    End Sub

    ''' <summary>
    ''' PermiteDecimales decides whether decimals are accepted in quantity. Enter moves to cost and
    ''' selects its text, so the next typing replaces it.
    ''' </summary>
    Private Sub Txt_Cantidad_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_Cantidad.KeyDown
        If PermiteDecimales Then
            SoloNum(sender, e)
        Else
            SoloNumEntero(sender, e)
        End If

        If e.KeyCode = Keys.Enter Then
            Txt_Costo.Focus()
            Txt_Costo.SelectAll()
        End If
    End Sub

    Private Sub Txt_Cantidad_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Cantidad.KeyPress
        DecimalPointComa(sender, e)
    End Sub

    Private Sub Txt_Costo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_Costo.KeyDown
        SoloNum(sender, e)
        ' Enter on cost clicks the Add button, finishing the keyboard path of quantity, cost, then
        ' add.
        If e.KeyCode = Keys.Enter Then
            Btn_Agregar.PerformClick()
        End If
    End Sub

    Private Sub Txt_Costo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Costo.KeyPress
        DecimalPointComa(sender, e)
    End Sub

    Private Sub Grd_Articulos_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles Grd_Articulos.EditingControlShowing
        Try
            ' cellTextBox is the field whose KeyDown and KeyPress handlers follow, so those
            ' handlers act on whichever text editor the grid shows now. TryCast gives Nothing for
            ' editors that are not text boxes.
            cellTextBox = TryCast(e.Control, DataGridViewTextBoxEditingControl)
        Catch ex As Exception
            MessageBox.Show("Comportamiento inesperado, consulte a soporte tecnico")
        End Try
    End Sub

    Private Sub cellTextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cellTextBox.KeyDown
        SoloNum(sender, e)
        Try
            If e.KeyCode = Keys.Enter Then
                e.Handled = True 'this is to prevent the beep sound
                ' EndEdit commits the typed value from the editor into the cell before the data
                ' set is touched.
                Grd_Articulos.EndEdit()
                Dim _columnIndex As Integer = Grd_Articulos.CurrentCellAddress.X
                Dim _rowIndex As Integer = Grd_Articulos.CurrentCellAddress.Y
                Dim _columnName As String = Grd_Articulos.Columns(_columnIndex).Name

                ds_Entrada.GetChanges()
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Accepts only digits, control keys and a single decimal separator. Both ',' and '.' are
    ''' replaced with the separator of the column's culture, or of the thread's culture when the
    ''' column has none. For example, with ',' as separator, typing '.' enters ','.
    ''' </summary>
    Private Sub cellTextBox_KeyPress(sender As Object, ByVal e As KeyPressEventArgs) Handles cellTextBox.KeyPress
        Dim txt As TextBox = TryCast(sender, TextBox)

        If txt Is Nothing Then
            e.Handled = True
            Return
        End If

        Dim allowDecSep As Boolean
        Dim allowMinus As Boolean
        Dim allowOtherKey As Boolean ' Allow for BackSpace, Delete, ESC, etc.
        Dim decSep As String = Nothing

        Select Case e.KeyChar
            Case ","c, "."c
                Dim pos As Point = Grd_Articulos.CurrentCellAddress
                Dim provider As IFormatProvider = Grd_Articulos.Columns(pos.X).DefaultCellStyle.FormatProvider
                Dim nfi As CultureInfo = If(provider IsNot Nothing, DirectCast(provider, CultureInfo), Thread.CurrentThread.CurrentCulture)
                decSep = nfi.NumberFormat.NumberDecimalSeparator
                e.KeyChar = decSep(0)
                If txt.TextLength = 0 OrElse
                    txt.SelectionLength = txt.TextLength OrElse
                    (txt.TextLength = 1 AndAlso (txt.Text.Contains("-") OrElse txt.Text.Contains("+"))) Then
                    'If the user is writing a decimal separator as the first character, or
                    'it is replacing all the text, or he is adding it to a single minus or
                    'plus sign then add a "0" before the separator.
                    SendKeys.Send("{0}")
                    SendKeys.Send("{" & decSep & "}")
                    e.Handled = True
                    Return
                Else
                    allowDecSep = True
                    allowOtherKey = True
                End If
            Case Else
                Dim isDigit As Boolean = Char.IsDigit(e.KeyChar)
                Dim isOtherKey As Boolean = Char.IsControl(e.KeyChar)
                If isDigit OrElse isOtherKey Then
                    allowOtherKey = True
                Else
                    e.Handled = True
                    Return
                End If
        End Select

        ' When the whole text is selected, it is cleared first so the accepted key replaces it.
        If allowOtherKey And txt.SelectionLength = txt.TextLength Then
            'If the user is selecting the whole text, then let him overwrite it.
            txt.Text = String.Empty
        End If

        If allowMinus Then
            If txt.SelectionStart <> 0 OrElse
                txt.Text.IndexOf("-") >= 0 OrElse
                txt.Text.IndexOf("+") >= 0 Then
                e.Handled = True
                Return
            End If
        End If

        ' A second separator is dropped. For example, with "12,5" already in the cell, another ','
        ' is ignored.
        If allowDecSep AndAlso
            txt.Text.IndexOf(decSep) >= 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub Grd_Articulos_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles Grd_Articulos.CellFormatting

    End Sub

    ''' <summary>
    ''' Enter edits the selected cell and then recomputes the totals. Keys are ignored while the
    ''' grid has no rows.
    ''' </summary>
    Private Sub Grd_Articulos_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Grd_Articulos.KeyDown
        If Grd_Articulos.RowCount = 0 Then Exit Sub
        Select Case e.KeyCode
            Case Keys.Enter
                ModificarCeldaSeleccionada()
                TotalizarLineas()
        End Select
    End Sub

End Class
