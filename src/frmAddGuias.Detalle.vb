' Manages the detail lines of the guide entry form. Articles are picked into the in-memory
' TempoGuia table, which is bound to the grid. Line totals and the two-currency summary are
' recomputed as cells change, and the guide is written to the database. GuardarDetalle replaces
' the guide's stored lines with the table's rows. GeneraSalida writes an inventory exit header and
' then, only when that insert reports 1, one SAL_DETALLE line per grid row under the same
' intCosecutivoSal number. GuardarFacturasCXC records a receivable from the summary boxes that
' CalcularMontos fills, so those must be computed before it runs.
Imports clsOtros.ClassOtros

Partial Public Class frmAddGuias
    Inherits DevExpress.XtraEditors.XtraForm

#Region "GUARDAR"
    ''' <summary>
    ''' Builds the whole statement list first and hands it to GuardarTodo in one call. Returns True
    ''' only when GuardarTodo returns 1, and returns False with a message on an empty grid or on any
    ''' exception.
    ''' </summary>
    Public Function GuardarDetalle() As Boolean
        Dim tablamedida As System.Data.DataSet
        Dim i As Integer
        Dim Sql As String
        Dim strUNOM, StrSql1 As String
        If GridView1.RowCount = 0 Then
            Msgx.Mensaje("No hay ningun registro en el detalle")
            Return False
        End If
        Dim MyRow As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim Sentencias As New List(Of String)
        Try
            GridView1.MoveFirst()
            ' The guide's stored lines are deleted first and all of TempoGuia is inserted again,
            ' so saving the same guide twice does not duplicate lines. All of it runs in one
            ' transaction, so a failed line leaves the stored lines as they were.
            Sql = "DELETE FAC_DETALLE_GUIA WHERE CIA_CODIGO='" & TextoSql(m_CompaniaNet.Codigo) & "' AND FAC_GUIA_NUMERO='" & TextoSql(txtNroGuia.Text.Trim) & "'"
            Sentencias.Add(Sql)
            ' Reads TempoGuia directly rather than the grid, so lines are saved in table order
            ' whatever sort the grid shows. DET_NROITEM gets the zero-based index i, so the third
            ' row is stored as item 2.
            For i = 0 To TempoGuia.Rows.Count - 1
                ' Lines added by BuscarArticulos carry only UNI_NOMBRE and no UNI_CODIGO, so this
                ' lookup by unit name within the company is what supplies their unit code.
                StrSql1 = "SELECT UNI_CODIGO FROM UNI_MEDIDA WHERE CIA_CODIGO='" & TextoSql(m_CompaniaNet.Codigo) & "' AND UNI_NOMBRE ='" & TextoSql(TempoGuia.Rows(i)("UNI_NOMBRE").ToString.Trim) & "'"
                tablamedida = New System.Data.DataSet
                tablamedida = objCdatos.Consultar(StrSql1, 4)
                ' strUNOM keeps the line's own unit code unless the unit name matches exactly one UNI_MEDIDA row.
                strUNOM = NSV(TempoGuia.Rows(i)("UNI_CODIGO"), "")
                If tablamedida.Tables(0).Rows.Count = 1 Then
                    strUNOM = NSV(tablamedida.Tables(0).Rows(0)("UNI_CODIGO"), "")
                End If
                ' Quantity, production number, price and total go in unquoted as numbers. Codes,
                ' names and the purchase order are quoted after passing through TextoSql.
                Sql = "INSERT INTO FAC_DETALLE_GUIA ( CIA_CODIGO, FAC_GUIA_NUMERO,INV_CODIGO,DET_CANTIDAD,UNI_CODIGO,INV_NOMBRE,PRO_NUMERO,DET_PRECIO,DET_TOTAL, PRO_OC,DET_NROITEM,TIPO_PRODUCTO) VALUES " & _
                "('" & TextoSql(m_CompaniaNet.Codigo) & "','" & TextoSql(txtNroGuia.Text.Trim) & "','" & TextoSql(TempoGuia.Rows(i)("INV_CODIGO")) & "'," & _
                NZ(TempoGuia.Rows(i)("DET_CANTIDAD"), 0) & ",'" & TextoSql(strUNOM.Trim) & "','" & TextoSql(TempoGuia.Rows(i)("INV_NOMBRE")) & "'," & NZ(TempoGuia.Rows(i)("PRO_NUMERO"), 0) & _
                "," & NZ(TempoGuia.Rows(i)("DET_PRECIO").ToString, 0) & "," & NZ(TempoGuia.Rows(i)("DET_TOTAL").ToString, 0) & ",'" & _
                TextoSql(TempoGuia.Rows(i)("PRO_OC").ToString) & "'," & i & ",'" & TextoSql(TempoGuia.Rows(i)("TIPO_PRODUCTO")) & "')"
                Sentencias.Add(Sql)
            Next

            Return objCdatos.GuardarTodo(Sentencias) = 1
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Doubles every single quote so the value fits inside a quoted SQL literal, e.g. ab'c becomes
    ''' ab''c. Convert.ToString turns Nothing and DBNull into an empty string.
    ''' </summary>
    Private Shared Function TextoSql(ByVal valor As Object) As String
        Return Convert.ToString(valor).Replace("'", "''")
    End Function

    ''' <summary>
    ''' Recreates the detail table from scratch and binds it to the grid, so earlier lines are
    ''' dropped and grid edits write straight into the rows that GuardarDetalle and CalcularMontos
    ''' read. DET_CANTIDAD, DET_PRECIO and DET_TOTAL are Double so the multiplication in
    ''' GridView1_CellValueChanged works on numbers.
    ''' </summary>
    Private Sub CrearTemporalGuia()
        TempoGuia = New System.Data.DataTable
        With TempoGuia.Columns
            .Add("INV_CODIGO", System.Type.GetType("System.String"))
            .Add("INV_NOMBRE", System.Type.GetType("System.String"))
            .Add("UNI_CODIGO", System.Type.GetType("System.String"))
            .Add("UNI_NOMBRE", System.Type.GetType("System.String"))
            .Add("DET_CANTIDAD", System.Type.GetType("System.Double"))
            .Add("FAC_TALLA", System.Type.GetType("System.Double"))
            .Add("COL_CODIGO", System.Type.GetType("System.Double"))
            .Add("COL_NOMBRE", System.Type.GetType("System.String"))
            .Add("DET_PRECIO", System.Type.GetType("System.Double"))
            .Add("DET_TOTAL", System.Type.GetType("System.Double"))
            .Add("PRO_NUMERO", System.Type.GetType("System.Int32"))
            .Add("INV_MODELO", System.Type.GetType("System.Int32"))
            .Add("PRO_OC", System.Type.GetType("System.String"))
            .Add("TIPO_PRODUCTO", System.Type.GetType("System.String"))
            .Add("INV_DISPONIBLE", System.Type.GetType("System.Double"))
        End With
        grd.DataSource = TempoGuia
    End Sub

#End Region

    ''' <summary>
    ''' The grid's button editor opens the article search.
    ''' </summary>
    Private Sub edito_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles edito.ButtonClick

        BuscarArticulos()
    End Sub

    ''' <summary>
    ''' Offers only articles of the current company with INV_DISPONIBLE above 0, and on acceptance
    ''' appends one TempoGuia line per row of TempoPublic. New lines copy code, full name, unit name
    ''' and available stock, and take both order numbers from the header boxes. Quantity, price,
    ''' total and unit code stay empty until edited or saved.
    ''' </summary>
    Private Sub BuscarArticulos()
        Dim rowid As Integer = 0
        Dim i As Integer = 0
        rowid = GridView1.FocusedRowHandle
        Dim Importar As New frmBuscarArticulo()
        Importar.m_Tablas = "VIS_CONSUL_UNIMEDIDA1"
        Importar.m_Condicion = "CIA_CODIGO='" & m_CompaniaNet.Codigo & "' AND INV_DISPONIBLE>0"
        Importar.m_Columnas = "INV_CODIGO,COMPLETO,UNI_NOMBRE,INV_PRECIO, INV_DISPONIBLE,MAR_NOMBRE,MOD_NOMBRE,OTR_NOMBRE,COL_NOMBRE,TAL_NOMBRE"
        Importar.ShowDialog()
        If Importar.Cancelo = False Then
            For i = 0 To TempoPublic.Rows.Count - 1
                TempColumGuia = TempoGuia.NewRow
                TempColumGuia.Item("INV_CODIGO") = TempoPublic.Rows(i)("INV_CODIGO").ToString
                TempColumGuia.Item("INV_NOMBRE") = TempoPublic.Rows(i)("COMPLETO").ToString
                TempColumGuia.Item("UNI_NOMBRE") = TempoPublic.Rows(i)("UNI_NOMBRE").ToString
                ' Val reads the leading number of the text, so 12A gives 12 and an empty box gives
                ' 0.
                TempColumGuia.Item("PRO_NUMERO") = Val(txtOrdenProduccion.Text.Trim)
                TempColumGuia.Item("PRO_OC") = txtOrdenCompra.Text.Trim.ToString
                TempColumGuia.Item("INV_DISPONIBLE") = TempoPublic.Rows(i)("INV_DISPONIBLE").ToString
                TempoGuia.Rows.Add(TempColumGuia)
            Next
        End If
        Importar.Dispose()
    End Sub

    ''' <summary>
    ''' Takes the company's highest SAL_NUMERO plus one, padded to three digits (7 becomes 007), and
    ''' keeps it in intCosecutivoSal for the detail lines. The header stores the guide number as
    ''' SAL_FACTURA and the production order as SAL_GUIA, uses fixed codes 'SAV' and 'V', and takes
    ''' its inclusion date from SYSDATE.
    ''' </summary>
    Private Sub GeneraSalida()
        Dim SqlA As String
        Dim strSql As String
        strSql = "SELECT MAX(SAL_NUMERO)+1 FROM SAL_SALIDAS WHERE CIA_CODIGO='" & m_CompaniaNet.Codigo & "'"

        intCosecutivoSal = ProxConsecutivo.generarCOD(strSql).PadLeft(3, "0")
        SqlA = "INSERT INTO SAL_SALIDAS ( CIA_CODIGO, SAL_NUMERO,SAL_FACTURA,BOD_BODEGA,SAL_FECHA,SAL_OBSERVACION,SAL_TIPOCAMBIO, " & _
        "TIP_CODIGO,SAL_TIPO_TC,SAL_GUIA,SAL_CODSOLICITANTE,SAL_SOLICITANTE,USR_FECHA_INCLUSION,USR_USUARIO_INCLUSION ) VALUES " & _
             "('" & TextoSql(m_CompaniaNet.Codigo) & "'," & intCosecutivoSal & ",'" & TextoSql(txtNroGuia.Text.Trim) & "','" & TextoSql(txtCodBodega.Text.Trim) & "','" & TextoSql(dtpFecha.Text.Trim) & "','" & TextoSql(txtObservacion.Text.Trim) & "'," & _
             CDbl(NZ(txtTipoCambio.Text.Trim, 0)) & ",'SAV','V','" & TextoSql(txtOrdenProduccion.Text.Trim) & "','" & TextoSql(txtCodCliente.Text.Trim) & "','" & TextoSql(txtNomCliente.Text.Trim) & "',SYSDATE,'" & TextoSql(m_ConeccionNet.CodigoUsuario) & "')"

        ' Detail lines are written only when the header insert reports 1, so a failed header
        ' produces no lines under its number.
        If objCdatos.Guardar(SqlA, 4) = 1 Then
            GeneraSalidaDet()
        End If
    End Sub

    ''' <summary>
    ''' Writes one SAL_DETALLE row per grid row carrying the article and quantity only. Cost and
    ''' total are fixed at 0 and the cost center at 'NA'.
    ''' </summary>
    Private Sub GeneraSalidaDet()
        Dim SqlB As String
        Dim strSqlA As String
        Dim MyRow As DataRow
        Dim l_consecutivo As Integer
        ' The padded text from generarCOD is stored in an Integer, so the padding is lost: 007
        ' becomes 7, and the following lines get 8, 9 and so on.
        strSqlA = "SELECT MAX(SAL_CONSECUTIVO)+1 FROM SAL_DETALLE WHERE CIA_CODIGO='" & m_CompaniaNet.Codigo & "'"

        ' Each detail line of this exit takes the next l_consecutivo value.
        l_consecutivo = ProxConsecutivo.generarCOD(strSqlA).PadLeft(3, "0")
        MyRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        GridView1.MoveFirst()

        ' Rows are read through the grid's row handles, so each one is the data row shown at
        ' that position.
        For i = 0 To GridView1.RowCount - 1
            MyRow = GridView1.GetDataRow(i)

            SqlB = "INSERT INTO SAL_DETALLE ( CIA_CODIGO, SAL_NUMERO,INV_CODIGO,SAL_CANTIDAD,SAL_COSTO,SAL_TOTAL,SAL_CONSECUTIVO,SAL_CCOSTO) VALUES " & _
                "('" & TextoSql(m_CompaniaNet.Codigo) & "'," & _
                intCosecutivoSal & ",'" & TextoSql(MyRow("INV_CODIGO")) & "'," & _
                NZ(MyRow("DET_CANTIDAD"), 0) & ",0,0," & l_consecutivo & ",'NA')"

            ' Each insert is sent on its own and its result is not checked, so a failure on one
            ' line does not stop the next.
            objCdatos.Guardar(SqlB, 4)
            l_consecutivo += 1
        Next
    End Sub

    Private Sub chkGuiaControl_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles chkGuiaControl.CheckedChanged
        Dim StrSql As String

        ' Unchecked re-enables the invoice and carrier fields and hides GridColumn5 to GridColumn9
        ' and both currency panels. Checked disables them, clears the carrier data, shows gpcSoles
        ' and shows GridColumn6 to GridColumn9.
        Select Case chkGuiaControl.CheckState
            Case CheckState.Unchecked
                txtNroFactura.Enabled = True
                txtNroFactura.Text = ""
                bntTransportista.Enabled = True
                GridColumn5.Visible = False
                GridColumn8.Visible = False
                GridColumn9.Visible = False
                GridColumn7.Visible = False
                GridColumn6.Visible = False

                gpcSoles.Visible = False
                gpcDolares.Visible = False

                ' Drops the first three characters of the highest uncontrolled guide number, adds
                ' one and rebuilds it with a 001 prefix. If the highest is 0010000041, substr
                ' gives 0000041, the query yields 42, and the box shows 0010000042.
                StrSql = "SELECT substr(MAX(FAC_GUIA_NUMERO),4,7)+1 FROM FAC_GUIAS WHERE CIA_CODIGO='" & m_CompaniaNet.Codigo & "' AND FAC_GUIACONTROL=0"
                txtNroGuia.Text = "001" & ProxConsecutivo.generarCOD(StrSql).PadLeft(7, "0")
            Case CheckState.Checked
                txtNroFactura.Enabled = False
                bntTransportista.Enabled = False
                txtCodTransportista.Text = ""
                txtNomTransportista.Text = ""
                txtRucEmpresa.Text = ""
                txtNroPlaca.Text = ""
                txtEmpresaTransporte.Text = ""
                gpcSoles.Visible = True
                gpcDolares.Visible = False
                ' Only a new guide gets a fresh number; when modifying, the loaded number is kept.
                ' The highest controlled number plus one is padded to seven digits, so 15 gives
                ' 0000015.
                If m_NuevoModifica = "N" Then
                    StrSql = "SELECT MAX(FAC_GUIA_NUMERO)+1 FROM FAC_GUIAS WHERE CIA_CODIGO='" & m_CompaniaNet.Codigo & "' AND FAC_GUIACONTROL=1"
                    txtNroGuia.Text = ProxConsecutivo.generarCOD(StrSql).PadLeft(7, "0")
                End If
                ' In this mode the invoice number mirrors the guide number, so GuardarFacturasCXC
                ' records the receivable under it.
                txtNroFactura.Text = txtNroGuia.Text.Trim

                GridColumn5.Visible = False
                GridColumn8.Visible = True
                GridColumn9.Visible = True
                GridColumn7.Visible = True
                GridColumn6.Visible = True
        End Select
    End Sub

    ''' <summary>
    ''' Recomputes DET_TOTAL when quantity or price changes and the other value is present, then
    ''' refreshes the summary. For example, 3 × 2.5 is formatted as 7.50 and stored back in the
    ''' Double column as 7.5.
    ''' </summary>
    Private Sub GridView1_CellValueChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView1.CellValueChanged
        Try
            Dim fila As DataRow = GridView1.GetDataRow(e.RowHandle)
            If e.Column.FieldName = "DET_CANTIDAD" Then
                If fila("DET_PRECIO") Is System.DBNull.Value Or fila("DET_PRECIO").ToString().Trim().Length = 0 Then
                Else
                    ' The edited row is taken from the grid's row handle, so sorting does not
                    ' change which table row is used.
                    fila("DET_TOTAL") = Format(fila("DET_CANTIDAD") * fila("DET_PRECIO"), "###0.00")
                End If
            End If
            If e.Column.FieldName = "DET_PRECIO" Then
                ' The empty branch means a missing quantity leaves DET_TOTAL as it was.
                If fila("DET_CANTIDAD") Is System.DBNull.Value Or fila("DET_CANTIDAD").ToString().Trim().Length = 0 Then
                Else
                    fila("DET_TOTAL") = Format(fila("DET_CANTIDAD") * fila("DET_PRECIO"), "###0.00")
                End If
            End If
            ' Runs after every cell edit, including edits to other columns, so the summary boxes
            ' follow TempoGuia.
            CalcularMontos()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sums DET_TOTAL over TempoGuia and fills subtotal, tax at 18 percent and total in both the MN
    ''' and ME boxes. For currency S the sum belongs to the MN side and ME is divided by
    ''' txtTipoCambio. For any other code the sum belongs to ME and MN is multiplied by it.
    ''' </summary>
    Private Sub CalcularMontos()
        Dim l_subtotal As Double = 0
        Try
            For i = 0 To TempoGuia.Rows.Count - 1
                ' A line with a blank DET_TOTAL adds nothing to the subtotal.
                If TempoGuia.Rows(i)("DET_TOTAL").ToString().Trim().Length > 0 Then
                    l_subtotal = l_subtotal + Format(CDec(TempoGuia.Rows(i)("DET_TOTAL").ToString), "###0.00")
                End If
            Next
            If txtCodMoneda.Text = "S" Then
                Select Case chkIncluyeIGV.CheckState
                    ' Checked treats the sum as including tax. A sum of 118 gives MN subtotal
                    ' 100.00, tax 18.00 and total 118.00. At a rate of 3.5 the ME side is 28.57,
                    ' 5.14 and 33.71.
                    Case CheckState.Checked
                        txtSubTotalMN.Text = Format(Math.Round(l_subtotal / 1.18, 2), "###0.00#")
                        txtSubTotalME.Text = Format(Math.Round(l_subtotal / txtTipoCambio.Text / 1.18, 2), "###0.00#")
                    ' Unchecked treats the sum as the subtotal, so 100 gives tax 18.00 and total
                    ' 118.00.
                    Case CheckState.Unchecked
                        txtSubTotalMN.Text = Format(Math.Round(l_subtotal, 2), "###0.00#")
                        txtSubTotalME.Text = Format(Math.Round(l_subtotal / txtTipoCambio.Text, 2), "###0.00#")
                End Select
                ' Tax and total are computed from the text just written, so they build on the
                ' already rounded subtotal.
                txtImpuestoMN.Text = Format(Math.Round(NZ(txtSubTotalMN.Text, 0) * 18 / 100, 2), "###0.00#")
                txtTotalMN.Text = Format(Math.Round(CDbl(txtSubTotalMN.Text) + CDbl(txtImpuestoMN.Text), 2), "###0.00#")
                txtImpuestoME.Text = Format(Math.Round(NZ(txtSubTotalME.Text, 0) * 18 / 100, 2), "###0.00#")
                txtTotalME.Text = Format(Math.Round(CDbl(txtSubTotalME.Text) + CDbl(txtImpuestoME.Text), 2), "###0.00#")
            Else
                ' Here the sum is the ME amount. For example, 118 with tax included at a rate of
                ' 3.5 gives ME subtotal 100.00 and MN subtotal 350.00.
                Select Case chkIncluyeIGV.CheckState
                    Case CheckState.Checked
                        txtSubTotalME.Text = Format(Math.Round(l_subtotal / 1.18, 2), "###0.00#")
                        txtSubTotalMN.Text = Format(Math.Round(l_subtotal * txtTipoCambio.Text / 1.18, 2), "###0.00#")
                    Case CheckState.Unchecked
                        txtSubTotalME.Text = Format(Math.Round(l_subtotal, 2), "###0.00#")
                        txtSubTotalMN.Text = Format(Math.Round(l_subtotal * txtTipoCambio.Text, 2), "###0.00#")
                End Select
                txtImpuestoME.Text = Format(Math.Round(NZ(txtSubTotalME.Text, 0) * 18 / 100, 2), "###0.00#")
                txtTotalME.Text = Format(Math.Round(CDbl(txtSubTotalME.Text) + CDbl(txtImpuestoME.Text), 2), "###0.00#")
                txtImpuestoMN.Text = Format(Math.Round(NZ(txtSubTotalMN.Text, 0) * 18 / 100, 2), "###0.00#")
                txtTotalMN.Text = Format(Math.Round(CDbl(txtSubTotalMN.Text) + CDbl(txtImpuestoMN.Text), 2), "###0.00#")
            End If


        Catch ex As Exception

        End Try
    End Sub

#Region "MODULO DE FACTURA"

    ''' <summary>
    ''' Inserts one receivable of type 'GC' for the client, taking the MN boxes for currency S or
    ''' the ME boxes for D. Any other code leaves all amounts at 0. The balance starts equal to the
    ''' total, the due date equals the issue date, and CXC_CONTABILIZADO is 0. Errors are only shown
    ''' in a message, so the caller cannot tell whether the row was written.
    ''' </summary>
    Private Sub GuardarFacturasCXC()
        Dim Sql_f As String
        Dim n_descuento_f, n_impuesto_f, n_subtotal_f, n_total_f, n_tipocambio_f As Double
        Dim l_moneda As String
        Try
            l_moneda = txtCodMoneda.Text.Trim
            If l_moneda = "S" Then
                n_subtotal_f = NZ(txtSubTotalMN.Text.Trim, 0)
                n_descuento_f = NZ(txtDescuentoMN.Text.Trim, 0)
                n_impuesto_f = NZ(txtImpuestoMN.Text.Trim, 0)
                n_total_f = NZ(txtTotalMN.Text.Trim, 0)
            ElseIf l_moneda = "D" Then
                n_subtotal_f = NZ(txtSubTotalME.Text.Trim, 0)
                n_descuento_f = NZ(txtDescuentoME.Text.Trim, 0)
                n_impuesto_f = NZ(txtImpuestoME.Text.Trim, 0)
                n_total_f = NZ(txtTotalME.Text.Trim, 0)
            End If
            ' The exchange rate is stored whatever the currency.
            n_tipocambio_f = NZ(txtTipoCambio.Text.Trim, 0)
            Sql_f = "INSERT INTO CXC_DOCUMENTOS(CIA_CODIGO,CXC_TIPO,CXC_NUMERO,CXC_FECHA,CXC_FECHAVENCE,CXC_CLIENTE,CXC_SUBTOTAL,CXC_DESCUENTO,CXC_IMPUESTO,CXC_TOTAL,CXC_SALDO,CXC_TIPOCAMBIO,CXC_MONEDA,CXC_CONTABILIZADO,CXC_ESTADO) VALUES " & _
               "('" & TextoSql(m_CompaniaNet.Codigo) & "','GC','" & _
               TextoSql(txtNroFactura.Text.Trim) & "','" & _
               TextoSql(dtpFecha.Text.Trim) & "','" & _
               TextoSql(dtpFecha.Text.Trim) & "','" & _
               TextoSql(txtCodCliente.Text.Trim) & "'," & n_subtotal_f & "," & n_descuento_f & "," & n_impuesto_f & "," & n_total_f & "," & _
               n_total_f & "," & n_tipocambio_f & ",'" & TextoSql(txtCodMoneda.Text.Trim) & "',0,'" & "V" & "')"
            objCdatos.Guardar(Sql_f, 4)
        Catch ex As Exception
            Msgx.Mensaje(ex.Message)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Lets the user pick a proforma. The first returned value, PRO_NUMERO aliased as Codigo,
    ''' becomes the production-order number, and LoadDatosOT then runs.
    ''' </summary>
    Private Sub txtOrdenProduccion_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtOrdenProduccion.ButtonClick
        Dim find As New clsFind.frmBusqueda()
        find.m_Tablas = "PRO_PROFORMAS"
        find.m_Condicion = ""
        find.m_Columnas = "PRO_NUMERO AS Codigo,PRO_ORDEN_COMPRA AS Descripcion,INV_CODIGO as CodProducto,INV_NOMBRE AS Producto"
        find.ShowDialog()
        If find.Cancelo = False Then
            txtOrdenProduccion.Text = find.ObtenerValorRetorno()(0)
            LoadDatosOT()
        End If
        find.Dispose()

    End Sub

End Class
