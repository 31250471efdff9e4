' Maintains two article lists on the raffle form, one for draw type 06 and one for type 07, each
' kept in a DataTable bound to its grid. Pressing Enter in the code box looks the code up through
' Ws.GetArticuloConsultaPrecioByListaPrecio with the configured price list and fills in the
' description; the '*' key opens the search form instead. The Add button validates the inputs,
' rejects duplicates and appends a row, while Delete removes a row by its line number and then
' renumbers the rest. Type 07 has no quantity input and stores every article with quantity 1. The
' bulk-load button opens a modal form tagged with the draw type.
Imports System.Data.OleDb
Imports System.Xml.Serialization
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing

Partial Public Class Frm_RifasYSorteos
    Inherits System.Windows.Forms.Form

#Region "Sorteo Tipo 06 Articulo"
    Private Sub Btn_AgregarArtSorteoTipo06_Click(sender As Object, e As EventArgs) Handles Btn_AgregarArtSorteoTipo06.Click
        ' A blank quantity becomes 0 so that CDec below gets a number and the user sees the
        ' "greater than zero" message rather than a conversion error.
        If Len(Trim(Txt_CantidadSorteoTipo06.Text)) = 0 Then
            Txt_CantidadSorteoTipo06.Text = 0
        End If

        ' For example, "0" and "-2" stop here and "1.5" passes.
        If CDec(Txt_CantidadSorteoTipo06.Text) <= 0 Then
            MensajeLocal("La cantidad debe ser mayor a cero", vbCritical)
            Txt_CantidadSorteoTipo06.Focus()
            Txt_CantidadSorteoTipo06.SelectAll()
            Return
        End If

        If Len(Cbo_ArtOpcionalSorteoTipo06.Text) <= 0 Then
            MensajeLocal("Debe seleccionar una opcion", vbCritical)
            Cbo_ArtOpcionalSorteoTipo06.Focus()
            Return
        End If

        ' Both the code and the description must be non-blank; the Enter lookup fills both, so a
        ' code that was typed but never looked up is rejected.
        If Len(Trim(Txt_CodArticuloSorteoTipo06.Text)) = 0 OrElse Len(Trim(Txt_DescArtSorteoTipo06.Text)) = 0 Then
            MensajeLocal("Debe ingresar un articulo valido", vbCritical)
            Txt_CodArticuloSorteoTipo06.Focus()
            Return
        End If

        Dim Dt As New DataTable
        ' The new DataTable is discarded: Dt becomes the grid's own bound table, so rows added to
        ' it appear in the grid directly. This requires DataSource to hold a DataTable.
        Dt = Grd_ArticulosSorteoTipo06.DataSource

        If ExisteCodigoSorteoTipo06(Txt_CodArticuloSorteoTipo06.Text, Dt) Then
            MensajeLocal("El articulo ya se encuentra agregado.", vbCritical)
            Txt_CodArticuloSorteoTipo06.Text = ""
            Txt_DescArtSorteoTipo06.Text = ""
            Txt_CantidadSorteoTipo06.Text = FormatNumber(0, 2)
            Txt_CodArticuloSorteoTipo06.Focus()
            Txt_CodArticuloSorteoTipo06.SelectAll()
            Return
        End If

        CargarDatosArticuloGridSorteoTipo06(Txt_CodArticuloSorteoTipo06.Text, Txt_DescArtSorteoTipo06.Text, CDec(Txt_CantidadSorteoTipo06.Text), Cbo_ArtOpcionalSorteoTipo06.Text)
    End Sub
    '<-- PARA QUE NO PERMITA INSERTAR EL MISMO ARTICULO DOS VECES
    Public Function ExisteCodigoSorteoTipo06(ByVal Codigo As String, ByVal Dt As DataTable) As Boolean
        Try
            ' Quotes are doubled for the filter expression, so the code O'X is searched as 'O''X'.
            ' The match is exact on the CodArticulo column.
            If Dt.Select(String.Format("CodArticulo='{0}'", Replace(Codigo, "'", "''"))).Length > 0 Then
                Return True
            End If
            Return False
        Catch ex As Exception
            ' Any failure in Select, such as a missing table or column, is reported as "already
            ' exists", which blocks the add instead of inserting.
            Return True
        End Try
    End Function

    Public Sub CargarDatosArticuloGridSorteoTipo06(ByVal CodArticulo As String, ByVal Descripcion As String, ByVal Cantidad As Decimal, ByVal NoOpcional As String)
        Dim Dt As New DataTable
        Dt = Grd_ArticulosSorteoTipo06.DataSource

        Dim Fila As DataRow = Dt.NewRow
        Fila.Item("Codigo") = Txt_Codigo.Text
        ' NroLinea is the 1-based position in the table, and the delete handler uses it as the row
        ' index, so it must stay equal to position + 1.
        Fila.Item("NroLinea") = Dt.Rows.Count + 1
        Fila.Item("CodArticulo") = CodArticulo
        Fila.Item("NomArticulo") = Descripcion
        Fila.Item("Cantidad") = Cantidad

        ' NoOpcional is True only when the option text equals "Si" ignoring case, for example "SI"
        ' or "si". SrtNoOpcional keeps the text as chosen.
        Fila.Item("NoOpcional") = UCase(NoOpcional) = UCase("Si")
        Fila.Item("SrtNoOpcional") = NoOpcional

        Dt.Rows.Add(Fila)
        ' After AcceptChanges every row is in the Unchanged state, so added rows cannot later be
        ' told apart from existing ones by RowState.
        Dt.AcceptChanges()

        DarFormatoArticulosSorteoTipo06()

        Txt_CodArticuloSorteoTipo06.Text = ""
        Txt_DescArtSorteoTipo06.Text = ""
        Txt_CantidadSorteoTipo06.Text = FormatNumber(0, 2)
        Txt_CodArticuloSorteoTipo06.Focus()
        Txt_CodArticuloSorteoTipo06.SelectAll()
    End Sub

    Private Sub Btn_EliminaArtSoteoTipo06_Click(sender As Object, e As EventArgs) Handles Btn_EliminaArtSorteoTipo06.Click
        Dim Dt As New DataTable
        Dt = Grd_ArticulosSorteoTipo06.DataSource

        If Dt.Rows.Count > 0 Then
            Try
                ' Exit Sub leaves the whole method, so the formatting call at the end is skipped
                ' in this case.
                If Grd_ArticulosSorteoTipo06.Rows.Count = 0 Then Exit Sub

                Dim idx As Integer = Grd_ArticulosSorteoTipo06.CurrentRow.Cells("NroLinea").Value - 1
                Dt.Rows.RemoveAt(idx)
                Dt.AcceptChanges()

                '-------recalcula las lineas
                Dim Cont As Integer = 0

                For Each Rows As DataRow In Dt.Rows
                    Cont = Cont + 1
                    Rows("NroLinea") = Cont
                Next
                Dt.AcceptChanges()
                Grd_ArticulosSorteoTipo06.Refresh()

            Catch ex As Exception
            End Try
        Else
            MensajeLocal("No exiten datos para eliminar.", vbCritical)
        End If

        DarFormatoArticulosSorteoTipo06()
    End Sub

    Private Sub Txt_CantidadSorteoTipo06_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_CantidadSorteoTipo06.KeyDown
        Globales.SoloNum(sender, e)

        ' Enter is consumed and moves focus to the option combo, which is the next input the Add
        ' button checks.
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Cbo_ArtOpcionalSorteoTipo06.Focus()
        End If
    End Sub

    Private Sub Btn_BuscarArtSorteoTipo06_Click(sender As Object, e As EventArgs) Handles Btn_BuscarArtSorteoTipo06.Click
        Dim BuscarArticulo As New Frm_Busqueda
        With BuscarArticulo
            .StartPosition = FormStartPosition.CenterScreen
            ' Caso identifies this lookup to Frm_Busqueda. Show is non-modal, so this method
            ' returns at once and fills nothing itself.
            .Caso = "BUSCAR ARTICULO SORTEO TIPO 06"
            .Text = "Buscar Ariculo"
            .Lbl_Buscar.Text = "Codigo/Nombre"
        End With
        BuscarArticulo.Show()
        BuscarArticulo.Txt_Filtro.Focus()
    End Sub


    Private Sub Txt_CodArticuloSorteoTipo06_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_CodArticuloSorteoTipo06.KeyDown
        ' Keys are acted on only when the box already holds text; with an empty box, Enter and '*'
        ' do nothing here.
        If Me.Txt_CodArticuloSorteoTipo06.TextLength > 0 Then
            e.Handled = True
            ' Keys.Multiply is the numeric keypad '*'. It opens the search form and clears the
            ' typed code.
            If e.KeyCode = Keys.Multiply Then
                Me.Btn_BuscarArtSorteoTipo06.PerformClick()
                Me.Txt_CodArticuloSorteoTipo06.Text = ""
                Return
            ElseIf e.KeyCode = Keys.Enter Then
                e.Handled = True
                Dim ResConsulta As New DataSet
                ' Only the first row of the first returned table is used. It replaces the typed
                ' code with the service's CodArticulo and fills NomArticulo as the description.
                ResConsulta = Ws.GetArticuloConsultaPrecioByListaPrecio(Txt_CodArticuloSorteoTipo06.Text, ConfigPOS.ListaPrecio.CodListaPrecioSap)

                If ResConsulta.Tables.Count > 0 Then
                    If ResConsulta.Tables(0).Rows.Count > 0 Then
                        Me.Txt_CodArticuloSorteoTipo06.Text = ResConsulta.Tables(0).Rows(0).Item("CodArticulo")
                        Me.Txt_DescArtSorteoTipo06.Text = ResConsulta.Tables(0).Rows(0).Item("NomArticulo")
                        ' Focus moves to the quantity box, which is the next field the Add button
                        ' validates.
                        Txt_CantidadSorteoTipo06.Focus()
                        Txt_CantidadSorteoTipo06.SelectAll()
                    Else
                        MensajeLocal("Artículo no encontrado", vbCritical)
                        Me.Txt_CodArticuloSorteoTipo06.Text = ""
                    End If
                Else
                    MensajeLocal("Artículo no encontrado", vbCritical)
                    Me.Txt_CodArticuloSorteoTipo06.Text = ""
                End If
            End If
        End If
    End Sub

    Private Sub Btn_CargaMasivaSorteoTipo06_Click(sender As Object, e As EventArgs) Handles Btn_CargaMasivaSorteoTipo06.Click

        Dim FrmCarugaMasiva As New Frm_CargaMasivaRifasYSorteo
        With FrmCarugaMasiva
            .StartPosition = FormStartPosition.CenterScreen
            ' TipoSorteo "06" tells the bulk-load form which draw's list it is filling. ShowDialog
            ' blocks until that form closes.
            .TipoSorteo = "06"
        End With
        FrmCarugaMasiva.ShowDialog()
    End Sub

#End Region

#Region "Sorteo Tipo 07 Articulo"

    ''' <summary>
    ''' Type 07 has no quantity box, so only the option and the article are validated.
    ''' </summary>
    Private Sub Btn_AgregarArtSorteoTipo07_Click(sender As Object, e As EventArgs) Handles Btn_AgregarArtSorteoTipo07.Click

        If Len(Cbo_ArtOpcionalSorteoTipo07.Text) <= 0 Then
            MensajeLocal("Debe seleccionar una opcion", vbCritical)
            Cbo_ArtOpcionalSorteoTipo07.Focus()
            Return
        End If

        If Len(Trim(Txt_CodArticuloSorteoTipo07.Text)) = 0 OrElse Len(Trim(Txt_DescArtSorteoTipo07.Text)) = 0 Then
            MensajeLocal("Debe ingresar un articulo valido", vbCritical)
            Txt_CodArticuloSorteoTipo07.Focus()
            Return
        End If

        Dim Dt As New DataTable
        Dt = Grd_ArticulosSorteoTipo07.DataSource

        If ExisteCodigoSorteoTipo07(Txt_CodArticuloSorteoTipo07.Text, Dt) Then
            MensajeLocal("El articulo ya se encuentra agregado.", vbCritical)
            Txt_CodArticuloSorteoTipo07.Text = ""
            Txt_DescArtSorteoTipo07.Text = ""
            Txt_CodArticuloSorteoTipo07.Focus()
            Txt_CodArticuloSorteoTipo07.SelectAll()
            Return
        End If

        ' Quantity is fixed at 1 for every type 07 article.
        CargarDatosArticuloGridSorteoTipo07(Txt_CodArticuloSorteoTipo07.Text, Txt_DescArtSorteoTipo07.Text, 1, Cbo_ArtOpcionalSorteoTipo07.Text)
    End Sub
    '<-- PARA QUE NO PERMITA INSERTAR EL MISMO ARTICULO DOS VECES
    Public Function ExisteCodigoSorteoTipo07(ByVal Codigo As String, ByVal Dt As DataTable) As Boolean
        Try
            ' Uses the same quote doubling and the same rule of treating errors as duplicates as
            ' the type 06 check.
            If Dt.Select(String.Format("CodArticulo='{0}'", Replace(Codigo, "'", "''"))).Length > 0 Then
                Return True
            End If
            Return False
        Catch ex As Exception
            Return True
        End Try
    End Function

    Public Sub CargarDatosArticuloGridSorteoTipo07(ByVal CodArticulo As String, ByVal Descripcion As String, ByVal Cantidad As Decimal, ByVal NoOpcional As String)
        Dim Dt As New DataTable
        Dt = Grd_ArticulosSorteoTipo07.DataSource

        Dim FILA As DataRow = Dt.NewRow
        FILA.Item("Codigo") = Txt_Codigo.Text
        ' Line numbers follow the same position + 1 rule that the type 07 delete handler relies
        ' on.
        FILA.Item("NroLinea") = Dt.Rows.Count + 1
        FILA.Item("CodArticulo") = CodArticulo
        FILA.Item("NomArticulo") = Descripcion
        FILA.Item("Cantidad") = Cantidad

        FILA.Item("NoOpcional") = UCase(NoOpcional) = UCase("Si")
        FILA.Item("SrtNoOpcional") = NoOpcional

        Dt.Rows.Add(FILA)
        Dt.AcceptChanges()

        DarFormatoArticulosSorteoTipo07()

        Txt_CodArticuloSorteoTipo07.Text = ""
        Txt_DescArtSorteoTipo07.Text = ""
        Txt_CodArticuloSorteoTipo07.Focus()
        Txt_CodArticuloSorteoTipo07.SelectAll()
    End Sub

    Private Sub Btn_EliminaArtSoteoTipo07_Click(sender As Object, e As EventArgs) Handles Btn_EliminaArtSorteoTipo07.Click
        Dim Dt As New DataTable
        Dt = Grd_ArticulosSorteoTipo07.DataSource

        If Dt.Rows.Count > 0 Then
            Try
                If Grd_ArticulosSorteoTipo07.Rows.Count = 0 Then Exit Sub

                Dim idx As Integer = Grd_ArticulosSorteoTipo07.CurrentRow.Cells("NroLinea").Value - 1
                Dt.Rows.RemoveAt(idx)
                Dt.AcceptChanges()

                '-------recalcula las lineas
                Dim Cont As Integer = 0

                ' Renumbering restores consecutive line numbers from 1 after the removal.
                For Each Rows As DataRow In Dt.Rows
                    Cont = Cont + 1
                    Rows("NroLinea") = Cont
                Next
                Dt.AcceptChanges()
                Grd_ArticulosSorteoTipo07.Refresh()

            Catch ex As Exception
            End Try
        Else
            MensajeLocal("No exiten datos para eliminar.", vbCritical)
        End If

        DarFormatoArticulosSorteoTipo07()
    End Sub

    Private Sub Btn_BuscarArtSorteoTipo07_Click(sender As Object, e As EventArgs) Handles Btn_BuscarArtSorteoTipo07.Click
        Dim BuscarArticulo As New Frm_Busqueda
        With BuscarArticulo
            .StartPosition = FormStartPosition.CenterScreen
            .Caso = "BUSCAR ARTICULO SORTEO TIPO 07"
            .Text = "Buscar Ariculo"
            .Lbl_Buscar.Text = "Codigo/Nombre"
        End With
        BuscarArticulo.Show()
        BuscarArticulo.Txt_Filtro.Focus()
    End Sub


    Private Sub Txt_CodArticuloSorteoTipo07_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_CodArticuloSorteoTipo07.KeyDown
        If Me.Txt_CodArticuloSorteoTipo07.TextLength > 0 Then
            e.Handled = True
            If e.KeyCode = Keys.Multiply Then
                Me.Btn_BuscarArtSorteoTipo07.PerformClick()
                Me.Txt_CodArticuloSorteoTipo07.Text = ""
                Return
            ElseIf e.KeyCode = Keys.Enter Then
                e.Handled = True
                Dim ResConsulta As New DataSet
                ResConsulta = Ws.GetArticuloConsultaPrecioByListaPrecio(Txt_CodArticuloSorteoTipo07.Text, ConfigPOS.ListaPrecio.CodListaPrecioSap)

                If ResConsulta.Tables.Count > 0 Then
                    If ResConsulta.Tables(0).Rows.Count > 0 Then
                        Me.Txt_CodArticuloSorteoTipo07.Text = ResConsulta.Tables(0).Rows(0).Item("CodArticulo")
                        Me.Txt_DescArtSorteoTipo07.Text = ResConsulta.Tables(0).Rows(0).Item("NomArticulo")
                        ' Since type 07 has no quantity, focus goes straight to the option combo
                        ' after a successful lookup.
                        Cbo_ArtOpcionalSorteoTipo07.Focus()
                    Else
                        MensajeLocal("Artículo no encontrado", vbCritical)
                        Me.Txt_CodArticuloSorteoTipo07.Text = ""
                    End If
                Else
                    MensajeLocal("Artículo no encontrado", vbCritical)
                    Me.Txt_CodArticuloSorteoTipo07.Text = ""
                End If
            End If
        End If
    End Sub

    Private Sub Btn_CargaMasivaSorteoTipo07_Click(sender As Object, e As EventArgs) Handles Btn_CargaMasivaSorteoTipo07.Click

        Dim FrmCarugaMasiva As New Frm_CargaMasivaRifasYSorteo
        With FrmCarugaMasiva
            .StartPosition = FormStartPosition.CenterScreen
            ' TipoSorteo "07" directs the modal bulk-load form to the type 07 list.
            .TipoSorteo = "07"
        End With
        FrmCarugaMasiva.ShowDialog()
    End Sub

#End Region

End Class
