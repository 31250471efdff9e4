Imports System.IO
Imports BELRINIA

' A supplier's IVA withholding, a bulk gift-card top-up and activation, the seed's promotions and a deleted group
' of units of measure, each run through its forms against the stand-in's seed (withholding 01 at 75 %, card
' GC0000000001 of J-30000002 with 20 of 50, promotions P001 and P002).
' One collection: these classes point the program's one shared proxy (Globales.Ws) at their own stand-in.
<Collection("Globales.Ws")>
Public Class ProveedoresPromocionesUnidadesJobsTests
    Implements IClassFixture(Of StandInFixture)

    Public Sub New(standIn As StandInFixture)
        Globales.Ws.Url = standIn.Url
        Globales.Usuario = "1"
        Globales.ConfigPOS.CargarParametrizacion()
    End Sub

    <Fact>
    Public Sub ProveedorConRetencionDeIVASeRecargaConSuPorcentaje()
        ' The 75 % is never typed here: after saving P011 with code 01, reloading it must bring
        ' back the percentage that the seed's withholding 01 carries.
        Using f As New Frm_Proveedor
            f.Show()
            f.Txt_CodProveedor.Text = "P011" : f.Txt_Rif.Text = "40000011"
            f.Txt_NombreProvedor.Text = "PAPELERIA SUR" : f.Txt_Direccion.Text = "VALENCIA"
            f.Chk_AgenteRetencionIVA.Checked = True : f.Txt_CodigoRetencionIVA.Text = "01"
            f.Btn_Guardar.PerformClick()
            f.BuscarProvedor("P011")
            Assert.Equal("01", f.Txt_CodigoRetencionIVA.Text)
            Assert.Equal(75D, CDec(f.Txt_PorcRetencionIVA.Text))
        End Using
    End Sub

    ' A natural-person supplier (prefix V) is asked before being made an IVA withholding agent;
    ' declining (as a click on the box does) leaves the box unticked and its withholding button off.
    <Fact>
    Public Sub ProveedorNaturalQueDeclinaNoQuedaComoAgenteDeRetencion()
        Using f As New Frm_Proveedor
            f.Show()
            Dim Mostrados As New List(Of String)
            ' The timer polls every 50 ms for a visible accept/cancel dialog, keeps its message
            ' and presses Cancel. Its ticks run while the click call below waits on that dialog,
            ' so the test is not blocked.
            Dim Reloj As New Timer With {.Interval = 50}
            AddHandler Reloj.Tick,
                Sub()
                    Dim Dialogo = Application.OpenForms.OfType(Of FrmMensaje_AceptarCancelar)().FirstOrDefault(Function(x) x.Visible)
                    If Dialogo Is Nothing Then Exit Sub
                    ' Controls.Find with True searches nested containers too, and the first
                    ' control with that name is taken.
                    Mostrados.Add(Dialogo.Controls.Find("LblMensaje", True)(0).Text)
                    DirectCast(Dialogo.Controls.Find("BtnCancelar", True)(0), IButtonControl).PerformClick()
                End Sub
            Reloj.Start()
            ' This calls the checkbox's protected OnClick to run the same path as a user click.
            ' Setting Checked directly would raise CheckedChanged but not Click, so the question
            ' would not be asked.
            GetType(CheckBox).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.Chk_AgenteRetencionIVA, {EventArgs.Empty})
            Reloj.Stop()
            ' Exactly one question is expected, so the decline must not trigger a second prompt.
            Assert.Single(Mostrados)
            Assert.False(f.Chk_AgenteRetencionIVA.Checked)
            Assert.False(f.Btn_RetencionesIVA.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub RecargaMasivaDeGiftCardGuardaElVencimientoDelArchivo()
        Dim Carpeta = Path.Combine(Path.GetTempPath(), "Recargas-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Carpeta)
        Dim Archivo = Path.Combine(Carpeta, "recargas.csv")
        Dim Vence = Date.Today.AddDays(100)
        ' The expiry is written in the current culture's short date format, 100 days ahead, so it
        ' cannot match any date the gift card had before.
        File.WriteAllText(Archivo, "CodGiftCard;CodCliente;MontoRecarga;FechaVencimiento" & vbCrLf &
                                  "GC0000000001;J-30000002;10;" & Vence.ToShortDateString() & vbCrLf)
        Try
            Using f As New Frm_RecargaMasivaGiftCard
                f.Show()
                f.OpenFileDialog1.FileName = Archivo : f.Txt_RutaData.Text = Archivo
                Assert.Empty(AutorizacionCargasJobsTests.Mensajes(Sub() f.Btn_LeerData.PerformClick(), True))
                Assert.Equal({"Recargas procesadas Correctamente"}, AutorizacionCargasJobsTests.Mensajes(Sub() f.Btn_uploadPOS.PerformClick(), True))
            End Using
            Using f As New Frm_GiftCard
                f.Show()
                f.BuscarGiftCard("GC0000000001")
                ' Only the date part is compared, since the picker's value may carry a time of
                ' day.
                Assert.Equal(Vence, f.Dt_FechaHasta.Value.Date)
            End Using
        Finally
            Directory.Delete(Carpeta, True)
        End Try
    End Sub

    ' A bulk activation file is read, then a second file is picked (through the open dialog) but not read: sending
    ' renames the file whose rows were sent, and leaves the unread one as it was.
    <Fact>
    Public Sub ActivacionMasivaRenombraElArchivoLeidoYNoOtroElegidoDespues()
        Dim Carpeta = Path.Combine(Path.GetTempPath(), "Activaciones-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Carpeta)
        Dim Leido = Path.Combine(Carpeta, "leido.csv")
        Dim Otro = Path.Combine(Carpeta, "otro.csv")
        File.WriteAllText(Leido, "CodGiftCard;Activo" & vbCrLf & "GC0000000001;SI" & vbCrLf)
        File.WriteAllText(Otro, "CodGiftCard;Activo" & vbCrLf & "GC0000000001;NO" & vbCrLf)
        ' Each tick takes the first visible open form whose type comes from the Windows Forms
        ' assembly rather than the program. It types the second file's path into that form's first
        ' editable drop-down and presses its first button whose text contains "Open".
        Dim Dialogo As New Timer With {.Interval = 50}
        AddHandler Dialogo.Tick,
            Sub()
                Dim Abierto = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.Visible AndAlso x.GetType().Assembly Is GetType(Form).Assembly)
                If Abierto Is Nothing Then Exit Sub
                Dim Controles = Descendientes(Abierto).ToList()
                Controles.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = Otro
                Controles.OfType(Of Button)().First(Function(b) b.Text.Contains("Open")).PerformClick()
            End Sub
        Try
            Using f As New Frm_ActivacionMasivaGiftCard
                f.Show()
                f.OpenFileDialog1.FileName = Leido : f.Txt_RutaData.Text = Leido
                Assert.Empty(AutorizacionCargasJobsTests.Mensajes(Sub() f.Btn_LeerData.PerformClick(), True))
                Dialogo.Start()
                f.Btn_BuscArchivo.PerformClick()
                ' The timer is stopped once the browse call returns, so later ticks cannot act on
                ' any other form.
                Dialogo.Stop()
                Assert.Equal({"Archivo procesado Correctamente"}, AutorizacionCargasJobsTests.Mensajes(Sub() f.Btn_uploadPOS.PerformClick(), True))
            End Using
            ' The read file was renamed away and the later pick was left in place. This shows the
            ' upload used the path that was read, not the one picked afterwards.
            Assert.True(File.Exists(Otro))
            Assert.False(File.Exists(Leido))
        Finally
            ' Disposing here also covers a failure between Start and Stop, so no timer is left
            ' ticking into later tests.
            Dialogo.Dispose()
            Directory.Delete(Carpeta, True)
        End Try
    End Sub

    ''' <summary>
    ''' Depth-first: the control itself comes first, then each child's whole subtree in collection
    ''' order. A control with no children yields only itself.
    ''' </summary>
    Private Shared Function Descendientes(c As Control) As IEnumerable(Of Control)
        Return {c}.Concat(c.Controls.Cast(Of Control)().SelectMany(Function(h) Descendientes(h)))
    End Function

    <Fact>
    Public Sub PromocionDelSeedAbreActivaYSeListaEntreLasActivas()
        Using f As New Frm_Promociones
            f.Show()
            f.BuscarPromocion("P001")
            Assert.Equal("PROMO FIN DE SEMANA", f.Txt_Descripcion.Text)
            Assert.False(f.Chk_estatus.Checked)
        End Using
        Using f As New Frm_ListadoPromocionesActivas
            f.Show()
            ' The listing must hold exactly the seed's two promotions, in this order.
            Assert.Equal({"P001", "P002"}, f.Grd_Promos.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("CodPromo").Value)).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub GrupoDeUnidadesBorradoNoDejaSusLineasASuCodigo()
        Using f As New Frm_MaestroGrupoUndsMedida
            f.Show()
            ' The group GX is built with the single unit CJ12 added to its grid, saved, and loaded
            ' again before being deleted.
            f.Txt_CodGrpUM.Text = "GX" : f.Txt_DescrpcionGrpUM.Text = "GRUPO X"
            f.BuscarUndMed("CJ12")
            f.Btn_AgregarGrd.PerformClick()
            AutorizacionCargasJobsTests.Mensajes(Sub() f.Btn_Guardar.PerformClick(), True)
            f.BuscarGrupoUM("GX")
            ' The delete must show exactly one message, titled "Mensaje del sistema".
            Assert.Equal({"Mensaje del sistema"}, AutorizacionCargasJobsTests.Mensajes(Sub() f.Btn_Eliminar.PerformClick(), True))
        End Using
        ' What the form's look-up of the code (BuscarGrupoUM) gets back for a new group under it.
        Dim Grupo = Globales.Ws.GetGrupoUndMedidaMaestroByCodigo("GX")
        ' After the delete, both the header and the line tables for GX come back empty. A new
        ' group saved later under GX therefore starts with no leftover lines.
        Assert.Empty(Grupo.Tables("HDR").Rows)
        Assert.Empty(Grupo.Tables("LINE").Rows)
    End Sub

End Class
