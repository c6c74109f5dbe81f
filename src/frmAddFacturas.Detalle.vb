' Saves, reloads and fills the detail lines of an invoice on a form whose grid is bound to an
' in-memory DataTable. CrearTemporalFactura builds that table and binds it to the grid.
' LoadDetalle fills it from saved lines, while BuscarArticulos and LoadDetalleGuia append lines
' from an article search or from a guide. LoadDatos reads the invoice header into the controls and
' then calls LoadDetalle, and CalcularMontos reruns after lines load or the tax checkbox changes.
' GuardarDetalle writes the table back as one DELETE followed by one INSERT per line, all handed
' to GuardarTodo together.
Imports Cdatos.clsAltasBajas
Imports Cdatos.ClsObtenerValor
Imports Cdatos.clsBusquedas
Imports clsOtros.NumeroaLetras
Imports clsOtros.ClassOtros

Partial Public Class frmAddFacturas
    Inherits DevExpress.XtraEditors.XtraForm


#Region " Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' Returns True only when GuardarTodo reports 1. An empty grid shows a message and returns the
    ''' default False without touching the database, and any exception while building or saving also
    ''' yields False.
    ''' </summary>
    Public Function GuardarDetalle() As Boolean
        Dim TipoUnidadId As String
        Dim RS As DataSet
        Dim i As Integer
        Dim FilaActual As DataRow
        Dim consulta As String
        Dim consultadetalla As String
        Dim OrdenProduccion As Decimal

        If GridView1.RowCount = 0 Then
            Msgx.Mensaje("No hay ningun registro en el detalle")
            Exit Function
        End If

        ' Only the focused row's Table is used. Every line is then read by index from that
        ' underlying DataTable, so the statements follow the table's row order rather than the
        ' grid's on-screen order.
        FilaActual = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim Sentencias As New List(Of String)

        Try
            GridView1.MoveFirst()
            ' One production-order number, taken from the header text box, is written on every
            ' line; NZ supplies the fallback 0.
            OrdenProduccion = CDec(NZ(txtOrdenProduccion.Text.Trim, 0))
            ' Every saved line of this invoice is deleted first and then re-inserted from the
            ' grid, so the table ends up holding exactly the grid's lines. All of it runs in one
            ' transaction, so a failed line leaves the saved lines as they were.
            consulta = "DELETE FAC_DETALLE WHERE CIA_CODIGO='" & m_CompaniaNet.Codigo & "' AND FAC_NUMERO='" & Replace(txtNroFactura.Text.Trim, "'", "''") & "'"
            Sentencias.Add(consulta)
            For i = 0 To Me.GridView1.RowCount - 1
                ' Column 3 of the table built by CrearTemporalFactura is UNI_NOMBRE, so the unit
                ' is looked up by its name. Reordering those columns would change what gets
                ' matched here.
                consultadetalla = "SELECT UNI_CODIGO FROM UNI_MEDIDA WHERE CIA_CODIGO='" & m_CompaniaNet.Codigo & "' AND UNI_NOMBRE ='" & Replace(FilaActual.Table.Rows(i).Item(3).ToString.Trim, "'", "''") & "'"
                RS = New DataSet
                RS = objCdatos.Consultar(consultadetalla, 4)
                ' TipoUnidadId starts from the line's own unit code and is replaced by the looked-up
                ' code only when exactly one unit has that name.
                TipoUnidadId = NSV(FilaActual.Table.Rows(i).Item("UNI_CODIGO"), "")
                ' Lines added by BuscarArticulos carry only UNI_NOMBRE, so this lookup is what
                ' gives them a unit code. With zero or several matches they keep their own
                ' UNI_CODIGO, which they never set.
                If RS.Tables(0).Rows.Count = 1 Then
                    TipoUnidadId = NSV(RS.Tables(0).Rows(0).Item("UNI_CODIGO"), "")
                End If
                ' Numbers go through InvariantCulture, so the decimal separator is always a point.
                ' A quantity of 12.5 stays 12.5 even where the locale writes 12,5, which would
                ' otherwise add an extra value to the VALUES list. Null numeric cells become 0.
                ' DET_NROITEM is the zero-based loop index, so lines are renumbered 0, 1, 2 on
                ' every save, and LoadDetalle's ORDER BY DET_NROITEM restores that order.
                consultadetalla = "INSERT INTO FAC_DETALLE ( CIA_CODIGO, FAC_NUMERO,INV_CODIGO,DET_CANTIDAD,UNI_CODIGO,INV_NOMBRE,PRO_NUMERO, DET_NROITEM,DET_PRECIO,FAC_DESCUENTO,DET_TOTAL,FAC_GUIA_NUMERO) " & _
                           "VALUES ('" & m_CompaniaNet.Codigo & "','" & Replace(txtNroFactura.Text.Trim, "'", "''") & "','" & Replace(FilaActual.Table.Rows(i).Item("INV_CODIGO").ToString, "'", "''") & _
                                        "'," & CDbl(NZ(FilaActual.Table.Rows(i).Item("DET_CANTIDAD"), 0)).ToString(System.Globalization.CultureInfo.InvariantCulture) & ",'" & Replace(TipoUnidadId.Trim, "'", "''") & "','" & Replace(FilaActual.Table.Rows(i).Item("INV_NOMBRE").ToString, "'", "''") & _
                                        "'," & OrdenProduccion.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & i & "," & CDbl(NZ(FilaActual.Table.Rows(i).Item("DET_PRECIO"), 0)).ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                                        "," & CDbl(NZ(FilaActual.Table.Rows(i).Item("FAC_DESCUENTO"), 0)).ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & CDbl(NZ(FilaActual.Table.Rows(i).Item("DET_TOTAL"), 0)).ToString(System.Globalization.CultureInfo.InvariantCulture) & ",'" & Replace(FilaActual.Table.Rows(i).Item("FAC_GUIA_NUMERO").ToString, "'", "''") & "')"
                Sentencias.Add(consultadetalla)
            Next
            ' GuardarTodo receives the DELETE first and the inserts after it, in list order.
            GuardarDetalle = (objCdatos.GuardarTodo(Sentencias) = 1)
        Catch ex As System.Exception
            GuardarDetalle = False
        End Try
    End Function

    ''' <summary>
    ''' Fills the header controls from FAC_FACTURAS for the current company and the number in
    ''' txtNroFactura. When no row or more than one row matches, nothing is loaded and the grid is
    ''' left as it was. Errors are shown in a message box and not rethrown.
    ''' </summary>
    Private Sub LoadDatos()
        Dim consular As String
        Dim RS As DataSet
        Dim TipoMoneda As String
        Dim FormaPago As String
        RS = New DataSet
        Try
            consular = "SELECT * FROM FAC_FACTURAS WHERE CIA_CODIGO='" & m_CompaniaNet.Codigo & "' AND FAC_NUMERO='" & Replace(txtNroFactura.Text.Trim, "'", "''") & "'"
            RS = New DataSet
            RS = objCdatos.Consultar(consular, 4)
            If RS.Tables(0).Rows.Count = 1 Then
                ' A printed invoice (FAC_IMPRESA = 1) disables saving. Any other value, including
                ' a null that NZ turns into 0, enables it.
                If (NZ(RS.Tables(0).Rows(0).Item("FAC_IMPRESA"), 0) = 1) Then
                    btnGuardar.Enabled = False
                Else
                    btnGuardar.Enabled = True
                End If
                FormaPago = RS.Tables(0).Rows(0).Item("FAC_TIPO_DOCUMENTO").ToString
                ' FT, BV and NV select items 0, 1 and 2 of cboTipoDoc, so that combo's item order
                ' must match. Any other code leaves the current selection.
                If FormaPago = "FT" Then
                    cboTipoDoc.ItemIndex = 0
                ElseIf FormaPago = "BV" Then
                    cboTipoDoc.ItemIndex = 1
                ElseIf FormaPago = "NV" Then
                    cboTipoDoc.ItemIndex = 2
                End If
                ' Selecting the type proposes that type's next number; the document keeps its own.
                txtNroFactura.Text = RS.Tables(0).Rows(0).Item("FAC_NUMERO").ToString
                FormaPago = RS.Tables(0).Rows(0).Item("FAC_FORMAPAGO").ToString
                If FormaPago = "1" Then
                ElseIf FormaPago = "4" Then
                End If
                dtpFechaFac.Text = NSV(RS.Tables(0).Rows(0).Item("FAC_FECHA"), "")
                dtpFechaVence.Text = NSV(RS.Tables(0).Rows(0).Item("FAC_FECHAVENCIMIENTO"), "")
                txtOrdenCompra.Text = NSV(RS.Tables(0).Rows(0).Item("FAC_ORDEN_COMPRA"), "")
                txtNroGuia.Text = NSV(RS.Tables(0).Rows(0).Item("FAC_NUM_GUIA"), "")
                txtOrdenProduccion.Text = NSV(RS.Tables(0).Rows(0).Item("PRO_NUMERO"), "")
                txtCodCliente.Text = NSV(RS.Tables(0).Rows(0).Item("CLI_CLIENTE"), "")
                txtNomCliente.Text = NSV(RS.Tables(0).Rows(0).Item("CLI_NOMBRE"), "")
                ' The names of the client, currency, payment form and warehouse are not read from
                ' the invoice row; each is fetched by its code with a separate ObtenerValor call.
                txtDireOficina.Text = ObtenerValor.ObtenerValor("CLI_CLIENTES", "CLI_DIRECCION", " CIA_CODIGO='" & m_CompaniaNet.Codigo & "' AND CLI_CLIENTE='" & Replace(txtCodCliente.Text.Trim, "'", "''") & "'")
                txtCodMoneda.Text = NSV(RS.Tables(0).Rows(0).Item("FAC_MONEDA"), "")
                txtNomMoneda.Text = ObtenerValor.ObtenerValor("TIP_TIPO_MONEDA", "TIP_NOMBRETIPOMONEDA", " TIP_TIPO_MONEDA='" & Replace(txtCodMoneda.Text.Trim, "'", "''") & "'")
                txtTipoCambio.Text = NSV(RS.Tables(0).Rows(0).Item("FAC_TIPOCAMBIO"), "")
                txtCodFormaPago.Text = NSV(RS.Tables(0).Rows(0).Item("FAC_FORMAPAGO"), "")
                txtNomFormaPago.Text = ObtenerValor.ObtenerValor("TIP_TIPO_PAGO", "FAC_NOMBRETIPOPAGO", " FAC_TIPOPAGO='" & Replace(txtCodFormaPago.Text.Trim, "'", "''") & "'")
                txtPlazoenDias.Text = RS.Tables(0).Rows(0).Item("FAC_ESDECREDITO").ToString
                TipoMoneda = txtCodMoneda.Text
                ' Only currency codes S and D fill amounts: S fills the MN boxes and D the ME
                ' boxes, each with the total in words. Any other code leaves all totals and the
                ' words box unchanged. The format "###0.00#" keeps two or three decimals, so
                ' 1234.5 shows as 1234.50 and 2.3456 as 2.346.
                Select Case TipoMoneda
                    Case "S"
                        txtSubTotalMN.Text = Format(NZ(RS.Tables(0).Rows(0).Item("FAC_SUBTOTAL"), 0), "###0.00#")
                        txtDescuentoMN.Text = Format(NZ(RS.Tables(0).Rows(0).Item("FAC_DESCUENTO"), 0), "###0.00#")
                        txtImpuestoMN.Text = Format(NZ(RS.Tables(0).Rows(0).Item("FAC_IMPUESTO"), 0), "###0.00#")
                        txtTotalMN.Text = Format(NZ(RS.Tables(0).Rows(0).Item("FAC_TOTAL"), 0), "###0.00#")
                        txtMontoEnLetras.Text = "SON : " & Letras.Letras(txtTotalMN.Text) & " NUEVOS SOLES"
                    Case "D"
                        txtSubTotalME.Text = Format(NZ(RS.Tables(0).Rows(0).Item("FAC_SUBTOTAL"), 0), "###0.00#")
                        txtDescuentoME.Text = Format(NZ(RS.Tables(0).Rows(0).Item("FAC_DESCUENTO"), 0), "###0.00#")
                        txtImpuestoME.Text = Format(NZ(RS.Tables(0).Rows(0).Item("FAC_IMPUESTO"), 0), "###0.00#")
                        txtTotalME.Text = Format(NZ(RS.Tables(0).Rows(0).Item("FAC_TOTAL"), 0), "###0.00#")
                        txtMontoEnLetras.Text = "SON : " & Letras.Letras(txtTotalME.Text) & " DOLARES AMERICANOS"
                End Select
                FormaPago = RS.Tables(0).Rows(0).Item("FAC_INCLUYEIGV").ToString
                ' Only 0 and 1 set the checkbox; other stored values keep its current state. A
                ' change here raises CheckedChanged, which runs CalcularMontos before LoadDetalle
                ' has rebuilt the lines. LoadDetalle's own call then recalculates afterwards.
                If FormaPago = "0" Then
                    chkIncluyeIGV.Checked = False
                ElseIf FormaPago = "1" Then
                    chkIncluyeIGV.Checked = True
                End If
                txtCodBodega.Text = NSV(RS.Tables(0).Rows(0).Item("BOD_BODEGA"), "")
                txtNomBodega.Text = ObtenerValor.ObtenerValor("BOD_BODEGAS", "BOD_NOMBRE", " CIA_CODIGO='" & m_CompaniaNet.Codigo & "' AND BOD_BODEGA='" & Replace(txtCodBodega.Text.Trim, "'", "''") & "'")
                txtObservacion.Text = NSV(RS.Tables(0).Rows(0).Item("FAC_OBSERVACION"), "")
                txtDescuentopor.Text = Format(NZ(RS.Tables(0).Rows(0).Item("FAC_DESCPOR"), 0), "###0.00#")

                FormaPago = RS.Tables(0).Rows(0).Item("FAC_NOAFECTAINV").ToString
                If FormaPago = "0" Then
                    chkNoAfectaInventario.Checked = False
                ElseIf FormaPago = "1" Then
                    chkNoAfectaInventario.Checked = True
                End If
                ' The detail loads only after the header. LoadDetalle reads ModificaNro rather
                ' than txtNroFactura, so both must refer to the same invoice.
                LoadDetalle()
            End If
        Catch ex As System.Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the grid's table from the saved lines of invoice ModificaNro, in DET_NROITEM order,
    ''' and then recalculates totals.
    ''' </summary>
    Private Sub LoadDetalle()
        Dim consular As String
        Dim RS As DataSet
        Dim i As Integer
        Try
            ' The inner join leaves out any saved line whose unit code has no UNI_MEDIDA row for
            ' the company. Such a line never reaches the grid, so the next GuardarDetalle deletes
            ' it without re-inserting it.
            consular = "SELECT A.DET_NROITEM,A.INV_CODIGO,A.DET_CANTIDAD,A.UNI_CODIGO,A.INV_NOMBRE,A.DET_PRECIO,A.FAC_DESCUENTO,A.DET_TOTAL,B.UNI_NOMBRE,A.FAC_GUIA_NUMERO FROM FAC_DETALLE A " & _
            "INNER JOIN UNI_MEDIDA B ON A.CIA_CODIGO=B.CIA_CODIGO AND A.UNI_CODIGO=B.UNI_CODIGO WHERE A.CIA_CODIGO='" & m_CompaniaNet.Codigo & "' AND A.FAC_NUMERO='" & Replace(ModificaNro, "'", "''") & "' ORDER BY A.DET_NROITEM"
            RS = New DataSet
            RS = objCdatos.Consultar(consular, 4)

            ' Creating a fresh table discards any lines already in the grid and rebinds grd to the
            ' new table.
            CrearTemporalFactura()

            For i = 0 To RS.Tables(0).Rows.Count - 1
                TempColumFactura = TempoFactura.NewRow
                TempColumFactura("INV_CODIGO") = RS.Tables(0).Rows(i).Item("INV_CODIGO").ToString
                TempColumFactura("INV_NOMBRE") = RS.Tables(0).Rows(i).Item("INV_NOMBRE").ToString
                TempColumFactura("UNI_CODIGO") = RS.Tables(0).Rows(i).Item("UNI_CODIGO").ToString
                TempColumFactura("UNI_NOMBRE") = RS.Tables(0).Rows(i).Item("UNI_NOMBRE").ToString
                TempColumFactura("DET_CANTIDAD") = RS.Tables(0).Rows(i).Item("DET_CANTIDAD").ToString
                TempColumFactura("DET_TOTAL") = RS.Tables(0).Rows(i).Item("DET_TOTAL").ToString
                TempColumFactura("DET_PRECIO") = RS.Tables(0).Rows(i).Item("DET_PRECIO").ToString
                TempColumFactura("FAC_DESCUENTO") = RS.Tables(0).Rows(i).Item("FAC_DESCUENTO").ToString
                TempColumFactura("FAC_GUIA_NUMERO") = RS.Tables(0).Rows(i).Item("FAC_GUIA_NUMERO").ToString
                TempoFactura.Rows.Add(TempColumFactura)
            Next
            CalcularMontos()
        Catch ex As System.Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub txtNroGuia_ButtonPressed(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtNroGuia.ButtonPressed
        BuscarGuia()
    End Sub

    ''' <summary>
    ''' Defines the detail columns and binds them to grd. GuardarDetalle reads column 3 by position,
    ''' so UNI_NOMBRE must stay fourth. INV_DISPONIBLE is filled only by BuscarArticulos and is
    ''' never saved.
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

    ''' <summary>
    ''' Opens the article search, limited to items of the current company with INV_DISPONIBLE above
    ''' 0. Unless the search is cancelled, it appends one line per row of TempoPublic to the grid's
    ''' table.
    ''' </summary>
    Private Sub BuscarArticulos()
        Dim IndexDeGrilla As Integer = 0
        IndexDeGrilla = GridView1.FocusedRowHandle
        Dim DatosBuscados As New frmBuscarArticulo
        With DatosBuscados
            .m_Tablas = "VIS_CONSUL_UNIMEDIDA1"
            .m_Condicion = "CIA_CODIGO='" & m_CompaniaNet.Codigo & "' AND INV_DISPONIBLE>0"
            .m_Columnas = "INV_CODIGO,COMPLETO,UNI_NOMBRE,INV_PRECIO, INV_DISPONIBLE,MAR_NOMBRE,MOD_NOMBRE,OTR_NOMBRE,COL_NOMBRE,TAL_NOMBRE"
            .ShowDialog()
        End With
        If DatosBuscados.Cancelo = False Then
            ' New lines get code, description, unit name, price and availability, but no unit
            ' code, quantity, discount or total. GuardarDetalle later resolves the unit code by
            ' name and writes 0 for numbers left empty. No CalcularMontos call follows here.
            For i As Integer = 0 To TempoPublic.Rows.Count - 1
                TempColumFactura = TempoFactura.NewRow
                TempColumFactura("INV_CODIGO") = TempoPublic.Rows(i).Item("INV_CODIGO").ToString
                TempColumFactura("INV_NOMBRE") = TempoPublic.Rows(i).Item("COMPLETO").ToString
                TempColumFactura("UNI_NOMBRE") = TempoPublic.Rows(i).Item("UNI_NOMBRE").ToString
                TempColumFactura("DET_PRECIO") = TempoPublic.Rows(i).Item("INV_PRECIO").ToString
                TempColumFactura("INV_DISPONIBLE") = TempoPublic.Rows(i).Item("INV_DISPONIBLE").ToString
                TempoFactura.Rows.Add(TempColumFactura)
            Next
        End If
        ' The form is disposed only after Cancelo has been read, since ShowDialog does not dispose
        ' the form on close.
        DatosBuscados.Dispose()
    End Sub

    ''' <summary>
    ''' Appends the lines of the guide in txtNroGuia to the current table without clearing it, so
    ''' loading the same guide twice adds its lines twice.
    ''' </summary>
    Private Sub LoadDetalleGuia()
        Dim consular As String
        Dim RS As DataSet
        Dim i As Integer
        Try
            consular = "SELECT A.INV_CODIGO,A.INV_NOMBRE,A.UNI_CODIGO,B.UNI_NOMBRE,A.DET_CANTIDAD,C.INV_PRECIO FROM FAC_DETALLE_GUIA A " & _
            "INNER JOIN UNI_MEDIDA B ON A.CIA_CODIGO=B.CIA_CODIGO AND A.UNI_CODIGO=B.UNI_CODIGO INNER JOIN INV_INVENTARIO C ON A.CIA_CODIGO=C.CIA_CODIGO AND A.INV_CODIGO=C.INV_CODIGO WHERE A.CIA_CODIGO='" & m_CompaniaNet.Codigo & "' AND A.FAC_GUIA_NUMERO='" & Replace(txtNroGuia.Text.Trim, "'", "''") & "'"
            RS = New DataSet
            RS = objCdatos.Consultar(consular, 4)
            For i = 0 To RS.Tables(0).Rows.Count - 1
                TempColumFactura = TempoFactura.NewRow
                TempColumFactura("INV_CODIGO") = RS.Tables(0).Rows(i).Item("INV_CODIGO")
                TempColumFactura("INV_NOMBRE") = RS.Tables(0).Rows(i).Item("INV_NOMBRE").ToString
                TempColumFactura("UNI_CODIGO") = RS.Tables(0).Rows(i).Item("UNI_CODIGO").ToString
                TempColumFactura("UNI_NOMBRE") = RS.Tables(0).Rows(i).Item("UNI_NOMBRE").ToString
                ' The price is the item's current INV_PRECIO from INV_INVENTARIO, not a price
                ' stored on the guide.
                TempColumFactura("DET_PRECIO") = RS.Tables(0).Rows(i).Item("INV_PRECIO").ToString
                TempColumFactura("DET_CANTIDAD") = RS.Tables(0).Rows(i).Item("DET_CANTIDAD").ToString
                ' Both operands are text, and late binding converts them to numbers before
                ' multiplying: a price of 2.5 and a quantity of 4 give a total of 10.
                TempColumFactura("DET_TOTAL") = RS.Tables(0).Rows(i).Item("INV_PRECIO").ToString * RS.Tables(0).Rows(i).Item("DET_CANTIDAD").ToString
                TempColumFactura("FAC_DESCUENTO") = 0
                ' Stamping the guide number on each line lets GuardarDetalle save it in
                ' FAC_GUIA_NUMERO.
                TempColumFactura("FAC_GUIA_NUMERO") = txtNroGuia.Text.Trim
                TempoFactura.Rows.Add(TempColumFactura)
            Next
            CalcularMontos()
        Catch ex As System.Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Totals are recomputed whenever the box changes, including when LoadDatos sets it.
    ''' </summary>
    Private Sub chkIncluyeIGV_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkIncluyeIGV.CheckedChanged
        CalcularMontos()
    End Sub
End Class
