' Shows the current company's purchase requests from INV_SOLICITUD_COMPRA in a grid, newest number
' first. The toolbar buttons, nav-bar links and a grid double-click add, edit, delete, print or
' refresh requests. Each action reads the focused grid row, whose first column holds the request
' number. After the add/edit dialog closes or a delete runs, CargarDatos reloads the grid. A
' delete is refused when any order detail line references the request. Every query uses the single
' connection field.
Imports System.Math


Imports System.Data
Imports System.Data.OleDb
Imports System.Data.OracleClient
Imports Cdatos.CDatos
Imports clsOtros.ClassOtros

Public Class frmListSolicitudCompra
    Dim objCdatos As New Cdatos.CDatos
    ''' <summary>
    ''' One connection is shared by every method. Fill opens and closes it when it is closed, so
    ''' EliminarDatos must close it again in its Finally block to keep later loads working.
    ''' </summary>
    Dim cnn As New OracleConnection(objCdatos.cadenaconexion)
    Dim curFileName As String

    Private Sub toolAdiciona_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolAdiciona.Click
        ' Puts the shared dialog into new-record mode before showing it modally. The grid is
        ' reloaded only after the dialog returns.
        frmAddSolicitudCompra.m_NuevoModifica = "N"
        frmAddSolicitudCompra.ShowDialog()
        CargarDatos()
    End Sub

    Private Sub CargarDatos()
        Dim st2 As String = "SELECT * " + _
                            "FROM INV_SOLICITUD_COMPRA  WHERE SOLI_CIA_CODIGO=:pCia ORDER BY SOLI_NRO DESC"
        Dim da2 As New OracleDataAdapter(st2, cnn)
        ' Appending "" turns a Nothing company code into an empty string, so the parameter is
        ' always bound to a value.
        da2.SelectCommand.Parameters.AddWithValue("pCia", clsOtros.ClassOtros.m_CompaniaNet.Codigo & "")
        Dim ds2 As New DataSet
        da2.Fill(ds2)
        ' Replaces the grid's whole data source with a fresh table on every call.
        grd.DataSource = ds2.Tables(0)

    End Sub

    Private Sub EliminarDatos(ByVal strCodigo As String)
        Try
            Dim sql As String = "DELETE INV_SOLICITUD_COMPRA " + _
                                "WHERE SOLI_CIA_CODIGO=:pCia AND SOLI_NRO=:pNro"
            Dim cmd As New OracleCommand(sql, cnn)
            cmd.Parameters.AddWithValue("pCia", clsOtros.ClassOtros.m_CompaniaNet.Codigo & "")
            ' The request number is trimmed before binding, so surrounding spaces do not prevent a
            ' match.
            cmd.Parameters.AddWithValue("pNro", strCodigo.Trim)
            cnn.Open()
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            ' Errors are reported but not rethrown, so MensajeEliminar still reloads the grid
            ' after a failed delete.
            MsgBox(ex.Message)
        Finally
            If cnn.State <> ConnectionState.Closed Then cnn.Close()
        End Try

    End Sub
    Private Sub frmListSolicitudCompra_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
    End Sub

    Private Sub toolRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolRefrescar.Click
        CargarDatos()
    End Sub

    Private Sub NavBarControl1_LinkClicked(ByVal sender As Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavBarControl1.LinkClicked
        Dim drwA As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim strCodigo As String = ""
        Try
            ' With no focused row GetDataRow gives Nothing, and a DBNull value cannot convert to
            ' String. Both cases land in the Catch and leave the code empty.
            strCodigo = drwA.Item(0)
        Catch ex As Exception
            strCodigo = ""
        End Try

        Select Case e.Link.Caption
            Case "Nuevo"
                frmAddSolicitudCompra.m_NuevoModifica = "N"
                frmAddSolicitudCompra.ShowDialog()
                CargarDatos()
            Case "Editar"
                EditarSolicitudCompra()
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
        Dim drwA As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        ' Nothing to delete when no row is focused.
        If drwA Is Nothing Then Exit Sub

        If MsgBox("Esta seguro de eliminar el registro?", vbOKCancel, "Mensaje") = MsgBoxResult.Ok Then
            ' AntesdeEliminar re-reads the focused row and returns True when any order detail line
            ' uses this request, which blocks the delete.
            If AntesdeEliminar() = True Then
                MsgBox("La Solicitud se encuentra Asignado a una Orden de Compra", 64, "SSA.Net")
            Else
                EliminarDatos(drwA.Item(0).ToString)
                CargarDatos()
            End If
        End If
    End Sub

    Private Sub toolEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolEditar.Click
        EditarSolicitudCompra()
    End Sub
    Private Sub EditarSolicitudCompra()
        Dim drwA As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim strCodigo As String = ""
        Try
            strCodigo = drwA.Item(0)
        Catch ex As Exception
            strCodigo = ""
        End Try

        Try
            ' An empty code, from no focused row or a failed read, skips the dialog entirely.
            If strCodigo <> "" Then
                ' "E" together with m_ModificaNro tells the dialog which existing request to load
                ' for editing.
                frmAddSolicitudCompra.m_NuevoModifica = "E"
                frmAddSolicitudCompra.m_ModificaNro = strCodigo
                frmAddSolicitudCompra.ShowDialog()
                CargarDatos()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub frmListSolicitudCompra_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargarDatos()
    End Sub
    Private Sub rptImprimir()
        Dim drwA As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim vPath As String = Application.StartupPath
        Try
            Dim frmImpRpt As New frmImpReporte
            ' Passes the request number, column 6 and column 5 (through NZ with 0) to report 9. If
            ' no row is focused, drwA.Item throws and the message box shows the error.
            frmImpRpt.m_NroReporte = 9
            frmImpRpt.xnumero = drwA.Item(0).ToString
            frmImpRpt.xvalor1 = drwA.Item(6).ToString
            frmImpRpt.xvalor2 = NZ(drwA.Item(5).ToString, 0)
            frmImpRpt.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Function AntesdeEliminar() As Boolean

        Dim drwA As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim strSQL As String
        strSQL = "SELECT ORD_NUMERO FROM ORD_ORDEN_DETALLE " & _
                 "WHERE CIA_CODIGO=:pCia AND SOLI_NRO=:pNro"
        Dim da2 As New OracleDataAdapter(strSQL, cnn)
        da2.SelectCommand.Parameters.AddWithValue("pCia", clsOtros.ClassOtros.m_CompaniaNet.Codigo & "")
        da2.SelectCommand.Parameters.AddWithValue("pNro", drwA.Item(0).ToString)
        Dim dsCodigo As New DataSet
        da2.Fill(dsCodigo)

        ' Any returned row counts as a reference. For example, two order lines with this request
        ' number give Count 2, so the function returns True and the delete is refused.
        If dsCodigo.Tables(0).Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If


    End Function

    Private Sub grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grd.DoubleClick
        EditarSolicitudCompra()
    End Sub
End Class
