Imports System.IO
Imports BELRINIA.GDotnet.Reader.Api

' The RFID label job (Frm_ImprimeRFID) reads the tags on the reader, writes the barcode into each
' tag's EPC and reads it back. The reader is the stand-in, whose field is a file of tags.
Public Class RfidTests

    <Fact>
    Public Sub CodigoDe12DigitosEscritoSeLeeIgual()
        Dim campo As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".txt")
        File.WriteAllText(campo, "E2801160600002054A1B2C3D" & Environment.NewLine)
        Environment.SetEnvironmentVariable("BELRINIA_RFID_FIELD", campo)
        Try
            Dim lector As New RFID_GReader() With {.TipoConexion = 0, .Puerto = "COM14"}
            Assert.True(lector.AbrirPuerto())
            lector.InventariarEtiquetas()
            Dim tid As String = lector.ListlogBaseEpcInfo.Single().TID

            Dim fallo As String = ""
            Assert.True(lector.EscribirEtiquetas("123456789012", tid, "00000000", fallo))
            lector.InventariarEtiquetas()

            Assert.Equal("123456789012", lector.ListlogBaseEpcInfo.Single().EPC)
        Finally
            Environment.SetEnvironmentVariable("BELRINIA_RFID_FIELD", Nothing)
            File.Delete(campo)
        End Try
    End Sub

End Class
