' Collects the lots of one supplier invoice line in a dialog and then writes them into the invoice
' form's data. The user enters a lot number, an expiry date and a quantity, and each entry becomes
' a row in DatosLotes, which is shown in the grid with a running total. On save in edit mode, the
' line's existing LOTES rows are replaced, every LOTES row is renumbered, the LINE row's Lote and
' Cantidad are rewritten, and the invoice is re-totalled. In add mode, the code first asks for a
' unit cost in Frm_Monto and continues only if the shared ContinuarAgregarArticulo flag is True
' when that dialog closes; it then adds the article through the invoice form and attaches the
' lots. Callers set the public fields before showing the form, and read
' Frm_FacturaDeProveedor.ContinuaAgregarSeriales to learn whether the dialog was saved or
' cancelled.
Imports System.Linq
Imports System.Data.OleDb
Imports System.Data
Imports System.Math
Imports System.IO.File

Public Class Frm_FacturaDeProveedorLotes
    ''' <summary>
    ''' Identifies the invoice line. It is written into new lot rows and placed unquoted into the
    ''' Select filters on LOTES (NroLineaDoc) and LINE (NroLinea).
    ''' </summary>
    Public NroLineaDoc As Integer = -1
    ''' <summary>
    ''' Multiplies each lot's quantity into CantidadXUndMed when the lot is added. Because it is an
    ''' Integer, a quantity of 2.5 with a factor of 12 gives 30.
    ''' </summary>
    Public FactorUM As Integer = 1
    ''' <summary>
    ''' Chooses the key filter for the quantity box, and whether that box resets to "0.00" or to
    ''' "0".
    ''' </summary>
    Public PermiteDecimales As Boolean = False
    Public ModoEdicion As Boolean = False
    ''' <summary>
    ''' Working set of lots, bound to the grid and copied into LOTES on save. It must already have
    ''' the columns written in Btn_Agregar, with Cantidad typed Decimal, because it is read with
    ''' Field(Of Decimal).
    ''' </summary>
    Public DatosLotes As New DataTable
    ''' <summary>
    ''' Shared, so a single value serves every instance. It is reset to False just before the cost
    ''' dialog and tested just after it closes.
    ''' </summary>
    Public Shared ContinuarAgregarArticulo As Boolean = False
    Private Sub Frm_FacturaDeProveedorLotes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Mostrar Lotes
        Globales.FormatearGrid(Grd_Lotes)
        DarFormato()
        Txt_NroLote.Focus()
        'Calcular Total
        Dim SumCantidad As Decimal = DatosLotes.AsEnumerable().Sum(Function(b) b.Field(Of Decimal)("Cantidad"))
        Txt_CantidadTotal.Text = FormatNumber(SumCantidad, ConfigPOS.Interfaces.NumDecimalesCantidad)
    End Sub

    Private Sub Frm_FacturaDeProveedorLotes_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' The form disposes itself while closing, so each use needs a new instance.
        Dispose()
    End Sub

    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click
        Try
            'Actualizar articulo
            If ModoEdicion = True Then
                'Eliminar lotes del Datatable
                Dim FilasEliminar() As DataRow = Frm_FacturaDeProveedor.DatosFactProveedor.Tables("LOTES").Select(String.Format("CodArticulo = '{0}' And NroLineaDoc = {1}", Lbl_CodArticulo.Text, NroLineaDoc))
                If FilasEliminar.Length > 0 Then
                    For Each row As DataRow In FilasEliminar
                        Frm_FacturaDeProveedor.DatosFactProveedor.Tables("LOTES").Rows.Remove(row)
                    Next
                End If
                Frm_FacturaDeProveedor.DatosFactProveedor.AcceptChanges()
                'Agregar nuevo lote del Datatable
                For Each Fila As DataRow In DatosLotes.Rows
                    ' ImportRow copies each row's values into LOTES. The copies still carry
                    ' NroLinea 0 from Btn_Agregar until the renumbering below.
                    Frm_FacturaDeProveedor.DatosFactProveedor.Tables("LOTES").ImportRow(Fila)
                Next
                Frm_FacturaDeProveedor.DatosFactProveedor.AcceptChanges()
                'Actualizar numeración
                Dim Secuencial As Integer = 0
                ' Renumbers NroLinea over the whole LOTES table, not just this line, in table
                ' order. For example, 5 rows with 2 removed and 3 imported become 6 rows numbered
                ' 1 to 6.
                For Each Fila As DataRow In Frm_FacturaDeProveedor.DatosFactProveedor.Tables("LOTES").Rows
                    Secuencial += 1
                    Fila.Item("NroLinea") = Secuencial
                Next
                Frm_FacturaDeProveedor.DatosFactProveedor.AcceptChanges()
                'Extraer Linea que editar
                Dim RowLine As DataRow = Frm_FacturaDeProveedor.DatosFactProveedor.Tables("LINE").Select(String.Format("CodArticulo = '{0}' And NroLinea = {1}", Lbl_CodArticulo.Text, NroLineaDoc)).First
                'Actualizar Lote y Cantidad Totalizada
                Dim Lote As String = ""
                ' Joins the lot numbers with "/", so lots A1, B2 and C3 give "A1/B2/C3". An empty
                ' DatosLotes gives an empty Lote.
                For i As Integer = 0 To DatosLotes.Rows.Count - 1 Step 1
                    If i = 0 Then
                        Lote += String.Format("{0}", DatosLotes.Rows(i).Item("Lote"))
                    Else
                        Lote += String.Format("/{0}", DatosLotes.Rows(i).Item("Lote"))
                    End If
                Next
                RowLine.Item("Lote") = Lote
                ' The sum of the lot quantities, without the display rounding of
                ' NumDecimalesCantidad.
                RowLine.Item("Cantidad") = DatosLotes.AsEnumerable().Sum(Function(b) b.Field(Of Decimal)("Cantidad"))
                ' Uses the LINE row's own FactorUM rather than the form field. A total of 4.5 with
                ' FactorUM 12 gives 54.
                RowLine.Item("CantidadXUndMed") = RowLine.Item("Cantidad") * CDec(RowLine.Item("FactorUM"))
                'Actualizar el Total
                Frm_FacturaDeProveedor.TotalizarLineas()
            Else
                'Agregar Articulo
                ContinuarAgregarArticulo = False
                ' Add path: the cost prompt is captioned by the invoice currency and prefilled
                ' with Txt_Costo to 2 decimals. A non-numeric cost makes CDec throw, and the outer
                ' Catch shows the error.
                Dim frmMonto As New Frm_Monto With {.Caso = "COSTO_FACTURA_PROVEEDOR", .StartPosition = FormStartPosition.CenterScreen, .TopMost = True}
                frmMonto.Text = If(Frm_FacturaDeProveedor.Cmb_Moneda.Text = "USD", "Ingrese Costo USD", "Ingrese Costo Bs")
                frmMonto.txt_filtro.MaxLength = 15
                frmMonto.Lbl_nombre.Text = "Costo Unid."
                frmMonto.Lbl_Codigo.Text = Lbl_CodArticulo.Text
                frmMonto.Lbl_Descripcion.Text = Lbl_NomArticulo.Text
                frmMonto.PermiteDecimal = True
                frmMonto.txt_filtro.Text = FormatNumber(CDec(Frm_FacturaDeProveedor.Txt_Costo.Text), 2)
                frmMonto.Fila = -1
                frmMonto.BringToFront()
                frmMonto.txt_filtro.SelectAll()
                frmMonto.txt_filtro.Focus()
                frmMonto.ShowDialog()
                ' ShowDialog is modal, so the flag is read only after the cost dialog has closed.
                If ContinuarAgregarArticulo = False Then
                    Exit Sub
                Else
                    'Establecer la Cantidad de Articulo a Agregar
                    Frm_FacturaDeProveedor.Txt_Cantidad.Text = CDec(Txt_CantidadTotal.Text)
                    'Agregar Articulo
                    If Frm_FacturaDeProveedor.ValidarArticuloAgregar = "0" Then
                        'Validar si Continuar Agregando Series
                        Dim Msg As String = ""
                        ' AgregarArticulo returns "0" on success; any other text is treated as the
                        ' error message, which is shown in both the banner and a message box.
                        Msg = Frm_FacturaDeProveedor.AgregarArticulo
                        If Msg = "0" Then
                            'Actualizar Lote y Cantidad Totalizada
                            Dim RowLine As DataRow = Frm_FacturaDeProveedor.DatosFactProveedor.Tables("LINE").Select(String.Format("CodArticulo = '{0}' And NroLinea = {1}", Lbl_CodArticulo.Text, NroLineaDoc)).First
                            'Actualizar Lote y Cantidad Totalizada
                            Dim Lote As String = ""
                            ' Builds the same "/"-joined lot text as the edit path, for the LINE
                            ' row found by article code and NroLineaDoc.
                            For i As Integer = 0 To DatosLotes.Rows.Count - 1 Step 1
                                If i = 0 Then
                                    Lote += String.Format("{0}", DatosLotes.Rows(i).Item("Lote"))
                                Else
                                    Lote += String.Format("/{0}", DatosLotes.Rows(i).Item("Lote"))
                                End If
                            Next
                            RowLine.Item("Lote") = Lote
                            ' Clears any LOTES rows already held for this line, so lots from an
                            ' earlier attempt are not duplicated by the import below.
                            Dim FilasEliminar() As DataRow = Frm_FacturaDeProveedor.DatosFactProveedor.Tables("LOTES").Select(String.Format("CodArticulo = '{0}' And NroLineaDoc = {1}", Lbl_CodArticulo.Text, NroLineaDoc))
                            If FilasEliminar.Length > 0 Then
                                For Each row As DataRow In FilasEliminar
                                    Frm_FacturaDeProveedor.DatosFactProveedor.Tables("LOTES").Rows.Remove(row)
                                Next
                            End If
                            Frm_FacturaDeProveedor.DatosFactProveedor.AcceptChanges()
                            'Agregar nuevo lote del Datatable
                            For Each Fila As DataRow In DatosLotes.Rows
                                Frm_FacturaDeProveedor.DatosFactProveedor.Tables("LOTES").ImportRow(Fila)
                            Next
                            'Actualizar numeración
                            Dim Secuencial As Integer = 0
                            ' Renumbers NroLinea across all LOTES rows, as in the edit path.
                            For Each Fila As DataRow In Frm_FacturaDeProveedor.DatosFactProveedor.Tables("LOTES").Rows
                                Secuencial += 1
                                Fila.Item("NroLinea") = Secuencial
                            Next
                            Frm_FacturaDeProveedor.DatosFactProveedor.AcceptChanges()
                        Else
                            MensajeLocal(Msg)
                            MsgBox(Msg)
                            Exit Sub
                        End If
                    Else
                        Exit Sub
                    End If
                End If
            End If
            ' Reached only when saving completes. Every Exit Sub above leaves the flag as it was
            ' and keeps the dialog open.
            Frm_FacturaDeProveedor.ContinuaAgregarSeriales = True
            Me.Close()
            Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        ' Tells the invoice form that lot entry was abandoned.
        Frm_FacturaDeProveedor.ContinuaAgregarSeriales = False
        Me.Close()
        Dispose()
    End Sub
    'Mostrar Datos
    Private Sub DarFormato()
        ' Binds the grid to DatosLotes, hides every column, then shows only lot, quantity and
        ' expiry date.
        Grd_Lotes.DataSource = DatosLotes
        For i As Integer = 0 To Grd_Lotes.ColumnCount - 1 Step 1
            Grd_Lotes.Columns.Item(i).Visible = False
        Next
        Grd_Lotes.Columns.Item("Lote").Visible = True
        Grd_Lotes.Columns.Item("Cantidad").Visible = True
        Grd_Lotes.Columns.Item("FechaExpiracion").Visible = True

        Grd_Lotes.Columns.Item("Lote").HeaderText = "Nor. Lote"
        Grd_Lotes.Columns.Item("Cantidad").HeaderText = "Cantidad"
        Grd_Lotes.Columns.Item("FechaExpiracion").HeaderText = "Fecha Expiracion"

        Grd_Lotes.Columns.Item("Lote").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        Grd_Lotes.Columns.Item("Cantidad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Lotes.Columns.Item("FechaExpiracion").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        ' With NumDecimalesCantidad = 3 the format is "N3", so a quantity of 1234.5 displays as
        ' 1,234.500.
        Grd_Lotes.Columns.Item("Cantidad").DefaultCellStyle.Format = String.Format("N{0}", ConfigPOS.Interfaces.NumDecimalesCantidad)
        Grd_Lotes.Columns.Item("FechaExpiracion").DefaultCellStyle.Format = "d"

        Grd_Lotes.Columns.Item("Lote").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Grd_Lotes.Columns.Item("Cantidad").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Grd_Lotes.Columns.Item("FechaExpiracion").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
    End Sub
    'Pasar al campo siguiente
    Private Sub Txt_NroLote_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_NroLote.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            ' Enter moves focus from the lot number to the expiry date instead of being passed on
            ' to the text box.
            Dtp_FechaExpiracion.Focus()
            Dtp_FechaExpiracion.PerformLayout()
        End If
    End Sub

    Private Sub Txt_Contidad_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_Cantidad.KeyDown
        ' The digit filter is applied to every key. Enter then submits the lot, the same as
        ' clicking Btn_Agregar.
        If PermiteDecimales = True Then
            Call SoloNum(sender, e)
        Else
            Call SoloNumEntero(sender, e)
        End If
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Btn_Agregar.PerformClick()
        End If
    End Sub

    Private Sub Btn_Agregar_Click(sender As Object, e As EventArgs) Handles Btn_Agregar.Click
        Try
            'Validaciones
            If Len(Trim(Txt_NroLote.Text)) = 0 Then
                MensajeLocal("Debe introducir un número de lote")
                Exit Sub
            ElseIf ComprobarLoteAgregado(Txt_NroLote.Text) Then
                LimpiarControlesFacturaDeProveedor()
                MensajeLocal("El número de lote ya está agregado")
                Exit Sub
            End If
            If Len(Trim(Txt_Cantidad.Text)) = 0 Then
                MensajeLocal("Debe introducir una cantidad")
                Exit Sub
            ElseIf CDec(Txt_Cantidad.Text) = 0 Or CDec(Txt_Cantidad.Text) < 0.000001 Then
                MensajeLocal("La cantidad a agregar debe ser mayor a cero")
                Exit Sub
            End If
            'Agregar Lote
            Dim Lotes As DataRow
            Lotes = DatosLotes.NewRow()
            Lotes.Item("NumDoc") = Frm_FacturaDeProveedor.Txt_NumDocumento.Text
            ' Placeholder value; NroLinea is reassigned across LOTES on save.
            Lotes.Item("NroLinea") = 0
            Lotes.Item("NroLineaDoc") = NroLineaDoc
            ' Numbers lots 1 to n within the dialog. Btn_Eliminar keeps the sequence gap-free, so
            ' this stays unique.
            Lotes.Item("NroLineaLote") = DatosLotes.Rows.Count + 1
            Lotes.Item("CodArticulo") = Lbl_CodArticulo.Text
            Lotes.Item("Lote") = Txt_NroLote.Text
            Lotes.Item("Cantidad") = CDec(Txt_Cantidad.Text)
            Lotes.Item("CantidadXUndMed") = CDec(Txt_Cantidad.Text) * FactorUM
            ' Keeps only the date part of the picker value, dropping the time.
            Lotes.Item("FechaExpiracion") = Dtp_FechaExpiracion.Value.Date
            DatosLotes.Rows.Add(Lotes)
            'Calcular Total
            Dim SumCantidad As Decimal = DatosLotes.AsEnumerable().Sum(Function(b) b.Field(Of Decimal)("Cantidad"))
            Txt_CantidadTotal.Text = FormatNumber(SumCantidad, ConfigPOS.Interfaces.NumDecimalesCantidad)
            'Limpiar
            LimpiarControlesFacturaDeProveedor()
        Catch ex As Exception
            MsgBox(ex.Message)
            LimpiarControlesFacturaDeProveedor()
        End Try
    End Sub

    Private Sub LimpiarControlesFacturaDeProveedor()
        Txt_NroLote.Text = ""
        Dtp_FechaExpiracion.Value = Date.Now
        ' Resets the quantity box to "0.00" when decimals are allowed, otherwise to "0".
        Txt_Cantidad.Text = FormatNumber(0, If(PermiteDecimales = True, 2, 0))
        Txt_NroLote.Focus()
    End Sub

    Private Function ComprobarLoteAgregado(Lote As String) As Boolean
        ' Compares the stored Lote with the text as typed, without trimming, so " A1" and "A1"
        ' count as different lots.
        Dim Cantidad As Integer = DatosLotes.AsEnumerable().Where(Function(b) b.Field(Of String)("Lote") = Lote).Count
        If Cantidad > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    'Eliminar Lote
    Private Sub Btn_Eliminar_Click(sender As Object, e As EventArgs) Handles Btn_Eliminar.Click
        Try
            If Grd_Lotes.Rows.Count > 0 Then
                Dim Fila As DataGridViewRow
                ' If reading CurrentRow throws, the first grid row is used instead.
                Try
                    Fila = Grd_Lotes.CurrentRow
                Catch ex As Exception
                    Fila = Grd_Lotes.Rows(0)
                End Try
                ' Finds the bound DataRow by NroLineaLote. This depends on the numbers being
                ' unique, which the renumbering below keeps true.
                Dim Row As DataRow = DatosLotes.Select(String.Format("NroLineaLote='{0}'", Fila.Cells("NroLineaLote").Value)).First
                DatosLotes.Rows.Remove(Row)
                DatosLotes.GetChanges()
                'Actualizar Linea
                Dim Contador As Integer = 0
                ' Closes the gap left by the deleted row: lots numbered 1, 2, 3 with lot 2 removed
                ' become 1, 2.
                For Each Linea As DataRow In DatosLotes.Rows
                    Contador += 1
                    Linea.Item("NroLineaLote") = Contador
                Next
                DatosLotes.GetChanges()
                'Calcular Total
                Dim SumCantidad As Decimal = DatosLotes.AsEnumerable().Sum(Function(b) b.Field(Of Decimal)("Cantidad"))
                Txt_CantidadTotal.Text = FormatNumber(SumCantidad, ConfigPOS.Interfaces.NumDecimalesCantidad)
            Else
                MensajeLocal("No se encuentra ningun serial para eliminar")
            End If
            ' Commits the removal and renumbering so DatosLotes has no pending row states when it
            ' is copied on save.
            DatosLotes.AcceptChanges()
            Txt_NroLote.Focus()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    'Temporizador
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Hides the message banner once the interval set in MensajeLocal has elapsed.
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub
    'Mensaje
    Friend Sub MensajeLocal(ByVal Mensaje As String, Optional ByVal Tipo As Integer = 1)
        ' Advertencia shows a red banner for 10 seconds and Exito a green one for 5 seconds. Any
        ' other Tipo value leaves the banner unchanged.
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia 'error message
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                ' Setting the interval and calling Start again restarts the countdown, so a new
                ' message gets its full display time.
                Timer1.Interval = 10000
                Timer1.Start()
            Case Globales.TipoMensaje.Exito 'correct message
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
