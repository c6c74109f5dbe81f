' Adds or edits a single document-type row in TIP_DOCUMENTO. The caller sets NuevoModifica ("N"
' for new, "E" for edit) and, when editing, ModificaNro before the form loads. Load then either
' unlocks the code box or locks it and fills the fields through LoadDatos. The save button looks
' the code up first, runs the prepared UPDATE or INSERT through clsAltasBajas, and then clears and
' disposes the form on success. Single quotes in every concatenated value are doubled so they stay
' inside their SQL literals.
Imports clsOtros
Imports System
Imports Cdatos

Public Class frmAddTipoDoc
    Inherits DevExpress.XtraEditors.XtraForm
    Private ProxConsecutivo As New Cdatos.ClsProxConsecutivo
    Private ValidaObligatorio As New Controles.clsValidaObligatorio
    Private objCdatos As New Cdatos.clsAltasBajas
    ''' <summary>
    ''' Only "N" and "E" are acted on at load. Any other value loads nothing, but saving still works
    ''' because it goes by whether the code exists.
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

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Dim resp As Integer = 0
        Dim aux As New DataSet
        Dim insert As String
        Dim update As String
        Dim MySql As String

        ' Both statements are built before the lookup and only one runs. SYSDATE lets the database
        ' stamp the time, and the user code comes from the shared connection object.
        update = "UPDATE TIP_DOCUMENTO SET DOC_NOMBRE='" + Replace(txtNombre.Text, "'", "''") + "'," _
                + "USR_FECHA_MODIFICACION=SYSDATE,USR_USUARIO_MODIFICACION='" + Replace(clsOtros.ClassOtros.m_ConeccionNet.CodigoUsuario, "'", "''") + "' WHERE" _
                + " DOC_CODIGO='" + Replace(txtCodigo.Text.Trim(), "'", "''") + "'"

        insert = "INSERT INTO TIP_DOCUMENTO ( " _
               + "DOC_CODIGO, " _
               + "DOC_NOMBRE, " _
               + "USR_FECHA_INCLUSION," _
               + "USR_USUARIO_INCLUSION ) " _
               + "VALUES ('" + Replace(txtCodigo.Text.Trim, "'", "''") + "','" + Replace(txtNombre.Text.Trim, "'", "''") + "',SYSDATE,'" + Replace(clsOtros.ClassOtros.m_ConeccionNet.CodigoUsuario, "'", "''") + "')"

        MySql = "SELECT DOC_CODIGO FROM TIP_DOCUMENTO WHERE DOC_CODIGO='" + Replace(txtCodigo.Text.Trim(), "'", "''") + "'"

        Try
            aux = objCdatos.Consultar(MySql, 4)

            ' Whether the code already exists picks update or insert; a new entry with an existing
            ' code is refused. Zero or several matches both take the insert path.
            If aux.Tables(0).Rows.Count = 1 Then
                If m_NuevoModifica = "N" Then
                    Msgx.Mensaje("El Codigo ya Existe")
                    Exit Sub
                End If
                ' A result of 1 means a required field failed validation. The insert branch below
                ' exits on the same result without showing a message.
                If ValidaObligatorio.Valida(Me) = 1 Then
                    Msgx.Mensaje("Verifique los Campos con X")
                    Exit Sub
                End If

                ' Only a return of 1 counts as success. Any other value reports the error and
                ' keeps the form open with its data.
                If objCdatos.Actualizar(update, 4) = 1 Then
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

                If objCdatos.Guardar(insert, 4) = 1 Then
                    Msgx.Mensaje("Registro Guardado Exitosamente")
                    OBJ.LIMPIA(Me)
                Else
                    Msgx.Mensaje("Error al Guardar el Registro")
                    Exit Sub
                End If
            End If

            ' Reached only after a successful save, so the form closes. Not reached on failed
            ' validation, a failed save or an exception.
            Me.Dispose()
    
        Catch ex As Exception
            ' Any database or lookup exception shows its message and leaves the form open for
            ' another try.
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        ' Closes without saving anything.
        Me.Dispose()
    End Sub

    Private Sub frmAddTipoDoc_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If m_NuevoModifica = "N" Then
            txtCodigo.Enabled() = True
            Me.dtpFecha.Text = Now()
        ElseIf m_NuevoModifica = "E" Then
            Me.txtCodigo.Text = ModificaNro
            ' Locking the code in edit mode keeps the key unchanged, so the save lookup finds the
            ' row and takes the UPDATE path.
            txtCodigo.Enabled() = False
            LoadDatos()
        End If

    End Sub

    Private Sub LoadDatos()
        Dim MySql As String
        Dim myds As New DataSet
        Try
            MySql = "SELECT * FROM TIP_DOCUMENTO WHERE DOC_CODIGO='" + Replace(txtCodigo.Text.Trim(), "'", "''") + "'"
            myds = New DataSet
            myds = objCdatos.Consultar(MySql, 4)
            ' The fields are filled only on exactly one match. Otherwise the code keeps
            ' ModificaNro and the name stays empty.
            If myds.Tables(0).Rows.Count = 1 Then
                txtCodigo.Text = Variables.Nsv(myds.Tables(0).Rows(0).Item("DOC_CODIGO"), "")
                txtNombre.Text = Variables.Nsv(myds.Tables(0).Rows(0).Item("DOC_NOMBRE"), "")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
