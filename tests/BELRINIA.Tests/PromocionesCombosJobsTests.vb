Imports BELRINIA

' Promotions and combos, through their forms against the back-end stand-in's seed (promotion group 0001,
' articles A001 to A004).
' One collection: these classes point the program's one shared proxy (Globales.Ws) at their own stand-in.
<Collection("Globales.Ws")>
Public Class PromocionesCombosJobsTests
    Implements IClassFixture(Of StandInFixture)

    Public Sub New(standIn As StandInFixture)
        Globales.Ws.Url = standIn.Url
        Globales.Usuario = "1"
        Globales.ConfigPOS.CargarParametrizacion()
    End Sub

    ' Saves a Monday promotion of 10 % on group 0001 through its form and gives its code.
    Friend Shared Function GuardarPromocion(Descripcion As String) As String
        Using f As New Frm_Promociones
            f.Show()
            GuardarPromocion = f.Txt_Codigo.Text
            f.Txt_Descripcion.Text = Descripcion : f.Chk_lunes.Checked = True
            f.Cbo_TipoPromo.SelectedValue = "03" : f.Txt_PorcArticuloDescuento.Text = "10"
            f.Txt_GrupoPromo.Text = "0001" : f.Rd_IgualesDiferentes.Checked = True
            f.Btn_Guardar.PerformClick()
        End Using
    End Function

    <Fact>
    Public Sub PromocionGuardadaSeRecargaConSuTipoYSuGrupo()
        Dim Codigo = GuardarPromocion("PROMO PRUEBA")
        Using f As New Frm_Promociones
            f.Show()
            f.BuscarPromocion(Codigo)
            Assert.Equal("PROMO PRUEBA", f.Txt_Descripcion.Text)
            Assert.Equal("03", f.Cbo_TipoPromo.SelectedValue)
            Assert.Equal(10D, CDec(f.Txt_PorcArticuloDescuento.Text))
            Assert.Equal("0001", f.Txt_GrupoPromo.Text)
        End Using
    End Sub

    ' A special price list promotion refused for ending before it starts writes no promotion group either.
    <Fact>
    Public Sub PromocionRechazadaPorSusFechasNoGuardaSuGrupo()
        Using f As New Frm_Promociones
            f.Show()
            f.Txt_Descripcion.Text = "PRECIO ESPECIAL" : f.Chk_lunes.Checked = True
            f.Cbo_TipoPromo.SelectedValue = "07" : f.Txt_CantidadListaPrecioEspecial.Text = "1"
            f.DatosPromoListaPrecios = Globales.Ws.GetPromocionListaPreciosSelect("")
            f.DatosPromoListaPrecios.Tables(0).Rows.Add(f.Txt_Codigo.Text, "A001", "HARINA DE MAIZ 1KG", 32.85, 0.9)
            f.Dt_FechaHasta.Value = Date.Today.AddDays(-1)
            f.Btn_Guardar.PerformClick()
            Assert.NotEqual("", f.Txt_GrupoPromo.Text)
            Assert.Equal(0, Globales.Ws.GetGrupoPromocionSelectInfoByCodigo(f.Txt_GrupoPromo.Text).Tables(0).Rows.Count)
        End Using
    End Sub

    ' Enter on a payment-method promotion's discount adds no volume tier, even with the tier boxes still filled from
    ' the type chosen before.
    <Fact>
    Public Sub EnterEnElDescuentoPorFormaDePagoNoAgregaUnaEscala()
        Using f As New Frm_Promociones
            f.Show()
            f.Cbo_TipoPromo.SelectedValue = "04" : InventarioComprasJobsTests.Llamar(f, "AsignaGruBxVisiblePromo")
            f.Txt_SegunUnds.Text = "3" : f.Txt_SegunUndsPorcDesc.Text = "10"
            f.Cbo_TipoPromo.SelectedValue = "08" : InventarioComprasJobsTests.Llamar(f, "AsignaGruBxVisiblePromo")
            f.Txt_PorcDescFormaPago.Text = "5"
            InventarioComprasJobsTests.Llamar(f, "Txt_PorcDescFormaPago_KeyDown", f.Txt_PorcDescFormaPago, New KeyEventArgs(Keys.Enter))
            Assert.Equal(0, f.Grd_SegunUndPorcDesc.RowCount)
        End Using
    End Sub

    <Fact>
    Public Sub ComboConDosArticulosYUnAlternativoSeRecarga()
        ' The alternatives' dialog writes into the combo form's default instance, as the program opens them.
        Dim Combos = BELRINIA.My.MyProject.Forms.Frm_Combos
        Dim Alternativos = BELRINIA.My.MyProject.Forms.Frm_ComboArtAlternativo
        Combos.Show()
        Try
            Dim Codigo = Combos.Txt_CodCombo.Text
            Combos.Txt_NombreCombo.Text = "COMBO PRUEBA"
            Combos.AgregarArticulo("A001") : Combos.AgregarArticulo("A002")
            Alternativos.Fila = 0
            Alternativos.Codigo = Codigo & "-A001-1"
            Alternativos.DatosArtAlt = Combos.DatosCombo.Tables(3).Clone()
            Alternativos.Show()
            Alternativos.CargarDatosArticuloIncluirGrip("A003", "JABON DE TOCADOR")
            Alternativos.Btn_Guardar.PerformClick()
            Combos.Btn_Guardar.PerformClick()

            Combos.BuscarCombo(Codigo)
            Assert.Equal("COMBO PRUEBA", Combos.Txt_NombreCombo.Text)
            Assert.Equal({"A001", "A002"}, Combos.DatosCombo.Tables(1).Rows.Cast(Of DataRow).Select(Function(r) CStr(r("CodProducto"))).ToArray())
            Assert.Equal("A003", Combos.DatosCombo.Tables(3).Rows(0)("CodArtAlt"))
        Finally
            Combos.Close()
        End Try
    End Sub

End Class
