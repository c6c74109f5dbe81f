' Adjusts the main ribbon form's menu by the current user's permissions, hides a fixed set of
' ribbon items, fills the reports combo and opens the child windows behind most ribbon buttons.
' NivelAcceso reads the user's rows from USR_OPCIONES joined to MNU_MENUS and turns each row into
' an Enabled value on the control that row names. DesabilitaBotonesPrincipales hides items through
' Visibility instead, so the two methods act on different properties and neither undoes the other.
' Most click handlers repeat one pattern that builds a new list form and shows it as a docked MDI
' child; a few show a modal dialog instead.
Imports System.Data.OracleClient
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports DevExpress.XtraBars
Imports clsOtros.ClassOtros
Partial Public Class frmPrincipal
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' Sets Enabled on each menu control from the permission rows of the user in
    ''' m_ConeccionNet.CodigoUsuario, matching a row to a control through MNU_FORMULARIO.
    ''' </summary>
    Private Sub NivelAcceso()
        Dim strSql As String
        Dim Habilita As Boolean
        ' Single quotes in the user code are doubled so the value stays inside the SQL string
        ' literal; for example O'Neil becomes 'O''Neil' in the WHERE clause.
        strSql = "SELECT A.*,B.MNU_DESCRIPCION,B.MNU_FORMULARIO FROM USR_OPCIONES A INNER JOIN MNU_MENUS B ON A.USR_OPCIONES=B.MNU_CODIGO" & _
                 " WHERE A.USR_USUARIO='" & Replace(CStr(m_ConeccionNet.CodigoUsuario), "'", "''") & "'"
        ' Starting at False matters for the no-rows branch, which passes this value unchanged to
        ' every control.
        Habilita = False

        Dim dtsConsulta As New DataSet
        ' The result is read through Tables(0), so Consultar is expected to return a DataSet with
        ' at least one table.
        dtsConsulta = objCdatos.Consultar(strSql, 3)

        ' With rows present, only the controls named by a row are changed and any control without
        ' a row keeps its current Enabled state. With no rows at all, the else branch disables
        ' every control in the list, because Habilita is still False.
        If dtsConsulta.Tables(0).Rows.Count > 0 Then
            Dim i As Integer
            For i = 0 To dtsConsulta.Tables(0).Rows.Count - 1
                ' USR_HABILITAR is converted with CBool, so numeric 0 gives False and any other
                ' number gives True. A DBNull value in this column makes CBool throw and ends the
                ' loop at that row. The IIf wrapper returns the same Boolean it receives.
                Habilita = CBool(IIf(CBool(dtsConsulta.Tables(0).Rows(i).Item("USR_HABILITAR")), True, False))
                ' The MNU_FORMULARIO value is compared with each control name as a string. A name
                ' that matches no case is ignored. If two rows name the same control, the later
                ' row decides its state.
                Select Case dtsConsulta.Tables(0).Rows(i).Item("MNU_FORMULARIO")
                    Case "btnClientes"
                        btnClientes.Enabled = Habilita
                    Case "btnProveedores"
                        btnProveedores.Enabled = Habilita
                    Case "btnTransportista"
                        btnTransportista.Enabled = Habilita
                    Case "btnOperarios"
                        btnOperarios.Enabled = Habilita
                    Case "smProductos"
                        smProductos.Enabled = Habilita
                    Case "btnFamilias"
                        btnFamilias.Enabled = Habilita
                    Case "btnUnidades"
                        btnUnidades.Enabled = Habilita
                    Case "btnMaquinas"
                        btnMaquinas.Enabled = Habilita
                    Case "btnTipoMovimiento"
                        btnTipoMovimiento.Enabled = Habilita
                    Case "btnTipoCambio"
                        btnTipoCambio.Enabled = Habilita
                    Case "btnBodega"
                        btnBodega.Enabled = Habilita
                    Case "btnSolicitudCompra"
                        btnSolicitudCompra.Enabled = Habilita
                    Case "btnOrdenCompra"
                        btnOrdenCompra.Enabled = Habilita
                    Case "btnEntradas"
                        btnEntradas.Enabled = Habilita
                    Case "btnListadoEntrada"
                        btnListadoEntrada.Enabled = Habilita
                    Case "btnSalidas"
                        btnSalidas.Enabled = Habilita
                    Case "btnListadoSalida"
                        btnListadoSalida.Enabled = Habilita
                    Case "btnInventarioFisico"
                        btnInventarioFisico.Enabled = Habilita
                    Case "btnGuias"
                        btnGuias.Enabled = Habilita
                    Case "btnFacturas"
                        btnFacturas.Enabled = Habilita
                    Case "btnPackingList"
                        btnPackingList.Enabled = Habilita
                    Case "btnCertificadoCalidad"
                        btnCertificadoCalidad.Enabled = Habilita
                    Case "btnOT"
                        btnOT.Enabled = Habilita
                    Case "btnProcesos"
                        btnProcesos.Enabled = Habilita
                    Case "btnCierreMensual"
                        btnCierreMensual.Enabled = Habilita
                    Case "btnControlPagos"
                        btnControlPagos.Enabled = Habilita
                    Case "btnTalla"
                        btnTalla.Enabled = Habilita
                    Case "btnMarca"
                        btnMarca.Enabled = Habilita
                    Case "btnColor"
                        btnColor.Enabled = Habilita
                    Case "btnModelo"
                        btnModelo.Enabled = Habilita
                    Case "btnComprension"
                        btnComprension.Enabled = Habilita
                    Case "btnTipoDocumento"
                        btnTipoDocumento.Enabled = Habilita
                    Case "btnGastos"
                        btnGastos.Enabled = Habilita
                    Case "btnVendedor"
                        btnVendedor.Enabled = Habilita
                    Case "btnTipoPago"
                        btnTipoPago.Enabled = Habilita
                    Case "btnEntSuministro"
                        btnEntSuministro.Enabled = Habilita
                    Case "smEntradas"
                        smEntradas.Enabled = Habilita
                End Select
            Next
        Else
            ' This covers every item handled in the Select Case above, from btnClientes to
            ' smEntradas.
            btnClientes.Enabled = Habilita
            btnProveedores.Enabled = Habilita
            btnTransportista.Enabled = Habilita
            btnOperarios.Enabled = Habilita
            smProductos.Enabled = Habilita
            btnFamilias.Enabled = Habilita
            btnUnidades.Enabled = Habilita
            btnMaquinas.Enabled = Habilita
            btnTipoMovimiento.Enabled = Habilita
            btnTipoCambio.Enabled = Habilita
            btnBodega.Enabled = Habilita
            btnSolicitudCompra.Enabled = Habilita
            btnOrdenCompra.Enabled = Habilita
            btnEntradas.Enabled = Habilita
            btnListadoEntrada.Enabled = Habilita
            btnSalidas.Enabled = Habilita
            btnListadoSalida.Enabled = Habilita
            btnInventarioFisico.Enabled = Habilita
            btnGuias.Enabled = Habilita
            btnFacturas.Enabled = Habilita
            btnPackingList.Enabled = Habilita
            btnCertificadoCalidad.Enabled = Habilita
            btnOT.Enabled = Habilita
            btnProcesos.Enabled = Habilita
            btnCierreMensual.Enabled = Habilita
            btnControlPagos.Enabled = Habilita
            btnTalla.Enabled = Habilita
            btnMarca.Enabled = Habilita
            btnColor.Enabled = Habilita
            btnModelo.Enabled = Habilita
            btnComprension.Enabled = Habilita
            btnTipoDocumento.Enabled = Habilita
            btnGastos.Enabled = Habilita
            btnVendedor.Enabled = Habilita
            btnTipoPago.Enabled = Habilita
            btnEntSuministro.Enabled = Habilita
            smEntradas.Enabled = Habilita
        End If

    End Sub
    ''' <summary>
    ''' Every handler built like this creates a new form instance on each click, so a second click
    ''' opens a second window instead of bringing back the first. The window takes the button
    ''' caption as its title, becomes an MDI child of this form and is docked to fill the parent's
    ''' client area.
    ''' </summary>
    Private Sub btnEstadoCuenta_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnEstadoCuenta.ItemClick
        Dim FormActivo As System.Windows.Forms.Form = Nothing
        FormActivo = New frmListEstadoCuenta
        If FormActivo Is Nothing Then Exit Sub
        FormActivo.Text = btnEstadoCuenta.Caption
        ' MdiParent must be set before Show so the form opens inside this window and not as a
        ' separate top-level window.
        FormActivo.MdiParent = Me
        FormActivo.AutoSize = True
        FormActivo.Dock = DockStyle.Fill
        FormActivo.Show()
    End Sub
    ''' <summary>
    ''' Follows the same MDI-child pattern and opens the supplier account-statement list.
    ''' </summary>
    Private Sub btnEstadoCuentaProveedor_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnEstadoCuentaProveedor.ItemClick
        Dim FormActivo As System.Windows.Forms.Form = Nothing
        FormActivo = New frmListEstadoCuentaProveedor
        If FormActivo Is Nothing Then Exit Sub
        FormActivo.Text = btnEstadoCuentaProveedor.Caption
        FormActivo.MdiParent = Me
        FormActivo.AutoSize = True
        FormActivo.Dock = DockStyle.Fill
        FormActivo.Show()
    End Sub
    ''' <summary>
    ''' Opens frmListGuiasControlInterno as a docked MDI child titled with the button caption.
    ''' </summary>
    Private Sub btnGuiaControlInterno_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGuiaControlInterno.ItemClick
        Dim FormActivo As System.Windows.Forms.Form = Nothing
        FormActivo = New frmListGuiasControlInterno
        If FormActivo Is Nothing Then Exit Sub
        FormActivo.Text = btnGuiaControlInterno.Caption
        FormActivo.MdiParent = Me
        FormActivo.AutoSize = True
        FormActivo.Dock = DockStyle.Fill
        FormActivo.Show()
    End Sub
    ''' <summary>
    ''' Opens frmListLetras as a docked MDI child using the same steps.
    ''' </summary>
    Private Sub btnEmisionLetra_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnEmisionLetra.ItemClick
        Dim FormActivo As System.Windows.Forms.Form = Nothing
        FormActivo = New frmListLetras
        If FormActivo Is Nothing Then Exit Sub
        FormActivo.Text = btnEmisionLetra.Caption
        FormActivo.MdiParent = Me
        FormActivo.AutoSize = True
        FormActivo.Dock = DockStyle.Fill
        FormActivo.Show()
    End Sub
    ''' <summary>
    ''' Opens frmListNotaDebito as a docked MDI child titled with the button caption.
    ''' </summary>
    Private Sub btnNotaDebito_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNotaDebito.ItemClick
        Dim FormActivo As System.Windows.Forms.Form = Nothing
        FormActivo = New frmListNotaDebito
        If FormActivo Is Nothing Then Exit Sub
        FormActivo.Text = btnNotaDebito.Caption
        FormActivo.MdiParent = Me
        FormActivo.AutoSize = True
        FormActivo.Dock = DockStyle.Fill
        FormActivo.Show()
    End Sub
    ''' <summary>
    ''' Opens frmListNotaCredito as a docked MDI child titled with the button caption.
    ''' </summary>
    Private Sub btnNotaCredito_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNotaCredito.ItemClick
        Dim FormActivo As System.Windows.Forms.Form = Nothing
        FormActivo = New frmListNotaCredito
        If FormActivo Is Nothing Then Exit Sub
        FormActivo.Text = btnNotaCredito.Caption
        FormActivo.MdiParent = Me
        FormActivo.AutoSize = True
        FormActivo.Dock = DockStyle.Fill
        FormActivo.Show()
    End Sub
    ''' <summary>
    ''' This handler and btnEntProductoT_ItemClick both open frmListEntradas. The window title,
    ''' taken from the clicked button, is the only difference between them.
    ''' </summary>
    Private Sub btnEntSuministro_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnEntSuministro.ItemClick
        Dim FormActivo As System.Windows.Forms.Form = Nothing
        FormActivo = New frmListEntradas
        If FormActivo Is Nothing Then Exit Sub
        FormActivo.Text = btnEntSuministro.Caption
        FormActivo.MdiParent = Me
        FormActivo.AutoSize = True
        FormActivo.Dock = DockStyle.Fill
        FormActivo.Show()
    End Sub
    ''' <summary>
    ''' Opens the same entries list as btnEntSuministro, titled with this button's caption.
    ''' </summary>
    Private Sub btnEntProductoT_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnEntProductoT.ItemClick
        Dim FormActivo As System.Windows.Forms.Form = Nothing
        FormActivo = New frmListEntradas
        If FormActivo Is Nothing Then Exit Sub
        FormActivo.Text = btnEntProductoT.Caption
        FormActivo.MdiParent = Me
        FormActivo.AutoSize = True
        FormActivo.Dock = DockStyle.Fill
        FormActivo.Show()
    End Sub
    ''' <summary>
    ''' Opens frmListVendedor as a docked MDI child titled with the button caption.
    ''' </summary>
    Private Sub btnVendedor_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVendedor.ItemClick
        Dim FormActivo As System.Windows.Forms.Form = Nothing
        FormActivo = New frmListVendedor
        If FormActivo Is Nothing Then Exit Sub
        FormActivo.Text = btnVendedor.Caption
        FormActivo.MdiParent = Me
        FormActivo.AutoSize = True
        FormActivo.Dock = DockStyle.Fill
        FormActivo.Show()
    End Sub
    ''' <summary>
    ''' Unlike the list handlers, this form is not made an MDI child. ShowDialog shows it modally
    ''' and blocks here until the user closes it, and its title is fixed text, not the button
    ''' caption.
    ''' </summary>
    Private Sub btnConfiguracion_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnConfiguracion.ItemClick
        Dim FormActivo As System.Windows.Forms.Form = Nothing
        FormActivo = New frmAddInventarioFisico
        If FormActivo Is Nothing Then Exit Sub
        FormActivo.Text = "Inventario Fisico"
        FormActivo.ShowDialog()
    End Sub
    ''' <summary>
    ''' Opens frmListDetalleLote as a docked MDI child titled with the button caption.
    ''' </summary>
    Private Sub btnDetalleLote_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDetalleLote.ItemClick
        Dim FormActivo As System.Windows.Forms.Form = Nothing
        FormActivo = New frmListDetalleLote
        If FormActivo Is Nothing Then Exit Sub
        FormActivo.Text = btnDetalleLote.Caption
        FormActivo.MdiParent = Me
        FormActivo.AutoSize = True
        FormActivo.Dock = DockStyle.Fill
        FormActivo.Show()
    End Sub
    ''' <summary>
    ''' Opens frmListConvertir, but the title is read from btnConvertidora, a different item from
    ''' the btnConvertir button that raised this event.
    ''' </summary>
    Private Sub btnConvertir_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnConvertir.ItemClick
        Dim FormActivo As System.Windows.Forms.Form = Nothing
        FormActivo = New frmListConvertir
        If FormActivo Is Nothing Then Exit Sub
        ' Changing btnConvertidora's caption changes this window's title.
        FormActivo.Text = btnConvertidora.Caption
        FormActivo.MdiParent = Me
        FormActivo.AutoSize = True
        FormActivo.Dock = DockStyle.Fill
        FormActivo.Show()
    End Sub
    ''' <summary>
    ''' Binds the rows of TIP_REPORTES to cboReportes, which shows TIP_DESCRIPCION and returns
    ''' TIP_CODIGO as the selected value.
    ''' </summary>
    Private Sub LoadReportes()
        Dim strSql As String
        Dim Habilita As Boolean
        strSql = "SELECT * FROM TIP_REPORTES "
        Habilita = False

        Dim dtsConsulta As New DataSet
        dtsConsulta = objCdatos.Consultar(strSql, 3)
        ' DisplayMember and ValueMember are set before DataSource, so the combo uses these columns
        ' as soon as the table is bound.
        cboReportes.DisplayMember = "TIP_DESCRIPCION"
        cboReportes.ValueMember = "TIP_CODIGO"
        cboReportes.DataSource = dtsConsulta.Tables(0)
    End Sub
    ''' <summary>
    ''' Opens frmListSalidas as a docked MDI child titled with the button caption.
    ''' </summary>
    Private Sub btnSalidas_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSalidas.ItemClick
        Dim FormActivo As System.Windows.Forms.Form = Nothing
        FormActivo = New frmListSalidas
        If FormActivo Is Nothing Then Exit Sub
        FormActivo.Text = btnSalidas.Caption
        FormActivo.MdiParent = Me
        FormActivo.AutoSize = True
        FormActivo.Dock = DockStyle.Fill
        FormActivo.Show()
    End Sub
    ''' <summary>
    ''' Hides a fixed set of ribbon items. BarItemVisibility.Never keeps an item hidden whatever
    ''' NivelAcceso later does to its Enabled property.
    ''' </summary>
    Private Sub DesabilitaBotonesPrincipales()
        ' If any assignment throws, the empty Catch skips the rest of the list without any
        ' message, so later items in the block stay visible.
        Try
            btnDetalleLote.Visibility = BarItemVisibility.Never
            btnMaquinas.Visibility = BarItemVisibility.Never
            btnSolicitudCompra.Visibility = BarItemVisibility.Never
            btnInventarioFisico.Visibility = BarItemVisibility.Never

            btnEmisionLetra.Visibility = BarItemVisibility.Never
            btnConvertir.Visibility = BarItemVisibility.Never
            btnGuiaControlInterno.Visibility = BarItemVisibility.Never
            btnInventarioxTalla.Visibility = BarItemVisibility.Never
            btnNotaDebito.Visibility = BarItemVisibility.Never
            btnNotaCredito.Visibility = BarItemVisibility.Never
            ' btnInventarioFisico and btnSolicitudCompra are each hidden twice in this block; the
            ' second assignment changes nothing.
            btnInventarioFisico.Visibility = BarItemVisibility.Never
            btnEstadoCuentaProveedor.Visibility = BarItemVisibility.Never
            btnSolicitudCompra.Visibility = BarItemVisibility.Never

            ' btnOperarios is one of the controls NivelAcceso enables or disables, but hiding it
            ' here keeps it out of view either way.
            btnOperarios.Visibility = BarItemVisibility.Never

            btnSolicitudAlmacen.Visibility = BarItemVisibility.Never
            btnCertificadoCalidad.Visibility = BarItemVisibility.Never
            btnOT.Visibility = BarItemVisibility.Never
            btnProcesos.Visibility = BarItemVisibility.Never
            btnControlProcesos.Visibility = BarItemVisibility.Never
            btnConSolicitudPendiente.Visibility = BarItemVisibility.Never
            btnInventariosPT.Visibility = BarItemVisibility.Never
            btnPTerminado.Visibility = BarItemVisibility.Never
            btnEntProductoT.Visibility = BarItemVisibility.Never
            btnArticulosFvence.Visibility = BarItemVisibility.Never
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Opens frmListTipoModelo as a docked MDI child titled with the button caption.
    ''' </summary>
    Private Sub btnModelo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnModelo.ItemClick
        Dim FormActivo As System.Windows.Forms.Form = Nothing
        FormActivo = New frmListTipoModelo
        If FormActivo Is Nothing Then Exit Sub
        FormActivo.Text = btnModelo.Caption
        FormActivo.MdiParent = Me
        FormActivo.AutoSize = True
        FormActivo.Dock = DockStyle.Fill
        FormActivo.Show()
    End Sub
    ''' <summary>
    ''' Opens the per-size finished-product inventory query form as a docked MDI child.
    ''' </summary>
    Private Sub btnInventarioxTalla_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnInventarioxTalla.ItemClick
        Dim FormActivo As System.Windows.Forms.Form = Nothing
        FormActivo = New frmConInventariosxTallaPT
        If FormActivo Is Nothing Then Exit Sub
        FormActivo.Text = btnInventarioxTalla.Caption
        FormActivo.MdiParent = Me
        FormActivo.AutoSize = True
        FormActivo.Dock = DockStyle.Fill
        FormActivo.Show()
    End Sub
    ''' <summary>
    ''' Opens frmListTipoColor as a docked MDI child titled with the button caption.
    ''' </summary>
    Private Sub btnColor_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnColor.ItemClick
        Dim FormActivo As System.Windows.Forms.Form = Nothing
        FormActivo = New frmListTipoColor
        If FormActivo Is Nothing Then Exit Sub
        FormActivo.Text = btnColor.Caption
        FormActivo.MdiParent = Me
        FormActivo.AutoSize = True
        FormActivo.Dock = DockStyle.Fill
        FormActivo.Show()
    End Sub

    ''' <summary>
    ''' Opens frmListTipoPago as a docked MDI child titled with the button caption.
    ''' </summary>
    Private Sub btnTipoPago_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnTipoPago.ItemClick
        Dim FormActivo As System.Windows.Forms.Form = Nothing
        FormActivo = New frmListTipoPago
        If FormActivo Is Nothing Then Exit Sub
        FormActivo.Text = btnTipoPago.Caption
        FormActivo.MdiParent = Me
        FormActivo.AutoSize = True
        FormActivo.Dock = DockStyle.Fill
        FormActivo.Show()
    End Sub

    ''' <summary>
    ''' Opens frmListSolicitudAlmacen as a docked MDI child titled with the button caption.
    ''' </summary>
    Private Sub btnSolicitudAlmacen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSolicitudAlmacen.ItemClick
        Dim FormActivo As System.Windows.Forms.Form = Nothing
        FormActivo = New frmListSolicitudAlmacen
        If FormActivo Is Nothing Then Exit Sub
        FormActivo.Text = btnSolicitudAlmacen.Caption
        FormActivo.MdiParent = Me
        FormActivo.AutoSize = True
        FormActivo.Dock = DockStyle.Fill
        FormActivo.Show()
    End Sub

    ''' <summary>
    ''' Opens frmConSolicitudPendientes as a docked MDI child titled with the button caption.
    ''' </summary>
    Private Sub btnConSolicitudPendiente_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnConSolicitudPendiente.ItemClick
        Dim FormActivo As System.Windows.Forms.Form = Nothing
        FormActivo = New frmConSolicitudPendientes
        If FormActivo Is Nothing Then Exit Sub
        FormActivo.Text = btnConSolicitudPendiente.Caption
        FormActivo.MdiParent = Me
        FormActivo.AutoSize = True
        FormActivo.Dock = DockStyle.Fill
        FormActivo.Show()
    End Sub
    ''' <summary>
    ''' Opens frmConOrdenCompraPendientes as a docked MDI child titled with the button caption.
    ''' </summary>
    Private Sub btnConOrdenCompra_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnConOrdenCompra.ItemClick
        Dim FormActivo As System.Windows.Forms.Form = Nothing
        FormActivo = New frmConOrdenCompraPendientes

        If FormActivo Is Nothing Then Exit Sub
        FormActivo.Text = btnConOrdenCompra.Caption
        FormActivo.MdiParent = Me
        FormActivo.AutoSize = True
        FormActivo.Dock = DockStyle.Fill
        FormActivo.Show()
    End Sub
    ''' <summary>
    ''' Runs when the report selector's value changes and opens the report form modally. Each
    ''' selector value from 1 to 12 maps to NroReporte equal to that value plus 11, so selecting 5
    ''' sets 16 and selecting 12 sets 23.
    ''' </summary>
    Private Sub beiReportes_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles beiReportes.EditValueChanged
        ' The report form is created before the Select runs, so a value outside 1 to 12, or no
        ' value, leaves the form created but never shown.
        Dim frmReportes As New frmImpReporte
        ' NroReporte is set before ShowDialog in every branch, so the report number is available
        ' when the form opens.
        Select Case beiReportes.EditValue
            Case 1
                frmReportes.NroReporte = 12
                frmReportes.ShowDialog()
            Case 2
                frmReportes.NroReporte = 13
                frmReportes.ShowDialog()
            Case 3
                frmReportes.NroReporte = 14
                frmReportes.ShowDialog()
            Case 4
                frmReportes.NroReporte = 15
                frmReportes.ShowDialog()
            Case 5
                frmReportes.NroReporte = 16
                frmReportes.ShowDialog()
            Case 6
                frmReportes.NroReporte = 17
                frmReportes.ShowDialog()
            Case 7
                frmReportes.NroReporte = 18
                frmReportes.ShowDialog()
            Case 8
                frmReportes.NroReporte = 19
                frmReportes.ShowDialog()
            Case 9
                frmReportes.NroReporte = 20
                frmReportes.ShowDialog()
            Case 10
                frmReportes.NroReporte = 21
                frmReportes.ShowDialog()
            Case 11
                frmReportes.NroReporte = 22
                frmReportes.ShowDialog()
            Case 12
                frmReportes.NroReporte = 23
                frmReportes.ShowDialog()
        End Select

    End Sub


    ''' <summary>
    ''' Opens frmListProcesos, but the title comes from btnProcesos and not from btnControlProcesos,
    ''' the button handled here.
    ''' </summary>
    Private Sub btnControlProcesos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnControlProcesos.ItemClick
        Dim FormActivo As System.Windows.Forms.Form = Nothing
        FormActivo = New frmListProcesos
        If FormActivo Is Nothing Then Exit Sub
        FormActivo.Text = btnProcesos.Caption
        FormActivo.MdiParent = Me
        FormActivo.AutoSize = True
        FormActivo.Dock = DockStyle.Fill
        FormActivo.Show()
    End Sub

    ''' <summary>
    ''' Uses the Visual Basic default instance of frmVencimientos instead of a new one. A dialog
    ''' closed after ShowDialog is hidden, not disposed, so later clicks reuse the same form and its
    ''' state.
    ''' </summary>
    Private Sub btnArticulosFvence_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnArticulosFvence.ItemClick
        frmVencimientos.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens frmListTipoTalla as a docked MDI child titled with the button caption.
    ''' </summary>
    Private Sub btnTalla_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnTalla.ItemClick
        Dim FormActivo As System.Windows.Forms.Form = Nothing
        FormActivo = New frmListTipoTalla
        If FormActivo Is Nothing Then Exit Sub
        FormActivo.Text = btnTalla.Caption
        FormActivo.MdiParent = Me
        FormActivo.AutoSize = True
        FormActivo.Dock = DockStyle.Fill
        FormActivo.Show()
    End Sub

    ''' <summary>
    ''' Opens frmListTipoMarca as a docked MDI child titled with the button caption.
    ''' </summary>
    Private Sub btnMarca_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMarca.ItemClick
        Dim FormActivo As System.Windows.Forms.Form = Nothing
        FormActivo = New frmListTipoMarca
        If FormActivo Is Nothing Then Exit Sub
        FormActivo.Text = btnMarca.Caption
        FormActivo.MdiParent = Me
        FormActivo.AutoSize = True
        FormActivo.Dock = DockStyle.Fill
        FormActivo.Show()
    End Sub
End Class
