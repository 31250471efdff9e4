Imports BELRINIA

' Masters the module flags show (reasons, suppliers, bin locations, withholdings): each new record gets its own
' code, and what a form saves is what it reloads.
<Collection("Globales.Ws")>
Public Class MaestrosModulosJobsTests
    Implements IClassFixture(Of StandInFixture)

    Public Sub New(standIn As StandInFixture)
        Globales.Ws.Url = standIn.Url
        Globales.Usuario = "1"
    End Sub

    <Fact>
    Public Sub SegundoMotivoDeNotaDeDebitoNoPisaAlPrimero()
        Using f As New Frm_MaestroMotivosNDebito
            f.Show()
            ' The id the form proposes is kept so that this reason can be reloaded after a second
            ' one has been saved.
            Dim Primero = f.txt_Id.Text
            f.txt_Nombre.Text = "FLETE"
            f.Btn_Guardar.PerformClick()
            ' After the first save the id box must already hold a new proposal; otherwise the
            ' second save would reuse Primero and overwrite FLETE.
            Assert.NotEqual(Primero, f.txt_Id.Text)
            f.txt_Nombre.Text = "INTERESES"
            f.Btn_Guardar.PerformClick()
            ' AsignarMotivo loads a stored reason into the form by its id, so FLETE must still be
            ' stored under the first id.
            f.AsignarMotivo(Primero)
            Assert.Equal("FLETE", f.txt_Nombre.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ProveedorNuevoSeRecarga()
        Using f As New Frm_Proveedor
            f.Show()
            f.Txt_CodProveedor.Text = "P010" : f.Txt_Rif.Text = "40000010"
            f.Txt_NombreProvedor.Text = "FERRETERIA NORTE" : f.Txt_Direccion.Text = "MERIDA"
            f.Btn_Guardar.PerformClick()
            f.BuscarProvedor("P010")
            Assert.Equal("FERRETERIA NORTE", f.Txt_NombreProvedor.Text)
        End Using
    End Sub

    <Fact>
    Public Sub UbicacionSeRecargaConElNombreDeSuAlmacen()
        Using f As New Frm_MaestroUbicaciones
            f.Show()
            ' The full bin code is set by hand as warehouse, dash, bin; the reload searches by
            ' that full code and must show warehouse 02's name, which no field here types.
            f.Txt_CodAlmacen.Text = "02" : f.Txt_CodUbicacion.Text = "B05" : f.Lbl_CodUbicacion.Text = "02-B05"
            f.Txt_Nombre.Text = "PASILLO B"
            f.Btn_Guardar.PerformClick()
            f.BuscarUbicacion("02-B05")
            Assert.Equal("ALMACEN SUCURSAL ESTE", f.Lbl_Almacen.Text)
        End Using
    End Sub

    <Fact>
    Public Sub RetencionEliminadaNoVuelve()
        Using f As New Frm_MaestroRetenciones
            f.Show()
            ' The RRMM01 row is found by its code and made current, because Btn_Eliminar acts on
            ' the current row; Guardar is then pressed to store the grid.
            f.Grd_Datos.CurrentCell = f.Grd_Datos.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells("CodRetencion").Value) = "RRMM01").Cells("CodRetencion")
            f.Btn_Eliminar.PerformClick()
            f.Btn_Guardar.PerformClick()
        End Using
        Assert.Empty(Globales.Ws.GetConfiguracionRetencionesAll().Tables(0).Select("CodRetencion = 'RRMM01'"))
    End Sub

    ' Price change (Frm_CambioDePrecio) in the program's es-VE culture, as its amounts are read: a new price,
    ' tax included, is the list's price and the label's.
    <Fact>
    Public Sub CambioDePrecioQuedaEnLaListaYEnLaEtiqueta()
        Globales.ConfigPOS.CargarParametrizacion()
        Dim Cultura = Threading.Thread.CurrentThread.CurrentCulture
        ' The timer closes every other open form, such as message dialogs shown during the save,
        ' and leaves the price form open; it ticks on the UI thread while a modal dialog pumps
        ' messages.
        Dim Cierra As New Timer With {.Interval = 100}
        AddHandler Cierra.Tick, Sub()
                                    For Each F As Form In Application.OpenForms.Cast(Of Form)().Where(Function(x) TypeOf x IsNot Frm_CambioDePrecio).ToList()
                                        F.Close()
                                    Next
                                End Sub
        Try
            Globales.SetCultureInfo()
            ' A running thread does not take a changed default culture, so the current thread
            ' copies it; the Finally restores the thread's culture and clears both defaults, so
            ' later tests do not read amounts in es-VE.
            Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.DefaultThreadCurrentCulture
            Using f As New Frm_CambioDePrecio
                f.Show()
                f.cmb_ListaPrecio.SelectedValue = "1"
                ' Setting SelectedValue in code does not raise SelectionChangeCommitted, which
                ' fires only on user action, so the private handler is invoked by reflection to
                ' load list 1 into the grid.
                f.GetType().GetMethod("cmb_ListaPrecio_SelectionChangeCommitted", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f, {f.cmb_ListaPrecio, EventArgs.Empty})
                f.Rd_CPMasivo.Checked = True
                f.Rb_PorPrecio.Checked = True
                f.grd_Datos.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells("CodArticulo").Value) = "A001").Cells("Checked").Value = True
                f.cmb_Moneda.SelectedIndex = 2 ' USD
                f.Txt_Precio.Text = "29"
                f.Btn_CPPrecio.PerformClick()
                f.grd_Datos.CurrentCell = f.grd_Datos.Rows(1).Cells("CodArticulo") ' as a user clicks on to the next row
                Cierra.Start()
                f.Btn_Guardar.PerformClick()
                Cierra.Stop()
            End Using
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = Cultura
            Globalization.CultureInfo.DefaultThreadCurrentCulture = Nothing
            Globalization.CultureInfo.DefaultThreadCurrentUICulture = Nothing
        End Try
        Dim Precio = Globales.Ws.GetArticulosPreciosByListaPrecio("1").Tables(0).Select("CodArticulo = 'A001'")(0)
        ' 29 is entered with tax included, and the list must store 25 without it (25 × 1.16 = 29);
        ' the price consultation for A001 must return the same 25.
        Assert.Equal(25D, CDec(Precio("PrecioUSDActual")))
        Assert.Equal(25D, CDec(Globales.Ws.GetArticuloConsultaPrecio("A001").Tables(0).Rows(0)("PrecioUsd")))
    End Sub

End Class
