' Shows the current company's warehouse kardex rows in a grid and lets the user refresh, print,
' edit or delete the focused row. CargarDatos fills the grid, and the toolbar and navigation
' handlers act on column 0 of the focused row, reloading after a delete. The shared connection cnn
' serves every query and is handed to the print dialog together with the last SQL text in strSQL,
' which is set once CargarDatos has run on Load.
Imports System.Data.OracleClient
Imports Cdatos.CDatos
Imports clsOtros

Public Class frmConInventariosPT

    Dim objCdatos As New CDatos.CDatos()
    ''' <summary>
    ''' One connection per form, built from objCdatos's connection string. EliminarDatos opens and
    ''' closes it explicitly, while the adapter's Fill opens and closes it when it is closed.
    ''' </summary>
    Dim cnn As New OracleConnection(objCdatos.cadenaconexion())
    ''' <summary>
    ''' Keeps the last query text so toolImprimir can pass it to the report form.
    ''' </summary>
    Dim strSQL As String

    Private Sub toolAdiciona_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles toolAdiciona.Click
    End Sub

    Dim curFileName As String

    Public m_BodTipo As String = ""
    Public m_ModificaNro As String = ""

    Public Property BobTipo() As Integer
        Get
            Return m_BodTipo
        End Get
        Set(ByVal value As Integer)
            m_BodTipo = value
        End Set
    End Property


    Public Property ModificaNro() As String
        Get
            Return m_ModificaNro
        End Get
        Set(ByVal value As String)
            m_ModificaNro = value
        End Set
    End Property

    Private Sub CargarDatos()

        ' The warehouse type is fixed at 1 in the text, and only the company code is bound.
        strSQL = "SELECT * FROM VIS_KARDEX_ALMACEN WHERE CIA_CODIGO=:CIA_CODIGO AND BOD_TIPO=1"

        Dim dad As New OracleDataAdapter(strSQL, cnn)
        dad.SelectCommand.Parameters.AddWithValue("CIA_CODIGO", ClassOtros.m_CompaniaNet.Codigo)

        Dim ds As New DataSet()

        ' Llenar el DataSet
        dad.Fill(ds)

        ' Each call builds a new DataSet and rebinds the grid to its first table, replacing
        ' whatever was shown.
        grd.DataSource = ds.Tables(0) ' Cargamos el origen de datos

    End Sub
    ''' <summary>
    ''' Errors, including a failed open, are shown in a message box instead of raised, so
    ''' MensajeEliminar reloads the grid either way.
    ''' </summary>
    Private Sub EliminarDatos(ByVal strCodigo As String)

        Try
            Dim st As String

            st = "DELETE PRO_PROFORMAS WHERE CIA_CODIGO=:CIA_CODIGO AND PRO_NUMERO=:PRO_NUMERO"

            Dim cmd As New OracleCommand(st, cnn)
            cmd.Parameters.AddWithValue("CIA_CODIGO", m_CompaniaNet.Codigo & "")
            cmd.Parameters.AddWithValue("PRO_NUMERO", strCodigo)

            cnn.Open()
            ' The Finally block closes the shared connection even when the delete throws, so later
            ' Fill calls find it closed.
            Try
                cmd.ExecuteNonQuery()
            Finally
                cnn.Close()
            End Try

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub frmConInventariosPT_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    End Sub

    Private Sub frmConInventariosPT_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call CargarDatos()
    End Sub

    Private Sub toolRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolRefrescar.Click
        Call CargarDatos()
    End Sub

    Private Sub NavBarControl1_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavBarControl1.LinkClicked
        ' With no focused row, DR is Nothing and DR.Item throws. The catch then leaves BTCT_ID
        ' empty.
        Dim DR As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)

        Dim BTCT_ID As String = ""
        Try
            BTCT_ID = DR.Item(0)
        Catch ex As Exception
            BTCT_ID = ""
        End Try

        ' The link caption text picks the action, so captions must match these strings exactly.
        ' Several cases do nothing.
        Select Case e.Link.Caption

            Case "Adicionar OT"

            Case "Editar"

            Case "Eliminar"
                Call MensajeEliminar()


            Case "Imprimir"
                grd.ShowPrintPreview()

            Case "Exportar"


            Case "Refrescar"
                Call CargarDatos()

            Case "Cerrar"
                Me.Close()

        End Select

    End Sub

    Private Sub toolImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolImprimir.Click
        frmImprimirReportes.NuevoStr = strSQL
        Variables.cnn = cnn
        frmImprimirReportes.ShowDialog()
    End Sub

    Private Sub toolEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolEliminar.Click
        Call MensajeEliminar()
    End Sub

    Private Sub MensajeEliminar()
        Dim DR As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        ' An empty grid or a missing focus exits without prompting.
        If DR Is Nothing Then Exit Sub

        'Confirmamos el mensaje para eliminar
        If MsgBox("Esta seguro de eliminar el registro?", MsgBoxStyle.OkCancel, "Mensaje") = MsgBoxResult.Ok Then

            ' Column 0 of the row, as text, becomes the number used by the delete.
            Call EliminarDatos(DR.Item(0).ToString)

            Call CargarDatos()
        End If
    End Sub

    Private Sub toolEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolEditar.Click
        Dim DR As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)

        Dim BTCT_ID As String = ""
        Try
            BTCT_ID = DR.Item(0)
        Catch ex As Exception
            BTCT_ID = ""
        End Try

        Try
            ' The mode "E" and the id go on the default form instance before it opens modally. An
            ' empty id still opens the form.
            frmAddOrdenTrabajo.m_NuevoModifica = "E"
            frmAddOrdenTrabajo.m_ModificaNro = BTCT_ID

            frmAddOrdenTrabajo.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Sub
End Class
