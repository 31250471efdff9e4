' Holds the Principal form's shared state (two empty datasets and two paths under the application
' folder) along with its construction and disposal.
Imports NORVALOR_ComponentesVisuales
Imports BELRINIA.Conexion
Imports System.Data.OleDb
Imports System.Data
Imports System.Xml
Imports VB = Microsoft.VisualBasic
Imports System.Data.SqlClient
Imports System.IO.File
Imports System.Security.Cryptography
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing
Imports Newtonsoft.Json

Partial Public Class Principal
    Inherits System.Windows.Forms.Form

#Region ""

    Dim DatosaImportar As DataSet = New DataSet
    Dim SERIALS As DataSet = New DataSet
    Protected config_fileHW As String = My.Application.Info.DirectoryPath + "\HW.xml"
    ''' <summary>
    ''' The trailing backslash lets a logo file name be appended directly.
    ''' </summary>
    Dim PathLogos As String = My.Application.Info.DirectoryPath & "\Reportes\Crystal\Logos\"

#End Region

    ''' <summary>
    ''' Builds the designer controls before anything else uses them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on an explicit Dispose, and only if the designer
            ' created any.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs in Finally so the base form is still disposed if releasing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms

End Class
