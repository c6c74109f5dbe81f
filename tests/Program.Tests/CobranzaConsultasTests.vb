Imports System.Reflection
Imports PRD_ORDENTRABAJO
Imports DevExpress.XtraGrid.Views.Grid
Imports Xunit

''' <summary>Collections, account statement, stock and purchase-order consults and the monthly close, run from the
''' ribbon over documents made with the rows the invoice, receipt/issue and purchase-order jobs write.</summary>
Public Class CobranzaConsultasTests

    ''' <summary>A customer and an open invoice receivable of 118 (what frmAddFacturas writes to CXC_DOCUMENTOS).</summary>
    Private Shared Function Factura(ByVal cliente As String) As String
        ' Ticks count 100-nanosecond steps, so dividing by 10,000,000 gives whole seconds. Mod
        ' 1,000,000,000 then keeps at most nine digits. Integer division binds tighter than Mod in
        ' Visual Basic, so the remainder is taken of the seconds and not of the divisor. Two calls
        ' made within the same second get the same number.
        Dim numero = "JE-" & (Date.Now.Ticks \ 10000000 Mod 1000000000).ToString
        ' The customer's rows are removed first, so an earlier run that stopped before its Finally
        ' leaves no second customer and no older invoices for the list and count checks to find.
        BorrarCliente(cliente)
        Ejecutar("INSERT INTO CLI_CLIENTES (CIA_CODIGO,CLI_CLIENTE,CLI_NOMBRE,VEN_VENDEDOR) VALUES ('01','" & cliente & "','CLIENTE COBRANZA " & cliente & "','01')")
        ' A subtotal of 100 plus tax of 18 gives a total of 118. The balance starts equal to the
        ' total, so the invoice is fully open. State 'V' is the value the list's state column is
        ' checked against before any payment.
        Ejecutar("INSERT INTO CXC_DOCUMENTOS(CIA_CODIGO,CXC_TIPO,CXC_NUMERO,CXC_FECHA,CXC_FECHAVENCE,CXC_CLIENTE,CXC_SUBTOTAL,CXC_DESCUENTO,CXC_IMPUESTO,CXC_TOTAL,CXC_SALDO,CXC_TIPOCAMBIO,CXC_MONEDA,CXC_CONTABILIZADO,CXC_ESTADO) " &
                 "VALUES ('01','FT','" & numero & "','01/12/2026','31/12/2026','" & cliente & "',100,0,18,118,118,3.5,'S',0,'V')")
        Return numero
    End Function

    ''' <summary>Takes away the customer with its receivables and receipts (receipts are numbered from the highest one).</summary>
    Private Shared Sub BorrarCliente(ByVal cliente As String)
        ' Receipt lines are found through the customer's documents, so they must be deleted before
        ' CXC_DOCUMENTOS. If the documents went first, nothing here could reach those lines any
        ' more.
        Ejecutar("DELETE FROM CXC_DETALLE WHERE FAC_NUMERO IN (SELECT CXC_NUMERO FROM CXC_DOCUMENTOS WHERE CXC_CLIENTE='" & cliente & "')")
        Ejecutar("DELETE FROM CXC_RECIBOS WHERE CLI_CLIENTE='" & cliente & "'")
        Ejecutar("DELETE FROM CXC_DOCUMENTOS WHERE CXC_CLIENTE='" & cliente & "'")
        Ejecutar("DELETE FROM CLI_CLIENTES WHERE CLI_CLIENTE='" & cliente & "'")
    End Sub

    ''' <summary>Takes away the article with its receipts and issues.</summary>
    Private Shared Sub BorrarArticulo(ByVal articulo As String)
        ' Receipt and issue headers are picked through their detail lines, so they are deleted
        ' while those lines still exist. The detail rows follow, and the article goes last.
        Ejecutar("DELETE FROM ENT_ENTRADAS WHERE CIA_CODIGO='01' AND ENT_NUMERO IN (SELECT ENT_NUMERO FROM ENT_DETALLE WHERE INV_CODIGO='" & articulo & "')")
        Ejecutar("DELETE FROM SAL_SALIDAS WHERE CIA_CODIGO='01' AND SAL_NUMERO IN (SELECT SAL_NUMERO FROM SAL_DETALLE WHERE INV_CODIGO='" & articulo & "')")
        Ejecutar("DELETE FROM ENT_DETALLE WHERE INV_CODIGO='" & articulo & "'")
        Ejecutar("DELETE FROM SAL_DETALLE WHERE INV_CODIGO='" & articulo & "'")
        Ejecutar("DELETE FROM INV_INVENTARIO WHERE INV_CODIGO='" & articulo & "'")
    End Sub

    ''' <summary>Takes away the supplier with its purchase orders.</summary>
    Private Shared Sub BorrarProveedor()
        ' Order lines are reached through their headers, so they go before the headers, and the
        ' supplier goes last.
        Ejecutar("DELETE FROM ORD_ORDEN_DETALLE WHERE CIA_CODIGO='01' AND ORD_NUMERO IN (SELECT ORD_NUMERO FROM ORD_ORDEN_COMPRA WHERE PRO_CODIGO='JEPROV01')")
        Ejecutar("DELETE FROM ORD_ORDEN_COMPRA WHERE PRO_CODIGO='JEPROV01'")
        Ejecutar("DELETE FROM PRO_PROVEEDOR WHERE PRO_CODIGO='JEPROV01'")
    End Sub

    ''' <summary>
    ''' Scans rows 0 to RowCount-1 and compares the cell as text, so a numeric order number matches
    ''' its string form. It throws instead of returning a handle, so a missing row fails the test
    ''' with the field and the value named.
    ''' </summary>
    Private Shared Function Fila(ByVal vista As GridView, ByVal campo As String, ByVal valor As Object) As Integer
        For h = 0 To vista.RowCount - 1
            If vista.GetDataRow(h)(campo).ToString = valor.ToString Then Return h
        Next
        Throw New InvalidOperationException("Sin fila " & campo & "=" & valor.ToString)
    End Function

    ''' <summary>
    ''' DataTable.Select takes a filter expression. Text values must be quoted in it and numbers
    ''' must not, which is how the callers build their filters.
    ''' </summary>
    Private Shared Function Filas(ByVal tabla As DataTable, ByVal filtro As String) As DataRow()
        Return tabla.Select(filtro)
    End Function

    <Fact>
    Public Sub Control_de_pagos_abona_un_recibo_a_la_factura_y_ver_detalle_lo_muestra()
        Dim numero = Factura("JE00000001")
        Dim principal = Usuario.Principal()
        Try
            Pulsar(principal, "Control de Pagos")
            Dim lista = DirectCast(Hija(principal, "Control de Pagos"), frmListDocumentosPendientesPago)
            ' The invoice row is focused before Adicionar so that the payment form works on that
            ' document.
            lista.GridView1.FocusedRowHandle = Fila(lista.GridView1, "CXC_NUMERO", numero)
            ' The field behind GridColumn10 holds the document state, which is still 'V' before
            ' any payment.
            Assert.Equal("V", lista.GridView1.GetRowCellValue(lista.GridView1.FocusedRowHandle, lista.GridColumn10.FieldName))
            ' The handler is registered before the click that opens the payment form. Inside that
            ' form it types an amount of 50 and saves.
            AlAbrir(Of frmAddControlPagos)(Sub(f)
                                               f.txtMontoAbono.Text = "50"
                                               Pulsar(f, "Guardar")
                                           End Sub)
            Pulsar(lista, "Adicionar")
            Assert.Contains("Registro Guardado Exitosamente", Mensajes)
            ' 118 less the 50 just paid leaves 68 in the database.
            Assert.Equal(68D, Valor("SELECT CXC_SALDO FROM CXC_DOCUMENTOS WHERE CIA_CODIGO='01' AND CXC_NUMERO='" & numero & "'"))

            ' After the refresh the row is looked up again rather than reusing the earlier handle.
            ' The grid must then show the 68 that the database holds.
            Pulsar(lista, "Refrescar")
            lista.GridView1.FocusedRowHandle = Fila(lista.GridView1, "CXC_NUMERO", numero)
            Assert.Equal(68D, lista.GridView1.GetDataRow(lista.GridView1.FocusedRowHandle)("CXC_SALDO"))
            Dim abonos As DataRow() = Nothing
            ' The detail form's grid table is captured and the form is closed, so Ver Detalle
            ' hands control back to the test.
            AlAbrir(Of frmDetallePago)(Sub(f)
                                           abonos = DirectCast(f.grd.DataSource, DataTable).Select()
                                           f.Close()
                                       End Sub)
            Pulsar(lista, "Ver Detalle")
            ' Assert.Single also proves that the invoice has exactly one payment line: the 50 just
            ' saved.
            Assert.Equal(50D, Assert.Single(abonos)("CXC_ABONO"))
        Finally
            principal.Close()
            ' Deleting the customer also takes its invoice and its receipts, so the next run
            ' starts from the same rows.
            BorrarCliente("JE00000001")
        End Try
    End Sub

    <Fact>
    Public Sub Estado_de_cuenta_enlaza_cliente_sus_documentos_y_los_pagos_del_documento()
        Dim cliente = "JE00000002"
        Dim numero = Factura(cliente)
        ' Receipt numbers are stored as text, so TO_NUMBER makes MAX compare them as numbers,
        ' putting 10 after 9. COALESCE gives 1 when the company has no receipts yet.
        Dim recibo = CStr(Valor("SELECT COALESCE(MAX(TO_NUMBER(CXC_RECIBO)),0)+1 FROM CXC_RECIBOS WHERE CIA_CODIGO='01'"))
        ' The receipt header carries the 50 in its local-currency total, matching the single
        ' detail line written next.
        Ejecutar("INSERT INTO CXC_RECIBOS (CIA_CODIGO,CXC_RECIBO,CXC_TIPO,CXC_FECHA,CLI_CLIENTE,VEN_VENDEDOR,CXC_TIPOCAMBIO,CXC_MONEDA,CXC_MONTOTOTALCOLONES,CXC_MONTOTOTALDOLARES) " &
                 "VALUES ('01','" & recibo & "','R','10/12/2026','" & cliente & "','01',3.75,'S',50,0)")
        ' The line ties the receipt to the invoice through both FAC_NUMERO and CXC_NUMERO, the
        ' fields the statement's payment grid is checked on.
        Ejecutar("INSERT INTO CXC_DETALLE (CIA_CODIGO,CXC_RECIBO,CXC_TIPO,FAC_NUMERO,CXC_ABONO,CXC_MONEDA,CXC_TIPODOC,CXC_NUMERO) VALUES ('01','" & recibo & "','R','" & numero & "',50,'S','FT','" & numero & "')")
        ' The payment was written by SQL and not by the form, so the balance is lowered by hand to
        ' 118 - 50 = 68.
        Ejecutar("UPDATE CXC_DOCUMENTOS SET CXC_SALDO=68 WHERE CIA_CODIGO='01' AND CXC_NUMERO='" & numero & "'")
        Dim principal = Usuario.Principal()
        Try
            Pulsar(principal, "Estado de Cuenta Cliente")
            Dim lista = DirectCast(Hija(principal, "Estado de Cuenta Cliente"), frmListEstadoCuenta)
            ' Focusing the customer is what is expected to fill GridView4 with its documents and
            ' GridView2 with its payments, which the following checks read.
            lista.GridView1.FocusedRowHandle = Fila(lista.GridView1, "CLI_CLIENTE", cliente)
            ' There is only one document, because Factura made just one invoice for this customer.
            Assert.Equal(1, lista.GridView4.RowCount)
            Assert.Equal(68D, lista.GridView4.GetDataRow(Fila(lista.GridView4, "CXC_NUMERO", numero))("CXC_SALDO"))
            ' The payment row is found by the receipt number computed above.
            Dim pago = lista.GridView2.GetDataRow(Fila(lista.GridView2, "CXC_RECIBO", recibo))
            Assert.Equal(50D, pago("CXC_ABONO"))
            Assert.Equal(numero, pago("FAC_NUMERO"))
        Finally
            principal.Close()
            BorrarCliente(cliente)
        End Try
    End Sub

    <Fact>
    Public Sub Estado_de_cuenta_abona_muestra_el_detalle_y_elimina_el_documento_enfocado()
        Dim cliente = "JE00000003"
        Dim numero = Factura(cliente)
        Dim principal = Usuario.Principal()
        Try
            Pulsar(principal, "Estado de Cuenta Cliente")
            Dim lista = DirectCast(Hija(principal, "Estado de Cuenta Cliente"), frmListEstadoCuenta)
            lista.GridView1.FocusedRowHandle = Fila(lista.GridView1, "CLI_CLIENTE", cliente)
            ' Here the invoice is focused in the statement's document grid, which Adicionar, Ver
            ' Detalle and Eliminar then act on.
            lista.GridView4.FocusedRowHandle = Fila(lista.GridView4, "CXC_NUMERO", numero)
            AlAbrir(Of frmAddControlPagos)(Sub(f)
                                               f.txtMontoAbono.Text = "50"
                                               Pulsar(f, "Guardar")
                                           End Sub)
            Pulsar(lista, "Adicionar")
            Assert.Contains("Registro Guardado Exitosamente", Mensajes)
            ' The form writes one detail line of type FT for the invoice, carrying the 50 paid.
            Assert.Equal(50D, Valor("SELECT CXC_ABONO FROM CXC_DETALLE WHERE CIA_CODIGO='01' AND CXC_TIPODOC='FT' AND FAC_NUMERO='" & numero & "'"))
            Assert.Equal(68D, Valor("SELECT CXC_SALDO FROM CXC_DOCUMENTOS WHERE CIA_CODIGO='01' AND CXC_NUMERO='" & numero & "'"))
            Dim abonos As DataRow() = Nothing
            AlAbrir(Of frmDetallePago)(Sub(f)
                                           abonos = DirectCast(f.grd.DataSource, DataTable).Select()
                                           f.Close()
                                       End Sub)
            Pulsar(lista, "Ver Detalle")
            Assert.Equal(50D, Assert.Single(abonos)("CXC_ABONO"))
            ' Answers the confirmation that Eliminar asks for.
            Respuesta = DialogResult.OK
            Pulsar(lista, "Eliminar")
            ' COUNT comes back as a long, so it is converted before being compared with 0L.
            Assert.Equal(0L, CLng(Valor("SELECT COUNT(*) FROM CXC_DOCUMENTOS WHERE CXC_NUMERO='" & numero & "'")))
        Finally
            principal.Close()
            ' The invoice is gone, so BorrarCliente can no longer reach its payment lines through
            ' CXC_DOCUMENTOS. They are deleted here by invoice number first.
            Ejecutar("DELETE FROM CXC_DETALLE WHERE FAC_NUMERO='" & numero & "'")
            BorrarCliente(cliente)
        End Try
    End Sub

    <Fact>
    Public Sub Imprimir_Tabla_de_inventarios_y_de_ordenes_de_compra_muestra_las_filas_de_la_lista()
        ' This code differs from the one the stock test uses, so each test only creates and
        ' deletes its own article rows.
        Dim articulo = "1094702"
        BorrarArticulo(articulo)
        BorrarProveedor()
        Ejecutar("INSERT INTO INV_INVENTARIO (CIA_CODIGO,INV_CODIGO,INV_NOMBRE,BOD_TIPO,INV_CANT_INICIAL) VALUES ('01','" & articulo & "','ARTICULO IMPRESO JE',0,0)")
        Ejecutar("INSERT INTO PRO_PROVEEDOR (CIA_CODIGO,PRO_CODIGO,PRO_NOMBRE) VALUES ('01','JEPROV01','PROVEEDOR IMPRESO JE')")
        ' The next order number is the company's highest plus one, or 1 when the company has no
        ' orders.
        Dim orden = Valor("SELECT COALESCE(MAX(ORD_NUMERO),0)+1 FROM ORD_ORDEN_COMPRA WHERE CIA_CODIGO='01'").ToString
        Ejecutar("INSERT INTO ORD_ORDEN_COMPRA (CIA_CODIGO,ORD_NUMERO,PRO_CODIGO,ORD_FECHA,ORD_FECHA_ENTREGA,ORD_TOTAL,ORD_MONEDA,ORD_ESTADO) VALUES ('01'," & orden & ",'JEPROV01','04/12/2026','20/12/2026',236,'S','V')")
        Dim principal = Usuario.Principal()
        Try
            Dim tabla As DataTable = Nothing
            ' The print form's report is cast to rptOT, and its data source is the table that was
            ' printed. That table is captured and the form is closed.
            AlAbrir(Of frmImprimirReportes)(Sub(f)
                                                tabla = DirectCast(DirectCast(f.crReporte.ReportSource, rptOT).DataSource, DataTable)
                                                f.Close()
                                            End Sub)
            Pulsar(principal, "Inventarios")
            Dim inventario = DirectCast(Hija(principal, "Inventarios"), frmConInventarios)
            Pulsar(inventario, "Imprimir Tabla")
            ' The printed table must hold exactly as many rows as the list shows.
            Assert.Equal(inventario.GridView1.RowCount, tabla.Rows.Count)
            Assert.Equal("ARTICULO IMPRESO JE", Assert.Single(Filas(tabla, "INV_CODIGO='" & articulo & "'"))("INV_NOMBRE"))

            ' A second handler is registered, for the purchase-order print, before that list is
            ' opened.
            AlAbrir(Of frmImprimirReportes)(Sub(f)
                                                tabla = DirectCast(DirectCast(f.crReporte.ReportSource, rptOT).DataSource, DataTable)
                                                f.Close()
                                            End Sub)
            ' The ribbon item is chosen by its Tag, btnConOrdenCompra, because its caption is
            ' shared with another item.
            Todos(Of ToolStrip)(principal).SelectMany(Function(t) t.Items.Cast(Of ToolStripItem)) _
                .First(Function(i) i.Tag Is principal.btnConOrdenCompra).PerformClick()
            Dim ordenes = DirectCast(Hija(principal, "Orden de Compra"), frmConOrdenCompraPendientes)
            Pulsar(ordenes, "Imprimir Tabla")
            Assert.Equal(ordenes.GridView1.RowCount, tabla.Rows.Count)
            ' ORD_NUMERO is numeric, so the filter value is written without quotes.
            Assert.Equal("JEPROV01", Assert.Single(Filas(tabla, "ORD_NUMERO=" & orden))("PRO_CODIGO"))
        Finally
            principal.Close()
            BorrarArticulo(articulo)
            BorrarProveedor()
        End Try
    End Sub

    <Fact>
    Public Sub Inventario_de_suministros_da_el_saldo_y_el_doble_clic_los_movimientos_del_articulo()
        Dim articulo = "1094701"
        BorrarArticulo(articulo)
        ' The initial quantity is 0, so the balance comes only from the two movements below.
        Ejecutar("INSERT INTO INV_INVENTARIO (CIA_CODIGO,INV_CODIGO,INV_NOMBRE,BOD_TIPO,INV_CANT_INICIAL) VALUES ('01','" & articulo & "','ARTICULO CONSULTA JE',0,0)")
        ' A quick receipt of 10 and a quick issue of 3 (frmAddEntradaRapida / frmAddSalidaRapida rows).
        Dim entrada = Valor("SELECT COALESCE(MAX(ENT_NUMERO),0)+1 FROM ENT_ENTRADAS WHERE CIA_CODIGO='01'")
        Ejecutar("INSERT INTO ENT_ENTRADAS (CIA_CODIGO,ENT_NUMERO,ENT_FACTURA,ORD_NUMERO,PRO_CODIGO,BOD_BODEGA,ENT_FECHA,ENT_COSTO,ENT_OBSERVACION,ENT_TIPOCAMBIO,TIP_CODIGO) VALUES ('01'," & entrada.ToString & ",'JE','NA','NA','01','02/12/2026',0,'JE',0,'01')")
        Ejecutar("INSERT INTO ENT_DETALLE (CIA_CODIGO,ENT_NUMERO,INV_CODIGO,ENT_CANTIDAD,ENT_COSTO,ENT_TOTAL,ENT_CONSECUTIVO) VALUES ('01'," & entrada.ToString & ",'" & articulo & "',10,0,0,1)")
        Dim salida = Valor("SELECT COALESCE(MAX(SAL_NUMERO),0)+1 FROM SAL_SALIDAS WHERE CIA_CODIGO='01'")
        Ejecutar("INSERT INTO SAL_SALIDAS (CIA_CODIGO,SAL_NUMERO,SAL_FACTURA,SAL_SOLICITANTE,BOD_BODEGA,SAL_FECHA,SAL_COSTO,SAL_OBSERVACION,SAL_TIPOCAMBIO,TIP_CODIGO) VALUES ('01'," & salida.ToString & ",'JE','NA','01','03/12/2026',0,'JE',0,'02')")
        Ejecutar("INSERT INTO SAL_DETALLE (CIA_CODIGO,SAL_NUMERO,INV_CODIGO,SAL_CANTIDAD,SAL_COSTO,SAL_TOTAL,SAL_CONSECUTIVO) VALUES ('01'," & salida.ToString & ",'" & articulo & "',3,0,0,1)")
        Dim principal = Usuario.Principal()
        Try
            Pulsar(principal, "Inventarios")
            Dim lista = DirectCast(Hija(principal, "Inventarios"), frmConInventarios)
            lista.GridView1.FocusedRowHandle = Fila(lista.GridView1, "INV_CODIGO", articulo)
            Dim saldo = lista.GridView1.GetDataRow(lista.GridView1.FocusedRowHandle)
            ' 0 initial + 10 received - 3 issued = 7 available. All three values come back as
            ' Decimal.
            Assert.Equal(New Object() {10D, 3D, 7D}, New Object() {saldo("INV_ENT_ACUM"), saldo("INV_SAL_ACUM"), saldo("INV_DISPONIBLE")})
            Dim movimientos As DataTable = Nothing
            AlAbrir(Of frmConMovimientosArticulos)(Sub(f)
                                                       movimientos = DirectCast(f.grd.DataSource, DataTable)
                                                       f.Close()
                                                   End Sub)
            ' Control.OnDoubleClick is protected, so it is invoked through reflection on the grid
            ' control. This raises DoubleClick as a mouse double click on the focused article
            ' would.
            GetType(Control).GetMethod("OnDoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(lista.grd, {EventArgs.Empty})
            ' Exactly one receipt and one issue exist for this article.
            Assert.Equal(2, movimientos.Rows.Count)
            ' Each movement is matched by its kind in TIPOX and by the document number made above.
            Assert.Equal(10D, Assert.Single(Filas(movimientos, "TIPOX='ENTRADA' AND NUMERO=" & entrada.ToString))("CANTIDAD"))
            Assert.Equal(3D, Assert.Single(Filas(movimientos, "TIPOX='SALIDA' AND NUMERO=" & salida.ToString))("CANTIDAD"))
        Finally
            principal.Close()
            BorrarArticulo(articulo)
        End Try
    End Sub

    <Fact>
    Public Sub Seguimiento_de_ordenes_de_compra_da_la_orden_atendida_en_normal_y_sus_lineas_en_detallado()
        BorrarProveedor()
        BorrarArticulo("1094701")
        ' The same item code in another company must not repeat the order's lines.
        Ejecutar("INSERT INTO INV_INVENTARIO (CIA_CODIGO,INV_CODIGO,INV_NOMBRE,BOD_TIPO) VALUES ('01','1094701','ARTICULO SEGUIMIENTO JE',0), ('JE','1094701','ARTICULO DE OTRA COMPANIA',0)")
        Ejecutar("INSERT INTO PRO_PROVEEDOR (CIA_CODIGO,PRO_CODIGO,PRO_NOMBRE) VALUES ('01','JEPROV01','PROVEEDOR SEGUIMIENTO JE')")
        ' An order of two lines, 10 x 15 and 5 x 10, as frmAddOrdenCompra writes it.
        Dim orden = Valor("SELECT COALESCE(MAX(ORD_NUMERO),0)+1 FROM ORD_ORDEN_COMPRA WHERE CIA_CODIGO='01'").ToString
        ' Payment form '1' is expected to appear as CONTADO in the list; the order totals 236 with
        ' a balance of 236.
        Ejecutar("INSERT INTO ORD_ORDEN_COMPRA (CIA_CODIGO,ORD_NUMERO,PRO_CODIGO,BOD_BODEGA,ORD_FECHA,ORD_COSTO,ORD_TIPOCAMBIO,ORD_IMPUESTO,ORD_DESCUENTO,ORD_TOTAL,ORD_MONEDA,ORD_FORMA_PAGO,ORD_FECHA_ENTREGA,ORD_ESTADO,ORD_SALDO,ORD_MES) " &
                 "VALUES ('01'," & orden & ",'JEPROV01','01','04/12/2026',200,3.5,36,0,236,'S','1','20/12/2026','V',236,'202612')")
        Ejecutar("INSERT INTO ORD_ORDEN_DETALLE (CIA_CODIGO,ORD_NUMERO,INV_CODIGO,ORD_CANTIDAD,ORD_COSTO,ORD_TOTAL,ORD_PORC_DESC,ORD_NOTAS,ORD_CONSECUTIVO,SOLI_NRO,ORD_MES) VALUES " &
                 "('01'," & orden & ",'1094701',10,15,150,0,'PRIMERA',1,0,'202612'), ('01'," & orden & ",'1094701',5,10,50,0,'SEGUNDA',2,0,'202612')")
        ' An entry has received the order.
        Ejecutar("INSERT INTO ENT_ENTRADAS (CIA_CODIGO,ENT_NUMERO,ORD_NUMERO,PRO_CODIGO) SELECT '01',COALESCE(MAX(ENT_NUMERO),0)+1,'" & orden & "','JEPROV01' FROM ENT_ENTRADAS WHERE CIA_CODIGO='01'")
        ' A later order with no delivery date and no lines yet.
        Dim vacia = (CInt(orden) + 1).ToString
        ' The number right after the order, created with no delivery date and no lines, checks how
        ' an empty order is shown.
        Ejecutar("INSERT INTO ORD_ORDEN_COMPRA (CIA_CODIGO,ORD_NUMERO,PRO_CODIGO,ORD_FECHA,ORD_TOTAL,ORD_ESTADO) VALUES ('01'," & vacia & ",'JEPROV01','05/12/2026',0,'V')")
        Dim principal = Usuario.Principal()
        Try
            ' "Orden de Compra" is also the caption of the Logistica item: click the Consultas one.
            Todos(Of ToolStrip)(principal).SelectMany(Function(t) t.Items.Cast(Of ToolStripItem)) _
                .First(Function(i) i.Tag Is principal.btnConOrdenCompra).PerformClick()
            Dim lista = DirectCast(Hija(principal, "Orden de Compra"), frmConOrdenCompraPendientes)
            Dim normal = lista.GridView1.GetDataRow(Fila(lista.GridView1, "ORD_NUMERO", orden))
            ' The normal view brings in the supplier's name and turns the payment form code into
            ' its text.
            Assert.Equal(New Object() {"PROVEEDOR SEGUIMIENTO JE", "CONTADO"}, New Object() {normal("PRO_NOMBRE"), normal("ORD_FORMA_PAGO")})
            ' In this view the total comes back as a Double, so it is compared with 236.0.
            Assert.Equal(236.0, normal("ORD_TOTAL"))
            ' The order is Atendida because an entry refers to its number.
            Assert.Equal("Atendida", normal("ORD_SITUACION"))
            ' Without a delivery date the field stays DBNull, and the order is En Espera.
            Assert.Equal(New Object() {DBNull.Value, "En Espera"}, New Object() {lista.GridView1.GetDataRow(Fila(lista.GridView1, "ORD_NUMERO", vacia))("ORD_FECHA_ENTREGA"), lista.GridView1.GetDataRow(Fila(lista.GridView1, "ORD_NUMERO", vacia))("ORD_SITUACION")})

            ' Detallado reloads the same grid with one row per order line.
            Pulsar(lista, "Detallado")
            ' The field name for the line total is read from the column, not written into the
            ' test.
            Dim total = lista.GridColumn17.FieldName
            ' The order's lines are picked from the grid and sorted by their notes, PRIMERA before
            ' SEGUNDA, so lineas(0) is the 10 x 15 line.
            Dim lineas = Enumerable.Range(0, lista.GridView1.RowCount).Where(Function(h) lista.GridView1.GetDataRow(h)("ORD_NUMERO").ToString = orden) _
                .Select(Function(h) lista.GridView1.GetDataRow(h)).OrderBy(Function(r) r("ORD_NOTAS")).ToList()
            ' There must be two lines, not four, even though the item code also exists in company
            ' JE.
            Assert.Equal(2, lineas.Count)
            ' An order with no lines still shows one row, with a cost of 0.
            Assert.Equal(0.0, lista.GridView1.GetDataRow(Fila(lista.GridView1, "ORD_NUMERO", vacia))("ORD_COSTO"))
            ' 10 x 15 = 150 and 5 x 10 = 50, read through the total column's field.
            Assert.Equal(New Object() {10.0, 15.0, 150.0}, New Object() {lineas(0)("ORD_CANTIDAD"), lineas(0)("ORD_COSTO"), lineas(0)(total)})
            Assert.Equal(New Object() {5.0, 10.0, 50.0}, New Object() {lineas(1)("ORD_CANTIDAD"), lineas(1)("ORD_COSTO"), lineas(1)(total)})
        Finally
            principal.Close()
            ' The entry has no detail lines, so BorrarArticulo cannot reach it. It is removed here
            ' by supplier, before the supplier itself goes.
            Ejecutar("DELETE FROM ENT_ENTRADAS WHERE CIA_CODIGO='01' AND PRO_CODIGO='JEPROV01'")
            BorrarArticulo("1094701")
            BorrarProveedor()
        End Try
    End Sub

    <Fact>
    Public Sub Cierre_mensual_pasa_el_periodo_de_la_compania_al_mes_siguiente()
        ' Removed first, so a row left by an earlier run does not block the insert.
        Ejecutar("DELETE FROM CIA_COMPANIAS WHERE CIA_CODIGO='JE'")
        Ejecutar("INSERT INTO CIA_COMPANIAS (CIA_CODIGO,CIA_NOMBRE,CIA_DIRECCION,CIA_PERIODO) VALUES ('JE','EMPRESA CIERRE JE','-','202612')")
        ' Company 01's period is kept, to check afterwards that the close leaves it alone.
        Dim otra = Valor("SELECT CIA_PERIODO FROM CIA_COMPANIAS WHERE CIA_CODIGO='01'")
        Dim principal = Usuario.Principal()
        Try
            ' The session works on the test company, as frmCompany leaves it when that company is chosen.
            clsOtros.ClassOtros.m_CompaniaNet.Codigo = "JE"
            ' The session period matches the database row; the close is expected to offer this
            ' month.
            clsOtros.ClassOtros.m_CompaniaNet.PeriodoNet = "202612"
            Dim mes As String = Nothing
            ' Inside the close form, a search handler is set up before btnBodega, so the search
            ' that button opens is accepted as shown. The month is then filled in and read, and
            ' Cerrar Periodo is pressed.
            AlAbrir(Of frmProCierreMensual)(Sub(f)
                                                AlAbrir(Of clsFind.frmBusqueda)(Sub(b) Pulsar(b, "Aceptar"))
                                                f.btnBodega.PerformClick()
                                                f.btnMesProceso.PerformClick()
                                                mes = f.txtMesProceso.Text
                                                Pulsar(f, "Cerrar Periodo")
                                            End Sub)
            Pulsar(principal, "Cierre Mensual")
            ' The close works on the session's current period.
            Assert.Equal("202612", mes)
            Assert.Contains("Se realizara el Cierre Mensual para el mes de 202612", Mensajes)
            ' December rolls over to January of the next year: 202612 becomes 202701.
            Assert.Equal("202701", Valor("SELECT CIA_PERIODO FROM CIA_COMPANIAS WHERE CIA_CODIGO='JE'"))
            ' The period held in memory for the session moves with the database row.
            Assert.Equal("202701", clsOtros.ClassOtros.m_CompaniaNet.PeriodoNet)
            ' The main window's status bar is expected to show the new month.
            Assert.Contains("202701", PRD_ORDENTRABAJO.My.MyProject.Forms.frmPrincipal.barMes.Caption)
            ' Only the session's company is closed; company 01 keeps its period.
            Assert.Equal(otra, Valor("SELECT CIA_PERIODO FROM CIA_COMPANIAS WHERE CIA_CODIGO='01'"))
        Finally
            principal.Close()
            Ejecutar("DELETE FROM CIA_COMPANIAS WHERE CIA_CODIGO='JE'")
        End Try
    End Sub

End Class
