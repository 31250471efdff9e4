' Manages the list grids, search buttons and locked fields of the cash-register form. The
' warehouse, payment-method and refund-method grids are bound to tables in DatosCaja: the add
' handlers append a row keyed by the register code in Txt_CodCaja, and the delete handlers remove
' the first row, searching from the end, whose code matches the grid's current row. Search buttons
' open a non-modal Frm_Busqueda set up by a Caso string. Locked fields open Frm_Autorizacion
' modally and act only if the shared Autorizado flag is set when it closes. MensajeLocal shows a
' colored banner that Timer1 hides once.
Option Explicit On
Imports System.Data
Partial Public Class Frm_Caja
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Needs a grid with at least three columns. Every column is made read-only first, then only
    ''' the default-flag column of the warehouse or price-list grid is reopened, so that checkbox is
    ''' the one editable cell. Column 0 is hidden; the add handlers put the register code there.
    ''' </summary>
    Private Sub FormatearGrillas(Grilla As DataGridView)
        For Columna = 0 To Grilla.ColumnCount - 1
            Grilla.Columns(Columna).ReadOnly = True
        Next
        Grilla.Columns(0).Visible = False
        Grilla.Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Grilla.Columns(1).HeaderText = "Código"
        Grilla.Columns(2).HeaderText = "Nombre"

        ' Grids are matched by control Name, so a grid not named like these two stays fully
        ' read-only.
        If Grilla.Name = Grd_Almacen.Name Then
            Grilla.Columns("AlmacenPredeterminado").ReadOnly = False
        ElseIf Grilla.Name = Grd_ListaPrecio.Name Then
            Grilla.Columns("Predeterminada").ReadOnly = False
        End If
    End Sub
#Region "Grilla Almacen"
    Private Sub Grd_Almacen_CellValidating(sender As Object, e As DataGridViewCellValidatingEventArgs) Handles Grd_Almacen.CellValidating
        ' The new value is written into the DataRow bound to the grid row, so sorting or deleted
        ' rows in the table do not shift it onto another warehouse.
        If e.RowIndex >= 0 AndAlso e.ColumnIndex = Grd_Almacen.Columns("AlmacenPredeterminado").Index Then
            ' The grid supplies the edited checkbox value as text, so "True" parses to True; any
            ' text that does not parse leaves the row unchanged and shows the message.
            Dim valor As Boolean
            If Boolean.TryParse(e.FormattedValue.ToString(), valor) Then
                DirectCast(Grd_Almacen.Rows(e.RowIndex).DataBoundItem, DataRowView).Row("AlmacenPredeterminado") = valor
                Grd_Almacen.CurrentCell.Value = valor
                Grd_Almacen.NotifyCurrentCellDirty(True)
            Else
                MessageBox.Show("Ingrese un valor booleano válido (True o False).")
            End If
        End If
    End Sub
    Private Sub Grd_Almacen_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grd_Almacen.CellContentClick
        ' Keeps at most one default warehouse: the clicked row flips and every other row is set to
        ' False. With A=True and B=False, clicking B gives B=True, A=False; clicking B again
        ' leaves no default at all.
        If e.RowIndex >= 0 AndAlso e.ColumnIndex = Grd_Almacen.Columns("AlmacenPredeterminado").Index Then
            Dim Fila As DataGridViewRow = Grd_Almacen.Rows(e.RowIndex)
            Fila.Cells("AlmacenPredeterminado").Value = Not CBool(Fila.Cells("AlmacenPredeterminado").Value)

            For Each Fila2 As DataGridViewRow In Grd_Almacen.Rows
                If Fila2.Index <> e.RowIndex Then
                    Fila2.Cells("AlmacenPredeterminado").Value = False
                End If
            Next
        End If
    End Sub
#End Region
    ''' <summary>
    ''' Each search button follows the same pattern: Caso picks what Frm_Busqueda looks up, and Show
    ''' returns at once. This handler reads no result, so filling this form's fields happens outside
    ''' it.
    ''' </summary>
    Private Sub Btn_Busqueda_Click(sender As Object, e As EventArgs) Handles Btn_BusCaja.Click
        Dim Frm_Bus As New Frm_Busqueda()
        Frm_Bus.StartPosition = FormStartPosition.CenterScreen
        Frm_Bus.Caso = "BUSCARCAJA"
        Frm_Bus.Text = "Buscar caja"
        Frm_Bus.Lbl_Buscar.Text = "Id. caja/Nombre"
        Frm_Bus.Show()
        Frm_Bus.Txt_Filtro.Focus()
    End Sub

    ''' <summary>
    ''' Fires once per banner: it hides the panel and stops the timer, so the banner stays until the
    ''' next MensajeLocal call.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    ''' <summary>
    ''' The parameter Mensaje shadows the banner control of the same name, which is why the control
    ''' is reached through Me.Mensaje. Warnings show red for 10 seconds, successes green for 5
    ''' seconds; any other Tipo value changes nothing.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 10000
                Timer1.Start()
            Case Globales.TipoMensaje.Exito
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 5000
                Timer1.Start()
        End Select
    End Sub

    Private Sub Btn_busubicacion_Click(sender As Object, e As EventArgs) Handles Btn_busubicacion.Click
        Dim Frm_Bus As New Frm_Busqueda()
        Frm_Bus.StartPosition = FormStartPosition.CenterScreen
        Frm_Bus.Caso = "DEPARTAMENTOCAJA"
        Frm_Bus.Text = "Buscar departamento"
        Frm_Bus.Lbl_Buscar.Text = "Id. departamento/Descripción"
        Frm_Bus.Show()
        Frm_Bus.Txt_Filtro.Focus()
    End Sub

    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Btn_BusSerieSap.Click
        Dim Frm_Bus As New Frm_Busqueda()
        Frm_Bus.StartPosition = FormStartPosition.CenterScreen
        Frm_Bus.Caso = "BUSCARSERIESAP"
        Frm_Bus.Text = "Buscar serie SAP"
        Frm_Bus.Lbl_Buscar.Text = "Número/Nombre"
        Frm_Bus.Show()
        Frm_Bus.Txt_Filtro.Focus()
    End Sub

    Private Sub Btn_ToolStrip_busqueda_Click(sender As Object, e As EventArgs) Handles btn_BusqAlmacen.Click
        Dim Frm_Bus As New Frm_Busqueda()
        Frm_Bus.StartPosition = FormStartPosition.CenterScreen
        Frm_Bus.Caso = "BUSCARALMACENSAPCAJAS"
        Frm_Bus.Text = "Buscar almacen"
        Frm_Bus.Lbl_Buscar.Text = "Id. almacen/Nombre"
        Frm_Bus.Show()
        Frm_Bus.Txt_Filtro.Focus()
    End Sub

    ''' <summary>
    ''' Adds the typed warehouse only if the code is not empty and not already in the grid. On a
    ''' duplicate the inputs are cleared and no row is added. The fourth value False means a new
    ''' warehouse never starts as the default.
    ''' </summary>
    Private Sub Btn_Agregar_Click(sender As Object, e As EventArgs) Handles Btn_AgregarAlmacen.Click
        Try
            If txt_IdAlmacen.TextLength = 0 Then
                MensajeLocal("Debe ingresar un  código de almacen", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If
            If Existe(Grd_Almacen, txt_IdAlmacen.Text) Then
                MensajeLocal("El almacen ya ha sido agregado", Globales.TipoMensaje.Advertencia)
                txt_IdAlmacen.Text = ""
                txt_DescripcionAlm.Text = ""
                Exit Sub
            End If
            DatosCaja.Tables("Almacenes").Rows.Add(Txt_CodCaja.Text, txt_IdAlmacen.Text, txt_DescripcionAlm.Text, False)
            ' The grid is rebound to the same table after every add.
            Grd_Almacen.DataSource = DatosCaja.Tables("Almacenes")
            txt_IdAlmacen.Text = ""
            txt_DescripcionAlm.Text = ""
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Compares against cell 1, the code column, of every grid row, so a match is on the code only
    ''' and never on the name.
    ''' </summary>
    Private Function Existe(ByVal Grilla As DataGridView, ByVal Codigo As String) As Boolean
        For i = 0 To Grilla.RowCount - 1
            If Grilla.Rows(i).Cells(1).Value = Codigo Then
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Removes one row: the last row in the table whose code equals the grid's current row code.
    ''' The loop exits after the first match.
    ''' </summary>
    Private Sub Btn_Del_Click(sender As Object, e As EventArgs) Handles Btn_EliminarAlmacen.Click
        Try
            If Grd_Almacen.Rows.Count = 0 Then Exit Sub
            Dim Buscado = Grd_Almacen.CurrentRow.Cells(1).Value
            For i = DatosCaja.Tables("Almacenes").Rows.Count - 1 To 0 Step -1
                Try
                    ' Delete leaves an already-committed row in Rows with state Deleted, so such
                    ' rows must be skipped; reading their fields would throw.
                    If DatosCaja.Tables("Almacenes").Rows(i).RowState <> DataRowState.Deleted Then
                        If DatosCaja.Tables("Almacenes").Rows(i)(1) = Buscado Then
                            DatosCaja.Tables("Almacenes").Rows(i).Delete()
                            Exit For
                        End If
                    End If
                Catch
                End Try
            Next
        Catch
        End Try
    End Sub

    Private Sub btn_BusqFPago_Click(sender As Object, e As EventArgs) Handles btn_BusqFPago.Click
        Dim Frm_Bus As New Frm_Busqueda()
        Frm_Bus.StartPosition = FormStartPosition.CenterScreen
        Frm_Bus.Caso = "BUSCARFPAGOCAJAS"
        Frm_Bus.Text = "Buscar forma de pago"
        Frm_Bus.Lbl_Buscar.Text = "Id. forma de pago/Nombre"
        Frm_Bus.Show()
        Frm_Bus.Txt_Filtro.Focus()
    End Sub

    ''' <summary>
    ''' Same flow as the warehouse add, but FormaPago rows take three values and carry no default
    ''' flag.
    ''' </summary>
    Private Sub Btn_AgregarFormaPago_Click(sender As Object, e As EventArgs) Handles Btn_AgregarFormaPago.Click
        Try
            If txt_IdFPago.TextLength = 0 Then
                MensajeLocal("Debe ingresar un  código de forma de pago", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If
            If Existe(Grd_FormaPago, txt_IdFPago.Text) Then
                MensajeLocal("La forma de pago ya ha sido agregada", Globales.TipoMensaje.Advertencia)
                txt_IdFPago.Text = ""
                txt_DescripcionFPago.Text = ""
                Exit Sub
            End If
            DatosCaja.Tables("FormaPago").Rows.Add(Txt_CodCaja.Text, txt_IdFPago.Text, txt_DescripcionFPago.Text)
            Grd_FormaPago.DataSource = DatosCaja.Tables("FormaPago")
            txt_IdFPago.Text = ""
            txt_DescripcionFPago.Text = ""
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Uses RemoveAt, which drops the row from the collection at once, unlike Delete in the
    ''' warehouse handler, which keeps a committed row marked Deleted.
    ''' </summary>
    Private Sub Btn_EliminarFormaPago_Click(sender As Object, e As EventArgs) Handles Btn_EliminarFormaPago.Click
        Try
            If Grd_FormaPago.Rows.Count = 0 Then Exit Sub
            Dim Buscado = Grd_FormaPago.CurrentRow.Cells(1).Value
            For i = DatosCaja.Tables("FormaPago").Rows.Count - 1 To 0 Step -1
                Try
                    If DatosCaja.Tables("FormaPago").Rows(i).RowState <> DataRowState.Deleted Then
                        If DatosCaja.Tables("FormaPago").Rows(i)(1) = Buscado Then
                            DatosCaja.Tables("FormaPago").Rows.RemoveAt(i)
                            Exit For
                        End If
                    End If
                Catch
                End Try
            Next

        Catch
        End Try
    End Sub

    Private Sub Btn_BusEncargado_Click(sender As Object, e As EventArgs) Handles Btn_BusEncargado.Click
        Dim Frm_Bus As New Frm_Busqueda()
        Frm_Bus.StartPosition = FormStartPosition.CenterScreen
        Frm_Bus.Caso = "BUSCARENCARGADO"
        Frm_Bus.Text = "Buscar Encargado"
        Frm_Bus.Lbl_Buscar.Text = "Id. Encargado/Nombre"
        Frm_Bus.Show()
        Frm_Bus.Txt_Filtro.Focus()
    End Sub

    ''' <summary>
    ''' Only the exact text "SI" enables the manager search; any other choice also clears the
    ''' manager code and name so no stale manager stays.
    ''' </summary>
    Private Sub cbo_Encargado_SelectedValueChanged(sender As Object, e As EventArgs) Handles cbo_Encargado.SelectedValueChanged
        If cbo_Encargado.Text = "SI" Then
            Btn_BusEncargado.Enabled = True
        Else
            Btn_BusEncargado.Enabled = False
            txt_EncargadoCaja.Text = ""
            Lbl_NomEncargado.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Autorizado is reset before the modal dialog so an earlier approval cannot unlock the
    ''' checkbox. ShowDialog blocks until Frm_Autorizacion closes, and the flag is reset again after
    ''' use, so one approval unlocks the IGTF checkbox once.
    ''' </summary>
    Private Sub Label18_Click(sender As Object, e As EventArgs) Handles Label18.Click
        Autorizado = False
        Frm_Autorizacion.Caso = "CambioIGTFCaja"
        Frm_Autorizacion.StartPosition = FormStartPosition.CenterScreen
        Frm_Autorizacion.ShowDialog()
        Frm_Autorizacion.TopMost = True
        If Autorizado Then
            Autorizado = False
            Chk_IGTF.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Key handling for the four POS correlative boxes is sent to Globales.SoloNumEntero.
    ''' </summary>
    Private Sub Txt_NumSerieFactPOS_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_NumSerieFactPOS.KeyDown
        Globales.SoloNumEntero(sender, e)
    End Sub

    Private Sub Txt_NumFactPOS_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_NumFactPOS.KeyDown
        Globales.SoloNumEntero(sender, e)
    End Sub
    Private Sub Txt_NumSerieNCPOS_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_NumSerieNCPOS.KeyDown
        Globales.SoloNumEntero(sender, e)
    End Sub

    Private Sub Txt_NumNCPOS_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_NumNCPOS.KeyDown
        Globales.SoloNumEntero(sender, e)
    End Sub

    ''' <summary>
    ''' Reads Autorizado after the dialog closes and, if it is set, resets it and enables the
    ''' merchant checkbox.
    ''' </summary>
    Private Sub Label26_Click(sender As Object, e As EventArgs) Handles Label26.Click
        Frm_Autorizacion.Caso = "CambioCorrelativoPOS"
        Frm_Autorizacion.StartPosition = FormStartPosition.CenterScreen
        Frm_Autorizacion.ShowDialog()
        Frm_Autorizacion.TopMost = True
        If Autorizado Then
            Autorizado = False
            Chk_MerchantCaja.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the submodel list only when the chosen model differs from impresoraActual, so
    ''' selecting the same model again keeps the current submodel.
    ''' </summary>
    Private Sub Cbo_impresora_SelectedValueChanged(sender As Object, e As EventArgs) Handles Cbo_impresora.SelectedValueChanged
        If Cbo_impresora.SelectedItem <> impresoraActual Then
            cbo_submodeloImpresora.Items.Clear()
            LlenarComboSubmodeloImpresora(Cbo_impresora.SelectedItem)
            ' Index 0 always exists because LlenarComboSubmodeloImpresora adds at least one item
            ' for any model.
            cbo_submodeloImpresora.SelectedIndex = 0
            impresoraActual = Cbo_impresora.SelectedItem
        End If
    End Sub

    Private Sub LlenarComboSubmodeloImpresora(ByVal modelo As String)
        ' Both sides are upper-cased, so the match ignores case and "bematech" selects the same
        ' branch as "BemaTech".
        Select Case UCase(modelo)
            Case UCase("FACTORY HKA")
                cbo_submodeloImpresora.Items.Add("SRP-812")
                cbo_submodeloImpresora.Items.Add("HKA-80")
                cbo_submodeloImpresora.Items.Add("DT-230")
                cbo_submodeloImpresora.Items.Add("PP9")
                cbo_submodeloImpresora.Items.Add("PP9 PLUS")
                cbo_submodeloImpresora.Items.Add("P3100DL")
                cbo_submodeloImpresora.Items.Add("SRP-350")
                cbo_submodeloImpresora.Items.Add("HKA-112")
                cbo_submodeloImpresora.Items.Add("HSP7000")
                cbo_submodeloImpresora.Items.Add("TALLY 1125")

                cbo_submodeloImpresora.Items.Add("TALLY 1140")
                cbo_submodeloImpresora.Items.Add("SRP-270")
                cbo_submodeloImpresora.Items.Add("SRP-280")
                cbo_submodeloImpresora.Items.Add("OKI 1120")
                cbo_submodeloImpresora.Items.Add("PP1F3")
                cbo_submodeloImpresora.Items.Add("KUBE")
            Case UCase("BemaTech")
                cbo_submodeloImpresora.Items.Add("MP-4000")
                cbo_submodeloImpresora.Items.Add("SOLUX SX-MP4200")
            Case UCase("Factura Elect")
                cbo_submodeloImpresora.Items.Add("NOVUS")
                cbo_submodeloImpresora.Items.Add("UNIDIGITAL")
                cbo_submodeloImpresora.Items.Add("FHKA ELECT")
            ' An unknown model gets a single submodel equal to its own upper-cased name, for
            ' example "abc" gives "ABC".
            Case Else
                cbo_submodeloImpresora.Items.Add(UCase(modelo))
        End Select
    End Sub

    Private Sub Btn_BuscarFormaReintegro_Click(sender As Object, e As EventArgs) Handles Btn_BuscarFormaReintegro.Click
        Dim Frm_Bus As New Frm_Busqueda()
        Frm_Bus.StartPosition = FormStartPosition.CenterScreen
        Frm_Bus.Caso = "BUSCARFORMAREINTEGROCAJAS"
        Frm_Bus.Text = "Buscar forma de reintegro"
        Frm_Bus.Lbl_Buscar.Text = "Id. forma de reintegro/Nombre"
        Frm_Bus.Show()
        Frm_Bus.Txt_Filtro.Focus()
    End Sub

    ''' <summary>
    ''' Same flow as the payment-method add, writing to the FormaReintegro table and grid.
    ''' </summary>
    Private Sub Btn_AgregarFormaReintegro_Click(sender As Object, e As EventArgs) Handles Btn_AgregarFormaReintegro.Click
        Try
            If Txt_ID_FormaReintegro.TextLength = 0 Then
                MensajeLocal("Debe ingresar un  código de forma de pago", Globales.TipoMensaje.Advertencia)
                Exit Sub
            End If
            If Existe(Grd_FormaReintegro, Txt_ID_FormaReintegro.Text) Then
                MensajeLocal("La forma de pago ya ha sido agregada", Globales.TipoMensaje.Advertencia)
                Txt_ID_FormaReintegro.Text = ""
                Txt_Nombre_FormaReintegro.Text = ""
                Exit Sub
            End If
            DatosCaja.Tables("FormaReintegro").Rows.Add(Txt_CodCaja.Text, Txt_ID_FormaReintegro.Text, Txt_Nombre_FormaReintegro.Text)
            Grd_FormaReintegro.DataSource = DatosCaja.Tables("FormaReintegro")
            Txt_ID_FormaReintegro.Text = ""
            Txt_Nombre_FormaReintegro.Text = ""
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Like the payment-method delete, removes the first match found from the end with RemoveAt.
    ''' </summary>
    Private Sub Btn_EliminarFormaReintegro_Click(sender As Object, e As EventArgs) Handles Btn_EliminarFormaReintegro.Click
        Try
            If Grd_FormaReintegro.Rows.Count = 0 Then Exit Sub
            Dim Buscado = Grd_FormaReintegro.CurrentRow.Cells(1).Value
            For i = DatosCaja.Tables("FormaReintegro").Rows.Count - 1 To 0 Step -1
                Try
                    If DatosCaja.Tables("FormaReintegro").Rows(i).RowState <> DataRowState.Deleted Then
                        If DatosCaja.Tables("FormaReintegro").Rows(i)(1) = Buscado Then
                            DatosCaja.Tables("FormaReintegro").Rows.RemoveAt(i)
                            Exit For
                        End If
                    End If
                Catch
                End Try
            Next

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves all thirteen labels. Each label's Tag must be an integer key in the
    ''' dictionary below, because the value is used directly as the lookup key. For example, a label
    ''' whose Tag is 5 unlocks Txt_NumFactPOS.
    ''' </summary>
    Private Sub CambiarCorrelativoInterno_Click(sender As Object, e As EventArgs) Handles Lbl_NroNC_POS.Click, Lbl_NroSeriePOS_NC.Click, Lbl_NroFact_POS.Click,
                                                Lbl_NroSeriePOS_Fact.Click, Lbl_CodSeriePOS.Click, Lbl_NroSeriePOS_ND.Click, Lbl_NroND_POS.Click,
                                                Lbl_NC_NF.Click, Lbl_Fact_NF.Click, Lbl_PaseBobeda.Click, Lbl_Cotizacion.Click, Lbl_Anticipo.Click,
                                                Lbl_ReciboCobro.Click
        Frm_Autorizacion.Caso = "CambioCorrelativoPOS"
        Frm_Autorizacion.StartPosition = FormStartPosition.CenterScreen
        Frm_Autorizacion.ShowDialog()
        Frm_Autorizacion.TopMost = True
        If Autorizado Then
            Autorizado = False
            ' Key 12 is not in the map, so a wired label must not use that Tag; a missing key
            ' makes the lookup throw KeyNotFoundException.
            Dim dicTextBox = New Dictionary(Of Integer, TextBox) From {
                {1, Txt_CodSeriePOS},
                {2, Txt_NumSerieFactPOS},
                {3, Txt_NumSerieNCPOS},
                {4, Txt_NumSerieNDPOS},
                {5, Txt_NumFactPOS},
                {6, Txt_NumNCPOS},
                {7, Txt_NumNDPOS},
                {8, Txt_NroPaseBoveda},
                {9, Txt_NroReciboCobro},
                {10, Txt_NroCotizacion},
                {11, Txt_NroReciboAnticipo},
                {13, Txt_NroFactura_NF},
                {14, Txt_NroNC_NF}
            }
            ' sender.tag is resolved by late binding, so a Tag that is missing or cannot be
            ' converted fails here, after the approval has already been spent.
            Dim TxtCorrelativo As TextBox = dicTextBox(sender.tag)
            TxtCorrelativo.Enabled = True
            TxtCorrelativo.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the handler above, but uses the "CambioNumero" authorization case and a
    ''' four-entry map. A label whose Tag is 4 unlocks Txt_NroActualControlFact.
    ''' </summary>
    Private Sub CambiarCorrelativo_Click(sender As Object, e As EventArgs) Handles Lbl_NroNCActual.Click, Lbl_NroFactActual.Click, Lbl_NroControlFactActual.Click, Lbl_NroNDActual.Click
        Frm_Autorizacion.Caso = "CambioNumero"
        Frm_Autorizacion.StartPosition = FormStartPosition.CenterScreen
        Frm_Autorizacion.ShowDialog()
        Frm_Autorizacion.TopMost = True
        If Autorizado Then
            Autorizado = False
            Dim dicTextBox = New Dictionary(Of Integer, TextBox) From {
                {1, Txt_NumActualFact},
                {2, Txt_NroActualNC},
                {3, Txt_NroActualND},
                {4, Txt_NroActualControlFact}
            }
            Dim TxtCorrelativo As TextBox = dicTextBox(sender.tag)
            TxtCorrelativo.Enabled = True
            TxtCorrelativo.Focus()
        End If
    End Sub
End Class
