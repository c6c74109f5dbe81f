' Lists payment-type records from the Oracle table TIP_TIPO_PAGO in a DevExpress grid and lets the
' user add, edit, delete and print them. Toolbar buttons, nav-bar links and a grid double-click
' all lead into the same few routines. Adding and editing open the shared frmAddTipoPago dialog
' modally, after setting its mode flag and, for edits, the record code, and the grid is reloaded
' once the dialog closes. Deleting asks for confirmation, runs a parameterized DELETE and then
' reloads.
Imports Cdatos.CDatos
Imports System.Data.OracleClient
Imports DevExpress.XtraGrid.Base
Imports DevExpress.XtraNavBar

Public Class frmListTipoPago
    Dim objCdatos As New Cdatos.CDatos
    ''' <summary>
    ''' One connection shared by the load and delete routines; the data adapter opens and closes it
    ''' itself during Fill.
    ''' </summary>
    Dim cnn As New OracleClient.OracleConnection(objCdatos.cadenaconexion)
    Dim curFileName As String
    Private Sub toolAdiciona_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles toolAdiciona.Click
        ' Mode "N" is set before the modal dialog opens; the grid is reloaded only after the
        ' dialog returns.
        frmAddTipoPago.m_NuevoModifica = "N"
        frmAddTipoPago.Text = "Adiciona " & frmPrincipal.btnTipoPago.Caption
        frmAddTipoPago.ShowDialog()
        CargarDatos()
    End Sub

    ''' <summary>
    ''' Each call binds a new DataSet, replacing the previous one. Column 0 must stay FAC_TIPOPAGO,
    ''' because the edit and delete routines read the code from row(0).
    ''' </summary>
    Private Sub CargarDatos()

        Dim vrsTipoPago As String = "SELECT FAC_TIPOPAGO,FAC_NOMBRETIPOPAGO FROM TIP_TIPO_PAGO ORDER BY FAC_TIPOPAGO "
        Dim adpTipoPago As New OracleDataAdapter(vrsTipoPago, cnn)
        Dim dstTipoPago As New DataSet
        adpTipoPago.Fill(dstTipoPago)
        grd.DataSource = dstTipoPago.Tables(0)

    End Sub


    Private Sub EliminarDatos(ByVal strCodigo As String)
        Try
            Dim CmdTipoPago As String
            CmdTipoPago = "DELETE TIP_TIPO_PAGO WHERE FAC_TIPOPAGO=:codigo"
            Dim cmd As New OracleClient.OracleCommand(CmdTipoPago, cnn)
            ' A Nothing code is sent as an empty string.
            cmd.Parameters.AddWithValue("codigo", If(strCodigo, ""))
            cnn.Open()
            cmd.ExecuteNonQuery()
            cnn.Close()

        Catch ex As Exception
            ' Errors are only shown, not rethrown, so the caller still reloads the grid.
            MsgBox(ex.Message)
        Finally
            ' Closing here also covers the error path; calling Close on a connection that is
            ' already closed does nothing.
            cnn.Close()
        End Try

    End Sub
    Private Sub frmListTipoPago_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing


    End Sub

    Private Sub frmListTipoPago_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        CargarDatos()
    End Sub

    Private Sub toolRefrescar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles toolRefrescar.Click
        CargarDatos()

    End Sub

    Private Sub NavBarControl1_LinkClicked(ByVal sender As Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavBarControl1.LinkClicked
        ' GetDataRow gives Nothing when no row is focused, so row(0) throws and the code falls
        ' back to "".
        Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim codigo As String = ""
        Try
            codigo = row(0)
        Catch ex As Exception
            codigo = ""
        End Try

        ' Links are chosen by their caption text, so a caption that is renamed will no longer
        ' match its case.
        Select Case e.Link.Caption
            Case "Nuevo"
                frmAddTipoPago.m_NuevoModifica = "N"
                frmAddTipoPago.Text = "Adiciona " & frmPrincipal.btnTipoPago.Caption
                frmAddTipoPago.ShowDialog()
                CargarDatos()

            Case "Editar"
                EditarTipoPago()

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
        Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        ' With no focused row, nothing is asked or deleted.
        If row Is Nothing Then Exit Sub

        Dim result As Integer = MsgBox("Esta seguro de eliminar el registro?", MsgBoxStyle.OkCancel, "Mensaje")
        If result = DialogResult.OK Then

            EliminarDatos(row(0).ToString)
            CargarDatos()

        End If

    End Sub

    Private Sub toolEditar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles toolEditar.Click
        EditarTipoPago()

    End Sub
    Private Sub EditarTipoPago()
        Dim row As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim codigo As String = ""

        Try
            ' If no row is focused, the dialog still opens in mode "E", but with an empty code.
            codigo = row(0)
        Catch ex As Exception
            codigo = ""
        End Try


        Try
            frmAddTipoPago.m_NuevoModifica = "E"
            frmAddTipoPago.m_ModificaNro = codigo
            frmAddTipoPago.Text = "Editar " & frmPrincipal.btnTipoPago.Caption
            frmAddTipoPago.ShowDialog()
            CargarDatos()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub


    ''' <summary>
    ''' A double-click edits whichever row is focused at that moment.
    ''' </summary>
    Private Sub grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grd.DoubleClick
        EditarTipoPago()

    End Sub

End Class
