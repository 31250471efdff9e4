' Prepares the customer form: function keys trigger its buttons, Ctrl+Shift opens a customer
' search dialog, and loading configures controls from POS, company and loyalty settings. Load
' clicks the search button, takes the server date for the birth-date limits, fills the taxpayer
' and referral combos, enables or hides groups by configuration flags, and finally calls
' LimpiarControles.
Imports System.Data.SqlClient
Imports InterconectadosLib
Imports System.Web.Services

Partial Public Class Frm_Clientes
    Inherits System.Windows.Forms.Form

    Private Sub Frm_Clientes_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Select Case e.KeyCode
            Case Keys.F2
                ' PerformClick runs the button's own Click handler, so a key does nothing while
                ' its button is disabled or hidden.
                Me.Btn_guardar.PerformClick()
            Case Keys.Escape
                Me.Btn_Cancelar.PerformClick()
            Case Keys.F3
                Me.Btn_ValidarRif.PerformClick()
            Case Keys.F6
                Me.Btn_ListaPrecios.PerformClick()
            Case Keys.F4
            Case Keys.F5
        End Select

        Dim Buscar As Frm_Busqueda
        ' This check runs after the Select, so Ctrl+Shift+F2 both clicks save and opens the search
        ' dialog.
        If e.Shift And e.Control Then
            Buscar = New Frm_Busqueda
            Buscar.StartPosition = FormStartPosition.CenterScreen
            Buscar.Caso = "BUSCARCLIENTE"
            Buscar.Text = "Buscar cliente"
            Buscar.Lbl_Buscar.Text = "Rif-Cédula/Nombre"
            Buscar.Txt_Filtro.Focus()
            ' ShowDialog blocks until the search closes, and its result is not read here.
            Buscar.ShowDialog()
        End If
    End Sub

    Private Sub Frm_Clientes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Btn_Busqueda.PerformClick()
        Dim FechaSerAux As Date
        FechaSerAux = GetServerTimeOrDefault()

        Btn_LibretaDirecciones.Visible = ConfigPOS.DocATerceros

        ' MaxDate is set first so that the server date becomes the latest allowed birth date and
        ' Value stays within range.
        DTP_FechaNacimiento.MaxDate = FechaSerAux
        DTP_FechaNacimiento.Value = FechaSerAux

        If Not ConfigPOS.SumaRetencionEnPago Then
            Label6.Visible = False
            Txt_CuentaBanco.Visible = False
        End If

        LlenarComboContribuyentes()
        LlenarComboReferencia()

        If Not ConfigPOS.Modulos.ManejaFacturacionACredito Then
            Chk_VentasaCredito.Enabled = False
            GrpBx_Credito.Enabled = False
        End If

        If ConfigPOS.ListaPrecio.ManejaListasdePrecios Then
            GrpBx_ListaPrecios.Enabled = True
        Else
            GrpBx_ListaPrecios.Enabled = False
        End If

        Dim Registro As New DataSet
        Registro = Ws.GetParametrizacionFidelizacion()

        ' With no table or no row, both loyalty flags keep whatever values they already had.
        If Registro.Tables.Count > 0 Then
            If Registro.Tables(0).Rows.Count > 0 Then
                ' A null column reads as False, otherwise the stored value is converted to
                ' Boolean.
                FidelizacionPorNivel = If(IsDBNull(Registro.Tables(0).Rows(0).Item("FidelizarPorNivel")) = True, False, Registro.Tables(0).Rows(0).Item("FidelizarPorNivel"))
                AutoFidelizarCliente = If(IsDBNull(Registro.Tables(0).Rows(0).Item("AutoFidelizarCliente")) = True, False, Registro.Tables(0).Rows(0).Item("AutoFidelizarCliente"))
            End If
        End If
        If FidelizacionPorNivel Then
            Btn_BuscarFidelizacion.Visible = False
        Else
            Btn_BuscarFidelizacion.Visible = True
        End If

        ' ToUpper makes "o" match as well, and the withholding fields are blanked with the
        ' percentage set to 0.00.
        If ConfigEmpresa.TipoContribuyente.ToUpper = "O" Then
            Chk_AgenteRetencionIVA.Checked = False
            Chk_AgenteRetencionIVA.Enabled = False
            Txt_CodigoRetencionIVA.Text = ""
            Txt_NombreRetencionIVA.Text = ""
            Txt_PorcRetencionIVA.Text = FormatNumber(0, 2)
        End If

        Call LimpiarControles()


    End Sub

    Private Sub LlenarComboReferencia()
        Txt_OtraReferencia.Visible = False
        Cbo_ReferenciaCiente.Items.Clear()
        Cbo_ReferenciaCiente.Items.Add("Familia")
        Cbo_ReferenciaCiente.Items.Add("Amigo")
        Cbo_ReferenciaCiente.Items.Add("Instagram")
        Cbo_ReferenciaCiente.Items.Add("Facebook")
        Cbo_ReferenciaCiente.Items.Add("Tiktok")
        Cbo_ReferenciaCiente.Items.Add("Google")
        Cbo_ReferenciaCiente.Items.Add("Otro")
        ' Index -1 leaves no referral selected after the list is refilled.
        Cbo_ReferenciaCiente.SelectedIndex = -1
    End Sub

End Class
