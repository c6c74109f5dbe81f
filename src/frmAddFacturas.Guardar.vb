' Calculates and saves an invoice header from this form. CalcularMontos adds up the line totals in
' TempoFactura and fills the subtotal, 18% tax, total and amount-in-words fields in both local and
' foreign currency, converting with the exchange-rate field. btnGuardar_Click then reads the
' figures for the invoice's currency back from those fields, so the calculation must run first. It
' writes the header with an UPDATE when the invoice number already exists for the company,
' otherwise with an INSERT. The detail lines, and on insert the inventory output and receivable,
' follow the header. SqlTexto and SqlNumero prepare typed text for the SQL strings.
Imports PRD_ORDENTRABAJO.Variables
Imports Cdatos.clsAltasBajas
Imports Controles.clsValidaObligatorio
Imports System.Data.SqlClient
Imports clsOtros.NumeroaLetras
Imports clsOtros.ClassOtros


Partial Public Class frmAddFacturas
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variables Privadas"

#End Region
#Region "Formulario Detalle y Metodos de Procesamiento"
    ''' <summary>
    ''' Refills every amount field from TempoFactura, the discount, the exchange rate and the
    ''' IGV-included checkbox; the IGV rate is fixed at 18% (1.18 as a divisor, 18/100 as a factor).
    ''' </summary>
    Private Sub CalcularMontos()

        Dim subtotal As Double = 0
        ' Any conversion error, such as an empty or non-numeric exchange rate, ends the
        ' calculation silently. Fields written before it keep their new values and the rest keep
        ' their old ones.
        Try

            ' Each line total is rounded to two decimals before it is added, so the sum matches
            ' the displayed lines. An empty table leaves the subtotal at 0, and a line with no
            ' total yet adds nothing.
            For i As Integer = 0 To TempoFactura.Rows.Count - 1
                If TempoFactura.Rows(i).Item("DET_TOTAL").ToString.Trim.Length > 0 Then subtotal = subtotal + Format(CDec(TempoFactura.Rows(i).Item("DET_TOTAL").ToString), "###0.00")
            Next

            ' With code "S" the line totals are local-currency amounts: foreign amounts are
            ' divided by the exchange rate, and the discount is subtracted only in this branch.
            If txtCodMoneda.Text = "S" Then

                Select Case chkIncluyeIGV.CheckState

                    Case CheckState.Checked
                        ' The sum includes tax, so it is divided by 1.18; lines summing 118.00
                        ' give a local subtotal of 100.00.
                        txtSubTotalMN.Text = Format(Math.Round((subtotal / 1.18), 2), "###0.00#")
                        txtSubTotalME.Text = Format(Math.Round((subtotal / txtTipoCambio.Text / 1.18), 2), "###0.00#")

                    Case CheckState.Unchecked
                        txtSubTotalMN.Text = Format(Math.Round(subtotal - Val(txtDescuentoMN.Text), 2), "###0.00#")
                        txtSubTotalME.Text = Format(Math.Round((subtotal - Val(txtDescuentoMN.Text)) / CDbl(txtTipoCambio.Text), 2), "###0.00#")

                End Select


                ' When IGV is included, this second pass replaces the subtotal set above, working
                ' back from the discounted total. Example: 118.00 with no discount gives total
                ' 118.00, subtotal 100.00 and tax 18.00, with tax as the difference so the three
                ' always add up.
                Select Case chkIncluyeIGV.CheckState

                    Case CheckState.Checked
                        txtTotalMN.Text = Format(subtotal - Val(txtDescuentoMN.Text), "###0.00#")
                        txtSubTotalMN.Text = Format(Math.Round(NZ(txtTotalMN.Text, 0) / 1.18, 2), "###0.00#")
                        txtImpuestoMN.Text = Format(Val(txtTotalMN.Text) - Val(txtSubTotalMN.Text), "###0.00#")
                    Case CheckState.Unchecked
                        ' Without IGV, lines of 100.00 and a discount of 10.00 give subtotal
                        ' 90.00, tax 16.20 and total 106.20.
                        txtImpuestoMN.Text = Format(Math.Round((NZ(txtSubTotalMN.Text, 0) * 18 / 100), 2), "###0.00#")
                        txtTotalMN.Text = Format(Math.Round(CDbl(txtSubTotalMN.Text) + CDbl(txtImpuestoMN.Text), 2), "###0.00#")
                End Select


                ' Foreign tax is 18% of the foreign subtotal whatever the checkbox says. At a rate
                ' of 3.50, a subtotal of 25.71 (90.00 / 3.50) gives tax 4.63.
                txtImpuestoME.Text = Format(Math.Round((NZ(txtSubTotalME.Text, 0) * 18 / 100), 2), "###0.00#")

                Select Case chkIncluyeIGV.CheckState

                    Case CheckState.Checked
                        ' With IGV included, the foreign total is converted straight from the
                        ' discounted sum, so it can differ by a cent from subtotal plus tax.
                        txtTotalME.Text = Format(Math.Round((subtotal - Val(txtDescuentoMN.Text)) / CDbl(txtTipoCambio.Text), 2), "###0.00#")
                    Case CheckState.Unchecked
                        txtTotalME.Text = Format(Math.Round(CDbl(txtSubTotalME.Text) + CDbl(txtImpuestoME.Text), 2), "###0.00#")
                End Select


                Dim mony As String = txtCodMoneda.Text

                ' Only codes "S" and "D" rewrite the amount in words; any other code leaves the
                ' previous text.
                Select Case mony
                    Case "S"
                        txtMontoEnLetras.Text = "SON : " + Letras.Letras(txtTotalMN.Text) + " NUEVOS SOLES"
                    Case "D"
                        txtMontoEnLetras.Text = "SON : " + Letras.Letras(txtTotalME.Text) + " DOLARES AMERICANOS"
                End Select


            Else


                ' For any other currency code the line totals are foreign amounts, local amounts
                ' are multiplied by the exchange rate, and no discount is applied.
                Select Case chkIncluyeIGV.CheckState

                    Case CheckState.Checked
                        txtSubTotalME.Text = Format(Math.Round((subtotal / 1.18), 2), "###0.00#")
                        txtSubTotalMN.Text = Format(Math.Round((subtotal * txtTipoCambio.Text / 1.18), 2), "###0.00#")

                    Case CheckState.Unchecked
                        txtSubTotalME.Text = Format(Math.Round(subtotal, 2), "###0.00#")
                        txtSubTotalMN.Text = Format(Math.Round(subtotal * txtTipoCambio.Text, 2), "###0.00#")

                End Select


                ' Here tax and total are built the same way for both checkbox states. With IGV
                ' included, 118.00 becomes subtotal 100.00, tax 18.00 and total back to 118.00.
                txtImpuestoME.Text = Format(Math.Round((NZ(txtSubTotalME.Text, 0) * 18 / 100), 2), "###0.00#")
                txtTotalME.Text = Format(Math.Round(CDbl(txtSubTotalME.Text) + CDbl(txtImpuestoME.Text), 2), "###0.00#")


                txtImpuestoMN.Text = Format(Math.Round((NZ(txtSubTotalMN.Text, 0) * 18 / 100), 2), "###0.00#")
                txtTotalMN.Text = Format(Math.Round(CDbl(txtSubTotalMN.Text) + CDbl(txtImpuestoMN.Text), 2), "###0.00#")

                Dim mony As String = txtCodMoneda.Text
                Select Case mony
                    Case "S"
                        txtMontoEnLetras.Text = "SON : " + Letras.Letras(txtTotalMN.Text) + " NUEVOS SOLES"
                    Case "D"
                        txtMontoEnLetras.Text = "SON : " + Letras.Letras(txtTotalME.Text) + " DOLARES AMERICANOS"
                End Select

            End If
        Catch
        End Try


    End Sub

    ''' <summary>
    ''' Doubles each single quote so the text can sit inside a quoted SQL literal ("ab'c" becomes
    ''' "ab''c"); Nothing is returned as Nothing.
    ''' </summary>
    Private Shared Function SqlTexto(ByVal valor As String) As String
        If valor Is Nothing Then Return valor
        Return valor.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Checks that the text parses as a decimal in the invariant culture, with a dot separator and
    ''' exponents allowed, and returns the trimmed original text unchanged. "3,50" throws
    ''' FormatException, while "1e3" passes as "1e3". The exception reaches the Catch in
    ''' btnGuardar_Click, so nothing is saved.
    ''' </summary>
    Private Shared Function SqlNumero(ByVal valor As String) As String
        Dim numero As Decimal
        If valor Is Nothing OrElse Not Decimal.TryParse(valor.Trim, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, numero) Then
            Throw New FormatException("Valor numérico no válido: " & valor)
        End If
        Return valor.Trim
    End Function

    Private Sub btnGuardar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGuardar.Click

        Dim Impuesto As Double
        Dim SubTotal As Double
        Dim Descuento As Double
        Dim Total As Double
        Dim PartidasResta As Integer = 0

        SubTotal = 0
        Descuento = 0
        Impuesto = 0
        Total = 0

        Dim ds As New DataSet

        If cboTipoDoc.EditValue = "" Then
            Msgx.Mensaje("Debe Seleccionar el Tipo de Documento")
            Exit Sub
        End If


        ' The header gets the local-currency fields for "S" and the foreign ones for "D". Any
        ' other code leaves all four amounts at 0.
        Select Case txtCodMoneda.Text.Trim
            Case "S"
                SubTotal = NZ(txtSubTotalMN.Text, 0)
                Descuento = NZ(txtDescuentoMN.Text, 0)
                Impuesto = NZ(txtImpuestoMN.Text, 0)
                Total = NZ(txtTotalMN.Text, 0)

            Case "D"
                SubTotal = NZ(txtSubTotalME.Text, 0)
                Descuento = NZ(txtDescuentoME.Text, 0)
                Impuesto = NZ(txtImpuestoME.Text, 0)
                Total = NZ(txtTotalME.Text, 0)
        End Select

        Dim strUpdate As String
        Dim sqlGuarda As String
        Try
        ' Rewrites the customer, flags, currency, amounts and audit fields of an existing header.
        ' It leaves the invoice and due dates, discount percentage, seller and state as stored,
        ' and resets the balance to the new total. Checkbox states are stored as their CheckState
        ' numbers.
        strUpdate = "UPDATE FAC_FACTURAS SET " & _
                    "CLI_CLIENTE='" & SqlTexto(txtCodCliente.Text.Trim) & "'," & _
                    "CLI_NOMBRE='" & SqlTexto(txtNomCliente.Text.Trim) & "'," & _
                    "FAC_ORDEN_COMPRA='" & SqlTexto(txtOrdenCompra.Text.Trim) & "'," & _
                    "BOD_BODEGA='" & SqlTexto(txtCodBodega.Text.Trim) & "'," & _
                    "FAC_INCLUYEIGV=" & chkIncluyeIGV.CheckState & "," & _
                    "FAC_ESDECREDITO=" & SqlNumero(NZ(txtPlazoenDias.Text.Trim, 0)) & "," & _
                    "FAC_TIPO_DOCUMENTO='" & SqlTexto(cboTipoDoc.EditValue) & "',FAC_NOAFECTAINV=" & chkNoAfectaInventario.CheckState & "," & _
                    "FAC_NUM_GUIA='" & SqlTexto(txtNroGuia.Text.Trim) & "'," & _
                    "FAC_MONEDA='" & SqlTexto(txtCodMoneda.Text.Trim) & "'," & _
                    "FAC_FORMAPAGO='" & SqlTexto(txtCodFormaPago.Text.Trim) & "'," & _
                    "PRO_NUMERO=" & SqlNumero(NZ(txtOrdenProduccion.Text.Trim, 0)) & "," & _
                    "FAC_OBSERVACION='" & SqlTexto(txtObservacion.Text) & "'," & _
                    "FAC_DIRECCION='" & SqlTexto(txtDireOficina.Text.Trim) & "'," & _
                    "FAC_MONTOLETRAS='" & SqlTexto(txtMontoEnLetras.Text.Trim) & "'" & _
                    ",FAC_SUBTOTAL=" & SubTotal & _
                    ",FAC_DESCUENTO=" & Descuento & _
                    ",FAC_IMPUESTO=" & Impuesto & _
                    ",FAC_TOTAL=" & Total & _
                    ",FAC_SALDO=" & Total & _
                    ",FAC_TIPOCAMBIO=" & SqlNumero(txtTipoCambio.Text) & _
                    ",USR_FECHA_MODIFICACION=" & "SYSDATE," & _
                    "USR_USUARIO_MODIFICACION='" & m_ConeccionNet.CodigoUsuario & "' " & _
                    "WHERE CIA_CODIGO=" & "'" & m_CompaniaNet.Codigo & "' AND " & _
                    "FAC_NUMERO=" & "'" & SqlTexto(txtNroFactura.Text.Trim) & "'"

        ' A new header always gets seller "01" and state "V", its balance equals its total, and
        ' the inclusion date comes from the database's SYSDATE.
        sqlGuarda = "INSERT INTO FAC_FACTURAS ( " & _
                     "CIA_CODIGO, FAC_NUMERO,FAC_FECHA,FAC_FECHAVENCIMIENTO,PRO_NUMERO,FAC_OBSERVACION,FAC_DIRECCION,FAC_MONTOLETRAS,FAC_ORDEN_COMPRA,BOD_BODEGA,CLI_CLIENTE, CLI_NOMBRE, FAC_INCLUYEIGV, " & _
                     "FAC_ESDECREDITO,FAC_TIPO_DOCUMENTO, FAC_NOAFECTAINV,FAC_DESCPOR,VEN_VENDEDOR,FAC_ESTADO,FAC_NUM_GUIA," & _
                     "FAC_FORMAPAGO,FAC_MONEDA,FAC_SUBTOTAL,FAC_DESCUENTO,FAC_IMPUESTO,FAC_TOTAL,FAC_SALDO,FAC_TIPOCAMBIO," & _
                     "USR_FECHA_INCLUSION,USR_USUARIO_INCLUSION ) VALUES (" & _
                     "'" & m_CompaniaNet.Codigo & "','" & SqlTexto(txtNroFactura.Text.Trim) & "'," & _
                     "'" & SqlTexto(dtpFechaFac.Text.Trim) & "'," & _
                     "'" & SqlTexto(dtpFechaVence.Text.Trim) & "'," & _
                      SqlNumero(NZ(txtOrdenProduccion.Text.Trim, 0)) & ",'" & _
                      SqlTexto(txtObservacion.Text.Trim) & "','" & _
                      SqlTexto(txtDireOficina.Text.Trim) & "','" & _
                      SqlTexto(txtMontoEnLetras.Text.Trim) & "','" & _
                      SqlTexto(txtOrdenCompra.Text.Trim) & "','" & _
                      SqlTexto(txtCodBodega.Text.Trim) & "','" & _
                      SqlTexto(txtCodCliente.Text.Trim) & "','" & _
                      SqlTexto(txtNomCliente.Text.Trim) & "'," & _
                      chkIncluyeIGV.CheckState & "," & _
                      SqlNumero(NZ(txtPlazoenDias.Text.Trim, 0)) & ",'" & _
                      SqlTexto(cboTipoDoc.EditValue) & "'," & _
                      chkNoAfectaInventario.CheckState & "," & _
                      SqlNumero(NZ(txtDescuentopor.Text, 0)) & ",'" & _
                      "01" & "','" & _
                      "V" & "','" & _
                      SqlTexto(txtNroGuia.Text.Trim) & "','" & _
                      SqlTexto(txtCodFormaPago.Text.Trim) & "','" & _
                      SqlTexto(txtCodMoneda.Text.Trim) & "'," & _
                      SubTotal & "," & _
                      Descuento & "," & _
                      Impuesto & "," & _
                      Total & "," & _
                      Total & "," & _
                      SqlNumero(txtTipoCambio.Text) & "," & _
                      "SYSDATE,'" & m_ConeccionNet.CodigoUsuario & "')"

        ' Both statements are built before the lookup so one Try covers formatting errors. Exactly
        ' one matching row selects the update path; zero rows, or any other count, select the
        ' insert path.
        Dim strSelect As String = "SELECT FAC_NUMERO FROM FAC_FACTURAS WHERE CIA_CODIGO='" & m_CompaniaNet.Codigo & "' AND FAC_NUMERO='" & SqlTexto(txtNroFactura.Text.Trim) & "'"
            ds = objCdatos.Consultar(strSelect, 4)
            If ds.Tables(0).Rows.Count = 1 Then
                ' Valida returns 1 when required fields are missing. The update path then tells
                ' the user, while the insert path below exits without a message.
                If ValidaObligatorio.Valida(Me) = 1 Then
                    Msgx.Mensaje("Verifique los Campos con X")
                    Exit Sub
                Else
                    ' A return of 1 counts as success. The detail is saved only after the header
                    ' statement succeeds.
                    If objCdatos.Actualizar(strUpdate, 4) = 1 Then
                        If GuardarDetalle() Then
                            Msgx.Mensaje("Registro Guardado Exitosamente")
                            OBJ.LIMPIA(Me)
                        Else
                            Msgx.Mensaje("Error al Guardar el Registro")
                            Exit Sub
                        End If
                    Else
                        Msgx.Mensaje("Error al Actualizar el Registro")
                        Exit Sub
                    End If
                End If
            Else
                If ValidaObligatorio.Valida(Me) = 1 Then
                    Exit Sub
                Else
                    If objCdatos.Guardar(sqlGuarda, 4) = 1 Then
                        If GuardarDetalle() Then
                            ' Inventory output is generated only when the invoice affects
                            ' inventory. The receivable is created for every new invoice, and
                            ' neither step runs on the update path.
                            If chkNoAfectaInventario.CheckState = CheckState.Unchecked Then
                                GeneraSalida()
                            End If
                            GuardarFacturasCXC()
                            Msgx.Mensaje("Registro Guardado Exitosamente")
                            OBJ.LIMPIA(Me)
                        Else
                            ' The header goes too, so the form stays open to save both again.
                            objCdatos.Actualizar("DELETE FROM FAC_FACTURAS WHERE CIA_CODIGO=:CIA AND FAC_NUMERO=:NUMERO", 4, New OracleClient.OracleParameter("CIA", m_CompaniaNet.Codigo), New OracleClient.OracleParameter("NUMERO", txtNroFactura.Text.Trim))
                            Msgx.Mensaje("Error al Guardar el Registro")
                            Exit Sub
                        End If
                    Else
                        Msgx.Mensaje("Error al Guardar el Registro")
                        Exit Sub
                    End If
                End If
            End If

            ' The form closes after a save; a failed check or statement, or an exception, keeps it
            ' open.
            Dispose()


        Catch ex As Exception
            ' Any exception, including a FormatException from SqlNumero or a failed lookup, is
            ' shown as its message, and the form stays open.
            MsgBox(ex.Message)
        End Try

    End Sub

#End Region

#Region "Componentes de Formulario"
#End Region

End Class
