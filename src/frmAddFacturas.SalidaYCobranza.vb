' Builds the database records a sales document leaves behind, and keeps the form's numbering and
' lookups current. GuardarFacturasCXC writes the receivable document from the form's totals in the
' selected currency. GeneraSalida writes an inventory issue header and, only when that insert
' reports 1, GeneraSalidaDet adds one detail line per grid row under the number kept in
' intCosecutivoSal. The Load routines bind three lookup editors to catalog tables, and changing
' the document type or series recomputes the next document number. All SQL is assembled as text
' with single quotes doubled and sent through objCdatos with the argument 4.
Imports Cdatos.clsDatos
Imports clsOtros.ClassOtros
Imports Cdatos

Partial Public Class frmAddFacturas
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Procedimientos para Crear La Salida De Inventario"
    ''' <summary>
    ''' Amounts come from the local-currency boxes when the currency code is "S" and from the
    ''' foreign-currency boxes when it is "D"; any other code leaves all four at 0. The balance
    ''' column starts equal to the total, the posted flag at 0 and the state at 'V'. Any error is
    ''' shown to the user and the method returns without writing anything else.
    ''' </summary>
    Private Sub GuardarFacturasCXC()
        Try
            Dim strSQL As String
            Dim dblSbTotal As Double
            Dim dblDescuento As Double
            Dim dblImpuesto As Double
            Dim dblTotal As Double
            Dim dblTipoCambio As Double = NZ(Trim(txtTipoCambio.Text), 0)
            Dim strMoneda As String = Trim(txtCodMoneda.Text)
            If strMoneda = "S" Then
                dblSbTotal = NZ(Trim(txtSubTotalMN.Text), 0)
                dblDescuento = NZ(Trim(txtDescuentoMN.Text), 0)
                dblImpuesto = NZ(Trim(txtImpuestoMN.Text), 0)
                dblTotal = NZ(Trim(txtTotalMN.Text), 0)
            ElseIf strMoneda = "D" Then
                dblSbTotal = NZ(Trim(txtSubTotalME.Text), 0)
                dblDescuento = NZ(Trim(txtDescuentoME.Text), 0)
                dblImpuesto = NZ(Trim(txtImpuestoME.Text), 0)
                dblTotal = NZ(Trim(txtTotalME.Text), 0)
            End If
            strSQL = "INSERT INTO CXC_DOCUMENTOS(CIA_CODIGO,CXC_TIPO,CXC_NUMERO,CXC_FECHA,CXC_FECHAVENCE,CXC_CLIENTE," & _
            "CXC_SUBTOTAL,CXC_DESCUENTO,CXC_IMPUESTO,CXC_TOTAL,CXC_SALDO,CXC_TIPOCAMBIO,CXC_MONEDA,CXC_CONTABILIZADO," & _
            "CXC_ESTADO) VALUES ('" & m_CompaniaNet.Codigo & "','" & Convert.ToString(cboTipoDoc.EditValue).Replace("'", "''") & "','" & Trim(txtNroFactura.Text).Replace("'", "''") & "','" & _
            Trim(dtpFechaFac.Text).Replace("'", "''") & "','" & Trim(dtpFechaVence.Text).Replace("'", "''") & "','" & Trim(txtCodCliente.Text).Replace("'", "''") & "'," & dblSbTotal & "," & dblDescuento & "," & _
            dblImpuesto & "," & dblTotal & "," & dblTotal & "," & dblTipoCambio & ",'" & _
            Trim(txtCodMoneda.Text).Replace("'", "''") & "',0,'V')"
            objCdatos.Guardar(strSQL, 4)
        Catch Exp As Exception
            Msgx.Mensaje(Exp.Message)
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Only sale document types (DOC_VENTA=1) are listed; the codes become the EditValue that
    ''' ObtenerSecuenciaDocumento compares with "NV", "FT" and "BV". A failed query is swallowed and
    ''' leaves the lookup as it was.
    ''' </summary>
    Private Sub LoadDocumentos()
        Dim ds As New DataSet
        Try

            Dim strSql As String = "SELECT DOC_CODIGO,DOC_NOMBRE FROM TIP_DOCUMENTO WHERE DOC_VENTA=1 "
            ds = New DataSet
            ds = objCdatos.Consultar(strSql, 4)
            Me.cboTipoDoc.Properties.DisplayMember = "DOC_NOMBRE"
            Me.cboTipoDoc.Properties.ValueMember = "DOC_CODIGO"
            cboTipoDoc.Properties.DataSource = ds.Tables(0)
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Binds the payment-type catalog the same way as the document types; a failed query is
    ''' ignored.
    ''' </summary>
    Private Sub LoadFormaPago()
        Dim ds As New DataSet
        Try

            Dim strSql As String = "SELECT FAC_TIPOPAGO,FAC_NOMBRETIPOPAGO FROM TIP_TIPO_PAGO "
            ds = New DataSet
            ds = objCdatos.Consultar(strSql, 4)
            Me.cboFormaPago.Properties.DisplayMember = "FAC_NOMBRETIPOPAGO"
            Me.cboFormaPago.Properties.ValueMember = "FAC_TIPOPAGO"
            cboFormaPago.Properties.DataSource = ds.Tables(0)
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' The series name shown here becomes cboSeries.Text, which ObtenerSecuenciaDocumento uses as
    ''' the first three characters of the document number.
    ''' </summary>
    Private Sub LoadSeries()
        Dim ds As New DataSet
        Try

            Dim strSql As String = "SELECT SER_CODIGO,SER_NOMBRE FROM TIP_SERIES "
            ds = New DataSet
            ds = objCdatos.Consultar(strSql, 4)
            Me.cboSeries.Properties.DisplayMember = "SER_NOMBRE"
            Me.cboSeries.Properties.ValueMember = "SER_CODIGO"
            cboSeries.Properties.DataSource = ds.Tables(0)
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub
    Private Sub GeneraSalida()
        Dim strSQL As String
        ' The next issue number is the company's largest SAL_NUMERO plus one, read before the
        ' insert and kept in intCosecutivoSal so that GeneraSalidaDet can reuse it for every
        ' detail line.
        Dim strSelect As String = "SELECT MAX(SAL_NUMERO)+1 FROM SAL_SALIDAS WHERE CIA_CODIGO='" & m_CompaniaNet.Codigo & "'"
        Dim dblTipoCambio As Double = NZ(Trim(txtTipoCambio.Text), 0)
        intCosecutivoSal = ProxConsecutivo.generarCOD(strSelect).PadLeft(3, "0"c)
        ' The issue is tagged with type 'SAV' and rate kind 'V'. The production-order box goes to
        ' the guide column and the client code and name go to the requester columns. SYSDATE
        ' stamps the inclusion date from the database clock.
        strSQL = "INSERT INTO SAL_SALIDAS ( " & _
        "CIA_CODIGO, " & _
        "SAL_NUMERO," & _
        "SAL_FACTURA," & _
        "BOD_BODEGA," & _
        "SAL_FECHA," & _
        "SAL_OBSERVACION," & _
        "SAL_TIPOCAMBIO, " & _
        "TIP_CODIGO," & _
        "SAL_TIPO_TC," & _
        "SAL_GUIA," & _
        "SAL_CODSOLICITANTE," & _
        "SAL_SOLICITANTE," & _
        "USR_FECHA_INCLUSION," & _
        "USR_USUARIO_INCLUSION " & _
        ") VALUES ('" & m_CompaniaNet.Codigo & "'," & _
        intCosecutivoSal & ",'" & _
        Trim(txtNroFactura.Text).Replace("'", "''") & "','" & _
        Trim(txtCodBodega.Text).Replace("'", "''") & "','" & _
        Trim(dtpFechaFac.Text).Replace("'", "''") & "','" & _
        Trim(txtObservacion.Text).Replace("'", "''") & "'," & _
        dblTipoCambio & ",'SAV','V','" & _
        Trim(txtOrdenProduccion.Text).Replace("'", "''") & "','" & _
        Trim(txtCodCliente.Text).Replace("'", "''") & "','" & _
        Trim(txtNomCliente.Text).Replace("'", "''") & "',SYSDATE,'" & m_ConeccionNet.CodigoUsuario & "')"
        ' Detail lines are written only when the header insert returns 1, so no lines are written
        ' under a header that was not saved.
        If objCdatos.Guardar(strSQL, 4) = 1 Then
            GeneraSalidaDet()
        End If
    End Sub
    ''' <summary>
    ''' Writes one SAL_DETALLE row per grid row, each with cost and total 0 and cost centre 'NA',
    ''' all under the issue number chosen in GeneraSalida.
    ''' </summary>
    Private Sub GeneraSalidaDet()
        Dim strSQL As String
        Dim intConsecutivoDet As Integer
        Dim strSelect As String = "SELECT MAX(SAL_CONSECUTIVO)+1 FROM SAL_DETALLE WHERE CIA_CODIGO='" & m_CompaniaNet.Codigo & "'"
        ' Line consecutives are counted across the whole company, not per issue. PadLeft turns 42
        ' into "042", but storing it in the Integer brings it back to 42; with a largest value of
        ' 41, a three-row grid gets 42, 43 and 44.
        intConsecutivoDet = ProxConsecutivo.generarCOD(strSelect).PadLeft(3, "0"c)
        Dim Registros As DataRow
        ' Rows are read from the DataTable behind the focused grid row by table index i, while the
        ' loop bound is the grid's RowCount. The loop therefore needs a focused row and a grid
        ' that shows the table's rows one for one.
        Registros = (GridView1.GetDataRow(GridView1.FocusedRowHandle))
        GridView1.MoveFirst()
        For i As Integer = 0 To GridView1.RowCount - 1 Step 1
            strSQL = "INSERT INTO SAL_DETALLE ( " & _
           "CIA_CODIGO, " & _
           "SAL_NUMERO," & _
           "INV_CODIGO," & _
           "SAL_CANTIDAD," & _
           "SAL_COSTO," & _
           "SAL_TOTAL," & _
           "SAL_CONSECUTIVO," & _
           "SAL_CCOSTO" & _
           ") VALUES ('" & m_CompaniaNet.Codigo & "'," & _
           intCosecutivoSal & ",'" & _
           Convert.ToString(Registros.Table.Rows(i).Item("INV_CODIGO")).Replace("'", "''") & "'," & _
           CDbl(NZ(Registros.Table.Rows(i).Item("DET_CANTIDAD"), 0)) & ",0,0," & _
           intConsecutivoDet & ",'NA')"
            objCdatos.Guardar(strSQL, 4)
            intConsecutivoDet += 1
        Next
    End Sub
#End Region
    ''' <summary>
    ''' Changing the type renumbers the document, as changing the series does.
    ''' </summary>
    Private Sub cboTipoDoc_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTipoDoc.EditValueChanged
        ObtenerSecuenciaDocumento()
    End Sub
    Private Sub txtDescuento_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDescuentopor.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Val reads only up to the first character it cannot parse, so a total shown as
            ' "1,250.00" counts as 1. With a total of 250 and 10 percent, the discount becomes
            ' "25.00" before CalcularMontos runs.
            txtDescuentoMN.Text = Format((Val(txtTotalMN.Text) * NZ(txtDescuentopor.Text, 0)) / 100, "###0.00#")

            CalcularMontos()
        End If


    End Sub

    ''' <summary>
    ''' On Enter the code is looked up within the current company. Name and address are filled only
    ''' when exactly one row comes back; otherwise the boxes keep what they held.
    ''' </summary>
    Private Sub txtCodCliente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodCliente.KeyDown
        Dim ds As New DataSet
        If e.KeyCode = Keys.Enter Then
            Dim strSQL As String = "SELECT CLI_CLIENTE,CLI_NOMBRE,CLI_DIRECCION FROM CLI_CLIENTES WHERE " & _
            "CIA_CODIGO='" & m_CompaniaNet.Codigo & "' AND CLI_CLIENTE='" & Trim(txtCodCliente.Text).Replace("'", "''") & "'"
            ds = objCdatos.Consultar(strSQL, 4)
            If ds.Tables(0).Rows.Count = 1 Then
                txtNomCliente.Text = ds.Tables(0).Rows(0)("CLI_NOMBRE").ToString
                txtDireOficina.Text = ds.Tables(0).Rows(0)("CLI_DIRECCION").ToString
            End If
        End If
    End Sub

    Private Sub cboSeries_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSeries.EditValueChanged
        ObtenerSecuenciaDocumento()
    End Sub
    Private Sub ObtenerSecuenciaDocumento()
        'OBTIENE EL NUMERO DE FACTURA DEPENDIENDO SI ES NOTA VENTA O FACT.
        Dim strsql As String = ""
        Dim ds As New DataSet
        ds = New DataSet

        ' The three type checks are independent, and any other type leaves the number and banner
        ' unchanged. Each query takes the highest seven characters after the three-character
        ' series prefix among that type's documents in the series, adds one, and puts the series
        ' back in front. Because MAX is an aggregate, one row returns even when nothing matches,
        ' so the Count = 1 test holds whenever the query succeeds.
        If cboTipoDoc.EditValue = "NV" Then
            lblMensajeEmi.Text = ""
            lblMensajeEmi.Text = "E M I S I O N  D E  N O T A  D E  V E N T A"
            lblMensajeEmi.ForeColor = Color.Red
            ' In Oracle a SUBSTR start of 0 acts as 1, so this compares the first three characters
            ' of FAC_NUMERO with the series.
            strsql = "SELECT MAX(SUBSTR(FAC_NUMERO,4,7))+1 AS Secuencia FROM FAC_FACTURAS WHERE " & _
               "CIA_CODIGO='" & m_CompaniaNet.Codigo & "' AND FAC_TIPO_DOCUMENTO='" & "NV" & "' AND SUBSTR(FAC_NUMERO,0,3)='" & cboSeries.Text.Replace("'", "''") & "'"
            ds = objCdatos.Consultar(strsql, 4)
            If ds.Tables(0).Rows.Count = 1 Then
                ' Notes pad to four digits, so series "001" with a highest sequence of 42 gives
                ' "0010043".
                Me.txtNroFactura.Text = cboSeries.Text & ds.Tables(0).Rows(0)("Secuencia").ToString.PadLeft(4, "0"c)
            End If
        End If
        If cboTipoDoc.EditValue = "FT" Then
            lblMensajeEmi.Text = ""
            lblMensajeEmi.Text = "E M I S I O N  D E  F A C T U R A"
            lblMensajeEmi.ForeColor = Color.Blue
            strsql = "SELECT MAX(SUBSTR(FAC_NUMERO,4,7))+1 AS Secuencia FROM FAC_FACTURAS WHERE " & _
            "CIA_CODIGO='" & m_CompaniaNet.Codigo & "' AND FAC_TIPO_DOCUMENTO='" & "FT" & "' AND SUBSTR(FAC_NUMERO,0,3)='" & cboSeries.Text.Replace("'", "''") & "'"

            ds = objCdatos.Consultar(strsql, 4)
            If ds.Tables(0).Rows.Count = 1 Then
                ' Series "002" pads the sequence to seven digits, so 43 becomes "0020000043".
                ' Other series use the bare sequence, 1 for the first invoice, as on Load.
                If cboSeries.Text = "002" Then
                    Me.txtNroFactura.Text = cboSeries.Text & ds.Tables(0).Rows(0)("Secuencia").ToString.PadLeft(7, "0"c)
                Else
                    Me.txtNroFactura.Text = cboSeries.Text & NZ(ds.Tables(0).Rows(0)("Secuencia"), 1)
                End If

            End If
        End If
        If cboTipoDoc.EditValue = "BV" Then
            lblMensajeEmi.Text = ""
            lblMensajeEmi.Text = "E M I S I O N  D E  B O L E T A  D E  V E N T A"
            lblMensajeEmi.ForeColor = Color.Green
            strsql = "SELECT MAX(SUBSTR(FAC_NUMERO,4,7))+1 AS Secuencia FROM FAC_FACTURAS WHERE " & _
               "CIA_CODIGO='" & m_CompaniaNet.Codigo & "' AND FAC_TIPO_DOCUMENTO='" & "BV" & "' AND SUBSTR(FAC_NUMERO,0,3)='" & cboSeries.Text.Replace("'", "''") & "'"
            ds = objCdatos.Consultar(strsql, 4)
            If ds.Tables(0).Rows.Count = 1 Then
                ' Padded to seven digits, as series "002" invoices are, so the first boleta is "0010000000"
                ' and the next "0010000001", apart from the numbers given to notes and invoices.
                Me.txtNroFactura.Text = cboSeries.Text & ds.Tables(0).Rows(0)("Secuencia").ToString.PadLeft(7, "0"c)
            End If
        End If
    End Sub
End Class
