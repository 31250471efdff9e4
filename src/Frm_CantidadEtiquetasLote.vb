''' <summary>
''' Asks the user for a label quantity and a label type for a batch through a modal dialog. Show
''' opens a fresh instance and returns the shared IdBoton. Load fills the combo with only the label
''' types whose PorPeso is not true. Aceptar checks the input, writes the quantity and the chosen
''' position into Frm_BusquedaArtEtiquetas and disposes the dialog, which ends ShowDialog. Input
''' errors appear in a coloured banner that a timer hides.
''' </summary>
Public Class Frm_CantidadEtiquetasLote

    ''' <summary>
    ''' Shared so it keeps its value after the form is disposed. DialogResult.OK (1) means accepted
    ''' and DialogResult.Cancel (2) means cancelled.
    ''' </summary>
    Shared IdBoton As Integer
    ''' <summary>
    ''' Points at the instance Show opened, so the button handlers can dispose that dialog and end
    ''' ShowDialog.
    ''' </summary>
    Shared NewFrm As Frm_CantidadEtiquetasLote
    Dim DatosEtiquetas As DataSet

    ''' <summary>
    ''' Works on a new instance rather than Me, so the answer comes back through the shared IdBoton.
    ''' It starts as Cancel, so closing the window any other way reports a cancel.
    ''' </summary>
    Public Function Show() As Integer

        IdBoton = DialogResult.Cancel
        NewFrm = New Frm_CantidadEtiquetasLote
        NewFrm.StartPosition = FormStartPosition.CenterScreen
        NewFrm.ShowDialog()

        Return IdBoton
    End Function

    Private Sub Txt_cantidad_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_cantidad.KeyDown
        SoloNumEntero(sender, e)
    End Sub

    Private Sub Frm_CantidadEtiquetasLote_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Llenarcombo()
    End Sub
    Private Sub Llenarcombo()
        Dim DatosEtiquetasAuxiliar As New DataSet()
        DatosEtiquetasAuxiliar = Ws.GetEtiquetasAll()
        ' Clone copies only the schema, so the filtered rows are imported into an empty table with
        ' matching columns.
        DatosEtiquetas = DatosEtiquetasAuxiliar.Clone()

        Dim results = From r In DatosEtiquetasAuxiliar.Tables(0) Where r.Field(Of Boolean)("PorPeso") <> True

        For Each row In results.ToArray
            DatosEtiquetas.Tables(0).ImportRow(row)
        Next
        Cbo_TipoEtiqueta.DataSource = DatosEtiquetas.Tables(0)
        Cbo_TipoEtiqueta.DisplayMember = Trim(DatosEtiquetas.Tables(0).Columns("Nombre").ColumnName)
        Cbo_TipoEtiqueta.ValueMember = Trim(DatosEtiquetas.Tables(0).Columns("Codigo").ColumnName)

        ' Clears the automatic first selection, so the check in Aceptar makes the user pick a
        ' type.
        Cbo_TipoEtiqueta.SelectedIndex = -1
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        ' Warnings show on red for 10 seconds and successes on green for 5. Timer1_Tick then hides
        ' the banner and stops the timer.
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia 'Mensaje de advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 10000
                Timer1.Start()
            Case Globales.TipoMensaje.Exito 'Mensaje de informacion
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 5000
                Timer1.Start()
        End Select
    End Sub

    Private Sub Btn_Aceptar_Click(sender As Object, e As EventArgs) Handles Btn_Aceptar.Click

        If Cbo_TipoEtiqueta.SelectedIndex < 0 Then          'Validacion Tipo de Codigo
            MensajeLocal("Debe seleccionar un tipo de etiqueta", Globales.TipoMensaje.Advertencia)
            Return
        End If

        If Len(Trim(Txt_cantidad.Text)) = 0 Then          'Validacion cantidad
            MensajeLocal("Debe introducir la cantidad", Globales.TipoMensaje.Advertencia)
            Return
        End If

        ' A blank entry has already been turned away, so CDec gets text here. A quantity of zero
        ' is refused.
        If CDec(Txt_cantidad.Text) = 0 Then          'Validacion cantidad mayor a cero
            MensajeLocal("La cantidad de ser mayor a cero", Globales.TipoMensaje.Advertencia)
            Return
        End If

        IdBoton = DialogResult.OK
        Frm_BusquedaArtEtiquetas.CantidadEtiquetasLote = CDec(Txt_cantidad.Text)
        ' Stores the position within the filtered list, not the Codigo value.
        Frm_BusquedaArtEtiquetas.ModeloEtiquetaLote = Cbo_TipoEtiqueta.SelectedIndex
        NewFrm.Dispose()
    End Sub

    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        IdBoton = DialogResult.Cancel
        NewFrm.Dispose()
    End Sub

End Class
