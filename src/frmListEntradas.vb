' Lists the current company's stock entries in a grid and lets the user add, edit, delete, print
' or reload them. The window caption decides which entry form opens: "Entrada Suministros" uses
' frmAddEntradas and "Entrada Producto Terminado" uses frmAddEntradasPT. Toolbar buttons, nav bar
' links and a grid double-click all call the same routines: CargarDatos fills the grid, EditarEnt
' opens the chosen form in edit mode, and MensajeEliminar confirms and then deletes. Each add,
' edit or delete is followed by CargarDatos, so the grid matches the database again. The form
' keeps one OracleConnection for the grid query and for the delete.
Imports System.Windows.Forms
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.OracleClient
Imports Cdatos.CDatos
Imports clsOtros.ClassOtros

Public Class frmListEntradas

    Dim objCdatos As New Cdatos.CDatos

    ''' <summary>
    ''' Built once from objCdatos.cadenaconexion and shared by CargarDatos and EliminarDatos. Only
    ''' EliminarDatos opens it directly.
    ''' </summary>
    Dim cnn As New OracleConnection(objCdatos.cadenaconexion)

    Dim curFileName As String

    ''' <summary>
    ''' The caption must match one of the two strings exactly, or nothing happens. The grid reloads
    ''' after the modal dialog closes.
    ''' </summary>
    Private Sub toolAdiciona_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolAdiciona.Click

        Select Case Me.Text

            Case "Entrada Suministros"
                frmAddEntradas.m_NuevoModifica = "N"
                frmAddEntradas.Text = "Adiciona " & frmPrincipal.btnEntSuministro.Caption
                frmAddEntradas.ShowDialog()
                CargarDatos()

            Case "Entrada Producto Terminado"

                frmAddEntradasPT.m_NuevoModifica = "N"
                frmAddEntradasPT.Text = "Adiciona " & frmPrincipal.btnEntProductoT.Caption
                frmAddEntradasPT.ShowDialog()
                CargarDatos()


        End Select


    End Sub

    Private Sub CargarDatos()

        Dim strsql As String

        ' Both captions run the same query: all entries of the company, highest ENT_NUMERO first.
        ' The left join keeps entries that have no matching supplier, and their PRO_NOMBRE comes
        ' back empty.
        Select Case Me.Text

            Case "Entrada Suministros"

                strsql = "SELECT A.*," & _
                         "B.PRO_NOMBRE AS PRO_NOMBRE " & _
                         "FROM ENT_ENTRADAS A LEFT JOIN PRO_PROVEEDOR B ON A.CIA_CODIGO=B.CIA_CODIGO AND " & _
                         "A.PRO_CODIGO=B.PRO_CODIGO " & _
                         "WHERE A.CIA_CODIGO=:CIA_CODIGO ORDER BY ENT_NUMERO DESC"

            Case "Entrada Producto Terminado"

                strsql = "SELECT A.*," & _
                         "B.PRO_NOMBRE AS PRO_NOMBRE " & _
                         "FROM ENT_ENTRADAS A LEFT JOIN PRO_PROVEEDOR B ON A.CIA_CODIGO=B.CIA_CODIGO AND " & _
                         "A.PRO_CODIGO=B.PRO_CODIGO " & _
                         "WHERE A.CIA_CODIGO=:CIA_CODIGO ORDER BY ENT_NUMERO DESC"


        End Select

        Dim da As New OracleDataAdapter(strsql, cnn)
        ' The :CIA_CODIGO placeholder is bound by name to the current company's code, so no other
        ' company's rows are listed.
        da.SelectCommand.Parameters.AddWithValue("CIA_CODIGO", m_CompaniaNet.Codigo)
        Dim ds As New DataSet

        ' Fill opens the closed connection itself and closes it again afterwards. The new table
        ' replaces the grid's data source completely.
        da.Fill(ds)
        grd.DataSource = ds.Tables(0)
    End Sub

    Private Sub EliminarDatos(ByVal strCodigo As String)

        Try

            Dim strsql As String = "DELETE ENT_ENTRADAS " & _
                "WHERE CIA_CODIGO=:CIA_CODIGO AND ENT_NUMERO=:ENT_NUMERO"
            Dim cmd As New OracleCommand(strsql, cnn)
            cmd.Parameters.AddWithValue("CIA_CODIGO", m_CompaniaNet.Codigo)
            cmd.Parameters.AddWithValue("ENT_NUMERO", CStr(NZ(strCodigo.Trim, 0)))

            ' Any error is shown in a message box and not rethrown, so MensajeEliminar still
            ' reloads the grid afterwards. The Close in Finally also runs after a successful
            ' delete, when the connection is already closed.
            cnn.Open()
            cmd.ExecuteNonQuery()
            cnn.Close()

        Catch ex As Exception
            MsgBox(ex.Message())
        Finally
            cnn.Close()
        End Try

    End Sub

    Private Sub frmListEntradas_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub


    ''' <summary>
    ''' CargarDatos reads Me.Text, so whoever opens the form must set the caption before it loads.
    ''' </summary>
    Private Sub frmListEntradas_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargarDatos()
    End Sub

    Private Sub toolRefrescar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles toolRefrescar.Click
        CargarDatos()
    End Sub

    Private Sub NavBarControl1_LinkClicked(ByVal sender As Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavBarControl1.LinkClicked
        Dim objData As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim strCodigo As String = ""

        ' Column index 1 of the focused row holds the entry number. If no row is focused or the
        ' value can't be read, the code becomes "".
        Try
            strCodigo = objData(1)
        Catch ex As Exception
            strCodigo = ""
        End Try


        ' The clicked link's caption selects the action. Nuevo and Refrescar reload the grid, and
        ' Editar and Eliminar use the same routines as the toolbar.
        Select Case (e.Link.Caption)

            Case "Nuevo"

                Select Case Me.Text

                    Case "Entrada Suministros"

                        frmAddEntradas.m_NuevoModifica = "N"
                        frmAddEntradas.Text = "Adiciona " & frmPrincipal.btnEntSuministro.Caption
                        frmAddEntradas.ShowDialog()

                    Case "Entrada Producto Terminado"

                        frmAddEntradasPT.m_NuevoModifica = "N"
                        frmAddEntradasPT.Text = "Adiciona " & frmPrincipal.btnEntProductoT.Caption
                        frmAddEntradasPT.ShowDialog()

                End Select
                CargarDatos()

            Case "Editar"
                EditarEnt()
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
        Dim objData As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        ' With no focused row there is nothing to delete, so no prompt is shown.
        If objData Is Nothing Then Exit Sub

        If MsgBox("Esta seguro de eliminar el registro?", MsgBoxStyle.OkCancel, "Mensaje") = MsgBoxResult.Ok Then

            ' The entry number from column 1 is passed on, and the grid is then reloaded to drop
            ' the deleted row.
            EliminarDatos(objData(1).ToString())
            CargarDatos()

        End If


    End Sub

    Private Sub toolEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolEditar.Click
        EditarEnt()
    End Sub

    Private Sub EditarEnt()

        Dim objData As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        If objData Is Nothing Then Exit Sub
        Dim strCodigo As String = ""

        Try
            strCodigo = objData(1)
        Catch ex As Exception
            strCodigo = ""
        End Try

        Try

            ' As in Nuevo, the caption picks the supplies or the finished-product form.
            If Me.Text = "Entrada Producto Terminado" Then
                ' "E" puts the entry form in edit mode, and m_ModificaNro gives it the number of
                ' the entry to work on.
                frmAddEntradasPT.m_NuevoModifica = "E"
                frmAddEntradasPT.m_ModificaNro = strCodigo
                frmAddEntradasPT.Text = "Editar " & frmPrincipal.btnEntProductoT.Caption
                frmAddEntradasPT.ShowDialog()
            Else
                frmAddEntradas.m_NuevoModifica = "E"
                frmAddEntradas.m_ModificaNro = strCodigo
                frmAddEntradas.Text = "Editar " & frmPrincipal.btnEntradas.Caption
                frmAddEntradas.ShowDialog()
            End If

            ' The grid reloads after either dialog closes, so edits show up. Errors from opening
            ' the form are shown rather than thrown.
            CargarDatos()

        Catch ex As Exception
            MsgBox(ex.Message())
        End Try

    End Sub

    ''' <summary>
    ''' A double-click behaves the same as the Editar toolbar button.
    ''' </summary>
    Private Sub grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grd.DoubleClick
        EditarEnt()
    End Sub
End Class
