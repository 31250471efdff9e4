''' <summary>
''' Edits the barcode list of the article open in Frm_MaestroArticulos, working directly on the
''' first table of ds_DatosBarras, which the caller sets before the form loads. On load the grid is
''' bound to that table and the article code is read from the master form. Adding a barcode first
''' passes ValidarAgregar, which checks the local table and a lookup through Ws, then appends a row.
''' Rows can be removed or have their unit changed in a selector dialog. Saving hands the DataSet
''' back to Frm_MaestroArticulos.ds_Barras, and MensajeLocal shows status messages that Timer2 later
''' hides.
''' </summary>
Public Class Frm_CodigoBarras
    ''' <summary>
    ''' Must be assigned before Load runs, because Load binds its Tables(0) and every add, remove
    ''' and edit works on that table, which needs CodArticulo, CodBarra and Id_UndMd columns.
    ''' </summary>
    Public ds_DatosBarras As DataSet
    ''' <summary>
    ''' Read once at load; it is stamped into each new row and compared against the lookup results
    ''' so the article's own barcodes are not rejected.
    ''' </summary>
    Private CodArticulo As String = ""
    ''' <summary>
    ''' F2 and F4 go through PerformClick so the same click handlers run; Escape closes without
    ''' handing the DataSet back.
    ''' </summary>
    Private Sub Frm_CodigoBarras_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode

            Case Keys.F2
                Btn_Guardar.PerformClick()
            Case Keys.F4
                Btn_Cancelar.PerformClick()
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub

    Private Sub Frm_CodigoBarras_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FormatearGrid(Grd_Barras)
        ' Timer1 repeats the focus call on its first tick, because a Focus call made during Load
        ' can have no effect before the form is visible.
        Timer1.Start()
        CodArticulo = Frm_MaestroArticulos.Txt_CodArticulo.Text
        Grd_Barras.DataSource = ds_DatosBarras.Tables(0)
        ' Must run after DataSource is set, since the columns it formats are created by data
        ' binding.
        DarFormato()
        Txt_CodBarra.Focus()
    End Sub

    ''' <summary>
    ''' Columns(name) returns Nothing for an unknown name, so each of these names must exist in the
    ''' bound table or this throws.
    ''' </summary>
    Private Sub DarFormato()
        Grd_Barras.Columns("CodArticulo").HeaderText = "Cod.artìculo"
        Grd_Barras.Columns("CodBarra").HeaderText = "CodBarra"
        Grd_Barras.Columns("Id_UndMd").HeaderText = "Und. Med."
        Grd_Barras.Columns("CodBarra").AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
    End Sub

    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click
        'AQUI MANDO A LLEVARME EL DATASET AL FORMULARIO DE ARTICULOS, PARA SOLO CONTROLAR LO QUE SEA CODIGOS DE BARRA
        Frm_MaestroArticulos.ds_Barras = ds_DatosBarras
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub Btn_Agregar_Click(sender As Object, e As EventArgs) Handles Btn_Agregar.Click
        If String.IsNullOrWhiteSpace(Txt_CodBarra.Text) Then
            MsgBox("Debe ingresar un código de barras", MsgBoxStyle.Critical)
            Txt_CodBarra.Focus()
            Exit Sub
        End If

        ' Only "0" means accepted; duplicates and validation errors both clear the box for a new
        ' entry.
        If ValidarAgregar() <> "0" Then
            Txt_CodBarra.Text = ""
            Txt_CodBarra.Focus()
            Exit Sub
        End If
        ' The unit defaults to the master form's sales unit and can be changed later through
        ' ModificarCeldaSeleccionada.
        Dim dr As DataRow = ds_DatosBarras.Tables(0).NewRow
        dr("CodArticulo") = CodArticulo
        dr("CodBarra") = Txt_CodBarra.Text
        dr("Id_UndMd") = Frm_MaestroArticulos.Txt_UMVenta.Text
        ds_DatosBarras.Tables(0).Rows.Add(dr)
        LimpiarCampos()
    End Sub

    ''' <summary>
    ''' Returns "0" to accept or "1" to refuse. The lookup is called before the local duplicate
    ''' check, so it runs even when the code is already in the list.
    ''' </summary>
    Private Function ValidarAgregar() As String
        Try
            Dim CodigoBarra As String = Txt_CodBarra.Text
            Dim data As DataSet = Ws.GetItemCodeByCodeBarPOS_SAP_Articulo(CodigoBarra)
            ' Doubling single quotes keeps the code a literal inside the Select expression, e.g.
            ' 12'3 becomes CodBarra = '12''3'.
            Dim Filtro As String = CodigoBarra.Replace("'", "''")
            Dim fila() As DataRow = ds_DatosBarras.Tables(0).Select($"CodBarra = '{Filtro}'")
            If fila.Length > 0 Then
                MensajeLocal("El código de barra: " + CodigoBarra + " ya se encuentra agregado", Globales.TipoMensaje.Advertencia)
                Return "1"
            End If
            ' A lookup match refuses the code only when it belongs to another article, e.g. a row
            ' with CodArticulo A001 passes while A001 is being edited.
            If data.Tables.Count > 0 AndAlso data.Tables(0).Rows.Count > 0 Then
                fila = data.Tables(0).Select($"CodBarra = '{Filtro}'")
                If fila.Length > 0 Then
                    For Each Celda As DataRow In fila
                        If CodArticulo <> Celda("CodArticulo") And CodigoBarra = Celda("CodBarra") Then
                            MensajeLocal($"El código de barra ({CodigoBarra}) ya se encuentra asignado al articulo: {Celda("CodArticulo")}", Globales.TipoMensaje.Advertencia)
                            Return "1"
                        End If
                    Next
                End If
            End If
            Return "0"
        Catch ex As Exception
            ' Any failure, including the catalogue lookup, returns "1", so the add is refused
            ' and the error is shown in the status strip.
            MensajeLocal("No se pudo validar el código de barra: " + ex.Message, Globales.TipoMensaje.Advertencia)
            Return "1"
        End Try
    End Function

    Private Sub LimpiarCampos()
        Txt_CodBarra.Text = ""
        Txt_CodBarra.Focus()
    End Sub

    ''' <summary>
    ''' Removes the first row whose barcode equals the grid's current row, searching the table
    ''' because grid and table positions can differ.
    ''' </summary>
    Private Sub Btn_Eliminar_Click(sender As Object, e As EventArgs) Handles Btn_Eliminar.Click
        Try
            'Validar si hay filas
            If Grd_Barras.RowCount = 0 Then Exit Sub

            'Deshabilitamos el boton de eliminar para que no pueda presionarse nuevamente
            Btn_Eliminar.Enabled = False
            'Obtenemos la cantidad de filas que tiene el DataTable que sustenta a los datos del Datagrid y se hace un ciclo para recorrerlas
            Dim i As Integer = 0
            'Capturamos el valor de la columna CodBarra de la fila seleccionada en el DataGrid
            Dim Barra As String = Grd_Barras.CurrentRow.Cells("CodBarra").Value()
            While i <= ds_DatosBarras.Tables(0).Rows.Count - 1
                'Si el estado actual de la fila del DataTable dentro del DataSet es diferente a Eliminado...
                If ds_DatosBarras.Tables(0).Rows(i).RowState <> DataRowState.Deleted Then
                    'Comparamos el valor que obtuvimos del DataGrid con el valor que está en la misma fila del DataTable, en este caso el código de barra
                    'Esto se hace porque no sabemos en que posición del DataTable se encuentra el valor seleccionado en el Datagrid
                    If ds_DatosBarras.Tables(0).Rows(i).Item("CodBarra") = Barra Then
                        ' RemoveAt takes the row out of the collection instead of marking it
                        ' Deleted, so the change does not show up as a deletion in the table's
                        ' change tracking.
                        ds_DatosBarras.Tables(0).Rows.RemoveAt(i)
                        Exit While
                    End If
                End If
                i += 1
            End While
            ds_DatosBarras.GetChanges()
            'Habilitamos el boton de eliminar
            Btn_Eliminar.Enabled = True
            Txt_CodBarra.Focus()
        Catch ex As Exception
            ' Re-enabled on any error so the button is not left disabled.
            Btn_Eliminar.Enabled = True
        End Try
    End Sub

    Private Sub Txt_CodBarra_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_CodBarra.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Handled stops further processing of the Enter key once the add has been triggered.
            e.Handled = True
            Btn_Agregar.PerformClick()
        End If
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Stopped on the first tick, so the focus call runs only once.
        Timer1.Stop()
        Txt_CodBarra.Focus()
    End Sub

    Private Sub Grd_Barras_CurrentCellDirtyStateChanged(sender As Object, e As EventArgs) Handles Grd_Barras.CurrentCellDirtyStateChanged
        ' This fixes the issue when you are tabbing through the cells
        If Grd_Barras.IsCurrentCellDirty Then
            ' CommitEdit pushes the pending value into the bound row at once, so CellValueChanged
            ' is raised while the cell is still current.
            Grd_Barras.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

    Private Sub Grd_Barras_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles Grd_Barras.CellValueChanged
        If e.RowIndex >= 0 AndAlso e.ColumnIndex = Grd_Barras.Columns("AlmBloqueado").Index Then
            Try
                Dim row As DataGridViewRow = Grd_Barras.Rows(e.RowIndex)
            Catch ex As Exception

            End Try

        End If
    End Sub

    Private Sub Grd_Barras_KeyDown(sender As Object, e As KeyEventArgs) Handles Grd_Barras.KeyDown
        If Grd_Barras.RowCount = 0 Then Exit Sub
        Select Case e.KeyCode
            Case Keys.Enter
                ' Enter and double-click both lead to the same editor.
                ModificarCeldaSeleccionada()
        End Select
    End Sub

    Private Sub Grd_Barras_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grd_Barras.CellDoubleClick
        If Grd_Barras.RowCount = 0 Then Exit Sub
        ModificarCeldaSeleccionada()
    End Sub

    ''' <summary>
    ''' Acts only when the selected cell is the unit column. Any error, including First finding no
    ''' match, is swallowed and the dialog is not shown.
    ''' </summary>
    Private Sub ModificarCeldaSeleccionada()
        If Grd_Barras.RowCount = 0 Then Exit Sub
        Try
            Dim rowIndex As Integer = Grd_Barras.CurrentCell.RowIndex
            Dim row As DataGridViewRow = Grd_Barras.Rows(rowIndex)
            ' The DataRow is found by barcode with the same quote doubling as ValidarAgregar,
            ' since grid sorting can change row order.
            Dim OBJ As DataRow = ds_DatosBarras.Tables(0).Select($"CodBarra='{Convert.ToString(row.Cells("CodBarra").Value).Replace("'", "''")}'").First
            If row.Cells("Id_UndMd").Selected Then

                Dim selector = New Frm_SelectorComboBox()
                selector.Caso = "UNIDAD_MEDIDA_BARRA"
                selector.StartPosition = FormStartPosition.CenterScreen
                selector.TopMost = True
                selector.Text = "Seleccione Unidad de Medida"
                selector.Lbl_nombre.Text = "Unidad de Medida"
                selector.Lbl_Codigo.Text = row.Cells("CodBarra").Value
                selector.Label2.Visible = False
                selector.Lbl_Descripcion.Text = ""
                selector.ValorSelecionado = row.Cells("Id_UndMd").Value
                ' Fila is the row's position in the table, not in the grid, so the selector can
                ' address the bound data.
                selector.Fila = ds_DatosBarras.Tables(0).Rows.IndexOf(OBJ)
                selector.BringToFront()
                selector.ShowDialog()
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Mensaje.Visible = False
        Timer2.Stop()
    End Sub
    ''' <summary>
    ''' Advertencia shows red for 10 seconds, Exito green for 5; other Tipo values do nothing. Each
    ''' call restarts Timer2, so the latest message gets the full interval before Timer2_Tick hides
    ''' the strip.
    ''' </summary>
    Friend Sub MensajeLocal(Mensaje As String, Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia ' Error
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                Me.Timer2.Enabled = True
                Me.Timer2.Interval = 10000
                Me.Timer2.Start()
            Case Globales.TipoMensaje.Exito ' EXITOSO
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                Me.Timer2.Enabled = True
                Me.Timer2.Interval = 5000
                Me.Timer2.Start()
        End Select
    End Sub

End Class
