Imports System.Data.OracleClient
Imports PRD_ORDENTRABAJO
Imports Xunit

''' <summary>Purchasing and stock jobs (Trasacciones > Logistica, the product list and Configuracion), run from
''' the main window as a user does. The supplier and the articles belong to other jobs, so they are made with SQL.</summary>
Public Class LogisticaTests
    Implements IDisposable

    ''' <summary>
    ''' Runs purchase orders, supplies receipts, warehouse requests, goods issues, quick stock moves
    ''' and the physical count through the program's own windows, then checks the rows they leave
    ''' and the stock in both INV_INVENTARIO and VIS_KARDEX_ALMACEN. xUnit builds a new instance for
    ''' each test, so the constructor seeds one supplier and two articles before every test and
    ''' Dispose removes them with all their documents. Each test opens the main window, reaches a
    ''' list with Pulsar and Hija, and sets up the edit form's actions with AlAbrir before the list
    ''' click that opens it. It then reads the results through the SQL and grid helpers below.
    ''' Proveedor is the supplier code that every seeded order and every cleanup keys on.
    ''' </summary>
    Private Const Proveedor As String = "LOGC-PRV"
    ' Digits only: the product form numbers new codes as MAX(INV_CODIGO)+1.
    Private Const ArticuloA As String = "9300001"
    Private Const ArticuloB As String = "9300002"

    ''' <summary>
    ''' Seeds the supplier with 30 credit days, and articles A and B with price 5, initial quantity
    ''' 0 and BOD_TIPO 0, all in company 01. ON CONFLICT DO NOTHING skips a row that already exists,
    ''' so a seed left over from an earlier run does not fail the constructor.
    ''' </summary>
    Public Sub New()
        Ejecutar("INSERT INTO PRO_PROVEEDOR (CIA_CODIGO,PRO_CODIGO,PRO_NOMBRE,PRO_DIRECCION,PRO_CONDICION,PRO_DIASCREDITO) " &
            "VALUES ('01',:cod,'PROVEEDOR LOGISTICA','AV. PRUEBA 1','1',30) ON CONFLICT DO NOTHING", "cod", Proveedor)
        For Each codigo In {ArticuloA, ArticuloB}
            Ejecutar("INSERT INTO INV_INVENTARIO (CIA_CODIGO,INV_CODIGO,INV_NOMBRE,UNI_CODIGO,BOD_TIPO,INV_PRECIO,INV_CANT_INICIAL) " &
                "VALUES ('01',:cod,:nom,'01',0,5,0) ON CONFLICT DO NOTHING", "cod", codigo, "nom", "ARTICULO " & codigo)
        Next
    End Sub

    ''' <summary>After each test: takes away the supplier, its orders, the articles and every movement of them.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Order matters here. Order lines go before their headers. The entry and issue headers are
        ' found only through their detail rows, so those two deletes must run before the
        ' ENT_DETALLE and SAL_DETALLE deletes below, or the headers would be left behind.
        Ejecutar("DELETE FROM ORD_ORDEN_DETALLE WHERE CIA_CODIGO='01' AND ORD_NUMERO IN (SELECT ORD_NUMERO FROM ORD_ORDEN_COMPRA WHERE CIA_CODIGO='01' AND PRO_CODIGO=:p)", "p", Proveedor)
        Ejecutar("DELETE FROM ORD_ORDEN_COMPRA WHERE CIA_CODIGO='01' AND PRO_CODIGO=:p", "p", Proveedor)
        ' Every entry header with a line of A or B is removed, including headers the tests insert
        ' by SQL, such as the prior receipt of 5.
        Ejecutar("DELETE FROM ENT_ENTRADAS WHERE CIA_CODIGO='01' AND ENT_NUMERO IN (SELECT ENT_NUMERO FROM ENT_DETALLE WHERE CIA_CODIGO='01' AND INV_CODIGO IN (:a,:b))", "a", ArticuloA, "b", ArticuloB)
        Ejecutar("DELETE FROM SAL_SALIDAS WHERE CIA_CODIGO='01' AND SAL_NUMERO IN (SELECT SAL_NUMERO FROM SAL_DETALLE WHERE CIA_CODIGO='01' AND INV_CODIGO IN (:a,:b))", "a", ArticuloA, "b", ArticuloB)
        Ejecutar("DELETE FROM ENT_DETALLE WHERE CIA_CODIGO='01' AND INV_CODIGO IN (:a,:b)", "a", ArticuloA, "b", ArticuloB)
        Ejecutar("DELETE FROM SAL_DETALLE WHERE CIA_CODIGO='01' AND INV_CODIGO IN (:a,:b)", "a", ArticuloA, "b", ArticuloB)
        ' Lot rows of the two articles are cleared before the articles themselves.
        Ejecutar("DELETE FROM INV_LOTE_DETALLE WHERE CIA_CODIGO='01' AND INV_CODIGO IN (:a,:b)", "a", ArticuloA, "b", ArticuloB)
        Ejecutar("DELETE FROM INV_INVENTARIO WHERE CIA_CODIGO='01' AND INV_CODIGO IN (:a,:b)", "a", ArticuloA, "b", ArticuloB)
        ' The supplier goes last, after every order that names it is gone.
        Ejecutar("DELETE FROM PRO_PROVEEDOR WHERE CIA_CODIGO='01' AND PRO_CODIGO=:p", "p", Proveedor)
    End Sub

#Region "Helpers"

    ''' <summary>In the article search, clicks the article's row and accepts.</summary>
    Private Shared Sub ElegirArticulo(ByVal busqueda As frmBuscarArticulo, ByVal codigo As String)
        ' Scans every row. When several rows match, the last one stays focused. When none matches,
        ' the focus is left as it was and Aceptar is still pressed.
        For i = 0 To busqueda.GridView1.RowCount - 1
            If CStr(busqueda.GridView1.GetRowCellValue(i, "INV_CODIGO")) = codigo Then busqueda.GridView1.FocusedRowHandle = i
        Next
        Pulsar(busqueda, "Aceptar")
    End Sub

    ''' <summary>Clicks the "..." button of the code cell in row i of a detail grid.</summary>
    Private Shared Sub BotonCelda(ByVal vista As DevExpress.XtraGrid.Views.Grid.GridView, ByVal editor As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit, ByVal i As Integer)
        ' Focusing row i first makes the button click act on that row. In the tests, the choice
        ' for the search is made ready with Elegir or an AlAbrir before this click.
        vista.FocusedRowHandle = i
        editor.RaiseButtonClick(vista.GridControl, editor.Buttons(0))
    End Sub

    ''' <summary>
    ''' Finds the first row of the list's first grid whose column text equals valor, focuses it and
    ''' returns its handle, or returns -1 with the focus unchanged. Values are compared as strings,
    ''' which is why callers pass CInt(numero).ToString(): a text box showing " 12" or "012" becomes
    ''' "12". Callers also use it only to focus a row before Eliminar or Anular.
    ''' </summary>
    Private Shared Function Fila(ByVal lista As Form, ByVal campo As String, ByVal valor As String) As Integer
        Dim vista = Todos(Of DevExpress.XtraGrid.GridControl)(lista).First().MainView
        Dim gv = DirectCast(vista, DevExpress.XtraGrid.Views.Grid.GridView)
        For i = 0 To gv.RowCount - 1
            If CStr(gv.GetRowCellValue(i, campo)) = valor Then
                gv.FocusedRowHandle = i
                Return i
            End If
        Next
        Return -1
    End Function

    ''' <summary>Stock of the article as the schema keeps it in INV_INVENTARIO.</summary>
    Private Shared Function Stock(ByVal codigo As String) As Decimal
        Return CDec(Valor("SELECT INV_DISPONIBLE FROM INV_INVENTARIO WHERE CIA_CODIGO='01' AND INV_CODIGO=:c", "c", codigo))
    End Function

    ''' <summary>The value a list shows in the column for the article's row.</summary>
    Private Shared Function Celda(ByVal lista As Form, ByVal codigo As String, ByVal campo As String) As Decimal
        ' The row is located through Fila, so it also becomes the focused row of that list.
        Dim vista = DirectCast(Todos(Of DevExpress.XtraGrid.GridControl)(lista).First().MainView, DevExpress.XtraGrid.Views.Grid.GridView)
        Return CDec(vista.GetRowCellValue(Fila(lista, "INV_CODIGO", codigo), campo))
    End Function

    ''' <summary>Stock of the article as the stock consults read it (VIS_KARDEX_ALMACEN).</summary>
    Private Shared Function Kardex(ByVal codigo As String) As Decimal
        Return CDec(Valor("SELECT INV_DISPONIBLE FROM VIS_KARDEX_ALMACEN WHERE CIA_CODIGO='01' AND INV_CODIGO=:c", "c", codigo))
    End Function

    ''' <summary>
    ''' Reads column 0 of each row, so any query passed here must select the code first.
    ''' </summary>
    Private Shared Function Codigos(ByVal t As DataTable) As String()
        Return t.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))).ToArray()
    End Function

    ''' <summary>
    ''' Reads column 1 as Decimal; with SELECT INV_CODIGO,quantity, that column is the quantity.
    ''' </summary>
    Private Shared Function Cantidades(ByVal t As DataTable) As Decimal()
        Return t.Rows.Cast(Of DataRow)().Select(Function(r) CDec(r(1))).ToArray()
    End Function

    ''' <summary>A purchase order still open ('V') for the supplier, with 10 of article A and 20 of article B at 2.50.</summary>
    Private Shared Function OrdenAbierta() As Integer
        ' The next number after the highest order of company 01, or 1 when there is none.
        Dim numero = CInt(Valor("SELECT COALESCE(MAX(ORD_NUMERO),0)+1 FROM ORD_ORDEN_COMPRA WHERE CIA_CODIGO='01'"))
        ' The header totals match the lines inserted below: cost is 10×2.5 + 20×2.5 = 75, tax is
        ' 13.5 (0.18 of 75), and total and balance are both 88.5.
        Ejecutar("INSERT INTO ORD_ORDEN_COMPRA (CIA_CODIGO,ORD_NUMERO,PRO_CODIGO,BOD_BODEGA,ORD_FECHA,ORD_FECHA_ENTREGA,ORD_COSTO,ORD_IMPUESTO,ORD_TOTAL,ORD_SALDO,ORD_MONEDA,ORD_FORMA_PAGO,ORD_ESTADO,ORD_TIPOCAMBIO) " &
            "VALUES ('01',:n,:p,'01',LOCALTIMESTAMP(0),LOCALTIMESTAMP(0),75,13.5,88.5,88.5,'S','1','V',3.75)", "n", numero, "p", Proveedor)
        ' i is 1 for A and 2 for B, giving quantities 10 and 20, line totals 25 and 50, and
        ' consecutives 1 and 2.
        Dim i = 1
        For Each codigo In {ArticuloA, ArticuloB}
            Ejecutar("INSERT INTO ORD_ORDEN_DETALLE (CIA_CODIGO,ORD_NUMERO,INV_CODIGO,ORD_CANTIDAD,ORD_COSTO,ORD_TOTAL,ORD_PORC_DESC,ORD_CONSECUTIVO,SOLI_NRO) " &
                "VALUES ('01',:n,:c,:q,2.5,:t,0,:i,0)", "n", numero, "c", codigo, "q", 10 * i, "t", 25 * i, "i", i)
            i += 1
        Next
        Return numero
    End Function

#End Region

    <Fact>
    Public Sub OrdenCompra_nueva_con_dos_lineas_se_guarda_se_edita_y_se_anula()
        ' Walks one order through Nuevo, Editar and Anular. The form's actions are set up with
        ' AlAbrir before each list button that opens the form.
        Dim principal = Usuario.Principal()
        Try
            Pulsar(principal, "Orden de Compra")
            Dim lista = Hija(principal, "Orden de Compra")
            Assert.Same(principal, lista.MdiParent)
            Dim numero As String = Nothing
            ' The number is read as the form opens and is later the key of every query. The
            ' supplier is chosen through its search button, then each article through the cell
            ' button of its new row.
            AlAbrir(Of frmAddOrdenCompra)(Sub(f)
                                              numero = f.txtNroOrden.Text
                                              Elegir(Proveedor)
                                              f.btnProveedor.PerformClick()
                                              Dim i = 0
                                              For Each codigo In {ArticuloA, ArticuloB}
                                                  ' Adicionar Fila is pressed on the grid f.grd here,
                                                  ' unlike the test without a supplier, which presses
                                                  ' it on the form itself.
                                                  Pulsar(f.grd, "Adicionar Fila (F4)")
                                                  Elegir(codigo)
                                                  BotonCelda(f.GridView1, f.Editor, i)
                                                  ' i is 0 and then 1, so A gets 10 and B gets 20,
                                                  ' both at 2.5, which gives the header cost of 75
                                                  ' checked below.
                                                  f.GridView1.SetRowCellValue(i, "ORD_CANTIDAD", 10 * (i + 1))
                                                  f.GridView1.SetRowCellValue(i, "ORD_COSTO", 2.5)
                                                  i += 1
                                              Next
                                              Pulsar(f, "Guardar")
                                          End Sub)
            Pulsar(lista, "Nuevo")
            Assert.Contains("Registro Guardado Exitosamente", Mensajes)
            Dim cab = Filas("SELECT PRO_CODIGO,ORD_ESTADO,ORD_COSTO FROM ORD_ORDEN_COMPRA WHERE CIA_CODIGO='01' AND ORD_NUMERO=:n", "n", CInt(numero))
            Assert.Equal(Proveedor, cab.Rows(0)("PRO_CODIGO"))
            Assert.Equal(75D, CDec(cab.Rows(0)("ORD_COSTO")))
            Dim det = Filas("SELECT INV_CODIGO,ORD_CANTIDAD FROM ORD_ORDEN_DETALLE WHERE CIA_CODIGO='01' AND ORD_NUMERO=:n ORDER BY ORD_CONSECUTIVO", "n", CInt(numero))
            Assert.Equal({ArticuloA, ArticuloB}, Codigos(det))
            Assert.Equal({10D, 20D}, Cantidades(det))
            ' The new order must appear in the list, compared by its integer text.
            Assert.True(Fila(lista, "ORD_NUMERO", CInt(numero).ToString()) >= 0)

            ' Cleared so that the second message check proves the edit's own save.
            Mensajes.Clear()
            Dim lineas = 0
            AlAbrir(Of frmAddOrdenCompra)(Sub(f)
                                              lineas = f.GridView1.RowCount
                                              f.txtObservacion.Text = "CAMBIADA"
                                              f.GridView1.FocusedRowHandle = 1
                                              ' Raising B from 20 to 30 lifts the cost to 10×2.5 +
                                              ' 30×2.5 = 100.
                                              f.GridView1.SetRowCellValue(1, "ORD_CANTIDAD", 30)
                                              Pulsar(f, "Guardar")
                                          End Sub)
            Pulsar(lista, "Editar")
            Assert.Equal(2, lineas)
            Assert.Contains("Registro Guardado Exitosamente", Mensajes)
            Assert.Equal("CAMBIADA", Valor("SELECT ORD_OBSERVACION FROM ORD_ORDEN_COMPRA WHERE CIA_CODIGO='01' AND ORD_NUMERO=:n", "n", CInt(numero)))
            Assert.Equal(100D, CDec(Valor("SELECT ORD_COSTO FROM ORD_ORDEN_COMPRA WHERE CIA_CODIGO='01' AND ORD_NUMERO=:n", "n", CInt(numero))))
            Assert.Equal(30D, CDec(Valor("SELECT ORD_CANTIDAD FROM ORD_ORDEN_DETALLE WHERE CIA_CODIGO='01' AND INV_CODIGO=:c AND ORD_NUMERO=:n", "c", ArticuloB, "n", CInt(numero))))

            ' Respuesta is set to OK before Anular, and the checks that follow expect the order
            ' annulled.
            Respuesta = DialogResult.OK
            Fila(lista, "ORD_NUMERO", CInt(numero).ToString())
            ' Annulling keeps the header with state 'A' but leaves no lines, as the next two
            ' checks require.
            Pulsar(lista, "Anular")
            Assert.Equal("A", Valor("SELECT ORD_ESTADO FROM ORD_ORDEN_COMPRA WHERE CIA_CODIGO='01' AND ORD_NUMERO=:n", "n", CInt(numero)))
            Assert.Equal(0D, CDec(Valor("SELECT COUNT(*) FROM ORD_ORDEN_DETALLE WHERE CIA_CODIGO='01' AND ORD_NUMERO=:n", "n", CInt(numero))))
        Finally
            ' Closing the main window in Finally runs even when an assertion fails.
            principal.Close()
        End Try
    End Sub

    <Fact>
    Public Sub OrdenCompra_nueva_cuyo_numero_tomo_otra_orden_recibe_el_siguiente_y_no_pisa_la_otra()
        Dim principal = Usuario.Principal()
        Try
            Pulsar(principal, "Orden de Compra")
            Dim lista = Hija(principal, "Orden de Compra")
            Dim propuesto As String = Nothing, asignado As String = Nothing, otra As Integer
            ' OrdenAbierta runs after the form has proposed its number, so the SQL order takes
            ' that same number (the first assertion below), and the form must move on to the next
            ' one.
            AlAbrir(Of frmAddOrdenCompra)(Sub(f)
                                              propuesto = f.txtNroOrden.Text
                                              otra = OrdenAbierta()
                                              Elegir(Proveedor)
                                              f.btnProveedor.PerformClick()
                                              Pulsar(f.grd, "Adicionar Fila (F4)")
                                              Elegir(ArticuloA)
                                              BotonCelda(f.GridView1, f.Editor, 0)
                                              f.GridView1.SetRowCellValue(0, "ORD_CANTIDAD", 7)
                                              f.GridView1.SetRowCellValue(0, "ORD_COSTO", 2)
                                              Pulsar(f, "Guardar")
                                              ' asignado is read between the two Guardar presses.
                                              ' The checks need it to be otra + 1, with the 7
                                              ' units at cost 2 saved under that number.
                                              asignado = f.txtNroOrden.Text
                                              Pulsar(f, "Guardar")
                                          End Sub)
            Pulsar(lista, "Nuevo")
            Assert.Equal(CInt(propuesto), otra)
            Assert.Equal(otra + 1, CInt(asignado))
            Assert.Contains("Registro Guardado Exitosamente", Mensajes)
            Assert.Equal(88.5D, CDec(Valor("SELECT ORD_TOTAL FROM ORD_ORDEN_COMPRA WHERE CIA_CODIGO='01' AND ORD_NUMERO=:n", "n", otra)))
            Assert.Equal({10D, 20D}, Cantidades(Filas("SELECT INV_CODIGO,ORD_CANTIDAD FROM ORD_ORDEN_DETALLE WHERE CIA_CODIGO='01' AND ORD_NUMERO=:n ORDER BY ORD_CONSECUTIVO", "n", otra)))
            Assert.Equal({7D}, Cantidades(Filas("SELECT INV_CODIGO,ORD_CANTIDAD FROM ORD_ORDEN_DETALLE WHERE CIA_CODIGO='01' AND ORD_NUMERO=:n", "n", otra + 1)))
        Finally
            principal.Close()
        End Try
    End Sub

    <Fact>
    Public Sub OrdenCompra_sin_proveedor_no_admite_lineas_y_no_se_guarda()
        Dim principal = Usuario.Principal()
        Try
            Pulsar(principal, "Orden de Compra")
            Dim lista = Hija(principal, "Orden de Compra")
            Dim numero As String = Nothing
            Dim lineas = -1
            AlAbrir(Of frmAddOrdenCompra)(Sub(f)
                                              numero = f.txtNroOrden.Text
                                              ' Pressed on the form before any supplier is chosen,
                                              ' and the grid must stay at zero rows.
                                              Pulsar(f, "Adicionar Fila (F4)")
                                              lineas = f.GridView1.RowCount
                                              Pulsar(f, "Guardar")
                                              ' Salir closes the form after the refused Guardar.
                                              Pulsar(f, "Salir")
                                          End Sub)
            Pulsar(lista, "Nuevo")
            Assert.Contains("Debe Ingresar el Proveedor", Mensajes)
            Assert.Equal(0, lineas)
            ' Assert.Null expects that no header exists under the proposed number.
            Assert.Null(Valor("SELECT ORD_NUMERO FROM ORD_ORDEN_COMPRA WHERE CIA_CODIGO='01' AND ORD_NUMERO=:n", "n", CInt(numero)))
        Finally
            principal.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Entrada_de_suministros_carga_la_orden_de_compra_guarda_sus_lineas_y_sube_el_stock()
        ' The open order is created and the stock read before the main window opens, so antes does
        ' not include this receipt.
        Dim orden = OrdenAbierta()
        Dim antes = Stock(ArticuloA)
        Dim principal = Usuario.Principal()
        Dim numero As String = Nothing
        Try
            Pulsar(principal, "Entrada Suministros")
            Dim lista = Hija(principal, "Entrada Suministros")
            Assert.Same(principal, lista.MdiParent)
            AlAbrir(Of frmAddEntradas)(Sub(f)
                                           numero = f.txtNroEntrada.Text
                                           ' The order number is chosen and the order field's
                                           ' first button is clicked. The checks below expect the
                                           ' entry to take the order's supplier and its two lines,
                                           ' 10 of A and 20 of B.
                                           Elegir(orden.ToString())
                                           f.txtOrdenCompra.PerformClick(f.txtOrdenCompra.Properties.Buttons(0))
                                           f.txtNroFactura.Text = "F-LOGC"
                                           Pulsar(f, "Guardar")
                                       End Sub)
            Pulsar(lista, "Nuevo")
            Assert.Contains("Registro Guardado Exitosamente", Mensajes)
            Dim cab = Filas("SELECT ORD_NUMERO,PRO_CODIGO,ENT_FACTURA FROM ENT_ENTRADAS WHERE CIA_CODIGO='01' AND ENT_NUMERO=:n", "n", CInt(numero))
            ' The entry header's ORD_NUMERO must equal the order number's text.
            Assert.Equal(orden.ToString(), cab.Rows(0)("ORD_NUMERO"))
            Assert.Equal(Proveedor, cab.Rows(0)("PRO_CODIGO"))
            Dim det = Filas("SELECT INV_CODIGO,ENT_CANTIDAD,ENT_CONSECUTIVO FROM ENT_DETALLE WHERE CIA_CODIGO='01' AND ENT_NUMERO=:n ORDER BY INV_CODIGO", "n", CInt(numero))
            Assert.Equal({ArticuloA, ArticuloB}, Codigos(det))
            Assert.Equal({10D, 20D}, Cantidades(det))
            ' The two lines must receive distinct consecutive numbers.
            Assert.NotEqual(det.Rows(0)("ENT_CONSECUTIVO"), det.Rows(1)("ENT_CONSECUTIVO"))
            ' Only A is checked: the receipt of 10 raises its INV_DISPONIBLE by exactly 10, and
            ' the kardex view must agree with the table.
            Assert.Equal(antes + 10D, Stock(ArticuloA))
            Assert.Equal(Stock(ArticuloA), Kardex(ArticuloA))
            Assert.True(Fila(lista, "ENT_NUMERO", CInt(numero).ToString()) >= 0)

            ' Dated on a day with no exchange rate, it still opens with its lines.
            Ejecutar("UPDATE ENT_ENTRADAS SET ENT_FECHA='01/01/2001' WHERE CIA_CODIGO='01' AND ENT_NUMERO=:n", "n", CInt(numero))
            ' lineas and oc capture what the form loaded, read before Salir closes it.
            Dim lineas = 0
            Dim oc As String = Nothing
            AlAbrir(Of frmAddEntradas)(Sub(f)
                                           lineas = f.GridView1.RowCount
                                           oc = f.txtOrdenCompra.Text
                                           Pulsar(f, "Salir")
                                       End Sub)
            ' Editar acts on the entry that the earlier Fila call focused.
            Pulsar(lista, "Editar")
            Assert.Equal(2, lineas)
            Assert.Equal(orden.ToString(), oc)

            ' From the finished-product list, Editar opens the finished-product form on the entry.
            Pulsar(principal, "Entrada Producto Terminado")
            Dim listaPT = Hija(principal, "Entrada Producto Terminado")
            Dim numeroPT As String = Nothing
            AlAbrir(Of frmAddEntradas)(Sub(f) Pulsar(f, "Salir")) ' the supplies form, were it opened instead
            ' Only the finished-product form records numeroPT, and the assertion checks that it
            ' opened on this same entry.
            AlAbrir(Of frmAddEntradasPT)(Sub(f)
                                             numeroPT = f.txtNroEntrada.Text
                                             Pulsar(f, "Salir")
                                         End Sub)
            ' Focuses the entry in the finished-product list before Editar.
            Fila(listaPT, "ENT_NUMERO", CInt(numero).ToString())
            Pulsar(listaPT, "Editar")
            Assert.Equal(CInt(numero).ToString(), numeroPT)

            ' Respuesta is set to OK before Eliminar, and the check that follows expects the
            ' header to be gone.
            Respuesta = DialogResult.OK
            Fila(lista, "ENT_NUMERO", CInt(numero).ToString())
            Pulsar(lista, "Eliminar")
            Assert.Null(Valor("SELECT ENT_NUMERO FROM ENT_ENTRADAS WHERE CIA_CODIGO='01' AND ENT_NUMERO=:n", "n", CInt(numero)))
        Finally
            principal.Close()
            ' Removes lines left without a header. The NOT EXISTS guard keeps any line whose
            ' header still exists. The same number is bound twice, as :n and :n2.
            If numero IsNot Nothing Then Ejecutar("DELETE FROM ENT_DETALLE WHERE CIA_CODIGO='01' AND ENT_NUMERO=:n AND NOT EXISTS (SELECT 1 FROM ENT_ENTRADAS E WHERE E.CIA_CODIGO='01' AND E.ENT_NUMERO=:n2)", "n", CInt(numero), "n2", CInt(numero))
        End Try
    End Sub

    <Fact>
    Public Sub Solicitud_de_almacen_nueva_cuyo_numero_tomo_otra_recibe_el_siguiente_y_no_pisa_la_otra()
        Dim principal = Usuario.Principal()
        Dim numero As String = Nothing, siguiente As String = Nothing
        Try
            Pulsar(principal, "Solicitud de Almacen")
            Dim lista = Hija(principal, "Solicitud de Almacen")
            AlAbrir(Of frmAddSolicitudAlmacen)(Sub(f)
                                                   ' The proposed request number is read before the
                                                   ' competing insert takes it.
                                                   numero = f.txtNroSolicitud.Text
                                                   ' Another user saves a request with the same number meanwhile.
                                                   Ejecutar("INSERT INTO INV_SOLIALMACEN (CIA_CODIGO,SOLIAL_CODIGO,SOLIAL_NOMBRE) VALUES ('01',:n,'OTRO USUARIO')", "n", numero)
                                                   f.txtNomSolicitante.Text = "SOLICITANTE LOGC"
                                                   ' The row is added through the form's own button and
                                                   ' filled by column: article A in SOLIAL_TARJETA and
                                                   ' quantity 3.
                                                   Pulsar(f, "Adicionar Fila")
                                                   f.GridView1.SetRowCellValue(0, "SOLIAL_TARJETA", ArticuloA)
                                                   f.GridView1.SetRowCellValue(0, "SOLIAL_CANTIDAD", 3)
                                                   Pulsar(f, "Guardar")
                                                   ' siguiente is read between the two saves. The
                                                   ' assertions need it to differ from numero and to
                                                   ' hold this request with its quantity of 3.
                                                   siguiente = f.txtNroSolicitud.Text
                                                   Pulsar(f, "Guardar")
                                               End Sub)
            Pulsar(lista, "Nuevo")
            Esperar()
            ' The other user's row keeps its name, so the save did not overwrite it.
            Assert.Equal("OTRO USUARIO", Valor("SELECT SOLIAL_NOMBRE FROM INV_SOLIALMACEN WHERE CIA_CODIGO='01' AND SOLIAL_CODIGO=:n", "n", numero))
            Assert.NotEqual(numero, siguiente)
            Assert.Equal("SOLICITANTE LOGC", Valor("SELECT SOLIAL_NOMBRE FROM INV_SOLIALMACEN WHERE CIA_CODIGO='01' AND SOLIAL_CODIGO=:n", "n", siguiente))
            Assert.Equal(3D, Valor("SELECT SOLIAL_CANTIDAD FROM INV_SOLIALMACEN_DETALLE WHERE CIA_CODIGO='01' AND SOLIAL_CODIGO=:n", "n", siguiente))
        Finally
            principal.Close()
            ' Cleanup keys on article A and the two names, since Dispose does not touch these
            ' request tables.
            Ejecutar("DELETE FROM INV_SOLIALMACEN_DETALLE WHERE CIA_CODIGO='01' AND SOLIAL_TARJETA=:a", "a", ArticuloA)
            Ejecutar("DELETE FROM INV_SOLIALMACEN WHERE CIA_CODIGO='01' AND SOLIAL_NOMBRE IN ('OTRO USUARIO','SOLICITANTE LOGC')")
        End Try
    End Sub

    <Fact>
    Public Sub Entrada_de_suministros_con_lineas_tecleadas_y_una_cantidad_cambiada_guarda_costos_y_totales_de_sus_lineas()
        Dim principal = Usuario.Principal()
        Try
            Pulsar(principal, "Entrada Suministros")
            Dim lista = Hija(principal, "Entrada Suministros")
            ' sinLineas starts at -1, so the check can tell whether the header count ever ran.
            Dim numero As String = Nothing, total As String = Nothing, sinLineas As Integer = -1
            AlAbrir(Of frmAddEntradas)(Sub(f)
                                           numero = f.txtNroEntrada.Text
                                           Elegir(Proveedor)
                                           f.btnProveedor.PerformClick()
                                           ' Warehouse 01 and movement type ECOMN come from their
                                           ' searches, as the supplier does.
                                           Elegir("01")
                                           f.btnBodega.PerformClick()
                                           Elegir("ECOMN")
                                           f.btnTipoMovi.PerformClick()
                                           ' Saved with no lines, no header stays and the form stays open.
                                           Pulsar(f, "Guardar")
                                           ' Counted right after the empty save; 0 means no header
                                           ' was written.
                                           sinLineas = CInt(Valor("SELECT COUNT(*) FROM ENT_ENTRADAS WHERE CIA_CODIGO='01' AND ENT_NUMERO=:n", "n", CInt(numero)))
                                           ' If the refused save disposed the form, the rest is
                                           ' skipped and the success message check fails.
                                           If f.IsDisposed Then Return
                                           ' i = 0 gives A quantity 2 and total 50; i = 1 gives B
                                           ' quantity 4 and total 30.
                                           For i = 0 To 1
                                               Dim codigo = {ArticuloA, ArticuloB}(i)
                                               Pulsar(f.grd, "Nueva Fila")
                                               ' The article search is set up before the cell
                                               ' button that opens it.
                                               AlAbrir(Of frmBuscarArticulo)(Sub(b) ElegirArticulo(b, codigo))
                                               BotonCelda(f.GridView1, f.Editor, i)
                                               f.GridView1.SetRowCellValue(i, "ENT_CANTIDAD", 2 + 2 * i)
                                               f.GridView1.SetRowCellValue(i, "ENT_TOTAL", 50 - 20 * i)
                                           Next
                                           f.GridView1.FocusedRowHandle = 0
                                           ' A's quantity drops to 1 while its total stays 50, so
                                           ' its unit cost becomes 50 / 1 = 50; B stays at 30 / 4
                                           ' = 7.5.
                                           f.GridView1.SetRowCellValue(0, "ENT_CANTIDAD", 1)
                                           total = f.txtTotalMN.Text
                                           Pulsar(f, "Guardar")
                                       End Sub)
            Pulsar(lista, "Nuevo")
            Assert.Equal(0, sinLineas)
            Assert.Contains("No hay ningun registro en el detalle", Mensajes)
            Assert.Contains("Registro Guardado Exitosamente", Mensajes)
            Dim det = Filas("SELECT ENT_CANTIDAD,ENT_COSTO,ENT_TOTAL FROM ENT_DETALLE WHERE CIA_CODIGO='01' AND ENT_NUMERO=:n ORDER BY INV_CODIGO", "n", CInt(numero))
            ' Rows are ordered by code and flattened as quantity, cost, total: A gives 1, 50, 50
            ' and B gives 4, 7.5, 30.
            Assert.Equal({1D, 50D, 50D, 4D, 7.5D, 30D}, det.Rows.Cast(Of DataRow)().SelectMany(Function(r) r.ItemArray.Select(Function(v) CDec(v))).ToArray())
            Dim cab = Filas("SELECT ENT_COSTO,ENT_IMPUESTO FROM ENT_ENTRADAS WHERE CIA_CODIGO='01' AND ENT_NUMERO=:n", "n", CInt(numero))
            ' Header cost is 50 + 30 = 80 and tax is 14.4, which is 0.18 of 80, so the form's
            ' total reads 94.40.
            Assert.Equal({80D, 14.4D}, cab.Rows(0).ItemArray.Select(Function(v) CDec(v)).ToArray())
            Assert.Equal("94.40", total)
        Finally
            principal.Close()
        End Try
    End Sub

    ''' <summary>Fills a new goods issue: movement type SAL and warehouse 01 from their searches (unless sinBodega),
    ''' one line per article from the article search, quantities 1, 2, ...; then Guardar.</summary>
    Private Shared Sub LlenarSalida(ByVal f As frmAddSalidas, ByVal articulos() As String, ByVal sinBodega As Boolean)
        f.txtNroDocumento.Text = "S-LOGC"
        Elegir("SAL")
        f.btnTipoMovi.PerformClick()
        ' With sinBodega the warehouse search is never used, which the rejection test relies on.
        If Not sinBodega Then
            Elegir("01")
            f.btnBodega.PerformClick()
        End If
        For i = 0 To articulos.Length - 1
            Dim codigo = articulos(i)
            ' Unlike the receipt, Nueva Fila is pressed on the form and not on f.grd.
            Pulsar(f, "Nueva Fila")
            AlAbrir(Of frmBuscarArticulo)(Sub(b) ElegirArticulo(b, codigo))
            BotonCelda(f.GridView1, f.Editor, i)
            ' Quantities are i + 1: one article gives 1, and two articles give 1 and 2.
            f.GridView1.SetRowCellValue(i, "SAL_CANTIDAD", i + 1)
        Next
        Pulsar(f, "Guardar")
    End Sub

    <Fact>
    Public Sub Salida_nueva_con_dos_lineas_baja_el_stock_se_edita_y_se_elimina()
        ' Only B's stock is tracked: it falls by its quantity of 2, and later by 5 once the line
        ' is edited.
        Dim antes = Stock(ArticuloB)
        Dim principal = Usuario.Principal()
        Dim numero As String = Nothing
        Try
            Pulsar(principal, "Salidas")
            Dim lista = Hija(principal, "Salidas")
            Assert.Same(principal, lista.MdiParent)
            AlAbrir(Of frmAddSalidas)(Sub(f)
                                          numero = f.txtNroSalida.Text
                                          LlenarSalida(f, {ArticuloA, ArticuloB}, False)
                                      End Sub)
            Pulsar(lista, "Nuevo")
            Assert.Contains("Registro Guardado Exitosamente", Mensajes)
            Dim cab = Filas("SELECT TIP_CODIGO,BOD_BODEGA FROM SAL_SALIDAS WHERE CIA_CODIGO='01' AND SAL_NUMERO=:n", "n", CInt(numero))
            Assert.Equal("SAL", cab.Rows(0)("TIP_CODIGO"))
            Assert.Equal("01", cab.Rows(0)("BOD_BODEGA"))
            Dim det = Filas("SELECT INV_CODIGO,SAL_CANTIDAD FROM SAL_DETALLE WHERE CIA_CODIGO='01' AND SAL_NUMERO=:n ORDER BY INV_CODIGO", "n", CInt(numero))
            Assert.Equal({ArticuloA, ArticuloB}, Codigos(det))
            Assert.Equal({1D, 2D}, Cantidades(det))
            ' antes - 2, because the issue of 2 units of B lowers its INV_DISPONIBLE.
            Assert.Equal(antes - 2D, Stock(ArticuloB))
            Assert.Equal(Stock(ArticuloB), Kardex(ArticuloB))
            Assert.True(Fila(lista, "SAL_NUMERO", CInt(numero).ToString()) >= 0)

            Mensajes.Clear()
            Dim lineas = 0
            AlAbrir(Of frmAddSalidas)(Sub(f)
                                          lineas = f.GridView1.RowCount
                                          f.GridView1.FocusedRowHandle = 1
                                          ' Raising B to 5 leaves stock at antes - 5, not antes -
                                          ' 7, so the edit replaces the earlier 2 instead of
                                          ' adding to it.
                                          f.GridView1.SetRowCellValue(1, "SAL_CANTIDAD", 5)
                                          Pulsar(f, "Guardar")
                                      End Sub)
            Pulsar(lista, "Editar")
            Assert.Equal(2, lineas)
            ' An edit reports Actualizado, while a new save reports Guardado.
            Assert.Contains("Registro Actualizado Exitosamente", Mensajes)
            Assert.Equal(antes - 5D, Stock(ArticuloB))

            Respuesta = DialogResult.OK
            Fila(lista, "SAL_NUMERO", CInt(numero).ToString())
            Pulsar(lista, "Eliminar")
            Assert.Null(Valor("SELECT SAL_NUMERO FROM SAL_SALIDAS WHERE CIA_CODIGO='01' AND SAL_NUMERO=:n", "n", CInt(numero)))
        Finally
            principal.Close()
            ' As for entries, removes only issue lines whose header no longer exists.
            If numero IsNot Nothing Then Ejecutar("DELETE FROM SAL_DETALLE WHERE CIA_CODIGO='01' AND SAL_NUMERO=:n AND NOT EXISTS (SELECT 1 FROM SAL_SALIDAS S WHERE S.CIA_CODIGO='01' AND S.SAL_NUMERO=:n2)", "n", CInt(numero), "n2", CInt(numero))
        End Try
    End Sub

    <Fact>
    Public Sub Salida_sin_bodega_se_rechaza_con_el_mensaje_del_programa()
        Dim principal = Usuario.Principal()
        Try
            Pulsar(principal, "Salidas")
            Dim lista = Hija(principal, "Salidas")
            Dim numero As String = Nothing
            AlAbrir(Of frmAddSalidas)(Sub(f)
                                          numero = f.txtNroSalida.Text
                                          ' One line of A and no warehouse; the save must be
                                          ' refused with the program's message, and no header may
                                          ' be written.
                                          LlenarSalida(f, {ArticuloA}, True)
                                          Pulsar(f, "Salir")
                                      End Sub)
            Pulsar(lista, "Nuevo")
            Assert.Contains("Verifique los Campos con X", Mensajes)
            Assert.Null(Valor("SELECT SAL_NUMERO FROM SAL_SALIDAS WHERE CIA_CODIGO='01' AND SAL_NUMERO=:n", "n", CInt(numero)))
        Finally
            principal.Close()
        End Try
    End Sub

    ''' <summary>Opens Suministros showing every article and focuses the row of article A.</summary>
    Private Shared Function ListaProductos(ByVal principal As Form) As frmListProductos
        Pulsar(principal, "Suministros")
        Dim lista = DirectCast(Hija(principal, "Suministros"), frmListProductos)
        ' Refrescar after changing the option reloads the grid, so the seeded article can be
        ' found.
        lista.opcOpciones.SelectedIndex = 2
        Pulsar(lista, "Refrescar")
        ' Fila also leaves A's row focused for the list buttons pressed next.
        Assert.True(Fila(lista, "INV_CODIGO", ArticuloA) >= 0)
        Return lista
    End Function

    <Fact>
    Public Sub Entrada_y_salida_rapida_desde_la_lista_de_productos_mueven_el_stock()
        ' 7 in and 3 out, so stock ends at antes + 4.
        Dim antes = Stock(ArticuloA)
        Dim principal = Usuario.Principal()
        Try
            Dim lista = ListaProductos(principal)
            Dim entrada As String = Nothing
            AlAbrir(Of frmAddEntradaRapida)(Sub(f)
                                                entrada = f.txtNroEntrada.Text
                                                f.txtCantidad.Text = "7"
                                                Pulsar(f, "Guardar")
                                            End Sub)
            Pulsar(lista, "Entrada a Almacen")
            Assert.Contains("Registro Guardado Exitosamente", Mensajes)
            Dim det = Filas("SELECT INV_CODIGO,ENT_CANTIDAD FROM ENT_DETALLE WHERE CIA_CODIGO='01' AND ENT_NUMERO=:n", "n", CInt(entrada))
            Assert.Equal({ArticuloA}, Codigos(det))
            Assert.Equal({7D}, Cantidades(det))
            ' A quick entry is saved with movement type ENT.
            Assert.Equal("ENT", Valor("SELECT TIP_CODIGO FROM ENT_ENTRADAS WHERE CIA_CODIGO='01' AND ENT_NUMERO=:n", "n", CInt(entrada)))

            Mensajes.Clear()
            Dim salida As String = Nothing
            ' A's row is focused again before Salida de Almacen.
            Fila(lista, "INV_CODIGO", ArticuloA)
            AlAbrir(Of frmAddSalidaRapida)(Sub(f)
                                               ' The issue form's number field is also named
                                               ' txtNroEntrada, and its value keys the SAL_DETALLE
                                               ' query.
                                               salida = f.txtNroEntrada.Text
                                               f.txtCantidad.Text = "3"
                                               Pulsar(f, "Guardar")
                                           End Sub)
            Pulsar(lista, "Salida de Almacen")
            Assert.Contains("Registro Guardado Exitosamente", Mensajes)
            det = Filas("SELECT INV_CODIGO,SAL_CANTIDAD FROM SAL_DETALLE WHERE CIA_CODIGO='01' AND SAL_NUMERO=:n", "n", CInt(salida))
            Assert.Equal({ArticuloA}, Codigos(det))
            Assert.Equal({3D}, Cantidades(det))
            ' antes + 7 - 3 = antes + 4, and the kardex view must agree with the table.
            Assert.Equal(antes + 4D, Stock(ArticuloA))
            Assert.Equal(Stock(ArticuloA), Kardex(ArticuloA))
        Finally
            principal.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Entrada_rapida_sin_cantidad_se_rechaza_con_el_mensaje_del_programa()
        Dim principal = Usuario.Principal()
        Try
            Dim lista = ListaProductos(principal)
            Dim entrada As String = Nothing
            AlAbrir(Of frmAddEntradaRapida)(Sub(f)
                                                entrada = f.txtNroEntrada.Text
                                                ' Guardar with the quantity left empty is refused,
                                                ' then Salir closes the form.
                                                Pulsar(f, "Guardar")
                                                Pulsar(f, "Salir")
                                            End Sub)
            Pulsar(lista, "Entrada a Almacen")
            Assert.Contains("Debe Ingresar la Cantidad", Mensajes)
            Assert.Null(Valor("SELECT ENT_NUMERO FROM ENT_ENTRADAS WHERE CIA_CODIGO='01' AND ENT_NUMERO=:n", "n", CInt(entrada)))
        Finally
            principal.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Inventario_fisico_desde_Configuracion_guarda_la_cantidad_contada()
        ' Guardar writes every supply article: the others get back what they had.
        Dim previo = Filas("SELECT INV_CODIGO,INV_CANT_INICIAL FROM INV_INVENTARIO WHERE CIA_CODIGO='01' AND BOD_TIPO=0 AND INV_CODIGO<>:a", "a", ArticuloA)
        Dim principal = Usuario.Principal()
        Try
            ' Counted 40 above the current stock, so the saved value differs from the one the grid
            ' showed.
            Dim contado = Stock(ArticuloA) + 40D
            Dim encontrado = False
            AlAbrir(Of frmAddInventarioFisico)(Sub(f)
                                                   ' Every row is scanned, and encontrado proves that A
                                                   ' appeared in the count grid at all.
                                                   For i = 0 To f.GridView2.RowCount - 1
                                                       If CStr(f.GridView2.GetRowCellValue(i, "INV_CODIGO")) = ArticuloA Then
                                                           encontrado = True
                                                           f.GridView2.FocusedRowHandle = i
                                                           f.GridView2.SetRowCellValue(i, "INV_DISPONIBLE", contado)
                                                       End If
                                                   Next
                                                   Pulsar(f, "Guardar")
                                                   Pulsar(f, "Salir")
                                               End Sub)
            ' The count form opens from Configuracion, with its actions already set up.
            Pulsar(principal, "Configuracion")
            Assert.True(encontrado)
            Assert.Contains("Datos Actualidados correctamente", Mensajes)
            ' The count lands in INV_CANT_INICIAL, and the kardex view must report the same value.
            Assert.Equal(contado, CDec(Valor("SELECT INV_CANT_INICIAL FROM INV_INVENTARIO WHERE CIA_CODIGO='01' AND INV_CODIGO=:c", "c", ArticuloA)))
            Assert.Equal(contado, CDec(Valor("SELECT INV_CANT_INICIAL FROM VIS_KARDEX_ALMACEN WHERE CIA_CODIGO='01' AND INV_CODIGO=:c", "c", ArticuloA)))
        Finally
            principal.Close()
            ' Restores the initial quantity of every other supply article; A's own row is removed
            ' in Dispose.
            For Each r As DataRow In previo.Rows
                Ejecutar("UPDATE INV_INVENTARIO SET INV_CANT_INICIAL=:q WHERE CIA_CODIGO='01' AND INV_CODIGO=:c", "q", r(1), "c", r(0))
            Next
        End Try
    End Sub

    <Fact>
    Public Sub Inventario_fisico_y_una_entrada_despues_dan_el_mismo_stock_en_Suministros_y_en_Consultas_Inventarios()
        ' A receipt of 5 made before the count: the counted 19 takes it in.
        Dim previa = CInt(Valor("SELECT COALESCE(MAX(ENT_NUMERO),0)+1 FROM ENT_ENTRADAS WHERE CIA_CODIGO='01'"))
        ' The prior receipt is inserted by SQL as a header and one line of 5 for A, numbered after
        ' the highest entry.
        Ejecutar("INSERT INTO ENT_ENTRADAS (CIA_CODIGO,ENT_NUMERO,TIP_CODIGO) VALUES ('01',:n,'ENT')", "n", previa)
        Ejecutar("INSERT INTO ENT_DETALLE (CIA_CODIGO,ENT_NUMERO,INV_CODIGO,ENT_CANTIDAD,ENT_CONSECUTIVO) VALUES ('01',:n,:c,5,1)", "n", previa, "c", ArticuloA)
        Dim principal = Usuario.Principal()
        Try
            AlAbrir(Of frmAddInventarioFisico)(Sub(f)
                                                   For i = 0 To f.GridView2.RowCount - 1
                                                       If CStr(f.GridView2.GetRowCellValue(i, "INV_CODIGO")) = ArticuloA Then
                                                           f.GridView2.FocusedRowHandle = i
                                                           f.GridView2.SetRowCellValue(i, "INV_DISPONIBLE", 19)
                                                       End If
                                                   Next
                                                   Pulsar(f, "Guardar")
                                                   Pulsar(f, "Salir")
                                               End Sub)
            Pulsar(principal, "Configuracion")
            ' With the count saved, the quick entry of 7 for A goes through the product list.
            Dim lista = ListaProductos(principal)
            AlAbrir(Of frmAddEntradaRapida)(Sub(f)
                                                f.txtCantidad.Text = "7"
                                                Pulsar(f, "Guardar")
                                            End Sub)
            Pulsar(lista, "Entrada a Almacen")
            ' Refrescar reloads the product list, so its cell shows the new stock.
            Pulsar(lista, "Refrescar")
            Pulsar(principal, "Inventarios")
            Dim consulta = Hija(principal, "Inventarios")
            ' 19 counted + 7 received = 26. The earlier 5 is not added again, and the Inventarios
            ' consult must show the same 26.
            Assert.Equal(26D, Celda(lista, ArticuloA, "INV_DISPONIBLE"))
            Assert.Equal(26D, Celda(consulta, ArticuloA, "INV_DISPONIBLE"))
        Finally
            principal.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Eliminar_en_las_listas_de_documentos_borra_sus_lineas_y_devuelve_el_stock()
        ' antes is read before any of the five documents exists.
        Dim antes = Stock(ArticuloA)
        ' A client for the packing list, skipped if it already exists.
        Ejecutar("INSERT INTO CLI_CLIENTES (CIA_CODIGO,CLI_CLIENTE,CLI_NOMBRE) VALUES ('01','LOGC-CLI','CLIENTE LOGISTICA') ON CONFLICT DO NOTHING")
        ' List title, header, lines, number column, quantity column of the two lines of article A.
        Dim documentos = {
            {"Orden de Compra", "ORD_ORDEN_COMPRA", "ORD_ORDEN_DETALLE", "ORD_NUMERO", "ORD_CANTIDAD"},
            {"Entrada Suministros", "ENT_ENTRADAS", "ENT_DETALLE", "ENT_NUMERO", "ENT_CANTIDAD"},
            {"Salidas", "SAL_SALIDAS", "SAL_DETALLE", "SAL_NUMERO", "SAL_CANTIDAD"},
            {"Proforma", "FAC_COTIZACION_CABEZERA", "FAC_COTIZACION_DETALLE", "COT_CODIGO", "COT_CANTIDAD"},
            {"Packing List", "FAC_PACKINGLIST", "FAC_PACKINGLIST_DETALLE", "PACK_CAB_CODIGO", "PACK_DET_PESO"}}
        ' Each document gets the next number of its header table and two lines of A, with d + 1
        ' and d + 2 in its quantity column: orders 1 and 2, entries 2 and 3, issues 3 and 4,
        ' proformas 4 and 5, packing weights 5 and 6.
        Dim numeros(4) As Integer
        For d = 0 To 4
            numeros(d) = CInt(Valor("SELECT COALESCE(MAX(" & documentos(d, 3) & "),0)+1 FROM " & documentos(d, 1) & " WHERE CIA_CODIGO='01'"))
            ' Headers carry only the company and the number; the lines carry article A.
            Ejecutar("INSERT INTO " & documentos(d, 1) & " (CIA_CODIGO," & documentos(d, 3) & ") VALUES ('01',:n)", "n", numeros(d))
            For Each cantidad In {d + 1, d + 2}
                Ejecutar("INSERT INTO " & documentos(d, 2) & " (CIA_CODIGO," & documentos(d, 3) & ",INV_CODIGO," & documentos(d, 4) & ") VALUES ('01',:n,:c,:q)", "n", numeros(d), "c", ArticuloA, "q", cantidad)
            Next
        Next
        ' Only the packing list is given the client.
        Ejecutar("UPDATE FAC_PACKINGLIST SET CLI_CLIENTE='LOGC-CLI' WHERE CIA_CODIGO='01' AND PACK_CAB_CODIGO=:n", "n", numeros(4))
        ' Only the entry (2 + 3 = 5) and the issue (3 + 4 = 7) move INV_DISPONIBLE; the other
        ' three documents leave it unchanged.
        Assert.Equal(antes + 5D - 7D, Stock(ArticuloA))
        Dim principal = Usuario.Principal()
        Try
            ' Set once, ahead of all five Eliminar clicks.
            Respuesta = DialogResult.OK
            For d = 0 To 4
                Pulsar(principal, documentos(d, 0))
                Dim lista = Hija(principal, documentos(d, 0))
                ' Fila must find the document in its list, and focuses it for Eliminar.
                Assert.True(Fila(lista, documentos(d, 3), numeros(d).ToString()) >= 0)
                Pulsar(lista, "Eliminar")
                ' Each document's lines must be gone after its own Eliminar.
                Assert.Equal(0D, CDec(Valor("SELECT COUNT(*) FROM " & documentos(d, 2) & " WHERE CIA_CODIGO='01' AND " & documentos(d, 3) & "=:n", "n", numeros(d))))
            Next
            ' Deleting the entry takes back 5 and deleting the issue returns 7, so stock is back
            ' at antes in both the table and the view.
            Assert.Equal(antes, Stock(ArticuloA))
            Assert.Equal(antes, Kardex(ArticuloA))
        Finally
            principal.Close()
            ' Removes whatever is left of the five documents, lines before headers.
            For d = 0 To 4
                Ejecutar("DELETE FROM " & documentos(d, 2) & " WHERE CIA_CODIGO='01' AND " & documentos(d, 3) & "=:n", "n", numeros(d))
                Ejecutar("DELETE FROM " & documentos(d, 1) & " WHERE CIA_CODIGO='01' AND " & documentos(d, 3) & "=:n", "n", numeros(d))
            Next
            Ejecutar("DELETE FROM CLI_CLIENTES WHERE CIA_CODIGO='01' AND CLI_CLIENTE='LOGC-CLI'")
        End Try
    End Sub

End Class
