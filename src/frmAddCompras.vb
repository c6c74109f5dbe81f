''' <summary>
''' Provides a dialog for entering a new purchase document or editing an existing one in
''' COM_COMPRAS. The caller sets NuevoModifica, and ModificaNro when editing, before the form loads.
''' Load binds the document-type and currency combos, then either proposes the next sequence or
''' reloads the saved row. The save button looks up the sequence for the current company and sends
''' either an UPDATE or an INSERT through the shared objCdatos gateway. The supplier button fills
''' the RUC and name fields from a search dialog.
''' </summary>
Public Class frmAddCompras
    Dim ProxConsecutivo As New Cdatos.ClsProxConsecutivo
    ''' <summary>
    ''' A result of 1 from Valida stops either save branch before any statement runs.
    ''' </summary>
    Dim ValidaObligatorio As New Controles.clsValidaObligatorio
    ''' <summary>
    ''' Every select, insert and update on this form goes through this one gateway instance.
    ''' </summary>
    Dim objCdatos As New Cdatos.clsAltasBajas
    ''' <summary>
    ''' Read only in Load. "N" proposes a new sequence and today's dates, and "E" reloads a saved
    ''' row. Any other value leaves the fields empty apart from the bound combos.
    ''' </summary>
    Public m_NuevoModifica As String = "" 'N: Nuevo; E: Editar
    Public Property NuevoModifica() As String
        Get
            NuevoModifica = m_NuevoModifica
        End Get
        Set(ByVal value As String)
            m_NuevoModifica = value
        End Set
    End Property
    ''' <summary>
    ''' Sequence of the purchase to edit. Load copies it into txtSecuencia when the mode is "E", so
    ''' it must be set before the form is shown.
    ''' </summary>
    Public m_ModificaNro As String = ""
    Public Property ModificaNro() As String
        Get
            ModificaNro = m_ModificaNro
        End Get
        Set(ByVal value As String)
            m_ModificaNro = value
        End Set
    End Property
    ''' <summary>
    ''' Builds all three statements first, then decides between update and insert by whether the
    ''' current company already has a row with the typed sequence.
    ''' </summary>
    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Dim Filas As Integer = 0
        Dim HayInformacion As New DataSet
        Dim consulta As String
        Dim consultaG As String
        Dim sConsultaUpd As String
        Dim sConsultaSelect As String
        Try
        ' The update changes only the supplier name and the modifier audit columns. It matches the
        ' row by sequence alone.
        sConsultaUpd = "UPDATE COM_COMPRAS" _
                    & " SET PRO_NOMBRE='" & txtNomProveedor.Text.Replace("'", "''") _
                    & "',USR_FECHA_MODIFICACION=SYSDATE" _
                    & ",USR_USUARIO_MODIFICACION='" & m_ConeccionNet.CodigoUsuario _
                    & "' WHERE COM_SECUENCIA=" & ValorNumerico(NZ(txtSecuencia.Text.Trim, 0)) & ""
        ' On insert the outstanding balance starts equal to the total, and the due date is the
        ' document date. The exchange rate comes from the company's TC_Venta. Free-text values
        ' have their single quotes doubled so they stay inside the SQL literals.
        consultaG = "INSERT INTO COM_COMPRAS " _
                        & "(CIA_CODIGO" _
                        & ",CXP_SERIE" _
                        & ",COM_NUMERO" _
                        & ",COM_FECHA" _
                        & ",PRO_CODIGO" _
                        & ",PRO_NOMBRE" _
                        & ",COM_OBSERVACION" _
                        & ",COM_SUBTOTAL" _
                        & ",COM_IMPUESTO" _
                        & ",COM_TOTAL" _
                        & ",COM_SALDO" _
                        & ",COM_FECHAVENCIMIENTO" _
                        & ",COM_MONEDA" _
                        & ",COM_TIPOCAMBIO" _
                        & ",CXP_TIPO_DOCUMENTO" _
                        & ",COM_SECUENCIA" _
                        & ", USR_FECHA_INCLUSION" _
                        & ",USR_USUARIO_INCLUSION" _
                        & " ) VALUES (" _
                        & "'" & m_CompaniaNet.Codigo _
                        & "','" & txtSerie.Text.Trim.Replace("'", "''") _
                        & "','" & txtNumero.Text.Trim.Replace("'", "''") _
                        & "','" & dtpFechaDoc.Text.Trim _
                        & "','" & txtRuc.Text.Trim.Replace("'", "''") _
                        & "','" & txtNomProveedor.Text.Trim.Replace("'", "''") _
                        & "','" & txtMotivo.Text.Trim.Replace("'", "''") _
                        & "'," & ValorNumerico(NZ(txtSubTotal.Text.Trim, 0)) _
                        & "," & ValorNumerico(NZ(txtIGV.Text.Trim, 0)) _
                        & "," & ValorNumerico(NZ(txtTotal.Text.Trim, 0)) _
                        & "," & ValorNumerico(NZ(txtTotal.Text.Trim, 0)) _
                        & ",'" & dtpFechaDoc.Text.Trim _
                        & "','" & cboMoneda.EditValue _
                        & "'," & m_CompaniaNet.TC_Venta _
                        & ",'" & cboTipoDoc.EditValue _
                        & "'," & ValorNumerico(NZ(txtSecuencia.Text.Trim, 0)) _
                        & "," & "SYSDATE,'" & m_ConeccionNet.CodigoUsuario & "')"
        ' The existence check is scoped to the logged-in company. The update statement itself has
        ' no company filter.
        sConsultaSelect = "SELECT COM_SECUENCIA FROM COM_COMPRAS " _
                        & " WHERE COM_SECUENCIA=" & ValorNumerico(NZ(txtSecuencia.Text.Trim, 0)) & _
                   " AND CIA_CODIGO='" & m_CompaniaNet.Codigo & "'"

            HayInformacion = objCdatos.Consultar(sConsultaSelect, 4)
            ' Exactly one row means edit. Zero rows, or more than one, falls through to insert.
            If HayInformacion.Tables(0).Rows.Count = 1 Then
                If ValidaObligatorio.Valida(Me) = 1 Then
                    Msgx.Mensaje("Verifique los Campos con X")
                    Exit Sub
                End If
                ' Only exactly one affected row counts as success. Any other count shows an error
                ' and keeps the form open.
                Filas = objCdatos.Actualizar(sConsultaUpd, 4)
                If Filas = 1 Then
                    Msgx.Mensaje("Registro Actualizado Exitosamente")
                    OBJ.LIMPIA(Me)
                Else
                    Msgx.Mensaje("Error al Actualizar el Registro")
                    Exit Sub
                End If
            Else
                ' Unlike the update branch, a failed validation here exits without a message.
                If ValidaObligatorio.Valida(Me) = 1 Then Exit Sub
                Filas = objCdatos.Guardar(consultaG, 4)
                If Filas = 1 Then
                    Msgx.Mensaje("Registro Guardado Exitosamente")
                    OBJ.LIMPIA(Me)
                Else
                    Msgx.Mensaje("Error al Guardar el Registro")
                    Exit Sub
                End If
            End If
            ' The form closes only after a successful save. A failed validation or save, or an
            ' exception, keeps it open.
            Me.Dispose()
        Catch ex As Exception
            ' Statement strings are built inside this Try. A non-numeric sequence or amount makes
            ' Decimal.Parse fail here before anything reaches the database.
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Closes without saving anything.
    ''' </summary>
    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Dispose()
    End Sub
    ''' <summary>
    ''' Converts user-typed numbers to invariant text for SQL. In a comma-decimal culture,
    ''' "1.234,50" parses to 1234.50 and is returned as "1234.50". Non-numeric input throws, and the
    ''' caller's Try handles it.
    ''' </summary>
    Private Function ValorNumerico(ByVal valor As Object) As String
        Return Decimal.Parse(CStr(valor), Globalization.NumberStyles.Number, Globalization.CultureInfo.CurrentCulture).ToString(Globalization.CultureInfo.InvariantCulture)
    End Function
    ''' <summary>
    ''' The combos are bound first so their values exist before any field is filled.
    ''' </summary>
    Private Sub frmAddCompras_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadDocumentos()
        LoadMoneda()
        If m_NuevoModifica = "N" Then
            Dim Sql_Consecutivo As String
            ' MAX+1 counts only this company's rows. generarCOD turns the query result into the
            ' proposed sequence.
            Sql_Consecutivo = "SELECT MAX(COM_SECUENCIA)+1 FROM COM_COMPRAS WHERE CIA_CODIGO='" & m_CompaniaNet.Codigo & "'"
            Me.txtSecuencia.Text = ProxConsecutivo.generarCOD(Sql_Consecutivo)
            ' Both date pickers start at the current date and time for a new document.
            dtpFecha.Text = Date.Now
            dtpFechaDoc.Text = Date.Now
        ElseIf m_NuevoModifica = "E" Then
            Me.txtSecuencia.Text = ModificaNro
            LoadDatos()
        End If
    End Sub
    ''' <summary>
    ''' Fills the fields from the row whose sequence is in txtSecuencia. Nothing changes unless
    ''' exactly one row matches.
    ''' </summary>
    Private Sub LoadDatos()
        Dim ConsultaEditarR As String
        Dim dbEditar As New DataSet
        Try
            ' No NZ wrapper here, so an empty sequence makes ValorNumerico throw. The exception is
            ' shown by the Catch below.
            ConsultaEditarR = "SELECT * FROM COM_COMPRAS WHERE COM_SECUENCIA=" & ValorNumerico(txtSecuencia.Text.Trim) & ""
            dbEditar = New DataSet
            dbEditar = objCdatos.Consultar(ConsultaEditarR, 4)
            ' Null columns are turned into empty text by NSV, so fields for missing values are
            ' cleared.
            If dbEditar.Tables(0).Rows.Count = 1 Then
                txtSerie.Text = NSV(dbEditar.Tables(0).Rows(0).Item("CXP_SERIE"), "")
                txtNumero.Text = NSV(dbEditar.Tables(0).Rows(0).Item("COM_NUMERO"), "")
                dtpFechaDoc.Text = NSV(dbEditar.Tables(0).Rows(0).Item("COM_FECHA"), "")
                txtRuc.Text = NSV(dbEditar.Tables(0).Rows(0).Item("PRO_CODIGO"), "")
                txtNomProveedor.Text = NSV(dbEditar.Tables(0).Rows(0).Item("PRO_NOMBRE"), "")
                txtMotivo.Text = NSV(dbEditar.Tables(0).Rows(0).Item("COM_OBSERVACION"), "")
                txtTotal.Text = NSV(dbEditar.Tables(0).Rows(0).Item("COM_TOTAL"), "")
                txtSubTotal.Text = NSV(dbEditar.Tables(0).Rows(0).Item("COM_SUBTOTAL"), "")
                txtIGV.Text = NSV(dbEditar.Tables(0).Rows(0).Item("COM_IMPUESTO"), "")
                Dim TipoDoc As String
                TipoDoc = NSV(dbEditar.Tables(0).Rows(0).Item("CXP_TIPO_DOCUMENTO"), "")
                If TipoDoc = "TK" Then
                ElseIf TipoDoc = "" Then
                End If
                Dim Moneda As String
                Moneda = NSV(dbEditar.Tables(0).Rows(0).Item("COM_MONEDA"), "")
                If Moneda = "S" Then
                ElseIf Moneda = "D" Then
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Binds the document-type combo so EditValue yields DOC_CODIGO, which is the value written to
    ''' CXP_TIPO_DOCUMENTO on insert.
    ''' </summary>
    Private Sub LoadDocumentos()
        Dim dbDocumentos As New DataSet
        Try
            Dim ConsultarDocumentos As String
            ConsultarDocumentos = "SELECT DOC_CODIGO,DOC_NOMBRE FROM TIP_DOCUMENTO "
            dbDocumentos = New DataSet
            dbDocumentos = objCdatos.Consultar(ConsultarDocumentos, 4)
            cboTipoDoc.Properties.DisplayMember = "DOC_NOMBRE"
            cboTipoDoc.Properties.ValueMember = "DOC_CODIGO"
            cboTipoDoc.Properties.DataSource = dbDocumentos.Tables(0)
        Catch ex As Exception
            ' On failure the combo stays unbound and no message is shown.
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Binds the currency combo so EditValue yields TIP_TIPO_MONEDA for COM_MONEDA.
    ''' </summary>
    Private Sub LoadMoneda()
        Dim dbTMoneda As New DataSet
        Try
            Dim ConsultarTMoneda As String
            ConsultarTMoneda = "SELECT TIP_TIPO_MONEDA,TIP_NOMBRETIPOMONEDA FROM TIP_TIPO_MONEDA "
            dbTMoneda = New DataSet
            dbTMoneda = objCdatos.Consultar(ConsultarTMoneda, 4)
            cboMoneda.Properties.DisplayMember = "TIP_NOMBRETIPOMONEDA"
            cboMoneda.Properties.ValueMember = "TIP_TIPO_MONEDA"
            cboMoneda.Properties.DataSource = dbTMoneda.Tables(0)
        Catch ex As Exception
            ' As with document types, a failed load leaves the combo unbound without telling the
            ' user.
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Opens a modal supplier search over suppliers joined with their payment type. The empty
    ''' condition lists every supplier.
    ''' </summary>
    Private Sub btnProveedor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProveedor.Click
        Dim frm As New clsFind.frmBusqueda
        frm.m_Tablas = "PRO_PROVEEDOR A LEFT JOIN TIP_TIPO_PAGO B ON A.PRO_CONDICION=B.FAC_TIPOPAGO "
        frm.m_Condicion = ""
        frm.m_Columnas = "A.PRO_CODIGO AS Codigo,A.PRO_NOMBRE AS Descripcion" _
            & ",A.PRO_DIRECCION as Direccion,A.PRO_CONDICION AS Pago" _
            & ",B.FAC_NOMBRETIPOPAGO AS Tipo_Pago,A.PRO_DIASCREDITO AS Credito"
        frm.ShowDialog()
        ' Fields are overwritten only when the search was confirmed. The first two returned values
        ' are copied into the RUC and name fields.
        If frm.Cancelo = False Then
            '=====OBTENER EL VECTOR CON LOS DATOS=================
            txtRuc.Text = frm.ObtenerValorRetorno()(0)
            txtNomProveedor.Text = frm.ObtenerValorRetorno()(1)
        End If
        ' The dialog is disposed only after its return values have been read.
        frm.Dispose()
    End Sub
End Class
