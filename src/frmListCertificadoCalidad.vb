' Lists the current company's quality certificates in a grid and lets the user add, edit, delete,
' print or reload them from the toolbar or the nav bar. One Oracle connection field is shared by
' the grid load and the delete. Edit, delete and print all act on the grid's focused row. The
' add/edit dialog is the default instance of frmAddCertificadoCalidad, so its mode flag (and, for
' edits, the number) must be set before ShowDialog.
Imports System.Data.OracleClient

Public Class frmListCertificadoCalidad

    Private objCdatos As New Cdatos.CDatos()
    ''' <summary>
    ''' Built once from the stored connection string. Fill opens and closes it on its own, while the
    ''' delete opens it explicitly.
    ''' </summary>
    Private cnn As New OracleConnection(objCdatos.cadenaconexion())

    Private Sub toolAdiciona_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolAdiciona.Click
        ' "N" puts the shared dialog instance in new-record mode.
        frmAddCertificadoCalidad.m_NuevoModifica = "N"
        frmAddCertificadoCalidad.ShowDialog()
    End Sub

    Private Sub CargarDatos()
        Dim strSQL As String
        ' Inner joins mean a certificate with no matching client or inventory row is not listed.
        ' Highest certificate numbers come first.
        strSQL = "SELECT A.*,B.CLI_NOMBRE,C.INV_NOMBRE FROM CCALIDAD A INNER JOIN CLI_CLIENTES B ON A.CIA_CODIGO=B.CIA_CODIGO AND A.CLI_CLIENTE=B.CLI_CLIENTE INNER JOIN INV_INVENTARIO C ON A.CIA_CODIGO=C.CIA_CODIGO AND A.INV_CODIGO=C.INV_CODIGO WHERE A.CIA_CODIGO=:CIA ORDER BY NROCC DESC"
        Dim dta As New OracleDataAdapter(strSQL, cnn)
        ' Appending "" turns a Nothing company code into an empty string, so the parameter still
        ' gets a value.
        dta.SelectCommand.Parameters.AddWithValue("CIA", clsOtros.ClassOtros.m_CompaniaNet.Codigo & "")
        Dim ds As New DataSet
        dta.Fill(ds)
        ' Each call rebinds the grid to a fresh table, replacing the previous rows.
        grd.DataSource = ds.Tables(0)
    End Sub

    Private Sub EliminarDatos(ByVal strCodigo As String)
        Try
            ' Scoped by company as well as number, so only the current company's certificate with
            ' that number is deleted.
            Dim strSQL As String = "DELETE CCALIDAD WHERE CIA_CODIGO=:CIA AND NROCC=:NROCC"
            Dim cmd As New OracleCommand(strSQL, cnn)
            cmd.Parameters.AddWithValue("CIA", clsOtros.ClassOtros.m_CompaniaNet.Codigo & "")
            cmd.Parameters.AddWithValue("NROCC", strCodigo.Trim)
            cnn.Open()
            cmd.ExecuteNonQuery()
            cnn.Close()
        Catch ex As Exception
            ' The error is only shown, not rethrown, so the caller still reloads the grid
            ' afterwards.
            MsgBox(ex.Message)
        Finally
            ' Also runs after the explicit Close above. Closing an already closed connection is
            ' allowed.
            cnn.Close()
        End Try
    End Sub

    Private Sub frmListCertificadoCalidad_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    Private Sub toolRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolRefrescar.Click
        CargarDatos()
    End Sub

    Private Sub NavBarControl1_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavBarControl1.LinkClicked
        Dim linea As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)

        Dim Codigo As String = ""
        Try
            ' With no focused row, linea is Nothing and this throws, so the number falls back to
            ' an empty string.
            Codigo = linea(1)
        Catch ex As Exception
            Codigo = ""
        End Try

        ' Actions are chosen by the link caption text, so captions must match these strings
        ' exactly.
        Select Case e.Link.Caption
            Case "Nuevo"
                frmAddCertificadoCalidad.m_NuevoModifica = "N"
                frmAddCertificadoCalidad.ShowDialog()

            Case "Editar"
                frmAddCertificadoCalidad.m_NuevoModifica = "E"
                frmAddCertificadoCalidad.m_ModificaNro = Codigo
                frmAddCertificadoCalidad.ShowDialog()

            Case "Eliminar"
                MensajeEliminar()

            Case "Imprimir"
                rptImprimir()

            Case "Exportar"

            Case "Refrescar"
                CargarDatos()

            Case "Cerrar"
                Me.Close()

        End Select
    End Sub

    Private Sub toolImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolImprimir.Click
        rptImprimir()
    End Sub

    Private Sub toolEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolEliminar.Click
        MensajeEliminar()
    End Sub

    Private Sub MensajeEliminar()
        Dim linea As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        ' With no row focused, nothing is deleted and no prompt is shown.
        If linea Is Nothing Then Exit Sub

        ' Only OK proceeds. Cancel or closing the box leaves the record untouched.
        If MsgBox("Esta seguro de eliminar el registro?", MsgBoxStyle.OkCancel, "Mensaje") = MsgBoxResult.Ok Then
            ' The key is NROCC, the second column of A.*, for delete, edit and print alike.
            EliminarDatos(linea(1).ToString)
            ' Reloads so the deleted row disappears from the grid.
            CargarDatos()
        End If
    End Sub

    Private Sub toolEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolEditar.Click

        Dim linea As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)

        Dim Codigo As String = ""

        Try
            ' Same empty-number fallback as the nav-bar Editar path.
            Codigo = linea(1)
        Catch ex As Exception
            Codigo = ""
        End Try

        Try
            frmAddCertificadoCalidad.m_NuevoModifica = "E"
            ' "E" plus the certificate number tells the shared dialog which record to load.
            frmAddCertificadoCalidad.m_ModificaNro = Codigo
            frmAddCertificadoCalidad.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub frmListCertificadoCalidad_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The grid is filled as soon as the form loads.
        CargarDatos()
    End Sub

    Private Sub rptImprimir()
        Dim linea As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim ruta As String = Application.StartupPath

        Try
            Dim f As New frmImpReporte
            f.m_NroReporte = 6
            ' If no row is focused this throws, and the catch below shows the message instead of
            ' opening the report.
            f.xnumero = linea(1).ToString
            f.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Dim curFileName As String
End Class
