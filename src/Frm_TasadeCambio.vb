' Lets a user view and change the USD, euro, peso and optional alternate exchange rates held in
' ConfigPOS. On load the form fills the boxes from ConfigPOS and fetches an audit DataSet whose
' first table later receives one row per changed rate. Saving checks the boxes and sends all four
' rates through Ws. Only if that call returns "0" does it update USD-based prices, store the audit
' rows, render them with Crystal Reports to a PDF under the Reportes folder and mail that PDF to
' the notification recipients. ConfigPOS must still hold the old rates while the change rows are
' built, so it is reloaded only afterwards.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient
Imports System.Web.Services
Imports System.IO

Public Class Frm_TasadeCambio
    ''' <summary>
    ''' Holds the string returned by the latest Ws call in Btn_Guardar_Click; only the value from
    ''' the rate save is tested against "0".
    ''' </summary>
    Dim Resultado As String
    ''' <summary>
    ''' Filled on load; its first table is where change rows are appended and what
    ''' ConsolidarReportes copies, so any rows the load call returns are counted and reported along
    ''' with the new ones.
    ''' </summary>
    Dim DatosTasaCambio As New DataSet
    ''' <summary>
    ''' One report document kept for the form's lifetime; ConsolidarReportes loads the template into
    ''' it and exports it.
    ''' </summary>
    Dim CRDocument As New ReportDocument
    Friend rptOpciones As ExportOptions
    Friend rptDiskOptions As New DiskFileDestinationOptions
    Friend CrFormatTypeOptions As New PdfRtfWordFormatOptions
    ''' <summary>
    ''' rutaArchivos ends with a backslash so file names are appended directly; rutaArchivosPDF does
    ''' not, so every use adds "\" before the subfolder.
    ''' </summary>
    Dim rutaArchivos As String = My.Application.Info.DirectoryPath & "\Reportes\crystal\"
    Dim rutaArchivosPDF As String = My.Application.Info.DirectoryPath & "\Reportes\PDF"
    Private Sub Frm_TasadeCambio_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ConfigPOS.RecargarParametrizacion()
        Txt_TasaUSD.Text = ConfigPOS.TasaCambio.TasaUsd
        Txt_TasaEuro.Text = ConfigPOS.TasaCambio.TasaEuro
        Txt_TasaCOP.Text = ConfigPOS.TasaCambio.TasaPesos
        txt_TasaAlterna.Text = ConfigPOS.TasaCambio.TasaUsd_Alt
        ' The alternate rate box is shown only when the configuration enables it; when hidden,
        ' saving sends 1 in its place.
        If ConfigPOS.TasaCambio.ManejaTasaAlterna = True Then
            txt_TasaAlterna.Visible = True
            lbl_TasaAlterna.Visible = True
        Else
            txt_TasaAlterna.Visible = False
            lbl_TasaAlterna.Visible = False
        End If
        ' Must run before any save, since Btn_Guardar_Click appends rows to Tables(0) of this
        ' result.
        DatosTasaCambio = Ws.Get_Auditoria_TasaCambio(CDate("1900-01-01"), CDate("1900-01-01"), "")

    End Sub
    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click
        Try

            ' CDec throws on empty or non-numeric text; that exception reaches the outer Catch and
            ' appears in the red banner, so no rate is saved. Zero is rejected first, with its own
            ' message.
            If CDec(Txt_TasaUSD.Text) = 0 Then
                MensajeLocal("La tasa de cambio (Dolares) debe ser mayor a cero", Globales.TipoMensaje.Advertencia)
                Txt_TasaUSD.Focus()
                Return
            End If

            If CDec(Txt_TasaEuro.Text) = 0 Then
                MensajeLocal("La tasa de cambio (Euros) debe ser mayor a cero", Globales.TipoMensaje.Advertencia)
                Txt_TasaEuro.Focus()
                Return
            End If

            If CDec(Txt_TasaCOP.Text) = 0 Then
                MensajeLocal("La tasa de cambio (Pesos) debe ser mayor a cero", Globales.TipoMensaje.Advertencia)
                Txt_TasaCOP.Focus()
                Return
            End If

            If ConfigPOS.TasaCambio.ManejaTasaAlterna = True Then
                If CDec(txt_TasaAlterna.Text) = 0 Then
                    MensajeLocal("La tasa de cambio (Alterna) debe ser mayor a cero", Globales.TipoMensaje.Advertencia)
                    txt_TasaAlterna.Focus()
                    Return
                End If
            End If

            ' Catches negative values and positive ones below 0.000001, such as -2 or 0.0000005,
            ' which pass the zero test above; the alternate rate gets this check only when it is
            ' enabled.
            If CDec(Txt_TasaUSD.Text) < 0.000001 Then
                MensajeLocal("La tasa de cambio (Dolares) sobrepasa el monto minimo permitido", Globales.TipoMensaje.Advertencia)
                Txt_TasaUSD.Focus()
                Return
            End If

            If CDec(Txt_TasaEuro.Text) < 0.000001 Then
                MensajeLocal("La tasa de cambio (Euros) sobrepasa el monto minimo permitido", Globales.TipoMensaje.Advertencia)
                Txt_TasaEuro.Focus()
                Return
            End If

            If CDec(Txt_TasaCOP.Text) < 0.000001 Then
                MensajeLocal("La tasa de cambio (Pesos) sobrepasa el monto minimo permitido", Globales.TipoMensaje.Advertencia)
                Txt_TasaCOP.Focus()
                Return
            End If

            If ConfigPOS.TasaCambio.ManejaTasaAlterna = True Then
                If CDec(txt_TasaAlterna.Text) < 0.000001 Then
                    MensajeLocal("La tasa de cambio (Alterna) sobrepasa el monto minimo permitido", Globales.TipoMensaje.Advertencia)
                    txt_TasaAlterna.Focus()
                    Return
                End If
            End If
            ' With the alternate rate disabled, 1 is sent so the service still receives a numeric
            ' fourth rate.
            Dim TasaAlterna As String
            If ConfigPOS.TasaCambio.ManejaTasaAlterna = True Then
                TasaAlterna = txt_TasaAlterna.Text
            Else
                TasaAlterna = "1"
            End If

            Resultado = Ws.CreateUpdateParametrizacionesTasaCambio(ConfigPOS.IdParametrizacion, CDec(Txt_TasaUSD.Text), CDec(Txt_TasaEuro.Text), CDec(Txt_TasaCOP.Text), CDec(TasaAlterna))

            ' Only "0" counts as success; anything else shows the save-error banner and leaves the
            ' form open with nothing else changed.
            If Resultado = "0" Then
                ' ConfigPOS still holds the rates read on load, so this compares the new rate
                ' against the old one. Prices are re-derived only when the USD value actually
                ' moved, such as 36.5 to 36.8, and not when it is retyped as 36.50.
                If Not (CDec(Txt_TasaUSD.Text) = ConfigPOS.TasaCambio.TasaUsd) Then
                    ' This result overwrites Resultado but is not checked.
                    Resultado = Ws.UpdatePrecioUsdBackofice(CDec(Txt_TasaUSD.Text))
                    ''Debe actualizar el precio de los combos con el nuevo cambio de tasa.
                    Try
                        ' A failure here is logged and shown, and the rate save and the audit
                        ' still go ahead.
                        Ws.UpdatePreciosCombo(CDec(Txt_TasaUSD.Text))
                    Catch ex As Exception
                        ErrorLog(ex.Message)
                        MsgBox(ex.Message, MsgBoxStyle.Exclamation)
                    End Try
                End If


                If Not (CDec(Txt_TasaUSD.Text) = ConfigPOS.TasaCambio.TasaUsd) Then
                    ' Row layout: currency label, three copies of today, the new rate as typed,
                    ' the previous rate, user name, user and the current time of day; it has to
                    ' match the column order of Tables(0).
                    DatosTasaCambio.Tables(0).Rows.Add(New Object() {"DOLARES", Date.Today, Date.Today, Date.Today, _
                                                                     Txt_TasaUSD.Text, _
                                                                     ConfigPOS.TasaCambio.TasaUsd, _
                                                                     Nom_Usuario, Usuario, Date.Now.TimeOfDay})
                End If

                If Not (CDec(Txt_TasaEuro.Text) = ConfigPOS.TasaCambio.TasaEuro) Then
                    DatosTasaCambio.Tables(0).Rows.Add(New Object() {"EUROS", Date.Today, Date.Today, Date.Today, _
                                                                     Txt_TasaEuro.Text, _
                                                                     ConfigPOS.TasaCambio.TasaEuro, _
                                                                     Nom_Usuario, Usuario, Date.Now.TimeOfDay})
                End If

                If Not (CDec(Txt_TasaCOP.Text) = ConfigPOS.TasaCambio.TasaPesos) Then
                    DatosTasaCambio.Tables(0).Rows.Add(New Object() {"PESOS", Date.Today, Date.Today, Date.Today, _
                                                                     Txt_TasaCOP.Text, _
                                                                     ConfigPOS.TasaCambio.TasaPesos, _
                                                                     Nom_Usuario, Usuario, Date.Now.TimeOfDay})
                End If

                ' Runs whether or not the alternate rate is enabled, comparing the box with the
                ' stored alternate value; CDec on empty text here throws into the outer Catch
                ' after the rates were already saved.
                If Not (CDec(txt_TasaAlterna.Text) = ConfigPOS.TasaCambio.TasaUsd_Alt) Then
                    DatosTasaCambio.Tables(0).Rows.Add(New Object() {"ALTERNA", Date.Today, Date.Today, Date.Today, _
                                                                     txt_TasaAlterna.Text, _
                                                                     ConfigPOS.TasaCambio.TasaUsd_Alt, _
                                                                     Nom_Usuario, Usuario, Date.Now.TimeOfDay})
                End If

                ' The audit save, report and mail happen only when there is at least one row. A
                ' report failure is only logged and the mail result is ignored, so neither blocks
                ' the success message.
                If DatosTasaCambio.Tables(0).Rows.Count > 0 Then
                    Resultado = Ws.CreateUpdate_Auditori_TasaCambio(DatosTasaCambio)
                    Dim valor = ConsolidarReportes()
                    If (valor = "0") Then
                        EnviarCorreo()
                    Else
                        ErrorLog(valor)
                    End If
                End If

                MensajeLocal(msg_success, Globales.TipoMensaje.Exito)
                ' Reloaded only after the rows were built; reloading earlier would make every new
                ' rate equal the stored one, and no change would be recorded.
                CargarParametrizacion()
                CreateAuditoria(Usuario, Text, "Guardó/Actualizó Cambio de Tasa", Date.Now, "Agregar/Actualizar", Usuario)
                Close()
                Exit Sub
            Else
                MensajeLocal(msg_app_save_error, Globales.TipoMensaje.Advertencia)
            End If

        Catch ex As Exception
            MensajeLocal(ex.Message, Globales.TipoMensaje.Advertencia)
        End Try
    End Sub
    Private Sub Txt_TasaUSD_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_TasaUSD.KeyDown
        SoloNum(sender, e)
    End Sub
    Private Sub Txt_TasaEuro_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_TasaEuro.KeyDown
        SoloNum(sender, e)
    End Sub
    Private Sub Txt_TasaCOP_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_TasaCOP.KeyDown
        SoloNum(sender, e)
    End Sub
    ''' <summary>
    ''' One handler serves all four rate boxes.
    ''' </summary>
    Private Sub Txt_TasaUSD_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_TasaUSD.KeyPress, Txt_TasaEuro.KeyPress, Txt_TasaCOP.KeyPress, txt_TasaAlterna.KeyPress
        DecimalPointComa(sender, e)
    End Sub
    Private Sub txt_TasaAlterna_KeyDown(sender As Object, e As KeyEventArgs) Handles txt_TasaAlterna.KeyDown
        SoloNum(sender, e)
    End Sub
    ''' <summary>
    ''' Ends the banner shown by MensajeLocal once its interval has passed.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Me.Mensaje.Visible = False
        Me.Timer1.Stop()
    End Sub
    ''' <summary>
    ''' Advertencia gives a red banner for 10 seconds and Exito a green one for 5 seconds; any other
    ''' Tipo value leaves the banner as it is.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia ' Errores
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                Me.Timer1.Enabled = True
                Me.Timer1.Interval = 10000
                Me.Timer1.Start()
                Exit Sub
            Case Globales.TipoMensaje.Exito ' Mensajes
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                Me.Timer1.Enabled = True
                Me.Timer1.Interval = 5000
                Me.Timer1.Start()
                Exit Sub
        End Select
    End Sub
    ''' <summary>
    ''' Swallows any reload failure, so an error here after a successful save does not stop the
    ''' audit entry and the closing of the form.
    ''' </summary>
    Private Sub CargarParametrizacion()
        Try
            ConfigPOS.RecargarParametrizacion()
        Catch

        End Try
    End Sub
    ''' <summary>
    ''' Mails the PDF written by ConsolidarReportes to every address returned for this notification
    ''' key. Returns True on success and False on any exception, and the caller does not check it.
    ''' </summary>
    Private Function EnviarCorreo() As Boolean
        Dim datos_correo As New DataSet
        Dim ObjetoCorreo As Net.Mail.SmtpClient = Nothing
        Dim mensajecorreo As System.Net.Mail.MailMessage = Nothing
        Dim Adjunto As Net.Mail.Attachment = Nothing
        Try
            ' Day, month and year are joined without padding, so day 1 of month 12 and day 11 of
            ' month 2 both give "112" followed by the year. It must be built the same way as in
            ' ConsolidarReportes so that the attachment path names the exported file.
            Dim fechaHoy = (Today.Day & Today.Month) & Today.Year
            ObjetoCorreo = New Net.Mail.SmtpClient()
            mensajecorreo = New System.Net.Mail.MailMessage()
            Dim asunto As String = "Cambio de Tasa USD / EURO / COP "
            Dim RUTA_PDF As String = rutaArchivosPDF & "\CambiosDeTasa\" & "\Cambio de tasa " & ConfigEmpresa.Compañia & " " & fechaHoy & ".pdf"
            Adjunto = New Net.Mail.Attachment(RUTA_PDF)
            Dim Param As New DataSet
            Param = Ws.GetParametrizacionSelectAll
            ObjetoCorreo.Credentials = New System.Net.NetworkCredential(ConfigPOS.Email.EmailNotificacion, ConfigPOS.Email.PasswordEmailNotificacion)
            ' Port and host come from the first row of the "Principal" table; if that table has no
            ' rows, this throws and the method returns False.
            ObjetoCorreo.Port = Param.Tables("Principal").Rows(0).Item("Puerto")
            ObjetoCorreo.EnableSsl = True
            ObjetoCorreo.Host = Param.Tables("Principal").Rows(0).Item("SMTP")
            ObjetoCorreo.DeliveryMethod = System.Net.Mail.SmtpDeliveryMethod.Network
            ' Timeout is in milliseconds: 10,000,000 ms is about 2.8 hours, and a stalled send
            ' keeps the save handler waiting that long.
            ObjetoCorreo.Timeout = 10000000

            mensajecorreo = New System.Net.Mail.MailMessage()
            mensajecorreo.From = New System.Net.Mail.MailAddress(ConfigPOS.Email.EmailNotificacion)

            datos_correo = Ws.GetCorreoNotificacion("ModificacionsdeTasaCambio")
            For a = 0 To datos_correo.Tables(0).Rows.Count - 1
                ' Each recipient row adds one To address; with no rows, Send throws because a
                ' message needs a recipient, and False is returned.
                mensajecorreo.To.Add(datos_correo.Tables(0).Rows(a)("Email"))
            Next
            mensajecorreo.Subject = "Cambio de tasa Tienda: " & ConfigEmpresa.Compañia
            mensajecorreo.Attachments.Add(Adjunto)
            mensajecorreo.Body = asunto
            ObjetoCorreo.Send(mensajecorreo)
            mensajecorreo.To.Clear()
            mensajecorreo.CC.Clear()
        Catch
            Return False
        Finally
            ' Disposing the message and the attachment releases the handle on the PDF file.
            If mensajecorreo IsNot Nothing Then mensajecorreo.Dispose()
            If Adjunto IsNot Nothing Then Adjunto.Dispose()
            If ObjetoCorreo IsNot Nothing Then ObjetoCorreo.Dispose()
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Renders the copied table with the CambioTasa template and exports it as a PDF. Returns "0"
    ''' on success or a message starting with "Error:", which the caller logs.
    ''' </summary>
    Function ConsolidarReportes() As String
        Data_Reporte = Nothing
        Dim Mensaje As String
        ' A copy, so the report binds to a snapshot that later edits to DatosTasaCambio do not
        ' touch.
        Data_Reporte = DatosTasaCambio.Copy

        Try
            'CARGA RUTA Y nombre DEL REPORTE
            CRDocument.Load(rutaArchivos & "CambioTasa.rpt")

            ' Lower-case parameter names are blanked before the data source is bound, and the
            ' capitalised names are filled after it.
            CRDocument.SetParameterValue("compañia", "")

            CRDocument.SetParameterValue("rif", "")

            CRDocument.SetParameterValue("direccion", "")

            CRDocument.SetParameterValue("telefono", "")

            CRDocument.SetParameterValue("web", "")

            CRDocument.SetParameterValue("correo", "")

            CRDocument.SetParameterValue("usuario", "")

            CRDocument.SetDataSource(Data_Reporte)

            CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)

            CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)

            CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)

            CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)

            CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)

            CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)

            ' The report user is fixed as ADMIN rather than taken from the logged-in user.
            CRDocument.SetParameterValue("Usuario", "ADMIN")

            CRDocument.SetParameterValue("RutaLogo", rutaArchivos & ConfigPOS.LogoReportes)

            Dim fechaHoy = (Today.Day & Today.Month) & Today.Year

            ' Both branches end either with rutaArchivosPDF and its CambiosDeTasa subfolder
            ' existing or with an error return. Each creation is rechecked with Exists so the
            ' error text names the exact folder that is missing.
            If Not (System.IO.Directory.Exists(rutaArchivosPDF)) Then
                Try
                    My.Computer.FileSystem.CreateDirectory(rutaArchivosPDF)
                    If Not (System.IO.Directory.Exists(rutaArchivosPDF)) Then
                        Mensaje = $"Error: No es posible crear el directorio '{rutaArchivosPDF}'"
                        Return Mensaje
                    Else
                        If Not (Directory.Exists(rutaArchivosPDF & "\CambiosDeTasa")) Then
                            Try
                                My.Computer.FileSystem.CreateDirectory(rutaArchivosPDF & "\CambiosDeTasa")
                                If Not (System.IO.Directory.Exists(rutaArchivosPDF & "\CambiosDeTasa")) Then
                                    Mensaje = $"Error: No es posible crear el directorio '{rutaArchivosPDF & "\CambiosDeTasa"}'"
                                    Return Mensaje
                                End If
                            Catch ex As Exception
                                Mensaje = $"Error: No es posible crear el directorio '{rutaArchivosPDF & "\CambiosDeTasa"}' {vbNewLine} {ex.Message}"
                                Return Mensaje
                            End Try
                        End If
                    End If
                Catch ex As Exception
                    Mensaje = $"Error: No es posible crear el directorio '{rutaArchivosPDF}' {vbNewLine} {ex.Message}"
                    Return Mensaje
                End Try
            Else
                If Not (Directory.Exists(rutaArchivosPDF & "\CambiosDeTasa")) Then
                    Try
                        My.Computer.FileSystem.CreateDirectory(rutaArchivosPDF & "\CambiosDeTasa")
                        If Not (System.IO.Directory.Exists(rutaArchivosPDF & "\CambiosDeTasa")) Then
                            Mensaje = $"Error: No es posible crear el directorio '{rutaArchivosPDF & "\CambiosDeTasa"}'"
                            Return Mensaje
                        End If
                    Catch ex As Exception
                        Mensaje = $"Error: No es posible crear el directorio '{rutaArchivosPDF & "\CambiosDeTasa"}' {vbNewLine} {ex.Message}"
                        Return Mensaje
                    End Try
                End If
            End If

            ' Same folder and name pattern that EnviarCorreo uses for the attachment.
            rptDiskOptions.DiskFileName = rutaArchivosPDF & "\CambiosDeTasa\" & "Cambio de tasa " & ConfigEmpresa.Compañia & " " & fechaHoy & ".pdf"
            ' rptOpciones refers to the document's own ExportOptions, so the With block configures
            ' the export directly.
            rptOpciones = CRDocument.ExportOptions

            With rptOpciones
                .ExportDestinationType = ExportDestinationType.DiskFile
                .ExportFormatType = ExportFormatType.PortableDocFormat
                .DestinationOptions = rptDiskOptions
                .FormatOptions = CrFormatTypeOptions
            End With
            CRDocument.Export()

            Return "0"

        Catch ex As Exception
            Return "Error: " & ex.Message
        End Try
    End Function
    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        Close()
    End Sub
    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        ' Access to the history window is checked with the service for the current user on every
        ' click.
        If Not (Ws.HasAccess(Usuario, "BELRINIA_Historico_Tasas_de_Cambio")) Then
            MsgBox("No posee privilegios para acceder a esta ventana", MsgBoxStyle.Critical)
            Return
        End If
        ' Created is False before the first Show and after the form is closed, so a closed history
        ' window is shown again instead of being brought to the front.
        If Not Frm_ListaTasaCambio.Created Then
            Frm_ListaTasaCambio.StartPosition = FormStartPosition.CenterScreen
            Frm_ListaTasaCambio.Show()
        Else
            Frm_ListaTasaCambio.BringToFront()
        End If
    End Sub
End Class
