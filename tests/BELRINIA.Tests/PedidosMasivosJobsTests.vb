Imports System.IO
Imports BELRINIA

' The bulk sales order loader (Frm_CargaMasivaPedidos) against the stand-in's seed: a file with two customers'
' orders of articles A001 and A002 is read into two orders, saved, and renamed -Procesado.
<Collection("Globales.Ws")>
Public Class PedidosMasivosJobsTests
    Implements IClassFixture(Of StandInFixture)

    Public Sub New(standIn As StandInFixture)
        Globales.Ws.Url = standIn.Url
        Globales.Usuario = "1"
        Globales.ConfigPOS.CargarParametrizacion()
    End Sub

    <Fact>
    Public Sub ArchivoDePedidosSeCargaSeGuardaYQuedaProcesado()
        Dim Carpeta = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Carpeta)
        Dim Ruta = Path.Combine(Carpeta, "pedidos.csv")
        File.WriteAllLines(Ruta, {
            "NumOrden;CodCliente;NombreCliente;Direccion;FechaOrden;Comentario;CodigoArticulo;CantidadOrdenada;UnidadMedida;CodigoAlmacen",
            "1001;V-10000001;CLIENTE CONTADO;CARACAS;2026-12-15;PEDIDO UNO;A001;2;UND;01",
            "1001;V-10000001;CLIENTE CONTADO;CARACAS;2026-12-15;PEDIDO UNO;A002;1;UND;01",
            "1002;J-30000002;INVERSIONES EL SOL C.A.;VALENCIA;2026-12-15;PEDIDO DOS;A001;3;UND;01"})
        ' Accepts each message the loader shows and keeps its text.
        Dim Mostrados As New List(Of String)
        Dim Reloj As New Timer With {.Interval = 50}
        AddHandler Reloj.Tick,
            Sub()
                Dim Dialogo = Application.OpenForms.OfType(Of FrmMensaje_SoloAceptar)().FirstOrDefault(Function(x) x.Visible)
                If Dialogo Is Nothing Then Exit Sub
                Mostrados.Add(Dialogo.LblMensaje.Text)
                Dialogo.BtnAceptar.PerformClick()
            End Sub
        Try
            Using f As New Frm_CargaMasivaPedidos
                f.Show()
                f.OpenFileDialog1.FileName = Ruta
                f.Txt_RutaData.Text = Ruta
                Reloj.Start()
                f.Btn_LeerData.PerformClick()
                Assert.True(Mostrados.Count = 0, String.Join(" | ", Mostrados))
                Assert.Equal(2, f.Grd_DatosHDR.Rows.Count)
                f.Btn_uploadPOS.PerformClick()
                Reloj.Stop()
            End Using
            Assert.Equal({"Pedidos Cargados Correctamente"}, Mostrados)
            Assert.Single(Directory.GetFiles(Carpeta, "*-Procesado.csv"))
        Finally
            Reloj.Stop()
            Directory.Delete(Carpeta, True)
        End Try
    End Sub

    ' A line that carries an ISLR code but is not subject to ISLR adds nothing to the order's ISLR withholding: the
    ' amount is the same as with no code on that line; and a base at or below the code's minimum withholds nothing.
    <Fact>
    Public Sub LineaSinISLRNoSumaASuBaseDeRetencion()
        Dim Carpeta = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Carpeta)
        Dim Ruta = Path.Combine(Carpeta, "pedidos.csv")
        File.WriteAllLines(Ruta, {
            "NumOrden;CodCliente;NombreCliente;Direccion;FechaOrden;Comentario;CodigoArticulo;CantidadOrdenada;UnidadMedida;CodigoAlmacen",
            "1001;V-10000001;CLIENTE CONTADO;CARACAS;2026-12-15;PEDIDO UNO;A001;2;UND;01",
            "1001;V-10000001;CLIENTE CONTADO;CARACAS;2026-12-15;PEDIDO UNO;A002;1;UND;01"})
        Try
            Using f As New Frm_CargaMasivaPedidos
                f.Show()
                f.OpenFileDialog1.FileName = Ruta
                f.Txt_RutaData.Text = Ruta
                f.Btn_LeerData.PerformClick()
                Dim Lineas = CType(GetType(Frm_CargaMasivaPedidos).GetField("DsPedido", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(f), DataSet).Tables("LINE")
                Lineas.Rows(0)("Precio") = 100D : Lineas.Rows(0)("AplicaISLR") = True : Lineas.Rows(0)("CodRetISLR") = "ISLR01"
                Lineas.Rows(1)("Precio") = 100D : Lineas.Rows(1)("AplicaISLR") = False : Lineas.Rows(1)("CodRetISLR") = "ISLR01"
                Dim ConCodigo As New Frm_CargaMasivaPedidos.CabeceraPedido With {.AgenteRetencionISLR = True}
                InventarioComprasJobsTests.Llamar(f, "CalcularRetenciones", ConCodigo, 0D)
                Lineas.Rows(1)("CodRetISLR") = ""
                Dim SinCodigo As New Frm_CargaMasivaPedidos.CabeceraPedido With {.AgenteRetencionISLR = True}
                InventarioComprasJobsTests.Llamar(f, "CalcularRetenciones", SinCodigo, 0D)
                Assert.True(SinCodigo.MontoRetencionISLR > 0)
                Assert.Equal(SinCodigo.MontoRetencionISLR, ConCodigo.MontoRetencionISLR)
                ' A base at or below the code's minimum (ISLR03: 1000) withholds nothing; 200 at 5 % was withheld in full.
                Lineas.Rows(0)("CodRetISLR") = "ISLR03"
                Dim BajoElMinimo As New Frm_CargaMasivaPedidos.CabeceraPedido With {.AgenteRetencionISLR = True}
                InventarioComprasJobsTests.Llamar(f, "CalcularRetenciones", BajoElMinimo, 0D)
                Assert.Equal(0D, BajoElMinimo.MontoRetencionISLR)
                ' The same for the municipal withholding: a line with a code but not subject to it adds nothing.
                Lineas.Rows(0)("AplicaRRMM") = True : Lineas.Rows(0)("CodRetRRMM") = "RRMM01"
                Lineas.Rows(1)("AplicaRRMM") = False : Lineas.Rows(1)("CodRetRRMM") = "RRMM01"
                Dim ConCodigoRRMM As New Frm_CargaMasivaPedidos.CabeceraPedido With {.AgenteRetencionMunicipal = True}
                InventarioComprasJobsTests.Llamar(f, "CalcularRetenciones", ConCodigoRRMM, 0D)
                Lineas.Rows(1)("CodRetRRMM") = ""
                Dim SinCodigoRRMM As New Frm_CargaMasivaPedidos.CabeceraPedido With {.AgenteRetencionMunicipal = True}
                InventarioComprasJobsTests.Llamar(f, "CalcularRetenciones", SinCodigoRRMM, 0D)
                Assert.True(SinCodigoRRMM.MontoRetencionRRMM > 0)
                Assert.Equal(SinCodigoRRMM.MontoRetencionRRMM, ConCodigoRRMM.MontoRetencionRRMM)
            End Using
        Finally
            Directory.Delete(Carpeta, True)
        End Try
    End Sub

    ' A line's net price and its tax are rounded on their third decimal, in the program's es-VE culture: 10,3421
    ' keeps 10,34 and 10,3451 goes up to 10,35.
    <Fact>
    Public Sub PrecioEImpuestoSeRedondeanPorSuTercerDecimal()
        Dim Cultura = Threading.Thread.CurrentThread.CurrentCulture
        Try
            Globales.SetCultureInfo()
            Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.DefaultThreadCurrentCulture
            Assert.Equal(10.34D, Globales.IsRedondearMontoBolivares(10.3421D))
            Assert.Equal(10.35D, Globales.IsRedondearMontoBolivares(10.3451D))
            Assert.Equal(1.2D, Globales.IsRedondearImpuestoBolivares(1.2021D))
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = Cultura
            Globalization.CultureInfo.DefaultThreadCurrentCulture = Nothing
            Globalization.CultureInfo.DefaultThreadCurrentUICulture = Nothing
        End Try
    End Sub

End Class
