' Shows the current company's quotation header rows in a grid and runs new, edit, delete, print
' and refresh actions from toolbar buttons and navigation-bar links. CargarDatos reloads the grid
' on form load, on refresh and after each confirmed delete. Edit, delete and print all take the
' quotation code from column index 1 of the focused grid row. New and edit open the default
' instance of frmAddProforma after setting its mode flag ("N" or "E") and, for edit, the code to
' load. The load and delete routines share the one connection field.
Imports System.Data.OracleClient
Imports Cdatos.CDatos
Imports clsOtros.ClassOtros
Imports Controles
Public Class frmListProforma
    Dim objCdatos As New Cdatos.CDatos
    ''' <summary>
    ''' One connection per form instance; the adapter in CargarDatos opens and closes it itself,
    ''' while EliminarDatos opens it explicitly.
    ''' </summary>
    Dim cnn As New OracleConnection(objCdatos.cadenaconexion)
    Dim curFileName As String

    Private Sub toolAdiciona_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles toolAdiciona.Click
        frmAddProforma.m_NuevoModifica = "N"
        frmAddProforma.ShowDialog()
    End Sub

    Private Sub CargarDatos()

        ' Descending order by code lists the highest codes first, and the :CIA_CODIGO bind limits
        ' rows to the company held in ClassOtros.m_CompaniaNet.
        Dim strSql As String = "SELECT A.* FROM FAC_COTIZACION_CABEZERA A WHERE A.CIA_CODIGO=:CIA_CODIGO ORDER BY A.COT_CODIGO DESC"

        Dim da As New OracleDataAdapter(strSql, cnn)
        da.SelectCommand.Parameters.AddWithValue("CIA_CODIGO", clsOtros.ClassOtros.m_CompaniaNet.Codigo)
        Dim ds As New DataSet
        da.Fill(ds)
        ' Each call binds the grid to the first table of a new DataSet, so a reload replaces the
        ' previous rows rather than adding to them.
        Me.grd.DataSource = ds.Tables(0)

    End Sub
    Private Sub EliminarDatos(ByVal strCodigo As String)

        Try

            ' The company code and the trimmed quotation code together pick the header row to
            ' delete.
            Dim strSql As String = "DELETE FAC_COTIZACION_CABEZERA WHERE CIA_CODIGO=:CIA_CODIGO AND COT_CODIGO=:COT_CODIGO"
            Dim cmd As New OracleCommand(strSql, cnn)
            cmd.Parameters.AddWithValue("CIA_CODIGO", clsOtros.ClassOtros.m_CompaniaNet.Codigo)
            cmd.Parameters.AddWithValue("COT_CODIGO", strCodigo.Trim)
            cnn.Open()
            cmd.ExecuteNonQuery()
            cnn.Close()

        Catch ex As Exception
            ' The error is only shown to the user; MensajeEliminar still reloads the grid
            ' afterward.
            MsgBox(ex.Message)
        Finally
            ' Closing again here covers the case where ExecuteNonQuery throws before the Close
            ' inside Try is reached.
            cnn.Close()
        End Try
    End Sub

    Private Sub frmListProforma_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing


    End Sub

    Private Sub toolRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolRefrescar.Click
        CargarDatos()
    End Sub

    Private Sub NavBarControl1_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavBarControl1.LinkClicked

        ' With no focused data row, rowIndex is Nothing, reading column 1 throws, and strCodigo
        ' falls back to an empty string.
        Dim rowIndex As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim strCodigo As String = ""
        Try
            strCodigo = rowIndex(1)
        Catch ex As System.Exception
            strCodigo = ""
        End Try

        ' Link captions are matched as literal text, so renaming a link in the designer silently
        ' disconnects its action.
        Select Case e.Link.Caption
            Case "Nuevo"
                frmAddProforma.m_NuevoModifica = "N"
                frmAddProforma.ShowDialog()
            Case "Editar"
                ' Only edit needs a focused row here; "Nuevo" works even when the grid is empty.
                If rowIndex Is Nothing Then Exit Sub
                frmAddProforma.m_NuevoModifica = "E"
                frmAddProforma.m_ModificaNro = strCodigo
                frmAddProforma.ShowDialog()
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

    Private Sub toolImprimir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles toolImprimir.Click
        rptImprimir()
    End Sub

    Private Sub toolEliminar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles toolEliminar.Click
        MensajeEliminar()
    End Sub

    Private Sub MensajeEliminar()
        Dim rowIndex As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        If rowIndex Is Nothing Then Exit Sub
        ' Only OK deletes and reloads; Cancel leaves both the row and the grid as they were.
        If MsgBox("Esta seguro de eliminar el registro?", vbOKCancel, "Mensaje") = MsgBoxResult.Ok Then
            EliminarDatos(rowIndex.Item(1).ToString)
            CargarDatos()
        End If
    End Sub

    Private Sub toolEditar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles toolEditar.Click

        Dim rowIndex As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        If rowIndex Is Nothing Then Exit Sub
        Dim strCodigo As String = ""
        Try
            strCodigo = rowIndex(1)
        Catch ex As System.Exception
            strCodigo = ""
        End Try
        Try
            frmAddProforma.m_NuevoModifica = "E"
            frmAddProforma.m_ModificaNro = strCodigo
            frmAddProforma.ShowDialog()
        Catch ex As System.Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub frmListProforma_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargarDatos()
    End Sub

    Private Sub rptImprimir()
        Dim rowIndex As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim strPathFromApp As String = System.Windows.Forms.Application.StartupPath

        Try
            Dim frmReportes As New frmImpReporte
            frmReportes.m_NroReporte = 27
            ' With no focused row, rowIndex is Nothing and this Item access throws, which the
            ' Catch shows in a message box.
            frmReportes.xnumero = rowIndex.Item(1).ToString 'Nro Presupuesto
            frmReportes.ShowDialog()
        Catch ex As System.Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
