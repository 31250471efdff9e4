Imports System.IO
Imports BELRINIA

' The supervisor prompt, the customers' bulk load, a new raffle, the groups of units of measure, an article's
' barcodes and the change-given listing, each run through its forms against the stand-in's seed.
' One collection: these classes point the program's one shared proxy (Globales.Ws) at their own stand-in.
<Collection("Globales.Ws")>
Public Class AutorizacionCargasJobsTests
    Implements IClassFixture(Of StandInFixture)

    ''' <summary>
    ''' Drives the program's WinForms screens as a user would: the supervisor prompt, the customers'
    ''' and gift cards' CSV bulk loads, raffles, unit-of-measure groups, an article's barcodes and
    ''' the change-given listing. The constructor points the shared Globales.Ws proxy at the
    ''' fixture's Url, sets user 1 and loads the POS parametrisation before any form is built.
    ''' Mensajes and EnModal get a test past modal windows: each runs a 50 ms timer around the
    ''' action and stops it in Finally. EnModal works the modal form, while Mensajes wrapped around
    ''' it answers the messages that form raises. Results are checked on reopened forms or through
    ''' Globales.Ws.
    ''' </summary>
    Public Sub New(standIn As StandInFixture)
        Globales.Ws.Url = standIn.Url
        Globales.Usuario = "1"
        Globales.ConfigPOS.CargarParametrizacion()
    End Sub

    ''' <summary>
    ''' Runs accion with a timer that records and accepts each message dialog (or message box, by its
    ''' title, answered Yes where Si is set, else closed) that opens meanwhile. Returns the messages shown.
    ''' </summary>
    Friend Shared Function Mensajes(accion As Action, Optional Si As Boolean = False) As List(Of String)
        ' Messages are appended in the order the ticks find them, so a test can compare the whole
        ' sequence with Assert.Equal.
        Dim Mostrados As New List(Of String)
        ' A WinForms timer ticks on the UI thread only while a message loop pumps, which a modal
        ' dialog or message box provides during accion.
        Dim Reloj As New Timer With {.Interval = 50}
        AddHandler Reloj.Tick,
            Sub()
                ' Only visible forms count, so a dialog already hidden but still listed in
                ' OpenForms is not recorded twice.
                Dim Abiertos = Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Visible).ToList()
                Dim Dialogo = Abiertos.OfType(Of FrmMensaje_SoloAceptar)().FirstOrDefault()
                ' Message boxes are found by their runtime type name, since they are not a type of
                ' the program.
                Dim Caja = Abiertos.FirstOrDefault(Function(x) x.GetType().Name = "MessageBoxForm")
                ' One window is handled per tick, with the program's own dialog taking precedence
                ' over a message box open at the same moment.
                If Dialogo IsNot Nothing Then
                    Mostrados.Add(Dialogo.LblMensaje.Text)
                    Dialogo.BtnAceptar.PerformClick()
                ElseIf Caja IsNot Nothing Then
                    ' For a message box the caption (the form's Text) is recorded, not its
                    ' message, so callers compare against titles.
                    Mostrados.Add(Caja.Text)
                    ' The Yes button is matched by its English label and only when Si is set;
                    ' otherwise no button matches and the box is just closed.
                    Dim BotonSi = Caja.Controls.OfType(Of Button)().FirstOrDefault(Function(b) Si AndAlso b.Text = "Yes")
                    If BotonSi IsNot Nothing Then BotonSi.PerformClick() Else Caja.Close()
                End If
            End Sub
        ' Started before accion so a dialog accion opens at once is still caught on the next tick.
        Reloj.Start()
        Try
            accion()
        Finally
            ' Stopping in Finally keeps a failing accion from leaving the timer answering dialogs
            ' of later tests.
            Reloj.Stop()
        End Try
        Return Mostrados
    End Function

    ''' <summary>
    ''' Runs accion while another timer (Mono fires no timer while its own tick runs) hands paso the
    ''' first visible form of type T, once: accion shows it modally.
    ''' </summary>
    Friend Shared Sub EnModal(Of T As Form)(accion As Action, paso As Action(Of T))
        ' Hecho makes paso run once, even if the modal form stays visible across later ticks while
        ' paso's own clicks are being handled.
        Dim Hecho = False
        Dim Reloj As New Timer With {.Interval = 50}
        AddHandler Reloj.Tick,
            Sub()
                ' Looking up by type T rather than by reference lets accion create the form itself
                ' inside ShowDialog.
                Dim Modal = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(x) x.Visible)
                If Hecho OrElse Modal Is Nothing Then Exit Sub
                Hecho = True
                paso(Modal)
            End Sub
        Reloj.Start()
        Try
            accion()
        Finally
            Reloj.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub ClaveDeSupervisorErradaAvisaYDejaSeguir()
        ' Mensajes wraps EnModal so its separate timer answers the error raised while paso's click
        ' is still running inside EnModal's tick.
        Dim Mostrados = Mensajes(Sub() EnModal(Of Frm_Autorizacion)(
            Sub() Call New Frm_Autorizacion With {.Caso = "AutorizaUsuarios"}.ShowDialog(),
            Sub(Prompt)
                Prompt.Txt_con.Text = "clave-errada"
                Prompt.Btn_Aceptar.PerformClick()
            End Sub))
        ' Exactly one message, the refusal, is expected; any extra dialog would fail the equality.
        Assert.Equal({"Usuario incorrecto"}, Mostrados)
        Assert.False(Globales.Autorizado)
    End Sub

    <Fact>
    Public Sub ClientesDeUnArchivoSeCarganYElArchivoQuedaProcesado()
        ' A fresh folder per run, named with a 32-digit hex GUID, keeps runs apart and lets the
        ' final check expect exactly one file in it.
        Dim Carpeta = Path.Combine(Path.GetTempPath(), "Cargas-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Carpeta)
        Dim Archivo = Path.Combine(Carpeta, "clientes.csv")
        ' A header line and two rows separated by semicolons; the amount and birth date are
        ' formatted with the current culture, as the form parses them, and the second row's
        ' accents test that code page 1252 is read back correctly.
        File.WriteAllText(Archivo, "CodCliente;RazonSocial;Direccion;Telefono1;Telefono2;Correo;AgenteDeRetencion;CodListaDePreciosDefault;VentasACredito;LimiteDeCreditoUSD;DiasDeCredito;Bloqueado;Fidelizado;CodFidelizacion;CodTipoCliente;FechaNacimiento" & vbCrLf &
                                  "V-20300400;CLIENTE MASIVO;Maracay;0424-1234567;;masivo@correo.com;NO;1;NO;" & FormatNumber(0, 2) & ";0;NO;NO;;1;" & New Date(1990, 1, 1).ToShortDateString() & vbCrLf &
                                  "V-20300402;JOSÉ NÚÑEZ;Mérida;0424-1234567;;jose@correo.com;NO;1;NO;" & FormatNumber(0, 2) & ";0;NO;NO;;1;" & New Date(1990, 1, 1).ToShortDateString() & vbCrLf,
                          Text.Encoding.GetEncoding(1252))
        Try
            Using f As New Frm_CargaMasivaClientes
                f.Show()
                ' The file dialog is never shown, so both its FileName and the path box are set
                ' for the read to find the file.
                f.OpenFileDialog1.FileName = Archivo : f.Txt_RutaData.Text = Archivo
                Assert.Empty(Mensajes(Sub() f.Btn_LeerData.PerformClick()))
                ' Two data rows: the header line becomes column names, not a row.
                Assert.Equal(2, f.grd_Datos.Rows.Count)
                Assert.Equal("JOSÉ NÚÑEZ", f.grd_Datos.Rows(1).Cells("RazonSocial").Value)
                Assert.Equal({"Datos cargados Correctamente"}, Mensajes(Sub() f.Btn_uploadPOS.PerformClick()))
            End Using
            ' Uploading renames the file: clientes.csv becomes CLIENTES-Procesado.csv, and the
            ' original name no longer exists.
            Assert.Equal({Path.Combine(Carpeta, "CLIENTES-Procesado.csv")}, Directory.GetFiles(Carpeta))
        Finally
            ' Deleted recursively in Finally, so a failed assertion still removes the folder and
            ' its file.
            Directory.Delete(Carpeta, True)
        End Try
    End Sub

    ' A birth date given as the keep-stored marker "#" (a new client: the default date) with an ordinary client type.
    <Fact>
    Public Sub ClienteConFechaMarcadaConAlmohadillaSeLee()
        Dim Carpeta = Path.Combine(Path.GetTempPath(), "Cargas-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Carpeta)
        Dim Archivo = Path.Combine(Carpeta, "clientes.csv")
        ' Only ASCII is written here, so the default encoding of WriteAllText makes no difference
        ' to the read; the last field is "#" instead of a date.
        File.WriteAllText(Archivo, "CodCliente;RazonSocial;Direccion;Telefono1;Telefono2;Correo;AgenteDeRetencion;CodListaDePreciosDefault;VentasACredito;LimiteDeCreditoUSD;DiasDeCredito;Bloqueado;Fidelizado;CodFidelizacion;CodTipoCliente;FechaNacimiento" & vbCrLf &
                                  "V-20300401;CLIENTE ALMOHADILLA;Maracay;0424-1234567;;alm@correo.com;NO;1;NO;" & FormatNumber(0, 2) & ";0;NO;NO;;1;#" & vbCrLf)
        Try
            Using f As New Frm_CargaMasivaClientes
                f.Show()
                f.OpenFileDialog1.FileName = Archivo : f.Txt_RutaData.Text = Archivo
                Assert.Empty(Mensajes(Sub() f.Btn_LeerData.PerformClick()))
                ' The row with "#" is read without any message and yields one row.
                Assert.Equal(1, f.grd_Datos.Rows.Count)
            End Using
        Finally
            Directory.Delete(Carpeta, True)
        End Try
    End Sub

    ' The gift cards' bulk load of a file saved by a spreadsheet in ANSI keeps the accents of its names.
    <Fact>
    Public Sub GiftCardsDeUnArchivoAnsiConservanSusAcentos()
        Dim Carpeta = Path.Combine(Path.GetTempPath(), "Cargas-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Carpeta)
        Dim Archivo = Path.Combine(Carpeta, "giftcards.csv")
        ' The activation and expiry dates are today and thirty days on, in the current culture's
        ' short date format.
        File.WriteAllText(Archivo, "Descripcion;Saldo;FechaActivacion;FechaVencimiento;CodCliente;RazonSocial;Direccion;Telefono1;Correo" & vbCrLf &
                                  "REGALO DE NAVIDAD ÑANDÚ;5;" & Date.Today.ToShortDateString() & ";" & Date.Today.AddDays(30).ToShortDateString() & ";V-20300403;JOSÉ NÚÑEZ;Mérida;04141234567;jose@correo.com" & vbCrLf,
                          Text.Encoding.GetEncoding(1252))
        Try
            Using f As New Frm_CargaMasivaGiftCard
                f.Show()
                f.OpenFileDialog1.FileName = Archivo : f.Txt_RutaData.Text = Archivo
                ' The messages shown by the read are accepted but not asserted; only the grid
                ' contents are checked.
                Mensajes(Sub() f.Btn_LeerData.PerformClick())
                ' Both accented fields of the first row are compared at once as an object array.
                Assert.Equal({"REGALO DE NAVIDAD ÑANDÚ", "JOSÉ NÚÑEZ"}, {f.grd_Datos.Rows(0).Cells("Descripcion").Value, f.grd_Datos.Rows(0).Cells("RazonSocial").Value})
            End Using
        Finally
            Directory.Delete(Carpeta, True)
        End Try
    End Sub

    <Fact>
    Public Sub RifaNuevaAbreConSuCodigoYSusTablas()
        Using f As New Frm_RifasYSorteos
            f.Show()
            ' A new raffle gets its code when the form is shown, before anything is typed.
            Assert.NotEqual("", f.Txt_Codigo.Text)
            Assert.NotNull(f.Grd_TicketsSorteoTipo04.DataSource)
        End Using
    End Sub

    <Fact>
    Public Sub RifaPorArticuloGuardaElCodigoBuscadoConEnter()
        Dim Codigo As String
        Using f As New Frm_RifasYSorteos
            f.Show()
            ' The code is kept before saving so the saved raffle can be read back through
            ' Globales.Ws after the form is disposed.
            Codigo = f.Txt_Codigo.Text
            f.Txt_Descripcion.Text = "RIFA HARINA" : f.Chk_lunes.Checked = True
            f.Cbo_TipoSorteo.SelectedValue = "02"
            ' Setting SelectedValue from code does not raise SelectionChangeCommitted, so the
            ' protected handler is invoked by reflection to make the form react as to a user's
            ' choice.
            GetType(ComboBox).GetMethod("OnSelectionChangeCommitted", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.Cbo_TipoSorteo, {EventArgs.Empty})
            f.Txt_CodArticuloSorteoTipo02.Text = "A001"
            ' Enter is delivered through the protected OnKeyDown of the inner TextBox, which runs
            ' the article search a typed code would trigger.
            GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.Txt_CodArticuloSorteoTipo02.TextBox, {New KeyEventArgs(Keys.Enter)})
            f.Txt_CantidadSorteoTipo02.Text = "2"
            f.Btn_AgregarArticuloSorteoTipo02.PerformClick()
            f.Btn_Guardar.PerformClick()
        End Using
        ' The raffle's LINE table must hold only article A001, the one looked up with Enter and
        ' added once.
        Assert.Equal({"A001"}, Globales.Ws.GetSorteoSelectByCodigo(Codigo).Tables("LINE").AsEnumerable().Select(Function(r) CStr(r("CodArticulo"))).ToArray())
    End Sub

    <Fact>
    Public Sub GrupoDeUnidadesGuardadoSeRecargaYSeLimpia()
        Using f As New Frm_MaestroGrupoUndsMedida
            f.Show()
            f.Txt_CodGrpUM.Text = "CJ" : f.Txt_DescrpcionGrpUM.Text = "CAJAS"
            ' BuscarUndMed loads unit CJ12 into the fields that Btn_AgregarGrd then adds to the
            ' grid.
            f.BuscarUndMed("CJ12")
            f.Btn_AgregarGrd.PerformClick()
            ' Save and reload run inside one Mensajes, so neither may show a message.
            Assert.Empty(Mensajes(Sub()
                                      f.Btn_Guardar.PerformClick()
                                      f.BuscarGrupoUM("CJ")
                                  End Sub))
            Assert.Equal("CAJAS", f.Txt_DescrpcionGrpUM.Text)
            ' After reloading, the grid holds only CJ12, the unit that was added.
            Assert.Equal({"CJ12"}, f.Grd_GrpUM.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("Id_UndMd").Value)).ToArray())
            ' Cancel must clear the code and the grid without asking anything.
            Assert.Empty(Mensajes(Sub() f.Btn_Cancelar.PerformClick()))
            Assert.Equal("", f.Txt_CodGrpUM.Text)
            Assert.Equal(0, f.Grd_GrpUM.Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub GrupoDeUnidadesConLaUnidadAgregadaAntesDelCodigoLaGuarda()
        Using f As New Frm_MaestroGrupoUndsMedida
            f.Show()
            ' The unit is added while the group code is still empty, and the code is typed
            ' afterwards.
            f.BuscarUndMed("UND")
            f.Btn_AgregarGrd.PerformClick()
            f.Txt_CodGrpUM.Text = "UNB" : f.Txt_DescrpcionGrpUM.Text = "UNIDADES B"
            Assert.Empty(Mensajes(Sub()
                                      f.Btn_Guardar.PerformClick()
                                      f.BuscarGrupoUM("UNB")
                                  End Sub))
            ' The unit added before the code was typed is still saved with group UNB.
            Assert.Equal({"UND"}, f.Grd_GrpUM.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("Id_UndMd").Value)).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub CodigoDeBarrasAgregadoSeGuardaConElArticulo()
        ' The barcode editor works on the master's default instance, as the program opens both.
        Dim Maestro = Global.BELRINIA.My.MyProject.Forms.Frm_MaestroArticulos
        Try
            ' Closing the default instance in Finally disposes it, so the next access through
            ' My.Forms builds a new one.
            Maestro.Show()
            Maestro.BuscarArticulo("A001")
            ' The barcode button shows Frm_CodigoBarras modally; paso types, adds and saves the
            ' barcode while that dialog is open.
            EnModal(Of Frm_CodigoBarras)(
                Sub() Maestro.Btn_CodBarras.PerformClick(),
                Sub(Barras)
                    Barras.Txt_CodBarra.Text = "7591001000097"
                    Barras.Btn_Agregar.PerformClick()
                    Barras.Btn_Guardar.PerformClick()
                End Sub)
            ' The master is saved after the barcode dialog returns, and the barcode is kept along
            ' with the article.
            Maestro.Btn_Guardar.PerformClick()
        Finally
            Maestro.Close()
        End Try
        ' Contains rather than Equal, since the article may already carry other barcodes.
        Assert.Contains("7591001000097", Globales.Ws.GetCodBarrasByCodArticulo("A001").Tables(0).AsEnumerable().Select(Function(r) CStr(r("CodBarra"))))
    End Sub

    <Fact>
    Public Sub ListadoDeVueltosImprimeSuTotalEnDolares()
        Dim f = Global.BELRINIA.My.MyProject.Forms.Frm_ListadoVueltos
        Try
            f.Show()
            ' Aceptar loads the listing before the register option is picked and the report is
            ' printed.
            f.Btn_Aceptar.PerformClick()
            f.rb_Caja.Checked = True
            f.Btn_Imprimir.PerformClick()
            ' The report viewer is shown modelessly, so it is already open when PerformClick
            ' returns, and Single requires exactly one.
            Dim Visor = Application.OpenForms.OfType(Of ReportsLaunch)().Single()
            ' The header is read before the viewer closes, from the single TextBox inside CRTar.
            Dim Cabecera = Visor.CRTar.Controls.OfType(Of TextBox)().Single().Text
            Visor.Close()
            Assert.NotEqual(FormatNumber(0, 2), f.Txt_USD.Text)
            ' The printed header must carry the same USD total the form displays, checked as
            ' nonzero just above.
            Assert.Contains("TotalUSD = " & f.Txt_USD.Text, Cabecera)
        Finally
            f.Close()
        End Try
    End Sub

End Class
