' Part of the back-end stand-in: reads seed.txt into the store's first tables.
'   [Table]             then a header line "Col[:Type]<TAB>..." and one tab-separated line per row;
'   [Table] vertical    then one "Col[:Type]<TAB>value" line per column of a single row.
' Types: String (default), Integer, Decimal, Boolean, Date. An empty value is DBNull, "" the empty string. Dates may be written
' relative to the day the store is made: "today", "today-3", "today 10:30".
Imports System.Globalization
Imports System.IO

Public Module Seed

    Public Function Load(path As String) As DataSet
        Dim ds As New DataSet("Store")
        Dim table As DataTable = Nothing
        Dim vertical As Boolean = False
        Dim headerDone As Boolean = False
        Dim row As DataRow = Nothing
        For Each raw In File.ReadAllLines(path)
            Dim line = raw.TrimEnd(ControlChars.Cr)
            If line.Trim() = "" OrElse line.StartsWith("#") Then Continue For
            If line.StartsWith("[") Then
                Dim close = line.IndexOf("]"c)
                table = ds.Tables.Add(line.Substring(1, close - 1))
                vertical = line.Substring(close + 1).Trim() = "vertical"
                headerDone = False
                row = Nothing
                Continue For
            End If
            Dim cells = line.Split(ControlChars.Tab)
            If vertical Then
                Dim col = AddColumn(table, cells(0))
                If row Is Nothing Then row = table.NewRow() : table.Rows.Add(row)
                row(col) = Value(If(cells.Length > 1, cells(1), ""), col.DataType)
            ElseIf Not headerDone Then
                For Each c In cells
                    AddColumn(table, c)
                Next
                headerDone = True
            Else
                Dim r = table.NewRow()
                For i As Integer = 0 To Math.Min(cells.Length, table.Columns.Count) - 1
                    r(i) = Value(cells(i), table.Columns(i).DataType)
                Next
                table.Rows.Add(r)
            End If
        Next
        ds.AcceptChanges()
        Return ds
    End Function

    Private Function AddColumn(table As DataTable, spec As String) As DataColumn
        Dim parts = spec.Split(":"c)
        Dim t As Type = GetType(String)
        If parts.Length > 1 Then
            Select Case parts(1).Trim()
                Case "Integer" : t = GetType(Integer)
                Case "Decimal" : t = GetType(Decimal)
                Case "Boolean" : t = GetType(Boolean)
                Case "Date" : t = GetType(Date)
            End Select
        End If
        Return table.Columns.Add(parts(0).Trim(), t)
    End Function

    Private Function Value(text As String, t As Type) As Object
        If text = "" Then Return DBNull.Value
        If text = """""" Then Return ""
        If t Is GetType(Date) AndAlso text.StartsWith("today") Then
            Dim m = System.Text.RegularExpressions.Regex.Match(text, "^today([+-]\d+)?(?: (\d+):(\d+))?$")
            Dim d = Date.Today
            If m.Groups(1).Success Then d = d.AddDays(CInt(m.Groups(1).Value))
            If m.Groups(2).Success Then d = d.AddHours(CInt(m.Groups(2).Value)).AddMinutes(CInt(m.Groups(3).Value))
            Return d
        End If
        Return Convert.ChangeType(text, t, CultureInfo.InvariantCulture)
    End Function

End Module
