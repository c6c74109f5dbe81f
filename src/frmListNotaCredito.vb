' Lists the company's invoices from FAC_FACTURAS in a grid and lets the user add, edit, print,
' void and delete them from toolbar buttons or nav-bar links. Each handler reads the focused grid
' row, then either opens the shared frmAddFacturas dialog with a mode flag or runs SQL on the
' form's connection, and then calls CargarDatos to reload the grid. FAC_ESTADO controls what is
' allowed: only "V" rows can be edited, voiding sets "A" and clears the row's amounts and details,
' and only "A" rows can be deleted. Every statement is filtered by m_CompaniaNet.Codigo.
Imports System.Data.OracleClient
Imports clsOtros.ClassOtros
Public Class frmListNotaCredito
    Private objCdatos As New Cdatos.CDatos
    ''' <summary>
    ''' One connection is shared by every method. Methods that execute commands open and close it
    ''' themselves, while the data adapters open and close it during Fill when it is closed.
    ''' </summary>
    Private cnn As New OracleConnection(objCdatos.cadenaconexion)
    Private curFileName As String

    Private Sub toolAdiciona_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolAdiciona.Click
        ' The mode flag and caption must be set before ShowDialog. The reload afterwards makes a
        ' newly saved invoice appear in the grid.
        frmAddFacturas.m_NuevoModifica = "N"
        frmAddFacturas.Text = "Adiciona " & frmPrincipal.btnFacturas.Caption
        frmAddFacturas.ShowDialog()
        Call CargarDatos()
    End Sub

    Private Sub CargarDatos()
        Dim strSQL As String
        Dim da As OracleDataAdapter
        Dim ds As DataSet
        ' Newest invoice numbers come first. The LEFT JOINs keep invoices that have no matching
        ' payment type or seller, and those two columns are then null. Other methods depend on
        ' this column order, because they read FAC_NUMERO as dr(0) and FAC_ESTADO by name.
        strSQL = "SELECT A.FAC_NUMERO,A.FAC_FECHA,A.CLI_CLIENTE,A.CLI_NOMBRE," & _
                 "A.FAC_ORDEN_COMPRA,A.FAC_TIPOCAMBIO,A.FAC_MONEDA,A.FAC_SUBTOTAL,A.FAC_DESCUENTO,FAC_IMPUESTO,FAC_TOTAL,A.FAC_ESTADO," & _
                 "B.FAC_NOMBRETIPOPAGO,C.VEN_NOMBRE" & _
                 " FROM FAC_FACTURAS A" & _
                 " LEFT JOIN TIP_TIPO_PAGO B ON A.FAC_FORMAPAGO=B.FAC_TIPOPAGO" & _
                 " LEFT JOIN VEN_VENDEDORES C ON A.VEN_VENDEDOR=C.VEN_VENDEDOR" & _
                 " WHERE A.CIA_CODIGO=:cia" & _
                 " ORDER BY A.FAC_NUMERO DESC"

        da = New OracleDataAdapter(strSQL, cnn)
        ' The parameter name has no colon but binds to :cia in the SQL.
        da.SelectCommand.Parameters.AddWithValue("cia", m_CompaniaNet.Codigo)
        ds = New DataSet
        da.Fill(ds)

        grd.DataSource = ds.Tables(0)

    End Sub

    Private Sub EliminarDatos(ByVal strCodigo As String)
        Dim strDelete As String
        Try
            ' Only the header row is removed. MensajeEliminar calls this only for rows already in
            ' state "A", and AnularDatos cleared FAC_DETALLE for those rows when it voided them.
            strDelete = "DELETE FAC_FACTURAS" & _
                        " WHERE FAC_NUMERO=:numero" & _
                        " AND CIA_CODIGO=:cia"
            Dim cmd As New OracleCommand(strDelete, cnn)
            cmd.Parameters.AddWithValue("numero", strCodigo)
            cmd.Parameters.AddWithValue("cia", m_CompaniaNet.Codigo)
            cnn.Open()
            cmd.ExecuteNonQuery()
            cnn.Close()

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' This closes the connection when Open succeeded but ExecuteNonQuery threw, because
            ' the Close inside Try is then skipped.
            If cnn.State = ConnectionState.Open Then cnn.Close()
        End Try

    End Sub

    Private Sub frmListNotaCredito_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    Private Sub frmListNotaCredito_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Call CargarDatos()
    End Sub

    Private Sub toolRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolRefrescar.Click
        Call CargarDatos()
    End Sub

    Private Sub NavBarControl1_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavBarControl1.LinkClicked
        ' When no row is focused, dr is Nothing and the reads below throw. The Catch then leaves
        ' codigo and estado as "", so "Editar" shows the deleted-record message. A null FAC_ESTADO
        ' also lands in the Catch.
        Dim dr As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim codigo As String = ""
        Dim estado As String = ""
        Try
            codigo = CStr(dr(0))
            estado = CStr(dr("FAC_ESTADO"))
        Catch ex As Exception
            codigo = ""
        End Try
        ' Branches are chosen by the link's visible caption, so these strings must match the
        ' nav-bar captions exactly.
        Select Case e.Link.Caption
            Case "Nuevo"
                frmAddFacturas.m_NuevoModifica = "N"
                frmAddFacturas.Text = "Adiciona " & frmPrincipal.btnFacturas.Caption
                frmAddFacturas.ShowDialog()
                Call CargarDatos()
            Case "Editar"
                ' Only active ("V") records open in edit mode, with the invoice number passed in
                ' m_ModificaNro.
                If estado = "V" Then
                    frmAddFacturas.m_NuevoModifica = "E"
                    frmAddFacturas.m_ModificaNro = codigo
                    frmAddFacturas.Text = "Editar " & frmPrincipal.btnFacturas.Caption
                    frmAddFacturas.ShowDialog()
                    Call CargarDatos()
                Else
                    Variables.Msgx.Mensaje("El Registro se Encuentra ELIMINADO")
                End If
            Case "Eliminar"
                Call MensajeEliminar()
            Case "Imprimir"
                Call rptImprimir()
            Case "Exportar"
            Case "Refrescar"
                Call CargarDatos()
            Case "Cerrar"
                Me.Close()
        End Select
    End Sub

    Private Sub toolImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolImprimir.Click
        Call rptImprimir()
    End Sub

    Private Sub toolEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolEliminar.Click
        Call MensajeEliminar()
    End Sub

    Private Sub MensajeEliminar()
        Dim dr As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        If dr Is Nothing Then Exit Sub
        ' Deletion requires state "A". An active record must first be voided with toolAnular,
        ' which clears its details.
        If dr("FAC_ESTADO").ToString = "A" Then
            If MsgBox("Esta seguro de eliminar el registro?", MsgBoxStyle.OkCancel, "Mensaje") = MsgBoxResult.Ok Then
                ' dr(0) is FAC_NUMERO because of the SELECT column order in CargarDatos.
                Call EliminarDatos(dr(0).ToString)
                Call CargarDatos()
            End If
        Else
            Variables.Msgx.Mensaje("El Registro se Encuentra Activo, se debe primero ANULAR ")
        End If
    End Sub

    Private Sub toolEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolEditar.Click
        Dim dr As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim codigo As String = ""
        Dim estado As String = ""
        Try
            codigo = CStr(dr(0))
            estado = CStr(dr("FAC_ESTADO"))
        Catch ex As Exception
            codigo = ""
        End Try
        Try
            ' Because estado stays "" when no row was read, an empty selection falls to the Else
            ' branch rather than opening the dialog.
            If estado = "V" Then
                frmAddFacturas.m_NuevoModifica = "E"
                frmAddFacturas.m_ModificaNro = codigo
                frmAddFacturas.Text = "Editar " & frmPrincipal.btnFacturas.Caption
                frmAddFacturas.ShowDialog()
                Call CargarDatos()
            Else
                Variables.Msgx.Mensaje("El Registro se Encuentra ELIMINADO")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub rptImprimir()
        ' If no row is focused, dr is Nothing and dr(0) below throws inside the Try, so the error
        ' is shown in a message box.
        Dim dr As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim direcReportes As String = Application.StartupPath
        Try
            Dim rpt As New frmImpReporte
            ' The report selector and the invoice number must be set before ShowDialog.
            rpt.m_NroReporte = 3
            rpt.xnumero = dr(0).ToString
            rpt.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub toolAnular_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolAnular.Click
        Dim dr As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        If dr Is Nothing Then Exit Sub
        ' FAC_ESTADO is not checked here. Confirming runs AnularDatos on the focused row whatever
        ' its state.
        If MsgBox("Esta seguro de Anular el registro?", MsgBoxStyle.OkCancel, "Mensaje") = MsgBoxResult.Ok Then
            Call AnularDatos(dr(0).ToString)
            Call CargarDatos()
        End If
    End Sub


    Private Sub AnularDatos(ByVal strCodigo As String)
        Dim strDelete As String
        Dim strUpdate As String
        Dim tran As OracleTransaction = Nothing
        Try
            ' The detail delete and the header update run under one transaction. If the update
            ' fails, the rollback restores the deleted detail rows.
            strDelete = "DELETE FAC_DETALLE WHERE CIA_CODIGO=:cia AND FAC_NUMERO=:numero"
            ' The header row and its number are kept. The client, payment and amount fields are
            ' blanked and the state becomes 'A', so the list then shows the invoice with zero
            ' totals.
            strUpdate = "UPDATE FAC_FACTURAS SET FAC_ESTADO = 'A', " & _
                        "CLI_CLIENTE='',CLI_NOMBRE='',FAC_ORDEN_COMPRA='',FAC_FORMAPAGO='',FAC_SUBTOTAL=0,FAC_DESCUENTO=0," & _
                        "FAC_IMPUESTO=0,FAC_TOTAL=0,FAC_SALDO=0" & _
                        " WHERE CIA_CODIGO=:cia AND FAC_NUMERO=:numero"
            Dim cmd As New OracleCommand(strDelete, cnn)
            cmd.Parameters.AddWithValue("cia", m_CompaniaNet.Codigo)
            ' The number is trimmed here, while EliminarDatos passes it unchanged.
            cmd.Parameters.AddWithValue("numero", strCodigo.Trim)
            cnn.Open()
            tran = cnn.BeginTransaction()
            cmd.Transaction = tran
            cmd.ExecuteNonQuery()

            ' Both statements run in one transaction on the same open connection.
            Dim cmd2 As New OracleCommand(strUpdate, cnn)
            cmd2.Transaction = tran
            cmd2.Parameters.AddWithValue("cia", m_CompaniaNet.Codigo)
            cmd2.Parameters.AddWithValue("numero", strCodigo.Trim)
            cmd2.ExecuteNonQuery()
            tran.Commit()
            ' Clearing tran after Commit stops the Catch from trying to roll back a committed
            ' transaction if Close throws.
            tran = Nothing
            cnn.Close()

        Catch ex As Exception
            If tran IsNot Nothing Then
                Try
                    ' Errors from the rollback are swallowed so that the original exception
                    ' message is the one shown.
                    tran.Rollback()
                Catch
                End Try
            End If
            MsgBox(ex.Message)
        Finally
            If cnn.State = ConnectionState.Open Then cnn.Close()
        End Try
    End Sub

    Private Sub DespuesDeAnular()
        Dim strSQL As String
        Dim da As OracleDataAdapter
        Dim ds As DataSet
        ' The focused row's second column is used as the request number. If no row is focused,
        ' dr(1) throws, and nothing here catches it.
        Dim dr As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        strSQL = "SELECT * FROM INV_SOLICITUD_COMPRA_DETALLE WHERE SOLI_CIA_CODIGO=:cia AND SOLI_NRO=:nro"
        da = New OracleDataAdapter(strSQL, cnn)
        da.SelectCommand.Parameters.AddWithValue("cia", m_CompaniaNet.Codigo)
        da.SelectCommand.Parameters.AddWithValue("nro", dr(1).ToString)
        ds = New DataSet
        ' Fill opens and closes the connection itself, so the connection is closed again before
        ' the loop opens it.
        da.Fill(ds)

        ' Each detail row gets its own update, with its own Open and Close and no transaction. If
        ' one update fails, the rows updated before it keep SOLI_ORD_COMPRA = 0.
        For n As Integer = 0 To ds.Tables(0).Rows.Count - 1
            Dim strUpdate As String
            strUpdate = "UPDATE INV_SOLICITUD_COMPRA_DETALLE SET SOLI_ORD_COMPRA=0 " & _
                         " WHERE SOLI_CIA_CODIGO=:cia AND SOLI_NRO=:nro" & _
                         " AND SOLI_CODIGO=:codigo"
            Dim cmd2 As New OracleCommand(strUpdate, cnn)
            cmd2.Parameters.AddWithValue("cia", m_CompaniaNet.Codigo)
            cmd2.Parameters.AddWithValue("nro", dr(1).ToString)
            cmd2.Parameters.AddWithValue("codigo", ds.Tables(0).Rows(n)("SOLI_CODIGO").ToString)
            cnn.Open()
            cmd2.ExecuteNonQuery()
            cnn.Close()
        Next
    End Sub
End Class
