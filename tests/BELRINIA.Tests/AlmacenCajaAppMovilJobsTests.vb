Imports BELRINIA

' A receipt in the warehouse that keeps bin locations, a new register with what its pickers give, and a
' mobile-app user reopened with its seller, through their forms against the stand-in.
<Collection("Globales.Ws")>
Public Class AlmacenCajaAppMovilJobsTests
    Implements IClassFixture(Of StandInFixture)

    ''' <summary>
    ''' xUnit builds a new instance of the class for each test, so every test starts with the shared
    ''' proxy on this fixture's URL, user "1" and the parametrization loaded again.
    ''' </summary>
    Public Sub New(standIn As StandInFixture)
        Globales.Ws.Url = standIn.Url
        Globales.Usuario = "1"
        Globales.ConfigPOS.CargarParametrizacion()
    End Sub

    ' Opens a picker with its button, ticks its first row where it is a multi-selector, and accepts it.
    Private Shared Sub Elegir(Abrir As Action, Optional Marcar As Boolean = False)
        Abrir()
        ' Single() throws if no picker is open or more than one is, so the test fails when the
        ' button opened none or an earlier picker was left open.
        Dim Busqueda = Application.OpenForms.OfType(Of Frm_Busqueda)().Single()
        ' Needs at least one row in the grid, since Rows(0) throws on an empty result.
        If Marcar Then Busqueda.Grd_Busqueda.Rows(0).Cells("Checked").Value = True
        Busqueda.Btn_Aceptar.PerformClick()
    End Sub

    <Fact>
    Public Sub EntradaEnElAlmacenDeUbicacionesGuardaSuUbicacion()
        ' Reuses the receipt helper of InventarioComprasJobsTests, which returns the saved
        ' receipt's number; the reloaded receipt must carry bin "03-A1" in its first UBICACIONES
        ' row.
        Dim Num = InventarioComprasJobsTests.GuardarEntrada("03", "FAC-903", "5")
        Assert.Equal("03-A1", Globales.Ws.GetEntradaById(Num).Tables("UBICACIONES").Rows(0)("CodUbicacion"))
    End Sub

    <Fact>
    Public Sub CajaNuevaSeGuardaConLoElegidoEnSusBuscadores()
        ' The pickers write into the register form's default instance, as the program opens them.
        Dim f = BELRINIA.My.MyProject.Forms.Frm_Caja
        ' Holds the code the new form proposes, which is the key the register is reloaded by after
        ' saving.
        Dim Codigo As String
        Try
            f.Show()
            Codigo = f.Txt_CodCaja.Text
            f.Txt_NomCaja.Text = "CAJA NUEVA" : f.Txt_Departamento.Text = "VIVERES"
            Elegir(Sub() f.Btn_BusSerieSap.PerformClick())
            f.Cbo_impresora.SelectedIndex = 0 : f.cbo_submodeloImpresora.SelectedIndex = 0 : f.Cbo_Puerto.SelectedIndex = 0
            f.txt_serial.Text = "ZPA0000009" : f.Txt_ImpresoraRecibos.Text = "RECIBOS"
            f.cbo_factura.Text = "NO" : f.cbo_fecha.Text = "NO" : f.cbo_vendedor.Text = "NO"
            For Each Numero In {f.Txt_CorteZ, f.Txt_CierreX, f.Txt_NumInicialFact, f.Txt_NumActualFact, f.Txt_NumFinalFact, f.Txt_NroInicialNC, f.Txt_NroActualNC, f.Txt_NroFinalNC, f.Txt_NroInicialND, f.Txt_NroActualND, f.Txt_NroFinalND}
                Numero.Text = "00000001"
            Next
            ' The payment and refund pickers take ticked rows, so their first row is marked; the
            ' assertions expect these to be EFECTIVO BS and REINTEGRO EFECTIVO.
            Elegir(Sub() f.btn_BusqFPago.PerformClick(), True)
            Elegir(Sub() f.Btn_BuscarFormaReintegro.PerformClick(), True)
            Elegir(Sub() f.btn_BusqAlmacen.PerformClick())
            ' The warehouse chosen in the picker only reaches the register's Almacenes table once
            ' this button adds it.
            f.Btn_AgregarAlmacen.PerformClick()
            f.Btn_Guardar.PerformClick()
        Finally
            ' Closes the default instance even when a step throws, so it is not left shown.
            f.Close()
        End Try
        Dim Caja = Globales.Ws.GetInfoCajaByCodigo(Codigo)
        Assert.Equal("10", Caja.Tables("General").Rows(0)("SerieSAP"))
        Assert.Equal("EFECTIVO BS", Caja.Tables("FormaPago").Rows(0)("Descripcion"))
        Assert.Equal("REINTEGRO EFECTIVO", Caja.Tables("FormaReintegro").Rows(0)("Descripcion"))
        Assert.Equal("01", Caja.Tables("Almacenes").Rows(0)("CodigoAlmacen"))
    End Sub

    <Fact>
    Public Sub UsuarioAppMovilGuardadoSeReabreConSuVendedor()
        Using f As New Frm_UsuariosAppMovil
            f.Show()
            f.Txt_idusuario.Text = "M02" : f.Txt_nombre.Text = "VENDEDOR MOVIL" : f.Txt_Password.Text = "Movil2026"
            ' Only the seller code is set, in Tag; the reopened form must show that seller's name,
            ' "PEDRO PEREZ", for code "2".
            f.Txt_VenSap.Tag = "2"
            f.Btn_Guardar.PerformClick()
        End Using
        ' A fresh instance, so the seller's name can only come from the saved user that
        ' BuscarUsuario loads.
        Using f As New Frm_UsuariosAppMovil
            f.Show()
            f.BuscarUsuario("M02")
            Assert.Equal("PEDRO PEREZ", f.Txt_VenSap.Text)
        End Using
    End Sub

End Class
