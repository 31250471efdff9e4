' Stands in for UHFReader18's ReaderB.StaticClassReaderB, the reader SDK used by RFID_UHFREADER18.
' Readers are devices, so this is a plain stand-in reader: no COM port is touched. Opening always
' succeeds (port 1, handle 1) and each command is answered with success (0) while it is open. A write
' goes into the bank of the tags of the field (TagField) whose EPC starts with the EPC given, and an
' inventory reports every tag as its EPC length in bytes followed by the EPC.
Imports System
Imports System.Linq

Namespace ReaderB

    Public Class StaticClassReaderB
        Private Shared _handle As Integer

        Public Shared Function AutoOpenComPort(ByRef port As Integer, ByRef comAdr As Byte, ByVal baud As Byte, ByRef frmPortIndex As Integer) As Integer
            port = 1
            _handle = 1
            frmPortIndex = _handle
            Return 0
        End Function

        Public Shared Function CloseSpecComPort(ByVal port As Integer) As Integer
            If port <> _handle OrElse _handle = 0 Then Return &H30
            _handle = 0
            Return 0
        End Function

        Public Shared Function SetPowerDbm(ByRef comAdr As Byte, ByVal powerDbm As Byte, ByVal frmPortIndex As Integer) As Integer
            Return If(Abierto(frmPortIndex), 0, &H30)
        End Function

        ''' <summary>Returns 1 (inventory done) with every tag of the field; &amp;H30 when the port is not open.</summary>
        Public Shared Function Inventory_G2(ByRef comAdr As Byte, ByVal qValue As Byte, ByVal session As Byte, ByVal adrTID As Byte, ByVal lenTID As Byte, ByVal tidFlag As Byte,
                                            ByVal epcLenAndEpc As Byte(), ByRef totalLen As Integer, ByRef cardNum As Integer, ByVal frmPortIndex As Integer) As Integer
            If Not Abierto(frmPortIndex) Then Return &H30
            totalLen = 0
            cardNum = 0
            For Each t In TagField.Load()
                Dim epc As Byte() = GDotnet.Reader.Api.Utils.Util.ConvertHexStringToByteArray(t.Epc)
                If totalLen + 1 + epc.Length > epcLenAndEpc.Length Then Exit For
                epcLenAndEpc(totalLen) = CByte(epc.Length)
                Array.Copy(epc, 0, epcLenAndEpc, totalLen + 1, epc.Length)
                totalLen += 1 + epc.Length
                cardNum += 1
            Next
            Return 1
        End Function

        ''' <summary>Writes writeDataLen words into bank mem from wordPtr on, on the tags whose EPC starts with the first epcLength bytes of epc.</summary>
        Public Shared Function WriteCard_G2(ByRef comAdr As Byte, ByVal epc As Byte(), ByVal mem As Byte, ByVal wordPtr As Byte, ByVal writeDataLen As Byte, ByVal writeData As Byte(),
                                            ByVal password As Byte(), ByVal maskAdr As Byte, ByVal maskLen As Byte, ByVal maskFlag As Byte, ByVal writtenDataNum As Integer,
                                            ByVal epcLength As Byte, ByRef errorCode As Integer, ByVal frmPortIndex As Integer) As Integer
            If Not Abierto(frmPortIndex) Then Return &H30
            Dim tags = TagField.Load()
            Dim prefijo As String = TagField.ToHex(epc, epcLength)
            Dim elegidos = tags.Where(Function(t) t.Epc.StartsWith(prefijo, StringComparison.OrdinalIgnoreCase)).ToList()
            If elegidos.Count = 0 Then
                errorCode = &HB
                Return &HFC
            End If
            Dim datos As String = TagField.ToHex(writeData, Math.Min(writeData.Length, writeDataLen * 2))
            For Each t In elegidos
                t.Write(mem, wordPtr, datos)
            Next
            TagField.Save(tags)
            errorCode = 0
            Return 0
        End Function

        Private Shared Function Abierto(ByVal frmPortIndex As Integer) As Boolean
            Return _handle <> 0 AndAlso frmPortIndex = _handle
        End Function
    End Class

End Namespace
