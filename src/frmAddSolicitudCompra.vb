Option Explicit On

Imports Cdatos
Imports clsOtros

''' <summary>
''' Form for entering a new purchase request or editing an existing one. It holds a header
''' (requester, date, type, department) and a detail grid of items. The mode is read once in Load
''' from m_NuevoModifica. Saving writes the header first and then rewrites the whole detail.
''' </summary>
Public Class frmAddSolicitudCompra

    'CAMPOS PROPIEDADES
#Region "CAMPOS PROPIEDADES"
    Dim dts As DataSet 'declaro un dataset
    Dim tabla As New DataTable 'declaro un solo objeto tipo tabla
    Dim fila As DataRow 'declaro un solo objeto tipo fila
    ''' <summary>
    ''' Detail table built by InitData and bound to the grid in new mode; in edit mode the grid is
    ''' bound to the query result from LoadDetalle instead.
    ''' </summary>
    Dim data As DataTable

    Dim ProxConsecutivo As New Cdatos.ClsProxConsecutivo
    Dim ObtenerValor As New Cdatos.ClsObtenerValor
    Dim objCdatos As New Cdatos.clsAltasBajas
    Dim ValidaObligatorio As New Controles.clsValidaObligatorio


    'TEMPORAL DE ORDENES
    Dim TempoOrden As DataTable
    Dim TempColumOrden As DataRow

    ''' <summary>
    ''' "N" builds an empty request and "E" loads the number in m_ModificaNro. Any other value
    ''' leaves the form with only its title set. It must be assigned before the form is shown,
    ''' because only Load reads it.
    ''' </summary>
    Public m_NuevoModifica As String = ""
    Public m_ModificaNro As String = ""

    ''' <summary>
    ''' Wraps the public field m_NuevoModifica, so callers can set the mode either way with the same
    ''' effect.
    ''' </summary>
    Public Property NuevoModifica() As String
        Get
            Return m_NuevoModifica
        End Get

        Set(ByVal value As String)
            m_NuevoModifica = value
        End Set

    End Property

    Public Property ModificaNro() As String
        Get
            Return m_ModificaNro
        End Get

        Set(ByVal value As String)
            m_ModificaNro = value
        End Set
    End Property

#End Region

    'EVENTO KEYDOWN PARA AGREGAR FILA
#Region "KEY DOWN"
    ''' <summary>
    ''' F4 adds a detail row, the same as toolAdicionar_Click.
    ''' </summary>
    Private Sub frmAddSolicitudCompra_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        'EL F4 AGREGA UNA FILA AL DETALLE
        If e.KeyCode = Keys.F4 Then
            GridView1.AddNewRow()
        End If

    End Sub
#End Region

    'EVENTO LOAD DE LA FORMA GENERA LA PANTALLA PARA DIGITAR Y EDITAR
#Region "LOAD DE LA FORMA"
    ''' <summary>
    ''' Chooses between preparing an empty request with a generated number and loading a saved
    ''' request. In both modes the number box is disabled, so the number cannot be changed once set.
    ''' </summary>
    Private Sub frmAddSolicitudCompra_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'TITULO DE LA FORMA
        Me.Text = "Registro de Solicitud de Compra"

        Dim dtsGrid As New DataSet
        Dim idTabla = 1

        'VER SI SE ESTA CREANDO UNA SOLICITUD NUEVA
        If m_NuevoModifica = "N" Then

            'FECHA
            dtpFecha.Text = Date.Now

            'GENERAR EL NRO DE SOLICITUD
            Dim strSQLSol As String = "SELECT MAX(SOLI_NRO)+1 FROM INV_SOLICITUD_COMPRA WHERE SOLI_CIA_CODIGO='" & ClassOtros.m_CompaniaNet.Codigo & "'"
            ' The next number is MAX+1 for the current company, left-padded with zeros to four
            ' characters, e.g. 12 becomes "0012". PadLeft never truncates, so 12345 stays "12345".
            txtNroSolicitud.Text = ProxConsecutivo.generarCOD(strSQLSol).PadLeft(4, "0")
            txtNroSolicitud.Enabled = False

            'CREAR LAS COLUMNAS DEL DETALLE
            InitData()
            'CONFIGURAR COLUMNAS
            InitGridColumns()
            ' Must run after InitGridColumns, because it looks up grid columns by name and those
            ' columns exist only after PopulateColumns.
            LoadBotonGrid()


            'CARGAR TODA LA INFORMACION
        ElseIf m_NuevoModifica = "E" Then
            ' Edit mode takes the number supplied by the caller; LoadDatos then uses this text box
            ' value in its queries.
            txtNroSolicitud.Text = ModificaNro
            txtNroSolicitud.Enabled = False
            LoadDatos()

        End If

    End Sub

    ''' <summary>
    ''' Puts one shared button editor on both the Codigo and Centro Costo columns.
    ''' GridView1_CustomRowCellEditForEditing tells them apart by column name and opens the matching
    ''' search dialog.
    ''' </summary>
    Private Sub LoadBotonGrid()

        Editor = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
        Me.grd.RepositoryItems.Add(Editor)
        Me.GridView1.Columns("Codigo").ColumnEdit = Editor
        Me.GridView1.Columns("Codigo").ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways

        Me.GridView1.Columns("Centro Costo").ColumnEdit = Editor
        Me.GridView1.Columns("Centro Costo").ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways

    End Sub

#End Region

    'SALIR DE LA FORMA
#Region "CERRAR LA FORMULARIO"
    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        ' Closes the form without saving anything.
        Me.Dispose()
    End Sub
#End Region

    'GENERA LAS COLUMNAS PARA EL GRID
#Region "GENERA LAS COLUMNAS PARA EL GRID"
    ''' <summary>
    ''' Defines the eight detail columns. GuardarDetalle reads them by position (0 Codigo, 1
    ''' Descripcion, 2 Centro Costo, 4 Cantidad, 5 Unidad, 6 Entrega, 7 Observacion), so reordering
    ''' them changes what gets saved.
    ''' </summary>
    Private Sub InitData()

        data = New DataTable("ColumnsTable")
        data.BeginInit()
        AddColumn(data, "Codigo", GetType(String))
        AddColumn(data, "Descripcion", GetType(String))
        AddColumn(data, "Centro Costo", GetType(String))
        AddColumn(data, "Nombre CentroC", GetType(String))
        AddColumn(data, "Cantidad", GetType(Double))
        AddColumn(data, "Unidad", GetType(String))
        AddColumn(data, "Entrega", GetType(Date))
        AddColumn(data, "Observacion", GetType(String))
        data.EndInit()

    End Sub

    ''' <summary>
    ''' Shorthand overload that always creates a writable column; read-only behaviour is set later
    ''' on the grid columns instead.
    ''' </summary>
    Private Sub AddColumn(ByVal data As DataTable, ByVal name As String, ByVal type As Type)
        AddColumn(data, name, type, False)
    End Sub

    ''' <summary>
    ''' The caption is the same as the column name, and the grid then shows that caption as the
    ''' header.
    ''' </summary>
    Private Sub AddColumn(ByVal data As DataTable, ByVal name As String, ByVal type As Type, ByVal ro As Boolean)
        Dim col = New DataColumn(name, type)
        col.Caption = name
        col.ReadOnly = ro
        data.Columns.Add(col)
    End Sub

    ''' <summary>
    ''' Binds the detail table to the grid and generates grid columns from it. The DataSource
    ''' assignment has to come first, or PopulateColumns has nothing to build from and the
    ''' Columns("...") lookups below fail.
    ''' </summary>
    Private Sub InitGridColumns()

        'EL INITDATA CREA LA FUNCION AGRAGAR CAMPOS
        Me.grd.DataSource = data
        'CARGA LAS COLUMNAS
        Me.GridView1.PopulateColumns()
        'AJUSTAR COLUMNAS
        Me.GridView1.BestFitColumns()

        'CAMBIAR PROPIEDADES DE LAS COLUMNAS
        'NOMBRE DE CADA COLUMNA
        Me.GridView1.Columns("Codigo").Width = 90
        ' Codigo cannot be typed in; its value arrives only through the search dialog, which
        ' writes it with SetRowCellValue.
        Me.GridView1.Columns("Codigo").OptionsColumn.ReadOnly = True

        Me.GridView1.Columns("Descripcion").OptionsColumn.ReadOnly = True
        Me.GridView1.Columns("Descripcion").AppearanceCell.BackColor = Color.Tan
        Me.GridView1.Columns("Descripcion").Width = 400

        Me.GridView1.Columns("Centro Costo").Width = 70
        Me.GridView1.Columns("Nombre CentroC").Width = 120
        Me.GridView1.Columns("Nombre CentroC").OptionsColumn.ReadOnly = True
        ' Holds the cost center name filled in by the search dialog. It is kept hidden and is not
        ' saved by GuardarDetalle.
        Me.GridView1.Columns("Nombre CentroC").Visible = False

        Me.GridView1.Columns("Cantidad").Width = 90

        Me.GridView1.Columns("Unidad").Width = 70
        Me.GridView1.Columns("Unidad").OptionsColumn.ReadOnly = True

        Me.GridView1.Columns("Entrega").Width = 90
        Me.GridView1.Columns("Observacion").Width = 90

    End Sub

#End Region

    'GUARDAR SOLICITUD (NUEVA O MODIFICACION)
#Region "GUARDAR ORDEN"
    ''' <summary>
    ''' Saves the header and then the detail. An existence check on company and number decides
    ''' between the UPDATE and INSERT statements built beforehand. On full success the controls are
    ''' cleared and the form closes. Validation or save errors exit early and leave the form open,
    ''' and an exception is shown in a message box.
    ''' </summary>
    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Dim Res As Integer = 0
        Dim dts As New DataSet
        Dim strSQLSolicitud As String
        Dim strVerSQL As String
        Dim Tipoorden As String

        'GUARDAR TIPO DE SOLICITUD
        If chkNormal.Checked = True Then
            Tipoorden = "NORMAL"
        End If
        ' This check runs after the NORMAL one, so if both boxes are checked the type is URGENTE.
        If chkUrgente.Checked = True Then
            Tipoorden = "URGENTE"
        End If

        'VERIFICAR SI ORDEN YA EXISTE

        'SI EXISTE ACTUALIZAR
        strSQLSolicitud = "UPDATE INV_SOLICITUD_COMPRA SET SOLI_SOLICITANTE='" & SqlTexto(txtNomSolicitante.Text.Trim) & _
                 "',SOLI_FECHA='" & dtpFecha.Text.Trim & "',SOLI_TIPO='" & Tipoorden & "',USR_FECHA_MODIFICACION=SYSDATE,USR_USUARIO_MODIFICACION='" & ClassOtros.m_ConeccionNet.CodigoUsuario & _
                 "' WHERE SOLI_CIA_CODIGO='" & ClassOtros.m_CompaniaNet.Codigo & "' AND SOLI_NRO=" & txtNroSolicitud.Text.Trim & ""


        'INSERT INTO INV_SOLICITUD_COMPRA 
        strVerSQL = "INSERT INTO INV_SOLICITUD_COMPRA ( SOLI_CIA_CODIGO, SOLI_NRO," & _
                    "SOLI_SOLICITANTE,SOLI_FECHA,SOLI_TIPO,SOLI_DEPTO,SOLI_ESTADO,SOLI_MES,USR_FECHA_INCLUSION,USR_USUARIO_INCLUSION )VALUES ('" & ClassOtros.m_CompaniaNet.Codigo & "'," & _
                    txtNroSolicitud.Text.Trim & ",'" & SqlTexto(txtNomSolicitante.Text.Trim) & "','" & dtpFecha.Text.Trim & "','" & _
                    Tipoorden & "','" & SqlTexto(txtCodDepartamento.Text.Trim) & "','V'," & _
                    "'" & ClassOtros.m_CompaniaNet.PeriodoNet & "',SYSDATE,'" & ClassOtros.m_ConeccionNet.CodigoUsuario & "')"

        'SI NO EXISTE INSERTARLO

        Dim strverExiste As String = "SELECT SOLI_NRO FROM INV_SOLICITUD_COMPRA WHERE SOLI_CIA_CODIGO='" & ClassOtros.m_CompaniaNet.Codigo & "' AND SOLI_NRO=" & txtNroSolicitud.Text.Trim & ""
        Try
            ' Exactly one matching row means the request already exists and is updated; zero rows
            ' leads to an insert. The UPDATE does not touch the department or status, while the
            ' INSERT sets status 'V' and the current period.
            dts = objCdatos.Consultar(strverExiste, 4)
            'ACTUALIZAR ORDEN
            If dts.Tables(0).Rows.Count = 1 Then

                'UTILIZA EL VALIDAOBLIGATORIO PARA VERIFICAR LOS CAMPOS QUE SON OBLIGATORIOS SEGUN LA CONFIGURACION EN CADA CONTROL
                If ValidaObligatorio.Valida(Me) = 1 Then
                    Variables.Msgx.Mensaje("Verifique los Campos con X")
                    Exit Sub
                Else

                    ' The header is written by a separate call from GuardarDetalle's batch. If the
                    ' detail then fails, the header stays as written and only an error message is
                    ' shown.
                    If objCdatos.Actualizar(strSQLSolicitud, 4) = Variables.Sentencia.Correcta Then
                        'Guardar Detalle
                        If GuardarDetalle() Then
                            Variables.Msgx.Mensaje("Registro Guardado Exitosamente")
                            'LIMPIAR LOS CONTROLES PARA INGRESAR OTRA ORDEN
                            Variables.OBJ.LIMPIA(Me)
                        Else
                            Variables.Msgx.Mensaje("Error al Guardar el Registro")
                            Exit Sub
                        End If
                    Else
                        Variables.Msgx.Mensaje("Error al Actualizar el Registro")
                        Exit Sub
                    End If

                End If
                'SI NO EXISTE, GUARDAR NUEVA ORDEN
            Else

                'UTILIZA EL VALIDAOBLIGATORIO PARA VERIFICAR LOS CAMPOS QUE SON OBLIGATORIOS SEGUN LA CONFIGURACION EN CADA CONTROL
                If ValidaObligatorio.Valida(Me) = 1 Then
                    Exit Sub
                Else
                    ' A new header is inserted before its detail, so the detail rows are written
                    ' after their parent exists.
                    If objCdatos.Guardar(strVerSQL, 4) = Variables.Sentencia.Correcta Then
                        'Guardar Detalle
                        If GuardarDetalle() Then
                            Variables.Msgx.Mensaje("Registro Guardado Exitosamente")
                            'LIMPIAR LOS CONTROLES PARA INGRESAR OTRA ORDEN
                            Variables.OBJ.LIMPIA(Me)
                        Else
                            Variables.Msgx.Mensaje("Error al Guardar el Registro")
                            Exit Sub
                        End If
                    Else
                        Variables.Msgx.Mensaje("Error al Guardar el Registro")
                        Exit Sub
                    End If
                End If

            End If
            'CERRAR FORMA
            Me.Dispose()
        Catch ex As Exception
            ' Any exception from the queries or statements lands here, and the form stays open
            ' with its data intact.
            MsgBox(ex.Message)
        End Try

    End Sub

    'DUPLICA LAS COMILLAS SIMPLES PARA USAR EL TEXTO DENTRO DE UNA SENTENCIA SQL
    Private Function SqlTexto(ByVal valor As Object) As String
        ' Doubles single quotes so text can sit inside a quoted SQL literal, e.g. it's becomes
        ' it''s. A Nothing or DBNull value becomes an empty string through Convert.ToString.
        Return Convert.ToString(valor).Replace("'", "''")
    End Function
#End Region

    'GUARDAR DETALLE DE LA ORDEN
#Region "GUARDAR DETALLE DE LA ORDEN"
    ''' <summary>
    ''' Builds one DELETE of the request's existing detail followed by one INSERT per table row, and
    ''' runs them all through GuardarTodo. It returns True only when that batch reports success.
    ''' With no rows it shows a message and returns the Boolean default, False.
    ''' </summary>
    Public Function GuardarDetalle() As Boolean

        Dim CodUnidad As String = ""        'VRIABLE PARA GUARDAR EL CODIGO DE LA UNIDAD DE MEDIDA
        Dim strSQLUnidad As String          'VARIABLE PARA GUARDAR LA SENTENCIA DE INSERCION DEL DETALLE
        Dim fila As DataRow
        Dim Sentencias As New List(Of String)

        ' An empty grid makes btnGuardar report a save error after the header has already been
        ' written.
        If GridView1.RowCount = 0 Then
            Variables.Msgx.Mensaje("No hay ningun registro en el detalle")
        Else
            ' The new row is never added to the table; it only gives access through fila.Table to
            ' the DataTable currently bound to the grid, whose rows are read by index below.
            fila = CType(grd.DataSource, DataTable).NewRow()

            Try

                'PARA RECORRER TODAS LAS FILAS
                GridView1.MoveFirst()

                'BORRA EL DETALLE DE LA ORDEN EXISTENTE ANTES DE INSERTAR, EN UNA TRANSACCION CON LAS INSERCIONES
                Dim strDeleteDetalle As String = "DELETE INV_SOLICITUD_COMPRA_DETALLE WHERE SOLI_CIA_CODIGO='" & ClassOtros.m_CompaniaNet.Codigo & "' AND SOLI_NRO=" & txtNroSolicitud.Text.Trim & ""
                Sentencias.Add(strDeleteDetalle)

                ' Iterates the bound table's rows by position, from 0 to the grid's RowCount minus
                ' one.
                For contador As Integer = 0 To GridView1.RowCount - 1
                    'CONSULTA LA UNIDAD DE MEDIDA
                    CodUnidad = ObtenerValor.ObtenerValor("UNI_MEDIDA", "UNI_CODIGO", "" & "CIA_CODIGO ='" & ClassOtros.m_CompaniaNet.Codigo & "' AND UNI_NOMBRE = '" & SqlTexto(fila.Table.Rows(contador).Item(5)) & "'" & "")

                    ' The unit is stored as the code found by matching the unit name in column 5
                    ' against UNI_MEDIDA for the company. Quantity falls back to 0 through NZ, and
                    ' observation and cost center fall back to empty text through NSV.
                    strSQLUnidad = "INSERT INTO INV_SOLICITUD_COMPRA_DETALLE(SOLI_CIA_CODIGO,SOLI_NRO,SOLI_CODIGO,SOLI_DESCRIPCION,SOLI_CANTIDAD,SOLI_UNIDAD,SOLI_ENTREGA,SOLI_OBSERVACION,SOLI_CCOSTO,SOLI_MES) " & _
                                                   "VALUES('" & ClassOtros.m_CompaniaNet.Codigo & "'," & Variables.NZ(txtNroSolicitud.Text.Trim, 0) & ",'" & SqlTexto(fila.Table.Rows(contador).Item(0)) & "','" & SqlTexto(fila.Table.Rows(contador).Item(1)) & "'," & _
                                                   Variables.NZ(fila.Table.Rows(contador).Item(4), 0) & ",'" & CodUnidad & "','" & fila.Table.Rows(contador).Item(6) & "','" & SqlTexto(Variables.NSV(fila.Table.Rows(contador).Item(7), "")) & "','" & SqlTexto(Variables.NSV(fila.Table.Rows(contador).Item(2), "")) & "'," & _
                                                    "'" & ClassOtros.m_CompaniaNet.PeriodoNet & "')"

                    Sentencias.Add(strSQLUnidad)
                Next

                ' The DELETE comes first in the list, so rows removed in the grid disappear from
                ' the database and rows kept are written again.
                Return objCdatos.GuardarTodo(Sentencias) = Variables.Sentencia.Correcta
            Catch ex As Exception
                ' A failure while building the statements is reported to btnGuardar only as False;
                ' the exception text is not shown.
                Return False
            End Try

        End If
    End Function
#End Region

    'CARGAR LA INFORMACION PARA EDITAR LA SOLICITUD
#Region "CARGAR LA INFORMACION PARA EDITAR"
    ''' <summary>
    ''' Fills the header controls from the saved request and then loads its detail. If the number
    ''' does not match exactly one row, the form stays empty and no error is shown.
    ''' </summary>
    Private Sub LoadDatos()
        Dim strSql As String
        Dim dts As New DataSet

        Try
            strSql = "SELECT * FROM INV_SOLICITUD_COMPRA WHERE SOLI_CIA_CODIGO='" & ClassOtros.m_CompaniaNet.Codigo & "' AND SOLI_NRO=" & txtNroSolicitud.Text.Trim & ""
            dts = New DataSet
            dts = objCdatos.Consultar(strSql, 4)

            If dts.Tables(0).Rows.Count = 1 Then
                'COLOCAR EN EDIT CUANDO SE MODIFIQUE
                Select Case dts.Tables(0).Rows(0).Item("SOLI_TIPO")
                    ' A SOLI_TIPO other than NORMAL or URGENTE leaves both check boxes as they
                    ' were.
                    Case "NORMAL"
                        chkNormal.Checked = True
                        chkUrgente.Checked = False
                    Case "URGENTE"
                        chkNormal.Checked = False
                        chkUrgente.Checked = True
                End Select

                'CARGAR LA CABECERA DE LA ORDEN
                dtpFecha.Text = Variables.NSV(dts.Tables(0).Rows(0).Item("SOLI_FECHA"), "")
                txtNroSolicitud.Text = Variables.NSV(dts.Tables(0).Rows(0).Item("SOLI_NRO"), "")
                txtNomSolicitante.Text = Variables.NSV(dts.Tables(0).Rows(0).Item("SOLI_SOLICITANTE"), "")
                txtCodDepartamento.Text = Variables.NSV(dts.Tables(0).Rows(0).Item("SOLI_DEPTO"), "")
                ' The department name is not stored on the request; it is looked up from TIP_AREAS
                ' using the saved department code.
                txtNomDepartamento.Text = ObtenerValor.ObtenerValor("TIP_AREAS", "AREA_NOMBRE", "AREA_CODIGO='" & txtCodDepartamento.Text.Trim & "'")

                'CARGA EL DETALLE DE LA SOLICITUD A LA GRID
                LoadDetalle()

            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Binds the grid directly to a query of the request's detail lines, replacing any previous
    ''' source. It then sets captions, widths and editors by column position, which follows the
    ''' SELECT order.
    ''' </summary>
    Private Sub LoadDetalle()
        'SQL PARA CARGAR EL DETALLE
        Dim strsql As String
        Dim dts As New DataSet          'GUARDAR EL DATASET DEL DETALLE DE LA ORDEN SELECIONADA

        Try
            ' The inner join on UNI_MEDIDA leaves out lines whose unit code has no match there.
            ' The left join on cost centers keeps lines without a cost center, with an empty name.
            strsql = "SELECT B.SOLI_CODIGO as Codigo,B.SOLI_DESCRIPCION AS Descripcion,B.SOLI_CCOSTO AS Centro_Costo,C.CEC_DESCRIPCION as Nombre_CentroC,B.SOLI_CANTIDAD AS Cantidad," & _
                               "D.UNI_NOMBRE as Unidad,B.SOLI_ENTREGA AS Entrega,B.SOLI_OBSERVACION AS Observacion FROM INV_SOLICITUD_COMPRA A INNER JOIN INV_SOLICITUD_COMPRA_DETALLE B ON " & _
                              "A.SOLI_CIA_CODIGO=B.SOLI_CIA_CODIGO AND A.SOLI_NRO=B.SOLI_NRO LEFT JOIN CEC_CENTROS_COSTO C ON B.SOLI_CIA_CODIGO=C.CIA_CODIGO AND B.SOLI_CCOSTO=C.CEC_CODIGO INNER " & _
                              "JOIN UNI_MEDIDA D ON B.SOLI_CIA_CODIGO=D.CIA_CODIGO AND B.SOLI_UNIDAD=D.UNI_CODIGO WHERE A.SOLI_CIA_CODIGO='" & ClassOtros.m_CompaniaNet.Codigo & "' AND A.SOLI_NRO=" & txtNroSolicitud.Text.Trim & ""
            dts = New DataSet
            dts = objCdatos.Consultar(strsql, 4)

            ' The column order here matches InitData, so GuardarDetalle reads the same positions
            ' whether the rows were typed in or loaded.
            grd.DataSource = dts.Tables(0)

            GridView1.Columns(0).Caption = "Codigo"
            GridView1.Columns(0).Width = 50
            GridView1.Columns(0).ColumnEdit = Editor
            GridView1.Columns(0).ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways

            GridView1.Columns(1).Caption = "Descripcion"
            GridView1.Columns(1).Width = 300
            GridView1.Columns(1).OptionsColumn.ReadOnly = True

            GridView1.Columns(2).Caption = "Centro_Costo"
            GridView1.Columns(2).Width = 70
            GridView1.Columns(2).ColumnEdit = Editor
            GridView1.Columns(2).ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways

            GridView1.Columns(3).Caption = "Nombre_CentroC"
            ' The cost center name is loaded but hidden, as in new mode.
            GridView1.Columns(3).Visible = False
            GridView1.Columns(3).Width = 120
            GridView1.Columns(3).OptionsColumn.ReadOnly = True

            GridView1.Columns(4).Caption = "Cantidad"
            GridView1.Columns(4).Width = 80

            GridView1.Columns(5).Caption = "Unidad"
            GridView1.Columns(5).Width = 80
            GridView1.Columns(5).OptionsColumn.ReadOnly = True

            GridView1.Columns(6).Caption = "Entrega"
            GridView1.Columns(6).Width = 80

            GridView1.Columns(7).Caption = "Observacion"

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
#End Region

    'EVENTO PARA EL BOTON DE ADICIONAR FILA
#Region "AGREGAR FILA"
    ''' <summary>
    ''' Adds a row to the grid for entering a new item.
    ''' </summary>
    Private Sub toolAdicionar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolAdicionar.Click
        GridView1.AddNewRow()

    End Sub
#End Region

    'EVENTO PARA EL BOTON DE ELIMIMAR FILAS DEL DETALLE
#Region "ELIMINAR FILA"
    Private Sub toolEliminarFila_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolEliminarFila.Click
        ' GetDataRow gives Nothing when the focused handle is not a data row, so the check
        ' prevents a failed removal. Rows.Remove takes the row out of the table entirely, and the
        ' next save then omits it because the detail is rewritten.
        Dim filaBorrar As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        If filaBorrar IsNot Nothing Then
            filaBorrar.Table.Rows.Remove(filaBorrar)
        End If
    End Sub
#End Region

    'CUANDO SE QUIERA GENERAR EL VALOR TOTAL SEA IGUAL AL CALCULO CANTIDAD X PRECIO
#Region "EVENTO PARA PONER VALOR AUTOMATICO EN LAS CELDAS"
    Private Sub dtpFechaFac_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Recalculates Total as Cantidad times Costo on the focused row when the grid asks for the
    ''' editor of a Cantidad or Costo cell. Empty values count as 0, e.g. 3 and 2.5 give 7.5, and an
    ''' empty Costo gives 0.
    ''' </summary>
    Private Sub GridView1_CustomRowCellEdit(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs) Handles GridView1.CustomRowCellEdit

        Dim Focus As Integer = 0
        Focus = GridView1.FocusedRowHandle
        If e.Column.Name = "colCantidad" Or e.Column.Name = "colCANTIDAD" Then
            ' Both spellings of the column name are checked, so the same calculation applies
            ' whichever way the grid columns were named.
            GridView1.SetRowCellValue(Focus, "Total", Variables.NZ(GridView1.GetRowCellValue(Focus, "Cantidad"), 0) * Variables.NZ(GridView1.GetRowCellValue(Focus, "Costo"), 0))
        End If

        If e.Column.Name = "colCosto" Or e.Column.Name = "colCOSTO" Then
            GridView1.SetRowCellValue(Focus, "Total", Variables.NZ(GridView1.GetRowCellValue(Focus, "Cantidad"), 0) * Variables.NZ(GridView1.GetRowCellValue(Focus, "Costo"), 0))
        End If
    End Sub


#End Region

    'VERIFICAR AL DAR CLICK SOBRE LA CELDA EDIT RECIBIDA EL EDITOR QUE LE CORRESPONDE, DE ESTA MANERA PODEMOS PONER
    'BUTTO EDITORES EN DIFERENTES COLUMNAS SIN NINGUN INCONVENIENTE
#Region "VERIFICAR AL DAR CLICK SI POR EL TIPO GENERA EL BOTON"
    ''' <summary>
    ''' Opens a search dialog whenever the grid is about to edit a Codigo or cost center cell that
    ''' uses the button editor. Values from the chosen result are written into the focused row.
    ''' </summary>
    Private Sub GridView1_CustomRowCellEditForEditing(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs) Handles GridView1.CustomRowCellEditForEditing

        Dim Focus As Integer = 0
        Focus = GridView1.FocusedRowHandle
        'VALIDAR CUANDO EL SCAMPO SEA EL DEL CODIGO
        If (e.Column.Name = "colCodigo" Or e.Column.Name = "colCODIGO") Then
            ' Only cells whose editor is the shared ButtonEdit open the dialog, so other editors
            ' on these columns are left alone.
            If e.RepositoryItem.EditorTypeName = "ButtonEdit" Then
                Dim frm As New clsFind.frmBusqueda()
                frm.m_Tablas = "VIS_CONSUL_UNIMEDIDA"
                frm.m_Condicion = "CIA_CODIGO='" & ClassOtros.m_CompaniaNet.Codigo & "'"
                frm.m_Columnas = "INV_CODIGO AS Codigo,INV_NOMBRE AS Descripcion,UNI_NOMBRE AS Unidad,INV_PRECIO AS Precio, INV_DISPONIBLE AS Stock"
                frm.ShowDialog()
                ' Cancelo is True when the user closed the dialog without choosing, and then the
                ' row is left unchanged.
                Dim Sele As Boolean = frm.Cancelo
                If Sele = False Then
                    'TRAER EL VALOR RETORNADO A LA GRID
                    If e.Column.Name = "colCodigo" Then
                        ' The return indexes follow the order in m_Columnas: 0 code, 1
                        ' description, 2 unit. Price and stock, at 3 and 4, are not copied.
                        GridView1.SetRowCellValue(Focus, "Codigo", frm.ObtenerValorRetorno(0))
                        GridView1.SetRowCellValue(Focus, "Descripcion", frm.ObtenerValorRetorno(1))
                        GridView1.SetRowCellValue(Focus, "Unidad", frm.ObtenerValorRetorno(2))
                    Else
                        ' The uppercase field names match the uppercase column name checked above,
                        ' so each spelling writes to its own set of fields.
                        GridView1.SetRowCellValue(Focus, "CODIGO", frm.ObtenerValorRetorno(0))
                        GridView1.SetRowCellValue(Focus, "DESCRIPCION", frm.ObtenerValorRetorno(1))
                        GridView1.SetRowCellValue(Focus, "UNIDAD", frm.ObtenerValorRetorno(2))
                    End If

                End If
                frm.Dispose()

            End If
        End If

        'VALIDAR CUANDO EL CAMPO SEA EL DEL CENTRO DE COSTO
        If (e.Column.Name = "colCentroCosto" Or e.Column.Name = "colCENTRO_COSTO") Then
            If e.RepositoryItem.EditorTypeName = "ButtonEdit" Then
                Dim frm As New clsFind.frmBusqueda()
                frm.m_Tablas = "CEC_CENTROS_COSTO"
                frm.m_Condicion = "CIA_CODIGO='" & ClassOtros.m_CompaniaNet.Codigo & "'"
                frm.m_Columnas = "CEC_CODIGO AS Codigo,CEC_DESCRIPCION AS Descripcion"
                frm.ShowDialog()
                Dim Sele As Boolean = frm.Cancelo
                If Sele = False Then
                    'TRAER EL VALOR RETORNADO A LA GRID
                    If e.Column.Name = "colCentroCosto" Then
                        ' Fills both the cost center code and its hidden name, from return indexes
                        ' 0 and 1.
                        GridView1.SetRowCellValue(Focus, "Centro Costo", frm.ObtenerValorRetorno(0))
                        GridView1.SetRowCellValue(Focus, "Nombre CentroC", frm.ObtenerValorRetorno(1))
                    Else
                        GridView1.SetRowCellValue(Focus, "CENTRO_COSTO", frm.ObtenerValorRetorno(0))
                        GridView1.SetRowCellValue(Focus, "NOMBRE_CENTROC", frm.ObtenerValorRetorno(1))
                    End If
                End If
                frm.Dispose()

            End If
        End If

    End Sub


#End Region

    'BUSCAR UN DEPARTAMENTO
#Region "ACTIVAR BUSQUEDA DEPARTAMENTO"


    ''' <summary>
    ''' Lets the user pick a department from TIP_AREAS for any company, with no filter. On a choice
    ''' it fills both the code box saved with the header and the name box shown beside it.
    ''' </summary>
    Private Sub btnDepartamento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDepartamento.Click
        Dim frm As New clsFind.frmBusqueda()

        frm.m_Tablas = "TIP_AREAS"
        frm.m_Condicion = ""
        frm.m_Columnas = "AREA_CODIGO AS Codigo,AREA_NOMBRE AS Descripcion"
        frm.ShowDialog()
        ' On cancel the department boxes keep their previous values.
        Dim Sele As Boolean = frm.Cancelo

        If Sele = False Then
            'TRAER EL VALOR RETORNADO A LA CAJA DE TEXTO
            txtCodDepartamento.Text = frm.ObtenerValorRetorno(0)
            txtNomDepartamento.Text = frm.ObtenerValorRetorno(1)
        End If
        frm.Dispose()


    End Sub

#End Region

#Region "TEMPORAL"
    'CREAR TEMPORAL DE ORDEN 
    Private Sub CrearTemporalOrden()
        ' Builds an eight-column table and binds it to the grid in place of the detail table.
        TempoOrden = New DataTable
        With TempoOrden.Columns
            .Add("INV_CODIGO", GetType(System.String))
            .Add("INV_NOMBRE", GetType(System.String))
            .Add("ORD_NOTAS", GetType(System.String))
            .Add("ORD_CANTIDAD", GetType(System.Double))
            .Add("ORD_COSTO", GetType(System.Double))
            .Add("ORD_PORC_DESC", GetType(System.Double))
            .Add("ORD_TOTAL", GetType(System.Double))
            .Add("SOLI_NRO", GetType(System.Int32))
        End With

        ' Replacing the DataSource changes which table GuardarDetalle reads through
        ' grd.DataSource.
        grd.DataSource = TempoOrden
    End Sub
#End Region


End Class
