Imports System.Configuration
Imports System.Data.OracleClient
Imports Xunit

''' <summary>
''' Pruebas del stand-in de System.Data.OracleClient: sentencias del programa, tal como las arma, contra la base
''' local (PostgreSQL). Cada prueba usa su propia compania de prueba y borra lo que deja.
''' </summary>
Public Class OracleClientTests

    ''' <summary>
    ''' Every helper and test opens its own connection from the Oracle entry of the configuration
    ''' file's connection strings.
    ''' </summary>
    Private Shared Function Conexion() As OracleConnection
        Return New OracleConnection(ConfigurationManager.ConnectionStrings("Oracle").ConnectionString)
    End Function

    ''' <summary>
    ''' Returns the rows affected; the Using disposes the connection even when the statement throws,
    ''' as it does in the duplicate-key test.
    ''' </summary>
    Private Shared Function Ejecutar(ByVal Sql As String) As Integer
        Using cnn As OracleConnection = Conexion()
            cnn.Open()
            Return New OracleCommand(Sql, cnn).ExecuteNonQuery()
        End Using
    End Function

    ''' <summary>
    ''' The connection is left closed for Fill to open, and only the first table of the result is
    ''' returned.
    ''' </summary>
    Private Shared Function Consultar(ByVal Sql As String) As DataTable
        Dim ds As New DataSet
        Using cnn As OracleConnection = Conexion()
            Call New OracleDataAdapter(Sql, cnn).Fill(ds)
        End Using
        Return ds.Tables(0)
    End Function

    ''' <summary>
    ''' Values are pasted into the text as the form does; SYSDATE reaches the server as
    ''' LOCALTIMESTAMP(0) through Traducir.
    ''' </summary>
    Private Shared Function InsertBodega(ByVal Codigo As String, ByVal Nombre As String, ByVal Cia As String) As String
        ' frmAddBodega.btnGuardar
        Return "INSERT INTO BOD_BODEGAS ( BOD_BODEGA, BOD_NOMBRE, USR_FECHA_INCLUSION,USR_USUARIO_INCLUSION,CIA_CODIGO ) VALUES ('" & Codigo & "','" & Nombre & "',SYSDATE,'ADMIN','" & Cia & "')"
    End Function

    <Fact>
    Public Sub Alta_de_bodega_con_SYSDATE_se_lista_con_parametro_CIA_CODIGO()
        ' Each test works on its own company code, T1 to T6, and deletes it before and after, so
        ' leftovers from a failed run or from another test do not change the counts.
        Ejecutar("DELETE FROM BOD_BODEGAS WHERE CIA_CODIGO='T1'")
        Try
            Assert.Equal(1, Ejecutar(InsertBodega("01", "CENTRAL", "T1")))

            ' frmListBodegas.CargarDatos
            Dim ds As New DataSet
            Using cnn As OracleConnection = Conexion()
                Dim da As New OracleDataAdapter("SELECT BOD_BODEGA,BOD_NOMBRE FROM BOD_BODEGAS WHERE CIA_CODIGO=:CIA_CODIGO", cnn)
                ' The parameter is named without the colon; Traducir turns :CIA_CODIGO into @ora0.
                da.SelectCommand.Parameters.AddWithValue("CIA_CODIGO", "T1")
                da.Fill(ds)
            End Using
            Dim t As DataTable = ds.Tables(0)
            ' Column names must come back in upper case, because the program reads them by those
            ' names.
            Assert.Equal({"BOD_BODEGA", "BOD_NOMBRE"}, t.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName).ToArray())
            Assert.Equal(1, t.Rows.Count)
            Assert.Equal("CENTRAL", t.Rows(0)("BOD_NOMBRE"))

            ' frmAddBodega.LoadDatos
            Dim fila As DataRow = Consultar("SELECT * FROM  BOD_BODEGAS WHERE BOD_BODEGA='01' AND CIA_CODIGO='T1'").Rows(0)
            ' The row stamped by SYSDATE must be within two minutes of the test machine's clock.
            Assert.InRange(CDate(fila("USR_FECHA_INCLUSION")), Date.Now.AddMinutes(-2), Date.Now.AddMinutes(2))
        Finally
            Ejecutar("DELETE FROM BOD_BODEGAS WHERE CIA_CODIGO='T1'")
        End Try
    End Sub

    <Fact>
    Public Sub MAX_de_un_codigo_de_texto_mas_1_da_el_numero_siguiente()
        Ejecutar("DELETE FROM BOD_BODEGAS WHERE CIA_CODIGO='T2'")
        Try
            Ejecutar(InsertBodega("01", "CENTRAL", "T2"))
            Ejecutar(InsertBodega("07", "TIENDA", "T2"))
            ' frmAddBodega.frmAddBodega_Load
            Dim Valor As Object = Consultar("SELECT MAX(BOD_BODEGA)+1 FROM BOD_BODEGAS WHERE CIA_CODIGO='T2'").Rows(0)(0)
            Assert.IsType(Of Decimal)(Valor)
            Assert.Equal(8D, Valor)
        Finally
            Ejecutar("DELETE FROM BOD_BODEGAS WHERE CIA_CODIGO='T2'")
        End Try
    End Sub

    <Fact>
    Public Sub DELETE_sin_FROM_con_parametros_borra_solo_la_fila_indicada()
        Ejecutar("DELETE FROM BOD_BODEGAS WHERE CIA_CODIGO='T3'")
        Try
            Ejecutar(InsertBodega("01", "CENTRAL", "T3"))
            Ejecutar(InsertBodega("02", "TIENDA", "T3"))
            ' frmListBodegas.EliminarDatos
            Using cnn As OracleConnection = Conexion()
                ' Traducir adds the missing FROM and names the placeholders @ora0 and @ora1 in
                ' order of first use; only bodega 01 is deleted, leaving 02.
                Dim cmdDel As New OracleCommand("DELETE BOD_BODEGAS WHERE BOD_BODEGA=:BOD_BODEGA AND CIA_CODIGO=:CIA_CODIGO", cnn)
                cmdDel.Parameters.AddWithValue("BOD_BODEGA", "01")
                cmdDel.Parameters.AddWithValue("CIA_CODIGO", "T3")
                cnn.Open()
                Assert.Equal(1, cmdDel.ExecuteNonQuery())
            End Using
            Dim t As DataTable = Consultar("SELECT BOD_BODEGA FROM BOD_BODEGAS WHERE CIA_CODIGO='T3'")
            Assert.Equal("02", Assert.Single(t.Rows.Cast(Of DataRow)).Item(0))
        Finally
            Ejecutar("DELETE FROM BOD_BODEGAS WHERE CIA_CODIGO='T3'")
        End Try
    End Sub

    <Fact>
    Public Sub Certificado_con_fecha_dd_mm_yyyy_y_fechas_vacias_guarda_la_fecha_y_NULL()
        Ejecutar("DELETE FROM CCALIDAD WHERE CIA_CODIGO='T4'")
        Try
            ' frmAddCertificadoCalidad.btnGuardar, with the delivery and production dates left empty
            Assert.Equal(1, Ejecutar("INSERT INTO CCALIDAD ( CIA_CODIGO, NROCC,FECHA,CLI_CLIENTE,INV_CODIGO,PRO_NUMERO,CANTIDAD,FECHA_ENTREGA,FECHA_PRODUCCION, USR_FECHA_INCLUSION,USR_USUARIO_INCLUSION ) " &
                "VALUES ('T4',1,'03/11/2024','C01','P01',5,10,'','',SYSDATE,'ADMIN')"))
            ' frmAddCertificadoCalidad.LoadDatos
            Dim fila As DataRow = Consultar("SELECT * FROM CCALIDAD WHERE CIA_CODIGO='T4' AND NROCC=1").Rows(0)
            ' '03/11/2024' is read day first, as 3 November 2024; each '' becomes NULL through
            ' Traducir, and CANTIDAD comes back as a Decimal.
            Assert.Equal(New Date(2024, 11, 3), fila("FECHA"))
            Assert.Equal(DBNull.Value, fila("FECHA_ENTREGA"))
            Assert.Equal(10D, fila("CANTIDAD"))
        Finally
            Ejecutar("DELETE FROM CCALIDAD WHERE CIA_CODIGO='T4'")
        End Try
    End Sub

    <Fact>
    Public Sub Tipo_de_cambio_guardado_con_fecha_se_halla_y_se_borra_con_la_fecha_en_texto()
        Dim Fecha As New Date(1999, 2, 1)
        ' The text '01/02/1999' compared with the date column is read day first, so it matches
        ' Fecha, 1 February 1999.
        Ejecutar("DELETE FROM TCA_TIPOS_CAMBIO WHERE TCA_FECHA='01/02/1999'")
        Try
            Using cnn As OracleConnection = Conexion()
                ' frmAddTipoCambio.btnGuardar: the rates come as the text boxes' text
                Dim cmd As New OracleCommand("INSERT INTO TCA_TIPOS_CAMBIO (TCA_FECHA,TCA_TIPOCAMBIO_COMPRA,TCA_TIPOCAMBIO_VENTA) VALUES (:fecha,:compra,:venta)", cnn)
                ' The date goes as a Date, but the rates go as strings that must be stored as
                ' numbers: 3.75 is read back below as a Decimal.
                cmd.Parameters.AddWithValue("fecha", Fecha)
                cmd.Parameters.AddWithValue("compra", "3.70")
                cmd.Parameters.AddWithValue("venta", "3.75")
                cnn.Open()
                Assert.Equal(1, cmd.ExecuteNonQuery())
            End Using

            ' frmAddEntradas: the date edit's text, day first
            Dim t As DataTable = Consultar("SELECT TCA_TIPOCAMBIO_VENTA,TCA_TIPOCAMBIO_COMPRA FROM TCA_TIPOS_CAMBIO WHERE TCA_FECHA='01/02/1999'")
            Assert.Equal(3.75D, Assert.Single(t.Rows.Cast(Of DataRow)).Item("TCA_TIPOCAMBIO_VENTA"))

            ' frmListTipoCambio.EliminarDatos: the key is the grid cell's text
            Using cnn As OracleConnection = Conexion()
                Dim com As New OracleCommand("DELETE TCA_TIPOS_CAMBIO WHERE TCA_FECHA=:fecha", cnn)
                ' The key is text with a time part, as a grid cell shows a date; it must still
                ' match the single row.
                com.Parameters.AddWithValue("fecha", "01/02/1999 0:00:00")
                cnn.Open()
                Assert.Equal(1, com.ExecuteNonQuery())
            End Using
        Finally
            Ejecutar("DELETE FROM TCA_TIPOS_CAMBIO WHERE TCA_FECHA='01/02/1999'")
        End Try
    End Sub

    <Fact>
    Public Sub Secuencia_de_factura_toma_la_serie_con_SUBSTR_desde_0()
        Ejecutar("DELETE FROM FAC_FACTURAS WHERE CIA_CODIGO='T5'")
        Try
            For Each Numero As String In {"0010041", "0010042", "0020099"}
                Ejecutar("INSERT INTO FAC_FACTURAS (CIA_CODIGO, FAC_NUMERO, FAC_TIPO_DOCUMENTO) VALUES ('T5','" & Numero & "','NV')")
            Next
            Ejecutar("INSERT INTO FAC_FACTURAS (CIA_CODIGO, FAC_NUMERO, FAC_TIPO_DOCUMENTO) VALUES ('T5','0010050','FT')")
            ' frmAddFacturas.5 for a sales note (NV) of series 001
            Dim t As DataTable = Consultar("SELECT MAX(SUBSTR(FAC_NUMERO,4,7))+1 AS Secuencia FROM FAC_FACTURAS WHERE " &
                "CIA_CODIGO='T5' AND FAC_TIPO_DOCUMENTO='" & "NV" & "' AND SUBSTR(FAC_NUMERO,0,3)='001'")
            ' Oracle's SUBSTR treats start 0 as 1, so SUBSTR(FAC_NUMERO,0,3) is the series '001'
            ' and SUBSTR(FAC_NUMERO,4,7) is the rest. The NV rows of series 001 give '0041' and
            ' '0042', so 42+1 is 43. 0020099 belongs to another series and 0010050 is an FT.
            Assert.Equal(43D, t.Rows(0)("Secuencia"))
        Finally
            Ejecutar("DELETE FROM FAC_FACTURAS WHERE CIA_CODIGO='T5'")
        End Try
    End Sub

    <Fact>
    Public Sub Procedimiento_de_paquete_devuelve_las_filas_de_su_cursor()
        ' frmSeleccionaEmpresaGuia.LoadCia through CDatos.TraerDataset: the values go in order, unnamed
        Dim ds As New DataSet
        Using cnn As OracleConnection = Conexion()
            Dim cmd As New OracleCommand("PKG_CONSULTA_ESTANDAR1.SP_LISTAR_ESTANDAR1", cnn)
            cmd.CommandType = CommandType.StoredProcedure
            ' The first value is the statement the procedure runs; the second is the "" sent where
            ' the output cursor goes.
            cmd.Parameters.Add(New OracleParameter With {.Value = "SELECT CIA_CODIGO,CIA_NOMBRE,CIA_DIRECCION FROM CIA_COMPANIAS "})
            cmd.Parameters.Add(New OracleParameter With {.Value = ""})
            Call New OracleDataAdapter(cmd).Fill(ds)
        End Using
        ' Fill must yield exactly one table, and it must hold company 01 with a non-empty name,
        ' which the local database is expected to have.
        Dim t As DataTable = Assert.Single(ds.Tables.Cast(Of DataTable))
        Dim fila As DataRow = t.Select("CIA_CODIGO='01'").Single()
        Assert.False(String.IsNullOrEmpty(fila("CIA_NOMBRE").ToString()))
    End Sub

    <Fact>
    Public Sub Error_del_servidor_llega_como_OracleException()
        Ejecutar("DELETE FROM BOD_BODEGAS WHERE CIA_CODIGO='T6'")
        Try
            Ejecutar(InsertBodega("01", "CENTRAL", "T6"))
            Dim ex As OracleException = Assert.Throws(Of OracleException)(Sub() Ejecutar(InsertBodega("01", "OTRA", "T6")))
            Assert.Equal(1, ex.Code)
        Finally
            Ejecutar("DELETE FROM BOD_BODEGAS WHERE CIA_CODIGO='T6'")
        End Try
    End Sub

End Class
