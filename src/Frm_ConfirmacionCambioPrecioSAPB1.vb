' Shows price changes waiting for confirmation in a grid and sends the rows the user checks to the
' web service for confirmation. Consultar loads a DataSet from Ws and binds its first table, and
' DarFormato lays out the columns again after each load and on every resize. Grid events commit
' each checkbox edit straight into that table, so Btn_Guardar_Click can select checked rows from
' the data rather than from the grid cells. A successful save writes one audit entry per confirmed
' row and then reloads the pending list. Typing in the filter box is debounced by TimerSearch
' before Buscar sets a row filter on the table's default view.
Imports System.ComponentModel

Imports System.Data.SqlClient
Imports System.Data.Common
Imports System.Net.Mail


Imports DevComponents.DotNetBar


Public Class Frm_ConfirmacionCambioPrecioSAPB1

    ''' <summary>
    ''' Holds the last result of GetCambiosDePreciosPorConfirmar; its first table is the grid's data
    ''' and is replaced on every Consultar. It starts as an empty DataSet, so DarFormato's
    ''' table-count guard makes any early call do nothing.
    ''' </summary>
    Dim DatosCambioPrecio As New DataSet
    ''' <summary>
    ''' Set at the start of Load so that Resize events raised before the form loads skip DarFormato.
    ''' </summary>
    Dim Loaded As Boolean = False

    Private Sub Frm_ConfirmacionCambioPrecioSAPB1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Loaded = True
        FormatearGrid(Me.Grd_Precios)
        Consultar()
    End Sub

    ''' <summary>
    ''' Any error from the service or from binding is only shown to the user; the old DataSet stays
    ''' in place if the call fails.
    ''' </summary>
    Private Sub Consultar()
        Try
            DatosCambioPrecio = Ws.GetCambiosDePreciosPorConfirmar()
            Me.Grd_Precios.DataSource = DatosCambioPrecio.Tables(0)
            DarFormato()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub DarFormato()


        ' With no tables there is nothing to lay out.
        If (DatosCambioPrecio.Tables.Count > 0) Then
            Grd_Precios.DataSource = DatosCambioPrecio.Tables(0)

            ' Every column starts hidden and read-only, so any extra column the service returns
            ' stays hidden; only the checkbox column is made editable again below.
            For index As Integer = 0 To Grd_Precios.Columns.Count - 1 Step 1
                Grd_Precios.Columns(index).Visible = False
                Grd_Precios.Columns(index).ReadOnly = True
            Next

            Grd_Precios.Columns("Checked").ReadOnly = False
            Grd_Precios.Columns("Checked").Visible = True
            Grd_Precios.Columns("FechaModificacion").Visible = True
            Grd_Precios.Columns("CodigoListaPrecio").Visible = True
            Grd_Precios.Columns("NombreListaPrecio").Visible = True
            Grd_Precios.Columns("CodArticulo").Visible = True
            Grd_Precios.Columns("NomArticulo").Visible = True
            Grd_Precios.Columns("PrecioActual").Visible = True
            Grd_Precios.Columns("PrecioActualUSD").Visible = True
            Grd_Precios.Columns("Precio").Visible = True
            Grd_Precios.Columns("PrecioUSD").Visible = True

            Grd_Precios.Columns("Checked").DisplayIndex = 0
            Grd_Precios.Columns("FechaModificacion").DisplayIndex = 1
            Grd_Precios.Columns("CodigoListaPrecio").DisplayIndex = 2
            Grd_Precios.Columns("NombreListaPrecio").DisplayIndex = 3
            Grd_Precios.Columns("CodArticulo").DisplayIndex = 4
            Grd_Precios.Columns("NomArticulo").DisplayIndex = 5
            Grd_Precios.Columns("PrecioActual").DisplayIndex = 6
            Grd_Precios.Columns("PrecioActualUSD").DisplayIndex = 7
            Grd_Precios.Columns("Precio").DisplayIndex = 8
            Grd_Precios.Columns("PrecioUSD").DisplayIndex = 9

            Grd_Precios.Columns("Checked").HeaderText = "Check"
            Grd_Precios.Columns("FechaModificacion").HeaderText = "Fecha de Solicitud"
            Grd_Precios.Columns("CodigoListaPrecio").HeaderText = "Cod. Lista de Precio"
            Grd_Precios.Columns("NombreListaPrecio").HeaderText = "Nombre Lista de Precio"
            Grd_Precios.Columns("CodArticulo").HeaderText = "Cod. Artículo"
            Grd_Precios.Columns("NomArticulo").HeaderText = "Descripción"
            Grd_Precios.Columns("PrecioActual").HeaderText = "Precio Base Act. Bs."
            Grd_Precios.Columns("PrecioActualUSD").HeaderText = "Precio Base Act. USD"
            Grd_Precios.Columns("Precio").HeaderText = "Nuevo Precio Base Bs."
            Grd_Precios.Columns("PrecioUSD").HeaderText = "Nuevo Precio Base USD"

            ' With en-US as the format provider, C2 shows the USD columns as, say, $12.50, while
            ' the Bs. columns use C2 with the current culture's currency symbol.
            Grd_Precios.Columns("PrecioActualUSD").DefaultCellStyle.FormatProvider =
       System.Globalization.CultureInfo.GetCultureInfo("en-US")
            Grd_Precios.Columns("PrecioUSD").DefaultCellStyle.FormatProvider =
       System.Globalization.CultureInfo.GetCultureInfo("en-US")

            Grd_Precios.Columns("PrecioActual").DefaultCellStyle.Format = "C2"
            Grd_Precios.Columns("PrecioActualUSD").DefaultCellStyle.Format = "C2"
            Grd_Precios.Columns("Precio").DefaultCellStyle.Format = "C2"
            Grd_Precios.Columns("PrecioUSD").DefaultCellStyle.Format = "C2"

            Grd_Precios.Columns("PrecioActual").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Grd_Precios.Columns("PrecioActualUSD").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Grd_Precios.Columns("Precio").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Grd_Precios.Columns("PrecioUSD").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            Grd_Precios.Columns("PrecioActual").AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
            Grd_Precios.Columns("PrecioActualUSD").AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
            Grd_Precios.Columns("PrecioUSD").AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
            Grd_Precios.Columns("Precio").AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader


            ' Adds up the widths of the visible columns. For example, if the grid is 900 pixels
            ' wide and the columns total 800, the description column fills the spare space;
            ' otherwise it is fixed at 300 and the grid scrolls.
            Dim TotalGrid = Grd_Precios.Columns.OfType(Of DataGridViewColumn).Where(Function(Column) Column.Visible =
               True).Select(Function(Column) Column).Sum(Function(c) c.Width)

            If Grd_Precios.Width > TotalGrid Then
                Grd_Precios.Columns("NomArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Else
                Grd_Precios.Columns("NomArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                Grd_Precios.Columns("NomArticulo").Width = 300
            End If

        End If

    End Sub

    ''' <summary>
    ''' A checkbox edit normally stays pending until the cell loses focus; committing it at once
    ''' puts the new value into the DataTable right away.
    ''' </summary>
    Private Sub Grd_Precios_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd_Precios.CurrentCellDirtyStateChanged
        If Grd_Precios.IsCurrentCellDirty Then
            Grd_Precios.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

    ''' <summary>
    ''' Double-clicking the check header clears every row if all rows are already checked; otherwise
    ''' it checks them all. With no rows, All returns True and both loops do nothing.
    ''' </summary>
    Private Sub Grd_Precios_ColumnHeaderMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles Grd_Precios.ColumnHeaderMouseDoubleClick
        If (Grd_Precios.Columns(e.ColumnIndex).Name = "Checked") Then
            Dim Rows = Grd_Precios.Rows.OfType(Of DataGridViewRow).[Select](Function(Row) Row).ToArray()

            If (Rows.All(Function(c) c.Cells("Checked").Value = True)) Then
                For Each fila In Rows
                    fila.Cells("Checked").Value = False
                Next
            Else
                For Each fila In Rows
                    fila.Cells("Checked").Value = True
                Next
            End If

            ' The current cell is moved to a neighbouring column and back so that the grid redraws
            ' it with the value just written. This covers the first column, the last column and
            ' any column in between.
            If (Grd_Precios.CurrentCell Is Nothing) Then
            ElseIf (sender.CurrentCell.ColumnIndex = 0) Then
                sender.CurrentCell = sender(sender.CurrentCell.ColumnIndex + 1, sender.CurrentCell.RowIndex)
                sender.CurrentCell = sender(sender.CurrentCell.ColumnIndex - 1, sender.CurrentCell.RowIndex)
            ElseIf (sender.CurrentCell.ColumnIndex = sender.Columns.Count - 1) Then
                sender.CurrentCell = sender(sender.CurrentCell.ColumnIndex - 1, sender.CurrentCell.RowIndex)
                sender.CurrentCell = sender(sender.CurrentCell.ColumnIndex + 1, sender.CurrentCell.RowIndex)
            Else
                sender.CurrentCell = sender(sender.CurrentCell.ColumnIndex + 1, sender.CurrentCell.RowIndex)
                sender.CurrentCell = sender(sender.CurrentCell.ColumnIndex - 1, sender.CurrentCell.RowIndex)
            End If

            Grd_Precios.Refresh()
            Grd_Precios.Update()
            Grd_Precios.Select()
            Grd_Precios.EndEdit()
        End If
    End Sub

    ''' <summary>
    ''' Only rows whose Checked value is True are sent, together in one call, with the current
    ''' Usuario.
    ''' </summary>
    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click
        Try
            Dim ChangedData = New DataSet()
            ChangedData.Reset()
            Dim dRows As Data.DataRow()
            DatosCambioPrecio.AcceptChanges()
            ' The filter string comes out as "Checked = True".
            dRows = DatosCambioPrecio.Tables(0).Select(String.Format("Checked = {0}", True))
            If dRows.Length > 0 Then
                ' CopyToDataTable throws when given no rows, so the empty case uses a schema-only
                ' clone instead, and the count check below then reports that nothing was selected.
                ChangedData.Tables.Add(dRows.CopyToDataTable)
            Else
                ChangedData.Tables.Add(DatosCambioPrecio.Tables(0).Clone())
            End If

            If (ChangedData.Tables(0).Rows.Count > 0) Then
                Dim resp = Ws.UpdateConfirmacionCambiosDePreciosTrans(ChangedData, Usuario)

                ' A response of "0" is treated as success; any other text is shown to the user as
                ' the error.
                If resp = "0" Then
                    MensajeLocal("Cambios realizados correctamente", Globales.TipoMensaje.Exito)
                    For Each row As DataRow In ChangedData.Tables(0).Rows
                        Dim descripcion As String = String.Format("Cambio de Precio Art: '{0}',ListaPrecios:'{1}' Nuevo Precio: ${2}, precio anterior: ${3}", row.Item("CodArticulo"), row.Item("CodigoListaPrecio"), row.Item("PrecioUSD"), row.Item("PrecioActualUSD"))
                        ' A failed audit entry is skipped so that the rest of the rows still get
                        ' their entries.
                        Try
                            CreateAuditoria(Usuario, "ConfirmacionCambioPrecio", descripcion, Date.Now, "Confirmacion Cambio Precio", Usuario)
                        Catch ex As Exception

                        End Try
                    Next
                    ' Reloading removes the rows just confirmed if the service no longer returns
                    ' them as pending.
                    Consultar()
                Else
                    MensajeLocal(String.Format("Error Actualizando registros:{0}", resp), Globales.TipoMensaje.Advertencia)
                    MsgBox(String.Format("Error Actualizando registros:{0}", resp))
                End If
            Else
                MsgBox("No existen registros para hacer el cambio de precio")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Frm_ConfirmacionCambioPrecioSAPB1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Tipo is compared with the Globales.TipoMensaje values; any other value shows nothing.
    ''' Warning and success differ only in the banner colour, and both start the five-second timer
    ''' that hides the banner.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                Me.Timer1.Enabled = True
                Me.Timer1.Interval = 5000
                Me.Timer1.Start()
            Case Globales.TipoMensaje.Exito
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                Me.Timer1.Enabled = True
                Me.Timer1.Interval = 5000
                Me.Timer1.Start()
        End Select
    End Sub

    ''' <summary>
    ''' Hides the banner after one interval; stopping the timer keeps it from firing again until the
    ''' next message.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    Private Sub Frm_ConfirmacionCambioPrecioSAPB1_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        Try

            ' Column widths depend on the grid width, so the fill-or-fixed choice for the
            ' description column is made again after each resize. Layout errors during resizing
            ' are ignored.
            If (Loaded = True) Then
                DarFormato()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Reloading from the service drops any checks that were not saved. The new table's view has no
    ''' row filter, even if the filter box still holds text.
    ''' </summary>
    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        Consultar()
    End Sub

    Private Sub Grd_Precios_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grd_Precios.CellContentClick

        ' RowIndex is -1 for a header click, so only clicks on data rows end the edit.
        If (Grd_Precios.Columns(e.ColumnIndex).Name = "Checked") Then
            If (e.RowIndex >= 0) Then
                Grd_Precios.EndEdit()
            End If
        End If

    End Sub

    Private Sub Grd_Precios_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles Grd_Precios.CellValueChanged
        If (Grd_Precios.Columns(e.ColumnIndex).Name = "Checked") Then
            If (e.RowIndex >= 0) Then
                ' The cell is not set to its own value here: Mono's grid raises this event again even for an unchanged
                ' value, so that line recursed without end (where the value is unchanged it did nothing).
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each keystroke restarts the timer, so the search runs only once typing pauses for a full
    ''' interval.
    ''' </summary>
    Private Sub Txt_Filtro_TextChanged(sender As Object, e As EventArgs) Handles Txt_Filtro.TextChanged
        TimerSearch.Stop()
        TimerSearch.Start()
    End Sub

    ''' <summary>
    ''' Filters the view the grid shows without changing the data, so checked values stay in place
    ''' while rows are hidden.
    ''' </summary>
    Private Sub Buscar()
        Try
            Dim cadena = Txt_Filtro.Text.Trim()
            ' Escaping keeps LIKE wildcard characters typed by the user from acting as wildcards
            ' inside the filter.
            cadena = Globales.EscapeLikeValueWildcards(cadena)

            ' Binds the table again if the grid has lost it or holds something other than a
            ' DataTable, so that the filter applies to what is shown.
            If Grd_Precios.DataSource Is Nothing OrElse Not TypeOf Grd_Precios.DataSource Is DataTable Then
                Grd_Precios.DataSource = DatosCambioPrecio.Tables(0)
            End If

            If String.IsNullOrEmpty(cadena) Then
                DatosCambioPrecio.Tables(0).DefaultView.RowFilter = ""
            Else
                ' The same escaped text is matched anywhere in either the description or the
                ' article code.
                DatosCambioPrecio.Tables(0).DefaultView.RowFilter = String.Format("NomArticulo LIKE '%{0}%' OR CodArticulo LIKE '%{1}%'", cadena, cadena)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, msg_app_error)
        End Try
    End Sub
    ''' <summary>
    ''' Stops first so that the search runs once for each pause in typing.
    ''' </summary>
    Private Sub TimerSearch_Tick(sender As Object, e As EventArgs) Handles TimerSearch.Tick
        TimerSearch.Stop()
        Buscar()
    End Sub
End Class
