' Shows the current company's warehouse requests from INV_SOLIALMACEN in a grid, and sends
' toolbar, nav bar and double-click actions to add, edit, delete, print or reload. Each action
' that can change data ends by calling CargarDatos, so the grid is rebuilt from the database
' afterwards. All queries share the one connection cnn and filter by m_CompaniaNet.Codigo. A
' delete needs the user's confirmation and then a check against ORD_ORDEN_DETALLE, and it is
' refused when any order detail row refers to the request.
Imports clsOtros

Public Class frmListSolicitudAlmacen
    Private objCdatos As New Cdatos.CDatos
    ''' <summary>
    ''' One connection serves every query and command on this form, so each method must leave it
    ''' closed when it is done.
    ''' </summary>
    Dim cnn As New OracleClient.OracleConnection(objCdatos.cadenaconexion())
    Private curFileName As String
    Private Sub toolAdiciona_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolAdiciona.Click
        frmAddSolicitudAlmacen.m_NuevoModifica = "N"
        frmAddSolicitudAlmacen.ShowDialog()
        CargarDatos()
    End Sub
    Private Sub CargarDatos()
        ' Sorting by SOLIAL_CODIGO DESC puts the highest codes at the top of the grid.
        Dim sql As String = "SELECT * FROM INV_SOLIALMACEN WHERE CIA_CODIGO=:cia ORDER BY SOLIAL_CODIGO DESC"
        Dim adapter As New OracleClient.OracleDataAdapter(sql, cnn)
        adapter.SelectCommand.Parameters.AddWithValue("cia", m_CompaniaNet.Codigo)
        Dim ds As New DataSet
        ' Fill opens a closed connection itself and closes it again afterwards, so this method
        ' needs no explicit Open or Close.
        adapter.Fill(ds)
        grd.DataSource = ds.Tables(0)

    End Sub
    ''' <summary>
    ''' The connection is closed on both the success and the error path, so later Fill calls find it
    ''' in the state they expect. Errors are shown to the user and are not passed on, so the caller
    ''' reloads the grid in either case.
    ''' </summary>
    Private Sub EliminarDatos(ByVal strCodigo As String)
        Dim sql As String
        Try
            sql = "DELETE INV_SOLIALMACEN WHERE CIA_CODIGO=:cia AND SOLIAL_CODIGO=:codigo"
            Dim comando As New OracleClient.OracleCommand(sql, cnn)
            comando.Parameters.AddWithValue("cia", m_CompaniaNet.Codigo)
            comando.Parameters.AddWithValue("codigo", strCodigo.Trim)
            cnn.Open()
            comando.ExecuteNonQuery()
            cnn.Close()
        Catch ex As Exception
            cnn.Close()
            MsgBox(ex.Message, MsgBoxStyle.OkOnly)
        End Try
    End Sub


    Private Sub frmListSolicitudAlmacen_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
    End Sub


    Private Sub toolRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolRefrescar.Click
        Call CargarDatos()
    End Sub

    Private Sub NavBarControl1_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavBarControl1.LinkClicked
        Dim row As DataRow
        row = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim Nro As String = ""
        Try
            Nro = row.Item(0)
        Catch ex As Exception
            Nro = ""
        End Try
        ' The caption must match the text exactly, and any caption not listed here does nothing.
        Select Case e.Link.Caption
            Case "Nuevo"
                frmAddSolicitudAlmacen.m_NuevoModifica = "N"
                frmAddSolicitudAlmacen.ShowDialog()
                CargarDatos()

            Case "Editar"
                EditarSolicitudCompra()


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
    Private Sub MensajeEliminar()
        Dim row As DataRow
        row = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        ' The row is Nothing when no row has focus, for example when the grid is empty, and then
        ' no prompt is shown.
        If row Is Nothing Then Exit Sub
        If MsgBox("Esta seguro de eliminar el registro?", MsgBoxStyle.OkCancel, "Mensaje") = MsgBoxResult.Ok Then
            ' This check runs only after confirmation. For example, if one ORD_ORDEN_DETALLE row
            ' has SOLI_NRO equal to the request's first column, the message is shown and the
            ' delete is skipped.
            If AntesdeEliminar() Then
                MsgBox("La Solicitud se encuentra Asignado a una Orden de Compra", MsgBoxStyle.Information, "SSA.Net")
                Exit Sub
            End If
            Call EliminarDatos(row.Item("SOLIAL_CODIGO").ToString)
            Call CargarDatos()
        End If
    End Sub

    Private Sub toolEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolEditar.Click
        EditarSolicitudCompra()
    End Sub
    Private Sub EditarSolicitudCompra()
        Dim row As DataRow
        row = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim OrdNro As String = ""
        Try
            ' With no focused row, or a null code, this line throws. OrdNro then stays empty and
            ' no dialog opens.
            OrdNro = row.Item("SOLIAL_CODIGO")
        Catch ex As Exception
            OrdNro = ""
        End Try
        Try
            If OrdNro <> "" Then
                frmAddSolicitudAlmacen.m_NuevoModifica = "E"
                frmAddSolicitudAlmacen.m_ModificaNro = OrdNro
                frmAddSolicitudAlmacen.ShowDialog()
                Call CargarDatos()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub frmListSolicitudAlmacen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call CargarDatos()
    End Sub

   

    Private Sub rptImprimir()
        Dim row As DataRow
        row = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim Vr_RutaActual = Application.StartupPath

        Try
            Dim objSol As New frmImpReporte
            objSol.m_NroReporte = 9
            ' The columns are read by position from the SELECT * result (0, 6 and 5), so the
            ' report values follow the table's column order.
            objSol.xnumero = row.Item(0).ToString
            objSol.xvalor1 = row.Item(6).ToString
            objSol.xvalor2 = NZ(row.Item(5).ToString, 0)
            objSol.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The function is called only after MensajeEliminar has confirmed that a row has focus, so row
    ''' is not Nothing here. SOLI_NRO is compared with the row's first column, while the delete
    ''' itself uses SOLIAL_CODIGO by name.
    ''' </summary>
    Private Function AntesdeEliminar() As Boolean
        Dim row As DataRow
        row = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim sql As String = "SELECT ORD_NUMERO FROM ORD_ORDEN_DETALLE WHERE CIA_CODIGO=:cia AND SOLI_NRO=:nro"
        Dim adapter As New OracleClient.OracleDataAdapter(sql, cnn)
        adapter.SelectCommand.Parameters.AddWithValue("cia", m_CompaniaNet.Codigo)
        adapter.SelectCommand.Parameters.AddWithValue("nro", row.Item(0).ToString)
        Dim ds As New DataSet
        adapter.Fill(ds)
        ' Any matching detail row, whatever its ORD_NUMERO, counts as an assignment.
        If ds.Tables(0).Rows.Count > 0 Then
            AntesdeEliminar = True
        Else
            AntesdeEliminar = False

        End If
    End Function

   
    Private Sub grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grd.DoubleClick
        Call EditarSolicitudCompra()
    End Sub
End Class
