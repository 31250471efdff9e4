' Turns a bulk order template already loaded into DatosPlantilla into validated orders and appends
' them to DatosPedidos. ValidarDatos first checks that the required columns exist and adds the
' optional text columns. It then checks every row and groups the rows by NumOrden into
' CabeceraPedido objects, each holding a list of LineaPedido. For each order it reads the customer
' through Ws, fills in the retention, credit and loyalty fields, and picks a free order number
' with ObtenerNumPedidoCliente. It then has AgregarPedidoDataSet fill a fresh DsPedido and merges
' that into DatosPedidos, so numbers chosen for later orders in the same batch can see the earlier
' ones.
Partial Public Class Frm_CargaMasivaPedidos
    Inherits System.Windows.Forms.Form


#Region "Validaciones"

    ''' <summary>
    ''' Returns "0" on success and otherwise the message for the first problem found, so a caller
    ''' has to compare the result with "0" rather than test for an empty string. Any exception,
    ''' including a failed AgregarPedidoDataSet result that is rethrown, comes back as its message.
    ''' Orders merged into DatosPedidos before a failure stay there.
    ''' </summary>
    Private Function ValidarDatos() As String
        Try
            ' With no template path, the path box is tinted and Timer1 (300 ms) and Timer2 (2500
            ' ms) are started. Upload is set and a message is returned without reading
            ' DatosPlantilla.
            If Txt_RutaData.TextLength = 0 Then
                flag = False

                Timer1.Interval = 300
                Timer1.Start()

                Timer2.Interval = 2500
                Timer2.Start()

                Txt_RutaData.BackColor = Color.FromArgb(254, 240, 158)

                Upload = True

                Return "Debe seleccionar la Plantilla de Datos para su lectura"
            Else
                ' A DataSet with no tables falls through to the "No existen registros cargados"
                ' message at the end.
                If DatosPlantilla.Tables.Count > 0 Then
                    ' Required columns are checked one at a time in this order, so only the first
                    ' missing column is reported even when several are absent.
                    If Not DatosPlantilla.Tables(0).Columns.Contains("NumOrden") Then
                        Return "No se ha proporcionado el numero de orden (""NumOrden"") en la Plantilla"
                    End If

                    If Not DatosPlantilla.Tables(0).Columns.Contains("CodCliente") Then
                        Return "No se ha proporcionado el Rif/Cedula (""CodCliente"") en la Plantilla"
                    End If

                    If Not DatosPlantilla.Tables(0).Columns.Contains("FechaOrden") Then
                        Return "No se ha proporcionado la Fecha de la Orden (""FechaOrden"") en la Plantilla"
                    End If

                    ' Optional text columns are created when absent so the row loop and the
                    ' grouping query can index them without a missing-column error. Their DBNull
                    ' cells are then set to "".
                    If Not DatosPlantilla.Tables(0).Columns.Contains("Comentario") Then
                        DatosPlantilla.Tables(0).Columns.Add("Comentario", GetType(String))
                    End If

                    If Not DatosPlantilla.Tables(0).Columns.Contains("NombreCliente") Then
                        DatosPlantilla.Tables(0).Columns.Add("NombreCliente", GetType(String))
                    End If

                    If Not DatosPlantilla.Tables(0).Columns.Contains("Direccion") Then
                        DatosPlantilla.Tables(0).Columns.Add("Direccion", GetType(String))
                    End If

                    If Not DatosPlantilla.Tables(0).Columns.Contains("Telefono") Then
                        DatosPlantilla.Tables(0).Columns.Add("Telefono", GetType(String))
                    End If


                    If Not DatosPlantilla.Tables(0).Columns.Contains("CodigoArticulo") Then
                        Return "No se ha proporcionado el Codigo de Articulo (""CodigoArticulo"") en la Plantilla"
                    End If

                    If Not DatosPlantilla.Tables(0).Columns.Contains("CantidadOrdenada") Then
                        Return "No se ha proporcionado la Cantidad Ordenada (""CantidadOrdenada"") en la Plantilla"
                    End If

                    If Not DatosPlantilla.Tables(0).Columns.Contains("UnidadMedida") Then
                        Return "No se ha proporcionado el codigo de Unidad de Medida (""UnidadMedida"") en la Plantilla"
                    End If

                    If Not DatosPlantilla.Tables(0).Columns.Contains("CodigoAlmacen") Then
                        Return "No se ha proporcionado el Codigo de Almacen (""CodigoAlmacen"") en la Plantilla"
                    End If

                    For Each row As DataRow In DatosPlantilla.Tables(0).Rows

                        If IsDBNull(row("Comentario")) Then
                            row("Comentario") = ""
                        End If

                        If IsDBNull(row("NombreCliente")) Then
                            row("NombreCliente") = ""
                        End If

                        If IsDBNull(row("Direccion")) Then
                            row("Direccion") = ""
                        End If

                        If IsDBNull(row("Telefono")) Then
                            row("Telefono") = ""
                        End If

                        If IsDBNull(row("NumOrden")) OrElse String.IsNullOrWhiteSpace(row("NumOrden")) Then
                            Return String.Format("No se ha indicado el Numero de la Orden en la línea de archivo:{0}", DatosPlantilla.Tables(0).Rows.IndexOf(row) + 2)
                        End If

                        If IsDBNull(row("CodCliente")) OrElse String.IsNullOrWhiteSpace(row("CodCliente")) Then
                            Return String.Format("No se ha indicado el codigo de Cliente en la línea de archivo:{0}", DatosPlantilla.Tables(0).Rows.IndexOf(row) + 2)
                        End If

                        If IsDBNull(row("FechaOrden")) OrElse String.IsNullOrWhiteSpace(row("FechaOrden")) Then
                            Return String.Format("No se ha indicado la Fecha de la Orden en la línea de archivo:{0}", DatosPlantilla.Tables(0).Rows.IndexOf(row) + 2)
                        End If

                        If IsDBNull(row("CodigoArticulo")) OrElse String.IsNullOrWhiteSpace(row("CodigoArticulo")) Then
                            Return String.Format("No se ha indicado el codigo del Articulo en la línea de archivo:{0}", DatosPlantilla.Tables(0).Rows.IndexOf(row) + 2)
                        End If

                        ' A DBNull cell becomes "" through ToString and is caught here as a
                        ' missing quantity before any parse is tried.
                        Dim cantidadStr As String = row("CantidadOrdenada")?.ToString()
                        If String.IsNullOrWhiteSpace(cantidadStr) Then
                            Return String.Format("No se ha indicado la Cantidad Ordenada para el articulo en la línea de archivo:{0}", DatosPlantilla.Tables(0).Rows.IndexOf(row) + 2)
                        End If
                        Dim cantidad As Decimal
                        ' The quantity is parsed with the current culture and must be strictly
                        ' positive. For example "0", "-3" and "abc" are all rejected.
                        If Not Decimal.TryParse(cantidadStr, cantidad) OrElse cantidad <= 0 Then
                            Return String.Format("No se ha indicado la Cantidad Ordenada valida para el articulo en la línea de archivo:{0}", DatosPlantilla.Tables(0).Rows.IndexOf(row) + 2)
                        End If

                        If IsDBNull(row("UnidadMedida")) OrElse String.IsNullOrWhiteSpace(row("UnidadMedida")) Then
                            Return String.Format("No se ha indicado el codigo de Unidad de Medida en la línea de archivo:{0}", DatosPlantilla.Tables(0).Rows.IndexOf(row) + 2)
                        End If

                        If IsDBNull(row("CodigoAlmacen")) OrElse String.IsNullOrWhiteSpace(row("CodigoAlmacen")) Then
                            Return String.Format("No se ha indicado el Codigo de Almacen en la línea de archivo:{0}", DatosPlantilla.Tables(0).Rows.IndexOf(row) + 2)
                        End If
                    Next

                    ' Rows are grouped by NumOrden after trimming, so " 100" and "100" form one
                    ' order. Customer, contact, date and comment come only from the first row of
                    ' each group, so differing values in later rows are ignored. Every row of the
                    ' group becomes one LineaPedido. FechaOrden is only checked for blanks above,
                    ' so a value Convert.ToDateTime cannot read throws here and its message is
                    ' returned.
                    Dim ListFacturas = (From row In DatosPlantilla.Tables(0)
                                       Where Not IsDBNull(row("NumOrden")) AndAlso Not String.IsNullOrWhiteSpace(row("NumOrden").ToString())
                                       Group By NumOrden = Convert.ToString(row("NumOrden")).Trim()
                                           Into Grupo = Group
                                       Select New CabeceraPedido With {
                                        .NumOrden = NumOrden,
                                        .CodCliente = Convert.ToString(Grupo.First()("CodCliente")).Trim(),
                                        .NombreCliente = Convert.ToString(Grupo.First()("NombreCliente")).Trim(),
                                        .Direccion = Convert.ToString(Grupo.First()("Direccion")).Trim(),
                                        .Telefono = Convert.ToString(Grupo.First()("Telefono")).Trim(),
                                        .FechaOrden = Convert.ToDateTime(Grupo.First()("FechaOrden")),
                                        .Comentario = Convert.ToString(Grupo.First()("Comentario")).Trim(),
                                        .Lineas = (From linea In Grupo
                                                   Select New LineaPedido With {
                                                    .CodigoArticulo = Convert.ToString(linea("CodigoArticulo")).Trim(),
                                                    .Cantidad = Convert.ToDecimal(linea("CantidadOrdenada")),
                                                    .UnidadMedida = Convert.ToString(linea("UnidadMedida")).Trim(),
                                                    .CodigoAlmacen = Convert.ToString(linea("CodigoAlmacen")).Trim()
                                                   }).ToList()
                                       }).ToList()


                    ' Orders are processed in the order their NumOrden first appears, and the
                    ' first customer that cannot be found stops the loop.
                    For Each CliOrden In ListFacturas
                        ' The code is trimmed and upper-cased before the lookup and is kept in
                        ' that form on the order.
                        CliOrden.CodCliente = CliOrden.CodCliente.Trim.ToUpper
                        Dim dsCliente As New DataSet
                        dsCliente = Ws.GetClienteSelectRif(CliOrden.CodCliente)

                        ' A missing table or an empty result both count as an unknown customer.
                        If dsCliente.Tables.Count <= 0 OrElse dsCliente.Tables(0).Rows.Count <= 0 Then
                            Return String.Format("El cliente:{0}, {1} no se encuentra registrado", CliOrden.CodCliente, CliOrden.NombreCliente)
                        Else

                            If IsDBNull(dsCliente.Tables(0).Rows(0)("Agente")) Then
                                CliOrden.AgenteRetencionIVA = False
                            Else
                                ' Any non-null value other than "NO" (case-insensitive) marks the
                                ' customer as a VAT retention agent, so "SI" and "" both give
                                ' True.
                                CliOrden.AgenteRetencionIVA = dsCliente.Tables(0).Rows(0)("Agente").ToString.ToUpper <> "NO"
                            End If

                            If IsDBNull(dsCliente.Tables(0).Rows(0)("tasa")) Then
                                CliOrden.PorcRetencionIVA = 0
                            Else
                                CliOrden.PorcRetencionIVA = dsCliente.Tables(0).Rows(0)("tasa")
                            End If

                            ' A null DiasCredito means zero credit days. Otherwise the value is
                            ' assigned through an implicit conversion, as tasa is above.
                            If IsDBNull(dsCliente.Tables(0).Rows(0)("DiasCredito")) Then
                                CliOrden.CantDiasCredito = 0
                            Else
                                CliOrden.CantDiasCredito = dsCliente.Tables(0).Rows(0)("DiasCredito")
                            End If


                            If IsDBNull(dsCliente.Tables(0).Rows(0)("RetencionISLR")) Then
                                CliOrden.AgenteRetencionISLR = False
                            Else
                                CliOrden.AgenteRetencionISLR = dsCliente.Tables(0).Rows(0)("RetencionISLR")
                            End If

                            If IsDBNull(dsCliente.Tables(0).Rows(0)("RetencionRRMM")) Then
                                CliOrden.AgenteRetencionMunicipal = False
                            Else
                                CliOrden.AgenteRetencionMunicipal = dsCliente.Tables(0).Rows(0)("RetencionRRMM")
                            End If

                            ' A loyalty discount is set only when the customer has Fidelizacion
                            ' set and the loyalty record exists with DescuentoFidelidad true.
                            ' Every other path sets it to 0.
                            If Not IsDBNull(dsCliente.Tables(0).Rows(0)("Fidelizacion")) AndAlso
                                CBool(dsCliente.Tables(0).Rows(0)("Fidelizacion")) Then
                                Dim FidelizacionCliente As DataSet
                                FidelizacionCliente = Ws.GetFidelizacionSelectByCodigo(dsCliente.Tables(0).Rows(0)("CodFidelizacion"))
                                If FidelizacionCliente.Tables.Count > 0 AndAlso FidelizacionCliente.Tables(0).Rows.Count > 0 Then
                                    If CBool(FidelizacionCliente.Tables(0).Rows(0)("DescuentoFidelidad")) Then
                                        CliOrden.PorcDescFidelizacion = FidelizacionCliente.Tables(0).Rows(0)("PorcDescuentoFidelidad")
                                    Else
                                        CliOrden.PorcDescFidelizacion = 0
                                    End If
                                Else
                                    CliOrden.PorcDescFidelizacion = 0
                                End If
                            Else
                                CliOrden.PorcDescFidelizacion = 0
                            End If

                            ' The first candidate is the customer code plus "-E0", for example
                            ' "J123-E0", and ObtenerNumPedidoCliente steps it until it is free.
                            CliOrden.NumPedido = ObtenerNumPedidoCliente($"{CliOrden.CodCliente}-E0")

                            ' DsPedido is reset to an empty copy of the DatosPedidos schema for
                            ' each order, so the merge below adds only this order's rows.
                            DsPedido = DatosPedidos.Clone()

                            Dim ResultAgregarPedido As String = AgregarPedidoDataSet(CliOrden, dsCliente)
                            ' A non-"0" result is turned into an exception so that the outer Catch
                            ' returns it as the validation message.
                            If ResultAgregarPedido <> "0" Then
                                Throw New Exception(ResultAgregarPedido)
                            End If

                            ' Merging before the next iteration lets ObtenerNumPedidoCliente find
                            ' this order's number in the HDR table and skip it.
                            DatosPedidos.Merge(DsPedido)

                        End If
                    Next

                    ' "0" is the success value the caller checks for. It is returned only after
                    ' every order has been merged.
                    Return "0"
                Else
                    Return "No existen registros cargados "
                End If
            End If
        Catch ex As Exception
            ' Exceptions from the service calls, conversions and AgregarPedidoDataSet all end here
            ' and are reported as plain text.
            Return ex.Message
        End Try
    End Function

    ''' <summary>
    ''' Returns the first candidate that is neither pending in the service nor already in this
    ''' batch, stepping with Globales.IncDecFunc. If an exception occurs, it is passed on to the
    ''' caller.
    ''' </summary>
    Private Function ObtenerNumPedidoCliente(numPedido As String) As String
        Try
            ' DataSet.Tables returns Nothing for a missing "HDR" table, and in that case only the
            ' service check applies.
            Dim DatosFacturasDeCredito As DataTable = DatosPedidos.Tables("HDR")

            Do
                Dim dsEnEspera As DataSet = Ws.GetVerificaFacturaEnEspera(numPedido)
                ' A candidate is counted as pending when the service returns at least one row for
                ' it.
                Dim existeEnEspera As Boolean = dsEnEspera?.Tables.Count > 0 AndAlso dsEnEspera.Tables(0).Rows.Count > 0
                Dim existeEnCarga As Boolean = False
                If Not existeEnEspera AndAlso DatosFacturasDeCredito IsNot Nothing Then
                    ' The in-batch check compares the NumFactura column of the merged HDR rows and
                    ' runs only when the service reports the candidate as free.
                    existeEnCarga = DatosFacturasDeCredito.AsEnumerable().Any(Function(row) row("NumFactura").ToString() = numPedido)
                End If
                ' The loop has no upper bound. It ends only when a candidate passes both checks,
                ' and each retry makes another service call.
                If Not existeEnEspera AndAlso Not existeEnCarga Then
                    Exit Do
                End If
                numPedido = Globales.IncDecFunc(numPedido, "SUMA")
            Loop

        Catch ex As Exception
            Throw
        End Try
        Return numPedido
    End Function

#End Region

End Class
