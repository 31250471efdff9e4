Imports System.Globalization
Imports BELRINIA

' A voucher the program issues, reconciled and closed; a voucher in pesos at the peso's rate; a voucher line's total at its quantity, and a line that completes its voucher; a wallet group's history after its wallets' top-ups; a wallet
' in bolívares in its history and the transactions listing, each run through its forms against the stand-in's seed.
' One collection: these classes point the program's one shared proxy (Globales.Ws) at their own stand-in.
<Collection("Globales.Ws")>
Public Class ValesWalletsMonedaJobsTests
    Implements IClassFixture(Of StandInFixture)

    ''' <summary>
    ''' Runs before each test, in the same way as the other classes in the collection.
    ''' </summary>
    Public Sub New(standIn As StandInFixture)
        Globales.Ws.Url = standIn.Url
        Globales.Usuario = "1"
        Globales.ConfigPOS.CargarParametrizacion()
    End Sub

    ''' <summary>
    ''' Filters the vouchers still listed for reconciliation by number and reads Cerrado from the
    ''' first match; indexing (0) throws if the voucher is not in that table.
    ''' </summary>
    Private Shared Function Cerrado(Vale As String) As Object
        Return Globales.Ws.GetValesAConciliarAll().Tables(0).Select("NroVale = '" & Vale & "'")(0)("Cerrado")
    End Function

    <Fact>
    Public Sub ValeEmitidoSeConciliaYSeCierra()
        Dim Vale As String
        Using f As New Frm_Vales
            f.Show()
            ' The form shows the number of the new voucher before it is saved, so it is captured
            ' here to find the voucher later.
            Vale = f.Txt_codigo.Text
            f.Cbo_NomTenedorV.SelectedIndex = 0
            f.Cbo_moneda.SelectedIndex = 1
            f.Txt_monto.Text = "5"
            f.Btn_Agregar.PerformClick()
            f.txt_cedula.Text = "11222333" : f.txt_nombre.Text = "MARIA LOPEZ" : f.txt_telefono.Text = "0412-1112233"
            f.Btn_Guardar.PerformClick()
        End Using
        Using f As New Frm_RelacionVales
            f.Show()
            Dim Busqueda As New DataGridView With {.DataSource = Globales.Ws.GetValesAConciliarAll().Tables(0)}
            f.Controls.Add(Busqueda)
            ' Picks the search row whose first cell holds the voucher just issued, rather than the
            ' first row of the seed.
            f.AgregarInfoControles(Busqueda.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(0).Value) = Vale))
            f.txt_rifproveedor.Text = "J-40000001" : f.txt_proveedor.Text = "FERRETERIA CENTRAL" : f.txt_factura.Text = "F-5001"
            f.Txt_CodArticulo.Text = "A003" : f.Txt_NomArticulo.Text = "JABON DE TOCADOR" : f.Txt_Cantidad.Text = "1" : f.Txt_Precio.Text = "29,20" : f.Txt_Iva.Text = "4,67"
            InventarioComprasJobsTests.Llamar(f, "VerificarFacturaPorAgregar", Nothing, Nothing)
            f.Btn_Agregar.PerformClick()
            ' Printing asks for confirmation; Mensajes runs the click and answers each message box
            ' with yes.
            AutorizacionCargasJobsTests.Mensajes(Sub() f.Btn_Imprimir.PerformClick(), Si:=True)
            ' The outcome stays on screen after the form is cleared.
            Dim Hasta = Date.Now.AddSeconds(1)
            While Date.Now < Hasta
                Application.DoEvents()
            End While
            Assert.True(f.Mensaje.Visible)
            Assert.Equal("Vale cerrado correctamente", f.Etiqueta.Text)
        End Using
        ' After the form is closed, the service must hold exactly one invoice line for the
        ' voucher, and the voucher must be marked closed.
        Assert.Equal(1, Globales.Ws.GetValesfacturasAll(Vale).Tables(0).Rows.Count)
        Assert.Equal(True, Cerrado(Vale))
    End Sub

    <Fact>
    Public Sub LineaDeValeTotalizaSuCantidad()
        Using f As New Frm_RelacionVales
            f.Show()
            Dim Busqueda As New DataGridView With {.DataSource = Globales.Ws.GetValesAConciliarAll().Tables(0)}
            f.Controls.Add(Busqueda)
            f.AgregarInfoControles(Busqueda.Rows(0))
            f.txt_rifproveedor.Text = "J-40000001" : f.txt_proveedor.Text = "FERRETERIA CENTRAL" : f.txt_factura.Text = "F-5002"
            ' CStr uses the current culture, so the text matches what the form parses. The line
            ' total is quantity × (price + IVA): 2 × (36.5 + 5.84) = 2 × 42.34 = 84.68.
            f.Txt_CodArticulo.Text = "A001" : f.Txt_NomArticulo.Text = "ARROZ" : f.Txt_Cantidad.Text = "2" : f.Txt_Precio.Text = CStr(36.5D) : f.Txt_Iva.Text = CStr(5.84D)
            InventarioComprasJobsTests.Llamar(f, "VerificarFacturaPorAgregar", Nothing, Nothing)
            f.Btn_Agregar.PerformClick()
            Assert.Equal(84.68D, CDec(f.Txt_TotalBs.Text))
            ' A lone separator typed in the quantity leaves the line not addable.
            f.Txt_CodArticulo.Text = "A001" : f.Txt_NomArticulo.Text = "ARROZ" : f.Txt_Cantidad.Text = "," : f.Txt_Precio.Text = CStr(36.5D) : f.Txt_Iva.Text = CStr(5.84D)
            InventarioComprasJobsTests.Llamar(f, "VerificarFacturaPorAgregar", Nothing, Nothing)
            Assert.False(f.Btn_Agregar.Enabled)
        End Using
    End Sub

    ' The line that brings the invoices to the voucher's amount is stored as the one completing it.
    <Fact>
    Public Sub LineaQueAlcanzaElMontoDelValeLoCompleta()
        Using f As New Frm_RelacionVales
            f.Show()
            Dim Busqueda As New DataGridView With {.DataSource = Globales.Ws.GetValesAConciliarAll().Tables(0)}
            f.Controls.Add(Busqueda)
            f.AgregarInfoControles(Busqueda.Rows(0))
            ' The voucher's amount in bolívares is its USD amount times the USD rate. The price is
            ' set one below this, and IVA is 1, so the line equals it exactly. For example, 10 USD
            ' at 36.5 gives a price of 364 plus 1 IVA, which is 365.
            Dim Total = CDec(f.txt_montoUSDvale.Text) * Globales.ConfigPOS.TasaCambio.TasaUsd
            f.txt_rifproveedor.Text = "J-40000001" : f.txt_proveedor.Text = "FERRETERIA CENTRAL" : f.txt_factura.Text = "F-5003"
            f.Txt_CodArticulo.Text = "A001" : f.Txt_NomArticulo.Text = "ARROZ" : f.Txt_Cantidad.Text = "1" : f.Txt_Precio.Text = CStr(Total - 1D) : f.Txt_Iva.Text = "1"
            InventarioComprasJobsTests.Llamar(f, "VerificarFacturaPorAgregar", Nothing, Nothing)
            f.Btn_Agregar.PerformClick()
            ' A zero difference shows the line reached the voucher's amount, and the first row's
            ' Estatus records it as completing.
            Assert.Equal(0D, CDec(f.Txt_diferencia.Text))
            Assert.Equal(True, f.Data_Auditoria.Rows(0).Cells("Estatus").Value)
        End Using
    End Sub

    <Fact>
    Public Sub HistoricoDelGrupoAbreConSuSaldoAntesDeLasRecargasDeSusWallets()
        ' Two top-ups of the group's wallet W0001, 20 and 15, are made before the history is
        ' opened.
        For Each Monto In {"20", "15"}
            CierreZWalletsJobsTests.Recargar("W0001", Monto)
        Next
        Using f As New Frm_HistoricoTransaccionesGrupoWallets
            f.Txt_GrpWallet.Text = "GW01"
            f.Show()
            Dim Usd = CultureInfo.GetCultureInfo("en-US")
            ' Sums the movements with CONSUMO counted as negative and every other action as
            ' positive.
            Dim Movido = f.Grd_Wallets.Rows.Cast(Of DataGridViewRow)().Sum(Function(r) CDec(r.Cells("MontoTransaccion").Value) * If(CStr(r.Cells("Accion").Value) = "CONSUMO", -1D, 1D))
            Assert.Equal(100D.ToString("C2", Usd), f.Txt_SaldoInicial.Text)
            Assert.Equal((100D + Movido).ToString("C2", Usd), f.Txt_Balance.Text)
            ' The two top-ups net to -35 in the group's history, so they are drawn from the group.
            ' The opening balance stays at 100, and the closing balance is 100 - 35 = 65,
            ' formatted in US currency.
            Assert.Equal(-35D, Movido)
        End Using
    End Sub

    <Fact>
    Public Sub WalletEnBolivaresMuestraSusMontosEnBolivares()
        ' A group in bolívares is created with 1000 so that the new wallet has funds to draw on.
        Globales.Ws.CreateUpdateGrupoWallet("GW09", "GRUPO BOLIVARES", "Bs", 0D, "1")
        Globales.Ws.InsertRecargaGrupoWallet("GW09", 1000D, "", "1")
        Using f As New Frm_Wallet
            f.Show()
            ' The wallet is saved with a balance of 10 in Bs in that group before it receives a
            ' top-up of 100.
            f.Txt_CodWallet.Text = "WBS01" : f.Txt_GrpWallet.Text = "GW09" : f.Cbo_Moneda.SelectedValue = "Bs"
            f.BuscarCliente("V-10000001")
            f.Txt_Saldo.Text = "10"
            f.Btn_Guardar.PerformClick()
        End Using
        CierreZWalletsJobsTests.Recargar("WBS01", "100")
        Using f As New Frm_HistoricoTransaccionesWallets
            f.Txt_CodWallet.Text = "WBS01"
            f.Show()
            ' Controls.Find with True also searches nested containers, because the grid is not
            ' reached as a field here.
            Dim Grilla = DirectCast(f.Controls.Find("Grd_Wallets", True)(0), DataGridView)
            Assert.Equal(100D, CDec(Grilla.Rows(1).Cells("MontoTransaccion").Value))
            Assert.Equal(0D.ToString("C2", Globales.VenezuelaFormat), f.Txt_SaldoInicial.Text)
            ' The opening balance is 0 and the balance is 10 + 100 = 110, both in the Venezuelan
            ' currency format.
            Assert.Equal(110D.ToString("C2", Globales.VenezuelaFormat), f.Txt_Balance.Text)
        End Using
        Using f As New Frm_ListadoTransaccionesWallets
            f.Show()
            ' The listing is queried for today only, for this wallet, and must agree with the
            ' history on row 1 and on both balances.
            f.Consultar("WBS01", "", Date.Today, Date.Today, True, "TODAS")
            Assert.Equal(100D, CDec(f.Grd_Wallets.Rows(1).Cells("MontoTransaccion").Value))
            Assert.Equal(0D.ToString("C2", Globales.VenezuelaFormat), f.Txt_SaldoInicial.Text)
            Assert.Equal(110D.ToString("C2", Globales.VenezuelaFormat), f.Txt_Balance.Text)
        End Using
    End Sub

    ' A currency added twice is kept in one line; the two amounts together may not pass the holder's balance (100 USD).
    <Fact>
    Public Sub ValeNoSumaEnUnaLineaMasQueElSaldo()
        Dim Vale As String
        Using f As New Frm_Vales
            f.Show()
            Vale = f.Txt_codigo.Text
            f.Cbo_NomTenedorV.SelectedIndex = 0
            ' The second 60 would bring the line to 120, above the holder's balance, so the line
            ' must stay at 60.
            For Each Monto In {"60", "60"}
                f.Cbo_moneda.SelectedIndex = 1
                f.Txt_monto.Text = Monto
                f.Btn_Agregar.PerformClick()
            Next
            f.txt_cedula.Text = "11222444" : f.txt_nombre.Text = "ANA DIAZ" : f.txt_telefono.Text = "0412-1112244"
            f.Btn_Guardar.PerformClick()
        End Using
        ' Single() also fails if the two additions were stored as separate lines.
        Assert.Equal(60D, CDec(Globales.Ws.GetValesAll(Vale, Date.Today).Tables("LINE").Rows.Cast(Of DataRow)().Single()("Monto")))
    End Sub

    ' The line picked in the grid is the one removed, not another line of the same voucher.
    <Fact>
    Public Sub ValeQuitaLaLineaSeleccionada()
        Dim Vale As String
        Using f As New Frm_Vales
            f.Show()
            Vale = f.Txt_codigo.Text
            f.Cbo_NomTenedorV.SelectedIndex = 0
            ' The first line uses currency index 0 and the second uses index 1. The assertion
            ' below shows that index 1 is DOLARES.
            For Each Linea In {(0, "10"), (1, "5")}
                f.Cbo_moneda.SelectedIndex = Linea.Item1
                f.Txt_monto.Text = Linea.Item2
                f.Btn_Agregar.PerformClick()
            Next
            ' Row 0, the line at index 0, is selected, so only the DOLARES line should remain.
            f.Data_Auditoria.CurrentCell = f.Data_Auditoria.Rows(0).Cells("Monto")
            f.Btn_Eliminar.PerformClick()
            f.txt_cedula.Text = "11222555" : f.txt_nombre.Text = "LUIS DIAZ" : f.txt_telefono.Text = "0412-1112255"
            f.Btn_Guardar.PerformClick()
        End Using
        Assert.Equal("DOLARES", Globales.Ws.GetValesAll(Vale, Date.Today).Tables("LINE").Rows.Cast(Of DataRow)().Single()("TipoMoneda"))
    End Sub

    ' A voucher in pesos counts at the peso's rate: 39000 COP at 3900 a dollar are 10 USD, and 365 Bs at 36.5.
    <Fact>
    Public Sub ValeEnPesosSeTotalizaALaTasaDelPeso()
        Dim Vale As String
        Using f As New Frm_Vales
            f.Show()
            Vale = f.Txt_codigo.Text
            f.Cbo_NomTenedorV.SelectedIndex = 0
            f.Cbo_moneda.SelectedIndex = 2
            f.Txt_monto.Text = "39000"
            f.Btn_Agregar.PerformClick()
            f.txt_cedula.Text = "11222777" : f.txt_nombre.Text = "PEDRO DIAZ" : f.txt_telefono.Text = "0412-1112277"
            f.Btn_Guardar.PerformClick()
        End Using
        ' GetValesAll returns the voucher's header in table HDR and its lines in table LINE.
        Dim Cabecera = Globales.Ws.GetValesAll(Vale, Date.Today).Tables("HDR").Rows(0)
        Assert.Equal(365D, CDec(Cabecera("Monto")))
        Assert.Equal(10D, CDec(Cabecera("MontoUSD")))
    End Sub

End Class
