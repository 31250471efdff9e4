' Holds the form's state fields (public ones open to outside code, private ones kept within the
' class), plus its constructor and disposal of designer components.
Imports System.Data.SqlClient
Imports NORVALOR_ComponentesVisuales
Imports DevComponents.DotNetBar
Partial Public Class Frm_ArqueoCaja_X
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms

#Region "Variables"
    Public CerrarDiaAnterior As Boolean = False

    Public NroTurno As Integer = 1
    Public CodApertura As String = ""

    Public CodCaja As String = ""

    Public CodigoVendedorPOS As String = ""
    Public NombreVendedorPOS As String = ""

    Public Orden As Integer = 0


    Dim NombreAutorizado As String = ""

    Dim Loaded As Boolean = False

    ''' <summary>
    ''' Each DataSet is created along with the form, so it starts empty rather than Nothing.
    ''' </summary>
    Dim DataMontos As New DataSet


    Dim DataMontos_x As New DataSet
    Dim DatosCorrelativos As New DataSet

    Dim DataArqueo As New DataSet


    Dim MontoReintegroDifNotaCredito As Decimal = 0

    Dim ListaTxt_Infomativos As New List(Of String)
    Dim ListaTxt_TeoricosArqueable As New List(Of String)

#End Region

    ''' <summary>
    ''' InitializeComponent must run first so the designer-built controls exist before any other
    ''' code touches them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar los recursos que se estén utilizando.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base Dispose run even if disposing the components throws.
        Try
            ' components stays Nothing when the designer added no components, hence the check.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
