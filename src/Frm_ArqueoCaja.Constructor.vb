' Holds the state of a cash-count form: public fields that other code can set, plus private flags
' and datasets. It also builds the designer controls and disposes of them.
Imports System.Data.SqlClient
Imports DevComponents.DotNetBar
Imports NORVALOR_Backoffice.clases.modelos

Partial Public Class Frm_ArqueoCaja
    Inherits System.Windows.Forms.Form

    Public CerrarDiaAnterior As Boolean = False
    Public NroTurno As Integer = 1
    Public CodApertura As String = ""
    Public CodCaja As String = ""
    Public CodigoVendedorPOS As String = ""
    Public NombreVendedorPOS As String = ""
    Public Orden As Integer = 0

    Private NombreAutorizado As String = ""
    Private Loaded As Boolean = False

    'datasets de montos auxiliares
    Dim DataMontos As New DataSet
    Dim DataMontosArqueo As New DataSet
    Dim DatosCorrelativos As New DataSet
    Dim DataArqueo As New DataSet

    Private MontoReintegroDifNotaCredito As Decimal = 0D

    Private ListaTxt_Infomativos As List(Of String) = New List(Of String)
    Private ListaTxt_TeoricosArqueable As List(Of String) = New List(Of String)

    ''' <summary>
    ''' InitializeComponent must run in the constructor, so the designer controls exist before any
    ''' other member uses them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if disposing the components throws.
        Try
            ' The components are released only on an explicit Dispose call, not when the finalizer
            ' runs.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
