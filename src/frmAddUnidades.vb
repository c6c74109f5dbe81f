' Adds or edits a unit-of-measure row in UNI_MEDIDA for the current company. Callers set
' NuevoModifica, and ModificaNro in edit mode, before the form loads. On load, "N" fills in the
' next code and "E" loads the stored record, and both modes lock the code box. Saving queries
' whether that code exists for the company, then runs an UPDATE or an INSERT after required-field
' validation. On success it clears the controls and disposes the form.
Imports System.Windows.Forms
Public Class frmAddUnidades
    Inherits DevExpress.XtraEditors.XtraForm

    Dim ProxConsecutivo As New Cdatos.ClsProxConsecutivo
    Dim ValidaObligatorio As New Controles.clsValidaObligatorio
    Dim objCdatos As New Cdatos.clsAltasBajas

#Region "TipoOperacion"
    ''' <summary>
    ''' Mode flag read by the Load handler: "N" means new and "E" means edit. Any other value leaves
    ''' the controls empty.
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
    ''' Code of the record to edit. It is copied into txtCodigo only in "E" mode.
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

    ''' <summary>
    ''' Doubles each single quote so a value can sit inside a quoted SQL literal, e.g. O'Brien
    ''' becomes O''Brien.
    ''' </summary>
    Private Function TextoSql(ByVal Valor As String) As String
        Return Replace(Valor, "'", "''")
    End Function

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click

        Dim Registros As Integer = 0
        Dim DsTemp As New DataSet
        Dim StrSQL As String
        Dim StrSQL1 As String
        Dim SqlTemp As String

        ' The UPDATE and INSERT statements are both built up front, but only one runs, depending
        ' on the existence check below.
        StrSQL1 = "UPDATE UNI_MEDIDA SET UNI_NOMBRE='" & TextoSql(Me.txtNombre.Text) & "'" & ",USR_FECHA_MODIFICACION=SYSDATE,USR_USUARIO_MODIFICACION='" & TextoSql(clsOtros.ClassOtros.m_ConeccionNet.CodigoUsuario) & "'" & " WHERE UNI_CODIGO='" & TextoSql(Me.txtCodigo.Text.Trim) & "'" & " AND CIA_CODIGO='" & TextoSql(clsOtros.ClassOtros.m_CompaniaNet.Codigo) & "'"


        StrSQL = "INSERT INTO UNI_MEDIDA ( UNI_CODIGO, UNI_NOMBRE, USR_FECHA_INCLUSION," & _
                "USR_USUARIO_INCLUSION,CIA_CODIGO ) VALUES ('" & TextoSql(Me.txtCodigo.Text.Trim) & "','" & TextoSql(Me.txtNombre.Text.Trim) & "',SYSDATE,'" & TextoSql(clsOtros.ClassOtros.m_ConeccionNet.CodigoUsuario) & "','" & TextoSql(clsOtros.ClassOtros.m_CompaniaNet.Codigo) & "')"


        'Verificar si existe la Unidad
        SqlTemp = "SELECT UNI_CODIGO FROM UNI_MEDIDA WHERE UNI_CODIGO='" & TextoSql(Me.txtCodigo.Text.Trim) & "' AND CIA_CODIGO='" & TextoSql(clsOtros.ClassOtros.m_CompaniaNet.Codigo) & "'"
        Try
            DsTemp = objCdatos.Consultar(SqlTemp, 4)
            ' Exactly one row means the code already exists for this company, so it is updated.
            ' Zero rows falls through to the insert branch.
            If DsTemp.Tables(0).Rows.Count = 1 Then
                ' Valida returning 1 means a required field failed. This branch shows a message,
                ' while the insert branch exits without one.
                If Me.ValidaObligatorio.Valida(Me) = 1 Then
                    [Variables].Msgx.Mensaje("Verifique los Campos con X")
                    Exit Sub
                End If
                If objCdatos.Actualizar(StrSQL1, 4) = 1 Then

                    [Variables].Msgx.Mensaje("Registro Actualizado Exitosamente")
                    [Variables].OBJ.LIMPIA(Me)
                Else
                    [Variables].Msgx.Mensaje("Error al Actualizar el Registro")
                    Exit Sub
                End If
            Else
                If Me.ValidaObligatorio.Valida(Me) = 1 Then
                    Exit Sub
                End If

                If objCdatos.Guardar(StrSQL, 4) = 1 Then
                    [Variables].Msgx.Mensaje("Registro Guardado Exitosamente")
                    [Variables].OBJ.LIMPIA(Me)
                Else
                    [Variables].Msgx.Mensaje("Error al Guardar el Registro")
                    Exit Sub
                End If
            End If

            ' Closes the form only after a successful save, not after a failed validation or
            ' save.
            Dispose()
        Catch ex As Exception
            ' An exception from the query or the save is shown, and the form stays open.
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click

        ' Closes the form without saving anything.
        Me.Dispose()

    End Sub

    Private Sub frmAddUnidades_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If Me.m_NuevoModifica = "N" Then 'Nueva unidad
            ' The next code is the highest stored code plus one. For example, if the highest code
            ' is 7, the new code is 8.
            Dim SQL As String = "SELECT MAX(UNI_CODIGO)+1 FROM UNI_MEDIDA WHERE CIA_CODIGO='" & TextoSql(clsOtros.ClassOtros.m_CompaniaNet.Codigo) & "'"
            Me.txtCodigo.Text = ProxConsecutivo.generarCOD(SQL)
            Me.txtCodigo.Enabled = False
            ' In new mode the date picker starts at the current date and time.
            Me.dtpFecha.Text = Date.Now
        ElseIf Me.m_NuevoModifica = "E" 'modificar unidad
            ' The code must be set before LoadDatos, because LoadDatos selects by txtCodigo.
            Me.txtCodigo.Text = Me.ModificaNro
            Me.txtCodigo.Enabled = False
            Me.LoadDatos()
        End If


    End Sub

    Private Sub LoadDatos()
        Dim DsTemp As New DataSet
        Dim SqlTemp As String
        Try

            SqlTemp = "SELECT * FROM  UNI_MEDIDA WHERE UNI_CODIGO='" & TextoSql(Me.txtCodigo.Text.Trim) & "' AND CIA_CODIGO='" & TextoSql(clsOtros.ClassOtros.m_CompaniaNet.Codigo) & "'"

            DsTemp = New DataSet
            DsTemp = objCdatos.Consultar(SqlTemp, 4)
            ' If there is not exactly one matching row, the text boxes keep their current values.
            If DsTemp.Tables(0).Rows.Count = 1 Then
                With DsTemp.Tables(0).Rows(0)
                    Me.txtCodigo.Text = [Variables].NSV(.Item("UNI_CODIGO"), "")
                    Me.txtNombre.Text = [Variables].NSV(.Item("UNI_NOMBRE"), "")

                End With

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
End Class
