' Shows a filtered grid of shrinkage reasons with a product image column, and passes the same data
' to a report. Btn_Aceptar_Click checks the date range and the article or group filter, then calls
' Ws.GetListadoMotivosMerma. It decodes each row's base64 Imagen text into an added ImagenMerma
' column and binds the table to Data_Auditoria. The datos field is shared by every handler: the
' load and reset handlers fill it with a 1900-01-01 query, Aceptar replaces it, and printing
' copies it. Each table must have ImagenMerma added before it is bound, because DarFormato expects
' that column to exist.
Imports System.Data.SqlClient
Imports ClosedXML.Excel
Imports System.IO
Imports System.Drawing

Public Class Frm_ListaMotivosMerma
    ''' <summary>
    ''' Resize calls DarFormato only after this flag is set in Load.
    ''' </summary>
    Private Loaded As Boolean = False
    ''' <summary>
    ''' Holds the last queried result; DarFormato relies on its first table having the ImagenMerma
    ''' column added by whichever handler filled it.
    ''' </summary>
    Dim datos As New DataSet
    ''' <summary>
    ''' The range sent to the service; fecha1 and fecha2 hold the same picker values and are used
    ''' for the start-after-end check.
    ''' </summary>
    Dim fechadesde, fechahasta As Date
    Dim fecha1, fecha2 As Date
    ''' <summary>
    ''' Read by printing when the article box has text; this form only clears it, so any non-empty
    ''' value is assigned from outside the form's own code.
    ''' </summary>
    Public CodArticulo As String = ""
    Public Moneda As String = ""
    ''' <summary>
    ''' Returns the placeholder resource for empty or undecodable input and logs the failure, so a
    ''' bad value never stops the grid from filling.
    ''' </summary>
    Private Function Base64ToImage(base64String As String) As Image
        Try
            If String.IsNullOrEmpty(base64String) Then
                Return My.Resources.Resources.Imagen
            End If

            ' Eliminar espacios en blanco
            base64String = base64String.Trim()

            ' Si la cadena contiene el encabezado (data:image/png;base64,), lo elimina
            If base64String.Contains(",") Then
                ' Keeps only the text after the first comma, so a "data:image/png;base64,AAAA"
                ' value becomes "AAAA".
                base64String = base64String.Split(","c)(1)
            End If

            ' Validar y ajustar la longitud de la cadena padding
            While base64String.Length Mod 4 <> 0
                ' Pads to a multiple of four, for example a 10-character string gets two "=" to
                ' reach 12.
                base64String &= "="
            End While

            Dim imageBytes As Byte() = Convert.FromBase64String(base64String)

            Using ms As New MemoryStream(imageBytes, 0, imageBytes.Length)
                Using decoded As Image = Image.FromStream(ms, True)
                    ' The Bitmap copy lets both the stream and the decoded image be disposed,
                    ' because GDI+ needs the source stream kept open for the life of an image
                    ' loaded from it.
                    Return New Bitmap(decoded)
                End Using
            End Using
        Catch ex As FormatException
            LogException("Cadena Base64 inválida: " & ex.Message)
            Return My.Resources.Resources.Imagen
        Catch ex As Exception
            LogException("Error al convertir Base64 a imagen: " & ex.Message)
            Return My.Resources.Resources.Imagen
        End Try
    End Function

    ''' <summary>
    ''' Appends to error_log.txt in the current directory and swallows its own errors, so logging
    ''' cannot raise a second exception from inside Base64ToImage's handlers.
    ''' </summary>
    Private Sub LogException(message As String)
        Try
            File.AppendAllText("error_log.txt", DateTime.Now.ToString() & ": " & message & Environment.NewLine)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Btn_Imprimir_Click(sender As Object, e As EventArgs) Handles Btn_Imprimir.Click
        If Data_Auditoria.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' The progress display opened here is closed by CerrarSplashRobusto at the end of this
        ' handler.
        Show_Progress(msg_loading, 30)
        Data_Reporte = Nothing
        Reporte = "Listado_Motivos_De_Merma"
        ' An open report window is closed first, so the Articulo value set below reaches a fresh
        ' instance when Show runs.
        If My.Forms.ReportsLaunch.Created Then
            My.Forms.ReportsLaunch.Close()
        End If
        ' The report receives the article code when an article was chosen, otherwise the group
        ' combo's displayed text.
        If Txt_CodArticulo.Text <> "" Then
            My.Forms.ReportsLaunch.Articulo = CodArticulo
        Else
            My.Forms.ReportsLaunch.Articulo = Cbo_GrupoArt.Text
        End If
        ' A copy, so clearing or replacing datos in later searches does not change the data the
        ' report uses.
        Data_Reporte = datos.Copy

        If Not (My.Forms.ReportsLaunch.Created) Then
            My.Forms.ReportsLaunch.Show()
        Else
            My.Forms.ReportsLaunch.Close()
            My.Forms.ReportsLaunch.Show()
        End If

        Try
            ' Errors from closing the progress display are ignored, so printing never fails at
            ' this point.
            CerrarSplashRobusto()
        Catch
        End Try
    End Sub
    Private Sub Frm_Auditoria_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FormatearGrid(Data_Auditoria)
        ' Both pickers start at today and cannot go past today; when ConfigPOS.FiltroSENIAT is
        ' set, no date before FechaFiltroSENIAT can be picked.
        DateDesde.Value = DateTime.Today
        DateHasta.Value = DateTime.Today
        DateHasta.MaxDate = DateTime.Today
        If ConfigPOS.FiltroSENIAT Then
            DateDesde.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
            DateHasta.MinDate = Convert.ToDateTime(ConfigPOS.FechaFiltroSENIAT)
        End If

        Loaded = True
        LlenarComboGrupos()
        ' The 1900-01-01 query with no article or group gives the grid its columns before any
        ' search, so DarFormato can find them by name.
        datos = Ws.GetListadoMotivosMerma(CDate("1900-01-01"), CDate("1900-01-01"), "", "")
        ' Added before binding so the grid builds an image column for it, which DarFormato then
        ' casts to DataGridViewImageColumn.
        datos.Tables(0).Columns.Add("ImagenMerma", GetType(Image))
        Data_Auditoria.DataSource = datos.Tables(0)
        DarFormato()
    End Sub
    Private Sub LlenarComboGrupos()
        Dim Dt_Grupos As New DataSet
        Dt_Grupos = Ws.GetGrupoArticuloSAPB1All
        Dim DsTipoArticulo As New DataSet
        DsTipoArticulo = Dt_Grupos.Clone
        ' The two-value row fits the cloned table only while it has exactly two columns.
        DsTipoArticulo.Tables(0).Rows.Add(New Object() {"TODOS", "TODOS"})
        For Each Dr In Dt_Grupos.Tables(0).Rows
            DsTipoArticulo.Tables(0).ImportRow(Dr)
        Next

        Cbo_GrupoArt.DataSource = DsTipoArticulo.Tables(0)
        Cbo_GrupoArt.DisplayMember = Trim(DsTipoArticulo.Tables(0).Columns("Descripcion").ColumnName)
        Cbo_GrupoArt.ValueMember = Trim(DsTipoArticulo.Tables(0).Columns("id").ColumnName)
        Cbo_GrupoArt.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Clears every filter and the totals box, then reloads the same 1900-01-01 query as Load,
    ''' leaving the form open.
    ''' </summary>
    Private Sub Btn_Salir_Click(sender As Object, e As EventArgs) Handles Btn_Salir.Click
        DateDesde.Value = DateTime.Today
        DateHasta.Value = DateTime.Today
        datos.Tables.Clear()
        Data_Auditoria.DataSource = Nothing

        Rd_grupo.Checked = False
        Rd_articulo.Checked = False
        Txt_CodArticulo.Text = ""
        CodArticulo = ""
        Cbo_GrupoArt.Text = ""
        Txt_ttrans.Text = 0
        datos = Ws.GetListadoMotivosMerma(CDate("1900-01-01"), CDate("1900-01-01"), "", "")
        datos.Tables(0).Columns.Add("ImagenMerma", GetType(Image))
        Data_Auditoria.DataSource = datos.Tables(0)
        DarFormato()
    End Sub
    Private Sub Btn_Aceptar_Click(sender As Object, e As EventArgs) Handles Btn_Aceptar.Click
        If datos.Tables.Count > 0 Then
            ' The old table leaves the DataSet here, but the grid stays bound to it until the
            ' rebinding below.
            datos.Tables.Clear()
        End If
        fecha1 = DateDesde.Value
        fecha2 = DateHasta.Value
        fechadesde = fecha1
        fechahasta = fecha2
        If fecha1 > fecha2 Then
            MensajeLocal("La fecha inicial no puede ser mayor a la fecha final", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If
        ' Checks run in order: date range, then a mode must be chosen, then that mode's input must
        ' be filled.
        If Rd_grupo.Checked = False And Rd_articulo.Checked = False Then
            MensajeLocal("Debe seleccionar un articulo o grupo de articulos", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If
        If Rd_grupo.Checked = True AndAlso Cbo_GrupoArt.Text = "" Then
            MensajeLocal("Debe seleccionar un grupo de articulos", Globales.TipoMensaje.Advertencia)
            Exit Sub
        ElseIf Rd_articulo.Checked = True AndAlso Txt_CodArticulo.Text = "" Then
            MensajeLocal("Debe seleccionar un articulo", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If
        Dim cod_arti = ""
        Dim cod_grupo = ""

        If Rd_grupo.Checked = True Then
            ' SelectedValue is Nothing after Rd_articulo set SelectedIndex to -1, which becomes an
            ' empty group code.
            cod_grupo = If(IsNothing(Cbo_GrupoArt.SelectedValue), "", Cbo_GrupoArt.SelectedValue)
        Else
            cod_arti = Trim(Txt_CodArticulo.Text)
        End If

        ' Only one of cod_arti and cod_grupo is non-empty, depending on the selected option
        ' button.
        datos = Ws.GetListadoMotivosMerma(fechadesde, fechahasta, cod_arti, cod_grupo)
        datos.Tables(0).Columns.Add("ImagenMerma", GetType(Image))

        Try
            For Each row As DataRow In datos.Tables(0).Rows
                ' A DBNull in Imagen is treated as an empty string, so the row gets the placeholder.
                Dim base64String As String = If(IsDBNull(row("Imagen")), "", CStr(row("Imagen")))
                Dim image As Image = Base64ToImage(base64String)
                If image IsNot Nothing Then
                    row("ImagenMerma") = image
                Else
                    row("ImagenMerma") = My.Resources.Resources.Imagen
                End If
            Next
        Catch ex As Exception

        End Try

        ' The previous table's images are disposed only after the grid points to the new table, so
        ' the grid does not paint an image that has been disposed.
        Dim tablaAnterior As DataTable = TryCast(Data_Auditoria.DataSource, DataTable)
        Data_Auditoria.DataSource = datos.Tables(0)
        If tablaAnterior IsNot Nothing AndAlso tablaAnterior IsNot datos.Tables(0) AndAlso tablaAnterior.Columns.Contains("ImagenMerma") Then
            For Each fila As DataRow In tablaAnterior.Rows
                Dim img As Image = TryCast(fila("ImagenMerma"), Image)
                If img IsNot Nothing Then img.Dispose()
            Next
        End If

        DarFormato()

        Data_Auditoria.Focus()
        Data_Auditoria.Select()
    End Sub

    ''' <summary>
    ''' Hides every column, then shows nine by name in a fixed order; a missing column name throws,
    ''' which is why Resize wraps this call in a Try.
    ''' </summary>
    Private Sub DarFormato()
        For I As Integer = 0 To Data_Auditoria.ColumnCount - 1
            Data_Auditoria.Columns(I).Visible = False
        Next
        Data_Auditoria.Columns("Fecha").Visible = True
        Data_Auditoria.Columns("Documento").Visible = True
        Data_Auditoria.Columns("CodArticulo").Visible = True
        Data_Auditoria.Columns("SKU").Visible = True
        Data_Auditoria.Columns("NomGrpArticulo").Visible = True
        Data_Auditoria.Columns("Motivo").Visible = True
        Data_Auditoria.Columns("Cantidad").Visible = True
        Data_Auditoria.Columns("Porcentaje").Visible = True
        Data_Auditoria.Columns("ImagenMerma").Visible = True

        Data_Auditoria.Columns("ImagenMerma").HeaderText = "Imagen del Producto"
        DirectCast(Data_Auditoria.Columns("ImagenMerma"), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch

        Data_Auditoria.Columns("Fecha").HeaderText = "Fecha"
        Data_Auditoria.Columns("Documento").HeaderText = "Nro. Factura"
        Data_Auditoria.Columns("CodArticulo").HeaderText = "Cod. Producto"
        Data_Auditoria.Columns("SKU").HeaderText = "Descripción"
        Data_Auditoria.Columns("NomGrpArticulo").HeaderText = "Grupo"
        Data_Auditoria.Columns("Motivo").HeaderText = "Motivo de Merma"
        Data_Auditoria.Columns("Cantidad").HeaderText = "Cantidad"
        Data_Auditoria.Columns("Porcentaje").HeaderText = "Porcentaje"

        Data_Auditoria.Columns("Fecha").DisplayIndex = 0
        Data_Auditoria.Columns("Documento").DisplayIndex = 1
        Data_Auditoria.Columns("CodArticulo").DisplayIndex = 2
        Data_Auditoria.Columns("SKU").DisplayIndex = 3
        Data_Auditoria.Columns("NomGrpArticulo").DisplayIndex = 4
        Data_Auditoria.Columns("Motivo").DisplayIndex = 5
        Data_Auditoria.Columns("Cantidad").DisplayIndex = 6
        Data_Auditoria.Columns("Porcentaje").DisplayIndex = 7
        Data_Auditoria.Columns("ImagenMerma").DisplayIndex = 8

        Data_Auditoria.Columns("Cantidad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("Porcentaje").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("Fecha").DefaultCellStyle.Format = "d"
        Data_Auditoria.Columns("Cantidad").DefaultCellStyle.Format = "N2"
        Data_Auditoria.Columns("Porcentaje").DefaultCellStyle.Format = "N4"

        Data_Auditoria.Columns("CodArticulo").Width = 150
        Data_Auditoria.Columns("SKU").Width = 200

        Data_Auditoria.RowTemplate.Height = 150

        ' If the visible columns are wider than the grid (for example 150 + 200 + other widths >
        ' Data_Auditoria.Width), CodArticulo keeps its fixed width; otherwise it fills the
        ' remaining space.
        If (From Col As DataGridViewColumn In Data_Auditoria.Columns Where Col.Visible Select Col.Width).Sum() > Data_Auditoria.Width Then
            Data_Auditoria.Columns("CodArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            Data_Auditoria.Columns("SKU").Width = 200
        Else
            Data_Auditoria.Columns("CodArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        End If
    End Sub

    Private Sub cbo_caja_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            DateDesde.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter moves focus from the start date to the end date.
    ''' </summary>
    Private Sub DateDesde_KeyDown(sender As Object, e As KeyEventArgs) Handles DateDesde.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            DateHasta.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Advertencia shows a red banner for 10 seconds and Exito a green one for 5; any other Tipo
    ''' leaves the banner as it is.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        Select Case Tipo
            'MENSAJE DE ERROR
            Case Globales.TipoMensaje.Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 10000
                Timer1.Start()
                'MENSAJE SATISFACTORIO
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
    ''' <summary>
    ''' The banner is hidden on the first tick, and the timer stops so it only fires again after
    ''' another call to MensajeLocal.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub
    ''' <summary>
    ''' The search form opens modeless with a Caso that identifies this list, so this handler
    ''' returns at once and reads no result itself.
    ''' </summary>
    Private Sub Btn_Busqueda_Click(sender As Object, e As EventArgs) Handles Btn_Busqueda.Click
        Dim Producto_Busqueda As New Frm_Busqueda
        With Producto_Busqueda
            .StartPosition = FormStartPosition.CenterScreen
            .Caso = "BUSCAR_ARTICULO_LISTADO_MOTIVOS_MERMA"
            .Text = "Buscar producto"
            .Lbl_Buscar.Text = "Código/Nombre"
            .Show()
            .Txt_Filtro.Focus()
        End With
    End Sub
    ''' <summary>
    ''' Choosing article mode clears the stored code and the group selection, so Aceptar sends only
    ''' an article code.
    ''' </summary>
    Private Sub Rd_articulo_CheckedChanged(sender As Object, e As EventArgs) Handles Rd_articulo.CheckedChanged
        If Rd_articulo.Checked = True Then
            CodArticulo = ""
            Txt_CodArticulo.Enabled = True
            Cbo_GrupoArt.Enabled = False
            Cbo_GrupoArt.SelectedIndex = -1
            Btn_Busqueda.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Choosing group mode clears the article box and code and turns off the search button.
    ''' </summary>
    Private Sub Rd_grupo_CheckedChanged(sender As Object, e As EventArgs) Handles Rd_grupo.CheckedChanged
        If Rd_grupo.Checked = True Then
            Txt_CodArticulo.Enabled = False
            Cbo_GrupoArt.Enabled = True
            Txt_CodArticulo.Text = ""
            CodArticulo = ""
            Btn_Busqueda.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Reformats the grid on every resize once Load has run; any error is ignored.
    ''' </summary>
    Private Sub Frm_ListaVentasProducto_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        Try
            If Loaded Then
                DarFormato()
            End If
        Catch ex As Exception

        End Try
    End Sub


End Class
