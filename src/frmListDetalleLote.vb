' Shows the company's active inventory items in one grid and, for the focused item, its lot
' details in an editable second grid backed by the in-memory table TempoDetLote. Moving focus in
' the item grid clears that table and refills it from INV_LOTE_DETALLE. Toolbar, F4 and
' navigation-bar actions add or remove lot rows only in memory. Nothing reaches the database until
' Guardar, which rebuilds the item's stored lots from the grid in one batch of SQL statements.
' CrearTemporal must run before the item list is bound, because the focus handler uses
' TempoDetLote.
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid
Imports DevExpress.XtraPrinting.Links
Imports System.Data
Imports System.Data.OracleClient
Imports clsOtros.ClassOtros

Public Class frmListDetalleLote
    ''' <summary>
    ''' objCdatos supplies only the connection string here; objCdatos1 runs the lot query and the
    ''' batched save.
    ''' </summary>
    Dim objCdatos As New Cdatos.CDatos
    Dim objCdatos1 As New Cdatos.clsAltasBajas
    ''' <summary>
    ''' The connection is never opened explicitly: OracleDataAdapter.Fill opens a closed connection
    ''' for the query and closes it again afterwards.
    ''' </summary>
    Dim cnn As New OracleConnection(objCdatos.cadenaconexion)

    Dim curFileName As String 'ruta del archivo a exportar

    ''' <summary>
    ''' TempoDetLote holds the focused item's lots and is the data source of grdDet. It is created
    ''' once in CrearTemporal and afterwards only cleared and refilled.
    ''' </summary>
    Dim TempoDetLote As DataTable
    ''' <summary>
    ''' Row buffer that LoadDetalleLote reuses for each lot it copies.
    ''' </summary>
    Dim TempColumDetLote As DataRow

    ''' <summary>
    ''' Adds a blank lot row to the in-memory table only. Exceptions are swallowed, for example when
    ''' the table has not been created yet.
    ''' </summary>
    Private Sub toolAdiciona_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolAdiciona.Click
        Try
            TempoDetLote.Rows.Add()
        Catch ex As Exception

        End Try
       
    End Sub

    Private Sub CargarDatos()
        Dim strSQL As String

        ' Single quotes in the company code are doubled, so a code A'1 becomes 'A''1' in the SQL
        ' literal. Only items with INV_INACTIVO=0 are listed.
        strSQL = "SELECT INV_CODIGO,INV_NOMBRE,INV_DISPONIBLE FROM INV_INVENTARIO WHERE CIA_CODIGO='" & Replace(m_CompaniaNet.Codigo, "'", "''") & "' AND INV_INACTIVO=0"

        Dim da As OracleDataAdapter = New OracleDataAdapter(strSQL, cnn)
        Dim ds As DataSet = New DataSet()

        da.Fill(ds)

        ' Each call binds a new table. If this moves focus, FocusedRowChanged clears TempoDetLote
        ' and any unsaved lot rows are lost.
        grd.DataSource = ds.Tables(0)

    End Sub

    Private Sub EliminarDatos(ByVal strCodigo As String)
        Try            
            TempoDetLote.Rows.Remove(GridView2.GetDataRow(GridView2.FocusedRowHandle))
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub frmListDetalleLote_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    End Sub

    Private Sub frmListDetalleLote_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' F4 adds a blank lot row, the same action as the Nuevo link and toolAdiciona.
        If e.KeyCode = Keys.F4 Then
            Try
                TempoDetLote.Rows.Add()
            Catch ex As Exception
            End Try
        End If

    End Sub

    Private Sub frmListDetalleLote_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' CrearTemporal comes first because binding the item grid can focus a row.
        ' FocusedRowChanged calls TempoDetLote.Clear outside its Try, and that call would fail on
        ' a table not yet created.
        CrearTemporal()
        CargarDatos()

    End Sub

    Private Sub toolRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolRefrescar.Click
        CargarDatos()
    End Sub


#Region "Opciones Menú"

    Private Sub NavBarControl1_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavBarControl1.LinkClicked
        ' With no focused item, MyRow is Nothing and the Try turns the resulting error into an
        ' empty code.
        Dim MyRow As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim strCodigo As String = ""
        Try
            strCodigo = MyRow.Item(0)
        Catch ex As Exception
            strCodigo = ""
        End Try
        

        ' Actions are chosen by the link's visible caption, so renaming a link in the designer
        ' stops its case from matching.
        Select Case e.Link.Caption
            Case "Nuevo"
                TempoDetLote.Rows.Add()

            Case "Editar"
                EditarFamilia()
            Case "Eliminar"
                Dim MyRowLote As DataRow = GridView2.GetDataRow(GridView2.FocusedRowHandle)
                ' Deleting a lot here changes only the in-memory table. The stored lot disappears
                ' only when Guardar rewrites the item's lots.
                If MyRowLote IsNot Nothing Then TempoDetLote.Rows.Remove(MyRowLote)
            Case "Imprimir"
                grd.ShowPrintPreview()

            Case "Exportar"

            Case "Refrescar"
                CargarDatos()
            Case "Cerrar"
                Me.Close()
        End Select
    End Sub

    Private Sub toolImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolImprimir.Click
        grd.ShowPrintPreview()
    End Sub

   

    Private Sub toolEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolEliminar.Click
        Dim MyRowLote As DataRow = GridView2.GetDataRow(GridView2.FocusedRowHandle)
        If MyRowLote IsNot Nothing Then TempoDetLote.Rows.Remove(MyRowLote)
    End Sub

    Private Sub MensajeEliminar()

        Dim MyRow As DataRow

        MyRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)

        ' After confirmation, the removal runs and the item list is reloaded.
        If MsgBox("Esta seguro de eliminar el registro?", MsgBoxStyle.OkCancel, "Mensaje") = MsgBoxResult.Ok Then
            EliminarDatos(MyRow.Item(0).ToString)
            CargarDatos()
        End If
    End Sub

    Private Sub toolEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolEditar.Click
        EditarFamilia()
    End Sub

    Private Sub EditarFamilia()
        Dim MyRow As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim strCodigo As String = ""
        Try
            strCodigo = MyRow.Item(0)
        Catch ex As Exception
            strCodigo = ""
        End Try

        Try
            ' The edit form is the default instance and reads its mode and item code from these
            ' fields, so both are set before ShowDialog. The list is reloaded after the modal form
            ' closes so that it shows the changes.
            frmAddFamilias.m_NuevoModifica = "E"
            frmAddFamilias.m_ModificaNro = strCodigo

            frmAddFamilias.Text = "Editar " & frmPrincipal.btnFamilias.Caption
            frmAddFamilias.ShowDialog()
            CargarDatos()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grd.DoubleClick
        EditarFamilia()
    End Sub

#End Region

    Private Sub CrearTemporal()
        ' Column names match the INV_LOTE_DETALLE fields read in LoadDetalleLote and written in
        ' GuardarDetalle. INV_PESO and INV_SALDO are Double and INV_FECHAENTRADA is Date, so the
        ' grid edits them as numbers and dates.
        TempoDetLote = New DataTable()
        With TempoDetLote.Columns
            .Add("INV_CODIGO", GetType(String))
            .Add("INV_NOMBRE", GetType(String))            
            .Add("INV_CODINTERNO", GetType(String))
            .Add("INV_PESO", GetType(Double))
            .Add("INV_SALDO", GetType(Double))

            .Add("INV_CODIMPORTA", GetType(String))
            .Add("INV_NRODUA", GetType(String))
            .Add("INV_FECHAENTRADA", GetType(Date))

        End With

        grdDet.DataSource = TempoDetLote
    End Sub


    Private Sub GridView1_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridView1.FocusedRowChanged
        Dim MyRow As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)

        ' The previous item's lots are cleared before loading, so the lot grid shows only the
        ' newly focused item. With no focused row, MyRow is Nothing, the Try swallows the failure,
        ' and the grid stays empty.
        TempoDetLote.Clear()
       
        Try
            LoadDetalleLote(MyRow("INV_CODIGO"))
            SumaSaldos()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub LoadDetalleLote(ByVal strCodigo As String)

        Dim strSQL As String
        Dim ds As New DataSet
        Try

            ' Both the company code and the item code are quote-escaped before concatenation.
            strSQL = "SELECT INV_CODIGO,INV_NOMBRE,INV_CODINTERNO,INV_PESO,INV_SALDO,INV_CODIMPORTA,INV_NRODUA,INV_FECHAENTRADA FROM INV_LOTE_DETALLE WHERE CIA_CODIGO='" & _
            Replace(m_CompaniaNet.Codigo, "'", "''") & "' AND INV_CODIGO='" & Replace(strCodigo, "'", "''") & "'"

            ds = New DataSet
            ds = objCdatos1.Consultar(strSQL, 4)

            For I As Integer = 0 To ds.Tables(0).Rows.Count - 1

                TempColumDetLote = TempoDetLote.NewRow
                TempColumDetLote("INV_CODIGO") = ds.Tables(0).Rows(I)("INV_CODIGO")
                ' ToString turns a DBNull text field into an empty string, so the string columns
                ' never hold DBNull after loading.
                TempColumDetLote("INV_NOMBRE") = ds.Tables(0).Rows(I)("INV_NOMBRE").ToString
                TempColumDetLote("INV_CODINTERNO") = ds.Tables(0).Rows(I)("INV_CODINTERNO").ToString
                ' NZ is given 0 as the fallback for the two numeric columns.
                TempColumDetLote("INV_PESO") = NZ(ds.Tables(0).Rows(I)("INV_PESO"), 0)
                TempColumDetLote("INV_SALDO") = NZ(ds.Tables(0).Rows(I)("INV_SALDO"), 0)
                TempColumDetLote("INV_CODIMPORTA") = ds.Tables(0).Rows(I)("INV_CODIMPORTA").ToString
                TempColumDetLote("INV_NRODUA") = ds.Tables(0).Rows(I)("INV_NRODUA").ToString
                ' The date is copied as it arrives; a null stays DBNull in the Date column of
                ' TempoDetLote.
                TempColumDetLote("INV_FECHAENTRADA") = ds.Tables(0).Rows(I)("INV_FECHAENTRADA")

                TempoDetLote.Rows.Add(TempColumDetLote)

            Next

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Sub


    Public Function GuardarDetalle(ByVal strCodigo As String) As Boolean
        ' An empty lot grid is refused, so this method never leaves an item with all its stored
        ' lots deleted.
        If GridView2.RowCount = 0 Then
            Msgx.Mensaje("No hay ningun registro en el detalle")
            Return False
        End If
       
        ' The INSERTs take the item code and name from the focused item row, while the DELETE uses
        ' strCodigo. btnGuardar passes the code of that same row, so both refer to the same item.
        Dim MyRowDet As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)

        Dim MyRow As DataRow = GridView2.GetDataRow(GridView2.FocusedRowHandle)

        Dim strSQL As String
        Dim strSQL2 As String
        Dim Sentencias As New List(Of String)
        Try
            GridView2.MoveFirst()

            ' Saving replaces the whole lot set for the item: this DELETE removes every stored
            ' lot, then one INSERT per row of TempoDetLote writes the grid contents back. All of
            ' it runs in one transaction, so a failed lot leaves the stored lots as they were.
            strSQL = "DELETE INV_LOTE_DETALLE WHERE CIA_CODIGO='" & Replace(m_CompaniaNet.Codigo, "'", "''") & "' AND INV_CODIGO='" & Replace(strCodigo, "'", "''") & "'"

            Sentencias.Add(strSQL)

            For I As Integer = 0 To GridView2.RowCount - 1
                ' Numbers use the invariant culture, so the decimal separator is always a dot. A
                ' weight of 12.5 is written as 12.5, not 12,5, which would split into two SQL
                ' values. Every row gets the same fixed BOD_BODEGA literal.
                strSQL2 = "INSERT INTO INV_LOTE_DETALLE(CIA_CODIGO,BOD_BODEGA,INV_CODIGO,INV_NOMBRE,INV_CODINTERNO,INV_PESO,INV_SALDO,INV_CODIMPORTA,INV_NRODUA,INV_FECHAENTRADA) VALUES('" & _
                Replace(m_CompaniaNet.Codigo, "'", "''") & "','01','" & Replace(MyRowDet("INV_CODIGO").ToString, "'", "''") & "','" & Replace(MyRowDet("INV_NOMBRE").ToString, "'", "''") & "','" & _
                Replace(MyRow.Table.Rows(I)("INV_CODINTERNO").ToString, "'", "''") & "'," & Convert.ToDouble(NZ(MyRow.Table.Rows(I)("INV_PESO"), 0)).ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & Convert.ToDouble(NZ(MyRow.Table.Rows(I)("INV_SALDO"), 0)).ToString(System.Globalization.CultureInfo.InvariantCulture) & ",'" & Replace(MyRow.Table.Rows(I)("INV_CODIMPORTA").ToString, "'", "''") & "','" & _
                Replace(MyRow.Table.Rows(I)("INV_NRODUA").ToString, "'", "''") & "','" & MyRow.Table.Rows(I)("INV_FECHAENTRADA") & "')"
                Sentencias.Add(strSQL2)
            Next

            ' The save counts as successful only when GuardarTodo returns exactly 1. Any other
            ' value, or an exception, gives False.
            Return objCdatos1.GuardarTodo(Sentencias) = 1

        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try

    End Function
    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Dim MyRowDet As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        ' Without a focused item there is no code to save under, so the save is refused before
        ' GuardarDetalle runs.
        If MyRowDet Is Nothing Then
            Msgx.Mensaje("Error al Guardar el Registro")
            Exit Sub
        End If


        If GuardarDetalle(MyRowDet("INV_CODIGO")) Then
            Msgx.Mensaje("Registro Guardado Exitosamente")
        Else
            Msgx.Mensaje("Error al Guardar el Registro")
        End If
    End Sub

  
    Private Sub GridView2_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView2.CellValueChanged
        ' Editing a lot's weight copies it into its balance. For example, typing 25.5 in INV_PESO
        ' sets INV_SALDO to 25.5 and overwrites any balance typed before. A null or blank weight
        ' leaves the balance unchanged.
        If e.Column.FieldName = "INV_PESO" Then
            Dim MyRowLote As DataRow = GridView2.GetDataRow(e.RowHandle)
            If MyRowLote Is Nothing Then Exit Sub
            If MyRowLote.Item("INV_PESO") Is System.DBNull.Value Or _
            MyRowLote.Item("INV_PESO").ToString.Trim.Length = 0 Then

                Exit Sub
            End If

            MyRowLote.Item("INV_SALDO") = MyRowLote.Item("INV_PESO")
        End If
    End Sub

    ''' <summary>
    ''' Adds up the lot weights in TempoDetLote. Each weight is passed through CDec and formatted
    ''' with two decimals before being added to _suma.
    ''' </summary>
    Private Sub SumaSaldos()
        Dim _suma As Double = 0

        For I As Integer = 0 To TempoDetLote.Rows.Count - 1

            _suma += Format$(CDec(TempoDetLote.Rows(I)("INV_PESO").ToString), "###0.00")
        Next

    End Sub
End Class
