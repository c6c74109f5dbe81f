Imports PRD_ORDENTRABAJO
Imports Xunit

''' <summary>Dispatch jobs (Trasacciones › Despacho): quotations, delivery notes, invoices and packing lists,
''' run from the main window's ribbon. Customers and articles belong to other jobs: they are made with SQL.</summary>
Public Class DespachoTests
    Implements IDisposable

    ''' <summary>
    ''' Customer code for every document in these tests. Dispose and Preparar write 'JD01'
    ''' literally, so they must change together with this constant.
    ''' </summary>
    Private Const Cliente As String = "JD01"

    ''' <summary>After each test: takes away the documents of the customer, every row of the two articles, the
    ''' articles, the customer and the carrier Preparar made (the forms number documents and codes from the highest one).</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Both article codes as an SQL list, reused by the deletes below.
        Const Articulos As String = "('9200001','9200002')"
        ' Quotation lines are found through this customer's headers, so they are deleted first.
        ' Packing lists and delivery notes below follow the same order.
        Ejecutar("DELETE FROM FAC_COTIZACION_DETALLE WHERE CIA_CODIGO='01' AND COT_CODIGO IN (SELECT COT_CODIGO FROM FAC_COTIZACION_CABEZERA WHERE CIA_CODIGO='01' AND CLI_CLIENTE='JD01')")
        Ejecutar("DELETE FROM FAC_COTIZACION_CABEZERA WHERE CIA_CODIGO='01' AND CLI_CLIENTE='JD01'")
        Ejecutar("DELETE FROM FAC_PACKINGLIST_DETALLE WHERE CIA_CODIGO='01' AND PACK_CAB_CODIGO IN (SELECT PACK_CAB_CODIGO FROM FAC_PACKINGLIST WHERE CIA_CODIGO='01' AND CLI_CLIENTE='JD01')")
        Ejecutar("DELETE FROM FAC_PACKINGLIST WHERE CIA_CODIGO='01' AND CLI_CLIENTE='JD01'")
        Ejecutar("DELETE FROM FAC_DETALLE_GUIA WHERE CIA_CODIGO='01' AND FAC_GUIA_NUMERO IN (SELECT FAC_GUIA_NUMERO FROM FAC_GUIAS WHERE CIA_CODIGO='01' AND CLI_CLIENTE='JD01')")
        ' Also removes lines of these articles that sit on notes not tied to this customer.
        Ejecutar("DELETE FROM FAC_DETALLE_GUIA WHERE CIA_CODIGO='01' AND INV_CODIGO IN " & Articulos)
        Ejecutar("DELETE FROM FAC_GUIAS WHERE CIA_CODIGO='01' AND CLI_CLIENTE='JD01'")
        ' Invoice lines carry no customer, so they are taken by article before the invoice headers
        ' go.
        Ejecutar("DELETE FROM FAC_DETALLE WHERE CIA_CODIGO='01' AND INV_CODIGO IN " & Articulos)
        Ejecutar("DELETE FROM FAC_FACTURAS WHERE CIA_CODIGO='01' AND CLI_CLIENTE='JD01'")
        Ejecutar("DELETE FROM CXC_DOCUMENTOS WHERE CIA_CODIGO='01' AND CXC_CLIENTE='JD01'")
        ' Entries and issues are found through their detail lines, so the headers are deleted
        ' while those lines still exist.
        Ejecutar("DELETE FROM ENT_ENTRADAS WHERE CIA_CODIGO='01' AND ENT_NUMERO IN (SELECT ENT_NUMERO FROM ENT_DETALLE WHERE CIA_CODIGO='01' AND INV_CODIGO IN " & Articulos & ")")
        Ejecutar("DELETE FROM SAL_SALIDAS WHERE CIA_CODIGO='01' AND SAL_NUMERO IN (SELECT SAL_NUMERO FROM SAL_DETALLE WHERE CIA_CODIGO='01' AND INV_CODIGO IN " & Articulos & ")")
        Ejecutar("DELETE FROM ENT_DETALLE WHERE CIA_CODIGO='01' AND INV_CODIGO IN " & Articulos)
        Ejecutar("DELETE FROM SAL_DETALLE WHERE CIA_CODIGO='01' AND INV_CODIGO IN " & Articulos)
        Ejecutar("DELETE FROM INV_LOTE_DETALLE WHERE CIA_CODIGO='01' AND INV_CODIGO IN " & Articulos)
        Ejecutar("DELETE FROM INV_INVENTARIO WHERE CIA_CODIGO='01' AND INV_CODIGO IN " & Articulos)
        Ejecutar("DELETE FROM CLI_CLIENTES WHERE CIA_CODIGO='01' AND CLI_CLIENTE='JD01'")
        ' Only the carrier that Preparar writes is removed. A carrier '001' with another company
        ' name stays, and Preparar's insert then leaves it unchanged.
        Ejecutar("DELETE FROM TRA_TRANSPORTISTAS WHERE CIA_CODIGO='01' AND TRA_CODIGO='001' AND TRA_NOMBRE_EMPRESA='TRANSPORTES SAC'")
    End Sub

    ''' <summary>An exchange rate for today, a customer, a carrier '001' (the delivery note's default) and two
    ''' articles priced 10 and 25 with 100 units available.</summary>
    Private Shared Sub Preparar()
        ' The invoice and quotation forms look up the rate of the day they propose.
        Ejecutar("INSERT INTO TCA_TIPOS_CAMBIO (TCA_FECHA,TCA_TIPOCAMBIO_COMPRA,TCA_TIPOCAMBIO_VENTA) VALUES (CURRENT_DATE,3.70,3.75) ON CONFLICT DO NOTHING")
        ' ON CONFLICT DO NOTHING leaves rows that already exist as they are, so Preparar can run
        ' before every test without failing.
        Ejecutar("INSERT INTO CLI_CLIENTES (CIA_CODIGO,CLI_CLIENTE,CLI_NOMBRE,CLI_DIRECCION,VEN_VENDEDOR) VALUES ('01','JD01','CLIENTE DESPACHO JD','AV. DESPACHO 1','01') ON CONFLICT DO NOTHING")
        Ejecutar("INSERT INTO TRA_TRANSPORTISTAS (CIA_CODIGO,TRA_CODIGO,TRA_NOMBRE,TRA_RUC_EMPRESA,TRA_NOMBRE_EMPRESA,TRA_NUMERO_PLACA) VALUES ('01','001','TRANSPORTES','20100000001','TRANSPORTES SAC','ABC-123') ON CONFLICT DO NOTHING")
        ' Units per package of 12 and 6 are what the packing list later writes as "5 x 12" and "5
        ' x 6".
        Ejecutar("INSERT INTO INV_INVENTARIO (CIA_CODIGO,INV_CODIGO,INV_NOMBRE,UNI_CODIGO,INV_PRECIO,BOD_TIPO,INV_UNIDADXPAQ) VALUES " &
                 "('01','9200001','CAJA DESPACHO JD A1','01',10,1,12),('01','9200002','CAJA DESPACHO JD A2','01',25,1,6) ON CONFLICT DO NOTHING")
        ' The update resets the price and a stock of 100, even when the insert above found the
        ' rows already there with other values.
        Ejecutar("UPDATE INV_INVENTARIO SET INV_PRECIO=CASE INV_CODIGO WHEN '9200001' THEN 10 ELSE 25 END, INV_CANT_INICIAL=100 " &
                 "WHERE CIA_CODIGO='01' AND INV_CODIGO IN ('9200001','9200002')")
    End Sub

    ''' <summary>Answers the next article search by ticking these articles and accepting.</summary>
    Private Shared Sub ElegirArticulos(ByVal ParamArray codigos() As String)
        ' Must be called before the button that opens the article search. It sets the SELECCION
        ' column of the search's data table for each listed code, then accepts.
        AlAbrir(Of frmBuscarArticulo)(Sub(b)
                                          For Each fila As DataRow In DirectCast(b.grdConsulta.DataSource, DataTable).Rows
                                              If codigos.Contains(fila("INV_CODIGO").ToString) Then fila("SELECCION") = True
                                          Next
                                          Pulsar(b, "Aceptar")
                                      End Sub)
    End Sub

    ''' <summary>Types a quantity in the line of this article in a document's line grid, as a user does on the focused row.</summary>
    Private Shared Sub Cantidad(ByVal vista As DevExpress.XtraGrid.Views.Grid.GridView, ByVal articulo As String, ByVal valor As Object)
        ' Every line holding the article gets the value. If no line matches, nothing changes and
        ' no error is raised.
        For i = 0 To vista.RowCount - 1
            If vista.GetRowCellValue(i, "INV_CODIGO").ToString = articulo Then
                vista.FocusedRowHandle = i
                vista.SetRowCellValue(i, "DET_CANTIDAD", valor)
            End If
        Next
    End Sub

    ''' <summary>Focuses the list's row whose column campo holds this value.</summary>
    Private Shared Sub Enfocar(ByVal lista As Form, ByVal campo As String, ByVal valor As String)
        ' Takes the first grid control found on the list form, so the list's grid must be that
        ' one.
        Dim vista = Todos(Of DevExpress.XtraGrid.GridControl)(lista).First().MainView
        Dim gv = DirectCast(vista, DevExpress.XtraGrid.Views.Grid.GridView)
        ' Compares the cell as text, so numeric keys match their string form. When no row matches,
        ' it throws with the value named.
        For i = 0 To gv.RowCount - 1
            If gv.GetRowCellValue(i, campo).ToString = valor Then
                gv.FocusedRowHandle = i
                Return
            End If
        Next
        Throw New InvalidOperationException("La lista no muestra " & valor)
    End Sub

    ''' <summary>The row's values joined with "|", numbers without trailing zeros.</summary>
    Private Shared Function Linea(ByVal fila As DataRow) As String
        ' Decimals are written in invariant culture with at most two decimals and no trailing
        ' zeros, so 101.690 gives "101.69" and 120.00 gives "120". DBNull becomes an empty string,
        ' which is why an annulled row reads "A||0".
        Return String.Join("|", fila.ItemArray.Select(Function(v) If(TypeOf v Is Decimal, CDec(v).ToString("0.##", Globalization.CultureInfo.InvariantCulture), v.ToString)))
    End Function

    <Fact>
    Public Sub Proforma_nueva_con_dos_lineas_guarda_cabecera_detalle_e_importe_en_letras_y_Editar_la_carga()
        Preparar()
        Dim principal = Usuario.Principal()
        Try
            Pulsar(principal, "Proforma")
            Dim lista = Hija(principal, "Proforma")
            Dim numero As String = Nothing
            AlAbrir(Of frmAddProforma)(Sub(f)
                                           ' The number the new form proposes is read before
                                           ' saving; it is the key the checks below look up.
                                           numero = f.txtNroFactura.Text
                                           ' The customer search is answered before btnCliente
                                           ' opens it.
                                           Elegir(Cliente)
                                           f.btnCliente.PerformClick()
                                           ElegirArticulos("9200001", "9200002")
                                           Pulsar(f, "Adicionar Fila")
                                           ' 2 x 10 = 20 and 4 x 25 = 100, for a total of 120.
                                           Cantidad(f.GridView1, "9200001", 2)
                                           Cantidad(f.GridView1, "9200002", 4)
                                           Pulsar(f, "Guardar")
                                       End Sub)
            Pulsar(lista, "Nuevo")
            Esperar()
            Assert.Contains("Registro Guardado Exitosamente", Mensajes)
            Dim cab = Filas("SELECT * FROM FAC_COTIZACION_CABEZERA WHERE CIA_CODIGO='01' AND COT_CODIGO=" & numero)
            Assert.Equal(1, cab.Rows.Count)
            Assert.Equal(Cliente, cab.Rows(0)("CLI_CLIENTE"))
            Assert.Equal(120D, cab.Rows(0)("COT_TOTAL"))
            ' Prices include tax, so 120 / 1.18 = 101.694... rounds to 101.69, and the tax is 120
            ' - 101.69 = 18.31.
            Assert.Equal(101.69D, cab.Rows(0)("COT_SUBTOTAL"))
            Assert.Equal(18.31D, cab.Rows(0)("COT_IMPUESTO"))
            Assert.Equal("SON : CIENTO VEINTE CON 00/100 NUEVOS SOLES", cab.Rows(0)("COT_MONTOLETRAS"))
            ' Lines are ordered by code so that they compare in a fixed order.
            Dim det = Filas("SELECT INV_CODIGO,COT_CANTIDAD,UNI_CODIGO,COT_PRECIO,COT_TOTAL FROM FAC_COTIZACION_DETALLE WHERE CIA_CODIGO='01' AND COT_CODIGO=" & numero & " ORDER BY INV_CODIGO")
            Assert.Equal(2, det.Rows.Count)
            Assert.Equal("9200001|2|01|10|20", Linea(det.Rows(0)))
            Assert.Equal("9200002|4|01|25|100", Linea(det.Rows(1)))

            Pulsar(lista, "Refrescar")
            ' After Refrescar the new quotation is focused so that Editar opens it.
            Enfocar(lista, "COT_CODIGO", numero)
            Dim total As String = Nothing, lineas As Integer = -1
            AlAbrir(Of frmAddProforma)(Sub(f)
                                           total = f.txtTotalMN.Text
                                           lineas = f.GridView1.RowCount
                                           Pulsar(f, "Salir")
                                       End Sub)
            Pulsar(lista, "Editar")
            Esperar()
            ' The edit form shows the total as text with two decimals.
            Assert.Equal("120.00", total)
            Assert.Equal(2, lineas)
        Finally
            principal.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Guia_nueva_con_dos_lineas_se_guarda_la_lista_la_muestra_Editar_la_carga_Imprimir_abre_el_reporte_y_Anular_la_vacia()
        Preparar()
        Dim principal = Usuario.Principal()
        Dim numero As String = Nothing
        Try
            Pulsar(principal, "Guias")
            Dim lista = Hija(principal, "Guias")
            AlAbrir(Of frmAddGuias)(Sub(f)
                                        numero = f.txtNroGuia.Text
                                        Elegir(Cliente)
                                        f.btnCliente.PerformClick()
                                        ' An apostrophe in the purchase order checks that the text
                                        ' is stored exactly as typed.
                                        f.txtOrdenCompra.Text = "OC'JD"
                                        ElegirArticulos("9200001", "9200002")
                                        Pulsar(f, "Adicionar Fila")
                                        Cantidad(f.GridView1, "9200001", 3)
                                        Cantidad(f.GridView1, "9200002", 5)
                                        Pulsar(f, "Guardar")
                                        If Not f.IsDisposed Then Pulsar(f, "Salir") ' a failed save keeps it open
                                    End Sub)
            Pulsar(lista, "Nuevo")
            Esperar()
            Assert.Contains("Registro Guardado Exitosamente", Mensajes)
            Dim cab = Filas("SELECT CLI_CLIENTE,FAC_ORDEN_COMPRA,TRA_CODIGO,FAC_ESTADO FROM FAC_GUIAS WHERE CIA_CODIGO='01' AND FAC_GUIA_NUMERO='" & numero & "'")
            ' Carrier '001' is the note's default, and a new note is saved in state 'V'.
            Assert.Equal("JD01|OC'JD|001|V", Linea(cab.Rows(0)))
            Dim det = Filas("SELECT INV_CODIGO,DET_CANTIDAD,UNI_CODIGO FROM FAC_DETALLE_GUIA WHERE CIA_CODIGO='01' AND FAC_GUIA_NUMERO='" & numero & "' ORDER BY INV_CODIGO")
            Assert.Equal({"9200001|3|01", "9200002|5|01"}, det.Rows.Cast(Of DataRow).Select(AddressOf Linea).ToArray())

            Enfocar(lista, "FAC_GUIA_NUMERO", numero)
            Dim nombre As String = Nothing, lineas As Integer = -1
            AlAbrir(Of frmAddGuias)(Sub(f)
                                        nombre = f.txtNomCliente.Text
                                        lineas = f.GridView1.RowCount
                                        ' Saved again from the edit form; the next opening checks
                                        ' that the lines survive a second save.
                                        Pulsar(f, "Guardar")
                                    End Sub)
            Pulsar(lista, "Editar")
            Esperar()
            Assert.Equal("CLIENTE DESPACHO JD", nombre)
            Assert.Equal(2, lineas)
            ' Saved again from Editar, it still opens with its lines.
            Enfocar(lista, "FAC_GUIA_NUMERO", numero)
            lineas = -1
            AlAbrir(Of frmAddGuias)(Sub(f)
                                        lineas = f.GridView1.RowCount
                                        Pulsar(f, "Salir")
                                    End Sub)
            Pulsar(lista, "Editar")
            Esperar()
            Assert.Equal(2, lineas)

            Dim reporte As Integer = -1
            AlAbrir(Of frmImpReporte)(Sub(r)
                                          ' m_NroReporte tells which report the print form
                                          ' received; a delivery note is expected to give 1.
                                          reporte = r.m_NroReporte
                                          r.Close()
                                      End Sub)
            Enfocar(lista, "FAC_GUIA_NUMERO", numero)
            DirectCast(lista, frmListGuias).toolImprimir.PerformClick()
            Esperar()
            Assert.Equal(1, reporte)

            ' Confirms the annul prompt.
            Respuesta = DialogResult.OK
            Enfocar(lista, "FAC_GUIA_NUMERO", numero)
            Pulsar(lista, "Anular")
            ' Once annulled, the note row stays with state A, no customer and a total of 0, and
            ' its lines are deleted.
            Assert.Equal("A||0", Linea(Filas("SELECT FAC_ESTADO,CLI_CLIENTE,FAC_TOTAL FROM FAC_GUIAS WHERE CIA_CODIGO='01' AND FAC_GUIA_NUMERO='" & numero & "'").Rows(0)))
            Assert.Equal(0, CInt(Valor("SELECT COUNT(*) FROM FAC_DETALLE_GUIA WHERE CIA_CODIGO='01' AND FAC_GUIA_NUMERO='" & numero & "'")))
        Finally
            principal.Close()
            ' The next number is taken from the highest one, and an annulled note is not offered again.
            Ejecutar("DELETE FROM FAC_GUIAS WHERE CIA_CODIGO='01' AND FAC_GUIA_NUMERO='" & numero & "'")
        End Try
    End Sub

    <Fact>
    Public Sub Guia_Selecciona_Lote_pone_la_cantidad_del_lote_en_la_linea_elegida_y_Especificacion_Tecnica_guarda_las_notas_de_su_articulo()
        Preparar()
        ' Old lots are removed so the lot form shows only the ones inserted below.
        Ejecutar("DELETE FROM INV_LOTE_DETALLE WHERE CIA_CODIGO='01' AND INV_CODIGO IN ('9200001','9200002')")
        ' One lot per article is copied from the inventory rows, each with a balance of 7 and an
        ' internal code made of 'LOTE-' plus the article code.
        Ejecutar("INSERT INTO INV_LOTE_DETALLE (CIA_CODIGO,BOD_BODEGA,INV_CODIGO,INV_NOMBRE,INV_CODINTERNO,INV_PESO,INV_SALDO,INV_CODIMPORTA,INV_FECHAENTRADA) " &
                 "SELECT '01','01',INV_CODIGO,INV_NOMBRE,'LOTE-'||INV_CODIGO,50,7,'IMP-JD',LOCALTIMESTAMP(0) FROM INV_INVENTARIO WHERE CIA_CODIGO='01' AND INV_CODIGO IN ('9200001','9200002')")
        ' Notes are cleared, so the later check can only see what the form saved.
        Ejecutar("UPDATE INV_INVENTARIO SET INV_NOTAS=NULL WHERE CIA_CODIGO='01' AND INV_CODIGO IN ('9200001','9200002')")
        Dim principal = Usuario.Principal()
        Try
            Pulsar(principal, "Guias")
            Dim lista = Hija(principal, "Guias")
            Dim primero As String = Nothing, cantidades As String = Nothing, producto As String = Nothing
            AlAbrir(Of frmAddGuias)(Sub(f)
                                        Elegir(Cliente)
                                        f.btnCliente.PerformClick()
                                        ElegirArticulos("9200001", "9200002")
                                        Pulsar(f, "Adicionar Fila")
                                        ' Lot selection acts on the focused line, here the first
                                        ' one.
                                        f.GridView1.FocusedRowHandle = 0
                                        primero = f.GridView1.GetRowCellValue(0, "INV_CODIGO").ToString
                                        AlAbrir(Of frmAddSeleccionarLote)(Sub(l)
                                                                              l.txtCantidad.Text = "4"
                                                                              Pulsar(l, "Aceptar")
                                                                          End Sub)
                                        Pulsar(f, "Selecciona Lote")
                                        ' The first line is expected to take the 4 typed in the
                                        ' lot form while the second stays empty, which reads as
                                        ' "4|".
                                        cantidades = f.GridView1.GetRowCellValue(0, "DET_CANTIDAD").ToString & "|" & f.GridView1.GetRowCellValue(1, "DET_CANTIDAD").ToString
                                        AlAbrir(Of frmOtrosDatosTecnicos1)(Sub(o)
                                                                               producto = o.txtNombre.Text
                                                                               o.memOtrosDatos.Text = "CAJA DOBLE CORRUGADO"
                                                                               Pulsar(o, "Guardar")
                                                                           End Sub)
                                        ' The first line is focused again, so the technical notes
                                        ' go to its article.
                                        f.GridView1.FocusedRowHandle = 0
                                        Pulsar(f, "Especificacion Tecnica")
                                        Pulsar(f, "Salir")
                                    End Sub)
            Pulsar(lista, "Nuevo")
            Esperar()
            Assert.Equal("4|", cantidades)
            ' The notes form is expected to show the name of the focused line's article.
            Assert.Equal(Valor("SELECT INV_NOMBRE FROM INV_INVENTARIO WHERE CIA_CODIGO='01' AND INV_CODIGO='" & primero & "'"), producto)
            Assert.Contains("Registro Actualizado Exitosamente", Mensajes)
            Assert.Equal("CAJA DOBLE CORRUGADO", Valor("SELECT INV_NOTAS FROM INV_INVENTARIO WHERE CIA_CODIGO='01' AND INV_CODIGO='" & primero & "'"))
        Finally
            principal.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Entrada_rapida_con_lote_lo_ofrece_con_su_cantidad_en_Selecciona_Lote_de_la_guia()
        Preparar()
        ' A supply article, so that the Suministros list shows it.
        Ejecutar("UPDATE INV_INVENTARIO SET BOD_TIPO=0 WHERE CIA_CODIGO='01' AND INV_CODIGO='9200001'")
        Dim principal = Usuario.Principal()
        Try
            Pulsar(principal, "Suministros")
            Dim productos = DirectCast(Hija(principal, "Suministros"), frmListProductos)
            ' The option is set before Refrescar, so the reloaded list reflects it.
            productos.opcOpciones.SelectedIndex = 2
            Pulsar(productos, "Refrescar")
            Enfocar(productos, "INV_CODIGO", "9200001")
            ' A quick receipt of 6 units under lot L1, saved from inside the form.
            AlAbrir(Of frmAddEntradaRapida)(Sub(f)
                                                f.txtCantidad.Text = "6"
                                                f.txtLote.Text = "L1"
                                                f.txtRegSanitario.Text = "RS-JD"
                                                Pulsar(f, "Guardar")
                                            End Sub)
            Pulsar(productos, "Entrada a Almacen")
            Assert.Contains("Registro Guardado Exitosamente", Mensajes)

            Pulsar(principal, "Guias")
            Dim lotes As String = Nothing
            AlAbrir(Of frmAddGuias)(Sub(f)
                                        Elegir(Cliente)
                                        f.btnCliente.PerformClick()
                                        ElegirArticulos("9200001")
                                        Pulsar(f, "Adicionar Fila")
                                        f.GridView1.FocusedRowHandle = 0
                                        AlAbrir(Of frmAddSeleccionarLote)(Sub(l)
                                                                              ' Records the lot count, the first lot's internal
                                                                              ' code and the proposed quantity, expected as one
                                                                              ' lot, L1, with its 6 units.
                                                                              lotes = l.GridView1.RowCount & "|" & CStr(l.GridView1.GetRowCellValue(0, "INV_CODINTERNO")) & "|" & l.txtCantidad.Text
                                                                              Pulsar(l, "Salir")
                                                                          End Sub)
                                        Pulsar(f, "Selecciona Lote")
                                        Pulsar(f, "Salir")
                                    End Sub)
            Pulsar(Hija(principal, "Guias"), "Nuevo")
            Esperar()
            Assert.Equal("1|L1|6", lotes)
        Finally
            principal.Close()
        End Try
    End Sub

    ''' <summary>Takes away an invoice a test made, with its stock movements: series 001 numbers are not padded, so the next number
    ''' (highest text + 1) would repeat once ten of them exist.</summary>
    Private Shared Sub BorrarFactura(ByVal numero As String)
        ' A test that failed before reading the number passes Nothing, and there is nothing to
        ' delete.
        If numero Is Nothing Then Return
        Ejecutar("DELETE FROM FAC_DETALLE WHERE CIA_CODIGO='01' AND FAC_NUMERO='" & numero & "'")
        Ejecutar("DELETE FROM CXC_DOCUMENTOS WHERE CIA_CODIGO='01' AND CXC_NUMERO='" & numero & "'")
        ' Issue and entry lines are found through headers tied to the invoice, so each set of
        ' lines is deleted before its headers.
        Ejecutar("DELETE FROM SAL_DETALLE WHERE CIA_CODIGO='01' AND SAL_NUMERO IN (SELECT SAL_NUMERO FROM SAL_SALIDAS WHERE CIA_CODIGO='01' AND SAL_FACTURA='" & numero & "')")
        Ejecutar("DELETE FROM SAL_SALIDAS WHERE CIA_CODIGO='01' AND SAL_FACTURA='" & numero & "'")
        Ejecutar("DELETE FROM ENT_DETALLE WHERE CIA_CODIGO='01' AND ENT_NUMERO IN (SELECT ENT_NUMERO FROM ENT_ENTRADAS WHERE CIA_CODIGO='01' AND ENT_FACTURA='" & numero & "')")
        Ejecutar("DELETE FROM ENT_ENTRADAS WHERE CIA_CODIGO='01' AND ENT_FACTURA='" & numero & "'")
        Ejecutar("DELETE FROM FAC_FACTURAS WHERE CIA_CODIGO='01' AND FAC_NUMERO='" & numero & "'")
    End Sub

    Private Shared Function Stock(ByVal articulo As String) As Decimal
        ' Reads INV_DISPONIBLE, which starts at 100 from Preparar.
        Return CDec(Valor("SELECT INV_DISPONIBLE FROM INV_INVENTARIO WHERE CIA_CODIGO='01' AND INV_CODIGO='" & articulo & "'"))
    End Function

    <Fact>
    Public Sub Factura_nueva_con_dos_lineas_guarda_totales_salida_de_stock_y_cuenta_por_cobrar_se_omite_e_incluye_en_cobranza_se_imprime_y_Anular_devuelve_el_stock()
        Preparar()
        Dim principal = Usuario.Principal()
        Dim numero As String = Nothing, sinLineas As Integer = -1
        Try
            Pulsar(principal, "Facturas")
            Dim lista = Hija(principal, "Facturas")
            AlAbrir(Of frmAddFacturas)(Sub(f)
                                           numero = f.txtNroFactura.Text
                                           Elegir(Cliente)
                                           f.btnCliente.PerformClick()
                                           ' Saved with no lines, no header stays and the form stays open.
                                           Pulsar(f, "Guardar")
                                           ' Counted while the form is still open, right after the
                                           ' save with no lines.
                                           sinLineas = CInt(Valor("SELECT COUNT(*) FROM FAC_FACTURAS WHERE CIA_CODIGO='01' AND FAC_NUMERO='" & numero & "'"))
                                           ' If that save closed the form, no more lines can be
                                           ' entered.
                                           If f.IsDisposed Then Return
                                           ElegirArticulos("9200001", "9200002")
                                           Pulsar(f, "Adicionar Fila")
                                           Cantidad(f.GridView1, "9200001", 2)
                                           Cantidad(f.GridView1, "9200002", 4)
                                           Pulsar(f, "Guardar")
                                       End Sub)
            Pulsar(lista, "Nuevo")
            Esperar()
            Assert.Equal(0, sinLineas)
            Assert.Contains("Registro Guardado Exitosamente", Mensajes)
            Dim cab = Filas("SELECT CLI_CLIENTE,FAC_TIPO_DOCUMENTO,FAC_ESTADO,FAC_SUBTOTAL,FAC_IMPUESTO,FAC_TOTAL,FAC_SALDO,FAC_MONTOLETRAS FROM FAC_FACTURAS WHERE CIA_CODIGO='01' AND FAC_NUMERO='" & numero & "'")
            ' The same 120 as the quotation, split as 101.69 + 18.31, with the balance equal to
            ' the total.
            Assert.Equal("JD01|FT|V|101.69|18.31|120|120|SON : CIENTO VEINTE CON 00/100 NUEVOS SOLES", Linea(cab.Rows(0)))
            Dim det = Filas("SELECT INV_CODIGO,DET_CANTIDAD,UNI_CODIGO,DET_PRECIO,DET_TOTAL FROM FAC_DETALLE WHERE CIA_CODIGO='01' AND FAC_NUMERO='" & numero & "' ORDER BY INV_CODIGO")
            Assert.Equal({"9200001|2|01|10|20", "9200002|4|01|25|100"}, det.Rows.Cast(Of DataRow).Select(AddressOf Linea).ToArray())
            Dim salida = Filas("SELECT D.INV_CODIGO,D.SAL_CANTIDAD,S.TIP_CODIGO FROM SAL_SALIDAS S JOIN SAL_DETALLE D ON D.CIA_CODIGO=S.CIA_CODIGO AND D.SAL_NUMERO=S.SAL_NUMERO WHERE S.CIA_CODIGO='01' AND S.SAL_FACTURA='" & numero & "' ORDER BY D.INV_CODIGO")
            ' Each invoice line issues its own quantity, with movement type SAV.
            Assert.Equal({"9200001|2|SAV", "9200002|4|SAV"}, salida.Rows.Cast(Of DataRow).Select(AddressOf Linea).ToArray())
            ' There are two distinct consecutive numbers, one for each issued line.
            Assert.Equal(2, CInt(Valor("SELECT COUNT(DISTINCT D.SAL_CONSECUTIVO) FROM SAL_SALIDAS S JOIN SAL_DETALLE D ON D.CIA_CODIGO=S.CIA_CODIGO AND D.SAL_NUMERO=S.SAL_NUMERO WHERE S.CIA_CODIGO='01' AND S.SAL_FACTURA='" & numero & "'")))
            ' 100 - 2 = 98 and 100 - 4 = 96.
            Assert.Equal({98D, 96D}, {Stock("9200001"), Stock("9200002")})
            ' The receivable starts at the full 120 with its refinanced flag at 0.
            Assert.Equal("JD01|120|120|0", Linea(Filas("SELECT CXC_CLIENTE,CXC_TOTAL,CXC_SALDO,CXC_REFINANCIADO FROM CXC_DOCUMENTOS WHERE CIA_CODIGO='01' AND CXC_TIPO='FT' AND CXC_NUMERO='" & numero & "'").Rows(0)))

            Dim total As String = Nothing, lineas As Integer = -1
            Enfocar(lista, "FAC_NUMERO", numero)
            AlAbrir(Of frmAddFacturas)(Sub(f)
                                           total = f.txtTotalMN.Text
                                           lineas = f.GridView1.RowCount
                                           Pulsar(f, "Salir")
                                       End Sub)
            Pulsar(lista, "Editar")
            Esperar()
            Assert.Equal("120.00", total)
            Assert.Equal(2, lineas)

            Enfocar(lista, "FAC_NUMERO", numero)
            Pulsar(lista, "Omitir Cobranza")
            ' Omitir Cobranza sets both the receivable flag and the invoice flag to 1; Incluir
            ' Cobranza then sets both back to 0.
            Assert.Equal("1|1", Valor("SELECT C.CXC_REFINANCIADO||'|'||F.FAC_ACCESORIOS FROM CXC_DOCUMENTOS C JOIN FAC_FACTURAS F ON F.CIA_CODIGO=C.CIA_CODIGO AND F.FAC_NUMERO=C.CXC_NUMERO WHERE C.CIA_CODIGO='01' AND C.CXC_TIPO='FT' AND C.CXC_NUMERO='" & numero & "'"))
            Pulsar(lista, "Incluir Cobranza")
            Assert.Equal("0|0", Valor("SELECT C.CXC_REFINANCIADO||'|'||F.FAC_ACCESORIOS FROM CXC_DOCUMENTOS C JOIN FAC_FACTURAS F ON F.CIA_CODIGO=C.CIA_CODIGO AND F.FAC_NUMERO=C.CXC_NUMERO WHERE C.CIA_CODIGO='01' AND C.CXC_TIPO='FT' AND C.CXC_NUMERO='" & numero & "'"))

            Dim reporte As Integer = -1, impresa As String = Nothing
            ' The format form's handler registers the report handler and then accepts, so the
            ' report opens from the format form.
            AlAbrir(Of frmSelectFormatImp)(Sub(s)
                                               AlAbrir(Of frmImpReporte)(Sub(r)
                                                                             reporte = r.m_NroReporte
                                                                             impresa = r.xnumero
                                                                             r.Close()
                                                                         End Sub)
                                               Pulsar(s, "Aceptar")
                                           End Sub)
            Enfocar(lista, "FAC_NUMERO", numero)
            DirectCast(lista, frmListFacturas).toolImprimir.PerformClick()
            Esperar()
            ' The invoice is expected to print as report 3, carrying the invoice number in
            ' xnumero.
            Assert.Equal(3, reporte)
            Assert.Equal(numero, impresa)

            Respuesta = DialogResult.OK
            Enfocar(lista, "FAC_NUMERO", numero)
            Pulsar(lista, "Anular")
            ' As with the delivery note, the annulled header keeps its row with state A, no
            ' customer and a total of 0.
            Assert.Equal("A||0", Linea(Filas("SELECT FAC_ESTADO,CLI_CLIENTE,FAC_TOTAL FROM FAC_FACTURAS WHERE CIA_CODIGO='01' AND FAC_NUMERO='" & numero & "'").Rows(0)))
            Assert.Equal(0, CInt(Valor("SELECT COUNT(*) FROM FAC_DETALLE WHERE CIA_CODIGO='01' AND FAC_NUMERO='" & numero & "'")))
            Assert.Equal(0, CInt(Valor("SELECT COUNT(*) FROM CXC_DOCUMENTOS WHERE CIA_CODIGO='01' AND CXC_NUMERO='" & numero & "'")))
            ' Annulling writes an ENTA entry tied to the invoice, which puts the 2 and 4 units
            ' back: stock returns to 100.
            Assert.Equal("ENTA", Valor("SELECT TIP_CODIGO FROM ENT_ENTRADAS WHERE CIA_CODIGO='01' AND ENT_FACTURA='" & numero & "'"))
            Assert.Equal({100D, 100D}, {Stock("9200001"), Stock("9200002")})
        Finally
            principal.Close()
            BorrarFactura(numero)
        End Try
    End Sub

    <Fact>
    Public Sub Dos_boletas_y_dos_facturas_nuevas_seguidas_toman_numeros_distintos_y_no_pisan_la_nota_de_venta()
        Preparar()
        Dim principal = Usuario.Principal()
        Dim numeros As New List(Of String)
        Try
            Pulsar(principal, "Facturas")
            Dim lista = Hija(principal, "Facturas")
            ' Quantities 1 to 5 at a price of 10 give totals of 10 to 50, so sorting by total puts
            ' the rows in creation order.
            For Each documento In {New With {.Tipo = "NV", .Cantidad = 1}, New With {.Tipo = "BV", .Cantidad = 2}, New With {.Tipo = "BV", .Cantidad = 3}, New With {.Tipo = "FT", .Cantidad = 4}, New With {.Tipo = "FT", .Cantidad = 5}}
                AlAbrir(Of frmAddFacturas)(Sub(f)
                                               f.cboTipoDoc.EditValue = "BV" ' the type is picked after another one
                                               f.cboTipoDoc.EditValue = documento.Tipo
                                               ' The number is read after the type is set, because
                                               ' each type proposes its own number.
                                               numeros.Add(f.txtNroFactura.Text)
                                               Elegir(Cliente)
                                               f.btnCliente.PerformClick()
                                               ElegirArticulos("9200001")
                                               Pulsar(f, "Adicionar Fila")
                                               Cantidad(f.GridView1, "9200001", documento.Cantidad)
                                               Pulsar(f, "Guardar")
                                           End Sub)
                Pulsar(lista, "Nuevo")
                Esperar()
            Next
            ' Each document keeps its own number, line, stock issue and receivable.
            Dim documentos = Filas("SELECT F.FAC_NUMERO,F.FAC_TIPO_DOCUMENTO,F.FAC_TOTAL,(SELECT SUM(DET_CANTIDAD) FROM FAC_DETALLE D WHERE D.CIA_CODIGO=F.CIA_CODIGO AND D.FAC_NUMERO=F.FAC_NUMERO)," &
                              "(SELECT SUM(D.SAL_CANTIDAD) FROM SAL_SALIDAS S JOIN SAL_DETALLE D ON D.CIA_CODIGO=S.CIA_CODIGO AND D.SAL_NUMERO=S.SAL_NUMERO WHERE S.CIA_CODIGO=F.CIA_CODIGO AND S.SAL_FACTURA=F.FAC_NUMERO)," &
                              "(SELECT CXC_TIPO||' '||CXC_TOTAL FROM CXC_DOCUMENTOS C WHERE C.CIA_CODIGO=F.CIA_CODIGO AND C.CXC_NUMERO=F.FAC_NUMERO) " &
                              "FROM FAC_FACTURAS F WHERE F.CIA_CODIGO='01' AND F.CLI_CLIENTE='JD01' ORDER BY F.FAC_TOTAL")
            ' For a quantity q, each row reads number|type|10q|q|q|type 10q, so the line, the
            ' issued quantity and the receivable all belong to their own document.
            Assert.Equal({numeros(0) & "|NV|10|1|1|NV 10", numeros(1) & "|BV|20|2|2|BV 20", numeros(2) & "|BV|30|3|3|BV 30", numeros(3) & "|FT|40|4|4|FT 40", numeros(4) & "|FT|50|5|5|FT 50"}, documentos.Rows.Cast(Of DataRow).Select(AddressOf Linea).ToArray())
        Finally
            principal.Close()
            ' Every number taken is deleted, together with its stock movements and receivable.
            numeros.ForEach(AddressOf BorrarFactura)
        End Try
    End Sub

    <Fact>
    Public Sub PackingList_nuevo_con_dos_lotes_guarda_cabecera_y_detalle_la_lista_lo_muestra_y_Editar_lo_carga()
        Preparar()
        ' Removes work orders left by an earlier run.
        Ejecutar("DELETE FROM PRO_PROFORMAS WHERE CIA_CODIGO='01' AND PRO_NUMERO IN (990401,990402)")
        ' Two work orders for this customer, 60 units and 30 units, one per article. Their numbers
        ' are what the lot search is answered with.
        Ejecutar("INSERT INTO PRO_PROFORMAS (CIA_CODIGO,PRO_NUMERO,PRO_FECHA,PRO_ORDEN_COMPRA,CLI_CLIENTE,CLI_NOMBRE,INV_CODIGO,INV_NOMBRE,PRO_CANTIDAD,PRO_ESTADO) VALUES " &
                 "('01',990401,LOCALTIMESTAMP(0),'OC-JD','JD01','CLIENTE DESPACHO JD','9200001','CAJA DESPACHO JD A1',60,'V')," &
                 "('01',990402,LOCALTIMESTAMP(0),'OC-JD','JD01','CLIENTE DESPACHO JD','9200002','CAJA DESPACHO JD A2',30,'V')")
        Dim principal = Usuario.Principal()
        Try
            Pulsar(principal, "Packing List")
            Dim lista = Hija(principal, "Packing List")
            Dim numero As String = Nothing
            AlAbrir(Of frmAddPackList)(Sub(f)
                                           ' CInt drops any leading zeros, as the unquoted numeric
                                           ' key in the queries below needs.
                                           numero = CInt(f.txtNroPackingList.Text).ToString
                                           For Each lote In {"990401", "990402"}
                                               ' The lot search is answered before the lot field's
                                               ' button opens it.
                                               Elegir(lote)
                                               f.txtNroLote.PerformClick(f.txtNroLote.Properties.Buttons(0))
                                               f.lueProducto.ItemIndex = 0
                                               f.txtCantidadPaquetes.Text = "5"
                                               ' ValidateChildren commits the typed values before
                                               ' Adicionar reads them.
                                               f.ValidateChildren()
                                               f.btnAdicionar.PerformClick()
                                           Next
                                           Pulsar(f, "Guardar")
                                       End Sub)
            Pulsar(lista, "Nuevo")
            Esperar()
            Assert.Contains("Registro Guardado Exitosamente", Mensajes)
            Assert.Equal(Cliente, Valor("SELECT CLI_CLIENTE FROM FAC_PACKINGLIST WHERE CIA_CODIGO='01' AND PACK_CAB_CODIGO=" & numero))
            Dim det = Filas("SELECT INV_CODIGO,PACK_DIAMETRO,PACK_DET_TIPO_PAPEL,PACK_DET_PESO FROM FAC_PACKINGLIST_DETALLE WHERE CIA_CODIGO='01' AND PACK_CAB_CODIGO=" & numero & " ORDER BY INV_CODIGO")
            ' PACK_DIAMETRO holds the work order number, the paper type field holds 5 packages x
            ' units per package, and the weight holds the work order quantity.
            Assert.Equal({"9200001|990401|5 x 12|60", "9200002|990402|5 x 6|30"}, det.Rows.Cast(Of DataRow).Select(AddressOf Linea).ToArray())

            Pulsar(lista, "Refrescar")
            Enfocar(lista, "PACK_CAB_CODIGO", numero)
            Dim nombre As String = Nothing, lineas As Integer = -1
            AlAbrir(Of frmAddPackList)(Sub(f)
                                           nombre = f.txtNomCliente.Text
                                           lineas = f.GridView1.RowCount
                                           Pulsar(f, "Salir")
                                       End Sub)
            Pulsar(lista, "Editar")
            Esperar()
            Assert.Equal("CLIENTE DESPACHO JD", nombre)
            Assert.Equal(2, lineas)
        Finally
            principal.Close()
            ' Work orders belong to another job, whose tests take the highest number.
            Ejecutar("DELETE FROM PRO_PROFORMAS WHERE CIA_CODIGO='01' AND PRO_NUMERO IN (990401,990402)")
        End Try
    End Sub

    <Fact>
    Public Sub Factura_cargada_desde_una_guia_toma_sus_lineas_a_precio_de_lista_y_las_guarda_con_el_numero_de_guia()
        Preparar()
        ' A number below every note the program makes, so the next number it proposes stays as it is.
        Const Guia As String = "0000000001"
        ' Removes any note with this number left by an earlier run.
        Ejecutar("DELETE FROM FAC_DETALLE_GUIA WHERE CIA_CODIGO='01' AND FAC_GUIA_NUMERO='" & Guia & "'")
        Ejecutar("DELETE FROM FAC_GUIAS WHERE CIA_CODIGO='01' AND FAC_GUIA_NUMERO='" & Guia & "'")
        ' The note is written by SQL for JD01 in state 'V', with FAC_GUIACONTROL 0.
        Ejecutar("INSERT INTO FAC_GUIAS (CIA_CODIGO,FAC_GUIA_NUMERO,FAC_FECHA,CLI_CLIENTE,CLI_NOMBRE,FAC_ORDEN_COMPRA,VEN_VENDEDOR,FAC_ESTADO,FAC_GUIACONTROL) " &
                 "VALUES ('01','" & Guia & "',LOCALTIMESTAMP(0),'JD01','CLIENTE DESPACHO JD','OC-JD','01','V',0)")
        ' Two lines, with quantities 3 and 2 and no price.
        Ejecutar("INSERT INTO FAC_DETALLE_GUIA (CIA_CODIGO,FAC_GUIA_NUMERO,DET_NROITEM,INV_CODIGO,INV_NOMBRE,UNI_CODIGO,DET_CANTIDAD) VALUES " &
                 "('01','" & Guia & "',0,'9200001','CAJA DESPACHO JD A1','01',3),('01','" & Guia & "',1,'9200002','CAJA DESPACHO JD A2','01',2)")
        Dim principal = Usuario.Principal()
        Dim numero As String = Nothing
        Try
            Pulsar(principal, "Facturas")
            Dim lista = Hija(principal, "Facturas")
            AlAbrir(Of frmAddFacturas)(Sub(f)
                                           numero = f.txtNroFactura.Text
                                           Elegir(Cliente)
                                           f.btnCliente.PerformClick()
                                           ' The note search is answered before the note field's
                                           ' button opens it.
                                           Elegir(Guia)
                                           f.txtNroGuia.PerformClick(f.txtNroGuia.Properties.Buttons(0))
                                           Pulsar(f, "Guardar")
                                       End Sub)
            Pulsar(lista, "Nuevo")
            Esperar()
            Assert.Contains("Registro Guardado Exitosamente", Mensajes)
            ' Prices come from the list prices: 3 x 10 + 2 x 25 = 80.
            Assert.Equal(Guia & "|80", Linea(Filas("SELECT FAC_NUM_GUIA,FAC_TOTAL FROM FAC_FACTURAS WHERE CIA_CODIGO='01' AND FAC_NUMERO='" & numero & "'").Rows(0)))
            Dim det = Filas("SELECT INV_CODIGO,DET_CANTIDAD,DET_PRECIO,DET_TOTAL,FAC_GUIA_NUMERO FROM FAC_DETALLE WHERE CIA_CODIGO='01' AND FAC_NUMERO='" & numero & "' ORDER BY INV_CODIGO")
            ' Each invoice line keeps the number of the note it came from.
            Assert.Equal({"9200001|3|10|30|" & Guia, "9200002|2|25|50|" & Guia}, det.Rows.Cast(Of DataRow).Select(AddressOf Linea).ToArray())
        Finally
            principal.Close()
            BorrarFactura(numero)
        End Try
    End Sub

    <Fact>
    Public Sub Factura_con_precios_sin_IGV_suma_el_18_por_ciento_escribe_el_total_en_letras_y_un_descuento_baja_la_base()
        Preparar()
        Dim principal = Usuario.Principal()
        Try
            Pulsar(principal, "Facturas")
            Dim lista = Hija(principal, "Facturas")
            Dim montos As String = Nothing, conDescuento As String = Nothing
            AlAbrir(Of frmAddFacturas)(Sub(f)
                                           Elegir(Cliente)
                                           f.btnCliente.PerformClick()
                                           ' With the box unchecked, prices are taken as net of
                                           ' tax.
                                           f.chkIncluyeIGV.Checked = False
                                           ElegirArticulos("9200001", "9200002")
                                           Pulsar(f, "Adicionar Fila")
                                           Cantidad(f.GridView1, "9200001", 2)
                                           Cantidad(f.GridView1, "9200002", 4)
                                           ' The amounts are read before any discount is applied.
                                           montos = String.Join("|", f.txtSubTotalMN.Text, f.txtImpuestoMN.Text, f.txtTotalMN.Text, f.txtMontoEnLetras.Text)
                                           ' 10 % of the total, with Enter in the percentage box.
                                           f.txtDescuentopor.Text = "10"
                                           ' OnKeyDown is protected, so Enter is sent to the
                                           ' percentage box through reflection, as a key press
                                           ' would send it.
                                           GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.txtDescuentopor, {New KeyEventArgs(Keys.Enter)})
                                           conDescuento = String.Join("|", f.txtDescuentoMN.Text, f.txtSubTotalMN.Text, f.txtImpuestoMN.Text, f.txtTotalMN.Text)
                                           Pulsar(f, "Salir")
                                       End Sub)
            Pulsar(lista, "Nuevo")
            Esperar()
            ' 2 x 10 + 4 x 25 = 120 net, tax is 18 % of that, 21.60, and the total is 141.60.
            Assert.Equal("120.00|21.60|141.60|SON : CIENTO CUARENTA Y UNO CON 60/100 NUEVOS SOLES", montos)
            ' 10 % of 141.60 is 14.16. The base drops to 120 - 14.16 = 105.84, the tax becomes
            ' 105.84 x 0.18 = 19.05, and the total is 124.89.
            Assert.Equal("14.16|105.84|19.05|124.89", conDescuento)
        Finally
            principal.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Factura_sin_cliente_no_admite_lineas_y_sin_tipo_de_documento_no_se_guarda()
        Preparar()
        Dim principal = Usuario.Principal()
        Try
            Pulsar(principal, "Facturas")
            Dim lista = Hija(principal, "Facturas")
            Dim numero As String = Nothing, lineas As Integer = -1
            AlAbrir(Of frmAddFacturas)(Sub(f)
                                           numero = f.txtNroFactura.Text
                                           ' No customer has been chosen, so the line add is
                                           ' refused.
                                           Pulsar(f, "Adicionar Fila")
                                           lineas = f.GridView1.RowCount
                                           ' An ItemIndex of -1 clears the document type.
                                           f.cboTipoDoc.ItemIndex = -1
                                           Pulsar(f, "Guardar")
                                           Pulsar(f, "Salir")
                                       End Sub)
            Pulsar(lista, "Nuevo")
            Esperar()
            ' Exactly these two messages, in this order: one from the refused line add and one
            ' from the refused save.
            Assert.Equal({"Debe Ingresar el Cliente", "Debe Seleccionar el Tipo de Documento"}, Mensajes.ToArray())
            Assert.Equal(0, lineas)
            ' Nothing is saved under the proposed number.
            Assert.Equal(0, CInt(Valor("SELECT COUNT(*) FROM FAC_FACTURAS WHERE CIA_CODIGO='01' AND FAC_NUMERO='" & numero & "'")))
        Finally
            principal.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Guia_que_despacha_mas_que_el_stock_no_se_guarda()
        Preparar()
        Dim principal = Usuario.Principal()
        Try
            Pulsar(principal, "Guias")
            Dim lista = Hija(principal, "Guias")
            Dim numero As String = Nothing
            AlAbrir(Of frmAddGuias)(Sub(f)
                                        numero = f.txtNroGuia.Text
                                        Elegir(Cliente)
                                        f.btnCliente.PerformClick()
                                        ElegirArticulos("9200001", "9200002")
                                        Pulsar(f, "Adicionar Fila")
                                        ' 150 is more than the 100 units Preparar gives, while 5
                                        ' of the other article is within stock.
                                        Cantidad(f.GridView1, "9200001", 150)
                                        Cantidad(f.GridView1, "9200002", 5)
                                        Pulsar(f, "Guardar")
                                        Pulsar(f, "Salir")
                                    End Sub)
            Pulsar(lista, "Nuevo")
            Esperar()
            ' Only the article short of stock is named, with the message's spacing exactly as the
            ' program writes it.
            Assert.Equal({"La cantidad del Item(s)  9200001 no tiene(n) Stock para despachar"}, Mensajes.ToArray())
            ' The note is not saved for this customer.
            Assert.Equal(0, CInt(Valor("SELECT COUNT(*) FROM FAC_GUIAS WHERE CIA_CODIGO='01' AND FAC_GUIA_NUMERO='" & numero & "' AND CLI_CLIENTE='JD01'")))
        Finally
            principal.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Proforma_editada_guarda_la_cabecera_con_el_total_de_sus_lineas()
        Preparar()
        ' The header is written to agree with its lines: a total of 120.
        Ejecutar("INSERT INTO FAC_COTIZACION_CABEZERA (CIA_CODIGO,COT_CODIGO,COT_FECHA,CLI_CLIENTE,CLI_NOMBRE,COT_DIRECCION,COT_INCLUYEIGV,COT_DESCPOR,COT_ESTADO,COT_FORMAPAGO,COT_MONEDA,COT_SUBTOTAL,COT_DESCUENTO,COT_IMPUESTO,COT_TOTAL,COT_TIPOCAMBIO) " &
                 "VALUES ('01',990201,CURRENT_DATE,'JD01','CLIENTE DESPACHO JD','AV. DESPACHO 1',1,0,'V','1','S',101.69,0,18.31,120,3.75)")
        Ejecutar("INSERT INTO FAC_COTIZACION_DETALLE (CIA_CODIGO,COT_CODIGO,COT_NRO,INV_CODIGO,INV_NOMBRE,UNI_CODIGO,COT_CANTIDAD,COT_PRECIO,COT_TOTAL) VALUES " &
                 "('01',990201,0,'9200001','CAJA DESPACHO JD A1','01',2,10,20),('01',990201,1,'9200002','CAJA DESPACHO JD A2','01',4,25,100)")
        Dim principal = Usuario.Principal()
        Try
            Pulsar(principal, "Proforma")
            Dim lista = Hija(principal, "Proforma")
            Enfocar(lista, "COT_CODIGO", "990201")
            AlAbrir(Of frmAddProforma)(Sub(f)
                                           Cantidad(f.GridView1, "9200001", 3)
                                           Pulsar(f, "Guardar")
                                       End Sub)
            Pulsar(lista, "Editar")
            Esperar()
            Assert.Contains("Registro Guardado Exitosamente", Mensajes)
            ' 30 + 100 = 130, then 130 / 1.18 = 110.17 and 130 - 110.17 = 19.83.
            Assert.Equal("110.17|19.83|130", Linea(Filas("SELECT COT_SUBTOTAL,COT_IMPUESTO,COT_TOTAL FROM FAC_COTIZACION_CABEZERA WHERE CIA_CODIGO='01' AND COT_CODIGO=990201").Rows(0)))
            ' The line totals add up to the new header total.
            Assert.Equal(130D, Valor("SELECT SUM(COT_TOTAL) FROM FAC_COTIZACION_DETALLE WHERE CIA_CODIGO='01' AND COT_CODIGO=990201"))
        Finally
            principal.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Nota_de_venta_editada_conserva_su_numero_y_guarda_la_cabecera_con_el_total_de_sus_lineas()
        Preparar()
        ' Its sequence part (characters 4 to 10) is 0, so the next note number the program proposes stays as it is.
        Const Numero As String = "0010000001"
        ' A sales note of 120, written by SQL with no stock issue and no receivable.
        Ejecutar("INSERT INTO FAC_FACTURAS (CIA_CODIGO,FAC_NUMERO,FAC_TIPO_DOCUMENTO,FAC_FECHA,FAC_FECHAVENCIMIENTO,BOD_BODEGA,CLI_CLIENTE,CLI_NOMBRE,FAC_INCLUYEIGV,FAC_NOAFECTAINV,FAC_DESCPOR,VEN_VENDEDOR,FAC_ESTADO,FAC_FORMAPAGO,FAC_MONEDA,FAC_SUBTOTAL,FAC_DESCUENTO,FAC_IMPUESTO,FAC_TOTAL,FAC_SALDO,FAC_TIPOCAMBIO) " &
                 "VALUES ('01','" & Numero & "','NV',CURRENT_DATE,CURRENT_DATE,'01','JD01','CLIENTE DESPACHO JD',1,0,0,'01','V','1','S',101.69,0,18.31,120,120,3.75)")
        Ejecutar("INSERT INTO FAC_DETALLE (CIA_CODIGO,FAC_NUMERO,DET_NROITEM,INV_CODIGO,INV_NOMBRE,UNI_CODIGO,DET_CANTIDAD,DET_PRECIO,FAC_DESCUENTO,DET_TOTAL) VALUES " &
                 "('01','" & Numero & "',0,'9200001','CAJA DESPACHO JD A1','01',2,10,0,20),('01','" & Numero & "',1,'9200002','CAJA DESPACHO JD A2','01',4,25,0,100)")
        Dim principal = Usuario.Principal()
        Try
            Pulsar(principal, "Facturas")
            Dim lista = Hija(principal, "Facturas")
            Enfocar(lista, "FAC_NUMERO", Numero)
            AlAbrir(Of frmAddFacturas)(Sub(f)
                                           ' A quantity of 3 raises the total from 120 to 130.
                                           Cantidad(f.GridView1, "9200001", 3)
                                           Pulsar(f, "Guardar")
                                       End Sub)
            Pulsar(lista, "Editar")
            Esperar()
            Assert.Contains("Registro Guardado Exitosamente", Mensajes)
            ' The balance follows the new total.
            Assert.Equal("110.17|19.83|130|130", Linea(Filas("SELECT FAC_SUBTOTAL,FAC_IMPUESTO,FAC_TOTAL,FAC_SALDO FROM FAC_FACTURAS WHERE CIA_CODIGO='01' AND FAC_NUMERO='" & Numero & "'").Rows(0)))
            Assert.Equal(130D, Valor("SELECT SUM(DET_TOTAL) FROM FAC_DETALLE WHERE CIA_CODIGO='01' AND FAC_NUMERO='" & Numero & "'"))
            ' No other document, stock issue or receivable is written.
            Assert.Equal("1|0|0", Valor("SELECT (SELECT COUNT(*) FROM FAC_FACTURAS WHERE CIA_CODIGO='01' AND CLI_CLIENTE='JD01')||'|'||(SELECT COUNT(*) FROM CXC_DOCUMENTOS WHERE CIA_CODIGO='01' AND CXC_CLIENTE='JD01')||'|'||" &
                                        "(SELECT COUNT(*) FROM SAL_DETALLE WHERE CIA_CODIGO='01' AND INV_CODIGO='9200001')"))
        Finally
            principal.Close()
            BorrarFactura(Numero)
        End Try
    End Sub

    <Fact>
    Public Sub Orden_de_trabajo_nueva_calcula_el_papel_con_la_inspeccion_del_producto_elegido()
        Preparar()
        ' Only the first article asks for an inspection allowance (7 %).
        Ejecutar("UPDATE INV_INVENTARIO SET CLI_CLIENTE='JD01',INV_PLIEGOSXHOJA=8,INV_DIVISIONES=1,INV_PANO=1,INV_INSPECCIONR=CASE INV_CODIGO WHEN '9200001' THEN 1 ELSE 0 END " &
                 "WHERE CIA_CODIGO='01' AND INV_CODIGO IN ('9200001','9200002')")
        Dim principal = Usuario.Principal()
        Try
            Pulsar(principal, "Orden de Trabajo")
            Dim lista = Hija(principal, "Orden de Trabajo")
            Dim papel As String = Nothing
            AlAbrir(Of frmAddOrdenTrabajo)(Sub(f)
                                               Elegir(Cliente)
                                               f.btnCliente.PerformClick()
                                               ' Both products are picked in turn; the assertion
                                               ' below expects the figure for the last one picked.
                                               For Each articulo In {"9200001", "9200002"}
                                                   Elegir(articulo)
                                                   f.btnProducto.PerformClick()
                                               Next
                                               f.txtCantidad.Text = "1000"
                                               ' Enter is sent through reflection, as in the
                                               ' discount test, before the paper quantity is read.
                                               GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.txtCantidad, {New KeyEventArgs(Keys.Enter)})
                                               papel = f.txtCantidadPapel.Text
                                               Pulsar(f, "Salir")
                                           End Sub)
            Pulsar(lista, "Nuevo")
            Esperar()
            ' The second article has no allowance: 1000 / 8 sheets.
            Assert.Equal("125", papel)
        Finally
            principal.Close()
        End Try
    End Sub

    <Fact>
    Public Sub PackingList_editado_Adicionar_suma_una_linea_a_las_mostradas_y_Guardar_guarda_esas_lineas()
        Preparar()
        Ejecutar("DELETE FROM PRO_PROFORMAS WHERE CIA_CODIGO='01' AND PRO_NUMERO IN (990401,990402)")
        Ejecutar("INSERT INTO PRO_PROFORMAS (CIA_CODIGO,PRO_NUMERO,PRO_FECHA,PRO_ORDEN_COMPRA,CLI_CLIENTE,CLI_NOMBRE,INV_CODIGO,INV_NOMBRE,PRO_CANTIDAD,PRO_ESTADO) VALUES " &
                 "('01',990401,LOCALTIMESTAMP(0),'OC-JD','JD01','CLIENTE DESPACHO JD','9200001','CAJA DESPACHO JD A1',60,'V')," &
                 "('01',990402,LOCALTIMESTAMP(0),'OC-JD','JD01','CLIENTE DESPACHO JD','9200002','CAJA DESPACHO JD A2',30,'V')")
        ' A saved list, 9904, with one line written the way the new packing list test stores it.
        Ejecutar("INSERT INTO FAC_PACKINGLIST (CIA_CODIGO,PACK_CAB_CODIGO,PACK_CAB_FECHA,CLI_CLIENTE) VALUES ('01',9904,CURRENT_DATE,'JD01')")
        Ejecutar("INSERT INTO FAC_PACKINGLIST_DETALLE (CIA_CODIGO,PACK_CAB_CODIGO,INV_CODIGO,INV_NOMBRE,PACK_DIAMETRO,PACK_DET_TIPO_PAPEL,PACK_DET_PESO) " &
                 "VALUES ('01',9904,'9200001','CAJA DESPACHO JD A1',990401,'5 x 12',60)")
        Dim principal = Usuario.Principal()
        Try
            Pulsar(principal, "Packing List")
            Dim lista = Hija(principal, "Packing List")
            Enfocar(lista, "PACK_CAB_CODIGO", "9904")
            Dim lineas As Integer = -1
            AlAbrir(Of frmAddPackList)(Sub(f)
                                           ' The second work order is added next to the line
                                           ' loaded from the database.
                                           Elegir("990402")
                                           f.txtNroLote.PerformClick(f.txtNroLote.Properties.Buttons(0))
                                           f.lueProducto.ItemIndex = 0
                                           f.txtCantidadPaquetes.Text = "5"
                                           f.ValidateChildren()
                                           f.btnAdicionar.PerformClick()
                                           ' The loaded line plus the one just added.
                                           lineas = f.GridView1.RowCount
                                           Pulsar(f, "Guardar")
                                       End Sub)
            Pulsar(lista, "Editar")
            Esperar()
            Assert.Equal(2, lineas)
            ' Saving from Editar reports an update, not a new record.
            Assert.Contains("Registro Actualizado Exitosamente", Mensajes)
            Dim det = Filas("SELECT INV_CODIGO,PACK_DIAMETRO,PACK_DET_TIPO_PAPEL,PACK_DET_PESO FROM FAC_PACKINGLIST_DETALLE WHERE CIA_CODIGO='01' AND PACK_CAB_CODIGO=9904 ORDER BY INV_CODIGO")
            Assert.Equal({"9200001|990401|5 x 12|60", "9200002|990402|5 x 6|30"}, det.Rows.Cast(Of DataRow).Select(AddressOf Linea).ToArray())

            ' A lot typed over in the grid that is not a number fails the save, and the saved lines stay.
            Enfocar(lista, "PACK_CAB_CODIGO", "9904")
            AlAbrir(Of frmAddPackList)(Sub(f)
                                           ' A value that is not a number is typed into the grid's
                                           ' Lote column.
                                           f.GridView1.SetRowCellValue(0, "Lote", "L-1")
                                           Pulsar(f, "Guardar")
                                           Pulsar(f, "Salir")
                                       End Sub)
            Pulsar(lista, "Editar")
            Esperar()
            Assert.Contains("Error al Actualizar el Registro", Mensajes)
            ' The failed save leaves both saved lines in place.
            Assert.Equal(2, Filas("SELECT INV_CODIGO FROM FAC_PACKINGLIST_DETALLE WHERE CIA_CODIGO='01' AND PACK_CAB_CODIGO=9904").Rows.Count)
        Finally
            principal.Close()
            ' Work orders are removed here; Dispose removes list 9904 through its customer.
            Ejecutar("DELETE FROM PRO_PROFORMAS WHERE CIA_CODIGO='01' AND PRO_NUMERO IN (990401,990402)")
        End Try
    End Sub

End Class
