Imports System.Reflection
Imports BELRINIA

' The search dialog (Frm_Busqueda) narrows the loaded list as text is typed: Buscar filters
' DatosBusqueda through the case's FiltroPorCaso predicate and binds the result to the grid.
Public Class BusquedaTests

    Private Shared Function Filtrar(Texto As String) As DataTable
        Dim Datos As New DataSet
        Dim Tabla As DataTable = Datos.Tables.Add()
        Tabla.Columns.Add("CodigoAlmacen")
        Tabla.Columns.Add("NombreAlmacen")
        Tabla.Rows.Add("01", "Almacen Principal")
        Tabla.Rows.Add("02", "Deposito Norte")
        Tabla.Rows.Add("03", "Tienda Centro")

        Using Frm As New Frm_Busqueda
            Frm.Caso = "BUSQUEDA_MAESTRO_ALMACEN"
            Frm.DatosBusqueda = Datos
            Dim Barra As ToolStrip = DirectCast(Frm.Controls("ToolStrip1"), ToolStrip)
            Barra.Items("Txt_Filtro").Text = Texto
            GetType(Frm_Busqueda).GetMethod("Buscar", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Frm, Nothing)
            Return DirectCast(DirectCast(Frm.Controls("Grd_Busqueda"), DataGridView).DataSource, DataTable)
        End Using
    End Function

    <Fact>
    Public Sub TextoEscritoReduceLasFilasYFiltroVacioMuestraTodas()
        Dim Filtradas As DataTable = Filtrar(" NORTE ")
        Assert.Equal(1, Filtradas.Rows.Count)
        Assert.Equal("02", Filtradas.Rows(0)("CodigoAlmacen"))

        Assert.Equal(3, Filtrar("").Rows.Count)
    End Sub

End Class

' A search its caller opens: the list comes from the stand-in, narrows as text is typed, and the pick goes
' back to the caller (the shipping-method master's lupa; MEDIOS_DE_ENVIO had no list in Load).
<Collection("Globales.Ws")>
Public Class BusquedaDesdeSuMaestroTests
    Implements IClassFixture(Of StandInFixture)

    Public Sub New(standIn As StandInFixture)
        Globales.Ws.Url = standIn.Url
        Globales.Usuario = "1"
    End Sub

    <Fact>
    Public Sub MedioDeEnvioBuscadoSeCargaEnSuMaestro()
        Dim Maestro = Global.BELRINIA.My.MyProject.Forms.Frm_MaestroMediosDeEnvio
        Maestro.Show()
        ' A message box the search shows (a list that could not load) is closed, so the checks below fail.
        Dim Cierra As New Timer With {.Interval = 100}
        AddHandler Cierra.Tick, Sub()
                                    For Each F As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                        If F IsNot Maestro AndAlso Not TypeOf F Is Frm_Busqueda Then F.Close()
                                    Next
                                End Sub
        Cierra.Start()
        Try
            Maestro.Btn_Busqueda.PerformClick()
            Dim Busqueda = Application.OpenForms.OfType(Of Frm_Busqueda)().Single()
            Dim Grilla = DirectCast(Busqueda.Controls("Grd_Busqueda"), DataGridView)
            Assert.Equal(1, Grilla.Rows.Count)

            Busqueda.Txt_Filtro.Text = "tienda"
            GetType(Frm_Busqueda).GetMethod("Buscar", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Busqueda, Nothing)
            Assert.Equal("RETIRO EN TIENDA", Grilla.Rows(0).Cells("Descripcion").Value)
            Busqueda.Btn_Aceptar.PerformClick()

            Assert.Equal("1", Maestro.Txt_Codigo.Text)
            Assert.Equal("RETIRO EN TIENDA", Maestro.Txt_Descripcion.Text)
        Finally
            Cierra.Stop()
            Maestro.Close()
        End Try
    End Sub

    ' The transfers' search (the transfer form's lupa) lays out its columns and then keeps to the status chosen:
    ' the seed's transfer 4 is closed, so it is listed under Cerrados and not under Abiertos, the first choice.
    <Fact>
    Public Sub BusquedaDeTrasladosFiltraPorEstatus()
        Global.BELRINIA.My.MyProject.Forms.Frm_TrasladoMercancia.Txt_CodSucOrigen.Text = "01"
        Using Busqueda As New Frm_BusquedaTransacciones With {.Caso = "BUSCAR_TRASLADO_MERCANCIA"}
            Busqueda.Show()
            Dim Listados = Function() DirectCast(Busqueda.Grd_Busqueda.DataSource, DataTable).AsEnumerable().Select(Function(r) CStr(r("NumDoc"))).ToList()
            Assert.DoesNotContain("4", Listados())
            Busqueda.Cbo_Estatus.SelectedIndex = 2
            Assert.Contains("4", Listados())
        End Using
    End Sub

End Class
