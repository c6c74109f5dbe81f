' Lists the current company's proformas in a grid and sends toolbar and nav bar commands to the
' add, edit, delete, tracking and print actions. CargarDatos fills the grid from PRO_PROFORMAS.
' Each action reads the focused grid row and takes PRO_NUMERO (column 0), and where needed
' INV_NOMBRE (column 5), from it. It sets those values on the dialog form's default instance
' before calling ShowDialog. Loading and deleting share one connection, cnn, and every delete is
' followed by a reload so the grid matches the table.
Imports DevExpress.XtraNavBar
Imports Cdatos
Imports clsOtros.ClassOtros

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

Public Class frmListOrdenTrabajo
    Dim objCdatos As New Cdatos.CDatos
    ''' <summary>
    ''' A single connection is built once, when the form is created, and is shared by CargarDatos
    ''' and EliminarDatos.
    ''' </summary>
    Dim cnn As New OracleClient.OracleConnection(objCdatos.cadenaconexion())
    Dim curFileName As String

    Private Sub toolAdiciona_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolAdiciona.Click
        frmAddOrdenTrabajo.m_NuevoModifica = "N"
        frmAddOrdenTrabajo.ShowDialog()
    End Sub

    ''' <summary>
    ''' Each call builds a new DataSet and binds its first table to the grid. Fill opens the closed
    ''' connection and closes it again, so no explicit Open is needed here.
    ''' </summary>
    Private Sub CargarDatos()
        Dim strsql As String

        strsql = "SELECT PRO_NUMERO,PRO_FECHA,PRO_ORDEN_COMPRA,CLI_NOMBRE,INV_CODIGO,INV_NOMBRE" _
        & " FROM PRO_PROFORMAS" _
        & " WHERE CIA_CODIGO=:CIA_CODIGO ORDER BY PRO_NUMERO DESC"

        Dim dataCommand As OracleClient.OracleDataAdapter
        Dim datatable As DataSet
        dataCommand = New OracleClient.OracleDataAdapter(strsql, cnn)
        ' Appending "" turns a Nothing company code into an empty string, so the parameter never
        ' receives a null.
        dataCommand.SelectCommand.Parameters.AddWithValue("CIA_CODIGO", m_CompaniaNet.Codigo & "")
        datatable = New DataSet
        dataCommand.Fill(datatable)
        grd.DataSource = datatable.Tables(0)
    End Sub

    ''' <summary>
    ''' Errors are shown in a message box and not rethrown, so MensajeEliminar still reloads the
    ''' grid after a failed delete.
    ''' </summary>
    Private Sub EliminarDatos(ByVal strCodigo As String)
        Dim strsql As String
        Try
            strsql = "DELETE PRO_PROFORMAS WHERE CIA_CODIGO=:CIA_CODIGO AND PRO_NUMERO=:PRO_NUMERO"
            Dim dataCommand As OracleClient.OracleCommand
            dataCommand = New OracleClient.OracleCommand(strsql, cnn)
            dataCommand.Parameters.AddWithValue("CIA_CODIGO", m_CompaniaNet.Codigo & "")
            dataCommand.Parameters.AddWithValue("PRO_NUMERO", strCodigo & "")
            cnn.Open()
            dataCommand.ExecuteNonQuery()
            cnn.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Closing in Finally leaves cnn closed even when ExecuteNonQuery throws, which keeps
            ' the next Fill able to open it.
            cnn.Close()
        End Try
    End Sub

    Private Sub frmListOrdenTrabajo_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

    End Sub

    Private Sub frmListOrdenTrabajo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargarDatos()
    End Sub

    Private Sub toolRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolRefrescar.Click
        CargarDatos()
    End Sub

    ''' <summary>
    ''' GetDataRow returns Nothing when no row is focused. The dr.Item call then throws, the Catch
    ''' leaves Numero as "", and only the Editar branch checks dr.
    ''' </summary>
    Private Sub NavBarControl1_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavBarControl1.LinkClicked
        Dim dr As DataRow
        dr = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim Numero As String
        Dim strNombreProducto As String
        Numero = ""
        strNombreProducto = ""
        Try
            ' The indexes follow the SELECT column order: 0 is PRO_NUMERO and 5 is INV_NOMBRE.
            ' Reordering the query changes what is read here.
            Numero = dr.Item(0)
            strNombreProducto = dr.Item(5).ToString()
        Catch ex As Exception
            Numero = ""
        End Try
        ' Each Case string must match a nav bar link caption exactly, otherwise the click does
        ' nothing.
        Select Case e.Link.Caption
            Case "Nuevo"
                frmAddOrdenTrabajo.m_NuevoModifica = "N"
                frmAddOrdenTrabajo.ShowDialog()
            Case "Procesos"
                ' With no focused row, the tracking form still opens, with an empty number and
                ' product name.
                frmAddSeguimientoProcesos.m_ModificaNro = Numero
                frmAddSeguimientoProcesos.m_NomProducto = strNombreProducto
                frmAddSeguimientoProcesos.ShowDialog()
            Case "Editar"
                If dr Is Nothing Then Exit Sub
                frmAddOrdenTrabajo.m_NuevoModifica = "E"
                frmAddOrdenTrabajo.m_ModificaNro = Numero
                frmAddOrdenTrabajo.ShowDialog()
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
    ''' The user must confirm before the delete runs. The row is deleted by its PRO_NUMERO and the
    ''' grid is then reloaded so the row disappears.
    ''' </summary>
    Private Sub MensajeEliminar()
        Dim dr As DataRow
        dr = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        If dr Is Nothing Then Exit Sub
        If dr Is Nothing Then Exit Sub
        If MsgBox("Esta seguro de eliminar el registro?", MsgBoxStyle.OkCancel, "Mensaje") = MsgBoxResult.Ok Then
            EliminarDatos(dr.Item(0).ToString())
            CargarDatos()
        End If
    End Sub

    ''' <summary>
    ''' This repeats the Editar nav bar link without its dr check, so with no focused row the edit
    ''' form opens with an empty number.
    ''' </summary>
    Private Sub toolEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolEditar.Click
        Dim dr As DataRow
        dr = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim Numero As String
        Numero = ""
        Try
            Numero = dr.Item(0)
        Catch ex As Exception
            Numero = ""
        End Try
        Try
            frmAddOrdenTrabajo.m_NuevoModifica = "E"
            frmAddOrdenTrabajo.m_ModificaNro = Numero
            frmAddOrdenTrabajo.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' This repeats the Procesos nav bar link: it passes the focused row's number and product name
    ''' to the tracking form.
    ''' </summary>
    Private Sub toolAdicionaSeguimiento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolAdicionaSeguimiento.Click
        Dim dr As DataRow
        dr = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim Numero, strNombreProducto As String
        Numero = "" : strNombreProducto = ""
        Try
            Numero = dr.Item(0) : strNombreProducto = dr.Item(5).ToString()
        Catch ex As Exception
            Numero = ""
        End Try
        Try
            frmAddSeguimientoProcesos.m_ModificaNro = Numero
            frmAddSeguimientoProcesos.m_NomProducto = strNombreProducto
            frmAddSeguimientoProcesos.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Report 7 is opened for the focused row's number. With no focused row, dr.Item raises an
    ''' exception that is caught and shown.
    ''' </summary>
    Private Sub rptImprimir()
        Dim strdirreporte As String
        Dim dr As DataRow
        dr = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        strdirreporte = Application.StartupPath
        Try
            Dim frm As New frmImpReporte
            frm.m_NroReporte = 7
            frm.xnumero = dr.Item(0).ToString
            frm.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub toolImpEtiqueta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolImpEtiqueta.Click
        Dim strdirreporte As String
        Dim dr As DataRow
        dr = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        strdirreporte = Application.StartupPath
        Try
            Dim frm As New frmImpReporte
            frm.m_NroReporte = 2
            frm.xnumero = dr.Item(0).ToString
            ' The typed text is passed on as it is. Cancelling the InputBox gives an empty string,
            ' and the report is still opened.
            frm.strFechaF = InputBox("Ingrese Fecha de Fabricacion")
            frm.strFechaV = ""
            frm.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
