Imports System.Reflection
Imports BELRINIA

' Combo stock and the offers search dialog, against the back-end stand-in's seed (combos C001, C002; promotions
' P001, P002).
' One collection: these classes point the program's one shared proxy (Globales.Ws) at their own stand-in.
<Collection("Globales.Ws")>
Public Class OfertasTests
    Implements IClassFixture(Of StandInFixture)

    Public Sub New(standIn As StandInFixture)
        GetType(Frm_ExistenciaCombo).Assembly.GetType("BELRINIA.Globales").GetField("Ws", BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing).Url = standIn.Url
    End Sub

    <Fact>
    Public Sub LaExistenciaGuardadaDelComboApareceEnLaLista()
        Using Frm As New Frm_ExistenciaCombo
            Frm.Show()
            GetType(Frm_ExistenciaCombo).GetMethod("BuscarCombo", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Frm, {"C002"})
            Frm.Controls.Find("Txt_Cantidad", True)(0).Text = "12"
            DirectCast(Frm.Controls("ToolStrip1"), ToolStrip).Items("Btn_Guardar").PerformClick()

            Dim Lista = DirectCast(DirectCast(Frm.Controls("Grd_Combos"), DataGridView).DataSource, DataTable)
            Assert.Equal(12D, Lista.Select("CodCombo = 'C002'")(0)("Existencia"))
        End Using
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
