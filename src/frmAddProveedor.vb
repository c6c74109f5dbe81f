' Creates or edits a supplier row in PRO_PROVEEDOR for the current company code. The caller sets
' NuevoModifica to "N" or "E", and ModificaNro for edits, before the form loads. Load uses those
' values either to unlock the code box or to prefill every field through LoadDatos. On save, a
' lookup by company and code decides between an UPDATE and an INSERT, both built as SQL text: text
' values go through SqlTexto and credit days through SqlEntero. The payment-type button opens a
' search dialog that fills both the code and its description.
Imports clsFind.frmBusqueda
Imports Cdatos
Imports Controles
Imports clsOtros.ClassOtros

Public Class frmAddProveedor
    Dim ProxConsecutivo As New ClsProxConsecutivo
    Dim ValidaObligatorio As New clsValidaObligatorio
    Dim objCdatos As New clsAltasBajas
    ''' <summary>
    ''' These fields are the backing storage for NuevoModifica and ModificaNro, so setting the field
    ''' or the property has the same effect. Any mode other than "N" or "E" leaves the form
    ''' untouched on load.
    ''' </summary>
    Public m_NuevoModifica As String = ""
    Public m_ModificaNro As String = ""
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

    ''' <summary>
    ''' Doubles each single quote so the value stays inside its SQL literal, e.g. O'Brien becomes
    ''' O''Brien. It does not trim, so callers trim first.
    ''' </summary>
    Private Function SqlTexto(ByVal valor As String) As String
        Return valor.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Returns an invariant-culture integer string or "0". For example, "30" gives "30", while
    ''' "3.5", "abc", empty text or a value beyond the Long range all give "0". The result is placed
    ''' unquoted in the SQL, so only digits and a sign can reach it.
    ''' </summary>
    Private Function SqlEntero(ByVal valor As Object) As String
        Dim numero As Long
        If Long.TryParse(CStr(valor), Globalization.NumberStyles.Integer, Globalization.CultureInfo.InvariantCulture, numero) Then
            Return numero.ToString(Globalization.CultureInfo.InvariantCulture)
        End If
        Return "0"
    End Function

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click

        Dim con As Integer = 0

        Dim ds As New DataSet
        Dim sqlValida As String
        ' Both statements are built up front, and only the one chosen by the existence check below
        ' is executed.
        Dim SqlUpdate As String = "UPDATE PRO_PROVEEDOR SET PRO_NOMBRE='" & SqlTexto(txtNombre.Text.Trim) & _
                                                     "',PRO_CONTACTO='" & SqlTexto(txtContacto.Text.Trim) & _
                                                     "',PRO_TELEFONO='" & SqlTexto(txtTelefono.Text.Trim) & _
                                                       "',PRO_FAX='" & SqlTexto(txtFax.Text.Trim) & _
                                                        "',PRO_MAIL='" & SqlTexto(txtEmail.Text.Trim) & _
                                                        "',PRO_CONDICION='" & SqlTexto(txtCodTipoPago.Text.Trim) & _
                                                        "',PRO_DIASCREDITO=" & SqlEntero(NZ(txtDiasCredito.Text.Trim, 0)) & _
                                                    ",USR_FECHA_MODIFICACION=SYSDATE" & _
                                            ",USR_USUARIO_MODIFICACION='" & m_ConeccionNet.CodigoUsuario & "'" & _
                                           ",PRO_DIRECCION='" & SqlTexto(txtDireccion.Text.Trim) & "'" & _
                                            " WHERE CIA_CODIGO='" & m_CompaniaNet.Codigo & "'" & _
                                              " AND PRO_CODIGO='" & SqlTexto(txtCodigo.Text.Trim) & "'"


        Dim sqlInsert As String = "INSERT INTO PRO_PROVEEDOR ( CIA_CODIGO, PRO_CODIGO, " & _
         " PRO_NOMBRE,PRO_CONTACTO,PRO_TELEFONO, PRO_FAX,PRO_MAIL,PRO_CONDICION,PRO_DIASCREDITO,USR_FECHA_INCLUSION,USR_USUARIO_INCLUSION,PRO_DIRECCION )" & _
                                   " VALUES ('" & m_CompaniaNet.Codigo & "','" & SqlTexto(txtCodigo.Text.Trim) & "','" & _
                                                  SqlTexto(txtNombre.Text.Trim) & "','" & _
                                                  SqlTexto(txtContacto.Text.Trim) & "','" & _
                                                  SqlTexto(txtTelefono.Text.Trim) & "','" & _
                                                  SqlTexto(txtFax.Text.Trim) & "','" & _
                                                  SqlTexto(txtEmail.Text.Trim) & "','" & _
                                                  SqlTexto(txtCodTipoPago.Text.Trim) & "'," & _
                                                  SqlEntero(NZ(txtDiasCredito.Text.Trim, 0)) & "," & _
                                                  "SYSDATE,'" & _
                                                  m_ConeccionNet.CodigoUsuario & "','" & _
                                                  SqlTexto(txtDireccion.Text.Trim) & "')"


        ' Checks whether this company already has the code. Exactly one row selects the update
        ' path, and zero rows, or any other count, selects the insert path.
        sqlValida = "SELECT PRO_CODIGO FROM PRO_PROVEEDOR " & _
                    " WHERE CIA_CODIGO='" & m_CompaniaNet.Codigo & "' " & _
                    "AND PRO_CODIGO='" & SqlTexto(txtCodigo.Text.Trim) & "'"

        Try
            ds = objCdatos.Consultar(sqlValida, 4)
            If ds.Tables(0).Rows.Count = 1 Then
                'Validamos los Campos Obligatorios
                If ValidaObligatorio.Valida(Me) = 1 Then
                    Msgx.Mensaje("Verifique los Campos con X")
                    Exit Sub
                ElseIf objCdatos.Actualizar(SqlUpdate, 4) = 1 Then
                    Msgx.Mensaje("Registro Actualizado Exitosamente")
                    OBJ.LIMPIA(Me)
                Else
                    Msgx.Mensaje("Error al Actualizar el Registro")
                    Exit Sub
                End If

            Else
                If ValidaObligatorio.Valida(Me) = 1 Then
                    Exit Sub
                End If
                If objCdatos.Guardar(sqlInsert, 4) = 1 Then
                    Msgx.Mensaje("Registro Guardado Exitosamente")
                    OBJ.LIMPIA(Me)
                Else
                    Msgx.Mensaje("Error al Guardar el Registro")
                    Exit Sub
                End If

            End If
            ' This is reached only after a successful save, because every failure exits earlier or
            ' lands in the Catch. The form therefore stays open for correction whenever a save
            ' does not complete.
            Me.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Dispose()
    End Sub

    Private Sub frmAddProveedor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' In "N" mode the code is typed in and the date picker shows the current time. In "E" mode
        ' the code comes from ModificaNro and is locked, so the key used by the UPDATE's WHERE
        ' clause cannot be edited.
        If m_NuevoModifica = "N" Then ''SI ES NUEVO
            txtCodigo.Enabled = True
            txtCodigo.Focus()
            dtpFecha.Text = Date.Now
        ElseIf m_NuevoModifica = "E" Then    ''SI ES UNA EDICION
            txtCodigo.Text = ModificaNro
            txtCodigo.Enabled = False

            LoadDatos()
        End If
    End Sub

#Region "Load en modo edicion"

    ''' <summary>
    ''' Reads the supplier named in txtCodigo. The left join keeps suppliers whose PRO_CONDICION
    ''' matches no payment type, leaving the description empty. Fields are filled only when exactly
    ''' one row returns, and are otherwise left as they were.
    ''' </summary>
    Private Sub LoadDatos()
        Dim sql As String
        Dim ds As New DataSet()
        Try
            sql = "SELECT A.*,B.FAC_NOMBRETIPOPAGO FROM PRO_PROVEEDOR A LEFT JOIN TIP_TIPO_PAGO B ON A.PRO_CONDICION=B.FAC_TIPOPAGO WHERE A.CIA_CODIGO='" & m_CompaniaNet.Codigo & "' AND A.PRO_CODIGO='" & SqlTexto(txtCodigo.Text.Trim) & "'"

            ds = New DataSet
            ds = objCdatos.Consultar(sql, 4)
            If ds.Tables(0).Rows.Count = 1 Then
                txtCodigo.Text = NSV(ds.Tables(0).Rows(0)("PRO_CODIGO"), "")
                txtNombre.Text = NSV(ds.Tables(0).Rows(0)("PRO_NOMBRE"), "")
                txtContacto.Text = NSV(ds.Tables(0).Rows(0)("PRO_CONTACTO"), "")
                txtTelefono.Text = NSV(ds.Tables(0).Rows(0)("PRO_TELEFONO"), "")
                txtFax.Text = NSV(ds.Tables(0).Rows(0)("PRO_FAX"), "")
                txtEmail.Text = NSV(ds.Tables(0).Rows(0)("PRO_MAIL"), "")
                txtDireccion.Text = NSV(ds.Tables(0).Rows(0)("PRO_DIRECCION"), "")
                ' ToString on a DBNull value yields an empty string, so a supplier with no
                ' condition shows blank boxes.
                txtCodTipoPago.Text = ds.Tables(0).Rows(0)("PRO_CONDICION").ToString
                txtNomTipoPago.Text = ds.Tables(0).Rows(0)("FAC_NOMBRETIPOPAGO").ToString
                txtDiasCredito.Text = NZ(ds.Tables(0).Rows(0)("PRO_DIASCREDITO"), 0)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Sub

#End Region

    ''' <summary>
    ''' Opens an unfiltered search over TIP_TIPO_PAGO. Return value 0 is the Codigo column and
    ''' return value 1 is the Descripcion column, following the aliases' order. On cancel both boxes
    ''' are left unchanged, and the dialog is disposed in either case.
    ''' </summary>
    Private Sub txtCodTipoPago_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtCodTipoPago.ButtonClick
        Dim f As New clsFind.frmBusqueda
        f.m_Tablas = "TIP_TIPO_PAGO"
        f.m_Condicion = ""
        f.m_Columnas = "FAC_TIPOPAGO AS Codigo,FAC_NOMBRETIPOPAGO AS Descripcion"

        Call f.ShowDialog()
        If Not f.Cancelo Then 'Hubo el cancelo=false, trajo algo
            txtCodTipoPago.Text = CStr(f.ObtenerValorRetorno(0))
            txtNomTipoPago.Text = CStr(f.ObtenerValorRetorno(1))
        End If
        f.Dispose()

    End Sub


End Class
