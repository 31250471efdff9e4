Partial Public Class Frm_Busqueda
    Inherits Form

    Partial Friend NotInheritable Class ClosureFiltro
        ''' <summary>
        ''' Row values are lowered before Contains but this text is not, so it must already be
        ''' lowercase for the match to ignore case; uppercase letters in it will not match the
        ''' lowered values. An empty string matches every row, since Contains("") is True, and
        ''' Nothing makes Contains throw ArgumentNullException.
        ''' </summary>
        Public TextoFiltro As String

        ''' <summary>
        ''' Every function in this class reads TextoFiltro at call time, so it must be set before
        ''' filtering starts and left unchanged until it ends. With TextoFiltro "caja", a
        ''' Descripcion of "Caja Principal" lowers to "caja principal", contains "caja", and the row
        ''' returns True whatever Id_CajaOperativa holds.
        ''' </summary>
        Friend Function FiltroCajaOperativa(row As DataRow) As Boolean
            ' VB Or does not short-circuit, so every listed column is read even after an earlier
            ' one matched. Each column must exist and be non-null in every row: Field(Of String)
            ' returns Nothing for DBNull, and ToLower on it then throws. ToLower uses the current
            ' culture. This holds for every Filtro function in this class.
            Return row.Field(Of String)("Id_CajaOperativa").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("Descripcion").ToLower().Contains(TextoFiltro)
        End Function

        ''' <summary>
        ''' With TextoFiltro "j-30", a RIF of "J-30123456" lowers to "j-30123456" and the row
        ''' matches. The same text also matches any Motivo or NroTransaccion that merely contains
        ''' it, so short text can select many unrelated rows.
        ''' </summary>
        Friend Function FiltroTransaccion1(row As DataRow) As Boolean
            ' FiltroTransaccion1, 2 and 3 test the same five columns. A row matches when any one
            ' of them contains the text.
            Return row.Field(Of String)("RIF").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("NomReceptor").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("TipoTransaccion").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("Motivo").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("NroTransaccion").ToLower().Contains(TextoFiltro)
        End Function

        ''' <summary>
        ''' Tests Id_Proveedor, Rif and Nombreproveedor, as FiltroProveedor2 does. FiltroProveedor3
        ''' drops Rif, so text found only in Rif matches here but not there.
        ''' </summary>
        Friend Function FiltroProveedor1(row As DataRow) As Boolean
            ' Field(Of String) casts the stored value and does not convert it, so each listed
            ' column must be typed String. A column typed Int32, for example, throws
            ' InvalidCastException rather than being read as text.
            Return row.Field(Of String)("Id_Proveedor").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("Rif").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("Nombreproveedor").ToLower().Contains(TextoFiltro)
        End Function

        ''' <summary>
        ''' A row in the Deleted state throws DeletedRowInaccessibleException when its columns are
        ''' read. This holds here and in every sibling function, so deleted rows must not be passed
        ''' in.
        ''' </summary>
        Friend Function FiltroTransaccion2(row As DataRow) As Boolean
            Return row.Field(Of String)("RIF").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("NomReceptor").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("TipoTransaccion").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("Motivo").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("NroTransaccion").ToLower().Contains(TextoFiltro)
        End Function

        ''' <summary>
        ''' Identical to FiltroProveedor1. The two give the same result for the same row and text
        ''' only while their column lists stay the same.
        ''' </summary>
        Friend Function FiltroProveedor2(row As DataRow) As Boolean
            Return row.Field(Of String)("Id_Proveedor").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("Rif").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("Nombreproveedor").ToLower().Contains(TextoFiltro)
        End Function

        Friend Function FiltroTransaccion3(row As DataRow) As Boolean
            Return row.Field(Of String)("RIF").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("NomReceptor").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("TipoTransaccion").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("Motivo").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("NroTransaccion").ToLower().Contains(TextoFiltro)
        End Function

        ''' <summary>
        ''' Searches NroVale, Rif and NomReceptor. Contains matches anywhere in the value, so
        ''' TextoFiltro "12" matches vale numbers "120" and "512" alike. There is no exact or prefix
        ''' match.
        ''' </summary>
        Friend Function FiltroVale1(row As DataRow) As Boolean
            Return row.Field(Of String)("NroVale").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("Rif").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("NomReceptor").ToLower().Contains(TextoFiltro)
        End Function

        Friend Function FiltroVale2(row As DataRow) As Boolean
            Return row.Field(Of String)("NroVale").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("Rif").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("NomReceptor").ToLower().Contains(TextoFiltro)
        End Function

        ''' <summary>
        ''' Includes CodBarra, so a barcode fragment matches. TextoFiltro "7591" matches CodBarra
        ''' "7591234567890", and so does "1234", because the match need not start at the first
        ''' character.
        ''' </summary>
        Friend Function FiltroArticuloBarra1(row As DataRow) As Boolean
            Return row.Field(Of String)("CodArticulo").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("NomArticulo").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("CodBarra").ToLower().Contains(TextoFiltro)
        End Function

        Friend Function FiltroProveedor3(row As DataRow) As Boolean
            ' These column names differ in case from FiltroProveedor1 ("Id_proveedor",
            ' "NombreProveedor"). DataColumnCollection falls back to a case-insensitive lookup, so
            ' both reach the same column as long as the table has no two names that differ only in
            ' case.
            Return row.Field(Of String)("Id_proveedor").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("NombreProveedor").ToLower().Contains(TextoFiltro)
        End Function

        ''' <summary>
        ''' Only CodArticulo and NomArticulo are tested, so a barcode matches here only if it also
        ''' appears in one of those two. FiltroArticulo2 to 8 test the same pair.
        ''' </summary>
        Friend Function FiltroArticulo1(row As DataRow) As Boolean
            Return row.Field(Of String)("CodArticulo").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("NomArticulo").ToLower().Contains(TextoFiltro)
        End Function

        ''' <summary>
        ''' Uses CodSucursal and NomSucursal, as FiltroSucursal2 and 3 do. FiltroSucursalAlmacen1
        ''' and 2 read CodigoSucursal instead. The case-insensitive column lookup does not bridge a
        ''' different spelling, so each filter needs a table with its own column names.
        ''' </summary>
        Friend Function FiltroSucursal1(row As DataRow) As Boolean
            Return row.Field(Of String)("CodSucursal").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("NomSucursal").ToLower().Contains(TextoFiltro)
        End Function

        ''' <summary>
        ''' With TextoFiltro "01", a CodRetencion of "R010" lowers to "r010", contains "01", and the
        ''' row matches whatever Nombre holds. FiltroRetencion2 tests the same two columns.
        ''' </summary>
        Friend Function FiltroRetencion1(row As DataRow) As Boolean
            Return row.Field(Of String)("CodRetencion").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("Nombre").ToLower().Contains(TextoFiltro)
        End Function

        Friend Function FiltroRetencion2(row As DataRow) As Boolean
            Return row.Field(Of String)("CodRetencion").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("Nombre").ToLower().Contains(TextoFiltro)
        End Function

        Friend Function FiltroDocumento1(row As DataRow) As Boolean
            ' Only NumDoc is tested, so text that appears only in another column never matches.
            Return row.Field(Of String)("NumDoc").ToLower().Contains(TextoFiltro)
        End Function

        ''' <summary>
        ''' With TextoFiltro "a-0", a CodUbicacion of "A-01" lowers to "a-01" and matches. Typing
        ''' "A-0" with a capital would match nothing, because only the row values are lowered.
        ''' </summary>
        Friend Function FiltroUbicacion1(row As DataRow) As Boolean
            Return row.Field(Of String)("CodUbicacion").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("Nombre").ToLower().Contains(TextoFiltro)
        End Function

        Friend Function FiltroUbicacion2(row As DataRow) As Boolean
            Return row.Field(Of String)("CodUbicacion").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("Nombre").ToLower().Contains(TextoFiltro)
        End Function

        Friend Function FiltroArticulo2(row As DataRow) As Boolean
            Return row.Field(Of String)("CodArticulo").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("NomArticulo").ToLower().Contains(TextoFiltro)
        End Function

        Friend Function FiltroArticulo3(row As DataRow) As Boolean
            Return row.Field(Of String)("CodArticulo").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("NomArticulo").ToLower().Contains(TextoFiltro)
        End Function

        ''' <summary>
        ''' FiltroDocumento1 to 4 are identical. With TextoFiltro "00", every NumDoc containing "00"
        ''' anywhere matches, for example both "F-0012" and "1007".
        ''' </summary>
        Friend Function FiltroDocumento2(row As DataRow) As Boolean
            Return row.Field(Of String)("NumDoc").ToLower().Contains(TextoFiltro)
        End Function

        ''' <summary>
        ''' Lote alone is tested, as in FiltroLote2 and 3. With TextoFiltro "l2", both "L23" and
        ''' "AL2" lower to values containing "l2" and match.
        ''' </summary>
        Friend Function FiltroLote1(row As DataRow) As Boolean
            Return row.Field(Of String)("Lote").ToLower().Contains(TextoFiltro)
        End Function

        Friend Function FiltroUbicacion3(row As DataRow) As Boolean
            Return row.Field(Of String)("CodUbicacion").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("Nombre").ToLower().Contains(TextoFiltro)
        End Function

        Friend Function FiltroArticulo4(row As DataRow) As Boolean
            Return row.Field(Of String)("CodArticulo").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("NomArticulo").ToLower().Contains(TextoFiltro)
        End Function

        Friend Function FiltroLote2(row As DataRow) As Boolean
            Return row.Field(Of String)("Lote").ToLower().Contains(TextoFiltro)
        End Function

        Friend Function FiltroUbicacion4(row As DataRow) As Boolean
            Return row.Field(Of String)("CodUbicacion").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("Nombre").ToLower().Contains(TextoFiltro)
        End Function

        Friend Function FiltroUbicacion5(row As DataRow) As Boolean
            ' Reads NomUbicacion rather than Nombre, unlike FiltroUbicacion1 to 4 and 7, so the
            ' bound table must carry NomUbicacion.
            Return row.Field(Of String)("CodUbicacion").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("NomUbicacion").ToLower().Contains(TextoFiltro)
        End Function

        Friend Function FiltroArticulo5(row As DataRow) As Boolean
            Return row.Field(Of String)("CodArticulo").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("NomArticulo").ToLower().Contains(TextoFiltro)
        End Function

        Friend Function FiltroSucursalAlmacen1(row As DataRow) As Boolean
            ' Both columns are codes, so typing a branch or warehouse name finds nothing here.
            Return row.Field(Of String)("CodigoSucursal").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("CodigoAlmacen").ToLower().Contains(TextoFiltro)
        End Function

        Friend Function FiltroSucursal2(row As DataRow) As Boolean
            Return row.Field(Of String)("CodSucursal").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("NomSucursal").ToLower().Contains(TextoFiltro)
        End Function

        ''' <summary>
        ''' Tests CodigoAlmacen and NombreAlmacen, as FiltroAlmacen2 does. With TextoFiltro "cen", a
        ''' NombreAlmacen of "Central" lowers to "central" and the row matches.
        ''' </summary>
        Friend Function FiltroAlmacen1(row As DataRow) As Boolean
            Return row.Field(Of String)("CodigoAlmacen").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("NombreAlmacen").ToLower().Contains(TextoFiltro)
        End Function

        Friend Function FiltroLote3(row As DataRow) As Boolean
            Return row.Field(Of String)("Lote").ToLower().Contains(TextoFiltro)
        End Function

        ''' <summary>
        ''' Like FiltroUbicacion5, this reads NomUbicacion rather than Nombre, so the tables used
        ''' with FiltroUbicacion5 and 6 must carry NomUbicacion.
        ''' </summary>
        Friend Function FiltroUbicacion6(row As DataRow) As Boolean
            Return row.Field(Of String)("CodUbicacion").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("NomUbicacion").ToLower().Contains(TextoFiltro)
        End Function

        ''' <summary>
        ''' This is the only traslado filter that reads NomAlmOrigen. Its table must have that
        ''' column, while the tables for FiltroTraslado2 and 3 need only NumDoc and
        ''' NomSucursalOrigen.
        ''' </summary>
        Friend Function FiltroTraslado1(row As DataRow) As Boolean
            Return row.Field(Of String)("NumDoc").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("NomAlmOrigen").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("NomSucursalOrigen").ToLower().Contains(TextoFiltro)
        End Function

        Friend Function FiltroUbicacion7(row As DataRow) As Boolean
            Return row.Field(Of String)("CodUbicacion").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("Nombre").ToLower().Contains(TextoFiltro)
        End Function

        ''' <summary>
        ''' A row matches on either CodAjuste or TipoAjuste. Text contained in a TipoAjuste value
        ''' therefore selects every adjustment whose type contains it, all at once.
        ''' </summary>
        Friend Function FiltroAjuste(row As DataRow) As Boolean
            Return row.Field(Of String)("CodAjuste").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("TipoAjuste").ToLower().Contains(TextoFiltro)
        End Function

        Friend Function FiltroArticulo6(row As DataRow) As Boolean
            Return row.Field(Of String)("CodArticulo").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("NomArticulo").ToLower().Contains(TextoFiltro)
        End Function

        ''' <summary>
        ''' FiltroDocumentoSap1 and 2 are identical and test NrodocumentoSap alone. A partial number
        ''' such as "45" matches every document number that contains those digits in that order.
        ''' </summary>
        Friend Function FiltroDocumentoSap1(row As DataRow) As Boolean
            Return row.Field(Of String)("NrodocumentoSap").ToLower().Contains(TextoFiltro)
        End Function

        Friend Function FiltroDocumentoSap2(row As DataRow) As Boolean
            Return row.Field(Of String)("NrodocumentoSap").ToLower().Contains(TextoFiltro)
        End Function

        Friend Function FiltroArticulo7(row As DataRow) As Boolean
            Return row.Field(Of String)("CodArticulo").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("NomArticulo").ToLower().Contains(TextoFiltro)
        End Function

        ''' <summary>
        ''' Same two codes as FiltroSucursalAlmacen1. TextoFiltro "01" selects every row whose
        ''' branch code contains "01" and also every row whose warehouse code does.
        ''' </summary>
        Friend Function FiltroSucursalAlmacen2(row As DataRow) As Boolean
            Return row.Field(Of String)("CodigoSucursal").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("CodigoAlmacen").ToLower().Contains(TextoFiltro)
        End Function

        Friend Function FiltroSucursal3(row As DataRow) As Boolean
            Return row.Field(Of String)("CodSucursal").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("NomSucursal").ToLower().Contains(TextoFiltro)
        End Function

        Friend Function FiltroAlmacen2(row As DataRow) As Boolean
            Return row.Field(Of String)("CodigoAlmacen").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("NombreAlmacen").ToLower().Contains(TextoFiltro)
        End Function

        Friend Function FiltroTraslado2(row As DataRow) As Boolean
            ' Unlike FiltroTraslado1, this does not search NomAlmOrigen, so text found only in the
            ' origin warehouse name matches no row.
            Return row.Field(Of String)("NumDoc").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("NomSucursalOrigen").ToLower().Contains(TextoFiltro)
        End Function

        ''' <summary>
        ''' Same two columns as FiltroTraslado2, so the two always agree for the same row and text.
        ''' </summary>
        Friend Function FiltroTraslado3(row As DataRow) As Boolean
            Return row.Field(Of String)("NumDoc").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("NomSucursalOrigen").ToLower().Contains(TextoFiltro)
        End Function

        ''' <summary>
        ''' With TextoFiltro "lista a", a NombreListaPrecio of "Lista A" lowers to "lista a" and
        ''' matches. The text "Lista A" as typed would not match, because it is not lowered.
        ''' </summary>
        Friend Function FiltroListaPrecio(row As DataRow) As Boolean
            Return row.Field(Of String)("CodigoListaPrecio").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("NombreListaPrecio").ToLower().Contains(TextoFiltro)
        End Function

        ''' <summary>
        ''' Nombre is tested before Id_Usuario, the reverse of the code-first order used elsewhere.
        ''' Or evaluates both operands anyway, so the order changes nothing. FiltroUsuario2 to 5 are
        ''' identical.
        ''' </summary>
        Friend Function FiltroUsuario1(row As DataRow) As Boolean
            Return row.Field(Of String)("Nombre").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("Id_Usuario").ToLower().Contains(TextoFiltro)
        End Function

        Friend Function FiltroUsuario2(row As DataRow) As Boolean
            Return row.Field(Of String)("Nombre").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("Id_Usuario").ToLower().Contains(TextoFiltro)
        End Function

        Friend Function FiltroUsuario3(row As DataRow) As Boolean
            Return row.Field(Of String)("Nombre").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("Id_Usuario").ToLower().Contains(TextoFiltro)
        End Function

        Friend Function FiltroUsuario4(row As DataRow) As Boolean
            Return row.Field(Of String)("Nombre").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("Id_Usuario").ToLower().Contains(TextoFiltro)
        End Function

        ''' <summary>
        ''' FiltroCliente1 to 4 all test RifCliente and NomCliente. With TextoFiltro "v-1", a
        ''' RifCliente of "V-1234" lowers to "v-1234" and the row matches.
        ''' </summary>
        Friend Function FiltroCliente1(row As DataRow) As Boolean
            Return row.Field(Of String)("RifCliente").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("NomCliente").ToLower().Contains(TextoFiltro)
        End Function

        Friend Function FiltroCliente2(row As DataRow) As Boolean
            Return row.Field(Of String)("RifCliente").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("NomCliente").ToLower().Contains(TextoFiltro)
        End Function

        ''' <summary>
        ''' FiltroArticuloBarra2 to 11 are identical to this one, with CodBarra listed before
        ''' NomArticulo.
        ''' </summary>
        Friend Function FiltroArticuloBarra2(row As DataRow) As Boolean
            Return row.Field(Of String)("CodArticulo").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("CodBarra").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("NomArticulo").ToLower().Contains(TextoFiltro)
        End Function

        Friend Function FiltroArticuloBarra3(row As DataRow) As Boolean
            Return row.Field(Of String)("CodArticulo").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("CodBarra").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("NomArticulo").ToLower().Contains(TextoFiltro)
        End Function

        Friend Function FiltroArticuloBarra4(row As DataRow) As Boolean
            Return row.Field(Of String)("CodArticulo").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("CodBarra").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("NomArticulo").ToLower().Contains(TextoFiltro)
        End Function

        Friend Function FiltroArticuloBarra5(row As DataRow) As Boolean
            Return row.Field(Of String)("CodArticulo").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("CodBarra").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("NomArticulo").ToLower().Contains(TextoFiltro)
        End Function

        Friend Function FiltroArticuloBarra6(row As DataRow) As Boolean
            Return row.Field(Of String)("CodArticulo").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("CodBarra").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("NomArticulo").ToLower().Contains(TextoFiltro)
        End Function

        Friend Function FiltroArticuloBarra7(row As DataRow) As Boolean
            Return row.Field(Of String)("CodArticulo").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("CodBarra").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("NomArticulo").ToLower().Contains(TextoFiltro)
        End Function

        Friend Function FiltroArticuloBarra8(row As DataRow) As Boolean
            Return row.Field(Of String)("CodArticulo").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("CodBarra").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("NomArticulo").ToLower().Contains(TextoFiltro)
        End Function

        Friend Function FiltroArticuloBarra9(row As DataRow) As Boolean
            Return row.Field(Of String)("CodArticulo").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("CodBarra").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("NomArticulo").ToLower().Contains(TextoFiltro)
        End Function

        ''' <summary>
        ''' Identical to FiltroUsuario1 to 4. Both Nombre and Id_Usuario must be non-null string
        ''' columns in every row passed in.
        ''' </summary>
        Friend Function FiltroUsuario5(row As DataRow) As Boolean
            Return row.Field(Of String)("Nombre").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("Id_Usuario").ToLower().Contains(TextoFiltro)
        End Function

        Friend Function FiltroDocumento3(row As DataRow) As Boolean
            Return row.Field(Of String)("NumDoc").ToLower().Contains(TextoFiltro)
        End Function

        Friend Function FiltroDocumento4(row As DataRow) As Boolean
            Return row.Field(Of String)("NumDoc").ToLower().Contains(TextoFiltro)
        End Function

        Friend Function FiltroArticulo8(row As DataRow) As Boolean
            Return row.Field(Of String)("CodArticulo").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("NomArticulo").ToLower().Contains(TextoFiltro)
        End Function

        Friend Function FiltroArticuloBarra10(row As DataRow) As Boolean
            Return row.Field(Of String)("CodArticulo").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("CodBarra").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("NomArticulo").ToLower().Contains(TextoFiltro)
        End Function

        Friend Function FiltroArticuloBarra11(row As DataRow) As Boolean
            Return row.Field(Of String)("CodArticulo").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("CodBarra").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("NomArticulo").ToLower().Contains(TextoFiltro)
        End Function

        Friend Function FiltroArticuloBarra12(row As DataRow) As Boolean
            ' Same columns as the other FiltroArticuloBarra functions in a different order. Since
            ' Or evaluates all of them, the order changes neither the result nor which nulls
            ' throw.
            Return row.Field(Of String)("CodArticulo").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("NomArticulo").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("CodBarra").ToLower().Contains(TextoFiltro)
        End Function

        Friend Function FiltroCliente3(row As DataRow) As Boolean
            Return row.Field(Of String)("RifCliente").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("NomCliente").ToLower().Contains(TextoFiltro)
        End Function

        Friend Function FiltroCliente4(row As DataRow) As Boolean
            Return row.Field(Of String)("RifCliente").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("NomCliente").ToLower().Contains(TextoFiltro)
        End Function

        ''' <summary>
        ''' A match in either GrpWallet or Nombre selects the row. For example, TextoFiltro "2"
        ''' matches a GrpWallet of "G2" whatever Nombre holds.
        ''' </summary>
        Friend Function FiltroWallet(row As DataRow) As Boolean
            Return row.Field(Of String)("GrpWallet").ToLower().Contains(TextoFiltro) Or row.Field(Of String)("Nombre").ToLower().Contains(TextoFiltro)
        End Function
    End Class

    ''' <summary>
    ''' Pairs a grid row index with the form that owns the grid. This lets FiltroDireccion, whose
    ''' signature takes only a DataRow, compare each row with the CodDireccion shown in one row of
    ''' Grd_Busqueda.
    ''' </summary>
    Friend NotInheritable Class ClosureDireccion
        ''' <summary>
        ''' Fila is a Double but serves as a grid row index through CInt, which rounds half to even:
        ''' 2.5 selects row 2 and 3.5 selects row 4. The rounded value must fall in 0 to Rows.Count
        ''' - 1.
        ''' </summary>
        Public Fila As Double
        ''' <summary>
        ''' FiltroDireccion reads Grd_Busqueda through this reference on every call. That grid must
        ''' have a CodDireccion column, and a cell whose Value is Nothing makes ToString throw
        ''' NullReferenceException.
        ''' </summary>
        Public Formulario As Frm_Busqueda

        ''' <summary>
        ''' Copies only Fila. Formulario stays Nothing here and must be assigned before
        ''' FiltroDireccion runs. A Nothing origen leaves Fila at 0, the first grid row.
        ''' </summary>
        Public Sub New(origen As Frm_Busqueda.ClosureDireccion)
            If origen IsNot Nothing Then
                ' Double is a value type, so later changes to origen.Fila do not reach this copy,
                ' and changes to this copy do not reach origen.
                Fila = origen.Fila
            End If
        End Sub

        ''' <summary>
        ''' True when this row's CodDireccion equals the CodDireccion cell of grid row Fila in
        ''' Formulario's Grd_Busqueda.
        ''' </summary>
        Friend Function FiltroDireccion(f As DataRow) As Boolean
            ' VB string "=" treats Nothing as "", so a row whose CodDireccion is DBNull (read as
            ' Nothing) matches a cell holding DBNull or an empty string, because DBNull.ToString()
            ' gives "". The grid cell is read again for each row tested, so the selected row and
            ' its value must not change while the query runs.
            Return f.Field(Of String)("CodDireccion") = Formulario.Grd_Busqueda.Rows(CInt(Fila)).Cells("CodDireccion").Value.ToString()
        End Function
    End Class
End Class
