Imports System.Reflection
Imports BELRINIA

' Customer master (Frm_Clientes): ticking "Agente de retención" for a natural person (prefix V)
' asks in FrmMensaje_AceptarCancelar; the answer decides whether the flag that the save sends stays
' ticked. In the Globales.Ws collection because it reads Globales.ConfigEmpresa, which the others load.
<Collection("Globales.Ws")>
Public Class MensajesTests

    ''' <summary>
    ''' Ticks the box the way a mouse click does (CheckBox.OnClick toggles it, then raises Click) and
    ''' answers each message dialog that opens meanwhile with boton. Returns the messages shown.
    ''' </summary>
    Private Shared Function MarcarAgenteRetencion(f As Frm_Clientes, boton As String) As List(Of String)
        Dim Mostrados As New List(Of String)
        Dim Reloj As New Timer With {.Interval = 50}
        AddHandler Reloj.Tick,
            Sub()
                Dim Dialogo As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(
                    Function(x) x.Visible AndAlso (TypeOf x Is FrmMensaje_AceptarCancelar OrElse TypeOf x Is FrmMensaje_SoloAceptar))
                If Dialogo Is Nothing Then Exit Sub
                Mostrados.Add(Dialogo.Controls.Find("LblMensaje", True)(0).Text)
                Dim Nombre As String = If(TypeOf Dialogo Is FrmMensaje_SoloAceptar, "BtnAceptar", boton)
                DirectCast(Dialogo.Controls.Find(Nombre, True)(0), IButtonControl).PerformClick()
            End Sub
        Reloj.Start()
        GetType(CheckBox).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.Chk_AgenteRetencionIVA, {EventArgs.Empty})
        Reloj.Stop()
        Return Mostrados
    End Function

    Private Shared Function ClienteNatural() As Frm_Clientes
        Dim f As New Frm_Clientes()
        f.Cmb_Prefijo.SelectedIndex = 0 ' V
        Return f
    End Function

    <Fact>
    Public Sub CancelarDejaElClienteSinAgenteDeRetencion()
        Using f As Frm_Clientes = ClienteNatural()
            Dim Mostrados = MarcarAgenteRetencion(f, "BtnCancelar")
            Assert.Single(Mostrados)
            Assert.False(f.Chk_AgenteRetencionIVA.Checked)
        End Using
    End Sub

    <Fact>
    Public Sub AceptarSinCodigoDeRetencionDeLaSucursalNoLoMarca()
        Globales.ConfigEmpresa.CodRetencion = ""
        Using f As Frm_Clientes = ClienteNatural()
            Dim Mostrados = MarcarAgenteRetencion(f, "BtnAceptar")
            Assert.Equal({"Esta opción solo esta disponible para entes jurídicos, gubernamentales y firmas personales, ¿Desea autorizar la asinación de Agente de retención de IVA?",
                          "No posee configurado un código de retención de IVA para la sucursal"}, Mostrados)
            Assert.False(f.Chk_AgenteRetencionIVA.Checked)
        End Using
    End Sub

End Class
