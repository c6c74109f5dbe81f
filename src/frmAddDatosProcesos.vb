' Records one production-process tracking entry in PRO_SEGPROCESOS for the current company. On
' load it proposes the next entry number, copies the values the caller set through the properties
' into text boxes, and binds the operator, machine and process combos to lookups filtered by
' company. On accept it checks whether the entry number already exists: if so it updates only the
' order number, otherwise it inserts a full row built from the form fields. Callers must set the
' properties before showing the form, because Load reads their backing fields only once.
Imports clsOtros
Public Class frmAddDatosProcesos

    ''' <summary>
    ''' Used only in Load to compute the proposed entry number.
    ''' </summary>
    Dim ProxConsecutivo As New Cdatos.ClsProxConsecutivo
    ''' <summary>
    ''' Valida returns 1 when required fields on this form are not filled.
    ''' </summary>
    Dim ValidaObligatorio As New Controles.clsValidaObligatorio
    ''' <summary>
    ''' Runs every query and statement this form issues.
    ''' </summary>
    Dim objCdatos As New Cdatos.clsAltasBajas

    Public m_NuevoModifica As String = ""
    Public Property NuevoModifica() As String
        Get
            NuevoModifica = m_NuevoModifica
        End Get
        Set(ByVal Value As String)
            m_NuevoModifica = Value
        End Set
    End Property

    ''' <summary>
    ''' Copied into txtCodigo on load and inserted as PRO_CODIGO.
    ''' </summary>
    Public m_ModificaNro As String = ""
    Public Property ModificaNro() As String
        Get
            ModificaNro = m_ModificaNro
        End Get
        Set(ByVal Value As String)
            m_ModificaNro = Value
        End Set
    End Property

    ''' <summary>
    ''' Only displayed in txtNombre; it is not written by either save path.
    ''' </summary>
    Public m_NomProducto As String = ""
    Public Property NomProducto() As String
        Get
            NomProducto = m_NomProducto
        End Get
        Set(ByVal Value As String)
            m_NomProducto = Value
        End Set
    End Property

    ''' <summary>
    ''' Copied into txtNroOrden, which both save paths write as PRO_NUMERO.
    ''' </summary>
    Public m_NroOrden As String = ""
    Public Property NroOrden() As String
        Get
            NroOrden = m_NroOrden
        End Get
        Set(ByVal Value As String)
            m_NroOrden = Value
        End Set
    End Property
    Private Sub frmAddDatosProcesos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' MAX+1 is scoped to the company, so numbering runs per company; with a highest PRO_NRO of
        ' 41 the form proposes 42.
        Dim Sql As String = "SELECT MAX(PRO_NRO)+1 FROM PRO_SEGPROCESOS WHERE CIA_CODIGO='" & ClassOtros.m_CompaniaNet.Codigo & "'"
        txtNroPro.Text = ProxConsecutivo.generarCOD(Sql)
        txtCodigo.Text = m_ModificaNro
        txtNombre.Text = m_NomProducto
        txtNroOrden.Text = m_NroOrden
        Call LoadOperarios()
        Call LoadMaquinas()
        Call LoadProcesos()
    End Sub
    Private Sub LoadOperarios()
        Try
            Dim Sql As String = "SELECT OPE_COD_OPERARIO,OPE_NOMBRE FROM OPE_OPERARIO WHERE OPE_CIA_CODIGO='" & ClassOtros.m_CompaniaNet.Codigo & "'"
            Dim ds As New DataSet
            ds = objCdatos.Consultar(Sql, 4)

            ' Display and value members are set before the data source so the combo binds with
            ' them; EditValue later yields the code column, not the name.
            cboOperario.Properties.DisplayMember = "OPE_NOMBRE"
            cboOperario.Properties.ValueMember = "OPE_COD_OPERARIO"
            cboOperario.Properties.DataSource = ds.Tables(0)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub LoadMaquinas()
        Try
            Dim Sql As String = "SELECT MAQ_COD_MAQUINA,MAQ_NOMBRE FROM MAQ_PRODUCCION WHERE MAQ_CIA_CODIGO='" & ClassOtros.m_CompaniaNet.Codigo & "'"
            Dim ds As New DataSet
            ds = objCdatos.Consultar(Sql, 4)

            cboMaquina.Properties.DisplayMember = "MAQ_NOMBRE"
            cboMaquina.Properties.ValueMember = "MAQ_COD_MAQUINA"
            cboMaquina.Properties.DataSource = ds.Tables(0)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub LoadProcesos()
        Try
            Dim Sql As String = "SELECT PRO_CODIGO,PRO_NOMBRE FROM PRO_PROCESOS WHERE CIA_CODIGO='" & ClassOtros.m_CompaniaNet.Codigo & "'"
            Dim ds As New DataSet
            ds = objCdatos.Consultar(Sql, 4)

            cboProcesos.Properties.DisplayMember = "PRO_NOMBRE"
            cboProcesos.Properties.ValueMember = "PRO_CODIGO"
            cboProcesos.Properties.DataSource = ds.Tables(0)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnCancelarPan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelarPan.Click
        Me.Dispose()
    End Sub

    Private Sub btnAceptarPan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptarPan.Click
        Dim n As Integer = 0
        Dim TurnoVar As String
        Dim Sql As String ' Variable de tipo String que contendra la Inserccion o Modificacion de Datos
        Dim SqlSelect As String 'Variable de tipo String que contendra la consuta SQL
        Dim par As Object 'Variable de tipo Objeto que conte el Ds<<Dataset>>
        Dim Ds As New DataSet
        ' Radio index 0, 1 and 2 map to turn codes M, T and N stored in TURNO.
        Select Case opcTurno.SelectedIndex
            Case 0
                TurnoVar = "M"
            Case 1
                TurnoVar = "T"
            Case 2
                TurnoVar = "N"
        End Select
        Try
            ' The update path writes only the order number and modification audit fields; every
            ' other field edited on the form is ignored when the entry already exists.
            Dim SqlUpdate As String = "UPDATE PRO_SEGPROCESOS SET PRO_NUMERO=" & NumeroSql(txtNroOrden.Text.Trim) & ",USR_FECHA_MODIFICACION=SYSDATE,USR_USUARIO_MODIFICACION='" & ClassOtros.m_ConeccionNet.CodigoUsuario & "' WHERE PRO_NRO=" & NumeroSql(txtNroPro.Text.Trim) & " AND CIA_CODIGO='" & ClassOtros.m_CompaniaNet.Codigo & "'"
            ' Text values have single quotes doubled so that a value such as 2'B stays inside its
            ' SQL literal; numeric values go through NumeroSql unquoted, and SYSDATE stamps the
            ' server time.
            Sql = "INSERT INTO PRO_SEGPROCESOS ( CIA_CODIGO, PRO_NUMERO, PRO_CODIGO, FECHAINI," & _
            "HORAINI,FECHAFIN,HORAFIN, TURNO,COLORES,COD_MAQUINA,COD_OPERARIO,BUENAS," & _
            "MALAS,SIG_PROCESO,CANTPAQ,UNDXPAQ,TOTALUND,UNDEXE,OBS,PRO_NRO, USR_FECHA_INCLUSION," & _
            "USR_USUARIO_INCLUSION ) " & _
            " VALUES ('" & ClassOtros.m_CompaniaNet.Codigo & "'," & NumeroSql(txtNroOrden.Text.Trim) & "," & NumeroSql(txtCodigo.Text.Trim) & ",'" & _
            dtpFechaIni.Text.Replace("'", "''") & "','" & Variables.NSV(txtHoraIni.Text.Trim, "").Replace("'", "''") & "','" & _
            dtpFechaFin.Text.Replace("'", "''") & "','" & Variables.NSV(txtHoraFin.Text, "").Replace("'", "''") & "','" & _
            TurnoVar & "'," & NumeroSql(Variables.NZ(txtColores.Text, 0)) & ",'" & Variables.NSV(cboMaquina.EditValue, "").Replace("'", "''") & "','" & _
            Variables.NSV(cboOperario.EditValue, "").Replace("'", "''") & "'," & NumeroSql(Variables.NZ(txtBuenas.Text.Trim, 0)) & "," & _
            NumeroSql(Variables.NZ(txtMalas.Text.Trim, 0)) & "," & NumeroSql(Variables.NZ(cboProcesos.EditValue, 0)) & "," & NumeroSql(Variables.NZ(txtCantPaq.Text.Trim, 0)) & "," & _
            NumeroSql(Variables.NZ(txtUndPaq.Text.Trim, 0)) & "," & NumeroSql(Variables.NZ(txtTotalUnd.Text.Trim, 0)) & "," & _
            NumeroSql(Variables.NZ(txtUndExe.Text.Trim, 0)) & ",'" & Variables.NSV(txtObs.Text, "").Replace("'", "''") & "'," & _
            NumeroSql(txtNroPro.Text.Trim) & ",SYSDATE,'" & ClassOtros.m_ConeccionNet.CodigoUsuario & "')"
            SqlSelect = "SELECT PRO_NRO FROM PRO_SEGPROCESOS WHERE PRO_NRO=" & NumeroSql(txtNroPro.Text.Trim) & _
            " AND CIA_CODIGO='" & ClassOtros.m_CompaniaNet.Codigo & "'"
            par = objCdatos.Consultar(SqlSelect, 4)
            Ds = par
            ' Exactly one matching row selects the update path; zero rows, or more than one, fall
            ' through to the insert.
            If Ds.Tables(0).Rows.Count = 1 Then 'Si el Dataset trajo un registro 
                ' On this path a validation failure is reported to the user, whereas the insert
                ' path returns without a message.
                If ValidaObligatorio.Valida(Me) = 1 Then
                    Variables.Msgx.Mensaje("Verifique los Campos con X")
                    Exit Sub
                Else
                    ' n is the affected-row count; only 1 is treated as success.
                    n = objCdatos.Actualizar(SqlUpdate, 4)
                    If n = 1 Then
                        'Permite Saber si un Registro ha sido guardado correctamente
                        Variables.Msgx.Mensaje("Registro Actualizado Exitosamente")
                        ' Clears the controls before the form is disposed below.
                        Variables.OBJ.LIMPIA(Me)
                    Else
                        Variables.Msgx.Mensaje("Error al Actualizar el Registro")
                        Exit Sub
                    End If
                End If
            Else 'Si el Dataset trajo Vacio
                ' On either path a validation failure returns, skipping Dispose, so the form stays open.
                If ValidaObligatorio.Valida(Me) = 1 Then
                    Exit Sub
                Else 'Realizado Exitosamente
                    ' Guardar executes the INSERT built above, using the PRO_NRO proposed on load.
                    n = objCdatos.Guardar(Sql, 4)
                    If n = 1 Then
                        'Permite Saber si un Registro ha sido guardado correctamente
                        Variables.Msgx.Mensaje("Registro Guardado Exitosamente")
                        Variables.OBJ.LIMPIA(Me)
                    Else
                        Variables.Msgx.Mensaje("Error al Guardar el Registro")
                        Exit Sub
                    End If
                End If
            End If
            ' Runs only after a successful save on either path.
            Me.Dispose()
        Catch ex As Exception
            ' Conversion errors land here too: an empty txtNroOrden makes NumeroSql throw before
            ' any statement runs, so nothing is saved and the form stays open.
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Convert.ToDecimal parses strings with the current culture, and the invariant output always
    ''' uses a dot, so "12,5" under a comma-decimal culture becomes "12.5" in the SQL.
    ''' </summary>
    Private Function NumeroSql(ByVal valor As Object) As String
        Return Convert.ToDecimal(valor).ToString(System.Globalization.CultureInfo.InvariantCulture)
    End Function
End Class
