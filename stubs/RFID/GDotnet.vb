' Stands in for the GDotnet RFID reader SDK (GClient and the Gx protocol messages) used by
' RFID_GReader. Readers are devices, so this is a plain stand-in reader: no port or device is touched.
' Opening always succeeds; each message is answered with RtCode 0 once the client is open. Writes go
' into the tags of the field (TagField), an inventory reports every tag of the field through
' OnEncapedTagEpcLog, and a write or lock whose filter matches no tag answers RtCode 1.
Imports System
Imports System.Collections.Generic

Namespace GDotnet.Reader.Api.DAL

    Public Delegate Sub delegateEncapedTagEpcLog(ByVal msg As EncapedLogBaseEpcInfo)
    Public Delegate Sub delegateEncapedTagEpcOver(ByVal msg As EncapedLogBaseEpcOver)

    Public Class EncapedLogBaseEpcInfo
        Public Property logBaseEpcInfo As Protocol.Gx.LogBaseEpcInfo
    End Class

    Public Class EncapedLogBaseEpcOver
    End Class

    Public Class GClient
        Private _abierto As Boolean
        Private _inventariando As Boolean

        Public Property OnEncapedTagEpcLog As delegateEncapedTagEpcLog
        Public Property OnEncapedTagEpcOver As delegateEncapedTagEpcOver

        ''' <summary>
        ''' Every open call here ignores the reader name, timeout and USB handle and succeeds with
        ''' status OK for any arguments, whereas the SDK's open calls connect to the reader named by
        ''' their arguments and can fail.
        ''' </summary>
        Public Function OpenSerial(ByVal readerName As String, ByVal timeout As Integer, ByRef status As Protocol.Gx.eConnectionAttemptEventStatusType) As Boolean
            Return Abrir(status)
        End Function

        Public Function OpenSerial485(ByVal readerName As String, ByVal timeout As Integer, ByRef status As Protocol.Gx.eConnectionAttemptEventStatusType) As Boolean
            Return Abrir(status)
        End Function

        Public Function OpenTcp(ByVal readerName As String, ByVal timeout As Integer, ByRef status As Protocol.Gx.eConnectionAttemptEventStatusType) As Boolean
            Return Abrir(status)
        End Function

        Public Function OpenUsbHid(ByVal readerName As String, ByVal handle As IntPtr, ByVal timeout As Integer, ByRef status As Protocol.Gx.eConnectionAttemptEventStatusType) As Boolean
            Return Abrir(status)
        End Function

        Private Function Abrir(ByRef status As Protocol.Gx.eConnectionAttemptEventStatusType) As Boolean
            _abierto = True
            status = Protocol.Gx.eConnectionAttemptEventStatusType.OK
            Return True
        End Function

        Public Sub Close()
            _abierto = False
            _inventariando = False
        End Sub

        ''' <summary>Carries out the message against the field and sets its RtCode and RtMsg.</summary>
        Public Sub SendSynMsg(ByVal msg As Protocol.Gx.MsgBase)
            If Not _abierto Then
                msg.Responder(1, "Reader not connected")
                Return
            End If
            Select Case True
                Case TypeOf msg Is Protocol.Gx.MsgBaseInventoryEpc
                    Inventariar(DirectCast(msg, Protocol.Gx.MsgBaseInventoryEpc))
                Case TypeOf msg Is Protocol.Gx.MsgBaseStop
                    msg.Responder(0, "Success")
                    If _inventariando Then
                        _inventariando = False
                        If OnEncapedTagEpcOver IsNot Nothing Then OnEncapedTagEpcOver.Invoke(New EncapedLogBaseEpcOver())
                    End If
                Case TypeOf msg Is Protocol.Gx.MsgBaseWriteEpc
                    Dim w = DirectCast(msg, Protocol.Gx.MsgBaseWriteEpc)
                    Dim tags = TagField.Load()
                    Dim elegidos = Filtrar(tags, w.Filter)
                    For Each t In elegidos
                        t.Write(w.Area, w.Start, w.HexWriteData)
                    Next
                    If elegidos.Count > 0 Then TagField.Save(tags)
                    msg.Responder(If(elegidos.Count > 0, 0, 1), If(elegidos.Count > 0, "Success", "No tag matches the filter"))
                Case TypeOf msg Is Protocol.Gx.MsgBaseLockEpc
                    Dim l = DirectCast(msg, Protocol.Gx.MsgBaseLockEpc)
                    Dim encontrados = Filtrar(TagField.Load(), l.Filter).Count
                    msg.Responder(If(encontrados > 0, 0, 1), If(encontrados > 0, "Success", "No tag matches the filter"))
                Case Else
                    msg.Responder(0, "Success")
            End Select
        End Sub

        Private Shared Function Filtrar(ByVal tags As List(Of RfidTag), ByVal filter As Protocol.Gx.ParamEpcFilter) As List(Of RfidTag)
            If filter Is Nothing Then Return tags
            Return TagField.Matching(tags, filter.Area, filter.BitStart, filter.HexData)
        End Function

        ''' <summary>Reports every tag of the field, with its TID when the message asks for it.</summary>
        Private Sub Inventariar(ByVal msg As Protocol.Gx.MsgBaseInventoryEpc)
            _inventariando = True
            msg.Responder(0, "Success")
            ' All tag reports are raised synchronously on the calling thread, before SendSynMsg
            ' returns, whereas with the SDK they arrive through OnEncapedTagEpcLog as the reader
            ' reads tags, after the inventory message has been answered.
            For Each t In TagField.Load()
                Dim info As New Protocol.Gx.LogBaseEpcInfo()
                info.Epc = t.Epc
                If msg.ReadTid IsNot Nothing Then info.Tid = t.Banks(2).Substring(0, Math.Min(msg.ReadTid.Len * 4, t.Banks(2).Length))
                info.Result = 0
                If OnEncapedTagEpcLog IsNot Nothing Then OnEncapedTagEpcLog.Invoke(New EncapedLogBaseEpcInfo() With {.logBaseEpcInfo = info})
            Next
        End Sub
    End Class

End Namespace

Namespace GDotnet.Reader.Api.Protocol.Gx

    Public Enum eConnectionAttemptEventStatusType
        OK = 0
    End Enum

    Public Class LogBaseEpcInfo
        Public Property Epc As String
        Public Property Tid As String
        Public Property Userdata As String
        Public Property Reserved As String
        Public Property EpcBlock As String
        Public Property Result As Integer
    End Class

    ''' <summary>What every message carries back: the reader's return code and text.</summary>
    Public MustInherit Class MsgBase
        Public Property RtCode As Byte
        Public Property RtMsg As String

        Friend Sub Responder(ByVal code As Byte, ByVal text As String)
            RtCode = code
            RtMsg = text
        End Sub
    End Class

    Public Class MsgBaseStop
        Inherits MsgBase
    End Class

    Public Class ParamEpcReadTid
        Public Property Mode As Byte
        Public Property Len As Byte
    End Class

    Public Class ParamEpcFilter
        Public Property Area As Byte
        Public Property BitStart As Integer
        Public Property HexData As String
        Public Property BData As Byte()
        Public Property BitLength As Byte
    End Class

    Public Class MsgBaseInventoryEpc
        Inherits MsgBase
        Public Property AntennaEnable As UInteger
        Public Property InventoryMode As Byte
        Public Property ReadTid As ParamEpcReadTid
    End Class

    Public Class MsgBaseWriteEpc
        Inherits MsgBase
        Public Property AntennaEnable As UInteger
        Public Property Area As Byte
        Public Property Start As UShort
        Public Property HexWriteData As String
        Public Property BwriteData As Byte()
        Public Property Filter As ParamEpcFilter
        Public Property HexPassword As String
    End Class

    Public Class MsgBaseLockEpc
        Inherits MsgBase
        Public Property AntennaEnable As UInteger
        Public Property Area As Byte
        Public Property Mode As Byte
        Public Property Filter As ParamEpcFilter
        Public Property HexPassword As String
    End Class

    Public Class MsgAppSetBeepOnOff
        Inherits MsgBase
        Public Property OnOff As Byte
    End Class

    Public Class MsgAppSetBeep
        Inherits MsgBase
        Public Property BeepType As Byte
    End Class

End Namespace

Namespace GDotnet.Reader.Api.Utils

    Public Class Util
        ''' <summary>Two hex digits a byte; an odd-length string gets a leading "0".</summary>
        Public Shared Function ConvertHexStringToByteArray(ByVal hex As String) As Byte()
            If hex.Length Mod 2 <> 0 Then hex = "0" & hex
            Dim bytes(hex.Length \ 2 - 1) As Byte
            For i As Integer = 0 To bytes.Length - 1
                bytes(i) = Convert.ToByte(hex.Substring(i * 2, 2), 16)
            Next
            Return bytes
        End Function
    End Class

End Namespace
