' Lists the current company's invoices in a grid and lets the user add, edit, void, delete and
' print them. CargarDatos reloads the grid from FAC_FACTURAS joined to payment type and seller,
' and every action that changes data calls it afterwards so the grid matches the database. Toolbar
' buttons and nav bar links take the same paths: editing requires FAC_ESTADO "V", deleting
' requires "A", and voiding clears the detail lines and sets the state to "A". All commands share
' the one connection field cnn, which each method must leave closed.
Imports Cdatos.CDatos
Imports clsOtros.ClassOtros
Imports System.Data.OracleClient
Public Class frmListLetras
    Dim objCdatos As New Cdatos.CDatos()
    ''' <summary>
    ''' Built once per form and reused by every query; opening it while it is already open throws,
    ''' so each command opens and closes it around its own work.
    ''' </summary>
    Dim cnn As New OracleConnection(objCdatos.cadenaconexion())
    Dim curFileName As String

    Private Sub toolAdiciona_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolAdiciona.Click
        ' "N" tells the add form to create a new record; it must be set before ShowDialog because
        ' the form reads it when shown.
        frmAddFacturas.m_NuevoModifica = "N"
        frmAddFacturas.Text = "Adiciona " & frmPrincipal.btnFacturas.Caption
        frmAddFacturas.ShowDialog()

        ' Runs only after the modal dialog closes, so the grid picks up whatever was saved.
        CargarDatos()
    End Sub
    Private Sub CargarDatos()
        Dim strSQL As String
        Dim DtAdapter As OracleDataAdapter
        Dim DtSet As DataSet

        ' The left joins keep invoices that have no matching payment type or seller, with those
        ' columns null. Column 0 is FAC_NUMERO, which the other methods read as CurrentRow(0).
        ' Descending order puts the highest invoice number first.
        strSQL = "SELECT A.FAC_NUMERO," _
                & "A.FAC_FECHA," _
                & "A.CLI_CLIENTE," _
                & "A.CLI_NOMBRE," _
                & "A.FAC_ORDEN_COMPRA," _
                & "A.FAC_TIPOCAMBIO," _
                & "A.FAC_MONEDA," _
                & "A.FAC_SUBTOTAL," _
                & "A.FAC_DESCUENTO," _
                & "FAC_IMPUESTO," _
                & "FAC_TOTAL," _
                & "A.FAC_ESTADO," _
                & "B.FAC_NOMBRETIPOPAGO," _
                & "C.VEN_NOMBRE " _
                & "FROM FAC_FACTURAS A LEFT JOIN TIP_TIPO_PAGO B" _
                & " ON A.FAC_FORMAPAGO=B.FAC_TIPOPAGO LEFT JOIN VEN_VENDEDORES C" _
                & " ON A.VEN_VENDEDOR=C.VEN_VENDEDOR" _
                & " WHERE A.CIA_CODIGO=:CIA_CODIGO" _
                & " ORDER BY A.FAC_NUMERO DESC"
        DtAdapter = New OracleDataAdapter(strSQL, cnn)
        DtAdapter.SelectCommand.Parameters.AddWithValue("CIA_CODIGO", m_CompaniaNet.Codigo)
        DtSet = New DataSet()
        ' Fill opens and closes cnn itself when it is closed, so nothing here opens it.
        DtAdapter.Fill(DtSet)
        ' Replaces the grid source on every call, so the focused row is reset after each reload.
        grd.DataSource = DtSet.Tables(0)
    End Sub
    Private Sub EliminarDatos(ByVal strCodigo As String)
        Dim strsql As String
        Dim cmd As OracleCommand
        Try
            ' Deletes only the header row for this number and company. Callers let it run only on
            ' voided invoices, whose detail lines AnularDatos has already removed.
            strsql = "DELETE FAC_FACTURAS WHERE FAC_NUMERO=:FAC_NUMERO AND CIA_CODIGO=:CIA_CODIGO"
            cmd = New OracleCommand(strsql, cnn)
            cmd.Parameters.AddWithValue("FAC_NUMERO", strCodigo)
            cmd.Parameters.AddWithValue("CIA_CODIGO", m_CompaniaNet.Codigo)
            cnn.Open()
            cmd.ExecuteNonQuery()
            cnn.Close()
        Catch ex As Exception
            ' Errors are shown, not rethrown, so the caller still reloads the grid afterwards.
            MsgBox(ex.Message)
        Finally
            ' Also covers the path where ExecuteNonQuery threw before the earlier Close; closing
            ' an already closed connection has no effect.
            cnn.Close()
        End Try

    End Sub

    Private Sub frmListLetras_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub
    Private Sub frmListLetras_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargarDatos()
    End Sub
    Private Sub toolRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolRefrescar.Click
        CargarDatos()
    End Sub
    Private Sub NavBarControl1_LinkClicked(ByVal sender As Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavBarControl1.LinkClicked
        ' With no focused row this is Nothing, and the next lines throw. The catch then leaves
        ' strCodigo "" and strEstado "", so Editar falls through to the deleted message. A null
        ' FAC_ESTADO fails the String conversion the same way.
        Dim CurrentRow As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim strCodigo As String = ""
        Dim strEstado As String = ""
        Try
            strCodigo = CurrentRow(0)
            strEstado = CurrentRow("FAC_ESTADO")
        Catch x As Exception
            strCodigo = ""
        End Try
        ' Dispatches on the link's caption text, so captions must match these strings exactly.
        Select Case e.Link.Caption
            Case "Nuevo"
                frmAddFacturas.m_NuevoModifica = "N"
                frmAddFacturas.Text = "Adiciona " & frmPrincipal.btnFacturas.Caption
                frmAddFacturas.ShowDialog()
                CargarDatos()

            Case "Editar"
                ' Only state "V" may be edited. For example, an invoice with state "A" gets the
                ' message and the dialog never opens.
                If strEstado = "V" Then
                    frmAddFacturas.m_NuevoModifica = "E"
                    frmAddFacturas.m_ModificaNro = strCodigo
                    frmAddFacturas.Text = "Editar " & frmPrincipal.btnFacturas.Caption
                    frmAddFacturas.ShowDialog()
                    CargarDatos()
                Else
                    Msgx.Mensaje("El Registro se Encuentra ELIMINADO")
                End If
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

        Dim CurrentRow As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        If CurrentRow Is Nothing Then Exit Sub
        ' Deletion is allowed only after voiding, which sets the state to "A" through AnularDatos.
        ' Any other state, including "V", gets the message.
        If CurrentRow("FAC_ESTADO").ToString = "A" Then
            If MsgBox("Esta seguro de eliminar el registro?", MsgBoxStyle.OkCancel, "Mensaje") = MsgBoxResult.Ok Then
                ' Passes FAC_NUMERO, taken from grid column 0.
                EliminarDatos(CurrentRow(0).ToString)
                CargarDatos()
            End If
        Else
            Msgx.Mensaje("El Registro se Encuentra Activo, se debe primero ANULAR ")
        End If
    End Sub

    Private Sub toolEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolEditar.Click
        Dim CurrentRow As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim strCodigo As String = ""
        Dim strEstado As String = ""
        Try
            strCodigo = CurrentRow(0)
            strEstado = CurrentRow("FAC_ESTADO")
        Catch x As Exception
            strCodigo = ""
        End Try
        Try
            ' Applies the same "V"-only rule as the nav bar Editar link. An empty strEstado from
            ' the catch above also lands in the Else branch.
            If strEstado = "V" Then
                frmAddFacturas.m_NuevoModifica = "E"
                frmAddFacturas.m_ModificaNro = strCodigo
                frmAddFacturas.Text = "Editar " & frmPrincipal.btnFacturas.Caption
                frmAddFacturas.ShowDialog()
                CargarDatos()
            Else
                Msgx.Mensaje("El Registro se Encuentra ELIMINADO")
            End If

            Exit Sub
        Catch x As Exception
            MsgBox(x.Message)
        End Try
    End Sub
    Private Sub rptImprimir()
        Dim CurrentRow As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim BasePath As String = Application.StartupPath
        Try
            Dim frm As New frmImpReporte
            ' Report 3 is opened for the focused invoice number. With no focused row,
            ' CurrentRow(0) throws and the message box shows the error.
            frm.m_NroReporte = 3
            frm.xnumero = CurrentRow(0).ToString
            frm.ShowDialog()
            Exit Sub
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub toolAnular_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolAnular.Click
        Dim CurrentRow As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        ' The invoice state is not checked here, so voiding an already voided invoice runs the
        ' same statements again.
        If CurrentRow Is Nothing Then Exit Sub

        If MsgBox("Esta seguro de Anular el registro?", MsgBoxStyle.OkCancel, "Mensaje") = MsgBoxResult.Ok Then
            AnularDatos(CurrentRow(0).ToString)
            CargarDatos()
        End If

    End Sub
    Private Sub AnularDatos(ByVal strCodigo As String)
        Dim strsql As String
        Dim strsql2 As String
        Dim cmd As OracleCommand
        Dim cmd2 As OracleCommand
        Try
            strsql = "DELETE FAC_DETALLE WHERE " _
            & "CIA_CODIGO=:CIA_CODIGO AND" _
             & " FAC_NUMERO=:FAC_NUMERO"

            ' Keeps the header row but blanks the customer and payment data and zeroes every
            ' amount. The 'A' state is what later unlocks deletion in MensajeEliminar.
            strsql2 = "UPDATE FAC_FACTURAS SET FAC_ESTADO = 'A', CLI_CLIENTE='',CLI_NOMBRE='',FAC_ORDEN_COMPRA='',FAC_FORMAPAGO='',FAC_SUBTOTAL=0,FAC_DESCUENTO=0,FAC_IMPUESTO=0,FAC_TOTAL=0,FAC_SALDO=0 WHERE " _
            & "CIA_CODIGO=:CIA_CODIGO AND" _
             & " FAC_NUMERO=:FAC_NUMERO"

            ' Both statements run in one transaction, so if the update fails the detail delete is
            ' rolled back when the connection closes.
            cmd = New OracleCommand(strsql, cnn)
            cmd.Parameters.AddWithValue("CIA_CODIGO", m_CompaniaNet.Codigo)
            ' Trimmed so that padding from the grid value does not stop the number from matching.
            cmd.Parameters.AddWithValue("FAC_NUMERO", strCodigo.Trim)
            cnn.Open()
            ' The transaction begins only after Open, and both commands must be attached to it
            ' before they execute.
            Dim trx As OracleTransaction = cnn.BeginTransaction()
            cmd.Transaction = trx
            cmd.ExecuteNonQuery()

            cmd2 = New OracleCommand(strsql2, cnn)
            cmd2.Parameters.AddWithValue("CIA_CODIGO", m_CompaniaNet.Codigo)
            cmd2.Parameters.AddWithValue("FAC_NUMERO", strCodigo.Trim)
            cmd2.Transaction = trx
            cmd2.ExecuteNonQuery()
            trx.Commit()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            cnn.Close()
        End Try
    End Sub

    Private Sub DespuesDeAnular()
        Dim strSQL As String
        Dim DtAdapter As OracleDataAdapter
        Dim DtSet As DataSet
        Dim strsql3 As String
        Dim cmd3 As OracleCommand

        Dim Row As Integer

        ' Reads the second grid column (index 1) as the request number used by both the select and
        ' the updates.
        Dim CurrentRow As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)

        strSQL = "SELECT * FROM INV_SOLICITUD_COMPRA_DETALLE WHERE SOLI_CIA_CODIGO=:CIA_CODIGO AND SOLI_NRO=:SOLI_NRO"
        DtAdapter = New OracleDataAdapter(strSQL, cnn)
        DtAdapter.SelectCommand.Parameters.AddWithValue("CIA_CODIGO", m_CompaniaNet.Codigo)
        DtAdapter.SelectCommand.Parameters.AddWithValue("SOLI_NRO", CurrentRow(1).ToString)
        DtSet = New DataSet()
        ' Loads every detail line of that request first. Fill leaves cnn closed, so the loop can
        ' open it.
        DtAdapter.Fill(DtSet)

        For Row = 0 To DtSet.Tables(0).Rows.Count - 1
            ' Issues one update per fetched line, each with its own open and close and no
            ' transaction. A failure partway leaves the earlier lines already set to 0.
            strsql3 = "UPDATE INV_SOLICITUD_COMPRA_DETALLE SET SOLI_ORD_COMPRA=0 WHERE SOLI_CIA_CODIGO=:CIA_CODIGO AND SOLI_NRO=:SOLI_NRO AND SOLI_CODIGO=:SOLI_CODIGO"
            cmd3 = New OracleCommand(strsql3, cnn)
            cmd3.Parameters.AddWithValue("CIA_CODIGO", m_CompaniaNet.Codigo)
            cmd3.Parameters.AddWithValue("SOLI_NRO", CurrentRow(1).ToString)
            cmd3.Parameters.AddWithValue("SOLI_CODIGO", DtSet.Tables(0).Rows(Row).Item("SOLI_CODIGO").ToString)

            cnn.Open()
            cmd3.ExecuteNonQuery()
            cnn.Close()
        Next

    End Sub
End Class
