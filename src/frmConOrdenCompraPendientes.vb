' Lists a company's purchase orders in a grid, either one row per order or one row per order line,
' and marks each as "En Espera" or "Atendida". On load, CrearTemporal builds the in-memory table
' bound to the grid, and only then does LoadDetalleSolicitud fill it. The navigation links set
' strTipo to choose the view before reloading. LoadDetalleSolicitud runs one header query, then
' asks ENT_ENTRADAS about each row to set its situation. The last query built is kept in strSql so
' that printing uses the same query as the current view.
Imports Controles.ControlesCY
Imports clsLogin.clsLogin
Imports System.Data.OracleClient
Imports Cdatos.CDatos
Imports Cdatos.clsAltasBajas
Imports clsFind.FindX


Public Class frmConOrdenCompraPendientes
    Dim objCdatos1 As New Cdatos.CDatos
    Dim objCdatos As New Cdatos.clsAltasBajas
    ''' <summary>
    ''' Shared with the print dialog through Variables.cnn, and used by the per-row entry lookups in
    ''' LoadDetalleSolicitud.
    ''' </summary>
    Dim cnn As New OracleConnection(objCdatos1.cadenaconexion)
    Private curFileName As String
    Public m_BodTipo As String = ""
    Public m_ModificaNro As String = "" ' Para saber si es un nuevo registro o edicion de un registro existente

#Region "Properties"
    ''' <summary>
    ''' determina el tipo de 
    ''' </summary>
    ''' <value></value>
    ''' <returns>Integer</returns>
    ''' <remarks>Variable interna de la clase</remarks>
    Public Property BobTipo() As Integer
        Get
            ' The string field is converted to Integer on read and back to text on write.
            Return m_BodTipo
        End Get
        Set(ByVal Value As Integer)
            m_BodTipo = Value
        End Set
    End Property
    Public Property ModificaNro() As String
        Get
            Return m_ModificaNro
        End Get
        Set(ByVal Value As String)
            m_ModificaNro = Value
        End Set
    End Property
#End Region

    Private Sub toolAdiciona_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolAdiciona.Click


    End Sub

    Private Sub frmConOrdenCompraPendientes_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    Private Sub frmConOrdenCompraPendientes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CrearTemporal()
        LoadDetalleSolicitud()

    End Sub

    Private Sub toolRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolRefrescar.Click
        LoadDetalleSolicitud()
    End Sub

    Private Sub NavBarControl1_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavBarControl1.LinkClicked
        ' If no row is focused, the lookup fails inside the Try and the code is left as an empty
        ' string.
        Dim drFila As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim strCodigo As String = ""
        Try
            strCodigo = drFila(0)
        Catch ex As Exception
            strCodigo = ""
        End Try
        ' The action is chosen by the link's exact caption text. A caption not listed here does
        ' nothing.
        Dim strOpcion As String = e.Link.Caption
        Select Case strOpcion
            Case "Normal"
                ' Switching view only changes strTipo. The reload then rebuilds the query, the
                ' column visibility and the rows for that mode.
                strTipo = 1
                LoadDetalleSolicitud()
            Case "Detallado"
                strTipo = 2
                LoadDetalleSolicitud()
            Case "Adicionar OT"
            Case "Editar"
            Case "Imprimir"
                grd.ShowPrintPreview()
            Case "Exportar"
            Case "Refrescar"
                LoadDetalleSolicitud()
            Case "Cerrar"
                Me.Close()
        End Select

    End Sub

    Private Sub toolImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolImprimir.Click
        ' The report receives the query of whichever view was last loaded. Load always builds one
        ' before the toolbar can be used.
        frmImprimirReportes.NuevoStr = strSql
        Variables.cnn = cnn
        frmImprimirReportes.ShowDialog()
    End Sub

    Private Sub toolEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolEliminar.Click

    End Sub

    Private Sub toolEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolEditar.Click

    End Sub

    ''' <summary>
    ''' Holds the columns of both views. The item, quantity, cost, line total and notes columns are
    ''' filled only in the detailed view, so in the normal view they stay empty.
    ''' </summary>
    Private Sub CrearTemporal()
        Tempo = New DataTable
        With Tempo.Columns
            .Add("ORD_NUMERO", Type.GetType("System.String"))
            .Add("ORD_FECHA", Type.GetType("System.DateTime"))
            .Add("ORD_FECHA_ENTREGA", Type.GetType("System.DateTime"))
            .Add("PRO_CODIGO", Type.GetType("System.String"))
            .Add("PRO_NOMBRE", Type.GetType("System.String"))
            .Add("ORD_MONEDA", Type.GetType("System.String"))
            .Add("ORD_TOTAL", Type.GetType("System.Double"))
            .Add("ORD_FORMA_PAGO", Type.GetType("System.String"))
            .Add("ORD_TIPO_OC", Type.GetType("System.String"))
            .Add("ORD_ESTADO", Type.GetType("System.String"))
            .Add("ENT_NUMERO", Type.GetType("System.String"))
            .Add("ORD_SITUACION", Type.GetType("System.String"))
            .Add("INV_CODIGO", Type.GetType("System.String"))
            .Add("INV_NOMBRE", Type.GetType("System.String"))
            .Add("ORD_NOTAS", Type.GetType("System.String"))
            .Add("ORD_CANTIDAD", Type.GetType("System.Double"))
            .Add("ORD_COSTO", Type.GetType("System.Double"))
            .Add("ORD_TOTALD", Type.GetType("System.Double"))
        End With
        ' The table is bound once here. Later reloads clear and refill this same instance, so the
        ' grid binding never has to be reset.
        grd.DataSource = Tempo
    End Sub

    Dim Tempo As DataTable
    Dim TempColum As DataRow
    ''' <summary>
    ''' 1 selects the per-order view and 2 the per-line view. Only the navigation links change it.
    ''' </summary>
    Dim strTipo As Integer = 1
    Dim strSql As String

    ''' <summary>
    ''' Builds the query for the current mode, shows the matching grid columns and restores the
    ''' saved layout. It then copies each result row into Tempo with its situation worked out. It
    ''' needs CrearTemporal to have run first.
    ''' </summary>
    Private Sub LoadDetalleSolicitud()
        Dim ds As New DataSet
        Dim dt As New DataSet
        Dim str As String = ""
        Try
            Select Case strTipo
                Case 1
                    strSql = "SELECT A.*,B.FAC_NOMBRETIPOPAGO,C.PRO_NOMBRE FROM ORD_ORDEN_COMPRA A" & _
                    " LEFT JOIN TIP_TIPO_PAGO B ON A.ORD_FORMA_PAGO=B.FAC_TIPOPAGO" & _
                    " LEFT JOIN PRO_PROVEEDOR C ON A.CIA_CODIGO=C.CIA_CODIGO AND A.PRO_CODIGO=C.PRO_CODIGO" & _
                    " WHERE A.CIA_CODIGO='" & clsOtros.ClassOtros.m_CompaniaNet.Codigo & "' ORDER BY ORD_NUMERO DESC"
                    GridColumn3.Visible = True
                    GridColumn4.Visible = True
                    GridColumn7.Visible = True
                    GridColumn8.Visible = True
                    GridColumn9.Visible = True
                    GridColumn10.Visible = True
                    GridColumn12.Visible = True
                    GridColumn13.Visible = False
                    GridColumn14.Visible = False
                    GridColumn15.Visible = False
                    GridColumn16.Visible = False
                    GridColumn17.Visible = False
                    ' The layout file is read from the current directory after the visibility
                    ' settings are made, so the saved layout can override them.
                    GridView1.RestoreLayoutFromXml(My.Computer.FileSystem.CurrentDirectory & "\gvOCNormal.xml")
                Case 2
                    ' The left join to the detail table gives one row per order line. For example,
                    ' an order with 3 lines shows as 3 grid rows that repeat the header. An order
                    ' with no lines still appears once, with empty detail fields. D.ORD_TOTAL is
                    ' aliased so that it is not confused with the header total.
                    strSql = "SELECT A.*,B.FAC_NOMBRETIPOPAGO,C.PRO_NOMBRE,D.*,E.INV_NOMBRE,D.ORD_TOTAL AS ORD_TOTALD" & _
                    " FROM ORD_ORDEN_COMPRA A" & _
                    " LEFT JOIN TIP_TIPO_PAGO B ON A.ORD_FORMA_PAGO=B.FAC_TIPOPAGO" & _
                    " LEFT JOIN PRO_PROVEEDOR C ON A.CIA_CODIGO=C.CIA_CODIGO AND A.PRO_CODIGO=C.PRO_CODIGO" & _
                    " LEFT JOIN ORD_ORDEN_DETALLE D ON A.CIA_CODIGO=D.CIA_CODIGO AND A.ORD_NUMERO=D.ORD_NUMERO" & _
                    " LEFT JOIN INV_INVENTARIO E ON D.CIA_CODIGO=E.CIA_CODIGO AND D.INV_CODIGO=E.INV_CODIGO" & _
                    " WHERE A.CIA_CODIGO='" & clsOtros.ClassOtros.m_CompaniaNet.Codigo & "' ORDER BY A.ORD_NUMERO DESC"
                    GridColumn3.Visible = False
                    GridColumn4.Visible = False
                    GridColumn7.Visible = False
                    GridColumn8.Visible = False
                    GridColumn9.Visible = False
                    GridColumn10.Visible = False
                    GridColumn12.Visible = False
                    GridColumn13.Visible = True
                    GridColumn14.Visible = True
                    GridColumn15.Visible = True
                    GridColumn16.Visible = True
                    GridColumn17.Visible = True
                    GridView1.RestoreLayoutFromXml(My.Computer.FileSystem.CurrentDirectory & "\gvOCDetalle.xml")
            End Select
            ds = objCdatos.Consultar(strSql, 4)
            ' Clearing removes only the rows, keeping the columns and the binding, so a refresh
            ' does not duplicate orders.
            Tempo.Clear()
            For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
                ' An order that an entry (ENT_ENTRADAS) has received is "Atendida".
                Dim daEntrada As New OracleDataAdapter("SELECT ENT_NUMERO FROM ENT_ENTRADAS WHERE CIA_CODIGO=:cia AND ORD_NUMERO=:orden", cnn)
                daEntrada.SelectCommand.Parameters.AddWithValue("cia", clsOtros.ClassOtros.m_CompaniaNet.Codigo)
                daEntrada.SelectCommand.Parameters.AddWithValue("orden", ds.Tables(0).Rows(i)("ORD_NUMERO").ToString)
                dt = New DataSet
                daEntrada.Fill(dt)
                ' Only the first matching entry number is taken. If any entry exists, the order is
                ' "Atendida"; if none exists, str is empty and the order is "En Espera".
                str = If(dt.Tables(0).Rows.Count > 0, dt.Tables(0).Rows(0)("ENT_NUMERO").ToString, "")
                TempColum = Tempo.NewRow
                TempColum("ORD_NUMERO") = ds.Tables(0).Rows(i)("ORD_NUMERO")
                TempColum("ORD_FECHA") = ds.Tables(0).Rows(i)("ORD_FECHA")
                TempColum("ORD_FECHA_ENTREGA") = ds.Tables(0).Rows(i)("ORD_FECHA_ENTREGA")
                TempColum("PRO_CODIGO") = ds.Tables(0).Rows(i)("PRO_CODIGO").ToString
                TempColum("PRO_NOMBRE") = ds.Tables(0).Rows(i)("PRO_NOMBRE").ToString
                TempColum("ORD_MONEDA") = ds.Tables(0).Rows(i)("ORD_MONEDA").ToString
                ' Goes through Variables.NZ with 0 as the second argument, as the other numeric
                ' columns do.
                TempColum("ORD_TOTAL") = Variables.NZ(ds.Tables(0).Rows(i)("ORD_TOTAL"), 0)
                TempColum("ORD_FORMA_PAGO") = ds.Tables(0).Rows(i)("FAC_NOMBRETIPOPAGO").ToString
                TempColum("ORD_TIPO_OC") = ds.Tables(0).Rows(i)("ORD_TIPO_OC").ToString
                TempColum("ORD_ESTADO") = ds.Tables(0).Rows(i)("ORD_ESTADO").ToString
                ' This value comes from the order row itself. ORD_SITUACION below depends instead
                ' on the separate ENT_ENTRADAS lookup.
                TempColum("ENT_NUMERO") = ds.Tables(0).Rows(i)("ENT_NUMERO").ToString
                TempColum("ORD_SITUACION") = IIf(str = "", "En Espera", "Atendida")
                ' These fields exist only in the detailed query's result, so reading them in the
                ' normal view would fail.
                If strTipo = 2 Then
                    TempColum("INV_CODIGO") = ds.Tables(0).Rows(i)("INV_CODIGO").ToString
                    TempColum("INV_NOMBRE") = ds.Tables(0).Rows(i)("INV_NOMBRE").ToString
                    TempColum("ORD_CANTIDAD") = Variables.NZ(ds.Tables(0).Rows(i)("ORD_CANTIDAD"), 0)
                    ' D.ORD_COSTO, the line cost, comes second to A.ORD_COSTO, so the adapter names it ORD_COSTO1.
                    TempColum("ORD_COSTO") = Variables.NZ(ds.Tables(0).Rows(i)("ORD_COSTO1").ToString, 0)
                    TempColum("ORD_TOTALD") = Variables.NZ(ds.Tables(0).Rows(i)("ORD_TOTALD").ToString, 0)
                    TempColum("ORD_NOTAS") = ds.Tables(0).Rows(i)("ORD_NOTAS").ToString
                End If
                Tempo.Rows.Add(TempColum)
            Next
        Catch ex As Exception
            ' Any error ends the loop and shows its message. If it happens after Tempo.Clear, the
            ' rows already added stay in the grid; if it happens earlier, the previous rows
            ' remain.
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
