' Lists the current company's receivable documents that are not refinanced, loaded from Oracle
' into a grid, and lets the user act on the focused row. CargarDatos fills the grid when the form
' loads, on refresh and after a delete. Toolbar and nav-bar handlers read the focused row and copy
' its columns into the shared default instances of frmAddControlPagos or frmDetallePago before
' opening them modally. The query and the delete share one connection field, so the column order
' of the query also fixes the positional indexes used by several handlers.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Data.DataTable
Imports DevExpress.XtraBars
Imports System.Data.OracleClient
Imports clsOtros.ClassOtros

Public Class frmListDocumentosPendientesPago

    Dim objCdatos As New Cdatos.CDatos
    ''' <summary>
    ''' Built once when the form is created, from the Cdatos connection string, and reused by both
    ''' the query and the delete.
    ''' </summary>
    Dim cnn As New OracleConnection(objCdatos.cadenaconexion)
    Private curFileName As String

    Private Sub toolAdiciona_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolAdiciona.Click
        ' GetDataRow gives Nothing when no row is focused. Reading row(0) then throws, and the
        ' catch shows a message and leaves only when the grid is empty.
        Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim cod As String = ""
        Try
            cod = row(0)
        Catch ex As Exception
            cod = ""
            If GridView1.RowCount = 0 Then
                Msgx.Mensaje("No hay documentos para Procesar")
                Exit Sub
            End If
        End Try

        ' "N" puts the payment form in add mode. Each value is copied by column name, so these
        ' lines do not depend on the query's column order.
        frmAddControlPagos.m_NuevoModifica = "N"
        frmAddControlPagos.Text = "Adiciona " & frmPrincipal.btnControlPagos.Caption
        frmAddControlPagos.m_ModificaNro = row("CXC_NUMERO")
        frmAddControlPagos.m_Fecha = row("CXC_FECHA")

        frmAddControlPagos.m_CodCliente = row("CXC_CLIENTE")
        frmAddControlPagos.m_Cliente = row("CLI_NOMBRE")
        frmAddControlPagos.m_CodVendedor = row("VEN_VENDEDOR")
        frmAddControlPagos.m_Vendedor = row("VEN_NOMBRE")

        frmAddControlPagos.m_Moneda = row("CXC_MONEDA")
        frmAddControlPagos.m_Total = row("CXC_TOTAL")
        frmAddControlPagos.m_TipoDoc = row("CXC_TIPO")
        frmAddControlPagos.m_Saldo = row("CXC_SALDO")

        frmAddControlPagos.ShowDialog()
    End Sub
    Private Sub CargarDatos()

        ' Result column positions are 0 CXC_TIPO, 1 CXC_NUMERO, 2 CXC_FECHA, 3 CXC_FECHAVENCE, 4
        ' CXC_CLIENTE, 5 CLI_NOMBRE, 7 CXC_MONEDA, 11 CXC_SALDO, 13 VEN_VENDEDOR and 14
        ' VEN_NOMBRE. Handlers that index row(n) rely on this order. Rows come newest number
        ' first.
        Dim sql As String = "SELECT A.CXC_TIPO,A.CXC_NUMERO,A.CXC_FECHA,CXC_FECHAVENCE,A.CXC_CLIENTE,B.CLI_NOMBRE,A.CXC_TIPOCAMBIO,A.CXC_MONEDA,A.CXC_SUBTOTAL,A.CXC_IMPUESTO,A.CXC_TOTAL,A.CXC_SALDO,A.CXC_ESTADO,B.VEN_VENDEDOR,C.VEN_NOMBRE FROM CXC_DOCUMENTOS A " & _
                            "INNER JOIN CLI_CLIENTES B ON A.CIA_CODIGO=B.CIA_CODIGO AND A.CXC_CLIENTE=B.CLI_CLIENTE " & _
                            "INNER JOIN VEN_VENDEDORES C ON B.VEN_VENDEDOR=C.VEN_VENDEDOR " & _
                            "WHERE A.CIA_CODIGO=:CIA AND CXC_REFINANCIADO=0 ORDER BY A.CXC_NUMERO DESC"
        Dim da As New OracleDataAdapter(sql, cnn)
        da.SelectCommand.Parameters.AddWithValue("CIA", m_CompaniaNet.Codigo)
        Dim ds As New DataSet

        ' Fill opens and closes the connection itself when it is closed. A new DataSet each time
        ' makes the grid bind to a fresh table that replaces the old one.
        da.Fill(ds)
        grd.DataSource = ds.Tables(0)
    End Sub
    ''' <summary>
    ''' strCodigo is the document number. The document type is read from the row focused at the
    ''' moment of the call, so focus must still be on the confirmed row.
    ''' </summary>
    Private Sub EliminarDatos(ByVal strCodigo As String)
        Dim SSQL As String

        Try

            ' The key is number, document type of the focused row and company, so only that
            ' document is removed.
            SSQL = "DELETE CXC_DOCUMENTOS WHERE CXC_NUMERO=:NUMERO AND CXC_TIPO=:TIPO AND CIA_CODIGO=:CIA"
            Dim comm As New OracleCommand(SSQL, cnn)
            comm.Parameters.AddWithValue("NUMERO", strCodigo)
            comm.Parameters.AddWithValue("TIPO", GridView1.GetDataRow(GridView1.FocusedRowHandle)("CXC_TIPO"))
            comm.Parameters.AddWithValue("CIA", m_CompaniaNet.Codigo)
            cnn.Open()
            comm.ExecuteNonQuery()
            cnn.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Closes the connection when an exception left it open, so the next Fill or delete
            ' starts from a closed state.
            If cnn.State = System.Data.ConnectionState.Open Then cnn.Close()
        End Try
    End Sub
    Private Sub frmListDocumentosPendientesPago_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub
    Private Sub frmListDocumentosPendientesPago_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargarDatos()
    End Sub

    Private Sub toolRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolRefrescar.Click
        CargarDatos()
    End Sub
    Private Sub NavBarControl1_LinkClicked(ByVal sender As Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavBarControl1.LinkClicked

        Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim cod As String = ""
        Try
            cod = row(0)
        Catch ex As Exception
            cod = ""
            If GridView1.RowCount = 0 Then
                Msgx.Mensaje("No hay documentos para Procesar")
                Exit Sub
            End If
        End Try
        ' Actions are chosen by literal link caption, so renaming a link in the designer silently
        ' disables it. "Exportar" has no action.
        Dim myCaption As String = e.Link.Caption

        If myCaption = "Adicionar" Then
            frmAddControlPagos.m_NuevoModifica = "N"
            frmAddControlPagos.Text = "Adiciona " & frmPrincipal.btnControlPagos.Caption
            frmAddControlPagos.m_ModificaNro = row("CXC_NUMERO")
            frmAddControlPagos.m_Fecha = row("CXC_FECHA")

            frmAddControlPagos.m_CodCliente = row("CXC_CLIENTE")
            frmAddControlPagos.m_Cliente = row("CLI_NOMBRE")
            frmAddControlPagos.m_CodVendedor = row("VEN_VENDEDOR")
            frmAddControlPagos.m_Vendedor = row("VEN_NOMBRE")

            frmAddControlPagos.m_Moneda = row("CXC_MONEDA")
            frmAddControlPagos.m_Total = row("CXC_TOTAL")
            frmAddControlPagos.m_TipoDoc = row("CXC_TIPO")
            frmAddControlPagos.m_Saldo = row("CXC_SALDO")

            frmAddControlPagos.ShowDialog()
        ElseIf myCaption = "Editar" Then
            ' "E" puts the form in edit mode. Only the document number is passed, and the form
            ' must load everything else from it.
            frmAddControlPagos.m_NuevoModifica = "E"
            ' The number comes from the CXC_NUMERO column of the focused row.
            frmAddControlPagos.m_ModificaNro = row("CXC_NUMERO")
            frmAddControlPagos.Text = "Editar " & frmPrincipal.btnFacturas.Caption
            frmAddControlPagos.ShowDialog()

        ElseIf myCaption = "Eliminar" Then
            MensajeEliminar()
        ElseIf myCaption = "Imprimir" Then
            rptImprimir()

        ElseIf myCaption = "Exportar" Then

        ElseIf myCaption = "Refrescar" Then
            CargarDatos()

        ElseIf myCaption = "Cerrar" Then
            Me.Close()
        End If
    End Sub

    Private Sub toolImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolImprimir.Click

        rptImprimir()
    End Sub

    Private Sub toolEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolEliminar.Click
        MensajeEliminar()
    End Sub
    Private Sub MensajeEliminar()
        Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        ' With no focused row there is nothing to delete, so the method returns before asking for
        ' confirmation.
        If row Is Nothing Then Exit Sub
        Dim strMsg As String

        strMsg = "Esta seguro de eliminar el registro?"

        If MsgBox(strMsg, MsgBoxStyle.OkCancel, "Mensaje") = MsgBoxResult.Ok Then

            ' Index 1 is CXC_NUMERO in the query's column order. The grid is reloaded afterward so
            ' the removed document disappears.
            EliminarDatos(row(1).ToString)
            CargarDatos()
        End If

    End Sub
    Private Sub toolEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolEditar.Click

        Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim cod As String = ""
        Try
            ' This handler probes column 1, the number, which it then passes to the edit form as
            ' its key.
            cod = row(1)
        Catch ex As Exception
            cod = ""
            If GridView1.RowCount = 0 Then
                Msgx.Mensaje("No hay documentos para Procesar")
                Exit Sub
            End If
        End Try

        Try
            frmAddControlPagos.m_NuevoModifica = "E"
            frmAddControlPagos.m_ModificaNro = cod
            frmAddControlPagos.Text = "Editar " & frmPrincipal.btnFacturas.Caption
            frmAddControlPagos.ShowDialog()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    Private Sub rptImprimir()

        Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim AppPath As String = Application.StartupPath

        Try
            Dim fm As New frmImpReporte
            ' Report 8 is opened with the focused document's number from column 1.
            fm.m_NroReporte = 8
            fm.xnumero = row(1).ToString
            fm.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub


    Private Sub toolDetallePago_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolDetallePago.Click
        Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim cod As String = ""
        Try
            ' When the row is missing, this handler exits without the empty-grid message that the
            ' other handlers show.
            cod = row(0)
        Catch ex As Exception
            cod = ""
            Exit Sub
        End Try

        frmDetallePago.m_ModificaNro = row(1)
        ' These values are copied by position. m_Fecha gets column 3 (CXC_FECHAVENCE) and m_Total
        ' gets column 11 (CXC_SALDO), so any change to the query's column list changes what this
        ' form receives.
        frmDetallePago.m_Fecha = row(3)

        frmDetallePago.m_CodCliente = row(4)
        frmDetallePago.m_Cliente = row(5)
        frmDetallePago.m_CodVendedor = row(13)
        frmDetallePago.m_Vendedor = row(14)

        frmDetallePago.m_Moneda = row(7)
        frmDetallePago.m_Total = row(11)
        frmDetallePago.m_TipoDoc = row(0)

        frmDetallePago.ShowDialog()
    End Sub
End Class
