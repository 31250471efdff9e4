Imports System.Reflection
Imports BELRINIA

' Topping up and debiting a wallet group through their forms, against the back-end stand-in's seed (group GW01 holds 100).
' One collection: these classes point the program's one shared proxy (Globales.Ws) at their own stand-in.
<Collection("Globales.Ws")>
Public Class GrupoWalletTests
    Implements IClassFixture(Of StandInFixture)

    ''' <summary>
    ''' Same reflection read of the shared proxy as an Object; its calls are late-bound.
    ''' </summary>
    Private Shared ReadOnly Ws As Object = GetType(Frm_RecargaGrupoWallet).Assembly.GetType("BELRINIA.Globales").GetField("Ws", BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing)

    Public Sub New(standIn As StandInFixture)
        Ws.Url = standIn.Url
    End Sub

    Private Shared Function Campo(Frm As Form, Nombre As String) As Control
        Return Frm.Controls.Find(Nombre, True)(0)
    End Function

    Private Shared Sub Pulsar(Frm As Form, Boton As String)
        DirectCast(Frm.Controls("ToolStrip1"), ToolStrip).Items(Boton).PerformClick()
    End Sub

    Private Shared Function SaldoGrupo() As Decimal
        Return Ws.GetGrupoWalletByCodigo("GW01").Tables(0).Rows(0)("Saldo")
    End Function

    <Fact>
    Public Sub RecargaDelGrupoSubeSuSaldo()
        ' The starting balance is read rather than taken as the seed's 100, so the check holds
        ' whatever earlier tests left.
        Dim Antes = SaldoGrupo()
        Using Frm As New Frm_RecargaGrupoWallet
            ' The code is typed before Show, so it is already in place when the form loads.
            Campo(Frm, "Txt_Codigo").Text = "GW01"
            Frm.Show()
            Campo(Frm, "Txt_MontoRecarga").Text = "50"
            Pulsar(Frm, "Btn_Guardar")
            Assert.Equal(Antes + 50D, SaldoGrupo())
            ' The form shows the balance with two decimals in the current culture, e.g. 150 as
            ' "150.00" under en-US.
            Assert.Equal(FormatNumber(Antes + 50D, 2), Campo(Frm, "Txt_SaldoActual").Text)
        End Using
    End Sub

    <Fact>
    Public Sub DebitoMayorAlSaldoDelGrupoSeRechaza()
        Dim Antes = SaldoGrupo()
        Using Frm As New Frm_DebitoGrupoWallet
            Campo(Frm, "Txt_Codigo").Text = "GW01"
            Frm.Show()
            ' One above the balance is the smallest whole amount that overdraws it, e.g. 151 on
            ' 150.
            Campo(Frm, "Txt_MontoDebitar").Text = CStr(Antes + 1D)
            Pulsar(Frm, "Btn_Guardar")
            Assert.Equal("El monto a debitar es mayor al saldo disponible en el grupo de wallet", DirectCast(Campo(Frm, "Mensaje"), StatusStrip).Items("Etiqueta").Text)
            ' The unchanged balance shows the debit was refused before anything was saved.
            Assert.Equal(Antes, SaldoGrupo())
        End Using
    End Sub

End Class
