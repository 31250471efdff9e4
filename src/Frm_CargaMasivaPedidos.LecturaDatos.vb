' Reads a bulk order template file, validates it, and shows the resulting order headers and lines
' in two grids. The read button calls LeerDataCrear. It loads the chosen file into DatosPlantilla
' and runs ValidarDatos. When validation returns "0", it binds DatosPedidos' HDR table to the
' header grid and enables the upload button. Selecting a header row filters DatosPedidos' LINE
' table by NumFactura into the detail grid. ReiniciarCarga brings the form back to its empty
' starting state after a validation failure.
Imports System.IO

Partial Public Class Frm_CargaMasivaPedidos
    Inherits System.Windows.Forms.Form

#Region "Main"
    Private Sub Btn_LeerData_Click(sender As Object, e As EventArgs) Handles Btn_LeerData.Click
        LeerDataCrear()
    End Sub
#End Region

#Region "Subs"
    Private Sub ReiniciarCarga()
        ' The dataset from the web service supplies the HDR and LINE table schemas the grids bind
        ' to. DataSet.Clear further down removes only rows and keeps those columns, so formatting
        ' by column name still works on the empty grids.
        DatosPedidos = Ws.GetTablasFacturasByCodigo("", "")
        Grd_DatosHDR.DataSource = DatosPedidos.Tables("HDR")
        ' Formatting has to follow each DataSource assignment, because binding regenerates the
        ' grid columns.
        DarFormatoDocumentos()
        Grd_DatosLINE.DataSource = DatosPedidos.Tables("LINE")
        DarFormatoDetalle()
        Btn_LeerData.Enabled = True
        Btn_BuscArchivo.Enabled = True
        DatosPlantilla.Clear()
        DatosPedidos.Clear()
        Txt_RutaData.BackColor = Color.White
        Btn_uploadPOS.Enabled = False
        ' Stops the two timers that LeerDataCrear starts when no file path was given, and Timer3
        ' as well.
        Timer1.Stop()
        Timer2.Stop()
        Timer3.Stop()
    End Sub

    Private Sub DarFormatoDocumentos()
        Try
            ' Hides every column and then shows a fixed set of seven. If any named column is
            ' absent, the exception is swallowed and the remaining formatting steps are skipped.
            For i = 0 To Grd_DatosHDR.ColumnCount - 1
                Grd_DatosHDR.Columns(i).Visible = False
            Next
            Grd_DatosHDR.Columns("Adicional06").Visible = True
            Grd_DatosHDR.Columns("FechaFactura").Visible = True
            Grd_DatosHDR.Columns("Rif").Visible = True
            Grd_DatosHDR.Columns("NomCliente").Visible = True
            Grd_DatosHDR.Columns("Direccion").Visible = True
            Grd_DatosHDR.Columns("Telefono").Visible = True
            Grd_DatosHDR.Columns("Comentario").Visible = True

            Grd_DatosHDR.Columns("Adicional06").DisplayIndex = 0
            Grd_DatosHDR.Columns("FechaFactura").DisplayIndex = 1
            Grd_DatosHDR.Columns("Rif").DisplayIndex = 2
            Grd_DatosHDR.Columns("NomCliente").DisplayIndex = 3
            Grd_DatosHDR.Columns("Direccion").DisplayIndex = 4
            Grd_DatosHDR.Columns("Telefono").DisplayIndex = 5
            Grd_DatosHDR.Columns("Comentario").DisplayIndex = 6

            Grd_DatosHDR.Columns("Adicional06").HeaderText = "Nro. Orden"
            Grd_DatosHDR.Columns("FechaFactura").HeaderText = "Fecha Orden"
            Grd_DatosHDR.Columns("Rif").HeaderText = "Rif/Cedula"
            Grd_DatosHDR.Columns("NomCliente").HeaderText = "Razon Social/Nombre"
            Grd_DatosHDR.Columns("Direccion").HeaderText = "Dirección"
            Grd_DatosHDR.Columns("Telefono").HeaderText = "Telefono"
            Grd_DatosHDR.Columns("Comentario").HeaderText = "Comentario"

            Grd_DatosHDR.Columns("Comentario").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

            ' The "d" format shows the order date as a short date in the current culture.
            Grd_DatosHDR.Columns("FechaFactura").DefaultCellStyle.Format = "d"
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Grd_DatosHDR_SelectionChanged(sender As Object, e As EventArgs) Handles Grd_DatosHDR.SelectionChanged
        Try
            Dim NumerFactura As String = ""
            Dim CurrentRow As Integer = 0
            Try
                ' With no current cell, for example on an empty grid, reading RowIndex throws and
                ' row 0 is used. On an empty grid Rows(0) then throws into the outer Catch, which
                ' leaves the detail grid unchanged.
                CurrentRow = Grd_DatosHDR.CurrentCell.RowIndex
            Catch ex As Exception
            End Try
            NumerFactura = CStr(Grd_DatosHDR.Rows(CurrentRow).Cells("NumFactura").Value)
            Dim LINES As DataTable
            Try
                ' CopyToDataTable throws when no LINE row matches. For example, a header whose
                ' NumFactura has no lines falls to the Catch, which binds an empty clone so the
                ' detail grid shows its columns with no rows.
                LINES = DatosPedidos.Tables("LINE").AsEnumerable.Where(Function(x) x.Field(Of String)("NumFactura") = NumerFactura).CopyToDataTable
                Grd_DatosLINE.DataSource = LINES
            Catch ex As Exception
                Dim DtTemp As DataTable = DatosPedidos.Tables("LINE").Clone
                Grd_DatosLINE.DataSource = DtTemp
            End Try
            ' The detail grid is re-formatted because every new DataSource rebuilds its columns.
            DarFormatoDetalle()
        Catch
        End Try
    End Sub

    Private Sub DarFormatoDetalle()
        Try
            For Each col As DataGridViewColumn In Grd_DatosLINE.Columns
                col.Visible = False
            Next

            Grd_DatosLINE.ScrollBars = ScrollBars.Both
            ' Pos_DisIndex is incremented before each block, placing CodArticulo, Descripcion,
            ' Cantidad, ArtUMVenta and CodigoAlmacen at display positions 0 to 4.
            Dim Pos_DisIndex As Integer = 0
            With Grd_DatosLINE.Columns("CodArticulo")
                .Visible = True
                .DisplayIndex = Pos_DisIndex
                .Width = 125
                .MinimumWidth = 100
                .HeaderText = "Código Art."
            End With

            Pos_DisIndex += 1
            With Grd_DatosLINE.Columns("Descripcion")
                .Visible = True
                .DisplayIndex = Pos_DisIndex
                .HeaderText = "Descripción"
                .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                .MinimumWidth = 250
            End With

            Pos_DisIndex += 1
            With Grd_DatosLINE.Columns("Cantidad")
                .Visible = True
                .DisplayIndex = Pos_DisIndex
                .Width = 85
                .HeaderText = "Cant."
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                ' The format string combines "N" with the configured decimal count. A setting of 3
                ' gives "N3", so a quantity of 2.5 shows with three decimals.
                .DefaultCellStyle.Format = "N" & Globales.ConfigPOS.Interfaces.NumDecimalesCantidad
            End With

            Pos_DisIndex += 1
            With Grd_DatosLINE.Columns("ArtUMVenta")
                .Visible = True
                .DisplayIndex = Pos_DisIndex
                .Width = 80
                .HeaderText = "Und. Med."
            End With

            Pos_DisIndex += 1
            With Grd_DatosLINE.Columns("CodigoAlmacen")
                .Visible = True
                .DisplayIndex = Pos_DisIndex
                .Width = 70
                .HeaderText = "Almacen"
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            End With

            Pos_DisIndex += 1
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Funciones"

#End Region

    Private Sub LeerDataCrear()
        Actualiza = "1"
        Try
            ' With an empty path, flag is reset, Timer1 starts at 300 ms and Timer2 at 2500 ms,
            ' and the textbox is tinted yellow before the message and the early exit.
            If Txt_RutaData.TextLength = 0 Then
                flag = False
                Timer1.Interval = 300
                Timer1.Start()
                Timer2.Interval = 2500
                Timer2.Start()

                Txt_RutaData.BackColor = Color.FromArgb(254, 240, 158)
                FrmMensaje_SoloAceptar.Show("Debe seleccionar la Plantilla de Datos", "Información del Sistema")
                Exit Sub
            End If

            ''-------------CREO EL DATASET DONDE VOY A GUARDAR LA DATA-------------

            Show_Progress("Leyendo plantilla de datos", 10)
            ' The file name comes from OpenFileDialog1 rather than from the textbox text. An empty
            ' name throws here, and the outer Catch reports it.
            Dim fi As String = OpenFileDialog1.FileName
            If String.IsNullOrEmpty(fi) Then
                Throw New ArgumentNullException()
            End If
            Dim extension As String = Path.GetExtension(fi)
            ' Path.GetExtension includes the leading dot, so list entries must match forms such as
            ' ".xlsx".
            If Not ListExtencionesPermitidas.Contains(extension) Then
                Throw New ArgumentException("La extensión " & extension & " del archivo no está permitida.")
            End If
            DatosPlantilla = GestorArchivos.LectorArchivos.LeerArchivoADataSet(fi, True)
            ' Only the first table of the loaded dataset is checked for rows.
            If DatosPlantilla.Tables.Count <= 0 Then Throw New ArgumentException("Error al cargar plantilla, No se pudo crear la estructura de Datos")
            If DatosPlantilla.Tables(0).Rows.Count <= 0 Then Throw New ArgumentException("Error al cargar plantilla.El archivo no tine registros para cargar")

            ' ValidarDatos returns "0" on success. Any other string is shown to the user as the
            ' reason, and the load is reset.
            Dim ValidarDoc As String = ValidarDatos()
            If ValidarDoc <> "0" Then
                DatosPedidos.Clear()
                Try
                    CerrarSplashRobusto()
                Catch ex As Exception
                End Try
                FrmMensaje_SoloAceptar.Show(ValidarDoc, "Información del Sistema")
                ReiniciarCarga()
                Exit Sub
            End If
            Grd_DatosHDR.DataSource = DatosPedidos.Tables("HDR")
            ' Turning off the new-row placeholder keeps a blank row out of the header grid and out
            ' of the selection handler.
            Grd_DatosHDR.AllowUserToAddRows = False
            DarFormatoDocumentos()
            ' Reading stays disabled after a successful load until ReiniciarCarga enables it
            ' again.
            Btn_LeerData.Enabled = False
            Try
                CerrarSplashRobusto()
            Catch ex As Exception
            End Try
            Btn_uploadPOS.Enabled = True
        Catch ex As Exception
            ' The splash is closed both before and after the message box, and each failed close is
            ' ignored. Unlike a validation failure, this path does not call ReiniciarCarga, so
            ' grids and buttons keep whatever state they had reached.
            Try
                CerrarSplashRobusto()
            Catch
            End Try
            MessageBox.Show(ex.Message)
            Try
                CerrarSplashRobusto()
            Catch
            End Try
        End Try
    End Sub
End Class
