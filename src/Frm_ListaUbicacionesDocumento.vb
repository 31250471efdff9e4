''' <summary>
''' Shows the lines of a document that need a storage location, next to the locations assigned to
''' the selected line. The caller fills DatosDocumento (tables LINE and UBICACIONES) and FormOrigen
''' before showing the form. Load binds the lines that need a location to Grd_Articulos and an empty
''' copy of the UBICACIONES schema to Grd_Ubicaciones. Each selection change in the lines grid
''' rebinds the locations grid to a view of UBICACIONES filtered by line number. The two DarFormato
''' methods reapply column layout after each bind and on resize, and MensajeLocal shows a timed
''' colored banner that Timer1 hides.
''' </summary>
Public Class Frm_ListaUbicacionesDocumento
    ''' <summary>
    ''' Set at the start of Load so that Resize, which can fire before the grids are bound and have
    ''' columns, skips formatting until then.
    ''' </summary>
    Dim Loaded As Boolean = False
    ''' <summary>
    ''' Nothing is shown unless it holds a LINE table; the formatters and filter expect the columns
    ''' they name, such as NroLinea, RequiereUbicacion, NroLineaDoc, NroLineaUbic, CodUbicacion and
    ''' Cantidad.
    ''' </summary>
    Public DatosDocumento As New DataSet
    ''' <summary>
    ''' Compared with the Name of other forms to pick which warehouse column pair the lines grid
    ''' shows; an unmatched value shows none.
    ''' </summary>
    Public FormOrigen As String = ""

    Private Sub Frm_ListaUbicacionesDocumento_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Loaded = True
        If DatosDocumento.Tables.Count > 0 AndAlso DatosDocumento.Tables.Contains("LINE") Then
            If DatosDocumento.Tables.Contains("UBICACIONES") Then
                ' Clone copies only the schema, so the locations grid starts empty but with its
                ' columns; rows appear once a line is selected.
                Grd_Ubicaciones.DataSource = DatosDocumento.Tables("UBICACIONES").Clone
                FormatearGrid(Grd_Ubicaciones)
                DarFormatoUbicaciones()
            End If

            Dim dtt As New DataTable
            ' The filter reads "RequiereUbicacion = True". CopyToDataTable throws when no line
            ' matches, so an empty copy of the LINE schema is used then.
            Dim filas As DataRow() = DatosDocumento.Tables("LINE").Select(String.Format("RequiereUbicacion = {0}", True))
            If filas.Length > 0 Then dtt = filas.CopyToDataTable() Else dtt = DatosDocumento.Tables("LINE").Clone
            ' Keeps the bound table named LINE whichever branch built it.
            dtt.TableName = "LINE"
            Grd_Articulos.DataSource = dtt
            FormatearGrid(Grd_Articulos)
            DarFormatoArticulos()
        End If
    End Sub

    Private Sub Frm_ListaUbicacionesDocumento_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Disposing here releases the form and its controls on every close, so a closed instance
        ' cannot be shown again.
        Dispose()
    End Sub


    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        Me.Close()
        Dispose()
    End Sub

    Private Sub Grd_Articulos_SelectionChanged(sender As Object, e As EventArgs) Handles Grd_Articulos.SelectionChanged
        ' Stays Nothing when UBICACIONES is absent or before Load binds it, so early selection
        ' events do nothing.
        If Not IsNothing(Grd_Ubicaciones.DataSource) Then
            Try
                Dim row As DataGridViewRow
                Try
                    row = Grd_Articulos.CurrentRow
                Catch ex As Exception
                    ' If there are no rows this also throws, and the outer Catch leaves the
                    ' locations grid as it was; a Nothing CurrentRow ends the same way when its
                    ' cells are read.
                    row = Grd_Articulos.Rows(0)
                End Try
                Dim view As New DataView
                Dim Filtro As String = String.Empty
                view.Table = DatosDocumento.Tables("UBICACIONES")
                ' Example: a selected line with NroLinea 3 gives "NroLineaDoc = 3", so only that
                ' line's locations show; the value goes in unquoted, as a number.
                Filtro = String.Format("NroLineaDoc = {0}", row.Cells("NroLinea").Value)
                view.RowFilter = Filtro
                ' The view reads the full UBICACIONES table, not the empty clone. Rebinding
                ' rebuilds the columns, which is why formatting is applied again next.
                Grd_Ubicaciones.DataSource = view
                DarFormatoUbicaciones()
                Grd_Ubicaciones.Update()
            Catch ex As Exception

            End Try
        End If
    End Sub

    Private Sub DarFormatoArticulos()
        ' Every column starts hidden and read-only, so only the columns named below appear, and
        ' the grid cannot be edited.
        For I As Int32 = 0 To Grd_Articulos.Columns.Count - 1
            Grd_Articulos.Columns(I).ReadOnly = True
            Grd_Articulos.Columns(I).Visible = False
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
        ' Decimal places come from configuration; with 2, the format is "N2" and 1234.5 shows as
        ' 1,234.50 under a culture using those separators.
        Grd_Articulos.Columns("Cantidad").DefaultCellStyle.Format = String.Format("N{0}", ConfigPOS.Interfaces.NumDecimalesCantidad)
        Grd_Articulos.Columns("Cantidad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        Grd_Articulos.Columns("NroLinea").Width = 60
        Grd_Articulos.Columns("NumDoc").Width = 60
        Grd_Articulos.Columns("Cantidad").Width = 60


        ' The warehouse pair sits at display positions 5 and 6, after the four fixed columns at 0
        ' to 3.
        Select Case Me.FormOrigen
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
            Case Frm_EntradaDeMercancia.Name, Frm_AjusteInventario.Name
                Grd_Articulos.Columns("CodAlmacen").HeaderText = "Cod.Almacen"
                Grd_Articulos.Columns("NomAlmacen").HeaderText = "Almacen"
                Grd_Articulos.Columns("CodAlmacen").Visible = True
                Grd_Articulos.Columns("NomAlmacen").Visible = True
                Grd_Articulos.Columns("CodAlmacen").DisplayIndex = 5
                Grd_Articulos.Columns("NomAlmacen").DisplayIndex = 6
                Grd_Articulos.Columns("CodAlmacen").Width = 110
                Grd_Articulos.Columns("NomAlmacen").Width = 110

        End Select

        Grd_Articulos.Columns("NombreArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
        Grd_Articulos.Columns("NombreArticulo").Width = 300
        ' Sums the widths of visible columns. If they exceed the grid width, the article name
        ' keeps a fixed 300 and the grid scrolls; otherwise Fill stretches it over the spare
        ' width. Example: widths 60, 300, 60, 110 and 110 plus the code column exceed a 600-wide
        ' grid.
        If Grd_Articulos.Columns.OfType(Of DataGridViewColumn)().Where(Function(Col) Col.Visible).Select(Function(Col) Col.Width).Sum > Grd_Articulos.Width Then
            Grd_Articulos.Columns("NombreArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            Grd_Articulos.Columns("NombreArticulo").Width = 300
        Else
            Grd_Articulos.Columns("NombreArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        End If
    End Sub
    Private Sub DarFormatoUbicaciones()
        ' Any failure, such as a bound table missing a named column, is swallowed and leaves the
        ' grid partly formatted.
        Try
            For I As Int32 = 0 To Grd_Ubicaciones.ColumnCount - 1
                Grd_Ubicaciones.Columns(I).Visible = False
                Grd_Ubicaciones.Columns(I).ReadOnly = True
            Next
            Dim Row As DataGridViewRow
            Try
                If IsNothing(Grd_Articulos.CurrentRow) Then
                    If Grd_Articulos.RowCount > 0 Then Row = Grd_Articulos.Rows(0)
                End If
            Catch ex As Exception
                If Grd_Articulos.RowCount > 0 Then Row = Grd_Articulos.Rows(0)
            End Try

            Grd_Ubicaciones.Columns("NroLineaUbic").Visible = True
            Grd_Ubicaciones.Columns("CodUbicacion").Visible = True
            Grd_Ubicaciones.Columns("Cantidad").Visible = True
            Grd_Ubicaciones.Columns("CodUbicacion").HeaderText = "Ubicación"
            Grd_Ubicaciones.Columns("Cantidad").HeaderText = "Cantidad"
            Grd_Ubicaciones.Columns("NroLineaUbic").DefaultCellStyle.Format = "N0"
            Grd_Ubicaciones.Columns("Cantidad").DefaultCellStyle.Format = String.Format("N{0}", ConfigPOS.Interfaces.NumDecimalesCantidad)
            Grd_Ubicaciones.Columns("CodUbicacion").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            Grd_Ubicaciones.Columns("Cantidad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            ' Both visible data columns share the remaining width, while NroLineaUbic keeps its
            ' own width.
            Grd_Ubicaciones.Columns("CodUbicacion").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Grd_Ubicaciones.Columns("Cantidad").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

        Catch ex As Exception

        End Try
    End Sub
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        ' Stopping makes the banner hide once per message instead of on every interval.
        Timer1.Stop()
    End Sub
    ''' <summary>
    ''' Tipo is matched against Globales.TipoMensaje. Advertencia shows a red banner for 10 seconds,
    ''' Exito a green one for 5 seconds, and any other value does nothing.
    ''' </summary>
    Friend Sub MensajeLocal(Mensaje As String, Tipo As Int32)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia 'Error
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 10000
                Timer1.Start()
            Case Globales.TipoMensaje.Exito 'Mensaje cualquiera
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 5000
                Timer1.Start()
        End Select

    End Sub
    Private Sub Frm_ListaUbicacionesDocumento_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        Try
            ' Re-running both formatters lets the fill-or-fixed choice for the article name follow
            ' the new width; errors are ignored.
            If Me.Loaded Then
                DarFormatoArticulos()
                DarFormatoUbicaciones()
            End If
        Catch ex As Exception

        End Try
    End Sub

End Class
