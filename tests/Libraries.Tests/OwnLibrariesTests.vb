Imports Xunit
Imports clsOtros

''' <summary>
''' Pruebas de las librerias propias (Cdatos, clsOtros, clsLogin, clsFind) contra la base local.
''' Los formularios se muestran sin ShowDialog y se cierran en la misma prueba.
''' </summary>
Public Class OwnLibrariesTests

    Private Shared Function Control(Of T As Control)(ByVal Forma As Form, ByVal Nombre As String) As T
        ' Searches child containers too; a missing name throws IndexOutOfRangeException and a
        ' control of another type throws InvalidCastException.
        Return CType(Forma.Controls.Find(Nombre, True)(0), T)
    End Function

    <Fact>
    Public Sub Guardar_y_Actualizar_devuelven_1_si_ejecutan_y_otro_valor_si_la_sentencia_falla()
        Dim Datos As New Cdatos.clsAltasBajas
        ' A random eight-character suffix gives each run its own table, which the test creates and
        ' drops itself.
        Dim Tabla As String = "TST_ALTAS_" & Guid.NewGuid.ToString("N").Substring(0, 8)
        ' The second argument is given as plain numbers and as members of clsAltasBajas.BD and
        ' EnumLaTabla; the assertions need each of these to reach the same database where the
        ' table was created.
        Assert.Equal(1, Datos.Guardar("CREATE TABLE " & Tabla & " (TST_CODIGO VARCHAR(10) PRIMARY KEY, TST_NOMBRE VARCHAR(40))", 4))
        Try
            Assert.Equal(1, Datos.Guardar("INSERT INTO " & Tabla & " (TST_CODIGO, TST_NOMBRE) VALUES ('01','ROJO')", Cdatos.clsAltasBajas.BD.Sevilla))
            ' A duplicate key must make Guardar return something other than 1 instead of throwing,
            ' and an unknown column must do the same for Actualizar.
            Assert.NotEqual(1, Datos.Guardar("INSERT INTO " & Tabla & " (TST_CODIGO, TST_NOMBRE) VALUES ('01','REPETIDO')", 4))
            Assert.Equal(1, Datos.Actualizar("UPDATE " & Tabla & " SET TST_NOMBRE='AZUL' WHERE TST_CODIGO='01'", Cdatos.clsAltasBajas.EnumLaTabla.Comercializa))
            Assert.NotEqual(1, Datos.Actualizar("UPDATE " & Tabla & " SET TST_NO_EXISTE='X' WHERE TST_CODIGO='01'", 4))

            Dim ds As DataSet = Datos.Consultar("SELECT TST_CODIGO, TST_NOMBRE FROM " & Tabla, 3)
            Assert.Equal(1, ds.Tables(0).Rows.Count)
            Assert.Equal("AZUL", ds.Tables(0).Rows(0)("TST_NOMBRE").ToString)
        Finally
            Datos.Eliminar("DROP TABLE " & Tabla, 4)
        End Try
    End Sub

    <Fact>
    Public Sub generarCOD_da_1_en_tabla_vacia_y_el_siguiente_numero_en_tabla_con_datos()
        Dim Datos As New Cdatos.clsAltasBajas
        Dim Prox As New Cdatos.ClsProxConsecutivo
        Dim Tabla As String = "TST_CONSEC_" & Guid.NewGuid.ToString("N").Substring(0, 8)
        Assert.Equal(1, Datos.Guardar("CREATE TABLE " & Tabla & " (TST_CODIGO VARCHAR(10))", 4))
        Try
            ' On an empty table MAX gives NULL and generarCOD must return "1"; with '07' and '41'
            ' the greatest text is '41', so it returns "42".
            Assert.Equal("1", Prox.generarCOD("SELECT MAX(TST_CODIGO)+1 FROM " & Tabla))
            Datos.Guardar("INSERT INTO " & Tabla & " (TST_CODIGO) VALUES ('07')", 4)
            Datos.Guardar("INSERT INTO " & Tabla & " (TST_CODIGO) VALUES ('41')", 4)
            Assert.Equal("42", Prox.generarCOD("SELECT MAX(TST_CODIGO)+1 FROM " & Tabla))
        Finally
            Datos.Eliminar("DROP TABLE " & Tabla, 4)
        End Try
    End Sub

    <Fact>
    Public Sub TraerDataset_devuelve_las_filas_del_procedimiento_de_paquete()
        'Como frmSeleccionaEmpresaGuia: la sentencia y el "" del cursor de salida
        Dim ds As DataSet = New Cdatos.CDatos().TraerDataset("PKG_CONSULTA_ESTANDAR1.SP_LISTAR_ESTANDAR1", 1, "SELECT CIA_CODIGO,CIA_NOMBRE,CIA_DIRECCION FROM CIA_COMPANIAS WHERE CIA_CODIGO='01'", "")
        ' The WHERE on company 01 makes the cursor hold exactly one row.
        Assert.Equal(1, ds.Tables(0).Rows.Count)
        Assert.Equal("01", ds.Tables(0).Rows(0)("CIA_CODIGO").ToString)
    End Sub

    <Fact>
    Public Sub NumeroaLetras_escribe_el_importe_con_centimos_sobre_100()
        'Los formularios pasan el total con Format(valor, "###0.00#")
        Dim Letras As New NumeroaLetras
        ' Format with ###0.00# writes at least two decimals, so 100 becomes 100.00 and reads CON
        ' 00/100, and 1234.5 becomes 1234.50 and reads CON 50/100.
        Assert.Equal("CIENTO VEINTITRES CON 45/100", Letras.Letras(Format(123.45, "###0.00#")))
        Assert.Equal("CIEN CON 00/100", Letras.Letras(Format(100, "###0.00#")))
        Assert.Equal("MIL DOSCIENTOS TREINTA Y CUATRO CON 50/100", Letras.Letras(Format(1234.5, "###0.00#")))
        ' Before MIL, UNO is written UN, as in VEINTIUN MIL and CIENTO UN MIL, but a final 1 stays
        ' UNO, as in QUINIENTOS UNO.
        Assert.Equal("VEINTIUN MIL QUINIENTOS UNO CON 07/100", Letras.Letras(Format(21501.07, "###0.00#")))
        Assert.Equal("DOS MILLONES CIENTO UN MIL CON 99/100", Letras.Letras(Format(2101000.99, "###0.00#")))
    End Sub

    <Fact>
    Public Sub Login_rechaza_la_clave_errada_deja_reintentar_y_al_aceptar_abre_el_formulario_hasta_que_se_cierra()
        ' CodigoUsuario is shared state; clearing it first lets the test see that the wrong key
        ' left it empty.
        ClassOtros.m_ConeccionNet.CodigoUsuario = ""
        Dim Principal As New Form
        ' Principal is the form the login must show after a correct key; it stays hidden until
        ' then.
        Dim Login As New clsLogin.frmLogin(1, 0, Principal)
        Login.Show()
        Try
            Control(Of TextBox)(Login, "txtUsuario").Text = "ADMIN"
            Control(Of TextBox)(Login, "txtClave").Text = "ERRADA"
            Control(Of Button)(Login, "btnAceptar").PerformClick()
            ' A wrong key shows the message and keeps the login open with nothing else changed, so
            ' the user can try again.
            Assert.Equal("Clave incorrecta", Control(Of Label)(Login, "lblMensaje").Text)
            Assert.True(Login.Visible)
            Assert.False(Principal.Visible)
            Assert.Equal("", ClassOtros.m_ConeccionNet.CodigoUsuario)

            ' The local database must hold user ADMIN with key ADMIN and name ADMINISTRADOR.
            Control(Of TextBox)(Login, "txtClave").Text = "ADMIN"
            Control(Of Button)(Login, "btnAceptar").PerformClick()
            Assert.Equal("ADMIN", ClassOtros.m_ConeccionNet.CodigoUsuario)
            Assert.Equal("ADMINISTRADOR", ClassOtros.m_ConeccionNet.NombreUsuario)
            Assert.True(Principal.Visible)
            Assert.False(Login.Visible)

            ' Closing the main form must also dispose the login form.
            Principal.Close()
            Assert.True(Login.IsDisposed)
        Finally
            ' Whatever an assertion leaves open is disposed here.
            If Not Principal.IsDisposed Then Principal.Dispose()
            If Not Login.IsDisposed Then Login.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Compania_elegida_llena_m_CompaniaNet_y_cancelar_deja_el_codigo_vacio()
        Dim Datos As New Cdatos.clsAltasBajas
        ' Expected values are read straight from the database: company 01 and the newest exchange
        ' rate, which is the first row when ordered by TCA_FECHA descending.
        Dim Cia As DataRow = Datos.Consultar("SELECT CIA_NOMBRE, CIA_PERIODO FROM CIA_COMPANIAS WHERE CIA_CODIGO='01'", 4).Tables(0).Rows(0)
        Dim Tc As DataRow = Datos.Consultar("SELECT TCA_TIPOCAMBIO_COMPRA, TCA_TIPOCAMBIO_VENTA FROM TCA_TIPOS_CAMBIO ORDER BY TCA_FECHA DESC", 4).Tables(0).Rows(0)

        Dim Compania As New clsLogin.frmCompany
        Compania.Show()
        Try
            Dim grd As DataGridView = Control(Of DataGridView)(Compania, "grdCompanias")
            For Each Fila As DataGridViewRow In grd.Rows
                ' Setting CurrentCell selects the row of company 01, which btnAceptar then copies
                ' into m_CompaniaNet.
                If Fila.Cells(0).Value.ToString = "01" Then grd.CurrentCell = Fila.Cells(0)
            Next
            Control(Of Button)(Compania, "btnAceptar").PerformClick()
        Finally
            Compania.Dispose()
        End Try
        ' m_CompaniaNet is shared and outlives the disposed form, so it is checked afterwards.
        Assert.Equal("01", ClassOtros.m_CompaniaNet.Codigo)
        Assert.Equal(Cia("CIA_NOMBRE").ToString, ClassOtros.m_CompaniaNet.Nombre)
        Assert.Equal(Cia("CIA_PERIODO").ToString, ClassOtros.m_CompaniaNet.PeriodoNet)
        Assert.Equal(CDbl(Tc("TCA_TIPOCAMBIO_COMPRA")), ClassOtros.m_CompaniaNet.TC_Compra)
        Assert.Equal(CDbl(Tc("TCA_TIPOCAMBIO_VENTA")), ClassOtros.m_CompaniaNet.TC_Venta)

        Dim Cancelada As New clsLogin.frmCompany
        Cancelada.Show()
        Try
            ' Cancelling must reset Codigo to "", overwriting the company chosen above.
            Control(Of Button)(Cancelada, "btnCancelar").PerformClick()
        Finally
            Cancelada.Dispose()
        End Try
        Assert.Equal("", ClassOtros.m_CompaniaNet.Codigo)
    End Sub

    <Fact>
    Public Sub Busqueda_filtra_y_devuelve_la_fila_elegida_en_el_orden_de_las_columnas()
        Dim Busqueda As New clsFind.frmBusqueda
        ' The table, columns and condition are set before Show, and the grid is expected to be
        ' filled from them by then.
        Busqueda.m_Tablas = "CIA_COMPANIAS"
        Busqueda.m_Columnas = "CIA_CODIGO AS Codigo, CIA_NOMBRE AS Descripcion"
        Busqueda.m_Condicion = "CIA_CODIGO='01'"
        Busqueda.Show()
        Try
            Dim grd As DataGridView = Control(Of DataGridView)(Busqueda, "grdDatos")
            ' Each change of the filter text refilters the grid at once: NO EXISTE leaves no rows,
            ' and an empty filter brings back the one row the condition allows.
            Control(Of TextBox)(Busqueda, "txtFiltro").Text = "NO EXISTE"
            Assert.Equal(0, grd.Rows.Count)
            Control(Of TextBox)(Busqueda, "txtFiltro").Text = ""
            Assert.Equal(1, grd.Rows.Count)
            Assert.True(Busqueda.Cancelo)
            grd.CurrentCell = grd.Rows(0).Cells(0)
            Control(Of Button)(Busqueda, "btnAceptar").PerformClick()
        Finally
            Busqueda.Dispose()
        End Try
        ' The results are read after Dispose; ObtenerValorRetorno holds the chosen row's values in
        ' the order of m_Columnas, code first and then name.
        Assert.False(Busqueda.Cancelo)
        Assert.Equal("01", Busqueda.ObtenerValorRetorno()(0))
        Assert.Equal(New Cdatos.ClsObtenerValor().ObtenerValor("CIA_COMPANIAS", "CIA_NOMBRE", "CIA_CODIGO='01'"), Busqueda.ObtenerValorRetorno.GetValue(1))
    End Sub

End Class
