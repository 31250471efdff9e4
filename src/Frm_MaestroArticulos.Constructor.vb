Partial Public Class Frm_MaestroArticulos
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms

    Private Loaded As Boolean = False
    Public DatosArticulo As New DataSet
    Public ds_Barras As New DataSet
    Private ds_Impuesto As New DataSet
    Private GrpUndMedActual As String = ""
    Private SubGrpArtActual As String = ""
    Private GrpArtActual As String = ""
    ''' <summary>
    ''' Shared, so one value is seen by every open instance of this form, unlike the per-form fields
    ''' above.
    ''' </summary>
    Public Shared GrpUMActual As String = ""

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
            ' Placed in Finally so the base form is still disposed even if disposing the
            ' components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
