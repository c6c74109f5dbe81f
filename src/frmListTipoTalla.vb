' Lists the TIP_TALLA size types (code and name) in a DevExpress grid and lets the user add, edit,
' delete, print or refresh them from the toolbar, the navigation bar or a double-click. Adding and
' editing open the modal frmAddTalla, with mode "N" for new or "E" plus the focused row's code for
' edit. Every path that can change data reloads the grid afterwards through CargarDatos. All
' queries go through the single connection field.
Imports System.Data.OracleClient
imports DevExpress.XtraGrid
Public Class frmListTipoTalla

    Dim objCdatos As New Cdatos.CDatos


    ''' <summary>
    ''' The adapter in CargarDatos opens and closes this shared connection by itself, while
    ''' EliminarDatos opens it explicitly.
    ''' </summary>
    Dim cnn As New OracleConnection(objCdatos.cadenaconexion)
    Dim curFileName As String


    Private Sub toolAdiciona_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolAdiciona.Click

        frmAddTalla.m_NuevoModifica = "N"
        frmAddTalla.Text = "Adiciona " & frmPrincipal.btnTalla.Caption
        frmAddTalla.ShowDialog()
        CargarDatos()

    End Sub
    ''' <summary>
    ''' Builds a new DataSet on each call and rebinds the grid to it, so edits made in other forms
    ''' show up only after this runs.
    ''' </summary>
    Private Sub CargarDatos()

        Dim c As String = "SELECT TAL_CODIGO,TAL_NOMBRE FROM TIP_TALLA "
        Dim AdapterTablaMaestra As New OracleDataAdapter(c, cnn)
        Dim TablaMaestra As New DataSet
        AdapterTablaMaestra.Fill(TablaMaestra)
        grd.DataSource = TablaMaestra.Tables(0)
    End Sub
    Private Sub EliminarDatos(ByVal strCodigo As String)
        Try
            ' The code is passed as the bound parameter :codigo, and every row with that
            ' TAL_CODIGO is removed.
            Dim strsql As String = "DELETE TIP_TALLA WHERE TAL_CODIGO=:codigo"
            Dim cmd As New OracleCommand(strsql, cnn)
            cmd.Parameters.AddWithValue("codigo", strCodigo)
            cnn.Open()
            cmd.ExecuteNonQuery()
            cnn.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Closes the connection even when ExecuteNonQuery throws, so the next Fill or delete
            ' does not find it left open.
            cnn.Close()
        End Try
    End Sub
    Private Sub frmListTipoTalla_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

    End Sub

    Private Sub frmListTipoTalla_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargarDatos()

    End Sub

    Private Sub toolRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolRefrescar.Click
        CargarDatos()

    End Sub

    Private Sub NavBarControl1_LinkClicked(ByVal sender As Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavBarControl1.LinkClicked
        Dim drFila As DataRow
        ' The focused row may be Nothing when the grid is empty, which makes the read below fail
        ' and fall back to "".
        drFila = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim strNro As String = ""
        Try
            strNro = drFila.Item(0)
        Catch ex As Exception
            strNro = ""
        End Try

        ' The link's caption text picks the action, so a renamed link no longer matches any case.
        Select Case e.Link.Caption
            Case "Nuevo"
                frmAddTalla.m_NuevoModifica = "N"
                frmAddTalla.Text = "Adiciona " & frmPrincipal.btnTalla.Caption
                frmAddTalla.ShowDialog()
                CargarDatos()
            Case "Editar"
                EditarTalla()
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
        Dim i As Integer
        Dim drFila As DataRow
        drFila = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        i = MsgBox("Esta seguro de eliminar el registro?", MsgBoxStyle.OkCancel, "Mensaje")
        ' Deletes only when the user confirms and a row is focused; column 0 is TAL_CODIGO from
        ' the SELECT.
        If i = MsgBoxResult.Ok AndAlso drFila IsNot Nothing Then
            EliminarDatos(drFila.Item(0).ToString)
            CargarDatos()
        End If
    End Sub

    Private Sub toolEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolEditar.Click
        EditarTalla()
    End Sub
    Private Sub EditarTalla()
        Dim drFila As DataRow
        drFila = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        If drFila Is Nothing Then Exit Sub
        Dim strNro As String = ""
        Try
            ' Converting column 0 to a string can fail, for example on DBNull; the code then
            ' becomes "".
            strNro = drFila.Item(0)
        Catch ex As Exception
            strNro = ""
        End Try
        Try
            ' ShowDialog blocks until the dialog closes, so the reload that follows sees the saved
            ' changes.
            frmAddTalla.m_NuevoModifica = "E"
            frmAddTalla.m_ModificaNro = strNro
            frmAddTalla.Text = "Editar " & frmPrincipal.btnTalla.Caption
            frmAddTalla.ShowDialog()
            CargarDatos()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grd.DoubleClick
        EditarTalla()
    End Sub
End Class
