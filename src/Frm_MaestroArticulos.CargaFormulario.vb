' Sets up the article master form: function keys trigger the form's buttons, and Escape closes it.
' On load it formats the grids, fills the combos, binds the ART_ALMACENES and ART_PROVEEDORES
' tables of DatosArticulo to the grids, and clears the controls. Resizing and tab changes reformat
' both grids, but only once Loaded is set at the end of loading.
Imports System.Data.OleDb
Imports System.Drawing.Imaging
Partial Public Class Frm_MaestroArticulos
    Inherits System.Windows.Forms.Form

    Private Sub Frm_Maestro_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' The shortcuts call PerformClick, so each key runs the same handler as clicking its
        ' button.
        Select Case e.KeyCode
            Case Keys.F2
                Btn_Guardar.PerformClick()
            Case Keys.F3
                Btn_BuscarCodigoArt.PerformClick()
            Case Keys.F4
                Btn_Cancelar.PerformClick()
            Case Keys.F5
                Btn_CodBarras.PerformClick()
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub


    Private Sub Frm_MaestroArticulos_Resize(sender As Object, e As System.EventArgs) Handles Me.Resize
        Try
            ' Resize can fire before loading finishes, so formatting waits for Loaded, and any
            ' error here is ignored.
            If (Loaded = True) Then
                DarFormatoAlmacenes()
                DarFormatoProveedores()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TabArticulos_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles TabArticulos.SelectedIndexChanged
        Try
            If (Loaded = True) Then
                DarFormatoAlmacenes()
                DarFormatoProveedores()
            End If
        Catch ex As Exception
        End Try

    End Sub
    Private Sub Frm_Maestro_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        FormatearGrid(Grd_Almacenes)
        FormatearGrid(Grd_Proveedores)
        Txt_NomArticulo.Enabled = True
        GrpUndMedActual = ""
        GrpUMActual = ""
        LlenarCombos()
        ' Empty codes give DatosArticulo a value before any article is chosen, so both grids can
        ' be bound and formatted from its tables.
        DatosArticulo = Ws.GetMaestroArticuloByCodigo("", "")
        Grd_Almacenes.DataSource = DatosArticulo.Tables("ART_ALMACENES")
        DarFormatoAlmacenes()
        Grd_Proveedores.DataSource = DatosArticulo.Tables("ART_PROVEEDORES")
        DarFormatoProveedores()
        GrpUMActual = ""
        LimpiarControles()
        CargarNombresCamposInformacionAdicional()
        ' This is set last, so the resize and tab handlers leave the grids alone until they are
        ' bound.
        Loaded = True
    End Sub

    Private Sub LlenarCombos()
        LlenarComboListaPrecios()
        LlenarComboImpuestos()
        LlenarCombotGruposUnidadesMedida()
        LlenarComboDepartamento()
        LlenarComboGrupoArticulo()
        LlenarComboSubGrupoArticulo("")
        LlenarComboMarca()
        LlenarComboCategoria()
        LlenarComboTextura()
        LlenarComboComposicion()
        LlenarComboFormaGeometrica()
        LlenarComboColores()
        LlenarComboTipoArticulo()
    End Sub

End Class
