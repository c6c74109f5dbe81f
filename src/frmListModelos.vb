' Shows the current company's corrugated models in a grid and lets the user add, edit, delete,
' refresh, print or close it from toolbar buttons, nav bar links or a grid double-click. Adds and
' edits run through the modal frmAddModelo dialog, and deletes run a parameterized DELETE. Each of
' these paths ends with CargarDatos, so the grid is reloaded from the database. The focused row's
' first column, MOD_CODIGO, is the key for edits and deletes.
Imports System.Data.OracleClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraNavBar.NavBarLinkEventArgs

Public Class frmListModelos
    Dim objCdatos As New Cdatos.CDatos
    ''' <summary>
    ''' One connection serves the whole form. The adapter fill opens and closes it by itself, while
    ''' EliminarDatos opens and closes it explicitly.
    ''' </summary>
    Dim cnn As New OracleConnection(objCdatos.cadenaconexion)
    Dim curFileName As String

    Private Sub toolAdiciona_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolAdiciona.Click
        ' "N" tells the dialog to create a record; EditarUnidades sends "E" instead.
        frmAddModelo.m_NuevoModifica = "N"
        frmAddModelo.Text = "Adiciona " & frmPrincipal.btnModelo.Caption
        frmAddModelo.ShowDialog()
        ' ShowDialog blocks until the dialog closes, so the reload sees whatever the dialog saved.
        CargarDatos()
    End Sub

    Private Sub CargarDatos()
        ' MOD_CODIGO must stay the first column, because row(0) is read as the record key
        ' elsewhere.
        Dim sql As String = "SELECT MOD_CODIGO,MOD_MODELO,MOD_PRECIO FROM INV_MODELO_CORRUGADO WHERE CIA_CODIGO=:cia " & _
        "ORDER BY MOD_CODIGO "

        Dim da As New OracleDataAdapter(sql, cnn)
        ' If the company code is Nothing, an empty string is bound, so the parameter always has a
        ' value.
        da.SelectCommand.Parameters.AddWithValue("cia", If(clsOtros.ClassOtros.m_CompaniaNet.Codigo, ""))
        Dim ds As New DataSet
        da.Fill(ds)
        ' Each call binds a freshly filled table, replacing the previous one.
        grd.DataSource = ds.Tables(0)
    End Sub

    Private Sub EliminarDatos(ByVal strCodigo As String)
        Try
            Dim strsql As String = "DELETE INV_MODELO_CORRUGADO WHERE MOD_CODIGO=:codigo AND CIA_CODIGO=:cia"
            Dim cmdDel As New OracleCommand(strsql, cnn)
            cmdDel.Parameters.AddWithValue("codigo", If(strCodigo, ""))
            cmdDel.Parameters.AddWithValue("cia", If(clsOtros.ClassOtros.m_CompaniaNet.Codigo, ""))
            ' The delete errors are caught below and shown, not rethrown, so MensajeEliminar still
            ' goes on to reload the grid.
            cnn.Open()
            cmdDel.ExecuteNonQuery()
            cnn.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Runs even when ExecuteNonQuery throws, so the shared connection is never left open
            ' for the next call.
            cnn.Close()
        End Try
    End Sub

    Private Sub frmListModelos_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    Private Sub frmListModelos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargarDatos()
    End Sub

    Private Sub toolRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolRefrescar.Click
        CargarDatos()
    End Sub

    Private Sub NavBarControl1_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavBarControl1.LinkClicked
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = GridView1
        Dim row As DataRow = view.GetDataRow(view.FocusedRowHandle)
        Dim unidad As String = ""

        Try
            ' With no focused row, row is Nothing and this throws; the catch leaves unidad empty.
            unidad = row(0)
        Catch ex As Exception
            unidad = ""
        End Try

        ' Links are dispatched on their visible caption, so renaming a link in the designer
        ' silently stops its action.
        Select Case e.Link.Caption
            Case "Nuevo"
                frmAddModelo.m_NuevoModifica = "N"
                frmAddModelo.Text = "Adiciona " & frmPrincipal.btnModelo.Caption
                frmAddModelo.ShowDialog()
                CargarDatos()
            Case "Editar"
                EditarUnidades()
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
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = GridView1
        Dim row As DataRow = view.GetDataRow(view.FocusedRowHandle)

        Dim a As Long
        a = MsgBox("Esta seguro de eliminar el registro?", MsgBoxStyle.OkCancel, "Mensaje")
        ' Deletes only when the user confirms and a row is focused.
        If a = MsgBoxResult.Ok AndAlso row IsNot Nothing Then
            EliminarDatos(row(0).ToString)
            CargarDatos()
        End If
    End Sub

    Private Sub toolEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolEditar.Click
        EditarUnidades()
    End Sub

    Private Sub EditarUnidades()
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = GridView1
        Dim row As DataRow = view.GetDataRow(view.FocusedRowHandle)
        ' With nothing focused, the dialog is not opened at all.
        If row Is Nothing Then Exit Sub
        Dim unidad As String = ""

        Try
            unidad = row(0)
        Catch ex As Exception
            unidad = ""
        End Try

        Try
            frmAddModelo.m_NuevoModifica = "E"
            ' The model code tells the dialog which record to load and update.
            frmAddModelo.m_ModificaNro = unidad
            frmAddModelo.Text = "Editar " & frmPrincipal.btnModelo.Caption
            frmAddModelo.ShowDialog()
            CargarDatos()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grd.DoubleClick
        ' A double-click takes the same edit path as the toolbar and nav bar.
        EditarUnidades()
    End Sub
End Class
