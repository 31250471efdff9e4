' Colors grid cells by comparing each flagged document line's quantity with the quantities applied
' to it in a detail table, and shows timed status messages. ProcesarArticulosPorCantidad reads
' rows from the "LINE" table of DatosNotaCreditoProveedor and hands each color to
' PintarFilaEnGrid, which finds the matching Grd_Articulos rows by flag column and NroLinea.
' MensajeLocal shows the Mensaje panel and starts Timer1, whose first tick hides the panel again
' and stops the timer.
Option Explicit On


Imports NORVALOR_ClasesDeDatos
Imports NORVALOR_ComponentesVisuales
Imports DevComponents.DotNetBar.Controls
Imports InterconectadosLib
Imports DevComponents.DotNetBar
Imports System.Math
Imports System.Threading
Imports System.Data.SqlClient

Imports Controles_NORVALOR.TiposdeDatos.clases

Partial Public Class Frm_NotaCreditoDeProveedor
    Inherits System.Windows.Forms.Form

#Region "Funciones y procedimientos privados"
#Region "Correcciones"
    ''' <summary>
    ''' campoTablaLinea must name a Boolean column of "LINE" and also a grid column, because it is
    ''' passed on as the filter column for PintarFilaEnGrid.
    ''' </summary>
    Private Sub ProcesarArticulosPorCantidad(campoTablaLinea As String, campoCeldaGrid As String, tablaDetalle As String)

        ' Obtener líneas del documento
        Dim lineasDoc = DatosNotaCreditoProveedor.Tables("LINE").Select($"{campoTablaLinea} = True")

        For Each filaDoc In lineasDoc
            Dim cantidadDoc As Decimal = CDec(filaDoc("Cantidad"))
            Dim nroLineaDoc As Integer = CInt(filaDoc("NroLinea"))

            ' Buscar en la tabla de detalle por NroLineaDoc y CodArticulo
            Dim cantidadAplicada As Decimal = (
            From r In DatosNotaCreditoProveedor.Tables(tablaDetalle)
            Where r.Field(Of Integer)("NroLineaDoc") = nroLineaDoc AndAlso
                  r.Field(Of String)("CodArticulo") = filaDoc("CodArticulo")
            Select r.Field(Of Decimal)("Cantidad")
        ).Sum()

            ' Only an exact match gives green: with document quantity 5, applied rows of 3 and 2
            ' sum to 5 and give green, while no matching detail rows sum to 0 and give orange.
            Dim colorFila = If(cantidadDoc = cantidadAplicada, Color.LightGreen, Color.Orange)
            PintarFilaEnGrid(campoTablaLinea, campoCeldaGrid, nroLineaDoc, colorFila)
        Next
    End Sub
    Private Sub PintarFilaEnGrid(campoFiltro As String, campoColor As String, numeroLinea As Integer, color As Color)
        ' A row qualifies only if its flag cell is True and its NroLinea equals numeroLinea;
        ' ToArray collects all matches before any cell is styled.
        For Each fila In Grd_Articulos.Rows.OfType(Of DataGridViewRow)().
        Where(Function(f) CBool(f.Cells(campoFiltro).Value) AndAlso CInt(f.Cells("NroLinea").Value) = numeroLinea).ToArray()
            fila.Cells(campoColor).Style.BackColor = color
        Next
    End Sub

    Private Sub Grd_articulos_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles Grd_Articulos.ColumnHeaderMouseClick
        PintarCeldasEspeciales()
    End Sub

    ''' <summary>
    ''' RowPostPaint fires for each row painted, so PintarCeldasEspeciales runs once per row on
    ''' every repaint.
    ''' </summary>
    Private Sub grd_articulos_RowPostPaint(sender As Object, e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles Grd_Articulos.RowPostPaint
        PintarCeldasEspeciales()
    End Sub
#End Region
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick

        Me.Mensaje.Visible = False
        ' Stopping here makes each message show once; the next MensajeLocal call starts the timer
        ' again.
        Timer1.Stop()
    End Sub
#End Region

#Region "Funciones y procedimientos de uso Interno"
    Friend Sub MensajeLocal(ByVal Mensaje As String, ByVal Tipo As Integer)

        ' Only warning (red, 10 seconds) and success (green, 5 seconds) show anything; any other
        ' Tipo leaves the panel and timer as they are.
        Select Case Tipo
            Case Globales.TipoMensaje.Advertencia 'Mensaje de Error

                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Red
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White

                Timer1.Enabled = True
                Timer1.Interval = 10 * 1000
                Timer1.Start()

            Case Globales.TipoMensaje.Exito 'Mensaje de completado
                Me.Mensaje.Visible = True
                Me.Mensaje.BackColor = Color.Green
                Etiqueta.Text = Mensaje
                Etiqueta.ForeColor = Color.White

                Timer1.Enabled = True
                Timer1.Interval = 5 * 1000
                Timer1.Start()

        End Select

    End Sub

#End Region

End Class
