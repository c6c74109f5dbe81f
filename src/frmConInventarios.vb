' Shows the current company's warehouse kardex rows in a grid and lets the user refresh, print,
' delete or drill into a row. CargarDatos runs the query on load, on refresh and after each
' delete, and keeps the SQL text in strSelect, which the print button passes to the report form
' together with the shared connection. Deleting goes through MensajeEliminar: it asks for
' confirmation, passes the focused row's first column to EliminarDatos, and then reloads. Editing
' and double-clicking open other modal forms, keyed by the focused row.
Imports System.Data.OracleClient
Imports Cdatos
Imports clsOtros


Public Class frmConInventarios
    Private objCdatos As New CDatos.CDatos
    ''' <summary>
    ''' One connection is shared by every query and command on this form, and by the report form.
    ''' </summary>
    Private cnn As New OracleConnection(objCdatos.cadenaconexion)
    ''' <summary>
    ''' Set only by CargarDatos. Because Load calls CargarDatos first, it already holds the query
    ''' when printing starts.
    ''' </summary>
    Private strSelect As String
    Private curFileName As String
    Public m_BodTipo As String = ""
    Public m_ModificaNro As String = ""
    ''' <summary>
    ''' The getter converts the stored string to Integer, so the field must hold numeric text when
    ''' it is read. Setting 3 stores "3".
    ''' </summary>
    Property BobTipo() As Integer
        Get
            Return m_BodTipo
        End Get
        Set(ByVal value As Integer)
            m_BodTipo = value
        End Set
    End Property
    Property ModificaNro() As String

        Get
            Return m_ModificaNro
        End Get
        Set(ByVal value As String)
            m_ModificaNro = value
        End Set

    End Property

    Private Sub toolAdiciona_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolAdiciona.Click

    End Sub

    Private Sub CargarDatos()
        ' The company code is bound as a parameter, while the warehouse type is fixed at 0 in the
        ' SQL text.
        strSelect = "SELECT * FROM VIS_KARDEX_ALMACEN " & _
                         "WHERE CIA_CODIGO=:CIA_CODIGO AND BOD_TIPO=0"
        Dim dtadapter As New OracleClient.OracleDataAdapter(strSelect, cnn)
        dtadapter.SelectCommand.Parameters.AddWithValue("CIA_CODIGO", ClassOtros.m_CompaniaNet.Codigo)
        Dim dtsWest As New DataSet
        ' Fill opens the closed connection and closes it again. A new DataSet is made on every
        ' call, so the grid always rebinds to a fresh table.
        dtadapter.Fill(dtsWest)
        grd.DataSource = dtsWest.Tables(0)
    End Sub

    Private Sub EliminarDatos(ByVal strCodigo As String)
        Try
            Dim strDeleteW As String
            strDeleteW = "DELETE PRO_PROFORMAS WHERE CIA_CODIGO=:CIA_CODIGO AND PRO_NUMERO=:PRO_NUMERO"
            Dim cmd As New OracleClient.OracleCommand(strDeleteW, cnn)
            cmd.Parameters.AddWithValue("CIA_CODIGO", ClassOtros.m_CompaniaNet.Codigo)
            cmd.Parameters.AddWithValue("PRO_NUMERO", strCodigo)
            ' The connection is opened explicitly here because ExecuteNonQuery, unlike Fill, does
            ' not open it.
            cnn.Open()
            cmd.ExecuteNonQuery()
            cnn.Close()
        Catch ex As Exception

            ' The error is only shown, not rethrown, so MensajeEliminar still reloads the grid
            ' after a failed delete.
            MsgBox(ex.Message)
        Finally
            ' Runs on both paths, so the connection is closed even when the command throws.
            cnn.Close()
        End Try
    End Sub

    Private Sub frmConInventarios_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    End Sub
    Private Sub frmConInventarios_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        CargarDatos()
    End Sub

    Private Sub toolRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolRefrescar.Click
        CargarDatos()
    End Sub

    Private Sub NavBarControl1_LinkClicked(ByVal sender As Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavBarControl1.LinkClicked
        ' With no focused row Fila is Nothing, so Fila.Item throws and the catch leaves nCodigo as
        ' "".
        Dim Fila As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim nCodigo As String = ""
        Try
            nCodigo = Fila.Item(0)
        Catch ex As Exception
            nCodigo = ""
        End Try
        ' Link captions are matched as exact text, and several cases do nothing.
        Select Case e.Link.Caption
            Case ("Adicionar OT")
            Case ("Editar")
            Case ("Eliminar")
                MensajeEliminar()
            Case ("Imprimir")
                grd.ShowPrintPreview()
            Case ("Exportar")
            Case ("Refrescar")
                CargarDatos()
            Case ("Cerrar")
                Me.Close()
        End Select
    End Sub

    Private Sub toolImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolImprimir.Click
        frmImprimirReportes.NuevoStr = strSelect
        ' The report form gets this form's connection through a shared variable.
        Variables.cnn = cnn
        frmImprimirReportes.ShowDialog()
    End Sub

    Private Sub toolEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolEliminar.Click

        MensajeEliminar()
    End Sub

    Private Sub MensajeEliminar()
        Dim Fila As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        ' With no row focused, nothing is asked and nothing is deleted.
        If Fila Is Nothing Then Return
        Dim rpta As Integer
        rpta = MsgBox("Esta seguro de eliminar el registro?", MsgBoxStyle.OkCancel, "Mensaje")
        If rpta = vbOK Then
            ' The first column of the focused row is used as the key for the delete.
            EliminarDatos(Fila.Item(0).ToString)
            CargarDatos()
            Return
        End If
    End Sub

    Private Sub toolEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolEditar.Click
        Dim Fila As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim nCodigo As String = ""
        Try
            nCodigo = Fila.Item(0)
        Catch ex As Exception
            nCodigo = ""
        End Try
        Try
            ' Opens the default instance in edit mode, with the first column as the number to
            ' edit.
            frmAddOrdenTrabajo.m_NuevoModifica = "E"
            frmAddOrdenTrabajo.m_ModificaNro = nCodigo
            frmAddOrdenTrabajo.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grd.DoubleClick

        Dim Fila As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim nCodigo As String = ""
        Try
            ' This lookup uses the INV_CODIGO column by name, not column 0 as editing and deleting
            ' do.
            nCodigo = Fila.Item("INV_CODIGO")
        Catch ex As Exception
            nCodigo = ""
        End Try
        Try
            frmConMovimientosArticulos.m_ModificaNro = nCodigo
            frmConMovimientosArticulos.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
End Class
