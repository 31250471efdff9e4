' Drives the supplier-document grid on the payment form: it lays out the columns, lets the user
' tick documents and enter the amounts paid on them, and keeps the form's totals up to date.
' Ticking a box commits at once, which raises CellValueChanged. That handler resets or recomputes
' the remaining amounts and calls TotalizarDocumentos, which sums the ticked rows of the
' DatosDocumentos "DOC" table. Paid amounts are entered through a modal Frm_Monto opened by Enter
' or double-click, which receives the DOC row index. The status label must read "Nueva Entrada"
' before the tick box can be edited or the dialog opened. A key filter on the in-cell text box
' admits digits, control keys and a single decimal separator.
Imports System.ComponentModel
Imports System.Runtime.InteropServices.WindowsRuntime
Imports BELRINIA.Globales
Imports DevComponents.Editors
Imports DevComponents.DotNetBar.Controls


Partial Public Class Frm_PagoProveedores
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Hides every column and makes it read-only first, then shows nine. Any column not named here,
    ''' such as TipoDoc or MontoRestante, stays hidden and read-only. The Checked column is the only
    ''' one that can become editable, and only while the status is "Nueva Entrada".
    ''' </summary>
    Private Sub DarformatoDocumentos()
        For i = 0 To Grd_Documentos.Columns.Count - 1
            Grd_Documentos.Columns(i).Visible = False
            Grd_Documentos.Columns(i).ReadOnly = True
        Next

        Grd_Documentos.Columns("Checked").ReadOnly = (Lbl_Estatus.Text <> "Nueva Entrada")
        Grd_Documentos.Columns("Checked").Visible = (Lbl_Estatus.Text = "Nueva Entrada")
        Grd_Documentos.Columns("NroDoc").Visible = True
        Grd_Documentos.Columns("FechaDoc").Visible = True
        Grd_Documentos.Columns("DescTipoDoc").Visible = True
        Grd_Documentos.Columns("MonedaDoc").Visible = True
        Grd_Documentos.Columns("MontoDeuda").Visible = True
        Grd_Documentos.Columns("MontoDeudaUSD").Visible = True
        Grd_Documentos.Columns("MontoAbonado").Visible = True
        Grd_Documentos.Columns("MontoAbonadoUSD").Visible = True

        Grd_Documentos.Columns("Checked").HeaderText = "Sel."
        Grd_Documentos.Columns("NroDoc").HeaderText = "Nro. Doc."
        Grd_Documentos.Columns("FechaDoc").HeaderText = "Fecha Doc."
        Grd_Documentos.Columns("DescTipoDoc").HeaderText = "Tipo Doc."
        Grd_Documentos.Columns("MonedaDoc").HeaderText = "Moneda Doc."
        Grd_Documentos.Columns("MontoDeuda").HeaderText = "Monto Pendiente"
        Grd_Documentos.Columns("MontoDeudaUSD").HeaderText = "Monto Pendiente Usd"
        Grd_Documentos.Columns("MontoAbonado").HeaderText = "Monto Abonado"
        Grd_Documentos.Columns("MontoAbonadoUSD").HeaderText = "Monto Abonado Usd"

        Grd_Documentos.Columns("Checked").DisplayIndex = 0
        Grd_Documentos.Columns("NroDoc").DisplayIndex = 1
        Grd_Documentos.Columns("FechaDoc").DisplayIndex = 2
        Grd_Documentos.Columns("DescTipoDoc").DisplayIndex = 3
        Grd_Documentos.Columns("MonedaDoc").DisplayIndex = 4
        Grd_Documentos.Columns("MontoDeuda").DisplayIndex = 5
        Grd_Documentos.Columns("MontoDeudaUSD").DisplayIndex = 6
        Grd_Documentos.Columns("MontoAbonado").DisplayIndex = 7
        Grd_Documentos.Columns("MontoAbonadoUSD").DisplayIndex = 8

        ' Bolívar columns and USD columns get different format providers, so the same "C2" format
        ' renders each with its own currency symbol and separators.
        Grd_Documentos.Columns("MontoDeuda").DefaultCellStyle.FormatProvider = VenezuelaFormat
        Grd_Documentos.Columns("MontoAbonado").DefaultCellStyle.FormatProvider = VenezuelaFormat
        Grd_Documentos.Columns("MontoDeudaUSD").DefaultCellStyle.FormatProvider = USAFormat
        Grd_Documentos.Columns("MontoAbonadoUSD").DefaultCellStyle.FormatProvider = USAFormat

        Grd_Documentos.Columns("MontoDeuda").DefaultCellStyle.Format = "C2"
        Grd_Documentos.Columns("MontoDeudaUSD").DefaultCellStyle.Format = "C2"
        Grd_Documentos.Columns("MontoAbonado").DefaultCellStyle.Format = "C2"
        Grd_Documentos.Columns("MontoAbonadoUSD").DefaultCellStyle.Format = "C2"

        Grd_Documentos.Columns("FechaDoc").DefaultCellStyle.Format = "d"

        ' With Fill mode, the four amount columns share whatever width the fixed columns leave
        ' over.
        Grd_Documentos.Columns("MontoDeuda").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Grd_Documentos.Columns("MontoDeudaUSD").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Grd_Documentos.Columns("MontoAbonado").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Grd_Documentos.Columns("MontoAbonadoUSD").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

        Grd_Documentos.Columns("MontoDeuda").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Documentos.Columns("MontoDeudaUSD").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Documentos.Columns("MontoAbonado").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grd_Documentos.Columns("MontoAbonadoUSD").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

    End Sub

    ''' <summary>
    ''' A check-box cell keeps its new value uncommitted until focus leaves the cell. Committing as
    ''' soon as it turns dirty makes CellValueChanged fire right when the box is toggled, so the
    ''' totals refresh immediately.
    ''' </summary>
    Private Sub Grd_Documentos_CurrentCellDirtyStateChanged(sender As Object, e As EventArgs) Handles Grd_Documentos.CurrentCellDirtyStateChanged
        If Grd_Documentos.IsCurrentCellDirty Then
            Grd_Documentos.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

    Private Sub Grd_Documentos_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles Grd_Documentos.CellValueChanged

        ' A negative RowIndex means the header row. Only changes to the Checked column are
        ' handled, so the amount cells written below do not trigger more recalculation.
        If e.RowIndex >= 0 Then
            If e.ColumnIndex = Grd_Documentos.Columns("Checked").Index Then

                Try

                    Dim fila As DataGridViewRow = Grd_Documentos.Rows(e.RowIndex)

                    ' Unticking clears both paid amounts and restores the remaining amount to the
                    ' full debt. Ticking sets remaining to debt minus paid; for example, a debt of
                    ' 100 with 30 paid leaves 70. Any exception in this block is swallowed by the
                    ' empty Catch.
                    If Not fila.Cells("Checked").Value Then
                        fila.Cells("MontoAbonado").Value = 0D
                        fila.Cells("MontoRestante").Value = fila.Cells("MontoDeuda").Value
                        fila.Cells("MontoAbonadoUSD").Value = 0D
                        fila.Cells("MontoRestanteUSD").Value = fila.Cells("MontoDeudaUSD").Value
                    Else
                        fila.Cells("MontoRestante").Value = fila.Cells("MontoDeuda").Value - fila.Cells("MontoAbonado").Value
                        fila.Cells("MontoRestanteUSD").Value = fila.Cells("MontoDeudaUSD").Value - fila.Cells("MontoAbonadoUSD").Value
                    End If


                    ' The totals are read from the DOC table, not from the grid cells, so they
                    ' include the commit made by the dirty-state handler.
                    TotalizarDocumentos()

                Catch ex As Exception

                End Try

            End If

        End If

    End Sub



    ''' <summary>
    ''' Sums the debt and the paid amount, in both bolívares and USD, over rows whose Checked field
    ''' is True. Unticked rows add nothing, and an empty table gives 0. For example, ticked debts of
    ''' 100 and 50 produce a Total_APagar of 150.
    ''' </summary>
    Public Sub TotalizarDocumentos()

        Dim Total_APagar = 0D
        Dim Total_APagarUsd = 0D
        Dim Total_Abonado = 0D
        Dim Total_AbonadoUsd = 0D

        Total_APagar = (From S As DataRow In DatosDocumentos.Tables("DOC") Where S.Field(Of Boolean)("Checked") = True).Sum(Function(S As DataRow) S.Field(Of Decimal)("MontoDeuda"))

        Total_APagarUsd = (From S As DataRow In DatosDocumentos.Tables("DOC") Where S.Field(Of Boolean)("Checked") = True).Sum(Function(S As DataRow) S.Field(Of Decimal)("MontoDeudaUSD"))

        Txt_Total_APagar.Text = Total_APagar.ToString("C2", VenezuelaFormat)
        Txt_Total_APagarUsd.Text = Total_APagarUsd.ToString("C2", USAFormat)

        Total_Abonado = (From S As DataRow In DatosDocumentos.Tables("DOC") Where S.Field(Of Boolean)("Checked") = True).Sum(Function(S As DataRow) S.Field(Of Decimal)("MontoAbonado"))

        Total_AbonadoUsd = (From S As DataRow In DatosDocumentos.Tables("DOC") Where S.Field(Of Boolean)("Checked") = True).Sum(Function(S As DataRow) S.Field(Of Decimal)("MontoAbonadoUSD"))

        Txt_Total_Abonado.Text = Total_Abonado.ToString("C2", VenezuelaFormat)
        Txt_Total_AbonadoUsd.Text = Total_AbonadoUsd.ToString("C2", USAFormat)

    End Sub

#Region "PASAR A MODO EDICION Y DESPUES REGRESAR"

    ''' <summary>
    ''' Each time a cell editor appears, it is stored in cellTextBox so that the KeyDown and
    ''' KeyPress handlers declared with Handles attach to it. A non-text editor makes TryCast return
    ''' Nothing, which detaches those handlers.
    ''' </summary>
    Private Sub Grd_Documentos_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles Grd_Documentos.EditingControlShowing
        Try
            cellTextBox = TryCast(e.Control, DataGridViewTextBoxEditingControl)
        Catch ex As Exception
            MessageBox.Show("Comportamiento inesperado, consulte a soporte tecnico")
        End Try
    End Sub

    ''' <summary>
    ''' SoloNum runs on every key before the Enter check.
    ''' </summary>
    Private Sub cellTextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cellTextBox.KeyDown
        SoloNum(sender, e)
        Try
            If e.KeyCode = Keys.Enter Then

                ' Marking Enter as handled and calling EndEdit commits the typed value and keeps
                ' the key from reaching the grid.
                e.Handled = True

                Grd_Documentos.EndEdit()

                Dim columna As Integer = Grd_Documentos.CurrentCellAddress.X
                Dim fila As Integer = Grd_Documentos.CurrentCellAddress.Y
                Dim ColumnName As String = Grd_Documentos.Columns(columna).Name

                DatosDocumentos.GetChanges()

            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Filters characters typed into the cell editor. If the sender is not a TextBox, every key is
    ''' blocked.
    ''' </summary>
    Private Sub cellTextBox_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cellTextBox.KeyPress
        Dim texto As TextBox = TryCast(sender, TextBox)
        If texto Is Nothing Then
            e.Handled = True
            Exit Sub
        End If

        Dim esDecimal As Boolean
        Dim esNegativo As Boolean
        Dim esValido As Boolean = False

        Dim separadorDecimal As String = Nothing

        Select Case e.KeyChar

            ' Both comma and period are replaced by the decimal separator of the current column's
            ' format provider, falling back to the thread culture when the column has none. For
            ' example, in a column whose provider uses ",", a typed "." becomes ",".
            Case ",", "."
                ' Esto hace que de forma automática se ponga el separador decimal que tenga tu pc en ese momento
                Dim Pos As Point = Grd_Documentos.CurrentCellAddress

                Dim fmt As IFormatProvider = Grd_Documentos.Columns(Pos.X).DefaultCellStyle.FormatProvider
                Dim ci As System.Globalization.CultureInfo

                ci = If(fmt IsNot Nothing,
                    CType(fmt, System.Globalization.CultureInfo),
                    Threading.Thread.CurrentThread.CurrentCulture)

                separadorDecimal = ci.NumberFormat.NumberDecimalSeparator

                ' Only the first character of the separator is used as the replacement key.
                e.KeyChar = separadorDecimal(0)

                ' Verificamos el testo que está escrito y el que está seleccionado
                If (texto.TextLength = 0) OrElse
                   (texto.SelectionLength = texto.TextLength) OrElse
                   ((texto.TextLength = 1) AndAlso
                    ((texto.Text.Contains("-")) OrElse (Text.Contains("+")))) _
                       Then
                    ' Hacemos que en el control se ponga un cero delante del separador
                    ' decimal que hemos insertado
                    System.Windows.Forms.SendKeys.Send("{0}")
                    System.Windows.Forms.SendKeys.Send("{" + separadorDecimal + "}")
                    e.Handled = True ' Evitamos que se diga que no es un valor númerico
                    Exit Sub
                End If
                ' Setting esDecimal triggers the single-separator check at the end of the method.
                esDecimal = True
                esValido = True
            Case Else
                ' Digits and control characters such as Backspace pass; any other character is
                ' rejected here.
                Dim esDigito As Boolean = Char.IsDigit(e.KeyChar)
                Dim esControl As Boolean = Char.IsControl(e.KeyChar)

                If esDigito OrElse esControl Then
                    esValido = True
                Else
                    e.Handled = True
                    Exit Sub
                End If
        End Select

        ' A valid key typed while the whole text is selected starts from an empty box, so the key
        ' replaces the old value.
        If esValido And (texto.SelectionLength = texto.TextLength) Then
            texto.Text = String.Empty
        End If

        'Nos aseguramos de que el signo sólo se ha insertado una vez y al principio
        If esNegativo Then
            If (texto.SelectionStart <> 0) OrElse (texto.Text.IndexOf("-") >= 0) OrElse (texto.Text.IndexOf("+") >= 0) Then
                e.Handled = True
                Exit Sub

            End If
        End If

        ' A second separator is refused; for example, typing "," into "12,5" does nothing.
        If esDecimal Then
            ' Sólo puede haber un separador decimal
            If texto.Text.IndexOf(separadorDecimal) >= 0 Then
                e.Handled = True
            End If
        End If
    End Sub

#End Region

#Region "ModificarCeldaSeleccionada"

    ''' <summary>
    ''' Enter here reaches the grid only while no cell editor is active, because an active editor's
    ''' Enter is handled in cellTextBox_KeyDown.
    ''' </summary>
    Private Sub Grd_Documentos_KeyDown(sender As Object, e As KeyEventArgs) Handles Grd_Documentos.KeyDown
        If Grd_Documentos.RowCount = 0 Then Exit Sub
        Select Case e.KeyCode
            Case Keys.Enter
                ModificarCeldaSeleccionada()
                ' The totals are recomputed after the modal dialog closes, so an amount changed
                ' there is reflected.
                TotalizarDocumentos()
        End Select
    End Sub

    Private Sub Grd_Documentos_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grd_Documentos.CellDoubleClick
        If Grd_Documentos.RowCount = 0 Then Exit Sub

        ModificarCeldaSeleccionada()
        TotalizarDocumentos()
    End Sub

    ''' <summary>
    ''' Acts only when the status is "Nueva Entrada" and the current row is ticked. The dialog opens
    ''' for the bolívar or the USD paid column depending on which of the two cells is selected; any
    ''' other selected cell does nothing.
    ''' </summary>
    Private Sub ModificarCeldaSeleccionada()

        If Grd_Documentos.RowCount = 0 Then Exit Sub
        If Lbl_Estatus.Text <> "Nueva Entrada" Then
            Exit Sub
        End If

        Try
            Dim Fila_Actual As Integer = Grd_Documentos.CurrentCell.RowIndex
            Dim Fila As DataGridViewRow = Grd_Documentos.Rows(Fila_Actual)

            If Not Fila.Cells("Checked").Value Then Exit Sub

            If Fila.Cells("MontoAbonado").Selected Then

                ' The DataRow is found by NroDoc plus TipoDoc instead of by grid position, because
                ' the table index passed as Fila can differ from the grid row index. If no row
                ' matches, First throws and the outer Catch ends the method silently.
                Dim FilaRec As DataRow = DatosDocumentos.Tables("DOC").Select(String.Format("NroDoc='{0}' and TipoDoc='{1}'", Fila.Cells("NroDoc").Value, Fila.Cells("TipoDoc").Value)).First

                Dim _frmMONTO As New Frm_Monto
                ' Caso tells Frm_Monto which amount it is editing: the bolívar paid amount here,
                ' the USD one in the other branch.
                _frmMONTO.Caso = "MONTO_BS_ABONADO_FACT_PROVEEDOR"
                _frmMONTO.StartPosition = FormStartPosition.CenterScreen
                _frmMONTO.TopMost = True
                _frmMONTO.Text = "Ingrese Monto"
                _frmMONTO.txt_filtro.MaxLength = 15
                _frmMONTO.Lbl_nombre.Text = "Monto Bs"
                _frmMONTO.Label4.Visible = False
                _frmMONTO.Lbl_Codigo.Text = ""
                _frmMONTO.Label2.Text = "Nro. Doc."
                _frmMONTO.Lbl_Descripcion.Text = Fila.Cells("NroDoc").Value
                _frmMONTO.PermiteDecimal = True
                ' The current paid amount is prefilled with two decimals and selected, so typing
                ' replaces it outright.
                _frmMONTO.txt_filtro.Text = FormatNumber(CDec(Fila.Cells("MontoAbonado").Value), 2)
                _frmMONTO.Fila = DatosDocumentos.Tables("DOC").Rows.IndexOf(FilaRec)
                _frmMONTO.BringToFront()
                _frmMONTO.txt_filtro.SelectAll()
                _frmMONTO.txt_filtro.Focus()
                _frmMONTO.ShowDialog()

            ElseIf Fila.Cells("MontoAbonadoUSD").Selected Then

                Dim FilaRec As DataRow = DatosDocumentos.Tables("DOC").Select(String.Format("NroDoc='{0}' and TipoDoc='{1}'", Fila.Cells("NroDoc").Value, Fila.Cells("TipoDoc").Value)).First

                Dim _frmMONTO As New Frm_Monto
                ' Mirrors the bolívar branch, but for the USD paid column and its own Caso value.
                _frmMONTO.Caso = "MONTO_USD_ABONADO_FACT_PROVEEDOR"
                _frmMONTO.StartPosition = FormStartPosition.CenterScreen
                _frmMONTO.TopMost = True
                _frmMONTO.Text = "Ingrese Monto"
                _frmMONTO.txt_filtro.MaxLength = 15
                _frmMONTO.Lbl_nombre.Text = "Monto Usd"
                _frmMONTO.Label4.Visible = False
                _frmMONTO.Lbl_Codigo.Text = ""
                _frmMONTO.Label2.Text = "Nro. Doc."
                _frmMONTO.Lbl_Descripcion.Text = Fila.Cells("NroDoc").Value
                _frmMONTO.PermiteDecimal = True
                _frmMONTO.txt_filtro.Text = FormatNumber(CDec(Fila.Cells("MontoAbonadoUSD").Value), 2)
                _frmMONTO.Fila = DatosDocumentos.Tables("DOC").Rows.IndexOf(FilaRec)
                _frmMONTO.BringToFront()
                _frmMONTO.txt_filtro.SelectAll()
                _frmMONTO.txt_filtro.Focus()
                _frmMONTO.ShowDialog()

            End If

        Catch ex As Exception
        End Try
    End Sub

#End Region


End Class
