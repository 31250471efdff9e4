''' <summary>
''' Shows a document's serialized or IMEI-tracked lines in one grid and, beside them, the serials
''' recorded for whichever line is selected. The caller fills DatosDocumento with a "LINE" table,
''' and optionally a "SERIAL" table, and sets FormOrigen before the form loads. Load binds an empty
''' copy of SERIAL and the filtered lines, then each selection change rebinds the serial grid to a
''' view filtered by line number. DarFormatoArticulos and DarFormatoSeriales hide every column and
''' reveal a fixed set, and they run again on every resize once Loaded is set. MensajeLocal shows a
''' coloured banner that Timer1 hides.
''' </summary>
Public Class Frm_ListaSerialesDocumento
    ''' <summary>
    ''' Set at the start of Load so the Resize handler only formats once the grids have been bound
    ''' and have columns.
    ''' </summary>
    Private Loaded As Boolean = False
    ''' <summary>
    ''' Read on every selection change as well as at load, so the serial view always reflects the
    ''' current SERIAL table rather than a copy.
    ''' </summary>
    Public DatosDocumento As New DataSet
    ''' <summary>
    ''' Compared with other forms' Name values to choose which warehouse columns to show; a value
    ''' matching none of them, such as the empty default, shows only the base columns.
    ''' </summary>
    Public FormOrigen As String = ""

    Private Sub Frm_ListaSerialesDocumento_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Loaded = True

        If DatosDocumento.Tables.Count > 0 AndAlso DatosDocumento.Tables.Contains("LINE") Then

            If DatosDocumento.Tables.Contains("SERIAL") Then
                ' A Clone has the SERIAL schema but no rows, so the columns exist for formatting
                ' before any line is selected; the real rows arrive through the selection handler.
                Grd_Seriales.DataSource = DatosDocumento.Tables("SERIAL").Clone
                FormatearGrid(Grd_Seriales)
                DarFormatoSeriales()
            End If

            Dim DTArticulos As New DataTable
            ' The filter text becomes "Serializado = True Or IMEI = True". If no line matches,
            ' CopyToDataTable raises InvalidOperationException.
            DTArticulos = DatosDocumento.Tables("LINE").Select(String.Format("Serializado = {0} Or IMEI = {1}", True, True)).CopyToDataTable
            DTArticulos.TableName = "LINE"
            ' Binding moves the current row to the first line, which raises SelectionChanged and
            ' loads that line's serials into the grid already bound above.
            Grd_Articulos.DataSource = DTArticulos
            FormatearGrid(Grd_Articulos)
            DarFormatoArticulos()

        End If
    End Sub

    Private Sub Frm_ListaSerialesDocumento_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        MyBase.Dispose()
    End Sub

    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        Me.Close()
        MyBase.Dispose()
    End Sub

    Private Sub Grd_Articulos_SelectionChanged(sender As Object, e As EventArgs) Handles Grd_Articulos.SelectionChanged
        ' Without a SERIAL table the serial grid never gets a source, so selection changes do
        ' nothing.
        If Not IsNothing(Grd_Seriales.DataSource) Then
            Try
                Dim Row As DataGridViewRow
                Try
                    ' CurrentRow returns Nothing rather than throwing when no row is current;
                    ' Row.Cells then throws, the outer Catch swallows it and the serial grid keeps
                    ' its previous view.
                    Row = Grd_Articulos.CurrentRow
                Catch ex As Exception
                    Row = Grd_Articulos.Rows(0)
                End Try
                Dim VistaSeriales As New DataView
                Dim Filtro As String = ""
                VistaSeriales.Table = DatosDocumento.Tables("SERIAL")
                ' Example: selecting the line with NroLinea 3 gives "NroLineaDoc = 3", so only
                ' SERIAL rows with NroLineaDoc 3 show. An empty cell yields "NroLineaDoc = ",
                ' which RowFilter rejects, and the Catch swallows that error.
                Filtro = String.Format("NroLineaDoc = {0}", Row.Cells("NroLinea").Value)
                VistaSeriales.RowFilter = Filtro
                Grd_Seriales.DataSource = VistaSeriales
                DarFormatoSeriales()
                Grd_Seriales.Update()
            Catch ex As Exception
            End Try
        End If
    End Sub

    Private Sub DarFormatoArticulos()
        ' Hiding and locking every column first means any LINE column not named below stays
        ' invisible and read-only.
        For I As Integer = 0 To Grd_Articulos.Columns.Count - 1
            With Grd_Articulos.Columns(I)
                .ReadOnly = True
                .Visible = False
            End With
        Next

        Grd_Articulos.Columns("NroLinea").Visible = True
        Grd_Articulos.Columns("CodArticulo").Visible = True
        Grd_Articulos.Columns("NombreArticulo").Visible = True
        Grd_Articulos.Columns("Cantidad").Visible = True
        Grd_Articulos.Columns("CantSeriales").Visible = True

        Grd_Articulos.Columns("NroLinea").HeaderText = "Nro.Linea"
        Grd_Articulos.Columns("CodArticulo").HeaderText = "Cod Articulo"
        Grd_Articulos.Columns("NombreArticulo").HeaderText = "Articulo"
        Grd_Articulos.Columns("Cantidad").HeaderText = "Cantidad"
        Grd_Articulos.Columns("CantSeriales").HeaderText = "Seriales/IMEIs"

        Grd_Articulos.Columns("NroLinea").DisplayIndex = 0
        Grd_Articulos.Columns("CodArticulo").DisplayIndex = 1
        Grd_Articulos.Columns("NombreArticulo").DisplayIndex = 2
        Grd_Articulos.Columns("Cantidad").DisplayIndex = 3
        Grd_Articulos.Columns("CantSeriales").DisplayIndex = 4

        Grd_Articulos.Columns("NroLinea").DefaultCellStyle.Format = "N0"
        Grd_Articulos.Columns("Cantidad").DefaultCellStyle.Format = "N2"
        Grd_Articulos.Columns("CantSeriales").DefaultCellStyle.Format = "N0"

        Grd_Articulos.Columns("Cantidad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Articulos.Columns("CantSeriales").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        Grd_Articulos.Columns("NroLinea").Width = 60
        Grd_Articulos.Columns("NumDoc").Width = 60
        Grd_Articulos.Columns("Cantidad").Width = 60
        Grd_Articulos.Columns("CantSeriales").Width = 60

        ' Each case reveals two warehouse columns at display positions 5 and 6. Those columns must
        ' exist in LINE for the matching origin form, or the indexer throws.
        Select Case FormOrigen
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

        ' Sums the widths of the visible columns, with the name column at 300. For example, if
        ' they total 800 on a 700-pixel grid, the name column stays fixed and the grid scrolls;
        ' otherwise Fill gives it the leftover width.
        If Grd_Articulos.Columns.OfType(Of DataGridViewColumn).Where(Function(Col) Col.Visible = True).Select(Function(Col) Col.Width).Sum > Grd_Articulos.Width Then
            Grd_Articulos.Columns("NombreArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            Grd_Articulos.Columns("NombreArticulo").Width = 300
        Else
            Grd_Articulos.Columns("NombreArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        End If
    End Sub

    Private Sub DarFormatoSeriales()
        Try
            ' The whole body is inside Try, so a missing column or an unreadable flag ends
            ' formatting early without an error.
            For I As Integer = 0 To Grd_Seriales.ColumnCount - 1
                Grd_Seriales.Columns(I).Visible = False
                Grd_Seriales.Columns(I).ReadOnly = True
            Next

            Dim Row As DataGridViewRow = Nothing
            Try
                Row = Grd_Articulos.CurrentRow
                ' Falls back to the first line when none is current, so the flags below still come
                ' from a real row.
                If IsNothing(Row) AndAlso Grd_Articulos.RowCount > 0 Then Row = Grd_Articulos.Rows(0)
            Catch ex As Exception
                If Grd_Articulos.RowCount > 0 Then Row = Grd_Articulos.Rows(0)
            End Try

            Grd_Seriales.Columns("NroLineaSerial").Visible = True

            Grd_Seriales.Columns("Serial").HeaderText = "Serial"
            Grd_Seriales.Columns("IMEI").HeaderText = "IMEI"

            Grd_Seriales.Columns("Serial").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Grd_Seriales.Columns("IMEI").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            Grd_Seriales.Columns("Serial").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Grd_Seriales.Columns("IMEI").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

            ' The Serial and IMEI columns follow the chosen line's Serializado and IMEI flags.
            ' With no line source, no rows or no row found, they follow the ConfigPOS settings. A
            ' null flag makes CBool throw, which leaves both columns hidden by the loop above.
            If Not IsNothing(Grd_Articulos.DataSource) Then
                If Grd_Articulos.RowCount > 0 Then
                    If IsNothing(Row) Then
                        Grd_Seriales.Columns("Serial").Visible = ConfigPOS.VentArticSerializado
                        Grd_Seriales.Columns("IMEI").Visible = ConfigPOS.VentArticIMEI
                    Else
                        Grd_Seriales.Columns("Serial").Visible = CBool(Row.Cells("Serializado").Value)
                        Grd_Seriales.Columns("IMEI").Visible = CBool(Row.Cells("IMEI").Value)
                    End If
                Else
                    Grd_Seriales.Columns("Serial").Visible = ConfigPOS.VentArticSerializado
                    Grd_Seriales.Columns("IMEI").Visible = ConfigPOS.VentArticIMEI
                End If
            Else
                Grd_Seriales.Columns("Serial").Visible = ConfigPOS.VentArticSerializado
                Grd_Seriales.Columns("IMEI").Visible = ConfigPOS.VentArticIMEI
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Stopping after the first tick makes each banner disappear once its interval has passed.
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    ''' <summary>
    ''' The parameter Mensaje hides the panel of the same name, hence Me.Mensaje below. Only
    ''' Advertencia, shown in red for 10 seconds, and Exito, shown in green for 5, show anything;
    ''' any other Tipo leaves the banner unchanged.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia 'Error
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 10000
                Timer1.Start()
            Case Globales.TipoMensaje.Exito
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 5000
                Timer1.Start()
        End Select
    End Sub

    Private Sub Frm_ListaSerialesDocumento_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        Try
            ' Reformatting on resize lets the fixed-or-Fill choice for the name column follow the
            ' new grid width; the Loaded guard skips resizes that occur before Load.
            If Loaded Then
                DarFormatoArticulos()
                DarFormatoSeriales()
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class
