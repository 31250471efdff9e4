' Stands in for CrystalDecisions.CrystalReports.Engine.ReportDocument, the Crystal Reports runtime's
' report. It is a plain stand-in, not a report renderer: the .rpt templates are not here, so Load only
' records the report's name, and the document keeps what the program gives it (its parameters and
' data tables). ToText writes that content as plain text; Export writes it to the export file and
' PrintToPrinter hands it to the printer stand-in (RawPrinterHelper). Neither lays out a real report.
Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.IO
Imports System.Text
Imports CrystalDecisions.Shared

Namespace CrystalDecisions.CrystalReports.Engine

    Public Class ReportDocument
        Inherits Component

        Private ReadOnly _parametros As New List(Of KeyValuePair(Of String, Object))
        Private ReadOnly _tablas As New List(Of DataTable)
        Private ReadOnly _subreports As New Subreports()
        Private ReadOnly _exportOptions As New ExportOptions()
        Private ReadOnly _printOptions As New PrintOptions()

        ''' <summary>The template's name, without folder or extension.</summary>
        Friend Property Name As String = ""

        ''' <summary>Records which template the report is; the file itself is not read.</summary>
        Public Sub Load(ByVal filename As String)
            Dim nombre As String = filename.Substring(filename.LastIndexOfAny({"\"c, "/"c}) + 1)
            If nombre.EndsWith(".rpt", StringComparison.OrdinalIgnoreCase) Then nombre = nombre.Substring(0, nombre.Length - 4)
            Name = nombre
            _parametros.Clear()
            _tablas.Clear()
        End Sub

        ''' <summary>True from Load until Close.</summary>
        Public ReadOnly Property IsLoaded As Boolean
            Get
                Return Name <> ""
            End Get
        End Property

        ''' <summary>Lets go of the template and of what the program gave it.</summary>
        Public Sub Close()
            Name = ""
            _parametros.Clear()
            _tablas.Clear()
        End Sub

        Public Sub SetDataSource(ByVal dataSet As DataSet)
            _tablas.Clear()
            For Each table As DataTable In dataSet.Tables
                _tablas.Add(table)
            Next
        End Sub

        Public Sub SetDataSource(ByVal dataTable As DataTable)
            _tablas.Clear()
            _tablas.Add(dataTable)
        End Sub

        ''' <summary>A parameter set again keeps its place and takes the new value.</summary>
        Public Sub SetParameterValue(ByVal name As String, ByVal val As Object)
            Dim i As Integer = _parametros.FindIndex(Function(p) p.Key = name)
            If i >= 0 Then
                _parametros(i) = New KeyValuePair(Of String, Object)(name, val)
            Else
                _parametros.Add(New KeyValuePair(Of String, Object)(name, val))
            End If
        End Sub

        Public ReadOnly Property Subreports As Subreports
            Get
                Return _subreports
            End Get
        End Property

        Public ReadOnly Property ExportOptions As ExportOptions
            Get
                Return _exportOptions
            End Get
        End Property

        Public ReadOnly Property PrintOptions As PrintOptions
            Get
                Return _printOptions
            End Get
        End Property

        ''' <summary>Writes the report's content to the DiskFileName of the export options.</summary>
        Public Sub Export()
            Dim destino = TryCast(_exportOptions.DestinationOptions, DiskFileDestinationOptions)
            If _exportOptions.ExportDestinationType <> ExportDestinationType.DiskFile OrElse destino Is Nothing OrElse String.IsNullOrEmpty(destino.DiskFileName) Then
                Throw New InvalidOperationException("Export needs a disk file destination with a file name.")
            End If
            File.WriteAllText(destino.DiskFileName, ToText(), New UTF8Encoding(False))
        End Sub

        ''' <summary>Sends the report's content to the printer named in PrintOptions, once per copy.</summary>
        Public Sub PrintToPrinter(ByVal nCopies As Integer, ByVal collated As Boolean, ByVal startPageN As Integer, ByVal endPageN As Integer)
            For i As Integer = 1 To Math.Max(nCopies, 1)
                If Not RawPrinterHelper.SendStringToPrinter(_printOptions.PrinterName, ToText()) Then
                    Throw New IOException("The report could not be sent to the printer " & _printOptions.PrinterName & ".")
                End If
            Next
        End Sub

        ''' <summary>Nothing is cached from a template here, so there is nothing to read again.</summary>
        Public Sub Refresh()
        End Sub

        Friend ReadOnly Property Parametros As List(Of KeyValuePair(Of String, Object))
            Get
                Return _parametros
            End Get
        End Property

        Friend ReadOnly Property Tablas As List(Of DataTable)
            Get
                Return _tablas
            End Get
        End Property

        ''' <summary>The report name, each parameter and its value, then each table with its rows.</summary>
        Friend Function ToText() As String
            Dim sb As New StringBuilder()
            sb.AppendLine("Reporte: " & Name)
            sb.AppendLine()
            sb.AppendLine("Parámetros:")
            For Each p In _parametros
                sb.AppendLine("  " & p.Key & " = " & Convert.ToString(p.Value))
            Next
            AgregarTablas(sb, _tablas, "")
            For Each s In _subreports.Todos
                AgregarTablas(sb, s.Tablas, s.Name & ": ")
            Next
            Return sb.ToString()
        End Function

        Private Shared Sub AgregarTablas(ByVal sb As StringBuilder, ByVal tablas As List(Of DataTable), ByVal prefijo As String)
            For Each table In tablas
                sb.AppendLine()
                sb.AppendLine("Tabla " & prefijo & table.TableName & " (" & table.Rows.Count & " filas):")
                Dim columnas As New List(Of String)
                For Each c As DataColumn In table.Columns
                    columnas.Add(c.ColumnName)
                Next
                sb.AppendLine(String.Join(vbTab, columnas))
                For Each row As DataRow In table.Rows
                    Dim valores As New List(Of String)
                    For Each v In row.ItemArray
                        valores.Add(Convert.ToString(v))
                    Next
                    sb.AppendLine(String.Join(vbTab, valores))
                Next
            Next
        End Sub

    End Class

    ''' <summary>A report's subreports by name; a name asked for the first time gives a new, empty one.</summary>
    Public Class Subreports
        Private ReadOnly _porNombre As New Dictionary(Of String, ReportDocument)(StringComparer.OrdinalIgnoreCase)

        Default Public ReadOnly Property Item(ByVal subreportName As String) As ReportDocument
            Get
                If Not _porNombre.ContainsKey(subreportName) Then
                    _porNombre(subreportName) = New ReportDocument() With {.Name = subreportName}
                End If
                Return _porNombre(subreportName)
            End Get
        End Property

        Friend ReadOnly Property Todos As IEnumerable(Of ReportDocument)
            Get
                Return _porNombre.Values
            End Get
        End Property
    End Class

    Public Class PrintOptions
        Public Property PrinterName As String = ""
    End Class

End Namespace
