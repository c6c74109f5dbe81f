' Lists the rows of INV_TIPOMOVINVENTARIO in a grid and sends the add, edit, delete, print and
' refresh actions from the toolbar buttons, nav bar links and grid double-click to shared helper
' methods. Adding and editing set the mode field on frmAddTipoMovimiento ("N" or "E", plus the
' focused code when editing) and then open it as a modal dialog. Every action that can change data
' reloads the grid afterwards. All queries share the single connection field.
Imports Cdatos
Imports System.Data.OracleClient

Public Class frmListTipoMovimiento
    Dim objCdatos As New Cdatos.CDatos
    ''' <summary>
    ''' Built once from objCdatos.cadenaconexion and shared by CargarDatos and EliminarDatos.
    ''' </summary>
    Dim cnn As New OracleConnection(objCdatos.cadenaconexion)
    Dim curFileName As String
    Private Sub toolAdiciona_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolAdiciona.Click
        frmAddTipoMovimiento.m_NuevoModifica = "N"
        frmAddTipoMovimiento.Text = "Adiciona " & frmPrincipal.btnTipoMovimiento.Caption
        frmAddTipoMovimiento.ShowDialog()
        CargarDatos()
    End Sub
    ''' <summary>
    ''' Fill opens the closed connection and closes it again. Each call binds a fresh DataSet, so
    ''' the grid shows the table as it is now.
    ''' </summary>
    Private Sub CargarDatos()
        Dim cadena As String
        cadena = "SELECT TIP_CODIGO,TIP_DESCRIPCION,TIP_TIPO FROM INV_TIPOMOVINVENTARIO "
        Dim adaptador As New OracleDataAdapter(cadena, cnn)
        Dim ds As New DataSet
        adaptador.Fill(ds)
        grd.DataSource = ds.Tables(0)
    End Sub
    Private Sub EliminarDatos(ByVal strCodigo As String)
        Try
            Dim strQuery As String
            strQuery = "DELETE INV_TIPOMOVINVENTARIO WHERE TIP_CODIGO=:codigo"
            Dim cmd As New OracleCommand(strQuery, cnn)
            cmd.Parameters.AddWithValue("codigo", strCodigo)
            ' Opened only around the delete. The Finally block closes it again even when
            ' ExecuteNonQuery throws, so later Fill calls find it closed.
            cnn.Open()
            cmd.ExecuteNonQuery()
            cnn.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            cnn.Close()
        End Try
    End Sub

    Private Sub frmListTipoMovimiento_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    End Sub

    Private Sub frmListTipoMovimiento_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargarDatos()
    End Sub

    Private Sub toolRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolRefrescar.Click
        CargarDatos()
    End Sub

    Private Sub NavBarControl1_LinkClicked(ByVal sender As Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavBarControl1.LinkClicked
        ' GetDataRow returns Nothing when no row is focused. In that case fila(0) throws, and the
        ' code falls back to "".
        Dim fila As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim strCodigo As String = ""
        Try
            strCodigo = fila(0)
        Catch ex As Exception
            strCodigo = ""
        End Try
        ' Dispatch relies on the link captions matching these strings exactly.
        Select Case e.Link.Caption
            Case "Nuevo"
                frmAddTipoMovimiento.m_NuevoModifica = "N"
                frmAddTipoMovimiento.Text = "Adiciona " & frmPrincipal.btnTipoMovimiento.Caption
                frmAddTipoMovimiento.ShowDialog()
                CargarDatos()
            Case "Editar"
                EditarTipoMovimiento()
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
        Dim fila As DataRow = Me.GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim m As MsgBoxResult = MsgBox("Esta seguro de eliminar el registro?", MsgBoxStyle.OkCancel, "Mensaje")
        ' Deletes only when the user confirms and a row is focused. fila(0) is TIP_CODIGO, the
        ' first selected column.
        If m = MsgBoxResult.Ok AndAlso fila IsNot Nothing Then
            EliminarDatos(fila(0).ToString)
            CargarDatos()
        End If
    End Sub

    Private Sub toolEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolEditar.Click
        EditarTipoMovimiento()
    End Sub
    Private Sub EditarTipoMovimiento()
        Dim fila As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim id As String = ""
        Try
            ' With no focused row, the edit dialog still opens, with an empty id.
            id = fila(0)
        Catch ex As Exception
            id = ""
        End Try
        Try
            ' Both fields are set before ShowDialog, so they are already in place when the dialog
            ' opens.
            frmAddTipoMovimiento.m_NuevoModifica = "E"
            frmAddTipoMovimiento.m_ModificaNro = id
            frmAddTipoMovimiento.Text = "Editar " & frmPrincipal.btnTipoMovimiento.Caption
            frmAddTipoMovimiento.ShowDialog()
            ' Reloads after the dialog closes, whatever the dialog result.
            CargarDatos()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grd.DoubleClick
        EditarTipoMovimiento()
    End Sub
End Class
