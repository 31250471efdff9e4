' Loads and resets the promotion-editing form. On load it formats both detail grids and asks the
' Ws service for promotion and price-list data using an empty code. It clones the "LINE" table
' twice so each grid is bound to its own empty detail table, then fills the next promotion number,
' the promotion-type and price-list combos and the default date and hour window. LimpiarControles
' repeats the fetch, clone and binding, so any call to it discards every detail row typed into
' either grid. MensajeLocal shows a coloured banner and starts Timer1.
Partial Public Class Frm_Promociones
    Inherits System.Windows.Forms.Form

    'Creación de DIccionarios
    ''' <summary>
    ''' Order matters here. The grids are bound and formatted before the combos and the clear, and
    ''' the clear must come after the type combo has items.
    ''' </summary>
    Private Sub Frm_Promociones_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'DataGrid
        FormatearGrid(Grd_SegunUndPorcDesc)
        FormatearGrid(Grd_UndPrecio)

        ' Only the column layout of this result's "LINE" table is used below. DataTable.Clone
        ' copies the schema without rows, so the detail tables start empty.
        DatosPromocion = Ws.GetPromocionSelectByCodigo("")
        DatosPromoListaPrecios = Ws.GetPromocionListaPreciosSelect("")
        ' Two separate clones give each grid its own table, so rows added in one grid never appear
        ' in the other.
        DatosPromoLineaSegunUndPorcDesc = DatosPromocion.Tables("LINE").Clone 'Campos de Detalle
        DatosPromoLineaUndPrecio = DatosPromocion.Tables("LINE").Clone

        Grd_SegunUndPorcDesc.DataSource = DatosPromoLineaSegunUndPorcDesc
        ' Formatting must follow the DataSource assignment, because the formatters look columns up
        ' by name ("CantidadVenta", "PrecioPagar", "PorcDescuento") and those columns only exist
        ' once the table is bound.
        DarFormatoSegunUndPorcDesc()

        Grd_UndPrecio.DataSource = DatosPromoLineaUndPrecio
        DarFormatoUndPrecio()

        ' Runs before LimpiarControles. The clear never touches Txt_Codigo, so the fetched number
        ' stays visible after the reset.
        Correlativos()
        CargarComboTipoPromo()
        CargarCombos()
        ConfigurarHoras()
        ' LimpiarControles fetches and binds both grids again, so on load the binding steps above
        ' run twice. It also resets the dates and hours that ConfigurarHoras just set, then calls
        ' ConfigurarHoras again.
        LimpiarControles()

        ' When the POS configuration has no price lists, the three list controls are hidden.
        ' LimpiarControles has already unchecked and emptied them, so hidden controls keep neutral
        ' values.
        If Globales.ConfigPOS.ListaPrecio.ManejaListasdePrecios = False Then
            Txt_ListasPrecio.Visible = False
            Btn_ListasPrecios.Visible = False
            Chk_AplicaraListasPrecio.Visible = False
        End If
    End Sub

    Private Sub Correlativos()
        ' Correlativo keeps the number from the service for later use, and the same value is shown
        ' in the code box.
        Correlativo = Ws.GetNextPromocionNumber()
        Txt_Codigo.Text = Correlativo
    End Sub

    Private Sub CargarComboTipoPromo()

        ' Both New DataSet instances are replaced at once; only the service result and its clone
        ' are used.
        Dim dstComboTipoPromo As DataSet = New DataSet()
        Dim dstComboTipoPromoAux As DataSet = New DataSet()

        dstComboTipoPromoAux = Ws.GetTipoPromocion()
        ' The clone has the service table's columns and no rows. The blank row is added first, and
        ' then each real row is imported after it, keeping its values.
        dstComboTipoPromo = dstComboTipoPromoAux.Clone
        ' Supplies empty strings for the first two columns, creating a leading "no type" entry at
        ' index 0 that LimpiarControles selects on every reset.
        dstComboTipoPromo.Tables(0).Rows.Add("", "")
        For i = 0 To dstComboTipoPromoAux.Tables(0).Rows.Count - 1
            dstComboTipoPromo.Tables(0).ImportRow(dstComboTipoPromoAux.Tables(0).Rows(i))

        Next
        ' Marks the added and imported rows as unchanged before the table is bound.
        dstComboTipoPromo.AcceptChanges()
        dstComboTipoPromo.GetChanges()
        Cbo_TipoPromo.DataSource = dstComboTipoPromo.Tables(0)
        ' Trim of the column name yields the name itself, so the combo shows "Descripcion" and
        ' returns "Codigo" as the selected value.
        Cbo_TipoPromo.DisplayMember = Trim(dstComboTipoPromo.Tables(0).Columns("Descripcion").ColumnName)
        Cbo_TipoPromo.ValueMember = Trim(dstComboTipoPromo.Tables(0).Columns("Codigo").ColumnName)
        Cbo_TipoPromo.SelectedIndex = 0

        ' Read from the service table, not the bound copy, so TipoPromo gets only the real codes
        ' in upper case and never the blank entry. Each call appends to the list again.
        For i = 0 To dstComboTipoPromoAux.Tables(0).Rows.Count - 1
            TipoPromo.Add(UCase(dstComboTipoPromoAux.Tables(0).Rows(i).Item("Codigo")))
        Next

    End Sub
    ''' <summary>
    ''' Public entry that currently fills only the price-list combo used by the USD-payment option.
    ''' </summary>
    Public Sub CargarCombos()
        LlenarComboListasDePrecioPromo06()
    End Sub
    Private Sub LlenarComboListasDePrecioPromo06()

        Dim dtsListasPrecio As DataSet

        Try

            ' If the call or the column lookup throws, the error text is shown and the combo stays
            ' unbound. The later SelectedIndex = -1 in LimpiarControles is still valid on an empty
            ' combo.
            dtsListasPrecio = Ws.GetListasDePrecioVenta()
            'Carga el combo con los datos recibidos
            Cbo_ListaPrecioPorPagoUSD.DataSource = dtsListasPrecio.Tables(0)
            Cbo_ListaPrecioPorPagoUSD.DisplayMember = Trim(dtsListasPrecio.Tables(0).Columns("NombreListaPrecio").ColumnName)
            Cbo_ListaPrecioPorPagoUSD.ValueMember = Trim(dtsListasPrecio.Tables(0).Columns("CodigoListaPrecio").ColumnName)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub DarFormatoUndPrecio()

        ' Every bound column is hidden and made unsortable first, so only the two columns switched
        ' back on below are visible.
        For I = 0 To Grd_UndPrecio.ColumnCount - 1
            Grd_UndPrecio.Columns(I).Visible = False
            Grd_UndPrecio.Columns(I).SortMode = DataGridViewColumnSortMode.NotSortable
        Next

        Grd_UndPrecio.Columns("CantidadVenta").Visible = True
        Grd_UndPrecio.Columns("PrecioPagar").Visible = True

        Grd_UndPrecio.Columns("CantidadVenta").HeaderText = "Cantidad"
        Grd_UndPrecio.Columns("PrecioPagar").HeaderText = "PMVP USD"

        Grd_UndPrecio.Columns("CantidadVenta").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_UndPrecio.Columns("PrecioPagar").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        Grd_UndPrecio.Columns("CantidadVenta").DefaultCellStyle.Format = "N2"
        ' A fixed en-US culture makes the "C2" format show a dollar amount whatever the machine
        ' culture is. For example, 12.5 shows as "$12.50".
        Grd_UndPrecio.Columns("PrecioPagar").DefaultCellStyle.FormatProvider = Globalization.CultureInfo.GetCultureInfo("en-US")
        Grd_UndPrecio.Columns("PrecioPagar").DefaultCellStyle.Format = "C2"

        Grd_UndPrecio.Columns("CantidadVenta").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Grd_UndPrecio.Columns("PrecioPagar").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

    End Sub
    ''' <summary>
    ''' Same pattern as DarFormatoUndPrecio, but the second visible column is the discount
    ''' percentage.
    ''' </summary>
    Private Sub DarFormatoSegunUndPorcDesc()

        For I = 0 To Grd_SegunUndPorcDesc.ColumnCount - 1
            Grd_SegunUndPorcDesc.Columns(I).Visible = False
            Grd_SegunUndPorcDesc.Columns(I).SortMode = DataGridViewColumnSortMode.NotSortable
        Next

        Grd_SegunUndPorcDesc.Columns("CantidadVenta").Visible = True
        Grd_SegunUndPorcDesc.Columns("PorcDescuento").Visible = True

        Grd_SegunUndPorcDesc.Columns("CantidadVenta").HeaderText = "Cantidad"
        Grd_SegunUndPorcDesc.Columns("PorcDescuento").HeaderText = "% Descuento"

        Grd_SegunUndPorcDesc.Columns("CantidadVenta").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_SegunUndPorcDesc.Columns("PorcDescuento").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        Grd_SegunUndPorcDesc.Columns("CantidadVenta").DefaultCellStyle.Format = "N2"
        ' "N2" has no percent sign, so a 10 percent discount stored as 10 shows as "10.00" under
        ' the "% Descuento" header.
        Grd_SegunUndPorcDesc.Columns("PorcDescuento").DefaultCellStyle.Format = "N2"

        Grd_SegunUndPorcDesc.Columns("CantidadVenta").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Grd_SegunUndPorcDesc.Columns("PorcDescuento").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

    End Sub
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)


        ' Tipo is matched against the TIPO_MSJ values. Any other value changes nothing, and the
        ' banner keeps its previous state.
        Select Case Tipo

            Case TIPO_MSJ.ALERTA
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                ' Each message restarts Timer1 with a 5000 ms interval. The alert and success
                ' branches differ only in background colour, red or green.
                Timer1.Enabled = True
                Timer1.Interval = 5000
                Timer1.Start()

            Case TIPO_MSJ.EXITO
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 5000
                Timer1.Start()

        End Select

    End Sub

    Private Sub LimpiarControles()
        '*** Cabecera  ***
        Btn_BuscarGrupoPromo.Enabled = True
        Btn_CrearEditarGrupo.Enabled = True
        Txt_Descripcion.Text = ""
        Chk_estatus.Checked = False
        Txt_MensajePromo.Text = ""
        Btn_duplicar.Enabled = False
        ' Returns the user to the first tab whatever tab was open before the reset.
        TabControl1.SelectedIndex = 0

        '*** Rango Fecha y Hora  ***
        Dt_FechaDesde.Value = Date.Now
        Dt_FechaHasta.Value = Date.Now
        Chk_diasTodos.Checked = False
        Chk_lunes.Checked = False
        Chk_martes.Checked = False
        Chk_miercoles.Checked = False
        Chk_jueves.Checked = False
        Chk_viernes.Checked = False
        Chk_sabado.Checked = False
        Chk_domingo.Checked = False

        '*** Aplicar Promocion  ***
        Cbo_TipoPromo.SelectedIndex = 0
        Chk_EntrePrecios.Checked = False
        Txt_PrecioMin.Text = 0
        Txt_PrecioMin.Enabled = False
        Txt_PrecioMax.Text = 0
        Txt_PrecioMax.Enabled = False

        '***************************
        '*** Aplica Listas Precio - 
        '***************************
        Txt_GrupoPromo.Text = ""
        Chk_AplicaraListasPrecio.Checked = False
        Txt_ListasPrecio.Text = ""
        Rd_IgualesDiferentes.Checked = False
        Rd_Iguales.Checked = False
        Rd_Diferentes.Checked = False

        '***************************
        '*** Aplica Stock de Productos - 
        '***************************
        Chk_PorExistencia.Checked = False
        Rd_Stocktotal.Checked = False
        Rd_StockEspecifico.Checked = False
        Rd_Stocktotal.Enabled = False
        Rd_StockEspecifico.Enabled = False
        txt_CantidadEnPromo.Enabled = False

        '***************************
        '*** Aplica Fidelizaciones - 
        '***************************
        Chk_Fidelizacion.Checked = False
        ' The "all loyalty programs" choice is preselected but stays disabled until the loyalty
        ' check box enables these options.
        Rb_TodasFidelizaciones.Checked = True
        Rb_FidelizacionesSeleccionadas.Checked = False
        Rb_TodasFidelizaciones.Enabled = False
        Rb_FidelizacionesSeleccionadas.Enabled = False
        Btn_BuscarFidelizaciones.Enabled = False
        Txt_Fidelizaciones.Text = ""

        '*************************************************
        '*** Alguna de las subopciones ya estan defaults -
        '*************************************************


        '***************************
        '*** Cumpleaños -
        '***************************
        Chk_Cumpleanos.Checked = False
        ' The birthday sub-option defaults to "birthday only" but, like its siblings, stays
        ' disabled until Chk_Cumpleanos is checked.
        RB_SoloDiaCumple.Checked = True
        RB_SoloDiaCumple.Enabled = False
        RB_SemanaCumple.Enabled = False
        RB_MesCumple.Enabled = False
        RB_IntervaloDiasCumple.Enabled = False


        '****************************************
        '*** Por CADA - PAGAR
        '*** Primera Opcion
        '*** Por cada Articulos  PagarArticulos
        '**************************************
        Txt_PorCadaArticulo.Text = 0
        Txt_PorCadaPagar.Text = 0
        Txt_PorCadaArticulo.Enabled = False
        Txt_PorCadaPagar.Enabled = False

        '*********************************************
        '*** Unidades Gratis
        '*** Segunda Opcion
        '*** Por cada Articulos 2x1 Unidad de producto
        '*********************************************
        Txt_PorcUnidades.Text = 0
        Txt_PorcUnidadesDescuento.Text = 0
        Txt_PorcUnidades.Enabled = False
        Txt_PorcUnidadesDescuento.Enabled = False

        '*****************************************************
        '*** Descuento Articulo
        '*** Tercera Opcion
        '*** Por cada Articulos X%   Porcentaje para descuento por unidad de producto
        '*****************************************************
        Txt_PorcArticuloDescuento.Text = 0
        Txt_PorcArticuloDescuento.Enabled = False
        Txt_SegunUnds.Text = 0
        Txt_SegunUndsPorcDesc.Text = 0
        Txt_SegunUnds.Enabled = False
        Txt_SegunUndsPorcDesc.Enabled = False

        Grd_SegunUndPorcDesc.Enabled = False
        TlStpSegunUndPorcDesc.Enabled = False
        Txt_CantidadUndPrecio.Text = 0
        Txt_CantidadUndPrecio.Enabled = False
        Txt_PrecioUndPrecio.Text = 0
        Txt_PrecioUndPrecio.Enabled = False
        Grd_UndPrecio.Enabled = False
        TlStpUndPrecio.Enabled = False

        Txt_CantidadListaPrecioPorPagoUSD.Text = 0
        ' Index -1 leaves no price list selected, so a new promotion never inherits a list from
        ' the previous one.
        Cbo_ListaPrecioPorPagoUSD.SelectedIndex = -1
        Txt_CantidadListaPrecioEspecial.Text = 0

        '******************************************************************************************************************
        '*** Otra Promocion
        '*** Forma de Pago para aplicar un porcentaje extra de descuento Efectivo, Cheque, Tarjeta Credito, Tarjeta Debito
        '******************************************************************************************************************
        Txt_PorcDescFormaPago.Text = 0
        Txt_FormasPago.Text = ""

        '*****************************
        '*** Inicio de Configuraciones
        '*****************************
        GrpBx_PorCadaUndPagarUnd.Visible = False
        GrpBx_PorCadaUndDescUnd.Visible = False
        GrpBx_AplicarDesc.Visible = False
        GrpBx_ApartirUnidades.Visible = False
        Grp_UndPrecio.Visible = False
        GrpBx_AplicarListaPrecioPorPagoUSD.Visible = False
        GrpBx_AplicarListaPrecioEspecial.Visible = False
        GrpBx_PorFormaPago.Visible = False
        Grp_Bx_Default.Visible = True
        Grp_Bx_Default.BringToFront()

        ' The fetch, clone and rebinding below repeat the load sequence. New empty clones replace
        ' the grid tables, dropping any detail rows entered for the previous promotion.
        DatosPromocion = Ws.GetPromocionSelectByCodigo("")

        'Se Hace de nuevo ya que se envió un Nothing al Web Service
        FormatearGrid(Grd_SegunUndPorcDesc)
        FormatearGrid(Grd_UndPrecio)

        DatosPromoListaPrecios = Ws.GetPromocionListaPreciosSelect("")
        DatosPromoLineaSegunUndPorcDesc = DatosPromocion.Tables("LINE").Clone 'Campos de Detalle
        DatosPromoLineaUndPrecio = DatosPromocion.Tables("LINE").Clone


        Grd_SegunUndPorcDesc.DataSource = DatosPromoLineaSegunUndPorcDesc
        DarFormatoSegunUndPorcDesc()

        Grd_UndPrecio.DataSource = DatosPromoLineaUndPrecio
        DarFormatoUndPrecio()

        AsignaGruBxVisiblePromo()
        ' Runs last so the date and hour pickers end on the standard window, overriding the
        ' Date.Now values set earlier in this method.
        ConfigurarHoras()

    End Sub

    Private Sub ConfigurarHoras()
        Dim Hoy As DateTime
        ' Only the date part of Hoy is kept. For example, at 14:30 both date pickers show today at
        ' 00:00, and the hours run from 05:00 to 23:59:59.
        Hoy = DateTime.Now

        '*** Rango Fecha y Hora  ***
        Dt_FechaDesde.Value = New Date(Hoy.Year, Hoy.Month, Hoy.Day, 0, 0, 0)
        Dt_FechaHasta.Value = New Date(Hoy.Year, Hoy.Month, Hoy.Day, 0, 0, 0)
        Dt_HoraInicio.Value = New Date(Hoy.Year, Hoy.Month, Hoy.Day, 5, 0, 0)
        Dt_HoraFin.Value = New Date(Hoy.Year, Hoy.Month, Hoy.Day, 23, 59, 59)
    End Sub

End Class
