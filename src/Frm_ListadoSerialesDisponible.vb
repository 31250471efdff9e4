' Lists serialized articles with their availability per warehouse and lets the user narrow the
' list by article, status, warehouse and catalogue filters, then by a serial/IMEI text search.
' Loading fills every filter combo and shows an initial result; Btn_Aceptar starts an asynchronous
' web-service query whose completion handler rebinds the grid. The shared DataSet in datos is the
' single source for the grid, the text filter and the printed report. The text filter is disabled
' until a query has been requested, and DarFormato must run after every rebind because it decides
' which columns show.
Imports System.Linq

Public Class Frm_ListadoSerialesDisponible
    ''' <summary>
    ''' Set only at the end of Load, so Resize does not format the grid before its columns exist.
    ''' </summary>
    Private Loaded As Boolean = False
    ''' <summary>
    ''' Latest result from the service. Buscar filters its first table, and Btn_Imprimir copies it
    ''' for the report.
    ''' </summary>
    Private datos As New DataSet

    Private Sub Btn_Imprimir_Click(sender As Object, e As EventArgs) Handles Btn_Imprimir.Click
        If Grd_Seriales.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' The report receives a copy of the whole result in datos, not the rows left visible by
        ' the serial/IMEI filter.
        Show_Progress(msg_loading, 30)
        Data_Reporte = Nothing
        Reporte = "Listado Disponibilidad de Seriales"
        Data_Reporte = datos.Copy
        ' An already created report window is closed and shown again so that it picks up the new
        ' Reporte and Data_Reporte values.
        If ReportsLaunch.Created Then
            ReportsLaunch.Close()
            ReportsLaunch.Show()
        Else
            ReportsLaunch.Show()
        End If
        Try
            CerrarSplashRobusto()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Frm_ListadoSerialesDisponible_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FormatearGrid(Grd_Seriales)
        LlenarComboStatus()
        LlenarAlmacenes()
        LlenarCombosFiltrosAdicionales()
        datos = ws.GetReporteDisponibilidadSerialArticulo("XOXOXOXOXOXOXOX", "", "2", "N/A", "N/A", "N/A", "N/A", "N/A")
        Grd_Seriales.DataSource = datos.Tables(0)
        DarFormato()
        Loaded = True
        ' The text filter stays disabled until Btn_Aceptar has requested a query.
        Txt_Filtro.Enabled = False
        Txt_Filtro.Focus()
    End Sub

    Private Sub Frm_ListadoSerialesDisponible_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        Try
            If Loaded = True Then
                DarFormato()
            End If
        Catch ex As Exception
        End Try
    End Sub

#Region "Funciones Adicionales"
    Private Sub LlenarComboStatus()
        Dim dt As New DataTable
        dt.Columns.Add("Value", GetType(Int32))
        dt.Columns.Add("Display", GetType(String))
        dt.Rows.Add(1, "Disponible")
        dt.Rows.Add(0, "No Disponible")
        dt.Rows.Add(2, "TODOS")

        Cbo_StatusSerial.DataSource = dt
        Cbo_StatusSerial.DisplayMember = Trim(dt.Columns.Item("Display").ColumnName)
        Cbo_StatusSerial.ValueMember = Trim(dt.Columns.Item("Value").ColumnName)
        Cbo_StatusSerial.SelectedIndex = 0
    End Sub

    Private Sub LlenarAlmacenes()
        Dim datos1 As New DataSet
        datos1 = ws.GetAlmacenesAll
        Cbo_Almacen.DataSource = datos1.Tables(0)
        Cbo_Almacen.DisplayMember = Trim(datos1.Tables(0).Columns.Item("NombreAlmacen").ColumnName)
        Cbo_Almacen.ValueMember = Trim(datos1.Tables(0).Columns.Item("CodigoAlmacen").ColumnName)
        ' No warehouse is preselected, so Btn_Aceptar refuses to query until the user picks one.
        Cbo_Almacen.SelectedIndex = -1
    End Sub

    Private Sub LlenarCombosFiltrosAdicionales()
        LlenarComboMarca()
        LlenarComboDepartamento()
        LlenarComboGrupoArticulo()
        LlenarComboSubGrupo()
        LlenarComboCategoria()
    End Sub

    Private Sub LlenarComboMarca()
        Try
            Dim dataset As New DataSet
            dataset = ws.GetMarcaAll
            Dim row1 As DataRow = dataset.Tables(0).NewRow()
            row1("Codigo") = "TODOS"
            row1("Nombre") = "TODOS"
            dataset.Tables(0).Rows.InsertAt(row1, 0)
            Cbo_Marca.DataSource = dataset.Tables(0)
            Cbo_Marca.DisplayMember = Trim(dataset.Tables(0).Columns.Item("Nombre").ColumnName)
            Cbo_Marca.ValueMember = Trim(dataset.Tables(0).Columns.Item("Codigo").ColumnName)
            Cbo_Marca.SelectedIndex = 0
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub LlenarComboDepartamento()
        Try
            Dim dataset As New DataSet
            dataset = ws.GetDepartamentoSelectAll
            Dim row1 As DataRow = dataset.Tables(0).NewRow()
            row1("CodDepartamento") = "TODOS"
            row1("Descripcion") = "TODOS"
            dataset.Tables(0).Rows.InsertAt(row1, 0)
            Cbo_Departamento.DataSource = dataset.Tables(0)
            Cbo_Departamento.DisplayMember = Trim(dataset.Tables(0).Columns.Item("Descripcion").ColumnName)
            Cbo_Departamento.ValueMember = Trim(dataset.Tables(0).Columns.Item("CodDepartamento").ColumnName)
            Cbo_Departamento.SelectedIndex = 0
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub LlenarComboGrupoArticulo()
        Try
            Dim dataset As New DataSet
            dataset = ws.GetGrupoArticuloSAPB1All
            Dim row1 As DataRow = dataset.Tables(0).NewRow()
            row1("id") = "TODOS"
            row1("Descripcion") = "TODOS"
            dataset.Tables(0).Rows.InsertAt(row1, 0)
            Cbo_GrpArtc.DataSource = dataset.Tables(0)
            Cbo_GrpArtc.DisplayMember = Trim(dataset.Tables(0).Columns.Item("Descripcion").ColumnName)
            Cbo_GrpArtc.ValueMember = Trim(dataset.Tables(0).Columns.Item("id").ColumnName)
            Cbo_GrpArtc.SelectedIndex = 0
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub LlenarComboSubGrupo()
        Try
            Dim dataset As New DataSet
            dataset = ws.GetSubgrupo_SelectAll
            Dim row1 As DataRow = dataset.Tables(0).NewRow()
            row1("Codigo") = "TODOS"
            row1("Descripcion") = "TODOS"
            dataset.Tables(0).Rows.InsertAt(row1, 0)
            Cbo_SubGrupo.DataSource = dataset.Tables(0)
            Cbo_SubGrupo.DisplayMember = Trim(dataset.Tables(0).Columns.Item("Descripcion").ColumnName)
            Cbo_SubGrupo.ValueMember = Trim(dataset.Tables(0).Columns.Item("Codigo").ColumnName)
            Cbo_SubGrupo.SelectedIndex = 0
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub LlenarComboCategoria()
        Try
            Dim dataset As New DataSet
            dataset = ws.GetCategoriasAll
            Dim row1 As DataRow = dataset.Tables(0).NewRow()
            row1("IdCategoria") = "TODAS"
            row1("NombreCategoria") = "TODAS"
            dataset.Tables(0).Rows.InsertAt(row1, 0)
            Cbo_Categoria.DataSource = dataset.Tables(0)
            Cbo_Categoria.DisplayMember = Trim(dataset.Tables(0).Columns.Item("NombreCategoria").ColumnName)
            Cbo_Categoria.ValueMember = Trim(dataset.Tables(0).Columns.Item("IdCategoria").ColumnName)
            Cbo_Categoria.SelectedIndex = 0
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Btn_Salir_Click(sender As Object, e As EventArgs) Handles Btn_Salir.Click
        ' Restores the same initial result as Load and resets the filters. The status combo is
        ' cleared here, unlike at load time, so the user must choose a status again before the
        ' next search.
        datos = ws.GetReporteDisponibilidadSerialArticulo("XOXOXOXOXOXOXOX", "", "2", "N/A", "N/A", "N/A", "N/A", "N/A")
        Grd_Seriales.DataSource = datos.Tables(0)
        Cbo_StatusSerial.SelectedIndex = -1
        Cbo_Almacen.SelectedIndex = -1
        Cbo_Marca.SelectedIndex = 0
        Cbo_Departamento.SelectedIndex = 0
        Cbo_GrpArtc.SelectedIndex = 0
        Cbo_SubGrupo.SelectedIndex = 0
        Cbo_Categoria.SelectedIndex = 0
        Txt_CodArticulo.Text = ""
        Txt_Filtro.Text = ""
        DarFormato()
    End Sub

    Private Sub Btn_Aceptar_Click(sender As Object, e As EventArgs) Handles Btn_Aceptar.Click
        If Trim(Txt_CodArticulo.Text).Length = 0 And Cbo_Marca.SelectedIndex = -1 And Cbo_Departamento.SelectedIndex = -1 And Cbo_GrpArtc.SelectedIndex = -1 And Cbo_SubGrupo.SelectedIndex = -1 And Cbo_Categoria.SelectedIndex = -1 Then
            MensajeLocal("Debe seleccionar un Criterio de Busqueda o Indicar un articulo", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If
        If Cbo_StatusSerial.SelectedIndex = -1 Then
            MensajeLocal("Debe seleccionar un tipo de Estatus", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If
        If Cbo_Almacen.SelectedIndex = -1 Then
            MensajeLocal("Debe seleccionar un Almacen", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If

        ' The progress splash stays open until CargarListadoSeriales closes it, whether the call
        ' succeeds or fails.
        Show_Progress(msg_loading, 30)
        Btn_Aceptar.Enabled = False
        CargarListadoSerialesAsincrono()
        Txt_Filtro.Enabled = True
    End Sub

    Private Sub CargarListadoSerialesAsincrono()
        Dim initialStatus As String = If(IsNothing(Cbo_StatusSerial.SelectedValue), "1", Cbo_StatusSerial.SelectedValue)
        Dim almact As String = If(IsNothing(Cbo_Almacen.SelectedValue), "", Cbo_Almacen.SelectedValue)
        Dim marcact As String = If(IsNothing(Cbo_Marca.SelectedValue), "", Cbo_Marca.SelectedValue)
        Dim departamentoAct As String = If(IsNothing(Cbo_Departamento.SelectedValue), "", Cbo_Departamento.SelectedValue)
        Dim grupoAct As String = If(IsNothing(Cbo_GrpArtc.SelectedValue), "", Cbo_GrpArtc.SelectedValue)
        Dim subgrupoact As String = If(IsNothing(Cbo_SubGrupo.SelectedValue), "", Cbo_SubGrupo.SelectedValue)
        Dim categoriaAct As String = If(IsNothing(Cbo_Categoria.SelectedValue), "", Cbo_Categoria.SelectedValue)
        ' Clearing the text filter first means the Buscar call that runs on completion shows every
        ' returned row.
        Txt_Filtro.Text = ""
        ws.GetReporteDisponibilidadSerialArticuloAsync(Txt_CodArticulo.Text, almact, initialStatus, marcact,
                                                          departamentoAct, grupoAct, subgrupoact, categoriaAct, Guid.NewGuid())
        ' The completion handler is attached for this request and removed again at the end of
        ' CargarListadoSeriales, so each search is handled once.
        AddHandler ws.GetReporteDisponibilidadSerialArticuloCompleted, AddressOf CargarListadoSeriales
    End Sub

    Private Sub CargarListadoSeriales(sender As Object, E As BELRINIA.Servicio.GetReporteDisponibilidadSerialArticuloCompletedEventArgs)
        Try
            ' Reading Result throws the service's error, if any, so a failed call goes to the
            ' Catch block below.
            datos = E.Result()
            Try
                CerrarSplashRobusto()
            Catch ex As Exception

            End Try

            Grd_Seriales.DataSource = datos.Tables(0)
            DarFormato()
            ' Buscar rebinds the grid to a DataView, which is why DarFormato runs again
            ' afterwards.
            Buscar()
            DarFormato()
        Catch ex As Exception
            Try
                CerrarSplashRobusto()
            Catch ex2 As Exception

            End Try
            MsgBox(ex.Message, MsgBoxStyle.Critical, msg_app_error)
        End Try
        ' Runs on both success and failure, so the search button is always re-enabled.
        Btn_Aceptar.Enabled = True
        Txt_Filtro.Focus()
        RemoveHandler ws.GetReporteDisponibilidadSerialArticuloCompleted, AddressOf CargarListadoSeriales
    End Sub

    ''' <summary>
    ''' Hides every column and then shows a fixed set. Serial and IMEI appear only when the POS
    ''' configuration enables them.
    ''' </summary>
    Private Sub DarFormato()
        For i As Integer = 0 To Grd_Seriales.ColumnCount - 1
            Grd_Seriales.Columns(i).Visible = False
        Next
        Grd_Seriales.Columns("CodArticulo").Visible = True
        Grd_Seriales.Columns("NomArticulo").Visible = True
        Grd_Seriales.Columns("Serial").Visible = ConfigPOS.VentArticSerializado
        Grd_Seriales.Columns("Imei").Visible = ConfigPOS.VentArticIMEI
        Grd_Seriales.Columns("Disponible").Visible = True
        Grd_Seriales.Columns("CodAlmacen").Visible = True
        Grd_Seriales.Columns("Almacen").Visible = True
        Grd_Seriales.Columns("NomGrpArticulo").Visible = True
        Grd_Seriales.Columns("NomMarca").Visible = True
        Grd_Seriales.Columns("NomCategoria").Visible = True
        Grd_Seriales.Columns("Subgrupo").Visible = True
        Grd_Seriales.Columns("NomDepartamento").Visible = True

        Grd_Seriales.Columns("CodArticulo").HeaderText = "Cód.Articulo"
        Grd_Seriales.Columns("NomArticulo").HeaderText = "Descripción"
        Grd_Seriales.Columns("Serial").HeaderText = "Serial"
        Grd_Seriales.Columns("Imei").HeaderText = "IMEI"
        Grd_Seriales.Columns("Disponible").HeaderText = "Estatus"
        Grd_Seriales.Columns("CodAlmacen").HeaderText = "Cód.Almacen"
        Grd_Seriales.Columns("Almacen").HeaderText = "Almacen"
        Grd_Seriales.Columns("NomGrpArticulo").HeaderText = "Grp.Articulo"
        Grd_Seriales.Columns("NomMarca").HeaderText = "Marca"
        Grd_Seriales.Columns("NomCategoria").HeaderText = "Categoria"
        Grd_Seriales.Columns("Subgrupo").HeaderText = "Sub Grp.Articulo"
        Grd_Seriales.Columns("NomDepartamento").HeaderText = "Departamento"

        Grd_Seriales.Columns("NomArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill


        ' NomArticulo is still in Fill mode when the widths are summed. Example: with a 900-pixel
        ' grid and visible columns summing to 1100, NomArticulo is fixed at 200 pixels and the
        ' grid scrolls horizontally; at 800 it keeps filling the spare width.
        If (From Col As DataGridViewColumn In Grd_Seriales.Columns Where Col.Visible Select Col.Width).Sum > Grd_Seriales.Width Then
            Grd_Seriales.Columns("NomArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            Grd_Seriales.Columns("NomArticulo").Width = 200
        Else
            Grd_Seriales.Columns("NomArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        End If
    End Sub

    Private Sub Txt_Filtro_KeyUp(sender As Object, e As KeyEventArgs) Handles Txt_Filtro.KeyUp
        Buscar()
    End Sub

    ''' <summary>
    ''' Rebuilds the view from the first table in datos on every key release. An empty text box
    ''' gives an empty RowFilter, which shows all rows.
    ''' </summary>
    Private Sub Buscar()
        Try
            Dim PREFILTER As String = ""
            Dim dv As New DataView
            Dim searchtext As String = ""
            dv.Table = datos.Tables(0)
            If Not Txt_Filtro.Text = "" Then
                searchtext = Txt_Filtro.Text
                ' LIKE wildcard characters and quotes are passed to EscapeLikeValueWildcards
                ' before the text is put into the filter expression.
                If searchtext.Contains("*") Or searchtext.Contains("%") Or searchtext.Contains("[") Or searchtext.Contains("]") Or searchtext.Contains("'") Then
                    searchtext = EscapeLikeValueWildcards(searchtext)
                End If
                ' PREFILTER is always empty at this point, so the second branch is used. Typing 35
                ' gives " (Serial Like '%35%' or IMEI Like '%35%')", which matches 35 anywhere in
                ' either column.
                PREFILTER += If(Len(PREFILTER) > 0, $" and (Serial Like '%{searchtext}%' or IMEI Like '%{searchtext}%')", $" (Serial Like '%{searchtext}%' or IMEI Like '%{searchtext}%')")
            End If
            dv.RowFilter = PREFILTER
            Grd_Seriales.DataSource = dv
            Grd_Seriales.Update()
        Catch ex As Exception
            ' A filter expression the DataView cannot parse ends up here and is reported instead
            ' of crashing the form.
            MsgBox(ex.Message, MsgBoxStyle.Critical, msg_app_error)

        End Try
    End Sub

    Private Sub Btn_BuscarArticulo_Click(sender As Object, e As EventArgs) Handles Btn_BuscarArticulo.Click
        ' The search form is shown modally with its Caso set, and this method does not read
        ' anything back from it.
        Dim FormularioBusquedaArticulos As New Frm_Busqueda With {
            .StartPosition = FormStartPosition.CenterScreen,
            .Caso = "BUSCAR_ARTICULO_LISTADO_DISPONIBILIDAD_SERIALES",
            .Text = "Buscar Articulo"
        }
        FormularioBusquedaArticulos.Lbl_Buscar.Text = "Codigo/Descripción"
        FormularioBusquedaArticulos.Txt_Filtro.Focus()
        FormularioBusquedaArticulos.ShowDialog()
    End Sub

    ''' <summary>
    ''' Advertencia shows a red banner and Exito shows a green one, each hidden after 5000 ms by
    ''' Timer1. Any other Tipo value does nothing.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia 'Error
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 5000
                Timer1.Start()
            Case Globales.TipoMensaje.Exito 'Exito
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

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Stopping the timer on its first tick makes each banner a one-shot display.
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

End Class
