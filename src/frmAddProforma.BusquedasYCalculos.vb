' Runs the quotation entry form: Load fills default payment, currency and warehouse, then, in new
' mode ("N"), proposes the next number and calls CrearTemporalFactura, or, in edit mode ("E"),
' calls LoadDatos. Lookup buttons open a search dialog and copy the returned code and name into
' paired text boxes. Grid edits recompute each line total. Any change to the lines, the currency
' or the date ends in CalcularMontos, which reads TempoFactura, the exchange rate, the discount
' and the tax checkbox, and writes subtotal, tax, total and amount-in-words in both currencies.
' BuscarFechaTC supplies the exchange rate for the selected date.
Imports Cdatos.funcionBD
Imports Controles.ClassControles
Imports clsOtros.ClassOtros

Partial Public Class frmAddProforma
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Campos"
#End Region

#Region "Propiedades"

    ''' <summary>
    ''' Read only by the Load handler, so it must be set before the form is shown: "N" starts a new
    ''' quotation, "E" loads ModificaNro, and any other value keeps only the defaults.
    ''' </summary>
    Public Property NuevoModifica() As String
        Get
            Return m_NuevoModifica
        End Get
        Set(ByVal Value As String)
            m_NuevoModifica = Value
        End Set
    End Property
    ''' <summary>
    ''' Quotation number used in edit mode; it is copied into txtNroFactura before LoadDatos is
    ''' called.
    ''' </summary>
    Public Property ModificaNro() As String
        Get
            Return m_ModificaNro
        End Get
        Set(ByVal Value As String)
            m_ModificaNro = Value
        End Set
    End Property
#End Region

    Private Sub frmAddProforma_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Disposing on close means this form instance cannot be shown again.
        Me.Dispose()
    End Sub

    Private Sub frmAddProforma_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim DataSet1 As New DataSet, Sql As String
        Dim ConsecutivoAutomatico1 As Integer = 1
        Me.Text = "Registro de Proforma"
        ' Defaults are tax-included pricing, payment code 1 and currency "S". The
        ' GroupControl2/GroupControl3 visibility matches what the currency lookup sets for "S".
        chkIncluyeIGV.Checked = True

        txtCodFormaPago.Text = 1
        txtNomFormaPago.Text = "CONTADO"
        txtCodMoneda.Text = "S"
        txtNomMoneda.Text = "NUEVOS SOLES"

        GroupControl2.Visible = True
        GroupControl3.Visible = False

        If m_NuevoModifica = "N" Then
            dtpFechaFac.Text = Now
            ' The proposed number is the company's highest COT_CODIGO plus one. The company code
            ' has its quotes doubled so it stays one SQL literal. With no rows for the company,
            ' MAX yields NULL and that is what generarCOD receives.
            Sql = "SELECT MAX(COT_CODIGO)+1 FROM FAC_COTIZACION_CABEZERA WHERE CIA_CODIGO='" & Replace(m_CompaniaNet.Codigo, "'", "''") & "'"
            txtNroFactura.Text = ProxConsecutivo.generarCOD(Sql).ToString
            ' Creates TempoFactura before any line is added; the grid handlers, VerificaStock and
            ' CalcularMontos all read it.
            CrearTemporalFactura()
            txtCodBodega.Text = "01"
            ' The warehouse name is fetched for the default code "01" so both boxes agree from the
            ' start.
            txtNomBodega.Text = ObtenerValor.ObtenerValor("BOD_BODEGAS", "BOD_NOMBRE", "BOD_BODEGA='" & Replace(txtCodBodega.Text.Trim, "'", "''") & "'")


        ElseIf m_NuevoModifica = "E" Then
            txtNroFactura.Text = ModificaNro
            ' The number is placed in the box before LoadDatos runs.
            LoadDatos()
        End If
    End Sub

    Private Sub btnSalir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Dispose()


    End Sub

    Private Sub btnCliente_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCliente.Click
        Dim clsFind As New clsFind.frmBusqueda

        clsFind.m_Tablas = "CLI_CLIENTES"
        clsFind.m_Condicion = ""
        clsFind.m_Columnas = "CLI_CLIENTE AS Codigo,CLI_NOMBRE AS Descripcion,CLI_DIRECCION as Direccion"
        clsFind.ShowDialog()
        If clsFind.Cancelo = False Then
            ' Indexes 0 to 2 are read in the order of the columns listed in m_Columnas. On cancel,
            ' the client fields keep their previous values.
            txtCodCliente.Text = clsFind.ObtenerValorRetorno(0)
            txtNomCliente.Text = clsFind.ObtenerValorRetorno(1)
            txtDireOficina.Text = clsFind.ObtenerValorRetorno(2)

        End If
        clsFind.Dispose()
    End Sub

    Private Sub btnBodega_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBodega.Click
        Dim clsFind As New clsFind.frmBusqueda
        clsFind.m_Tablas = "BOD_BODEGAS"
        clsFind.m_Condicion = ""
        clsFind.m_Columnas = "BOD_BODEGA AS Codigo,BOD_NOMBRE AS Descripcion"

        clsFind.ShowDialog()
        If clsFind.Cancelo = False Then
            txtCodBodega.Text = clsFind.ObtenerValorRetorno(0)
            txtNomBodega.Text = clsFind.ObtenerValorRetorno(1)
        End If
        clsFind.Dispose()
    End Sub

    ''' <summary>
    ''' Handles bntMoneda.Click. A chosen code "S" shows GroupControl2; any other code shows
    ''' GroupControl3. Totals are then recomputed because CalcularMontos branches on this code.
    ''' </summary>
    Private Sub bntTransportista_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bntMoneda.Click
        Dim clsFind As New clsFind.frmBusqueda
        clsFind.m_Tablas = "TIP_TIPO_MONEDA"
        clsFind.m_Condicion = ""
        clsFind.m_Columnas = "TIP_TIPO_MONEDA AS Codigo,TIP_NOMBRETIPOMONEDA AS Descripcion"
        clsFind.ShowDialog()
        If clsFind.Cancelo = False Then
            txtCodMoneda.Text = clsFind.ObtenerValorRetorno(0)
            txtNomMoneda.Text = clsFind.ObtenerValorRetorno(1)

            If txtCodMoneda.Text = "S" Then
                GroupControl2.Visible = True
                GroupControl3.Visible = False
            Else
                GroupControl2.Visible = False
                GroupControl3.Visible = True
            End If
            CalcularMontos()
        End If
        clsFind.Dispose()
    End Sub

    Private Sub btnFormaPago_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFormaPago.Click
        ' A client must be selected before the payment method can be changed.
        If txtCodCliente.Text = "" Then
            Msgx.Mensaje("Debe Seleccionar un Cliente")
            Exit Sub
        End If
        Dim clsFind As New clsFind.frmBusqueda
        clsFind.m_Tablas = "TIP_TIPO_PAGO"
        clsFind.m_Condicion = ""
        clsFind.m_Columnas = "FAC_TIPOPAGO AS Codigo,FAC_NOMBRETIPOPAGO AS Descripcion"
        clsFind.ShowDialog()
        If clsFind.Cancelo = False Then
            txtCodFormaPago.Text = clsFind.ObtenerValorRetorno(0)
            txtNomFormaPago.Text = clsFind.ObtenerValorRetorno(1)
        End If
        clsFind.Dispose()
    End Sub

    Public Function BuscarFechaTC() As Double
        Dim DataSet1 As New DataSet, Sql As String
        ' Matches the rate row on the date exactly as displayed in dtpFechaFac. Only exactly one
        ' matching row is accepted. With zero or several rows it warns and falls back to the
        ' current txtTipoCambio contents, so the rate in use does not change.
        Sql = "SELECT TCA_TIPOCAMBIO_VENTA,TCA_TIPOCAMBIO_COMPRA FROM TCA_TIPOS_CAMBIO WHERE TCA_FECHA='" & Replace(dtpFechaFac.Text, "'", "''") & "'"
        DataSet1 = objCdatos.Consultar(Sql, 4)
        If DataSet1.Tables(0).Rows.Count = 1 Then
            Return NZ(DataSet1.Tables(0).Rows(0)("TCA_TIPOCAMBIO_VENTA"), 0)
        Else
            Msgx.Mensaje("No existe Tipo de Cambio para la Fecha Seleccionada")
            Return NZ(txtTipoCambio.Text, 0)
        End If

    End Function

    Private Sub toolAdicionar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolAdicionar.Click
        If txtCodCliente.Text = "" Then Msgx.Mensaje("Debe Ingresar el Cliente") : Exit Sub
        ' The stock check runs only after BuscarArticulos returns, and only if lines already
        ' existed before the search. Exceeding stock shows a warning; no line is removed.
        If TempoFactura.Rows.Count >= 1 Then
            BuscarArticulos()
            If VerificaStock() = True Then Msgx.Mensaje("La CANTIDAD de ser MENOR QUE EL STOCK DISPONIBLE") : Exit Sub
        Else
            BuscarArticulos()
        End If

        Dim Cantidad As Integer = GridView1.RowCount
    End Sub

    Private Sub toolEliminarFila_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolEliminarFila.Click
        Try
            ' The focused grid row is mapped to its DataRow, so sorting or filtering does not change
            ' which row is removed. With no focused row there is no DataRow, Remove throws, and the
            ' message is shown.
            TempoFactura.Rows.Remove(GridView1.GetDataRow(GridView1.FocusedRowHandle))
            ' Totals are recomputed only if the removal succeeded.
            CalcularMontos()
        Catch ex As Exception
            Msgx.Mensaje(ex.Message)
        End Try
    End Sub

    Private Sub dtpFecha_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpFechaFac.ValueChanged
        ' A new date reloads the exchange rate, and the totals are recomputed with it.
        txtTipoCambio.Text = BuscarFechaTC()
        CalcularMontos()
    End Sub

    Private Sub GridView1_CellValueChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView1.CellValueChanged
        Try
            ' A quantity or price edit sets DET_TOTAL to quantity × price, formatted to two
            ' decimals, when the other factor is filled. For example, 3 × 12.5 gives "37.50". Any
            ' exception is swallowed, so the row stays as it was with no message.
            Dim fila As DataRow = GridView1.GetDataRow(e.RowHandle)
            If e.Column.FieldName = "DET_CANTIDAD" Then
                If Not (fila("DET_PRECIO") Is DBNull.Value Or fila("DET_PRECIO").ToString.Trim.Length = 0) Then
                    fila("DET_TOTAL") = Format(fila("DET_CANTIDAD") * fila("DET_PRECIO"), "###0.00")
                End If
            End If
            If e.Column.FieldName = "DET_PRECIO" Then
                If Not (fila("DET_CANTIDAD") Is DBNull.Value Or fila("DET_CANTIDAD").ToString.Trim.Length = 0) Then
                    fila("DET_TOTAL") = Format(fila("DET_CANTIDAD") * fila("DET_PRECIO"), "###0.00")
                End If
            End If
            If e.Column.FieldName = "DET_CANTIDAD" Then

                If Not (fila("DET_CANTIDAD") Is DBNull.Value Or fila("DET_CANTIDAD").ToString.Trim.Length = 0) Then
                    ' Val turns empty or non-numeric text into 0. The warning does not reject the
                    ' quantity; the value stays in the row. Lines loaded from a saved quotation
                    ' carry no stock figure and are not checked.
                    If Not IsDBNull(fila("INV_DISPONIBLE")) AndAlso Val(fila("DET_CANTIDAD")) > Val(fila("INV_DISPONIBLE")) Then
                        Msgx.Mensaje("La CANTIDAD de ser MENOR QUE EL STOCK DISPONIBLE")
                    End If
                End If
            End If
            ' The footer is recomputed after every cell change, not only quantity or price.
            CalcularMontos()
        Catch ex As Exception
        End Try
    End Sub

    Public Function VerificaStock() As Boolean
        Dim Estado As Boolean
        Try
            For RowX As Integer = 0 To TempoFactura.Rows.Count - 1
                ' Stops at the first line whose quantity exceeds INV_DISPONIBLE and returns True.
                ' With no such line, or an empty table, it returns False. A null stock turns into
                ' empty text and Val gives 0, so any positive quantity on that line returns True.
                ' Example: quantity 5, stock 3 gives True.
                If Val(TempoFactura.Rows(RowX)("DET_CANTIDAD").ToString) > Val(TempoFactura.Rows(RowX)("INV_DISPONIBLE").ToString) Then
                    Estado = True
                    Exit For
                Else
                    Estado = False
                End If
            Next
            Return Estado
        Catch ex As Exception

        End Try
    End Function

    Private Sub CalcularMontos()
        Dim RowX As Integer, TotalGeneral As Double = 0
        Try
            For RowX = 0 To TempoFactura.Rows.Count - 1
                ' Each line total is rounded to two decimals before summing. A line with an empty
                ' DET_TOTAL makes CDec fail, which exits through the Catch below with nothing
                ' recomputed.
                TotalGeneral = TotalGeneral + CDbl(Format(CDec(TempoFactura.Rows(RowX)("DET_TOTAL").ToString), "###0.00"))
            Next

            ' With currency "S", line totals are treated as local amounts and the foreign figures
            ' are derived by dividing by txtTipoCambio. If the rate box is empty or non-numeric,
            ' CDbl throws and the method stops with only some boxes updated.
            If txtCodMoneda.Text = "S" Then
                Select Case chkIncluyeIGV.CheckState
                    Case CheckState.Checked
                        txtSubTotalMN.Text = Format(Math.Round(TotalGeneral / 1.18, 2), "###0.00#")
                        txtSubTotalME.Text = Format(Math.Round(TotalGeneral / CDbl(txtTipoCambio.Text) / 1.18, 2), "###0.00#")

                    Case CheckState.Unchecked
                        ' Without tax included, the subtotal is the line sum minus the local
                        ' discount, and tax is added on top below. Example: 100.00 with no
                        ' discount gives tax 18.00 and total 118.00.
                        txtSubTotalMN.Text = Format(Math.Round(TotalGeneral - Val(txtDescuentoMN.Text), 2), "###0.00#")
                        txtSubTotalME.Text = Format(Math.Round((TotalGeneral - Val(txtDescuentoMN.Text)) / CDbl(txtTipoCambio.Text), 2), "###0.00#")
                End Select

                'Calculamos el Impuesto en Soles si esta con el check sin IGV
                Select Case chkIncluyeIGV.CheckState
                    ' With tax included, the total is the line sum minus the discount, and the
                    ' subtotal is recomputed from it by dividing by 1.18; tax is the difference.
                    ' Example: 118.00 with no discount gives subtotal 100.00 and tax 18.00. With
                    ' rate 3.5, the ME total is 33.71.
                    Case CheckState.Checked
                        txtTotalMN.Text = Format(TotalGeneral - Val(txtDescuentoMN.Text), "###0.00#")
                        txtSubTotalMN.Text = Format(Math.Round(NZ(txtTotalMN.Text, 0) / 1.18, 2), "###0.00#")
                        txtImpuestoMN.Text = Format(Val(txtTotalMN.Text) - Val(txtSubTotalMN.Text), "###0.00#")
                    Case CheckState.Unchecked
                        txtImpuestoMN.Text = Format(Math.Round(NZ(txtSubTotalMN.Text, 0) * 18 / 100, 2), "###0.00#")
                        txtTotalMN.Text = Format(Math.Round((CDbl(txtSubTotalMN.Text) + CDbl(txtImpuestoMN.Text)), 2), "###0.00#")
                End Select

                'Calculamos el Impuesto en Dolares
                txtImpuestoME.Text = Format(Math.Round(NZ(txtSubTotalME.Text, 0) * 18 / 100, 2), "###0.00#")

                Select Case chkIncluyeIGV.CheckState
                    Case CheckState.Checked
                        ' With tax included, the foreign total comes directly from the discounted
                        ' sum over the rate, not from the foreign subtotal plus tax.
                        txtTotalME.Text = Format(Math.Round((TotalGeneral - Val(txtDescuentoMN.Text)) / CDbl(txtTipoCambio.Text), 2), "###0.00#")
                    Case CheckState.Unchecked
                        txtTotalME.Text = Format(Math.Round((CDbl(txtSubTotalME.Text) + CDbl(txtImpuestoME.Text)), 2), "###0.00#")
                End Select
                ' Only codes "S" and "D" write the amount in words, from the local or the foreign
                ' total; any other code leaves the previous text.
                Select Case txtCodMoneda.Text
                    Case "S"
                        txtMontoEnLetras.Text = "SON : " & Letras.Letras(txtTotalMN.Text) & " NUEVOS SOLES"

                    Case "D"
                        txtMontoEnLetras.Text = "SON : " & Letras.Letras(txtTotalME.Text) & " DOLARES AMERICANOS"
                End Select
            Else
                ' For any code other than "S", line totals are treated as foreign amounts and
                ' local figures are multiplied by the rate; the discount box is not read here.
                ' Example: sum 118.00, rate 3.5, tax included: ME subtotal 100.00, tax 18.00,
                ' total 118.00; MN subtotal 350.00, tax 63.00, total 413.00.
                Select Case chkIncluyeIGV.CheckState
                    Case CheckState.Checked
                        txtSubTotalME.Text = Format(Math.Round(TotalGeneral / 1.18, 2), "###0.00#")
                        txtSubTotalMN.Text = Format(Math.Round(TotalGeneral * CDbl(txtTipoCambio.Text) / 1.18, 2), "###0.00#")

                    Case CheckState.Unchecked
                        txtSubTotalME.Text = Format(Math.Round(TotalGeneral, 2), "###0.00#")
                        txtSubTotalMN.Text = Format(Math.Round(TotalGeneral * CDbl(txtTipoCambio.Text), 2), "###0.00#")
                End Select

                txtImpuestoME.Text = Format(Math.Round(NZ(txtSubTotalME.Text, 0) * 18 / 100, 2), "###0.00#")
                txtTotalME.Text = Format(Math.Round(CDbl(txtSubTotalME.Text) + CDbl(txtImpuestoME.Text), 2), "###0.00#")

                txtImpuestoMN.Text = Format(Math.Round(NZ(txtSubTotalMN.Text, 0) * 18 / 100, 2), "###0.00#")
                txtTotalMN.Text = Format(Math.Round((CDbl(txtSubTotalMN.Text) + CDbl(txtImpuestoMN.Text)), 2), "###0.00#")
                Select Case txtCodMoneda.Text
                    Case "S"
                        txtMontoEnLetras.Text = "SON : " & Letras.Letras(txtTotalMN.Text) & " NUEVOS SOLES"

                    Case "D"
                        txtMontoEnLetras.Text = "SON : " & Letras.Letras(txtTotalME.Text) & " DOLARES AMERICANOS"


                End Select
            End If
        Catch ex As Exception
            ' Any conversion failure stops the calculation silently, leaving the boxes already
            ' written with new values and the rest with old ones.
            Exit Sub
        End Try
    End Sub
End Class
