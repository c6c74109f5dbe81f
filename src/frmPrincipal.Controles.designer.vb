Partial Class frmPrincipal
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Friend WithEvents btnSalidas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnListadoEntrada As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnListadoSalida As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnInventarioFisico As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnCierreMensual As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Image3232 As DevExpress.Utils.ImageCollection
    Friend WithEvents btnGuias As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFacturas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnCertificadoCalidad As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnPackingList As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonGroup2 As DevExpress.XtraBars.BarButtonGroup
    Friend WithEvents btnSuministro As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnPTerminado As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents smProductos As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnControlPagos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnCambiarClave As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnEstadoCuenta As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnEstadoCuentaProveedor As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnEmisionLetra As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnNotaDebito As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnNotaCredito As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnGuiaControlInterno As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnEntSuministro As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnEntProductoT As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents smEntradas As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnVendedor As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnConfiguracion As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDetalleLote As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnConvertir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents beiReportes As DevExpress.XtraBars.BarEditItem
    Friend WithEvents cboReportes As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents btnModelo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnInventarioxTalla As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnTipoPago As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnColor As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSolicitudAlmacen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnConSolicitudPendiente As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnConOrdenCompra As DevExpress.XtraBars.BarButtonItem
End Class
