' Lets a user create or edit a warehouse request: a header row in INV_SOLIALMACEN and its item
' lines in INV_SOLIALMACEN_DETALLE, both keyed by company code and request number. The caller sets
' NuevoModifica and, for edits, ModificaNro before the form loads. Load builds the in-memory line
' table TempoOrden that backs the grid, then either proposes the next request number or reads the
' stored header and lines. Lookup dialogs fill the department, machine and work order fields, and
' the item fields of each grid row. Saving writes the header first, then replaces the detail lines
' through GuardarDetalle.
Imports Cdatos.FuncionesBasicas
Imports Variables
Public Class frmAddSolicitudAlmacen
    Dim dts As DataSet
    Dim tabla As New DataTable
    Dim fila As DataRow
    Dim data As DataTable
    ''' <summary>
    ''' Proposes the next request number, both at load and when a new number turns out to be already
    ''' taken.
    ''' </summary>
    Dim ProxConsecutivo As New Cdatos.ClsProxConsecutivo
    Dim ObtenerValor As New Cdatos.ClsObtenerValor
    Dim objCdatos As New Cdatos.clsAltasBajas
    Dim ValidaObligatorio As New Controles.clsValidaObligatorio
    ''' <summary>
    ''' Line table behind the grid: CrearTemporal builds it, LoadDetalle and the grid tools fill it,
    ''' and GuardarDetalle reads it back row by row.
    ''' </summary>
    Dim TempoOrden As DataTable
    ''' <summary>
    ''' Scratch row that LoadDetalle fills while copying each query row into TempoOrden.
    ''' </summary>
    Dim TempColumOrden As DataRow
    ''' <summary>
    ''' Mode flag read on Load: "N" proposes a new number and "E" loads request ModificaNro. Any
    ''' other value leaves the form blank. btnGuardar switches it to "E" after the header insert.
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
    ''' Request number to load in "E" mode. It is copied into txtNroSolicitud, which LoadDatos and
    ''' LoadDetalle then query by.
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
    Private Sub frmAddSolicitudAlmacen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dts As New DataSet
        Dim i As Integer = 1
        Me.Text = "Registro de Solicitud de Almacen"
        ' The line table must exist before LoadDatos runs, because LoadDetalle adds rows to it.
        CrearTemporal()
        If NuevoModifica = "N" Then

            dtpFecha.Text = Date.Now
            ' If generarCOD returns 15, PadLeft gives "0015" and the prefix makes "000015".
            ' PadLeft never truncates, so 12345 becomes "0012345".
            Dim Sql As String = "SELECT MAX(SOLIAL_CODIGO)+1 FROM INV_SOLIALMACEN WHERE CIA_CODIGO='" & clsOtros.ClassOtros.m_CompaniaNet.Codigo & "'"
            txtNroSolicitud.Text = "00" & ProxConsecutivo.generarCOD(Sql).PadLeft(4, "0")
            ' The number is locked in both modes because the update, the insert and the detail
            ' statements all filter on it.
            txtNroSolicitud.Enabled = False

        ElseIf NuevoModifica = "E" Then

            txtNroSolicitud.Text = ModificaNro
            txtNroSolicitud.Enabled = False
            LoadDatos()

        End If

    End Sub

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        ' Closes without saving; nothing is written until btnGuardar runs.
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Prepares a value for use inside a quoted SQL literal by doubling single quotes, so O'Brien
    ''' becomes O''Brien. Concatenating with an empty string first turns Nothing into an empty
    ''' string.
    ''' </summary>
    Private Function SqlTexto(ByVal valor As Object) As String
        Return Replace(CStr(valor & ""), "'", "''")
    End Function

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click

        Dim Cont As Integer = 0
        Dim dts As New DataSet
        Dim cadSql, cadSql_Act, cadSql_sel, TipoBod As String

        'Inserta en Tabla Cabecera
        TipoBod = "01"
        ' Both statements are built up front, and only one runs, chosen by whether the request
        ' number already exists. SYSDATE is evaluated by the database, and the date is sent as the
        ' picker's text.
        cadSql_Act = "UPDATE INV_SOLIALMACEN SET SOLIAL_NOMBRE='" & SqlTexto(txtNomSolicitante.Text.Trim) & _
            "',SOLIAL_FECHA='" & SqlTexto(dtpFecha.Text.Trim) & _
            "',SOLIAL_CCOSTO='" & SqlTexto(txtCodDepartamento.Text.Trim) & _
            "',MAQ_COD='" & SqlTexto(txtCodMaquina.Text.Trim) & _
            "',NORDENT='" & SqlTexto(txtNroOT.Text.Trim) & _
            "',USR_FECHA_MODIFICACION=SYSDATE,USR_USUARIO_MODIFICACION='" & clsOtros.ClassOtros.m_ConeccionNet.CodigoUsuario & _
            "' WHERE CIA_CODIGO='" & clsOtros.ClassOtros.m_CompaniaNet.Codigo & _
            "' AND SOLIAL_CODIGO='" & SqlTexto(txtNroSolicitud.Text.Trim) & "'"

        cadSql = "INSERT INTO INV_SOLIALMACEN ( CIA_CODIGO, SOLIAL_CODIGO,SOLIAL_NOMBRE,SOLIAL_FECHA,BOD_TIPO,SOLIAL_CCOSTO,SOLIAL_ESTADO,MAQ_COD,NORDENT,USR_FECHA_INCLUSION,USR_USUARIO_INCLUSION )" & _
        "VALUES (" & _
        "'" & clsOtros.ClassOtros.m_CompaniaNet.Codigo & _
        "','" & SqlTexto(txtNroSolicitud.Text.Trim) & _
        "','" & SqlTexto(txtNomSolicitante.Text.Trim) & _
        "','" & SqlTexto(dtpFecha.Text.Trim) & _
        "','" & TipoBod & _
        "','" & SqlTexto(txtCodDepartamento.Text.Trim) & "','V" & _
        "','" & SqlTexto(txtCodMaquina.Text.Trim) & _
        "','" & SqlTexto(txtNroOT.Text.Trim) & _
        "',SYSDATE,'" & clsOtros.ClassOtros.m_ConeccionNet.CodigoUsuario & "')"

        cadSql_sel = "SELECT SOLIAL_CODIGO FROM INV_SOLIALMACEN WHERE CIA_CODIGO='" & clsOtros.ClassOtros.m_CompaniaNet.Codigo & "' AND SOLIAL_CODIGO='" & SqlTexto(txtNroSolicitud.Text.Trim) & "'"

        Try

            ' One row means the number is already stored. This happens on an edit, on a retry
            ' after a failed detail save, or when another user saved this number after the form
            ' proposed it.
            dts = objCdatos.Consultar(cadSql_sel, 4)
            If dts.Tables(0).Rows.Count = 1 Then
                ' La solicitud existe se modifica; una nueva cuyo numero tomo otra recibe el siguiente
                If NuevoModifica = "N" Then
                    ' The save is abandoned after renumbering, so the next click inserts under the
                    ' new number instead of overwriting the other user's request.
                    txtNroSolicitud.Text = "00" & ProxConsecutivo.generarCOD("SELECT MAX(SOLIAL_CODIGO)+1 FROM INV_SOLIALMACEN WHERE CIA_CODIGO='" & clsOtros.ClassOtros.m_CompaniaNet.Codigo & "'").PadLeft(4, "0")
                    Msgx.Mensaje("El Numero de Solicitud ya fue usado, se asigno el " & txtNroSolicitud.Text & ". Guarde nuevamente")
                    Exit Sub
                End If

                'COMPRUEBA SI HAY CAMPOS OBLIGATORIOS ------------------------
                If ValidaObligatorio.Valida(Me) = 1 Then
                    Msgx.Mensaje("Verifique los Campos con X")
                ElseIf objCdatos.Actualizar(cadSql_Act, 4) = 1 Then

                    ' The header is updated before the lines. If the lines fail, the header change
                    ' stays and the form remains open.
                    If GuardarDetalle() = True Then
                        Msgx.Mensaje("Registro Guardado Exitosamente")
                        OBJ.LIMPIA(Me)
                        Me.Dispose()
                    Else
                        Msgx.Mensaje("Error al Guardar el Registro")

                    End If

                Else
                    Msgx.Mensaje("Error al Actualizar el Registro")
                End If

            Else
                'La solicitud no existe se inserta

                'COMPRUEBA SI HAY CAMPOS OBLIGATORIOS ------------------------
                If ValidaObligatorio.Valida(Me) = 1 Then
                    Exit Sub
                End If

                If objCdatos.Guardar(cadSql, 4) = 1 Then
                    ' Switched before the detail save so that, if the lines fail, the next save
                    ' finds the header just inserted. It then takes the update path instead of
                    ' assigning a new number.
                    NuevoModifica = "E"
                    If GuardarDetalle() = True Then
                        Msgx.Mensaje("Registro Guardado Exitosamente")
                        OBJ.LIMPIA(Me)
                        Me.Dispose()
                    Else
                        Msgx.Mensaje("Error al Guardar el Registro")
                    End If

                Else
                    Msgx.Mensaje("Error al Guardar el Registro")
                End If

            End If
            ' The form is disposed only after a successful save, so entered data stays for correction.
        Catch ex As Exception
            ' Exceptions from building or running statements appear as a plain message, and the
            ' form stays open.
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Writes all lines for the current request number and returns True only when GuardarTodo
    ''' reports 1. An empty grid shows a message and returns the default False, and any exception
    ''' also yields False.
    ''' </summary>
    Function GuardarDetalle() As Boolean

        If GridView1.RowCount = 0 Then
            Msgx.Mensaje("No hay ningun registro en el detalle")
            Exit Function
        End If

        ' Lines are read through this row's Table, which is TempoOrden, by index, so the table's
        ' stored order decides what is written. If this is Nothing, the first access inside the
        ' loop throws and the catch returns False.
        Dim FilaDato As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Dim Sentencias As New List(Of String)

        Try
            GridView1.MoveFirst()
            Dim cadSql, cadSql1 As String
            Dim X As Integer
            'Borra Registros en la Tabla Items
            cadSql = "DELETE INV_SOLIALMACEN_DETALLE WHERE CIA_CODIGO='" & clsOtros.ClassOtros.m_CompaniaNet.Codigo & _
                     "' AND SOLIAL_CODIGO='" & SqlTexto(txtNroSolicitud.Text.Trim) & "'"

            ' The detail lines are replaced as a whole: all lines for this request are deleted,
            ' then every grid row is inserted again, all in one transaction.
            Sentencias.Add(cadSql)

            ' The grid's row count bounds the loop: with N grid rows, table rows 0 to N-1 are
            ' written after the delete.
            For X = 0 To GridView1.RowCount - 1
                cadSql1 = "INSERT INTO INV_SOLIALMACEN_DETALLE(CIA_CODIGO,SOLIAL_CODIGO,SOLIAL_CANTIDAD,SOLIAL_TARJETA,OBS) " & _
                    "VALUES('" & clsOtros.ClassOtros.m_CompaniaNet.Codigo & _
                    "','" & SqlTexto(txtNroSolicitud.Text.Trim) & _
                    "'," & CDbl(NZ(FilaDato.Table.Rows.Item(X)("SOLIAL_CANTIDAD"), 0)).ToString(System.Globalization.CultureInfo.InvariantCulture) & _
                    ",'" & SqlTexto(FilaDato.Table.Rows.Item(X)("SOLIAL_TARJETA")) & _
                    "','" & SqlTexto(NSV(FilaDato.Table.Rows.Item(X)("OBS"), "")) & "')"
                Sentencias.Add(cadSql1)

            Next
            ' Any result from GuardarTodo other than 1 counts as failure.
            Return objCdatos.GuardarTodo(Sentencias) = 1
        Catch ex As Exception
            Return False
        End Try


    End Function
    ''' <summary>
    ''' Reads the header for the number already in txtNroSolicitud. When exactly one row matches, it
    ''' fills the header fields and then the lines; otherwise the form stays empty.
    ''' </summary>
    Private Sub LoadDatos()
        Dim Cadsql As String
        Dim dts As New DataSet

        Try
            Cadsql = "SELECT * FROM INV_SOLIALMACEN WHERE CIA_CODIGO='" & clsOtros.ClassOtros.m_CompaniaNet.Codigo & _
                     "' AND SOLIAL_CODIGO='" & SqlTexto(txtNroSolicitud.Text.Trim) & "'"
            dts = New DataSet
            dts = objCdatos.Consultar(Cadsql, 4)
            If dts.Tables(0).Rows.Count = 1 Then
                'Carga Datos Maestros
                dtpFecha.Text = NSV(dts.Tables(0).Rows(0).Item("SOLIAL_FECHA"), "")
                txtNroSolicitud.Text = NSV(dts.Tables(0).Rows(0).Item("SOLIAL_CODIGO"), "")
                txtNomSolicitante.Text = NSV(dts.Tables(0).Rows(0).Item("SOLIAL_NOMBRE"), "")
                txtCodDepartamento.Text = NSV(dts.Tables(0).Rows(0).Item("SOLIAL_CCOSTO"), "")
                txtNroOT.Text = NSV(dts.Tables(0).Rows(0).Item("NORDENT"), "")
                txtCodMaquina.Text = NSV(dts.Tables(0).Rows(0).Item("MAQ_COD"), "")
                ' The machine name is not stored with the request, so it is looked up again by
                ' code in MAQ_PRODUCCION.
                txtNomMaquina.Text = ObtenerValor.ObtenerValor("MAQ_PRODUCCION", "MAQ_NOMBRE", "MAQ_COD_MAQUINA='" & SqlTexto(txtCodMaquina.Text.Trim) & "'")
                'Carga Detalle

                LoadDetalle()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Appends each stored line to TempoOrden, keeping any rows already there, and rebinds the
    ''' grid.
    ''' </summary>
    Private Sub LoadDetalle()
        Dim Cadsql As String
        Dim dts As New DataSet
        Dim i As Integer
        Try
            ' The join on units is also a left join, so a line whose item has no inventory row
            ' still loads with empty item fields.
            Cadsql = "SELECT B.SOLIAL_TARJETA,B.SOLIAL_CODIGO,C.INV_NOMBRE,C.UNI_CODIGO,D.UNI_NOMBRE,C.INV_DISPONIBLE,B.SOLIAL_CANTIDAD,B.OBS " & _
                     "FROM INV_SOLIALMACEN A INNER JOIN INV_SOLIALMACEN_DETALLE B ON A.CIA_CODIGO=B.CIA_CODIGO AND A.SOLIAL_CODIGO=B.SOLIAL_CODIGO " & _
                     "LEFT JOIN INV_INVENTARIO C " & _
                     "ON B.CIA_CODIGO=C.CIA_CODIGO AND B.SOLIAL_TARJETA=C.INV_CODIGO " & _
                     "LEFT JOIN UNI_MEDIDA D ON C.CIA_CODIGO=D.CIA_CODIGO AND C.UNI_CODIGO=D.UNI_CODIGO " & _
                     "WHERE A.CIA_CODIGO='" & clsOtros.ClassOtros.m_CompaniaNet.Codigo & _
                     "' AND A.SOLIAL_CODIGO='" & SqlTexto(txtNroSolicitud.Text.Trim) & "'"


            dts = New DataSet
            dts = objCdatos.Consultar(Cadsql, 4)
            For i = 0 To dts.Tables(0).Rows.Count - 1
                TempColumOrden = TempoOrden.NewRow
                TempColumOrden("SOLIAL_TARJETA") = dts.Tables(0).Rows(i)("SOLIAL_TARJETA").ToString
                TempColumOrden("INV_NOMBRE") = dts.Tables(0).Rows(i)("INV_NOMBRE").ToString
                TempColumOrden("UNI_CODIGO") = dts.Tables(0).Rows(i)("UNI_CODIGO").ToString
                TempColumOrden("UNI_NOMBRE") = dts.Tables(0).Rows(i)("UNI_NOMBRE").ToString
                ' Stock is copied as the raw value, so a missing stock stays DBNull in the Double
                ' column. The quantity goes in as text for the Double column to convert, so a null
                ' quantity gives empty text that cannot convert. The catch then reports it and the
                ' remaining lines are skipped.
                TempColumOrden("INV_DISPONIBLE") = dts.Tables(0).Rows(i)("INV_DISPONIBLE")
                TempColumOrden("SOLIAL_CANTIDAD") = dts.Tables(0).Rows(i)("SOLIAL_CANTIDAD").ToString
                TempColumOrden("OBS") = dts.Tables(0).Rows(i)("OBS").ToString
                TempoOrden.Rows.Add(TempColumOrden)

            Next
            grd.DataSource = TempoOrden



        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub



    Private Sub toolAdicionar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolAdicionar.Click
        ' Adds a blank line; the item is picked later through the cell editor's button.
        TempoOrden.Rows.Add()
    End Sub

    Private Sub toolEliminarFila_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolEliminarFila.Click
        ' Removes the line only from the table; the database changes when GuardarDetalle rewrites
        ' all lines.
        Dim fila As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        If fila IsNot Nothing Then TempoOrden.Rows.Remove(fila)
    End Sub

    Private Sub dtpFechaFac_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Department lookup with no filter condition. The chosen code and name fill the two department
    ''' fields, and Cancel leaves them unchanged.
    ''' </summary>
    Private Sub btnDepartamento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDepartamento.Click
        Dim fBusqueda As New clsFind.frmBusqueda
        fBusqueda.m_Tablas = "TIP_AREAS"
        fBusqueda.m_Condicion = ""
        fBusqueda.m_Columnas = "AREA_CODIGO AS Codigo,AREA_NOMBRE AS Descripcion"
        fBusqueda.ShowDialog()
        If Not fBusqueda.Cancelo Then
            txtCodDepartamento.Text = fBusqueda.ObtenerValorRetorno(0)
            txtNomDepartamento.Text = fBusqueda.ObtenerValorRetorno(1)
        End If
        fBusqueda.Dispose()
    End Sub

    Private Sub CrearTemporal()
        TempoOrden = New DataTable
        With TempoOrden.Columns
            .Add("SOLIAL_TARJETA", GetType(System.String))
            .Add("INV_NOMBRE", GetType(System.String))
            .Add("UNI_CODIGO", GetType(System.String))
            .Add("UNI_NOMBRE", GetType(System.String))
            .Add("INV_DISPONIBLE", GetType(System.Double))
            .Add("SOLIAL_CANTIDAD", GetType(System.Double))
            .Add("OBS", GetType(System.String))
        End With

        ' Binding here gives the grid its columns even when no lines are loaded.
        grd.DataSource = TempoOrden

    End Sub

    Private Sub txtCodMaquina_ButtonPressed(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtCodMaquina.ButtonPressed

        Dim fBusqueda As New clsFind.frmBusqueda
        ' Machine lookup limited to the current company. Index 0 is the code and 1 the name,
        ' matching the column order in m_Columnas.
        fBusqueda.m_Tablas = "MAQ_PRODUCCION"
        fBusqueda.m_Condicion = "MAQ_CIA_CODIGO='" & clsOtros.ClassOtros.m_CompaniaNet.Codigo & "'"
        fBusqueda.m_Columnas = "MAQ_COD_MAQUINA AS Codigo,MAQ_NOMBRE AS Descripcion"
        fBusqueda.ShowDialog()
        If Not fBusqueda.Cancelo Then
            txtCodMaquina.Text = fBusqueda.ObtenerValorRetorno(0)
            txtNomMaquina.Text = fBusqueda.ObtenerValorRetorno(1)
        End If
        fBusqueda.Dispose()

    End Sub

    Private Sub txtNroOT_ButtonPressed(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtNroOT.ButtonPressed

        Dim fBusqueda As New clsFind.frmBusqueda
        ' Work order lookup: only the number is copied, while the description and date columns are
        ' shown but not kept.
        fBusqueda.m_Tablas = "PRO_PROFORMAS"
        fBusqueda.m_Condicion = "CIA_CODIGO='" & clsOtros.ClassOtros.m_CompaniaNet.Codigo & "'"
        fBusqueda.m_Columnas = "PRO_NUMERO AS Codigo,INV_NOMBRE AS Descripcion,PRO_FECHA AS Fecha"
        fBusqueda.ShowDialog()
        If Not fBusqueda.Cancelo Then
            txtNroOT.Text = fBusqueda.ObtenerValorRetorno(0)

        End If
        fBusqueda.Dispose()

    End Sub


    ''' <summary>
    ''' Item picker for a grid cell. The row handle is captured before the modal dialog, so the
    ''' result goes to the row that had focus when the button was pressed.
    ''' </summary>
    Private Sub Editor_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles Editor.ButtonClick

        Dim NroFila As Int32 = 0
        NroFila = GridView1.FocusedRowHandle
        Dim fbusqueda As New clsFind.frmBusqueda
        fbusqueda.m_Tablas = "VIS_CONSUL_UNIMEDIDA"
        ' Only items with stock above zero are offered.
        fbusqueda.m_Condicion = "CIA_CODIGO='" & clsOtros.ClassOtros.m_CompaniaNet.Codigo & "' AND INV_DISPONIBLE>0"
        fbusqueda.m_Columnas = "INV_CODIGO AS Codigo,INV_NOMBRE AS Descripcion,UNI_NOMBRE AS Unidad,INV_PRECIO AS Precio, INV_DISPONIBLE AS Stock"
        fbusqueda.ShowDialog()
        If Not fbusqueda.Cancelo Then
            ' Return indexes follow m_Columnas: 0 is the code, 1 the name, 2 the unit and 4 the
            ' stock. The price at index 3 and UNI_CODIGO are not set.
            GridView1.SetRowCellValue(NroFila, "SOLIAL_TARJETA", fbusqueda.ObtenerValorRetorno(0))
            GridView1.SetRowCellValue(NroFila, "INV_NOMBRE", fbusqueda.ObtenerValorRetorno(1))
            GridView1.SetRowCellValue(NroFila, "UNI_NOMBRE", fbusqueda.ObtenerValorRetorno(2))
            GridView1.SetRowCellValue(NroFila, "INV_DISPONIBLE", fbusqueda.ObtenerValorRetorno(4))

        End If
        fbusqueda.Dispose()

    End Sub

End Class
