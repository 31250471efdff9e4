' Windows form for creating, editing and duplicating donation campaigns, each made of a header
' record and a list of donation amounts. All campaign data sits in DatosCampania, a dataset
' returned by the web service Ws with an HDR table (header in row 0) and a LINE table (amounts).
' The amounts grid is bound straight to the LINE table, so adding or deleting amounts changes the
' dataset in place. Saving copies the header controls into HDR and sends the whole dataset back to
' Ws in one call. Loading, cancelling, saving and duplicating each fetch a fresh campaign number
' from Ws. Feedback appears in a coloured banner that Timer1 hides after five seconds.
Imports System.Web.Services.Protocols
Imports ClosedXML.Excel
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.SuperGrid.Style

Public Class Frm_Donaciones
    ''' <summary>
    ''' Keyboard shortcuts trigger the buttons' own click handlers, so each key follows the same
    ''' path as the button: F2 save, F3 search, F4 duplicate, F5 cancel, and Escape closes the form.
    ''' </summary>
    Private Sub BindingNavigator1_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles BindingNavigator1.KeyDown
        Select Case e.KeyCode
            Case Keys.F2
                Btn_Guardar.PerformClick()

            Case Keys.F3
                Btn_Buscar.PerformClick()

            Case Keys.F4
                Btn_duplicar.PerformClick()

            Case Keys.F5
                Btn_Cancelar.PerformClick()

            Case Keys.Escape
                Me.Close()
                MyBase.Dispose()

        End Select
    End Sub

    ''' <summary>
    ''' Campaign number most recently fetched from Ws; Correlativos also shows it in Txt_Codigo.
    ''' </summary>
    Private Correlativo As String
    ''' <summary>
    ''' Shared state for the whole form; its tables are read and replaced by the search, save,
    ''' duplicate and grid handlers.
    ''' </summary>
    Public DatosCampania As New DataSet()

    ''' <summary>
    ''' LimpiarControles calls ConfigurarHoras again, so both date pickers end up at midnight of the
    ''' current day.
    ''' </summary>
    Private Sub Frm_Donaciones_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Correlativos()
        ConfigurarHoras()
        LimpiarControles()
    End Sub

    ''' <summary>
    ''' Each call asks the service for a new number, so the code shown can change every time the
    ''' form is cleared, saved or duplicated.
    ''' </summary>
    Private Sub Correlativos()
        Correlativo = Ws.GetNextCampaniaDonacionNumber
        Txt_Codigo.Text = Correlativo
    End Sub

    ''' <summary>
    ''' LimpiarControles does not touch Txt_Codigo, so Correlativos runs afterwards to put a new
    ''' number there.
    ''' </summary>
    Private Sub Btn_Cancelar_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Cancelar.Click
        LimpiarControles()
        Correlativos()
    End Sub

    ''' <summary>
    ''' Discards any loaded campaign and unsaved amounts by replacing DatosCampania with the
    ''' structure Ws returns for an empty code. Duplicating stays disabled until a search loads a
    ''' campaign.
    ''' </summary>
    Private Sub LimpiarControles()
        Chk_estatus.Checked = False
        Txt_Descripcion.Text = ""
        Txt_Mensaje.Text = ""
        Txt_ArtServicio.Text = ""
        Chk_IncluirEnFactura.Checked = False
        Btn_duplicar.Enabled = False
        Dt_FechaDesde.Value = Date.Now
        Dt_FechaHasta.Value = Date.Now
        Txt_MontoDonativo.Text = FormatNumber(0, 2)

        DatosCampania = Ws.GetCampaniaDonacionSelectByCodigo("")

        ' DarFormato addresses columns by name, so it must run after the LINE table is bound to
        ' the grid.
        FormatearGrid(Grd_MontosDonacion)
        Grd_MontosDonacion.DataSource = DatosCampania.Tables("LINE")
        DarFormato()

        ConfigurarHoras()
    End Sub

    ''' <summary>
    ''' Sets both pickers to today at 00:00:00, so at 15:42 both show that day at 0:00. Start then
    ''' equals end, which passes the date check in Btn_Guardar_Click.
    ''' </summary>
    Private Sub ConfigurarHoras()
        Dim FechaServer As New DateTime
        Dim FechaMinD, FechaMaxD As DateTime

        FechaServer = Nothing
        FechaServer = Date.Now

        FechaMinD = New DateTime(FechaServer.Year, FechaServer.Month, FechaServer.Day, 0, 0, 0)
        FechaMaxD = New DateTime(FechaServer.Year, FechaServer.Month, FechaServer.Day, 0, 0, 0)

        Dt_FechaDesde.Value = FechaMinD
        Dt_FechaHasta.Value = FechaMaxD
    End Sub

    ''' <summary>
    ''' Opens the search form without blocking, and Caso selects what it searches. Focus is set
    ''' after Show so the filter box is already visible.
    ''' </summary>
    Private Sub Btn_Buscar_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Buscar.Click
        Dim _Frmbuscar As New Frm_Busqueda
        _Frmbuscar.StartPosition = FormStartPosition.CenterScreen
        _Frmbuscar.Caso = "BUSCAR_CAMPAÑA_DONACIONES"
        _Frmbuscar.Text = "Buscar Campaña Donaciones"
        _Frmbuscar.Lbl_Buscar.Text = "Id. Campaña/Nombre"
        _Frmbuscar.Show()
        _Frmbuscar.Txt_Filtro.Focus()
    End Sub

    ''' <summary>
    ''' Replaces DatosCampania with the service result for Codigo and copies header row 0 into the
    ''' controls. A DBNull field becomes empty text or an unchecked box. If HDR has no rows, the
    ''' controls and the grid binding are left unchanged.
    ''' </summary>
    Public Sub BuscarCampaniaDonaciones(Codigo As String)
        DatosCampania = Ws.GetCampaniaDonacionSelectByCodigo(Codigo)

        If DatosCampania.Tables("HDR").Rows.Count > 0 Then
            If IsDBNull(DatosCampania.Tables("HDR").Rows(0).Item("Codigo")) Then
                Txt_Codigo.Text = ""
            Else
                Txt_Codigo.Text = DatosCampania.Tables("HDR").Rows(0).Item("Codigo")
            End If

            If IsDBNull(DatosCampania.Tables("HDR").Rows(0).Item("Descripcion")) Then
                Txt_Descripcion.Text = ""
            Else
                Txt_Descripcion.Text = DatosCampania.Tables("HDR").Rows(0).Item("Descripcion")
            End If

            If IsDBNull(DatosCampania.Tables("HDR").Rows(0).Item("Mensaje")) Then
                Txt_Mensaje.Text = ""
            Else
                Txt_Mensaje.Text = DatosCampania.Tables("HDR").Rows(0).Item("Mensaje")
            End If

            If IsDBNull(DatosCampania.Tables("HDR").Rows(0).Item("Bloqueado")) Then
                Chk_estatus.Checked = False
            Else
                Chk_estatus.Checked = DatosCampania.Tables("HDR").Rows(0).Item("Bloqueado")
            End If

            If IsDBNull(DatosCampania.Tables("HDR").Rows(0).Item("CodArtServicio")) Then
                Txt_ArtServicio.Text = ""
            Else
                Txt_ArtServicio.Text = DatosCampania.Tables("HDR").Rows(0).Item("CodArtServicio")
            End If

            If IsDBNull(DatosCampania.Tables("HDR").Rows(0).Item("IncluirEnFactura")) Then
                Chk_IncluirEnFactura.Checked = False
            Else
                Chk_IncluirEnFactura.Checked = DatosCampania.Tables("HDR").Rows(0).Item("IncluirEnFactura")
            End If

            ' A null date clears only the picker's text; its Value keeps what it held before.
            If IsDBNull(DatosCampania.Tables("HDR").Rows(0).Item("FechaInicio")) Then
                Dt_FechaDesde.Text = ""
            Else
                Dt_FechaDesde.Value = DatosCampania.Tables("HDR").Rows(0).Item("FechaInicio")
            End If

            If IsDBNull(DatosCampania.Tables("HDR").Rows(0).Item("FechaFin")) Then
                Dt_FechaHasta.Text = ""
            Else
                Dt_FechaHasta.Value = DatosCampania.Tables("HDR").Rows(0).Item("FechaFin")
            End If

            Grd_MontosDonacion.DataSource = DatosCampania.Tables("LINE")
            DarFormato()

            ' Duplicating is possible only once a campaign has been loaded here.
            Btn_duplicar.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Same search form with a different Caso, shown modally, so this form waits until the search
    ''' window closes.
    ''' </summary>
    Private Sub Btn_BuscarArticulo_Click(sender As System.Object, e As System.EventArgs) Handles Btn_BuscarArticulo.Click
        Dim _Frmbuscar As New Frm_Busqueda
        _Frmbuscar.StartPosition = FormStartPosition.CenterScreen
        _Frmbuscar.Caso = "BUSCAR_ARTICULO_CAMPAÑA_DONACIONES"
        _Frmbuscar.Text = "Buscar Art. Servicio"
        _Frmbuscar.Lbl_Buscar.Text = "Cod.Articulo/Descripción"
        _Frmbuscar.Txt_Filtro.Focus()
        _Frmbuscar.ShowDialog()
    End Sub

    ''' <summary>
    ''' Validation runs in order: name, message, service, then date range. The first failure shows a
    ''' warning, focuses the offending control and stops. Otherwise the header row is updated or
    ''' created and sent to Ws.
    ''' </summary>
    Private Sub Btn_Guardar_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Guardar.Click
        Try
            If String.IsNullOrWhiteSpace(Txt_Descripcion.Text) Then
                MensajeLocal("Debe ingresar un nombre", Globales.TipoMensaje.Advertencia)
                Txt_Descripcion.Focus()
                Exit Sub
            End If

            If String.IsNullOrWhiteSpace(Txt_Mensaje.Text) Then
                MensajeLocal("Debe ingresar un mensaje", Globales.TipoMensaje.Advertencia)
                Txt_Mensaje.Focus()
                Exit Sub
            End If

            If String.IsNullOrWhiteSpace(Txt_ArtServicio.Text) Then
                MensajeLocal("Debe seleccionar un servicio", Globales.TipoMensaje.Advertencia)
                Txt_ArtServicio.Focus()
                Exit Sub
            End If

            If Dt_FechaDesde.Value > Dt_FechaHasta.Value Then
                MensajeLocal("La fecha de inicio no puede ser mayor a la fecha fin", Globales.TipoMensaje.Advertencia)
                Dt_FechaDesde.Focus()
                Exit Sub
            End If

            ' With no tables there is no structure to fill, so the save stops.
            If DatosCampania.Tables.Count > 0 Then
                If DatosCampania.Tables("HDR").Rows.Count > 0 Then
                    DatosCampania.Tables("HDR").Rows(0).Item("Codigo") = Txt_Codigo.Text
                    DatosCampania.Tables("HDR").Rows(0).Item("Descripcion") = Txt_Descripcion.Text
                    DatosCampania.Tables("HDR").Rows(0).Item("Mensaje") = Txt_Mensaje.Text
                    DatosCampania.Tables("HDR").Rows(0).Item("Bloqueado") = Chk_estatus.Checked
                    ' Dates are stored as the pickers' displayed Text, not as their DateTime
                    ' Value.
                    DatosCampania.Tables("HDR").Rows(0).Item("FechaInicio") = Dt_FechaDesde.Text
                    DatosCampania.Tables("HDR").Rows(0).Item("FechaFin") = Dt_FechaHasta.Text
                    DatosCampania.Tables("HDR").Rows(0).Item("IncluirEnFactura") = Chk_IncluirEnFactura.Checked
                    DatosCampania.Tables("HDR").Rows(0).Item("CodArtServicio") = Txt_ArtServicio.Text
                    ' An existing creation date is kept, so editing a campaign keeps its original
                    ' FechaCreacion while FechaModificacion is always set to today.
                    If IsDBNull(DatosCampania.Tables("HDR").Rows(0).Item("FechaCreacion")) Then DatosCampania.Tables("HDR").Rows(0).Item("FechaCreacion") = Date.Today
                    DatosCampania.Tables("HDR").Rows(0).Item("FechaModificacion") = Date.Today
                    DatosCampania.Tables("HDR").Rows(0).Item("Usuario") = Usuario
                Else
                    ' No header row exists when the structure came from LimpiarControles, so a new
                    ' one is built and added.
                    Dim row As DataRow = DatosCampania.Tables("HDR").NewRow()
                    row("Codigo") = Txt_Codigo.Text
                    row("Descripcion") = Txt_Descripcion.Text
                    row("Mensaje") = Txt_Mensaje.Text
                    row("Bloqueado") = Chk_estatus.Checked
                    row("FechaInicio") = Dt_FechaDesde.Text
                    row("FechaFin") = Dt_FechaHasta.Text
                    row("IncluirEnFactura") = Chk_IncluirEnFactura.Checked
                    row("CodArtServicio") = Txt_ArtServicio.Text
                    row("FechaCreacion") = Date.Today
                    row("FechaModificacion") = Date.Today
                    row("Usuario") = Usuario
                    DatosCampania.Tables("HDR").Rows.Add(row)
                End If
            Else
                MensajeLocal("Error: No se ha cargado Estructura", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            ' The LINE rows bound to the grid travel in the same dataset. A return of "0" means
            ' success; any other value leaves the form as it is so the user can retry.
            Dim strRetorno As String = Ws.CreateUpdateCampaniaDonacion(DatosCampania)

            If strRetorno = "0" Then
                ' After a successful save the action is audited, the form is cleared and a new
                ' number is fetched for the next campaign.
                CreateAuditoria(Usuario, Text, "Guardo/Actualizó Campaña de Donaciones: " & Txt_Codigo.Text, Date.Now, "Agregar/Actualizar", Usuario)
                MensajeLocal(msg_success, Globales.TipoMensaje.Exito)
                LimpiarControles()
                Correlativos()
            Else
                MensajeLocal(msg_app_save_error, Globales.TipoMensaje.Advertencia)
            End If
        Catch ex As Exception
            ' Any exception, such as a missing column or a failed conversion, ends in the same
            ' generic save-error message.
            MensajeLocal(msg_app_save_error, Globales.TipoMensaje.Advertencia)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the loaded campaign's amounts, service, dates and flags, but gives it a new number and
    ''' empty name and message. The header row stays in HDR, so the next save goes through the
    ''' update branch and overwrites its Codigo with the new number.
    ''' </summary>
    Private Sub Btn_duplicar_Click(sender As System.Object, e As System.EventArgs) Handles Btn_duplicar.Click
        Dim mbox As DialogResult = MessageBox.Show("¿Desea duplicar la campaña seleccionada?", msg_soft, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
        If mbox = System.Windows.Forms.DialogResult.Yes Then
            Correlativos()
            Try
                Txt_Descripcion.Text = ""
                Txt_Mensaje.Text = ""

                If DatosCampania.Tables.Count > 0 Then
                    If DatosCampania.Tables("HDR").Rows.Count > 0 Then DatosCampania.Tables("HDR").Rows(0).Item("FechaCreacion") = Date.Today
                    If DatosCampania.Tables("LINE").Rows.Count > 0 Then
                        For i As Integer = 0 To DatosCampania.Tables("LINE").Rows.Count - 1
                            ' Relies on the first LINE column holding the campaign code;
                            ' AgregarDatosGrid writes that same column by its name Codigo.
                            DatosCampania.Tables("LINE").Rows(i).Item(0) = Txt_Codigo.Text
                        Next
                    End If
                End If
                DatosCampania.GetChanges()
                ' Disabled so the same data cannot be duplicated again before another search.
                Btn_duplicar.Enabled = False
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Hides every column, then shows only NroLinea and Monto. Sorting is turned off because
    ''' Btn_EliminaGrd_Click maps NroLinea minus one to a row index, which holds only while rows
    ''' stay in their stored order.
    ''' </summary>
    Private Sub DarFormato()
        For i As Integer = 0 To Grd_MontosDonacion.ColumnCount - 1
            Grd_MontosDonacion.Columns.Item(i).Visible = False
            Grd_MontosDonacion.Columns.Item(i).SortMode = DataGridViewColumnSortMode.NotSortable
        Next


        Grd_MontosDonacion.Columns.Item("NroLinea").Visible = True
        Grd_MontosDonacion.Columns.Item("Monto").Visible = True

        Grd_MontosDonacion.Columns.Item("NroLinea").HeaderText = "Nro.Linea"
        Grd_MontosDonacion.Columns.Item("Monto").HeaderText = "Monto Donativo"

        ' Monto is shown as currency with two decimals, using the VenezuelaFormat provider.
        Grd_MontosDonacion.Columns.Item("Monto").DefaultCellStyle.FormatProvider = VenezuelaFormat
        Grd_MontosDonacion.Columns.Item("Monto").DefaultCellStyle.Format = "C2"
        Grd_MontosDonacion.Columns.Item("Monto").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        Grd_MontosDonacion.Columns("NroLinea").Width = 80
        Grd_MontosDonacion.Columns.Item("Monto").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
    End Sub


    Private Sub Btn_AgregarGrd_Click(sender As System.Object, e As System.EventArgs) Handles Btn_AgregarGrd.Click

        If String.IsNullOrWhiteSpace(Txt_MontoDonativo.Text) = True Then
            MensajeLocal("Debe ingresar un monto", Globales.TipoMensaje.Advertencia)
            Txt_MontoDonativo.Focus()
            Txt_MontoDonativo.SelectAll()
            Exit Sub
        End If

        If Txt_MontoDonativo.Text.Trim().Length = 0 Then
            MensajeLocal("Debe ingresar un monto", Globales.TipoMensaje.Advertencia)
            Txt_MontoDonativo.Focus()
            Txt_MontoDonativo.SelectAll()
            Exit Sub
        End If

        ' Rejects zero and negative amounts. The reset value of 0 fails this check, while 0,5
        ' passes.
        If CDbl(CDec(Txt_MontoDonativo.Text)) < 0.000001 Then
            MensajeLocal("Debe monto ingresado debe ser mayor o igual a 0,000001", Globales.TipoMensaje.Advertencia)
            Txt_MontoDonativo.Focus()
            Txt_MontoDonativo.SelectAll()
            Exit Sub
        End If

        AgregarDatosGrid(CDec(Txt_MontoDonativo.Text))
    End Sub

    ''' <summary>
    ''' Appends to whatever table the grid is bound to, which is DatosCampania's LINE table.
    ''' NroLinea is the row count plus one, so with 3 rows the new line gets 4.
    ''' </summary>
    Public Sub AgregarDatosGrid(Monto As Decimal)
        Dim TablaLineas As New DataTable
        'Agregamos datos al Grid 
        TablaLineas = Grd_MontosDonacion.DataSource

        Dim rowLin As DataRow = TablaLineas.NewRow()
        rowLin("Codigo") = Txt_Codigo.Text
        rowLin("NroLinea") = TablaLineas.Rows.Count + 1
        rowLin("Monto") = Monto
        TablaLineas.Rows.Add(rowLin)
        ' AcceptChanges leaves every line in the Unchanged state, so the dataset sent on save
        ' carries no Added flags for these rows.
        TablaLineas.AcceptChanges()

        DarFormato()
        ' Resets the input to zero with two decimals and selects it, ready for the next amount.
        Txt_MontoDonativo.Text = FormatNumber(0, 2)
        Txt_MontoDonativo.Focus()
        Txt_MontoDonativo.SelectAll()

    End Sub

    Private Sub Btn_EliminaGrd_Click(sender As System.Object, e As System.EventArgs) Handles Btn_EliminaGrd.Click
        Dim _TablaLineas As New DataTable

        _TablaLineas = Grd_MontosDonacion.DataSource
        If _TablaLineas.Rows.Count > 0 Then
            Try
                If Grd_MontosDonacion.Rows.Count = 0 Then
                    Exit Sub
                End If

                Dim _NumLineaEliminar As Integer = Grd_MontosDonacion.CurrentRow.Cells("NroLinea").Value - 1

                _TablaLineas.Rows.RemoveAt(_NumLineaEliminar)
                _TablaLineas.AcceptChanges()

                Dim contador As Integer = 0

                For Each i As DataRow In _TablaLineas.Rows
                    contador = contador + 1
                    i("NroLinea") = contador
                Next

                _TablaLineas.AcceptChanges()
                Grd_MontosDonacion.Refresh()

            Catch ex As Exception

            End Try
        Else
            MensajeLocal("No exiten datos para eliminar.", Globales.TipoMensaje.Advertencia)
        End If

        DarFormato()
    End Sub

    Private Sub Txt_MontoDonativo_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Txt_MontoDonativo.KeyDown
        ' SoloNum filters each key first. Enter is marked handled and adds the amount, just like
        ' the add button.
        SoloNum(sender, e)
        If (e.KeyCode = Keys.Enter) Then
            e.Handled = True
            Btn_AgregarGrd.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Tipo is compared with Globales.TipoMensaje values: a warning shows a red banner, a success
    ''' shows a green one, and any other value shows nothing. Either banner stays for five seconds
    ''' through Timer1.
    ''' </summary>
    Friend Sub MensajeLocal(Mensaje As String, Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Drawing.Color.Red
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Drawing.Color.White
                Timer1.Enabled = True
                Timer1.Interval = 5000
                Timer1.Start()
            Case Globales.TipoMensaje.Exito
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Drawing.Color.Green
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Drawing.Color.White
                Timer1.Enabled = True
                Timer1.Interval = 5000
                Timer1.Start()
        End Select
    End Sub

    ''' <summary>
    ''' Hides the banner and stops the timer, so each message triggers only one tick.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Me.Timer1.Stop()
    End Sub
End Class
