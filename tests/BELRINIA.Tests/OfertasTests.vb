Imports System.Reflection
Imports BELRINIA

' The offers search dialog, against the back-end stand-in's seed (promotions P001, P002).
' One collection: these classes point the program's one shared proxy (Globales.Ws) at their own stand-in.
<Collection("Globales.Ws")>
Public Class OfertasTests
    Implements IClassFixture(Of StandInFixture)

    Public Sub New(standIn As StandInFixture)
        GetType(Frm_BusquedaOfertas).Assembly.GetType("BELRINIA.Globales").GetField("Ws", BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing).Url = standIn.Url
    End Sub

    <Fact>
    Public Sub BuscarOfertasFiltraPorCodigoODescripcion()
        Using Frm As New Frm_BusquedaOfertas With {.Form = "BUSCARPROMOCION"}
            Frm.Show()
            Dim Grilla = DirectCast(Frm.Controls("Grd_Busqueda"), DataGridView)
            Assert.Equal(2, DirectCast(Grilla.DataSource, DataTable).Rows.Count)
            DirectCast(Frm.Controls("ToolStrip1"), ToolStrip).Items("Txt_Filtro").Text = "harina"
            GetType(Frm_BusquedaOfertas).GetMethod("Buscar", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Frm, Nothing)
            Assert.Equal("P002", DirectCast(Grilla.DataSource, DataTable).Rows(0)("Codigo"))
            Assert.Equal(1, DirectCast(Grilla.DataSource, DataTable).Rows.Count)
        End Using
    End Sub

End Class
