Imports System.Data.OracleClient
Imports CrystalDecisions.CrystalReports.Engine
Imports DevExpress.XtraGrid.Views.Grid
Imports PRD_ORDENTRABAJO
Imports Xunit

''' <summary>Prints (frmImpReporte, the Crystal stand-in's viewer) started from the jobs' lists, and the
''' ribbon's report picker. Each test writes the document's rows as its job writes them, prints it from the
''' list as a user does and reads the rows the viewer was given.</summary>
Public Class ReportTests

    ''' <summary>What the viewer showed: the report's name, the report and the rows it was given.</summary>
    Private Class Impreso
        Public Titulo As String
        Public Reporte As Object
        Public Datos As DataTable
    End Class

    ''' <summary>Clicks the item of a context menu (the list's right-click menu), not a NavBar link of the same caption.</summary>
    Private Shared Sub Contexto(ByVal raiz As Control, ByVal texto As String)
        ' Walks every control under raiz that has a ContextMenuStrip and clicks the first item,
        ' across all of those menus, whose Text equals texto exactly. First throws when no menu
        ' has that caption, so the test fails at the click instead of later. PerformClick raises
        ' the item's Click event as a user's click would.
        Todos(Of Control)(raiz).Where(Function(c) c.ContextMenuStrip IsNot Nothing) _
            .SelectMany(Function(c) c.ContextMenuStrip.Items.OfType(Of ToolStripItem)()) _
            .First(Function(i) i.Text = texto).PerformClick()
    End Sub

    ''' <summary>Focuses the list's row whose column holds the value (the user clicking the document).</summary>
    Private Shared Sub Enfocar(ByVal vista As GridView, ByVal columna As String, ByVal valor As Object)
        ' Scans row handles 0 to RowCount-1 and focuses the first row whose cell equals valor when
        ' both are compared as text. Because of the CStr on each side, an Integer number such as
        ' 990004 matches a cell holding either 990004 or "990004". First throws when no listed row
        ' holds the value.
        vista.FocusedRowHandle = Enumerable.Range(0, vista.RowCount).First(Function(i) CStr(vista.GetRowCellValue(i, columna)) = CStr(valor))
    End Sub

    ''' <summary>Runs the user's action and reads the viewer it opens, then closes it.</summary>
    Private Shared Function Imprimir(ByVal accion As Action) As Impreso
        ' Stays Nothing unless the viewer opens. The assertion after the action turns that into a
        ' failure that lists the messages shown.
        Dim visto As Impreso = Nothing
        ' The handler is registered before accion runs, so it is already in place when the action
        ' opens frmImpReporte. It copies what the checks need and then closes the viewer itself,
        ' so no report window is left open between tests.
        AlAbrir(Of frmImpReporte)(Sub(f)
                                      ' Single requires exactly one Label inside crv. DirectCast
                                      ' throws when ReportSource is not a ReportDocument. Either
                                      ' failure stops the test at the point where the viewer is
                                      ' read.
                                      visto = New Impreso With {
                                          .Titulo = f.crv.Controls.OfType(Of Label)().Single().Text,
                                          .Reporte = f.crv.ReportSource,
                                          .Datos = TryCast(DirectCast(f.crv.ReportSource, ReportDocument).DataSource, DataTable)}
                                      ' The viewer is closed only after all three values have been
                                      ' copied, because Datos is taken from its ReportSource.
                                      f.Close()
                                  End Sub)
        accion()
        ' Esperar runs between the action and the checks, so visto and Mensajes are only read
        ' after it returns.
        Esperar()
        ' Two separate failures are possible here. If no viewer was shown, the test fails with
        ' every message joined by " | ". If any message at all was shown, the next check fails
        ' even when a viewer did open, so an error box beside a printed report is still caught.
        Assert.True(visto IsNot Nothing, "No report shown; messages: " & String.Join(" | ", Mensajes))
        Assert.Empty(Mensajes)
        Return visto
    End Function

    ''' <summary>
    ''' Returns one column of the viewer's rows as strings, sorted, so the assertions do not depend
    ''' on the order the report's query returns. For example, rows reading "CAJA GUIA 1" then "CAJA
    ''' GUIA 0" come back as {"CAJA GUIA 0", "CAJA GUIA 1"}.
    ''' </summary>
    Private Shared Function Columna(ByVal datos As DataTable, ByVal nombre As String) As String()
        Return datos.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(nombre))).OrderBy(Function(n) n).ToArray()
    End Function

    ' ---- R1: delivery note (J34), list context "Imprimir" ----
    <Fact>
    Public Sub Guia_impresa_desde_la_lista_muestra_sus_lineas()
        ' Header and lines share this number. Deleting by it both before and after the test lets a
        ' rerun start from no rows even when an earlier run stopped midway.
        Const Nro As String = "0019990001"
        ' Lines are deleted before their header, so no line is left pointing at a header that is
        ' already gone.
        Dim borrar = Sub()
                         Ejecutar("DELETE FROM FAC_DETALLE_GUIA WHERE CIA_CODIGO='01' AND FAC_GUIA_NUMERO=:N", "N", Nro)
                         Ejecutar("DELETE FROM FAC_GUIAS WHERE CIA_CODIGO='01' AND FAC_GUIA_NUMERO=:N", "N", Nro)
                     End Sub
        ' Runs before the inserts so that leftovers of an interrupted run with the same number
        ' cannot clash with them.
        borrar()
        ' The header has FAC_GUIACONTROL 0, the plain kind of guide. Its client name, CLIENTE R1,
        ' is what every report row must carry.
        Ejecutar("INSERT INTO FAC_GUIAS (CIA_CODIGO,FAC_GUIA_NUMERO,FAC_FECHA,FAC_FECHA_TRASLADO,PRO_NUMERO,FAC_OBSERVACION,FAC_ORDEN_COMPRA,BOD_BODEGA,CLI_CLIENTE,CLI_NOMBRE,FAC_TIPOCAMBIO,FAC_GUIACONTROL,FAC_SUBTOTAL,FAC_IMPUESTO,FAC_TOTAL,FAC_DIRECCIONDESP,VEN_VENDEDOR,FAC_ESTADO,GUI_FAC_GENERADA,CLI_DIRECCION_DESPACHO,TRA_CODIGO,USR_FECHA_INCLUSION,USR_USUARIO_INCLUSION) " &
            "VALUES ('01',:N,:F,:F,0,'','OC-1','01','CR1','CLIENTE R1',3.7,0,30,0,30,'','01','V','','0','',LOCALTIMESTAMP,'ADMIN')", "N", Nro, "F", Date.Today)
        ' Two lines, items R1-0 and R1-1 named CAJA GUIA 0 and CAJA GUIA 1. Each is 2 units at 5,
        ' giving a line total of 10, and DET_NROITEM takes the loop index.
        For i = 0 To 1
            Ejecutar("INSERT INTO FAC_DETALLE_GUIA (CIA_CODIGO,FAC_GUIA_NUMERO,INV_CODIGO,DET_CANTIDAD,UNI_CODIGO,INV_NOMBRE,PRO_NUMERO,DET_PRECIO,DET_TOTAL,PRO_OC,DET_NROITEM,TIPO_PRODUCTO) " &
                "VALUES ('01',:N,:INV,2,'01',:NOM,0,5,10,'',:I,'')", "N", Nro, "INV", "R1-" & i, "NOM", "CAJA GUIA " & i, "I", i)
        Next
        ' The Finally closes this main window and deletes the rows even when an assertion fails.
        Dim principal = Usuario.Principal()
        Try
            Pulsar(principal, "Guias")
            Dim lista = principal.MdiChildren.OfType(Of frmListGuias)().Last()
            ' Focusing the row stands for the user picking the document before asking to print it.
            Enfocar(lista.GridView1, "FAC_GUIA_NUMERO", Nro)
            ' The print goes through the list's right-click menu, which Contexto finds rather than
            ' a NavBar link with the same caption.
            Dim visto = Imprimir(Sub() Contexto(lista, "Imprimir"))
            ' With the control flag at 0, the guide must reach rptGuia, and the viewer's label
            ' must show that report's file name.
            Assert.IsType(Of rptGuia)(visto.Reporte)
            Assert.Equal("rptGuia.rpt", visto.Titulo)
            ' Both inserted lines must reach the viewer. Columna sorts them, so the row order of
            ' the report data does not matter.
            Assert.Equal(New String() {"CAJA GUIA 0", "CAJA GUIA 1"}, Columna(visto.Datos, "INV_NOMBRE"))
            ' Every row must carry the header's client name, which shows that header and lines
            ' reach the report joined together.
            Assert.All(Columna(visto.Datos, "CLI_NOMBRE"), Sub(n) Assert.Equal("CLIENTE R1", n))
        Finally
            principal.Close()
            borrar()
        End Try
    End Sub

    ' ---- R11: internal-control delivery note (J34 with "Guia Control" ticked: FAC_GUIACONTROL=1) ----
    <Fact>
    Public Sub Guia_de_control_impresa_muestra_sus_lineas_resumidas()
        ' This number differs from the plain guide's, so the two tests never delete each other's
        ' rows.
        Const Nro As String = "9990011"
        Dim borrar = Sub()
                         Ejecutar("DELETE FROM FAC_DETALLE_GUIA WHERE CIA_CODIGO='01' AND FAC_GUIA_NUMERO=:N", "N", Nro)
                         Ejecutar("DELETE FROM FAC_GUIAS WHERE CIA_CODIGO='01' AND FAC_GUIA_NUMERO=:N", "N", Nro)
                     End Sub
        borrar()
        ' The header matches the plain guide's except for client CR11 and FAC_GUIACONTROL 1. That
        ' flag is the field that sends the print to rpt12031 instead of rptGuia.
        Ejecutar("INSERT INTO FAC_GUIAS (CIA_CODIGO,FAC_GUIA_NUMERO,FAC_FECHA,FAC_FECHA_TRASLADO,PRO_NUMERO,FAC_OBSERVACION,FAC_ORDEN_COMPRA,BOD_BODEGA,CLI_CLIENTE,CLI_NOMBRE,FAC_TIPOCAMBIO,FAC_GUIACONTROL,FAC_SUBTOTAL,FAC_IMPUESTO,FAC_TOTAL,FAC_DIRECCIONDESP,VEN_VENDEDOR,FAC_ESTADO,GUI_FAC_GENERADA,CLI_DIRECCION_DESPACHO,TRA_CODIGO,USR_FECHA_INCLUSION,USR_USUARIO_INCLUSION) " &
            "VALUES ('01',:N,:F,:F,0,'','OC-1','01','CR11','CLIENTE R11',3.7,1,30,0,30,'','01','V','','0','',LOCALTIMESTAMP,'ADMIN')", "N", Nro, "F", Date.Today)
        For i = 0 To 1
            ' Two lines of 2 units each, items R11-0 and R11-1, named CAJA CONTROL 0 and CAJA
            ' CONTROL 1.
            Ejecutar("INSERT INTO FAC_DETALLE_GUIA (CIA_CODIGO,FAC_GUIA_NUMERO,INV_CODIGO,DET_CANTIDAD,UNI_CODIGO,INV_NOMBRE,PRO_NUMERO,DET_PRECIO,DET_TOTAL,PRO_OC,DET_NROITEM,TIPO_PRODUCTO) " &
                "VALUES ('01',:N,:INV,2,'01',:NOM,0,5,10,'',:I,'')", "N", Nro, "INV", "R11-" & i, "NOM", "CAJA CONTROL " & i, "I", i)
        Next
        Dim principal = Usuario.Principal()
        Try
            Pulsar(principal, "Guias")
            Dim lista = principal.MdiChildren.OfType(Of frmListGuias)().Last()
            Enfocar(lista.GridView1, "FAC_GUIA_NUMERO", Nro)
            Dim visto = Imprimir(Sub() Contexto(lista, "Imprimir"))
            Assert.IsType(Of rpt12031)(visto.Reporte)
            Assert.Equal("rpt12031.rpt", visto.Titulo)
            ' The report shows its lines summarised, so the check uses the total quantity rather
            ' than the names. That total is 2 + 2 = 4 however the lines are grouped.
            Assert.Equal(4D, visto.Datos.Rows.Cast(Of DataRow)().Sum(Function(r) CDec(r("DET_CANTIDAD"))))
            Assert.All(Columna(visto.Datos, "CLI_NOMBRE"), Sub(n) Assert.Equal("CLIENTE R11", n))
        Finally
            principal.Close()
            borrar()
        End Try
    End Sub

    ' ---- R3 / R26: invoice (J35) through frmSelectFormatImp; R24: cash-sale invoice ("NV") ----
    Private Shared Function FacturaImpresa(ByVal nro As String, ByVal tipo As String, ByVal formato As Integer) As Impreso
        ' The detail rows are removed before the invoice header, the same order the guide tests
        ' use.
        Dim borrar = Sub()
                         Ejecutar("DELETE FROM FAC_DETALLE WHERE CIA_CODIGO='01' AND FAC_NUMERO=:N", "N", nro)
                         Ejecutar("DELETE FROM FAC_FACTURAS WHERE CIA_CODIGO='01' AND FAC_NUMERO=:N", "N", nro)
                     End Sub
        borrar()
        ' Invoice header with FAC_TIPO_DOCUMENTO taken from tipo (FA or NV in the callers below),
        ' a total of 30, and client CLIENTE PRUEBA.
        Ejecutar("INSERT INTO FAC_FACTURAS (CIA_CODIGO,FAC_NUMERO,FAC_FECHA,FAC_FECHAVENCIMIENTO,PRO_NUMERO,FAC_OBSERVACION,FAC_DIRECCION,FAC_MONTOLETRAS,FAC_ORDEN_COMPRA,BOD_BODEGA,CLI_CLIENTE,CLI_NOMBRE,FAC_INCLUYEIGV," &
            "FAC_ESDECREDITO,FAC_TIPO_DOCUMENTO,FAC_NOAFECTAINV,FAC_DESCPOR,VEN_VENDEDOR,FAC_ESTADO,FAC_NUM_GUIA,FAC_FORMAPAGO,FAC_MONEDA,FAC_SUBTOTAL,FAC_DESCUENTO,FAC_IMPUESTO,FAC_TOTAL,FAC_SALDO,FAC_TIPOCAMBIO,USR_FECHA_INCLUSION,USR_USUARIO_INCLUSION) " &
            "VALUES ('01',:N,:F,:F,0,'','','TREINTA','','01','CR3','CLIENTE PRUEBA',0,0,:T,0,0,'01','V','','1','S',30,0,0,30,30,3.7,LOCALTIMESTAMP,'ADMIN')",
            "N", nro, "F", Date.Today, "T", tipo)
        For i = 0 To 1
            Ejecutar("INSERT INTO FAC_DETALLE (CIA_CODIGO,FAC_NUMERO,INV_CODIGO,DET_CANTIDAD,UNI_CODIGO,INV_NOMBRE,PRO_NUMERO,DET_NROITEM,DET_PRECIO,FAC_DESCUENTO,DET_TOTAL,FAC_GUIA_NUMERO) " &
                "VALUES ('01',:N,:INV,:C,'01',:NOM,0,:I,5,0,:TOT,'')", "N", nro, "INV", "ART-" & i, "C", 2 + 2 * i, "NOM", If(i = 0, "CAJA IMPRESA", "ETIQUETA"), "I", i, "TOT", 10 + 10 * i)
        Next
        Dim principal = Usuario.Principal()
        Try
            Pulsar(principal, "Facturas")
            Dim lista = principal.MdiChildren.OfType(Of frmListFacturas)().Last()
            Enfocar(lista.GridView1, "FAC_NUMERO", nro)
            ' A negative formato means no format dialog is expected. Otherwise a handler is set
            ' for frmSelectFormatImp before printing, so that when the dialog opens it picks the
            ' option at that index and presses Aceptar.
            If formato >= 0 Then
                AlAbrir(Of frmSelectFormatImp)(Sub(f)
                                                   ' The tests below expect index 0 to lead to
                                                   ' rptFactura and index 1 to rptFacturaF1.
                                                   f.opcFormato.SelectedIndex = formato
                                                   Pulsar(f, "Aceptar")
                                               End Sub)
            End If
            Dim visto = Imprimir(Sub() Contexto(lista, "Imprimir"))
            ' These checks are shared by all three invoice tests. Each caller checks the report
            ' type and title on the visto this function returns.
            Assert.Equal(New String() {"CAJA IMPRESA", "ETIQUETA"}, Columna(visto.Datos, "INV_NOMBRE"))
            Assert.All(Columna(visto.Datos, "CLI_NOMBRE"), Sub(n) Assert.Equal("CLIENTE PRUEBA", n))
            ' Returning from inside Try still runs the Finally, so the main window is closed and
            ' the rows deleted before the caller's own checks run.
            Return visto
        Finally
            principal.Close()
            borrar()
        End Try
    End Function

    ''' <summary>
    ''' The first layout of an FA invoice, under a number no other test uses.
    ''' </summary>
    <Fact>
    Public Sub Factura_impresa_en_el_primer_formato_muestra_sus_lineas()
        Dim visto = FacturaImpresa("9990003", "FA", 0)
        Assert.IsType(Of rptFactura)(visto.Reporte)
        Assert.Equal("rptFactura.rpt", visto.Titulo)
    End Sub

    ''' <summary>
    ''' The second layout (index 1) of the same kind of invoice, under its own number so it does not
    ''' collide with the first test's rows.
    ''' </summary>
    <Fact>
    Public Sub Factura_impresa_en_el_segundo_formato_muestra_sus_lineas()
        Dim visto = FacturaImpresa("9990026", "FA", 1)
        Assert.IsType(Of rptFacturaF1)(visto.Reporte)
        Assert.Equal("rptFacturaF1.rpt", visto.Titulo)
    End Sub

    ''' <summary>
    ''' Passing -1 sets no handler for the format picker; the NV document is expected to go straight
    ''' to rpt12032.
    ''' </summary>
    <Fact>
    Public Sub Nota_de_venta_se_imprime_sin_elegir_formato()
        Dim visto = FacturaImpresa("9990024", "NV", -1)
        Assert.IsType(Of rpt12032)(visto.Reporte)
        Assert.Equal("rpt12032.rpt", visto.Titulo)
    End Sub

    ' ---- R4: purchase order (J26) ----
    <Fact>
    Public Sub Orden_de_compra_impresa_muestra_sus_lineas_con_proveedor()
        ' The number is an Integer here. Enfocar compares it as text with the ORD_NUMERO cells.
        Const Nro As Integer = 990004
        ' Besides the order itself, this also removes the two inventory items and supplier PR4
        ' that the test creates for the report's names.
        Dim borrar = Sub()
                         Ejecutar("DELETE FROM ORD_ORDEN_DETALLE WHERE CIA_CODIGO='01' AND ORD_NUMERO=:N", "N", Nro)
                         Ejecutar("DELETE FROM ORD_ORDEN_COMPRA WHERE CIA_CODIGO='01' AND ORD_NUMERO=:N", "N", Nro)
                         Ejecutar("DELETE FROM INV_INVENTARIO WHERE CIA_CODIGO='01' AND INV_CODIGO IN ('9040000','9040001')")
                         Ejecutar("DELETE FROM PRO_PROVEEDOR WHERE CIA_CODIGO='01' AND PRO_CODIGO='PR4'")
                     End Sub
        borrar()
        ' Supplier PR4 supplies PRO_NOMBRE, which every report row must carry.
        Ejecutar("INSERT INTO PRO_PROVEEDOR (CIA_CODIGO,PRO_CODIGO,PRO_NOMBRE,PRO_DIRECCION,USR_FECHA_INCLUSION,USR_USUARIO_INCLUSION) VALUES ('01','PR4','PROVEEDOR R4','CALLE 4',LOCALTIMESTAMP,'ADMIN')")
        For i = 0 To 1
            ' Items 9040000 and 9040001 are built as "904000" & i. The order lines store no item
            ' name, so the INV_NOMBRE values in the report can only come from these rows.
            Ejecutar("INSERT INTO INV_INVENTARIO (CIA_CODIGO,INV_CODIGO,INV_NOMBRE,FAM_CODIGO,UNI_CODIGO,INV_PRECIO,BOD_TIPO,INV_INACTIVO,INV_COSTO,USR_FECHA_INCLUSION,USR_USUARIO_INCLUSION) " &
                "VALUES ('01',:C,:NOM,'','01',1,0,0,1,LOCALTIMESTAMP,'ADMIN')", "C", "904000" & i, "NOM", "PAPEL R4 " & i)
            ' Each line is 10 units at cost 1 for a total of 10, and both share ORD_MES with the
            ' header.
            Ejecutar("INSERT INTO ORD_ORDEN_DETALLE (CIA_CODIGO,ORD_NUMERO,INV_CODIGO,ORD_CANTIDAD,ORD_COSTO,ORD_TOTAL,ORD_PORC_DESC,ORD_NOTAS,ORD_CONSECUTIVO,SOLI_NRO,ORD_MES) " &
                "VALUES ('01',:N,:C,10,1,10,0,'',:I,0,'202501')", "N", Nro, "C", "904000" & i, "I", i)
        Next
        ' The header's cost and total of 20 are the sum of the two lines of 10, and the order is
        ' placed with supplier PR4.
        Ejecutar("INSERT INTO ORD_ORDEN_COMPRA (CIA_CODIGO,ORD_NUMERO,PRO_CODIGO,BOD_BODEGA,ORD_FECHA,ORD_FECHA_ENTREGA,ORD_COSTO,ORD_OBSERVACION,ORD_TIPOCAMBIO,ORD_INCLUYEIGV,ORD_IMPUESTO,ORD_DESCUENTO,ORD_TOTAL,ORD_SALDO,ORD_MONEDA,ORD_FORMA_PAGO,ORD_ESTADO,ORD_MES,USR_FECHA_INCLUSION,USR_USUARIO_INCLUSION) " &
            "VALUES ('01',:N,'PR4','01',:F,:F,20,'',3.7,0,0,0,20,20,'S','1','V','202501',LOCALTIMESTAMP,'ADMIN')", "N", Nro, "F", Date.Today)
        Dim principal = Usuario.Principal()
        Try
            ' The list is opened through the ribbon item "Orden de Compra" and found among the MDI
            ' children by its form type.
            Pulsar(principal, "Orden de Compra")
            Dim lista = principal.MdiChildren.OfType(Of frmListOrdenCompra)().Last()
            Enfocar(lista.GridView1, "ORD_NUMERO", Nro)
            Dim visto = Imprimir(Sub() Contexto(lista, "Imprimir"))
            Assert.IsType(Of rpt12010)(visto.Reporte)
            Assert.Equal("rpt12010.rpt", visto.Titulo)
            Assert.Equal(New String() {"PAPEL R4 0", "PAPEL R4 1"}, Columna(visto.Datos, "INV_NOMBRE"))
            Assert.All(Columna(visto.Datos, "PRO_NOMBRE"), Sub(n) Assert.Equal("PROVEEDOR R4", n))
        Finally
            principal.Close()
            borrar()
        End Try
    End Sub

    ' ---- R5: packing list (J40) ----
    <Fact>
    Public Sub Packing_list_impreso_muestra_sus_bobinas()
        Const Nro As Integer = 990005
        ' Client CR5 is deleted as well, because it is the header's only link to a client name.
        Dim borrar = Sub()
                         Ejecutar("DELETE FROM FAC_PACKINGLIST_DETALLE WHERE CIA_CODIGO='01' AND PACK_CAB_CODIGO=:N", "N", Nro)
                         Ejecutar("DELETE FROM FAC_PACKINGLIST WHERE CIA_CODIGO='01' AND PACK_CAB_CODIGO=:N", "N", Nro)
                         Ejecutar("DELETE FROM CLI_CLIENTES WHERE CIA_CODIGO='01' AND CLI_CLIENTE='CR5'")
                     End Sub
        borrar()
        ' The packing-list header stores only the code CR5, so the name CLIENTE R5 has to be
        ' reached through this client row.
        Ejecutar("INSERT INTO CLI_CLIENTES (CIA_CODIGO,CLI_CLIENTE,CLI_NOMBRE,VEN_VENDEDOR,USR_FECHA_INCLUSION,USR_USUARIO_INCLUSION) VALUES ('01','CR5','CLIENTE R5','01',LOCALTIMESTAMP,'ADMIN')")
        Ejecutar("INSERT INTO FAC_PACKINGLIST (CIA_CODIGO,PACK_CAB_CODIGO,PACK_CAB_FECHA,CLI_CLIENTE,USR_FECHA_INCLUSION,USR_USUARIO_INCLUSION) VALUES ('01',:N,:F,'CR5',LOCALTIMESTAMP,'ADMIN')", "N", Nro, "F", Date.Today)
        For i = 0 To 1
            ' Two coils named BOBINA R5 0 and BOBINA R5 1, with equal diameter, paper type and
            ' weight. Only their names are checked.
            Ejecutar("INSERT INTO FAC_PACKINGLIST_DETALLE (CIA_CODIGO,PACK_CAB_CODIGO,INV_CODIGO,INV_NOMBRE,PACK_DIAMETRO,PACK_DET_TIPO_PAPEL,PACK_DET_PESO) VALUES ('01',:N,:C,:NOM,100,'KRAFT',50)",
                "N", Nro, "C", "R5-" & i, "NOM", "BOBINA R5 " & i)
        Next
        Dim principal = Usuario.Principal()
        Try
            Pulsar(principal, "Packing List")
            Dim lista = principal.MdiChildren.OfType(Of frmListPackingList)().Last()
            Enfocar(lista.GridView1, "PACK_CAB_CODIGO", Nro)
            Dim visto = Imprimir(Sub() Contexto(lista, "Imprimir"))
            Assert.IsType(Of rpt12017)(visto.Reporte)
            Assert.Equal("rpt12017.rpt", visto.Titulo)
            Assert.Equal(New String() {"BOBINA R5 0", "BOBINA R5 1"}, Columna(visto.Datos, "INV_NOMBRE"))
        Finally
            principal.Close()
            borrar()
        End Try
    End Sub

    ' ---- R8: payment detail of a receivable: two payments on one document of client CR8 ----
    Private Const NroCxc As String = "9990008"

    ''' <summary>
    ''' Deletes in the order detail, receipts, document, client, so each row goes before the rows it
    ''' refers to. The two receipt numbers are the ones CrearAbonos writes.
    ''' </summary>
    Private Shared Sub BorrarAbonos()
        Ejecutar("DELETE FROM CXC_DETALLE WHERE CIA_CODIGO='01' AND FAC_NUMERO=:N", "N", NroCxc)
        Ejecutar("DELETE FROM CXC_RECIBOS WHERE CIA_CODIGO='01' AND CXC_RECIBO IN ('9990081','9990082')")
        Ejecutar("DELETE FROM CXC_DOCUMENTOS WHERE CIA_CODIGO='01' AND CXC_NUMERO=:N", "N", NroCxc)
        Ejecutar("DELETE FROM CLI_CLIENTES WHERE CIA_CODIGO='01' AND CLI_CLIENTE='CR8'")
    End Sub

    ''' <summary>
    ''' Starts by deleting, so a rerun after a failed test begins with no rows. It then writes a 100
    ''' FA document for CR8 and two receipts, each with one detail row paying that document.
    ''' </summary>
    Private Shared Sub CrearAbonos()
        BorrarAbonos()
        Ejecutar("INSERT INTO CLI_CLIENTES (CIA_CODIGO,CLI_CLIENTE,CLI_NOMBRE,VEN_VENDEDOR,USR_FECHA_INCLUSION,USR_USUARIO_INCLUSION) VALUES ('01','CR8','CLIENTE R8','01',LOCALTIMESTAMP,'ADMIN')")
        ' CXC_SALDO 30 is the total of 100 less the two payments of 50 and 20 written below.
        Ejecutar("INSERT INTO CXC_DOCUMENTOS (CIA_CODIGO,CXC_TIPO,CXC_NUMERO,CXC_FECHA,CXC_FECHAVENCE,CXC_CLIENTE,CXC_SUBTOTAL,CXC_DESCUENTO,CXC_IMPUESTO,CXC_TOTAL,CXC_SALDO,CXC_TIPOCAMBIO,CXC_MONEDA,CXC_CONTABILIZADO,CXC_ESTADO) " &
            "VALUES ('01','FA',:N,:F,:F,'CR8',100,0,0,100,30,3.7,'S',0,'V')", "N", NroCxc, "F", Date.Today)
        ' Each pair is a receipt number and its amount. The same amount goes into the receipt's
        ' total and into its detail row's CXC_ABONO.
        For Each a In {New Object() {"9990081", 50}, New Object() {"9990082", 20}}
            Ejecutar("INSERT INTO CXC_RECIBOS (CIA_CODIGO,CXC_RECIBO,CXC_TIPO,CXC_FECHA,CLI_CLIENTE,VEN_VENDEDOR,CXC_TIPOCAMBIO,CXC_MONEDA,CXC_MONTOTOTALCOLONES,CXC_MONTOTOTALDOLARES,USR_FECHA_INCLUSION,USR_USUARIO_INCLUSION) " &
                "VALUES ('01',:R,'R',:F,'CR8','01',3.7,'S',:A,0,LOCALTIMESTAMP,'ADMIN')", "R", a(0), "F", Date.Today, "A", a(1))
            ' FAC_NUMERO and CXC_NUMERO both take NroCxc, which ties each payment to the document.
            Ejecutar("INSERT INTO CXC_DETALLE (CIA_CODIGO,CXC_RECIBO,CXC_TIPO,FAC_NUMERO,CXC_ABONO,CXC_MONEDA,CXC_TIPODOC,CXC_NUMERO) VALUES ('01',:R,'R',:N,:A,'S','FA',:N)",
                "R", a(0), "N", NroCxc, "A", a(1))
        Next
    End Sub

    ''' <summary>
    ''' Shared by the two payment tests, so both ways in must reach rpt12030 with exactly the two
    ''' receipts. Their CXC_ABONO values must add to 50 + 20 = 70.
    ''' </summary>
    Private Shared Sub VerAbonos(ByVal visto As Impreso)
        Assert.IsType(Of rpt12030)(visto.Reporte)
        Assert.Equal("rpt12030.rpt", visto.Titulo)
        Assert.Equal(New String() {"9990081", "9990082"}, Columna(visto.Datos, "CXC_RECIBO"))
        Assert.Equal(70D, visto.Datos.Rows.Cast(Of DataRow)().Sum(Function(r) CDec(r("CXC_ABONO"))))
    End Sub

    ''' <summary>Control de Pagos (J46), NavBar "Imprimir" (the list's context menu is joined to no control).</summary>
    <Fact>
    Public Sub Detalle_de_pagos_impreso_muestra_los_abonos_del_documento()
        ' The rows exist before the main window opens, and the Finally removes them.
        CrearAbonos()
        Dim principal = Usuario.Principal()
        Try
            Pulsar(principal, "Control de Pagos")
            Dim lista = principal.MdiChildren.OfType(Of frmListDocumentosPendientesPago)().Last()
            Enfocar(lista.GridView1, "CXC_NUMERO", NroCxc)
            ' Printing here presses the list's Imprimir through Pulsar rather than through
            ' Contexto.
            VerAbonos(Imprimir(Sub() Pulsar(lista, "Imprimir")))
        Finally
            principal.Close()
            BorrarAbonos()
        End Try
    End Sub

    ''' <summary>Estado de Cuenta Cliente (J54): client, then its document, then Imprimir prints that document's payments.</summary>
    <Fact>
    Public Sub Estado_de_cuenta_imprime_los_abonos_del_documento_elegido()
        ' Uses the same document and two payments as the Control de Pagos test, so both print
        ' paths are checked against the same rows.
        CrearAbonos()
        Dim principal = Usuario.Principal()
        Try
            Pulsar(principal, "Estado de Cuenta Cliente")
            Dim lista = principal.MdiChildren.OfType(Of frmListEstadoCuenta)().Last()
            ' The client is focused first in GridView1 and the document second in GridView4. The
            ' payments printed belong to the document chosen in that second grid.
            Enfocar(lista.GridView1, "CLI_CLIENTE", "CR8")
            Enfocar(lista.GridView4, "CXC_NUMERO", NroCxc)
            VerAbonos(Imprimir(Sub() Pulsar(lista, "Imprimir")))
        Finally
            principal.Close()
            BorrarAbonos()
        End Try
    End Sub

    ' ---- R10: labels of a product (J09), list context "Etiquetas" ----
    <Fact>
    Public Sub Etiqueta_de_un_suministro_muestra_su_nombre()
        ' Only one row is created here, item 9100000, so it is the only row removed.
        Dim borrar = Sub() Ejecutar("DELETE FROM INV_INVENTARIO WHERE CIA_CODIGO='01' AND INV_CODIGO='9100000'")
        borrar()
        ' An active item (INV_INACTIVO 0) named ETIQUETA R10, with its model, size, colour, other
        ' and brand fields left empty.
        Ejecutar("INSERT INTO INV_INVENTARIO (CIA_CODIGO,INV_CODIGO,INV_NOMBRE,FAM_CODIGO,UNI_CODIGO,INV_PRECIO,BOD_TIPO,INV_MODELO,INV_INACTIVO,INV_COSTO,INV_TALLA,INV_COLOR,INV_OTROS1,INV_MARCA,USR_FECHA_INCLUSION,USR_USUARIO_INCLUSION) " &
            "VALUES ('01','9100000','ETIQUETA R10','','01',1,0,'',0,1,'','','','',LOCALTIMESTAMP,'ADMIN')")
        Dim principal = Usuario.Principal()
        Try
            Pulsar(principal, "Suministros")
            Dim lista = principal.MdiChildren.OfType(Of frmListProductos)().Last()
            ' Option 2 is set before Refrescar, so the list is reloaded under that option before
            ' the item is looked for. Enfocar throws if the item is not among the reloaded rows.
            lista.opcOpciones.SelectedIndex = 2
            Pulsar(lista, "Refrescar")
            Enfocar(lista.GridView1, "INV_CODIGO", "9100000")
            ' The print goes through the context menu's Etiquetas item rather than Imprimir. The
            ' single item must yield a single label row.
            Dim visto = Imprimir(Sub() Contexto(lista, "Etiquetas"))
            Assert.IsType(Of rptEtiquetas)(visto.Reporte)
            Assert.Equal("rptEtiquetas.rpt", visto.Titulo)
            Assert.Equal(New String() {"ETIQUETA R10"}, Columna(visto.Datos, "INV_NOMBRE"))
        Finally
            principal.Close()
            borrar()
        End Try
    End Sub

    ' ---- R25: goods issue (J30), list context "Imprimir" ----
    <Fact>
    Public Sub Salida_impresa_muestra_sus_lineas()
        Const Nro As Integer = 990025
        Dim borrar = Sub()
                         Ejecutar("DELETE FROM SAL_DETALLE WHERE CIA_CODIGO='01' AND SAL_NUMERO=:N", "N", Nro)
                         Ejecutar("DELETE FROM SAL_SALIDAS WHERE CIA_CODIGO='01' AND SAL_NUMERO=:N", "N", Nro)
                     End Sub
        borrar()
        ' SAL_OBSERVACION is SALIDA R25, the header value that every report row is checked to
        ' carry.
        Ejecutar("INSERT INTO SAL_SALIDAS (CIA_CODIGO,SAL_NUMERO,SAL_FACTURA,SAL_SOLICITANTE,BOD_BODEGA,SAL_FECHA,SAL_COSTO,SAL_OBSERVACION,SAL_TIPOCAMBIO,TIP_CODIGO,SAL_GUIA,USR_FECHA_INCLUSION,USR_USUARIO_INCLUSION) " &
            "VALUES ('01',:N,'DOC-R25','NA','01',:F,0,'SALIDA R25',3.7,'02','DOC-R25',LOCALTIMESTAMP,'ADMIN')", "N", Nro, "F", Date.Today)
        For i = 0 To 1
            ' Items R25-0 and R25-1 with quantities 3 and 4 and consecutive numbers 1 and 2. No
            ' item rows are created for them, so the check reads INV_CODIGO instead of a name.
            Ejecutar("INSERT INTO SAL_DETALLE (CIA_CODIGO,SAL_NUMERO,INV_CODIGO,SAL_CANTIDAD,SAL_COSTO,SAL_TOTAL,SAL_CONSECUTIVO) VALUES ('01',:N,:C,:CANT,0,0,:I)",
                "N", Nro, "C", "R25-" & i, "CANT", 3 + i, "I", i + 1)
        Next
        Dim principal = Usuario.Principal()
        Try
            Pulsar(principal, "Salidas")
            Dim lista = principal.MdiChildren.OfType(Of frmListSalidas)().Last()
            Enfocar(lista.GridView1, "SAL_NUMERO", Nro)
            Dim visto = Imprimir(Sub() Contexto(lista, "Imprimir"))
            Assert.IsType(Of rpt12033)(visto.Reporte)
            Assert.Equal("rpt12033.rpt", visto.Titulo)
            Assert.Equal(New String() {"R25-0", "R25-1"}, Columna(visto.Datos, "INV_CODIGO"))
            Assert.All(Columna(visto.Datos, "SAL_OBSERVACION"), Sub(n) Assert.Equal("SALIDA R25", n))
        Finally
            principal.Close()
            borrar()
        End Try
    End Sub

    ' ---- R27: quotation (J33) ----
    <Fact>
    Public Sub Proforma_impresa_muestra_sus_lineas()
        Const Nro As Integer = 990027
        Dim borrar = Sub()
                         Ejecutar("DELETE FROM FAC_COTIZACION_DETALLE WHERE CIA_CODIGO='01' AND COT_CODIGO=:N", "N", Nro)
                         Ejecutar("DELETE FROM FAC_COTIZACION_CABEZERA WHERE CIA_CODIGO='01' AND COT_CODIGO=:N", "N", Nro)
                     End Sub
        borrar()
        ' A quotation header with COT_FORMAPAGO "1" and a total of 20. The report is expected to
        ' show that payment type's name, CONTADO, in FAC_NOMBRETIPOPAGO.
        Ejecutar("INSERT INTO FAC_COTIZACION_CABEZERA (CIA_CODIGO,COT_CODIGO,COT_FECHA,COT_OBSERVACION,COT_DIRECCION,COT_MONTOLETRAS,CLI_CLIENTE,CLI_NOMBRE,COT_INCLUYEIGV,COT_DESCPOR,COT_ESTADO,COT_FORMAPAGO,COT_MONEDA,COT_SUBTOTAL,COT_DESCUENTO,COT_IMPUESTO,COT_TOTAL,COT_TIPOCAMBIO,USR_FECHA_INCLUSION,USR_USUARIO_INCLUSION) " &
            "VALUES ('01',:N,:F,'','','VEINTE','CR27','CLIENTE R27',0,0,'V','1','S',20,0,0,20,3.7,LOCALTIMESTAMP,'ADMIN')", "N", Nro, "F", Date.Today)
        For i = 0 To 1
            ' Two lines of 2 units at 5, for 10 each, matching the header's total of 20.
            Ejecutar("INSERT INTO FAC_COTIZACION_DETALLE (CIA_CODIGO,COT_CODIGO,INV_CODIGO,COT_CANTIDAD,UNI_CODIGO,INV_NOMBRE,COT_NRO,COT_PRECIO,COT_TOTAL) VALUES ('01',:N,:C,2,'01',:NOM,:I,5,10)",
                "N", Nro, "C", "R27-" & i, "NOM", "CAJA COTIZADA " & i, "I", i)
        Next
        Dim principal = Usuario.Principal()
        Try
            Pulsar(principal, "Proforma")
            Dim lista = principal.MdiChildren.OfType(Of frmListProforma)().Last()
            Enfocar(lista.GridView1, "COT_CODIGO", Nro)
            Dim visto = Imprimir(Sub() Contexto(lista, "Imprimir"))
            Assert.IsType(Of rpt12037)(visto.Reporte)
            Assert.Equal("rpt12037.rpt", visto.Titulo)
            Assert.Equal(New String() {"CAJA COTIZADA 0", "CAJA COTIZADA 1"}, Columna(visto.Datos, "INV_NOMBRE"))
            Assert.All(Columna(visto.Datos, "FAC_NOMBRETIPOPAGO"), Sub(n) Assert.Equal("CONTADO", n))
        Finally
            principal.Close()
            borrar()
        End Try
    End Sub

    ' ---- R12-R23: the ribbon's report picker (J56), one option of TIP_REPORTES after another ----
    <Fact>
    Public Sub El_selector_de_reportes_abre_cada_opcion()
        ' Maps each value beiReportes can hold to the report file its title must show. Some values
        ' share a file, so for those the title alone cannot tell the options apart.
        Dim esperados As New Dictionary(Of Integer, String) From {
            {1, "rptBRIDARIX01.rpt"}, {2, "rptBRIDARIX02.rpt"}, {3, "rptBRIDARIX03.rpt"}, {4, "rptBRIDARIX04.rpt"},
            {5, "rptBRIDARIX05.rpt"}, {6, "rptBRIDARIX06.rpt"}, {7, "rptBRIDARIX07.rpt"}, {8, "rptBRIDARIX08.rpt"},
            {9, "rptBRIDARIX09.rpt"}, {10, "rptCHYV11.rpt"}, {11, "rptCHYV11.rpt"}, {12, "rptBRIDARIX01.rpt"}}
        Dim principal = Usuario.Principal()
        Try
            ' Single requires exactly one ToolStripComboBox with the tooltip "Reportes" across all
            ' of the main window's tool strips.
            Dim combo = Todos(Of ToolStrip)(principal).SelectMany(Function(t) t.Items.OfType(Of ToolStripComboBox)()).Single(Function(c) c.ToolTipText = "Reportes")
            ' The drop-down is opened and closed once before Items is read, as a user would see
            ' the list.
            combo.ComboBox.DroppedDown = True
            combo.ComboBox.DroppedDown = False
            ' Both sides are sorted, so the combo must hold exactly the TIP_DESCRIPTION values of
            ' the table, duplicates included, in any order.
            Dim opciones = combo.Items.Cast(Of Object)().Select(Function(o) o.ToString()).OrderBy(Function(o) o).ToArray()
            Assert.Equal(Filas("SELECT TIP_DESCRIPCION FROM TIP_REPORTES").Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))).OrderBy(Function(o) o).ToArray(), opciones)
            ' Each option is picked in turn by index. The copy into indice gives each lambda its
            ' own value rather than the shared loop variable.
            For i = 0 To opciones.Length - 1
                Dim indice = i
                Dim visto = Imprimir(Sub() combo.SelectedIndex = indice)
                ' The expected title is looked up by the value beiReportes holds after the
                ' selection, not by the combo index. A value missing from esperados throws
                ' KeyNotFoundException.
                Assert.Equal(esperados(CInt(principal.beiReportes.EditValue)), visto.Titulo)
            Next
        Finally
            principal.Close()
        End Try
    End Sub

End Class
