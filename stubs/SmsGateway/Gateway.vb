' Stands in for InterconectadosLib.Gateway, the client of an outside SMS gateway. There is no gateway
' here: each message given to it is recorded as one line (time, user, phone, text) in "sms.txt" in
' the spool folder (%BELRINIA_SPOOL%, otherwise "belrinia-spool" under the temp folder).
Imports System
Imports System.IO
Imports System.Text

Namespace InterconectadosLib

    Public Class Gateway
        Private ReadOnly _usuario As String
        Private ReadOnly _clave As String
        Private ReadOnly _timeout As Integer
        Private _enviados As Integer

        Public Sub New(ByVal usuario As String, ByVal clave As String, ByVal timeout As Integer)
            _usuario = usuario
            _clave = clave
            _timeout = timeout
        End Sub

        ''' <summary>Records the message. res gets the gateway's answer.</summary>
        Public Function SendMessage(ByVal cel As String, ByVal texto As String, ByRef res As String) As Boolean
            Dim folder As String = Environment.GetEnvironmentVariable("BELRINIA_SPOOL")
            If String.IsNullOrEmpty(folder) Then folder = Path.Combine(Path.GetTempPath(), "belrinia-spool")
            Directory.CreateDirectory(folder)
            File.AppendAllText(Path.Combine(folder, "sms.txt"),
                               String.Format("{0:yyyy-MM-dd HH:mm:ss}" & vbTab & "{1}" & vbTab & "{2}" & vbTab & "{3}" & Environment.NewLine, DateTime.Now, _usuario, cel, texto),
                               New UTF8Encoding(False))
            _enviados += 1
            res = "Mensaje registrado"
            Return True
        End Function

        ''' <summary>There is no balance here: the answer is how many messages this client has recorded.</summary>
        Public ReadOnly Property GetCredits As String
            Get
                Return _enviados.ToString()
            End Get
        End Property

        ''' <summary>True when the client was given a user and a password.</summary>
        Public ReadOnly Property GetStatus As Boolean
            Get
                Return Not String.IsNullOrEmpty(_usuario) AndAlso Not String.IsNullOrEmpty(_clave)
            End Get
        End Property
    End Class

End Namespace
