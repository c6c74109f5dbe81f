' Saves a work order from this form into PRO_PROFORMAS and works out paper and print-run
' quantities from the amounts entered. On save, the click handler builds both an UPDATE and an
' INSERT from the form's controls, using SqlTexto and SqlNumero to turn user text into SQL
' literals. It then looks up the company and order number to choose which statement to run.
' Mandatory-field validation runs before either write, and a successful write clears the form and
' disposes it. CalcularValores fills the paper, run and net-run boxes when Enter is pressed in the
' quantity box, and the insert later reads those boxes back.
Imports Cdatos.clsAltasBajas
Imports Controles.clsValidaObligatorio
Imports clsOtros.ClassOtros

Partial Public Class frmAddOrdenTrabajo
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Doubles each single quote so the text stays inside its quoted SQL literal, for example
    ''' O'Brien becomes O''Brien.
    ''' </summary>
    Private Function SqlTexto(ByVal valor As String) As String
        Return Replace(valor, "'", "''")
    End Function

    ''' <summary>
    ''' Parses with the invariant culture and Float style, so leading and trailing spaces, a sign, a
    ''' dot decimal and an exponent are accepted but thousands separators are not. For example, "
    ''' 1.5e2 " yields "150", while "3,5" throws a FormatException. The round-trip "R" format writes
    ''' the number back with a dot, whatever the machine's regional settings.
    ''' </summary>
    Private Function SqlNumero(ByVal valor As Object) As String
        Dim numero As Double = Double.Parse(CStr(valor).Trim, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture)
        Return numero.ToString("R", Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Builds both statements before checking whether the order exists. A value that does not
    ''' parse, even in a field only the insert uses such as txtPano, therefore raises an exception
    ''' before any lookup. The Catch shows that exception's message, and nothing is written.
    ''' </summary>
    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Dim Cantidad As Integer = 0, dsDatos As New DataSet
        Dim sqlUpdate As String, sqlInsert As String, sqlVerificar As String
        Dim intTipoTrabSimilar As Integer, intTipoTrabajo As Integer
        'VALIDA TIPO DE TRABAJO
        Select Case opcTrabajoSimilar.SelectedIndex
            Case 0
                intTipoTrabSimilar = 0
            Case 1
                intTipoTrabSimilar = 1
        End Select

        ' Copies indexes 0 to 4 into the work type. Any other index leaves it at 0.
        Select Case opcTipoTrabajo.SelectedIndex
            Case 0
                intTipoTrabajo = 0
            Case 1
                intTipoTrabajo = 1
            Case 2
                intTipoTrabajo = 2
            Case 3
                intTipoTrabajo = 3
            Case 4
                intTipoTrabajo = 4
        End Select

        Try
        ' The update changes only the header fields: client, seller, purchase order, date, notes
        ' and exchange rate. Quantities, sizes and print-run values stay as they were first
        ' inserted. SYSDATE lets the database stamp the change time.
        sqlUpdate = "UPDATE PRO_PROFORMAS SET " & _
                                    "CLI_CLIENTE='" & SqlTexto(txtCodCliente.Text) & "'," & _
                                    "CLI_NOMBRE='" & SqlTexto(txtNomCliente.Text) & "'," & _
                                    "VEN_VENDEDOR='" & SqlTexto(txtCodEjecutivo.Text) & "'," & _
                                    "PRO_ORDEN_COMPRA='" & SqlTexto(txtOC.Text) & "'," & _
                                    "PRO_FECHA='" & dtpFecha.Text.Substring(0, 10) & "',PRO_OBSERVACION='" & SqlTexto(txtObs.Text) & "'," & _
                                    "PRO_TIPOCAMBIO=" & SqlNumero(txtTC.Text) & "," & _
                                    "USR_FECHA_MODIFICACION=SYSDATE," & _
                                    "USR_USUARIO_MODIFICACION='" & m_ConeccionNet.CodigoUsuario & "' " & _
                                    "WHERE CIA_CODIGO='" & m_CompaniaNet.Codigo & "' AND " & _
                                    "PRO_NUMERO=" & CInt(lblOrdenTrabajo.Text)

        ' Column order and value order must match one to one. Warehouse "01" and state "V" are
        ' fixed for every new order. Each check box's CheckState is written as its numeric value.
        sqlInsert = "INSERT INTO PRO_PROFORMAS ( " & _
                                "CIA_CODIGO, " & _
                                "PRO_NUMERO, PRO_FECHA, " & _
                                "PRO_ORDEN_COMPRA, " & _
                                "BOD_BODEGA, " & _
                                "CLI_CLIENTE, " & _
                                "CLI_NOMBRE," & _
                                "VEN_VENDEDOR, " & _
                                "PRO_OBSERVACION, " & _
                                "PRO_ESTADO, " & _
                                "PRO_TIPOCAMBIO," & _
                                "USR_FECHA_INCLUSION," & _
                                "USR_USUARIO_INCLUSION," & _
                                "PRO_CANTIDAD," & _
                                "PRO_PLIEGOS," & _
                                "PRO_FENTREGA," & _
                                "PRO_TAMANOFINAL_L," & _
                                "PRO_TAMANOFINAL_A," & _
                                "PRO_TAMANOFINAL_AL," & _
                                "PRO_TRASIMILAR," & _
                                "PRO_TIPOTRABAJO," & _
                                "PRO_PLIE_LARGO," & _
                                "PRO_PLIE_ANCHO," & _
                                "INV_CODIGO," & _
                                "INV_NOMBRE," & _
                                "PRO_FECHAOC, " & _
                                "PRO_TIRA," & _
                                "PRO_VALORTIRA," & _
                                "PRO_RETIRA," & _
                                "PRO_VALORRETIRA," & _
                                "PRO_TIRARETIRA," & _
                                "PRO_VALORTIRARETIRA," & _
                                "PRO_TIRAJENETO," & _
                                "PRO_VALORTIRAJENETO," & _
                                "PRO_CANTIDADPAPEL," & _
                                "PRO_NOMTIPOPAPEL," & _
                                "PRO_PANO," & _
                                "PRO_DIVISIONES" & _
                                ") VALUES ('" & _
                                m_CompaniaNet.Codigo & "'," & _
                                CInt(lblOrdenTrabajo.Text) & ",'" & _
                                dtpFecha.Text.Substring(0, 10) & "','" & _
                                SqlTexto(txtOC.Text) & "','" & _
                                "01" & "','" & _
                                SqlTexto(txtCodCliente.Text) & "','" & _
                                SqlTexto(txtNomCliente.Text) & "','" & _
                                SqlTexto(txtCodEjecutivo.Text) & "','" & _
                                SqlTexto(txtObs.Text) & "','" & _
                                "V" & "'," & _
                                SqlNumero(txtTC.Text) & ",SYSDATE,'" & _
                                m_ConeccionNet.CodigoUsuario & "'," & _
                                SqlNumero(NZ(txtCantidad.Text, 0)) & _
                                ",'" & SqlTexto(NSV(txtPliegos.Text, "")) & "','" & _
                                dtpFEntrega.Text.Substring(0, 10) & "'," & _
                                SqlNumero(NZ(txtTamanoFinal_L.Text.Trim, 0)) & "," & _
                                SqlNumero(NZ(txtTamanoFinal_A.Text.Trim, 0)) & "," & _
                                SqlNumero(NZ(txtTamanoFinal_AL.Text.Trim, 0)) & "," & _
                                intTipoTrabSimilar & "," & _
                                intTipoTrabajo & "," & _
                                SqlNumero(NZ(txtPliegoLargo.Text, 0)) & "," & _
                                SqlNumero(NZ(txtPliegoAncho.Text, 0)) & ",'" & _
                                SqlTexto(txtCodProducto.Text.Trim) & "','" & _
                                SqlTexto(txtNomProducto.Text.Trim) & "','" & _
                                dtpFechaOC.Text.Substring(0, 10) & "'," & _
                                chkTira.CheckState & "," & _
                                SqlNumero(NZ(txtTira.Text.Trim, 0)) & "," & _
                                chkRetira.CheckState & "," & _
                                SqlNumero(NZ(txtRetira.Text.Trim, 0)) & "," & _
                                chkTiraRetira.CheckState & "," & _
                                SqlNumero(NZ(txtTiraRetira.Text.Trim, 0)) & "," & _
                                chkTirajeNeto.CheckState & "," & _
                                SqlNumero(NZ(txtTirajeNeto.Text.Trim, 0)) & "," & _
                                SqlNumero(NZ(txtCantidadPapel.Text.Trim, 0)) & ",'" & _
                                SqlTexto(NSV(txtNomTipoPapel.Text.Trim, "")) & "'," & _
                                SqlNumero(txtPano.Text) & "," & _
                                SqlNumero(txtNroDivisiones.Text) & _
                                ")"


        ' CInt on the label throws if the label does not hold a whole number. The Catch reports
        ' that failure before anything is written.
        sqlVerificar = "SELECT PRO_NUMERO " & _
                    "FROM PRO_PROFORMAS " & _
                    "WHERE CIA_CODIGO='" & m_CompaniaNet.Codigo & "' AND " & _
                    "PRO_NUMERO=" & CInt(lblOrdenTrabajo.Text)

            'Proceso de Datos
            dsDatos = objCdatos.Consultar(sqlVerificar, 4)

            ' Exactly one matching row means the order already exists and is updated. Any other
            ' count, including zero, goes to the insert branch.
            If dsDatos.Tables(0).Rows.Count = 1 Then
                ' A result of 1 from the validator stops the save. This branch shows a message,
                ' while the insert branch below exits without one.
                If ValidaObligatorio.Valida(Me) = 1 Then
                    Msgx.Mensaje("Verifique los Campos con X")
                    Exit Sub
                Else
                    ' A return value of 1 counts as success. Any other value shows the error
                    ' message and leaves the form open with its data.
                    If objCdatos.Actualizar(sqlUpdate, 4) = 1 Then
                        Msgx.Mensaje("Registro Actualizado Exitosamente")
                        OBJ.LIMPIA(Me)
                    Else
                        Msgx.Mensaje("Error al Actualizar el Registro")
                        Exit Sub
                    End If
                End If
            Else
                If ValidaObligatorio.Valida(Me) = 1 Then Exit Sub

                If objCdatos.Guardar(sqlInsert, 4) = 1 Then
                    Msgx.Mensaje("Registro Guardado Exitosamente")
                    OBJ.LIMPIA(Me)
                Else
                    Msgx.Mensaje("Error al Guardar el Registro")
                    Exit Sub
                End If
            End If
            ' Runs only after a successful save. An exception skips it,
            ' so the form stays open.
            Me.Dispose()
        Catch ex As System.Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnInformacionTecnica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInformacionTecnica.Click
        ' Sets values on the default instance of the product information form before opening it.
        ' ShowDialog blocks this form until that dialog closes.
        frmAddProductosInformacion.m_NuevoModifica = "N"
        frmAddProductosInformacion.m_ModificaNro = txtCodProducto.Text.Trim
        frmAddProductosInformacion.m_NomProducto = txtNomProducto.Text.Trim
        frmAddProductosInformacion.Text = "Adiciona Informacion del Producto"
        frmAddProductosInformacion.m_ActivaGuardar = 1
        frmAddProductosInformacion.ShowDialog()
    End Sub

    '####################################################################################
    '#############################CALCULOS ###############################################
    '####################################################################################
    Private Sub InitData()
        ' Replaces the data table with a new one holding four editable columns. BeginInit and
        ' EndInit wrap the column setup.
        data = New DataTable("ColumnsTable")

        data.BeginInit()
        AddColumn(data, "Cantidad", GetType(Integer))
        AddColumn(data, "Papel", GetType(String))
        AddColumn(data, "Largo", GetType(Double))
        AddColumn(data, "Ancho", GetType(Double))
        data.EndInit()
    End Sub
    ''' <summary>
    ''' Shortcut overload that always passes False, so every column InitData adds can be edited.
    ''' </summary>
    Private Sub AddColumn(ByVal data As DataTable, ByVal name As String, _
            ByVal type As Type)
        AddColumn(data, name, type, False)
    End Sub
    Private Sub AddColumn(ByVal data As DataTable, ByVal name As String, _
                ByVal type As Type, ByVal ro As Boolean)
        Dim column As New DataColumn(name, type)
        column.Caption = name
        column.ReadOnly = ro
        data.Columns.Add(column)
    End Sub
    ''' <summary>
    ''' Paper needed is quantity times (1 + inspection value) divided by sheets. For example, 1000 ×
    ''' 1.05 / 4 = 262.5, which becomes 262 when stored in the Long, because VB rounds halves to
    ''' even. The run box uses the unrounded 262.5 times the divisions: with 2 divisions that gives
    ''' 525. The net run is quantity divided by the txtPano value, rounded half to even. For
    ''' example, 1000 / 3 gives 333.
    ''' </summary>
    Private Sub CalcularValores(ByVal _ValorInspeccion As Double)
        Dim var As Long = 0
        Try
            var = (((NZ(txtCantidad.Text.Trim, 0) * _ValorInspeccion) + NZ(txtCantidad.Text.Trim, 0)) / NZ(txtPliegos.Text, 0))
            txtCantidadPapel.Text = var

            ' Repeats the paper formula instead of reusing var, so the run is based on the
            ' unrounded quotient.
            txtTira.Text = Math.Round((((NZ(txtCantidad.Text.Trim, 0) * _ValorInspeccion) + NZ(txtCantidad.Text.Trim, 0)) / NZ(txtPliegos.Text, 0)) * NZ(txtNroDivisiones.Text.Trim, 0), 0)
            txtTirajeNeto.Text = Math.Round((NZ(txtCantidad.Text.Trim, 0) / NZ(txtPano.Text, 0)), 0)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub txtCantidad_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCantidad.KeyDown
        ' Only the Enter key triggers the calculation. The stored inspection value is converted to
        ' Double when it is passed to CalcularValores.
        If e.KeyCode = Keys.Enter Then CalcularValores(strValorInspeccion)
    End Sub

End Class
