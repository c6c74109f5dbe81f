' A Windows form that creates or edits one row of INV_INVENTARIO for the current company. At load,
' NuevoModifica selects the mode: "N" prepares a blank entry, and "E" copies ModificaNro into the
' code box and calls LoadDatos to fill the fields from the database. In both modes, TipoBodega
' chooses the supply layout or the finished-product layout. Lookup buttons open a search dialog
' that fills code and name pairs, and picking a family for a supply item proposes the next
' sequential code. Saving checks whether the code already exists, runs either an UPDATE or an
' INSERT built from the fields, and disposes the form once the write returns 1.
Imports System.Data.OracleClient
Imports PRD_ORDENTRABAJO.Variables
Imports clsOtros.ClassOtros
Public Class frmAddProductosCHYV
    Dim ProxConsecutivo As New Cdatos.ClsProxConsecutivo
    ''' <summary>
    ''' Checks the form's required fields before either write. A result of 1 from Valida cancels the
    ''' save.
    ''' </summary>
    Dim ValidaObligatorio As New Controles.clsValidaObligatorio
    ''' <summary>
    ''' Runs every query and write on this form. Each call passes 4 as its second argument.
    ''' </summary>
    Dim objCdatos As New Cdatos.clsAltasBajas

    ''' <summary>
    ''' Read only in Load, so it must be set before the form is shown. "N" means new and "E" means
    ''' edit. Any other value skips all setup in Load.
    ''' </summary>
    Public m_NuevoModifica As String = ""
    Public Property NuevoModifica() As String
        Get
            Return m_NuevoModifica
        End Get
        Set(ByVal value As String)
            m_NuevoModifica = value
        End Set

    End Property

    ''' <summary>
    ''' Inventory code that Load copies into txtCodigo in "E" mode. LoadDatos then looks up this
    ''' code.
    ''' </summary>
    Public m_ModificaNro As String = ""
    Public Property ModificaNro() As String
        Get
            Return m_ModificaNro
        End Get
        Set(ByVal value As String)
            m_ModificaNro = value
        End Set

    End Property

    ''' <summary>
    ''' 0 gives the supply layout and 1 the finished-product layout, in Load and in the family
    ''' lookup. Any other value changes neither. The BOD_TIPO that is saved comes from the
    ''' checkboxes, not from this value.
    ''' </summary>
    Public m_TipoBodega As Integer
    Public Property TipoBodega() As Integer
        Get
            Return m_TipoBodega
        End Get
        Set(ByVal value As Integer)
            m_TipoBodega = value
        End Set

    End Property

    ''' <summary>
    ''' Doubles each single quote so the text stays inside a quoted SQL literal, e.g. O'Brien
    ''' becomes O''Brien. Nothing becomes an empty string.
    ''' </summary>
    Private Function EscaparSql(ByVal valor As String) As String
        If valor Is Nothing Then Return ""
        Return valor.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Text that parses as a Decimal under invariant culture goes out unquoted: "1e3" becomes 1000
    ''' and "1.50" stays 1.50. Anything else, such as "12,5" (Float style does not allow the comma),
    ''' goes out as an escaped quoted literal, so Oracle either converts it or rejects the
    ''' statement.
    ''' </summary>
    Private Function NumeroSql(ByVal valor As Object) As String
        Dim texto As String = Convert.ToString(valor, Globalization.CultureInfo.InvariantCulture)
        Dim numero As Decimal
        If Decimal.TryParse(texto, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, numero) Then
            Return numero.ToString(Globalization.CultureInfo.InvariantCulture)
        End If
        Return "'" & EscaparSql(texto) & "'"
    End Function

    ''' <summary>
    ''' Builds both the UPDATE and the INSERT before touching the database. The lookup on the code
    ''' then decides which one runs.
    ''' </summary>
    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Dim Resultado As Integer = 0
        Dim DtsTabla As New DataSet
        Dim sSQL_Insert, sSQL_Update, sSQL_Buscar As String
        Dim err As Exception
        Dim MyTipoProducto As Integer
        Dim ImportadoLocal As String = ""

        ' Both checks are tested in order, so if both boxes are ticked the value is 1. If neither
        ' is ticked, it keeps the Integer default of 0.
        If chkSuministro.Checked Then
            MyTipoProducto = 0
        End If

        If chkProductoTerminado.Checked Then
            MyTipoProducto = 1
        End If

        ' Any index other than 0 or 1, such as -1 with nothing selected, leaves ImportadoLocal
        ' empty, and it is stored as ''.
        Select Case opcLocalImportado.SelectedIndex
            Case 0
                ImportadoLocal = "L"
            Case 1
                ImportadoLocal = "I"
        End Select

        ' Existence is checked only within the current company, so the same code under another
        ' company does not count.
        sSQL_Buscar = "SELECT INV_CODIGO FROM INV_INVENTARIO WHERE INV_CODIGO='" & EscaparSql(txtCodigo.Text.Trim) & "' AND CIA_CODIGO='" & m_CompaniaNet.Codigo & "'"

        ' Empty client code and client name are stored as NA, not as blanks. The audit columns
        ' record SYSDATE and the connected user. The WHERE clause matches the same code and
        ' company as the lookup above.
        sSQL_Update = "UPDATE INV_INVENTARIO SET INV_NOMBRE='" & EscaparSql(txtNombre.Text) & "'," & _
                "FAM_CODIGO='" & EscaparSql(txtCodFamilia.Text.Trim) & "'," & _
                "UNI_CODIGO='" & EscaparSql(txtCodUnidad.Text.Trim) & "'," & _
                "INV_PRECIO=" & NumeroSql(NZ(txtPrecio.Text.Trim, 0)) & "," & _
                "BOD_TIPO=" & MyTipoProducto & "," & _
                "DEP_CODIGO='" & EscaparSql(txtCodSubFamilia.Text.Trim) & "'," & _
                "INV_STOCK_MINIMO=" & NumeroSql(NZ(txtStockMin.Text.Trim, 0)) & "," & _
                "INV_STOCK_MAXIMO=" & NumeroSql(NZ(txtStockMax.Text.Trim, 0)) & "," & _
                "INV_STOCK_TRANSITO=" & NumeroSql(NZ(txtStockTransito.Text.Trim, 0)) & "," & _
                "INV_GRAMAJE='" & EscaparSql(NSV(txtGramaje.Text.Trim, "")) & "'," & _
                "INV_ANCHO=" & NumeroSql(NZ(txtAncho.Text.Trim, 0)) & "," & _
                "INV_LARGO=" & NumeroSql(NZ(txtLargo.Text.Trim, 0)) & "," & _
                "INV_CALIBRE=" & NumeroSql(NZ(txtCalibre.Text.Trim, 0)) & "," & _
                "INV_IL='" & ImportadoLocal & "'," & _
                "TIP_PRODUCTO='" & EscaparSql(txtCodTipoProducto.Text.Trim) & "'," & _
                "CLI_CLIENTE='" & IIf(NSV(txtCodCliente.Text.Trim, "") = "", "NA", EscaparSql(NSV(txtCodCliente.Text.Trim, ""))) & "'," & _
                "CLI_NOMBRE='" & IIf(NSV(txtNomCliente.Text.Trim, "") = "", "NA", EscaparSql(NSV(txtNomCliente.Text.Trim, ""))) & "'" & _
                ",USR_FECHA_MODIFICACION=SYSDATE,USR_USUARIO_MODIFICACION='" & m_ConeccionNet.CodigoUsuario & "' WHERE INV_CODIGO='" & EscaparSql(txtCodigo.Text.Trim) & "' AND CIA_CODIGO='" & m_CompaniaNet.Codigo & "'"

        ' Columns and values are listed in the same order. Adding a field means inserting it at
        ' the same position in both lists. INV_GRAMAJE is quoted as text, unlike the other
        ' measurements.
        sSQL_Insert = "INSERT INTO INV_INVENTARIO ( " & _
                   "CIA_CODIGO," & _
                   "INV_CODIGO, INV_NOMBRE," & _
                   "FAM_CODIGO," & _
                   "UNI_CODIGO," & _
                   "INV_PRECIO, " & _
                   "BOD_TIPO," & _
                   "DEP_CODIGO," & _
                   "INV_STOCK_MINIMO," & _
                   "INV_STOCK_MAXIMO," & _
                   "INV_STOCK_TRANSITO," & _
                   "INV_GRAMAJE," & _
                   "INV_ANCHO," & _
                   "INV_LARGO," & _
                   "INV_CALIBRE," & _
                   "INV_IL," & _
                   "TIP_PRODUCTO," & _
                   "CLI_CLIENTE," & _
                   "CLI_NOMBRE," & _
                   " USR_FECHA_INCLUSION,USR_USUARIO_INCLUSION" & _
                   " ) VALUES ('" & _
                   m_CompaniaNet.Codigo & "','" & _
                   EscaparSql(txtCodigo.Text.Trim) & "','" & _
                   EscaparSql(txtNombre.Text.Trim) & "','" & _
                   EscaparSql(txtCodFamilia.Text.Trim) & "','" & _
                   EscaparSql(txtCodUnidad.Text.Trim) & "'," & _
                   NumeroSql(NZ(txtPrecio.Text.Trim, 0)) & "," & _
                   MyTipoProducto & ",'" & _
                   EscaparSql(txtCodSubFamilia.Text.Trim) & "'," & _
                   NumeroSql(NZ(txtStockMin.Text.Trim, 0)) & "," & _
                   NumeroSql(NZ(txtStockMax.Text.Trim, 0)) & "," & _
                   NumeroSql(NZ(txtStockTransito.Text.Trim, 0)) & ",'" & _
                   EscaparSql(txtGramaje.Text.Trim) & "'," & _
                   NumeroSql(NZ(txtAncho.Text.Trim, 0)) & "," & _
                   NumeroSql(NZ(txtLargo.Text.Trim, 0)) & "," & _
                   NumeroSql(NZ(txtCalibre.Text.Trim, 0)) & ",'" & _
                   ImportadoLocal & "','" & _
                   EscaparSql(txtCodTipoProducto.Text.Trim) & "','" & _
                   IIf(NSV(txtCodCliente.Text.Trim, "") = "", "NA", EscaparSql(NSV(txtCodCliente.Text.Trim, ""))) & "','" & _
                   IIf(NSV(txtNomCliente.Text.Trim, "") = "", "NA", EscaparSql(NSV(txtNomCliente.Text.Trim, ""))) & "'," & _
                  "SYSDATE,'" & m_ConeccionNet.CodigoUsuario & "')"
        Try
            DtsTabla = objCdatos.Consultar(sSQL_Buscar, 4)
            ' Exactly one matching row takes the update path. Zero rows, or more than one, fall
            ' through to the insert path.
            If DtsTabla.Tables(0).Rows.Count = 1 Then
                ' Validation runs only after the lookup. The update branch shows a message when a
                ' required field is empty, while the insert branch below exits without one.
                If ValidaObligatorio.Valida(Me) = 1 Then
                    Msgx.Mensaje("Verifique los Campos con X")
                    Exit Sub
                Else
                    ' Only a result of exactly 1 is treated as success. Any other value shows the
                    ' error message and leaves the form open.
                    Resultado = objCdatos.Actualizar(sSQL_Update, 4)
                    If Resultado = 1 Then
                        Msgx.Mensaje("Registro Actualizado Exitosamente")
                        OBJ.LIMPIA(Me)
                    Else
                        Msgx.Mensaje("Error al Actualizar el Registro")
                    End If
                End If
            Else
                If ValidaObligatorio.Valida(Me) = 1 Then
                    Exit Sub
                Else
                    Resultado = objCdatos.Guardar(sSQL_Insert, 4)
                    If Resultado = 1 Then
                        Msgx.Mensaje("Registro Guardado Exitosamente")
                        OBJ.LIMPIA(Me)
                    Else
                        Msgx.Mensaje("Error al Guardar el Registro")
                    End If
                End If
            End If
            ' Reached only after a write. The form closes when the write returned 1 and stays
            ' open otherwise, as it does on an exception.
            If Resultado = 1 Then Dispose()
        Catch ex As Exception
            ' Any exception, whether from the lookup, the validation or the write, is shown as a
            ' message box and the form stays open.
            err = ex
            MsgBox(err.Message)
        End Try
    End Sub

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Dispose()
    End Sub

    ''' <summary>
    ''' Layout depends on TipoBodega in both modes. Type 0 shows the product-type fields, hides the
    ''' client fields and clears the required flag on the name. Type 1 shows the client fields and
    ''' makes the client name required.
    ''' </summary>
    Private Sub frmAddProductosCHYV_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If m_NuevoModifica = "N" Then
            ' Only new entries get today's date. In edit mode the date picker keeps its designer
            ' value.
            dtpFecha.Text = Date.Now
            Select Case m_TipoBodega
                Case 0
                    chkSuministro.Checked = True
                    chkProductoTerminado.Checked = False

                    lblTipo.Visible = True
                    txtCodTipoProducto.Visible = True
                    txtNomTipoProducto.Visible = True

                    lblCliente.Visible = False
                    txtCodCliente.Visible = False
                    txtNomCliente.Visible = False

                    txtNombre.Obligatorio = False
                Case 1
                    chkProductoTerminado.Checked = True
                    chkSuministro.Checked = False

                    lblTipo.Visible = False
                    txtCodTipoProducto.Visible = False
                    txtNomTipoProducto.Visible = False

                    lblCliente.Visible = True
                    txtCodCliente.Visible = True
                    txtNomCliente.Visible = True

                    txtNomCliente.Obligatorio = True
            End Select
        ElseIf m_NuevoModifica = "E" Then
            txtCodigo.Text = ModificaNro
            Select Case m_TipoBodega
                Case 0
                    chkSuministro.Checked = True
                    chkProductoTerminado.Checked = False

                    lblTipo.Visible = True
                    txtCodTipoProducto.Visible = True
                    txtNomTipoProducto.Visible = True

                    lblCliente.Visible = False
                    txtCodCliente.Visible = False
                    txtNomCliente.Visible = False

                    txtNombre.Obligatorio = False
                Case 1
                    chkProductoTerminado.Checked = True
                    chkSuministro.Checked = False

                    lblTipo.Visible = False
                    txtCodTipoProducto.Visible = False
                    txtNomTipoProducto.Visible = False

                    lblCliente.Visible = True
                    txtCodCliente.Visible = True
                    txtNomCliente.Visible = True

                    txtNomCliente.Obligatorio = True
            End Select
            LoadDatos()
        End If
    End Sub

    ''' <summary>
    ''' Loads the item in txtCodigo into the fields, together with the names of its unit, family,
    ''' department and product type.
    ''' </summary>
    Private Sub LoadDatos()
        Dim DtsDatos As New DataSet
        Dim Sql, Tipo As String
        Dim err As Exception

        Try
            ' The unit, family and department joins are INNER. An item missing any of them returns
            ' no row, and the fields stay as they were. Product type is a LEFT JOIN, so a missing
            ' type only leaves its name blank.
            Sql = "SELECT A.INV_CODIGO,A.INV_NOMBRE,A.INV_PRECIO," & _
                "A.INV_DISPONIBLE,A.UNI_CODIGO,A.FAM_CODIGO,B.UNI_NOMBRE," & _
                "C.FAM_NOMBRE,A.BOD_TIPO,A.DEP_CODIGO,D.DEP_NOMBRE,CLI_CLIENTE,CLI_NOMBRE, " & _
                "A.INV_STOCK_MINIMO,A.INV_STOCK_MAXIMO,A.INV_STOCK_TRANSITO,INV_GRAMAJE," & _
            "INV_ANCHO,INV_LARGO,INV_CALIBRE,INV_IL,A.TIP_PRODUCTO,E.TIP_PRODUCTO AS TIP_NOMBRE" & _
                " FROM INV_INVENTARIO A INNER JOIN UNI_MEDIDA B ON A.CIA_CODIGO=B.CIA_CODIGO" & _
                " AND A.UNI_CODIGO=B.UNI_CODIGO INNER JOIN FAM_FAMILIAS C ON A.FAM_CODIGO=C.FAM_CODIGO" & _
                " INNER JOIN DEP_DEPARTAMENTOS D ON A.DEP_CODIGO=D.DEP_CODIGO" & _
                " LEFT JOIN TIP_PRODUCTO E ON A.TIP_PRODUCTO=E.TIP_CODIGO" & _
                " WHERE A.CIA_CODIGO='" & m_CompaniaNet.Codigo & "' AND INV_CODIGO='" & EscaparSql(txtCodigo.Text.Trim) & "'"

            DtsDatos = New DataSet
            DtsDatos = objCdatos.Consultar(Sql, 4)
            ' Fields are filled only when exactly one row comes back. Otherwise nothing changes
            ' and no message appears.
            If DtsDatos.Tables(0).Rows.Count = 1 Then
                txtCodigo.Text = NSV(DtsDatos.Tables(0).Rows(0).Item("INV_CODIGO"), "")
                txtNombre.Text = NSV(DtsDatos.Tables(0).Rows(0).Item("INV_NOMBRE"), "")
                txtCodUnidad.Text = NSV(DtsDatos.Tables(0).Rows(0).Item("UNI_CODIGO"), "")
                txtNomUnidad.Text = NSV(DtsDatos.Tables(0).Rows(0).Item("UNI_NOMBRE"), "")
                txtCodFamilia.Text = NSV(DtsDatos.Tables(0).Rows(0).Item("FAM_CODIGO"), "")
                txtNomFamilia.Text = NSV(DtsDatos.Tables(0).Rows(0).Item("FAM_NOMBRE"), "")
                txtCodSubFamilia.Text = NSV(DtsDatos.Tables(0).Rows(0).Item("DEP_CODIGO"), "")
                txtNomSubFamilia.Text = NSV(DtsDatos.Tables(0).Rows(0).Item("DEP_NOMBRE"), "")
                txtStockMin.Text = NZ(DtsDatos.Tables(0).Rows(0).Item("INV_STOCK_MINIMO"), 0)
                txtStockMax.Text = NZ(DtsDatos.Tables(0).Rows(0).Item("INV_STOCK_MAXIMO"), 0)
                txtStockTransito.Text = NZ(DtsDatos.Tables(0).Rows(0).Item("INV_STOCK_TRANSITO"), 0)
                txtGramaje.Text = NZ(DtsDatos.Tables(0).Rows(0).Item("INV_GRAMAJE"), 0)
                txtCalibre.Text = NZ(DtsDatos.Tables(0).Rows(0).Item("INV_CALIBRE"), 0)
                txtLargo.Text = NZ(DtsDatos.Tables(0).Rows(0).Item("INV_LARGO"), 0)
                txtAncho.Text = NZ(DtsDatos.Tables(0).Rows(0).Item("INV_ANCHO"), 0)
                txtPrecio.Text = NZ(DtsDatos.Tables(0).Rows(0).Item("INV_PRECIO"), 0)
                txtCodTipoProducto.Text = NSV(DtsDatos.Tables(0).Rows(0).Item("TIP_PRODUCTO"), "")
                txtNomTipoProducto.Text = NSV(DtsDatos.Tables(0).Rows(0).Item("TIP_NOMBRE"), "")

                txtCodCliente.Text = NSV(DtsDatos.Tables(0).Rows(0).Item("CLI_CLIENTE"), "")
                txtNomCliente.Text = NSV(DtsDatos.Tables(0).Rows(0).Item("CLI_NOMBRE"), "")

                Tipo = NSV(DtsDatos.Tables(0).Rows(0).Item("INV_IL"), "")
                If Tipo = "L" Then
                    opcLocalImportado.SelectedIndex = 0
                ElseIf Tipo = "I" Then
                    opcLocalImportado.SelectedIndex = 1
                End If

                ' A BOD_TIPO other than 0 or 1 leaves the checkboxes as Load set them.
                Select Case NZ(DtsDatos.Tables(0).Rows(0).Item("BOD_TIPO"), 0)
                    Case 0
                        chkSuministro.Checked = True
                        chkProductoTerminado.Checked = False
                    Case 1
                        chkSuministro.Checked = False
                        chkProductoTerminado.Checked = True
                End Select
            End If
        Catch ex As Exception
            err = ex
            MsgBox(err.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Lookups share one pattern: set the table, an optional filter, and two columns aliased Codigo
    ''' and Descripcion, then show the dialog modally. Return values 0 and 1 are the code and the
    ''' description. On cancel the fields are left untouched, and the dialog is disposed in both
    ''' cases.
    ''' </summary>
    Private Sub btnBuscarUnidad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarUnidad.Click
        Dim objfrmHelp As New clsFind.frmBusqueda
        objfrmHelp.m_Tablas = "UNI_MEDIDA"
        objfrmHelp.m_Condicion = ""
        objfrmHelp.m_Columnas = "UNI_CODIGO AS Codigo,UNI_NOMBRE AS Descripcion"
        objfrmHelp.ShowDialog()
        If objfrmHelp.Cancelo = False Then
            txtCodUnidad.Text = objfrmHelp.ObtenerValorRetorno(0)
            txtNomUnidad.Text = objfrmHelp.ObtenerValorRetorno(1)
        End If
        objfrmHelp.Dispose()
    End Sub

    Private Sub btnBuscarFamilia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarFamilia.Click
        Dim objfrmHelp As New clsFind.frmBusqueda
        objfrmHelp.m_Tablas = "FAM_FAMILIAS"
        objfrmHelp.m_Condicion = ""
        objfrmHelp.m_Columnas = "FAM_CODIGO AS Codigo,FAM_NOMBRE AS Descripcion"
        objfrmHelp.ShowDialog()
        If objfrmHelp.Cancelo = False Then
            txtCodFamilia.Text = objfrmHelp.ObtenerValorRetorno(0)
            txtNomFamilia.Text = objfrmHelp.ObtenerValorRetorno(1)
            ' For supply items a new code is proposed from the chosen family. For finished
            ' products the focus moves to the code box so the code can be typed in. Other
            ' TipoBodega values do neither.
            Select Case m_TipoBodega
                Case 0
                    CargarSecuenciaCodigo(txtCodFamilia.Text)
                Case 1
                    txtCodigo.Focus()
            End Select
        End If
        objfrmHelp.Dispose()
    End Sub

    Private Sub txtCodSubFamilia_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtCodSubFamilia.ButtonClick
        Dim objfrmHelp As New clsFind.frmBusqueda
        objfrmHelp.m_Tablas = "DEP_DEPARTAMENTOS"
        objfrmHelp.m_Condicion = ""
        objfrmHelp.m_Columnas = "DEP_CODIGO Codigo,DEP_NOMBRE AS Descripcion"
        objfrmHelp.ShowDialog()
        If objfrmHelp.Cancelo = False Then
            txtCodSubFamilia.Text = objfrmHelp.ObtenerValorRetorno(0)
            txtNomSubFamilia.Text = objfrmHelp.ObtenerValorRetorno(1)
        End If
        objfrmHelp.Dispose()
    End Sub

    ''' <summary>
    ''' Proposes the next code for a family, in the form family-nnnn. It overwrites whatever is in
    ''' txtCodigo, including a code loaded in edit mode.
    ''' </summary>
    Private Sub CargarSecuenciaCodigo(ByVal strFamilia As String)
        Dim sSQL As String
        Dim dtsDatos As DataSet
        Dim err As Exception
        Try
            ' SUBSTR from position 5 skips a 3-character family and its dash. Oracle converts the
            ' remainder to a number for +1. For example, with ABC-0007 as the highest code, the
            ' result is 8. LIKE 'family-%' matches only codes that start with the family and its dash.
            sSQL = "SELECT MAX(SUBSTR(INV_CODIGO,5, LENGTH(INV_CODIGO))) + 1 AS xultimo FROM INV_INVENTARIO " & _
                " Where CIA_CODIGO='" & m_CompaniaNet.Codigo & "' AND INV_CODIGO LIKE '" & EscaparSql(strFamilia) & "-%'"

            dtsDatos = objCdatos.Consultar(sSQL, 4)
            ' An aggregate query returns one row even when nothing matches. In that case xultimo
            ' is NULL and the code starts at 0001. Otherwise the number is left-padded to four
            ' digits: 8 gives ABC-0008. From 10000 upward there is no padding, e.g. ABC-10000.
            If dtsDatos.Tables(0).Rows.Count = 1 Then
                txtCodigo.Text = strFamilia & "-" & IIf(IsDBNull(dtsDatos.Tables(0).Rows(0).Item("xultimo")), "0001", NSV(dtsDatos.Tables(0).Rows(0).Item("xultimo"), "").PadLeft(4, "0"c))
            End If
        Catch ex As Exception
            err = ex
            MsgBox(err.Message)
        End Try
    End Sub

    Private Sub txtCodTipoProducto_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtCodTipoProducto.ButtonClick
        Dim objfrmHelp As New clsFind.frmBusqueda
        ' Product types are listed without a company filter. Family, unit and department lookups
        ' also run without one.
        objfrmHelp.m_Tablas = "TIP_PRODUCTO"
        objfrmHelp.m_Condicion = ""
        objfrmHelp.m_Columnas = "TIP_CODIGO Codigo,TIP_PRODUCTO AS Descripcion"
        objfrmHelp.ShowDialog()
        If objfrmHelp.Cancelo = False Then
            txtCodTipoProducto.Text = objfrmHelp.ObtenerValorRetorno(0)
            txtNomTipoProducto.Text = objfrmHelp.ObtenerValorRetorno(1)
        End If
        objfrmHelp.Dispose()
    End Sub

    Private Sub txtCodCliente_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtCodCliente.ButtonClick
        Dim objfrmHelp As New clsFind.frmBusqueda
        objfrmHelp.m_Tablas = "CLI_CLIENTES"
        ' Only the client lookup is restricted to the current company.
        objfrmHelp.m_Condicion = "CIA_CODIGO='" & m_CompaniaNet.Codigo & "'"
        objfrmHelp.m_Columnas = "CLI_CLIENTE AS Codigo,CLI_NOMBRE AS Descripcion"
        objfrmHelp.ShowDialog()
        If objfrmHelp.Cancelo = False Then
            txtCodCliente.Text = objfrmHelp.ObtenerValorRetorno(0)
            txtNomCliente.Text = objfrmHelp.ObtenerValorRetorno(1)
        End If
        objfrmHelp.Dispose()
    End Sub

End Class
