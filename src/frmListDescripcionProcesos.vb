''' <summary>
''' Shows the current company's processes from PRO_PROCESOS in a grid. Toolbar buttons, nav-bar
''' links and a grid double-click all lead to the same add, edit, delete, print and refresh
''' routines. Add and edit open the shared frmAddProcesos dialog modally after setting its mode
''' flag, "N" or "E", and for edit the focused row's code; when the dialog closes, CargarDatos
''' reloads the grid. Deletion asks for confirmation, runs a parameterized DELETE limited to the
''' same company code, then reloads. Every query uses the single connection field cnn.
''' </summary>
Public Class frmListDescripcionProcesos
    Dim objCdatos As New Cdatos.CDatos
    ''' <summary>
    ''' One connection per form instance: the adapter in CargarDatos opens and closes it itself,
    ''' while EliminarDatos opens it explicitly.
    ''' </summary>
    Dim cnn As New OracleClient.OracleConnection(objCdatos.cadenaconexion)
    Dim curFileName As String

    Private Sub toolAdiciona_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolAdiciona.Click
        frmAddProcesos.m_NuevoModifica = "N"
        frmAddProcesos.Text = "Adiciona " & frmPrincipal.btnProcesos.Caption
        frmAddProcesos.ShowDialog()
        CargarDatos()
    End Sub

    Private Sub CargarDatos()
        Dim strCon As String
        Dim da As OracleClient.OracleDataAdapter
        Dim ds As DataSet
        strCon = "SELECT PRO_CODIGO,PRO_NOMBRE FROM PRO_PROCESOS WHERE CIA_CODIGO=:CIA_CODIGO"
        da = New OracleClient.OracleDataAdapter(strCon, cnn)
        ' A Nothing company code is replaced by an empty string, so the parameter is never bound
        ' to Nothing.
        da.SelectCommand.Parameters.AddWithValue("CIA_CODIGO", If(clsOtros.ClassOtros.m_CompaniaNet.Codigo, ""))
        ds = New DataSet()
        da.Fill(ds)
        ' Each call binds a brand-new table, so changes saved by the dialog appear after any
        ' reload.
        grd.DataSource = ds.Tables(0)
    End Sub
    Private Sub EliminarDatos(ByVal strCodigo As String)
        Try
            Dim strsql As String
            Dim cmd As OracleClient.OracleCommand
            ' Filtering on both the process code and the company code keeps the delete to the
            ' current company's row.
            strsql = "DELETE PRO_PROCESOS WHERE PRO_CODIGO=:PRO_CODIGO AND CIA_CODIGO=:CIA_CODIGO"
            cmd = New OracleClient.OracleCommand(strsql, cnn)
            cmd.Parameters.AddWithValue("PRO_CODIGO", If(strCodigo, ""))
            cmd.Parameters.AddWithValue("CIA_CODIGO", If(clsOtros.ClassOtros.m_CompaniaNet.Codigo, ""))
            cnn.Open()
            cmd.ExecuteNonQuery()
            cnn.Close()
        Catch ex As Exception
            ' Errors are shown and swallowed, so MensajeEliminar still reloads the grid
            ' afterwards.
            MsgBox(ex.Message)
        Finally
            ' Closes the connection even when Open or ExecuteNonQuery throws.
            cnn.Close()
        End Try
    End Sub

    Private Sub frmListDescripcionProcesos_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    End Sub

    Private Sub frmListDescripcionProcesos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargarDatos()
    End Sub

    Private Sub toolRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolRefrescar.Click
        CargarDatos()
    End Sub

    Private Sub NavBarControl1_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavBarControl1.LinkClicked
        ' With no focused row, drow is Nothing and indexing it throws; the Catch then leaves the
        ' code empty.
        Dim drow As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim strCodigo As String = ""
        Try
            strCodigo = drow(0)
        Catch ex As Exception
            strCodigo = ""
        End Try
        ' Dispatch depends on the link caption text, so renaming a link in the designer silently
        ' disables its action.
        Select Case e.Link.Caption
            Case "Nuevo"
                frmAddProcesos.m_NuevoModifica = "N"
                frmAddProcesos.Text = "Adiciona " & frmPrincipal.btnProcesos.Caption
                frmAddProcesos.ShowDialog()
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
        Dim msg As MsgBoxResult
        msg = MsgBox("Esta seguro de eliminar el registro?", MsgBoxStyle.OkCancel, "Mensaje")
        ' The prompt appears even without a selection, and nothing is deleted unless the user
        ' picks Ok and a row is focused.
        If msg = MsgBoxResult.Ok AndAlso drow IsNot Nothing Then
            EliminarDatos(drow("PRO_CODIGO").ToString)
            CargarDatos()
        End If
    End Sub

    Private Sub toolEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolEditar.Click
        EditarBodega()
    End Sub

    Private Sub EditarBodega()
        Dim drow As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim strCodigo As String = ""

        Try
            ' A missing row or column falls back to "", so the dialog still opens in edit mode,
            ' with an empty code.
            strCodigo = drow.Item("PRO_CODIGO")
        Catch ex As Exception
            strCodigo = ""
        End Try

        Try
            frmAddProcesos.m_NuevoModifica = "E"
            frmAddProcesos.m_ModificaNro = strCodigo
            frmAddProcesos.Text = "Editar " & frmPrincipal.btnProcesos.Caption
            ' ShowDialog blocks until the dialog closes, so the reload on the next line sees
            ' whatever it saved.
            frmAddProcesos.ShowDialog()
            CargarDatos()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grd.DoubleClick
        ' A double-click takes the same path as the Editar link and the edit button.
        EditarBodega()
    End Sub

End Class
