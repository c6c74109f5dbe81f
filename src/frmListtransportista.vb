' Lists the current company's carriers in a DevExpress grid and lets the user add, edit, delete,
' print and refresh them from either the toolbar or the navigation bar. Add and edit go through
' the shared frmAddTransportista dialog, and delete runs a parameterised Oracle command.
' CargarDatos then re-queries the table so the grid shows the change. Edit and delete take the
' carrier code from the second column of the grid's focused row.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraNavBar

Public Class frmListtransportista
    Dim objCdatos As New Cdatos.CDatos
    ''' <summary>
    ''' One connection serves both loading and deleting. It is closed between calls, because Fill
    ''' opens and closes it itself and EliminarDatos closes it in Finally.
    ''' </summary>
    Dim cnn As New OracleClient.OracleConnection(objCdatos.cadenaconexion)

    Private curFileName As String
    Private Sub toolAdiciona_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles toolAdiciona.Click
        frmAddTransportista.m_NuevoModifica = "N"
        frmAddTransportista.Text = "Adiciona " & frmPrincipal.btnTransportista.Caption
        frmAddTransportista.ShowDialog()
        CargarDatos()
    End Sub
    ''' <summary>
    ''' Each call binds the grid to a new DataSet, so changes made elsewhere appear only after this
    ''' runs. Rows are filtered by the company code held in ClassOtros.
    ''' </summary>
    Private Sub CargarDatos()
        Dim strSelect As String
        Dim rs As OracleClient.OracleDataAdapter, ds As DataSet
        strSelect = "SELECT * FROM TRA_TRANSPORTISTAS WHERE CIA_CODIGO=:cia"
        rs = New OracleClient.OracleDataAdapter(strSelect, cnn)
        rs.SelectCommand.Parameters.AddWithValue("cia", clsOtros.ClassOtros.m_CompaniaNet.Codigo)
        ds = New DataSet()
        rs.Fill(ds) 'carga los datos en el DataSet
        grd.DataSource = ds.Tables(0)
    End Sub
    Private Sub EliminarDatos(ByVal strCodigo As String)
        Dim strinst As String
        Dim ins As OracleClient.OracleCommand
        Try
            ' Matching both company and carrier code limits the delete to one company's row. The
            ' code is trimmed so padding in the grid value does not prevent a match.
            strinst = "DELETE TRA_TRANSPORTISTAS WHERE CIA_CODIGO=:cia AND TRA_CODIGO=:cod"
            ins = New OracleClient.OracleCommand(strinst, cnn)
            ins.Parameters.AddWithValue("cia", clsOtros.ClassOtros.m_CompaniaNet.Codigo)
            ins.Parameters.AddWithValue("cod", strCodigo.Trim)
            cnn.Open()
            ins.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            cnn.Close()
        End Try
    End Sub
    Private Sub frmListtransportista_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    Private Sub frmListtransportista_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargarDatos()
    End Sub

    Private Sub toolRefrescar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles toolRefrescar.Click
        CargarDatos()
    End Sub


    Private Sub NavBarControl1_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavBarControl1.LinkClicked
        Dim currentRow As System.Data.DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim CodElim As String = ""
        ' When no row is focused or the cell cannot be read as a string, the code falls back to an
        ' empty string.
        Try
            CodElim = currentRow.Item(1)
        Catch ex As Exception
            CodElim = ""
        End Try
        ' Actions are chosen by the link's caption text, so renaming a link in the designer stops
        ' its branch from running.
        Select Case e.Link.Caption
            Case "Nuevo"
                frmAddTransportista.m_NuevoModifica = "N"
                frmAddTransportista.Text = "Adiciona " & frmPrincipal.btnTransportista.Caption
                frmAddTransportista.ShowDialog()
                CargarDatos()
            Case "Editar"
                NuevoTransportista()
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

    Private Sub toolImprimir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles toolImprimir.Click
        grd.ShowPrintPreview()
    End Sub

    Private Sub toolEliminar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles toolEliminar.Click
        MensajeEliminar()
    End Sub
    Private Sub MensajeEliminar()
        Dim currentRow As System.Data.DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        ' The question is asked even with no focused row. The row is deleted only if the user
        ' presses OK and a row exists.
        Dim i As Integer = MsgBox("Esta seguro de eliminar el registro?", MsgBoxStyle.OkCancel, "Mensaje")
        If i = MsgBoxResult.Ok AndAlso currentRow IsNot Nothing Then
            EliminarDatos(currentRow.Item(1).ToString)
            CargarDatos()
        End If
    End Sub
    Private Sub toolEditar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles toolEditar.Click
        NuevoTransportista()
    End Sub
    Private Sub NuevoTransportista()
        Dim currentRow As System.Data.DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim CodElim As String = ""
        Try
            CodElim = currentRow.Item(1)
        Catch ex As Exception
            CodElim = ""
        End Try
        Try
            ' "E" puts the dialog in edit mode, and m_ModificaNro names the carrier to load. With
            ' no focused row it receives an empty string.
            frmAddTransportista.m_NuevoModifica = "E"
            frmAddTransportista.m_ModificaNro = CodElim
            frmAddTransportista.Text = "Editar " & frmPrincipal.btnTransportista.Caption
            frmAddTransportista.ShowDialog()
            CargarDatos()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' A double-click opens the same edit dialog as the Editar toolbar button and navigation link.
    ''' </summary>
    Private Sub grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grd.DoubleClick
        NuevoTransportista()
    End Sub
End Class
