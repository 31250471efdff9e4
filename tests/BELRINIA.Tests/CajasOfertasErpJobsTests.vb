Imports BELRINIA

' Jobs of the cash-register, loyalty/offers and ERP-integration areas, through their forms against the
' back-end stand-in's seed.
' One collection: these classes point the program's one shared proxy (Globales.Ws) at their own stand-in.
<Collection("Globales.Ws")>
Public Class CajasOfertasErpJobsTests
    Implements IClassFixture(Of StandInFixture)

    ''' <summary>
    ''' Runs jobs from the register, loyalty, donation, operating-box, wallet, price-confirmation
    ''' and document-integration screens, with Globales.Ws pointed at the fixture's Url and user 1
    ''' set; unlike the sibling classes, no POS parametrisation is loaded here. Most tests save
    ''' through one form instance and reload with a fresh one by code, or read back through
    ''' Globales.Ws. Wallet balance checks take a reading before and compare after, so they hold
    ''' whatever earlier tests in the class changed, while the vale test checks an absolute balance.
    ''' </summary>
    Public Sub New(standIn As StandInFixture)
        Globales.Ws.Url = standIn.Url
        Globales.Usuario = "1"
    End Sub

    <Fact>
    Public Sub EstatusDeCajasMuestraCadaCajaConSusVentasDelDia()
        Using f As New Frm_CajasStatus
            f.Show()
            ' The grid may still be empty when Show returns, so messages are pumped with DoEvents
            ' until rows appear or twenty seconds pass.
            Dim limite = Date.Now.AddSeconds(20)
            While f.Grd_Cajas.Rows.Count = 0 AndAlso Date.Now < limite
                Application.DoEvents()
            End While
            Assert.Equal(2, f.Grd_Cajas.Rows.Count)
            ' The column name contains a space; the first register is expected to have sold
            ' 310.25.
            Assert.Equal(310.25D, CDec(f.Grd_Cajas.Rows(0).Cells("Total Ventas").Value))
        End Using
    End Sub

    <Fact>
    Public Sub FidelizacionGuardadaSeRecarga()
        Dim Codigo As String
        Using f As New Frm_Fidelizacion
            f.Show()
            ' A new programme's code is assigned on Show, so it is read before saving to find the
            ' record again.
            Codigo = f.Txt_CodFidelizacion.Text
            f.Txt_NombreFidelizacion.Text = "CLUB ORO" : f.Chk_Descuento.Checked = True : f.Txt_PorcDescFidelidad.Text = "5"
            f.Btn_Guardar.PerformClick()
        End Using
        Using f As New Frm_Fidelizacion
            f.Show()
            f.BuscarFidelizacion(Codigo)
            Assert.Equal("CLUB ORO", f.Txt_NombreFidelizacion.Text)
            Assert.Equal(5D, CDec(f.Txt_PorcDescFidelidad.Text))
        End Using
    End Sub

    <Fact>
    Public Sub CampaniaDeDonacionGuardadaSeRecargaConSusMontos()
        Dim Codigo As String
        Using f As New Frm_Donaciones
            f.Show()
            Codigo = f.Txt_Codigo.Text
            f.Txt_Descripcion.Text = "NAVIDAD SOLIDARIA" : f.Txt_Mensaje.Text = "GRACIAS POR DONAR" : f.Txt_ArtServicio.Text = "A004"
            ' One amount row of 5, the single row checked after reloading.
            f.AgregarDatosGrid(5D)
            f.Btn_Guardar.PerformClick()
        End Using
        Using f As New Frm_Donaciones
            f.Show()
            f.BuscarCampaniaDonaciones(Codigo)
            Assert.Equal("NAVIDAD SOLIDARIA", f.Txt_Descripcion.Text)
            Assert.Equal(1, f.Grd_MontosDonacion.Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub TipoDeCajaOperativaGuardadoSeRecarga()
        Using f As New Frm_CajaOperativa
            f.Show()
            ' The type code T9 is typed in, not generated, so the reload uses that code.
            f.Txt_idcajaoperativa.Text = "T9" : f.Txt_descripcion.Text = "CAJA GASTOS MENORES" : f.txt_cuenta.Text = "1101003"
            f.Btn_Guardar.PerformClick()
        End Using
        Using f As New Frm_CajaOperativa
            f.Show()
            f.BuscarCajaOperativa("T9")
            Assert.Equal("CAJA GASTOS MENORES", f.Txt_descripcion.Text)
            Assert.Equal("1101003", f.txt_cuenta.Text)
        End Using
    End Sub

    ' Opening an operating box (Frm_CajaO_A): a transfer typed beside an opening of 500 counts once in the
    ' transferred total and the balance, though Sumar runs on each leave of the amount field and on saving.
    <Fact>
    Public Sub AperturaDeCajaOperativaCuentaLaTransferenciaUnaVez()
        Using f As New Frm_CajaO_A
            f.Show()
            f.Txt_montoapertura.Text = "500" : f.txt_transferencia.Text = "50"
            ' Sumar runs twice, as on leaving the amount field and again on saving; the transfer
            ' must stay 50 instead of doubling to 100.
            f.Sumar()
            f.Sumar()
            Assert.Equal(50D, CDec(f.txt_transferido.Text))
            ' The balance is the opening plus the transfer: 500 + 50 = 550.
            Assert.Equal(550D, CDec(f.Txt_saldototal.Text))
        End Using
    End Sub

    ' Opening a box on the compact operating-box screen (Frm_CajaO_Compacta) saves the opening and reports it done.
    <Fact>
    Public Sub AperturaEnCajaOperativaCompactaSeGuarda()
        Using f As New Frm_CajaO_Compacta
            f.Show()
            f.CodigoCajaOperativa = "01" : f.Txt_CajaDesc.Text = "CAJA CHICA PRINCIPAL" : f.Txt_montoapertura.Text = "500"
            ' The button's text selects the action to run, so it is set to the opening action
            ' before clicking.
            f.Btn_Procesar.Text = "Abrir caja"
            f.Btn_Procesar.PerformClick()
            ' After a successful opening the button's text changes to Aceptar.
            Assert.Equal("Aceptar", f.Btn_Procesar.Text)
        End Using
    End Sub

    <Fact>
    Public Sub CambioDePrecioConfirmadoSaleDeLosPendientes()
        ' Antes is the server's count of pending price changes before confirming one.
        Dim Antes = Globales.Ws.GetNotificacionCambiosDePreciosPorConfirmar()
        Using f As New Frm_ConfirmacionCambioPrecioSAPB1
            f.Show()
            ' The tick is set in the bound DataTable, the source the save reads.
            CType(f.Grd_Precios.DataSource, DataTable).Rows(0)("Checked") = True
            f.Btn_Guardar.PerformClick()
            Assert.Equal(Antes - 1, f.Grd_Precios.Rows.Count)
        End Using
        ' The server's count drops by one as well as the grid's rows.
        Assert.Equal(Antes - 1, Globales.Ws.GetNotificacionCambiosDePreciosPorConfirmar())
    End Sub

    <Fact>
    Public Sub DocumentosPorIntegrarSeFiltranPorTipo()
        Using f As New Frm_ListaDocumentosPorIntegrar
            f.Show()
            ' Only documents of type FA are listed after Aceptar runs the query.
            f.Cbo_TipoDoc.SelectedValue = "FA"
            f.Btn_Aceptar.PerformClick()
            Assert.Equal(1, f.Grd_Datos.Rows.Count)
            Assert.Equal("00000103", f.Grd_Datos.Rows(0).Cells("NumDoc").Value)
        End Using
    End Sub

    <Fact>
    Public Sub WalletNuevaSeGuardaEnSuGrupo()
        Using f As New Frm_Wallet
            f.Show()
            f.Txt_CodWallet.Text = "W0009" : f.Txt_GrpWallet.Text = "GW01" : f.Cbo_Moneda.SelectedValue = "USD" : f.Txt_Cliente.Text = "J-30000002"
            f.Txt_Saldo.Text = "0" : f.Txt_SaldoUsd.Text = "0"
            f.Btn_Guardar.PerformClick()
        End Using
        Dim Wallet = Globales.Ws.GetWalletSelect("W0009").Tables(0).Rows(0)
        Assert.Equal("GW01", Wallet("GrpWallet"))
        Assert.Equal("J-30000002", Wallet("CodCliente"))
    End Sub

    <Fact>
    Public Sub RecargaDeWalletSubeSuSaldo()
        ' A relative check: the balance read before the top-up plus 5.
        Dim Antes = CDec(Globales.Ws.GetWalletSelect("W0001").Tables(0).Rows(0)("SaldoUsd"))
        CierreZWalletsJobsTests.Recargar("W0001", "5")
        Assert.Equal(Antes + 5D, CDec(Globales.Ws.GetWalletSelect("W0001").Tables(0).Rows(0)("SaldoUsd")))
    End Sub

    <Fact>
    Public Sub VentaEnEsperaMarcadaSeElimina()
        Using f As New Frm_EliminaVentaEnEspera
            f.Show()
            ' Starting yesterday, the range includes the held sales the query is expected to
            ' return.
            f.DateDesde.Value = Date.Today.AddDays(-1)
            f.Btn_Aceptar.PerformClick()
            Assert.Equal(2, f.Grd_Facturas.Rows.Count)
            ' Only the first held sale is ticked, so E0002 must be the one left.
            f.Grd_Facturas.Rows(0).Cells("Checked").Value = True
            f.Btn_Eliminar.PerformClick()
            Assert.Equal(1, f.Grd_Facturas.Rows.Count)
            Assert.Equal("E0002", f.Grd_Facturas.Rows(0).Cells("NumFactura").Value)
        End Using
    End Sub

    <Fact>
    Public Sub GrupoDeWalletGuardadoSeRecarga()
        Using f As New Frm_MaestroGrupoWallet
            f.Show()
            f.Txt_Codigo.Text = "GW09" : f.Txt_Descripcion.Text = "GRUPO CLIENTES VIP" : f.Cbo_Moneda.SelectedValue = "USD"
            f.Btn_Guardar.PerformClick()
        End Using
        Using f As New Frm_MaestroGrupoWallet
            f.Show()
            f.BuscarGrupoWallet("GW09")
            Assert.Equal("GRUPO CLIENTES VIP", f.Txt_Descripcion.Text)
            Assert.Equal("USD", f.Cbo_Moneda.SelectedValue)
        End Using
    End Sub

    <Fact>
    Public Sub AccesoAGrupoDeWalletConcedidoSeRecarga()
        Using f As New Frm_AsignarGrupoWallet
            f.Show()
            f.BuscarUsuario("1")
            ' Granting the first group to user 1; the reload must show that tick stored.
            f.grd_GrupoWallet.Rows(0).Cells("Asignar").Value = True
            f.Btn_Guardar.PerformClick()
        End Using
        Using f As New Frm_AsignarGrupoWallet
            f.Show()
            f.BuscarUsuario("1")
            Assert.True(CBool(f.grd_GrupoWallet.Rows(0).Cells("Asignar").Value))
        End Using
    End Sub

    ' A group ticked and then the list sorted by a header click is saved ticked (the sort rebuilt the bound rows, the
    ' unbound ticks were lost, and the save revoked the group).
    <Fact>
    Public Sub AccesoMarcadoSeGuardaTrasOrdenarLaLista()
        Using f As New Frm_AsignarGrupoWallet
            f.Show()
            f.BuscarUsuario("W2")
            f.grd_GrupoWallet.Rows(0).Cells("Asignar").Value = True
            ' A left click on the Nombre header, as the mouse gives it to the grid.
            Dim Cabecera = f.grd_GrupoWallet.GetCellDisplayRectangle(f.grd_GrupoWallet.Columns("Nombre").Index, -1, False)
            Dim Clic As New MouseEventArgs(MouseButtons.Left, 1, Cabecera.Left + 5, Cabecera.Top + 5, 0)
            For Each Paso In {"OnMouseDown", "OnMouseUp", "OnMouseClick"}
                ' The protected mouse handlers are invoked by reflection in the order a real click
                ' raises them, so the grid sorts as on a header click.
                GetType(DataGridView).GetMethod(Paso, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.grd_GrupoWallet, {Clic})
            Next
            ' Confirms the sort actually happened before saving, so the test covers a save after
            ' sorting.
            Assert.Equal("Nombre", f.grd_GrupoWallet.SortedColumn.Name)
            f.Btn_Guardar.PerformClick()
        End Using
        Using f As New Frm_AsignarGrupoWallet
            f.Show()
            f.BuscarUsuario("W2")
            Assert.True(CBool(f.grd_GrupoWallet.Rows(0).Cells("Asignar").Value))
        End Using
    End Sub

    <Fact>
    Public Sub NotaDeDebitoDeWalletBajaSuSaldo()
        ' Read before the debit, so the check holds whatever balance earlier tests left.
        Dim Antes = CDec(Globales.Ws.GetWalletSelect("W0001").Tables(0).Rows(0)("SaldoUsd"))
        Using f As New Frm_DebitoWallet
            f.Show()
            f.BuscarWallet("W0001")
            f.Txt_MontoDebitar.Text = "2"
            f.Btn_Guardar.PerformClick()
        End Using
        Assert.Equal(Antes - 2D, CDec(Globales.Ws.GetWalletSelect("W0001").Tables(0).Rows(0)("SaldoUsd")))
    End Sub

    <Fact>
    Public Sub ValeEmitidoRestaDelSaldoDeLaCaja()
        Using f As New Frm_Vales
            f.Show()
            Dim Vale = f.Txt_codigo.Text
            f.Cbo_NomTenedorV.SelectedIndex = 0
            ' Index 1 picks the second currency for the vale's line.
            f.Cbo_moneda.SelectedIndex = 1
            f.Txt_monto.Text = "20"
            f.Btn_Agregar.PerformClick()
            f.txt_cedula.Text = "12345678" : f.txt_nombre.Text = "JUAN PEREZ" : f.txt_telefono.Text = "0414-0000000"
            f.Btn_Guardar.PerformClick()
            ' The vale is looked up by its code and today's date; the HDR table must hold exactly
            ' one header.
            Assert.Equal(1, Globales.Ws.GetValesAll(Vale, Date.Today).Tables("HDR").Rows.Count)
        End Using
        Dim Saldo = Globales.Ws.GetBuscarSaldoDisponible("01").Tables(0).Select("CodigoMoneda = 'USD'")(0)
        ' An absolute check: box 01's USD balance must end at 80 after the vale of 20.
        Assert.Equal(80D, CDec(Saldo("Saldo")))
    End Sub

End Class
