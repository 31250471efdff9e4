Public Class Frm_ListaMov

    ' The cash-count screens set these before ShowDialog. Caso names the list to show; TipoMoneda
    ' is set by the foreign-currency links, TipoCobro and TipoCobro2 by the change links.
    Public Caso As String = ""
    Public CodApertura As String = ""
    Public CodigoVendedorPOS As String = ""
    Public NroTurno As Integer = 1
    Public TipoReporte As String = ""
    Public TipoMoneda As String = ""
    Public TipoCobro As String = ""
    Public TipoCobro2 As String = ""

    Dim datos As New DataSet

    Private Sub Frm_ListaMov_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Call FormatearGrid(Data_Movimientos)
        Lbl_Caso.Text = String.Format("{0} {1} (Reporte {2})", Caso, TipoMoneda, TipoReporte)
        CargarMovimientos()
    End Sub

    ''' <summary>
    ''' Each Caso has its own query. The payment-type lists all go to GetArqueoCaja_Movimientos,
    ''' where the Caso itself is the payment type unless the link set TipoCobro.
    ''' </summary>
    Private Sub CargarMovimientos()
        Select Case Caso
            Case "FacturasContado"
                datos = Ws.GetArqueoCaja_FacturaDeContado(CodApertura, CodigoVendedorPOS, NroTurno, TipoReporte)
            Case "FacturaCredito"
                datos = Ws.GetArqueoCaja_FacturaCredito(CodApertura, CodigoVendedorPOS, NroTurno, TipoReporte)
            Case "MovimientosNC"
                datos = Ws.GetArqueoCaja_MovimientosNC(CodApertura, CodigoVendedorPOS, NroTurno, TipoCobro, TipoReporte)
            Case "Egresos"
                datos = Ws.GetArqueoCaja_Egresos(CodApertura, CodigoVendedorPOS, NroTurno, TipoReporte)
            Case "EgresosNC"
                datos = Ws.GetArqueoCaja_EgresosNC(CodApertura, CodigoVendedorPOS, NroTurno, TipoReporte)
            Case "Reintegros"
                datos = Ws.GetArqueoCaja_Reintegros(CodApertura, CodigoVendedorPOS, NroTurno, TipoReporte)
            Case "PaseBoveda"
                datos = Ws.GetArqueoCaja_PaseBoveda(CodApertura, CodigoVendedorPOS, NroTurno, TipoReporte)
            Case "IGTF"
                datos = Ws.GetArqueoCaja_IGTF(CodApertura, CodigoVendedorPOS, NroTurno, TipoReporte)
            Case "MontoApertura"
                datos = Ws.GetArqueoCaja_FondoDeCaja(CodApertura, CodigoVendedorPOS, NroTurno, TipoReporte)
            Case "Anticipo"
                datos = Ws.GetArqueoCaja_AnticiposGenerados(CodApertura, CodigoVendedorPOS, NroTurno, TipoReporte)
            Case "Vuelto_Efectivo"
                datos = Ws.GetArqueoCaja_Vueltos_Efectivo_EOM(CodApertura, CodigoVendedorPOS, NroTurno, TipoReporte, TipoMoneda)
            Case "Vuelto_Trasf", "Vuelto_Merchant"
                datos = Ws.GetArqueoCaja_Vueltos(CodApertura, CodigoVendedorPOS, NroTurno, TipoCobro, TipoCobro2, TipoReporte)
            Case Else
                datos = Ws.GetArqueoCaja_Movimientos(CodApertura, CodigoVendedorPOS, NroTurno, If(TipoCobro = "", Caso, TipoCobro), TipoReporte, TipoMoneda)
        End Select

        Data_Movimientos.DataSource = datos.Tables(0)
        DarFormato()
        Totalizar()
    End Sub

    Private Sub DarFormato()
        If Data_Movimientos.Columns.Contains("Monto") Then
            Data_Movimientos.Columns("Monto").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Data_Movimientos.Columns("Monto").DefaultCellStyle.Format = "N2"
        End If
        For i As Integer = 0 To Data_Movimientos.ColumnCount - 1
            Data_Movimientos.Columns(i).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Next
    End Sub

    Private Sub Totalizar()
        Try
            ' Reset first so that a failed sum leaves zero rather than the previous total.
            txt_Total.Text = FormatNumber(0, 2)
            Dim Monto As Decimal = 0
            Monto = datos.Tables(0).AsEnumerable.Sum(Function(t) CDec(t("Monto")))
            txt_Total.Text = FormatNumber(Monto, 2)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Btn_Salir_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Salir.Click
        Me.Close()
    End Sub

    Private Sub Frm_ListaMov_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' The callers reach this form through its default instance; disposing it on close makes the
    ''' next link start from a new one, so a TipoMoneda or TipoCobro left by a previous link is not
    ''' carried over.
    ''' </summary>
    Private Sub Frm_ListaMov_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

End Class
