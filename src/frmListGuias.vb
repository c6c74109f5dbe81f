' Lists the current company's FAC_GUIAS rows in a grid and routes toolbar and nav bar actions to
' add, edit, delete, void or print the focused row. Every database call uses the single connection
' field, opening and closing it around each operation, and CargarDatos reloads the grid after each
' change. Adding and editing go through the modal frmAddGuias, which is configured through its
' m_NuevoModifica flag ("N" or "E") and, for edits, m_ModificaNro.
Imports Cdatos.CDatos
Imports Cdatos.clsAltasBajas
Imports clsOtros.ClassOtros
Public Class frmListGuias

    Dim objCdatos2 As New Cdatos.clsAltasBajas
    Dim objCdatos As New Cdatos.CDatos
    ''' <summary>
    ''' Field initializers run in declaration order, so objCdatos must stay declared above this line
    ''' for cadenaconexion to be available when the connection is built.
    ''' </summary>
    Dim cnn As New OracleClient.OracleConnection(objCdatos.cadenaconexion)
    Dim curFileName As String

    Private Sub toolAdiciona_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolAdiciona.Click
        ' ShowDialog blocks, so the grid reload below happens only after the add form closes.
        frmAddGuias.m_NuevoModifica = "N"
        frmAddGuias.Text = "Adiciona " & frmPrincipal.btnGuias.Caption
        frmAddGuias.ShowDialog()
        CargarDatos()
    End Sub

    Private Sub CargarDatos()
        Dim strsql As String
        strsql = "SELECT A.FAC_GUIA_NUMERO,"
        strsql = strsql + "A.FAC_FECHA,"
        strsql = strsql + "A.CLI_CLIENTE,"
        strsql = strsql + "A.CLI_NOMBRE,"
        strsql = strsql + "B.VEN_NOMBRE,"
        strsql = strsql + "A.FAC_ORDEN_COMPRA,"
        strsql = strsql + "A.FAC_ESTADO,"
        strsql = strsql + "A.FAC_GUIACONTROL "
        strsql = strsql + "FROM FAC_GUIAS A INNER JOIN VEN_VENDEDORES B ON A.VEN_VENDEDOR=B.VEN_VENDEDOR "
        ' The company code is a bound parameter, and rows come back with the highest guide number
        ' first.
        strsql = strsql + "WHERE A.CIA_CODIGO=:CIA ORDER BY A.FAC_GUIA_NUMERO DESC"

        Dim da As New OracleClient.OracleDataAdapter(strsql, cnn)
        da.SelectCommand.Parameters.AddWithValue("CIA", If(m_CompaniaNet.Codigo, ""))
        Dim ds As New DataSet
        ' Fill opens the closed connection itself and closes it again, so no explicit Open is
        ' needed here.
        da.Fill(ds)
        ' Column 0 of this table is FAC_GUIA_NUMERO, which the other methods read positionally as
        ' dRow(0).
        grd.DataSource = ds.Tables(0)

    End Sub

    Private Sub EliminarDatos(ByVal strCodigo As String)
        Dim strsql As String
        Dim cmd As OracleClient.OracleCommand
        Try
            ' The filter includes the company, so a guide with the same number under another
            ' company is not touched.
            strsql = "DELETE FAC_GUIAS WHERE FAC_GUIA_NUMERO=:NUMERO AND CIA_CODIGO=:CIA"
            cmd = New OracleClient.OracleCommand(strsql, cnn)
            cmd.Parameters.AddWithValue("NUMERO", strCodigo)
            cmd.Parameters.AddWithValue("CIA", If(m_CompaniaNet.Codigo, ""))
            cnn.Open()
            cmd.ExecuteNonQuery()
            cnn.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' This closes the connection when an exception skipped the Close above, so the next
            ' Open on the shared connection does not fail.
            If cnn.State <> ConnectionState.Closed Then cnn.Close()
        End Try
    End Sub

    Private Sub frmListGuias_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    Private Sub frmListGuias_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargarDatos()
    End Sub

    Private Sub toolRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolRefrescar.Click
        CargarDatos()
    End Sub

    Private Sub NavBarControl1_LinkClicked(ByVal sender As Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavBarControl1.LinkClicked
        ' With no focused row GetDataRow gives Nothing, so dRow(0) throws and is caught, leaving
        ' both strings empty.
        Dim dRow As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim strCodigo As String = ""
        Dim strEstado As String = ""
        Try
            strCodigo = dRow(0)
            strEstado = dRow("FAC_ESTADO")
        Catch ex As Exception
            strCodigo = ""
        End Try
        ' Actions are chosen by the link's caption text, so renaming a caption in the designer
        ' disconnects its action.
        Select Case e.Link.Caption
            Case "Nuevo"
                frmAddGuias.m_NuevoModifica = "N"
                frmAddGuias.Text = "Adiciona " & frmPrincipal.btnGuias.Caption
                frmAddGuias.ShowDialog()
                CargarDatos()
            Case "Editar"
                EditarGuia()
            Case "Eliminar"
                MensajeEliminar()
            Case "Imprimir"
                grd.ShowPrintPreview()
            Case "Exportar"

            Case "Refrescar"
                CargarDatos()
            Case "Cerrar"
                Me.Close()
        End Select
    End Sub

    Private Sub toolImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolImprimir.Click
        Dim dRow As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim strRuta As String = Application.StartupPath
        Try
            Dim frmImp As New frmImpReporte
            ' A FAC_GUIACONTROL of 0 prints report 1, and any other value prints report 11. A
            ' missing row raises an exception that is shown in the message box.
            If dRow("FAC_GUIACONTROL") = 0 Then
                frmImp.m_NroReporte = 1
            Else
                frmImp.m_NroReporte = 11
            End If
            frmImp.xnumero = dRow("FAC_GUIA_NUMERO").ToString
            frmImp.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub toolEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolEliminar.Click

        ' MensajeEliminar already reloads after a confirmed delete, and this call reloads again
        ' even when the user cancels.
        MensajeEliminar()
        CargarDatos()
    End Sub

    Private Sub MensajeEliminar()
        Dim dRow As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim Msg As Integer
        Msg = MsgBox("Esta seguro de eliminar el registro?", MsgBoxStyle.OkCancel, "Mensaje")
        ' Deleting requires both OK and a focused row, and the guide number passed on is taken
        ' from column 0.
        If Msg = MsgBoxResult.Ok AndAlso dRow IsNot Nothing Then
            EliminarDatos(dRow(0).ToString)
            CargarDatos()
        End If
    End Sub

    Private Sub toolEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolEditar.Click
        EditarGuia()
    End Sub

    Private Sub toolAnular_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolAnular.Click
        Dim dRow As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim Msg As Integer
        Msg = MsgBox("Esta seguro de Anular el registro?", MsgBoxStyle.OkCancel, "Mensaje")
        ' Voiding follows the same confirm-and-row check as deleting.
        If Msg = MsgBoxResult.Ok AndAlso dRow IsNot Nothing Then
            AnularDatos(dRow(0).ToString)
            CargarDatos()
        End If
    End Sub
    ''' <summary>
    ''' Details are deleted first, then the header is marked 'A' with customer, order and total
    ''' cleared. Both statements run in one transaction on the shared connection, so the delete is
    ''' rolled back if the update fails.
    ''' </summary>
    Private Sub AnularDatos(ByVal strCodigo As String)
        Dim strsql, strsql2 As String
        Dim cmd, cmd2 As OracleClient.OracleCommand
        Dim tx As OracleClient.OracleTransaction = Nothing
        Try
            strsql = "DELETE FAC_DETALLE_GUIA WHERE CIA_CODIGO=:CIA AND FAC_GUIA_NUMERO=:NUMERO"
            strsql2 = "UPDATE FAC_GUIAS SET FAC_ESTADO = 'A', CLI_CLIENTE='',CLI_NOMBRE='',FAC_ORDEN_COMPRA='',FAC_TOTAL=0 WHERE CIA_CODIGO=:CIA AND FAC_GUIA_NUMERO=:NUMERO"
            cmd = New OracleClient.OracleCommand(strsql, cnn)
            cmd.Parameters.AddWithValue("CIA", If(m_CompaniaNet.Codigo, ""))
            cmd.Parameters.AddWithValue("NUMERO", strCodigo.Trim)
            ' The connection must be open before BeginTransaction, and both commands must carry
            ' the transaction to run inside it.
            cnn.Open()
            tx = cnn.BeginTransaction()
            cmd.Transaction = tx
            cmd.ExecuteNonQuery()
            cmd2 = New OracleClient.OracleCommand(strsql2, cnn)
            cmd2.Parameters.AddWithValue("CIA", If(m_CompaniaNet.Codigo, ""))
            cmd2.Parameters.AddWithValue("NUMERO", strCodigo.Trim)
            cmd2.Transaction = tx
            cmd2.ExecuteNonQuery()
            tx.Commit()
            cnn.Close()
        Catch ex As Exception
            ' After Commit or Rollback the transaction's Connection is Nothing, so a failure after
            ' the commit, such as in Close, does not try a second rollback.
            If tx IsNot Nothing AndAlso tx.Connection IsNot Nothing Then tx.Rollback()
            MsgBox(ex.Message)
        Finally
            If cnn.State <> ConnectionState.Closed Then cnn.Close()
        End Try
    End Sub

    Private Sub EditarGuia()
        Dim dRow As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim strCodigo As String = ""
        Dim strEstado As String = ""
        Try
            strCodigo = dRow(0)
            strEstado = dRow("FAC_ESTADO")
        Catch ex As Exception
            strCodigo = ""
        End Try
        Try
            ' Only state "V" can be edited. Any other value, including the empty string left when
            ' no row is focused, shows the annulled message instead.
            If strEstado = "V" Then
                frmAddGuias.m_NuevoModifica = "E"
                ' The edit form uses this number to know which guide to load.
                frmAddGuias.m_ModificaNro = strCodigo
                frmAddGuias.Text = "Editar " & frmPrincipal.btnGuias.Caption
                frmAddGuias.ShowDialog()
                CargarDatos()
            Else
                Msgx.Mensaje("El Registro se Encuentra ANULADO")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grd.DoubleClick
        ' Double-clicking a row behaves the same as the Editar action.
        EditarGuia()

    End Sub

End Class
