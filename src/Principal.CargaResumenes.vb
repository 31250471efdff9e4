' Runs the main form's summary dashboard and its idle lock. Timer5 checks the user's two dashboard
' permissions and the view chosen in cbo_vista, then starts the asynchronous sales or inventory
' queries on the shared Globales.Ws client and attaches a completion handler to each. Each handler
' fills grids or labels from the returned DataSet and then detaches itself. In the sales path,
' CargarArticulosGlobales re-arms Timer5 for 15 seconds, so the refresh repeats. Timer4 measures
' system idle time and, once it passes the configured limit, stops both timers, hides the
' dashboard and shows the login dialog modally.
Imports DevComponents
Imports DevComponents.DotNetBar
Imports System.Net.NetworkInformation
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Xml.XPath
Imports System.Xml.Serialization
Imports System.Runtime.InteropServices
Imports ClosedXML.Excel
Imports System.Web.UI
Imports System.Threading.Thread
Imports System.Convert
Imports GReaderApi
Imports ExcelDataReader
Imports BELRINIA.Servicio
Imports BELRINIA.ConfiguracionPOS
Imports Newtonsoft.Json
Imports Bunifu

Partial Public Class Principal
    Inherits System.Windows.Forms.Form

#Region "Campos Adicionales"
    ''' <summary>
    ''' The menu button shows only when at least one additional field is both active and linked to a
    ''' table. Submenu items are matched to fields by a Tag that holds the field code.
    ''' </summary>
    Private Sub ActivarMaestrosCamposAdicionales()
        Me.Btn_CamposAdicionales.Visible = Globales.ConfigPOS.CamposAdicionales.Where(Function(c) c.Activo AndAlso c.VinculadoATabla).Count() > 0


        ' Any error is swallowed, and the submenu is left as it was at the point of failure.
        Try
            If Globales.ConfigPOS.CamposAdicionales.Count > 0 Then
                Dim menu As List(Of ButtonItem) = Me.Btn_CamposAdicionales.SubItems.OfType(Of ButtonItem)().ToList()
                ' Hiding every entry first means that entries with no matching active, linked
                ' field stay hidden; only matched ones are shown again below.
                For Each m As ButtonItem In menu 'Deshabilitando todos para que no se puedan usar 
                    m.Visible = False
                Next
                Dim posibles As List(Of String) = Globales.ConfigPOS.CamposAdicionales.Where(Function(c) c.Activo AndAlso c.VinculadoATabla).Select(Function(c) c.CodigoCampo).ToList()
                For Each p As String In posibles
                    ' If two fields share a code, FirstOrDefault takes the first one, and the
                    ' repeated code just reapplies the same button.
                    Dim campo As ConfiguracionPOS.ConfigCamposAdicionales = Globales.ConfigPOS.CamposAdicionales.FirstOrDefault(Function(c) c.Activo AndAlso c.VinculadoATabla AndAlso c.CodigoCampo = p)
                    If campo IsNot Nothing Then
                        Dim botonencontrado As ButtonItem = menu.FirstOrDefault(Function(b) b.Tag IsNot Nothing AndAlso b.Tag.ToString() = p)
                        If botonencontrado IsNot Nothing Then
                            botonencontrado.Enabled = campo.Activo AndAlso campo.VinculadoATabla
                            botonencontrado.Visible = campo.Activo AndAlso campo.VinculadoATabla

                            ' An empty or null custom name keeps the button's existing text.
                            If Not String.IsNullOrEmpty(campo.NombrePersonalizado) Then
                                botonencontrado.Text = $"Maestro {campo.NombrePersonalizado}"
                            End If
                        End If
                    End If
                Next
            End If
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "LINK"
    ''' <summary>
    ''' Clicking the company label opens the login dialog modally, and the handler waits until the
    ''' dialog closes.
    ''' </summary>
    Private Sub Lbl_Compañia_Click(sender As Object, e As EventArgs) Handles Lbl_Compañia.Click


        Dim Login As New Login_Login1

        Login.ShowDialog()


    End Sub
    ''' <summary>
    ''' Clicking the user label opens the same login dialog as the company label.
    ''' </summary>
    Private Sub Lbl_Usuario_Click(sender As Object, e As EventArgs) Handles Lbl_Usuario.Click
        Dim Login As New Login_Login1
        Login.ShowDialog()


    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        Dim proceso As New Process
        proceso.StartInfo.FileName = "http://www.vendor.example/"
        proceso.Start()
    End Sub
    Private Sub PictureBox1_MouseEnter(sender As Object, e As EventArgs)


    End Sub
#End Region

#Region "TIMER CONTROL USUARIO"

    Private Sub Timer4_Tick(sender As Object, e As System.EventArgs) Handles Timer4.Tick
        ' Any error is ignored, so a failing tick is simply skipped.
        Try

            ' TickCount is in milliseconds; subtracting the tick of the last input gives the idle
            ' time. For example, 500000 now and 200000 at the last input gives Contador = 300000.
            Dim IDEvento As Integer = System.Environment.TickCount
            Dim Contador As Integer = 0
            Dim IDUltimoEvento As Integer = 0
            Dim liInfo As New LastInput
            ' GetLastInputInfo requires cSize to hold the structure size before the call.
            liInfo.cSize = Marshal.SizeOf(liInfo)
            liInfo.dTime = 0
            ' If the call fails, Contador stays 0, so the lock triggers only when the limit is 0
            ' or less.
            If GetLastInputInfo(liInfo) Then
                IDUltimoEvento = liInfo.dTime
                Contador = IDEvento - IDUltimoEvento
            End If
            ' TimeLocked is taken as minutes. For example, TimeLocked = 5 gives 300, which is reached
            ' once idle time is 300000 ms or more.
            Dim liTimeIdle As Integer = CInt(Globales.ConfigPOS.Interfaces.TimeLocked) * 60
            ' Integer division drops the partial second, so 299999 ms gives 299, which is below a
            ' limit of 300.
            If (Contador \ 1000) >= (liTimeIdle) Then
                ' Both timers stop so the dashboard stops refreshing and no further tick opens a
                ' second login dialog while this one is modal.
                Timer4.Stop()
                Timer5.Stop()
                Me.PanelInvisible()

                Dim Login As New Login_Login1
                Login.Text = "Cambiar Usuario"
                Login.Txt_Pass.Focus()
                Login.TopMost = True
                Login.ShowDialog()
            End If
        Catch : End Try
    End Sub
#End Region

#Region "Resumenes"

    ''' <summary>
    ''' Shows the sales layout (Panel3), the view selector and both grids, and hides panel2.
    ''' </summary>
    Public Sub PanelVisible()
        Me.Panel3.Visible = True
        Me.panel2.Visible = False
        Me.BunifuCustomLabel2.Visible = True
        Me.cbo_vista.Visible = True
        Me.Grd_vista1.Visible = True
        Me.grd_vista2.Visible = True

    End Sub
    ''' <summary>
    ''' Hides the whole dashboard. It is used when the user lacks both permissions and before the
    ''' idle login.
    ''' </summary>
    Public Sub PanelInvisible()
        Me.Panel3.Visible = False
        Me.panel2.Visible = False
        Me.BunifuCustomLabel2.Visible = False
        Me.cbo_vista.Visible = False
        Me.Grd_vista1.Visible = False
        Me.grd_vista2.Visible = False


    End Sub


#End Region


#Region "Inventario"


    Private Sub Timer5_Tick(sender As Object, e As System.EventArgs) Handles Timer5.Tick
        ' The timer stops itself so each refresh cycle starts once. In the sales path,
        ' CargarArticulosGlobales starts it again when its result arrives.
        Timer5.Stop()
        ' Both permissions are queried through the web service on every tick, so a change in
        ' rights takes effect at the next refresh.
        Dim VentasAccess As Boolean = Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_Panel_Ventas") 'Autorización de global de 
        Dim InventarioAccess As Boolean = Globales.Ws.HasAccess(Globales.Usuario, "BELRINIA_Panel_Inventario") 'Autorización de total
        ' With neither permission, the dashboard is hidden and Timer5 stays stopped.
        If Not (VentasAccess Or InventarioAccess) Then
            PanelInvisible()
            Exit Sub
        End If
        ' An unrecognised or empty selection, or a view the user may not see, falls back to sales
        ' when allowed, then to inventory.
        Select Case Me.cbo_vista.selectedValue
            Case "VENTAS"
                If VentasAccess Then
                    CargarVentasAsincronas()

                    Exit Sub
                End If
            Case "INVENTARIO"
                If InventarioAccess Then
                    CargarInventariosAsincronos()

                    Exit Sub
                End If
            Case Else
                If VentasAccess Then
                    CargarVentasAsincronas()

                    Exit Sub

                ElseIf InventarioAccess Then
                    CargarInventariosAsincronos()

                    Exit Sub
                End If
        End Select
        ' This is reached only when the chosen view is not allowed. For example, "VENTAS" selected
        ' without sales access ends here and loads inventory. Case Else never reaches this line,
        ' because one of the two permissions must be true at this point.
        If VentasAccess Then
            CargarVentasAsincronas()
        Else
            CargarInventariosAsincronos()
        End If
    End Sub

    ''' <summary>
    ''' Starts three inventory queries covering today only, each with a fresh Guid as user state so
    ''' calls of the same operation are kept apart. The handler for each query is attached right
    ''' after its call.
    ''' </summary>
    Public Sub CargarInventariosAsincronos()

        Globales.Ws.GetArticulosVendidosCategoriaAsync(Today, Today, Guid.NewGuid)
        AddHandler Globales.Ws.GetArticulosVendidosCategoriaCompleted, AddressOf CargarInventariosCategorias 'Cargar Inventario por categoria
        Globales.Ws.GetCantidadesVendidasCategoriaAsync(Today, Today, Guid.NewGuid)
        AddHandler Globales.Ws.GetCantidadesVendidasCategoriaCompleted, AddressOf CargarInventariosArticulosCategorias 'Cargar inventario por categoria
        Globales.Ws.GetArticuloMasVendidoAsync(Today, Today, Guid.NewGuid)
        AddHandler Globales.Ws.GetArticuloMasVendidoCompleted, AddressOf CargarArticulosMasVendidoGlobal
    End Sub
#End Region

#Region "Ventas"


    ''' <summary>
    ''' Starts five sales queries, each for today only. Results may arrive in any order, and each
    ''' handler fills only its own controls.
    ''' </summary>
    Public Sub CargarVentasAsincronas() 'Procedimiento que carga todas las consultas de Ventas

        Globales.Ws.GetVentasGlobalesAsync(Today, Today, Guid.NewGuid)
        AddHandler Globales.Ws.GetVentasGlobalesCompleted, AddressOf CargarVentasGlobales
        Globales.Ws.GetVentasGlobalesFormaPagoAsync(Today, Today, Guid.NewGuid)
        AddHandler Globales.Ws.GetVentasGlobalesFormaPagoCompleted, AddressOf CargarVentasGlobalesFormaPago
        Globales.Ws.GetVentasGlobalesBSAsync(Today, Today, Guid.NewGuid)
        AddHandler Globales.Ws.GetVentasGlobalesBSCompleted, AddressOf CargarVentasGlobalesBS
        Globales.Ws.GetVentasGlobalesUSDAsync(Today, Today, Guid.NewGuid)
        AddHandler Globales.Ws.GetVentasGlobalesUSDCompleted, AddressOf CargarVentasGlobalesUSD
        Globales.Ws.GetArticulosVendidosGlobalesAsync(Today, Today, Guid.NewGuid)
        AddHandler Globales.Ws.GetArticulosVendidosGlobalesCompleted, AddressOf CargarArticulosGlobales
    End Sub

    ''' <summary>
    ''' Binds the per-register totals from table 0 to Grd_vista1 and sums them for the total labels.
    ''' Table 1 supplies the IGTF figures.
    ''' </summary>
    Public Sub CargarVentasGlobales(sender As Object, E As GetVentasGlobalesCompletedEventArgs)

        Me.Panel3.Visible = True
        Me.panel2.Visible = False
        ' Unbinding first means that a failed result leaves the grid empty rather than showing the
        ' previous cycle's rows.
        Me.Grd_vista1.DataSource = Nothing
        Try
            Dim DS As New DataSet
            Dim TOtalGeneral As Decimal = Decimal.Zero
            Dim TOtalGeneralUSD As Decimal = Decimal.Zero
            DS = E.Result
            Me.Grd_vista1.DataSource = DS.Tables(0)

            ' Every result column is hidden first, so columns other than the three named below
            ' never appear.
            For i As Integer = 0 To Me.Grd_vista1.Columns.Count - 1
                Me.Grd_vista1.Columns(i).Visible = False
            Next

            Me.Grd_vista1.Columns("NomCaja").Visible = True
            Me.Grd_vista1.Columns("Total").Visible = True
            Me.Grd_vista1.Columns("TotalUsd").Visible = True

            Me.Grd_vista1.Columns("NomCaja").HeaderText = "Caja"
            Me.Grd_vista1.Columns("Total").HeaderText = "Monto"
            Me.Grd_vista1.Columns("TotalUsd").HeaderText = "Monto Usd"

            Me.Grd_vista1.Columns("Total").AutoSizeMode = Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
            Me.Grd_vista1.Columns("TotalUsd").AutoSizeMode = Windows.Forms.DataGridViewAutoSizeColumnMode.Fill

            ' Bolivar and dollar amounts get different format providers, so "C2" shows each with
            ' that provider's currency symbol and separators.
            Me.Grd_vista1.Columns("Total").DefaultCellStyle.FormatProvider = Globales.VenezuelaFormat
            Me.Grd_vista1.Columns("TotalUsd").DefaultCellStyle.FormatProvider = Globales.USAFormat

            Me.Grd_vista1.Columns("Total").DefaultCellStyle.Format = "C2"
            Me.Grd_vista1.Columns("TotalUsd").DefaultCellStyle.Format = "C2"

            Me.Grd_vista1.Columns("Total").DefaultCellStyle.Alignment = Windows.Forms.DataGridViewContentAlignment.MiddleRight
            Me.Grd_vista1.Columns("TotalUsd").DefaultCellStyle.Alignment = Windows.Forms.DataGridViewContentAlignment.MiddleRight

            ' The totals are read back from the grid cells. A cell that fails to convert throws,
            ' and the outer Catch then skips the total and IGTF labels below.
            For i As Integer = 0 To Me.Grd_vista1.Rows.Count - 1
                TOtalGeneral += CDec(Globales.RemCurSymbol(CStr(Me.Grd_vista1.Rows(i).Cells("Total").Value)))
                TOtalGeneralUSD += CDec(Globales.RemCurSymbol(CStr(Me.Grd_vista1.Rows(i).Cells("TotalUsd").Value)))
            Next

            Me.Lbl_TotalVentas.Text = FormatNumber(TOtalGeneral, 2)
            Me.Lbl_TotalVentasUsd.Text = FormatNumber(TOtalGeneralUSD, 2)

            ' This inner Try shows 0.00 for IGTF when table 1 or its row is missing; a DBNull
            ' value also becomes 0.
            Try
                Me.Lbl_IGTF.Text = FormatNumber(If(IsDBNull(DS.Tables(1).Rows(0).Item("TotalBsIGTF")), 0, DS.Tables(1).Rows(0).Item("TotalBsIGTF")), 2)
                Me.Lbl_IGTF_Usd.Text = FormatNumber(If(IsDBNull(DS.Tables(1).Rows(0).Item("TotalBsIGTF_Usd")), 0, DS.Tables(1).Rows(0).Item("TotalBsIGTF_Usd")), 2)
            Catch ex As Exception
                Me.Lbl_IGTF.Text = FormatNumber(0, 2)
                Me.Lbl_IGTF_Usd.Text = FormatNumber(0, 2)
            End Try
        Catch ex As Exception
        End Try
        ' The handler is detached after every result, so the next refresh attaches it once more
        ' and it runs once per query.
        RemoveHandler Globales.Ws.GetVentasGlobalesCompleted, AddressOf CargarVentasGlobales
    End Sub

    ''' <summary>
    ''' Binds the payment-method breakdown in table 0 to grd_vista2, showing only type, amount and
    ''' dollar amount. If reading the result fails, the grid keeps its previous binding.
    ''' </summary>
    Public Sub CargarVentasGlobalesFormaPago(sender As Object, E As GetVentasGlobalesFormaPagoCompletedEventArgs)
        Dim DS As New DataSet
        Try
            DS = E.Result
            Me.grd_vista2.DataSource = DS.Tables(0)
            For i As Integer = 0 To Me.grd_vista2.Columns.Count - 1
                Me.grd_vista2.Columns(i).Visible = False
            Next
            Me.grd_vista2.Columns("TipoCobro").Visible = True
            Me.grd_vista2.Columns("MontoTransaccion").Visible = True
            Me.grd_vista2.Columns("MontoTransaccionUsd").Visible = True

            Me.grd_vista2.Columns("TipoCobro").HeaderText = "Forma de Pago"
            Me.grd_vista2.Columns("MontoTransaccion").HeaderText = "Monto Transaccion"
            Me.grd_vista2.Columns("MontoTransaccionUsd").HeaderText = "Monto Transaccion Usd"

            Me.grd_vista2.Columns("TipoCobro").AutoSizeMode = Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
            Me.grd_vista2.Columns("MontoTransaccion").AutoSizeMode = Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
            Me.grd_vista2.Columns("MontoTransaccionUsd").AutoSizeMode = Windows.Forms.DataGridViewAutoSizeColumnMode.Fill

            Me.grd_vista2.Columns("MontoTransaccion").DefaultCellStyle.FormatProvider = Globales.VenezuelaFormat
            Me.grd_vista2.Columns("MontoTransaccionUsd").DefaultCellStyle.FormatProvider = Globales.USAFormat

            Me.grd_vista2.Columns("MontoTransaccion").DefaultCellStyle.Format = "C2"
            Me.grd_vista2.Columns("MontoTransaccionUsd").DefaultCellStyle.Format = "C2"

            Me.grd_vista2.Columns("MontoTransaccion").DefaultCellStyle.Alignment = Windows.Forms.DataGridViewContentAlignment.MiddleRight
            Me.grd_vista2.Columns("MontoTransaccionUsd").DefaultCellStyle.Alignment = Windows.Forms.DataGridViewContentAlignment.MiddleRight

        Catch ex As Exception
        End Try
        ' This runs even after a failed load.
        RemoveHandler Globales.Ws.GetVentasGlobalesFormaPagoCompleted, AddressOf CargarVentasGlobalesFormaPago
    End Sub

    ''' <summary>
    ''' Table 0 holds the bolivar total and table 1 its IGTF. A DBNull value shows as 0, and a
    ''' missing table or row sets both labels to 0.00.
    ''' </summary>
    Public Sub CargarVentasGlobalesBS(sender As Object, E As GetVentasGlobalesBSCompletedEventArgs)
        Dim DS As New DataSet
        Try
            DS = E.Result
            Me.Lbl_TotalCobroBs.Text = FormatNumber(If(IsDBNull(DS.Tables(0).Rows(0).Item("TotalBs")), 0, DS.Tables(0).Rows(0).Item("TotalBs")), 2)
            Me.Lbl_IGTF_CobrosBs.Text = FormatNumber(If(IsDBNull(DS.Tables(1).Rows(0).Item("TotalBsIGTF")), 0, DS.Tables(1).Rows(0).Item("TotalBsIGTF")), 2)
        Catch ex As Exception
            Me.Lbl_TotalCobroBs.Text = FormatNumber(0, 2)
            Me.Lbl_IGTF_CobrosBs.Text = FormatNumber(0, 2)
        End Try
        RemoveHandler Globales.Ws.GetVentasGlobalesBSCompleted, AddressOf CargarVentasGlobalesBS
    End Sub

    ''' <summary>
    ''' Reads four single-row tables: dollar, transfer, COP and dollar IGTF totals. On failure,
    ''' labels set before the failing table keep their new values and the rest keep their old ones.
    ''' </summary>
    Public Sub CargarVentasGlobalesUSD(sender As Object, E As GetVentasGlobalesUSDCompletedEventArgs)
        Try
            Dim DS As New DataSet
            DS = E.Result
            Me.Lbl_CobrosUsd.Text = FormatNumber(If(IsDBNull(DS.Tables(0).Rows(0).Item("CobrosUsd")), 0, DS.Tables(0).Rows(0).Item("CobrosUsd")), 2)
            Me.Lbl_CobrosTransf_Usd.Text = FormatNumber(If(IsDBNull(DS.Tables(1).Rows(0).Item("CobrosTransferenciaOM")), 0, DS.Tables(1).Rows(0).Item("CobrosTransferenciaOM")), 2)
            Me.Lbl_CobrosCOP.Text = FormatNumber(If(IsDBNull(DS.Tables(2).Rows(0).Item("CobrosCOP")), 0, DS.Tables(2).Rows(0).Item("CobrosCOP")), 2)
            Me.Lbl_IGTF_CobrosUsd.Text = FormatNumber(If(IsDBNull(DS.Tables(3).Rows(0).Item("TotalUsdIGTF")), 0, DS.Tables(3).Rows(0).Item("TotalUsdIGTF")), 2)
        Catch ex As Exception

        End Try

        RemoveHandler Globales.Ws.GetVentasGlobalesUSDCompleted, AddressOf CargarVentasGlobalesUSD
    End Sub


    ''' <summary>
    ''' Tables 0 to 3 hold the item count, the operation count, the highest ticket and the average
    ''' ticket. An empty table 2 shows a blank ticket and 0.00.
    ''' </summary>
    Public Sub CargarArticulosGlobales(sender As Object, E As GetArticulosVendidosGlobalesCompletedEventArgs)
        Try
            Dim DS As New DataSet
            DS = E.Result
            ' CInt throws on a DBNull value, and the Catch then skips every label that follows.
            Me.Lbl_ArticulosVendidos.Text = CStr(CInt(DS.Tables(0).Rows(0).Item("ArtVend")))
            Me.Lbl_Operaciones.Text = CStr(CInt(DS.Tables(1).Rows(0).Item("NumOperaciones")))
            If DS.Tables(2).Rows.Count > 0 Then
                Me.Lbl_FacturaMasAlta.Text = DS.Tables(2).Rows(0).Item("NumTicketFiscal") & " - " & DS.Tables(2).Rows(0).Item("NomCaja")
                Me.Lbl_MontoFacturaMasAlta.Text = FormatNumber(DS.Tables(2).Rows(0).Item("MontAlt"), 2)
            Else
                Me.Lbl_FacturaMasAlta.Text = ""
                Me.Lbl_MontoFacturaMasAlta.Text = FormatNumber(0, 2)
            End If
            Me.Lbl_MontoFacturaPromedio.Text = FormatNumber(DS.Tables(3).Rows(0).Item("TicketPromedio"), 2)
        Catch : End Try
        RemoveHandler Globales.Ws.GetArticulosVendidosGlobalesCompleted, AddressOf CargarArticulosGlobales
        ' The restart sits outside the Try, so the 15000 ms refresh is re-armed even after a
        ' failed load; this keeps the sales dashboard cycling.
        Me.Timer5.Enabled = True
        Me.Timer5.Interval = 15000
        Me.Timer5.Start()
    End Sub

    ''' <summary>
    ''' Switches to the inventory layout (panel2) and binds the groups and quantities from table 0
    ''' to Grd_vista1. The group code column is hidden and quantities use "N2".
    ''' </summary>
    Public Sub CargarInventariosCategorias(sender As Object, E As GetArticulosVendidosCategoriaCompletedEventArgs)
        Me.Panel3.Visible = False
        Me.panel2.Visible = True
        ' Clearing the binding first leaves the grid empty if the result cannot be read.
        Me.Grd_vista1.DataSource = Nothing
        Try
            Dim DS As New DataSet
            DS = E.Result
            Me.Grd_vista1.DataSource = DS.Tables(0)
            Me.Grd_vista1.Columns("Grupo").HeaderText = "Grupo"
            Me.Grd_vista1.Columns("Cantidad").HeaderText = "Cantidad"
            Me.Grd_vista1.Columns("GrpArticulo").Visible = False
            Me.Grd_vista1.Columns("Grupo").AutoSizeMode = Windows.Forms.DataGridViewAutoSizeColumnMode.Fill

            Me.Grd_vista1.Columns("Cantidad").DefaultCellStyle.Format = "N2"
            Me.Grd_vista1.Columns("Cantidad").DefaultCellStyle.Alignment = Windows.Forms.DataGridViewContentAlignment.MiddleRight

        Catch ex As Exception
        End Try
        RemoveHandler Globales.Ws.GetArticulosVendidosCategoriaCompleted, AddressOf CargarInventariosCategorias 'Remueve el manejador de la carga del primer Grid
    End Sub

#End Region

End Class
