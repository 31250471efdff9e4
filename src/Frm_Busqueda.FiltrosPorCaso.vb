Partial Public Class Frm_Busqueda
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Row filter of Buscar: one predicate per Caso, True when the typed text (TextoFiltro, already trimmed
    ''' and lower-cased by Buscar) occurs in one of the columns that case lists. An empty TextoFiltro
    ''' matches every row.
    ''' </summary>
    Friend NotInheritable Class FiltroPorCaso
        ''' <summary>
        ''' VB string equality treats Nothing as "", so a FiltroPorCaso whose TextoFiltro was never
        ''' assigned lets every row through.
        ''' </summary>
        Public TextoFiltro As String

        ' A listed column the loaded table lacks is skipped; DBNull reads as "".
        Private Function Contiene(row As DataRow, ParamArray columnas() As String) As Boolean
            ' Checked before any column is read, so while the box is empty a row is kept even when
            ' none of its listed columns exist in its table.
            If TextoFiltro = "" Then Return True
            ' Columns are tried in the order given and the first hit ends the loop, so the order
            ' changes only the work done, never the result.
            For Each columna As String In columnas
                ' AndAlso keeps row(columna) from running for an absent column, which would throw.
                ' Matching is a plain substring test on the lower-cased value. TextoFiltro "alm"
                ' finds "Almacén Central" anywhere in the text, but "almacen" does not, because é
                ' differs from e. Column lookup on a DataTable ignores letter case when only one
                ' column fits, so "ID" finds a column named "Id".
                If row.Table.Columns.Contains(columna) AndAlso row(columna).ToString.ToLower.Contains(TextoFiltro) Then Return True
            Next
            ' Reached when no listed column exists or none holds the text. For a non-empty filter,
            ' a row whose listed columns are all DBNull ends here too.
            Return False
        End Function

        ' BUSCARALMACENSAP
        Friend Function Filtro_BUSCARALMACENSAP(row As DataRow) As Boolean
            ' Searches the list from GetAlmacenSAPB1All. "01" keeps code "01" and also "A-010",
            ' since a match at any position counts.
            Return Contiene(row, "CodigoAlmacen", "NombreAlmacen")
        End Function

        ' BUSCARCLIENTESAP
        Friend Function Filtro_BUSCARCLIENTESAP(row As DataRow) As Boolean
            ' Uses the field names CardCode and CardName of the list GetClienteContadoSAP returns;
            ' the other customer Casos search CodCliente or RifCliente instead.
            Return Contiene(row, "CardCode", "CardName")
        End Function

        ' BUSCARLISTAPRECIOSAP
        Friend Function Filtro_BUSCARLISTAPRECIOSAP(row As DataRow) As Boolean
            ' Price-list code and name as returned by GetListaPrecioBaseAll, the loader shared by
            ' the other price-list Casos.
            Return Contiene(row, "CodigoListaPrecio", "NombreListaPrecio")
        End Function

        ' BUSCARLISTAPRECIOSAPMAYOR
        Friend Function Filtro_BUSCARLISTAPRECIOSAPMAYOR(row As DataRow) As Boolean
            ' Same loader and columns as BUSCARLISTAPRECIOSAP, so both Casos keep the same rows
            ' for the same text.
            Return Contiene(row, "CodigoListaPrecio", "NombreListaPrecio")
        End Function

        ' BUSCARCMONEDASSAP
        Friend Function Filtro_BUSCARCMONEDASSAP(row As DataRow) As Boolean
            ' Currency code and description: "us" keeps a code such as "USD" as well as any
            ' description holding those two letters.
            Return Contiene(row, "CodigoMoneda", "DescripcionMoneda")
        End Function

        ' BUSCARIMPUESTOSAP
        Friend Function Filtro_BUSCARIMPUESTOSAP(row As DataRow) As Boolean
            ' Tax code and tax name from GetImpuestosSAPB1All.
            Return Contiene(row, "CodigoImpuesto", "NombreImpuesto")
        End Function

        ' BUSQUEDADEGRUPOARTICULO_PPL
        Friend Function Filtro_BUSQUEDADEGRUPOARTICULO_PPL(row As DataRow) As Boolean
            ' Writes "Id" where the other article-group filters write "ID". All three read
            ' GetGrupoArticuloSAPB1All, and the case-insensitive lookup lets both spellings reach
            ' one column.
            Return Contiene(row, "Id", "Descripcion")
        End Function

        ' RETENCIONES
        Friend Function Filtro_RETENCIONES(row As DataRow) As Boolean
            ' RETENCION_IVA_PROVEEDOR, loaded by the same GetRetencionesAll, has its own filter
            ' with the same two columns.
            Return Contiene(row, "Codigo", "Nombre")
        End Function

        ' BUSQUEDA_MAESTRO_ALMACEN
        Friend Function Filtro_BUSQUEDA_MAESTRO_ALMACEN(row As DataRow) As Boolean
            ' Same code and name columns as the SAP warehouse filter, applied to the master list
            ' from GetAlmacenesMaestro.
            Return Contiene(row, "CodigoAlmacen", "NombreAlmacen")
        End Function

        ' BUSQUEDA_SUCURSALES
        Friend Function Filtro_BUSQUEDA_SUCURSALES(row As DataRow) As Boolean
            ' Branch code and name from GetSucursalesDestino, the loader the destination-branch
            ' transfer Casos also use.
            Return Contiene(row, "CodSucursal", "NomSucursal")
        End Function

        ' BUSQUEDA_UBICACION_MAESTRO_ALMACEN
        Friend Function Filtro_BUSQUEDA_UBICACION_MAESTRO_ALMACEN(row As DataRow) As Boolean
            ' Rows are the locations of the warehouse Frm_MaestroAlmacen showed at load time, so
            ' the text only narrows within that one warehouse.
            Return Contiene(row, "CodUbicacion", "Nombre")
        End Function

        ' BUSQUEDA_ALMACEN_UBICACION
        Friend Function Filtro_BUSQUEDA_ALMACEN_UBICACION(row As DataRow) As Boolean
            ' Searches the full warehouse list GetAlmacenesAll returns, by code and name.
            Return Contiene(row, "CodigoAlmacen", "NombreAlmacen")
        End Function

        ' BUSQUEDA_MAESTRO_UBICACION
        Friend Function Filtro_BUSQUEDA_MAESTRO_UBICACION(row As DataRow) As Boolean
            ' Same columns as the other master location filter; the two differ only in which form
            ' supplied the warehouse code.
            Return Contiene(row, "CodUbicacion", "Nombre")
        End Function

        ' BUSCARCTAMERCHANT1
        Friend Function Filtro_BUSCARCTAMERCHANT1(row As DataRow) As Boolean
            ' Merchant accounts from GetCuentaMerchantSelectAll, searched by the generic Codigo
            ' and Nombre columns.
            Return Contiene(row, "Codigo", "Nombre")
        End Function

        ' BUSCARCUENTAMERCHANT
        Friend Function Filtro_BUSCARCUENTAMERCHANT(row As DataRow) As Boolean
            ' Typing part of an account number such as "1101" keeps every account whose code or
            ' description contains those digits.
            Return Contiene(row, "CodigoCuenta", "DescripcionCuenta")
        End Function

        ' BUSCARCUENTABANCARIAMERCHANT
        Friend Function Filtro_BUSCARCUENTABANCARIAMERCHANT(row As DataRow) As Boolean
            ' Bank-account Casos read GetCuentaBancoAll but search the bank code and name columns.
            Return Contiene(row, "CodigoBanco", "NombreBanco")
        End Function

        ' BUSCARTARJETAMERCHANT
        Friend Function Filtro_BUSCARTARJETAMERCHANT(row As DataRow) As Boolean
            ' Card code and name from GetTarjetaAll.
            Return Contiene(row, "CodigoTarjeta", "NombreTarjeta")
        End Function

        ' BUSCARCAJAERPFORMAPAGOMERCHANT
        Friend Function Filtro_BUSCARCAJAERPFORMAPAGOMERCHANT(row As DataRow) As Boolean
            ' pasar reads this case's code and name by position, so the filter does too.
            Return TextoFiltro = "" OrElse row(0).ToString.ToLower.Contains(TextoFiltro) OrElse row(1).ToString.ToLower.Contains(TextoFiltro)
        End Function

        ' BUSCARBANCOFORMAPAGOMERCHANT
        Friend Function Filtro_BUSCARBANCOFORMAPAGOMERCHANT(row As DataRow) As Boolean
            ' Bank code and name from GetBancoAll, the same columns as the BUSCARBANCOFORMAPAGO
            ' filter.
            Return Contiene(row, "CodigoBanco", "NombreBanco")
        End Function

        ' MOTIVOS_NC
        Friend Function Filtro_MOTIVOS_NC(row As DataRow) As Boolean
            ' Credit-note reasons pair the code with Descripcion, while the debit-note, discount
            ' and price-change reason filters pair it with NombreMotivo.
            Return Contiene(row, "CodigoMotivo", "Descripcion")
        End Function

        ' MOTIVOS_NotaDebito
        Friend Function Filtro_MOTIVOS_NotaDebito(row As DataRow) As Boolean
            ' Rows come from GetMotivosNotaDebitoById called with an empty code.
            Return Contiene(row, "CodigoMotivo", "NombreMotivo")
        End Function

        ' MOTIVOS_AjusteInv
        Friend Function Filtro_MOTIVOS_AjusteInv(row As DataRow) As Boolean
            ' A text found in the code, the short name or the long description keeps the row. The
            ' code column is named CodMotivo here, unlike the CodigoMotivo of the other reason
            ' lists.
            Return Contiene(row, "CodMotivo", "NombreMotivo", "DescripcionMotivo")
        End Function

        ' MOTIVOS_Descuentos
        Friend Function Filtro_MOTIVOS_Descuentos(row As DataRow) As Boolean
            ' Discount reasons, loaded with an empty code like the other ById masters.
            Return Contiene(row, "CodigoMotivo", "NombreMotivo")
        End Function

        ' MOTIVOS_CambioPrecio
        Friend Function Filtro_MOTIVOS_CambioPrecio(row As DataRow) As Boolean
            ' Price-change reasons, with the same two columns as the discount reasons.
            Return Contiene(row, "CodigoMotivo", "NombreMotivo")
        End Function

        ' CANAL_DE_VENTA
        Friend Function Filtro_CANAL_DE_VENTA(row As DataRow) As Boolean
            ' Sales channels by code and description.
            Return Contiene(row, "Codigo", "Descripcion")
        End Function

        ' MEDIOS_DE_ENVIO
        Friend Function Filtro_MEDIOS_DE_ENVIO(row As DataRow) As Boolean
            ' Shipping means by code and description, loaded by GetMedioDeEnvioById with an empty
            ' code.
            Return Contiene(row, "Codigo", "Descripcion")
        End Function

        ' BUSQUEDA_MAESTRO_TIPO_CONTRIBUYENTE
        Friend Function Filtro_BUSQUEDA_MAESTRO_TIPO_CONTRIBUYENTE(row As DataRow) As Boolean
            ' Taxpayer types from GetTipoContribuyentesAll.
            Return Contiene(row, "Codigo", "Nombre")
        End Function

        ' BUSCAR_ARTICULO_AUDITORIA_PRECIO
        Friend Function Filtro_BUSCAR_ARTICULO_AUDITORIA_PRECIO(row As DataRow) As Boolean
            ' One of the Casos fed by GetArticulosTodosBusqueda; it searches code and name but not
            ' the barcode.
            Return Contiene(row, "CodArticulo", "NomArticulo")
        End Function

        ' NIVEL_USUARIO
        Friend Function Filtro_NIVEL_USUARIO(row As DataRow) As Boolean
            ' User levels are matched on a column named UserID together with the level name.
            Return Contiene(row, "UserID", "Nombre")
        End Function

        ' USUARIO
        Friend Function Filtro_USUARIO(row As DataRow) As Boolean
            ' Users from GetUsuariosAll. The report user filters further down list the same two
            ' columns in the reverse order, which gives the same result.
            Return Contiene(row, "Id_Usuario", "Nombre")
        End Function

        ' USUARIO_WALLET
        Friend Function Filtro_USUARIO_WALLET(row As DataRow) As Boolean
            ' Same columns as USUARIO, on the same user list.
            Return Contiene(row, "Id_Usuario", "Nombre")
        End Function

        ' BUSCARVENDEDORSAP
        Friend Function Filtro_BUSCARVENDEDORSAP(row As DataRow) As Boolean
            ' Vendors from GetVendedorSapB1All.
            Return Contiene(row, "CodigoVendedor", "NombreVendedor")
        End Function

        ' USUARIO_APP_MOVIL
        Friend Function Filtro_USUARIO_APP_MOVIL(row As DataRow) As Boolean
            ' Mobile-app users are keyed by CodigoUsuario rather than Id_Usuario.
            Return Contiene(row, "CodigoUsuario", "Nombre")
        End Function

        ' BUSCAR_VENDEDOR_APP_MOVIL
        Friend Function Filtro_BUSCAR_VENDEDOR_APP_MOVIL(row As DataRow) As Boolean
            ' Shares GetVendedorSapB1All and both columns with BUSCARVENDEDORSAP.
            Return Contiene(row, "CodigoVendedor", "NombreVendedor")
        End Function

        ' VENDEDOR
        Friend Function Filtro_VENDEDOR(row As DataRow) As Boolean
            ' VENDEDOR has its own loader, GetSapVendedoresAll, but searches the same vendor code
            ' and name columns.
            Return Contiene(row, "CodigoVendedor", "NombreVendedor")
        End Function

        ' REPARTIDOR
        Friend Function Filtro_REPARTIDOR(row As DataRow) As Boolean
            ' Delivery staff from GetRepartidoresAll.
            Return Contiene(row, "Codigo", "Nombre")
        End Function

        ' BUSCARCAJA
        Friend Function Filtro_BUSCARCAJA(row As DataRow) As Boolean
            ' Registers from GetCajaSelectAll, by CodCaja and NomCaja.
            Return Contiene(row, "CodCaja", "NomCaja")
        End Function

        ' BUSCARFPAGOCAJAS
        Friend Function Filtro_BUSCARFPAGOCAJAS(row As DataRow) As Boolean
            ' A multi-select list: Load has put Checked at position 0, but this filter reads by
            ' name, so the shift does not affect it.
            Return Contiene(row, "CodFPago", "Descripcion")
        End Function

        ' BUSCARFORMAREINTEGROCAJAS
        Friend Function Filtro_BUSCARFORMAREINTEGROCAJAS(row As DataRow) As Boolean
            ' Also multi-select; reimbursement forms use the same CodFPago column name as payment
            ' forms.
            Return Contiene(row, "CodFPago", "Descripcion")
        End Function

        ' BUSCARALMACENSAPCAJAS
        Friend Function Filtro_BUSCARALMACENSAPCAJAS(row As DataRow) As Boolean
            ' Same SAP warehouse list and columns as BUSCARALMACENSAP.
            Return Contiene(row, "CodigoAlmacen", "NombreAlmacen")
        End Function

        ' BUSCARSERIESAP
        Friend Function Filtro_BUSCARSERIESAP(row As DataRow) As Boolean
            ' Document series by Serie and Nombre.
            Return Contiene(row, "Serie", "Nombre")
        End Function

        ' DEPARTAMENTOCAJA
        Friend Function Filtro_DEPARTAMENTOCAJA(row As DataRow) As Boolean
            ' Departments from GetDepartamentoSelectAll.
            Return Contiene(row, "CodDepartamento", "Descripcion")
        End Function

        ' BUSCARENCARGADO
        Friend Function Filtro_BUSCARENCARGADO(row As DataRow) As Boolean
            ' Managers are matched on Id_Cargo and Nombre.
            Return Contiene(row, "Id_Cargo", "Nombre")
        End Function

        ' BUSCARFORMAPAGO
        Friend Function Filtro_BUSCARFORMAPAGO(row As DataRow) As Boolean
            ' Payment forms from GetFpagoAll: "ef" keeps any form whose code or description
            ' contains those letters.
            Return Contiene(row, "CodFPago", "Descripcion")
        End Function

        ' BUSCARCUENTABANCARIA
        Friend Function Filtro_BUSCARCUENTABANCARIA(row As DataRow) As Boolean
            ' Bank code and name, as in the merchant bank-account filter.
            Return Contiene(row, "CodigoBanco", "NombreBanco")
        End Function

        ' BUSCARTARJETA
        Friend Function Filtro_BUSCARTARJETA(row As DataRow) As Boolean
            ' Same columns as BUSCARTARJETAMERCHANT, on the same card list.
            Return Contiene(row, "CodigoTarjeta", "NombreTarjeta")
        End Function

        ' BUSCARCUENTAFORMAPAGO
        Friend Function Filtro_BUSCARCUENTAFORMAPAGO(row As DataRow) As Boolean
            ' Chart of accounts, the same columns as for the merchant account.
            Return Contiene(row, "CodigoCuenta", "DescripcionCuenta")
        End Function

        ' BUSCARCAJAERPFORMAPAGO
        Friend Function Filtro_BUSCARCAJAERPFORMAPAGO(row As DataRow) As Boolean
            ' Reads CodCaja and NomCaja by name, unlike the merchant register filter above, which
            ' reads the first two columns by position.
            Return Contiene(row, "CodCaja", "NomCaja")
        End Function

        ' BUSCARBANCOFORMAPAGO
        Friend Function Filtro_BUSCARBANCOFORMAPAGO(row As DataRow) As Boolean
            ' Banks from GetBancoAll.
            Return Contiene(row, "CodigoBanco", "NombreBanco")
        End Function

        ' BUSCARFORMAREINTEGRO
        Friend Function Filtro_BUSCARFORMAREINTEGRO(row As DataRow) As Boolean
            ' Reimbursement forms from GetFormaReintegroAll, without the Checked column the CAJAS
            ' variant gets.
            Return Contiene(row, "CodFPago", "Descripcion")
        End Function

        ' BUSCARCUENTAFORMAREINTEGRO
        Friend Function Filtro_BUSCARCUENTAFORMAREINTEGRO(row As DataRow) As Boolean
            ' Chart of accounts again, this time for the reimbursement account.
            Return Contiene(row, "CodigoCuenta", "DescripcionCuenta")
        End Function

        ' MAESTROARTICULO
        Friend Function Filtro_MAESTROARTICULO(row As DataRow) As Boolean
            ' A barcode typed here matches only if it also appears in the code or the name.
            Return Contiene(row, "CodArticulo", "NomArticulo")
        End Function

        ' BUSQUEDA_UND_MED_COMPRA_MAESTROARTICULO
        Friend Function Filtro_BUSQUEDA_UND_MED_COMPRA_MAESTROARTICULO(row As DataRow) As Boolean
            ' Units of measure from GetUnidadesMedidaAll, by Id_UndMd and NombreUndMedida.
            Return Contiene(row, "Id_UndMd", "NombreUndMedida")
        End Function

        ' BUSQUEDA_UND_MED_VENTA_MAESTROARTICULO
        Friend Function Filtro_BUSQUEDA_UND_MED_VENTA_MAESTROARTICULO(row As DataRow) As Boolean
            ' Same columns as the purchase-unit filter.
            Return Contiene(row, "Id_UndMd", "NombreUndMedida")
        End Function

        ' LISTAPRECIO
        Friend Function Filtro_LISTAPRECIO(row As DataRow) As Boolean
            ' Base price lists by code and name.
            Return Contiene(row, "CodigoListaPrecio", "NombreListaPrecio")
        End Function

        ' LISTAPRECIOBASE
        Friend Function Filtro_LISTAPRECIOBASE(row As DataRow) As Boolean
            ' Same columns as LISTAPRECIO.
            Return Contiene(row, "CodigoListaPrecio", "NombreListaPrecio")
        End Function

        ' PRELIMINAR_CAMBIO_PRECIO
        Friend Function Filtro_PRELIMINAR_CAMBIO_PRECIO(row As DataRow) As Boolean
            ' Runs over the preview DataSet borrowed from Frm_CambioDePrecio rather than over a
            ' service result.
            Return Contiene(row, "CodArticulo", "NomArticulo")
        End Function

        ' BUSQUEDA_UNIDAD_MEDIDA
        Friend Function Filtro_BUSQUEDA_UNIDAD_MEDIDA(row As DataRow) As Boolean
            ' Same unit columns as the article-master unit filters.
            Return Contiene(row, "Id_UndMd", "NombreUndMedida")
        End Function

        ' BUSQUEDA_GRUPO_UNIDAD_MEDIDA
        Friend Function Filtro_BUSQUEDA_GRUPO_UNIDAD_MEDIDA(row As DataRow) As Boolean
            ' Unit groups have their own Id_GrpUndMd and NombreGrpUndMedida columns.
            Return Contiene(row, "Id_GrpUndMd", "NombreGrpUndMedida")
        End Function

        ' BUSQUEDA_UNIDAD_MEDIDA_MAESTRO_GRUPOSUM
        Friend Function Filtro_BUSQUEDA_UNIDAD_MEDIDA_MAESTRO_GRUPOSUM(row As DataRow) As Boolean
            ' Units offered to the unit-group master, with the same columns as the other unit
            ' filters.
            Return Contiene(row, "Id_UndMd", "NombreUndMedida")
        End Function

        ' BUSQUEDADEGRUPOARTICULO
        Friend Function Filtro_BUSQUEDADEGRUPOARTICULO(row As DataRow) As Boolean
            ' Article groups by ID and Descripcion.
            Return Contiene(row, "ID", "Descripcion")
        End Function

        ' GRUPO ARTICULO
        Friend Function Filtro_GRUPO_ARTICULO(row As DataRow) As Boolean
            ' Same columns as BUSQUEDADEGRUPOARTICULO; the space in the Caso becomes an underscore
            ' in this method's name.
            Return Contiene(row, "ID", "Descripcion")
        End Function

        ' BUSQUEDASUBGRUPO
        Friend Function Filtro_BUSQUEDASUBGRUPO(row As DataRow) As Boolean
            ' Subgroups from GetSubgrupo_SelectAll.
            Return Contiene(row, "Codigo", "Descripcion")
        End Function

        ' SUBGRUPO ARTICULO
        Friend Function Filtro_SUBGRUPO_ARTICULO(row As DataRow) As Boolean
            ' Same list and columns as BUSQUEDASUBGRUPO, with the Caso's space written as an
            ' underscore.
            Return Contiene(row, "Codigo", "Descripcion")
        End Function

        ' MARCA
        Friend Function Filtro_MARCA(row As DataRow) As Boolean
            ' Brands by code and name.
            Return Contiene(row, "Codigo", "Nombre")
        End Function

        ' DEPARTAMENTO
        Friend Function Filtro_DEPARTAMENTO(row As DataRow) As Boolean
            ' Same department columns as DEPARTAMENTOCAJA.
            Return Contiene(row, "CodDepartamento", "Descripcion")
        End Function

        ' BUSQUEDA_MAESTRO_CATEGORIA
        Friend Function Filtro_BUSQUEDA_MAESTRO_CATEGORIA(row As DataRow) As Boolean
            ' Categories by IdCategoria and NombreCategoria.
            Return Contiene(row, "IdCategoria", "NombreCategoria")
        End Function

        ' BUSQUEDA_MAESTRO_TEXTURA
        Friend Function Filtro_BUSQUEDA_MAESTRO_TEXTURA(row As DataRow) As Boolean
            ' Textures by IdTextura and NombreTextura.
            Return Contiene(row, "IdTextura", "NombreTextura")
        End Function

        ' BUSQUEDA_MAESTRO_COMPOSICION
        Friend Function Filtro_BUSQUEDA_MAESTRO_COMPOSICION(row As DataRow) As Boolean
            ' Compositions by IdComposicion and NombreComposicion.
            Return Contiene(row, "IdComposicion", "NombreComposicion")
        End Function

        ' BUSQUEDA_MAESTRO_FORMAGEOMETRICA
        Friend Function Filtro_BUSQUEDA_MAESTRO_FORMAGEOMETRICA(row As DataRow) As Boolean
            ' Geometric shapes by IdFormGeom and NombreFormGeom.
            Return Contiene(row, "IdFormGeom", "NombreFormGeom")
        End Function

        ' BUSQUEDA_MAESTRO_COLORES
        Friend Function Filtro_BUSQUEDA_MAESTRO_COLORES(row As DataRow) As Boolean
            ' Colours by IdColor and NombreColor.
            Return Contiene(row, "IdColor", "NombreColor")
        End Function

        ' BUSQUEDA_MAESTRO_TIPOARTICULO
        Friend Function Filtro_BUSQUEDA_MAESTRO_TIPOARTICULO(row As DataRow) As Boolean
            ' Article types by IdTipo and NombreTipo.
            Return Contiene(row, "IdTipo", "NombreTipo")
        End Function

        ' ADICIONAL 1, ADICIONAL 2, ADICIONAL 3, ADICIONAL 4, ADICIONAL 5, ADICIONAL 6, ADICIONAL 7, ADICIONAL 8, ADICIONAL 9, ADICIONAL 10
        Friend Function Filtro_ADICIONAL(row As DataRow) As Boolean
            ' One method serves all ten ADICIONAL Casos. Whichever table IdAdicional loaded, only
            ' its Codigo and Nombre columns are searched, and if it lacks both, any typed text
            ' hides every row.
            Return Contiene(row, "Codigo", "Nombre")
        End Function

        ' BUSCARPROMOCION
        Friend Function Filtro_BUSCARPROMOCION(row As DataRow) As Boolean
            ' Promotion headers from GetConsultarPromocionHDR.
            Return Contiene(row, "Codigo", "Descripcion")
        End Function

        ' BUSCAR_LISTASPRECIO_PROMOCION
        Friend Function Filtro_BUSCAR_LISTASPRECIO_PROMOCION(row As DataRow) As Boolean
            ' Multi-select price lists, read by name, so Checked at position 0 does not matter.
            Return Contiene(row, "CodigoListaPrecio", "NombreListaPrecio")
        End Function

        ' BUSCAR_FIDELIZACIONES_SELECTOR_PROMOCION
        Friend Function Filtro_BUSCAR_FIDELIZACIONES_SELECTOR_PROMOCION(row As DataRow) As Boolean
            ' Loyalty programmes for a promotion, multi-select.
            Return Contiene(row, "Codigo", "Nombre")
        End Function

        ' BUSCAR_GRUPOPROMOCION_PROMOCION
        Friend Function Filtro_BUSCAR_GRUPOPROMOCION_PROMOCION(row As DataRow) As Boolean
            ' Promotion groups by CodGrupoPromo and Descripcion.
            Return Contiene(row, "CodGrupoPromo", "Descripcion")
        End Function

        ' GRUPO_PROMOCION
        Friend Function Filtro_GRUPO_PROMOCION(row As DataRow) As Boolean
            ' Same columns as the promotion-side group filter.
            Return Contiene(row, "CodGrupoPromo", "Descripcion")
        End Function

        ' GRUPOPROMO_ARTICULO_INCLUIR
        Friend Function Filtro_GRUPOPROMO_ARTICULO_INCLUIR(row As DataRow) As Boolean
            ' Articles to include, multi-select, from GetArticuloPromocionBusqueda.
            Return Contiene(row, "CodArticulo", "NomArticulo")
        End Function

        ' GRUPOPROMO_ARTICULO_EXCLUIR
        Friend Function Filtro_GRUPOPROMO_ARTICULO_EXCLUIR(row As DataRow) As Boolean
            ' Same list and columns as the include picker.
            Return Contiene(row, "CodArticulo", "NomArticulo")
        End Function

        ' TIPO_CLIENTE_SELECTOR_PROMO
        Friend Function Filtro_TIPO_CLIENTE_SELECTOR_PROMO(row As DataRow) As Boolean
            ' Customer types for a promotion, multi-select.
            Return Contiene(row, "Codigo", "Nombre")
        End Function

        ' BUSCAR_FORMAPAGO_SELECTOR_PROMOCION
        Friend Function Filtro_BUSCAR_FORMAPAGO_SELECTOR_PROMOCION(row As DataRow) As Boolean
            ' Payment forms for a promotion are searched by the generic Codigo and Nombre, not by
            ' CodFPago.
            Return Contiene(row, "Codigo", "Nombre")
        End Function

        ' COMBO
        Friend Function Filtro_COMBO(row As DataRow) As Boolean
            ' Combos from ConsultarCombos.
            Return Contiene(row, "CodCombo", "NombreCombo")
        End Function

        ' BUSCARPRODUCTO_COMBO
        Friend Function Filtro_BUSCARPRODUCTO_COMBO(row As DataRow) As Boolean
            ' Articles offered when building a combo, by code and name.
            Return Contiene(row, "CodArticulo", "NomArticulo")
        End Function

        ' ARTICULOS_ALTERNATIVOS_COMBOS
        Friend Function Filtro_ARTICULOS_ALTERNATIVOS_COMBOS(row As DataRow) As Boolean
            ' Alternative articles, multi-select, from GetArticuloAltComboBusqueda.
            Return Contiene(row, "CodArticulo", "NomArticulo")
        End Function

        ' BUSCAR_COMBO_EXISTENCIA
        Friend Function Filtro_BUSCAR_COMBO_EXISTENCIA(row As DataRow) As Boolean
            ' Same columns as COMBO.
            Return Contiene(row, "CodCombo", "NombreCombo")
        End Function

        ' BUSCARSORTEO
        Friend Function Filtro_BUSCARSORTEO(row As DataRow) As Boolean
            ' Raffle headers by Codigo and Descripcion.
            Return Contiene(row, "Codigo", "Descripcion")
        End Function

        ' BUSCAR ARTICULO SORTEO TIPO 02, BUSCAR ARTICULO SORTEO TIPO 06, BUSCAR ARTICULO SORTEO TIPO 07
        Friend Function Filtro_BUSCAR_ARTICULO_SORTEO(row As DataRow) As Boolean
            ' One method serves the three raffle article Casos.
            Return Contiene(row, "CodArticulo", "NomArticulo")
        End Function

        ' BUSCAR_FIDELIZACIONES_SELECTOR_SORTEO
        Friend Function Filtro_BUSCAR_FIDELIZACIONES_SELECTOR_SORTEO(row As DataRow) As Boolean
            ' Loyalty programmes for a raffle, multi-select.
            Return Contiene(row, "Codigo", "Nombre")
        End Function

        ' TIPO_CLIENTE_SELECTOR_SORTEO
        Friend Function Filtro_TIPO_CLIENTE_SELECTOR_SORTEO(row As DataRow) As Boolean
            ' Customer types for a raffle, multi-select.
            Return Contiene(row, "Codigo", "Nombre")
        End Function

        ' BUSCAR_FORMAPAGO_SELECTOR_SORTEO
        Friend Function Filtro_BUSCAR_FORMAPAGO_SELECTOR_SORTEO(row As DataRow) As Boolean
            ' Payment forms for a raffle, multi-select, with the same columns as the promotion
            ' version.
            Return Contiene(row, "Codigo", "Nombre")
        End Function

        ' GIFTCARD, GIFTCARD_RECARGA
        Friend Function Filtro_GIFTCARD(row As DataRow) As Boolean
            ' With three columns, typing a customer code keeps every card of that customer, as
            ' well as cards whose own code or description holds the text.
            Return Contiene(row, "CodTarjeta", "CodCliente", "Descripcion")
        End Function

        ' CLIENTE_GIFTCARD
        Friend Function Filtro_CLIENTE_GIFTCARD(row As DataRow) As Boolean
            ' This customer list is searched by RIF and name, not by CodCliente.
            Return Contiene(row, "RifCliente", "NomCliente")
        End Function

        ' BUSCAR_FIDELIZACION
        Friend Function Filtro_BUSCAR_FIDELIZACION(row As DataRow) As Boolean
            ' Loyalty programmes from GetFidelizacionSelectAllBuscador.
            Return Contiene(row, "Codigo", "Nombre")
        End Function

        ' WALLET, WALLET_RECARGA, WALLET_DEBITO
        Friend Function Filtro_WALLET(row As DataRow) As Boolean
            ' Only codes are searched, so a customer name matches only where it appears inside the
            ' wallet or customer code.
            Return Contiene(row, "CodWallet", "CodCliente")
        End Function

        ' GRUPO_WALLET
        Friend Function Filtro_GRUPO_WALLET(row As DataRow) As Boolean
            ' Wallet groups by GrpWallet and Nombre.
            Return Contiene(row, "GrpWallet", "Nombre")
        End Function

        ' CLIENTE_WALLET
        Friend Function Filtro_CLIENTE_WALLET(row As DataRow) As Boolean
            ' Same customer columns as CLIENTE_GIFTCARD.
            Return Contiene(row, "RifCliente", "NomCliente")
        End Function

        ' BUSQUEDA_MAESTRO_GRUPO_WALLET
        Friend Function Filtro_BUSQUEDA_MAESTRO_GRUPO_WALLET(row As DataRow) As Boolean
            ' Same columns as GRUPO_WALLET.
            Return Contiene(row, "GrpWallet", "Nombre")
        End Function

        ' BUSCAR_CAMPAÑA_DONACIONES
        Friend Function Filtro_BUSCAR_CAMPAÑA_DONACIONES(row As DataRow) As Boolean
            ' Donation campaigns by code and description.
            Return Contiene(row, "Codigo", "Descripcion")
        End Function

        ' BUSCAR_ARTICULO_CAMPAÑA_DONACIONES
        Friend Function Filtro_BUSCAR_ARTICULO_CAMPAÑA_DONACIONES(row As DataRow) As Boolean
            ' Articles for a donation campaign.
            Return Contiene(row, "CodArticulo", "NomArticulo")
        End Function

        ' BUSCARCLIENTE
        Friend Function Filtro_BUSCARCLIENTE(row As DataRow) As Boolean
            ' Searches CodCliente, while the statement and advance Casos on the same list search
            ' RifCliente.
            Return Contiene(row, "CodCliente", "NomCliente")
        End Function

        ' LISTAPRECIOS_CLIENTE
        Friend Function Filtro_LISTAPRECIOS_CLIENTE(row As DataRow) As Boolean
            ' Price lists opened from the customer form.
            Return Contiene(row, "CodigoListaPrecio", "NombreListaPrecio")
        End Function

        ' BUSCAR_FIDELIZACIONES_CLIENTE
        Friend Function Filtro_BUSCAR_FIDELIZACIONES_CLIENTE(row As DataRow) As Boolean
            ' Loyalty programmes offered to a customer.
            Return Contiene(row, "Codigo", "Nombre")
        End Function

        ' TIPO_CLIENTE
        Friend Function Filtro_TIPO_CLIENTE(row As DataRow) As Boolean
            ' Customer types from GetTipoClienteAll.
            Return Contiene(row, "Codigo", "Nombre")
        End Function

        ' BUSCAR_VENDEDOR_CLIENTE
        Friend Function Filtro_BUSCAR_VENDEDOR_CLIENTE(row As DataRow) As Boolean
            ' Vendors offered to a customer, from GetVendedorSapB1All.
            Return Contiene(row, "CodigoVendedor", "NombreVendedor")
        End Function

        ' LISTA_DIRECCIONES_CLIENTE
        Friend Function Filtro_LISTA_DIRECCIONES_CLIENTE(row As DataRow) As Boolean
            ' Addresses of the customer whose code Frm_ClienteDirecciones held at load time.
            Return Contiene(row, "CodDireccion", "Direccion")
        End Function

        ' BUSCAR_PROVEEDOR_MAESTRO
        Friend Function Filtro_BUSCAR_PROVEEDOR_MAESTRO(row As DataRow) As Boolean
            ' Supplier id, RIF and name: a tax number or part of a name both find the supplier.
            Return Contiene(row, "Id_Proveedor", "Rif", "NombreProveedor")
        End Function

        ' TIPO_PROVEEDOR
        Friend Function Filtro_TIPO_PROVEEDOR(row As DataRow) As Boolean
            ' Supplier types by code and name.
            Return Contiene(row, "Codigo", "Nombre")
        End Function

        ' PAIS_PROVEEDOR
        Friend Function Filtro_PAIS_PROVEEDOR(row As DataRow) As Boolean
            ' Countries by IDPais and NombrePais.
            Return Contiene(row, "IDPais", "NombrePais")
        End Function

        ' ESTADO_PROVEEDOR
        Friend Function Filtro_ESTADO_PROVEEDOR(row As DataRow) As Boolean
            ' States of the country picked on Frm_Proveedor.
            Return Contiene(row, "IDEstado", "NombreEstado")
        End Function

        ' RETENCION_IVA_PROVEEDOR
        Friend Function Filtro_RETENCION_IVA_PROVEEDOR(row As DataRow) As Boolean
            ' Same columns as RETENCIONES, on the same list.
            Return Contiene(row, "Codigo", "Nombre")
        End Function

        ' BUSCARCLIENTEESTADOCUENTA
        Friend Function Filtro_BUSCARCLIENTEESTADOCUENTA(row As DataRow) As Boolean
            ' Customers by RIF and name for the account statement.
            Return Contiene(row, "RifCliente", "NomCliente")
        End Function

        ' BUSCARCLIENTELISTADOANTICIPOS
        Friend Function Filtro_BUSCARCLIENTELISTADOANTICIPOS(row As DataRow) As Boolean
            ' Customers by RIF and name for the advances listing.
            Return Contiene(row, "RifCliente", "NomCliente")
        End Function

        ' PAGO_PROVEEDORES
        Friend Function Filtro_PAGO_PROVEEDORES(row As DataRow) As Boolean
            ' A single column: "45" keeps payment "P-00045", but a supplier name finds nothing.
            Return Contiene(row, "NroPago")
        End Function

        ' COMPROBANTE_IVA
        Friend Function Filtro_COMPROBANTE_IVA(row As DataRow) As Boolean
            ' VAT withholding receipts by number only.
            Return Contiene(row, "NroComprobante")
        End Function

        ' COMPROBANTE_ISLR
        Friend Function Filtro_COMPROBANTE_ISLR(row As DataRow) As Boolean
            ' ISLR receipts by number only, like the VAT receipts.
            Return Contiene(row, "NroComprobante")
        End Function

        ' BUSCARCUENTASAP
        Friend Function Filtro_BUSCARCUENTASAP(row As DataRow) As Boolean
            ' Chart of accounts by code and description.
            Return Contiene(row, "CodigoCuenta", "DescripcionCuenta")
        End Function

        ' CAJAOPERATIVA1
        Friend Function Filtro_CAJAOPERATIVA1(row As DataRow) As Boolean
            ' Operating registers by Id_CajaOperativa and Descripcion.
            Return Contiene(row, "Id_CajaOperativa", "Descripcion")
        End Function

        ' CAJAOPERATIVACOMPACTA
        Friend Function Filtro_CAJAOPERATIVACOMPACTA(row As DataRow) As Boolean
            ' Main and open operating registers, with the same columns.
            Return Contiene(row, "Id_CajaOperativa", "Descripcion")
        End Function

        ' CAJAOPERATIVA
        Friend Function Filtro_CAJAOPERATIVA(row As DataRow) As Boolean
            ' Same columns as CAJAOPERATIVA1.
            Return Contiene(row, "Id_CajaOperativa", "Descripcion")
        End Function

        ' BUSCAR_MOVIMIENTOSBOVEDA
        Friend Function Filtro_BUSCAR_MOVIMIENTOSBOVEDA(row As DataRow) As Boolean
            ' Five columns, so a RIF, receiver name, transaction type, reason or transaction
            ' number all find the movement.
            Return Contiene(row, "RIF", "NomReceptor", "TipoTransaccion", "Motivo", "NroTransaccion")
        End Function

        ' BUSCAR_PROVEEDOR_BENEFICIARIO
        Friend Function Filtro_BUSCAR_PROVEEDOR_BENEFICIARIO(row As DataRow) As Boolean
            ' Nombreproveedor has a lower-case p; the case-insensitive lookup still reaches the
            ' NombreProveedor column the master filter names.
            Return Contiene(row, "Id_Proveedor", "Rif", "Nombreproveedor")
        End Function

        ' BUSCAR_MOVIMIENTOSBOVEDAINGRESOS
        Friend Function Filtro_BUSCAR_MOVIMIENTOSBOVEDAINGRESOS(row As DataRow) As Boolean
            ' Incoming vault movements, with the same five columns as the outgoing ones.
            Return Contiene(row, "RIF", "NomReceptor", "TipoTransaccion", "Motivo", "NroTransaccion")
        End Function

        ' BUSCAR_ACREEDOR_RENEFICIARIO
        Friend Function Filtro_BUSCAR_ACREEDOR_RENEFICIARIO(row As DataRow) As Boolean
            ' Same supplier columns as the beneficiary filter, on the GetProveedoresAll list.
            Return Contiene(row, "Id_Proveedor", "Rif", "Nombreproveedor")
        End Function

        ' BUSCAR_TRASLADOBOVEDA
        Friend Function Filtro_BUSCAR_TRASLADOBOVEDA(row As DataRow) As Boolean
            ' Vault transfers, with the same five columns as the movement filters.
            Return Contiene(row, "RIF", "NomReceptor", "TipoTransaccion", "Motivo", "NroTransaccion")
        End Function

        ' BUSCARVALES
        Friend Function Filtro_BUSCARVALES(row As DataRow) As Boolean
            ' Vouchers by number, RIF or receiver name.
            Return Contiene(row, "NroVale", "Rif", "NomReceptor")
        End Function

        ' BUSCARVALEACONCILIAR
        Friend Function Filtro_BUSCARVALEACONCILIAR(row As DataRow) As Boolean
            ' Vouchers to reconcile, with the same three columns.
            Return Contiene(row, "NroVale", "Rif", "NomReceptor")
        End Function

        ' BUSCARARTICULOSVALESFACTURAS
        Friend Function Filtro_BUSCARARTICULOSVALESFACTURAS(row As DataRow) As Boolean
            ' The barcode column lets a scanned code find the article.
            Return Contiene(row, "CodArticulo", "NomArticulo", "CodBarra")
        End Function

        ' PROVEEDOR
        Friend Function Filtro_PROVEEDOR(row As DataRow) As Boolean
            ' Supplier id and name, without the RIF the master filter adds.
            Return Contiene(row, "Id_Proveedor", "NombreProveedor")
        End Function

        ' ARTICULO, ARTICULO_BYALMACEN
        Friend Function Filtro_ARTICULO(row As DataRow) As Boolean
            ' Articles by code and name.
            Return Contiene(row, "CodArticulo", "NomArticulo")
        End Function

        ' ALMACEN
        Friend Function Filtro_ALMACEN(row As DataRow) As Boolean
            ' Four columns, so text can match either the warehouse or its branch, by code or name.
            Return Contiene(row, "CodigoAlmacen", "NombreAlmacen", "CodSucursal", "NomSucursal")
        End Function

        ' SELECCIONAR_RRMM
        Friend Function Filtro_SELECCIONAR_RRMM(row As DataRow) As Boolean
            ' Retentions by CodRetencion and Nombre.
            Return Contiene(row, "CodRetencion", "Nombre")
        End Function

        ' SELECCIONAR_ISLR
        Friend Function Filtro_SELECCIONAR_ISLR(row As DataRow) As Boolean
            ' Same columns as SELECCIONAR_RRMM, on the same loader.
            Return Contiene(row, "CodRetencion", "Nombre")
        End Function

        ' ORDEN_A_ENTRADA
        Friend Function Filtro_ORDEN_A_ENTRADA(row As DataRow) As Boolean
            ' Purchase orders by document number only.
            Return Contiene(row, "NumDoc")
        End Function

        ' BUSQUEDA_UBICACION_ENTRADA_MERCANCIA
        Friend Function Filtro_BUSQUEDA_UBICACION_ENTRADA_MERCANCIA(row As DataRow) As Boolean
            ' Locations of the warehouse on the goods-receipt form.
            Return Contiene(row, "CodUbicacion", "Nombre")
        End Function

        ' BUSQUEDA_UBICACION_FACTURA_PROVEEDOR
        Friend Function Filtro_BUSQUEDA_UBICACION_FACTURA_PROVEEDOR(row As DataRow) As Boolean
            ' Locations of the warehouse on the supplier invoice.
            Return Contiene(row, "CodUbicacion", "Nombre")
        End Function

        ' ARTICULO_NOTA_CREDITO_PROVEEDOR_FACTURA
        Friend Function Filtro_ARTICULO_NOTA_CREDITO_PROVEEDOR_FACTURA(row As DataRow) As Boolean
            ' Articles of the supplier invoice typed on the credit-note form.
            Return Contiene(row, "CodArticulo", "NomArticulo")
        End Function

        ' ARTICULO_SERVICIO_NOTA_CREDITO_PROVEEDOR
        Friend Function Filtro_ARTICULO_SERVICIO_NOTA_CREDITO_PROVEEDOR(row As DataRow) As Boolean
            ' Rows come from GetMotivosFinancierosComprasAllBusqueda but are searched with the
            ' article column names.
            Return Contiene(row, "CodArticulo", "NomArticulo")
        End Function

        ' FACTURA_PROVEEDOR_A_NOTA_CREDITO_PROVEEDOR
        Friend Function Filtro_FACTURA_PROVEEDOR_A_NOTA_CREDITO_PROVEEDOR(row As DataRow) As Boolean
            ' Supplier invoices by document number only.
            Return Contiene(row, "NumDoc")
        End Function

        ' BUSCAR_LOTES_NOTA_CREDITO_PROVEEDOR_FACTURA
        Friend Function Filtro_BUSCAR_LOTES_NOTA_CREDITO_PROVEEDOR_FACTURA(row As DataRow) As Boolean
            ' Lots of the invoice line, by lot code only.
            Return Contiene(row, "Lote")
        End Function

        ' BUSQUEDA_UBICACION_NOTA_CREDITO_PROVEEDOR_FACTURA
        Friend Function Filtro_BUSQUEDA_UBICACION_NOTA_CREDITO_PROVEEDOR_FACTURA(row As DataRow) As Boolean
            ' Locations of the invoice line, by code and name.
            Return Contiene(row, "CodUbicacion", "Nombre")
        End Function

        ' BUSCARARTICULOAJUSTE
        Friend Function Filtro_BUSCARARTICULOAJUSTE(row As DataRow) As Boolean
            ' Articles of the adjustment warehouse.
            Return Contiene(row, "CodArticulo", "NomArticulo")
        End Function

        ' BUSCAR_LOTES_AJUSTE_NEGATIVO
        Friend Function Filtro_BUSCAR_LOTES_AJUSTE_NEGATIVO(row As DataRow) As Boolean
            ' Lots for a negative adjustment, by lot code only.
            Return Contiene(row, "Lote")
        End Function

        ' BUSQUEDA_UBICACION_AJUSTE_MERCANCIA_POSITIVO
        Friend Function Filtro_BUSQUEDA_UBICACION_AJUSTE_MERCANCIA_POSITIVO(row As DataRow) As Boolean
            ' Locations listed by warehouse, with the name in Nombre.
            Return Contiene(row, "CodUbicacion", "Nombre")
        End Function

        ' BUSQUEDA_UBICACION_AJUSTE_MERCANCIA_NEGATIVO
        Friend Function Filtro_BUSQUEDA_UBICACION_AJUSTE_MERCANCIA_NEGATIVO(row As DataRow) As Boolean
            ' Locations listed by article name their column NomUbicacion, unlike Nombre in the
            ' positive case.
            Return Contiene(row, "CodUbicacion", "NomUbicacion")
        End Function

        ' BUSCAR_ARTICULO_TRASLADO_MERCANCIA
        Friend Function Filtro_BUSCAR_ARTICULO_TRASLADO_MERCANCIA(row As DataRow) As Boolean
            ' Articles of the transfer's origin warehouse.
            Return Contiene(row, "CodArticulo", "NomArticulo")
        End Function

        ' BUSCAR_ALMACEN_ORIGEN_TRASLADO_MERCANCIA
        Friend Function Filtro_BUSCAR_ALMACEN_ORIGEN_TRASLADO_MERCANCIA(row As DataRow) As Boolean
            ' Lists CodigoSucursal and CodSucursal; whichever the table has is searched and the
            ' other skipped. No name column is listed, so only codes match.
            Return Contiene(row, "CodigoSucursal", "CodigoAlmacen", "CodSucursal")
        End Function

        ' BUSCAR_SUCURSAL_DESTINO_TRASLADO_MERCANCIA
        Friend Function Filtro_BUSCAR_SUCURSAL_DESTINO_TRASLADO_MERCANCIA(row As DataRow) As Boolean
            ' Destination branches by code and name.
            Return Contiene(row, "CodSucursal", "NomSucursal")
        End Function

        ' BUSCAR_ALMACEN_DESTINO_TRASLADO_MERCANCIA
        Friend Function Filtro_BUSCAR_ALMACEN_DESTINO_TRASLADO_MERCANCIA(row As DataRow) As Boolean
            ' Destination warehouses by code and name.
            Return Contiene(row, "CodigoAlmacen", "NombreAlmacen")
        End Function

        ' BUSCAR_LOTES_TRASLADO_MERCANCIA_NEGATIVO
        Friend Function Filtro_BUSCAR_LOTES_TRASLADO_MERCANCIA_NEGATIVO(row As DataRow) As Boolean
            ' Lots for a transfer, by lot code only.
            Return Contiene(row, "Lote")
        End Function

        ' BUSQUEDA_UBICACION_TRASLADO_MERCANCIA
        Friend Function Filtro_BUSQUEDA_UBICACION_TRASLADO_MERCANCIA(row As DataRow) As Boolean
            ' Same NomUbicacion column as the negative-adjustment locations, since both come from
            ' GetUbicacionesArticuloByAlmacen.
            Return Contiene(row, "CodUbicacion", "NomUbicacion")
        End Function

        ' BUSCAR_TRASLADO_MERCANCIA_A_RECEPCIONAR
        Friend Function Filtro_BUSCAR_TRASLADO_MERCANCIA_A_RECEPCIONAR(row As DataRow) As Boolean
            ' Transfers to receive can be found by document number or by origin warehouse or
            ' branch name.
            Return Contiene(row, "NumDoc", "NomAlmOrigen", "NomSucursalOrigen")
        End Function

        ' BUSQUEDA_UBICACION_TRASLADO_MERCANCIA_A_RECEPCIONAR
        Friend Function Filtro_BUSQUEDA_UBICACION_TRASLADO_MERCANCIA_A_RECEPCIONAR(row As DataRow) As Boolean
            ' Locations of the receiving warehouse.
            Return Contiene(row, "CodUbicacion", "Nombre")
        End Function

        ' BUSCARAJUSTEINVENTARIO_ERP
        Friend Function Filtro_BUSCARAJUSTEINVENTARIO_ERP(row As DataRow) As Boolean
            ' ERP adjustments by code and type, from GetAjusteInventarioAllNew.
            Return Contiene(row, "CodAjuste", "TipoAjuste")
        End Function

        ' BUSCARARTICULOAJUSTE_ERP
        Friend Function Filtro_BUSCARARTICULOAJUSTE_ERP(row As DataRow) As Boolean
            ' Articles of the warehouse chosen in the ERP form's combo.
            Return Contiene(row, "CodArticulo", "NomArticulo")
        End Function

        ' BUSCAR_ENTREGAS
        Friend Function Filtro_BUSCAR_ENTREGAS(row As DataRow) As Boolean
            ' Only the document number column is searched.
            Return Contiene(row, "NrodocumentoSap")
        End Function

        ' BUSCAR_ENTREGAS_PROFIT_2K8
        Friend Function Filtro_BUSCAR_ENTREGAS_PROFIT_2K8(row As DataRow) As Boolean
            ' The list from GetTransaccionalEntregaProfitSelectAll is searched on the same
            ' NrodocumentoSap column.
            Return Contiene(row, "NrodocumentoSap")
        End Function

        ' BUSCAR_ARTICULO_SOLICITUD_TRASLADO_MERCANCIA
        Friend Function Filtro_BUSCAR_ARTICULO_SOLICITUD_TRASLADO_MERCANCIA(row As DataRow) As Boolean
            ' Articles of the transfer request's origin warehouse.
            Return Contiene(row, "CodArticulo", "NomArticulo")
        End Function

        ' BUSCAR_ALMACEN_ORIGEN_SOLICITUD_TRASLADO_MERCANCIA
        Friend Function Filtro_BUSCAR_ALMACEN_ORIGEN_SOLICITUD_TRASLADO_MERCANCIA(row As DataRow) As Boolean
            ' Same codes-only columns as the transfer origin filter.
            Return Contiene(row, "CodigoSucursal", "CodigoAlmacen", "CodSucursal")
        End Function

        ' BUSCAR_SUCURSAL_DESTINO_SOLICITUD_TRASLADO_MERCANCIA
        Friend Function Filtro_BUSCAR_SUCURSAL_DESTINO_SOLICITUD_TRASLADO_MERCANCIA(row As DataRow) As Boolean
            ' Same columns as the transfer destination-branch filter.
            Return Contiene(row, "CodSucursal", "NomSucursal")
        End Function

        ' BUSCAR_ALMACEN_DESTINO_SOLICITUD_TRASLADO_MERCANCIA
        Friend Function Filtro_BUSCAR_ALMACEN_DESTINO_SOLICITUD_TRASLADO_MERCANCIA(row As DataRow) As Boolean
            ' Same columns as the transfer destination-warehouse filter.
            Return Contiene(row, "CodigoAlmacen", "NombreAlmacen")
        End Function

        ' BUSCAR_SOLICITUD_TRASLADO_MERCANCIA_TRASLADO_FORM_TRASLADOS
        Friend Function Filtro_BUSCAR_SOLICITUD_TRASLADO_MERCANCIA_TRASLADO_FORM_TRASLADOS(row As DataRow) As Boolean
            ' Document number or origin branch name, like the requests-to-process filter.
            Return Contiene(row, "NumDoc", "NomSucursalOrigen")
        End Function

        ' BUSCAR_SOLICITUD_TRASLADO_MERCANCIA_A_PROCESAR
        Friend Function Filtro_BUSCAR_SOLICITUD_TRASLADO_MERCANCIA_A_PROCESAR(row As DataRow) As Boolean
            ' Requests by document number or origin branch name.
            Return Contiene(row, "NumDoc", "NomSucursalOrigen")
        End Function

        ' BUSCAR_LISTASPRECIO_SINCRONIZACION_ERP
        Friend Function Filtro_BUSCAR_LISTASPRECIO_SINCRONIZACION_ERP(row As DataRow) As Boolean
            ' Multi-select price lists for ERP sync, read by name.
            Return Contiene(row, "CodigoListaPrecio", "NombreListaPrecio")
        End Function

        ' USUARIO_LISTADO_MOV_CAJA
        Friend Function Filtro_USUARIO_LISTADO_MOV_CAJA(row As DataRow) As Boolean
            ' Users for the cash-movement listing.
            Return Contiene(row, "Nombre", "Id_Usuario")
        End Function

        ' USUARIO_LISTADO_ARQUEOS
        Friend Function Filtro_USUARIO_LISTADO_ARQUEOS(row As DataRow) As Boolean
            ' Users for the cash-count listing.
            Return Contiene(row, "Nombre", "Id_Usuario")
        End Function

        ' USUARIO_LISTADO_IOD
        Friend Function Filtro_USUARIO_LISTADO_IOD(row As DataRow) As Boolean
            ' Same user columns, for this listing.
            Return Contiene(row, "Nombre", "Id_Usuario")
        End Function

        ' USUARIO_LISTADO_VENTAS_GENERAL
        Friend Function Filtro_USUARIO_LISTADO_VENTAS_GENERAL(row As DataRow) As Boolean
            ' Users for the general sales listing.
            Return Contiene(row, "Nombre", "Id_Usuario")
        End Function

        ' BUSCARCLIENTEFACTURA
        Friend Function Filtro_BUSCARCLIENTEFACTURA(row As DataRow) As Boolean
            ' Code, RIF and name, so any of the three identifiers finds the customer.
            Return Contiene(row, "CodCliente", "RifCliente", "NomCliente")
        End Function

        ' BUSCAR_CLIENTAVENTACREDITO, BUSCAR_CLIENTE_ABONOSFACTURA, BUSCARCLIENTEVENTASPORCOBRAR, BUSCAR_CLIENTE_FACTURAS_VENCIDAS
        Friend Function Filtro_BUSCAR_CLIENTAVENTACREDITO(row As DataRow) As Boolean
            ' One method serves the four credit and receivables customer Casos.
            Return Contiene(row, "CodCliente", "RifCliente", "NomCliente")
        End Function

        ' BUSCAR_ARTICULO_LISTA_COSTOGANANCIA
        Friend Function Filtro_BUSCAR_ARTICULO_LISTA_COSTOGANANCIA(row As DataRow) As Boolean
            ' Code, barcode or name, for the cost and margin listing.
            Return Contiene(row, "CodArticulo", "CodBarra", "NomArticulo")
        End Function

        ' BUSCAR_ARTICULO_LISTADO_VENTAS_X_PRODUCTO, BUSCAR_ARTICULO_LISTADO_VENTAS_X_PRODUCTO_RESUMIDO
        Friend Function Filtro_BUSCAR_ARTICULO_LISTADO_VENTAS_X_PRODUCTO(row As DataRow) As Boolean
            ' Serves both the detailed and summary sales-by-product Casos.
            Return Contiene(row, "CodArticulo", "CodBarra", "NomArticulo")
        End Function

        ' BUSCAR_ARTICULO_LISTADO_VENTA_X_ARTICULO
        Friend Function Filtro_BUSCAR_ARTICULO_LISTADO_VENTA_X_ARTICULO(row As DataRow) As Boolean
            ' Same three article columns.
            Return Contiene(row, "CodArticulo", "CodBarra", "NomArticulo")
        End Function

        ' BUSCAR_ARTICULO_LISTADO_MOV_X_PRODUCTO, BUSCAR_ARTICULO_LISTADO_MOV_X_PRODUCTO_RESUMIDO
        Friend Function Filtro_BUSCAR_ARTICULO_LISTADO_MOV_X_PRODUCTO(row As DataRow) As Boolean
            ' Serves both movement-by-product Casos.
            Return Contiene(row, "CodArticulo", "CodBarra", "NomArticulo")
        End Function

        ' BUSCAR_ARTICULO_LISTADO_COMPRAS_X_PRODUCTO
        Friend Function Filtro_BUSCAR_ARTICULO_LISTADO_COMPRAS_X_PRODUCTO(row As DataRow) As Boolean
            ' Same three article columns, for purchases.
            Return Contiene(row, "CodArticulo", "CodBarra", "NomArticulo")
        End Function

        ' BUSCARPRODUCTOAUDITORIA
        Friend Function Filtro_BUSCARPRODUCTOAUDITORIA(row As DataRow) As Boolean
            ' Same three article columns, for product audit.
            Return Contiene(row, "CodArticulo", "CodBarra", "NomArticulo")
        End Function

        ' BUSCARLISTADOENTRADA
        Friend Function Filtro_BUSCARLISTADOENTRADA(row As DataRow) As Boolean
            ' Same three article columns, for receipt listings.
            Return Contiene(row, "CodArticulo", "CodBarra", "NomArticulo")
        End Function

        ' BUSCARLISTADOENTRADA1
        Friend Function Filtro_BUSCARLISTADOENTRADA1(row As DataRow) As Boolean
            ' Identical to BUSCARLISTADOENTRADA.
            Return Contiene(row, "CodArticulo", "CodBarra", "NomArticulo")
        End Function

        ' USUARIO_REPORTE
        Friend Function Filtro_USUARIO_REPORTE(row As DataRow) As Boolean
            ' Users for reports.
            Return Contiene(row, "Nombre", "Id_Usuario")
        End Function

        ' BUSCAR_TRASLADO_REALIZADO_REPORTE
        Friend Function Filtro_BUSCAR_TRASLADO_REALIZADO_REPORTE(row As DataRow) As Boolean
            ' Transfers made, by document number only.
            Return Contiene(row, "NumDoc")
        End Function

        ' BUSCAR_TRASLADO_RECIBIDO_REPORTE
        Friend Function Filtro_BUSCAR_TRASLADO_RECIBIDO_REPORTE(row As DataRow) As Boolean
            ' Transfers received, by document number only.
            Return Contiene(row, "NumDoc")
        End Function

        ' BUSCAR_ARTICULO_TRASLADO_REALIZADO_REPORTE, BUSCAR_ARTICULO_TRASLADO_RECIBIDO_REPORTE
        Friend Function Filtro_BUSCAR_ARTICULO_TRASLADO_REPORTE(row As DataRow) As Boolean
            ' One method serves both transfer report article Casos.
            Return Contiene(row, "CodArticulo", "NomArticulo")
        End Function

        ' BUSCAR_ARTICULO_LISTADO_DISPONIBILIDAD_SERIALES, BUSCAR_ARTICULO_LISTADO_AUDITORIA_SERIALES
        Friend Function Filtro_BUSCAR_ARTICULO_LISTADO_SERIALES(row As DataRow) As Boolean
            ' One method serves both serial-number listing Casos.
            Return Contiene(row, "CodArticulo", "CodBarra", "NomArticulo")
        End Function

        ' BUSCAR_ARTICULO_LISTADO_MOTIVOS_MERMA
        Friend Function Filtro_BUSCAR_ARTICULO_LISTADO_MOTIVOS_MERMA(row As DataRow) As Boolean
            ' Articles for the shrinkage-reason listing.
            Return Contiene(row, "CodArticulo", "CodBarra", "NomArticulo")
        End Function

        ' BUSCAR_ARTICULO_LISTADO_PROMOCIONES_ACTIVAS
        Friend Function Filtro_BUSCAR_ARTICULO_LISTADO_PROMOCIONES_ACTIVAS(row As DataRow) As Boolean
            ' Lists the barcode last; the order does not change which rows are kept.
            Return Contiene(row, "CodArticulo", "NomArticulo", "CodBarra")
        End Function

        ' BUSCAR_CLIENTE_LISTADO_GIFTCARDS
        Friend Function Filtro_BUSCAR_CLIENTE_LISTADO_GIFTCARDS(row As DataRow) As Boolean
            ' Customers by code, RIF or name, for the gift-card listing.
            Return Contiene(row, "CodCliente", "RifCliente", "NomCliente")
        End Function

        ' BUSCAR_CLIENTE_LISTADO_WALLETS
        Friend Function Filtro_BUSCAR_CLIENTE_LISTADO_WALLETS(row As DataRow) As Boolean
            ' Same customer columns, for the wallet listing.
            Return Contiene(row, "CodCliente", "RifCliente", "NomCliente")
        End Function

        ' GRUPO_WALLET_LISTADO_TRANSACCIONES
        Friend Function Filtro_GRUPO_WALLET_LISTADO_TRANSACCIONES(row As DataRow) As Boolean
            ' Wallet groups for the transactions listing.
            Return Contiene(row, "GrpWallet", "Nombre")
        End Function

        ' NROGUIAETIQUETA
        Friend Function Filtro_NROGUIAETIQUETA(row As DataRow) As Boolean
            ' Label guides by guide number only, from GetNumeroGuiaEtiquetaAll.
            Return Contiene(row, "NroGuia")
        End Function
    End Class

End Class
