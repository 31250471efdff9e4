' Lets the user edit a warehouse's minimum or maximum stock from the Grd_Almacenes grid, and
' prepares the additional-information tab from the POS configuration. Pressing Enter or
' double-clicking the grid both lead to ModificarCeldaSeleccionada. That method finds the matching
' row in the ART_ALMACENES table of DatosArticulo and opens a modal Frm_Monto. It gives the dialog
' the table row's index through Fila. CargarNombresCamposInformacionAdicional first resets every
' text box and combo box on the tab, then shows either a text box or a service-filled combo for
' each active configured field.
Partial Public Class Frm_MaestroArticulos
    Inherits System.Windows.Forms.Form

    Private Sub Grd_Almacenes_KeyDown(sender As Object, e As KeyEventArgs) Handles Grd_Almacenes.KeyDown
        ' The empty-grid guard runs before the key is examined, so no key does anything on an
        ' empty grid.
        If Grd_Almacenes.RowCount = 0 Then
            Return
        End If

        Select Case e.KeyCode
            ' Only Enter is handled; every other key keeps the grid's default behaviour.
            Case Keys.Enter : ModificarCeldaSeleccionada()
        End Select

    End Sub

    Private Sub Grd_Almacenes_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grd_Almacenes.CellDoubleClick
        If Grd_Almacenes.RowCount = 0 Then
            Return
        End If

        ' This uses the grid's current cell, not the clicked indices in e, to decide which row and
        ' column to edit.
        ModificarCeldaSeleccionada()

    End Sub

    ''' <summary>
    ''' The column is chosen by asking whether the StockMin or StockMax cell of the current row is
    ''' selected. Any other column opens nothing.
    ''' </summary>
    Private Sub ModificarCeldaSeleccionada()

        If Grd_Almacenes.RowCount = 0 Then
            Return
        End If

        Try
            ' Any exception ends the method silently through the empty Catch. That includes a
            ' missing current cell, or First finding no row for the warehouse code.
            Dim IndiceFilaSeleccionada As Integer = Grd_Almacenes.CurrentCell.RowIndex
            Dim Registro As DataGridViewRow = Grd_Almacenes.Rows(IndiceFilaSeleccionada)
            ' The warehouse code is looked up in the DataTable, so the table index passed as Fila
            ' can differ from the grid's row index.
            Dim row As DataRow = DatosArticulo.Tables("ART_ALMACENES").Select(String.Format("CodigoAlmacen='{0}'", Registro.Cells("CodigoAlmacen").Value)).First

            If Registro.Cells("StockMin").Selected Then
                Dim FrmTmp As New Frm_Monto With {
                    .Caso = "STOCK_MINIMO_MAESTRA_ART",
                    .StartPosition = FormStartPosition.CenterScreen,
                    .TopMost = True,
                    .Text = "Ingrese Stock Minimo"
                }

                FrmTmp.txt_filtro.MaxLength = 15
                FrmTmp.Lbl_nombre.Text = "Stock Minimo"
                FrmTmp.Lbl_Codigo.Text = Registro.Cells("CodigoAlmacen").Value
                FrmTmp.Lbl_Descripcion.Text = Registro.Cells("NombreAlmacen").Value
                ' Chk_Pesable decides whether decimals are allowed and how the value is shown. A
                ' stock of 12.6 is shown as "12.60" when Pesable is checked, and as "13" when it
                ' is not.
                FrmTmp.PermiteDecimal = Chk_Pesable.Checked
                FrmTmp.txt_filtro.Text = FormatNumber(CDec(Registro.Cells("StockMin").Value), If(Chk_Pesable.Checked, 2, 0))
                FrmTmp.Fila = DatosArticulo.Tables("ART_ALMACENES").Rows.IndexOf(row)
                FrmTmp.BringToFront()
                ' Selecting the whole text means the first keystroke replaces the shown value.
                FrmTmp.txt_filtro.SelectAll()
                FrmTmp.txt_filtro.Focus()
                ' ShowDialog blocks until the dialog closes, and the form is disposed right after.
                FrmTmp.ShowDialog()
                FrmTmp.Dispose()
            ElseIf Registro.Cells("StockMax").Selected Then
                Dim FrmTmp As New Frm_Monto With {
                   .Caso = "STOCK_MAXIMO_MAESTRA_ART",
                   .StartPosition = FormStartPosition.CenterScreen,
                   .TopMost = True,
                   .Text = "Ingrese Stock Maximo"
               }

                FrmTmp.txt_filtro.MaxLength = 15
                FrmTmp.Lbl_nombre.Text = "Stock Maximo"
                FrmTmp.Lbl_Codigo.Text = Registro.Cells("CodigoAlmacen").Value
                FrmTmp.Lbl_Descripcion.Text = Registro.Cells("NombreAlmacen").Value
                FrmTmp.PermiteDecimal = Chk_Pesable.Checked
                FrmTmp.txt_filtro.Text = FormatNumber(CDec(Registro.Cells("StockMax").Value), If(Chk_Pesable.Checked, 2, 0))
                FrmTmp.Fila = DatosArticulo.Tables("ART_ALMACENES").Rows.IndexOf(row)
                FrmTmp.BringToFront()
                FrmTmp.txt_filtro.SelectAll()
                FrmTmp.txt_filtro.Focus()
                FrmTmp.ShowDialog()
                FrmTmp.Dispose()
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Recorre los controles del TabPage de Informacion Adicional
    ''' y, segun el Tag de cada uno, muestra y habilita los campos
    ''' adicionales activos de la configuracion del POS para
    ''' llenar la informacion complementaria
    ''' </summary>
    Private Sub CargarNombresCamposInformacionAdicional()
        Try
            ' When no additional fields are configured, nothing is touched and the controls keep
            ' their designer state.
            If Globales.ConfigPOS.CamposAdicionales.Count > 0 Then

                Dim lstTbxCamposAdicionales As List(Of TextBox) = TabPgInformacionAdicional.Controls.OfType(Of TextBox).ToList
                For Each Tbx As TextBox In lstTbxCamposAdicionales
                    ' Text boxes are disabled but stay visible. Combos are both hidden and
                    ' disabled. Only active fields are turned back on below.
                    Tbx.Enabled = False
                Next

                Dim lstCboCamposAdicionales As List(Of ComboBox) = TabPgInformacionAdicional.Controls.OfType(Of ComboBox).ToList
                For Each Cbo As ComboBox In lstCboCamposAdicionales
                    Cbo.Visible = False
                    Cbo.Enabled = False
                Next

                Dim lstLabels As List(Of Label) = TabPgInformacionAdicional.Controls.OfType(Of Label).ToList

                Dim lst = (From C In Globales.ConfigPOS.CamposAdicionales
                  Where C.Activo
                  Select C.CodigoCampo).ToList


                For Each CampoAdicional As String In lst

                    ' If two entries share a code, the first one is used.
                    Dim Campo = Globales.ConfigPOS.CamposAdicionales.FirstOrDefault(Function(c) c.CodigoCampo = CampoAdicional)

                    If Campo IsNot Nothing Then

                        Dim tbxReferencia As TextBox = lstTbxCamposAdicionales.FirstOrDefault(
                            Function(tb)
                                ' Tags are matched case-insensitively, so the tag "adicional3"
                                ' matches the code "ADICIONAL3".
                                Return (tb.Tag IsNot Nothing AndAlso tb.Tag.ToString.ToUpper = (Campo.CodigoCampo.ToUpper))
                            End Function)

                        Dim cboReferencia As ComboBox = lstCboCamposAdicionales.FirstOrDefault(
                            Function(tb)
                                Return (tb.Tag IsNot Nothing AndAlso tb.Tag.ToString.ToUpper = (Campo.CodigoCampo.ToUpper))
                            End Function)

                        Dim NombreCampo As Label = lstLabels.FirstOrDefault(Function(Lb)
                                                                                Return (Lb.Tag IsNot Nothing AndAlso Lb.Tag.ToString.ToUpper = (Campo.CodigoCampo.ToUpper))
                                                                            End Function)
                        If Not tbxReferencia Is Nothing Then

                            ' VinculadoATabla picks which control is shown. A text box is shown
                            ' for free entry, and a combo is shown for a linked table.
                            tbxReferencia.Visible = Not Campo.VinculadoATabla
                            tbxReferencia.Enabled = (Campo.Activo AndAlso (Not Campo.VinculadoATabla))
                        End If
                        If Not cboReferencia Is Nothing Then

                            cboReferencia.Visible = Campo.VinculadoATabla
                            cboReferencia.Enabled = Campo.Activo AndAlso Campo.VinculadoATabla
                            If Campo.VinculadoATabla Then
                                Try
                                    ' The numeric suffix of the Tag is the table type sent to the
                                    ' service, so the tag "Adicional3" sends 3. A non-numeric
                                    ' suffix throws, and the combo stays visible with no items.
                                    Dim TipoCampo As Integer = CInt(cboReferencia.Tag.ToString.Replace("Adicional", ""))
                                    Dim ds As New DataSet()
                                    ds = Globales.Ws.GetTablaAdicionalSelectAll(TipoCampo)

                                    'Agrego un registro en blanco
                                    Dim dr As DataRow = ds.Tables(0).NewRow
                                    dr.Item("Codigo") = ""
                                    dr.Item("Nombre") = "No Asignado"
                                    ' The blank "No Asignado" row is inserted at position 0 with
                                    ' an empty code, so selecting index 0 defaults the field to
                                    ' unassigned.
                                    ds.Tables(0).Rows.InsertAt(dr, 0)

                                    cboReferencia.DataSource = ds.Tables(0)
                                    cboReferencia.DisplayMember = Trim(ds.Tables(0).Columns("Nombre").ColumnName)
                                    cboReferencia.ValueMember = Trim(ds.Tables(0).Columns("Codigo").ColumnName)
                                    cboReferencia.SelectedIndex = 0
                                Catch ex As Exception
                                    'No se hace nada en este caso, simplemente que el control quede en blanco
                                End Try

                            End If
                        End If
                        If Not NombreCampo Is Nothing Then

                            ' The label is renamed only when a custom name exists; otherwise it
                            ' keeps its designer text.
                            If Not String.IsNullOrEmpty(Campo.NombrePersonalizado) Then
                                NombreCampo.Text = Campo.NombrePersonalizado
                            End If
                        End If

                    End If

                Next
            End If
        Catch ex As Exception
            'No se hace nada
        End Try
    End Sub

End Class
