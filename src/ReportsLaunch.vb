' A maximized form whose only control is a Crystal Reports viewer docked to fill it. It also holds
' a report document, export option objects and public fields with defaults, which callers can set
' before the form is shown.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ReportsLaunch
    Inherits System.Windows.Forms.Form

    Dim CRDocument As New ReportDocument
    Friend rptOpciones As ExportOptions
    Friend rptDiskOptions As New DiskFileDestinationOptions
    Friend CrFormatTypeOptions As New PdfRtfWordFormatOptions
    Public Articulo As String
    Public MonedaReporte As String = "USD"
    Public BarCode As String = ""
    Public Cantidad As String = ""
    Public Codigo As String = ""
    Public Descripcion As String = ""
    Public Imprime As String = ""
    Public Copias As Integer = 0
    ''' <summary>
    ''' Field initializers run when the form is constructed, so this holds the date of construction
    ''' rather than the date the form is shown.
    ''' </summary>
    Public Fecha As Date = Date.Today
    Public PrecioUSD As Decimal = 0
    Public ReporteEtiqueta As String
    Dim rutaArchivos As String

    Public Sub New()
        ' The trailing backslash lets a file name be appended directly, so an application folder
        ' of C:\App yields C:\App\Reportes\crystal\.
        rutaArchivos = My.Application.Info.DirectoryPath & "\Reportes\crystal\"
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base dispose run even if disposing the components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReportsLaunch))
        Me.CRTar = New CrystalDecisions.Windows.Forms.CrystalReportViewer()
        Me.SuspendLayout()
        '
        'CRTar
        '
        Me.CRTar.ActiveViewIndex = -1
        Me.CRTar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CRTar.Cursor = System.Windows.Forms.Cursors.Default
        Me.CRTar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CRTar.Location = New System.Drawing.Point(0, 0)
        Me.CRTar.Name = "CRTar"
        Me.CRTar.SelectionFormula = ""
        Me.CRTar.ShowCloseButton = False
        Me.CRTar.ShowCopyButton = False
        Me.CRTar.ShowGroupTreeButton = False
        Me.CRTar.ShowRefreshButton = False
        Me.CRTar.Size = New System.Drawing.Size(676, 461)
        Me.CRTar.TabIndex = 0
        Me.CRTar.ViewTimeSelectionFormula = ""
        '
        'ReportsLaunch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(676, 461)
        Me.Controls.Add(Me.CRTar)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "ReportsLaunch"
        Me.Text = "Reporte"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)

    End Sub
    ''' <summary>
    ''' The viewer's close, copy, group tree and refresh buttons are hidden in InitializeComponent.
    ''' </summary>
    Friend WithEvents CRTar As CrystalDecisions.Windows.Forms.CrystalReportViewer

End Class
