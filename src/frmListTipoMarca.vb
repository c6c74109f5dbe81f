' Lists the brand records of the TIP_MARCA table in a grid and lets the user add, edit, delete,
' print and refresh them from toolbar buttons, nav-bar links or a double-click. Adding and editing
' go through the shared frmAddMarca dialog: its mode ("N" or "E") and, for edits, the record code
' are set before it is shown. Every add, edit or delete ends by calling CargarDatos, so the grid
' is reloaded from the database. One connection field serves both loading and deleting.
Imports Cdatos
Imports System.Data.OracleClient

Public Class frmListTipoMarca

    Dim objCdatos As New Cdatos.CDatos
    ''' <summary>
    ''' Built once per form instance from the connection string of objCdatos, and left closed
    ''' between calls.
    ''' </summary>
    Dim cnn As New OracleConnection(objCdatos.cadenaconexion)
    Dim curFileName As String

#Region "Nuevo, Eliminar, Editar"
    Private Sub toolAdiciona_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolAdiciona.Click
        frmAddMarca.m_NuevoModifica = "N"
        frmAddMarca.Text = "Adiciona " & frmPrincipal.btnMarca.Caption
        ' ShowDialog blocks until the dialog closes, so the reload below sees whatever it saved.
        frmAddMarca.ShowDialog()
        CargarDatos()
    End Sub
    ''' <summary>
    ''' Fills a fresh DataSet on each call and rebinds the grid, replacing earlier rows. The data
    ''' adapter opens and closes the closed connection itself.
    ''' </summary>
    Private Sub CargarDatos()
        Dim strSQL As String = "SELECT MAR_CODIGO,MAR_NOMBRE FROM TIP_MARCA "
        Dim adapt As New OracleDataAdapter(strSQL, cnn)
        Dim DataS As New DataSet
        adapt.Fill(DataS)
        grd.DataSource = DataS.Tables(0)
    End Sub
    ''' <summary>
    ''' The code is bound through the :codigo parameter. Any error is only shown in a message box,
    ''' so the caller still goes on to reload.
    ''' </summary>
    Private Sub EliminarDatos(ByVal strCodigo As String)
        Try
            Dim strSQL As String = "DELETE TIP_MARCA WHERE MAR_CODIGO=:codigo"
            Dim cmd As New OracleCommand(strSQL, cnn)
            cmd.Parameters.AddWithValue("codigo", strCodigo)
            cnn.Open()
            cmd.ExecuteNonQuery()
            cnn.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Runs even when Open or ExecuteNonQuery throws, leaving the shared connection closed
            ' for the next load.
            cnn.Close()
        End Try
    End Sub
    Private Sub frmListTipoMarca_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    End Sub
    Private Sub frmListTipoMarca_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        CargarDatos()
    End Sub
    Private Sub toolRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolRefrescar.Click
        CargarDatos()
    End Sub
    Private Sub NavBarControl1_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavBarControl1.LinkClicked
        Dim dr As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim Codigo As String = ""
        Try
            ' With no focused row, dr is Nothing and this throws; the catch leaves Codigo empty.
            Codigo = dr(0)
        Catch ex As Exception
            Codigo = ""
        End Try
        ' Matches on the link's caption text, so a renamed link no longer reaches its case.
        Select Case e.Link.Caption
            Case "Nuevo"
                frmAddMarca.m_NuevoModifica = "N"
                frmAddMarca.Text = "Adiciona " & frmPrincipal.btnMarca.Caption
                frmAddMarca.ShowDialog()
                CargarDatos()
            Case "Editar"
                EditarMarca()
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
        ' No focused row means nothing is deleted and no prompt is shown.
        If dr Is Nothing Then Exit Sub
        If MsgBox("Esta seguro de eliminar el registro?", MsgBoxStyle.OkCancel, "Mensaje") = MsgBoxResult.Ok Then
            ' Column 0 is MAR_CODIGO, the first column selected in CargarDatos.
            EliminarDatos(dr(0).ToString)
            CargarDatos()
        End If
    End Sub
    Private Sub toolEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolEditar.Click
        EditarMarca()

    End Sub
    Private Sub EditarMarca()

        Dim dr As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim Codigo As String = ""
        Try
            ' If no row is focused, the dialog still opens in edit mode, with an empty code.
            Codigo = dr(0)
        Catch ex As Exception
            Codigo = ""
        End Try

        Try
            frmAddMarca.m_NuevoModifica = "E"
            frmAddMarca.m_ModificaNro = Codigo
            frmAddMarca.Text = "Editar " & frmPrincipal.btnMarca.Caption
            frmAddMarca.ShowDialog()
            CargarDatos()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grd.DoubleClick
        EditarMarca()
    End Sub
#End Region
End Class
