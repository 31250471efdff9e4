Imports System.IO
Imports System.Reflection
Imports BELRINIA

' Mono's WinForms posts the async answers through one marshaling window: forms made by test classes running
' in parallel on other threads would take Principal's dashboard answers away, so test classes run one by one.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' The login job (Login_Login1 -> Principal) against the back-end stand-in on a free port: the password is
' typed and the accept button pressed.
<Collection("Globales.Ws")>
Public Class LoginTests
    Implements IClassFixture(Of StandInFixture)

    Private ReadOnly Url As String

    Public Sub New(standIn As StandInFixture)
        Url = standIn.Url
    End Sub

    Private Shared Function Miembro(Of T)(Obj As Object, Nombre As String) As T
        Return CType(Obj.GetType().GetProperty(Nombre, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(Obj), T)
    End Function

    Private Shared Function UsuarioGlobal() As String
        Return CStr(GetType(Login_Login1).Assembly.GetType("BELRINIA.Globales").GetField("Usuario", BindingFlags.Static Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(Nothing))
    End Function

    ' Opens the login form, picks the stand-in as its server, types the password, presses Ingresar and lets
    ' the answers (and any message box, whose text is returned) come in. In the test host the program's
    ' folder (My.Application.Info) is the host's, with no config_file.xml: the server line is the one
    ' carga_inicial makes from config_file.xml's Servidor and URL, and the missing file's message is closed.
    Private Function Ingresar(Clave As String, ByRef Mensaje As String) As Login_Login1
        ' As under Application.Run, the dashboard's async answers come back on this (the UI) thread.
        Threading.SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
        Dim Texto As String = Nothing
        Dim Cierra As New Timer With {.Interval = 200}
        AddHandler Cierra.Tick, Sub()
                                    For Each F As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                        If TypeOf F Is Login_Login1 OrElse TypeOf F Is Principal Then Continue For
                                        Texto &= String.Join(" ", F.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic).Where(Function(c) c.FieldType Is GetType(String)).Select(Function(c) CStr(c.GetValue(F))))
                                        F.Close()
                                    Next
                                End Sub
        Cierra.Start()
        Dim Login As New Login_Login1
        Login.Show()
        Application.DoEvents()
        Dim Servidores = Miembro(Of ComboBox)(Login, "Combo_Servers")
        Servidores.SelectedIndex = Servidores.Items.Add("PRUEBA" & Space(100) & ";" & Url)
        Miembro(Of TextBox)(Login, "Txt_Pass").Text = Clave
        Texto = Nothing
        Miembro(Of Button)(Login, "Btn_Aceptar").PerformClick()
        Dim Hasta = Date.Now.AddSeconds(5)
        Do While Date.Now < Hasta
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Cierra.Stop()
        Mensaje = Texto
        Return Login
    End Function

    <Fact>
    Public Sub ClaveCorrectaAbrePrincipalConLaEmpresa()
        Dim Mensaje As String = Nothing
        Dim Login = Ingresar("Belrinia26", Mensaje)
        Dim Ventana = Application.OpenForms.OfType(Of Principal)().Single()
        Assert.True(Ventana.Visible)
        Assert.Contains("COMERCIAL BELRINIA C.A.", Ventana.Text)
        Assert.Equal("1", UsuarioGlobal())
        Assert.Equal("10", Miembro(Of Label)(Ventana, "Lbl_ArticulosVendidos").Text)
        ' Hidden, not disposed: Principal's Disposed handler ends the process.
        Ventana.Hide()
        Login.Dispose()
    End Sub

    <Fact>
    Public Sub ClaveErradaMuestraQueNoExiste()
        Dim Mensaje As String = Nothing
        Dim Login = Ingresar("Otra", Mensaje)
        Assert.Contains("no existe", Mensaje)
        Assert.DoesNotContain(Application.OpenForms.OfType(Of Principal)(), Function(F) F.Visible)
        Login.Dispose()
    End Sub

End Class
