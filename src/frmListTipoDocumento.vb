' Shows the code and name of each TIP_DOCUMENTO row in a grid, and routes add, edit, delete, print
' and refresh actions to it from toolbar buttons, a nav bar and a grid double-click. Add and edit
' reuse the frmAddTipoDoc dialog: its mode flag is set to "N" or "E", and for edit the selected
' code is passed too, before it is shown. Each path that may change data then reloads the grid
' through CargarDatos. All queries share one connection, which only the delete opens and closes
' itself.
Imports Cdatos.CDatos
Imports System.Data.OracleClient
Public Class frmListTipoDocumento
    Dim objCdatos As New Cdatos.CDatos
    ''' <summary>
    ''' Built once per form instance from the connection string of objCdatos, then reused by every
    ''' load and delete.
    ''' </summary>
    Dim cnn As New OracleConnection(objCdatos.cadenaconexion)
    Dim curFileName As String

    Private Sub toolAdiciona_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolAdiciona.Click
        frmAddTipoDoc.m_NuevoModifica = "N"
        frmAddTipoDoc.Text = "Adiciona " + frmPrincipal.btnTipoDocumento.Caption
        frmAddTipoDoc.ShowDialog()

        CargarDatos()
    End Sub

    ''' <summary>
    ''' Re-reads the whole table, unfiltered and unsorted, and replaces the grid's data source. The
    ''' adapter opens and closes the connection on its own when it finds it closed.
    ''' </summary>
    Private Sub CargarDatos()
        Dim strSql As String = "SELECT DOC_CODIGO,DOC_NOMBRE FROM TIP_DOCUMENTO "
        Dim da As New OracleClient.OracleDataAdapter(strSql, cnn)
        Dim ds As New DataSet()
        da.Fill(ds)

        Me.grd.DataSource = ds.Tables(0)

    End Sub

    Private Sub EliminarDatos(ByVal strCodigo As String)
        Try
            ' The code is bound by name to :codigo rather than joined into the SQL text. Oracle
            ' accepts DELETE without FROM.
            Dim strSql As String = "DELETE TIP_DOCUMENTO WHERE DOC_CODIGO=:codigo"
            Dim cmd As New OracleCommand(strSql, cnn)
            cmd.Parameters.AddWithValue("codigo", strCodigo)
            cnn.Open()
            cmd.ExecuteNonQuery()
            cnn.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Closing again here keeps a failed delete from leaving the shared connection open for
            ' the next load. Closing an already closed connection does nothing.
            cnn.Close()
        End Try
    End Sub


    Private Sub frmListTipoDocumento_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    Private Sub frmListTipoDocumento_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        CargarDatos()
    End Sub

    Private Sub toolRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolRefrescar.Click
        CargarDatos()
    End Sub

    Private Sub NavBarControl1_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavBarControl1.LinkClicked
        ' With an empty grid no data row is focused, so dr is Nothing, dr(0) throws, and numero
        ' stays empty.
        Dim dr As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)

        Dim numero As String = ""
        Try
            numero = dr(0)
        Catch ex As Exception
            numero = ""
        End Try

        ' Actions are matched by the link's caption text, so a renamed link no longer triggers its
        ' case.
        Select Case e.Link.Caption

            Case "Nuevo"
                frmAddTipoDoc.m_NuevoModifica = "N"

                frmAddTipoDoc.Text = "Adiciona " + frmPrincipal.btnTipoDocumento.Caption
                frmAddTipoDoc.ShowDialog()

                CargarDatos()
            Case "Editar"
                EditarTipoDocumento()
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
        ' With no focused row the user is not asked and nothing is deleted.
        If dr Is Nothing Then Exit Sub

        Dim respuesta = MsgBox("Esta seguro de eliminar el registro?", 1, "Mensaje")
        If respuesta = 1 Then 'Boton aceptar=1; Boton cancelar=2
            ' Column 0 is DOC_CODIGO, as selected in CargarDatos.
            EliminarDatos(dr(0).ToString)
            CargarDatos()
        End If
    End Sub

    Private Sub toolEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolEditar.Click
        EditarTipoDocumento()
    End Sub

    Private Sub EditarTipoDocumento()
        Dim dr As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim numero As String = ""
        Try
            ' With no focused row the dialog still opens in edit mode, with an empty code.
            numero = dr(0)
        Catch ex As Exception
            numero = ""
        End Try

        Try
            frmAddTipoDoc.m_NuevoModifica = "E"
            frmAddTipoDoc.m_ModificaNro = numero
            frmAddTipoDoc.Text = "Editar " + frmPrincipal.btnTipoDocumento.Caption
            ' ShowDialog is modal, so the reload below runs only after the dialog closes.
            frmAddTipoDoc.ShowDialog()
            CargarDatos()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grd.DoubleClick
        EditarTipoDocumento()
    End Sub
End Class
