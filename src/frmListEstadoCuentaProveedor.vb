' Shows a supplier account statement in linked grids. On load or refresh, CargarDatosCliente fills
' grdCliente with the current company's suppliers. Moving focus in GridView1 loads that supplier's
' CXC_DOCUMENTOS rows into grd, and moving focus in GridView4 loads the receipts applied to the
' focused document into grdPagos. Toolbar and navigation-bar actions read the focused rows and
' copy their values onto frmAddControlPagos, frmDetallePago or frmImpReporte before showing those
' forms as dialogs, or delete the focused document and reload the supplier list. All queries share
' the single cnn connection and are filtered by m_CompaniaNet.Codigo.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraEditors
Imports System.Data.OracleClient
Imports Cdatos.CDatos
Imports clsOtros.ClassOtros


Public Class frmListEstadoCuentaProveedor
    Private objCdatos As New Cdatos.CDatos
    ''' <summary>
    ''' Built once from the connection string that objCdatos supplies and shared by every query. The
    ''' adapters open and close it themselves during Fill when it is closed, while EliminarDatos
    ''' opens and closes it explicitly.
    ''' </summary>
    Private cnn As New OracleConnection(objCdatos.cadenaconexion())
    Private curFileName As String

    Private Sub toolAdiciona_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolAdiciona.Click
        ' Column 0 is read inside a Try, so a missing focused row (Nothing) leaves strNumero empty
        ' instead of raising an error.
        Dim filaActual As DataRow = Me.GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim strNumero As String = ""
        Try
            strNumero = filaActual(0)
        Catch ex As Exception
            strNumero = ""
        End Try

        ' The mode and title are set before the guard below, so they change even when the method
        ' exits without showing the dialog.
        frmAddControlPagos.m_NuevoModifica = "N"
        frmAddControlPagos.Text = "Adiciona " & frmPrincipal.btnControlPagos.Caption

        ' Fields are read by position up to index 14, so the row needs at least 15 columns. In the
        ' 15-column order of CargarDatos, index 3 is CXC_FECHAVENCE and index 11 is CXC_SALDO,
        ' which is what m_Fecha and m_Total receive.
        If filaActual Is Nothing OrElse filaActual.Table.Columns.Count < 15 Then Exit Sub
        frmAddControlPagos.m_ModificaNro = filaActual(1)
        frmAddControlPagos.m_Fecha = filaActual(3)
        frmAddControlPagos.m_CodCliente = filaActual(4)
        frmAddControlPagos.m_Cliente = filaActual(5)
        frmAddControlPagos.m_CodVendedor = filaActual(13)
        frmAddControlPagos.m_Vendedor = filaActual(14)
        frmAddControlPagos.m_Moneda = filaActual(7)
        frmAddControlPagos.m_Total = filaActual(11)
        frmAddControlPagos.m_TipoDoc = filaActual(0)

        ' ShowDialog blocks until the dialog closes, so every value above must be assigned first.
        frmAddControlPagos.ShowDialog()
    End Sub

    Private Sub CargarDatos()
        Dim ssql As String = "SELECT A.CXC_TIPO,A.CXC_NUMERO,A.CXC_FECHA,CXC_FECHAVENCE,A.CXC_CLIENTE,B.CLI_NOMBRE,A.CXC_TIPOCAMBIO,A.CXC_MONEDA,A.CXC_SUBTOTAL,A.CXC_IMPUESTO,A.CXC_TOTAL,A.CXC_SALDO,A.CXC_ESTADO,B.VEN_VENDEDOR,C.VEN_NOMBRE FROM CXC_DOCUMENTOS A INNER JOIN CLI_CLIENTES B ON A.CIA_CODIGO=B.CIA_CODIGO AND A.CXC_CLIENTE=B.CLI_CLIENTE " & _
                        "INNER JOIN VEN_VENDEDORES C ON B.VEN_VENDEDOR=C.VEN_VENDEDOR WHERE A.CIA_CODIGO=:cia ORDER BY A.CXC_NUMERO DESC"
        Dim ocmd As New OracleDataAdapter(ssql, cnn)
        ocmd.SelectCommand.Parameters.AddWithValue("cia", m_CompaniaNet.Codigo)
        Dim ods As New DataSet()
        ocmd.Fill(ods)
        grd.DataSource = ods.Tables(0)
    End Sub
    Private Sub CargarDatosCliente()
        ' Supplier list for the current company, sorted by name. Its PRO_CODIGO column is what
        ' GridView1_FocusedRowChanged passes to CargarDocumentos.
        Dim ssql As String = "SELECT A.PRO_CODIGO,A.PRO_NOMBRE FROM PRO_PROVEEDOR A " & _
                            "WHERE A.CIA_CODIGO=:cia ORDER BY A.PRO_NOMBRE"
        Try
            Dim ocmd As New OracleDataAdapter(ssql, cnn)
            ' With System.Data.OracleClient the SQL uses :cia, and the parameter is added by name
            ' without the colon.
            ocmd.SelectCommand.Parameters.AddWithValue("cia", m_CompaniaNet.Codigo)
            Dim ods As New DataSet()
            ocmd.Fill(ods)
            grdCliente.DataSource = ods.Tables(0)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub CargarDocumentos(ByVal strCliente As String)
        ' Selects the documents whose CXC_CLIENTE equals the supplier code, in ascending number
        ' order, and replaces whatever grd was showing.
        Dim ssql As String = "SELECT CXC_TIPO,CXC_NUMERO,CXC_FECHA,CXC_TIPOCAMBIO,CXC_MONEDA,CXC_SALDO,CXC_ESTADO FROM CXC_DOCUMENTOS " & _
                            "WHERE CIA_CODIGO=:cia AND CXC_CLIENTE=:cliente ORDER BY CXC_NUMERO"
        Try
            Dim ocmd As New OracleDataAdapter(ssql, cnn)
            ocmd.SelectCommand.Parameters.AddWithValue("cia", m_CompaniaNet.Codigo)
            ocmd.SelectCommand.Parameters.AddWithValue("cliente", strCliente)
            Dim ods As New DataSet()
            ocmd.Fill(ods)
            grd.DataSource = ods.Tables(0)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub CargarPagos(ByVal strDocumento As String)
        ' Joins each receipt header A to its detail lines B on company and receipt number and
        ' keeps the lines applied to the given document. The header currency is aliased
        ' CXC_MONEDARECIBO so it does not collide with the detail's CXC_MONEDA column.
        Dim ssql As String = "SELECT A.CXC_RECIBO,A.CXC_FECHA,A.CLI_CLIENTE,B.FAC_NUMERO,B.CXC_ABONO,B.CXC_MONEDA,B.CXC_NUMERO,B.CXC_TIPODOC,A.CXC_TIPOCAMBIO,A.CXC_MONEDA AS CXC_MONEDARECIBO " & _
                            "FROM CXC_RECIBOS A INNER JOIN CXC_DETALLE B ON A.CIA_CODIGO=B.CIA_CODIGO AND A.CXC_RECIBO=B.CXC_RECIBO WHERE B.CXC_NUMERO=:documento AND A.CIA_CODIGO=:cia"
        Try
            Dim ocmd As New OracleDataAdapter(ssql, cnn)
            ocmd.SelectCommand.Parameters.AddWithValue("documento", strDocumento)
            ocmd.SelectCommand.Parameters.AddWithValue("cia", m_CompaniaNet.Codigo)
            Dim ods As New DataSet()
            ocmd.Fill(ods)
            grdPagos.DataSource = ods.Tables(0)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub EliminarDatos(ByVal strCodigo As String)
        Try
            ' Matches only on number and company, so every document with that number in the
            ' company is removed, whatever its CXC_TIPO. Oracle accepts DELETE without FROM.
            Dim sql As String = "DELETE CXC_DOCUMENTOS WHERE CXC_NUMERO=:numero AND CIA_CODIGO=:cia"
            Dim ocmd As New OracleCommand(sql, cnn)
            ocmd.Parameters.AddWithValue("numero", strCodigo)
            ocmd.Parameters.AddWithValue("cia", m_CompaniaNet.Codigo)
            ' Unlike the adapters, ExecuteNonQuery needs an open connection, so it is opened here
            ' and closed on both the success and the error path.
            cnn.Open()
            ocmd.ExecuteNonQuery()
            cnn.Close()
        Catch ex As Exception
            cnn.Close()
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub frmListEstadoCuentaProveedor_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    End Sub

    Private Sub frmListEstadoCuentaProveedor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only the supplier list is loaded at start; documents and payments follow from focus
        ' changes in the grids.
        CargarDatosCliente()
    End Sub

    Private Sub toolRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolRefrescar.Click
        CargarDatosCliente()
    End Sub

    Private Sub NavBarControl1_LinkClicked(ByVal sender As Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavBarControl1.LinkClicked
        Dim filaActual As DataRow = Me.GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim strNumero As String = ""
        Try
            strNumero = filaActual(0)
        Catch ex As Exception
            strNumero = ""
        End Try
        ' Dispatch depends on the exact link caption text; a caption not listed here does nothing.
        Select Case e.Link.Caption
            Case "Adicionar"
                ' Same 15-column positional mapping as toolAdiciona_Click, but here the mode and
                ' title are set only after the guard passes.
                If filaActual Is Nothing OrElse filaActual.Table.Columns.Count < 15 Then Exit Select

                frmAddControlPagos.m_NuevoModifica = "N"
                frmAddControlPagos.Text = "Adiciona " & frmPrincipal.btnControlPagos.Caption

                frmAddControlPagos.m_ModificaNro = filaActual(1)
                frmAddControlPagos.m_Fecha = filaActual(3)
                frmAddControlPagos.m_CodCliente = filaActual(4)
                frmAddControlPagos.m_Cliente = filaActual(5)
                frmAddControlPagos.m_CodVendedor = filaActual(13)
                frmAddControlPagos.m_Vendedor = filaActual(14)
                frmAddControlPagos.m_Moneda = filaActual(7)
                frmAddControlPagos.m_Total = filaActual(11)
                frmAddControlPagos.m_TipoDoc = filaActual(0)

                frmAddControlPagos.ShowDialog()
            Case "Editar"
                frmAddControlPagos.m_NuevoModifica = "E"
                ' strNumero is column 0 of the focused GridView1 row, or empty when no row is
                ' focused.
                frmAddControlPagos.m_ModificaNro = strNumero
                frmAddControlPagos.Text = "Editar " & frmPrincipal.btnFacturas.Caption
                frmAddControlPagos.ShowDialog()
            Case "Eliminar"
                MensajeEliminar()
            Case "Imprimir"
                rptImprimir()
            Case "Exportar"
                Exit Select
            Case "Refrescar"
                CargarDatosCliente()
            Case "Cerrar"
                Me.Close()
        End Select
    End Sub

    Private Sub toolImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolImprimir.Click
        rptImprimir()
    End Sub

    Private Sub toolEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolEliminar.Click
        MensajeEliminar()
    End Sub

    Private Sub MensajeEliminar()
        ' The document to delete comes from GridView4, the view whose rows carry CXC_NUMERO, not
        ' from GridView1.
        Dim filaActual As DataRow = Me.GridView4.GetDataRow(GridView4.FocusedRowHandle)
        If filaActual Is Nothing Then Exit Sub
        ' The delete runs only when OK is chosen; afterwards the supplier list is reloaded.
        If MsgBox("Esta seguro de eliminar el registro?", MsgBoxStyle.OkCancel, "Mensaje") = MsgBoxResult.Ok Then
            EliminarDatos(filaActual("CXC_NUMERO").ToString)
            CargarDatosCliente()
        End If
    End Sub

    Private Sub toolEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolEditar.Click
        Dim filaActual As DataRow = Me.GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim strNumero As String = ""
        Try
            strNumero = filaActual(0)
        Catch ex As Exception
            strNumero = ""
        End Try
        Try
            ' Only the number from column 0 is passed in edit mode, and any exception raised while
            ' showing the dialog is reported in a message box.
            frmAddControlPagos.m_NuevoModifica = "E"
            frmAddControlPagos.m_ModificaNro = strNumero
            frmAddControlPagos.Text = "Editar " & frmPrincipal.btnFacturas.Caption
            frmAddControlPagos.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub rptImprimir()
        Dim filaActual As DataRow = Me.GridView1.GetDataRow(GridView1.FocusedRowHandle)

        Dim strDir As String = Application.StartupPath

        Try
            Dim frmImp As New frmImpReporte
            ' Report 8 receives column 1 of the focused GridView1 row. With no focused row the
            ' indexing throws, and the Catch shows the error.
            frmImp.m_NroReporte = 8
            frmImp.xnumero = filaActual(1).ToString
            frmImp.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Sub

    Private Sub toolDetallePago_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolDetallePago.Click
        Dim filaActual As DataRow = Me.GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim strNumero As String = ""
        Try
            strNumero = filaActual(0)
        Catch ex As Exception
            strNumero = ""
        End Try


        ' Same guard and column positions as toolAdiciona_Click, here copied to frmDetallePago
        ' instead.
        If filaActual Is Nothing OrElse filaActual.Table.Columns.Count < 15 Then Exit Sub
        frmDetallePago.m_ModificaNro = filaActual(1)
        frmDetallePago.m_Fecha = filaActual(3)
        frmDetallePago.m_CodCliente = filaActual(4)
        frmDetallePago.m_Cliente = filaActual(5)
        frmDetallePago.m_CodVendedor = filaActual(13)
        frmDetallePago.m_Vendedor = filaActual(14)
        frmDetallePago.m_Moneda = filaActual(7)
        frmDetallePago.m_Total = filaActual(11)
        frmDetallePago.m_TipoDoc = filaActual(0)

        frmDetallePago.ShowDialog()
    End Sub

    Private Sub GridView1_FocusedRowChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridView1.FocusedRowChanged
        Dim filaActual As DataRow = Me.GridView1.GetDataRow(GridView1.FocusedRowHandle)
        ' Each focus move re-queries the documents for the newly focused supplier code and
        ' replaces grd's source.
        CargarDocumentos(filaActual("PRO_CODIGO").ToString)
    End Sub

    Private Sub GridView4_FocusedRowChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridView4.FocusedRowChanged
        Dim filaActual As DataRow = Me.GridView4.GetDataRow(GridView4.FocusedRowHandle)
        ' With no focused document the payments grid is cleared, so it never shows the receipts of
        ' a previously focused document.
        If filaActual Is Nothing Then
            grdPagos.DataSource = Nothing
            Exit Sub
        End If
        CargarPagos(filaActual("CXC_NUMERO").ToString)
    End Sub
End Class
