' Lists the current company's transformation records in a grid and lets the user add, edit,
' delete, print and refresh them. Toolbar buttons, nav-bar links and a grid double-click all feed
' the same few helpers. CargarDatos reloads the grid from INV_TRANSFORMACION filtered by company
' code, and EliminarDatos deletes one record. Adding or editing opens the shared frmAddConvertir
' dialog with a mode flag ("N" or "E") and, for edits, the record number. After each dialog or
' delete the grid is reloaded so it matches the database.
Imports System.Data.OracleClient
Public Class frmListConvertir
    Dim objCdatos As New Cdatos.CDatos
    ''' <summary>
    ''' Shared by load and delete; EliminarDatos opens and closes it itself, while the adapter's
    ''' Fill opens and closes it on its own.
    ''' </summary>
    Dim cnn As New OracleConnection(objCdatos.cadenaconexion())
    Dim curFileName As String

    Private Sub toolAdiciona_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolAdiciona.Click
        frmAddConvertir.m_NuevoModifica = "N"
        frmAddConvertir.Text = "Adiciona " & frmPrincipal.btnConvertir.Caption
        frmAddConvertir.ShowDialog()
        Call CargarDatos()
    End Sub
    Private Sub CargarDatos()
        Dim StrSql As String
        ' Column 0 is TRA_NUMERO, which the other helpers read from the focused row as the record
        ' key.
        StrSql = "SELECT TRA_NUMERO,TRA_FECHA,INV_CODIGO,INV_NOMBRE FROM INV_TRANSFORMACION WHERE CIA_CODIGO=:CIA_CODIGO ORDER BY TRA_NUMERO DESC"
        Dim ad As OracleDataAdapter = New OracleDataAdapter(StrSql, cnn)
        ' Concatenating "" makes a Nothing company code become a string, so the parameter always
        ' receives a value.
        ad.SelectCommand.Parameters.AddWithValue("CIA_CODIGO", clsOtros.ClassOtros.m_CompaniaNet.Codigo & "")
        Dim dt As DataSet = New DataSet
        ad.Fill(dt)
        grd.DataSource = dt.Tables(0)
    End Sub
    Private Sub EliminarDatos(ByVal strCodigo As String)
        Dim StrSql As String
        Try
            ' Both number and company must match, so a record of another company with the same
            ' number is left alone.
            StrSql = "DELETE INV_TRANSFORMACION WHERE TRA_NUMERO=:TRA_NUMERO AND CIA_CODIGO=:CIA_CODIGO"
            Dim cmm As New OracleCommand(StrSql, cnn)
            cmm.Parameters.AddWithValue("TRA_NUMERO", strCodigo)
            cmm.Parameters.AddWithValue("CIA_CODIGO", clsOtros.ClassOtros.m_CompaniaNet.Codigo & "")
            cnn.Open()
            cmm.ExecuteNonQuery()
        Catch ex As Exception
            ' Errors are only shown, and MensajeEliminar still reloads the grid afterwards.
            MsgBox(ex.Message)
        Finally
            ' Closing in Finally runs even when Open or the command fails, so the next call can
            ' open the connection again.
            cnn.Close()
        End Try
    End Sub
    Private Sub frmListConvertir_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
    End Sub

    Private Sub frmListConvertir_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call CargarDatos()
    End Sub

    Private Sub toolRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolRefrescar.Click
        Call CargarDatos()
    End Sub

    Private Sub NavBarControl1_LinkClicked(ByVal sender As Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavBarControl1.LinkClicked
        ' With no focused row, row is Nothing and row(0) throws; the catch turns that into an
        ' empty selection.
        Dim row As DataRow = Me.GridView1.GetDataRow(Me.GridView1.FocusedRowHandle)
        Dim strSelect As String = ""
        Try
            strSelect = row(0)
        Catch ex As Exception
            strSelect = ""
        End Try
        ' Actions are chosen by the link's caption text, so a renamed link no longer matches any
        ' branch.
        Dim strDescripcion As String = e.Link.Caption
        If strDescripcion = "Nuevo" Then
            frmAddConvertir.m_NuevoModifica = "N"
            frmAddConvertir.Text = "Adiciona " & frmPrincipal.btnConvertir.Caption
            frmAddConvertir.ShowDialog()
            Call CargarDatos()
        ElseIf strDescripcion = "Editar" Then
            EditarConvertir()
        ElseIf strDescripcion = "Eliminar" Then
            Call MensajeEliminar()
        ElseIf strDescripcion = "Imprimir" Then
            Me.grd.ShowPrintPreview()
        ElseIf strDescripcion = "Exportar" Then
        ElseIf strDescripcion = "Refrescar" Then
            Call CargarDatos()
        ElseIf strDescripcion = "Cerrar" Then
            Me.Close()
        End If
    End Sub

    Private Sub toolImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolImprimir.Click
        Me.grd.ShowPrintPreview()
    End Sub

    Private Sub toolEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolEliminar.Click
        Call MensajeEliminar()
    End Sub
    Private Sub MensajeEliminar()
        Dim row As DataRow = Me.GridView1.GetDataRow(Me.GridView1.FocusedRowHandle)
        ' Without a focused row, neither the prompt nor the delete happens.
        If row Is Nothing Then Exit Sub
        If MsgBox("Esta seguro de eliminar el registro?", MsgBoxStyle.OkCancel, "Mensaje") = MsgBoxResult.Ok Then
            Call EliminarDatos(row(0).ToString())
            Call CargarDatos()
        End If

    End Sub

    Private Sub toolEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolEditar.Click
        Call EditarConvertir()
    End Sub
    Private Sub EditarConvertir()
        Dim row As DataRow = Me.GridView1.GetDataRow(Me.GridView1.FocusedRowHandle)
        Dim strCodigo As String = ""
        Try
            ' With no focused row the catch leaves strCodigo empty, and the dialog still opens in
            ' edit mode with that empty number.
            strCodigo = row(0)
        Catch ex As Exception
            strCodigo = ""
        End Try
        Try
            ' Mode and number are set before ShowDialog so they are in place while the modal
            ' dialog runs.
            frmAddConvertir.m_NuevoModifica = "E"
            frmAddConvertir.m_ModificaNro = strCodigo
            frmAddConvertir.Text = "Editar " & frmPrincipal.btnConvertir.Caption
            frmAddConvertir.ShowDialog()
            ' ShowDialog blocks until the dialog closes, so this reload sees whatever it saved.
            Call CargarDatos()
        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Sub

    Private Sub grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grd.DoubleClick
        Call EditarConvertir()
    End Sub

End Class
