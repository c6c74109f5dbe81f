Partial Public Class frmPrincipal
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

End Class
