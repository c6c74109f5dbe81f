' Form for adding or editing an operator record in OPE_OPERARIO for the current company. The
' caller sets NuevoModifica ("N" for new, "E" for edit) and ModificaNro before the form loads.
' Load then either proposes the next code or fills the fields through LoadDatos. Save looks up the
' code. One matching row leads to an UPDATE, and any other count leads to an INSERT. Both paths
' validate required fields first, then clear and dispose the form on success.
Imports Variables
Imports clsOtros.ClassOtros

Public Class frmAddOperario
    Dim ProxConsecutivo As New Cdatos.ClsProxConsecutivo
    Dim ValidaObligatorio As New Controles.clsValidaObligatorio
    Dim objCdatos As New Cdatos.clsAltasBajas
    ''' <summary>
    ''' Mode flag, read only in Load. Any value other than "N" or "E" leaves the fields empty and
    ''' the code box enabled.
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
    ''' Doubles single quotes so the value can sit inside a quoted SQL literal, e.g. O'Neil becomes
    ''' O''Neil.
    ''' </summary>
    Private Function SqlTexto(ByVal valor As String) As String
        Return Replace(valor, "'", "''")
    End Function

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Dim NroFilas As Integer = 0
        Dim RsDato As New DataSet
        Dim Mensaje As String

        ' All three statements are built up front from the current textbox values. UPDATE stores
        ' the name untrimmed, while INSERT trims it.
        Dim updateRegistro As String = "UPDATE OPE_OPERARIO SET " & _
            "OPE_NOMBRE='" & SqlTexto(txtNombre.Text) & "'," & _
            "USR_FECHA_MODIFICACION=SYSDATE," & _
            "USR_USUARIO_MODIFICACION='" & m_ConeccionNet.CodigoUsuario & "'" & _
            " WHERE OPE_CIA_CODIGO='" & m_CompaniaNet.Codigo & "' AND OPE_COD_OPERARIO='" & SqlTexto(txtCodigo.Text.Trim) & "'"

        Dim insertRegistro As String = "INSERT INTO OPE_OPERARIO" & _
        " ( OPE_CIA_CODIGO, OPE_COD_OPERARIO, OPE_NOMBRE, USR_FECHA_INCLUSION,USR_USUARIO_INCLUSION )" & _
        " VALUES ('" & _
        m_CompaniaNet.Codigo & "','" & _
        SqlTexto(txtCodigo.Text.Trim) & "','" & _
        SqlTexto(txtNombre.Text.Trim) & "',SYSDATE,'" & _
        m_ConeccionNet.CodigoUsuario & "')"

        Dim strSql As String = "SELECT OPE_COD_OPERARIO FROM OPE_OPERARIO WHERE OPE_CIA_CODIGO='" & _
        m_CompaniaNet.Codigo & "' AND OPE_COD_OPERARIO='" & SqlTexto(txtCodigo.Text.Trim) & "'"

        Try
            RsDato = objCdatos.Consultar(strSql, 4)
            ' Exactly one row means the code already exists for this company, so the record is
            ' updated. Zero rows, or several, fall through to insert.
            If RsDato.Tables(0).Rows.Count = 1 Then
                ' A return of 1 from Valida means required fields are missing. This branch shows a
                ' message, while the insert branch exits silently.
                If ValidaObligatorio.Valida(Me) = 1 Then
                    Msgx.Mensaje("Verifique los Campos con X")
                Else
                    ' Only a return value of exactly 1 counts as success.
                    If objCdatos.Actualizar(updateRegistro, 4) = 1 Then
                        Msgx.Mensaje("Registro Actualizado Exitosamente")
                        OBJ.LIMPIA(Me)
                        Me.Dispose()
                    Else
                        Msgx.Mensaje("Error al Actualizar el Registro")
                    End If
                End If
            Else
                If ValidaObligatorio.Valida(Me) = 1 Then
                    Exit Sub
                Else
                    If objCdatos.Guardar(insertRegistro, 4) = 1 Then
                        Msgx.Mensaje("Registro Guardado Exitosamente")
                        OBJ.LIMPIA(Me)
                        Me.Dispose()
                    Else
                        Msgx.Mensaje("Error al Guardar el Registro")
                    End If
                End If
            End If


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Dispose()
    End Sub

    Private Sub frmAddOperario_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strSql As String

        ' Next code is the company's highest code plus one with "00" prefixed, e.g. highest 12
        ' gives 13 and shows "0013". The box is disabled so this value is what gets saved.
        If m_NuevoModifica = "N" Then
            strSql = "SELECT MAX(OPE_COD_OPERARIO)+1 FROM OPE_OPERARIO WHERE OPE_CIA_CODIGO='" & m_CompaniaNet.Codigo & "'"
            txtCodigo.Text = "00" & ProxConsecutivo.generarCOD(strSql)
            dtpFecha.Text = Date.Now
            txtCodigo.Enabled = False

        ElseIf m_NuevoModifica = "E" Then
            ' The code must be in the textbox before LoadDatos, because LoadDatos queries by the
            ' textbox value.
            txtCodigo.Text = ModificaNro
            txtCodigo.Enabled = False
            LoadDatos()
        End If
    End Sub

    Private Sub LoadDatos()
        Dim strSql As String
        Dim RsDato As New DataSet
        Try
            strSql = "SELECT * " & _
                        " FROM  OPE_OPERARIO" & _
                        " WHERE OPE_CIA_CODIGO='" & m_CompaniaNet.Codigo & "' AND OPE_COD_OPERARIO='" & SqlTexto(txtCodigo.Text.Trim) & "'"
            RsDato = New DataSet
            RsDato = objCdatos.Consultar(strSql, 4)
            ' Fields are filled only when exactly one row matches. Otherwise they keep their
            ' current contents.
            If RsDato.Tables(0).Rows.Count = 1 Then
                txtCodigo.Text = NSV(RsDato.Tables(0).Rows(0)("OPE_COD_OPERARIO"), "")
                txtNombre.Text = NSV(RsDato.Tables(0).Rows(0)("OPE_NOMBRE"), "")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
