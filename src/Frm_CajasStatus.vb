''' <summary>
''' Shows cash-register totals and open or closed status for the chosen date and detail level, and
''' lets the user print them. Loading the form and pressing Btn_Volver both open a progress splash
''' and start an asynchronous web-service request tagged with a new Guid. The completion handler
''' drops any reply whose tag is not the latest one. Otherwise it binds the first returned table to
''' Grd_Cajas, then applies shared grid formatting and this form's own row colours and column
''' formats. DataCajas keeps the last reply so printing can pass a copy to the report viewer.
''' </summary>
Public Class Frm_CajasStatus


    ''' <summary>
    ''' Holds the last reply from the service. It is overwritten on each matching, error-free
    ''' completion, even when the reply is Nothing or has no tables, and printing reads it.
    ''' </summary>
    Dim DataCajas As New DataSet

    ''' <summary>
    ''' State object of the most recent request; only its completion is handled.
    ''' </summary>
    Dim TokenConsulta As Object

    ''' <summary>
    ''' Must run after Grd_Cajas is bound, because it walks the bound rows and columns. Rows are
    ''' coloured by status first. Each column is then handled by the first list that contains its
    ''' name: left-aligned, centred count, hidden, or otherwise a currency amount.
    ''' </summary>
    Private Sub CambiarColoryFormatoNumero()
        Try


            For index As Integer = 0 To Grd_Cajas.Rows.Count - 1

                ' A Nothing status becomes "" and so counts as closed. Only the exact text
                ' "Abierto" gets the open colours, and every other value gets dark blue with
                ' yellow text.
                If If(Grd_Cajas.Rows(index).Cells("Estatus").Value IsNot Nothing, Grd_Cajas.Rows(index).Cells("Estatus").Value.ToString(), "") = "Abierto" Then
                    Grd_Cajas.Rows(index).DefaultCellStyle.BackColor = Color.White
                    Grd_Cajas.Rows(index).DefaultCellStyle.ForeColor = Color.Blue
                Else
                    Grd_Cajas.Rows(index).DefaultCellStyle.BackColor = Color.DarkBlue
                    Grd_Cajas.Rows(index).DefaultCellStyle.ForeColor = Color.Yellow
                End If
            Next

            ' Define las listas con los nombres de columnas para los diferentes formatos
            Dim columnasIzquierda As New List(Of String) From {"CodCaja", "NomCaja", "Estatus"}
            Dim columnasCentro As New List(Of String) From {"Turno", "Cant. Fact.", "Cant. Nota Credito", "Cant. Nota Debito", "Total Trans."}
            ' The hidden list grows from configuration flags, so turning a module off removes its
            ' columns from view without changing the query.
            Dim columnasOculto As New List(Of String) From {"CodCaja", "Ticket Alimentacion", "Tarjeta Alimentacion", "Cheque"}
            If ConfigPOS.Modulos.ManejaFacturacionACredito = False Then
                columnasOculto.Add("Total Facturas a Credito")
                columnasOculto.Add("Total Abonos Fact. Credito")
            End If
            If ConfigPOS.Modulos.ManejaNDebito = False Then
                columnasOculto.Add("Total Notas de Debito")
            End If
            ' Exactly one of the two sets is hidden. With saldo a favor enabled, the anticipo
            ' columns stay and "Pago con Nota Credito" is hidden instead.
            If ConfigPOS.Modulos.ManejaSaldoAfavor = False Then
                columnasOculto.Add("Pago con Anticipo")
                columnasOculto.Add("Anticipos Generados")
            Else
                columnasOculto.Add("Pago con Nota Credito")
            End If

            If ConfigEmpresa.IGTF = False Then
                columnasOculto.Add("IGTF")
            End If

            ' Define un diccionario para las columnas específicas con culturas especiales
            Dim columnasCultura As New Dictionary(Of String, Globalization.CultureInfo) From {
                {"Dolares", Globalization.CultureInfo.GetCultureInfo("en-US")},
                {"Transf. Dolares", Globalization.CultureInfo.GetCultureInfo("en-US")},
                {"Vueltos Efectivo Dolares", Globalization.CultureInfo.GetCultureInfo("en-US")},
                {"Reintegros Efectivo Dolares", Globalization.CultureInfo.GetCultureInfo("en-US")},
                {"Tarjeta OM", Globalization.CultureInfo.GetCultureInfo("en-US")},
                {"Euros", Globalization.CultureInfo.GetCultureInfo("es-ES")},
                {"Vueltos Efectivo Euros", Globalization.CultureInfo.GetCultureInfo("es-ES")},
                {"Reintegros Efectivo Euros", Globalization.CultureInfo.GetCultureInfo("es-ES")},
                {"Pesos", Globalization.CultureInfo.GetCultureInfo("es-CO")},
                {"Vueltos Efectivo Pesos", Globalization.CultureInfo.GetCultureInfo("es-CO")},
                {"Reintegros Efectivo Pesos", Globalization.CultureInfo.GetCultureInfo("es-CO")}
                }

            ' Formatear las columnas del DataGridView
            For Each columna As DataGridViewColumn In Grd_Cajas.Columns
                Dim nombreColumna = columna.Name

                ' Every column starts visible with auto-sizing, so only the hidden list decides
                ' visibility.
                columna.Visible = True
                columna.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells

                ' Aplicar estilos de alineación a la izquierda para columnas específicas
                If columnasIzquierda.Contains(nombreColumna) Then
                    columna.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                    If nombreColumna = "Estatus" Then 'el contenido de estatus se alinea al medio
                        columna.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                    End If
                ElseIf columnasCentro.Contains(nombreColumna) Then
                    ' N0 shows counts as whole numbers with group separators, for example 1234 as
                    ' 1,234 under an en-US culture.
                    columna.DefaultCellStyle.Format = "N0"
                    columna.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

                ElseIf columnasOculto.Contains(nombreColumna) Then
                    columna.Visible = False  ' Ocultar columnas recibidas
                Else

                    ' Aplicar formato de moneda y alineación a la derecha para todas las demás columnas
                    columna.DefaultCellStyle.FormatProvider = VenezuelaFormat
                    columna.DefaultCellStyle.Format = "C2"
                    columna.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

                    ' Aplicar estilos personalizados si la columna está en el diccionario de culturas especiales
                    If columnasCultura.ContainsKey(columna.Name) Then
                        ' Aplicar formato de moneda específico de la cultura
                        columna.DefaultCellStyle.FormatProvider = columnasCultura(columna.Name)
                        columna.DefaultCellStyle.Format = "C2"
                    End If

                End If
            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Frm_CajasStatus_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' The splash opened here is closed by CerrarSplashRobusto in the completion handler,
            ' not in this method.
            Show_Progress(msg_loading, 30)
            ConsultarStatusCajaAsincrono()

        Catch ex As Exception
        End Try
    End Sub

    Private Sub Btn_Volver_Click(sender As Object, e As EventArgs) Handles Btn_Volver.Click
        Try
            Show_Progress(msg_loading, 30)
            ConsultarStatusCajaAsincrono()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub ConsultarStatusCajaAsincrono()
        ' A fresh Guid goes out as the request's user state. A reply to an earlier click therefore
        ' fails the comparison in ConsultarStatusCaja and is ignored.
        TokenConsulta = Guid.NewGuid()
        Ws.GetCajas_TotalesyEstatusAsync(Dt.Value, Chk_Detallado.Checked, TokenConsulta)

        ' Removing before adding keeps a single subscription, so repeated refreshes do not run the
        ' handler several times per reply.
        RemoveHandler Ws.GetCajas_TotalesyEstatusCompleted, AddressOf ConsultarStatusCaja
        AddHandler Ws.GetCajas_TotalesyEstatusCompleted, AddressOf ConsultarStatusCaja
    End Sub

    Private Sub ConsultarStatusCaja(sender As Object, E As Servicio.GetCajas_TotalesyEstatusCompletedEventArgs)
        ' The boxed Guids are compared by value through Object.Equals.
        If Not Object.Equals(E.UserState, TokenConsulta) Then Return

        ' On a service error, the handler detaches, the splash closes and the grid keeps its
        ' previous contents.
        If E.Error IsNot Nothing Then
            RemoveHandler Ws.GetCajas_TotalesyEstatusCompleted, AddressOf ConsultarStatusCaja
            CerrarSplashRobusto()
            MsgBox("Error en el servicio: " & E.Error.Message, MsgBoxStyle.Critical)
            Return
        End If

        DataCajas = E.Result


        ' Verificar si se obtuvieron datos
        If DataCajas IsNot Nothing AndAlso DataCajas.Tables.Count > 0 Then
            ' Asegurarse de estar en el hilo de la interfaz de usuario
            Invoke(Sub()

                       ' This runs on the UI thread through Invoke. The table is bound before
                       ' FormatearGrid and CambiarColoryFormatoNumero, because both read the
                       ' grid's generated columns.
                       Try
                           ' Asignar la tabla al DataGridView
                           Grd_Cajas.DataSource = DataCajas.Tables(0)
                           FormatearGrid(Grd_Cajas)
                           CambiarColoryFormatoNumero()
                           CerrarSplashRobusto()

                       Catch ex As Exception
                           ' Manejo de errores al mostrar datos
                           MsgBox("Error al dar formato al Grid: " & ex.Message)
                       End Try

                   End Sub)
        Else
            ' No se encontraron datos
            CerrarSplashRobusto()
            ' Clearing the data source removes rows left over from the previous query.
            Invoke(Sub()
                       Grd_Cajas.DataSource = Nothing
                       MsgBox("No se encontraron datos para la selección actual.", MsgBoxStyle.Information)
                   End Sub)
        End If

        ' Detaches after a handled reply; the next ConsultarStatusCajaAsincrono attaches it again.
        RemoveHandler Ws.GetCajas_TotalesyEstatusCompleted, AddressOf ConsultarStatusCaja

    End Sub


    Private Sub Grd_Cajas_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grd_Cajas.CellContentClick

    End Sub

    Private Sub ToolStrip1_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles ToolStrip1.ItemClicked

    End Sub

    ''' <summary>
    ''' Prints only when the grid has rows. The report name and a copy of DataCajas are placed in
    ''' the shared Data_Reporte and Reporte values that ReportsLaunch uses.
    ''' </summary>
    Private Sub Btn_Imprimir_Click(sender As Object, e As EventArgs) Handles Btn_Imprimir.Click
        If Grd_Cajas.Rows.Count = 0 Then
            MsgBox("No existe ninguna información para imprimir", MsgBoxStyle.Critical)
            Exit Sub
        End If

        Show_Progress(msg_loading, 30)

        Data_Reporte = Nothing

        Reporte = "StatusCaja"

        ' DataSet.Copy duplicates both structure and rows, so a later refresh that replaces
        ' DataCajas does not change the data being printed.
        Data_Reporte = DataCajas.Copy
        If Chk_Detallado.Checked = True Then
            Reporte = "StatusCaja"
        Else
            Reporte = "StatusCaja"
        End If


        ' An existing ReportsLaunch window is closed and shown again, so it is reopened after the
        ' new report values are set.
        If Not ReportsLaunch.Created Then
            ReportsLaunch.Show()
        Else
            ReportsLaunch.Close()
            ReportsLaunch.Show()
        End If

        Try
            CerrarSplashRobusto()
        Catch ex As Exception

        End Try
    End Sub
End Class
