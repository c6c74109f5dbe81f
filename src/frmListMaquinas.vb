' Lists the current company's machines from MAQ_PRODUCCION in a grid and lets the user add, edit,
' delete, print and refresh them from toolbar buttons, a nav bar or a grid double-click. Adding
' and editing go through the frmAddMaquina dialog, which gets a mode flag ("N" or "E") and, for
' edits, the machine code. Deleting asks for confirmation and then runs a parameterized DELETE.
' After each dialog or delete, the grid is reloaded so it shows the table's current contents.
Imports clsOtros.ClassOtros
Imports System.Data
Imports System.Data.OracleClient
Public Class frmListMaquinas
    Dim objCdatos As New Cdatos.CDatos
    ''' <summary>
    ''' One connection serves both the grid load and the delete, so it must be closed again after
    ''' each use.
    ''' </summary>
    Dim cnn As New OracleConnection(objCdatos.cadenaconexion)
    Dim curFileName As String

    Private Sub toolAdiciona_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles toolAdiciona.Click
        frmAddMaquina.m_NuevoModifica = "N"
        frmAddMaquina.ShowDialog()
        CargarDatos()
    End Sub
    Private Sub CargarDatos()
        Dim strSQL As String
        ' MAQ_COD_MAQUINA must remain the first column, because the edit and delete paths read the
        ' selected row's code as dr(0).
        strSQL = "SELECT MAQ_COD_MAQUINA,MAQ_NOMBRE FROM MAQ_PRODUCCION WHERE MAQ_CIA_CODIGO=:cia"
        Dim da As New OracleDataAdapter(strSQL, cnn)
        da.SelectCommand.Parameters.AddWithValue("cia", m_CompaniaNet.Codigo)
        Dim ds As New DataSet
        ' Fill opens the closed connection itself and closes it afterwards, so this method needs
        ' no Open or Close.
        da.Fill(ds)
        grd.DataSource = ds.Tables(0)
    End Sub
    ''' <summary>
    ''' Errors are only shown in a message box and not rethrown, so MensajeEliminar still reloads
    ''' the grid after a failed delete.
    ''' </summary>
    Private Sub EliminarDatos(ByVal strCodigo As String)
        Dim strSQL As String
        Try
            strSQL = "DELETE MAQ_PRODUCCION WHERE MAQ_CIA_CODIGO=:cia AND MAQ_COD_MAQUINA=:codigo"
            Dim cmd As New OracleCommand(strSQL, cnn)
            cmd.Parameters.AddWithValue("cia", m_CompaniaNet.Codigo)
            cmd.Parameters.AddWithValue("codigo", strCodigo)
            cnn.Open()
            cmd.ExecuteNonQuery()
            cnn.Close()

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Closes the connection even when ExecuteNonQuery throws, so the next Open does not
            ' find it already open.
            cnn.Close()
        End Try
    End Sub
    Private Sub frmListMaquinas_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub
    Private Sub frmListMaquinas_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargarDatos()
    End Sub
    Private Sub toolRefrescar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles toolRefrescar.Click
        CargarDatos()
    End Sub

    Private Sub NavBarControl1_LinkClicked(ByVal sender As Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavBarControl1.LinkClicked
        Dim dr As DataRow
        dr = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim strCodigo As String = ""
        Try
            strCodigo = dr(0)
        Catch ex As Exception
            strCodigo = ""
        End Try
        ' The action is chosen by the link's visible caption, so renaming a link stops it from
        ' matching any case.
        Select Case e.Link.Caption
            Case "Nuevo"
                frmAddMaquina.m_NuevoModifica = "N"
                frmAddMaquina.ShowDialog()
                CargarDatos()
            Case "Editar"
                EditarMaquinas()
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
    ''' <summary>
    ''' Does nothing when no row is focused; the row is deleted only on OK.
    ''' </summary>
    Private Sub MensajeEliminar()
        Dim dr As DataRow
        dr = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        If dr Is Nothing Then Exit Sub
        If MsgBox("Esta seguro de eliminar el registro?", MsgBoxStyle.OkCancel, "Mensaje") = MsgBoxResult.Ok Then
            EliminarDatos(dr(0).ToString)
            CargarDatos()
        End If
    End Sub

    Private Sub toolEditar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles toolEditar.Click
        EditarMaquinas()
    End Sub
    Private Sub EditarMaquinas()
        Dim dr As DataRow
        dr = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        If dr Is Nothing Then Exit Sub
        Dim strCodigo As String = ""
        Try
            ' If reading the code fails, the dialog is still opened with an empty code.
            strCodigo = dr(0)
        Catch ex As Exception
            strCodigo = ""
        End Try
        Try
            ' "E" opens the shared frmAddMaquina in edit mode for strCodigo.
            frmAddMaquina.m_NuevoModifica = "E"
            frmAddMaquina.m_ModificaNro = strCodigo
            frmAddMaquina.ShowDialog()
            CargarDatos()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grd.DoubleClick
        EditarMaquinas()
    End Sub
End Class
