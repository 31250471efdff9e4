Imports BELRINIA

' Held sales listed on today's dates whatever time each picker holds, a new address after the fiscal one taking its
' RIF prefix, a saved address picked in the address book's search, and the main window's title after saving the
' company showing the version.
' One collection: these classes point the program's one shared proxy (Globales.Ws) at their own stand-in.
<Collection("Globales.Ws")>
Public Class EsperaDireccionesTituloJobsTests
    Implements IClassFixture(Of StandInFixture)

    Public Sub New(standIn As StandInFixture)
        Globales.Ws.Url = standIn.Url
        Globales.Usuario = "1"
    End Sub

    <Fact>
    Public Sub VentasEnEsperaDeHoySeListanConDesdeAUnaHoraPosterior()
        Using f As New Frm_EliminaVentaEnEspera
            f.Show()
            f.DateHasta.Value = Date.Today
            Assert.Empty(AutorizacionCargasJobsTests.Mensajes(Sub() f.Btn_Aceptar.PerformClick()))
            Assert.Equal({"E0001", "E0002"}, f.Grd_Facturas.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("NumFactura").Value)).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub NuevaDireccionTrasLaFiscalPermiteElegirSuPrefijo()
        Frm_ClienteDirecciones.DatosDireccionesCliente = Globales.Ws.GetDireccionesClienteByCodCliente("V-10000001")
        Frm_ClienteDirecciones.DatosDireccionesCliente.Tables(0).Rows.Add(Nothing, "V-10000001", "FISCAL", "V-10000001", "CLIENTE CONTADO", "CARACAS")
        Using f As New Frm_ClienteDirecciones
            f.Show()
            Assert.False(f.Cbo_Prefijo.Enabled)
            f.Btn_Resetear.PerformClick()
            Assert.True(f.Cbo_Prefijo.Enabled)
        End Using
    End Sub

    ' The contact person's full name, typed, is kept whole.
    <Fact>
    Public Sub PersonaDeContactoAdmiteElNombreCompleto()
        Frm_ClienteDirecciones.DatosDireccionesCliente = Globales.Ws.GetDireccionesClienteByCodCliente("V-10000001")
        Using f As New Frm_ClienteDirecciones
            f.Show()
            ' Each letter reaches the box as a typed character (WM_CHAR), as the keyboard sends it.
            For Each Letra In "MARIA FERNANDA GONZALEZ"
                GetType(TextBox).GetMethod("WndProc", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f.Txt_PersonaContacto, {Message.Create(f.Txt_PersonaContacto.Handle, &H102, New IntPtr(AscW(Letra)), IntPtr.Zero)})
            Next
            Assert.Equal("MARIA FERNANDA GONZALEZ", f.Txt_PersonaContacto.Text)
        End Using
    End Sub

    <Fact>
    Public Sub DireccionGuardadaSeEligeEnLaBusquedaDeLaLibreta()
        Dim Libreta = Function() Global.BELRINIA.My.MyProject.Forms.Frm_ClienteDirecciones
        Using c As New Frm_Clientes
            c.Show()
            c.BuscarCliente("10000001")
            Frm_ClienteDirecciones.CodCliente = "V-10000001"
            Frm_ClienteDirecciones.DatosDireccionesCliente = Frm_Clientes.DatosDireccionesCliente
            With Libreta()
                .Show()
                .Btn_Resetear.PerformClick()
                .Txt_CodigoDireccion.Text = "ENTREGA1" : .Cbo_Prefijo.Text = "V" : .Txt_Rif.Text = "87654321"
                .Txt_Nombre.Text = "ENTREGA1" : .Txt_Direccion.Text = "CALLE 5" : .Txt_Telefono.Text = "04141234567"
                .Btn_Aceptar.PerformClick()
            End With
            Assert.Empty(AutorizacionCargasJobsTests.Mensajes(Sub() c.Btn_guardar.PerformClick()))
        End Using
        Libreta().Show()
        Using b As New Frm_Busqueda With {.Caso = "LISTA_DIRECCIONES_CLIENTE"}
            b.Show()
            b.Grd_Busqueda.CurrentCell = b.Grd_Busqueda.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(r.Cells("CodDireccion").Value) = "ENTREGA1").Cells("Id")
            b.Btn_Aceptar.PerformClick()
        End Using
        Assert.Equal({"ENTREGA1", "87654321", "04141234567"}, {Libreta().Txt_CodigoDireccion.Text, Libreta().Txt_Rif.Text, Libreta().Txt_Telefono.Text})
        Libreta().Close()
    End Sub

    <Fact>
    Public Sub TituloTrasGuardarLaEmpresaMuestraLaVersion()
        Using f As New Frm_Empresa
            f.Show()
            f.Btn_Modificar.PerformClick()
            f.Btn_Guardar.PerformClick()
        End Using
        Assert.Matches(" - Versión \d+(\.\d+)+$", Global.BELRINIA.My.MyProject.Forms.Principal.Text)
    End Sub

End Class
