''' <summary>
''' Stock of combos: lists every combo with its stock and sets the stock of the one chosen.
''' </summary>
Public Class Frm_ExistenciaCombo
    ''' <summary>
    ''' Every combo as ConsultarCombos returns it. BuscarCombo reads the chosen one from here.
    ''' </summary>
    Dim DatosCombos As New DataSet

    ''' <summary>
    ''' CargarCombos must run before any lookup, because BuscarCombo reads only the rows it loads
    ''' into DatosCombos; LimpiarControles runs last so the form opens with the code box enabled and
    ''' both amounts at zero.
    ''' </summary>
    Private Sub Frm_ExistenciaCombo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FormatearGrid(Grd_Combos)
        CargarCombos()
        LimpiarControles()
    End Sub

    ''' <summary>
    ''' The shortcuts go through PerformClick, so they run the same handlers and checks as clicking
    ''' the buttons.
    ''' </summary>
    Private Sub Frm_ExistenciaCombo_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F2 'Guardar
                Btn_Guardar.PerformClick()
            Case Keys.F3 ' Buscar
                Btn_Buscar.PerformClick()
            Case Keys.F4 ' Cancelar
                Btn_Cancelar.PerformClick()
            Case Keys.Escape 'Salir
                Me.Close()
        End Select
    End Sub

    Private Sub CargarCombos()
        ' Each call replaces the whole dataset, so after a save the grid and later lookups see the
        ' reloaded stock.
        DatosCombos = Ws.ConsultarCombos()
        Grd_Combos.DataSource = DatosCombos.Tables(0)
        DarFormato()
    End Sub

    ''' <summary>
    ''' Every column is hidden first and only three are shown again, so any extra columns from
    ''' ConsultarCombos stay out of view; the three names must exist in the table.
    ''' </summary>
    Private Sub DarFormato()
        For i = 0 To Grd_Combos.Columns.Count - 1
            Grd_Combos.Columns(i).Visible = False
        Next
        Grd_Combos.Columns("CodCombo").Visible = True
        Grd_Combos.Columns("NombreCombo").Visible = True
        Grd_Combos.Columns("Existencia").Visible = True

        Grd_Combos.Columns("CodCombo").HeaderText = "Cod. Combo"
        Grd_Combos.Columns("NombreCombo").HeaderText = "Descripción"
        Grd_Combos.Columns("Existencia").HeaderText = "Existencia"

        ' N2 shows two decimals, so a stock of 12.5 displays as 12.50 with the culture's
        ' separators.
        Grd_Combos.Columns("Existencia").DefaultCellStyle.Format = "N2"
        Grd_Combos.Columns("Existencia").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Combos.Columns("NombreCombo").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
    End Sub

    Private Sub LimpiarControles()
        Txt_CodCombo.Text = ""
        Txt_NombreCombo.Text = ""
        Txt_ExistenciaActual.Text = FormatNumber(0, 2)
        Txt_Cantidad.Text = FormatNumber(0, 2)
        ' This undoes the lock BuscarCombo puts on the code box after a successful lookup.
        Txt_CodCombo.Enabled = True
    End Sub

    Private Sub Btn_Buscar_Click(sender As Object, e As EventArgs) Handles Btn_Buscar.Click
        Dim Frm As New Frm_Busqueda
        Frm.StartPosition = FormStartPosition.CenterScreen
        Frm.Caso = "BUSCAR_COMBO_EXISTENCIA"
        Frm.Text = "Buscar Combos"
        ' Show is modeless, so this handler returns at once and reads no result from the search
        ' form.
        Frm.Show()
        Frm.Txt_Filtro.Focus()
    End Sub

    ''' <summary>
    ''' Shows the chosen combo and its stock. An unknown code clears the form.
    ''' </summary>
    Friend Sub BuscarCombo(ByVal Codigo As String)
        ' Both sides are trimmed, so a stored "C01  " matches a typed "C01"; FirstOrDefault gives
        ' Nothing when no row matches.
        Dim Combo = DatosCombos.Tables(0).AsEnumerable().FirstOrDefault(Function(Row) Trim(Row.Item("CodCombo")) = Trim(Codigo))
        If Combo Is Nothing Then
            MensajeLocal(String.Format("Combo '{0}' no encontrado", Codigo), Globales.TipoMensaje.Advertencia)
            LimpiarControles()
            Exit Sub
        End If
        Txt_CodCombo.Text = Combo.Item("CodCombo")
        Txt_NombreCombo.Text = If(IsDBNull(Combo.Item("NombreCombo")), "", Combo.Item("NombreCombo"))
        Txt_ExistenciaActual.Text = FormatNumber(If(IsDBNull(Combo.Item("Existencia")), 0, Combo.Item("Existencia")), 2)
        ' The quantity starts at the current stock, so saving without editing sends the same value
        ' back.
        Txt_Cantidad.Text = Txt_ExistenciaActual.Text
        ' Locking the code keeps the shown combo and the code sent by Btn_Guardar the same until
        ' Cancel or a save clears the form.
        Txt_CodCombo.Enabled = False
        Txt_Cantidad.Focus()
        Txt_Cantidad.SelectAll()
    End Sub

    Private Sub Txt_CodCombo_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_CodCombo.KeyDown
        ' An empty box is ignored, and Handled stops the textbox from processing the Enter key
        ' further.
        If e.KeyCode = Keys.Enter AndAlso Txt_CodCombo.TextLength > 0 Then
            e.Handled = True
            BuscarCombo(Txt_CodCombo.Text)
        End If
    End Sub

    Private Sub Grd_Combos_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grd_Combos.CellDoubleClick
        ' RowIndex is -1 for a header double-click, which is ignored.
        If e.RowIndex >= 0 Then BuscarCombo(Grd_Combos.Rows(e.RowIndex).Cells("CodCombo").Value)
    End Sub

    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        LimpiarControles()
    End Sub

    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click
        If Trim(Txt_CodCombo.Text) = "" Then
            MensajeLocal("Debe seleccionar un combo", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If

        ' Zero is accepted; only values below zero are rejected before the service is called.
        If CDec(Txt_Cantidad.Text) < 0 Then
            MensajeLocal("La existencia no puede ser negativa", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If

        Dim Resultado As String = Ws.InsertOrUpdateExistenciaCombo(Txt_CodCombo.Text, CDec(Txt_Cantidad.Text), Usuario)
        ' "0" means success. Any other returned text is shown as the error.
        If Resultado = "0" Then
            MensajeLocal("Existencia del combo actualizada satisfactoriamente", Globales.TipoMensaje.Exito)
            ' The form is cleared and the list is reloaded, so the grid shows the stock just
            ' written.
            LimpiarControles()
            CargarCombos()
        Else
            MensajeLocal(Resultado, Globales.TipoMensaje.Advertencia)
        End If
    End Sub

    Private Sub Txt_Cantidad_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Cantidad.KeyDown
        SoloNum(sender, e)
    End Sub

    Private Sub Txt_Cantidad_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_Cantidad.KeyPress
        DecimalPointComa(sender, e)
    End Sub

    Private Sub Txt_Cantidad_Leave(sender As Object, e As EventArgs) Handles Txt_Cantidad.Leave
        ' An emptied box is refilled with 0.00 on leaving, so the CDec calls in Btn_Guardar_Click
        ' get a number.
        If Trim(sender.Text).Length = 0 Then
            sender.Text = FormatNumber(0, 2)
        End If
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Stopping here makes the banner a one-shot that hides after the interval set in
        ' MensajeLocal.
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        ' Only the two listed kinds show the banner, red for a warning and green for success; any
        ' other Tipo shows nothing, and the banner hides after 5000 ms, or 5 seconds.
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
End Class
