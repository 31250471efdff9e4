Imports BELRINIA

' The active-promotion listings keep only the promotions whose range holds today, a wallet made in Wallets
' logs its creation, and a bulk wallet file read again holds each row once, each through its forms against the
' stand-in's seed.
' One collection: these classes point the program's one shared proxy (Globales.Ws) at their own stand-in.
<Collection("Globales.Ws")>
Public Class PromocionesVigentesWalletCreacionJobsTests
    Implements IClassFixture(Of StandInFixture)

    Public Sub New(standIn As StandInFixture)
        Globales.Ws.Url = standIn.Url
        Globales.Usuario = "1"
        Globales.ConfigPOS.CargarParametrizacion()
    End Sub

    ' Saves a Monday promotion of 10 % on group 0001 for the given days through its form and gives its code.
    Private Shared Function GuardarPromocion(Desde As Date, Hasta As Date) As String
        Using f As New Frm_Promociones
            f.Show()
            GuardarPromocion = f.Txt_Codigo.Text
            f.Txt_Descripcion.Text = "PROMO" : f.Chk_lunes.Checked = True
            f.Cbo_TipoPromo.SelectedValue = "03" : f.Txt_PorcArticuloDescuento.Text = "10"
            f.Txt_GrupoPromo.Text = "0001" : f.Rd_IgualesDiferentes.Checked = True
            f.Dt_FechaDesde.Value = Desde : f.Dt_FechaHasta.Value = Hasta
            f.Btn_Guardar.PerformClick()
        End Using
    End Function

    <Fact>
    Public Sub PromocionVencidaNoSeListaEntreLasActivas()
        GuardarPromocion(Date.Today.AddDays(-5), Date.Today.AddDays(-1))
        Dim Vigente = GuardarPromocion(Date.Today.AddDays(-1), Date.Today.AddDays(1))
        Using f As New Frm_ListadoPromocionesActivas
            f.Show()
            Assert.Equal({"P001", "P002", Vigente}, f.Grd_Promos.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("CodPromo").Value)).ToArray())
        End Using
        Using f As New Frm_ListadoPromocionesActivasPorArticulo
            f.Show()
            Assert.Equal({"P001", "P002", Vigente}, f.Grd_Promos.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("CodPromo").Value)).Distinct().ToArray())
        End Using
    End Sub

    ' A wallet made with 3.00 USD, saved again and topped up 2.00: from yesterday, opening 0, CREACION 3, RECARGA 2.
    <Fact>
    Public Sub WalletNuevaRegistraSuCreacionUnaVez()
        Using f As New Frm_Wallet
            f.Show()
            f.Txt_CodWallet.Text = "WC001" : f.Txt_GrpWallet.Text = "GW01" : f.Cbo_Moneda.SelectedValue = "USD"
            f.BuscarCliente("J-30000002")
            f.Txt_Saldo.Text = "0" : f.Txt_SaldoUsd.Text = "3"
            f.Btn_Guardar.PerformClick()
            f.BuscarWallet("WC001")
            f.Btn_Guardar.PerformClick()
        End Using
        CierreZWalletsJobsTests.Recargar("WC001", "2")
        Using f As New Frm_HistoricoTransaccionesWallets
            f.Show()
            f.Consultar("WC001", Date.Today.AddDays(-1), Date.Today, True, "TODAS")
            Assert.Equal({"CREACION:3", "RECARGA:2"}, f.Grd_Wallets.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("Accion").Value & ":" & CDec(r.Cells("MontoTransaccion").Value)).ToArray())
            Assert.Equal("$0.00", f.Txt_SaldoInicial.Text)
            Assert.Equal("$5.00", f.Txt_Balance.Text)
        End Using
    End Sub

    ' A bulk file whose second amount is not a number is refused when read; read again once corrected, the grid
    ' holds the file's two wallets, not the first one of the refused read besides.
    <Fact>
    Public Sub CargaMasivaLeidaDeNuevoTrasUnMontoInvalidoNoRepiteWallets()
        Dim Carpeta = IO.Path.Combine(IO.Path.GetTempPath(), "Wallets-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(Carpeta)
        Dim Archivo = IO.Path.Combine(Carpeta, "wallets.csv")
        Dim Encabezado = "GrpWallet;Saldo;CodCliente;Nombre;Direccion;Telefono1;Correo" & vbCrLf
        Dim Linea = "GW01;{0};V-20000003;ANA PEREZ;CARACAS;04141234567;ana@correo.com" & vbCrLf
        IO.File.WriteAllText(Archivo, Encabezado & String.Format(Linea, "5") & String.Format(Linea, "abc"))
        Try
            Using f As New Frm_CargaMasivaWallet
                f.Show()
                f.OpenFileDialog1.FileName = Archivo : f.Txt_RutaData.Text = Archivo
                AutorizacionCargasJobsTests.Mensajes(Sub() f.Btn_LeerData.PerformClick())
                IO.File.WriteAllText(Archivo, Encabezado & String.Format(Linea, "5") & String.Format(Linea, "3"))
                AutorizacionCargasJobsTests.Mensajes(Sub() f.Btn_LeerData.PerformClick())
                Assert.Equal(2, f.grd_Datos.Rows.Count)
            End Using
        Finally
            IO.Directory.Delete(Carpeta, True)
        End Try
    End Sub

    ' A bulk file saved by a spreadsheet in ANSI keeps its accented names, for the wallet and the customer it
    ' creates; uploaded while the file is held open elsewhere, the failed rewrite is reported, not success.
    <Fact>
    Public Sub CargaMasivaAnsiConservaAcentosYNoDaExitoSiNoReescribeElArchivo()
        Dim Carpeta = IO.Path.Combine(IO.Path.GetTempPath(), "Wallets-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(Carpeta)
        Dim Archivo = IO.Path.Combine(Carpeta, "wallets.csv")
        IO.File.WriteAllText(Archivo, "GrpWallet;Saldo;CodCliente;Nombre;Direccion;Telefono1;Correo" & vbCrLf &
                             "GW01;5;V-20000004;JOSÉ NÚÑEZ;MÉRIDA;04141234567;jose@correo.com" & vbCrLf, Text.Encoding.GetEncoding(1252))
        Try
            Using f As New Frm_CargaMasivaWallet
                f.Show()
                f.OpenFileDialog1.FileName = Archivo : f.Txt_RutaData.Text = Archivo
                AutorizacionCargasJobsTests.Mensajes(Sub() f.Btn_LeerData.PerformClick())
                Assert.Equal("JOSÉ NÚÑEZ", f.grd_Datos.Rows(0).Cells("RazonSocial").Value)
                Using Abierto As New IO.FileStream(Archivo, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.None)
                    Assert.DoesNotContain("Wallets Cargadas Correctamente", AutorizacionCargasJobsTests.Mensajes(Sub() f.Btn_uploadPOS.PerformClick()))
                End Using
            End Using
            Assert.Equal("JOSÉ NÚÑEZ", Globales.Ws.GetClienteEstructura("V-20000004").Tables("GENERAL").Rows(0)("NomCliente"))
        Finally
            IO.Directory.Delete(Carpeta, True)
        End Try
    End Sub

End Class
