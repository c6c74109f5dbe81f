' Lists the current company's outgoing-stock records ("salidas") in a grid and drives add, edit,
' delete, print and refresh from toolbar buttons, nav-bar links and grid double-clicks. All reads
' and the delete share the single connection field. Every add, edit or delete runs first, then
' CargarDatos reloads the grid. Adding and editing open the modal frmAddSalidas with a mode flag,
' and editing also passes the focused row's number.
Imports DevExpress.XtraLayout
Imports DevExpress.XtraNavBar
Imports System.Data.OracleClient
Imports clsOtros.ClassOtros

Public Class frmListSalidas
    Dim objCdatos As New Cdatos.CDatos
    ''' <summary>
    ''' One connection serves the grid load and the delete. Fill opens and closes it, and
    ''' EliminarDatos opens it and closes it in Finally.
    ''' </summary>
    Private cnn As New OracleConnection(objCdatos.cadenaconexion)

    Private curFileName As String

    Private Sub toolAdiciona_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles toolAdiciona.Click
        frmAddSalidas.m_NuevoModifica = "N"
        frmAddSalidas.Text = "Adiciona " & frmPrincipal.btnEntradas.Caption
        frmAddSalidas.ShowDialog()
        CargarDatos()
    End Sub

    ''' <summary>
    ''' Rebuilds the whole grid source on each call. A left join keeps salidas that have no matching
    ''' requester, with SAL_NOMBRE null. Rows are sorted by SAL_NUMERO descending, so the newest are
    ''' first.
    ''' </summary>
    Private Sub CargarDatos()
        Dim sql As String
        sql = "SELECT A.*,B.SOLIAL_NOMBRE AS SAL_NOMBRE FROM SAL_SALIDAS A LEFT JOIN INV_SOLIALMACEN B ON A.CIA_CODIGO=B.CIA_CODIGO AND A.SAL_SOLICITANTE=B.SOLIAL_CODIGO WHERE A.CIA_CODIGO=:cia ORDER BY SAL_NUMERO DESC"
        Dim da As OracleDataAdapter = New OracleDataAdapter(sql, cnn)
        ' A null company code is sent as an empty string.
        da.SelectCommand.Parameters.AddWithValue("cia", If(m_CompaniaNet.Codigo, ""))
        Dim ds As DataSet = New DataSet()
        da.Fill(ds)
        grd.DataSource = ds.Tables(0)
    End Sub

    ''' <summary>
    ''' Deletes at most one salida, matched on company and number. Any database error is shown in a
    ''' message box rather than thrown, so callers reload the grid either way.
    ''' </summary>
    Private Sub EliminarDatos(ByVal strCodigo As String)
        Dim sql As String
        Dim cmd As OracleCommand
        Try
            sql = "DELETE SAL_SALIDAS WHERE CIA_CODIGO=:cia AND SAL_NUMERO=:numero"
            cmd = New OracleCommand(sql, cnn)
            cmd.Parameters.AddWithValue("cia", If(m_CompaniaNet.Codigo, ""))
            cmd.Parameters.AddWithValue("numero", CStr(NZ(strCodigo.Trim, 0)))
            cnn.Open()
            cmd.ExecuteNonQuery()
        Catch exc As Exception
            MsgBox(exc.Message)
        Finally
            cnn.Close()
        End Try
    End Sub

    Private Sub frmListSalidas_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    Private Sub frmListSalidas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargarDatos()
    End Sub

    Private Sub toolRefrescar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles toolRefrescar.Click
        CargarDatos()
    End Sub


    Private Sub NavBarControl1_LinkClicked(ByVal sender As Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavBarControl1.LinkClicked
        ' GetDataRow gives Nothing when no row is focused. The Try below then leaves the code
        ' empty.
        Dim row As DataRow = Me.GridView1.GetDataRow(Me.GridView1.FocusedRowHandle)
        Dim strCodigo As String = ""
        Try
            strCodigo = row.Item(1)
        Catch ex As Exception
            strCodigo = ""
        End Try
        Select Case e.Link.Caption
            Case "Nuevo"
                ' "N" opens the dialog for a new record. The grid is reloaded once the modal
                ' dialog closes.
                frmAddSalidas.m_NuevoModifica = "N"
                frmAddSalidas.Text = "Adiciona " & frmPrincipal.btnEntradas.Caption
                frmAddSalidas.ShowDialog()
                CargarDatos()
            Case "Editar"
                EditarSal()
            Case "Eliminar"
                MensajeEliminar()
            Case "Imprimir"
                grd.ShowPrintPreview()
            Case "Exportar"
                Exit Select
            Case "Refrescar"
                CargarDatos()
            Case "Cerrar"
                Me.Close()
        End Select
    End Sub

    Private Sub toolImprimir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles toolImprimir.Click
        Dim row As DataRow = Me.GridView1.GetDataRow(Me.GridView1.FocusedRowHandle)
        Dim rutaApp = Application.StartupPath()
        Try
            ' Report 25 gets the SAL_NUMERO of the focused row. With no row focused, the failed
            ' lookup shows as a message.
            Dim dlg As frmImpReporte = New frmImpReporte
            dlg.m_NroReporte = 25
            dlg.xnumero = row("SAL_NUMERO").ToString
            dlg.ShowDialog()
        Catch exc As Exception
            MsgBox(exc.Message)
        End Try
    End Sub

    Private Sub toolEliminar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles toolEliminar.Click
        MensajeEliminar()
    End Sub

    Private Sub MensajeEliminar()
        Dim row As DataRow = Me.GridView1.GetDataRow(Me.GridView1.FocusedRowHandle)
        ' Nothing happens unless a row is focused. The record is deleted and the grid reloaded
        ' only after the user confirms.
        If row Is Nothing Then Exit Sub
        If MsgBox("Esta seguro de eliminar el registro?", MsgBoxStyle.OkCancel, "Mensaje") = MsgBoxResult.Ok Then
            ' Column index 1 of the A.* select is taken as the record number, so this depends on
            ' the column order of SAL_SALIDAS.
            EliminarDatos(row.Item(1).ToString)
            CargarDatos()
        End If
    End Sub

    Private Sub toolEditar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles toolEditar.Click
        EditarSal()
    End Sub

    ''' <summary>
    ''' Also used by the Editar link and a grid double-click. With no focused row, the number stays
    ''' empty, but the dialog still opens in "E" mode.
    ''' </summary>
    Private Sub EditarSal()
        Dim row As DataRow = Me.GridView1.GetDataRow(Me.GridView1.FocusedRowHandle)
        Dim strNumero As String = ""
        Try
            strNumero = row.Item(1)
        Catch ex As Exception
            strNumero = ""
        End Try
        Try
            frmAddSalidas.m_NuevoModifica = "E"
            frmAddSalidas.m_ModificaNro = strNumero
            frmAddSalidas.Text = "Editar " & frmPrincipal.btnEntradas.Caption
            frmAddSalidas.ShowDialog()
            CargarDatos()
        Catch exc As Exception
            MsgBox(exc.Message)
        End Try
    End Sub

    Private Sub grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grd.DoubleClick
        EditarSal()
    End Sub
End Class
