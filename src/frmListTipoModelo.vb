' Shows the TIP_MODELO table's code and name in a grid, and lets the user add, edit, delete, print
' and refresh rows from toolbar buttons or nav-bar links. Adding and editing go through the
' frmAddModelo dialog: its m_NuevoModifica field is set to "N" or "E" (and, for edits,
' m_ModificaNro) before ShowDialog. After each add, edit or delete, CargarDatos reloads the grid.
' The one connection field is shared by the load and delete routines.
Imports System.Data
Imports System.Data.OracleClient
Imports Cdatos.CDatos
Public Class frmListTipoModelo
    Private objCdatos As New Cdatos.CDatos
    ''' <summary>
    ''' The one connection used by every query here. Fill in CargarDatos opens and closes it itself
    ''' when it is closed, while EliminarDatos opens it explicitly and closes it in Finally.
    ''' </summary>
    Private cnn As New OracleConnection(objCdatos.cadenaconexion)
    Private curFileName As String

    Private Sub toolAdiciona_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolAdiciona.Click
        frmAddModelo.m_NuevoModifica = "N"
        frmAddModelo.Text = "Adiciona " & frmPrincipal.btnModelo.Caption
        ' ShowDialog blocks until the dialog closes, so the reload that follows sees anything it
        ' saved.
        frmAddModelo.ShowDialog()
        CargarDatos()

    End Sub
    Private Sub CargarDatos()
        Dim myComm As String
        Dim cmd As OracleDataAdapter
        Dim ds As DataSet

        myComm = "SELECT MOD_CODIGO,MOD_NOMBRE FROM TIP_MODELO "
        cmd = New OracleDataAdapter(myComm, cnn)
        ds = New DataSet

        cmd.Fill(ds)
        ' MOD_CODIGO is column 0 here, and the delete and edit paths read the key as Item(0), so
        ' they depend on this column order.
        grd.DataSource = ds.Tables(0)

    End Sub
    Private Sub EliminarDatos(ByVal strCodigo As String)
        Try
            Dim strSql As String
            strSql = "DELETE TIP_MODELO WHERE MOD_CODIGO=:codigo"
            Dim cmdEliminar As New OracleCommand(strSql, cnn)
            cmdEliminar.Parameters.AddWithValue("codigo", strCodigo)
            ' Opening inside the Try means a failed open is shown by the MsgBox, and Finally still
            ' closes the connection.
            cnn.Open()
            cmdEliminar.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            cnn.Close()
        End Try
    End Sub


    Private Sub frmListTipoModelo_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing


    End Sub

    Private Sub frmListTipoModelo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargarDatos()
    End Sub


    Private Sub toolRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolRefrescar.Click
        CargarDatos()
    End Sub

  
    Private Sub NavBarControl1_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavBarControl1.LinkClicked

        Dim dataFila As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim strCodigo As String = ""
        Try
            ' If no row is focused or the value can't convert, the Catch leaves strCodigo empty.
            strCodigo = dataFila.Item(0)
        Catch ex As Exception
            strCodigo = ""
        End Try

        Dim strNav As String = e.Link.Caption

        ' Each case must match a link caption exactly. An unmatched caption does nothing, and so
        ' does "Exportar".
        Select Case strNav
            Case "Nuevo"
                frmAddModelo.m_NuevoModifica = "N"
                frmAddModelo.Text = "Adiciona " & frmPrincipal.btnModelo.Caption
                frmAddModelo.ShowDialog()
                CargarDatos()
            Case "Editar"
                EditarModelo()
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
        Dim dataFila As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim strMensaje As String
        strMensaje = "Esta seguro de eliminar el registro?"
        Dim Response = MsgBox(strMensaje, MsgBoxStyle.OkCancel, "Mensaje")

        ' The prompt appears even with no focused row; pressing Ok then deletes nothing and skips
        ' the reload.
        If Response = MsgBoxResult.Ok AndAlso dataFila IsNot Nothing Then
            EliminarDatos(dataFila.Item(0).ToString)
            CargarDatos()
        End If

    End Sub
    Private Sub toolEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolEditar.Click
        EditarModelo()
    End Sub
    Private Sub EditarModelo()
        Dim dataFila As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        ' Editing needs a focused row; without one the dialog is never shown.
        If dataFila Is Nothing Then Exit Sub
        Dim strCodigo As String = ""
        Try
            ' A key that fails to convert becomes an empty code, which is still passed to the
            ' dialog.
            strCodigo = dataFila.Item(0)
        Catch ex As Exception
            strCodigo = ""
        End Try
        Try
            ' The mode flag and the code are set before ShowDialog, so the dialog has them when it
            ' opens.
            frmAddModelo.m_NuevoModifica = "E"
            frmAddModelo.m_ModificaNro = strCodigo
            frmAddModelo.Text = "Editar " & frmPrincipal.btnModelo.Caption
            frmAddModelo.ShowDialog()
            CargarDatos()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Double-clicking the grid opens the focused row for editing, the same as the Editar button
    ''' and link.
    ''' </summary>
    Private Sub grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grd.DoubleClick
        EditarModelo()
    End Sub
End Class
