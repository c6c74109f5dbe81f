Imports Controles
Imports Cdatos
Imports DevExpress.XtraEditors


''' <summary>
''' Adds or edits one row of TIP_MODELO through a form with code and name fields. On load, mode "N"
''' proposes the next code and mode "E" loads the row whose code was passed in. The code field is
''' disabled in both modes. Saving looks the code up first: an existing row is updated, and
''' otherwise a new row is inserted. Both paths run the required-field check before writing, then
''' clear and close the form on success. NuevoModifica and ModificaNro must be set before the form
''' loads, because Load reads their backing fields.
''' </summary>
Public Class frmAddModelo

    Private ProxConsecutivo As New ClsProxConsecutivo
    Private ValidaObligatorio As New clsValidaObligatorio
    Private objCdatos As New clsAltasBajas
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

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click

        Dim result As Integer = 0
        Dim dataset As New DataSet
        Dim Sql As String = ""
        ' Both statements are built before knowing which one will run. Single quotes in the name
        ' are doubled, and the code is placed unquoted, so it must be numeric text. The name is
        ' trimmed only in the insert.
        Sql = "UPDATE TIP_MODELO SET MOD_NOMBRE='" & txtNombre.Text.Replace("'", "''") & "',USR_FECHA_MODIFICACION=SYSDATE,USR_USUARIO_MODIFICACION='" & clsOtros.ClassOtros.m_ConeccionNet.CodigoUsuario & "' WHERE MOD_CODIGO=" & txtCodigo.Text.Trim & ""
        Dim Sql2 As String = ""
        Sql2 = "INSERT INTO TIP_MODELO ( MOD_CODIGO, MOD_NOMBRE, USR_FECHA_INCLUSION,USR_USUARIO_INCLUSION ) VALUES (" & txtCodigo.Text.Trim & ",'" & txtNombre.Text.Trim.Replace("'", "''") & "',SYSDATE,'" & clsOtros.ClassOtros.m_ConeccionNet.CodigoUsuario & "')"
        Dim Validacion As String = "SELECT MOD_CODIGO FROM TIP_MODELO WHERE MOD_CODIGO=" + txtCodigo.Text.Trim + ""
        Try
            dataset = objCdatos.Consultar(Validacion, 4)

            ' Exactly one matching row means the code exists and takes the update path. Zero rows,
            ' or any other count, falls through to the insert.
            If (dataset.Tables(0).Rows.Count = 1) Then
                If ValidaObligatorio.Valida(Me) = 1 Then
                    MsgX.Mensaje("Verifique los Campos con X")
                    Exit Sub
                End If

                result = objCdatos.Actualizar(Sql, 4)
                If result = 1 Then
                    MsgX.Mensaje("Registro Actualizado Exitosamente")
                    OBJ.LIMPIA(Me)
                Else
                    MsgX.Mensaje("Error al Actualizar el Registro")
                    Exit Sub
                End If
            Else

                If ValidaObligatorio.Valida(Me) = 1 Then
                    ' Exit Try jumps past End Try, so no message is shown and the form stays open
                    ' with its data for correction.
                    Exit Try
                End If

                result = objCdatos.Guardar(Sql2, 4)
                If result = 1 Then
                    MsgX.Mensaje("Registro Guardado Exitosamente")
                    OBJ.LIMPIA(Me)
                Else
                    MsgX.Mensaje("Error al Guardar el Registro")
                    Exit Sub
                End If
            End If


            ' This is reached only after a successful update or insert, because each failure
            ' branch leaves earlier.
            Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Dispose()
    End Sub

    Private Sub frmAddModelo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Any mode other than "N" or "E" leaves the fields empty and the code field editable.
        If m_NuevoModifica = "N" Then
            ' The query yields the highest existing code plus one, so a highest code of 41
            ' proposes 42.
            Dim Sql As String = "SELECT MAX(MOD_CODIGO)+1 FROM TIP_MODELO "
            txtCodigo.Text = ProxConsecutivo.generarCOD(Sql)
            txtCodigo.Enabled = False
            dtpFecha.Text = Date.Now
        ElseIf m_NuevoModifica = "E" Then
            txtCodigo.Text = ModificaNro
            txtCodigo.Enabled = False
            LoadDatos()
        End If
    End Sub

    Private Sub LoadDatos()
        Dim dataset As New DataSet
        Try
            Dim consulta As String = "SELECT * FROM  TIP_MODELO WHERE MOD_CODIGO=" + txtCodigo.Text.Trim + ""
            dataset = New DataSet
            dataset = objCdatos.Consultar(consulta, 4)
            ' The fields are filled only when exactly one row matches; otherwise they keep their
            ' current text.
            If dataset.Tables(0).Rows.Count = 1 Then
                txtCodigo.Text = NSV(dataset.Tables(0).Rows(0).Item("MOD_CODIGO"), "")
                txtNombre.Text = NSV(dataset.Tables(0).Rows(0).Item("MOD_NOMBRE"), "")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
