''' <summary>
''' Lists the color types stored in TIP_COLOR in a grid and runs add, edit, delete, print, refresh
''' and close from the toolbar, the navigation bar and a grid double-click. Every read goes through
''' CargarDatos, which refills the grid from a new query, and each change calls it afterwards so the
''' grid matches the database. Adding and editing share the frmAddColor dialog, set up through its
''' mode field before it is shown. Deletion asks for confirmation and then runs a parameterized
''' DELETE.
''' </summary>
Public Class frmListTipoColor
    Dim objCdatos As New Cdatos.CDatos
    ''' <summary>
    ''' Built once from the string objCdatos supplies and shared by every query; EliminarDatos opens
    ''' it explicitly, while the data adapter opens and closes it on its own.
    ''' </summary>
    Dim cnn As New OracleClient.OracleConnection(objCdatos.cadenaconexion())
    Dim curFileName As String

    Private Sub toolAdiciona_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolAdiciona.Click
        ' Mode "N" sets the dialog up for a new record; ShowDialog blocks, so the reload runs only
        ' after the dialog closes.
        frmAddColor.m_NuevoModifica = "N"
        frmAddColor.Text = "Adiciona " & frmPrincipal.btnColor.Caption
        frmAddColor.ShowDialog()
        CargarDatos()
    End Sub

    Private Sub CargarDatos()
        Dim str As String = "SELECT COL_CODIGO,COL_NOMBRE FROM TIP_COLOR "
        ' A new DataSet on each call replaces the grid's source outright; with no ORDER BY, rows
        ' appear in whatever order the database returns.
        Dim da As New OracleClient.OracleDataAdapter(str, cnn)
        Dim ds As New DataSet
        da.Fill(ds)
        grd.DataSource = ds.Tables(0)
    End Sub

    Private Sub EliminarDatos(ByVal strCodigo As String)
        Try
            Dim str As String = "DELETE TIP_COLOR WHERE COL_CODIGO=:codigo"
            Dim Cmm As New OracleClient.OracleCommand(str, cnn)
            ' The code is bound through the :codigo placeholder rather than concatenated into the
            ' SQL text.
            Cmm.Parameters.AddWithValue("codigo", strCodigo)
            cnn.Open()
            Cmm.ExecuteNonQuery()
            cnn.Close()
        Catch exc As Exception
            MsgBox(exc.Message)
        Finally
            ' Runs after a failure too, so the connection is not left open when the delete throws.
            cnn.Close()
        End Try
    End Sub

    Private Sub frmListTipoColor_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    End Sub

    Private Sub frmListTipoColor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargarDatos()
    End Sub

    Private Sub toolRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolRefrescar.Click
        CargarDatos()
    End Sub

    Private Sub NavBarControl1_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavBarControl1.LinkClicked
        Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim codigo As String = ""
        Try
            ' With no focused row, row is Nothing and this access throws, so codigo falls back to
            ' an empty string.
            codigo = row.Item(0)
        Catch ex As Exception
            codigo = ""
        End Try
        ' Dispatches on the link's caption text, so a renamed link no longer matches any case.
        Select Case e.Link.Caption
            Case "Nuevo"
                frmAddColor.m_NuevoModifica = "N"
                frmAddColor.Text = "Adiciona " & frmPrincipal.btnColor.Caption
                frmAddColor.ShowDialog()
                CargarDatos()
            Case "Editar"
                EditarColor()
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
        Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        ' An empty grid or no focused row makes delete do nothing.
        If row Is Nothing Then Exit Sub
        Dim intRpta As MsgBoxResult
        intRpta = MsgBox("Esta seguro de eliminar el registro?", MsgBoxStyle.OkCancel, "Mensaje")
        If intRpta = MsgBoxResult.Ok Then
            ' Column 0 is COL_CODIGO, following the column order of the SELECT in CargarDatos.
            EliminarDatos(row.Item(0).ToString)
            CargarDatos()
        End If
    End Sub

    Private Sub toolEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolEditar.Click
        EditarColor()
    End Sub

    Private Sub EditarColor()
        Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        If row Is Nothing Then Exit Sub
        Dim codigo As String = ""
        Try
            ' With no focused row the method has already returned, so the dialog opens only for a real row.
            codigo = row.Item(0)
        Catch ex As Exception
            codigo = ""
        End Try
        Try
            ' Mode "E" plus m_ModificaNro tell the dialog which existing code to edit.
            frmAddColor.m_NuevoModifica = "E"
            frmAddColor.m_ModificaNro = codigo
            frmAddColor.Text = "Editar " & frmPrincipal.btnColor.Caption
            frmAddColor.ShowDialog()
            CargarDatos()
        Catch exe As Exception
            MsgBox(exe.Message)
        End Try
    End Sub

    Private Sub grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grd.DoubleClick
        EditarColor()
    End Sub
End Class
