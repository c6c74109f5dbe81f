' Lets the user add a client or edit an existing one in CLI_CLIENTES for the current company. The
' caller sets NuevoModifica, and ModificaNro when editing, before the form loads; the Load handler
' then either prepares a blank entry or fetches the record through LoadDatos. The save handler
' checks whether the code already exists to choose between UPDATE and INSERT. Two lookup dialogs
' fill in the salesperson and payment-type codes together with their names.
Imports clsOtros.ClassOtros

Public Class frmAddClientes
    'Definicion de Objetos
    Private ProxConsecutivo As New Cdatos.ClsProxConsecutivo
    ''' <summary>
    ''' Valida(Me) returning 1 stops both save paths, so validation gates every write.
    ''' </summary>
    Private ValidaObligatorio As New Controles.clsValidaObligatorio
    ''' <summary>
    ''' Shared data-access object that runs the query, update and insert statements built below.
    ''' </summary>
    Private objCdatos As New Cdatos.clsAltasBajas

    ''' <summary>
    ''' Read in the Load handler: "N" prepares a new entry, "E" loads an existing one, and any other
    ''' value does neither.
    ''' </summary>
    Public m_NuevoModifica As String = ""
    Public Property NuevoModifica() As String
        Get
            Return m_NuevoModifica
        End Get
        Set(ByVal Value As String)
            m_NuevoModifica = Value
        End Set
    End Property

    ''' <summary>
    ''' Client code to edit when NuevoModifica is "E"; it is copied into txtCodigo before LoadDatos
    ''' runs.
    ''' </summary>
    Public m_ModificaNro As String = ""
    Public Property ModificaNro() As String
        Get
            Return m_ModificaNro
        End Get
        Set(ByVal Value As String)
            m_ModificaNro = Value
        End Set
    End Property

    ''' <summary>
    ''' Doubles single quotes so text can sit inside a quoted SQL literal, e.g. O'Brien becomes
    ''' O''Brien.
    ''' </summary>
    Private Function SqlTexto(ByVal valor As String) As String
        Return valor.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Blank or Nothing gives "0". Otherwise the text is parsed in the user's culture and written
    ''' with a dot decimal, so "1.234,5" in a comma-decimal culture becomes "1234.5". Non-numeric
    ''' text throws, and because the call sits inside btnGuardar_Click's Try, the save stops with
    ''' the exception message.
    ''' </summary>
    Private Function SqlNumero(ByVal valor As String) As String
        If valor Is Nothing OrElse valor.Trim = "" Then Return "0"
        Return Decimal.Parse(valor.Trim, Globalization.NumberStyles.Number, Globalization.CultureInfo.CurrentCulture).ToString(Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Both statements are built before the existence check, so a bad number in txtDiasCredito
    ''' aborts the save even before any lookup.
    ''' </summary>
    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Dim intResultado As Integer = 0
        Dim dtsResultado As New DataSet
        Dim strInsert As String
        Dim strUpdate As String
        Dim strSelect As String

        Try

        strUpdate = "UPDATE CLI_CLIENTES SET CLI_NOMBRE='" + SqlTexto(txtNombre.Text.Trim) + _
                                         "',CLI_CONTACTO='" + SqlTexto(txtContacto.Text.Trim) + _
                                         "',CLI_TELEFONO='" + SqlTexto(txtTelefono.Text.Trim) + _
                                         "',CLI_FORMAPAGO='" + SqlTexto(txtCodTipoPago.Text.Trim) + _
                                         "',CLI_DIASCREDITO=" + SqlNumero(CStr(NZ(txtDiasCredito.Text.Trim, 0))) + _
                                         ",CLI_FAX='" + SqlTexto(txtFax.Text.Trim) + _
                                         "',VEN_VENDEDOR='" + SqlTexto(txtCodVendedor.Text.Trim) + _
                                         "',CLI_MAIL='" + SqlTexto(txtEmail.Text.Trim) + _
                                         "',CLI_DIRECCION='" + SqlTexto(txtDireccion.Text.Trim) + _
                                         "',USR_FECHA_MODIFICACION=SYSDATE,USR_USUARIO_MODIFICACION='" + m_ConeccionNet.CodigoUsuario + _
                                         "' WHERE CIA_CODIGO='" + m_CompaniaNet.Codigo + "' AND CLI_CLIENTE='" + SqlTexto(txtCodigo.Text.Trim) + "'"

        strInsert = "INSERT INTO CLI_CLIENTES ( CIA_CODIGO, CLI_CLIENTE, CLI_NOMBRE,CLI_CONTACTO,CLI_TELEFONO,CLI_DIRECCION, CLI_FAX,VEN_VENDEDOR,CLI_MAIL,CLI_FORMAPAGO,CLI_DIASCREDITO,USR_FECHA_INCLUSION,USR_USUARIO_INCLUSION ) " + _
                      "VALUES ('" + m_CompaniaNet.Codigo + "','" + SqlTexto(txtCodigo.Text.Trim) + _
                      "','" + SqlTexto(txtNombre.Text.Trim) + "','" + SqlTexto(txtContacto.Text.Trim) + "','" + SqlTexto(txtTelefono.Text.Trim) + "','" + SqlTexto(txtDireccion.Text.Trim) + "','" + SqlTexto(txtFax.Text.Trim) + "','" + SqlTexto(txtCodVendedor.Text.Trim) + "','" + SqlTexto(txtEmail.Text.Trim) + "','" + SqlTexto(txtCodTipoPago.Text.Trim) + "'," + SqlNumero(CStr(NZ(txtDiasCredito.Text.Trim, 0))) + ",SYSDATE,'" + _
                      m_ConeccionNet.CodigoUsuario + "')"
        strSelect = "SELECT CLI_CLIENTE FROM CLI_CLIENTES WHERE CIA_CODIGO='" + m_CompaniaNet.Codigo + "' AND CLI_CLIENTE='" + SqlTexto(txtCodigo.Text.Trim) + "'"

            ' Looks for the same company and client code to decide between updating and inserting.
            dtsResultado = objCdatos.Consultar(strSelect, 4)

            ' Only exactly one matching row counts as an existing record; zero rows, or more than
            ' one, takes the insert path.
            If dtsResultado.Tables(0).Rows.Count = 1 Then
                ' On the update path a failed validation tells the user to check the fields marked
                ' with X. The insert path below returns without a message.
                If ValidaObligatorio.Valida(Me) = 1 Then
                    Msgx.Mensaje("Verifique los Campos con X")
                    Return
                End If

                ' Any result other than 1 counts as failure, and the form stays open.
                intResultado = objCdatos.Actualizar(strUpdate, 4)

                If intResultado = 1 Then
                    Msgx.Mensaje("Registro Actualizado Exitosamente")
                    OBJ.LIMPIA(Me)
                Else
                    Msgx.Mensaje("Error al Actualizar el Registro")
                    Return
                End If
            Else
                If ValidaObligatorio.Valida(Me) = 1 Then
                    Return
                End If

                intResultado = objCdatos.Guardar(strInsert, 4)

                If intResultado = 1 Then
                    Msgx.Mensaje("Registro Guardado Exitosamente")
                    OBJ.LIMPIA(Me)
                Else
                    Msgx.Mensaje("Error al Guardar el Registro")
                    Return
                End If
            End If
            ' The form closes only after a successful save. It stays open when validation or the
            ' save fails, or an exception is caught.
            Dispose()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try



    End Sub

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Dispose()
    End Sub

    Private Sub frmAddClientes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' "N" enables the code box for a new key. "E" locks it so the UPDATE's WHERE clause still
        ' targets the record being edited.
        If m_NuevoModifica = "N" Then
            txtCodigo.Focus()
            dtpFecha.Text = Date.Now
            txtCodigo.Enabled = True
        ElseIf m_NuevoModifica = "E" Then
            txtCodigo.Text = ModificaNro
            txtCodigo.Enabled = False
            LoadDatos()
        End If
        txtCodigo.Focus()

    End Sub
    ''' <summary>
    ''' Fills the edit fields from the record whose code is in txtCodigo, so that box must be set
    ''' first.
    ''' </summary>
    Private Sub LoadDatos()
        Dim strSql As String
        Dim objResultado As New DataSet

        Try


            ' The LEFT JOINs keep a client whose salesperson has no VEN_VENDEDORES row or that has
            ' no payment type, and the missing name comes back as DBNull.
            strSql = "SELECT A.*,B.VEN_NOMBRE,C.FAC_NOMBRETIPOPAGO FROM " + _
                      " CLI_CLIENTES A LEFT JOIN VEN_VENDEDORES B ON A.VEN_VENDEDOR=B.VEN_VENDEDOR" + _
                      " LEFT JOIN TIP_TIPO_PAGO C ON A.CLI_FORMAPAGO=C.FAC_TIPOPAGO" + _
                      " WHERE A.CIA_CODIGO='" + m_CompaniaNet.Codigo + "' AND A.CLI_CLIENTE='" + _
                       SqlTexto(txtCodigo.Text.Trim) + "'"

            objResultado = New DataSet
            objResultado = objCdatos.Consultar(strSql, 4)

            ' With no matching row the fields keep whatever they held, and no message is shown.
            If objResultado.Tables(0).Rows.Count = 1 Then
                txtCodigo.Text = NSV(objResultado.Tables(0).Rows(0)("CLI_CLIENTE"), "")
                txtNombre.Text = NSV(objResultado.Tables(0).Rows(0)("CLI_NOMBRE"), "")
                txtContacto.Text = NSV(objResultado.Tables(0).Rows(0)("CLI_CONTACTO"), "")
                txtTelefono.Text = NSV(objResultado.Tables(0).Rows(0)("CLI_TELEFONO"), "")
                txtFax.Text = NSV(objResultado.Tables(0).Rows(0)("CLI_FAX"), "")
                txtDireccion.Text = NSV(objResultado.Tables(0).Rows(0)("CLI_DIRECCION"), "")
                txtCodVendedor.Text = NSV(objResultado.Tables(0).Rows(0)("VEN_VENDEDOR"), "")
                txtNomVendedor.Text = NSV(objResultado.Tables(0).Rows(0)("VEN_NOMBRE"), "")
                txtEmail.Text = NSV(objResultado.Tables(0).Rows(0)("CLI_MAIL"), "")
                ' ToString turns a DBNull payment code or name from the LEFT JOIN into an empty
                ' string.
                txtCodTipoPago.Text = objResultado.Tables(0).Rows(0)("CLI_FORMAPAGO").ToString
                txtNomTipoPago.Text = objResultado.Tables(0).Rows(0)("FAC_NOMBRETIPOPAGO").ToString
                txtDiasCredito.Text = NZ(objResultado.Tables(0).Rows(0)("CLI_DIASCREDITO"), 0)

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Sub
    Private Sub btnCliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCliente.Click
        ' Opens the generic search dialog modally over VEN_VENDEDORES with no filter. The columns
        ' are aliased Codigo and Descripcion, so index 0 of the returned values is the code and
        ' index 1 the name.
        Dim bus = New clsFind.frmBusqueda

        bus.m_Tablas = "VEN_VENDEDORES"
        bus.m_Condicion = ""
        bus.m_Columnas = "VEN_VENDEDOR AS Codigo,VEN_NOMBRE AS Descripcion"
        bus.ShowDialog()

        ' The text boxes change only when the user confirms a choice; a cancel leaves them as they
        ' were.
        If bus.Cancelo = False Then
            Me.txtCodVendedor.Text = bus.ObtenerValorRetorno()(0)
            Me.txtNomVendedor.Text = bus.ObtenerValorRetorno()(1)
        End If
        bus.Dispose()


    End Sub

    ''' <summary>
    ''' Same lookup pattern as btnCliente_Click, run from the button inside the payment-type edit
    ''' box against TIP_TIPO_PAGO.
    ''' </summary>
    Private Sub txtCodTipoPago_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtCodTipoPago.ButtonClick
        Dim bus = New clsFind.frmBusqueda

        bus.m_Tablas = "TIP_TIPO_PAGO"
        bus.m_Condicion = ""
        bus.m_Columnas = "FAC_TIPOPAGO AS Codigo,FAC_NOMBRETIPOPAGO AS Descripcion"
        bus.ShowDialog()

        If bus.Cancelo = False Then
            Me.txtCodTipoPago.Text = bus.ObtenerValorRetorno()(0)
            Me.txtNomTipoPago.Text = bus.ObtenerValorRetorno()(1)
        End If
        bus.Dispose()

    End Sub
End Class
