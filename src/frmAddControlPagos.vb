Imports clsOtros
Imports System.Globalization

''' <summary>
''' Records one payment (abono) against a single receivable document. The caller fills the
''' properties before the form is shown. Load copies them into the text boxes, and Guardar writes a
''' receipt header and its detail line, then lowers the document's balance.
''' </summary>
Public Class frmAddControlPagos
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Supplies the next receipt number from a SQL query that returns the current maximum plus one.
    ''' </summary>
    Private ProxConsecutivo As New Cdatos.ClsProxConsecutivo
    Private ValidaObligatorio As New Controles.clsValidaObligatorio
    ''' <summary>
    ''' Every query and write in this form goes through this object, from both btnGuardar_Click and
    ''' ActualizaSaldo, and each call passes the same argument 4.
    ''' </summary>
    Dim objCdatos As New Cdatos.clsAltasBajas
    ''' <summary>
    ''' The public fields back the properties below. They must be set before the form loads, because
    ''' Load reads them only once.
    ''' </summary>
    Public m_NuevoModifica As String = ""
    Public m_ModificaNro As String = ""
    Public m_Fecha As String = ""
    Public m_Cliente As String = ""
    Public m_Vendedor As String = ""
    Public m_Total As String = ""
    Public m_Moneda As String = ""
    Public m_CodCliente As String = ""
    Public m_CodVendedor As String = ""
    Public m_TipoDoc As String = ""
    Public m_Saldo As String = ""

    Public Property NuevoModifica() As String
        Get
            Return m_NuevoModifica
        End Get
        Set(ByVal Value As String)
            m_NuevoModifica = Value
        End Set
    End Property

    Public Property ModificaNro() As String
        Get
            Return m_ModificaNro
        End Get
        Set(ByVal Value As String)
            m_ModificaNro = Value
        End Set
    End Property

    Public Property Fecha() As String
        Get
            Return m_Fecha
        End Get
        Set(ByVal Value As String)
            m_Fecha = Value
        End Set
    End Property

    Public Property Cliente() As String
        Get
            Return m_Cliente
        End Get
        Set(ByVal Value As String)
            m_Cliente = Value
        End Set
    End Property

    Public Property Vendedor() As String
        Get
            Return m_Vendedor
        End Get
        Set(ByVal Value As String)
            m_Vendedor = Value
        End Set
    End Property


    Public Property Total() As String
        Get
            Return m_Total
        End Get
        Set(ByVal Value As String)
            m_Total = Value
        End Set
    End Property

    Public Property Saldo() As String
        Get
            Return m_Saldo
        End Get
        Set(ByVal Value As String)
            m_Saldo = Value
        End Set
    End Property

    Public Property Moneda() As String
        Get
            Return m_Moneda
        End Get
        Set(ByVal Value As String)
            m_Moneda = Value
        End Set
    End Property

    Public Property CodCliente() As String
        Get
            Return m_CodCliente
        End Get
        Set(ByVal Value As String)
            m_CodCliente = Value
        End Set
    End Property

    Public Property CodVendedor() As String
        Get
            Return m_CodVendedor
        End Get
        Set(ByVal Value As String)
            m_CodVendedor = Value
        End Set
    End Property

    Public Property TipoDoc() As String
        Get
            Return m_TipoDoc
        End Get
        Set(ByVal Value As String)
            m_TipoDoc = Value
        End Set
    End Property

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        ' Closes the form without writing anything.
        Dispose()
    End Sub

    Private Sub frmAddControlPagos_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' ModificaNro becomes the document number. It is used as FAC_NUMERO and CXC_NUMERO in the
        ' detail row, and as the CXC_NUMERO key in the balance update.
        txtNroDocumento.Text = ModificaNro
        txtFecha.Text = Fecha
        txtCliente.Text = Cliente
        txtTotal.Text = Total
        txtMoneda.Text = Moneda
        txtCodCliente.Text = CodCliente
        txtCodVendedor.Text = CodVendedor
        txtVendedor.Text = Vendedor
        txtTipoDoc.Text = TipoDoc
        txtSaldo.Text = Saldo
        ' The exchange rate starts at the company's sale rate and can be edited before saving.
        txtTC.Text = ClassOtros.m_CompaniaNet.TC_Venta
    End Sub

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click

        Dim Retorno As Integer = 0
        Dim DsSecuencial As New DataSet
        Dim SqlIngCxc As String
        Dim SqlIngDet As String
        Dim SqlSecuencial As String
        Dim Moneda As String
        Dim ConsecutivoId As Integer
        Dim AbonoCol As Double = 0
        Dim AbonoDol As Double = 0
        Dim ProxReferencia As Integer = 0
        Dim ComentarioExtra As String = ""
        '--Valida Monto del Abono
        If Val(txtMontoAbono.Text) > Val(txtSaldo.Text) Then  ' se pasa al txtSaldo para que pueda saber el saldo actualizad
            Msgx.Mensaje("El Abono es Mayor que el Saldo")
            Exit Sub
        End If

        If Not IsNumeric(txtMontoAbono.Text.Trim()) OrElse Not IsNumeric(txtTC.Text.Trim()) Then
            Msgx.Mensaje("El Monto o el Tipo de Cambio no es válido")
            Exit Sub
        End If

        ' Only S and D are accepted. The letter decides which of the two total columns in the
        ' header receives the amount.
        If txtMonedaAbono.Text.Trim() <> "S" AndAlso txtMonedaAbono.Text.Trim() <> "D" Then
            Msgx.Mensaje("La Moneda del Abono no es válida")
            Exit Sub
        End If

        'Genera Consecutivo_______________________________________________

        SqlSecuencial = "SELECT MAX(TO_NUMBER(CXC_RECIBO))+1 FROM CXC_RECIBOS WHERE CIA_CODIGO='" & ClassOtros.m_CompaniaNet.Codigo & "'"
        ' The new receipt number is the highest numeric CXC_RECIBO for this company plus one, so
        ' 1041 gives 1042.
        ConsecutivoId = ProxConsecutivo.generarCOD(SqlSecuencial)

        ' The amount goes into one column and the other is zero. For example, S with 5000 gives
        ' AbonoCol 5000 and AbonoDol 0. Assigning the text converts it with the current culture.
        If txtMonedaAbono.Text.Trim() = "S" Then
            AbonoCol = txtMontoAbono.Text
            AbonoDol = 0
        End If

        If txtMonedaAbono.Text.Trim() = "D" Then
            AbonoDol = txtMontoAbono.Text
            AbonoCol = 0
        End If

        ' Builds the header row with type 'R'. The rate and amounts use the invariant culture, so
        ' the SQL always has a dot as the decimal separator. Single quotes in text fields are
        ' doubled. The header's currency comes from the document (txtMoneda), while the detail row
        ' takes the abono currency.
        SqlIngCxc = "INSERT INTO CXC_RECIBOS ( CIA_CODIGO, CXC_RECIBO,CXC_TIPO,CXC_FECHA,CLI_CLIENTE, VEN_VENDEDOR,CXC_TIPOCAMBIO,CXC_MONEDA,CXC_MONTOTOTALCOLONES,CXC_MONTOTOTALDOLARES,USR_FECHA_INCLUSION,USR_USUARIO_INCLUSION ) " & _
                    "VALUES ('" & ClassOtros.m_CompaniaNet.Codigo & "','" & ConsecutivoId & "','R','" & _
                    dtpFechaAbono.Text.Replace("'", "''") & "','" & _
                    txtCodCliente.Text.Replace("'", "''") & "','" & _
                    txtCodVendedor.Text.Trim().Replace("'", "''") & "'," & _
                    CDbl(txtTC.Text.Trim).ToString(CultureInfo.InvariantCulture) & ",'" & _
                    txtMoneda.Text.Trim().Replace("'", "''") & "'," & _
                    AbonoCol.ToString(CultureInfo.InvariantCulture) & "," & _
                    AbonoDol.ToString(CultureInfo.InvariantCulture) & ",SYSDATE,'" & _
                    ClassOtros.m_ConeccionNet.CodigoUsuario & "')"

        ComentarioExtra = ""
        ' The detail row ties the receipt to the paid document, storing the abono amount, its
        ' currency and the document type.
        SqlIngDet = "INSERT INTO CXC_DETALLE (CIA_CODIGO, CXC_RECIBO,CXC_TIPO,FAC_NUMERO,CXC_ABONO,CXC_MONEDA,CXC_TIPODOC,CXC_NUMERO) " & _
                    "VALUES ('" & ClassOtros.m_CompaniaNet.Codigo & "','" & _
                    ConsecutivoId & "','R','" & _
                    txtNroDocumento.Text.Trim().Replace("'", "''") & "'," & _
                    CDbl(txtMontoAbono.Text.Trim()).ToString(CultureInfo.InvariantCulture) & ",'" & _
                    txtMonedaAbono.Text.Trim().Replace("'", "''") & "','" & _
                    txtTipoDoc.Text.Trim().Replace("'", "''") & "','" & _
                    txtNroDocumento.Text.Trim().Replace("'", "''") & "')"
        Dim SqlVeri As String
        ' Checks that the generated receipt number is not already stored. If it is found, nothing
        ' is written and the user can press save again.
        SqlVeri = "SELECT CXC_RECIBO FROM CXC_RECIBOS WHERE CIA_CODIGO='" & ClassOtros.m_CompaniaNet.Codigo & "' AND CXC_RECIBO='" & ConsecutivoId & "'"
        Try
            DsSecuencial = (objCdatos.Consultar(SqlVeri, 4))
            If DsSecuencial.Tables.Count > 0 AndAlso DsSecuencial.Tables(0).Rows.Count > 0 Then
                Msgx.Mensaje("El Número de Recibo ya Existe, intente de nuevo")
                Exit Sub
            End If
            ' A Guardar result of 1 counts as success. The header is written first, then the
            ' detail, then the balance. If the detail fails, the header just inserted is deleted
            ' through a separate parameterized command on its own connection, so no header is left
            ' without a detail.
            If objCdatos.Guardar(SqlIngCxc, 4) = 1 Then
                If objCdatos.Guardar(SqlIngDet, 4) <> 1 Then
                    Using cnn As New OracleClient.OracleConnection(New Cdatos.CDatos().cadenaconexion)
                        Dim cmd As New OracleClient.OracleCommand("DELETE FROM CXC_RECIBOS WHERE CIA_CODIGO=:CIA AND CXC_RECIBO=:RECIBO", cnn)
                        cmd.Parameters.AddWithValue("CIA", ClassOtros.m_CompaniaNet.Codigo)
                        cmd.Parameters.AddWithValue("RECIBO", CStr(ConsecutivoId))
                        cnn.Open()
                        cmd.ExecuteNonQuery()
                    End Using
                    Msgx.Mensaje("Error al Guardar el Registro")
                    Exit Sub
                ElseIf ActualizaSaldo() Then ' Hace el updtard del saldo en la tabla de  introduce abonopor parte del usuario 
                    Msgx.Mensaje("Registro Guardado Exitosamente")
                Else
                    Msgx.Mensaje("Error al Actualizar el saldo del Docummento")
                End If
                ' The form is cleared and closed after success and after a failed balance update.
                ' On the Exit Sub paths it stays open with the input intact.
                OBJ.LIMPIA(Me)
            Else
                Msgx.Mensaje("Error al Guardar el Registro")
                Exit Sub
            End If
            Me.Dispose()
        Catch caught As System.Exception
            ' Any exception only shows its message. Rows written before the exception stay in
            ' place.
            MsgBox(caught.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Subtracts the abono from the balance of the document matching this company, number and type.
    ''' The amount is taken as entered, in the abono's currency: a saldo of 300 minus 120 leaves
    ''' 180. Returns True only when Guardar reports 1.
    ''' </summary>
    Private Function ActualizaSaldo() As Boolean

        Dim SqlIng As String
        SqlIng = "UPDATE CXC_DOCUMENTOS SET CXC_SALDO=CXC_SALDO - " & CDbl(txtMontoAbono.Text.Trim()).ToString(CultureInfo.InvariantCulture) & " WHERE CIA_CODIGO='" & ClassOtros.m_CompaniaNet.Codigo & "' AND CXC_NUMERO='" & txtNroDocumento.Text.Trim().Replace("'", "''") & "' AND CXC_TIPO='" & txtTipoDoc.Text.Trim().Replace("'", "''") & "'"
        If objCdatos.Guardar(SqlIng, 4) = 1 Then
            Return True
        Else
            Return False
        End If

    End Function
End Class
