Imports BELRINIA

' The supervisor prompt's refusal shows its message before the prompt closes, through the prompt
' against the stand-in's seed.
<Collection("Globales.Ws")>
Public Class AutorizacionRechazoJobsTests
    Implements IClassFixture(Of StandInFixture)

    Public Sub New(standIn As StandInFixture)
        Globales.Ws.Url = standIn.Url
        Globales.Usuario = "1"
        Globales.ConfigPOS.CargarParametrizacion()
    End Sub

    ' The prompt for a case, given a password: the messages it shows.
    Private Shared Function Autorizar(Caso As String, Clave As String) As List(Of String)
        Return AutorizacionCargasJobsTests.Mensajes(Sub() AutorizacionCargasJobsTests.EnModal(Of Frm_Autorizacion)(
            Sub() Call New Frm_Autorizacion With {.Caso = Caso}.ShowDialog(),
            Sub(Prompt)
                Prompt.Txt_con.Text = Clave
                Prompt.Btn_Aceptar.PerformClick()
            End Sub))
    End Function

    ' User 6, SUPERVISOR, made in Usuarios (overwritten when a test before made it).
    Private Shared Sub CrearSupervisor()
        Using f As New Frm_Usuarios
            f.Show()
            f.Txt_idusuario.Text = "6" : f.Txt_nombre.Text = "SUPERVISOR SEIS" : f.Txt_password1.Text = "Seis2026"
            f.Cbo_nivel.SelectedIndex = 1
            AutorizacionCargasJobsTests.Mensajes(Sub() f.Btn_Guardar.PerformClick(), Si:=True)
        End Using
    End Sub

    ' A supervisor made in Usuarios gets no front rights: its password in the negative close's prompt is refused
    ' with the message shown, and the close is not authorised. (Closed before its message, the prompt showed
    ' none and its modal loop never ended: this test hung.)
    <Fact>
    Public Sub CierreEnNegativoConClaveSinPrivilegioAvisaYNoAutoriza()
        CrearSupervisor()
        Dim Mostrados = Autorizar("CERRAR_EN_NEGATIVO", "Seis2026")
        Assert.Equal({"No posee privilegios para realizar esta acción"}, Mostrados)
        Assert.False(Globales.Autorizado)
    End Sub

    ' The seed's user 1 holds the front right to close a count in negative: its password authorises the close.
    <Fact>
    Public Sub CierreEnNegativoConClaveDelAdministradorAutoriza()
        Dim Mostrados = Autorizar("CERRAR_EN_NEGATIVO", "Belrinia26")
        Assert.Empty(Mostrados)
        Assert.True(Globales.Autorizado)
    End Sub

    ' A supervisor's password in the prompt that unlocks Parametrizaciones' lock time is refused with its
    ' MsgBox shown (recorded under the application's title), and nothing is unlocked. (Closed before its message,
    ' the prompt showed none and its modal loop never ended: this test hung.)
    <Fact>
    Public Sub BloqueoConClaveDeSupervisorAvisaYNoAutoriza()
        CrearSupervisor()
        Dim Mostrados = Autorizar("TimeLocked", "Seis2026")
        Assert.Equal({"BELRINIA"}, Mostrados)
        Assert.False(Globales.Autorizado)
    End Sub
End Class
