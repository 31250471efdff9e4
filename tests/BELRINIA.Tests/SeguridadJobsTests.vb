Imports BELRINIA

' Users, mobile-app users and the audit listings, through their forms against the stand-in.
<Collection("Globales.Ws")>
Public Class SeguridadJobsTests
    Implements IClassFixture(Of StandInFixture)

    Public Sub New(standIn As StandInFixture)
        Globales.Ws.Url = standIn.Url
        Globales.Usuario = "1"
    End Sub

    <Fact>
    Public Sub UsuarioNuevoEntraConSuClaveYRecibeLosPermisosDeLaPlantilla()
        Using f As New Frm_Usuarios
            f.Show()
            ' Level index 2 is expected to be stored as hierarchy 3, as the second login check
            ' shows.
            f.Txt_idusuario.Text = "5" : f.Txt_nombre.Text = "CAJERO UNO" : f.Txt_password1.Text = "Caja2026"
            f.Cbo_nivel.SelectedIndex = 2
            f.Btn_Guardar.PerformClick()
        End Using
        ' Login takes only the encrypted password, so getting user 5 back shows that the form
        ' saved the password encrypted the same way.
        Assert.Equal("5", Globales.Ws.Login(Encripta("Caja2026")).Tables(0).Rows(0)("Id_Usuario"))
        Assert.Equal(3, CInt(Globales.Ws.Login(Encripta("Caja2026")).Tables(0).Rows(0)("hierarchy")))
        ' Rights are compared by the count of distinct module IDs, upper-cased, against the KLKPOS
        ' user taken as the template, not row by row.
        Dim Modulos = Function(u As String) Globales.Ws.GetUserSecurityBackOffice(u).Tables(0).Rows.Cast(Of DataRow)().Select(Function(r) UCase(r("ID_Modulo"))).Distinct().Count()
        Assert.Equal(Modulos("KLKPOS"), Modulos("5"))
    End Sub

    ' A user created after another was opened and saved again is new too, and gets the template's rights.
    <Fact>
    Public Sub UsuarioNuevoTrasGuardarUnoExistenteRecibeLosPermisosDeLaPlantilla()
        Using f As New Frm_Usuarios
            f.Show()
            f.Txt_idusuario.Text = "7" : f.Txt_nombre.Text = "CAJERO SIETE" : f.Txt_password1.Text = "Caja2027"
            f.Cbo_nivel.SelectedIndex = 2
            f.Btn_Guardar.PerformClick()
            ' Reloading user 7 and saving it again leaves the form on an existing user. The save
            ' of user 8 that follows must still be treated as new.
            f.BuscarUsuario("7")
            f.Btn_Guardar.PerformClick()
            f.Txt_idusuario.Text = "8" : f.Txt_nombre.Text = "CAJERO OCHO" : f.Txt_password1.Text = "Caja2028"
            f.Cbo_nivel.SelectedIndex = 2
            f.Btn_Guardar.PerformClick()
        End Using
        Assert.NotEmpty(Globales.Ws.GetUserSecurityBackOffice("8").Tables(0).Rows)
    End Sub

    <Fact>
    Public Sub UsuarioAppMovilGuardadoConSusPermisos()
        Using f As New Frm_UsuariosAppMovil
            f.Show()
            f.Txt_idusuario.Text = "M01" : f.Txt_nombre.Text = "OPERADOR MOVIL" : f.Txt_Password.Text = "Movil2026" : f.Txt_correo.Text = "movil@localhost"
            ' The mobile user's seller code is given through the text box's Tag, not its Text.
            f.Txt_VenSap.Tag = "2"
            f.Btn_Guardar.PerformClick()
        End Using
        Assert.Equal("OPERADOR MOVIL", Globales.Ws.GetUsuariosAppMovilByCodigo("M01").Tables(0).Rows(0)("Nombre"))
        Assert.NotEmpty(Globales.Ws.GetUserSecurityAppMovil("M01").Tables(0).Rows)
    End Sub

    <Fact>
    Public Sub AuditoriaDelSistemaListaLoAuditadoHoy()
        ' The audit row is written as of now, so the listing's range, left as the form opens it,
        ' must include it.
        Globales.CreateAuditoria("1", "Prueba", "Acción de prueba", Date.Now, "Prueba", "1")
        Using f As New Frm_AuditoriaSistema
            f.Show()
            f.Btn_Aceptar.PerformClick()
            Assert.Contains(f.Data_Auditoria.Rows.Cast(Of DataGridViewRow)(), Function(r) CStr(r.Cells("Accion").Value) = "Acción de prueba")
        End Using
    End Sub

    ' A range refused for its dates leaves the rows listed before it to print (the results were cleared before the
    ' date check, and the report got a data set with no tables).
    <Fact>
    Public Sub AuditoriaDelSistemaImprimeLoListadoTrasUnRangoRechazado()
        Globales.CreateAuditoria("1", "Prueba", "Acción impresa", Date.Now, "Prueba", "1")
        Using f As New Frm_AuditoriaSistema
            f.Show()
            f.Btn_Aceptar.PerformClick()
            ' A second query whose To date is yesterday is expected to be refused. Printing
            ' afterwards must still use the rows from the first query.
            f.DateHasta.Value = Date.Today.AddDays(-1)
            f.Btn_Aceptar.PerformClick()
            f.Btn_Imprimir.PerformClick()
            ' Printing opens a ReportsLaunch window, which is closed here; Globales.Data_Reporte
            ' keeps the data the report was given.
            Application.OpenForms.OfType(Of ReportsLaunch)().Single().Close()
            Assert.Contains(Globales.Data_Reporte.Tables(0).Rows.Cast(Of DataRow)(), Function(r) CStr(r("Accion")) = "Acción impresa")
        End Using
    End Sub

    <Fact>
    Public Sub AuditoriaDeCambioDePreciosListaElArticulo()
        Using f As New Frm_AuditoriaCambioPrecio
            f.Show()
            f.Txt_CodArticulo.Text = "A001" : f.CodArticulo = "A001"
            f.Btn_Aceptar.PerformClick()
            ' Row 0 is expected to be A001's change, the only article the query asked for.
            Assert.Equal("A001", f.Data_Auditoria.Rows(0).Cells("CodArticulo").Value)
        End Using
    End Sub

    <Fact>
    Public Sub NivelDeUsuarioGuardadoConSuJerarquia()
        Using f As New Frm_NivelesUsuarios
            f.Show()
            ' The level is given by the combo box's text, and "4" must come back as hierarchy 4.
            f.Txt_idusuario.Text = "AUDITOR" : f.Cbo_nivel.Text = "4"
            f.Btn_Guardar.PerformClick()
        End Using
        Assert.Equal(4, CInt(Globales.Ws.GetNivelUsuariosSelect("AUDITOR").Tables(0).Rows(0)("hierarchy")))
    End Sub

    <Fact>
    Public Sub SeleccionarTodosLosDerechosFrontLosGuardaTodos()
        ' Users and its rights dialog work on each other's default instances, as the program opens them.
        Dim Usuarios = Global.BELRINIA.My.MyProject.Forms.Frm_Usuarios
        Try
            Usuarios.Show()
            Usuarios.Txt_idusuario.Text = "9" : Usuarios.Txt_nombre.Text = "SUPERVISOR NUEVE" : Usuarios.Txt_password1.Text = "Super2026"
            Usuarios.Cbo_nivel.SelectedIndex = 2
            Usuarios.Button1.PerformClick()
            Dim Derechos = Global.BELRINIA.My.MyProject.Forms.Frm_SeguridadFront
            Derechos.Chk_select.Checked = True
            Derechos.Btn_Guardar.PerformClick()
            Usuarios.Btn_Guardar.PerformClick()
        Finally
            ' Closing in Finally keeps the default instance from staying open into later tests,
            ' even when a step fails.
            Usuarios.Close()
        End Try
        Dim Front = Globales.Ws.GetUserSecurityFront("9").Tables(0).Rows.Cast(Of DataRow)()
        Assert.NotEmpty(Front)
        ' Every front right row saved for user 9 must grant access. TextoArbol names the failing
        ' right in the assertion message.
        Assert.All(Front, Sub(r) Assert.True(CBool(r("Acceso")), CStr(r("TextoArbol"))))
    End Sub

End Class
