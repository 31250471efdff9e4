Imports System.Reflection
Imports BELRINIA

' The search dialog (Frm_Busqueda) narrows the loaded list as text is typed: Buscar filters
' DatosBusqueda through the case's lb predicate and binds the result to the grid.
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
