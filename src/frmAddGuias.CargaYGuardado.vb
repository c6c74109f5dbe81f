Imports Cdatos.clsAltasBajas
Imports Cdatos.ClsObtenerValor
Imports clsOtros.ClassOtros
Imports DevExpress.XtraEditors
Imports Controles.clsValidaObligatorio

Partial Public Class frmAddGuias
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Memory Table "

#End Region


#Region " Carga "
    ''' <summary>
    ''' Fills the form from the stored guide whose number is in txtNroGuia: the header row of
    ''' FAC_GUIAS is read with bound company and number parameters, names and addresses are looked
    ''' up from the codes it holds, and LoadDetalle then rebuilds the lines. Any error is shown in a
    ''' message box, and the fields set before it keep their new values.
    ''' </summary>
    Private Sub LoadDatos()
        Dim dtsGuia As New DataSet
        Try
            Dim StrCliente As String = "SELECT * FROM FAC_GUIAS WHERE CIA_CODIGO=:CIA AND FAC_GUIA_NUMERO=:NUMERO"
            dtsGuia = New DataSet
            dtsGuia = objCdatos.Consultar(StrCliente, 4, New OracleClient.OracleParameter("CIA", m_CompaniaNet.Codigo), New OracleClient.OracleParameter("NUMERO", txtNroGuia.Text.Trim))
            ' Only exactly one header row fills the form. A count of zero means the number is not
            ' stored yet, which is the new-guide case, and the form is left as it was.
            If dtsGuia.Tables(0).Rows.Count = 1 Then

                ' A FAC_GUIACONTROL of 0 or 1 maps to the check box, and any other value keeps its
                ' current state. A real change of state raises chkGuiaControl_CheckedChanged
                ' before the fields below are filled, so the invoice and transporter fields it
                ' clears or sets are then overwritten by the stored values.
                Select Case dtsGuia.Tables(0).Rows(0)("FAC_GUIACONTROL")
                    Case 0 : chkGuiaControl.CheckState = CheckState.Unchecked
                    Case 1 : chkGuiaControl.CheckState = CheckState.Checked
                End Select

                ' A guide whose FAC_IMPRESA is 1 opens with Guardar disabled, so it can be viewed
                ' here but not saved again. Any other value enables it.
                If dtsGuia.Tables(0).Rows(0)("FAC_IMPRESA") = 1 Then btnGuardar.Enabled = False Else btnGuardar.Enabled = True

                ' The number is taken from the stored row rather than from txtNroGuia, because the
                ' check-box handler above may have replaced txtNroGuia with a newly generated
                ' number. LoadDetalle therefore always reads the lines of the loaded guide.
                Dim StrNumero As String = dtsGuia.Tables(0).Rows(0)("FAC_GUIA_NUMERO").ToString
                dtpFecha.Text = NSV(dtsGuia.Tables(0).Rows(0)("FAC_FECHA"), "")
                dtpFechaTraslado.Text = NSV(dtsGuia.Tables(0).Rows(0)("FAC_FECHA_TRASLADO"), "")
                txtOrdenCompra.Text = NSV(dtsGuia.Tables(0).Rows(0)("FAC_ORDEN_COMPRA"), "")
                txtNroFactura.Text = NSV(dtsGuia.Tables(0).Rows(0)("GUI_FAC_GENERADA"), "")
                txtOrdenProduccion.Text = NSV(dtsGuia.Tables(0).Rows(0)("PRO_NUMERO"), "")

                txtCodCliente.Text = NSV(dtsGuia.Tables(0).Rows(0)("CLI_CLIENTE"), "")
                txtNomCliente.Text = NSV(dtsGuia.Tables(0).Rows(0)("CLI_NOMBRE"), "")
                ' This lookup and the ones below build their conditions from the codes just placed
                ' in the text boxes, so each code must be filled before the lookup that uses it.
                txtDireOficina.Text = ObtenerValor.ObtenerValor("CLI_CLIENTES", "CLI_DIRECCION", " CIA_CODIGO='" & m_CompaniaNet.Codigo & "' AND CLI_CLIENTE='" & txtCodCliente.Text.Trim & "'")
                ' The dispatch-address code is put into the conditions below without quotes, so it
                ' is compared as a number. A stored null is passed through NZ with 0 before that.
                txtCodDireDespacho.Text = NZ(dtsGuia.Tables(0).Rows(0)("CLI_DIRECCION_DESPACHO"), 0)
                txtNomDireDespacho.Text = ObtenerValor.ObtenerValor("CLI_DIRECCIONES", "CLI_DIRECCION", " CIA_CODIGO='" & m_CompaniaNet.Codigo & "' AND CLI_CODIGO='" & txtCodCliente.Text.Trim & "' AND CLI_CODIGO_DIRECCION=" & txtCodDireDespacho.Text.Trim)

                ' The transporter's name, RUC, plate and company come from four separate lookups
                ' on TRA_TRANSPORTISTAS by this one code.
                txtCodTransportista.Text = NSV(dtsGuia.Tables(0).Rows(0)("TRA_CODIGO"), "")
                txtNomTransportista.Text = ObtenerValor.ObtenerValor("TRA_TRANSPORTISTAS", "TRA_NOMBRE", " CIA_CODIGO='" & m_CompaniaNet.Codigo & "' AND TRA_CODIGO='" & txtCodTransportista.Text.Trim & "'")
                txtRucEmpresa.Text = ObtenerValor.ObtenerValor("TRA_TRANSPORTISTAS", "TRA_RUC_EMPRESA", " CIA_CODIGO='" & m_CompaniaNet.Codigo & "' AND TRA_CODIGO='" & txtCodTransportista.Text.Trim & "'")
                txtNroPlaca.Text = ObtenerValor.ObtenerValor("TRA_TRANSPORTISTAS", "TRA_NUMERO_PLACA", " CIA_CODIGO='" & m_CompaniaNet.Codigo & "' AND TRA_CODIGO='" & txtCodTransportista.Text.Trim & "'")
                txtEmpresaTransporte.Text = ObtenerValor.ObtenerValor("TRA_TRANSPORTISTAS", "TRA_NOMBRE_EMPRESA", " CIA_CODIGO='" & m_CompaniaNet.Codigo & "' AND TRA_CODIGO='" & txtCodTransportista.Text.Trim & "'")
                txtHoraAtencion.Text = ObtenerValor.ObtenerValor("CLI_DIRECCIONES", "CLI_H_ATENCION", " CIA_CODIGO='" & m_CompaniaNet.Codigo & "' AND CLI_CODIGO='" & txtCodCliente.Text.Trim & "' AND CLI_CODIGO_DIRECCION=" & txtCodDireDespacho.Text.Trim)

                txtCodBodega.Text = NSV(dtsGuia.Tables(0).Rows(0)("BOD_BODEGA"), "")
                txtNomBodega.Text = ObtenerValor.ObtenerValor("BOD_BODEGAS", "BOD_NOMBRE", " CIA_CODIGO='" & m_CompaniaNet.Codigo & "' AND BOD_BODEGA='" & txtCodBodega.Text.Trim & "'")
                txtObservacion.Text = NSV(dtsGuia.Tables(0).Rows(0)("FAC_OBSERVACION"), "")

                ' The totals shown are the stored figures. CalcularMontos is not run here, so they
                ' are recomputed only when a grid cell is edited.
                txtTipoCambio.Text = NZ(dtsGuia.Tables(0).Rows(0)("FAC_TIPOCAMBIO"), 0)
                txtSubTotalMN.Text = NZ(dtsGuia.Tables(0).Rows(0)("FAC_SUBTOTAL"), 0)
                txtImpuestoMN.Text = NZ(dtsGuia.Tables(0).Rows(0)("FAC_IMPUESTO"), 0)
                txtTotalMN.Text = NZ(dtsGuia.Tables(0).Rows(0)("FAC_TOTAL"), 0)

                ' The lines are loaded last, after every header field has been filled.
                LoadDetalle(StrNumero)


            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds TempoGuia from FAC_DETALLE_GUIA in DET_NROITEM order. The inner join drops any line
    ''' whose unit code has no UNI_MEDIDA row for the company, while the left join keeps lines that
    ''' have no colour.
    ''' </summary>
    Private Sub LoadDetalle(ByVal strNroGuias As String)
        Dim dtsDetalle As New DataSet
        Try
            Dim StrSql As String = "SELECT A.DET_NROITEM,A.INV_CODIGO,A.DET_CANTIDAD,A.UNI_CODIGO,B.UNI_NOMBRE,A.INV_NOMBRE,A.TIPO_PRODUCTO,A.PRO_NUMERO,A.PRO_OC,A.DET_PRECIO,A.DET_TOTAL,A.FAC_TALLA,A.FAC_COLOR,C.COL_NOMBRE,A.INV_PLAZOGARANTIA FROM FAC_DETALLE_GUIA A INNER JOIN UNI_MEDIDA B ON A.CIA_CODIGO=B.CIA_CODIGO AND A.UNI_CODIGO=B.UNI_CODIGO LEFT JOIN TIP_COLOR C ON A.FAC_COLOR=C.COL_CODIGO WHERE A.CIA_CODIGO='" & m_CompaniaNet.Codigo & "' AND A.FAC_GUIA_NUMERO='" & strNroGuias & "' ORDER BY A.DET_NROITEM"
            dtsDetalle = New DataSet
            dtsDetalle = objCdatos.Consultar(StrSql, 4)
            ' CrearTemporalGuia makes a new table and binds it to the grid, so lines already shown
            ' are dropped. It runs only after the query succeeds, so a failed query leaves the old
            ' table bound.
            CrearTemporalGuia()
            For i As Integer = 0 To dtsDetalle.Tables(0).Rows.Count - 1
                TempColumGuia = TempoGuia.NewRow()
                TempColumGuia("INV_CODIGO") = dtsDetalle.Tables(0).Rows(i)("INV_CODIGO").ToString
                TempColumGuia("INV_NOMBRE") = dtsDetalle.Tables(0).Rows(i)("INV_NOMBRE").ToString
                TempColumGuia("UNI_CODIGO") = dtsDetalle.Tables(0).Rows(i)("UNI_CODIGO").ToString
                TempColumGuia("UNI_NOMBRE") = dtsDetalle.Tables(0).Rows(i)("UNI_NOMBRE").ToString

                ' These columns are typed Double in TempoGuia, so each text value must convert to
                ' a number.
                TempColumGuia("DET_CANTIDAD") = NZ(dtsDetalle.Tables(0).Rows(i)("DET_CANTIDAD").ToString, 0)
                TempColumGuia("FAC_TALLA") = NZ(dtsDetalle.Tables(0).Rows(i)("FAC_TALLA").ToString, 0)
                TempColumGuia("DET_PRECIO") = NZ(dtsDetalle.Tables(0).Rows(i)("DET_PRECIO").ToString, 0)
                TempColumGuia("DET_TOTAL") = NZ(dtsDetalle.Tables(0).Rows(i)("DET_TOTAL").ToString, 0)
                ' INV_PLAZOGARANTIA is stored in the INV_MODELO column, an Int32 column, so the
                ' value must convert to a whole number.
                TempColumGuia("INV_MODELO") = NZ(dtsDetalle.Tables(0).Rows(i)("INV_PLAZOGARANTIA").ToString, 0)

                ' PRO_NUMERO is an Int32 column. A value that does not convert raises an error,
                ' and the message box then shows it with only the lines added before it kept.
                TempColumGuia("PRO_NUMERO") = dtsDetalle.Tables(0).Rows(i)("PRO_NUMERO").ToString
                TempColumGuia("PRO_OC") = dtsDetalle.Tables(0).Rows(i)("PRO_OC").ToString
                TempColumGuia("TIPO_PRODUCTO") = dtsDetalle.Tables(0).Rows(i)("TIPO_PRODUCTO").ToString
                TempoGuia.Rows.Add(TempColumGuia)
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
#End Region

#Region "Opciones Controles"
    ''' <summary>
    ''' Articles can be added only after a client code has been entered. With an empty code, the
    ''' article search is not opened.
    ''' </summary>
    Private Sub toolAdicionar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles toolAdicionar.Click
        If txtCodCliente.Text = "" Then
            Msgx.Mensaje("Debe Ingresar el Cliente")
            Exit Sub
        End If
        BuscarArticulos()
    End Sub
    ''' <summary>
    ''' Removes the focused line from TempoGuia only. The database changes when GuardarDetalle
    ''' rewrites all the lines on save, and the totals are not recomputed here.
    ''' </summary>
    Private Sub toolEliminarFila_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles toolEliminarFila.Click
        Try
            TempoGuia.Rows.Remove(GridView1.GetDataRow(GridView1.FocusedRowHandle))
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
#End Region


#Region " Botones "
    ''' <summary>
    ''' Checks stock first, then builds both the UPDATE and the INSERT with their parameters.
    ''' Whether the number already exists decides which one runs, and the lines are saved after the
    ''' header in either case.
    ''' </summary>
    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Dim i As Integer = 0
        Dim dtsGuia As New DataSet
        ' ItemsMenores is cleared before VeriDisponible runs, and it is shown in the message when
        ' VeriDisponible returns False.
        ItemsMenores = ""
        If Not VeriDisponible() Then
            Msgx.Mensaje("La cantidad del Item(s) " & ItemsMenores & " no tiene(n) Stock para despachar")
            Exit Sub
        End If
        ' The update leaves FAC_FECHA, FAC_FECHA_TRASLADO and FAC_OBSERVACION untouched, so an
        ' edit keeps their stored values. Only the insert writes them.
        Dim StrGuia As String = "UPDATE FAC_GUIAS SET CLI_CLIENTE=:CLIENTE,CLI_NOMBRE=:NOMBRE,FAC_ORDEN_COMPRA=:OC,BOD_BODEGA=:BODEGA,PRO_NUMERO=:OT,FAC_GUIACONTROL=:CONTROL,FAC_SUBTOTAL=:SUBTOTAL,FAC_IMPUESTO=:IMPUESTO,FAC_TOTAL=:TOTAL,GUI_FAC_GENERADA=:FACTURA,CLI_DIRECCION_DESPACHO=:DESPACHO,TRA_CODIGO=:TRANSPORTISTA,FAC_TIPOCAMBIO=:TC,FAC_DIRECCIONDESP=:DIRECCION,USR_FECHA_MODIFICACION=SYSDATE,USR_USUARIO_MODIFICACION=:USUARIO WHERE CIA_CODIGO=:CIA AND FAC_GUIA_NUMERO=:NUMERO"
        Dim ParGuia() As OracleClient.OracleParameter = { _
            New OracleClient.OracleParameter("CLIENTE", txtCodCliente.Text.Trim), _
            New OracleClient.OracleParameter("NOMBRE", txtNomCliente.Text.Trim), _
            New OracleClient.OracleParameter("OC", txtOrdenCompra.Text.Trim), _
            New OracleClient.OracleParameter("BODEGA", txtCodBodega.Text.Trim), _
            New OracleClient.OracleParameter("OT", txtOrdenProduccion.Text.Trim), _
            New OracleClient.OracleParameter("CONTROL", CInt(chkGuiaControl.CheckState)), _
            New OracleClient.OracleParameter("SUBTOTAL", NZ(txtSubTotalMN.Text.Trim, 0)), _
            New OracleClient.OracleParameter("IMPUESTO", NZ(txtImpuestoMN.Text.Trim, 0)), _
            New OracleClient.OracleParameter("TOTAL", NZ(txtTotalMN.Text.Trim, 0)), _
            New OracleClient.OracleParameter("FACTURA", txtNroFactura.Text.Trim), _
            New OracleClient.OracleParameter("DESPACHO", txtCodDireDespacho.Text.Trim), _
            New OracleClient.OracleParameter("TRANSPORTISTA", txtCodTransportista.Text.Trim), _
            New OracleClient.OracleParameter("TC", NZ(txtTipoCambio.Text.Trim, 0)), _
            New OracleClient.OracleParameter("DIRECCION", txtDireOficina.Text.Trim), _
            New OracleClient.OracleParameter("USUARIO", m_ConeccionNet.CodigoUsuario), _
            New OracleClient.OracleParameter("CIA", m_CompaniaNet.Codigo), _
            New OracleClient.OracleParameter("NUMERO", txtNroGuia.Text.Trim)}

        ' The vendor '01' and the status 'V' are fixed literals, so every new guide gets them. All
        ' other values are bound parameters.
        Dim strPedido As String = "INSERT INTO FAC_GUIAS ( " & _
                        "CIA_CODIGO, " & _
                        "FAC_GUIA_NUMERO,FAC_FECHA,FAC_FECHA_TRASLADO,PRO_NUMERO,FAC_OBSERVACION,FAC_ORDEN_COMPRA,BOD_BODEGA,CLI_CLIENTE, " & _
                        "CLI_NOMBRE,FAC_TIPOCAMBIO,FAC_GUIACONTROL,FAC_SUBTOTAL,FAC_IMPUESTO,FAC_TOTAL,FAC_DIRECCIONDESP, " & _
                        "VEN_VENDEDOR,FAC_ESTADO,GUI_FAC_GENERADA,CLI_DIRECCION_DESPACHO,TRA_CODIGO,USR_FECHA_INCLUSION,USR_USUARIO_INCLUSION " & _
                        ") VALUES (:CIA,:NUMERO,:FECHA,:TRASLADO,:OT,:OBSERVACION,:OC,:BODEGA,:CLIENTE,:NOMBRE,:TC,:CONTROL,:SUBTOTAL,:IMPUESTO,:TOTAL,:DIRECCION," & _
                          "'01','" & "V" & "',:FACTURA,:DESPACHO,:TRANSPORTISTA,SYSDATE,:USUARIO)"
        Dim ParPedido() As OracleClient.OracleParameter = { _
            New OracleClient.OracleParameter("CIA", m_CompaniaNet.Codigo), _
            New OracleClient.OracleParameter("NUMERO", txtNroGuia.Text.Trim), _
            New OracleClient.OracleParameter("FECHA", dtpFecha.Text.Trim), _
            New OracleClient.OracleParameter("TRASLADO", dtpFechaTraslado.Text.Trim), _
            New OracleClient.OracleParameter("OT", NZ(txtOrdenProduccion.Text.Trim, 0)), _
            New OracleClient.OracleParameter("OBSERVACION", txtObservacion.Text.Trim), _
            New OracleClient.OracleParameter("OC", txtOrdenCompra.Text.Trim), _
            New OracleClient.OracleParameter("BODEGA", txtCodBodega.Text.Trim), _
            New OracleClient.OracleParameter("CLIENTE", txtCodCliente.Text.Trim), _
            New OracleClient.OracleParameter("NOMBRE", txtNomCliente.Text.Trim), _
            New OracleClient.OracleParameter("TC", NZ(txtTipoCambio.Text.Trim, 0)), _
            New OracleClient.OracleParameter("CONTROL", CInt(chkGuiaControl.CheckState)), _
            New OracleClient.OracleParameter("SUBTOTAL", NZ(txtSubTotalMN.Text.Trim, 0)), _
            New OracleClient.OracleParameter("IMPUESTO", NZ(txtImpuestoMN.Text.Trim, 0)), _
            New OracleClient.OracleParameter("TOTAL", NZ(txtTotalMN.Text.Trim, 0)), _
            New OracleClient.OracleParameter("DIRECCION", txtDireOficina.Text.Trim), _
            New OracleClient.OracleParameter("FACTURA", txtNroFactura.Text.Trim), _
            New OracleClient.OracleParameter("DESPACHO", CStr(NZ(txtCodDireDespacho.Text.Trim, 0))), _
            New OracleClient.OracleParameter("TRANSPORTISTA", txtCodTransportista.Text.Trim), _
            New OracleClient.OracleParameter("USUARIO", m_ConeccionNet.CodigoUsuario)}

        ' The existence check decides the branch: exactly one row means the guide is updated, and
        ' any other count means it is inserted.
        Dim strConsulta As String = "SELECT FAC_GUIA_NUMERO FROM FAC_GUIAS WHERE CIA_CODIGO=:CIA AND FAC_GUIA_NUMERO=:NUMERO"
        Try
            Dim Resultado As Integer
            dtsGuia = objCdatos.Consultar(strConsulta, 4, New OracleClient.OracleParameter("CIA", m_CompaniaNet.Codigo), New OracleClient.OracleParameter("NUMERO", txtNroGuia.Text.Trim))
            If dtsGuia.Tables(0).Rows.Count = 1 Then
                ' When Valida returns 1, the save stops before anything is written. This branch
                ' shows a message, but the insert branch below stops silently.
                If ValidaObligatorio.Valida(Me) = 1 Then
                    Msgx.Mensaje("Verifique los Campos con X")
                    Exit Sub
                Else
                    ' Only a result of 1 is treated as success. Any other count stops the save
                    ' with an error message, before the lines are touched.
                    Resultado = objCdatos.Actualizar(StrGuia, 4, ParGuia)
                    If Resultado = 1 Then
                        ' If the lines fail after a successful update, the header update stays in
                        ' place.
                        If GuardarDetalle() Then
                            Msgx.Mensaje("Registro Guardado Exitosamente")
                            ' On success the form is cleared here and then disposed further down.
                            OBJ.LIMPIA(Me)
                        Else
                            Msgx.Mensaje("Error al Guardar el Registro")
                            Exit Sub
                        End If
                    Else
                        Msgx.Mensaje("Error al Actualizar el Registro")
                        Exit Sub
                    End If
                End If
            Else
                If ValidaObligatorio.Valida(Me) = 1 Then
                    Exit Sub
                Else
                    ' The lines are written only when the header insert returns 1. If they then
                    ' fail, the inserted header is deleted again.
                    Resultado = objCdatos.Guardar(strPedido, 4, ParPedido)
                    If Resultado = 1 Then

                        If GuardarDetalle() Then
                            Msgx.Mensaje("Registro Guardado Exitosamente")
                            OBJ.LIMPIA(Me)
                        Else
                            ' The header goes too, so the form stays open to save both again.
                            objCdatos.Actualizar("DELETE FROM FAC_GUIAS WHERE CIA_CODIGO=:CIA AND FAC_GUIA_NUMERO=:NUMERO", 4, New OracleClient.OracleParameter("CIA", m_CompaniaNet.Codigo), New OracleClient.OracleParameter("NUMERO", txtNroGuia.Text.Trim))
                            Msgx.Mensaje("Error al Guardar el Registro")
                            Exit Sub
                        End If
                    Else
                        Msgx.Mensaje("Error al Guardar el Registro")
                        Exit Sub
                    End If
                End If
            End If
            ' Only the success paths reach this line, because every failure branch exits first and
            ' leaves the form open with its data.
            Me.Dispose()
        Catch ex As Exception
            ' An exception from any step ends up here as a message box, and the form stays open.
            MsgBox(ex.Message)
        End Try
    End Sub
#End Region

End Class
