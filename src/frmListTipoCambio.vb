' Lists the exchange-rate records in TCA_TIPOS_CAMBIO, newest date first, and lets the user add,
' edit, delete, print or refresh them. Adding and editing happen in the frmAddTipoCambio dialog:
' this form sets its mode flag ("N" for add, "E" for edit) before showing it and, for edits, also
' passes the focused row's first column. Toolbar buttons, nav bar links and a grid double-click
' all route to the same few helpers. One Oracle connection field is shared by loading and
' deleting. The grid is reloaded after the toolbar add, an edit or a delete.
Imports System.Data.OracleClient
Imports Cdatos.CDatos
Imports DevExpress.XtraGrid.Views.Grid

Public Class frmListTipoCambio

    Dim objCdatos As New Cdatos.CDatos
    ''' <summary>
    ''' Left closed between calls: the adapter fill opens and closes it on its own, and
    ''' EliminarDatos opens it explicitly.
    ''' </summary>
    Dim cnn As New OracleConnection(objCdatos.cadenaconexion)
    Private curFileName As String

    Private Sub toolAdiciona_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolAdiciona.Click
        frmAddTipoCambio.m_NuevoModifica = "N"
        frmAddTipoCambio.Text = "Adiciona " & frmPrincipal.btnTipoCambio.Caption
        frmAddTipoCambio.ShowDialog()
        CargarDatos()
    End Sub

    Private Sub CargarDatos()
        Dim strSQL As String
        ' TCA_FECHA is column 0, which the edit and delete paths read through dr(0) as the record
        ' key.
        strSQL = "SELECT TCA_FECHA,TCA_TIPOCAMBIO_COMPRA,TCA_TIPOCAMBIO_VENTA FROM TCA_TIPOS_CAMBIO ORDER BY TCA_FECHA DESC"
        Dim da As New OracleDataAdapter(strSQL, cnn)
        Dim ds As New DataSet
        da.Fill(ds)
        grd.DataSource = ds.Tables(0)

    End Sub
    Private Sub EliminarDatos(ByVal strCodigo As String)
        Try
            Dim strSQL As String

            strSQL = "DELETE TCA_TIPOS_CAMBIO WHERE TCA_FECHA=:fecha"
            Dim com As New OracleCommand(strSQL, cnn)
            ' strCodigo is the date's ToString text, parsed back by CDate with the current culture
            ' settings.
            com.Parameters.AddWithValue("fecha", CDate(strCodigo))
            cnn.Open()
            com.ExecuteNonQuery()
            cnn.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Closes the connection again when ExecuteNonQuery throws, so the next open does not
            ' fail; closing an already closed connection has no effect.
            cnn.Close()
        End Try

    End Sub

    Private Sub frmListTipoCambio_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub


    Private Sub frmListTipoCambio_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        CargarDatos()
    End Sub

    Private Sub toolRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolRefrescar.Click
        CargarDatos()
    End Sub

    Private Sub NavBarControl1_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavBarControl1.LinkClicked
        Dim dr As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim strCodigo As String = ""
        Try
            strCodigo = dr(0)
        Catch ex As Exception
            strCodigo = ""
        End Try

        ' Dispatch depends on each link's exact caption text, so a renamed link matches no case
        ' and does nothing.
        Select Case e.Link.Caption
            Case "Nuevo"
                frmAddTipoCambio.m_NuevoModifica = "N"
                frmAddTipoCambio.Text = "Adiciona " & frmPrincipal.btnTipoCambio.Caption
                frmAddTipoCambio.ShowDialog()
            Case "Editar"
                EditarTipoCambio()
            Case "Eliminar"
                MensajeEliminar()
            Case "Imprimir"
                grd.ShowPrintPreview()
            Case "Exportar"

                Exit Sub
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
        Dim dr As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        ' With an empty grid there is no focused row, so no prompt is shown.
        If dr Is Nothing Then Exit Sub
        Dim res As MsgBoxResult = MsgBox("Esta seguro de eliminar el registro?", MsgBoxStyle.OkCancel, "Mensaje")
        If res = MsgBoxResult.Ok Then
            EliminarDatos(dr(0).ToString)
            CargarDatos()
        End If
    End Sub

    Private Sub toolEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolEditar.Click
        EditarTipoCambio()
    End Sub

    Private Sub EditarTipoCambio()
        Dim dr As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim strCodigo As String = ""
        Try
            ' With no focused row, dr is Nothing and dr(0) throws, so the dialog opens in edit
            ' mode with an empty key.
            strCodigo = dr(0)
        Catch ex As Exception
            strCodigo = ""
        End Try

        Try
            frmAddTipoCambio.m_NuevoModifica = "E"
            frmAddTipoCambio.m_ModificaNro = strCodigo
            frmAddTipoCambio.Text = "Editar " & frmPrincipal.btnTipoCambio.Caption
            frmAddTipoCambio.ShowDialog()
            CargarDatos()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' A double-click edits whichever row currently has focus.
    ''' </summary>
    Private Sub grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grd.DoubleClick
        EditarTipoCambio()
    End Sub


End Class
