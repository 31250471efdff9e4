<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_CajaO_Compacta
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_CajaO_Compacta))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Procesar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_CerrarAnular = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Imprimir = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Cancelar = New System.Windows.Forms.ToolStripButton()
        Me.Btn_Transacciones = New System.Windows.Forms.ToolStripSplitButton()
        Me.AnticiposDeViajesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AnticiposDeSalarioValePrestamosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GastosGeneralesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel5 = New System.Windows.Forms.ToolStripLabel()
        Me.lbl_estatus = New System.Windows.Forms.ToolStripLabel()
        Me.BindingNavigator1 = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_BusquedaAperturaCierre = New System.Windows.Forms.Button()
        Me.Txt_CajaDesc = New System.Windows.Forms.TextBox()
        Me.Lbl_AperturaCaja = New System.Windows.Forms.Label()
        Me.Grd_Busqueda = New System.Windows.Forms.DataGridView()
        Me.Txt_AperturaCierre = New System.Windows.Forms.TextBox()
        Me.LblAperturaCierre = New System.Windows.Forms.Label()
        Me.Btn_buscarcaja = New System.Windows.Forms.Button()
        Me.Txt_codigocaja = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Mensaje = New System.Windows.Forms.StatusStrip()
        Me.Etiqueta = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_transferido = New System.Windows.Forms.TextBox()
        Me.Btn_visualizar_tranf = New System.Windows.Forms.Button()
        Me.txt_transferencia = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Txt_debitos = New System.Windows.Forms.TextBox()
        Me.Txt_saldo = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Txt_totalapertura = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Txt_montoapertura = New System.Windows.Forms.TextBox()
        Me.Txt_saldoanterior = New System.Windows.Forms.TextBox()
        Me.Lbl_comida = New System.Windows.Forms.Label()
        Me.Lbl_soborno = New System.Windows.Forms.Label()
        Me.Txt_fecha = New System.Windows.Forms.TextBox()
        Me.Lbl_caleta = New System.Windows.Forms.Label()
        Me.Cont_Transacciones = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Mnu_Anticiposviajes = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_Anticipossalrio = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_Gatosgenerales = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_Transacciones = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel6 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.Cbo_concepto_caja = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripLabel7 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.Txt_CajaDesc_Hija = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_BuscarCajasHijas = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel9 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator()
        Me.Txt_MontoCajaHija = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel8 = New System.Windows.Forms.ToolStripLabel()
        Me.Txt_Origen = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Agregar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.Btn_Anular = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigator1.SuspendLayout()
        CType(Me.Grd_Busqueda, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Mensaje.SuspendLayout()
        Me.Cont_Transacciones.SuspendLayout()
        Me.ToolStrip_Transacciones.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator1, Me.Btn_Procesar, Me.ToolStripSeparator10, Me.Btn_CerrarAnular, Me.ToolStripSeparator3, Me.Btn_Imprimir, Me.ToolStripSeparator9, Me.Btn_Cancelar, Me.Btn_Transacciones, Me.ToolStripSeparator4, Me.ToolStripSeparator2, Me.ToolStripLabel5, Me.lbl_estatus})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(920, 25)
        Me.ToolStrip1.TabIndex = 62
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        Me.ToolStripSeparator1.Visible = False
        '
        'Btn_Procesar
        '
        Me.Btn_Procesar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Procesar.Image = My.Resources.Resources.Guardar2
        Me.Btn_Procesar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_Procesar.Name = "Btn_Procesar"
        Me.Btn_Procesar.Size = New System.Drawing.Size(73, 22)
        Me.Btn_Procesar.Text = "Guardar"
        Me.Btn_Procesar.Visible = False
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 25)
        '
        'Btn_CerrarAnular
        '
        Me.Btn_CerrarAnular.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_CerrarAnular.Image = My.Resources.Resources.Guardar
        Me.Btn_CerrarAnular.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_CerrarAnular.Name = "Btn_CerrarAnular"
        Me.Btn_CerrarAnular.Size = New System.Drawing.Size(63, 22)
        Me.Btn_CerrarAnular.Text = "Cerrar"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'Btn_Imprimir
        '
        Me.Btn_Imprimir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Imprimir.Image = My.Resources.Resources.Reimprimir
        Me.Btn_Imprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_Imprimir.Name = "Btn_Imprimir"
        Me.Btn_Imprimir.Size = New System.Drawing.Size(70, 22)
        Me.Btn_Imprimir.Text = "Imprimir"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 25)
        '
        'Btn_Cancelar
        '
        Me.Btn_Cancelar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Cancelar.Image = My.Resources.Resources.Cancelar
        Me.Btn_Cancelar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_Cancelar.Name = "Btn_Cancelar"
        Me.Btn_Cancelar.Size = New System.Drawing.Size(76, 22)
        Me.Btn_Cancelar.Text = "Cancelar"
        '
        'Btn_Transacciones
        '
        Me.Btn_Transacciones.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AnticiposDeViajesToolStripMenuItem, Me.AnticiposDeSalarioValePrestamosToolStripMenuItem, Me.GastosGeneralesToolStripMenuItem})
        Me.Btn_Transacciones.Enabled = False
        Me.Btn_Transacciones.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Btn_Transacciones.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_Transacciones.Name = "Btn_Transacciones"
        Me.Btn_Transacciones.Size = New System.Drawing.Size(152, 22)
        Me.Btn_Transacciones.Text = "Registrar transacciones"
        '
        'AnticiposDeViajesToolStripMenuItem
        '
        Me.AnticiposDeViajesToolStripMenuItem.Name = "AnticiposDeViajesToolStripMenuItem"
        Me.AnticiposDeViajesToolStripMenuItem.Size = New System.Drawing.Size(277, 22)
        Me.AnticiposDeViajesToolStripMenuItem.Text = "Anticipos de viajes"
        '
        'AnticiposDeSalarioValePrestamosToolStripMenuItem
        '
        Me.AnticiposDeSalarioValePrestamosToolStripMenuItem.Name = "AnticiposDeSalarioValePrestamosToolStripMenuItem"
        Me.AnticiposDeSalarioValePrestamosToolStripMenuItem.Size = New System.Drawing.Size(277, 22)
        Me.AnticiposDeSalarioValePrestamosToolStripMenuItem.Text = "Anticipos de salario (Vale-Prestamos)"
        '
        'GastosGeneralesToolStripMenuItem
        '
        Me.GastosGeneralesToolStripMenuItem.Name = "GastosGeneralesToolStripMenuItem"
        Me.GastosGeneralesToolStripMenuItem.Size = New System.Drawing.Size(277, 22)
        Me.GastosGeneralesToolStripMenuItem.Text = "Gastos generales"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel5
        '
        Me.ToolStripLabel5.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel5.Name = "ToolStripLabel5"
        Me.ToolStripLabel5.Size = New System.Drawing.Size(49, 22)
        Me.ToolStripLabel5.Text = "Estatus:"
        '
        'lbl_estatus
        '
        Me.lbl_estatus.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_estatus.ForeColor = System.Drawing.Color.Red
        Me.lbl_estatus.Name = "lbl_estatus"
        Me.lbl_estatus.Size = New System.Drawing.Size(0, 22)
        '
        'BindingNavigator1
        '
        Me.BindingNavigator1.AddNewItem = Nothing
        Me.BindingNavigator1.CountItem = Nothing
        Me.BindingNavigator1.DeleteItem = Nothing
        Me.BindingNavigator1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BindingNavigator1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorSeparator, Me.ToolStripLabel1, Me.ToolStripSeparator5, Me.ToolStripLabel2, Me.ToolStripSeparator6, Me.ToolStripLabel3, Me.ToolStripSeparator7, Me.ToolStripLabel4, Me.ToolStripSeparator8})
        Me.BindingNavigator1.Location = New System.Drawing.Point(0, 629)
        Me.BindingNavigator1.MoveFirstItem = Nothing
        Me.BindingNavigator1.MoveLastItem = Nothing
        Me.BindingNavigator1.MoveNextItem = Nothing
        Me.BindingNavigator1.MovePreviousItem = Nothing
        Me.BindingNavigator1.Name = "BindingNavigator1"
        Me.BindingNavigator1.PositionItem = Nothing
        Me.BindingNavigator1.Size = New System.Drawing.Size(920, 25)
        Me.BindingNavigator1.TabIndex = 140
        Me.BindingNavigator1.Text = "BindingNavigator1"
        '
        'BindingNavigatorSeparator
        '
        Me.BindingNavigatorSeparator.Name = "BindingNavigatorSeparator"
        Me.BindingNavigatorSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(64, 22)
        Me.ToolStripLabel1.Text = "F1:Guardar"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(56, 22)
        Me.ToolStripLabel2.Text = "F2:Buscar"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(66, 22)
        Me.ToolStripLabel3.Text = "F3:Cancelar"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel4
        '
        Me.ToolStripLabel4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        Me.ToolStripLabel4.Size = New System.Drawing.Size(48, 22)
        Me.ToolStripLabel4.Text = "Esc:Salir"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 25)
        '
        'Btn_BusquedaAperturaCierre
        '
        Me.Btn_BusquedaAperturaCierre.BackgroundImage = My.Resources.Resources.Lupa2
        Me.Btn_BusquedaAperturaCierre.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Btn_BusquedaAperturaCierre.Location = New System.Drawing.Point(234, 71)
        Me.Btn_BusquedaAperturaCierre.Name = "Btn_BusquedaAperturaCierre"
        Me.Btn_BusquedaAperturaCierre.Size = New System.Drawing.Size(20, 19)
        Me.Btn_BusquedaAperturaCierre.TabIndex = 154
        Me.Btn_BusquedaAperturaCierre.UseVisualStyleBackColor = True
        Me.Btn_BusquedaAperturaCierre.Visible = False
        '
        'Txt_CajaDesc
        '
        Me.Txt_CajaDesc.BackColor = System.Drawing.Color.Silver
        Me.Txt_CajaDesc.Location = New System.Drawing.Point(133, 50)
        Me.Txt_CajaDesc.MaxLength = 15
        Me.Txt_CajaDesc.Name = "Txt_CajaDesc"
        Me.Txt_CajaDesc.ReadOnly = True
        Me.Txt_CajaDesc.Size = New System.Drawing.Size(194, 20)
        Me.Txt_CajaDesc.TabIndex = 1
        '
        'Lbl_AperturaCaja
        '
        Me.Lbl_AperturaCaja.AutoSize = True
        Me.Lbl_AperturaCaja.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_AperturaCaja.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_AperturaCaja.Location = New System.Drawing.Point(13, 55)
        Me.Lbl_AperturaCaja.Name = "Lbl_AperturaCaja"
        Me.Lbl_AperturaCaja.Size = New System.Drawing.Size(50, 12)
        Me.Lbl_AperturaCaja.TabIndex = 151
        Me.Lbl_AperturaCaja.Text = "Tipo caja"
        '
        'Grd_Busqueda
        '
        Me.Grd_Busqueda.AllowUserToAddRows = False
        Me.Grd_Busqueda.AllowUserToDeleteRows = False
        Me.Grd_Busqueda.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.Grd_Busqueda.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grd_Busqueda.Location = New System.Drawing.Point(3, 276)
        Me.Grd_Busqueda.Name = "Grd_Busqueda"
        Me.Grd_Busqueda.ReadOnly = True
        Me.Grd_Busqueda.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Grd_Busqueda.Size = New System.Drawing.Size(917, 331)
        Me.Grd_Busqueda.TabIndex = 162
        '
        'Txt_AperturaCierre
        '
        Me.Txt_AperturaCierre.BackColor = System.Drawing.Color.Silver
        Me.Txt_AperturaCierre.Location = New System.Drawing.Point(133, 70)
        Me.Txt_AperturaCierre.MaxLength = 15
        Me.Txt_AperturaCierre.Name = "Txt_AperturaCierre"
        Me.Txt_AperturaCierre.ReadOnly = True
        Me.Txt_AperturaCierre.Size = New System.Drawing.Size(100, 20)
        Me.Txt_AperturaCierre.TabIndex = 0
        '
        'LblAperturaCierre
        '
        Me.LblAperturaCierre.AutoSize = True
        Me.LblAperturaCierre.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.LblAperturaCierre.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.LblAperturaCierre.Location = New System.Drawing.Point(12, 75)
        Me.LblAperturaCierre.Name = "LblAperturaCierre"
        Me.LblAperturaCierre.Size = New System.Drawing.Size(88, 13)
        Me.LblAperturaCierre.TabIndex = 164
        Me.LblAperturaCierre.Text = "N° apertura/cierre"
        '
        'Btn_buscarcaja
        '
        Me.Btn_buscarcaja.BackgroundImage = My.Resources.Resources.Lupa2
        Me.Btn_buscarcaja.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Btn_buscarcaja.Location = New System.Drawing.Point(327, 50)
        Me.Btn_buscarcaja.Name = "Btn_buscarcaja"
        Me.Btn_buscarcaja.Size = New System.Drawing.Size(20, 19)
        Me.Btn_buscarcaja.TabIndex = 172
        Me.Btn_buscarcaja.UseVisualStyleBackColor = True
        '
        'Txt_codigocaja
        '
        Me.Txt_codigocaja.Location = New System.Drawing.Point(636, 110)
        Me.Txt_codigocaja.MaxLength = 15
        Me.Txt_codigocaja.Multiline = True
        Me.Txt_codigocaja.Name = "Txt_codigocaja"
        Me.Txt_codigocaja.Size = New System.Drawing.Size(100, 17)
        Me.Txt_codigocaja.TabIndex = 173
        Me.Txt_codigocaja.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label4.Location = New System.Drawing.Point(512, 112)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(113, 13)
        Me.Label4.TabIndex = 174
        Me.Label4.Text = "Codigo Caja Operativa"
        Me.Label4.Visible = False
        '
        'Timer1
        '
        '
        'Mensaje
        '
        Me.Mensaje.AutoSize = False
        Me.Mensaje.BackColor = System.Drawing.SystemColors.MenuBar
        Me.Mensaje.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Etiqueta})
        Me.Mensaje.Location = New System.Drawing.Point(0, 636)
        Me.Mensaje.Name = "Mensaje"
        Me.Mensaje.Size = New System.Drawing.Size(884, 17)
        Me.Mensaje.TabIndex = 178
        Me.Mensaje.Text = "StatusStrip2"
        Me.Mensaje.Visible = False
        '
        'Etiqueta
        '
        Me.Etiqueta.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Etiqueta.Name = "Etiqueta"
        Me.Etiqueta.Size = New System.Drawing.Size(119, 12)
        Me.Etiqueta.Text = "ToolStripStatusLabel8"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(12, 174)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(89, 13)
        Me.Label1.TabIndex = 200
        Me.Label1.Text = "Monto transferido"
        '
        'txt_transferido
        '
        Me.txt_transferido.BackColor = System.Drawing.Color.Silver
        Me.txt_transferido.Location = New System.Drawing.Point(133, 170)
        Me.txt_transferido.MaxLength = 15
        Me.txt_transferido.Name = "txt_transferido"
        Me.txt_transferido.ReadOnly = True
        Me.txt_transferido.Size = New System.Drawing.Size(100, 20)
        Me.txt_transferido.TabIndex = 190
        Me.txt_transferido.Text = "0"
        Me.txt_transferido.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Btn_visualizar_tranf
        '
        Me.Btn_visualizar_tranf.BackgroundImage = My.Resources.Resources.FlechaDerecha
        Me.Btn_visualizar_tranf.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Btn_visualizar_tranf.Location = New System.Drawing.Point(234, 172)
        Me.Btn_visualizar_tranf.Name = "Btn_visualizar_tranf"
        Me.Btn_visualizar_tranf.Size = New System.Drawing.Size(20, 19)
        Me.Btn_visualizar_tranf.TabIndex = 199
        Me.Btn_visualizar_tranf.UseVisualStyleBackColor = True
        '
        'txt_transferencia
        '
        Me.txt_transferencia.BackColor = System.Drawing.Color.White
        Me.txt_transferencia.Location = New System.Drawing.Point(514, 174)
        Me.txt_transferencia.MaxLength = 15
        Me.txt_transferencia.Name = "txt_transferencia"
        Me.txt_transferencia.ReadOnly = True
        Me.txt_transferencia.Size = New System.Drawing.Size(100, 20)
        Me.txt_transferencia.TabIndex = 189
        Me.txt_transferencia.Text = "0"
        Me.txt_transferencia.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt_transferencia.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(393, 179)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 13)
        Me.Label5.TabIndex = 198
        Me.Label5.Text = "Monto transferencia"
        Me.Label5.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(12, 194)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(45, 13)
        Me.Label2.TabIndex = 197
        Me.Label2.Text = "Egresos"
        '
        'Txt_debitos
        '
        Me.Txt_debitos.BackColor = System.Drawing.Color.White
        Me.Txt_debitos.Location = New System.Drawing.Point(133, 190)
        Me.Txt_debitos.MaxLength = 15
        Me.Txt_debitos.Name = "Txt_debitos"
        Me.Txt_debitos.ReadOnly = True
        Me.Txt_debitos.Size = New System.Drawing.Size(100, 20)
        Me.Txt_debitos.TabIndex = 191
        Me.Txt_debitos.Text = "0"
        Me.Txt_debitos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_saldo
        '
        Me.Txt_saldo.BackColor = System.Drawing.Color.White
        Me.Txt_saldo.Location = New System.Drawing.Point(133, 210)
        Me.Txt_saldo.MaxLength = 100
        Me.Txt_saldo.Name = "Txt_saldo"
        Me.Txt_saldo.ReadOnly = True
        Me.Txt_saldo.Size = New System.Drawing.Size(100, 20)
        Me.Txt_saldo.TabIndex = 192
        Me.Txt_saldo.Text = "0"
        Me.Txt_saldo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(12, 214)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(71, 13)
        Me.Label3.TabIndex = 196
        Me.Label3.Text = "Saldo en caja"
        '
        'Txt_totalapertura
        '
        Me.Txt_totalapertura.BackColor = System.Drawing.Color.White
        Me.Txt_totalapertura.Location = New System.Drawing.Point(133, 150)
        Me.Txt_totalapertura.MaxLength = 100
        Me.Txt_totalapertura.Name = "Txt_totalapertura"
        Me.Txt_totalapertura.ReadOnly = True
        Me.Txt_totalapertura.Size = New System.Drawing.Size(100, 20)
        Me.Txt_totalapertura.TabIndex = 188
        Me.Txt_totalapertura.Text = "0"
        Me.Txt_totalapertura.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(12, 154)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(86, 13)
        Me.Label7.TabIndex = 195
        Me.Label7.Text = "Saldo total  inicio"
        '
        'Txt_montoapertura
        '
        Me.Txt_montoapertura.BackColor = System.Drawing.Color.White
        Me.Txt_montoapertura.Location = New System.Drawing.Point(133, 130)
        Me.Txt_montoapertura.MaxLength = 15
        Me.Txt_montoapertura.Name = "Txt_montoapertura"
        Me.Txt_montoapertura.ReadOnly = True
        Me.Txt_montoapertura.Size = New System.Drawing.Size(100, 20)
        Me.Txt_montoapertura.TabIndex = 187
        Me.Txt_montoapertura.Text = "0"
        Me.Txt_montoapertura.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_saldoanterior
        '
        Me.Txt_saldoanterior.BackColor = System.Drawing.Color.White
        Me.Txt_saldoanterior.Location = New System.Drawing.Point(133, 110)
        Me.Txt_saldoanterior.MaxLength = 100
        Me.Txt_saldoanterior.Name = "Txt_saldoanterior"
        Me.Txt_saldoanterior.ReadOnly = True
        Me.Txt_saldoanterior.Size = New System.Drawing.Size(100, 20)
        Me.Txt_saldoanterior.TabIndex = 186
        Me.Txt_saldoanterior.Text = "0"
        Me.Txt_saldoanterior.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_comida
        '
        Me.Lbl_comida.AutoSize = True
        Me.Lbl_comida.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_comida.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_comida.Location = New System.Drawing.Point(12, 114)
        Me.Lbl_comida.Name = "Lbl_comida"
        Me.Lbl_comida.Size = New System.Drawing.Size(72, 13)
        Me.Lbl_comida.TabIndex = 194
        Me.Lbl_comida.Text = "Saldo anterior"
        '
        'Lbl_soborno
        '
        Me.Lbl_soborno.AutoSize = True
        Me.Lbl_soborno.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_soborno.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_soborno.Location = New System.Drawing.Point(12, 134)
        Me.Lbl_soborno.Name = "Lbl_soborno"
        Me.Lbl_soborno.Size = New System.Drawing.Size(60, 13)
        Me.Lbl_soborno.TabIndex = 193
        Me.Lbl_soborno.Text = "Saldo inicio"
        '
        'Txt_fecha
        '
        Me.Txt_fecha.BackColor = System.Drawing.Color.White
        Me.Txt_fecha.Location = New System.Drawing.Point(133, 90)
        Me.Txt_fecha.MaxLength = 70
        Me.Txt_fecha.Name = "Txt_fecha"
        Me.Txt_fecha.ReadOnly = True
        Me.Txt_fecha.Size = New System.Drawing.Size(100, 20)
        Me.Txt_fecha.TabIndex = 201
        '
        'Lbl_caleta
        '
        Me.Lbl_caleta.AutoSize = True
        Me.Lbl_caleta.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.Lbl_caleta.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Lbl_caleta.Location = New System.Drawing.Point(12, 94)
        Me.Lbl_caleta.Name = "Lbl_caleta"
        Me.Lbl_caleta.Size = New System.Drawing.Size(36, 13)
        Me.Lbl_caleta.TabIndex = 202
        Me.Lbl_caleta.Text = "Fecha"
        '
        'Cont_Transacciones
        '
        Me.Cont_Transacciones.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mnu_Anticiposviajes, Me.Mnu_Anticipossalrio, Me.Mnu_Gatosgenerales})
        Me.Cont_Transacciones.Name = "Cont_Transacciones"
        Me.Cont_Transacciones.Size = New System.Drawing.Size(265, 70)
        '
        'Mnu_Anticiposviajes
        '
        Me.Mnu_Anticiposviajes.Name = "Mnu_Anticiposviajes"
        Me.Mnu_Anticiposviajes.Size = New System.Drawing.Size(264, 22)
        Me.Mnu_Anticiposviajes.Text = "Anticipos de viajes"
        '
        'Mnu_Anticipossalrio
        '
        Me.Mnu_Anticipossalrio.Name = "Mnu_Anticipossalrio"
        Me.Mnu_Anticipossalrio.Size = New System.Drawing.Size(264, 22)
        Me.Mnu_Anticipossalrio.Text = "Anticipos de salario (Vale-Prestamo)"
        '
        'Mnu_Gatosgenerales
        '
        Me.Mnu_Gatosgenerales.Name = "Mnu_Gatosgenerales"
        Me.Mnu_Gatosgenerales.Size = New System.Drawing.Size(264, 22)
        Me.Mnu_Gatosgenerales.Text = "Gastos generales"
        '
        'ToolStrip_Transacciones
        '
        Me.ToolStrip_Transacciones.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip_Transacciones.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip_Transacciones.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel6, Me.ToolStripSeparator12, Me.Cbo_concepto_caja, Me.ToolStripLabel7, Me.ToolStripSeparator15, Me.Txt_CajaDesc_Hija, Me.ToolStripSeparator16, Me.Btn_BuscarCajasHijas, Me.ToolStripSeparator11, Me.ToolStripLabel9, Me.ToolStripSeparator22, Me.Txt_MontoCajaHija, Me.ToolStripSeparator17, Me.ToolStripLabel8, Me.Txt_Origen, Me.ToolStripSeparator13, Me.Btn_Agregar, Me.ToolStripSeparator19, Me.Btn_Anular, Me.ToolStripSeparator20})
        Me.ToolStrip_Transacciones.Location = New System.Drawing.Point(0, 248)
        Me.ToolStrip_Transacciones.Name = "ToolStrip_Transacciones"
        Me.ToolStrip_Transacciones.Size = New System.Drawing.Size(918, 25)
        Me.ToolStrip_Transacciones.TabIndex = 1050
        Me.ToolStrip_Transacciones.Text = "ToolStrip2"
        '
        'ToolStripLabel6
        '
        Me.ToolStripLabel6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.ToolStripLabel6.Name = "ToolStripLabel6"
        Me.ToolStripLabel6.Size = New System.Drawing.Size(61, 22)
        Me.ToolStripLabel6.Text = "Operación"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(6, 25)
        '
        'Cbo_concepto_caja
        '
        Me.Cbo_concepto_caja.BackColor = System.Drawing.Color.Silver
        Me.Cbo_concepto_caja.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_concepto_caja.Name = "Cbo_concepto_caja"
        Me.Cbo_concepto_caja.Size = New System.Drawing.Size(140, 25)
        '
        'ToolStripLabel7
        '
        Me.ToolStripLabel7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.ToolStripLabel7.Name = "ToolStripLabel7"
        Me.ToolStripLabel7.Size = New System.Drawing.Size(68, 22)
        Me.ToolStripLabel7.Text = "C. operativa"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(6, 25)
        '
        'Txt_CajaDesc_Hija
        '
        Me.Txt_CajaDesc_Hija.BackColor = System.Drawing.Color.Silver
        Me.Txt_CajaDesc_Hija.Enabled = False
        Me.Txt_CajaDesc_Hija.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Txt_CajaDesc_Hija.Name = "Txt_CajaDesc_Hija"
        Me.Txt_CajaDesc_Hija.Size = New System.Drawing.Size(160, 25)
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(6, 25)
        '
        'Btn_BuscarCajasHijas
        '
        Me.Btn_BuscarCajasHijas.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Btn_BuscarCajasHijas.Image = My.Resources.Resources.Lupa2
        Me.Btn_BuscarCajasHijas.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_BuscarCajasHijas.Name = "Btn_BuscarCajasHijas"
        Me.Btn_BuscarCajasHijas.Size = New System.Drawing.Size(23, 22)
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel9
        '
        Me.ToolStripLabel9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.ToolStripLabel9.Name = "ToolStripLabel9"
        Me.ToolStripLabel9.Size = New System.Drawing.Size(42, 22)
        Me.ToolStripLabel9.Text = "Monto"
        '
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        Me.ToolStripSeparator22.Size = New System.Drawing.Size(6, 25)
        '
        'Txt_MontoCajaHija
        '
        Me.Txt_MontoCajaHija.BackColor = System.Drawing.Color.White
        Me.Txt_MontoCajaHija.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Txt_MontoCajaHija.MaxLength = 15
        Me.Txt_MontoCajaHija.Name = "Txt_MontoCajaHija"
        Me.Txt_MontoCajaHija.Size = New System.Drawing.Size(80, 25)
        Me.Txt_MontoCajaHija.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel8
        '
        Me.ToolStripLabel8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.ToolStripLabel8.Name = "ToolStripLabel8"
        Me.ToolStripLabel8.Size = New System.Drawing.Size(46, 22)
        Me.ToolStripLabel8.Text = "Observ."
        '
        'Txt_Origen
        '
        Me.Txt_Origen.BackColor = System.Drawing.Color.White
        Me.Txt_Origen.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Txt_Origen.MaxLength = 100
        Me.Txt_Origen.Name = "Txt_Origen"
        Me.Txt_Origen.Size = New System.Drawing.Size(100, 25)
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(6, 25)
        '
        'Btn_Agregar
        '
        Me.Btn_Agregar.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Btn_Agregar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Btn_Agregar.Image = My.Resources.Resources.Agregar
        Me.Btn_Agregar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_Agregar.Name = "Btn_Agregar"
        Me.Btn_Agregar.Size = New System.Drawing.Size(66, 22)
        Me.Btn_Agregar.Text = "Agregar"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(6, 25)
        '
        'Btn_Anular
        '
        Me.Btn_Anular.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Btn_Anular.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Btn_Anular.Image = My.Resources.Resources.Eliminar1
        Me.Btn_Anular.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_Anular.Name = "Btn_Anular"
        Me.Btn_Anular.Size = New System.Drawing.Size(58, 22)
        Me.Btn_Anular.Text = "Anular"
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(6, 25)
        '
        'Frm_CajaO_Compacta
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(920, 654)
        Me.Controls.Add(Me.Btn_visualizar_tranf)
        Me.Controls.Add(Me.LblAperturaCierre)
        Me.Controls.Add(Me.Btn_BusquedaAperturaCierre)
        Me.Controls.Add(Me.Txt_AperturaCierre)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Lbl_soborno)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Lbl_comida)
        Me.Controls.Add(Me.Txt_saldo)
        Me.Controls.Add(Me.Txt_saldoanterior)
        Me.Controls.Add(Me.Txt_debitos)
        Me.Controls.Add(Me.Txt_montoapertura)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txt_transferido)
        Me.Controls.Add(Me.Txt_totalapertura)
        Me.Controls.Add(Me.Lbl_caleta)
        Me.Controls.Add(Me.Txt_fecha)
        Me.Controls.Add(Me.ToolStrip_Transacciones)
        Me.Controls.Add(Me.Grd_Busqueda)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txt_transferencia)
        Me.Controls.Add(Me.Txt_codigocaja)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Btn_buscarcaja)
        Me.Controls.Add(Me.Mensaje)
        Me.Controls.Add(Me.Txt_CajaDesc)
        Me.Controls.Add(Me.Lbl_AperturaCaja)
        Me.Controls.Add(Me.BindingNavigator1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(936, 693)
        Me.MinimumSize = New System.Drawing.Size(936, 693)
        Me.Name = "Frm_CajaO_Compacta"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gestion caja operativa"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator1.ResumeLayout(False)
        Me.BindingNavigator1.PerformLayout()
        CType(Me.Grd_Busqueda, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Mensaje.ResumeLayout(False)
        Me.Mensaje.PerformLayout()
        Me.Cont_Transacciones.ResumeLayout(False)
        Me.ToolStrip_Transacciones.ResumeLayout(False)
        Me.ToolStrip_Transacciones.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Btn_Procesar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Btn_Cancelar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigator1 As System.Windows.Forms.BindingNavigator
    Friend WithEvents BindingNavigatorSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel3 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel4 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Btn_BusquedaAperturaCierre As System.Windows.Forms.Button
    Friend WithEvents Txt_CajaDesc As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_AperturaCaja As System.Windows.Forms.Label
    Friend WithEvents Grd_Busqueda As System.Windows.Forms.DataGridView
    Friend WithEvents Txt_AperturaCierre As System.Windows.Forms.TextBox
    Friend WithEvents LblAperturaCierre As System.Windows.Forms.Label
    Friend WithEvents Btn_buscarcaja As System.Windows.Forms.Button
    Friend WithEvents Txt_codigocaja As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Btn_Imprimir As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Mensaje As System.Windows.Forms.StatusStrip
    Friend WithEvents Etiqueta As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lbl_estatus As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel5 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_transferido As System.Windows.Forms.TextBox
    Friend WithEvents Btn_visualizar_tranf As System.Windows.Forms.Button
    Friend WithEvents txt_transferencia As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Txt_debitos As System.Windows.Forms.TextBox
    Friend WithEvents Txt_saldo As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Txt_totalapertura As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Txt_montoapertura As System.Windows.Forms.TextBox
    Friend WithEvents Txt_saldoanterior As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_comida As System.Windows.Forms.Label
    Friend WithEvents Lbl_soborno As System.Windows.Forms.Label
    Friend WithEvents Btn_CerrarAnular As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Txt_fecha As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_caleta As System.Windows.Forms.Label
    Friend WithEvents Cont_Transacciones As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Mnu_Anticiposviajes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu_Anticipossalrio As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu_Gatosgenerales As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip_Transacciones As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel7 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Txt_CajaDesc_Hija As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Btn_BuscarCajasHijas As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel9 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator22 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Txt_MontoCajaHija As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Btn_Agregar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Btn_Anular As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator20 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Cbo_concepto_caja As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripLabel6 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Btn_Transacciones As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents AnticiposDeViajesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AnticiposDeSalarioValePrestamosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GastosGeneralesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripLabel8 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Txt_Origen As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
End Class
