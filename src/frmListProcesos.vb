' Lists the current company's process follow-up records in a grid and sends toolbar and nav-bar
' actions to shared helpers, so both entry points behave alike. CargarDatos queries and binds the
' grid. Edit and delete take the focused row's second column (index 1) as the key they pass on.
' Add and edit use the default instance of frmAddProveedor, setting its mode to "N" or "E" before
' ShowDialog.
Imports Cdatos.CDatos
Imports System.Data.OracleClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTabbedMdi
Imports DevExpress.XtraBars
Imports System.Data
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraGrid
Public Class frmListProcesos
    Dim objCdatos As New Cdatos.CDatos
    ''' <summary>
    ''' One connection, built from objCdatos.cadenaconexion when the form is created, serves both
    ''' loading and deleting.
    ''' </summary>
    Dim cnn As New OracleClient.OracleConnection(objCdatos.cadenaconexion)
    Dim curFileName As String

    Private Sub toolAdiciona_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolAdiciona.Click
        frmAddProveedor.m_NuevoModifica = "N"
        frmAddProveedor.Text = "Adiciona " & frmPrincipal.btnProveedores.Caption
        frmAddProveedor.ShowDialog()
    End Sub

    Private Sub CargarDatos()
        Dim dtaAdapter As OracleDataAdapter
        Dim CommandSql As String
        Dim DstPersonal As DataSet

        ' The query selects A.* first, so column index 1 in each grid row is the second column of
        ' PRO_SEGPROCESOS. The company filter is a bind variable rather than concatenated text.
        CommandSql = "SELECT A.*,B.PRO_NOMBRE,C.PRO_NUMERO,C.INV_NOMBRE FROM PRO_SEGPROCESOS A INNER JOIN PRO_PROCESOS B " & _
                     "ON A.CIA_CODIGO=B.CIA_CODIGO AND A.PRO_CODIGO=B.PRO_CODIGO INNER JOIN PRO_PROFORMAS C " & _
                     "ON A.CIA_CODIGO=C.CIA_CODIGO AND A.PRO_NUMERO=C.PRO_NUMERO " & _
                     "WHERE A.CIA_CODIGO=:CIA_CODIGO"

        dtaAdapter = New OracleDataAdapter(CommandSql, cnn)
        dtaAdapter.SelectCommand.Parameters.AddWithValue("CIA_CODIGO", CStr(clsOtros.ClassOtros.m_CompaniaNet.Codigo))
        DstPersonal = New DataSet
        ' Fill opens and closes a closed connection by itself. Each call builds a new DataSet that
        ' replaces the grid's source, so a refresh drops any earlier rows.
        dtaAdapter.Fill(DstPersonal)
        grd.DataSource = DstPersonal.Tables(0)
    End Sub

    Private Sub EliminarDatos(ByVal strCodigo As String)
        Try
            Dim strSql As String = "DELETE PRO_PROVEEDOR WHERE CIA_CODIGO=:CIA_CODIGO AND PRO_PROVEEDOR=:PRO_PROVEEDOR"
            Dim cmd As New OracleCommand(strSql, cnn)
            cmd.Parameters.AddWithValue("CIA_CODIGO", m_CompaniaNet.Codigo & "")
            cmd.Parameters.AddWithValue("PRO_PROVEEDOR", strCodigo.Trim)
            ' ExecuteNonQuery needs an open connection. The Finally block closes it whether the
            ' delete succeeds or fails, so the next Fill finds it closed again.
            cnn.Open()
            cmd.ExecuteNonQuery()
        Catch x As Exception
            ' The error is shown and not rethrown, so MensajeEliminar still reloads the grid
            ' afterwards.
            MsgBox(x.Message)
        Finally
            If cnn.State <> ConnectionState.Closed Then cnn.Close()
        End Try
    End Sub

    Private Sub frmListProcesos_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
    End Sub

    Private Sub frmListProcesos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        CargarDatos()
    End Sub

    Private Sub toolRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolRefrescar.Click
        CargarDatos()
    End Sub

    Private Sub NavBarControl1_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavBarControl1.LinkClicked
        ' If no row is focused, DR is Nothing. DR.Item then throws, and the Try below turns that
        ' into an empty number.
        Dim DR As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim NROPROFORMA As String = ""
        Try
            NROPROFORMA = DR.Item(1)
        Catch x As Exception
            NROPROFORMA = ""
        End Try

        ' Cases match the link captions exactly. A caption that is not listed, including
        ' "Exportar", does nothing.
        Select Case CStr(e.Link.Caption)
            Case "Adicionar"
                frmAddProveedor.m_NuevoModifica = "N"
                frmAddProveedor.Text = "Adiciona " & frmPrincipal.btnProveedores.Caption
                frmAddProveedor.ShowDialog()

            Case "Editar"
                ' Adding needs no selection, but editing stops here when no row is focused.
                If DR Is Nothing Then Exit Sub
                frmAddProveedor.m_NuevoModifica = "E"
                frmAddProveedor.Text = "Editar " & frmPrincipal.btnProveedores.Caption
                frmAddProveedor.m_ModificaNro = NROPROFORMA
                frmAddProveedor.ShowDialog()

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
        Dim DR As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        If DR Is Nothing Then Exit Sub
        ' Only OK goes on to delete. The reload afterwards makes the grid match the database.
        If MsgBox("Esta seguro de eliminar el registro?", MsgBoxStyle.OkCancel, "Mensaje") = MsgBoxResult.Ok Then
            EliminarDatos(DR.Item(1).ToString)
            CargarDatos()
        End If
    End Sub

    Private Sub toolEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolEditar.Click
        Dim DR As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        If DR Is Nothing Then Exit Sub
        Dim NROPROFORMA As String = ""

        Try
            NROPROFORMA = DR.Item(1)
        Catch x As Exception
            NROPROFORMA = ""
        End Try

        ' Any exception thrown while the edit dialog is open is shown to the user.
        Try
            ' The mode and number are set before ShowDialog, so they are in place while the modal
            ' dialog runs. An empty number means the key could not be read.
            frmAddProveedor.m_NuevoModifica = "E"
            frmAddProveedor.m_ModificaNro = NROPROFORMA
            frmAddProveedor.Text = "Editar " & frmPrincipal.btnProveedores.Caption
            frmAddProveedor.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub toolOrdenCompra_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolOrdenCompra.Click
        ' Opens the order form in new-record mode "N" without changing its caption.
        frmAddOrdenCompra.m_NuevoModifica = "N"
        frmAddOrdenCompra.ShowDialog()
    End Sub

End Class
