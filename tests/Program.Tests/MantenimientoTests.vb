Imports System.Reflection
Imports DevExpress.XtraGrid.Views.Grid
Imports PRD_ORDENTRABAJO
Imports Xunit

''' <summary>Master data jobs (Mantenimiento), run from the main window's ribbon.</summary>
Public Class MantenimientoTests

    ''' <summary>
    ''' One generator shared by every test in the class; Sufijo draws from it, so the codes one run
    ''' creates differ from test to test.
    ''' </summary>
    Private Shared ReadOnly Azar As New Random

    ''' <summary>A code of digits only (the add forms number codes as MAX(code)+1), unlikely to clash.</summary>
    Private Shared Function Sufijo() As String
        ' Next(100000, 999999) yields 100000 to 999998, so the result always has seven digits from
        ' 9100000 to 9999998. For example, 123456 becomes "9123456". Callers use it as a numeric
        ' code, as a text code after a prefix such as "MC", or as a number with a digit appended.
        Return "9" & Azar.Next(100000, 999999).ToString()
    End Function

    ''' <summary>Clicks the ribbon item and returns the list it opens inside the main window.</summary>
    Private Shared Function Abrir(Of T As Form)(ByVal principal As Form, ByVal boton As String) As T
        ' Each ToolStrip in the main window contributes only its top-level Items, so an entry that
        ' sits inside a drop-down's DropDownItems is not found here and goes through Pulsar
        ' instead.
        Dim items = Todos(Of ToolStrip)(principal).SelectMany(Function(barra) barra.Items.Cast(Of ToolStripItem)())
        ' Labels are skipped so that a caption showing the same text as the wanted button is never
        ' the one clicked. When no tool strip item matches, the click falls back to Pulsar on the
        ' main window.
        Dim item = items.FirstOrDefault(Function(i) i.Text = boton AndAlso Not TypeOf i Is ToolStripLabel)
        If item Is Nothing Then Pulsar(principal, boton) Else item.PerformClick()
        ' The opened list is taken to be the last MDI child of type T. If none is open, Last
        ' throws, and the test fails at this point rather than later.
        Return principal.MdiChildren.OfType(Of T)().Last()
    End Function

    ''' <summary>
    ''' Returns the visible row index (0 to RowCount-1) of the first row whose cell text equals the
    ''' value, or -1 when none does. Enfocar asserts on that result, and the Bodega test checks -1
    ''' after a deletion.
    ''' </summary>
    Private Shared Function Fila(ByVal vista As GridView, ByVal columna As String, ByVal valor As String) As Integer
        For i = 0 To vista.RowCount - 1
            ' Convert.ToString turns a null or DBNull cell into an empty string, so empty cells
            ' never throw. Trim lets padded database values such as "9123456   " match the plain
            ' code.
            If Convert.ToString(vista.GetRowCellValue(i, columna)).Trim() = valor Then Return i
        Next
        Return -1
    End Function

    ''' <summary>Clicks the list's row whose column holds the value.</summary>
    Private Shared Sub Enfocar(ByVal vista As GridView, ByVal columna As String, ByVal valor As String)
        ' Nothing is focused when the value is missing: the assert stops the test with the missing
        ' value named in its message.
        Dim i = Fila(vista, columna, valor)
        Assert.True(i >= 0, "The list does not show " & valor)
        ' The list's Editar, Eliminar, double-click and side-panel actions work on the focused
        ' row, so this is what selects the record they act on.
        vista.FocusedRowHandle = i
    End Sub

    ''' <summary>The user double-clicking the list's grid.</summary>
    Private Shared Sub DobleClic(ByVal grd As Control)
        ' OnDoubleClick is protected, so it is reached through reflection. Invoking the virtual
        ' method on the grid dispatches to any override, and the grid raises its DoubleClick event
        ' just as a real double-click would.
        GetType(Control).GetMethod("OnDoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(grd, New Object() {EventArgs.Empty})
    End Sub

    ''' <summary>Picks the row whose first column is the code in the search dialog (clsFind.frmBusqueda) and accepts it.</summary>
    ''' <summary>Clicks Imprimir on the list, closes the grid's preview when it shows and tells whether it showed pages.</summary>
    Private Shared Function Imprimir(ByVal lista As Form) As Boolean
        ' Stays False when no preview window ever appears, so a print that shows nothing fails the
        ' caller's Assert.True.
        Dim paginas = False
        ' The timer is started before Imprimir is pressed because, if the preview blocks Pulsar
        ' until it closes, polling is the only way to inspect and close it. Its ticks run on the
        ' UI thread through that window's message loop.
        Dim reloj As New Timer With {.Interval = 50}
        AddHandler reloj.Tick, Sub()
                                   ' The preview is recognised by its visible caption "Vista
                                   ' previa" among all open forms, checked every 50 ms until it
                                   ' appears.
                                   Dim vista = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Visible AndAlso f.Text = "Vista previa")
                                   If vista Is Nothing Then Return
                                   ' Stopped before anything else so that no later tick inspects
                                   ' or clicks a preview that is already closing.
                                   reloj.Stop()
                                   ' A page counts as shown when some PictureBox in the preview
                                   ' holds an image. An empty preview gives False.
                                   paginas = Todos(Of PictureBox)(vista).Any(Function(p) p.Image IsNot Nothing)
                                   ' Closing the preview lets the Pulsar call on the Imprimir
                                   ' button return.
                                   Pulsar(vista, "Cerrar")
                               End Sub
        reloj.Start()
        Pulsar(lista, "Imprimir")
        ' Disposing ends the polling even when no preview ever appeared.
        reloj.Dispose()
        Return paginas
    End Function

    ''' <summary>Eliminar on the focused row, answering the program's question with OK.</summary>
    Private Shared Sub Eliminar(ByVal lista As Form)
        ' The deletion's question is answered with OK only for this click. Yes is put back
        ' afterwards so the OK answer does not leak into later steps of the same test.
        Respuesta = DialogResult.OK
        Pulsar(lista, "Eliminar")
        Respuesta = DialogResult.Yes
    End Sub

    ''' <summary>Cerrar takes the list out of the main window.</summary>
    Private Shared Sub Cerrar(ByVal principal As Form, ByVal lista As Form)
        Pulsar(lista, "Cerrar")
        ' The list counts as closed only once it is no longer among the main window's MDI
        ' children.
        Assert.DoesNotContain(lista, principal.MdiChildren)
    End Sub

    ' ---- J24 Warehouses ----
    <Fact>
    Public Sub Bodega_nueva_desde_la_lista_se_guarda_con_el_codigo_siguiente_y_la_lista_la_muestra()
        ' The test runs new, edit, view-by-double-click, print and delete on one warehouse,
        ' checking the database after each step. The Finally block closes the main window and
        ' removes the row even when an assert fails part-way.
        Dim principal = Usuario.Principal()
        Dim codigo As String = Nothing
        Try
            Pulsar(principal, "Bodega")
            Dim lista = Hija(principal, "Bodega")
            ' The expected code is read before Nuevo, since the add form numbers warehouses as
            ' MAX+1 for company 01. CInt followed by CStr normalises the form, so a value such as
            ' "007" compares as "7".
            Dim siguiente = CStr(CInt(Valor("SELECT MAX(BOD_BODEGA)+1 FROM BOD_BODEGAS WHERE CIA_CODIGO='01'")))
            ' The handler is given before Nuevo is pressed, so it is in place when the add form
            ' opens. It captures the number the form proposes and saves under it.
            AlAbrir(Of frmAddBodega)(Sub(f)
                                         codigo = f.txtCodigo.Text
                                         f.txtNombre.Text = "ALMACEN DE PRUEBA"
                                         Pulsar(f, "Guardar")
                                     End Sub)
            Pulsar(lista, "Nuevo")
            Assert.Contains("Registro Guardado Exitosamente", Mensajes)
            ' Both sides go through CInt, so a code the form pads or prefixes with zeros still
            ' equals the computed MAX+1.
            Assert.Equal(siguiente, CStr(CInt(codigo)))
            Assert.Equal("ALMACEN DE PRUEBA", Valor("SELECT BOD_NOMBRE FROM BOD_BODEGAS WHERE CIA_CODIGO='01' AND BOD_BODEGA='" & codigo & "'"))
            ' Hija returns a plain Form, so the cast is needed to reach the list's grid view.
            Dim vista = DirectCast(lista, frmListBodegas).GridView1
            ' Refrescar reloads the grid so that the newly saved warehouse is among the rows
            ' Enfocar searches.
            Pulsar(lista, "Refrescar")
            Enfocar(vista, "BOD_BODEGA", codigo)
            AlAbrir(Of frmAddBodega)(Sub(f)
                                         Assert.Equal("ALMACEN DE PRUEBA", f.txtNombre.Text)
                                         f.txtNombre.Text = "ALMACEN EDITADO"
                                         Pulsar(f, "Guardar")
                                     End Sub)
            ' Editar opens the add form on the focused row. The handler first checks that the
            ' saved name was loaded, then changes and saves it.
            Pulsar(lista, "Editar")
            Assert.Contains("Registro Actualizado Exitosamente", Mensajes)
            Assert.Equal("ALMACEN EDITADO", Valor("SELECT BOD_NOMBRE FROM BOD_BODEGAS WHERE CIA_CODIGO='01' AND BOD_BODEGA='" & codigo & "'"))
            ' The row is focused again before the double-click, so the form it opens is certain to
            ' show this warehouse.
            Enfocar(vista, "BOD_BODEGA", codigo)
            Dim cargado As String = Nothing
            ' The double-click only opens the form. The handler records what was loaded and leaves
            ' with Salir, so nothing is saved on this pass.
            AlAbrir(Of frmAddBodega)(Sub(f)
                                         cargado = f.txtNombre.Text
                                         Pulsar(f, "Salir")
                                     End Sub)
            DobleClic(DirectCast(lista, frmListBodegas).grd)
            Assert.Equal("ALMACEN EDITADO", cargado)
            ' Printing must put at least one page in the grid's preview.
            Assert.True(Imprimir(lista))
            Enfocar(vista, "BOD_BODEGA", codigo)
            Eliminar(lista)
            Assert.Equal(0, CInt(Valor("SELECT COUNT(*) FROM BOD_BODEGAS WHERE CIA_CODIGO='01' AND BOD_BODEGA='" & codigo & "'")))
            ' After Eliminar, the grid must no longer show the row, not just the table.
            Assert.Equal(-1, Fila(vista, "BOD_BODEGA", codigo))
            Cerrar(principal, lista)
        Finally
            ' The main window is closed before cleanup. The DELETE runs only if the add form ever
            ' reported a code, because codigo stays Nothing when the test failed before that.
            principal.Close()
            If codigo IsNot Nothing Then Ejecutar("DELETE FROM BOD_BODEGAS WHERE CIA_CODIGO='01' AND BOD_BODEGA='" & codigo & "'")
        End Try
    End Sub

    ' ---- J04 Customers and their dispatch addresses ----
    <Fact>
    Public Sub Cliente_nuevo_se_guarda_con_su_direccion_de_despacho_se_edita_y_se_elimina()
        ' The customer code is text, for example "MC9123456", so the form receives it by typing
        ' rather than from MAX+1.
        Dim codigo = "MC" & Sufijo()
        Dim principal = Usuario.Principal()
        Try
            Dim lista = Abrir(Of frmListClientes)(principal, "Clientes")
            ' The list must show every customer row of company 01, no more and no fewer.
            Assert.Equal(CInt(Valor("SELECT COUNT(*) FROM CLI_CLIENTES WHERE CIA_CODIGO='01'")), lista.GridView1.RowCount)
            AlAbrir(Of frmAddClientes)(Sub(f)
                                           f.txtCodigo.Text = codigo
                                           f.txtNombre.Text = "CLIENTE MANTENIMIENTO"
                                           f.txtDireccion.Text = "AV. OFICINA 1"
                                           Elegir("01")
                                           f.btnCliente.PerformClick()
                                           Elegir("1")
                                           ' Clicking the first editor button of the payment-type
                                           ' field opens the search that consumes the queued "1".
                                           f.txtCodTipoPago.PerformClick(f.txtCodTipoPago.Properties.Buttons(0))
                                           Pulsar(f, "Guardar")
                                       End Sub)
            Pulsar(lista, "Nuevo")
            Assert.Contains("Registro Guardado Exitosamente", Mensajes)
            Dim guardado = Filas("SELECT CLI_NOMBRE,VEN_VENDEDOR,CLI_FORMAPAGO FROM CLI_CLIENTES WHERE CIA_CODIGO='01' AND CLI_CLIENTE='" & codigo & "'").Rows(0)
            ' The values are compared in the SELECT's column order: name, salesperson, payment
            ' type.
            Assert.Equal({"CLIENTE MANTENIMIENTO", "01", "1"}, guardado.ItemArray.Select(Function(v) CStr(v)).ToArray())
            Pulsar(lista, "Refrescar")
            Enfocar(lista.GridView1, "CLI_CLIENTE", codigo)
            ' The expected address code is the company's highest plus one, and COALESCE makes it 1
            ' when company 01 has no addresses yet.
            Dim siguiente = CInt(Valor("SELECT COALESCE(MAX(CLI_CODIGO_DIRECCION),0)+1 FROM CLI_DIRECCIONES WHERE CIA_CODIGO='01'"))
            AlAbrir(Of frmAddClientesDireDespacho)(Sub(f)
                                                       Assert.Equal(codigo, f.txtCodigoCliente.Text)
                                                       Assert.Equal(CStr(siguiente), f.txtCodigo.Text)
                                                       f.chkUtilizaOficina.Checked = True
                                                       f.txtHoraAtencion.Text = "9 A 18"
                                                       Pulsar(f, "Guardar")
                                                   End Sub)
            ' The "Direccion de Despacho" button opens the address form for the focused customer.
            ' The handler checks that the form carries both the customer code and the computed
            ' next address code.
            Pulsar(lista, "Direccion de Despacho")
            Assert.Equal("AV. OFICINA 1", Valor("SELECT CLI_DIRECCION FROM CLI_DIRECCIONES WHERE CIA_CODIGO='01' AND CLI_CODIGO='" & codigo & "' AND CLI_CODIGO_DIRECCION=" & siguiente))
            Enfocar(lista.GridView1, "CLI_CLIENTE", codigo)
            AlAbrir(Of frmAddClientes)(Sub(f)
                                           Assert.Equal("CLIENTE MANTENIMIENTO", f.txtNombre.Text)
                                           f.txtNombre.Text = "CLIENTE EDITADO"
                                           Pulsar(f, "Guardar")
                                       End Sub)
            ' For customers, the double-click is what opens the editable form, so the edit is
            ' saved through it instead of an Editar button.
            DobleClic(lista.grd)
            Assert.Contains("Registro Actualizado Exitosamente", Mensajes)
            Assert.Equal("CLIENTE EDITADO", Valor("SELECT CLI_NOMBRE FROM CLI_CLIENTES WHERE CIA_CODIGO='01' AND CLI_CLIENTE='" & codigo & "'"))
            ' The edited customer must still be listed after the save.
            Assert.True(Fila(lista.GridView1, "CLI_CLIENTE", codigo) >= 0)
            Assert.True(Imprimir(lista))
            Enfocar(lista.GridView1, "CLI_CLIENTE", codigo)
            Eliminar(lista)
            Assert.Equal(0, CInt(Valor("SELECT COUNT(*) FROM CLI_CLIENTES WHERE CIA_CODIGO='01' AND CLI_CLIENTE='" & codigo & "'")))
            Cerrar(principal, lista)
        Finally
            principal.Close()
            ' Addresses go first, then the customer, so that no address is left pointing at a
            ' removed customer code.
            Ejecutar("DELETE FROM CLI_DIRECCIONES WHERE CIA_CODIGO='01' AND CLI_CODIGO='" & codigo & "'")
            Ejecutar("DELETE FROM CLI_CLIENTES WHERE CIA_CODIGO='01' AND CLI_CLIENTE='" & codigo & "'")
        End Try
    End Sub

    ' ---- J05 Suppliers ----
    <Fact>
    Public Sub Proveedor_nuevo_se_guarda_se_edita_y_se_elimina()
        ' Supplier codes are typed text such as "MP9123456", not numbered by the form.
        Dim codigo = "MP" & Sufijo()
        Dim principal = Usuario.Principal()
        Try
            Dim lista = Abrir(Of frmListProveedor)(principal, "Proveedores")
            Assert.Equal(CInt(Valor("SELECT COUNT(*) FROM PRO_PROVEEDOR WHERE CIA_CODIGO='01'")), lista.GridView1.RowCount)
            AlAbrir(Of frmAddProveedor)(Sub(f)
                                            f.txtCodigo.Text = codigo
                                            f.txtNombre.Text = "PROVEEDOR MANTENIMIENTO"
                                            f.txtDiasCredito.Text = "30"
                                            Pulsar(f, "Guardar")
                                        End Sub)
            Pulsar(lista, "Nuevo")
            Assert.Contains("Registro Guardado Exitosamente", Mensajes)
            ' The days-of-credit column must come back as a Decimal equal to 30. Another numeric
            ' type would fail this equality.
            Assert.Equal(30D, Valor("SELECT PRO_DIASCREDITO FROM PRO_PROVEEDOR WHERE CIA_CODIGO='01' AND PRO_CODIGO='" & codigo & "'"))
            Pulsar(lista, "Refrescar")
            Enfocar(lista.GridView1, "PRO_CODIGO", codigo)
            AlAbrir(Of frmAddProveedor)(Sub(f)
                                            Assert.Equal("PROVEEDOR MANTENIMIENTO", f.txtNombre.Text)
                                            f.txtNombre.Text = "PROVEEDOR EDITADO"
                                            Pulsar(f, "Guardar")
                                        End Sub)
            Pulsar(lista, "Editar")
            Assert.Contains("Registro Actualizado Exitosamente", Mensajes)
            Assert.Equal("PROVEEDOR EDITADO", Valor("SELECT PRO_NOMBRE FROM PRO_PROVEEDOR WHERE CIA_CODIGO='01' AND PRO_CODIGO='" & codigo & "'"))
            Enfocar(lista.GridView1, "PRO_CODIGO", codigo)
            Dim cargado As String = Nothing
            AlAbrir(Of frmAddProveedor)(Sub(f)
                                            cargado = f.txtNombre.Text
                                            Pulsar(f, "Salir")
                                        End Sub)
            ' As with warehouses, the double-click only loads the supplier. The handler exits with
            ' Salir, and the loaded name is checked afterwards.
            DobleClic(lista.grd)
            Assert.Equal("PROVEEDOR EDITADO", cargado)
            Assert.True(Imprimir(lista))
            Enfocar(lista.GridView1, "PRO_CODIGO", codigo)
            Eliminar(lista)
            Assert.Equal(0, CInt(Valor("SELECT COUNT(*) FROM PRO_PROVEEDOR WHERE CIA_CODIGO='01' AND PRO_CODIGO='" & codigo & "'")))
            Cerrar(principal, lista)
        Finally
            principal.Close()
            Ejecutar("DELETE FROM PRO_PROVEEDOR WHERE CIA_CODIGO='01' AND PRO_CODIGO='" & codigo & "'")
        End Try
    End Sub

    ' ---- J06 Salespeople ----
    <Fact>
    Public Sub Vendedor_nuevo_se_guarda_con_el_codigo_siguiente_se_edita_y_se_elimina()
        Dim codigo As String = Nothing
        Dim principal = Usuario.Principal()
        Try
            Dim lista = Abrir(Of frmListVendedor)(principal, "Vendedor")
            ' Salespeople are counted and numbered across the whole table, without a company
            ' filter.
            Assert.Equal(CInt(Valor("SELECT COUNT(*) FROM VEN_VENDEDORES")), lista.GridView1.RowCount)
            Dim siguiente = CInt(Valor("SELECT MAX(VEN_VENDEDOR)+1 FROM VEN_VENDEDORES"))
            AlAbrir(Of frmAddVendedor)(Sub(f)
                                           codigo = f.txtCodigo.Text
                                           f.txtNombre.Text = "VENDEDOR MANTENIMIENTO"
                                           Pulsar(f, "Guardar")
                                       End Sub)
            Pulsar(lista, "Nuevo")
            Assert.Contains("Registro Guardado Exitosamente", Mensajes)
            Assert.Equal(siguiente, CInt(codigo))
            Assert.Equal("VENDEDOR MANTENIMIENTO", Valor("SELECT VEN_NOMBRE FROM VEN_VENDEDORES WHERE VEN_VENDEDOR='" & codigo & "'"))
            Pulsar(lista, "Refrescar")
            Enfocar(lista.GridView1, "VEN_VENDEDOR", codigo)
            AlAbrir(Of frmAddVendedor)(Sub(f)
                                           Assert.Equal("VENDEDOR MANTENIMIENTO", f.txtNombre.Text)
                                           f.txtNombre.Text = "VENDEDOR EDITADO"
                                           Pulsar(f, "Guardar")
                                       End Sub)
            Pulsar(lista, "Editar")
            Assert.Contains("Registro Actualizado Exitosamente", Mensajes)
            Assert.Equal("VENDEDOR EDITADO", Valor("SELECT VEN_NOMBRE FROM VEN_VENDEDORES WHERE VEN_VENDEDOR='" & codigo & "'"))
            Enfocar(lista.GridView1, "VEN_VENDEDOR", codigo)
            Dim cargado As String = Nothing
            AlAbrir(Of frmAddVendedor)(Sub(f)
                                           cargado = f.txtNombre.Text
                                           Pulsar(f, "Salir")
                                       End Sub)
            DobleClic(lista.grd)
            Assert.Equal("VENDEDOR EDITADO", cargado)
            Assert.True(Imprimir(lista))
            Enfocar(lista.GridView1, "VEN_VENDEDOR", codigo)
            Eliminar(lista)
            Assert.Equal(0, CInt(Valor("SELECT COUNT(*) FROM VEN_VENDEDORES WHERE VEN_VENDEDOR='" & codigo & "'")))
            Cerrar(principal, lista)
        Finally
            principal.Close()
            If codigo IsNot Nothing Then Ejecutar("DELETE FROM VEN_VENDEDORES WHERE VEN_VENDEDOR='" & codigo & "'")
        End Try
    End Sub

    ' ---- J07 Carriers ----
    <Fact>
    Public Sub Transportista_nuevo_se_guarda_con_el_codigo_siguiente_se_edita_y_se_elimina()
        Dim codigo As String = Nothing
        Dim principal = Usuario.Principal()
        Try
            Dim lista = Abrir(Of frmListtransportista)(principal, "Transportista")
            Assert.Equal(CInt(Valor("SELECT COUNT(*) FROM TRA_TRANSPORTISTAS WHERE CIA_CODIGO='01'")), lista.GridView1.RowCount)
            ' COALESCE gives 1 when company 01 has no carriers. Otherwise the code is, for
            ' example, 41 for a highest of 40.
            Dim siguiente = CInt(Valor("SELECT COALESCE(MAX(TRA_CODIGO)+1,1) FROM TRA_TRANSPORTISTAS WHERE CIA_CODIGO='01'"))
            AlAbrir(Of frmAddTransportista)(Sub(f)
                                                codigo = f.txtCodigo.Text
                                                f.txtNombre.Text = "CHOFER MANTENIMIENTO"
                                                f.txtBrevete.Text = "B-123"
                                                f.txtPlaca.Text = "ABC-123"
                                                Pulsar(f, "Guardar")
                                            End Sub)
            Pulsar(lista, "Nuevo")
            Assert.Contains("Registro Guardado Exitosamente", Mensajes)
            Assert.Equal(siguiente, CInt(codigo))
            Assert.Equal("ABC-123", Valor("SELECT TRA_NUMERO_PLACA FROM TRA_TRANSPORTISTAS WHERE CIA_CODIGO='01' AND TRA_CODIGO='" & codigo & "'"))
            Pulsar(lista, "Refrescar")
            Enfocar(lista.GridView1, "TRA_CODIGO", codigo)
            AlAbrir(Of frmAddTransportista)(Sub(f)
                                                Assert.Equal("CHOFER MANTENIMIENTO", f.txtNombre.Text)
                                                ' The plate is what gets edited here, so the
                                                ' following database check and the view pass read
                                                ' the plate, not the name.
                                                f.txtPlaca.Text = "XYZ-999"
                                                Pulsar(f, "Guardar")
                                            End Sub)
            Pulsar(lista, "Editar")
            Assert.Contains("Registro Actualizado Exitosamente", Mensajes)
            Assert.Equal("XYZ-999", Valor("SELECT TRA_NUMERO_PLACA FROM TRA_TRANSPORTISTAS WHERE CIA_CODIGO='01' AND TRA_CODIGO='" & codigo & "'"))
            Enfocar(lista.GridView1, "TRA_CODIGO", codigo)
            Dim cargado As String = Nothing
            AlAbrir(Of frmAddTransportista)(Sub(f)
                                                cargado = f.txtPlaca.Text
                                                Pulsar(f, "Salir")
                                            End Sub)
            DobleClic(lista.grd)
            Assert.Equal("XYZ-999", cargado)
            Assert.True(Imprimir(lista))
            Enfocar(lista.GridView1, "TRA_CODIGO", codigo)
            Eliminar(lista)
            Assert.Equal(0, CInt(Valor("SELECT COUNT(*) FROM TRA_TRANSPORTISTAS WHERE CIA_CODIGO='01' AND TRA_CODIGO='" & codigo & "'")))
            Cerrar(principal, lista)
        Finally
            principal.Close()
            If codigo IsNot Nothing Then Ejecutar("DELETE FROM TRA_TRANSPORTISTAS WHERE CIA_CODIGO='01' AND TRA_CODIGO='" & codigo & "'")
        End Try
    End Sub

    ' ---- J09 Product catalogue: Suministros ----
    <Fact>
    Public Sub Suministro_nuevo_se_guarda_con_el_codigo_siguiente_se_edita_y_se_elimina()
        ' A fresh family is inserted before the main window opens, so the family search inside the
        ' add form can find and pick it.
        Dim familia = Sufijo()
        Dim codigo As String = Nothing
        Ejecutar("INSERT INTO FAM_FAMILIAS (FAM_CODIGO,FAM_NOMBRE) VALUES ('" & familia & "','FAMILIA MANTENIMIENTO')")
        Dim principal = Usuario.Principal()
        Try
            Dim lista = Abrir(Of frmListProductos)(principal, "Suministros")
            ' Option index 2 is the filter whose rows are compared with the BOD_TIPO=0 count of
            ' company 01, after Refrescar reloads the grid.
            lista.opcOpciones.SelectedIndex = 2
            Pulsar(lista, "Refrescar")
            Assert.Equal(CInt(Valor("SELECT COUNT(*) FROM INV_INVENTARIO WHERE CIA_CODIGO='01' AND BOD_TIPO=0")), lista.GridView1.RowCount)
            Dim maximo = Valor("SELECT MAX(INV_CODIGO)+1 FROM INV_INVENTARIO WHERE CIA_CODIGO='01'")
            ' MAX+1 is DBNull when the company has no inventory, and the add form is then expected
            ' to propose 1.
            Dim siguiente = If(IsDBNull(maximo), 1, CInt(maximo))
            AlAbrir(Of frmAddProductos)(Sub(f)
                                            codigo = f.txtCodigo.Text
                                            Assert.True(f.chkSuministro.Checked)
                                            f.txtNombre.Text = "PAPEL MANTENIMIENTO"
                                            ' The unit "01" and then the new family are queued,
                                            ' each just before the search button that takes it.
                                            Elegir("01")
                                            f.btnBuscarUnidad.PerformClick()
                                            Elegir(familia)
                                            f.btnBuscarFamilia.PerformClick()
                                            f.txtPrecioVenta.Text = "12.5"
                                            Pulsar(f, "Guardar")
                                        End Sub)
            Pulsar(lista, "Nuevo")
            Assert.Contains("Registro Guardado Exitosamente", Mensajes)
            Assert.Equal(siguiente, CInt(codigo))
            Dim guardado = Filas("SELECT INV_NOMBRE,UNI_CODIGO,FAM_CODIGO,INV_PRECIO,BOD_TIPO FROM INV_INVENTARIO WHERE CIA_CODIGO='01' AND INV_CODIGO='" & codigo & "'").Rows(0)
            ' Values are formatted with the invariant culture, so the price reads "12.5" with a
            ' point whatever the machine's culture is.
            Assert.Equal({"PAPEL MANTENIMIENTO", "01", familia, "12.5", "0"}, guardado.ItemArray.Select(Function(v) Convert.ToString(v, Globalization.CultureInfo.InvariantCulture)).ToArray())
            Pulsar(lista, "Refrescar")
            Enfocar(lista.GridView1, "INV_CODIGO", codigo)
            AlAbrir(Of frmAddProductos)(Sub(f)
                                            Assert.Equal("PAPEL MANTENIMIENTO", f.txtNombre.Text)
                                            ' The edit form must show the family's name, which it
                                            ' can only take from FAM_FAMILIAS through the saved
                                            ' family code.
                                            Assert.Equal("FAMILIA MANTENIMIENTO", f.txtNomFamilia.Text)
                                            f.txtNombre.Text = "PAPEL EDITADO"
                                            Pulsar(f, "Guardar")
                                        End Sub)
            Pulsar(lista, "Editar")
            Assert.Contains("Registro Actualizado Exitosamente", Mensajes)
            Assert.Equal("PAPEL EDITADO", Valor("SELECT INV_NOMBRE FROM INV_INVENTARIO WHERE CIA_CODIGO='01' AND INV_CODIGO='" & codigo & "'"))
            Enfocar(lista.GridView1, "INV_CODIGO", codigo)
            Dim cargado As String = Nothing
            AlAbrir(Of frmAddProductos)(Sub(f)
                                            cargado = f.txtNombre.Text
                                            Pulsar(f, "Salir")
                                        End Sub)
            DobleClic(lista.grd)
            Assert.Equal("PAPEL EDITADO", cargado)
            Assert.True(Imprimir(lista))
            Enfocar(lista.GridView1, "INV_CODIGO", codigo)
            Eliminar(lista)
            Assert.Equal(0, CInt(Valor("SELECT COUNT(*) FROM INV_INVENTARIO WHERE CIA_CODIGO='01' AND INV_CODIGO='" & codigo & "'")))
            Cerrar(principal, lista)
        Finally
            principal.Close()
            If codigo IsNot Nothing Then Ejecutar("DELETE FROM INV_INVENTARIO WHERE CIA_CODIGO='01' AND INV_CODIGO='" & codigo & "'")
            ' The family is removed after the product that refers to it. This runs even when no
            ' product code was captured.
            Ejecutar("DELETE FROM FAM_FAMILIAS WHERE FAM_CODIGO='" & familia & "'")
        End Try
    End Sub

    ''' <summary>
    ''' A supply saved with an empty price field must be stored with price 0, with no message other
    ''' than the save confirmation.
    ''' </summary>
    <Fact>
    Public Sub Suministro_nuevo_sin_precio_de_venta_se_guarda_con_precio_cero()
        Dim familia = Sufijo()
        Dim codigo As String = Nothing
        Ejecutar("INSERT INTO FAM_FAMILIAS (FAM_CODIGO,FAM_NOMBRE) VALUES ('" & familia & "','FAMILIA SIN PRECIO')")
        Dim principal = Usuario.Principal()
        Try
            Dim lista = Abrir(Of frmListProductos)(principal, "Suministros")
            AlAbrir(Of frmAddProductos)(Sub(f)
                                            codigo = f.txtCodigo.Text
                                            f.txtNombre.Text = "PAPEL SIN PRECIO"
                                            Elegir("01")
                                            f.btnBuscarUnidad.PerformClick()
                                            Elegir(familia)
                                            f.btnBuscarFamilia.PerformClick()
                                            f.txtPrecioVenta.Text = ""
                                            Pulsar(f, "Guardar")
                                            ' When saving closed the form, it is already disposed.
                                            ' Otherwise Salir closes it so the handler can finish.
                                            If Not f.IsDisposed Then Pulsar(f, "Salir")
                                        End Sub)
            Pulsar(lista, "Nuevo")
            ' Exactly one message is allowed, so any warning about the empty price fails the test.
            Assert.Equal({"Registro Guardado Exitosamente"}, Mensajes.ToArray())
            Assert.Equal(0D, Valor("SELECT INV_PRECIO FROM INV_INVENTARIO WHERE CIA_CODIGO='01' AND INV_CODIGO='" & codigo & "'"))
        Finally
            principal.Close()
            If codigo IsNot Nothing Then Ejecutar("DELETE FROM INV_INVENTARIO WHERE CIA_CODIGO='01' AND INV_CODIGO='" & codigo & "'")
            Ejecutar("DELETE FROM FAM_FAMILIAS WHERE FAM_CODIGO='" & familia & "'")
        End Try
    End Sub

    ''' <summary>
    ''' Another row takes the proposed code while the add form is open. The form must move to the
    ''' next code on the first Guardar and save under it on the second, leaving the other row
    ''' intact.
    ''' </summary>
    <Fact>
    Public Sub Suministro_nuevo_cuyo_codigo_tomo_otro_recibe_el_siguiente_y_no_pisa_al_otro()
        Dim familia = Sufijo()
        Dim codigo As String = Nothing, asignado As String = Nothing
        Ejecutar("INSERT INTO FAM_FAMILIAS (FAM_CODIGO,FAM_NOMBRE) VALUES ('" & familia & "','FAMILIA CODIGO TOMADO')")
        Dim principal = Usuario.Principal()
        Try
            Dim lista = Abrir(Of frmListProductos)(principal, "Suministros")
            AlAbrir(Of frmAddProductos)(Sub(f)
                                            codigo = f.txtCodigo.Text
                                            ' This insert happens after the form has proposed its
                                            ' code. For example, the form shows 57, the foreign
                                            ' row takes 57, and the test expects its own supply at
                                            ' 58.
                                            Ejecutar("INSERT INTO INV_INVENTARIO (CIA_CODIGO,INV_CODIGO,INV_NOMBRE,UNI_CODIGO,BOD_TIPO,INV_PRECIO) VALUES ('01','" & codigo & "','PAPEL DE OTRO','01',0,3)")
                                            f.txtNombre.Text = "PAPEL PROPIO"
                                            Elegir("01")
                                            f.btnBuscarUnidad.PerformClick()
                                            Elegir(familia)
                                            f.btnBuscarFamilia.PerformClick()
                                            Pulsar(f, "Guardar")
                                            ' The code is read between the two saves, after the
                                            ' first Guardar has replaced the taken code.
                                            asignado = f.txtCodigo.Text
                                            Pulsar(f, "Guardar")
                                        End Sub)
            Pulsar(lista, "Nuevo")
            ' The replacement must be exactly one above the taken code.
            Assert.Equal(CInt(codigo) + 1, CInt(asignado))
            Assert.Contains("Registro Guardado Exitosamente", Mensajes)
            Assert.Equal("PAPEL DE OTRO", Valor("SELECT INV_NOMBRE FROM INV_INVENTARIO WHERE CIA_CODIGO='01' AND INV_CODIGO='" & codigo & "'"))
            Assert.Equal("PAPEL PROPIO", Valor("SELECT INV_NOMBRE FROM INV_INVENTARIO WHERE CIA_CODIGO='01' AND INV_CODIGO='" & asignado & "'"))
        Finally
            principal.Close()
            ' Both rows are deleted, the foreign one and the one the form saved. If a code was
            ' never captured, its place in the list is just empty.
            Ejecutar("DELETE FROM INV_INVENTARIO WHERE CIA_CODIGO='01' AND INV_CODIGO IN ('" & codigo & "','" & asignado & "')")
            Ejecutar("DELETE FROM FAM_FAMILIAS WHERE FAM_CODIGO='" & familia & "'")
        End Try
    End Sub

    ' ---- J23 Expenses register: Anular voids the expense itself, and Eliminar then deletes it alone ----
    <Fact>
    Public Sub Gasto_anulado_pasa_a_estado_A_sin_tocar_la_factura_ni_el_gasto_del_mismo_numero_y_se_elimina()
        ' The purchase rows share COM_NUMERO but differ in COM_SECUENCIA. For numero 9123456, the
        ' sequences are 9123456 and 91234561. An invoice with the same number is also created, to
        ' show that only the focused expense changes.
        Dim numero = Sufijo()
        Ejecutar("INSERT INTO COM_COMPRAS (CIA_CODIGO,COM_SECUENCIA,COM_NUMERO,PRO_NOMBRE,COM_TOTAL,COM_ESTADO,CXP_TIPO_DOCUMENTO) VALUES ('01'," & numero & ",'" & numero & "','PROVEEDOR A ANULAR',118,'V','FT')," &
                 "('01'," & numero & "1,'" & numero & "','OTRO PROVEEDOR',50,'V','FT')")
        Ejecutar("INSERT INTO FAC_FACTURAS (CIA_CODIGO,FAC_NUMERO,CLI_NOMBRE,FAC_TOTAL,FAC_ESTADO) VALUES ('01','" & numero & "','CLIENTE DE LA FACTURA',118,'V')")
        Dim principal = Usuario.Principal()
        Try
            Dim lista = Abrir(Of frmListGastos)(principal, "Registro Gastos")
            Enfocar(lista.GridView1, "COM_SECUENCIA", numero)
            ' This answer stays set for the Anular question. Eliminar later sets OK again and then
            ' restores Yes.
            Respuesta = DialogResult.OK
            Pulsar(lista, "Anular")
            Assert.Equal("A", Valor("SELECT COM_ESTADO FROM COM_COMPRAS WHERE CIA_CODIGO='01' AND COM_SECUENCIA=" & numero))
            ' The invoice with the same number keeps both its state and its customer name after
            ' the expense is voided.
            Assert.Equal({"V", "CLIENTE DE LA FACTURA"}, Filas("SELECT FAC_ESTADO,CLI_NOMBRE FROM FAC_FACTURAS WHERE CIA_CODIGO='01' AND FAC_NUMERO='" & numero & "'").Rows(0).ItemArray)
            Enfocar(lista.GridView1, "COM_SECUENCIA", numero)
            Eliminar(lista)
            ' The count is read as Long and compared with 0L, so both sides have the same type.
            Assert.Equal(0L, CLng(Valor("SELECT COUNT(*) FROM COM_COMPRAS WHERE CIA_CODIGO='01' AND COM_SECUENCIA=" & numero)))
            Assert.Equal("V", Valor("SELECT COM_ESTADO FROM COM_COMPRAS WHERE CIA_CODIGO='01' AND COM_SECUENCIA=" & numero & "1"))
        Finally
            principal.Close()
            ' Cleanup by COM_NUMERO removes both purchase rows at once, whatever state they ended
            ' in.
            Ejecutar("DELETE FROM COM_COMPRAS WHERE CIA_CODIGO='01' AND COM_NUMERO='" & numero & "'")
            Ejecutar("DELETE FROM FAC_FACTURAS WHERE CIA_CODIGO='01' AND FAC_NUMERO='" & numero & "'")
        End Try
    End Sub

    ' ---- J09: the supply list's own actions (its context items "Etiquetas" and "Generar Orden de Trabajo" are
    ' hidden in frmListProductos.Designer.vb, so the user is offered these two) ----
    <Fact>
    Public Sub Suministro_recibe_informacion_e_imagen_que_la_lista_muestra()
        ' The supply's code is used as text and as a number: otro is the next number, for example
        ' "9123457" after "9123456".
        Dim codigo = Sufijo()
        Dim imagen = IO.Path.Combine(IO.Path.GetTempPath(), "mant-" & codigo & ".png")
        ' A 4 by 4 PNG in the temp folder gives the image form a real file to store. The list's
        ' side panel then has something to load.
        Using bmp As New Bitmap(4, 4)
            bmp.Save(imagen, Drawing.Imaging.ImageFormat.Png)
        End Using
        Dim otro = CStr(CLng(codigo) + 1)
        ' The test inserts two supplies directly, so it does not depend on the add form. The
        ' second exists only so the focus can move away and back.
        Ejecutar("INSERT INTO INV_INVENTARIO (CIA_CODIGO,INV_CODIGO,INV_NOMBRE,UNI_CODIGO,INV_PRECIO,BOD_TIPO,USR_FECHA_INCLUSION,USR_USUARIO_INCLUSION) " &
                 "VALUES ('01','" & codigo & "','CARTULINA MANTENIMIENTO','01',1,0,LOCALTIMESTAMP,'ADMIN'),('01','" & otro & "','OTRO SUMINISTRO','01',1,0,LOCALTIMESTAMP,'ADMIN')")
        Dim principal = Usuario.Principal()
        Try
            Dim lista = Abrir(Of frmListProductos)(principal, "Suministros")
            lista.opcOpciones.SelectedIndex = 2
            Pulsar(lista, "Refrescar")
            Enfocar(lista.GridView1, "INV_CODIGO", codigo)

            ' "Adicionar Informacion" opens this form on the focused supply. The handler checks
            ' that the supply's name loaded and saves the notes text.
            AlAbrir(Of frmOtrosDatosTecnicos)(Sub(f)
                                                  Assert.Equal("CARTULINA MANTENIMIENTO", f.txtNombre.Text)
                                                  f.memOtrosDatos.Text = "GRAMAJE 300"
                                                  Pulsar(f, "Guardar")
                                              End Sub)
            Pulsar(lista, "Adicionar Informacion")
            Assert.Equal("GRAMAJE 300", Valor("SELECT INV_NOTAS FROM INV_INVENTARIO WHERE CIA_CODIGO='01' AND INV_CODIGO='" & codigo & "'"))

            Enfocar(lista.GridView1, "INV_CODIGO", codigo)
            ' The image form must carry the focused supply's code. The saved path is then checked
            ' in INV_RUTAFOTO.
            AlAbrir(Of frmAddImgProductos)(Sub(f)
                                               Assert.Equal(codigo, f.txtCodigo.Text)
                                               f.txtRuta.Text = imagen
                                               Pulsar(f, "Guardar")
                                           End Sub)
            Pulsar(lista, "Adicionar Imagen")
            Assert.Equal(imagen, Valor("SELECT INV_RUTAFOTO FROM INV_INVENTARIO WHERE CIA_CODIGO='01' AND INV_CODIGO='" & codigo & "'"))
            ' Focusing the other supply and then this one again makes the list show this row
            ' afresh, so the picture and notes checked next reflect what was saved.
            Enfocar(lista.GridView1, "INV_CODIGO", otro)
            Enfocar(lista.GridView1, "INV_CODIGO", codigo)
            Assert.NotNull(lista.picImagen.Image)
            Assert.Equal("GRAMAJE 300", lista.memOtrosDatos.Text)
        Finally
            principal.Close()
            Ejecutar("DELETE FROM INV_INVENTARIO WHERE CIA_CODIGO='01' AND INV_CODIGO IN ('" & codigo & "','" & otro & "')")
            ' File.Delete does not throw when the file is already gone, so cleanup works even if
            ' the image form removed or never used it.
            IO.File.Delete(imagen)
        End Try
    End Sub

    ' ---- Rules the jobs rest on ----
    <Fact>
    Public Sub Campos_obligatorios_vacios_se_rechazan_al_guardar_uno_nuevo_y_al_editar()
        Dim codigo = Sufijo()
        ' An existing carrier with every field filled gives the edit half of the test a record
        ' whose name can be blanked.
        Ejecutar("INSERT INTO TRA_TRANSPORTISTAS (CIA_CODIGO,TRA_CODIGO,TRA_NOMBRE,TRA_BREVETE,TRA_NUMERO_PLACA) VALUES ('01','" & codigo & "','CHOFER OBLIGATORIO','B-9','P-9')")
        Dim principal = Usuario.Principal()
        Try
            Dim lista = Abrir(Of frmListtransportista)(principal, "Transportista")
            Dim antes = CInt(Valor("SELECT COUNT(*) FROM TRA_TRANSPORTISTAS WHERE CIA_CODIGO='01'"))
            ' The value -1 means the handler never ran. Otherwise it holds the number of labels
            ' tagged "X" after the failed save.
            Dim marcas = -1
            AlAbrir(Of frmAddTransportista)(Sub(f)
                                                f.txtNombre.Text = "CHOFER SIN PLACA"
                                                f.txtBrevete.Text = "B-1"
                                                Pulsar(f, "Guardar")
                                                ' With only the plate left empty, exactly one label
                                                ' must carry the "X" mark.
                                                marcas = Todos(Of Label)(f).Where(Function(l) "X".Equals(l.Tag)).Count()
                                                Pulsar(f, "Salir")
                                            End Sub)
            Pulsar(lista, "Nuevo")
            Assert.Equal(1, marcas)
            Assert.Empty(Mensajes)
            Assert.Equal(antes, CInt(Valor("SELECT COUNT(*) FROM TRA_TRANSPORTISTAS WHERE CIA_CODIGO='01'")))

            Enfocar(lista.GridView1, "TRA_CODIGO", codigo)
            AlAbrir(Of frmAddTransportista)(Sub(f)
                                                ' The name is blanked on the existing carrier. The
                                                ' save must be refused, and Salir leaves without
                                                ' saving.
                                                f.txtNombre.Text = ""
                                                Pulsar(f, "Guardar")
                                                Pulsar(f, "Salir")
                                            End Sub)
            Pulsar(lista, "Editar")
            Assert.Equal({"Verifique los Campos con X"}, Mensajes.ToArray())
            Assert.Equal("CHOFER OBLIGATORIO", Valor("SELECT TRA_NOMBRE FROM TRA_TRANSPORTISTAS WHERE CIA_CODIGO='01' AND TRA_CODIGO='" & codigo & "'"))
        Finally
            principal.Close()
            Ejecutar("DELETE FROM TRA_TRANSPORTISTAS WHERE CIA_CODIGO='01' AND TRA_CODIGO='" & codigo & "'")
        End Try
    End Sub

    ''' <summary>frmAddClientesDireDespacho opened to edit ("E") loads the address named by the customer and the
    ''' address code (no list opens it so: the caller sets what frmListClientes sets, and the address code).</summary>
    <Fact>
    Public Sub Direccion_de_despacho_para_editar_carga_la_direccion_guardada()
        Dim cliente = "MD" & Sufijo()
        Dim numero = Sufijo()
        Ejecutar("INSERT INTO CLI_CLIENTES (CIA_CODIGO,CLI_CLIENTE,CLI_NOMBRE,CLI_DIRECCION,VEN_VENDEDOR) VALUES ('01','" & cliente & "','CLIENTE DIRECCIONES','AV. OFICINA','01')")
        Ejecutar("INSERT INTO CLI_DIRECCIONES (CIA_CODIGO,CLI_CODIGO,CLI_CODIGO_DIRECCION,CLI_DIRECCION,CLI_H_ATENCION) VALUES ('01','" & cliente & "'," & numero & ",'JR. ALMACEN 7','8 A 12')")
        Try
            ' Limpiar runs before the form is built, so Mensajes holds only what this form
            ' produces.
            Limpiar()
            ' The form is built the way the customer list would open it in edit mode, with the
            ' customer code in m_ModificaNro.
            Dim forma As New frmAddClientesDireDespacho With {.m_NuevoModifica = "E", .m_ModificaNro = cliente}
            ' The address code is set before Show, since the loading that Show triggers needs both
            ' the customer and the address to find the row.
            forma.txtCodigo.Text = numero
            Dim visto As String = Nothing
            ' The four loaded fields are joined with "|", for example "MD9123456|CLIENTE
            ' DIRECCIONES|JR. ALMACEN 7|8 A 12", so a single assert compares them all.
            AlAbrir(Of frmAddClientesDireDespacho)(Sub(f) visto = String.Join("|", f.txtCodigoCliente.Text, f.txtNombre.Text, f.txtDireccion.Text, f.txtHoraAtencion.Text))
            forma.Show()
            ' Esperar follows Show so the form's loading, and the handler reading its fields, can
            ' finish before the form is closed.
            Esperar()
            forma.Close()
            ' Loading must raise no message at all, not even an informational one.
            Assert.Empty(Mensajes)
            Assert.Equal(cliente & "|CLIENTE DIRECCIONES|JR. ALMACEN 7|8 A 12", visto)
        Finally
            ' No main window is opened in this test, so cleanup only removes the address and then
            ' its customer.
            Ejecutar("DELETE FROM CLI_DIRECCIONES WHERE CIA_CODIGO='01' AND CLI_CODIGO='" & cliente & "'")
            Ejecutar("DELETE FROM CLI_CLIENTES WHERE CIA_CODIGO='01' AND CLI_CLIENTE='" & cliente & "'")
        End Try
    End Sub

End Class
