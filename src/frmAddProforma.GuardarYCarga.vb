' Saves and reloads a quote header and its lines for the current company, using SQL text run
' through objCdatos, and keeps the line grid bound to an in-memory table. btnGuardar_Click checks
' whether the quote number already exists, runs an UPDATE or an INSERT of the header, and then
' calls GuardarDetalle to rewrite every line from the grid's table. LoadDatos fills the header
' controls and then calls LoadDetalle, which rebuilds that table through CrearTemporalFactura and
' recalculates the totals. BuscarArticulos appends picked items to the same table, and both saving
' and loading depend on its column names and order. SqlTexto and SqlNumero shape the values that
' go into the SQL text.
Option Strict Off
Option Explicit On 

Imports System.Data.OracleClient
Imports System.Globalization

Partial Public Class frmAddProforma
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Dim DATASET As DataSet
        ' Starts at 1, and the data calls below set it again. A value of 1 from Actualizar or
        ' Guardar is treated as success.
        Dim salidaDevolucion As Integer = 1
        Dim valida As Integer = 0
        Dim strSQL As String
        Dim strUpdate As String
        Dim strconsulta As String
        Dim Subtotal, MontoImpuesto, MontoDescuento, MontoTotal As Double
        Subtotal = 0 : MontoDescuento = 0 : MontoImpuesto = 0 : MontoTotal = 0
        DATASET = New DataSet

        ' The saved amounts come from one set of total boxes, picked by currency code: "S" reads
        ' the MN boxes and "D" reads the ME boxes. Any other code leaves all four amounts at 0.
        Select Case txtCodMoneda.Text.Trim
            Case "S"
                Subtotal = NZ(txtSubTotalMN.Text, 0)
                MontoDescuento = NZ(txtDescuentoMN.Text, 0)
                MontoImpuesto = NZ(txtImpuestoMN.Text, 0)
                MontoTotal = NZ(txtTotalMN.Text, 0)
            Case "D"
                Subtotal = NZ(txtSubTotalME.Text, 0)
                MontoDescuento = NZ(txtDescuentoME.Text, 0)
                MontoImpuesto = NZ(txtImpuestoME.Text, 0)
                MontoTotal = NZ(txtTotalME.Text, 0)
        End Select

        ' Both the UPDATE and the INSERT text are built before the existence check, and only one
        ' of them is run. The UPDATE leaves COT_FECHA and COT_ESTADO untouched and keeps the
        ' observation untrimmed.
        strUpdate = ("UPDATE FAC_COTIZACION_CABEZERA SET " & _
             "CLI_CLIENTE='" & SqlTexto(txtCodCliente.Text.Trim) & "'," & _
             "CLI_NOMBRE='" & SqlTexto(txtNomCliente.Text.Trim) & "'," & _
             "COT_INCLUYEIGV=" & chkIncluyeIGV.CheckState & "," & _
             "COT_DESCPOR=" & SqlNumero(NZ(txtDescuentopor.Text, 0)) & "," & _
             "COT_MONEDA='" & SqlTexto(txtCodMoneda.Text.Trim) & "'," & _
             "COT_FORMAPAGO='" & SqlTexto(txtCodFormaPago.Text.Trim) & "'," & _
             "COT_OBSERVACION='" & SqlTexto(txtObservacion.Text) & "'," & _
             "COT_DIRECCION='" & SqlTexto(txtDireOficina.Text.Trim) & "'," & _
             "COT_MONTOLETRAS='" & SqlTexto(txtMontoEnLetras.Text.Trim) & "'," & _
             "COT_SUBTOTAL=" & Subtotal.ToString(CultureInfo.InvariantCulture) & "," & _
             "COT_DESCUENTO=" & MontoDescuento.ToString(CultureInfo.InvariantCulture) & "," & _
             "COT_IMPUESTO=" & MontoImpuesto.ToString(CultureInfo.InvariantCulture) & "," & _
             "COT_TOTAL=" & MontoTotal.ToString(CultureInfo.InvariantCulture) & "," & _
             "COT_TIPOCAMBIO=" & SqlNumero(txtTipoCambio.Text) & "," & _
             "USR_FECHA_MODIFICACION=SYSDATE," & _
             "USR_USUARIO_MODIFICACION='" & clsOtros.ClassOtros.m_ConeccionNet.CodigoUsuario & "' " & _
             "WHERE CIA_CODIGO='" & clsOtros.ClassOtros.m_CompaniaNet.Codigo & "' AND " & _
             "COT_CODIGO=" & SqlNumero(txtNroFactura.Text) + "")


        ' A new header always gets COT_ESTADO 'V'. COT_FECHA is written as the date picker's
        ' display text in quotes, so the database must accept that text as a date.
        strSQL = ("INSERT INTO FAC_COTIZACION_CABEZERA ( " & _
                  "CIA_CODIGO, COT_CODIGO,COT_FECHA,COT_OBSERVACION,COT_DIRECCION,COT_MONTOLETRAS,CLI_CLIENTE, CLI_NOMBRE, COT_INCLUYEIGV,COT_DESCPOR,COT_ESTADO,COT_FORMAPAGO,COT_MONEDA,COT_SUBTOTAL,COT_DESCUENTO,COT_IMPUESTO,COT_TOTAL,COT_TIPOCAMBIO,USR_FECHA_INCLUSION,USR_USUARIO_INCLUSION )" & _
                  " VALUES ('" & clsOtros.ClassOtros.m_CompaniaNet.Codigo & "'," & _
                   SqlNumero(txtNroFactura.Text) & ",'" & _
                   SqlTexto(dtpFechaFac.Text.Trim) & "','" & _
                   SqlTexto(txtObservacion.Text.Trim) & "','" & _
                   SqlTexto(txtDireOficina.Text.Trim) & "','" & _
                   SqlTexto(txtMontoEnLetras.Text.Trim) & "','" & _
                   SqlTexto(txtCodCliente.Text.Trim) & "','" & _
                   SqlTexto(txtNomCliente.Text.Trim) & "'," & _
                   chkIncluyeIGV.CheckState & "," & _
                   SqlNumero(NZ(txtDescuentopor.Text, 0)) & ",'" & _
                   "V" & "','" & _
                   SqlTexto(txtCodFormaPago.Text.Trim) & "','" & _
                   SqlTexto(txtCodMoneda.Text.Trim) & "'," & _
                   Subtotal.ToString(CultureInfo.InvariantCulture) & "," & _
                   MontoDescuento.ToString(CultureInfo.InvariantCulture) & "," & _
                   MontoImpuesto.ToString(CultureInfo.InvariantCulture) & "," & _
                   MontoTotal.ToString(CultureInfo.InvariantCulture) & "," & _
                   SqlNumero(txtTipoCambio.Text) & "," & _
                   "SYSDATE" & ",'" & _
                   clsOtros.ClassOtros.m_ConeccionNet.CodigoUsuario & "')")
        ' Exactly one matching row selects the update path, and any other count selects the insert
        ' path. If the number box does not parse, SqlNumero gives NULL, the condition
        ' COT_CODIGO=NULL matches no row, and the insert path is taken.
        strconsulta = ("SELECT COT_CODIGO FROM FAC_COTIZACION_CABEZERA WHERE CIA_CODIGO='" & clsOtros.ClassOtros.m_CompaniaNet.Codigo & "' AND COT_CODIGO=" & SqlNumero(txtNroFactura.Text) & "")
        Try
            DATASET = objCdatos.Consultar(strconsulta, 4)
            If DATASET.Tables(0).Rows.Count = 1 Then
                ' On this path a failed validation shows a message and returns before Dispose.
                ' On the insert path it returns before Dispose.
                valida = ValidaObligatorio.Valida(Me)
                If valida = 1 Then
                    Msgx.Mensaje("Verifique los Campos con X")
                    Exit Sub
                Else
                    salidaDevolucion = objCdatos.Actualizar(strUpdate, 4)
                    If salidaDevolucion = 1 Then
                        ' The header is written before the lines and in a separate call, so
                        ' GuardarDetalle runs only after the header statement has reported
                        ' success.
                        If GuardarDetalle() = True Then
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
                valida = ValidaObligatorio.Valida(Me)
                If valida = 1 Then
                    Exit Sub
                End If
                salidaDevolucion = objCdatos.Guardar(strSQL, 4)
                If salidaDevolucion = 1 Then
                    If GuardarDetalle() = True Then
                        Msgx.Mensaje("Registro Guardado Exitosamente")
                        OBJ.LIMPIA(Me)
                    Else
                        Msgx.Mensaje("Error al Guardar el Registro")
                        Exit Sub
                    End If
                Else
                    Msgx.Mensaje("Error al Guardar el Registro")
                    Exit Sub
                End If
            End If
            ' The form is disposed only after a successful save; a failed save returns early and
            ' keeps it open.
            Dispose()
        Catch ex As Exception
            ' Any exception from the queries or saves is shown as its message, and the form stays
            ' open.
            MsgBox(ex.Message)
        End Try
    End Sub

    Public Function GuardarDetalle() As Boolean
        Dim strSQL As String
        Dim strconsulta As String
        Dim DATASET As DataSet
        Dim codigo As String
        ' Exit Function here returns the Boolean default, False, so the caller also shows its
        ' error message after this one.
        If GridView1.RowCount = 0 Then
            Msgx.Mensaje("No hay ningun registro en el detalle")
            Exit Function
        End If
        ' The focused row is used only to reach its DataTable. The loop then reads that table's
        ' rows by index, in the table's own order.
        Dim dr As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim Sentencias As New List(Of String)
        Try
            GridView1.MoveFirst()
            ' All existing lines of this quote are deleted, then every row is inserted again.
            ' COT_NRO is renumbered from the loop index, so three rows are saved as 0, 1 and 2
            ' whatever they were before. All of it runs in one transaction, so a failed line leaves
            ' the saved lines as they were.
            strSQL = "DELETE FAC_COTIZACION_DETALLE WHERE CIA_CODIGO='" & clsOtros.ClassOtros.m_CompaniaNet.Codigo & "' AND COT_CODIGO=" & SqlNumero(txtNroFactura.Text) & ""
            Sentencias.Add(strSQL)
            For i As Integer = 0 To GridView1.RowCount - 1
                ' Item(3) is UNI_NOMBRE in the column order set by CrearTemporalFactura. Rows
                ' added through BuscarArticulos carry no UNI_CODIGO, so the code is looked up by
                ' unit name.
                strconsulta = "SELECT UNI_CODIGO FROM UNI_MEDIDA WHERE CIA_CODIGO='" & clsOtros.ClassOtros.m_CompaniaNet.Codigo & "' AND UNI_NOMBRE ='" & SqlTexto(dr.Table.Rows(i).Item(3).ToString.Trim) & "'"
                DATASET = New DataSet
                DATASET = objCdatos.Consultar(strconsulta, 4)
                ' The row's own UNI_CODIGO is the fallback. It is replaced only when exactly one
                ' unit of this company has that name. With no match or several matches, the stored
                ' code is kept, and it may be empty.
                codigo = dr.Table.Rows(i).Item("UNI_CODIGO").ToString
                If DATASET.Tables(0).Rows.Count = 1 Then
                    codigo = NSV(DATASET.Tables(0).Rows(0).Item("UNI_CODIGO"), "")
                End If
                strSQL = ("INSERT INTO FAC_COTIZACION_DETALLE ( " & _
                      "CIA_CODIGO, COT_CODIGO,INV_CODIGO,COT_CANTIDAD,UNI_CODIGO,INV_NOMBRE, COT_NRO,COT_PRECIO,COT_TOTAL)" & _
                      " VALUES ('" & clsOtros.ClassOtros.m_CompaniaNet.Codigo & "'," & _
                       SqlNumero(txtNroFactura.Text) & ",'" & _
                       SqlTexto(dr.Table.Rows(i).Item("INV_CODIGO").ToString) & "'," & _
                       Convert.ToDouble(NZ(dr.Table.Rows(i).Item("DET_CANTIDAD"), 0)).ToString(CultureInfo.InvariantCulture) & ",'" & _
                       SqlTexto(codigo.Trim) & "','" & _
                       SqlTexto(dr.Table.Rows(i).Item("INV_NOMBRE").ToString) & "'," & _
                       i & "," & _
                       Convert.ToDouble(NZ(dr.Table.Rows(i).Item("DET_PRECIO"), 0)).ToString(CultureInfo.InvariantCulture) & "," & _
                       Convert.ToDouble(NZ(dr.Table.Rows(i).Item("DET_TOTAL"), 0)).ToString(CultureInfo.InvariantCulture) & ")")
                Sentencias.Add(strSQL)
            Next
            ' Returns True only when GuardarTodo reports 1. Any exception while building or
            ' running the statements returns False without a message, and the caller then shows
            ' its generic error.
            Return objCdatos.GuardarTodo(Sentencias) = 1
        Catch ex As Exception
            Return False
        End Try
    End Function

    Private Sub LoadDatos()
        Dim DATASET As New DataSet
        Dim strSQL As String

        Try

            ' The header is read by the number in txtNroFactura, while LoadDetalle reads the lines
            ' by ModificaNro. Both must hold the same quote number for header and lines to match.
            strSQL = "SELECT * FROM FAC_COTIZACION_CABEZERA WHERE CIA_CODIGO='" & clsOtros.ClassOtros.m_CompaniaNet.Codigo & "' AND COT_CODIGO=" & SqlNumero(txtNroFactura.Text) & ""
            DATASET = New DataSet
            DATASET = objCdatos.Consultar(strSQL, 4)
            If DATASET.Tables(0).Rows.Count = 1 Then
                dtpFechaFac.Text = NSV(DATASET.Tables(0).Rows(0).Item("COT_FECHA"), "")
                txtCodCliente.Text = NSV(DATASET.Tables(0).Rows(0).Item("CLI_CLIENTE"), "")
                txtNomCliente.Text = NSV(DATASET.Tables(0).Rows(0).Item("CLI_NOMBRE"), "")
                txtDireOficina.Text = NSV(DATASET.Tables(0).Rows(0).Item("COT_DIRECCION"), "")
                txtCodMoneda.Text = NSV(DATASET.Tables(0).Rows(0).Item("COT_MONEDA"), "")
                ' The currency and payment-type names are looked up from the loaded codes, so they
                ' follow whatever the code tables hold now.
                txtNomMoneda.Text = ObtenerValor.ObtenerValor("TIP_TIPO_MONEDA", "TIP_NOMBRETIPOMONEDA", " TIP_TIPO_MONEDA='" & SqlTexto(txtCodMoneda.Text.Trim) & "'")
                txtTipoCambio.Text = NSV(DATASET.Tables(0).Rows(0).Item("COT_TIPOCAMBIO"), "")
                txtCodFormaPago.Text = NSV(DATASET.Tables(0).Rows(0).Item("COT_FORMAPAGO"), "")
                txtNomFormaPago.Text = ObtenerValor.ObtenerValor("TIP_TIPO_PAGO", "FAC_NOMBRETIPOPAGO", " FAC_TIPOPAGO='" & SqlTexto(txtCodFormaPago.Text.Trim) & "'")
                Select Case txtCodMoneda.Text
                    Case "S"
                        ' "###0.00#" keeps two to three decimals. For example, 1234.5 shows as
                        ' 1234.50 and 12.3456 shows as 12.346.
                        txtSubTotalMN.Text = Format(NZ(DATASET.Tables(0).Rows(0).Item("COT_SUBTOTAL"), 0), "###0.00#")
                        txtDescuentoMN.Text = Format(NZ(DATASET.Tables(0).Rows(0).Item("COT_DESCUENTO"), 0), "###0.00#")
                        txtImpuestoMN.Text = Format(NZ(DATASET.Tables(0).Rows(0).Item("COT_IMPUESTO"), 0), "###0.00#")
                        txtTotalMN.Text = Format(NZ(DATASET.Tables(0).Rows(0).Item("COT_TOTAL"), 0), "###0.00#")
                        ' The amount in words is rebuilt from the formatted total, not read from
                        ' the stored COT_MONTOLETRAS.
                        txtMontoEnLetras.Text = "SON : " & Letras.Letras(txtTotalMN.Text) & " NUEVOS SOLES"
                    Case "D"
                        txtSubTotalME.Text = Format(NZ(DATASET.Tables(0).Rows(0).Item("COT_SUBTOTAL"), 0), "###0.00#")
                        txtDescuentoME.Text = Format(NZ(DATASET.Tables(0).Rows(0).Item("COT_DESCUENTO"), 0), "###0.00#")
                        txtImpuestoME.Text = Format(NZ(DATASET.Tables(0).Rows(0).Item("COT_IMPUESTO"), 0), "###0.00#")
                        txtTotalME.Text = Format(NZ(DATASET.Tables(0).Rows(0).Item("COT_TOTAL"), 0), "###0.00#")
                        txtMontoEnLetras.Text = "SON : " & Letras.Letras(txtTotalME.Text) & " DOLARES AMERICANOS"

                End Select
                ' Under Option Strict Off, the text "0" or "1" is compared with the numeric cases.
                ' Any other value leaves the checkbox as it was. A change to Checked raises
                ' CheckedChanged, which runs CalcularMontos.
                Select Case DATASET.Tables(0).Rows(0).Item("COT_INCLUYEIGV").ToString
                    Case 0
                        chkIncluyeIGV.Checked = False
                    Case 1
                        chkIncluyeIGV.Checked = True
                End Select
                txtObservacion.Text = NSV(DATASET.Tables(0).Rows(0).Item("COT_OBSERVACION"), "")
                txtDescuentopor.Text = Format(NZ(DATASET.Tables(0).Rows(0).Item("COT_DESCPOR"), 0), "###0.00#")
                ' Lines load only when the header was found, so an unknown number leaves the grid
                ' as it was.
                LoadDetalle()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub LoadDetalle()
        Dim DATASET As New DataSet
        Dim strSQL As String
        Try
            ' The inner join drops any line whose unit code has no row in UNI_MEDIDA for the
            ' company. Ordering by COT_NRO restores the sequence 0, 1, 2 written by
            ' GuardarDetalle.
            strSQL = "SELECT A.COT_NRO,A.INV_CODIGO,A.COT_CANTIDAD,A.UNI_CODIGO,A.INV_NOMBRE,A.COT_PRECIO,A.COT_TOTAL,B.UNI_NOMBRE FROM FAC_COTIZACION_DETALLE A INNER JOIN UNI_MEDIDA B ON A.UNI_CODIGO=B.UNI_CODIGO AND A.CIA_CODIGO=B.CIA_CODIGO WHERE A.CIA_CODIGO='" & clsOtros.ClassOtros.m_CompaniaNet.Codigo & "' AND A.COT_CODIGO=" & SqlNumero(ModificaNro) & " ORDER BY A.COT_NRO"
            DATASET = New DataSet
            DATASET = objCdatos.Consultar(strSQL, 4)
            ' A fresh table is created and bound before filling, which discards any rows already
            ' shown in the grid.
            CrearTemporalFactura()

            For i As Integer = 0 To DATASET.Tables(0).Rows.Count - 1
                TempColumFactura = TempoFactura.NewRow()
                TempColumFactura("INV_CODIGO") = DATASET.Tables(0).Rows(i).Item("INV_CODIGO").ToString
                TempColumFactura("INV_NOMBRE") = DATASET.Tables(0).Rows(i).Item("INV_NOMBRE").ToString
                TempColumFactura("UNI_CODIGO") = DATASET.Tables(0).Rows(i).Item("UNI_CODIGO").ToString
                TempColumFactura("UNI_NOMBRE") = DATASET.Tables(0).Rows(i).Item("UNI_NOMBRE").ToString
                ' The values are assigned as text, and the Double columns convert them when they
                ' are set.
                TempColumFactura("DET_CANTIDAD") = DATASET.Tables(0).Rows(i).Item("COT_CANTIDAD").ToString
                TempColumFactura("DET_TOTAL") = DATASET.Tables(0).Rows(i).Item("COT_TOTAL").ToString
                TempColumFactura("DET_PRECIO") = DATASET.Tables(0).Rows(i).Item("COT_PRECIO").ToString
                TempoFactura.Rows.Add(TempColumFactura)
            Next
            ' Totals are recalculated from the loaded lines after the stored header amounts were
            ' shown.
            CalcularMontos()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Sub
    ''' <summary>
    ''' GuardarDetalle reads these column names, and it reads UNI_NOMBRE by position 3, so renaming
    ''' or reordering the first four columns changes what is saved. FAC_DESCUENTO and
    ''' FAC_GUIA_NUMERO are not written by the save.
    ''' </summary>
    Private Sub CrearTemporalFactura()
        TempoFactura = New DataTable
        With TempoFactura.Columns
            .Add("INV_CODIGO", GetType(String))
            .Add("INV_NOMBRE", GetType(String))
            .Add("UNI_CODIGO", GetType(String))
            .Add("UNI_NOMBRE", GetType(String))
            .Add("DET_CANTIDAD", GetType(Double))
            .Add("DET_PRECIO", GetType(Double))
            .Add("FAC_DESCUENTO", GetType(Double))
            .Add("DET_TOTAL", GetType(Double))
            .Add("FAC_GUIA_NUMERO", GetType(String))
            .Add("INV_DISPONIBLE", GetType(Double))
        End With
        grd.DataSource = TempoFactura
    End Sub

    Private Sub editor_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles editor.ButtonClick
        BuscarArticulos()
    End Sub

    Private Sub BuscarArticulos()
        Dim fila As Integer = 0

        fila = GridView1.FocusedRowHandle
        Dim frmTemporal As New frmBuscarArticulo
        ' The search dialog lists only this company's items with INV_DISPONIBLE above 0. It
        ' returns its picks through the shared TempoPublic table, which is read only when the
        ' dialog was not cancelled.
        frmTemporal.m_Tablas = "VIS_CONSUL_UNIMEDIDA1"
        frmTemporal.m_Condicion = "CIA_CODIGO='" & clsOtros.ClassOtros.m_CompaniaNet.Codigo & "' AND INV_DISPONIBLE>0"
        frmTemporal.m_Columnas = "INV_CODIGO,COMPLETO,UNI_NOMBRE,INV_PRECIO, INV_DISPONIBLE,MAR_NOMBRE,MOD_NOMBRE,OTR_NOMBRE,COL_NOMBRE,TAL_NOMBRE"
        frmTemporal.ShowDialog()
        If frmTemporal.Cancelo = False Then
            For i As Integer = 0 To TempoPublic.Rows.Count - 1
                ' Each pick is appended as a new line. UNI_CODIGO, DET_CANTIDAD and DET_TOTAL are
                ' left unset here, and the unit code is resolved by name when the lines are saved.
                TempColumFactura = TempoFactura.NewRow()
                TempColumFactura("INV_CODIGO") = TempoPublic.Rows(i).Item("INV_CODIGO").ToString
                TempColumFactura("INV_NOMBRE") = TempoPublic.Rows(i).Item("COMPLETO").ToString
                TempColumFactura("UNI_NOMBRE") = TempoPublic.Rows(i).Item("UNI_NOMBRE").ToString
                TempColumFactura("DET_PRECIO") = TempoPublic.Rows(i).Item("INV_PRECIO").ToString
                TempColumFactura("INV_DISPONIBLE") = TempoPublic.Rows(i).Item("INV_DISPONIBLE").ToString
                TempoFactura.Rows.Add(TempColumFactura)
            Next
        End If
        frmTemporal.Dispose()

    End Sub

    Private Sub chkIncluyeIGV_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkIncluyeIGV.CheckedChanged
        CalcularMontos()
    End Sub

    Private Sub txtDescuento_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDescuentopor.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter turns the percentage into an amount based on the MN total. For example, a
            ' total of 200 with 5 percent gives 10.00. Only the MN discount box is written,
            ' whatever the currency.
            txtDescuentoMN.Text = Format((Val(txtTotalMN.Text) * NZ(txtDescuentopor.Text, 0) / 100), "###0.00#")
            CalcularMontos()
        End If
    End Sub

    Private Sub txtCodCliente_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodCliente.KeyDown
        Dim strSQL As String
        Dim DATASET As New DataSet
        If e.KeyCode = Keys.Enter Then
            strSQL = "SELECT CLI_CLIENTE,CLI_NOMBRE,CLI_DIRECCION FROM CLI_CLIENTES WHERE CIA_CODIGO='" & clsOtros.ClassOtros.m_CompaniaNet.Codigo & "' AND CLI_CLIENTE='" & SqlTexto(txtCodCliente.Text.Trim) & "'"
            DATASET = objCdatos.Consultar(strSQL, 4)
            ' The name and address are filled only when exactly one client matches. Otherwise both
            ' boxes keep their previous text.
            If DATASET.Tables(0).Rows.Count = 1 Then
                txtNomCliente.Text = DATASET.Tables(0).Rows(0).Item("CLI_NOMBRE").ToString
                txtDireOficina.Text = DATASET.Tables(0).Rows(0).Item("CLI_DIRECCION").ToString
            End If
        End If
    End Sub

    ''' <summary>
    ''' Doubles each single quote so the value stays inside its SQL string literal. For example,
    ''' it's becomes it''s.
    ''' </summary>
    Private Function SqlTexto(ByVal valor As String) As String
        Return Replace(valor, "'", "''")
    End Function

    ''' <summary>
    ''' Parses with the invariant culture, so " 12.50 " returns 12.50 and empty or non-numeric text
    ''' returns the word NULL. Commas are read as thousands separators, so 12,5 is read as 125.
    ''' </summary>
    Private Function SqlNumero(ByVal valor As String) As String
        Dim numero As Decimal
        If Decimal.TryParse(Convert.ToString(valor).Trim, NumberStyles.Number, CultureInfo.InvariantCulture, numero) Then
            Return numero.ToString(CultureInfo.InvariantCulture)
        End If
        Return "NULL"
    End Function

End Class
