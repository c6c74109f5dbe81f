' Fills the delivery-guide form from a production order and keeps its detail table, TempoGuia.
' LoadDatosOT reads the order together with its client, item, unit and stock figures. It copies
' header fields into the text boxes and adds a detail row unless VerificaYaExisteItem finds the
' item code already there. VeriDisponible later checks each row's quantity against the stock
' figure it stored. Toolbar handlers open modal dialogs for the focused grid row, and the lot
' dialog writes its result back into that row's quantity.
Imports System.Windows.Forms
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports Cdatos


Partial Public Class frmAddGuias
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Modulo de Inicializacion Añadida"



    ''' <summary>
    ''' Acts only when the query returns exactly one row; zero or several matches leave the form and
    ''' TempoGuia unchanged.
    ''' </summary>
    Private Sub LoadDatosOT()
        Dim strSql As String
        Dim ds As DataSet
        ' Val turns the order text into a number (for example "12abc" gives 12), so only a number
        ' reaches the SQL. The company code has its single quotes doubled. The INNER JOIN drops
        ' orders whose item is missing from INV_INVENTARIO, while the client and unit joins may
        ' give nulls. CLI_NOMBRE comes from the order row itself.
        strSql = "SELECT A.*,B.CLI_DIRECCION,C.UNI_CODIGO,D.UNI_NOMBRE,C.INV_DISPONIBLE" & _
                 " FROM PRO_PROFORMAS A LEFT JOIN CLI_CLIENTES B" & _
                 " ON A.CIA_CODIGO=B.CIA_CODIGO AND A.CLI_CLIENTE=B.CLI_CLIENTE" & _
                 " INNER JOIN INV_INVENTARIO C ON A.CIA_CODIGO=C.CIA_CODIGO AND A.INV_CODIGO=C.INV_CODIGO" & _
                 " LEFT JOIN UNI_MEDIDA D ON C.CIA_CODIGO=D.CIA_CODIGO AND C.UNI_CODIGO=D.UNI_CODIGO" & _
                 " WHERE A.CIA_CODIGO='" & clsOtros.ClassOtros.m_CompaniaNet.Codigo.Replace("'", "''") & "' AND A.PRO_NUMERO=" & _
                 Val(Variables.NZ(txtOrdenProduccion.Text.Trim, 0))
        ds = New DataSet
        ds = objCdatos.Consultar(strSql, 4)
        If ds.Tables(0).Rows.Count = 1 Then
            txtOrdenCompra.Text = ds.Tables(0).Rows(0).Item("PRO_ORDEN_COMPRA").ToString
            txtCodCliente.Text = ds.Tables(0).Rows(0).Item("CLI_CLIENTE").ToString
            txtNomCliente.Text = ds.Tables(0).Rows(0).Item("CLI_NOMBRE").ToString
            txtDireOficina.Text = ds.Tables(0).Rows(0).Item("CLI_DIRECCION").ToString
            Dim I As Integer
            For I = 0 To ds.Tables(0).Rows.Count - 1
                ' The duplicate check runs before the row is built. On a match the user is warned
                ' and nothing is added, but the header boxes above have already been overwritten.
                If VerificaYaExisteItem(ds.Tables(0).Rows(I).Item("INV_CODIGO").ToString) Then
                    Variables.Msgx.Mensaje("El Codigo ya Existe en el Detalle...Verifique")
                    Exit Sub
                End If
                TempColumGuia = TempoGuia.NewRow
                TempColumGuia("INV_CODIGO") = ds.Tables(0).Rows(I).Item("INV_CODIGO").ToString
                TempColumGuia("INV_NOMBRE") = ds.Tables(0).Rows(I).Item("INV_NOMBRE").ToString
                TempColumGuia("UNI_CODIGO") = ds.Tables(0).Rows(I).Item("UNI_CODIGO").ToString
                TempColumGuia("UNI_NOMBRE") = ds.Tables(0).Rows(I).Item("UNI_NOMBRE").ToString
                ' DET_CANTIDAD starts as the ordered quantity, and INV_DISPONIBLE keeps the stock
                ' read now for VeriDisponible to compare later.
                TempColumGuia("DET_CANTIDAD") = Variables.NZ(ds.Tables(0).Rows(I).Item("PRO_CANTIDAD").ToString, 0)
                TempColumGuia("PRO_NUMERO") = ds.Tables(0).Rows(I).Item("PRO_NUMERO").ToString
                TempColumGuia("PRO_OC") = txtOrdenCompra.Text.Trim.ToString
                TempColumGuia("INV_DISPONIBLE") = ds.Tables(0).Rows(I).Item("INV_DISPONIBLE").ToString
                TempoGuia.Rows.Add(TempColumGuia)
            Next
        End If

    End Sub

    ''' <summary>
    ''' The loop bound comes from TempoGuia, but rows are read through TempColumGuia.Table, so both
    ''' must refer to one table. LoadDatosOT ensures this by building TempColumGuia with
    ''' TempoGuia.NewRow.
    ''' </summary>
    Private Function VeriDisponible() As Boolean
        Dim I As Integer
        For I = 0 To TempoGuia.Rows.Count - 1
            ' Each row whose DET_CANTIDAD exceeds INV_DISPONIBLE sets the result to False and
            ' appends its code to ItemsMenores. True is set only on the first row, so the result
            ' is True only when no row exceeds its stock. With an empty table the result is False.
            ' Lines loaded from a saved note carry no stock figure and are not checked.
            If Not IsDBNull(TempColumGuia.Table.Rows(I)("INV_DISPONIBLE")) AndAlso TempColumGuia.Table.Rows(I)("DET_CANTIDAD") > TempColumGuia.Table.Rows(I)("INV_DISPONIBLE") Then
                VeriDisponible = False
                ' Each code is added with a leading space; for example, failing codes A1 and B2
                ' add " A1 B2".
                ItemsMenores = ItemsMenores & " " & TempColumGuia.Table.Rows(I)("INV_CODIGO")
            ElseIf I = 0 Then
                VeriDisponible = True
            End If
        Next
    End Function

    ''' <summary>
    ''' Returns True at the first row whose INV_CODIGO equals strCodigo. With no match, or an empty
    ''' table, the result stays at its default False. It reads rows through TempColumGuia.Table, as
    ''' VeriDisponible does.
    ''' </summary>
    Private Function VerificaYaExisteItem(ByVal strCodigo As String) As Boolean
        Dim I As Integer
        For I = 0 To TempoGuia.Rows.Count - 1
            If strCodigo = TempColumGuia.Table.Rows(I)("INV_CODIGO") Then
                VerificaYaExisteItem = True
                Exit Function
            End If
        Next
    End Function

    Private Sub toolEspecificacion_Click(ByVal sender As Object, ByVal e As EventArgs) Handles toolEspecificacion.Click
        Dim dtRow As DataRow
        dtRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim strCodProducto As String = ""
        Dim strNomProducto As String = ""
        Try
            ' If no row is focused or the row has fewer than two columns, the catch leaves both
            ' strings empty and the dialog still opens.
            strCodProducto = dtRow(0)
            strNomProducto = dtRow(1)
        Catch ex As Exception
            strCodProducto = ""
            strNomProducto = ""
        End Try

        ' Any exception raised while setting up or showing the dialog is swallowed.
        Try
            frmOtrosDatosTecnicos1.m_NuevoModifica = "N"
            frmOtrosDatosTecnicos1.m_ModificaNro = strCodProducto
            frmOtrosDatosTecnicos1.m_NomProducto = strNomProducto
            frmOtrosDatosTecnicos1.Text = "Adiciona Informacion del Producto"
            frmOtrosDatosTecnicos1.ShowDialog()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub toolSeleccionaLote_Click(ByVal sender As Object, ByVal e As EventArgs) Handles toolSeleccionaLote.Click
        Dim dtRow As DataRow
        ' With no focused row, dtRow is Nothing, so the first field access throws and the catch
        ' skips the dialog entirely.
        dtRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Try
            frmAddSeleccionarLote.m_NuevoModifica = "N"
            frmAddSeleccionarLote.m_ModificaNro = dtRow("INV_CODIGO")
            frmAddSeleccionarLote.m_NomProducto = dtRow("INV_NOMBRE")
            frmAddSeleccionarLote.Text = "Selecciona Informacion del Lote"
            frmAddSeleccionarLote.ShowDialog()
            ' This runs after the modal dialog closes, however it was closed, and replaces the
            ' row's quantity with RetornaSeccionLote.
            dtRow("DET_CANTIDAD") = RetornaSeccionLote
        Catch ex As Exception
        End Try
    End Sub

    Private Sub UpdateDetalleLote()

    End Sub

#End Region


    Private Sub txtCodCliente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodCliente.KeyDown
        Dim strSql As String
        Dim Ds As New DataSet
        ' Only the Enter key starts the lookup; the typed code is trimmed and has its quotes
        ' doubled.
        If e.KeyCode = Keys.Enter Then
            strSql = "SELECT CLI_CLIENTE,CLI_NOMBRE,CLI_DIRECCION" & _
                    " FROM CLI_CLIENTES" & _
                    " WHERE CIA_CODIGO='" & clsOtros.ClassOtros.m_CompaniaNet.Codigo.Replace("'", "''") & "' AND" & _
                    " CLI_CLIENTE='" & txtCodCliente.Text.Trim.Replace("'", "''") & "'"
            Ds = objCdatos.Consultar(strSql, 4)

            ' Name and address change only on exactly one match, so an unknown code leaves the
            ' previous values in place.
            If Ds.Tables(0).Rows.Count = 1 Then
                txtNomCliente.Text = Ds.Tables(0).Rows(0).Item("CLI_NOMBRE").ToString
                txtDireOficina.Text = Ds.Tables(0).Rows(0).Item("CLI_DIRECCION").ToString
            End If
        End If
    End Sub

End Class
