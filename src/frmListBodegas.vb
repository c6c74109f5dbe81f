''' <summary>
''' Lists the current company's warehouses from BOD_BODEGAS in a grid and handles add, edit, delete,
''' print and refresh from toolbar buttons, a nav bar and a grid double-click. Add and edit both
''' open the shared modal frmAddBodega, setting m_NuevoModifica to "N" or "E" and, for edit,
''' m_ModificaNro to the focused row's first column. Because ShowDialog blocks until the dialog
''' closes, CargarDatos runs afterwards and reloads the grid. Deleting also reloads the grid. The
''' form-level connection cnn is used by the data adapter's Fill and is opened by hand only for the
''' delete, then closed in Finally.
''' </summary>
Public Class frmListBodegas
    Dim objCdatos As New Cdatos.CDatos
    Dim cnn As New OracleClient.OracleConnection(objCdatos.cadenaconexion)
    Dim curFileName As String
    Private Sub toolAdiciona_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolAdiciona.Click
        frmAddBodega.m_NuevoModifica = "N"
        frmAddBodega.Text = "Adiciona " & frmPrincipal.btnBodega.Caption
        frmAddBodega.ShowDialog()
        CargarDatos()
    End Sub
    Private Sub CargarDatos()
        ' The :CIA_CODIGO bind parameter limits the list to the active company's rows.
        Dim strSql As String = "SELECT BOD_BODEGA,BOD_NOMBRE FROM BOD_BODEGAS WHERE CIA_CODIGO=:CIA_CODIGO"
        Dim da As New OracleClient.OracleDataAdapter(strSql, cnn)
        da.SelectCommand.Parameters.AddWithValue("CIA_CODIGO", clsOtros.ClassOtros.m_CompaniaNet.Codigo)
        Dim ds As New DataSet
        da.Fill(ds)
        ' Fill builds a single table from this single SELECT, so Tables(0) is its result.
        ' Rebinding replaces whatever the grid showed before.
        grd.DataSource = ds.Tables(0)
    End Sub
    Private Sub EliminarDatos(ByVal strCodigo As String)
        Dim strCmd As String
        Try
            ' The delete matches both warehouse code and company, so the same code under another
            ' company is left alone.
            strCmd = "DELETE BOD_BODEGAS WHERE BOD_BODEGA=:BOD_BODEGA AND CIA_CODIGO=:CIA_CODIGO"
            Dim cmdDel As New OracleClient.OracleCommand(strCmd, cnn)
            cmdDel.Parameters.AddWithValue("BOD_BODEGA", strCodigo)
            cmdDel.Parameters.AddWithValue("CIA_CODIGO", clsOtros.ClassOtros.m_CompaniaNet.Codigo)
            cnn.Open()
            cmdDel.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Closing in Finally releases the connection whether Open, the delete or neither
            ' failed.
            cnn.Close()
        End Try
    End Sub

    Private Sub frmListBodegas_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    Private Sub frmListBodegas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargarDatos()
    End Sub

    Private Sub toolRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolRefrescar.Click
        CargarDatos()
    End Sub

    Private Sub NavBarControl1_LinkClicked(ByVal sender As Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavBarControl1.LinkClicked
        Dim drow As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim strNumero As String = ""

        Try
            strNumero = drow.Item(0)
        Catch ex As Exception
            strNumero = ""
        End Try

        Dim strOpcion As String = e.Link.Caption
        ' Actions are chosen by the link's caption text, so renaming a nav bar link changes which
        ' Case, if any, it reaches.
        Select Case strOpcion
            Case "Nuevo"
                frmAddBodega.m_NuevoModifica = "N"
                frmAddBodega.Text = "Adiciona " & frmPrincipal.btnBodega.Caption
                frmAddBodega.ShowDialog()
                CargarDatos()
            Case "Editar"

                EditarBodega()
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
        grd.ShowPrintPreview()
    End Sub

    Private Sub toolEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolEliminar.Click
        MensajeEliminar()
    End Sub
    Private Sub MensajeEliminar()
        Dim drow As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        ' With no focused row there is nothing to delete, so it returns before asking for
        ' confirmation.
        If drow Is Nothing Then Exit Sub
        Dim D As MsgBoxResult = MsgBox("Esta seguro de eliminar el registro?", MsgBoxStyle.OkCancel, "Mensaje")
        If D = MsgBoxResult.Ok Then
            ' Item(0) is BOD_BODEGA because of the column order in CargarDatos' SELECT.
            EliminarDatos(drow.Item(0).ToString)
            CargarDatos()
        End If
    End Sub
    Private Sub toolEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolEditar.Click
        EditarBodega()
    End Sub
    Private Sub EditarBodega()
        Dim drow As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim strNumero As String = ""

        Try
            ' If no row is focused, drow is Nothing and this line throws. The Catch then leaves
            ' strNumero empty, and the dialog still opens in edit mode with an empty number.
            strNumero = drow.Item(0)
        Catch ex As Exception
            strNumero = ""
        End Try
        Try
            frmAddBodega.m_NuevoModifica = "E"
            frmAddBodega.m_ModificaNro = strNumero
            frmAddBodega.Text = "Editar " & frmPrincipal.btnBodega.Caption
            frmAddBodega.ShowDialog()
            CargarDatos()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grd.DoubleClick
        EditarBodega()
    End Sub
End Class
