Imports System.Data.OracleClient
Imports System.Reflection
Imports PRD_ORDENTRABAJO
Imports Xunit

''' <summary>
''' The six forms the program opens that the first commit lacked: frmAddTipoCambio, frmAddSalidas,
''' frmAddSeguimientoProcesos, frmAddSeleccionarLote, frmSelectFormatImp and frmVencimientos. Each test
''' drives its form (through the caller where it can), while a timer works the modal dialogs and closes
''' every message box, then checks the database or what the form hands back.
''' </summary>
Public Class NewFormsTests

    Private Const Cia As String = "01"

    ''' <summary>
    ''' xUnit builds a new instance for each test, so this sets the shared company code and user
    ''' before every test; the Salidas test expects ADMIN to come back in USR_USUARIO_INCLUSION.
    ''' </summary>
    Public Sub New()
        clsOtros.ClassOtros.m_CompaniaNet.Codigo = Cia
        clsOtros.ClassOtros.m_ConeccionNet.CodigoUsuario = "ADMIN"
    End Sub

#Region "Helpers"

    ''' <summary>
    ''' Searches nested containers too, and Single throws when the name matches no control or more
    ''' than one, so a renamed or duplicated control fails the test at once instead of acting on the
    ''' wrong control.
    ''' </summary>
    Private Shared Function Ctl(ByVal f As Form, ByVal nombre As String) As Control
        Return f.Controls.Find(nombre, True).Single()
    End Function

    Private Shared Sub Clic(ByVal f As Form, ByVal nombre As String)
        DirectCast(Ctl(f, nombre), Button).PerformClick()
    End Sub

    ''' <summary>
    ''' Calls a private event handler by name, passing Nothing as both sender and event args. The
    ''' handler must take exactly two parameters and must not read them. A wrong name makes
    ''' GetMethod return Nothing, and Invoke then throws.
    ''' </summary>
    Private Shared Sub Invocar(ByVal objeto As Object, ByVal metodo As String)
        objeto.GetType().GetMethod(metodo, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(objeto, New Object() {Nothing, Nothing})
    End Sub

    ''' <summary>
    ''' Runs abrir, which shows a modal dialog. A timer hands each form shown meanwhile to alMostrar
    ''' (posted to the form, so a dialog it opens runs under the same timer) and closes every message
    ''' box; after 20 s it disposes whatever modal form is left, so nothing stays open.
    ''' </summary>
    Private Shared Sub ConDialogos(ByVal abrir As Action, ByVal alMostrar As Action(Of Form))
        ' Forms already open before abrir runs are marked as seen, so the list form the test
        ' showed itself is never handed to alMostrar.
        Dim vistos As New HashSet(Of Form)(Application.OpenForms.Cast(Of Form)())
        Dim errores As New List(Of Exception)
        Dim limite As Date = Date.Now.AddSeconds(20)
        ' A Windows Forms timer ticks through the message loop on the UI thread. It keeps firing
        ' inside the nested loop that ShowDialog runs, which is what lets the test act on a modal
        ' dialog.
        Dim reloj As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler reloj.Tick,
            Sub()
                ' ToList takes a snapshot, because closing or disposing forms changes OpenForms
                ' while the loop runs.
                For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                    ' A form that is not yet visible or has no handle is picked up on a later
                    ' tick, since BeginInvoke needs a created handle.
                    If Not f.Visible OrElse Not f.IsHandleCreated Then Continue For
                    Dim forma As Form = f
                    ' HashSet.Add returns False for a form already seen, so each form is handled
                    ' at most once.
                    If vistos.Add(forma) Then
                        ' Message boxes are recognized by their type name and closed, so code
                        ' waiting on them carries on.
                        If forma.GetType().FullName.Contains("MessageBox") Then
                            forma.BeginInvoke(New MethodInvoker(AddressOf forma.Close))
                        Else
                            ' alMostrar is posted rather than called, so this tick returns first.
                            ' A dialog that alMostrar opens then runs its own nested loop, where
                            ' this timer still ticks and handles it.
                            forma.BeginInvoke(New MethodInvoker(
                                Sub()
                                    Try
                                        alMostrar(forma)
                                    Catch ex As Exception
                                        ' The failure is kept until abrir returns. Disposing the
                                        ' form ends its ShowDialog now instead of at the 20 s
                                        ' limit.
                                        errores.Add(ex)
                                        forma.Dispose()
                                    End Try
                                End Sub))
                        End If
                    ElseIf Date.Now > limite AndAlso forma.Modal Then
                        ' Only forms seen earlier and still modal are disposed after the deadline,
                        ' which unblocks abrir. Non-modal forms are left to each test's Finally.
                        forma.Dispose()
                    End If
                Next
            End Sub
        reloj.Start()
        Try
            abrir()
        Finally
            reloj.Stop()
            reloj.Dispose()
        End Try
        ' Assert failures raised inside a dialog land in errores, and rethrowing them here is what
        ' makes those checks fail the test.
        If errores.Count > 0 Then Throw New AggregateException(errores)
    End Sub

#End Region

    <Fact>
    Public Sub TipoCambio_Nuevo_desde_la_lista_guarda_el_cambio_del_dia()
        Dim dia As New Date(2031, 3, 14)
        ' Any row already stored for the day is deleted first, so the single row checked
        ' afterwards can only come from this save.
        Ejecutar("DELETE FROM TCA_TIPOS_CAMBIO WHERE TCA_FECHA=:F", "F", dia)
        Dim lista As New frmListTipoCambio
        Try
            ' The list is shown non-modally so its handler runs on a live form; ConDialogos then
            ' waits while that handler holds the add dialog open.
            lista.Show()
            Dim abierto As Boolean = False
            ConDialogos(Sub() Invocar(lista, "toolAdiciona_Click"),
                        Sub(f)
                            If f.GetType() IsNot GetType(frmAddTipoCambio) Then Return
                            abierto = True
                            DirectCast(Ctl(f, "dtpFecha"), DateTimePicker).Value = dia
                            ' ToString uses the current culture's decimal separator, which is what
                            ' a user would type on the same machine.
                            Ctl(f, "txtCompra").Text = (3.512).ToString()
                            Ctl(f, "txtVenta").Text = (3.526).ToString()
                            Clic(f, "btnGuardar")
                        End Sub)
            ' Checked before the row asserts, so a dialog that never opened is reported as such
            ' rather than as a missing row.
            Assert.True(abierto)
            ' Filas takes the SQL, then parameter name and value pairs, and the test reads its
            ' Rows.
            Dim t = Filas("SELECT TCA_TIPOCAMBIO_COMPRA,TCA_TIPOCAMBIO_VENTA FROM TCA_TIPOS_CAMBIO WHERE TCA_FECHA=:F", "F", dia)
            Assert.Equal(1, t.Rows.Count)
            Assert.Equal(3.512D, CDec(t.Rows(0)(0)))
            Assert.Equal(3.526D, CDec(t.Rows(0)(1)))
        Finally
            lista.Dispose()
            ' Cleanup runs even after a failed assert, so the next run starts without this row.
            Ejecutar("DELETE FROM TCA_TIPOS_CAMBIO WHERE TCA_FECHA=:F", "F", dia)
        End Try
    End Sub

    <Fact>
    Public Sub Salidas_Nuevo_desde_la_lista_guarda_la_cabecera_y_sus_lineas()
        ' If the add form never opens, this stays 0, and the cleanup then deletes with number 0.
        Dim numero As Integer = 0
        Dim lista As New frmListSalidas
        Try
            lista.Show()
            ConDialogos(Sub() Invocar(lista, "toolAdiciona_Click"),
                        Sub(f)
                            If f.GetType() IsNot GetType(frmAddSalidas) Then Return
                            ' The number is read from the form before saving, so the header and
                            ' its lines can be found afterwards.
                            numero = CInt(Ctl(f, "txtNroSalida").Text)
                            Ctl(f, "txtNroDocumento").Text = "G-NF-01"
                            Ctl(f, "txtCodTipoMovi").Text = "SAL"
                            Ctl(f, "txtCodBodega").Text = "01"
                            ' Rows go straight into the grid's DataTable in the order code, name,
                            ' unit, quantity, without editing through the grid.
                            Dim lineas = DirectCast(DirectCast(Ctl(f, "grd"), DevExpress.XtraGrid.GridControl).DataSource, DataTable)
                            lineas.Rows.Add("NF-ART-1", "ARTICULO UNO", "UND", 3.0)
                            lineas.Rows.Add("NF-ART-2", "ARTICULO DOS", "UND", 5.0)
                            Clic(f, "btnGuardar")
                        End Sub)
            Assert.NotEqual(0, numero)
            Dim cab = Filas("SELECT SAL_FACTURA,TIP_CODIGO,BOD_BODEGA,USR_USUARIO_INCLUSION FROM SAL_SALIDAS WHERE CIA_CODIGO=:C AND SAL_NUMERO=:N", "C", Cia, "N", numero)
            Assert.Equal(1, cab.Rows.Count)
            ' Joining the four columns with "|" compares them in one assert.
            Assert.Equal("G-NF-01|SAL|01|ADMIN", String.Join("|", cab.Rows(0).ItemArray.Select(Function(v) v.ToString())))
            Dim det = Filas("SELECT INV_CODIGO,SAL_CANTIDAD FROM SAL_DETALLE WHERE CIA_CODIGO=:C AND SAL_NUMERO=:N ORDER BY INV_CODIGO", "C", Cia, "N", numero)
            ' ORDER BY fixes the order of the lines, and the "0" format turns a stored 3.0 into
            ' "3".
            Assert.Equal(New String() {"NF-ART-1:3", "NF-ART-2:5"}, det.Rows.Cast(Of DataRow)().Select(Function(r) r(0).ToString() & ":" & CDec(r(1)).ToString("0")).ToArray())
        Finally
            lista.Dispose()
            Ejecutar("DELETE FROM SAL_DETALLE WHERE CIA_CODIGO=:C AND SAL_NUMERO=:N", "C", Cia, "N", numero)
            Ejecutar("DELETE FROM SAL_SALIDAS WHERE CIA_CODIGO=:C AND SAL_NUMERO=:N", "C", Cia, "N", numero)
        End Try
    End Sub

    <Fact>
    Public Sub SeguimientoProcesos_desde_la_lista_de_ordenes_de_trabajo_agrega_un_seguimiento()
        ' Fixed keys for the test's own proforma and process. Leftovers from an earlier run are
        ' deleted first, follow-ups before the rows they point to.
        Const Orden As Integer = 990001
        Const Proceso As Integer = 991
        Ejecutar("DELETE FROM PRO_SEGPROCESOS WHERE CIA_CODIGO=:C AND PRO_CODIGO=:P", "C", Cia, "P", Proceso)
        Ejecutar("DELETE FROM PRO_PROFORMAS WHERE CIA_CODIGO=:C AND PRO_NUMERO=:N", "C", Cia, "N", Orden)
        Ejecutar("DELETE FROM PRO_PROCESOS WHERE CIA_CODIGO=:C AND PRO_CODIGO=:P", "C", Cia, "P", Proceso)
        Ejecutar("INSERT INTO PRO_PROFORMAS (CIA_CODIGO,PRO_NUMERO,PRO_FECHA,CLI_NOMBRE,INV_CODIGO,INV_NOMBRE) VALUES (:C,:N,:F,'CLIENTE NF','NF-ART-1','CAJA NF')",
                 "C", Cia, "N", Orden, "F", Date.Today)
        Ejecutar("INSERT INTO PRO_PROCESOS (CIA_CODIGO,PRO_CODIGO,PRO_NOMBRE) VALUES (:C,:P,'TROQUELADO NF')", "C", Cia, "P", Proceso)
        Dim lista As New frmListOrdenTrabajo
        Try
            lista.Show()
            ' -1 shows whether the grid was ever read.
            Dim lineas As Integer = -1
            ConDialogos(Sub() Invocar(lista, "toolAdicionaSeguimiento_Click"),
                        Sub(f)
                            ' Two forms are handled: the follow-up form, and frmAddDatosProcesos,
                            ' which the test expects btnAdicionar to open as a nested modal dialog
                            ' that the same timer fills.
                            If TypeOf f Is frmAddSeguimientoProcesos Then
                                ' The follow-up form must already show the order and its product
                                ' name taken from the inserted proforma.
                                Assert.Equal(Orden.ToString(), Ctl(f, "txtNroOrden").Text)
                                Assert.Equal("CAJA NF", Ctl(f, "txtNomProducto").Text)
                                DirectCast(Ctl(f, "cboProceso"), DevExpress.XtraEditors.LookUpEdit).EditValue = CDec(Proceso)
                                Clic(f, "btnAdicionar")
                                ' This is read after the nested dialog has closed, so it counts
                                ' the line that dialog added: 1 expected.
                                lineas = DirectCast(DirectCast(Ctl(f, "grd"), DevExpress.XtraGrid.GridControl).DataSource, DataTable).Rows.Count
                                Clic(f, "btnSalir")
                                ' Salir must dispose the form itself. Otherwise its ShowDialog
                                ' would only end at the 20 s limit.
                                Assert.True(f.IsDisposed, "Salir no cierra el seguimiento tras adicionar")
                            ElseIf TypeOf f Is frmAddDatosProcesos Then
                                Assert.Equal("TROQUELADO NF", Ctl(f, "txtNombre").Text)
                                DirectCast(Ctl(f, "cboMaquina"), DevExpress.XtraEditors.LookUpEdit).EditValue = "M1"
                                DirectCast(Ctl(f, "cboOperario"), DevExpress.XtraEditors.LookUpEdit).EditValue = "O1"
                                Ctl(f, "txtBuenas").Text = "120"
                                Clic(f, "btnAceptarPan")
                            End If
                        End Sub)
            Assert.Equal(1, lineas)
            ' PRO_NUMERO is bound as text while PRO_CODIGO is bound as a number.
            Dim t = Filas("SELECT BUENAS FROM PRO_SEGPROCESOS WHERE CIA_CODIGO=:C AND PRO_NUMERO=:N AND PRO_CODIGO=:P", "C", Cia, "N", Orden.ToString(), "P", Proceso)
            Assert.Equal(1, t.Rows.Count)
            Assert.Equal(120D, CDec(t.Rows(0)(0)))
        Finally
            lista.Dispose()
            Ejecutar("DELETE FROM PRO_SEGPROCESOS WHERE CIA_CODIGO=:C AND PRO_CODIGO=:P", "C", Cia, "P", Proceso)
            Ejecutar("DELETE FROM PRO_PROFORMAS WHERE CIA_CODIGO=:C AND PRO_NUMERO=:N", "C", Cia, "N", Orden)
            Ejecutar("DELETE FROM PRO_PROCESOS WHERE CIA_CODIGO=:C AND PRO_CODIGO=:P", "C", Cia, "P", Proceso)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes only lots whose article code starts with NF-LOT-, the prefix every lot test inserts.
    ''' </summary>
    Private Shared Sub BorrarLotes()
        Ejecutar("DELETE FROM INV_LOTE_DETALLE WHERE CIA_CODIGO=:C AND INV_CODIGO LIKE 'NF-LOT-%'", "C", Cia)
    End Sub

    ''' <summary>
    ''' Inserts one lot in warehouse 01 under the given code, with the lot code in INV_CODINTERNO,
    ''' the balance in INV_SALDO and the date in INV_FECHAENTRADA.
    ''' </summary>
    Private Shared Sub Lote(ByVal articulo As String, ByVal lote As String, ByVal saldo As Decimal, ByVal vence As Date)
        Ejecutar("INSERT INTO INV_LOTE_DETALLE (CIA_CODIGO,BOD_BODEGA,INV_CODIGO,INV_NOMBRE,INV_CODINTERNO,INV_PESO,INV_SALDO,INV_CODIMPORTA,INV_NRODUA,INV_FECHAENTRADA) " &
                 "VALUES (:C,'01',:A,'ARTICULO LOTE',:L,10,:S,'RS-1','RS-1',:V)", "C", Cia, "A", articulo, "L", lote, "S", saldo, "V", vence)
    End Sub

    <Fact>
    Public Sub SeleccionarLote_devuelve_la_cantidad_tomada_de_un_lote_del_producto()
        BorrarLotes()
        ' Article A gets a zero-balance lot and L-1 with 8. Article B gets a lot of its own. Only
        ' L-1 should be offered, since it is A's only lot with stock.
        Lote("NF-LOT-A", "L-VACIO", 0D, Date.Today.AddDays(3))
        Lote("NF-LOT-A", "L-1", 8D, Date.Today.AddDays(10))
        Lote("NF-LOT-B", "L-OTRO", 9D, Date.Today.AddDays(10))
        ' RetornaSeccionLote is a shared field reached by reflection. Resetting it to 0.0 means
        ' the 3.0 checked later can only come from this dialog.
        Dim variables = GetType(frmAddSeleccionarLote).Assembly.GetType("PRD_ORDENTRABAJO.Variables").GetField("RetornaSeccionLote")
        variables.SetValue(Nothing, 0.0)
        Try
            Dim lotes As String() = Nothing
            Dim frm As New frmAddSeleccionarLote
            ' These are set before ShowDialog so they are in place when the form loads.
            frm.m_NuevoModifica = "N"
            frm.m_ModificaNro = "NF-LOT-A"
            frm.m_NomProducto = "ARTICULO LOTE"
            ConDialogos(Sub() frm.ShowDialog(),
                        Sub(f)
                            If f IsNot frm Then Return
                            Dim datos = DirectCast(DirectCast(Ctl(f, "grd"), DevExpress.XtraGrid.GridControl).DataSource, DataTable)
                            lotes = datos.Rows.Cast(Of DataRow)().Select(Function(r) r("INV_CODINTERNO").ToString()).ToArray()
                            ' The quantity is prefilled with L-1's balance of 8; the test then
                            ' takes 3 of it.
                            Assert.Equal(8D, CDec(Ctl(f, "txtCantidad").Text))
                            Ctl(f, "txtCantidad").Text = "3"
                            Clic(f, "btnAceptar")
                        End Sub)
            Assert.Equal(New String() {"L-1"}, lotes)
            ' After Aceptar, the shared field holds the quantity typed: 3.
            Assert.Equal(3.0, CDbl(variables.GetValue(Nothing)))
        Finally
            BorrarLotes()
        End Try
    End Sub

    <Fact>
    Public Sub SelectFormatImp_segundo_formato_imprime_la_factura_con_rptFacturaF1()
        Const Factura As String = "9990101"
        Ejecutar("DELETE FROM FAC_DETALLE WHERE CIA_CODIGO=:C AND FAC_NUMERO=:N", "C", Cia, "N", Factura)
        Ejecutar("DELETE FROM FAC_FACTURAS WHERE CIA_CODIGO=:C AND FAC_NUMERO=:N", "C", Cia, "N", Factura)
        ' One invoice with one detail line, so the report's data source should hold exactly that
        ' line.
        Ejecutar("INSERT INTO FAC_FACTURAS (CIA_CODIGO,FAC_NUMERO,FAC_FECHA,CLI_NOMBRE,FAC_TIPO_DOCUMENTO,FAC_TOTAL) VALUES (:C,:N,:F,'CLIENTE NF','FA',10)",
                 "C", Cia, "N", Factura, "F", Date.Today)
        Ejecutar("INSERT INTO FAC_DETALLE (CIA_CODIGO,FAC_NUMERO,DET_NROITEM,INV_CODIGO,INV_NOMBRE,DET_CANTIDAD,DET_PRECIO,DET_TOTAL) VALUES (:C,:N,0,'NF-ART-1','CAJA NF',2,5,10)",
                 "C", Cia, "N", Factura)
        Try
            Dim reporte As Integer = 0
            Dim numero As String = Nothing
            Dim origen As Object = Nothing
            Dim frm As New frmSelectFormatImp
            ' For this form, NuevoModifica carries the invoice number.
            frm.NuevoModifica = Factura
            ConDialogos(Sub() frm.ShowDialog(),
                        Sub(f)
                            If f Is frm Then
                                ' Index 1 selects the second format, which is expected to print
                                ' report 26 through rptFacturaF1.
                                DirectCast(Ctl(f, "opcFormato"), DevExpress.XtraEditors.RadioGroup).SelectedIndex = 1
                                Clic(f, "btnAceptar")
                            ElseIf TypeOf f Is frmImpReporte Then
                                Dim imp = DirectCast(f, frmImpReporte)
                                reporte = imp.m_NroReporte
                                numero = imp.xnumero
                                origen = DirectCast(Ctl(f, "crv"), CrystalDecisions.Windows.Forms.CrystalReportViewer).ReportSource
                                f.Close()
                            End If
                        End Sub)
            Assert.Equal(26, reporte)
            Assert.Equal(Factura, numero)
            Dim rpt = Assert.IsType(Of rptFacturaF1)(origen)
            Assert.Equal("CAJA NF", DirectCast(rpt.DataSource, DataTable).Rows.Cast(Of DataRow)().Single()("INV_NOMBRE").ToString())
            ' The selector must have disposed itself after printing.
            Assert.True(frm.IsDisposed)
        Finally
            Ejecutar("DELETE FROM FAC_DETALLE WHERE CIA_CODIGO=:C AND FAC_NUMERO=:N", "C", Cia, "N", Factura)
            Ejecutar("DELETE FROM FAC_FACTURAS WHERE CIA_CODIGO=:C AND FAC_NUMERO=:N", "C", Cia, "N", Factura)
        End Try
    End Sub

    <Fact>
    Public Sub Vencimientos_desde_la_ventana_principal_lista_los_lotes_con_stock_que_vencen_en_el_mes()
        BorrarLotes()
        ' Lots due in 10 days with stock, in 5 days with a zero balance, in 60 days, and 2 days
        ' ago. Only L-PRONTO is expected.
        Lote("NF-LOT-A", "L-PRONTO", 5D, Date.Today.AddDays(10))
        Lote("NF-LOT-A", "L-VACIO", 0D, Date.Today.AddDays(5))
        Lote("NF-LOT-B", "L-LEJOS", 5D, Date.Today.AddDays(60))
        Lote("NF-LOT-B", "L-PASADO", 5D, Date.Today.AddDays(-2))
        Dim principal As New frmPrincipal
        Try
            Dim lotes As String() = Nothing
            ' The main window is never shown; only its handler runs. For ConDialogos to catch
            ' frmVencimientos, the handler must show it modally.
            ConDialogos(Sub() Invocar(principal, "btnArticulosFvence_ItemClick"),
                        Sub(f)
                            If f.GetType() IsNot GetType(frmVencimientos) Then Return
                            Dim datos = DirectCast(DirectCast(Ctl(f, "grd"), DevExpress.XtraGrid.GridControl).DataSource, DataTable)
                            ' Only NF-LOT- rows are kept, since the grid can also list other lots
                            ' in the database.
                            lotes = datos.Rows.Cast(Of DataRow)().Where(Function(r) r("INV_CODIGO").ToString().StartsWith("NF-LOT-")).
                                Select(Function(r) r("INV_CODINTERNO").ToString()).ToArray()
                            Clic(f, "btnSalir")
                        End Sub)
            Assert.Equal(New String() {"L-PRONTO"}, lotes)
        Finally
            ' Disposed in Finally along with the lot cleanup, so nothing is left open or stored
            ' after a failure.
            principal.Dispose()
            BorrarLotes()
        End Try
    End Sub

End Class
