Imports PRD_ORDENTRABAJO
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports Xunit

''' <summary>Master data lists of the Mantenimiento page (families, units, sizes, brands, colours, models,
''' "comprension", document, payment and movement types, exchange rates, expenses), run from the ribbon.</summary>
Public Class TablasTests

    ''' <summary>
    ''' One shared generator supplies the random codes from Unico and the days from DiaLibre.
    ''' </summary>
    Private Shared ReadOnly Azar As New Random()

    ''' <summary>Ribbon item, Nuevo on its list, the add form filled by llenar (which gives back the code the form
    ''' shows) and saved, then Refrescar. Checks the program's message and that the list shows the code.</summary>
    Private Function Agregar(Of T As Form)(ByVal principal As frmPrincipal, ByVal boton As String, ByVal llenar As Func(Of T, String)) As String
        ' Opens the list from the ribbon and finds it with Hija under the same caption. The
        ' add-form handler is set before Nuevo is pressed, so it fills and saves the form when the
        ' form opens.
        Pulsar(principal, boton)
        Dim lista = Hija(principal, boton)
        ' Set inside the handler by llenar. It stays Nothing if the add form never opens.
        Dim codigo As String = Nothing
        AlAbrir(Of T)(Sub(f)
                          codigo = llenar(f)
                          Pulsar(f, "Guardar")
                      End Sub)
        Pulsar(lista, "Nuevo")
        Esperar()
        ' Refrescar reloads the list after the save, so Fila can find the new code among its rows.
        Pulsar(lista, "Refrescar")
        ' Mensajes is not cleared here, so the success message may come from an earlier save in
        ' the same test.
        Assert.Contains("Registro Guardado Exitosamente", Mensajes)
        Assert.True(Fila(lista, codigo) >= 0, "La lista no muestra " & codigo)
        Return codigo
    End Function

    ''' <summary>The row of the list's grid whose first column is the code (-1 when it is not shown).</summary>
    Private Function Fila(ByVal lista As Form, ByVal codigo As String) As Integer
        ' Reads column 0 of each row's DataRow. A Date value is compared as dd/MM/yyyy text, the
        ' form the exchange-rate tests pass; any other value is compared by ToString.
        Dim vista = DirectCast(Uno(Of GridControl)(lista, "grd").MainView, GridView)
        For i = 0 To vista.RowCount - 1
            Dim valor = vista.GetDataRow(i)(0)
            If (TypeOf valor Is Date AndAlso CDate(valor).ToString("dd/MM/yyyy") = codigo) OrElse valor.ToString() = codigo Then Return i
        Next
        Return -1
    End Function

    Private Sub Enfocar(ByVal lista As Form, ByVal codigo As String)
        ' Focuses the row Fila finds, so the list's Editar and Eliminar act on the record with
        ' that code.
        DirectCast(Uno(Of GridControl)(lista, "grd").MainView, GridView).FocusedRowHandle = Fila(lista, codigo)
    End Sub

    ''' <summary>A double-click on the list's grid, as the user gives it.</summary>
    Private Sub DobleClic(ByVal lista As Form)
        ' Takes the first DataGridView found inside the grd control. It calls Control's protected
        ' OnDoubleClick by reflection, which raises DoubleClick just as a user's double-click
        ' does.
        Dim tabla = Todos(Of DataGridView)(Uno(Of GridControl)(lista, "grd")).First()
        GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(tabla, {EventArgs.Empty})
    End Sub

    ''' <summary>The highest numeric code plus one: the code a new record of these lists must get.</summary>
    Private Function Siguiente(ByVal columna As String, ByVal tabla As String, Optional ByVal filtro As String = "") As String
        ' Computes in SQL the largest purely numeric code plus one; the regex leaves out codes
        ' that are not all digits, and an empty table gives 0 + 1 = 1. The numeric cast avoids
        ' text order: with codes 9 and 10 the result is 11, whereas a text MAX of "9" would give
        ' 10. filtro is appended as written, so it must begin with AND.
        Return CDec(Valor("SELECT COALESCE(MAX(CAST(" & columna & " AS numeric)),0)+1 FROM " & tabla & " WHERE " & columna & " ~ '^[0-9]+$'" & filtro)).ToString()
    End Function

    Private Function Unico(ByVal prefijo As String) As String
        ' A prefix followed by a random number from 10000 to 99998, since Next excludes its upper
        ' bound. This is used for lists where the user types the code.
        Return prefijo & Azar.Next(10000, 99999).ToString()
    End Function

    <Fact>
    Public Sub Familia_nueva_se_guarda_con_el_codigo_escrito_y_otra_nueva_con_ese_codigo_se_rechaza()
        Dim principal = Usuario.Principal()
        Try
            ' Family codes are typed by the user, so the test supplies a random one and gets back
            ' the same text.
            Dim codigo = Agregar(Of frmAddFamilias)(principal, "Familias", Function(f)
                                                                                 f.txtCodigo.Text = Unico("F")
                                                                                 f.txtNombre.Text = "FAMILIA DE PRUEBA"
                                                                                 Return f.txtCodigo.Text
                                                                             End Function)
            Assert.Equal("FAMILIA DE PRUEBA", Valor("SELECT FAM_NOMBRE FROM FAM_FAMILIAS WHERE FAM_CODIGO='" & codigo & "'"))
            ' A second add form is typed with the same code. Salir closes it after the refused
            ' save.
            AlAbrir(Of frmAddFamilias)(Sub(f)
                                           f.txtCodigo.Text = codigo
                                           f.txtNombre.Text = "OTRA FAMILIA"
                                           Pulsar(f, "Guardar")
                                           Pulsar(f, "Salir")
                                       End Sub)
            Pulsar(Hija(principal, "Familias"), "Nuevo")
            ' The duplicate must be refused, and the first record keeps the name it was saved
            ' with.
            Assert.Contains("El Codigo ya Existe", Mensajes)
            Assert.Equal("FAMILIA DE PRUEBA", Valor("SELECT FAM_NOMBRE FROM FAM_FAMILIAS WHERE FAM_CODIGO='" & codigo & "'"))
        Finally
            principal.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Unidad_nueva_se_guarda_en_la_compania_con_el_codigo_siguiente()
        Dim principal = Usuario.Principal()
        Try
            ' Units are numbered per company, so the next code is computed with the company
            ' filter.
            Dim proximo = Siguiente("UNI_CODIGO", "UNI_MEDIDA", " AND CIA_CODIGO='01'")
            Dim codigo = Agregar(Of frmAddUnidades)(principal, "Unidades", Function(f)
                                                                                 f.txtNombre.Text = "UNIDAD DE PRUEBA"
                                                                                 Return f.txtCodigo.Text
                                                                             End Function)
            ' The add form shows its code before saving. That code must equal the MAX plus one
            ' read just before.
            Assert.Equal(proximo, codigo)
            Assert.Equal("UNIDAD DE PRUEBA", Valor("SELECT UNI_NOMBRE FROM UNI_MEDIDA WHERE CIA_CODIGO='01' AND UNI_CODIGO='" & codigo & "'"))
        Finally
            principal.Close()
        End Try
    End Sub

    ''' <summary>Past code 9 the next code must still be a free one (MAX of the codes plus one).</summary>
    <Fact>
    Public Sub Talla_nueva_se_guarda_con_el_codigo_siguiente_tambien_pasado_el_diez()
        Dim principal = Usuario.Principal()
        Try
            ' Keeps adding sizes until the next code would pass 11, so at least one save lands on
            ' a two-digit code. For example, with 8 as the largest code the rounds add 9, 10 and
            ' 11, then stop because the next would be 12.
            Do
                ' Cleared each round so the success message that Agregar checks belongs to this
                ' round's save.
                Mensajes.Clear()
                Dim proximo = Siguiente("TAL_CODIGO", "TIP_TALLA")
                Dim codigo = Agregar(Of frmAddTalla)(principal, "Talla", Function(f)
                                                                             f.txtNombre.Text = "TALLA DE PRUEBA"
                                                                             Return f.txtCodigo.Text
                                                                         End Function)
                Assert.Equal(proximo, codigo)
                Assert.Equal("TALLA DE PRUEBA", Valor("SELECT TAL_NOMBRE FROM TIP_TALLA WHERE TAL_CODIGO='" & codigo & "'"))
            Loop While CDec(Siguiente("TAL_CODIGO", "TIP_TALLA")) <= 11
        Finally
            principal.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Marca_nueva_se_guarda_con_el_codigo_siguiente()
        Dim principal = Usuario.Principal()
        Try
            ' Brands follow the same MAX plus one rule as sizes, checked once.
            Dim proximo = Siguiente("MAR_CODIGO", "TIP_MARCA")
            Dim codigo = Agregar(Of frmAddMarca)(principal, "Marca", Function(f)
                                                                         f.txtNombre.Text = "MARCA DE PRUEBA"
                                                                         Return f.txtCodigo.Text
                                                                     End Function)
            Assert.Equal(proximo, codigo)
            Assert.Equal("MARCA DE PRUEBA", Valor("SELECT MAR_NOMBRE FROM TIP_MARCA WHERE MAR_CODIGO='" & codigo & "'"))
        Finally
            principal.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Color_nuevo_se_guarda_con_el_codigo_siguiente()
        Dim principal = Usuario.Principal()
        Try
            Dim proximo = Siguiente("COL_CODIGO", "TIP_COLOR")
            Dim codigo = Agregar(Of frmAddColor)(principal, "Color", Function(f)
                                                                         f.txtNombre.Text = "COLOR DE PRUEBA"
                                                                         Return f.txtCodigo.Text
                                                                     End Function)
            Assert.Equal(proximo, codigo)
            Assert.Equal("COLOR DE PRUEBA", Valor("SELECT COL_NOMBRE FROM TIP_COLOR WHERE COL_CODIGO='" & codigo & "'"))
        Finally
            principal.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Modelo_nuevo_se_guarda_con_el_codigo_siguiente()
        Dim principal = Usuario.Principal()
        Try
            ' Models follow the same MAX plus one rule, checked once.
            Dim proximo = Siguiente("MOD_CODIGO", "TIP_MODELO")
            Dim codigo = Agregar(Of frmAddModelo)(principal, "Modelo", Function(f)
                                                                           f.txtNombre.Text = "MODELO DE PRUEBA"
                                                                           Return f.txtCodigo.Text
                                                                       End Function)
            Assert.Equal(proximo, codigo)
            Assert.Equal("MODELO DE PRUEBA", Valor("SELECT MOD_NOMBRE FROM TIP_MODELO WHERE MOD_CODIGO='" & codigo & "'"))
        Finally
            principal.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Comprension_nueva_se_guarda_con_el_codigo_siguiente()
        Dim principal = Usuario.Principal()
        Try
            ' Comprension codes live in TIP_OTROS1 and follow the same MAX plus one rule.
            Dim proximo = Siguiente("OTR_CODIGO", "TIP_OTROS1")
            Dim codigo = Agregar(Of frmAddComprension)(principal, "Comprension", Function(f)
                                                                                     f.txtNombre.Text = "COMPRENSION DE PRUEBA"
                                                                                     Return f.txtCodigo.Text
                                                                                 End Function)
            Assert.Equal(proximo, codigo)
            Assert.Equal("COMPRENSION DE PRUEBA", Valor("SELECT OTR_NOMBRE FROM TIP_OTROS1 WHERE OTR_CODIGO='" & codigo & "'"))
        Finally
            principal.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Tipo_de_documento_nuevo_se_guarda_con_el_codigo_escrito()
        Dim principal = Usuario.Principal()
        Try
            Dim codigo = Agregar(Of frmAddTipoDoc)(principal, "Tipo de Documento", Function(f)
                                                                                       ' Document type codes are typed by the user, as
                                                                                       ' family codes are.
                                                                                       f.txtCodigo.Text = Unico("D")
                                                                                       f.txtNombre.Text = "DOCUMENTO DE PRUEBA"
                                                                                       Return f.txtCodigo.Text
                                                                                   End Function)
            Assert.Equal("DOCUMENTO DE PRUEBA", Valor("SELECT DOC_NOMBRE FROM TIP_DOCUMENTO WHERE DOC_CODIGO='" & codigo & "'"))
        Finally
            principal.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Tipo_de_pago_nuevo_se_guarda_con_el_codigo_siguiente()
        Dim principal = Usuario.Principal()
        Try
            Dim proximo = Siguiente("FAC_TIPOPAGO", "TIP_TIPO_PAGO")
            ' The form's caption is captured while the form is open, to check that it is the add
            ' form.
            Dim titulo As String = Nothing
            Dim codigo = Agregar(Of frmAddTipoPago)(principal, "Tipo de Pago", Function(f)
                                                                                   titulo = f.Text
                                                                                   f.txtNombre.Text = "PAGO DE PRUEBA"
                                                                                   Return f.txtCodigo.Text
                                                                               End Function)
            Assert.Equal("Adiciona Tipo de Pago", titulo)
            Assert.Equal(proximo, codigo)
            Assert.Equal("PAGO DE PRUEBA", Valor("SELECT FAC_NOMBRETIPOPAGO FROM TIP_TIPO_PAGO WHERE FAC_TIPOPAGO='" & codigo & "'"))
        Finally
            principal.Close()
        End Try
    End Sub

    ''' <summary>The movement type (Entrada/Salida) is saved, and editing the name keeps it.</summary>
    <Fact>
    Public Sub Tipo_de_movimiento_de_salida_se_guarda_y_al_editarlo_sigue_de_salida()
        Dim principal = Usuario.Principal()
        Try
            ' rdTipo index 1 must be stored as S, as the query after the save checks.
            Dim codigo = Agregar(Of frmAddTipoMovimiento)(principal, "Tipo de Movimiento", Function(f)
                                                                                               f.txtCodigo.Text = Unico("M")
                                                                                               f.txtNombre.Text = "SALIDA DE PRUEBA"
                                                                                               f.rdTipo.SelectedIndex = 1
                                                                                               Return f.txtCodigo.Text
                                                                                           End Function)
            Assert.Equal("S", Valor("SELECT TIP_TIPO FROM INV_TIPOMOVINVENTARIO WHERE TIP_CODIGO='" & codigo & "'"))
            Dim lista = Hija(principal, "Tipo de Movimiento")
            ' The edit form is opened by focusing the saved code and pressing Editar. Only the
            ' name is changed, so the stored type must still read S.
            Enfocar(lista, codigo)
            AlAbrir(Of frmAddTipoMovimiento)(Sub(f)
                                                 f.txtNombre.Text = "SALIDA CAMBIADA"
                                                 Pulsar(f, "Guardar")
                                             End Sub)
            Pulsar(lista, "Editar")
            Assert.Contains("Registro Actualizado Exitosamente", Mensajes)
            Assert.Equal("S", Valor("SELECT TIP_TIPO FROM INV_TIPOMOVINVENTARIO WHERE TIP_CODIGO='" & codigo & "'"))
        Finally
            principal.Close()
        End Try
    End Sub

    ''' <summary>A day with no rate yet, far enough ahead not to become the session's current rate.</summary>
    Private Function DiaLibre() As Date
        Do
            ' A random day within 3600 days of a fixed far-off start. It is retried until the
            ' table holds no rate for that day.
            Dim dia = New Date(2090, 1, 1).AddDays(Azar.Next(0, 3600))
            ' The day enters the query as yyyy-MM-dd text. Zero rows means the day is free.
            If Valor("SELECT COUNT(*) FROM TCA_TIPOS_CAMBIO WHERE TCA_FECHA='" & dia.ToString("yyyy-MM-dd") & "'") = 0 Then Return dia
        Loop
    End Function

    ''' <summary>
    ''' Adds a rate for dia and returns the rate list, which the callers use for editing and
    ''' deleting.
    ''' </summary>
    Private Function AgregarTipoCambio(ByVal principal As frmPrincipal, ByVal dia As Date) As Form
        Agregar(Of frmAddTipoCambio)(principal, "Tipo de Cambio", Function(f)
                                                                      f.dtpFecha.Value = dia
                                                                      f.txtCompra.Text = "3.71"
                                                                      f.txtVenta.Text = "3.75"
                                                                      ' Returns the day as dd/MM/yyyy, the text Fila
                                                                      ' matches against a Date in the first column.
                                                                      Return dia.ToString("dd/MM/yyyy")
                                                                  End Function)
        Return Hija(principal, "Tipo de Cambio")
    End Function

    <Fact>
    Public Sub Tipo_de_cambio_nuevo_se_guarda_para_su_dia()
        Dim principal = Usuario.Principal()
        Try
            Dim dia = DiaLibre()
            AgregarTipoCambio(principal, dia)
            Dim fila = Filas("SELECT TCA_TIPOCAMBIO_COMPRA,TCA_TIPOCAMBIO_VENTA FROM TCA_TIPOS_CAMBIO WHERE TCA_FECHA='" & dia.ToString("yyyy-MM-dd") & "'").Rows(0)
            ' The stored rates must equal the texts typed: 3.71 for purchase and 3.75 for sale.
            Assert.Equal(3.71D, CDec(fila(0)))
            Assert.Equal(3.75D, CDec(fila(1)))
        Finally
            principal.Close()
        End Try
    End Sub

    ''' <summary>The list hands the date over as text, both to the edit form and to the delete.</summary>
    <Fact>
    Public Sub Tipo_de_cambio_se_edita_y_se_elimina_por_su_dia()
        Dim principal = Usuario.Principal()
        Try
            Dim dia = DiaLibre()
            Dim lista = AgregarTipoCambio(principal, dia)
            Dim donde = " FROM TCA_TIPOS_CAMBIO WHERE TCA_FECHA='" & dia.ToString("yyyy-MM-dd") & "'"
            Dim compra As String = Nothing
            Enfocar(lista, dia.ToString("dd/MM/yyyy"))
            AlAbrir(Of frmAddTipoCambio)(Sub(f)
                                             ' Captures the purchase rate the edit form loaded. It
                                             ' proves the list handed over the right day.
                                             compra = f.txtCompra.Text
                                             f.txtVenta.Text = "3.80"
                                             Pulsar(f, "Guardar")
                                         End Sub)
            Pulsar(lista, "Editar")
            Assert.Equal(3.71D, CDec(compra))
            Assert.Contains("Registro Actualizado Exitosamente", Mensajes)
            Assert.Equal(3.8D, CDec(Valor("SELECT TCA_TIPOCAMBIO_VENTA" & donde)))

            ' Set to OK before Eliminar; the test then expects the confirmation question among the
            ' messages and the row to be gone.
            Respuesta = DialogResult.OK
            Enfocar(lista, dia.ToString("dd/MM/yyyy"))
            Pulsar(lista, "Eliminar")
            Assert.Contains("Esta seguro de eliminar el registro?", Mensajes)
            Assert.Equal(0L, CLng(Valor("SELECT COUNT(*)" & donde)))
        Finally
            principal.Close()
        End Try
    End Sub

    ' ---- Rules the lists share, tried on the colour list ----

    <Fact>
    Public Sub Color_se_edita_con_Editar_y_con_doble_clic_cargando_el_registro()
        Dim principal = Usuario.Principal()
        Try
            Dim codigo = Agregar(Of frmAddColor)(principal, "Color", Function(f)
                                                                         f.txtNombre.Text = "COLOR A EDITAR"
                                                                         Return f.txtCodigo.Text
                                                                     End Function)
            Dim lista = Hija(principal, "Color")
            ' Collects the name each edit form loaded, one entry per opening.
            Dim cargado As New List(Of String)
            Enfocar(lista, codigo)
            AlAbrir(Of frmAddColor)(Sub(f)
                                        cargado.Add(f.txtNombre.Text)
                                        f.txtNombre.Text = "COLOR EDITADO"
                                        Pulsar(f, "Guardar")
                                    End Sub)
            Pulsar(lista, "Editar")
            ' The row is focused again before the second edit, this time opened by double-click.
            Enfocar(lista, codigo)
            AlAbrir(Of frmAddColor)(Sub(f)
                                        cargado.Add(f.txtNombre.Text)
                                        f.txtNombre.Text = "COLOR EDITADO DOS VECES"
                                        Pulsar(f, "Guardar")
                                    End Sub)
            DobleClic(lista)
            Esperar()
            ' The second opening must load the name saved by the first edit. Both saves must
            ' report success, and the second name must be the one stored.
            Assert.Equal({"COLOR A EDITAR", "COLOR EDITADO"}, cargado)
            Assert.Equal(2, Mensajes.Where(Function(m) m = "Registro Actualizado Exitosamente").Count())
            Assert.Equal("COLOR EDITADO DOS VECES", Valor("SELECT COL_NOMBRE FROM TIP_COLOR WHERE COL_CODIGO='" & codigo & "'"))
        Finally
            principal.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Color_eliminado_tras_confirmar_sale_de_la_tabla_y_Cerrar_cierra_la_lista()
        Dim principal = Usuario.Principal()
        Try
            Dim codigo = Agregar(Of frmAddColor)(principal, "Color", Function(f)
                                                                         f.txtNombre.Text = "COLOR A ELIMINAR"
                                                                         Return f.txtCodigo.Text
                                                                     End Function)
            Dim lista = Hija(principal, "Color")
            ' Set before Eliminar, so the confirmation is answered with OK.
            Respuesta = DialogResult.OK
            Enfocar(lista, codigo)
            Pulsar(lista, "Eliminar")
            Pulsar(lista, "Refrescar")
            Assert.Contains("Esta seguro de eliminar el registro?", Mensajes)
            Assert.Equal(0L, CLng(Valor("SELECT COUNT(*) FROM TIP_COLOR WHERE COL_CODIGO='" & codigo & "'")))
            ' After Refrescar, the deleted code must no longer appear in the list.
            Assert.Equal(-1, Fila(lista, codigo))
            Pulsar(lista, "Cerrar")
            ' Cerrar must remove the list from the main window's MDI children.
            Assert.DoesNotContain(lista, principal.MdiChildren)
        Finally
            principal.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Color_sin_nombre_no_se_guarda_y_el_campo_queda_marcado()
        Dim principal = Usuario.Principal()
        Try
            Pulsar(principal, "Color")
            Dim lista = Hija(principal, "Color")
            Dim codigo As String = Nothing
            ' Captured inside the handler, because the form is closed before the assertions run.
            Dim abierta As Boolean
            Dim marcas As Integer
            AlAbrir(Of frmAddColor)(Sub(f)
                                        codigo = f.txtCodigo.Text
                                        f.txtNombre.Text = ""
                                        Pulsar(f, "Guardar")
                                        abierta = f.Visible
                                        ' Counts visible labels reading X, the marks beside
                                        ' missing fields. Only the name is empty, so exactly one
                                        ' must show.
                                        marcas = Todos(Of Label)(f).Where(Function(l) l.Visible AndAlso l.Text = "X").Count()
                                        Pulsar(f, "Salir")
                                    End Sub)
            Pulsar(lista, "Nuevo")
            Esperar()
            Assert.True(abierta)
            Assert.Equal(1, marcas)
            ' The code shown by the form must never have been saved.
            Assert.Equal(0L, CLng(Valor("SELECT COUNT(*) FROM TIP_COLOR WHERE COL_CODIGO='" & codigo & "'")))
        Finally
            principal.Close()
        End Try
    End Sub

    ' ---- Expenses register: its own add form, states and print ----

    Private Function AgregarGasto(ByVal principal As frmPrincipal) As String
        ' Fills the expense form with fixed values and a random document number. It returns the
        ' sequence the form shows, which Agregar then looks for in the list.
        Return Agregar(Of frmAddCompras)(principal, "Registro Gastos", Function(f)
                                                                           f.txtSerie.Text = "001"
                                                                           f.txtNumero.Text = Unico("")
                                                                           f.txtRuc.Text = "20100000001"
                                                                           f.txtNomProveedor.Text = "PROVEEDOR DE GASTOS"
                                                                           f.txtMotivo.Text = "MOVILIDAD"
                                                                           f.txtSubTotal.Text = "100"
                                                                           f.txtIGV.Text = "18"
                                                                           ' The total of 118 is the subtotal of 100 plus the
                                                                           ' IGV of 18.
                                                                           f.txtTotal.Text = "118"
                                                                           f.cboTipoDoc.EditValue = "FT"
                                                                           f.cboMoneda.EditValue = "S"
                                                                           Return f.txtSecuencia.Text
                                                                       End Function)
    End Function

    <Fact>
    Public Sub Gasto_nuevo_se_guarda_con_la_secuencia_siguiente()
        Dim principal = Usuario.Principal()
        Try
            ' COM_SECUENCIA is cast to text so the regex in Siguiente can test it.
            Dim proximo = Siguiente("COM_SECUENCIA::text", "COM_COMPRAS", " AND CIA_CODIGO='01'")
            Dim secuencia = AgregarGasto(principal)
            Assert.Equal(proximo, secuencia)
            Dim fila = Filas("SELECT PRO_NOMBRE,COM_TOTAL,CXP_TIPO_DOCUMENTO,COM_MONEDA FROM COM_COMPRAS WHERE CIA_CODIGO='01' AND COM_SECUENCIA=" & secuencia).Rows(0)
            ' The four stored values are compared as text, so the total must read exactly "118".
            Assert.Equal({"PROVEEDOR DE GASTOS", "118", "FT", "S"}, fila.ItemArray.Select(Function(v) v.ToString()).ToArray())
        Finally
            principal.Close()
        End Try
    End Sub

    ''' <summary>Only an expense in state V (valid) opens for editing.</summary>
    <Fact>
    Public Sub Gasto_recien_guardado_se_edita_desde_la_lista()
        Dim principal = Usuario.Principal()
        Try
            Dim secuencia = AgregarGasto(principal)
            Dim lista = Hija(principal, "Registro Gastos")
            Dim cargado As String = Nothing
            Enfocar(lista, secuencia)
            AlAbrir(Of frmAddCompras)(Sub(f)
                                          cargado = f.txtNomProveedor.Text
                                          f.txtNomProveedor.Text = "PROVEEDOR CORREGIDO"
                                          Pulsar(f, "Guardar")
                                      End Sub)
            ' Editar opens the focused expense, which was just saved in state V, and the handler
            ' changes only its supplier name.
            Pulsar(lista, "Editar")
            Assert.Equal("PROVEEDOR DE GASTOS", cargado)
            Assert.Contains("Registro Actualizado Exitosamente", Mensajes)
            Assert.Equal("PROVEEDOR CORREGIDO", Valor("SELECT PRO_NOMBRE FROM COM_COMPRAS WHERE CIA_CODIGO='01' AND COM_SECUENCIA=" & secuencia))
        Finally
            principal.Close()
        End Try
    End Sub

    ''' <summary>An active expense is refused; a voided one (state A, set here in the table) is asked about and
    ''' deleted.</summary>
    <Fact>
    Public Sub Gasto_activo_no_se_elimina_y_anulado_si()
        Dim principal = Usuario.Principal()
        Try
            Dim secuencia = AgregarGasto(principal)
            Dim lista = Hija(principal, "Registro Gastos")
            ' Set first, so the active expense must be refused even though a confirmation would be
            ' answered OK.
            Respuesta = DialogResult.OK
            Enfocar(lista, secuencia)
            Pulsar(lista, "Eliminar")
            Assert.Contains("El Registro se Encuentra Activo, se debe primero ANULAR ", Mensajes)
            Assert.Equal(1L, CLng(Valor("SELECT COUNT(*) FROM COM_COMPRAS WHERE CIA_CODIGO='01' AND COM_SECUENCIA=" & secuencia)))

            ' State A is written straight to the table. Refrescar then reloads the list so the
            ' focused row carries the new state.
            Ejecutar("UPDATE COM_COMPRAS SET COM_ESTADO='A' WHERE CIA_CODIGO='01' AND COM_SECUENCIA=" & secuencia)
            Pulsar(lista, "Refrescar")
            Enfocar(lista, secuencia)
            Pulsar(lista, "Eliminar")
            Assert.Contains("Esta seguro de eliminar el registro?", Mensajes)
            Assert.Equal(0L, CLng(Valor("SELECT COUNT(*) FROM COM_COMPRAS WHERE CIA_CODIGO='01' AND COM_SECUENCIA=" & secuencia)))
        Finally
            principal.Close()
        End Try
    End Sub

    ''' <summary>Imprimir on the expenses list opens the report window (not the grid preview).</summary>
    <Fact>
    Public Sub Gasto_se_imprime_en_la_ventana_de_reportes()
        Dim principal = Usuario.Principal()
        Try
            Dim secuencia = AgregarGasto(principal)
            Dim lista = Hija(principal, "Registro Gastos")
            Dim reporte As Integer
            Dim numero As String = Nothing
            Enfocar(lista, secuencia)
            ' Reads the report number and document number the report window was opened with, then
            ' closes the window.
            AlAbrir(Of frmImpReporte)(Sub(f)
                                          reporte = f.m_NroReporte
                                          numero = f.xnumero
                                          f.Close()
                                      End Sub)
            ' Messages from adding the expense are cleared, so the Assert.Empty below sees only
            ' those from printing.
            Mensajes.Clear()
            Pulsar(lista, "Imprimir")
            Esperar()
            Assert.Empty(Mensajes)
            ' Printing must open report 3, with the expense's sequence as its number.
            Assert.Equal(3, reporte)
            Assert.Equal(secuencia, numero)
        Finally
            principal.Close()
        End Try
    End Sub

End Class
