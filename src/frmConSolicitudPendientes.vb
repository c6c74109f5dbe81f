' Shows the current company's rows from INV_SOLICITUD_COMPRA in a grid, each with the order
' numbers that reference it. On load it first builds an in-memory table bound to the grid, then
' fills it. The refresh button and the Refrescar link re-run the fill, which clears the table
' first. The main query text is kept so the print button can pass it, with the connection, to the
' report dialog.
Imports System
Imports System.Data
Imports Cdatos
Imports System.Data.OracleClient
Public Class frmConSolicitudPendientes
    Inherits DevExpress.XtraEditors.XtraForm
    Dim objCdatos1 As New Cdatos.CDatos
    Dim objCdatos As New Cdatos.clsAltasBajas
    ''' <summary>
    ''' Built from the connection string when the form is created and not opened here; it is handed
    ''' to the report dialog through Variables.cnn.
    ''' </summary>
    Dim cnn As New OracleConnection(objCdatos1.cadenaconexion())
    Dim strConsulta As String
    ''' <summary>
    ''' The backing field is a String, so the value goes through implicit conversion in both
    ''' directions.
    ''' </summary>
    Public Property BobTipo() As Integer
        Get
            Return m_BodTipo
        End Get
        Set(ByVal value As Integer)
            m_BodTipo = value
        End Set
    End Property
    Public m_BodTipo As String = ""
    Public Property ModificaNro() As String
        Get
            Return m_ModificaNro
        End Get
        Set(ByVal value As String)
            m_ModificaNro = value
        End Set
    End Property
    Public m_ModificaNro As String = ""
    Dim curFileName As String
    Private Sub toolAdiciona_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolAdiciona.Click
    End Sub
    Private Sub frmConSolicitudPendientes_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub
    Private Sub frmConSolicitudPendientes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Order matters: the fill clears and adds rows to Tempo, so the table must already exist.
        Call CrearTemporal()
        Call LoadDetalleSolicitud()
    End Sub
    Private Sub toolRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolRefrescar.Click
        Call LoadDetalleSolicitud()
    End Sub
    Private Sub NavBarControl1_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavBarControl1.LinkClicked
        ' If no row is focused or the first cell can't be read, row_id falls back to an empty
        ' string.
        Dim Registro As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim row_id As String = ""
        Try
            row_id = Registro(0)
        Catch ex As Exception
            row_id = ""
        End Try
        ' The action is chosen by the link's caption text, so a renamed link stops matching. Only
        ' Imprimir, Refrescar and Cerrar do anything.
        Select Case e.Link.Caption
            Case Is = "Adicionar OT"
            Case Is = "Editar"
            Case Is = "Imprimir"
                grd.ShowPrintPreview()
            Case Is = "Exportar"
            Case Is = "Refrescar"
                Call LoadDetalleSolicitud()
            Case Is = "Cerrar"
                Me.Close()
        End Select
    End Sub
    Private Sub toolImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolImprimir.Click
        ' strConsulta stays unset until a fill has reached its first query.
        frmImprimirReportes.NuevoStr = strConsulta
        Variables.cnn = cnn
        Call frmImprimirReportes.ShowDialog()
    End Sub
    Private Sub toolEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolEliminar.Click
    End Sub
    Private Sub toolEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolEditar.Click
    End Sub
    Private Tempo As DataTable
    Private TempColum As DataRow
    ''' <summary>
    ''' The grid is bound to this table once, so later fills change only its rows.
    ''' </summary>
    Private Sub CrearTemporal()
        Dim miColum As DataColumnCollection
        Tempo = New DataTable
        miColum = Tempo.Columns
        miColum.Add("SOLI_NRO", GetType(String))
        miColum.Add("SOLI_FECHA", GetType(Date))
        miColum.Add("SOLI_SOLICITANTE", GetType(String))
        miColum.Add("AREA_NOMBRE", GetType(String))
        miColum.Add("ORD_NUMERO", GetType(String))
        miColum.Add("SOLI_TIPO", GetType(String))
        miColum.Add("SOLI_ESTADO", GetType(String))
        miColum.Add("SOLI_SITUACION", GetType(String))
        miColum = Nothing
        grd.DataSource = Tempo
    End Sub
    Private Sub LoadDetalleSolicitud()
        Dim consulta As String
        Dim con As New DataSet
        Dim conA As New DataSet
        Dim Situacion As String = ""
        Try
            Tempo.Rows.Clear()
            ' The company code is joined straight into the SQL text.
            consulta = "SELECT A.* FROM INV_SOLICITUD_COMPRA A WHERE A.SOLI_CIA_CODIGO='" & clsOtros.ClassOtros.m_CompaniaNet.Codigo & "'"
            con = objCdatos.Consultar(consulta, 4)
            strConsulta = consulta
            For i As Integer = 0 To con.Tables(0).Rows.Count - 1
                Situacion = ""
                ' One extra query runs per request. SOLI_NRO is inserted without quotes.
                consulta = "SELECT ORD_NUMERO FROM ORD_ORDEN_DETALLE WHERE CIA_CODIGO='" & clsOtros.ClassOtros.m_CompaniaNet.Codigo & "' AND " & "SOLI_NRO=" & con.Tables(0).Rows(i)("SOLI_NRO")
                conA = objCdatos.Consultar(consulta, 4)
                For II As Integer = 0 To conA.Tables(0).Rows.Count - 1
                    ' The order numbers are joined with commas. For example, 10, 11 and 12 give
                    ' "10,11,12", and a single 10 gives "10".
                    Situacion &= conA.Tables(0).Rows(II)("ORD_NUMERO") & IIf(conA.Tables(0).Rows.Count = 1, "", IIf(II = conA.Tables(0).Rows.Count - 1, "", ","))
                Next
                TempColum = Tempo.NewRow
                TempColum.Item("SOLI_NRO") = con.Tables(0).Rows(i)("SOLI_NRO")
                ' The text form of the date is stored in a Date column, so the DataTable converts
                ' it back.
                TempColum.Item("SOLI_FECHA") = con.Tables(0).Rows(i)("SOLI_FECHA").ToString
                TempColum.Item("SOLI_SOLICITANTE") = con.Tables(0).Rows(i)("SOLI_SOLICITANTE").ToString
                TempColum.Item("AREA_NOMBRE") = ""
                TempColum.Item("ORD_NUMERO") = Situacion
                TempColum.Item("SOLI_TIPO") = con.Tables(0).Rows(i)("SOLI_TIPO")
                TempColum.Item("SOLI_ESTADO") = con.Tables(0).Rows(i)("SOLI_ESTADO")
                ' A request with no linked orders shows "En Espera", and any linked order makes it
                ' "Atendida".
                TempColum.Item("SOLI_SITUACION") = IIf(Situacion = "", "En Espera", "Atendida")
                Tempo.Rows.Add(TempColum)
            Next
        Catch ex As Exception
            ' Any failure ends the fill with a message box, and rows already added stay in the
            ' grid.
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
