Imports System.Xml
Imports System.Runtime.InteropServices
''' <summary>
''' Login form for the back office. The user picks a server from a list read from a local XML file
''' and enters a password. The web service at that server's URL returns the matching user row. On
''' success the form fills the shared globals, opens the main form and hides itself.
''' </summary>
Public Class Login_Login1

#Region "Movimiento Formulario"

    ''' <summary>
    ''' moux and mouy hold the offset from the form's top-left corner to the cursor, taken at
    ''' MouseDown so that MouseMove keeps the same grab point. For example, with the cursor at
    ''' (500,300) and the form at (450,280), moux is 50 and mouy is 20. If the cursor then moves to
    ''' (600,350), the form goes to Left 550, Top 330.
    ''' </summary>
    Public Shared moux As Integer
    Public Shared mouy As Integer
    ''' <summary>
    ''' Builds a rounded-rectangle region in gdi32. The Load handler passes the returned handle to
    ''' Region.FromHrgn to clip the window's corners with a radius of 20.
    ''' </summary>
    <DllImport("Gdi32.dll", EntryPoint:="CreateRoundRectRgn")> _
    Private Shared Function CreateRoundRectRgn( _
    ByVal LR As Integer, _
    ByVal TR As Integer, _
    ByVal RR As Integer, _
    ByVal BR As Integer, _
    ByVal WE As Integer, _
    ByVal HE As Integer) As IntPtr
    End Function

    ''' <summary>
    ''' Starts a drag from the background picture. The same shared fields are set by the logo's
    ''' MouseDown, so either picture can move the form.
    ''' </summary>
    Private Sub PtrFondoIncio_MouseDown(sender As Object, e As MouseEventArgs) Handles PtrFondoIncio.MouseDown
        valor = True
        moux = Cursor.Position.X - Me.Left
        mouy = Cursor.Position.Y - Me.Top
    End Sub
    ''' <summary>
    ''' The form moves only while valor is True. valor is set by MouseDown on either picture and
    ''' cleared by MouseUp.
    ''' </summary>
    Private Sub PtrFondoIncio_MouseMove(sender As Object, e As MouseEventArgs) Handles PtrFondoIncio.MouseMove
        If valor = True Then
            Me.Top = Cursor.Position.Y - mouy
            Me.Left = Cursor.Position.X - moux
        End If
    End Sub
    Private Sub PtrFondoIncio_MouseUp(sender As Object, e As MouseEventArgs) Handles PtrFondoIncio.MouseUp
        valor = False
    End Sub

    ''' <summary>
    ''' Drag flag shared by the background and logo handlers. Because it is Shared, every instance
    ''' of this form sees the same value.
    ''' </summary>
    Public Shared valor As Boolean = False

#End Region

#Region "MOUSE"

    ''' <summary>
    ''' Passes a fixed web address to Process.Start as the file name, leaving it to the shell to
    ''' open it.
    ''' </summary>
    Private Sub PtrLogo_DoubleClick(sender As Object, e As EventArgs) Handles PtrLogo.DoubleClick
        Dim objProcess As New System.Diagnostics.Process()
        objProcess.StartInfo.FileName = "http://www.empresa.example/"
        objProcess.Start()
    End Sub

    ''' <summary>
    ''' The logo is also a drag handle. MouseDown fires before DoubleClick, so a double-click also
    ''' sets the drag state, which MouseUp then clears.
    ''' </summary>
    Private Sub PtrLogo_MouseDown(sender As Object, e As MouseEventArgs) Handles PtrLogo.MouseDown
        valor = True
        moux = Cursor.Position.X - Me.Left
        mouy = Cursor.Position.Y - Me.Top
    End Sub
    Private Sub PtrLogo_MouseMove(sender As Object, e As MouseEventArgs) Handles PtrLogo.MouseMove
        If valor = True Then
            Me.Top = Cursor.Position.Y - mouy
            Me.Left = Cursor.Position.X - moux
        End If
    End Sub
    Private Sub PtrLogo_MouseUp(sender As Object, e As MouseEventArgs) Handles PtrLogo.MouseUp
        valor = False
    End Sub

#End Region

    ''' <summary>
    ''' Carga Parametrización de la tabla de Login en la instancia seleccionada
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub CargarParametrizacion()
        ' Each step has its own Try, so a failure in loading the parameters does not stop
        ' SetCultureInfo from running. Errors from either step are discarded without a message.
        Try
            Globales.ConfigPOS.CargarParametrizacion()
        Catch ex As Exception
        End Try
        Try
            Call SetCultureInfo()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Carga inicial del Login
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Login_Login_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' gdi32 is a Windows DLL: where it can't be had, the window keeps its square corners.
        Try : Me.Region = Region.FromHrgn(CreateRoundRectRgn(0, 0, Me.Width - 2, Me.Height - 2, 20, 20)) : Catch : End Try
        ' Order matters: first the seasonal logo, then the server list, then focus on the password
        ' box. Timer1 repeats the focus request 20 ms later, once the form is on screen, and
        ' Timer1_Tick stops the timer after its first tick.
        Call CargarLogo()
        Call carga_inicial() ''Carga inicial de parametros
        Txt_Pass.Focus()
        Timer1.Interval = 20
        Timer1.Enabled = True
        Timer1.Start()
    End Sub


    ''' <summary>
    ''' When a user is already logged in, this rebuilds the exact item text carga_inicial uses
    ''' (name, 100 spaces, ";", URL) so the current server is reselected in the list.
    ''' </summary>
    Private Sub Login_Login_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        ''Se activa en casos de SesionExpired.

        If Globales.Usuario <> "" Then
            Combo_Servers.SelectedItem = Globales.NombreServidor & Space(100) & ";" & Globales.Server
        Else
            Combo_Servers.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Path of the server list XML in the application folder. carga_inicial creates the file when
    ''' it is missing.
    ''' </summary>
    Private config_file As String = My.Application.Info.DirectoryPath + "\config_file.xml"
    ''' <summary>
    ''' Folder for the seasonal login images chosen by CargarLogo.
    ''' </summary>
    Private PathLogos As String = My.Application.Info.DirectoryPath + "\Reportes\Crystal\Logos\"
    ''' <summary>
    ''' DataSet reused by every call to carga_inicial, which empties its rows after copying them to
    ''' the combo.
    ''' </summary>
    Dim Datos As New DataSet
    Private Sub CargarLogo()
        ' The checks run in order, so December 27 gets the anniversary image and the rest of
        ' December gets the Christmas one. February 10–16 and 17–28 get their own images, so
        ' February 29 keeps the default. The other periods are January 1–15 and October 25–31.
        Dim fechaHoy As Date = Date.Now
        Dim rutaCompleta As String = ""  ' Variable para guardar la ruta de la imagen

        ' Guardamos la imagen original antes de intentar cargar la nueva
        Dim originalImage As Image = PtrLogo.Image

        ' Verificamos las fechas especiales y asignamos la ruta correspondiente
        If fechaHoy.Month = 12 Then
            If fechaHoy.Day = 27 Then
                rutaCompleta = PathLogos & "AniversarioLogin.png"
            ElseIf fechaHoy.Day >= 1 AndAlso fechaHoy.Day <= 31 Then
                rutaCompleta = PathLogos & "NavidadLogin.png"
            End If
        ElseIf fechaHoy.Month = 2 Then
            If fechaHoy.Day >= 17 AndAlso fechaHoy.Day <= 28 Then
                rutaCompleta = PathLogos & "CarnavalLogin.png"
            ElseIf fechaHoy.Day >= 10 AndAlso fechaHoy.Day <= 16 Then
                rutaCompleta = PathLogos & "SanValentinLogin.png"
            End If
        ElseIf fechaHoy.Month = 1 Then
            If fechaHoy.Day >= 1 AndAlso fechaHoy.Day <= 15 Then
                rutaCompleta = PathLogos & "FelizALogin.png"
            End If
        ElseIf fechaHoy.Month = 10 AndAlso fechaHoy.Day >= 25 AndAlso fechaHoy.Day <= 31 Then
            rutaCompleta = PathLogos & "HalloLogin.png"
        End If

        ' Intentamos cargar la imagen
        Try
            ' An empty path, meaning no special date, or a missing file falls back to the image
            ' the designer loaded. Image.FromFile keeps the file open while the image is in use.
            If Not String.IsNullOrEmpty(rutaCompleta) AndAlso System.IO.File.Exists(rutaCompleta) Then
                PtrLogo.Image = Image.FromFile(rutaCompleta)
            Else
                PtrLogo.Image = originalImage ' Devolvemos la imagen original si falla
            End If
        Catch ex As Exception
            PtrLogo.Image = originalImage ' Devolvemos la imagen original en caso de error
        End Try
    End Sub


    ''' <summary>
    ''' Fills the server combo from the first table of config_file. Each item is the Servidor
    ''' column, 100 spaces, ";" and the URL column; Btn_Aceptar_Click splits on that same separator.
    ''' </summary>
    Private Sub carga_inicial()


        Try
            If My.Computer.FileSystem.FileExists(config_file) = False Then
                Call Create_config_file()
            End If

            Datos.ReadXml(config_file)


            Dim i As Integer
            ' Items are removed from the end so the remaining indexes stay valid while the loop
            ' runs.
            For i = Combo_Servers.Items.Count - 1 To 0 Step -1
                Combo_Servers.Items.RemoveAt(i)
            Next
            Dim Fila As Object
            For Each Fila In Datos.Tables(0).Rows
                Combo_Servers.Items.Add(Fila("Servidor") & Space(100) & ";" & Fila("URL"))
            Next
            ' Deleting the rows and calling AcceptChanges empties the table. The next ReadXml into
            ' the same DataSet therefore does not add the servers a second time.
            For i = Datos.Tables(0).Rows.Count - 1 To 0 Step -1
                Datos.Tables(0).Rows(i).Delete()
            Next
            ' With no rows in the file this throws, and the error is shown in the message box
            ' below.
            Combo_Servers.SelectedIndex = 0
            Datos.AcceptChanges()
            Datos.Dispose()


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, msg_app_error)
        End Try


    End Sub

    Private Sub Combo_Servers_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Combo_Servers.KeyDown
        ' Enter in the server list moves focus to the password box. Handled keeps the key from
        ' reaching the combo.
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Txt_Pass.Focus()
        End If

    End Sub

    Private Sub Txt_Pass_GotFocus(sender As System.Object, e As System.EventArgs) Handles Txt_Pass.GotFocus
        ' FocoTextoLogin is called with 1 when the box gains focus and with 2 when it loses it.
        Call FocoTextoLogin(Txt_Pass, 1)
        Txt_Pass.SelectAll()
    End Sub

    Private Sub Txt_Pass_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Pass.KeyPress
        ' Enter in the password box runs Btn_Aceptar_Click. Handled stops the carriage return from
        ' reaching the text box.
        If e.KeyChar = ControlChars.Cr Then ' Presiona el boton de Login en caso de presionar enter
            e.Handled = True
            Btn_Aceptar.PerformClick()
        End If
    End Sub

    Private Sub Txt_Pass_LostFocus(sender As System.Object, e As System.EventArgs) Handles Txt_Pass.LostFocus
        Call FocoTextoLogin(Txt_Pass, 2)
    End Sub

    Private Sub Txt_Pass_MouseClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles Txt_Pass.MouseClick
        Txt_Pass.SelectAll()
    End Sub

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        Txt_Pass.Focus()
        Timer1.Stop()
    End Sub

    ''' <summary>
    ''' Opens the server configuration dialog modally, then reloads the list so edits appear; the
    ''' selection returns to the first item.
    ''' </summary>
    Private Sub PtrLogin_Click(sender As System.Object, e As System.EventArgs) Handles PtrLogin.Click
        Dim FrmConfigServidores As New Config_Servers
        FrmConfigServidores.ShowDialog(Me)
        carga_inicial()
    End Sub

    Private Sub Btn_Aceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Aceptar.Click

        Dim Dt_Usuarios As New DataSet

        If Combo_Servers.Text = "" Then
            MsgBox("Debe seleccionar el servidor", MsgBoxStyle.Critical, msg_soft)
            Combo_Servers.Focus()
            Exit Sub
        End If

        If Txt_Pass.TextLength = 0 Then
            MsgBox("Debe introducir la contraseña", MsgBoxStyle.Critical, msg_soft)
            Txt_Pass.Focus()
            Exit Sub
        End If

        Try
            ' Disabling the button blocks a second click while the web call runs. Every exit below
            ' re-enables it, except the version mismatch, which ends the program.
            Btn_Aceptar.Enabled = False
            Show_Progress(msg_connecting, 30)
            ' DoEvents lets the progress display paint before the blocking web call.
            Application.DoEvents()
            Dim arr() As String
            ' arr(0) is the server name and arr(1) is its URL. If the typed text matches no item,
            ' SelectedItem is Nothing and the error goes to the outer Catch.
            arr = Split(Combo_Servers.SelectedItem.ToString, Space(100) & ";")
            Ws.Url = (arr(1))
            ' Login sends only the encoded password, with no user name; the service returns the
            ' matching users.
            Dt_Usuarios = Ws.Login(Encripta(Txt_Pass.Text))

            Try
                CerrarSplashRobusto()
            Catch
            End Try

            ' Only the first returned row is used for every check and global below.
            If Dt_Usuarios.Tables(0).Rows.Count > 0 Then ''El usuario existe

                ' The encoded input must equal the row's Password1 text exactly. The blocked check
                ' runs only after the password matches.
                If Verificar(Encripta(Txt_Pass.Text), Dt_Usuarios.Tables(0).Rows(0)("Password1")) = False Then
                    MsgBox("Contraseña incorrecta", MsgBoxStyle.Critical, msg_user_error)
                    Btn_Aceptar.Enabled = True
                    Exit Sub
                End If

                If Dt_Usuarios.Tables(0).Rows(0)("Bloqueado") = True Then
                    MsgBox("El usuario se encuentra bloqueado, por favor contacte al administrador del sistema", MsgBoxStyle.Critical, msg_user_error)
                    Btn_Aceptar.Enabled = True
                    Exit Sub
                End If

                ' A null ModificaPermiso becomes False. Nivel and hierarchy are assigned directly.
                Globales.Nivel_Usuario = Dt_Usuarios.Tables(0).Rows(0)("Nivel")
                Globales.Jerarquia_Usuario = Dt_Usuarios.Tables(0).Rows(0)("hierarchy")
                Globales.ModificaPermisos = If(IsDBNull(Dt_Usuarios.Tables(0).Rows(0)("ModificaPermiso")), False, Dt_Usuarios.Tables(0).Rows(0)("ModificaPermiso"))


                ' ConfigPOS.Version is read right after the ConfigPOS parameters are loaded here.
                ' If the comparison throws, the error is swallowed and login continues.
                Call CargarParametrizacion()

                Try
                    If Not ConfigPOS.Version = String.Format(My.Application.Info.Version.ToString) Then
                        FrmMensaje_SoloAceptar.Show("Existe una nueva versión disponible, por favor contacte al departamento de soporte.", "Informacion del Sistema")
                        End
                    End If
                Catch ex As Exception

                End Try

                ConfigEmpresa.CargarEmpresa()

                ' The server and user globals are set only after the password, blocked and version
                ' checks pass. HasAccess below reads Usuario from them.
                Globales.Server = arr(1)
                Globales.NombreServidor = arr(0)
                Globales.Usuario = Dt_Usuarios.Tables(0).Rows(0)("Id_Usuario")
                Globales.Nom_Usuario = Dt_Usuarios.Tables(0).Rows(0)("Nombre")


                If Me.Text = "Cambiar Usuario" Then

                    Dim flagV As Boolean
                    Dim flagI As Boolean
                    ' With neither permission the main panel is hidden. Otherwise sales data is
                    ' loaded in preference to inventory when both are granted. Timer4 starts
                    ' unless TimeLocked is "Nunca".
                    flagV = Ws.HasAccess(Usuario, "BELRINIA_Panel_Ventas")
                    flagI = Ws.HasAccess(Usuario, "BELRINIA_Panel_Inventario")

                    If flagV = False And flagI = False Then
                        Principal.PanelInvisible()
                        If ConfigPOS.Interfaces.TimeLocked <> "Nunca" Then Principal.Timer4.Start()
                    Else
                        Principal.PanelVisible()
                        If flagV = True Then
                            Principal.CargarVentasAsincronas()
                        ElseIf flagI = True Then
                            Principal.CargarInventariosAsincronos()
                        End If
                        If ConfigPOS.Interfaces.TimeLocked <> "Nunca" Then Principal.Timer4.Start()
                    End If

                Else

                    Dim flagV As Boolean
                    Dim flagI As Boolean
                    flagV = Ws.HasAccess(Usuario, "BELRINIA_Panel_Ventas")
                    flagI = Ws.HasAccess(Usuario, "BELRINIA_Panel_Inventario")

                    If flagV = False And flagI = False Then
                        Principal.PanelInvisible()
                        If ConfigPOS.Interfaces.TimeLocked <> "Nunca" Then Principal.Timer4.Start()
                    Else
                        Principal.PanelVisible()
                        If flagV = True Then
                            Principal.CargarVentasAsincronas()
                        ElseIf flagI = True Then
                            Principal.CargarInventariosAsincronos()
                        End If
                        If ConfigPOS.Interfaces.TimeLocked <> "Nunca" Then Principal.Timer4.Start()
                    End If

                End If
                Try
                    Call CerrarSplashRobusto()
                Catch
                End Try
                ' Writes the login audit entry before the main form is shown.
                CreateAuditoria(Globales.Usuario, "Menu principal / BACKOFFICE", "Inicio Sesión", Date.Now, "Inicio de Sesión", Globales.Usuario)

                '' INSTANCIA FORMULARIO PRINCIPAL
                Principal.Show()
                ' The main form's title combines the company loaded by CargarEmpresa with this
                ' form's version label.
                Principal.Text = "PUNTO DE VENTA KLKPOS BACKOFFICE - " & Globales.ConfigEmpresa.Compañia & " -  " & Me.lbl_Version.Text

                Principal.Lbl_Compañia.Text = "Servidor: " & Server
                Principal.Lbl_Usuario.Text = "Usuario: " & Usuario
                Principal.Lbl_Fecha.Text = "Fecha: " & Date.Today
                Principal.CargarLogoPrincipal()
                Btn_Aceptar.Enabled = True
                ' The form is hidden, not closed, so the same instance can be shown again. Its
                ' Activated handler then reselects the current server.
                Me.Hide()
                If Me.Modal Then Me.DialogResult = DialogResult.OK ' Mono does not end ShowDialog when a modal form hides
            Else '' EL USUARIO NO EXISTE

                Try
                    Call CerrarSplashRobusto()
                Catch
                End Try

                ' Unknown user: the password is cleared and the form stays open for another
                ' attempt.
                MsgBox("El usuario ingresado no existe, por favor verifique", MsgBoxStyle.Critical, msg_login_error)
                Btn_Aceptar.Enabled = True
                Txt_Pass.Text = ""
                Txt_Pass.Focus()
                Txt_Pass.SelectAll()

            End If

            ' The splash is closed again after either branch. Each CerrarSplashRobusto call is
            ' wrapped so that a failure there is ignored.
            Try
                Call CerrarSplashRobusto()
            Catch
            End Try
        Catch ex As Exception
            Try
                Call CerrarSplashRobusto()
            Catch
            End Try
            MsgBox(ex.Message, MsgBoxStyle.Critical, msg_app_error)
            Btn_Aceptar.Enabled = True
        End Try

    End Sub


    ''' <summary>
    ''' Uses VB's = string comparison, which follows the file's Option Compare setting (binary
    ''' unless changed there).
    ''' </summary>
    Public Function Verificar(pass As String, password As String) As Boolean

        If pass = password Then
            Verificar = True
        Else
            Verificar = False
        End If

    End Function

    Private Sub Btn_Cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Cancelar.Click
        ' In user-switch mode, Cancel ends the whole application; otherwise only this form closes.
        If Me.Text = "Cambiar Usuario" Then
            End
        End If
        Me.Close()
    End Sub

End Class
