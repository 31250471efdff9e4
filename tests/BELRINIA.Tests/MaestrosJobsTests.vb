Imports BELRINIA

' Masters of article groups, sub-groups, brands, departments, compositions, taxpayer types, shipping
' methods, inventory-adjustment reasons and sellers: what a form saves is what the stand-in gives back.
<Collection("Globales.Ws")>
Public Class MaestrosJobsTests
    Implements IClassFixture(Of StandInFixture)

    Public Sub New(standIn As StandInFixture)
        Globales.Ws.Url = standIn.Url
        Globales.Usuario = "1"
    End Sub

    <Fact>
    Public Sub GrupoDeArticulosGuardadoSeRecarga()
        Using f As New Frm_MaestroGrupoArticulo
            f.Txt_Codigo.Text = "300" : f.Txt_Descrpcion.Text = "BEBIDAS" : f.Txt_PorcComision.Text = "5"
            f.Btn_Guardar.PerformClick()
        End Using
        Using f As New Frm_MaestroGrupoArticulo
            f.BuscarCodGrupoARTICULO("300")
            Assert.Equal("BEBIDAS", f.Txt_Descrpcion.Text)
        End Using
    End Sub

    <Fact>
    Public Sub SubgrupoGuardadoSeRecargaConSuGrupo()
        Using f As New Frm_SubgrupoArticulo
            ' Subgroup 30 is saved under group 100, and the reload must restore that parent group
            ' code as well as the description.
            f.Txt_Codigo.Text = "30" : f.Txt_Descrpcion.Text = "REFRESCOS" : f.Txt_GrupoArt.Text = "100"
            f.Btn_Guardar.PerformClick()
        End Using
        Using f As New Frm_SubgrupoArticulo
            f.BuscarCodigo("30")
            Assert.Equal("REFRESCOS", f.Txt_Descrpcion.Text)
            Assert.Equal("100", f.Txt_GrupoArt.Text)
        End Using
    End Sub

    <Fact>
    Public Sub MarcaGuardada()
        Using f As New frm_MaestroMarca
            f.Txt_Codigo.Text = "7" : f.Txt_Descripcion.Text = "POLAR"
            f.Btn_Guardar.PerformClick()
        End Using
        ' The brand is checked straight through the proxy: row 0 of the first table of
        ' GetMarcaByCodigo must hold the saved name in column Nombre.
        Assert.Equal("POLAR", Globales.Ws.GetMarcaByCodigo("7").Tables(0).Rows(0)("Nombre"))
    End Sub

    <Fact>
    Public Sub DepartamentoGuardado()
        Using f As New Frm_MaestroDepartamento
            f.Txt_Codigo.Text = "7" : f.Txt_Descripcion.Text = "CHARCUTERIA"
            f.Btn_Guardar.PerformClick()
        End Using
        Assert.Equal("CHARCUTERIA", Globales.Ws.GetDepartamentoSelect("7").Tables(0).Rows(0)("Descripcion"))
    End Sub

    <Fact>
    Public Sub DepartamentoNuevoNoPisaAlQueTomoSuCodigo()
        Using f As New Frm_MaestroDepartamento
            f.Show()
            ' The code read here is the one the form proposes after Show, and the department saved
            ' on the next line takes exactly that code.
            Dim codigo = f.Txt_Codigo.Text
            ' Meanwhile another user saves a department under the proposed code.
            Globales.Ws.CreateUpdateDepartamento(codigo, "LACTEOS", Date.Today, Date.Today, "2")
            f.Txt_Descripcion.Text = "PANADERIA"
            f.Btn_Guardar.PerformClick()
            ' The department first stored under the code must still be LACTEOS, and PANADERIA need
            ' only appear somewhere in the full list, under whatever code the save used instead.
            Assert.Equal("LACTEOS", Globales.Ws.GetDepartamentoSelect(codigo).Tables(0).Rows(0)("Descripcion"))
            Assert.Contains("PANADERIA", Globales.Ws.GetDepartamentoSelectAll().Tables(0).AsEnumerable().Select(Function(r) CStr(r("Descripcion"))))
        End Using
    End Sub

    <Fact>
    Public Sub ComposicionGuardadaSeRecarga()
        Using f As New Frm_MaestroComposicion
            f.Txt_Codigo.Text = "07" : f.Txt_Descripcion.Text = "POLIESTER"
            f.Btn_Guardar.PerformClick()
        End Using
        Using f As New Frm_MaestroComposicion
            f.BuscarComposicion("07")
            Assert.Equal("POLIESTER", f.Txt_Descripcion.Text)
        End Using
    End Sub

    <Fact>
    Public Sub TipoContribuyenteGuardadoSeRecarga()
        Using f As New Frm_MaestroTipoContribuyente
            f.Txt_Codigo.Text = "FORMAL" : f.Txt_Descripcion.Text = "CONTRIBUYENTE FORMAL"
            f.Btn_Guardar.PerformClick()
        End Using
        Using f As New Frm_MaestroTipoContribuyente
            f.BuscarTipoContribuyente("FORMAL")
            Assert.Equal("CONTRIBUYENTE FORMAL", f.Txt_Descripcion.Text)
        End Using
    End Sub

    <Fact>
    Public Sub MedioDeEnvioGuardado()
        Using f As New Frm_MaestroMediosDeEnvio
            f.Txt_Codigo.Text = "7" : f.Txt_Descripcion.Text = "DELIVERY MOTO"
            f.Btn_Guardar.PerformClick()
        End Using
        Assert.Equal("DELIVERY MOTO", Globales.Ws.GetMedioDeEnvioById("7").Tables(0).Rows(0)("Descripcion"))
    End Sub

    <Fact>
    Public Sub MotivoDeAjusteGuardado()
        Using f As New Frm_MaestroMotivosAjustesInv
            f.Show()
            f.txt_Id.Text = "7" : f.txt_Nombre.Text = "ROBO" : f.txt_Descripcion.Text = "PERDIDA POR ROBO"
            ' SelectedIndex 0 picks the first type the combo holds, and the ledger account is
            ' filled as well, though only the reason's name is checked afterwards.
            f.Cbo_Tipo.SelectedIndex = 0 : f.Txt_CtaContable.Text = "1101-01"
            f.Btn_Guardar.PerformClick()
        End Using
        Assert.Equal("ROBO", Globales.Ws.GetMotivosAjusInvById("7").Tables(0).Rows(0)("NombreMotivo"))
    End Sub

    ' The audit of a saved seller names that seller, not the next free number the form shows afterwards.
    <Fact>
    Public Sub VendedorGuardadoYAuditadoConSuCodigo()
        Using f As New Frm_MaestroVendedor
            f.Show()
            ' The proposed code is captured before the save, because the assertions on the stored
            ' seller and on the audit text need the code that was actually saved.
            Dim Codigo = f.Txt_IdVendedor.Text
            f.Txt_Nombre.Text = "MARIA PEREZ"
            f.Btn_Guardar.PerformClick()
            Assert.Equal("MARIA PEREZ", Globales.Ws.GetSapVendedoresById(Codigo).Tables(0).Rows(0)("NombreVendedor"))
            ' The audit is read for today under Creacion/Modificacion, and Last() of the rows
            ' whose module is Maestro de Vendedores is taken as the entry for this save.
            Dim Auditoria = Globales.Ws.GetAuditoriaSistema(Date.Today, Date.Today, "Creacion/Modificacion").Tables(0)
            Assert.Equal("Registro/Actualizó Vendedor: " & Codigo, Auditoria.Select("Modulo = 'Maestro de Vendedores'").Last()("Accion"))
        End Using
    End Sub

    ' The same for a delivery driver.
    <Fact>
    Public Sub RepartidorGuardadoYAuditadoConSuCodigo()
        Using f As New Frm_MaestroRepartidores
            f.Show()
            Dim Codigo = f.Txt_Id.Text
            f.txt_Nombre.Text = "LUIS MORA"
            f.Btn_Guardar.PerformClick()
            Dim Auditoria = Globales.Ws.GetAuditoriaSistema(Date.Today, Date.Today, "Creacion/Modificacion").Tables(0)
            Assert.Equal("Registro/Actualizó Repartidor: " & Codigo, Auditoria.Select("Modulo = 'Maestro de Repartidores'").Last()("Accion"))
        End Using
    End Sub

    ' A blocked driver shown, then cleared with Cancel: the next driver entered is saved unblocked. The same
    ' for a seller.
    <Fact>
    Public Sub RepartidorYVendedorNuevosTrasUnoBloqueadoNoSeGuardanBloqueados()
        Using f As New Frm_MaestroRepartidores
            f.Show()
            ' Ticking the blocked box and then pressing Cancel must clear it, and the code is read
            ' after Cancel because that is the one the next driver is saved under.
            f.Chk_Bloqueado.Checked = True
            f.Btn_Cancelar.PerformClick()
            Dim Codigo = f.Txt_Id.Text
            f.txt_Nombre.Text = "PEDRO ROJAS"
            f.Btn_Guardar.PerformClick()
            Assert.False(CBool(Globales.Ws.GetRepartidorById(Codigo).Tables(0).Rows(0)("Bloqueado")))
        End Using
        Using f As New Frm_MaestroVendedor
            f.Show()
            f.Chk_Bloqueado.Checked = True
            f.Btn_Cancelar.PerformClick()
            Dim Codigo = f.Txt_IdVendedor.Text
            f.Txt_Nombre.Text = "ANA TORRES"
            f.Btn_Guardar.PerformClick()
            ' The seller keeps the flag as Activo rather than Bloqueado, so an unblocked seller
            ' must read True here while the driver above reads False.
            Assert.True(CBool(Globales.Ws.GetSapVendedoresById(Codigo).Tables(0).Rows(0)("Activo")))
        End Using
    End Sub

    <Fact>
    Public Sub ClienteNuevoSeGuardaConSuDireccionFiscal()
        Using f As New Frm_Clientes
            f.Show()
            ' Only the digits of the RIF are typed; the lookup below uses V-20000003, so the test
            ' passes only if the save joins the prefix the form starts with to those digits.
            f.Txt_Rif.Text = "20000003" : f.Txt_Nombre.Text = "JOSE GARCIA" : f.Txt_Direccion.Text = "MARACAIBO"
            f.Txt_Telefono.Text = "04141234567" : f.Txt_Correo.Text = "jose@correo.com"
            f.Btn_guardar.PerformClick()
        End Using
        Dim Cliente = Globales.Ws.GetClienteEstructura("V-20000003")
        Assert.Equal("JOSE GARCIA", Cliente.Tables("GENERAL").Rows(0)("NomCliente"))
        ' The client's first address row must carry the code FISCAL, the address built from
        ' Txt_Direccion.
        Assert.Equal("FISCAL", Cliente.Tables("DIRECCIONES").Rows(0)("CodDireccion"))
    End Sub

    ' The client's ISLR selector: a withholding ticked, then hidden by a search before ticking another, is kept.
    <Fact>
    Public Sub RetencionMarcadaYOcultaPorLaBusquedaSeConserva()
        ' The shared DatosRetencionesCliente is seeded here, and its contents after Aceptar are
        ' the result checked below, so the selector must write its choice back into it.
        Frm_Clientes.DatosRetencionesCliente = Globales.Ws.GetRetencionAllByCodCliente("", "")
        Using f As New Frm_ClienteSelectorRetenciones With {.Caso = "ISLR"}
            f.Show()
            ' Row 0 before the filter and row 0 after filtering by SERVICIOS are different
            ' withholdings, and both ticks must survive Aceptar.
            f.Grd_Busqueda.Rows(0).Cells("Checked").Value = True
            f.Txt_Filtro.Text = "SERVICIOS"
            f.Grd_Busqueda.Rows(0).Cells("Checked").Value = True
            f.Btn_Aceptar.PerformClick()
        End Using
        ' The codes are sorted before comparing, so the order in which the selector writes them
        ' does not matter.
        Dim Codigos = Frm_Clientes.DatosRetencionesCliente.Tables(0).AsEnumerable().Select(Function(r) CStr(r("CodRetencion"))).OrderBy(Function(c) c).ToArray()
        Assert.Equal({"ISLR01", "ISLR02"}, Codigos)
    End Sub

End Class
