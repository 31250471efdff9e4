Imports BELRINIA

' The Z count of CAJA 1's opening 2 and a wallet's history, through their forms against the stand-in's seed:
' opening 2 expected 191.25 in cash (with its float) and its X count this afternoon counted as much.
<Collection("Globales.Ws")>
Public Class CierreZWalletsJobsTests
    Implements IClassFixture(Of StandInFixture)

    Public Sub New(standIn As StandInFixture)
        Globales.Ws.Url = standIn.Url
        Globales.Usuario = "1"
        Globales.ConfigPOS.CargarParametrizacion()
    End Sub

    ' Tops the wallet up through its form.
    Friend Shared Sub Recargar(CodWallet As String, Monto As String)
        Using f As New Frm_RecargaWallet
            f.Show()
            f.BuscarWallet(CodWallet)
            f.Txt_MontoRecarga.Text = Monto
            f.Btn_Guardar.PerformClick()
        End Using
    End Sub

    <Fact>
    Public Sub CierreZMuestraLoEsperadoYLoDeclaradoEnElArqueoX()
        Using Arqueo As New Frm_ArqueoCaja
            Arqueo.CodApertura = "2"
            Arqueo.CodCaja = "01"
            Arqueo.CodigoVendedorPOS = "1"
            Arqueo.Show()
            Dim Esperado = Arqueo.Controls.Find("Txt_Efectivo", True)(0).Text
            Assert.NotEqual(FormatNumber(0D, 2), Esperado)
            Assert.Equal(Esperado, Arqueo.Controls.Find("Txt_Efectivo1", True)(0).Text)
        End Using
    End Sub

    <Fact>
    Public Sub HistoricoDeLaWalletListaSuRecarga()
        Recargar("W0001", "5")
        Using f As New Frm_HistoricoTransaccionesWallets
            f.Txt_CodWallet.Text = "W0001"
            f.Show()
            Dim Grilla = DirectCast(f.Controls.Find("Grd_Wallets", True)(0), DataGridView)
            Assert.Contains(Grilla.Rows.Cast(Of DataGridViewRow)(), Function(r) CStr(r.Cells("Accion").Value) = "RECARGA" AndAlso CDec(r.Cells("MontoTransaccion").Value) = 5D)
        End Using
    End Sub

    ' A bulk top-up file with a negative amount for W0001 is refused when read, so it cannot be posted
    ' to lower the wallet's balance.
    <Fact>
    Public Sub RecargaMasivaRechazaUnMontoNegativo()
        Dim Carpeta = IO.Path.Combine(IO.Path.GetTempPath(), "Recargas-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(Carpeta)
        Dim Archivo = IO.Path.Combine(Carpeta, "recargas.csv")
        IO.File.WriteAllText(Archivo, "CodWallet;CodCliente;MontoRecarga;Comentario" & vbCrLf & "W0001;V-10000001;-5;AJUSTE" & vbCrLf)
        Try
            Using f As New Frm_RecargaMasivaWallet
                f.Show()
                f.OpenFileDialog1.FileName = Archivo : f.Txt_RutaData.Text = Archivo
                Assert.Equal({"No se ha ingresado un monto válido de recarga  para la Wallet ""W0001"", el monto debe ser mayor a cero"},
                             AutorizacionCargasJobsTests.Mensajes(Sub() f.Btn_LeerData.PerformClick(), True))
                Assert.False(f.Btn_uploadPOS.Enabled)
            End Using
        Finally
            IO.Directory.Delete(Carpeta, True)
        End Try
    End Sub

    ' A bulk top-up and a bulk debit file saved by a spreadsheet in ANSI keep the accents of their comments;
    ' posted while the file is held open elsewhere, the failed rewrite is reported, not success.
    <Fact>
    Public Sub RecargaYDebitoMasivosAnsiConservanAcentosYNoDanExitoSiNoReescribenElArchivo()
        Dim Carpeta = IO.Path.Combine(IO.Path.GetTempPath(), "Recargas-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(Carpeta)
        Dim Archivo = IO.Path.Combine(Carpeta, "recargas.csv")
        Try
            IO.File.WriteAllText(Archivo, "CodWallet;CodCliente;MontoRecarga;Comentario" & vbCrLf & "W0001;V-10000001;5;BONIFICACIÓN" & vbCrLf, Text.Encoding.GetEncoding(1252))
            Using f As New Frm_RecargaMasivaWallet
                f.Show()
                f.OpenFileDialog1.FileName = Archivo : f.Txt_RutaData.Text = Archivo
                AutorizacionCargasJobsTests.Mensajes(Sub() f.Btn_LeerData.PerformClick(), True)
                Assert.Equal("BONIFICACIÓN", f.grd_Datos.Rows(0).Cells("Comentario").Value)
                Using Abierto As New IO.FileStream(Archivo, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.None)
                    Assert.DoesNotContain("Recargas procesadas Correctamente", AutorizacionCargasJobsTests.Mensajes(Sub() f.Btn_uploadPOS.PerformClick(), True))
                End Using
            End Using
            IO.File.WriteAllText(Archivo, "CodWallet;Moneda;CodCliente;MontoDebitar;Comentario" & vbCrLf & "W0001;USD;V-10000001;1;DEVOLUCIÓN" & vbCrLf, Text.Encoding.GetEncoding(1252))
            Using f As New Frm_DebitoMasivoWallet
                f.Show()
                f.OpenFileDialog1.FileName = Archivo : f.Txt_RutaData.Text = Archivo
                AutorizacionCargasJobsTests.Mensajes(Sub() f.Btn_LeerData.PerformClick(), True)
                Assert.Equal("DEVOLUCIÓN", f.grd_Datos.Rows(0).Cells("Comentario").Value)
                Using Abierto As New IO.FileStream(Archivo, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.None)
                    Assert.DoesNotContain("Notas de Debito procesadas Correctamente", AutorizacionCargasJobsTests.Mensajes(Sub() f.Btn_uploadPOS.PerformClick(), True))
                End Using
            End Using
        Finally
            IO.Directory.Delete(Carpeta, True)
        End Try
    End Sub

End Class
