' Creates or edits a packing list, with a header row in FAC_PACKINGLIST and its lines in
' FAC_PACKINGLIST_DETALLE, keyed by company and list number. On load, the mode either proposes the
' next list number or reads the saved header and lines into the local DataTable that the grid
' shows. Picking a proforma fills the client and the product lookup, and picking a product fills
' the units per package. The quantity fields give the line total, and the add button appends a row
' to the table. Saving writes the header as an update or an insert, then replaces every saved line
' from the table and closes the form.
Imports Cdatos.clsAltasBajas
Imports DevExpress.XtraEditors.Controls
Imports clsOtros.ClassOtros
Imports Cdatos.ObtenerInfo.ClsObtenerInformacion
Imports System.Data.OracleClient
Imports Cdatos
Imports Controles



Public Class frmAddPackList

    ''' <summary>
    ''' The one row store shared by the grid, the add button, LoadDetalle and GuardarDetalle. Its
    ''' five columns are, in order, Codigo, Nombre, Lote, Paq and Total, and every reader and writer
    ''' relies on that order.
    ''' </summary>
    Dim data As DataTable
    Dim ProxConsecutivo As New ClsProxConsecutivo
    Dim ValidaObligatorio As New clsValidaObligatorio
    Dim objCdatos As New clsAltasBajas
    Dim ObtenerValor As New ClsObtenerValor
#Region "VARIABLES Y PROPIEDADES"
    ''' <summary>
    ''' Mode flag read only in Load, so it must be set before the form is shown.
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
    ''' List number to open in "E" mode; it is copied into txtNroPackingList and then used as the
    ''' key by LoadDatos and LoadDetalle.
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
#End Region

#Region "MANEJO DE PROCEDIMIENTOS"

    Private Sub frmAddPackList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Only "N" and "E" are handled. Both build the local DataTable that btnAdicionar adds
        ' rows to; "E" fills it with the saved lines.
        If m_NuevoModifica = "N" Then
            Dim sqlMcod As String
            sqlMcod = "SELECT MAX(PACK_CAB_CODIGO)+1 FROM FAC_PACKINGLIST WHERE CIA_CODIGO='" & m_CompaniaNet.Codigo & "'"

            ' The leading "0" is harmless to later queries: if generarCOD returns 15, the text is
            ' "015", which SqlNumero parses back to "15".
            Me.txtNroPackingList.Text = "0" & ProxConsecutivo.generarCOD(sqlMcod)
            Me.dtpFecha.Text = Now
            InitData()
            ' InitData must run before InitGridColumns, because the grid's columns are populated
            ' from the table and then looked up by name.
            InitGridColumns()
        ElseIf m_NuevoModifica = "E" Then
            Me.txtNroPackingList.Text = ModificaNro
            InitData()
            InitGridColumns()
            LoadDatos()
        End If


    End Sub

    Private Sub txtNroLote_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtNroLote.ButtonClick
        BuscarPedido()
    End Sub

    ''' <summary>
    ''' Search columns 0 to 2 are returned as proforma number, client code and client name. The
    ''' proforma number lands in txtNroLote, so the grid's "Lote" column holds a proforma number.
    ''' </summary>
    Private Sub BuscarPedido()
        Dim _BuscarActivo As New clsFind.frmBusqueda
        _BuscarActivo.m_Tablas = "PRO_PROFORMAS"
        _BuscarActivo.m_Condicion = ""
        _BuscarActivo.m_Columnas = "PRO_NUMERO AS Codigo,CLI_CLIENTE AS Cliente,CLI_NOMBRE AS Descripcion,PRO_FECHA as Fecha,PRO_ORDEN_COMPRA AS OrdenCompra"
        _BuscarActivo.ShowDialog()
        If Not _BuscarActivo.Cancelo Then
            Me.txtNroLote.Text = _BuscarActivo.ObtenerValorRetorno(0)
            Me.txtCodCliente.Text = _BuscarActivo.ObtenerValorRetorno(1)
            Me.txtNomCliente.Text = _BuscarActivo.ObtenerValorRetorno(2)
            ' Reloads the product lookup for the chosen proforma, so products come only from that
            ' proforma.
            CargarProductos()
        End If
        _BuscarActivo.Dispose()
    End Sub

    ''' <summary>
    ''' Doubles each single quote so a value such as O'Neil stays inside its SQL string literal;
    ''' Nothing becomes an empty string.
    ''' </summary>
    Private Function SqlTexto(ByVal valor As Object) As String
        Return Convert.ToString(valor).Replace("'", "''")
    End Function

    ''' <summary>
    ''' Parses with invariant culture and writes the number back in the same culture, so "1,5" is
    ''' rejected with a FormatException and " 2.50 " becomes "2.50". Callers inside a Try show the
    ''' message; GuardarDetalle turns it into False.
    ''' </summary>
    Private Function SqlNumero(ByVal valor As Object) As String
        Dim numero As Decimal
        If Not Decimal.TryParse(Convert.ToString(valor).Trim, System.Globalization.NumberStyles.Float, System.Globalization.CultureInfo.InvariantCulture, numero) Then
            Throw New FormatException("Valor numerico no valido: " & Convert.ToString(valor))
        End If
        Return numero.ToString(System.Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Line total is packages times units per package: 3 packages of 12 give 36. It runs only when
    ''' either quantity field is validated, so a value set by code is not reflected until then.
    ''' </summary>
    Private Sub CalcularTotal()
        Me.txtTotal.Text = NZ(Me.txtCantidadPaquetes.Text, 0) * NZ(Me.TxtCantidad.Text, 0)
    End Sub

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Dispose()
    End Sub

    Private Sub txtCantidadPaquetes_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtCantidadPaquetes.Validating
        CalcularTotal()
    End Sub

    Private Sub TxtCantidad_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtCantidad.Validating
        CalcularTotal()
    End Sub

    ''' <summary>
    ''' The row is built positionally to match the table's columns. Paq is text such as "3 x 12",
    ''' while Lote and Total must stay numeric, because GuardarDetalle passes them through
    ''' SqlNumero.
    ''' </summary>
    Private Sub btnAdicionar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdicionar.Click
        Dim intFilas As Integer = GridView1.RowCount
        With Me.data.Rows

            .Add(New Object() _
            {Me.lueProducto.EditValue, Me.lueProducto.Text, Me.txtNroLote.Text.Trim, Me.txtCantidadPaquetes.Text & " x " & Me.TxtCantidad.Text, Me.txtTotal.Text.Trim})
        End With

    End Sub

    Private Sub InitData()
        data = New DataTable("ColumnsTable")

        data.BeginInit()


        AddColumn(data, "Codigo", GetType(String))
        AddColumn(data, "Nombre", GetType(String))
        AddColumn(data, "Lote", GetType(String))
        AddColumn(data, "Paq", GetType(String))
        AddColumn(data, "Total", GetType(String))

        data.EndInit()
    End Sub
    Private Sub AddColumn(ByVal data As DataTable, ByVal name As String, ByVal type As Type)

        AddColumn(data, name, type, False)

    End Sub
    ''' <summary>
    ''' ro becomes the column's ReadOnly flag; InitData uses the overload that passes False.
    ''' </summary>
    Private Sub AddColumn(ByVal data As DataTable, ByVal name As String, ByVal type As Type, ByVal ro As Boolean)

        Dim col As New DataColumn(name, type)

        col.Caption = name
        col.ReadOnly = ro

        data.Columns.Add(col)

    End Sub
    Private Sub InitGridColumns()

        ' PopulateColumns creates one grid column per table column, which is why the named lookups
        ' below find "Codigo" to "Total".
        grd.DataSource = data

        GridView1.PopulateColumns()
        GridView1.BestFitColumns()

        GridView1.Columns("Codigo").Width = 70
        GridView1.Columns("Codigo").OptionsColumn.ReadOnly = True
        GridView1.Columns("Nombre").Width = 200
        GridView1.Columns("Nombre").OptionsColumn.ReadOnly = True

        GridView1.Columns("Lote").Width = 90
        GridView1.Columns("Lote").OptionsColumn.ReadOnly = True
        GridView1.Columns("Paq").OptionsColumn.ReadOnly = True
        GridView1.Columns("Paq").Width = 90
        GridView1.Columns("Total").OptionsColumn.ReadOnly = True

    End Sub


    Private Sub CargarProductos()
        Dim dataSet As New DataSet
        Try
            Dim strSql As String
            ' PRO_NUMERO is compared as a number, so a non-numeric txtNroLote fails in SqlNumero
            ' and shows only the exception message, leaving the lookup as it was.
            strSql = "SELECT INV_CODIGO,INV_NOMBRE FROM PRO_PROFORMAS WHERE CIA_CODIGO='" & SqlTexto(m_CompaniaNet.Codigo) & "' AND PRO_NUMERO=" & SqlNumero(Me.txtNroLote.Text.Trim)
            dataSet = objCdatos.Consultar(strSql, 4)
            Me.lueProducto.Properties.DataSource = dataSet.Tables(0)
            Me.lueProducto.Properties.DisplayMember = "INV_NOMBRE"
            Me.lueProducto.Properties.ValueMember = "INV_CODIGO"

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Dim x As Integer = 0
        Dim dataSet As New DataSet
        Dim sql, Sql_Act, sql_Con As String

        Try
        ' Both statements are built up front, but only one is run, as chosen by the existence
        ' check below.
        Sql_Act = "UPDATE FAC_PACKINGLIST SET " & _
                                    "CLI_CLIENTE='" & SqlTexto(Me.txtCodCliente.Text.Trim) & "'," & _
                                    "PACK_CAB_FECHA='" & SqlTexto(Me.dtpFecha.Text.Trim) & "'," & _
                                    "USR_FECHA_MODIFICACION=SYSDATE," & _
                                    "USR_USUARIO_MODIFICACION='" & SqlTexto(m_ConeccionNet.CodigoUsuario) & "'" & _
                                    " WHERE CIA_CODIGO='" & SqlTexto(m_CompaniaNet.Codigo) & "' AND PACK_CAB_CODIGO=" & SqlNumero(Me.txtNroPackingList.Text.Trim) & ""

        sql = "INSERT INTO FAC_PACKINGLIST ( " & _
                      "CIA_CODIGO, " & _
                      "PACK_CAB_CODIGO," & _
                      "PACK_CAB_FECHA," & _
                      "CLI_CLIENTE, " & _
                      "USR_FECHA_INCLUSION," & _
                      "USR_USUARIO_INCLUSION" & _
                        " ) VALUES (" & _
                            "'" & SqlTexto(m_CompaniaNet.Codigo) & "'," & _
                            "" & SqlNumero(Me.txtNroPackingList.Text.Trim) & "," & _
                            "'" & SqlTexto(Me.dtpFecha.Text.Trim) & "'," & _
                            "'" & SqlTexto(Me.txtCodCliente.Text.Trim) & "'," & _
                            "SYSDATE," & _
                            "'" & SqlTexto(m_ConeccionNet.CodigoUsuario) & "'" & _
                            ")"


        ' Unlike the other queries, this one passes the list number as a quoted text literal.
        sql_Con = "SELECT PACK_CAB_CODIGO FROM FAC_PACKINGLIST WHERE CIA_CODIGO='" & SqlTexto(m_CompaniaNet.Codigo) & "' AND PACK_CAB_CODIGO='" & SqlTexto(Me.txtNroPackingList.Text.Trim) & "'"

            dataSet = objCdatos.Consultar(sql_Con, 4)

            ' Exactly one matching header means update. This path writes the header fields and,
            ' as for a new list, the grid lines.
            If dataSet.Tables(0).Rows.Count = 1 Then
                ' On the update path a failed mandatory-field check shows a message; on the insert
                ' path it exits silently.
                If ValidaObligatorio.Valida(Me) = 1 Then
                    Msgx.Mensaje("Verifique los Campos con X")
                    Exit Sub
                End If
                x = objCdatos.Actualizar(Sql_Act, 4)
                ' AndAlso skips the line rewrite when the header update did not report exactly one
                ' row.
                If x = 1 AndAlso GuardarDetalle() Then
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
                ' Lines are written only after the header insert reports exactly one row.
                x = objCdatos.Guardar(sql, 4)
                If x = 1 Then
                    If GuardarDetalle() Then
                        Msgx.Mensaje("Registro Guardado Exitosamente")
                        OBJ.LIMPIA(Me)
                    Else
                        Msgx.Mensaje("Error al Guardar el Registro")
                        Exit Sub
                    End If
                Else
                    Msgx.Mensaje("Error al Guardar el Registro")
                    Exit Sub
                End If
            End If
            ' This runs only after a successful save; a failed one returns early and keeps the
            ' form open, as does an exception.
            Me.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only after the delete and every insert are committed. With no grid rows it
    ''' shows a message and returns the default False, which the caller reports as a save error.
    ''' </summary>
    Function GuardarDetalle() As Boolean
        Dim sRef As DataRow
        Dim x As Integer
        Dim strConsultaSQL As String

        If (GridView1.RowCount = 0) Then
            Msgx.Mensaje("No hay ningun registro en el detalle")
            Exit Function
        End If
        ' The focused row is used only to reach its DataTable. The loop then reads that table's
        ' rows by index, in table order, up to the grid's row count.
        sRef = GridView1.GetDataRow(GridView1.FocusedRowHandle)

        Try
            ' The saved lines are deleted first, so the list ends up holding exactly the grid's lines.
            ' Delete and inserts run in one transaction, so a failed line leaves the saved lines.
            Using cnn As New OracleConnection(New Cdatos.CDatos().cadenaconexion)
                Dim cmd As New OracleCommand("DELETE FAC_PACKINGLIST_DETALLE WHERE CIA_CODIGO=:CIA AND PACK_CAB_CODIGO=:CODIGO", cnn)
                cmd.Parameters.AddWithValue("CIA", m_CompaniaNet.Codigo)
                cmd.Parameters.AddWithValue("CODIGO", SqlNumero(Me.txtNroPackingList.Text.Trim))
                cnn.Open()
                ' Each insert below is created with this same transaction, so the delete and all
                ' the inserts commit together at the end.
                cmd.Transaction = cnn.BeginTransaction()
                cmd.ExecuteNonQuery()
                GridView1.MoveFirst()
                For x = 0 To GridView1.RowCount - 1
                    ' Column mapping: Codigo to INV_CODIGO, Nombre to INV_NOMBRE, Lote to
                    ' PACK_DIAMETRO as a number, Paq to PACK_DET_TIPO_PAPEL as text, and Total to
                    ' PACK_DET_PESO as a number.
                    strConsultaSQL = "INSERT INTO FAC_PACKINGLIST_DETALLE (CIA_CODIGO,PACK_CAB_CODIGO,INV_CODIGO,INV_NOMBRE,PACK_DIAMETRO,PACK_DET_TIPO_PAPEL,PACK_DET_PESO) VALUES ('" & SqlTexto(m_CompaniaNet.Codigo) & "'," & SqlNumero(Me.txtNroPackingList.Text.Trim) & ",'" & SqlTexto(sRef.Table.Rows.Item(x).Item(0)) & "','" & SqlTexto(sRef.Table.Rows.Item(x).Item(1)) & "'," & SqlNumero(sRef.Table.Rows.Item(x).Item(2)) & ",'" & SqlTexto(sRef.Table.Rows.Item(x).Item(3)) & "'," & SqlNumero(NZ(sRef.Table.Rows.Item(x).Item(4), 0)) & ")"
                    Call New OracleCommand(strConsultaSQL, cnn, cmd.Transaction).ExecuteNonQuery()
                Next
                cmd.Transaction.Commit()
            End Using
            GuardarDetalle = True
        Catch ex As Exception
            ' Any failure in parsing, connecting or executing ends here. Because Commit is the
            ' last step inside the Using, a failure leaves nothing committed.
            GuardarDetalle = False
        End Try
    End Function


    ''' <summary>
    ''' Fills the header fields only when exactly one header matches. Otherwise the date and client
    ''' fields keep their current values and no lines are loaded.
    ''' </summary>
    Private Sub LoadDatos()
        Dim dataSet As New DataSet
        Dim strSql As String
        Try
            strSql = "SELECT * FROM FAC_PACKINGLIST WHERE CIA_CODIGO='" & SqlTexto(m_CompaniaNet.Codigo) & "' AND PACK_CAB_CODIGO=" & SqlNumero(Me.txtNroPackingList.Text.Trim) & ""
            dataSet = New DataSet
            dataSet = objCdatos.Consultar(strSql, 4)
            If dataSet.Tables(0).Rows.Count = 1 Then
                Me.dtpFecha.Text = NSV(dataSet.Tables(0).Rows(0).Item("PACK_CAB_FECHA"), "")
                Me.txtCodCliente.Text = NSV(dataSet.Tables(0).Rows(0).Item("CLI_CLIENTE"), "")
                ' The client name is not stored on the packing list, so it is looked up from
                ' CLI_CLIENTES by company and client code.
                Me.txtNomCliente.Text = ObtenerValor.ObtenerValor("CLI_CLIENTES", "CLI_NOMBRE", "CIA_CODIGO='" & SqlTexto(m_CompaniaNet.Codigo) & "' AND CLI_CLIENTE='" & SqlTexto(Me.txtCodCliente.Text) & "'")
                LoadDetalle()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub LoadDetalle()
        Dim dataSet As New DataSet
        Dim strSql As String
        Try
            ' The aliases and their order reproduce the local table's columns, because the rows
            ' are added below by position through ItemArray.
            strSql = "SELECT B.INV_CODIGO as Codigo,B.INV_NOMBRE AS Nombre,B.PACK_DIAMETRO AS Lote,B.PACK_DET_TIPO_PAPEL AS Paq,B.PACK_DET_PESO as Total FROM FAC_PACKINGLIST A INNER JOIN FAC_PACKINGLIST_DETALLE B ON A.CIA_CODIGO=B.CIA_CODIGO AND A.PACK_CAB_CODIGO=B.PACK_CAB_CODIGO WHERE A.CIA_CODIGO='" & SqlTexto(m_CompaniaNet.Codigo) & "' AND A.PACK_CAB_CODIGO=" & SqlNumero(Me.txtNroPackingList.Text.Trim) & ""
            dataSet = New DataSet
            dataSet = objCdatos.Consultar(strSql, 4)
            For Each fila As DataRow In dataSet.Tables(0).Rows
                ' Appends to the existing table, so calling this twice would duplicate the saved
                ' lines in the grid.
                data.Rows.Add(fila.ItemArray)
            Next
            GridView1.Columns(0).Caption = "Codigo"
            GridView1.Columns(0).Width = 50
            GridView1.Columns(1).Caption = "Nombre"
            GridView1.Columns(1).Width = 200
            GridView1.Columns(2).Caption = "Lote"
            GridView1.Columns(2).Width = 70
            GridView1.Columns(3).Caption = "Paq"
            GridView1.Columns(3).Width = 120
            GridView1.Columns(4).Caption = "Total"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub lueProducto_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lueProducto.EditValueChanged
        Dim dataSet As New DataSet
        Dim strSql As String
        Try
            ' Fires on every product change, including changes made by code. The units per package
            ' are copied only when exactly one inventory row matches, and the total is not
            ' recomputed here.
            strSql = "SELECT INV_UNIDADXPAQ FROM INV_INVENTARIO WHERE CIA_CODIGO='" & SqlTexto(m_CompaniaNet.Codigo) & "' AND INV_CODIGO='" & SqlTexto(Me.lueProducto.EditValue) & "'"
            dataSet = New DataSet
            dataSet = objCdatos.Consultar(strSql, 4)
            If dataSet.Tables(0).Rows.Count = 1 Then
                Me.TxtCantidad.Text = NSV(dataSet.Tables(0).Rows(0).Item("INV_UNIDADXPAQ"), "")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

#End Region


End Class
