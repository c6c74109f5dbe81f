' Shows the current company's guides in a grid, joined to their vendor names and ordered by guide
' number descending. Toolbar buttons and nav-bar links create, edit, delete, preview or print a
' guide. New and edit both open the shared frmAddGuiaControlInterno as a modal dialog, after
' setting its mode ("N" or "E") and, for edits, the guide number. Every path that can change data
' calls CargarDatos afterwards so the grid reflects the result.
Imports DevExpress.XtraEditors
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraNavBar
Imports System.Data
Imports System.Data.OracleClient
Public Class frmListGuiasControlInterno
    Dim objCdatos2 As Cdatos.clsAltasBajas = New Cdatos.clsAltasBajas
    Dim objCdatos As Cdatos.CDatos = New Cdatos.CDatos
    ''' <summary>
    ''' Shared by loading and deleting. Fill opens and closes a closed connection itself, while
    ''' EliminarDatos opens it explicitly and closes it in Finally, so it is left closed between
    ''' calls.
    ''' </summary>
    Dim cnn As New OracleConnection(objCdatos.cadenaconexion)
    Dim curFileName As String

    Private Sub toolAdiciona_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolAdiciona.Click
        frmAddGuiaControlInterno.m_NuevoModifica = "N"
        frmAddGuiaControlInterno.Text = "Adiciona " + frmPrincipal.btnGuiaControlInterno.Caption
        frmAddGuiaControlInterno.ShowDialog()
        CargarDatos()
    End Sub

    Private Sub CargarDatos()
        ' Column 0 must stay FAC_GUIA_NUMERO, because every handler reads the selected guide's key
        ' as myRowView(0).
        Dim SQL As String = "SELECT A.FAC_GUIA_NUMERO,A.FAC_FECHA,A.CLI_CLIENTE,A.CLI_NOMBRE,B.VEN_NOMBRE,A.FAC_ORDEN_COMPRA,A.FAC_ESTADO" _
            & " FROM FAC_GUIAS A INNER JOIN VEN_VENDEDORES B ON A.VEN_VENDEDOR=B.VEN_VENDEDOR WHERE A.CIA_CODIGO=:cia ORDER BY A.FAC_GUIA_NUMERO DESC"
        Dim da As New OracleDataAdapter(SQL, cnn)
        da.SelectCommand.Parameters.AddWithValue("cia", If(clsOtros.ClassOtros.m_CompaniaNet.Codigo, ""))
        Dim ds As New DataSet()
        da.Fill(ds)
        grd.DataSource = ds.Tables(0)
    End Sub

    ''' <summary>
    ''' The delete is scoped by company as well as number, so a guide with the same number in
    ''' another company is untouched. Errors only produce a message box, so MensajeEliminar still
    ''' reloads the grid afterwards.
    ''' </summary>
    Private Sub EliminarDatos(ByVal strCodigo As String)

        Dim strSQL As String = "DELETE FAC_GUIAS WHERE FAC_GUIA_NUMERO=:numero AND CIA_CODIGO=:cia"
        Dim Cmd As New OracleCommand(strSQL, cnn)
        Cmd.Parameters.AddWithValue("numero", strCodigo)
        Cmd.Parameters.AddWithValue("cia", If(clsOtros.ClassOtros.m_CompaniaNet.Codigo, ""))
        Try
            cnn.Open()
            Cmd.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            cnn.Close()
        End Try
    End Sub

    Private Sub frmListGuiasControlInterno_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    Private Sub frmListGuiasControlInterno_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        CargarDatos()

    End Sub

    Private Sub toolRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolRefrescar.Click
        CargarDatos()
    End Sub

    Private Sub NavBarControl1_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavBarControl1.LinkClicked

        ' GetDataRow returns Nothing when no row is focused (for example, an empty grid). The Try
        ' then leaves the key as an empty string instead of failing.
        Dim myRowView = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim strkeyId As String = ""
        Try
            strkeyId = myRowView(0)
        Catch ex As Exception
            strkeyId = ""
        End Try

        ' Matching is on the link's visible caption text, so renaming a link in the designer
        ' silently stops its action. "Exportar" matches but does nothing.
        Select Case e.Link.Caption
            Case "Nuevo"
                frmAddGuiaControlInterno.m_NuevoModifica = "N"
                frmAddGuiaControlInterno.Text = "Adiciona " + frmPrincipal.btnGuiaControlInterno.Caption
                frmAddGuiaControlInterno.ShowDialog()
                CargarDatos()
            Case "Editar"
                ' Only editing needs a selected row; "Nuevo" works on an empty grid.
                If myRowView Is Nothing Then Exit Sub
                frmAddGuiaControlInterno.m_NuevoModifica = "E"
                frmAddGuiaControlInterno.m_ModificaNro = strkeyId
                frmAddGuiaControlInterno.Text = "Editar " + frmPrincipal.btnGuiaControlInterno.Caption
                frmAddGuiaControlInterno.ShowDialog()
                CargarDatos()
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
        Dim myRowView = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim fileDestino2 As String = Application.StartupPath()

        Try
            Dim frm As New frmImpReporte
            frm.m_NroReporte = 1

            ' If no row is focused, this line throws, and the Catch below reports it without
            ' opening the report.
            frm.xnumero = myRowView(0).ToString

            frm.ShowDialog()
            ' Runs only after the report dialog closes. If the file is missing, Kill throws and
            ' the error is shown even though the report already displayed.
            Kill("c:\altaroTemp\rptGuia.xml")

        Catch ex As Exception

            MsgBox(ex.Message)
        End Try

    End Sub


    Private Sub toolEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolEliminar.Click
        MensajeEliminar()
    End Sub
    Private Sub MensajeEliminar()
        Dim myRowView = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        ' With no focused row, nothing is asked or deleted.
        If myRowView Is Nothing Then Exit Sub

        ' Only OK deletes; Cancel or closing the box leaves data and grid unchanged.
        If MsgBox("Esta seguro de eliminar el registro?", MsgBoxStyle.OkCancel, "Mensaje") = MsgBoxResult.Ok Then
            EliminarDatos(myRowView(0).ToString)
            CargarDatos()
        End If
    End Sub
    Private Sub toolEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolEditar.Click

        Dim myRowView = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        If myRowView Is Nothing Then Exit Sub
        Dim strkeyId As String = ""
        Try
            strkeyId = myRowView(0)
        Catch ex As Exception
            strkeyId = ""
        End Try


        Try

            frmAddGuiaControlInterno.m_NuevoModifica = "E"
            frmAddGuiaControlInterno.m_ModificaNro = strkeyId
            frmAddGuiaControlInterno.Text = "Editar " + frmPrincipal.btnGuiaControlInterno.Caption
            ' ShowDialog blocks until the edit form closes, so the reload below sees whatever that
            ' form saved.
            frmAddGuiaControlInterno.ShowDialog()

            CargarDatos()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
