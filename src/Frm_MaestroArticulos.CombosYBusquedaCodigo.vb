' Fills the tax, unit-of-measure group and price-list combo boxes from web service datasets, and
' starts an article lookup from the code box or a separate search window. Each fill routine binds
' the first table of the returned DataSet, picks the display and value columns, and shows any
' error in a message box instead of passing it on. The tax and group combos start with nothing
' selected, while the price list preselects the configured SAP list.
Imports ClosedXML.Excel
Imports Newtonsoft.Json


Partial Public Class Frm_MaestroArticulos
    Inherits System.Windows.Forms.Form

#Region "Variables"
#End Region

#Region "Metodos"
    Private Sub LlenarComboImpuestos()
        Try


            ' ds_Impuesto is not declared here, so the table bound below outlives this method.
            ds_Impuesto = Ws.GetImpuestosSAPB1All()
            If ConfigPOS.PuertoLibreImpuesto = True Then
                For Each row As DataRow In ds_Impuesto.Tables(0).Rows
                    ' With the tax-free port setting on, a 12% tax row is dropped and a 0% row
                    ' stays.
                    If row("PorcImpuesto") > 0D Then
                        ' For unchanged rows, Delete only marks them, so the loop does not alter
                        ' the collection it walks.
                        row.Delete()
                    End If
                Next
                ' Commits the marked deletions so those rows leave the table before it is bound.
                ds_Impuesto.Tables(0).AcceptChanges()
            End If

            Cbo_Impuesto.DataSource = ds_Impuesto.Tables(0)
            ' Display and value are both the tax code, so SelectedValue equals the visible text.
            Cbo_Impuesto.DisplayMember = Trim(ds_Impuesto.Tables(0).Columns("CodigoImpuesto").ColumnName)
            Cbo_Impuesto.ValueMember = Trim(ds_Impuesto.Tables(0).Columns("CodigoImpuesto").ColumnName)
            Cbo_Impuesto.SelectedIndex = -1

        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try

    End Sub

    Private Sub LlenarCombotGruposUnidadesMedida()
        Try
            Dim ds_GrupoUMedida As New DataSet
            ds_GrupoUMedida = Ws.GetGruposUnidadesMedida

            Cbo_GrupoUM.DataSource = ds_GrupoUMedida.Tables(0)
            Cbo_GrupoUM.DisplayMember = Trim(ds_GrupoUMedida.Tables(0).Columns("NombreGrpUndMedida").ColumnName)
            ' The group combo shows the name but its value is the group id.
            Cbo_GrupoUM.ValueMember = Trim(ds_GrupoUMedida.Tables(0).Columns("Id_GrpUndMd").ColumnName)
            Cbo_GrupoUM.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Sub

    Private Sub LlenarComboListaPrecios()
        Try

            Dim dsListaPrecio As DataSet = Ws.GetListasDePrecioSAPB1

            Cbo_ListaPrecios.DataSource = dsListaPrecio.Tables(0)
            Cbo_ListaPrecios.DisplayMember = Trim(dsListaPrecio.Tables(0).Columns("NombreListaPrecio").ColumnName)
            Cbo_ListaPrecios.ValueMember = Trim(dsListaPrecio.Tables(0).Columns("CodigoListaPrecio").ColumnName)

            ' Preselects the configured list instead of clearing the selection as the other combos
            ' do.
            Cbo_ListaPrecios.SelectedValue = ConfigPOS.ListaPrecio.CodListaPrecioSap

        Catch ex As Exception
            MsgBox(String.Format("Error in: LlenarCombo, {0} ", ex.Message))
            Exit Sub
        End Try
    End Sub

#End Region

#Region "Eventos"
    ' Buscador de Codigo
    Private Sub Btn_BusCodigo_Click(sender As System.Object, e As System.EventArgs) Handles Btn_BuscarCodigoArt.Click
        Dim fBuscar As New Frm_Busqueda
        fBuscar.StartPosition = FormStartPosition.CenterScreen
        fBuscar.Caso = "MAESTROARTICULO"
        fBuscar.Text = "Buscar Articulos"
        fBuscar.Lbl_Buscar.Text = "Código/Descripción"
        ' Show is modeless, so this handler neither waits for nor reads a search result.
        fBuscar.Show()
        fBuscar.Txt_Filtro.Focus()
    End Sub
    Private Sub Txt_CodArticulo_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Txt_CodArticulo.KeyDown

        ' Enter on an empty box does nothing.
        If e.KeyCode = Keys.Enter AndAlso Txt_CodArticulo.TextLength > 0 Then
            BuscarArticulo(Txt_CodArticulo.Text)
        End If

    End Sub

    Private Sub Txt_CodArticulo_Leave(sender As System.Object, e As System.EventArgs) Handles Txt_CodArticulo.Leave
        If Txt_CodArticulo.TextLength > 0 Then
            BuscarArticulo(Txt_CodArticulo.Text)
            Txt_NomArticulo.Focus()
        End If
    End Sub

#End Region

End Class
