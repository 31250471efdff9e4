''' <summary>
''' Lets the user split the received quantity of one transfer document line across storage
''' locations. The caller fills DatosUbicaciones, NroLineaDoc, FactorUM and PermiteDecimales before
''' showing the form. Each entry added here goes into that local table, and the running total is
''' capped by the line's quantity in the parent form's LINE table. Saving replaces the parent's
''' UBICACIONES rows for the same article and line with the local rows, renumbers them, retotals the
''' parent and sets its ContinuaAgregarSeriales flag. Cancelling only sets that flag to False.
''' </summary>
Public Class Frm_RecepcionTrasladosMercanciaUbicaciones
#Region "Variables,Constantes"
    ''' <summary>
    ''' With the default of -1 no LINE row matches, so the assignable quantity sums to 0 and every
    ''' positive quantity is rejected until the caller sets a real line number.
    ''' </summary>
    Public NroLineaDoc As Integer = -1
    Public Shared ContinuarAgregarArticulo As Boolean = False
    ''' <summary>
    ''' Converts an entered quantity into CantidadXUndMed. For example, 3 entered with a factor of
    ''' 12 stores 36.
    ''' </summary>
    Public FactorUM As Integer = 1
    Public PermiteDecimales As Boolean = False
    ''' <summary>
    ''' The grid binds straight to this table, so added and removed rows show at once. Cantidad must
    ''' be a non-null Decimal for the Field(Of Decimal) sums to work.
    ''' </summary>
    Public DatosUbicaciones As New DataTable
#End Region

    Private Sub Frm_RecepcionTrasladosMercanciaUbicaciones_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        FormatearGrid(Grd_Ubicacion)
        DarFormato()
        Txt_CodUbicacion.Focus()
        ' An empty table gives a total of 0.
        Txt_CantidadTotal.Text = FormatNumber(DatosUbicaciones.AsEnumerable().Sum(Function(b) b.Field(Of Decimal)("Cantidad")), ConfigPOS.Interfaces.NumDecimalesCantidad)
    End Sub

    Private Sub Frm_RecepcionTrasladosMercanciaUbicaciones_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Me.Dispose()
    End Sub

    Private Sub Btn_Guardar_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Guardar.Click
        Try
            ' Picks the rows saved earlier for this article and document line, so a second save
            ' replaces them instead of duplicating them.
            Dim DtResultadosEliminar As DataRow() = Frm_RecepcionTrasladosNORVALOR.DatosTraslados.Tables("UBICACIONES").Select(String.Format("CodArticulo = '{0}' And NroLineaDoc = {1}", Lbl_CodArticulo.Text, NroLineaDoc))
            If DtResultadosEliminar.Length > 0 Then
                For Each Dr In DtResultadosEliminar
                    Frm_RecepcionTrasladosNORVALOR.DatosTraslados.Tables("UBICACIONES").Rows.Remove(Dr)
                Next
            End If
            ' Commits pending changes across the whole DataSet, not just UBICACIONES.
            Frm_RecepcionTrasladosNORVALOR.DatosTraslados.AcceptChanges()
            For Each DR As DataRow In DatosUbicaciones.Rows
                ' ImportRow copies the local rows. Their NroLinea placeholder of 0 is overwritten
                ' by the renumbering just below.
                Frm_RecepcionTrasladosNORVALOR.DatosTraslados.Tables("UBICACIONES").ImportRow(DR)
            Next
            Frm_RecepcionTrasladosNORVALOR.DatosTraslados.AcceptChanges()

            Dim NroL As Integer = 0
            ' Renumbers every UBICACIONES row, for all articles, in table order. For example, 3
            ' existing rows plus 2 imported ones end up numbered 1 to 5.
            For Each DR As DataRow In Frm_RecepcionTrasladosNORVALOR.DatosTraslados.Tables("UBICACIONES").Rows
                NroL += 1
                DR("NroLinea") = NroL
            Next
            Frm_RecepcionTrasladosNORVALOR.DatosTraslados.AcceptChanges()
            ' Totals are recomputed only after the rows and numbering are final.
            Frm_RecepcionTrasladosNORVALOR.TotalizarLineas()
            Frm_RecepcionTrasladosNORVALOR.ContinuaAgregarSeriales = True
            Me.Close()
            Me.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Btn_Cancelar_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Cancelar.Click
        ' The parent tables are left unchanged, but entries already added stay in
        ' DatosUbicaciones.
        Frm_RecepcionTrasladosNORVALOR.ContinuaAgregarSeriales = False
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub DarFormato()
        Grd_Ubicacion.DataSource = DatosUbicaciones
        ' Hides every column, then shows two. NroLineaUbic stays hidden but its cell value is
        ' still read by Btn_Eliminar_Click.
        For I As Integer = 0 To Grd_Ubicacion.ColumnCount - 1
            Grd_Ubicacion.Columns(I).Visible = False
        Next
        Grd_Ubicacion.Columns("CodUbicacion").Visible = True
        Grd_Ubicacion.Columns("Cantidad").Visible = True

        Grd_Ubicacion.Columns("CodUbicacion").HeaderText = "Ubicación"
        Grd_Ubicacion.Columns("Cantidad").HeaderText = "Cantidad"

        Grd_Ubicacion.Columns("CodUbicacion").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        Grd_Ubicacion.Columns("Cantidad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        ' Uses the same decimal count as the total label.
        Grd_Ubicacion.Columns("Cantidad").DefaultCellStyle.Format = String.Format("N{0}", ConfigPOS.Interfaces.NumDecimalesCantidad)

        Grd_Ubicacion.Columns("CodUbicacion").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Grd_Ubicacion.Columns("Cantidad").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
    End Sub

    Private Sub Txt_Contidad_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Txt_Cantidad.KeyDown
        ' Keystrokes are filtered to decimal or whole numbers depending on PermiteDecimales. Enter
        ' then submits the entry through the add button.
        If PermiteDecimales Then
            SoloNum(sender, e)
        Else
            SoloNumEntero(sender, e)
        End If
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Btn_Agregar.PerformClick()
        End If
    End Sub

    Private Sub Btn_Agregar_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Agregar.Click
        Try
            ' Checks run in this order: empty location, duplicate location, empty quantity,
            ' quantity not above zero, quantity over the cap.
            If Len(Trim(Txt_CodUbicacion.Text)) = 0 Then
                MensajeLocal("Debe introducir una Ubicación", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            ' A duplicate also clears the quantity the user typed.
            If ComprobarUbicacionAgregado(Txt_CodUbicacion.Text) Then
                LimpiarControlesEntrada()
                MensajeLocal("La Ubicación ya se encuntra agregada", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            If Len(Trim(Txt_Cantidad.Text)) = 0 Then
                MensajeLocal("Debe introducir una cantidad", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            ' Non-numeric text makes CDec throw. The catch below shows the error and clears the
            ' inputs. Anything below 0.000001, negatives included, is rejected.
            If CDec(Txt_Cantidad.Text) = 0 Or CDec(Txt_Cantidad.Text) < 0.000001 Then
                MensajeLocal("La cantidad a agregar debe ser mayor a cero", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            ' The cap is the summed Cantidad of the LINE rows whose NroLinea equals NroLineaDoc.
            ' For example, with a line of 10 and 6 already placed, entering 5 gives 11 and is
            ' rejected, while 4 is accepted.
            Dim CantidadAsignar As Decimal = Frm_RecepcionTrasladosNORVALOR.DatosTraslados.Tables("LINE").AsEnumerable().Where(Function(b) b.Field(Of Integer)("NroLinea") = NroLineaDoc).Sum(Function(b) b.Field(Of Decimal)("Cantidad"))
            Dim CantidadAgregada As Decimal = DatosUbicaciones.AsEnumerable().Sum(Function(b) b.Field(Of Decimal)("Cantidad"))
            If CantidadAgregada + CDec(Txt_Cantidad.Text) > CantidadAsignar Then
                MensajeLocal("La cantidad supera a la cantidad a asignar", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If

            Dim NewRow As DataRow = DatosUbicaciones.NewRow()
            NewRow("NumDoc") = Frm_RecepcionTrasladosNORVALOR.Txt_NumDocumento.Text
            ' This is a placeholder; the real value is assigned when saving.
            NewRow("NroLinea") = 0
            NewRow("NroLineaDoc") = NroLineaDoc
            ' Count+1 stays unique only because deletion renumbers the remaining rows
            ' contiguously.
            NewRow("NroLineaUbic") = DatosUbicaciones.Rows.Count + 1
            NewRow("CodArticulo") = Lbl_CodArticulo.Text
            NewRow("CodUbicacion") = Txt_CodUbicacion.Text
            NewRow("Cantidad") = CDec(Txt_Cantidad.Text)
            NewRow("CantidadXUndMed") = CDec(Txt_Cantidad.Text) * FactorUM
            DatosUbicaciones.Rows.Add(NewRow)

            Txt_CantidadTotal.Text = FormatNumber(DatosUbicaciones.AsEnumerable().Sum(Function(b) b.Field(Of Decimal)("Cantidad")), ConfigPOS.Interfaces.NumDecimalesCantidad)

            LimpiarControlesEntrada()

        Catch ex As Exception
            MsgBox(ex.Message)
            LimpiarControlesEntrada()
        End Try
    End Sub

    Private Sub LimpiarControlesEntrada()
        Txt_CodUbicacion.Text = ""
        ' The quantity resets to a formatted zero, with 2 decimals when decimals are allowed and
        ' none otherwise.
        Txt_Cantidad.Text = FormatNumber(0, If(PermiteDecimales, 2, 0))
        Txt_CodUbicacion.Focus()
    End Sub

    Private Function ComprobarUbicacionAgregado(CodUbicacion As String) As Boolean
        ' Both sides are trimmed, so "A1 " counts as the already added "A1".
        Return DatosUbicaciones.AsEnumerable().Where(Function(b) Trim(b.Field(Of String)("CodUbicacion")) = Trim(CodUbicacion)).Count() > 0
    End Function

    Private Sub Btn_Eliminar_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Eliminar.Click
        Try
            If Grd_Ubicacion.Rows.Count > 0 Then
                Dim Rowselect As DataGridViewRow
                Try
                    ' If reading CurrentRow throws, the first grid row is used instead.
                    Rowselect = Grd_Ubicacion.CurrentRow
                Catch ex As Exception
                    Rowselect = Grd_Ubicacion.Rows.Item(0)
                End Try

                ' The hidden NroLineaUbic cell is matched back to its table row. If nothing
                ' matches, First throws and the outer catch shows the message.
                Dim DeleteRow As DataRow = DatosUbicaciones.Select(String.Format("NroLineaUbic='{0}'", Rowselect.Cells("NroLineaUbic").Value)).First
                DatosUbicaciones.Rows.Remove(DeleteRow)
                DatosUbicaciones.GetChanges()
                Dim NroLinea As Integer = 0
                ' Renumbers from 1 so the next Count+1 in Btn_Agregar_Click cannot collide. For
                ' example, deleting row 2 of 1, 2, 3 leaves 1, 2, and the next add gets 3.
                For Each DR As DataRow In DatosUbicaciones.Rows
                    NroLinea += 1
                    DR("NroLineaUbic") = NroLinea
                Next
                DatosUbicaciones.GetChanges()
                Txt_CantidadTotal.Text = FormatNumber(DatosUbicaciones.AsEnumerable().Sum(Function(b) b.Field(Of Decimal)("Cantidad")), ConfigPOS.Interfaces.NumDecimalesCantidad)
            Else
                MensajeLocal("No se encuentra ningun registro para eliminar", Globales.TipoMensaje.Advertencia)
            End If
            ' Runs whether or not a row was deleted.
            DatosUbicaciones.AcceptChanges()
            Txt_CodUbicacion.Focus()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Hides the message banner once the interval set by MensajeLocal elapses, and stops the timer
    ''' so it fires only once.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    ''' <summary>
    ''' Any Tipo other than the two handled values shows nothing.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia      'Error
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                ' Warnings stay visible for 10 seconds, twice as long as success messages. Start
                ' restarts the countdown if a message is already showing.
                Timer1.Interval = 10000  '10 sg
                Timer1.Start()
            Case Globales.TipoMensaje.Exito      'Info
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 5000  '5 sg
                Timer1.Start()
        End Select
    End Sub

    Private Sub Btn_Buscar_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Buscar.Click
        ' Shows the location search dialog modally. Nothing is read back from it here; it is
        ' disposed right after it closes.
        Dim Busqueda As New Frm_Busqueda
        With Busqueda
            .StartPosition = FormStartPosition.CenterScreen
            .Caso = "BUSQUEDA_UBICACION_TRASLADO_MERCANCIA_A_RECEPCIONAR"
            .Text = "Buscar Ubicaciones"
            .Lbl_Buscar.Text = "Ubicación"
            .TopMost = True
            .Txt_Filtro.Focus()
            .ShowDialog()
        End With
        Busqueda.Dispose()
    End Sub
End Class
