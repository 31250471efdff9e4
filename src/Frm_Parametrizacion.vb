''' <summary>
''' Loads the point-of-sale settings from one web-service call, shows them in this form's controls,
''' and sends them back in a single update. On load, CargarDatos copies row 0 of the Principal table
''' and the flagged warehouse into the controls, builds a grid of the remaining Boolean columns, and
''' relocks every protected group. Each Habilitar button unlocks one group only after Autorizar
''' returns True. Guardar writes every control back into the same DataSet through EscribirColumna,
''' marks a single principal warehouse, and returns the service's verdict. A successful save reloads
''' both the session settings and this screen; MensajeLocal and Timer1 show a short-lived status
''' banner.
''' </summary>
Public Class Frm_Parametrizacion
    ''' <summary>
    ''' The whole result of GetParametrizacionSelectAll. The screen edits row 0 of "Principal" and
    ''' the principal flag of "Almacen", and sends the whole DataSet back, so the columns it has no
    ''' control for keep their values.
    ''' </summary>
    Dim DatosParametrizacion As New DataSet
    ''' <summary>
    ''' One row per Boolean column of Principal: Columna holds its name, Activo its value.
    ''' </summary>
    Dim DatosCaracteristicas As New DataTable

    ''' <summary>
    ''' Filled by Frm_Busqueda (BUSCARIMPUESTOSAP) with the percentage of the chosen tax.
    ''' </summary>
    Public PorcImpuestoPagoE As Decimal = 0

    ' Boolean columns with a control of their own, left out of the grid of characteristics.
    Private ReadOnly ColumnasConControl As String() = {"AutVentasSuperiores"}

    ''' <summary>
    ''' Combos are filled before CargarDatos sets their Text, so the loaded values can match an
    ''' existing entry.
    ''' </summary>
    Private Sub Frm_Parametrizacion_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FormatearGrid(Grd_Caracteristicas)
        LlenarCombos()
        CargarDatos()
    End Sub

    Private Sub LlenarCombos()
        ' "Nunca" turns the lock off; the others are minutes (Principal.CargaResumenes.vb multiplies by 60).
        Cbo_TiempoBloqueo.Items.AddRange(New Object() {"Nunca", "5", "10", "15", "30", "60"})
        Cbo_TipoConexion.Items.AddRange(New Object() {"Local", "Remota"})
    End Sub

#Region "Cargar"
    Private Sub CargarDatos()
        ' The DataSet is replaced as a whole, so any edits held in the previous one are discarded.
        ' Cancel relies on this.
        DatosParametrizacion = Ws.GetParametrizacionSelectAll()

        ' Both boxes are cleared before the loop, so they stay empty when no warehouse is flagged.
        ' If several rows are flagged, the last one wins.
        txt_IdAlmacen.Text = ""
        txt_DescripcionAlm.Text = ""
        If DatosParametrizacion.Tables.Contains("Almacen") Then
            For Each Dr As DataRow In DatosParametrizacion.Tables("Almacen").Rows
                If Not IsDBNull(Dr("AlmacenPrincipal")) AndAlso CBool(Dr("AlmacenPrincipal")) Then
                    txt_IdAlmacen.Text = CStr(Dr("CodigoAlmacen"))
                    txt_DescripcionAlm.Text = If(IsDBNull(Dr("NombreAlmacen")), "", CStr(Dr("NombreAlmacen")))
                End If
            Next
        End If

        ' LeerColumna reads Rows(0), so from here on Principal must hold at least one row.
        Txt_CodClienteContado.Text = LeerColumna("CodClienteContado")
        Lbl_NomClienteContado.Text = LeerColumna("NombreClienteContado")
        Txt_listaprecioSAP.Text = LeerColumna("CodListaPrecio")
        Lbl_NombreListaPrecio.Text = LeerColumna("ListaPrecio")
        Txt_ListaPrecioMayor.Text = LeerColumna("CodListaPrecioMayor")
        ' Only the codes are reloaded here; the name labels for these codes start blank.
        Lbl_NombreListaPrecioMayor.Text = ""
        Txt_CodMoneda.Text = LeerColumna("CodMoneda")
        Lbl_NomMoneda.Text = ""
        Txt_ImpuestoBenefecio.Text = LeerColumna("ImpuestoBeneficio")
        Lbl_NombreImpuestoBeneficio.Text = ""
        ' An absent or null percentage becomes 0. Otherwise CDec parses the text with the current
        ' culture.
        PorcImpuestoPagoE = If(LeerColumna("PorcImpuestoPagoE") = "", 0, CDec(LeerColumna("PorcImpuestoPagoE")))
        Txt_GrpArtAjus.Text = LeerColumna("GrupoArtFiltroAjuste")

        ' A null lock time means 5 minutes, as in ConfiguracionPOS.
        Cbo_TiempoBloqueo.Text = If(LeerColumna("LockedTimeBO") = "", "5", LeerColumna("LockedTimeBO"))

        ' The three text settings hold "SI" or "NO", the fourth is a Boolean.
        Chk_AutFacturarNegativo.Checked = LeerColumna("AutFacturarNegativo").ToUpper = "SI"
        ' This column is Boolean, and CStr(True) gives "True", which equals Boolean.TrueString.
        Chk_AutVentasSuperiores.Checked = LeerColumna("AutVentasSuperiores") = Boolean.TrueString
        Chk_AutBusquedaArticulos.Checked = LeerColumna("AutBusquedaArticulos").ToUpper = "SI"
        Chk_AutConsultaPrecios.Checked = LeerColumna("AutConsultaPrecios").ToUpper = "SI"

        ' An empty connection type falls back to "Local".
        Cbo_TipoConexion.Text = If(LeerColumna("TipoConexion") = "", "Local", LeerColumna("TipoConexion"))
        Txt_UrlERP.Text = LeerColumna("UrlERP")
        Txt_IntervaloFechaSinc.Text = LeerColumna("IntervaloFechaSinc")

        ' A new table is built on each load, so rebinding the grid drops rows from the previous
        ' load.
        DatosCaracteristicas = New DataTable("Caracteristicas")
        DatosCaracteristicas.Columns.Add("Columna", GetType(String))
        DatosCaracteristicas.Columns.Add("Activo", GetType(Boolean))
        For Each Col As DataColumn In DatosParametrizacion.Tables("Principal").Columns
            ' Only Boolean columns whose names are not in ColumnasConControl go into the grid. The
            ' Contains match is exact and case-sensitive.
            If Col.DataType Is GetType(Boolean) AndAlso Not ColumnasConControl.Contains(Col.ColumnName) Then
                Dim Valor As Object = DatosParametrizacion.Tables("Principal").Rows(0)(Col)
                ' A null flag is shown as unticked. Saving then writes False back for it.
                DatosCaracteristicas.Rows.Add(Col.ColumnName, If(IsDBNull(Valor), False, Valor))
            End If
        Next
        ' The grid generates its columns from the table, and the lines below look them up by that
        ' name.
        Grd_Caracteristicas.DataSource = DatosCaracteristicas
        Grd_Caracteristicas.Columns("Columna").HeaderText = "Característica"
        Grd_Caracteristicas.Columns("Columna").ReadOnly = True
        Grd_Caracteristicas.Columns("Columna").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

        ' Every protected group starts locked again after a load.
        Cbo_TiempoBloqueo.Enabled = False
        ' Controls is not recursive, so only check boxes placed directly in GroupBox3 are locked.
        For Each Chk As CheckBox In GroupBox3.Controls.OfType(Of CheckBox)()
            Chk.Enabled = False
        Next
        Cbo_TipoConexion.Enabled = False
        Txt_UrlERP.Enabled = False
        Txt_IntervaloFechaSinc.Enabled = False
        Grd_Caracteristicas.ReadOnly = True
    End Sub

    ''' <summary>
    ''' The text of a column of Principal row 0; empty for a null or a column the row lacks.
    ''' </summary>
    Private Function LeerColumna(ByVal Columna As String) As String
        Dim Tabla As DataTable = DatosParametrizacion.Tables("Principal")
        ' OrElse stops before Rows(0)(Columna) when the column is missing, so the lookup never
        ' fails on a column the row lacks.
        If Not Tabla.Columns.Contains(Columna) OrElse IsDBNull(Tabla.Rows(0)(Columna)) Then
            Return ""
        End If
        Return CStr(Tabla.Rows(0)(Columna))
    End Function
#End Region

#Region "Guardar"
    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click
        If Guardar() = True Then
            ' The running session takes the new values at once; the next login reads them anyway.
            ConfigPOS.RecargarParametrizacion()
            ' Reloading after the save relocks all protected groups and shows the values as the
            ' service now holds them.
            CargarDatos()
        End If
    End Sub

    ''' <summary>
    ''' Returns True only when the service answers "0".
    ''' </summary>
    Private Function Guardar() As Boolean
        Try
            ' A check box still in edit mode is committed first, so DatosCaracteristicas holds the
            ' value on screen.
            Grd_Caracteristicas.EndEdit()
            EscribirColumna("CodClienteContado", Txt_CodClienteContado.Text)
            EscribirColumna("NombreClienteContado", Lbl_NomClienteContado.Text)
            EscribirColumna("CodListaPrecio", Txt_listaprecioSAP.Text)
            EscribirColumna("ListaPrecio", Lbl_NombreListaPrecio.Text)
            EscribirColumna("CodListaPrecioMayor", Txt_ListaPrecioMayor.Text)
            EscribirColumna("CodMoneda", Txt_CodMoneda.Text)
            EscribirColumna("ImpuestoBeneficio", Txt_ImpuestoBenefecio.Text)
            ' The percentage comes from the public field set by the tax search, not from a text
            ' box.
            EscribirColumna("PorcImpuestoPagoE", PorcImpuestoPagoE)
            EscribirColumna("GrupoArtFiltroAjuste", Txt_GrpArtAjus.Text)
            EscribirColumna("LockedTimeBO", Cbo_TiempoBloqueo.Text)
            EscribirColumna("AutFacturarNegativo", If(Chk_AutFacturarNegativo.Checked, "SI", "NO"))
            ' Passing a Boolean keeps this column Boolean, matching how CargarDatos reads it.
            EscribirColumna("AutVentasSuperiores", Chk_AutVentasSuperiores.Checked)
            EscribirColumna("AutBusquedaArticulos", If(Chk_AutBusquedaArticulos.Checked, "SI", "NO"))
            EscribirColumna("AutConsultaPrecios", If(Chk_AutConsultaPrecios.Checked, "SI", "NO"))
            EscribirColumna("TipoConexion", Cbo_TipoConexion.Text)
            EscribirColumna("UrlERP", Txt_UrlERP.Text)
            ' Val returns 0 for text that does not start with a number; for example, "12abc" gives
            ' 12.
            EscribirColumna("IntervaloFechaSinc", Val(Txt_IntervaloFechaSinc.Text))
            For Each Dr As DataRow In DatosCaracteristicas.Rows
                ' Each grid row maps back onto the Principal column it was built from, by its
                ' name.
                EscribirColumna(Dr("Columna"), Dr("Activo"))
            Next

            ' Only one warehouse is the principal one; a code not yet in the list is added.
            If DatosParametrizacion.Tables.Contains("Almacen") AndAlso txt_IdAlmacen.Text <> "" Then
                Dim Almacenes As DataTable = DatosParametrizacion.Tables("Almacen")
                Dim Encontrado As Boolean = False
                For Each Dr As DataRow In Almacenes.Rows
                    ' Each row gets True only on an exact code match. For example, with codes 01
                    ' and 02 and the box holding 02, row 01 becomes False and row 02 becomes True.
                    Dr("AlmacenPrincipal") = (CStr(Dr("CodigoAlmacen")) = txt_IdAlmacen.Text)
                    If CStr(Dr("CodigoAlmacen")) = txt_IdAlmacen.Text Then Encontrado = True
                Next
                ' If the typed code matched no row, every existing row is now False and the new
                ' row becomes the only principal one.
                If Not Encontrado Then
                    Dim Nuevo As DataRow = Almacenes.NewRow()
                    Nuevo("CodigoAlmacen") = txt_IdAlmacen.Text
                    Nuevo("NombreAlmacen") = txt_DescripcionAlm.Text
                    Nuevo("AlmacenPrincipal") = True
                    Almacenes.Rows.Add(Nuevo)
                End If
            End If

            Dim rs As String = ""
            ' The whole DataSet is sent, including columns and tables this screen never shows.
            rs = Ws.CreateUpdateParametrizaciones(Usuario, DatosParametrizacion)

            ' A reply other than "0" and any exception both end in the same message. The edited
            ' DataSet is kept, so the user can save again.
            If rs = "0" Then
                MensajeLocal("Datos guardados correctamente", Globales.TipoMensaje.Exito)
                Return True
            Else
                MensajeLocal("Error Guardando datos", Globales.TipoMensaje.Advertencia)
                Return False
            End If
        Catch ex As Exception
            MensajeLocal("Error Guardando datos", Globales.TipoMensaje.Advertencia)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Sets a column of Principal row 0, adding the column when the row lacks it.
    ''' </summary>
    Private Sub EscribirColumna(ByVal Columna As String, ByVal Valor As Object)
        Dim Tabla As DataTable = DatosParametrizacion.Tables("Principal")
        If Not Tabla.Columns.Contains(Columna) Then
            ' A missing column is created with the runtime type of the value: String for the
            ' boxes, Double from Val, Boolean from the check boxes.
            Tabla.Columns.Add(Columna, Valor.GetType)
        End If
        Tabla.Rows(0)(Columna) = Valor
    End Sub
#End Region

    ''' <summary>
    ''' Drops the unsaved changes and reads the settings again.
    ''' </summary>
    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        CargarDatos()
    End Sub

#Region "Autorizaciones"
    ''' <summary>
    ''' Asks for a supervisor's password; Frm_Autorizacion decides by Caso whether it suffices.
    ''' </summary>
    Private Function Autorizar(ByVal Caso As String) As Boolean
        ' The flag is reset first so that a True from an earlier authorization cannot carry over.
        ' The result is whatever Autorizado holds once the modal dialog closes.
        Autorizado = False
        Frm_Autorizacion.StartPosition = FormStartPosition.CenterScreen
        Frm_Autorizacion.Caso = Caso
        ' ShowDialog blocks until the dialog closes, so the flag is read only after the user has
        ' finished.
        Frm_Autorizacion.ShowDialog()
        Return Autorizado
    End Function

    Private Sub Btn_HabilitarBloqueo_Click(sender As Object, e As EventArgs) Handles Btn_HabilitarBloqueo.Click
        If Autorizar("TimeLocked") Then
            Cbo_TiempoBloqueo.Enabled = True
        End If
    End Sub

    Private Sub Btn_HabilitarAutorizaciones_Click(sender As Object, e As EventArgs) Handles Btn_HabilitarAutorizaciones.Click
        If Autorizar("AutorizaUsuarios") Then
            For Each Chk As CheckBox In GroupBox3.Controls.OfType(Of CheckBox)()
                Chk.Enabled = True
            Next
        End If
    End Sub

    Private Sub Btn_HabilitarERP_Click(sender As Object, e As EventArgs) Handles Btn_HabilitarERP.Click
        If Autorizar("HabilitarConfiguracionERP") Then
            Cbo_TipoConexion.Enabled = True
            Txt_UrlERP.Enabled = True
            Txt_IntervaloFechaSinc.Enabled = True
        End If
    End Sub

    Private Sub Btn_HabilitarCaracteristicas_Click(sender As Object, e As EventArgs) Handles Btn_HabilitarCaracteristicas.Click
        If Autorizar("HabilitarCaracteristicasParametrizacion") Then
            ' Unlocking the grid also affects its columns, so Columna is made read-only again and
            ' only Activo becomes editable.
            Grd_Caracteristicas.ReadOnly = False
            Grd_Caracteristicas.Columns("Columna").ReadOnly = True
        End If
    End Sub
#End Region

    ''' <summary>
    ''' A ticked box reaches DatosCaracteristicas at once instead of when the cell is left.
    ''' </summary>
    Private Sub Grd_Caracteristicas_CurrentCellDirtyStateChanged(sender As Object, e As EventArgs) Handles Grd_Caracteristicas.CurrentCellDirtyStateChanged
        ' Committing on the dirty event pushes each tick to the table at once, before Guardar
        ' calls EndEdit.
        If Grd_Caracteristicas.IsCurrentCellDirty Then
            Grd_Caracteristicas.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

#Region "Busquedas"
    ''' <summary>
    ''' Frm_Busqueda writes the chosen row back into this form's boxes by the case it is given.
    ''' </summary>
    Private Sub AbrirBusqueda(ByVal Caso As String, ByVal Titulo As String, ByVal Etiqueta As String)
        ' A new window opens on every click, and Show does not block. This method returns before
        ' anything is chosen, and the result reaches the boxes later.
        Dim Frm_Bus As New Frm_Busqueda()
        Frm_Bus.StartPosition = FormStartPosition.CenterScreen
        Frm_Bus.Caso = Caso
        Frm_Bus.Text = Titulo
        Frm_Bus.Lbl_Buscar.Text = Etiqueta
        Frm_Bus.Show()
        ' The filter box is focused after Show, once the window exists on screen.
        Frm_Bus.Txt_Filtro.Focus()
    End Sub

    Private Sub Btn_BuscarAlmacen_Click(sender As Object, e As EventArgs) Handles Btn_BuscarAlmacen.Click
        AbrirBusqueda("BUSCARALMACENSAP", "Buscar almacen", "Id. almacen/Nombre")
    End Sub

    Private Sub Btn_BuscarCliente_Click(sender As Object, e As EventArgs) Handles Btn_BuscarCliente.Click
        AbrirBusqueda("BUSCARCLIENTESAP", "Buscar cliente", "Código/Nombre")
    End Sub

    Private Sub Btn_BuscarListaPrecio_Click(sender As Object, e As EventArgs) Handles Btn_BuscarListaPrecio.Click
        AbrirBusqueda("BUSCARLISTAPRECIOSAP", "Buscar lista de precios", "Código/Nombre")
    End Sub

    Private Sub Btn_BuscarListaPrecioMayor_Click(sender As Object, e As EventArgs) Handles Btn_BuscarListaPrecioMayor.Click
        AbrirBusqueda("BUSCARLISTAPRECIOSAPMAYOR", "Buscar lista de precios al mayor", "Código/Nombre")
    End Sub

    Private Sub Btn_BuscarMoneda_Click(sender As Object, e As EventArgs) Handles Btn_BuscarMoneda.Click
        AbrirBusqueda("BUSCARCMONEDASSAP", "Buscar moneda", "Código/Descripción")
    End Sub

    Private Sub Btn_BuscarImpuesto_Click(sender As Object, e As EventArgs) Handles Btn_BuscarImpuesto.Click
        AbrirBusqueda("BUSCARIMPUESTOSAP", "Buscar impuesto", "Código/Nombre")
    End Sub

    Private Sub Btn_BuscarGrupoArticulo_Click(sender As Object, e As EventArgs) Handles Btn_BuscarGrupoArticulo.Click
        AbrirBusqueda("BUSQUEDADEGRUPOARTICULO_PPL", "Buscar grupo de artículos", "Código/Nombre")
    End Sub
#End Region

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' The timer is stopped when it hides the banner, so each message hides only once.
        Me.Mensaje.Visible = False
        Me.Timer1.Stop()
    End Sub

    ''' <summary>
    ''' Type 1 shows red for 10 seconds and type 2 shows green for 5 seconds.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                ' Each new message resets the timer, so the latest message gets its full display
                ' time.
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

    Private Sub Frm_Parametrizacion_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub
End Class
