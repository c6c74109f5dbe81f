' Lists the code and name of every row in TIP_OTROS1 in a grid, and lets the user add, edit,
' delete, refresh and print them from toolbar buttons or nav bar links. CargarDatos reloads the
' whole table into a new DataSet and rebinds the grid after each change. Add and edit open
' frmAddComprension modally through its default instance, setting its mode flag first, and reload
' once the dialog closes. Deletion confirms with the user, then runs a parameterized DELETE on the
' shared connection field.
Imports DevExpress.XtraGrid
Imports System.Data.OracleClient

Public Class frmListTipoComprension
    Dim objCdatos As New Cdatos.CDatos
    ''' <summary>
    ''' This one connection is shared by loading and deleting. Fill opens and closes it itself when
    ''' it is closed, so only EliminarDatos opens it explicitly.
    ''' </summary>
    Dim cnn As New OracleConnection(objCdatos.cadenaconexion)
    Dim curFileName As String

    Private Sub toolAdiciona_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolAdiciona.Click
        ' "N" puts the dialog in new-record mode. ShowDialog blocks until the dialog closes, so
        ' the reload that follows shows any row it saved.
        frmAddComprension.m_NuevoModifica = "N"
        frmAddComprension.Text = "Adiciona " & frmPrincipal.btnComprension.Caption
        frmAddComprension.ShowDialog()
        CargarDatos()
    End Sub
    Private Sub CargarDatos()

        Dim strSQL As String
        strSQL = "SELECT OTR_CODIGO,OTR_NOMBRE FROM TIP_OTROS1 "
        Dim daBarrio As New OracleDataAdapter(strSQL, cnn)
        Dim ds As New DataSet
        daBarrio.Fill(ds)
        ' Each call binds a brand-new table, so rows changed by the dialog or a delete appear
        ' without merging.
        grd.DataSource = ds.Tables(0)
    End Sub
    Private Sub EliminarDatos(ByVal strCodigo As String)
        Try
            Dim StrDel As String
            ' The :codigo placeholder is Oracle's named-parameter syntax and is bound to the
            ' focused row's code just below.
            StrDel = "DELETE TIP_OTROS1 WHERE OTR_CODIGO=:codigo"
            Dim cmd = New OracleCommand(StrDel, cnn)
            cmd.Parameters.AddWithValue("codigo", strCodigo)
            cnn.Open()
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Closing in Finally keeps the connection closed after a failed delete too, so the
            ' next Open does not fail on an already open connection.
            cnn.Close()
        End Try
    End Sub

    Private Sub frmListTipoComprension_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing


    End Sub

    Private Sub frmListTipoComprension_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargarDatos()
    End Sub

    Private Sub toolRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolRefrescar.Click
        CargarDatos()
    End Sub

    Private Sub NavBarControl1_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavBarControl1.LinkClicked
        'VALOR DE LA LINEA EN LA GRILLA
        Dim z As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim strCodigo As String = ""
        Try
            ' With no focused row, z is Nothing and indexing it throws, so the code falls back to
            ' an empty string.
            strCodigo = z(0)
        Catch ex As Exception
            strCodigo = ""
        End Try
        ' Captions must match the nav bar link texts exactly. Any other caption does nothing.
        Select Case e.Link.Caption
            Case "Nuevo"
                frmAddComprension.m_NuevoModifica = "N"
                frmAddComprension.Text = "Adiciona " & frmPrincipal.btnComprension.Caption
                frmAddComprension.ShowDialog()
                CargarDatos()
            Case "Editar"
                EditarComprension()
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
        'VALOR DE LA LINEA EN LA GRILLA
        Dim z As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        ' When no data row is focused, the method returns without asking the user anything.
        If z Is Nothing Then Exit Sub
        If MsgBox("Esta seguro de eliminar el registro?", MsgBoxStyle.OkCancel, "Mensaje") = MsgBoxResult.Ok Then
            EliminarDatos(z(0).ToString)
            CargarDatos()
        End If
    End Sub
    Private Sub toolEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolEditar.Click
        EditarComprension()
    End Sub
    Private Sub EditarComprension()
        'VALOR DE LA LINEA EN LA GRILLA
        Dim z As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim strCodigo As String = ""
        If z Is Nothing Then Exit Sub
        Try
            ' A data row is focused here, so z(0) holds the record code.
            strCodigo = z(0)
        Catch ex As Exception
            strCodigo = ""
        End Try

        Try
            ' "E" switches the dialog to edit mode for the record whose code is passed in
            ' m_ModificaNro.
            frmAddComprension.m_NuevoModifica = "E"
            frmAddComprension.m_ModificaNro = strCodigo
            frmAddComprension.Text = "Editar " & frmPrincipal.btnComprension.Caption
            frmAddComprension.ShowDialog()
            CargarDatos()
        Catch ex As Exception
            ' Any error raised while the dialog is set up, shown or reloaded is reported here
            ' instead of ending the handler.
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grd.DoubleClick
        EditarComprension()
    End Sub
End Class
