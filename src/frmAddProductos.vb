''' <summary>
''' A Windows form that creates or edits one row of INV_INVENTARIO for the current company. On load,
''' NuevoModifica "N" fills the code with the next number from a max-plus-one query and locks it,
''' while "E" shows ModificaNro and reads the stored row through LoadDatos; TipoBodega then sets the
''' two type checkboxes. The save button builds both an update and an insert from the fields, checks
''' whether the code already exists, and runs one of them through objCdatos after required-field
''' validation, closing the form on success. The lookup buttons each open a search dialog over one
''' catalog table and copy the chosen code and name into paired text boxes, of which only the codes
''' are written back. Load reads NuevoModifica, ModificaNro and TipoBodega, so callers set them
''' before showing the form.
''' </summary>
Public Class frmAddProductos

    ''' <summary>
    ''' Supplies the next item code from a max-plus-one query, both at load in new mode and when a
    ''' new code collides on save.
    ''' </summary>
    Dim ProxConsecutivo As New Cdatos.ClsProxConsecutivo
    ''' <summary>
    ''' Valida(Me) returning 1 stops any save before a statement is run.
    ''' </summary>
    Dim ValidaObligatorio As New Controles.clsValidaObligatorio
    ''' <summary>
    ''' Runs every query and statement on this form; each call passes 4 as its second argument.
    ''' </summary>
    Dim objCdatos As New Cdatos.clsAltasBajas

    ''' <summary>
    ''' "N" means new item and "E" means existing item; any other value, including the empty
    ''' default, loads nothing and leaves the code box editable, and on save only "N" changes the
    ''' flow.
    ''' </summary>
    Public m_NuevoModifica As String = ""
    ''' <summary>
    ''' Item code copied into txtCodigo when the form opens in "E" mode, before LoadDatos reads that
    ''' row.
    ''' </summary>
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

    Public Property TipoBodega() As Integer
        Get
            Return m_TipoBodega
        End Get
        Set(ByVal Value As Integer)
            m_TipoBodega = Value
        End Set
    End Property
    ''' <summary>
    ''' Defaults to 0, so if the caller never sets it the load checks the Suministro box.
    ''' </summary>
    Public m_TipoBodega As Integer

    ''' <summary>
    ''' Doubles single quotes so a value stays one SQL text literal, e.g. O'Neil becomes O''Neil.
    ''' </summary>
    Private Function SqlTexto(ByVal valor As String) As String
        Return Replace(valor, "'", "''")
    End Function

    ''' <summary>
    ''' Parses with the invariant culture, so the decimal separator must be a point and the output
    ''' always uses one; "12.50" stays "12.50", "1e3" becomes "1000", and "12,5" throws a
    ''' FormatException that the save handler's Catch shows.
    ''' </summary>
    Private Function SqlNumero(ByVal valor As String) As String
        Return Decimal.Parse(valor, System.Globalization.NumberStyles.Float, System.Globalization.CultureInfo.InvariantCulture).ToString(System.Globalization.CultureInfo.InvariantCulture)
    End Function

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click

        Dim n As Integer = 0
        Dim Ds2 As DataSet
        Dim sSQL As String
        Dim sSQL2 As String
        Dim sSQL3 As String
        Dim Inactivo As Integer
        Dim selector As Integer
        Ds2 = New DataSet


        ' Selector stays 0 when neither box is checked; if both are checked the second test wins
        ' and it becomes 1. The value is written to BOD_TIPO.
        If chkSuministro.Checked = True Then
            selector = 0
        End If
        If chkProductoTerminado.Checked = True Then
            selector = 1
        End If

        ' A checked chkActivo is stored as INV_INACTIVO 1 and unchecked as 0; LoadDatos applies
        ' the same mapping back.
        If chkActivo.Checked = True Then
            Inactivo = 1
        Else
            Inactivo = 0
        End If

        Try

        ' Rewrites every editable column and stamps the modification time and user, keyed on item
        ' code plus company so another company's row with the same code is untouched.
        sSQL = "UPDATE INV_INVENTARIO " & _
                "SET INV_NOMBRE='" & SqlTexto(txtNombre.Text) & "',FAM_CODIGO='" & SqlTexto(txtCodFamilia.Text.Trim) & "',UNI_CODIGO='" & SqlTexto(txtCodUnidad.Text.Trim) & "'," & _
                "INV_PRECIO=" & SqlNumero(CStr(NZ(txtPrecioVenta.Text.Trim, 0))) & ",BOD_TIPO=" & selector & ",INV_MODELO='" & SqlTexto(txtCodModelo.Text.Trim) & "',INV_INACTIVO=" & Inactivo & "," & _
                "INV_COSTO=" & SqlNumero(CStr(NZ(txtPrecio.Text.Trim, 0))) & ",INV_TALLA='" & SqlTexto(txtCodTalla.Text.Trim) & "',INV_COLOR='" & SqlTexto(txtCodColor.Text.Trim) & "'" & _
                ",INV_OTROS1='" & SqlTexto(txtCodComprension.Text.Trim) & "',INV_MARCA='" & SqlTexto(txtCodMarca.Text.Trim) & "'" & _
                ",USR_FECHA_MODIFICACION=SYSDATE,USR_USUARIO_MODIFICACION='" & clsOtros.ClassOtros.m_ConeccionNet.CodigoUsuario & "'" & _
                " WHERE INV_CODIGO='" & SqlTexto(txtCodigo.Text.Trim) & "' AND CIA_CODIGO='" & clsOtros.ClassOtros.m_CompaniaNet.Codigo & "'"

        ' Both statements are built before the existence check, so a price that fails SqlNumero
        ' throws here and nothing reaches the database.
        sSQL2 = "INSERT INTO INV_INVENTARIO " & _
                            "( CIA_CODIGO,INV_CODIGO, INV_NOMBRE,FAM_CODIGO,UNI_CODIGO,INV_PRECIO," & _
                            " BOD_TIPO,INV_MODELO,INV_INACTIVO,INV_COSTO,INV_TALLA,INV_COLOR,INV_OTROS1,INV_MARCA," & _
                            " USR_FECHA_INCLUSION,USR_USUARIO_INCLUSION ) " & _
                            "VALUES ('" & clsOtros.ClassOtros.m_CompaniaNet.Codigo & "','" & SqlTexto(txtCodigo.Text.Trim) & "','" & SqlTexto(txtNombre.Text.Trim) & "','" & SqlTexto(txtCodFamilia.Text.Trim) & "','" & SqlTexto(txtCodUnidad.Text.Trim) & "'," & SqlNumero(CStr(NZ(txtPrecioVenta.Text.Trim, 0))) & "," & selector & ",'" & SqlTexto(txtCodModelo.Text.Trim) & "'," & Inactivo & "," & SqlNumero(CStr(NZ(txtPrecio.Text.Trim, 0))) & ",'" & SqlTexto(txtCodTalla.Text.Trim) & "','" & SqlTexto(txtCodColor.Text.Trim) & "','" & SqlTexto(txtCodComprension.Text.Trim) & "','" & SqlTexto(txtCodMarca.Text.Trim) & "',SYSDATE,'" & clsOtros.ClassOtros.m_ConeccionNet.CodigoUsuario & "')"

        ' Existence check uses the same code and company key as the update's WHERE clause.
        sSQL3 = "SELECT INV_CODIGO FROM INV_INVENTARIO WHERE INV_CODIGO='" & SqlTexto(txtCodigo.Text.Trim) & "' AND CIA_CODIGO='" & clsOtros.ClassOtros.m_CompaniaNet.Codigo & "'"

            Ds2 = objCdatos.Consultar(sSQL3, 4)

            ' Exactly one row means the item exists and is updated, unless the form was opened for
            ' a new item, where the save stops. Zero rows, or any other count, goes to the insert.
            If Ds2.Tables(0).Rows.Count = 1 Then

                ' In new mode the code generated at load is already stored, so a fresh code is
                ' fetched, shown to the user and nothing is written until they press save again.
                If m_NuevoModifica = "N" Then
                    Me.txtCodigo.Text = ProxConsecutivo.generarCOD("SELECT MAX(INV_CODIGO)+1 FROM INV_INVENTARIO WHERE CIA_CODIGO='" & clsOtros.ClassOtros.m_CompaniaNet.Codigo & "'")
                    Variables.Msgx.Mensaje("El Codigo ya Existe, se asigno el Codigo " & Me.txtCodigo.Text & ". Vuelva a Guardar")
                    Exit Sub
                End If

                ' Validation runs only after the existence check, so the new-mode code collision
                ' above is reported even when required fields are empty.
                If ValidaObligatorio.Valida(Me) = 1 Then

                    Variables.Msgx.Mensaje("Verifique los Campos con X")
                    Exit Sub
                Else
                    ' Only a count of exactly one affected row counts as success; the form is then
                    ' cleared and later disposed.
                    n = objCdatos.Actualizar(sSQL, 4)

                    If n = 1 Then
                        Variables.Msgx.Mensaje("Registro Actualizado Exitosamente")
                        Variables.OBJ.LIMPIA(Me)

                    Else
                        Variables.Msgx.Mensaje("Error al Actualizar el Registro")
                        Exit Sub

                    End If
                End If

            Else

                ' On the insert path a failed validation exits without showing a message from this
                ' method.
                If ValidaObligatorio.Valida(Me) = 1 Then

                    Exit Sub
                Else
                    ' Same rule as the update: exactly one row saved clears the form and lets it
                    ' close.
                    n = objCdatos.Guardar(sSQL2, 4)

                    If n = 1 Then
                        Variables.Msgx.Mensaje("Registro Guardado Exitosamente")
                        Variables.OBJ.LIMPIA(Me)

                    Else
                        Variables.Msgx.Mensaje("Error al Guardar el Registro")
                        Exit Sub

                    End If
                End If


            End If

            ' Reached only after a successful save, so the form closes. The validation and save
            ' failures exit above and any exception leave it open.
            Me.Dispose()

        Catch ex As Exception

            ' Any failure, whether a price format error or a database error, is shown and the form
            ' stays open with its values.
            MsgBox(ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Closes without saving anything.
    ''' </summary>
    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Dispose()

    End Sub

    Private Sub frmAddProductos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' In new mode the type checkboxes are disabled, so the BOD_TIPO saved comes only from
        ' TipoBodega below.
        If m_NuevoModifica = "N" Then
            Me.chkSuministro.Enabled = False
            Me.chkProductoTerminado.Enabled = False

            Dim SqlString As String
            ' If the largest code for the company is 105, the query yields 106 for the locked code
            ' box.
            SqlString = "SELECT MAX(INV_CODIGO)+1 FROM INV_INVENTARIO WHERE CIA_CODIGO='" & clsOtros.ClassOtros.m_CompaniaNet.Codigo & "'"
            Me.txtCodigo.Text = ProxConsecutivo.generarCOD(SqlString)
            Me.txtCodigo.Enabled = False
            Me.dtpFecha.Text = Date.Now


        ElseIf m_NuevoModifica = "E" Then

            Me.txtCodigo.Text = ModificaNro
            Me.txtCodigo.Enabled = False
            LoadDatos()

        End If

        ' Runs after the mode branch, so in "E" mode it overrides the type that LoadDatos read
        ' from BOD_TIPO whenever TipoBodega is 0 or 1; e.g. a row stored as 1 opened with
        ' TipoBodega 0 shows Suministro and saving writes 0. Other values leave the boxes as they
        ' were.
        Select Case m_TipoBodega
            Case 0
                Me.chkSuministro.Checked = True
                Me.chkProductoTerminado.Checked = False
            Case 1
                Me.chkProductoTerminado.Checked = True
                Me.chkSuministro.Checked = False
        End Select
    End Sub

    ''' <summary>
    ''' Fills the form from the row for txtCodigo. Unit and family are inner joins, so a row without
    ''' a match in either returns nothing; the other catalogs are left joins, so a missing entry
    ''' only leaves its name box empty. Any row count other than one leaves the form unchanged.
    ''' </summary>
    Private Sub LoadDatos()

        Dim ds As New DataSet
        Dim strsql As String
        ' Compared only against 0 and 1; any other stored value leaves the checkbox states from
        ' before.
        Dim tipo As Double
        Dim inactive As Double

        Try

            strsql = "SELECT A.INV_CODIGO,A.INV_NOMBRE,A.INV_PRECIO,A.INV_COSTO,A.INV_DISPONIBLE,A.UNI_CODIGO,A.FAM_CODIGO, " & _
                   "B.UNI_NOMBRE,C.FAM_NOMBRE,A.BOD_TIPO,A.INV_COLOR,A.INV_TALLA,F.TAL_NOMBRE,D.COL_NOMBRE,A.INV_MODELO,G.MOD_NOMBRE, " & _
                   "A.INV_INACTIVO,A.INV_MARCA,E.MAR_NOMBRE,A.INV_OTROS1,H.OTR_NOMBRE " & _
                   "FROM INV_INVENTARIO A " & _
                   "INNER JOIN UNI_MEDIDA B ON A.CIA_CODIGO=B.CIA_CODIGO AND A.UNI_CODIGO=B.UNI_CODIGO " & _
                   "INNER JOIN FAM_FAMILIAS C ON A.FAM_CODIGO=C.FAM_CODIGO " & _
                   "LEFT JOIN TIP_COLOR D ON A.INV_COLOR=D.COL_CODIGO " & _
                   "LEFT JOIN TIP_MARCA E ON A.INV_MARCA=E.MAR_CODIGO " & _
                   "LEFT JOIN TIP_TALLA F ON A.INV_TALLA=F.TAL_CODIGO " & _
                   "LEFT JOIN TIP_MODELO G ON A.INV_MODELO=G.MOD_CODIGO " & _
                   "LEFT JOIN TIP_OTROS1 H ON A.INV_OTROS1=H.OTR_CODIGO " & _
                   "WHERE A.CIA_CODIGO='" & clsOtros.ClassOtros.m_CompaniaNet.Codigo & "' AND INV_CODIGO='" & SqlTexto(txtCodigo.Text.Trim) & "'"

            ds = New DataSet
            ds = objCdatos.Consultar(strsql, 4)

            If ds.Tables(0).Rows.Count = 1 Then

                Me.txtCodigo.Text = ds.Tables(0).Rows(0).Item("INV_CODIGO").ToString
                Me.txtNombre.Text = ds.Tables(0).Rows(0).Item("INV_NOMBRE").ToString
                Me.txtCodUnidad.Text = ds.Tables(0).Rows(0).Item("UNI_CODIGO").ToString
                Me.txtNomUnidad.Text = ds.Tables(0).Rows(0).Item("UNI_NOMBRE").ToString
                Me.txtCodFamilia.Text = ds.Tables(0).Rows(0).Item("FAM_CODIGO").ToString
                Me.txtNomFamilia.Text = ds.Tables(0).Rows(0).Item("FAM_NOMBRE").ToString

                Me.txtCodMarca.Text = ds.Tables(0).Rows(0).Item("INV_MARCA").ToString
                Me.txtNomMarca.Text = ds.Tables(0).Rows(0).Item("MAR_NOMBRE").ToString
                Me.txtCodColor.Text = ds.Tables(0).Rows(0).Item("INV_COLOR").ToString
                Me.txtNomColor.Text = ds.Tables(0).Rows(0).Item("COL_NOMBRE").ToString
                Me.txtCodTalla.Text = ds.Tables(0).Rows(0).Item("INV_TALLA").ToString
                Me.txtNomTalla.Text = ds.Tables(0).Rows(0).Item("TAL_NOMBRE").ToString
                Me.txtCodModelo.Text = ds.Tables(0).Rows(0).Item("INV_MODELO").ToString
                Me.txtNomModelo.Text = ds.Tables(0).Rows(0).Item("MOD_NOMBRE").ToString
                Me.txtCodComprension.Text = ds.Tables(0).Rows(0).Item("INV_OTROS1").ToString
                Me.txtNomComprension.Text = ds.Tables(0).Rows(0).Item("OTR_NOMBRE").ToString
                Me.txtPrecio.Text = NZ(ds.Tables(0).Rows(0).Item("INV_COSTO"), 0)
                Me.txtPrecioVenta.Text = NZ(ds.Tables(0).Rows(0).Item("INV_PRECIO"), 0)

                tipo = NZ(ds.Tables(0).Rows(0).Item("BOD_TIPO"), 0)
                If tipo = 0 Then
                    Me.chkSuministro.Checked = True
                    Me.chkProductoTerminado.Checked = False

                ElseIf tipo = 1 Then
                    Me.chkSuministro.Checked = False
                    Me.chkProductoTerminado.Checked = True

                End If

                inactive = NZ(ds.Tables(0).Rows(0).Item("INV_INACTIVO"), 0)
                ' Mirrors the save mapping, so a stored 1 checks chkActivo and saving it unchanged
                ' writes 1 again.
                If inactive = 0 Then
                    Me.chkActivo.Checked = False

                ElseIf inactive = 1 Then
                    Me.chkActivo.Checked = True

                End If

            End If

        Catch ex As Exception
            ' On error the message is shown and the form keeps whatever fields were already
            ' filled.
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Lookup pattern shared by every search button: table, empty condition and columns aliased
    ''' Codigo and Descripcion are set, the dialog runs modally, and unless it was cancelled the
    ''' first and second returned values go to the code and name boxes. Only the code box is used in
    ''' the save statements.
    ''' </summary>
    Private Sub btnBuscarUnidad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarUnidad.Click
        Dim fBusqueda As New clsFind.frmBusqueda

        fBusqueda.m_Tablas = "UNI_MEDIDA"
        fBusqueda.m_Condicion = ""
        fBusqueda.m_Columnas = "UNI_CODIGO AS Codigo,UNI_NOMBRE AS Descripcion"
        fBusqueda.ShowDialog()

        If Not fBusqueda.Cancelo Then
            txtCodUnidad.Text = CStr(fBusqueda.ObtenerValorRetorno()(0))
            txtNomUnidad.Text = CStr(fBusqueda.ObtenerValorRetorno()(1))
        End If
        fBusqueda.Dispose()

    End Sub

    ''' <summary>
    ''' Same lookup over FAM_FAMILIAS; the family code chosen here must also match for LoadDatos'
    ''' inner join to find the row later.
    ''' </summary>
    Private Sub btnBuscarFamilia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarFamilia.Click
        Dim fBusqueda As New clsFind.frmBusqueda

        fBusqueda.m_Tablas = "FAM_FAMILIAS"
        fBusqueda.m_Condicion = ""
        fBusqueda.m_Columnas = "FAM_CODIGO AS Codigo,FAM_NOMBRE AS Descripcion"
        fBusqueda.ShowDialog()

        If Not fBusqueda.Cancelo Then
            txtCodFamilia.Text = CStr(fBusqueda.ObtenerValorRetorno()(0))
            txtNomFamilia.Text = CStr(fBusqueda.ObtenerValorRetorno()(1))
        End If
        fBusqueda.Dispose()
    End Sub

    ''' <summary>
    ''' Same lookup over TIP_MARCA, feeding INV_MARCA.
    ''' </summary>
    Private Sub btnMarca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMarca.Click
        Dim fBusqueda As New clsFind.frmBusqueda

        fBusqueda.m_Tablas = "TIP_MARCA"
        fBusqueda.m_Condicion = ""
        fBusqueda.m_Columnas = "MAR_CODIGO AS Codigo,MAR_NOMBRE AS Descripcion"
        fBusqueda.ShowDialog()

        If Not fBusqueda.Cancelo Then
            txtCodMarca.Text = CStr(fBusqueda.ObtenerValorRetorno()(0))
            txtNomMarca.Text = CStr(fBusqueda.ObtenerValorRetorno()(1))
        End If
        fBusqueda.Dispose()
    End Sub

    ''' <summary>
    ''' Same lookup over TIP_COLOR, feeding INV_COLOR.
    ''' </summary>
    Private Sub btnColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnColor.Click
        Dim fBusqueda As New clsFind.frmBusqueda

        fBusqueda.m_Tablas = "TIP_COLOR"
        fBusqueda.m_Condicion = ""
        fBusqueda.m_Columnas = "COL_CODIGO AS Codigo,COL_NOMBRE AS Descripcion"
        fBusqueda.ShowDialog()

        If Not fBusqueda.Cancelo Then
            txtCodColor.Text = CStr(fBusqueda.ObtenerValorRetorno()(0))
            txtNomColor.Text = CStr(fBusqueda.ObtenerValorRetorno()(1))
        End If
        fBusqueda.Dispose()

    End Sub

    ''' <summary>
    ''' Same lookup over TIP_TALLA, feeding INV_TALLA.
    ''' </summary>
    Private Sub btnTalla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTalla.Click
        Dim fBusqueda As New clsFind.frmBusqueda

        fBusqueda.m_Tablas = "TIP_TALLA"
        fBusqueda.m_Condicion = ""
        fBusqueda.m_Columnas = "TAL_CODIGO AS Codigo,TAL_NOMBRE AS Descripcion"
        fBusqueda.ShowDialog()

        If Not fBusqueda.Cancelo Then
            txtCodTalla.Text = CStr(fBusqueda.ObtenerValorRetorno()(0))
            txtNomTalla.Text = CStr(fBusqueda.ObtenerValorRetorno()(1))
        End If
        fBusqueda.Dispose()

    End Sub

    ''' <summary>
    ''' Same lookup over TIP_MODELO, feeding INV_MODELO.
    ''' </summary>
    Private Sub btnModelo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModelo.Click
        Dim fBusqueda As New clsFind.frmBusqueda

        fBusqueda.m_Tablas = "TIP_MODELO"
        fBusqueda.m_Condicion = ""
        fBusqueda.m_Columnas = "MOD_CODIGO AS Codigo,MOD_NOMBRE AS Descripcion"
        fBusqueda.ShowDialog()

        If Not fBusqueda.Cancelo Then
            txtCodModelo.Text = CStr(fBusqueda.ObtenerValorRetorno()(0))
            txtNomModelo.Text = CStr(fBusqueda.ObtenerValorRetorno()(1))
        End If
        fBusqueda.Dispose()
    End Sub

    ''' <summary>
    ''' Same lookup over TIP_OTROS1; the code chosen here is saved as INV_OTROS1.
    ''' </summary>
    Private Sub btnComprension_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnComprension.Click
        Dim fBusqueda As New clsFind.frmBusqueda

        fBusqueda.m_Tablas = "TIP_OTROS1"
        fBusqueda.m_Condicion = ""
        fBusqueda.m_Columnas = "OTR_CODIGO AS Codigo,OTR_NOMBRE AS Descripcion"
        fBusqueda.ShowDialog()

        If Not fBusqueda.Cancelo Then
            txtCodComprension.Text = CStr(fBusqueda.ObtenerValorRetorno()(0))
            txtNomComprension.Text = CStr(fBusqueda.ObtenerValorRetorno()(1))
        End If
        fBusqueda.Dispose()
    End Sub

End Class
