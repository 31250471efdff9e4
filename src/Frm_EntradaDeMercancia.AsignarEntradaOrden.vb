' Fills the goods-entry form from datasets and handles the order, supplier and warehouse pickers.
' AsignarEntrada copies a stored entry from ds_Entrada into the header controls, derives a status
' from Anulado and DocPreliminar, and sets which controls are editable. Each picker follows the
' same sequence: preload its dataset from Ws, open Frm_Busqueda with a Caso, copy Ds_GBusqueda
' into the form's dataset if it returned rows, reset Ds_GBusqueda, then assign the first row to
' the controls. AsignarOrden builds a new entry by copying the filtered order into ds_Entrada.
' Both assigners hold BanderaCambioMoneda False while filling and set it True only after totals
' are recalculated.
Imports System.Data.SqlClient
Imports NORVALOR_ComponentesVisuales.My
Imports System.Drawing
Imports System.Windows.Forms.DataGridView
Imports System.Data
Imports System.Linq
Imports System.Web.Script.Serialization
Imports System.Xml.XPath
Imports System.Xml.Serialization

Partial Public Class Frm_EntradaDeMercancia
    Inherits System.Windows.Forms.Form

#Region "Seccion de busquedas y asignacion"

#Region "BUSCAR ASIGNAR ENTRADA"

    ''' <summary>
    ''' Reads only row 0 of HDR; when HDR is empty nothing on the form changes. Every header field
    ''' is checked for DBNull so a missing value leaves the control blank instead of failing the
    ''' assignment.
    ''' </summary>
    Private Sub AsignarEntrada()
        If ds_Entrada.Tables("HDR").Rows.Count > 0 Then
            ' Cleared first so that setting Cmb_Moneda below happens while the flag is False; it
            ' is set back to True only at the end of the LINE branch.
            BanderaCambioMoneda = False
            If IsDBNull(ds_Entrada.Tables("HDR").Rows(0).Item("NumDoc")) Then
                Txt_NumDocumento.Text = ""
            Else
                Txt_NumDocumento.Text = ds_Entrada.Tables("HDR").Rows(0).Item("NumDoc")
            End If

            If IsDBNull(ds_Entrada.Tables("HDR").Rows(0).Item("Id_Proveedor")) Then
                Txt_CodProveedor.Text = ""
            Else
                Txt_CodProveedor.Text = ds_Entrada.Tables("HDR").Rows(0).Item("Id_Proveedor")
            End If

            If IsDBNull(ds_Entrada.Tables("HDR").Rows(0).Item("NombreProvedor")) Then
                lbl_NombreProveedor.Text = ""
            Else
                lbl_NombreProveedor.Text = ds_Entrada.Tables("HDR").Rows(0).Item("NombreProvedor")
            End If

            If IsDBNull(ds_Entrada.Tables("HDR").Rows(0).Item("CodAlmacen")) Then
                Txt_CodAlmacen.Text = ""
            Else
                Txt_CodAlmacen.Text = ds_Entrada.Tables("HDR").Rows(0).Item("CodAlmacen")
            End If
            ' Called right after the code is set, so it receives an empty string when CodAlmacen
            ' is DBNull.
            Almacen.CargarAlmacen(Txt_CodAlmacen.Text)


            If IsDBNull(ds_Entrada.Tables("HDR").Rows(0).Item("NomAlmacen")) Then
                Lbl_Almacen.Text = ""
            Else
                Lbl_Almacen.Text = ds_Entrada.Tables("HDR").Rows(0).Item("NomAlmacen")
            End If

            If IsDBNull(ds_Entrada.Tables("HDR").Rows(0).Item("Referencia")) Then
                Txt_Referencia.Text = ""
            Else
                Txt_Referencia.Text = ds_Entrada.Tables("HDR").Rows(0).Item("Referencia")
            End If
            If IsDBNull(ds_Entrada.Tables("HDR").Rows(0).Item("FechaContabilizacion")) Then
                DateDesde.Text = ""
            Else
                DateDesde.Text = ds_Entrada.Tables("HDR").Rows(0).Item("FechaContabilizacion")
            End If

            If IsDBNull(ds_Entrada.Tables("HDR").Rows(0).Item("Comentario")) Then
                Txt_comentario.Text = ""
            Else
                Txt_comentario.Text = ds_Entrada.Tables("HDR").Rows(0).Item("Comentario")
            End If

            If IsDBNull(ds_Entrada.Tables("HDR").Rows(0).Item("Moneda")) Then
                Cmb_Moneda.SelectedIndex = -1
            Else
                Cmb_Moneda.SelectedItem = ds_Entrada.Tables("HDR").Rows(0).Item("Moneda")
            End If

            If IsDBNull(ds_Entrada.Tables("HDR").Rows(0).Item("Tasa")) Then
                Txt_Tasa.Text = ""
            Else
                ' Formats with two decimals, so a stored rate of 36.5 is shown as "36.50".
                Txt_Tasa.Text = FormatNumber(ds_Entrada.Tables("HDR").Rows(0).Item("Tasa"), 2)
            End If

            ' Cleared up front so an entry that has no qualifying base document never shows an
            ' order number left over from an earlier load.
            Txt_Orden.Text = ""
            If IsDBNull(ds_Entrada.Tables("HDR").Rows(0).Item("ObjTypeBase")) Then
                Txt_Orden.Text = ""
            Else
                ' The base document number is shown only when ObjTypeBase equals "22"; any other
                ' base type leaves Txt_Orden empty.
                If ds_Entrada.Tables("HDR").Rows(0).Item("ObjTypeBase") = "22" Then
                    If IsDBNull(ds_Entrada.Tables("HDR").Rows(0).Item("NumDocBase")) Then
                        Txt_Orden.Text = ""
                    Else
                        Txt_Orden.Text = ds_Entrada.Tables("HDR").Rows(0).Item("NumDocBase")
                    End If
                End If


            End If

            ' The total shown follows the header currency: "Bs" selects TotalBs, and any other
            ' currency, or a DBNull Moneda, selects TotalOM.
            If Not IsDBNull(ds_Entrada.Tables("HDR").Rows(0).Item("Moneda")) AndAlso ds_Entrada.Tables("HDR").Rows(0).Item("Moneda") = "Bs" Then
                If IsDBNull(ds_Entrada.Tables("HDR").Rows(0).Item("TotalBs")) Then
                    Txt_total.Text = ""
                Else
                    Txt_total.Text = FormatNumber(ds_Entrada.Tables("HDR").Rows(0).Item("TotalBs"), 2)
                End If

            Else
                If IsDBNull(ds_Entrada.Tables("HDR").Rows(0).Item("TotalOM")) Then
                    Txt_total.Text = ""
                Else
                    Txt_total.Text = FormatNumber(ds_Entrada.Tables("HDR").Rows(0).Item("TotalOM"), 2)
                End If

            End If

            ' Disabled by default; of all the status branches below, only the preliminary one
            ' turns it back on.
            Txt_Barra.Enabled = False
            ' Status is resolved in order: "Y", then "C", then DocPreliminar (DBNull, True or
            ' False). Only a saved, non-preliminary document enables Anular and Duplicar.
            If UCase(ds_Entrada.Tables("HDR").Rows(0).Item("Anulado")) = "Y" Then
                Btn_Anular.Enabled = False
                Btn_Duplicar.Enabled = False
                Lbl_Estatus.Text = "Anulado"
                Lbl_Estatus.ForeColor = Color.Red
            Else

                If UCase(ds_Entrada.Tables("HDR").Rows(0).Item("Anulado")) = "C" Then
                    Btn_Anular.Enabled = False
                    Btn_Duplicar.Enabled = False
                    ' The label includes the number of the document this entry cancels, read from
                    ' NumDocReferenciaAnulacion.
                    Lbl_Estatus.Text = $"Anulación Doc. Nro.{ds_Entrada.Tables("HDR").Rows(0).Item("NumDocReferenciaAnulacion")}"
                    Lbl_Estatus.ForeColor = Color.Red
                Else


                    If IsDBNull(ds_Entrada.Tables("HDR").Rows(0).Item("DocPreliminar")) Then
                        Btn_Anular.Enabled = False
                        Btn_Duplicar.Enabled = False
                        Lbl_Estatus.Text = "Guardado"
                        Lbl_Estatus.ForeColor = Color.Green
                    Else
                        If ds_Entrada.Tables("HDR").Rows(0).Item("DocPreliminar") Then
                            Btn_Anular.Enabled = False
                            Btn_Duplicar.Enabled = False
                            Lbl_Estatus.Text = "Preliminar"
                            Lbl_Estatus.ForeColor = Color.Yellow
                            ' Keeps the document number of the preliminary entry being edited.
                            NumDocPreliminar = Txt_NumDocumento.Text
                            Txt_Barra.Enabled = True 'Activar el campo x si necesita ser editado el documento preliminar
                        Else
                            Btn_Anular.Enabled = True
                            Btn_Duplicar.Enabled = True
                            Lbl_Estatus.Text = "Guardado"
                            Lbl_Estatus.ForeColor = Color.Green
                        End If
                    End If


                End If
            End If

            ' All of the control-state logic and the totals recalculation happen only when LINE
            ' has rows. With no lines, BanderaCambioMoneda stays False and IndiceMonedaAnterior is
            ' not updated.
            If ds_Entrada.Tables("LINE").Rows.Count > 0 Then
                Grd_Articulos.DataSource = ds_Entrada.Tables("LINE")
                DarFormatoEntrada(False)
                ' Editability is chosen from the status label text set above, so renaming
                ' "Preliminar" in the status branch without also changing it here would lock a
                ' preliminary document.
                If Lbl_Estatus.Text = "Preliminar" Then
                    Btn_Guardar.Enabled = True
                    Btn_Preliminar.Enabled = True
                    Btn_Anular.Enabled = False
                    Btn_Duplicar.Enabled = False
                    Btn_Imprimir.Enabled = False
                    Btn_Importar.Enabled = True
                    Btn_BuscarOrden.Enabled = False
                    Btn_Provedor.Enabled = True
                    Btn_BucarAlmacen.Enabled = True
                    Txt_Referencia.Enabled = True
                    Txt_Barra.Enabled = True

                    Txt_Tasa.Enabled = False
                    Cmb_Moneda.Enabled = False
                    DateDesde.Enabled = True
                    Btn_BusquedaArticulo.Enabled = True
                    Btn_Agregar.Enabled = True
                    Btn_Eliminar.Enabled = True

                    Grd_Articulos.Enabled = True
                Else
                    Btn_Guardar.Enabled = False
                    Btn_Preliminar.Enabled = False
                    Btn_Imprimir.Enabled = True
                    Btn_Importar.Enabled = False
                    Btn_BuscarOrden.Enabled = False
                    Btn_Provedor.Enabled = False
                    Btn_BucarAlmacen.Enabled = False
                    Txt_Referencia.Enabled = False
                    Txt_Tasa.Enabled = False
                    Cmb_Moneda.Enabled = False
                    DateDesde.Enabled = False
                    Btn_BusquedaArticulo.Enabled = False
                    Btn_Agregar.Enabled = False
                    Btn_Eliminar.Enabled = False
                    Grd_Articulos.Enabled = False
                End If

                ' Totals are recalculated from the bound lines before the currency flag is
                ' re-enabled, and IndiceMonedaAnterior records the currency index that is now
                ' loaded.
                TotalizarLineas()
                BanderaCambioMoneda = True
                IndiceMonedaAnterior = Cmb_Moneda.SelectedIndex
            End If
        End If

    End Sub


#End Region

#Region "BUSCAR ASIGNAR ORDEN"
    Private Sub Btn_BuscarOrden_Click(sender As Object, e As EventArgs) Handles Btn_BuscarOrden.Click
        BuscarOrden()
        ' Tables.Count is checked before indexing "HDR" because the dataset may have no tables. If
        ' assignment throws, ds_Entrada is cleared so no half-built entry remains, and the message
        ' is shown.
        If Not ds_Orden.Tables.Count = 0 AndAlso ds_Orden.Tables("HDR").Rows.Count > 0 Then
            Try
                AsignarOrden()
            Catch ex As Exception
                ds_Entrada.Clear()
                MsgBox(ex.Message)
            End Try
        End If

    End Sub

    Private Sub BuscarOrden()
        ' Preloads ds_Orden from the service. It is replaced only when the dialog returns rows, so
        ' a cancelled search leaves this result in place.
        ds_Orden = Ws.GetEntradaFromOrdenById("0x0x0x")
        Dim find As New Frm_Busqueda
        find.StartPosition = FormStartPosition.CenterScreen
        find.Caso = "ORDEN_A_ENTRADA"
        find.Text = "Buscar Orden de Compras"
        find.Lbl_Buscar.Text = "Codigo"
        find.ShowDialog()
        ' Frm_Busqueda returns its results through the shared Ds_GBusqueda. It is copied before
        ' Reset so the next search of any kind starts from an empty dataset.
        If Ds_GBusqueda.Tables.Count > 0 AndAlso Ds_GBusqueda.Tables(0).Rows.Count > 0 Then
            ds_Orden = Ds_GBusqueda.Copy
        End If
        Ds_GBusqueda.Reset()
    End Sub

    ''' <summary>
    ''' Starts a new entry from the selected order. Controls are cleared first, and header fields
    ''' are filled the same way as in AsignarEntrada, except that the order number goes to Txt_Orden
    ''' and no status is derived.
    ''' </summary>
    Private Sub AsignarOrden()
        If (ds_Orden.Tables("HDR").Rows.Count > 0) Then
            LimpiarControles()

            BanderaCambioMoneda = False
            If IsDBNull(ds_Orden.Tables("HDR").Rows(0).Item("NumDoc")) Then
                Txt_Orden.Text = ""
            Else
                Txt_Orden.Text = ds_Orden.Tables("HDR").Rows(0).Item("NumDoc")
            End If


            If IsDBNull(ds_Orden.Tables("HDR").Rows(0).Item("Id_Proveedor")) Then
                Txt_CodProveedor.Text = ""
            Else
                Txt_CodProveedor.Text = ds_Orden.Tables("HDR").Rows(0).Item("Id_Proveedor")
            End If

            If IsDBNull(ds_Orden.Tables("HDR").Rows(0).Item("NombreProvedor")) Then
                lbl_NombreProveedor.Text = ""
            Else
                lbl_NombreProveedor.Text = ds_Orden.Tables("HDR").Rows(0).Item("NombreProvedor")
            End If

            If IsDBNull(ds_Orden.Tables("HDR").Rows(0).Item("CodAlmacen")) Then
                Txt_CodAlmacen.Text = ""
            Else
                Txt_CodAlmacen.Text = ds_Orden.Tables("HDR").Rows(0).Item("CodAlmacen")
            End If
            ' Loads the warehouse for the code just assigned, which may be empty when the order
            ' has no CodAlmacen.
            Almacen.CargarAlmacen(Txt_CodAlmacen.Text)

            If IsDBNull(ds_Orden.Tables("HDR").Rows(0).Item("NomAlmacen")) Then
                Lbl_Almacen.Text = ""
            Else
                Lbl_Almacen.Text = ds_Orden.Tables("HDR").Rows(0).Item("NomAlmacen")
            End If

            If IsDBNull(ds_Orden.Tables("HDR").Rows(0).Item("Referencia")) Then
                Txt_Referencia.Text = ""
            Else
                Txt_Referencia.Text = ds_Orden.Tables("HDR").Rows(0).Item("Referencia")
            End If
            If IsDBNull(ds_Orden.Tables("HDR").Rows(0).Item("FechaContabilizacion")) Then
                DateDesde.Text = ""
            Else
                DateDesde.Text = ds_Orden.Tables("HDR").Rows(0).Item("FechaContabilizacion")
            End If

            If IsDBNull(ds_Orden.Tables("HDR").Rows(0).Item("Comentario")) Then
                Txt_comentario.Text = ""
            Else
                Txt_comentario.Text = ds_Orden.Tables("HDR").Rows(0).Item("Comentario")
            End If

            If IsDBNull(ds_Orden.Tables("HDR").Rows(0).Item("Moneda")) Then
                Cmb_Moneda.SelectedIndex = -1
            Else
                Cmb_Moneda.SelectedItem = ds_Orden.Tables("HDR").Rows(0).Item("Moneda")
            End If

            If IsDBNull(ds_Orden.Tables("HDR").Rows(0).Item("Tasa")) Then
                Txt_Tasa.Text = ""
            Else
                Txt_Tasa.Text = FormatNumber(ds_Orden.Tables("HDR").Rows(0).Item("Tasa"), 2)
            End If

            ' Currency decides which total is shown, exactly as in AsignarEntrada.
            If Not IsDBNull(ds_Orden.Tables("HDR").Rows(0).Item("Moneda")) AndAlso ds_Orden.Tables("HDR").Rows(0).Item("Moneda") = "Bs" Then
                If IsDBNull(ds_Orden.Tables("HDR").Rows(0).Item("TotalBs")) Then
                    Txt_total.Text = ""
                Else
                    Txt_total.Text = FormatNumber(ds_Orden.Tables("HDR").Rows(0).Item("TotalBs"), 2)
                End If
            Else
                If IsDBNull(ds_Orden.Tables("HDR").Rows(0).Item("TotalOM")) Then
                    Txt_total.Text = ""
                Else
                    Txt_total.Text = FormatNumber(ds_Orden.Tables("HDR").Rows(0).Item("TotalOM"), 2)
                End If
            End If
            If ds_Orden.Tables("LINE").Rows.Count > 0 Then
                ' Loops backwards because RemoveAt shifts later rows down. With rows 0, 1 and 2
                ' where 0 and 1 have Estatus True, going 2→1→0 removes 1 and then 0 without
                ' skipping any row.
                For i As Integer = ds_Orden.Tables("LINE").Rows.Count - 1 To 0 Step -1
                    If ds_Orden.Tables("LINE").Rows(i)("Estatus") = True Then
                        ds_Orden.Tables("LINE").Rows.RemoveAt(i)
                    End If
                Next
                ds_Orden.GetChanges()
            End If

            ' ds_Entrada is reset and then replaced by a copy, so edits to the new entry do not
            ' alter ds_Orden.
            ds_Entrada.Reset()
            ds_Entrada = ds_Orden.Copy
            If ds_Entrada.Tables.Count > 0 AndAlso ds_Entrada.Tables("LINE").Rows.Count > 0 Then

                Dim NumeroLinea As Integer = 0
                ' Renumbers the remaining lines consecutively from 1. For example, if the middle
                ' of three order lines was removed, the remaining two become 1 and 2. Both line
                ' totals start at 0 so TotalizarLineas recomputes them.
                For i As Integer = 0 To ds_Entrada.Tables("LINE").Rows.Count - 1
                    NumeroLinea = NumeroLinea + 1
                    ds_Entrada.Tables("LINE").Rows(i)("NroLinea") = NumeroLinea
                    ds_Entrada.Tables("LINE").Rows(i)("TotalBs") = 0
                    ds_Entrada.Tables("LINE").Rows(i)("TotalOM") = 0
                Next
                Grd_Articulos.DataSource = ds_Entrada.Tables("LINE")
                DarFormatoEntrada(True)
            End If

            ' A new entry from an order keeps the order's supplier, currency and rate locked,
            ' while warehouse, articles and reference stay editable. Printing and import are off
            ' until the entry is saved.
            Btn_Anular.Enabled = False
            Btn_Guardar.Enabled = True
            Btn_Provedor.Enabled = False
            Btn_BucarAlmacen.Enabled = True
            Btn_BusquedaArticulo.Enabled = True
            Btn_Agregar.Enabled = True
            Btn_Eliminar.Enabled = True
            Btn_Imprimir.Enabled = False
            Btn_Importar.Enabled = False

            Txt_NumDocumento.Enabled = False
            Txt_Orden.Enabled = False
            Txt_CodProveedor.Enabled = False
            Txt_Referencia.Enabled = True
            Txt_Tasa.Enabled = False
            Cmb_Moneda.Enabled = False

            ' Totals run after the grid is bound. The currency flag and previous index are then
            ' restored as in AsignarEntrada, this time even when the order had no remaining lines.
            TotalizarLineas()
            BanderaCambioMoneda = True
            IndiceMonedaAnterior = Cmb_Moneda.SelectedIndex
        End If
    End Sub
#End Region

#Region "BUSCAR ASIGNAR PROVEEDOR"

    'Buscar Proveedor
    Private Sub Btn_Provedor_Click(sender As Object, e As EventArgs) Handles Btn_Provedor.Click
        'Buscamos el proveedor segun su codigo
        BuscarProveedor()
        ' AsignarProveedor is called only when the search produced at least one row in its first
        ' table.
        If (Not ds_Proveedor.Tables.Count = 0) Then
            If (ds_Proveedor.Tables(0).Rows.Count > 0) Then
                AsignarProveedor()
                'PRESTAR ATENCION A ESTA CONDICION QUE ES IMPORTANTE PARA NO LLENAR CAMPOS DE DATOS CUANDO SE HAGA
                'UNA BUSQUEDA DE ORDEN DE COMPRA
            End If

        End If


    End Sub

    ''' <summary>
    ''' Same search sequence as BuscarOrden. The service preload is kept unless the PROVEEDOR search
    ''' returns rows, and Ds_GBusqueda is reset afterwards.
    ''' </summary>
    Private Sub BuscarProveedor()
        'Aqui declaro el dataset y lo lleno con la funcion del webservice
        ds_Proveedor = Ws.GetProveedorByCodigo("")
        'aqui creo el objeto para llamar al formulario de busqueda 
        Dim find As New Frm_Busqueda
        find.StartPosition = FormStartPosition.CenterScreen
        'Aqui paso el proveedor x el Global de Busquedas y este formulario de busquedas rellena la tabla segun el caso
        find.Caso = "PROVEEDOR"
        find.Text = "Buscar Proveedor"
        find.Lbl_Buscar.Text = "Codigo/Nombre"
        find.ShowDialog()

        If (Not Ds_GBusqueda.Tables.Count = 0) Then
            If (Ds_GBusqueda.Tables(0).Rows.Count > 0) Then
                ds_Proveedor = Ds_GBusqueda.Copy
            End If

        End If
        Ds_GBusqueda.Reset()


    End Sub

    'Luego de Generada la busqueda , procedemos a Asignarlo al formulario. esto tiene que ver con el siguiente procedimiento.
    Private Sub AsignarProveedor()
        If Not ds_Proveedor.Tables.Count = 0 AndAlso ds_Proveedor.Tables(0).Rows.Count > 0 Then

            ' Takes the first row of the search result; the column read for the name is
            ' NombreProveedor, while the entry header uses NombreProvedor.
            Txt_CodProveedor.Text = ds_Proveedor.Tables(0).Rows(0).Item("Id_Proveedor")
            lbl_NombreProveedor.Text = ds_Proveedor.Tables(0).Rows(0).Item("NombreProveedor")

        End If
    End Sub

#End Region

#Region "BUSCAR ASIGNAR ALMACEN"
    'Buscar Almacen
    Private Sub Btn_BucarAlmacen_Click(sender As Object, e As EventArgs) Handles Btn_BucarAlmacen.Click
        'buscamos el almacen segun su codigo
        BuscarAlmacen()
        ' Assigns only when the search yielded at least one row in its first table.
        If Not ds_Almacen.Tables.Count = 0 AndAlso ds_Almacen.Tables(0).Rows.Count > 0 Then
            AsignarAlmacen()
        End If


    End Sub

    ''' <summary>
    ''' Same search sequence with Caso "ALMACEN". The preload from Ws stays in ds_Almacen if nothing
    ''' is picked.
    ''' </summary>
    Private Sub BuscarAlmacen()
        ds_Almacen = Ws.GetParametrizacion_Almacenes_ById("0x0x0x")

        Dim find As New Frm_Busqueda
        find.StartPosition = FormStartPosition.CenterScreen
        find.Caso = "ALMACEN"
        find.Text = "Buscar Almacen"
        find.Lbl_Buscar.Text = "Código/Nombre"
        find.ShowDialog()

        If (Not Ds_GBusqueda.Tables.Count = 0) Then
            If (Ds_GBusqueda.Tables(0).Rows.Count > 0) Then
                ds_Almacen = Ds_GBusqueda.Copy
            End If

        End If
        Ds_GBusqueda.Reset()


    End Sub

    'Asignamos los Datos al formulario
    Private Sub AsignarAlmacen()
        If Not ds_Almacen.Tables.Count = 0 AndAlso ds_Almacen.Tables(0).Rows.Count > 0 Then
            ' Reads CodigoAlmacen and NombreAlmacen from the search result, which are different
            ' column names from the entry's CodAlmacen and NomAlmacen.
            Txt_CodAlmacen.Text = ds_Almacen.Tables(0).Rows(0).Item("CodigoAlmacen")
            Lbl_Almacen.Text = ds_Almacen.Tables(0).Rows(0).Item("NombreAlmacen")

            ' Reloaded before the lines are touched, because UbicacionesActivas from the new
            ' warehouse is copied into each line below.
            Almacen.CargarAlmacen(Txt_CodAlmacen.Text)
            ' Line updates run only when the entry already has lines. Comparisons ignore case and
            ' trim the new code, so "alm1 " matches a line stored as "ALM1".
            If ds_Entrada.Tables.Count > 0 AndAlso ds_Entrada.Tables("LINE").Rows.Count > 0 Then
                'si se cambio el almacen general, entonces limpio las ubicaciones 
                If UCase(ds_Entrada.Tables("LINE").Rows(0).Item("CodAlmacen")) <> Txt_CodAlmacen.Text.Trim.ToUpper Then
                    ' Only the first line's warehouse decides whether every location row is
                    ' cleared.
                    ds_Entrada.Tables("UBICACIONES").Clear()
                End If
                ' Each line from a different warehouse gets the new warehouse's location
                ' requirement, a serial count of 0 and lot "N/A". Then all lines, changed or not,
                ' take the new code and name.
                For Each detalle As DataRow In ds_Entrada.Tables("LINE").Rows
                    If UCase(detalle("CodAlmacen")) <> Txt_CodAlmacen.Text.Trim.ToUpper Then
                        detalle("RequiereUbicacion") = Almacen.UbicacionesActivas
                        detalle("CantSeriales") = 0
                        detalle("Lote") = "N/A"
                    End If
                    detalle("CodAlmacen") = Txt_CodAlmacen.Text
                    detalle("NomAlmacen") = Lbl_Almacen.Text
                Next

                ' AcceptChanges marks the edited rows as unchanged. After that,
                ' PintarCeldasEspeciales redraws the grid cells from the updated values.
                ds_Entrada.AcceptChanges()
                PintarCeldasEspeciales()

            End If

        End If

    End Sub
#End Region

#End Region

End Class
