Imports clsOtros.ClassOtros
Public Class frmAddEntradas
    Dim dts As DataSet
    Dim tabla As New DataTable
    Dim fila As DataRow
    Dim data As DataTable
    ''' <summary>
    ''' Turns a MAX(...)+1 query into the next number. It is used for both the entry number and the
    ''' detail line numbers.
    ''' </summary>
    Dim ProxConsecutivo As New Cdatos.ClsProxConsecutivo
    Dim ObtenerValor As New Cdatos.ClsObtenerValor
    ''' <summary>
    ''' Runs every query and statement on this form. The calls treat a return value of 1 as success.
    ''' </summary>
    Dim objCdatos As New Cdatos.clsAltasBajas
    ''' <summary>
    ''' Valida(Me) returns 1 when a mandatory field on the form is empty. The user is then told to
    ''' check the fields marked with X.
    ''' </summary>
    Dim ValidaObligatorio As New Controles.clsValidaObligatorio
    
    ''Variables del grid
    Dim TempoEnt As DataTable
    ''' <summary>
    ''' Scratch row reused by the load loops. Each pass assigns a fresh NewRow to it before the row
    ''' is added.
    ''' </summary>
    Dim TempColumEnt As DataRow

    ''' <summary>
    ''' Holds "N" for a new entry or "E" to show an existing one. It must be set before the form
    ''' loads, because Load reads it only once.
    ''' </summary>
    Public m_NuevoModifica As String = ""
    ''' <summary>
    ''' Entry number to display in "E" mode. Load copies it into txtNroEntrada, which every later
    ''' query uses.
    ''' </summary>
    Public m_ModificaNro As String = ""

    ''' <summary>
    ''' Property over m_NuevoModifica. Setting either the property or the public field has the same
    ''' effect.
    ''' </summary>
    Property NuevoModifica() As String
        Get
            Return m_NuevoModifica
        End Get
        Set(ByVal Value As String)
            m_NuevoModifica = Value
        End Set
    End Property

    Property ModificaNro() As String
        Get
            Return m_ModificaNro
        End Get
        Set(ByVal Value As String)
            m_ModificaNro = Value
        End Set
    End Property
    
    ''' <summary>
    ''' Runs when the form opens. CrearTemporal must run first, because LoadDatos and LoadDetalle
    ''' add rows to TempoEnt. Mode "N" takes the next entry number from MAX(ENT_NUMERO)+1 for the
    ''' company and pads it to three digits: a maximum of 41 gives "042", and 1234 stays as it is.
    ''' Mode "E" shows ModificaNro, disables saving and loads the stored entry. Any other mode value
    ''' leaves the form empty.
    ''' </summary>
    Private Sub frmAddEntradas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Registro de Entradas"
        Dim ds As New DataSet
        Dim Inicio As Integer = 1
        CrearTemporal()
        If m_NuevoModifica = "N" Then
            ' The exchange rate is assigned after the date. The company's sale rate is therefore
            ' what txtTipoCambio holds once a new entry opens, whatever a date-change lookup
            ' wrote.
            dtpFechaFac.Text = Date.Now()
            Dim sqlProx = "SELECT MAX(ENT_NUMERO)+1 FROM ENT_ENTRADAS WHERE CIA_CODIGO='" & m_CompaniaNet.Codigo & "'"
            txtNroEntrada.Text = ProxConsecutivo.GenerarCOD(sqlProx).PadLeft(3, "0"c)
            txtTipoCambio.Text = m_CompaniaNet.TC_Venta
            txtNroEntrada.Enabled = False
            btnGuardar.Enabled = True
        ElseIf m_NuevoModifica = "E" Then
            txtNroEntrada.Text = ModificaNro
            txtNroEntrada.Enabled = False
            btnGuardar.Enabled = False
            LoadDatos()
        End If

    End Sub

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        ' Disposing closes the form without saving anything.
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Opens the generic lookup on suppliers. The returned values come back in the order of
    ''' m_Columnas. If the user cancels, the text boxes are left untouched.
    ''' </summary>
    Private Sub btnProveedor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProveedor.Click
        Dim F As New clsFind.frmBusqueda
        F.m_Tablas = "PRO_PROVEEDOR"
        F.m_Condicion = ""
        F.m_Columnas = "PRO_CODIGO AS Codigo,PRO_NOMBRE AS Descripcion,PRO_DIRECCION as Direccion"
        F.ShowDialog()
        If F.Cancelo = False Then
            txtCodProveedor.Text = F.ObtenerValorRetorno()(0)
            txtNomProveedor.Text = F.ObtenerValorRetorno()(1)
            txtNroGuia.Text = F.ObtenerValorRetorno()(2)
        End If
        F.Dispose()
    End Sub

    Private Sub btnBodega_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBodega.Click
        Dim F As New clsFind.frmBusqueda
        F.m_Tablas = "BOD_BODEGAS"
        F.m_Condicion = ""
        F.m_Columnas = "BOD_BODEGA AS Codigo,BOD_NOMBRE AS Descripcion"
        F.ShowDialog()
        If F.Cancelo = False Then
            txtCodBodega.Text = F.ObtenerValorRetorno()(0)
            txtNomBodega.Text = F.ObtenerValorRetorno()(1)
        End If
        F.Dispose()
    End Sub


    ''' <summary>
    ''' Bound to btnTipoMovi. It lists only movement types whose TIP_TIPO is 'E'.
    ''' </summary>
    Private Sub btnDireDespacho_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTipoMovi.Click
        Dim F As New clsFind.frmBusqueda
        F.m_Tablas = "INV_TIPOMOVINVENTARIO"
        F.m_Condicion = "TIP_TIPO='E' "
        F.m_Columnas = "TIP_CODIGO AS Codigo,TIP_DESCRIPCION AS Descripcion"
        F.ShowDialog()
        If F.Cancelo = False Then
            txtCodTipoMovi.Text = F.ObtenerValorRetorno()(0)
            txtNomMovi.Text = F.ObtenerValorRetorno()(1)
        End If
        F.Dispose()
    End Sub
    ''' <summary>
    ''' Lists only purchase orders whose ORD_ESTADO is 'V'. Choosing one fills the header and
    ''' appends its lines through LoadOrdenCompra.
    ''' </summary>
    Private Sub BuscarOrdenCompra()
        Dim F As New clsFind.frmBusqueda
        F.m_Tablas = "VIS_CONSUL_ORDENCOMPRA"
        F.m_Condicion = "ORD_ESTADO='V'"
        F.m_Columnas = "ORD_NUMERO AS Codigo,ORD_FECHA AS Fecha,PRO_NOMBRE AS Descripcion,ORD_FECHA_ENTREGA AS Entrega"
        F.ShowDialog()
        If F.Cancelo = False Then
            txtOrdenCompra.Text = F.ObtenerValorRetorno()(0)
            LoadOrdenCompra()
        End If
        F.Dispose()
    End Sub

    ''' <summary>
    ''' Doubles each single quote so the text can sit inside a quoted SQL literal: "O'Brien" becomes
    ''' "O''Brien". Nothing becomes an empty string.
    ''' </summary>
    Private Function SqlTexto(ByVal valor As String) As String
        If valor Is Nothing Then Return ""
        Return valor.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Saves the header, and on a new entry also the detail lines. Amounts come from the total text
    ''' boxes filled by CalcularMontos, with empty text read as 0. A lookup on company and entry
    ''' number chooses between update and insert.
    ''' </summary>
    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Dim c As Integer = 0
        Dim SubTotal As Double = 0
        Dim Descuento As Double = 0
        Dim Impuesto As Double = 0
        Dim Total As Double = 0
        Dim ds As New DataSet
        SubTotal = NZ(txtSubTotalMN.Text, 0)
        Descuento = NZ(txtDescuentoMN.Text, 0)
        Impuesto = NZ(txtImpuestoMN.Text, 0)
        Total = NZ(txtTotalMN.Text, 0)
      
        ' An empty supplier becomes "NA" before both statements are built and before validation
        ' runs. The header therefore always carries a supplier code.
        If txtCodProveedor.Text = "" Then
            txtCodProveedor.Text = "NA"
        Else
        End If


        ' Both statements are built in full before the lookup. Only one of them runs.
        Dim UpdateCab = "UPDATE ENT_ENTRADAS SET ENT_FACTURA='" & SqlTexto(txtNroFactura.Text.Trim) & "',ORD_NUMERO='" & SqlTexto(txtOrdenCompra.Text.Trim) & "',PRO_CODIGO='" & txtCodProveedor.Text.Trim & "',BOD_BODEGA='" & txtCodBodega.Text.Trim & "',ENT_FECHA='" & dtpFecha.Text.Trim & "',ENT_COSTO=" & SubTotal & ",ENT_OBSERVACION='" & SqlTexto(txtObservacion.Text.Trim) & "',ENT_TIPOCAMBIO=" & NZ(txtTipoCambio.Text.Trim, 0) & ",TIP_CODIGO='" & txtCodTipoMovi.Text & "',ENT_IMPUESTO=" & Impuesto & ",ENT_DESCUENTO=" & Descuento & ",ENT_GUIA='" & SqlTexto(txtNroGuia.Text.Trim) & "',USR_FECHA_MODIFICACION=SYSDATE,USR_USUARIO_MODIFICACION='" & m_ConeccionNet.CodigoUsuario & "' WHERE CIA_CODIGO='" & m_CompaniaNet.Codigo & "' AND ENT_NUMERO=" & txtNroEntrada.Text.Trim & ""
        Dim InsertCab = "INSERT INTO ENT_ENTRADAS ( CIA_CODIGO, ENT_NUMERO,ENT_FACTURA,ORD_NUMERO,PRO_CODIGO, BOD_BODEGA,ENT_FECHA,ENT_COSTO,ENT_OBSERVACION,ENT_TIPOCAMBIO, TIP_CODIGO,ENT_IMPUESTO,ENT_DESCUENTO,ENT_GUIA,USR_FECHA_INCLUSION,USR_USUARIO_INCLUSION ) VALUES ('" & m_CompaniaNet.Codigo & "','" & txtNroEntrada.Text.Trim & "','" & SqlTexto(txtNroFactura.Text.Trim) & "','" & SqlTexto(txtOrdenCompra.Text.Trim) & "','" & txtCodProveedor.Text.Trim & "','" & txtCodBodega.Text.Trim & "','" & dtpFecha.Text.Trim & "'," & SubTotal & ",'" & SqlTexto(txtObservacion.Text.Trim) & "'," & NZ(txtTipoCambio.Text.Trim, 0) & ",'" & txtCodTipoMovi.Text.Trim & "'," & Impuesto & "," & Descuento & ",'" & SqlTexto(txtNroGuia.Text.Trim) & "',SYSDATE,'" & m_ConeccionNet.CodigoUsuario & "')"
        Dim SqlBus = "SELECT ENT_NUMERO FROM ENT_ENTRADAS WHERE CIA_CODIGO='" & m_CompaniaNet.Codigo & "' AND ENT_NUMERO=" & txtNroEntrada.Text.Trim & ""
        Try
            ' Exactly one matching row takes the update path. Any other row count takes the insert
            ' path.
            ds = objCdatos.Consultar(SqlBus, 4)
            If ds.Tables(0).Rows.Count = 1 Then
                If ValidaObligatorio.Valida(Me) = 1 Then
                    Msgx.Mensaje("Verifique los Campos con X")
                    Exit Sub
                Else
                    ' The update branch rewrites only the ENT_ENTRADAS row. Detail lines are
                    ' written only in the insert branch.
                    If objCdatos.Actualizar(UpdateCab, 4) = 1 Then
                        Msgx.Mensaje("Registro Actualizado Exitosamente")
                        OBJ.LIMPIA(Me)
                    Else
                        Msgx.Mensaje("Error al Actualizar el Registro")
                        Exit Sub
                    End If
                End If
            Else

                ' In the insert branch, failed validation returns without a message.
                If ValidaObligatorio.Valida(Me) = 1 Then
                    Exit Sub
                Else
                    ' The header is inserted first. GuardarDetalle then writes the lines using the
                    ' same entry number.
                    If objCdatos.Guardar(InsertCab, 4) = 1 Then
                        If GuardarDetalle() = True Then
                            Msgx.Mensaje("Registro Guardado Exitosamente")
                            OBJ.LIMPIA(Me)
                        Else
                            ' The header goes too, so the form stays open to save both again.
                            objCdatos.Actualizar("DELETE FROM ENT_ENTRADAS WHERE CIA_CODIGO=:CIA AND ENT_NUMERO=:NUMERO", 4, New OracleClient.OracleParameter("CIA", m_CompaniaNet.Codigo), New OracleClient.OracleParameter("NUMERO", txtNroEntrada.Text.Trim))
                            Msgx.Mensaje("Error al Guardar el Registro")
                            Exit Sub
                        End If
                    Else
                        Msgx.Mensaje("Error al Guardar el Registro")
                        Exit Sub
                    End If
                End If
            End If
            ' Reached only on success, because every failure path exits earlier. A failed save
            ' therefore keeps the form open with its data.
            Me.Dispose()
        Catch ex As Exception
            ' Any exception from the lookup or the saves is shown here, and the form stays open.
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds one INSERT per grid line and hands the whole list to GuardarTodo in a single call. An
    ''' empty grid shows a message, and Exit Function then returns False, the Boolean default.
    ''' </summary>
    Function GuardarDetalle() As Boolean

        If Me.GridView1.RowCount = 0 Then
            Msgx.Mensaje("No hay ningun registro en el detalle")
            Exit Function
        End If

        Dim FilaBus As DataRow

        ' The focused row is used only to reach its DataTable, TempoEnt. The lines are then read
        ' from that table by index.
        FilaBus = Me.GridView1.GetDataRow(GridView1.FocusedRowHandle())
        Dim i As Integer
        Dim SQL As String
        Dim Sentencias As New List(Of String)
        Try
            ' The lines are saved together, so each takes the company's next number plus its index.
            Dim Consecutivo As Decimal = CDec(ProxConsecutivo.generarCOD("SELECT MAX(ENT_CONSECUTIVO)+1 FROM ENT_DETALLE WHERE CIA_CODIGO='" & m_CompaniaNet.Codigo & "'"))
            Me.GridView1.MoveFirst()

            For i = 0 To GridView1.RowCount - 1
                SQL = ("INSERT INTO ENT_DETALLE ( CIA_CODIGO, ENT_NUMERO,INV_CODIGO,ENT_CANTIDAD,ENT_COSTO,ENT_TOTAL,ENT_CONSECUTIVO) VALUES ('" & m_CompaniaNet.Codigo & "'," & NZ(txtNroEntrada.Text.Trim, 0) & ",'" & SqlTexto(FilaBus.Table.Rows(i).Item("INV_CODIGO").ToString) & "'," & _
                      NZ(FilaBus.Table.Rows(i).Item("ENT_CANTIDAD"), 0) & "," & _
                            NZ(FilaBus.Table.Rows(i).Item("ENT_COSTO"), 0) & ",'" & _
                            NZ(FilaBus.Table.Rows(i).Item("ENT_TOTAL"), 0) & "'," & _
                            (Consecutivo + i) & ")")

                Sentencias.Add(SQL)

            Next
            ' True only when GuardarTodo reports 1. Any other result is returned to btnGuardar as
            ' a failed detail save.
            Return objCdatos.GuardarTodo(Sentencias) = 1
        Catch ex As Exception
            MsgBox(ex.Message)
            Return (False)
        End Try
    End Function
    ''' <summary>
    ''' Loads the header for company and entry number, but only when exactly one row matches. The
    ''' supplier, movement type and warehouse names are looked up separately by code. Amounts are
    ''' shown with "###0.00", so 1234.5 appears as "1234.50". LoadDetalle then recalculates the
    ''' subtotal, tax and total from the lines.
    ''' </summary>
    Private Sub LoadDatos()
        Dim ds As New DataSet
        Dim SqlBus As String
        Try
            SqlBus = "SELECT * FROM ENT_ENTRADAS WHERE CIA_CODIGO='" & m_CompaniaNet.Codigo & "' AND ENT_NUMERO=" & txtNroEntrada.Text.Trim & ""
            ds = New DataSet
            ds = objCdatos.Consultar(SqlBus, 4)
            If ds.Tables(0).Rows.Count = 1 Then
                ' The stored exchange rate is assigned after the date. Whatever a date-change
                ' lookup wrote is then replaced by the saved rate.
                dtpFechaFac.Text = NSV(ds.Tables(0).Rows(0)("ENT_FECHA"), "")
                txtNroFactura.Text = NSV(ds.Tables(0).Rows(0)("ENT_FACTURA"), "")
                txtOrdenCompra.Text = NSV(ds.Tables(0).Rows(0)("ORD_NUMERO"), "")
                txtNroGuia.Text = NSV(ds.Tables(0).Rows(0)("ENT_GUIA"), "")
                txtCodProveedor.Text = NSV(ds.Tables(0).Rows(0)("PRO_CODIGO"), "")
                txtNomProveedor.Text = ObtenerValor.ObtenerValor("PRO_PROVEEDOR", "PRO_NOMBRE", "CIA_CODIGO='" & m_CompaniaNet.Codigo & "' AND PRO_CODIGO='" & txtCodProveedor.Text.Trim & "'")
                txtCodTipoMovi.Text = NSV(ds.Tables(0).Rows(0)("TIP_CODIGO"), "")
                txtNomMovi.Text = ObtenerValor.ObtenerValor("INV_TIPOMOVINVENTARIO", "TIP_DESCRIPCION", "TIP_TIPO='E' AND TIP_CODIGO='" & txtCodTipoMovi.Text.Trim & "'")
                txtTipoCambio.Text = NSV(ds.Tables(0).Rows(0)("ENT_TIPOCAMBIO"), "")
                txtSubTotalMN.Text = Format(NZ(ds.Tables(0).Rows(0)("ENT_COSTO"), 0), "###0.00")
                txtDescuentoMN.Text = Format(NZ(ds.Tables(0).Rows(0)("ENT_DESCUENTO"), 0), "###0.00")
                txtImpuestoMN.Text = Format(NZ(ds.Tables(0).Rows(0)("ENT_IMPUESTO"), 0), "###0.00")
                txtCodBodega.Text = NSV(ds.Tables(0).Rows(0)("BOD_BODEGA"), "")
                txtNomBodega.Text = ObtenerValor.ObtenerValor("BOD_BODEGAS", "BOD_NOMBRE", "CIA_CODIGO='" & m_CompaniaNet.Codigo & "' AND BOD_BODEGA='" & txtCodBodega.Text.Trim & "'")
                txtObservacion.Text = NSV(ds.Tables(0).Rows(0)("ENT_OBSERVACION"), "")

                LoadDetalle()

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the saved lines. The inner join to INV_INVENTARIO drops any line whose item no longer
    ''' exists. The left join to UNI_MEDIDA can leave the unit name blank. Rows are copied into
    ''' TempoEnt, and the stored ENT_PORC_DESC goes into its ORD_PORC_DESC column.
    ''' </summary>
    Private Sub LoadDetalle()
        Dim ds As New DataSet
        Dim SqlBus As String
        Try
            SqlBus = "SELECT A.INV_CODIGO,A.ENT_CANTIDAD,B.INV_NOMBRE,C.UNI_NOMBRE,A.ENT_TOTAL,A.ENT_COSTO,A.ENT_PORC_DESC,A.ORD_NUMERO FROM ENT_DETALLE A INNER JOIN INV_INVENTARIO B ON A.CIA_CODIGO=B.CIA_CODIGO AND A.INV_CODIGO=B.INV_CODIGO LEFT JOIN UNI_MEDIDA C ON C.CIA_CODIGO=B.CIA_CODIGO AND C.UNI_CODIGO=B.UNI_CODIGO WHERE A.CIA_CODIGO='" & m_CompaniaNet.Codigo & "' AND A.ENT_NUMERO=" & txtNroEntrada.Text.Trim & ""
            ds = New DataSet
            ds = objCdatos.Consultar(SqlBus, 4)

            For i As Integer = 0 To ds.Tables(0).Rows.Count - 1

                TempColumEnt = TempoEnt.NewRow
                TempColumEnt("INV_CODIGO") = ds.Tables(0).Rows(i).Item("INV_CODIGO").ToString
                TempColumEnt("INV_NOMBRE") = ds.Tables(0).Rows(i).Item("INV_NOMBRE").ToString
                TempColumEnt("UNI_NOMBRE") = ds.Tables(0).Rows(i).Item("UNI_NOMBRE").ToString
                TempColumEnt("ENT_CANTIDAD") = NZ(ds.Tables(0).Rows(i).Item("ENT_CANTIDAD").ToString, 0)
                TempColumEnt("ENT_COSTO") = NZ(ds.Tables(0).Rows(i).Item("ENT_COSTO").ToString, 0)
                TempColumEnt("ORD_PORC_DESC") = NZ(ds.Tables(0).Rows(i).Item("ENT_PORC_DESC").ToString, 0)
                TempColumEnt("ENT_TOTAL") = NZ(ds.Tables(0).Rows(i).Item("ENT_TOTAL").ToString, 0)
                ' A null order number becomes 0, which fits the Int32 column.
                TempColumEnt("ORD_NUMERO") = NZ(ds.Tables(0).Rows(i).Item("ORD_NUMERO").ToString, 0)

                TempoEnt.Rows.Add(TempColumEnt)
            Next

            grd.DataSource = ds.Tables(0)
            ' Totals are summed from TempoEnt, which now holds the copied lines.
            CalcularMontos()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        
    End Sub

    Private Sub toolAdicionar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolAdicionar.Click
        ' Adds an empty line. CalcularMontos skips lines whose ENT_TOTAL is blank.
        TempoEnt.Rows.Add()
    End Sub

    Private Sub toolEliminarFila_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolEliminarFila.Click
        Dim fila As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        ' Removes the focused line only when a data row is focused. The totals are not
        ' recalculated here.
        If fila IsNot Nothing Then TempoEnt.Rows.Remove(fila)
    End Sub

    ''' <summary>
    ''' Each date change looks up that date's exchange rate and writes it to txtTipoCambio.
    ''' </summary>
    Private Sub dtpFechaFac_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpFechaFac.ValueChanged
        txtTipoCambio.Text = BuscarFechaTC()
    End Sub
    ''' <summary>
    ''' Matches the date text exactly against TCA_FECHA. One row returns the sale rate. No row, or
    ''' several, shows a message and keeps the current rate, with empty text read as 0.
    ''' </summary>
    Function BuscarFechaTC() As Double
        Dim ds As New DataSet
        Dim TC As Double
        Dim SqlBusqueda = "SELECT TCA_TIPOCAMBIO_VENTA,TCA_TIPOCAMBIO_COMPRA FROM TCA_TIPOS_CAMBIO WHERE TCA_FECHA='" & dtpFechaFac.Text & "'"
        ds = objCdatos.Consultar(SqlBusqueda, 4)
        If ds.Tables(0).Rows.Count = 1 Then
            TC = NZ(ds.Tables(0).Rows(0).Item("TCA_TIPOCAMBIO_VENTA"), 0)
        Else
            Msgx.Mensaje("No existe Tipo de Cambio para la Fecha Seleccionada")
            TC = NZ(txtTipoCambio.Text, 0)
        End If
        Return (TC)
    End Function

    Private Sub txtOrdenCompra_ButtonPressed(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtOrdenCompra.ButtonPressed
        BuscarOrdenCompra()
    End Sub

    ''' <summary>
    ''' When the event fires for GridColumn4 or GridColumn5, the focused line's unit cost is
    ''' recomputed as total divided by quantity, and the totals are refreshed. For example, a total
    ''' of 150 with a quantity of 3 gives 50. Exceptions are discarded, so a failed recalculation
    ''' leaves the values as they were.
    ''' </summary>
    Private Sub GridView1_CustomRowCellEdit(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs) Handles GridView1.CustomRowCellEdit
        Dim index As Integer = 0

        index = GridView1.FocusedRowHandle
        Try
            If e.Column.Name = "GridColumn4" Then
                GridView1.SetRowCellValue(index, "ENT_COSTO", NZ(GridView1.GetRowCellValue(index, "ENT_TOTAL"), 0) / NZ(GridView1.GetRowCellValue(index, "ENT_CANTIDAD"), 0))
                CalcularMontos()
            End If
            If e.Column.Name = "GridColumn5" Then
                GridView1.SetRowCellValue(index, "ENT_COSTO", NZ(GridView1.GetRowCellValue(index, "ENT_TOTAL"), 0) / NZ(GridView1.GetRowCellValue(index, "ENT_CANTIDAD"), 0))
                CalcularMontos()
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Defines the detail schema. These column names must match the ones used by the load routines,
    ''' GuardarDetalle, CalcularMontos and the grid columns. Binding the grid to this table is what
    ''' makes added and removed rows show up.
    ''' </summary>
    Private Sub CrearTemporal()
        TempoEnt = New DataTable
        With TempoEnt.Columns
            .Add("INV_CODIGO", System.Type.GetType("System.String"))
            .Add("INV_NOMBRE", System.Type.GetType("System.String"))
            .Add("UNI_NOMBRE", System.Type.GetType("System.String"))
            .Add("ENT_CANTIDAD", System.Type.GetType("System.Double"))
            .Add("ENT_COSTO", System.Type.GetType("System.Double"))
            .Add("ORD_PORC_DESC", System.Type.GetType("System.Double"))
            .Add("ENT_TOTAL", System.Type.GetType("System.Double"))
            .Add("ENT_SALDO", System.Type.GetType("System.Double"))
            .Add("ENT_COSTO_DOLAR", System.Type.GetType("System.Double"))
            ' Int32 column. A text value assigned to it is converted, so a non-numeric order
            ' number raises an error in the routine that assigns it.
            .Add("ORD_NUMERO", System.Type.GetType("System.Int32"))
        End With
        grd.DataSource = TempoEnt
    End Sub

    ''' <summary>
    ''' Opens the article picker limited to the current company. The first three returned values
    ''' fill the focused line's code, name and unit. Quantity and cost are left for the user to
    ''' enter.
    ''' </summary>
    Private Sub Editor_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles Editor.ButtonClick
        Dim index As Integer = 0
        index = GridView1.FocusedRowHandle
        Dim F As New frmBuscarArticulo
        F.m_Tablas = "VIS_CONSUL_UNIMEDIDA1"
        F.m_Condicion = "CIA_CODIGO='" & m_CompaniaNet.Codigo & "'"
        F.m_Columnas = "INV_CODIGO,COMPLETO,UNI_NOMBRE,INV_PRECIO, INV_DISPONIBLE,MAR_NOMBRE,MOD_NOMBRE,OTR_NOMBRE,COL_NOMBRE,TAL_NOMBRE"
        F.ShowDialog()
        If F.Cancelo = False Then
            GridView1.SetRowCellValue(index, "INV_CODIGO", F.ObtenerValorRetorno()(0))
            GridView1.SetRowCellValue(index, "INV_NOMBRE", F.ObtenerValorRetorno()(1))
            GridView1.SetRowCellValue(index, "UNI_NOMBRE", F.ObtenerValorRetorno()(2))
        End If
        F.Dispose()
    End Sub

    ''' <summary>
    ''' Copies the chosen order's supplier, warehouse and notes into the header, but only when
    ''' exactly one order matches. It then appends the order's lines. The currency sets the movement
    ''' type: "S" gives ECOMN and "D" gives ECOME, while any other value keeps the current code.
    ''' </summary>
    Private Sub LoadOrdenCompra()
        Dim ds As New DataSet
        Dim SqlBus As String
        Dim Moneda As String
        Try
            SqlBus = "SELECT A.*,B.PRO_NOMBRE FROM ORD_ORDEN_COMPRA A LEFT JOIN PRO_PROVEEDOR B ON A.CIA_CODIGO=B.CIA_CODIGO AND A.PRO_CODIGO=B.PRO_CODIGO WHERE A.CIA_CODIGO='" & m_CompaniaNet.Codigo & "' AND A.ORD_NUMERO=" & txtOrdenCompra.Text.Trim & ""
            ds = New DataSet
            ds = objCdatos.Consultar(SqlBus, 4)
            If ds.Tables(0).Rows.Count = 1 Then
                txtCodProveedor.Text = NSV(ds.Tables(0).Rows(0)("PRO_CODIGO"), "")
                txtNomProveedor.Text = ds.Tables(0).Rows(0)("PRO_NOMBRE").ToString
                txtCodBodega.Text = ds.Tables(0).Rows(0)("BOD_BODEGA").ToString
                txtNomBodega.Text = ObtenerValor.ObtenerValor("BOD_BODEGAS", "BOD_NOMBRE", "CIA_CODIGO='" & m_CompaniaNet.Codigo & "' AND BOD_BODEGA='" & txtCodBodega.Text.Trim & "'")
                txtObservacion.Text = NSV(ds.Tables(0).Rows(0)("ORD_OBSERVACION"), "")


                ' Lines are appended without clearing TempoEnt. Choosing a second order adds its
                ' lines after those already present.
                LoadDetalleOrden()
                Moneda = ds.Tables(0).Rows(0).Item("ORD_MONEDA").ToString
                If Moneda = "S" Then
                    txtCodTipoMovi.Text = "ECOMN"
                ElseIf Moneda = "D" Then
                    txtCodTipoMovi.Text = "ECOME"
                End If
                ' This lookup has no TIP_TIPO filter, unlike the movement-type picker.
                txtNomMovi.Text = ObtenerValor.ObtenerValor("INV_TIPOMOVINVENTARIO", "TIP_DESCRIPCION", "TIP_CODIGO='" & txtCodTipoMovi.Text.Trim & "'")
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Maps each order line's ORD_ quantity, cost and total into the entry's ENT_ columns. The left
    ''' join to INV_INVENTARIO keeps lines whose item is missing, with a blank name.
    ''' </summary>
    Private Sub LoadDetalleOrden()
        Dim ds As New DataSet
        Dim SqlBus As String
        Try
            SqlBus = "SELECT A.INV_CODIGO,B.INV_NOMBRE,C.UNI_NOMBRE,A.ORD_CANTIDAD,A.ORD_COSTO,A.ORD_TOTAL,A.ORD_PORC_DESC FROM ORD_ORDEN_DETALLE A LEFT JOIN INV_INVENTARIO B ON A.CIA_CODIGO=B.CIA_CODIGO AND A.INV_CODIGO=B.INV_CODIGO LEFT JOIN UNI_MEDIDA C ON B.CIA_CODIGO=C.CIA_CODIGO AND B.UNI_CODIGO=C.UNI_CODIGO WHERE A.CIA_CODIGO='" & m_CompaniaNet.Codigo & "' AND A.ORD_NUMERO=" & txtOrdenCompra.Text.Trim & ""
            ds = New DataSet
            ds = objCdatos.Consultar(SqlBus, 4)

            For i As Integer = 0 To ds.Tables(0).Rows.Count - 1

                TempColumEnt = TempoEnt.NewRow
                TempColumEnt("INV_CODIGO") = ds.Tables(0).Rows(i).Item("INV_CODIGO").ToString
                TempColumEnt("INV_NOMBRE") = ds.Tables(0).Rows(i).Item("INV_NOMBRE").ToString
                TempColumEnt("UNI_NOMBRE") = ds.Tables(0).Rows(i).Item("UNI_NOMBRE").ToString
                TempColumEnt("ENT_CANTIDAD") = NZ(ds.Tables(0).Rows(i).Item("ORD_CANTIDAD").ToString, 0)

                TempColumEnt("ENT_COSTO") = NZ(ds.Tables(0).Rows(i).Item("ORD_COSTO").ToString, 0)
                TempColumEnt("ORD_PORC_DESC") = NZ(ds.Tables(0).Rows(i).Item("ORD_PORC_DESC").ToString, 0)

                TempColumEnt("ENT_TOTAL") = NZ(ds.Tables(0).Rows(i).Item("ORD_TOTAL").ToString, 0)
                ' Stores the order number typed in the text box. It is converted to the Int32
                ' column type on assignment.
                TempColumEnt("ORD_NUMERO") = txtOrdenCompra.Text.Trim

                TempoEnt.Rows.Add(TempColumEnt)
            Next
            CalcularMontos()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Adds up each line's ENT_TOTAL after rounding it to two decimals, then applies 18% tax. For
    ''' lines of 100.456 and 50, the subtotal is 150.46, the tax 27.08 and the total 177.54. An
    ''' exception leaves the previous text in the boxes.
    ''' </summary>
    Private Sub CalcularMontos()
        Dim SubTotal As Double = 0
        Try
            For i As Integer = 0 To TempoEnt.Rows.Count - 1
                If TempoEnt.Rows(i).Item("ENT_TOTAL").ToString.Trim.Length > 0 Then SubTotal = SubTotal + Format(CType(TempoEnt.Rows(i).Item("ENT_TOTAL").ToString, Decimal), "###0.00")
            Next
            txtSubTotalMN.Text = Format(SubTotal, "###0.00")
            ' The tax is computed from the already rounded subtotal text, not from the raw sum.
            txtImpuestoMN.Text = Format(NZ(txtSubTotalMN.Text, 0) * 18 / 100, "###0.00")
            txtTotalMN.Text = Format(CType(txtSubTotalMN.Text, Double) + CType(txtImpuestoMN.Text, Double), "###0.00")
        Catch ex As Exception
        End Try


    End Sub

End Class
