' Shows vendor codes and names from the VEN_VENDEDORES Oracle table in a grid, and routes toolbar
' buttons, navigation-bar links and grid double-clicks into the same few actions. Adding and
' editing open the frmAddVendedor dialog after setting its mode flag ("N" or "E") and, for
' editing, the code of the focused row. Deleting asks for confirmation and then runs a
' parameterized DELETE. After each of these actions the grid is reloaded. All database work shares
' one connection field, which is opened explicitly only around the delete.
Imports System.Data
Imports System.Data.OracleClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Public Class frmListVendedor
    Dim objCdatos As New Cdatos.CDatos
    ''' <summary>
    ''' Built once per form and shared by CargarDatos and EliminarDatos; it is left closed between
    ''' calls.
    ''' </summary>
    Dim cnn As New OracleClient.OracleConnection(objCdatos.cadenaconexion)
    Private curFileName As String
    Private Sub toolAdiciona_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles toolAdiciona.Click
        frmAddVendedor.m_NuevoModifica = "N"
        frmAddVendedor.ShowDialog()
        CargarDatos()
    End Sub
    ''' <summary>
    ''' Each call binds the only table of a new DataSet, so changes saved through the dialog or a
    ''' delete show up in the grid.
    ''' </summary>
    Private Sub CargarDatos()
        Dim strSql As String = "SELECT VEN_VENDEDOR,VEN_NOMBRE FROM VEN_VENDEDORES ORDER BY VEN_VENDEDOR"
        Dim da As New OracleClient.OracleDataAdapter(strSql, cnn)
        Dim ds As New DataSet
        ' Fill opens the closed connection itself and closes it again, so no explicit Open is
        ' needed here.
        da.Fill(ds)
        grd.DataSource = ds.Tables(0)
    End Sub
    ''' <summary>
    ''' Errors are shown in a message box instead of being raised, so MensajeEliminar still reloads
    ''' the grid after a failed delete.
    ''' </summary>
    Private Sub EliminarDatos(ByVal strCodigo As String)
        Try
            Dim strSql As String = "DELETE VEN_VENDEDORES WHERE VEN_VENDEDOR=:codigo"
            Dim cmd As New OracleCommand(strSql, cnn)
            cmd.Parameters.AddWithValue("codigo", strCodigo)
            cnn.Open()
            cmd.ExecuteNonQuery()
            cnn.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Closing again here keeps the connection closed when ExecuteNonQuery throws.
            cnn.Close()
        End Try
    End Sub
    Private Sub frmListVendedor_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
    End Sub

    Private Sub frmListVendedor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargarDatos()
    End Sub
    Private Sub toolRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolRefrescar.Click
        CargarDatos()
    End Sub

    Private Sub NavBarControl1_LinkClicked(ByVal sender As Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavBarControl1.LinkClicked
        Dim dr As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim strCodigo As String = ""
        Try
            strCodigo = dr(0)
        Catch ex As Exception
            strCodigo = ""
        End Try

        ' Actions are chosen by the link's caption text, so renaming a link without changing these
        ' strings leaves it doing nothing.
        Select Case e.Link.Caption
            Case "Nuevo"
                frmAddVendedor.m_NuevoModifica = "N"
                frmAddVendedor.ShowDialog()
                CargarDatos()
            Case "Editar"
                EditaVendedor()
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
        Dim dr As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim x = MsgBox("Esta seguro de eliminar el registro?", MsgBoxStyle.OkCancel, "Mensaje")
        ' The Nothing check covers the case where GetDataRow gives no row, such as an empty grid;
        ' the prompt is still shown first.
        If x = MsgBoxResult.Ok AndAlso dr IsNot Nothing Then
            EliminarDatos(dr(0).ToString)
            CargarDatos()
        End If
    End Sub

    Private Sub toolEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolEditar.Click
        EditaVendedor()
    End Sub
    Private Sub EditaVendedor()
        Dim dr As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim strCodigo As String = ""
        Try
            ' With no focused row, dr is Nothing and dr(0) throws, so the dialog opens in edit
            ' mode with an empty code.
            strCodigo = dr(0)
        Catch ex As Exception
            strCodigo = ""
        End Try
        Try
            ' The dialog is used through its default form instance, so these fields are set on the
            ' same object that ShowDialog displays.
            frmAddVendedor.m_NuevoModifica = "E"
            frmAddVendedor.m_ModificaNro = strCodigo
            frmAddVendedor.ShowDialog()
            CargarDatos()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grd.DoubleClick
        EditaVendedor()
    End Sub
End Class
