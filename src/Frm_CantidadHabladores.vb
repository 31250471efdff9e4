''' <summary>
''' Asks the user for a label type and a positive quantity, then passes both to
''' Frm_BusquedaArtHabladores. Show resets the Shared result to Cancel, then creates and shows a new
''' instance modally. The accept and cancel buttons set that Shared result and dispose the instance,
''' which ends ShowDialog and lets Show return it. On load, the combo is filled from
''' Ws.GetHabladoresAll with nothing selected. Validation errors appear in a coloured banner that
''' Timer1 hides later.
''' </summary>
Public Class Frm_CantidadHabladores
    Private Shared IdBoton As Integer
    Private Shared NewFrm As Frm_CantidadHabladores
    Private DatosEtiquetas As DataSet
    ''' <summary>
    ''' Opens a new instance as a modal dialog and returns DialogResult.OK (1) if the user accepted
    ''' or DialogResult.Cancel (2) if the user cancelled. The result is read from the Shared IdBoton once the dialog closes.
    ''' </summary>
    Public Function Show() As Integer
        ' Resetting first means closing the window any other way still returns Cancel rather than
        ' a value left over from an earlier call.
        IdBoton = DialogResult.Cancel
        NewFrm = New Frm_CantidadHabladores
        NewFrm.StartPosition = FormStartPosition.CenterScreen
        NewFrm.ShowDialog()
        Return IdBoton
    End Function

    Private Sub Txt_cantidad_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_cantidad.KeyDown
        SoloNumEntero(sender, e)
    End Sub

    Private Sub Frm_CantidadHabladores_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Llenarcombo()
    End Sub

    Private Sub Llenarcombo()
        DatosEtiquetas = Ws.GetHabladoresAll
        With Cbo_TipoEtiqueta
            .DataSource = DatosEtiquetas.Tables(0)
            .DisplayMember = Trim(DatosEtiquetas.Tables(0).Columns("Nombre").ColumnName)
            .ValueMember = Trim(DatosEtiquetas.Tables(0).Columns("Codigo").ColumnName)
            ' With no initial selection, the check in Btn_Aceptar_Click forces the user to pick a
            ' type.
            .SelectedIndex = -1
        End With
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia 'Mensaje de error
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                Me.Timer1.Enabled = True
                ' Warnings stay visible for 10 seconds and successes for 5; any other Tipo changes
                ' nothing.
                Me.Timer1.Interval = 10000
                Me.Timer1.Start()
            Case Globales.TipoMensaje.Exito 'Mensaje de confirmación
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                Me.Timer1.Enabled = True
                Me.Timer1.Interval = 5000
                Me.Timer1.Start()
        End Select
    End Sub

    Private Sub Btn_Aceptar_Click(sender As Object, e As EventArgs) Handles Btn_Aceptar.Click
        If Cbo_TipoEtiqueta.SelectedIndex < 0 Then
            MensajeLocal("Debe seleccionar un tipo de etiqueta", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If
        If Len(Trim(Txt_cantidad.Text)) = 0 Then
            MensajeLocal("Debe introducir la cantidad", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If
        ' The text is non-empty at this point, and inputs such as "0" or "00" both convert to zero
        ' and are rejected.
        If CDec(Txt_cantidad.Text) = 0 Then
            MensajeLocal("La cantidad de ser mayor a cero", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If
        IdBoton = DialogResult.OK
        Frm_BusquedaArtHabladores.CantidadEtiquetasLote = CDec(Txt_cantidad.Text)
        ' This stores the row position within the combo's table, not its Codigo value.
        Frm_BusquedaArtHabladores.ModeloEtiquetaLote = Cbo_TipoEtiqueta.SelectedIndex
        ' Disposing the instance ends ShowDialog, so Show returns with IdBoton set to OK.
        NewFrm.Dispose()
    End Sub

    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        IdBoton = DialogResult.Cancel
        NewFrm.Dispose()
    End Sub
End Class
