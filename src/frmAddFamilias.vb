''' <summary>
''' Adds or edits one row of FAM_FAMILIAS. Callers set NuevoModifica ("N" for new, "E" for edit)
''' and, for edits, ModificaNro before the form loads, because Load reads them once to unlock the
''' code box or to lock it and fill the fields through LoadDatos. Saving looks the code up first,
''' then runs an update or an insert stamped with SYSDATE and the current user's code, clears the
''' form and closes it.
''' </summary>
Public Class frmAddFamilias
    Dim ProxConsecutivo As New Cdatos.ClsProxConsecutivo
    Dim ValidaObligatorio As New Controles.clsValidaObligatorio
    Dim objCdatos As New Cdatos.clsAltasBajas
    ''' <summary>
    ''' Any value other than "N" or "E" leaves the code box in its designer state and loads nothing.
    ''' </summary>
    Public m_NuevoModifica As String = ""
    Public m_ModificaNro As String = ""

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Dim lint As Integer = 0
        Dim lcsql As String
        Dim lcsqlU As String
        Dim dataset As New DataSet
        Dim lcsqlbusca As String
        ' Doubling each single quote keeps the typed text inside its SQL literal. The update trims
        ' only the code, while the insert trims both code and name.
        lcsqlU = "UPDATE FAM_FAMILIAS SET FAM_NOMBRE='" & txtNombre.Text.Replace("'", "''") & "',USR_FECHA_MODIFICACION=SYSDATE,USR_USUARIO_MODIFICACION='" & clsOtros.ClassOtros.m_ConeccionNet.CodigoUsuario & "' WHERE FAM_CODIGO='" & txtCodigo.Text.Trim.Replace("'", "''") & "'"
        lcsql = "INSERT INTO FAM_FAMILIAS ( FAM_CODIGO, FAM_NOMBRE, USR_FECHA_INCLUSION,USR_USUARIO_INCLUSION ) VALUES " & _
        "('" & txtCodigo.Text.Trim.Replace("'", "''") & "','" & txtNombre.Text.Trim.Replace("'", "''") & "',SYSDATE,'" & clsOtros.ClassOtros.m_ConeccionNet.CodigoUsuario & "')"
        lcsqlbusca = "SELECT FAM_CODIGO FROM FAM_FAMILIAS WHERE FAM_CODIGO='" & txtCodigo.Text.Trim.Replace("'", "''") & "'"
        Try
            ' The lookup uses the same trimmed code as both statements, so its match decides which
            ' of them runs.
            dataset = objCdatos.Consultar(lcsqlbusca, 4)
            ' Insert or update is chosen by whether the code already exists; a new entry with an
            ' existing code is refused. Zero or several matches take the insert path.
            If dataset.Tables(0).Rows.Count = 1 Then
                If m_NuevoModifica = "N" Then
                    Msgx.Mensaje("El Codigo ya Existe")
                    Exit Sub
                End If
                ' A result of 1 stops the update and asks the user to check the fields marked with
                ' X.
                If ValidaObligatorio.Valida(Me) = 1 Then
                    Msgx.Mensaje("Verifique los Campos con X")
                    Exit Sub
                Else
                    lint = objCdatos.Actualizar(lcsqlU, 4)
                    ' Only a return of 1 counts as success. Any other value shows an error and
                    ' keeps the form open.
                    If lint = 1 Then
                        Msgx.Mensaje("Registro Actualizado Exitosamente")
                        OBJ.LIMPIA(Me)
                    Else
                        Msgx.Mensaje("Error al Actualizar el Registro")
                        Exit Sub
                    End If
                End If
            Else
                ' On the insert path a failed check exits silently, with no prompt.
                If ValidaObligatorio.Valida(Me) = 1 Then Exit Sub
                lint = objCdatos.Guardar(lcsql, 4)
                If lint = 1 Then
                    Msgx.Mensaje("Registro Guardado Exitosamente")
                    OBJ.LIMPIA(Me)
                Else
                    Msgx.Mensaje("Error al Guardar el Registro")
                    Exit Sub
                End If

            End If
            ' Reached only after a successful save; a failed check or save keeps the form open.
            Me.Dispose()
        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
    End Sub

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Dispose()
    End Sub

    Private Sub frmAddFamilias_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If m_NuevoModifica = "N" Then
            txtCodigo.Enabled = True
            dtpFecha.Text = CStr(Date.Now)
        ElseIf m_NuevoModifica = "E" Then
            ' The code is locked in edit mode so the update's WHERE clause keeps pointing at the
            ' row being edited.
            txtCodigo.Text = ModificaNro
            txtCodigo.Enabled = False
            LoadDatos()
        End If
    End Sub
    Private Sub LoadDatos()
        Dim lcsql As String
        Dim dataset As New DataSet
        Try
            lcsql = "SELECT * FROM  FAM_FAMILIAS WHERE FAM_CODIGO='" & txtCodigo.Text.Trim.Replace("'", "''") & "'"
            dataset = New DataSet
            dataset = objCdatos.Consultar(lcsql, 4)
            ' If the code is not found, the name stays empty and the code box keeps ModificaNro.
            If dataset.Tables(0).Rows.Count = 1 Then
                txtCodigo.Text = NSV(dataset.Tables(0).Rows(0)("FAM_CODIGO"), "")
                txtNombre.Text = NSV(dataset.Tables(0).Rows(0)("FAM_NOMBRE"), "")
            End If
        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' This property wraps the same field that Load reads, so it must be set before the form is
    ''' shown.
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
End Class
