' Drives a UHF RFID reader through the ReaderB.StaticClassReaderB calls. Each public operation
' opens a port with AbrirConexion, issues one write or inventory command, and closes the port
' again with CerrarConexion before returning. AbrirConexion folds the open result and a power
' setting into one code: 0 means ready, 1 means opened but the power call failed, and -1 means not
' opened. The hex helpers convert between text and the byte arrays that the reader calls take and
' fill. No state is kept between calls, because the handle, port and address are locals of each
' method.
Imports System.Text

Namespace UHFReader18.Reader
Public Class RFID_UHFREADER18

    ''' <summary>
    ''' Parses pairs of hex digits into bytes, padding an odd-length string with a leading 0 so the
    ''' first byte takes a single digit: "ABC" becomes "0ABC" and yields {&amp;H0A, &amp;HBC}. A
    ''' non-hex character makes Convert.ToByte throw.
    ''' </summary>
    Private Function HexStringToByteArray(ByVal hex As String) As Byte()
        Dim bytes As Byte() = Nothing
        If hex.Length Mod 2 <> 0 Then
            hex = "0" & hex
        End If
        Dim numberChars As Integer = hex.Length
        ReDim bytes(CInt((numberChars / 2)) - 1)
        Dim i As Integer = 0
        Do While (i < numberChars)
            ' i is always even, so i / 2 is exact and CInt picks the matching byte slot.
            bytes(CInt((i / 2))) = Convert.ToByte(hex.Substring(i, 2), 16)
            i = i + 2
        Loop
        Return bytes
    End Function

    ''' <summary>
    ''' Writes each byte as two uppercase hex digits, so {&amp;H0A, &amp;HFF} gives "0AFF"; the
    ''' builder is presized to twice the byte count.
    ''' </summary>
    Public Shared Function ByteArrayToHexString_OriginalStyle(data As Byte()) As String

        Dim sb = New StringBuilder(data.Length * 2)

        For Each b In data
            sb.Append(b.ToString("X2"))
        Next

        Return sb.ToString()

    End Function

    ''' <summary>
    ''' The ByRef arguments carry whatever handle, port and address the open call leaves in them on
    ''' to the later reader calls.
    ''' </summary>
    Public Function AbrirConexion(ByRef frmHandle As Integer, ByRef port As Integer, ByRef comAddr As Byte) As Integer
        Dim result As Integer
        Dim openState As Integer
        Dim nCmdCode As Integer
        openState = ReaderB.StaticClassReaderB.AutoOpenComPort(port, comAddr, 0, frmHandle)
        Dim pwrdBm As Byte = 30
        ' This call is issued even when the open failed; its code only matters once openState is
        ' 0.
        nCmdCode = ReaderB.StaticClassReaderB.SetPowerDbm(comAddr, pwrdBm, frmHandle)
        If openState <> 0 Then
            result = -1
        ElseIf openState = 0 AndAlso nCmdCode = 0 Then
            result = openState
        Else
            result = 1
        End If

        Return result
    End Function

    ''' <summary>
    ''' The handle arrives as Object, so callers box their Integer handle and copy it back
    ''' afterward.
    ''' </summary>
    Public Function CerrarConexion(ByRef frmHandle As Object) As Integer
        Return ReaderB.StaticClassReaderB.CloseSpecComPort(CInt(frmHandle))
    End Function

    ''' <summary>
    ''' Returns 0 when the write command reports 0, 1 for any other write result, and -1 when the
    ''' port could not be prepared or an exception occurs. The port is closed in Finally on every
    ''' path past the open check.
    ''' </summary>
    Public Function writeCodBarra(ByVal codBarra As String, EPCOnWrite As Byte(), PassW As String) As Integer
        Dim result As Integer
        Dim frmHandle As Integer = 0
        Dim Port As Integer = 0

        Dim Comadr As Byte = 255

        Dim openResult As Integer = AbrirConexion(frmHandle, Port, Comadr)
        If openResult <> 0 Then
            If openResult = 1 Then
                Dim objFallo As Object = frmHandle
                CerrarConexion(objFallo)
                frmHandle = CInt(objFallo)
            End If
            Return -1
        End If
        Try
            Dim random As Random = New Random()
            Dim numeros As String = ""
            ' 0 To 10 runs eleven times, appending eleven random decimal digits, which are also
            ' valid hex digits.
            For i As Integer = 0 To 10
                numeros = numeros + random.Next(0, 10).ToString()
            Next

            codBarra = codBarra & numeros
            ' Example: codBarra "ABCD" plus eleven digits is 15 characters, which is padded to 16
            ' and gives 8 bytes.
            Dim arr As Byte() = HexStringToByteArray(codBarra)
            ' The password is left-padded to eight hex digits, so "1" becomes "00000001" and
            ' parses to four bytes.
            Dim pass As String = PassW.PadLeft(8, "0"c)
            Dim passArr = HexStringToByteArray(pass)
            Dim arr1Count As Integer = arr.Length
            Dim arrtr As Integer = 0

            ' Half the byte count rounded up: 8 bytes give 4, and 9 bytes would give 5.
            Dim msgEPC As Byte = CByte(Math.Ceiling(arr1Count / 2))
            Dim state As Integer = ReaderB.StaticClassReaderB.WriteCard_G2(Comadr, EPCOnWrite, 2, 2, msgEPC, arr, passArr, 0, 0, 0, arr1Count, msgEPC, arrtr, frmHandle)

            If state = 0 Then
                result = 0
            Else
                result = 1
            End If

        Catch ex As Exception
            result = -1
        Finally
            Dim frm As Object = frmHandle
            CerrarConexion(frm)
            frmHandle = CInt(frm)
        End Try
        Return result


    End Function

    ''' <summary>
    ''' Runs up to four inventory passes. The first result other than 4 closes the port and returns
    ''' the buffer, with CardNum as the inventory call left it. If all four passes return 4, or the
    ''' open fails, CardNum is set to -1.
    ''' </summary>
    Public Function RFIDGetEPC(ByRef CardNum As Integer) As Byte()

        Dim frmHandle As Integer = 0
        Dim Port As Integer = 0
        Dim Comadr As Byte = 255
        Dim state As Integer

        state = AbrirConexion(frmHandle, Port, Comadr)

        ' This 2001-byte buffer is filled by the inventory call and returned as is on failure too.
        Dim EPC As Byte() = New Byte(2000) {}
        If state <> 0 Then
            If state = 1 Then
                Dim objFallo As Object = frmHandle
                CerrarConexion(objFallo)
                frmHandle = CInt(objFallo)
            End If
            CardNum = -1
            Return EPC
        End If

        Dim intTmp As Integer = 0
        While state = 0 And intTmp <= 3
            Dim Totallen As Integer = 0

            If ReaderB.StaticClassReaderB.Inventory_G2(Comadr, 4, 0, 2, 4, 0, EPC, Totallen, CardNum, frmHandle) <> 4 Then
                Dim objCierre As Object = frmHandle
                CerrarConexion(objCierre)
                frmHandle = CInt(objCierre)
                Return EPC
            End If
            intTmp = intTmp + 1

        End While

        Dim obj As Object = frmHandle
        CerrarConexion(obj)
        frmHandle = CInt(obj)
        CardNum = -1
        Return EPC
    End Function

    ''' <summary>
    ''' Reads one inventory and decodes the first tag's EPC as ASCII text. Returns "error" when the
    ''' port cannot be opened, no tag is reported, the length check fails or the call throws.
    ''' </summary>
    Public Function RFIDGetCodBarraPARSED() As String
        Dim frmHandle As Integer = 0
        Dim port As Integer = 0
        Dim Comadr As Byte = 255
        Dim state As Integer
        state = AbrirConexion(frmHandle, port, Comadr)
        Dim codBarra = String.Empty
        If state = 0 Then
            Try
                Dim EPC As Byte() = New Byte(2000) {}
                Dim TotalLength As Integer = 0
                Dim CardNum As Integer = 0

                state = ReaderB.StaticClassReaderB.Inventory_G2(Comadr, 4, 0, 2, 4, 0, EPC, TotalLength, CardNum, frmHandle)


                If state = 1 AndAlso CardNum > 0 Then
                    Dim hexString As String = BitConverter.ToString(EPC, 0, TotalLength).Replace("-", "")
                    ' EPC(0) holds the EPC byte count, and the hex string starts with that count's
                    ' two digits, so the EPC text starts at index 2. Example: bytes {&H03, &H41,
                    ' &H42, &H43} with TotalLength 4 give "03414243" and epcLen 6, so codBarra is
                    ' "414243", which is decoded below as "ABC".
                    Dim epcLen As Integer = EPC(0) * 2
                    If TotalLength >= 1 + EPC(0) Then
                        codBarra = hexString.Substring(2, epcLen)
                    End If
                End If
            Catch ex As Exception
                Return "error"
            Finally
                Dim obj As Object = frmHandle
                CerrarConexion(obj)
                frmHandle = CInt(obj)
            End Try
            If codBarra <> String.Empty Then
                Try

                    Return System.Text.Encoding.ASCII.GetString(HexStringToByteArray(codBarra))
                Catch ex As Exception
                    ' If decoding fails, the hex text itself is returned.
                    Return codBarra
                End Try
            Else
                Return "error"
            End If

        Else
            If state = 1 Then
                Dim objFallo As Object = frmHandle
                CerrarConexion(objFallo)
                frmHandle = CInt(objFallo)
            End If
            Return "error"
        End If
    End Function

    ''' <summary>
    ''' Returns "" when the inventory reports no tags and "error" when opening does not return 0,
    ''' closing the port in both cases.
    ''' </summary>
    Public Function RFIDGetCodBarraPARSED2() As String
        Dim frmHandle As Integer = 0
        Dim port As Integer = 0
        Dim Comadr As Byte = 255
        Dim state As Integer

        If AbrirConexion(frmHandle, port, Comadr) = 0 Then
            Dim TotalLength As Integer = 0
            Dim EPC As Byte() = New Byte(2000) {}
            Dim CardNum As Integer = 0

            state = ReaderB.StaticClassReaderB.Inventory_G2(Comadr, 4, 0, 4, 4, 0, EPC, TotalLength, CardNum, frmHandle)

            If CardNum <= 0 Then
                Dim objVacio As Object = frmHandle
                CerrarConexion(objVacio)
                frmHandle = CInt(objVacio)
                Return ""
            Else
                Dim hexString As String = BitConverter.ToString(EPC).Replace("-", "")
                Dim strTmp = ""
                ' Walks the first CardNum * 14 bytes of the buffer, two hex characters per byte,
                ' turning each byte into exactly two decimal digits.
                For i As Integer = 0 To (CardNum * 28 - 2) Step 2
                    Dim byteValue As Integer = Convert.ToInt32(hexString.Substring(i, 2), 16)
                    Dim decimalString As String = byteValue.ToString()

                    ' Agregar cero inicial si es necesario
                    If decimalString.Length = 2 Then
                        strTmp = strTmp + decimalString
                    ElseIf decimalString.Length < 2 Then
                        decimalString = "0" & decimalString
                        strTmp = strTmp + decimalString
                    ElseIf decimalString.Length > 2 Then
                        ' Bytes above 99 keep only their first two digits, so 200 gives "20",
                        ' while the branch above turns 5 into "05".
                        decimalString = decimalString.Substring(0, 2)
                        strTmp = strTmp + decimalString
                    End If
                Next
                Dim obj As Object = frmHandle
                CerrarConexion(obj)
                frmHandle = CInt(obj)
                Return strTmp
            End If
        Else
            Dim obj As Object = frmHandle
            CerrarConexion(obj)
            frmHandle = CInt(obj)
            Return "error"
        End If

    End Function

End Class
End Namespace
