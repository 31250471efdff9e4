Imports BELRINIA

' A bin is blocked only when it is no warehouse's default and holds no stock, and a promotion's special price list
' articles are listed with their names, through their forms against the stand-in's seed.
<Collection("Globales.Ws")>
Public Class UbicacionBloqueoPromocionNombresJobsTests
    Implements IClassFixture(Of StandInFixture)

    Public Sub New(standIn As StandInFixture)
        Globales.Ws.Url = standIn.Url
        Globales.Usuario = "1"
        Globales.ConfigPOS.CargarParametrizacion()
    End Sub

    ' 03-A1: warehouse 03's default (20 x A001); 03-A2: 10 x A001; 03-A9: new and empty.
    <Fact>
    Public Sub SoloSeBloqueaUnaUbicacionVaciaQueNoEsDefault()
        Using f As New Frm_MaestroUbicaciones
            f.Show()
            f.BuscarUbicacion("03-A1") : f.Chk_Bloqueado.Checked = True
            f.Btn_Guardar.PerformClick()
            Assert.EndsWith("asiganda como ubicación default.", f.Etiqueta.Text)
            f.BuscarUbicacion("03-A2") : f.Chk_Bloqueado.Checked = True
            f.Btn_Guardar.PerformClick()
            Assert.EndsWith("debe ser igual a cero.", f.Etiqueta.Text)
            f.LimpiarControles()
            f.Txt_CodAlmacen.Text = "03" : f.Txt_CodUbicacion.Text = "A9" : f.Lbl_CodUbicacion.Text = "03-A9"
            f.Txt_Nombre.Text = "RACK 9" : f.Chk_Bloqueado.Checked = True
            f.Btn_Guardar.PerformClick()
        End Using
        Dim Bloqueado = Function(Codigo As String) CBool(Globales.Ws.GetUbicacionByCodigo(Codigo).Tables(0).Rows(0)("Bloqueado"))
        Assert.Equal({False, False, True}, {Bloqueado("03-A1"), Bloqueado("03-A2"), Bloqueado("03-A9")})
    End Sub

    ' A special price list promotion's group lines carry no name: both listings name A001 and A002 from the master.
    <Fact>
    Public Sub ArticulosDeListaEspecialSeListanConSuNombre()
        Dim Codigo As String
        Using f As New Frm_Promociones
            f.Show()
            Codigo = f.Txt_Codigo.Text
            f.Txt_Descripcion.Text = "PRECIO ESPECIAL" : f.Chk_lunes.Checked = True
            f.Cbo_TipoPromo.SelectedValue = "07" : f.Txt_CantidadListaPrecioEspecial.Text = "1"
            f.DatosPromoListaPrecios = Globales.Ws.GetPromocionListaPreciosSelect("")
            f.DatosPromoListaPrecios.Tables(0).Rows.Add(Codigo, "A001", "HARINA DE MAIZ 1KG", 32.85, 0.9)
            f.DatosPromoListaPrecios.Tables(0).Rows.Add(Codigo, "A002", "ARROZ BLANCO 1KG", 51.1, 1.4)
            f.Rd_IgualesDiferentes.Checked = True
            f.Btn_Guardar.PerformClick()
        End Using
        Dim Nombres = {"A001:HARINA DE MAIZ 1KG", "A002:ARROZ BLANCO 1KG"}
        Using f As New Frm_ListadoPromocionesActivas
            f.Show()
            f.Grd_Promos.CurrentCell = f.Grd_Promos.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells("CodPromo").Value) = Codigo).Cells("CodPromo")
            Assert.Equal(Nombres, f.Grd_PromosDetalle.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("CodArticulo").Value & ":" & r.Cells("NomArticulo").Value).ToArray())
        End Using
        Using f As New Frm_ListadoPromocionesActivasPorArticulo
            f.Show()
            Assert.Equal(Nombres, f.Grd_Promos.Rows.Cast(Of DataGridViewRow).Where(Function(r) CStr(r.Cells("CodPromo").Value) = Codigo).Select(Function(r) r.Cells("CodArticulo").Value & ":" & r.Cells("NomArticulo").Value).ToArray())
        End Using
    End Sub

End Class
