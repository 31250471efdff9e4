' Wraps one SMS gateway, built once from the configured SMS credentials and shared by every call
' in the module.
Imports System.Data.SqlClient
Imports System.Net.Sockets
Imports InterconectadosLib

Module Mensajes

    Dim miGateway As New Gateway(ConfigPOS.SMS.UsuarioSMS, ConfigPOS.SMS.PasswordSMS, 60)

    ''' <summary>
    ''' Removes "-", "#" and "&amp;" and trims the text before sending. Returns "200" on success,
    ''' otherwise the gateway's reply or the exception text.
    ''' </summary>
    Friend Function EnviarSMS(ByVal Cel As String, ByVal TxT As String) As String
        Dim Res As String = ""
        Try
            TxT = Replace(TxT, "-", "")
            TxT = Replace(TxT, "#", "")
            TxT = Replace(TxT, "&", "")

            If miGateway.SendMessage(Cel, Trim(TxT), Res) Then
                Return 200
            End If
            Return Res.ToString
        Catch ex As Exception
            Return ex.ToString
        End Try
    End Function

    Friend Function ConsultarCreditosSMS() As String
        Dim Creditos As String = miGateway.GetCredits
        Return ""
    End Function

    Friend Function ConsultarEstatusSMS() As String
        Dim Estatus As Boolean = CStr(miGateway.GetStatus)
        Return ""
    End Function

End Module
