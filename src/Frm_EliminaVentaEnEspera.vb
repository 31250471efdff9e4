''' <summary>
''' Lists held sales for a date range, shows the lines of the selected one, and deletes the rows the
''' user ticks. Two datasets carry shared state. DatosFactura holds the headers, reloaded by
''' Consultar and filtered by buscar. DatosFacturaLinea is replaced each time the grid selection
''' moves. Load and Btn_Salir call the service with fixed placeholder arguments so the grids get
''' tables, and the two formatting routines run right after each binding because they look up
''' columns by name. Deletion reads the ticked rows from the grid, calls Ws for each one, then
''' re-queries with Consultar.
''' </summary>
Public Class Frm_EliminaVentaEnEspera
    ''' <summary>
    ''' Holds the lines of whichever sale is current in Grd_Facturas, and is replaced as a whole on
    ''' each selection change.
    ''' </summary>
    Dim DatosFacturaLinea As New DataSet
    ''' <summary>
    ''' Holds the header rows behind Grd_Facturas; buscar wraps its first table in a DataView rather
    ''' than copying it.
    ''' </summary>
    Dim DatosFactura As New DataSet
    Dim fechadesde As Date
    Dim fechahasta As Date
    Dim sFechaDesde As String
    Dim sFechaHasta As String
    Dim fecha1 As Date
    Dim fecha2 As Date
    Public Moneda As String

    ''' <summary>
    ''' Wired to Btn_Eliminar, so it deletes every ticked sale. If one call throws, the loop stops,
    ''' rows already deleted stay deleted, and the remaining ticked rows are left alone.
    ''' </summary>
    Private Sub Btn_Imprimir_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Eliminar.Click

        ' An empty grid means there are no rows to tick, so it returns before the splash is shown.
        If (Me.Grd_Facturas.Rows.Count = 0) Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
            Exit Sub
        End If

        Show_Progress(msg_loading, 30)

        Try

            ' Mono's check-box cell raises no CurrentCellDirtyStateChanged, so the last tick is committed here.
            Grd_Facturas.EndEdit()
            ' The ticked rows are gathered into an array first, so the loop iterates a fixed list
            ' rather than the live grid rows.
            Dim rows As DataGridViewRow() = Grd_Facturas.Rows.OfType(Of DataGridViewRow). _
      Where(Function(Row) Row.Cells("Checked").Value = True).
      Select(Function(Row) Row).ToArray()

            For Each Row As DataGridViewRow In rows

                ' A sale is identified here by number, Rif and CodApertura; CodApertura is a
                ' hidden column but its cells still hold values.
                Ws.DeleteFacturasEnEspera(Row.Cells("NumFactura").Value, Row.Cells("Rif").Value, Row.Cells("CodApertura").Value)

            Next

        Catch ex As Exception
            ' Closes the splash before the modal message so the message is not left behind it.
            CerrarSplashRobusto()
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, msg_app_error)
        End Try

        ' Re-queries even after an error so the grid drops whatever was deleted. If the date range
        ' is invalid, Consultar exits early and the old rows remain visible.
        Consultar()

        ' The splash may already have been closed in the Catch, so a second close is allowed to
        ' fail silently.
        Try
            CerrarSplashRobusto()
        Catch
        End Try

    End Sub

    Private Sub Frm_Auditoria_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        FormatearGrid(Grd_Facturas)
        FormatearGrid(Grd_linea)

        ' The same early date is used for both ends of the range. Darformato then needs the
        ' returned table to carry the columns it names, such as Checked and CodCaja, or it throws.
        DatosFactura = Ws.GetFacturasenEsperaAll(CDate("1900-01-01"), CDate("1900-01-01"))
        ' Empty keys are passed only so the lines grid gets a table that DarformatoLinea can
        ' format.
        DatosFacturaLinea = Ws.GetFacturaLineEnEsperaEliminar("", "", "")
        Grd_Facturas.DataSource = DatosFactura.Tables(0)
        Grd_linea.DataSource = DatosFacturaLinea.Tables(0)

        Darformato()
        DarformatoLinea()

        Grd_Facturas.Select()
        txt_cedula.Focus()


    End Sub

    Private Sub Btn_Aceptar_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Aceptar.Click
        Consultar()
    End Sub
    ''' <summary>
    ''' Reloads headers for the picked range. The comparison uses .Date, so on a single day 08:00 to
    ''' 07:00 still passes. A later start day shows a message before any reload.
    ''' </summary>
    Private Sub Consultar()
        If DatosFactura.Tables.Count > 0 Then
            DatosFactura.Tables.Clear()
        End If
        fecha1 = DateDesde.Value
        fecha2 = DateHasta.Value
        If fecha1.Date > fecha2.Date Then

            MsgBox("La fecha inicial no puede ser mayor a la fecha final", MsgBoxStyle.Critical)
            Exit Sub

        End If
        ' Binding the raw table drops any buscar filter, so every row in the range shows even if
        ' txt_cedula still holds text.
        DatosFactura = Ws.GetFacturasenEsperaAll(fecha1, fecha2)
        Grd_Facturas.DataSource = DatosFactura.Tables(0)
        Darformato()
        PosicionarCursorEnGrilla()
    End Sub

    ''' <summary>
    ''' Hides every column, then shows and styles eight of them. Any name missing from the service's
    ''' table throws here.
    ''' </summary>
    Private Sub DarformatoLinea()
        For x = 0 To Grd_linea.Columns.Count - 1
            Grd_linea.Columns(x).Visible = False
        Next

        Grd_linea.Columns("CodBarra").Visible = True
        Grd_linea.Columns("Descripcion").Visible = True
        Grd_linea.Columns("Cantidad").Visible = True
        Grd_linea.Columns("Precio").Visible = True
        Grd_linea.Columns("TotalLinea").Visible = True
        Grd_linea.Columns("CodArticulo").Visible = True
        Grd_linea.Columns("MontoImpuesto").Visible = True
        Grd_linea.Columns("PorcImpuesto").Visible = True

        Grd_linea.Columns("CodBarra").HeaderText = "Cód. Barra"
        Grd_linea.Columns("CodArticulo").HeaderText = "Código SAP"
        Grd_linea.Columns("Descripcion").HeaderText = "Descripción"
        Grd_linea.Columns("Cantidad").HeaderText = "Cantidad"
        Grd_linea.Columns("Precio").HeaderText = "Precio"
        Grd_linea.Columns("TotalLinea").HeaderText = "SubTotal"
        Grd_linea.Columns("MontoImpuesto").HeaderText = "Monto Impuesto"
        Grd_linea.Columns("PorcImpuesto").HeaderText = "% Impuesto"

        Grd_linea.Columns("CodArticulo").DisplayIndex = 1
        Grd_linea.Columns("CodBarra").DisplayIndex = 2
        Grd_linea.Columns("Descripcion").DisplayIndex = 3
        Grd_linea.Columns("Cantidad").DisplayIndex = 4
        Grd_linea.Columns("Precio").DisplayIndex = 5
        Grd_linea.Columns("PorcImpuesto").DisplayIndex = 6
        Grd_linea.Columns("MontoImpuesto").DisplayIndex = 7
        Grd_linea.Columns("TotalLinea").DisplayIndex = 8

        Grd_linea.Columns("Descripcion").HeaderCell.Style.Alignment = DataGridViewContentAlignment.TopLeft
        Grd_linea.Columns("Cantidad").HeaderCell.Style.Alignment = DataGridViewContentAlignment.TopLeft
        Grd_linea.Columns("Precio").HeaderCell.Style.Alignment = DataGridViewContentAlignment.TopLeft
        Grd_linea.Columns("TotalLinea").HeaderCell.Style.Alignment = DataGridViewContentAlignment.TopLeft
        Grd_linea.Columns("CodBarra").HeaderCell.Style.Alignment = DataGridViewContentAlignment.TopLeft
        Grd_linea.Columns("CodArticulo").HeaderCell.Style.Alignment = DataGridViewContentAlignment.TopLeft
        Grd_linea.Columns("MontoImpuesto").HeaderCell.Style.Alignment = DataGridViewContentAlignment.TopLeft
        Grd_linea.Columns("PorcImpuesto").HeaderCell.Style.Alignment = DataGridViewContentAlignment.TopLeft

        Grd_linea.Columns("CodBarra").Width = 100
        Grd_linea.Columns("Descripcion").Width = 430
        Grd_linea.Columns("Cantidad").Width = 80
        Grd_linea.Columns("Precio").Width = 120
        Grd_linea.Columns("CodArticulo").Width = 100
        Grd_linea.Columns("MontoImpuesto").Width = 120
        Grd_linea.Columns("PorcImpuesto").Width = 120

        Grd_linea.Columns("CodBarra").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
        Grd_linea.Columns("Descripcion").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
        Grd_linea.Columns("Cantidad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopRight
        Grd_linea.Columns("Precio").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopRight
        Grd_linea.Columns("TotalLinea").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopRight
        Grd_linea.Columns("CodArticulo").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
        Grd_linea.Columns("MontoImpuesto").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopRight
        Grd_linea.Columns("PorcImpuesto").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopRight

        ' Three decimals for quantity, two elsewhere, with group separators taken from the current
        ' culture, so 1234.5 shows as 1,234.500. MontoDescuento gets a format but stays hidden.
        Grd_linea.Columns("Cantidad").DefaultCellStyle.Format = "##,###,###,##0.000"
        Grd_linea.Columns("Precio").DefaultCellStyle.Format = "##,###,###,##0.00"
        Grd_linea.Columns("TotalLinea").DefaultCellStyle.Format = "##,###,###,##0.00"
        Grd_linea.Columns("MontoDescuento").DefaultCellStyle.Format = "##,###,###,##0.00"
        Grd_linea.Columns("MontoImpuesto").DefaultCellStyle.Format = "##,###,###,##0.00"
        Grd_linea.Columns("PorcImpuesto").DefaultCellStyle.Format = "##,###,###,##0.00"


    End Sub

    ''' <summary>
    ''' Makes every column read-only except Checked, so the tick box is the only thing a user can
    ''' edit.
    ''' </summary>
    Private Sub Darformato()
        For x = 0 To Grd_Facturas.Columns.Count - 1
            Grd_Facturas.Columns(x).ReadOnly = True
        Next


        Grd_Facturas.Columns("Checked").ReadOnly = False
        Grd_Facturas.Columns("CodCaja").Visible = False
        Grd_Facturas.Columns("CodApertura").Visible = False
        Grd_Facturas.Columns("NumFactura").HeaderText = "Nro. factura"
        Grd_Facturas.Columns("FechaFactura").HeaderText = "Fecha"
        Grd_Facturas.Columns("Rif").HeaderText = "Rif"
        Grd_Facturas.Columns("NomCliente").HeaderText = "Nombre cliente"
        Grd_Facturas.Columns("Total").HeaderText = "Total"
        Grd_Facturas.Columns("NomCaja").HeaderText = "Caja"

        Grd_Facturas.Columns("Total").DefaultCellStyle.Format = "##,###,###,##0.00"
        Grd_Facturas.Columns("Checked").HeaderText = "Sel."
        ' Moves the tick column to the far left regardless of where the table's schema puts it.
        Grd_Facturas.Columns("Checked").DisplayIndex = 0

        Grd_Facturas.Columns("NumFactura").Width = 100
        Grd_Facturas.Columns("FechaFactura").Width = 100
        Grd_Facturas.Columns("Rif").Width = 100
        ' NomCliente takes whatever width the fixed-width columns leave.
        Grd_Facturas.Columns("NomCliente").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Grd_Facturas.Columns("Total").Width = 180
        Grd_Facturas.Columns("NomCaja").Width = 100
        Grd_Facturas.Columns("NumFactura").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
        Grd_Facturas.Columns("FechaFactura").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
        Grd_Facturas.Columns("Rif").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
        Grd_Facturas.Columns("NomCliente").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft
        Grd_Facturas.Columns("Total").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopRight

    End Sub
    Private Sub PosicionarCursorEnGrilla()
        Grd_Facturas.Focus()
        Grd_Facturas.Select()
    End Sub
    Private Sub cbo_caja_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            DateDesde.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter walks Desde, then Hasta, then runs the query. Handled stops the key's default
    ''' processing.
    ''' </summary>
    Private Sub DateDesde_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles DateDesde.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            DateHasta.Focus()
        End If
    End Sub

    Private Sub DateHasta_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles DateHasta.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Btn_Aceptar.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Shows a red banner for 10 seconds for Advertencia or a green one for 5 seconds for Exito;
    ''' any other Tipo does nothing.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        Select Case Tipo

            Case Globales.TipoMensaje.Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Me.Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Me.Timer1.Enabled = True
                Timer1.Interval = 10000
                Timer1.Start()

                Exit Sub

            Case Globales.TipoMensaje.Exito
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Me.Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Me.Timer1.Enabled = True
                Timer1.Interval = 5000
                Timer1.Start()
                Exit Sub

        End Select
    End Sub

    Private Sub cbo_nombre_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            DateDesde.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Loads the lines for the current row, keyed by cell 0, CodCaja and CodApertura. Cell 0 is the
    ''' first column in the collection, not the first displayed after DisplayIndex changes. With no
    ''' current cell, the exception is swallowed and the previous lines stay shown.
    ''' </summary>
    Private Sub grdDatos_SelectionChanged(sender As Object, e As System.EventArgs) Handles Grd_Facturas.SelectionChanged
        Try

            Dim Indice As Integer = Grd_Facturas.CurrentCell.RowIndex
            If DatosFacturaLinea.Tables.Count > 0 Then
                DatosFacturaLinea.Tables.Clear()
            End If
            DatosFacturaLinea = Ws.GetFacturaLineEnEsperaEliminar(Grd_Facturas.Rows(Indice).Cells(0).Value, Grd_Facturas.Rows(Indice).Cells("CodCaja").Value, Grd_Facturas.Rows(Indice).Cells("CodApertura").Value)
            Grd_linea.DataSource = DatosFacturaLinea.Tables(0)
            DarformatoLinea()
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Resets the form rather than closing it. Clearing txt_cedula first fires buscar against the
    ''' old data before the tables are cleared.
    ''' </summary>
    Private Sub Btn_Salir_Click(sender As Object, e As EventArgs) Handles Btn_Salir.Click

        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        txt_cedula.Text = ""

        DatosFactura.Tables.Clear()
        ' Clears the rows but keeps the table objects, unlike the Tables.Clear call just above.
        DatosFacturaLinea.Clear()

        FormatearGrid(Grd_Facturas)
        FormatearGrid(Grd_linea)

        DatosFactura = Ws.GetFacturasenEsperaAll(CDate("1900-01-01"), CDate("1900-01-01"))
        DatosFacturaLinea = Ws.GetFacturaLineEnEsperaEliminar("", "", "")
        Grd_Facturas.DataSource = DatosFactura.Tables(0)
        Grd_linea.DataSource = DatosFacturaLinea.Tables(0)

        Darformato()
        DarformatoLinea()

        Grd_Facturas.Select()
        txt_cedula.Focus()


    End Sub

    ''' <summary>
    ''' Commits a tick as soon as the cell turns dirty, so Checked already holds True when the
    ''' delete handler reads it.
    ''' </summary>
    Private Sub Grd_Facturas_CurrentCellDirtyStateChanged(sender As Object, e As EventArgs) Handles Grd_Facturas.CurrentCellDirtyStateChanged
        If (Grd_Facturas.IsCurrentCellDirty = True) Then
            Grd_Facturas.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

    ''' <summary>
    ''' Re-filters on every keystroke, including when the text is set to empty by code.
    ''' </summary>
    Private Sub txt_cedula_TextChanged(sender As Object, e As EventArgs) Handles txt_cedula.TextChanged
        buscar()

    End Sub

    ''' <summary>
    ''' Filters the header rows by invoice number substring. Typing 12 builds NumFactura LIKE
    ''' '%12%', which matches A0012. Empty text gives '%%', which keeps every row. Single quotes are
    ''' doubled so a quote typed by the user doesn't end the literal. Only the grid is rebound;
    ''' DatosFactura itself is unchanged, so Consultar or the delete handler later see all rows
    ''' again.
    ''' </summary>
    Private Sub buscar()

        Try

            Dim Dv1 As New DataView
            Dim sSql As String = String.Empty

            Dv1.Table = DatosFactura.Tables(0)

            sSql = "NumFactura LIKE '%" & txt_cedula.Text.Replace("'", "''") & "%'"

            Dv1.RowFilter = sSql

            Me.Grd_Facturas.DataSource = Dv1
            Grd_Facturas.Update()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, msg_app_error)
        End Try
    End Sub

End Class
