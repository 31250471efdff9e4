' Decides whether an article becomes a new order line or merges into an existing one, loads
' article price data from the web service, and validates an alternative sales unit of measure.
' ObtenerDatosArticulo fills the shared DatosArticulos. VerificarUnidadMedidaAlternativa reads row
' 0 of DatosArticulos, so it needs that data loaded first; it may replace DatosArticulos and
' rewrite its UMVenta and FactorUM. VerificaAgregarNuevaLinea relies on Existe, which searches the
' LINE table of DsPedido. CasoVentaArticulo and Globales.ConfigPOS steer every branch.
Imports System.Data.OleDb
Imports ClosedXML.Excel
Imports ExcelDataReader
Imports Newtonsoft.Json

Partial Public Class Frm_CargaMasivaPedidos
    Inherits System.Windows.Forms.Form

#Region "Logica"
    ''' <summary>
    ''' Returns True when the article needs its own line, reading only row 0 of table 0.
    ''' ArtSerializado and ArtIMEI are only ever set to True, never cleared, so the caller must
    ''' reset them. If the line already exists, the fallback returns True only when
    ''' AgruparArtPesables is off and Pesable is anything other than "NO".
    ''' </summary>
    Private Function VerificaAgregarNuevaLinea(ByVal DsArticulo As DataSet, ByRef ArtSerializado As Boolean, ByRef ArtIMEI As Boolean, Optional ByVal CodigoAlmacen As String = "", Optional ByVal CodCombo As String = "", Optional ByVal CodListaP As String = "", Optional UndMed As String = "") As Boolean
        If Not Globales.ConfigPOS.AgruparArtSerializados Then
            Select Case CasoVentaArticulo
                Case "1"
                    ' Or does not short-circuit, so Existe runs even for serial or IMEI articles.
                    ' Example: case "1" with serial "si" gives "SI" after ToUpper, so
                    ' ArtSerializado becomes True and a new line is forced even if one already
                    ' exists.
                    If Not Existe(DsArticulo.Tables(0).Rows(0).Item("CodArticulo"), CodigoAlmacen, CodCombo, CodListaP, UndMed) Or DsArticulo.Tables(0).Rows(0).Item("serial").toupper = "SI" Or DsArticulo.Tables(0).Rows(0).Item("HasImei") = True Then
                        If DsArticulo.Tables(0).Rows(0).Item("serial").toupper = "SI" Then ArtSerializado = True
                        If DsArticulo.Tables(0).Rows(0).Item("HasImei") = True Then ArtIMEI = True
                        Return True
                    Else
                        ' Example: the line exists, AgruparArtPesables is False and Pesable is
                        ' "Si", so the result is True and the article gets a separate line. With
                        ' Pesable "no" the result is False and the article merges.
                        If Not Globales.ConfigPOS.AgruparArtPesables And Not UCase(DsArticulo.Tables(0).Rows(0).Item("Pesable")) = "NO" Then Return True Else Return False
                    End If
                Case "2"
                    ' Case "2" forces a new line only for serial articles; HasImei is ignored
                    ' here.
                    If Not Existe(DsArticulo.Tables(0).Rows(0).Item("CodArticulo"), CodigoAlmacen, CodCombo, CodListaP, UndMed) Or DsArticulo.Tables(0).Rows(0).Item("serial").toupper = "SI" Then
                        If DsArticulo.Tables(0).Rows(0).Item("serial").toupper = "SI" Then ArtSerializado = True
                        Return True
                    Else
                        If Not Globales.ConfigPOS.AgruparArtPesables And Not UCase(DsArticulo.Tables(0).Rows(0).Item("Pesable")) = "NO" Then Return True Else Return False
                    End If
                Case "3"
                    ' Case "3" forces a new line only for IMEI articles; serial is ignored here.
                    If Not Existe(DsArticulo.Tables(0).Rows(0).Item("CodArticulo"), CodigoAlmacen, CodCombo, CodListaP, UndMed) Or DsArticulo.Tables(0).Rows(0).Item("HasImei") = True Then
                        If DsArticulo.Tables(0).Rows(0).Item("HasImei") = True Then ArtIMEI = True
                        Return True
                    Else
                        If Not Globales.ConfigPOS.AgruparArtPesables And Not UCase(DsArticulo.Tables(0).Rows(0).Item("Pesable")) = "NO" Then Return True Else Return False
                    End If
                Case Else
                    If Not Existe(DsArticulo.Tables(0).Rows(0).Item("CodArticulo"), CodigoAlmacen, CodCombo, CodListaP, UndMed) Then
                        Return True
                    Else
                        If Not Globales.ConfigPOS.AgruparArtPesables And Not UCase(DsArticulo.Tables(0).Rows(0).Item("Pesable")) = "NO" Then Return True Else Return False
                    End If
            End Select
        Else
            ' With grouping on, the flags are still set but never force a new line. The decision
            ' below rests only on Existe and the pesable rule.
            Select Case CasoVentaArticulo
                Case "1"
                    If DsArticulo.Tables(0).Rows(0).Item("serial").toupper = "SI" Or DsArticulo.Tables(0).Rows(0).Item("HasImei") = True Then
                        If DsArticulo.Tables(0).Rows(0).Item("serial").toupper = "SI" Then ArtSerializado = True
                        If DsArticulo.Tables(0).Rows(0).Item("HasImei") = True Then ArtIMEI = True
                    End If
                Case "2"
                    If DsArticulo.Tables(0).Rows(0).Item("serial").toupper = "SI" Then ArtSerializado = True
                Case "3"
                    If DsArticulo.Tables(0).Rows(0).Item("HasImei") = True Then ArtIMEI = True
            End Select

            If Not Existe(DsArticulo.Tables(0).Rows(0).Item("CodArticulo"), CodigoAlmacen, CodCombo, CodListaP, UndMed) Then
                Return True
            Else
                If Not Globales.ConfigPOS.AgruparArtPesables And Not UCase(DsArticulo.Tables(0).Rows(0).Item("Pesable")) = "NO" Then Return True Else Return False
            End If
        End If
    End Function

    ''' <summary>
    ''' Builds a DataTable.Select filter. CodCombo is always included, even when empty, so an empty
    ''' value matches only lines whose CodCombo is ''. Almacen, price list and unit are added only
    ''' when not blank after Trim. Example: Existe("A1", "", "", "L1") gives "(CodArticulo = 'A1')
    ''' and CodCombo = '' and CodigoListaPrecio = 'L1' ".
    ''' </summary>
    Public Function Existe(ByVal IdArticulo As String, Optional ByVal Almacen As String = "", Optional ByVal CodCombo As String = "", Optional ByVal CodListaPrecio As String = "", Optional ByVal UndMed As String = "") As Boolean
        Dim expresionFind As String = ""
        expresionFind = String.Format("(CodArticulo = '{0}') ", IdArticulo)

        If Len(Trim(Almacen)) > 0 Then
            expresionFind += String.Format("And CodigoAlmacen = '{0}' ", Almacen)
        End If

        expresionFind += String.Format("and CodCombo = '{0}' ", CodCombo)

        If Len(Trim(CodListaPrecio)) > 0 Then
            expresionFind += String.Format("and CodigoListaPrecio = '{0}' ", CodListaPrecio)
        End If

        If Len(Trim(UndMed)) > 0 Then
            expresionFind += String.Format("and ArtUMVenta = '{0}' ", UndMed)
        End If

        Dim fila() As DataRow
        fila = DsPedido.Tables("LINE").Select(expresionFind)
        ' Returns True at the first matched row that is not in Deleted state, and False if no row
        ' qualifies.
        For Each drDetArt As DataRow In fila
            Dim index As Integer = DsPedido.Tables("LINE").Rows.IndexOf(drDetArt)
            If Not DsPedido.Tables("LINE").Rows(index).RowState() = DataRowState.Deleted Then
                Return True
            End If
        Next
        Return False

    End Function

    Private Sub ObtenerDatosArticulo(ByVal Codigo As String)

        ' Loads the article from the POS price list. If row 0 is marked PrecioFijo, it is reloaded
        ' from CodListaDePrecioBs, replacing the first result. An empty first result is kept as
        ' is.
        DatosArticulos = Globales.Ws.GetArticuloConsultaPrecioByListaPrecio(Codigo, Globales.ConfigPOS.ListaPrecio.CodListaPrecioSap)
        If DatosArticulos.Tables(0).Rows.Count > 0 AndAlso DatosArticulos.Tables(0).Rows(0).Item("PrecioFijo") = True Then
            DatosArticulos = Globales.Ws.GetArticuloConsultaPrecioByListaPrecio(Codigo, Globales.ConfigPOS.ListaPrecio.CodListaDePrecioBs)
        End If

    End Sub

    ''' <summary>
    ''' Returns "0" on success or an error message otherwise. When UndMed already equals UMVenta,
    ''' nothing changes. UndMed is ByRef and is overwritten with the stored UMVenta.
    ''' </summary>
    Private Function VerificarUnidadMedidaAlternativa(ByRef UndMed As String) As String
        If UndMed <> DatosArticulos.Tables(0).Rows(0).Item("UMVenta") Then
            Dim IdUndMd As String
            Dim drUndMd_Selected As DataRow

            ' For PROFIT or SAP R3, unit ids in the group are the article code, a hyphen and the
            ' unit. Example: article "A1" with unit "CJ" gives "A1-CJ".
            If Globales.ConfigPOS.TipoERP = "PROFIT" OrElse (Globales.ConfigPOS.TipoERP = "SAP" AndAlso Globales.ConfigPOS.SubTipoERP = "R3") Then
                IdUndMd = DatosArticulos.Tables(0).Rows(0).Item("CodArticulo") & "-" & UndMed
            Else
                IdUndMd = UndMed
            End If

            Dim cod_ListaPrecio As String = ""
            cod_ListaPrecio = DatosArticulos.Tables(0).Rows(0).Item("CodigoListaPrecio")

            Dim ds_UndMedd As DataSet = Globales.Ws.GetUnidadesMedidaByGrupoUM(DatosArticulos.Tables(0).Rows(0).Item("IDGrpUndMedida"))
            ' This existence check ensures FirstOrDefault below returns a row rather than Nothing.
            If ds_UndMedd.Tables(0).AsEnumerable.Where(Function(drUnd) drUnd.Item("Id_UndMd") = IdUndMd).ToArray.Length <= 0 Then
                Return String.Format("La unidad de medida ""{0}"" no se encuentra disponible para el articulo:{1}", IdUndMd, DatosArticulos.Tables(0).Rows(0).Item("CodArticulo"))
            End If
            drUndMd_Selected = ds_UndMedd.Tables(0).AsEnumerable.Where(Function(drUnd) drUnd.Item("Id_UndMd") = IdUndMd).FirstOrDefault

            ' The unit's own price list, unless it is empty or "-1", must appear in ds_listaP. The
            ' article is then reloaded from that list, or else from its current list, and
            ' DatosArticulos is replaced. Later writes therefore go into the reloaded row.
            If Globales.ConfigPOS.VincularListaPreciaUndMed Then

                If (Not String.IsNullOrEmpty(drUndMd_Selected.Item("CodListaPrecio"))) AndAlso Not drUndMd_Selected.Item("CodListaPrecio") = "-1" AndAlso ds_listaP.Tables(0).AsEnumerable.Where(Function(drLista) drLista.Item("CodLista") = drUndMd_Selected.Item("CodListaPrecio")).Count = 0 Then
                    Return "La lista de precios relacionada a la unidad de medida seleccionada no esta marcada para la venta"
                End If

                If Not (String.IsNullOrEmpty(drUndMd_Selected.Item("CodListaPrecio")) OrElse drUndMd_Selected.Item("CodListaPrecio") = "-1") Then
                    cod_ListaPrecio = drUndMd_Selected.Item("CodListaPrecio")
                End If

                Dim ds_ArtLista As DataSet = Globales.Ws.GetArticuloConsultaPrecioByListaPrecio(DatosArticulos.Tables(0).Rows(0).Item("CodArticulo"), cod_ListaPrecio)
                If ds_ArtLista.Tables(0).Rows.Count = 0 Then
                    Return String.Format("El articulo {0} no se encuentra en la lista de precios {1}", DatosArticulos.Tables(0).Rows(0).Item("CodArticulo"), cod_ListaPrecio)
                End If
                DatosArticulos = ds_ArtLista

            End If

            ' For PROFIT or R3, UMVenta receives Id_UMProfit rather than the composed id.
            ' Otherwise it receives Id_UndMd. Both branches copy FactorUndMd into FactorUM.
            If Globales.ConfigPOS.TipoERP = "PROFIT" OrElse (Globales.ConfigPOS.TipoERP = "SAP" AndAlso Globales.ConfigPOS.SubTipoERP = "R3") Then
                DatosArticulos.Tables(0).Rows(0).Item("UMVenta") = drUndMd_Selected.Item("Id_UMProfit")
                DatosArticulos.Tables(0).Rows(0).Item("FactorUM") = drUndMd_Selected.Item("FactorUndMd")
            Else
                DatosArticulos.Tables(0).Rows(0).Item("UMVenta") = drUndMd_Selected.Item("Id_UndMd")
                DatosArticulos.Tables(0).Rows(0).Item("FactorUM") = drUndMd_Selected.Item("FactorUndMd")
            End If
            ' Under PROFIT or R3, the caller gets Id_UMProfit back instead of the unit it passed
            ' in.
            UndMed = DatosArticulos.Tables(0).Rows(0).Item("UMVenta")
        End If
        ' "0" marks success; any other return value is a message describing the failure.
        Return "0"
    End Function
#End Region

End Class
