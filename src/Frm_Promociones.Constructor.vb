' Partial form that creates its datasets, tables and string list as field initializers, builds its
' controls in the constructor, and on disposal releases the designer components before the base
' form.
Partial Public Class Frm_Promociones
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Public Grupo As New DataSet
    Public DatosPromocion As New DataSet
    Public DatosPromoListaPrecios As New DataSet
    Private DatosPromoLineaSegunUndPorcDesc As New DataTable
    Private DatosPromoLineaUndPrecio As New DataTable
    Private TipoPromo As New List(Of String)

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on explicit disposal, not from the finalizer.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs in Finally so the base form is disposed even if releasing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
