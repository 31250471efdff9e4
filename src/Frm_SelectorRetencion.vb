Public Class Frm_SelectorRetencion

    ' Set by the supplier invoice and credit note before ShowDialog. Caso names the calling
    ' document ("FACTURA" or "NOTA_CREDITO"), TipoRetencion the withholding ("ISLR" or "RRMM"),
    ' CodCliente the supplier, and RowSelected the index of the line in the caller's
    ' DatosFactProveedor LINE table.
    Public Caso As String = ""
    Public TipoRetencion As String = ""
    Public CodCliente As String = ""
    Public RowSelected As Integer = -1

    Private Sub Frm_SelectorRetencion_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "Seleccionar retención " & TipoRetencion
        ' The caller fills the code with the line's current withholding before showing the form.
        If Txt_CodRetencion.Text.Trim <> "" Then
            BuscarRetencion(Txt_CodRetencion.Text.Trim)
        End If
    End Sub

    ''' <summary>
    ''' Fills the name and percentage of the typed code. An unknown code leaves both empty.
    ''' </summary>
    Private Sub BuscarRetencion(ByVal Codigo As String)
        Txt_DescRetencion.Text = ""
        Txt_PorcRetencion.Text = ""
        Dim Datos As New DataSet
        Datos = Ws.GetRetencionAllByCodigo(Codigo)
        If Datos.Tables.Count > 0 AndAlso Datos.Tables(0).Rows.Count > 0 Then
            Txt_DescRetencion.Text = Trim(Datos.Tables(0).Rows(0).Item("Nombre"))
            Txt_PorcRetencion.Text = FormatNumber(CDec(Datos.Tables(0).Rows(0).Item("Porcentaje")), 2)
        End If
    End Sub

    Private Sub Txt_CodRetencion_KeyDown(sender As Object, e As KeyEventArgs) Handles Txt_CodRetencion.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            BuscarRetencion(Txt_CodRetencion.Text.Trim)
        End If
    End Sub

    ''' <summary>
    ''' The search writes the chosen code, name and percentage back into this form's boxes
    ''' (Frm_Busqueda cases SELECCIONAR_ISLR and SELECCIONAR_RRMM).
    ''' </summary>
    Private Sub Btn_BuscarRetencion_Click(sender As Object, e As EventArgs) Handles Btn_BuscarRetencion.Click
        Dim Frm_Bus As New Frm_Busqueda()
        Frm_Bus.StartPosition = FormStartPosition.CenterScreen
        Frm_Bus.Caso = "SELECCIONAR_" & TipoRetencion
        Frm_Bus.Text = "Buscar retención " & TipoRetencion
        Frm_Bus.Lbl_Buscar.Text = "Código/Nombre"
        Frm_Bus.ShowDialog()
    End Sub

    ''' <summary>
    ''' Writes the code into the line's CodRetISLR or CodRetRRMM column; the caller then
    ''' recalculates its totals. An empty code takes the withholding off the line.
    ''' </summary>
    Private Sub Btn_Aceptar_Click(sender As Object, e As EventArgs) Handles Btn_Aceptar.Click
        Dim Codigo As String = Txt_CodRetencion.Text.Trim
        If Codigo <> "" AndAlso Txt_DescRetencion.Text = "" Then
            BuscarRetencion(Codigo)
            If Txt_DescRetencion.Text = "" Then
                MsgBox("La retención indicada no existe", MsgBoxStyle.Critical)
                Txt_CodRetencion.Focus()
                Exit Sub
            End If
        End If

        Dim Columna As String = "CodRet" & TipoRetencion
        Select Case Caso
            Case "FACTURA"
                Frm_FacturaDeProveedor.DatosFactProveedor.Tables("LINE").Rows(RowSelected).Item(Columna) = Codigo
            Case "NOTA_CREDITO"
                Dim Linea As DataRow = Frm_NotaCreditoDeProveedor.DatosFactProveedor.Tables("LINE").Rows(RowSelected)
                Linea.Item(Columna) = Codigo
                ' The credit note's grid shows its own LINE table; its line with the same number
                ' takes the code too.
                For Each Dr As DataRow In Frm_NotaCreditoDeProveedor.DatosNotaCreditoProveedor.Tables("LINE").Select(String.Format("NroLinea='{0}'", Linea.Item("NroLinea")))
                    Dr.Item(Columna) = Codigo
                Next
        End Select
        Me.Close()
    End Sub

    Private Sub Btn_Cancelar_Click(sender As Object, e As EventArgs) Handles Btn_Cancelar.Click
        Me.Close()
    End Sub

    Private Sub Frm_SelectorRetencion_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F2
                Btn_Aceptar.PerformClick()
            Case Keys.Escape
                Btn_Cancelar.PerformClick()
        End Select
    End Sub

    ''' <summary>
    ''' The callers use the default instance; disposing it on close makes the next line start with
    ''' empty boxes.
    ''' </summary>
    Private Sub Frm_SelectorRetencion_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

End Class
