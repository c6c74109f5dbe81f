' Builds and fills the order form's in-memory detail table: CrearTemporalOrden creates TempoOrden
' with its typed columns and binds it to the grid. It must run before LoadDetalleSolicitud, which
' appends a row per pending request line and then recalculates totals through CalcularMontos. Each
' loaded row is priced by BuscarPrecioAnterior from the item's latest order. The editor button
' writes a looked-up item's code and name into the focused grid row.
Imports PRD_ORDENTRABAJO.Variables
Imports clsOtros.ClassOtros

Partial Public Class frmAddOrdenCompra
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub LoadDetalleSolicitud()
        Dim ds As DataSet = New DataSet()
        Dim strSql As String
        Dim i As Integer = 0

        Try
            strSql = "SELECT A.SOLI_CODIGO,A.SOLI_DESCRIPCION,A.SOLI_CANTIDAD,A.SOLI_NRO " & _
                     "FROM INV_SOLICITUD_COMPRA_DETALLE A " & _
                     "WHERE A.SOLI_CIA_CODIGO='" & m_CompaniaNet.Codigo & "' AND A.SOLI_NRO=" & _
                     CLng(Val(txtNroSolicitud.Text.Trim())) & " AND SOLI_ORD_COMPRA=0"

            ds = New DataSet()
            ds = objCdatos.Consultar(strSql, 4)

            For i = 0 To ds.Tables(0).Rows.Count - 1

                TempColumOrden = TempoOrden.NewRow
                TempColumOrden("INV_CODIGO") = ds.Tables(0).Rows(i)("SOLI_CODIGO")
                TempColumOrden("INV_NOMBRE") = ds.Tables(0).Rows(i)("SOLI_DESCRIPCION").ToString
                TempColumOrden("ORD_NOTAS") = ""
                ' The string is converted by the DataTable into the Double column type.
                TempColumOrden("ORD_CANTIDAD") = ds.Tables(0).Rows(i)("SOLI_CANTIDAD").ToString
                TempColumOrden("ORD_COSTO") = BuscarPrecioAnterior(CStr(ds.Tables(0).Rows(i)("SOLI_CODIGO")))
                TempColumOrden("ORD_PORC_DESC") = 0
                ' Total is quantity times cost, with the discount not applied; for example 5 units
                ' at 2.5 give 12.5.
                TempColumOrden("ORD_TOTAL") = NZ(TempColumOrden("ORD_CANTIDAD"), 0) * NZ(TempColumOrden("ORD_COSTO"), 0)
                TempColumOrden("SOLI_NRO") = ds.Tables(0).Rows(i)("SOLI_NRO").ToString

                TempoOrden.Rows.Add(TempColumOrden)
            Next
            CalcularMontos()

        Catch ex As Exception
            ' Rows added before a failure stay in TempoOrden, and CalcularMontos is then skipped.
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub CrearTemporalOrden()
        TempoOrden = New DataTable
        With TempoOrden.Columns
            .Add("INV_CODIGO", GetType(System.String))
            .Add("INV_NOMBRE", GetType(System.String))
            .Add("ORD_NOTAS", GetType(System.String))
            .Add("ORD_CANTIDAD", GetType(System.Double))
            .Add("ORD_COSTO", GetType(System.Double))
            .Add("ORD_PORC_DESC", GetType(System.Double))
            .Add("ORD_TOTAL", GetType(System.Double))
            .Add("SOLI_NRO", GetType(System.Int32))
        End With
        grd.DataSource = TempoOrden
    End Sub

    Private Sub Editor_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles Editor.ButtonClick
        Dim ldrFilaSeleccionada As Integer = 0

        ' Captured before the dialog opens so the result goes to the row that was focused when the
        ' button was pressed.
        ldrFilaSeleccionada = GridView1.FocusedRowHandle

        Dim frmBusqueda As New clsFind.frmBusqueda

        frmBusqueda.m_Tablas = "VIS_CONSUL_UNIMEDIDAOC"
        frmBusqueda.m_Condicion = "CIA_CODIGO='" & m_CompaniaNet.Codigo & "'"
        frmBusqueda.m_Columnas = "INV_CODIGO AS Codigo,INV_NOMBRE AS Descripcion,UNI_NOMBRE AS Unidad," & _
                                 "INV_MODELO AS Presentacion,INV_ESPECIALES_DESCRIPCION AS Composicion," & _
                                 "INV_PRECIO AS Precio, INV_DISPONIBLE AS Stock"

        frmBusqueda.ShowDialog()

        If Not frmBusqueda.Cancelo Then
            ' Indexes 0 and 1 match the first two columns listed in m_Columnas, Codigo and
            ' Descripcion.
            GridView1.SetRowCellValue(ldrFilaSeleccionada, "INV_CODIGO", frmBusqueda.ObtenerValorRetorno()(0))
            GridView1.SetRowCellValue(ldrFilaSeleccionada, "INV_NOMBRE", frmBusqueda.ObtenerValorRetorno()(1))
        End If

        frmBusqueda.Dispose()
    End Sub

    Private Function BuscarPrecioAnterior(ByVal strCodigo As String) As Double
        Dim ds As DataSet = New DataSet()
        Dim strSql As String
        ' Doubling single quotes keeps the code inside the SQL string literal.
        Dim strCodigoSeguro As String = Replace(strCodigo, "'", "''")

        ' Takes the cost from the highest ORD_NUMERO that contains this item code.
        strSql = "Select ord_costo from ord_orden_detalle where ORD_NUMERO in (select max(ORD_NUMERO) as ord_numero from ord_orden_detalle WHERE inv_codigo='" & strCodigoSeguro & "' ) and inv_codigo='" & strCodigoSeguro & "'"

        ds = New DataSet()
        ds = objCdatos.Consultar(strSql, 4)
        ' Any count other than exactly one falls through, and the function returns the Double
        ' default of 0.
        If ds.Tables(0).Rows.Count = 1 Then
            Return NZ(ds.Tables(0).Rows(0)("ORD_COSTO"), 0)
        End If
    End Function

    ''' <summary>
    ''' Totals are recomputed whenever the tax-included option changes.
    ''' </summary>
    Private Sub chkIncluyeIGV_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkIncluyeIGV.CheckedChanged
        CalcularMontos()
    End Sub

End Class
