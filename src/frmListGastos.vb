' Lists the current company's expense records from COM_COMPRAS in a grid, newest number first, and
' lets the user add, edit, void, delete and print them from toolbar buttons, nav-bar links or a
' double-click. Every action works on the grid's focused row and reloads the grid afterwards
' through CargarDatos. A record's COM_ESTADO decides what is allowed: only "V" can be edited and
' only "A" can be deleted, so voiding must come before deleting. All database work shares one
' OracleConnection field.
Imports clsOtros
Imports System.Data.OracleClient
Imports Cdatos

Partial Public Class frmListGastos

    ''' <summary>
    ''' objCdatos supplies the connection string. cnn is the one connection every query and command
    ''' here uses, and it is opened only around each single command.
    ''' </summary>
    Dim objCdatos As New CDatos.CDatos
    Dim cnn As New OracleConnection(objCdatos.cadenaconexion)
    Dim curFileName As String

    ''' <summary>
    ''' Mode "N" opens the shared add form for a new record. ShowDialog blocks until that form
    ''' closes, so the reload afterwards picks up whatever was saved.
    ''' </summary>
    Private Sub toolAdiciona_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolAdiciona.Click

        frmAddCompras.m_NuevoModifica = "N"
        frmAddCompras.Text = "Adiciona " & frmPrincipal.btnGastos.Caption

        frmAddCompras.ShowDialog()
        CargarDatos()
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from scratch with a new DataSet on each call. Other methods rely on the
    ''' column order: Item(0) is COM_SECUENCIA, the key for delete, void, print and edit, and
    ''' Item(1) is COM_NUMERO. Fill opens and closes the closed connection by itself.
    ''' </summary>
    Private Sub CargarDatos()
        Dim strSql As String
        Dim ds As DataSet
        Dim da As OracleDataAdapter

        strSql = "SELECT A.COM_SECUENCIA,A.COM_NUMERO,A.COM_FECHA,A.PRO_CODIGO,A.PRO_NOMBRE,A.COM_TIPOCAMBIO,A.COM_MONEDA,A.COM_SUBTOTAL,A.COM_DESCUENTO,COM_IMPUESTO,COM_TOTAL,A.COM_ESTADO,A.CXP_TIPO_DOCUMENTO FROM COM_COMPRAS A WHERE A.CIA_CODIGO=:pCia" _
        & " ORDER BY A.COM_NUMERO DESC"

        da = New OracleDataAdapter(strSql, cnn)
        ' Only rows of the company currently held in ClassOtros.m_CompaniaNet are listed.
        da.SelectCommand.Parameters.AddWithValue("pCia", ClassOtros.m_CompaniaNet.Codigo)
        ds = New DataSet
        da.Fill(ds)
        grd.DataSource = ds.Tables(0)
    End Sub

    ''' <summary>
    ''' Deletes one record by COM_SECUENCIA within the current company. Errors are only shown in a
    ''' message box, so the caller's reload still runs.
    ''' </summary>
    Private Sub EliminarDatos(ByVal strCodigo As String)
        Dim strSql As String

        Dim cmm As OracleCommand
        Try
            strSql = "DELETE COM_COMPRAS WHERE COM_SECUENCIA=:pNumero" _
                & " AND CIA_CODIGO=:pCia"
            cmm = New OracleCommand(strSql, cnn)
            cmm.Parameters.AddWithValue("pNumero", strCodigo)
            cmm.Parameters.AddWithValue("pCia", ClassOtros.m_CompaniaNet.Codigo)
            ' The Finally block closes the connection again when ExecuteNonQuery throws, so the
            ' next Open or Fill on the shared connection starts from a closed state.
            cnn.Open()
            cmm.ExecuteNonQuery()
            cnn.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            cnn.Close()
        End Try

    End Sub

    Private Sub frmListGastos_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

    End Sub

    Private Sub frmListGastos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargarDatos()
    End Sub

    Private Sub toolRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolRefrescar.Click
        CargarDatos()
    End Sub

    ''' <summary>
    ''' Dispatches on the clicked link's caption. The Try covers the case of no focused row, where
    ''' row is Nothing and reading it throws; strCodigo is then blanked.
    ''' </summary>
    Private Sub NavBarControl1_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavBarControl1.LinkClicked
        Dim strCodigo As String = ""
        Dim strEstado As String = ""
        Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim lnkOpe As String
        Try
            strCodigo = row.Item(0)
            strEstado = row.Item("COM_ESTADO")
        Catch ex As Exception
            strCodigo = ""
        End Try

        lnkOpe = e.Link.Caption
        ' Captions are matched exactly, and any caption not listed does nothing.
        Select Case lnkOpe
            Case "Nuevo"
                frmAddCompras.m_NuevoModifica = "N"
                frmAddCompras.Text = "Adiciona " & frmPrincipal.btnGastos.Caption
                frmAddCompras.ShowDialog()
                CargarDatos()
            Case "Editar"
                EditarFactura()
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

    ''' <summary>
    ''' Exits silently when no row is focused. Deletion is allowed only for state "A"; for example,
    ''' a row in state "V" gets the message asking the user to void it first. After Ok, the record
    ''' is deleted and the grid is reloaded.
    ''' </summary>
    Private Sub MensajeEliminar()
        Dim Rpta As Integer
        Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        If row Is Nothing Then Exit Sub
        If (row.Item("COM_ESTADO").ToString = "A") Then
            Rpta = MsgBox("Esta seguro de eliminar el registro?", MsgBoxStyle.OkCancel, "Mensaje")
            If Rpta = MsgBoxResult.Ok Then
                EliminarDatos(row.Item(0).ToString)
                CargarDatos()
            End If
        Else
            Variables.Msgx.Mensaje("El Registro se Encuentra Activo, se debe primero ANULAR ")

        End If
    End Sub

    Private Sub toolEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolEditar.Click
        EditarFactura()
    End Sub

    ''' <summary>
    ''' Chooses report 24 when CXP_TIPO_DOCUMENTO is "NV" and report 3 for any other value. The
    ''' report form receives the record's COM_SECUENCIA. With no focused row, the resulting
    ''' exception is caught and its message is shown.
    ''' </summary>
    Private Sub rptImprimir()
        Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim strReporte As String
        strReporte = Application.StartupPath

        Try

            Dim frm As New frmImpReporte
            If row.Item("CXP_TIPO_DOCUMENTO") = "NV" Then
                frm.m_NroReporte = 24
            Else
                frm.m_NroReporte = 3
            End If

            frm.xnumero = row.Item(0).ToString
            frm.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Asks for confirmation, then voids the focused record and reloads. For example, a "V" row
    ''' becomes "A", after which Eliminar will accept it.
    ''' </summary>
    Private Sub toolAnular_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolAnular.Click
        Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim Rpta As Integer
        Rpta = MsgBox("Esta seguro de Anular el registro?", MsgBoxStyle.OkCancel, "Mensaje")
        If Rpta = MsgBoxResult.Ok Then
            AnularDatos(row.Item(0).ToString)
            CargarDatos()
        End If
    End Sub

    ''' <summary>
    ''' Voids the expense itself: its COM_COMPRAS row (key COM_SECUENCIA) takes state 'A', which
    ''' Eliminar asks for.
    ''' </summary>
    Private Sub AnularDatos(ByVal strCodigo As String)
        Dim strSql As String
        Dim cmm As OracleCommand
        Try
            strSql = "UPDATE COM_COMPRAS SET COM_ESTADO = 'A' WHERE CIA_CODIGO=:pCia" _
                & " AND COM_SECUENCIA=:pNumero"

            cmm = New OracleCommand(strSql, cnn)
            cmm.Parameters.AddWithValue("pCia", ClassOtros.m_CompaniaNet.Codigo)
            ' The key is trimmed before binding, so padding copied from the grid value does not
            ' stop the WHERE clause from matching.
            cmm.Parameters.AddWithValue("pNumero", strCodigo.Trim)
            cnn.Open()
            cmm.ExecuteNonQuery()
            cnn.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            cnn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Reads the purchase-request detail rows whose SOLI_NRO equals the focused record's COM_NUMERO
    ''' (Item(1)). It then resets SOLI_ORD_COMPRA to 0 on each of them one at a time, keyed by
    ''' SOLI_CODIGO, opening and closing the connection once per row.
    ''' </summary>
    Private Sub DespuesDeAnular()
        Dim strSql As String
        Dim strSele As String
        Dim da As OracleDataAdapter
        Dim ds As DataSet
        Dim i As Integer
        Dim row As DataRow
        Dim cmm As OracleCommand
        row = GridView1.GetDataRow(GridView1.FocusedRowHandle)

        strSele = "SELECT * FROM INV_SOLICITUD_COMPRA_DETALLE WHERE SOLI_CIA_CODIGO=:pCia AND SOLI_NRO=:pNro"

        da = New OracleDataAdapter(strSele, cnn)
        da.SelectCommand.Parameters.AddWithValue("pCia", ClassOtros.m_CompaniaNet.Codigo)
        da.SelectCommand.Parameters.AddWithValue("pNro", row.Item(1).ToString)
        ds = New DataSet
        da.Fill(ds)

        For i = 0 To ds.Tables(0).Rows.Count - 1


            strSql = "UPDATE INV_SOLICITUD_COMPRA_DETALLE SET SOLI_ORD_COMPRA=0 WHERE SOLI_CIA_CODIGO=:pCia" _
                     & " AND SOLI_NRO=:pNro" _
                     & " AND SOLI_CODIGO=:pCodigo"

            cmm = New OracleCommand(strSql, cnn)
            cmm.Parameters.AddWithValue("pCia", ClassOtros.m_CompaniaNet.Codigo)
            cmm.Parameters.AddWithValue("pNro", row.Item(1).ToString)
            cmm.Parameters.AddWithValue("pCodigo", ds.Tables(0).Rows(i).Item("SOLI_CODIGO").ToString)
            cnn.Open()
            cmm.ExecuteNonQuery()
            cnn.Close()

        Next

    End Sub

    ''' <summary>
    ''' Opens the add form in edit mode "E" with m_ModificaNro set to the focused COM_SECUENCIA, but
    ''' only when the state is "V". Any other state, including a blank one when no row is focused,
    ''' shows the deleted-record message instead.
    ''' </summary>
    Private Sub EditarFactura()
        Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim strCodigo As String = ""
        Dim strEstado As String = ""

        Try
            strCodigo = row.Item(0)
            strEstado = row.Item("COM_ESTADO")
        Catch ex As Exception
            strCodigo = ""
        End Try

        Try
            If strEstado = "V" Then
                frmAddCompras.m_NuevoModifica = "E"
                frmAddCompras.m_ModificaNro = strCodigo
                frmAddCompras.Text = "Editar " & frmPrincipal.btnGastos.Caption
                frmAddCompras.ShowDialog()
                CargarDatos()
            Else
                Variables.Msgx.Mensaje("El Registro se Encuentra ELIMINADO")

            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub


    ''' <summary>
    ''' Double-clicking the grid follows the same edit path as the toolbar button.
    ''' </summary>
    Private Sub grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grd.DoubleClick
        EditarFactura()
    End Sub
End Class
