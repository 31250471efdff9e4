' On load, fills the currency list, clears inputs, formats the grid and binds it to the LINE table
' from Ws, then records the starting currency and caps the date at today.
Partial Public Class Frm_EntradaDeMercancia
    Inherits System.Windows.Forms.Form

	Private WithEvents cellTextBox As DataGridViewTextBoxEditingControl

	Private Sub Frm_EntradaDeMercancia_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        LLenarComboMoneda()

        LimpiarControles()

		FormatearGrid(Me.Grd_Articulos)

		ds_Entrada = Ws.GetEntradaById("")

		Me.Grd_Articulos.DataSource = ds_Entrada.Tables("LINE")

		Loaded = True
		BanderaCambioMoneda = True
        ' Taken only after LLenarComboMoneda has filled the combo.
        IndiceMonedaAnterior = Cmb_Moneda.SelectedIndex

		DarFormatoEntrada(False)
		Correlativos()
        BuscarSucursal()
        DateDesde.MaxDate = Date.Today
        DateDesde.Value = Date.Today
    End Sub

End Class
