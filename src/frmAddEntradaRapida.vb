Imports Cdatos
Imports Cdatos.ClsProxConsecutivo
Imports Cdatos.clsAltasBajas
Imports Variables
Imports clsFind
Imports clsFind.frmBusqueda
Imports clsOtros.ClassOtros
Imports System.Globalization

Public Class frmAddEntradaRapida

    Private ProxConsecutivo As New Cdatos.ClsProxConsecutivo()
    Private objCdatos As New clsAltasBajas()
    Private ObtenerValor As New Cdatos.ClsObtenerValor()
    Private ValidaObligatorio As New Controles.clsValidaObligatorio
    Private TempColumEnt As DataRow
    Public m_NuevoModifica As String = ""
    Public m_ModificaNro As String = ""
    Public m_TipoBodega As Integer
    Public m_ModificaNombre As String = ""

    Public Property NuevoModifica() As String
        Get
            Return m_NuevoModifica
        End Get
        Set(ByVal value As String)
            m_NuevoModifica = value
        End Set
    End Property

    Public Property ModificaNro() As String
        Get
            Return m_ModificaNro
        End Get
        Set(ByVal value As String)
            m_ModificaNro = value
        End Set
    End Property

    Public Property TipoBodega() As Integer
        Get
            Return m_TipoBodega
        End Get
        Set(ByVal value As Integer)
            m_TipoBodega = value
        End Set
    End Property

    Public Property ModificaNombre() As String
        Get
            Return m_ModificaNombre
        End Get
        Set(ByVal value As String)
            m_ModificaNombre = value
        End Set
    End Property

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Only the value "N" of m_NuevoModifica prepares the form for a new entry: it fills in the
    ''' number, date, product, movement type, warehouse and exchange rate. Any other value leaves
    ''' these fields as the designer set them.
    ''' </summary>
    Private Sub frmAddEntradaRapida_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Registro de Entradas"
        Dim Dataset As New DataSet
        dtpFechaVence.Enabled = True
        'Codigo
        If m_NuevoModifica = "N" Then
            dtpFecha.Text = Date.Now
            ' Asks for the company's highest entry number plus one. Padding to three digits turns
            ' a result of "7" into "007". A longer result such as "1234" stays as it is, because
            ' PadLeft never cuts text.
            Dim strsql As String = "SELECT MAX(ENT_NUMERO)+1 FROM ENT_ENTRADAS WHERE CIA_CODIGO='" & SqlTexto(m_CompaniaNet.Codigo) & "'"
            txtNroEntrada.Text = ProxConsecutivo.generarCOD(strsql).PadLeft(3, "0")
            txtNroEntrada.Enabled = False
            ' The product code and name come from the ModificaNro and ModificaNombre properties,
            ' so the caller must set them before the form loads.
            txtCodProducto.Text = m_ModificaNro
            txtNomProducto.Text = m_ModificaNombre
            txtCodTipoMovi.Text = "ENT"
            ' Looks up the description of the movement type code "ENT" so that the name box
            ' matches the preset code.
            txtNomMovi.Text = ObtenerValor.ObtenerValor("INV_TIPOMOVINVENTARIO", "TIP_DESCRIPCION", "TIP_CODIGO='" & SqlTexto(txtCodTipoMovi.Text.Trim()) & "'")
            txtCodBodega.Text = "01"
            ' Warehouse "01" is preselected, and its name is read from BOD_BODEGAS with the same
            ' lookup helper.
            txtNomBodega.Text = ObtenerValor.ObtenerValor("BOD_BODEGAS", "BOD_NOMBRE", "BOD_BODEGA='" & SqlTexto(txtCodBodega.Text.Trim()) & "'")
            txtTipoCambio.Text = m_CompaniaNet.TC_Venta
        End If
    End Sub

    ''' <summary>
    ''' Doubles each single quote so a value stays inside its SQL string literal; for example,
    ''' O'Neil becomes O''Neil. Every quoted value in the SQL text built by this form passes through
    ''' here. A Nothing argument would raise a NullReferenceException on Replace.
    ''' </summary>
    Private Function SqlTexto(ByVal strValor As String) As String
        Return strValor.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Saves the entry. When a header with this number already exists for the company, the header
    ''' is updated. Otherwise a header is inserted, then a detail line and a lot line.
    ''' </summary>
    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Dim i As Integer = 0
        Dim total As Double = 0.0
        Dim Descuento As Double = 0.0
        Dim impuesto As Double = 0.0
        Dim Retencion As Double = 0.0
        Dim DataSet As New DataSet
        total = 0.0
        Descuento = 0.0
        impuesto = 0.0
        Retencion = 0.0
        ' Only the quantity is checked here. Other required fields are checked later by
        ' ValidaObligatorio.Valida, before any write.
        If txtCantidad.Text = "" Then
            msgx.Mensaje("Debe Ingresar la Cantidad")
            Exit Sub
        End If
        ' The reference is set to "NA" before any SQL text is built, so a blank reference is saved
        ' as "NA" in both ENT_FACTURA and ENT_GUIA.
        If txtDocReferencia.Text = "" Then
            txtDocReferencia.Text = "NA"
        End If
        ' Both the UPDATE and the INSERT text are built before the existence query decides which
        ' one runs. total, impuesto and Descuento are still 0.0 at this point, so the cost, tax
        ' and discount columns receive 0.
        Dim strDatosUpdate As String = "UPDATE ENT_ENTRADAS SET ENT_FACTURA='" & SqlTexto(txtDocReferencia.Text.Trim) & "'," & _
                                "ORD_NUMERO='NA',PRO_CODIGO='NA'," & _
                                "BOD_BODEGA='" & SqlTexto(txtCodBodega.Text.Trim) & "',ENT_FECHA='" & SqlTexto(dtpFecha.Text.Trim) & "'" & _
                                ",ENT_COSTO=" & total & ",ENT_OBSERVACION='" & SqlTexto(txtNomMovi.Text.Trim) & "'" & _
                                ",ENT_TIPOCAMBIO=" & NZ(txtTipoCambio.Text.Trim, 0) & ",TIP_CODIGO='" & SqlTexto(txtCodTipoMovi.Text) & "'" & _
                                ",ENT_IMPUESTO=" & impuesto & ",ENT_DESCUENTO=" & Descuento & _
                                ",ENT_GUIA='" & SqlTexto(txtDocReferencia.Text.Trim) & "',USR_FECHA_MODIFICACION=SYSDATE" & _
                                ",USR_USUARIO_MODIFICACION='" & SqlTexto(m_ConeccionNet.CodigoUsuario) & "' " & _
                                "WHERE CIA_CODIGO='" & SqlTexto(m_CompaniaNet.Codigo) & "' AND ENT_NUMERO='" & SqlTexto(txtNroEntrada.Text.Trim) & "'"

        Dim strDatosInsert As String
        ' Both branches build the same INSERT text. The checkbox therefore changes only the expiry
        ' date picker, through chkSinVencimiento_CheckedChanged, and not the header insert.
        If chkSinVencimiento.CheckState = CheckState.Unchecked Then

            strDatosInsert = "INSERT INTO ENT_ENTRADAS ( " & _
                            "CIA_CODIGO, ENT_NUMERO,ENT_FACTURA,ORD_NUMERO,PRO_CODIGO, BOD_BODEGA,ENT_FECHA" & _
                            ",ENT_COSTO,ENT_OBSERVACION,ENT_TIPOCAMBIO,ENT_LOTE, TIP_CODIGO,ENT_IMPUESTO,ENT_DESCUENTO,ENT_GUIA,USR_FECHA_INCLUSION,USR_USUARIO_INCLUSION " & _
                            ") VALUES ('" & SqlTexto(m_CompaniaNet.Codigo) & "','" & SqlTexto(txtNroEntrada.Text.Trim) & "','" & SqlTexto(txtDocReferencia.Text.Trim) & "','NA','NA','" & SqlTexto(txtCodBodega.Text.Trim) & "'" & _
                            ",'" & SqlTexto(dtpFecha.Text.Trim) & "'," & total & ",'" & SqlTexto(txtNomMovi.Text.Trim) & "'," & NZ(txtTipoCambio.Text.Trim, 0) & _
                            ",'" & SqlTexto(txtLote.Text.Trim) & "','" & SqlTexto(txtCodTipoMovi.Text.Trim) & "'," & impuesto & "," & Descuento & _
                            ",'" & SqlTexto(txtDocReferencia.Text.Trim) & "',SYSDATE,'" & SqlTexto(m_ConeccionNet.CodigoUsuario) & "')"
        Else
            strDatosInsert = "INSERT INTO ENT_ENTRADAS ( " & _
                            "CIA_CODIGO, ENT_NUMERO,ENT_FACTURA,ORD_NUMERO,PRO_CODIGO, BOD_BODEGA,ENT_FECHA" & _
                            ",ENT_COSTO,ENT_OBSERVACION,ENT_TIPOCAMBIO,ENT_LOTE, TIP_CODIGO,ENT_IMPUESTO,ENT_DESCUENTO,ENT_GUIA,USR_FECHA_INCLUSION,USR_USUARIO_INCLUSION " & _
                            ") VALUES ('" & SqlTexto(m_CompaniaNet.Codigo) & "','" & SqlTexto(txtNroEntrada.Text.Trim) & "','" & SqlTexto(txtDocReferencia.Text.Trim) & "','NA','NA','" & SqlTexto(txtCodBodega.Text.Trim) & "'" & _
                            ",'" & SqlTexto(dtpFecha.Text.Trim) & "'," & total & ",'" & SqlTexto(txtNomMovi.Text.Trim) & "'," & NZ(txtTipoCambio.Text.Trim, 0) & _
                            ",'" & SqlTexto(txtLote.Text.Trim) & "','" & SqlTexto(txtCodTipoMovi.Text.Trim) & "'," & impuesto & "," & Descuento & _
                            ",'" & SqlTexto(txtDocReferencia.Text.Trim) & "',SYSDATE,'" & SqlTexto(m_ConeccionNet.CodigoUsuario) & "')"
        End If

        ' The header's existence is decided by this query. Exactly one row selects the update
        ' path; zero rows, or more than one, select the insert path.
        Dim strSQL As String = "SELECT ENT_NUMERO FROM ENT_ENTRADAS WHERE CIA_CODIGO='" & SqlTexto(m_CompaniaNet.Codigo) & "' AND ENT_NUMERO='" & SqlTexto(txtNroEntrada.Text.Trim) & "'"
        Try

            DataSet = objCdatos.Consultar(strSQL, clsAltasBajas.EnumLaTabla.Comercializa)
            If DataSet.Tables(0).Rows.Count = 1 Then
                ' Valida returning 1 means required fields are missing. On the update path a
                ' message is shown and the form stays open.
                If ValidaObligatorio.Valida(Me) = 1 Then
                    msgx.Mensaje("Verifique los Campos con X")
                Else
                    If objCdatos.Actualizar(strDatosUpdate, clsAltasBajas.EnumLaTabla.Comercializa) = 1 Then
                        msgx.Mensaje("Registro Actualizado Exitosamente")
                        ' The form is cleared and then disposed, which closes it after a
                        ' successful update.
                        OBJ.LIMPIA(Me)
                        Me.Dispose()
                    Else
                        msgx.Mensaje("Error al Actualizar el Registro")
                    End If
                End If

            Else 'Guardar
                ' On the insert path, failed validation returns with no message of its own.
                If ValidaObligatorio.Valida(Me) = 1 Then
                    Exit Sub
                Else
                    ' The header has to be saved before GuardarDetalle runs, because the detail
                    ' and lot rows reuse the same entry number. If the header insert fails, no
                    ' detail is attempted.
                    If objCdatos.Guardar(strDatosInsert, clsAltasBajas.EnumLaTabla.Comercializa) = 1 Then
                        'Guardar Detalle
                        If GuardarDetalle() Then
                            msgx.Mensaje("Registro Guardado Exitosamente")
                            OBJ.LIMPIA(Me)
                            Me.Dispose()
                        Else
                            ' The header is saved and the update path writes no line, so the form closes.
                            msgx.Mensaje("Error al Guardar el Registro")
                            Me.Dispose()
                        End If

                    Else
                        msgx.Mensaje("Error al Guardar el Registro")
                    End If
                End If
            End If

        Catch ex As Exception
            ' An exception from the query or a save is shown in a message box. The form stays open
            ' so the user can retry.
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Inserts one ENT_DETALLE row for the product and quantity, then the lot row. Returns False
    ''' only if the detail insert does not report 1 or throws inside the Try.
    ''' </summary>
    Function GuardarDetalle() As Boolean
        ' The detail consecutive is the company-wide maximum plus one. Assigning the padded text
        ' to an Integer drops the zeros again, so "012" becomes 12. A non-numeric result throws
        ' here, outside the Try, and reaches the Catch in btnGuardar_Click.
        Dim strsql As String = "SELECT MAX(ENT_CONSECUTIVO)+1 FROM ENT_DETALLE WHERE CIA_CODIGO='" & SqlTexto(m_CompaniaNet.Codigo) & "'"
        Dim consecut As Integer = ProxConsecutivo.generarCOD(strsql).PadLeft(3, "0")
        Try

            Dim strDatosInsert As String = "INSERT INTO ENT_DETALLE ( " & _
                        "CIA_CODIGO, ENT_NUMERO,INV_CODIGO,ENT_CANTIDAD,ENT_COSTO,ENT_TOTAL,ENT_CONSECUTIVO" & _
                        ") VALUES ('" & _
                          SqlTexto(m_CompaniaNet.Codigo) & "','" & SqlTexto(NZ(txtNroEntrada.Text.Trim, 0)) & "','" & SqlTexto(txtCodProducto.Text.Trim) & "'," & NZ(txtCantidad.Text.Trim, 0).ToString(CultureInfo.InvariantCulture) & ",0,0," & NZ(consecut, 0) & ")"

            If objCdatos.Guardar(strDatosInsert, clsAltasBajas.EnumLaTabla.Comercializa) <> 1 Then Return False
            ' Runs only after the detail row is saved. Its Boolean result is not checked, so a
            ' failed lot insert still lets GuardarDetalle return True.
            GuardarDetalleLote(txtCodProducto.Text.Trim)

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Adds one INV_LOTE_DETALLE row in warehouse "01". It returns True whenever no exception is
    ''' thrown, whatever Guardar returns.
    ''' </summary>
    Function GuardarDetalleLote(ByVal strCodigo As String) As Boolean

        Try

            ' The quantity fills both INV_PESO and INV_SALDO, and txtRegSanitario fills both
            ' INV_CODIMPORTA and INV_NRODUA. The lot number goes to INV_CODINTERNO. The expiry
            ' picker's text is written even when chkSinVencimiento has disabled the picker.
            Dim strDatosInsert As String = "INSERT INTO INV_LOTE_DETALLE(CIA_CODIGO,BOD_BODEGA,INV_CODIGO,INV_NOMBRE,INV_CODINTERNO,INV_PESO,INV_SALDO,INV_CODIMPORTA,INV_NRODUA,INV_FECHAENTRADA) " & _
                                            "VALUES('" & SqlTexto(m_CompaniaNet.Codigo) & "','01'," & _
                                            "'" & SqlTexto(txtCodProducto.Text.Trim) & "'," & _
                                            "'" & SqlTexto(txtNomProducto.Text.Trim) & "'," & _
                                            "'" & SqlTexto(txtLote.Text.Trim) & "'," & _
                                            "" & NZ(txtCantidad.Text.Trim, 0) & "," & NZ(txtCantidad.Text.Trim, 0) & ",'" & _
                                            SqlTexto(txtRegSanitario.Text.Trim) & "','" & SqlTexto(txtRegSanitario.Text.Trim) & "','" & SqlTexto(dtpFechaVence.Text.Trim) & "')"

            objCdatos.Guardar(strDatosInsert, clsAltasBajas.EnumLaTabla.Comercializa)

            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Checking "no expiry" disables the expiry date picker, and unchecking it enables the picker
    ''' again.
    ''' </summary>
    Private Sub chkSinVencimiento_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSinVencimiento.CheckedChanged
        If chkSinVencimiento.CheckState = CheckState.Checked Then
            dtpFechaVence.Enabled = False
        Else
            dtpFechaVence.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Opens the search dialog on movement types whose TIP_TIPO is 'E'.
    ''' </summary>
    Private Sub btnTipoMovi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTipoMovi.Click
        Dim BusquedaEntradas As New frmBusqueda
        BusquedaEntradas.m_Tablas = "INV_TIPOMOVINVENTARIO"
        BusquedaEntradas.m_Condicion = "TIP_TIPO='E' "
        BusquedaEntradas.m_Columnas = "TIP_CODIGO AS Codigo,TIP_DESCRIPCION AS Descripcion"
        BusquedaEntradas.ShowDialog()
        ' If the dialog is cancelled, the current code and description are kept. Otherwise index 0
        ' and index 1 of the returned values follow the column order given in m_Columnas: the
        ' code, then the description.
        If Not BusquedaEntradas.Cancelo Then
            txtCodTipoMovi.Text = BusquedaEntradas.ObtenerValorRetorno()(0)
            txtNomMovi.Text = BusquedaEntradas.ObtenerValorRetorno()(1)
        End If
        BusquedaEntradas.Dispose()
    End Sub
End Class
