' Part of the stand-in for the two RFID reader SDKs (GDotnet and UHFReader18's ReaderB): the tags in
' front of the reader. There is no device here; the field is a text file, one tag per line:
'   TID;EPC bank;USER bank;RESERVED bank   (hex; the EPC bank from word 0: CRC, PC, then the EPC)
' A line with a TID alone is a blank tag laid on the reader. Writes go into the banks and are saved
' back, so a later inventory reports them. The file is %BELRINIA_RFID_FIELD% when set, otherwise
' "belrinia-rfid-field.txt" under the temp folder.
Imports System
Imports System.Collections.Generic
Imports System.IO
Imports System.Linq

Friend Class RfidTag
    ' Banks by Gen2 number: 0 reserved, 1 EPC, 2 TID, 3 user; each a hex string of whole words.
    Public Banks As String() = {"", "", "", ""}

    ''' <summary>The EPC after the PC word, as long as the PC's top five bits say (in words).</summary>
    Public ReadOnly Property Epc As String
        Get
            Dim bank As String = Banks(1)
            If bank.Length < 8 Then Return ""
            Dim words As Integer = Convert.ToInt32(bank.Substring(4, 4), 16) >> 11
            Return bank.Substring(8, Math.Min(words * 4, bank.Length - 8))
        End Get
    End Property

    ''' <summary>Lays the hex data over a bank from a word on, lengthening the bank with zeros if needed.</summary>
    Public Sub Write(ByVal bank As Integer, ByVal startWord As Integer, ByVal hex As String)
        Dim actual As String = Banks(bank).PadRight(startWord * 4 + hex.Length, "0"c)
        Banks(bank) = actual.Substring(0, startWord * 4) & hex.ToUpperInvariant() & actual.Substring(startWord * 4 + hex.Length)
    End Sub
End Class

Friend Module TagField

    Private ReadOnly Property FieldFile As String
        Get
            Dim f As String = Environment.GetEnvironmentVariable("BELRINIA_RFID_FIELD")
            Return If(String.IsNullOrEmpty(f), Path.Combine(Path.GetTempPath(), "belrinia-rfid-field.txt"), f)
        End Get
    End Property

    Public Function Load() As List(Of RfidTag)
        Dim tags As New List(Of RfidTag)
        If Not File.Exists(FieldFile) Then Return tags
        For Each line In File.ReadAllLines(FieldFile)
            If line.Trim() = "" Then Continue For
            Dim parts = line.Trim().Split(";"c)
            Dim tag As New RfidTag()
            tag.Banks(2) = parts(0).ToUpperInvariant()
            If parts.Length > 1 Then tag.Banks(1) = parts(1).ToUpperInvariant()
            If parts.Length > 2 Then tag.Banks(3) = parts(2).ToUpperInvariant()
            If parts.Length > 3 Then tag.Banks(0) = parts(3).ToUpperInvariant()
            tags.Add(tag)
        Next
        Return tags
    End Function

    Public Sub Save(ByVal tags As List(Of RfidTag))
        File.WriteAllLines(FieldFile, tags.Select(Function(t) String.Join(";", t.Banks(2), t.Banks(1), t.Banks(3), t.Banks(0))).ToArray())
    End Sub

    ''' <summary>The tags whose bank holds the hex data from the given bit on (all tags for no data).</summary>
    Public Function Matching(ByVal tags As List(Of RfidTag), ByVal bank As Integer, ByVal bitStart As Integer, ByVal hex As String) As List(Of RfidTag)
        If String.IsNullOrEmpty(hex) Then Return tags
        Dim desde As Integer = bitStart \ 4
        Return tags.Where(Function(t) t.Banks(bank).Length >= desde + hex.Length AndAlso
                                      String.Equals(t.Banks(bank).Substring(desde, hex.Length), hex, StringComparison.OrdinalIgnoreCase)).ToList()
    End Function

    Public Function ToHex(ByVal bytes As Byte(), ByVal count As Integer) As String
        Return String.Concat(bytes.Take(count).Select(Function(b) b.ToString("X2")))
    End Function

End Module
