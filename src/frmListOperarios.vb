' Lists the current company's operators in a grid and lets the user add, edit, delete, print or
' refresh them from toolbar buttons, a nav bar or a double-click. Each change path ends in
' CargarDatos, which refills the grid from the database. Add and edit share the modal
' frmAddOperario dialog, with its mode flag set to "N" or "E" and, for edits, the focused row's
' code. Deleting asks for confirmation first, then runs a parameterised DELETE over the form's
' single connection.
Imports Cdatos
Imports System.Data.OracleClient

Imports DevExpress.XtraLayout.Utils

Public Class frmListOperarios
    Dim objCdatos As New CDatos.CDatos
    ''' <summary>
    ''' One connection is shared by the load and delete paths; Fill opens and closes it itself when
    ''' it is closed, while EliminarDatos opens and closes it explicitly.
    ''' </summary>
    Dim cnn As New OracleConnection(objCdatos.cadenaconexion)
    Dim curFileName As String

    Private Sub toolAdiciona_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolAdiciona.Click
        frmAddOperario.m_NuevoModifica = "N"
        frmAddOperario.ShowDialog()
        CargarDatos()
    End Sub

    Private Sub CargarDatos()
        Dim strSql As String
        strSql = "SELECT OPE_COD_OPERARIO,OPE_NOMBRE FROM OPE_OPERARIO WHERE OPE_CIA_CODIGO=:cia"
        Dim da As New OracleDataAdapter(strSql, cnn)
        ' The company code is passed as a bind parameter, so only the current company's operators
        ' are listed.
        da.SelectCommand.Parameters.AddWithValue("cia", Convert.ToString(clsOtros.ClassOtros.m_CompaniaNet.Codigo))
        Dim ds As New DataSet() ''Se crea un nuevo dataset llamado ds
        da.Fill(ds)
        ' Column 0 of the bound table is OPE_COD_OPERARIO, which is what edit and delete read
        ' through dr(0) of the focused row.
        grd.DataSource = ds.Tables(0) ''con esto el grid toma los datos de ds 

    End Sub

    Private Sub EliminarDatos(ByVal strCodigo As String)
        Try
            Dim strSql As String
            strSql = "DELETE OPE_OPERARIO WHERE OPE_CIA_CODIGO=:cia AND OPE_COD_OPERARIO=:codigo"
            Dim cdm As New OracleCommand(strSql, cnn)
            cdm.Parameters.AddWithValue("cia", Convert.ToString(clsOtros.ClassOtros.m_CompaniaNet.Codigo))
            ' A Nothing code becomes an empty string rather than a missing parameter value.
            cdm.Parameters.AddWithValue("codigo", If(strCodigo, ""))
            cnn.Open()
            cdm.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Closing in Finally leaves the connection closed even when Open or the delete fails,
            ' so the next Fill can open it again.
            cnn.Close()
        End Try
    End Sub

    Private Sub frmListOperarios_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
    End Sub

    Private Sub frmListOperarios_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call CargarDatos()
    End Sub

    Private Sub toolRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolRefrescar.Click
        Call CargarDatos()
    End Sub

    Private Sub NavBarControl1_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavBarControl1.LinkClicked
        Dim dr As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim vrCodigo As String = ""
        Try
            vrCodigo = dr(0)

        Catch ex As Exception
            vrCodigo = ""
        End Try
        ' Branches are chosen by the link's caption text, so each caption must match these
        ' literals exactly.
        Select Case e.Link.Caption
            Case "Nuevo"
                frmAddOperario.m_NuevoModifica = "N"
                frmAddOperario.ShowDialog()
                CargarDatos()
            Case "Editar"
                EditarOperario()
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
        ' With no focused row, for example on an empty grid, GetDataRow gives Nothing and no
        ' prompt is shown.
        If dr Is Nothing Then Exit Sub
        If (MsgBox("Esta seguro de eliminar el registro?", MsgBoxStyle.OkCancel, "Mensaje") = MsgBoxResult.Ok) Then
            EliminarDatos(dr(0).ToString())
            ' The grid reloads even if the delete failed, because EliminarDatos only shows the
            ' error.
            CargarDatos()
        End If
    End Sub

    Private Sub toolEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolEditar.Click
        Call EditarOperario()
    End Sub

    Private Sub EditarOperario()
        Dim dr As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        If dr Is Nothing Then Exit Sub
        Dim vrCodigo As String = ""
        Try
            ' The value is converted implicitly to String, so a DBNull code throws and the Catch
            ' leaves the code empty.
            vrCodigo = dr(0)

        Catch ex As Exception
            vrCodigo = ""
        End Try
        Try
            ' Both fields are set before ShowDialog, so they are in place when the modal dialog
            ' opens.
            frmAddOperario.m_NuevoModifica = "E"
            frmAddOperario.m_ModificaNro = vrCodigo
            frmAddOperario.ShowDialog()
            ' Reloads once the dialog closes, whether or not anything was saved.
            CargarDatos()
        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
      

    End Sub

    Private Sub GridView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.DoubleClick
        Call EditarOperario()
    End Sub

    
End Class
