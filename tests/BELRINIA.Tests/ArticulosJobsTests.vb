Imports BELRINIA

' Article master: a new article saved from the form is found again with its description and price.
<Collection("Globales.Ws")>
Public Class ArticulosJobsTests
    Implements IClassFixture(Of StandInFixture)

    Public Sub New(standIn As StandInFixture)
        Globales.Ws.Url = standIn.Url
        Globales.Usuario = "1"
        Globales.ConfigPOS.CargarParametrizacion()
    End Sub

    <Fact>
    Public Sub ArticuloNuevoGuardadoSeRecargaConDescripcionYPrecio()
        Using f As New Frm_MaestroArticulos
            f.Show()
            f.Txt_CodArticulo.Text = "A100" : f.Txt_NomArticulo.Text = "AZUCAR 1KG" : f.Txt_CodBarra.Text = "7591001000100"
            f.Cbo_Impuesto.SelectedValue = "IVA"
            f.Txt_Precio.Text = "73"
            f.Txt_Precio.Focus() : f.Txt_NomArticulo.Focus()
            f.Btn_Guardar.PerformClick()
            f.BuscarArticulo("A100")
            Assert.Equal("AZUCAR 1KG", f.Txt_NomArticulo.Text)
            Assert.Equal(73D, CDec(f.Txt_Precio.Text))
        End Using
    End Sub
End Class
