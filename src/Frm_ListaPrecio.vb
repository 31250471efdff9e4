' Shows a price list for a chosen warehouse and price list in a grid, and filters it locally by
' catalog combos, stock, item type and free text. Load fetches an initial result synchronously and
' fills every combo, and only then sets Loaded so filter handlers start running. Aceptar sends an
' asynchronous request tagged with a fresh Guid. The completion handler binds that reply to datos,
' formats the grid and re-applies the current filter. Buscar always filters the full datos table
' into a new DataView bound to the grid, and printing exports either that view's rows or all of
' datos.
Imports System.Data.SqlClient
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Metro
Imports System.Drawing

Public Class Frm_ListaPrecio


    ''' <summary>
    ''' Stays False until Load has filled every combo. Binding a DataSource or setting SelectedIndex
    ''' during filling raises SelectedIndexChanged, and this flag keeps those events from calling
    ''' Buscar or DarFormato before the combos and columns they read exist.
    ''' </summary>
    Private Loaded As Boolean = False

    ''' <summary>
    ''' Holds the last full result from the service. Buscar always filters Tables(0) of this set,
    ''' never the bound view, so a new filter replaces the old one instead of narrowing it further.
    ''' </summary>
    Dim datos As New DataSet
    ''' <summary>
    ''' Backs Cmb_Alm directly, so a row index here equals the combo's SelectedIndex.
    ''' </summary>
    Dim Almacenes As New DataSet
    Dim CodigoAlmacen As String

    Dim ListasDePrecio As New DataSet
    Dim CodListaPrecio As String
    ''' <summary>
    ''' Sent as the async call's user state. Only the reply whose UserState equals the latest value
    ''' is applied.
    ''' </summary>
    Dim IdConsulta As Guid


    ''' <summary>
    ''' Exports exactly what the grid currently shows, whether that is filtered or not.
    ''' </summary>
    Private Sub Btn_Imprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Imprimir.Click
        ' A filter that matches nothing also gives zero rows and stops here.
        If Data_Auditoria.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
            Exit Sub
        End If

        Call Globales.Show_Progress(Globales.msg_loading, 30)

        ' Cleared and then set again below, so data from an earlier print is always replaced.
        Data_Reporte = Nothing
        Reporte = "Listado Precios"

        Dim DatosExportar As New DataSet
        ' After Buscar has run, the grid is bound to a DataView. ToTable copies only the rows that
        ' pass its RowFilter and names the table like the source. Until then, the raw DataTable is
        ' bound and all of datos is copied.
        If Data_Auditoria.DataSource.[GetType]().Name = "DataView" Then
            Dim FiltroActual As Data.DataView = CType(Data_Auditoria.DataSource, Data.DataView)
            Dim DtDataview As New DataTable
            DtDataview = FiltroActual.ToTable(datos.Tables(0).TableName)
            DatosExportar.Tables.Add(DtDataview)
        Else
            DatosExportar = datos.Copy
        End If
        ' A second copy, so later reloads of datos or refilters do not change what was handed to
        ' the report.
        Data_Reporte = DatosExportar.Copy

        ' An existing report window is closed and shown again rather than kept as it was.
        If ReportsLaunch.Created Then
            ReportsLaunch.Close()
            ReportsLaunch.Show()
        Else
            ReportsLaunch.Show()
        End If
        ' A failure while closing the splash is ignored, so it cannot abort the print after the
        ' report has opened.
        Try : CerrarSplashRobusto() : Catch : End Try
    End Sub

    ''' <summary>
    ''' The order matters: grid styling, the first data load, then the combos, then Loaded, and only
    ''' then DarFormato, which needs the data columns to exist.
    ''' </summary>
    Private Sub Frm_Auditoria_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Globales.FormatearGrid(Data_Auditoria)
        ' This call is synchronous, so the form waits for the service before any combo is filled.
        datos = Ws.GetListadoPrecios("-1", "-1")
        Data_Auditoria.DataSource = datos.Tables(0)

        LlenarListasPrecio()
        LlenarAlmacenes()
        LlenarCombosFiltrosAdicionales()

        ' Set only after all combos are filled, so their load-time selection events skip Buscar.
        Loaded = True
        DarFormato()
        ' The text filter stays disabled until Aceptar issues a query.
        Txt_Filtro.Enabled = False
        Timer1.Start()
    End Sub


    ''' <summary>
    ''' The progress splash opened here is closed by the completion handler. If no price list is
    ''' selected, it is closed at once instead.
    ''' </summary>
    Private Sub Btn_Aceptar_Click(sender As Object, e As EventArgs) Handles Btn_Aceptar.Click
        Call Globales.Show_Progress(Globales.msg_loading, 30)
        CargarLisatadoPrecioAsincrono()
        ' Enabled before the reply arrives. Typing in the meantime filters the data already held
        ' in datos.
        Txt_Filtro.Enabled = True
    End Sub

    ''' <summary>
    ''' Reads the codes from the combos at request time, overwriting any value the change handlers
    ''' stored.
    ''' </summary>
    Private Sub CargarLisatadoPrecioAsincrono()
        CodigoAlmacen = Cmb_Alm.SelectedValue
        CodListaPrecio = Cmb_List.SelectedValue
        ' With no price list selected, no request is sent.
        If Not IsNothing(CodListaPrecio) Then
            ' A new Guid on every request makes any earlier reply that arrives later fail the
            ' check in CargarLisatadoPrecio.
            IdConsulta = Guid.NewGuid
            Ws.GetListadoPreciosAsync(CodigoAlmacen, CodListaPrecio, IdConsulta)
            ' Removing before adding leaves exactly one subscription, however many times Aceptar
            ' is clicked, so an accepted reply is handled once.
            RemoveHandler Ws.GetListadoPreciosCompleted, AddressOf CargarLisatadoPrecio
            AddHandler Ws.GetListadoPreciosCompleted, AddressOf CargarLisatadoPrecio
        Else
            ' No reply will come, so the splash is closed here.
            Try : CerrarSplashRobusto() : Catch : End Try
        End If

    End Sub

    ''' <summary>
    ''' Binds a successful reply, then calls Buscar so the current combo and text filters apply to
    ''' the new rows.
    ''' </summary>
    Private Sub CargarLisatadoPrecio(sender As Object, E As BELRINIA.Servicio.GetListadoPreciosCompletedEventArgs)
        ' Replies to requests replaced by a later Consultar are skipped; the handler stays attached
        ' for the latest one.
        If Not IdConsulta.Equals(E.UserState) Then Exit Sub
        Try
            ' E.Result raises the call's error if it failed. The Catch then leaves the
            ' previous data bound.
            datos = E.Result
            Try : CerrarSplashRobusto() : Catch : End Try
            Data_Auditoria.DataSource = datos.Tables(0)
            DarFormato()
            Buscar()
            ' Called again because Buscar rebinds the grid to a DataView, which can rebuild the
            ' columns and lose the visibility, headers and formats set before.
            DarFormato()
        Catch ex As Exception
            Try : CerrarSplashRobusto() : Catch : End Try
            MsgBox(ex.Message, MsgBoxStyle.Critical, msg_app_error)
        End Try
        ' Runs on success and on failure, so the user can type a filter straight away.
        Txt_Filtro.Focus()
        ' Detached once the current reply has been handled. The next Aceptar attaches it again.
        RemoveHandler Ws.GetListadoPreciosCompleted, AddressOf CargarLisatadoPrecio
    End Sub

    ''' <summary>
    ''' Hides every column, then shows and labels the six price-list columns by name. Any missing
    ''' column name throws, and the catch shows the message, so settings after that point are
    ''' skipped.
    ''' </summary>
    Private Sub DarFormato()
        Try

            For i As Integer = 0 To Me.Data_Auditoria.ColumnCount - 1
                Me.Data_Auditoria.Columns.Item(i).Visible = False
            Next

            Me.Data_Auditoria.Columns.Item("CodArticulo").Visible = True
            Me.Data_Auditoria.Columns.Item("CodBarra").Visible = True
            Me.Data_Auditoria.Columns.Item("NomArticulo").Visible = True
            Me.Data_Auditoria.Columns.Item("TOTAL").Visible = True
            Me.Data_Auditoria.Columns.Item("TotalUsd").Visible = True
            Me.Data_Auditoria.Columns.Item("Existencia").Visible = True


            Me.Data_Auditoria.Columns.Item("CodArticulo").HeaderText = "Código"
            Me.Data_Auditoria.Columns.Item("CodBarra").HeaderText = "Cód. Barra"
            Me.Data_Auditoria.Columns.Item("NomArticulo").HeaderText = "Descripción"
            Me.Data_Auditoria.Columns.Item("TOTAL").HeaderText = "Precio PMVP"
            Me.Data_Auditoria.Columns.Item("TotalUsd").HeaderText = "Precio PMVP Usd"
            Me.Data_Auditoria.Columns.Item("Existencia").HeaderText = "Existencia"

            ' C2 uses the current culture's currency symbol for TOTAL. TotalUsd gets an en-US
            ' provider, so a value of 12.5 shows as "$12.50" whatever the machine culture is.
            ' Existencia uses N2, so 3 shows as "3.00" with no symbol.
            Me.Data_Auditoria.Columns.Item("TOTAL").DefaultCellStyle.Format = "C2"
            Me.Data_Auditoria.Columns.Item("TotalUsd").DefaultCellStyle.FormatProvider = System.Globalization.CultureInfo.GetCultureInfo("en-US")
            Me.Data_Auditoria.Columns.Item("TotalUsd").DefaultCellStyle.Format = "C2"
            Me.Data_Auditoria.Columns.Item("Existencia").DefaultCellStyle.Format = "N2"

            Me.Data_Auditoria.Columns.Item("TOTAL").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Me.Data_Auditoria.Columns.Item("TotalUsd").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Me.Data_Auditoria.Columns.Item("Existencia").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            ' The brand column appears only when this setting is on. The DisplayIndex values 1 to
            ' 4 place it after code, barcode and description.
            If ConfigPOS.Interfaces.ReporteInvPorMarca Then
                Me.Data_Auditoria.Columns.Item("NomMarca").Visible = True
                Me.Data_Auditoria.Columns.Item("NomMarca").HeaderText = "Marca"
                Me.Data_Auditoria.Columns.Item("CodArticulo").DisplayIndex = 1
                Me.Data_Auditoria.Columns.Item("CodBarra").DisplayIndex = 2
                Me.Data_Auditoria.Columns.Item("NomArticulo").DisplayIndex = 3
                Me.Data_Auditoria.Columns.Item("NomMarca").DisplayIndex = 4

            End If


            ' Set before the width check, so the sum below counts the description column at 200.
            Me.Data_Auditoria.Columns.Item("NomArticulo").Width = 200

            ' Adds up the widths of the visible columns and compares the total with the grid's
            ' width. For example, six visible columns of 100, 100, 200, 100, 100 and 100 give 700.
            ' On a 600-wide grid the description column is fixed at 200 and the grid scrolls
            ' sideways. On a 900-wide grid it switches to Fill and takes the spare 200.
            If (From Col As DataGridViewColumn In Data_Auditoria.Columns.OfType(Of DataGridViewColumn)() Where Col.Visible _
                                               Select Col.Width).Sum > Data_Auditoria.Width Then

                Me.Data_Auditoria.Columns.Item("NomArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                ' Set again after leaving Fill, because a column in Fill mode has its width set by
                ' the grid.
                Me.Data_Auditoria.Columns.Item("NomArticulo").Width = 200
            Else

                Me.Data_Auditoria.Columns.Item("NomArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Builds one RowFilter expression from every active filter. Each condition after the first is
    ''' prefixed with "and", depending on whether WhereStr is still empty. For example, brand M1 and
    ''' department D2 give " CodMarca='M1' and CodDepartamento='D2'". An empty expression shows all
    ''' rows.
    ''' </summary>
    Private Sub Buscar()

        Try

            Dim WhereStr As String = ""
            Dim MyDV As New DataView
            Dim CampoValor As String = ""

            '   FILTRO DE DATOS

            MyDV.Table = datos.Tables(0)

            If Me.Cbo_Marca.SelectedIndex > 0 Then
                CampoValor = Me.Cbo_Marca.SelectedValue
                ' A value containing a wildcard character or a single quote passes through
                ' EscapeLikeValueWildcards before it is placed inside the quotes.
                If CampoValor.Contains("*") Or CampoValor.Contains("%") Or CampoValor.Contains("[") Or CampoValor.Contains("]") Then
                    CampoValor = EscapeLikeValueWildcards(CampoValor)
                End If
                If CampoValor.Contains("'") Then
                    CampoValor = EscapeLikeValueWildcards(CampoValor)
                End If
                ' Brand is checked first, so its condition never needs an "and".
                WhereStr &= String.Format(" CodMarca='{0}'", CampoValor)
            End If

            If Me.Cbo_Departamento.SelectedIndex > 0 Then
                CampoValor = Me.Cbo_Departamento.SelectedValue
                If CampoValor.Contains("*") Or CampoValor.Contains("%") Or CampoValor.Contains("[") Or CampoValor.Contains("]") Then
                    CampoValor = EscapeLikeValueWildcards(CampoValor)
                End If
                If CampoValor.Contains("'") Then
                    CampoValor = EscapeLikeValueWildcards(CampoValor)
                End If
                WhereStr &= If(Len(WhereStr) > 0, String.Format(" and CodDepartamento='{0}'", CampoValor), String.Format(" CodDepartamento='{0}'", CampoValor))
            End If

            If Me.Cbo_GrpArtc.SelectedIndex > 0 Then
                CampoValor = Me.Cbo_GrpArtc.SelectedValue
                If CampoValor.Contains("*") Or CampoValor.Contains("%") Or CampoValor.Contains("[") Or CampoValor.Contains("]") Then
                    CampoValor = EscapeLikeValueWildcards(CampoValor)
                End If
                If CampoValor.Contains("'") Then
                    CampoValor = EscapeLikeValueWildcards(CampoValor)
                End If
                WhereStr &= If(Len(WhereStr) > 0, String.Format(" and GrpArticulo = '{0}'", CampoValor), String.Format(" GrpArticulo='{0}'", CampoValor))
            End If

            If Me.Cbo_SubGrupo.SelectedIndex > 0 Then
                CampoValor = Me.Cbo_SubGrupo.SelectedValue
                If CampoValor.Contains("*") Or CampoValor.Contains("%") Or CampoValor.Contains("[") Or CampoValor.Contains("]") Then
                    CampoValor = EscapeLikeValueWildcards(CampoValor)
                End If
                If CampoValor.Contains("'") Then
                    CampoValor = EscapeLikeValueWildcards(CampoValor)
                End If

                ' Every column name used here must exist in datos. If one is missing, setting
                ' RowFilter throws and the catch below reports it.
                WhereStr &= If(Len(WhereStr) > 0, String.Format(" and CodSubgrupo = '{0}'", CampoValor), String.Format(" CodSubgrupo='{0}'", CampoValor))
            End If
            If Me.Cbo_Categoria.SelectedIndex > 0 Then
                CampoValor = Me.Cbo_Categoria.SelectedValue
                If CampoValor.Contains("*") Or CampoValor.Contains("%") Or CampoValor.Contains("[") Or CampoValor.Contains("]") Then
                    CampoValor = EscapeLikeValueWildcards(CampoValor)
                End If
                If CampoValor.Contains("'") Then
                    CampoValor = EscapeLikeValueWildcards(CampoValor)
                End If

                WhereStr &= If(Len(WhereStr) > 0, String.Format(" and Cod_Categoria='{0}'", CampoValor), String.Format(" Cod_Categoria='{0}'", CampoValor))
            End If

            If Me.Cbo_Composicion.SelectedIndex > 0 Then
                CampoValor = Me.Cbo_Composicion.SelectedValue
                If CampoValor.Contains("*") Or CampoValor.Contains("%") Or CampoValor.Contains("[") Or CampoValor.Contains("]") Then
                    CampoValor = EscapeLikeValueWildcards(CampoValor)
                End If
                If CampoValor.Contains("'") Then
                    CampoValor = EscapeLikeValueWildcards(CampoValor)
                End If
                WhereStr &= If(Len(WhereStr) > 0, String.Format(" and Composicion='{0}'", CampoValor), String.Format(" Composicion='{0}'", CampoValor))
            End If

            If Me.Cbo_Color.SelectedIndex > 0 Then
                CampoValor = Me.Cbo_Color.SelectedValue
                If CampoValor.Contains("*") Or CampoValor.Contains("%") Or CampoValor.Contains("[") Or CampoValor.Contains("]") Then
                    CampoValor = EscapeLikeValueWildcards(CampoValor)
                End If
                If CampoValor.Contains("'") Then
                    CampoValor = EscapeLikeValueWildcards(CampoValor)
                End If
                WhereStr &= If(Len(WhereStr) > 0, String.Format(" and Color='{0}'", CampoValor), String.Format(" Color='{0}'", CampoValor))
            End If

            ' "A" adds ArtInv = True and "S" adds ArtInv = False. "T" leaves CodValor empty, so
            ' nothing is appended.
            If Me.Cbo_TipoArticulo.SelectedIndex > 0 Then
                CampoValor = ""
                Select Case Me.Cbo_TipoArticulo.SelectedValue
                    Case "T"
                        CampoValor = ""
                    Case "A"
                        CampoValor = If(Len(WhereStr) > 0, String.Format(" and ArtInv = True"), String.Format(" ArtInv = True"))
                    Case "S"
                        CampoValor = If(Len(WhereStr) > 0, String.Format(" and ArtInv = False"), String.Format(" ArtInv = False"))
                End Select
                WhereStr &= String.Format("{0}", CampoValor)
            End If

            If Me.Cbo_Existencia.SelectedIndex > -1 Then
                CampoValor = ""
                Select Case Me.Cbo_Existencia.SelectedValue
                    Case "T"
                        CampoValor = ""
                    Case "C"
                        CampoValor = If(Len(WhereStr) > 0, String.Format(" and Existencia > 0"), String.Format(" Existencia > 0"))
                    Case "S"
                        CampoValor = If(Len(WhereStr) > 0, String.Format(" and Existencia = 0"), String.Format(" Existencia = 0"))
                    Case "N"
                        CampoValor = If(Len(WhereStr) > 0, String.Format(" and Existencia < 0"), String.Format(" Existencia < 0"))
                End Select
                WhereStr &= String.Format("{0}", CampoValor)
            End If

            ' Matches the text anywhere in the code, barcode or description. Text "ab" after brand
            ' M1 gives " CodMarca='M1' and (CodArticulo Like '%ab%' or CodBarra LIKE '%ab%' or
            ' NomArticulo Like '%ab%')".
            If Me.Txt_Filtro.Text <> "" Then
                CampoValor = Me.Txt_Filtro.Text
                If CampoValor.Contains("*") Or CampoValor.Contains("%") Or CampoValor.Contains("[") Or CampoValor.Contains("]") Then
                    CampoValor = EscapeLikeValueWildcards(CampoValor)
                ElseIf CampoValor.Contains("'") Then
                    CampoValor = EscapeLikeValueWildcards(CampoValor)
                End If
                If Len(WhereStr) > 0 Then
                    WhereStr &= String.Format(" and (CodArticulo Like '%{0}%' or CodBarra LIKE '%{1}%' or NomArticulo Like '%{2}%')", CampoValor, CampoValor, CampoValor)
                Else
                    WhereStr &= String.Format(" (CodArticulo Like '%{0}%' or CodBarra LIKE '%{1}%' or NomArticulo Like '%{2}%')", CampoValor, CampoValor, CampoValor)
                End If
            End If



            'Aplicamos el filtro
            MyDV.RowFilter = WhereStr
            ' From here on, the grid is bound to a DataView. Btn_Imprimir checks for that type
            ' when it exports.
            Data_Auditoria.DataSource = MyDV
            ' Actualizamos el DGV
            Data_Auditoria.Update()

        Catch ex As Exception
            ' An invalid expression throws while RowFilter is being set, before the rebinding, so
            ' the grid keeps its previous binding.
            MsgBox(ex.Message, MsgBoxStyle.Critical, msg_app_error)
        End Try

    End Sub

    ''' <summary>
    ''' Fires once: the timer stops after its first tick.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Txt_Filtro.Focus()
        Timer1.Stop()
    End Sub

    ''' <summary>
    ''' Every keystroke rebuilds the whole filter over the full data.
    ''' </summary>
    Private Sub Txt_Filtro_TextChanged(sender As Object, e As EventArgs) Handles Txt_Filtro.TextChanged
        Buscar()
    End Sub

    Private Sub LlenarAlmacenes()
        Almacenes = Ws.GetAlmacenesAll()

        Cmb_Alm.DataSource = Almacenes.Tables(0)
        Cmb_Alm.DisplayMember = Trim(Almacenes.Tables(0).Columns.Item("NombreAlmacen").ColumnName)
        Cmb_Alm.ValueMember = Trim(Almacenes.Tables(0).Columns.Item("CodigoAlmacen").ColumnName)

    End Sub

    ''' <summary>
    ''' The bounds check skips the -1 index raised while the combo is rebound or emptied.
    ''' </summary>
    Private Sub cmb_alm_selectedindexchange(sender As Object, e As EventArgs) Handles Cmb_Alm.SelectedIndexChanged
        Dim pos As Integer
        pos = Cmb_Alm.SelectedIndex
        If pos >= 0 AndAlso pos < Almacenes.Tables(0).Rows.Count Then
            CodigoAlmacen = Almacenes.Tables(0).Rows(pos).Item("CodigoAlmacen")
        End If
    End Sub

    ''' <summary>
    ''' Preselects the configured price list in both cases. When the configuration says lists are
    ''' not managed, the combo is locked to that list.
    ''' </summary>
    Private Sub LlenarListasPrecio()

        ListasDePrecio = Ws.GetListasDePrecioSAPB1()
        Cmb_List.DataSource = ListasDePrecio.Tables(0)
        Cmb_List.DisplayMember = Trim(ListasDePrecio.Tables(0).Columns.Item("NombreListaPrecio").ColumnName)
        Cmb_List.ValueMember = Trim(ListasDePrecio.Tables(0).Columns.Item("CodigoListaPrecio").ColumnName)
        If Not ConfigPOS.ListaPrecio.ManejaListasdePrecios Then
            Cmb_List.SelectedValue = ConfigPOS.ListaPrecio.CodListaPrecioSap
            Cmb_List.Enabled = False
        Else
            Cmb_List.SelectedValue = ConfigPOS.ListaPrecio.CodListaPrecioSap
            Cmb_List.Enabled = True
        End If


    End Sub

    Private Sub Cmb_List_selectedindexchange(sender As Object, e As EventArgs) Handles Cmb_List.SelectedIndexChanged
        Dim pos As Integer
        pos = Cmb_List.SelectedIndex
        If pos >= 0 AndAlso pos < ListasDePrecio.Tables(0).Rows.Count Then
            CodListaPrecio = ListasDePrecio.Tables(0).Rows(pos).Item("CodigoListaPrecio")
        End If
    End Sub

    ''' <summary>
    ''' The two fixed-value combos are filled first, then the seven catalogs fetched from the
    ''' service.
    ''' </summary>
    Private Sub LlenarCombosFiltrosAdicionales()
        LlenarComboExistencia()
        LlenarComboTipoArticulo()
        LlenarComboMarca()
        LlenarComboDepartamento()
        LlenarComboGrupoArticulo()
        LlenarComboSubGrupo()
        LlenarComboCategoria()
        LlenarComboComposicion()
        LlenarComboColores()
    End Sub
    ''' <summary>
    ''' Builds a local Value/Display table. The codes T, C, S and N are the ones Buscar's Select
    ''' Case expects.
    ''' </summary>
    Private Sub LlenarComboExistencia()
        Try

            Dim Combos As New DataSet
            Combos.Tables.Add()
            Combos.Tables(0).Columns.Add("Value", GetType(String))
            Combos.Tables(0).Columns.Add("Display", GetType(String))
            Combos.Tables(0).Rows.Add("T", "Todos")
            Combos.Tables(0).Rows.Add("C", "Con Stock")
            Combos.Tables(0).Rows.Add("S", "Sin Stock")
            Combos.Tables(0).Rows.Add("N", "Stock negativo")

            Me.Cbo_Existencia.DataSource = Combos.Tables(0)
            Me.Cbo_Existencia.DisplayMember = Trim(Combos.Tables(0).Columns.Item("Display").ColumnName)
            Me.Cbo_Existencia.ValueMember = Trim(Combos.Tables(0).Columns.Item("Value").ColumnName)

            Me.Cbo_Existencia.SelectedIndex = 0

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub LlenarComboTipoArticulo()
        Try

            Dim Combos As New DataSet
            Combos.Tables.Add()
            Combos.Tables(0).Columns.Add("Value", GetType(String))
            Combos.Tables(0).Columns.Add("Display", GetType(String))
            Combos.Tables(0).Rows.Add("T", "Todos")
            Combos.Tables(0).Rows.Add("A", "Articulos")
            Combos.Tables(0).Rows.Add("S", "Servicios")

            Me.Cbo_TipoArticulo.DataSource = Combos.Tables(0)
            Me.Cbo_TipoArticulo.DisplayMember = Trim(Combos.Tables(0).Columns.Item("Display").ColumnName)
            Me.Cbo_TipoArticulo.ValueMember = Trim(Combos.Tables(0).Columns.Item("Value").ColumnName)

            Me.Cbo_TipoArticulo.SelectedIndex = 0

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub LlenarComboMarca()
        Try

            Dim CatalogoMarcas As New DataSet

            CatalogoMarcas = Ws.GetMarcaAll()
            Dim Fila As DataRow = CatalogoMarcas.Tables(0).NewRow
            Fila.Item("Codigo") = "TODOS"
            Fila.Item("Nombre") = "TODOS"
            CatalogoMarcas.Tables(0).Rows.InsertAt(Fila, 0)

            Cbo_Marca.DataSource = CatalogoMarcas.Tables(0)
            Cbo_Marca.DisplayMember = Trim(CatalogoMarcas.Tables(0).Columns.Item("Nombre").ColumnName)
            Cbo_Marca.ValueMember = Trim(CatalogoMarcas.Tables(0).Columns.Item("Codigo").ColumnName)

            Cbo_Marca.SelectedIndex = 0
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub LlenarComboDepartamento()
        Try

            Dim Departamento As New DataSet

            Departamento = Ws.GetDepartamentoSelectAll()
            Dim Fila As DataRow = Departamento.Tables(0).NewRow
            Fila.Item("CodDepartamento") = "TODOS"
            Fila.Item("Descripcion") = "TODOS"
            Departamento.Tables(0).Rows.InsertAt(Fila, 0)

            Cbo_Departamento.DataSource = Departamento.Tables(0)
            Cbo_Departamento.DisplayMember = Trim(Departamento.Tables(0).Columns.Item("Descripcion").ColumnName)
            Cbo_Departamento.ValueMember = Trim(Departamento.Tables(0).Columns.Item("CodDepartamento").ColumnName)

            Cbo_Departamento.SelectedIndex = 0
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub LlenarComboGrupoArticulo()
        Try

            Dim GrupoArticulo As New DataSet

            GrupoArticulo = Ws.GetGrupoArticuloSAPB1All()
            Dim Fila As DataRow = GrupoArticulo.Tables(0).NewRow
            Fila.Item("id") = "TODOS"
            Fila.Item("Descripcion") = "TODOS"
            GrupoArticulo.Tables(0).Rows.InsertAt(Fila, 0)

            Cbo_GrpArtc.DataSource = GrupoArticulo.Tables(0)
            Cbo_GrpArtc.DisplayMember = Trim(GrupoArticulo.Tables(0).Columns.Item("Descripcion").ColumnName)
            Cbo_GrpArtc.ValueMember = Trim(GrupoArticulo.Tables(0).Columns.Item("id").ColumnName)

            Cbo_GrpArtc.SelectedIndex = 0
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub LlenarComboSubGrupo()
        Try

            Dim SubFamiliap As New DataSet

            SubFamiliap = Ws.GetSubgrupo_SelectAll()
            Dim Fila As DataRow = SubFamiliap.Tables(0).NewRow
            Fila.Item("Codigo") = "TODOS"
            Fila.Item("Descripcion") = "TODOS"
            SubFamiliap.Tables(0).Rows.InsertAt(Fila, 0)

            Cbo_SubGrupo.DataSource = SubFamiliap.Tables(0)
            Cbo_SubGrupo.DisplayMember = Trim(SubFamiliap.Tables(0).Columns.Item("Descripcion").ColumnName)
            Cbo_SubGrupo.ValueMember = Trim(SubFamiliap.Tables(0).Columns.Item("Codigo").ColumnName)

            Cbo_SubGrupo.SelectedIndex = 0
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The text marker needs an id column that accepts a string. Otherwise the assignment throws
    ''' and the catch shows the message, leaving the combo unbound.
    ''' </summary>
    Private Sub LlenarComboCategoria()
        Try

            Dim Categoria As New DataSet

            Categoria = Ws.GetCategoriasAll()
            Dim Fila As DataRow = Categoria.Tables(0).NewRow
            Fila.Item("IdCategoria") = "TODAS"
            Fila.Item("NombreCategoria") = "TODAS"
            Categoria.Tables(0).Rows.InsertAt(Fila, 0)

            Cbo_Categoria.DataSource = Categoria.Tables(0)
            Cbo_Categoria.DisplayMember = Trim(Categoria.Tables(0).Columns.Item("NombreCategoria").ColumnName)
            Cbo_Categoria.ValueMember = Trim(Categoria.Tables(0).Columns.Item("IdCategoria").ColumnName)

            Cbo_Categoria.SelectedIndex = 0
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub LlenarComboComposicion()
        Try

            Dim Composicion As New DataSet

            Composicion = Ws.GetComposicionAll()
            Dim Fila As DataRow = Composicion.Tables(0).NewRow
            Fila.Item("IdComposicion") = "TODAS"
            Fila.Item("NombreComposicion") = "TODAS"
            Composicion.Tables(0).Rows.InsertAt(Fila, 0)

            Cbo_Composicion.DataSource = Composicion.Tables(0)
            Cbo_Composicion.DisplayMember = Trim(Composicion.Tables(0).Columns.Item("NombreComposicion").ColumnName)
            Cbo_Composicion.ValueMember = Trim(Composicion.Tables(0).Columns.Item("IdComposicion").ColumnName)

            Cbo_Composicion.SelectedIndex = 0
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub LlenarComboColores()
        Try

            Dim Colores As New DataSet

            Colores = Ws.GetColoresAll()
            Dim Fila As DataRow = Colores.Tables(0).NewRow
            Fila.Item("IdColor") = "TODOS"
            Fila.Item("NombreColor") = "TODOS"
            Colores.Tables(0).Rows.InsertAt(Fila, 0)

            Cbo_Color.DataSource = Colores.Tables(0)
            Cbo_Color.DisplayMember = Trim(Colores.Tables(0).Columns.Item("NombreColor").ColumnName)
            Cbo_Color.ValueMember = Trim(Colores.Tables(0).Columns.Item("IdColor").ColumnName)

            Cbo_Color.SelectedIndex = 0
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub



    ''' <summary>
    ''' One handler for all nine filter combos. Loaded keeps load-time selection events out, and any
    ''' exception is swallowed so a selection change never shows an error from here.
    ''' </summary>
    Private Sub Cbo_Existencia_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cbo_Existencia.SelectedIndexChanged, Cbo_SubGrupo.SelectedIndexChanged, Cbo_GrpArtc.SelectedIndexChanged, Cbo_Departamento.SelectedIndexChanged, Cbo_Categoria.SelectedIndexChanged, Cbo_Composicion.SelectedIndexChanged, Cbo_Color.SelectedIndexChanged, Cbo_TipoArticulo.SelectedIndexChanged, Cbo_Marca.SelectedIndexChanged
        Try
            If Loaded Then
                Buscar()
            End If

        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Disables the text filter until the next Aceptar enables it again.
    ''' </summary>
    Private Sub Btn_Salir_Click(sender As Object, e As EventArgs) Handles Btn_Salir.Click
        Txt_Filtro.Enabled = False
    End Sub

    ''' <summary>
    ''' Re-runs DarFormato so the Fill-or-fixed decision follows the grid's new width. Loaded keeps
    ''' it from running during form creation, before the columns exist.
    ''' </summary>
    Private Sub Frm_ListaPrecio_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        Try
            If Loaded Then
                DarFormato()
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
