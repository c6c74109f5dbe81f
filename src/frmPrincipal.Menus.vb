' Ribbon click handlers for the main MDI window, plus its startup logic. Most handlers create a
' new list form, give it the button's caption as its title, make it an MDI child filling the
' client area, and show it without blocking. A few handlers instead set a mode field on a VB
' default instance and open it modally. Load runs first: it disables the main buttons, blocks on
' the company login dialog, disposes the window when no company was chosen, and otherwise fills
' the status captions before applying access levels and loading reports. The product handlers
' share one field, m_TipoProducto, which they set just before showing the form.
Imports clsLogin.frmCompany
Imports System.Data.OracleClient

Partial Public Class frmPrincipal

    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

#Region " Windows Form Designer generated code "


#End Region

    ''' <summary>
    ''' Opens the customer list. This handler is the template the other list handlers copy, so a
    ''' change to the MDI setup here usually needs repeating in each of them.
    ''' </summary>
    Private Sub btnClientes_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnClientes.ItemClick
        Dim objForm As System.Windows.Forms.Form = Nothing

        ' Each click builds a fresh instance, so repeated clicks open several independent copies
        ' of the list inside the main window.
        objForm = New frmListClientes
        If objForm Is Nothing Then
            Return
        Else
            objForm.Text = btnClientes.Caption
            ' MdiParent must be assigned before Show, or the form opens as a separate top-level
            ' window instead of inside this one.
            objForm.MdiParent = Me
            objForm.AutoSize = True
            ' Fill docking makes the child take up the whole MDI client area and resize with the
            ' main window.
            objForm.Dock = DockStyle.Fill
            objForm.Show()
        End If
    End Sub

    ''' <summary>
    ''' Same MDI-child pattern as the customer list, applied to the operator list.
    ''' </summary>
    Private Sub btnOperarios_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnOperarios.ItemClick
        Dim objForm As System.Windows.Forms.Form = Nothing

        objForm = New frmListOperarios
        If objForm Is Nothing Then
            Return
        Else
            objForm.Text = btnOperarios.Caption
            objForm.MdiParent = Me
            objForm.AutoSize = True
            objForm.Dock = DockStyle.Fill
            objForm.Show()
        End If
    End Sub

    ''' <summary>
    ''' Same MDI-child pattern, for the machine list.
    ''' </summary>
    Private Sub btnMaquinas_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMaquinas.ItemClick
        Dim objForm As System.Windows.Forms.Form = Nothing

        objForm = New frmListMaquinas
        If objForm Is Nothing Then
            Return
        Else
            objForm.Text = btnMaquinas.Caption
            objForm.MdiParent = Me
            objForm.AutoSize = True
            objForm.Dock = DockStyle.Fill
            objForm.Show()
        End If
    End Sub

    ''' <summary>
    ''' Same MDI-child pattern, for the work-order list.
    ''' </summary>
    Private Sub btnOT_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnOT.ItemClick
        Dim objForm As System.Windows.Forms.Form = Nothing

        objForm = New frmListOrdenTrabajo
        If objForm Is Nothing Then
            Return
        Else
            objForm.Text = btnOT.Caption
            objForm.MdiParent = Me
            objForm.AutoSize = True
            objForm.Dock = DockStyle.Fill
            objForm.Show()
        End If
    End Sub

    ''' <summary>
    ''' Startup sequence; the order of steps matters because later steps read company and connection
    ''' data that only exists once the login dialog has run.
    ''' </summary>
    Private Sub frmPrincipal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "SSA.Net - Sistema de Soluciones Administrativa"
        ' Buttons are disabled before the login dialog appears, so nothing can be used from the
        ' ribbon while no company is selected.
        DesabilitaBotonesPrincipales()
        Dim ObjLogin As New clsLogin.frmCompany
        ' ShowDialog blocks until the login form closes, so the check below sees whatever company
        ' data that dialog left in the shared clsOtros.ClassOtros state.
        ObjLogin.ShowDialog()
        ' When the dialog leaves no company code, the main window disposes itself and returns, so
        ' none of the captions, access rules or reports below run against missing company data.
        If clsOtros.ClassOtros.m_CompaniaNet.Codigo = "" Then
            Me.Dispose()
            Return
        End If
        ' Each status-bar caption is padded with spaces on both sides to keep visual gaps between
        ' the items; the values are read from the shared connection and company objects.
        barUsuario.Caption = String.Format("   Usuario Activo: {0}                       ", clsOtros.ClassOtros.m_ConeccionNet.NombreUsuario)
        barCompania.Caption = String.Format("         Compañia : {0}         ", clsOtros.ClassOtros.m_CompaniaNet.Nombre)
        ' Buying and selling exchange rates are shown together in one caption, in that order: {0}
        ' is TC_Compra and {1} is TC_Venta.
        barTipoCambio.Caption = String.Format("         Tipo de Cambio: Compra {0}  Venta {1}         ", clsOtros.ClassOtros.m_CompaniaNet.TC_Compra, clsOtros.ClassOtros.m_CompaniaNet.TC_Venta)
        barMes.Caption = String.Format("   Mes Proceso: {0}   ", clsOtros.ClassOtros.m_CompaniaNet.PeriodoNet)
        ' ProductVersion comes from the running application's assembly, so the caption changes
        ' whenever the assembly version changes.
        barVersion.Caption = String.Format("   Version Actual: {0}   ", ProductVersion)
        ' NivelAcceso runs only after a company has been chosen and the captions are filled. It
        ' follows DesabilitaBotonesPrincipales, so whatever it enables takes effect on buttons
        ' that start out disabled.
        NivelAcceso()
        LoadReportes()

    End Sub

    Private Sub btnSalirdelSistema_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSalirdelSistema.ItemClick
        ' Closing the main form also closes every MDI child it hosts, as part of normal WinForms
        ' MDI shutdown.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Same MDI-child pattern, opening the inventory query form.
    ''' </summary>
    Private Sub btnInventarios_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnInventarios.ItemClick
        Dim objForm As System.Windows.Forms.Form = Nothing

        objForm = New frmConInventarios
        If objForm Is Nothing Then
            Return
        Else
            objForm.Text = btnInventarios.Caption
            objForm.MdiParent = Me
            objForm.AutoSize = True
            objForm.Dock = DockStyle.Fill
            objForm.Show()
        End If
    End Sub

    ''' <summary>
    ''' Same MDI-child pattern, opening the finished-product inventory query.
    ''' </summary>
    Private Sub btnInventariosPT_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnInventariosPT.ItemClick
        Dim objForm As System.Windows.Forms.Form = Nothing

        objForm = New frmConInventariosPT
        If objForm Is Nothing Then
            Return
        Else
            objForm.Text = btnInventariosPT.Caption
            objForm.MdiParent = Me
            objForm.AutoSize = True
            objForm.Dock = DockStyle.Fill
            objForm.Show()
        End If
    End Sub

    ''' <summary>
    ''' Same MDI-child pattern, for the carrier list.
    ''' </summary>
    Private Sub btnTransportista_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnTransportista.ItemClick
        Dim objForm As System.Windows.Forms.Form = Nothing

        objForm = New frmListtransportista
        If objForm Is Nothing Then
            Return
        Else
            objForm.Text = btnTransportista.Caption
            objForm.MdiParent = Me
            objForm.AutoSize = True
            objForm.Dock = DockStyle.Fill
            objForm.Show()
        End If
    End Sub
    ''' <summary>
    ''' Same MDI-child pattern, for the supplier list.
    ''' </summary>
    Private Sub btnProveedores_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnProveedores.ItemClick
        Dim objForm As System.Windows.Forms.Form = Nothing

        objForm = New frmListProveedor
        If objForm Is Nothing Then
            Return
        Else
            objForm.Text = btnProveedores.Caption
            objForm.MdiParent = Me
            objForm.AutoSize = True
            objForm.Dock = DockStyle.Fill
            objForm.Show()
        End If
    End Sub
    ''' <summary>
    ''' Same MDI-child pattern, for the product family list.
    ''' </summary>
    Private Sub btnFamilias_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFamilias.ItemClick
        Dim objForm As System.Windows.Forms.Form = Nothing

        objForm = New frmListFamilias
        If objForm Is Nothing Then
            Return
        Else
            objForm.Text = btnFamilias.Caption
            objForm.MdiParent = Me
            objForm.AutoSize = True
            objForm.Dock = DockStyle.Fill
            objForm.Show()
        End If
    End Sub

    ''' <summary>
    ''' Same MDI-child pattern, for the units list.
    ''' </summary>
    Private Sub btnUnidades_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnUnidades.ItemClick
        Dim objForm As System.Windows.Forms.Form = Nothing

        objForm = New frmListUnidades
        If objForm Is Nothing Then
            Return
        Else
            objForm.Text = btnUnidades.Caption
            objForm.MdiParent = Me
            objForm.AutoSize = True
            objForm.Dock = DockStyle.Fill
            objForm.Show()
        End If
    End Sub

    ''' <summary>
    ''' Same MDI-child pattern, for the movement-type list.
    ''' </summary>
    Private Sub btnTipoMovimiento_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnTipoMovimiento.ItemClick
        Dim objForm As System.Windows.Forms.Form = Nothing

        objForm = New frmListTipoMovimiento
        If objForm Is Nothing Then
            Return
        Else
            objForm.Text = btnTipoMovimiento.Caption
            objForm.MdiParent = Me
            objForm.AutoSize = True
            objForm.Dock = DockStyle.Fill
            objForm.Show()
        End If
    End Sub

    ''' <summary>
    ''' Same MDI-child pattern, for the warehouse list.
    ''' </summary>
    Private Sub btnBodega_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnBodega.ItemClick
        Dim objForm As System.Windows.Forms.Form = Nothing

        objForm = New frmListBodegas
        If objForm Is Nothing Then
            Return
        Else
            objForm.Text = btnBodega.Caption
            objForm.MdiParent = Me
            objForm.AutoSize = True
            objForm.Dock = DockStyle.Fill
            objForm.Show()
        End If
    End Sub

    ''' <summary>
    ''' Same MDI-child pattern, for the exchange-rate list.
    ''' </summary>
    Private Sub btnTipoCambio_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnTipoCambio.ItemClick
        Dim objForm As System.Windows.Forms.Form = Nothing

        objForm = New frmListTipoCambio
        If objForm Is Nothing Then
            Return
        Else
            objForm.Text = btnTipoCambio.Caption
            objForm.MdiParent = Me
            objForm.AutoSize = True
            objForm.Dock = DockStyle.Fill
            objForm.Show()
        End If
    End Sub

    ''' <summary>
    ''' Same MDI-child pattern, for the guide list.
    ''' </summary>
    Private Sub btnGuias_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGuias.ItemClick
        Dim objForm As System.Windows.Forms.Form = Nothing

        objForm = New frmListGuias
        If objForm Is Nothing Then
            Return
        Else
            objForm.Text = btnGuias.Caption
            objForm.MdiParent = Me
            objForm.AutoSize = True
            objForm.Dock = DockStyle.Fill
            objForm.Show()
        End If
    End Sub

    ''' <summary>
    ''' Same MDI-child pattern, for the invoice list.
    ''' </summary>
    Private Sub btnFacturas_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFacturas.ItemClick
        Dim objForm As System.Windows.Forms.Form = Nothing

        objForm = New frmListFacturas
        If objForm Is Nothing Then
            Return
        Else
            objForm.Text = btnFacturas.Caption
            objForm.MdiParent = Me
            objForm.AutoSize = True
            objForm.Dock = DockStyle.Fill
            objForm.Show()
        End If
    End Sub

    ''' <summary>
    ''' Same MDI-child pattern, for the purchase-order list.
    ''' </summary>
    Private Sub btnOrdenCompra_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnOrdenCompra.ItemClick
        Dim objForm As System.Windows.Forms.Form = Nothing

        objForm = New frmListOrdenCompra
        If objForm Is Nothing Then
            Return
        Else
            objForm.Text = btnOrdenCompra.Caption
            objForm.MdiParent = Me
            objForm.AutoSize = True
            objForm.Dock = DockStyle.Fill
            objForm.Show()
        End If
    End Sub

    ''' <summary>
    ''' Uses the VB default instance of frmAddEntradas rather than a new object, so the same form
    ''' object is reused on every click and keeps any state set on it earlier.
    ''' </summary>
    Private Sub btnEntradas_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnEntradas.ItemClick
        frmAddEntradas.Text = "Adiciona " & btnEntradas.Caption
        ' The mode value "N" is set before ShowDialog so the form can read it while loading;
        ' ShowDialog then blocks this handler until the entry form closes.
        frmAddEntradas.m_NuevoModifica = "N"
        frmAddEntradas.ShowDialog()
    End Sub

    ''' <summary>
    ''' Same MDI-child pattern, for the list of entries.
    ''' </summary>
    Private Sub btnListadoEntrada_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnListadoEntrada.ItemClick
        Dim objForm As System.Windows.Forms.Form = Nothing

        objForm = New frmListEntradas
        If objForm Is Nothing Then
            Return
        Else
            objForm.Text = btnEntradas.Caption
            objForm.MdiParent = Me
            objForm.AutoSize = True
            objForm.Dock = DockStyle.Fill
            objForm.Show()
        End If
    End Sub

    ''' <summary>
    ''' Same MDI-child pattern, for the list of outputs.
    ''' </summary>
    Private Sub btnListadoSalida_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnListadoSalida.ItemClick
        Dim objForm As System.Windows.Forms.Form = Nothing

        objForm = New frmListSalidas
        If objForm Is Nothing Then
            Return
        Else
            objForm.Text = btnSalidas.Caption
            objForm.MdiParent = Me
            objForm.AutoSize = True
            objForm.Dock = DockStyle.Fill
            objForm.Show()
        End If
    End Sub

    ''' <summary>
    ''' Opens the monthly-close form modally through its default instance, setting the mode value
    ''' "N" first so the form sees it when it loads.
    ''' </summary>
    Private Sub btnCierreMensual_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCierreMensual.ItemClick
        frmProCierreMensual.Text = "Proceso " & btnCierreMensual.Caption
        frmProCierreMensual.m_NuevoModifica = "N"
        frmProCierreMensual.ShowDialog()
    End Sub

    ''' <summary>
    ''' Same MDI-child pattern, for the purchase-request list.
    ''' </summary>
    Private Sub btnSolicitudCompra_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSolicitudCompra.ItemClick
        Dim objForm As System.Windows.Forms.Form = Nothing

        objForm = New frmListSolicitudCompra
        If objForm Is Nothing Then
            Return
        Else
            objForm.Text = btnSolicitudCompra.Caption
            objForm.MdiParent = Me
            objForm.AutoSize = True
            objForm.Dock = DockStyle.Fill
            objForm.Show()
        End If
    End Sub

    ''' <summary>
    ''' Same MDI-child pattern, for the packing-list list.
    ''' </summary>
    Private Sub btnPackingList_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnPackingList.ItemClick
        Dim objForm As System.Windows.Forms.Form = Nothing

        objForm = New frmListPackingList
        If objForm Is Nothing Then
            Return
        Else
            objForm.Text = btnPackingList.Caption
            objForm.MdiParent = Me
            objForm.AutoSize = True
            objForm.Dock = DockStyle.Fill
            objForm.Show()
        End If
    End Sub

    ''' <summary>
    ''' Same MDI-child pattern, for the quality-certificate list.
    ''' </summary>
    Private Sub btnCertificadoCalidad_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCertificadoCalidad.ItemClick
        Dim objForm As System.Windows.Forms.Form = Nothing

        objForm = New frmListCertificadoCalidad
        If objForm Is Nothing Then
            Return
        Else
            objForm.Text = btnCertificadoCalidad.Caption
            objForm.MdiParent = Me
            objForm.AutoSize = True
            objForm.Dock = DockStyle.Fill
            objForm.Show()
        End If
    End Sub

    ''' <summary>
    ''' Same MDI-child pattern, for the process-description list.
    ''' </summary>
    Private Sub btnProcesos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnProcesos.ItemClick
        Dim objForm As System.Windows.Forms.Form = Nothing

        objForm = New frmListDescripcionProcesos
        If objForm Is Nothing Then
            Return
        Else
            objForm.Text = btnProcesos.Caption
            objForm.MdiParent = Me
            objForm.AutoSize = True
            objForm.Dock = DockStyle.Fill
            objForm.Show()
        End If
    End Sub

    ''' <summary>
    ''' This button and btnPTerminado open the same frmListProductos class and differ only in the
    ''' value written to m_TipoProducto: 0 here, 1 there.
    ''' </summary>
    Private Sub btnSuministro_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSuministro.ItemClick
        Dim objForm As System.Windows.Forms.Form = Nothing

        objForm = New frmListProductos
        If objForm Is Nothing Then
            Return
        Else
            objForm.Text = btnSuministro.Caption
            ' The value is assigned before Show, so code that runs in the new form's Load already
            ' sees it. The field is shared, so opening a finished-product list afterwards changes
            ' it to 1 for any form that reads it later.
            m_TipoProducto = 0
            objForm.MdiParent = Me
            objForm.AutoSize = True
            objForm.Dock = DockStyle.Fill
            objForm.Show()
        End If
    End Sub

    ''' <summary>
    ''' Finished-product variant of the products list; same form class as btnSuministro.
    ''' </summary>
    Private Sub btnPTerminado_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnPTerminado.ItemClick
        Dim objForm As System.Windows.Forms.Form = Nothing

        objForm = New frmListProductos
        If objForm Is Nothing Then
            Return
        Else
            objForm.Text = btnPTerminado.Caption
            ' Example: clicking Suministro and then this button leaves m_TipoProducto at 1.
            m_TipoProducto = 1
            objForm.MdiParent = Me
            objForm.AutoSize = True
            objForm.Dock = DockStyle.Fill
            objForm.Show()
        End If
    End Sub

    ''' <summary>
    ''' The dialog opens only when the clicked item's caption is exactly "Cambiar Clave"; changing
    ''' that caption text without updating this Case stops the dialog from opening.
    ''' </summary>
    Private Sub btnCambiarClave_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCambiarClave.ItemClick

        Select Case e.Item.Caption
            Case "Cambiar Clave"
                ' Shown modally through the default instance, so this handler waits until the
                ' password dialog closes.
                frmCambiarClave.ShowDialog()
        End Select
    End Sub

    ''' <summary>
    ''' Same MDI-child pattern, for the list of documents pending payment.
    ''' </summary>
    Private Sub btnControlPagos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnControlPagos.ItemClick
        Dim objForm As System.Windows.Forms.Form = Nothing

        objForm = New frmListDocumentosPendientesPago
        If objForm Is Nothing Then
            Return
        Else
            objForm.Text = btnControlPagos.Caption
            ' This also writes 1 into the shared m_TipoProducto, so after this handler the field
            ' holds 1 for anything that reads it later, just as after btnPTerminado.
            m_TipoProducto = 1
            objForm.MdiParent = Me
            objForm.AutoSize = True
            objForm.Dock = DockStyle.Fill
            objForm.Show()
        End If
    End Sub
End Class
