' Registers a quick stock exit: for a new record the load step proposes the next exit number and
' fills in the product, movement type, warehouse and exchange rate. The save button either updates
' an existing header or inserts a new header plus one detail line with the entered quantity. SQL
' is built by concatenation, with SqlTexto doubling quotes in text values and SqlNumero checking
' numeric values before they are inserted. Properties must be set before the form loads, because
' Load reads them once.
Imports Cdatos
Imports clsFind

Public Class frmAddSalidaRapida
    Inherits DevExpress.XtraEditors.XtraForm

    Dim ProxConsecutivo As New ClsProxConsecutivo
    Dim objCdatos As New clsAltasBajas
    Dim ObtenerValor As New ClsObtenerValor
    Dim ValidaObligatorio As New Controles.clsValidaObligatorio

    Private TempColumEnt As DataRow
    ''' <summary>
    ''' Only "N" makes Load fill in defaults; any other value leaves the fields as designed.
    ''' </summary>
    Public m_NuevoModifica As String = ""
    ''' <summary>
    ''' Used by Load as the product code, not as an exit number.
    ''' </summary>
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

    Private Sub btnSalir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        ' Closes the form without saving; nothing is written on this path.
        Me.Dispose()
    End Sub

    Private Sub frmAddSalidaRapida_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Registro de Salidas"
        Dim dsDataSet As New DataSet
        dtpFechaVence.Enabled = True
        If m_NuevoModifica = "N" Then
            dtpFecha.Text = Now
            ' MAX+1 over all of the company's exits; with no rows MAX is NULL, so the result
            ' depends on how generarCOD handles an empty value.
            Dim SQL As String = "SELECT MAX(SAL_NUMERO)+1 FROM SAL_SALIDAS WHERE CIA_CODIGO='" & clsOtros.ClassOtros.m_CompaniaNet.Codigo & "'"
            ' PadLeft only widens short values, e.g. 7 becomes "007", while "1234" stays as is;
            ' the box is locked so the proposed number is used.
            txtNroEntrada.Text = ProxConsecutivo.generarCOD(SQL).PadLeft(3, "0")
            txtNroEntrada.Enabled = False
            txtCodProducto.Text = m_ModificaNro
            txtNomProducto.Text = m_ModificaNombre
            txtCodTipoMovi.Text = "SAL"
            ' Looks up the description for the fixed "SAL" type; the picker below can replace both
            ' code and name.
            txtNomMovi.Text = ObtenerValor.ObtenerValor("INV_TIPOMOVINVENTARIO", "TIP_DESCRIPCION", "TIP_CODIGO='" & txtCodTipoMovi.Text.Trim & "'")
            txtCodBodega.Text = "01"
            ' Warehouse "01" is the default; its name comes from BOD_BODEGAS.
            txtNomBodega.Text = ObtenerValor.ObtenerValor("BOD_BODEGAS", "BOD_NOMBRE", "BOD_BODEGA='" & txtCodBodega.Text.Trim & "'")
            ' Prefills the company's selling exchange rate, which is written to SAL_TIPOCAMBIO on
            ' save.
            txtTipoCambio.Text = clsOtros.ClassOtros.m_CompaniaNet.TC_Venta
        End If
    End Sub

    Private Sub btnTipoMovi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTipoMovi.Click
        Dim objBusquedaProxFinal As New frmBusqueda
        objBusquedaProxFinal.m_Tablas = "INV_TIPOMOVINVENTARIO"
        ' Restricts the picker to movement types whose TIP_TIPO is 'S'.
        objBusquedaProxFinal.m_Condicion = "TIP_TIPO='S' "
        objBusquedaProxFinal.m_Columnas = "TIP_CODIGO AS Codigo,TIP_DESCRIPCION AS Descripcion"
        objBusquedaProxFinal.ShowDialog()
        If objBusquedaProxFinal.Cancelo = False Then
            ' Index 0 and 1 follow the column order given in m_Columnas: code, then description.
            Me.txtCodTipoMovi.Text = objBusquedaProxFinal.ObtenerValorRetorno()(0)
            Me.txtNomMovi.Text = objBusquedaProxFinal.ObtenerValorRetorno()(1)
        End If
        objBusquedaProxFinal.Dispose()
    End Sub

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Dim Resultado As Integer = 0
        Dim Costo As Double = 0
        Dim Descuento As Double = 0
        Dim Impuesto As Double = 0
        Dim Total As Double = 0
        Dim dsDataSet As New DataSet

        ' Cost, discount and tax stay zero, so headers are always saved with zero amounts.
        Costo = 0
        Descuento = 0
        Impuesto = 0
        Total = 0

        ' Only an empty box is rejected here; non-numeric quantity surfaces later in
        ' GuardarDetalle.
        If txtCantidad.Text = "" Then
            Msgx.Mensaje("Debe Ingresar la Cantidad")
            Exit Sub
        End If

        If txtDocReferencia.Text = "" Then
            ' "NA" fills both SAL_FACTURA and SAL_GUIA when no reference is given.
            txtDocReferencia.Text = "NA"
        End If

        Try
            ' Both statements are built before the existence check, so a non-numeric exit number
            ' or exchange rate makes SqlNumero throw here and the catch below shows its message.
            Dim SQL As String = "UPDATE SAL_SALIDAS SET SAL_FACTURA='" & txtDocReferencia.Text.Trim.Replace("'", "''") & "',ORD_NUMERO='NA',PRO_CODIGO='NA',BOD_BODEGA='" & SqlTexto(txtCodBodega.Text.Trim) & "',SAL_FECHA='" & SqlTexto(dtpFecha.Text.Trim) & _
               "',SAL_COSTO=" & Costo & ",SAL_OBSERVACION='" & SqlTexto(txtNomMovi.Text.Trim) & "',SAL_TIPOCAMBIO=" & SqlNumero(NZ(txtTipoCambio.Text.Trim, 0)) & "" & _
               ",TIP_CODIGO='" & SqlTexto(txtCodTipoMovi.Text) & "',SAL_IMPUESTO=" & Impuesto & _
               ",SAL_DESCUENTO=" & Descuento & ",SAL_GUIA='" & txtDocReferencia.Text.Trim.Replace("'", "''") & "',USR_FECHA_MODIFICACION=SYSDATE" & _
               ",USR_USUARIO_MODIFICACION='" & clsOtros.ClassOtros.m_ConeccionNet.CodigoUsuario & "' WHERE CIA_CODIGO='" & clsOtros.ClassOtros.m_CompaniaNet.Codigo & "' AND SAL_NUMERO=" & SqlNumero(txtNroEntrada.Text.Trim) & ""

            Dim SQl2 As String = "INSERT INTO SAL_SALIDAS ( CIA_CODIGO, SAL_NUMERO,SAL_FACTURA,SAL_SOLICITANTE, BOD_BODEGA,SAL_FECHA,SAL_COSTO,SAL_OBSERVACION,SAL_TIPOCAMBIO, " & _
                "TIP_CODIGO,SAL_GUIA,USR_FECHA_INCLUSION,USR_USUARIO_INCLUSION ) VALUES " & _
                "('" & clsOtros.ClassOtros.m_CompaniaNet.Codigo & "','" & SqlTexto(txtNroEntrada.Text.Trim) & "','" & txtDocReferencia.Text.Trim.Replace("'", "''") & "','NA','" & SqlTexto(txtCodBodega.Text.Trim) & "','" & SqlTexto(dtpFecha.Text.Trim) & "'," & Costo & ",'" & SqlTexto(txtNomMovi.Text.Trim) & "'," & SqlNumero(NZ(txtTipoCambio.Text.Trim, 0)) & "" & _
                ",'" & SqlTexto(txtCodTipoMovi.Text.Trim) & "','" & txtDocReferencia.Text.Trim.Replace("'", "''") & "',SYSDATE,'" & clsOtros.ClassOtros.m_ConeccionNet.CodigoUsuario & "')"

            Dim SqlSal As String = "SELECT SAL_NUMERO FROM SAL_SALIDAS WHERE CIA_CODIGO='" & clsOtros.ClassOtros.m_CompaniaNet.Codigo & "' AND SAL_NUMERO=" & SqlNumero(txtNroEntrada.Text.Trim) & ""

            dsDataSet = objCdatos.Consultar(SqlSal, 4)
            ' Exactly one matching row selects the update path; any other count goes to insert.
            If dsDataSet.Tables(0).Rows.Count = 1 Then
                ' Valida returning 1 means a mandatory field is empty; the user is told to look
                ' for the marked fields.
                If ValidaObligatorio.Valida(Me) = 1 Then
                    Msgx.Mensaje("Verifique los Campos con X")
                    Exit Sub
                Else
                    Resultado = objCdatos.Actualizar(SQL, 4)
                    If Resultado = 1 Then
                        Msgx.Mensaje("Registro Actualizado Exitosamente")
                        OBJ.LIMPIA(Me)
                    Else
                        Msgx.Mensaje("Error al Actualizar el Registro")
                        Exit Sub
                    End If
                End If
            Else
                ' Same check as above, but this path exits without a message.
                If ValidaObligatorio.Valida(Me) = 1 Then
                    Exit Sub
                End If
                Resultado = objCdatos.Guardar(SQl2, 4)
                If Resultado = 1 Then
                    ' The header is inserted first; the detail line is written only after Guardar
                    ' reports 1.
                    If GuardarDetalle() = True Then
                        Msgx.Mensaje("Registro Guardado Exitosamente")
                        OBJ.LIMPIA(Me)
                    Else
                        Msgx.Mensaje("Error al Guardar el Registro")
                    End If
                Else
                    Msgx.Mensaje("Error al Guardar el Registro")
                    Exit Sub
                End If
            End If
            ' Reached after a successful save, or after a new header whose line failed, since the
            ' update path would not write the line; any other failure keeps the form open.
            Me.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Function GuardarDetalle() As Boolean
        Dim Consecutivo As Integer
        Dim SQL As String = "SELECT MAX(SAL_CONSECUTIVO)+1 FROM SAL_DETALLE WHERE CIA_CODIGO='" & clsOtros.ClassOtros.m_CompaniaNet.Codigo & "'"
        ' The padded text is converted back to Integer, so "007" becomes 7 and the padding has no
        ' effect.
        Consecutivo = ProxConsecutivo.generarCOD(SQL).PadLeft(3, "0")
        Dim SQLDetallesCom As String
        Try
            SQLDetallesCom = "INSERT INTO SAL_DETALLE ( CIA_CODIGO, SAL_NUMERO,INV_CODIGO,SAL_CANTIDAD,SAL_COSTO"
            SQLDetallesCom = SQLDetallesCom & ",SAL_TOTAL,SAL_CONSECUTIVO) VALUES "
            SQLDetallesCom = SQLDetallesCom & "('" & clsOtros.ClassOtros.m_CompaniaNet.Codigo & "'," & SqlNumero(NZ(txtNroEntrada.Text.Trim, 0)) & ",'" & SqlTexto(txtCodProducto.Text.Trim) & "'" & _
                ","
            ' Line cost and total are fixed at 0, matching the zero header cost.
            SQLDetallesCom = SQLDetallesCom & SqlNumero(NZ(txtCantidad.Text.Trim, 0)) & ",0,0," & NZ(Consecutivo, 0) & ")"
            ' True only when Guardar reports exactly one row inserted and no exception was
            ' raised.
            GuardarDetalle = (objCdatos.Guardar(SQLDetallesCom, 4) = 1)
        Catch ex As Exception
            ' Any exception, including SqlNumero's FormatException for a non-numeric quantity,
            ' makes the function return False rather than propagate.
            GuardarDetalle = False
        End Try
    End Function

    ''' <summary>
    ''' Doubling single quotes lets the text sit inside a quoted SQL literal, e.g. a'b becomes a''b.
    ''' </summary>
    Private Function SqlTexto(ByVal valor As String) As String
        Return valor.Replace("'", "''")
    End Function

    Private Function SqlNumero(ByVal valor As Object) As String
        ' Invariant culture means a Decimal such as 1.5 becomes "1.5", not a comma form.
        Dim texto As String = Convert.ToString(valor, System.Globalization.CultureInfo.InvariantCulture).Trim
        Dim numero As Decimal
        ' Only a leading sign and a decimal point are allowed, so "-2.50" passes while "1,000",
        ' "1e3" or an empty string fail.
        If Not Decimal.TryParse(texto, System.Globalization.NumberStyles.AllowLeadingSign Or System.Globalization.NumberStyles.AllowDecimalPoint, System.Globalization.CultureInfo.InvariantCulture, numero) Then
            Throw New FormatException("Valor numérico no válido: " & texto)
        End If
        ' Returns the checked text, not the parsed value, so "-2.50" is inserted exactly as typed.
        Return texto
    End Function
End Class
