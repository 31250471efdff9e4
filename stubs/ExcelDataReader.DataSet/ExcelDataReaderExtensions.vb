' Stands in for the ExcelDataReader.DataSet package (AsDataSet and its two configuration classes),
' which no registry here serves. It is a small extension over the served ExcelDataReader's
' IExcelDataReader: every sheet becomes one DataTable, with the first row as column names when the
' table configuration's UseHeaderRow is set.
Imports System
Imports System.Collections.Generic
Imports System.Data
Imports System.Runtime.CompilerServices

Namespace ExcelDataReader

    Public Class ExcelDataSetConfiguration
        ''' <summary>Called once per sheet, with the reader on that sheet; Nothing gives the defaults.</summary>
        Public Property ConfigureDataTable As Func(Of IExcelDataReader, ExcelDataTableConfiguration)
    End Class

    Public Class ExcelDataTableConfiguration
        Public Property UseHeaderRow As Boolean
    End Class

    Public Module ExcelDataReaderExtensions

        ''' <summary>Reads every sheet from the start into its own table, named after the sheet.</summary>
        <Extension()>
        Public Function AsDataSet(ByVal reader As IExcelDataReader, Optional ByVal configuration As ExcelDataSetConfiguration = Nothing) As DataSet
            Dim result As New DataSet()
            reader.Reset()
            Do
                Dim tableConfig As ExcelDataTableConfiguration = Nothing
                If configuration IsNot Nothing AndAlso configuration.ConfigureDataTable IsNot Nothing Then
                    tableConfig = configuration.ConfigureDataTable(reader)
                End If
                result.Tables.Add(LeerHoja(reader, tableConfig IsNot Nothing AndAlso tableConfig.UseHeaderRow))
            Loop While reader.NextResult()
            Return result
        End Function

        Private Function LeerHoja(ByVal reader As IExcelDataReader, ByVal useHeaderRow As Boolean) As DataTable
            Dim table As New DataTable(reader.Name)
            Dim first As Boolean = True
            While reader.Read()
                ' A row may be wider than the ones before it: the table grows to fit.
                While table.Columns.Count < reader.FieldCount
                    table.Columns.Add(NombreColumna(table, Nothing), GetType(Object))
                End While
                If first AndAlso useHeaderRow Then
                    For i As Integer = 0 To reader.FieldCount - 1
                        Dim header As Object = reader.GetValue(i)
                        table.Columns(i).ColumnName = NombreColumna(table, If(header Is Nothing, Nothing, Convert.ToString(header)), table.Columns(i))
                    Next
                Else
                    Dim values(table.Columns.Count - 1) As Object
                    For i As Integer = 0 To table.Columns.Count - 1
                        Dim value As Object = If(i < reader.FieldCount, reader.GetValue(i), Nothing)
                        values(i) = If(value Is Nothing, DBNull.Value, value)
                    Next
                    table.Rows.Add(values)
                End If
                first = False
            End While
            Return ConTiposFijos(table)
        End Function

        ''' <summary>The header text, or "Column" and the position when it is blank; repeats get a number.</summary>
        Private Function NombreColumna(ByVal table As DataTable, ByVal header As String, Optional ByVal own As DataColumn = Nothing) As String
            Dim baseName As String = If(String.IsNullOrEmpty(header), "Column" & If(own Is Nothing, table.Columns.Count, own.Ordinal), header)
            Dim name As String = baseName
            Dim n As Integer = 1
            While table.Columns.Contains(name) AndAlso Not table.Columns(name) Is own
                name = baseName & "_" & n
                n += 1
            End While
            Return name
        End Function

        ''' <summary>A column whose values all share one type takes that type; the others stay Object.</summary>
        Private Function ConTiposFijos(ByVal table As DataTable) As DataTable
            Dim types As New List(Of Type)
            For Each column As DataColumn In table.Columns
                Dim found As Type = Nothing
                For Each row As DataRow In table.Rows
                    If row(column) Is DBNull.Value Then Continue For
                    If found Is Nothing Then
                        found = row(column).GetType()
                    ElseIf found IsNot row(column).GetType() Then
                        found = GetType(Object)
                        Exit For
                    End If
                Next
                types.Add(If(found, GetType(Object)))
            Next
            If Not types.Exists(Function(t) t IsNot GetType(Object)) Then Return table
            Dim typed As DataTable = table.Clone()
            For i As Integer = 0 To types.Count - 1
                typed.Columns(i).DataType = types(i)
            Next
            For Each row As DataRow In table.Rows
                typed.ImportRow(row)
            Next
            Return typed
        End Function

    End Module

End Namespace
