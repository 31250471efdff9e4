' Collects how much of one article goes to each storage location for a single goods-entry document
' line, then writes those rows into the UBICACIONES table of Frm_EntradaDeMercancia.ds_Entrada.
' The caller sets NroLineaDoc, FactorUM, PermiteDecimales, ModoEdicion and DatosUbicaciones before
' the form loads. The Add button appends a row to DatosUbicaciones, which is bound to the grid,
' and the Delete button removes one. Saving replaces this article's location rows for the line and
' renumbers the whole table. Outside edit mode, saving first validates and adds the article on the
' entry form, using the summed location total as its quantity.
Imports BELRINIA.Globales
Public Class Frm_EntradaUbicaciones
    Public Shared ContinuarAgregarArticulo As Boolean = False
    ''' <summary>
    ''' Identifies the document line being distributed. It filters LINE by NroLinea and UBICACIONES
    ''' by NroLineaDoc, and it is stamped into each new row.
    ''' </summary>
    Public NroLineaDoc As Integer = -1
    ''' <summary>
    ''' Multiplier for CantidadXUndMed, so entering 3 with a factor of 12 stores 36.
    ''' </summary>
    Public FactorUM As Integer = 1
    Public PermiteDecimales As Boolean = False
    Public ModoEdicion As Boolean = False
    ''' <summary>
    ''' Working set shown in the grid. It must already have the columns DarFormato and
    ''' Btn_Agregar_Click use, with Cantidad typed Decimal, because Field(Of Decimal) reads it.
    ''' </summary>
    Public DatosUbicaciones As DataTable = New DataTable
    Private Sub Frm_EntradaUbicaciones_Load(sender As Object, e As EventArgs) Handles Me.Load
        Globales.FormatearGrid(Grd_Ubicacion)
        DarFormato()
        Txt_CodUbicacion.Focus()
        Dim CantidadTotal As Decimal = 0
        ' Shows the total of any preloaded rows. An empty table sums to 0.
        CantidadTotal = DatosUbicaciones.AsEnumerable.Sum(Function(b) b.Field(Of Decimal)("Cantidad"))
        Txt_CantidadTotal.Text = FormatNumber(CantidadTotal, Globales.ConfigPOS.Interfaces.NumDecimalesCantidad)
    End Sub
    Private Sub Frm_EntradaUbicaciones_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub
    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click
        Try
            ' Edit mode only swaps the location rows. Otherwise the article line is added on the
            ' entry form first.
            If ModoEdicion Then
                ' The filter is built by string interpolation from the article label and the line
                ' number.
                Dim Dr() As DataRow = Frm_EntradaDeMercancia.ds_Entrada.Tables("UBICACIONES").Select($"CodArticulo = '{Lbl_CodArticulo.Text}' And NroLineaDoc = {NroLineaDoc}")

                If Dr.Length > 0 Then
                    For Each row As DataRow In Dr
                        Frm_EntradaDeMercancia.ds_Entrada.Tables("UBICACIONES").Rows.Remove(row)
                    Next
                End If
                Frm_EntradaDeMercancia.ds_Entrada.AcceptChanges()

                ' ImportRow copies each local row into the dataset's table, so later edits here do
                ' not touch the imported rows.
                For Each row As DataRow In DatosUbicaciones.Rows
                    Frm_EntradaDeMercancia.ds_Entrada.Tables("UBICACIONES").ImportRow(row)
                Next
                Frm_EntradaDeMercancia.ds_Entrada.AcceptChanges()

                ' NroLinea is renumbered 1..n across the entire UBICACIONES table in table order,
                ' not just for this article. If 2 of 5 rows are removed and 3 are imported, the 6
                ' rows get 1 to 6.
                Dim cont As Integer = 0
                For Each row As DataRow In Frm_EntradaDeMercancia.ds_Entrada.Tables("UBICACIONES").Rows
                    cont = cont + 1
                    row("NroLinea") = cont
                Next
                Frm_EntradaDeMercancia.ds_Entrada.AcceptChanges()

                Frm_EntradaDeMercancia.TotalizarLineas()

            Else
                ' The quantity spread across locations becomes the entry form's quantity before
                ' its validation runs.
                Frm_EntradaDeMercancia.Txt_Cantidad.Text = CDec(Txt_CantidadTotal.Text)
                ' Both ValidarArticuloAgregar and AgregarArticulo return "0" for success. If
                ' validation fails, this form stays open without a message of its own.
                Dim ConfirmarOK = Frm_EntradaDeMercancia.ValidarArticuloAgregar
                If ConfirmarOK = "0" Then

                    Dim Resultado As String = ""

                    Resultado = Frm_EntradaDeMercancia.AgregarArticulo

                    If Resultado = "0" Then

                        Dim dr As DataRow
                        ' First throws if no LINE row matches this article and line. The Catch
                        ' below turns that into a message box and leaves the form open.
                        dr = Frm_EntradaDeMercancia.ds_Entrada.Tables("LINE").Select($"CodArticulo = '{Lbl_CodArticulo.Text}' And NroLinea = {NroLineaDoc}").First

                        ' Existing rows for the line are removed before importing, so saving again
                        ' does not duplicate locations.
                        Dim DrU() As DataRow = Frm_EntradaDeMercancia.ds_Entrada.Tables("UBICACIONES").Select($"CodArticulo = '{Lbl_CodArticulo.Text}' And NroLineaDoc = {NroLineaDoc}")

                        If DrU.Length > 0 Then
                            For Each row As DataRow In DrU
                                Frm_EntradaDeMercancia.ds_Entrada.Tables("UBICACIONES").Rows.Remove(row)
                            Next
                        End If
                        Frm_EntradaDeMercancia.ds_Entrada.AcceptChanges()

                        For Each row As DataRow In DatosUbicaciones.Rows
                            Frm_EntradaDeMercancia.ds_Entrada.Tables("UBICACIONES").ImportRow(row)
                        Next

                        Dim i As Integer = 0
                        For Each dr1 As DataRow In Frm_EntradaDeMercancia.ds_Entrada.Tables("UBICACIONES").Rows
                            i = i + 1
                            dr1("NroLinea") = i
                        Next
                        Frm_EntradaDeMercancia.ds_Entrada.AcceptChanges()
                    Else
                        MensajeLocal(Resultado, Globales.TipoMensaje.Advertencia)
                        MsgBox(Resultado)
                        Exit Sub
                    End If
                Else

                    Exit Sub
                End If
            End If
            ' This flag is set true only when a save completes. Cancel sets it false.
            Frm_EntradaDeMercancia.ContinuaAgregarSeriales = True
            Me.Close()
            Me.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        Frm_EntradaDeMercancia.ContinuaAgregarSeriales = False
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub DarFormato()
        ' The grid must be bound before the column loop, since columns exist only after binding.
        ' Every column is hidden, then only location and quantity are shown.
        Grd_Ubicacion.DataSource = DatosUbicaciones
        For col As Integer = 0 To Grd_Ubicacion.ColumnCount - 1
            Grd_Ubicacion.Columns(col).Visible = False
        Next
        Grd_Ubicacion.Columns("CodUbicacion").Visible = True
        Grd_Ubicacion.Columns("Cantidad").Visible = True

        Grd_Ubicacion.Columns("CodUbicacion").HeaderText = "Ubicación"
        Grd_Ubicacion.Columns("Cantidad").HeaderText = "Cantidad"

        Grd_Ubicacion.Columns("CodUbicacion").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        Grd_Ubicacion.Columns("Cantidad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        ' With NumDecimalesCantidad = 3, the format is "N3" and 1234.5 is shown with three
        ' decimals.
        Grd_Ubicacion.Columns("Cantidad").DefaultCellStyle.Format = $"N{Globales.ConfigPOS.Interfaces.NumDecimalesCantidad}"

        Grd_Ubicacion.Columns("CodUbicacion").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Grd_Ubicacion.Columns("Cantidad").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

    End Sub

    Private Sub Txt_Contidad_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Cantidad.KeyDown
        ' SoloNum filters the key first. Enter then runs the Add button, so typing a quantity and
        ' pressing Enter adds the row.
        Globales.SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then ' enter
            e.Handled = True
            Btn_Agregar.PerformClick()
        End If
    End Sub
    Private Sub Btn_Agregar_Click(sender As Object, e As EventArgs) Handles Btn_Agregar.Click
        Try
            If Len(Trim(Txt_CodUbicacion.Text)) = 0 Then
                MensajeLocal("Debe introducir una Ubicación", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            ' A duplicate location clears both inputs, while the other failed checks keep what was
            ' typed.
            If ComprobarUbicacionAgregado(Txt_CodUbicacion.Text) Then
                LimpiarControlesEntrada()
                MensajeLocal("La Ubicación ya se encuntra agregada", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            If Len(Trim(Txt_Cantidad.Text)) = 0 Then
                MensajeLocal("Debe introducir una cantidad", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            ' CDec throws on non-numeric text, which the Catch reports before clearing the inputs.
            ' Anything below 0.000001, negatives included, is rejected, so 0.0000005 fails.
            If CDec(Txt_Cantidad.Text) = 0 Or CDec(Txt_Cantidad.Text) < 0.000001 Then
                MensajeLocal("La cantidad a agregar debe ser mayor a cero", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            ' In edit mode, the limit is the sum of Cantidad over LINE rows whose NroLinea equals NroLineaDoc.
            ' With a limit of 10 and 6 already assigned, entering 5 gives 11 and is rejected,
            ' while entering 4 gives exactly 10 and is accepted.
            Dim Cantidad As Decimal = Frm_EntradaDeMercancia.ds_Entrada.Tables("LINE").AsEnumerable.Where(Function(b) b.Field(Of Integer)("NroLinea") = NroLineaDoc).Sum(Function(a) a.Field(Of Decimal)("Cantidad"))

            ' Sum of quantities already listed, compared with the line's quantity in edit mode.
            Dim CantidadAsignada As Decimal = DatosUbicaciones.AsEnumerable.Sum(Function(a) a.Field(Of Decimal)("Cantidad"))

            If ModoEdicion AndAlso CantidadAsignada + CDec(Txt_Cantidad.Text) > Cantidad Then
                MensajeLocal("La cantidad supera a la cantidad a asignar", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            Dim dr As DataRow = DatosUbicaciones.NewRow
            dr("NumDoc") = Frm_EntradaDeMercancia.Txt_NumDocumento.Text
            ' This is a placeholder; Btn_Guardar_Click renumbers NroLinea when rows are saved.
            dr("NroLinea") = 0
            dr("NroLineaDoc") = NroLineaDoc
            ' Count+1 stays unique because Btn_Eliminar_Click keeps NroLineaUbic contiguous. With
            ' 3 rows, the new row gets 4.
            dr("NroLineaUbic") = DatosUbicaciones.Rows.Count + 1
            dr("CodArticulo") = Lbl_CodArticulo.Text
            dr("CodUbicacion") = Txt_CodUbicacion.Text
            dr("Cantidad") = CDec(Txt_Cantidad.Text)
            dr("CantidadXUndMed") = CDec(Txt_Cantidad.Text) * FactorUM
            DatosUbicaciones.Rows.Add(dr)

            Dim CantidadTotal As Decimal = 0
            CantidadTotal = DatosUbicaciones.AsEnumerable.Sum(Function(b) b.Field(Of Decimal)("Cantidad"))
            Txt_CantidadTotal.Text = FormatNumber(CantidadTotal, Globales.ConfigPOS.Interfaces.NumDecimalesCantidad)
            LimpiarControlesEntrada()
        Catch ex As Exception
            MsgBox(ex.Message)
            LimpiarControlesEntrada()
        End Try
    End Sub

    Private Sub LimpiarControlesEntrada()
        Txt_CodUbicacion.Text = ""
        ' Resets the quantity box to zero, with 2 decimals when PermiteDecimales is set and none
        ' otherwise.
        Txt_Cantidad.Text = FormatNumber(0, If(PermiteDecimales, 2, 0))
        Txt_CodUbicacion.Focus()
    End Sub
    Private Function ComprobarUbicacionAgregado(CodUbicacion As String) As Boolean
        ' This is a case-sensitive match on the trimmed CodUbicacion, and it runs before the
        ' quantity checks.
        Dim CantArt As Integer = DatosUbicaciones.AsEnumerable.Where(Function(b) Trim(b.Field(Of String)("CodUbicacion")) = Trim(CodUbicacion)).Count
        Return CantArt > 0
    End Function
    Private Sub Btn_Eliminar_Click(sender As Object, e As EventArgs) Handles Btn_Eliminar.Click
        Try
            If Grd_Ubicacion.Rows.Count > 0 Then
                Dim Ubicacion As DataGridViewRow
                Try
                    ' If reading CurrentRow throws, the first grid row is used instead.
                    Ubicacion = Grd_Ubicacion.CurrentRow
                Catch ex As Exception
                    Ubicacion = Grd_Ubicacion.Rows(0)
                End Try
                ' The grid row is mapped back to its data row through NroLineaUbic, which is
                ' unique while numbering stays contiguous.
                Dim dr As DataRow = DatosUbicaciones.Select($"NroLineaUbic='{Ubicacion.Cells("NroLineaUbic").Value}'").First
                DatosUbicaciones.Rows.Remove(dr)
                DatosUbicaciones.GetChanges()
                Dim a As Integer = 0

                ' Renumbers rows 1..n so the next add's Count+1 cannot collide. Deleting row 2 of
                ' 3 turns row 3 into row 2.
                For Each Row As DataRow In DatosUbicaciones.Rows
                    a += 1
                    Row("NroLineaUbic") = a
                Next
                DatosUbicaciones.GetChanges()

                Dim CantidadTotal As Decimal = DatosUbicaciones.AsEnumerable.Sum(Function(b) b.Field(Of Decimal)("Cantidad"))
                Txt_CantidadTotal.Text = FormatNumber(CantidadTotal, Globales.ConfigPOS.Interfaces.NumDecimalesCantidad)
            Else
                MensajeLocal("No se encuentra ningun registro para eliminar", Globales.TipoMensaje.Advertencia)
            End If
            ' Commits the removal and renumbering so the rows carry no pending changes.
            DatosUbicaciones.AcceptChanges()
            Txt_CodUbicacion.Focus()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Fires once after the interval MensajeLocal set, hides the message panel and stops.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    ''' <summary>
    ''' A warning shows red for 10 seconds and success shows green for 5 seconds. Any other Tipo
    ''' value leaves the panel untouched.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia ' Tipo de Mensaje Error
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 10000
                Timer1.Start()
            Case Globales.TipoMensaje.Exito ' Tipo de Mensaje Satisfactorio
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
    ''' Opens the location search modally, keyed by Caso. This handler does not read any result from
    ''' the dialog itself.
    ''' </summary>
    Private Sub Btn_Buscar_Click(sender As Object, e As EventArgs) Handles Btn_Buscar.Click
        Dim BusquedaForm As New Frm_Busqueda
        BusquedaForm.StartPosition = FormStartPosition.CenterScreen
        BusquedaForm.Caso = "BUSQUEDA_UBICACION_ENTRADA_MERCANCIA"
        BusquedaForm.Text = "Buscar Ubicaciones"
        BusquedaForm.Lbl_Buscar.Text = "Ubicación"
        BusquedaForm.TopMost = True
        BusquedaForm.Txt_Filtro.Focus()
        BusquedaForm.ShowDialog()
    End Sub
End Class
