' Sets up the inventory adjustment form when it loads: it fills the document-type and currency
' combos, clears the controls, formats the article grid and binds it to the LINE table of a
' dataset fetched from Ws with an empty id. Loaded is set only after that binding. The resize and
' document-type handlers check it, so events raised during setup don't run DarFormato or
' LlenarMotivos early.
Imports System.Data.SqlClient
Imports System.Math
Partial Public Class Frm_AjusteInventario
    Inherits System.Windows.Forms.Form

    Private WithEvents cellTextBox As DataGridViewTextBoxEditingControl

    Private Sub Frm_AjusteInventario_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Call LLenarComboTipoDoc()     ''Creamos los combos de tipo y motivo
        Call LLenarComboMoneda()

        Call LimpiarControles()

        FormatearGrid(Grd_Articulos)

        DatosAjuste = Ws.GetAjusteInventarioById("")

        Grd_Articulos.DataSource = DatosAjuste.Tables("LINE")

        Loaded = True

        Call DarFormato()

        '' fecha control 
        DateDesde.MaxDate = Date.Today
        ' MaxDate is set first, so today is the latest date the picker will accept.
        DateDesde.Value = Date.Today

    End Sub

    Private Sub Frm_AjusteInventario_Resize(sender As Object, e As EventArgs) Handles Me.Resize

        Try
            If Loaded Then
                Call DarFormato()
            End If
        Catch

        End Try

    End Sub

    Private Sub LLenarComboTipoDoc()

        Dim Tabla As New DataTable

        Tabla.Reset()

        Tabla.Columns.Add("ObjType", GetType(String))
        Tabla.Columns.Add("TipoDoc", GetType(String))
        Tabla.Columns.Add("Display", GetType(String))

        Tabla.Rows.Add("59", "EMI", "Entrada de Inventario")
        Tabla.Rows.Add("60", "SPI", "Salida de Inventario")

        Cbo_TipoDoc.DataSource = Tabla

        Cbo_TipoDoc.DisplayMember = Trim(Tabla.Columns.Item("Display").ColumnName)
        Cbo_TipoDoc.ValueMember = Trim(Tabla.Columns.Item("TipoDoc").ColumnName)
        ' The value member is the EMI/SPI code, not ObjType, and index -1 leaves no type chosen
        ' until the user picks one.
        Cbo_TipoDoc.SelectedIndex = -1

    End Sub

    Private Sub LLenarComboMoneda()

        Cmb_Moneda.Items.Add("Bs")
        Cmb_Moneda.Items.Add("USD")

        ' The comparison ignores case, and any other setting falls back to Bs at index 0.
        If ConfigPOS.Interfaces.MonedaVisualizaion.ToUpper = "USD" Then
            Cmb_Moneda.SelectedIndex = 1

        Else
            Cmb_Moneda.SelectedIndex = 0
        End If

    End Sub

    Private Sub Cbo_TipoDoc_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cbo_TipoDoc.SelectedIndexChanged

        Try

            If Loaded Then
                Call LlenarMotivos()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)

        End Try

    End Sub

End Class
