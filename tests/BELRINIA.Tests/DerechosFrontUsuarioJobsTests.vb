Imports System.Reflection
Imports BELRINIA

' The seed's user 1 holds the front (POS) rights the back office checks with HasAccessFRONT, so its own
' jobs ask for no supervisor: here, making a company customer a withholding agent in Frm_Clientes, and saving it.
<Collection("Globales.Ws")>
Public Class DerechosFrontUsuarioJobsTests
    Implements IClassFixture(Of StandInFixture)

    Public Sub New(standIn As StandInFixture)
        Globales.Ws.Url = standIn.Url
        Globales.Usuario = "1"
        Globales.ConfigPOS.CargarParametrizacion()
        Globales.ConfigEmpresa.CargarEmpresa()
    End Sub

    <Fact>
    Public Sub Usuario1HaceAgenteDeRetencionAUnClienteSinPedirAutorizacion()
        Dim Pedidas As New List(Of String)
        ' Closes any authorisation prompt (as Esc would), so the test ends either way.
        Dim Reloj As New Timer With {.Interval = 50}
        AddHandler Reloj.Tick,
            Sub()
                Dim Prompt = Application.OpenForms.OfType(Of Frm_Autorizacion)().FirstOrDefault(Function(x) x.Visible)
                If Prompt Is Nothing Then Exit Sub
                Pedidas.Add(Prompt.Caso)
                Prompt.Close()
            End Sub
        Using f As New Frm_Clientes
            f.Show()
            f.BuscarCliente("J-30000002")
            Reloj.Start()
            GetType(CheckBox).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.Chk_AgenteRetencionIVA, {EventArgs.Empty})
            Reloj.Stop()
            Assert.Empty(Pedidas)
            Assert.True(f.Chk_AgenteRetencionIVA.Checked)
            Assert.Equal("01", f.Txt_CodigoRetencionIVA.Text)
            ' Saved with an account of a bank in the seed's list (GetBancoAll), which the save checks.
            f.Txt_CuentaBanco.Text = "01340000000000000001"
            f.Btn_guardar.PerformClick()
        End Using
        Dim Cliente = Globales.Ws.GetClienteEstructura("J-30000002").Tables("GENERAL").Rows(0)
        Assert.Equal("SI", Cliente("Agente"))
        Assert.Equal("compras@elsol.example", Cliente("Correo"))
    End Sub

End Class
