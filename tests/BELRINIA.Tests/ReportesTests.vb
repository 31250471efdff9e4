Imports System.Reflection
Imports BELRINIA

' The listings show the stand-in's rows that their filters select.
' One collection: these classes point the program's one shared proxy (Globales.Ws) at their own stand-in.
<Collection("Globales.Ws")>
Public Class ReportesTests
    Implements IClassFixture(Of StandInFixture)

    Public Sub New(standIn As StandInFixture)
        ' Ws is a non-public shared field, so it is reached by reflection; GetValue returns
        ' Object, which means Url is set late-bound.
        GetType(Frm_ListaCobrosPorVentas).Assembly.GetType("BELRINIA.Globales").GetField("Ws", BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing).Url = standIn.Url
    End Sub

    ''' <summary>
    ''' The query is run as the user would run it: Btn_Aceptar is clicked inside ToolStrip1, then
    ''' the table bound to the named grid is returned. Both controls must be direct children of the
    ''' form with those names.
    ''' </summary>
    Private Shared Function Consultar(Frm As Form, Grilla As String) As DataTable
        DirectCast(Frm.Controls("ToolStrip1"), ToolStrip).Items("Btn_Aceptar").PerformClick()
        Return DirectCast(DirectCast(Frm.Controls(Grilla), DataGridView).DataSource, DataTable)
    End Function

    <Fact>
    Public Sub CobrosPorDocumentoDelRangoDeFechas()
        Using Frm As New Frm_ListaCobrosPorVentas
            Frm.Show()
            ' Only the From date is moved, to two days back. The four document numbers and the
            ' total of 478.15 are the seed's collections that this range selects.
            DirectCast(Frm.Controls("DateDesde"), DateTimePicker).Value = Date.Today.AddDays(-2)
            Dim Filas = Consultar(Frm, "Data_Auditoria")
            Assert.Equal({"00000101", "00000102", "00000103", "00000201"}, Filas.Rows.Cast(Of DataRow).Select(Function(Fila) CStr(Fila("NumDoc"))).ToArray())
            Assert.Equal(478.15D, Filas.AsEnumerable().Sum(Function(Fila) Fila.Field(Of Decimal)("Monto")))
        End Using
    End Sub

    <Fact>
    Public Sub ExistenciaDeUnArticuloEnTodasLasSucursales()
        Using Frm As New Frm_ListaExistenciaGlobal
            Frm.Show()
            ' A001's stock rows from every branch should add up to 150.
            Frm.Controls("Txt_CodArticulo").Text = "A001"
            Dim Filas = Consultar(Frm, "Data_Auditoria")
            Assert.Equal(150D, Filas.AsEnumerable().Sum(Function(Fila) Fila.Field(Of Decimal)("Existencia")))
        End Using
    End Sub

End Class
