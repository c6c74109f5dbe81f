' Edits one transformation record, where lots of a product are consumed to produce an OT, as a
' header row, an OT row and a set of consumption rows. On load the form either takes the next free
' number or, in edit mode, reads the three tables back into the controls and the grid. The grid is
' bound to an in-memory table that product selection fills with that product's lots and the user
' edits. Saving writes the header and OT row, then replaces the consumption rows from the grid in
' one batch. All SQL is built as text through the SqlTexto, SqlNumero and SqlDecimal helpers at
' the end of the class.
Imports Cdatos
Imports Cdatos.clsAltasBajas
Imports clsOtros.ClassOtros
Imports Variables

Public Class frmAddConvertir
    ''' <summary>
    ''' Supplies the next transformation number from a MAX+1 query when the form opens in new mode.
    ''' </summary>
    Dim ProxConsecutivo As New Cdatos.ClsProxConsecutivo
    ''' <summary>
    ''' Checks the form's required controls before any save; a result of EnumValidacion.Error stops
    ''' the save.
    ''' </summary>
    Dim ValidaObligatorio As New Controles.clsValidaObligatorio
    ''' <summary>
    ''' Runs every query and command against the Sevilla database, both single statements and the
    ''' detail batch.
    ''' </summary>
    Dim objCdatos As New Cdatos.clsAltasBajas
    ''' <summary>
    ''' Backing table of the grid, built by CrearTemporal. It is filled from lot stock after a
    ''' product is picked, or from saved consumption in edit mode.
    ''' </summary>
    Dim TempoDetLote As DataTable
    ''' <summary>
    ''' Holds the last row built for TempoDetLote. GuardarDetalle reaches the table through this
    ''' row's Table property, so a row must have been created before saving.
    ''' </summary>
    Dim TempColumDetLote As DataRow

#Region "Propiedades"
    ''' <summary>
    ''' Read in Load: "N" opens a new record, "E" loads an existing one, and any other value leaves
    ''' the form empty.
    ''' </summary>
    Public m_NuevoModifica As String = ""
    ''' <summary>
    ''' Transformation number shown and loaded when NuevoModifica is "E".
    ''' </summary>
    Public m_ModificaNro As String = ""
    Public m_TipoBodega As Integer

    Property NuevoModifica() As String
        Get
            Return m_NuevoModifica
        End Get
        Set(ByVal value As String)
            m_NuevoModifica = value
        End Set
    End Property
    Property ModificaNro() As String
        Get
            Return m_ModificaNro
        End Get
        Set(ByVal value As String)
            m_ModificaNro = value
        End Set
    End Property

    Property TipoBodega() As Integer
        Get
            Return m_TipoBodega
        End Get
        Set(ByVal value As Integer)
            m_TipoBodega = value
        End Set
    End Property

#End Region

#Region "Botones"
    ''' <summary>
    ''' Decides insert or update by whether a header with this number already exists, then saves
    ''' header, OT row and grid detail in that order. For example, if the SELECT finds one row for
    ''' number 15, the UPDATE path runs. If it finds none, both INSERTs run.
    ''' </summary>
    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Dim nRta As Integer = 0
        Dim ds As New DataSet
        Dim SQL_I As String
        Dim SQL_IDET As String
        Dim SQL_A As String
        Dim SQL_ADET As String
        Dim SQL_S As String
        Dim ex As Exception

        SQL_A = "UPDATE INV_TRANSFORMACION SET " & _
               "INV_NOMBRE='" & SqlTexto(txtNombre.Text) & "'," & _
               "INV_CODIGO='" & SqlTexto(txtCodProducto.Text.Trim) & "'," & _
               "TRA_FECHA='" & SqlTexto(dtpFecha.Text.Trim) & "'," & _
               "TRA_MES='" & m_CompaniaNet.PeriodoNet & "'," & _
               "USR_FECHA_MODIFICACION=SYSDATE,USR_USUARIO_MODIFICACION='" & m_ConeccionNet.CodigoUsuario & "' " & _
               "WHERE TRA_NUMERO='" & SqlTexto(txtCodigo.Text.Trim) & "' AND CIA_CODIGO='" & m_CompaniaNet.Codigo & "'"

        SQL_ADET = "UPDATE INV_TRANSFORMACION_OT SET " & _
               "INV_NOMBRE='" & SqlTexto(txtNombreOT.Text) & "'," & _
               "INV_CODIGO='" & SqlTexto(txtCodProductoOT.Text.Trim) & "'," & _
               "PRO_NUMERO=" & SqlNumero(txtCodOT.Text.Trim) & "," & _
               "TRA_MEDCORTE=" & SqlDecimal(NZ(txtCorteOT.Text.Trim, 0)) & "," & _
               "TRA_CANTIDAD=" & SqlDecimal(NZ(txtCantidadOT.Text.Trim, 0)) & "," & _
               "TRA_PESO=" & SqlDecimal(NZ(txtPesoOT.Text.Trim, 0)) & "," & _
               "TRA_MALAS=" & SqlDecimal(NZ(txtMalas.Text.Trim, 0)) & " " & _
               "WHERE TRA_NUMERO='" & SqlTexto(txtCodigo.Text.Trim) & "' AND CIA_CODIGO='" & m_CompaniaNet.Codigo & "'"

        SQL_I = "INSERT INTO INV_TRANSFORMACION ( " & _
            "CIA_CODIGO,INV_CODIGO, INV_NOMBRE,TRA_NUMERO,TRA_FECHA,TRA_MES, USR_FECHA_INCLUSION,USR_USUARIO_INCLUSION ) " & _
            "VALUES ('" & m_CompaniaNet.Codigo & "','" & SqlTexto(txtCodProducto.Text.Trim) & "','" & SqlTexto(txtNombre.Text.Trim) & "'," & _
            SqlDecimal(txtCodigo.Text.Trim) & ",'" & SqlTexto(dtpFecha.Text.Trim) & "','" & m_CompaniaNet.PeriodoNet & "',SYSDATE,'" & m_ConeccionNet.CodigoUsuario & "')"

        SQL_IDET = "INSERT INTO INV_TRANSFORMACION_OT ( " & _
            "CIA_CODIGO,INV_CODIGO, INV_NOMBRE,TRA_NUMERO,PRO_NUMERO,TRA_MEDCORTE,TRA_CANTIDAD,TRA_PESO,TRA_MALAS) " & _
            "VALUES ('" & m_CompaniaNet.Codigo & "','" & SqlTexto(txtCodProductoOT.Text.Trim) & "','" & SqlTexto(txtNombreOT.Text.Trim) & "'," & _
            SqlDecimal(txtCodigo.Text.Trim) & "," & SqlNumero(txtCodOT.Text.Trim) & "," & SqlDecimal(NZ(txtCorteOT.Text.Trim, 0)) & "," & SqlDecimal(NZ(txtCantidadOT.Text.Trim, 0)) & "," & SqlDecimal(NZ(txtPesoOT.Text.Trim, 0)) & "," & SqlDecimal(NZ(txtMalas.Text, 0)) & ")"

        SQL_S = "SELECT TRA_NUMERO FROM INV_TRANSFORMACION WHERE TRA_NUMERO=" & SqlDecimal(txtCodigo.Text.Trim) & " AND CIA_CODIGO='" & m_CompaniaNet.Codigo & "'"


        Try
            ' Exactly one matching row selects the update path; zero rows, or any other count,
            ' goes to the insert path.
            ds = objCdatos.Consultar(SQL_S, clsAltasBajas.BD.Sevilla)
            If ds.Tables(0).Rows.Count = 1 Then
                If ValidaObligatorio.Valida(Me) = EnumValidacion.Error Then
                    Msgx.Mensaje("Verifique los Campos con X")
                    Exit Sub
                Else
                    ' Actualizar returns the affected row count; only 1 counts as success and lets
                    ' the OT row and detail be written.
                    nRta = objCdatos.Actualizar(SQL_A, clsAltasBajas.BD.Sevilla)
                    If nRta = 1 Then
                        ' The OT row update runs only after the header update changed one row, and
                        ' its own count is not checked.
                        objCdatos.Actualizar(SQL_ADET, clsAltasBajas.BD.Sevilla)
                        ' GuardarDetalle shows its own message on an empty grid or a failed batch,
                        ' so only success is reported here.
                        If GuardarDetalle(txtCodigo.Text.Trim) Then
                            Msgx.Mensaje("Registro Actualizado Exitosamente")
                            OBJ.LIMPIA(Me)
                        End If
                    Else
                        Msgx.Mensaje("Error al Actualizar el Registro")
                        Exit Sub
                    End If
                End If
            Else
                If ValidaObligatorio.Valida(Me) = EnumValidacion.Error Then : Exit Sub : End If
                ' The OT row is inserted only when the header insert reports one row, so the OT
                ' row never goes in without its header.
                nRta = objCdatos.Guardar(SQL_I, clsAltasBajas.BD.Sevilla)
                If nRta = 1 Then
                    objCdatos.Guardar(SQL_IDET, clsAltasBajas.BD.Sevilla)
                    If GuardarDetalle(txtCodigo.Text.Trim) Then
                        Msgx.Mensaje("Registro Guardado Exitosamente")
                        OBJ.LIMPIA(Me)
                    End If
                Else
                    Msgx.Mensaje("Error al Guardar el Registro")
                    Exit Sub
                End If
            End If
            ' Only the validation and failed-header branches exit before this, so every other path
            ' closes the form, including one where GuardarDetalle returned False.
            Me.Dispose()
        Catch ex
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Dispose()
    End Sub
#End Region

#Region "Eventos"
    ''' <summary>
    ''' CrearTemporal must run first so the grid is bound before LoadDatos adds saved consumption
    ''' rows to the table.
    ''' </summary>
    Private Sub frmAddConvertir_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        CrearTemporal()

        If m_NuevoModifica = "N" Then
            ' MAX(...)+1 is limited to the current company, so numbering is separate per company.
            Dim SQL_Codigo As String = "SELECT MAX(TRA_NUMERO)+1 FROM INV_TRANSFORMACION WHERE CIA_CODIGO='" & m_CompaniaNet.Codigo & "'"
            txtCodigo.Text = ProxConsecutivo.generarCOD(SQL_Codigo)
            dtpFecha.Text = Date.Now
            txtCodigo.Enabled = False
        ElseIf m_NuevoModifica = "E" Then
            txtCodigo.Text = ModificaNro
            txtCodigo.Enabled = False
            LoadDatos()
        End If
    End Sub
#End Region

#Region "Procedimiento"
    ''' <summary>
    ''' Fills the header controls, then the grid and the OT fields, but only when exactly one header
    ''' row matches. With no match the controls stay empty and no detail is loaded.
    ''' </summary>
    Private Sub LoadDatos()
        Dim ds As New DataSet
        Dim SQL_R As String
        Dim ex As Exception

        Try
            SQL_R = "SELECT TRA_NUMERO,TRA_FECHA,INV_CODIGO,INV_NOMBRE FROM INV_TRANSFORMACION WHERE " & _
                "CIA_CODIGO='" & m_CompaniaNet.Codigo & "' AND " & _
                "TRA_NUMERO=" & SqlDecimal(txtCodigo.Text.Trim) & ""

            ds = New DataSet
            ds = objCdatos.Consultar(SQL_R, clsAltasBajas.BD.Sevilla)

            If ds.Tables(0).Rows.Count = 1 Then
                txtCodProducto.Text = NSV(ds.Tables(0).Rows(0).Item("INV_CODIGO"), "").ToString
                txtNombre.Text = NSV(ds.Tables(0).Rows(0).Item("INV_NOMBRE"), "").ToString
                dtpFecha.Text = ds.Tables(0).Rows(0).Item("TRA_FECHA").ToString

                LoadDetalleCon()
                LoadDatosOT()
            End If

        Catch ex
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' TRA_CONSUMIDO is the column the user edits in the grid; GuardarDetalle saves only rows where
    ''' it is above zero.
    ''' </summary>
    Private Sub CrearTemporal()
        TempoDetLote = New DataTable
        With TempoDetLote.Columns
            .Add("INV_CODINTERNO", GetType(String))
            .Add("TRA_PESO", GetType(Double))
            .Add("TRA_CONSUMIDO", GetType(Double))
            .Add("TRA_SALDO", GetType(Double))
            .Add("INV_CODIMPORTA", GetType(String))
        End With
        grd.DataSource = TempoDetLote
    End Sub
    ''' <summary>
    ''' Adds one grid row per lot of the product, with consumed set to 0 so nothing is saved until
    ''' the user enters an amount. Callers clear the table first, so lots of an earlier product do
    ''' not remain.
    ''' </summary>
    Private Sub LoadDetalleLote(ByVal strCodigo As String)
        Dim ds As New DataSet
        Dim SQL_R As String
        Dim i As Integer
        Dim ex As Exception

        Try
            SQL_R = "SELECT INV_CODIGO,INV_NOMBRE,INV_CODINTERNO,INV_PESO,INV_SALDO,INV_CODIMPORTA,INV_NRODUA,INV_FECHAENTRADA FROM INV_LOTE_DETALLE WHERE " & _
                "CIA_CODIGO='" & m_CompaniaNet.Codigo & "' AND " & _
                "INV_CODIGO='" & SqlTexto(strCodigo) & "'"

            ds = New DataSet
            ds = objCdatos.Consultar(SQL_R, clsAltasBajas.BD.Sevilla)

            For i = 0 To ds.Tables(0).Rows.Count - 1
                TempColumDetLote = TempoDetLote.NewRow
                TempColumDetLote.Item("INV_CODINTERNO") = ds.Tables(0).Rows(i).Item("INV_CODINTERNO").ToString
                ' INV_PESO and INV_SALDO from the lot table map to TRA_PESO and TRA_SALDO, the
                ' same columns the saved consumption rows use.
                TempColumDetLote.Item("TRA_PESO") = NZ(ds.Tables(0).Rows(i).Item("INV_PESO").ToString, 0)
                TempColumDetLote.Item("TRA_CONSUMIDO") = 0
                TempColumDetLote.Item("TRA_SALDO") = NZ(ds.Tables(0).Rows(i).Item("INV_SALDO"), 0)
                TempColumDetLote.Item("INV_CODIMPORTA") = ds.Tables(0).Rows(i).Item("INV_CODIMPORTA").ToString
                TempoDetLote.Rows.Add(TempColumDetLote)
            Next i

        Catch ex
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Reloads the saved consumption rows for this transformation into the grid, consumed amounts
    ''' included, so saving again writes the same set back.
    ''' </summary>
    Private Sub LoadDetalleCon()
        Dim ds As New DataSet
        Dim SQL_R As String
        Dim i As Integer
        Dim ex As Exception

        Try
            SQL_R = "SELECT INV_CODINTERNO,TRA_PESO,TRA_SALDO,INV_CODIMPORTA,TRA_CONSUMIDO FROM INV_TRANSFORMACION_BOB WHERE " & _
                "CIA_CODIGO='" & m_CompaniaNet.Codigo & "' AND " & _
                "TRA_NUMERO=" & SqlDecimal(txtCodigo.Text.Trim) & ""

            ds = New DataSet
            ds = objCdatos.Consultar(SQL_R, clsAltasBajas.BD.Sevilla)

            For i = 0 To ds.Tables(0).Rows.Count - 1
                TempColumDetLote = TempoDetLote.NewRow
                TempColumDetLote.Item("INV_CODINTERNO") = ds.Tables(0).Rows(i).Item("INV_CODINTERNO").ToString
                TempColumDetLote.Item("TRA_PESO") = NZ(ds.Tables(0).Rows(i).Item("TRA_PESO").ToString, 0)
                TempColumDetLote.Item("TRA_CONSUMIDO") = NZ(ds.Tables(0).Rows(i).Item("TRA_CONSUMIDO").ToString, 0)
                TempColumDetLote.Item("TRA_SALDO") = NZ(ds.Tables(0).Rows(i).Item("TRA_SALDO"), 0)
                TempColumDetLote.Item("INV_CODIMPORTA") = ds.Tables(0).Rows(i).Item("INV_CODIMPORTA").ToString
                TempoDetLote.Rows.Add(TempColumDetLote)
            Next i

        Catch ex
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub LoadDatosOT()
        Dim ds As New DataSet
        Dim SQL_R As String
        Dim ex As Exception

        Try
            SQL_R = "SELECT PRO_NUMERO,TRA_MEDCORTE,TRA_CANTIDAD,TRA_PESO,TRA_SALDO,TRA_MALAS,INV_CODIGO,INV_NOMBRE FROM INV_TRANSFORMACION_OT WHERE " & _
                "CIA_CODIGO='" & m_CompaniaNet.Codigo & "' AND " & _
                "TRA_NUMERO=" & SqlDecimal(txtCodigo.Text.Trim) & ""

            ds = New DataSet
            ds = objCdatos.Consultar(SQL_R, clsAltasBajas.BD.Sevilla)


            ' The OT number, product code, name, corte, cantidad, peso and malas are filled here.
            If ds.Tables(0).Rows.Count = 1 Then
                txtCodOT.Text = NSV(ds.Tables(0).Rows(0).Item("PRO_NUMERO"), "").ToString
                txtCodProductoOT.Text = NSV(ds.Tables(0).Rows(0).Item("INV_CODIGO"), "").ToString
                txtNombreOT.Text = NSV(ds.Tables(0).Rows(0).Item("INV_NOMBRE"), "").ToString
                txtCorteOT.Text = NSV(ds.Tables(0).Rows(0).Item("TRA_MEDCORTE"), "").ToString
                txtCantidadOT.Text = NSV(ds.Tables(0).Rows(0).Item("TRA_CANTIDAD"), "").ToString
                txtPesoOT.Text = NSV(ds.Tables(0).Rows(0).Item("TRA_PESO"), "").ToString
                txtMalas.Text = NSV(ds.Tables(0).Rows(0).Item("TRA_MALAS"), "").ToString

            End If

        Catch ex
            MsgBox(ex.Message)
        End Try
    End Sub

#Region "Busquedas"

    ''' <summary>
    ''' The lookup offers only inventory in family BOB. Return values are read by position in the
    ''' column list: 0 code, 1 name, 2 gramaje, 3 ancho.
    ''' </summary>
    Private Sub txtCodProducto_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtCodProducto.ButtonClick
        Dim f As New clsFind.frmBusqueda
        f.m_Tablas = "INV_INVENTARIO"
        f.m_Condicion = "CIA_CODIGO='" & m_CompaniaNet.Codigo & "' AND FAM_CODIGO='BOB'"
        f.m_Columnas = "INV_CODIGO AS Codigo,INV_NOMBRE AS Descripcion,INV_GRAMAJE AS Gramaje,INV_ANCHO AS Ancho"
        f.ShowDialog()
        If f.Cancelo = False Then
            txtCodProducto.Text = f.ObtenerValorRetorno()(0)
            txtNombre.Text = f.ObtenerValorRetorno()(1)
            txtGramaje.Text = f.ObtenerValorRetorno()(2)
            ' Gramaje and ancho are kept here because CalcularPeso reads them from these controls.
            txtAncho.Text = f.ObtenerValorRetorno()(3)

            ' Clearing before the load replaces the grid with the new product's lots, which drops
            ' consumed amounts already typed in.
            TempoDetLote.Clear()
            LoadDetalleLote(txtCodProducto.Text.Trim)
        End If
        f.Dispose()
    End Sub
    Private Sub txtCodOT_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtCodOT.ButtonClick
        Dim f As New clsFind.frmBusqueda
        f.m_Tablas = "PRO_PROFORMAS"
        f.m_Condicion = "CIA_CODIGO='" & m_CompaniaNet.Codigo & "'"
        f.m_Columnas = "PRO_NUMERO AS OT,PRO_FECHA AS Fecha,PRO_CANTIDAD AS Cantidad,INV_CODIGO AS Codigo,INV_NOMBRE AS Descripcion"
        f.ShowDialog()
        If f.Cancelo = False Then
            ' Positions follow the column list, so 1 (date) and 2 (quantity) are skipped and 3 and
            ' 4 give the OT's product code and name.
            txtCodOT.Text = f.ObtenerValorRetorno()(0)
            txtCodProductoOT.Text = f.ObtenerValorRetorno()(3)
            txtNombreOT.Text = f.ObtenerValorRetorno()(4)
        End If
        f.Dispose()
    End Sub

#End Region

#Region "Grabar Detalle"
    ''' <summary>
    ''' Returns True only when GuardarTodo reports 1. With an empty grid it exits without a Return,
    ''' so the result is False and nothing is deleted.
    ''' </summary>
    Public Function GuardarDetalle(ByVal strCodigo As String) As Boolean
        Dim SQL_IDETc As String
        Dim SQL_IDET As String
        Dim i As Integer
        Dim ex As Exception

        If GridView1.RowCount = 0 Then
            Msgx.Mensaje("No hay ningun registro en el detalle")
            Exit Function
        End If
        Dim filaActual As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim Sentencias As New List(Of String)
        Try
            ' For example, three lot rows with consumed 0, 12.5 and 0 give a batch of the DELETE
            ' plus one INSERT for the second row.
            GridView1.MoveFirst()

            ' Deleting first and then inserting means saving again replaces the previous set
            ' instead of duplicating it. All of it runs in one transaction, so a failed line leaves
            ' the saved set as it was.
            SQL_IDETc = "DELETE INV_TRANSFORMACION_BOB WHERE CIA_CODIGO='" & m_CompaniaNet.Codigo & "' AND TRA_NUMERO=" & SqlDecimal(strCodigo) & ""

            Sentencias.Add(SQL_IDETc)

            ' Indexes rows of TempoDetLote through TempColumDetLote.Table; every row the form
            ' creates comes from TempoDetLote.NewRow, so both refer to the same table.
            For i = 0 To TempoDetLote.Rows.Count - 1

                ' Rows with nothing consumed are left out, so after saving the table holds only
                ' lots actually used.
                If NZ(TempColumDetLote.Table.Rows(i).Item("TRA_CONSUMIDO"), 0) > 0 Then
                    SQL_IDET = "INSERT INTO INV_TRANSFORMACION_BOB(" & _
                    "CIA_CODIGO,TRA_NUMERO,INV_CODINTERNO,TRA_PESO,TRA_SALDO,INV_CODIMPORTA,TRA_CONSUMIDO) VALUES(" & _
                    "'" & m_CompaniaNet.Codigo & "'," & _
                    SqlDecimal(txtCodigo.Text.Trim) & ",'" & _
                    SqlTexto(TempColumDetLote.Table.Rows(i).Item("INV_CODINTERNO").ToString) & "'," & _
                    SqlDecimal(NZ(TempColumDetLote.Table.Rows(i).Item("TRA_PESO"), 0)) & "," & _
                    SqlDecimal(NZ(TempColumDetLote.Table.Rows(i).Item("TRA_SALDO"), 0)) & ",'" & _
                    SqlTexto(TempColumDetLote.Table.Rows(i).Item("INV_CODIMPORTA").ToString) & "'," & _
                    SqlDecimal(NZ(TempColumDetLote.Table.Rows(i).Item("TRA_CONSUMIDO"), 0)) & ")"

                    Sentencias.Add(SQL_IDET)
                End If

            Next i

            Return objCdatos.GuardarTodo(Sentencias) = 1

        Catch ex
            MsgBox(ex.Message)
            Return False
        End Try

    End Function
#End Region

#End Region

    ''' <summary>
    ''' Multiplies (cantidad + malas) by corte/100, ancho/100 and gramaje/1000, rounded to two
    ''' decimals. For example, cantidad 1000, malas 20, corte 50, ancho 80 and gramaje 60 give 1020
    ''' × 0.5 × 0.8 × 0.06 = 24.48.
    ''' </summary>
    Private Function CalcularPeso() As Double
        Dim pesoOT As Double

        pesoOT = Math.Round(((NZ(txtCantidadOT.Text, 0) + NZ(txtMalas.Text, 0)) * (NZ(txtCorteOT.Text, 0) / 100) * ((NZ(txtAncho.Text, 0) / 100)) * (NZ(txtGramaje.Text, 0) / 1000)), 2)
        Return pesoOT
    End Function
    ''' <summary>
    ''' Recomputes the OT weight when quantity, corte or malas loses focus. Any exception from the
    ''' calculation is ignored, so txtPesoOT keeps its previous value.
    ''' </summary>
    Private Sub txtCantidadOT_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCantidadOT.LostFocus
        Try
            txtPesoOT.Text = CalcularPeso()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtCorteOT_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCorteOT.LostFocus
        Try
            txtPesoOT.Text = CalcularPeso()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtMalas_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMalas.LostFocus
        Try
            txtPesoOT.Text = CalcularPeso()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a quoted SQL literal, e.g. O'Neil
    ''' becomes O''Neil.
    ''' </summary>
    Private Function SqlTexto(ByVal valor As String) As String
        Return Replace(valor, "'", "''")
    End Function

    ''' <summary>
    ''' Passes the text through unchanged when IsNumeric accepts it, otherwise returns NULL. An
    ''' empty box therefore writes NULL.
    ''' </summary>
    Private Function SqlNumero(ByVal valor As String) As String
        If IsNumeric(valor) Then
            Return valor
        End If
        Return "NULL"
    End Function

    ''' <summary>
    ''' Parses with the current culture but prints with the invariant culture, so the SQL always has
    ''' a dot as decimal separator. For example, 12,5 parsed under a comma culture becomes 12.5, and
    ''' text that does not parse becomes NULL.
    ''' </summary>
    Private Function SqlDecimal(ByVal valor As Object) As String
        Dim numero As Double
        If Double.TryParse(Convert.ToString(valor), numero) Then
            Return numero.ToString(System.Globalization.CultureInfo.InvariantCulture)
        End If
        Return "NULL"
    End Function
End Class
