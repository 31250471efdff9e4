' Lists the audit history of exchange-rate changes in a grid, using Ws.Get_Auditoria_TasaCambio
' with a date range and a currency filter. When the form loads, and again when the exit button is
' pressed, the query covers the seven days ending today for "TODAS". The accept button queries the
' picked dates and the currency selected in cbo_nombre. DarFormato runs after every binding,
' because it renames, hides and formats grid columns that exist only once a DataSource is set. The
' Enter key moves focus through the filters and finally runs the query.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Public Class Frm_ListaTasaCambio
    ''' <summary>
    ''' Holds the latest result set, whose first table is bound to the grid.
    ''' </summary>
    Private datos As New DataSet
    Private fechadesde As Date
    Private fechahasta As Date
    Private fecha1 As Date
    Private fecha2 As Date

    Private Sub Frm_Auditoria_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call FormatearGrid(Data_Auditoria)
        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        ' Stops the end picker from going past today.
        DateHasta.MaxDate() = Date.Today
        Call llenarcombo()
        fecha1 = DateDesde.Value
        fecha2 = DateHasta.Value
        ' The pickers show today, but the query starts seven days earlier: for today the 10th, it
        ' covers the 3rd to the 10th.
        fechadesde = fecha1.AddDays(-7)
        fechahasta = fecha2
        datos = Ws.Get_Auditoria_TasaCambio(fechadesde, fechahasta, "TODAS")
        Data_Auditoria.DataSource = datos.Tables(0)
        Call DarFormato()
    End Sub

    Sub llenarcombo()
        Dim Datos_Caja As New DataSet
        Datos_Caja = Ws.GetCajaSelectAll
        ' Both combos receive the same items in the same order, which
        ' cbo_nombre_SelectedIndexChanged relies on to mirror the index.
        cbo_caja.Items.Add("TODAS")
        cbo_nombre.Items.Add("TODAS")
        cbo_nombre.Items.Add("DOLARES")
        cbo_caja.Items.Add("DOLARES")
        cbo_nombre.Items.Add("EUROS")
        cbo_caja.Items.Add("EUROS")
        ' PESOS is offered only when the configuration enables it.
        If ConfigPOS.Interfaces.VisibleCOP = True Then
            cbo_caja.Items.Add("PESOS")
            cbo_nombre.Items.Add("PESOS")
        End If


    End Sub

    ''' <summary>
    ''' Does not close the form; it resets the dates and reloads the default seven-day, all-currency
    ''' list.
    ''' </summary>
    Private Sub Btn_Salir_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_Salir.Click
        DateDesde.Value = Date.Today
        DateHasta.Value = Date.Today
        fecha1 = DateDesde.Value.AddDays(-7)
        fecha2 = DateHasta.Value
        fechadesde = fecha1
        fechahasta = fecha2
        datos = Ws.Get_Auditoria_TasaCambio(fechadesde, fechahasta, "TODAS")
        Data_Auditoria.DataSource = datos.Tables(0)
        Call DarFormato()
    End Sub
    Private Sub Btn_Aceptar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_Aceptar.Click
        If (datos.Tables.Count > 0) Then
            datos.Tables.Clear()
        End If

        fecha1 = DateDesde.Value
        fecha2 = DateHasta.Value
        fechadesde = fecha1
        fechahasta = fecha2

        ' Equal dates pass and query a single day; only a start date later than the end date is
        ' rejected.
        If Date.Compare(fecha1, fecha2) > 0 Then
            MsgBox("La fecha inicial no puede ser mayor a la fecha final", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If cbo_nombre.Text = "TODAS" Then
            datos = Ws.Get_Auditoria_TasaCambio(fechadesde, fechahasta, "TODAS")
        Else
            datos = Ws.Get_Auditoria_TasaCambio(fechadesde, fechahasta, cbo_nombre.Text)
        End If

        ' Assumes the service returns at least one table.
        Data_Auditoria.DataSource = datos.Tables(0)
        Call DarFormato()
    End Sub
    ''' <summary>
    ''' Columns are looked up by name, so the returned table must contain every column named here.
    ''' </summary>
    Private Sub DarFormato()

        Data_Auditoria.Columns("TipoTasaCambio").HeaderText = "Tipo Tasa Cambio"
        Data_Auditoria.Columns("Fecha").HeaderText = "Fecha"
        Data_Auditoria.Columns("Tasa").HeaderText = "Tasa"
        Data_Auditoria.Columns("TasaAnterior").HeaderText = "Tasa Anterior"
        Data_Auditoria.Columns("Usuario").HeaderText = "Usuario"
        Data_Auditoria.Columns("Hora").HeaderText = "Hora"

        Data_Auditoria.Columns("FechaCreacion").Visible = False
        Data_Auditoria.Columns("FechaModificacion").Visible = False
        Data_Auditoria.Columns("TasaAnterior").Visible = False
        Data_Auditoria.Columns("ID_Usuario").Visible = False

        ' Short date, two decimals and short time follow the current culture.
        Data_Auditoria.Columns("Fecha").DefaultCellStyle.Format = "d"
        Data_Auditoria.Columns("Tasa").DefaultCellStyle.Format = "N2"
        Data_Auditoria.Columns("TasaAnterior").DefaultCellStyle.Format = "N2"
        Data_Auditoria.Columns("Hora").DefaultCellStyle.Format = "t"

        Data_Auditoria.Columns("Tasa").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Data_Auditoria.Columns("TasaAnterior").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        Data_Auditoria.Columns("Usuario").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

    End Sub

    Private Sub cbo_caja_KeyDown(sender As Object, e As KeyEventArgs) Handles cbo_caja.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            DateDesde.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter chains focus from the combo to DateDesde, then to DateHasta, then to the accept
    ''' button.
    ''' </summary>
    Private Sub DateDesde_KeyDown(sender As Object, e As KeyEventArgs) Handles DateDesde.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            DateHasta.Focus()
        End If
    End Sub

    Private Sub DateHasta_KeyDown(sender As Object, e As KeyEventArgs) Handles DateHasta.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Btn_Aceptar.PerformClick()
        End If
    End Sub

    Private Sub cbo_nombre_KeyDown(sender As Object, e As KeyEventArgs) Handles cbo_nombre.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            DateDesde.Focus()
        End If
    End Sub

    Private Sub cbo_nombre_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbo_nombre.SelectedIndexChanged
        ' Keeps cbo_caja on the same position as cbo_nombre.
        cbo_caja.SelectedIndex = cbo_nombre.SelectedIndex
    End Sub
End Class
