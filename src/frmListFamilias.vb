' Lists the codes and names from the FAM_FAMILIAS table in a grid and offers add, edit, delete,
' print and refresh. The toolbar buttons, the nav bar links and a double-click on the grid all
' call the same few routines. CargarDatos reloads the grid from a new DataSet after every change.
' EliminarDatos deletes one row by its code. Add and edit set mode fields on frmAddFamilias, show
' it modally, then reload. One OracleConnection field is shared by all of these and is left closed
' between calls.
Imports System.Data
Imports Cdatos.CDatos
Imports clsFind
Imports clsOtros
Imports System.Data.OracleClient

Public Class frmListFamilias
    Dim objCdatos As New Cdatos.CDatos()
    ''' <summary>
    ''' Created once with the form and reused by every query and delete.
    ''' </summary>
    Dim cnn As New OracleConnection(objCdatos.cadenaconexion())
    Private curFileName As String
    Private Sub toolAdiciona_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles toolAdiciona.Click
        frmAddFamilias.m_NuevoModifica = "N"
        frmAddFamilias.Text = "Adiciona " + frmPrincipal.btnFamilias.Caption
        ' ShowDialog blocks until the dialog closes, so the reload that follows sees anything it
        ' saved.
        frmAddFamilias.ShowDialog()
        CargarDatos()
    End Sub
    Private Sub CargarDatos()
        Dim strSql As String
        ' There is no ORDER BY, so rows appear in whatever order the database returns them.
        strSql = "SELECT FAM_CODIGO,FAM_NOMBRE FROM FAM_FAMILIAS "
        Dim adapters As New OracleDataAdapter(strSql, cnn)
        Dim ds As New DataSet
        ' Fill opens the closed connection itself and closes it again afterwards, which is why
        ' there is no explicit Open here.
        adapters.Fill(ds)
        grd.DataSource = ds.Tables(0)
    End Sub
    Private Sub EliminarDatos(ByVal strCodigo As String)
        Try
            Dim strSql As String
            ' The code is bound as a parameter. If no row matches, nothing is deleted and no error
            ' is raised.
            strSql = "DELETE FAM_FAMILIAS WHERE FAM_CODIGO=:codigo"
            Dim cmd As New OracleCommand(strSql, cnn)
            cmd.Parameters.AddWithValue("codigo", strCodigo)
            cnn.Open()
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            ' The error is only shown, not rethrown, so MensajeEliminar still goes on to reload
            ' the grid.
            MsgBox(ex.Message)
        Finally
            ' Runs even when Open fails, which keeps the shared connection closed for the next
            ' call.
            cnn.Close()
        End Try
    End Sub

    Private Sub frmListFamilias_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

    End Sub

    Private Sub frmListFamilias_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargarDatos()
    End Sub

    Private Sub toolRefrescar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles toolRefrescar.Click
        CargarDatos()
    End Sub

    Private Sub NavBarControl1_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavBarControl1.LinkClicked
        Dim DataRow As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim strCodigo As String = ""
        Try
            strCodigo = DataRow.Item(0)
        Catch ex As Exception
            strCodigo = ""
        End Try
        ' Dispatch depends on the exact caption text of each nav bar link.
        Select Case e.Link.Caption
            Case "Nuevo"
                frmAddFamilias.m_NuevoModifica = "N"
                frmAddFamilias.Text = "Adiciona " + frmPrincipal.btnFamilias.Caption
                frmAddFamilias.ShowDialog()
                CargarDatos()
                Return
            Case "Editar"
                EditarFamilia()
                Exit Sub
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

    Private Sub toolImprimir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles toolImprimir.Click
        grd.ShowPrintPreview()
    End Sub

    Private Sub toolEliminar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles toolEliminar.Click
        MensajeEliminar()
    End Sub
    Private Sub MensajeEliminar()
        Dim DataRow As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        ' An empty grid has no focused row, so the method returns without asking.
        If DataRow Is Nothing Then Exit Sub
        If MsgBox("Esta seguro de eliminar el registro?", MsgBoxStyle.OkCancel, "Mensaje") = MsgBoxResult.Ok Then
            ' Column 0 is FAM_CODIGO because of the column order in the SELECT.
            EliminarDatos(DataRow(0).ToString)
            CargarDatos()
        End If
    End Sub

    Private Sub toolEditar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles toolEditar.Click
        EditarFamilia()
    End Sub
    Private Sub EditarFamilia()
        Dim DataRow1 As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        If DataRow1 Is Nothing Then Exit Sub
        Dim strCodigo As String = ""
        Try
            ' Item returns an Object, so a DBNull value fails conversion here and the code falls
            ' back to an empty string.
            strCodigo = DataRow1.Item(0)
        Catch ex As Exception
            strCodigo = ""
        End Try
        Try
            ' The mode "E" and the code are set before ShowDialog so the dialog has them when it
            ' opens. The "N" path never sets m_ModificaNro.
            frmAddFamilias.m_NuevoModifica = "E"
            frmAddFamilias.m_ModificaNro = strCodigo
            frmAddFamilias.Text = "Editar " + frmPrincipal.btnFamilias.Caption
            frmAddFamilias.ShowDialog()
            CargarDatos()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub grd_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grd.DoubleClick
        EditarFamilia()
    End Sub
End Class
