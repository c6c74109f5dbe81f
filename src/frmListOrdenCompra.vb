' Lists the purchase orders of the current company in a grid and runs new, edit, delete, void and
' print actions from the toolbar, the nav bar links and a grid double-click. CargarDatos fills the
' grid and is called again after every action that can change data. Each action reads the focused
' grid row and passes its column index 1 as the order number. Voiding takes two steps: AnularDatos
' sets blnAnulado, and only when it is True does DespuesDeAnular reset the requisition detail
' lines. The company code comes from the shared ClassOtros.m_CompaniaNet.Codigo in every query.
Imports DevExpress.XtraGrid

Public Class frmListOrdenCompra
    ''' <summary>
    ''' Field initializers run in declaration order, so this must stay above cnn, whose initializer
    ''' reads its cadenaconexion.
    ''' </summary>
    Dim objCdatos As New Cdatos.CDatos
    ''' <summary>
    ''' All methods share this one connection. Each opens it for its command or transaction and closes it
    ''' again, because Open on an already open connection throws.
    ''' </summary>
    Dim cnn As New OracleClient.OracleConnection(objCdatos.cadenaconexion)
    Dim curFileName As String
    ''' <summary>
    ''' Written by AnularDatos and read by toolAnular_Click straight after the call. It becomes True
    ''' only after the transaction has committed.
    ''' </summary>
    Dim blnAnulado As Boolean

    ''' <summary>
    ''' Opens the default frmAddOrdenCompra instance modally in "N" mode, then reloads the grid
    ''' because the dialog may have saved a new order.
    ''' </summary>
    Private Sub toolAdiciona_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolAdiciona.Click
        frmAddOrdenCompra.m_NuevoModifica = "N"
        frmAddOrdenCompra.ShowDialog()
        CargarDatos()
    End Sub

    Private Sub CargarDatos()
        Dim query As String

        ' The LEFT JOIN keeps orders whose supplier has no match, which then show a null
        ' PRO_NOMBRE. ORD_NUMERO DESC puts the newest numbers first.
        query = "SELECT A.*,B.PRO_NOMBRE " & _
                "FROM ORD_ORDEN_COMPRA A LEFT JOIN PRO_PROVEEDOR B ON A.CIA_CODIGO=B.CIA_CODIGO " & _
                "AND A.PRO_CODIGO=B.PRO_CODIGO " & _
                "WHERE A.CIA_CODIGO=:cia ORDER BY ORD_NUMERO DESC"
        Dim da As New OracleClient.OracleDataAdapter(query, cnn)
        ' The binary If sends an empty string when Codigo is Nothing, so the parameter always has
        ' a value.
        da.SelectCommand.Parameters.AddWithValue("cia", If(clsOtros.ClassOtros.m_CompaniaNet.Codigo, ""))
        Dim ds As New DataSet()
        ' Fill opens the closed connection itself and closes it again afterwards.
        da.Fill(ds)
        grd.DataSource = ds.Tables(0)
    End Sub

    ''' <summary>
    ''' Deletes only the header row for this company and number. Any error is shown and swallowed,
    ''' and MensajeEliminar still reloads the grid afterwards.
    ''' </summary>
    Private Sub EliminarDatos(ByVal strCodigo As String)
        Try
            Dim strQuery As String
            strQuery = "DELETE ORD_ORDEN_COMPRA WHERE CIA_CODIGO=:cia AND ORD_NUMERO=:num"
            Dim cmd As New OracleClient.OracleCommand(strQuery, cnn)
            cmd.Parameters.AddWithValue("cia", If(clsOtros.ClassOtros.m_CompaniaNet.Codigo, ""))
            ' Trim removes the outer spaces, so " 105 " is matched as "105".
            cmd.Parameters.AddWithValue("num", Trim(strCodigo))
            cnn.Open()
            cmd.ExecuteNonQuery()
            cnn.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            cnn.Close()
        End Try
    End Sub

    Private Sub AnularDatos(ByVal strCodigo As String)
        blnAnulado = False
        Try

            Dim strQuery1, strQuery2 As String
            ' Detail lines are deleted before the header is marked. Both statements run in one
            ' transaction, so if the update fails the detail delete is rolled back.
            strQuery1 = "DELETE ORD_ORDEN_DETALLE WHERE CIA_CODIGO=:cia AND ORD_NUMERO=:num"
            strQuery2 = "UPDATE ORD_ORDEN_COMPRA SET ORD_ESTADO = 'A' WHERE CIA_CODIGO=:cia AND ORD_NUMERO=:num"
            Dim cmd1 As New OracleClient.OracleCommand(strQuery1, cnn)
            cmd1.Parameters.AddWithValue("cia", If(clsOtros.ClassOtros.m_CompaniaNet.Codigo, ""))
            cmd1.Parameters.AddWithValue("num", Trim(strCodigo))
            cnn.Open()
            ' The transaction can start only on an open connection. Both commands get tx assigned
            ' so that they run inside it.
            Dim tx As OracleClient.OracleTransaction = cnn.BeginTransaction()
            cmd1.Transaction = tx

            cmd1.ExecuteNonQuery()

            Dim cmd2 As New OracleClient.OracleCommand(strQuery2, cnn)
            cmd2.Transaction = tx
            cmd2.Parameters.AddWithValue("cia", If(clsOtros.ClassOtros.m_CompaniaNet.Codigo, ""))
            cmd2.Parameters.AddWithValue("num", Trim(strCodigo))

            cmd2.ExecuteNonQuery()
            tx.Commit()
            cnn.Close()
            ' An exception on any earlier line skips this assignment, which leaves the flag False
            ' as set at entry.
            blnAnulado = True


        Catch ex As Exception
            ' Errors are only shown here; the flag stays False, so the caller skips releasing
            ' requisition lines and only reloads.
            MsgBox(ex.Message)
        Finally
            cnn.Close()
        End Try
    End Sub

    Private Sub frmListOrdenCompra_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    Private Sub toolRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolRefrescar.Click
        CargarDatos()
    End Sub

    Private Sub NavBarControl1_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavBarControl1.LinkClicked
        Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim strCodigo As String = ""

        ' With no focused row, row is Nothing and row(1) throws; the Catch then leaves the code
        ' empty.
        Try
            strCodigo = CStr(row(1))
        Catch ex As Exception
            strCodigo = ""
        End Try
        ' Captions are compared as exact strings, and an unmatched caption does nothing.
        Select Case e.Link.Caption
            Case "Nuevo"
                frmAddOrdenCompra.m_NuevoModifica = "N"
                frmAddOrdenCompra.ShowDialog()
                CargarDatos()
            Case "Editar"
                EditarOC()
            Case "Eliminar"
                MensajeEliminar()
            Case "Imprimir"
                rptImprimir()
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

    ''' <summary>
    ''' Exits quietly when no row is focused. Only the Ok button leads to the delete, the follow-up
    ''' step and the reload.
    ''' </summary>
    Private Sub MensajeEliminar()
        Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        If row Is Nothing Then Exit Sub
        Dim strMessage = "Esta seguro de eliminar el registro?"
        Dim DialogResult As MsgBoxResult
        DialogResult = MsgBox(strMessage, MsgBoxStyle.OkCancel, "Mensaje")
        If DialogResult = MsgBoxResult.Ok Then
            EliminarDatos(row(1).ToString())
            DespuesDeEliminar()
            CargarDatos()
        End If
    End Sub

    Private Sub toolEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolEditar.Click
        EditarOC()
    End Sub

    Private Sub frmListOrdenCompra_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargarDatos()
    End Sub

    ''' <summary>
    ''' Has no Nothing check: with no focused row, row(1) throws and the Catch shows the message.
    ''' </summary>
    Private Sub rptImprimir()
        Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim strRpt As String = Application.StartupPath

        Try
            Dim objRpt As New frmImpReporte
            ' Passes column 1 as the number, column 6 as xvalor1 and column 5, run through NZ with
            ' 0, as xvalor2.
            objRpt.m_NroReporte = 4
            objRpt.xnumero = row(1).ToString()
            objRpt.xvalor1 = row(6).ToString()
            objRpt.xvalor2 = NZ(row(5).ToString(), 0)
            objRpt.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Function AntesDeEliminar() As Boolean
        Dim strCodigoSOC As String = ""
        Dim strQuery As String
    End Function

    Private Sub DespuesDeEliminar()

    End Sub

    ''' <summary>
    ''' Re-reads the focused row, which still points at the voided order because toolAnular_Click
    ''' reloads the grid only after this call. It selects the request detail lines whose SOLI_NRO
    ''' equals that number. Fill runs outside the Try, so an error there is not caught here.
    ''' </summary>
    Private Sub DespuesDeAnular()
        Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim query As String = "SELECT * FROM INV_SOLICITUD_COMPRA_DETALLE WHERE SOLI_CIA_CODIGO=:cia AND SOLI_NRO=:nro"
        Dim da As New OracleClient.OracleDataAdapter(query, cnn)
        da.SelectCommand.Parameters.AddWithValue("cia", If(clsOtros.ClassOtros.m_CompaniaNet.Codigo, ""))
        da.SelectCommand.Parameters.AddWithValue("nro", row(1).ToString())
        Dim ds As New DataSet()
        da.Fill(ds)
        Try
        ' Each line is updated by its own SOLI_CODIGO. There is no transaction, so if the third of
        ' five updates fails, the first two stay reset and the loop stops.
        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
            Dim strQuery As String
            strQuery = "UPDATE INV_SOLICITUD_COMPRA_DETALLE SET SOLI_ORD_COMPRA=0 " & _
                       "WHERE SOLI_CIA_CODIGO=:cia " & _
                       "AND SOLI_NRO=:nro " & _
                       "AND SOLI_CODIGO=:soli"
            Dim cmd As New OracleClient.OracleCommand(strQuery, cnn)
            cmd.Parameters.AddWithValue("cia", If(clsOtros.ClassOtros.m_CompaniaNet.Codigo, ""))
            cmd.Parameters.AddWithValue("nro", row(1).ToString())
            cmd.Parameters.AddWithValue("soli", ds.Tables(0).Rows(i).Item("SOLI_CODIGO").ToString())
            ' Opening and closing the connection on each pass makes every update a separate round
            ' trip that commits on its own.
            cnn.Open()
            cmd.ExecuteNonQuery()
            cnn.Close()
        Next
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            cnn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' The order of steps matters: void, then release the requisition lines only on success, then
    ''' reload, which changes the focused row.
    ''' </summary>
    Private Sub toolAnular_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolAnular.Click
        Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        If row Is Nothing Then Exit Sub
        Dim strMessage = "Esta seguro de Anular el registro?"
        Dim DialogResult As MsgBoxResult
        DialogResult = MsgBox(strMessage, MsgBoxStyle.OkCancel, "Mensaje")
        If DialogResult = MsgBoxResult.Ok Then
            AnularDatos(row(1).ToString())
            If blnAnulado Then DespuesDeAnular()
            CargarDatos()
        End If
    End Sub

    ''' <summary>
    ''' Sets "E" mode and the order number before ShowDialog so the dialog can load that order. CStr
    ''' on a DBNull cell throws, and the Catch turns that into an empty number.
    ''' </summary>
    Private Sub EditarOC()
        Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        If row Is Nothing Then Exit Sub
        Dim strCodigo As String = ""
        Try
            strCodigo = CStr(row(1))
        Catch ex As Exception
            strCodigo = ""
        End Try
        Try
            frmAddOrdenCompra.m_NuevoModifica = "E"
            frmAddOrdenCompra.m_ModificaNro = strCodigo
            frmAddOrdenCompra.ShowDialog()
            CargarDatos()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' A double-click follows the same path as the Editar button and link.
    ''' </summary>
    Private Sub grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grd.DoubleClick
        EditarOC()
    End Sub
End Class
