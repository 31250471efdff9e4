' Fills the supplier credit note form from data sets and decides which controls can be used.
' AsignarNotaCreditoProveedor copies the single HDR row of DatosNotaCreditoProveedor into the
' controls, reloads the supplier and warehouse, and derives a status from the Anulado and
' DocPreliminar columns. When LINE has rows, it also binds the grid and totals it. On the invoice
' path, the invoice search fills DatosFactProveedor, then AsignarFacturaProveedor clears the form
' and turns a copy of that invoice into the note's data. The supplier search follows the same
' pattern: it reads the shared Ds_GBusqueda after a modal dialog closes, copies it, then resets
' it.
Imports NORVALOR_ComponentesVisuales

Imports BELRINIA.InterconectadosLib


Imports System.Data.OleDb
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.SqlClient
Imports Newtonsoft.Json

Partial Public Class Frm_NotaCreditoDeProveedor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only row 0 of HDR is read, so the method expects one header per note. Each DBNull column
    ''' becomes an empty text, today's date, index -1 or zero instead of a value.
    ''' </summary>
    Private Sub AsignarNotaCreditoProveedor()

        If DatosNotaCreditoProveedor.Tables("HDR").Rows.Count > 0 Then
            ' The flag stays False while the header is pushed into the controls. It is set back to
            ' True at the end, with IndiceMonedaAnterior, only when LINE has rows; with no lines
            ' it is left False.
            BanderaCambioMoneda = False


            If IsDBNull(DatosNotaCreditoProveedor.Tables("HDR").Rows(0)("NumDoc")) Then
                Txt_NumDocumento.Text = ""
            Else
                Txt_NumDocumento.Text = DatosNotaCreditoProveedor.Tables("HDR").Rows(0)("NumDoc")
            End If

            If IsDBNull(DatosNotaCreditoProveedor.Tables("HDR").Rows(0)("Id_Proveedor")) Then
                Txt_CodProveedor.Text = ""
            Else
                Txt_CodProveedor.Text = DatosNotaCreditoProveedor.Tables("HDR").Rows(0)("Id_Proveedor")
            End If

            If IsDBNull(DatosNotaCreditoProveedor.Tables("HDR").Rows(0)("NombreProvedor")) Then
                Me.lbl_NombreProveedor.Text = ""
            Else
                Me.lbl_NombreProveedor.Text = DatosNotaCreditoProveedor.Tables("HDR").Rows(0)("NombreProvedor")
            End If

            ' The code may be empty here when Id_Proveedor was DBNull. The lookup result is
            ' applied only if it returns at least one row.
            Dim ds_Proveedor As DataSet = Globales.Ws.GetProveedorByCodigo(Txt_CodProveedor.Text)

            If ds_Proveedor.Tables.Count > 0 AndAlso ds_Proveedor.Tables(0).Rows.Count > 0 Then
                ' AsignarProveedor rewrites the code and name text boxes from the supplier record
                ' and loads InfoProveedor. The three checks below then replace its withholding
                ' flags with what this note stored.
                AsignarProveedor(ds_Proveedor)

                If Not IsDBNull(DatosNotaCreditoProveedor.Tables("HDR").Rows(0)("PorcRetIVA")) Then
                    InfoProveedor.PorcRetIVA = DatosNotaCreditoProveedor.Tables("HDR").Rows(0)("PorcRetIVA")
                    ' The flag follows the stored percentage, e.g. 75 gives True and 0 gives
                    ' False. A DBNull column leaves the value that came from the supplier record.
                    InfoProveedor.RetencionIVA = InfoProveedor.PorcRetIVA > 0
                End If

                If Not IsDBNull(DatosNotaCreditoProveedor.Tables("HDR").Rows(0)("MontoISLR")) Then
                    ' Only the sign of the stored amount matters here; a positive MontoISLR turns
                    ' the ISLR withholding on, and zero turns it off.
                    InfoProveedor.RetencionISLR = DatosNotaCreditoProveedor.Tables("HDR").Rows(0)("MontoISLR") > 0
                End If

                If Not IsDBNull(DatosNotaCreditoProveedor.Tables("HDR").Rows(0)("MontoRRMM")) Then
                    InfoProveedor.RetencionRRMM = DatosNotaCreditoProveedor.Tables("HDR").Rows(0)("MontoRRMM") > 0
                End If
            End If

            If IsDBNull(DatosNotaCreditoProveedor.Tables("HDR").Rows(0)("CodAlmacen")) Then
                Txt_CodAlmacen.Text = ""
            Else
                Txt_CodAlmacen.Text = DatosNotaCreditoProveedor.Tables("HDR").Rows(0)("CodAlmacen")
            End If

            ' The warehouse is loaded from the code just written into Txt_CodAlmacen, so it must
            ' run after that assignment.
            Almacen.CargarAlmacen(Txt_CodAlmacen.Text)

            If IsDBNull(DatosNotaCreditoProveedor.Tables("HDR").Rows(0)("NomAlmacen")) Then
                Me.Lbl_Almacen.Text = ""
            Else
                Me.Lbl_Almacen.Text = DatosNotaCreditoProveedor.Tables("HDR").Rows(0)("NomAlmacen")
            End If

            If IsDBNull(DatosNotaCreditoProveedor.Tables("HDR").Rows(0)("Referencia")) Then
                Me.Txt_Referencia.Text = ""
            Else
                Me.Txt_Referencia.Text = DatosNotaCreditoProveedor.Tables("HDR").Rows(0)("Referencia")
            End If

            If IsDBNull(DatosNotaCreditoProveedor.Tables("HDR").Rows(0)("Referencia2")) Then
                Me.Txt_Referencia2.Text = ""
            Else
                Me.Txt_Referencia2.Text = DatosNotaCreditoProveedor.Tables("HDR").Rows(0)("Referencia2")
            End If

            If IsDBNull(DatosNotaCreditoProveedor.Tables("HDR").Rows(0)("FechaContabilizacion")) Then
                DP_FechaContabilizacion.Value = Date.Today
            Else
                DP_FechaContabilizacion.Value = DatosNotaCreditoProveedor.Tables("HDR").Rows(0)("FechaContabilizacion")
            End If

            If IsDBNull(DatosNotaCreditoProveedor.Tables("HDR").Rows(0)("FechaRecepcion")) Then
                DP_FechaRecepcion.Value = Date.Today
            Else
                DP_FechaRecepcion.Value = DatosNotaCreditoProveedor.Tables("HDR").Rows(0)("FechaRecepcion")
            End If

            If IsDBNull(DatosNotaCreditoProveedor.Tables("HDR").Rows(0)("FechaVencimiento")) Then
                DP_FechaVencimeiento.Value = Date.Today
            Else
                DP_FechaVencimeiento.Value = DatosNotaCreditoProveedor.Tables("HDR").Rows(0)("FechaVencimiento")
            End If


            If IsDBNull(DatosNotaCreditoProveedor.Tables("HDR").Rows(0)("Comentario")) Then
                Me.Txt_comentario.Text = ""
            Else
                Me.Txt_comentario.Text = DatosNotaCreditoProveedor.Tables("HDR").Rows(0)("Comentario")
            End If
            If IsDBNull(DatosNotaCreditoProveedor.Tables("HDR").Rows(0)("Moneda")) Then
                Cmb_Moneda.SelectedIndex = -1
            Else
                Me.Cmb_Moneda.SelectedItem = DatosNotaCreditoProveedor.Tables("HDR").Rows(0)("Moneda")
            End If

            If IsDBNull(DatosNotaCreditoProveedor.Tables("HDR").Rows(0)("Tasa")) Then
                ' A missing rate is shown as zero with two decimals, the same format used for a
                ' stored rate.
                Txt_Tasa.Text = FormatNumber(0, 2)
            Else
                Txt_Tasa.Text = FormatNumber(DatosNotaCreditoProveedor.Tables("HDR").Rows(0)("Tasa"), 2)
            End If

            If IsDBNull(DatosNotaCreditoProveedor.Tables("HDR").Rows(0)("TipoNota")) Then
                Cbo_TipoDoc.SelectedIndex = 0
            Else
                ' A DBNull type selects the first entry of Cbo_TipoDoc; otherwise the entry whose
                ' value matches TipoNota is chosen.
                Cbo_TipoDoc.SelectedValue = DatosNotaCreditoProveedor.Tables("HDR").Rows(0)("TipoNota")
            End If

            ' The box is blanked first, so it ends up filled only when ObjTypeBase is "18" and
            ' NumDocBase has a value.
            Txt_Factura.Text = ""

            If IsDBNull(DatosNotaCreditoProveedor.Tables("HDR").Rows(0)("ObjTypeBase")) Then
                Txt_Factura.Text = ""
            Else
                If DatosNotaCreditoProveedor.Tables("HDR").Rows(0)("ObjTypeBase") = "18" Then
                    If IsDBNull(DatosNotaCreditoProveedor.Tables("HDR").Rows(0)("NumDocBase")) Then
                        Txt_Factura.Text = ""
                    Else
                        Txt_Factura.Text = DatosNotaCreditoProveedor.Tables("HDR").Rows(0)("NumDocBase")
                        ' The base invoice is fetched again by its number and kept in
                        ' DatosFactProveedor for later use by the form.
                        DatosFactProveedor = Globales.Ws.GetNotaCreditoProveedorFromFacturaProveedorById(Txt_Factura.Text)
                    End If
                End If
            End If

            If IsDBNull(DatosNotaCreditoProveedor.Tables("HDR").Rows(0)("PorcDescFin")) Then
                PorcDescFin = 0
            Else
                ' When PorcDescFin is DBNull, only the field is zeroed and the text box keeps
                ' whatever it showed before.
                Txt_PorcDescFin.Text = FormatNumber(DatosNotaCreditoProveedor.Tables("HDR").Rows(0)("PorcDescFin"), 2)
                PorcDescFin = DatosNotaCreditoProveedor.Tables("HDR").Rows(0)("PorcDescFin")
            End If


            ' The status is decided in a fixed order. Anulado "Y" (any case) means voided, "C"
            ' means a cancelling document, and otherwise DocPreliminar decides. DBNull and False
            ' both show "Guardado", but only False enables Anular and Duplicar.
            If UCase(DatosNotaCreditoProveedor.Tables("HDR").Rows(0)("Anulado")) = "Y" Then
                Me.Btn_Anular.Enabled = False
                Me.Btn_Duplicar.Enabled = False
                Txt_PorcDescFin.Enabled = False
                Txt_DescuentoFin.Enabled = False

                Me.Lbl_Estatus.Text = "Anulado"
                Me.Lbl_Estatus.ForeColor = Color.Red
            Else
                If UCase(DatosNotaCreditoProveedor.Tables("HDR").Rows(0)("Anulado")) = "C" Then
                    Me.Btn_Anular.Enabled = False
                    Me.Btn_Duplicar.Enabled = False
                    Txt_PorcDescFin.Enabled = False
                    Txt_DescuentoFin.Enabled = False

                    ' A "C" note shows the number of the document it cancels, taken from
                    ' NumDocReferenciaAnulacion.
                    Me.Lbl_Estatus.Text = $"Anulación Doc. Nro.{DatosNotaCreditoProveedor.Tables("HDR").Rows(0)("NumDocReferenciaAnulacion")}"
                    Me.Lbl_Estatus.ForeColor = Color.Red
                Else
                    If IsDBNull(DatosNotaCreditoProveedor.Tables("HDR").Rows(0)("DocPreliminar")) Then
                        Me.Btn_Anular.Enabled = False
                        Me.Btn_Duplicar.Enabled = False
                        Txt_PorcDescFin.Enabled = False
                        Txt_DescuentoFin.Enabled = False

                        Me.Lbl_Estatus.Text = "Guardado"
                        Me.Lbl_Estatus.ForeColor = Color.Green
                    ElseIf DatosNotaCreditoProveedor.Tables("HDR").Rows(0)("DocPreliminar") Then
                        Me.Btn_Anular.Enabled = False
                        Me.Btn_Duplicar.Enabled = False
                        Txt_PorcDescFin.Enabled = True
                        Txt_DescuentoFin.Enabled = True

                        Me.Lbl_Estatus.Text = "Preliminar"
                        Me.Lbl_Estatus.ForeColor = Color.Yellow

                        NumDocPreliminar = Txt_NumDocumento.Text
                    Else
                        Me.Btn_Anular.Enabled = True
                        Me.Btn_Duplicar.Enabled = True
                        Txt_PorcDescFin.Enabled = False
                        Txt_DescuentoFin.Enabled = False

                        Me.Lbl_Estatus.Text = "Guardado"
                        Me.Lbl_Estatus.ForeColor = Color.Green
                    End If
                End If
            End If

            ' All grid binding, edit permissions, totals and the currency flag reset depend on
            ' LINE having rows. A note without lines keeps the enable states set above and is not
            ' totalled.
            If DatosNotaCreditoProveedor.Tables("LINE").Rows.Count > 0 Then
                Grd_Articulos.DataSource = DatosNotaCreditoProveedor.Tables("LINE")
                DarFormatoNotaCreditoProveedor()
                ' The draft check compares the label text set above. Changing the "Preliminar"
                ' wording in one place without the other would lock a draft like a saved note.
                If Lbl_Estatus.Text = "Preliminar" Then
                    Btn_Guardar.Enabled = True
                    Btn_Preliminar.Enabled = True
                    Btn_Anular.Enabled = False
                    Btn_Duplicar.Enabled = False
                    Btn_Imprimir.Enabled = False

                    Txt_PorcDescFin.Enabled = True
                    Txt_DescuentoFin.Enabled = True

                    Btn_BuscarFactura.Enabled = False
                    Btn_Provedor.Enabled = True
                    Btn_BucarAlmacen.Enabled = True

                    Txt_Referencia.Enabled = True
                    Txt_Referencia2.Enabled = True
                    ' Even a draft keeps rate and currency locked; only the references, dates,
                    ' supplier, warehouse, financial discount and lines stay editable.
                    Txt_Tasa.Enabled = False
                    Cmb_Moneda.Enabled = False
                    DP_FechaContabilizacion.Enabled = True
                    DP_FechaRecepcion.Enabled = True
                    DP_FechaVencimeiento.Enabled = True

                    Btn_BusquedaArticulo.Enabled = True
                    Btn_Agregar.Enabled = True
                    Btn_Eliminar.Enabled = True
                    Grd_Articulos.Enabled = True
                Else
                    Btn_Guardar.Enabled = False
                    Btn_Preliminar.Enabled = False
                    Btn_Imprimir.Enabled = True

                    Txt_PorcDescFin.Enabled = False
                    Txt_DescuentoFin.Enabled = False

                    Btn_BuscarFactura.Enabled = False
                    Btn_Provedor.Enabled = False
                    Btn_BucarAlmacen.Enabled = False

                    Txt_Referencia.Enabled = False
                    Txt_Referencia2.Enabled = False
                    Txt_Tasa.Enabled = False
                    Cmb_Moneda.Enabled = False
                    DP_FechaContabilizacion.Enabled = False
                    DP_FechaRecepcion.Enabled = False
                    DP_FechaVencimeiento.Enabled = False

                    Btn_BusquedaArticulo.Enabled = False
                    Btn_Agregar.Enabled = False
                    Btn_Eliminar.Enabled = False
                    Grd_Articulos.Enabled = False
                End If

                ' Totals are computed after the grid is bound and formatted, so they cover the
                ' lines just loaded.
                TotalizarLineas()

                BanderaCambioMoneda = True
                ' Records the currency index the note loaded with, once the combo box holds its
                ' final value.
                IndiceMonedaAnterior = Cmb_Moneda.SelectedIndex
            End If
        End If

    End Sub

    ''' <summary>
    ''' The invoice is applied only if DatosFactProveedor has an HDR row after the search. If
    ''' applying it throws, the note data is cleared and the message is shown instead of
    ''' propagating.
    ''' </summary>
    Private Sub Btn_BuscarFactura_Click(sender As Object, e As EventArgs) Handles Btn_BuscarFactura.Click

        BuscarFacturaProveedor()

        If DatosFactProveedor.Tables.Count > 0 Then
            If DatosFactProveedor.Tables("HDR").Rows.Count > 0 Then
                Try
                    AsignarFacturaProveedor()
                Catch ex As Exception
                    DatosNotaCreditoProveedor.Clear()
                    MsgBox(ex.Message)
                End Try
            End If
        End If

    End Sub

    ''' <summary>
    ''' Ds_GBusqueda is read once ShowDialog returns. DatosFactProveedor is replaced only when that
    ''' result has rows; otherwise it keeps what it held before the search.
    ''' </summary>
    Private Sub BuscarFacturaProveedor()
        Dim Buscar As New Frm_Busqueda
        Buscar.StartPosition = FormStartPosition.CenterScreen
        Buscar.Caso = "FACTURA_PROVEEDOR_A_NOTA_CREDITO_PROVEEDOR"
        Buscar.Text = "Buscar Factura de Proveedor"
        Buscar.Lbl_Buscar.Text = "Codigo"

        Buscar.ShowDialog()

        If Ds_GBusqueda.Tables.Count > 0 Then
            If Ds_GBusqueda.Tables(0).Rows.Count > 0 Then
                ' A copy is taken because the Reset below empties Ds_GBusqueda itself.
                DatosFactProveedor = Ds_GBusqueda.Copy
            End If
        End If

        ' Resetting drops tables and relations, so the next search starts from an empty shared
        ' data set.
        Ds_GBusqueda.Reset()
    End Sub

    ''' <summary>
    ''' LimpiarControles runs first, so fields the invoice does not set start blank. The header is
    ''' copied much like a note's, but the invoice number goes into Txt_Factura and Txt_NumDocumento
    ''' is left alone.
    ''' </summary>
    Private Sub AsignarFacturaProveedor()
        If DatosFactProveedor.Tables("HDR").Rows.Count > 0 Then
            LimpiarControles()
            If IsDBNull(DatosFactProveedor.Tables("HDR").Rows(0)("NumDoc")) Then
                Txt_Factura.Text = ""
            Else
                Txt_Factura.Text = DatosFactProveedor.Tables("HDR").Rows(0)("NumDoc")
            End If

            If IsDBNull(DatosFactProveedor.Tables("HDR").Rows(0)("Id_Proveedor")) Then
                Txt_CodProveedor.Text = ""
            Else
                Txt_CodProveedor.Text = DatosFactProveedor.Tables("HDR").Rows(0)("Id_Proveedor")
            End If

            If IsDBNull(DatosFactProveedor.Tables("HDR").Rows(0)("NombreProvedor")) Then
                Me.lbl_NombreProveedor.Text = ""
            Else
                Me.lbl_NombreProveedor.Text = DatosFactProveedor.Tables("HDR").Rows(0)("NombreProvedor")
            End If

            ' The supplier's withholdings come from its record, as when a note is loaded; its own
            ' button stays off on this path.
            AsignarProveedor(Globales.Ws.GetProveedorByCodigo(Txt_CodProveedor.Text))

            If IsDBNull(DatosFactProveedor.Tables("HDR").Rows(0)("CodAlmacen")) Then
                Txt_CodAlmacen.Text = ""
            Else
                Txt_CodAlmacen.Text = DatosFactProveedor.Tables("HDR").Rows(0)("CodAlmacen")
            End If

            Almacen.CargarAlmacen(Txt_CodAlmacen.Text)

            If IsDBNull(DatosFactProveedor.Tables("HDR").Rows(0)("NomAlmacen")) Then
                Me.Lbl_Almacen.Text = ""
            Else
                Me.Lbl_Almacen.Text = DatosFactProveedor.Tables("HDR").Rows(0)("NomAlmacen")
            End If

            If IsDBNull(DatosFactProveedor.Tables("HDR").Rows(0)("FechaContabilizacion")) Then
                DP_FechaContabilizacion.Value = Today
            Else
                DP_FechaContabilizacion.Value = DatosFactProveedor.Tables("HDR").Rows(0)("FechaContabilizacion")
            End If

            If IsDBNull(DatosFactProveedor.Tables("HDR").Rows(0)("FechaRecepcion")) Then
                DP_FechaRecepcion.Value = Date.Today
            Else
                DP_FechaRecepcion.Value = DatosFactProveedor.Tables("HDR").Rows(0)("FechaRecepcion")
            End If

            If IsDBNull(DatosFactProveedor.Tables("HDR").Rows(0)("FechaVencimiento")) Then
                DP_FechaVencimeiento.Value = Date.Today
            Else
                DP_FechaVencimeiento.Value = DatosFactProveedor.Tables("HDR").Rows(0)("FechaVencimiento")
            End If

            If IsDBNull(DatosFactProveedor.Tables("HDR").Rows(0)("Comentario")) Then
                Me.Txt_comentario.Text = ""
            Else
                Me.Txt_comentario.Text = DatosFactProveedor.Tables("HDR").Rows(0)("Comentario")
            End If

            If IsDBNull(DatosFactProveedor.Tables("HDR").Rows(0)("Moneda")) Then
                Cmb_Moneda.SelectedIndex = -1
            Else
                Me.Cmb_Moneda.SelectedItem = DatosFactProveedor.Tables("HDR").Rows(0)("Moneda")
            End If

            If IsDBNull(DatosFactProveedor.Tables("HDR").Rows(0)("Tasa")) Then
                Txt_Tasa.Text = FormatNumber(0, 2)
            Else
                Txt_Tasa.Text = FormatNumber(DatosFactProveedor.Tables("HDR").Rows(0)("Tasa"), 2)
            End If

            If IsDBNull(DatosFactProveedor.Tables("HDR").Rows(0)("PorcDescFin")) Then
                PorcDescFin = 0
            Else
                Txt_PorcDescFin.Text = FormatNumber(DatosFactProveedor.Tables("HDR").Rows(0)("PorcDescFin"), 2)
                PorcDescFin = DatosFactProveedor.Tables("HDR").Rows(0)("PorcDescFin")
            End If

            ' The old data set is reset before the variable points to the copy, so anything still
            ' bound to its tables sees them empty. The grid is rebound to the new LINE table a few
            ' lines below.
            DatosNotaCreditoProveedor.Reset()
            DatosNotaCreditoProveedor = DatosFactProveedor.Copy()

            Dim resp As DialogResult = MessageBox.Show("¿Desea importar Todos los datos del documento base?", "Información del Sistema", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If resp <> Windows.Forms.DialogResult.Yes Then
                ' Answering No keeps the invoice header but drops its lines, serials, lots and
                ' locations, leaving a note with no items.
                DatosNotaCreditoProveedor.Tables("LINE").Clear()
                DatosNotaCreditoProveedor.Tables("SERIAL").Clear()
                DatosNotaCreditoProveedor.Tables("LOTES").Clear()
                DatosNotaCreditoProveedor.Tables("UBICACIONES").Clear()
            End If

            Grd_Articulos.DataSource = DatosNotaCreditoProveedor.Tables("LINE")

            If DatosNotaCreditoProveedor.Tables.Count > 0 Then
                If DatosNotaCreditoProveedor.Tables("LINE").Rows.Count > 0 Then
                    ' Imported lines are renumbered through the NroLineaDoc column; this is
                    ' skipped when no lines remain.
                    ReindexarLineas(DatosNotaCreditoProveedor, "NroLineaDoc")
                End If
            End If

            DarFormatoNotaCreditoProveedor()

            Btn_Anular.Enabled = False
            Btn_Guardar.Enabled = True
            ' The supplier is fixed by the invoice, so its search button and code box are locked,
            ' while the warehouse can still be changed.
            Btn_Provedor.Enabled = False
            Btn_BucarAlmacen.Enabled = True

            Btn_BusquedaArticulo.Enabled = True
            Btn_Agregar.Enabled = True
            Btn_Eliminar.Enabled = True

            Btn_Imprimir.Enabled = False

            Txt_NumDocumento.Enabled = False
            Txt_Factura.Enabled = False
            Txt_CodProveedor.Enabled = False
            Txt_Referencia.Enabled = True
            Txt_Referencia2.Enabled = True
            Txt_PorcDescFin.Enabled = False
            Txt_DescuentoFin.Enabled = False

            Txt_Tasa.Enabled = False
            Cmb_Moneda.Enabled = False
            Txt_Costo.Enabled = False

            ' Totals are recomputed from whatever lines were kept, possibly none.
            TotalizarLineas()
        End If

    End Sub

    Private Sub Btn_Provedor_Click(sender As Object, e As EventArgs) Handles Btn_Provedor.Click

        Dim ds_Proveedor As New DataSet

        ' The data set is created here but may be replaced inside BuscarProveedor, which is why
        ' that parameter is ByRef.
        BuscarProveedor(ds_Proveedor)

        If ds_Proveedor.Tables.Count > 0 Then
            If ds_Proveedor.Tables(0).Rows.Count > 0 Then
                AsignarProveedor(ds_Proveedor)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Before the dialog opens, the parameter holds whatever GetProveedorByCodigo returns for an
    ''' empty code. It is replaced by a copy of Ds_GBusqueda only when the search returned rows, and
    ''' the shared set is then reset.
    ''' </summary>
    Private Sub BuscarProveedor(ByRef ds_Proveedor As DataSet)

        ds_Proveedor = Globales.Ws.GetProveedorByCodigo("")

        Dim Buscar As New Frm_Busqueda
        Buscar.StartPosition = FormStartPosition.CenterScreen
        Buscar.Caso = "PROVEEDOR"
        Buscar.Text = "Buscar Proveedor"
        Buscar.Lbl_Buscar.Text = "Codigo/Nombre"
        Buscar.ShowDialog()

        If Ds_GBusqueda.Tables.Count > 0 Then
            If Ds_GBusqueda.Tables(0).Rows.Count > 0 Then
                ds_Proveedor = Ds_GBusqueda.Copy()
            End If
        End If
        Ds_GBusqueda.Reset()

    End Sub

    ''' <summary>
    ''' Empty input is ignored. Otherwise InfoProveedor is loaded first, and the text boxes show its
    ''' values rather than the caller's. The grid is formatted again afterwards.
    ''' </summary>
    Private Sub AsignarProveedor(ds_Proveedor As DataSet)

        If ds_Proveedor.Tables.Count > 0 AndAlso ds_Proveedor.Tables(0).Rows.Count > 0 Then
            InfoProveedor.CargarInformacion(ds_Proveedor)

            Txt_CodProveedor.Text = InfoProveedor.Id_Proveedor
            lbl_NombreProveedor.Text = InfoProveedor.NombreProveedor

            DarFormatoNotaCreditoProveedor()
        End If
    End Sub

    ''' <summary>
    ''' BuscarAlmacen is expected to leave its result in ds_Almacen; AsignarAlmacen runs only when
    ''' that holds at least one row.
    ''' </summary>
    Private Sub Btn_BucarAlmacen_Click(sender As Object, e As EventArgs) Handles Btn_BucarAlmacen.Click
        BuscarAlmacen()

        If ds_Almacen.Tables.Count > 0 Then
            If ds_Almacen.Tables(0).Rows.Count > 0 Then
                AsignarAlmacen()
            End If
        End If
    End Sub

End Class
