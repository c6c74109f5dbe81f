' Adds or edits one inventory movement type in INV_TIPOMOVINVENTARIO: a code, a description and a
' kind stored as "E" or "S". The caller sets NuevoModifica ("N" for a new record, "E" to edit)
' and, for edits, ModificaNro before the form loads. Load then either unlocks the code box or
' fills the form from the database via LoadDatos. The save button builds update, insert and lookup
' SQL as text, checks whether the code already exists, and picks the update or insert path from
' that result and the mode.
Imports Cdatos

Public Class frmAddTipoMovimiento
    Private ProxConsecutivo As New Cdatos.ClsProxConsecutivo
    Private ValidaObligatorio As New Controles.clsValidaObligatorio
    Private objCdatos As New Cdatos.clsAltasBajas
    ''' <summary>
    ''' Mode flag read by Load and the save button. "N" unlocks the code box and refuses to save
    ''' over an existing code, and "E" loads an existing record. Any other value skips both Load
    ''' branches.
    ''' </summary>
    Public m_NuevoModifica As String = ""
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

    ''' <summary>
    ''' Doubles each single quote so the text can sit inside a quoted SQL literal; for example, it's
    ''' becomes it''s.
    ''' </summary>
    Private Function Comillas(ByVal valor As String) As String
        Return Replace(valor, "'", "''")
    End Function

    Private Sub btnGuardar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Dim Guardadobien, Existe As Integer
        Dim DATO, Actualiza, consulta, Tipo As String

        Existe = 0
        Dim dts As DataSet = New DataSet
        ' Index 0 maps to "E" and 1 to "S". With no selection (index -1), Tipo stays Nothing and
        ' is concatenated as empty text.
        Select Case Me.rdTipo.SelectedIndex
            Case 0
                Tipo = "E"
            Case 1
                Tipo = "S"
        End Select

        ' Both statements are built before the lookup so either one is ready to run. Each stamps
        ' the current user and the database SYSDATE, the update into the modification columns and
        ' the insert into the inclusion columns.
        Actualiza = "UPDATE INV_TIPOMOVINVENTARIO SET TIP_DESCRIPCION='" & Comillas(Me.txtNombre.Text) & "',TIP_TIPO='" & Tipo & "',USR_FECHA_MODIFICACION=SYSDATE,USR_USUARIO_MODIFICACION='" & Comillas(clsOtros.ClassOtros.m_ConeccionNet.CodigoUsuario) & "' WHERE TIP_CODIGO='" & Comillas(Me.txtCodigo.Text.Trim) & "'"
        DATO = "INSERT INTO INV_TIPOMOVINVENTARIO ( TIP_CODIGO, TIP_DESCRIPCION,TIP_TIPO, USR_FECHA_INCLUSION,USR_USUARIO_INCLUSION ) VALUES ('" & Comillas(Me.txtCodigo.Text.Trim) & "','" & Comillas(Me.txtNombre.Text.Trim) & "','" & Tipo & "',SYSDATE,'" & Comillas(clsOtros.ClassOtros.m_ConeccionNet.CodigoUsuario) & "')"

        consulta = "SELECT TIP_CODIGO FROM INV_TIPOMOVINVENTARIO WHERE TIP_CODIGO='" & Comillas(Me.txtCodigo.Text.Trim) & "'"

        Try


            dts = objCdatos.Consultar(consulta, 4)
            ' Exactly one matching code turns the save into an update, but a new entry with an
            ' existing code is refused; zero rows (or more than one) goes to the insert branch.
            If dts.Tables(0).Rows.Count = 1 Then
                If m_NuevoModifica = "N" Then
                    Variables.Msgx.Mensaje("El Codigo ya Existe")
                    Exit Sub
                End If
                If ValidaObligatorio.Valida(Me) = 1 Then
                    Variables.Msgx.Mensaje("Verifique los Campos con X")
                    Exit Sub
                Else
                    Guardadobien = objCdatos.Actualizar(Actualiza, 4)
                    If Guardadobien = 1 Then
                        Variables.Msgx.Mensaje("Registro Actualizado Exitosamente")
                        Variables.OBJ.LIMPIA(Me)
                    Else
                        Variables.Msgx.Mensaje("Error al Actualizar el Registro")
                        Exit Sub
                    End If
                End If
            Else
                ' A failed required-field check exits here without a message, unlike the update
                ' path.
                If ValidaObligatorio.Valida(Me) = 1 Then Exit Sub
                Guardadobien = objCdatos.Guardar(DATO, 4)
                If Guardadobien = 1 Then
                    Variables.Msgx.Mensaje("Registro Guardado Exitosamente")
                    Variables.OBJ.LIMPIA(Me)
                Else
                    Variables.Msgx.Mensaje("Error al Guardar el Registro")
                    Exit Sub
                End If
            End If
            ' Reached only after a successful save; a save error or an
            ' exception skips it and keeps the form open.
            Me.Dispose()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnSalir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Me.Dispose()
    End Sub

    Private Sub frmAddTipoMovimiento_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' This runs once when the form loads, so the mode and ModificaNro must be set before the
        ' form is shown.
        If m_NuevoModifica = "N" Then
            Me.txtCodigo.Enabled = True
            ' New records show the current date. The field is not used in either SQL statement.
            Me.dtpFecha.Text = Date.Now
        ElseIf m_NuevoModifica = "E" Then
            ' The code box is filled first because LoadDatos queries by its text. It is then
            ' locked so the key in the update's WHERE clause cannot change.
            Me.txtCodigo.Text = Me.ModificaNro
            Me.txtCodigo.Enabled = False
            LoadDatos()
        End If

    End Sub
    Private Sub LoadDatos()
        Dim consulta As String
        Dim dts As DataSet = New DataSet

        Try

            consulta = "SELECT * FROM INV_TIPOMOVINVENTARIO WHERE TIP_CODIGO='" & Comillas(Me.txtCodigo.Text.Trim) & "'"

            dts = New DataSet
            dts = objCdatos.Consultar(consulta, 4)
            ' Only an exact single match fills the form; otherwise the fields keep what Load set.
            ' A TIP_TIPO other than "E" or "S" leaves the radio selection unchanged.
            If dts.Tables(0).Rows.Count = 1 Then
                Me.txtCodigo.Text = NSV(dts.Tables(0).Rows(0).Item("TIP_CODIGO"), "")
                Me.txtNombre.Text = NSV(dts.Tables(0).Rows(0).Item("TIP_DESCRIPCION"), "")
                Select Case NSV(dts.Tables(0).Rows(0).Item("TIP_TIPO"), "")
                    Case "E"
                        Me.rdTipo.SelectedIndex = 0
                    Case "S"
                        Me.rdTipo.SelectedIndex = 1
                End Select
                If NSV(dts.Tables(0).Rows(0).Item("TIP_TIPO"), "") = "S" Then Me.rdTipo.SelectedIndex = 1

            End If


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
