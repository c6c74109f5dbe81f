' Designer-generated half of the application's main window, a DevExpress ribbon form that declares
' the ribbon pages and groups, the command buttons, the display-only status items, the tabbed MDI
' manager, a look-and-feel component and an image collection. Every WithEvents field stays Nothing
' until the constructor's InitializeComponent call assigns it, so any code that touches these
' fields or relies on their Handles clauses must run after construction. Dispose releases the
' designer's components container before handing off to the ribbon form's own cleanup.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmPrincipal
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend scope lets other code in the same assembly reach the ribbon directly. WithEvents
    ''' means any Handles clauses on these fields are attached only when a control instance is
    ''' assigned.
    ''' </summary>
    Friend WithEvents RibbonControl As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents RibbonPage2 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents btnClientes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnMaquinas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnOperarios As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup5 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup6 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    ''' <summary>
    ''' A DefaultLookAndFeel component sets the skin that DevExpress controls use unless they
    ''' override it, so changing it affects more than this form.
    ''' </summary>
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents Image1616 As DevExpress.Utils.ImageCollection
    Friend WithEvents btnOT As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnProcesos As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' An ApplicationMenu is the dropdown shown from the ribbon's application button.
    ''' </summary>
    Friend WithEvents ApplicationMenu1 As DevExpress.XtraBars.Ribbon.ApplicationMenu
    Friend WithEvents btnSalirdelSistema As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnInventarios As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage3 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents btnInventariosPT As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup7 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnProDiseno As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup8 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnProFotomecanica As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMontaje As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnInsolado As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnConvertidora As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnCorteInicial As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnPrensa As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnBarnizado As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnHotStamping As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnTroquelado As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnEmparejado As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnPegadoCajas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnCorteFinal As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnEmpaquetado As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnAcercade As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' This manager displays MDI child windows as tabs inside the form instead of as free-floating
    ''' windows.
    ''' </summary>
    Friend WithEvents XtraTabbedMdiManager1 As DevExpress.XtraTabbedMdi.XtraTabbedMdiManager
    ''' <summary>
    ''' BarStaticItem only displays text and does not act as a command, so these five items are used
    ''' for information rather than actions.
    ''' </summary>
    Friend WithEvents barUsuario As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents barCompania As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents barMes As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents barTipoCambio As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents barVersion As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents btnProveedores As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnTransportista As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFamilias As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnUnidades As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnTipoMovimiento As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnBodega As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnTipoCambio As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSolicitudCompra As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnOrdenCompra As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnEntradas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnControlProcesos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnArticulosFvence As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnTalla As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMarca As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnComprension As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnGastos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnTipoDocumento As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnProforma As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' A field initializer, so this object is created during construction before the constructor
    ''' body runs, and it is not released by the Dispose override below.
    ''' </summary>
    Dim objCdatos As New Cdatos.clsAltasBajas

    ''' <summary>
    ''' InitializeComponent must run first, because until it does every control field above is
    ''' Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' AndAlso short-circuits, so components.Dispose is skipped when no container was ever
        ' created, and it runs only on an explicit dispose, not on the finalizer path.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs whether disposing is True or False, so the form's own resources are
        ' always released.
        MyBase.Dispose(disposing)
    End Sub

End Class
