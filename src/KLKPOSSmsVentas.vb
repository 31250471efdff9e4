' Sends SMS alerts for point-of-sale events and emails a support mailbox when sending fails.
' CargarNumeros picks a notification category from a case number, copies the phone numbers
' returned for it into a local table, cleans each with Str2Num and passes it to EnviarSMS. Gateway
' codes it recognises close the splash screen and hand a message to NotificacionError, which mails
' it over SMTP.
Imports System.Net
Imports System.Net.Mail
Imports System.Data.SqlClient
Imports System.Timers


Public Class KLKPOSSmsVentas
    Public t As New System.Timers.Timer
    Friend Ventas As New DataSet

    ''' <summary>
    ''' Finds the first character that is a digit or a minus sign and returns everything from there
    ''' on, so a leading symbol is dropped: "$-1,250.00" gives "-1,250.00". Setting i to the length
    ''' ends the loop after that first match. Empty input becomes "0", and input with neither a
    ''' digit nor a minus gives an empty string.
    ''' </summary>
    Friend Function RemCurSymbol(ByVal Monto As String) As String
        If Monto = "" Then
            Monto = 0
        End If
        Try
            Dim i As Byte
            Dim Nuevo As String = ""
            For i = 1 To Len(Monto)
                If IsNumeric(Mid(Monto, i, 1)) Or Mid(Monto, i, 1) = "-" Then
                    Nuevo = Nuevo & Mid(Monto, i, Len(Monto) - (i - 1))
                    i = Len(Monto)
                End If
            Next
            Return Nuevo
        Catch EX As NullReferenceException
            MsgBox(EX.Message)
            Return ""
        End Try
    End Function

    Friend Sub CargarNumeros(ByVal casosms As Decimal)

        Dim NumerosNotificacion As New DataSet
        Dim Resultado As String = ""
        Try
            Resultado = ""

            Dim NumerosCargados As New DataSet
            Try
                NumerosCargados.Tables.Clear()
            Catch ex As Exception
            End Try
            ' Local table with one string column, Num, filled from the Telefono column of the
            ' first table returned for the category.
            NumerosCargados.Tables.Add("Numeros")
            NumerosCargados.Tables(0).Columns.Add("Num", Type.GetType("System.String"))

            ' Cases 1 and 6 read the same category. A value outside 1 to 6 leaves
            ' NumerosNotificacion without tables, so Tables(0) throws and the outer Catch reports
            ' it.
            Select Case casosms
                Case 1 'Caso de ventas c/Descuento
                    NumerosNotificacion = Ws.GetNumerosNotificacionSMS("FacturacionconDescuento")
                Case 2 'Caso de cambio de precios
                    NumerosNotificacion = Ws.GetNumerosNotificacionSMS("CambiodePrecio")
                Case 3 'Caso de facturacion en negativo.
                    NumerosNotificacion = Ws.GetNumerosNotificacionSMS("FacturacionenNegativo")
                Case 4 'Caso de compras en OM
                    NumerosNotificacion = Ws.GetNumerosNotificacionSMS("PagoEnOM")
                Case 5
                    NumerosNotificacion = Ws.GetNumerosNotificacionSMS("InicioSesionGerente")
                Case 6
                    NumerosNotificacion = Ws.GetNumerosNotificacionSMS("FacturacionconDescuento")
            End Select
            For i = 0 To NumerosNotificacion.Tables(0).Rows.Count - 1
                NumerosCargados.Tables("Numeros").Rows.Add(NumerosNotificacion.Tables(0).Rows(i).Item("Telefono"))
            Next

            Dim Numero As String
            For i = 0 To NumerosCargados.Tables("Numeros").Rows.Count - 1
                ' A failure on one number is swallowed so the loop goes on with the rest.
                Try
                    If (NumerosCargados.Tables("Numeros").Rows(i).Item("Num") <> "") Then
                        ' Strips spacing and punctuation so the gateway receives digits only.
                        Numero = Str2Num(NumerosCargados.Tables("Numeros").Rows(i).Item("Num"))
                        ' Only case 5 composes and sends a message, naming the logged-in user and
                        ' today's date.
                        If casosms = 5 Then
                            Dim gerente As String = Nom_Usuario
                            Resultado = EnviarSMS(Numero, "Tienda " & ConfigEmpresa.Compañia & " informa inicio de sesión del Gerente: " & gerente & " fecha: " & DateTime.Today)
                        End If

                        ' Codes 401, 402, 403 and 501 are account-level failures: each closes the
                        ' splash screen, emails support and leaves the sub, so no later number is
                        ' tried. Any other result moves on to the next number.
                        If Resultado <> 200 Then
                            If Resultado = 401 Then
                                Try
                                    CerrarSplashRobusto()
                                Catch
                                End Try
                                NotificacionError("Información del sistema: Autenticación Inválida")
                                Exit Sub
                            ElseIf Resultado = 402 Then
                                Try
                                    CerrarSplashRobusto()
                                Catch
                                End Try
                                NotificacionError("Información del sistema: Créditos Insuficientes")
                                Exit Sub
                            ElseIf Resultado = 403 Then
                                Try
                                    CerrarSplashRobusto()
                                Catch
                                End Try
                                NotificacionError("Información del sistema: Cuenta Inactiva")
                                Exit Sub
                            ElseIf Resultado = 501 Then
                                Try
                                    CerrarSplashRobusto()
                                Catch
                                End Try
                                NotificacionError("Información del sistema: Tipo de Cuenta Inválida")
                                Exit Sub
                            End If
                        End If
                    End If
                Catch ex As Exception
                End Try
            Next
        Catch ex As Exception
            ' Failures outside the per-number loop, such as the number lookup itself, are shown to
            ' the user and mailed with the branch and company names.
            MsgBox(ex.ToString)
            NotificacionError("Error conectando a la sucursal " & ConfigPOS.Sucursal.NombreSucursal & " " & ConfigEmpresa.Compañia & " " & Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Mails Mensaje to support over SSL through the configured notification account, port and
    ''' host. The subject carries the branch and company names. A failed send is ignored, and
    ''' Finally disposes the message and client either way.
    ''' </summary>
    Public Sub NotificacionError(ByVal Mensaje As String)
        Dim Cliente As System.Net.Mail.SmtpClient = Nothing
        Dim correo As MailMessage = Nothing
        Try
            Cliente = New System.Net.Mail.SmtpClient
            Cliente.Credentials = New NetworkCredential(ConfigPOS.Email.EmailNotificacion, ConfigPOS.Email.PasswordEmailNotificacion)
            Cliente.Port = ConfigPOS.Email.Puerto
            Cliente.EnableSsl = True
            Cliente.Host = ConfigPOS.Email.SMTP
            Cliente.DeliveryMethod = SmtpDeliveryMethod.Network
            ' Timeout is in milliseconds, so this waits up to about 2.8 hours for the server.
            Cliente.Timeout = 10000000
            'OBJETO DE NUESTRO CORREO
            correo = New MailMessage
            correo.From = New MailAddress(ConfigPOS.Email.EmailNotificacion)
            correo.To.Add("soporte@soporte-pos.example")
            correo.Subject = "Notificación de error enviando SMS " & ConfigPOS.Sucursal.NombreSucursal & " cliente:" & ConfigEmpresa.Compañia
            correo.Body = Mensaje
            Cliente.Send(correo)
        Catch ex As Exception

        Finally
            If correo IsNot Nothing Then correo.Dispose()
            If Cliente IsNot Nothing Then Cliente.Dispose()
        End Try


    End Sub

    ''' <summary>
    ''' Keeps, in order, only the characters IsNumeric accepts one at a time: "+1 (555) 010-2030"
    ''' becomes "15550102030".
    ''' </summary>
    Friend Function Str2Num(ByVal Cadena As String) As String
        Try
            Dim i As Byte
            Dim Valor As String = ""
            For i = 1 To Len(Cadena)
                If IsNumeric(Mid(Cadena, i, 1)) Then
                    Valor = Valor & Mid(Cadena, i, 1)
                End If
            Next
            Return Valor
        Catch EX As NullReferenceException
            MsgBox(EX.Message, MsgBoxStyle.Critical)
            Return ""
        End Try
    End Function

    Friend WithEvents Timer2 As System.Windows.Forms.Timer
End Class
