' Shows the current company's units of measure in a grid and lets the user add, edit, delete,
' print and refresh them. CargarDatos reloads the grid from UNI_MEDIDA, filtered by company code.
' Every action that can change data calls it afterwards so the grid matches the table. Adding and
' editing go through the shared frmAddUnidades dialog. Its mode is set in m_NuevoModifica ("N" or
' "E"), and for edits the unit code is passed in m_ModificaNro.
Imports System.Data.OracleClient
Public Class frmListUnidades
    Dim objCdatos As New Cdatos.CDatos
    ''' <summary>
    ''' One connection serves both loading and deleting. Fill opens and closes it on its own, while
    ''' EliminarDatos opens it explicitly.
    ''' </summary>
    Dim cnn As New OracleConnection(objCdatos.cadenaconexion)
    Dim curFileName As String

    Private Sub toolAdiciona_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolAdiciona.Click
        frmAddUnidades.m_NuevoModifica = "N"
        frmAddUnidades.Text = "Adiciona " & frmPrincipal.btnUnidades.Caption
        frmAddUnidades.ShowDialog()
        CargarDatos()
    End Sub
    Private Sub CargarDatos()
        ' Column 0 of each row is UNI_CODIGO, which the edit and delete paths read back as Row(0).
        Dim strsql As String = "SELECT UNI_CODIGO,UNI_NOMBRE FROM UNI_MEDIDA WHERE CIA_CODIGO=:CIA_CODIGO ORDER BY UNI_CODIGO "
        Dim da As New OracleDataAdapter(strsql, cnn)
        da.SelectCommand.Parameters.AddWithValue("CIA_CODIGO", If(clsOtros.ClassOtros.m_CompaniaNet.Codigo, ""))
        Dim ds As New DataSet
        da.Fill(ds)
        ' Each call builds a new DataSet and rebinds the grid to it, replacing the previous table.
        grd.DataSource = ds.Tables(0)

    End Sub
    Private Sub EliminarDatos(ByVal strCodigo As String)
        Try
            ' Both code and company must match, so a unit with the same code under another company
            ' is left untouched.
            Dim strsql As String = "DELETE UNI_MEDIDA WHERE UNI_CODIGO=:UNI_CODIGO AND CIA_CODIGO=:CIA_CODIGO"
            Dim objComando As New OracleCommand(strsql, cnn)
            objComando.Parameters.AddWithValue("UNI_CODIGO", If(strCodigo, ""))
            objComando.Parameters.AddWithValue("CIA_CODIGO", If(clsOtros.ClassOtros.m_CompaniaNet.Codigo, ""))
            cnn.Open()
            objComando.ExecuteNonQuery()
            cnn.Close()
        Catch ex As Exception
            ' The error is shown and swallowed, so MensajeEliminar still reloads the grid
            ' afterwards.
            MsgBox(ex.Message)
        Finally
            ' Closes the connection even when Open or the command fails.
            cnn.Close()
        End Try
    End Sub

    Private Sub frmListUnidades_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
    End Sub

    Private Sub frmListUnidades_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargarDatos()
    End Sub

    Private Sub toolRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolRefrescar.Click
        CargarDatos()
    End Sub

    Private Sub NavBarControl1_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavBarControl1.LinkClicked
        ' With no focused row GetDataRow returns Nothing, so Row(0) throws and the catch falls
        ' back to an empty code.
        Dim Row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim strCodigo As String = ""
        Try
            strCodigo = Row(0)
        Catch ex As Exception
            strCodigo = ""
        End Try
        ' Actions are matched by the link's caption text, so renaming a link in the designer stops
        ' its case from running.
        Select Case e.Link.Caption
            Case "Nuevo"
                frmAddUnidades.m_NuevoModifica = "N"
                frmAddUnidades.Text = "Adiciona " & frmPrincipal.btnUnidades.Caption
                frmAddUnidades.ShowDialog()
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

        Dim Row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim res = MsgBox("Esta seguro de eliminar el registro?", MsgBoxStyle.OkCancel, "Mensaje")
        ' Deletion proceeds only on OK with a focused row. Cancel, or no row, leaves the data and
        ' grid unchanged.
        If res = MsgBoxResult.Ok AndAlso Row IsNot Nothing Then
            EliminarDatos(Row(0).ToString)
            CargarDatos()
        End If

    End Sub

    Private Sub toolEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolEditar.Click
        EditarUnidades()
    End Sub
    Private Sub EditarUnidades()
        Dim Row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim strCodigo As String = ""
        Try
            ' If no row is focused this lookup throws and the dialog opens in edit mode with an
            ' empty code.
            strCodigo = Row(0)
        Catch ex As Exception
            strCodigo = ""
        End Try
        Try
            frmAddUnidades.m_NuevoModifica = "E"
            frmAddUnidades.m_ModificaNro = strCodigo
            frmAddUnidades.Text = "Editar " & frmPrincipal.btnUnidades.Caption
            frmAddUnidades.ShowDialog()
            ' Runs after the modal dialog closes, so any saved change shows in the grid.
            CargarDatos()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grd.DoubleClick
        EditarUnidades()

    End Sub

End Class
