''' <summary>
''' A maintenance screen for withholding rules (types IVA, ISLR and municipal) that keeps a working
''' copy of the rules in the DataSet from Ws.GetConfiguracionRetencionesAll and shows its first
''' table in Grd_Datos. The entry controls validate a new rule and append it to that in-memory
''' table. Grid cells are changed either inline (only Nombre) or through modal Frm_SelectorComboBox
''' and Frm_Monto dialogs, which receive the row's index in the table. Deleting first asks
''' Ws.GetVericacionAsignasionCodRetencion whether the code is in use. Nothing reaches
''' Ws.CrearUpdateRetenciones until Guardar sends the whole DataSet, and LimpiarControles reloads it
''' from Ws and discards every unsaved change.
''' </summary>
Public Class Frm_MaestroRetenciones
    ''' <summary>
    ''' Working copy shared by every handler: the grid is bound to Tables(0), and Agregar, Eliminar
    ''' and the edit dialogs all act on that same table. LimpiarControles replaces the whole object,
    ''' so any reference to an earlier instance goes stale after a reload.
    ''' </summary>
    Public DatosRetenciones As New DataSet
    Private loaded As Boolean = False
    ''' <summary>
    ''' Holds the grid's current text editor so that its Enter key can be handled. It is reassigned
    ''' each time the grid shows an editing control.
    ''' </summary>
    Private WithEvents cellTextBox As DataGridViewTextBoxEditingControl
    ''' <summary>
    ''' LlenarCombos must run before LimpiarControles, because resetting SelectedIndex to -1 there
    ''' only has an effect once the combos have a DataSource.
    ''' </summary>
    Private Sub Frm_Retenciones_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        loaded = True
        LlenarCombos()
        LimpiarControles()
    End Sub
    ''' <summary>
    ''' Any exception while loading the taxpayer types is swallowed. The combos are then left
    ''' unbound and all later SelectedValue checks see Nothing.
    ''' </summary>
    Private Sub LlenarCombos()

        Try
            Dim Ds_TC As New DataSet
            Ds_TC = Ws.GetTipoContribuyentesAll
            ' A blank row at position 0 gives the user a "no taxpayer type" choice. Agregar treats
            ' its empty Codigo as missing when the type is ISLR.
            Dim DR_TC As DataRow = Ds_TC.Tables(0).NewRow
            DR_TC("Codigo") = ""
            DR_TC("Nombre") = ""
            Ds_TC.Tables(0).Rows.InsertAt(DR_TC, 0)
            Cbo_TipoContribuyente.DataSource = Ds_TC.Tables(0)
            Cbo_TipoContribuyente.DisplayMember = Trim(Ds_TC.Tables(0).Columns("Nombre").ColumnName)
            Cbo_TipoContribuyente.ValueMember = Trim(Ds_TC.Tables(0).Columns("Codigo").ColumnName)
            ' With index -1 nothing is shown and SelectedValue is Nothing, which is the "not
            ' chosen" state that Agregar tests for.
            Cbo_TipoContribuyente.SelectedIndex = -1
            ' Value is what gets stored in the Tipo column and what the handlers compare against
            ' ("ISLR", "RRMM"). Display is only the label, so the municipal type appears as
            ' MUNICIPAL but is stored as RRMM.
            Dim TipoRetencion As New DataTable
            TipoRetencion.TableName = "TipoRetencion"
            TipoRetencion.Columns.Add("Value", GetType(String))
            TipoRetencion.Columns.Add("Display", GetType(String))
            TipoRetencion.Rows.Add("IVA", "IVA")
            TipoRetencion.Rows.Add("ISLR", "ISLR")
            TipoRetencion.Rows.Add("RRMM", "MUNICIPAL")
            Cbo_TipoRetencion.DataSource = TipoRetencion
            Cbo_TipoRetencion.DisplayMember = Trim(TipoRetencion.Columns("Display").ColumnName)
            Cbo_TipoRetencion.ValueMember = Trim(TipoRetencion.Columns("Value").ColumnName)
            Cbo_TipoRetencion.SelectedIndex = -1

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Used at load, on Cancelar and after a successful save. It clears the inputs and also reloads
    ''' the rules from Ws, so any added, removed or edited rows not yet saved are lost.
    ''' </summary>
    Private Sub LimpiarControles()
        ' Controls holds only the form's direct children, so a TextBox placed inside a container
        ' is not cleared here. The four numeric boxes are reset explicitly below in any case.
        Dim textBoxes = From control In Controls.OfType(Of TextBox)()
        For Each txt In textBoxes
            txt.Text = ""
        Next
        FormatearGrid(Grd_Datos)
        DatosRetenciones = Ws.GetConfiguracionRetencionesAll
        ' The grid's columns come from this binding. DarFormato has to run after it because it
        ' looks columns up by name.
        Grd_Datos.DataSource = DatosRetenciones.Tables(0)
        DarFormato()
        Cbo_TipoRetencion.SelectedIndex = -1
        Cbo_TipoContribuyente.SelectedIndex = -1
        ' Defaults are a rate of 0,00, a minimum base of 0,00, a subtrahend of 0,00 and a
        ' taxable-base share of 100,00. The last three stay disabled until a type that uses them
        ' is chosen.
        Txt_PorcRetencion.Text = FormatNumber(0, 2)
        Txt_BaseMinima.Text = FormatNumber(0, 2)
        Txt_Sustraendo.Text = FormatNumber(0, 2)
        Txt_PorcBaseImponible.Text = FormatNumber(100, 2)
        Txt_BaseMinima.Enabled = False
        Txt_Sustraendo.Enabled = False
        Txt_PorcBaseImponible.Enabled = False
    End Sub
    ''' <summary>
    ''' Hides and locks every column, then shows eight of them. TipoContribuyente (the code) stays
    ''' hidden while DescTipoContribuyente (its name) is shown, so the grid never has to look up a
    ''' name.
    ''' </summary>
    Private Sub DarFormato()

        For I = 0 To Grd_Datos.ColumnCount - 1

            Grd_Datos.Columns(I).Visible = False
            Grd_Datos.Columns(I).ReadOnly = True
        Next
        ' Nombre is the only column that can be edited inline. Because EditMode is
        ' EditProgrammatically, that edit starts only through the BeginEdit calls in the
        ' double-click and Enter handlers.
        Grd_Datos.Columns("Nombre").ReadOnly = False
        Grd_Datos.EditMode = DataGridViewEditMode.EditProgrammatically
        Grd_Datos.Columns("CodRetencion").Visible = True
        Grd_Datos.Columns("Nombre").Visible = True
        Grd_Datos.Columns("Tipo").Visible = True
        Grd_Datos.Columns("DescTipoContribuyente").Visible = True
        Grd_Datos.Columns("Porcentaje").Visible = True
        Grd_Datos.Columns("BaseMinima").Visible = True
        Grd_Datos.Columns("Sustraendo").Visible = True
        Grd_Datos.Columns("PorcBaseImponible").Visible = True
        Grd_Datos.Columns("CodRetencion").HeaderText = "Código"
        Grd_Datos.Columns("Nombre").HeaderText = "Descripción"
        Grd_Datos.Columns("Tipo").HeaderText = "Tipo"
        Grd_Datos.Columns("DescTipoContribuyente").HeaderText = "Tipo Contribuyente"
        Grd_Datos.Columns("Porcentaje").HeaderText = "% Ret."
        Grd_Datos.Columns("BaseMinima").HeaderText = "Base Minima"
        Grd_Datos.Columns("Sustraendo").HeaderText = "Sustraendo"
        Grd_Datos.Columns("PorcBaseImponible").HeaderText = "% Base Imponible"
        ' BaseMinima and Sustraendo are formatted as currency (C2) with VenezuelaFormat as
        ' provider. Porcentaje and PorcBaseImponible use N2 with the grid's default culture.
        Grd_Datos.Columns("BaseMinima").DefaultCellStyle.FormatProvider = VenezuelaFormat
        Grd_Datos.Columns("Sustraendo").DefaultCellStyle.FormatProvider = VenezuelaFormat
        Grd_Datos.Columns("Porcentaje").DefaultCellStyle.Format = "N2"
        Grd_Datos.Columns("BaseMinima").DefaultCellStyle.Format = "C2"
        Grd_Datos.Columns("Sustraendo").DefaultCellStyle.Format = "C2"
        Grd_Datos.Columns("PorcBaseImponible").DefaultCellStyle.Format = "N2"
        Grd_Datos.Columns("Porcentaje").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Datos.Columns("BaseMinima").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Datos.Columns("Sustraendo").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Datos.Columns("PorcBaseImponible").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Datos.Columns("CodRetencion").Width = 70
        Grd_Datos.Columns("Porcentaje").Width = 60
        Grd_Datos.Columns("Tipo").Width = 60
        Grd_Datos.Columns("Nombre").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

    End Sub

    ''' <summary>
    ''' SoloNum filters the key first. On Enter an empty box becomes 0,00 and the rate is
    ''' range-checked. Example with a comma-decimal culture: "12,5" gives 12.5, which is in range,
    ''' so focus moves on; "0" gives 0 &lt; 0.000001, so a warning is shown and the text is
    ''' reselected. If Txt_BaseMinima is disabled (IVA or no type), Focus has no effect.
    ''' </summary>
    Private Sub Txt_PorcRetencion_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_PorcRetencion.KeyDown
        SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            If Len(Trim(sender.text)) = 0 Then
                sender.Text = FormatNumber(0, 2)
            End If
            If CDec(sender.Text) < 0.000001D Then
                MensajeLocal("La porcentaje a aplicar no puede ser menor a 0,000001%", Globales.TipoMensaje.Advertencia)
                sender.Focus()
                sender.SelectAll()
            ElseIf CDec(sender.Text) >= 100 Then
                MensajeLocal("La porcentaje a aplicar no puede ser mayor a el 99,99%", Globales.TipoMensaje.Advertencia)
                sender.Focus()
                sender.SelectAll()
            Else
                Me.Txt_BaseMinima.Focus()
                Me.Txt_BaseMinima.SelectAll()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Enter fills an empty box with 0,00 and then moves on to the subtrahend. No range is enforced
    ''' for this amount.
    ''' </summary>
    Private Sub Txt_BaseMinima_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_BaseMinima.KeyDown
        SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            If Len(Trim(sender.text)) = 0 Then
                sender.Text = FormatNumber(0, 2)
            End If
            Me.Txt_Sustraendo.Focus()
            Me.Txt_Sustraendo.SelectAll()
        End If
    End Sub
    ''' <summary>
    ''' Same as the minimum base, but Enter moves on to the taxable-base share, the last field in
    ''' the chain.
    ''' </summary>
    Private Sub Txt_Sustraendo_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Sustraendo.KeyDown
        SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            If Len(Trim(sender.text)) = 0 Then
                sender.Text = FormatNumber(0, 2)
            End If
            Me.Txt_PorcBaseImponible.Focus()
            Me.Txt_PorcBaseImponible.SelectAll()
        End If
    End Sub
    ''' <summary>
    ''' An empty box defaults to 100,00 here, not 0,00. The accepted range is 0.000001 to 100
    ''' inclusive. As the last field, a valid value keeps the focus where it is.
    ''' </summary>
    Private Sub Txt_PorcBaseImponible_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_PorcBaseImponible.KeyDown
        SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            If Len(Trim(sender.text)) = 0 Then
                sender.Text = FormatNumber(100, 2)
            End If
            If CDec(sender.Text) < 0.000001D Then
                MensajeLocal("La porcentaje a aplicar no puede ser menor a 0,000001%", Globales.TipoMensaje.Advertencia)
                sender.Focus()
                sender.SelectAll()
            ElseIf CDec(sender.Text) > 100 Then
                MensajeLocal("La porcentaje a aplicar no puede ser mayor a el 100%", Globales.TipoMensaje.Advertencia)
                sender.Focus()
                sender.SelectAll()
            End If
        End If
    End Sub
    ''' <summary>
    ''' A single KeyPress handler shared by the four numeric boxes, which delegates
    ''' decimal-separator handling to DecimalPointComa.
    ''' </summary>
    Private Sub Txt_decimales_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_PorcBaseImponible.KeyPress, Txt_PorcRetencion.KeyPress, Txt_BaseMinima.KeyPress, Txt_Sustraendo.KeyPress
        DecimalPointComa(sender, e)
    End Sub
    ''' <summary>
    ''' Shared by all four numeric boxes. Leaving a box empty writes 0,00, including the
    ''' taxable-base share, which Agregar then rejects because it is below 0.000001.
    ''' </summary>
    Private Sub Txt_PorcRetencion_Leave(sender As Object, e As EventArgs) Handles Txt_PorcRetencion.Leave, Txt_BaseMinima.Leave, Txt_PorcBaseImponible.Leave, Txt_Sustraendo.Leave
        If Len(Trim(sender.text)) = 0 Then
            sender.Text = FormatNumber(0, 2)
        End If
    End Sub

    ''' <summary>
    ''' Only the Advertencia and Exito values show anything: red or green banner, white text. Any
    ''' other Tipo is ignored. Each call starts Timer1, whose first tick hides the banner after 5000
    ''' ms.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia ' MENSAJE DE ERROR
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 5000
                Timer1.Start()
            Case Globales.TipoMensaje.Exito ' MENSAJE DE OK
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
    ''' Stopping on the first tick makes the timer one-shot, so the banner is hidden exactly once
    ''' for each message.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    ''' <summary>
    ''' This event also fires while binding and when the index is reset to -1, so the guard skips
    ''' those states. ISLR enables the taxpayer type and the three amounts. RRMM clears and disables
    ''' the taxpayer type but keeps the amounts editable. Any other value (IVA) resets the amounts
    ''' to 0,00, 0,00 and 100,00 and locks them.
    ''' </summary>
    Private Sub Cbo_TipoRetencion_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cbo_TipoRetencion.SelectedIndexChanged
        If Cbo_TipoRetencion.SelectedIndex > -1 AndAlso Not IsNothing(Cbo_TipoRetencion.SelectedValue) Then
            Try
                If Cbo_TipoRetencion.SelectedValue = "ISLR" Then
                    Cbo_TipoContribuyente.Enabled = True
                    Txt_BaseMinima.Enabled = True
                    Txt_Sustraendo.Enabled = True
                    Txt_PorcBaseImponible.Enabled = True
                ElseIf Cbo_TipoRetencion.SelectedValue = "RRMM" Then
                    Cbo_TipoContribuyente.SelectedIndex = -1
                    Cbo_TipoContribuyente.Enabled = False
                    Txt_BaseMinima.Enabled = True
                    Txt_Sustraendo.Enabled = True
                    Txt_PorcBaseImponible.Enabled = True

                Else
                    Cbo_TipoContribuyente.SelectedIndex = -1
                    Cbo_TipoContribuyente.Enabled = False
                    Txt_BaseMinima.Text = FormatNumber(0, 2)
                    Txt_Sustraendo.Text = FormatNumber(0, 2)
                    Txt_PorcBaseImponible.Text = FormatNumber(100, 2)
                    Txt_BaseMinima.Enabled = False
                    Txt_Sustraendo.Enabled = False
                    Txt_PorcBaseImponible.Enabled = False
                End If
            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Validates in the order code, duplicate, description, type, taxpayer type, rate, base percentage. The first
    ''' failure shows a message and stops. The row goes only into the in-memory table. Nothing is
    ''' persisted until Guardar.
    ''' </summary>
    Private Sub Btn_Agregar_Click(sender As Object, e As EventArgs) Handles Btn_Agregar.Click
        Try
            If Trim(Me.Txt_Codigo.Text).Length = 0 Then
                MensajeLocal("Debe ingresar un código", Globales.TipoMensaje.Advertencia)
                Txt_Codigo.Focus()
                Txt_Codigo.SelectAll()
                Exit Sub
            Else
                ' The code is quoted for the DataTable filter by doubling apostrophes. For
                ' example, A'1 becomes CodRetencion = 'A''1'. Only rows currently in the in-memory
                ' table are checked.
                If DatosRetenciones.Tables(0).Select(String.Format("CodRetencion = '{0}'", Trim(Me.Txt_Codigo.Text).Replace("'", "''"))).Count > 0 Then
                    MensajeLocal("El código ya ha sido agregado", Globales.TipoMensaje.Advertencia)
                    ' Unlike the other failures, a duplicate clears every input through
                    ' LimpiarAgregar instead of keeping the entry and focusing the field.
                    LimpiarAgregar()
                    Exit Sub
                End If
            End If
            If Trim(Me.Txt_Descripcion.Text).Length = 0 Then
                MensajeLocal("Debe ingresar una descripcion", Globales.TipoMensaje.Advertencia)
                Txt_Descripcion.Focus()
                Txt_Descripcion.SelectAll()
                Exit Sub
            End If
            If IsNothing(Me.Cbo_TipoRetencion.SelectedValue) Then
                MensajeLocal("Debe seleccionar un tipo", Globales.TipoMensaje.Advertencia)
                Cbo_TipoRetencion.Focus()
                Cbo_TipoRetencion.DroppedDown = True
                Exit Sub
            End If
            If Me.Cbo_TipoRetencion.SelectedValue = "ISLR" Then
                ' The blank placeholder row counts as missing, because its value trims to an empty
                ' string.
                If IsNothing(Me.Cbo_TipoContribuyente.SelectedValue) OrElse Trim(Convert.ToString(Me.Cbo_TipoContribuyente.SelectedValue)).Length = 0 Then

                    MensajeLocal("Debe seleccionar un tipo de contribuyente", Globales.TipoMensaje.Advertencia)
                    Cbo_TipoContribuyente.Focus()
                    Cbo_TipoContribuyente.DroppedDown = True
                    Exit Sub
                End If
            End If
            ' Here only 0 < rate < 100 is required, which is looser than the Enter check's
            ' 0.000001 minimum. For example, 0,0000001 passes here but is refused on Enter.
            If CDec(Txt_PorcRetencion.Text) <= 0 Then
                MensajeLocal("Debe ingresar un tasa de retencion", Globales.TipoMensaje.Advertencia)
                Txt_PorcRetencion.Focus()
                Txt_PorcRetencion.SelectAll()
                Exit Sub
            ElseIf CDec(Txt_PorcRetencion.Text) >= 100 Then
                MensajeLocal("La tasa ingresada no puede ser mayor o igual a 100%", Globales.TipoMensaje.Advertencia)
                Txt_PorcRetencion.Focus()
                Txt_PorcRetencion.SelectAll()
                Exit Sub
            End If

            If CDec(Txt_PorcBaseImponible.Text) < 0.000001D OrElse CDec(Txt_PorcBaseImponible.Text) > 100 Then
                MensajeLocal("La porcentaje de base imponible debe estar entre 0,000001% y 100%", Globales.TipoMensaje.Advertencia)
                Txt_PorcBaseImponible.Focus()
                Txt_PorcBaseImponible.SelectAll()
                Exit Sub
            End If

            Dim row As DataRow = DatosRetenciones.Tables(0).NewRow()
            row("CodRetencion") = Trim(Txt_Codigo.Text)
            row("Nombre") = Trim(Txt_Descripcion.Text)
            row("Tipo") = Cbo_TipoRetencion.SelectedValue
            ' For IVA and RRMM the taxpayer combo is at -1, so both taxpayer columns get an empty
            ' string. For ISLR the code and its display name are stored side by side.
            row("TipoContribuyente") = If(IsNothing(Cbo_TipoContribuyente.SelectedValue), "", Cbo_TipoContribuyente.SelectedValue)
            row("DescTipoContribuyente") = If(IsNothing(Cbo_TipoContribuyente.SelectedValue), "", Cbo_TipoContribuyente.Text)
            row("Porcentaje") = CDec(Txt_PorcRetencion.Text)
            row("BaseMinima") = CDec(Txt_BaseMinima.Text)
            row("Sustraendo") = CDec(Txt_Sustraendo.Text)
            row("PorcBaseImponible") = CDec(Txt_PorcBaseImponible.Text)
            ' The new row stays in the Added state in memory. Only Btn_Guardar sends it on.
            DatosRetenciones.Tables(0).Rows.Add(row)
            LimpiarAgregar()

        Catch ex As Exception
            MensajeLocal("Error al agregar", Globales.TipoMensaje.Advertencia)
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Resets the entry controls exactly as LimpiarControles does, but without reloading from Ws,
    ''' so rows added earlier but not yet saved stay in the table.
    ''' </summary>
    Private Sub LimpiarAgregar()
        Dim textBoxes = From control In Controls.OfType(Of TextBox)()
        For Each txt In textBoxes
            txt.Text = ""
        Next
        Cbo_TipoRetencion.SelectedIndex = -1
        Cbo_TipoContribuyente.SelectedIndex = -1
        Txt_PorcRetencion.Text = FormatNumber(0, 2)
        Txt_BaseMinima.Text = FormatNumber(0, 2)
        Txt_Sustraendo.Text = FormatNumber(0, 2)
        Txt_PorcBaseImponible.Text = FormatNumber(100, 2)
        Txt_BaseMinima.Enabled = False
        Txt_Sustraendo.Enabled = False
        Txt_PorcBaseImponible.Enabled = False
    End Sub

    ''' <summary>
    ''' Acts on the grid's current row, not on a multi-row selection. With an empty grid there is
    ''' nothing to delete.
    ''' </summary>
    Private Sub Btn_Eliminar_Click(sender As Object, e As EventArgs) Handles Btn_Eliminar.Click
        Try
            If Grd_Datos.Rows.Count = 0 Then
                Exit Sub
            End If
            Dim CodRetencion = Me.Grd_Datos.CurrentRow.Cells("CodRetencion").Value
            ' A True answer means the code is in use, and the row is kept.
            If Ws.GetVericacionAsignasionCodRetencion(CStr(CodRetencion)) = True Then
                MensajeLocal("No es posible eliminar el registro, el codigo de retencion se encuentra asignado", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If
            ' The row is found by code rather than by grid index, so the right DataRow is removed
            ' even if the grid is sorted. If no match is found, First throws, and the empty Catch
            ' swallows it.
            Dim Row As DataRow = DatosRetenciones.Tables(0).Select(String.Format("CodRetencion = '{0}'", Convert.ToString(CodRetencion).Replace("'", "''"))).First
            ' Rows.Remove takes the row out of the table entirely instead of marking it Deleted.
            ' The DataSet later sent by Guardar simply no longer contains it.
            DatosRetenciones.Tables(0).Rows.Remove(Row)
            ' AcceptChanges applies to the whole DataSet, so rows that are still Added or Modified
            ' from earlier actions are also marked Unchanged at this point.
            DatosRetenciones.AcceptChanges()

        Catch
        End Try

    End Sub

    ''' <summary>
    ''' The whole DataSet, with all current rows, is sent in one call. A return of "0" is handled as
    ''' success, which leads to an audit entry, the success banner, a reload, and closing and
    ''' disposing the form. Any other return keeps the form open with its pending changes intact.
    ''' </summary>
    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click
        Try
            If Ws.CrearUpdateRetenciones(DatosRetenciones) = "0" Then

                '<AUDITORIA>
                CreateAuditoria(Usuario, Me.Text, "Guardó/Actualizó codigos de Retencion:", Date.Now, "Agregar/Actualizar", Usuario)
                '</AUDITORIA>

                MensajeLocal(msg_success, Globales.TipoMensaje.Exito)
                LimpiarControles()
                Me.Close()
                Me.Dispose()
            Else
                MensajeLocal(msg_app_save_error, Globales.TipoMensaje.Advertencia)
            End If
        Catch ex As Exception
            MensajeLocal("Error al guardar registros", Globales.TipoMensaje.Advertencia)
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Throws away all unsaved changes by reloading the rules from Ws and resetting the inputs.
    ''' </summary>
    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        LimpiarControles()
    End Sub
    ''' <summary>
    ''' TryCast gives Nothing for editors that are not text boxes, which also detaches the KeyDown
    ''' handler from the previous editor.
    ''' </summary>
    Private Sub grd_Datos_EditingControlShowing(ByVal sender As Object, ByVal e As DataGridViewEditingControlShowingEventArgs) Handles Grd_Datos.EditingControlShowing
        Try
            cellTextBox = TryCast(e.Control, DataGridViewTextBoxEditingControl)
        Catch ex As Exception
            MessageBox.Show("Comportamiento inesperado, consulte a soporte tecnico")
        End Try
    End Sub
    ''' <summary>
    ''' Having any DataError handler stops the grid from showing its default error dialog. The body
    ''' only reads the cell value.
    ''' </summary>
    Private Sub grd_Datos_DataError(ByVal sender As Object, ByVal e As DataGridViewDataErrorEventArgs) Handles Grd_Datos.DataError
        Try
            Dim val As Object = Grd_Datos(e.ColumnIndex, e.RowIndex).Value
        Catch f As FormatException

        End Try
    End Sub
    ''' <summary>
    ''' Enter in the inline Nombre editor commits the edit to the bound DataRow with EndEdit. The
    ''' grid is then rebound to the same table.
    ''' </summary>
    Private Sub cellTextBox_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles cellTextBox.KeyDown
        Dim val As Object
        Try
            If e.KeyCode = Keys.Enter Then
                e.Handled = True
                Grd_Datos.EndEdit()
                val = DatosRetenciones.GetChanges
                Grd_Datos.DataSource = DatosRetenciones.Tables(0)
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Restores programmatic edit mode after each edit, so the next inline edit again needs a
    ''' double-click or Enter on Nombre.
    ''' </summary>
    Private Sub grd_Datos_CellEndEdit(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles Grd_Datos.CellEndEdit
        Me.Grd_Datos.EditMode = DataGridViewEditMode.EditProgrammatically
    End Sub
    ''' <summary>
    ''' Inline editing starts only when the Nombre cell is selected. ModificarCeldaSeleccionada
    ''' always runs afterwards and opens a dialog for the other editable columns; on Nombre it finds
    ''' none of its columns selected and does nothing.
    ''' </summary>
    Private Sub Grd_Datos_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grd_Datos.CellDoubleClick
        Try
            If e.RowIndex >= 0 Then
                If Grd_Datos.CurrentCell.RowIndex >= 0 Then
                    If Grd_Datos.Item("Nombre", e.RowIndex).Selected Then
                        Grd_Datos.BeginEdit(True)
                    End If
                End If
            End If
        Catch ex As Exception

        End Try
        ModificarCeldaSeleccionada()
    End Sub

    ''' <summary>
    ''' Enter on Nombre starts inline editing, and Handled stops the grid from moving to the next
    ''' row. For every column, Enter then goes on to the dialog dispatch below.
    ''' </summary>
    Private Sub Grd_Datos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd_Datos.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                Try

                    Dim FILA As Integer = Grd_Datos.CurrentCell.RowIndex
                    Dim COLUMNA As Integer = Grd_Datos.CurrentCell.ColumnIndex

                    If FILA >= 0 Then
                        If UCase(Grd_Datos.Columns(COLUMNA).Name) = UCase("Nombre") Then

                            Me.Grd_Datos.BeginEdit(True)
                            e.SuppressKeyPress = False
                            e.Handled = True
                        End If
                    End If


                Catch ex As Exception

                End Try
                ModificarCeldaSeleccionada()
        End Select
    End Sub


    ''' <summary>
    ''' Dispatches on which cell of the current row is selected. Each dialog gets a Caso string and
    ''' Fila, the index of the matching DataRow in DatosRetenciones.Tables(0) found by code, so it
    ''' still refers to the correct row when the grid order differs from the table order.
    ''' </summary>
    Private Sub ModificarCeldaSeleccionada()
        If Me.Grd_Datos.RowCount <> 0 Then
            Dim FILA As Integer = Grd_Datos.CurrentCell.RowIndex
            Dim fila_datagrid As DataGridViewRow = Grd_Datos.Rows.Item(FILA)
            If fila_datagrid.Cells("DescTipoContribuyente").Selected Then
                ' Only ISLR rows have a taxpayer type. A DBNull or any other Tipo returns without
                ' opening anything.
                If IsDBNull(fila_datagrid.Cells("Tipo").Value) OrElse Not (fila_datagrid.Cells("Tipo").Value = "ISLR") Then
                    Return
                End If

                Dim Fila_Temp = DatosRetenciones.Tables(0).Select(String.Format("CodRetencion='{0}'", Convert.ToString(fila_datagrid.Cells("CodRetencion").Value).Replace("'", "''"))).First
                Dim VentanaLocal As New Frm_SelectorComboBox
                VentanaLocal.Caso = "TIPO_CONTRIBUYENTE_RETENCION"
                VentanaLocal.StartPosition = FormStartPosition.CenterScreen
                VentanaLocal.TopMost = True
                VentanaLocal.Text = "Seleccione Tipo de Contribuyente"
                VentanaLocal.Lbl_nombre.Text = "Tipo de Contribuyente"
                VentanaLocal.Lbl_Codigo.Text = fila_datagrid.Cells("CodRetencion").Value
                VentanaLocal.Lbl_Descripcion.Text = fila_datagrid.Cells("Nombre").Value
                ' The row's current taxpayer code is passed in as the initial selection.
                VentanaLocal.ValorSelecionado = fila_datagrid.Cells("TipoContribuyente").Value
                VentanaLocal.Fila = DatosRetenciones.Tables(0).Rows.IndexOf(Fila_Temp)
                VentanaLocal.BringToFront()
                VentanaLocal.ShowDialog()
                VentanaLocal.Dispose()

            ElseIf fila_datagrid.Cells("Porcentaje").Selected Then
                ' The rate can be edited for every Tipo, so this branch has no type check.
                Dim Fila_Temp = DatosRetenciones.Tables(0).Select(String.Format("CodRetencion='{0}'", Convert.ToString(fila_datagrid.Cells("CodRetencion").Value).Replace("'", "''"))).First

                Dim VentanaLocal As New Frm_Monto
                VentanaLocal.Caso = "PORC_RETENCION"
                VentanaLocal.StartPosition = FormStartPosition.CenterScreen
                VentanaLocal.TopMost = True
                VentanaLocal.Text = "Ingrese Tasa de Reten."
                VentanaLocal.txt_filtro.MaxLength = 15
                VentanaLocal.Lbl_nombre.Text = "Tasa de Retencion"
                VentanaLocal.Lbl_Codigo.Text = fila_datagrid.Cells("CodRetencion").Value
                VentanaLocal.Lbl_Descripcion.Text = fila_datagrid.Cells("Nombre").Value
                VentanaLocal.PermiteDecimal = True
                ' The current value is passed in with two decimals. For example, 12.5 is shown as
                ' 12,50 under a comma-decimal culture.
                VentanaLocal.txt_filtro.Text = FormatNumber(CDec(fila_datagrid.Cells("Porcentaje").Value), 2)
                VentanaLocal.Fila = DatosRetenciones.Tables(0).Rows.IndexOf(Fila_Temp)
                VentanaLocal.BringToFront()
                VentanaLocal.txt_filtro.SelectAll()
                VentanaLocal.txt_filtro.Focus()
                VentanaLocal.ShowDialog()
                VentanaLocal.Dispose()

            ElseIf fila_datagrid.Cells("BaseMinima").Selected Then
                ' This passes only for ISLR or RRMM. Worked example for "IVA": the inner Or is
                ' False, Not of it is True, the OrElse is True, and the outer Not is False, so IVA
                ' rows skip the dialog. DBNull short-circuits the same way.
                If Not (IsDBNull(fila_datagrid.Cells("Tipo").Value) OrElse Not (fila_datagrid.Cells("Tipo").Value = "ISLR" Or fila_datagrid.Cells("Tipo").Value = "RRMM")) Then
                    Dim Fila_Temp = DatosRetenciones.Tables(0).Select(String.Format("CodRetencion='{0}'", Convert.ToString(fila_datagrid.Cells("CodRetencion").Value).Replace("'", "''"))).First
                    Dim VentanaLocal As New Frm_Monto
                    VentanaLocal.Caso = "BASE_MINIMA_RETENCION"
                    VentanaLocal.StartPosition = FormStartPosition.CenterScreen
                    VentanaLocal.TopMost = True
                    VentanaLocal.Text = "Ingrese Base Minima"
                    VentanaLocal.txt_filtro.MaxLength = 15
                    VentanaLocal.Lbl_nombre.Text = "Base Minima"
                    VentanaLocal.Lbl_Codigo.Text = fila_datagrid.Cells("CodRetencion").Value
                    VentanaLocal.Lbl_Descripcion.Text = fila_datagrid.Cells("Nombre").Value
                    VentanaLocal.PermiteDecimal = True
                    VentanaLocal.txt_filtro.Text = FormatNumber(CDec(fila_datagrid.Cells("BaseMinima").Value), 2)
                    VentanaLocal.Fila = DatosRetenciones.Tables(0).Rows.IndexOf(Fila_Temp)
                    VentanaLocal.BringToFront()
                    VentanaLocal.txt_filtro.SelectAll()
                    VentanaLocal.txt_filtro.Focus()
                    VentanaLocal.ShowDialog()
                    VentanaLocal.Dispose()
                End If


            ElseIf fila_datagrid.Cells("Sustraendo").Selected Then

                ' Same type rule as the minimum base: only ISLR and RRMM rows can change their
                ' subtrahend.
                If Not (IsDBNull(fila_datagrid.Cells("Tipo").Value) OrElse Not (fila_datagrid.Cells("Tipo").Value = "ISLR" Or fila_datagrid.Cells("Tipo").Value = "RRMM")) Then
                    Dim Fila_Temp = DatosRetenciones.Tables(0).Select(String.Format("CodRetencion='{0}'", Convert.ToString(fila_datagrid.Cells("CodRetencion").Value).Replace("'", "''"))).First
                    Dim VentanaLocal As New Frm_Monto
                    VentanaLocal.Caso = "SUSTRAENDO_RETENCION"
                    VentanaLocal.StartPosition = FormStartPosition.CenterScreen
                    VentanaLocal.TopMost = True
                    VentanaLocal.Text = "Ingrese Sustraendo"
                    VentanaLocal.txt_filtro.MaxLength = 15
                    VentanaLocal.Lbl_nombre.Text = "Sustraendo"
                    VentanaLocal.Lbl_Codigo.Text = fila_datagrid.Cells("CodRetencion").Value
                    VentanaLocal.Lbl_Descripcion.Text = fila_datagrid.Cells("Nombre").Value
                    VentanaLocal.PermiteDecimal = True
                    VentanaLocal.txt_filtro.Text = FormatNumber(CDec(fila_datagrid.Cells("Sustraendo").Value), 2)
                    VentanaLocal.Fila = DatosRetenciones.Tables(0).Rows.IndexOf(Fila_Temp)
                    VentanaLocal.BringToFront()
                    VentanaLocal.txt_filtro.SelectAll()
                    VentanaLocal.txt_filtro.Focus()
                    VentanaLocal.ShowDialog()
                    VentanaLocal.Dispose()
                End If
            ElseIf fila_datagrid.Cells("PorcBaseImponible").Selected Then
                ' Same type rule again. The taxable-base share stays fixed at its stored value for
                ' IVA rows.
                If Not (IsDBNull(fila_datagrid.Cells("Tipo").Value) OrElse Not (fila_datagrid.Cells("Tipo").Value = "ISLR" Or fila_datagrid.Cells("Tipo").Value = "RRMM")) Then
                    Dim Fila_Temp = DatosRetenciones.Tables(0).Select(String.Format("CodRetencion='{0}'", Convert.ToString(fila_datagrid.Cells("CodRetencion").Value).Replace("'", "''"))).First
                    Dim VentanaLocal As New Frm_Monto
                    VentanaLocal.Caso = "PORC_BASE_IMPONIBLE_RETENCION"
                    VentanaLocal.StartPosition = FormStartPosition.CenterScreen
                    VentanaLocal.TopMost = True
                    VentanaLocal.Text = "Ingrese Porc. Base Imp."
                    VentanaLocal.txt_filtro.MaxLength = 15
                    VentanaLocal.Lbl_nombre.Text = "Porc. Base Imp."
                    VentanaLocal.Lbl_Codigo.Text = fila_datagrid.Cells("CodRetencion").Value
                    VentanaLocal.Lbl_Descripcion.Text = fila_datagrid.Cells("Nombre").Value
                    VentanaLocal.PermiteDecimal = True
                    VentanaLocal.txt_filtro.Text = FormatNumber(CDec(fila_datagrid.Cells("PorcBaseImponible").Value), 2)
                    VentanaLocal.Fila = DatosRetenciones.Tables(0).Rows.IndexOf(Fila_Temp)
                    VentanaLocal.BringToFront()
                    VentanaLocal.txt_filtro.SelectAll()
                    VentanaLocal.txt_filtro.Focus()
                    VentanaLocal.ShowDialog()
                    VentanaLocal.Dispose()
                End If

            End If
        End If
    End Sub
End Class
