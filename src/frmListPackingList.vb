' Lists the current company's packing lists in a grid and lets the user add, edit, delete and
' print them. Toolbar buttons and nav-bar links call the same helpers, and each helper acts on the
' focused grid row, whose column index 1 is used as the record code. All queries share one
' form-level Oracle connection. Adding and editing go through frmAddPackList, whose mode fields
' must be set before ShowDialog.
Imports Cdatos.CDatos
Imports System.Data.OracleClient

Public Class frmListPackingList
    Dim objCdatos As New Cdatos.CDatos
    ''' <summary>
    ''' Fill opens and closes this connection by itself, but EliminarDatos calls Open explicitly, so
    ''' the connection must be closed whenever a delete starts.
    ''' </summary>
    Dim cnn As New OracleConnection(objCdatos.cadenaconexion)

    Dim curFileName As String

    Private Sub toolAdiciona_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolAdiciona.Click
        frmAddPackList.m_NuevoModifica = "N"
        frmAddPackList.ShowDialog()
    End Sub
    Private Sub CargarDatos()
        Dim strSql As String

        ' The inner join leaves out packing lists that have no client row in the same company, and
        ' the newest codes come first because the sort is on PACK_CAB_CODIGO descending.
        strSql = "SELECT A.*,B.CLI_NOMBRE FROM FAC_PACKINGLIST A " & _
                 "INNER JOIN CLI_CLIENTES B ON A.CIA_CODIGO=B.CIA_CODIGO AND A.CLI_CLIENTE=B.CLI_CLIENTE " & _
                 "WHERE A.CIA_CODIGO=:CIA ORDER BY PACK_CAB_CODIGO DESC"

        Dim da As New OracleDataAdapter(strSql, cnn)
        da.SelectCommand.Parameters.AddWithValue("CIA", clsOtros.ClassOtros.m_CompaniaNet.Codigo)
        Dim ds As New DataSet
        da.Fill(ds)
        ' Each call builds a fresh DataSet and rebinds the grid, which replaces the rows shown
        ' before.
        grd.DataSource = ds.Tables(0)

    End Sub

    Private Sub EliminarDatos(ByVal strCodigo As String)
        Dim strSql As String
        Try
            strSql = "DELETE FAC_PACKINGLIST WHERE CIA_CODIGO=:CIA AND PACK_CAB_CODIGO=:CODIGO"

            Dim cmd As New OracleCommand(strSql, cnn)
            cmd.Parameters.AddWithValue("CIA", clsOtros.ClassOtros.m_CompaniaNet.Codigo)
            cmd.Parameters.AddWithValue("CODIGO", strCodigo.Trim())
            cnn.Open()
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' The connection closes even when the delete fails, and MensajeEliminar still reloads
            ' the grid afterwards.
            cnn.Close()
        End Try
    End Sub


    Private Sub frmListPackingList_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
    End Sub

    Private Sub toolRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolRefrescar.Click
        CargarDatos()
    End Sub

    Private Sub NavBarControl1_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavBarControl1.LinkClicked
        Dim dr As DataRow
        ' On an empty grid dr is Nothing, so reading dr(1) throws and the code stays empty.
        dr = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim CodDetCliente As String = ""
        Try
            CodDetCliente = dr(1)
        Catch ex As Exception
            CodDetCliente = ""
        End Try


        Select Case e.Link.Caption
            Case "Nuevo"
                frmAddPackList.m_NuevoModifica = "N"
                frmAddPackList.ShowDialog()

            Case "Editar"
                ' Editing needs a focused row, while "Nuevo" does not.
                If dr Is Nothing Then Exit Sub


                frmAddPackList.m_NuevoModifica = "E"
                frmAddPackList.m_ModificaNro = CodDetCliente
                frmAddPackList.ShowDialog()


            Case "Eliminar"
                Call MensajeEliminar()

            Case "Imprimir"
                Call rptImprimir()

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
        Dim dr As DataRow
        dr = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        If dr Is Nothing Then Exit Sub
        Dim Resp As Long
        Resp = MsgBox("Esta seguro de eliminar el registro?", MsgBoxStyle.OkCancel, "Mensaje")
        ' Only the OK button triggers the delete and the reload, and Cancel leaves the data
        ' untouched.
        If Resp = MsgBoxResult.Ok Then
            ' This value is trimmed again inside EliminarDatos before it is bound to the query.
            EliminarDatos(dr(1).ToString())
            CargarDatos()
        End If
    End Sub

    Private Sub toolEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolEditar.Click
        Dim dr As DataRow
        dr = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        If dr Is Nothing Then Exit Sub
        Dim CodDetCliente As String = ""
        Try
            CodDetCliente = dr(1)
        Catch ex As Exception
            CodDetCliente = ""
        End Try

        Try

            ' Mode "E" together with m_ModificaNro tells the dialog which record to open, so both
            ' must be set before ShowDialog.
            frmAddPackList.m_NuevoModifica = "E"
            frmAddPackList.m_ModificaNro = CodDetCliente
            frmAddPackList.ShowDialog()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub frmListPackingList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call CargarDatos()

    End Sub

    Private Sub rptImprimir()
        Dim dr As DataRow
        ' Here dr is not checked, so with no focused row dr(1) throws inside the Try and the error
        ' text is shown instead of the report.
        dr = GridView1.GetDataRow(GridView1.FocusedRowHandle)

        Dim direc As String = Application.StartupPath

        Try
            Dim frm As New frmImpReporte
            ' The report form receives selector 5 and the focused row's code as text.
            frm.m_NroReporte = 5
            frm.xnumero = dr(1).ToString()
            frm.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
