' Stands in for CrystalDecisions.Windows.Forms.CrystalReportViewer, the Crystal Reports viewer
' control. It lays out no report: it shows what the report was given, so a person can read it. At the
' top, the report's name and each parameter with its value; below, one tab per data table with the
' table in a grid (a subreport's tables too).
Imports System
Imports System.Collections.Generic
Imports System.Data
Imports System.Drawing
Imports System.Windows.Forms
Imports CrystalDecisions.CrystalReports.Engine

Namespace CrystalDecisions.Windows.Forms

    Public Class CrystalReportViewer
        Inherits UserControl

        Private ReadOnly _cabecera As New TextBox()
        Private ReadOnly _tablas As New TabControl()
        Private _reportSource As Object

        Public Sub New()
            _cabecera.Multiline = True
            _cabecera.ReadOnly = True
            _cabecera.ScrollBars = ScrollBars.Vertical
            _cabecera.Dock = DockStyle.Top
            _cabecera.Height = 160
            _cabecera.Font = New Font(FontFamily.GenericMonospace, 9.0!)
            _tablas.Dock = DockStyle.Fill
            Controls.Add(_tablas)
            Controls.Add(_cabecera)
        End Sub

        ''' <summary>The ReportDocument to show; setting it shows its content at once.</summary>
        Public Property ReportSource As Object
            Get
                Return _reportSource
            End Get
            Set(value As Object)
                _reportSource = value
                Mostrar()
            End Set
        End Property

        Public Property ActiveViewIndex As Integer
        Public Property SelectionFormula As String
        Public Property ViewTimeSelectionFormula As String
        Public Property ShowCloseButton As Boolean = True
        Public Property ShowCopyButton As Boolean = True
        Public Property ShowGroupTreeButton As Boolean = True
        Public Property ShowRefreshButton As Boolean = True

        ''' <summary>Shows the report's content again, as it is now.</summary>
        Public Overrides Sub Refresh()
            Mostrar()
            MyBase.Refresh()
        End Sub

        Private Sub Mostrar()
            _tablas.TabPages.Clear()
            Dim doc = TryCast(_reportSource, ReportDocument)
            If doc Is Nothing Then
                _cabecera.Text = ""
                Return
            End If
            Dim lineas As New List(Of String) From {"Reporte: " & doc.Name, "Parámetros:"}
            For Each p In doc.Parametros
                lineas.Add("  " & p.Key & " = " & Convert.ToString(p.Value))
            Next
            _cabecera.Lines = lineas.ToArray()
            AgregarTablas(doc, "")
            For Each s In doc.Subreports.Todos
                AgregarTablas(s, s.Name & ": ")
            Next
        End Sub

        Private Sub AgregarTablas(ByVal doc As ReportDocument, ByVal prefijo As String)
            For Each table As DataTable In doc.Tablas
                Dim page As New TabPage(prefijo & table.TableName & " (" & table.Rows.Count & ")")
                Dim grid As New DataGridView()
                grid.Dock = DockStyle.Fill
                grid.ReadOnly = True
                grid.AllowUserToAddRows = False
                grid.DataSource = table
                page.Controls.Add(grid)
                _tablas.TabPages.Add(page)
            Next
        End Sub

    End Class

End Namespace
