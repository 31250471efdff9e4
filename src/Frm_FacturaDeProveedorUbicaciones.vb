''' <summary>
''' Collects the storage locations and quantities for one article on a supplier invoice line, then
''' writes them into the parent invoice form's UBICACIONES table. The caller fills NroLineaDoc,
''' FactorUM, ModoEdicion and DatosUbicaciones before showing the form; the table must already have
''' the CodUbicacion, Cantidad and NroLineaUbic columns, because Load, DarFormato and delete read
''' them by name. Btn_Agregar and Btn_Eliminar edit only the local DatosUbicaciones table, and the
''' running total is recomputed after each change. On save, edit mode replaces the line's existing
''' allocations, while new mode first adds the article with the summed quantity and then copies the
''' allocations. Frm_FacturaDeProveedor.ContinuaAgregarSeriales becomes True after a successful save
''' and False on cancel.
''' </summary>
Public Class Frm_FacturaDeProveedorUbicaciones
    ''' <summary>
    ''' Links this dialog to one invoice line: it filters LINE by NroLinea and UBICACIONES by
    ''' NroLineaDoc, and each new allocation row stores it.
    ''' </summary>
    Public NroLineaDoc As Integer = -1
    ''' <summary>
    ''' Multiplier for CantidadXUndMed; for example, a quantity of 3 with a factor of 12 stores 36.
    ''' </summary>
    Public FactorUM As Integer = 1
    ''' <summary>
    ''' Only sets how many decimals the quantity box shows when it is reset: 2 if True, 0 if False.
    ''' </summary>
    Public PermiteDecimales As Boolean = False
    ''' <summary>
    ''' Chooses the save path and turns on the quantity cap in Btn_Agregar.
    ''' </summary>
    Public ModoEdicion As Boolean = False
    ''' <summary>
    ''' Local working copy of the allocations; nothing reaches the parent form until Btn_Guardar
    ''' succeeds.
    ''' </summary>
    Public DatosUbicaciones As DataTable = New DataTable
    Public Shared ContinuarAgregarArticulo As Boolean = False

    Private Sub Frm_FacturaDeProveedorUbicaciones_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Globales.FormatearGrid(Grd_Ubicacion)
        Call DarFormato()

        Txt_CodUbicacion.Focus()
        ' Starts from the sum of rows passed in, so editing an existing line opens with its
        ' current total. Field(Of Decimal) requires Cantidad to hold Decimal values.
        Txt_CantidadTotal.Text = FormatNumber(DatosUbicaciones.AsEnumerable().Sum(Function(b) b.Field(Of [Decimal])("Cantidad")), ConfigPOS.Interfaces.NumDecimalesCantidad)
    End Sub

    Private Sub Frm_FacturaDeProveedorUbicaciones_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    Private Sub Btn_Guardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Guardar.Click
        Try
            If ModoEdicion Then
                ' Edit mode: remove every allocation already stored for this article and line, so
                ' re-saving replaces rows instead of duplicating them.
                Dim _FilaEliminar = Frm_FacturaDeProveedor.DatosFactProveedor.Tables("UBICACIONES").Select(String.Format("CodArticulo = '{0}' And NroLineaDoc = {1}", Lbl_CodArticulo.Text, NroLineaDoc))
                If _FilaEliminar.Length > 0 Then
                    For Each _Fila As DataRow In _FilaEliminar
                        Frm_FacturaDeProveedor.DatosFactProveedor.Tables("UBICACIONES").Rows.Remove(_Fila)
                    Next
                End If
                Frm_FacturaDeProveedor.DatosFactProveedor.AcceptChanges()

                ' ImportRow copies each local row into the parent table, matching columns by name.
                For Each fila As DataRow In DatosUbicaciones.Rows
                    Frm_FacturaDeProveedor.DatosFactProveedor.Tables("UBICACIONES").ImportRow(fila)
                Next

                Frm_FacturaDeProveedor.DatosFactProveedor.AcceptChanges()

                Dim Indice As Integer = 0
                For Each _Fila As DataRow In Frm_FacturaDeProveedor.DatosFactProveedor.Tables("UBICACIONES").Rows
                    Indice += 1
                    _Fila("NroLinea") = Indice
                Next

                Frm_FacturaDeProveedor.DatosFactProveedor.AcceptChanges()

                ' Edit mode changes no LINE quantity here, but the parent totals are recomputed
                ' after the allocations change.
                Call Frm_FacturaDeProveedor.TotalizarLineas()
            Else
                Frm_FacturaDeProveedor.Txt_Cantidad.Text = CDec(Txt_CantidadTotal.Text)
                ' Any result other than "0" ends the save and leaves this dialog open.
                If Frm_FacturaDeProveedor.ValidarArticuloAgregar() = "0" Then
                    Dim Resultado As String = ""
                    Resultado = Frm_FacturaDeProveedor.AgregarArticulo()

                    If Resultado = "0" Then
                        ' First throws if no LINE row matches the article and NroLineaDoc. The
                        ' Catch below then shows the message and the dialog stays open.
                        Dim Insertado = Frm_FacturaDeProveedor.DatosFactProveedor.Tables("LINE").Select(String.Format("CodArticulo = '{0}' And NroLinea = {1}", Lbl_CodArticulo.Text, NroLineaDoc)).First()

                        ' Same replace, import and renumber steps as edit mode, but without
                        ' TotalizarLineas.
                        Dim _FilaEliminar = Frm_FacturaDeProveedor.DatosFactProveedor.Tables("UBICACIONES").Select(String.Format("CodArticulo = '{0}' And NroLineaDoc = {1}", Lbl_CodArticulo.Text, NroLineaDoc)) 'Remove items
                        If _FilaEliminar.Length > 0 Then
                            For Each _Fila As DataRow In _FilaEliminar
                                Frm_FacturaDeProveedor.DatosFactProveedor.Tables("UBICACIONES").Rows.Remove(_Fila)
                            Next
                        End If
                        Frm_FacturaDeProveedor.DatosFactProveedor.AcceptChanges()

                        For Each fila As DataRow In DatosUbicaciones.Rows
                            Frm_FacturaDeProveedor.DatosFactProveedor.Tables("UBICACIONES").ImportRow(fila)
                        Next

                        Dim Indice As Integer = 0
                        For Each _Fila As DataRow In Frm_FacturaDeProveedor.DatosFactProveedor.Tables("UBICACIONES").Rows
                            Indice += 1
                            _Fila("NroLinea") = Indice
                        Next

                        Frm_FacturaDeProveedor.DatosFactProveedor.AcceptChanges()
                    Else
                        ' A failed add is reported both in the banner and in a message box, and
                        ' the dialog stays open.
                        Call MensajeLocal(Resultado, Globales.TipoMensaje.Advertencia)
                        MsgBox(Resultado)
                        Exit Sub
                    End If
                Else
                    Exit Sub
                End If
            End If
            ' Reached only after either save path completes without exiting early.
            Frm_FacturaDeProveedor.ContinuaAgregarSeriales = True

            Me.Close()
            Me.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Btn_Cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Cancelar.Click
        ' Tells the caller that the user cancelled, so its add sequence can stop.
        Frm_FacturaDeProveedor.ContinuaAgregarSeriales = False
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub DarFormato()
        ' Binds the grid, hides every column, then shows only location and quantity.
        Grd_Ubicacion.DataSource = DatosUbicaciones

        For Columna As Integer = 0 To Grd_Ubicacion.ColumnCount - 1
            Grd_Ubicacion.Columns.Item(Columna).Visible = False
        Next

        Grd_Ubicacion.Columns("CodUbicacion").Visible = True
        Grd_Ubicacion.Columns("Cantidad").Visible = True

        Grd_Ubicacion.Columns("CodUbicacion").HeaderText = "Ubicación"
        Grd_Ubicacion.Columns("Cantidad").HeaderText = "Cantidad"

        Grd_Ubicacion.Columns("CodUbicacion").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        Grd_Ubicacion.Columns("Cantidad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        ' Builds a numeric format string from the configured decimals; for example, 2 gives "N2",
        ' which shows 1,234.50.
        Grd_Ubicacion.Columns("Cantidad").DefaultCellStyle.Format = String.Format("N{0}", ConfigPOS.Interfaces.NumDecimalesCantidad)

        Grd_Ubicacion.Columns("CodUbicacion").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Grd_Ubicacion.Columns("Cantidad").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
    End Sub

    Private Sub Txt_Contidad_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Cantidad.KeyDown
        Call SoloNum(sender, e)
        ' Enter adds the row straight from the quantity box, and Handled stops further handling of
        ' that key.
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Btn_Agregar.PerformClick()
        End If
    End Sub

    Private Sub Btn_Agregar_Click(sender As Object, e As EventArgs) Handles Btn_Agregar.Click
        Try
            ' Checks run in this order: empty location, duplicate location, empty quantity, then
            ' too-small quantity. The first failure shows its warning and stops.
            If Len(Trim(Txt_CodUbicacion.Text)) = 0 Then
                Call MensajeLocal("Debe introducir una Ubicación", Globales.TipoMensaje.Advertencia)
                Exit Sub
            Else
                If ComprobarUbicacionAgregado(Txt_CodUbicacion.Text) = True Then
                    ' A duplicate clears both fields before the warning, so the user starts over.
                    Call LimpiarControlesFacturaDeProveedor()
                    Call MensajeLocal("La Ubicación ya se encuntra agregada", Globales.TipoMensaje.Advertencia)
                    Exit Sub
                End If
            End If

            If Len(Trim(Txt_Cantidad.Text)) = 0 Then
                Call MensajeLocal("Debe introducir una cantidad", Globales.TipoMensaje.Advertencia)
                Exit Sub
            ElseIf CDec(Txt_Cantidad.Text) = 0 Or CDec(Txt_Cantidad.Text) < 0.000001 Then
                Call MensajeLocal("La cantidad a agregar debe ser mayor a cero", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            ' In edit mode, the cap is the Cantidad of the invoice line numbered NroLineaDoc. For example, with
            ' a line of 10 and 6 already allocated, adding 5 is rejected (11 > 10) and adding 4 is
            ' accepted.
            Dim MontoAsignado As Decimal = Frm_FacturaDeProveedor.DatosFactProveedor.Tables("LINE").AsEnumerable().Where(Function(b) b.Field(Of Integer)("NroLinea") = NroLineaDoc).Sum(Function(b) b.Field(Of [Decimal])("Cantidad"))
            Dim TotalCantidadUbicacion As Decimal = DatosUbicaciones.AsEnumerable().Sum(Function(b) b.Field(Of [Decimal])("Cantidad"))

            ' Only edit mode enforces the cap. In new mode any total is allowed because it becomes
            ' the line quantity on save.
            If ModoEdicion AndAlso TotalCantidadUbicacion + CDec(Txt_Cantidad.Text) > MontoAsignado Then
                Call MensajeLocal("La cantidad supera a la cantidad a asignar", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            Dim fila As DataRow = DatosUbicaciones.NewRow()
            fila("NumDoc") = Frm_FacturaDeProveedor.Txt_NumDocumento.Text
            ' Placeholder value; Btn_Guardar renumbers NroLinea after import.
            fila("NroLinea") = 0
            fila("NroLineaDoc") = NroLineaDoc
            ' Delete renumbers the rows to run 1 to n, so count+1 stays unique. Btn_Eliminar uses
            ' this number to find the source row.
            fila("NroLineaUbic") = DatosUbicaciones.Rows.Count + 1
            fila("CodArticulo") = Lbl_CodArticulo.Text
            fila("CodUbicacion") = Txt_CodUbicacion.Text
            fila("Cantidad") = CDec(Txt_Cantidad.Text)
            fila("CantidadXUndMed") = CDec(Txt_Cantidad.Text) * FactorUM
            DatosUbicaciones.Rows.Add(fila)

            ' The total is recomputed from all rows, not incremented, so it matches the grid even
            ' after deletes.
            Dim TotalCantidad As Decimal = DatosUbicaciones.AsEnumerable().Sum(Function(b) b.Field(Of [Decimal])("Cantidad"))

            Txt_CantidadTotal.Text = FormatNumber(TotalCantidad, ConfigPOS.Interfaces.NumDecimalesCantidad)

            Call LimpiarControlesFacturaDeProveedor()
        Catch ex As Exception
            MsgBox(ex.Message)
            Call LimpiarControlesFacturaDeProveedor()
        End Try
    End Sub

    Private Sub LimpiarControlesFacturaDeProveedor()
        Txt_CodUbicacion.Text = ""
        ' The box resets to zero instead of empty, so the empty-quantity check catches only
        ' cleared text.
        Txt_Cantidad.Text = FormatNumber(0, If(PermiteDecimales, 2, 0))
        Txt_CodUbicacion.Focus()
    End Sub

    Private Function ComprobarUbicacionAgregado(ByVal CodUbicacion As String) As Boolean
        Dim R As Boolean = False
        ' A case-sensitive comparison of the trimmed codes, so codes differing only in case count
        ' as different.
        If DatosUbicaciones.AsEnumerable().Where(Function(b) Trim(b.Field(Of String)("CodUbicacion")) = Trim(CodUbicacion)).Count > 0 Then R = True
        Return R
    End Function

    Private Sub Btn_Eliminar_Click(sender As Object, e As EventArgs) Handles Btn_Eliminar.Click
        Try
            If Grd_Ubicacion.Rows.Count > 0 Then
                Dim _Fila As DataGridViewRow
                Dim _FilaOrigen As DataRow
                Try
                    ' If reading CurrentRow throws, the first grid row is used instead.
                    _Fila = Grd_Ubicacion.CurrentRow
                Catch ex As Exception
                    _Fila = Grd_Ubicacion.Rows(0)
                End Try

                ' The grid row is matched to its DataRow by NroLineaUbic; First throws if none
                ' matches, and the outer Catch reports it.
                _FilaOrigen = DatosUbicaciones.Select(String.Format("NroLineaUbic='{0}'", _Fila.Cells("NroLineaUbic").Value)).First
                DatosUbicaciones.Rows.Remove(_FilaOrigen)
                DatosUbicaciones.GetChanges()

                ' Renumbers the rows after a delete. For example, deleting row 2 of 1, 2, 3 turns
                ' 3 into 2, which keeps Btn_Agregar's count+1 numbering free of collisions.
                Dim Indice As Integer = 0
                For Each row As DataRow In DatosUbicaciones.Rows
                    Indice = Indice + 1
                    row.Item("NroLineaUbic") = Indice
                Next

                DatosUbicaciones.GetChanges()
                Txt_CantidadTotal.Text = FormatNumber(DatosUbicaciones.AsEnumerable().Sum(Function(b) b.Field(Of [Decimal])("Cantidad")), ConfigPOS.Interfaces.NumDecimalesCantidad)
            Else
                Call MensajeLocal("No se encuentra ningun registro para eliminar", Globales.TipoMensaje.Advertencia)
            End If
            ' Commits the local edits, so the table holds no pending deletes or changes.
            DatosUbicaciones.AcceptChanges()
            Txt_CodUbicacion.Focus()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Hides the banner once the interval set by MensajeLocal has passed. The timer stops so it
        ' fires once per message.
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        ' Advertencia shows a red banner for 10 seconds and Exito a green one for 5; any other
        ' Tipo does nothing. Starting the timer again on each message restarts the countdown.
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia 'rojo
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 10000
                Timer1.Start()
            Case Globales.TipoMensaje.Exito 'verde
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 5000
                Timer1.Start()
        End Select
    End Sub

    Private Sub Btn_Buscar_Click(sender As Object, e As EventArgs) Handles Btn_Buscar.Click
        ' Opens the modal search dialog; Caso selects the location search for supplier invoices,
        ' and TopMost keeps it in front.
        Dim Nueva_Busqueda As New Frm_Busqueda With {.StartPosition = FormStartPosition.CenterScreen, .Caso = "BUSQUEDA_UBICACION_FACTURA_PROVEEDOR", .Text = "Buscar Ubicaciones"}
        Nueva_Busqueda.Lbl_Buscar.Text = "Ubicación"
        Nueva_Busqueda.TopMost = True
        Nueva_Busqueda.Txt_Filtro.Focus()
        Nueva_Busqueda.ShowDialog()
    End Sub

End Class
