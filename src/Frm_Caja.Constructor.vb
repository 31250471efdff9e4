Imports DevComponents.DotNetBar2
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports DevComponents.Editors

Partial Public Class Frm_Caja
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms

    Public DatosCaja As New DataSet
    ''' <summary>
    ''' Entries are upper-cased; upper-case a printer name before looking it up here.
    ''' </summary>
    Dim ListaImpresorasNF As New List(Of String) From {UCase("PrinterX"), UCase("Ticket")}
    Dim impresoraActual As String = ""
    Dim TipoPasarelaActual As String = ""

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' In Finally so the base form still disposes if releasing components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
