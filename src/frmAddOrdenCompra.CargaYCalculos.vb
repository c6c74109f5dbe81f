Imports Cdatos.clsAltasBajas
Imports clsOtros.ClassOtros
Imports Cdatos.ClsObtenerValor
Imports clsOtros.NumeroaLetras
Partial Public Class frmAddOrdenCompra
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Cargar Informacion"
    ''' <summary>
    ''' Reads one purchase order header by company and order number and fills the header controls.
    ''' Supplier, payment-form, currency and warehouse names are resolved through ObtenerValor from
    ''' the codes just loaded. It then calls LoadDetalle for the lines. Val turns non-numeric order
    ''' text into 0. Any exception is shown in a message box, and the rest of the load is skipped.
    ''' </summary>
    Private Sub LoadDatos()
        Dim sql As String
        Dim Ds As New DataSet

        Try

            sql = "SELECT * FROM ORD_ORDEN_COMPRA WHERE CIA_CODIGO='" + m_CompaniaNet.Codigo + "' AND ORD_NUMERO=" & Val(txtNroOrden.Text.Trim) & ""
            Ds = New DataSet
            Ds = objCdatos.Consultar(sql, 4)
            ' The form is filled only on an exact single match. With no row found, every control
            ' keeps its previous value and no lines are loaded.
            If Ds.Tables(0).Rows.Count = 1 Then
                dtpFecha.Text = NSV(Ds.Tables(0).Rows(0)("ORD_FECHA"), "")
                dtpFechaEntrega.Text = NSV(Ds.Tables(0).Rows(0)("ORD_FECHA_ENTREGA"), "")
                txtNroSolicitud.Text = NSV(Ds.Tables(0).Rows(0)("ORD_SOLICITUD_COMPRA"), "")
                txtCodProveedor.Text = NSV(Ds.Tables(0).Rows(0)("PRO_CODIGO"), "")
                ' Each name lookup runs after its code box is set, so it uses the code that was
                ' just loaded and not the one typed before.
                txtNomProveedor.Text = ObtenerValor.ObtenerValor("PRO_PROVEEDOR", "PRO_NOMBRE", "CIA_CODIGO='" + m_CompaniaNet.Codigo + "' AND PRO_CODIGO='" + txtCodProveedor.Text.Trim.Replace("'", "''") + "'")
                txtCodFormaPago.Text = NSV(Ds.Tables(0).Rows(0)("ORD_FORMA_PAGO"), "")
                txtNomFormaPago.Text = ObtenerValor.ObtenerValor("TIP_TIPO_PAGO", "FAC_NOMBRETIPOPAGO", "FAC_TIPOPAGO='" + txtCodFormaPago.Text.Trim.Replace("'", "''") + "'")
                txtCodMoneda.Text = NSV(Ds.Tables(0).Rows(0)("ORD_MONEDA"), "")
                txtNomMoneda.Text = ObtenerValor.ObtenerValor("TIP_TIPO_MONEDA", "TIP_NOMBRETIPOMONEDA", "TIP_TIPO_MONEDA='" + txtCodMoneda.Text.Trim.Replace("'", "''") + "'")
                txtPlazoenDias.Text = NSV(Ds.Tables(0).Rows(0)("ORD_DIAS_CREDITO"), "")
                txtTipoCambio.Text = NSV(Ds.Tables(0).Rows(0)("ORD_TIPOCAMBIO"), "")
                ' These stored totals are temporary. LoadDetalle ends with CalcularMontos, which
                ' overwrites every subtotal, tax and total box with values recomputed from the
                ' lines.
                txtSubTotalMN.Text = NZ(Ds.Tables(0).Rows(0)("ORD_COSTO"), 0)
                txtDescuentoMN.Text = NZ(Ds.Tables(0).Rows(0)("ORD_DESCUENTO"), 0)
                txtImpuestoMN.Text = NZ(Ds.Tables(0).Rows(0)("ORD_IMPUESTO"), 0)
                txtTotalMN.Text = NZ(Ds.Tables(0).Rows(0)("ORD_TOTAL"), 0)
                txtCodBodega.Text = NSV(Ds.Tables(0).Rows(0)("BOD_BODEGA"), "")
                txtNomBodega.Text = ObtenerValor.ObtenerValor("BOD_BODEGAS", "BOD_NOMBRE", "CIA_CODIGO='" + m_CompaniaNet.Codigo + "' AND BOD_BODEGA='" + txtCodBodega.Text.Trim.Replace("'", "''") + "'")
                txtObservacion.Text = NSV(Ds.Tables(0).Rows(0)("ORD_OBSERVACION"), "")
                ' The currency code chooses which set of boxes receives the stored amounts: MN for
                ' "S", ME for "D". It also sets the suffix of the amount-in-words text. Any other
                ' code fills only the MN boxes set above.
                Select Case txtCodMoneda.Text
                    Case "S"
                        txtSubTotalMN.Text = NZ(Ds.Tables(0).Rows(0)("ORD_COSTO"), 0)
                        txtDescuentoMN.Text = NZ(Ds.Tables(0).Rows(0)("ORD_DESCUENTO"), 0)
                        txtImpuestoMN.Text = NZ(Ds.Tables(0).Rows(0)("ORD_IMPUESTO"), 0)
                        txtTotalMN.Text = NZ(Ds.Tables(0).Rows(0)("ORD_TOTAL"), 0)
                        txtMontoEnLetras.Text = "SON : " & Letras.Letras(txtTotalMN.Text) & " NUEVOS SOLES"
                    Case "D"
                        txtSubTotalME.Text = NZ(Ds.Tables(0).Rows(0)("ORD_COSTO"), 0)
                        txtDescuentoME.Text = NZ(Ds.Tables(0).Rows(0)("ORD_DESCUENTO"), 0)
                        txtImpuestoME.Text = NZ(Ds.Tables(0).Rows(0)("ORD_IMPUESTO"), 0)
                        txtTotalME.Text = NZ(Ds.Tables(0).Rows(0)("ORD_TOTAL"), 0)
                        txtMontoEnLetras.Text = "SON : " & Letras.Letras(txtTotalME.Text) & " DOLARES AMERICANOS"
                End Select
                ' The stored flag text is compared with numbers: 0 clears the checkbox and 1 ticks
                ' it, matching the CheckState value that btnGuardar writes. Ticking it raises
                ' chkIncluyeIGV_CheckedChanged.
                Select Case Ds.Tables(0).Rows(0)("ORD_INCLUYEIGV").ToString()
                    Case 0
                        chkIncluyeIGV.Checked = False
                    Case 1
                        chkIncluyeIGV.Checked = True
                End Select
                ' The lines are loaded last because CalcularMontos reads txtCodMoneda,
                ' txtTipoCambio and chkIncluyeIGV, which must already hold the saved order's
                ' values.
                LoadDetalle()
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the line table from ORD_ORDEN_DETALLE, taking each product name from
    ''' INV_INVENTARIO. Because of the INNER JOIN, a line whose product is not in inventory is not
    ''' loaded. The totals are recomputed afterwards.
    ''' </summary>
    Private Sub LoadDetalle()
        Dim sql As String
        Dim Ds As New DataSet

        Try

            sql = "SELECT A.INV_CODIGO,B.INV_NOMBRE,A.ORD_NOTAS,A.ORD_CANTIDAD,A.ORD_COSTO,A.ORD_PORC_DESC,A.ORD_TOTAL,A.SOLI_NRO FROM ORD_ORDEN_DETALLE A INNER JOIN INV_INVENTARIO B ON A.CIA_CODIGO=B.CIA_CODIGO AND A.INV_CODIGO=B.INV_CODIGO WHERE A.CIA_CODIGO='" + m_CompaniaNet.Codigo + "' AND A.ORD_NUMERO=" & Val(txtNroOrden.Text.Trim) & ""
            Ds = New DataSet
            Ds = objCdatos.Consultar(sql, 4)
            ' A new table is created and bound to the grid on every call, so loading twice
            ' replaces the lines instead of duplicating them.
            CrearTemporalOrden()
            For i As Integer = 0 To Ds.Tables(0).Rows.Count - 1
                TempColumOrden = TempoOrden.NewRow
                TempColumOrden("INV_CODIGO") = Ds.Tables(0).Rows(i)("INV_CODIGO").ToString
                TempColumOrden("INV_NOMBRE") = Ds.Tables(0).Rows(i)("INV_NOMBRE").ToString
                TempColumOrden("ORD_NOTAS") = Ds.Tables(0).Rows(i)("ORD_NOTAS").ToString
                TempColumOrden("ORD_CANTIDAD") = Ds.Tables(0).Rows(i)("ORD_CANTIDAD").ToString
                TempColumOrden("ORD_COSTO") = Ds.Tables(0).Rows(i)("ORD_COSTO").ToString
                TempColumOrden("ORD_PORC_DESC") = Ds.Tables(0).Rows(i)("ORD_PORC_DESC").ToString
                TempColumOrden("ORD_TOTAL") = Ds.Tables(0).Rows(i)("ORD_TOTAL").ToString
                TempColumOrden("SOLI_NRO") = Ds.Tables(0).Rows(i)("SOLI_NRO").ToString
                TempoOrden.Rows.Add(TempColumOrden)
            Next
            CalcularMontos()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
#End Region


    ''' <summary>
    ''' Adds an empty line only after a supplier code has been entered. F4 in
    ''' frmAddOrdenCompra_KeyDown follows the same rule.
    ''' </summary>
    Private Sub toolAdicionar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolAdicionar.Click
        If txtCodProveedor.Text <> "" Then
            TempoOrden.Rows.Add()
        Else
            Msgx.Mensaje("Debe Ingresar el Proveedor")
        End If

    End Sub

    ''' <summary>
    ''' GetDataRow returns Nothing when no row is focused, so this click then does nothing.
    ''' </summary>
    Private Sub toolEliminarFila_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles toolEliminarFila.Click
        Dim fila As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        If fila IsNot Nothing Then TempoOrden.Rows.Remove(fila)
    End Sub

    Private Sub dtpFechaFac_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpFechaEntrega.ValueChanged
    End Sub


#Region "Proceso de Calculos"
    ''' <summary>
    ''' Looks up the selling exchange rate whose TCA_FECHA equals the delivery-date text. If there
    ''' is not exactly one match, it shows a message and returns the current txtTipoCambio value, or
    ''' 0 when that box is empty.
    ''' </summary>
    Public Function BuscarFechaTC() As Double

        Dim sql As String
        Dim Ds As New DataSet

        sql = "SELECT TCA_TIPOCAMBIO_VENTA,TCA_TIPOCAMBIO_COMPRA FROM TCA_TIPOS_CAMBIO WHERE TCA_FECHA='" + dtpFechaEntrega.Text + "'"
        Ds = objCdatos.Consultar(sql, 4)
        If Ds.Tables(0).Rows.Count = 1 Then
            Return NZ(Ds.Tables(0).Rows(0)("TCA_TIPOCAMBIO_VENTA"), 0)
        Else
            Msgx.Mensaje("No existe Tipo de Cambio para la Fecha Seleccionada")
            Return NZ(txtTipoCambio.Text, 0)
        End If
    End Function

    ''' <summary>
    ''' When quantity or cost is edited, the line total becomes quantity times cost formatted to two
    ''' decimals, for example 3 × 12.5 = "37.50". This happens only when the other field is not
    ''' blank. ORD_PORC_DESC plays no part in the line total. CalcularMontos runs after any cell
    ''' change.
    ''' </summary>
    Private Sub GridView1_CellValueChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView1.CellValueChanged
        Try
            Dim fila As DataRow = GridView1.GetDataRow(e.RowHandle)
            Select Case e.Column.FieldName
                Case Is = "ORD_CANTIDAD"
                    If Not (IsDBNull(fila.Item("ORD_COSTO")) Or fila.Item("ORD_COSTO").ToString.Trim.Length = 0) Then
                        fila.Item("ORD_TOTAL") = Format(fila.Item("ORD_CANTIDAD") * (fila.Item("ORD_COSTO")), "###0.00")
                    End If
                Case Is = "ORD_COSTO"
                    If Not (IsDBNull(fila.Item("ORD_CANTIDAD")) Or fila.Item("ORD_CANTIDAD").ToString.Trim.Length = 0) Then
                        fila.Item("ORD_TOTAL") = Format(fila.Item("ORD_CANTIDAD") * (fila.Item("ORD_COSTO")), "###0.00")
                    End If
            End Select
            CalcularMontos()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Adds the ORD_TOTAL of every non-blank line and splits the sum into subtotal, 18% tax and
    ''' total, in both currencies. Example: a sum of 118 in soles with IGV included and a rate of
    ''' 3.5 gives subtotal MN 100.00, tax 18.00 and total 118.00. On the dollar side it gives
    ''' subtotal 118/3.5/1.18 = 28.57, tax 5.14 and total 33.71. With IGV excluded, the soles
    ''' subtotal is 118, tax 21.24 and total 139.24.
    ''' </summary>
    Private Sub CalcularMontos()
        ' Returns early while TempoOrden has not been created, for example when the IGV checkbox
        ' changes before CrearTemporalOrden or LoadDetalle has run.
        If TempoOrden Is Nothing Then Exit Sub
        Dim SumaSub As Decimal = 0
        Dim i As Integer
        Try
            For i = 0 To TempoOrden.Rows.Count - 1
                ' Each line total goes through CDec. Non-numeric text throws, and the handler at
                ' the end shows the message and leaves the total boxes unchanged.
                If TempoOrden.Rows(i).Item("ORD_TOTAL").ToString.Trim.Length > 0 Then SumaSub = SumaSub + CDec(Format(CDec(TempoOrden.Rows(i).Item("ORD_TOTAL").ToString), "###0.00"))
            Next

            ' Only the code "S" treats the sum as soles and divides by the rate for the dollar
            ' figures. Every other code, including "D" or blank, takes the second branch, which
            ' treats the sum as dollars and multiplies by the rate.
            If txtCodMoneda.Text = "S" Then
                ' An indeterminate checkbox matches neither case, so the subtotals keep their
                ' previous text while tax and total are recomputed from it.
                Select Case chkIncluyeIGV.CheckState
                    Case CheckState.Checked
                        txtSubTotalMN.Text = Format(Math.Round(SumaSub / 1.18, 2), "###0.00#")
                        txtSubTotalME.Text = Format(Math.Round(SumaSub / txtTipoCambio.Text / 1.18, 2), "###0.00#")
                    Case CheckState.Unchecked
                        txtSubTotalMN.Text = Format(Math.Round(SumaSub, 2), "###0.00#")
                        txtSubTotalME.Text = Format(Math.Round(SumaSub / txtTipoCambio.Text, 2), "###0.00#")
                End Select
                ' Tax is 18% of the rounded subtotal text in the box, not of the raw sum, and the
                ' total is that subtotal plus that tax.
                txtImpuestoMN.Text = Format(Math.Round(NZ(txtSubTotalMN.Text, 0) * 18 / 100, 2), "###0.00#")
                txtTotalMN.Text = Format(Math.Round(CDbl(txtSubTotalMN.Text) + CDbl(txtImpuestoMN.Text), 2), "###0.00#")

                txtImpuestoME.Text = Format(Math.Round(NZ(txtSubTotalME.Text, 0) * 18 / 100, 2), "###0.00#")
                txtTotalME.Text = Format(Math.Round(CDbl(txtSubTotalME.Text) + CDbl(txtImpuestoME.Text), 2), "###0.00#")
                Select Case txtCodMoneda.Text
                    Case "S"
                        txtMontoEnLetras.Text = "SON : " & Letras.Letras(txtTotalMN.Text) & " NUEVOS SOLES"
                    Case "D"
                        txtMontoEnLetras.Text = "SON : " & Letras.Letras(txtTotalME.Text) & " DOLARES AMERICANOS"
                End Select
            Else
                ' Dollar branch: the sum is the ME subtotal, and the MN subtotal is the sum times
                ' the rate, divided by 1.18 when IGV is included.
                Select Case chkIncluyeIGV.CheckState
                    Case CheckState.Checked
                        txtSubTotalME.Text = Format(Math.Round(SumaSub / 1.18, 2), "###0.00#")
                        txtSubTotalMN.Text = Format(Math.Round(SumaSub * txtTipoCambio.Text / 1.18, 2), "###0.00#")
                    Case CheckState.Unchecked
                        txtSubTotalME.Text = Format(Math.Round(SumaSub, 2), "###0.00#")
                        txtSubTotalMN.Text = Format(Math.Round(SumaSub * txtTipoCambio.Text, 2), "###0.00#")
                End Select

                txtImpuestoME.Text = Format(Math.Round(NZ(txtSubTotalME.Text, 0) * 18 / 100, 2), "###0.00#")
                txtTotalME.Text = Format(Math.Round(CDbl(txtSubTotalME.Text) + CDbl(txtImpuestoME.Text), 2), "###0.00#")
                txtImpuestoMN.Text = Format(Math.Round(NZ(txtSubTotalMN.Text, 0) * 18 / 100, 2), "###0.00#")
                txtTotalMN.Text = Format(Math.Round(CDbl(txtSubTotalMN.Text) + CDbl(txtImpuestoMN.Text), 2), "###0.00#")
                Select Case txtCodMoneda.Text
                    Case "S"
                        txtMontoEnLetras.Text = "SON : " & Letras.Letras(txtTotalMN.Text) & " NUEVOS SOLES"
                    Case "D"
                        txtMontoEnLetras.Text = "SON : " & Letras.Letras(txtTotalME.Text) & " DOLARES AMERICANOS"
                End Select

            End If


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Recomputes only the soles total as subtotal MN plus tax MN, for example 100 + 18 → "118.00".
    ''' Any conversion error, such as an empty box, is ignored and the box is left as it was.
    ''' </summary>
    Private Sub CalcularMontoalCargar()
        Try
            txtTotalMN.Text = Format(CDbl(txtSubTotalMN.Text) + CDbl(txtImpuestoMN.Text), "###0.00#")

        Catch ex As Exception

        End Try
    End Sub
#End Region

    ''' <summary>
    ''' An order number is required first. The search lists requests, newest first, that still have
    ''' at least one detail line with SOLI_ORD_COMPRA=0. A chosen request's pending lines are
    ''' appended through LoadDetalleSolicitud.
    ''' </summary>
    Private Sub txtNroSolicitud_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtNroSolicitud.ButtonClick
        If txtNroOrden.Text = "" Then
            Msgx.Mensaje("Debe Ingresar un Nro de Orden de Compra")
            Exit Sub
        End If

        Dim vBuscar As New clsFind.frmBusqueda
        With vBuscar
            .m_Tablas = "INV_SOLICITUD_COMPRA"
            .m_Condicion = "SOLI_CIA_CODIGO='" & m_CompaniaNet.Codigo & "' AND SOLI_NRO IN (SELECT SOLI_NRO FROM INV_SOLICITUD_COMPRA_DETALLE WHERE SOLI_ORD_COMPRA=0)"
            .m_Ordena = "SOLI_NRO DESC"
            .m_Columnas = "SOLI_NRO AS Codigo,SOLI_SOLICITANTE AS Solicitante,SOLI_FECHA AS Fecha"
            .ShowDialog()
            If .Cancelo = False Then
                ' The first returned column is SOLI_NRO, aliased as Codigo in m_Columnas.
                txtNroSolicitud.Text = .ObtenerValorRetorno()(0)
                LoadDetalleSolicitud()
            End If
        End With
        vBuscar.Dispose()
    End Sub

End Class
