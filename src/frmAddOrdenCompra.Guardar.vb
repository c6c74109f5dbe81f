Imports clsOtros.ClassOtros

Partial Public Class frmAddOrdenCompra
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Load reads this mode when the form opens. "N" prepares a new order and "E" loads
    ''' m_ModificaNro for editing. Any other value leaves the controls empty and no line table
    ''' created. It must therefore be set before the form is shown.
    ''' </summary>
    Public Property NuevoModifica() As String
        Get
            Return m_NuevoModifica
        End Get
        Set(ByVal Value As String)
            m_NuevoModifica = Value
        End Set
    End Property

    ''' <summary>
    ''' The order number that Load copies into txtNroOrden in "E" mode before calling LoadDatos.
    ''' </summary>
    Public Property ModificaNro() As String
        Get
            Return m_ModificaNro
        End Get
        Set(ByVal Value As String)
            m_ModificaNro = Value
        End Set
    End Property

    ''' <summary>
    ''' F4 adds an empty line under the same supplier rule as toolAdicionar.
    ''' </summary>
    Private Sub frmAddOrdenCompra_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim I As Integer
        If e.KeyCode = Keys.F4 Then
            If txtCodProveedor.Text <> "" Then
                TempoOrden.Rows.Add()
            Else
                Msgx.Mensaje("Debe Ingresar el Proveedor")
            End If
        End If

    End Sub

    ''' <summary>
    ''' In "N" mode the order number is MAX(ORD_NUMERO)+1 for the company, padded to four digits: a
    ''' maximum of 41 gives "0042". It also sets defaults for delivery date, exchange rate,
    ''' warehouse "01" and currency "S", and builds an empty line table. In "E" mode the number
    ''' field is locked and the saved order is loaded.
    ''' </summary>
    Private Sub frmAddOrdenCompra_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Consecutivo, SqlConsultaSoli As String
        Dim dts, dtp As DataSet
        Dim filass As Integer
        Me.Text = "Registro de Orden de Compra"
        dtp = New DataSet
        filass = 1
        ' The grid is unbound here and is bound again to a new table by CrearTemporalOrden, either
        ' directly or through LoadDetalle.
        Me.grd.DataSource = Nothing

        If m_NuevoModifica = "N" Then
            Me.dtpFechaEntrega.Text = DateTime.Now
            Consecutivo = "SELECT MAX(ORD_NUMERO)+1 FROM ORD_ORDEN_COMPRA WHERE CIA_CODIGO='" & m_CompaniaNet.Codigo & "'"
            Me.txtNroOrden.Text = ProxConsecutivo.generarCOD(Consecutivo).PadLeft(4, "0")
            Me.txtTipoCambio.Text = m_CompaniaNet.TC_Venta
            Me.txtCodBodega.Text = "01"
            Me.txtNomBodega.Text = ObtenerValor.ObtenerValor("BOD_BODEGAS", "BOD_NOMBRE", "BOD_BODEGA='" & Me.txtCodBodega.Text.Trim & "'")
            Me.txtCodMoneda.Text = "S"
            Me.txtNomMoneda.Text = ObtenerValor.ObtenerValor("TIP_TIPO_MONEDA", "TIP_NOMBRETIPOMONEDA", "TIP_TIPO_MONEDA='" & Me.txtCodMoneda.Text.Trim & "'")
            txtNroOrden.Enabled = False
            CrearTemporalOrden()

        ElseIf m_NuevoModifica = "E" Then
            Me.txtNroOrden.Text = m_ModificaNro
            Me.txtNroOrden.Enabled = False
            LoadDatos()
            ' LoadDetalle has already run CalcularMontos. This call then recomputes only the soles
            ' total from the subtotal and tax boxes.
            Call CalcularMontoalCargar()
        End If
    End Sub

    ''' <summary>
    ''' Closes the form without saving anything.
    ''' </summary>
    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Values come back by column position: 0 code, 1 name, 3 payment code, 4 payment name, 5
    ''' credit days. The address in position 2 is not copied.
    ''' </summary>
    Private Sub btnProveedor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProveedor.Click
        Dim Buscar As clsFind.frmBusqueda
        Buscar = New clsFind.frmBusqueda
        Buscar.m_Tablas = "PRO_PROVEEDOR A LEFT JOIN TIP_TIPO_PAGO B ON A.PRO_CONDICION=B.FAC_TIPOPAGO "
        Buscar.m_Condicion = ""
        Buscar.m_Columnas = "A.PRO_CODIGO AS Codigo,A.PRO_NOMBRE AS Descripcion,A.PRO_DIRECCION as Direccion,A.PRO_CONDICION AS Pago,B.FAC_NOMBRETIPOPAGO AS Tipo_Pago,A.PRO_DIASCREDITO AS Credito"
        Buscar.ShowDialog()
        If Buscar.Cancelo = False Then
            Me.txtCodProveedor.Text = Buscar.ObtenerValorRetorno.GetValue(0)
            Me.txtNomProveedor.Text = Buscar.ObtenerValorRetorno.GetValue(1)
            Me.txtCodFormaPago.Text = Buscar.ObtenerValorRetorno.GetValue(3)
            Me.txtNomFormaPago.Text = Buscar.ObtenerValorRetorno.GetValue(4)
            Me.txtPlazoenDias.Text = Buscar.ObtenerValorRetorno.GetValue(5)

        End If
        Buscar.Dispose()
    End Sub
    Private Sub btnBodega_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBodega.Click
        Dim Buscar As clsFind.frmBusqueda
        Buscar = New clsFind.frmBusqueda
        Buscar.m_Tablas = "BOD_BODEGAS"
        Buscar.m_Condicion = ""
        Buscar.m_Columnas = "BOD_BODEGA AS Codigo,BOD_NOMBRE AS Descripcion"
        Buscar.ShowDialog()
        If Buscar.Cancelo = False Then
            Me.txtCodBodega.Text = Buscar.ObtenerValorRetorno.GetValue(0)
            Me.txtNomBodega.Text = Buscar.ObtenerValorRetorno.GetValue(1)
        End If
        Buscar.Dispose()
    End Sub
    ''' <summary>
    ''' A supplier must be chosen first. The message says client, but the check reads
    ''' txtCodProveedor.
    ''' </summary>
    Private Sub btnFormaPago_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFormaPago.Click
        Dim Buscar As clsFind.frmBusqueda
        If txtCodProveedor.Text = "" Then
            Msgx.Mensaje("Debe Seleccionar un Cliente")
            Exit Sub
        End If
        Buscar = New clsFind.frmBusqueda
        Buscar.m_Tablas = "TIP_TIPO_PAGO"
        Buscar.m_Condicion = ""
        Buscar.m_Columnas = "FAC_TIPOPAGO AS Codigo,FAC_NOMBRETIPOPAGO AS Descripcion"
        Buscar.ShowDialog()
        If Buscar.Cancelo = False Then
            Me.txtCodFormaPago.Text = Buscar.ObtenerValorRetorno.GetValue(0)
            Me.txtNomFormaPago.Text = Buscar.ObtenerValorRetorno.GetValue(1)
        End If
        Buscar.Dispose()
    End Sub
    ''' <summary>
    ''' After a currency change the totals are recomputed, so the soles or dollar branch of
    ''' CalcularMontos matches the new code.
    ''' </summary>
    Private Sub bntMoneda_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bntMoneda.Click
        Dim Buscar As clsFind.frmBusqueda
        Buscar = New clsFind.frmBusqueda
        Buscar.m_Tablas = "TIP_TIPO_MONEDA"
        Buscar.m_Condicion = ""
        Buscar.m_Columnas = "TIP_TIPO_MONEDA AS Codigo,TIP_NOMBRETIPOMONEDA AS Descripcion"
        Buscar.ShowDialog()
        If Buscar.Cancelo = False Then
            Me.txtCodMoneda.Text = Buscar.ObtenerValorRetorno.GetValue(0)
            Me.txtNomMoneda.Text = Buscar.ObtenerValorRetorno.GetValue(1)
            CalcularMontos()
        End If
        Buscar.Dispose()
    End Sub
    ''' <summary>
    ''' Picks the header amounts from the MN or ME boxes by currency; any other code saves them as
    ''' 0. It builds both the UPDATE and the INSERT text, then checks whether the order number
    ''' already exists. An existing row is updated in "E" mode. In "N" mode the number is renumbered
    ''' and nothing is saved. A missing row is inserted. After the header, the lines are rewritten
    ''' and request lines marked. Success clears the form and disposes it.
    ''' </summary>
    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Dim SqlUpdate, SqlGuardar, AdmpeNumero, SqlConsulta As String
        Dim filas, subtotal, descuento, impuestos, Total As Double
        Dim dts As DataSet
        filas = 0
        subtotal = 0
        impuestos = 0
        Total = 0
        dts = New DataSet
        ' Example: on a "D" order with total ME 33.71, ORD_TOTAL and ORD_SALDO are both stored as
        ' 33.71.
        Select Case txtCodMoneda.Text.Trim
            Case "S"
                subtotal = Variables.NZ(txtSubTotalMN.Text, 0)
                descuento = Variables.NZ(txtDescuentoMN.Text, 0)
                impuestos = Variables.NZ(txtImpuestoMN.Text, 0)
                Total = Variables.NZ(txtTotalMN.Text, 0)
            Case "D"
                subtotal = Variables.NZ(txtSubTotalME.Text, 0)
                descuento = Variables.NZ(txtDescuentoME.Text, 0)
                impuestos = Variables.NZ(txtImpuestoME.Text, 0)
                Total = Variables.NZ(txtTotalME.Text, 0)
        End Select

        ' ORD_INCLUYEIGV receives the CheckState number: 0 unchecked, 1 checked, which LoadDatos
        ' maps back. ORD_SALDO is reset to the total on every update. The database's SYSDATE
        ' stamps the modification.
        SqlUpdate = "UPDATE ORD_ORDEN_COMPRA" & _
                       " SET PRO_CODIGO='" & txtCodProveedor.Text.Trim.Replace("'", "''") & _
                       "',BOD_BODEGA='" & txtCodBodega.Text.Trim.Replace("'", "''") & _
                       "',ORD_MONTOLETRAS='" & txtMontoEnLetras.Text.Trim.Replace("'", "''") & _
                       "',ORD_INCLUYEIGV=" & chkIncluyeIGV.CheckState & _
                       ",ORD_FECHA='" & dtpFecha.Text.Trim & _
                       "',ORD_COSTO=" & subtotal & _
                       ",ORD_OBSERVACION='" & txtObservacion.Text.Trim.Replace("'", "''") & _
                       "',ORD_TIPOCAMBIO=" & NZ(txtTipoCambio.Text.Trim, 0) & _
                       ",ORD_DIAS_CREDITO='" & txtPlazoenDias.Text.Replace("'", "''") & _
                       "',ORD_IMPUESTO=" & impuestos & _
                       ",ORD_DESCUENTO=" & descuento & _
                       ",ORD_TOTAL=" & Total & _
                       ",ORD_MONEDA='" & txtCodMoneda.Text.Trim.Replace("'", "''") & _
                       "',ORD_FORMA_PAGO='" & txtCodFormaPago.Text.Trim.Replace("'", "''") & _
                       "',ORD_FECHA_ENTREGA='" & dtpFechaEntrega.Text.Trim & _
                       "',ORD_SALDO=" & Total & _
                       ",ORD_MES='" & m_CompaniaNet.PeriodoNet & _
                       "',USR_FECHA_MODIFICACION=SYSDATE" & _
                       ",USR_USUARIO_MODIFICACION='" & m_ConeccionNet.CodigoUsuario & _
                       "' WHERE CIA_CODIGO='" & m_CompaniaNet.Codigo & _
                       "' AND ORD_NUMERO=" & txtNroOrden.Text.Trim & ""


        ' A new order starts with ORD_ESTADO "V" and a balance equal to its total.
        SqlGuardar = "INSERT INTO ORD_ORDEN_COMPRA ( CIA_CODIGO, ORD_NUMERO,PRO_CODIGO,BOD_BODEGA,ORD_FECHA,ORD_COSTO,ORD_OBSERVACION,ORD_TIPOCAMBIO," & _
                     "ORD_MONTOLETRAS,ORD_INCLUYEIGV, ORD_DIAS_CREDITO,ORD_IMPUESTO,ORD_DESCUENTO,ORD_TOTAL,ORD_MONEDA,ORD_FORMA_PAGO,ORD_FECHA_ENTREGA,ORD_ESTADO,ORD_SALDO,ORD_MES,USR_FECHA_INCLUSION,USR_USUARIO_INCLUSION" & _
                     " ) VALUES ('" & m_CompaniaNet.Codigo & "'," & txtNroOrden.Text.Trim & ",'" & _
                     txtCodProveedor.Text.Trim.Replace("'", "''") & "','" & _
                     txtCodBodega.Text.Trim.Replace("'", "''") & "','" & _
                     dtpFecha.Text.Trim & "'," & _
                     subtotal & ",'" & _
                     txtObservacion.Text.Trim.Replace("'", "''") & "'," & _
                     NZ(txtTipoCambio.Text.Trim, 0) & ",'" & _
                     txtMontoEnLetras.Text.Trim.Replace("'", "''") & "'," & _
                     chkIncluyeIGV.CheckState & ",'" & _
                     txtPlazoenDias.Text.Trim.Replace("'", "''") & "'," & _
                     impuestos & "," & _
                     descuento & "," & _
                     Total & ",'" & _
                     txtCodMoneda.Text.Trim.Replace("'", "''") & "','" & _
                     txtCodFormaPago.Text.Trim.Replace("'", "''") & "','" & _
                     dtpFechaEntrega.Text.Trim & "','" & _
                     "V" & "'," & _
                     Total & ",'" & _
                     m_CompaniaNet.PeriodoNet & "'," & _
                     "SYSDATE,'" & _
                     m_ConeccionNet.CodigoUsuario & "')"

        ' This lookup decides between update and insert. It runs before any write.
        SqlConsulta = "SELECT ORD_NUMERO FROM ORD_ORDEN_COMPRA WHERE CIA_CODIGO='" & m_CompaniaNet.Codigo & "' AND ORD_NUMERO=" & txtNroOrden.Text.Trim & ""
        Try
            dts = objCdatos.Consultar(SqlConsulta, 4)
            ' Blocks the save when any line has a zero or unreadable cost or quantity. Nothing has
            ' been written at this point.
            If VerificaDetalle() Then
                Msgx.Mensaje("El Valor de Campo Cantidad o Campo Costo no puede ser CERO")
                Exit Sub
            End If
            If dts.Tables(0).Rows.Count = 1 Then
                ' In "N" mode an existing row means the number was already taken since the form
                ' opened. A fresh MAX+1 is shown and the user must click save again.
                If m_NuevoModifica = "N" Then
                    Me.txtNroOrden.Text = ProxConsecutivo.generarCOD("SELECT MAX(ORD_NUMERO)+1 FROM ORD_ORDEN_COMPRA WHERE CIA_CODIGO='" & m_CompaniaNet.Codigo & "'").PadLeft(4, "0")
                    Msgx.Mensaje("El Numero de Orden ya fue usado, se asigno el " & Me.txtNroOrden.Text & ". Guarde nuevamente")
                    Exit Sub
                End If
                ' A result of 1 from ValidaObligatorio.Valida means required fields failed. In the
                ' update path this shows a message; the insert path below returns silently.
                If ValidaObligatorio.Valida(Me) = 1 Then
                    Msgx.Mensaje("Verifique los Campos con X")
                Else
                    If objCdatos.Actualizar(SqlUpdate, 4) = 1 Then
                        If GuardarDetalle() = True Then
                            UpdateSolicitud()
                            Msgx.Mensaje("Registro Guardado Exitosamente")
                            OBJ.LIMPIA(Me)
                            Me.Dispose()
                        Else
                            Msgx.Mensaje("Error al Guardar el Registro")
                        End If
                    Else
                        Msgx.Mensaje("Error al Actualizar el Registro")
                    End If
                End If
            Else
                If ValidaObligatorio.Valida(Me) = 1 Then
                    Exit Sub
                Else
                    If objCdatos.Guardar(SqlGuardar, 4) = 1 Then
                        ' The mode switches to "E" right after the header insert. If the line save
                        ' then fails, the next click finds the row and updates it instead of
                        ' inserting it again.
                        m_NuevoModifica = "E"
                        If GuardarDetalle() = True Then
                            UpdateSolicitud()
                            Msgx.Mensaje("Registro Guardado Exitosamente")
                            OBJ.LIMPIA(Me)
                            Me.Dispose()
                        Else
                            Msgx.Mensaje("Error al Guardar el Registro")
                        End If
                    Else
                        Msgx.Mensaje("Error al Guardar el Registro")
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Returns False with a message when the grid has no rows. Otherwise it sends one DELETE of the
    ''' order's stored lines, followed by one INSERT per grid row, to GuardarTodo. The result is
    ''' True only when GuardarTodo returns 1.
    ''' </summary>
    Public Function GuardarDetalle() As Boolean
        If GridView1.RowCount = 0 Then
            Msgx.Mensaje("No hay ningun registro en el detalle")
            Exit Function
        End If
        Dim I As Integer
        Dim SqlRegistro, SqlDelete As String
        Dim DtSource As DataTable
        Dim row As DataRow
        row = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim Sentencias As New List(Of String)
        Try
            GridView1.MoveFirst()
            ' Delete and inserts run in one transaction, so a failed line leaves the saved lines.
            SqlDelete = "DELETE ORD_ORDEN_DETALLE WHERE CIA_CODIGO='" & m_CompaniaNet.Codigo & "' AND ORD_NUMERO=" & txtNroOrden.Text.Trim & ""
            Sentencias.Add(SqlDelete)
            For I = 0 To GridView1.RowCount - 1
                row = GridView1.GetDataRow(I)
                ' Every line stores the header request number from txtNroSolicitud, or 0 when it
                ' is blank, and not the row's own SOLI_NRO.
                SqlRegistro = "INSERT INTO ORD_ORDEN_DETALLE" & _
                "(CIA_CODIGO,ORD_NUMERO,INV_CODIGO,ORD_CANTIDAD,ORD_COSTO,ORD_TOTAL,ORD_PORC_DESC,ORD_NOTAS,ORD_CONSECUTIVO,SOLI_NRO,ORD_MES)" & _
                 " VALUES('" & m_CompaniaNet.Codigo & "'," & NZ(txtNroOrden.Text.Trim, 0) & ",'" & _
                 Replace(CStr(NSV(row.Item(0), "")), "'", "''") & "'," & NZ(row.Item(3), 0) & "," & _
                 NZ(row.Item(4), 0) & "," & NZ(row.Item(6), 0) & "," & _
                 NZ(row.Item(5), 0) & ",'" & Replace(CStr(NSV(row.Item(2), "")), "'", "''") & "'," & _
                 I + 1 & "," & NZ(txtNroSolicitud.Text.Trim, 0) & ",'" & _
                 m_CompaniaNet.PeriodoNet & "')"
                Sentencias.Add(SqlRegistro)
            Next
            Return objCdatos.GuardarTodo(Sentencias) = 1
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns True when any line has cost 0, and otherwise when any line has quantity 0. Example:
    ''' costs 10 and 0 give True at the second row. Blank text makes CDec throw, and the Catch also
    ''' returns True. An empty table runs neither loop and returns False.
    ''' </summary>
    Private Function VerificaDetalle() As Boolean
        Dim row As DataRow
        Dim I As Integer
        Try
            For I = 0 To TempoOrden.Rows.Count - 1
                If CDec(TempoOrden.Rows(I).Item("ORD_COSTO").ToString) = 0 Then
                    VerificaDetalle = True
                    Exit For
                Else
                    VerificaDetalle = False
                End If
            Next
            If VerificaDetalle Then
                Return VerificaDetalle
            End If

            For I = 0 To TempoOrden.Rows.Count - 1
                If CDec(TempoOrden.Rows(I).Item("ORD_CANTIDAD").ToString) = 0 Then
                    VerificaDetalle = True
                    Exit For
                Else
                    VerificaDetalle = False
                End If
            Next
            Return VerificaDetalle
        Catch ex As Exception
            Return True
        End Try
    End Function

    ''' <summary>
    ''' Writes this order's number into SOLI_ORD_COMPRA of each request line matching a grid line's
    ''' SOLI_NRO, product and company. LoadDetalleSolicitud then no longer offers those lines. Lines
    ''' added by hand have no SOLI_NRO and are skipped. A failed update shows a message and the loop
    ''' goes on.
    ''' </summary>
    Private Sub UpdateSolicitud()
        Dim I As Integer
        Dim SqlUpdate As String
        Try
            For I = 0 To TempoOrden.Rows.Count - 1
                If TempoOrden.Rows(I).Item("SOLI_NRO").ToString <> "" Then
                    ' CInt turns the padded order text into a number, for example "0042" into 42.
                    SqlUpdate = "UPDATE INV_SOLICITUD_COMPRA_DETALLE SET SOLI_ORD_COMPRA=" & CInt(Me.txtNroOrden.Text.ToString) & " WHERE SOLI_NRO=" & TempoOrden.Rows(I).Item("SOLI_NRO").ToString & _
                                 " AND SOLI_CODIGO='" & TempoOrden.Rows(I).Item("INV_CODIGO").ToString.Replace("'", "''") & _
                                 "' AND SOLI_CIA_CODIGO='" & m_CompaniaNet.Codigo & "'"

                    If objCdatos.Guardar(SqlUpdate, 4) <> 1 Then
                        Msgx.Mensaje("Error al Actualizar la Solicitud " & TempoOrden.Rows(I).Item("SOLI_NRO").ToString)
                    End If
                End If
            Next

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

End Class
