Imports System.IO
Imports BELRINIA

' Jobs that stopped only under Mono: the withholding refund's tick, the RFID result list's close, and a held
' sale's tick still being edited when Eliminar is clicked.
' One collection: these classes point the program's one shared proxy (Globales.Ws) at their own stand-in.
<Collection("Globales.Ws")>
Public Class ReintegroRfidEsperaJobsTests
    Implements IClassFixture(Of StandInFixture)

    Public Sub New(standIn As StandInFixture)
        Globales.Ws.Url = standIn.Url
        Globales.Usuario = "1"
    End Sub

    <Fact>
    Public Sub RetencionMarcadaSePideSuReintegroYSaleDeLaLista()
        Using f As New Frm_SolicitudReintegroRetenciones
            f.Show()
            Assert.Equal(1, f.Grd_Datos.Rows.Count)
            ' A handler setting the tick again without end is stopped after a few sets, so this test fails
            ' rather than a stack overflow ending the whole run.
            Dim Cambios As Integer = 0
            AddHandler DirectCast(f.Grd_Datos.DataSource, DataTable).ColumnChanged,
                Sub()
                    Cambios += 1
                    If Cambios > 10 Then Throw New InvalidOperationException("la marca se vuelve a poner sin fin")
                End Sub
            f.Grd_Datos.Rows(0).Cells("Checked").Value = True
            f.Btn_Guardar.PerformClick()
            Assert.Equal(0, f.Grd_Datos.Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub DosEtiquetasRFIDEscritasDejanElProgramaUsable()
        Dim Campo As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".txt")
        File.WriteAllLines(Campo, {"E2801160600002054A1B2C01", "E2801160600002054A1B2C02"})
        Environment.SetEnvironmentVariable("BELRINIA_RFID_FIELD", Campo)
        ' Each result list (read tags, then written tags) is answered with its own Aceptar.
        Dim Listas As Integer = 0
        Dim Reloj As New Timer With {.Interval = 50}
        AddHandler Reloj.Tick,
            Sub()
                Dim Lista = Application.OpenForms.OfType(Of FrmMensajeLista)().FirstOrDefault(Function(x) x.Visible)
                If Lista Is Nothing Then Exit Sub
                Listas += 1
                Lista.BtnOk.PerformClick()
            End Sub
        Try
            Using f As New Frm_ImprimeRFID
                f.Show()
                f.Txt_CodBarra.Text = "7591001000011" : f.Txt_Password.Text = "00000000"
                Reloj.Start()
                f.Btn_Guardar.PerformClick()
                Reloj.Stop()
                Assert.Equal(2, Listas)
                Assert.Equal("Etiquetas Escritas: 2", f.Lbl_CardNumEscritas.Text)
                Assert.True(f.Enabled)
            End Using
        Finally
            Reloj.Stop()
            Environment.SetEnvironmentVariable("BELRINIA_RFID_FIELD", Nothing)
            File.Delete(Campo)
        End Try
    End Sub

    <Fact>
    Public Sub VentaEnEsperaMarcadaSinSalirDeLaCeldaSeElimina()
        Using f As New Frm_EliminaVentaEnEspera
            f.Show()
            f.DateDesde.Value = Date.Today.AddDays(-1)
            f.Btn_Aceptar.PerformClick()
            ' The tick as a click leaves it: in the cell's edit, not yet in its value.
            f.Grd_Facturas.CurrentCell = f.Grd_Facturas.Rows(1).Cells("Checked")
            f.Grd_Facturas.BeginEdit(True)
            DirectCast(f.Grd_Facturas.CurrentCell, IDataGridViewEditingCell).EditingCellFormattedValue = True
            f.Btn_Eliminar.PerformClick()
            Assert.Equal({"E0001"}, f.Grd_Facturas.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("NumFactura").Value)).ToArray())
        End Using
    End Sub

End Class
