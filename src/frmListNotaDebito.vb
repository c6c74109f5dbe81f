' Shows the current company's FAC_FACTURAS rows in a grid, newest number first, and acts on
' whichever grid row has focus. Toolbar buttons and nav-bar links call the same helpers, and each
' action that changes data ends with CargarDatos so the grid matches the database again.
' FAC_ESTADO decides what is allowed: only "V" rows can be edited, only "A" rows can be deleted,
' and voiding is what sets a row to "A". Adding and editing go through the shared frmAddFacturas
' form, whose mode fields must be set before ShowDialog is called.
Imports System.Data.OracleClient
Imports clsOtros.ClassOtros
''' <summary>
''' Lists the company's debit notes and runs add, edit, void, delete and print on the focused grid
''' row. All queries share the single connection cnn, and each write opens and closes it around its
''' commands.
''' </summary>
Public Class frmListNotaDebito
    Dim objCdatos As New Cdatos.CDatos
    Dim cnn As New OracleConnection(objCdatos.cadenaconexion)
    Dim curFileName As String
    Private Sub toolAdiciona_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolAdiciona.Click
        ' Mode "N" makes the dialog create a record. The grid reloads after the modal dialog
        ' closes, whether the user saved or cancelled.
        frmAddFacturas.m_NuevoModifica = "N"
        frmAddFacturas.Text = "Adiciona " + frmPrincipal.btnFacturas.Caption
        frmAddFacturas.ShowDialog()
        CargarDatos()
    End Sub
    ''' <summary>
    ''' Rebinds the grid to a new DataSet on each call. The LEFT JOINs keep invoices that have no
    ''' matching payment type or vendor, and those name columns come back empty. Other methods read
    ''' RowView(0) as FAC_NUMERO and RowView(1) by position, so they depend on the order of this
    ''' SELECT list.
    ''' </summary>
    Private Sub CargarDatos()
        Dim strsql As String
        strsql = "SELECT A.FAC_NUMERO,A.FAC_FECHA,A.CLI_CLIENTE,A.CLI_NOMBRE,A.FAC_ORDEN_COMPRA,A.FAC_TIPOCAMBIO,A.FAC_MONEDA,A.FAC_SUBTOTAL,A.FAC_DESCUENTO,FAC_IMPUESTO,FAC_TOTAL,A.FAC_ESTADO,B.FAC_NOMBRETIPOPAGO,C.VEN_NOMBRE " & _
                "FROM FAC_FACTURAS A LEFT JOIN TIP_TIPO_PAGO B ON A.FAC_FORMAPAGO=B.FAC_TIPOPAGO LEFT JOIN VEN_VENDEDORES C ON A.VEN_VENDEDOR=C.VEN_VENDEDOR " & _
                "WHERE A.CIA_CODIGO=:CIA ORDER BY A.FAC_NUMERO DESC"
        ' The connection is not opened here because Fill opens a closed connection itself and
        ' closes it again.
        Dim objDataAdapter As New OracleDataAdapter(strsql, cnn)
        objDataAdapter.SelectCommand.Parameters.Add("CIA", OracleType.Char).Value = m_CompaniaNet.Codigo
        Dim dts09 As New DataSet
        objDataAdapter.Fill(dts09)
        grd.DataSource = dts09.Tables(0)
    End Sub
    ''' <summary>
    ''' Deletes only the header row for this company. MensajeEliminar calls this only for rows in
    ''' state "A", and voiding has already removed their detail lines. Errors are shown and
    ''' swallowed, so the caller still reloads the grid.
    ''' </summary>
    Private Sub EliminarDatos(ByVal strCodigo As String)
        Dim strSQL As String
        Try
            strSQL = "DELETE FAC_FACTURAS WHERE FAC_NUMERO=:NUM AND CIA_CODIGO=:CIA"
            Dim cmd01 As New OracleCommand(strSQL, cnn)
            cmd01.Parameters.Add("NUM", OracleType.Char).Value = strCodigo
            cmd01.Parameters.Add("CIA", OracleType.Char).Value = m_CompaniaNet.Codigo
            cnn.Open()
            cmd01.ExecuteNonQuery()
            cnn.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Close also runs here after the Close inside the try. Closing a connection that is
            ' already closed has no effect.
            cnn.Close()
        End Try
    End Sub

    Private Sub frmListNotaDebito_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
    End Sub

    Private Sub frmListNotaDebito_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargarDatos()
    End Sub
    Private Sub toolRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolRefrescar.Click
        CargarDatos()
    End Sub

    Private Sub NavBarControl1_LinkClicked(ByVal sender As Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavBarControl1.LinkClicked
        ' When no row has focus, GetDataRow returns Nothing and indexing it throws. The catch
        ' leaves strEstado empty, so Editar shows the ELIMINADO message and does not open the
        ' dialog.
        Dim RowView As DataRow = Me.GridView1.GetDataRow(Me.GridView1.FocusedRowHandle)
        Dim strCodigo As String = "", strEstado As String = ""
        Try
            strCodigo = RowView(0)
            strEstado = RowView.Item("FAC_ESTADO")
        Catch ex As Exception
            strCodigo = ""
        End Try
        Select Case e.Link.Caption
            Case "Nuevo"
                frmAddFacturas.m_NuevoModifica = "N"
                frmAddFacturas.Text = "Adiciona " + frmPrincipal.btnFacturas.Caption
                frmAddFacturas.ShowDialog()
                CargarDatos()
            Case "Editar"
                If strEstado = "V" Then
                    frmAddFacturas.m_NuevoModifica = "E"
                    ' m_ModificaNro tells the dialog which record number to load in edit mode "E".
                    frmAddFacturas.m_ModificaNro = strCodigo
                    frmAddFacturas.Text = "Editar " + frmPrincipal.btnFacturas.Caption
                    frmAddFacturas.ShowDialog()
                    CargarDatos()
                Else
                    Msgx.Mensaje("El Registro se Encuentra ELIMINADO")
                End If
            Case "Eliminar"
                MensajeEliminar()
            Case "Imprimir"
                rptImprimir()
            ' This link is matched but runs nothing.
            Case "Exportar"
            Case "Refrescar"
                CargarDatos()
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
        Dim RowView As DataRow = Me.GridView1.GetDataRow(Me.GridView1.FocusedRowHandle)
        ' Stops on an empty grid before any column is read.
        If RowView Is Nothing Then Exit Sub
        ' ToString turns a null state into an empty string, so such a row gets the void-first
        ' message and is not deleted.
        If RowView.Item("FAC_ESTADO").ToString = "A" Then
            Dim xresp As Int32
            xresp = MsgBox("Esta seguro de eliminar el registro?", MsgBoxStyle.OkCancel, "Mensaje")
            If xresp = MsgBoxResult.Ok Then
                EliminarDatos(RowView(0).ToString)
                CargarDatos()
            End If
        Else
            Msgx.Mensaje("El Registro se Encuentra Activo, se debe primero ANULAR ")
        End If
    End Sub
    Private Sub toolEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolEditar.Click
        Dim RowView As DataRow = Me.GridView1.GetDataRow(Me.GridView1.FocusedRowHandle)
        Dim strCodigo As String = "", strEstado As String = ""
        Try
            ' Uses the same lookup and state rule as the nav-bar Editar link, so a change to one
            ' should be made to the other.
            strCodigo = RowView(0)
            strEstado = RowView.Item("FAC_ESTADO")
        Catch ex As Exception
            strCodigo = ""
        End Try
        Try
            If strEstado = "V" Then
                frmAddFacturas.m_NuevoModifica = "E"
                frmAddFacturas.m_ModificaNro = strCodigo
                frmAddFacturas.Text = "Editar " + frmPrincipal.btnFacturas.Caption
                frmAddFacturas.ShowDialog()
                CargarDatos()
            Else
                Msgx.Mensaje("El Registro se Encuentra ELIMINADO")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub rptImprimir()
        Dim RowView As DataRow = Me.GridView1.GetDataRow(Me.GridView1.FocusedRowHandle)
        Dim strRuta As String
        strRuta = Application.StartupPath
        Try
            Dim frm As New frmImpReporte
            ' With no focused row, RowView(0) throws, and the catch shows the message instead of
            ' opening the print form.
            frm.m_NroReporte = 3
            frm.xnumero = RowView(0).ToString
            frm.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub toolAnular_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolAnular.Click
        Dim RowView As DataRow = Me.GridView1.GetDataRow(Me.GridView1.FocusedRowHandle)
        ' The state is not checked here, so a row already in state "A" can be voided again. That
        ' run deletes no detail lines and writes the same cleared values.
        If RowView Is Nothing Then Exit Sub
        Dim xresp As Int32
        xresp = MsgBox("Esta seguro de Anular el registro?", MsgBoxStyle.OkCancel, "Mensaje")
        If xresp = MsgBoxResult.Ok Then
            AnularDatos(RowView(0).ToString)
            CargarDatos()
        End If
    End Sub
    ''' <summary>
    ''' Runs in two steps: the detail lines are deleted first, then the header is set to "A" with
    ''' its client, payment and amounts cleared. Both statements run in one transaction, so if the
    ''' update fails the detail delete is rolled back and the note stays in its old state.
    ''' </summary>
    Private Sub AnularDatos(ByVal strCodigo As String)
        Dim strSQL, strSQL2 As String
        Try
            strSQL = "DELETE FAC_DETALLE WHERE CIA_CODIGO=:CIA AND FAC_NUMERO=:NUM"
            strSQL2 = "UPDATE FAC_FACTURAS SET FAC_ESTADO = 'A', CLI_CLIENTE='',CLI_NOMBRE='',FAC_ORDEN_COMPRA='',FAC_FORMAPAGO='',FAC_SUBTOTAL=0,FAC_DESCUENTO=0,FAC_IMPUESTO=0,FAC_TOTAL=0,FAC_SALDO=0 WHERE CIA_CODIGO=:CIA AND FAC_NUMERO=:NUM"
            Dim cmd01 As New OracleCommand(strSQL, cnn)
            cmd01.Parameters.Add("CIA", OracleType.Char).Value = m_CompaniaNet.Codigo
            cmd01.Parameters.Add("NUM", OracleType.Char).Value = strCodigo.Trim
            cnn.Open()
            ' The transaction can begin only after Open. Each command joins it only through its
            ' Transaction property, which is why cmd01 and cmd02 are each given trx.
            Dim trx As OracleTransaction = cnn.BeginTransaction()
            cmd01.Transaction = trx
            cmd01.ExecuteNonQuery()

            ' The second command gets its own parameters because an OracleParameter can belong to
            ' only one command's collection.
            Dim cmd02 As New OracleCommand(strSQL2, cnn)
            cmd02.Transaction = trx
            cmd02.Parameters.Add("CIA", OracleType.Char).Value = m_CompaniaNet.Codigo
            cmd02.Parameters.Add("NUM", OracleType.Char).Value = strCodigo.Trim
            cmd02.ExecuteNonQuery()
            trx.Commit()
            cnn.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            cnn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Sets SOLI_ORD_COMPRA to 0 on each INV_SOLICITUD_COMPRA_DETALLE line whose SOLI_NRO equals
    ''' the focused row's second column. It first reads the matching lines, then sends one UPDATE
    ''' per SOLI_CODIGO. For example, three matching lines produce three separate statements.
    ''' </summary>
    Private Sub DespuesDeAnular()
        Dim strSQL As String
        Dim RowView As DataRow = Me.GridView1.GetDataRow(Me.GridView1.FocusedRowHandle)
        strSQL = "SELECT * FROM INV_SOLICITUD_COMPRA_DETALLE WHERE SOLI_CIA_CODIGO=:CIA AND SOLI_NRO=:NRO"
        Dim objDataAdapter As New OracleDataAdapter(strSQL, cnn)
        objDataAdapter.SelectCommand.Parameters.Add("CIA", OracleType.Char).Value = m_CompaniaNet.Codigo
        ' RowView(1) is read by position. With the SELECT in CargarDatos, that position holds
        ' FAC_FECHA.
        objDataAdapter.SelectCommand.Parameters.Add("NRO", OracleType.VarChar).Value = RowView(1).ToString
        Dim dts09 As New DataSet
        objDataAdapter.Fill(dts09)
        Dim kk As Integer
        Dim strSQL2 As String
        For kk = 0 To dts09.Tables(0).Rows.Count - 1
            strSQL2 = "UPDATE INV_SOLICITUD_COMPRA_DETALLE SET SOLI_ORD_COMPRA=0 WHERE SOLI_CIA_CODIGO=:CIA AND SOLI_NRO=:NRO AND SOLI_CODIGO=:COD"
            Dim cmd02 As New OracleCommand(strSQL2, cnn)
            cmd02.Parameters.Add("CIA", OracleType.Char).Value = m_CompaniaNet.Codigo
            cmd02.Parameters.Add("NRO", OracleType.VarChar).Value = RowView(1).ToString
            cmd02.Parameters.Add("COD", OracleType.Char).Value = dts09.Tables(0).Rows(kk).Item("SOLI_CODIGO").ToString
            ' Each UPDATE opens and closes the connection on its own, with no shared transaction.
            ' If one line fails, the lines before it stay reset.
            cnn.Open()
            cmd02.ExecuteNonQuery()
            cnn.Close()
        Next
    End Sub
End Class
