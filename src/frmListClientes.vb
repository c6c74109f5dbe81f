' Lists the current company's clients in a grid and routes toolbar, nav-bar and double-click
' actions to adding, editing, deleting, printing and opening related dialogs. CargarDatos reloads
' the grid from CLI_CLIENTES, filtered by the company code in clsOtros.ClassOtros.m_CompaniaNet.
' Every action that can change data calls it again afterwards. The client is identified by column
' index 1 of the focused row, which feeds both the delete statement and the edit dialogs. Dialogs
' open modally through their default instances after a mode flag ("N" or "E") and caption are set.
Imports Cdatos.CDatos
Imports System.Data.OracleClient
Public Class frmListClientes
    Dim objCdatos As New Cdatos.CDatos
    ''' <summary>
    ''' One connection per form, built from objCdatos' connection string; EliminarDatos opens and
    ''' closes it explicitly, while the adapter's Fill opens and closes it itself when it is closed.
    ''' </summary>
    Dim cnn As New OracleConnection(objCdatos.cadenaconexion)
    Dim curFileName As String

    Private Sub toolAdiciona_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolAdiciona.Click
        NuevoCliente()
    End Sub
    Private Sub CargarDatos()
        ' The ":CIA_CODIGO" placeholder is bound by the parameter added below, whose name omits
        ' the colon.
        Dim strSql As String = "SELECT * FROM CLI_CLIENTES WHERE CIA_CODIGO=:CIA_CODIGO"
        Dim da_Datos As New OracleDataAdapter(strSql, cnn)
        da_Datos.SelectCommand.Parameters.AddWithValue("CIA_CODIGO", clsOtros.ClassOtros.m_CompaniaNet.Codigo)
        Dim ds_Datos As New DataSet
        da_Datos.Fill(ds_Datos)
        ' Binding a fresh table on every call replaces the previous grid contents rather than
        ' merging with them.
        grd.DataSource = ds_Datos.Tables(0)
    End Sub
    Private Sub EliminarDatos(ByVal strCodigo As String)
        Try
            ' Both the company code and the trimmed client code must match, so only that company's
            ' row is removed.
            Dim strSql As String = "DELETE CLI_CLIENTES WHERE CIA_CODIGO=:CIA_CODIGO AND CLI_CLIENTE=:CLI_CLIENTE"
            Dim cms_Datos As New OracleCommand(strSql, cnn)
            cms_Datos.Parameters.AddWithValue("CIA_CODIGO", clsOtros.ClassOtros.m_CompaniaNet.Codigo)
            cms_Datos.Parameters.AddWithValue("CLI_CLIENTE", strCodigo.Trim)
            cnn.Open()
            cms_Datos.ExecuteNonQuery()
        Catch ex As Exception
            ' Errors are shown but not rethrown, so MensajeEliminar still reloads the grid
            ' afterwards.
            MsgBox(ex.Message)
        Finally
            ' Runs on success or failure, leaving the shared connection closed for the next Fill.
            cnn.Close()
        End Try
    End Sub

    Private Sub frmListClientes_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
    End Sub

    Private Sub frmListClientes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargarDatos()
    End Sub

    Private Sub toolRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolRefrescar.Click
        CargarDatos()
    End Sub

    Private Sub NavBarControl1_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavBarControl1.LinkClicked
        Dim dtRow As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim strCodigo As String = ""
        Try
            strCodigo = dtRow.Item(1)
        Catch ex As Exception
            strCodigo = ""
        End Try

        ' Actions are chosen by the link's caption text, so a caption must match these strings
        ' exactly to do anything.
        Select Case e.Link.Caption
            Case "Nuevo"
                NuevoCliente()
            Case "Editar"
                EditarCliente()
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
        grd.ShowPrintPreview()
    End Sub

    Private Sub toolEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolEliminar.Click
        MensajeEliminar()
    End Sub
    Private Sub MensajeEliminar()
        Dim dtRow As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        ' GetDataRow yields Nothing when no data row is focused, for example on an empty grid, and
        ' then nothing is asked or deleted.
        If dtRow Is Nothing Then Exit Sub
        ' Only the OK button proceeds; Cancel or closing the box leaves the data untouched.
        Select Case MsgBox("Esta seguro de eliminar el registro?", MsgBoxStyle.OkCancel, "Mensaje")
            Case MsgBoxResult.Ok
                EliminarDatos(dtRow.Item(1).ToString)
                CargarDatos()
        End Select

    End Sub

    Private Sub toolEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolEditar.Click
        EditarCliente()
    End Sub

    Private Sub toolDireccionDespacho_Click(sender As System.Object, e As System.EventArgs) Handles toolDireccionDespacho.Click
        Dim dtRow As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim strCodigo As String = ""
        Dim strNombre As String = ""
        Dim strDireccion As String = ""
        ' Exits before any column reads when no row is focused.
        If dtRow Is Nothing Then Exit Sub
        Try
            ' Code and name are read by position (columns 1 and 2), the address by column name; if
            ' any read throws, the code is blanked but values already read are kept.
            strCodigo = dtRow.Item(1).ToString
            strNombre = dtRow.Item(2).ToString
            strDireccion = dtRow.Item("CLI_DIRECCION").ToString
        Catch ex As Exception
            strCodigo = ""
        End Try

        Try
            ' Passes the client's code, name and address to the dispatch-address dialog, then
            ' reloads the list once it closes.
            frmAddClientesDireDespacho.m_NuevoModifica = "N"
            frmAddClientesDireDespacho.m_ModificaNro = strCodigo
            frmAddClientesDireDespacho.m_NombreCliente = strNombre
            frmAddClientesDireDespacho.Text = "Editar " & frmPrincipal.btnClientes.Caption
            frmAddClientesDireDespacho.m_DireccionCliente = strDireccion
            frmAddClientesDireDespacho.ShowDialog()
            CargarDatos()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub toolGuia_Click(sender As System.Object, e As System.EventArgs) Handles toolGuia.Click
        ' Opens the guide dialog in "N" mode, then refreshes the client list once it closes.
        frmAddGuias.m_NuevoModifica = "N"
        frmAddGuias.Text = "Adiciona " & frmPrincipal.btnGuias.Caption
        frmAddGuias.ShowDialog()
        CargarDatos()
    End Sub

    Private Sub toolFactura_Click(sender As System.Object, e As System.EventArgs) Handles toolFactura.Click
        ' Same pattern as toolGuia_Click, for the invoice dialog.
        frmAddFacturas.m_NuevoModifica = "N"
        frmAddFacturas.Text = "Adiciona " & frmPrincipal.btnFacturas.Caption
        frmAddFacturas.ShowDialog()
        CargarDatos()
    End Sub

    Private Sub grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grd.DoubleClick
        EditarCliente()
    End Sub
    Private Sub EditarCliente()
        Dim dtRow As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        If dtRow Is Nothing Then Exit Sub
        Dim strCodigo As String = ""
        Try
            ' Implicit conversion to String; if it throws (for example on a DBNull value), the
            ' code falls back to "".
            strCodigo = dtRow.Item(1)
        Catch ex As Exception
            strCodigo = ""
        End Try

        Try
            ' "E" plus the code in m_ModificaNro tells the dialog which client to load for
            ' editing.
            frmAddClientes.m_NuevoModifica = "E"
            frmAddClientes.m_ModificaNro = strCodigo
            frmAddClientes.Text = "Editar " & frmPrincipal.btnClientes.Caption
            frmAddClientes.ShowDialog()
            CargarDatos()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub NuevoCliente()
        Try
            ' "N" with no code set opens the dialog for a new client; the reload afterwards shows
            ' the added row.
            frmAddClientes.m_NuevoModifica = "N"
            frmAddClientes.Text = "Adiciona " & frmPrincipal.btnClientes.Caption
            frmAddClientes.ShowDialog()
            CargarDatos()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
