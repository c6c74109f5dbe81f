Imports System.Data.OracleClient
Imports clsOtros.ClassOtros

''' <summary>
''' Adds or edits a goods issue: the SAL_SALIDAS header and its SAL_DETALLE lines. frmListSalidas
''' sets m_NuevoModifica ("N" or "E") and, for "E", m_ModificaNro with the SAL_NUMERO.
''' </summary>
Public Class frmAddSalidas
    ''' <summary>
    ''' The data adapters open and close this connection themselves on each Fill; only
    ''' btnGuardar_Click opens it explicitly, so that the header statement and GuardarDetalle run on
    ''' one open connection.
    ''' </summary>
    Dim objCdatos As New Cdatos.CDatos
    Dim cnn As New OracleConnection(objCdatos.cadenaconexion)
    ''' <summary>
    ''' Valida(Me) returning 1 stops a save before any database access.
    ''' </summary>
    Dim ValidaObligatorio As New Controles.clsValidaObligatorio

    ''Variables del grid
    Dim TempoSal As DataTable
    ''' <summary>
    ''' Scratch row shared by LoadDetalleSolicitud and LoadDetalle; each loop pass replaces it with
    ''' a fresh row of TempoSal before filling and adding it.
    ''' </summary>
    Dim TempColumSal As DataRow

    ''' <summary>
    ''' Any value other than "N" or "E" leaves the form with an empty grid and no number, and
    ''' btnGuardar_Click then handles it like a new issue.
    ''' </summary>
    Public m_NuevoModifica As String = ""
    Public m_ModificaNro As String = ""

    Property NuevoModifica() As String
        Get
            Return m_NuevoModifica
        End Get
        Set(ByVal Value As String)
            m_NuevoModifica = Value
        End Set
    End Property

    Property ModificaNro() As String
        Get
            Return m_ModificaNro
        End Get
        Set(ByVal Value As String)
            m_ModificaNro = Value
        End Set
    End Property

    Private Sub frmAddSalidas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' CrearTemporal must run first, because LoadDatos and LoadDetalle add rows to TempoSal,
        ' which exists only after it.
        CrearTemporal()
        If m_NuevoModifica = "N" Then
            dtpFecha.Value = Date.Today
            ' The number shown is only a proposal, padded to three digits: ProximoNumero returning
            ' 8 shows "008", while 1234 keeps all four digits. btnGuardar_Click checks it again
            ' before inserting.
            txtNroSalida.Text = ProximoNumero().ToString.PadLeft(3, "0"c)
            txtNroSalida.Enabled = False
            ' A new issue starts with the company's selling rate; an edited one takes
            ' SAL_TIPOCAMBIO as stored.
            txtTipoCambio.Text = m_CompaniaNet.TC_Venta
        ElseIf m_NuevoModifica = "E" Then
            txtNroSalida.Text = m_ModificaNro
            ' The number is the key of the issue, so it can't be edited in either mode.
            txtNroSalida.Enabled = False
            LoadDatos()
        End If
    End Sub

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        ' Disposing closes the form without writing anything.
        Me.Dispose()
    End Sub

    Private Sub CrearTemporal()
        ' Builds the empty table the grid edits. Its column names match the names used by both
        ' loaders, GuardarDetalle and the article search, so renaming one means renaming all of
        ' them.
        TempoSal = New DataTable
        With TempoSal.Columns
            .Add("INV_CODIGO", System.Type.GetType("System.String"))
            .Add("INV_NOMBRE", System.Type.GetType("System.String"))
            .Add("UNI_NOMBRE", System.Type.GetType("System.String"))
            ' SAL_CANTIDAD is typed Double, so quantities typed in the grid arrive as numbers for
            ' the insert.
            .Add("SAL_CANTIDAD", System.Type.GetType("System.Double"))
        End With
        grd.DataSource = TempoSal
    End Sub

    ''' <summary>
    ''' The company's highest SAL_NUMERO plus one, or 1 for its first issue.
    ''' </summary>
    Private Function ProximoNumero() As Integer
        ' MAX over a company with no issues still yields one row holding a null, so Rows(0) always
        ' exists.
        Dim da As New OracleDataAdapter("SELECT MAX(SAL_NUMERO) FROM SAL_SALIDAS WHERE CIA_CODIGO=:cia", cnn)
        da.SelectCommand.Parameters.AddWithValue("cia", If(m_CompaniaNet.Codigo, ""))
        Dim ds As New DataSet
        da.Fill(ds)
        Return CInt(NZ(ds.Tables(0).Rows(0)(0), 0)) + 1
    End Function

    ''' <summary>
    ''' Looks up one descriptive column for a code and returns "" when no row matches. conCia adds
    ''' the :cia parameter and is passed True for the two lookups whose SQL names :cia.
    ''' </summary>
    Private Function ObtenerNombre(ByVal sql As String, ByVal codigo As String, ByVal conCia As Boolean) As String
        Dim da As New OracleDataAdapter(sql, cnn)
        If conCia Then da.SelectCommand.Parameters.AddWithValue("cia", If(m_CompaniaNet.Codigo, ""))
        da.SelectCommand.Parameters.AddWithValue("codigo", codigo)
        Dim ds As New DataSet
        da.Fill(ds)
        If ds.Tables(0).Rows.Count = 0 Then Return ""
        Return NSV(ds.Tables(0).Rows(0)(0), "")
    End Function

    Private Sub btnSolicitante_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSolicitante.Click
        Dim F As New clsFind.frmBusqueda
        F.m_Tablas = "INV_SOLIALMACEN"
        F.m_Condicion = ""
        F.m_Columnas = "SOLIAL_CODIGO AS Codigo,SOLIAL_NOMBRE AS Descripcion"
        F.ShowDialog()
        If F.Cancelo = False Then
            txtCodSolicitante.Text = F.ObtenerValorRetorno()(0)
            txtNomSolicitante.Text = F.ObtenerValorRetorno()(1)
            ' The requisition's lines are appended to whatever the grid already holds.
            LoadDetalleSolicitud()
        End If
        F.Dispose()
    End Sub

    Private Sub btnTipoMovi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTipoMovi.Click
        Dim F As New clsFind.frmBusqueda
        F.m_Tablas = "INV_TIPOMOVINVENTARIO"
        ' Only movement types marked 'S' are offered. The search has no company condition, which
        ' matches ObtenerNombre being called with conCia False for this code in LoadDatos.
        F.m_Condicion = "TIP_TIPO='S' "
        F.m_Columnas = "TIP_CODIGO AS Codigo,TIP_DESCRIPCION AS Descripcion"
        F.ShowDialog()
        If F.Cancelo = False Then
            txtCodTipoMovi.Text = F.ObtenerValorRetorno()(0)
            txtNomMovi.Text = F.ObtenerValorRetorno()(1)
        End If
        F.Dispose()
    End Sub

    Private Sub btnBodega_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBodega.Click
        Dim F As New clsFind.frmBusqueda
        F.m_Tablas = "BOD_BODEGAS"
        F.m_Condicion = ""
        F.m_Columnas = "BOD_BODEGA AS Codigo,BOD_NOMBRE AS Descripcion"
        F.ShowDialog()
        If F.Cancelo = False Then
            txtCodBodega.Text = F.ObtenerValorRetorno()(0)
            txtNomBodega.Text = F.ObtenerValorRetorno()(1)
        End If
        F.Dispose()
    End Sub

    ''' <summary>
    ''' Adds the lines of the chosen warehouse requisition to the detail.
    ''' </summary>
    Private Sub LoadDetalleSolicitud()
        Try
            ' The LEFT JOINs keep a requisition line even when its article or unit is missing;
            ' those fields then come through ToString as empty text.
            Dim da As New OracleDataAdapter("SELECT A.SOLIAL_TARJETA,B.INV_NOMBRE,C.UNI_NOMBRE,A.SOLIAL_CANTIDAD FROM INV_SOLIALMACEN_DETALLE A " & _
                "LEFT JOIN INV_INVENTARIO B ON A.CIA_CODIGO=B.CIA_CODIGO AND A.SOLIAL_TARJETA=B.INV_CODIGO " & _
                "LEFT JOIN UNI_MEDIDA C ON B.CIA_CODIGO=C.CIA_CODIGO AND B.UNI_CODIGO=C.UNI_CODIGO " & _
                "WHERE A.CIA_CODIGO=:cia AND A.SOLIAL_CODIGO=:codigo", cnn)
            da.SelectCommand.Parameters.AddWithValue("cia", If(m_CompaniaNet.Codigo, ""))
            da.SelectCommand.Parameters.AddWithValue("codigo", txtCodSolicitante.Text.Trim)
            Dim ds As New DataSet
            da.Fill(ds)
            For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
                TempColumSal = TempoSal.NewRow
                ' SOLIAL_TARJETA becomes the article code of the issue line.
                TempColumSal("INV_CODIGO") = ds.Tables(0).Rows(i)("SOLIAL_TARJETA").ToString
                TempColumSal("INV_NOMBRE") = ds.Tables(0).Rows(i)("INV_NOMBRE").ToString
                TempColumSal("UNI_NOMBRE") = ds.Tables(0).Rows(i)("UNI_NOMBRE").ToString
                TempColumSal("SAL_CANTIDAD") = NZ(ds.Tables(0).Rows(i)("SOLIAL_CANTIDAD"), 0)
                TempoSal.Rows.Add(TempColumSal)
            Next
        Catch ex As Exception
            ' On an error the message is shown, and lines added before it stay in the grid.
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub LoadDatos()
        Try
            Dim da As New OracleDataAdapter("SELECT * FROM SAL_SALIDAS WHERE CIA_CODIGO=:cia AND SAL_NUMERO=:numero", cnn)
            da.SelectCommand.Parameters.AddWithValue("cia", If(m_CompaniaNet.Codigo, ""))
            ' The number comes from the text box, which Load filled from m_ModificaNro; "007"
            ' converts to 7.
            da.SelectCommand.Parameters.AddWithValue("numero", CInt(NZ(txtNroSalida.Text.Trim, 0)))
            Dim ds As New DataSet
            da.Fill(ds)
            ' Only an exact single match fills the form; otherwise the fields and the grid stay
            ' empty.
            If ds.Tables(0).Rows.Count = 1 Then
                Dim row As DataRow = ds.Tables(0).Rows(0)
                ' A null date keeps the picker's current value.
                If Not IsDBNull(row("SAL_FECHA")) Then dtpFecha.Value = CDate(row("SAL_FECHA"))
                txtNroDocumento.Text = NSV(row("SAL_FACTURA"), "")
                txtLote.Text = NSV(row("SAL_GUIA"), "")
                txtCodSolicitante.Text = NSV(row("SAL_SOLICITANTE"), "")
                ' Names aren't stored on the header. Each one is looked up from its code, and an
                ' unknown code leaves the name blank.
                txtNomSolicitante.Text = ObtenerNombre("SELECT SOLIAL_NOMBRE FROM INV_SOLIALMACEN WHERE CIA_CODIGO=:cia AND SOLIAL_CODIGO=:codigo", txtCodSolicitante.Text.Trim, True)
                txtCodTipoMovi.Text = NSV(row("TIP_CODIGO"), "")
                txtNomMovi.Text = ObtenerNombre("SELECT TIP_DESCRIPCION FROM INV_TIPOMOVINVENTARIO WHERE TIP_CODIGO=:codigo", txtCodTipoMovi.Text.Trim, False)
                txtCodBodega.Text = NSV(row("BOD_BODEGA"), "")
                txtNomBodega.Text = ObtenerNombre("SELECT BOD_NOMBRE FROM BOD_BODEGAS WHERE CIA_CODIGO=:cia AND BOD_BODEGA=:codigo", txtCodBodega.Text.Trim, True)
                txtTipoCambio.Text = NSV(row("SAL_TIPOCAMBIO"), "")
                txtObservacion.Text = NSV(row("SAL_OBSERVACION"), "")
                ' The lines are read only after the header is found.
                LoadDetalle()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub LoadDetalle()
        ' Same LEFT JOIN shape as LoadDetalleSolicitud, so grid rows look alike whichever source
        ' filled them; lines come in SAL_CONSECUTIVO order.
        Dim da As New OracleDataAdapter("SELECT A.INV_CODIGO,B.INV_NOMBRE,C.UNI_NOMBRE,A.SAL_CANTIDAD FROM SAL_DETALLE A " & _
            "LEFT JOIN INV_INVENTARIO B ON A.CIA_CODIGO=B.CIA_CODIGO AND A.INV_CODIGO=B.INV_CODIGO " & _
            "LEFT JOIN UNI_MEDIDA C ON B.CIA_CODIGO=C.CIA_CODIGO AND B.UNI_CODIGO=C.UNI_CODIGO " & _
            "WHERE A.CIA_CODIGO=:cia AND A.SAL_NUMERO=:numero ORDER BY A.SAL_CONSECUTIVO", cnn)
        da.SelectCommand.Parameters.AddWithValue("cia", If(m_CompaniaNet.Codigo, ""))
        da.SelectCommand.Parameters.AddWithValue("numero", CInt(NZ(txtNroSalida.Text.Trim, 0)))
        Dim ds As New DataSet
        da.Fill(ds)
        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
            TempColumSal = TempoSal.NewRow
            TempColumSal("INV_CODIGO") = ds.Tables(0).Rows(i)("INV_CODIGO").ToString
            TempColumSal("INV_NOMBRE") = ds.Tables(0).Rows(i)("INV_NOMBRE").ToString
            TempColumSal("UNI_NOMBRE") = ds.Tables(0).Rows(i)("UNI_NOMBRE").ToString
            TempColumSal("SAL_CANTIDAD") = NZ(ds.Tables(0).Rows(i)("SAL_CANTIDAD"), 0)
            TempoSal.Rows.Add(TempColumSal)
        Next
    End Sub

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        If ValidaObligatorio.Valida(Me) = 1 Then
            Msgx.Mensaje("Verifique los Campos con X")
            Exit Sub
        End If
        ' Counts only the lines that would be written: rows not marked deleted and with a
        ' non-blank code, the same filter GuardarDetalle applies. A grid holding only empty rows
        ' is therefore refused here.
        Dim Lineas As Integer = 0
        For Each fila As DataRow In TempoSal.Rows
            If fila.RowState <> DataRowState.Deleted AndAlso fila("INV_CODIGO").ToString.Trim <> "" Then Lineas += 1
        Next
        If Lineas = 0 Then
            Msgx.Mensaje("No hay ningun registro en el detalle")
            Exit Sub
        End If

        Dim Cia As String = If(m_CompaniaNet.Codigo, "")
        Dim Usuario As String = If(m_ConeccionNet.CodigoUsuario, "")
        Try
            Dim Existe As Boolean
            ' The number is checked again at save time, so the header becomes an UPDATE only when
            ' the row really exists.
            Dim da As New OracleDataAdapter("SELECT SAL_NUMERO FROM SAL_SALIDAS WHERE CIA_CODIGO=:cia AND SAL_NUMERO=:numero", cnn)
            da.SelectCommand.Parameters.AddWithValue("cia", Cia)
            da.SelectCommand.Parameters.AddWithValue("numero", CInt(NZ(txtNroSalida.Text.Trim, 0)))
            Dim ds As New DataSet
            da.Fill(ds)
            Existe = ds.Tables(0).Rows.Count > 0
            ' A new issue whose proposed number was taken meanwhile gets the next free one.
            If Existe And m_NuevoModifica <> "E" Then
                txtNroSalida.Text = ProximoNumero().ToString.PadLeft(3, "0"c)
                ' Clearing Existe sends the renumbered issue down the INSERT path and tells
                ' GuardarDetalle not to delete any lines.
                Existe = False
            End If
            Dim Numero As Integer = CInt(NZ(txtNroSalida.Text.Trim, 0))

            ' An edit whose issue no longer exists also arrives here with Existe False and is
            ' inserted again under the same number.
            Dim cmd As OracleCommand
            If Existe Then
                cmd = New OracleCommand("UPDATE SAL_SALIDAS SET SAL_FACTURA=:factura,SAL_GUIA=:guia,SAL_SOLICITANTE=:solicitante,BOD_BODEGA=:bodega,SAL_FECHA=:fecha," & _
                    "SAL_OBSERVACION=:observacion,SAL_TIPOCAMBIO=:tipocambio,TIP_CODIGO=:tipo,USR_FECHA_MODIFICACION=SYSDATE,USR_USUARIO_MODIFICACION=:usuario " & _
                    "WHERE CIA_CODIGO=:cia AND SAL_NUMERO=:numero", cnn)
            Else
                cmd = New OracleCommand("INSERT INTO SAL_SALIDAS (CIA_CODIGO,SAL_NUMERO,SAL_FACTURA,SAL_GUIA,SAL_SOLICITANTE,BOD_BODEGA,SAL_FECHA,SAL_OBSERVACION,SAL_TIPOCAMBIO,TIP_CODIGO," & _
                    "USR_FECHA_INCLUSION,USR_USUARIO_INCLUSION) VALUES (:cia,:numero,:factura,:guia,:solicitante,:bodega,:fecha,:observacion,:tipocambio,:tipo,SYSDATE,:usuario)", cnn)
            End If
            ' Both statements name all eleven parameters, so one parameter set serves either of
            ' them; they are matched by name, not by the order they are added.
            cmd.Parameters.AddWithValue("factura", txtNroDocumento.Text.Trim)
            cmd.Parameters.AddWithValue("guia", txtLote.Text.Trim)
            cmd.Parameters.AddWithValue("solicitante", txtCodSolicitante.Text.Trim)
            cmd.Parameters.AddWithValue("bodega", txtCodBodega.Text.Trim)
            ' .Date drops the time of day from the picker value.
            cmd.Parameters.AddWithValue("fecha", dtpFecha.Value.Date)
            cmd.Parameters.AddWithValue("observacion", txtObservacion.Text.Trim)
            cmd.Parameters.AddWithValue("tipocambio", NZ(txtTipoCambio.Text.Trim, 0))
            cmd.Parameters.AddWithValue("tipo", txtCodTipoMovi.Text.Trim)
            cmd.Parameters.AddWithValue("usuario", Usuario)
            cmd.Parameters.AddWithValue("cia", Cia)
            cmd.Parameters.AddWithValue("numero", Numero)

            ' Opened here and left open for GuardarDetalle, which issues its commands without
            ' opening the connection.
            cnn.Open()
            ' Lines are written only when the header statement touched exactly one row. With
            ' Existe True, GuardarDetalle first deletes the old lines.
            If cmd.ExecuteNonQuery() = 1 Then
                If GuardarDetalle(Numero, Existe) Then
                    If Existe Then
                        Msgx.Mensaje("Registro Actualizado Exitosamente")
                    Else
                        Msgx.Mensaje("Registro Guardado Exitosamente")
                    End If
                Else
                    Msgx.Mensaje("Error al Guardar el Registro")
                End If
            Else
                Msgx.Mensaje("Error al Guardar el Registro")
            End If
            cnn.Close()
            ' The form closes after either outcome message; only an exception keeps it open.
            Me.Dispose()
        Catch ex As Exception
            ' An error after cnn.Open would otherwise leave the connection open.
            If cnn.State = ConnectionState.Open Then cnn.Close()
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the grid lines of the issue; an edited issue first loses its old lines. Runs on the
    ''' open connection of btnGuardar_Click.
    ''' </summary>
    Function GuardarDetalle(ByVal Numero As Integer, ByVal Reemplaza As Boolean) As Boolean
        Dim Cia As String = If(m_CompaniaNet.Codigo, "")
        Try
            If Reemplaza Then
                ' Old lines are removed before the grid's lines are inserted, so an edit replaces
                ' the detail instead of merging with it.
                Dim cmdDel As New OracleCommand("DELETE FROM SAL_DETALLE WHERE CIA_CODIGO=:cia AND SAL_NUMERO=:numero", cnn)
                cmdDel.Parameters.AddWithValue("cia", Cia)
                cmdDel.Parameters.AddWithValue("numero", Numero)
                cmdDel.ExecuteNonQuery()
            End If
            ' SAL_CONSECUTIVO runs across the company's lines, as in the other issue forms.
            Dim da As New OracleDataAdapter("SELECT MAX(SAL_CONSECUTIVO) FROM SAL_DETALLE WHERE CIA_CODIGO=:cia", cnn)
            da.SelectCommand.Parameters.AddWithValue("cia", Cia)
            Dim ds As New DataSet
            da.Fill(ds)
            ' Numbering continues from the current maximum: with 120 stored and three valid grid
            ' rows, the rows get 121, 122 and 123.
            Dim Consecutivo As Integer = CInt(NZ(ds.Tables(0).Rows(0)(0), 0))

            For Each fila As DataRow In TempoSal.Rows
                ' Deleted rows and blank-code rows are skipped before Consecutivo advances, so the
                ' numbers stay consecutive.
                If fila.RowState = DataRowState.Deleted Then Continue For
                If fila("INV_CODIGO").ToString.Trim = "" Then Continue For
                Consecutivo += 1
                ' Cost and total are written as 0; only the code and the quantity come from the
                ' grid.
                Dim cmd As New OracleCommand("INSERT INTO SAL_DETALLE (CIA_CODIGO,SAL_NUMERO,INV_CODIGO,SAL_CANTIDAD,SAL_COSTO,SAL_TOTAL,SAL_CONSECUTIVO) " & _
                    "VALUES (:cia,:numero,:codigo,:cantidad,0,0,:consecutivo)", cnn)
                cmd.Parameters.AddWithValue("cia", Cia)
                cmd.Parameters.AddWithValue("numero", Numero)
                cmd.Parameters.AddWithValue("codigo", fila("INV_CODIGO").ToString.Trim)
                cmd.Parameters.AddWithValue("cantidad", NZ(fila("SAL_CANTIDAD"), 0))
                cmd.Parameters.AddWithValue("consecutivo", Consecutivo)
                cmd.ExecuteNonQuery()
            Next
            ' True means every remaining grid row was inserted.
            Return True
        Catch ex As Exception
            ' Any error becomes False, and the caller shows its own message instead of the
            ' exception text.
            Return False
        End Try
    End Function

    Private Sub toolAdicionar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolAdicionar.Click
        ' Adds an empty row. It counts toward the save only once an article code is set, either
        ' through the editor button or by typing.
        TempoSal.Rows.Add()
    End Sub

    Private Sub toolEliminarFila_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolEliminarFila.Click
        ' GetDataRow gives Nothing when no data row is focused, and then nothing is removed.
        Dim fila As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        If fila IsNot Nothing Then TempoSal.Rows.Remove(fila)
    End Sub

    Private Sub Editor_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles Editor.ButtonClick
        ' The row handle is taken before the search opens, so the chosen article goes to the row
        ' whose button was pressed.
        Dim index As Integer = GridView1.FocusedRowHandle
        Dim F As New frmBuscarArticulo
        F.m_Tablas = "VIS_CONSUL_UNIMEDIDA1"
        F.m_Condicion = ""
        F.m_Columnas = "INV_CODIGO,COMPLETO,UNI_NOMBRE,INV_PRECIO, INV_DISPONIBLE,MAR_NOMBRE,MOD_NOMBRE,OTR_NOMBRE,COL_NOMBRE,TAL_NOMBRE"
        F.ShowDialog()
        Try
            If F.Cancelo = False Then
                Dim Valores As ArrayList = F.ObtenerValorRetorno()
                ' Writing through the view updates the bound TempoSal row; the quantity cell is
                ' left for the user.
                GridView1.SetRowCellValue(index, "INV_CODIGO", Valores(0))
                GridView1.SetRowCellValue(index, "INV_NOMBRE", Valores(1))
                GridView1.SetRowCellValue(index, "UNI_NOMBRE", Valores(2))
            End If
        Catch ex As Exception
            ' No article was focused when the search closed.
        End Try
        F.Dispose()
    End Sub
End Class
