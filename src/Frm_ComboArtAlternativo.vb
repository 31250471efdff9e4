''' <summary>
''' Edits the list of alternative articles for one row of Frm_Combos.DatosCombo.Tables(1), with the
''' public fields Codigo, Fila and DatosArtAlt read as they were set before the form loads. Articles
''' are added by typing a code that Ws.GetArticuloConsultaPrecio resolves, or through the search and
''' bulk-load dialogs, and removed with line renumbering, all inside DatosArtAlt only. Frm_Combos
''' changes only when Guardar runs: it writes Codigo, or an empty string for an empty list, into
''' CodListaArtAlt of row Fila and replaces the Tables(3) rows for Codigo with copies of
''' DatosArtAlt. Warnings appear in a red or green panel that Timer1 hides after five seconds.
''' </summary>
Public Class Frm_ComboArtAlternativo
    ''' <summary>
    ''' List code stored in CodListaArtAlt of the edited row, stamped on each new article row and
    ''' used to find that list's rows in Tables(3).
    ''' </summary>
    Public Codigo As String

    ''' <summary>
    ''' Bound to the grid, so its columns must include CodArtAlt, NomArticulo and NroLinea, and also
    ''' every column that CargarDatosArticuloIncluirGrip fills.
    ''' </summary>
    Public DatosArtAlt As New DataTable
    Dim DatosBusqueda As New DataSet
    Public CodArtOrigen As String = ""
    ''' <summary>
    ''' Index into Frm_Combos.DatosCombo.Tables(1) of the combo line being edited; CodProducto is
    ''' read from it as the origin article for new rows.
    ''' </summary>
    Public Fila As Integer = 0
    ''' <summary>
    ''' Set only by Guardar, so FormClosing rewrites CodListaArtAlt only after a save and not after
    ''' cancel or Escape.
    ''' </summary>
    Dim CONFIRMADO As Boolean

    Private Sub Frm_ComboArtAlternativo_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        FormatearGrid(Grd_ArticuloIncluir)
        Grd_ArticuloIncluir.DataSource = DatosArtAlt
        DarFormatoIncluye()
        LimpiarControles()

    End Sub
    Private Sub DarFormatoIncluye()

        ' Hides every column by the table's column count, which matches the grid's generated
        ' columns, then shows only code and description.
        For a As Integer = 0 To Me.DatosArtAlt.Columns.Count - 1
            Grd_ArticuloIncluir.Columns.Item(a).Visible = False
        Next

        Grd_ArticuloIncluir.Columns.Item("CodArtAlt").Visible = True
        Grd_ArticuloIncluir.Columns.Item("NomArticulo").Visible = True

        Grd_ArticuloIncluir.Columns.Item("CodArtAlt").HeaderText = "Cod.artìculo"
        Grd_ArticuloIncluir.Columns.Item("NomArticulo").HeaderText = "Descripción"

        Grd_ArticuloIncluir.Columns.Item("CodArtAlt").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Grd_ArticuloIncluir.Columns.Item("NomArticulo").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

    End Sub

    Private Sub Btn_Guardar_Click(sender As Object, e As EventArgs) Handles Btn_Guardar.Click


        CONFIRMADO = True

        ' A non-empty list links row Fila to Codigo and rebuilds its rows; an empty list unlinks
        ' the row and deletes any rows still held for Codigo.
        If DatosArtAlt.Rows.Count > 0 Then
            Frm_Combos.DatosCombo.Tables(1).Rows(Fila)("CodListaArtAlt") = Codigo

            Try
                Dim Filas As DataRow()

                ' Matching rows go into an array first, so removing them does not disturb the
                ' collection being looped over.
                Filas = Frm_Combos.DatosCombo.Tables(3).Select(String.Format("CodListaArtAlt='{0}'", Codigo))

                'borro los articulos alternativos que pudiera contener
                If Filas.Length > 0 Then

                    ' Inside this loop Fila is the DataRow, which hides the field of the same
                    ' name.
                    For Each Fila As DataRow In Filas
                        Frm_Combos.DatosCombo.Tables(3).Rows.Remove(Fila)
                    Next

                End If

                'Graba nuevamente la nueva lista.
                'Lo hace aqui para no estar grabando y borrando cuando se agregue o elimine elementos en la lista
                For Each Art As DataRow In DatosArtAlt.Rows
                    ' Replace, not merge: if Tables(3) held 2 rows for Codigo and the grid holds
                    ' 3, Tables(3) ends with exactly those 3 copies.
                    Frm_Combos.DatosCombo.Tables(3).ImportRow(Art)
                Next

            Catch ex As Exception

            End Try

        Else
            Frm_Combos.DatosCombo.Tables(1).Rows(Fila)("CodListaArtAlt") = ""

            Dim Filas As DataRow()

            Filas = Frm_Combos.DatosCombo.Tables(3).Select(String.Format("CodListaArtAlt='{0}'", Codigo))

            If Filas.Length > 0 Then

                For Each Fila As DataRow In Filas
                    Frm_Combos.DatosCombo.Tables(3).Rows.Remove(Fila)
                Next

            End If

        End If

        ' Close raises FormClosing, which writes the same CodListaArtAlt value again because
        ' CONFIRMADO is now True.
        Me.Close()
        Me.Dispose()

    End Sub
    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        Me.Close()
        Me.Dispose()
    End Sub

#Region "FUNCION PARA EMITIR MENSAJES"

    ''' <summary>
    ''' Rebinds the grid and reapplies the column layout, as Load already does, then empties the
    ''' code box.
    ''' </summary>
    Private Sub LimpiarControles()
        FormatearGrid(Grd_ArticuloIncluir)
        Grd_ArticuloIncluir.DataSource = DatosArtAlt
        DarFormatoIncluye()

        Txt_CodArticulo_Incluir.Text = ""

        Txt_CodArticulo_Incluir.Text = ""

    End Sub
    Private Sub Btn_BuscarArticulo_Incluir_Click(sender As Object, e As EventArgs) Handles Btn_BuscarArticulo_Incluir.Click
        Dim FBusqueda As New Frm_Busqueda

        FBusqueda.StartPosition = FormStartPosition.CenterScreen
        FBusqueda.Caso = "ARTICULOS_ALTERNATIVOS_COMBOS"
        FBusqueda.Text = "Buscar Artículo"
        FBusqueda.Lbl_Buscar.Text = "Codigo/Descripción"
        FBusqueda.TopMost = True
        FBusqueda.ShowDialog()


    End Sub

    ''' <summary>
    ''' Removes the grid's current row and renumbers the rest; any exception during this is ignored.
    ''' </summary>
    Private Sub Btn_Elimina_Incluir_Click(sender As Object, e As EventArgs) Handles Btn_Elimina_Incluir.Click

        If DatosArtAlt.Rows.Count > 0 Then

            Try
                Dim nroFila As Integer
                Dim Dr As DataRow
                Dim Corr As Integer = 0

                If Grd_ArticuloIncluir.Rows.Count = 0 Then Exit Sub

                nroFila = Grd_ArticuloIncluir.CurrentCell.RowIndex

                If nroFila < 0 Then Exit Sub

                ' The row is looked up by the NroLinea shown in the grid, not by its position, so
                ' grid order need not match table order.
                Dr = DatosArtAlt.Select(String.Format("NroLinea='{0}'", Grd_ArticuloIncluir.Rows(nroFila).Cells("NroLinea").Value)).First()

                DatosArtAlt.Rows.Remove(Dr)
                DatosArtAlt.AcceptChanges()

                'reordeno las lineas del grid
                For a As Integer = 0 To DatosArtAlt.Rows.Count - 1
                    Corr += 1
                    DatosArtAlt.Rows(a).Item("NroLinea") = Corr
                Next

                Grd_ArticuloIncluir.Refresh()

            Catch ex As Exception

            End Try

        Else
            MensajeLocal("No hay articulos para eliminar.", Globales.TipoMensaje.Advertencia)
        End If

    End Sub

    Private Sub Txt_CodArticulo_Incluir_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_CodArticulo_Incluir.KeyDown

        Dim DatosArticulo As New DataSet

        ' With text in the box every key is marked handled; with an empty box only Shift together
        ' with the numeric-keypad asterisk is acted on below.
        If Txt_CodArticulo_Incluir.TextLength > 0 Then

            e.Handled = True

            If e.KeyCode = Keys.Multiply Then
                Btn_BuscarArticulo_Incluir.PerformClick()
                Txt_CodArticulo_Incluir.Text = ""
                Exit Sub
            End If

            If e.KeyCode = Keys.Return Then
                e.Handled = True

                ' Only the first returned row is used; whether found or not, the box is cleared
                ' afterwards.
                DatosArticulo = Ws.GetArticuloConsultaPrecio(Txt_CodArticulo_Incluir.Text)

                If DatosArticulo.Tables.Count > 0 Then

                    If DatosArticulo.Tables(0).Rows.Count > 0 Then

                        CargarDatosArticuloIncluirGrip(DatosArticulo.Tables(0).Rows(0)("CodArticulo"), DatosArticulo.Tables(0).Rows(0)("NomArticulo"))

                    Else
                        MensajeLocal("Artículo no encontrado", Globales.TipoMensaje.Advertencia)
                    End If

                Else
                    MensajeLocal("Artículo no encontrado", Globales.TipoMensaje.Advertencia)
                End If

                Txt_CodArticulo_Incluir.Text = ""

                Exit Sub

            End If
        End If

        If e.Shift And e.KeyCode = Keys.Multiply Then
            Btn_BuscarArticulo_Incluir.PerformClick()
            Txt_CodArticulo_Incluir.Text = ""
        End If

    End Sub


    Public Sub CargarDatosArticuloIncluirGrip(ByVal CodArticulo As String, ByVal Descripcion As String)

        ' Duplicates are detected by CodArtAlt; since ExisteCodigo returns True when the check
        ' throws, a failed check also blocks the add.
        If ExisteCodigo(CodArticulo, DatosArtAlt) Then
            MensajeLocal("El articulo ya se encuentra agregado.", Globales.TipoMensaje.Advertencia)
            Txt_CodArticulo_Incluir.Text = ""
            Exit Sub
        End If

        Dim a As DataRow = DatosArtAlt.NewRow
        a("CodListaArtAlt") = Codigo
        a("CodCombo") = Frm_Combos.Txt_CodCombo.Text
        a("CodArtOrigen") = Frm_Combos.DatosCombo.Tables(1).Rows(Fila)("CodProducto")
        a("NroLinea") = DatosArtAlt.Rows.Count + 1
        a("CodArtAlt") = CodArticulo
        a("NomArticulo") = Descripcion
        ' Prices start at zero.
        a("PrecioComboDolares") = 0
        a("PrecioComboBolivares") = 0
        a("FechaCreacion") = Today()
        a("FechaModificacion") = Today()
        DatosArtAlt.Rows.Add(a)

        Txt_CodArticulo_Incluir.Text = ""
    End Sub

    ''' <summary>
    ''' Only the Advertencia and Exito values show anything; any other Tipo leaves the panel as it
    ''' is.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                Me.Timer1.Enabled = True
                ' Each new message restarts the five-second countdown, so the panel stays visible
                ' for five seconds after the latest one.
                Me.Timer1.Interval = 5000
                Me.Timer1.Start()
            Case Globales.TipoMensaje.Exito
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                Me.Timer1.Enabled = True
                Me.Timer1.Interval = 5000
                Me.Timer1.Start()
        End Select

    End Sub
    ''' <summary>
    ''' The first tick hides the panel and stops the timer, so it fires once per message.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Me.Mensaje.Visible = False
        Me.Timer1.Stop()
    End Sub

    ''' <summary>
    ''' Filter built on CodArtAlt; a result of True means the code is already in the table.
    ''' </summary>
    Function ExisteCodigo(ByVal Codigo As String, ByVal Dt As DataTable) As Boolean
        Try
            If Dt.Select(String.Format("CodArtAlt='{0}'", Codigo)).Length > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return True
        End Try
    End Function

    Private Sub Frm_ComboArtAlternativo_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown

        ' F2 saves, F5 cancels, and Escape closes without setting CONFIRMADO, just like cancel.
        Select Case e.KeyCode

            Case Keys.F2
                Btn_Guardar.PerformClick()

            Case Keys.F5
                Btn_Cancelar.PerformClick()


            Case Keys.Escape
                Me.Close()
                Me.Dispose()

        End Select

    End Sub

    Private Sub Frm_ComboArtAlternativo_FormClosing(sender As Object, e As EventArgs) Handles MyBase.FormClosing
        ' Applies the same link rule as Guardar at close time, keyed on whether DatosArtAlt still
        ' has rows.
        If CONFIRMADO = True Then

            If DatosArtAlt.Rows.Count > 0 Then
                Frm_Combos.DatosCombo.Tables(1).Rows(Fila)("CodListaArtAlt") = Codigo
            Else
                Frm_Combos.DatosCombo.Tables(1).Rows(Fila)("CodListaArtAlt") = ""
            End If

        End If

    End Sub

    Private Sub Btn_CargaMasiva_Click(sender As Object, e As EventArgs) Handles Btn_CargaMasiva.Click

        ' Opened as a modal dialog; this form does nothing with its result after it closes.
        Dim Frm As New Frm_CargaMasivaArtAlternativo
        Frm.StartPosition = FormStartPosition.CenterScreen
        Frm.ShowDialog()

    End Sub

#End Region

End Class
