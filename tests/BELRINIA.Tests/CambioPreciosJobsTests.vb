Imports System.Reflection
Imports BELRINIA

' Cambio de precios as the program opens it (Principal's default instance, in its es-VE culture): a USD price
' typed with its point, the preview of the rows about to change; and the UoM groups' search.
<Collection("Globales.Ws")>
Public Class CambioPreciosJobsTests
    Implements IClassFixture(Of StandInFixture)

    Public Sub New(standIn As StandInFixture)
        Globales.Ws.Url = standIn.Url
        Globales.Usuario = "1"
    End Sub

    ' Opens Cambio de precios on list 1 for single changes, runs Job in the program's culture with a timer
    ' calling Dialogo on every window it opens (message boxes, the preview), and closes it.
    Private Shared Sub EnCambioDePrecio(Job As Action(Of Frm_CambioDePrecio), Dialogo As Action(Of Form))
        Globales.ConfigPOS.CargarParametrizacion()
        Dim Cultura = Threading.Thread.CurrentThread.CurrentCulture
        Dim f = Global.BELRINIA.My.MyProject.Forms.Frm_CambioDePrecio
        Dim Reloj As New Timer With {.Interval = 100}
        AddHandler Reloj.Tick, Sub()
                                   For Each F2 As Form In Application.OpenForms.Cast(Of Form)().Where(Function(x) TypeOf x IsNot Frm_CambioDePrecio).ToList()
                                       Dialogo(F2)
                                   Next
                               End Sub
        Try
            Globales.SetCultureInfo()
            Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.DefaultThreadCurrentCulture
            f.Show()
            f.cmb_ListaPrecio.SelectedValue = "1"
            f.GetType().GetMethod("cmb_ListaPrecio_SelectionChangeCommitted", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f, {f.cmb_ListaPrecio, EventArgs.Empty})
            f.Rd_CPIndividual.Checked = True
            Reloj.Start()
            Job(f)
        Finally
            Reloj.Stop()
            f.Close()
            Threading.Thread.CurrentThread.CurrentCulture = Cultura
            Globalization.CultureInfo.DefaultThreadCurrentCulture = Nothing
            Globalization.CultureInfo.DefaultThreadCurrentUICulture = Nothing
        End Try
    End Sub

    ' Types Texto into Columna of the article's row and ends the cell, as Enter does.
    Private Shared Sub Teclea(f As Frm_CambioDePrecio, CodArticulo As String, Columna As String, Texto As String)
        f.grd_Datos.CurrentCell = f.grd_Datos.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells("CodArticulo").Value) = CodArticulo).Cells(Columna)
        f.grd_Datos.BeginEdit(True)
        f.grd_Datos.EditingControl.Text = Texto
        f.grd_Datos.EndEdit()
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub PrecioUSDConDecimalesSeGuarda()
        EnCambioDePrecio(Sub(f)
                             Teclea(f, "A001", "PrecioUSDNuevo", "1.15")
                             f.Btn_Guardar.PerformClick()
                         End Sub, Sub(d) d.Close())
        Dim Precio = Globales.Ws.GetArticulosPreciosByListaPrecio("1").Tables(0).Select("CodArticulo = 'A001'")(0)
        Assert.Equal(1.15D, Math.Round(CDec(Precio("PrecioUSDActual")), 2))
    End Sub

    ' The margin a typed price gives is a percentage, as the column's header, a typed margin and the bulk load
    ' have it: A001's net 2,00 on its cost 0,70 is 65, not 0,65.
    <Fact>
    Public Sub MargenDeUnPrecioTecleadoEsPorcentaje()
        Dim Margen As Decimal
        EnCambioDePrecio(Sub(f)
                             Teclea(f, "A001", "PrecioUSDNuevo", "2")
                             Margen = CDec(f.grd_Datos.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells("CodArticulo").Value) = "A001").Cells("MargendeGanancia").Value)
                         End Sub, Sub(d) d.Close())
        Assert.Equal(65D, Math.Round(Margen, 2))
    End Sub

    <Fact>
    Public Sub PreliminarListaSoloLosArticulosCambiados()
        Dim Listados As String() = Nothing
        EnCambioDePrecio(Sub(f)
                             Teclea(f, "A003", "PrecioBsNuevo", "50")
                             f.btn_Preliminar.PerformClick()
                         End Sub,
                         Sub(d)
                             If TypeOf d Is Frm_Busqueda Then Listados = DirectCast(d, Frm_Busqueda).Grd_Busqueda.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells("CodArticulo").Value)).ToArray()
                             d.Close()
                         End Sub)
        Assert.Equal({"A003"}, Listados)
    End Sub

    <Fact>
    Public Sub GrupoDeUnidadesSeEncuentraPorParteDeSuNombre()
        Dim Maestro = Global.BELRINIA.My.MyProject.Forms.Frm_MaestroGrupoUndsMedida
        Maestro.Show()
        ' The search is filtered by part of the group's name and its row picked; a window left open after (a
        ' message, the search with nothing found) is closed, so the check below fails.
        Dim Buscado = False
        Dim Reloj As New Timer With {.Interval = 100}
        AddHandler Reloj.Tick, Sub()
                                   For Each F As Form In Application.OpenForms.Cast(Of Form)().Where(Function(x) x IsNot Maestro).ToList()
                                       If Buscado OrElse TypeOf F IsNot Frm_Busqueda Then F.Close() : Continue For
                                       Buscado = True
                                       DirectCast(F, Frm_Busqueda).Txt_Filtro.Text = "dades"
                                       GetType(Frm_Busqueda).GetMethod("Buscar", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(F, Nothing)
                                       DirectCast(F, Frm_Busqueda).Btn_Aceptar.PerformClick()
                                   Next
                               End Sub
        Try
            Reloj.Start()
            Maestro.Btn_BuscarGrpUM.PerformClick()
            Assert.Equal("UNIDADES", Maestro.Txt_DescrpcionGrpUM.Text)
        Finally
            Reloj.Stop()
            Maestro.Close()
        End Try
    End Sub

End Class
