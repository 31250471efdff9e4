Imports ExcelDataReader.Log
Imports NORVALOR_ComponentesVisuales
Imports System.Data.SqlClient

Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Windows.Forms

Partial Public Class ReportsLaunch
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds and shows one report each time this window opens, chosen by the Reporte label. All of
    ''' the work runs in Load. Before the form is shown, the caller must set Reporte, Data_Reporte,
    ''' RutaArchivos, ConfigEmpresa, ConfigPOS and Usuario, plus any extra fields or windows a case
    ''' reads. There is no Case Else, so a label that matches no case loads no template and leaves
    ''' the viewer empty.
    ''' </summary>
    Private Sub LaunchReportRates_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Select Case Reporte
                ' The supplier payment voucher is the first of four vouchers that share one shape:
                ' the seven header names without Web, a single data table from Data_Reporte, and a
                ' viewer refresh at the end. Only the template file differs between the four, so
                ' the header set stays the same across them only if a change is repeated in each
                ' one.
                Case "Comprobante de Pago"
                    ' The template path is built by plain concatenation, so RutaArchivos must end
                    ' with a path separator. For example, "Reportes\" &
                    ' "Reporte_Comprobante_Pago_Proveedor.rpt" gives
                    ' "Reportes\Reporte_Comprobante_Pago_Proveedor.rpt". Without the trailing
                    ' separator, the file name runs straight into the folder name.
                    CRDocument.Load(RutaArchivos & "Reporte_Comprobante_Pago_Proveedor.rpt")
                    ' Every name passed to SetParameterValue must exist in the loaded template. An
                    ' unknown name raises an exception, and the rest of the case, including
                    ' handing the document to the viewer, does not run.
                    CRDocument.SetParameterValue("Compañia", "")
                    ' The blank pass lists the parameters in the same order as the value pass
                    ' below. With the two lists aligned, each blank visibly has a matching value.
                    ' A name that appears only in the blank pass reaches the report empty.
                    CRDocument.SetParameterValue("Rif", "")
                    CRDocument.SetParameterValue("Direccion", "")
                    CRDocument.SetParameterValue("Telefono", "")
                    CRDocument.SetParameterValue("Correo", "")
                    CRDocument.SetParameterValue("Usuario", "")
                    ' RutaLogo is blank only between here and the value pass. It is given a full
                    ' path after binding, so the template never displays the empty value.
                    CRDocument.SetParameterValue("RutaLogo", "")
                    ' The values that reach the report are the ones set after SetDataSource. Each
                    ' blank above is overwritten below by a call with the same parameter name. New
                    ' parameters in any case should follow the same order: blank before the data
                    ' is bound, real value after.
                    CRDocument.SetDataSource(Data_Reporte)
                    ' Compañia and the contact values are read from ConfigEmpresa at the moment
                    ' Load runs, so they reflect its state just before the form is shown. If
                    ' ConfigEmpresa is an unset object reference, this line throws, and the outer
                    ' Catch ends the case with no document in the viewer.
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    ' The template's single Telefono parameter takes ConfigEmpresa.Telefono1. No
                    ' other phone member of ConfigEmpresa is read anywhere in this method, so a
                    ' second company phone never reaches these reports.
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    ' Usuario is a field of this form that the caller fills, not a ConfigEmpresa
                    ' member. The report shows whatever text the field holds when Load runs.
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    ' The logo is looked up under the same folder as the templates, so
                    ' ConfigPOS.LogoReportes must hold a name relative to RutaArchivos, not a full
                    ' path.
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    ' ReportSource is assigned only after the data and every parameter are in
                    ' place. The viewer therefore receives a fully filled document, and Refresh
                    ' redraws it.
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                ' The VAT withholding voucher takes the same seven header parameters as the
                ' supplier payment voucher.
                Case "Comprobante Retencion IVA"
                    ' The VAT withholding voucher differs from the payment voucher only in the
                    ' template it loads. If Reporte_Comprobante_Retencion_IVA.rpt cannot be loaded
                    ' from RutaArchivos, this line throws and none of the parameter calls run.
                    CRDocument.Load(RutaArchivos & "Reporte_Comprobante_Retencion_IVA.rpt")
                    CRDocument.SetParameterValue("Compañia", "")
                    CRDocument.SetParameterValue("Rif", "")
                    CRDocument.SetParameterValue("Direccion", "")
                    CRDocument.SetParameterValue("Telefono", "")
                    CRDocument.SetParameterValue("Correo", "")
                    CRDocument.SetParameterValue("Usuario", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    ' Only Data_Reporte is bound for the vouchers. No subreport receives its own
                    ' table, unlike Listado IOD further down.
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    ' The document is attached to the viewer only after the last parameter call.
                    ' An exception in any earlier call therefore leaves CRTar without this
                    ' voucher.
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                ' The income-tax withholding voucher takes the same seven header parameters.
                Case "Comprobante Retencion ISLR"
                    ' The income-tax voucher loads its own template and then makes the same
                    ' fourteen SetParameterValue calls as the two vouchers above: seven blanks and
                    ' seven values.
                    CRDocument.Load(RutaArchivos & "Reporte_Comprobante_Retencion_ISLR.rpt")
                    CRDocument.SetParameterValue("Compañia", "")
                    CRDocument.SetParameterValue("Rif", "")
                    CRDocument.SetParameterValue("Direccion", "")
                    CRDocument.SetParameterValue("Telefono", "")
                    CRDocument.SetParameterValue("Correo", "")
                    CRDocument.SetParameterValue("Usuario", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    ' Binding sits between the two passes, as in every viewer case. The vouchers
                    ' have no flag or combo that picks a layout, so each voucher label always maps
                    ' to a single file.
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                ' The municipal withholding voucher takes the same seven header parameters.
                Case "Comprobante Retencion Municipal"
                    ' With no Web parameter, ConfigEmpresa.Web is never read for the municipal
                    ' voucher. An empty website setting has no effect on it.
                    CRDocument.Load(RutaArchivos & "Reporte_Comprobante_Retencion_Municipal.rpt")
                    CRDocument.SetParameterValue("Compañia", "")
                    CRDocument.SetParameterValue("Rif", "")
                    CRDocument.SetParameterValue("Direccion", "")
                    CRDocument.SetParameterValue("Telefono", "")
                    CRDocument.SetParameterValue("Correo", "")
                    CRDocument.SetParameterValue("Usuario", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                ' The vault receipts take a Web parameter, which the payment and withholding
                ' vouchers above do not.
                Case "Recibo_egreso_boveda"
                    ' The withdrawal receipt and the cases down to Recibo_vale take eight header
                    ' names: the voucher set plus Web, placed between Telefono and Correo. Both
                    ' passes use the same eight capitalised names in the same order.
                    CRDocument.Load(RutaArchivos & "Recibo_egreso_boveda.rpt")
                    CRDocument.SetParameterValue("Compañia", "")
                    CRDocument.SetParameterValue("Rif", "")
                    CRDocument.SetParameterValue("Direccion", "")
                    CRDocument.SetParameterValue("Telefono", "")
                    ' Web must be a parameter of each vault receipt template. A name the template
                    ' lacks throws before SetDataSource is reached, and the receipt is never bound
                    ' to data.
                    CRDocument.SetParameterValue("Web", "")
                    CRDocument.SetParameterValue("Correo", "")
                    CRDocument.SetParameterValue("Usuario", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    ' ConfigEmpresa.Web is passed as it stands. Nothing here trims, checks or
                    ' replaces it, so an empty value prints as an empty field.
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                ' The deposit receipt label uses lower-case "ingreso", while its template file is
                ' named with "Ingreso". Each string is used exactly as written, so callers must
                ' pass the label in this lower-case form.
                Case "Recibo_ingreso_boveda"
                    CRDocument.Load(RutaArchivos & "Recibo_Ingreso_boveda.rpt")
                    CRDocument.SetParameterValue("Compañia", "")
                    CRDocument.SetParameterValue("Rif", "")
                    CRDocument.SetParameterValue("Direccion", "")
                    CRDocument.SetParameterValue("Telefono", "")
                    CRDocument.SetParameterValue("Web", "")
                    CRDocument.SetParameterValue("Correo", "")
                    CRDocument.SetParameterValue("Usuario", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    ' As with the withdrawal receipt, Data_Reporte is bound before any real value
                    ' is set. The same eight names are then filled from ConfigEmpresa, Usuario and
                    ' the logo path.
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                ' The vault transfer receipt shares the header set of the other vault receipts,
                ' including Web.
                Case "Recibo_traslado_boveda"
                    'Reporte Traslado de Boveda
                    CRDocument.Load(RutaArchivos & "Recibo_traslado_boveda.rpt")
                    ' The transfer receipt repeats the eight-name blank pass of the other vault
                    ' receipts. Only the template path above tells the three receipts apart.
                    CRDocument.SetParameterValue("Compañia", "")
                    CRDocument.SetParameterValue("Rif", "")
                    CRDocument.SetParameterValue("Direccion", "")
                    CRDocument.SetParameterValue("Telefono", "")
                    CRDocument.SetParameterValue("Web", "")
                    CRDocument.SetParameterValue("Correo", "")
                    CRDocument.SetParameterValue("Usuario", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    ' ReportSource receives the same CRDocument object the parameters were set on.
                    ' The viewer therefore shows the document as it stands after the last
                    ' SetParameterValue call.
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                ' The voucher receipt uses the same header set as the vault receipts.
                Case "Recibo_vale"
                    ' Recibo_vale.rpt is expected directly under RutaArchivos, not in the
                    ' Etiquetas subfolder that the label cases read from.
                    CRDocument.Load(RutaArchivos & "Recibo_vale.rpt")
                    CRDocument.SetParameterValue("Compañia", "")
                    CRDocument.SetParameterValue("Rif", "")
                    CRDocument.SetParameterValue("Direccion", "")
                    CRDocument.SetParameterValue("Telefono", "")
                    CRDocument.SetParameterValue("Web", "")
                    CRDocument.SetParameterValue("Correo", "")
                    CRDocument.SetParameterValue("Usuario", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                ' ETIQUETA, HABLADOR and ETIQUETA_CLAVE_USUARIO differ from every other case. They
                ' read Imprime, Copias and ReporteEtiqueta, send the document to a printer instead
                ' of leaving it in the viewer, and close the window before Load returns.
                Case "ETIQUETA"
                    ' No extension is appended here. ReporteEtiqueta must carry the full file
                    ' name, including ".rpt", of a template in the Etiquetas subfolder under
                    ' RutaArchivos.
                    CRDocument.Load(RutaArchivos & "Etiquetas\" & ReporteEtiqueta)
                    ' No header parameters are set for this label, so it gets no company name,
                    ' address, user or logo path from this method. Whatever it prints comes from
                    ' the rows of Data_Reporte.
                    CRDocument.SetDataSource(Data_Reporte)
                    ' PrintToPrinter below works on CRDocument itself. Attaching the document to
                    ' CRTar here is not what makes the printing happen.
                    CRTar.ReportSource = CRDocument

                    ' PrinterName must be set before PrintToPrinter. Labels go straight to the
                    ' printer named in Imprime and are never shown on screen.
                    CRDocument.PrintOptions.PrinterName = Imprime
                    ' The arguments are copies, collated, start page and end page. This call
                    ' prints Copias uncollated copies of page 1 only, so a label template that
                    ' runs to a second page prints just its first.
                    CRDocument.PrintToPrinter(Copias, False, 1, 1)
                    ' Refresh runs on the document after the print job has been sent. The copies
                    ' already printed used the data and settings in place before this line.
                    CRDocument.Refresh()
                    ' The window closes as soon as the print job is sent, so a label run never
                    ' leaves a viewer open.
                    Me.Close()

                ' This case uses the same flow as ETIQUETA. Both read the template file from
                ' ReporteEtiqueta, so the caller decides which layout is printed.
                Case "HABLADOR"
                    ' HABLADOR loads its template from the same Etiquetas subfolder as ETIQUETA,
                    ' with the file name taken from ReporteEtiqueta. Either label case can
                    ' therefore print any layout stored there.
                    CRDocument.Load(RutaArchivos & "Etiquetas\" & ReporteEtiqueta)
                    ' As with ETIQUETA, only Data_Reporte is bound and no parameter is set, so any
                    ' parameter the template declares gets no value from this case.
                    CRDocument.SetDataSource(Data_Reporte)
                    CRTar.ReportSource = CRDocument

                    ' Imprime is passed as given, with no lookup or fallback in this method. It
                    ' must name a printer the machine knows for the job to go out.
                    CRDocument.PrintOptions.PrinterName = Imprime
                    ' For example, with Copias at 3, the job holds three copies of page 1 only.
                    ' The collation flag makes no visible difference when a single page is
                    ' printed.
                    CRDocument.PrintToPrinter(Copias, False, 1, 1)
                    CRDocument.Refresh()
                    Me.Close()

                ' This label is built from parameters alone. No data source is bound, and the
                ' viewer is never given the document. Codigo, Descripcion and BarCode must be set
                ' by the caller; the template receives them as Usuario, Nombre and Clave.
                Case "ETIQUETA_CLAVE_USUARIO"
                    ' The user-key label also takes its layout from ReporteEtiqueta in the
                    ' Etiquetas subfolder, so the caller chooses which key-label template is
                    ' printed.
                    CRDocument.Load(RutaArchivos & "Etiquetas\" & ReporteEtiqueta)
                    ' With no data bound, no SetDataSource call separates the blanks from the real
                    ' values. Each of the three parameters is set twice in a row, and the second
                    ' value is the one printed.
                    CRDocument.SetParameterValue("Usuario", "")
                    CRDocument.SetParameterValue("Nombre", "")
                    CRDocument.SetParameterValue("Clave", "")

                    ' On this label the Usuario parameter carries Codigo. It does not carry the
                    ' form's Usuario field, which the viewer cases pass under the same parameter
                    ' name.
                    CRDocument.SetParameterValue("Usuario", Codigo)
                    CRDocument.SetParameterValue("Nombre", Descripcion)
                    ' BarCode goes in as an ordinary parameter value. If the label shows a
                    ' barcode, the template draws it from this value.
                    CRDocument.SetParameterValue("Clave", BarCode)

                    ' The same printer, copy count and page range rules as the other labels apply:
                    ' page 1 only, Copias copies, on the printer named in Imprime.
                    CRDocument.PrintOptions.PrinterName = Imprime
                    CRDocument.PrintToPrinter(Copias, False, 1, 1)
                    ' Refresh follows PrintToPrinter here, as in the other label cases, so it does
                    ' not change what was printed.
                    CRDocument.Refresh()
                    ' Closing is the last step of this case. Nothing after End Select remains to
                    ' run in this method.
                    Me.Close()

                ' Desglose is the only header report here that takes Supervisor and Auxiliar. It
                ' is given no logo path.
                Case "Desglose"
                    ' Desglose takes nine parameters: the eight-name header without RutaLogo, plus
                    ' Supervisor and Auxiliar.
                    CRDocument.Load(RutaArchivos & "Desglose.rpt")
                    CRDocument.SetParameterValue("Compañia", "")
                    CRDocument.SetParameterValue("Rif", "")
                    CRDocument.SetParameterValue("Direccion", "")
                    CRDocument.SetParameterValue("Telefono", "")
                    CRDocument.SetParameterValue("Web", "")
                    CRDocument.SetParameterValue("Correo", "")
                    CRDocument.SetParameterValue("Usuario", "")
                    ' Supervisor and Auxiliar get an empty string in both passes. The template
                    ' therefore always receives them blank, whatever the caller has set elsewhere.
                    CRDocument.SetParameterValue("Supervisor", "")
                    CRDocument.SetParameterValue("Auxiliar", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    CRDocument.SetParameterValue("Supervisor", "")
                    CRDocument.SetParameterValue("Auxiliar", "")
                    ' Desglose reads nothing from another window. Data_Reporte, ConfigEmpresa and
                    ' Usuario are its only inputs.
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                ' The purchase order takes the header without Web.
                Case "Orden de Compra"
                    ' The purchase order template is Reporte_de_OrdenDeCompra.rpt. No window field
                    ' is read here, so everything the order shows beyond the company header, the
                    ' user and the logo comes from Data_Reporte.
                    CRDocument.Load(RutaArchivos & "Reporte_de_OrdenDeCompra.rpt")
                    CRDocument.SetParameterValue("Compañia", "")
                    CRDocument.SetParameterValue("Rif", "")
                    CRDocument.SetParameterValue("Direccion", "")
                    CRDocument.SetParameterValue("Telefono", "")
                    CRDocument.SetParameterValue("Correo", "")
                    CRDocument.SetParameterValue("Usuario", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                ' The goods-receipt report is the first of three cases that switch templates on
                ' the two serial flags. Ajuste de Inventario and Traslado de Mercancia use the
                ' same Or test.
                Case "Entrada Mercancia"

                    ' Or evaluates both flags. If either serial sales or IMEI sales is enabled,
                    ' the template with serial columns is loaded.
                    If ConfigPOS.VentArticSerializado = True Or ConfigPOS.VentArticIMEI = True Then
                        ' For example, VentArticSerializado True with VentArticIMEI False makes
                        ' the Or true. The layout with serial columns is loaded even though IMEI
                        ' sales are off.
                        CRDocument.Load(RutaArchivos & "Reporte_de_Entrada_Con_Seriales.rpt")
                    Else
                        ' Only when both flags are False does the plain Reporte_de_Entrada.rpt
                        ' load. Both files receive the same seven header parameters below, so each
                        ' must declare all seven.
                        CRDocument.Load(RutaArchivos & "Reporte_de_Entrada.rpt")
                    End If


                    ' The blank pass runs after the flag test, against whichever template was
                    ' loaded. A name missing from one of the two layouts therefore fails only when
                    ' that layout is chosen.
                    CRDocument.SetParameterValue("Compañia", "")
                    CRDocument.SetParameterValue("Rif", "")
                    CRDocument.SetParameterValue("Direccion", "")
                    CRDocument.SetParameterValue("Telefono", "")
                    CRDocument.SetParameterValue("Correo", "")
                    CRDocument.SetParameterValue("Usuario", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)

                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                ' The supplier invoice has eight parameters: the seven voucher names without Web,
                ' plus MonedaReporte.
                Case "Factura de Proveedor"
                    CRDocument.Load(RutaArchivos & "Reporte_Factura_de_Proveedor.rpt")
                    CRDocument.SetParameterValue("Compañia", "")
                    CRDocument.SetParameterValue("Rif", "")
                    CRDocument.SetParameterValue("Direccion", "")
                    CRDocument.SetParameterValue("Telefono", "")
                    CRDocument.SetParameterValue("Correo", "")
                    CRDocument.SetParameterValue("Usuario", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    ' The supplier invoice also takes MonedaReporte, which the caller must set; it
                    ' is blanked here and filled after the data.
                    CRDocument.SetParameterValue("MonedaReporte", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    ' MonedaReporte is a field of this form, set by the caller. The listings
                    ' further down instead read Moneda from the window that asked for the report.
                    CRDocument.SetParameterValue("MonedaReporte", MonedaReporte)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                ' The supplier credit note mirrors the supplier invoice parameter for parameter;
                ' only the template file differs.
                Case "Nota Credito de Proveedor"
                    CRDocument.Load(RutaArchivos & "Reporte_Nota_Credito_de_Proveedor.rpt")
                    CRDocument.SetParameterValue("Compañia", "")
                    CRDocument.SetParameterValue("Rif", "")
                    CRDocument.SetParameterValue("Direccion", "")
                    CRDocument.SetParameterValue("Telefono", "")
                    CRDocument.SetParameterValue("Correo", "")
                    CRDocument.SetParameterValue("Usuario", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    ' The supplier credit note takes MonedaReporte in the same way as the supplier
                    ' invoice.
                    CRDocument.SetParameterValue("MonedaReporte", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    ' As on the invoice, MonedaReporte is the last value set before the document
                    ' goes to the viewer.
                    CRDocument.SetParameterValue("MonedaReporte", MonedaReporte)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                ' The inventory adjustment takes the eight-name header with Web. The goods receipt
                ' leaves Web out, even though both reports choose their layout on the same two
                ' flags.
                Case "Ajuste de Inventario"
                    ' Either flag being set selects the serialised adjustment layout; only with
                    ' both off is the plain layout used.
                    If ConfigPOS.VentArticSerializado = True Or ConfigPOS.VentArticIMEI = True Then
                        CRDocument.Load(RutaArchivos & "Reporte_de_Ajuste_De_Inventario_Con_Seriales.rpt")
                    Else
                        CRDocument.Load(RutaArchivos & "Reporte_de_Ajuste_De_Inventario.rpt")
                    End If

                    ' Because this pass follows the layout choice, both adjustment templates must
                    ' accept Web as well as the other seven names.
                    CRDocument.SetParameterValue("Compañia", "")
                    CRDocument.SetParameterValue("Rif", "")
                    CRDocument.SetParameterValue("Direccion", "")
                    CRDocument.SetParameterValue("Telefono", "")
                    CRDocument.SetParameterValue("Web", "")
                    CRDocument.SetParameterValue("Correo", "")
                    CRDocument.SetParameterValue("Usuario", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                ' The goods transfer is the third case switched by the Or test; like the
                ' adjustment, it passes Web.
                Case "Traslado de Mercancia"
                    ' Either flag being set selects the serialised transfer layout; only with both
                    ' off is the plain layout used.
                    If ConfigPOS.VentArticSerializado = True Or ConfigPOS.VentArticIMEI = True Then
                        CRDocument.Load(RutaArchivos & "Reporte_de_Traslados_de_Mercancia_Con_Seriales.rpt")
                    Else
                        ' With both flags False, Reporte_de_Traslados_de_Mercancia.rpt is loaded.
                        ' A True in either flag gives the Con_Seriales layout loaded above.
                        CRDocument.Load(RutaArchivos & "Reporte_de_Traslados_de_Mercancia.rpt")
                    End If

                    CRDocument.SetParameterValue("Compañia", "")
                    CRDocument.SetParameterValue("Rif", "")
                    CRDocument.SetParameterValue("Direccion", "")
                    CRDocument.SetParameterValue("Telefono", "")
                    CRDocument.SetParameterValue("Web", "")
                    CRDocument.SetParameterValue("Correo", "")
                    CRDocument.SetParameterValue("Usuario", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                ' The delivery report always loads the one template named below, with no switch on
                ' flags, ERP settings or combos.
                Case "Entrega Mercancia"
                    CRDocument.Load(RutaArchivos & "Reporte_de_EntregaSAP.rpt")
                    ' The blank pass uses lower-case names and the real pass capitalised ones.
                    ' Both spellings must resolve to the same parameter in
                    ' Reporte_de_EntregaSAP.rpt, or the call raises an exception.
                    CRDocument.SetParameterValue("compañia", "")
                    CRDocument.SetParameterValue("rif", "")
                    CRDocument.SetParameterValue("direccion", "")
                    CRDocument.SetParameterValue("telefono", "")
                    CRDocument.SetParameterValue("web", "")
                    CRDocument.SetParameterValue("correo", "")
                    CRDocument.SetParameterValue("usuario", "")
                    ' RutaLogo is blanked under its capitalised name, while the other seven blanks
                    ' in this pass use lower case.
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()


                ' The transfer request uses the standard eight-name pattern, capitalised in both
                ' passes, and reads no other window.
                Case "Solicitud de Traslado de Mercancia"
                    CRDocument.Load(RutaArchivos & "Reporte_Solicitud_de_Traslado_de_Mercancia.rpt")
                    CRDocument.SetParameterValue("Compañia", "")
                    CRDocument.SetParameterValue("Rif", "")
                    CRDocument.SetParameterValue("Direccion", "")
                    CRDocument.SetParameterValue("Telefono", "")
                    CRDocument.SetParameterValue("Web", "")
                    CRDocument.SetParameterValue("Correo", "")
                    CRDocument.SetParameterValue("Usuario", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                ' This label loads AjusteDeInventario.rpt. That template is separate from the two
                ' chosen under "Ajuste de Inventario", and this case does not check the serial
                ' flags.
                Case "Reporte Ajuste de Inv"
                    CRDocument.Load(RutaArchivos & "AjusteDeInventario.rpt")
                    CRDocument.SetParameterValue("Compañia", "")
                    CRDocument.SetParameterValue("Rif", "")
                    CRDocument.SetParameterValue("Direccion", "")
                    CRDocument.SetParameterValue("Telefono", "")
                    CRDocument.SetParameterValue("Web", "")
                    CRDocument.SetParameterValue("Correo", "")
                    CRDocument.SetParameterValue("Usuario", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                ' The file name Auditoria de Sistema.rpt contains spaces. The concatenation keeps
                ' them, so the file must sit under RutaArchivos with that exact name.
                Case "Auditoria de Sistema"
                    CRDocument.Load(RutaArchivos & "Auditoria de Sistema.rpt")
                    ' Lower-case names are used for the blanks and capitalised names for the
                    ' values. The template must accept both spellings for each header parameter.
                    CRDocument.SetParameterValue("compañia", "")
                    CRDocument.SetParameterValue("rif", "")
                    CRDocument.SetParameterValue("direccion", "")
                    CRDocument.SetParameterValue("telefono", "")
                    CRDocument.SetParameterValue("web", "")
                    CRDocument.SetParameterValue("correo", "")
                    CRDocument.SetParameterValue("usuario", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                ' The price-change audit uses the lower-case blank pass described under Auditoria
                ' de Sistema and the standard capitalised value pass.
                Case "Auditoria_Cambio_de_Precios"
                    CRDocument.Load(RutaArchivos & "Auditoria_Cambio_de_Precios.rpt")
                    CRDocument.SetParameterValue("compañia", "")
                    CRDocument.SetParameterValue("rif", "")
                    CRDocument.SetParameterValue("direccion", "")
                    CRDocument.SetParameterValue("telefono", "")
                    CRDocument.SetParameterValue("web", "")
                    CRDocument.SetParameterValue("correo", "")
                    CRDocument.SetParameterValue("usuario", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                ' The merchant responses report follows the same lower-case blank pass and takes
                ' the eight-name header and nothing else.
                Case "Reporte_Respuestas_Merchant"
                    CRDocument.Load(RutaArchivos & "Reporte_Respuestas_Merchant.rpt")
                    CRDocument.SetParameterValue("compañia", "")
                    CRDocument.SetParameterValue("rif", "")
                    CRDocument.SetParameterValue("direccion", "")
                    CRDocument.SetParameterValue("telefono", "")
                    CRDocument.SetParameterValue("web", "")
                    CRDocument.SetParameterValue("correo", "")
                    CRDocument.SetParameterValue("usuario", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                ' The register status report binds Data_Reporte and sets the eight header values.
                ' It reads no other window and has no layout choice.
                Case "StatusCaja"
                    CRDocument.Load(RutaArchivos & "StatusCaja.rpt")
                    CRDocument.SetParameterValue("compañia", "")
                    CRDocument.SetParameterValue("rif", "")
                    CRDocument.SetParameterValue("direccion", "")
                    CRDocument.SetParameterValue("telefono", "")
                    CRDocument.SetParameterValue("web", "")
                    CRDocument.SetParameterValue("correo", "")
                    CRDocument.SetParameterValue("usuario", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                ' The withholding refund listing uses capitalised names in both passes and the
                ' standard eight-name header.
                Case "ListadoReintegroRetencionIVA"
                    CRDocument.Load(RutaArchivos & "ListadoReintegroRetencionIVA.rpt")
                    CRDocument.SetParameterValue("Compañia", "")
                    CRDocument.SetParameterValue("Rif", "")
                    CRDocument.SetParameterValue("Direccion", "")
                    CRDocument.SetParameterValue("Telefono", "")
                    CRDocument.SetParameterValue("Web", "")
                    CRDocument.SetParameterValue("Correo", "")
                    CRDocument.SetParameterValue("Usuario", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                ' The client listing's file name, Listado Clientes.rpt, contains a space, and its
                ' blank pass is lower case.
                Case "Listado Clientes"
                    CRDocument.Load(RutaArchivos & "Listado Clientes.rpt")
                    CRDocument.SetParameterValue("compañia", "")
                    CRDocument.SetParameterValue("rif", "")
                    CRDocument.SetParameterValue("direccion", "")
                    CRDocument.SetParameterValue("telefono", "")
                    CRDocument.SetParameterValue("web", "")
                    CRDocument.SetParameterValue("correo", "")
                    CRDocument.SetParameterValue("usuario", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                ' The advance account statement uses the standard eight names. All of its values
                ' come from ConfigEmpresa, Usuario and the logo path.
                Case "Estado Cuenta Anticipo por Cliente"
                    CRDocument.Load(RutaArchivos & "Estado Cuenta Anticipo por Cliente.rpt")
                    CRDocument.SetParameterValue("Compañia", "")
                    CRDocument.SetParameterValue("Rif", "")
                    CRDocument.SetParameterValue("Direccion", "")
                    CRDocument.SetParameterValue("Telefono", "")
                    CRDocument.SetParameterValue("Web", "")
                    CRDocument.SetParameterValue("Correo", "")
                    CRDocument.SetParameterValue("Usuario", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                ' The advances-by-client listing has the same parameters as the account statement
                ' above, with its own template.
                Case "Listado Anticipos Por Cliente"
                    CRDocument.Load(RutaArchivos & "Listado Anticipos Por Cliente.rpt")
                    CRDocument.SetParameterValue("Compañia", "")
                    CRDocument.SetParameterValue("Rif", "")
                    CRDocument.SetParameterValue("Direccion", "")
                    CRDocument.SetParameterValue("Telefono", "")
                    CRDocument.SetParameterValue("Web", "")
                    CRDocument.SetParameterValue("Correo", "")
                    CRDocument.SetParameterValue("Usuario", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                ' The advances-by-register listing repeats that pattern; only the template below
                ' differs.
                Case "Listado Anticipos Por Caja"
                    CRDocument.Load(RutaArchivos & "Listado Anticipos Por Caja.rpt")
                    CRDocument.SetParameterValue("Compañia", "")
                    CRDocument.SetParameterValue("Rif", "")
                    CRDocument.SetParameterValue("Direccion", "")
                    CRDocument.SetParameterValue("Telefono", "")
                    CRDocument.SetParameterValue("Web", "")
                    CRDocument.SetParameterValue("Correo", "")
                    CRDocument.SetParameterValue("Usuario", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                ' The cash movement listing reads two things from Frm_ListaMovimientoCaja: the
                ' format combo, which picks the template, and its Moneda field, which fills the
                ' currency parameter. Both must hold the user's choices when this window loads.
                Case "Listado Movimiento Caja"
                    ' A format value of "0" loads the summary layout, and any other value loads
                    ' the detailed one. The choice is read from Frm_ListaMovimientoCaja when this
                    ' window loads, so that window must still hold the user's selection.
                    If Frm_ListaMovimientoCaja.Cbo_FormatoReporte.SelectedValue = "0" Then
                        ' For example, a SelectedValue of "0" loads Listado Movimiento Caja.rpt.
                        ' "1", or any other value, loads Listado Movimiento Caja Detallado.rpt.
                        CRDocument.Load(RutaArchivos & "Listado Movimiento Caja.rpt")
                    Else
                        CRDocument.Load(RutaArchivos & "Listado Movimiento Caja Detallado.rpt")
                    End If

                    ' This template takes Moneda in place of Usuario. The currency comes from
                    ' Frm_ListaMovimientoCaja, and no user name is passed.
                    CRDocument.SetParameterValue("Compañia", "")
                    CRDocument.SetParameterValue("Rif", "")
                    CRDocument.SetParameterValue("Direccion", "")
                    CRDocument.SetParameterValue("Telefono", "")
                    CRDocument.SetParameterValue("Web", "")
                    CRDocument.SetParameterValue("Correo", "")
                    CRDocument.SetParameterValue("Moneda", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    ' Both the summary and the detailed template receive the same eight names, so
                    ' each must declare Moneda; neither is passed Usuario.
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    ' The currency label is read from Frm_ListaMovimientoCaja when this window
                    ' loads.
                    CRDocument.SetParameterValue("Moneda", Frm_ListaMovimientoCaja.Moneda)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                ' The all-registers listing reads the same combo and Moneda field on
                ' Frm_ListaMovimientoCaja as the single-register case, so that one window feeds
                ' both labels.
                Case "Listado Movimiento Caja Todas"
                    ' This case applies the same "0" rule as the single-register listing, using
                    ' the all-registers templates.
                    If Frm_ListaMovimientoCaja.Cbo_FormatoReporte.SelectedValue = "0" Then
                        ' With "0" the file is Listado Movimiento CajaTodas.rpt, written with no
                        ' space between Caja and Todas, unlike the single-register file name.
                        CRDocument.Load(RutaArchivos & "Listado Movimiento CajaTodas.rpt")
                    Else
                        CRDocument.Load(RutaArchivos & "Listado Movimiento CajaTodas Detallado.rpt")
                    End If

                    ' The all-registers listing also takes Moneda instead of Usuario.
                    CRDocument.SetParameterValue("Compañia", "")
                    CRDocument.SetParameterValue("Rif", "")
                    CRDocument.SetParameterValue("Direccion", "")
                    CRDocument.SetParameterValue("Telefono", "")
                    CRDocument.SetParameterValue("Web", "")
                    CRDocument.SetParameterValue("Correo", "")
                    CRDocument.SetParameterValue("Moneda", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Moneda", Frm_ListaMovimientoCaja.Moneda)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                ' The grouped closing listing takes ten parameters: the eight-name header plus
                ' suma and Moneda. Its currency comes from Frm_ListaCierreAgrupado and its sum
                ' from RemCurSymbol(0).
                Case "Listado Cierre Agrupado"
                    CRDocument.Load(RutaArchivos & "Listado Cierres Caja.rpt")
                    CRDocument.SetParameterValue("Compañia", "")
                    CRDocument.SetParameterValue("Rif", "")
                    CRDocument.SetParameterValue("Direccion", "")
                    CRDocument.SetParameterValue("Telefono", "")
                    CRDocument.SetParameterValue("Web", "")
                    CRDocument.SetParameterValue("Correo", "")
                    CRDocument.SetParameterValue("Usuario", "")
                    ' The grouped closing listing takes a computed sum and a currency on top of
                    ' the usual header and user.
                    CRDocument.SetParameterValue("suma", 0)
                    CRDocument.SetParameterValue("Moneda", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    ' FormatNumber returns text, not a number. Passing -1 as the digit count makes
                    ' the number of decimals follow the regional settings. For example, 1234.5
                    ' under a locale with two decimals and comma grouping becomes "1,234.50". CDec
                    ' raises an exception on a value it cannot convert, which ends the case before
                    ' the viewer gets the report.
                    CRDocument.SetParameterValue("suma", FormatNumber(CDec(RemCurSymbol(0)), -1))
                    ' Moneda is set after suma. If the conversion for suma throws, Moneda keeps
                    ' its blank value and the case stops before the viewer is given the report.
                    CRDocument.SetParameterValue("Moneda", Frm_ListaCierreAgrupado.Moneda)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                ' The all-registers closing listing sets the same ten names, in the same order, as
                ' the grouped closing listing.
                Case "Listado Cierre Todas"
                    CRDocument.Load(RutaArchivos & "Listado Cierres Caja Todas.rpt")
                    CRDocument.SetParameterValue("Compañia", "")
                    CRDocument.SetParameterValue("Rif", "")
                    CRDocument.SetParameterValue("Direccion", "")
                    CRDocument.SetParameterValue("Telefono", "")
                    CRDocument.SetParameterValue("Web", "")
                    CRDocument.SetParameterValue("Correo", "")
                    CRDocument.SetParameterValue("Usuario", "")
                    ' suma is blanked with the number 0 here, as in the grouped listing, before it
                    ' receives formatted text after binding.
                    CRDocument.SetParameterValue("suma", 0)
                    CRDocument.SetParameterValue("Moneda", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    ' This uses the same conversion as the grouped closing listing: CDec, then
                    ' locale-driven formatting into text.
                    CRDocument.SetParameterValue("suma", FormatNumber(CDec(RemCurSymbol(0)), -1))
                    ' Both closing listings take their currency label from
                    ' Frm_ListaCierreAgrupado.
                    CRDocument.SetParameterValue("Moneda", Frm_ListaCierreAgrupado.Moneda)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()


                Case "CIERRE"

                    ' Only the two closing reports catch their own failure. The user sees the
                    ' error text, and the window closes instead of staying open on an empty
                    ' viewer.
                    Try
                        ' The closing template takes only the company name, the user and the logo
                        ' path; no tax ID, address or contact details are passed.
                        CRDocument.Load(RutaArchivos & "Cierre.rpt")
                        ' The blanks use lower-case compañia and usuario, while the values below
                        ' use Compañia and Usuario. RutaLogo keeps one spelling in both passes.
                        CRDocument.SetParameterValue("compañia", "")
                        CRDocument.SetParameterValue("usuario", "")
                        CRDocument.SetParameterValue("RutaLogo", "")
                        ' If binding fails here, the inner Catch shows the message and closes the
                        ' window, so the outer Catch is not reached for this case.
                        CRDocument.SetDataSource(Data_Reporte)
                        CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                        CRDocument.SetParameterValue("Usuario", Usuario)
                        CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                        CRTar.ReportSource = CRDocument
                        CRTar.Refresh()
                    Catch ex As Exception
                        ' Closing from inside Load keeps a half-built closing report from ever
                        ' being displayed.
                        MsgBox("Error Generando reporte: " & ex.Message)
                        Me.Close()
                    End Try


                Case "CIERRE_X"

                    ' The X closing uses the same handling and the same three parameters as
                    ' CIERRE, with its own template.
                    Try
                        ' Cierre_X.rpt must declare the same three names as Cierre.rpt, because
                        ' the calls that follow are the same as in CIERRE.
                        CRDocument.Load(RutaArchivos & "Cierre_X.rpt")
                        CRDocument.SetParameterValue("compañia", "")
                        CRDocument.SetParameterValue("usuario", "")
                        CRDocument.SetParameterValue("RutaLogo", "")
                        CRDocument.SetDataSource(Data_Reporte)
                        CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                        CRDocument.SetParameterValue("Usuario", Usuario)
                        CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                        CRTar.ReportSource = CRDocument
                        CRTar.Refresh()
                    Catch ex As Exception
                        ' The message joins the fixed prefix with ex.Message, so the user sees
                        ' "Error Generando reporte: " followed by the engine's own text.
                        MsgBox("Error Generando reporte: " & ex.Message)
                        Me.Close()
                    End Try

                ' Listado IOD is the only case that binds more than one table: Data_Reporte to the
                ' main report, and a separate table to each of two named subreports.
                Case "Listado IOD"
                    CRDocument.Load(RutaArchivos & "Listado IOD.rpt")
                    CRDocument.SetParameterValue("Compañia", "")
                    CRDocument.SetParameterValue("Rif", "")
                    CRDocument.SetParameterValue("Direccion", "")
                    CRDocument.SetParameterValue("Telefono", "")
                    CRDocument.SetParameterValue("Web", "")
                    CRDocument.SetParameterValue("Correo", "")
                    CRDocument.SetParameterValue("Usuario", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    ' The main report is bound first, then the two subreports, and only then are
                    ' the header values set.
                    CRDocument.SetDataSource(Data_Reporte)
                    ' These names must match the subreports embedded in Listado IOD.rpt. Each
                    ' subreport gets its own table, Data_Reporte1 and Data_Reporte2, bound after
                    ' the main report's data, so the caller must fill all three.
                    CRDocument.Subreports.Item("SubReporteIOD.rpt").SetDataSource(Data_Reporte1)
                    CRDocument.Subreports.Item("SubReporte1IOD.rpt").SetDataSource(Data_Reporte2)

                    ' The header values come after both subreport bindings, so the rule that real
                    ' values follow data binding holds for the whole document.
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                Case "Reporte_CuadreCaja"

                    ' This path is RutaArchivos followed by a name that begins with a backslash.
                    CRDocument.Load(RutaArchivos & "\Reporte_CuadreCaja.rpt")
                    ' Usuario is the only name in the blank pass. It is set to an empty string
                    ' again after binding, so this template never receives the form's Usuario
                    ' field.
                    CRDocument.SetParameterValue("Usuario", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Usuario", "")
                    ' Periodo, CodSucursal and Sucursal come from frm_ReporteCuadreCaja. This
                    ' template takes no company header and no logo path.
                    CRDocument.SetParameterValue("Periodo", frm_ReporteCuadreCaja.str_Periodo)
                    ' None of Periodo, CodSucursal or Sucursal is blanked before SetDataSource.
                    ' Each is set once, after binding, from a string field of
                    ' frm_ReporteCuadreCaja.
                    CRDocument.SetParameterValue("CodSucursal", frm_ReporteCuadreCaja.str_CodSucursal)
                    CRDocument.SetParameterValue("Sucursal", frm_ReporteCuadreCaja.str_Sucursal)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                ' This listing has ten parameters, the eight-name header plus Moneda and Periodo,
                ' and all ten are blanked before binding.
                Case "Listado_DenominacionesCierreTurno"
                    CRDocument.Load(RutaArchivos & "Listado_DenominacionesCierreTurno.rpt")
                    CRDocument.SetParameterValue("Compañia", "")
                    CRDocument.SetParameterValue("Rif", "")
                    CRDocument.SetParameterValue("Direccion", "")
                    CRDocument.SetParameterValue("Telefono", "")
                    CRDocument.SetParameterValue("Web", "")
                    CRDocument.SetParameterValue("Correo", "")
                    CRDocument.SetParameterValue("Usuario", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetParameterValue("Moneda", "")
                    CRDocument.SetParameterValue("Periodo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    ' Moneda and Periodo come from the shift-closing window that requested the
                    ' report; both were blanked above.
                    CRDocument.SetParameterValue("Moneda", Frm_ListadoArqueoDeCajaPorCierreDeTurno.Moneda)
                    ' Periodo is read from the Periodo member of
                    ' Frm_ListadoArqueoDeCajaPorCierreDeTurno as it stands. Nothing here formats
                    ' or checks it.
                    CRDocument.SetParameterValue("Periodo", Frm_ListadoArqueoDeCajaPorCierreDeTurno.Periodo)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                ' The grouped denomination listing sets the same ten names as the ungrouped one,
                ' in the same order, with its own template.
                Case "Listado_DenominacionesCierreTurnoAgrupado"
                    CRDocument.Load(RutaArchivos & "Listado_DenominacionesCierreTurnoAgrupado.rpt")
                    CRDocument.SetParameterValue("Compañia", "")
                    CRDocument.SetParameterValue("Rif", "")
                    CRDocument.SetParameterValue("Direccion", "")
                    CRDocument.SetParameterValue("Telefono", "")
                    CRDocument.SetParameterValue("Web", "")
                    CRDocument.SetParameterValue("Correo", "")
                    CRDocument.SetParameterValue("Usuario", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetParameterValue("Moneda", "")
                    CRDocument.SetParameterValue("Periodo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    ' The grouped shift-closing listing reads Moneda and Periodo from its own
                    ' window, Frm_ListadoArqueoDeCajaPorCierreDeTurnoAgrupado.
                    CRDocument.SetParameterValue("Moneda", Frm_ListadoArqueoDeCajaPorCierreDeTurnoAgrupado.Moneda)
                    CRDocument.SetParameterValue("Periodo", Frm_ListadoArqueoDeCajaPorCierreDeTurnoAgrupado.Periodo)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                ' The label says Articulos while the template is Listado MaestroDeProductos.rpt.
                ' Because the two names differ, renaming either one means changing this case.
                Case "Listado Maestro de Articulos"
                    CRDocument.Load(RutaArchivos & "Listado MaestroDeProductos.rpt")
                    CRDocument.SetParameterValue("compañia", "")
                    CRDocument.SetParameterValue("rif", "")
                    CRDocument.SetParameterValue("direccion", "")
                    CRDocument.SetParameterValue("telefono", "")
                    CRDocument.SetParameterValue("web", "")
                    CRDocument.SetParameterValue("correo", "")
                    CRDocument.SetParameterValue("usuario", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                ' The stock listing loads Listado_Existencias.rpt, written with an underscore
                ' where its label has a space.
                Case "Listado Existencias"
                    CRDocument.Load(RutaArchivos & "Listado_Existencias.rpt")
                    CRDocument.SetParameterValue("Compañia", "")
                    CRDocument.SetParameterValue("Rif", "")
                    CRDocument.SetParameterValue("Direccion", "")
                    CRDocument.SetParameterValue("Telefono", "")
                    CRDocument.SetParameterValue("Web", "")
                    CRDocument.SetParameterValue("Correo", "")
                    CRDocument.SetParameterValue("Usuario", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                ' The global stock listing is the same as the stock listing apart from its
                ' template, Listado_ExistenciasGlobal.rpt.
                Case "Listado Existencias Global"
                    CRDocument.Load(RutaArchivos & "Listado_ExistenciasGlobal.rpt")
                    CRDocument.SetParameterValue("Compañia", "")
                    CRDocument.SetParameterValue("Rif", "")
                    CRDocument.SetParameterValue("Direccion", "")
                    CRDocument.SetParameterValue("Telefono", "")
                    CRDocument.SetParameterValue("Web", "")
                    CRDocument.SetParameterValue("Correo", "")
                    CRDocument.SetParameterValue("Usuario", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                ' The price listing uses the standard eight capitalised names and reads no window.
                Case "Listado Precios"
                    CRDocument.Load(RutaArchivos & "Listado Precios.rpt")
                    CRDocument.SetParameterValue("Compañia", "")
                    CRDocument.SetParameterValue("Rif", "")
                    CRDocument.SetParameterValue("Direccion", "")
                    CRDocument.SetParameterValue("Telefono", "")
                    CRDocument.SetParameterValue("Web", "")
                    CRDocument.SetParameterValue("Correo", "")
                    CRDocument.SetParameterValue("Usuario", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                ' The stock audit has thirteen parameters: the eight-name header, four balances
                ' and Periodo.
                Case "Auditoria Stock"
                    CRDocument.Load(RutaArchivos & "Auditoria Stock.rpt")
                    CRDocument.SetParameterValue("Compañia", "")
                    CRDocument.SetParameterValue("Rif", "")
                    CRDocument.SetParameterValue("Direccion", "")
                    CRDocument.SetParameterValue("Telefono", "")
                    CRDocument.SetParameterValue("Web", "")
                    CRDocument.SetParameterValue("Correo", "")
                    CRDocument.SetParameterValue("Usuario", "")
                    ' The four balances are blanked with empty strings, matching the text they
                    ' receive later from the boxes on Frm_ListadoAuditoriaStock.
                    CRDocument.SetParameterValue("SaldoInicial", "")
                    CRDocument.SetParameterValue("Entradas", "")
                    CRDocument.SetParameterValue("Salidas", "")
                    CRDocument.SetParameterValue("SaldoAcumulado", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    ' The four balances reach the template as the text shown in
                    ' Frm_ListadoAuditoriaStock's boxes, not as numbers.
                    CRDocument.SetParameterValue("SaldoInicial", Frm_ListadoAuditoriaStock.txt_inicial.Text)
                    CRDocument.SetParameterValue("Entradas", Frm_ListadoAuditoriaStock.Txt_Entrada.Text)
                    ' Salidas is filled from Txt_vendido, and SaldoAcumulado from Txt_existencia.
                    ' The parameter names and the box names differ, so these lines alone define
                    ' the pairing.
                    CRDocument.SetParameterValue("Salidas", Frm_ListadoAuditoriaStock.Txt_vendido.Text)
                    CRDocument.SetParameterValue("SaldoAcumulado", Frm_ListadoAuditoriaStock.Txt_existencia.Text)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    ' Periodo has no blank pass here; it is set only after the data is bound.
                    CRDocument.SetParameterValue("Periodo", Frm_ListadoAuditoriaStock.str_Periodo)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                ' The stock document audit has nine parameters: Periodo added to the eight-name
                ' header.
                Case "Auditoria Documento Stock"
                    CRDocument.Load(RutaArchivos & "Auditoria Documento de Stock.rpt")
                    CRDocument.SetParameterValue("Compañia", "")
                    CRDocument.SetParameterValue("Rif", "")
                    CRDocument.SetParameterValue("Direccion", "")
                    CRDocument.SetParameterValue("Telefono", "")
                    CRDocument.SetParameterValue("Web", "")
                    CRDocument.SetParameterValue("Correo", "")
                    CRDocument.SetParameterValue("Usuario", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    ' Periodo is read from Frm_ListadoAuditoriaPorDocumentoStock and has no blank
                    ' pass.
                    CRDocument.SetParameterValue("Periodo", Frm_ListadoAuditoriaPorDocumentoStock.str_Periodo)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                ' The entry audit takes only the eight-name header, with no period, unlike the two
                ' stock audits above.
                Case "Auditoria entradas"
                    CRDocument.Load(RutaArchivos & "Auditoria_entrada.rpt")
                    CRDocument.SetParameterValue("Compañia", "")
                    CRDocument.SetParameterValue("Rif", "")
                    CRDocument.SetParameterValue("Direccion", "")
                    CRDocument.SetParameterValue("Telefono", "")
                    CRDocument.SetParameterValue("Web", "")
                    CRDocument.SetParameterValue("Correo", "")
                    CRDocument.SetParameterValue("Usuario", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                Case "Listado Movimiento Por Producto"
                    ' Both conditions must hold for the R3 layout. Any other ERP setting,
                    ' including SAP with a different subtype, gets the standard layout.
                    If ConfigPOS.TipoERP = "SAP" AndAlso ConfigPOS.SubTipoERP = "R3" Then
                        CRDocument.Load(RutaArchivos & "Listado MovimientoPorProducto R3.rpt")
                    Else
                        CRDocument.Load(RutaArchivos & "Listado MovimientoPorProducto.rpt")

                    End If
                    ' The blanks are set after the ERP choice, so both the R3 template and the
                    ' standard template must accept the lower-case header names, Articulo and
                    ' Moneda.
                    CRDocument.SetParameterValue("compañia", "")
                    CRDocument.SetParameterValue("rif", "")
                    CRDocument.SetParameterValue("direccion", "")
                    CRDocument.SetParameterValue("telefono", "")
                    CRDocument.SetParameterValue("web", "")
                    CRDocument.SetParameterValue("correo", "")
                    CRDocument.SetParameterValue("usuario", "")
                    ' Articulo must be set by the caller. It goes to the template alongside the
                    ' date range and currency from Frm_ListaMovimientoProductoInventario.
                    CRDocument.SetParameterValue("Articulo", "")
                    CRDocument.SetParameterValue("Moneda", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    ' Articulo is a field of this form, not of
                    ' Frm_ListaMovimientoProductoInventario. It is set separately from the dates
                    ' and currency read from that window.
                    CRDocument.SetParameterValue("Articulo", Articulo)
                    ' The dates go in as the displayed Text of DateDesde and DateHasta, so their
                    ' format follows the control and the regional settings. The book reports below
                    ' pass Value instead.
                    CRDocument.SetParameterValue("FechaDesde", Frm_ListaMovimientoProductoInventario.DateDesde.Text)
                    ' FechaDesde and FechaHasta have no blank pass. They are set once, after
                    ' binding, so the template receives only these text values.
                    CRDocument.SetParameterValue("FechaHasta", Frm_ListaMovimientoProductoInventario.DateHasta.Text)
                    ' The product movement currency is read from
                    ' Frm_ListaMovimientoProductoInventario.
                    CRDocument.SetParameterValue("Moneda", Frm_ListaMovimientoProductoInventario.Moneda)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                ' The summary product movement listing has no ERP switch. It reads its dates and
                ' currency from Frm_ListaMovimientoProductoInventarioResumido instead.
                Case "Listado Movimiento Por Producto Resumido"
                    CRDocument.Load(RutaArchivos & "Listado MovimientoPorProducto Resumido.rpt")
                    CRDocument.SetParameterValue("compañia", "")
                    CRDocument.SetParameterValue("rif", "")
                    CRDocument.SetParameterValue("direccion", "")
                    CRDocument.SetParameterValue("telefono", "")
                    CRDocument.SetParameterValue("web", "")
                    CRDocument.SetParameterValue("correo", "")
                    CRDocument.SetParameterValue("usuario", "")
                    CRDocument.SetParameterValue("Articulo", "")
                    CRDocument.SetParameterValue("Moneda", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    CRDocument.SetParameterValue("Articulo", Articulo)
                    ' As in the detailed movement listing, the dates are passed as displayed text.
                    CRDocument.SetParameterValue("FechaDesde", Frm_ListaMovimientoProductoInventarioResumido.DateDesde.Text)
                    CRDocument.SetParameterValue("FechaHasta", Frm_ListaMovimientoProductoInventarioResumido.DateHasta.Text)
                    CRDocument.SetParameterValue("Moneda", Frm_ListaMovimientoProductoInventarioResumido.Moneda)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                ' The shortages listing uses the standard eight capitalised names and takes all
                ' its rows from Data_Reporte.
                Case "Insuficiencias de Inventario"
                    CRDocument.Load(RutaArchivos & "Insuficienciasinventario.rpt")
                    CRDocument.SetParameterValue("Compañia", "")
                    CRDocument.SetParameterValue("Rif", "")
                    CRDocument.SetParameterValue("Direccion", "")
                    CRDocument.SetParameterValue("Telefono", "")
                    CRDocument.SetParameterValue("Web", "")
                    CRDocument.SetParameterValue("Correo", "")
                    CRDocument.SetParameterValue("Usuario", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                ' The no-movement listing follows the same eight-name pattern, with its own
                ' template.
                Case "ArticulosSinMovimiento"
                    CRDocument.Load(RutaArchivos & "ArticulosSinMovimiento.rpt")
                    CRDocument.SetParameterValue("Compañia", "")
                    CRDocument.SetParameterValue("Rif", "")
                    CRDocument.SetParameterValue("Direccion", "")
                    CRDocument.SetParameterValue("Telefono", "")
                    CRDocument.SetParameterValue("Web", "")
                    CRDocument.SetParameterValue("Correo", "")
                    CRDocument.SetParameterValue("Usuario", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                ' The label says Recepcion_Mercancia, while the file is Reporte Recepcion
                ' Traslados.rpt, with spaces. Only this case ties the two together.
                Case "Reporte_Recepcion_Mercancia"
                    CRDocument.Load(RutaArchivos & "Reporte Recepcion Traslados.rpt")
                    CRDocument.SetParameterValue("Compañia", "")
                    CRDocument.SetParameterValue("Rif", "")
                    CRDocument.SetParameterValue("Direccion", "")
                    CRDocument.SetParameterValue("Telefono", "")
                    CRDocument.SetParameterValue("Web", "")
                    CRDocument.SetParameterValue("Correo", "")
                    CRDocument.SetParameterValue("Usuario", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                ' The completed-transfers report loads a file whose name has spaces and a
                ' lower-case "realizados".
                Case "Reporte_Traslados_Realizados"
                    CRDocument.Load(RutaArchivos & "Reporte Traslados realizados.rpt")
                    CRDocument.SetParameterValue("Compañia", "")
                    CRDocument.SetParameterValue("Rif", "")
                    CRDocument.SetParameterValue("Direccion", "")
                    CRDocument.SetParameterValue("Telefono", "")
                    CRDocument.SetParameterValue("Web", "")
                    CRDocument.SetParameterValue("Correo", "")
                    CRDocument.SetParameterValue("Usuario", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                ' The negative-stock listing follows the standard eight-name pattern.
                Case "Listado_ArticulosStockNegativo"
                    CRDocument.Load(RutaArchivos & "Listado_ArticulosStockNegativo.rpt")
                    CRDocument.SetParameterValue("Compañia", "")
                    CRDocument.SetParameterValue("Rif", "")
                    CRDocument.SetParameterValue("Direccion", "")
                    CRDocument.SetParameterValue("Telefono", "")
                    CRDocument.SetParameterValue("Web", "")
                    CRDocument.SetParameterValue("Correo", "")
                    CRDocument.SetParameterValue("Usuario", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                ' The financial inventory report takes nine parameters: the lower-case header
                ' blanks plus Moneda, which is read from frm_ReporteInventarioFinanciero after
                ' binding.
                Case "ReporteInventarioFinanciero"
                    CRDocument.Load(RutaArchivos & "ReporteInventarioFinanciero.rpt")
                    CRDocument.SetParameterValue("compañia", "")
                    CRDocument.SetParameterValue("rif", "")
                    CRDocument.SetParameterValue("direccion", "")
                    CRDocument.SetParameterValue("telefono", "")
                    CRDocument.SetParameterValue("web", "")
                    CRDocument.SetParameterValue("correo", "")
                    CRDocument.SetParameterValue("usuario", "")
                    CRDocument.SetParameterValue("Moneda", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    ' The financial inventory report takes its currency from
                    ' frm_ReporteInventarioFinanciero.
                    CRDocument.SetParameterValue("Moneda", frm_ReporteInventarioFinanciero.Moneda)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                Case "Listado Disponibilidad de Seriales"
                    ' This is a four-way choice on the two flags. Both set, or neither set, loads
                    ' ReporteDisponibilidadSeriales.rpt. One flag alone loads the matching "Solo"
                    ' variant.
                    If ConfigPOS.VentArticSerializado = True And ConfigPOS.VentArticIMEI = True Then
                        CRDocument.Load(RutaArchivos & "ReporteDisponibilidadSeriales.rpt")
                    ElseIf ConfigPOS.VentArticSerializado = True And ConfigPOS.VentArticIMEI = False Then
                        ' For example, VentArticSerializado True with VentArticIMEI False fails
                        ' the first test and matches this one, so the _SoloSeriales file is
                        ' loaded.
                        CRDocument.Load(RutaArchivos & "ReporteDisponibilidadSeriales_SoloSeriales.rpt")
                    ElseIf ConfigPOS.VentArticSerializado = False And ConfigPOS.VentArticIMEI = True Then
                        CRDocument.Load(RutaArchivos & "ReporteDisponibilidadSeriales_SoloIMEI.rpt")
                    Else
                        ' This branch is reached only when both flags are False, since every other
                        ' combination matched one of the three tests above.
                        CRDocument.Load(RutaArchivos & "ReporteDisponibilidadSeriales.rpt")
                    End If
                    ' All three availability templates receive the same calls, so each must accept
                    ' both the lower-case blanks and the capitalised values.
                    CRDocument.SetParameterValue("compañia", "")
                    CRDocument.SetParameterValue("rif", "")
                    CRDocument.SetParameterValue("direccion", "")
                    CRDocument.SetParameterValue("telefono", "")
                    CRDocument.SetParameterValue("web", "")
                    CRDocument.SetParameterValue("correo", "")
                    CRDocument.SetParameterValue("usuario", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                Case "Listado Auditoria de Seriales"

                    ' Both set, or neither set, loads ReporteAuditoriaSeriales.rpt. One flag alone
                    ' loads the matching "Solo" variant.
                    If ConfigPOS.VentArticSerializado = True And ConfigPOS.VentArticIMEI = True Then
                        CRDocument.Load(RutaArchivos & "ReporteAuditoriaSeriales.rpt")
                    ElseIf ConfigPOS.VentArticSerializado = True And ConfigPOS.VentArticIMEI = False Then
                        CRDocument.Load(RutaArchivos & "ReporteAuditoriaSeriales_SoloSeriales.rpt")
                    ElseIf ConfigPOS.VentArticSerializado = False And ConfigPOS.VentArticIMEI = True Then
                        ' VentArticSerializado False with VentArticIMEI True reaches this branch
                        ' and loads the _SoloIMEI audit file.
                        CRDocument.Load(RutaArchivos & "ReporteAuditoriaSeriales_SoloIMEI.rpt")
                    Else
                        CRDocument.Load(RutaArchivos & "ReporteAuditoriaSeriales.rpt")
                    End If

                    ' Whichever of the three audit files was loaded receives the same calls below,
                    ' so all three must declare the same names.
                    CRDocument.SetParameterValue("compañia", "")
                    CRDocument.SetParameterValue("rif", "")
                    CRDocument.SetParameterValue("direccion", "")
                    CRDocument.SetParameterValue("telefono", "")
                    CRDocument.SetParameterValue("web", "")
                    CRDocument.SetParameterValue("correo", "")
                    CRDocument.SetParameterValue("usuario", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                ' Names here are mixed: the first three blanks are capitalised and the rest
                ' lower-case. Every spelling used must resolve in the template.
                Case "Listado_Motivos_De_Merma"
                    CRDocument.Load(RutaArchivos & "Listado_MotivosDeMerma.rpt")
                    CRDocument.SetParameterValue("Compañia", "")
                    CRDocument.SetParameterValue("Rif", "")
                    CRDocument.SetParameterValue("Direccion", "")
                    CRDocument.SetParameterValue("telefono", "")
                    CRDocument.SetParameterValue("web", "")
                    CRDocument.SetParameterValue("correo", "")
                    CRDocument.SetParameterValue("usuario", "")
                    ' Moneda is blanked here and later filled from
                    ' frm_ReporteInventarioFinanciero, the same window the financial inventory
                    ' report reads. That window's Moneda must be set when this listing opens.
                    CRDocument.SetParameterValue("Moneda", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    ' The currency for the shrinkage-reason listing is read from
                    ' frm_ReporteInventarioFinanciero.
                    CRDocument.SetParameterValue("Moneda", frm_ReporteInventarioFinanciero.Moneda)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                ' The label contains an accented í and must be passed with that exact character.
                ' Its blank pass has the same mixed capitalisation as the shrinkage listing above.
                Case "Reporte de Artículos no Exhibidos"
                    CRDocument.Load(RutaArchivos & "REPORTE_ArticulosSinExhibir.rpt")
                    CRDocument.SetParameterValue("Compañia", "")
                    CRDocument.SetParameterValue("Rif", "")
                    CRDocument.SetParameterValue("Direccion", "")
                    CRDocument.SetParameterValue("telefono", "")
                    CRDocument.SetParameterValue("web", "")
                    CRDocument.SetParameterValue("correo", "")
                    CRDocument.SetParameterValue("usuario", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                Case "Reporte Recuento de Inventario"
                    ' The polarity is the reverse of the cash listings. Here "0" loads the
                    ' detailed recount, and any other value loads the summary.
                    If Frm_ListadoRecuentoDeInventario.Cbo_CondicionPago.SelectedValue = "0" Then
                        ' For example, Cbo_CondicionPago holding "0" loads the _Detallado file,
                        ' and any other value loads _Resumido.
                        CRDocument.Load(RutaArchivos & "Listado_Recuento_de_Inventario_Detallado.rpt")
                    Else
                        CRDocument.Load(RutaArchivos & "Listado_Recuento_de_Inventario_Resumido.rpt")
                    End If
                    ' Both recount templates get the same mixed-case blank pass: capitalised for
                    ' the first three names and lower case for the rest.
                    CRDocument.SetParameterValue("Compañia", "")
                    CRDocument.SetParameterValue("Rif", "")
                    CRDocument.SetParameterValue("Direccion", "")
                    CRDocument.SetParameterValue("telefono", "")
                    CRDocument.SetParameterValue("web", "")
                    CRDocument.SetParameterValue("correo", "")
                    CRDocument.SetParameterValue("usuario", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                ' The controlled-substances listing has nine parameters, with Periodo last in both
                ' passes.
                Case "Listado Movimiento Sustancias Controladas"
                    CRDocument.Load(RutaArchivos & "Listado_Movimiento_Sustancias_Controladas.rpt")
                    CRDocument.SetParameterValue("Compañia", "")
                    CRDocument.SetParameterValue("Rif", "")
                    CRDocument.SetParameterValue("Direccion", "")
                    CRDocument.SetParameterValue("Telefono", "")
                    CRDocument.SetParameterValue("Web", "")
                    CRDocument.SetParameterValue("Correo", "")
                    CRDocument.SetParameterValue("Usuario", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetParameterValue("Periodo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    ' Periodo is read from Frm_ListadoMovimientoSustanciasControladas.str_Periodo
                    ' only after binding, replacing the blank set above.
                    CRDocument.SetParameterValue("Periodo", Frm_ListadoMovimientoSustanciasControladas.str_Periodo)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()


                Case "Listado Compras por Articulo"
                    CRDocument.Load(RutaArchivos & "Listado ComprasXProducto.rpt")
                    CRDocument.SetParameterValue("compañia", "")
                    CRDocument.SetParameterValue("rif", "")
                    CRDocument.SetParameterValue("direccion", "")
                    CRDocument.SetParameterValue("telefono", "")
                    CRDocument.SetParameterValue("web", "")
                    CRDocument.SetParameterValue("correo", "")
                    CRDocument.SetParameterValue("usuario", "")
                    ' Articulo must be set by the caller for the purchases-by-article listing.
                    CRDocument.SetParameterValue("Articulo", "")
                    CRDocument.SetParameterValue("Moneda", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    ' Articulo is the form's own field; only the dates and the currency come from
                    ' Frm_ListaComprasPorArticulo.
                    CRDocument.SetParameterValue("Articulo", Articulo)
                    ' The purchase dates are passed as displayed text, like the product movement
                    ' listings.
                    CRDocument.SetParameterValue("FechaDesde", Frm_ListaComprasPorArticulo.DateDesde.Text)
                    CRDocument.SetParameterValue("FechaHasta", Frm_ListaComprasPorArticulo.DateHasta.Text)
                    ' The purchases currency is read from Frm_ListaComprasPorArticulo.
                    CRDocument.SetParameterValue("Moneda", Frm_ListaComprasPorArticulo.Moneda)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                ' The purchases-by-supplier listing loads Listado CompraProveedores.rpt, reads no
                ' window and uses lower-case blanks.
                Case "Reporte_Compras_Por_Proveedor"
                    CRDocument.Load(RutaArchivos & "Listado CompraProveedores.rpt")

                    CRDocument.SetParameterValue("compañia", "")
                    CRDocument.SetParameterValue("rif", "")
                    CRDocument.SetParameterValue("direccion", "")
                    CRDocument.SetParameterValue("telefono", "")
                    CRDocument.SetParameterValue("web", "")
                    CRDocument.SetParameterValue("correo", "")
                    CRDocument.SetParameterValue("usuario", "")
                    CRDocument.SetParameterValue("RutaLogo", "")

                    CRDocument.SetDataSource(Data_Reporte)

                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                Case "VentasGeneral"
                    ' Frm_ListaVentas supplies three inputs to this case: the format choice tested
                    ' here, and Moneda and str_Periodo after binding.
                    If Frm_ListaVentas.Cbo_FormatoReporte.SelectedValue = "0" Then ' General
                        CRDocument.Load(RutaArchivos & "Listado_Ventas_general.rpt")
                    Else 'Si es Detallado
                        CRDocument.Load(RutaArchivos & "Listado_Ventas_general_Detallado.rpt")
                    End If

                    CRDocument.SetParameterValue("Compañia", "")
                    CRDocument.SetParameterValue("Rif", "")
                    CRDocument.SetParameterValue("Direccion", "")
                    CRDocument.SetParameterValue("Telefono", "")
                    CRDocument.SetParameterValue("Web", "")
                    CRDocument.SetParameterValue("Correo", "")
                    CRDocument.SetParameterValue("Usuario", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetParameterValue("Moneda", "")
                    ' Periodo is blanked here; its real value, Frm_ListaVentas.str_Periodo, is the
                    ' last one set.
                    CRDocument.SetParameterValue("Periodo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    ' Moneda and Periodo are read from Frm_ListaVentas, the same window whose
                    ' format combo chose the template.
                    CRDocument.SetParameterValue("Moneda", Frm_ListaVentas.Moneda)
                    CRDocument.SetParameterValue("Periodo", Frm_ListaVentas.str_Periodo)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                Case "ListadoVentasDetallado"
                    ' Here "0" selects the grouped file rather than a summary, and any other value
                    ' falls back to the detailed one.
                    If Frm_ListaVentasDetalle.Cbo_FormatoReporte.SelectedValue = "0" Then ' Agrupada
                        CRDocument.Load(RutaArchivos & "Listado_Ventas_detallado_Agrupado.rpt")
                    Else 'Si es Detallado
                        CRDocument.Load(RutaArchivos & "Listado_Ventas_detallado.rpt")
                    End If

                    CRDocument.SetParameterValue("Compañia", "")
                    CRDocument.SetParameterValue("Rif", "")
                    CRDocument.SetParameterValue("Direccion", "")
                    CRDocument.SetParameterValue("Telefono", "")
                    CRDocument.SetParameterValue("Web", "")
                    CRDocument.SetParameterValue("Correo", "")
                    CRDocument.SetParameterValue("Usuario", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetParameterValue("Moneda", "")
                    CRDocument.SetParameterValue("Periodo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    ' Moneda and Periodo are read from Frm_ListaVentasDetalle, the window whose
                    ' combo chose the grouped or detailed layout.
                    CRDocument.SetParameterValue("Moneda", Frm_ListaVentasDetalle.Moneda)
                    CRDocument.SetParameterValue("Periodo", Frm_ListaVentasDetalle.str_Periodo)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                ' The discount sales listing has nine parameters: the eight-name header plus
                ' Moneda.
                Case "VentasDescuento"
                    CRDocument.Load(RutaArchivos & "Listado_ventas_descuento.rpt")
                    CRDocument.SetParameterValue("Compañia", "")
                    CRDocument.SetParameterValue("Rif", "")
                    CRDocument.SetParameterValue("Direccion", "")
                    CRDocument.SetParameterValue("Telefono", "")
                    CRDocument.SetParameterValue("Web", "")
                    CRDocument.SetParameterValue("Correo", "")
                    CRDocument.SetParameterValue("Usuario", "")
                    CRDocument.SetParameterValue("Moneda", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    ' The discount sales listing takes its currency from Frm_ListaFactDescuento.
                    CRDocument.SetParameterValue("Moneda", Frm_ListaFactDescuento.Moneda)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                ' The top sales listing takes the standard eight names and reads no window.
                Case "Listado Top Ventas"
                    CRDocument.Load(RutaArchivos & "Listado Top Ventas.rpt")
                    CRDocument.SetParameterValue("Compañia", "")
                    CRDocument.SetParameterValue("Rif", "")
                    CRDocument.SetParameterValue("Direccion", "")
                    CRDocument.SetParameterValue("Telefono", "")
                    CRDocument.SetParameterValue("Web", "")
                    CRDocument.SetParameterValue("Correo", "")
                    CRDocument.SetParameterValue("Usuario", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                ' This listing takes eleven parameters: the eight-name header plus Cedula, Nombre
                ' and Moneda, all three filled from Frm_ListaFacturasClientes.
                Case "Listado facturas por cliente"
                    CRDocument.Load(RutaArchivos & "Listado Facturas por Cliente.rpt")
                    CRDocument.SetParameterValue("Compañia", "")
                    CRDocument.SetParameterValue("Rif", "")
                    CRDocument.SetParameterValue("Direccion", "")
                    CRDocument.SetParameterValue("Telefono", "")
                    CRDocument.SetParameterValue("Web", "")
                    CRDocument.SetParameterValue("Correo", "")
                    CRDocument.SetParameterValue("Usuario", "")
                    CRDocument.SetParameterValue("Cedula", "")
                    CRDocument.SetParameterValue("Nombre", "")
                    CRDocument.SetParameterValue("Moneda", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    ' Cedula and Nombre are whatever Frm_ListaFacturasClientes shows at load time,
                    ' so they must describe the same client as Data_Reporte.
                    CRDocument.SetParameterValue("Cedula", Frm_ListaFacturasClientes.txt_cedula.Text)
                    ' Nombre is read from the Text of Lbl_nombre, so it carries whatever that
                    ' label displays when this window loads.
                    CRDocument.SetParameterValue("Nombre", Frm_ListaFacturasClientes.Lbl_nombre.Text)
                    CRDocument.SetParameterValue("Moneda", Frm_ListaFacturasClientes.Moneda)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                ' The per-hour operations listing uses lower-case blanks and nine parameters,
                ' Moneda included.
                Case "Listado Operaciones por hora"
                    CRDocument.Load(RutaArchivos & "Listado Operaciones por hora.rpt")
                    CRDocument.SetParameterValue("compañia", "")
                    CRDocument.SetParameterValue("rif", "")
                    CRDocument.SetParameterValue("direccion", "")
                    CRDocument.SetParameterValue("telefono", "")
                    CRDocument.SetParameterValue("web", "")
                    CRDocument.SetParameterValue("correo", "")
                    CRDocument.SetParameterValue("usuario", "")
                    CRDocument.SetParameterValue("Moneda", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    ' The per-hour operations listing takes its currency from
                    ' Frm_ListaVentasXHora.
                    CRDocument.SetParameterValue("Moneda", Frm_ListaVentasXHora.Moneda)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()


                ' This case and the next three commission reports share one shape: the eight-name
                ' header, then str_Moneda and str_Periodo from their own windows, then RutaLogo.
                ' In none of them are Moneda or Periodo blanked.
                Case "Reporte Comisiones Vendedores"
                    CRDocument.Load(RutaArchivos & "Reporte Comisiones Vendedores.rpt")
                    CRDocument.SetParameterValue("Compañia", "")
                    CRDocument.SetParameterValue("Rif", "")
                    CRDocument.SetParameterValue("Direccion", "")
                    CRDocument.SetParameterValue("Telefono", "")
                    CRDocument.SetParameterValue("Web", "")
                    CRDocument.SetParameterValue("Correo", "")
                    CRDocument.SetParameterValue("Usuario", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    ' Moneda and Periodo have no blank pass in this case; they are set only after
                    ' the data is bound, from the sellers' commission window.
                    CRDocument.SetParameterValue("Moneda", Frm_ListaVentasComicionVendedores.str_Moneda)
                    CRDocument.SetParameterValue("Periodo", Frm_ListaVentasComicionVendedores.str_Periodo)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()
                ' The label uses lower-case "repartidores" while the file name capitalises
                ' Repartidores, and the label must be passed in the lower-case form.
                Case "Reporte Comisiones repartidores"
                    CRDocument.Load(RutaArchivos & "Reporte Comisiones Repartidores.rpt")
                    CRDocument.SetParameterValue("Compañia", "")
                    CRDocument.SetParameterValue("Rif", "")
                    CRDocument.SetParameterValue("Direccion", "")
                    CRDocument.SetParameterValue("Telefono", "")
                    CRDocument.SetParameterValue("Web", "")
                    CRDocument.SetParameterValue("Correo", "")
                    CRDocument.SetParameterValue("Usuario", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    ' The delivery commission report takes its currency and period from
                    ' Frm_ListaVentasComicionRepartidores.
                    CRDocument.SetParameterValue("Moneda", Frm_ListaVentasComicionRepartidores.str_Moneda)
                    CRDocument.SetParameterValue("Periodo", Frm_ListaVentasComicionRepartidores.str_Periodo)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()
                ' The item-group commission report follows the same shape as the two commission
                ' reports before it.
                Case "Reporte Comisiones Grupo Articulo"
                    CRDocument.Load(RutaArchivos & "Reporte Comisiones Grupo Articulo.rpt")
                    CRDocument.SetParameterValue("Compañia", "")
                    CRDocument.SetParameterValue("Rif", "")
                    CRDocument.SetParameterValue("Direccion", "")
                    CRDocument.SetParameterValue("Telefono", "")
                    CRDocument.SetParameterValue("Web", "")
                    CRDocument.SetParameterValue("Correo", "")
                    CRDocument.SetParameterValue("Usuario", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    ' The item-group commission report takes its currency and period from
                    ' Frm_ListaVentasComicionGrupoArticulo.
                    CRDocument.SetParameterValue("Moneda", Frm_ListaVentasComicionGrupoArticulo.str_Moneda)
                    CRDocument.SetParameterValue("Periodo", Frm_ListaVentasComicionGrupoArticulo.str_Periodo)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()
                Case "Reporte_Comisiones_Por_Marca"
                    ' "R" loads the summary layout; every other value loads the full
                    ' commission-by-brand layout.
                    If Frm_ListaVentasComicionPorMarca.Cbo_TipoReporte.SelectedValue = "R" Then
                        ' Cbo_TipoReporte holding "R" loads the _Resumido file; any other value
                        ' loads the full brand layout.
                        CRDocument.Load(RutaArchivos & "Reporte_Comisiones_Por_Marca_Resumido.rpt")
                    Else
                        CRDocument.Load(RutaArchivos & "Reporte_Comisiones_Por_Marca.rpt")
                    End If
                    CRDocument.SetParameterValue("Compañia", "")
                    CRDocument.SetParameterValue("Rif", "")
                    CRDocument.SetParameterValue("Direccion", "")
                    CRDocument.SetParameterValue("Telefono", "")
                    CRDocument.SetParameterValue("Web", "")
                    CRDocument.SetParameterValue("Correo", "")
                    CRDocument.SetParameterValue("Usuario", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    ' Currency and period come from the same window whose combo chose the summary
                    ' or full layout.
                    CRDocument.SetParameterValue("Moneda", Frm_ListaVentasComicionPorMarca.str_Moneda)
                    CRDocument.SetParameterValue("Periodo", Frm_ListaVentasComicionPorMarca.str_Periodo)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                ' Moneda and Periodo come from str_Moneda and str_Periodo of
                ' Frm_ListaVentasVendedores, and neither has a blank pass.
                Case "Listado Transacciones Vendedores"
                    CRDocument.Load(RutaArchivos & "Listado Transac Vendedores.rpt")
                    CRDocument.SetParameterValue("compañia", "")
                    CRDocument.SetParameterValue("rif", "")
                    CRDocument.SetParameterValue("direccion", "")
                    CRDocument.SetParameterValue("telefono", "")
                    CRDocument.SetParameterValue("web", "")
                    CRDocument.SetParameterValue("correo", "")
                    CRDocument.SetParameterValue("usuario", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    ' The sellers' transactions listing takes its currency and period from
                    ' Frm_ListaVentasVendedores.
                    CRDocument.SetParameterValue("Moneda", Frm_ListaVentasVendedores.str_Moneda)
                    CRDocument.SetParameterValue("Periodo", Frm_ListaVentasVendedores.str_Periodo)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                Case "ListadoCostoGanancias"
                    CRDocument.Load(RutaArchivos & "Listado_Costo_Ganancias.rpt")
                    CRDocument.SetParameterValue("Compañia", "")
                    CRDocument.SetParameterValue("Rif", "")
                    CRDocument.SetParameterValue("Direccion", "")
                    CRDocument.SetParameterValue("Telefono", "")
                    CRDocument.SetParameterValue("Web", "")
                    CRDocument.SetParameterValue("Correo", "")
                    CRDocument.SetParameterValue("Usuario", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    ' Moneda is the last name in the blank pass and the last value set after
                    ' binding.
                    CRDocument.SetParameterValue("Moneda", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    ' Moneda is set after RutaLogo here. The order among calls after SetDataSource
                    ' does not matter, as long as they follow it.
                    CRDocument.SetParameterValue("Moneda", Frm_ListadoCostoGanancias.Moneda)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                Case "Listado_FacturasSinDespachar"
                    ' Both flags load the _Serializados layout, neither loads the plain listing,
                    ' and one alone loads the matching "Solo" variant.
                    If ConfigPOS.VentArticSerializado = True And ConfigPOS.VentArticIMEI = True Then
                        ' For example, both flags True loads the _Serializados file, and both
                        ' False reaches the Else and loads the plain undispatched listing.
                        CRDocument.Load(RutaArchivos & "ListadoFacturasSinDespachar_Serializados.rpt")
                    ElseIf ConfigPOS.VentArticSerializado = True And ConfigPOS.VentArticIMEI = False Then
                        CRDocument.Load(RutaArchivos & "ListadoFacturasSinDespachar_SoloSeriales.rpt")
                    ElseIf ConfigPOS.VentArticSerializado = False And ConfigPOS.VentArticIMEI = True Then
                        CRDocument.Load(RutaArchivos & "ListadoFacturasSinDespachar_SoloIMEI.rpt")
                    Else
                        CRDocument.Load(RutaArchivos & "ListadoFacturasSinDespachar.rpt")
                    End If

                    CRDocument.SetParameterValue("Compañia", "")
                    CRDocument.SetParameterValue("Rif", "")
                    CRDocument.SetParameterValue("Direccion", "")
                    CRDocument.SetParameterValue("Telefono", "")
                    CRDocument.SetParameterValue("Web", "")
                    CRDocument.SetParameterValue("Correo", "")
                    CRDocument.SetParameterValue("Usuario", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                Case "Listado_FacturasDespachadas"
                    ' This case uses the same four-way test on the two flags as the undispatched
                    ' listing above.
                    If ConfigPOS.VentArticSerializado = True And ConfigPOS.VentArticIMEI = True Then
                        CRDocument.Load(RutaArchivos & "ListadoFacturasSinDespachar_Serializados.rpt")
                    ElseIf ConfigPOS.VentArticSerializado = True And ConfigPOS.VentArticIMEI = False Then
                        CRDocument.Load(RutaArchivos & "ListadoFacturasDespachadas_SoloSeriales.rpt")
                    ElseIf ConfigPOS.VentArticSerializado = False And ConfigPOS.VentArticIMEI = True Then
                        CRDocument.Load(RutaArchivos & "ListadoFacturasSinDespachar_SoloIMEI.rpt")
                    Else
                        CRDocument.Load(RutaArchivos & "ListadoFacturasSinDespachar.rpt")
                    End If

                    CRDocument.SetParameterValue("Compañia", "")
                    CRDocument.SetParameterValue("Rif", "")
                    CRDocument.SetParameterValue("Direccion", "")
                    CRDocument.SetParameterValue("Telefono", "")
                    CRDocument.SetParameterValue("Web", "")
                    CRDocument.SetParameterValue("Correo", "")
                    CRDocument.SetParameterValue("Usuario", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                ' The sales-by-article listing takes twelve parameters: the eight-name header plus
                ' Articulo, FechaDesde, FechaHasta and Moneda. Only the two dates are not blanked.
                Case "Listado Ventas por Articulo"
                    CRDocument.Load(RutaArchivos & "Listado ventasXProducto.rpt")
                    CRDocument.SetParameterValue("compañia", "")
                    CRDocument.SetParameterValue("rif", "")
                    CRDocument.SetParameterValue("direccion", "")
                    CRDocument.SetParameterValue("telefono", "")
                    CRDocument.SetParameterValue("web", "")
                    CRDocument.SetParameterValue("correo", "")
                    CRDocument.SetParameterValue("usuario", "")
                    ' Articulo must be set by the caller; the remaining filters come from
                    ' Frm_ListaVentasPorArticulo.
                    CRDocument.SetParameterValue("Articulo", "")
                    CRDocument.SetParameterValue("Moneda", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    ' Articulo is the form's own field; the dates and the currency come from
                    ' Frm_ListaVentasPorArticulo.
                    CRDocument.SetParameterValue("Articulo", Articulo)
                    ' The sales-by-article dates are passed as displayed text.
                    CRDocument.SetParameterValue("FechaDesde", Frm_ListaVentasPorArticulo.DateDesde.Text)
                    CRDocument.SetParameterValue("FechaHasta", Frm_ListaVentasPorArticulo.DateHasta.Text)
                    CRDocument.SetParameterValue("Moneda", Frm_ListaVentasPorArticulo.Moneda)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                ' The sales-by-product listing has the same twelve parameters as the
                ' sales-by-article listing, with dates and currency from Frm_ListaVentasProducto.
                Case "Listado Ventas Por Producto"
                    CRDocument.Load(RutaArchivos & "Listado VentasProducto.rpt")
                    CRDocument.SetParameterValue("compañia", "")
                    CRDocument.SetParameterValue("rif", "")
                    CRDocument.SetParameterValue("direccion", "")
                    CRDocument.SetParameterValue("telefono", "")
                    CRDocument.SetParameterValue("web", "")
                    CRDocument.SetParameterValue("correo", "")
                    CRDocument.SetParameterValue("usuario", "")
                    CRDocument.SetParameterValue("Articulo", "")
                    CRDocument.SetParameterValue("Moneda", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    CRDocument.SetParameterValue("Articulo", Articulo)
                    ' The sales-by-product dates are passed as displayed text.
                    CRDocument.SetParameterValue("FechaDesde", Frm_ListaVentasProducto.DateDesde.Text)
                    CRDocument.SetParameterValue("FechaHasta", Frm_ListaVentasProducto.DateHasta.Text)
                    CRDocument.SetParameterValue("Moneda", Frm_ListaVentasProducto.Moneda)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                ' The summary sales-by-product listing reads the same parameters from
                ' Frm_ListaVentasProductoResumido.
                Case "Listado Ventas Por Producto Resumido"
                    CRDocument.Load(RutaArchivos & "Listado VentasProducto Resumido.rpt")
                    CRDocument.SetParameterValue("compañia", "")
                    CRDocument.SetParameterValue("rif", "")
                    CRDocument.SetParameterValue("direccion", "")
                    CRDocument.SetParameterValue("telefono", "")
                    CRDocument.SetParameterValue("web", "")
                    CRDocument.SetParameterValue("correo", "")
                    CRDocument.SetParameterValue("usuario", "")
                    CRDocument.SetParameterValue("Articulo", "")
                    CRDocument.SetParameterValue("Moneda", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    CRDocument.SetParameterValue("Articulo", Articulo)
                    ' The summary sales-by-product dates are passed as displayed text.
                    CRDocument.SetParameterValue("FechaDesde", Frm_ListaVentasProductoResumido.DateDesde.Text)
                    CRDocument.SetParameterValue("FechaHasta", Frm_ListaVentasProductoResumido.DateHasta.Text)
                    CRDocument.SetParameterValue("Moneda", Frm_ListaVentasProductoResumido.Moneda)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                ' The credit sales listing has nine parameters; Moneda is blanked after RutaLogo
                ' and set last.
                Case "Listado_Ventas_a_Credito"
                    CRDocument.Load(RutaArchivos & "Listado_Ventas_a_Credito.rpt")
                    CRDocument.SetParameterValue("Compañia", "")
                    CRDocument.SetParameterValue("Rif", "")
                    CRDocument.SetParameterValue("Direccion", "")
                    CRDocument.SetParameterValue("Telefono", "")
                    CRDocument.SetParameterValue("Web", "")
                    CRDocument.SetParameterValue("Correo", "")
                    CRDocument.SetParameterValue("Usuario", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetParameterValue("Moneda", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    ' The credit sales listing takes its currency from Frm_ListaVentasCredito.
                    CRDocument.SetParameterValue("Moneda", Frm_ListaVentasCredito.Moneda)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                ' RutaLogo has no blank pass in this case; it is given a value only after the data
                ' is bound.
                Case "ListadoVentasPorCobrar"
                    ' Only seven names are blanked here. RutaLogo is the eighth parameter and is
                    ' set once, after binding.
                    CRDocument.Load(RutaArchivos & "ListadoVentasPorCobrar.rpt")
                    CRDocument.SetParameterValue("Compañia", "")
                    CRDocument.SetParameterValue("Rif", "")
                    CRDocument.SetParameterValue("Direccion", "")
                    CRDocument.SetParameterValue("Telefono", "")
                    CRDocument.SetParameterValue("Web", "")
                    CRDocument.SetParameterValue("Correo", "")
                    CRDocument.SetParameterValue("Usuario", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                ' The installments listing has nine parameters, with Moneda blanked last and
                ' filled last.
                Case "Listado_Abonos_FacturaCredito"
                    CRDocument.Load(RutaArchivos & "Listado_Abonos_FacturaCredito.rpt")
                    CRDocument.SetParameterValue("Compañia", "")
                    CRDocument.SetParameterValue("Rif", "")
                    CRDocument.SetParameterValue("Direccion", "")
                    CRDocument.SetParameterValue("Telefono", "")
                    CRDocument.SetParameterValue("Web", "")
                    CRDocument.SetParameterValue("Correo", "")
                    CRDocument.SetParameterValue("Usuario", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetParameterValue("Moneda", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    ' The installments listing takes its currency from
                    ' Frm_ListadoAbonosFactCredito.
                    CRDocument.SetParameterValue("Moneda", Frm_ListadoAbonosFactCredito.Moneda)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()


                ' As in the receivables listing, RutaLogo is set only once, after the data.
                Case "ListadoFacturaPlazoPagoVencido"
                    ' Seven names are blanked, and RutaLogo is added after binding, for eight in
                    ' all.
                    CRDocument.Load(RutaArchivos & "ListadoFacturaPlazoPagoVencido.rpt")
                    CRDocument.SetParameterValue("Compañia", "")
                    CRDocument.SetParameterValue("Rif", "")
                    CRDocument.SetParameterValue("Direccion", "")
                    CRDocument.SetParameterValue("Telefono", "")
                    CRDocument.SetParameterValue("Web", "")
                    CRDocument.SetParameterValue("Correo", "")
                    CRDocument.SetParameterValue("Usuario", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                Case "ListadoComisionesPorCobro"
                    ' The commissions-by-collection listing blanks seven names. RutaLogo, the two
                    ' dates and Moneda are set only after binding, for eleven parameters in all.
                    CRDocument.Load(RutaArchivos & "ListadoComisionesPorCobro.rpt")
                    CRDocument.SetParameterValue("Compañia", "")
                    CRDocument.SetParameterValue("Rif", "")
                    CRDocument.SetParameterValue("Direccion", "")
                    CRDocument.SetParameterValue("Telefono", "")
                    CRDocument.SetParameterValue("Web", "")
                    CRDocument.SetParameterValue("Correo", "")
                    CRDocument.SetParameterValue("Usuario", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    ' Here the dates go in as Value, not Text, so this template takes date
                    ' parameters. None of the three parameters set here had a blank pass.
                    CRDocument.SetParameterValue("FechaDesde", Frm_ListadoVentasComisionPorCobro.DateDesde.Value)
                    CRDocument.SetParameterValue("FechaHasta", Frm_ListadoVentasComisionPorCobro.DateHasta.Value)
                    ' Moneda comes from the same window as the two dates,
                    ' Frm_ListadoVentasComisionPorCobro.
                    CRDocument.SetParameterValue("Moneda", Frm_ListadoVentasComisionPorCobro.Moneda)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                ' The credit notes listing has nine parameters, with Moneda blanked last and
                ' filled from Frm_ListaNotasCredito.
                Case "NotasCreditoGeneral"
                    CRDocument.Load(RutaArchivos & "Listado_notas_credito_general.rpt")
                    CRDocument.SetParameterValue("Compañia", "")
                    CRDocument.SetParameterValue("Rif", "")
                    CRDocument.SetParameterValue("Direccion", "")
                    CRDocument.SetParameterValue("Telefono", "")
                    CRDocument.SetParameterValue("Web", "")
                    CRDocument.SetParameterValue("Correo", "")
                    CRDocument.SetParameterValue("Usuario", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetParameterValue("Moneda", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    ' The credit notes listing takes its currency from Frm_ListaNotasCredito.
                    CRDocument.SetParameterValue("Moneda", Frm_ListaNotasCredito.Moneda)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()


                ' The payment-method listing takes the standard eight names and reads no window.
                Case "PagosFormaPago"
                    CRDocument.Load(RutaArchivos & "pagos_forma_pago.rpt")
                    CRDocument.SetParameterValue("Compañia", "")
                    CRDocument.SetParameterValue("Rif", "")
                    CRDocument.SetParameterValue("Direccion", "")
                    CRDocument.SetParameterValue("Telefono", "")
                    CRDocument.SetParameterValue("Web", "")
                    CRDocument.SetParameterValue("Correo", "")
                    CRDocument.SetParameterValue("Usuario", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                ' The collections-by-document listing follows the same eight-name pattern.
                Case "Listado_CobrosPorDocumento"
                    CRDocument.Load(RutaArchivos & "Listado_CobrosPorDocumento.rpt")
                    CRDocument.SetParameterValue("Compañia", "")
                    CRDocument.SetParameterValue("Rif", "")
                    CRDocument.SetParameterValue("Direccion", "")
                    CRDocument.SetParameterValue("Telefono", "")
                    CRDocument.SetParameterValue("Web", "")
                    CRDocument.SetParameterValue("Correo", "")
                    CRDocument.SetParameterValue("Usuario", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()


                ' This report has fourteen parameters. The eight header names are blanked, while
                ' the six totals are set only after binding.
                Case "PagosOtrasMonedas"
                    CRDocument.Load(RutaArchivos & "pagos_otras_monedas.rpt")
                    CRDocument.SetParameterValue("Compañia", "")
                    CRDocument.SetParameterValue("Rif", "")
                    CRDocument.SetParameterValue("Direccion", "")
                    CRDocument.SetParameterValue("Telefono", "")
                    CRDocument.SetParameterValue("Web", "")
                    CRDocument.SetParameterValue("Correo", "")
                    CRDocument.SetParameterValue("Usuario", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    ' The six totals go in as the raw text of Frm_ListadoFormaPagoOM's boxes;
                    ' nothing in this case converts or formats them.
                    CRDocument.SetParameterValue("TotalUSD", Frm_ListadoFormaPagoOM.Txt_USD.Text)
                    CRDocument.SetParameterValue("TotalEUR", Frm_ListadoFormaPagoOM.Txt_EUR.Text)
                    CRDocument.SetParameterValue("TotalCOP", Frm_ListadoFormaPagoOM.Txt_COP.Text)
                    CRDocument.SetParameterValue("TotalUSDbs", Frm_ListadoFormaPagoOM.Txt_usdBS.Text)
                    CRDocument.SetParameterValue("TotalEURbs", Frm_ListadoFormaPagoOM.Txt_eurBS.Text)
                    CRDocument.SetParameterValue("TotalCOPbs", Frm_ListadoFormaPagoOM.Txt_copBS.Text)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                Case "Listado_Seriales_OM"
                    CRDocument.Load(RutaArchivos & "Listado_Seriales_OM.rpt")
                    CRDocument.SetParameterValue("Compañia", "")
                    CRDocument.SetParameterValue("Rif", "")
                    CRDocument.SetParameterValue("Direccion", "")
                    CRDocument.SetParameterValue("Telefono", "")
                    CRDocument.SetParameterValue("Web", "")
                    CRDocument.SetParameterValue("Correo", "")
                    CRDocument.SetParameterValue("Usuario", "")
                    ' TotalBs and TotalUsd receive the number 0 here and again after binding, so
                    ' this template always receives 0 for both, and no window is read for totals.
                    CRDocument.SetParameterValue("TotalBs", 0)
                    CRDocument.SetParameterValue("TotalUsd", 0)
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    ' The header values here follow the same pattern as the other listings. The
                    ' two totals are given in both passes.
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    CRDocument.SetParameterValue("TotalBs", 0)
                    CRDocument.SetParameterValue("TotalUsd", 0)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                Case "Reporte Vueltos"
                    ' AgrupaciónReporte is declared inside this case and lives only for this run
                    ' of Load. It always ends up holding one of the two strings below.
                    Dim AgrupaciónReporte As String
                    ' The template receives one of two exact strings as Agrupacion. If rb_Caja is
                    ' checked it gets "Sin Grupo"; otherwise it gets "Tipo Cobro".
                    If Frm_ListadoVueltos.rb_Caja.Checked = True Then
                        ' When rb_Caja is checked, "Sin Grupo" is sent. When it is not, whichever
                        ' other option is chosen, "Tipo Cobro" is sent.
                        AgrupaciónReporte = "Sin Grupo"
                    Else
                        AgrupaciónReporte = "Tipo Cobro"
                    End If
                    ' The grouping is chosen before the template loads, but it is passed to the
                    ' template only after binding.
                    CRDocument.Load(RutaArchivos & "Reporte Vueltos.rpt")
                    CRDocument.SetParameterValue("compañia", "")
                    CRDocument.SetParameterValue("rif", "")
                    CRDocument.SetParameterValue("direccion", "")
                    CRDocument.SetParameterValue("telefono", "")
                    CRDocument.SetParameterValue("web", "")
                    CRDocument.SetParameterValue("correo", "")
                    CRDocument.SetParameterValue("usuario", "")
                    CRDocument.SetParameterValue("TotalUSD", 0)
                    ' The three totals are blanked as numbers here and replaced below with
                    ' formatted text.
                    CRDocument.SetParameterValue("TotalCOP", 0)
                    CRDocument.SetParameterValue("TotalBS", 0)
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    ' Agrupacion has no blank pass; it receives a value only here, after the data
                    ' is bound.
                    CRDocument.SetParameterValue("Agrupacion", AgrupaciónReporte)
                    ' FormatNumber converts the box contents to a number and returns text with two
                    ' decimals. For example, "1234.5" becomes "1,234.50" where a comma groups
                    ' thousands. An empty or non-numeric box raises an exception before the viewer
                    ' is given the report.
                    CRDocument.SetParameterValue("TotalUSD", FormatNumber(Frm_ListadoVueltos.Txt_USD.Text, 2))
                    ' TotalCOP is formatted the same way from Txt_COP. Each of the three totals is
                    ' converted separately, so the first box that cannot be read stops the case.
                    CRDocument.SetParameterValue("TotalCOP", FormatNumber(Frm_ListadoVueltos.Txt_COP.Text, 2))
                    CRDocument.SetParameterValue("TotalBS", FormatNumber(Frm_ListadoVueltos.Txt_bs.Text, 2))
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                ' Unlike Reporte Vueltos, this cash change report takes no totals and no grouping,
                ' only the lower-case blanks and the eight header values.
                Case "Reporte Vueltos Efectivo Bs"
                    CRDocument.Load(RutaArchivos & "Reporte_Vueltos_Efectivo_Bs.rpt")
                    CRDocument.SetParameterValue("compañia", "")
                    CRDocument.SetParameterValue("rif", "")
                    CRDocument.SetParameterValue("direccion", "")
                    CRDocument.SetParameterValue("telefono", "")
                    CRDocument.SetParameterValue("web", "")
                    CRDocument.SetParameterValue("correo", "")
                    CRDocument.SetParameterValue("usuario", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                ' TotalBs and TotalUsd are blanked as the number 0 and then replaced by text from
                ' Frm_ListadoSobrante, unlike Listado_Seriales_OM, where both passes give 0.
                Case "Listado_Sobrante"
                    CRDocument.Load(RutaArchivos & "Listado_Sobrante.rpt")
                    CRDocument.SetParameterValue("Compañia", "")
                    CRDocument.SetParameterValue("Rif", "")
                    CRDocument.SetParameterValue("Direccion", "")
                    CRDocument.SetParameterValue("Telefono", "")
                    CRDocument.SetParameterValue("Web", "")
                    CRDocument.SetParameterValue("Correo", "")
                    CRDocument.SetParameterValue("Usuario", "")
                    CRDocument.SetParameterValue("TotalBs", 0)
                    CRDocument.SetParameterValue("TotalUsd", 0)
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    ' Both totals are passed as the raw text of Frm_ListadoSobrante's boxes,
                    ' without conversion.
                    CRDocument.SetParameterValue("TotalBs", Frm_ListadoSobrante.Txt_bs.Text)
                    CRDocument.SetParameterValue("TotalUsd", Frm_ListadoSobrante.Txt_USD.Text)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                ' The IGTF listing takes the standard eight names and loads a single template.
                Case "IGTF"
                    CRDocument.Load(RutaArchivos & "Listado_IGTF.rpt")
                    CRDocument.SetParameterValue("Compañia", "")
                    CRDocument.SetParameterValue("Rif", "")
                    CRDocument.SetParameterValue("Direccion", "")
                    CRDocument.SetParameterValue("Telefono", "")
                    CRDocument.SetParameterValue("Web", "")
                    CRDocument.SetParameterValue("Correo", "")
                    CRDocument.SetParameterValue("Usuario", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                Case "IGTF_AgrupadoFpago"
                    ' When VisibleCOP is set, the layout with the pesos columns is loaded;
                    ' otherwise the standard grouped layout is used.
                    If ConfigPOS.Interfaces.VisibleCOP Then
                        ' For example, with VisibleCOP True, the _Pesos file is loaded. Either
                        ' grouped template then receives the same eight header parameters.
                        CRDocument.Load(RutaArchivos & "Listado_IGTF_AgrupadoFpago_Pesos.rpt")
                    Else
                        CRDocument.Load(RutaArchivos & "Listado_IGTF_AgrupadoFpago.rpt")

                    End If
                    CRDocument.SetParameterValue("Compañia", "")
                    CRDocument.SetParameterValue("Rif", "")
                    CRDocument.SetParameterValue("Direccion", "")
                    CRDocument.SetParameterValue("Telefono", "")
                    CRDocument.SetParameterValue("Web", "")
                    CRDocument.SetParameterValue("Correo", "")
                    CRDocument.SetParameterValue("Usuario", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                ' The quotations listing takes the standard eight names and reads no window.
                Case "Listado Cotizaciones"
                    CRDocument.Load(RutaArchivos & "Listado Cotizaciones.rpt")
                    CRDocument.SetParameterValue("Compañia", "")
                    CRDocument.SetParameterValue("Rif", "")
                    CRDocument.SetParameterValue("Direccion", "")
                    CRDocument.SetParameterValue("Telefono", "")
                    CRDocument.SetParameterValue("Web", "")
                    CRDocument.SetParameterValue("Correo", "")
                    CRDocument.SetParameterValue("Usuario", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                ' The delivery order listing follows the same eight-name pattern with its own
                ' template.
                Case "Listado Orden de Entrega"
                    CRDocument.Load(RutaArchivos & "Listado Orden de Entrega.rpt")
                    CRDocument.SetParameterValue("Compañia", "")
                    CRDocument.SetParameterValue("Rif", "")
                    CRDocument.SetParameterValue("Direccion", "")
                    CRDocument.SetParameterValue("Telefono", "")
                    CRDocument.SetParameterValue("Web", "")
                    CRDocument.SetParameterValue("Correo", "")
                    CRDocument.SetParameterValue("Usuario", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                ' The expenses listing uses lower-case blanks and the standard capitalised values.
                Case "Listado de Egresos"
                    CRDocument.Load(RutaArchivos & "Listado de Egresos.rpt")
                    CRDocument.SetParameterValue("compañia", "")
                    CRDocument.SetParameterValue("rif", "")
                    CRDocument.SetParameterValue("direccion", "")
                    CRDocument.SetParameterValue("telefono", "")
                    CRDocument.SetParameterValue("web", "")
                    CRDocument.SetParameterValue("correo", "")
                    CRDocument.SetParameterValue("usuario", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                ' The income listing has the same parameters as the expenses listing, with its own
                ' template.
                Case "Listado de Ingresos"
                    CRDocument.Load(RutaArchivos & "Listado de Ingresos.rpt")
                    CRDocument.SetParameterValue("compañia", "")
                    CRDocument.SetParameterValue("rif", "")
                    CRDocument.SetParameterValue("direccion", "")
                    CRDocument.SetParameterValue("telefono", "")
                    CRDocument.SetParameterValue("web", "")
                    CRDocument.SetParameterValue("correo", "")
                    CRDocument.SetParameterValue("usuario", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                Case "Libro ventas"
                    CRDocument.Load(RutaArchivos & "Libro ventas.rpt")
                    ' The book reports blank only seven names, none of them RutaLogo. They take
                    ' their dates and branch values only after binding.
                    CRDocument.SetParameterValue("compañia", "")
                    CRDocument.SetParameterValue("rif", "")
                    CRDocument.SetParameterValue("direccion", "")
                    CRDocument.SetParameterValue("telefono", "")
                    CRDocument.SetParameterValue("web", "")
                    CRDocument.SetParameterValue("correo", "")
                    CRDocument.SetParameterValue("usuario", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    ' The book templates receive Value from DateDesde and DateHasta rather than
                    ' Text, so their date parameters take date values, not display strings. None
                    ' of the book templates is given a logo path.
                    CRDocument.SetParameterValue("fechainicial", Frm_LibroVentas.DateDesde.Value)
                    CRDocument.SetParameterValue("fechafinal", Frm_LibroVentas.DateHasta.Value)
                    ' CodSucursal and NomSucursal are members of Frm_LibroVentas, read as they
                    ' stand when this window loads. Nothing here checks them against the rows in
                    ' Data_Reporte.
                    CRDocument.SetParameterValue("CodSucursal", Frm_LibroVentas.CodSucursal)
                    CRDocument.SetParameterValue("NomSucursal", Frm_LibroVentas.NomSucursal)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                Case "Libro ventas FormaLibre"
                    ' The free-form book has the same seven blanks as the sales book and the same
                    ' four values after binding.
                    CRDocument.Load(RutaArchivos & "Libro ventas FormaLibre.rpt")
                    CRDocument.SetParameterValue("compañia", "")
                    CRDocument.SetParameterValue("rif", "")
                    CRDocument.SetParameterValue("direccion", "")
                    CRDocument.SetParameterValue("telefono", "")
                    CRDocument.SetParameterValue("web", "")
                    CRDocument.SetParameterValue("correo", "")
                    CRDocument.SetParameterValue("usuario", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    ' The free-form sales book reuses the dates and branch from Frm_LibroVentas,
                    ' so that window's selection must be in place when this one opens.
                    CRDocument.SetParameterValue("fechainicial", Frm_LibroVentas.DateDesde.Value)
                    CRDocument.SetParameterValue("fechafinal", Frm_LibroVentas.DateHasta.Value)
                    CRDocument.SetParameterValue("CodSucursal", Frm_LibroVentas.CodSucursal)
                    CRDocument.SetParameterValue("NomSucursal", Frm_LibroVentas.NomSucursal)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                Case "Libro ventas detallado"
                    CRDocument.Load(RutaArchivos & "Libro ventas detallado.rpt")
                    CRDocument.SetParameterValue("compañia", "")
                    CRDocument.SetParameterValue("rif", "")
                    CRDocument.SetParameterValue("direccion", "")
                    CRDocument.SetParameterValue("telefono", "")
                    CRDocument.SetParameterValue("web", "")
                    CRDocument.SetParameterValue("correo", "")
                    CRDocument.SetParameterValue("usuario", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    ' The detailed sales book also receives tasaactualiva and the branch code and
                    ' name from Frm_LibroVentasDetallado.
                    CRDocument.SetParameterValue("fechainicial", Frm_LibroVentasDetallado.DateDesde.Value)
                    CRDocument.SetParameterValue("fechafinal", Frm_LibroVentasDetallado.DateHasta.Value)
                    ' tasaactualiva is passed as the window holds it; nothing in this case rounds,
                    ' converts or checks it.
                    CRDocument.SetParameterValue("tasaactualiva", Frm_LibroVentasDetallado.tasaactualiva)
                    CRDocument.SetParameterValue("CodSucursal", Frm_LibroVentasDetallado.CodSucursal)
                    CRDocument.SetParameterValue("NomSucursal", Frm_LibroVentasDetallado.NomSucursal)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                Case "Libro de Inventario"
                    ' The inventory book blanks the same seven lower-case names as the sales
                    ' books.
                    CRDocument.Load(RutaArchivos & "Libro de Inventario.rpt")
                    CRDocument.SetParameterValue("compañia", "")
                    CRDocument.SetParameterValue("rif", "")
                    CRDocument.SetParameterValue("direccion", "")
                    CRDocument.SetParameterValue("telefono", "")
                    CRDocument.SetParameterValue("web", "")
                    CRDocument.SetParameterValue("correo", "")
                    CRDocument.SetParameterValue("usuario", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    ' The inventory book takes only the date range beyond the company header.
                    CRDocument.SetParameterValue("fechainicial", Frm_LibroDeInventario.DateDesde.Value)
                    CRDocument.SetParameterValue("fechafinal", Frm_LibroDeInventario.DateHasta.Value)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                Case "Libro ventas por Calendario"
                    ' The calendar sales book sets ten values after binding: seven header values,
                    ' two dates and tasaactualiva.
                    CRDocument.Load(RutaArchivos & "Libro ventas por Calendario.rpt")
                    CRDocument.SetParameterValue("compañia", "")
                    CRDocument.SetParameterValue("rif", "")
                    CRDocument.SetParameterValue("direccion", "")
                    CRDocument.SetParameterValue("telefono", "")
                    CRDocument.SetParameterValue("web", "")
                    CRDocument.SetParameterValue("correo", "")
                    CRDocument.SetParameterValue("usuario", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    ' The calendar sales book takes the rate but no branch parameters, unlike the
                    ' detailed sales book.
                    CRDocument.SetParameterValue("fechainicial", Frm_LibroVentasCalendario.DateDesde.Value)
                    CRDocument.SetParameterValue("fechafinal", Frm_LibroVentasCalendario.DateHasta.Value)
                    CRDocument.SetParameterValue("tasaactualiva", Frm_LibroVentasCalendario.tasaactualiva)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                Case "Libro de Inventario por Calendario"
                    ' The calendar inventory book blanks the same seven names and sets nine values
                    ' after binding: seven header values and two dates.
                    CRDocument.Load(RutaArchivos & "Libro de Inventario por Calendario.rpt")
                    CRDocument.SetParameterValue("compañia", "")
                    CRDocument.SetParameterValue("rif", "")
                    CRDocument.SetParameterValue("direccion", "")
                    CRDocument.SetParameterValue("telefono", "")
                    CRDocument.SetParameterValue("web", "")
                    CRDocument.SetParameterValue("correo", "")
                    CRDocument.SetParameterValue("usuario", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    ' This calendar inventory book also takes only the date range, read from
                    ' Frm_LibroDeInventarioCalendario.
                    CRDocument.SetParameterValue("fechainicial", Frm_LibroDeInventarioCalendario.DateDesde.Value)
                    CRDocument.SetParameterValue("fechafinal", Frm_LibroDeInventarioCalendario.DateHasta.Value)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                ' The gift card listing takes the standard eight names and reads no window.
                Case "Listado_GiftCards"
                    CRDocument.Load(RutaArchivos & "Listado_de_GiftCards.rpt")
                    CRDocument.SetParameterValue("Compañia", "")
                    CRDocument.SetParameterValue("Rif", "")
                    CRDocument.SetParameterValue("Direccion", "")
                    CRDocument.SetParameterValue("Telefono", "")
                    CRDocument.SetParameterValue("Web", "")
                    CRDocument.SetParameterValue("Correo", "")
                    CRDocument.SetParameterValue("Usuario", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                ' The active promotions listing follows the same eight-name pattern.
                Case "Listado_PromocionesActivas"
                    CRDocument.Load(RutaArchivos & "Listado_PromocionesActivas.rpt")
                    CRDocument.SetParameterValue("Compañia", "")
                    CRDocument.SetParameterValue("Rif", "")
                    CRDocument.SetParameterValue("Direccion", "")
                    CRDocument.SetParameterValue("Telefono", "")
                    CRDocument.SetParameterValue("Web", "")
                    CRDocument.SetParameterValue("Correo", "")
                    CRDocument.SetParameterValue("Usuario", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                ' The promotions-by-article label ends in ByArticulo, while the file ends in
                ' PorArticulo, so only this case ties the two together.
                Case "Listado_PromocionesActivasByArticulo"
                    CRDocument.Load(RutaArchivos & "Listado_PromocionesActivasPorArticulo.rpt")
                    CRDocument.SetParameterValue("Compañia", "")
                    CRDocument.SetParameterValue("Rif", "")
                    CRDocument.SetParameterValue("Direccion", "")
                    CRDocument.SetParameterValue("Telefono", "")
                    CRDocument.SetParameterValue("Web", "")
                    CRDocument.SetParameterValue("Correo", "")
                    CRDocument.SetParameterValue("Usuario", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                ' The wallets listing loads Listado_de_Wallets.rpt and takes the standard eight
                ' names.
                Case "Listado_Wallets"
                    CRDocument.Load(RutaArchivos & "Listado_de_Wallets.rpt")
                    CRDocument.SetParameterValue("Compañia", "")
                    CRDocument.SetParameterValue("Rif", "")
                    CRDocument.SetParameterValue("Direccion", "")
                    CRDocument.SetParameterValue("Telefono", "")
                    CRDocument.SetParameterValue("Web", "")
                    CRDocument.SetParameterValue("Correo", "")
                    CRDocument.SetParameterValue("Usuario", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()


                ' The label and template name are matched exactly as spelled, so callers must pass
                ' "Histrorico_de_Transacciones_Wallets" in this form.
                Case "Histrorico_de_Transacciones_Wallets"
                    CRDocument.Load(RutaArchivos & "Histrorico_de_Transacciones_Wallets.rpt")
                    CRDocument.SetParameterValue("Compañia", "")
                    CRDocument.SetParameterValue("Rif", "")
                    CRDocument.SetParameterValue("Direccion", "")
                    CRDocument.SetParameterValue("Telefono", "")
                    CRDocument.SetParameterValue("Web", "")
                    CRDocument.SetParameterValue("Correo", "")
                    CRDocument.SetParameterValue("Usuario", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                ' The group wallets history is matched by its exact spelling in the same way.
                Case "Histrorico_de_Transacciones_GrupoWallets"
                    CRDocument.Load(RutaArchivos & "Histrorico_de_Transacciones_GrupoWallets.rpt")
                    CRDocument.SetParameterValue("Compañia", "")
                    CRDocument.SetParameterValue("Rif", "")
                    CRDocument.SetParameterValue("Direccion", "")
                    CRDocument.SetParameterValue("Telefono", "")
                    CRDocument.SetParameterValue("Web", "")
                    CRDocument.SetParameterValue("Correo", "")
                    CRDocument.SetParameterValue("Usuario", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

                Case "Lista_Transacciones_Wallets"
                    ' For example, "0" loads Lista_Transacciones_Wallets.rpt, and any other value
                    ' loads the _Detallado file. Frm_ListadoTransaccionesWallets is read only for
                    ' this choice, not for currency or period.
                    If Frm_ListadoTransaccionesWallets.Cbo_FormatoReporte.SelectedValue = "0" Then ' Agrupado
                        CRDocument.Load(RutaArchivos & "Lista_Transacciones_Wallets.rpt")
                    Else 'detallado
                        CRDocument.Load(RutaArchivos & "Lista_Transacciones_Wallets_Detallado.rpt")

                    End If
                    CRDocument.SetParameterValue("Compañia", "")
                    CRDocument.SetParameterValue("Rif", "")
                    CRDocument.SetParameterValue("Direccion", "")
                    CRDocument.SetParameterValue("Telefono", "")
                    CRDocument.SetParameterValue("Web", "")
                    CRDocument.SetParameterValue("Correo", "")
                    CRDocument.SetParameterValue("Usuario", "")
                    CRDocument.SetParameterValue("RutaLogo", "")
                    CRDocument.SetDataSource(Data_Reporte)
                    CRDocument.SetParameterValue("Compañia", ConfigEmpresa.Compañia)
                    CRDocument.SetParameterValue("Rif", ConfigEmpresa.Rif)
                    CRDocument.SetParameterValue("Direccion", ConfigEmpresa.Direccion)
                    CRDocument.SetParameterValue("Telefono", ConfigEmpresa.Telefono1)
                    CRDocument.SetParameterValue("Web", ConfigEmpresa.Web)
                    CRDocument.SetParameterValue("Correo", ConfigEmpresa.Correo)
                    CRDocument.SetParameterValue("Usuario", Usuario)
                    CRDocument.SetParameterValue("RutaLogo", RutaArchivos & ConfigPOS.LogoReportes)
                    CRTar.ReportSource = CRDocument
                    CRTar.Refresh()

            End Select
        Catch ex As Exception

        End Try
    End Sub

End Class
