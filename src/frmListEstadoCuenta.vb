' Shows a company's customers, each customer's open receivable documents, and the payments applied
' to each document. Loading or refreshing fills the customer grid; focusing a customer in
' GridView1 loads its documents into grd, and focusing a document in GridView4 loads its payments
' into grdPagos. The add, edit, detail and print actions read the focused rows by column position
' and pass the values to members of frmAddControlPagos, frmDetallePago or frmImpReporte before
' showing that form modally. Every statement shares the one connection cnn and filters by
' ClassOtros.m_CompaniaNet.Codigo.
Imports DevExpress.XtraEditors
Imports clsOtros
Imports Cdatos
Imports Controles
Imports clsFind
Imports System.Data.OracleClient
Public Class frmListEstadoCuenta
    Private objCdatos As New Cdatos.CDatos
    ''' <summary>
    ''' Built once per form from objCdatos.cadenaconexion. The adapters' Fill opens it when it is
    ''' closed and closes it again afterwards; only EliminarDatos opens it explicitly.
    ''' </summary>
    Dim cnn As New OracleConnection(objCdatos.cadenaconexion)
    Private curFileName As String
    ''' <summary>
    ''' Opens the payment dialog in new mode for the focused document. m_Total and m_Saldo both take
    ''' column 5, which is CXC_SALDO in CargarDocumentos' layout, so the new payment starts from the
    ''' document's current balance rather than its original total.
    ''' </summary>
    Private Sub toolAdiciona_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolAdiciona.Click
        Dim row As DataRow = Me.GridView4.GetDataRow(Me.GridView4.FocusedRowHandle)
        Dim cli As DataRow = Me.GridView1.GetDataRow(Me.GridView1.FocusedRowHandle)
        Dim strCodCliente As String = ""

        ' GetDataRow returns Nothing when no document is focused; the catch then leaves, as there
        ' is no document to pay.
        Try
            strCodCliente = row.Item(0)
        Catch ex As Exception
            strCodCliente = ""
            Exit Sub
        End Try

        frmAddControlPagos.m_NuevoModifica = "N"
        frmAddControlPagos.Text = "Adiciona " + frmPrincipal.btnControlPagos.Caption
        ' Fields are read by position: the document's from the focused row of the documents grid
        ' (GridView4, columns of CargarDocumentos), its customer's from the customer grid (GridView1).
        frmAddControlPagos.m_ModificaNro = row.Item(1)
        frmAddControlPagos.m_Fecha = row.Item(2)
        frmAddControlPagos.m_CodCliente = cli.Item(0)
        frmAddControlPagos.m_Cliente = cli.Item(1)
        frmAddControlPagos.m_CodVendedor = cli.Item(2)
        frmAddControlPagos.m_Vendedor = cli.Item(3)
        frmAddControlPagos.m_Moneda = row.Item(4)
        frmAddControlPagos.m_Total = row.Item(5)
        frmAddControlPagos.m_Saldo = row.Item(5)
        frmAddControlPagos.m_TipoDoc = row.Item(0)
        frmAddControlPagos.ShowDialog()
    End Sub
    ''' <summary>
    ''' Loads every document of the company, with its customer and seller names, newest number
    ''' first. The inner joins drop documents whose customer or seller has no matching row. It binds
    ''' the same grd that CargarDocumentos fills, but with a different column order, and the
    ''' positional reads in the actions match only CargarDocumentos' layout.
    ''' </summary>
    Private Sub CargarDatos()
        Dim cadena As String
        cadena = "SELECT A.CXC_TIPO,A.CXC_NUMERO,A.CXC_FECHA,CXC_FECHAVENCE,A.CXC_CLIENTE,B.CLI_NOMBRE,A.CXC_TIPOCAMBIO,A.CXC_MONEDA,A.CXC_SUBTOTAL,A.CXC_IMPUESTO,A.CXC_TOTAL,A.CXC_SALDO,A.CXC_ESTADO,B.VEN_VENDEDOR,C.VEN_NOMBRE FROM CXC_DOCUMENTOS A INNER JOIN CLI_CLIENTES B ON A.CIA_CODIGO=B.CIA_CODIGO AND A.CXC_CLIENTE=B.CLI_CLIENTE INNER JOIN VEN_VENDEDORES C ON B.VEN_VENDEDOR=C.VEN_VENDEDOR WHERE A.CIA_CODIGO=:cia ORDER BY A.CXC_NUMERO DESC"
        Dim dataAdapter = New System.Data.OracleClient.OracleDataAdapter(cadena, cnn)
        ' The parameter is bound by name to :cia. Appending "" turns a Nothing code into an empty
        ' string, so the parameter always gets a string.
        dataAdapter.SelectCommand.Parameters.AddWithValue("cia", ClassOtros.m_CompaniaNet.Codigo & "")
        Dim ds As New DataSet
        dataAdapter.Fill(ds)
        Me.grd.DataSource = ds.Tables(0)
    End Sub
    ''' <summary>
    ''' Fills the customer grid, ordered by name. The column order 0 CLI_CLIENTE, 1 CLI_NOMBRE, 2
    ''' VEN_VENDEDOR, 3 VEN_NOMBRE is the one the actions read from the focused cli row. On any
    ''' error it shows the message and leaves the grid as it was.
    ''' </summary>
    Private Sub CargarDatosCliente()
        Dim cadena As String
        cadena = "SELECT A.CLI_CLIENTE,A.CLI_NOMBRE,B.VEN_VENDEDOR,B.VEN_NOMBRE FROM CLI_CLIENTES A INNER JOIN VEN_VENDEDORES B ON A.VEN_VENDEDOR=B.VEN_VENDEDOR WHERE A.CIA_CODIGO=:cia ORDER BY A.CLI_NOMBRE"
        Dim dataAdapter As OracleDataAdapter
        Dim ds As DataSet
        Try
            dataAdapter = New System.Data.OracleClient.OracleDataAdapter(cadena, cnn)
            dataAdapter.SelectCommand.Parameters.AddWithValue("cia", ClassOtros.m_CompaniaNet.Codigo & "")
            ds = New DataSet
            dataAdapter.Fill(ds)
            Me.grdCliente.DataSource = ds.Tables(0)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Called when the focused customer changes. It replaces grd's data source with that customer's
    ''' documents, and errors only produce a message box.
    ''' </summary>
    Private Sub CargarDocumentos(ByVal strCliente As String)
        Dim cadena As String
        ' Only documents with CXC_REFINANCIADO = 0 are listed. The actions read the focused row by
        ' position: 0 CXC_TIPO, 1 CXC_NUMERO, 2 CXC_FECHA, 4 CXC_MONEDA, 5 CXC_SALDO.
        cadena = "SELECT CXC_TIPO,CXC_NUMERO,CXC_FECHA,CXC_TIPOCAMBIO,CXC_MONEDA,CXC_SALDO,CXC_ESTADO FROM CXC_DOCUMENTOS WHERE CIA_CODIGO=:cia AND CXC_CLIENTE=:cliente AND CXC_REFINANCIADO=0 ORDER BY CXC_NUMERO"
        Dim dataAdapter As OracleDataAdapter
        Dim ds As DataSet
        Try
            dataAdapter = New System.Data.OracleClient.OracleDataAdapter(cadena, cnn)
            dataAdapter.SelectCommand.Parameters.AddWithValue("cia", ClassOtros.m_CompaniaNet.Codigo & "")
            dataAdapter.SelectCommand.Parameters.AddWithValue("cliente", strCliente & "")
            ds = New DataSet
            dataAdapter.Fill(ds)
            Me.grd.DataSource = ds.Tables(0)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Joins receipt headers to their detail lines by company and receipt number and keeps the
    ''' lines whose CXC_NUMERO is the given document number. Lines are matched on number and company
    ''' alone, without the document type. The receipt's own currency is aliased CXC_MONEDARECIBO so
    ''' that it stays distinct from the line's CXC_MONEDA.
    ''' </summary>
    Private Sub CargarPagos(ByVal strDocumento As String)
        Dim cadena As String
        cadena = "SELECT A.CXC_RECIBO,A.CXC_FECHA,A.CLI_CLIENTE,B.FAC_NUMERO,B.CXC_ABONO,B.CXC_MONEDA,B.CXC_NUMERO,B.CXC_TIPODOC,A.CXC_TIPOCAMBIO,A.CXC_MONEDA AS CXC_MONEDARECIBO FROM CXC_RECIBOS A INNER JOIN CXC_DETALLE B ON A.CIA_CODIGO=B.CIA_CODIGO AND A.CXC_RECIBO=B.CXC_RECIBO WHERE B.CXC_NUMERO=:documento AND A.CIA_CODIGO=:cia"
        Dim dataAdapter As OracleDataAdapter
        Dim ds As DataSet
        Try
            dataAdapter = New System.Data.OracleClient.OracleDataAdapter(cadena, cnn)
            dataAdapter.SelectCommand.Parameters.AddWithValue("documento", strDocumento & "")
            dataAdapter.SelectCommand.Parameters.AddWithValue("cia", clsOtros.ClassOtros.m_CompaniaNet.Codigo & "")
            ds = New DataSet
            dataAdapter.Fill(ds)
            Me.grdPagos.DataSource = ds.Tables(0)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Deletes every document of the current company whose CXC_NUMERO equals strCodigo, whatever
    ''' its type. OracleCommand does not open the connection itself, so it is opened here. The
    ''' Finally block closes it again after a failure, and closing a connection that is already
    ''' closed does nothing.
    ''' </summary>
    Private Sub EliminarDatos(ByVal strCodigo As String)
        Dim cadena As String
        Dim cmd As OracleCommand
        Try
            cadena = "DELETE CXC_DOCUMENTOS WHERE CXC_NUMERO=:numero AND CIA_CODIGO=:cia"
            cmd = New OracleCommand(cadena, cnn)
            cmd.Parameters.AddWithValue("numero", strCodigo & "")
            cmd.Parameters.AddWithValue("cia", clsOtros.ClassOtros.m_CompaniaNet.Codigo & "")
            cnn.Open()
            cmd.ExecuteNonQuery()
            cnn.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            cnn.Close()
        End Try
    End Sub
    Private Sub frmListEstadoCuenta_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub
    ''' <summary>
    ''' Only the customers are loaded at first; documents and payments appear once a customer row
    ''' and then a document row gain focus.
    ''' </summary>
    Private Sub frmListEstadoCuenta_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargarDatosCliente()
    End Sub
    Private Sub toolRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolRefrescar.Click
        CargarDatosCliente()
    End Sub
    ''' <summary>
    ''' Dispatches on the clicked link's caption text. Exportar and any caption not listed do
    ''' nothing. Despite its name, strCodCliente holds column 1 of the focused document, its number,
    ''' or "" when no document is focused.
    ''' </summary>
    Private Sub NavBarControl1_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavBarControl1.LinkClicked
        Dim row As DataRow = Me.GridView4.GetDataRow(Me.GridView4.FocusedRowHandle)
        Dim cli As DataRow = Me.GridView1.GetDataRow(Me.GridView1.FocusedRowHandle)
        Dim strCodCliente As String = ""
        Try
            strCodCliente = row.Item(1)
        Catch ex As Exception
            strCodCliente = ""
        End Try

        Select Case e.Link.Caption
            Case "Adicionar"
                ' With no focused document there is nothing to pay, so the dialog is not shown.
                If row Is Nothing Then Exit Sub
                frmAddControlPagos.m_NuevoModifica = "N"
                frmAddControlPagos.Text = "Adiciona " + frmPrincipal.btnControlPagos.Caption
                frmAddControlPagos.m_ModificaNro = row.Item(1)
                frmAddControlPagos.m_Fecha = row.Item(2)
                frmAddControlPagos.m_CodCliente = cli.Item(0)
                frmAddControlPagos.m_Cliente = cli.Item(1)
                frmAddControlPagos.m_CodVendedor = cli.Item(2)
                frmAddControlPagos.m_Vendedor = cli.Item(3)
                frmAddControlPagos.m_Moneda = row.Item(4)
                frmAddControlPagos.m_Total = row.Item(5)
                frmAddControlPagos.m_Saldo = row.Item(5)
                frmAddControlPagos.m_TipoDoc = row.Item(0)
                frmAddControlPagos.ShowDialog()
            Case "Editar"
                ' Edit mode passes only the focused document's number in m_ModificaNro; the other
                ' fields that Adicionar sets are not reset here.
                frmAddControlPagos.m_NuevoModifica = "E"
                frmAddControlPagos.m_ModificaNro = strCodCliente
                frmAddControlPagos.Text = "Editar " + frmPrincipal.btnFacturas.Caption
                frmAddControlPagos.ShowDialog()
            Case "Eliminar"
                ' Eliminar, Imprimir and Refrescar share the helpers used by the toolbar buttons.
                MensajeEliminar()
            Case "Imprimir"
                rptImprimir()
            Case "Exportar"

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
    ''' <summary>
    ''' Asks for confirmation and, on OK, deletes the focused document by its number (column 1). It
    ''' then reloads the customer grid rather than calling CargarDocumentos directly. Without a
    ''' focused document it returns at once.
    ''' </summary>
    Private Sub MensajeEliminar()
        Dim row As DataRow = Me.GridView4.GetDataRow(Me.GridView4.FocusedRowHandle)
        Dim Eliminar As MsgBoxResult

        If row Is Nothing Then Exit Sub
        Eliminar = MsgBox("Esta seguro de eliminar el registro?", vbOKCancel, "Mensaje")
        If Eliminar = MsgBoxResult.Ok Then
            EliminarDatos(row.Item(1).ToString)
            CargarDatosCliente()
        End If
    End Sub
    ''' <summary>
    ''' Does the same as the Editar link, but shows any error raised while opening the dialog.
    ''' strCodProveedor holds the document number, or "" when no document is focused.
    ''' </summary>
    Private Sub toolEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolEditar.Click
        Dim row As DataRow = Me.GridView4.GetDataRow(Me.GridView4.FocusedRowHandle)
        Dim strCodProveedor As String = ""
        Try
            strCodProveedor = row.Item(1)
        Catch ex As Exception
            strCodProveedor = ""
        End Try

        Try
            frmAddControlPagos.m_NuevoModifica = "E"
            frmAddControlPagos.m_ModificaNro = strCodProveedor
            frmAddControlPagos.Text = "Editar " + frmPrincipal.btnFacturas.Caption
            frmAddControlPagos.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Opens report 8 for the focused document's number. With no focused document, row.Item throws
    ''' and the catch shows that error in a message box.
    ''' </summary>
    Private Sub rptImprimir()
        Dim row As DataRow = Me.GridView4.GetDataRow(Me.GridView4.FocusedRowHandle)
        Dim path As String = Application.StartupPath
        Try
            Dim fImpReporte As New frmImpReporte
            fImpReporte.m_NroReporte = 8
            fImpReporte.xnumero = row.Item(1).ToString
            fImpReporte.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Fills frmDetallePago from the same columns as the add action, except that there is no
    ''' m_Saldo; m_Total still comes from column 5, the balance. It returns when no document is
    ''' focused.
    ''' </summary>
    Private Sub toolDetallePago_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolDetallePago.Click
        Dim row As DataRow = Me.GridView4.GetDataRow(Me.GridView4.FocusedRowHandle)
        Dim cli As DataRow = Me.GridView1.GetDataRow(Me.GridView1.FocusedRowHandle)
        Dim strCodCliente As String = ""
        Try
            strCodCliente = row.Item(0)
        Catch ex As Exception
            strCodCliente = ""
            Exit Sub
        End Try

        frmDetallePago.m_ModificaNro = row.Item(1)
        frmDetallePago.m_Fecha = row.Item(2)
        frmDetallePago.m_CodCliente = cli.Item(0)
        frmDetallePago.m_Cliente = cli.Item(1)
        frmDetallePago.m_CodVendedor = cli.Item(2)
        frmDetallePago.m_Vendedor = cli.Item(3)
        frmDetallePago.m_Moneda = row.Item(4)
        frmDetallePago.m_Total = row.Item(5)
        frmDetallePago.m_TipoDoc = row.Item(0)
        frmDetallePago.ShowDialog()
    End Sub

    ''' <summary>
    ''' Reads the customer code by column name, so it does not depend on column order. With no
    ''' focused customer the exception is swallowed and grd keeps the documents of the previous
    ''' customer.
    ''' </summary>
    Private Sub GridView1_FocusedRowChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridView1.FocusedRowChanged
        Dim row As DataRow = Me.GridView1.GetDataRow(Me.GridView1.FocusedRowHandle)
        Try
            CargarDocumentos(row.Item("CLI_CLIENTE").ToString)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Loads the focused document's payments by CXC_NUMERO. An empty documents grid makes row
    ''' Nothing, and the swallowed exception leaves grdPagos unchanged.
    ''' </summary>
    Private Sub GridView4_FocusedRowChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridView4.FocusedRowChanged
        Dim row As DataRow = Me.GridView4.GetDataRow(Me.GridView4.FocusedRowHandle)
        Try
            CargarPagos(row.Item("CXC_NUMERO").ToString)
        Catch ex As Exception

        End Try
    End Sub
End Class
