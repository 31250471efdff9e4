' Checks the supplier invoice form before it is saved. It returns "1" at the first failed check,
' usually after showing a warning and focusing the field at fault, and returns "0" when every
' check passes. Header checks come first: supplier, warehouse, reference, that invoice lines
' exist, and the dates. Only a final (non-preliminary) save also runs the duplicate-reference
' lookup and the per-line checks. Those compare the LINE table of DatosFactProveedor against its
' SERIAL, LOTES and UBICACIONES tables and query the Ws service for serials and IMEIs already in
' use. The branch check through BuscarSucursal runs last for both kinds of save.
Imports NORVALOR_ComponentesVisuales.NORVALOR_IU_ToolBox
Imports BELRINIA.Sesion
Imports DevComponents.DotNetBar
Imports System.Data.SqlClient
Imports NORVALOR_ComponentesVisuales
Imports System.Data
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.ToolBar
Imports BELRINIA.EXCEL
Imports ClosedXML.Excel
Imports Newtonsoft.Json

Imports System.Web.Services.Description

Partial Public Class Frm_FacturaDeProveedor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Preliminar = True skips the duplicate-reference lookup and every per-line check, so a draft
    ''' can be stored with incomplete quantities, costs, serials, lots or locations. The result is a
    ''' string flag, "1" for blocked and "0" for allowed, rather than a Boolean.
    ''' </summary>
    Private Function ValidacionesGuardar(Preliminar As Boolean) As String

        ' Despite its name, this flag records a zero-quantity failure in the first line loop. It
        ' is reset to "0" for each line whose quantity passes.
        Dim TieneSerial As String = "0"

        Try

            ' Trim makes a code made only of spaces count as empty.
            If Trim(Txt_CodProveedor.Text).Length = 0 Then

                MensajeLocal("Debe  seleccionar un proveedor", Globales.TipoMensaje.Advertencia)
                Txt_CodProveedor.Focus()

                Return "1"

            End If

            If Trim(Txt_CodAlmacen.Text).Length = 0 Then

                MensajeLocal("Debe  seleccionar un Almacen", Globales.TipoMensaje.Advertencia)
                Txt_CodAlmacen.Focus()

                Return "1"

            End If

            ' This check reports through MsgBox instead of MensajeLocal, so its warning looks
            ' different from the others.
            If Trim(Txt_Referencia.Text).Length = 0 Then
                MsgBox("Debe agregue un Nro. de referencia", MsgBoxStyle.OkOnly)
                Txt_Referencia.Focus()

                Return "1"

            End If

            If (Preliminar = False) Then


                If Trim(Txt_Referencia.Text).Length > 0 Then

                    If Not String.IsNullOrWhiteSpace(Txt_Referencia.Text) Then

                        ' The lookup receives both the trimmed reference and the supplier code.
                        ' Any non-blank invoice number it returns means the reference is already
                        ' taken, and that number is shown to the user.
                        Dim NumeroFactura As String = Ws.GetVerificarReferenciaFacturaProveedor(Trim(Txt_Referencia.Text), Trim(Txt_CodProveedor.Text))

                        If Not String.IsNullOrWhiteSpace(NumeroFactura) AndAlso NumeroFactura <> "" Then
                            MensajeLocal($"El Nro. de Referencia ya está asociado a la Factura de Proveedor Nro.: {NumeroFactura}", Globales.TipoMensaje.Advertencia)
                            Txt_Referencia.Focus()
                            Return "1"
                        End If

                    End If

                End If

            End If

            ' The visible grid and the LINE table are checked separately, so both must contain
            ' rows.
            If Grd_Articulos.Rows.Count = 0 Then

                MensajeLocal("Debe  agregar un articulo", Globales.TipoMensaje.Advertencia)
                Txt_CodArticulo.Focus()

                Return "1"

            End If

            ' This guards against an empty dataset. If the dataset has tables but none named
            ' "LINE", the next line throws, and the Catch below turns that into "1".
            If DatosFactProveedor.Tables.Count < 1 Then

                MensajeLocal("Los datos para la Factura de Proveedor estan incompletos, por favor verifique", Globales.TipoMensaje.Advertencia)

                Return "1"

            End If

            If DatosFactProveedor.Tables("LINE").Rows.Count = 0 Then

                MensajeLocal("No tiene ningun articulo agregado a la Factura de Proveedor, por favor verifique", Globales.TipoMensaje.Advertencia)

                Return "1"
            End If

            ' Only the .Date parts are compared, so times are ignored and equal dates pass. For
            ' example, posting on the 10th with reception on the 10th passes, but reception on the
            ' 9th fails.
            If DP_FechaRecepcion.Value.Date < DP_FechaContabilizacion.Value.Date Then

                MensajeLocal("La fecha de Recepción no puede ser menor a la fecha del documento", Globales.TipoMensaje.Advertencia)

                Return "1"

            End If

            ' Uses the same date-only rule as the reception check, applied to the due date.
            If DP_FechaVencimeiento.Value.Date < DP_FechaContabilizacion.Value.Date Then

                MensajeLocal("La fecha de vencimiento no puede ser menor a la fecha del documento", Globales.TipoMensaje.Advertencia)

                Return "1"

            End If

            ' The first loop stops at the first bad line. Quantity is tested before the USD price,
            ' so a line where both are zero reports only the missing quantity.
            If Preliminar = False Then

                Dim ValidacionPrecios As Boolean = False

                For Each LINEAS As DataRow In DatosFactProveedor.Tables("LINE").Rows
                    If LINEAS("Cantidad") = 0 Then

                        MensajeLocal(String.Format("No ha indicado la cantidad en el Articulo:{0}, Nro.Linea:{1}", LINEAS("CodArticulo"), LINEAS("NroLinea")), Globales.TipoMensaje.Advertencia)
                        TieneSerial = "1"
                        Exit For

                    End If

                    TieneSerial = "0"

                    If LINEAS("PrecioUsd") = 0 Then

                        MensajeLocal(String.Format("No ha indicado el costo del Articulo:{0}, Nro.Linea:{1}", LINEAS("CodArticulo"), LINEAS("NroLinea")), Globales.TipoMensaje.Advertencia)
                        ValidacionPrecios = True
                        Exit For

                    End If

                Next

                ' After an Exit For the flags still hold that line's result, so at most one of
                ' these returns fires.
                If TieneSerial = "1" Then Return "1"
                If ValidacionPrecios Then Return "1"

                ' Runs only when every line has a non-zero quantity and price. Each line is then
                ' checked for serial/IMEI, lot and location completeness, in that order.
                For Each Linea_FacturaProveedor As DataRow In DatosFactProveedor.Tables("LINE").Rows


                    If Linea_FacturaProveedor("Serializado") = True Or Linea_FacturaProveedor("IMEI") = True Then


                        If DatosFactProveedor.Tables("SERIAL").AsEnumerable().Where(Function(x) x.Field(Of String)("CodArticulo") = Linea_FacturaProveedor("CodArticulo") AndAlso x.Field(Of Integer)("NroLineaDoc") = Linea_FacturaProveedor("NroLinea")).Count() <> Linea_FacturaProveedor("Cantidad") Then

                            MensajeLocal(String.Format("No se han cargado los seriales para el articulo:{0}, Nro.Linea:{1}", Linea_FacturaProveedor("CodArticulo"), Linea_FacturaProveedor("NroLinea")), Globales.TipoMensaje.Advertencia)

                            Return "1"

                        End If

                        If Linea_FacturaProveedor("Serializado") = True Then

                            ' This filter uses only NroLineaDoc, not the article code as the count
                            ' above did.
                            Dim ListaDeSerialesEnBD_FacturaPreliminar As DataRow() =
                                        DatosFactProveedor.Tables("SERIAL").Select($"NroLineaDoc = {Linea_FacturaProveedor("NroLinea")}")

                            If ListaDeSerialesEnBD_FacturaPreliminar.Length > 0 Then

                                Dim TieneSerializado_PrevioFacturaPreliminar = False

                                For Each ListaDeSerial As DataRow In ListaDeSerialesEnBD_FacturaPreliminar

                                    Dim Dts_Seriales As New DataSet
                                    Dts_Seriales.Reset()
                                    ' The first check asks the service whether the serial exists
                                    ' in stock. Any returned row with Disponible true blocks the
                                    ' save, and the message shows that row's article and
                                    ' warehouse.
                                    Dts_Seriales = Ws.GetDisponiblidaSerial_Articulo(ListaDeSerial("CodArticulo"), ListaDeSerial("Serial"))

                                    If Dts_Seriales.Tables.Count > 0 AndAlso Dts_Seriales.Tables(0).Rows.Count > 0 Then

                                        ' The interpolated filter becomes "Disponible =True".
                                        Dim DT_Encontrado = Dts_Seriales.Tables(0).Select($"Disponible ={True}")

                                        If DT_Encontrado.Length > 0 Then

                                            TieneSerializado_PrevioFacturaPreliminar = True
                                            MensajeLocal($"El Serial ya le pertenece al Artículo:{DT_Encontrado.First()("CodArticulo")}, en el Almacen:{DT_Encontrado.First()("Almacen")} en la base de datos", Globales.TipoMensaje.Advertencia)
                                            Exit For

                                        End If

                                    End If

                                    Dim Dts_Seriales_PrevioRecepcion As DataSet

                                    ' The second check looks for the serial on a preliminary
                                    ' supplier invoice. Only the first returned row is examined. A
                                    ' match whose NumDoc (trimmed) equals this form's document
                                    ' number is allowed, so re-saving the same preliminary invoice
                                    ' does not flag its own serials.
                                    Dts_Seriales_PrevioRecepcion = Ws.GetVerificacionSerial_Articulo_FacturaProveedorPreliminar(ListaDeSerial("CodArticulo"), ListaDeSerial("Serial"))

                                    If Dts_Seriales_PrevioRecepcion.Tables.Count > 0 AndAlso Dts_Seriales_PrevioRecepcion.Tables(0).Rows.Count > 0 Then

                                        If Trim(CStr(Dts_Seriales_PrevioRecepcion.Tables(0).Rows(0)("NumDoc"))) <> Trim(Txt_NumDocumento.Text) Then
                                            TieneSerializado_PrevioFacturaPreliminar = True
                                            MensajeLocal("El serial ya está ingresado en la Factura de Proveedor preliminar: " & Dts_Seriales_PrevioRecepcion.Tables(0).Rows(0)("NumDoc"), Globales.TipoMensaje.Advertencia)
                                            Exit For
                                        End If

                                    End If

                                Next

                                ' Exit For stops at the first conflicting serial, so only one
                                ' warning is shown before returning.
                                If TieneSerializado_PrevioFacturaPreliminar Then
                                    Return "1"
                                End If

                            End If

                        End If

                        ' Repeats both serial checks for IMEI lines, reading the IMEI column of
                        ' the same SERIAL rows and calling the IMEI-specific service methods.
                        If Linea_FacturaProveedor("IMEI") = True Then

                            Dim ListaDeIMEI_EnBD_FacturaPreliminar As DataRow() =
                                        DatosFactProveedor.Tables("SERIAL").Select($"NroLineaDoc = {Linea_FacturaProveedor("NroLinea")}")

                            If ListaDeIMEI_EnBD_FacturaPreliminar.Length > 0 Then

                                Dim TieneIMEI_PrevioFacturaPreliminar = False

                                For Each ListaDeIMEI As DataRow In ListaDeIMEI_EnBD_FacturaPreliminar

                                    Dim Dts_IMEI As New DataSet
                                    Dts_IMEI.Reset()
                                    Dts_IMEI = Ws.GetDisponiblidaIMEI_Articulo(ListaDeIMEI("CodArticulo"), ListaDeIMEI("IMEI"))

                                    If Dts_IMEI.Tables.Count > 0 AndAlso Dts_IMEI.Tables(0).Rows.Count > 0 Then

                                        Dim DT_Encontrado = Dts_IMEI.Tables(0).Select($"Disponible ={True}")

                                        If DT_Encontrado.Length > 0 Then

                                            TieneIMEI_PrevioFacturaPreliminar = True
                                            MensajeLocal($"El IMEI ya le pertenece al Artículo:{DT_Encontrado.First()("CodArticulo")}, en el Almacen:{DT_Encontrado.First()("Almacen")} en la base de datos", Globales.TipoMensaje.Advertencia)
                                            Exit For

                                        End If

                                    End If

                                    Dim Dts_IMEI_PrevioRecepcion As DataSet

                                    Dts_IMEI_PrevioRecepcion = Ws.GetVerificacionIMEI_Articulo_FacturaProveedorPreliminar(ListaDeIMEI("CodArticulo"), ListaDeIMEI("IMEI"))

                                    If Dts_IMEI_PrevioRecepcion.Tables.Count > 0 AndAlso Dts_IMEI_PrevioRecepcion.Tables(0).Rows.Count > 0 Then

                                        ' As with serials, a preliminary invoice that carries this
                                        ' form's own document number is not treated as a conflict.
                                        If Trim(CStr(Dts_IMEI_PrevioRecepcion.Tables(0).Rows(0)("NumDoc"))) <> Trim(Txt_NumDocumento.Text) Then
                                            MensajeLocal("El IMEI ya está ingresado en la Factura de Proveedor preliminar: " & Dts_IMEI_PrevioRecepcion.Tables(0).Rows(0)("NumDoc"), Globales.TipoMensaje.Advertencia)
                                            TieneIMEI_PrevioFacturaPreliminar = True
                                            Exit For
                                        End If

                                    End If

                                Next

                                If TieneIMEI_PrevioFacturaPreliminar Then
                                    Return "1"
                                End If

                            End If

                        End If
                    End If

                    ' For lot-tracked lines, the LOTES quantities for this article and line must
                    ' add up exactly to the line quantity. For example, Cantidad 10 with lots of 6
                    ' and 4 passes, while 6 and 3 fails.
                    If Linea_FacturaProveedor("ArtLote") = True Then

                        If DatosFactProveedor.Tables("LOTES").AsEnumerable().Where(Function(s) s.Field(Of String)("CodArticulo") = Linea_FacturaProveedor("CodArticulo") AndAlso
                                                                    s.Field(Of Integer)("NroLineaDoc") = Linea_FacturaProveedor("NroLinea")).Sum(Function(s) s.Field(Of Decimal)("Cantidad")) <> Linea_FacturaProveedor("Cantidad") Then

                            MensajeLocal(String.Format("No se han cargado los Números de Lote para el articulo:{0}, Nro.Linea:{1}", Linea_FacturaProveedor("CodArticulo"), Linea_FacturaProveedor("NroLinea")), Globales.TipoMensaje.Advertencia)

                            Return "1"

                        End If

                    End If

                    ' Locations follow the same rule as lots: the UBICACIONES quantities for this
                    ' article and line must sum to the line quantity.
                    If Linea_FacturaProveedor("RequiereUbicacion") = True Then

                        If DatosFactProveedor.Tables("UBICACIONES").AsEnumerable().Where(Function(s) s.Field(Of String)("CodArticulo") = Linea_FacturaProveedor("CodArticulo") AndAlso
                                                                                                                              s.Field(Of Integer)("NroLineaDoc") = Linea_FacturaProveedor("NroLinea")).Sum(Function(s) s.Field(Of Decimal)("Cantidad")) <> Linea_FacturaProveedor("Cantidad") Then

                            MensajeLocal(String.Format("No se han cargado las Ubicaciones para el articulo:{0}, Nro.Linea:{1}", Linea_FacturaProveedor("CodArticulo"), Linea_FacturaProveedor("NroLinea")), Globales.TipoMensaje.Advertencia)

                            Return "1"

                        End If

                    End If

                Next

            End If

            ' Any result from BuscarSucursal other than "1" blocks both preliminary and final
            ' saves.
            If BuscarSucursal() <> "1" Then

                MensajeLocal("La sucursal no está definida en las parametrizaciones, comuniquese con soporte técnico para corregir el inconveniente", Globales.TipoMensaje.Advertencia)

                Return "1"

            End If

            ' Success is reported only after every check above has passed.
            Return "0"

        Catch ex As Exception

            ' Any exception is shown with only its raw message and counted as a failed validation.
            ' This includes a failing service call, a missing named table or a failed column
            ' conversion.
            MsgBox(ex.Message)

            Return "1"

        End Try

    End Function

End Class
