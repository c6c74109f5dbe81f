' Shows the exit and entry movements of one item in the current company as rows of a grid. The
' caller sets ModificaNro to the item code before the form loads. The Load handler then builds an
' in-memory table bound to the grid and fills it from one query over both movement tables.
Imports Cdatos
Imports clsOtros
Imports DevExpress.XtraEditors

Public Class frmConMovimientosArticulos
    Inherits DevExpress.XtraEditors.XtraForm
    Dim objCdatos As New clsAltasBajas
    ''' <summary>
    ''' CrearTemporal builds this table and CargarDatos fills it, so CrearTemporal must run first.
    ''' </summary>
    Private Tempo As DataTable
    Private TempColum As DataRow
    Public m_NuevoModifica As String = ""
    Public m_ModificaNro As String = ""

    Public Property NuevoModifica() As String
        Get
            Return m_NuevoModifica
        End Get
        Set(ByVal value As String)
            m_NuevoModifica = value
        End Set
    End Property
    ''' <summary>
    ''' Holds the item code whose movements are listed. It is read only once, when the form loads.
    ''' </summary>
    Public Property ModificaNro() As String
        Get
            Return m_ModificaNro
        End Get
        Set(ByVal value As String)
            m_ModificaNro = value
        End Set
    End Property

    Private Sub CrearTemporal()
        Tempo = New DataTable
        With Tempo.Columns
            .Add("TIPOX", GetType(String))
            .Add("TIPO", GetType(String))
            .Add("NUMERO", GetType(Integer))
            .Add("FECHA", GetType(Date))
            .Add("CANTIDAD", GetType(Double))
        End With
        ' The grid is bound before any rows exist, so rows added later show without rebinding.
        grd.DataSource = Tempo
    End Sub

    Private Sub frmConMovimientosArticulos_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CrearTemporal()
        CargarDatos(m_ModificaNro)
    End Sub

    Private Sub CargarDatos(ByVal strCodigo As String)
        Dim _dataSet As New DataSet
        Dim strMySql As String
        Dim intRowsCounts As Integer
        ' The WHERE test on B.INV_CODIGO drops any header without a matching detail row, even
        ' though the joins are LEFT.
        Try
            ' UNION ALL keeps duplicate rows, so two identical movements (same direction, type,
            ' number, date and quantity) each show. Single quotes in the item code are
            ' doubled to keep it inside the literal.
            strMySql = "SELECT 'SALIDA' AS TIPOX,a.tip_codigo,A.sal_numero,a.sal_fecha,b.sal_cantidad FROM SAL_SALIDAS A" & _
             " LEFT JOIN SAL_DETALLE B ON A.CIA_CODIGO=B.CIA_CODIGO AND A.SAL_NUMERO=B.SAL_NUMERO" & _
             " WHERE A.CIA_CODIGO='" & ClassOtros.m_CompaniaNet.Codigo & "' AND B.INV_CODIGO='" & Replace(strCodigo, "'", "''") & _
             "'" & _
             "UNION ALL " & _
             "SELECT 'ENTRADA' AS TIPOX,A.TIP_CODIGO,A.ENT_NUMERO,A.ENT_FECHA,B.ENT_CANTIDAD FROM ENT_ENTRADAS A" & _
             " LEFT JOIN ENT_DETALLE B ON A.CIA_CODIGO=B.CIA_CODIGO AND A.ENT_NUMERO=B.ENT_NUMERO" & _
             " WHERE A.CIA_CODIGO='" & ClassOtros.m_CompaniaNet.Codigo & "' AND B.INV_CODIGO='" & Replace(strCodigo, "'", "''") & "'"
            _dataSet = New DataSet
            _dataSet = objCdatos.Consultar(strMySql, 4)
            For intRowsCounts = 0 To _dataSet.Tables(0).Rows.Count - 1
                TempColum = Tempo.NewRow
                TempColum("TIPOX") = _dataSet.Tables(0).Rows(intRowsCounts).Item("TIPOX").ToString()
                TempColum("TIPO") = _dataSet.Tables(0).Rows(intRowsCounts).Item("TIP_CODIGO").ToString()
                ' A UNION takes its column names from its first SELECT, so entry rows also arrive
                ' under SAL_NUMERO, SAL_FECHA and SAL_CANTIDAD. Each string is converted to its
                ' column's type when assigned.
                TempColum("NUMERO") = _dataSet.Tables(0).Rows(intRowsCounts).Item("SAL_NUMERO").ToString()
                TempColum("FECHA") = _dataSet.Tables(0).Rows(intRowsCounts).Item("SAL_FECHA").ToString()
                TempColum("CANTIDAD") = _dataSet.Tables(0).Rows(intRowsCounts).Item("SAL_CANTIDAD").ToString()
                Tempo.Rows.Add(TempColum)
            Next
        Catch ex As Exception
            ' Any error, including a failed conversion, ends the loop, and the rows already added
            ' stay in the grid.
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
