Imports BELRINIA

' A saved promotion in both active-promotion listings, a receipt made from an order keeping its own lines, the
' SAP S/4 inventory import, and a new register shown active, through their forms against the stand-in.
<Collection("Globales.Ws")>
Public Class PromocionesDocumentosS4CajasJobsTests
    Implements IClassFixture(Of StandInFixture)

    Public Sub New(standIn As StandInFixture)
        Globales.Ws.Url = standIn.Url
        Globales.Usuario = "1"
        Globales.ConfigPOS.CargarParametrizacion()
    End Sub

    <Fact>
    Public Sub PromocionGuardadaSeListaEntreLasActivasYPorArticulo()
        Dim Codigo = PromocionesCombosJobsTests.GuardarPromocion("PROMO LUNES")
        Using f As New Frm_ListadoPromocionesActivas
            f.Show()
            Assert.Equal({"P001", "P002", Codigo}, f.Grd_Promos.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("CodPromo").Value)).ToArray())
            Assert.Equal("Lunes", f.Grd_Promos.Rows(2).Cells("DiasValidos").Value)
        End Using
        Using f As New Frm_ListadoPromocionesActivasPorArticulo
            f.Show()
            Assert.Equal({"P001", "P002", Codigo}, f.Grd_Promos.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("CodPromo").Value)).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub EntradaDesdeOrdenGuardaSusLineasSinTocarLasDeOtraEntrada()
        Dim Entrada1, Orden, Entrada2 As String
        Entrada1 = InventarioComprasJobsTests.GuardarEntrada("03", "FAC-321", "4")
        Using f As New Frm_OrdenCompra
            f.Show()
            InventarioComprasJobsTests.Asignar(f, "P001", "01")
            InventarioComprasJobsTests.Llamar(f, "BuscarArtCodBarra", "A003")
            f.Txt_Cantidad.Text = "2"
            InventarioComprasJobsTests.Llamar(f, "AgregarArticulo")
            Orden = CStr(InventarioComprasJobsTests.Llamar(f, "Guardar"))
        End Using
        Using f As New Frm_EntradaDeMercancia
            f.Show()
            InventarioComprasJobsTests.Fijar(f, "ds_Orden", Globales.Ws.GetEntradaFromOrdenById(Orden))
            InventarioComprasJobsTests.Llamar(f, "AsignarOrden")
            f.Txt_Referencia.Text = "FAC-322"
            Entrada2 = CStr(InventarioComprasJobsTests.Llamar(f, "Guardar", False, True, False))
        End Using
        Dim Articulos = Function(Lineas As DataTable) Lineas.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("CodArticulo"))).ToArray()
        Assert.Equal({"A001"}, Articulos(Globales.Ws.GetEntradaById(Entrada1).Tables("LINE")))
        Assert.Equal({"A003"}, Articulos(Globales.Ws.GetEntradaById(Entrada2).Tables("LINE")))
        Assert.Equal({"A003"}, Articulos(Globales.Ws.GetOrdenById(Orden).Tables("LINE")))
        ' An order holds no bins: receipt 2 saves none, not receipt 1's (in 03) that shares the order's number.
        Assert.Equal(Orden, Entrada1)
        Assert.Empty(Globales.Ws.GetEntradaById(Entrada2).Tables("UBICACIONES").Rows)
    End Sub

    <Fact>
    Public Sub ImportacionSapS4TerminaConExito()
        Dim f As New Frm_BajardelErpSelectSAP_S4
        f.Show()
        Dim Mostrados = AutorizacionCargasJobsTests.Mensajes(
            Sub()
                f.Btn_Guardar.PerformClick()
                Dim limite = Date.Now.AddSeconds(20)
                While Not f.IsDisposed AndAlso f.Visible AndAlso Date.Now < limite
                    Application.DoEvents()
                End While
            End Sub)
        If Not f.IsDisposed Then f.Close()
        Assert.Equal({"Información"}, Mostrados)
    End Sub

    ' With nothing ticked, each import refuses and leaves its boxes enabled for a new choice.
    <Fact>
    Public Sub ImportacionSinOpcionesSeRechazaYDejaElegir()
        For Each f As Form In {New Frm_BajardelErpSelectHANA, New Frm_BajardelErpSelectSAP_R3, New Frm_BajardelErpSelectProfit2K8, New Frm_BajardelERPSelectProfit2K12}
            Using f
                f.Show()
                Dim Mostrados = AutorizacionCargasJobsTests.Mensajes(Sub() f.Controls.OfType(Of ToolStrip)().SelectMany(Function(t) t.Items.Find("Btn_Guardar", False)).Single().PerformClick())
                ' The refusal is a MsgBox under the application's title.
                Assert.Equal({"BELRINIA"}, Mostrados)
                Assert.All(f.Controls.OfType(Of GroupBox)().SelectMany(Function(g) g.Controls.OfType(Of CheckBox)()), Sub(c) Assert.True(c.Enabled, f.Name & "." & c.Name))
            End Using
        Next
    End Sub

    ' A Profit 2K12 import whose worker fails (no server answers) shows the error and stays open for a new choice,
    ' instead of saying the sync finished and closing. The failed completion is handed to the form's handler
    ' directly, as the worker raises it, so no other thread's timing decides what is seen.
    <Fact>
    Public Sub ImportacionProfit2K12FallidaMuestraElErrorYNoSeCierra()
        Using f As New Frm_BajardelERPSelectProfit2K12
            f.Show()
            Dim Fallo As New System.ComponentModel.RunWorkerCompletedEventArgs(Nothing, New Net.WebException("ConnectFailure"), False)
            Dim Mostrados = AutorizacionCargasJobsTests.Mensajes(
                Sub() GetType(Frm_BajardelERPSelectProfit2K12).GetMethod("BackgroundWorker1_RunWorkerCompleted", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, New Object() {f.BackgroundWorker1, Fallo}))
            Assert.Equal({"BELRINIA"}, Mostrados)
            Assert.False(f.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub CajaNuevaSeBuscaActiva()
        ' The register's search picks into the form's default instance, as the program opens them.
        Dim f = BELRINIA.My.MyProject.Forms.Frm_Caja
        Try
            f.Show()
            Dim Codigo = f.Txt_CodCaja.Text
            f.Txt_NomCaja.Text = "CAJA TRES" : f.Txt_Departamento.Text = "VIVERES" : f.Txt_SerieSap.Text = "10"
            f.Cbo_impresora.SelectedIndex = 0 : f.cbo_submodeloImpresora.SelectedIndex = 0 : f.Cbo_Puerto.SelectedIndex = 0
            f.txt_serial.Text = "ZPA0000003" : f.Txt_ImpresoraRecibos.Text = "RECIBOS"
            f.cbo_factura.Text = "NO" : f.cbo_fecha.Text = "NO" : f.cbo_vendedor.Text = "NO"
            For Each Numero In {f.Txt_CorteZ, f.Txt_CierreX, f.Txt_NumInicialFact, f.Txt_NumActualFact, f.Txt_NumFinalFact, f.Txt_NroInicialNC, f.Txt_NroActualNC, f.Txt_NroFinalNC, f.Txt_NroInicialND, f.Txt_NroActualND, f.Txt_NroFinalND}
                Numero.Text = "00000001"
            Next
            f.Btn_Guardar.PerformClick()
            f.Btn_BusCaja.PerformClick()
            Using Busqueda = Application.OpenForms.OfType(Of Frm_Busqueda)().Single()
                Dim Fila = Busqueda.Grd_Busqueda.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(r.Cells("CodCaja").Value) = Codigo)
                Assert.True(CBool(Fila.Cells("Activa").Value))
            End Using
        Finally
            f.Close()
        End Try
    End Sub

End Class
