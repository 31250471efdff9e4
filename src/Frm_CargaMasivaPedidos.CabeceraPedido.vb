' Nests a mutable order-header record inside the form, holding withholding and credit terms, the
' order number and the list of its LineaPedido lines.
Imports System.Data.SqlClient
Imports ClosedXML.Excel
Imports CrystalDecisions.CrystalReports.Engine
Imports DevComponents.DotNetBar
Imports ExcelDataReader

Partial Public Class Frm_CargaMasivaPedidos
    Inherits System.Windows.Forms.Form

    Partial Public Class CabeceraPedido
        Public Property PorcRetencionIVA As Decimal
        Public Property CantDiasCredito As Integer
        Public Property AgenteRetencionISLR As Boolean
        Public Property AgenteRetencionMunicipal As Boolean
        Public Property NumPedido As String
        ''' <summary>
        ''' Lineas has no initializer, so it stays Nothing until a caller assigns a list to it.
        ''' </summary>
        Public Property Lineas As List(Of LineaPedido)
    End Class
End Class
