''' <summary>
''' Shows a modal dialog with a message, a caption and a read-only grid bound to a DataTable, and
''' returns which button closed it: 1 for BtnOk (or F2) and 2 for BtnCancelar (or Escape). Show
''' creates a fresh form, stores it and the layout case in Shared fields, and blocks on ShowDialog.
''' During Load, Darformato reads the Shared Caso to pick the grid layout. The button handlers write
''' the Shared IdBoton and close the stored form, and Show then returns that value.
''' </summary>
Public Class FrmMensajeLista
    Private Shared Caso As String = "1"
    ''' <summary>
    ''' Not reset by Show, so a dialog closed without either button returns the value left by the
    ''' previous call, or 0 if no button was ever clicked.
    ''' </summary>
    Private Shared IdBoton As Integer

    Private Shared nuevoMessageBox As FrmMensajeLista

    Public Overloads Function Show(texto As String, MensajeEtiqueta As String, Datos As DataTable, Optional Caso As String = "1") As Integer
        nuevoMessageBox = New FrmMensajeLista()
        nuevoMessageBox.Label2.Text = MensajeEtiqueta
        nuevoMessageBox.LblMensaje.Text = texto
        nuevoMessageBox.Grd_Datos.DataSource = Datos
        ' Must be set before ShowDialog, because Load (and so Darformato) runs inside that call
        ' and reads this Shared field.
        FrmMensajeLista.Caso = Caso
        nuevoMessageBox.ShowDialog()

        Return IdBoton
    End Function

    Private Sub btn_salir_Click(sender As System.Object, e As System.EventArgs) Handles BtnCancelar.Click
        IdBoton = 2
        ' Closing the modal form ends ShowDialog, so Show returns right after this.
        nuevoMessageBox.Close()
    End Sub

    Private Sub btn_procesar_Click(sender As System.Object, e As System.EventArgs) Handles BtnOk.Click
        IdBoton = 1
        nuevoMessageBox.Close()
    End Sub

    Private Sub FrmMensajeLista_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                BtnCancelar.PerformClick()
            Case Keys.F2
                BtnOk.PerformClick()
        End Select
    End Sub

    Private Sub FrmMensajeLista_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Activate()
        ' FormatearGrid runs first, so Darformato's per-column settings are applied after it and
        ' take precedence where they overlap.
        FormatearGrid(Grd_Datos)
        Darformato()
    End Sub

    Sub Darformato()
        ' Any Caso other than "1" or "2" leaves the columns as FormatearGrid and the binding
        ' produced them.
        Select Case Caso
            Case "1"
                ' Every column is hidden first, so only the columns named below are shown; the
                ' DataTable must contain each of those names.
                For i = 0 To Grd_Datos.Columns.Count - 1
                    Grd_Datos.Columns.Item(i).Visible = False
                Next
                Grd_Datos.Columns.Item("NumLineas").Visible = True
                Grd_Datos.Columns.Item("CodArticulo").Visible = True
                Grd_Datos.Columns.Item("Descripcion").Visible = True
                Grd_Datos.Columns.Item("Cantidad").Visible = True
                Grd_Datos.Columns.Item("NumLineas").HeaderText = "Nro.Línea"
                Grd_Datos.Columns.Item("CodArticulo").HeaderText = "Código Art."
                Grd_Datos.Columns.Item("Descripcion").HeaderText = "Descripción"
                Grd_Datos.Columns.Item("Cantidad").HeaderText = "Cantidad"
                Grd_Datos.Columns.Item("NumLineas").DisplayIndex = 1
                Grd_Datos.Columns.Item("CodArticulo").DisplayIndex = 2
                Grd_Datos.Columns.Item("Descripcion").DisplayIndex = 3
                Grd_Datos.Columns.Item("Cantidad").DisplayIndex = 4
                Grd_Datos.Columns.Item("CodArticulo").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
                Grd_Datos.Columns.Item("NumLineas").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
                Grd_Datos.Columns.Item("Descripcion").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
                Grd_Datos.Columns.Item("Cantidad").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
                Grd_Datos.Columns.Item("NumLineas").Width = 60
                Grd_Datos.Columns.Item("Cantidad").Width = 65
                Grd_Datos.Columns.Item("Descripcion").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                Grd_Datos.Columns.Item("CodArticulo").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
                Grd_Datos.Columns.Item("NumLineas").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopRight
                Grd_Datos.Columns.Item("Descripcion").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
                Grd_Datos.Columns.Item("Cantidad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopRight
                ' Builds a numeric format string from the configured decimals; for example, 2
                ' gives "N2", so 1234.5 shows as 1,234.50 with the current culture's separators.
                Grd_Datos.Columns.Item("Cantidad").DefaultCellStyle.Format = String.Format("N{0}", ConfigPOS.Interfaces.NumDecimalesCantidad)
                ' Rows are shown by line number in ascending order, whatever order the DataTable
                ' holds them in.
                Grd_Datos.Sort(Grd_Datos.Columns("NumLineas"), System.ComponentModel.ListSortDirection.Ascending)
            Case "2"
                For i = 0 To Grd_Datos.Columns.Count - 1
                    Grd_Datos.Columns.Item(i).Visible = False
                Next
                Grd_Datos.Columns.Item("NumLinea").Visible = True
                Grd_Datos.Columns.Item("EPC").Visible = True
                Grd_Datos.Columns.Item("TID").Visible = True
                Grd_Datos.Columns.Item("Estatus").Visible = True
                Grd_Datos.Columns.Item("Error").Visible = True
                Grd_Datos.Columns.Item("NumLinea").Width = 60
                Grd_Datos.Columns.Item("EPC").Width = 110
                Grd_Datos.Columns.Item("TID").Width = 150
                ' Userdata and Reserved get widths but stay hidden by the loop above; the table
                ' must still contain them.
                Grd_Datos.Columns.Item("Userdata").Width = 120
                Grd_Datos.Columns.Item("Reserved").Width = 120
                Grd_Datos.Columns.Item("Estatus").Width = 60
                Grd_Datos.Columns.Item("Error").Visible = True
        End Select


    End Sub

End Class
