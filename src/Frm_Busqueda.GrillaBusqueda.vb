' Handles three grid events on a search form, each gated on the shared Caso string.
' Double-clicking a cell calls pasar only when Caso is not one of the listed multi-select cases.
' For those cases, cell edits are committed as soon as a cell becomes dirty. For most of them,
' double-clicking the "Checked" column header toggles every row at once. Caso must be set before
' the grid raises these events.
Partial Public Class Frm_Busqueda
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Chooses which behaviour each grid handler applies; it is compared after UCase, so
    ''' "buscarfpagocajas" and "BUSCARFPAGOCAJAS" act alike.
    ''' </summary>
    Public Caso As String
    Friend WithEvents Grd_Busqueda As System.Windows.Forms.DataGridView


    Private Sub Grd_Busqueda_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grd_Busqueda.CellDoubleClick
        Select Case UCase(Caso)

            ' The empty cases below deliberately do nothing on double-click, because the user
            ' ticks rows in these cases instead of picking one; any other Caso falls to Case Else.
            Case UCase("BUSCAR_LISTASPRECIO_PROMOCION")
            Case UCase("GRUPOPROMO_ARTICULO_INCLUIR")
            Case UCase("GRUPOPROMO_ARTICULO_EXCLUIR")
            Case UCase("BUSCAR_LISTASPRECIO_SINCRONIZACION_ERP")
            Case UCase("BUSCARFPAGOCAJAS")
            Case UCase("BUSCARFORMAREINTEGROCAJAS")
            Case UCase("ARTICULOS_ALTERNATIVOS_COMBOS")
            Case UCase("BUSCAR_FIDELIZACIONES_SELECTOR_SORTEO")
            Case UCase("TIPO_CLIENTE_SELECTOR_SORTEO")
            Case UCase("BUSCAR_FORMAPAGO_SELECTOR_SORTEO")
            Case UCase("TIPO_CLIENTE_SELECTOR_PROMO")
            Case UCase("BUSCAR_FIDELIZACIONES_SELECTOR_PROMOCION")
            Case UCase("BUSCAR_FORMAPAGO_SELECTOR_PROMOCION")
            Case Else
                pasar()
        End Select

    End Sub

    Private Sub Grd_Busqueda_CurrentCellDirtyStateChanged(sender As Object, e As EventArgs) Handles Grd_Busqueda.CurrentCellDirtyStateChanged
        Select Case UCase(Caso)
            Case UCase("BUSCAR_LISTASPRECIO_PROMOCION"), UCase("GRUPOPROMO_ARTICULO_INCLUIR"), UCase("GRUPOPROMO_ARTICULO_EXCLUIR"), UCase("BUSCAR_LISTASPRECIO_SINCRONIZACION_ERP"), UCase("BUSCARFPAGOCAJAS"), UCase("BUSCARFORMAREINTEGROCAJAS"), UCase("ARTICULOS_ALTERNATIVOS_COMBOS"), UCase("BUSCAR_FIDELIZACIONES_SELECTOR_SORTEO"), UCase("TIPO_CLIENTE_SELECTOR_SORTEO"), UCase("BUSCAR_FORMAPAGO_SELECTOR_SORTEO"), UCase("TIPO_CLIENTE_SELECTOR_PROMO"), UCase("BUSCAR_FIDELIZACIONES_SELECTOR_PROMOCION"), UCase("BUSCAR_FORMAPAGO_SELECTOR_PROMOCION")
                ' Committing at once pushes a checkbox click into the cell's Value right away,
                ' instead of waiting until the user leaves the cell.
                If Grd_Busqueda.IsCurrentCellDirty Then
                    Grd_Busqueda.CommitEdit(DataGridViewDataErrorContexts.Commit)
                End If
        End Select
    End Sub

    Private Sub Grd_Busqueda_ColumnHeaderMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles Grd_Busqueda.ColumnHeaderMouseDoubleClick
        Select Case UCase(Caso)

            ' The two price-list cases and the two GRUPOPROMO cases commit edits but are left out
            ' of the header toggle.
            Case UCase("BUSCARFPAGOCAJAS"), UCase("BUSCARFORMAREINTEGROCAJAS"), UCase("ARTICULOS_ALTERNATIVOS_COMBOS"), UCase("BUSCAR_FIDELIZACIONES_SELECTOR_SORTEO"), UCase("TIPO_CLIENTE_SELECTOR_SORTEO"), UCase("BUSCAR_FORMAPAGO_SELECTOR_SORTEO"), UCase("TIPO_CLIENTE_SELECTOR_PROMO"), UCase("BUSCAR_FIDELIZACIONES_SELECTOR_PROMOCION"), UCase("BUSCAR_FORMAPAGO_SELECTOR_PROMOCION")

                If Grd_Busqueda.Columns(e.ColumnIndex).Name = "Checked" Then

                    ' Takes a snapshot array of the rows so the same set is both tested and
                    ' updated.
                    Dim Rows = Grd_Busqueda.Rows().OfType(Of DataGridViewRow)().Select(Function(Row) Row).ToArray()


                    ' With three rows of which two are checked, All is false, so all three become
                    ' True. If all three are checked, all are cleared. With no rows, All is true
                    ' and both loops do nothing.
                    If Rows.All(Function(c As DataGridViewRow) c.Cells("Checked").Value = True) Then
                        For Each Row In Rows
                            Row.Cells("Checked").Value = False
                        Next
                    Else
                        For Each Row In Rows
                            Row.Cells("Checked").Value = True
                        Next
                    End If

                    ' Moves the current cell one column over and back, stepping left from the last
                    ' column and right otherwise, so the grid leaves and re-enters the current
                    ' cell after the mass update.
                    If sender.CurrentCell Is Nothing Then
                    ElseIf sender.CurrentCell.ColumnIndex = 0 Then
                        sender.CurrentCell = sender(sender.CurrentCell.ColumnIndex + 1, sender.CurrentCell.RowIndex)
                        sender.CurrentCell = sender(sender.CurrentCell.ColumnIndex - 1, sender.CurrentCell.RowIndex)
                    Else
                        If sender.CurrentCell.ColumnIndex = sender.Columns.Count - 1 Then
                            sender.CurrentCell = sender(sender.CurrentCell.ColumnIndex - 1, sender.CurrentCell.RowIndex)
                            sender.CurrentCell = sender(sender.CurrentCell.ColumnIndex + 1, sender.CurrentCell.RowIndex)
                        Else
                            sender.CurrentCell = sender(sender.CurrentCell.ColumnIndex + 1, sender.CurrentCell.RowIndex)
                            sender.CurrentCell = sender(sender.CurrentCell.ColumnIndex - 1, sender.CurrentCell.RowIndex)
                        End If
                    End If

                    Grd_Busqueda.Refresh()
                    Grd_Busqueda.Update()

                    ' Shifting focus to the filter box and back to the grid makes the grid regain
                    ' focus after the toggle.
                    Txt_Filtro.Select()
                    Grd_Busqueda.Select()
                End If

        End Select

    End Sub

End Class
