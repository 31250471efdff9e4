Partial Class Principal
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentMenuGestion()
        '
        'Btn_UsuariosAppMovil
        '
        Me.Btn_UsuariosAppMovil.Text = "Usuarios App Movil"
        '
        'btn_Maestro_Vendedores
        '
        Me.btn_Maestro_Vendedores.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btn_Maestro_Vendedores.Image = Global.BELRINIA.My.Resources.Resources.Vendedores
        Me.btn_Maestro_Vendedores.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.btn_Maestro_Vendedores.Name = "btn_Maestro_Vendedores"
        Me.btn_Maestro_Vendedores.Text = "Vendedores"
        '
        'Btn_Maestro_Repartidores
        '
        Me.Btn_Maestro_Repartidores.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_Maestro_Repartidores.Image = Global.BELRINIA.My.Resources.Resources.Delivery
        Me.Btn_Maestro_Repartidores.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_Maestro_Repartidores.Name = "Btn_Maestro_Repartidores"
        Me.Btn_Maestro_Repartidores.Text = "Repartidores"
        '
        'btn_cajas
        '
        Me.btn_cajas.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btn_cajas.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btn_cajas.Image = Global.BELRINIA.My.Resources.Resources.Registradora4
        Me.btn_cajas.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.btn_cajas.Name = "btn_cajas"
        Me.btn_cajas.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btn_Fornasdepago, Me.Btn_FormasdeReintegro, Me.btn_cajas_maestro, Me.btn_cajasestatus, Me.Btn_ArquearCaja, Me.Btn_CerrarCaja})
        Me.btn_cajas.Text = "&Gestión de cajas"
        '
        'btn_Fornasdepago
        '
        Me.btn_Fornasdepago.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btn_Fornasdepago.Image = Global.BELRINIA.My.Resources.Resources.Visa
        Me.btn_Fornasdepago.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.btn_Fornasdepago.Name = "btn_Fornasdepago"
        Me.btn_Fornasdepago.Text = "Formas de pago"
        '
        'Btn_FormasdeReintegro
        '
        Me.Btn_FormasdeReintegro.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_FormasdeReintegro.Image = Global.BELRINIA.My.Resources.Resources.Transferencia3
        Me.Btn_FormasdeReintegro.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_FormasdeReintegro.Name = "Btn_FormasdeReintegro"
        Me.Btn_FormasdeReintegro.Text = "Formas de reintegro"
        '
        'btn_cajas_maestro
        '
        Me.btn_cajas_maestro.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btn_cajas_maestro.Image = Global.BELRINIA.My.Resources.Resources.Registradora2
        Me.btn_cajas_maestro.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.btn_cajas_maestro.Name = "btn_cajas_maestro"
        Me.btn_cajas_maestro.Text = "Cajas"
        '
        'btn_cajasestatus
        '
        Me.btn_cajasestatus.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btn_cajasestatus.Image = Global.BELRINIA.My.Resources.Resources.Carpeta
        Me.btn_cajasestatus.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.btn_cajasestatus.Name = "btn_cajasestatus"
        Me.btn_cajasestatus.Text = "Estatus de cajas"
        '
        'Btn_ArquearCaja
        '
        Me.Btn_ArquearCaja.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_ArquearCaja.Image = Global.BELRINIA.My.Resources.Resources.Efectivo
        Me.Btn_ArquearCaja.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ArquearCaja.Name = "Btn_ArquearCaja"
        Me.Btn_ArquearCaja.Text = "Arquear Caja"
        '
        'Btn_CerrarCaja
        '
        Me.Btn_CerrarCaja.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_CerrarCaja.Image = Global.BELRINIA.My.Resources.Resources.Factura
        Me.Btn_CerrarCaja.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_CerrarCaja.Name = "Btn_CerrarCaja"
        Me.Btn_CerrarCaja.Text = "Cerrar Caja"
        '
        'Btn_GestionArticulos
        '
        Me.Btn_GestionArticulos.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.Btn_GestionArticulos.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_GestionArticulos.Image = Global.BELRINIA.My.Resources.Resources.CarritoNegro
        Me.Btn_GestionArticulos.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_GestionArticulos.Name = "Btn_GestionArticulos"
        Me.Btn_GestionArticulos.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.Btn_MaestroArticulo, Me.Btn_GestionPrecios, Me.Btn_GestionUndMed, Me.Btn_MaestroGrupoArticulo, Me.Btn_MaestroSubGrupoArticulo, Me.Btn_MaestroMarca, Me.Btn_MaestroDepartamento, Me.Btn_MaestroCategorias, Me.Btn_MaestroTexturas, Me.Btn_MaestroComposicion, Me.Btn_MaestroFormGeometrica, Me.Btn_MaestroColores, Me.Btn_CamposAdicionales})
        Me.Btn_GestionArticulos.Text = "&Gestión de articulos"
        '
        'Btn_MaestroArticulo
        '
        Me.Btn_MaestroArticulo.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_MaestroArticulo.Image = Global.BELRINIA.My.Resources.Resources.Monitor2
        Me.Btn_MaestroArticulo.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_MaestroArticulo.Name = "Btn_MaestroArticulo"
        Me.Btn_MaestroArticulo.Text = "Maestro de artículos"
        '
        'Btn_GestionPrecios
        '
        Me.Btn_GestionPrecios.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_GestionPrecios.Image = Global.BELRINIA.My.Resources.Resources.Listado4
        Me.Btn_GestionPrecios.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_GestionPrecios.Name = "Btn_GestionPrecios"
        Me.Btn_GestionPrecios.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btn_ListaPrecios, Me.btn_CambioPrecio})
        Me.Btn_GestionPrecios.Text = "&Precios"
        '
        'btn_ListaPrecios
        '
        Me.btn_ListaPrecios.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btn_ListaPrecios.Image = Global.BELRINIA.My.Resources.Resources.Monitor2
        Me.btn_ListaPrecios.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.btn_ListaPrecios.Name = "btn_ListaPrecios"
        Me.btn_ListaPrecios.Text = "Listas de precios"
        '
        'btn_CambioPrecio
        '
        Me.btn_CambioPrecio.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btn_CambioPrecio.Image = Global.BELRINIA.My.Resources.Resources.Monitor2
        Me.btn_CambioPrecio.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.btn_CambioPrecio.Name = "btn_CambioPrecio"
        Me.btn_CambioPrecio.Text = "Cambio de precios"
        '
        'Btn_GestionUndMed
        '
        Me.Btn_GestionUndMed.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_GestionUndMed.Image = Global.BELRINIA.My.Resources.Resources.Listado4
        Me.Btn_GestionUndMed.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_GestionUndMed.Name = "Btn_GestionUndMed"
        Me.Btn_GestionUndMed.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.Btn_MaestroUndsMedida, Me.Btn_MaestroGrpUndsMed})
        Me.Btn_GestionUndMed.Text = "&Unidades de medida"
        '
        'Btn_MaestroUndsMedida
        '
        Me.Btn_MaestroUndsMedida.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_MaestroUndsMedida.Image = Global.BELRINIA.My.Resources.Resources.Monitor2
        Me.Btn_MaestroUndsMedida.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_MaestroUndsMedida.Name = "Btn_MaestroUndsMedida"
        Me.Btn_MaestroUndsMedida.Text = "Maestro de unidades de medida"
        '
        'Btn_MaestroGrpUndsMed
        '
        Me.Btn_MaestroGrpUndsMed.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_MaestroGrpUndsMed.Image = Global.BELRINIA.My.Resources.Resources.Monitor2
        Me.Btn_MaestroGrpUndsMed.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_MaestroGrpUndsMed.Name = "Btn_MaestroGrpUndsMed"
        Me.Btn_MaestroGrpUndsMed.Text = "Grupos de unidades de medida"
        '
        'Btn_MaestroGrupoArticulo
        '
        Me.Btn_MaestroGrupoArticulo.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_MaestroGrupoArticulo.Image = Global.BELRINIA.My.Resources.Resources.Monitor2
        Me.Btn_MaestroGrupoArticulo.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_MaestroGrupoArticulo.Name = "Btn_MaestroGrupoArticulo"
        Me.Btn_MaestroGrupoArticulo.Text = "Grupos de artículos"
        '
        'Btn_MaestroSubGrupoArticulo
        '
        Me.Btn_MaestroSubGrupoArticulo.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_MaestroSubGrupoArticulo.Image = Global.BELRINIA.My.Resources.Resources.Monitor2
        Me.Btn_MaestroSubGrupoArticulo.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_MaestroSubGrupoArticulo.Name = "Btn_MaestroSubGrupoArticulo"
        Me.Btn_MaestroSubGrupoArticulo.Text = "Subgrupos de artículos"
        '
        'Btn_MaestroMarca
        '
        Me.Btn_MaestroMarca.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_MaestroMarca.Image = Global.BELRINIA.My.Resources.Resources.Monitor2
        Me.Btn_MaestroMarca.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_MaestroMarca.Name = "Btn_MaestroMarca"
        Me.Btn_MaestroMarca.Text = "Maestro de marca"
        '
        'Btn_MaestroDepartamento
        '
        Me.Btn_MaestroDepartamento.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_MaestroDepartamento.Image = Global.BELRINIA.My.Resources.Resources.Monitor2
        Me.Btn_MaestroDepartamento.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_MaestroDepartamento.Name = "Btn_MaestroDepartamento"
        Me.Btn_MaestroDepartamento.Text = "Maestro de departamento"
        '
        'Btn_MaestroCategorias
        '
        Me.Btn_MaestroCategorias.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_MaestroCategorias.Image = Global.BELRINIA.My.Resources.Resources.Monitor2
        Me.Btn_MaestroCategorias.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_MaestroCategorias.Name = "Btn_MaestroCategorias"
        Me.Btn_MaestroCategorias.Text = "Maestro de categorias"
        '
        'Btn_MaestroTexturas
        '
        Me.Btn_MaestroTexturas.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_MaestroTexturas.Image = Global.BELRINIA.My.Resources.Resources.Monitor2
        Me.Btn_MaestroTexturas.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_MaestroTexturas.Name = "Btn_MaestroTexturas"
        Me.Btn_MaestroTexturas.Text = "Maestro de texturas"
        '
        'Btn_MaestroComposicion
        '
        Me.Btn_MaestroComposicion.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_MaestroComposicion.Image = Global.BELRINIA.My.Resources.Resources.Monitor2
        Me.Btn_MaestroComposicion.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_MaestroComposicion.Name = "Btn_MaestroComposicion"
        Me.Btn_MaestroComposicion.Text = "Maestro de composición"
        '
        'Btn_MaestroFormGeometrica
        '
        Me.Btn_MaestroFormGeometrica.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_MaestroFormGeometrica.Image = Global.BELRINIA.My.Resources.Resources.Monitor2
        Me.Btn_MaestroFormGeometrica.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_MaestroFormGeometrica.Name = "Btn_MaestroFormGeometrica"
        Me.Btn_MaestroFormGeometrica.Text = "Maestro de formas geometricas"
        '
        'Btn_MaestroColores
        '
        Me.Btn_MaestroColores.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_MaestroColores.Image = Global.BELRINIA.My.Resources.Resources.Monitor2
        Me.Btn_MaestroColores.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_MaestroColores.Name = "Btn_MaestroColores"
        Me.Btn_MaestroColores.Text = "Maestro de colores"
        '
        'Btn_CamposAdicionales
        '
        Me.Btn_CamposAdicionales.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_CamposAdicionales.Image = Global.BELRINIA.My.Resources.Resources.Opciones
        Me.Btn_CamposAdicionales.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_CamposAdicionales.Name = "Btn_CamposAdicionales"
        Me.Btn_CamposAdicionales.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.Btn_MaestroCampoAdicional1, Me.Btn_MaestroCampoAdicional2, Me.Btn_MaestroCampoAdicional3, Me.Btn_MaestroCampoAdicional4, Me.Btn_MaestroCampoAdicional5, Me.Btn_MaestroCampoAdicional6, Me.Btn_MaestroCampoAdicional7, Me.Btn_MaestroCampoAdicional8, Me.Btn_MaestroCampoAdicional9, Me.Btn_MaestroCampoAdicional10})
        Me.Btn_CamposAdicionales.Text = "&Campos Adicionales"
        '
        'Btn_MaestroCampoAdicional1
        '
        Me.Btn_MaestroCampoAdicional1.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_MaestroCampoAdicional1.Image = Global.BELRINIA.My.Resources.Resources.Monitor2
        Me.Btn_MaestroCampoAdicional1.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_MaestroCampoAdicional1.Name = "Btn_MaestroCampoAdicional1"
        Me.Btn_MaestroCampoAdicional1.Tag = "Adicional01"
        Me.Btn_MaestroCampoAdicional1.Text = "Maestro Campo Adicional 1"
        '
        'Btn_MaestroCampoAdicional2
        '
        Me.Btn_MaestroCampoAdicional2.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_MaestroCampoAdicional2.Image = Global.BELRINIA.My.Resources.Resources.Monitor2
        Me.Btn_MaestroCampoAdicional2.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_MaestroCampoAdicional2.Name = "Btn_MaestroCampoAdicional2"
        Me.Btn_MaestroCampoAdicional2.Tag = "Adicional02"
        Me.Btn_MaestroCampoAdicional2.Text = "Maestro Campo Adicional 2"
        '
        'Btn_MaestroCampoAdicional3
        '
        Me.Btn_MaestroCampoAdicional3.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_MaestroCampoAdicional3.Image = Global.BELRINIA.My.Resources.Resources.Monitor2
        Me.Btn_MaestroCampoAdicional3.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_MaestroCampoAdicional3.Name = "Btn_MaestroCampoAdicional3"
        Me.Btn_MaestroCampoAdicional3.Tag = "Adicional03"
        Me.Btn_MaestroCampoAdicional3.Text = "Maestro Campo Adicional 3"
        '
        'Btn_MaestroCampoAdicional4
        '
        Me.Btn_MaestroCampoAdicional4.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_MaestroCampoAdicional4.Image = Global.BELRINIA.My.Resources.Resources.Monitor2
        Me.Btn_MaestroCampoAdicional4.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_MaestroCampoAdicional4.Name = "Btn_MaestroCampoAdicional4"
        Me.Btn_MaestroCampoAdicional4.Tag = "Adicional04"
        Me.Btn_MaestroCampoAdicional4.Text = "Maestro Campo Adicional 4"
        '
        'Btn_MaestroCampoAdicional5
        '
        Me.Btn_MaestroCampoAdicional5.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_MaestroCampoAdicional5.Image = Global.BELRINIA.My.Resources.Resources.Monitor2
        Me.Btn_MaestroCampoAdicional5.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_MaestroCampoAdicional5.Name = "Btn_MaestroCampoAdicional5"
        Me.Btn_MaestroCampoAdicional5.Tag = "Adicional05"
        Me.Btn_MaestroCampoAdicional5.Text = "Maestro Campo Adicional 5"
        '
        'Btn_MaestroCampoAdicional6
        '
        Me.Btn_MaestroCampoAdicional6.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_MaestroCampoAdicional6.Image = Global.BELRINIA.My.Resources.Resources.Monitor2
        Me.Btn_MaestroCampoAdicional6.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_MaestroCampoAdicional6.Name = "Btn_MaestroCampoAdicional6"
        Me.Btn_MaestroCampoAdicional6.Tag = "Adicional06"
        Me.Btn_MaestroCampoAdicional6.Text = "Maestro Campo Adicional 6"
        '
        'Btn_MaestroCampoAdicional7
        '
        Me.Btn_MaestroCampoAdicional7.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_MaestroCampoAdicional7.Image = Global.BELRINIA.My.Resources.Resources.Monitor2
        Me.Btn_MaestroCampoAdicional7.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_MaestroCampoAdicional7.Name = "Btn_MaestroCampoAdicional7"
        Me.Btn_MaestroCampoAdicional7.Tag = "Adicional07"
        Me.Btn_MaestroCampoAdicional7.Text = "Maestro Campo Adicional 7"
        '
        'Btn_MaestroCampoAdicional8
        '
        Me.Btn_MaestroCampoAdicional8.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_MaestroCampoAdicional8.Image = Global.BELRINIA.My.Resources.Resources.Monitor2
        Me.Btn_MaestroCampoAdicional8.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_MaestroCampoAdicional8.Name = "Btn_MaestroCampoAdicional8"
        Me.Btn_MaestroCampoAdicional8.Tag = "Adicional08"
        Me.Btn_MaestroCampoAdicional8.Text = "Maestro Campo Adicional 8"
        '
        'Btn_MaestroCampoAdicional9
        '
        Me.Btn_MaestroCampoAdicional9.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_MaestroCampoAdicional9.Image = Global.BELRINIA.My.Resources.Resources.Monitor2
        Me.Btn_MaestroCampoAdicional9.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_MaestroCampoAdicional9.Name = "Btn_MaestroCampoAdicional9"
        Me.Btn_MaestroCampoAdicional9.Tag = "Adicional09"
        Me.Btn_MaestroCampoAdicional9.Text = "Maestro Campo Adicional 9"
        '
        'Btn_MaestroCampoAdicional10
        '
        Me.Btn_MaestroCampoAdicional10.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_MaestroCampoAdicional10.Image = Global.BELRINIA.My.Resources.Resources.Monitor2
        Me.Btn_MaestroCampoAdicional10.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_MaestroCampoAdicional10.Name = "Btn_MaestroCampoAdicional10"
        Me.Btn_MaestroCampoAdicional10.Tag = "Adicional10"
        Me.Btn_MaestroCampoAdicional10.Text = "Maestro Campo Adicional 10"
        '
        'Btn_Ofertas
        '
        Me.Btn_Ofertas.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_Ofertas.Image = Global.BELRINIA.My.Resources.Resources.Descuento
        Me.Btn_Ofertas.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_Ofertas.Name = "Btn_Ofertas"
        Me.Btn_Ofertas.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem12, Me.Btn_Promociones, Me.Btn_RifasYSorteos, Me.Btn_OpcionesGiftCards, Me.Btn_Fidelizacion, Me.Btn_OpcionesWallets, Me.Btn_CampaniaDonaciones})
        Me.Btn_Ofertas.Text = "&Gestión de ofertas"
        '
        'ButtonItem12
        '
        Me.ButtonItem12.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonItem12.Image = Global.BELRINIA.My.Resources.Resources.Listado4
        Me.ButtonItem12.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.ButtonItem12.Name = "ButtonItem12"
        Me.ButtonItem12.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.Btn_Combos, Me.Btn_ExistenciaCombo})
        Me.ButtonItem12.Text = "&Combos"
        '
        'Btn_Combos
        '
        Me.Btn_Combos.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_Combos.Image = Global.BELRINIA.My.Resources.Resources.Combo
        Me.Btn_Combos.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_Combos.Name = "Btn_Combos"
        Me.Btn_Combos.Text = "Combo"
        '
        'Btn_ExistenciaCombo
        '
        Me.Btn_ExistenciaCombo.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_ExistenciaCombo.Image = Global.BELRINIA.My.Resources.Resources.PaqueteEntrega
        Me.Btn_ExistenciaCombo.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ExistenciaCombo.Name = "Btn_ExistenciaCombo"
        Me.Btn_ExistenciaCombo.Text = "Existencia combos"
        '
        'Btn_Promociones
        '
        Me.Btn_Promociones.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_Promociones.Image = Global.BELRINIA.My.Resources.Resources.Descuento
        Me.Btn_Promociones.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_Promociones.Name = "Btn_Promociones"
        Me.Btn_Promociones.Text = "Promociones"
        '
        'Btn_RifasYSorteos
        '
        Me.Btn_RifasYSorteos.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_RifasYSorteos.Image = Global.BELRINIA.My.Resources.Resources.FacturaContingencia
        Me.Btn_RifasYSorteos.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_RifasYSorteos.Name = "Btn_RifasYSorteos"
        Me.Btn_RifasYSorteos.Text = "Rifas y Sorteos"
        '
        'Btn_OpcionesGiftCards
        '
        Me.Btn_OpcionesGiftCards.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_OpcionesGiftCards.Image = Global.BELRINIA.My.Resources.Resources.PayPal
        Me.Btn_OpcionesGiftCards.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_OpcionesGiftCards.Name = "Btn_OpcionesGiftCards"
        Me.Btn_OpcionesGiftCards.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.Btn_GiftCards, Me.Btn_RecargaGiftCards, Me.Btn_ActivacionGiftCards})
        Me.Btn_OpcionesGiftCards.Text = "&Gift Cards"
        '
        'Btn_GiftCards
        '
        Me.Btn_GiftCards.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_GiftCards.Image = Global.BELRINIA.My.Resources.Resources.Regalo
        Me.Btn_GiftCards.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_GiftCards.Name = "Btn_GiftCards"
        Me.Btn_GiftCards.Text = "Gift Cards"
        '
        'Btn_RecargaGiftCards
        '
        Me.Btn_RecargaGiftCards.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_RecargaGiftCards.Image = Global.BELRINIA.My.Resources.Resources.Recuperar2
        Me.Btn_RecargaGiftCards.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_RecargaGiftCards.Name = "Btn_RecargaGiftCards"
        Me.Btn_RecargaGiftCards.Text = "Recarga de Gift Cards"
        '
        'Btn_ActivacionGiftCards
        '
        Me.Btn_ActivacionGiftCards.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_ActivacionGiftCards.Image = Global.BELRINIA.My.Resources.Resources.BloqueoGiftCard
        Me.Btn_ActivacionGiftCards.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ActivacionGiftCards.Name = "Btn_ActivacionGiftCards"
        Me.Btn_ActivacionGiftCards.Text = "Activacion/Bloqueo de Gift Cards Masivo"
        '
        'Btn_Fidelizacion
        '
        Me.Btn_Fidelizacion.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_Fidelizacion.Image = Global.BELRINIA.My.Resources.Resources.Usuarios
        Me.Btn_Fidelizacion.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_Fidelizacion.Name = "Btn_Fidelizacion"
        Me.Btn_Fidelizacion.Text = "Fidelización"
        '
        'Btn_OpcionesWallets
        '
        Me.Btn_OpcionesWallets.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_OpcionesWallets.Image = Global.BELRINIA.My.Resources.Resources.GraficoEstadisticas2
        Me.Btn_OpcionesWallets.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_OpcionesWallets.Name = "Btn_OpcionesWallets"
        Me.Btn_OpcionesWallets.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.Btn_AsignarGrupoWallets, Me.Btn_MaestroGrupoWallets, Me.Btn_Wallets, Me.Btn_RecargaWallets, Me.Btn_DebitoWallets, Me.Btn_ActivacionWallets})
        Me.Btn_OpcionesWallets.Text = "&Wallets"
        '
        'Btn_AsignarGrupoWallets
        '
        Me.Btn_AsignarGrupoWallets.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_AsignarGrupoWallets.Image = Global.BELRINIA.My.Resources.Resources.Billetera
        Me.Btn_AsignarGrupoWallets.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_AsignarGrupoWallets.Name = "Btn_AsignarGrupoWallets"
        Me.Btn_AsignarGrupoWallets.Text = "Asignar grupos de Wallets"
        '
        'Btn_MaestroGrupoWallets
        '
        Me.Btn_MaestroGrupoWallets.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_MaestroGrupoWallets.Image = Global.BELRINIA.My.Resources.Resources.Combo
        Me.Btn_MaestroGrupoWallets.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_MaestroGrupoWallets.Name = "Btn_MaestroGrupoWallets"
        Me.Btn_MaestroGrupoWallets.Text = "Grupos de Wallets"
        '
        'Btn_Wallets
        '
        Me.Btn_Wallets.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_Wallets.Image = Global.BELRINIA.My.Resources.Resources.Billetera
        Me.Btn_Wallets.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_Wallets.Name = "Btn_Wallets"
        Me.Btn_Wallets.Text = "Wallets"
        '
        'Btn_RecargaWallets
        '
        Me.Btn_RecargaWallets.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_RecargaWallets.Image = Global.BELRINIA.My.Resources.Resources.Recuperar2
        Me.Btn_RecargaWallets.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_RecargaWallets.Name = "Btn_RecargaWallets"
        Me.Btn_RecargaWallets.Text = "Recarga de Wallets"
        '
        'Btn_DebitoWallets
        '
        Me.Btn_DebitoWallets.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_DebitoWallets.Image = Global.BELRINIA.My.Resources.Resources.FacturaContingencia
        Me.Btn_DebitoWallets.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_DebitoWallets.Name = "Btn_DebitoWallets"
        Me.Btn_DebitoWallets.Text = "Nota de Debitos Wallets"
        '
        'Btn_ActivacionWallets
        '
        Me.Btn_ActivacionWallets.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_ActivacionWallets.Image = Global.BELRINIA.My.Resources.Resources.BloqueoGiftCard
        Me.Btn_ActivacionWallets.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ActivacionWallets.Name = "Btn_ActivacionWallets"
        Me.Btn_ActivacionWallets.Text = "Activacion/Bloqueo de Wallets Masivo"
        '
        'Btn_CampaniaDonaciones
        '
        Me.Btn_CampaniaDonaciones.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_CampaniaDonaciones.Image = Global.BELRINIA.My.Resources.Resources.Cobros
        Me.Btn_CampaniaDonaciones.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_CampaniaDonaciones.Name = "Btn_CampaniaDonaciones"
        Me.Btn_CampaniaDonaciones.Text = "Campañas de donaciones"
        '
        'btn_GestionSociosdeNegocio
        '
        Me.btn_GestionSociosdeNegocio.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btn_GestionSociosdeNegocio.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btn_GestionSociosdeNegocio.Image = Global.BELRINIA.My.Resources.Resources.SocioDeNegocio
        Me.btn_GestionSociosdeNegocio.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.btn_GestionSociosdeNegocio.Name = "btn_GestionSociosdeNegocio"
        Me.btn_GestionSociosdeNegocio.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btn_Proveedores, Me.btn_Clientes, Me.Btn_EliminaVentaEnEspera, Me.Btn_ListadoClientes, Me.Btn_ListadoAnticiposPorCliente, Me.Btn_EstadoCuentaCliente, Me.Btn_CargaMesivaPedidosVenta})
        Me.btn_GestionSociosdeNegocio.Text = "&Socios de negocio"
        '
        'btn_Proveedores
        '
        Me.btn_Proveedores.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btn_Proveedores.Image = Global.BELRINIA.My.Resources.Resources.Monitor2
        Me.btn_Proveedores.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.btn_Proveedores.Name = "btn_Proveedores"
        Me.btn_Proveedores.Text = "Maestros de proveedores"
        '
        'btn_Clientes
        '
        Me.btn_Clientes.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btn_Clientes.Image = Global.BELRINIA.My.Resources.Resources.UsuarioCirculo
        Me.btn_Clientes.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.btn_Clientes.Name = "btn_Clientes"
        Me.btn_Clientes.Text = "Edición de clientes"
        '
        'Btn_EliminaVentaEnEspera
        '
        Me.Btn_EliminaVentaEnEspera.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_EliminaVentaEnEspera.Image = Global.BELRINIA.My.Resources.Resources.Salir2
        Me.Btn_EliminaVentaEnEspera.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_EliminaVentaEnEspera.Name = "Btn_EliminaVentaEnEspera"
        Me.Btn_EliminaVentaEnEspera.Text = "Eliminar Facturas En Espera"
        '
        'Btn_ListadoClientes
        '
        Me.Btn_ListadoClientes.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_ListadoClientes.Image = Global.BELRINIA.My.Resources.Resources.Listado4
        Me.Btn_ListadoClientes.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ListadoClientes.Name = "Btn_ListadoClientes"
        Me.Btn_ListadoClientes.Text = "Listado de clientes"
        '
        'Btn_ListadoAnticiposPorCliente
        '
        Me.Btn_ListadoAnticiposPorCliente.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_ListadoAnticiposPorCliente.Image = Global.BELRINIA.My.Resources.Resources.Listado4
        Me.Btn_ListadoAnticiposPorCliente.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ListadoAnticiposPorCliente.Name = "Btn_ListadoAnticiposPorCliente"
        Me.Btn_ListadoAnticiposPorCliente.Text = "Listado de anticipos de cliente"
        '
        'Btn_EstadoCuentaCliente
        '
        Me.Btn_EstadoCuentaCliente.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_EstadoCuentaCliente.Image = Global.BELRINIA.My.Resources.Resources.Listado4
        Me.Btn_EstadoCuentaCliente.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_EstadoCuentaCliente.Name = "Btn_EstadoCuentaCliente"
        Me.Btn_EstadoCuentaCliente.Text = "Estado Cuenta Anticipo por Cliente"
        '
        'Btn_CargaMesivaPedidosVenta
        '
        Me.Btn_CargaMesivaPedidosVenta.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_CargaMesivaPedidosVenta.Image = Global.BELRINIA.My.Resources.Resources.Carpeta
        Me.Btn_CargaMesivaPedidosVenta.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_CargaMesivaPedidosVenta.Name = "Btn_CargaMesivaPedidosVenta"
        Me.Btn_CargaMesivaPedidosVenta.Text = "Carga Masiva de Pedidos"
        '
        'Btn_Finalizar
        '
        Me.Btn_Finalizar.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.Btn_Finalizar.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_Finalizar.Image = Global.BELRINIA.My.Resources.Resources.Salir
        Me.Btn_Finalizar.ImageFixedSize = New System.Drawing.Size(23, 23)
        Me.Btn_Finalizar.Name = "Btn_Finalizar"
        Me.Btn_Finalizar.SubItemsExpandWidth = 14
        Me.Btn_Finalizar.Text = "&Finalizar"
        '
        'RibbonPanel2
        '
        Me.RibbonPanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonPanel2.Controls.Add(Me.RibbonBar2)
        Me.RibbonPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel2.Location = New System.Drawing.Point(0, 32)
        Me.RibbonPanel2.Name = "RibbonPanel2"
        Me.RibbonPanel2.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.RibbonPanel2.Size = New System.Drawing.Size(1298, 77)
        Me.RibbonPanel2.TabIndex = 2
        Me.RibbonPanel2.Visible = False
        '
        'RibbonBar2
        '
        Me.RibbonBar2.AutoOverflowEnabled = True
        Me.RibbonBar2.ContainerControlProcessDialogKey = True
        Me.RibbonBar2.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar2.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.Btn_Etiquetas, Me.Btn_GestionBoveda, Me.Btn_GestionVales, Me.Btn_GestionInventario, Me.Btn_GestionFinanzas})
        Me.RibbonBar2.Location = New System.Drawing.Point(3, 0)
        Me.RibbonBar2.Name = "RibbonBar2"
        Me.RibbonBar2.Size = New System.Drawing.Size(694, 74)
        Me.RibbonBar2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar2.TabIndex = 0
        '
        'Btn_Etiquetas
        '
        Me.Btn_Etiquetas.AutoExpandOnClick = True
        Me.Btn_Etiquetas.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.Btn_Etiquetas.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_Etiquetas.Image = Global.BELRINIA.My.Resources.Resources.CodigoBarra
        Me.Btn_Etiquetas.ImageFixedSize = New System.Drawing.Size(23, 23)
        Me.Btn_Etiquetas.Name = "Btn_Etiquetas"
        Me.Btn_Etiquetas.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.Btn_ImpresionEtiquetas, Me.Btn_ImpresionEtiquetasPeso, Me.Btn_ImpresionHabladores, Me.Btn_ImpresionRFID})
        Me.Btn_Etiquetas.SubItemsExpandWidth = 14
        Me.Btn_Etiquetas.Text = "&Impresión de etiquetas y habladores"
        '
        'Btn_ImpresionEtiquetas
        '
        Me.Btn_ImpresionEtiquetas.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_ImpresionEtiquetas.Image = Global.BELRINIA.My.Resources.Resources.Reimprimir
        Me.Btn_ImpresionEtiquetas.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ImpresionEtiquetas.Name = "Btn_ImpresionEtiquetas"
        Me.Btn_ImpresionEtiquetas.Text = "Impresión de Etiquetas"
        '
        'Btn_ImpresionEtiquetasPeso
        '
        Me.Btn_ImpresionEtiquetasPeso.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_ImpresionEtiquetasPeso.Image = Global.BELRINIA.My.Resources.Resources.Reimprimir
        Me.Btn_ImpresionEtiquetasPeso.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ImpresionEtiquetasPeso.Name = "Btn_ImpresionEtiquetasPeso"
        Me.Btn_ImpresionEtiquetasPeso.Text = "Impresión de Etiquetas Productos Pesables"
        '
        'Btn_ImpresionHabladores
        '
        Me.Btn_ImpresionHabladores.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.Btn_ImpresionHabladores.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_ImpresionHabladores.Image = Global.BELRINIA.My.Resources.Resources.Reimprimir
        Me.Btn_ImpresionHabladores.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ImpresionHabladores.ImagePaddingHorizontal = 5
        Me.Btn_ImpresionHabladores.ImagePaddingVertical = 5
        Me.Btn_ImpresionHabladores.Name = "Btn_ImpresionHabladores"
        Me.Btn_ImpresionHabladores.PopupSide = DevComponents.DotNetBar.ePopupSide.Bottom
        Me.Btn_ImpresionHabladores.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(9)
        Me.Btn_ImpresionHabladores.Text = "Impresión de Habladores"
        '
        'Btn_ImpresionRFID
        '
        Me.Btn_ImpresionRFID.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.Btn_ImpresionRFID.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_ImpresionRFID.Image = Global.BELRINIA.My.Resources.Resources.Cheque3
        Me.Btn_ImpresionRFID.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ImpresionRFID.ImagePaddingHorizontal = 5
        Me.Btn_ImpresionRFID.ImagePaddingVertical = 5
        Me.Btn_ImpresionRFID.Name = "Btn_ImpresionRFID"
        Me.Btn_ImpresionRFID.PopupSide = DevComponents.DotNetBar.ePopupSide.Bottom
        Me.Btn_ImpresionRFID.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(9)
        Me.Btn_ImpresionRFID.Text = "Escribir RFID"
        '
        'Btn_GestionBoveda
        '
        Me.Btn_GestionBoveda.AutoExpandOnClick = True
        Me.Btn_GestionBoveda.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.Btn_GestionBoveda.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_GestionBoveda.Image = Global.BELRINIA.My.Resources.Resources.Boveda
        Me.Btn_GestionBoveda.ImageFixedSize = New System.Drawing.Size(23, 23)
        Me.Btn_GestionBoveda.Name = "Btn_GestionBoveda"
        Me.Btn_GestionBoveda.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.Btn_PasesaBoveda, Me.ButtonItem55, Me.Btn_MovimientosBoveda, Me.Btn_IngresosBoveda, Me.Btn_TrasladoBoveda, Me.ButtonItem60, Me.ButtonItem56})
        Me.Btn_GestionBoveda.SubItemsExpandWidth = 14
        Me.Btn_GestionBoveda.Text = "&Boveda"
        '
        'Btn_PasesaBoveda
        '
        Me.Btn_PasesaBoveda.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_PasesaBoveda.Image = Global.BELRINIA.My.Resources.Resources.Ingresos
        Me.Btn_PasesaBoveda.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_PasesaBoveda.Name = "Btn_PasesaBoveda"
        Me.Btn_PasesaBoveda.Text = "Pase a boveda"
        '
        'ButtonItem55
        '
        Me.ButtonItem55.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonItem55.Image = Global.BELRINIA.My.Resources.Resources.Billetera
        Me.ButtonItem55.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.ButtonItem55.Name = "ButtonItem55"
        Me.ButtonItem55.Text = "Tipos de caja"
        '
        'Btn_MovimientosBoveda
        '
        Me.Btn_MovimientosBoveda.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_MovimientosBoveda.Image = Global.BELRINIA.My.Resources.Resources.Egresos
        Me.Btn_MovimientosBoveda.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_MovimientosBoveda.Name = "Btn_MovimientosBoveda"
        Me.Btn_MovimientosBoveda.Text = "Egresos de caja"
        '
        'Btn_IngresosBoveda
        '
        Me.Btn_IngresosBoveda.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_IngresosBoveda.Image = Global.BELRINIA.My.Resources.Resources.Efectivo2
        Me.Btn_IngresosBoveda.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_IngresosBoveda.Name = "Btn_IngresosBoveda"
        Me.Btn_IngresosBoveda.Text = "Ingreso de caja"
        '
        'Btn_TrasladoBoveda
        '
        Me.Btn_TrasladoBoveda.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_TrasladoBoveda.Image = Global.BELRINIA.My.Resources.Resources.Credito
        Me.Btn_TrasladoBoveda.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_TrasladoBoveda.Name = "Btn_TrasladoBoveda"
        Me.Btn_TrasladoBoveda.Text = "Trasferencia entre Bovedas"
        Me.Btn_TrasladoBoveda.Visible = False
        '
        'ButtonItem60
        '
        Me.ButtonItem60.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonItem60.Image = Global.BELRINIA.My.Resources.Resources.Cobros
        Me.ButtonItem60.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.ButtonItem60.Name = "ButtonItem60"
        Me.ButtonItem60.Text = "Apertura de caja"
        Me.ButtonItem60.Visible = False
        '
        'ButtonItem56
        '
        Me.ButtonItem56.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.ButtonItem56.Image = Global.BELRINIA.My.Resources.Resources.Registradora4
        Me.ButtonItem56.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.ButtonItem56.Name = "ButtonItem56"
        Me.ButtonItem56.Text = "Caja operativa"
        Me.ButtonItem56.Visible = False
        '
        'Btn_GestionVales
        '
        Me.Btn_GestionVales.AutoExpandOnClick = True
        Me.Btn_GestionVales.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.Btn_GestionVales.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_GestionVales.Image = Global.BELRINIA.My.Resources.Resources.Cheque2
        Me.Btn_GestionVales.ImageFixedSize = New System.Drawing.Size(23, 23)
        Me.Btn_GestionVales.Name = "Btn_GestionVales"
        Me.Btn_GestionVales.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.Btn_EmisionVales, Me.Btn_ConciliarVales})
        Me.Btn_GestionVales.SubItemsExpandWidth = 14
        Me.Btn_GestionVales.Text = "&Vales"
        '
        'Btn_EmisionVales
        '
        Me.Btn_EmisionVales.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_EmisionVales.Image = Global.BELRINIA.My.Resources.Resources.Cheque2
        Me.Btn_EmisionVales.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_EmisionVales.Name = "Btn_EmisionVales"
        Me.Btn_EmisionVales.Text = "Emisión de vales"
        '
        'Btn_ConciliarVales
        '
        Me.Btn_ConciliarVales.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_ConciliarVales.Image = Global.BELRINIA.My.Resources.Resources.NotaCredito
        Me.Btn_ConciliarVales.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ConciliarVales.Name = "Btn_ConciliarVales"
        Me.Btn_ConciliarVales.Text = "Conciliar vales"
        '
        'Btn_GestionInventario
        '
        Me.Btn_GestionInventario.AccessibleName = "Gestion de Inventario"
        Me.Btn_GestionInventario.AutoExpandOnClick = True
        Me.Btn_GestionInventario.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.Btn_GestionInventario.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_GestionInventario.Image = Global.BELRINIA.My.Resources.Resources.Paquetes
        Me.Btn_GestionInventario.ImageFixedSize = New System.Drawing.Size(23, 23)
        Me.Btn_GestionInventario.Name = "Btn_GestionInventario"
        Me.Btn_GestionInventario.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.Btn_OrdenCompra, Me.Btn_EntradaMercancia, Me.Btn_FacturaProveedor, Me.Btn_NotaCreditoProveedor, Me.Btn_AjusteInventario, Me.Btn_ImpresionEtiquetasRecepcion, Me.Btn_TrasladosMercancia, Me.Btn_RecepcionMercancia, Me.Btn_Solicitudes, Me.Btn_ConfirmaEntrega})
        Me.Btn_GestionInventario.SubItemsExpandWidth = 14
        Me.Btn_GestionInventario.Text = "Gestion de Inventario"
        '
        'Btn_OrdenCompra
        '
        Me.Btn_OrdenCompra.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_OrdenCompra.Image = Global.BELRINIA.My.Resources.Resources.Reporte
        Me.Btn_OrdenCompra.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_OrdenCompra.Name = "Btn_OrdenCompra"
        Me.Btn_OrdenCompra.Text = "Orden de Compra"
        '
        'Btn_EntradaMercancia
        '
        Me.Btn_EntradaMercancia.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_EntradaMercancia.Image = Global.BELRINIA.My.Resources.Resources.Listado4
        Me.Btn_EntradaMercancia.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_EntradaMercancia.Name = "Btn_EntradaMercancia"
        Me.Btn_EntradaMercancia.Text = "Entradas de Mercancia"
        '
        'Btn_FacturaProveedor
        '
        Me.Btn_FacturaProveedor.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_FacturaProveedor.Image = Global.BELRINIA.My.Resources.Resources.Listado4
        Me.Btn_FacturaProveedor.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_FacturaProveedor.Name = "Btn_FacturaProveedor"
        Me.Btn_FacturaProveedor.Text = "Factura de Proveedor"
        '
        'Btn_NotaCreditoProveedor
        '
        Me.Btn_NotaCreditoProveedor.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_NotaCreditoProveedor.Image = Global.BELRINIA.My.Resources.Resources.Listado4
        Me.Btn_NotaCreditoProveedor.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_NotaCreditoProveedor.Name = "Btn_NotaCreditoProveedor"
        Me.Btn_NotaCreditoProveedor.Text = "Nota de Crédito de Proveedor"
        '
        'Btn_AjusteInventario
        '
        Me.Btn_AjusteInventario.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_AjusteInventario.Image = Global.BELRINIA.My.Resources.Resources.Paquetes2
        Me.Btn_AjusteInventario.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_AjusteInventario.Name = "Btn_AjusteInventario"
        Me.Btn_AjusteInventario.Text = "Ajuste de Inventario"
        '
        'Btn_ImpresionEtiquetasRecepcion
        '
        Me.Btn_ImpresionEtiquetasRecepcion.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_ImpresionEtiquetasRecepcion.Image = Global.BELRINIA.My.Resources.Resources.Reimprimir
        Me.Btn_ImpresionEtiquetasRecepcion.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ImpresionEtiquetasRecepcion.Name = "Btn_ImpresionEtiquetasRecepcion"
        Me.Btn_ImpresionEtiquetasRecepcion.Text = "Impresión de Etiquetas Recepcion"
        '
        'Btn_TrasladosMercancia
        '
        Me.Btn_TrasladosMercancia.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_TrasladosMercancia.Image = Global.BELRINIA.My.Resources.Resources.MontaCarga
        Me.Btn_TrasladosMercancia.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_TrasladosMercancia.Name = "Btn_TrasladosMercancia"
        Me.Btn_TrasladosMercancia.Text = "Traslados de Mercancía"
        '
        'Btn_RecepcionMercancia
        '
        Me.Btn_RecepcionMercancia.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_RecepcionMercancia.Image = Global.BELRINIA.My.Resources.Resources.MontaCarga2
        Me.Btn_RecepcionMercancia.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_RecepcionMercancia.Name = "Btn_RecepcionMercancia"
        Me.Btn_RecepcionMercancia.Text = "Recepción de Mercancía"
        '
        'Btn_Solicitudes
        '
        Me.Btn_Solicitudes.AccessibleName = "Gestion de Inventario"
        Me.Btn_Solicitudes.AutoExpandOnClick = True
        Me.Btn_Solicitudes.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.Btn_Solicitudes.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_Solicitudes.Image = Global.BELRINIA.My.Resources.Resources.Listado4
        Me.Btn_Solicitudes.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_Solicitudes.Name = "Btn_Solicitudes"
        Me.Btn_Solicitudes.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.Btn_SolicitudTransladoMercancia, Me.Btn_SolicTrasladosRecibidas})
        Me.Btn_Solicitudes.SubItemsExpandWidth = 14
        Me.Btn_Solicitudes.Text = "Solicitudes"
        '
        'Btn_SolicitudTransladoMercancia
        '
        Me.Btn_SolicitudTransladoMercancia.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_SolicitudTransladoMercancia.Image = Global.BELRINIA.My.Resources.Resources.Listado3
        Me.Btn_SolicitudTransladoMercancia.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_SolicitudTransladoMercancia.Name = "Btn_SolicitudTransladoMercancia"
        Me.Btn_SolicitudTransladoMercancia.Text = "Solicitud de Traslado de Merc."
        '
        'Btn_SolicTrasladosRecibidas
        '
        Me.Btn_SolicTrasladosRecibidas.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_SolicTrasladosRecibidas.Image = Global.BELRINIA.My.Resources.Resources.Listado3
        Me.Btn_SolicTrasladosRecibidas.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_SolicTrasladosRecibidas.Name = "Btn_SolicTrasladosRecibidas"
        Me.Btn_SolicTrasladosRecibidas.Text = "Gestionar Solic. de Traslado Recibidas"
        '
        'Btn_ConfirmaEntrega
        '
        Me.Btn_ConfirmaEntrega.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_ConfirmaEntrega.Image = Global.BELRINIA.My.Resources.Resources.PaqueteEntrega2
        Me.Btn_ConfirmaEntrega.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ConfirmaEntrega.Name = "Btn_ConfirmaEntrega"
        Me.Btn_ConfirmaEntrega.Text = "Confirmar Entrega"
        '
        'Btn_GestionFinanzas
        '
        Me.Btn_GestionFinanzas.AccessibleName = "Gestion Finanzas"
        Me.Btn_GestionFinanzas.AutoExpandOnClick = True
        Me.Btn_GestionFinanzas.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.Btn_GestionFinanzas.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_GestionFinanzas.Image = Global.BELRINIA.My.Resources.Resources.Factura
        Me.Btn_GestionFinanzas.ImageFixedSize = New System.Drawing.Size(23, 23)
        Me.Btn_GestionFinanzas.Name = "Btn_GestionFinanzas"
        Me.Btn_GestionFinanzas.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.Btn_PagosProveedores, Me.Btn_ComprobantesIVA, Me.Btn_ComprobantesISLR, Me.Btn_ComprobantesMunicipales})
        Me.Btn_GestionFinanzas.SubItemsExpandWidth = 14
        Me.Btn_GestionFinanzas.Text = "Gestion Finanzas"
        '
        'Btn_PagosProveedores
        '
        Me.Btn_PagosProveedores.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_PagosProveedores.Image = Global.BELRINIA.My.Resources.Resources.Credito
        Me.Btn_PagosProveedores.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_PagosProveedores.Name = "Btn_PagosProveedores"
        Me.Btn_PagosProveedores.Text = "Pagos a Proveedores"
        '
        'Btn_ComprobantesIVA
        '
        Me.Btn_ComprobantesIVA.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_ComprobantesIVA.Image = Global.BELRINIA.My.Resources.Resources.FacturaContingencia
        Me.Btn_ComprobantesIVA.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ComprobantesIVA.Name = "Btn_ComprobantesIVA"
        Me.Btn_ComprobantesIVA.Text = "Comprobantes Ret. IVA"
        '
        'Btn_ComprobantesISLR
        '
        Me.Btn_ComprobantesISLR.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_ComprobantesISLR.Image = Global.BELRINIA.My.Resources.Resources.FacturaContingencia
        Me.Btn_ComprobantesISLR.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ComprobantesISLR.Name = "Btn_ComprobantesISLR"
        Me.Btn_ComprobantesISLR.Text = "Comprobantes Ret. ISLR"
        '
        'Btn_ComprobantesMunicipales
        '
        Me.Btn_ComprobantesMunicipales.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_ComprobantesMunicipales.Image = Global.BELRINIA.My.Resources.Resources.FacturaContingencia
        Me.Btn_ComprobantesMunicipales.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ComprobantesMunicipales.Name = "Btn_ComprobantesMunicipales"
        Me.Btn_ComprobantesMunicipales.Text = "Comprobantes Ret. Municipales"
        Me.Btn_ComprobantesMunicipales.Visible = False
        '
        'RibbonPanel3
        '
        Me.RibbonPanel3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonPanel3.Controls.Add(Me.RibbonBar3)
        Me.RibbonPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel3.Location = New System.Drawing.Point(0, 32)
        Me.RibbonPanel3.Name = "RibbonPanel3"
        Me.RibbonPanel3.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.RibbonPanel3.Size = New System.Drawing.Size(1298, 77)
        Me.RibbonPanel3.TabIndex = 3
        Me.RibbonPanel3.Visible = False
        '
        'RibbonBar3
        '
        Me.RibbonBar3.AutoOverflowEnabled = True
        Me.RibbonBar3.ContainerControlProcessDialogKey = True
        Me.RibbonBar3.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar3.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.Btn_BajarERP, Me.Btn_ConfirmarCambioPrecioSAPB1, Me.Btn_ListadoDocumentosPorIntegrar})
        Me.RibbonBar3.Location = New System.Drawing.Point(3, 0)
        Me.RibbonBar3.Name = "RibbonBar3"
        Me.RibbonBar3.Size = New System.Drawing.Size(534, 74)
        Me.RibbonBar3.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar3.TabIndex = 0
        '
        'Btn_BajarERP
        '
        Me.Btn_BajarERP.AutoExpandOnClick = True
        Me.Btn_BajarERP.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.Btn_BajarERP.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_BajarERP.Image = Global.BELRINIA.My.Resources.Resources.BaseDeDatos
        Me.Btn_BajarERP.ImageFixedSize = New System.Drawing.Size(23, 23)
        Me.Btn_BajarERP.Name = "Btn_BajarERP"
        Me.Btn_BajarERP.SubItemsExpandWidth = 14
        Me.Btn_BajarERP.Text = "&Importar datos del ERP"
        '
        'Btn_ConfirmarCambioPrecioSAPB1
        '
        Me.Btn_ConfirmarCambioPrecioSAPB1.AutoExpandOnClick = True
        Me.Btn_ConfirmarCambioPrecioSAPB1.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.Btn_ConfirmarCambioPrecioSAPB1.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.Btn_ConfirmarCambioPrecioSAPB1.Image = Global.BELRINIA.My.Resources.Resources.Credito
        Me.Btn_ConfirmarCambioPrecioSAPB1.ImageFixedSize = New System.Drawing.Size(23, 23)
        Me.Btn_ConfirmarCambioPrecioSAPB1.Name = "Btn_ConfirmarCambioPrecioSAPB1"
        Me.Btn_ConfirmarCambioPrecioSAPB1.SubItemsExpandWidth = 14
        Me.Btn_ConfirmarCambioPrecioSAPB1.Text = "&Confirmar Cambios de Precio"
        '
        'Btn_ListadoDocumentosPorIntegrar
        '
        Me.Btn_ListadoDocumentosPorIntegrar.AutoExpandOnClick = True
    End Sub
End Class
