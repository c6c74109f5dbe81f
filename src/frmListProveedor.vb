' Lists the current company's supplier rows from PRO_PROVEEDOR in a DevExpress grid, and lets the
' user add, edit, delete, print and refresh them from toolbar buttons and a navigation bar. Each
' action that can change data runs a modal dialog or a delete and then calls CargarDatos, so the
' grid is rebuilt from a fresh query. One connection is shared by loading and deleting. Edit and
' delete act on the focused grid row and do nothing when no row has focus.
Imports System.Drawing.Printing
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base

Public Class frmListProveedor
    Private objCdatos As New Cdatos.CDatos
    ''' <summary>
    ''' Built once per form instance. Fill opens and closes it on its own, while EliminarDatos opens
    ''' and closes it explicitly.
    ''' </summary>
    Private cnn As New OracleClient.OracleConnection(objCdatos.cadenaconexion)
    Private curFileName As String

    Private Sub toolAdiciona_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolAdiciona.Click
        ' "N" puts the dialog in new-record mode. ShowDialog blocks, so the reload below runs only
        ' after the dialog closes.
        frmAddProveedor.m_NuevoModifica = "N"
        frmAddProveedor.Text = "Adiciona " & frmPrincipal.btnProveedores.Caption
        frmAddProveedor.ShowDialog()
        Call CargarDatos()
    End Sub
    ''' <summary>
    ''' Replaces the grid source with a new DataSet on every call. There is no Try here, so a query
    ''' failure goes up to the calling handler, including Load.
    ''' </summary>
    Private Sub CargarDatos()
        Dim dtd As OracleClient.OracleDataAdapter
        Dim ds As DataSet

        Dim strSql As String = "SELECT * FROM PRO_PROVEEDOR WHERE CIA_CODIGO=:CIA_CODIGO"

        dtd = New OracleClient.OracleDataAdapter(strSql, cnn)
        dtd.SelectCommand.Parameters.AddWithValue("CIA_CODIGO", If(clsOtros.ClassOtros.m_CompaniaNet.Codigo, ""))
        ds = New DataSet
        dtd.Fill(ds)

        ' The single SELECT fills exactly one table, at index 0.
        grd.DataSource = ds.Tables(0)
    End Sub
    Private Sub EliminarDatos(ByVal strCodigo As String)
        Try
            ' Scoped to the current company so only that company's row is removed. Errors are
            ' shown and swallowed, so MensajeEliminar still reloads the grid afterwards.
            Dim sql As String = "DELETE PRO_PROVEEDOR WHERE CIA_CODIGO=:CIA_CODIGO AND PRO_PROVEEDOR=:CODIGO"
            Dim cmm As New OracleClient.OracleCommand(sql, cnn)
            cmm.Parameters.AddWithValue("CIA_CODIGO", If(clsOtros.ClassOtros.m_CompaniaNet.Codigo, ""))
            cmm.Parameters.AddWithValue("CODIGO", strCodigo.Trim)
            cnn.Open()
            cmm.ExecuteNonQuery()
            cnn.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Runs even when Open or ExecuteNonQuery throws. Closing an already closed connection
            ' raises no error.
            cnn.Close()
        End Try
    End Sub
    Private Sub frmListProveedor_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    End Sub

    Private Sub frmListProveedor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Call CargarDatos()
    End Sub

    Private Sub toolRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolRefrescar.Click
        Call CargarDatos()
    End Sub

    Private Sub NavBarControl1_LinkClicked(ByVal sender As Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavBarControl1.LinkClicked
        Dim myrow As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)

        Dim strCodigo As String = ""
        Try
            ' If no row has focus, myrow is Nothing, and the catch turns that into an empty code.
            strCodigo = myrow.Item("PRO_CODIGO")
        Catch ex As Exception
            strCodigo = ""
        End Try

        ' Actions are matched on the link's caption text, so renaming a link in the designer
        ' changes which branch it reaches.
        Select Case e.Link.Caption
            Case "Nuevo"
                frmAddProveedor.m_NuevoModifica = "N"
                frmAddProveedor.Text = "Adiciona " & frmPrincipal.btnProveedores.Caption
                frmAddProveedor.ShowDialog()
                Call CargarDatos()
            Case "Editar"
                Call EditaProveedor()
            Case "Eliminar"
                Call MensajeEliminar()
            Case "Imprimir"
                grd.ShowPrintPreview()
            Case "Exportar"
            Case "Refrescar"
                Call CargarDatos()
            Case "Cerrar"
                Me.Close()
        End Select
    End Sub

    Private Sub toolImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolImprimir.Click
        grd.ShowPrintPreview()
    End Sub

    Private Sub toolEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolEliminar.Click
        Call MensajeEliminar()
    End Sub
    Private Sub MensajeEliminar()
        Dim myrow As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        If myrow Is Nothing Then Exit Sub
        If MsgBox("Esta seguro de eliminar el registro?", MsgBoxStyle.OkCancel, "Mensaje") = MsgBoxResult.Ok Then
            ' The code is taken by column position 1 of the SELECT * result, so it depends on the
            ' table's column order.
            Call EliminarDatos(myrow.Item(1).ToString)
            Call CargarDatos()

        End If

    End Sub

    Private Sub toolEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolEditar.Click
        Call EditaProveedor()
    End Sub

    Private Sub toolOrdenCompra_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolOrdenCompra.Click
        ' Opens the purchase order dialog in new mode, then reloads the supplier list.
        frmAddOrdenCompra.m_NuevoModifica = "N"
        frmAddOrdenCompra.ShowDialog()
        Call CargarDatos()
    End Sub
    Private Sub EditaProveedor()
        Dim myrow As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        If myrow Is Nothing Then Exit Sub
        Dim strCodigo As String = ""
        Try
            strCodigo = myrow.Item("PRO_CODIGO")
        Catch ex As Exception
            strCodigo = ""
        End Try

        Try
            frmAddProveedor.m_NuevoModifica = "E"
            ' "E" together with m_ModificaNro tells the dialog which supplier to edit. If
            ' PRO_CODIGO can't be read, an empty code is passed.
            frmAddProveedor.m_ModificaNro = strCodigo
            frmAddProveedor.Text = "Editar " & frmPrincipal.btnProveedores.Caption
            frmAddProveedor.ShowDialog()
            Call CargarDatos()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    Private Sub grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grd.DoubleClick
        ' Double-clicking a row is a shortcut for Editar.
        Call EditaProveedor()
    End Sub
End Class
