''' <summary>
''' Collects location-and-quantity pairs for one document line of a supplier credit note in
''' DatosUbicaciones, then on save copies them into the UBICACIONES table of
''' Frm_NotaCreditoDeProveedor.DatosNotaCreditoProveedor. Load binds the grid and shows the running
''' total, Btn_Agregar validates and appends rows, Btn_Eliminar removes one and renumbers the rest,
''' and Btn_Guardar merges the set into the parent data. In edit mode the save replaces the rows
''' already stored for this article and line; otherwise it first sets the parent's quantity, runs
''' the parent's validation and add, and then replaces them. Callers must set NroLineaDoc, FactorUM
''' and a DatosUbicaciones table that already has the columns used here before the form loads, and
''' ContinuaAgregarSeriales on the parent reports whether the user saved or cancelled.
''' </summary>
Public Class Frm_NotaCreditoDeProveedorUbicaciones
    Public Shared ContinuarAgregarArticulo As Boolean = False
    ''' <summary>
    ''' Identifies the parent document line: it filters LINE and UBICACIONES rows and is stamped on
    ''' every new location row; -1 matches nothing until the caller sets it.
    ''' </summary>
    Public NroLineaDoc As Integer = -1
    ''' <summary>
    ''' Passed to the parent's AgregarArticulo, and only on the non-edit save path.
    ''' </summary>
    Public NroLineaDocBase As Integer = -1
    ''' <summary>
    ''' Multiplier from the entered unit to the stock unit, used for the stock check and for
    ''' CantidadXUndMed.
    ''' </summary>
    Public FactorUM As Integer = 1
    ''' <summary>
    ''' Only decides whether the cleared quantity box shows 2 decimals or 0.
    ''' </summary>
    Public PermiteDecimales As Boolean = False
    Public ModoEdicion As Boolean = False
    ''' <summary>
    ''' Working copy of this line's locations; nothing reaches the parent until Btn_Guardar runs.
    ''' </summary>
    Public DatosUbicaciones As New DataTable
    Private Sub Frm_NotaCreditoDeProveedorUbicaciones_Load(sender As Object, e As EventArgs) Handles Me.Load
        Call FormatearGrid(Grd_Ubicacion)
        Call DarFormato()
        Txt_CodUbicacion.Focus()

        ' Rows passed in for editing count toward the total at load; an empty table sums to 0.
        Dim suma As Decimal = (From fila In DatosUbicaciones
                Select fila.Field(Of Decimal)("Cantidad")).Sum
        Txt_CantidadTotal.Text = FormatNumber(suma, ConfigPOS.Interfaces.NumDecimalesCantidad)
    End Sub
    Private Sub Frm_NotaCreditoDeProveedorUbicaciones_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub
    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click
        Try
            If Me.ModoEdicion = True Then

                ' Finds the rows already stored for this article and document line so they can be
                ' removed before the edited set is imported, which keeps a second save from
                ' duplicating them.
                Dim arrDatos() = Frm_NotaCreditoDeProveedor.DatosNotaCreditoProveedor.Tables("UBICACIONES").Select(String.Format("CodArticulo = '{0}' And NroLineaDoc = {1}", Lbl_CodArticulo.Text, NroLineaDoc))

                If arrDatos.Length > 0 Then
                    For Each MyRow As DataRow In arrDatos
                        Frm_NotaCreditoDeProveedor.DatosNotaCreditoProveedor.Tables("UBICACIONES").Rows.Remove(MyRow)
                    Next
                End If

                Frm_NotaCreditoDeProveedor.DatosNotaCreditoProveedor.AcceptChanges()

                For Each mRow As DataRow In Me.DatosUbicaciones.Rows
                    ' ImportRow copies each row into the parent table; the working table keeps its
                    ' own rows.
                    Frm_NotaCreditoDeProveedor.DatosNotaCreditoProveedor.Tables("UBICACIONES").ImportRow(mRow)
                Next

                Frm_NotaCreditoDeProveedor.DatosNotaCreditoProveedor.AcceptChanges()

                ' Renumbers NroLinea 1..n across the whole UBICACIONES table, all articles
                ' included, which also replaces the 0 placeholder set when a row is added; three
                ' rows get 1, 2 and 3 in table order.
                Dim iCont As Integer = 0

                For Each mRow As DataRow In Frm_NotaCreditoDeProveedor.DatosNotaCreditoProveedor.Tables("UBICACIONES").Rows
                    iCont += 1
                    mRow.Item("NroLinea") = iCont
                Next

                Frm_NotaCreditoDeProveedor.DatosNotaCreditoProveedor.AcceptChanges()

                ' The edit path is the only one that calls TotalizarLineas.
                Frm_NotaCreditoDeProveedor.TotalizarLineas()
            Else
                ' The parent's quantity box gets the location total before the parent's validation
                ' and add calls run.
                Frm_NotaCreditoDeProveedor.Txt_Cantidad.Text = CDec(Txt_CantidadTotal.Text)

                ' A result of "0" means the article passed validation; any other result leaves the
                ' form open without a message from this form.
                If Frm_NotaCreditoDeProveedor.ValidarArticuloAgregar() = "0" Then

                    Dim sMsj As String = ""

                    ' AgregarArticulo returns "0" on success and otherwise a message, which the
                    ' Else branch shows.
                    sMsj = Frm_NotaCreditoDeProveedor.AgregarArticulo(Me.NroLineaDocBase)

                    If sMsj = "0" Then

                        ' First throws when no LINE row matches this article and line, and the
                        ' outer Catch then shows the error and leaves the form open.
                        Dim arrLineasDoc As DataRow = (From fila In Frm_NotaCreditoDeProveedor.DatosNotaCreditoProveedor.Tables("LINE").Select(String.Format("CodArticulo = '{0}' And NroLinea = {1}", Lbl_CodArticulo.Text, Me.NroLineaDoc))
                                                       Select fila).First

                        Dim arrDatos() = Frm_NotaCreditoDeProveedor.DatosNotaCreditoProveedor.Tables("UBICACIONES").Select(String.Format("CodArticulo = '{0}' And NroLineaDoc = {1}", Lbl_CodArticulo.Text, Me.NroLineaDoc))

                        If arrDatos.Length > 0 Then
                            For Each MyRow As DataRow In arrDatos
                                Frm_NotaCreditoDeProveedor.DatosNotaCreditoProveedor.Tables("UBICACIONES").Rows.Remove(MyRow)
                            Next
                        End If

                        Frm_NotaCreditoDeProveedor.DatosNotaCreditoProveedor.AcceptChanges()

                        For Each mRow As DataRow In Me.DatosUbicaciones.Rows
                            Frm_NotaCreditoDeProveedor.DatosNotaCreditoProveedor.Tables("UBICACIONES").ImportRow(mRow)
                        Next

                        Dim iCont As Integer = 0

                        For Each mRow As DataRow In Frm_NotaCreditoDeProveedor.DatosNotaCreditoProveedor.Tables("UBICACIONES").Rows
                            iCont += 1
                            mRow.Item("NroLinea") = iCont
                        Next

                        Frm_NotaCreditoDeProveedor.DatosNotaCreditoProveedor.AcceptChanges()
                    Else
                        ' The same text goes to the banner and to a message box.
                        MensajeLocal(sMsj, Globales.TipoMensaje.Advertencia)
                        MsgBox(sMsj)
                        Exit Sub
                    End If
                Else
                    Exit Sub
                End If
            End If

            ' Tells the parent that the locations were saved; Btn_Cancelar sets the same flag to
            ' False.
            Frm_NotaCreditoDeProveedor.ContinuaAgregarSeriales = True
            Me.Close()
            Me.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        Frm_NotaCreditoDeProveedor.ContinuaAgregarSeriales = False
        Me.Close()
        Me.Dispose()
    End Sub
    Private Sub DarFormato()
        ' Binds the working table and hides every column, then shows only CodUbicacion and
        ' Cantidad.
        Grd_Ubicacion.DataSource = DatosUbicaciones
        For i As Integer = 0 To (Grd_Ubicacion.ColumnCount - 1)
            Grd_Ubicacion.Columns(i).Visible = False
        Next

        Grd_Ubicacion.Columns("CodUbicacion").Visible = True

        Grd_Ubicacion.Columns("Cantidad").Visible = True

        Grd_Ubicacion.Columns("CodUbicacion").HeaderText = "Ubicación"
        Grd_Ubicacion.Columns("Cantidad").HeaderText = "Cantidad"

        Grd_Ubicacion.Columns("CodUbicacion").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        Grd_Ubicacion.Columns("Cantidad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        ' Builds a standard numeric format from the configured decimal count, so a setting of 2
        ' gives "N2" and shows 1234.5 as 1,234.50.
        Grd_Ubicacion.Columns("Cantidad").DefaultCellStyle.Format = String.Format("N{0}", ConfigPOS.Interfaces.NumDecimalesCantidad)

        Grd_Ubicacion.Columns("CodUbicacion").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Grd_Ubicacion.Columns("Cantidad").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
    End Sub
    Private Sub Txt_Contidad_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Cantidad.KeyDown
        ' SoloNum filters the key first, then Enter adds the row without waiting for a button
        ' click.
        SoloNum(sender, e)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Btn_Agregar.PerformClick()
        End If
    End Sub
    Private Sub Btn_Agregar_Click(sender As Object, e As EventArgs) Handles Btn_Agregar.Click
        Try
            ' Checks run in order: empty code, repeated code, empty quantity, quantity too small,
            ' stock, and then the line ceiling; the first one that fails stops the add.
            If Len(Trim(Txt_CodUbicacion.Text)) = 0 Then
                MensajeLocal("Debe introducir una Ubicación", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            ' A repeated location clears both inputs before the warning.
            If ComprobarUbicacionAgregado(Txt_CodUbicacion.Text) = True Then
                Call LimpiarControlesNotaCreditoDeProveedor()
                MensajeLocal("La Ubicación ya se encuntra agregada", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            If Len(Trim(Txt_Cantidad.Text)) = 0 Then
                MensajeLocal("Debe introducir una cantidad", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            ' Rejects zero, negatives and anything below 0.000001, for example 0.0000005.
            If CDec(Txt_Cantidad.Text) = 0 Or CDec(Txt_Cantidad.Text) < 0.000001 Then
                MensajeLocal("La cantidad a agregar debe ser mayor a cero", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            '-> Validar la existencia
            If CDec(Txt_Existencia.Text) < (CDec(Txt_Cantidad.Text) * FactorUM) Then
                ' Stock is compared in base units: with FactorUM 12, entering 3 needs an existence
                ' of at least 36.
                MensajeLocal("La cantidad a agregar es mayor a la existencia actual", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            '-> Buscar la cantidad a asginar
            Dim FilasLinea = From fila In Frm_NotaCreditoDeProveedor.DatosNotaCreditoProveedor.Tables("LINE")
                             Where fila.Field(Of Integer)("NroLinea") = NroLineaDoc
            ' The ceiling is the sum of Cantidad over the LINE rows whose NroLinea equals
            ' NroLineaDoc.
            Dim SumaCantidades As Decimal = FilasLinea.Sum(Function(fila) fila.Field(Of Decimal)("Cantidad"))

            '-> Validar la cantidad a agregar
            Dim SumaCantidadesUbicaciones = (From fila In Me.DatosUbicaciones
                                             Select fila.Field(Of Decimal)("Cantidad")).Sum
            ' With a line quantity of 10 and 6 already assigned, entering 5 gives 11 and is
            ' rejected, while 4 is accepted.
            If SumaCantidadesUbicaciones + CDec(Txt_Cantidad.Text) > SumaCantidades Then
                MensajeLocal("La cantidad supera a la cantidad a asignar", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            Dim MyRow As DataRow = Me.DatosUbicaciones.NewRow
            MyRow.Item("NumDoc") = Frm_NotaCreditoDeProveedor.Txt_NumDocumento.Text
            ' A 0 placeholder that Btn_Guardar replaces when it renumbers the parent table.
            MyRow.Item("NroLinea") = 0
            MyRow.Item("NroLineaDoc") = Me.NroLineaDoc
            ' Count plus one stays unique only because Btn_Eliminar renumbers after each delete.
            MyRow.Item("NroLineaUbic") = Me.DatosUbicaciones.Rows.Count + 1
            MyRow.Item("CodArticulo") = Lbl_CodArticulo.Text
            MyRow.Item("CodUbicacion") = Txt_CodUbicacion.Text
            MyRow.Item("Cantidad") = CDec(Txt_Cantidad.Text)
            ' Stores the quantity in base units, for example 3 × 12 = 36.
            MyRow.Item("CantidadXUndMed") = CDec(Txt_Cantidad.Text) * FactorUM
            Me.DatosUbicaciones.Rows.Add(MyRow)

            Dim suma As Decimal = (From fila In Me.DatosUbicaciones
                            Select fila.Field(Of Decimal)("Cantidad")).Sum
            Txt_CantidadTotal.Text = FormatNumber(suma, ConfigPOS.Interfaces.NumDecimalesCantidad)

            Call LimpiarControlesNotaCreditoDeProveedor()
        Catch ex As Exception
            ' A non-numeric quantity or existence makes CDec throw, and the error lands here and
            ' the inputs are cleared.
            MsgBox(ex.Message)
            Call LimpiarControlesNotaCreditoDeProveedor()
        End Try
    End Sub
    Private Sub LimpiarControlesNotaCreditoDeProveedor()
        Txt_CodUbicacion.Text = ""
        ' Resets the quantity to zero, shown with 2 or 0 decimals depending on PermiteDecimales.
        Txt_Cantidad.Text = FormatNumber(0, If(Me.PermiteDecimales = True, 2, 0))
        Txt_CodUbicacion.Focus()
    End Sub
    Private Function ComprobarUbicacionAgregado(ByVal CodUbicacion As String) As Boolean
        ' This is a case-sensitive match on the trimmed codes.
        Dim suma As Integer = (From fila In Me.DatosUbicaciones
                    Where Trim(fila.Field(Of String)("CodUbicacion")) = Trim(CodUbicacion)).Count
        ' True when at least one stored row has the same code.
        Return (If(suma > 0, True, False))
    End Function
    Private Sub Btn_Eliminar_Click(sender As Object, e As EventArgs) Handles Btn_Eliminar.Click
        Try
            If Grd_Ubicacion.Rows.Count > 0 Then
                Dim Myrow As DataGridViewRow
                Try
                    ' Falls back to the first grid row if reading CurrentRow throws.
                    Myrow = Grd_Ubicacion.CurrentRow
                Catch ex As Exception
                    Myrow = Grd_Ubicacion.Rows(0)
                End Try

                ' Matches the grid row to its data row by NroLineaUbic, which must be unique;
                ' First throws if no row matches.
                Dim DetRow As DataRow = (From fila In Me.DatosUbicaciones.Select(String.Format("NroLineaUbic='{0}'", Myrow.Cells("NroLineaUbic").Value))
                                         Select fila).First

                Me.DatosUbicaciones.Rows.Remove(DetRow)
                Me.DatosUbicaciones.GetChanges()

                Dim idx As Integer = 0
                ' Renumbers the remaining rows 1..n so the next add still gets a unique number;
                ' deleting 2 from 1, 2, 3 leaves 1 and 2.
                For Each Fila As DataRow In Me.DatosUbicaciones.Rows
                    idx = idx + 1
                    Fila.Item("NroLineaUbic") = idx
                Next

                Me.DatosUbicaciones.GetChanges()

                Dim suma As Decimal = (From fila In Me.DatosUbicaciones
                                Select fila.Field(Of Decimal)("Cantidad")).Sum
                Txt_CantidadTotal.Text = FormatNumber(suma, ConfigPOS.Interfaces.NumDecimalesCantidad)
            Else
                MensajeLocal("No se encuentra ningun registro para eliminar", Globales.TipoMensaje.Advertencia)
            End If

            ' Commits the remove and the renumbering so the table holds no pending row states.
            Me.DatosUbicaciones.AcceptChanges()

            Txt_CodUbicacion.Focus()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        ' Hides the banner once, on the first tick after MensajeLocal starts the timer.
        Timer1.Stop()
    End Sub
    ''' <summary>
    ''' A warning shows a red banner for 10 seconds and a success shows a green one for 5 seconds;
    ''' any other Tipo changes nothing.
    ''' </summary>
    Friend Sub MensajeLocal(Mensaje As String, Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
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
    Private Sub Btn_Buscar_Click(sender As Object, e As EventArgs) Handles Btn_Buscar.Click

        ' Opens the shared search form modally with the location-search case for this screen.
        Dim Obj As New Frm_Busqueda
        Obj.StartPosition = FormStartPosition.CenterScreen

        Obj.Caso = "BUSQUEDA_UBICACION_NOTA_CREDITO_PROVEEDOR_FACTURA"
        Obj.Text = "Buscar Ubicaciones"
        Obj.Lbl_Buscar.Text = "Ubicación"
        Obj.TopMost = True
        Obj.Txt_Filtro.Focus()
        Obj.ShowDialog()

    End Sub
End Class
