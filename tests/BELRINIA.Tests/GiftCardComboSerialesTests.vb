Imports System.Reflection
Imports BELRINIA

' The forms that Frm_Busqueda calls back (gift card master, combo stock, serial audit), against the back-end
' stand-in's seed (combo C002 at 0; article A005's serial SN0001 in an entry and an invoice).
' One collection: these classes point the program's one shared proxy (Globales.Ws) at their own stand-in.
<Collection("Globales.Ws")>
Public Class GiftCardComboSerialesTests
    Implements IClassFixture(Of StandInFixture)

    ''' <summary>
    ''' Reads the static non-public field Ws of Globales once by reflection; since it is typed
    ''' Object, every later call on it (Url, GetGitfCardSelect) is late-bound, which Option Strict
    ''' Off allows.
    ''' </summary>
    Private Shared ReadOnly Ws As Object = GetType(Frm_GiftCard).Assembly.GetType("BELRINIA.Globales").GetField("Ws", BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing)

    Public Sub New(standIn As StandInFixture)
        Ws.Url = standIn.Url
    End Sub

    ''' <summary>
    ''' The True argument searches nested containers too; (0) takes the first match and throws when
    ''' no control has that name.
    ''' </summary>
    Private Shared Function Campo(Frm As Form, Nombre As String) As Control
        Return Frm.Controls.Find(Nombre, True)(0)
    End Function

    ''' <summary>
    ''' Toolbar buttons are items of the form's ToolStrip1, looked up by name and clicked as the
    ''' user would.
    ''' </summary>
    Private Shared Sub Pulsar(Frm As Form, Boton As String)
        DirectCast(Frm.Controls("ToolStrip1"), ToolStrip).Items(Boton).PerformClick()
    End Sub

    <Fact>
    Public Sub GiftCardNuevaSeGuardaConTodoSuSaldoDisponible()
        Using Frm As New Frm_GiftCard
            Frm.Show()
            Campo(Frm, "Txt_CodTarjeta").Text = "GC0000000099"
            Campo(Frm, "Txt_Descripcion").Text = "GIFTCARD DE PRUEBA"
            Campo(Frm, "Txt_Saldo").Text = "75"
            Pulsar(Frm, "Btn_Guardar")

            Dim Tarjeta As DataRow = Ws.GetGitfCardSelect("GC0000000099").Tables(0).Rows(0)
            Assert.Equal(75D, Tarjeta("SaldoActual"))
            Assert.False(Tarjeta("Asignada"))

            ' Reloading the saved card fills the description again and disables the code box, as
            ' for an existing card.
            Frm.BuscarGiftCard("GC0000000099")
            Assert.Equal("GIFTCARD DE PRUEBA", Campo(Frm, "Txt_Descripcion").Text)
            Assert.False(Campo(Frm, "Txt_CodTarjeta").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub LaExistenciaGuardadaDelComboApareceEnLaLista()
        Using Frm As New Frm_ExistenciaCombo
            Frm.Show()
            ' BuscarCombo is private, so it is invoked by reflection with the combo's code.
            GetType(Frm_ExistenciaCombo).GetMethod("BuscarCombo", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Frm, {"C002"})
            Campo(Frm, "Txt_Cantidad").Text = "12"
            Pulsar(Frm, "Btn_Guardar")

            Dim Lista = DirectCast(DirectCast(Frm.Controls("Grd_Combos"), DataGridView).DataSource, DataTable)
            ' The seed holds C002 at 0, so 12 in the grid's table shows the saved stock was listed
            ' again.
            Assert.Equal(12D, Lista.Select("CodCombo = 'C002'")(0)("Existencia"))
        End Using
    End Sub

    <Fact>
    Public Sub AuditoriaDeUnSerialEnElRango()
        Using Frm As New Frm_ListadoAuditoriaDeSeriales
            Frm.Show()
            Frm.Controls("Txt_CodArticulo").Text = "A005"
            Frm.Controls("Txt_Serial").Text = "SN0001"
            ' Starting 30 days back keeps the seed's entry and invoice for SN0001 inside the
            ' range.
            DirectCast(Frm.Controls("DateDesde"), DateTimePicker).Value = Date.Today.AddDays(-30)
            Pulsar(Frm, "Btn_Aceptar")
            Dim Filas = DirectCast(DirectCast(Frm.Controls("Grd_Seriales"), DataGridView).DataSource, DataTable)
            ' The document numbers are sorted before comparing, so the grid's row order does not
            ' matter.
            Assert.Equal({"E0001", "F00000090"}, Filas.Rows.Cast(Of DataRow).Select(Function(Fila) CStr(Fila("NumDoc"))).OrderBy(Function(n) n).ToArray())
        End Using
    End Sub

End Class
