''' <summary>
''' Shows the lot-tracked lines of a document held in the public DatosDocumento dataset and, for the
''' selected line, the lots recorded for it. The caller must fill DatosDocumento (table LINE, and
''' LOTES for the lot grid) and FormOrigen before the form loads. Load binds the article grid to
''' LINE rows whose ArtLote is true. Selecting an article rebinds the lot grid to a view of LOTES
''' filtered by that line number. FormOrigen decides which warehouse columns the article grid shows,
''' and a coloured banner with a timer reports messages.
''' </summary>
Public Class Frm_ListaLotesDocumento

    'Variable para indicar si el formulario esta cargado de forma completa
    Dim Loaded As Boolean = False

    'Dataset contenete los datos del documento a visualizar
    Public DatosDocumento As New DataSet

    'Variable para conocer el formulario que llama al Frm Detalles del Documento
    Public FormOrigen As String = ""

    Private Sub Frm_ListaLotesDocumento_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Set before the grids are bound, so Resize events from here on reformat them; earlier
        ' Resize events skip formatting because the grid columns do not exist yet.
        Loaded = True

        If DatosDocumento.Tables.Count > 0 Then

            If DatosDocumento.Tables.Contains("LINE") Then

                If DatosDocumento.Tables.Contains("LOTES") Then
                    ' Clone copies only the schema, so the lot grid starts with columns and no
                    ' rows; it also makes Grd_Lotes.DataSource non-null, which SelectionChanged
                    ' checks before filling it. If LOTES is absent, the lot grid stays unbound and
                    ' never shows lots.
                    Grd_Lotes.DataSource = DatosDocumento.Tables("LOTES").Clone
                    FormatearGrid(Grd_Lotes)
                    DarFormatoSeriales()
                End If

                Dim TablaTempArt As New DataTable()
                ' The filter text becomes "ArtLote = True", so only lot-tracked lines are listed.
                ' If no line matches, an empty copy of the LINE schema is bound instead.
                Dim FilasLote As DataRow() = DatosDocumento.Tables("LINE").Select(String.Format("ArtLote = {0}", True))
                If FilasLote.Length > 0 Then
                    ' CopyToDataTable throws on an empty array, which is why the length is checked
                    ' first and the empty case falls back to a schema copy.
                    TablaTempArt = FilasLote.CopyToDataTable
                Else
                    TablaTempArt = DatosDocumento.Tables("LINE").Clone
                End If
                TablaTempArt.TableName = "LINE"
                ' Grd_Lotes is bound before this line, so any selection change raised by binding
                ' the articles already finds a lot source to replace.
                Grd_Articulos.DataSource = TablaTempArt
                FormatearGrid(Grd_Articulos)
                DarFormatoArticulos()
            End If

        End If
    End Sub

    Private Sub Frm_ListaLotesDocumento_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Me.Dispose()
    End Sub

    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        Me.Close()
        Me.Dispose()
    End Sub

    '----------------------------------------------------------------
    ' Mostrar todos los lotes del Articulo Seleccionado
    '----------------------------------------------------------------
    Private Sub Grd_Articulos_SelectionChanged(sender As Object, e As EventArgs) Handles Grd_Articulos.SelectionChanged
        ' Does nothing until Load has bound the lot grid.
        If Not IsNothing(Grd_Lotes.DataSource) Then
            Try
                Dim RowArticulo As DataGridViewRow
                Try
                    RowArticulo = Grd_Articulos.CurrentRow
                Catch ex As Exception
                    ' If this fallback also fails on an empty grid, the outer Catch swallows the
                    ' error and the lot grid keeps its previous contents.
                    RowArticulo = Grd_Articulos.Rows(0)
                End Try
                Dim MiVista As New DataView
                Dim Filtro As String = String.Empty

                MiVista.Table = DatosDocumento.Tables("LOTES")
                ' A selected line with NroLinea 3 yields the filter "NroLineaDoc = 3", so only
                ' lots whose NroLineaDoc is 3 remain; the value is inserted unquoted, as a number.
                Filtro = String.Format("NroLineaDoc = {0}", RowArticulo.Cells("NroLinea").Value)
                MiVista.RowFilter = Filtro

                Grd_Lotes.DataSource = MiVista
                ' The new data source replaces the column setup, so visibility, headers and
                ' formats are applied again.
                DarFormatoSeriales()
                Grd_Lotes.Update()

            Catch vacio As Exception

            End Try
        End If
    End Sub

#Region "Estilo y Formato"
    Private Sub DarFormatoArticulos()

        ' Every column is hidden and locked first, so only the columns named below appear; any
        ' other column in LINE stays hidden.
        For i As Integer = 0 To Grd_Articulos.Columns.Count - 1
            Grd_Articulos.Columns(i).ReadOnly = True
            Grd_Articulos.Columns(i).Visible = False
        Next

        Grd_Articulos.Columns("NroLinea").Visible = True
        Grd_Articulos.Columns("CodArticulo").Visible = True
        Grd_Articulos.Columns("NombreArticulo").Visible = True
        Grd_Articulos.Columns("Cantidad").Visible = True

        Grd_Articulos.Columns("NroLinea").HeaderText = "Nro.Linea"
        Grd_Articulos.Columns("CodArticulo").HeaderText = "Cod Articulo"
        Grd_Articulos.Columns("NombreArticulo").HeaderText = "Articulo"
        Grd_Articulos.Columns("Cantidad").HeaderText = "Cantidad"

        Grd_Articulos.Columns("NroLinea").DisplayIndex = 0
        Grd_Articulos.Columns("CodArticulo").DisplayIndex = 1
        Grd_Articulos.Columns("NombreArticulo").DisplayIndex = 2
        Grd_Articulos.Columns("Cantidad").DisplayIndex = 3

        Grd_Articulos.Columns("NroLinea").DefaultCellStyle.Format = "N0"
        ' Decimal places come from configuration; a NumDecimalesCantidad of 2 gives "N2", showing
        ' 1234.5 as 1,234.50 with culture-specific separators.
        Grd_Articulos.Columns("Cantidad").DefaultCellStyle.Format = String.Format("N{0}", ConfigPOS.Interfaces.NumDecimalesCantidad)
        Grd_Articulos.Columns("Cantidad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        Grd_Articulos.Columns("NroLinea").Width = 60
        Grd_Articulos.Columns("NumDoc").Width = 60
        Grd_Articulos.Columns("Cantidad").Width = 60

        '-----------------------------------------------------------------------------------------

        Select Case FormOrigen
            ' FormOrigen is compared with the Name of each origin form; an origin matching no case
            ' gets no warehouse columns. Each branch places its pair at positions 5 and 6, after
            ' the four base columns at 0 to 3.
            Case Frm_TrasladoMercancia.Name

                Grd_Articulos.Columns("CodAlmOrigen").HeaderText = "Cod.Almacen Orig."
                Grd_Articulos.Columns("NomAlmOrigen").HeaderText = "Almacen Orig."
                Grd_Articulos.Columns("CodAlmOrigen").Visible = True
                Grd_Articulos.Columns("NomAlmOrigen").Visible = True
                Grd_Articulos.Columns("CodAlmOrigen").DisplayIndex = 5
                Grd_Articulos.Columns("NomAlmOrigen").DisplayIndex = 6
                Grd_Articulos.Columns("CodAlmOrigen").Width = 110
                Grd_Articulos.Columns("NomAlmOrigen").Width = 110

            Case Frm_RecepcionTrasladosNORVALOR.Name

                Grd_Articulos.Columns("CodAlmDestino").HeaderText = "Cod.Almacen Dest."
                Grd_Articulos.Columns("NomAlmDestino").HeaderText = "Almacen Dest."
                Grd_Articulos.Columns("CodAlmDestino").Visible = True
                Grd_Articulos.Columns("NomAlmDestino").Visible = True
                Grd_Articulos.Columns("CodAlmDestino").DisplayIndex = 5
                Grd_Articulos.Columns("NomAlmDestino").DisplayIndex = 6
                Grd_Articulos.Columns("CodAlmDestino").Width = 110
                Grd_Articulos.Columns("NomAlmDestino").Width = 110

            Case Frm_EntradaDeMercancia.Name,
                 Frm_AjusteInventario.Name

                Grd_Articulos.Columns("CodAlmacen").HeaderText = "Cod.Almacen"
                Grd_Articulos.Columns("NomAlmacen").HeaderText = "Almacen"
                Grd_Articulos.Columns("CodAlmacen").Visible = True
                Grd_Articulos.Columns("NomAlmacen").Visible = True
                Grd_Articulos.Columns("CodAlmacen").DisplayIndex = 5
                Grd_Articulos.Columns("NomAlmacen").DisplayIndex = 6
                Grd_Articulos.Columns("CodAlmacen").Width = 110
                Grd_Articulos.Columns("NomAlmacen").Width = 110

        End Select

        ' The name column is fixed at 300 before the sum below, so the total counts it at that
        ' width.
        Grd_Articulos.Columns("NombreArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
        Grd_Articulos.Columns("NombreArticulo").Width = 300

        'Si el ancho de las columnas visibles supera el del Grid, mantener el ancho fijo del nombre
        If (From Col As DataGridViewColumn In Grd_Articulos.Columns.OfType(Of DataGridViewColumn)() Where Col.Visible Select Col.Width).Sum() > Me.Grd_Articulos.Width Then
            Grd_Articulos.Columns("NombreArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            Grd_Articulos.Columns("NombreArticulo").Width = 300
            Exit Sub
        End If

        ' The columns fit, so the name column stretches over the spare width; for example, visible
        ' columns summing to 600 in an 800-wide grid leave it the remaining space.
        Grd_Articulos.Columns("NombreArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
    End Sub

    Private Sub DarFormatoSeriales()
        Try
            ' Uses the same hide-and-lock pattern as the articles; any error, such as a missing
            ' column name, is swallowed and leaves formatting partly applied.
            For i As Integer = 0 To Me.Grd_Lotes.ColumnCount - 1
                Grd_Lotes.Columns(i).Visible = False
                Grd_Lotes.Columns(i).ReadOnly = True
            Next

            ' NroLineaLote gets no header text here, so it keeps the header from its binding.
            Grd_Lotes.Columns("NroLineaLote").Visible = True
            Grd_Lotes.Columns("Lote").Visible = True
            Grd_Lotes.Columns("Cantidad").Visible = True
            Grd_Lotes.Columns("FechaExpiracion").Visible = True

            Grd_Lotes.Columns("Lote").HeaderText = "Nor. Lote"
            Grd_Lotes.Columns("Cantidad").HeaderText = "Cantidad"
            Grd_Lotes.Columns("FechaExpiracion").HeaderText = "Fecha Expiracion"

            Grd_Lotes.Columns("Lote").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            Grd_Lotes.Columns("Cantidad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Grd_Lotes.Columns("FechaExpiracion").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            Grd_Lotes.Columns("Cantidad").DefaultCellStyle.Format = String.Format("N{0}", ConfigPOS.Interfaces.NumDecimalesCantidad)
            ' "d" is the short date pattern of the current culture.
            Grd_Lotes.Columns("FechaExpiracion").DefaultCellStyle.Format = "d"

            ' All three visible columns fill the grid and share its width by their fill weights.
            Grd_Lotes.Columns("Lote").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Grd_Lotes.Columns("Cantidad").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Grd_Lotes.Columns("FechaExpiracion").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

        Catch ex As Exception

        End Try

    End Sub
#End Region

#Region "Mensaje al Usuario"
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Hides the banner once the interval set by MensajeLocal elapses; stopping the timer makes
        ' it fire once per message.
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    ''' <summary>
    ''' The Mensaje parameter shadows the banner control, hence Me.Mensaje below. Warnings show red
    ''' for 10 seconds, successes green for 5; a Tipo matching neither value leaves the banner
    ''' unchanged.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia 'Mensaje de Falla

                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 10000
                Timer1.Start()

            Case Globales.TipoMensaje.Exito 'Mensaje Informativo
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 5000
                Timer1.Start()

        End Select
    End Sub
#End Region

    Private Sub Frm_ListaLotesDocumento_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        Try
            'Si se cambio el tamaño del formulario actualizar el formato del Grid Detalle
            If Loaded Then
                ' Resize can fire many times, and each time reformatting re-checks whether the
                ' name column fits at 300 or fills the grid; errors here are swallowed.
                DarFormatoArticulos()
                DarFormatoSeriales()
            End If
        Catch ex As Exception

        End Try
    End Sub

End Class
