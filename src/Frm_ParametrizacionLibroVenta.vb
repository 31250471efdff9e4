''' <summary>
''' Edits which cash registers (cajas) are enabled in the sales book, one grid row per day between
''' two dates. Btn_Consultar builds the editable calendar table DatosLibro. It has a Fecha column
''' plus one Boolean column per CodCaja from the web service, and it overlays the saved values. A
''' copy kept in DatosLibroResp lets a later query warn about unsaved edits. Grid events toggle
''' single cells, whole rows or whole columns, writing through the binding into DatosLibro. Guardar
''' sends that table back to the service. MensajeLocal shows timed status banners that Timer1 hides.
''' </summary>
Public Class Frm_ParametrizacionLibroVenta
    ''' <summary>
    ''' Calendar table bound to the grid, so cell edits land here and this is what Guardar sends.
    ''' </summary>
    Dim DatosLibro As New DataSet
    ''' <summary>
    ''' Snapshot of DatosLibro taken right after loading, used only to detect unsaved edits.
    ''' </summary>
    Dim DatosLibroResp As New DataSet
    ''' <summary>
    ''' Caja list; its row order fixes the order of the Boolean columns and of their header names.
    ''' </summary>
    Dim DatosCaja As New DataSet

    Private Sub Frm_ParametrizacionLibroVenta_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FormatearGrid(Grd_Parametros)
    End Sub

#Region "Consultar"
    Private Sub Btn_Consultar_Click(sender As Object, e As EventArgs) Handles Btn_Consultar.Click
        Dim FechaInicio As DateTime
        Dim FechaFin As DateTime

        FechaInicio = DateDesde.Value
        FechaFin = DateHasta.Value

        ' The unsaved-data prompt runs before the dates are checked, so answering Yes and then
        ' giving bad dates leaves the old grid in place. After a successful save the grid is
        ' unbound, so no prompt appears.
        If Grd_Parametros.Rows.Count > 0 Then
            If DatosIguales(DatosLibro, DatosLibroResp) = False Then
                If MessageBox.Show("Se perderan los datos sin guardar,¿Desea continuar?", "Información del Sistema", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then
                    Return
                End If
            End If
        End If

        If FechaInicio > FechaFin Then
            MensajeLocal("La fecha de inicio no puede ser mayor a la fecha final", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End If

        Dim DatosRecuperadosCalendario As New DataSet

        Try
            ' If this call fails, the method leaves before DatosLibro is touched, so the current
            ' grid stays as it was.
            DatosRecuperadosCalendario = Ws.GetParametrizacionCajaLibrodeVentas(FechaInicio, FechaFin)
        Catch ex As Exception
            MensajeLocal("Error consultando datos", Globales.TipoMensaje.Advertencia)
            Exit Sub
        End Try

        DatosCaja = Ws.GetCajaSelectAll
        ' Reset drops the previous tables and columns, so the schema is rebuilt each query from
        ' the current caja list.
        DatosLibro.Reset()
        DatosLibro.Tables.Add("Calendario")
        DatosLibro.Tables("Calendario").Columns.Add("Fecha", GetType(Date))
        For i As Integer = 0 To DatosCaja.Tables(0).Rows.Count - 1
            DatosLibro.Tables("Calendario").Columns.Add(DatosCaja.Tables(0).Rows(i).Item("CodCaja"), GetType(Boolean))
        Next

        ' Compares dates only and is inclusive, so a range from the 1st to the 3rd yields three
        ' rows; equal dates yield one row.
        Do While FechaInicio.Date <= FechaFin.Date
            Dim dr As DataRow
            dr = DatosLibro.Tables("Calendario").NewRow()
            dr.Item("Fecha") = FechaInicio.Date
            ' Starts at 1 to skip Fecha; every caja column defaults to False until a saved value
            ' overrides it.
            For i = 1 To DatosLibro.Tables("Calendario").Columns.Count - 1
                dr.Item(i) = False
            Next
            DatosLibro.Tables("Calendario").Rows.Add(dr)
            FechaInicio = FechaInicio.AddDays(1)
        Loop

        For Each Dr As DataRow In DatosLibro.Tables("Calendario").Rows
            ' Saved rows are matched by the date's string form inside the filter expression.
            Dim DataParam As DataRow() = DatosRecuperadosCalendario.Tables(0).Select(String.Format("Fecha='{0}'", Dr("Fecha")))

            If DataParam.Length > 0 Then
                For Each Dr2 As DataRow In DataParam
                    Try
                        ' A saved row whose Codcaja has no matching column throws, and the catch
                        ' skips it, so cajas missing from GetCajaSelectAll are ignored.
                        Dr.Item(Dr2("Codcaja")) = Dr2("Checked")
                        DatosLibro.AcceptChanges()
                    Catch ex As Exception

                    End Try
                Next
            End If
            DatosLibro.AcceptChanges()
        Next
        ' The copy is taken after AcceptChanges, so DatosIguales compares later edits against this
        ' loaded state.
        DatosLibroResp = DatosLibro.Copy

        Grd_Parametros.DataSource = DatosLibro.Tables(0)

        DarFormato()
    End Sub
    ''' <summary>
    ''' Positional comparison: table, row and column counts must match, then every cell must be
    ''' Object.Equals. Column names are not compared.
    ''' </summary>
    Private Function DatosIguales(ByVal A As DataSet, ByVal B As DataSet) As Boolean
        If A.Tables.Count <> B.Tables.Count Then Return False
        For t = 0 To A.Tables.Count - 1
            Dim TablaA As DataTable = A.Tables(t)
            Dim TablaB As DataTable = B.Tables(t)
            If TablaA.Rows.Count <> TablaB.Rows.Count OrElse TablaA.Columns.Count <> TablaB.Columns.Count Then Return False
            For r = 0 To TablaA.Rows.Count - 1
                For c = 0 To TablaA.Columns.Count - 1
                    If Not Object.Equals(TablaA.Rows(r)(c), TablaB.Rows(r)(c)) Then Return False
                Next
            Next
        Next
        Return True
    End Function
    ''' <summary>
    ''' Must run after binding, since it relies on grid column i+1 matching DatosCaja row i, the
    ''' order used when the columns were built.
    ''' </summary>
    Private Sub DarFormato()
        Grd_Parametros.Columns("Fecha").ReadOnly = True
        For i = 1 To Grd_Parametros.Columns.Count - 1
            Grd_Parametros.Columns(i).ReadOnly = False
        Next

        Grd_Parametros.Columns("Fecha").HeaderText = "Fecha"
        Grd_Parametros.Columns("Fecha").Width = 80
        Grd_Parametros.Columns("Fecha").DefaultCellStyle.Format = "d"

        For i = 0 To DatosCaja.Tables(0).Rows.Count - 1
            Grd_Parametros.Columns(i + 1).HeaderText = DatosCaja.Tables(0).Rows(i).Item("NomCaja")
            Grd_Parametros.Columns(i + 1).Width = 70
        Next

        ' Sums the widths of visible columns. For example, with 5 cajas that is 80 + 5×70 = 430;
        ' if the grid is wider, the caja columns autosize to their contents, otherwise they keep a
        ' fixed 70 and the grid scrolls.
        If Grd_Parametros.Columns.OfType(Of DataGridViewColumn).Where(Function(Col) Col.Visible).Select(Function(Col) Col.Width).Sum < Grd_Parametros.Width Then
            For col = 1 To Grd_Parametros.Columns.Count - 1
                Grd_Parametros.Columns(col).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
            Next
        Else
            For col = 1 To Grd_Parametros.Columns.Count - 1
                Grd_Parametros.Columns(col).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                Grd_Parametros.Columns(col).Width = 70
            Next
        End If
    End Sub

#End Region
#Region "Col_HEADER Double"
    ''' <summary>
    ''' Toggles a whole caja column. If every row is already True, all rows become False; if any row
    ''' is False, all become True. The Fecha header is ignored.
    ''' </summary>
    Private Sub Grd_Parametros_ColumnHeaderMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles Grd_Parametros.ColumnHeaderMouseDoubleClick
        If Grd_Parametros.Columns(e.ColumnIndex).Name = "Fecha" Then
            Exit Sub
        End If
        Dim Rows = (From Row As DataGridViewRow In Grd_Parametros.Rows Select Row).ToArray()
        Dim ColAffect As String = Grd_Parametros.Columns(e.ColumnIndex).Name

        If Rows.All(Function(c) c.Cells(ColAffect).Value = True) Then
            For Each Drv As DataGridViewRow In Rows
                Drv.Cells(ColAffect).Value = False
            Next
        Else
            For Each Drv As DataGridViewRow In Rows
                Drv.Cells(ColAffect).Value = True
            Next
        End If
        Try
            ' Moving the current cell to Fecha and back ends any edit on the affected cell so it
            ' shows the new value. Errors, for example with no current cell, are swallowed.
            sender.CurrentCell = sender("Fecha", sender.CurrentCell.RowIndex)
            sender.CurrentCell = sender(ColAffect, sender.CurrentCell.RowIndex)

        Catch ex As Exception

        End Try


        Grd_Parametros.Refresh()
        Grd_Parametros.Update()
        Grd_Parametros.Select()
    End Sub
    ''' <summary>
    ''' Commits a checkbox change as soon as it is clicked, instead of when the cell is left, so the
    ''' bound DataTable sees the value at once.
    ''' </summary>
    Private Sub Grd_Parametros_CurrentCellDirtyStateChanged(sender As Object, e As EventArgs) Handles Grd_Parametros.CurrentCellDirtyStateChanged
        If Grd_Parametros.IsCurrentCellDirty Then
            Grd_Parametros.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub
#End Region

#Region "Guardar"
    ''' <summary>
    ''' Unbinding on success means the next query skips the unsaved-data prompt.
    ''' </summary>
    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click
        If Guardar() = True Then
            Grd_Parametros.DataSource = Nothing
        End If
    End Sub
    Private Function Guardar() As Boolean
        Try
            Show_Progress(msg_processing, 30)
            Dim rs As String = ""

            ' Sends the whole calendar table, not just changed rows; the service returns "0" on
            ' success.
            rs = Ws.CreateOrUpdateParametrizacionCajaLibrodeVentas(DatosLibro.Tables(0))

            Try
                ' The splash is closed on both the success path and the exception path; failures
                ' while closing it are ignored.
                CerrarSplashRobusto()
            Catch
            End Try

            If rs = "0" Then
                MensajeLocal("Datos guardados correctamente", Globales.TipoMensaje.Exito)
                Return True
            Else
                MensajeLocal("Error Guardando datos", Globales.TipoMensaje.Advertencia)
                Return False
            End If
        Catch ex As Exception
            Try
                CerrarSplashRobusto()
            Catch
            End Try
            Return False
        End Try
    End Function
#End Region

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Me.Mensaje.Visible = False
        Me.Timer1.Stop()
    End Sub

    ''' <summary>
    ''' Warnings show red for 10 seconds and successes green for 5 seconds, after which Timer1_Tick
    ''' hides the banner. Any other Tipo value does nothing.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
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

    Private Sub Grd_Parametros_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles Grd_Parametros.EditingControlShowing

    End Sub

    ''' <summary>
    ''' A single click on any caja column (index above 0) flips that cell. Clicks on headers
    ''' (RowIndex -1) and on Fecha are ignored.
    ''' </summary>
    Private Sub Grd_Parametros_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grd_Parametros.CellClick
        Try
            If e.RowIndex >= 0 Then
                If e.ColumnIndex > 0 Then
                    Grd_Parametros.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Not Grd_Parametros.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
                End If

            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub Grd_Parametros_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grd_Parametros.CellDoubleClick
        Try
            If e.RowIndex >= 0 And e.ColumnIndex >= 0 Then
                ' Double-clicking a date toggles the whole row, counting that row's checked cajas
                ' from the bound table.
                If UCase(Grd_Parametros.Columns(e.ColumnIndex).Name) = UCase("Fecha") Then
                    Dim TotalColumnas As Integer = Grd_Parametros.ColumnCount - 1
                    Dim Data_Manual As New DataTable
                    Data_Manual = DatosLibro.Tables("Calendario").Clone
                    Data_Manual = CType(Grd_Parametros.DataSource, DataTable).Select(String.Format("Fecha='{0}'", Grd_Parametros.Rows(e.RowIndex).Cells("Fecha").Value)).CopyToDataTable
                    Dim Nchecked As Integer = 0
                    For i = 1 To Data_Manual.Columns.Count - 1
                        If Data_Manual.Rows(0).Item(i) = True Then
                            Nchecked = Nchecked + 1
                        End If
                    Next
                    ' With Fecha plus 3 cajas, TotalColumnas is 3. If all 3 are checked the row is
                    ' cleared; if, say, 2 are checked, all 3 are set.
                    If TotalColumnas = Nchecked Then
                        For i = 1 To Grd_Parametros.ColumnCount - 1
                            Grd_Parametros.Rows(e.RowIndex).Cells(i).Value = False
                        Next
                    Else
                        For i = 1 To Grd_Parametros.ColumnCount - 1
                            Grd_Parametros.Rows(e.RowIndex).Cells(i).Value = True
                        Next
                    End If

                Else
                    ' On a caja cell the double click flips the value, in addition to whatever the
                    ' CellClick handler did.
                    Grd_Parametros.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Not Grd_Parametros.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
                End If

            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Enter repeats the double-click behaviour for the current cell: on Fecha it toggles the whole
    ''' row, on a caja it flips that cell.
    ''' </summary>
    Private Sub Grd_Parametros_KeyDown(sender As Object, e As KeyEventArgs) Handles Grd_Parametros.KeyDown
        If e.KeyCode = Keys.Enter Then
            Try
                Dim rowIndex As Integer = Grd_Parametros.CurrentCell.RowIndex
                Dim columnIndex As Integer = Grd_Parametros.CurrentCell.ColumnIndex

                If rowIndex >= 0 And columnIndex >= 0 Then
                    Dim nombreColumna As String = Grd_Parametros.Columns(columnIndex).Name
                    If UCase(nombreColumna) = UCase("Fecha") Then
                        Dim TotalColumnas As Integer = Grd_Parametros.ColumnCount - 1
                        Dim Data_Manual As New DataTable
                        Data_Manual = DatosLibro.Tables("Calendario").Clone
                        ' The current row is looked up again in the bound table by its date text,
                        ' and Rows(0) of the result is used for counting.
                        Data_Manual = CType(Grd_Parametros.DataSource, DataTable).Select(String.Format("Fecha='{0}'", Grd_Parametros.Rows(rowIndex).Cells("Fecha").Value)).CopyToDataTable
                        Dim Nchecked As Integer = 0
                        For i = 1 To Data_Manual.Columns.Count - 1
                            If Data_Manual.Rows(0).Item(i) = True Then
                                Nchecked = Nchecked + 1
                            End If
                        Next
                        If TotalColumnas = Nchecked Then
                            For i = 1 To Grd_Parametros.ColumnCount - 1
                                Grd_Parametros.Rows(rowIndex).Cells(i).Value = False
                            Next
                        Else
                            For i = 1 To Grd_Parametros.ColumnCount - 1
                                Grd_Parametros.Rows(rowIndex).Cells(i).Value = True
                            Next
                        End If
                        e.SuppressKeyPress = False
                        ' Marking the key as handled keeps the toggle as the only effect of Enter
                        ' on the grid.
                        e.Handled = True
                    Else
                        Grd_Parametros.Rows(rowIndex).Cells(columnIndex).Value = Not Grd_Parametros.Rows(rowIndex).Cells(columnIndex).Value
                        e.SuppressKeyPress = False
                        e.Handled = True
                        Try
                            ' Bounces the current cell through Fecha to end the edit so the
                            ' flipped value is displayed, then returns to the same column.
                            Grd_Parametros.CurrentCell = Grd_Parametros.Item("Fecha", Grd_Parametros.CurrentCell.RowIndex)
                            Grd_Parametros.CurrentCell = Grd_Parametros.Item(nombreColumna, Grd_Parametros.CurrentCell.RowIndex)
                        Catch ex As Exception

                        End Try
                    End If
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub
End Class
