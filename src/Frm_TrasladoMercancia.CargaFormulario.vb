' Sets up the goods transfer form on load: it fills the currency list, clears the controls,
' formats and binds the article grid to the LINE table, then fixes the date range. The Loaded flag
' set during load lets later resizes re-run the layout. When opened from the requests form, it
' goes on to look up that request's transfer.
Imports KLKCOMPONENTES.GlobalesUI

Partial Public Class Frm_TrasladoMercancia
    Inherits System.Windows.Forms.Form

#Region "Definiciones"
    Private WithEvents cellTextBox As DataGridViewTextBoxEditingControl

#End Region

#Region "Inicio"
    Private Sub Frm_TrasladoMercancia_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Configuraciones
        LLenarComboMoneda()

        ' Inicializar los controles
        LimpiarControles()

        ' Formato Grid
        Call FormatearGrid(Grd_Articulos)

        ' Inicializar dataset
        DatosTraslados = Ws.GetTrasladoMercanciaById("")

        ' Nos posicionamos en los detalles 
        Grd_Articulos.DataSource = DatosTraslados.Tables("LINE")

        ' Resize can fire before setup finishes, so this flag keeps DarFormato waiting until the
        ' grid is bound.
        Loaded = True

        ' Redimension del MDI
        DarFormato()

        ' MaxDate is set first so today is valid for Value and future dates can't be picked.
        DateDesde.MaxDate = Date.Today
        DateDesde.Value = Date.Today

        If (FromFormSolicitudes) Then
            BuscarTrasladoFromSolicitud(NroSolicitudFromForm)
        End If

    End Sub

    Private Sub Frm_TrasladoMercancia_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Resize
        Try
            ' Layout errors during resize are swallowed and never reach the user.
            If Loaded Then DarFormato()
        Catch ex As Exception
        End Try
    End Sub

    Sub SucursalOrigen()
        Try
            Txt_CodSucOrigen.Text = ConfigPOS.Sucursal.CodSucursal
            Lbl_NomSucOrigen.Text = ConfigPOS.Sucursal.NombreSucursal
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "No se encuentran sucursales por favor sincronizar")
        End Try
    End Sub

    Private Sub LLenarComboMoneda()
        Cmb_Moneda.Items.Add("Bs")
        Cmb_Moneda.Items.Add("USD")
        ' Index 1 is "USD", the second item added; any other setting, compared in upper case,
        ' selects "Bs".
        If ConfigPOS.Interfaces.MonedaVisualizaion.ToUpper = "USD" Then Cmb_Moneda.SelectedIndex = 1 Else Cmb_Moneda.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Reads the origin branch code from Txt_CodSucOrigen, so SucursalOrigen must fill it first.
    ''' </summary>
    Private Sub Correlativos()

        ' Inicializar los correlativos 
        Correlativo = Ws.GetNextTrasladoCorrelativo(Txt_CodSucOrigen.Text)
        Txt_NumDocumento.Text = ""

    End Sub

#End Region


End Class
