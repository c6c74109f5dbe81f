''' <summary>
''' Form that adds or edits one machine row in MAQ_PRODUCCION for the current company. On load, the
''' mode in NuevoModifica decides the code: "N" fills it from a MAX+1 query and "E" shows
''' ModificaNro and loads that row's name, so callers must set both properties before the form
''' loads. Saving does not use the mode. It looks the code up and updates the name if one row
''' matches, or otherwise inserts a new row. It checks mandatory fields first and closes the form
''' only after a successful save.
''' </summary>
Public Class frmAddMaquina
    Dim ProxConsecutivo As New Cdatos.ClsProxConsecutivo
    Dim ValidaObligatorio As New Controles.clsValidaObligatorio
    Dim objCdatos As New Cdatos.clsAltasBajas
    ''' <summary>
    ''' Load acts only on "N" or "E"; any other value leaves the code empty and editable.
    ''' </summary>
    Public m_NuevoModifica As String = ""
    ''' <summary>
    ''' Used only in "E" mode, as the code whose row is loaded and later updated.
    ''' </summary>
    Public m_ModificaNro As String = ""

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

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Dim LnError As Integer = 0
        Dim CDat As New DataSet
        ' All three statements are built from the current text boxes before anything runs;
        ' doubling single quotes keeps a name like O'Brien inside its SQL literal.
        Dim strModificar As String = "UPDATE MAQ_PRODUCCION SET " & _
               "MAQ_NOMBRE='" & txtNombre.Text.Replace("'", "''") & "'" & _
               ",USR_FECHA_MODIFICACION=SYSDATE" & _
               ",USR_USUARIO_MODIFICACION='" & clsOtros.ClassOtros.m_ConeccionNet.CodigoUsuario & "'" & _
               " WHERE MAQ_CIA_CODIGO='" & clsOtros.ClassOtros.m_CompaniaNet.Codigo & "'" & _
               " AND MAQ_COD_MAQUINA='" & txtCodigo.Text.Trim.Replace("'", "''") & "'"

        Dim strInsertar As String = "INSERT INTO MAQ_PRODUCCION ( " & _
                   "MAQ_CIA_CODIGO," & _
                  " MAQ_COD_MAQUINA," & _
                   " MAQ_NOMBRE," & _
                  " USR_FECHA_INCLUSION," & _
                   "USR_USUARIO_INCLUSION )" & _
                   " VALUES ('" & clsOtros.ClassOtros.m_CompaniaNet.Codigo & "'" & _
                   ",'" & txtCodigo.Text.Trim.Replace("'", "''") & "'" & _
                   ",'" & txtNombre.Text.Trim.Replace("'", "''") & "'" & _
                    ",SYSDATE" & _
                    ",'" & clsOtros.ClassOtros.m_ConeccionNet.CodigoUsuario & "')"
        Dim strSelect As String = "SELECT MAQ_COD_MAQUINA FROM MAQ_PRODUCCION WHERE MAQ_CIA_CODIGO='" & clsOtros.ClassOtros.m_CompaniaNet.Codigo & "'" & _
               " AND MAQ_COD_MAQUINA='" & txtCodigo.Text.Trim.Replace("'", "''") & "'"

        Try
            ' Exactly one matching row means update; zero rows, or more than one, falls through to
            ' the insert branch.
            CDat = objCdatos.Consultar(strSelect, 4)
            If CDat.Tables(0).Rows.Count = 1 Then
                ' Valida returning 1 means a mandatory field failed, so nothing is written.
                If ValidaObligatorio.Valida(Me) = 1 Then
                    Msgx.Mensaje("Verifique los Campos con X")
                    Exit Sub
                Else
                    LnError = objCdatos.Actualizar(strModificar, 4)
                    ' Actualizar and Guardar count only a return of 1 as success; any other value
                    ' shows the error and keeps the form open.
                    If LnError = 1 Then
                        Msgx.Mensaje("Registro Actualizado Exitosamente")
                        OBJ.LIMPIA(Me)
                    Else
                        Msgx.Mensaje("Error al Actualizar el Registro")
                        Exit Sub
                    End If
                End If
            Else
                ' This branch exits without showing a message when validation fails.
                If ValidaObligatorio.Valida(Me) = 1 Then
                    Exit Sub
                End If
                LnError = objCdatos.Guardar(strInsertar, 4)
                If LnError = 1 Then
                    Msgx.Mensaje("Registro Guardado Exitosamente")
                    OBJ.LIMPIA(Me)
                Else
                    Msgx.Mensaje("Error al Guardar el Registro")
                    Exit Sub
                End If
            End If
            ' Reached after a save that succeeded; a branch that fails validation or its statement
            ' returns early and stays open, and an exception skips this too.
            Me.Dispose()
        Catch ex As Exception
            ' Any exception from the lookup or the write is shown as its message, and the form
            ' stays open.
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Dispose()
    End Sub

    Private Sub frmAddMaquina_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If m_NuevoModifica = "N" Then
            ' The next code is the company's highest code plus one and is prefixed with "00", so a
            ' returned "8" becomes "008".
            Dim m_consulta As String = "SELECT MAX(MAQ_COD_MAQUINA)+1 FROM MAQ_PRODUCCION WHERE MAQ_CIA_CODIGO='" & clsOtros.ClassOtros.m_CompaniaNet.Codigo & "'"
            txtCodigo.Text = "00" + ProxConsecutivo.generarCOD(m_consulta)
            ' The code is locked so the generated value is the one inserted.
            txtCodigo.Enabled = False
            dtpFecha.Text = Date.Now
        ElseIf m_NuevoModifica = "E" Then
            ' Locked so the WHERE clauses in LoadDatos and the update target the row being edited.
            txtCodigo.Text = ModificaNro
            txtCodigo.Enabled = False
            Call LoadDatos()
        End If
    End Sub
    Private Sub LoadDatos()
        Dim strSelect As String
        Dim CDat As New DataSet
        Try
            strSelect = "SELECT * FROM  MAQ_PRODUCCION WHERE MAQ_CIA_CODIGO='" & clsOtros.ClassOtros.m_CompaniaNet.Codigo & "'" & _
                               " AND MAQ_COD_MAQUINA='" & txtCodigo.Text.Trim.Replace("'", "''") & "'"
            CDat = New DataSet
            CDat = objCdatos.Consultar(strSelect, 4)
            ' The fields are filled only when exactly one row matches; otherwise the name stays
            ' blank and the code keeps ModificaNro.
            If CDat.Tables(0).Rows.Count = 1 Then
                txtCodigo.Text = NSV(CDat.Tables(0).Rows(0)("MAQ_COD_MAQUINA"), "")
                txtNombre.Text = NSV(CDat.Tables(0).Rows(0)("MAQ_NOMBRE"), "")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
