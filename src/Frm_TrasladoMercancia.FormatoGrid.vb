' Sets up the article grid of the merchandise transfer form and adds articles to it by barcode or
' through a search dialog. DarFormato hides every column, then shows a fixed set plus the ones
' chosen by POS settings (lots, serials/IMEI, locations), by whether a request number is filled
' in, and by the selected currency. It then sets headers, display order, number formats, alignment
' and widths, and ends by calling PintarCeldasEspeciales. The barcode box looks a code up on Enter
' or when focus leaves, and both routes go through BuscarArtCodBarra. That method checks the
' origin warehouse, exchange rate and currency, asks the web service for the article, and passes a
' found code to BuscarArticulo; the search button runs the same checks and then opens a modal
' search form.
Imports Newtonsoft.Json
Imports System.Drawing.Printing
Imports BELRINIA.Constantes

Partial Public Class Frm_TrasladoMercancia
    Inherits System.Windows.Forms.Form

#Region "Variables Generales"
#End Region


    ''' <summary>
    ''' Every column named here must exist in Grd_Articulos, or reading a property of that missing
    ''' column fails. The visibility checks read the form's controls and settings only when this
    ''' runs, so later changes are not reflected until it runs again.
    ''' </summary>
    Private Sub DarFormato()

        Grd_Articulos.ReadOnly = True

        ' Hiding every column first makes visibility an allow-list: any other column in the data
        ' source stays hidden unless it is switched on below.
        For I As Integer = 0 To Grd_Articulos.Columns.Count - 1

            Grd_Articulos.Columns(I).ReadOnly = True
            Grd_Articulos.Columns(I).Visible = False

        Next

        Grd_Articulos.Columns("NroLinea").Visible = True
        Grd_Articulos.Columns("CodArticulo").Visible = True
        Grd_Articulos.Columns("NombreArticulo").Visible = True
        Grd_Articulos.Columns("Existencia").Visible = True
        Grd_Articulos.Columns("Cantidad").Visible = True
        Grd_Articulos.Columns("UndMed").Visible = True
        Grd_Articulos.Columns("CantidadXUndMed").Visible = True

        'COLUMNAS DE DOCUMENTO BASE
        Grd_Articulos.Columns("CantDoccBase").Visible = Not String.IsNullOrWhiteSpace(Txt_NroSolicitud.Text)
        ' The three request columns follow Txt_NroSolicitud. A blank or all-whitespace number
        ' hides all three.
        Grd_Articulos.Columns("CantDocBaseXUndMed").Visible = Not String.IsNullOrWhiteSpace(Txt_NroSolicitud.Text)
        Grd_Articulos.Columns("UndMedDocBase").Visible = Not String.IsNullOrWhiteSpace(Txt_NroSolicitud.Text)


        If Globales.ConfigPOS.ManejaLotes Then
            Grd_Articulos.Columns("Lote").Visible = True
        End If

        ' Serializado and IMEI each follow their own flag, but CantSeriales shows when either one
        ' is on. For example, with serialized on and IMEI off, Serializado and CantSeriales are
        ' visible and IMEI stays hidden.
        If Globales.ConfigPOS.VentArticSerializado _
        Or Globales.ConfigPOS.VentArticIMEI Then
            Grd_Articulos.Columns("Serializado").Visible = Globales.ConfigPOS.VentArticSerializado
            Grd_Articulos.Columns("IMEI").Visible = Globales.ConfigPOS.VentArticIMEI
            Grd_Articulos.Columns("CantSeriales").Visible = True
        End If

        If Globales.ConfigPOS.ManejaUbicaciones Then
            Grd_Articulos.Columns("Ubicacion").Visible = True
        End If

        ' Only the exact text "Bs" shows the local Costo/Total pair. Any other currency text,
        ' including "USD", shows CostoUsd/TotalUsd instead.
        If (Cmb_Moneda.Text = "Bs") Then
            Grd_Articulos.Columns("Costo").Visible = True
            Grd_Articulos.Columns("Total").Visible = True
        Else
            Grd_Articulos.Columns("CostoUsd").Visible = True
            Grd_Articulos.Columns("TotalUsd").Visible = True
        End If

        Grd_Articulos.Columns("NroLinea").HeaderText = "Nro.Linea"
        Grd_Articulos.Columns("CodArticulo").HeaderText = "Cod Articulo"
        Grd_Articulos.Columns("NombreArticulo").HeaderText = "Articulo"
        Grd_Articulos.Columns("Existencia").HeaderText = "Stock Actual"
        Grd_Articulos.Columns("Cantidad").HeaderText = "Cantidad"
        Grd_Articulos.Columns("UndMed").HeaderText = "Und.Med"
        Grd_Articulos.Columns("CantidadXUndMed").HeaderText = "Cant. x Und.Med"
        Grd_Articulos.Columns("FechaExpiracion").HeaderText = "Fecha Vencimiento"
        Grd_Articulos.Columns("Lote").HeaderText = "Lote"
        Grd_Articulos.Columns("Costo").HeaderText = "Costo"
        Grd_Articulos.Columns("Total").HeaderText = "Total"
        Grd_Articulos.Columns("CostoUsd").HeaderText = "Costo"
        Grd_Articulos.Columns("TotalUsd").HeaderText = "Total"
        Grd_Articulos.Columns("Serializado").HeaderText = "Serializado"
        Grd_Articulos.Columns("IMEI").HeaderText = "IMEI"
        Grd_Articulos.Columns("CantSeriales").HeaderText = "Seriales/IMEIs"

        Grd_Articulos.Columns("CantDoccBase").HeaderText = "Cant. Solicitada"
        Grd_Articulos.Columns("CantDocBaseXUndMed").HeaderText = "Cant. Solic. X Und.Med"
        Grd_Articulos.Columns("UndMedDocBase").HeaderText = "Und.Med. Solic."


        ' DisplayIndex is set in list order, so an entry's position here is its on-screen
        ' position. Hidden columns in the list still hold their slot, and columns not listed are
        ' left where the grid puts them.
        Dim lst_Ordencolumnas As New List(Of String) From {
            "NroLinea",
            "CodArticulo",
            "NombreArticulo",
            "CantDoccBase",
            "UndMedDocBase",
            "CantDocBaseXUndMed",
            "Existencia",
            "Cantidad",
            "UndMed",
            "CantidadXUndMed",
            "Serializado",
            "IMEI",
            "CantSeriales",
            "FechaExpiracion",
            "Lote",
            "Costo",
            "Total",
            "CostoUsd",
            "TotalUsd"}

        For I As Integer = 0 To lst_Ordencolumnas.Count - 1
            Grd_Articulos.Columns(lst_Ordencolumnas(I)).DisplayIndex = I
        Next

        ' The culture follows the opposite test from the visibility block: "USD" uses en-US and
        ' any other text, including "Bs", uses Globales.VenezuelaFormat. Together with the "c"
        ' format below, it sets the currency symbol and separators; under en-US a cost of 1234.5
        ' displays as $1,234.50.
        Grd_Articulos.Columns("Costo").DefaultCellStyle.FormatProvider = If(Cmb_Moneda.Text = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), Globales.VenezuelaFormat)
        Grd_Articulos.Columns("CostoUsd").DefaultCellStyle.FormatProvider = If(Cmb_Moneda.Text = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), Globales.VenezuelaFormat)
        Grd_Articulos.Columns("Total").DefaultCellStyle.FormatProvider = If(Cmb_Moneda.Text = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), Globales.VenezuelaFormat)
        Grd_Articulos.Columns("TotalUsd").DefaultCellStyle.FormatProvider = If(Cmb_Moneda.Text = "USD", Globalization.CultureInfo.GetCultureInfo("en-US"), Globales.VenezuelaFormat)

        Grd_Articulos.Columns("NroLinea").DefaultCellStyle.Format = "N0"
        ' The quantity precision comes from configuration. With NumDecimalesCantidad = 3 the
        ' format is "N3", so 12.5 shows three decimal places.
        Grd_Articulos.Columns("Cantidad").DefaultCellStyle.Format = String.Format("N{0}", Globales.ConfigPOS.Interfaces.NumDecimalesCantidad)
        Grd_Articulos.Columns("Existencia").DefaultCellStyle.Format = String.Format("N{0}", Globales.ConfigPOS.Interfaces.NumDecimalesCantidad)
        Grd_Articulos.Columns("CantidadXUndMed").DefaultCellStyle.Format = String.Format("N{0}", Globales.ConfigPOS.Interfaces.NumDecimalesCantidad)

        Grd_Articulos.Columns("CantDoccBase").DefaultCellStyle.Format = String.Format("N{0}", Globales.ConfigPOS.Interfaces.NumDecimalesCantidad)
        Grd_Articulos.Columns("CantDocBaseXUndMed").DefaultCellStyle.Format = String.Format("N{0}", Globales.ConfigPOS.Interfaces.NumDecimalesCantidad)
        Grd_Articulos.Columns("UndMedDocBase").DefaultCellStyle.Format = String.Format("N{0}", Globales.ConfigPOS.Interfaces.NumDecimalesCantidad)


        ' "c" uses the FormatProvider set above, so the symbol shown depends on the selected
        ' currency rather than on the machine's culture.
        Grd_Articulos.Columns("Costo").DefaultCellStyle.Format = "c"
        Grd_Articulos.Columns("CostoUsd").DefaultCellStyle.Format = "c"
        Grd_Articulos.Columns("Total").DefaultCellStyle.Format = "c"
        Grd_Articulos.Columns("TotalUsd").DefaultCellStyle.Format = "c"
        Grd_Articulos.Columns("CantSeriales").DefaultCellStyle.Format = "N0"

        Grd_Articulos.Columns("Cantidad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Articulos.Columns("CantidadXUndMed").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Articulos.Columns("Existencia").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        Grd_Articulos.Columns("CantDoccBase").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Articulos.Columns("CantDocBaseXUndMed").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Articulos.Columns("UndMedDocBase").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        Grd_Articulos.Columns("Costo").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Articulos.Columns("CostoUsd").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Articulos.Columns("Total").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Articulos.Columns("TotalUsd").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Articulos.Columns("CantSeriales").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        Grd_Articulos.Columns("NroLinea").Width = 60
        Grd_Articulos.Columns("NumDoc").Width = 60
        Grd_Articulos.Columns("Cantidad").Width = 70
        Grd_Articulos.Columns("CantidadXUndMed").Width = 70
        Grd_Articulos.Columns("Existencia").Width = 70

        Grd_Articulos.Columns("CantDoccBase").Width = 70
        Grd_Articulos.Columns("CantDocBaseXUndMed").Width = 70

        Grd_Articulos.Columns("Costo").Width = 60
        Grd_Articulos.Columns("CostoUsd").Width = 60
        Grd_Articulos.Columns("CantSeriales").Width = 60


        ' The name column is fixed at 300 before the sum below is taken, so the check measures the
        ' layout with that width.
        Grd_Articulos.Columns("NombreArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
        Grd_Articulos.Columns("NombreArticulo").Width = 300

        ' If the visible columns together are wider than the grid, the name column stays at 300.
        ' Otherwise Fill lets it take up the leftover space. For example, visible widths totalling
        ' 900 in an 800-wide grid keep it at 300.
        If Grd_Articulos.Columns.OfType(Of DataGridViewColumn).Where(Function(Col) Col.Visible).Select(Function(Col) Col.Width).Sum > Grd_Articulos.Width Then

            Grd_Articulos.Columns("NombreArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            Grd_Articulos.Columns("NombreArticulo").Width = 300

        Else
            Grd_Articulos.Columns("NombreArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        End If

        ' Runs last, once column visibility, order and formats are final.
        PintarCeldasEspeciales()

    End Sub


    ''' <summary>
    ''' Only Enter is handled. Marking it handled stops further processing of the key. A lone "*"
    ''' opens the search dialog instead of looking up a code.
    ''' </summary>
    Private Sub Txt_Barra_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Barra.KeyDown

        If (e.KeyCode <> Keys.Enter) Then Return

        e.Handled = True

        Dim codigo As String = Trim(Txt_Barra.Text)

        If codigo = "*" Then

            Btn_BusquedaArticulo.PerformClick()
            Txt_Barra.Text = ""

        Else

            ' A code that is empty after trimming is ignored, and the box keeps its text.
            If (codigo.Length > 0) Then
                ' The box is cleared before each lookup so the Leave handler does not look the same
                ' code up a second time when the lookup moves focus.
                Txt_Barra.Text = ""
                BuscarArtCodBarra(codigo)
            End If

        End If

    End Sub

    ''' <summary>
    ''' Picks up a code typed without pressing Enter, for example when the user tabs away. Here the
    ''' box is cleared only after the lookup returns.
    ''' </summary>
    Private Sub Txt_Barra_Leave(sender As Object, e As EventArgs) Handles Txt_Barra.Leave

        Dim codigo As String = Trim(Txt_Barra.Text)

        If (codigo.Length > 0) Then
            BuscarArtCodBarra(codigo)
            Txt_Barra.Text = ""
        End If

    End Sub


    ''' <summary>
    ''' Codigo has no declared type, so it is an Object and is converted with CStr where a string is
    ''' needed. Checks run in order: warehouse, rate present, rate numeric and at least 0.000001,
    ''' currency. The first failure warns, focuses that control and stops.
    ''' </summary>
    Private Sub BuscarArtCodBarra(Codigo)

        If Trim(Txt_CodAlmOrigen.Text).Length = 0 Then
            MensajeLocal("Debe seleccionar un Almacen de Origen", Globales.TipoMensaje.Advertencia)
            Txt_CodAlmOrigen.Focus()
            Exit Sub
        ElseIf Len(Trim(Txt_Tasa.Text)) = 0 Then
            MensajeLocal("Debe definir una tasa", Globales.TipoMensaje.Advertencia)
            Txt_Tasa.Focus()
            Exit Sub
        ElseIf Not IsNumeric(Txt_Tasa.Text) OrElse (CDec(Txt_Tasa.Text) = 0) OrElse (CDec(Txt_Tasa.Text) < 0.000001) Then
            MensajeLocal("La tasa de cambio no puede ser cero", Globales.TipoMensaje.Advertencia)
            Txt_Tasa.Focus()
            Exit Sub
        ElseIf Len(Trim(Cmb_Moneda.Text)) = 0 Then
            MensajeLocal("Debe definir una Moneda", Globales.TipoMensaje.Advertencia)
            Cmb_Moneda.Focus()
            Exit Sub
        End If

        ' A non-empty result from GetBarrasPOS replaces the scanned code. An empty result keeps
        ' the code as typed.
        Dim CodBarrasPOS = Globales.Ws.GetBarrasPOS(CStr(Codigo))

        If CodBarrasPOS <> "" Then
            Codigo = CodBarrasPOS
        End If


        ' ds_Articulo is a form-level field and is overwritten on every lookup. BuscarArticulo
        ' runs only when the first table has at least one row; if nothing is found, nothing is
        ' shown.
        ds_Articulo = Globales.Ws.GetArticuloAByCodBusqueda(CStr(Codigo))

        If (ds_Articulo.Tables.Count > 0) Then
            If (ds_Articulo.Tables(0).Rows.Count > 0) Then
                BuscarArticulo(CStr(Codigo), Txt_CodAlmOrigen.Text)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Repeats the same four checks as BuscarArtCodBarra, in the same order, so a change to one set
    ''' of checks must be made in both places.
    ''' </summary>
    Private Sub Btn_BusquedaArticulo_Click(sender As Object, e As EventArgs) Handles Btn_BusquedaArticulo.Click


        If Trim(Txt_CodAlmOrigen.Text).Length = 0 Then
            MensajeLocal("Debe seleccionar un Almacen de Origen", Globales.TipoMensaje.Advertencia)
            Txt_CodAlmOrigen.Focus()
            Exit Sub
        ElseIf Len(Trim(Txt_Tasa.Text)) = 0 Then
            MensajeLocal("Debe definir una tasa", Globales.TipoMensaje.Advertencia)
            Txt_Tasa.Focus()
            Exit Sub
        ElseIf Not IsNumeric(Txt_Tasa.Text) OrElse (CDec(Txt_Tasa.Text) = 0) OrElse (CDec(Txt_Tasa.Text) < 0.000001) Then
            MensajeLocal("La tasa de cambio no puede ser cero", Globales.TipoMensaje.Advertencia)
            Txt_Tasa.Focus()
            Exit Sub
        ElseIf Len(Trim(Cmb_Moneda.Text)) = 0 Then
            MensajeLocal("Debe definir una Moneda", Globales.TipoMensaje.Advertencia)
            Cmb_Moneda.Focus()
            Exit Sub
        End If

        Dim FrmBuscarArticulo As New Frm_Busqueda With {
            .StartPosition = FormStartPosition.CenterScreen,
            .Caso = "BUSCAR_ARTICULO_TRASLADO_MERCANCIA",
            .Text = "Buscar Articulo"
        }
        FrmBuscarArticulo.Lbl_Buscar.Text = "Código/Nombre"
        FrmBuscarArticulo.Txt_Filtro.Focus()
        ' ShowDialog blocks until the search form closes, and this handler reads no result from it
        ' afterwards.
        FrmBuscarArticulo.ShowDialog()


    End Sub


End Class
