Partial Class frmPrincipal
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

#Region " Código generado por el Diseñador de Windows Forms "
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPrincipal))
        Me.RibbonControl = New DevExpress.XtraBars.Ribbon.RibbonControl
        Me.ApplicationMenu1 = New DevExpress.XtraBars.Ribbon.ApplicationMenu(Me.components)
        Me.btnAcercade = New DevExpress.XtraBars.BarButtonItem
        Me.btnSalirdelSistema = New DevExpress.XtraBars.BarButtonItem
        Me.Image1616 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.btnClientes = New DevExpress.XtraBars.BarButtonItem
        Me.btnMaquinas = New DevExpress.XtraBars.BarButtonItem
        Me.btnOperarios = New DevExpress.XtraBars.BarButtonItem
        Me.btnOT = New DevExpress.XtraBars.BarButtonItem
        Me.btnProcesos = New DevExpress.XtraBars.BarButtonItem
        Me.btnInventarios = New DevExpress.XtraBars.BarButtonItem
        Me.btnInventariosPT = New DevExpress.XtraBars.BarButtonItem
        Me.btnProDiseno = New DevExpress.XtraBars.BarButtonItem
        Me.btnProFotomecanica = New DevExpress.XtraBars.BarButtonItem
        Me.btnMontaje = New DevExpress.XtraBars.BarButtonItem
        Me.btnInsolado = New DevExpress.XtraBars.BarButtonItem
        Me.btnConvertidora = New DevExpress.XtraBars.BarButtonItem
        Me.btnCorteInicial = New DevExpress.XtraBars.BarButtonItem
        Me.btnPrensa = New DevExpress.XtraBars.BarButtonItem
        Me.btnBarnizado = New DevExpress.XtraBars.BarButtonItem
        Me.btnHotStamping = New DevExpress.XtraBars.BarButtonItem
        Me.btnTroquelado = New DevExpress.XtraBars.BarButtonItem
        Me.btnEmparejado = New DevExpress.XtraBars.BarButtonItem
        Me.btnPegadoCajas = New DevExpress.XtraBars.BarButtonItem
        Me.btnCorteFinal = New DevExpress.XtraBars.BarButtonItem
        Me.btnEmpaquetado = New DevExpress.XtraBars.BarButtonItem
        Me.barUsuario = New DevExpress.XtraBars.BarStaticItem
        Me.barCompania = New DevExpress.XtraBars.BarStaticItem
        Me.barMes = New DevExpress.XtraBars.BarStaticItem
        Me.barTipoCambio = New DevExpress.XtraBars.BarStaticItem
        Me.barVersion = New DevExpress.XtraBars.BarStaticItem
        Me.btnProveedores = New DevExpress.XtraBars.BarButtonItem
        Me.btnTransportista = New DevExpress.XtraBars.BarButtonItem
        Me.btnFamilias = New DevExpress.XtraBars.BarButtonItem
        Me.btnUnidades = New DevExpress.XtraBars.BarButtonItem
        Me.btnTipoMovimiento = New DevExpress.XtraBars.BarButtonItem
        Me.btnBodega = New DevExpress.XtraBars.BarButtonItem
        Me.btnTipoCambio = New DevExpress.XtraBars.BarButtonItem
        Me.btnSolicitudCompra = New DevExpress.XtraBars.BarButtonItem
        Me.btnOrdenCompra = New DevExpress.XtraBars.BarButtonItem
        Me.btnEntradas = New DevExpress.XtraBars.BarButtonItem
        Me.btnSalidas = New DevExpress.XtraBars.BarButtonItem
        Me.btnListadoEntrada = New DevExpress.XtraBars.BarButtonItem
        Me.btnListadoSalida = New DevExpress.XtraBars.BarButtonItem
        Me.btnInventarioFisico = New DevExpress.XtraBars.BarButtonItem
        Me.btnCierreMensual = New DevExpress.XtraBars.BarButtonItem
        Me.btnGuias = New DevExpress.XtraBars.BarButtonItem
        Me.btnFacturas = New DevExpress.XtraBars.BarButtonItem
        Me.btnCertificadoCalidad = New DevExpress.XtraBars.BarButtonItem
        Me.btnPackingList = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonGroup2 = New DevExpress.XtraBars.BarButtonGroup
        Me.btnSuministro = New DevExpress.XtraBars.BarButtonItem
        Me.btnPTerminado = New DevExpress.XtraBars.BarButtonItem
        Me.smProductos = New DevExpress.XtraBars.BarSubItem
        Me.btnControlPagos = New DevExpress.XtraBars.BarButtonItem
        Me.btnCambiarClave = New DevExpress.XtraBars.BarButtonItem
        Me.btnEstadoCuenta = New DevExpress.XtraBars.BarButtonItem
        Me.btnEstadoCuentaProveedor = New DevExpress.XtraBars.BarButtonItem
        Me.btnEmisionLetra = New DevExpress.XtraBars.BarButtonItem
        Me.btnNotaDebito = New DevExpress.XtraBars.BarButtonItem
        Me.btnNotaCredito = New DevExpress.XtraBars.BarButtonItem
        Me.btnGuiaControlInterno = New DevExpress.XtraBars.BarButtonItem
        Me.btnEntSuministro = New DevExpress.XtraBars.BarButtonItem
        Me.btnEntProductoT = New DevExpress.XtraBars.BarButtonItem
        Me.smEntradas = New DevExpress.XtraBars.BarSubItem
        Me.btnVendedor = New DevExpress.XtraBars.BarButtonItem
        Me.btnConfiguracion = New DevExpress.XtraBars.BarButtonItem
        Me.btnDetalleLote = New DevExpress.XtraBars.BarButtonItem
        Me.btnConvertir = New DevExpress.XtraBars.BarButtonItem
        Me.beiReportes = New DevExpress.XtraBars.BarEditItem
        Me.cboReportes = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.btnModelo = New DevExpress.XtraBars.BarButtonItem
        Me.btnInventarioxTalla = New DevExpress.XtraBars.BarButtonItem
        Me.btnTipoPago = New DevExpress.XtraBars.BarButtonItem
        Me.btnColor = New DevExpress.XtraBars.BarButtonItem
        Me.btnSolicitudAlmacen = New DevExpress.XtraBars.BarButtonItem
        Me.btnConSolicitudPendiente = New DevExpress.XtraBars.BarButtonItem
        Me.btnConOrdenCompra = New DevExpress.XtraBars.BarButtonItem
        Me.btnControlProcesos = New DevExpress.XtraBars.BarButtonItem
        Me.btnArticulosFvence = New DevExpress.XtraBars.BarButtonItem
        Me.btnTalla = New DevExpress.XtraBars.BarButtonItem
        Me.btnMarca = New DevExpress.XtraBars.BarButtonItem
        Me.btnComprension = New DevExpress.XtraBars.BarButtonItem
        Me.btnGastos = New DevExpress.XtraBars.BarButtonItem
        Me.btnTipoDocumento = New DevExpress.XtraBars.BarButtonItem
        Me.Image3232 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibbonPage2 = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.RibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibbonPageGroup6 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibbonPage3 = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.RibbonPageGroup7 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibbonPageGroup8 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibbonStatusBar = New DevExpress.XtraBars.Ribbon.RibbonStatusBar
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.XtraTabbedMdiManager1 = New DevExpress.XtraTabbedMdi.XtraTabbedMdiManager(Me.components)
        Me.btnProforma = New DevExpress.XtraBars.BarButtonItem
        CType(Me.ApplicationMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1616, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboReportes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image3232, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabbedMdiManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.ApplicationButtonDropDownControl = Me.ApplicationMenu1
        Me.RibbonControl.ApplicationIcon = My.Resources.Resources.nerdherd35
        Me.RibbonControl.Images = Me.Image1616
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnClientes, Me.btnMaquinas, Me.btnOperarios, Me.btnOT, Me.btnProcesos, Me.btnSalirdelSistema, Me.btnInventarios, Me.btnInventariosPT, Me.btnProDiseno, Me.btnProFotomecanica, Me.btnMontaje, Me.btnInsolado, Me.btnConvertidora, Me.btnCorteInicial, Me.btnPrensa, Me.btnBarnizado, Me.btnHotStamping, Me.btnTroquelado, Me.btnEmparejado, Me.btnPegadoCajas, Me.btnCorteFinal, Me.btnEmpaquetado, Me.btnAcercade, Me.barUsuario, Me.barCompania, Me.barMes, Me.barTipoCambio, Me.barVersion, Me.btnProveedores, Me.btnTransportista, Me.btnFamilias, Me.btnUnidades, Me.btnTipoMovimiento, Me.btnBodega, Me.btnTipoCambio, Me.btnSolicitudCompra, Me.btnOrdenCompra, Me.btnEntradas, Me.btnSalidas, Me.btnListadoEntrada, Me.btnListadoSalida, Me.btnInventarioFisico, Me.btnCierreMensual, Me.btnGuias, Me.btnFacturas, Me.btnCertificadoCalidad, Me.btnPackingList, Me.BarButtonGroup2, Me.btnSuministro, Me.btnPTerminado, Me.smProductos, Me.btnControlPagos, Me.btnCambiarClave, Me.btnEstadoCuenta, Me.btnEstadoCuentaProveedor, Me.btnEmisionLetra, Me.btnNotaDebito, Me.btnNotaCredito, Me.btnGuiaControlInterno, Me.btnEntSuministro, Me.btnEntProductoT, Me.smEntradas, Me.btnVendedor, Me.btnConfiguracion, Me.btnDetalleLote, Me.btnConvertir, Me.beiReportes, Me.btnModelo, Me.btnInventarioxTalla, Me.btnTipoPago, Me.btnColor, Me.btnSolicitudAlmacen, Me.btnConSolicitudPendiente, Me.btnConOrdenCompra, Me.btnControlProcesos, Me.btnArticulosFvence, Me.btnTalla, Me.btnMarca, Me.btnComprension, Me.btnGastos, Me.btnTipoDocumento, Me.btnProforma})
        Me.RibbonControl.LargeImages = Me.Image3232
        Me.RibbonControl.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl.MaxItemId = 93
        Me.RibbonControl.Name = "RibbonControl"
        Me.RibbonControl.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1, Me.RibbonPage2, Me.RibbonPage3})
        Me.RibbonControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.cboReportes})
        Me.RibbonControl.SelectedPage = Me.RibbonPage2
        Me.RibbonControl.Size = New System.Drawing.Size(917, 148)
        Me.RibbonControl.StatusBar = Me.RibbonStatusBar
        Me.RibbonControl.Toolbar.ItemLinks.Add(Me.btnConfiguracion)
        Me.RibbonControl.Toolbar.ItemLinks.Add(Me.btnCambiarClave)
        '
        'ApplicationMenu1
        '
        Me.ApplicationMenu1.BottomPaneControlContainer = Nothing
        Me.ApplicationMenu1.ItemLinks.Add(Me.btnAcercade)
        Me.ApplicationMenu1.ItemLinks.Add(Me.btnSalirdelSistema)
        Me.ApplicationMenu1.Name = "ApplicationMenu1"
        Me.ApplicationMenu1.Ribbon = Me.RibbonControl
        Me.ApplicationMenu1.RightPaneControlContainer = Nothing
        '
        'btnAcercade
        '
        Me.btnAcercade.Caption = "Acerca de RenvaDor Software"
        Me.btnAcercade.Id = 27
        Me.btnAcercade.LargeImageIndex = 18
        Me.btnAcercade.Name = "btnAcercade"
        '
        'btnSalirdelSistema
        '
        Me.btnSalirdelSistema.Caption = "Salir del Sistema"
        Me.btnSalirdelSistema.Id = 7
        Me.btnSalirdelSistema.LargeImageIndex = 7
        Me.btnSalirdelSistema.Name = "btnSalirdelSistema"
        Me.btnSalirdelSistema.RibbonStyle = CType((DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText _
                    Or DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithoutText), DevExpress.XtraBars.Ribbon.RibbonItemStyles)
        '
        'Image1616
        '
        Me.Image1616.ImageStream = CType(resources.GetObject("Image1616.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.Image1616.Images.SetKeyName(0, "Shutdown.png")
        Me.Image1616.Images.SetKeyName(1, "Security_Firewall_ON.png")
        Me.Image1616.Images.SetKeyName(2, "User 7 Security.png")
        Me.Image1616.Images.SetKeyName(3, "User 7.png")
        Me.Image1616.Images.SetKeyName(4, "Calendar.png")
        Me.Image1616.Images.SetKeyName(5, "Sign Dollar 2.png")
        Me.Image1616.Images.SetKeyName(6, "Sign Dollar.png")
        Me.Image1616.Images.SetKeyName(7, "Building.png")
        Me.Image1616.Images.SetKeyName(8, "Certificate.png")
        Me.Image1616.Images.SetKeyName(9, "Alarm.png")
        '
        'btnClientes
        '
        Me.btnClientes.Caption = "Clientes"
        Me.btnClientes.Id = 1
        Me.btnClientes.LargeImageIndex = 19
        Me.btnClientes.Name = "btnClientes"
        '
        'btnMaquinas
        '
        Me.btnMaquinas.Caption = "Maquinas"
        Me.btnMaquinas.Id = 3
        Me.btnMaquinas.LargeImageIndex = 4
        Me.btnMaquinas.Name = "btnMaquinas"
        '
        'btnOperarios
        '
        Me.btnOperarios.Caption = "Operarios"
        Me.btnOperarios.Id = 4
        Me.btnOperarios.LargeImageIndex = 1
        Me.btnOperarios.Name = "btnOperarios"
        '
        'btnOT
        '
        Me.btnOT.Caption = "Orden de Trabajo"
        Me.btnOT.Id = 5
        Me.btnOT.LargeImageIndex = 6
        Me.btnOT.Name = "btnOT"
        '
        'btnProcesos
        '
        Me.btnProcesos.Caption = "Procesos"
        Me.btnProcesos.Id = 6
        Me.btnProcesos.LargeImageIndex = 2
        Me.btnProcesos.Name = "btnProcesos"
        '
        'btnInventarios
        '
        Me.btnInventarios.Caption = "Inventarios"
        Me.btnInventarios.Id = 8
        Me.btnInventarios.LargeImageIndex = 8
        Me.btnInventarios.Name = "btnInventarios"
        '
        'btnInventariosPT
        '
        Me.btnInventariosPT.Caption = "Inventarios(Producto Terminado)"
        Me.btnInventariosPT.Id = 11
        Me.btnInventariosPT.LargeImageIndex = 9
        Me.btnInventariosPT.Name = "btnInventariosPT"
        '
        'btnProDiseno
        '
        Me.btnProDiseno.Caption = "Diseno"
        Me.btnProDiseno.Id = 12
        Me.btnProDiseno.LargeImageIndex = 17
        Me.btnProDiseno.Name = "btnProDiseno"
        '
        'btnProFotomecanica
        '
        Me.btnProFotomecanica.Caption = "Fotomecanica"
        Me.btnProFotomecanica.Id = 14
        Me.btnProFotomecanica.LargeImageIndex = 12
        Me.btnProFotomecanica.Name = "btnProFotomecanica"
        '
        'btnMontaje
        '
        Me.btnMontaje.Caption = "Montaje"
        Me.btnMontaje.Id = 15
        Me.btnMontaje.LargeImageIndex = 12
        Me.btnMontaje.Name = "btnMontaje"
        '
        'btnInsolado
        '
        Me.btnInsolado.Caption = "Insolado de Placas"
        Me.btnInsolado.Id = 16
        Me.btnInsolado.LargeImageIndex = 12
        Me.btnInsolado.Name = "btnInsolado"
        '
        'btnConvertidora
        '
        Me.btnConvertidora.Caption = "Convertidora"
        Me.btnConvertidora.Id = 17
        Me.btnConvertidora.LargeImageIndex = 12
        Me.btnConvertidora.Name = "btnConvertidora"
        '
        'btnCorteInicial
        '
        Me.btnCorteInicial.Caption = "Corte Inicial"
        Me.btnCorteInicial.Id = 18
        Me.btnCorteInicial.LargeImageIndex = 12
        Me.btnCorteInicial.Name = "btnCorteInicial"
        '
        'btnPrensa
        '
        Me.btnPrensa.Caption = "Prensa"
        Me.btnPrensa.Id = 19
        Me.btnPrensa.LargeImageIndex = 12
        Me.btnPrensa.Name = "btnPrensa"
        '
        'btnBarnizado
        '
        Me.btnBarnizado.Caption = "Barnizado"
        Me.btnBarnizado.Id = 20
        Me.btnBarnizado.LargeImageIndex = 14
        Me.btnBarnizado.Name = "btnBarnizado"
        '
        'btnHotStamping
        '
        Me.btnHotStamping.Caption = "Hot Stamping"
        Me.btnHotStamping.Id = 21
        Me.btnHotStamping.LargeImageIndex = 15
        Me.btnHotStamping.Name = "btnHotStamping"
        '
        'btnTroquelado
        '
        Me.btnTroquelado.Caption = "Troquelado"
        Me.btnTroquelado.Id = 22
        Me.btnTroquelado.LargeImageIndex = 12
        Me.btnTroquelado.Name = "btnTroquelado"
        '
        'btnEmparejado
        '
        Me.btnEmparejado.Caption = "Emparejado"
        Me.btnEmparejado.Id = 23
        Me.btnEmparejado.LargeImageIndex = 16
        Me.btnEmparejado.Name = "btnEmparejado"
        '
        'btnPegadoCajas
        '
        Me.btnPegadoCajas.Caption = "Pegado de Cajas"
        Me.btnPegadoCajas.Id = 24
        Me.btnPegadoCajas.LargeImageIndex = 12
        Me.btnPegadoCajas.Name = "btnPegadoCajas"
        '
        'btnCorteFinal
        '
        Me.btnCorteFinal.Caption = "Corte Final"
        Me.btnCorteFinal.Id = 25
        Me.btnCorteFinal.LargeImageIndex = 12
        Me.btnCorteFinal.Name = "btnCorteFinal"
        '
        'btnEmpaquetado
        '
        Me.btnEmpaquetado.Caption = "Empaquetado"
        Me.btnEmpaquetado.Id = 26
        Me.btnEmpaquetado.LargeImageIndex = 13
        Me.btnEmpaquetado.Name = "btnEmpaquetado"
        '
        'barUsuario
        '
        Me.barUsuario.Id = 28
        Me.barUsuario.ImageIndex = 3
        Me.barUsuario.Name = "barUsuario"
        Me.barUsuario.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'barCompania
        '
        Me.barCompania.Id = 29
        Me.barCompania.ImageIndex = 7
        Me.barCompania.Name = "barCompania"
        Me.barCompania.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'barMes
        '
        Me.barMes.Id = 30
        Me.barMes.ImageIndex = 4
        Me.barMes.Name = "barMes"
        Me.barMes.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'barTipoCambio
        '
        Me.barTipoCambio.Id = 31
        Me.barTipoCambio.ImageIndex = 6
        Me.barTipoCambio.Name = "barTipoCambio"
        Me.barTipoCambio.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'barVersion
        '
        Me.barVersion.Id = 32
        Me.barVersion.ImageIndex = 8
        Me.barVersion.Name = "barVersion"
        Me.barVersion.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'btnProveedores
        '
        Me.btnProveedores.Caption = "Proveedores"
        Me.btnProveedores.Id = 33
        Me.btnProveedores.LargeImageIndex = 0
        Me.btnProveedores.Name = "btnProveedores"
        '
        'btnTransportista
        '
        Me.btnTransportista.Caption = "Transportista"
        Me.btnTransportista.Id = 34
        Me.btnTransportista.LargeImageIndex = 1
        Me.btnTransportista.Name = "btnTransportista"
        '
        'btnFamilias
        '
        Me.btnFamilias.Caption = "Familias"
        Me.btnFamilias.Id = 35
        Me.btnFamilias.LargeImageIndex = 12
        Me.btnFamilias.Name = "btnFamilias"
        '
        'btnUnidades
        '
        Me.btnUnidades.Caption = "Unidades"
        Me.btnUnidades.Id = 36
        Me.btnUnidades.LargeImageIndex = 42
        Me.btnUnidades.Name = "btnUnidades"
        '
        'btnTipoMovimiento
        '
        Me.btnTipoMovimiento.Caption = "Tipo de Movimiento"
        Me.btnTipoMovimiento.Id = 37
        Me.btnTipoMovimiento.LargeImageIndex = 26
        Me.btnTipoMovimiento.Name = "btnTipoMovimiento"
        '
        'btnBodega
        '
        Me.btnBodega.Caption = "Bodega"
        Me.btnBodega.Id = 38
        Me.btnBodega.LargeImageIndex = 38
        Me.btnBodega.Name = "btnBodega"
        '
        'btnTipoCambio
        '
        Me.btnTipoCambio.Caption = "Tipo de Cambio"
        Me.btnTipoCambio.Id = 39
        Me.btnTipoCambio.LargeImageIndex = 37
        Me.btnTipoCambio.Name = "btnTipoCambio"
        '
        'btnSolicitudCompra
        '
        Me.btnSolicitudCompra.Caption = "Requerimiento"
        Me.btnSolicitudCompra.Id = 40
        Me.btnSolicitudCompra.LargeImageIndex = 21
        Me.btnSolicitudCompra.Name = "btnSolicitudCompra"
        '
        'btnOrdenCompra
        '
        Me.btnOrdenCompra.Caption = "Orden de Compra"
        Me.btnOrdenCompra.Id = 41
        Me.btnOrdenCompra.LargeImageIndex = 20
        Me.btnOrdenCompra.Name = "btnOrdenCompra"
        '
        'btnEntradas
        '
        Me.btnEntradas.Caption = "Entradas"
        Me.btnEntradas.Id = 42
        Me.btnEntradas.LargeImageIndex = 30
        Me.btnEntradas.Name = "btnEntradas"
        '
        'btnSalidas
        '
        Me.btnSalidas.Caption = "Salidas"
        Me.btnSalidas.Id = 43
        Me.btnSalidas.LargeImageIndex = 31
        Me.btnSalidas.Name = "btnSalidas"
        '
        'btnListadoEntrada
        '
        Me.btnListadoEntrada.Caption = "Entrada Individual"
        Me.btnListadoEntrada.Id = 44
        Me.btnListadoEntrada.LargeImageIndex = 23
        Me.btnListadoEntrada.Name = "btnListadoEntrada"
        '
        'btnListadoSalida
        '
        Me.btnListadoSalida.Caption = "Salida Individual"
        Me.btnListadoSalida.Id = 45
        Me.btnListadoSalida.LargeImageIndex = 24
        Me.btnListadoSalida.Name = "btnListadoSalida"
        '
        'btnInventarioFisico
        '
        Me.btnInventarioFisico.Caption = "Inventario Fisico"
        Me.btnInventarioFisico.Id = 46
        Me.btnInventarioFisico.LargeImageIndex = 32
        Me.btnInventarioFisico.Name = "btnInventarioFisico"
        '
        'btnCierreMensual
        '
        Me.btnCierreMensual.Caption = "Cierre Mensual"
        Me.btnCierreMensual.Id = 47
        Me.btnCierreMensual.LargeImageIndex = 33
        Me.btnCierreMensual.Name = "btnCierreMensual"
        '
        'btnGuias
        '
        Me.btnGuias.Caption = "Guias"
        Me.btnGuias.Id = 48
        Me.btnGuias.LargeImageIndex = 39
        Me.btnGuias.Name = "btnGuias"
        '
        'btnFacturas
        '
        Me.btnFacturas.Caption = "Facturas"
        Me.btnFacturas.Id = 49
        Me.btnFacturas.LargeImageIndex = 39
        Me.btnFacturas.Name = "btnFacturas"
        '
        'btnCertificadoCalidad
        '
        Me.btnCertificadoCalidad.Caption = "Certificado de Calidad"
        Me.btnCertificadoCalidad.Id = 50
        Me.btnCertificadoCalidad.LargeImageIndex = 45
        Me.btnCertificadoCalidad.Name = "btnCertificadoCalidad"
        '
        'btnPackingList
        '
        Me.btnPackingList.Caption = "Packing List"
        Me.btnPackingList.Id = 51
        Me.btnPackingList.LargeImageIndex = 41
        Me.btnPackingList.Name = "btnPackingList"
        '
        'BarButtonGroup2
        '
        Me.BarButtonGroup2.Caption = "BarButtonGroup2"
        Me.BarButtonGroup2.Id = 54
        Me.BarButtonGroup2.Name = "BarButtonGroup2"
        '
        'btnSuministro
        '
        Me.btnSuministro.Caption = "Suministros"
        Me.btnSuministro.Id = 55
        Me.btnSuministro.Name = "btnSuministro"
        '
        'btnPTerminado
        '
        Me.btnPTerminado.Caption = "Producto Terminado"
        Me.btnPTerminado.Id = 56
        Me.btnPTerminado.Name = "btnPTerminado"
        '
        'smProductos
        '
        Me.smProductos.Caption = "Productos"
        Me.smProductos.Hint = "Registro de Productos"
        Me.smProductos.Id = 57
        Me.smProductos.LargeImageIndex = 5
        Me.smProductos.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnSuministro), New DevExpress.XtraBars.LinkPersistInfo(Me.btnPTerminado)})
        Me.smProductos.Name = "smProductos"
        '
        'btnControlPagos
        '
        Me.btnControlPagos.Caption = "Control de Pagos"
        Me.btnControlPagos.Id = 58
        Me.btnControlPagos.LargeImageIndex = 47
        Me.btnControlPagos.Name = "btnControlPagos"
        '
        'btnCambiarClave
        '
        Me.btnCambiarClave.Caption = "Cambiar Clave"
        Me.btnCambiarClave.Hint = "Cambiar Clave de Usuario"
        Me.btnCambiarClave.Id = 59
        Me.btnCambiarClave.ImageIndex = 2
        Me.btnCambiarClave.Name = "btnCambiarClave"
        '
        'btnEstadoCuenta
        '
        Me.btnEstadoCuenta.Caption = "Estado de Cuenta Cliente"
        Me.btnEstadoCuenta.Id = 60
        Me.btnEstadoCuenta.LargeImageIndex = 48
        Me.btnEstadoCuenta.Name = "btnEstadoCuenta"
        '
        'btnEstadoCuentaProveedor
        '
        Me.btnEstadoCuentaProveedor.Caption = "Estado de Cuenta Proveedor"
        Me.btnEstadoCuentaProveedor.Id = 62
        Me.btnEstadoCuentaProveedor.LargeImageIndex = 48
        Me.btnEstadoCuentaProveedor.Name = "btnEstadoCuentaProveedor"
        '
        'btnEmisionLetra
        '
        Me.btnEmisionLetra.Caption = "Letras"
        Me.btnEmisionLetra.Id = 63
        Me.btnEmisionLetra.LargeImageIndex = 36
        Me.btnEmisionLetra.Name = "btnEmisionLetra"
        '
        'btnNotaDebito
        '
        Me.btnNotaDebito.Caption = "Nota de Debito"
        Me.btnNotaDebito.Id = 64
        Me.btnNotaDebito.LargeImageIndex = 36
        Me.btnNotaDebito.Name = "btnNotaDebito"
        '
        'btnNotaCredito
        '
        Me.btnNotaCredito.Caption = "Nota de Credito"
        Me.btnNotaCredito.Id = 65
        Me.btnNotaCredito.LargeImageIndex = 36
        Me.btnNotaCredito.Name = "btnNotaCredito"
        '
        'btnGuiaControlInterno
        '
        Me.btnGuiaControlInterno.Caption = "Guia Control I."
        Me.btnGuiaControlInterno.Id = 66
        Me.btnGuiaControlInterno.LargeImageIndex = 39
        Me.btnGuiaControlInterno.Name = "btnGuiaControlInterno"
        '
        'btnEntSuministro
        '
        Me.btnEntSuministro.Caption = "Entrada Suministros"
        Me.btnEntSuministro.Id = 67
        Me.btnEntSuministro.Name = "btnEntSuministro"
        '
        'btnEntProductoT
        '
        Me.btnEntProductoT.Caption = "Entrada Producto Terminado"
        Me.btnEntProductoT.Id = 68
        Me.btnEntProductoT.Name = "btnEntProductoT"
        '
        'smEntradas
        '
        Me.smEntradas.Caption = "Entradas"
        Me.smEntradas.Id = 69
        Me.smEntradas.LargeImageIndex = 30
        Me.smEntradas.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnEntSuministro), New DevExpress.XtraBars.LinkPersistInfo(Me.btnEntProductoT)})
        Me.smEntradas.Name = "smEntradas"
        '
        'btnVendedor
        '
        Me.btnVendedor.Caption = "Vendedor"
        Me.btnVendedor.Id = 71
        Me.btnVendedor.LargeImageIndex = 49
        Me.btnVendedor.Name = "btnVendedor"
        '
        'btnConfiguracion
        '
        Me.btnConfiguracion.Caption = "Configuracion"
        Me.btnConfiguracion.Id = 72
        Me.btnConfiguracion.ImageIndex = 9
        Me.btnConfiguracion.Name = "btnConfiguracion"
        '
        'btnDetalleLote
        '
        Me.btnDetalleLote.Caption = "Detalle de Lote"
        Me.btnDetalleLote.Id = 73
        Me.btnDetalleLote.LargeImageIndex = 41
        Me.btnDetalleLote.Name = "btnDetalleLote"
        '
        'btnConvertir
        '
        Me.btnConvertir.Caption = "Convertir"
        Me.btnConvertir.Id = 74
        Me.btnConvertir.LargeImageIndex = 35
        Me.btnConvertir.Name = "btnConvertir"
        '
        'beiReportes
        '
        Me.beiReportes.Caption = "Reportes"
        Me.beiReportes.Edit = Me.cboReportes
        Me.beiReportes.Id = 77
        Me.beiReportes.LargeImageIndex = 50
        Me.beiReportes.Name = "beiReportes"
        Me.beiReportes.Width = 250
        '
        'cboReportes
        '
        Me.cboReportes.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboReportes.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("TIP_CODIGO", "Cod.", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("TIP_DESCRIPCION", "Reporte")})
        Me.cboReportes.DropDownRows = 10
        Me.cboReportes.Name = "cboReportes"
        Me.cboReportes.NullText = "[Seleccione un Reporte]"
        Me.cboReportes.ShowFooter = False
        '
        'btnModelo
        '
        Me.btnModelo.Caption = "Modelo"
        Me.btnModelo.Id = 78
        Me.btnModelo.LargeImageIndex = 5
        Me.btnModelo.Name = "btnModelo"
        '
        'btnInventarioxTalla
        '
        Me.btnInventarioxTalla.Caption = "Inventario x Talla"
        Me.btnInventarioxTalla.Id = 79
        Me.btnInventarioxTalla.LargeImageIndex = 41
        Me.btnInventarioxTalla.Name = "btnInventarioxTalla"
        '
        'btnTipoPago
        '
        Me.btnTipoPago.Caption = "Tipo de Pago"
        Me.btnTipoPago.Id = 80
        Me.btnTipoPago.LargeImageIndex = 50
        Me.btnTipoPago.Name = "btnTipoPago"
        '
        'btnColor
        '
        Me.btnColor.Caption = "Color"
        Me.btnColor.Id = 81
        Me.btnColor.LargeImageIndex = 17
        Me.btnColor.Name = "btnColor"
        '
        'btnSolicitudAlmacen
        '
        Me.btnSolicitudAlmacen.Caption = "Solicitud de Almacen"
        Me.btnSolicitudAlmacen.Id = 82
        Me.btnSolicitudAlmacen.LargeImageIndex = 8
        Me.btnSolicitudAlmacen.Name = "btnSolicitudAlmacen"
        '
        'btnConSolicitudPendiente
        '
        Me.btnConSolicitudPendiente.Caption = "Solcititud Requerimiento"
        Me.btnConSolicitudPendiente.Id = 83
        Me.btnConSolicitudPendiente.LargeImageIndex = 50
        Me.btnConSolicitudPendiente.Name = "btnConSolicitudPendiente"
        '
        'btnConOrdenCompra
        '
        Me.btnConOrdenCompra.Caption = "Orden de Compra"
        Me.btnConOrdenCompra.Id = 84
        Me.btnConOrdenCompra.LargeImageIndex = 21
        Me.btnConOrdenCompra.Name = "btnConOrdenCompra"
        '
        'btnControlProcesos
        '
        Me.btnControlProcesos.Caption = "Control Procesos"
        Me.btnControlProcesos.Id = 85
        Me.btnControlProcesos.LargeImageIndex = 3
        Me.btnControlProcesos.Name = "btnControlProcesos"
        '
        'btnArticulosFvence
        '
        Me.btnArticulosFvence.Caption = "Vencimientos"
        Me.btnArticulosFvence.Id = 86
        Me.btnArticulosFvence.LargeImageIndex = 16
        Me.btnArticulosFvence.Name = "btnArticulosFvence"
        '
        'btnTalla
        '
        Me.btnTalla.Caption = "Talla"
        Me.btnTalla.Id = 87
        Me.btnTalla.LargeImageIndex = 3
        Me.btnTalla.Name = "btnTalla"
        '
        'btnMarca
        '
        Me.btnMarca.Caption = "Marca"
        Me.btnMarca.Id = 88
        Me.btnMarca.LargeImageIndex = 3
        Me.btnMarca.Name = "btnMarca"
        '
        'btnComprension
        '
        Me.btnComprension.Caption = "Comprension"
        Me.btnComprension.Id = 89
        Me.btnComprension.LargeImageIndex = 3
        Me.btnComprension.Name = "btnComprension"
        '
        'btnGastos
        '
        Me.btnGastos.Caption = "Registro Gastos"
        Me.btnGastos.Id = 90
        Me.btnGastos.LargeImageIndex = 19
        Me.btnGastos.Name = "btnGastos"
        '
        'btnTipoDocumento
        '
        Me.btnTipoDocumento.Caption = "Tipo de Documento"
        Me.btnTipoDocumento.Id = 91
        Me.btnTipoDocumento.LargeImageIndex = 26
        Me.btnTipoDocumento.Name = "btnTipoDocumento"
        '
        'Image3232
        '
        Me.Image3232.ImageSize = New System.Drawing.Size(32, 32)
        Me.Image3232.ImageStream = CType(resources.GetObject("Image3232.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.Image3232.Images.SetKeyName(0, "Group 3.png")
        Me.Image3232.Images.SetKeyName(1, "User 10.png")
        Me.Image3232.Images.SetKeyName(2, "gprename.png")
        Me.Image3232.Images.SetKeyName(3, "preferences-desktop-personal.png")
        Me.Image3232.Images.SetKeyName(4, "Internet-Explorer.png")
        Me.Image3232.Images.SetKeyName(5, "1211767476.png")
        Me.Image3232.Images.SetKeyName(6, "note_edit.png")
        Me.Image3232.Images.SetKeyName(7, "Shutdown.png")
        Me.Image3232.Images.SetKeyName(8, "shelf.png")
        Me.Image3232.Images.SetKeyName(9, "Documents.png")
        Me.Image3232.Images.SetKeyName(10, "Resource-Hacker.png")
        Me.Image3232.Images.SetKeyName(11, "applications-development.png")
        Me.Image3232.Images.SetKeyName(12, "engranajes.png")
        Me.Image3232.Images.SetKeyName(13, "Box_Full.png")
        Me.Image3232.Images.SetKeyName(14, "Paint.png")
        Me.Image3232.Images.SetKeyName(15, "Stamping.png")
        Me.Image3232.Images.SetKeyName(16, "edit-cut.png")
        Me.Image3232.Images.SetKeyName(17, "applications-graphics.png")
        Me.Image3232.Images.SetKeyName(18, "Security_Firewall_ON.png")
        Me.Image3232.Images.SetKeyName(19, "Group Chat.png")
        Me.Image3232.Images.SetKeyName(20, "User List.png")
        Me.Image3232.Images.SetKeyName(21, "Clipboard Edit.png")
        Me.Image3232.Images.SetKeyName(22, "Document Forward.png")
        Me.Image3232.Images.SetKeyName(23, "Documents Forward.png")
        Me.Image3232.Images.SetKeyName(24, "Documents Back.png")
        Me.Image3232.Images.SetKeyName(25, "Tools 4.png")
        Me.Image3232.Images.SetKeyName(26, "CardHolder 2.png")
        Me.Image3232.Images.SetKeyName(27, "Mathematics.png")
        Me.Image3232.Images.SetKeyName(28, "Check Book.png")
        Me.Image3232.Images.SetKeyName(29, "Barcode.png")
        Me.Image3232.Images.SetKeyName(30, "Mail Inbox Into.png")
        Me.Image3232.Images.SetKeyName(31, "Mail Inbox Out 2.png")
        Me.Image3232.Images.SetKeyName(32, "Medical Invoice Flat Edit 2.png")
        Me.Image3232.Images.SetKeyName(33, "Cabinet 3 Security.png")
        Me.Image3232.Images.SetKeyName(34, "Cabinet 2 Security.png")
        Me.Image3232.Images.SetKeyName(35, "Bandage Rolls.png")
        Me.Image3232.Images.SetKeyName(36, "SpreadSheet Check.png")
        Me.Image3232.Images.SetKeyName(37, "Sign Dollar.png")
        Me.Image3232.Images.SetKeyName(38, "Bank 2 Check.png")
        Me.Image3232.Images.SetKeyName(39, "Medical Invoice 3D Check.png")
        Me.Image3232.Images.SetKeyName(40, "Textile.png")
        Me.Image3232.Images.SetKeyName(41, "Black List.png")
        Me.Image3232.Images.SetKeyName(42, "Allergy Vials.png")
        Me.Image3232.Images.SetKeyName(43, "Transportation.png")
        Me.Image3232.Images.SetKeyName(44, "Certificado.png")
        Me.Image3232.Images.SetKeyName(45, "Certificado2.png")
        Me.Image3232.Images.SetKeyName(46, "User 7 Security.png")
        Me.Image3232.Images.SetKeyName(47, "Money Bag 2.png")
        Me.Image3232.Images.SetKeyName(48, "Card Swiper.png")
        Me.Image3232.Images.SetKeyName(49, "Accountant 2.png")
        Me.Image3232.Images.SetKeyName(50, "Report.png")
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2, Me.RibbonPageGroup3})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Mantenimiento"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnClientes)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnProveedores)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnVendedor)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnTransportista)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnOperarios)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        Me.RibbonPageGroup1.Text = "Clientes"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.ItemLinks.Add(Me.smProductos)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnDetalleLote)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnFamilias)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnUnidades)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnTalla)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnMarca)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnColor)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnModelo)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnComprension)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        Me.RibbonPageGroup2.Text = "Productos"
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnMaquinas)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnTipoDocumento)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnTipoPago)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnTipoMovimiento)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnTipoCambio)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnGastos)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnBodega)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.ShowCaptionButton = False
        '
        'RibbonPage2
        '
        Me.RibbonPage2.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup5, Me.RibbonPageGroup4, Me.RibbonPageGroup6})
        Me.RibbonPage2.Name = "RibbonPage2"
        Me.RibbonPage2.Text = "Trasacciones"
        '
        'RibbonPageGroup5
        '
        Me.RibbonPageGroup5.ItemLinks.Add(Me.btnSolicitudCompra)
        Me.RibbonPageGroup5.ItemLinks.Add(Me.btnOrdenCompra)
        Me.RibbonPageGroup5.ItemLinks.Add(Me.btnSolicitudAlmacen)
        Me.RibbonPageGroup5.ItemLinks.Add(Me.smEntradas)
        Me.RibbonPageGroup5.ItemLinks.Add(Me.btnSalidas)
        Me.RibbonPageGroup5.ItemLinks.Add(Me.btnInventarioFisico)
        Me.RibbonPageGroup5.Name = "RibbonPageGroup5"
        Me.RibbonPageGroup5.Text = "Logistica"
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnProforma)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnGuias)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnFacturas)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnEmisionLetra)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnNotaDebito)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnNotaCredito)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnGuiaControlInterno)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnPackingList)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnCertificadoCalidad)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.Text = "Despacho"
        '
        'RibbonPageGroup6
        '
        Me.RibbonPageGroup6.ItemLinks.Add(Me.btnOT)
        Me.RibbonPageGroup6.ItemLinks.Add(Me.btnConvertir)
        Me.RibbonPageGroup6.ItemLinks.Add(Me.btnProcesos)
        Me.RibbonPageGroup6.ItemLinks.Add(Me.btnCierreMensual)
        Me.RibbonPageGroup6.ItemLinks.Add(Me.btnControlPagos)
        Me.RibbonPageGroup6.Name = "RibbonPageGroup6"
        Me.RibbonPageGroup6.Text = "Produccion"
        '
        'RibbonPage3
        '
        Me.RibbonPage3.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup7, Me.RibbonPageGroup8})
        Me.RibbonPage3.Name = "RibbonPage3"
        Me.RibbonPage3.Text = "Consultas"
        '
        'RibbonPageGroup7
        '
        Me.RibbonPageGroup7.ItemLinks.Add(Me.btnInventarios)
        Me.RibbonPageGroup7.ItemLinks.Add(Me.btnInventariosPT)
        Me.RibbonPageGroup7.ItemLinks.Add(Me.btnInventarioxTalla)
        Me.RibbonPageGroup7.ItemLinks.Add(Me.btnConSolicitudPendiente)
        Me.RibbonPageGroup7.ItemLinks.Add(Me.btnConOrdenCompra)
        Me.RibbonPageGroup7.ItemLinks.Add(Me.btnControlProcesos)
        Me.RibbonPageGroup7.ItemLinks.Add(Me.btnArticulosFvence)
        Me.RibbonPageGroup7.Name = "RibbonPageGroup7"
        Me.RibbonPageGroup7.ShowCaptionButton = False
        Me.RibbonPageGroup7.Text = "Consultas"
        '
        'RibbonPageGroup8
        '
        Me.RibbonPageGroup8.ItemLinks.Add(Me.btnEstadoCuenta)
        Me.RibbonPageGroup8.ItemLinks.Add(Me.btnEstadoCuentaProveedor)
        Me.RibbonPageGroup8.ItemLinks.Add(Me.beiReportes)
        Me.RibbonPageGroup8.Name = "RibbonPageGroup8"
        Me.RibbonPageGroup8.Text = "Seguimiento y Control de Procesos"
        '
        'RibbonStatusBar
        '
        Me.RibbonStatusBar.ItemLinks.Add(Me.barUsuario)
        Me.RibbonStatusBar.ItemLinks.Add(Me.barCompania)
        Me.RibbonStatusBar.ItemLinks.Add(Me.barMes)
        Me.RibbonStatusBar.ItemLinks.Add(Me.barTipoCambio)
        Me.RibbonStatusBar.ItemLinks.Add(Me.barVersion)
        Me.RibbonStatusBar.Location = New System.Drawing.Point(0, 514)
        Me.RibbonStatusBar.Name = "RibbonStatusBar"
        Me.RibbonStatusBar.Ribbon = Me.RibbonControl
        Me.RibbonStatusBar.Size = New System.Drawing.Size(917, 23)
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Black"
        '
        'XtraTabbedMdiManager1
        '
        Me.XtraTabbedMdiManager1.ClosePageButtonShowMode = DevExpress.XtraTab.ClosePageButtonShowMode.InTabControlHeader
        Me.XtraTabbedMdiManager1.HeaderButtons = CType((DevExpress.XtraTab.TabButtons.Close _
                    Or DevExpress.XtraTab.TabButtons.[Default]), DevExpress.XtraTab.TabButtons)
        Me.XtraTabbedMdiManager1.HeaderButtonsShowMode = DevExpress.XtraTab.TabButtonShowMode.Always
        Me.XtraTabbedMdiManager1.MdiParent = Me
        '
        'btnProforma
        '
        Me.btnProforma.Caption = "Proforma"
        Me.btnProforma.Id = 92
        Me.btnProforma.LargeImageIndex = 21
        Me.btnProforma.Name = "btnProforma"
        '
        'frmPrincipal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(917, 537)
        Me.Controls.Add(Me.RibbonStatusBar)
        Me.Controls.Add(Me.RibbonControl)
        Me.IsMdiContainer = True
        Me.Name = "frmPrincipal"
        Me.Ribbon = Me.RibbonControl
        Me.StatusBar = Me.RibbonStatusBar
        Me.Text = "f "
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.ApplicationMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1616, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboReportes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image3232, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabbedMdiManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
