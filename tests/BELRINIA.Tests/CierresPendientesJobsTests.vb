Imports BELRINIA

' Cerrar Caja's list (Frm_CierresPendientes) against the stand-in's seed: CAJA 2's opening 3, X-counted through its
' form (the closing question answered No), is offered for its Z close, and leaves the list once Z-closed.
<Collection("Globales.Ws")>
Public Class CierresPendientesJobsTests
    Implements IClassFixture(Of StandInFixture)

    Public Sub New(standIn As StandInFixture)
        Globales.Ws.Url = standIn.Url
        Globales.Usuario = "1"
        Globales.ConfigPOS.CargarParametrizacion()
    End Sub

    ' Runs accion answering each message dialog with Aceptar, but the closing question with Cancelar unless cerrar;
    ' counts an X form opened as a dialog, closes the reports and a Z count opened as a dialog, and returns whether one was.
    Friend Shared Function Responder(accion As Action, Optional cerrar As Boolean = False) As Boolean
        Dim ZMostrado = False
        Dim Reloj As New Timer With {.Interval = 50}
        AddHandler Reloj.Tick,
            Sub()
                Dim Z = Application.OpenForms.OfType(Of Frm_ArqueoCaja)().FirstOrDefault(Function(x) x.Visible AndAlso x.Modal)
                If Z IsNot Nothing Then ZMostrado = True : Z.Close() : Exit Sub
                Dim Arqueo = Application.OpenForms.OfType(Of Frm_ArqueoCaja_X)().FirstOrDefault(Function(f) f.Visible AndAlso f.Modal AndAlso f.Tag Is Nothing)
                If Arqueo IsNot Nothing Then Arqueo.Tag = "" : Declarar(Arqueo) : Arqueo.BeginInvoke(Sub() Arqueo.Btn_cierreX.PerformClick()) : Exit Sub
                Dim Dialogo As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(
                    Function(x) x.Visible AndAlso (TypeOf x Is FrmMensaje_AceptarCancelar OrElse TypeOf x Is FrmMensaje_SoloAceptar))
                If Dialogo Is Nothing Then Exit Sub
                Dim No = Not cerrar AndAlso Dialogo.Controls.Find("LblMensaje", True)(0).Text = "¿Desea realizar el cierre de la caja?"
                DirectCast(Dialogo.Controls.Find(If(No, "BtnCancelar", "BtnAceptar"), True)(0), IButtonControl).PerformClick()
            End Sub
        Reloj.Start()
        accion()
        Reloj.Stop()
        For Each r In Application.OpenForms.OfType(Of ReportsLaunch)().ToList()
            r.Close()
        Next
        Return ZMostrado
    End Function

    ' Declares CAJA 2's opening 3 in its X form, in the display currency: 50 cash, 58,40 pago móvil.
    Friend Shared Sub Declarar(X As Frm_ArqueoCaja_X)
        For Each Declarado In {("Txt_Efectivo1", 50D), ("Txt_PagoMovil1", 58.4D)}
            Dim Caja = X.Controls.Find(Declarado.Item1, True)(0)
            Caja.Text = FormatNumber(Declarado.Item2, 2)
            GetType(Control).GetMethod("OnLostFocus", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Caja, {EventArgs.Empty})
        Next
    End Sub

    Private Shared Function Listadas() As List(Of String)
        Using Lista As New Frm_CierresPendientes
            Lista.Show()
            Dim Grilla = DirectCast(Lista.Controls.Find("Grd_CierresPendientes", True)(0), DataGridView)
            Return Grilla.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells("CodApertura").Value & " " & r.Cells("NomCaja").Value & " " & r.Cells("NombreVendedorPOS").Value)).ToList()
        End Using
    End Function

    <Fact>
    Public Sub ArqueoXHechoSeOfreceParaCerrarYSaleAlCerrar()
        Using X As New Frm_ArqueoCaja_X With {.CodApertura = "3", .CodCaja = "02", .CodigoVendedorPOS = "1", .NombreVendedorPOS = "ADMINISTRADOR", .NroTurno = 1}
            X.Show()
            Declarar(X)
            Responder(Sub() X.Btn_cierreX.PerformClick())
        End Using
        Assert.Contains("3 CAJA 2 ADMINISTRADOR", Listadas())
        Using Z As New Frm_ArqueoCaja With {.CodApertura = "3", .CodCaja = "02", .CodigoVendedorPOS = "1", .NombreVendedorPOS = "ADMINISTRADOR", .NroTurno = 1}
            Z.Show()
            Responder(Sub() DirectCast(Z.Controls.Find("Btn_Guardar", True)(0), Button).PerformClick())
        End Using
        Assert.Equal({"2 CAJA 1 ADMINISTRADOR"}, Listadas())
    End Sub

End Class
