Imports BELRINIA

' The shift (X) cash count against the stand-in's seed: opening 3 (CAJA 2) sold 58.40 by pago movil on a
' 50.00 cash float.
<Collection("Globales.Ws")>
Public Class ArqueoXJobsTests
    Implements IClassFixture(Of StandInFixture)

    Public Sub New(standIn As StandInFixture)
        Globales.Ws.Url = standIn.Url
        Globales.Usuario = "1"
        Globales.ConfigPOS.CargarParametrizacion()
    End Sub

    <Fact>
    Public Sub ArqueoXMuestraLosMontosDelTurno()
        Using Arqueo As New Frm_ArqueoCaja_X
            Arqueo.CodApertura = "3"
            Arqueo.CodCaja = "02"
            Arqueo.CodigoVendedorPOS = "1"
            Arqueo.NroTurno = 1
            Arqueo.Show()
            Assert.Equal(FormatNumber(58.4D, 2), Arqueo.Controls.Find("Txt_PagoMovil", True)(0).Text)
            Assert.Equal(FormatNumber(50D, 2), Arqueo.Controls.Find("Txt_Efectivo", True)(0).Text)
        End Using
    End Sub

    ' Arquear Caja's list, as the program opens the X count (a dialog): Aceptar to the closing question after the count
    ' opens that shift's Z count (under Mono the X form used to close first, and the Z count then closed as it opened).
    <Fact>
    Public Sub SiAlCierreTrasElArqueoXAbreElCierreZ()
        Using Pendientes As New Frm_ArqueosX_Pendientes
            Pendientes.Show()
            Assert.True(CierresPendientesJobsTests.Responder(Sub() Pendientes.Btn_EjecutarCierre.PerformClick(), True))
        End Using
    End Sub

End Class
