' Lists cash-register closures that have not been executed yet and lets the user run the closing
' count for the selected one. On load, and again after each count, Consultar fetches a DataSet
' from the Ws service, binds its first table to the grid and hides or relabels its columns. The
' button, a cell double-click and the Enter key all lead to EjecurarArqueo. That method checks the
' FRONT_CerrarCaja permission and may ask for authorization through Frm_Autorizacion. It then
' copies the current row's keys into Frm_ArqueoCaja and shows it modally. Warnings appear in a
' colored panel that Timer1 hides after five seconds.
Imports System
Imports System.Data.SqlClient
Imports System.Data
Imports System.Data.Common
Imports Microsoft.VisualBasic
Imports ClosedXML.Excel
Imports System.Drawing
Imports System.Windows
Imports System.Drawing.Printing
Imports System.Windows.Forms

Public Class Frm_CierresPendientes
#Region "DECLARACION DE PROPIEDADES"
#End Region

#Region "DECLARACION DE DATTATABLES"
    ''' <summary>
    ''' Replaced as a whole by each query, and the grid binds only to its first table.
    ''' </summary>
    Dim DatosArqueos As New DataSet
#End Region

    Private Sub Btn_Consultar_Click(sender As Object, e As EventArgs) Handles Btn_Consultar.Click
        Consultar()
    End Sub

    Private Sub Btn_Salir_Click(sender As Object, e As EventArgs) Handles Btn_Salir.Click
        Close()
        Dispose()
    End Sub

    Private Sub Btn_EjecutarCierre_Click(sender As Object, e As EventArgs) Handles Btn_EjecutarCierre.Click
        ' The double-click and Enter handlers use the same guard: with no selected row, no closing
        ' starts and a red warning shows instead.
        If Grd_CierresPendientes.SelectedRows.Count > 0 Then
            EjecurarArqueo()
        Else
            MensajeLocal("Seleccione una fila antes de continuar.", Globales.TipoMensaje.Advertencia)
        End If
    End Sub

    Private Sub Grd_CierresPendientes_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grd_CierresPendientes.CellContentDoubleClick
        If Grd_CierresPendientes.SelectedRows.Count > 0 Then
            EjecurarArqueo()
        Else
            MensajeLocal("Seleccione una fila antes de continuar.", Globales.TipoMensaje.Advertencia)
        End If
    End Sub

    Private Sub Grd_CierresPendientes_KeyDown(sender As Object, e As KeyEventArgs) Handles Grd_CierresPendientes.KeyDown
        ' Only Enter starts the closing, so other keys keep the grid's normal behavior.
        If e.KeyCode = Keys.Enter Then
            If Grd_CierresPendientes.SelectedRows.Count > 0 Then
                EjecurarArqueo()
            Else
                MensajeLocal("Seleccione una fila antes de continuar.", Globales.TipoMensaje.Advertencia)
            End If
        End If
    End Sub

    Private Sub Consultar()
        Try
            DatosArqueos = Ws.GetCierresSinEjecutar
            Grd_CierresPendientes.DataSource = DatosArqueos.Tables(0)
            ' DarFormato looks up columns by name, so it must run after the DataSource is set; if
            ' a column is missing, the exception is caught below and shown in a message box.
            DarFormato()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub DarFormato()
        Grd_CierresPendientes.Columns("CodCaja").Visible = False
        Grd_CierresPendientes.Columns("CodApertura").Visible = False
        Grd_CierresPendientes.Columns("Orden").Visible = False

        Grd_CierresPendientes.Columns("NomCaja").HeaderText = "Caja"
        Grd_CierresPendientes.Columns("CodigoVendedorPOS").HeaderText = "Cod. Vendedor"
        Grd_CierresPendientes.Columns("NombreVendedorPOS").HeaderText = "Nombre Vendedor"

        Grd_CierresPendientes.Columns("NombreVendedorPOS").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
    End Sub

    Private Sub EjecurarArqueo()
        Try
            ' Users without the FRONT_CerrarCaja permission must be approved through
            ' Frm_Autorizacion for the "CORTE Z" case, and that dialog is expected to set the
            ' shared Autorizado flag.
            If Not Ws.HasAccessFRONT(Usuario, "FRONT_CerrarCaja") Then
                If Frm_Autorizacion.Created = False Then
                    Frm_Autorizacion.StartPosition = FormStartPosition.CenterScreen
                    Frm_Autorizacion.Caso = "CORTE Z"
                    Frm_Autorizacion.ShowDialog()
                    Frm_Autorizacion.TopMost = True
                Else
                    Frm_Autorizacion.Caso = "CORTE Z"
                    ' When the form already exists it is hidden first, because ShowDialog cannot
                    ' be called on a visible form. Autorizado is cleared so an earlier approval
                    ' does not carry over.
                    Frm_Autorizacion.Hide()
                    Autorizado = False
                    Frm_Autorizacion.ShowDialog()
                    Frm_Autorizacion.TopMost = True
                End If
                If Not Autorizado Then
                    Return
                End If
                ' Cleared right after use so one approval never covers a later closing.
                Autorizado = False
            End If

            Autorizado = False

            ' The turn number is fixed at 1. The other values come from the current row, including
            ' the columns DarFormato hides.
            Frm_ArqueoCaja.NroTurno = 1
            Frm_ArqueoCaja.CodApertura = Grd_CierresPendientes.CurrentRow.Cells("CodApertura").Value
            Frm_ArqueoCaja.CodCaja = Grd_CierresPendientes.CurrentRow.Cells("CodCaja").Value
            Frm_ArqueoCaja.CodigoVendedorPOS = Grd_CierresPendientes.CurrentRow.Cells("CodigoVendedorPOS").Value
            Frm_ArqueoCaja.NombreVendedorPOS = Grd_CierresPendientes.CurrentRow.Cells("NombreVendedorPOS").Value
            Frm_ArqueoCaja.Orden = Grd_CierresPendientes.CurrentRow.Cells("Orden").Value
            Frm_ArqueoCaja.ShowDialog()

            ' Requeries after the modal dialog closes, so an executed closing drops off the list.
            Btn_Consultar.PerformClick()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
#Region "MENSAJE DE ADVERTENCIA"
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Mensaje.Visible = False
        Timer1.Stop()
    End Sub

    ''' <summary>
    ''' Tipo values other than Advertencia or Exito show nothing.
    ''' </summary>
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia ' si es 1 mensaje de error color rojo,
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                ' Timer1_Tick hides the panel and stops the timer, so each message stays for 5000
                ' ms, and a new message restarts the countdown.
                Timer1.Interval = 5000
                Timer1.Start()
            Case Globales.TipoMensaje.Exito ' si es 2, es un mensaje de confirmacion, exitoso, color verde
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Me.Etiqueta.Text = Mensaje
                Me.Etiqueta.ForeColor = Color.White
                Timer1.Enabled = True
                Timer1.Interval = 5000
                Timer1.Start()
        End Select
    End Sub
#End Region

    Private Sub Frm_ArqueosX_Pendientes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Shared grid styling is applied before the first query fills the grid.
        FormatearGrid(Grd_CierresPendientes)
        Btn_Consultar.PerformClick()
    End Sub

End Class
